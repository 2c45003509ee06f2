Option Strict Off
Option Explicit On

Imports System.Math
Imports DorveTo


Partial Public Class clsPW220

    ''' <summary>
    ''' Returns the climb distance read from the table at (ClimbIndex, DragIndex), then scaled by
    ''' ISA_Dev. The table covers ClimbIndex 0 to 12 and DragIndex 0 to 400. A value outside either
    ''' range, or NaN, matches no branch, so ClimbDistance keeps its starting value of 0. The ISA
    ''' scaling leaves 0 as 0, so the caller receives 0 for any input off the table.
    ''' </summary>
    Public Function MilClimbDistance(
        ByVal ClimbIndex As Double,
        ByVal DragIndex As Double,
        ByVal ISA_Dev As Integer
        ) As Double

        ' Every name in a Dim list shares the trailing As Double, so all seven tables are Double
        ' arrays of 25 slots. Slot i holds ClimbIndex i / 2, so slot 24 is ClimbIndex 12. The
        ' number in each array name is the drag index that row stands for. The row spacing is 50
        ' up to 200 and 100 after that, and each G divisor must match the gap of its pair.
        Dim CD0(0 To 24), CD50(0 To 24), CD100(0 To 24) As Double
        ' CD150 and CD200 feed the gaps 100–150, 150–200 and 200–300, and CD300 feeds 200–300 and
        ' 300–400. Each row other than CD0 and CD400 is read by three drag branches: its own
        ' exact-value branch and the gaps on both sides. Changing one slot of such a row therefore
        ' moves results in all three branches. CD0 feeds only DragIndex 0 and the 0–50 gap, and
        ' CD400 feeds only the 300–400 gap and DragIndex 400.
        Dim CD150(0 To 24), CD200(0 To 24), CD300(0 To 24) As Double
        ' CD400 is the last row. No branch reads past it, so DragIndex above 400 returns 0.
        Dim CD400(0 To 24) As Double

        ' The tables and this variable are rebuilt on every call, and nothing is kept between
        ' calls. ClimbDistance starts at the Double default of 0, which is what the function
        ' returns when no branch assigns it.
        Dim ClimbDistance As Double
        ' F is the fraction across one half-unit climb step, from 0 up to but not including 1. G
        ' is the fraction between two drag rows, on the same range. F is set only on single-row
        ' paths and G only on two-row paths, so neither carries a meaning outside its own branch.
        Dim F, G As Double

        'Drag Index
        CD0(0) = 0
        ' The zero-drag row rises by 5 per half step, so CD0(i) = 5 * i and ClimbIndex 12 reads
        ' 120. Every row, this one included, starts at 0 in slot 0, and the ClimbIndex 0 lines of
        ' the two-row branches depend on that.
        CD0(1) = 5
        ' CD0 rises by the same 5 in every slot, so the DragIndex 0 path reduces to 10 *
        ' ClimbIndex anywhere from 0 to 12. Traced: ClimbIndex 3.7 falls in the 3.5 to 4 step, F =
        ' 0.4, and 35 - (35 - 40) * 0.4 gives 37, up to Double rounding.
        CD0(2) = 10
        CD0(3) = 15
        CD0(4) = 20
        CD0(5) = 25
        CD0(6) = 30
        CD0(7) = 35
        CD0(8) = 40
        CD0(9) = 45
        CD0(10) = 50
        CD0(11) = 55
        ' CD0 is the only row that keeps rising all the way to slot 24. Every other row reaches a
        ' flat ceiling earlier, so the zero-drag row starts behind and catches up. At ClimbIndex 6
        ' it reads 60 against 86 in CD50, but by ClimbIndex 12 it reads 120 against 116.
        CD0(12) = 60
        CD0(13) = 65
        CD0(14) = 70
        CD0(15) = 75
        CD0(16) = 80
        CD0(17) = 85
        CD0(18) = 90
        CD0(19) = 95
        CD0(20) = 100
        CD0(21) = 105
        CD0(22) = 110
        CD0(23) = 115
        ' The final CD0 value equals the ceilings of CD150 and CD200. At ClimbIndex 12, drags 0,
        ' 150 and 200 all return 120, while drags 50, 100, 300 and 400 return 116, 112, 105 and
        ' 100. The table is far from ordered by drag at the top climb index.
        CD0(24) = 120

        ' The 50-drag row climbs faster than CD0 and reaches 116 at slot 15, which is ClimbIndex
        ' 7.5.
        CD50(0) = 0
        ' Slots 1 and 2 of CD50 match CD0, and slot 0 is 0 in both. On the 0–50 gap the grid
        ' points ClimbIndex 0.5 and 1 therefore return 5 and 10 for any G, because the blend has
        ' equal ends there.
        CD50(1) = 5
        CD50(2) = 10
        ' CD50(3) = 16 is the first slot where CD50 leaves CD0, which holds 15 there. Below this
        ' slot the grid points of the 0–50 gap ignore drag. From here upward G starts to change
        ' the result.
        CD50(3) = 16
        CD50(4) = 22
        CD50(5) = 28
        CD50(6) = 35
        CD50(7) = 42
        ' At slot 8, which is ClimbIndex 4, the three lowest rows read 40, 50 and 60, so each 50
        ' units of drag adds 10 there. Within CD50 the step per half unit grows from 5 to 10 as
        ' the climb index rises, and then the row goes flat.
        CD50(8) = 50
        CD50(9) = 58
        CD50(10) = 67
        CD50(11) = 76
        CD50(12) = 86
        CD50(13) = 96
        CD50(14) = 106
        CD50(15) = 116
        ' From slot 15 to slot 24 this row holds 116. Any ClimbIndex from 7.5 to 12 on this row
        ' returns 116, and F has no effect there.
        CD50(16) = 116
        CD50(17) = 116
        CD50(18) = 116
        CD50(19) = 116
        CD50(20) = 116
        CD50(21) = 116
        CD50(22) = 116
        CD50(23) = 116
        ' Every ClimbIndex 12 lookup near drag 50 uses CD50(24). The 0–50 gap blends toward it,
        ' DragIndex 50 returns it directly, and the 50–100 gap blends away from it toward 112.
        CD50(24) = 116

        ' CD100 feeds the 50–100 gap, DragIndex 100 and the 100–150 gap. Its slot 0 must stay 0
        ' like every row's. The 50–100 gap returns CD50(0) at ClimbIndex 0 without reading this
        ' row, and the 100–150 gap returns CD100(0) without reading CD150.
        CD100(0) = 0
        CD100(1) = 5
        CD100(2) = 10
        CD100(3) = 16
        ' From slot 4 (ClimbIndex 2) the rows begin to order by drag. Slot 4 reads 20, 22, 23, 24,
        ' 24, 25 and 27 across CD0, CD50, CD100, CD150, CD200, CD300 and CD400. CD150 and CD200
        ' tie at 24, so the 150–200 gap returns 24 at ClimbIndex 2 for any G.
        CD100(4) = 23
        CD100(5) = 31
        CD100(6) = 40
        CD100(7) = 49
        CD100(8) = 60
        CD100(9) = 71
        CD100(10) = 84
        ' CD100(11) = 97 is the last rising slot of this row. The step to the ceiling, 97 to 112,
        ' is the widest in CD100 at 15 per half unit. Results for ClimbIndex between 5.5 and 6
        ' therefore change fastest on this row.
        CD100(11) = 97
        ' CD100 stops at 112 from slot 12, which is ClimbIndex 6. From ClimbIndex 7.5 upward that
        ' is below CD50's 116, so between drag 50 and 100 the distance falls as drag rises. The
        ' table is not monotonic in drag there.
        CD100(12) = 112
        CD100(13) = 112
        CD100(14) = 112
        CD100(15) = 112
        CD100(16) = 112
        CD100(17) = 112
        CD100(18) = 112
        CD100(19) = 112
        CD100(20) = 112
        CD100(21) = 112
        CD100(22) = 112
        CD100(23) = 112
        CD100(24) = 112

        ' CD150 feeds the 100–150 gap, DragIndex 150 and the 150–200 gap, each with a 50-unit
        ' divisor. Its ceiling of 120 is above CD100's 112. From ClimbIndex 6 upward, more drag
        ' raises the result between 100 and 150, after it fell between 50 and 100.
        CD150(0) = 0
        CD150(1) = 5
        CD150(2) = 11
        CD150(3) = 16
        CD150(4) = 24
        CD150(5) = 32
        ' At slot 6, which is ClimbIndex 3, the seven rows read 30, 35, 40, 44, 47, 55 and 70 in
        ' drag order. At this climb index every step in drag raises the result. That ordering
        ' breaks at higher climb indexes, where the flat ceilings cross one another.
        CD150(6) = 44
        CD150(7) = 56
        CD150(8) = 71
        CD150(9) = 85
        ' CD150(10) = 102, and the next slot jumps by 18 to the ceiling of 120. Because of that
        ' single step, DragIndex 150 gives anything from 102 to 120 across the narrow ClimbIndex
        ' range 5 to 5.5.
        CD150(10) = 102
        ' CD150 holds 120 from slot 11, which is ClimbIndex 5.5. Its slot 2 is 11, one above
        ' CD100's 10.
        CD150(11) = 120
        CD150(12) = 120
        CD150(13) = 120
        CD150(14) = 120
        CD150(15) = 120
        CD150(16) = 120
        CD150(17) = 120
        CD150(18) = 120
        CD150(19) = 120
        CD150(20) = 120
        CD150(21) = 120
        CD150(22) = 120
        CD150(23) = 120
        CD150(24) = 120

        ' CD200 feeds the 150–200 gap with a 50-unit divisor, the 200–300 gap with a 100-unit
        ' divisor, and DragIndex 200 directly. A change to this row reaches 50 drag units below
        ' row 200 and 100 units above it.
        CD200(0) = 0
        CD200(1) = 5
        CD200(2) = 11
        ' Slot 3, which is ClimbIndex 1.5, holds 16 in every row except CD0 (15) and CD400 (17).
        ' Any DragIndex from 50 to 300 therefore returns 16 at ClimbIndex 1.5. Each exact row
        ' reads 16, and each blend in that range has equal ends.
        CD200(3) = 16
        CD200(4) = 24
        CD200(5) = 33
        CD200(6) = 47
        CD200(7) = 63
        CD200(8) = 81
        ' CD200(9) = 98, and the following slot reaches the ceiling of 120, a rise of 22 in one
        ' half unit. CD200 reaches its ceiling one slot before CD150 does, at ClimbIndex 5 rather
        ' than 5.5.
        CD200(9) = 98
        ' CD200 holds 120 from slot 10, which is ClimbIndex 5. From slot 11 on it matches CD150,
        ' so drag has no effect between 150 and 200 there.
        CD200(10) = 120
        CD200(11) = 120
        CD200(12) = 120
        CD200(13) = 120
        CD200(14) = 120
        CD200(15) = 120
        CD200(16) = 120
        CD200(17) = 120
        CD200(18) = 120
        CD200(19) = 120
        CD200(20) = 120
        CD200(21) = 120
        CD200(22) = 120
        CD200(23) = 120
        CD200(24) = 120

        ' CD300 is the only row with a 100-unit gap on both sides, because the 200–300 and 300–400
        ' branches both divide by 100. Its ceiling of 105 is below CD200's 120. Between drag 200
        ' and 300, more drag therefore lowers the result from ClimbIndex 5 upward.
        CD300(0) = 0
        CD300(1) = 6
        CD300(2) = 11
        CD300(3) = 16
        ' CD300(4) = 25 at ClimbIndex 2. From here the row climbs by 11, 19, 25 and 25 per half
        ' step before it goes flat. Most of its rise is packed between ClimbIndex 2 and 4.
        CD300(4) = 25
        CD300(5) = 36
        CD300(6) = 55
        ' At ClimbIndex 3.5 this row reads 80, against 63 in CD200 and 100 in CD400. Drag
        ' therefore raises the result strongly at this climb index in both gaps that use CD300.
        CD300(7) = 80
        ' CD300 holds 105 from slot 8, which is ClimbIndex 4. Its slot 1 is 6, where the lower
        ' rows hold 5.
        CD300(8) = 105
        CD300(9) = 105
        CD300(10) = 105
        CD300(11) = 105
        CD300(12) = 105
        CD300(13) = 105
        CD300(14) = 105
        CD300(15) = 105
        CD300(16) = 105
        CD300(17) = 105
        CD300(18) = 105
        CD300(19) = 105
        CD300(20) = 105
        CD300(21) = 105
        CD300(22) = 105
        CD300(23) = 105
        CD300(24) = 105

        ' CD400 is read only as the upper row of the 300–400 gap and by DragIndex 400. It rises
        ' faster than CD300 up to slot 7, where it reads 100 against 80. From slot 8 on it sits 5
        ' below CD300's ceiling of 105.
        CD400(0) = 0
        CD400(1) = 6
        CD400(2) = 11
        CD400(3) = 17
        CD400(4) = 27
        ' From slot 3, CD400 rises by 10, then 16, then 27, then 30 per half step. The last of
        ' these, 70 to 100 between ClimbIndex 3 and 3.5, is the steepest single step of any row in
        ' the table.
        CD400(5) = 43
        CD400(6) = 70
        ' CD400 holds 100 from slot 7, which is ClimbIndex 3.5. The highest-drag row therefore has
        ' the lowest ceiling of all rows.
        CD400(7) = 100
        CD400(8) = 100
        CD400(9) = 100
        CD400(10) = 100
        CD400(11) = 100
        CD400(12) = 100
        CD400(13) = 100
        CD400(14) = 100
        CD400(15) = 100
        CD400(16) = 100
        CD400(17) = 100
        CD400(18) = 100
        CD400(19) = 100
        CD400(20) = 100
        CD400(21) = 100
        CD400(22) = 100
        CD400(23) = 100
        ' Every row assigns all 25 slots from 0 to 24. Each index a branch reads therefore holds
        ' an explicit table value, and no lookup depends on the Double default of an unassigned
        ' slot.
        CD400(24) = 100

        ' The outer chain sends exact row values (0, 50, 100, 150, 200, 300, 400) to a single-row
        ' path and the open gaps between them to a two-row path. Each test is an exact Double
        ' comparison, so 49.9999 takes the 0–50 path with G near 1, not the CD50 path. At exact
        ' climb grid points the two paths meet, because that blend is a straight line in G.
        If DragIndex = 0 Then
            ' Every half-unit climb step has an equality test for its grid point and an
            ' open-interval test for the gap above it. Together they place each value from 0 to 12
            ' in exactly one branch. Negative values and values above 12 fall through every test.
            If ClimbIndex = 0 Then
                ' On a grid point the slot is read directly with no arithmetic; slot = 2 *
                ' ClimbIndex.
                ClimbDistance = CD0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' F maps the half-unit step onto 0 to 1. Worked number: ClimbIndex 0.3 gives F =
                ' 0.6, so the result is 0 - (0 - 5) * 0.6 = 3.
                F = (ClimbIndex - 0) / 0.5
                ' The form CD(i) - (CD(i) - CD(i+1)) * F equals CD(i) + (CD(i+1) - CD(i)) * F. It
                ' gives slot i at F = 0 and approaches slot i+1 as F nears 1.
                ClimbDistance = CD0(0) - (CD0(0) - CD0(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reads slot 1, so each half unit moves one slot.
                ClimbDistance = CD0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Each open-interval step subtracts its own lower bound before dividing by 0.5, so
                ' F restarts at 0 in every step. Traced: ClimbIndex 0.8 gives F = 0.6, and 5 - (5
                ' - 10) * 0.6 = 8.
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD0(1) - (CD0(1) - CD0(2)) * F
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads slot 2, giving 10. The rule slot = 2 * ClimbIndex holds at
                ' every equality test in this chain and in each of the other single-row chains.
                ClimbDistance = CD0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD0(2) - (CD0(2) - CD0(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ' Three things must describe the same step: the lower bound used in F, the two
                ' slot numbers, and the bounds in the ElseIf test. If a step is copied and only
                ' some of these are edited, either F leaves the 0 to 1 range or the wrong pair of
                ' slots is blended. Nothing in the function checks for this.
                ClimbDistance = CD0(3) - (CD0(3) - CD0(4)) * F
            ElseIf ClimbIndex = 2 Then
                ClimbDistance = CD0(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                F = (ClimbIndex - 2) / 0.5
                ClimbDistance = CD0(4) - (CD0(4) - CD0(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD0(5) - (CD0(5) - CD0(6)) * F
            ElseIf ClimbIndex = 3 Then
                ClimbDistance = CD0(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' Traced: ClimbIndex 3.4 gives F = (3.4 - 3) / 0.5 = 0.8, and the blend gives 30 -
                ' (30 - 35) * 0.8 = 34.
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD0(6) - (CD0(6) - CD0(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD0(7) - (CD0(7) - CD0(8)) * F
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD0(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD0(8) - (CD0(8) - CD0(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD0(9) - (CD0(9) - CD0(10)) * F
            ElseIf ClimbIndex = 5 Then
                ClimbDistance = CD0(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' Traced: ClimbIndex 5.2 gives F = (5.2 - 5) / 0.5 = 0.4, then 50 - (50 - 55) *
                ' 0.4 = 52. This matches 10 * ClimbIndex.
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD0(10) - (CD0(10) - CD0(11)) * F
                '---Inserted for 3.6 Stores.Dll maintenance, change in format for change in indexes
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD0(11) - (CD0(11) - CD0(12)) * F
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 reads CD0(12) = 60. A value such as 6.0000001 from earlier
                ' arithmetic misses this test and takes the 6 to 6.5 step instead. It still
                ' returns almost the same number, because the step starts at this slot when F is
                ' near 0.
                ClimbDistance = CD0(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' Traced: ClimbIndex 6.1 gives F = 0.2, and 60 - (60 - 65) * 0.2 = 61. As in every
                ' step of this row, the result is 10 * ClimbIndex.
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD0(12) - (CD0(12) - CD0(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD0(13) - (CD0(13) - CD0(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD0(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD0(14) - (CD0(14) - CD0(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ' From ClimbIndex 7.5 upward, CD0 keeps rising while CD50 stays flat at 116, so
                ' the two rows converge. Slot 15 reads 75 against 116, and slot 24 reads 120
                ' against 116.
                ClimbDistance = CD0(15) - (CD0(15) - CD0(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD0(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD0(16) - (CD0(16) - CD0(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ' Traced: ClimbIndex 8.6 gives F = (8.6 - 8.5) / 0.5 = 0.2, and 85 - (85 - 90) *
                ' 0.2 = 86.
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD0(17) - (CD0(17) - CD0(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD0(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD0(18) - (CD0(18) - CD0(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD0(19) - (CD0(19) - CD0(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD0(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ' Traced: ClimbIndex 10.2 gives F = 0.4, and 100 - (100 - 105) * 0.4 = 102.
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD0(20) - (CD0(20) - CD0(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD0(21) - (CD0(21) - CD0(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD0(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD0(22) - (CD0(22) - CD0(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ' The last open step covers 11.5 to 12. Traced: ClimbIndex 11.9 gives F = 0.8, and
                ' 115 - (115 - 120) * 0.8 = 119. The value 12 itself goes to the equality test
                ' that follows.
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD0(23) - (CD0(23) - CD0(24)) * F
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex 12 is the last slot. A value such as 12.0001 matches nothing and
                ' leaves the result at 0.
                ClimbDistance = CD0(24)

            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' G is the share of the way from row 0 to row 50. Worked number: DragIndex 20 gives G
            ' = 0.4.
            G = (DragIndex - 0) / 50
            ' At ClimbIndex 0 this reads only the lower drag row and ignores G. That gives the
            ' right answer only because slot 0 of every row holds 0. If a row's slot 0 is ever set
            ' to a non-zero value, all the "ClimbIndex = 0" lines in the between-row branches will
            ' ignore the upper row.
            If ClimbIndex = 0 Then
                ClimbDistance = CD0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Cells strictly inside a climb step go to Interpolate. The arguments are the
                ' lower bound of the tested interval, the step width 0.5, the ClimbIndex, and the
                ' four corners in the order lower row slot i, upper row slot i, lower row slot
                ' i+1, upper row slot i+1, followed by G. Every two-row branch repeats this order,
                ' and the first argument always equals the lower bound in the matching If test.
                ClimbDistance = Interpolate(0, 0.5, ClimbIndex,
                CD0(0), CD50(0), CD0(1), CD50(1), G)
            ElseIf ClimbIndex = 0.5 Then
                ' On an exact climb grid point only the drag direction needs blending. The value
                ' runs in a straight line from the lower row (G = 0) toward the upper row (G near
                ' 1).
                ClimbDistance = CD0(1) + (CD50(1) - CD0(1)) * G
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' No F is computed on two-row paths. The climb position reaches Interpolate only
                ' through its first three arguments (lower bound 0.5, width 0.5 and ClimbIndex),
                ' and the drag position only through G.
                ClimbDistance = Interpolate(0.5, 0.5, ClimbIndex,
                CD0(1), CD50(1), CD0(2), CD50(2), G)
            ElseIf ClimbIndex = 1 Then
                ' At ClimbIndex 1 both rows hold 10, so G cancels out. Any DragIndex between 0 and
                ' 50 returns 10 here.
                ClimbDistance = CD0(2) + (CD50(2) - CD0(2)) * G
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbDistance = Interpolate(1, 0.5, ClimbIndex,
                CD0(2), CD50(2), CD0(3), CD50(3), G)
            ElseIf ClimbIndex = 1.5 Then
                ' Traced: ClimbIndex 1.5 at DragIndex 20 gives 15 + (16 - 15) * 0.4 = 15.4. This
                ' is the first grid point in this gap where G changes the result.
                ClimbDistance = CD0(3) + (CD50(3) - CD0(3)) * G
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbDistance = Interpolate(1.5, 0.5, ClimbIndex,
                CD0(3), CD50(3), CD0(4), CD50(4), G)
            ElseIf ClimbIndex = 2 Then
                ' Traced: ClimbIndex 2 at DragIndex 20 gives 20 + (22 - 20) * 0.4 = 20.8.
                ClimbDistance = CD0(4) + (CD50(4) - CD0(4)) * G
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbDistance = Interpolate(2, 0.5, ClimbIndex,
                CD0(4), CD50(4), CD0(5), CD50(5), G)
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD0(5) + (CD50(5) - CD0(5)) * G
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbDistance = Interpolate(2.5, 0.5, ClimbIndex,
                CD0(5), CD50(5), CD0(6), CD50(6), G)
            ElseIf ClimbIndex = 3 Then
                ' Worked number: ClimbIndex 3 at DragIndex 20 gives 30 + (35 - 30) * 0.4 = 32.
                ClimbDistance = CD0(6) + (CD50(6) - CD0(6)) * G
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbDistance = Interpolate(3, 0.5, ClimbIndex,
                CD0(6), CD50(6), CD0(7), CD50(7), G)
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD0(7) + (CD50(7) - CD0(7)) * G
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbDistance = Interpolate(3.5, 0.5, ClimbIndex,
                CD0(7), CD50(7), CD0(8), CD50(8), G)
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD0(8) + (CD50(8) - CD0(8)) * G
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbDistance = Interpolate(4, 0.5, ClimbIndex,
                CD0(8), CD50(8), CD0(9), CD50(9), G)
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD0(9) + (CD50(9) - CD0(9)) * G
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbDistance = Interpolate(4.5, 0.5, ClimbIndex,
                CD0(9), CD50(9), CD0(10), CD50(10), G)
            ElseIf ClimbIndex = 5 Then
                ' Traced: ClimbIndex 5 at DragIndex 20 gives 50 + (67 - 50) * 0.4 = 56.8.
                ClimbDistance = CD0(10) + (CD50(10) - CD0(10)) * G
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbDistance = Interpolate(5, 0.5, ClimbIndex,
                CD0(10), CD50(10), CD0(11), CD50(11), G)
                '---Inserted for 3.6 Stores.Dll maintenance - change in format, different indexes
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD0(11) + (CD50(11) - CD0(11)) * G
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbDistance = Interpolate(5.5, 0.5, ClimbIndex,
                CD0(11), CD50(11), CD0(12), CD50(12), G)
            ElseIf ClimbIndex = 6 Then
                ' Traced: ClimbIndex 6 at DragIndex 20 gives 60 + (86 - 60) * 0.4 = 70.4. The
                ' difference between the rows keeps widening up to slot 15, where it is 41, and
                ' then shrinks as CD0 keeps rising.
                ClimbDistance = CD0(12) + (CD50(12) - CD0(12)) * G
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbDistance = Interpolate(6, 0.5, ClimbIndex,
                CD0(12), CD50(12), CD0(13), CD50(13), G)
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD0(13) + (CD50(13) - CD0(13)) * G
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbDistance = Interpolate(6.5, 0.5, ClimbIndex,
                CD0(13), CD50(13), CD0(14), CD50(14), G)
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD0(14) + (CD50(14) - CD0(14)) * G
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbDistance = Interpolate(7, 0.5, ClimbIndex,
                CD0(14), CD50(14), CD0(15), CD50(15), G)
            ElseIf ClimbIndex = 7.5 Then
                ' Traced: ClimbIndex 7.5 at DragIndex 20 gives 75 + (116 - 75) * 0.4 = 91.4. The
                ' two rows differ most here, so G has its largest effect in this gap at this grid
                ' point.
                ClimbDistance = CD0(15) + (CD50(15) - CD0(15)) * G
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbDistance = Interpolate(7.5, 0.5, ClimbIndex,
                CD0(15), CD50(15), CD0(16), CD50(16), G)
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD0(16) + (CD50(16) - CD0(16)) * G
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbDistance = Interpolate(8, 0.5, ClimbIndex,
                CD0(16), CD50(16), CD0(17), CD50(17), G)
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD0(17) + (CD50(17) - CD0(17)) * G
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbDistance = Interpolate(8.5, 0.5, ClimbIndex,
                CD0(17), CD50(17), CD0(18), CD50(18), G)
            ElseIf ClimbIndex = 9 Then
                ' Traced: ClimbIndex 9 at DragIndex 20 gives 90 + (116 - 90) * 0.4 = 100.4. The
                ' row difference is down to 26 from its peak of 41 at ClimbIndex 7.5.
                ClimbDistance = CD0(18) + (CD50(18) - CD0(18)) * G
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbDistance = Interpolate(9, 0.5, ClimbIndex,
                CD0(18), CD50(18), CD0(19), CD50(19), G)
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD0(19) + (CD50(19) - CD0(19)) * G
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbDistance = Interpolate(9.5, 0.5, ClimbIndex,
                CD0(19), CD50(19), CD0(20), CD50(20), G)
            ElseIf ClimbIndex = 10 Then
                ' Traced: ClimbIndex 10 at DragIndex 20 gives 100 + (116 - 100) * 0.4 = 106.4.
                ClimbDistance = CD0(20) + (CD50(20) - CD0(20)) * G
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbDistance = Interpolate(10, 0.5, ClimbIndex,
                CD0(20), CD50(20), CD0(21), CD50(21), G)
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD0(21) + (CD50(21) - CD0(21)) * G
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbDistance = Interpolate(10.5, 0.5, ClimbIndex,
                CD0(21), CD50(21), CD0(22), CD50(22), G)
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD0(22) + (CD50(22) - CD0(22)) * G
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbDistance = Interpolate(11, 0.5, ClimbIndex,
                CD0(22), CD50(22), CD0(23), CD50(23), G)
            ElseIf ClimbIndex = 11.5 Then
                ' At ClimbIndex 11.5, CD50 is still above CD0 at 116 against 115, so drag raises
                ' the result by less than 1. At ClimbIndex 12 the order flips, and drag lowers it.
                ClimbDistance = CD0(23) + (CD50(23) - CD0(23)) * G
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbDistance = Interpolate(11.5, 0.5, ClimbIndex,
                CD0(23), CD50(23), CD0(24), CD50(24), G)
            ElseIf ClimbIndex = 12 Then
                ' At the top climb point both rows are flat. Worked number: DragIndex 25 gives 120
                ' + (116 - 120) * 0.5 = 118.
                ClimbDistance = CD0(24) + (CD50(24) - CD0(24)) * G
            End If
        ElseIf DragIndex = 50 Then
            ' Exact DragIndex 50 uses CD50 alone, so no G is computed.
            If ClimbIndex = 0 Then
                ClimbDistance = CD50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Traced: ClimbIndex 0.25 gives F = 0.5, and 0 - (0 - 5) * 0.5 = 2.5. The
                ' DragIndex 50 chain has the same shape as the DragIndex 0 chain and differs only
                ' in the array it reads.
                F = (ClimbIndex - 0) / 0.5
                ClimbDistance = CD50(0) - (CD50(0) - CD50(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ClimbDistance = CD50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD50(1) - (CD50(1) - CD50(2)) * F
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads CD50(2) = 10, the same value CD0 and CD100 hold at this slot.
                ClimbDistance = CD50(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD50(2) - (CD50(2) - CD50(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ClimbDistance = CD50(3) - (CD50(3) - CD50(4)) * F
            ElseIf ClimbIndex = 2 Then
                ClimbDistance = CD50(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' Worked number: ClimbIndex 2.2 gives F = (2.2 - 2) / 0.5 = 0.4.
                F = (ClimbIndex - 2) / 0.5
                ' Continuing that example: 22 - (22 - 28) * 0.4 = 24.4.
                ClimbDistance = CD50(4) - (CD50(4) - CD50(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD50(5) - (CD50(5) - CD50(6)) * F
            ElseIf ClimbIndex = 3 Then
                ClimbDistance = CD50(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' Traced: ClimbIndex 3.25 gives F = 0.5, and 35 - (35 - 42) * 0.5 = 38.5.
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD50(6) - (CD50(6) - CD50(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD50(7) - (CD50(7) - CD50(8)) * F
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD50(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD50(8) - (CD50(8) - CD50(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD50(9) - (CD50(9) - CD50(10)) * F
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 reads CD50(10) = 67. This is 17 above CD0 and 17 below CD100 at the
                ' same slot.
                ClimbDistance = CD50(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD50(10) - (CD50(10) - CD50(11)) * F
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' Traced: ClimbIndex 5.75 gives F = 0.5, and 76 - (76 - 86) * 0.5 = 81.
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD50(11) - (CD50(11) - CD50(12)) * F
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD50(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD50(12) - (CD50(12) - CD50(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' Traced: ClimbIndex 6.75 gives F = 0.5, and 96 - (96 - 106) * 0.5 = 101.
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD50(13) - (CD50(13) - CD50(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD50(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD50(14) - (CD50(14) - CD50(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ' CD50(15) and CD50(16) are both 116, so this line returns 116 for any F.
                ClimbDistance = CD50(15) - (CD50(15) - CD50(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD50(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD50(16) - (CD50(16) - CD50(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD50(17) - (CD50(17) - CD50(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD50(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD50(18) - (CD50(18) - CD50(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD50(19) - (CD50(19) - CD50(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD50(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD50(20) - (CD50(20) - CD50(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD50(21) - (CD50(21) - CD50(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD50(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD50(22) - (CD50(22) - CD50(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD50(23) - (CD50(23) - CD50(24)) * F
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex 12 at DragIndex 50 returns 116. That is four below the DragIndex 0
                ' value at the same climb index.
                ClimbDistance = CD50(24)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' G is measured from row 50 over the 50-unit gap. Worked number: DragIndex 75 gives G
            ' = 0.5.
            G = (DragIndex - 50) / 50

            If ClimbIndex = 0 Then
                ' This reads CD50(0) without G and relies on CD100(0) also being 0.
                ClimbDistance = CD50(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ClimbDistance = Interpolate(0, 0.5, ClimbIndex,
                CD50(0), CD100(0), CD50(1), CD100(1), G)
            ElseIf ClimbIndex = 0.5 Then
                ' Both rows hold 5 at slot 1, so at ClimbIndex 0.5 every DragIndex between 50 and
                ' 100 returns 5, and G has no effect.
                ClimbDistance = CD50(1) + (CD100(1) - CD50(1)) * G
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbDistance = Interpolate(0.5, 0.5, ClimbIndex,
                CD50(1), CD100(1), CD50(2), CD100(2), G)
            ElseIf ClimbIndex = 1 Then
                ClimbDistance = CD50(2) + (CD100(2) - CD50(2)) * G
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbDistance = Interpolate(1, 0.5, ClimbIndex,
                CD50(2), CD100(2), CD50(3), CD100(3), G)
            ElseIf ClimbIndex = 1.5 Then
                ' At ClimbIndex 1.5 both rows hold 16, so G again drops out. The two rows part
                ' only from slot 4.
                ClimbDistance = CD50(3) + (CD100(3) - CD50(3)) * G
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbDistance = Interpolate(1.5, 0.5, ClimbIndex,
                CD50(3), CD100(3), CD50(4), CD100(4), G)
            ElseIf ClimbIndex = 2 Then
                ' Traced: ClimbIndex 2 at DragIndex 75 gives 22 + (23 - 22) * 0.5 = 22.5.
                ClimbDistance = CD50(4) + (CD100(4) - CD50(4)) * G
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbDistance = Interpolate(2, 0.5, ClimbIndex,
                CD50(4), CD100(4), CD50(5), CD100(5), G)
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD50(5) + (CD100(5) - CD50(5)) * G
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbDistance = Interpolate(2.5, 0.5, ClimbIndex,
                CD50(5), CD100(5), CD50(6), CD100(6), G)
            ElseIf ClimbIndex = 3 Then
                ' Traced: ClimbIndex 3 at DragIndex 75 gives 35 + (40 - 35) * 0.5 = 37.5.
                ClimbDistance = CD50(6) + (CD100(6) - CD50(6)) * G
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbDistance = Interpolate(3, 0.5, ClimbIndex,
                CD50(6), CD100(6), CD50(7), CD100(7), G)
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD50(7) + (CD100(7) - CD50(7)) * G
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbDistance = Interpolate(3.5, 0.5, ClimbIndex,
                CD50(7), CD100(7), CD50(8), CD100(8), G)
            ElseIf ClimbIndex = 4 Then
                ' Worked number: ClimbIndex 4 at DragIndex 75 gives 50 + (60 - 50) * 0.5 = 55.
                ClimbDistance = CD50(8) + (CD100(8) - CD50(8)) * G
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbDistance = Interpolate(4, 0.5, ClimbIndex,
                CD50(8), CD100(8), CD50(9), CD100(9), G)
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD50(9) + (CD100(9) - CD50(9)) * G
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbDistance = Interpolate(4.5, 0.5, ClimbIndex,
                CD50(9), CD100(9), CD50(10), CD100(10), G)
            ElseIf ClimbIndex = 5 Then
                ' Traced: ClimbIndex 5 at DragIndex 75 gives 67 + (84 - 67) * 0.5 = 75.5.
                ClimbDistance = CD50(10) + (CD100(10) - CD50(10)) * G
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbDistance = Interpolate(5, 0.5, ClimbIndex,
                CD50(10), CD100(10), CD50(11), CD100(11), G)
                '---Inserted for 3.6 Stores.Dll maintenance - change in format, different indexes
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD50(11) + (CD100(11) - CD50(11)) * G
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbDistance = Interpolate(5.5, 0.5, ClimbIndex,
                CD50(11), CD100(11), CD50(12), CD100(12), G)
            ElseIf ClimbIndex = 6 Then
                ' Traced: ClimbIndex 6 at DragIndex 75 gives 86 + (112 - 86) * 0.5 = 99. The upper
                ' row is 26 above the lower one here, the widest difference in this gap.
                ClimbDistance = CD50(12) + (CD100(12) - CD50(12)) * G
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbDistance = Interpolate(6, 0.5, ClimbIndex,
                CD50(12), CD100(12), CD50(13), CD100(13), G)
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD50(13) + (CD100(13) - CD50(13)) * G
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbDistance = Interpolate(6.5, 0.5, ClimbIndex,
                CD50(13), CD100(13), CD50(14), CD100(14), G)
            ElseIf ClimbIndex = 7 Then
                ' Traced: ClimbIndex 7 at DragIndex 75 gives 106 + (112 - 106) * 0.5 = 109. This
                ' is the last grid point in this gap where more drag still raises the result.
                ClimbDistance = CD50(14) + (CD100(14) - CD50(14)) * G
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbDistance = Interpolate(7, 0.5, ClimbIndex,
                CD50(14), CD100(14), CD50(15), CD100(15), G)
            ElseIf ClimbIndex = 7.5 Then
                ' From ClimbIndex 7.5 on, the rows are flat at 116 and 112. Every grid point from
                ' here to 12 therefore returns 116 - 4 * G. DragIndex 60 gives G = 0.2 and 115.2.
                ClimbDistance = CD50(15) + (CD100(15) - CD50(15)) * G
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbDistance = Interpolate(7.5, 0.5, ClimbIndex,
                CD50(15), CD100(15), CD50(16), CD100(16), G)
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD50(16) + (CD100(16) - CD50(16)) * G
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbDistance = Interpolate(8, 0.5, ClimbIndex,
                CD50(16), CD100(16), CD50(17), CD100(17), G)
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD50(17) + (CD100(17) - CD50(17)) * G
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbDistance = Interpolate(8.5, 0.5, ClimbIndex,
                CD50(17), CD100(17), CD50(18), CD100(18), G)
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD50(18) + (CD100(18) - CD50(18)) * G
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbDistance = Interpolate(9, 0.5, ClimbIndex,
                CD50(18), CD100(18), CD50(19), CD100(19), G)
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD50(19) + (CD100(19) - CD50(19)) * G
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbDistance = Interpolate(9.5, 0.5, ClimbIndex,
                CD50(19), CD100(19), CD50(20), CD100(20), G)
            ElseIf ClimbIndex = 10 Then
                ' Worked number: ClimbIndex 10 at DragIndex 75 gives 116 + (112 - 116) * 0.5 =
                ' 114. The distance shrinks as drag rises at this climb index.
                ClimbDistance = CD50(20) + (CD100(20) - CD50(20)) * G
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbDistance = Interpolate(10, 0.5, ClimbIndex,
                CD50(20), CD100(20), CD50(21), CD100(21), G)
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD50(21) + (CD100(21) - CD50(21)) * G
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbDistance = Interpolate(10.5, 0.5, ClimbIndex,
                CD50(21), CD100(21), CD50(22), CD100(22), G)
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD50(22) + (CD100(22) - CD50(22)) * G
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbDistance = Interpolate(11, 0.5, ClimbIndex,
                CD50(22), CD100(22), CD50(23), CD100(23), G)
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD50(23) + (CD100(23) - CD50(23)) * G
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbDistance = Interpolate(11.5, 0.5, ClimbIndex,
                CD50(23), CD100(23), CD50(24), CD100(24), G)
            ElseIf ClimbIndex = 12 Then
                ' Same as above at ClimbIndex 12: 116 - 4 * G, so DragIndex 99 gives about 112.08.
                ClimbDistance = CD50(24) + (CD100(24) - CD50(24)) * G
            End If
        ElseIf DragIndex = 100 Then
            ' Exact DragIndex 100 uses CD100 alone. Any ClimbIndex of 6 or more returns 112.
            If ClimbIndex = 0 Then
                ClimbDistance = CD100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                F = (ClimbIndex - 0) / 0.5
                ClimbDistance = CD100(0) - (CD100(0) - CD100(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reads CD100(1) = 5. Every row except CD300 and CD400 holds 5 in
                ' this slot.
                ClimbDistance = CD100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD100(1) - (CD100(1) - CD100(2)) * F
            ElseIf ClimbIndex = 1 Then
                ClimbDistance = CD100(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD100(2) - (CD100(2) - CD100(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ClimbDistance = CD100(3) - (CD100(3) - CD100(4)) * F
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 reads CD100(4) = 23.
                ClimbDistance = CD100(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                F = (ClimbIndex - 2) / 0.5
                ClimbDistance = CD100(4) - (CD100(4) - CD100(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD100(5) - (CD100(5) - CD100(6)) * F
            ElseIf ClimbIndex = 3 Then
                ClimbDistance = CD100(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD100(6) - (CD100(6) - CD100(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD100(7) - (CD100(7) - CD100(8)) * F
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 reads CD100(8) = 60.
                ClimbDistance = CD100(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD100(8) - (CD100(8) - CD100(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD100(9) - (CD100(9) - CD100(10)) * F
            ElseIf ClimbIndex = 5 Then
                ClimbDistance = CD100(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' Traced: ClimbIndex 5.25 gives F = 0.5, and 84 - (84 - 97) * 0.5 = 90.5.
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD100(10) - (CD100(10) - CD100(11)) * F
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' Worked number: ClimbIndex 5.75 gives F = 0.5, and the next line then gives 97 +
                ' (112 - 97) * 0.5 = 104.5.
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD100(11) - (CD100(11) - CD100(12)) * F
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD100(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' From here to ClimbIndex 12, both ends of every step are 112. The F blends in the
                ' rest of this chain therefore always return 112, whatever F is.
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD100(12) - (CD100(12) - CD100(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD100(13) - (CD100(13) - CD100(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD100(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD100(14) - (CD100(14) - CD100(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ClimbDistance = CD100(15) - (CD100(15) - CD100(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD100(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD100(16) - (CD100(16) - CD100(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD100(17) - (CD100(17) - CD100(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD100(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD100(18) - (CD100(18) - CD100(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD100(19) - (CD100(19) - CD100(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD100(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD100(20) - (CD100(20) - CD100(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD100(21) - (CD100(21) - CD100(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD100(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD100(22) - (CD100(22) - CD100(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD100(23) - (CD100(23) - CD100(24)) * F
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex 12 at DragIndex 100 returns 112. That is 4 below DragIndex 50 and 8
                ' below DragIndex 150 at the same climb index.
                ClimbDistance = CD100(24)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' G is measured from row 100. Worked number: DragIndex 130 gives G = 0.6.
            G = (DragIndex - 100) / 50

            If ClimbIndex = 0 Then
                ClimbDistance = CD100(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' G here spans the 100–150 gap with a 50-unit divisor. DragIndex 125 passes G =
                ' 0.5 to Interpolate, along with the four corners from CD100 and CD150.
                ClimbDistance = Interpolate(0, 0.5, ClimbIndex,
                CD100(0), CD150(0), CD100(1), CD150(1), G)
            ElseIf ClimbIndex = 0.5 Then
                ' Both rows hold 5 at slot 1, so ClimbIndex 0.5 returns 5 for any DragIndex in
                ' this gap.
                ClimbDistance = CD100(1) + (CD150(1) - CD100(1)) * G
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbDistance = Interpolate(0.5, 0.5, ClimbIndex,
                CD100(1), CD150(1), CD100(2), CD150(2), G)
            ElseIf ClimbIndex = 1 Then
                ' Worked number: ClimbIndex 1 at DragIndex 130 gives 10 + (11 - 10) * 0.6 = 10.6.
                ClimbDistance = CD100(2) + (CD150(2) - CD100(2)) * G
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbDistance = Interpolate(1, 0.5, ClimbIndex,
                CD100(2), CD150(2), CD100(3), CD150(3), G)
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD100(3) + (CD150(3) - CD100(3)) * G
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbDistance = Interpolate(1.5, 0.5, ClimbIndex,
                CD100(3), CD150(3), CD100(4), CD150(4), G)
            ElseIf ClimbIndex = 2 Then
                ' Traced: ClimbIndex 2 at DragIndex 130 gives 23 + (24 - 23) * 0.6 = 23.6.
                ClimbDistance = CD100(4) + (CD150(4) - CD100(4)) * G
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbDistance = Interpolate(2, 0.5, ClimbIndex,
                CD100(4), CD150(4), CD100(5), CD150(5), G)
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD100(5) + (CD150(5) - CD100(5)) * G
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbDistance = Interpolate(2.5, 0.5, ClimbIndex,
                CD100(5), CD150(5), CD100(6), CD150(6), G)
            ElseIf ClimbIndex = 3 Then
                ' Traced: ClimbIndex 3 at DragIndex 130 gives 40 + (44 - 40) * 0.6 = 42.4.
                ClimbDistance = CD100(6) + (CD150(6) - CD100(6)) * G
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbDistance = Interpolate(3, 0.5, ClimbIndex,
                CD100(6), CD150(6), CD100(7), CD150(7), G)
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD100(7) + (CD150(7) - CD100(7)) * G
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbDistance = Interpolate(3.5, 0.5, ClimbIndex,
                CD100(7), CD150(7), CD100(8), CD150(8), G)
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD100(8) + (CD150(8) - CD100(8)) * G
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbDistance = Interpolate(4, 0.5, ClimbIndex,
                CD100(8), CD150(8), CD100(9), CD150(9), G)
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD100(9) + (CD150(9) - CD100(9)) * G
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbDistance = Interpolate(4.5, 0.5, ClimbIndex,
                CD100(9), CD150(9), CD100(10), CD150(10), G)
            ElseIf ClimbIndex = 5 Then
                ' Traced: ClimbIndex 5 at DragIndex 130 gives 84 + (102 - 84) * 0.6 = 94.8.
                ClimbDistance = CD100(10) + (CD150(10) - CD100(10)) * G
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbDistance = Interpolate(5, 0.5, ClimbIndex,
                CD100(10), CD150(10), CD100(11), CD150(11), G)
            ElseIf ClimbIndex = 5.5 Then
                ' Traced: ClimbIndex 5.5 at DragIndex 130 gives 97 + (120 - 97) * 0.6 = 110.8. The
                ' 23-unit difference between the rows here is the largest in this gap.
                ClimbDistance = CD100(11) + (CD150(11) - CD100(11)) * G
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbDistance = Interpolate(5.5, 0.5, ClimbIndex,
                CD100(11), CD150(11), CD100(12), CD150(12), G)
            ElseIf ClimbIndex = 6 Then
                ' From ClimbIndex 6 on, both rows are flat at 112 and 120. Every grid point up to
                ' 12 therefore returns 112 + 8 * G. DragIndex 110 gives G = 0.2 and 113.6.
                ClimbDistance = CD100(12) + (CD150(12) - CD100(12)) * G
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbDistance = Interpolate(6, 0.5, ClimbIndex,
                CD100(12), CD150(12), CD100(13), CD150(13), G)
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD100(13) + (CD150(13) - CD100(13)) * G
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbDistance = Interpolate(6.5, 0.5, ClimbIndex,
                CD100(13), CD150(13), CD100(14), CD150(14), G)
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD100(14) + (CD150(14) - CD100(14)) * G
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbDistance = Interpolate(7, 0.5, ClimbIndex,
                CD100(14), CD150(14), CD100(15), CD150(15), G)
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD100(15) + (CD150(15) - CD100(15)) * G
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbDistance = Interpolate(7.5, 0.5, ClimbIndex,
                CD100(15), CD150(15), CD100(16), CD150(16), G)
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD100(16) + (CD150(16) - CD100(16)) * G
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbDistance = Interpolate(8, 0.5, ClimbIndex,
                CD100(16), CD150(16), CD100(17), CD150(17), G)
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD100(17) + (CD150(17) - CD100(17)) * G
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbDistance = Interpolate(8.5, 0.5, ClimbIndex,
                CD100(17), CD150(17), CD100(18), CD150(18), G)
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD100(18) + (CD150(18) - CD100(18)) * G
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbDistance = Interpolate(9, 0.5, ClimbIndex,
                CD100(18), CD150(18), CD100(19), CD150(19), G)
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD100(19) + (CD150(19) - CD100(19)) * G
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbDistance = Interpolate(9.5, 0.5, ClimbIndex,
                CD100(19), CD150(19), CD100(20), CD150(20), G)
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD100(20) + (CD150(20) - CD100(20)) * G
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbDistance = Interpolate(10, 0.5, ClimbIndex,
                CD100(20), CD150(20), CD100(21), CD150(21), G)
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD100(21) + (CD150(21) - CD100(21)) * G
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbDistance = Interpolate(10.5, 0.5, ClimbIndex,
                CD100(21), CD150(21), CD100(22), CD150(22), G)
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD100(22) + (CD150(22) - CD100(22)) * G
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbDistance = Interpolate(11, 0.5, ClimbIndex,
                CD100(22), CD150(22), CD100(23), CD150(23), G)
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD100(23) + (CD150(23) - CD100(23)) * G
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbDistance = Interpolate(11.5, 0.5, ClimbIndex,
                CD100(23), CD150(23), CD100(24), CD150(24), G)
            ElseIf ClimbIndex = 12 Then
                ' Worked number: ClimbIndex 12 at DragIndex 130 gives 112 + (120 - 112) * 0.6 =
                ' 116.8.
                ClimbDistance = CD100(24) + (CD150(24) - CD100(24)) * G
            End If
        ElseIf DragIndex = 150 Then
            ' Exact DragIndex 150 uses CD150 alone. Any ClimbIndex of 5.5 or more returns 120.
            If ClimbIndex = 0 Then
                ClimbDistance = CD150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                F = (ClimbIndex - 0) / 0.5
                ClimbDistance = CD150(0) - (CD150(0) - CD150(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reads CD150(1) = 5.
                ClimbDistance = CD150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD150(1) - (CD150(1) - CD150(2)) * F
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads CD150(2) = 11. That is one more than rows 0 to 100 hold at
                ' this slot.
                ClimbDistance = CD150(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD150(2) - (CD150(2) - CD150(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ClimbDistance = CD150(3) - (CD150(3) - CD150(4)) * F
            ElseIf ClimbIndex = 2 Then
                ClimbDistance = CD150(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                F = (ClimbIndex - 2) / 0.5
                ClimbDistance = CD150(4) - (CD150(4) - CD150(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD150(5) - (CD150(5) - CD150(6)) * F
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 reads CD150(6) = 44.
                ClimbDistance = CD150(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD150(6) - (CD150(6) - CD150(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD150(7) - (CD150(7) - CD150(8)) * F
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD150(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD150(8) - (CD150(8) - CD150(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD150(9) - (CD150(9) - CD150(10)) * F
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 reads CD150(10) = 102, the last value before the ceiling of 120.
                ClimbDistance = CD150(10)
                '---Inserted for 3.6 Stores.Dll maintenance change in format, different indexes
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' Worked number: ClimbIndex 5.25 gives F = 0.5, and the next line then gives 102 +
                ' (120 - 102) * 0.5 = 111.
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD150(10) - (CD150(10) - CD150(11)) * F
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD150(11) - (CD150(11) - CD150(12)) * F
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD150(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD150(12) - (CD150(12) - CD150(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD150(13) - (CD150(13) - CD150(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD150(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD150(14) - (CD150(14) - CD150(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ClimbDistance = CD150(15) - (CD150(15) - CD150(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD150(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD150(16) - (CD150(16) - CD150(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD150(17) - (CD150(17) - CD150(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD150(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD150(18) - (CD150(18) - CD150(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD150(19) - (CD150(19) - CD150(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD150(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD150(20) - (CD150(20) - CD150(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD150(21) - (CD150(21) - CD150(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD150(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD150(22) - (CD150(22) - CD150(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD150(23) - (CD150(23) - CD150(24)) * F
            ElseIf ClimbIndex = 12 Then
                ClimbDistance = CD150(24)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' G is measured from row 150 over the 50-unit gap, so DragIndex 175 gives G = 0.5.
            G = (DragIndex - 150) / 50

            If ClimbIndex = 0 Then
                ClimbDistance = CD150(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ClimbDistance = Interpolate(0, 0.5, ClimbIndex,
                CD150(0), CD200(0), CD150(1), CD200(1), G)
            ElseIf ClimbIndex = 0.5 Then
                ' Both rows hold 5 at slot 1, so ClimbIndex 0.5 returns 5 here for any G.
                ClimbDistance = CD150(1) + (CD200(1) - CD150(1)) * G
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbDistance = Interpolate(0.5, 0.5, ClimbIndex,
                CD150(1), CD200(1), CD150(2), CD200(2), G)
            ElseIf ClimbIndex = 1 Then
                ' CD150 and CD200 both hold 11 at slot 2, so ClimbIndex 1 returns 11 for any
                ' DragIndex from 150 to 200.
                ClimbDistance = CD150(2) + (CD200(2) - CD150(2)) * G
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbDistance = Interpolate(1, 0.5, ClimbIndex,
                CD150(2), CD200(2), CD150(3), CD200(3), G)
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD150(3) + (CD200(3) - CD150(3)) * G
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbDistance = Interpolate(1.5, 0.5, ClimbIndex,
                CD150(3), CD200(3), CD150(4), CD200(4), G)
            ElseIf ClimbIndex = 2 Then
                ClimbDistance = CD150(4) + (CD200(4) - CD150(4)) * G
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbDistance = Interpolate(2, 0.5, ClimbIndex,
                CD150(4), CD200(4), CD150(5), CD200(5), G)
            ElseIf ClimbIndex = 2.5 Then
                ' Traced: ClimbIndex 2.5 at DragIndex 175 gives 32 + (33 - 32) * 0.5 = 32.5.
                ClimbDistance = CD150(5) + (CD200(5) - CD150(5)) * G
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbDistance = Interpolate(2.5, 0.5, ClimbIndex,
                CD150(5), CD200(5), CD150(6), CD200(6), G)
            ElseIf ClimbIndex = 3 Then
                ' Traced: ClimbIndex 3 at DragIndex 175 gives 44 + (47 - 44) * 0.5 = 45.5.
                ClimbDistance = CD150(6) + (CD200(6) - CD150(6)) * G
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbDistance = Interpolate(3, 0.5, ClimbIndex,
                CD150(6), CD200(6), CD150(7), CD200(7), G)
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD150(7) + (CD200(7) - CD150(7)) * G
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbDistance = Interpolate(3.5, 0.5, ClimbIndex,
                CD150(7), CD200(7), CD150(8), CD200(8), G)
            ElseIf ClimbIndex = 4 Then
                ' Traced: ClimbIndex 4 at DragIndex 175 gives 71 + (81 - 71) * 0.5 = 76.
                ClimbDistance = CD150(8) + (CD200(8) - CD150(8)) * G
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbDistance = Interpolate(4, 0.5, ClimbIndex,
                CD150(8), CD200(8), CD150(9), CD200(9), G)
            ElseIf ClimbIndex = 4.5 Then
                ' Traced: ClimbIndex 4.5 at DragIndex 175 gives 85 + (98 - 85) * 0.5 = 91.5.
                ClimbDistance = CD150(9) + (CD200(9) - CD150(9)) * G
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbDistance = Interpolate(4.5, 0.5, ClimbIndex,
                CD150(9), CD200(9), CD150(10), CD200(10), G)
            ElseIf ClimbIndex = 5 Then
                ' Worked number: ClimbIndex 5 at DragIndex 175 gives 102 + (120 - 102) * 0.5 =
                ' 111.
                ClimbDistance = CD150(10) + (CD200(10) - CD150(10)) * G
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' In this step the upper row is already at 120 at both corners, while the lower
                ' row still rises from 102 to 120. The corners passed to Interpolate are therefore
                ' 102, 120, 120 and 120.
                ClimbDistance = Interpolate(5, 0.5, ClimbIndex,
                CD150(10), CD200(10), CD150(11), CD200(11), G)
            ElseIf ClimbIndex = 5.5 Then
                ' From ClimbIndex 5.5 upward both rows hold 120, so G drops out and every drag
                ' from 150 to 200 returns 120.
                ClimbDistance = CD150(11) + (CD200(11) - CD150(11)) * G
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbDistance = Interpolate(5.5, 0.5, ClimbIndex,
                CD150(11), CD200(11), CD150(12), CD200(12), G)
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD150(12) + (CD200(12) - CD150(12)) * G
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbDistance = Interpolate(6, 0.5, ClimbIndex,
                CD150(12), CD200(12), CD150(13), CD200(13), G)
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD150(13) + (CD200(13) - CD150(13)) * G
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbDistance = Interpolate(6.5, 0.5, ClimbIndex,
                CD150(13), CD200(13), CD150(14), CD200(14), G)
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD150(14) + (CD200(14) - CD150(14)) * G
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbDistance = Interpolate(7, 0.5, ClimbIndex,
                CD150(14), CD200(14), CD150(15), CD200(15), G)
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD150(15) + (CD200(15) - CD150(15)) * G
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbDistance = Interpolate(7.5, 0.5, ClimbIndex,
                CD150(15), CD200(15), CD150(16), CD200(16), G)
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD150(16) + (CD200(16) - CD150(16)) * G
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbDistance = Interpolate(8, 0.5, ClimbIndex,
                CD150(16), CD200(16), CD150(17), CD200(17), G)
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD150(17) + (CD200(17) - CD150(17)) * G
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbDistance = Interpolate(8.5, 0.5, ClimbIndex,
                CD150(17), CD200(17), CD150(18), CD200(18), G)
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD150(18) + (CD200(18) - CD150(18)) * G
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbDistance = Interpolate(9, 0.5, ClimbIndex,
                CD150(18), CD200(18), CD150(19), CD200(19), G)
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD150(19) + (CD200(19) - CD150(19)) * G
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbDistance = Interpolate(9.5, 0.5, ClimbIndex,
                CD150(19), CD200(19), CD150(20), CD200(20), G)
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD150(20) + (CD200(20) - CD150(20)) * G
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbDistance = Interpolate(10, 0.5, ClimbIndex,
                CD150(20), CD200(20), CD150(21), CD200(21), G)
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD150(21) + (CD200(21) - CD150(21)) * G
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbDistance = Interpolate(10.5, 0.5, ClimbIndex,
                CD150(21), CD200(21), CD150(22), CD200(22), G)
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD150(22) + (CD200(22) - CD150(22)) * G
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbDistance = Interpolate(11, 0.5, ClimbIndex,
                CD150(22), CD200(22), CD150(23), CD200(23), G)
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD150(23) + (CD200(23) - CD150(23)) * G
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbDistance = Interpolate(11.5, 0.5, ClimbIndex,
                CD150(23), CD200(23), CD150(24), CD200(24), G)
            ElseIf ClimbIndex = 12 Then
                ClimbDistance = CD150(24) + (CD200(24) - CD150(24)) * G
            End If

        ElseIf DragIndex = 200 Then
            ' Exact DragIndex 200 uses CD200 alone. Any ClimbIndex of 5 or more returns 120.
            If ClimbIndex = 0 Then
                ClimbDistance = CD200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                F = (ClimbIndex - 0) / 0.5
                ClimbDistance = CD200(0) - (CD200(0) - CD200(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reads CD200(1) = 5.
                ClimbDistance = CD200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD200(1) - (CD200(1) - CD200(2)) * F
            ElseIf ClimbIndex = 1 Then
                ClimbDistance = CD200(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD200(2) - (CD200(2) - CD200(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ClimbDistance = CD200(3) - (CD200(3) - CD200(4)) * F
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 reads CD200(4) = 24, tying CD150 at this slot.
                ClimbDistance = CD200(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                F = (ClimbIndex - 2) / 0.5
                ClimbDistance = CD200(4) - (CD200(4) - CD200(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' Worked number: ClimbIndex 2.75 gives F = 0.5, and the next line then gives 33 +
                ' (47 - 33) * 0.5 = 40.
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD200(5) - (CD200(5) - CD200(6)) * F
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 reads CD200(6) = 47.
                ClimbDistance = CD200(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD200(6) - (CD200(6) - CD200(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD200(7) - (CD200(7) - CD200(8)) * F
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 reads CD200(8) = 81.
                ClimbDistance = CD200(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD200(8) - (CD200(8) - CD200(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' Traced: ClimbIndex 4.75 gives F = 0.5, and 98 - (98 - 120) * 0.5 = 109. This is
                ' the last step in which F changes the DragIndex 200 result.
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD200(9) - (CD200(9) - CD200(10)) * F
            ElseIf ClimbIndex = 5 Then
                ClimbDistance = CD200(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD200(10) - (CD200(10) - CD200(11)) * F
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD200(11) - (CD200(11) - CD200(12)) * F
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD200(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD200(12) - (CD200(12) - CD200(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD200(13) - (CD200(13) - CD200(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD200(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD200(14) - (CD200(14) - CD200(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ClimbDistance = CD200(15) - (CD200(15) - CD200(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD200(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD200(16) - (CD200(16) - CD200(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD200(17) - (CD200(17) - CD200(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD200(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD200(18) - (CD200(18) - CD200(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD200(19) - (CD200(19) - CD200(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD200(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD200(20) - (CD200(20) - CD200(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD200(21) - (CD200(21) - CD200(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD200(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD200(22) - (CD200(22) - CD200(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD200(23) - (CD200(23) - CD200(24)) * F
            ElseIf ClimbIndex = 12 Then
                ClimbDistance = CD200(24)

            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The divisor is 100, not 50, because rows 200 and 300 are 100 drag units apart. With
            ' 50, G would reach 2 at DragIndex 300 and push the result well past CD300. Worked
            ' number: DragIndex 250 gives G = 0.5.
            G = (DragIndex - 200) / 100

            If ClimbIndex = 0 Then
                ClimbDistance = CD200(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interpolate receives the G from the 100-unit divisor above. DragIndex 250 passes
                ' 0.5 and DragIndex 220 passes 0.2, on the same 0 to 1 scale the 50-unit gaps use.
                ClimbDistance = Interpolate(0, 0.5, ClimbIndex,
                CD200(0), CD300(0), CD200(1), CD300(1), G)
            ElseIf ClimbIndex = 0.5 Then
                ' Traced: ClimbIndex 0.5 at DragIndex 250 gives 5 + (6 - 5) * 0.5 = 5.5, because
                ' CD300 holds 6 at slot 1.
                ClimbDistance = CD200(1) + (CD300(1) - CD200(1)) * G
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbDistance = Interpolate(0.5, 0.5, ClimbIndex,
                CD200(1), CD300(1), CD200(2), CD300(2), G)
            ElseIf ClimbIndex = 1 Then
                ' Both rows hold 11 at slot 2, so ClimbIndex 1 returns 11 anywhere from 200 to
                ' 300.
                ClimbDistance = CD200(2) + (CD300(2) - CD200(2)) * G
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbDistance = Interpolate(1, 0.5, ClimbIndex,
                CD200(2), CD300(2), CD200(3), CD300(3), G)
            ElseIf ClimbIndex = 1.5 Then
                ' Both rows hold 16 at slot 3, so ClimbIndex 1.5 returns 16 anywhere in this gap.
                ClimbDistance = CD200(3) + (CD300(3) - CD200(3)) * G
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbDistance = Interpolate(1.5, 0.5, ClimbIndex,
                CD200(3), CD300(3), CD200(4), CD300(4), G)
            ElseIf ClimbIndex = 2 Then
                ' Traced: ClimbIndex 2 at DragIndex 250 gives 24 + (25 - 24) * 0.5 = 24.5.
                ClimbDistance = CD200(4) + (CD300(4) - CD200(4)) * G
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbDistance = Interpolate(2, 0.5, ClimbIndex,
                CD200(4), CD300(4), CD200(5), CD300(5), G)
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD200(5) + (CD300(5) - CD200(5)) * G
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbDistance = Interpolate(2.5, 0.5, ClimbIndex,
                CD200(5), CD300(5), CD200(6), CD300(6), G)
            ElseIf ClimbIndex = 3 Then
                ' Traced: ClimbIndex 3 at DragIndex 250 gives 47 + (55 - 47) * 0.5 = 51.
                ClimbDistance = CD200(6) + (CD300(6) - CD200(6)) * G
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbDistance = Interpolate(3, 0.5, ClimbIndex,
                CD200(6), CD300(6), CD200(7), CD300(7), G)
            ElseIf ClimbIndex = 3.5 Then
                ' Traced: ClimbIndex 3.5 at DragIndex 250 gives 63 + (80 - 63) * 0.5 = 71.5.
                ClimbDistance = CD200(7) + (CD300(7) - CD200(7)) * G
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbDistance = Interpolate(3.5, 0.5, ClimbIndex,
                CD200(7), CD300(7), CD200(8), CD300(8), G)
            ElseIf ClimbIndex = 4 Then
                ' Worked number: ClimbIndex 4 at DragIndex 250 gives 81 + (105 - 81) * 0.5 = 93.
                ClimbDistance = CD200(8) + (CD300(8) - CD200(8)) * G
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbDistance = Interpolate(4, 0.5, ClimbIndex,
                CD200(8), CD300(8), CD200(9), CD300(9), G)
            ElseIf ClimbIndex = 4.5 Then
                ' At ClimbIndex 4.5 the upper row is still higher, 105 against 98, so drag raises
                ' the result. DragIndex 250 gives 101.5.
                ClimbDistance = CD200(9) + (CD300(9) - CD200(9)) * G
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbDistance = Interpolate(4.5, 0.5, ClimbIndex,
                CD200(9), CD300(9), CD200(10), CD300(10), G)
            ElseIf ClimbIndex = 5 Then
                ' At ClimbIndex 5 the order flips: CD200 is 120 and CD300 is 105, so drag now
                ' lowers the result. Every grid point from here to 12 returns 120 - 15 * G.
                ' DragIndex 220 gives 117.
                ClimbDistance = CD200(10) + (CD300(10) - CD200(10)) * G
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbDistance = Interpolate(5, 0.5, ClimbIndex,
                CD200(10), CD300(10), CD200(11), CD300(11), G)
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD200(11) + (CD300(11) - CD200(11)) * G
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbDistance = Interpolate(5.5, 0.5, ClimbIndex,
                CD200(11), CD300(11), CD200(12), CD300(12), G)
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD200(12) + (CD300(12) - CD200(12)) * G
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbDistance = Interpolate(6, 0.5, ClimbIndex,
                CD200(12), CD300(12), CD200(13), CD300(13), G)
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD200(13) + (CD300(13) - CD200(13)) * G
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbDistance = Interpolate(6.5, 0.5, ClimbIndex,
                CD200(13), CD300(13), CD200(14), CD300(14), G)
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD200(14) + (CD300(14) - CD200(14)) * G
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbDistance = Interpolate(7, 0.5, ClimbIndex,
                CD200(14), CD300(14), CD200(15), CD300(15), G)
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD200(15) + (CD300(15) - CD200(15)) * G
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbDistance = Interpolate(7.5, 0.5, ClimbIndex,
                CD200(15), CD300(15), CD200(16), CD300(16), G)
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD200(16) + (CD300(16) - CD200(16)) * G
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbDistance = Interpolate(8, 0.5, ClimbIndex,
                CD200(16), CD300(16), CD200(17), CD300(17), G)
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD200(17) + (CD300(17) - CD200(17)) * G
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbDistance = Interpolate(8.5, 0.5, ClimbIndex,
                CD200(17), CD300(17), CD200(18), CD300(18), G)
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD200(18) + (CD300(18) - CD200(18)) * G
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbDistance = Interpolate(9, 0.5, ClimbIndex,
                CD200(18), CD300(18), CD200(19), CD300(19), G)
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD200(19) + (CD300(19) - CD200(19)) * G
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbDistance = Interpolate(9.5, 0.5, ClimbIndex,
                CD200(19), CD300(19), CD200(20), CD300(20), G)
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD200(20) + (CD300(20) - CD200(20)) * G
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbDistance = Interpolate(10, 0.5, ClimbIndex,
                CD200(20), CD300(20), CD200(21), CD300(21), G)
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD200(21) + (CD300(21) - CD200(21)) * G
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbDistance = Interpolate(10.5, 0.5, ClimbIndex,
                CD200(21), CD300(21), CD200(22), CD300(22), G)
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD200(22) + (CD300(22) - CD200(22)) * G
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbDistance = Interpolate(11, 0.5, ClimbIndex,
                CD200(22), CD300(22), CD200(23), CD300(23), G)
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD200(23) + (CD300(23) - CD200(23)) * G
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbDistance = Interpolate(11.5, 0.5, ClimbIndex,
                CD200(23), CD300(23), CD200(24), CD300(24), G)
            ElseIf ClimbIndex = 12 Then
                ' Worked number: ClimbIndex 12 at DragIndex 250 gives 120 + (105 - 120) * 0.5 =
                ' 112.5.
                ClimbDistance = CD200(24) + (CD300(24) - CD200(24)) * G
            End If

        ElseIf DragIndex = 300 Then
            ' Exact DragIndex 300 uses CD300 alone. Any ClimbIndex of 4 or more returns 105.
            If ClimbIndex = 0 Then
                ClimbDistance = CD300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                F = (ClimbIndex - 0) / 0.5
                ClimbDistance = CD300(0) - (CD300(0) - CD300(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reads CD300(1) = 6.
                ClimbDistance = CD300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD300(1) - (CD300(1) - CD300(2)) * F
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads CD300(2) = 11.
                ClimbDistance = CD300(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD300(2) - (CD300(2) - CD300(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ClimbDistance = CD300(3) - (CD300(3) - CD300(4)) * F
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 reads CD300(4) = 25.
                ClimbDistance = CD300(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                F = (ClimbIndex - 2) / 0.5
                ClimbDistance = CD300(4) - (CD300(4) - CD300(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ClimbDistance = CD300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD300(5) - (CD300(5) - CD300(6)) * F
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 reads CD300(6) = 55.
                ClimbDistance = CD300(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' Traced: ClimbIndex 3.25 gives F = 0.5, and 55 - (55 - 80) * 0.5 = 67.5.
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD300(6) - (CD300(6) - CD300(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' Traced: ClimbIndex 3.75 gives F = 0.5, and 80 - (80 - 105) * 0.5 = 92.5. This is
                ' the last step in which F changes the DragIndex 300 result.
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD300(7) - (CD300(7) - CD300(8)) * F
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD300(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD300(8) - (CD300(8) - CD300(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD300(9) - (CD300(9) - CD300(10)) * F
            ElseIf ClimbIndex = 5 Then
                ClimbDistance = CD300(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD300(10) - (CD300(10) - CD300(11)) * F
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD300(11) - (CD300(11) - CD300(12)) * F
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD300(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD300(12) - (CD300(12) - CD300(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD300(13) - (CD300(13) - CD300(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD300(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD300(14) - (CD300(14) - CD300(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ClimbDistance = CD300(15) - (CD300(15) - CD300(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD300(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD300(16) - (CD300(16) - CD300(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD300(17) - (CD300(17) - CD300(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD300(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD300(18) - (CD300(18) - CD300(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD300(19) - (CD300(19) - CD300(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD300(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD300(20) - (CD300(20) - CD300(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD300(21) - (CD300(21) - CD300(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD300(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD300(22) - (CD300(22) - CD300(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD300(23) - (CD300(23) - CD300(24)) * F
            ElseIf ClimbIndex = 12 Then
                ClimbDistance = CD300(24)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' The divisor is 100 for the same reason as the 200–300 gap. Worked number: DragIndex
            ' 330 gives G = 0.3.
            G = (DragIndex - 300) / 100

            If ClimbIndex = 0 Then
                ClimbDistance = CD300(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interpolate gets the CD300 and CD400 corners, with G measured over 100 drag
                ' units. DragIndex 350 passes 0.5.
                ClimbDistance = Interpolate(0, 0.5, ClimbIndex,
                CD300(0), CD400(0), CD300(1), CD400(1), G)
            ElseIf ClimbIndex = 0.5 Then
                ' CD300 and CD400 both hold 6 at slot 1, so ClimbIndex 0.5 returns 6 anywhere from
                ' 300 to 400.
                ClimbDistance = CD300(1) + (CD400(1) - CD300(1)) * G
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbDistance = Interpolate(0.5, 0.5, ClimbIndex,
                CD300(1), CD400(1), CD300(2), CD400(2), G)
            ElseIf ClimbIndex = 1 Then
                ' Both rows hold 11 at slot 2, so ClimbIndex 1 returns 11 here for any G.
                ClimbDistance = CD300(2) + (CD400(2) - CD300(2)) * G
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbDistance = Interpolate(1, 0.5, ClimbIndex,
                CD300(2), CD400(2), CD300(3), CD400(3), G)
            ElseIf ClimbIndex = 1.5 Then
                ' Traced: ClimbIndex 1.5 at DragIndex 330 gives 16 + (17 - 16) * 0.3 = 16.3.
                ClimbDistance = CD300(3) + (CD400(3) - CD300(3)) * G
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbDistance = Interpolate(1.5, 0.5, ClimbIndex,
                CD300(3), CD400(3), CD300(4), CD400(4), G)
            ElseIf ClimbIndex = 2 Then
                ' Traced: ClimbIndex 2 at DragIndex 330 gives 25 + (27 - 25) * 0.3 = 25.6.
                ClimbDistance = CD300(4) + (CD400(4) - CD300(4)) * G
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbDistance = Interpolate(2, 0.5, ClimbIndex,
                CD300(4), CD400(4), CD300(5), CD400(5), G)
            ElseIf ClimbIndex = 2.5 Then
                ' Traced: ClimbIndex 2.5 at DragIndex 330 gives 36 + (43 - 36) * 0.3 = 38.1.
                ClimbDistance = CD300(5) + (CD400(5) - CD300(5)) * G
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbDistance = Interpolate(2.5, 0.5, ClimbIndex,
                CD300(5), CD400(5), CD300(6), CD400(6), G)
            ElseIf ClimbIndex = 3 Then
                ' Worked number: ClimbIndex 3 at DragIndex 330 gives 55 + (70 - 55) * 0.3 = 59.5.
                ClimbDistance = CD300(6) + (CD400(6) - CD300(6)) * G
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbDistance = Interpolate(3, 0.5, ClimbIndex,
                CD300(6), CD400(6), CD300(7), CD400(7), G)
            ElseIf ClimbIndex = 3.5 Then
                ' Traced: ClimbIndex 3.5 at DragIndex 330 gives 80 + (100 - 80) * 0.3 = 86.
                ClimbDistance = CD300(7) + (CD400(7) - CD300(7)) * G
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbDistance = Interpolate(3.5, 0.5, ClimbIndex,
                CD300(7), CD400(7), CD300(8), CD400(8), G)
            ElseIf ClimbIndex = 4 Then
                ' At ClimbIndex 4 the order flips: CD300 is 105 and CD400 is 100, so drag now
                ' lowers the result. Every grid point from here to 12 returns 105 - 5 * G.
                ' DragIndex 330 gives 103.5.
                ClimbDistance = CD300(8) + (CD400(8) - CD300(8)) * G
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbDistance = Interpolate(4, 0.5, ClimbIndex,
                CD300(8), CD400(8), CD300(9), CD400(9), G)
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD300(9) + (CD400(9) - CD300(9)) * G
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbDistance = Interpolate(4.5, 0.5, ClimbIndex,
                CD300(9), CD400(9), CD300(10), CD400(10), G)
            ElseIf ClimbIndex = 5 Then
                ClimbDistance = CD300(10) + (CD400(10) - CD300(10)) * G
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbDistance = Interpolate(5, 0.5, ClimbIndex,
                CD300(10), CD400(10), CD300(11), CD400(11), G)
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD300(11) + (CD400(11) - CD300(11)) * G
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbDistance = Interpolate(5.5, 0.5, ClimbIndex,
                CD300(11), CD400(11), CD300(12), CD400(12), G)
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD300(12) + (CD400(12) - CD300(12)) * G
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbDistance = Interpolate(6, 0.5, ClimbIndex,
                CD300(12), CD400(12), CD300(13), CD400(13), G)
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD300(13) + (CD400(13) - CD300(13)) * G
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbDistance = Interpolate(6.5, 0.5, ClimbIndex,
                CD300(13), CD400(13), CD300(14), CD400(14), G)
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD300(14) + (CD400(14) - CD300(14)) * G
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbDistance = Interpolate(7, 0.5, ClimbIndex,
                CD300(14), CD400(14), CD300(15), CD400(15), G)
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD300(15) + (CD400(15) - CD300(15)) * G
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbDistance = Interpolate(7.5, 0.5, ClimbIndex,
                CD300(15), CD400(15), CD300(16), CD400(16), G)
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD300(16) + (CD400(16) - CD300(16)) * G
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbDistance = Interpolate(8, 0.5, ClimbIndex,
                CD300(16), CD400(16), CD300(17), CD400(17), G)
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD300(17) + (CD400(17) - CD300(17)) * G
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbDistance = Interpolate(8.5, 0.5, ClimbIndex,
                CD300(17), CD400(17), CD300(18), CD400(18), G)
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD300(18) + (CD400(18) - CD300(18)) * G
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbDistance = Interpolate(9, 0.5, ClimbIndex,
                CD300(18), CD400(18), CD300(19), CD400(19), G)
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD300(19) + (CD400(19) - CD300(19)) * G
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbDistance = Interpolate(9.5, 0.5, ClimbIndex,
                CD300(19), CD400(19), CD300(20), CD400(20), G)
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD300(20) + (CD400(20) - CD300(20)) * G
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbDistance = Interpolate(10, 0.5, ClimbIndex,
                CD300(20), CD400(20), CD300(21), CD400(21), G)
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD300(21) + (CD400(21) - CD300(21)) * G
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbDistance = Interpolate(10.5, 0.5, ClimbIndex,
                CD300(21), CD400(21), CD300(22), CD400(22), G)
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD300(22) + (CD400(22) - CD300(22)) * G
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbDistance = Interpolate(11, 0.5, ClimbIndex,
                CD300(22), CD400(22), CD300(23), CD400(23), G)
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD300(23) + (CD400(23) - CD300(23)) * G
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbDistance = Interpolate(11.5, 0.5, ClimbIndex,
                CD300(23), CD400(23), CD300(24), CD400(24), G)
            ElseIf ClimbIndex = 12 Then
                ' Worked number: ClimbIndex 12 at DragIndex 350 gives 105 + (100 - 105) * 0.5 =
                ' 102.5.
                ClimbDistance = CD300(24) + (CD400(24) - CD300(24)) * G
            End If
        ElseIf DragIndex = 400 Then
            ' Exact DragIndex 400 uses CD400 alone. Any ClimbIndex of 3.5 or more returns 100.
            If ClimbIndex = 0 Then
                ClimbDistance = CD400(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                F = (ClimbIndex - 0) / 0.5
                ClimbDistance = CD400(0) - (CD400(0) - CD400(1)) * F
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 reads CD400(1) = 6.
                ClimbDistance = CD400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                F = (ClimbIndex - 0.5) / 0.5
                ClimbDistance = CD400(1) - (CD400(1) - CD400(2)) * F
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 reads CD400(2) = 11.
                ClimbDistance = CD400(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                F = (ClimbIndex - 1) / 0.5
                ClimbDistance = CD400(2) - (CD400(2) - CD400(3)) * F
            ElseIf ClimbIndex = 1.5 Then
                ClimbDistance = CD400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                F = (ClimbIndex - 1.5) / 0.5
                ClimbDistance = CD400(3) - (CD400(3) - CD400(4)) * F
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 reads CD400(4) = 27, the highest of any row at this slot.
                ClimbDistance = CD400(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                F = (ClimbIndex - 2) / 0.5
                ClimbDistance = CD400(4) - (CD400(4) - CD400(5)) * F
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 reads CD400(5) = 43.
                ClimbDistance = CD400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' Traced: ClimbIndex 2.75 gives F = 0.5, and 43 - (43 - 70) * 0.5 = 56.5.
                F = (ClimbIndex - 2.5) / 0.5
                ClimbDistance = CD400(5) - (CD400(5) - CD400(6)) * F
            ElseIf ClimbIndex = 3 Then
                ClimbDistance = CD400(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' Worked number: ClimbIndex 3.25 gives F = 0.5, and the next line then gives 70 +
                ' (100 - 70) * 0.5 = 85.
                F = (ClimbIndex - 3) / 0.5
                ClimbDistance = CD400(6) - (CD400(6) - CD400(7)) * F
            ElseIf ClimbIndex = 3.5 Then
                ClimbDistance = CD400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                F = (ClimbIndex - 3.5) / 0.5
                ClimbDistance = CD400(7) - (CD400(7) - CD400(8)) * F
            ElseIf ClimbIndex = 4 Then
                ClimbDistance = CD400(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                F = (ClimbIndex - 4) / 0.5
                ClimbDistance = CD400(8) - (CD400(8) - CD400(9)) * F
            ElseIf ClimbIndex = 4.5 Then
                ClimbDistance = CD400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                F = (ClimbIndex - 4.5) / 0.5
                ClimbDistance = CD400(9) - (CD400(9) - CD400(10)) * F
            ElseIf ClimbIndex = 5 Then
                ClimbDistance = CD400(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                F = (ClimbIndex - 5) / 0.5
                ClimbDistance = CD400(10) - (CD400(10) - CD400(11)) * F
            ElseIf ClimbIndex = 5.5 Then
                ClimbDistance = CD400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                F = (ClimbIndex - 5.5) / 0.5
                ClimbDistance = CD400(11) - (CD400(11) - CD400(12)) * F
            ElseIf ClimbIndex = 6 Then
                ClimbDistance = CD400(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                F = (ClimbIndex - 6) / 0.5
                ClimbDistance = CD400(12) - (CD400(12) - CD400(13)) * F
            ElseIf ClimbIndex = 6.5 Then
                ClimbDistance = CD400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                F = (ClimbIndex - 6.5) / 0.5
                ClimbDistance = CD400(13) - (CD400(13) - CD400(14)) * F
            ElseIf ClimbIndex = 7 Then
                ClimbDistance = CD400(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                F = (ClimbIndex - 7) / 0.5
                ClimbDistance = CD400(14) - (CD400(14) - CD400(15)) * F
            ElseIf ClimbIndex = 7.5 Then
                ClimbDistance = CD400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                F = (ClimbIndex - 7.5) / 0.5
                ClimbDistance = CD400(15) - (CD400(15) - CD400(16)) * F
            ElseIf ClimbIndex = 8 Then
                ClimbDistance = CD400(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                F = (ClimbIndex - 8) / 0.5
                ClimbDistance = CD400(16) - (CD400(16) - CD400(17)) * F
            ElseIf ClimbIndex = 8.5 Then
                ClimbDistance = CD400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                F = (ClimbIndex - 8.5) / 0.5
                ClimbDistance = CD400(17) - (CD400(17) - CD400(18)) * F
            ElseIf ClimbIndex = 9 Then
                ClimbDistance = CD400(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                F = (ClimbIndex - 9) / 0.5
                ClimbDistance = CD400(18) - (CD400(18) - CD400(19)) * F
            ElseIf ClimbIndex = 9.5 Then
                ClimbDistance = CD400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                F = (ClimbIndex - 9.5) / 0.5
                ClimbDistance = CD400(19) - (CD400(19) - CD400(20)) * F
            ElseIf ClimbIndex = 10 Then
                ClimbDistance = CD400(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                F = (ClimbIndex - 10) / 0.5
                ClimbDistance = CD400(20) - (CD400(20) - CD400(21)) * F
            ElseIf ClimbIndex = 10.5 Then
                ClimbDistance = CD400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                F = (ClimbIndex - 10.5) / 0.5
                ClimbDistance = CD400(21) - (CD400(21) - CD400(22)) * F
            ElseIf ClimbIndex = 11 Then
                ClimbDistance = CD400(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                F = (ClimbIndex - 11) / 0.5
                ClimbDistance = CD400(22) - (CD400(22) - CD400(23)) * F
            ElseIf ClimbIndex = 11.5 Then
                ClimbDistance = CD400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                F = (ClimbIndex - 11.5) / 0.5
                ClimbDistance = CD400(23) - (CD400(23) - CD400(24)) * F
            ElseIf ClimbIndex = 12 Then
                ' This is the top corner of the table: DragIndex 400 and ClimbIndex 12 give 100
                ' before the ISA correction.
                ClimbDistance = CD400(24)
            End If
        End If

        ' The ISA correction runs after the table lookup, so it scales the already blended value.
        ' The negative and positive sides use different rates. That puts a kink at ISA_Dev 0, and
        ' a change of +d followed by -d does not return to the start. An ISA_Dev of exactly 0
        ' skips both lines and leaves the table value untouched.
        If ISA_Dev < 0 Then
            ' This equals ClimbDistance * (1 + 0.0063 * ISA_Dev). Multiplying the Integer ISA_Dev
            ' by 0.63 widens it to Double, so no integer truncation happens. Worked number: 100 at
            ' ISA_Dev -10 becomes 100 + 1 * (-6.3) = 93.7. The factor reaches zero near ISA_Dev =
            ' -158.7, and below that the result turns negative.
            ClimbDistance = ClimbDistance + (ClimbDistance / 100) * (0.63 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' This equals ClimbDistance * (1 + 0.0433 * ISA_Dev). Worked numbers: 100 at ISA_Dev
            ' +10 becomes 143.3, and at +20 the factor is 1.866.
            ClimbDistance = ClimbDistance + (ClimbDistance / 100) * (4.33 * ISA_Dev)
        End If

        ' When no branch matched, this returns 0 whatever ISA_Dev is, because the correction only
        ' scales the value.
        Return ClimbDistance
    End Function

End Class
