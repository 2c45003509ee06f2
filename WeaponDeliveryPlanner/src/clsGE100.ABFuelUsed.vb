Option Strict Off
Option Explicit On

Partial Public Class clsGE100

    ''' <summary>
    ''' Returns the afterburner fuel for one FuelIndex and DragIndex, corrected for ISA_Dev, as a
    ''' whole number. It builds seven tables, one per drag breakpoint, each sampled on a FuelIndex
    ''' grid of 0, 0.5, 1.0 … 13.0. The DragIndex breakpoints are 0, 50, 100, 150, 200, 300 and 400.
    ''' If DragIndex sits on a breakpoint, only that table is read and the value is interpolated
    ''' along FuelIndex. If DragIndex falls between two breakpoints, both neighbouring tables are
    ''' used and the result is blended by the drag fraction. FuelIndex below 0 or above 13.0,
    ''' DragIndex below 0 or above 400, or a NaN FuelIndex matches no branch at all. In that case
    ''' result keeps its default of 0, the temperature step leaves 0 unchanged, and the function
    ''' returns 0.
    ''' </summary>
    Public Function ABFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer

        ' Dim ABF1(26) declares 27 elements, indexes 0 to 26. Index i holds the value for
        ' FuelIndex i * 0.5, so index 26 is FuelIndex 13.0. All seven tables must keep this length
        ' and spacing, because every branch reads up to index 26 with the same offsets.
        Dim ABF1(26) As Integer
        ' ABF2 is the DragIndex 50 row. The branch for DragIndex 1 to 49 reads it as the upper
        ' table, and the branch for 51 to 99 reads it as the lower table. All seven arrays are
        ' local, so each call fills them again before any lookup, and no table state carries over
        ' from one call to the next.
        Dim ABF2(26) As Integer
        ' ABF3 is the DragIndex 100 row. It is the upper table when blending DragIndex 51 to 99
        ' and the lower table when blending 101 to 149. Exactly 100 reads it alone.
        Dim ABF3(26) As Integer
        ' ABF4 is the DragIndex 150 row. It is the upper table for DragIndex 101 to 149 and the
        ' lower table for 151 to 199, which is the last 50-wide drag span.
        Dim ABF4(26) As Integer
        ' ABF5 is the DragIndex 200 row. It is the upper table for DragIndex 151 to 199 and the
        ' lower table for 201 to 299. That upper span is 100 wide, so its fraction is divided by
        ' 100.
        Dim ABF5(26) As Integer
        ' ABF6 is the DragIndex 300 row. It is the upper table for DragIndex 201 to 299 and the
        ' lower table for 301 to 399. Both of those spans are 100 units wide.
        Dim ABF6(26) As Integer
        ' ABF7 is the DragIndex 400 row. It is read alone when DragIndex is exactly 400, and
        ' otherwise only as the upper table for DragIndex 301 to 399.
        Dim ABF7(26) As Integer
        ' result is an Integer. Under Option Strict Off, every Double expression assigned to it is
        ' converted implicitly, rounding to the nearest whole number with ties going to the even
        ' neighbour. So 37.5 becomes 38 but 2812.5 becomes 2812. That rounding happens once after
        ' the table lookup and again after the temperature correction. result also starts at 0,
        ' which is what comes back when no branch below matches.
        Dim result As Integer
        ' This is the fraction of the way across one 0.5-wide FuelIndex interval, strictly between
        ' 0 and 1. It is only set in the branches where DragIndex sits on a breakpoint.
        Dim percentFuelIndex As Double
        ' This is the fraction of the way from the lower drag table to the upper one. It is
        ' divided by 50 for breakpoints up to 200 and by 100 above that, matching the spacing of
        ' the drag breakpoints. It is only set in the branches that blend two tables.
        Dim percentDragIndex As Double

        ' ABF1 is the table for DragIndex 0. It rises by exactly 75 per half step up to 1575 at
        ' index 21 (FuelIndex 10.5) and stays flat from there. Any FuelIndex from 10.5 to 13.0
        ' therefore gives 1575 at zero drag. Like every other table it starts at 0.
        ABF1(0) = 0 : ABF1(1) = 75 : ABF1(2) = 150 : ABF1(3) = 225 : ABF1(4) = 300 : ABF1(5) = 375 : ABF1(6) = 450 : ABF1(7) = 525 : ABF1(8) = 600 : ABF1(9) = 675 : ABF1(10) = 750 : ABF1(11) = 825 : ABF1(12) = 900 : ABF1(13) = 975 : ABF1(14) = 1050 : ABF1(15) = 1125 : ABF1(16) = 1200 : ABF1(17) = 1275 : ABF1(18) = 1350 : ABF1(19) = 1425 : ABF1(20) = 1500 : ABF1(21) = 1575 : ABF1(22) = 1575 : ABF1(23) = 1575 : ABF1(24) = 1575 : ABF1(25) = 1575 : ABF1(26) = 1575 : ' 0% drag index
        ' ABF2 is the table for DragIndex 50. It levels off at 1790 from index 21 (FuelIndex 10.5)
        ' onward.
        ABF2(0) = 0 : ABF2(1) = 80 : ABF2(2) = 160 : ABF2(3) = 230 : ABF2(4) = 310 : ABF2(5) = 390 : ABF2(6) = 475 : ABF2(7) = 540 : ABF2(8) = 650 : ABF2(9) = 705 : ABF2(10) = 800 : ABF2(11) = 895 : ABF2(12) = 960 : ABF2(13) = 1050 : ABF2(14) = 1140 : ABF2(15) = 1220 : ABF2(16) = 1310 : ABF2(17) = 1400 : ABF2(18) = 1500 : ABF2(19) = 1600 : ABF2(20) = 1695 : ABF2(21) = 1790 : ABF2(22) = 1790 : ABF2(23) = 1790 : ABF2(24) = 1790 : ABF2(25) = 1790 : ABF2(26) = 1790 : ' 50% drag index
        ' ABF3 is the table for DragIndex 100. It levels off at 1870 from index 21 (FuelIndex
        ' 10.5) onward.
        ABF3(0) = 0 : ABF3(1) = 85 : ABF3(2) = 170 : ABF3(3) = 240 : ABF3(4) = 320 : ABF3(5) = 405 : ABF3(6) = 480 : ABF3(7) = 560 : ABF3(8) = 650 : ABF3(9) = 740 : ABF3(10) = 825 : ABF3(11) = 905 : ABF3(12) = 1000 : ABF3(13) = 1095 : ABF3(14) = 1190 : ABF3(15) = 1275 : ABF3(16) = 1360 : ABF3(17) = 1480 : ABF3(18) = 1550 : ABF3(19) = 1660 : ABF3(20) = 1775 : ABF3(21) = 1870 : ABF3(22) = 1870 : ABF3(23) = 1870 : ABF3(24) = 1870 : ABF3(25) = 1870 : ABF3(26) = 1870 : ' 100% drag index
        ' ABF4 is the table for DragIndex 150. It levels off at 2110 from index 21 (FuelIndex
        ' 10.5) onward.
        ABF4(0) = 0 : ABF4(1) = 95 : ABF4(2) = 190 : ABF4(3) = 270 : ABF4(4) = 350 : ABF4(5) = 445 : ABF4(6) = 540 : ABF4(7) = 630 : ABF4(8) = 710 : ABF4(9) = 805 : ABF4(10) = 900 : ABF4(11) = 995 : ABF4(12) = 1095 : ABF4(13) = 1180 : ABF4(14) = 1290 : ABF4(15) = 1390 : ABF4(16) = 1500 : ABF4(17) = 1610 : ABF4(18) = 1740 : ABF4(19) = 1860 : ABF4(20) = 1980 : ABF4(21) = 2110 : ABF4(22) = 2110 : ABF4(23) = 2110 : ABF4(24) = 2110 : ABF4(25) = 2110 : ABF4(26) = 2110 : ' 150% drag index
        ' ABF5 is the table for DragIndex 200. It levels off at 2450 from index 21 (FuelIndex
        ' 10.5) onward.
        ABF5(0) = 0 : ABF5(1) = 100 : ABF5(2) = 200 : ABF5(3) = 300 : ABF5(4) = 405 : ABF5(5) = 505 : ABF5(6) = 610 : ABF5(7) = 700 : ABF5(8) = 800 : ABF5(9) = 900 : ABF5(10) = 1000 : ABF5(11) = 1100 : ABF5(12) = 1200 : ABF5(13) = 1300 : ABF5(14) = 1400 : ABF5(15) = 1510 : ABF5(16) = 1640 : ABF5(17) = 1775 : ABF5(18) = 1940 : ABF5(19) = 2100 : ABF5(20) = 2275 : ABF5(21) = 2450 : ABF5(22) = 2450 : ABF5(23) = 2450 : ABF5(24) = 2450 : ABF5(25) = 2450 : ABF5(26) = 2450 : ' 200% drag index
        ' ABF6 is the table for DragIndex 300. It levels off one step earlier than the lower
        ' tables, at 2740 from index 20 (FuelIndex 10.0) onward.
        ABF6(0) = 0 : ABF6(1) = 120 : ABF6(2) = 240 : ABF6(3) = 375 : ABF6(4) = 490 : ABF6(5) = 600 : ABF6(6) = 720 : ABF6(7) = 830 : ABF6(8) = 950 : ABF6(9) = 1050 : ABF6(10) = 1175 : ABF6(11) = 1280 : ABF6(12) = 1400 : ABF6(13) = 1520 : ABF6(14) = 1650 : ABF6(15) = 1820 : ABF6(16) = 1980 : ABF6(17) = 2150 : ABF6(18) = 2350 : ABF6(19) = 2550 : ABF6(20) = 2740 : ABF6(21) = 2740 : ABF6(22) = 2740 : ABF6(23) = 2740 : ABF6(24) = 2740 : ABF6(25) = 2740 : ABF6(26) = 2740 : ' 300% drag index
        ' ABF7 is the table for DragIndex 400 and the highest drag covered. It levels off at 3075
        ' from index 19 (FuelIndex 9.5) onward. Because it is the last table, no DragIndex above
        ' 400 has anything to blend towards.
        ABF7(0) = 0 : ABF7(1) = 130 : ABF7(2) = 260 : ABF7(3) = 400 : ABF7(4) = 540 : ABF7(5) = 675 : ABF7(6) = 820 : ABF7(7) = 940 : ABF7(8) = 1075 : ABF7(9) = 1200 : ABF7(10) = 1325 : ABF7(11) = 1475 : ABF7(12) = 1620 : ABF7(13) = 1775 : ABF7(14) = 1960 : ABF7(15) = 2160 : ABF7(16) = 2390 : ABF7(17) = 2620 : ABF7(18) = 2850 : ABF7(19) = 3075 : ABF7(20) = 3075 : ABF7(21) = 3075 : ABF7(22) = 3075 : ABF7(23) = 3075 : ABF7(24) = 3075 : ABF7(25) = 3075 : ABF7(26) = 3075 : ' 400% drag index

        ' DragIndex exactly 0 reads ABF1 alone. Negative DragIndex values pass every test in this
        ' chain and fall through with result still 0.
        If DragIndex = 0 Then
            ' The 0.5 steps are exactly representable in binary floating point, so these equality
            ' tests hit when the caller passes those exact values. The "#" suffix marks 0.0 as a
            ' Double literal. A FuelIndex a hair off a breakpoint falls into the neighbouring open
            ' interval instead. That interval's formula gives almost the same number at its edge,
            ' so the result does not jump.
            If FuelIndex = 0.0# Then
                ' Every table's index 0 is 0, so zero FuelIndex gives zero fuel at every drag
                ' level.
                result = ABF1(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Worked numbers: FuelIndex 0.2 gives 0.2 / 0.5 = 0.4.
                percentFuelIndex = FuelIndex / 0.5
                ' A - (A - B) * p is the same as A + (B - A) * p: a straight-line step from table
                ' entry A towards the next entry B. Worked numbers: FuelIndex 0.2 gives p = 0.4,
                ' so 0 + (75 - 0) * 0.4 = 30.
                result = ABF1(0) - (ABF1(0) - ABF1(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                ' An exact 0.5 takes the stored 75 directly. The open-interval formula above would
                ' reach the same 75 as its fraction approaches 1, so the two branches meet at this
                ' breakpoint without a jump.
                result = ABF1(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                ' Subtracting the interval's lower breakpoint before dividing by the 0.5 width
                ' rebases FuelIndex onto a fraction between 0 and 1. FuelIndex 0.8 gives 0.3 /
                ' 0.5, which is 0.6 up to floating-point error.
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' With p = 0.6, the result is 75 - (75 - 150) * 0.6 = 75 + 45 = 120. ABF1 climbs
                ' by a fixed 75 per half step, so every DragIndex 0 value up to FuelIndex 10.5
                ' equals 150 times FuelIndex before rounding.
                result = ABF1(1) - (ABF1(1) - ABF1(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                ' FuelIndex 1.0 returns ABF1(2) = 150, which matches the 150-times-FuelIndex
                ' pattern of this table.
                result = ABF1(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                ' FuelIndex 1.3 gives (1.3 - 1.0) / 0.5, about 0.6. The next line then yields
                ' about 150 + 75 * 0.6 = 195, which is 150 * 1.3, and it converts to 195.
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                result = ABF1(2) - (ABF1(2) - ABF1(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF1(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                ' In every open interval the constant subtracted here must equal the index of the
                ' first table entry on the next line times 0.5. Here 1.5 goes with index 3. If the
                ' two drift apart, the fraction no longer matches the entries it weights.
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                result = ABF1(3) - (ABF1(3) - ABF1(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                ' FuelIndex 2.0 returns ABF1(4) = 300. No arithmetic is done, so no rounding
                ' happens before the temperature step.
                result = ABF1(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' Worked numbers: FuelIndex 2.2 gives p = (2.2 - 2.0) / 0.5 = 0.4, so 300 + (375 -
                ' 300) * 0.4 = 330.
                result = ABF1(4) - (ABF1(4) - ABF1(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF1(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                ' FuelIndex 2.75 gives (2.75 - 2.5) / 0.5 = 0.5 exactly, since quarter values are
                ' exact binary fractions.
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' With p = 0.5 the next value is 375 + (450 - 375) * 0.5 = 412.5. That is a tie,
                ' and the Integer conversion gives 412.
                result = ABF1(5) - (ABF1(5) - ABF1(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF1(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                ' FuelIndex 3.1 gives p of about 0.2, so the result is 450 + 75 * 0.2 = 465.
                result = ABF1(6) - (ABF1(6) - ABF1(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF1(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.9 gives p of about 0.8, so the result is 525 + 75 * 0.8 = 585.
                result = ABF1(7) - (ABF1(7) - ABF1(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF1(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' FuelIndex 4.25 gives 600 + 75 * 0.5 = 637.5, which becomes 638. In this table
                ' every quarter point lands on a .5 value, so the integer result alternates
                ' between rounding up and rounding down.
                result = ABF1(8) - (ABF1(8) - ABF1(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF1(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 675 + 37.5 = 712.5, which becomes 712. That is rounded
                ' down, unlike the 638 from 4.25 one interval earlier.
                result = ABF1(9) - (ABF1(9) - ABF1(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF1(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                ' FuelIndex 5.2 gives p of about 0.4, so the result is 750 + 75 * 0.4 = 780.
                result = ABF1(10) - (ABF1(10) - ABF1(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF1(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.9 gives p of about 0.8, so the result is 825 + 60 = 885.
                result = ABF1(11) - (ABF1(11) - ABF1(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF1(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                ' FuelIndex 6.4 gives p of about 0.8, so the result is 900 + 60 = 960.
                result = ABF1(12) - (ABF1(12) - ABF1(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF1(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.6 gives p of about 0.2, so the result is 975 + 15 = 990.
                result = ABF1(13) - (ABF1(13) - ABF1(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF1(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' FuelIndex 7.3 gives p of about 0.6, so the result is 1050 + 45 = 1095.
                result = ABF1(14) - (ABF1(14) - ABF1(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF1(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1125 + 37.5 = 1162.5, which converts to 1162.
                result = ABF1(15) - (ABF1(15) - ABF1(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF1(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                ' FuelIndex 8.2 gives p of about 0.4, so the result is 1200 + 30 = 1230.
                result = ABF1(16) - (ABF1(16) - ABF1(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF1(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.8 gives p of about 0.6, so the result is 1275 + 45 = 1320.
                result = ABF1(17) - (ABF1(17) - ABF1(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF1(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                ' FuelIndex 9.1 gives p of about 0.2, so the result is 1350 + 15 = 1365.
                result = ABF1(18) - (ABF1(18) - ABF1(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                result = ABF1(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.9 gives p of about 0.8, so the result is 1425 + 60 = 1485.
                result = ABF1(19) - (ABF1(19) - ABF1(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF1(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                ' This is the last interval in which ABF1 still rises. FuelIndex 10.2 gives p of
                ' about 0.4, so the result is 1500 + 30 = 1530.
                result = ABF1(20) - (ABF1(20) - ABF1(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                ' FuelIndex 10.5 returns 1575, the largest value ABF1 holds. Every later branch of
                ' this chain returns the same 1575.
                result = ABF1(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                ' ABF1(21) and ABF1(22) are both 1575, so this interval and every one after it
                ' returns 1575 whatever the fraction.
                result = ABF1(21) - (ABF1(21) - ABF1(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF1(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF1(22) - (ABF1(22) - ABF1(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF1(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF1(23) - (ABF1(23) - ABF1(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF1(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF1(24) - (ABF1(24) - ABF1(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF1(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                ' FuelIndex just under 13.0, such as 12.99, still lands in this open interval and
                ' yields 1575, because both entries it weights are equal.
                result = ABF1(25) - (ABF1(25) - ABF1(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                ' 13.0 is the last breakpoint. FuelIndex above 13.0 matches no branch in this
                ' chain and leaves result at 0.
                result = ABF1(26)

            End If
            'end of the 0% drag index
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' VB's "/" always divides as Double, so an Integer DragIndex of 25 gives 25 / 50 =
            ' 0.5. The integer-division operator "\" would give 0 and collapse every blend onto
            ' the lower table. Only whole-number drag values reach this point because DragIndex is
            ' an Integer. The open range 1..49 gives fractions from 0.02 to 0.98.
            percentDragIndex = (DragIndex - 0) / 50
            ' This returns the lower table's entry without blending. Every table holds 0 at index
            ' 0, so a blend would give the same 0.
            If FuelIndex = 0.0# Then
                ' This returns 0 without consulting ABF2. percentDragIndex has already been
                ' computed above but is not used on this path.
                result = ABF1(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Interpolate receives, in order: the lower FuelIndex breakpoint of the interval,
                ' the interval width 0.5, and FuelIndex itself. Next come the low-drag and
                ' high-drag table values at the lower breakpoint, then the same pair at the upper
                ' breakpoint, and last the drag fraction. The first argument divided by 0.5 must
                ' equal the index of the first pair; for example, 2.5 goes with index 5 and index
                ' 6. Every Interpolate call in this method follows that pattern, so an edit to one
                ' breakpoint has to move the number and both index pairs together.
                result = Interpolate(0.0, 0.5, FuelIndex, ABF1(0), ABF2(0), ABF1(1), ABF2(1), percentDragIndex)
            ElseIf FuelIndex = 0.5 Then
                ' On an exact FuelIndex breakpoint only the drag blend is needed. Worked numbers:
                ' DragIndex 25 gives 75 + (80 - 75) * 0.5 = 77.5, which rounds to the even
                ' neighbour 78.
                result = ABF1(1) + (ABF2(1) - ABF1(1)) * percentDragIndex
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                ' The lower pair passed here is 75 and 80 at FuelIndex 0.5, and the upper pair is
                ' 150 and 160 at FuelIndex 1.0. FuelIndex and the drag fraction go in unchanged,
                ' so percentFuelIndex stays unset in this branch.
                result = Interpolate(0.5, 0.5, FuelIndex, ABF1(1), ABF2(1), ABF1(2), ABF2(2), percentDragIndex)
            ElseIf FuelIndex = 1.0 Then
                ' Worked numbers: DragIndex 10 gives a fraction of 0.2, so 150 + (160 - 150) * 0.2
                ' = 152.
                result = ABF1(2) + (ABF2(2) - ABF1(2)) * percentDragIndex
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                ' The lower pair here is 150 and 160 at FuelIndex 1.0, and the upper pair is 225
                ' and 230 at FuelIndex 1.5.
                result = Interpolate(1.0, 0.5, FuelIndex, ABF1(2), ABF2(2), ABF1(3), ABF2(3), percentDragIndex)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the two tables are only 5 apart. DragIndex 40 gives 0.8, so the
                ' result is 225 + 5 * 0.8 = 229.
                result = ABF1(3) + (ABF2(3) - ABF1(3)) * percentDragIndex
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                ' The lower pair here is 225 and 230, and the upper pair is 300 and 310 at
                ' FuelIndex 2.0.
                result = Interpolate(1.5, 0.5, FuelIndex, ABF1(3), ABF2(3), ABF1(4), ABF2(4), percentDragIndex)
            ElseIf FuelIndex = 2.0 Then
                ' At FuelIndex 2.0 the gap between the tables is 10. DragIndex 30 gives 0.6, so
                ' the result is 300 + 6 = 306.
                result = ABF1(4) + (ABF2(4) - ABF1(4)) * percentDragIndex
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                result = Interpolate(2.0, 0.5, FuelIndex, ABF1(4), ABF2(4), ABF1(5), ABF2(5), percentDragIndex)
            ElseIf FuelIndex = 2.5 Then
                ' At FuelIndex 2.5 the gap is 15. DragIndex 10 gives 0.2, so the result is 375 + 3
                ' = 378.
                result = ABF1(5) + (ABF2(5) - ABF1(5)) * percentDragIndex
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                result = Interpolate(2.5, 0.5, FuelIndex, ABF1(5), ABF2(5), ABF1(6), ABF2(6), percentDragIndex)
            ElseIf FuelIndex = 3.0 Then
                ' At FuelIndex 3.0 the gap is 25. DragIndex 20 gives 0.4, so the result is 450 +
                ' 10 = 460.
                result = ABF1(6) + (ABF2(6) - ABF1(6)) * percentDragIndex
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                result = Interpolate(3.0, 0.5, FuelIndex, ABF1(6), ABF2(6), ABF1(7), ABF2(7), percentDragIndex)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the gap narrows back to 15, because ABF2(7) = 540 sits only 15
                ' above ABF1(7) = 525.
                result = ABF1(7) + (ABF2(7) - ABF1(7)) * percentDragIndex
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                result = Interpolate(3.5, 0.5, FuelIndex, ABF1(7), ABF2(7), ABF1(8), ABF2(8), percentDragIndex)
            ElseIf FuelIndex = 4.0 Then
                ' At FuelIndex 4.0 the gap widens to 50. DragIndex 25 gives 600 + 25 = 625.
                result = ABF1(8) + (ABF2(8) - ABF1(8)) * percentDragIndex
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                result = Interpolate(4.0, 0.5, FuelIndex, ABF1(8), ABF2(8), ABF1(9), ABF2(9), percentDragIndex)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap is 30. DragIndex 35 gives 0.7, so the result is 675 +
                ' 21 = 696.
                result = ABF1(9) + (ABF2(9) - ABF1(9)) * percentDragIndex
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                result = Interpolate(4.5, 0.5, FuelIndex, ABF1(9), ABF2(9), ABF1(10), ABF2(10), percentDragIndex)
            ElseIf FuelIndex = 5.0 Then
                ' At FuelIndex 5.0 the gap is 50. DragIndex 45 gives 0.9, so the result is 750 +
                ' 45 = 795.
                result = ABF1(10) + (ABF2(10) - ABF1(10)) * percentDragIndex
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                result = Interpolate(5.0, 0.5, FuelIndex, ABF1(10), ABF2(10), ABF1(11), ABF2(11), percentDragIndex)
            ElseIf FuelIndex = 5.5 Then
                ' At FuelIndex 5.5 the gap is 70. DragIndex 5 gives 0.1, so the result is 825 + 7
                ' = 832.
                result = ABF1(11) + (ABF2(11) - ABF1(11)) * percentDragIndex
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                result = Interpolate(5.5, 0.5, FuelIndex, ABF1(11), ABF2(11), ABF1(12), ABF2(12), percentDragIndex)
            ElseIf FuelIndex = 6.0 Then
                ' At FuelIndex 6.0 the gap is 60. DragIndex 25 gives 900 + 30 = 930.
                result = ABF1(12) + (ABF2(12) - ABF1(12)) * percentDragIndex
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                result = Interpolate(6.0, 0.5, FuelIndex, ABF1(12), ABF2(12), ABF1(13), ABF2(13), percentDragIndex)
            ElseIf FuelIndex = 6.5 Then
                ' At FuelIndex 6.5 the gap is 75. DragIndex 20 gives 0.4, so the result is 975 +
                ' 30 = 1005.
                result = ABF1(13) + (ABF2(13) - ABF1(13)) * percentDragIndex
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                result = Interpolate(6.5, 0.5, FuelIndex, ABF1(13), ABF2(13), ABF1(14), ABF2(14), percentDragIndex)
            ElseIf FuelIndex = 7.0 Then
                ' At FuelIndex 7.0 the gap is 90. DragIndex 10 gives 0.2, so the result is 1050 +
                ' 18 = 1068.
                result = ABF1(14) + (ABF2(14) - ABF1(14)) * percentDragIndex
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                result = Interpolate(7.0, 0.5, FuelIndex, ABF1(14), ABF2(14), ABF1(15), ABF2(15), percentDragIndex)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the gap is 95. DragIndex 40 gives 0.8, so the result is 1125 +
                ' 76 = 1201.
                result = ABF1(15) + (ABF2(15) - ABF1(15)) * percentDragIndex
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                result = Interpolate(7.5, 0.5, FuelIndex, ABF1(15), ABF2(15), ABF1(16), ABF2(16), percentDragIndex)
            ElseIf FuelIndex = 8.0 Then
                ' At FuelIndex 8.0 the gap is 110. DragIndex 25 gives 1200 + 55 = 1255.
                result = ABF1(16) + (ABF2(16) - ABF1(16)) * percentDragIndex
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                result = Interpolate(8.0, 0.5, FuelIndex, ABF1(16), ABF2(16), ABF1(17), ABF2(17), percentDragIndex)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the gap is 125. DragIndex 20 gives 0.4, so the result is 1275 +
                ' 50 = 1325.
                result = ABF1(17) + (ABF2(17) - ABF1(17)) * percentDragIndex
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                result = Interpolate(8.5, 0.5, FuelIndex, ABF1(17), ABF2(17), ABF1(18), ABF2(18), percentDragIndex)
            ElseIf FuelIndex = 9.0 Then
                ' At FuelIndex 9.0 the gap is 150. DragIndex 30 gives 0.6, so the result is 1350 +
                ' 90 = 1440.
                result = ABF1(18) + (ABF2(18) - ABF1(18)) * percentDragIndex
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                result = Interpolate(9.0, 0.5, FuelIndex, ABF1(18), ABF2(18), ABF1(19), ABF2(19), percentDragIndex)
            ElseIf FuelIndex = 9.5 Then
                ' At FuelIndex 9.5 the gap is 175. DragIndex 10 gives 0.2, so the result is 1425 +
                ' 35 = 1460.
                result = ABF1(19) + (ABF2(19) - ABF1(19)) * percentDragIndex
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                result = Interpolate(9.5, 0.5, FuelIndex, ABF1(19), ABF2(19), ABF1(20), ABF2(20), percentDragIndex)
            ElseIf FuelIndex = 10.0 Then
                ' At FuelIndex 10.0 the gap is 195. The gap between the two tables generally grows
                ' with FuelIndex, so drag matters more at high FuelIndex than at low.
                result = ABF1(20) + (ABF2(20) - ABF1(20)) * percentDragIndex
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                result = Interpolate(10.0, 0.5, FuelIndex, ABF1(20), ABF2(20), ABF1(21), ABF2(21), percentDragIndex)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 the gap reaches 215. DragIndex 49 gives 0.98, so the result is
                ' 1575 + 210.7 = 1785.7, which becomes 1786.
                result = ABF1(21) + (ABF2(21) - ABF1(21)) * percentDragIndex
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                ' ABF1 and ABF2 are both flat from index 21 on, so past FuelIndex 10.5 the blend
                ' depends only on the drag fraction. Worked numbers: DragIndex 25 gives 1575 + 215
                ' * 0.5 = 1682.5, which rounds to 1682.
                result = Interpolate(10.5, 0.5, FuelIndex, ABF1(21), ABF2(21), ABF1(22), ABF2(22), percentDragIndex)
            ElseIf FuelIndex = 11.0 Then
                ' From 11.0 on, both tables repeat their index-21 values. Every exact breakpoint
                ' here therefore gives the same 1575 + 215 * fraction as FuelIndex 10.5 does.
                result = ABF1(22) + (ABF2(22) - ABF1(22)) * percentDragIndex
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                result = Interpolate(11.0, 0.5, FuelIndex, ABF1(22), ABF2(22), ABF1(23), ABF2(23), percentDragIndex)
            ElseIf FuelIndex = 11.5 Then
                result = ABF1(23) + (ABF2(23) - ABF1(23)) * percentDragIndex
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                result = Interpolate(11.5, 0.5, FuelIndex, ABF1(23), ABF2(23), ABF1(24), ABF2(24), percentDragIndex)
            ElseIf FuelIndex = 12.0 Then
                result = ABF1(24) + (ABF2(24) - ABF1(24)) * percentDragIndex
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                result = Interpolate(12.0, 0.5, FuelIndex, ABF1(24), ABF2(24), ABF1(25), ABF2(25), percentDragIndex)
            ElseIf FuelIndex = 12.5 Then
                result = ABF1(25) + (ABF2(25) - ABF1(25)) * percentDragIndex
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                result = Interpolate(12.5, 0.5, FuelIndex, ABF1(25), ABF2(25), ABF1(26), ABF2(26), percentDragIndex)
            ElseIf FuelIndex = 13.0 Then
                ' This is the last breakpoint. A FuelIndex above 13.0 matches nothing in this
                ' branch either, and the method returns 0.
                result = ABF1(26) + (ABF2(26) - ABF1(26)) * percentDragIndex

            End If

        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads ABF2 alone. Worked numbers: FuelIndex 3.25 falls in the
            ' 3.0 to 3.5 interval with p = 0.5, so 475 + (540 - 475) * 0.5 = 507.5, which rounds
            ' to 508.
            If FuelIndex = 0.0# Then
                ' This returns ABF2(0) = 0. The temperature step cannot move a 0.
                result = ABF2(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                percentFuelIndex = FuelIndex / 0.5
                ' FuelIndex 0.25 gives p = 0.5, so the result is 0 + 80 * 0.5 = 40.
                result = ABF2(0) - (ABF2(0) - ABF2(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                result = ABF2(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 80 + 80 * 0.5 = 120.
                result = ABF2(1) - (ABF2(1) - ABF2(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                result = ABF2(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                ' ABF2 rises only 70 over this interval, against 80 on either side. FuelIndex 1.25
                ' gives 160 + 35 = 195.
                result = ABF2(2) - (ABF2(2) - ABF2(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF2(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 230 + 80 * 0.5 = 270.
                result = ABF2(3) - (ABF2(3) - ABF2(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                result = ABF2(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' FuelIndex 2.25 gives 310 + 40 = 350.
                result = ABF2(4) - (ABF2(4) - ABF2(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF2(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 390 + 85 * 0.5 = 432.5, which converts to 432.
                result = ABF2(5) - (ABF2(5) - ABF2(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF2(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                result = ABF2(6) - (ABF2(6) - ABF2(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF2(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' ABF2 climbs 110 across this interval, from 540 to 650. FuelIndex 3.75 gives 540
                ' + 55 = 595.
                result = ABF2(7) - (ABF2(7) - ABF2(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF2(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' Across this interval ABF2 rises only 55, half the previous step, so the slope
                ' changes sharply at FuelIndex 4.0. FuelIndex 4.25 gives 650 + 27.5 = 677.5, which
                ' becomes 678.
                result = ABF2(8) - (ABF2(8) - ABF2(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF2(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 705 + 95 * 0.5 = 752.5, which converts to 752.
                result = ABF2(9) - (ABF2(9) - ABF2(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF2(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                ' FuelIndex 5.25 gives 800 + 47.5 = 847.5, which converts to 848.
                result = ABF2(10) - (ABF2(10) - ABF2(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF2(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 895 + 65 * 0.5 = 927.5, which converts to 928.
                result = ABF2(11) - (ABF2(11) - ABF2(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF2(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                ' FuelIndex 6.25 gives 960 + 90 * 0.5 = 1005.
                result = ABF2(12) - (ABF2(12) - ABF2(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF2(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1050 + 45 = 1095.
                result = ABF2(13) - (ABF2(13) - ABF2(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF2(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' FuelIndex 7.25 gives 1140 + 80 * 0.5 = 1180.
                result = ABF2(14) - (ABF2(14) - ABF2(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF2(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1220 + 45 = 1265.
                result = ABF2(15) - (ABF2(15) - ABF2(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF2(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                ' FuelIndex 8.25 gives 1310 + 45 = 1355.
                result = ABF2(16) - (ABF2(16) - ABF2(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF2(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1400 + 100 * 0.5 = 1450.
                result = ABF2(17) - (ABF2(17) - ABF2(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF2(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                ' FuelIndex 9.25 gives 1500 + 50 = 1550.
                result = ABF2(18) - (ABF2(18) - ABF2(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                result = ABF2(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 gives 1600 + 95 * 0.5 = 1647.5, which converts to 1648.
                result = ABF2(19) - (ABF2(19) - ABF2(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF2(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                ' This is the last rising interval of ABF2. FuelIndex 10.25 gives 1695 + 47.5 =
                ' 1742.5, which converts to 1742.
                result = ABF2(20) - (ABF2(20) - ABF2(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                result = ABF2(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                ' ABF2(21) and ABF2(22) are both 1790, so this interval and all later ones return
                ' 1790.
                result = ABF2(21) - (ABF2(21) - ABF2(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF2(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF2(22) - (ABF2(22) - ABF2(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF2(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF2(23) - (ABF2(23) - ABF2(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF2(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF2(24) - (ABF2(24) - ABF2(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF2(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                result = ABF2(25) - (ABF2(25) - ABF2(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 returns 1790, the same as every exact breakpoint from 10.5 upward
                ' in this table.
                result = ABF2(26)

            End If
            'end of the 50% drag index

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' The fraction is measured from the 50 table, so DragIndex 51..99 gives 0.02 to 0.98.
            ' Worked numbers: DragIndex 75 at FuelIndex 1.0 gives 160 + (170 - 160) * 0.5 = 165.
            percentDragIndex = (DragIndex - 50) / 50
            ' This is the lower table's zero entry; it matches the blend because both tables start
            ' at 0.
            If FuelIndex = 0.0# Then
                ' Zero is returned directly, without blending ABF2 and ABF3.
                result = ABF2(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                result = Interpolate(0.0, 0.5, FuelIndex, ABF2(0), ABF3(0), ABF2(1), ABF3(1), percentDragIndex)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the gap between the tables is 5. DragIndex 60 gives 0.2, so the
                ' result is 80 + 1 = 81.
                result = ABF2(1) + (ABF3(1) - ABF2(1)) * percentDragIndex
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                result = Interpolate(0.5, 0.5, FuelIndex, ABF2(1), ABF3(1), ABF2(2), ABF3(2), percentDragIndex)
            ElseIf FuelIndex = 1.0 Then
                ' At FuelIndex 1.0 the gap is 10. DragIndex 90 gives 0.8, so the result is 160 + 8
                ' = 168.
                result = ABF2(2) + (ABF3(2) - ABF2(2)) * percentDragIndex
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                result = Interpolate(1.0, 0.5, FuelIndex, ABF2(2), ABF3(2), ABF2(3), ABF3(3), percentDragIndex)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the gap is 10. DragIndex 70 gives 0.4, so the result is 230 + 4
                ' = 234.
                result = ABF2(3) + (ABF3(3) - ABF2(3)) * percentDragIndex
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                result = Interpolate(1.5, 0.5, FuelIndex, ABF2(3), ABF3(3), ABF2(4), ABF3(4), percentDragIndex)
            ElseIf FuelIndex = 2.0 Then
                ' At FuelIndex 2.0 the gap is 10. DragIndex 55 gives 0.1, so the result is 310 + 1
                ' = 311.
                result = ABF2(4) + (ABF3(4) - ABF2(4)) * percentDragIndex
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                result = Interpolate(2.0, 0.5, FuelIndex, ABF2(4), ABF3(4), ABF2(5), ABF3(5), percentDragIndex)
            ElseIf FuelIndex = 2.5 Then
                ' At FuelIndex 2.5 the gap is 15. DragIndex 80 gives 0.6, so the result is 390 + 9
                ' = 399.
                result = ABF2(5) + (ABF3(5) - ABF2(5)) * percentDragIndex
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                result = Interpolate(2.5, 0.5, FuelIndex, ABF2(5), ABF3(5), ABF2(6), ABF3(6), percentDragIndex)
            ElseIf FuelIndex = 3.0 Then
                ' At FuelIndex 3.0 the tables differ by only 5 (475 against 480). Every DragIndex
                ' 51 to 99 therefore gives a value from 475.1 to 479.9.
                result = ABF2(6) + (ABF3(6) - ABF2(6)) * percentDragIndex
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                result = Interpolate(3.0, 0.5, FuelIndex, ABF2(6), ABF3(6), ABF2(7), ABF3(7), percentDragIndex)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the gap is 20. DragIndex 75 gives 540 + 10 = 550.
                result = ABF2(7) + (ABF3(7) - ABF2(7)) * percentDragIndex
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                result = Interpolate(3.5, 0.5, FuelIndex, ABF2(7), ABF3(7), ABF2(8), ABF3(8), percentDragIndex)
            ElseIf FuelIndex = 4.0 Then
                ' ABF2(8) and ABF3(8) are both 650, so the added term is always 0. Every DragIndex
                ' from 51 to 99 returns 650 at FuelIndex 4.0.
                result = ABF2(8) + (ABF3(8) - ABF2(8)) * percentDragIndex
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                ' The lower pair here is 650 and 650, and the upper pair is 705 and 740. Drag only
                ' affects this interval through the upper pair.
                result = Interpolate(4.0, 0.5, FuelIndex, ABF2(8), ABF3(8), ABF2(9), ABF3(9), percentDragIndex)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap is 35. DragIndex 60 gives 0.2, so the result is 705 + 7
                ' = 712.
                result = ABF2(9) + (ABF3(9) - ABF2(9)) * percentDragIndex
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                result = Interpolate(4.5, 0.5, FuelIndex, ABF2(9), ABF3(9), ABF2(10), ABF3(10), percentDragIndex)
            ElseIf FuelIndex = 5.0 Then
                ' At FuelIndex 5.0 the gap is 25. DragIndex 90 gives 0.8, so the result is 800 +
                ' 20 = 820.
                result = ABF2(10) + (ABF3(10) - ABF2(10)) * percentDragIndex
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                result = Interpolate(5.0, 0.5, FuelIndex, ABF2(10), ABF3(10), ABF2(11), ABF3(11), percentDragIndex)
            ElseIf FuelIndex = 5.5 Then
                ' At FuelIndex 5.5 the gap is 10. DragIndex 75 gives 895 + 5 = 900.
                result = ABF2(11) + (ABF3(11) - ABF2(11)) * percentDragIndex
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                result = Interpolate(5.5, 0.5, FuelIndex, ABF2(11), ABF3(11), ABF2(12), ABF3(12), percentDragIndex)
            ElseIf FuelIndex = 6.0 Then
                ' At FuelIndex 6.0 the gap is 40. DragIndex 75 gives 960 + 20 = 980.
                result = ABF2(12) + (ABF3(12) - ABF2(12)) * percentDragIndex
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                result = Interpolate(6.0, 0.5, FuelIndex, ABF2(12), ABF3(12), ABF2(13), ABF3(13), percentDragIndex)
            ElseIf FuelIndex = 6.5 Then
                ' At FuelIndex 6.5 the gap is 45. DragIndex 70 gives 0.4, so the result is 1050 +
                ' 18 = 1068.
                result = ABF2(13) + (ABF3(13) - ABF2(13)) * percentDragIndex
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                result = Interpolate(6.5, 0.5, FuelIndex, ABF2(13), ABF3(13), ABF2(14), ABF3(14), percentDragIndex)
            ElseIf FuelIndex = 7.0 Then
                ' At FuelIndex 7.0 the gap is 50. DragIndex 60 gives 0.2, so the result is 1140 +
                ' 10 = 1150.
                result = ABF2(14) + (ABF3(14) - ABF2(14)) * percentDragIndex
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                result = Interpolate(7.0, 0.5, FuelIndex, ABF2(14), ABF3(14), ABF2(15), ABF3(15), percentDragIndex)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the gap is 55. DragIndex 80 gives 0.6, so the result is 1220 +
                ' 33 = 1253.
                result = ABF2(15) + (ABF3(15) - ABF2(15)) * percentDragIndex
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                result = Interpolate(7.5, 0.5, FuelIndex, ABF2(15), ABF3(15), ABF2(16), ABF3(16), percentDragIndex)
            ElseIf FuelIndex = 8.0 Then
                ' At FuelIndex 8.0 the gap is 50. DragIndex 75 gives 1310 + 25 = 1335.
                result = ABF2(16) + (ABF3(16) - ABF2(16)) * percentDragIndex
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                result = Interpolate(8.0, 0.5, FuelIndex, ABF2(16), ABF3(16), ABF2(17), ABF3(17), percentDragIndex)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the gap is 80. DragIndex 75 gives 1400 + 40 = 1440.
                result = ABF2(17) + (ABF3(17) - ABF2(17)) * percentDragIndex
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                result = Interpolate(8.5, 0.5, FuelIndex, ABF2(17), ABF3(17), ABF2(18), ABF3(18), percentDragIndex)
            ElseIf FuelIndex = 9.0 Then
                ' At FuelIndex 9.0 the gap is 50. DragIndex 90 gives 0.8, so the result is 1500 +
                ' 40 = 1540.
                result = ABF2(18) + (ABF3(18) - ABF2(18)) * percentDragIndex
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                result = Interpolate(9.0, 0.5, FuelIndex, ABF2(18), ABF3(18), ABF2(19), ABF3(19), percentDragIndex)
            ElseIf FuelIndex = 9.5 Then
                ' At FuelIndex 9.5 the gap is 60. DragIndex 75 gives 1600 + 30 = 1630.
                result = ABF2(19) + (ABF3(19) - ABF2(19)) * percentDragIndex
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                result = Interpolate(9.5, 0.5, FuelIndex, ABF2(19), ABF3(19), ABF2(20), ABF3(20), percentDragIndex)
            ElseIf FuelIndex = 10.0 Then
                ' At FuelIndex 10.0 the gap is 80. DragIndex 75 gives 1695 + 40 = 1735.
                result = ABF2(20) + (ABF3(20) - ABF2(20)) * percentDragIndex
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                result = Interpolate(10.0, 0.5, FuelIndex, ABF2(20), ABF3(20), ABF2(21), ABF3(21), percentDragIndex)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 the gap is 80 (1790 against 1870). DragIndex 99 gives 0.98, so
                ' the result is 1790 + 78.4 = 1868.4, which becomes 1868.
                result = ABF2(21) + (ABF3(21) - ABF2(21)) * percentDragIndex
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                ' Both pairs here are 1790 and 1870, because both tables are flat. Every later
                ' interval in this branch passes the same two values.
                result = Interpolate(10.5, 0.5, FuelIndex, ABF2(21), ABF3(21), ABF2(22), ABF3(22), percentDragIndex)
            ElseIf FuelIndex = 11.0 Then
                result = ABF2(22) + (ABF3(22) - ABF2(22)) * percentDragIndex
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                result = Interpolate(11.0, 0.5, FuelIndex, ABF2(22), ABF3(22), ABF2(23), ABF3(23), percentDragIndex)
            ElseIf FuelIndex = 11.5 Then
                result = ABF2(23) + (ABF3(23) - ABF2(23)) * percentDragIndex
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                result = Interpolate(11.5, 0.5, FuelIndex, ABF2(23), ABF3(23), ABF2(24), ABF3(24), percentDragIndex)
            ElseIf FuelIndex = 12.0 Then
                result = ABF2(24) + (ABF3(24) - ABF2(24)) * percentDragIndex
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                result = Interpolate(12.0, 0.5, FuelIndex, ABF2(24), ABF3(24), ABF2(25), ABF3(25), percentDragIndex)
            ElseIf FuelIndex = 12.5 Then
                result = ABF2(25) + (ABF3(25) - ABF2(25)) * percentDragIndex
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                result = Interpolate(12.5, 0.5, FuelIndex, ABF2(25), ABF3(25), ABF2(26), ABF3(26), percentDragIndex)
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 gives the same drag-only blend as 10.5, namely 1790 + 80 *
                ' fraction.
                result = ABF2(26) + (ABF3(26) - ABF2(26)) * percentDragIndex

            End If

        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads ABF3 alone. Worked numbers: FuelIndex 8.4 gives p = (8.4
            ' - 8.0) / 0.5 = 0.8, so 1360 + (1480 - 1360) * 0.8 = 1456.
            If FuelIndex = 0.0# Then
                result = ABF3(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                percentFuelIndex = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 85 * 0.5 = 42.5, which converts to 42.
                result = ABF3(0) - (ABF3(0) - ABF3(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                result = ABF3(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 85 + 42.5 = 127.5, which converts to 128.
                result = ABF3(1) - (ABF3(1) - ABF3(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                result = ABF3(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                ' FuelIndex 1.25 gives 170 + 70 * 0.5 = 205.
                result = ABF3(2) - (ABF3(2) - ABF3(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF3(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 240 + 80 * 0.5 = 280.
                result = ABF3(3) - (ABF3(3) - ABF3(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                result = ABF3(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' FuelIndex 2.25 gives 320 + 85 * 0.5 = 362.5, which converts to 362.
                result = ABF3(4) - (ABF3(4) - ABF3(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF3(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 405 + 75 * 0.5 = 442.5, which converts to 442.
                result = ABF3(5) - (ABF3(5) - ABF3(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF3(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                ' FuelIndex 3.25 gives 480 + 80 * 0.5 = 520.
                result = ABF3(6) - (ABF3(6) - ABF3(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF3(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 560 + 90 * 0.5 = 605.
                result = ABF3(7) - (ABF3(7) - ABF3(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF3(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' FuelIndex 4.25 gives 650 + 90 * 0.5 = 695.
                result = ABF3(8) - (ABF3(8) - ABF3(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF3(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 740 + 85 * 0.5 = 782.5, which converts to 782.
                result = ABF3(9) - (ABF3(9) - ABF3(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF3(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                ' FuelIndex 5.25 gives 825 + 80 * 0.5 = 865.
                result = ABF3(10) - (ABF3(10) - ABF3(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF3(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 905 + 95 * 0.5 = 952.5, which converts to 952.
                result = ABF3(11) - (ABF3(11) - ABF3(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF3(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                ' FuelIndex 6.25 gives 1000 + 47.5 = 1047.5, which converts to 1048.
                result = ABF3(12) - (ABF3(12) - ABF3(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF3(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1095 + 47.5 = 1142.5, which converts to 1142.
                result = ABF3(13) - (ABF3(13) - ABF3(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF3(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' FuelIndex 7.25 gives 1190 + 85 * 0.5 = 1232.5, which converts to 1232.
                result = ABF3(14) - (ABF3(14) - ABF3(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF3(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1275 + 42.5 = 1317.5, which converts to 1318.
                result = ABF3(15) - (ABF3(15) - ABF3(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF3(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                result = ABF3(16) - (ABF3(16) - ABF3(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF3(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' ABF3 rises only 70 here, after a rise of 120 in the interval before. FuelIndex
                ' 8.75 gives 1480 + 35 = 1515.
                result = ABF3(17) - (ABF3(17) - ABF3(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF3(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                ' FuelIndex 9.25 gives 1550 + 110 * 0.5 = 1605.
                result = ABF3(18) - (ABF3(18) - ABF3(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                result = ABF3(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 gives 1660 + 115 * 0.5 = 1717.5, which converts to 1718.
                result = ABF3(19) - (ABF3(19) - ABF3(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF3(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                ' This is the last rising interval of ABF3. FuelIndex 10.25 gives 1775 + 95 * 0.5
                ' = 1822.5, which converts to 1822.
                result = ABF3(20) - (ABF3(20) - ABF3(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                result = ABF3(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                ' ABF3 is flat at 1870 from index 21, so FuelIndex 10.5 through 13.0 all return
                ' 1870.
                result = ABF3(21) - (ABF3(21) - ABF3(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF3(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF3(22) - (ABF3(22) - ABF3(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF3(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF3(23) - (ABF3(23) - ABF3(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF3(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF3(24) - (ABF3(24) - ABF3(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF3(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                result = ABF3(25) - (ABF3(25) - ABF3(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                result = ABF3(26)

            End If
            'end of the 100% drag index
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' The fraction is measured from the 100 table over a span of 50. Worked numbers:
            ' DragIndex 120 gives 0.4, and at FuelIndex 2.0 that is 320 + (350 - 320) * 0.4 = 332.
            percentDragIndex = (DragIndex - 100) / 50
            ' Both ABF3 and ABF4 start at 0, so skipping the blend here changes nothing.
            If FuelIndex = 0.0# Then
                ' Zero is returned directly, since the blend of two zeros is zero for any drag
                ' fraction.
                result = ABF3(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                result = Interpolate(0.0, 0.5, FuelIndex, ABF3(0), ABF4(0), ABF3(1), ABF4(1), percentDragIndex)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the gap between ABF3 and ABF4 is 10. DragIndex 125 gives 0.5,
                ' so the result is 85 + 5 = 90.
                result = ABF3(1) + (ABF4(1) - ABF3(1)) * percentDragIndex
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                result = Interpolate(0.5, 0.5, FuelIndex, ABF3(1), ABF4(1), ABF3(2), ABF4(2), percentDragIndex)
            ElseIf FuelIndex = 1.0 Then
                ' At FuelIndex 1.0 the gap is 20. DragIndex 140 gives 0.8, so the result is 170 +
                ' 16 = 186.
                result = ABF3(2) + (ABF4(2) - ABF3(2)) * percentDragIndex
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                result = Interpolate(1.0, 0.5, FuelIndex, ABF3(2), ABF4(2), ABF3(3), ABF4(3), percentDragIndex)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the gap is 30. DragIndex 110 gives 0.2, so the result is 240 +
                ' 6 = 246.
                result = ABF3(3) + (ABF4(3) - ABF3(3)) * percentDragIndex
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                result = Interpolate(1.5, 0.5, FuelIndex, ABF3(3), ABF4(3), ABF3(4), ABF4(4), percentDragIndex)
            ElseIf FuelIndex = 2.0 Then
                result = ABF3(4) + (ABF4(4) - ABF3(4)) * percentDragIndex
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                result = Interpolate(2.0, 0.5, FuelIndex, ABF3(4), ABF4(4), ABF3(5), ABF4(5), percentDragIndex)
            ElseIf FuelIndex = 2.5 Then
                ' At FuelIndex 2.5 the gap is 40. DragIndex 125 gives 405 + 20 = 425.
                result = ABF3(5) + (ABF4(5) - ABF3(5)) * percentDragIndex
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                result = Interpolate(2.5, 0.5, FuelIndex, ABF3(5), ABF4(5), ABF3(6), ABF4(6), percentDragIndex)
            ElseIf FuelIndex = 3.0 Then
                ' At FuelIndex 3.0 the gap is 60. DragIndex 125 gives 480 + 30 = 510.
                result = ABF3(6) + (ABF4(6) - ABF3(6)) * percentDragIndex
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                result = Interpolate(3.0, 0.5, FuelIndex, ABF3(6), ABF4(6), ABF3(7), ABF4(7), percentDragIndex)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the gap is 70. DragIndex 130 gives 0.6, so the result is 560 +
                ' 42 = 602.
                result = ABF3(7) + (ABF4(7) - ABF3(7)) * percentDragIndex
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                result = Interpolate(3.5, 0.5, FuelIndex, ABF3(7), ABF4(7), ABF3(8), ABF4(8), percentDragIndex)
            ElseIf FuelIndex = 4.0 Then
                ' At FuelIndex 4.0 the gap is 60. DragIndex 105 gives 0.1, so the result is 650 +
                ' 6 = 656.
                result = ABF3(8) + (ABF4(8) - ABF3(8)) * percentDragIndex
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                result = Interpolate(4.0, 0.5, FuelIndex, ABF3(8), ABF4(8), ABF3(9), ABF4(9), percentDragIndex)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap is 65. DragIndex 140 gives 0.8, so the result is 740 +
                ' 52 = 792.
                result = ABF3(9) + (ABF4(9) - ABF3(9)) * percentDragIndex
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                result = Interpolate(4.5, 0.5, FuelIndex, ABF3(9), ABF4(9), ABF3(10), ABF4(10), percentDragIndex)
            ElseIf FuelIndex = 5.0 Then
                ' At FuelIndex 5.0 the gap is 75. DragIndex 120 gives 0.4, so the result is 825 +
                ' 30 = 855.
                result = ABF3(10) + (ABF4(10) - ABF3(10)) * percentDragIndex
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                result = Interpolate(5.0, 0.5, FuelIndex, ABF3(10), ABF4(10), ABF3(11), ABF4(11), percentDragIndex)
            ElseIf FuelIndex = 5.5 Then
                ' At FuelIndex 5.5 the gap is 90. DragIndex 125 gives 905 + 45 = 950.
                result = ABF3(11) + (ABF4(11) - ABF3(11)) * percentDragIndex
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                result = Interpolate(5.5, 0.5, FuelIndex, ABF3(11), ABF4(11), ABF3(12), ABF4(12), percentDragIndex)
            ElseIf FuelIndex = 6.0 Then
                ' At FuelIndex 6.0 the gap is 95. DragIndex 120 gives 0.4, so the result is 1000 +
                ' 38 = 1038.
                result = ABF3(12) + (ABF4(12) - ABF3(12)) * percentDragIndex
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                result = Interpolate(6.0, 0.5, FuelIndex, ABF3(12), ABF4(12), ABF3(13), ABF4(13), percentDragIndex)
            ElseIf FuelIndex = 6.5 Then
                ' At FuelIndex 6.5 the gap is 85. DragIndex 140 gives 0.8, so the result is 1095 +
                ' 68 = 1163.
                result = ABF3(13) + (ABF4(13) - ABF3(13)) * percentDragIndex
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                result = Interpolate(6.5, 0.5, FuelIndex, ABF3(13), ABF4(13), ABF3(14), ABF4(14), percentDragIndex)
            ElseIf FuelIndex = 7.0 Then
                ' At FuelIndex 7.0 the gap is 100. DragIndex 130 gives 0.6, so the result is 1190
                ' + 60 = 1250.
                result = ABF3(14) + (ABF4(14) - ABF3(14)) * percentDragIndex
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                result = Interpolate(7.0, 0.5, FuelIndex, ABF3(14), ABF4(14), ABF3(15), ABF4(15), percentDragIndex)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the gap is 115. DragIndex 120 gives 0.4, so the result is 1275
                ' + 46 = 1321.
                result = ABF3(15) + (ABF4(15) - ABF3(15)) * percentDragIndex
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                result = Interpolate(7.5, 0.5, FuelIndex, ABF3(15), ABF4(15), ABF3(16), ABF4(16), percentDragIndex)
            ElseIf FuelIndex = 8.0 Then
                ' At FuelIndex 8.0 the gap is 140. DragIndex 125 gives 1360 + 70 = 1430.
                result = ABF3(16) + (ABF4(16) - ABF3(16)) * percentDragIndex
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                result = Interpolate(8.0, 0.5, FuelIndex, ABF3(16), ABF4(16), ABF3(17), ABF4(17), percentDragIndex)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the gap is 130. DragIndex 110 gives 0.2, so the result is 1480
                ' + 26 = 1506.
                result = ABF3(17) + (ABF4(17) - ABF3(17)) * percentDragIndex
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                result = Interpolate(8.5, 0.5, FuelIndex, ABF3(17), ABF4(17), ABF3(18), ABF4(18), percentDragIndex)
            ElseIf FuelIndex = 9.0 Then
                ' At FuelIndex 9.0 the gap jumps to 190 (1550 against 1740). DragIndex 125 gives
                ' 1550 + 95 = 1645.
                result = ABF3(18) + (ABF4(18) - ABF3(18)) * percentDragIndex
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                result = Interpolate(9.0, 0.5, FuelIndex, ABF3(18), ABF4(18), ABF3(19), ABF4(19), percentDragIndex)
            ElseIf FuelIndex = 9.5 Then
                ' At FuelIndex 9.5 the gap is 200. DragIndex 130 gives 0.6, so the result is 1660
                ' + 120 = 1780.
                result = ABF3(19) + (ABF4(19) - ABF3(19)) * percentDragIndex
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                result = Interpolate(9.5, 0.5, FuelIndex, ABF3(19), ABF4(19), ABF3(20), ABF4(20), percentDragIndex)
            ElseIf FuelIndex = 10.0 Then
                ' At FuelIndex 10.0 the gap is 205. DragIndex 140 gives 0.8, so the result is 1775
                ' + 164 = 1939.
                result = ABF3(20) + (ABF4(20) - ABF3(20)) * percentDragIndex
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                result = Interpolate(10.0, 0.5, FuelIndex, ABF3(20), ABF4(20), ABF3(21), ABF4(21), percentDragIndex)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 the gap is 240. DragIndex 149 gives 0.98, so the result is
                ' 1870 + 235.2 = 2105.2, which becomes 2105, just short of ABF4's 2110.
                result = ABF3(21) + (ABF4(21) - ABF3(21)) * percentDragIndex
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                result = Interpolate(10.5, 0.5, FuelIndex, ABF3(21), ABF4(21), ABF3(22), ABF4(22), percentDragIndex)
            ElseIf FuelIndex = 11.0 Then
                result = ABF3(22) + (ABF4(22) - ABF3(22)) * percentDragIndex
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                result = Interpolate(11.0, 0.5, FuelIndex, ABF3(22), ABF4(22), ABF3(23), ABF4(23), percentDragIndex)
            ElseIf FuelIndex = 11.5 Then
                result = ABF3(23) + (ABF4(23) - ABF3(23)) * percentDragIndex
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                result = Interpolate(11.5, 0.5, FuelIndex, ABF3(23), ABF4(23), ABF3(24), ABF4(24), percentDragIndex)
            ElseIf FuelIndex = 12.0 Then
                result = ABF3(24) + (ABF4(24) - ABF3(24)) * percentDragIndex
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                result = Interpolate(12.0, 0.5, FuelIndex, ABF3(24), ABF4(24), ABF3(25), ABF4(25), percentDragIndex)
            ElseIf FuelIndex = 12.5 Then
                result = ABF3(25) + (ABF4(25) - ABF3(25)) * percentDragIndex
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                result = Interpolate(12.5, 0.5, FuelIndex, ABF3(25), ABF4(25), ABF3(26), ABF4(26), percentDragIndex)
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 gives the same drag-only blend as 10.5, namely 1870 + 240 *
                ' fraction.
                result = ABF3(26) + (ABF4(26) - ABF3(26)) * percentDragIndex
            End If

        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads ABF4 alone. Worked numbers: FuelIndex 6.0 returns
            ' ABF4(12) = 1095 directly. FuelIndex 6.25 gives 1095 + (1180 - 1095) * 0.5 = 1137.5,
            ' which rounds to 1138.
            If FuelIndex = 0.0# Then
                result = ABF4(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                percentFuelIndex = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 95 * 0.5 = 47.5, which converts to 48.
                result = ABF4(0) - (ABF4(0) - ABF4(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                result = ABF4(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 95 + 47.5 = 142.5, which converts to 142.
                result = ABF4(1) - (ABF4(1) - ABF4(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                result = ABF4(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                ' FuelIndex 1.25 gives 190 + 80 * 0.5 = 230.
                result = ABF4(2) - (ABF4(2) - ABF4(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF4(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 270 + 80 * 0.5 = 310.
                result = ABF4(3) - (ABF4(3) - ABF4(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                result = ABF4(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' FuelIndex 2.25 gives 350 + 95 * 0.5 = 397.5, which converts to 398.
                result = ABF4(4) - (ABF4(4) - ABF4(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF4(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 445 + 95 * 0.5 = 492.5, which converts to 492.
                result = ABF4(5) - (ABF4(5) - ABF4(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF4(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                ' FuelIndex 3.25 gives 540 + 90 * 0.5 = 585.
                result = ABF4(6) - (ABF4(6) - ABF4(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF4(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 630 + 80 * 0.5 = 670.
                result = ABF4(7) - (ABF4(7) - ABF4(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF4(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' FuelIndex 4.25 gives 710 + 95 * 0.5 = 757.5, which converts to 758.
                result = ABF4(8) - (ABF4(8) - ABF4(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF4(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 805 + 47.5 = 852.5, which converts to 852.
                result = ABF4(9) - (ABF4(9) - ABF4(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF4(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                ' FuelIndex 5.25 gives 900 + 95 * 0.5 = 947.5, which converts to 948.
                result = ABF4(10) - (ABF4(10) - ABF4(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF4(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 995 + 100 * 0.5 = 1045.
                result = ABF4(11) - (ABF4(11) - ABF4(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF4(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                result = ABF4(12) - (ABF4(12) - ABF4(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF4(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1180 + 110 * 0.5 = 1235.
                result = ABF4(13) - (ABF4(13) - ABF4(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF4(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' FuelIndex 7.25 gives 1290 + 100 * 0.5 = 1340.
                result = ABF4(14) - (ABF4(14) - ABF4(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF4(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1390 + 110 * 0.5 = 1445.
                result = ABF4(15) - (ABF4(15) - ABF4(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF4(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                ' FuelIndex 8.25 gives 1500 + 110 * 0.5 = 1555.
                result = ABF4(16) - (ABF4(16) - ABF4(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF4(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1610 + 130 * 0.5 = 1675.
                result = ABF4(17) - (ABF4(17) - ABF4(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF4(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                ' FuelIndex 9.25 gives 1740 + 120 * 0.5 = 1800.
                result = ABF4(18) - (ABF4(18) - ABF4(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                result = ABF4(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 gives 1860 + 120 * 0.5 = 1920.
                result = ABF4(19) - (ABF4(19) - ABF4(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF4(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                ' This is the last rising interval of ABF4, with its largest half-step rise of
                ' 130. FuelIndex 10.25 gives 1980 + 65 = 2045.
                result = ABF4(20) - (ABF4(20) - ABF4(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                result = ABF4(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                ' ABF4 is flat at 2110 from index 21, so this interval and the ones after it
                ' return 2110.
                result = ABF4(21) - (ABF4(21) - ABF4(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF4(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF4(22) - (ABF4(22) - ABF4(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF4(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF4(23) - (ABF4(23) - ABF4(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF4(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF4(24) - (ABF4(24) - ABF4(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF4(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                result = ABF4(25) - (ABF4(25) - ABF4(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                result = ABF4(26)
            End If
            'end of the 150% drag index 
        ElseIf DragIndex > 150 And DragIndex < 200 Then

            ' This is the last span of 50 between drag tables. Worked numbers: DragIndex 190 gives
            ' 0.8, and at FuelIndex 4.0 that is 710 + (800 - 710) * 0.8 = 782.
            percentDragIndex = (DragIndex - 150) / 50
            ' This is the same zero shortcut as the other blend branches. ABF4(0) and ABF5(0) are
            ' both 0.
            If FuelIndex = 0.0# Then
                result = ABF4(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                result = Interpolate(0.0, 0.5, FuelIndex, ABF4(0), ABF5(0), ABF4(1), ABF5(1), percentDragIndex)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the gap between ABF4 and ABF5 is 5. DragIndex 175 gives 0.5, so
                ' the result is 95 + 2.5 = 97.5, which converts to 98.
                result = ABF4(1) + (ABF5(1) - ABF4(1)) * percentDragIndex
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                result = Interpolate(0.5, 0.5, FuelIndex, ABF4(1), ABF5(1), ABF4(2), ABF5(2), percentDragIndex)
            ElseIf FuelIndex = 1.0 Then
                ' At FuelIndex 1.0 the gap is 10. DragIndex 160 gives 0.2, so the result is 190 +
                ' 2 = 192.
                result = ABF4(2) + (ABF5(2) - ABF4(2)) * percentDragIndex
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                result = Interpolate(1.0, 0.5, FuelIndex, ABF4(2), ABF5(2), ABF4(3), ABF5(3), percentDragIndex)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the gap is 30. DragIndex 170 gives 0.4, so the result is 270 +
                ' 12 = 282.
                result = ABF4(3) + (ABF5(3) - ABF4(3)) * percentDragIndex
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                result = Interpolate(1.5, 0.5, FuelIndex, ABF4(3), ABF5(3), ABF4(4), ABF5(4), percentDragIndex)
            ElseIf FuelIndex = 2.0 Then
                ' At FuelIndex 2.0 the gap is 55. DragIndex 180 gives 0.6, so the result is 350 +
                ' 33 = 383.
                result = ABF4(4) + (ABF5(4) - ABF4(4)) * percentDragIndex
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                result = Interpolate(2.0, 0.5, FuelIndex, ABF4(4), ABF5(4), ABF4(5), ABF5(5), percentDragIndex)
            ElseIf FuelIndex = 2.5 Then
                ' At FuelIndex 2.5 the gap is 60. DragIndex 175 gives 445 + 30 = 475.
                result = ABF4(5) + (ABF5(5) - ABF4(5)) * percentDragIndex
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                result = Interpolate(2.5, 0.5, FuelIndex, ABF4(5), ABF5(5), ABF4(6), ABF5(6), percentDragIndex)
            ElseIf FuelIndex = 3.0 Then
                ' At FuelIndex 3.0 the gap is 70. DragIndex 160 gives 0.2, so the result is 540 +
                ' 14 = 554.
                result = ABF4(6) + (ABF5(6) - ABF4(6)) * percentDragIndex
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                result = Interpolate(3.0, 0.5, FuelIndex, ABF4(6), ABF5(6), ABF4(7), ABF5(7), percentDragIndex)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the gap is 70. DragIndex 190 gives 0.8, so the result is 630 +
                ' 56 = 686.
                result = ABF4(7) + (ABF5(7) - ABF4(7)) * percentDragIndex
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                result = Interpolate(3.5, 0.5, FuelIndex, ABF4(7), ABF5(7), ABF4(8), ABF5(8), percentDragIndex)
            ElseIf FuelIndex = 4.0 Then
                result = ABF4(8) + (ABF5(8) - ABF4(8)) * percentDragIndex
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                result = Interpolate(4.0, 0.5, FuelIndex, ABF4(8), ABF5(8), ABF4(9), ABF5(9), percentDragIndex)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap is 95. DragIndex 170 gives 0.4, so the result is 805 +
                ' 38 = 843.
                result = ABF4(9) + (ABF5(9) - ABF4(9)) * percentDragIndex
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                result = Interpolate(4.5, 0.5, FuelIndex, ABF4(9), ABF5(9), ABF4(10), ABF5(10), percentDragIndex)
            ElseIf FuelIndex = 5.0 Then
                ' At FuelIndex 5.0 the gap is 100. DragIndex 175 gives 900 + 50 = 950.
                result = ABF4(10) + (ABF5(10) - ABF4(10)) * percentDragIndex
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                result = Interpolate(5.0, 0.5, FuelIndex, ABF4(10), ABF5(10), ABF4(11), ABF5(11), percentDragIndex)
            ElseIf FuelIndex = 5.5 Then
                ' At FuelIndex 5.5 the gap is 105. DragIndex 160 gives 0.2, so the result is 995 +
                ' 21 = 1016.
                result = ABF4(11) + (ABF5(11) - ABF4(11)) * percentDragIndex
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                result = Interpolate(5.5, 0.5, FuelIndex, ABF4(11), ABF5(11), ABF4(12), ABF5(12), percentDragIndex)
            ElseIf FuelIndex = 6.0 Then
                ' At FuelIndex 6.0 the gap is 105. DragIndex 180 gives 0.6, so the result is 1095
                ' + 63 = 1158.
                result = ABF4(12) + (ABF5(12) - ABF4(12)) * percentDragIndex
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                result = Interpolate(6.0, 0.5, FuelIndex, ABF4(12), ABF5(12), ABF4(13), ABF5(13), percentDragIndex)
            ElseIf FuelIndex = 6.5 Then
                ' At FuelIndex 6.5 the gap is 120. DragIndex 175 gives 1180 + 60 = 1240.
                result = ABF4(13) + (ABF5(13) - ABF4(13)) * percentDragIndex
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                result = Interpolate(6.5, 0.5, FuelIndex, ABF4(13), ABF5(13), ABF4(14), ABF5(14), percentDragIndex)
            ElseIf FuelIndex = 7.0 Then
                ' At FuelIndex 7.0 the gap is 110. DragIndex 190 gives 0.8, so the result is 1290
                ' + 88 = 1378.
                result = ABF4(14) + (ABF5(14) - ABF4(14)) * percentDragIndex
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                result = Interpolate(7.0, 0.5, FuelIndex, ABF4(14), ABF5(14), ABF4(15), ABF5(15), percentDragIndex)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the gap is 120. DragIndex 170 gives 0.4, so the result is 1390
                ' + 48 = 1438.
                result = ABF4(15) + (ABF5(15) - ABF4(15)) * percentDragIndex
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                result = Interpolate(7.5, 0.5, FuelIndex, ABF4(15), ABF5(15), ABF4(16), ABF5(16), percentDragIndex)
            ElseIf FuelIndex = 8.0 Then
                ' At FuelIndex 8.0 the gap is 140. DragIndex 175 gives 1500 + 70 = 1570.
                result = ABF4(16) + (ABF5(16) - ABF4(16)) * percentDragIndex
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                result = Interpolate(8.0, 0.5, FuelIndex, ABF4(16), ABF5(16), ABF4(17), ABF5(17), percentDragIndex)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the gap is 165. DragIndex 160 gives 0.2, so the result is 1610
                ' + 33 = 1643.
                result = ABF4(17) + (ABF5(17) - ABF4(17)) * percentDragIndex
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                result = Interpolate(8.5, 0.5, FuelIndex, ABF4(17), ABF5(17), ABF4(18), ABF5(18), percentDragIndex)
            ElseIf FuelIndex = 9.0 Then
                ' At FuelIndex 9.0 the gap is 200. DragIndex 175 gives 1740 + 100 = 1840.
                result = ABF4(18) + (ABF5(18) - ABF4(18)) * percentDragIndex
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                result = Interpolate(9.0, 0.5, FuelIndex, ABF4(18), ABF5(18), ABF4(19), ABF5(19), percentDragIndex)
            ElseIf FuelIndex = 9.5 Then
                ' At FuelIndex 9.5 the gap is 240. DragIndex 180 gives 0.6, so the result is 1860
                ' + 144 = 2004.
                result = ABF4(19) + (ABF5(19) - ABF4(19)) * percentDragIndex
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                result = Interpolate(9.5, 0.5, FuelIndex, ABF4(19), ABF5(19), ABF4(20), ABF5(20), percentDragIndex)
            ElseIf FuelIndex = 10.0 Then
                ' At FuelIndex 10.0 the gap is 295. DragIndex 190 gives 0.8, so the result is 1980
                ' + 236 = 2216.
                result = ABF4(20) + (ABF5(20) - ABF4(20)) * percentDragIndex
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                result = Interpolate(10.0, 0.5, FuelIndex, ABF4(20), ABF5(20), ABF4(21), ABF5(21), percentDragIndex)
            ElseIf FuelIndex = 10.5 Then
                ' At FuelIndex 10.5 the gap is 340. This value, 2110 + 340 * fraction, repeats at
                ' every later breakpoint of this branch.
                result = ABF4(21) + (ABF5(21) - ABF4(21)) * percentDragIndex
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                result = Interpolate(10.5, 0.5, FuelIndex, ABF4(21), ABF5(21), ABF4(22), ABF5(22), percentDragIndex)
            ElseIf FuelIndex = 11.0 Then
                result = ABF4(22) + (ABF5(22) - ABF4(22)) * percentDragIndex
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                result = Interpolate(11.0, 0.5, FuelIndex, ABF4(22), ABF5(22), ABF4(23), ABF5(23), percentDragIndex)
            ElseIf FuelIndex = 11.5 Then
                result = ABF4(23) + (ABF5(23) - ABF4(23)) * percentDragIndex
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                result = Interpolate(11.5, 0.5, FuelIndex, ABF4(23), ABF5(23), ABF4(24), ABF5(24), percentDragIndex)
            ElseIf FuelIndex = 12.0 Then
                result = ABF4(24) + (ABF5(24) - ABF4(24)) * percentDragIndex
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                result = Interpolate(12.0, 0.5, FuelIndex, ABF4(24), ABF5(24), ABF4(25), ABF5(25), percentDragIndex)
            ElseIf FuelIndex = 12.5 Then
                result = ABF4(25) + (ABF5(25) - ABF4(25)) * percentDragIndex
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                result = Interpolate(12.5, 0.5, FuelIndex, ABF4(25), ABF5(25), ABF4(26), ABF5(26), percentDragIndex)
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 sits on the flat part of both tables. Worked numbers: DragIndex
                ' 175 gives 2110 + (2450 - 2110) * 0.5 = 2280.
                result = ABF4(26) + (ABF5(26) - ABF4(26)) * percentDragIndex

            End If

        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads ABF5 alone. Worked numbers: FuelIndex 9.75 gives p =
            ' 0.5, so 2100 + (2275 - 2100) * 0.5 = 2187.5, which rounds to 2188.
            If FuelIndex = 0.0# Then
                result = ABF5(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                percentFuelIndex = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 100 * 0.5 = 50.
                result = ABF5(0) - (ABF5(0) - ABF5(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                result = ABF5(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' ABF5 steps by exactly 100 from index 0 to 3, so FuelIndex 0.75 gives 100 + 50 =
                ' 150, which is 200 times FuelIndex.
                result = ABF5(1) - (ABF5(1) - ABF5(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                result = ABF5(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                ' FuelIndex 1.25 gives 200 + 100 * 0.5 = 250.
                result = ABF5(2) - (ABF5(2) - ABF5(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF5(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                ' ABF5 rises 105 here, breaking its steps of 100. FuelIndex 1.75 gives 300 + 52.5
                ' = 352.5, which converts to 352.
                result = ABF5(3) - (ABF5(3) - ABF5(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                result = ABF5(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' FuelIndex 2.25 gives 405 + 100 * 0.5 = 455.
                result = ABF5(4) - (ABF5(4) - ABF5(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF5(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 505 + 105 * 0.5 = 557.5, which converts to 558.
                result = ABF5(5) - (ABF5(5) - ABF5(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF5(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                ' FuelIndex 3.25 gives 610 + 90 * 0.5 = 655.
                result = ABF5(6) - (ABF5(6) - ABF5(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF5(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' From index 7 (700) to index 14 (1400), ABF5 rises exactly 100 per half step.
                ' Every result from FuelIndex 3.5 to 7.0 therefore equals 200 times FuelIndex. For
                ' example, 3.75 gives 750.
                result = ABF5(7) - (ABF5(7) - ABF5(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF5(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' This follows the 200-times-FuelIndex stretch. FuelIndex 4.25 gives 800 + 50 =
                ' 850.
                result = ABF5(8) - (ABF5(8) - ABF5(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF5(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                result = ABF5(9) - (ABF5(9) - ABF5(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF5(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                result = ABF5(10) - (ABF5(10) - ABF5(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF5(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                result = ABF5(11) - (ABF5(11) - ABF5(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF5(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                result = ABF5(12) - (ABF5(12) - ABF5(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF5(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                result = ABF5(13) - (ABF5(13) - ABF5(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF5(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' ABF5 leaves its steps of 100 here. FuelIndex 7.25 gives 1400 + 110 * 0.5 = 1455.
                result = ABF5(14) - (ABF5(14) - ABF5(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF5(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1510 + 130 * 0.5 = 1575.
                result = ABF5(15) - (ABF5(15) - ABF5(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF5(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                ' FuelIndex 8.25 gives 1640 + 135 * 0.5 = 1707.5, which converts to 1708.
                result = ABF5(16) - (ABF5(16) - ABF5(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF5(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1775 + 165 * 0.5 = 1857.5, which converts to 1858.
                result = ABF5(17) - (ABF5(17) - ABF5(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF5(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                ' FuelIndex 9.25 gives 1940 + 160 * 0.5 = 2020.
                result = ABF5(18) - (ABF5(18) - ABF5(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                result = ABF5(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                result = ABF5(19) - (ABF5(19) - ABF5(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF5(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                ' This is the last rising interval of ABF5. FuelIndex 10.25 gives 2275 + 175 * 0.5
                ' = 2362.5, which converts to 2362.
                result = ABF5(20) - (ABF5(20) - ABF5(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                result = ABF5(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                ' ABF5 is flat at 2450 from index 21, so FuelIndex 10.5 and above return 2450.
                result = ABF5(21) - (ABF5(21) - ABF5(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF5(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF5(22) - (ABF5(22) - ABF5(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF5(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF5(23) - (ABF5(23) - ABF5(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF5(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF5(24) - (ABF5(24) - ABF5(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF5(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                result = ABF5(25) - (ABF5(25) - ABF5(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                result = ABF5(26)
            End If
            'end of the 200% drag index
        ElseIf DragIndex > 200 And DragIndex < 300 Then

            ' The divisor is 100 here, not 50, because the next table sits at drag 300, a hundred
            ' units above 200. Dividing by 50 would give fractions up to 1.98 and carry the result
            ' past the 300 table. Worked numbers: DragIndex 250 gives 0.5. At FuelIndex 5.0 that
            ' is 1000 + (1175 - 1000) * 0.5 = 1087.5, which rounds to 1088.
            percentDragIndex = (DragIndex - 200) / 100
            ' Both ABF5 and ABF6 start at 0, so skipping the blend here changes nothing.
            If FuelIndex = 0.0# Then
                ' Zero is returned directly for the 200 to 300 span as well.
                result = ABF5(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                result = Interpolate(0.0, 0.5, FuelIndex, ABF5(0), ABF6(0), ABF5(1), ABF6(1), percentDragIndex)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the gap between ABF5 and ABF6 is 20. DragIndex 250 gives 0.5,
                ' so the result is 100 + 10 = 110.
                result = ABF5(1) + (ABF6(1) - ABF5(1)) * percentDragIndex
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                result = Interpolate(0.5, 0.5, FuelIndex, ABF5(1), ABF6(1), ABF5(2), ABF6(2), percentDragIndex)
            ElseIf FuelIndex = 1.0 Then
                ' At FuelIndex 1.0 the gap is 40. DragIndex 225 gives 0.25, so the result is 200 +
                ' 10 = 210.
                result = ABF5(2) + (ABF6(2) - ABF5(2)) * percentDragIndex
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                result = Interpolate(1.0, 0.5, FuelIndex, ABF5(2), ABF6(2), ABF5(3), ABF6(3), percentDragIndex)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the gap is 75. DragIndex 240 gives 0.4, so the result is 300 +
                ' 30 = 330.
                result = ABF5(3) + (ABF6(3) - ABF5(3)) * percentDragIndex
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                result = Interpolate(1.5, 0.5, FuelIndex, ABF5(3), ABF6(3), ABF5(4), ABF6(4), percentDragIndex)
            ElseIf FuelIndex = 2.0 Then
                ' At FuelIndex 2.0 the gap is 85. DragIndex 260 gives 0.6, so the result is 405 +
                ' 51 = 456.
                result = ABF5(4) + (ABF6(4) - ABF5(4)) * percentDragIndex
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                result = Interpolate(2.0, 0.5, FuelIndex, ABF5(4), ABF6(4), ABF5(5), ABF6(5), percentDragIndex)
            ElseIf FuelIndex = 2.5 Then
                ' At FuelIndex 2.5 the gap is 95. DragIndex 280 gives 0.8, so the result is 505 +
                ' 76 = 581.
                result = ABF5(5) + (ABF6(5) - ABF5(5)) * percentDragIndex
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                result = Interpolate(2.5, 0.5, FuelIndex, ABF5(5), ABF6(5), ABF5(6), ABF6(6), percentDragIndex)
            ElseIf FuelIndex = 3.0 Then
                ' At FuelIndex 3.0 the gap is 110. DragIndex 250 gives 610 + 55 = 665.
                result = ABF5(6) + (ABF6(6) - ABF5(6)) * percentDragIndex
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                result = Interpolate(3.0, 0.5, FuelIndex, ABF5(6), ABF6(6), ABF5(7), ABF6(7), percentDragIndex)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the gap is 130. DragIndex 210 gives 0.1, so the result is 700 +
                ' 13 = 713.
                result = ABF5(7) + (ABF6(7) - ABF5(7)) * percentDragIndex
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                result = Interpolate(3.5, 0.5, FuelIndex, ABF5(7), ABF6(7), ABF5(8), ABF6(8), percentDragIndex)
            ElseIf FuelIndex = 4.0 Then
                ' At FuelIndex 4.0 the gap is 150. DragIndex 220 gives 0.2, so the result is 800 +
                ' 30 = 830.
                result = ABF5(8) + (ABF6(8) - ABF5(8)) * percentDragIndex
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                result = Interpolate(4.0, 0.5, FuelIndex, ABF5(8), ABF6(8), ABF5(9), ABF6(9), percentDragIndex)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap is also 150. DragIndex 270 gives 0.7, so the result is
                ' 900 + 105 = 1005.
                result = ABF5(9) + (ABF6(9) - ABF5(9)) * percentDragIndex
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                result = Interpolate(4.5, 0.5, FuelIndex, ABF5(9), ABF6(9), ABF5(10), ABF6(10), percentDragIndex)
            ElseIf FuelIndex = 5.0 Then
                result = ABF5(10) + (ABF6(10) - ABF5(10)) * percentDragIndex
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                result = Interpolate(5.0, 0.5, FuelIndex, ABF5(10), ABF6(10), ABF5(11), ABF6(11), percentDragIndex)
            ElseIf FuelIndex = 5.5 Then
                ' At FuelIndex 5.5 the gap is 180. DragIndex 250 gives 1100 + 90 = 1190.
                result = ABF5(11) + (ABF6(11) - ABF5(11)) * percentDragIndex
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                result = Interpolate(5.5, 0.5, FuelIndex, ABF5(11), ABF6(11), ABF5(12), ABF6(12), percentDragIndex)
            ElseIf FuelIndex = 6.0 Then
                ' At FuelIndex 6.0 the gap is 200. DragIndex 275 gives 0.75, so the result is 1200
                ' + 150 = 1350.
                result = ABF5(12) + (ABF6(12) - ABF5(12)) * percentDragIndex
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                result = Interpolate(6.0, 0.5, FuelIndex, ABF5(12), ABF6(12), ABF5(13), ABF6(13), percentDragIndex)
            ElseIf FuelIndex = 6.5 Then
                ' At FuelIndex 6.5 the gap is 220. DragIndex 250 gives 1300 + 110 = 1410.
                result = ABF5(13) + (ABF6(13) - ABF5(13)) * percentDragIndex
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                result = Interpolate(6.5, 0.5, FuelIndex, ABF5(13), ABF6(13), ABF5(14), ABF6(14), percentDragIndex)
            ElseIf FuelIndex = 7.0 Then
                ' At FuelIndex 7.0 the gap is 250. DragIndex 240 gives 0.4, so the result is 1400
                ' + 100 = 1500.
                result = ABF5(14) + (ABF6(14) - ABF5(14)) * percentDragIndex
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                result = Interpolate(7.0, 0.5, FuelIndex, ABF5(14), ABF6(14), ABF5(15), ABF6(15), percentDragIndex)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the gap is 310. DragIndex 250 gives 1510 + 155 = 1665.
                result = ABF5(15) + (ABF6(15) - ABF5(15)) * percentDragIndex
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                result = Interpolate(7.5, 0.5, FuelIndex, ABF5(15), ABF6(15), ABF5(16), ABF6(16), percentDragIndex)
            ElseIf FuelIndex = 8.0 Then
                ' At FuelIndex 8.0 the gap is 340. DragIndex 250 gives 1640 + 170 = 1810.
                result = ABF5(16) + (ABF6(16) - ABF5(16)) * percentDragIndex
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                result = Interpolate(8.0, 0.5, FuelIndex, ABF5(16), ABF6(16), ABF5(17), ABF6(17), percentDragIndex)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the gap is 375. DragIndex 280 gives 0.8, so the result is 1775
                ' + 300 = 2075.
                result = ABF5(17) + (ABF6(17) - ABF5(17)) * percentDragIndex
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                result = Interpolate(8.5, 0.5, FuelIndex, ABF5(17), ABF6(17), ABF5(18), ABF6(18), percentDragIndex)
            ElseIf FuelIndex = 9.0 Then
                ' At FuelIndex 9.0 the gap is 410. DragIndex 250 gives 1940 + 205 = 2145.
                result = ABF5(18) + (ABF6(18) - ABF5(18)) * percentDragIndex
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                result = Interpolate(9.0, 0.5, FuelIndex, ABF5(18), ABF6(18), ABF5(19), ABF6(19), percentDragIndex)
            ElseIf FuelIndex = 9.5 Then
                ' At FuelIndex 9.5 the gap is 450. DragIndex 220 gives 0.2, so the result is 2100
                ' + 90 = 2190.
                result = ABF5(19) + (ABF6(19) - ABF5(19)) * percentDragIndex
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                result = Interpolate(9.5, 0.5, FuelIndex, ABF5(19), ABF6(19), ABF5(20), ABF6(20), percentDragIndex)
            ElseIf FuelIndex = 10.0 Then
                ' At FuelIndex 10.0 the gap reaches 465, the widest of this span. DragIndex 250
                ' gives 2275 + 232.5 = 2507.5, which converts to 2508.
                result = ABF5(20) + (ABF6(20) - ABF5(20)) * percentDragIndex
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                ' The lower pair here is 2275 and 2740, and the upper pair is 2450 and 2740. The
                ' high-drag side is the same at both ends of the interval, while the low-drag side
                ' rises by 175.
                result = Interpolate(10.0, 0.5, FuelIndex, ABF5(20), ABF6(20), ABF5(21), ABF6(21), percentDragIndex)
            ElseIf FuelIndex = 10.5 Then
                ' From FuelIndex 10.5 on, the gap shrinks to 290. DragIndex 299 gives 0.99, so the
                ' result is 2450 + 287.1 = 2737.1, which becomes 2737.
                result = ABF5(21) + (ABF6(21) - ABF5(21)) * percentDragIndex
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                ' ABF6 has already levelled off at 2740 while ABF5 is still at 2450 here. In this
                ' range only the drag fraction moves the result.
                result = Interpolate(10.5, 0.5, FuelIndex, ABF5(21), ABF6(21), ABF5(22), ABF6(22), percentDragIndex)
            ElseIf FuelIndex = 11.0 Then
                result = ABF5(22) + (ABF6(22) - ABF5(22)) * percentDragIndex
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                result = Interpolate(11.0, 0.5, FuelIndex, ABF5(22), ABF6(22), ABF5(23), ABF6(23), percentDragIndex)
            ElseIf FuelIndex = 11.5 Then
                result = ABF5(23) + (ABF6(23) - ABF5(23)) * percentDragIndex
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                result = Interpolate(11.5, 0.5, FuelIndex, ABF5(23), ABF6(23), ABF5(24), ABF6(24), percentDragIndex)
            ElseIf FuelIndex = 12.0 Then
                result = ABF5(24) + (ABF6(24) - ABF5(24)) * percentDragIndex
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                result = Interpolate(12.0, 0.5, FuelIndex, ABF5(24), ABF6(24), ABF5(25), ABF6(25), percentDragIndex)
            ElseIf FuelIndex = 12.5 Then
                result = ABF5(25) + (ABF6(25) - ABF5(25)) * percentDragIndex
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                result = Interpolate(12.5, 0.5, FuelIndex, ABF5(25), ABF6(25), ABF5(26), ABF6(26), percentDragIndex)
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 gives 2450 + 290 * fraction, the same as every exact breakpoint
                ' from 10.5 upward here.
                result = ABF5(26) + (ABF6(26) - ABF5(26)) * percentDragIndex

            End If

        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads ABF6 alone. Worked numbers: FuelIndex 9.75 gives 2550 +
            ' (2740 - 2550) * 0.5 = 2645.
            If FuelIndex = 0.0# Then
                result = ABF6(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                percentFuelIndex = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 120 * 0.5 = 60.
                result = ABF6(0) - (ABF6(0) - ABF6(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                result = ABF6(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 120 + 120 * 0.5 = 180.
                result = ABF6(1) - (ABF6(1) - ABF6(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                result = ABF6(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                ' FuelIndex 1.25 gives 240 + 135 * 0.5 = 307.5, which converts to 308.
                result = ABF6(2) - (ABF6(2) - ABF6(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF6(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 375 + 115 * 0.5 = 432.5, which converts to 432.
                result = ABF6(3) - (ABF6(3) - ABF6(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                result = ABF6(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' FuelIndex 2.25 gives 490 + 110 * 0.5 = 545.
                result = ABF6(4) - (ABF6(4) - ABF6(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF6(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 600 + 120 * 0.5 = 660.
                result = ABF6(5) - (ABF6(5) - ABF6(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF6(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                ' FuelIndex 3.25 gives 720 + 110 * 0.5 = 775.
                result = ABF6(6) - (ABF6(6) - ABF6(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF6(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 830 + 120 * 0.5 = 890.
                result = ABF6(7) - (ABF6(7) - ABF6(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF6(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' FuelIndex 4.25 gives 950 + 100 * 0.5 = 1000.
                result = ABF6(8) - (ABF6(8) - ABF6(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF6(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 1050 + 125 * 0.5 = 1112.5, which converts to 1112.
                result = ABF6(9) - (ABF6(9) - ABF6(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF6(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                ' FuelIndex 5.25 gives 1175 + 105 * 0.5 = 1227.5, which converts to 1228.
                result = ABF6(10) - (ABF6(10) - ABF6(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF6(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 1280 + 120 * 0.5 = 1340.
                result = ABF6(11) - (ABF6(11) - ABF6(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF6(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                ' FuelIndex 6.25 gives 1400 + 120 * 0.5 = 1460.
                result = ABF6(12) - (ABF6(12) - ABF6(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF6(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1520 + 130 * 0.5 = 1585.
                result = ABF6(13) - (ABF6(13) - ABF6(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF6(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' FuelIndex 7.25 gives 1650 + 170 * 0.5 = 1735.
                result = ABF6(14) - (ABF6(14) - ABF6(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF6(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1820 + 160 * 0.5 = 1900.
                result = ABF6(15) - (ABF6(15) - ABF6(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF6(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                ' FuelIndex 8.25 gives 1980 + 170 * 0.5 = 2065.
                result = ABF6(16) - (ABF6(16) - ABF6(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF6(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 2150 + 200 * 0.5 = 2250.
                result = ABF6(17) - (ABF6(17) - ABF6(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF6(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                ' FuelIndex 9.25 gives 2350 + 200 * 0.5 = 2450. That matches ABF5's flat value,
                ' although ABF6 reaches it at a lower FuelIndex.
                result = ABF6(18) - (ABF6(18) - ABF6(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                result = ABF6(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                result = ABF6(19) - (ABF6(19) - ABF6(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF6(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                ' ABF6(20) and ABF6(21) are both 2740, so from FuelIndex 10.0 upward this table
                ' returns 2740 throughout.
                result = ABF6(20) - (ABF6(20) - ABF6(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                ' FuelIndex 10.5 returns 2740. It is the same as 10.0, because ABF6 is already
                ' flat there.
                result = ABF6(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                result = ABF6(21) - (ABF6(21) - ABF6(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF6(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF6(22) - (ABF6(22) - ABF6(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF6(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF6(23) - (ABF6(23) - ABF6(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF6(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF6(24) - (ABF6(24) - ABF6(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF6(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                result = ABF6(25) - (ABF6(25) - ABF6(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                result = ABF6(26)

            End If
            'end of the 300% drag index
        ElseIf DragIndex > 300 And DragIndex < 400 Then

            ' The divisor is 100 to match the gap from the 300 table to the 400 table. Worked
            ' numbers: DragIndex 350 gives 0.5. At FuelIndex 9.5 that is 2550 + (3075 - 2550) *
            ' 0.5 = 2812.5, which ties-to-even rounding turns into 2812, not 2813.
            percentDragIndex = (DragIndex - 300) / 100
            ' Both ABF6 and ABF7 start at 0, so skipping the blend here changes nothing.
            If FuelIndex = 0.0# Then
                ' Zero is returned directly for the 300 to 400 span, the last blended span.
                result = ABF6(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                result = Interpolate(0.0, 0.5, FuelIndex, ABF6(0), ABF7(0), ABF6(1), ABF7(1), percentDragIndex)
            ElseIf FuelIndex = 0.5 Then
                ' At FuelIndex 0.5 the gap between ABF6 and ABF7 is 10. DragIndex 350 gives 0.5,
                ' so the result is 120 + 5 = 125.
                result = ABF6(1) + (ABF7(1) - ABF6(1)) * percentDragIndex
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                result = Interpolate(0.5, 0.5, FuelIndex, ABF6(1), ABF7(1), ABF6(2), ABF7(2), percentDragIndex)
            ElseIf FuelIndex = 1.0 Then
                ' At FuelIndex 1.0 the gap is 20. DragIndex 325 gives 0.25, so the result is 240 +
                ' 5 = 245.
                result = ABF6(2) + (ABF7(2) - ABF6(2)) * percentDragIndex
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                result = Interpolate(1.0, 0.5, FuelIndex, ABF6(2), ABF7(2), ABF6(3), ABF7(3), percentDragIndex)
            ElseIf FuelIndex = 1.5 Then
                ' At FuelIndex 1.5 the gap is 25. DragIndex 340 gives 0.4, so the result is 375 +
                ' 10 = 385.
                result = ABF6(3) + (ABF7(3) - ABF6(3)) * percentDragIndex
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                result = Interpolate(1.5, 0.5, FuelIndex, ABF6(3), ABF7(3), ABF6(4), ABF7(4), percentDragIndex)
            ElseIf FuelIndex = 2.0 Then
                ' At FuelIndex 2.0 the gap is 50. DragIndex 360 gives 0.6, so the result is 490 +
                ' 30 = 520.
                result = ABF6(4) + (ABF7(4) - ABF6(4)) * percentDragIndex
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                result = Interpolate(2.0, 0.5, FuelIndex, ABF6(4), ABF7(4), ABF6(5), ABF7(5), percentDragIndex)
            ElseIf FuelIndex = 2.5 Then
                ' At FuelIndex 2.5 the gap is 75. DragIndex 380 gives 0.8, so the result is 600 +
                ' 60 = 660.
                result = ABF6(5) + (ABF7(5) - ABF6(5)) * percentDragIndex
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                result = Interpolate(2.5, 0.5, FuelIndex, ABF6(5), ABF7(5), ABF6(6), ABF7(6), percentDragIndex)
            ElseIf FuelIndex = 3.0 Then
                ' At FuelIndex 3.0 the gap is 100. DragIndex 350 gives 720 + 50 = 770.
                result = ABF6(6) + (ABF7(6) - ABF6(6)) * percentDragIndex
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                result = Interpolate(3.0, 0.5, FuelIndex, ABF6(6), ABF7(6), ABF6(7), ABF7(7), percentDragIndex)
            ElseIf FuelIndex = 3.5 Then
                ' At FuelIndex 3.5 the gap is 110. DragIndex 310 gives 0.1, so the result is 830 +
                ' 11 = 841.
                result = ABF6(7) + (ABF7(7) - ABF6(7)) * percentDragIndex
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                result = Interpolate(3.5, 0.5, FuelIndex, ABF6(7), ABF7(7), ABF6(8), ABF7(8), percentDragIndex)
            ElseIf FuelIndex = 4.0 Then
                ' At FuelIndex 4.0 the gap is 125. DragIndex 320 gives 0.2, so the result is 950 +
                ' 25 = 975.
                result = ABF6(8) + (ABF7(8) - ABF6(8)) * percentDragIndex
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                result = Interpolate(4.0, 0.5, FuelIndex, ABF6(8), ABF7(8), ABF6(9), ABF7(9), percentDragIndex)
            ElseIf FuelIndex = 4.5 Then
                ' At FuelIndex 4.5 the gap is 150. DragIndex 350 gives 1050 + 75 = 1125.
                result = ABF6(9) + (ABF7(9) - ABF6(9)) * percentDragIndex
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                result = Interpolate(4.5, 0.5, FuelIndex, ABF6(9), ABF7(9), ABF6(10), ABF7(10), percentDragIndex)
            ElseIf FuelIndex = 5.0 Then
                ' At FuelIndex 5.0 the gap is again 150. DragIndex 370 gives 0.7, so the result is
                ' 1175 + 105 = 1280.
                result = ABF6(10) + (ABF7(10) - ABF6(10)) * percentDragIndex
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                result = Interpolate(5.0, 0.5, FuelIndex, ABF6(10), ABF7(10), ABF6(11), ABF7(11), percentDragIndex)
            ElseIf FuelIndex = 5.5 Then
                ' At FuelIndex 5.5 the gap is 195. DragIndex 340 gives 0.4, so the result is 1280
                ' + 78 = 1358.
                result = ABF6(11) + (ABF7(11) - ABF6(11)) * percentDragIndex
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                result = Interpolate(5.5, 0.5, FuelIndex, ABF6(11), ABF7(11), ABF6(12), ABF7(12), percentDragIndex)
            ElseIf FuelIndex = 6.0 Then
                ' At FuelIndex 6.0 the gap is 220. DragIndex 350 gives 1400 + 110 = 1510.
                result = ABF6(12) + (ABF7(12) - ABF6(12)) * percentDragIndex
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                result = Interpolate(6.0, 0.5, FuelIndex, ABF6(12), ABF7(12), ABF6(13), ABF7(13), percentDragIndex)
            ElseIf FuelIndex = 6.5 Then
                ' At FuelIndex 6.5 the gap is 255. DragIndex 320 gives 0.2, so the result is 1520
                ' + 51 = 1571.
                result = ABF6(13) + (ABF7(13) - ABF6(13)) * percentDragIndex
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                result = Interpolate(6.5, 0.5, FuelIndex, ABF6(13), ABF7(13), ABF6(14), ABF7(14), percentDragIndex)
            ElseIf FuelIndex = 7.0 Then
                ' At FuelIndex 7.0 the gap is 310. DragIndex 350 gives 1650 + 155 = 1805.
                result = ABF6(14) + (ABF7(14) - ABF6(14)) * percentDragIndex
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                result = Interpolate(7.0, 0.5, FuelIndex, ABF6(14), ABF7(14), ABF6(15), ABF7(15), percentDragIndex)
            ElseIf FuelIndex = 7.5 Then
                ' At FuelIndex 7.5 the gap is 340. DragIndex 375 gives 0.75, so the result is 1820
                ' + 255 = 2075.
                result = ABF6(15) + (ABF7(15) - ABF6(15)) * percentDragIndex
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                result = Interpolate(7.5, 0.5, FuelIndex, ABF6(15), ABF7(15), ABF6(16), ABF7(16), percentDragIndex)
            ElseIf FuelIndex = 8.0 Then
                ' At FuelIndex 8.0 the gap is 410. DragIndex 350 gives 1980 + 205 = 2185.
                result = ABF6(16) + (ABF7(16) - ABF6(16)) * percentDragIndex
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                result = Interpolate(8.0, 0.5, FuelIndex, ABF6(16), ABF7(16), ABF6(17), ABF7(17), percentDragIndex)
            ElseIf FuelIndex = 8.5 Then
                ' At FuelIndex 8.5 the gap is 470. DragIndex 350 gives 2150 + 235 = 2385.
                result = ABF6(17) + (ABF7(17) - ABF6(17)) * percentDragIndex
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                result = Interpolate(8.5, 0.5, FuelIndex, ABF6(17), ABF7(17), ABF6(18), ABF7(18), percentDragIndex)
            ElseIf FuelIndex = 9.0 Then
                ' At FuelIndex 9.0 the gap reaches 500, the widest anywhere in the method.
                ' DragIndex 380 gives 0.8, so the result is 2350 + 400 = 2750.
                result = ABF6(18) + (ABF7(18) - ABF6(18)) * percentDragIndex
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                result = Interpolate(9.0, 0.5, FuelIndex, ABF6(18), ABF7(18), ABF6(19), ABF7(19), percentDragIndex)
            ElseIf FuelIndex = 9.5 Then
                result = ABF6(19) + (ABF7(19) - ABF6(19)) * percentDragIndex
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                ' Between FuelIndex 9.5 and 10.0, ABF7 is already flat at 3075 while ABF6 still
                ' climbs from 2550 to 2740. The blend therefore moves along both axes.
                result = Interpolate(9.5, 0.5, FuelIndex, ABF6(19), ABF7(19), ABF6(20), ABF7(20), percentDragIndex)
            ElseIf FuelIndex = 10.0 Then
                ' From FuelIndex 10.0 on, both tables are flat and the gap is 335. DragIndex 340
                ' gives 0.4, so the result is 2740 + 134 = 2874.
                result = ABF6(20) + (ABF7(20) - ABF6(20)) * percentDragIndex
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                result = Interpolate(10.0, 0.5, FuelIndex, ABF6(20), ABF7(20), ABF6(21), ABF7(21), percentDragIndex)
            ElseIf FuelIndex = 10.5 Then
                ' This gives the same 2740 + 335 * fraction as at FuelIndex 10.0, since neither
                ' table changes past that point.
                result = ABF6(21) + (ABF7(21) - ABF6(21)) * percentDragIndex
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                result = Interpolate(10.5, 0.5, FuelIndex, ABF6(21), ABF7(21), ABF6(22), ABF7(22), percentDragIndex)
            ElseIf FuelIndex = 11.0 Then
                result = ABF6(22) + (ABF7(22) - ABF6(22)) * percentDragIndex
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                result = Interpolate(11.0, 0.5, FuelIndex, ABF6(22), ABF7(22), ABF6(23), ABF7(23), percentDragIndex)
            ElseIf FuelIndex = 11.5 Then
                result = ABF6(23) + (ABF7(23) - ABF6(23)) * percentDragIndex
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                result = Interpolate(11.5, 0.5, FuelIndex, ABF6(23), ABF7(23), ABF6(24), ABF7(24), percentDragIndex)
            ElseIf FuelIndex = 12.0 Then
                result = ABF6(24) + (ABF7(24) - ABF6(24)) * percentDragIndex
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                result = Interpolate(12.0, 0.5, FuelIndex, ABF6(24), ABF7(24), ABF6(25), ABF7(25), percentDragIndex)
            ElseIf FuelIndex = 12.5 Then
                result = ABF6(25) + (ABF7(25) - ABF6(25)) * percentDragIndex
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                result = Interpolate(12.5, 0.5, FuelIndex, ABF6(25), ABF7(25), ABF6(26), ABF7(26), percentDragIndex)
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 gives the same drag-only blend as 10.0. DragIndex 399 gives 0.99,
                ' so the result is 2740 + 331.65 = 3071.65, which becomes 3072.
                result = ABF6(26) + (ABF7(26) - ABF6(26)) * percentDragIndex

            End If

        ElseIf DragIndex = 400 Then
            ' DragIndex exactly 400 reads ABF7, the highest table. Any DragIndex above 400 passes
            ' every test in this chain and returns 0. Worked numbers: FuelIndex 9.25 gives 2850 +
            ' (3075 - 2850) * 0.5 = 2962.5, which rounds to 2962.
            If FuelIndex = 0.0# Then
                result = ABF7(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                percentFuelIndex = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 130 * 0.5 = 65.
                result = ABF7(0) - (ABF7(0) - ABF7(1)) * percentFuelIndex
            ElseIf FuelIndex = 0.5 Then
                result = ABF7(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                percentFuelIndex = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 130 + 65 = 195.
                result = ABF7(1) - (ABF7(1) - ABF7(2)) * percentFuelIndex
            ElseIf FuelIndex = 1.0 Then
                result = ABF7(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                percentFuelIndex = (FuelIndex - 1.0) / 0.5
                ' FuelIndex 1.25 gives 260 + 140 * 0.5 = 330.
                result = ABF7(2) - (ABF7(2) - ABF7(3)) * percentFuelIndex
            ElseIf FuelIndex = 1.5 Then
                result = ABF7(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                percentFuelIndex = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 400 + 140 * 0.5 = 470.
                result = ABF7(3) - (ABF7(3) - ABF7(4)) * percentFuelIndex
            ElseIf FuelIndex = 2.0 Then
                result = ABF7(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                percentFuelIndex = (FuelIndex - 2.0) / 0.5
                ' FuelIndex 2.25 gives 540 + 135 * 0.5 = 607.5, which converts to 608.
                result = ABF7(4) - (ABF7(4) - ABF7(5)) * percentFuelIndex
            ElseIf FuelIndex = 2.5 Then
                result = ABF7(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                percentFuelIndex = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 675 + 145 * 0.5 = 747.5, which converts to 748.
                result = ABF7(5) - (ABF7(5) - ABF7(6)) * percentFuelIndex
            ElseIf FuelIndex = 3.0 Then
                result = ABF7(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                percentFuelIndex = (FuelIndex - 3.0) / 0.5
                ' FuelIndex 3.25 gives 820 + 120 * 0.5 = 880.
                result = ABF7(6) - (ABF7(6) - ABF7(7)) * percentFuelIndex
            ElseIf FuelIndex = 3.5 Then
                result = ABF7(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                percentFuelIndex = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 940 + 135 * 0.5 = 1007.5, which converts to 1008.
                result = ABF7(7) - (ABF7(7) - ABF7(8)) * percentFuelIndex
            ElseIf FuelIndex = 4.0 Then
                result = ABF7(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                percentFuelIndex = (FuelIndex - 4.0) / 0.5
                ' FuelIndex 4.25 gives 1075 + 125 * 0.5 = 1137.5, which converts to 1138.
                result = ABF7(8) - (ABF7(8) - ABF7(9)) * percentFuelIndex
            ElseIf FuelIndex = 4.5 Then
                result = ABF7(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                percentFuelIndex = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 1200 + 62.5 = 1262.5, which converts to 1262.
                result = ABF7(9) - (ABF7(9) - ABF7(10)) * percentFuelIndex
            ElseIf FuelIndex = 5.0 Then
                result = ABF7(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                percentFuelIndex = (FuelIndex - 5.0) / 0.5
                ' FuelIndex 5.25 gives 1325 + 150 * 0.5 = 1400.
                result = ABF7(10) - (ABF7(10) - ABF7(11)) * percentFuelIndex
            ElseIf FuelIndex = 5.5 Then
                result = ABF7(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                percentFuelIndex = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 1475 + 145 * 0.5 = 1547.5, which converts to 1548.
                result = ABF7(11) - (ABF7(11) - ABF7(12)) * percentFuelIndex
            ElseIf FuelIndex = 6.0 Then
                result = ABF7(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                percentFuelIndex = (FuelIndex - 6.0) / 0.5
                ' FuelIndex 6.25 gives 1620 + 155 * 0.5 = 1697.5, which converts to 1698.
                result = ABF7(12) - (ABF7(12) - ABF7(13)) * percentFuelIndex
            ElseIf FuelIndex = 6.5 Then
                result = ABF7(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                percentFuelIndex = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1775 + 185 * 0.5 = 1867.5, which converts to 1868.
                result = ABF7(13) - (ABF7(13) - ABF7(14)) * percentFuelIndex
            ElseIf FuelIndex = 7.0 Then
                result = ABF7(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                percentFuelIndex = (FuelIndex - 7.0) / 0.5
                ' FuelIndex 7.25 gives 1960 + 200 * 0.5 = 2060.
                result = ABF7(14) - (ABF7(14) - ABF7(15)) * percentFuelIndex
            ElseIf FuelIndex = 7.5 Then
                result = ABF7(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                percentFuelIndex = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 2160 + 230 * 0.5 = 2275.
                result = ABF7(15) - (ABF7(15) - ABF7(16)) * percentFuelIndex
            ElseIf FuelIndex = 8.0 Then
                result = ABF7(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                percentFuelIndex = (FuelIndex - 8.0) / 0.5
                ' FuelIndex 8.25 gives 2390 + 230 * 0.5 = 2505.
                result = ABF7(16) - (ABF7(16) - ABF7(17)) * percentFuelIndex
            ElseIf FuelIndex = 8.5 Then
                result = ABF7(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                percentFuelIndex = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 2620 + 230 * 0.5 = 2735.
                result = ABF7(17) - (ABF7(17) - ABF7(18)) * percentFuelIndex
            ElseIf FuelIndex = 9.0 Then
                result = ABF7(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                percentFuelIndex = (FuelIndex - 9.0) / 0.5
                result = ABF7(18) - (ABF7(18) - ABF7(19)) * percentFuelIndex
            ElseIf FuelIndex = 9.5 Then
                ' FuelIndex 9.5 returns 3075, the largest entry in any of the seven tables. Before
                ' the temperature step, no lookup can exceed it.
                result = ABF7(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                percentFuelIndex = (FuelIndex - 9.5) / 0.5
                ' ABF7(19) and ABF7(20) are both 3075, so from FuelIndex 9.5 upward this table
                ' returns 3075 throughout.
                result = ABF7(19) - (ABF7(19) - ABF7(20)) * percentFuelIndex
            ElseIf FuelIndex = 10.0 Then
                result = ABF7(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                percentFuelIndex = (FuelIndex - 10.0) / 0.5
                result = ABF7(20) - (ABF7(20) - ABF7(21)) * percentFuelIndex
            ElseIf FuelIndex = 10.5 Then
                result = ABF7(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                percentFuelIndex = (FuelIndex - 10.5) / 0.5
                result = ABF7(21) - (ABF7(21) - ABF7(22)) * percentFuelIndex
            ElseIf FuelIndex = 11.0 Then
                result = ABF7(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                percentFuelIndex = (FuelIndex - 11.0) / 0.5
                result = ABF7(22) - (ABF7(22) - ABF7(23)) * percentFuelIndex
            ElseIf FuelIndex = 11.5 Then
                result = ABF7(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                percentFuelIndex = (FuelIndex - 11.5) / 0.5
                result = ABF7(23) - (ABF7(23) - ABF7(24)) * percentFuelIndex
            ElseIf FuelIndex = 12.0 Then
                result = ABF7(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                percentFuelIndex = (FuelIndex - 12.0) / 0.5
                result = ABF7(24) - (ABF7(24) - ABF7(25)) * percentFuelIndex
            ElseIf FuelIndex = 12.5 Then
                result = ABF7(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                percentFuelIndex = (FuelIndex - 12.5) / 0.5
                result = ABF7(25) - (ABF7(25) - ABF7(26)) * percentFuelIndex
            ElseIf FuelIndex = 13.0 Then
                ' FuelIndex 13.0 returns the same 3075 as every breakpoint from 9.5 upward in this
                ' table.
                result = ABF7(26)

            End If
            'end of the 400% drag index
        End If

        ' Temperature correction applied to the already rounded table value. result / 100 uses the
        ' VB "/" operator, so it is a Double even though result is an Integer. Each unit of
        ' ISA_Dev below zero removes 0.16 percent and each unit above zero adds 0.54 percent.
        ' Worked numbers: 1000 with ISA_Dev -10 gives 1000 + 10 * (-1.6) = 984. The same 1000 with
        ' ISA_Dev +10 gives 1000 + 10 * 5.4 = 1054. ISA_Dev of exactly 0 takes neither branch and
        ' leaves the value as it is. A result of 0 stays 0 whatever ISA_Dev is.
        If ISA_Dev < 0 Then
            ' The factor 0.16 * ISA_Dev reaches -100 at ISA_Dev = -625, which brings the value to
            ' 0; anything colder than that produces a negative number. The Double product is
            ' rounded back into the Integer result on assignment.
            result = result + (result / 100) * (0.16 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' The product is converted back to Integer on assignment. That conversion throws an
            ' OverflowException if the corrected amount exceeds Integer.MaxValue, which can only
            ' happen for ISA_Dev values far beyond the table magnitudes.
            result = result + (result / 100) * (0.54 * ISA_Dev)
        End If

        ' The value returned has already been rounded twice, once after the lookup and once after
        ' the temperature correction. It is also 0 for any FuelIndex or DragIndex that matched no
        ' branch.
        Return result

    End Function

End Class
