Partial Public Class clsGE129

    ''' <summary>
    ''' Returns the chart fuel figure for a FuelIndex from 0.0 to 13.0 and a DragIndex from 0 to
    ''' 400, corrected for ISA_Dev. Between fuel-index rows, which are 0.5 apart, it interpolates in
    ''' a straight line. For a drag index between two chart columns it also blends the two
    ''' neighbouring columns. Inputs outside those ranges give 0. The seven tables are rebuilt on
    ''' every call.
    ''' </summary>
    Public Function MilFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer
        ' Each array has an upper bound of 26, so it holds 27 entries, one per fuel-index row.
        ' Entry i is the chart value at fuel index i × 0.5, so entry 0 is fuel index 0.0 and entry
        ' 26 is 13.0. Each array is one drag-index column. All seven must keep the same length and
        ' the same row meaning, because the blended branches index two of them in step.
        Dim f1(26) As Integer
        Dim f1a(26) As Integer
        Dim f2(26) As Integer
        Dim f3(26) As Integer
        Dim f4(26) As Integer
        Dim f5(26) As Integer
        ' Because the seven arrays are locals, each call allocates and fills 7 × 27 = 189 entries
        ' before it looks anything up, and no caller can read or change them between calls. A
        ' caller that loops over many inputs pays that setup each time. Changing a chart value
        ' means changing the assignments below, since the tables hold no state between calls.
        Dim f6(26) As Integer

        ' f1 is the drag index 0 column. It is read alone when DragIndex is 0 and is the lower
        ' column of the 0–50 blend.
        f1(0) = 0
        ' In every row from entry 1 to 26, the seven tables rise strictly from f1 to f6. Row 12,
        ' for instance, reads 600, 755, 895, 1040, 1320, 1570 and 2000. Row 0 is 0 in all seven,
        ' and no table ever falls from one entry to the next. A blend of two neighbouring columns
        ' with a fraction between 0 and 1 therefore lands between those two values. Editing a
        ' value out of this order would break that.
        f1(1) = 50
        ' Entries 0 to 21 of f1 rise by exactly 50 per row. At drag index 0 the chart figure is
        ' therefore simply 100 × FuelIndex up to fuel index 10.5, before rounding and correction.
        ' Fuel index 3.2 reads 320, and 10.5 reads 1050.
        f1(2) = 100
        f1(3) = 150
        f1(4) = 200
        f1(5) = 250
        f1(6) = 300
        f1(7) = 350
        f1(8) = 400
        f1(9) = 450
        f1(10) = 500
        f1(11) = 550
        f1(12) = 600
        f1(13) = 650
        f1(14) = 700
        f1(15) = 750
        f1(16) = 800
        f1(17) = 850
        f1(18) = 900
        f1(19) = 950
        f1(20) = 1000
        f1(21) = 1050
        ' Entry 21 already holds 1050, so from fuel index 10.5 to 13.0 the drag index 0 column is
        ' flat. Every exact row and every interval there returns 1050, because the difference
        ' between neighbouring rows is 0.
        f1(22) = 1050
        f1(23) = 1050
        f1(24) = 1050
        f1(25) = 1050
        f1(26) = 1050

        ' f1a is the drag index 50 column. It is read alone at 50, is the upper column of the 0–50
        ' blend and the lower column of the 50–100 blend. From entry 18 (fuel index 9.0) onward it
        ' holds 1225, so every fuel index from 9.0 to 13.0 reads 1225 at drag index 50.
        f1a(0) = 0
        ' The steps in f1a are uneven: 53, 52, 65, 55, 65 and so on, up to 90 between entries 15
        ' and 16. Unlike f1, the drag index 50 figure is therefore not a fixed multiple of the
        ' fuel index, and each interval has its own slope.
        f1a(1) = 53
        f1a(2) = 105
        f1a(3) = 170
        f1a(4) = 225
        f1a(5) = 290
        f1a(6) = 350
        f1a(7) = 415
        f1a(8) = 475
        f1a(9) = 550
        f1a(10) = 620
        f1a(11) = 680
        f1a(12) = 755
        f1a(13) = 830
        f1a(14) = 910
        f1a(15) = 980
        f1a(16) = 1070
        f1a(17) = 1150
        f1a(18) = 1225
        f1a(19) = 1225
        f1a(20) = 1225
        f1a(21) = 1225
        f1a(22) = 1225
        f1a(23) = 1225
        f1a(24) = 1225
        f1a(25) = 1225
        f1a(26) = 1225

        ' f2 is the drag index 100 column. It is read alone at 100 and is the shared edge of the
        ' 50–100 and 100–150 blends. From entry 16 (fuel index 8.0) onward it holds 1325.
        f2(0) = 0
        ' Steps between f2 rows run from 50 (entries 3 to 4, 180 to 230) up to 125 (entries 14 to
        ' 15, 1100 to 1225). A change of 0.1 in FuelIndex is a fifth of a row, so it moves the
        ' drag index 100 figure by 10 to 25.
        f2(1) = 55
        f2(2) = 110
        f2(3) = 180
        f2(4) = 230
        f2(5) = 300
        f2(6) = 370
        f2(7) = 445
        f2(8) = 525
        f2(9) = 605
        f2(10) = 695
        f2(11) = 795
        f2(12) = 895
        f2(13) = 1000
        f2(14) = 1100
        f2(15) = 1225
        ' f2 and f3 both stop rising at entry 16. In the 100–150 blend, every row from fuel index
        ' 8.0 upward therefore mixes two constants, 1325 and 1560.
        f2(16) = 1325
        f2(17) = 1325
        f2(18) = 1325
        f2(19) = 1325
        f2(20) = 1325
        f2(21) = 1325
        f2(22) = 1325
        f2(23) = 1325
        f2(24) = 1325
        f2(25) = 1325
        f2(26) = 1325

        ' f3 is the drag index 150 column. It is read alone at 150 and is the shared edge of the
        ' 100–150 and 150–200 blends. From entry 16 (fuel index 8.0) onward it holds 1560.
        f3(0) = 0
        ' From entry 7 on, the steps in f3 run from 95 to 135. The largest is between entries 12
        ' and 13 (1040 to 1175), so near fuel index 6.25 a 0.1 change in FuelIndex moves the drag
        ' index 150 figure by 27.
        f3(1) = 60
        f3(2) = 120
        f3(3) = 190
        f3(4) = 255
        f3(5) = 330
        f3(6) = 405
        f3(7) = 475
        f3(8) = 570
        f3(9) = 675
        f3(10) = 790
        f3(11) = 920
        f3(12) = 1040
        f3(13) = 1175
        f3(14) = 1300
        f3(15) = 1430
        f3(16) = 1560
        f3(17) = 1560
        f3(18) = 1560
        f3(19) = 1560
        f3(20) = 1560
        f3(21) = 1560
        f3(22) = 1560
        f3(23) = 1560
        f3(24) = 1560
        f3(25) = 1560
        f3(26) = 1560

        ' f4 is the drag index 200 column. It is the upper column of the 150–200 blend and the
        ' lower column of the 200–300 blend, which is 100 wide. From entry 15 (fuel index 7.5)
        ' onward it holds 1875.
        f4(0) = 0
        ' f4 climbs fastest near the top: 1125 to 1320 (195) between entries 11 and 12, and 1675
        ' to 1875 (200) between entries 14 and 15. Near fuel index 7.0, a 0.1 change in FuelIndex
        ' moves the drag index 200 figure by 40.
        f4(1) = 65
        f4(2) = 130
        f4(3) = 205
        f4(4) = 270
        f4(5) = 350
        f4(6) = 425
        f4(7) = 515
        f4(8) = 620
        f4(9) = 775
        f4(10) = 945
        f4(11) = 1125
        f4(12) = 1320
        f4(13) = 1500
        f4(14) = 1675
        ' f4 levels off one row before f2 and f3, at entry 15 (fuel index 7.5). In the 150–200
        ' blend the f4 side is therefore already constant between fuel index 7.5 and 8.0, while f3
        ' still rises from 1430 to 1560.
        f4(15) = 1875
        f4(16) = 1875
        f4(17) = 1875
        f4(18) = 1875
        f4(19) = 1875
        f4(20) = 1875
        f4(21) = 1875
        f4(22) = 1875
        f4(23) = 1875
        f4(24) = 1875
        f4(25) = 1875
        f4(26) = 1875

        ' f5 is the drag index 300 column, with blends 100 wide on both sides. From entry 13 (fuel
        ' index 6.5) onward it holds 1925.
        f5(0) = 0
        ' f5 keeps its steepest step for last: 1570 to 1925 (355) between entries 12 and 13. Over
        ' fuel index 6.0 to 6.5, the drag index 300 figure moves by 71 for each 0.1 of fuel index.
        f5(1) = 70
        f5(2) = 140
        f5(3) = 210
        f5(4) = 280
        f5(5) = 375
        f5(6) = 470
        f5(7) = 570
        f5(8) = 690
        f5(9) = 870
        f5(10) = 1070
        f5(11) = 1280
        f5(12) = 1570
        f5(13) = 1925
        f5(14) = 1925
        f5(15) = 1925
        f5(16) = 1925
        f5(17) = 1925
        f5(18) = 1925
        f5(19) = 1925
        f5(20) = 1925
        f5(21) = 1925
        f5(22) = 1925
        f5(23) = 1925
        f5(24) = 1925
        f5(25) = 1925
        f5(26) = 1925

        ' f6 is the drag index 400 column, the last one. No band lies above it, so a drag index
        ' over 400 reads nothing. From entry 12 (fuel index 6.0) onward it holds 2000.
        f6(0) = 0
        ' f6 has the steepest step of all seven tables: 1575 to 2000 (425) between entries 11 and
        ' 12. Its earlier steps never shrink: 75, 75, 75, 85, 100, 110, 110, 160, 210, 275 and
        ' 300.
        f6(1) = 75
        f6(2) = 150
        f6(3) = 225
        f6(4) = 310
        f6(5) = 410
        f6(6) = 520
        f6(7) = 630
        f6(8) = 790
        f6(9) = 1000
        f6(10) = 1275
        f6(11) = 1575
        ' 2000 is the largest value held by any of the seven tables. f6 reaches it at fuel index
        ' 6.0, and every other table stays below it on every row.
        f6(12) = 2000
        f6(13) = 2000
        f6(14) = 2000
        f6(15) = 2000
        f6(16) = 2000
        f6(17) = 2000
        f6(18) = 2000
        f6(19) = 2000
        f6(20) = 2000
        f6(21) = 2000
        f6(22) = 2000
        f6(23) = 2000
        f6(24) = 2000
        f6(25) = 2000
        f6(26) = 2000

        ' distance is used only by the single-column branches, and there it is always 0.5, the
        ' spacing of the fuel-index rows.
        Dim distance As Double
        ' wd is assigned only inside the in-between drag bands, each time as DragIndex minus that
        ' band's lower column, and only the percent line that follows reads it. Because it is an
        ' Integer, the drag fraction moves in steps of 1/50 = 0.02 in the bands 50 wide and 1/100
        ' = 0.01 in the two bands 100 wide.
        Dim wd As Integer
        ' percent has two roles. In the single-column branches (drag index exactly 0, 50, 100,
        ' 150, 200, 300 or 400) it is the fraction of the way between two fuel-index rows,
        ' recomputed in each interval test. In the in-between drag bands it is the fraction of the
        ' way between two drag columns, set once before the fuel-index tests and read by every
        ' test in that band. Assigning it inside those tests would replace the drag fraction.
        Dim percent As Double
        ' FuelZero is an Integer, so every assignment below turns a Double into a whole number.
        ' The conversion rounds to the nearest integer, and an exact half goes to the even
        ' neighbour: 26.5 becomes 26 and 227.5 becomes 228. This implicit conversion only compiles
        ' with Option Strict Off. If no branch matches the FuelIndex or DragIndex, FuelZero keeps
        ' its default of 0, and the function returns 0.
        Dim FuelZero As Integer

        ' The outer chain picks a drag-index band. A drag index equal to a chart column (0, 50,
        ' 100, 150, 200, 300 or 400) reads that column alone. A value strictly between two columns
        ' blends the two neighbours. A negative DragIndex or one above 400 matches no band. Within
        ' any band, a FuelIndex below 0.0 or above 13.0, or NaN, matches no row. In all these
        ' cases FuelZero stays 0.
        If DragIndex = 0 Then
            ' The exact-row tests compare a Double with =. This works because every row boundary
            ' is a multiple of 0.5 and so has an exact binary value. A value such as 2.0000001
            ' falls into the interval test instead and interpolates to almost the same figure.
            ' Strict > and < on each interval, plus = on each boundary, cover every value from 0.0
            ' to 13.0 once, with no gap and no overlap.
            If FuelIndex = 0.0 Then
                ' Fuel index exactly 0.0 reads row 0, and so does negative zero, which compares
                ' equal to it. The result is 0, and the temperature correction cannot change it,
                ' because that correction scales FuelZero by a percentage of itself.
                FuelZero = f1(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' distance and percent are assigned only in the interval branches. When an exact
                ' row matches instead, both keep their previous values, which in the single-column
                ' bands are their starting values of 0. Nothing reads either of them after the
                ' chain ends.
                distance = 0.5 - 0.0
                ' The ElseIf test excludes both ends of the interval, so percent here lies
                ' strictly between 0 and 1. Before rounding, the result therefore lies strictly
                ' between the two row values when they differ. After rounding it can equal an end
                ' value: fuel index 0.001 gives 0.1, stored as 0.
                percent = (FuelIndex - 0.0) / distance
                ' f1(0) − (f1(0) − f1(1)) × percent is lower + (upper − lower) × fraction, with
                ' the signs turned round. Example: fuel index 0.3 gives percent 0.3 / 0.5 = 0.6,
                ' and 0 − (0 − 50) × 0.6 = 30.
                FuelZero = f1(0) - (f1(0) - f1(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                ' On an exact row the Integer table value is returned as it stands. No arithmetic
                ' runs, so no rounding is involved, and the figure is the chart entry itself until
                ' the temperature correction.
                FuelZero = f1(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                ' Fuel index 0.8 gives percent 0.6 and 50 + (100 − 50) × 0.6 = 80.
                FuelZero = f1(1) - (f1(1) - f1(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f1(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                ' Fuel index 1.2 gives percent 0.4 and 100 + 50 × 0.4 = 120. This matches the 100
                ' × FuelIndex rule that holds for this column up to 10.5.
                FuelZero = f1(2) - (f1(2) - f1(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f1(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                ' Fuel index 1.73 gives percent 0.46 and 150 + 50 × 0.46 = 173.
                FuelZero = f1(3) - (f1(3) - f1(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f1(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                ' Fuel index 2.25 sits halfway between entries 4 and 5. Percent is 0.5, and 200 +
                ' (250 − 200) × 0.5 = 225.
                FuelZero = f1(4) - (f1(4) - f1(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f1(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                FuelZero = f1(5) - (f1(5) - f1(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f1(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                FuelZero = f1(6) - (f1(6) - f1(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f1(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                ' Each interval uses the same pair of neighbouring entries as the exact rows on
                ' either side, so the figure is continuous. As FuelIndex approaches 4.0 from
                ' below, the value approaches f1(8), the same value the exact test for 4.0
                ' returns.
                FuelZero = f1(7) - (f1(7) - f1(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f1(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                ' Fuel index 4.1 gives percent 0.2 and 400 + 50 × 0.2 = 410.
                FuelZero = f1(8) - (f1(8) - f1(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f1(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                FuelZero = f1(9) - (f1(9) - f1(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f1(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                ' The chain tests rows in ascending order, so an input of 13.0 passes 52 failed
                ' tests before the last one matches. Each test is a pure comparison, so the order
                ' affects only speed, not the result, as long as the ranges stay disjoint.
                FuelZero = f1(10) - (f1(10) - f1(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f1(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                FuelZero = f1(11) - (f1(11) - f1(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f1(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                ' Fuel index 6.3 gives percent 0.6 and 600 + 50 × 0.6 = 630.
                FuelZero = f1(12) - (f1(12) - f1(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f1(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                FuelZero = f1(13) - (f1(13) - f1(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f1(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                FuelZero = f1(14) - (f1(14) - f1(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f1(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                FuelZero = f1(15) - (f1(15) - f1(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f1(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                ' Fuel index 8.45 gives percent 0.9 and 800 + 50 × 0.9 = 845.
                FuelZero = f1(16) - (f1(16) - f1(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f1(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                FuelZero = f1(17) - (f1(17) - f1(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f1(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                ' Fuel index 9.25 gives percent 0.5 and 900 + 50 × 0.5 = 925. Every step in f1 is
                ' either 50 or 0, so a midpoint in this column is always a whole number and never
                ' meets the half-to-even rounding.
                FuelZero = f1(18) - (f1(18) - f1(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f1(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f1(19) - (f1(19) - f1(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f1(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                ' This is the last interval where f1 still rises. Fuel index 10.4 gives percent
                ' 0.8 and 1000 + 50 × 0.8 = 1040.
                FuelZero = f1(20) - (f1(20) - f1(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f1(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f1(21) - (f1(21) - f1(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f1(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f1(22) - (f1(22) - f1(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f1(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f1(23) - (f1(23) - f1(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f1(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f1(24) - (f1(24) - f1(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f1(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f1(25) - (f1(25) - f1(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                ' 13.0 is the last row. A fuel index above it matches no test here, or in any
                ' other band, and FuelZero stays 0.
                FuelZero = f1(26)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' wd is the drag index measured from the lower column, which is 0 in this band.
            ' DragIndex is an Integer, so wd runs from 1 to 49 here.
            wd = DragIndex - 0
            ' / is floating division in Visual Basic, so 25 / 50 is 0.5, not 0. In this band
            ' percent runs from 0.02 to 0.98, and 0 and 1 are left to the exact-column branches.
            percent = wd / 50
            ' The 53 tests below, 27 exact rows and 26 open intervals, have the same boundaries as
            ' the drag index 0 band. Only the formulas differ, because every branch now blends f1
            ' with f1a using the drag fraction fixed above.
            If FuelIndex = 0.0 Then
                ' At fuel index 0 this band, and every other in-between band, skips the drag blend
                ' and takes row 0 of the lower column. That matches the blended answer only
                ' because row 0 is 0 in all seven tables. If any row-0 value changes, these lines
                ' need the same blend as the other exact rows.
                FuelZero = f1(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' Interpolate gets its arguments in this order: the lower fuel-index row's
                ' position, then 0.5, then FuelIndex. Next come the lower row from the lower and
                ' then the higher drag column, then the next row from the lower and then the
                ' higher drag column. The drag fraction comes last. The second argument is 0.5 in
                ' every call in this function while the first argument moves with the row, so it
                ' equals the row spacing, not the upper row's fuel index. Its result is rounded
                ' into the Integer FuelZero like every other assignment.
                FuelZero = Interpolate(0.0, 0.5, FuelIndex, f1(0), f1a(0), f1(1), f1a(1), percent)
            ElseIf FuelIndex = 0.5 Then
                ' On an exact fuel-index row only the drag blend is needed. Drag index 25 at fuel
                ' index 0.5 gives 50 + (53 − 50) × 0.5 = 51.5, stored as 52.
                FuelZero = f1(1) + (f1a(1) - f1(1)) * percent
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                ' For fuel index 0.75 and drag index 25, this call receives 0.5, 0.5 and 0.75,
                ' then 50, 53, 100 and 105, then 0.5.
                FuelZero = Interpolate(0.5, 0.5, FuelIndex, f1(1), f1a(1), f1(2), f1a(2), percent)
            ElseIf FuelIndex = 1.0 Then
                ' Drag index 30 at fuel index 1.0 gives 100 + (105 − 100) × 0.6 = 103. On these
                ' low rows f1 and f1a differ by only a few units, so the drag index barely changes
                ' the figure.
                FuelZero = f1(2) + (f1a(2) - f1(2)) * percent
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                FuelZero = Interpolate(1.0, 0.5, FuelIndex, f1(2), f1a(2), f1(3), f1a(3), percent)
            ElseIf FuelIndex = 1.5 Then
                ' Drag index 10 at fuel index 1.5 gives 150 + (170 − 150) × 0.2 = 154.
                FuelZero = f1(3) + (f1a(3) - f1(3)) * percent
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                ' For drag index 40 and fuel index 1.9, this call receives 1.5, 0.5 and 1.9, then
                ' 150, 170, 200 and 225, then 0.8.
                FuelZero = Interpolate(1.5, 0.5, FuelIndex, f1(3), f1a(3), f1(4), f1a(4), percent)
            ElseIf FuelIndex = 2.0 Then
                ' Drag index 25 at fuel index 2.0 gives 200 + (225 − 200) × 0.5 = 212.5. It is
                ' stored as 212 because the half rounds to the even neighbour.
                FuelZero = f1(4) + (f1a(4) - f1(4)) * percent
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                FuelZero = Interpolate(2.0, 0.5, FuelIndex, f1(4), f1a(4), f1(5), f1a(5), percent)
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f1(5) + (f1a(5) - f1(5)) * percent
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                FuelZero = Interpolate(2.5, 0.5, FuelIndex, f1(5), f1a(5), f1(6), f1a(6), percent)
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f1(6) + (f1a(6) - f1(6)) * percent
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                FuelZero = Interpolate(3.0, 0.5, FuelIndex, f1(6), f1a(6), f1(7), f1a(7), percent)
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f1(7) + (f1a(7) - f1(7)) * percent
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                FuelZero = Interpolate(3.5, 0.5, FuelIndex, f1(7), f1a(7), f1(8), f1a(8), percent)
            ElseIf FuelIndex = 4.0 Then
                ' Drag index 30 at fuel index 4.0 gives 400 + (475 − 400) × 0.6 = 445.
                FuelZero = f1(8) + (f1a(8) - f1(8)) * percent
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                FuelZero = Interpolate(4.0, 0.5, FuelIndex, f1(8), f1a(8), f1(9), f1a(9), percent)
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f1(9) + (f1a(9) - f1(9)) * percent
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                ' For drag index 5 and fuel index 4.6, this call receives 4.5, 0.5 and 4.6, then
                ' 450, 550, 500 and 620, then 0.1.
                FuelZero = Interpolate(4.5, 0.5, FuelIndex, f1(9), f1a(9), f1(10), f1a(10), percent)
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f1(10) + (f1a(10) - f1(10)) * percent
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                FuelZero = Interpolate(5.0, 0.5, FuelIndex, f1(10), f1a(10), f1(11), f1a(11), percent)
            ElseIf FuelIndex = 5.5 Then
                ' Drag index 1, the smallest in this band, gives percent 0.02. At fuel index 5.5
                ' that is 550 + 130 × 0.02 = 552.6, stored as 553, already 3 above the drag index
                ' 0 figure.
                FuelZero = f1(11) + (f1a(11) - f1(11)) * percent
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                FuelZero = Interpolate(5.5, 0.5, FuelIndex, f1(11), f1a(11), f1(12), f1a(12), percent)
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f1(12) + (f1a(12) - f1(12)) * percent
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                FuelZero = Interpolate(6.0, 0.5, FuelIndex, f1(12), f1a(12), f1(13), f1a(13), percent)
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f1(13) + (f1a(13) - f1(13)) * percent
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                FuelZero = Interpolate(6.5, 0.5, FuelIndex, f1(13), f1a(13), f1(14), f1a(14), percent)
            ElseIf FuelIndex = 7.0 Then
                ' Drag index 49 gives percent 0.98. At fuel index 7.0 that is 700 + 210 × 0.98 =
                ' 905.8, stored as 906, close to the 910 that drag index 50 reads.
                FuelZero = f1(14) + (f1a(14) - f1(14)) * percent
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                FuelZero = Interpolate(7.0, 0.5, FuelIndex, f1(14), f1a(14), f1(15), f1a(15), percent)
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f1(15) + (f1a(15) - f1(15)) * percent
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                FuelZero = Interpolate(7.5, 0.5, FuelIndex, f1(15), f1a(15), f1(16), f1a(16), percent)
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f1(16) + (f1a(16) - f1(16)) * percent
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                FuelZero = Interpolate(8.0, 0.5, FuelIndex, f1(16), f1a(16), f1(17), f1a(17), percent)
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f1(17) + (f1a(17) - f1(17)) * percent
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                FuelZero = Interpolate(8.5, 0.5, FuelIndex, f1(17), f1a(17), f1(18), f1a(18), percent)
            ElseIf FuelIndex = 9.0 Then
                ' At fuel index 9.0 the two columns are 900 and 1225. That gap of 325 is the
                ' widest anywhere in this band. Drag index 20 gives 900 + 325 × 0.4 = 1030.
                FuelZero = f1(18) + (f1a(18) - f1(18)) * percent
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                FuelZero = Interpolate(9.0, 0.5, FuelIndex, f1(18), f1a(18), f1(19), f1a(19), percent)
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f1(19) + (f1a(19) - f1(19)) * percent
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                FuelZero = Interpolate(9.5, 0.5, FuelIndex, f1(19), f1a(19), f1(20), f1a(20), percent)
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f1(20) + (f1a(20) - f1(20)) * percent
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                FuelZero = Interpolate(10.0, 0.5, FuelIndex, f1(20), f1a(20), f1(21), f1a(21), percent)
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f1(21) + (f1a(21) - f1(21)) * percent
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                FuelZero = Interpolate(10.5, 0.5, FuelIndex, f1(21), f1a(21), f1(22), f1a(22), percent)
            ElseIf FuelIndex = 11.0 Then
                ' From fuel index 10.5 upward both columns are flat, f1 at 1050 and f1a at 1225,
                ' so every remaining exact row gives 1050 + 175 × percent. Drag index 25 at fuel
                ' index 11.0 gives 1137.5, stored as 1138.
                FuelZero = f1(22) + (f1a(22) - f1(22)) * percent
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                FuelZero = Interpolate(11.0, 0.5, FuelIndex, f1(22), f1a(22), f1(23), f1a(23), percent)
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f1(23) + (f1a(23) - f1(23)) * percent
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                ' Rows 23 and 24 are flat in both columns, so this call receives 1050, 1225, 1050
                ' and 1225 for its four chart values. Only the drag fraction can move the figure
                ' here.
                FuelZero = Interpolate(11.5, 0.5, FuelIndex, f1(23), f1a(23), f1(24), f1a(24), percent)
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f1(24) + (f1a(24) - f1(24)) * percent
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                FuelZero = Interpolate(12.0, 0.5, FuelIndex, f1(24), f1a(24), f1(25), f1a(25), percent)
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f1(25) + (f1a(25) - f1(25)) * percent
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                FuelZero = Interpolate(12.5, 0.5, FuelIndex, f1(25), f1a(25), f1(26), f1a(26), percent)
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f1(26) + (f1a(26) - f1(26)) * percent
            End If
        ElseIf DragIndex = 50 Then
            ' FuelIndex = 0 compares against the Integer literal 0, which is widened to Double. It
            ' therefore behaves like the 0.0 test in the other bands.
            If FuelIndex = 0 Then
                FuelZero = f1a(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                distance = 0.5 - 0.0
                ' percent here measures the position between fuel-index rows 0.0 and 0.5. It has
                ' nothing to do with a drag fraction, because drag index 50 is itself a chart
                ' column and needs no blend.
                percent = (FuelIndex - 0.0) / distance
                ' Fuel index 0.25 at drag index 50 gives percent 0.5 and 0 + (53 − 0) × 0.5 =
                ' 26.5, stored as 26.
                FuelZero = f1a(0) - (f1a(0) - f1a(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f1a(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                ' Fuel index 0.6 gives percent 0.2 and 53 + (105 − 53) × 0.2 = 63.4, stored as 63.
                FuelZero = f1a(1) - (f1a(1) - f1a(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f1a(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                ' Fuel index 1.25 gives percent 0.5 and 105 + (170 − 105) × 0.5 = 137.5, stored as
                ' 138, the even neighbour.
                FuelZero = f1a(2) - (f1a(2) - f1a(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f1a(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                ' Fuel index 1.7 gives percent 0.4 and 170 + (225 − 170) × 0.4 = 192.
                FuelZero = f1a(3) - (f1a(3) - f1a(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f1a(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                FuelZero = f1a(4) - (f1a(4) - f1a(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f1a(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                FuelZero = f1a(5) - (f1a(5) - f1a(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f1a(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                FuelZero = f1a(6) - (f1a(6) - f1a(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f1a(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                ' Fuel index 3.9 gives percent 0.8 and 415 + (475 − 415) × 0.8 = 463.
                FuelZero = f1a(7) - (f1a(7) - f1a(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f1a(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                FuelZero = f1a(8) - (f1a(8) - f1a(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f1a(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                ' Fuel index 4.95 gives percent 0.9 and 550 + (620 − 550) × 0.9 = 613.
                FuelZero = f1a(9) - (f1a(9) - f1a(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f1a(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                FuelZero = f1a(10) - (f1a(10) - f1a(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f1a(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                FuelZero = f1a(11) - (f1a(11) - f1a(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f1a(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                ' Fuel index 6.4 gives percent 0.8 and 755 + 75 × 0.8 = 815.
                FuelZero = f1a(12) - (f1a(12) - f1a(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f1a(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                FuelZero = f1a(13) - (f1a(13) - f1a(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f1a(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                ' Fuel index 7.1 gives percent 0.2 and 910 + (980 − 910) × 0.2 = 924.
                FuelZero = f1a(14) - (f1a(14) - f1a(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f1a(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                FuelZero = f1a(15) - (f1a(15) - f1a(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f1a(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                ' Fuel index 8.2 gives percent 0.4 and 1070 + 80 × 0.4 = 1102.
                FuelZero = f1a(16) - (f1a(16) - f1a(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f1a(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                ' This is the last interval in which f1a still rises. Fuel index 8.75 gives 1150 +
                ' 75 × 0.5 = 1187.5, stored as 1188.
                FuelZero = f1a(17) - (f1a(17) - f1a(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                ' From fuel index 9.0 upward every row of f1a is 1225, so each remaining test in
                ' this band returns 1225.
                FuelZero = f1a(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                FuelZero = f1a(18) - (f1a(18) - f1a(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f1a(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f1a(19) - (f1a(19) - f1a(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f1a(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                FuelZero = f1a(20) - (f1a(20) - f1a(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f1a(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f1a(21) - (f1a(21) - f1a(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f1a(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f1a(22) - (f1a(22) - f1a(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f1a(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f1a(23) - (f1a(23) - f1a(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f1a(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f1a(24) - (f1a(24) - f1a(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f1a(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f1a(25) - (f1a(25) - f1a(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f1a(26)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' wd is measured from the drag index 50 column and runs from 1 to 49.
            wd = DragIndex - 50
            ' Drag index 75 gives 25 / 50 = 0.5, halfway between f1a and f2.
            percent = wd / 50
            ' Every test below blends f1a (drag index 50) with f2 (drag index 100), using the
            ' fraction fixed before the chain. percent runs from 0.02 at drag index 51 to 0.98 at
            ' 99.
            If FuelIndex = 0 Then
                FuelZero = f1a(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' For drag index 60 and fuel index 0.3, this call receives 0.0, 0.5 and 0.3, then
                ' 0, 0, 53 and 55, then 0.2.
                FuelZero = Interpolate(0.0, 0.5, FuelIndex, f1a(0), f2(0), f1a(1), f2(1), percent)
            ElseIf FuelIndex = 0.5 Then
                ' Drag index 60 at fuel index 0.5 gives 53 + (55 − 53) × 0.2 = 53.4, stored as 53.
                ' The two columns differ by only 2 on this row.
                FuelZero = f1a(1) + (f2(1) - f1a(1)) * percent
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                FuelZero = Interpolate(0.5, 0.5, FuelIndex, f1a(1), f2(1), f1a(2), f2(2), percent)
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f1a(2) + (f2(2) - f1a(2)) * percent
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                FuelZero = Interpolate(1.0, 0.5, FuelIndex, f1a(2), f2(2), f1a(3), f2(3), percent)
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f1a(3) + (f2(3) - f1a(3)) * percent
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                ' For drag index 85 and fuel index 1.6, this call receives 1.5, 0.5 and 1.6, then
                ' 170, 180, 225 and 230, then 0.7.
                FuelZero = Interpolate(1.5, 0.5, FuelIndex, f1a(3), f2(3), f1a(4), f2(4), percent)
            ElseIf FuelIndex = 2.0 Then
                ' Drag index 75 at fuel index 2.0 gives 225 + (230 − 225) × 0.5 = 227.5, stored as
                ' 228.
                FuelZero = f1a(4) + (f2(4) - f1a(4)) * percent
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                FuelZero = Interpolate(2.0, 0.5, FuelIndex, f1a(4), f2(4), f1a(5), f2(5), percent)
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f1a(5) + (f2(5) - f1a(5)) * percent
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                FuelZero = Interpolate(2.5, 0.5, FuelIndex, f1a(5), f2(5), f1a(6), f2(6), percent)
            ElseIf FuelIndex = 3.0 Then
                ' Drag index 90 at fuel index 3.0 gives 350 + (370 − 350) × 0.8 = 366.
                FuelZero = f1a(6) + (f2(6) - f1a(6)) * percent
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                FuelZero = Interpolate(3.0, 0.5, FuelIndex, f1a(6), f2(6), f1a(7), f2(7), percent)
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f1a(7) + (f2(7) - f1a(7)) * percent
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                FuelZero = Interpolate(3.5, 0.5, FuelIndex, f1a(7), f2(7), f1a(8), f2(8), percent)
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f1a(8) + (f2(8) - f1a(8)) * percent
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                FuelZero = Interpolate(4.0, 0.5, FuelIndex, f1a(8), f2(8), f1a(9), f2(9), percent)
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f1a(9) + (f2(9) - f1a(9)) * percent
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                FuelZero = Interpolate(4.5, 0.5, FuelIndex, f1a(9), f2(9), f1a(10), f2(10), percent)
            ElseIf FuelIndex = 5.0 Then
                ' Drag index 80 at fuel index 5.0 gives 620 + (695 − 620) × 0.6 = 665.
                FuelZero = f1a(10) + (f2(10) - f1a(10)) * percent
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                FuelZero = Interpolate(5.0, 0.5, FuelIndex, f1a(10), f2(10), f1a(11), f2(11), percent)
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f1a(11) + (f2(11) - f1a(11)) * percent
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                FuelZero = Interpolate(5.5, 0.5, FuelIndex, f1a(11), f2(11), f1a(12), f2(12), percent)
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f1a(12) + (f2(12) - f1a(12)) * percent
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                ' For drag index 55 and fuel index 6.2, this call receives 6.0, 0.5 and 6.2, then
                ' 755, 895, 830 and 1000, then 0.1.
                FuelZero = Interpolate(6.0, 0.5, FuelIndex, f1a(12), f2(12), f1a(13), f2(13), percent)
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f1a(13) + (f2(13) - f1a(13)) * percent
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                FuelZero = Interpolate(6.5, 0.5, FuelIndex, f1a(13), f2(13), f1a(14), f2(14), percent)
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f1a(14) + (f2(14) - f1a(14)) * percent
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                FuelZero = Interpolate(7.0, 0.5, FuelIndex, f1a(14), f2(14), f1a(15), f2(15), percent)
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f1a(15) + (f2(15) - f1a(15)) * percent
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                FuelZero = Interpolate(7.5, 0.5, FuelIndex, f1a(15), f2(15), f1a(16), f2(16), percent)
            ElseIf FuelIndex = 8.0 Then
                ' Drag index 70 at fuel index 8.0 gives 1070 + (1325 − 1070) × 0.4 = 1172.
                FuelZero = f1a(16) + (f2(16) - f1a(16)) * percent
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                FuelZero = Interpolate(8.0, 0.5, FuelIndex, f1a(16), f2(16), f1a(17), f2(17), percent)
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f1a(17) + (f2(17) - f1a(17)) * percent
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                FuelZero = Interpolate(8.5, 0.5, FuelIndex, f1a(17), f2(17), f1a(18), f2(18), percent)
            ElseIf FuelIndex = 9.0 Then
                ' f1a is flat from fuel index 9.0 and f2 from 8.0. From this row upward every
                ' exact row therefore gives 1225 + 100 × percent, and drag index 75 reads 1275.
                FuelZero = f1a(18) + (f2(18) - f1a(18)) * percent
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                FuelZero = Interpolate(9.0, 0.5, FuelIndex, f1a(18), f2(18), f1a(19), f2(19), percent)
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f1a(19) + (f2(19) - f1a(19)) * percent
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                FuelZero = Interpolate(9.5, 0.5, FuelIndex, f1a(19), f2(19), f1a(20), f2(20), percent)
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f1a(20) + (f2(20) - f1a(20)) * percent
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                FuelZero = Interpolate(10.0, 0.5, FuelIndex, f1a(20), f2(20), f1a(21), f2(21), percent)
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f1a(21) + (f2(21) - f1a(21)) * percent
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                FuelZero = Interpolate(10.5, 0.5, FuelIndex, f1a(21), f2(21), f1a(22), f2(22), percent)
            ElseIf FuelIndex = 11.0 Then
                ' Drag index 95 at fuel index 11.0 gives 1225 + 100 × 0.9 = 1315.
                FuelZero = f1a(22) + (f2(22) - f1a(22)) * percent
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                FuelZero = Interpolate(11.0, 0.5, FuelIndex, f1a(22), f2(22), f1a(23), f2(23), percent)
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f1a(23) + (f2(23) - f1a(23)) * percent
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                FuelZero = Interpolate(11.5, 0.5, FuelIndex, f1a(23), f2(23), f1a(24), f2(24), percent)
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f1a(24) + (f2(24) - f1a(24)) * percent
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                FuelZero = Interpolate(12.0, 0.5, FuelIndex, f1a(24), f2(24), f1a(25), f2(25), percent)
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f1a(25) + (f2(25) - f1a(25)) * percent
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                FuelZero = Interpolate(12.5, 0.5, FuelIndex, f1a(25), f2(25), f1a(26), f2(26), percent)
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f1a(26) + (f2(26) - f1a(26)) * percent
            End If
        ElseIf DragIndex = 100 Then
            ' Drag index exactly 100 reads f2 alone, with the same row formulas as the drag index
            ' 0 band but on f2 in place of f1.
            If FuelIndex = 0.0 Then
                FuelZero = f2(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                distance = 0.5 - 0.0
                percent = (FuelIndex - 0.0) / distance
                ' Fuel index 0.2 gives percent 0.4 and 0 + 55 × 0.4 = 22.
                FuelZero = f2(0) - (f2(0) - f2(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f2(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                FuelZero = f2(1) - (f2(1) - f2(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f2(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                FuelZero = f2(2) - (f2(2) - f2(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f2(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                FuelZero = f2(3) - (f2(3) - f2(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f2(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                ' Fuel index 2.3 gives percent 0.6 and 230 + (300 − 230) × 0.6 = 272.
                FuelZero = f2(4) - (f2(4) - f2(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f2(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                ' Fuel index 2.8 gives percent 0.6 and 300 + (370 − 300) × 0.6 = 342.
                FuelZero = f2(5) - (f2(5) - f2(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f2(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                FuelZero = f2(6) - (f2(6) - f2(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f2(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                ' Fuel index 3.75 gives percent 0.5 and 445 + (525 − 445) × 0.5 = 485.
                FuelZero = f2(7) - (f2(7) - f2(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f2(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                FuelZero = f2(8) - (f2(8) - f2(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f2(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                ' Fuel index 4.7 gives percent 0.4 and 605 + (695 − 605) × 0.4 = 641.
                FuelZero = f2(9) - (f2(9) - f2(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f2(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                FuelZero = f2(10) - (f2(10) - f2(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f2(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                ' Fuel index 5.55 gives percent 0.1 and 795 + (895 − 795) × 0.1 = 805.
                FuelZero = f2(11) - (f2(11) - f2(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f2(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                FuelZero = f2(12) - (f2(12) - f2(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f2(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                FuelZero = f2(13) - (f2(13) - f2(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f2(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                ' Fuel index 7.25 gives percent 0.5 and 1100 + 125 × 0.5 = 1162.5, stored as 1162
                ' because 1162 is the even neighbour.
                FuelZero = f2(14) - (f2(14) - f2(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f2(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                ' This is the last rising interval of f2. Fuel index 7.9 gives percent 0.8 and
                ' 1225 + 100 × 0.8 = 1305.
                FuelZero = f2(15) - (f2(15) - f2(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f2(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                ' f2(16) and f2(17) are both 1325. This interval and every later row in this band
                ' therefore return 1325 at drag index 100.
                FuelZero = f2(16) - (f2(16) - f2(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f2(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                FuelZero = f2(17) - (f2(17) - f2(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f2(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                FuelZero = f2(18) - (f2(18) - f2(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f2(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f2(19) - (f2(19) - f2(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f2(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                FuelZero = f2(20) - (f2(20) - f2(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f2(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f2(21) - (f2(21) - f2(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f2(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f2(22) - (f2(22) - f2(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f2(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f2(23) - (f2(23) - f2(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f2(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f2(24) - (f2(24) - f2(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f2(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f2(25) - (f2(25) - f2(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f2(26)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' wd is measured from the drag index 100 column and runs from 1 to 49.
            wd = DragIndex - 100
            ' Drag index 120 gives 20 / 50 = 0.4 of the way from f2 towards f3.
            percent = wd / 50
            ' Every test below blends f2 (drag index 100) with f3 (drag index 150), using the
            ' fraction fixed before the chain. percent runs from 0.02 at drag index 101 to 0.98 at
            ' 149.
            If FuelIndex = 0 Then
                FuelZero = f2(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' For drag index 110 and fuel index 0.1, this call receives 0.0, 0.5 and 0.1, then
                ' 0, 0, 55 and 60, then 0.2.
                FuelZero = Interpolate(0.0, 0.5, FuelIndex, f2(0), f3(0), f2(1), f3(1), percent)
            ElseIf FuelIndex = 0.5 Then
                ' Drag index 130 at fuel index 0.5 gives 55 + (60 − 55) × 0.6 = 58.
                FuelZero = f2(1) + (f3(1) - f2(1)) * percent
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                FuelZero = Interpolate(0.5, 0.5, FuelIndex, f2(1), f3(1), f2(2), f3(2), percent)
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f2(2) + (f3(2) - f2(2)) * percent
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                FuelZero = Interpolate(1.0, 0.5, FuelIndex, f2(2), f3(2), f2(3), f3(3), percent)
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f2(3) + (f3(3) - f2(3)) * percent
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                ' For drag index 145 and fuel index 1.75, this call receives 1.5, 0.5 and 1.75,
                ' then 180, 190, 230 and 255, then 0.9.
                FuelZero = Interpolate(1.5, 0.5, FuelIndex, f2(3), f3(3), f2(4), f3(4), percent)
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f2(4) + (f3(4) - f2(4)) * percent
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                FuelZero = Interpolate(2.0, 0.5, FuelIndex, f2(4), f3(4), f2(5), f3(5), percent)
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f2(5) + (f3(5) - f2(5)) * percent
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                FuelZero = Interpolate(2.5, 0.5, FuelIndex, f2(5), f3(5), f2(6), f3(6), percent)
            ElseIf FuelIndex = 3.0 Then
                ' Drag index 140 at fuel index 3.0 gives 370 + (405 − 370) × 0.8 = 398.
                FuelZero = f2(6) + (f3(6) - f2(6)) * percent
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                FuelZero = Interpolate(3.0, 0.5, FuelIndex, f2(6), f3(6), f2(7), f3(7), percent)
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f2(7) + (f3(7) - f2(7)) * percent
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                FuelZero = Interpolate(3.5, 0.5, FuelIndex, f2(7), f3(7), f2(8), f3(8), percent)
            ElseIf FuelIndex = 4.0 Then
                ' Drag index 120 at fuel index 4.0 gives 525 + (570 − 525) × 0.4 = 543.
                FuelZero = f2(8) + (f3(8) - f2(8)) * percent
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                FuelZero = Interpolate(4.0, 0.5, FuelIndex, f2(8), f3(8), f2(9), f3(9), percent)
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f2(9) + (f3(9) - f2(9)) * percent
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                FuelZero = Interpolate(4.5, 0.5, FuelIndex, f2(9), f3(9), f2(10), f3(10), percent)
            ElseIf FuelIndex = 5.0 Then
                ' Drag index 102 at fuel index 5.0 gives 695 + (790 − 695) × 0.04 = 698.8, stored
                ' as 699.
                FuelZero = f2(10) + (f3(10) - f2(10)) * percent
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                FuelZero = Interpolate(5.0, 0.5, FuelIndex, f2(10), f3(10), f2(11), f3(11), percent)
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f2(11) + (f3(11) - f2(11)) * percent
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                FuelZero = Interpolate(5.5, 0.5, FuelIndex, f2(11), f3(11), f2(12), f3(12), percent)
            ElseIf FuelIndex = 6.0 Then
                ' Drag index 125 at fuel index 6.0 gives 895 + (1040 − 895) × 0.5 = 967.5, stored
                ' as 968.
                FuelZero = f2(12) + (f3(12) - f2(12)) * percent
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                FuelZero = Interpolate(6.0, 0.5, FuelIndex, f2(12), f3(12), f2(13), f3(13), percent)
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f2(13) + (f3(13) - f2(13)) * percent
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                FuelZero = Interpolate(6.5, 0.5, FuelIndex, f2(13), f3(13), f2(14), f3(14), percent)
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f2(14) + (f3(14) - f2(14)) * percent
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                FuelZero = Interpolate(7.0, 0.5, FuelIndex, f2(14), f3(14), f2(15), f3(15), percent)
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f2(15) + (f3(15) - f2(15)) * percent
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                FuelZero = Interpolate(7.5, 0.5, FuelIndex, f2(15), f3(15), f2(16), f3(16), percent)
            ElseIf FuelIndex = 8.0 Then
                ' From fuel index 8.0 upward f2 is 1325 and f3 is 1560, so every remaining exact
                ' row gives 1325 + 235 × percent. Drag index 120 reads 1325 + 94 = 1419.
                FuelZero = f2(16) + (f3(16) - f2(16)) * percent
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                FuelZero = Interpolate(8.0, 0.5, FuelIndex, f2(16), f3(16), f2(17), f3(17), percent)
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f2(17) + (f3(17) - f2(17)) * percent
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                FuelZero = Interpolate(8.5, 0.5, FuelIndex, f2(17), f3(17), f2(18), f3(18), percent)
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f2(18) + (f3(18) - f2(18)) * percent
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                FuelZero = Interpolate(9.0, 0.5, FuelIndex, f2(18), f3(18), f2(19), f3(19), percent)
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f2(19) + (f3(19) - f2(19)) * percent
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                FuelZero = Interpolate(9.5, 0.5, FuelIndex, f2(19), f3(19), f2(20), f3(20), percent)
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f2(20) + (f3(20) - f2(20)) * percent
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                FuelZero = Interpolate(10.0, 0.5, FuelIndex, f2(20), f3(20), f2(21), f3(21), percent)
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f2(21) + (f3(21) - f2(21)) * percent
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                FuelZero = Interpolate(10.5, 0.5, FuelIndex, f2(21), f3(21), f2(22), f3(22), percent)
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f2(22) + (f3(22) - f2(22)) * percent
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                FuelZero = Interpolate(11.0, 0.5, FuelIndex, f2(22), f3(22), f2(23), f3(23), percent)
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f2(23) + (f3(23) - f2(23)) * percent
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                FuelZero = Interpolate(11.5, 0.5, FuelIndex, f2(23), f3(23), f2(24), f3(24), percent)
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f2(24) + (f3(24) - f2(24)) * percent
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                FuelZero = Interpolate(12.0, 0.5, FuelIndex, f2(24), f3(24), f2(25), f3(25), percent)
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f2(25) + (f3(25) - f2(25)) * percent
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                FuelZero = Interpolate(12.5, 0.5, FuelIndex, f2(25), f3(25), f2(26), f3(26), percent)
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f2(26) + (f3(26) - f2(26)) * percent
            End If
        ElseIf DragIndex = 150 Then
            ' Drag index exactly 150 reads f3 alone.
            If FuelIndex = 0 Then
                FuelZero = f3(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                distance = 0.5 - 0.0
                percent = (FuelIndex - 0.0) / distance
                ' Fuel index 0.4 gives percent 0.8 and 0 + 60 × 0.8 = 48.
                FuelZero = f3(0) - (f3(0) - f3(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f3(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                FuelZero = f3(1) - (f3(1) - f3(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f3(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                FuelZero = f3(2) - (f3(2) - f3(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f3(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                FuelZero = f3(3) - (f3(3) - f3(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f3(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                FuelZero = f3(4) - (f3(4) - f3(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f3(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                ' Fuel index 2.7 gives percent 0.4 and 330 + (405 − 330) × 0.4 = 360.
                FuelZero = f3(5) - (f3(5) - f3(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f3(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                FuelZero = f3(6) - (f3(6) - f3(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f3(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                FuelZero = f3(7) - (f3(7) - f3(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f3(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                FuelZero = f3(8) - (f3(8) - f3(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f3(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                ' Fuel index 4.8 gives percent 0.6 and 675 + (790 − 675) × 0.6 = 744.
                FuelZero = f3(9) - (f3(9) - f3(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f3(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                ' Fuel index 5.25 gives percent 0.5 and 790 + (920 − 790) × 0.5 = 855.
                FuelZero = f3(10) - (f3(10) - f3(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f3(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                FuelZero = f3(11) - (f3(11) - f3(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f3(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                FuelZero = f3(12) - (f3(12) - f3(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f3(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                ' Fuel index 6.95 gives percent 0.9 and 1175 + (1300 − 1175) × 0.9 = 1287.5,
                ' stored as 1288.
                FuelZero = f3(13) - (f3(13) - f3(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f3(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                FuelZero = f3(14) - (f3(14) - f3(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f3(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                ' This is the last rising interval of f3. Fuel index 7.6 gives percent 0.2 and
                ' 1430 + 130 × 0.2 = 1456.
                FuelZero = f3(15) - (f3(15) - f3(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f3(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                ' f3(16) and f3(17) are both 1560, so from fuel index 8.0 to 13.0 every branch in
                ' this band returns 1560.
                FuelZero = f3(16) - (f3(16) - f3(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f3(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                FuelZero = f3(17) - (f3(17) - f3(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f3(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                FuelZero = f3(18) - (f3(18) - f3(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f3(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f3(19) - (f3(19) - f3(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f3(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                FuelZero = f3(20) - (f3(20) - f3(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f3(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f3(21) - (f3(21) - f3(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f3(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f3(22) - (f3(22) - f3(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f3(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f3(23) - (f3(23) - f3(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f3(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f3(24) - (f3(24) - f3(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f3(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f3(25) - (f3(25) - f3(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f3(26)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' wd is measured from the drag index 150 column, and this is the last band that is 50
            ' wide.
            wd = DragIndex - 150
            ' Drag index 175 gives 25 / 50 = 0.5, halfway between f3 and f4.
            percent = wd / 50
            If FuelIndex = 0.0 Then
                FuelZero = f3(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' For drag index 160 and fuel index 0.25, this call receives 0.0, 0.5 and 0.25,
                ' then 0, 0, 60 and 65, then 0.2.
                FuelZero = Interpolate(0.0, 0.5, FuelIndex, f3(0), f4(0), f3(1), f4(1), percent)
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f3(1) + (f4(1) - f3(1)) * percent
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                FuelZero = Interpolate(0.5, 0.5, FuelIndex, f3(1), f4(1), f3(2), f4(2), percent)
            ElseIf FuelIndex = 1.0 Then
                ' Drag index 190 at fuel index 1.0 gives 120 + (130 − 120) × 0.8 = 128.
                FuelZero = f3(2) + (f4(2) - f3(2)) * percent
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                FuelZero = Interpolate(1.0, 0.5, FuelIndex, f3(2), f4(2), f3(3), f4(3), percent)
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f3(3) + (f4(3) - f3(3)) * percent
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                FuelZero = Interpolate(1.5, 0.5, FuelIndex, f3(3), f4(3), f3(4), f4(4), percent)
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f3(4) + (f4(4) - f3(4)) * percent
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                FuelZero = Interpolate(2.0, 0.5, FuelIndex, f3(4), f4(4), f3(5), f4(5), percent)
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f3(5) + (f4(5) - f3(5)) * percent
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                FuelZero = Interpolate(2.5, 0.5, FuelIndex, f3(5), f4(5), f3(6), f4(6), percent)
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f3(6) + (f4(6) - f3(6)) * percent
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                FuelZero = Interpolate(3.0, 0.5, FuelIndex, f3(6), f4(6), f3(7), f4(7), percent)
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f3(7) + (f4(7) - f3(7)) * percent
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                FuelZero = Interpolate(3.5, 0.5, FuelIndex, f3(7), f4(7), f3(8), f4(8), percent)
            ElseIf FuelIndex = 4.0 Then
                ' Drag index 155 at fuel index 4.0 gives 570 + (620 − 570) × 0.1 = 575.
                FuelZero = f3(8) + (f4(8) - f3(8)) * percent
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                FuelZero = Interpolate(4.0, 0.5, FuelIndex, f3(8), f4(8), f3(9), f4(9), percent)
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f3(9) + (f4(9) - f3(9)) * percent
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                ' For drag index 195 and fuel index 4.9, this call receives 4.5, 0.5 and 4.9, then
                ' 675, 775, 790 and 945, then 0.9.
                FuelZero = Interpolate(4.5, 0.5, FuelIndex, f3(9), f4(9), f3(10), f4(10), percent)
            ElseIf FuelIndex = 5.0 Then
                ' Drag index 175 at fuel index 5.0 gives 790 + (945 − 790) × 0.5 = 867.5, stored
                ' as 868.
                FuelZero = f3(10) + (f4(10) - f3(10)) * percent
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                FuelZero = Interpolate(5.0, 0.5, FuelIndex, f3(10), f4(10), f3(11), f4(11), percent)
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f3(11) + (f4(11) - f3(11)) * percent
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                FuelZero = Interpolate(5.5, 0.5, FuelIndex, f3(11), f4(11), f3(12), f4(12), percent)
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f3(12) + (f4(12) - f3(12)) * percent
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                FuelZero = Interpolate(6.0, 0.5, FuelIndex, f3(12), f4(12), f3(13), f4(13), percent)
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f3(13) + (f4(13) - f3(13)) * percent
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                FuelZero = Interpolate(6.5, 0.5, FuelIndex, f3(13), f4(13), f3(14), f4(14), percent)
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f3(14) + (f4(14) - f3(14)) * percent
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                FuelZero = Interpolate(7.0, 0.5, FuelIndex, f3(14), f4(14), f3(15), f4(15), percent)
            ElseIf FuelIndex = 7.5 Then
                ' At fuel index 7.5, f4 has already reached 1875 while f3 is still at 1430. Drag
                ' index 180 gives 1430 + 445 × 0.6 = 1697.
                FuelZero = f3(15) + (f4(15) - f3(15)) * percent
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                FuelZero = Interpolate(7.5, 0.5, FuelIndex, f3(15), f4(15), f3(16), f4(16), percent)
            ElseIf FuelIndex = 8.0 Then
                ' From fuel index 8.0 upward f3 is 1560 and f4 is 1875, so every remaining exact
                ' row gives 1560 + 315 × percent. Drag index 175 reads 1717.5, stored as 1718.
                FuelZero = f3(16) + (f4(16) - f3(16)) * percent
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                FuelZero = Interpolate(8.0, 0.5, FuelIndex, f3(16), f4(16), f3(17), f4(17), percent)
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f3(17) + (f4(17) - f3(17)) * percent
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                FuelZero = Interpolate(8.5, 0.5, FuelIndex, f3(17), f4(17), f3(18), f4(18), percent)
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f3(18) + (f4(18) - f3(18)) * percent
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                FuelZero = Interpolate(9.0, 0.5, FuelIndex, f3(18), f4(18), f3(19), f4(19), percent)
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f3(19) + (f4(19) - f3(19)) * percent
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                FuelZero = Interpolate(9.5, 0.5, FuelIndex, f3(19), f4(19), f3(20), f4(20), percent)
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f3(20) + (f4(20) - f3(20)) * percent
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                FuelZero = Interpolate(10.0, 0.5, FuelIndex, f3(20), f4(20), f3(21), f4(21), percent)
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f3(21) + (f4(21) - f3(21)) * percent
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                FuelZero = Interpolate(10.5, 0.5, FuelIndex, f3(21), f4(21), f3(22), f4(22), percent)
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f3(22) + (f4(22) - f3(22)) * percent
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                FuelZero = Interpolate(11.0, 0.5, FuelIndex, f3(22), f4(22), f3(23), f4(23), percent)
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f3(23) + (f4(23) - f3(23)) * percent
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                FuelZero = Interpolate(11.5, 0.5, FuelIndex, f3(23), f4(23), f3(24), f4(24), percent)
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f3(24) + (f4(24) - f3(24)) * percent
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                FuelZero = Interpolate(12.0, 0.5, FuelIndex, f3(24), f4(24), f3(25), f4(25), percent)
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f3(25) + (f4(25) - f3(25)) * percent
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                FuelZero = Interpolate(12.5, 0.5, FuelIndex, f3(25), f4(25), f3(26), f4(26), percent)
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f3(26) + (f4(26) - f3(26)) * percent
            End If
        ElseIf DragIndex = 200 Then
            ' Drag index exactly 200 reads f4 alone. Above 200 the next column is at 300, not 250.
            If FuelIndex = 0.0 Then
                FuelZero = f4(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                distance = 0.5 - 0.0
                percent = (FuelIndex - 0.0) / distance
                ' Fuel index 0.1 gives percent 0.2 and 0 + 65 × 0.2 = 13.
                FuelZero = f4(0) - (f4(0) - f4(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f4(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                FuelZero = f4(1) - (f4(1) - f4(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f4(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                FuelZero = f4(2) - (f4(2) - f4(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f4(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                FuelZero = f4(3) - (f4(3) - f4(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f4(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                ' Fuel index 2.05 gives percent 0.1 and 270 + (350 − 270) × 0.1 = 278.
                FuelZero = f4(4) - (f4(4) - f4(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f4(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                FuelZero = f4(5) - (f4(5) - f4(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f4(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                FuelZero = f4(6) - (f4(6) - f4(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f4(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                ' Fuel index 3.6 gives percent 0.2 and 515 + (620 − 515) × 0.2 = 536.
                FuelZero = f4(7) - (f4(7) - f4(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f4(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                FuelZero = f4(8) - (f4(8) - f4(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f4(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                FuelZero = f4(9) - (f4(9) - f4(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f4(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                FuelZero = f4(10) - (f4(10) - f4(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f4(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                ' Fuel index 5.8 gives percent 0.6 and 1125 + (1320 − 1125) × 0.6 = 1242.
                FuelZero = f4(11) - (f4(11) - f4(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f4(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                ' For fuel index 6.1, (6.1 − 6.0) / 0.5 comes out just under 0.2 in Double
                ' arithmetic. 1320 + 180 × 0.2 is therefore a hair under 1356, and rounding to
                ' Integer gives 1356.
                FuelZero = f4(12) - (f4(12) - f4(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f4(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                FuelZero = f4(13) - (f4(13) - f4(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f4(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                ' This is the last rising interval of f4. Fuel index 7.3 gives percent 0.6 and
                ' 1675 + 200 × 0.6 = 1795.
                FuelZero = f4(14) - (f4(14) - f4(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f4(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                ' f4(15) and f4(16) are both 1875, so from fuel index 7.5 on every branch here
                ' returns 1875.
                FuelZero = f4(15) - (f4(15) - f4(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f4(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                FuelZero = f4(16) - (f4(16) - f4(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f4(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                FuelZero = f4(17) - (f4(17) - f4(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f4(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                FuelZero = f4(18) - (f4(18) - f4(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f4(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f4(19) - (f4(19) - f4(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f4(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                FuelZero = f4(20) - (f4(20) - f4(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f4(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f4(21) - (f4(21) - f4(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f4(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f4(22) - (f4(22) - f4(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f4(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f4(23) - (f4(23) - f4(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f4(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f4(24) - (f4(24) - f4(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f4(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f4(25) - (f4(25) - f4(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f4(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' wd is measured from the drag index 200 column and runs from 1 to 99.
            wd = DragIndex - 200
            ' From drag index 200 upward the chart columns are 100 apart: f4 at 200, f5 at 300 and
            ' f6 at 400. So this band and the 300–400 band divide the offset by 100, not by 50 as
            ' the lower bands do. Drag index 250 gives 0.5. Dividing by 50 would give 1.0 and read
            ' the f5 value at drag index 250.
            percent = wd / 100
            ' Every test below blends f4 (drag index 200) with f5 (drag index 300). percent runs
            ' from 0.01 at drag index 201 to 0.99 at 299.
            If FuelIndex = 0 Then
                FuelZero = f4(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' For drag index 210 and fuel index 0.45, this call receives 0.0, 0.5 and 0.45,
                ' then 0, 0, 65 and 70, then 0.1.
                FuelZero = Interpolate(0.0, 0.5, FuelIndex, f4(0), f5(0), f4(1), f5(1), percent)
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f4(1) + (f5(1) - f4(1)) * percent
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                FuelZero = Interpolate(0.5, 0.5, FuelIndex, f4(1), f5(1), f4(2), f5(2), percent)
            ElseIf FuelIndex = 1.0 Then
                ' Drag index 270 at fuel index 1.0 gives 130 + (140 − 130) × 0.7 = 137.
                FuelZero = f4(2) + (f5(2) - f4(2)) * percent
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                FuelZero = Interpolate(1.0, 0.5, FuelIndex, f4(2), f5(2), f4(3), f5(3), percent)
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f4(3) + (f5(3) - f4(3)) * percent
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                FuelZero = Interpolate(1.5, 0.5, FuelIndex, f4(3), f5(3), f4(4), f5(4), percent)
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f4(4) + (f5(4) - f4(4)) * percent
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                FuelZero = Interpolate(2.0, 0.5, FuelIndex, f4(4), f5(4), f4(5), f5(5), percent)
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f4(5) + (f5(5) - f4(5)) * percent
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                FuelZero = Interpolate(2.5, 0.5, FuelIndex, f4(5), f5(5), f4(6), f5(6), percent)
            ElseIf FuelIndex = 3.0 Then
                ' Drag index 250 at fuel index 3.0 gives 425 + (470 − 425) × 0.5 = 447.5, stored
                ' as 448.
                FuelZero = f4(6) + (f5(6) - f4(6)) * percent
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                FuelZero = Interpolate(3.0, 0.5, FuelIndex, f4(6), f5(6), f4(7), f5(7), percent)
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f4(7) + (f5(7) - f4(7)) * percent
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                FuelZero = Interpolate(3.5, 0.5, FuelIndex, f4(7), f5(7), f4(8), f5(8), percent)
            ElseIf FuelIndex = 4.0 Then
                ' Drag index 225 at fuel index 4.0 gives 620 + (690 − 620) × 0.25 = 637.5, stored
                ' as 638.
                FuelZero = f4(8) + (f5(8) - f4(8)) * percent
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                FuelZero = Interpolate(4.0, 0.5, FuelIndex, f4(8), f5(8), f4(9), f5(9), percent)
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f4(9) + (f5(9) - f4(9)) * percent
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                ' For drag index 299 and fuel index 4.75, this call receives 4.5, 0.5 and 4.75,
                ' then 775, 870, 945 and 1070, then 0.99.
                FuelZero = Interpolate(4.5, 0.5, FuelIndex, f4(9), f5(9), f4(10), f5(10), percent)
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f4(10) + (f5(10) - f4(10)) * percent
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                FuelZero = Interpolate(5.0, 0.5, FuelIndex, f4(10), f5(10), f4(11), f5(11), percent)
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f4(11) + (f5(11) - f4(11)) * percent
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                FuelZero = Interpolate(5.5, 0.5, FuelIndex, f4(11), f5(11), f4(12), f5(12), percent)
            ElseIf FuelIndex = 6.0 Then
                ' Drag index 280 at fuel index 6.0 gives 1320 + (1570 − 1320) × 0.8 = 1520.
                FuelZero = f4(12) + (f5(12) - f4(12)) * percent
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                FuelZero = Interpolate(6.0, 0.5, FuelIndex, f4(12), f5(12), f4(13), f5(13), percent)
            ElseIf FuelIndex = 6.5 Then
                ' At fuel index 6.5, f5 has already reached 1925 while f4 is at 1500, a gap of
                ' 425. Drag index 240 gives 1500 + 425 × 0.4 = 1670.
                FuelZero = f4(13) + (f5(13) - f4(13)) * percent
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                FuelZero = Interpolate(6.5, 0.5, FuelIndex, f4(13), f5(13), f4(14), f5(14), percent)
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f4(14) + (f5(14) - f4(14)) * percent
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                FuelZero = Interpolate(7.0, 0.5, FuelIndex, f4(14), f5(14), f4(15), f5(15), percent)
            ElseIf FuelIndex = 7.5 Then
                ' From fuel index 7.5 upward f4 is 1875 and f5 is 1925, so every remaining exact
                ' row gives 1875 + 50 × percent. Drag index 250 reads 1900.
                FuelZero = f4(15) + (f5(15) - f4(15)) * percent
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                FuelZero = Interpolate(7.5, 0.5, FuelIndex, f4(15), f5(15), f4(16), f5(16), percent)
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f4(16) + (f5(16) - f4(16)) * percent
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                FuelZero = Interpolate(8.0, 0.5, FuelIndex, f4(16), f5(16), f4(17), f5(17), percent)
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f4(17) + (f5(17) - f4(17)) * percent
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                FuelZero = Interpolate(8.5, 0.5, FuelIndex, f4(17), f5(17), f4(18), f5(18), percent)
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f4(18) + (f5(18) - f4(18)) * percent
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                FuelZero = Interpolate(9.0, 0.5, FuelIndex, f4(18), f5(18), f4(19), f5(19), percent)
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f4(19) + (f5(19) - f4(19)) * percent
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                FuelZero = Interpolate(9.5, 0.5, FuelIndex, f4(19), f5(19), f4(20), f5(20), percent)
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f4(20) + (f5(20) - f4(20)) * percent
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                FuelZero = Interpolate(10.0, 0.5, FuelIndex, f4(20), f5(20), f4(21), f5(21), percent)
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f4(21) + (f5(21) - f4(21)) * percent
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                FuelZero = Interpolate(10.5, 0.5, FuelIndex, f4(21), f5(21), f4(22), f5(22), percent)
            ElseIf FuelIndex = 11.0 Then
                ' Drag index 201 at fuel index 11.0 gives 1875 + 50 × 0.01 = 1875.5, stored as
                ' 1876, the even neighbour.
                FuelZero = f4(22) + (f5(22) - f4(22)) * percent
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                FuelZero = Interpolate(11.0, 0.5, FuelIndex, f4(22), f5(22), f4(23), f5(23), percent)
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f4(23) + (f5(23) - f4(23)) * percent
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                FuelZero = Interpolate(11.5, 0.5, FuelIndex, f4(23), f5(23), f4(24), f5(24), percent)
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f4(24) + (f5(24) - f4(24)) * percent
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                FuelZero = Interpolate(12.0, 0.5, FuelIndex, f4(24), f5(24), f4(25), f5(25), percent)
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f4(25) + (f5(25) - f4(25)) * percent
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                FuelZero = Interpolate(12.5, 0.5, FuelIndex, f4(25), f5(25), f4(26), f5(26), percent)
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f4(26) + (f5(26) - f4(26)) * percent
            End If
        ElseIf DragIndex = 300 Then
            ' Drag index exactly 300 reads f5 alone.
            If FuelIndex = 0 Then
                FuelZero = f5(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                distance = 0.5 - 0.0
                percent = (FuelIndex - 0.0) / distance
                ' Fuel index 0.3 gives percent 0.6 and 0 + 70 × 0.6 = 42.
                FuelZero = f5(0) - (f5(0) - f5(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f5(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                FuelZero = f5(1) - (f5(1) - f5(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f5(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                FuelZero = f5(2) - (f5(2) - f5(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f5(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                FuelZero = f5(3) - (f5(3) - f5(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f5(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                ' Fuel index 2.4 gives percent 0.8 and 280 + (375 − 280) × 0.8 = 356.
                FuelZero = f5(4) - (f5(4) - f5(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f5(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                FuelZero = f5(5) - (f5(5) - f5(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f5(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                FuelZero = f5(6) - (f5(6) - f5(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f5(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                ' Fuel index 3.8 gives percent 0.6 and 570 + (690 − 570) × 0.6 = 642.
                FuelZero = f5(7) - (f5(7) - f5(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f5(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                FuelZero = f5(8) - (f5(8) - f5(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f5(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                FuelZero = f5(9) - (f5(9) - f5(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f5(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                ' Fuel index 5.3 gives percent 0.6 and 1070 + (1280 − 1070) × 0.6 = 1196.
                FuelZero = f5(10) - (f5(10) - f5(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f5(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                ' Fuel index 5.9 gives percent 0.8 and 1280 + (1570 − 1280) × 0.8 = 1512.
                FuelZero = f5(11) - (f5(11) - f5(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f5(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                ' Fuel index 6.25 gives percent 0.5 and 1570 + (1925 − 1570) × 0.5 = 1747.5,
                ' stored as 1748.
                FuelZero = f5(12) - (f5(12) - f5(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f5(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                ' f5(13) and f5(14) are both 1925, so from fuel index 6.5 on every branch in this
                ' band returns 1925.
                FuelZero = f5(13) - (f5(13) - f5(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f5(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                FuelZero = f5(14) - (f5(14) - f5(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f5(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                FuelZero = f5(15) - (f5(15) - f5(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f5(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                FuelZero = f5(16) - (f5(16) - f5(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f5(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                FuelZero = f5(17) - (f5(17) - f5(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f5(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                FuelZero = f5(18) - (f5(18) - f5(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f5(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f5(19) - (f5(19) - f5(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f5(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                FuelZero = f5(20) - (f5(20) - f5(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f5(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f5(21) - (f5(21) - f5(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f5(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f5(22) - (f5(22) - f5(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f5(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f5(23) - (f5(23) - f5(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f5(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f5(24) - (f5(24) - f5(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f5(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f5(25) - (f5(25) - f5(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f5(26)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' wd is measured from the drag index 300 column and runs from 1 to 99.
            wd = DragIndex - 300
            ' This band is 100 wide like the 200–300 band. Drag index 350 gives 0.5, halfway
            ' between f5 and f6.
            percent = wd / 100
            ' Every test below blends f5 (drag index 300) with f6 (drag index 400). percent runs
            ' from 0.01 at drag index 301 to 0.99 at 399.
            If FuelIndex = 0.0 Then
                FuelZero = f5(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                ' For drag index 320 and fuel index 0.2, this call receives 0.0, 0.5 and 0.2, then
                ' 0, 0, 70 and 75, then 0.2.
                FuelZero = Interpolate(0.0, 0.5, FuelIndex, f5(0), f6(0), f5(1), f6(1), percent)
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f5(1) + (f6(1) - f5(1)) * percent
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                FuelZero = Interpolate(0.5, 0.5, FuelIndex, f5(1), f6(1), f5(2), f6(2), percent)
            ElseIf FuelIndex = 1.0 Then
                ' Drag index 330 at fuel index 1.0 gives 140 + (150 − 140) × 0.3 = 143.
                FuelZero = f5(2) + (f6(2) - f5(2)) * percent
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                FuelZero = Interpolate(1.0, 0.5, FuelIndex, f5(2), f6(2), f5(3), f6(3), percent)
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f5(3) + (f6(3) - f5(3)) * percent
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                FuelZero = Interpolate(1.5, 0.5, FuelIndex, f5(3), f6(3), f5(4), f6(4), percent)
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f5(4) + (f6(4) - f5(4)) * percent
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                FuelZero = Interpolate(2.0, 0.5, FuelIndex, f5(4), f6(4), f5(5), f6(5), percent)
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f5(5) + (f6(5) - f5(5)) * percent
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                FuelZero = Interpolate(2.5, 0.5, FuelIndex, f5(5), f6(5), f5(6), f6(6), percent)
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f5(6) + (f6(6) - f5(6)) * percent
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                ' For drag index 399 and fuel index 3.2, this call receives 3.0, 0.5 and 3.2, then
                ' 470, 520, 570 and 630, then 0.99.
                FuelZero = Interpolate(3.0, 0.5, FuelIndex, f5(6), f6(6), f5(7), f6(7), percent)
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f5(7) + (f6(7) - f5(7)) * percent
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                FuelZero = Interpolate(3.5, 0.5, FuelIndex, f5(7), f6(7), f5(8), f6(8), percent)
            ElseIf FuelIndex = 4.0 Then
                ' Drag index 375 at fuel index 4.0 gives 690 + (790 − 690) × 0.75 = 765.
                FuelZero = f5(8) + (f6(8) - f5(8)) * percent
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                FuelZero = Interpolate(4.0, 0.5, FuelIndex, f5(8), f6(8), f5(9), f6(9), percent)
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f5(9) + (f6(9) - f5(9)) * percent
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                FuelZero = Interpolate(4.5, 0.5, FuelIndex, f5(9), f6(9), f5(10), f6(10), percent)
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f5(10) + (f6(10) - f5(10)) * percent
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                FuelZero = Interpolate(5.0, 0.5, FuelIndex, f5(10), f6(10), f5(11), f6(11), percent)
            ElseIf FuelIndex = 5.5 Then
                ' Drag index 310 at fuel index 5.5 gives 1280 + (1575 − 1280) × 0.1 = 1309.5,
                ' stored as 1310.
                FuelZero = f5(11) + (f6(11) - f5(11)) * percent
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                FuelZero = Interpolate(5.5, 0.5, FuelIndex, f5(11), f6(11), f5(12), f6(12), percent)
            ElseIf FuelIndex = 6.0 Then
                ' Drag index 350 at fuel index 6.0 gives 1570 + (2000 − 1570) × 0.5 = 1785.
                FuelZero = f5(12) + (f6(12) - f5(12)) * percent
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                ' For drag index 350 and fuel index 6.25, this call receives 6.0, 0.5 and 6.25,
                ' then 1570, 2000, 1925 and 2000, then 0.5. Both f6 values are 2000 because f6 is
                ' already flat on these rows.
                FuelZero = Interpolate(6.0, 0.5, FuelIndex, f5(12), f6(12), f5(13), f6(13), percent)
            ElseIf FuelIndex = 6.5 Then
                ' From fuel index 6.5 upward, f5 and f6 are both flat at 1925 and 2000. Every
                ' remaining row in this band therefore gives 1925 + 75 × percent. Drag index 350
                ' reads 1962.5, stored as 1962.
                FuelZero = f5(13) + (f6(13) - f5(13)) * percent
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                FuelZero = Interpolate(6.5, 0.5, FuelIndex, f5(13), f6(13), f5(14), f6(14), percent)
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f5(14) + (f6(14) - f5(14)) * percent
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                FuelZero = Interpolate(7.0, 0.5, FuelIndex, f5(14), f6(14), f5(15), f6(15), percent)
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f5(15) + (f6(15) - f5(15)) * percent
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                FuelZero = Interpolate(7.5, 0.5, FuelIndex, f5(15), f6(15), f5(16), f6(16), percent)
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f5(16) + (f6(16) - f5(16)) * percent
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                FuelZero = Interpolate(8.0, 0.5, FuelIndex, f5(16), f6(16), f5(17), f6(17), percent)
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f5(17) + (f6(17) - f5(17)) * percent
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                FuelZero = Interpolate(8.5, 0.5, FuelIndex, f5(17), f6(17), f5(18), f6(18), percent)
            ElseIf FuelIndex = 9.0 Then
                ' Drag index 301 at fuel index 9.0 gives 1925 + 75 × 0.01 = 1925.75, stored as
                ' 1926.
                FuelZero = f5(18) + (f6(18) - f5(18)) * percent
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                FuelZero = Interpolate(9.0, 0.5, FuelIndex, f5(18), f6(18), f5(19), f6(19), percent)
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f5(19) + (f6(19) - f5(19)) * percent
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                FuelZero = Interpolate(9.5, 0.5, FuelIndex, f5(19), f6(19), f5(20), f6(20), percent)
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f5(20) + (f6(20) - f5(20)) * percent
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                FuelZero = Interpolate(10.0, 0.5, FuelIndex, f5(20), f6(20), f5(21), f6(21), percent)
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f5(21) + (f6(21) - f5(21)) * percent
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                FuelZero = Interpolate(10.5, 0.5, FuelIndex, f5(21), f6(21), f5(22), f6(22), percent)
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f5(22) + (f6(22) - f5(22)) * percent
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                FuelZero = Interpolate(11.0, 0.5, FuelIndex, f5(22), f6(22), f5(23), f6(23), percent)
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f5(23) + (f6(23) - f5(23)) * percent
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                FuelZero = Interpolate(11.5, 0.5, FuelIndex, f5(23), f6(23), f5(24), f6(24), percent)
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f5(24) + (f6(24) - f5(24)) * percent
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                FuelZero = Interpolate(12.0, 0.5, FuelIndex, f5(24), f6(24), f5(25), f6(25), percent)
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f5(25) + (f6(25) - f5(25)) * percent
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                FuelZero = Interpolate(12.5, 0.5, FuelIndex, f5(25), f6(25), f5(26), f6(26), percent)
            ElseIf FuelIndex = 13.0 Then
                FuelZero = f5(26) + (f6(26) - f5(26)) * percent
            End If
        ElseIf DragIndex = 400 Then
            ' Drag index exactly 400 reads f6 alone. It is the highest drag index that produces a
            ' nonzero figure.
            If FuelIndex = 0 Then
                FuelZero = f6(0)
            ElseIf FuelIndex > 0.0 And FuelIndex < 0.5 Then
                distance = 0.5 - 0.0
                percent = (FuelIndex - 0.0) / distance
                ' Fuel index 0.1 gives percent 0.2 and 0 + 75 × 0.2 = 15.
                FuelZero = f6(0) - (f6(0) - f6(1)) * percent
            ElseIf FuelIndex = 0.5 Then
                FuelZero = f6(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1.0 Then
                distance = 1.0 - 0.5
                percent = (FuelIndex - 0.5) / distance
                FuelZero = f6(1) - (f6(1) - f6(2)) * percent
            ElseIf FuelIndex = 1.0 Then
                FuelZero = f6(2)
            ElseIf FuelIndex > 1.0 And FuelIndex < 1.5 Then
                distance = 1.5 - 1.0
                percent = (FuelIndex - 1.0) / distance
                ' Fuel index 1.05 gives percent 0.1 and 150 + (225 − 150) × 0.1 = 157.5, stored as
                ' 158.
                FuelZero = f6(2) - (f6(2) - f6(3)) * percent
            ElseIf FuelIndex = 1.5 Then
                FuelZero = f6(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2.0 Then
                distance = 2.0 - 1.5
                percent = (FuelIndex - 1.5) / distance
                FuelZero = f6(3) - (f6(3) - f6(4)) * percent
            ElseIf FuelIndex = 2.0 Then
                FuelZero = f6(4)
            ElseIf FuelIndex > 2.0 And FuelIndex < 2.5 Then
                distance = 2.5 - 2.0
                percent = (FuelIndex - 2.0) / distance
                FuelZero = f6(4) - (f6(4) - f6(5)) * percent
            ElseIf FuelIndex = 2.5 Then
                FuelZero = f6(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3.0 Then
                distance = 3.0 - 2.5
                percent = (FuelIndex - 2.5) / distance
                FuelZero = f6(5) - (f6(5) - f6(6)) * percent
            ElseIf FuelIndex = 3.0 Then
                FuelZero = f6(6)
            ElseIf FuelIndex > 3.0 And FuelIndex < 3.5 Then
                distance = 3.5 - 3.0
                percent = (FuelIndex - 3.0) / distance
                ' Fuel index 3.4 gives percent 0.8 and 520 + (630 − 520) × 0.8 = 608.
                FuelZero = f6(6) - (f6(6) - f6(7)) * percent
            ElseIf FuelIndex = 3.5 Then
                FuelZero = f6(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4.0 Then
                distance = 4.0 - 3.5
                percent = (FuelIndex - 3.5) / distance
                FuelZero = f6(7) - (f6(7) - f6(8)) * percent
            ElseIf FuelIndex = 4.0 Then
                FuelZero = f6(8)
            ElseIf FuelIndex > 4.0 And FuelIndex < 4.5 Then
                distance = 4.5 - 4.0
                percent = (FuelIndex - 4.0) / distance
                ' Fuel index 4.3 gives percent 0.6 and 790 + (1000 − 790) × 0.6 = 916.
                FuelZero = f6(8) - (f6(8) - f6(9)) * percent
            ElseIf FuelIndex = 4.5 Then
                FuelZero = f6(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5.0 Then
                distance = 5.0 - 4.5
                percent = (FuelIndex - 4.5) / distance
                FuelZero = f6(9) - (f6(9) - f6(10)) * percent
            ElseIf FuelIndex = 5.0 Then
                FuelZero = f6(10)
            ElseIf FuelIndex > 5.0 And FuelIndex < 5.5 Then
                distance = 5.5 - 5.0
                percent = (FuelIndex - 5.0) / distance
                ' Fuel index 5.2 gives percent 0.4 and 1275 + (1575 − 1275) × 0.4 = 1395.
                FuelZero = f6(10) - (f6(10) - f6(11)) * percent
            ElseIf FuelIndex = 5.5 Then
                FuelZero = f6(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6.0 Then
                distance = 6.0 - 5.5
                percent = (FuelIndex - 5.5) / distance
                ' Fuel index 5.75 gives percent 0.5 and 1575 + (2000 − 1575) × 0.5 = 1787.5,
                ' stored as 1788.
                FuelZero = f6(11) - (f6(11) - f6(12)) * percent
            ElseIf FuelIndex = 6.0 Then
                FuelZero = f6(12)
            ElseIf FuelIndex > 6.0 And FuelIndex < 6.5 Then
                distance = 6.5 - 6.0
                percent = (FuelIndex - 6.0) / distance
                ' f6(12) and f6(13) are both 2000, so from fuel index 6.0 on every branch here
                ' returns 2000.
                FuelZero = f6(12) - (f6(12) - f6(13)) * percent
            ElseIf FuelIndex = 6.5 Then
                FuelZero = f6(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7.0 Then
                distance = 7.0 - 6.5
                percent = (FuelIndex - 6.5) / distance
                FuelZero = f6(13) - (f6(13) - f6(14)) * percent
            ElseIf FuelIndex = 7.0 Then
                FuelZero = f6(14)
            ElseIf FuelIndex > 7.0 And FuelIndex < 7.5 Then
                distance = 7.5 - 7.0
                percent = (FuelIndex - 7.0) / distance
                FuelZero = f6(14) - (f6(14) - f6(15)) * percent
            ElseIf FuelIndex = 7.5 Then
                FuelZero = f6(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8.0 Then
                distance = 8.0 - 7.5
                percent = (FuelIndex - 7.5) / distance
                FuelZero = f6(15) - (f6(15) - f6(16)) * percent
            ElseIf FuelIndex = 8.0 Then
                FuelZero = f6(16)
            ElseIf FuelIndex > 8.0 And FuelIndex < 8.5 Then
                distance = 8.5 - 8.0
                percent = (FuelIndex - 8.0) / distance
                FuelZero = f6(16) - (f6(16) - f6(17)) * percent
            ElseIf FuelIndex = 8.5 Then
                FuelZero = f6(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9.0 Then
                distance = 9.0 - 8.5
                percent = (FuelIndex - 8.5) / distance
                FuelZero = f6(17) - (f6(17) - f6(18)) * percent
            ElseIf FuelIndex = 9.0 Then
                FuelZero = f6(18)
            ElseIf FuelIndex > 9.0 And FuelIndex < 9.5 Then
                distance = 9.5 - 9.0
                percent = (FuelIndex - 9.0) / distance
                FuelZero = f6(18) - (f6(18) - f6(19)) * percent
            ElseIf FuelIndex = 9.5 Then
                FuelZero = f6(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10.0 Then
                distance = 10.0 - 9.5
                percent = (FuelIndex - 9.5) / distance
                FuelZero = f6(19) - (f6(19) - f6(20)) * percent
            ElseIf FuelIndex = 10.0 Then
                FuelZero = f6(20)
            ElseIf FuelIndex > 10.0 And FuelIndex < 10.5 Then
                distance = 10.5 - 10.0
                percent = (FuelIndex - 10.0) / distance
                FuelZero = f6(20) - (f6(20) - f6(21)) * percent
            ElseIf FuelIndex = 10.5 Then
                FuelZero = f6(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11.0 Then
                distance = 11.0 - 10.5
                percent = (FuelIndex - 10.5) / distance
                FuelZero = f6(21) - (f6(21) - f6(22)) * percent
            ElseIf FuelIndex = 11.0 Then
                FuelZero = f6(22)
            ElseIf FuelIndex > 11.0 And FuelIndex < 11.5 Then
                distance = 11.5 - 11.0
                percent = (FuelIndex - 11.0) / distance
                FuelZero = f6(22) - (f6(22) - f6(23)) * percent
            ElseIf FuelIndex = 11.5 Then
                FuelZero = f6(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12.0 Then
                distance = 12.0 - 11.5
                percent = (FuelIndex - 11.5) / distance
                FuelZero = f6(23) - (f6(23) - f6(24)) * percent
            ElseIf FuelIndex = 12.0 Then
                FuelZero = f6(24)
            ElseIf FuelIndex > 12.0 And FuelIndex < 12.5 Then
                distance = 12.5 - 12.0
                percent = (FuelIndex - 12.0) / distance
                FuelZero = f6(24) - (f6(24) - f6(25)) * percent
            ElseIf FuelIndex = 12.5 Then
                FuelZero = f6(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13.0 Then
                distance = 13.0 - 12.5
                percent = (FuelIndex - 12.5) / distance
                FuelZero = f6(25) - (f6(25) - f6(26)) * percent
            ElseIf FuelIndex = 13.0 Then
                ' Fuel index 13.0 reads 2000, the highest value the tables hold. The temperature
                ' correction then scales it. ISA_Dev +10 gives 2000 + 20 × 4.7 = 2094, and ISA_Dev
                ' −20 gives 2000 + 20 × (−1.6) = 1968.
                FuelZero = f6(26)
            End If
        End If

        ' The temperature correction starts from the chart figure after it has already been
        ' rounded, and rounds again on assignment. The result can therefore differ slightly from
        ' rounding once at the end. An ISA_Dev of 0 skips both branches and returns the chart
        ' figure unchanged. An ISA_Dev large enough to push the result past the Integer range
        ' raises OverflowException on the assignment.
        If ISA_Dev < 0 Then
            ' Below standard, the figure drops by 0.08 percent per unit of ISA_Dev. FuelZero / 100
            ' is floating division, so nothing is truncated before the multiply. Example: 1000 at
            ' ISA_Dev −10 gives 1000 + 10 × (−0.8) = 992.
            FuelZero = FuelZero + (FuelZero / 100) * (0.08 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then

            ' Above standard, the figure rises by 0.47 percent per unit, almost six times the rate
            ' used below standard. Example: 1000 at ISA_Dev +10 gives 1000 + 10 × 4.7 = 1047.
            ' Another: 485 at +3 gives 485 + 4.85 × 1.41 = 491.84, stored as 492.
            FuelZero = FuelZero + (FuelZero / 100) * (0.47 * ISA_Dev)
        End If

        ' For an input outside the chart, the value here is 0 whether or not a correction ran,
        ' because any percentage of 0 is still 0.
        Return FuelZero

    End Function

End Class
