Partial Public Class clsPW229

    ''' <summary>
    ''' MilFuelUsed reads a fuel amount from a two-way chart. Rows step FuelIndex from 0 to 13 in
    ''' steps of 0.5, and columns are DragIndex 0, 50, 100, 150, 200, 300 and 400. Points between
    ''' rows or columns are interpolated. The chart value is rounded to Integer with CInt, and the
    ''' ISA_Dev correction is then applied to that rounded value. A FuelIndex below 0 or above 13,
    ''' or a DragIndex below 0 or above 400, matches no branch, and the function then returns 0.
    ''' </summary>
    Function MilFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer

        ' The bound 26 is the upper index, so each table has 27 entries, one per FuelIndex step of
        ' 0.5 from 0 to 13. Row i stands for FuelIndex i * 0.5, so FuelIndex 6.5 reads row 13. The
        ' single As Integer at the end types every name in the list.
        Dim FuelWeights0(26), FuelWeights50(26), FuelWeights100(26), FuelWeights150(26), FuelWeights200(26) As Integer
        ' These tables are declared 400 before 300, but the branches use them as columns in
        ' ascending drag order, 300 before 400. Nothing loops over the tables, so a new column
        ' would need its own exact and between branches in the DragIndex chain below.
        Dim FuelWeights400(26), FuelWeights300(26) As Integer
        ' ReturnValue is never assigned when the inputs fall outside the chart, so its default of
        ' 0 is what the caller receives in that case. InterpolationFactor holds a fuel fraction in
        ' the exact-column branches and a drag fraction in the between-column branches. No single
        ' call uses it in both ways.
        Dim ReturnValue As Integer, FuelCorrection, InterpolationFactor As Double


        ' Column 0 rises by 50 at every step, so at and between breakpoints its value is FuelIndex
        ' * 100. For example, FuelIndex 7.25 gives 725.
        FuelWeights0(0) = 0 'points start at 0 and go in sync with live weight until full internal is reached,
        ' NOT with fuel weight
        FuelWeights0(1) = 50
        ' Row 2 stands for FuelIndex 1, because the slot number is always FuelIndex times 2. Every
        ' branch that meets FuelIndex 1 exactly reads index 2 of its column or columns, and the
        ' interval from 1 to 1.5 reads indices 2 and 3.
        FuelWeights0(2) = 100
        FuelWeights0(3) = 150
        FuelWeights0(4) = 200
        ' Each entry affects the result only for FuelIndex within 0.5 of its own breakpoint. This
        ' row 5 acts on FuelIndex 2 to 3 in the column-0 branch and in the 0 to 50 branch, and
        ' nowhere else.
        FuelWeights0(5) = 250
        FuelWeights0(6) = 300
        FuelWeights0(7) = 350
        FuelWeights0(8) = 400
        FuelWeights0(9) = 450
        ' Row 10 stands for FuelIndex 5. In the 0 to 50 branch it is paired with 580 from column
        ' 50, so at FuelIndex 5 the result rises from 500 at DragIndex 0 towards 580 as DragIndex
        ' nears 50.
        FuelWeights0(10) = 500
        FuelWeights0(11) = 550
        FuelWeights0(12) = 600
        FuelWeights0(13) = 650
        ' Row 14 stands for FuelIndex 7. Column 0 is the lowest column in every row from 1 to 26,
        ' because each other table holds a larger value in each of those rows.
        FuelWeights0(14) = 700
        FuelWeights0(15) = 750
        FuelWeights0(16) = 800
        FuelWeights0(17) = 850
        FuelWeights0(18) = 900
        FuelWeights0(19) = 950
        ' Row 20 stands for FuelIndex 10. Across the seven columns this row reads 1000, 1330,
        ' 1625, 1990, 1960, 1720 and 1920, so at FuelIndex 10 the largest value sits at DragIndex
        ' 150.
        FuelWeights0(20) = 1000
        FuelWeights0(21) = 1050
        FuelWeights0(22) = 1100
        FuelWeights0(23) = 1150
        ' Row 24 stands for FuelIndex 12. Only columns 0 and 50 still rise past this point,
        ' because columns 100 to 400 have each reached a constant tail by FuelIndex 11.
        FuelWeights0(24) = 1200
        FuelWeights0(25) = 1250
        ' Row 26 stands for FuelIndex 13, the top of the chart. A larger FuelIndex does not read
        ' this row and gives 0.
        FuelWeights0(26) = 1300

        ' This is the DragIndex 50 column. It rises through all 27 rows with no repeated tail and
        ' ends at 1950 at FuelIndex 13. Its step per half unit ranges from 50 to 120.
        FuelWeights50(0) = 0
        ' Row 1 stands for FuelIndex 0.5. Across the columns it reads 50, 55, 60, 62, 67, 70 and
        ' 75, so near the bottom of the chart the value rises steadily with DragIndex.
        FuelWeights50(1) = 55
        FuelWeights50(2) = 110
        ' Row 3 is only 50 above row 2, the smallest step in column 50. Between FuelIndex 1 and
        ' 1.5 this column therefore climbs no faster than column 0.
        FuelWeights50(3) = 160
        ' Row 4 is 65 above row 3, right after that 50 step, so the slope of column 50 changes
        ' sharply at FuelIndex 1.5.
        FuelWeights50(4) = 225
        FuelWeights50(5) = 280
        FuelWeights50(6) = 340
        FuelWeights50(7) = 400
        FuelWeights50(8) = 460
        FuelWeights50(9) = 520
        FuelWeights50(10) = 580
        ' From row 1 to row 16, the steps of this column stay between 50 and 70 per row.
        FuelWeights50(11) = 645
        FuelWeights50(12) = 705
        FuelWeights50(13) = 775
        FuelWeights50(14) = 840
        FuelWeights50(15) = 905
        FuelWeights50(16) = 975
        FuelWeights50(17) = 1050
        ' After row 17 the steps are 90, 90, 100, 100, 120, 100, 100, 100 and 100, so the column
        ' steepens in its upper third.
        FuelWeights50(18) = 1140
        FuelWeights50(19) = 1230
        FuelWeights50(20) = 1330
        FuelWeights50(21) = 1430
        ' Row 22 (FuelIndex 11) is 120 above row 21, the largest step in column 50. That is 240
        ' per unit of FuelIndex between 10.5 and 11.
        FuelWeights50(22) = 1550
        FuelWeights50(23) = 1650
        FuelWeights50(24) = 1750
        FuelWeights50(25) = 1850
        FuelWeights50(26) = 1950

        ' This is the DragIndex 100 column. From row 22 (FuelIndex 11) it repeats 1900, so
        ' FuelIndex 11 through 13 all read 1900, and interpolation in that span returns a
        ' constant.
        FuelWeights100(0) = 0
        ' Row 1 of column 100 is 60, which is 10 above column 0. All seven tables start at 0 in
        ' row 0 and differ from row 1 onward.
        FuelWeights100(1) = 60
        FuelWeights100(2) = 120
        ' Row 3 is 50 above row 2, while the steps next to it are 60 and 75. This is the same dip
        ' at FuelIndex 1.5 that column 50 shows.
        FuelWeights100(3) = 170
        FuelWeights100(4) = 245
        FuelWeights100(5) = 310
        FuelWeights100(6) = 380
        FuelWeights100(7) = 450
        FuelWeights100(8) = 525
        FuelWeights100(9) = 600
        ' Row 10 stands for FuelIndex 5. From here up to row 22 the steps are 80, 80, 90, 95, 95,
        ' 90, 90, 100, 100, 125, 125 and 150.
        FuelWeights100(10) = 680
        FuelWeights100(11) = 760
        FuelWeights100(12) = 840
        FuelWeights100(13) = 930
        FuelWeights100(14) = 1025
        FuelWeights100(15) = 1120
        FuelWeights100(16) = 1210
        FuelWeights100(17) = 1300
        FuelWeights100(18) = 1400
        FuelWeights100(19) = 1500
        ' Row 20 (FuelIndex 10) holds 1625. In this row column 100 lies between column 50 (1330)
        ' and column 150 (1990).
        FuelWeights100(20) = 1625
        FuelWeights100(21) = 1750
        ' The 150 step up from row 21 is the last rise in this column. Between FuelIndex 10.5 and
        ' 11 it climbs 300 per unit, its steepest stretch.
        FuelWeights100(22) = 1900
        ' Every interval from row 22 to row 26 blends two 1900 entries, so the column-100 branch
        ' returns 1900 there. The between branches still vary, because their other column differs.
        FuelWeights100(23) = 1900
        FuelWeights100(24) = 1900
        FuelWeights100(25) = 1900
        FuelWeights100(26) = 1900

        ' This is the DragIndex 150 column. Rows 20 to 26 (FuelIndex 10 to 13) all hold 1990.
        FuelWeights150(0) = 0
        ' Row 1 is 62. Entries need not be multiples of 5, because each blend is worked in Double
        ' and only the final value is rounded.
        FuelWeights150(1) = 62
        FuelWeights150(2) = 130
        FuelWeights150(3) = 195
        ' Row 4 is only 55 above row 3, between steps of 65 and 70, so column 150 flattens briefly
        ' around FuelIndex 2.
        FuelWeights150(4) = 250
        FuelWeights150(5) = 320
        FuelWeights150(6) = 400
        FuelWeights150(7) = 475
        ' Row 8 (FuelIndex 4) holds 570. The steps in this column range from 55 near the bottom to
        ' 150 just before the tail.
        FuelWeights150(8) = 570
        FuelWeights150(9) = 660
        FuelWeights150(10) = 755
        FuelWeights150(11) = 860
        FuelWeights150(12) = 970
        FuelWeights150(13) = 1075
        FuelWeights150(14) = 1195
        FuelWeights150(15) = 1320
        FuelWeights150(16) = 1430
        ' Row 17 (FuelIndex 8.5) holds 1560, which is 400 below the 1960 of column 200 in the same
        ' row.
        FuelWeights150(17) = 1560
        FuelWeights150(18) = 1690
        FuelWeights150(19) = 1840
        ' Row 20 reaches 1990 by a step of 150. 1990 is the largest value anywhere in the seven
        ' tables.
        FuelWeights150(20) = 1990
        FuelWeights150(21) = 1990 'rounded from 2006
        FuelWeights150(22) = 1990
        FuelWeights150(23) = 1990
        FuelWeights150(24) = 1990
        FuelWeights150(25) = 1990
        FuelWeights150(26) = 1990

        ' This is the DragIndex 200 column. From row 17 (FuelIndex 8.5) it stays at 1960, below
        ' the 1990 tail of column 150. At high FuelIndex the chart value therefore falls as drag
        ' rises from 150 to 200.
        FuelWeights200(0) = 0
        ' Row 1 is 67. Column 200 rises by 60 to 95 per row up to row 8, then by 125 to 160 per
        ' row up to row 16.
        FuelWeights200(1) = 67
        FuelWeights200(2) = 140
        FuelWeights200(3) = 200
        FuelWeights200(4) = 275
        FuelWeights200(5) = 350
        FuelWeights200(6) = 430
        FuelWeights200(7) = 510
        FuelWeights200(8) = 605
        ' Row 9 stands for FuelIndex 4.5. From here column 200 pulls away from column 150: the gap
        ' is 35 at row 8 and 220 at row 12.
        FuelWeights200(9) = 730
        FuelWeights200(10) = 880
        FuelWeights200(11) = 1040
        FuelWeights200(12) = 1190
        FuelWeights200(13) = 1350
        FuelWeights200(14) = 1500
        FuelWeights200(15) = 1660
        ' Row 16 (FuelIndex 8) is the last entry below the tail. The 140 step to row 17 is the
        ' last rise in this column.
        FuelWeights200(16) = 1820
        FuelWeights200(17) = 1960 'rounded from 1995
        ' At row 17 (FuelIndex 8.5) the seven columns read 850, 1050, 1300, 1560, 1960, 1720 and
        ' 1920, so column 200 is the largest there.
        FuelWeights200(18) = 1960
        FuelWeights200(19) = 1960
        FuelWeights200(20) = 1960
        FuelWeights200(21) = 1960
        FuelWeights200(22) = 1960
        FuelWeights200(23) = 1960
        FuelWeights200(24) = 1960
        FuelWeights200(25) = 1960
        FuelWeights200(26) = 1960

        ' This is the DragIndex 300 column. From row 13 (FuelIndex 6.5) it stays at 1720. From
        ' FuelIndex 8 up, it lies below column 200: at FuelIndex 8 column 200 holds 1820 and this
        ' column holds 1720. At FuelIndex 13 the seven columns read 1300, 1950, 1900, 1990, 1960,
        ' 1720 and 1920, so there the result does not rise steadily with DragIndex. At FuelIndex 6
        ' the columns do rise from left to right, from 600 to 1920.
        FuelWeights300(0) = 0
        ' Row 1 is 70. Column 300's steps range from 65 to 250 per row, mostly growing, and stop
        ' after row 13.
        FuelWeights300(1) = 70
        FuelWeights300(2) = 150
        FuelWeights300(3) = 215
        FuelWeights300(4) = 295
        FuelWeights300(5) = 375
        FuelWeights300(6) = 475
        FuelWeights300(7) = 580
        ' Row 8 stands for FuelIndex 4. Here column 300 holds 720, which is 115 above the 605 of
        ' column 200 and 75 below the 795 of column 400.
        FuelWeights300(8) = 720
        FuelWeights300(9) = 850
        FuelWeights300(10) = 1025
        ' Row 11 is 225 above row 10, and rows 12 and 13 add 220 and 250. These last three steps
        ' add 695, about 40 percent of the column's full 1720, within one and a half units of
        ' FuelIndex.
        FuelWeights300(11) = 1250
        FuelWeights300(12) = 1470
        ' Row 13 is reached by a 250 step, the largest in this column. That is 500 per unit of
        ' FuelIndex between 6 and 6.5.
        FuelWeights300(13) = 1720
        ' The flat tails start at different rows: row 12 for column 400, row 13 for column 300,
        ' row 17 for column 200, row 20 for column 150 and row 22 for column 100. Columns 0 and 50
        ' rise all the way to the end.
        FuelWeights300(14) = 1720
        FuelWeights300(15) = 1720
        FuelWeights300(16) = 1720
        FuelWeights300(17) = 1720
        FuelWeights300(18) = 1720
        FuelWeights300(19) = 1720
        FuelWeights300(20) = 1720
        FuelWeights300(21) = 1720
        FuelWeights300(22) = 1720
        FuelWeights300(23) = 1720
        FuelWeights300(24) = 1720
        FuelWeights300(25) = 1720
        FuelWeights300(26) = 1720

        ' This is the DragIndex 400 column. From row 12 (FuelIndex 6) it stays at 1920.
        FuelWeights400(0) = 0
        ' Row 1 is 75, the largest row-1 value. Column 400 holds the largest entry of each row
        ' from 1 to 16.
        FuelWeights400(1) = 75
        FuelWeights400(2) = 160
        FuelWeights400(3) = 230
        FuelWeights400(4) = 320
        FuelWeights400(5) = 420
        FuelWeights400(6) = 525
        FuelWeights400(7) = 650
        FuelWeights400(8) = 795
        ' Row 9 is 185 above row 8, and the next three steps are 245, 300 and 395, so column 400
        ' bends sharply upward just before its tail.
        FuelWeights400(9) = 980
        FuelWeights400(10) = 1225
        FuelWeights400(11) = 1525
        ' The 395 step into row 12 is the largest step in any table, 790 per unit of FuelIndex
        ' between 5.5 and 6. Right after it the column is flat.
        FuelWeights400(12) = 1920
        FuelWeights400(13) = 1920
        FuelWeights400(14) = 1920
        FuelWeights400(15) = 1920
        FuelWeights400(16) = 1920
        FuelWeights400(17) = 1920
        FuelWeights400(18) = 1920
        FuelWeights400(19) = 1920
        FuelWeights400(20) = 1920
        FuelWeights400(21) = 1920
        FuelWeights400(22) = 1920
        FuelWeights400(23) = 1920
        FuelWeights400(24) = 1920
        FuelWeights400(25) = 1920
        FuelWeights400(26) = 1920


        ' The DragIndex chain alternates exact column tests (=) with open intervals between
        ' neighbouring columns, so every integer from 0 to 400 lands in exactly one branch.
        ' DragIndex is Integer, so the = tests are reliable. Columns are 50 apart up to 200 and
        ' 100 apart after that, which is why the divisors change further down.
        If DragIndex = 0 Then


            ' Each fuel chain tests the 27 breakpoints with = and the gaps between them with open
            ' intervals, which together cover 0 to 13 with no hole. The breakpoints are multiples
            ' of 0.5 and are exact in a Double, so = matches when FuelIndex sits exactly on one. A
            ' value a hair off a breakpoint falls into the neighbouring interval and interpolates
            ' to nearly the same number. A NaN FuelIndex fails every comparison and leaves
            ' ReturnValue at 0.
            If FuelIndex = 0 Then
                ' Row 0 is 0 in every table, so FuelIndex 0 yields 0 for any DragIndex within the
                ' chart.
                ReturnValue = FuelWeights0(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' The factor runs from 0 at the lower breakpoint towards 1 at the upper one.
                ' Because the interval is open, it never reaches either end. FuelIndex 0.2 gives
                ' 0.4.
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ' a - (a - b) * f is the same as a + (b - a) * f. For FuelIndex 0.2 this is 0 - (0
                ' - 50) * 0.4 = 20.
                ReturnValue = CInt(FuelWeights0(0) - (FuelWeights0(0) - FuelWeights0(1)) * InterpolationFactor)

            ElseIf FuelIndex = 0.5 Then
                ' An exact breakpoint returns the Integer entry itself with no CInt, so here the
                ' chart value is exactly 50 before the ISA_Dev step.
                ReturnValue = FuelWeights0(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' The subtracted 0.5 must equal the lower bound tested just above. With any other
                ' value the factor would leave the range 0 to 1 and the result would run past the
                ' two entries.
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives f = 0.5 and 50 + 50 * 0.5 = 75, which matches FuelIndex *
                ' 100 for this column.
                ReturnValue = CInt(FuelWeights0(1) - (FuelWeights0(1) - FuelWeights0(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights0(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ' The factor depends only on the offset from the lower breakpoint, not on the
                ' table, so the same formula serves every column. Only the indices in the next
                ' line change from branch to branch.
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.1 gives f ≈ 0.2 and 100 + 50 * 0.2 = 110.
                ReturnValue = CInt(FuelWeights0(2) - (FuelWeights0(2) - FuelWeights0(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights0(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ' FuelWeights0(3) - FuelWeights0(4) is Integer arithmetic and gives exactly -50.
                ' Only its product with the factor is Double, so CInt receives a Double.
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ReturnValue = CInt(FuelWeights0(3) - (FuelWeights0(3) - FuelWeights0(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights0(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ReturnValue = CInt(FuelWeights0(4) - (FuelWeights0(4) - FuelWeights0(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights0(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ReturnValue = CInt(FuelWeights0(5) - (FuelWeights0(5) - FuelWeights0(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ' The ElseIf tests are disjoint, so a FuelIndex meets at most one of them.
                ' Reordering these branches would not change any result, only how many tests run
                ' first.
                ReturnValue = FuelWeights0(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' And evaluates both comparisons even when the first is False, unlike AndAlso.
                ' With plain Double comparisons this costs only time and changes no result.
                ReturnValue = CInt(FuelWeights0(6) - (FuelWeights0(6) - FuelWeights0(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights0(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.6 gives f ≈ 0.2 and 350 + 50 * 0.2 = 360. The floating result lies a
                ' hair above 360, and CInt returns 360.
                ReturnValue = CInt(FuelWeights0(7) - (FuelWeights0(7) - FuelWeights0(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights0(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ReturnValue = CInt(FuelWeights0(8) - (FuelWeights0(8) - FuelWeights0(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights0(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives f = 0.5 exactly, because 0.25 and 0.5 are exact in binary,
                ' and 450 + 25 gives 475 with no rounding involved.
                ReturnValue = CInt(FuelWeights0(9) - (FuelWeights0(9) - FuelWeights0(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights0(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.4 gives f ≈ 0.8 and 500 + 50 * 0.8 = 540.
                ReturnValue = CInt(FuelWeights0(10) - (FuelWeights0(10) - FuelWeights0(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights0(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ReturnValue = CInt(FuelWeights0(11) - (FuelWeights0(11) - FuelWeights0(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ReturnValue = FuelWeights0(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ReturnValue = CInt(FuelWeights0(12) - (FuelWeights0(12) - FuelWeights0(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = FuelWeights0(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.9 gives f ≈ 0.8 and 650 + 40 = 690.
                ReturnValue = CInt(FuelWeights0(13) - (FuelWeights0(13) - FuelWeights0(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights0(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.1 gives a factor a hair under 0.2. The blend lands a hair under 710,
                ' and CInt still returns 710.
                ReturnValue = CInt(FuelWeights0(14) - (FuelWeights0(14) - FuelWeights0(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights0(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ReturnValue = CInt(FuelWeights0(15) - (FuelWeights0(15) - FuelWeights0(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights0(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ' FuelIndex 8.25 gives f = 0.5 and 800 + 50 * 0.5 = 825.
                ReturnValue = CInt(FuelWeights0(16) - (FuelWeights0(16) - FuelWeights0(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = FuelWeights0(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 850 + 50 * 0.5 = 875.
                ReturnValue = CInt(FuelWeights0(17) - (FuelWeights0(17) - FuelWeights0(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights0(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ReturnValue = CInt(FuelWeights0(18) - (FuelWeights0(18) - FuelWeights0(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights0(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ReturnValue = CInt(FuelWeights0(19) - (FuelWeights0(19) - FuelWeights0(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ' FuelIndex 10 reads row 20 directly and gives 1000, with no rounding involved.
                ReturnValue = FuelWeights0(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ' In column 0 the blend equals FuelIndex * 100, so CInt rounds that product. For
                ' example, FuelIndex 10.123 gives about 1012.3, which becomes 1012.
                ReturnValue = CInt(FuelWeights0(20) - (FuelWeights0(20) - FuelWeights0(21)) * InterpolationFactor)
            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights0(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.6 gives f ≈ 0.2 and 1050 + 10 = 1060. The floating product lies a
                ' hair under 10, and CInt still gives 1060.
                ReturnValue = CInt(FuelWeights0(21) - (FuelWeights0(21) - FuelWeights0(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ReturnValue = FuelWeights0(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ReturnValue = CInt(FuelWeights0(22) - (FuelWeights0(22) - FuelWeights0(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights0(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ReturnValue = CInt(FuelWeights0(23) - (FuelWeights0(23) - FuelWeights0(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights0(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ReturnValue = CInt(FuelWeights0(24) - (FuelWeights0(24) - FuelWeights0(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ' DragIndex is Integer, so the next input above 0, DragIndex 1, already lands in
                ' the blending branch. At FuelIndex 12.5 it gives 1250 + 600 * 0.02 = 1262.
                ReturnValue = FuelWeights0(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ' FuelIndex 12.75 gives 1250 + (1300 - 1250) * 0.5 = 1275.
                ReturnValue = CInt(FuelWeights0(25) - (FuelWeights0(25) - FuelWeights0(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ' Row 26 is the last row. A FuelIndex above 13 falls through here with ReturnValue
                ' still 0.
                ReturnValue = FuelWeights0(26)
            End If


        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' In Visual Basic, / on Integer operands gives a Double, so DragIndex 25 yields 0.5.
            ' Integer division (\) would give 0 for every DragIndex from 1 to 49 and collapse this
            ' whole branch onto column 0. The divisor 50 is the distance between the columns 0 and
            ' 50.
            InterpolationFactor = (DragIndex - 0) / 50



            ' Both neighbouring columns hold 0 in row 0, so returning the lower column directly
            ' gives the same result as blending them.
            If FuelIndex = 0 Then
                ' Only DragIndex 1 to 49 reaches this branch, so the drag fraction set above runs
                ' from 0.02 to 0.98 and never reaches either column exactly.
                ReturnValue = FuelWeights0(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Interpolate gets its arguments in this order: the lower fuel breakpoint of the
                ' interval, the row spacing 0.5, FuelIndex, the lower row at the lower and upper
                ' drag column, the upper row at the lower and upper drag column, and the drag
                ' fraction. Every between-column branch passes them in this same order. Swapping a
                ' pair would mix rows with columns.
                ReturnValue = CInt(Interpolate(0, 0.5, FuelIndex, FuelWeights0(0), FuelWeights50(0), FuelWeights0(1), FuelWeights50(1), InterpolationFactor))

            ElseIf FuelIndex = 0.5 Then
                ' On an exact fuel breakpoint only the drag direction needs blending. DragIndex 25
                ' gives 50 + (55 - 50) * 0.5 = 52.5. CInt rounds a half to the even neighbour, so
                ' the result is 52, not 53.
                ReturnValue = CInt(FuelWeights0(1) + (FuelWeights50(1) - FuelWeights0(1)) * InterpolationFactor)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then

                ' The first argument changes with the interval, 0.5 here. It must equal the
                ' breakpoint where this open interval starts, the same value that the exact-column
                ' branches subtract from FuelIndex.
                ReturnValue = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelWeights0(1), FuelWeights50(1), FuelWeights0(2), FuelWeights50(2), InterpolationFactor))

            ElseIf FuelIndex = 1 Then
                ' DragIndex 10 gives f = 0.2 and 100 + (110 - 100) * 0.2 = 102.
                ReturnValue = CInt(FuelWeights0(2) + (FuelWeights50(2) - FuelWeights0(2)) * InterpolationFactor)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then

                ' For FuelIndex 1.2 the values passed are 100 and 110 from row 2 and 150 and 160
                ' from row 3, with the drag fraction last.
                ReturnValue = CInt(Interpolate(1, 0.5, FuelIndex, FuelWeights0(2), FuelWeights50(2), FuelWeights0(3), FuelWeights50(3), InterpolationFactor))

            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 25 gives 150 + (160 - 150) * 0.5 = 155.
                ReturnValue = CInt(FuelWeights0(3) + (FuelWeights50(3) - FuelWeights0(3)) * InterpolationFactor)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then

                ' The second argument, 0.5, is the row spacing. It matches the width of every open
                ' interval in this chain, so the two must change together.
                ReturnValue = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelWeights0(3), FuelWeights50(3), FuelWeights0(4), FuelWeights50(4), InterpolationFactor))

            ElseIf FuelIndex = 2 Then
                ' DragIndex 40 gives f = 0.8 and 200 + (225 - 200) * 0.8 = 220.
                ReturnValue = CInt(FuelWeights0(4) + (FuelWeights50(4) - FuelWeights0(4)) * InterpolationFactor)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then

                ReturnValue = CInt(Interpolate(2, 0.5, FuelIndex, FuelWeights0(4), FuelWeights50(4), FuelWeights0(5), FuelWeights50(5), InterpolationFactor))

            ElseIf FuelIndex = 2.5 Then
                ' FuelIndex 2.5 at DragIndex 25 gives 250 + 30 * 0.5 = 265.
                ReturnValue = CInt(FuelWeights0(5) + (FuelWeights50(5) - FuelWeights0(5)) * InterpolationFactor)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then

                ReturnValue = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelWeights0(5), FuelWeights50(5), FuelWeights0(6), FuelWeights50(6), InterpolationFactor))

            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 25 gives 300 + 40 * 0.5 = 320.
                ReturnValue = CInt(FuelWeights0(6) + (FuelWeights50(6) - FuelWeights0(6)) * InterpolationFactor)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then

                ReturnValue = CInt(Interpolate(3, 0.5, FuelIndex, FuelWeights0(6), FuelWeights50(6), FuelWeights0(7), FuelWeights50(7), InterpolationFactor))

            ElseIf FuelIndex = 3.5 Then
                ' FuelIndex 3.5 at DragIndex 25 gives 350 + 50 * 0.5 = 375.
                ReturnValue = CInt(FuelWeights0(7) + (FuelWeights50(7) - FuelWeights0(7)) * InterpolationFactor)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then

                ReturnValue = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelWeights0(7), FuelWeights50(7), FuelWeights0(8), FuelWeights50(8), InterpolationFactor))

            ElseIf FuelIndex = 4 Then
                ' DragIndex 25 gives 400 + (460 - 400) * 0.5 = 430.
                ReturnValue = CInt(FuelWeights0(8) + (FuelWeights50(8) - FuelWeights0(8)) * InterpolationFactor)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then

                ' For FuelIndex 4.3 the values passed are 400 and 460 from row 8 and 450 and 520
                ' from row 9.
                ReturnValue = CInt(Interpolate(4, 0.5, FuelIndex, FuelWeights0(8), FuelWeights50(8), FuelWeights0(9), FuelWeights50(9), InterpolationFactor))

            ElseIf FuelIndex = 4.5 Then
                ' FuelIndex 4.5 at DragIndex 25 gives 450 + 70 * 0.5 = 485.
                ReturnValue = CInt(FuelWeights0(9) + (FuelWeights50(9) - FuelWeights0(9)) * InterpolationFactor)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then

                ReturnValue = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelWeights0(9), FuelWeights50(9), FuelWeights0(10), FuelWeights50(10), InterpolationFactor))

            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 at DragIndex 25 gives 500 + 80 * 0.5 = 540.
                ReturnValue = CInt(FuelWeights0(10) + (FuelWeights50(10) - FuelWeights0(10)) * InterpolationFactor)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then

                ReturnValue = CInt(Interpolate(5, 0.5, FuelIndex, FuelWeights0(10), FuelWeights50(10), FuelWeights0(11), FuelWeights50(11), InterpolationFactor))

            ElseIf FuelIndex = 5.5 Then
                ' FuelIndex 5.5 at DragIndex 25 gives 550 + 95 * 0.5 = 597.5, which CInt rounds to
                ' the even 598.
                ReturnValue = CInt(FuelWeights0(11) + (FuelWeights50(11) - FuelWeights0(11)) * InterpolationFactor)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then

                ReturnValue = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelWeights0(11), FuelWeights50(11), FuelWeights0(12), FuelWeights50(12), InterpolationFactor))

            ElseIf FuelIndex = 6 Then
                ' DragIndex 30 gives f = 0.6 and 600 + (705 - 600) * 0.6 = 663.
                ReturnValue = CInt(FuelWeights0(12) + (FuelWeights50(12) - FuelWeights0(12)) * InterpolationFactor)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then

                ReturnValue = CInt(Interpolate(6, 0.5, FuelIndex, FuelWeights0(12), FuelWeights50(12), FuelWeights0(13), FuelWeights50(13), InterpolationFactor))

            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 25 gives 650 + 125 * 0.5 = 712.5, which rounds to the
                ' even 712.
                ReturnValue = CInt(FuelWeights0(13) + (FuelWeights50(13) - FuelWeights0(13)) * InterpolationFactor)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then

                ReturnValue = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelWeights0(13), FuelWeights50(13), FuelWeights0(14), FuelWeights50(14), InterpolationFactor))

            ElseIf FuelIndex = 7 Then
                ' FuelIndex 7 at DragIndex 25 gives 700 + 140 * 0.5 = 770.
                ReturnValue = CInt(FuelWeights0(14) + (FuelWeights50(14) - FuelWeights0(14)) * InterpolationFactor)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then

                ReturnValue = CInt(Interpolate(7, 0.5, FuelIndex, FuelWeights0(14), FuelWeights50(14), FuelWeights0(15), FuelWeights50(15), InterpolationFactor))

            ElseIf FuelIndex = 7.5 Then
                ' FuelIndex 7.5 at DragIndex 25 gives 750 + 155 * 0.5 = 827.5, which rounds to the
                ' even 828.
                ReturnValue = CInt(FuelWeights0(15) + (FuelWeights50(15) - FuelWeights0(15)) * InterpolationFactor)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then

                ReturnValue = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelWeights0(15), FuelWeights50(15), FuelWeights0(16), FuelWeights50(16), InterpolationFactor))

            ElseIf FuelIndex = 8 Then
                ' DragIndex 20 gives f = 0.4 and 800 + (975 - 800) * 0.4 = 870.
                ReturnValue = CInt(FuelWeights0(16) + (FuelWeights50(16) - FuelWeights0(16)) * InterpolationFactor)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ReturnValue = CInt(Interpolate(8, 0.5, FuelIndex, FuelWeights0(16), FuelWeights50(16), FuelWeights0(17), FuelWeights50(17), InterpolationFactor))

            ElseIf FuelIndex = 8.5 Then
                ' FuelIndex 8.5 at DragIndex 25 gives 850 + 200 * 0.5 = 950.
                ReturnValue = CInt(FuelWeights0(17) + (FuelWeights50(17) - FuelWeights0(17)) * InterpolationFactor)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ReturnValue = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelWeights0(17), FuelWeights50(17), FuelWeights0(18), FuelWeights50(18), InterpolationFactor))

            ElseIf FuelIndex = 9 Then
                ' FuelIndex 9 at DragIndex 25 gives 900 + 240 * 0.5 = 1020.
                ReturnValue = CInt(FuelWeights0(18) + (FuelWeights50(18) - FuelWeights0(18)) * InterpolationFactor)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then

                ReturnValue = CInt(Interpolate(9, 0.5, FuelIndex, FuelWeights0(18), FuelWeights50(18), FuelWeights0(19), FuelWeights50(19), InterpolationFactor))

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = CInt(FuelWeights0(19) + (FuelWeights50(19) - FuelWeights0(19)) * InterpolationFactor)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then

                ReturnValue = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelWeights0(19), FuelWeights50(19), FuelWeights0(20), FuelWeights50(20), InterpolationFactor))

            ElseIf FuelIndex = 10 Then
                ' DragIndex 25 gives 1000 + (1330 - 1000) * 0.5 = 1165.
                ReturnValue = CInt(FuelWeights0(20) + (FuelWeights50(20) - FuelWeights0(20)) * InterpolationFactor)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then


                ' For FuelIndex 10.2 the values passed are 1000 and 1330 from row 20 and 1050 and
                ' 1430 from row 21.
                ReturnValue = CInt(Interpolate(10, 0.5, FuelIndex, FuelWeights0(20), FuelWeights50(20), FuelWeights0(21), FuelWeights50(21), InterpolationFactor))

            ElseIf FuelIndex = 10.5 Then
                ' FuelIndex 10.5 at DragIndex 25 gives 1050 + 380 * 0.5 = 1240.
                ReturnValue = CInt(FuelWeights0(21) + (FuelWeights50(21) - FuelWeights0(21)) * InterpolationFactor)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then

                ReturnValue = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelWeights0(21), FuelWeights50(21), FuelWeights0(22), FuelWeights50(22), InterpolationFactor))

            ElseIf FuelIndex = 11 Then
                ' FuelIndex 11 at DragIndex 25 gives 1100 + 450 * 0.5 = 1325.
                ReturnValue = CInt(FuelWeights0(22) + (FuelWeights50(22) - FuelWeights0(22)) * InterpolationFactor)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then

                ReturnValue = CInt(Interpolate(11, 0.5, FuelIndex, FuelWeights0(22), FuelWeights50(22), FuelWeights0(23), FuelWeights50(23), InterpolationFactor))

            ElseIf FuelIndex = 11.5 Then
                ' FuelIndex 11.5 at DragIndex 25 gives 1150 + 500 * 0.5 = 1400.
                ReturnValue = CInt(FuelWeights0(23) + (FuelWeights50(23) - FuelWeights0(23)) * InterpolationFactor)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then

                ReturnValue = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelWeights0(23), FuelWeights50(23), FuelWeights0(24), FuelWeights50(24), InterpolationFactor))

            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at DragIndex 10 gives f = 0.2 and 1200 + 550 * 0.2 = 1310.
                ReturnValue = CInt(FuelWeights0(24) + (FuelWeights50(24) - FuelWeights0(24)) * InterpolationFactor)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then

                ReturnValue = CInt(Interpolate(12, 0.5, FuelIndex, FuelWeights0(24), FuelWeights50(24), FuelWeights0(25), FuelWeights50(25), InterpolationFactor))

            ElseIf FuelIndex = 12.5 Then
                ' FuelIndex 12.5 at DragIndex 25 gives 1250 + 600 * 0.5 = 1550.
                ReturnValue = CInt(FuelWeights0(25) + (FuelWeights50(25) - FuelWeights0(25)) * InterpolationFactor)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then

                ' For FuelIndex 12.8 the values passed are 1250 and 1850 from row 25 and 1300 and
                ' 1950 from row 26. The gap between the columns here is 600 and 650.
                ReturnValue = CInt(Interpolate(12.5, 0.5, FuelIndex, FuelWeights0(25), FuelWeights50(25), FuelWeights0(26), FuelWeights50(26), InterpolationFactor))

            ElseIf FuelIndex = 13 Then
                ' DragIndex 25 gives 1300 + (1950 - 1300) * 0.5 = 1625. Row 26 has the widest gap
                ' between columns 0 and 50.
                ReturnValue = CInt(FuelWeights0(26) + (FuelWeights50(26) - FuelWeights0(26)) * InterpolationFactor)
            End If


        ElseIf DragIndex = 50 Then


            ' The exact column 50 uses only FuelWeights50. In this branch InterpolationFactor is a
            ' fuel fraction, and each interval sets it anew.
            If FuelIndex = 0 Then
                ' The exact fuel breakpoints never read InterpolationFactor. Only the open
                ' intervals assign it and use it.
                ReturnValue = FuelWeights50(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ' FuelIndex 0.25 gives 0 + 55 * 0.5 = 27.5. CInt rounds this to the even
                ' neighbour, 28, whereas 52.5 above went down to 52.
                ReturnValue = CInt(FuelWeights50(0) - (FuelWeights50(0) - FuelWeights50(1)) * InterpolationFactor)
            ElseIf FuelIndex = 0.5 Then
                ReturnValue = FuelWeights50(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 55 + 55 * 0.5 = 82.5, which CInt rounds to the even 82.
                ReturnValue = CInt(FuelWeights50(1) - (FuelWeights50(1) - FuelWeights50(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights50(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 gives 110 + (160 - 110) * 0.5 = 135.
                ReturnValue = CInt(FuelWeights50(2) - (FuelWeights50(2) - FuelWeights50(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights50(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 160 + 65 * 0.5 = 192.5, which rounds to the even 192.
                ReturnValue = CInt(FuelWeights50(3) - (FuelWeights50(3) - FuelWeights50(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights50(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 gives 225 + 55 * 0.5 = 252.5, which rounds to the even 252.
                ReturnValue = CInt(FuelWeights50(4) - (FuelWeights50(4) - FuelWeights50(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights50(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 280 + 60 * 0.5 = 310.
                ReturnValue = CInt(FuelWeights50(5) - (FuelWeights50(5) - FuelWeights50(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ReturnValue = FuelWeights50(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 gives 400 + 60 * 0.5 = 430.
                ReturnValue = CInt(FuelWeights50(6) - (FuelWeights50(6) - FuelWeights50(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights50(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ReturnValue = CInt(FuelWeights50(7) - (FuelWeights50(7) - FuelWeights50(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights50(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ReturnValue = CInt(FuelWeights50(8) - (FuelWeights50(8) - FuelWeights50(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights50(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 520 + 60 * 0.5 = 550.
                ReturnValue = CInt(FuelWeights50(9) - (FuelWeights50(9) - FuelWeights50(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights50(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 580 + 65 * 0.5 = 612.5, which rounds to 612.
                ReturnValue = CInt(FuelWeights50(10) - (FuelWeights50(10) - FuelWeights50(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights50(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 645 + 60 * 0.5 = 675.
                ReturnValue = CInt(FuelWeights50(11) - (FuelWeights50(11) - FuelWeights50(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ReturnValue = FuelWeights50(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ' FuelIndex 6.25 gives 705 + 70 * 0.5 = 740.
                ReturnValue = CInt(FuelWeights50(12) - (FuelWeights50(12) - FuelWeights50(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = FuelWeights50(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 775 + 65 * 0.5 = 807.5, which rounds to the even 808.
                ReturnValue = CInt(FuelWeights50(13) - (FuelWeights50(13) - FuelWeights50(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights50(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.25 gives 840 + 65 * 0.5 = 872.5, which rounds to the even 872.
                ReturnValue = CInt(FuelWeights50(14) - (FuelWeights50(14) - FuelWeights50(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights50(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 905 + 70 * 0.5 = 940.
                ReturnValue = CInt(FuelWeights50(15) - (FuelWeights50(15) - FuelWeights50(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights50(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ' FuelIndex 8.25 gives 975 + 75 * 0.5 = 1012.5, which rounds to the even 1012.
                ReturnValue = CInt(FuelWeights50(16) - (FuelWeights50(16) - FuelWeights50(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = FuelWeights50(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1050 + 90 * 0.5 = 1095.
                ReturnValue = CInt(FuelWeights50(17) - (FuelWeights50(17) - FuelWeights50(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights50(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ' FuelIndex 9.25 gives 1140 + 90 * 0.5 = 1185.
                ReturnValue = CInt(FuelWeights50(18) - (FuelWeights50(18) - FuelWeights50(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights50(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 gives 1230 + 100 * 0.5 = 1280.
                ReturnValue = CInt(FuelWeights50(19) - (FuelWeights50(19) - FuelWeights50(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ReturnValue = FuelWeights50(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ' FuelIndex 10.25 gives 1330 + 100 * 0.5 = 1380.
                ReturnValue = CInt(FuelWeights50(20) - (FuelWeights50(20) - FuelWeights50(21)) * InterpolationFactor)

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights50(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.75 gives 1430 + 120 * 0.5 = 1490.
                ReturnValue = CInt(FuelWeights50(21) - (FuelWeights50(21) - FuelWeights50(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ReturnValue = FuelWeights50(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ' FuelIndex 11.25 gives 1550 + 100 * 0.5 = 1600.
                ReturnValue = CInt(FuelWeights50(22) - (FuelWeights50(22) - FuelWeights50(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights50(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ReturnValue = CInt(FuelWeights50(23) - (FuelWeights50(23) - FuelWeights50(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights50(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ' FuelIndex 12.25 gives 1750 + 100 * 0.5 = 1800.
                ReturnValue = CInt(FuelWeights50(24) - (FuelWeights50(24) - FuelWeights50(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = FuelWeights50(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ' FuelIndex 12.75 gives 1850 + 100 * 0.5 = 1900.
                ReturnValue = CInt(FuelWeights50(25) - (FuelWeights50(25) - FuelWeights50(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 gives 1950, the largest value the column-50 branch can return
                ' before the ISA_Dev step.
                ReturnValue = FuelWeights50(26)
            End If


        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' DragIndex 75 gives (75 - 50) / 50 = 0.5, and DragIndex 51 gives 0.02.
            InterpolationFactor = (DragIndex - 50) / 50


            If FuelIndex = 0 Then
                ' DragIndex 50 and 100 are caught by their own = branches, so the fraction here
                ' runs from 0.02 to 0.98. Every fuel branch below reads it, and none reassigns it.
                ReturnValue = FuelWeights50(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.3 the values passed are 0 and 0 from row 0 and 55 and 60 from
                ' row 1.
                ReturnValue = CInt(Interpolate(0, 0.5, FuelIndex, FuelWeights50(0), FuelWeights100(0), FuelWeights50(1), FuelWeights100(1), InterpolationFactor))

            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 75 gives 55 + (60 - 55) * 0.5 = 57.5, which rounds to the even 58.
                ReturnValue = CInt(FuelWeights50(1) + (FuelWeights100(1) - FuelWeights50(1)) * InterpolationFactor)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then

                ReturnValue = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelWeights50(1), FuelWeights100(1), FuelWeights50(2), FuelWeights100(2), InterpolationFactor))

            ElseIf FuelIndex = 1 Then
                ' FuelIndex 1 at DragIndex 75 gives 110 + 10 * 0.5 = 115.
                ReturnValue = CInt(FuelWeights50(2) + (FuelWeights100(2) - FuelWeights50(2)) * InterpolationFactor)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then

                ReturnValue = CInt(Interpolate(1, 0.5, FuelIndex, FuelWeights50(2), FuelWeights100(2), FuelWeights50(3), FuelWeights100(3), InterpolationFactor))

            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 75 gives 160 + 10 * 0.5 = 165.
                ReturnValue = CInt(FuelWeights50(3) + (FuelWeights100(3) - FuelWeights50(3)) * InterpolationFactor)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then

                ReturnValue = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelWeights50(3), FuelWeights100(3), FuelWeights50(4), FuelWeights100(4), InterpolationFactor))

            ElseIf FuelIndex = 2 Then
                ' FuelIndex 2 at DragIndex 75 gives 225 + 20 * 0.5 = 235.
                ReturnValue = CInt(FuelWeights50(4) + (FuelWeights100(4) - FuelWeights50(4)) * InterpolationFactor)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then

                ReturnValue = CInt(Interpolate(2, 0.5, FuelIndex, FuelWeights50(4), FuelWeights100(4), FuelWeights50(5), FuelWeights100(5), InterpolationFactor))

            ElseIf FuelIndex = 2.5 Then
                ' FuelIndex 2.5 at DragIndex 75 gives 280 + 30 * 0.5 = 295.
                ReturnValue = CInt(FuelWeights50(5) + (FuelWeights100(5) - FuelWeights50(5)) * InterpolationFactor)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then

                ReturnValue = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelWeights50(5), FuelWeights100(5), FuelWeights50(6), FuelWeights100(6), InterpolationFactor))

            ElseIf FuelIndex = 3 Then
                ' DragIndex 60 gives f = 0.2 and 340 + (380 - 340) * 0.2 = 348.
                ReturnValue = CInt(FuelWeights50(6) + (FuelWeights100(6) - FuelWeights50(6)) * InterpolationFactor)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then

                ReturnValue = CInt(Interpolate(3, 0.5, FuelIndex, FuelWeights50(6), FuelWeights100(6), FuelWeights50(7), FuelWeights100(7), InterpolationFactor))

            ElseIf FuelIndex = 3.5 Then
                ' FuelIndex 3.5 at DragIndex 75 gives 400 + 50 * 0.5 = 425.
                ReturnValue = CInt(FuelWeights50(7) + (FuelWeights100(7) - FuelWeights50(7)) * InterpolationFactor)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then

                ReturnValue = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelWeights50(7), FuelWeights100(7), FuelWeights50(8), FuelWeights100(8), InterpolationFactor))

            ElseIf FuelIndex = 4 Then
                ' DragIndex 75 gives 460 + (525 - 460) * 0.5 = 492.5, which rounds to the even
                ' 492.
                ReturnValue = CInt(FuelWeights50(8) + (FuelWeights100(8) - FuelWeights50(8)) * InterpolationFactor)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then

                ReturnValue = CInt(Interpolate(4, 0.5, FuelIndex, FuelWeights50(8), FuelWeights100(8), FuelWeights50(9), FuelWeights100(9), InterpolationFactor))

            ElseIf FuelIndex = 4.5 Then
                ' FuelIndex 4.5 at DragIndex 75 gives 520 + 80 * 0.5 = 560.
                ReturnValue = CInt(FuelWeights50(9) + (FuelWeights100(9) - FuelWeights50(9)) * InterpolationFactor)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then

                ReturnValue = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelWeights50(9), FuelWeights100(9), FuelWeights50(10), FuelWeights100(10), InterpolationFactor))

            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 at DragIndex 75 gives 580 + 100 * 0.5 = 630.
                ReturnValue = CInt(FuelWeights50(10) + (FuelWeights100(10) - FuelWeights50(10)) * InterpolationFactor)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then

                ReturnValue = CInt(Interpolate(5, 0.5, FuelIndex, FuelWeights50(10), FuelWeights100(10), FuelWeights50(11), FuelWeights100(11), InterpolationFactor))

            ElseIf FuelIndex = 5.5 Then
                ' FuelIndex 5.5 at DragIndex 75 gives 645 + 115 * 0.5 = 702.5, which rounds to the
                ' even 702.
                ReturnValue = CInt(FuelWeights50(11) + (FuelWeights100(11) - FuelWeights50(11)) * InterpolationFactor)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then

                ReturnValue = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelWeights50(11), FuelWeights100(11), FuelWeights50(12), FuelWeights100(12), InterpolationFactor))

            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 at DragIndex 75 gives 705 + 135 * 0.5 = 772.5, which rounds to the
                ' even 772.
                ReturnValue = CInt(FuelWeights50(12) + (FuelWeights100(12) - FuelWeights50(12)) * InterpolationFactor)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then

                ReturnValue = CInt(Interpolate(6, 0.5, FuelIndex, FuelWeights50(12), FuelWeights100(12), FuelWeights50(13), FuelWeights100(13), InterpolationFactor))

            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 75 gives 775 + 155 * 0.5 = 852.5, which rounds to the
                ' even 852.
                ReturnValue = CInt(FuelWeights50(13) + (FuelWeights100(13) - FuelWeights50(13)) * InterpolationFactor)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then

                ReturnValue = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelWeights50(13), FuelWeights100(13), FuelWeights50(14), FuelWeights100(14), InterpolationFactor))

            ElseIf FuelIndex = 7 Then
                ' FuelIndex 7 at DragIndex 75 gives 840 + 185 * 0.5 = 932.5, which rounds to the
                ' even 932.
                ReturnValue = CInt(FuelWeights50(14) + (FuelWeights100(14) - FuelWeights50(14)) * InterpolationFactor)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then

                ReturnValue = CInt(Interpolate(7, 0.5, FuelIndex, FuelWeights50(14), FuelWeights100(14), FuelWeights50(15), FuelWeights100(15), InterpolationFactor))

            ElseIf FuelIndex = 7.5 Then
                ' FuelIndex 7.5 at DragIndex 75 gives 905 + 215 * 0.5 = 1012.5, which rounds to
                ' the even 1012.
                ReturnValue = CInt(FuelWeights50(15) + (FuelWeights100(15) - FuelWeights50(15)) * InterpolationFactor)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then

                ReturnValue = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelWeights50(15), FuelWeights100(15), FuelWeights50(16), FuelWeights100(16), InterpolationFactor))

            ElseIf FuelIndex = 8 Then
                ' DragIndex 70 gives f = 0.4 and 975 + (1210 - 975) * 0.4 = 1069.
                ReturnValue = CInt(FuelWeights50(16) + (FuelWeights100(16) - FuelWeights50(16)) * InterpolationFactor)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ReturnValue = CInt(Interpolate(8, 0.5, FuelIndex, FuelWeights50(16), FuelWeights100(16), FuelWeights50(17), FuelWeights100(17), InterpolationFactor))

            ElseIf FuelIndex = 8.5 Then
                ' FuelIndex 8.5 at DragIndex 75 gives 1050 + 250 * 0.5 = 1175.
                ReturnValue = CInt(FuelWeights50(17) + (FuelWeights100(17) - FuelWeights50(17)) * InterpolationFactor)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ReturnValue = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelWeights50(17), FuelWeights100(17), FuelWeights50(18), FuelWeights100(18), InterpolationFactor))

            ElseIf FuelIndex = 9 Then
                ' FuelIndex 9 at DragIndex 75 gives 1140 + 260 * 0.5 = 1270.
                ReturnValue = CInt(FuelWeights50(18) + (FuelWeights100(18) - FuelWeights50(18)) * InterpolationFactor)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then

                ReturnValue = CInt(Interpolate(9, 0.5, FuelIndex, FuelWeights50(18), FuelWeights100(18), FuelWeights50(19), FuelWeights100(19), InterpolationFactor))

            ElseIf FuelIndex = 9.5 Then
                ' FuelIndex 9.5 at DragIndex 75 gives 1230 + 270 * 0.5 = 1365.
                ReturnValue = CInt(FuelWeights50(19) + (FuelWeights100(19) - FuelWeights50(19)) * InterpolationFactor)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then

                ReturnValue = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelWeights50(19), FuelWeights100(19), FuelWeights50(20), FuelWeights100(20), InterpolationFactor))

            ElseIf FuelIndex = 10 Then
                ' DragIndex 90 gives f = 0.8 and 1330 + (1625 - 1330) * 0.8 = 1566.
                ReturnValue = CInt(FuelWeights50(20) + (FuelWeights100(20) - FuelWeights50(20)) * InterpolationFactor)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then


                ReturnValue = CInt(Interpolate(10, 0.5, FuelIndex, FuelWeights50(20), FuelWeights100(20), FuelWeights50(21), FuelWeights100(21), InterpolationFactor))

            ElseIf FuelIndex = 10.5 Then
                ' FuelIndex 10.5 at DragIndex 75 gives 1430 + 320 * 0.5 = 1590.
                ReturnValue = CInt(FuelWeights50(21) + (FuelWeights100(21) - FuelWeights50(21)) * InterpolationFactor)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then

                ReturnValue = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelWeights50(21), FuelWeights100(21), FuelWeights50(22), FuelWeights100(22), InterpolationFactor))

            ElseIf FuelIndex = 11 Then
                ' DragIndex 75 gives 1550 + (1900 - 1550) * 0.5 = 1725.
                ReturnValue = CInt(FuelWeights50(22) + (FuelWeights100(22) - FuelWeights50(22)) * InterpolationFactor)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then

                ReturnValue = CInt(Interpolate(11, 0.5, FuelIndex, FuelWeights50(22), FuelWeights100(22), FuelWeights50(23), FuelWeights100(23), InterpolationFactor))

            ElseIf FuelIndex = 11.5 Then
                ' FuelIndex 11.5 at DragIndex 75 gives 1650 + 250 * 0.5 = 1775.
                ReturnValue = CInt(FuelWeights50(23) + (FuelWeights100(23) - FuelWeights50(23)) * InterpolationFactor)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then

                ReturnValue = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelWeights50(23), FuelWeights100(23), FuelWeights50(24), FuelWeights100(24), InterpolationFactor))

            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at DragIndex 75 gives 1750 + 150 * 0.5 = 1825.
                ReturnValue = CInt(FuelWeights50(24) + (FuelWeights100(24) - FuelWeights50(24)) * InterpolationFactor)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then

                ReturnValue = CInt(Interpolate(12, 0.5, FuelIndex, FuelWeights50(24), FuelWeights100(24), FuelWeights50(25), FuelWeights100(25), InterpolationFactor))

            ElseIf FuelIndex = 12.5 Then
                ' FuelIndex 12.5 at DragIndex 75 gives 1850 + 50 * 0.5 = 1875.
                ReturnValue = CInt(FuelWeights50(25) + (FuelWeights100(25) - FuelWeights50(25)) * InterpolationFactor)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then

                ' For FuelIndex 12.8 the values passed are 1850 and 1900 from row 25 and 1950 and
                ' 1900 from row 26. The column-100 side is flat, while the column-50 side still
                ' rises.
                ReturnValue = CInt(Interpolate(12.5, 0.5, FuelIndex, FuelWeights50(25), FuelWeights100(25), FuelWeights50(26), FuelWeights100(26), InterpolationFactor))

            ElseIf FuelIndex = 13 Then
                ' Column 100 lies below column 50 in row 26, so here the result drops as DragIndex
                ' rises. DragIndex 75 gives 1950 + (1900 - 1950) * 0.5 = 1925.
                ReturnValue = CInt(FuelWeights50(26) + (FuelWeights100(26) - FuelWeights50(26)) * InterpolationFactor)
            End If


        ElseIf DragIndex = 100 Then


            ' This is the exact column 100. Every FuelIndex from 11 to 13 returns 1900 through the
            ' flat tail.
            If FuelIndex = 0 Then
                ReturnValue = FuelWeights100(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ReturnValue = CInt(FuelWeights100(0) - (FuelWeights100(0) - FuelWeights100(1)) * InterpolationFactor)
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 returns 60 directly.
                ReturnValue = FuelWeights100(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 60 + 60 * 0.5 = 90.
                ReturnValue = CInt(FuelWeights100(1) - (FuelWeights100(1) - FuelWeights100(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights100(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 gives 120 + 50 * 0.5 = 145.
                ReturnValue = CInt(FuelWeights100(2) - (FuelWeights100(2) - FuelWeights100(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights100(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 170 + 75 * 0.5 = 207.5, which rounds to the even 208.
                ReturnValue = CInt(FuelWeights100(3) - (FuelWeights100(3) - FuelWeights100(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights100(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 gives 245 + 65 * 0.5 = 277.5, which rounds to the even 278.
                ReturnValue = CInt(FuelWeights100(4) - (FuelWeights100(4) - FuelWeights100(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights100(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 310 + 70 * 0.5 = 345.
                ReturnValue = CInt(FuelWeights100(5) - (FuelWeights100(5) - FuelWeights100(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ReturnValue = FuelWeights100(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 gives 380 + 70 * 0.5 = 415.
                ReturnValue = CInt(FuelWeights100(6) - (FuelWeights100(6) - FuelWeights100(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights100(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 450 + 75 * 0.5 = 487.5, which rounds to the even 488.
                ReturnValue = CInt(FuelWeights100(7) - (FuelWeights100(7) - FuelWeights100(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights100(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ' FuelIndex 4.25 gives 525 + 75 * 0.5 = 562.5, which rounds to the even 562.
                ReturnValue = CInt(FuelWeights100(8) - (FuelWeights100(8) - FuelWeights100(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights100(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 600 + 80 * 0.5 = 640.
                ReturnValue = CInt(FuelWeights100(9) - (FuelWeights100(9) - FuelWeights100(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights100(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 680 + 80 * 0.5 = 720.
                ReturnValue = CInt(FuelWeights100(10) - (FuelWeights100(10) - FuelWeights100(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights100(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ReturnValue = CInt(FuelWeights100(11) - (FuelWeights100(11) - FuelWeights100(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ReturnValue = FuelWeights100(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ' FuelIndex 6.25 gives 840 + 90 * 0.5 = 885.
                ReturnValue = CInt(FuelWeights100(12) - (FuelWeights100(12) - FuelWeights100(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = FuelWeights100(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 930 + 95 * 0.5 = 977.5, which rounds to the even 978.
                ReturnValue = CInt(FuelWeights100(13) - (FuelWeights100(13) - FuelWeights100(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights100(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.25 gives 1025 + 95 * 0.5 = 1072.5, which rounds to the even 1072.
                ReturnValue = CInt(FuelWeights100(14) - (FuelWeights100(14) - FuelWeights100(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights100(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1120 + 90 * 0.5 = 1165.
                ReturnValue = CInt(FuelWeights100(15) - (FuelWeights100(15) - FuelWeights100(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights100(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ' FuelIndex 8.25 gives 1210 + 90 * 0.5 = 1255.
                ReturnValue = CInt(FuelWeights100(16) - (FuelWeights100(16) - FuelWeights100(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = FuelWeights100(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1300 + 100 * 0.5 = 1350.
                ReturnValue = CInt(FuelWeights100(17) - (FuelWeights100(17) - FuelWeights100(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights100(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ReturnValue = CInt(FuelWeights100(18) - (FuelWeights100(18) - FuelWeights100(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights100(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 gives 1500 + 125 * 0.5 = 1562.5, which rounds to the even 1562.
                ReturnValue = CInt(FuelWeights100(19) - (FuelWeights100(19) - FuelWeights100(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ReturnValue = FuelWeights100(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ' FuelIndex 10.25 gives 1625 + 125 * 0.5 = 1687.5, which rounds to the even 1688.
                ReturnValue = CInt(FuelWeights100(20) - (FuelWeights100(20) - FuelWeights100(21)) * InterpolationFactor)

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights100(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.75 gives 1750 + 150 * 0.5 = 1825.
                ReturnValue = CInt(FuelWeights100(21) - (FuelWeights100(21) - FuelWeights100(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ' FuelIndex 11 returns 1900, the first row of the flat tail.
                ReturnValue = FuelWeights100(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ' Rows 22 and 23 are both 1900, so a - b is 0 and any FuelIndex in this interval
                ' gives 1900.
                ReturnValue = CInt(FuelWeights100(22) - (FuelWeights100(22) - FuelWeights100(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights100(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ' Rows 23 and 24 are both 1900, so this interval also returns 1900.
                ReturnValue = CInt(FuelWeights100(23) - (FuelWeights100(23) - FuelWeights100(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights100(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ReturnValue = CInt(FuelWeights100(24) - (FuelWeights100(24) - FuelWeights100(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = FuelWeights100(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ReturnValue = CInt(FuelWeights100(25) - (FuelWeights100(25) - FuelWeights100(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ReturnValue = FuelWeights100(26)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' DragIndex 120 gives (120 - 100) / 50 = 0.4.
            InterpolationFactor = (DragIndex - 100) / 50


            If FuelIndex = 0 Then
                ' Only DragIndex 101 to 149 reaches this branch, so the drag fraction runs from
                ' 0.02 to 0.98.
                ReturnValue = FuelWeights100(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.4 the values passed are 0 and 0 from row 0 and 60 and 62 from
                ' row 1.
                ReturnValue = CInt(Interpolate(0, 0.5, FuelIndex, FuelWeights100(0), FuelWeights150(0), FuelWeights100(1), FuelWeights150(1), InterpolationFactor))

            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 125 gives 60 + 2 * 0.5 = 61.
                ReturnValue = CInt(FuelWeights100(1) + (FuelWeights150(1) - FuelWeights100(1)) * InterpolationFactor)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then

                ReturnValue = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelWeights100(1), FuelWeights150(1), FuelWeights100(2), FuelWeights150(2), InterpolationFactor))

            ElseIf FuelIndex = 1 Then
                ' DragIndex 120 gives 120 + (130 - 120) * 0.4 = 124.
                ReturnValue = CInt(FuelWeights100(2) + (FuelWeights150(2) - FuelWeights100(2)) * InterpolationFactor)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then

                ReturnValue = CInt(Interpolate(1, 0.5, FuelIndex, FuelWeights100(2), FuelWeights150(2), FuelWeights100(3), FuelWeights150(3), InterpolationFactor))

            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 125 gives 170 + 25 * 0.5 = 182.5, which rounds to the
                ' even 182.
                ReturnValue = CInt(FuelWeights100(3) + (FuelWeights150(3) - FuelWeights100(3)) * InterpolationFactor)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then

                ReturnValue = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelWeights100(3), FuelWeights150(3), FuelWeights100(4), FuelWeights150(4), InterpolationFactor))

            ElseIf FuelIndex = 2 Then
                ' FuelIndex 2 at DragIndex 125 gives 245 + 5 * 0.5 = 247.5, which rounds to the
                ' even 248.
                ReturnValue = CInt(FuelWeights100(4) + (FuelWeights150(4) - FuelWeights100(4)) * InterpolationFactor)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then

                ReturnValue = CInt(Interpolate(2, 0.5, FuelIndex, FuelWeights100(4), FuelWeights150(4), FuelWeights100(5), FuelWeights150(5), InterpolationFactor))

            ElseIf FuelIndex = 2.5 Then
                ' FuelIndex 2.5 at DragIndex 125 gives 310 + 10 * 0.5 = 315.
                ReturnValue = CInt(FuelWeights100(5) + (FuelWeights150(5) - FuelWeights100(5)) * InterpolationFactor)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then

                ReturnValue = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelWeights100(5), FuelWeights150(5), FuelWeights100(6), FuelWeights150(6), InterpolationFactor))

            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 125 gives 380 + 20 * 0.5 = 390.
                ReturnValue = CInt(FuelWeights100(6) + (FuelWeights150(6) - FuelWeights100(6)) * InterpolationFactor)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then

                ReturnValue = CInt(Interpolate(3, 0.5, FuelIndex, FuelWeights100(6), FuelWeights150(6), FuelWeights100(7), FuelWeights150(7), InterpolationFactor))

            ElseIf FuelIndex = 3.5 Then
                ' FuelIndex 3.5 at DragIndex 125 gives 450 + 25 * 0.5 = 462.5, which rounds to the
                ' even 462.
                ReturnValue = CInt(FuelWeights100(7) + (FuelWeights150(7) - FuelWeights100(7)) * InterpolationFactor)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then

                ReturnValue = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelWeights100(7), FuelWeights150(7), FuelWeights100(8), FuelWeights150(8), InterpolationFactor))

            ElseIf FuelIndex = 4 Then
                ' FuelIndex 4 at DragIndex 125 gives 525 + 45 * 0.5 = 547.5, which rounds to the
                ' even 548.
                ReturnValue = CInt(FuelWeights100(8) + (FuelWeights150(8) - FuelWeights100(8)) * InterpolationFactor)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then

                ReturnValue = CInt(Interpolate(4, 0.5, FuelIndex, FuelWeights100(8), FuelWeights150(8), FuelWeights100(9), FuelWeights150(9), InterpolationFactor))

            ElseIf FuelIndex = 4.5 Then
                ' FuelIndex 4.5 at DragIndex 125 gives 600 + 60 * 0.5 = 630.
                ReturnValue = CInt(FuelWeights100(9) + (FuelWeights150(9) - FuelWeights100(9)) * InterpolationFactor)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then

                ReturnValue = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelWeights100(9), FuelWeights150(9), FuelWeights100(10), FuelWeights150(10), InterpolationFactor))

            ElseIf FuelIndex = 5 Then
                ' DragIndex 110 gives f = 0.2 and 680 + (755 - 680) * 0.2 = 695.
                ReturnValue = CInt(FuelWeights100(10) + (FuelWeights150(10) - FuelWeights100(10)) * InterpolationFactor)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then

                ReturnValue = CInt(Interpolate(5, 0.5, FuelIndex, FuelWeights100(10), FuelWeights150(10), FuelWeights100(11), FuelWeights150(11), InterpolationFactor))

            ElseIf FuelIndex = 5.5 Then
                ' FuelIndex 5.5 at DragIndex 125 gives 760 + 100 * 0.5 = 810.
                ReturnValue = CInt(FuelWeights100(11) + (FuelWeights150(11) - FuelWeights100(11)) * InterpolationFactor)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then

                ReturnValue = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelWeights100(11), FuelWeights150(11), FuelWeights100(12), FuelWeights150(12), InterpolationFactor))

            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 at DragIndex 125 gives 840 + 130 * 0.5 = 905.
                ReturnValue = CInt(FuelWeights100(12) + (FuelWeights150(12) - FuelWeights100(12)) * InterpolationFactor)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then

                ReturnValue = CInt(Interpolate(6, 0.5, FuelIndex, FuelWeights100(12), FuelWeights150(12), FuelWeights100(13), FuelWeights150(13), InterpolationFactor))

            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 125 gives 930 + 145 * 0.5 = 1002.5, which rounds to
                ' the even 1002.
                ReturnValue = CInt(FuelWeights100(13) + (FuelWeights150(13) - FuelWeights100(13)) * InterpolationFactor)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then

                ReturnValue = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelWeights100(13), FuelWeights150(13), FuelWeights100(14), FuelWeights150(14), InterpolationFactor))

            ElseIf FuelIndex = 7 Then
                ' FuelIndex 7 at DragIndex 125 gives 1025 + 170 * 0.5 = 1110.
                ReturnValue = CInt(FuelWeights100(14) + (FuelWeights150(14) - FuelWeights100(14)) * InterpolationFactor)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then

                ReturnValue = CInt(Interpolate(7, 0.5, FuelIndex, FuelWeights100(14), FuelWeights150(14), FuelWeights100(15), FuelWeights150(15), InterpolationFactor))

            ElseIf FuelIndex = 7.5 Then
                ' FuelIndex 7.5 at DragIndex 125 gives 1120 + 200 * 0.5 = 1220.
                ReturnValue = CInt(FuelWeights100(15) + (FuelWeights150(15) - FuelWeights100(15)) * InterpolationFactor)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then

                ReturnValue = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelWeights100(15), FuelWeights150(15), FuelWeights100(16), FuelWeights150(16), InterpolationFactor))

            ElseIf FuelIndex = 8 Then
                ' DragIndex 125 gives 1210 + (1430 - 1210) * 0.5 = 1320.
                ReturnValue = CInt(FuelWeights100(16) + (FuelWeights150(16) - FuelWeights100(16)) * InterpolationFactor)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ReturnValue = CInt(Interpolate(8, 0.5, FuelIndex, FuelWeights100(16), FuelWeights150(16), FuelWeights100(17), FuelWeights150(17), InterpolationFactor))

            ElseIf FuelIndex = 8.5 Then
                ' FuelIndex 8.5 at DragIndex 125 gives 1300 + 260 * 0.5 = 1430.
                ReturnValue = CInt(FuelWeights100(17) + (FuelWeights150(17) - FuelWeights100(17)) * InterpolationFactor)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ReturnValue = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelWeights100(17), FuelWeights150(17), FuelWeights100(18), FuelWeights150(18), InterpolationFactor))

            ElseIf FuelIndex = 9 Then
                ' FuelIndex 9 at DragIndex 125 gives 1400 + 290 * 0.5 = 1545.
                ReturnValue = CInt(FuelWeights100(18) + (FuelWeights150(18) - FuelWeights100(18)) * InterpolationFactor)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then

                ReturnValue = CInt(Interpolate(9, 0.5, FuelIndex, FuelWeights100(18), FuelWeights150(18), FuelWeights100(19), FuelWeights150(19), InterpolationFactor))

            ElseIf FuelIndex = 9.5 Then
                ' FuelIndex 9.5 at DragIndex 125 gives 1500 + 340 * 0.5 = 1670.
                ReturnValue = CInt(FuelWeights100(19) + (FuelWeights150(19) - FuelWeights100(19)) * InterpolationFactor)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then

                ReturnValue = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelWeights100(19), FuelWeights150(19), FuelWeights100(20), FuelWeights150(20), InterpolationFactor))

            ElseIf FuelIndex = 10 Then
                ' DragIndex 125 gives 1625 + (1990 - 1625) * 0.5 = 1807.5, which rounds to the
                ' even 1808.
                ReturnValue = CInt(FuelWeights100(20) + (FuelWeights150(20) - FuelWeights100(20)) * InterpolationFactor)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then


                ReturnValue = CInt(Interpolate(10, 0.5, FuelIndex, FuelWeights100(20), FuelWeights150(20), FuelWeights100(21), FuelWeights150(21), InterpolationFactor))

            ElseIf FuelIndex = 10.5 Then
                ' FuelIndex 10.5 at DragIndex 125 gives 1750 + 240 * 0.5 = 1870.
                ReturnValue = CInt(FuelWeights100(21) + (FuelWeights150(21) - FuelWeights100(21)) * InterpolationFactor)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then

                ReturnValue = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelWeights100(21), FuelWeights150(21), FuelWeights100(22), FuelWeights150(22), InterpolationFactor))

            ElseIf FuelIndex = 11 Then
                ' FuelIndex 11 at DragIndex 125 gives 1900 + 90 * 0.5 = 1945. Rows 22 to 26 repeat
                ' in both columns, so every breakpoint from 11 to 13 gives 1945 at that DragIndex.
                ReturnValue = CInt(FuelWeights100(22) + (FuelWeights150(22) - FuelWeights100(22)) * InterpolationFactor)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then

                ' From here on, the values passed for the lower row and for the upper row are the
                ' same, 1900 and 1990 each time.
                ReturnValue = CInt(Interpolate(11, 0.5, FuelIndex, FuelWeights100(22), FuelWeights150(22), FuelWeights100(23), FuelWeights150(23), InterpolationFactor))

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = CInt(FuelWeights100(23) + (FuelWeights150(23) - FuelWeights100(23)) * InterpolationFactor)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then

                ReturnValue = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelWeights100(23), FuelWeights150(23), FuelWeights100(24), FuelWeights150(24), InterpolationFactor))

            ElseIf FuelIndex = 12 Then
                ReturnValue = CInt(FuelWeights100(24) + (FuelWeights150(24) - FuelWeights100(24)) * InterpolationFactor)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then

                ReturnValue = CInt(Interpolate(12, 0.5, FuelIndex, FuelWeights100(24), FuelWeights150(24), FuelWeights100(25), FuelWeights150(25), InterpolationFactor))

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = CInt(FuelWeights100(25) + (FuelWeights150(25) - FuelWeights100(25)) * InterpolationFactor)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then

                ReturnValue = CInt(Interpolate(12.5, 0.5, FuelIndex, FuelWeights100(25), FuelWeights150(25), FuelWeights100(26), FuelWeights150(26), InterpolationFactor))

            ElseIf FuelIndex = 13 Then
                ' DragIndex 125 gives 1900 + (1990 - 1900) * 0.5 = 1945.
                ReturnValue = CInt(FuelWeights100(26) + (FuelWeights150(26) - FuelWeights100(26)) * InterpolationFactor)
            End If

        ElseIf DragIndex = 150 Then


            ' This is the exact column 150. From FuelIndex 10 up it returns 1990.
            If FuelIndex = 0 Then
                ReturnValue = FuelWeights150(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ReturnValue = CInt(FuelWeights150(0) - (FuelWeights150(0) - FuelWeights150(1)) * InterpolationFactor)
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 returns 62 directly.
                ReturnValue = FuelWeights150(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 62 + (130 - 62) * 0.5 = 96.
                ReturnValue = CInt(FuelWeights150(1) - (FuelWeights150(1) - FuelWeights150(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights150(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 gives 130 + 65 * 0.5 = 162.5, which rounds to the even 162.
                ReturnValue = CInt(FuelWeights150(2) - (FuelWeights150(2) - FuelWeights150(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights150(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 195 + 55 * 0.5 = 222.5, which rounds to the even 222.
                ReturnValue = CInt(FuelWeights150(3) - (FuelWeights150(3) - FuelWeights150(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights150(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 gives 250 + 70 * 0.5 = 285.
                ReturnValue = CInt(FuelWeights150(4) - (FuelWeights150(4) - FuelWeights150(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights150(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 320 + 80 * 0.5 = 360.
                ReturnValue = CInt(FuelWeights150(5) - (FuelWeights150(5) - FuelWeights150(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ReturnValue = FuelWeights150(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 gives 400 + 75 * 0.5 = 437.5, which rounds to the even 438.
                ReturnValue = CInt(FuelWeights150(6) - (FuelWeights150(6) - FuelWeights150(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights150(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 475 + 95 * 0.5 = 522.5, which rounds to the even 522.
                ReturnValue = CInt(FuelWeights150(7) - (FuelWeights150(7) - FuelWeights150(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights150(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ' FuelIndex 4.25 gives 570 + 90 * 0.5 = 615.
                ReturnValue = CInt(FuelWeights150(8) - (FuelWeights150(8) - FuelWeights150(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights150(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 660 + 95 * 0.5 = 707.5, which rounds to the even 708.
                ReturnValue = CInt(FuelWeights150(9) - (FuelWeights150(9) - FuelWeights150(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights150(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 755 + 105 * 0.5 = 807.5, which rounds to the even 808.
                ReturnValue = CInt(FuelWeights150(10) - (FuelWeights150(10) - FuelWeights150(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights150(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 860 + 110 * 0.5 = 915.
                ReturnValue = CInt(FuelWeights150(11) - (FuelWeights150(11) - FuelWeights150(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ReturnValue = FuelWeights150(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ' FuelIndex 6.25 gives 970 + 105 * 0.5 = 1022.5, which rounds to the even 1022.
                ReturnValue = CInt(FuelWeights150(12) - (FuelWeights150(12) - FuelWeights150(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = FuelWeights150(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1075 + 120 * 0.5 = 1135.
                ReturnValue = CInt(FuelWeights150(13) - (FuelWeights150(13) - FuelWeights150(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights150(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.25 gives 1195 + 125 * 0.5 = 1257.5, which rounds to the even 1258.
                ReturnValue = CInt(FuelWeights150(14) - (FuelWeights150(14) - FuelWeights150(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights150(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1320 + 110 * 0.5 = 1375.
                ReturnValue = CInt(FuelWeights150(15) - (FuelWeights150(15) - FuelWeights150(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights150(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ' FuelIndex 8.25 gives 1430 + 130 * 0.5 = 1495.
                ReturnValue = CInt(FuelWeights150(16) - (FuelWeights150(16) - FuelWeights150(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = FuelWeights150(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1560 + 130 * 0.5 = 1625.
                ReturnValue = CInt(FuelWeights150(17) - (FuelWeights150(17) - FuelWeights150(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights150(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ' FuelIndex 9.25 gives 1690 + 150 * 0.5 = 1765.
                ReturnValue = CInt(FuelWeights150(18) - (FuelWeights150(18) - FuelWeights150(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights150(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 gives 1840 + 150 * 0.5 = 1915.
                ReturnValue = CInt(FuelWeights150(19) - (FuelWeights150(19) - FuelWeights150(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ' FuelIndex 10 returns 1990 here. DragIndex 151 already blends towards column 200
                ' and gives 1990 - 30 * 0.02 = 1989.4, which rounds to 1989.
                ReturnValue = FuelWeights150(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ' Rows 20 and 21 are both 1990, so this interval and every later one return 1990.
                ReturnValue = CInt(FuelWeights150(20) - (FuelWeights150(20) - FuelWeights150(21)) * InterpolationFactor)

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights150(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ReturnValue = CInt(FuelWeights150(21) - (FuelWeights150(21) - FuelWeights150(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ReturnValue = FuelWeights150(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ReturnValue = CInt(FuelWeights150(22) - (FuelWeights150(22) - FuelWeights150(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights150(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ReturnValue = CInt(FuelWeights150(23) - (FuelWeights150(23) - FuelWeights150(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights150(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ReturnValue = CInt(FuelWeights150(24) - (FuelWeights150(24) - FuelWeights150(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = FuelWeights150(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ReturnValue = CInt(FuelWeights150(25) - (FuelWeights150(25) - FuelWeights150(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ReturnValue = FuelWeights150(26)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' DragIndex 175 gives (175 - 150) / 50 = 0.5.
            InterpolationFactor = (DragIndex - 150) / 50


            If FuelIndex = 0 Then
                ' Only DragIndex 151 to 199 reaches this branch, so the drag fraction runs from
                ' 0.02 to 0.98.
                ReturnValue = FuelWeights150(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.1 the values passed are 0 and 0 from row 0 and 62 and 67 from
                ' row 1.
                ReturnValue = CInt(Interpolate(0, 0.5, FuelIndex, FuelWeights150(0), FuelWeights200(0), FuelWeights150(1), FuelWeights200(1), InterpolationFactor))

            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 175 gives 62 + 5 * 0.5 = 64.5, which rounds to the
                ' even 64.
                ReturnValue = CInt(FuelWeights150(1) + (FuelWeights200(1) - FuelWeights150(1)) * InterpolationFactor)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then

                ReturnValue = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelWeights150(1), FuelWeights200(1), FuelWeights150(2), FuelWeights200(2), InterpolationFactor))

            ElseIf FuelIndex = 1 Then
                ' FuelIndex 1 at DragIndex 175 gives 130 + 10 * 0.5 = 135.
                ReturnValue = CInt(FuelWeights150(2) + (FuelWeights200(2) - FuelWeights150(2)) * InterpolationFactor)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then

                ReturnValue = CInt(Interpolate(1, 0.5, FuelIndex, FuelWeights150(2), FuelWeights200(2), FuelWeights150(3), FuelWeights200(3), InterpolationFactor))

            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 175 gives 195 + 5 * 0.5 = 197.5, which rounds to the
                ' even 198.
                ReturnValue = CInt(FuelWeights150(3) + (FuelWeights200(3) - FuelWeights150(3)) * InterpolationFactor)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then

                ReturnValue = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelWeights150(3), FuelWeights200(3), FuelWeights150(4), FuelWeights200(4), InterpolationFactor))

            ElseIf FuelIndex = 2 Then
                ' DragIndex 175 gives 250 + (275 - 250) * 0.5 = 262.5, which rounds to the even
                ' 262.
                ReturnValue = CInt(FuelWeights150(4) + (FuelWeights200(4) - FuelWeights150(4)) * InterpolationFactor)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then

                ReturnValue = CInt(Interpolate(2, 0.5, FuelIndex, FuelWeights150(4), FuelWeights200(4), FuelWeights150(5), FuelWeights200(5), InterpolationFactor))

            ElseIf FuelIndex = 2.5 Then
                ' FuelIndex 2.5 at DragIndex 175 gives 320 + 30 * 0.5 = 335.
                ReturnValue = CInt(FuelWeights150(5) + (FuelWeights200(5) - FuelWeights150(5)) * InterpolationFactor)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then

                ReturnValue = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelWeights150(5), FuelWeights200(5), FuelWeights150(6), FuelWeights200(6), InterpolationFactor))

            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 175 gives 400 + 30 * 0.5 = 415.
                ReturnValue = CInt(FuelWeights150(6) + (FuelWeights200(6) - FuelWeights150(6)) * InterpolationFactor)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then

                ReturnValue = CInt(Interpolate(3, 0.5, FuelIndex, FuelWeights150(6), FuelWeights200(6), FuelWeights150(7), FuelWeights200(7), InterpolationFactor))

            ElseIf FuelIndex = 3.5 Then
                ' FuelIndex 3.5 at DragIndex 175 gives 475 + 35 * 0.5 = 492.5, which rounds to the
                ' even 492.
                ReturnValue = CInt(FuelWeights150(7) + (FuelWeights200(7) - FuelWeights150(7)) * InterpolationFactor)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then

                ReturnValue = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelWeights150(7), FuelWeights200(7), FuelWeights150(8), FuelWeights200(8), InterpolationFactor))

            ElseIf FuelIndex = 4 Then
                ' DragIndex 175 gives 570 + (605 - 570) * 0.5 = 587.5, which rounds to the even
                ' 588.
                ReturnValue = CInt(FuelWeights150(8) + (FuelWeights200(8) - FuelWeights150(8)) * InterpolationFactor)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then

                ReturnValue = CInt(Interpolate(4, 0.5, FuelIndex, FuelWeights150(8), FuelWeights200(8), FuelWeights150(9), FuelWeights200(9), InterpolationFactor))

            ElseIf FuelIndex = 4.5 Then
                ' FuelIndex 4.5 at DragIndex 175 gives 660 + 70 * 0.5 = 695.
                ReturnValue = CInt(FuelWeights150(9) + (FuelWeights200(9) - FuelWeights150(9)) * InterpolationFactor)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then

                ReturnValue = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelWeights150(9), FuelWeights200(9), FuelWeights150(10), FuelWeights200(10), InterpolationFactor))

            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 at DragIndex 175 gives 755 + 125 * 0.5 = 817.5, which rounds to the
                ' even 818.
                ReturnValue = CInt(FuelWeights150(10) + (FuelWeights200(10) - FuelWeights150(10)) * InterpolationFactor)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then

                ReturnValue = CInt(Interpolate(5, 0.5, FuelIndex, FuelWeights150(10), FuelWeights200(10), FuelWeights150(11), FuelWeights200(11), InterpolationFactor))

            ElseIf FuelIndex = 5.5 Then
                ' FuelIndex 5.5 at DragIndex 175 gives 860 + 180 * 0.5 = 950.
                ReturnValue = CInt(FuelWeights150(11) + (FuelWeights200(11) - FuelWeights150(11)) * InterpolationFactor)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then

                ReturnValue = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelWeights150(11), FuelWeights200(11), FuelWeights150(12), FuelWeights200(12), InterpolationFactor))

            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 at DragIndex 175 gives 970 + 220 * 0.5 = 1080.
                ReturnValue = CInt(FuelWeights150(12) + (FuelWeights200(12) - FuelWeights150(12)) * InterpolationFactor)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then

                ReturnValue = CInt(Interpolate(6, 0.5, FuelIndex, FuelWeights150(12), FuelWeights200(12), FuelWeights150(13), FuelWeights200(13), InterpolationFactor))

            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 175 gives 1075 + 275 * 0.5 = 1212.5, which rounds to
                ' the even 1212.
                ReturnValue = CInt(FuelWeights150(13) + (FuelWeights200(13) - FuelWeights150(13)) * InterpolationFactor)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then

                ReturnValue = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelWeights150(13), FuelWeights200(13), FuelWeights150(14), FuelWeights200(14), InterpolationFactor))

            ElseIf FuelIndex = 7 Then
                ' FuelIndex 7 at DragIndex 175 gives 1195 + 305 * 0.5 = 1347.5, which rounds to
                ' the even 1348.
                ReturnValue = CInt(FuelWeights150(14) + (FuelWeights200(14) - FuelWeights150(14)) * InterpolationFactor)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then

                ReturnValue = CInt(Interpolate(7, 0.5, FuelIndex, FuelWeights150(14), FuelWeights200(14), FuelWeights150(15), FuelWeights200(15), InterpolationFactor))

            ElseIf FuelIndex = 7.5 Then
                ' FuelIndex 7.5 at DragIndex 175 gives 1320 + 340 * 0.5 = 1490.
                ReturnValue = CInt(FuelWeights150(15) + (FuelWeights200(15) - FuelWeights150(15)) * InterpolationFactor)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then

                ReturnValue = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelWeights150(15), FuelWeights200(15), FuelWeights150(16), FuelWeights200(16), InterpolationFactor))

            ElseIf FuelIndex = 8 Then
                ' DragIndex 160 gives f = 0.2 and 1430 + (1820 - 1430) * 0.2 = 1508.
                ReturnValue = CInt(FuelWeights150(16) + (FuelWeights200(16) - FuelWeights150(16)) * InterpolationFactor)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ReturnValue = CInt(Interpolate(8, 0.5, FuelIndex, FuelWeights150(16), FuelWeights200(16), FuelWeights150(17), FuelWeights200(17), InterpolationFactor))

            ElseIf FuelIndex = 8.5 Then
                ' FuelIndex 8.5 at DragIndex 175 gives 1560 + 400 * 0.5 = 1760.
                ReturnValue = CInt(FuelWeights150(17) + (FuelWeights200(17) - FuelWeights150(17)) * InterpolationFactor)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ReturnValue = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelWeights150(17), FuelWeights200(17), FuelWeights150(18), FuelWeights200(18), InterpolationFactor))

            ElseIf FuelIndex = 9 Then
                ' FuelIndex 9 at DragIndex 175 gives 1690 + 270 * 0.5 = 1825.
                ReturnValue = CInt(FuelWeights150(18) + (FuelWeights200(18) - FuelWeights150(18)) * InterpolationFactor)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then

                ReturnValue = CInt(Interpolate(9, 0.5, FuelIndex, FuelWeights150(18), FuelWeights200(18), FuelWeights150(19), FuelWeights200(19), InterpolationFactor))

            ElseIf FuelIndex = 9.5 Then
                ' FuelIndex 9.5 at DragIndex 175 gives 1840 + 120 * 0.5 = 1900.
                ReturnValue = CInt(FuelWeights150(19) + (FuelWeights200(19) - FuelWeights150(19)) * InterpolationFactor)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then

                ReturnValue = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelWeights150(19), FuelWeights200(19), FuelWeights150(20), FuelWeights200(20), InterpolationFactor))

            ElseIf FuelIndex = 10 Then
                ' DragIndex 190 gives f = 0.8 and 1990 + (1960 - 1990) * 0.8 = 1966, falling as
                ' drag rises.
                ReturnValue = CInt(FuelWeights150(20) + (FuelWeights200(20) - FuelWeights150(20)) * InterpolationFactor)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then


                ' For FuelIndex 10.2 the values passed are 1990 and 1960 in both row 20 and row
                ' 21.
                ReturnValue = CInt(Interpolate(10, 0.5, FuelIndex, FuelWeights150(20), FuelWeights200(20), FuelWeights150(21), FuelWeights200(21), InterpolationFactor))

            ElseIf FuelIndex = 10.5 Then
                ' FuelIndex 10.5 at DragIndex 175 gives 1990 - 30 * 0.5 = 1975. Rows 20 to 26
                ' repeat in both columns, so every breakpoint from 10 to 13 gives 1975 there.
                ReturnValue = CInt(FuelWeights150(21) + (FuelWeights200(21) - FuelWeights150(21)) * InterpolationFactor)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then

                ReturnValue = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelWeights150(21), FuelWeights200(21), FuelWeights150(22), FuelWeights200(22), InterpolationFactor))

            ElseIf FuelIndex = 11 Then
                ReturnValue = CInt(FuelWeights150(22) + (FuelWeights200(22) - FuelWeights150(22)) * InterpolationFactor)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then

                ReturnValue = CInt(Interpolate(11, 0.5, FuelIndex, FuelWeights150(22), FuelWeights200(22), FuelWeights150(23), FuelWeights200(23), InterpolationFactor))

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = CInt(FuelWeights150(23) + (FuelWeights200(23) - FuelWeights150(23)) * InterpolationFactor)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then

                ReturnValue = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelWeights150(23), FuelWeights200(23), FuelWeights150(24), FuelWeights200(24), InterpolationFactor))

            ElseIf FuelIndex = 12 Then
                ReturnValue = CInt(FuelWeights150(24) + (FuelWeights200(24) - FuelWeights150(24)) * InterpolationFactor)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then

                ReturnValue = CInt(Interpolate(12, 0.5, FuelIndex, FuelWeights150(24), FuelWeights200(24), FuelWeights150(25), FuelWeights200(25), InterpolationFactor))

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = CInt(FuelWeights150(25) + (FuelWeights200(25) - FuelWeights150(25)) * InterpolationFactor)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then

                ReturnValue = CInt(Interpolate(12.5, 0.5, FuelIndex, FuelWeights150(25), FuelWeights200(25), FuelWeights150(26), FuelWeights200(26), InterpolationFactor))

            ElseIf FuelIndex = 13 Then
                ' DragIndex 175 gives 1990 + (1960 - 1990) * 0.5 = 1975.
                ReturnValue = CInt(FuelWeights150(26) + (FuelWeights200(26) - FuelWeights150(26)) * InterpolationFactor)
            End If

        ElseIf DragIndex = 200 Then


            ' This is the exact column 200. From FuelIndex 8.5 up it returns 1960.
            If FuelIndex = 0 Then
                ReturnValue = FuelWeights200(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ReturnValue = CInt(FuelWeights200(0) - (FuelWeights200(0) - FuelWeights200(1)) * InterpolationFactor)
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 returns 67 directly.
                ReturnValue = FuelWeights200(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 67 + 73 * 0.5 = 103.5, which rounds to the even 104.
                ReturnValue = CInt(FuelWeights200(1) - (FuelWeights200(1) - FuelWeights200(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights200(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 gives 140 + 60 * 0.5 = 170.
                ReturnValue = CInt(FuelWeights200(2) - (FuelWeights200(2) - FuelWeights200(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights200(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 200 + 75 * 0.5 = 237.5, which rounds to the even 238.
                ReturnValue = CInt(FuelWeights200(3) - (FuelWeights200(3) - FuelWeights200(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights200(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 gives 275 + 75 * 0.5 = 312.5, which rounds to the even 312.
                ReturnValue = CInt(FuelWeights200(4) - (FuelWeights200(4) - FuelWeights200(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights200(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 350 + 80 * 0.5 = 390.
                ReturnValue = CInt(FuelWeights200(5) - (FuelWeights200(5) - FuelWeights200(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ReturnValue = FuelWeights200(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 gives 430 + 80 * 0.5 = 470.
                ReturnValue = CInt(FuelWeights200(6) - (FuelWeights200(6) - FuelWeights200(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights200(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 510 + 95 * 0.5 = 557.5, which rounds to the even 558.
                ReturnValue = CInt(FuelWeights200(7) - (FuelWeights200(7) - FuelWeights200(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights200(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ' FuelIndex 4.25 gives 605 + 125 * 0.5 = 667.5, which rounds to the even 668.
                ReturnValue = CInt(FuelWeights200(8) - (FuelWeights200(8) - FuelWeights200(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights200(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 730 + 150 * 0.5 = 805.
                ReturnValue = CInt(FuelWeights200(9) - (FuelWeights200(9) - FuelWeights200(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights200(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 880 + 160 * 0.5 = 960.
                ReturnValue = CInt(FuelWeights200(10) - (FuelWeights200(10) - FuelWeights200(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights200(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 1040 + 150 * 0.5 = 1115.
                ReturnValue = CInt(FuelWeights200(11) - (FuelWeights200(11) - FuelWeights200(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ReturnValue = FuelWeights200(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ' FuelIndex 6.25 gives 1190 + 160 * 0.5 = 1270.
                ReturnValue = CInt(FuelWeights200(12) - (FuelWeights200(12) - FuelWeights200(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = FuelWeights200(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 gives 1350 + 150 * 0.5 = 1425.
                ReturnValue = CInt(FuelWeights200(13) - (FuelWeights200(13) - FuelWeights200(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights200(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.25 gives 1500 + 160 * 0.5 = 1580.
                ReturnValue = CInt(FuelWeights200(14) - (FuelWeights200(14) - FuelWeights200(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights200(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1660 + 160 * 0.5 = 1740.
                ReturnValue = CInt(FuelWeights200(15) - (FuelWeights200(15) - FuelWeights200(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights200(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ' FuelIndex 8.25 gives 1820 + 140 * 0.5 = 1890.
                ReturnValue = CInt(FuelWeights200(16) - (FuelWeights200(16) - FuelWeights200(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ' FuelIndex 8.5 returns 1960, the first row of the tail.
                ReturnValue = FuelWeights200(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ' Rows 17 and 18 are both 1960, so this interval returns 1960.
                ReturnValue = CInt(FuelWeights200(17) - (FuelWeights200(17) - FuelWeights200(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights200(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ReturnValue = CInt(FuelWeights200(18) - (FuelWeights200(18) - FuelWeights200(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights200(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ReturnValue = CInt(FuelWeights200(19) - (FuelWeights200(19) - FuelWeights200(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ReturnValue = FuelWeights200(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ReturnValue = CInt(FuelWeights200(20) - (FuelWeights200(20) - FuelWeights200(21)) * InterpolationFactor)

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights200(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ReturnValue = CInt(FuelWeights200(21) - (FuelWeights200(21) - FuelWeights200(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ReturnValue = FuelWeights200(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ReturnValue = CInt(FuelWeights200(22) - (FuelWeights200(22) - FuelWeights200(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights200(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ReturnValue = CInt(FuelWeights200(23) - (FuelWeights200(23) - FuelWeights200(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights200(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ReturnValue = CInt(FuelWeights200(24) - (FuelWeights200(24) - FuelWeights200(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = FuelWeights200(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ReturnValue = CInt(FuelWeights200(25) - (FuelWeights200(25) - FuelWeights200(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ReturnValue = FuelWeights200(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' Columns 200 and 300 are 100 apart, so the divisor here is 100, and DragIndex 250
            ' gives 0.5. A divisor of 50 would give factors up to 1.98 and carry the blend beyond
            ' the FuelWeights300 values.
            InterpolationFactor = (DragIndex - 200) / 100


            If FuelIndex = 0 Then
                ' Only DragIndex 201 to 299 reaches this branch, so the drag fraction runs from
                ' 0.01 to 0.99.
                ReturnValue = FuelWeights200(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.2 the values passed are 0 and 0 from row 0 and 67 and 70 from
                ' row 1.
                ReturnValue = CInt(Interpolate(0, 0.5, FuelIndex, FuelWeights200(0), FuelWeights300(0), FuelWeights200(1), FuelWeights300(1), InterpolationFactor))

            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 250 gives 67 + 3 * 0.5 = 68.5, which rounds to the
                ' even 68.
                ReturnValue = CInt(FuelWeights200(1) + (FuelWeights300(1) - FuelWeights200(1)) * InterpolationFactor)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then

                ReturnValue = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelWeights200(1), FuelWeights300(1), FuelWeights200(2), FuelWeights300(2), InterpolationFactor))

            ElseIf FuelIndex = 1 Then
                ' DragIndex 250 gives 140 + (150 - 140) * 0.5 = 145.
                ReturnValue = CInt(FuelWeights200(2) + (FuelWeights300(2) - FuelWeights200(2)) * InterpolationFactor)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then

                ReturnValue = CInt(Interpolate(1, 0.5, FuelIndex, FuelWeights200(2), FuelWeights300(2), FuelWeights200(3), FuelWeights300(3), InterpolationFactor))

            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 250 gives 200 + 15 * 0.5 = 207.5, which rounds to the
                ' even 208.
                ReturnValue = CInt(FuelWeights200(3) + (FuelWeights300(3) - FuelWeights200(3)) * InterpolationFactor)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then

                ReturnValue = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelWeights200(3), FuelWeights300(3), FuelWeights200(4), FuelWeights300(4), InterpolationFactor))

            ElseIf FuelIndex = 2 Then
                ' FuelIndex 2 at DragIndex 250 gives 275 + 20 * 0.5 = 285.
                ReturnValue = CInt(FuelWeights200(4) + (FuelWeights300(4) - FuelWeights200(4)) * InterpolationFactor)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then

                ReturnValue = CInt(Interpolate(2, 0.5, FuelIndex, FuelWeights200(4), FuelWeights300(4), FuelWeights200(5), FuelWeights300(5), InterpolationFactor))

            ElseIf FuelIndex = 2.5 Then
                ' FuelIndex 2.5 at DragIndex 250 gives 350 + 25 * 0.5 = 362.5, which rounds to the
                ' even 362.
                ReturnValue = CInt(FuelWeights200(5) + (FuelWeights300(5) - FuelWeights200(5)) * InterpolationFactor)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then

                ReturnValue = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelWeights200(5), FuelWeights300(5), FuelWeights200(6), FuelWeights300(6), InterpolationFactor))

            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 250 gives 430 + 45 * 0.5 = 452.5, which rounds to the
                ' even 452.
                ReturnValue = CInt(FuelWeights200(6) + (FuelWeights300(6) - FuelWeights200(6)) * InterpolationFactor)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then

                ReturnValue = CInt(Interpolate(3, 0.5, FuelIndex, FuelWeights200(6), FuelWeights300(6), FuelWeights200(7), FuelWeights300(7), InterpolationFactor))

            ElseIf FuelIndex = 3.5 Then
                ' FuelIndex 3.5 at DragIndex 250 gives 510 + 70 * 0.5 = 545.
                ReturnValue = CInt(FuelWeights200(7) + (FuelWeights300(7) - FuelWeights200(7)) * InterpolationFactor)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then

                ReturnValue = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelWeights200(7), FuelWeights300(7), FuelWeights200(8), FuelWeights300(8), InterpolationFactor))

            ElseIf FuelIndex = 4 Then
                ' DragIndex 250 gives 605 + (720 - 605) * 0.5 = 662.5, which rounds to the even
                ' 662.
                ReturnValue = CInt(FuelWeights200(8) + (FuelWeights300(8) - FuelWeights200(8)) * InterpolationFactor)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then

                ReturnValue = CInt(Interpolate(4, 0.5, FuelIndex, FuelWeights200(8), FuelWeights300(8), FuelWeights200(9), FuelWeights300(9), InterpolationFactor))

            ElseIf FuelIndex = 4.5 Then
                ' FuelIndex 4.5 at DragIndex 250 gives 730 + 120 * 0.5 = 790.
                ReturnValue = CInt(FuelWeights200(9) + (FuelWeights300(9) - FuelWeights200(9)) * InterpolationFactor)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then

                ReturnValue = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelWeights200(9), FuelWeights300(9), FuelWeights200(10), FuelWeights300(10), InterpolationFactor))

            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 at DragIndex 250 gives 880 + 145 * 0.5 = 952.5, which rounds to the
                ' even 952.
                ReturnValue = CInt(FuelWeights200(10) + (FuelWeights300(10) - FuelWeights200(10)) * InterpolationFactor)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then

                ReturnValue = CInt(Interpolate(5, 0.5, FuelIndex, FuelWeights200(10), FuelWeights300(10), FuelWeights200(11), FuelWeights300(11), InterpolationFactor))

            ElseIf FuelIndex = 5.5 Then
                ' FuelIndex 5.5 at DragIndex 250 gives 1040 + 210 * 0.5 = 1145.
                ReturnValue = CInt(FuelWeights200(11) + (FuelWeights300(11) - FuelWeights200(11)) * InterpolationFactor)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then

                ReturnValue = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelWeights200(11), FuelWeights300(11), FuelWeights200(12), FuelWeights300(12), InterpolationFactor))

            ElseIf FuelIndex = 6 Then
                ' DragIndex 230 gives f = 0.3 and 1190 + (1470 - 1190) * 0.3 = 1274. The floating
                ' product lies a hair under 84, and CInt still gives 1274.
                ReturnValue = CInt(FuelWeights200(12) + (FuelWeights300(12) - FuelWeights200(12)) * InterpolationFactor)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then

                ReturnValue = CInt(Interpolate(6, 0.5, FuelIndex, FuelWeights200(12), FuelWeights300(12), FuelWeights200(13), FuelWeights300(13), InterpolationFactor))

            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 250 gives 1350 + 370 * 0.5 = 1535.
                ReturnValue = CInt(FuelWeights200(13) + (FuelWeights300(13) - FuelWeights200(13)) * InterpolationFactor)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then

                ReturnValue = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelWeights200(13), FuelWeights300(13), FuelWeights200(14), FuelWeights300(14), InterpolationFactor))

            ElseIf FuelIndex = 7 Then
                ' FuelIndex 7 at DragIndex 250 gives 1500 + 220 * 0.5 = 1610.
                ReturnValue = CInt(FuelWeights200(14) + (FuelWeights300(14) - FuelWeights200(14)) * InterpolationFactor)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then

                ReturnValue = CInt(Interpolate(7, 0.5, FuelIndex, FuelWeights200(14), FuelWeights300(14), FuelWeights200(15), FuelWeights300(15), InterpolationFactor))

            ElseIf FuelIndex = 7.5 Then
                ' FuelIndex 7.5 at DragIndex 250 gives 1660 + 60 * 0.5 = 1690.
                ReturnValue = CInt(FuelWeights200(15) + (FuelWeights300(15) - FuelWeights200(15)) * InterpolationFactor)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then

                ReturnValue = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelWeights200(15), FuelWeights300(15), FuelWeights200(16), FuelWeights300(16), InterpolationFactor))

            ElseIf FuelIndex = 8 Then
                ' Column 300 already lies below column 200 in this row. DragIndex 250 gives 1820 +
                ' (1720 - 1820) * 0.5 = 1770.
                ReturnValue = CInt(FuelWeights200(16) + (FuelWeights300(16) - FuelWeights200(16)) * InterpolationFactor)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ' For FuelIndex 8.2 the values passed are 1820 and 1720 from row 16 and 1960 and
                ' 1720 from row 17. The column-300 side no longer changes.
                ReturnValue = CInt(Interpolate(8, 0.5, FuelIndex, FuelWeights200(16), FuelWeights300(16), FuelWeights200(17), FuelWeights300(17), InterpolationFactor))

            ElseIf FuelIndex = 8.5 Then
                ' FuelIndex 8.5 at DragIndex 250 gives 1960 - 240 * 0.5 = 1840. Both columns are
                ' flat from row 17, so every breakpoint from 8.5 to 13 gives 1840 there.
                ReturnValue = CInt(FuelWeights200(17) + (FuelWeights300(17) - FuelWeights200(17)) * InterpolationFactor)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ReturnValue = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelWeights200(17), FuelWeights300(17), FuelWeights200(18), FuelWeights300(18), InterpolationFactor))

            ElseIf FuelIndex = 9 Then
                ReturnValue = CInt(FuelWeights200(18) + (FuelWeights300(18) - FuelWeights200(18)) * InterpolationFactor)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then

                ReturnValue = CInt(Interpolate(9, 0.5, FuelIndex, FuelWeights200(18), FuelWeights300(18), FuelWeights200(19), FuelWeights300(19), InterpolationFactor))

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = CInt(FuelWeights200(19) + (FuelWeights300(19) - FuelWeights200(19)) * InterpolationFactor)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then

                ReturnValue = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelWeights200(19), FuelWeights300(19), FuelWeights200(20), FuelWeights300(20), InterpolationFactor))

            ElseIf FuelIndex = 10 Then
                ReturnValue = CInt(FuelWeights200(20) + (FuelWeights300(20) - FuelWeights200(20)) * InterpolationFactor)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then


                ReturnValue = CInt(Interpolate(10, 0.5, FuelIndex, FuelWeights200(20), FuelWeights300(20), FuelWeights200(21), FuelWeights300(21), InterpolationFactor))

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = CInt(FuelWeights200(21) + (FuelWeights300(21) - FuelWeights200(21)) * InterpolationFactor)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then

                ReturnValue = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelWeights200(21), FuelWeights300(21), FuelWeights200(22), FuelWeights300(22), InterpolationFactor))

            ElseIf FuelIndex = 11 Then
                ReturnValue = CInt(FuelWeights200(22) + (FuelWeights300(22) - FuelWeights200(22)) * InterpolationFactor)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then

                ReturnValue = CInt(Interpolate(11, 0.5, FuelIndex, FuelWeights200(22), FuelWeights300(22), FuelWeights200(23), FuelWeights300(23), InterpolationFactor))

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = CInt(FuelWeights200(23) + (FuelWeights300(23) - FuelWeights200(23)) * InterpolationFactor)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then

                ReturnValue = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelWeights200(23), FuelWeights300(23), FuelWeights200(24), FuelWeights300(24), InterpolationFactor))

            ElseIf FuelIndex = 12 Then
                ReturnValue = CInt(FuelWeights200(24) + (FuelWeights300(24) - FuelWeights200(24)) * InterpolationFactor)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then

                ReturnValue = CInt(Interpolate(12, 0.5, FuelIndex, FuelWeights200(24), FuelWeights300(24), FuelWeights200(25), FuelWeights300(25), InterpolationFactor))

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = CInt(FuelWeights200(25) + (FuelWeights300(25) - FuelWeights200(25)) * InterpolationFactor)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then

                ReturnValue = CInt(Interpolate(12.5, 0.5, FuelIndex, FuelWeights200(25), FuelWeights300(25), FuelWeights200(26), FuelWeights300(26), InterpolationFactor))

            ElseIf FuelIndex = 13 Then
                ' DragIndex 250 gives 1960 + (1720 - 1960) * 0.5 = 1840.
                ReturnValue = CInt(FuelWeights200(26) + (FuelWeights300(26) - FuelWeights200(26)) * InterpolationFactor)
            End If

        ElseIf DragIndex = 300 Then


            ' This is the exact column 300. From FuelIndex 6.5 up it returns 1720.
            If FuelIndex = 0 Then
                ReturnValue = FuelWeights300(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ReturnValue = CInt(FuelWeights300(0) - (FuelWeights300(0) - FuelWeights300(1)) * InterpolationFactor)
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 returns 70 directly.
                ReturnValue = FuelWeights300(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 70 + 80 * 0.5 = 110.
                ReturnValue = CInt(FuelWeights300(1) - (FuelWeights300(1) - FuelWeights300(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights300(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 gives 150 + 65 * 0.5 = 182.5, which rounds to the even 182.
                ReturnValue = CInt(FuelWeights300(2) - (FuelWeights300(2) - FuelWeights300(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights300(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 215 + 80 * 0.5 = 255.
                ReturnValue = CInt(FuelWeights300(3) - (FuelWeights300(3) - FuelWeights300(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights300(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 gives 295 + 80 * 0.5 = 335.
                ReturnValue = CInt(FuelWeights300(4) - (FuelWeights300(4) - FuelWeights300(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights300(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 375 + 100 * 0.5 = 425.
                ReturnValue = CInt(FuelWeights300(5) - (FuelWeights300(5) - FuelWeights300(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ReturnValue = FuelWeights300(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 gives 475 + 105 * 0.5 = 527.5, which rounds to the even 528.
                ReturnValue = CInt(FuelWeights300(6) - (FuelWeights300(6) - FuelWeights300(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights300(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 580 + 140 * 0.5 = 650.
                ReturnValue = CInt(FuelWeights300(7) - (FuelWeights300(7) - FuelWeights300(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights300(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ' FuelIndex 4.25 gives 720 + 130 * 0.5 = 785.
                ReturnValue = CInt(FuelWeights300(8) - (FuelWeights300(8) - FuelWeights300(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights300(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 850 + 175 * 0.5 = 937.5, which rounds to the even 938.
                ReturnValue = CInt(FuelWeights300(9) - (FuelWeights300(9) - FuelWeights300(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights300(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 1025 + 225 * 0.5 = 1137.5, which rounds to the even 1138.
                ReturnValue = CInt(FuelWeights300(10) - (FuelWeights300(10) - FuelWeights300(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights300(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 1250 + 220 * 0.5 = 1360.
                ReturnValue = CInt(FuelWeights300(11) - (FuelWeights300(11) - FuelWeights300(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ReturnValue = FuelWeights300(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ' FuelIndex 6.25 gives 1470 + 250 * 0.5 = 1595.
                ReturnValue = CInt(FuelWeights300(12) - (FuelWeights300(12) - FuelWeights300(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 returns 1720, and so does every later breakpoint and interval in
                ' this branch.
                ReturnValue = FuelWeights300(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ' Rows 13 and 14 are both 1720, as is every later row of this column.
                ReturnValue = CInt(FuelWeights300(13) - (FuelWeights300(13) - FuelWeights300(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights300(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ReturnValue = CInt(FuelWeights300(14) - (FuelWeights300(14) - FuelWeights300(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights300(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ReturnValue = CInt(FuelWeights300(15) - (FuelWeights300(15) - FuelWeights300(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights300(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ReturnValue = CInt(FuelWeights300(16) - (FuelWeights300(16) - FuelWeights300(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = FuelWeights300(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ReturnValue = CInt(FuelWeights300(17) - (FuelWeights300(17) - FuelWeights300(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights300(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ReturnValue = CInt(FuelWeights300(18) - (FuelWeights300(18) - FuelWeights300(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights300(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ReturnValue = CInt(FuelWeights300(19) - (FuelWeights300(19) - FuelWeights300(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ReturnValue = FuelWeights300(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ReturnValue = CInt(FuelWeights300(20) - (FuelWeights300(20) - FuelWeights300(21)) * InterpolationFactor)

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights300(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ReturnValue = CInt(FuelWeights300(21) - (FuelWeights300(21) - FuelWeights300(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ReturnValue = FuelWeights300(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ReturnValue = CInt(FuelWeights300(22) - (FuelWeights300(22) - FuelWeights300(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights300(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ReturnValue = CInt(FuelWeights300(23) - (FuelWeights300(23) - FuelWeights300(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights300(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ReturnValue = CInt(FuelWeights300(24) - (FuelWeights300(24) - FuelWeights300(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = FuelWeights300(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ReturnValue = CInt(FuelWeights300(25) - (FuelWeights300(25) - FuelWeights300(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 gives 1720, below the 1960 of column 200 and the 1920 of column
                ' 400.
                ReturnValue = FuelWeights300(26)
            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' DragIndex 350 gives (350 - 300) / 100 = 0.5, and DragIndex 399 gives 0.99.
            InterpolationFactor = (DragIndex - 300) / 100


            If FuelIndex = 0 Then
                ' Only DragIndex 301 to 399 reaches this branch, so the drag fraction runs from
                ' 0.01 to 0.99.
                ReturnValue = FuelWeights300(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.3 the values passed are 0 and 0 from row 0 and 70 and 75 from
                ' row 1.
                ReturnValue = CInt(Interpolate(0, 0.5, FuelIndex, FuelWeights300(0), FuelWeights400(0), FuelWeights300(1), FuelWeights400(1), InterpolationFactor))

            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 350 gives 70 + 5 * 0.5 = 72.5, which rounds to the
                ' even 72.
                ReturnValue = CInt(FuelWeights300(1) + (FuelWeights400(1) - FuelWeights300(1)) * InterpolationFactor)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then

                ReturnValue = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelWeights300(1), FuelWeights400(1), FuelWeights300(2), FuelWeights400(2), InterpolationFactor))

            ElseIf FuelIndex = 1 Then
                ' DragIndex 350 gives 150 + (160 - 150) * 0.5 = 155.
                ReturnValue = CInt(FuelWeights300(2) + (FuelWeights400(2) - FuelWeights300(2)) * InterpolationFactor)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then

                ReturnValue = CInt(Interpolate(1, 0.5, FuelIndex, FuelWeights300(2), FuelWeights400(2), FuelWeights300(3), FuelWeights400(3), InterpolationFactor))

            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 350 gives 215 + 15 * 0.5 = 222.5, which rounds to the
                ' even 222.
                ReturnValue = CInt(FuelWeights300(3) + (FuelWeights400(3) - FuelWeights300(3)) * InterpolationFactor)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then

                ReturnValue = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelWeights300(3), FuelWeights400(3), FuelWeights300(4), FuelWeights400(4), InterpolationFactor))

            ElseIf FuelIndex = 2 Then
                ' FuelIndex 2 at DragIndex 350 gives 295 + 25 * 0.5 = 307.5, which rounds to the
                ' even 308.
                ReturnValue = CInt(FuelWeights300(4) + (FuelWeights400(4) - FuelWeights300(4)) * InterpolationFactor)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then

                ReturnValue = CInt(Interpolate(2, 0.5, FuelIndex, FuelWeights300(4), FuelWeights400(4), FuelWeights300(5), FuelWeights400(5), InterpolationFactor))

            ElseIf FuelIndex = 2.5 Then
                ' FuelIndex 2.5 at DragIndex 350 gives 375 + 45 * 0.5 = 397.5, which rounds to the
                ' even 398.
                ReturnValue = CInt(FuelWeights300(5) + (FuelWeights400(5) - FuelWeights300(5)) * InterpolationFactor)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then

                ReturnValue = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelWeights300(5), FuelWeights400(5), FuelWeights300(6), FuelWeights400(6), InterpolationFactor))

            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 350 gives 475 + 50 * 0.5 = 500.
                ReturnValue = CInt(FuelWeights300(6) + (FuelWeights400(6) - FuelWeights300(6)) * InterpolationFactor)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then

                ReturnValue = CInt(Interpolate(3, 0.5, FuelIndex, FuelWeights300(6), FuelWeights400(6), FuelWeights300(7), FuelWeights400(7), InterpolationFactor))

            ElseIf FuelIndex = 3.5 Then
                ' FuelIndex 3.5 at DragIndex 350 gives 580 + 70 * 0.5 = 615.
                ReturnValue = CInt(FuelWeights300(7) + (FuelWeights400(7) - FuelWeights300(7)) * InterpolationFactor)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then

                ReturnValue = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelWeights300(7), FuelWeights400(7), FuelWeights300(8), FuelWeights400(8), InterpolationFactor))

            ElseIf FuelIndex = 4 Then
                ' DragIndex 350 gives 720 + (795 - 720) * 0.5 = 757.5, which rounds to the even
                ' 758.
                ReturnValue = CInt(FuelWeights300(8) + (FuelWeights400(8) - FuelWeights300(8)) * InterpolationFactor)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then

                ReturnValue = CInt(Interpolate(4, 0.5, FuelIndex, FuelWeights300(8), FuelWeights400(8), FuelWeights300(9), FuelWeights400(9), InterpolationFactor))

            ElseIf FuelIndex = 4.5 Then
                ' FuelIndex 4.5 at DragIndex 350 gives 850 + 130 * 0.5 = 915.
                ReturnValue = CInt(FuelWeights300(9) + (FuelWeights400(9) - FuelWeights300(9)) * InterpolationFactor)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then

                ReturnValue = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelWeights300(9), FuelWeights400(9), FuelWeights300(10), FuelWeights400(10), InterpolationFactor))

            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 at DragIndex 350 gives 1025 + 200 * 0.5 = 1125.
                ReturnValue = CInt(FuelWeights300(10) + (FuelWeights400(10) - FuelWeights300(10)) * InterpolationFactor)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then

                ReturnValue = CInt(Interpolate(5, 0.5, FuelIndex, FuelWeights300(10), FuelWeights400(10), FuelWeights300(11), FuelWeights400(11), InterpolationFactor))

            ElseIf FuelIndex = 5.5 Then
                ' FuelIndex 5.5 at DragIndex 350 gives 1250 + 275 * 0.5 = 1387.5, which rounds to
                ' the even 1388.
                ReturnValue = CInt(FuelWeights300(11) + (FuelWeights400(11) - FuelWeights300(11)) * InterpolationFactor)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then

                ReturnValue = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelWeights300(11), FuelWeights400(11), FuelWeights300(12), FuelWeights400(12), InterpolationFactor))

            ElseIf FuelIndex = 6 Then
                ' DragIndex 380 gives f = 0.8 and 1470 + (1920 - 1470) * 0.8 = 1830.
                ReturnValue = CInt(FuelWeights300(12) + (FuelWeights400(12) - FuelWeights300(12)) * InterpolationFactor)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then

                ' For FuelIndex 6.2 the values passed are 1470 and 1920 from row 12 and 1720 and
                ' 1920 from row 13. Only the column-300 side still changes.
                ReturnValue = CInt(Interpolate(6, 0.5, FuelIndex, FuelWeights300(12), FuelWeights400(12), FuelWeights300(13), FuelWeights400(13), InterpolationFactor))

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = CInt(FuelWeights300(13) + (FuelWeights400(13) - FuelWeights300(13)) * InterpolationFactor)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then

                ReturnValue = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelWeights300(13), FuelWeights400(13), FuelWeights300(14), FuelWeights400(14), InterpolationFactor))

            ElseIf FuelIndex = 7 Then
                ReturnValue = CInt(FuelWeights300(14) + (FuelWeights400(14) - FuelWeights300(14)) * InterpolationFactor)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then

                ReturnValue = CInt(Interpolate(7, 0.5, FuelIndex, FuelWeights300(14), FuelWeights400(14), FuelWeights300(15), FuelWeights400(15), InterpolationFactor))

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = CInt(FuelWeights300(15) + (FuelWeights400(15) - FuelWeights300(15)) * InterpolationFactor)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then

                ReturnValue = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelWeights300(15), FuelWeights400(15), FuelWeights300(16), FuelWeights400(16), InterpolationFactor))

            ElseIf FuelIndex = 8 Then
                ReturnValue = CInt(FuelWeights300(16) + (FuelWeights400(16) - FuelWeights300(16)) * InterpolationFactor)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ReturnValue = CInt(Interpolate(8, 0.5, FuelIndex, FuelWeights300(16), FuelWeights400(16), FuelWeights300(17), FuelWeights400(17), InterpolationFactor))

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = CInt(FuelWeights300(17) + (FuelWeights400(17) - FuelWeights300(17)) * InterpolationFactor)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ReturnValue = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelWeights300(17), FuelWeights400(17), FuelWeights300(18), FuelWeights400(18), InterpolationFactor))

            ElseIf FuelIndex = 9 Then
                ' DragIndex 350 gives 1720 + (1920 - 1720) * 0.5 = 1820, the same as for every row
                ' from FuelIndex 6.5 up.
                ReturnValue = CInt(FuelWeights300(18) + (FuelWeights400(18) - FuelWeights300(18)) * InterpolationFactor)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then

                ReturnValue = CInt(Interpolate(9, 0.5, FuelIndex, FuelWeights300(18), FuelWeights400(18), FuelWeights300(19), FuelWeights400(19), InterpolationFactor))

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = CInt(FuelWeights300(19) + (FuelWeights400(19) - FuelWeights300(19)) * InterpolationFactor)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then

                ReturnValue = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelWeights300(19), FuelWeights400(19), FuelWeights300(20), FuelWeights400(20), InterpolationFactor))

            ElseIf FuelIndex = 10 Then
                ReturnValue = CInt(FuelWeights300(20) + (FuelWeights400(20) - FuelWeights300(20)) * InterpolationFactor)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then


                ReturnValue = CInt(Interpolate(10, 0.5, FuelIndex, FuelWeights300(20), FuelWeights400(20), FuelWeights300(21), FuelWeights400(21), InterpolationFactor))

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = CInt(FuelWeights300(21) + (FuelWeights400(21) - FuelWeights300(21)) * InterpolationFactor)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then

                ReturnValue = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelWeights300(21), FuelWeights400(21), FuelWeights300(22), FuelWeights400(22), InterpolationFactor))

            ElseIf FuelIndex = 11 Then
                ReturnValue = CInt(FuelWeights300(22) + (FuelWeights400(22) - FuelWeights300(22)) * InterpolationFactor)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then

                ReturnValue = CInt(Interpolate(11, 0.5, FuelIndex, FuelWeights300(22), FuelWeights400(22), FuelWeights300(23), FuelWeights400(23), InterpolationFactor))

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = CInt(FuelWeights300(23) + (FuelWeights400(23) - FuelWeights300(23)) * InterpolationFactor)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then

                ReturnValue = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelWeights300(23), FuelWeights400(23), FuelWeights300(24), FuelWeights400(24), InterpolationFactor))

            ElseIf FuelIndex = 12 Then
                ReturnValue = CInt(FuelWeights300(24) + (FuelWeights400(24) - FuelWeights300(24)) * InterpolationFactor)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then

                ReturnValue = CInt(Interpolate(12, 0.5, FuelIndex, FuelWeights300(24), FuelWeights400(24), FuelWeights300(25), FuelWeights400(25), InterpolationFactor))

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = CInt(FuelWeights300(25) + (FuelWeights400(25) - FuelWeights300(25)) * InterpolationFactor)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then

                ReturnValue = CInt(Interpolate(12.5, 0.5, FuelIndex, FuelWeights300(25), FuelWeights400(25), FuelWeights300(26), FuelWeights400(26), InterpolationFactor))

            ElseIf FuelIndex = 13 Then
                ' DragIndex 350 gives 1720 + (1920 - 1720) * 0.5 = 1820.
                ReturnValue = CInt(FuelWeights300(26) + (FuelWeights400(26) - FuelWeights300(26)) * InterpolationFactor)
            End If

        ElseIf DragIndex = 400 Then


            ' This is the exact column 400, the last column. A DragIndex above 400 falls through
            ' with ReturnValue 0.
            If FuelIndex = 0 Then
                ReturnValue = FuelWeights400(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterpolationFactor = (FuelIndex - 0) / 0.5
                ReturnValue = CInt(FuelWeights400(0) - (FuelWeights400(0) - FuelWeights400(1)) * InterpolationFactor)
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 returns 75 directly.
                ReturnValue = FuelWeights400(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterpolationFactor = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives 75 + 85 * 0.5 = 117.5, which rounds to the even 118.
                ReturnValue = CInt(FuelWeights400(1) - (FuelWeights400(1) - FuelWeights400(2)) * InterpolationFactor)

            ElseIf FuelIndex = 1 Then
                ReturnValue = FuelWeights400(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterpolationFactor = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 gives 160 + 70 * 0.5 = 195.
                ReturnValue = CInt(FuelWeights400(2) - (FuelWeights400(2) - FuelWeights400(3)) * InterpolationFactor)

            ElseIf FuelIndex = 1.5 Then
                ReturnValue = FuelWeights400(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterpolationFactor = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives 230 + 90 * 0.5 = 275.
                ReturnValue = CInt(FuelWeights400(3) - (FuelWeights400(3) - FuelWeights400(4)) * InterpolationFactor)

            ElseIf FuelIndex = 2 Then
                ReturnValue = FuelWeights400(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterpolationFactor = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 gives 320 + 100 * 0.5 = 370.
                ReturnValue = CInt(FuelWeights400(4) - (FuelWeights400(4) - FuelWeights400(5)) * InterpolationFactor)

            ElseIf FuelIndex = 2.5 Then
                ReturnValue = FuelWeights400(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterpolationFactor = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 gives 420 + 105 * 0.5 = 472.5, which rounds to the even 472.
                ReturnValue = CInt(FuelWeights400(5) - (FuelWeights400(5) - FuelWeights400(6)) * InterpolationFactor)

            ElseIf FuelIndex = 3 Then
                ReturnValue = FuelWeights400(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterpolationFactor = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 gives 525 + 125 * 0.5 = 587.5, which rounds to the even 588.
                ReturnValue = CInt(FuelWeights400(6) - (FuelWeights400(6) - FuelWeights400(7)) * InterpolationFactor)

            ElseIf FuelIndex = 3.5 Then
                ReturnValue = FuelWeights400(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterpolationFactor = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 gives 650 + 145 * 0.5 = 722.5, which rounds to the even 722.
                ReturnValue = CInt(FuelWeights400(7) - (FuelWeights400(7) - FuelWeights400(8)) * InterpolationFactor)

            ElseIf FuelIndex = 4 Then
                ReturnValue = FuelWeights400(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterpolationFactor = (FuelIndex - 4) / 0.5
                ' FuelIndex 4.25 gives 795 + 185 * 0.5 = 887.5, which rounds to the even 888.
                ReturnValue = CInt(FuelWeights400(8) - (FuelWeights400(8) - FuelWeights400(9)) * InterpolationFactor)

            ElseIf FuelIndex = 4.5 Then
                ReturnValue = FuelWeights400(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterpolationFactor = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 gives 980 + 245 * 0.5 = 1102.5, which rounds to the even 1102.
                ReturnValue = CInt(FuelWeights400(9) - (FuelWeights400(9) - FuelWeights400(10)) * InterpolationFactor)

            ElseIf FuelIndex = 5 Then
                ReturnValue = FuelWeights400(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterpolationFactor = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 1225 + 300 * 0.5 = 1375.
                ReturnValue = CInt(FuelWeights400(10) - (FuelWeights400(10) - FuelWeights400(11)) * InterpolationFactor)

            ElseIf FuelIndex = 5.5 Then
                ReturnValue = FuelWeights400(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterpolationFactor = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 gives 1525 + 395 * 0.5 = 1722.5, which rounds to the even 1722.
                ReturnValue = CInt(FuelWeights400(11) - (FuelWeights400(11) - FuelWeights400(12)) * InterpolationFactor)

            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 returns 1920, the first row of this column's tail.
                ReturnValue = FuelWeights400(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterpolationFactor = (FuelIndex - 6) / 0.5
                ' Rows 12 and 13 are both 1920, and column 400 reads 1920 from FuelIndex 6 to 13.
                ReturnValue = CInt(FuelWeights400(12) - (FuelWeights400(12) - FuelWeights400(13)) * InterpolationFactor)

            ElseIf FuelIndex = 6.5 Then
                ReturnValue = FuelWeights400(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterpolationFactor = (FuelIndex - 6.5) / 0.5
                ReturnValue = CInt(FuelWeights400(13) - (FuelWeights400(13) - FuelWeights400(14)) * InterpolationFactor)

            ElseIf FuelIndex = 7 Then
                ReturnValue = FuelWeights400(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterpolationFactor = (FuelIndex - 7) / 0.5
                ReturnValue = CInt(FuelWeights400(14) - (FuelWeights400(14) - FuelWeights400(15)) * InterpolationFactor)

            ElseIf FuelIndex = 7.5 Then
                ReturnValue = FuelWeights400(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterpolationFactor = (FuelIndex - 7.5) / 0.5
                ReturnValue = CInt(FuelWeights400(15) - (FuelWeights400(15) - FuelWeights400(16)) * InterpolationFactor)

            ElseIf FuelIndex = 8 Then
                ReturnValue = FuelWeights400(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterpolationFactor = (FuelIndex - 8) / 0.5
                ReturnValue = CInt(FuelWeights400(16) - (FuelWeights400(16) - FuelWeights400(17)) * InterpolationFactor)

            ElseIf FuelIndex = 8.5 Then
                ReturnValue = FuelWeights400(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterpolationFactor = (FuelIndex - 8.5) / 0.5
                ReturnValue = CInt(FuelWeights400(17) - (FuelWeights400(17) - FuelWeights400(18)) * InterpolationFactor)

            ElseIf FuelIndex = 9 Then
                ReturnValue = FuelWeights400(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterpolationFactor = (FuelIndex - 9) / 0.5
                ReturnValue = CInt(FuelWeights400(18) - (FuelWeights400(18) - FuelWeights400(19)) * InterpolationFactor)

            ElseIf FuelIndex = 9.5 Then
                ReturnValue = FuelWeights400(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterpolationFactor = (FuelIndex - 9.5) / 0.5
                ReturnValue = CInt(FuelWeights400(19) - (FuelWeights400(19) - FuelWeights400(20)) * InterpolationFactor)

            ElseIf FuelIndex = 10 Then
                ReturnValue = FuelWeights400(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterpolationFactor = (FuelIndex - 10) / 0.5
                ReturnValue = CInt(FuelWeights400(20) - (FuelWeights400(20) - FuelWeights400(21)) * InterpolationFactor)

            ElseIf FuelIndex = 10.5 Then
                ReturnValue = FuelWeights400(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterpolationFactor = (FuelIndex - 10.5) / 0.5
                ReturnValue = CInt(FuelWeights400(21) - (FuelWeights400(21) - FuelWeights400(22)) * InterpolationFactor)

            ElseIf FuelIndex = 11 Then
                ReturnValue = FuelWeights400(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterpolationFactor = (FuelIndex - 11) / 0.5
                ReturnValue = CInt(FuelWeights400(22) - (FuelWeights400(22) - FuelWeights400(23)) * InterpolationFactor)

            ElseIf FuelIndex = 11.5 Then
                ReturnValue = FuelWeights400(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterpolationFactor = (FuelIndex - 11.5) / 0.5
                ReturnValue = CInt(FuelWeights400(23) - (FuelWeights400(23) - FuelWeights400(24)) * InterpolationFactor)

            ElseIf FuelIndex = 12 Then
                ReturnValue = FuelWeights400(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterpolationFactor = (FuelIndex - 12) / 0.5
                ReturnValue = CInt(FuelWeights400(24) - (FuelWeights400(24) - FuelWeights400(25)) * InterpolationFactor)

            ElseIf FuelIndex = 12.5 Then
                ReturnValue = FuelWeights400(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterpolationFactor = (FuelIndex - 12.5) / 0.5
                ReturnValue = CInt(FuelWeights400(25) - (FuelWeights400(25) - FuelWeights400(26)) * InterpolationFactor)

            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 returns 1920. This is the last branch of the whole chain, so an
                ' input that matched no branch, such as DragIndex 401, reaches the correction
                ' below with ReturnValue still 0.
                ReturnValue = FuelWeights400(26)
            End If

        End If


        ' The temperature correction runs after the chart value has already been rounded, so the
        ' result passes through CInt twice. ISA_Dev 0 leaves the value unchanged. A 0 from inputs
        ' outside the chart stays 0 whatever ISA_Dev is.
        If ISA_Dev < 0 Then

            ' Below standard temperature the value shrinks by 0.11 percent per unit of ISA_Dev.
            ' ReturnValue / 100 is Double division, so 975 / 100 is 9.75, not 9. For example, 1000
            ' at ISA_Dev -10 gives 1000 + 10 * (-1.1) = 989, and 975 at -20 gives 975 - 21.45 =
            ' 953.55, rounded to 954. From ISA_Dev -910 down, the correction exceeds the value and
            ' the result turns negative: 1000 at -910 gives -1.
            ReturnValue = CInt(ReturnValue + ReturnValue / 100 * (0.11 * ISA_Dev))


        ElseIf ISA_Dev > 0 Then

            ' Above standard temperature the rate is 0.5 percent per unit, about 4.5 times the
            ' rate used below standard. For example, 1000 at ISA_Dev 10 gives 1000 + 10 * 5 =
            ' 1050. 1825 at ISA_Dev 3 gives 1825 + 18.25 * 1.5 = 1852.375, rounded to 1852.
            ReturnValue = CInt(ReturnValue + ReturnValue / 100 * (0.5 * ISA_Dev))
        End If

        ' The returned Integer has been rounded once at the lookup and, when ISA_Dev is not 0,
        ' once more at the correction.
        Return ReturnValue

    End Function

End Class
