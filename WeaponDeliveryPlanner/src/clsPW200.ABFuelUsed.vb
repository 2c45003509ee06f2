Partial Public Class clsPW200

    ''' <summary>
    ''' Returns the charted value for FuelIndex and DragIndex, scaled for ISA_Dev. FuelIndex is
    ''' charted in steps of 0.5 from 0 to 15. DragIndex is charted in columns at 0, 50, 100, 150,
    ''' 200, 300 and 400. A value between two steps or two columns is blended linearly. The result
    ''' is an Integer, so each lookup is rounded half to even when stored, before the ISA step runs.
    ''' </summary>
    Function ABFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer
        'A/B fuel flow

        Dim Kg_Zero(30), Kg_50(30), Kg_100(30), Kg_150(30), Kg_200(30), Kg_300(30), Kg_400(30) As Integer    'fuel flow values
        ' InterVal is a fraction from 0 to 1 with two uses. In the branches for an exact drag
        ' column it is the position of FuelIndex between two half-step breakpoints. In the
        ' branches between two columns it is the position of DragIndex between those columns.
        ' Every branch that reads it sets it first.
        Dim InterVal As Double

        ' Every table must keep 0 at index 0. The FuelIndex = 0 branches between two drag columns
        ' return the lower column's index-0 entry without a drag blend, and that matches a blend
        ' only while both columns hold the same value there. The tables are filled on every call,
        ' so no state carries from one call to the next.
        Kg_Zero(0) = 0
        ' Each array is declared with upper bound 30, so it has 31 slots, numbered 0 to 30. Slot i
        ' is the breakpoint for FuelIndex i * 0.5. Slot 1 is FuelIndex 0.5, slot 2 is FuelIndex 1,
        ' and slot 30 is FuelIndex 15. Every slot is written here before any branch reads it. The
        ' branches look up a slot by its fixed literal index, so a table edit changes only the one
        ' breakpoint it touches.
        Kg_Zero(1) = 65
        Kg_Zero(2) = 130
        Kg_Zero(3) = 200
        Kg_Zero(4) = 270
        Kg_Zero(5) = 335
        Kg_Zero(6) = 400
        Kg_Zero(7) = 455
        Kg_Zero(8) = 510
        ' The step from slot 8 to slot 9 is 75, wider than the 55 step before it. At drag 0,
        ' FuelIndex 4.25 blends 510 and 585 at t = 0.5, giving 547.5, which is stored as 548.
        Kg_Zero(9) = 585
        Kg_Zero(10) = 660
        Kg_Zero(11) = 730
        Kg_Zero(12) = 800
        Kg_Zero(13) = 865
        Kg_Zero(14) = 930
        Kg_Zero(15) = 1010
        Kg_Zero(16) = 1090
        ' At drag 0, FuelIndex 8.25 blends slots 16 and 17: 1090 + (1148 - 1090) * 0.5 = 1119.
        Kg_Zero(17) = 1148
        Kg_Zero(18) = 1205
        Kg_Zero(19) = 1265
        Kg_Zero(20) = 1325
        Kg_Zero(21) = 1383
        Kg_Zero(22) = 1440
        Kg_Zero(23) = 1505
        Kg_Zero(24) = 1575
        Kg_Zero(25) = 1638
        Kg_Zero(26) = 1700
        Kg_Zero(27) = 1765
        Kg_Zero(28) = 1830
        Kg_Zero(29) = 1913
        ' Slot 30 is what drag 0 returns for FuelIndex exactly 15. It is also the upper end of the
        ' 14.5 to 15 gap at drag 0.
        Kg_Zero(30) = 1995

        Kg_50(0) = 0
        ' The drag 50 table rises faster than the drag 0 table at every slot after 0. For example,
        ' slot 1 is 83 here against 65 for drag 0. A blend between the two columns therefore grows
        ' with DragIndex.
        Kg_50(1) = 83
        Kg_50(2) = 165
        Kg_50(3) = 245
        Kg_50(4) = 325
        Kg_50(5) = 390
        Kg_50(6) = 455
        Kg_50(7) = 526
        Kg_50(8) = 598
        Kg_50(9) = 674
        Kg_50(10) = 750
        Kg_50(11) = 824
        Kg_50(12) = 898
        Kg_50(13) = 971
        Kg_50(14) = 1045
        Kg_50(15) = 1125
        Kg_50(16) = 1205
        Kg_50(17) = 1279
        Kg_50(18) = 1353
        Kg_50(19) = 1426
        Kg_50(20) = 1500
        Kg_50(21) = 1573
        Kg_50(22) = 1645
        Kg_50(23) = 1726
        Kg_50(24) = 1808
        Kg_50(25) = 1889
        Kg_50(26) = 1970
        Kg_50(27) = 2053
        Kg_50(28) = 2135
        Kg_50(29) = 2241
        ' Slot 30 of the drag 50 table is 2348, against 1995 for drag 0. At FuelIndex 15 the 0 to
        ' 50 blend covers that 353 gap in steps of 7.06 per drag unit.
        Kg_50(30) = 2348

        Kg_100(0) = 0
        ' The drag 100 table starts with two equal steps of 100. At drag 100, FuelIndex 0.25 gives
        ' 50 and FuelIndex 0.75 gives 150, and no rounding is needed.
        Kg_100(1) = 100
        Kg_100(2) = 200
        Kg_100(3) = 290
        Kg_100(4) = 380
        Kg_100(5) = 445
        Kg_100(6) = 510
        Kg_100(7) = 598
        Kg_100(8) = 685
        Kg_100(9) = 763
        Kg_100(10) = 840
        Kg_100(11) = 918
        Kg_100(12) = 995
        Kg_100(13) = 1078
        Kg_100(14) = 1160
        Kg_100(15) = 1240
        Kg_100(16) = 1320
        Kg_100(17) = 1410
        Kg_100(18) = 1500
        Kg_100(19) = 1588
        Kg_100(20) = 1675
        Kg_100(21) = 1763
        Kg_100(22) = 1850
        Kg_100(23) = 1945
        Kg_100(24) = 2040
        Kg_100(25) = 2140
        Kg_100(26) = 2240
        Kg_100(27) = 2340
        Kg_100(28) = 2440
        Kg_100(29) = 2570
        ' Slot 30 of the drag 100 table, 2700, is higher than slot 30 of the drag 150 table, which
        ' is 2695. At FuelIndex 15 the 100 to 150 blend therefore falls slightly as DragIndex
        ' rises.
        Kg_100(30) = 2700

        ' Kg_150 holds 2695 from index 26 (FuelIndex 13) to the end, so above FuelIndex 13 the 150
        ' column gives a constant 2695.
        Kg_150(0) = 0
        ' Slot 1 of the drag 150 table is 113, so at drag 150 FuelIndex 0.25 blends to 56.5, which
        ' is stored as 56.
        Kg_150(1) = 113
        Kg_150(2) = 225
        Kg_150(3) = 318
        Kg_150(4) = 410
        Kg_150(5) = 490
        Kg_150(6) = 570
        Kg_150(7) = 663
        Kg_150(8) = 755
        Kg_150(9) = 843
        Kg_150(10) = 930
        Kg_150(11) = 1025
        Kg_150(12) = 1120
        Kg_150(13) = 1215
        Kg_150(14) = 1310
        Kg_150(15) = 1409
        Kg_150(16) = 1508
        Kg_150(17) = 1614
        Kg_150(18) = 1720
        Kg_150(19) = 1826
        Kg_150(20) = 1933
        Kg_150(21) = 2048
        Kg_150(22) = 2163
        Kg_150(23) = 2284
        Kg_150(24) = 2405
        Kg_150(25) = 2550
        ' From this slot on, the drag 150 table is flat. Every gap branch at drag 150 from
        ' FuelIndex 13 upward multiplies a zero difference, so t has no effect there.
        Kg_150(26) = 2695
        Kg_150(27) = 2695
        Kg_150(28) = 2695
        Kg_150(29) = 2695
        Kg_150(30) = 2695

        ' Kg_200 holds 3150 from index 26 (FuelIndex 13) to the end.
        Kg_200(0) = 0
        ' Slot 1 of the drag 200 table is 125. At drag 200, FuelIndex 0.25 gives 62.5, stored as
        ' 62, and FuelIndex 0.75 gives 187.5, stored as 188.
        Kg_200(1) = 125
        Kg_200(2) = 250
        Kg_200(3) = 345
        Kg_200(4) = 440
        Kg_200(5) = 535
        Kg_200(6) = 630
        Kg_200(7) = 728
        Kg_200(8) = 825
        Kg_200(9) = 923
        Kg_200(10) = 1020
        Kg_200(11) = 1133
        Kg_200(12) = 1245
        Kg_200(13) = 1353
        Kg_200(14) = 1460
        Kg_200(15) = 1578
        Kg_200(16) = 1695
        Kg_200(17) = 1818
        Kg_200(18) = 1940
        Kg_200(19) = 2065
        Kg_200(20) = 2190
        Kg_200(21) = 2333
        Kg_200(22) = 2475
        Kg_200(23) = 2623
        Kg_200(24) = 2770
        Kg_200(25) = 2960
        ' Slot 26 of the drag 200 table, 3150, sits 455 above the drag 150 value of 2695. The 150
        ' to 200 blend spreads that gap over 50 drag units.
        Kg_200(26) = 3150
        Kg_200(27) = 3150
        Kg_200(28) = 3150
        Kg_200(29) = 3150
        Kg_200(30) = 3150

        ' Kg_300 reaches 3200 at index 24 (FuelIndex 12) and holds it to the end.
        Kg_300(0) = 0
        ' Slot 1 of the drag 300 table is 145. The columns above 200 are 100 apart, so a one-unit
        ' change in DragIndex moves a 200 to 300 blend half as far as it would between columns 50
        ' apart.
        Kg_300(1) = 145
        Kg_300(2) = 290
        Kg_300(3) = 395
        Kg_300(4) = 500
        Kg_300(5) = 610
        Kg_300(6) = 720
        Kg_300(7) = 823
        Kg_300(8) = 925
        Kg_300(9) = 1038
        Kg_300(10) = 1150
        Kg_300(11) = 1270
        Kg_300(12) = 1390
        Kg_300(13) = 1508
        Kg_300(14) = 1625
        Kg_300(15) = 1753
        Kg_300(16) = 1880
        Kg_300(17) = 2020
        Kg_300(18) = 2160
        Kg_300(19) = 2310
        Kg_300(20) = 2460
        Kg_300(21) = 2625
        Kg_300(22) = 2790
        Kg_300(23) = 2995
        ' At slot 24 the drag 300 table reaches 3200, only 50 above the 3150 plateau of the drag
        ' 200 table. From FuelIndex 13 on, the 200 to 300 blend gains at most 50 across the whole
        ' 100-unit gap.
        Kg_300(24) = 3200
        Kg_300(25) = 3200
        Kg_300(26) = 3200
        Kg_300(27) = 3200
        Kg_300(28) = 3200
        Kg_300(29) = 3200
        Kg_300(30) = 3200

        ' Kg_400 reaches 3000 at index 20 (FuelIndex 10) and holds it to the end. From index 24 on
        ' this is below Kg_300's 3200, so between drag 300 and 400 at FuelIndex 12 or more the
        ' result falls as DragIndex rises.
        Kg_400(0) = 0
        ' Slot 1 of the drag 400 table is 160, the largest first step of the seven tables. At drag
        ' 400, FuelIndex 0.25 therefore gives exactly 80.
        Kg_400(1) = 160
        Kg_400(2) = 320
        Kg_400(3) = 460
        Kg_400(4) = 600
        Kg_400(5) = 725
        Kg_400(6) = 850
        Kg_400(7) = 970
        Kg_400(8) = 1090
        Kg_400(9) = 1220
        Kg_400(10) = 1350
        Kg_400(11) = 1480
        Kg_400(12) = 1610
        Kg_400(13) = 1755
        Kg_400(14) = 1900
        Kg_400(15) = 2050
        Kg_400(16) = 2200
        Kg_400(17) = 2388
        Kg_400(18) = 2575
        Kg_400(19) = 2788
        ' The drag 400 table is flat from this slot, so at drag 400 every FuelIndex from 10 to 15
        ' returns 3000.
        Kg_400(20) = 3000
        Kg_400(21) = 3000
        Kg_400(22) = 3000
        Kg_400(23) = 3000
        Kg_400(24) = 3000
        Kg_400(25) = 3000
        Kg_400(26) = 3000
        Kg_400(27) = 3000
        Kg_400(28) = 3000
        Kg_400(29) = 3000
        ' Slot 30 of the drag 400 table is 3000, against 3200 in the drag 300 table. The 300 to
        ' 400 blend at FuelIndex 15 moves downward by 2 per drag unit.
        Kg_400(30) = 3000

        ' The chain first picks either a drag column or the gap between two columns. DragIndex is
        ' an Integer, so the equality tests against 0, 50, 100, 150, 200, 300 and 400 are exact,
        ' and every value from 0 to 400 lands in exactly one branch. A DragIndex below 0 or above
        ' 400 matches no branch. So does a FuelIndex below 0, above 15 or NaN inside any drag
        ' branch. In those cases nothing is assigned, the function result keeps its Integer
        ' default of 0, and the ISA step leaves 0 unchanged.
        If DragIndex = 0 Then
            ' Inside a drag branch, FuelIndex is tested at each multiple of 0.5 and at each open
            ' gap between two multiples. Multiples of 0.5 are exact in binary floating point, so
            ' the equality tests are reliable. A value such as 0.30000000000000004 still lands in
            ' a gap branch. Taken together, the tests cover every value from 0 to 15 with no holes
            ' and no overlaps.
            If FuelIndex = 0 Then
                ' Every table holds 0 at slot 0, so FuelIndex exactly 0 yields 0 in every drag
                ' branch. The ISA step then multiplies 0 and still returns 0.
                ABFuelUsed = Kg_Zero(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' In a gap branch the fraction is the distance past the lower breakpoint divided
                ' by the 0.5 step. It always lies strictly between 0 and 1.
                InterVal = FuelIndex / 0.5
                ' K(i) - (K(i) - K(i+1)) * t is the same as K(i) + (K(i+1) - K(i)) * t, a
                ' straight-line blend between the two breakpoints. For FuelIndex 0.25, t = 0.5 and
                ' the blend is 0 + 65 * 0.5 = 32.5. The implicit conversion to the Integer result
                ' rounds half to even, so this is stored as 32, not 33.
                ABFuelUsed = Kg_Zero(0) - (Kg_Zero(0) - Kg_Zero(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ' The gap formula just above reaches Kg_Zero(1) as t approaches 1. An exact 0.5
                ' reads the same value directly, so the result is continuous across each
                ' breakpoint.
                ABFuelUsed = Kg_Zero(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 gives t = 0.5, so the blend is 65 + (130 - 65) * 0.5 = 97.5,
                ' which is stored as 98.
                ABFuelUsed = Kg_Zero(1) - (Kg_Zero(1) - Kg_Zero(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ' An exact breakpoint does no arithmetic, so FuelIndex 1 returns 130 unchanged,
                ' with no rounding.
                ABFuelUsed = Kg_Zero(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.2 gives t = 0.4, so the result is 130 + (200 - 130) * 0.4 = 158.
                ABFuelUsed = Kg_Zero(2) - (Kg_Zero(2) - Kg_Zero(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_Zero(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 gives t = 0.5 between 200 and 270, so the result is 235.
                ABFuelUsed = Kg_Zero(3) - (Kg_Zero(3) - Kg_Zero(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_Zero(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.1 gives t of about 0.2, so the blend is about 270 + 65 * 0.2 = 283.
                ' Any tiny binary error in 2.1 is lost when the result is rounded to an Integer.
                ABFuelUsed = Kg_Zero(4) - (Kg_Zero(4) - Kg_Zero(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_Zero(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 blends 335 and 400 at t = 0.5, giving 367.5, which is stored as
                ' 368.
                ABFuelUsed = Kg_Zero(5) - (Kg_Zero(5) - Kg_Zero(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_Zero(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 blends 400 and 455 at t = 0.5, giving 427.5, which is stored as
                ' 428.
                ABFuelUsed = Kg_Zero(6) - (Kg_Zero(6) - Kg_Zero(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_Zero(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 blends 455 and 510 at t = 0.5, giving 482.5. That lies exactly
                ' halfway, so it rounds to the even 482.
                ABFuelUsed = Kg_Zero(7) - (Kg_Zero(7) - Kg_Zero(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_Zero(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ABFuelUsed = Kg_Zero(8) - (Kg_Zero(8) - Kg_Zero(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_Zero(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 585 and 660 at t = 0.5, giving 622.5, which is stored as
                ' 622.
                ABFuelUsed = Kg_Zero(9) - (Kg_Zero(9) - Kg_Zero(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_Zero(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ' The table difference is taken in Integer arithmetic and then multiplied by the
                ' Double fraction, so the blend stays Double until it is stored. FuelIndex 5.25
                ' gives 660 + 70 * 0.5 = 695.
                ABFuelUsed = Kg_Zero(10) - (Kg_Zero(10) - Kg_Zero(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_Zero(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ABFuelUsed = Kg_Zero(11) - (Kg_Zero(11) - Kg_Zero(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_Zero(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ' FuelIndex 6.25 blends 800 and 865 at t = 0.5, giving 832.5, which is stored as
                ' 832.
                ABFuelUsed = Kg_Zero(12) - (Kg_Zero(12) - Kg_Zero(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_Zero(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = Kg_Zero(13) - (Kg_Zero(13) - Kg_Zero(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_Zero(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.25 blends 930 and 1010 at t = 0.5, giving exactly 970.
                ABFuelUsed = Kg_Zero(14) - (Kg_Zero(14) - Kg_Zero(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_Zero(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = Kg_Zero(15) - (Kg_Zero(15) - Kg_Zero(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_Zero(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ' FuelIndex 8.25 blends 1090 and 1148 at t = 0.5, giving 1119.
                ABFuelUsed = Kg_Zero(16) - (Kg_Zero(16) - Kg_Zero(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_Zero(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ABFuelUsed = Kg_Zero(17) - (Kg_Zero(17) - Kg_Zero(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_Zero(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ' FuelIndex 9.25 blends 1205 and 1265 at t = 0.5, giving 1235.
                ABFuelUsed = Kg_Zero(18) - (Kg_Zero(18) - Kg_Zero(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_Zero(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ABFuelUsed = Kg_Zero(19) - (Kg_Zero(19) - Kg_Zero(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_Zero(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ' FuelIndex 10.25 blends 1325 and 1383 at t = 0.5, giving 1354.
                ABFuelUsed = Kg_Zero(20) - (Kg_Zero(20) - Kg_Zero(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_Zero(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ABFuelUsed = Kg_Zero(21) - (Kg_Zero(21) - Kg_Zero(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_Zero(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ' FuelIndex 11.25 blends 1440 and 1505 at t = 0.5, giving 1472.5, which is stored
                ' as 1472.
                ABFuelUsed = Kg_Zero(22) - (Kg_Zero(22) - Kg_Zero(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_Zero(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = Kg_Zero(23) - (Kg_Zero(23) - Kg_Zero(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Kg_Zero(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ' FuelIndex 12.25 blends 1575 and 1638 at t = 0.5, giving 1606.5, which is stored
                ' as 1606.
                ABFuelUsed = Kg_Zero(24) - (Kg_Zero(24) - Kg_Zero(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_Zero(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = Kg_Zero(25) - (Kg_Zero(25) - Kg_Zero(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_Zero(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ' FuelIndex 13.25 blends 1700 and 1765 at t = 0.5, giving 1732.5, which is stored
                ' as 1732.
                ABFuelUsed = Kg_Zero(26) - (Kg_Zero(26) - Kg_Zero(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_Zero(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ABFuelUsed = Kg_Zero(27) - (Kg_Zero(27) - Kg_Zero(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_Zero(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ' FuelIndex 14.25 blends 1830 and 1913 at t = 0.5, giving 1871.5. The nearest even
                ' whole number is 1872.
                ABFuelUsed = Kg_Zero(28) - (Kg_Zero(28) - Kg_Zero(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_Zero(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ' FuelIndex 14.9 gives t of about 0.8, so the blend is about 1913 + 82 * 0.8 =
                ' 1978.6, which is stored as 1979.
                ABFuelUsed = Kg_Zero(29) - (Kg_Zero(29) - Kg_Zero(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ' FuelIndex 15 is the last breakpoint. Anything above it falls through this If
                ' with no assignment, and the result stays 0.
                ABFuelUsed = Kg_Zero(30)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' This is the blend weight between the 0 and 50 columns. The / operator returns a
            ' Double even for Integer operands, so DragIndex 10 gives 0.2, not 0.
            InterVal = (DragIndex - 0) / 50
            ' FuelIndex 0 returns the lower column's first entry unblended. Every table holds 0 at
            ' index 0, so a blend would give the same 0.
            If FuelIndex = 0 Then
                ' Because this branch returns before any blend, a later edit that made slot 0
                ' nonzero in Kg_50 would not show up here. It would show up only in the drag 50
                ' branch.
                ABFuelUsed = Kg_Zero(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Interpolate is given these arguments in order: the lower fuel breakpoint (here
                ' 0), the 0.5 step, FuelIndex, the lower-column and upper-column values at the
                ' lower breakpoint, the same pair at the upper breakpoint, and the drag fraction.
                ' Every later call keeps this order: lower column before upper column, and lower
                ' breakpoint before upper breakpoint.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Kg_Zero(0), Kg_50(0), Kg_Zero(1), Kg_50(1), InterVal)
            ElseIf FuelIndex = 0.5 Then
                ' At an exact fuel breakpoint only the drag blend is needed. DragIndex 25 gives t
                ' = 0.5, so FuelIndex 0.5 gives 65 + (83 - 65) * 0.5 = 74.
                ABFuelUsed = Kg_Zero(1) + (Kg_50(1) - Kg_Zero(1)) * InterVal
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' DragIndex 1 to 49 gives a drag fraction from 0.02 to 0.98. It never reaches 0 or
                ' 1, because 0 and 50 take their own branches.
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Kg_Zero(1), Kg_50(1), Kg_Zero(2), Kg_50(2), InterVal)
            ElseIf FuelIndex = 1 Then
                ' DragIndex 10 and FuelIndex 1 give t = 0.2, so the result is 130 + (165 - 130) *
                ' 0.2 = 137.
                ABFuelUsed = Kg_Zero(2) + (Kg_50(2) - Kg_Zero(2)) * InterVal
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Kg_Zero(2), Kg_50(2), Kg_Zero(3), Kg_50(3), InterVal)
            ElseIf FuelIndex = 1.5 Then
                ' At t = 1 this expression would give Kg_50(3), which is what the DragIndex 50
                ' branch returns directly, so results join up across the column. DragIndex 40
                ' gives t = 0.8, so the result is 200 + (245 - 200) * 0.8 = 236.
                ABFuelUsed = Kg_Zero(3) + (Kg_50(3) - Kg_Zero(3)) * InterVal
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Kg_Zero(3), Kg_50(3), Kg_Zero(4), Kg_50(4), InterVal)
            ElseIf FuelIndex = 2 Then
                ' DragIndex 25 gives 270 + (325 - 270) * 0.5 = 297.5, stored as the even 298.
                ABFuelUsed = Kg_Zero(4) + (Kg_50(4) - Kg_Zero(4)) * InterVal
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Kg_Zero(4), Kg_50(4), Kg_Zero(5), Kg_50(5), InterVal)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_Zero(5) + (Kg_50(5) - Kg_Zero(5)) * InterVal
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Kg_Zero(5), Kg_50(5), Kg_Zero(6), Kg_50(6), InterVal)
            ElseIf FuelIndex = 3 Then
                ' DragIndex 30 gives t = 0.6, so the result is about 400 + 55 * 0.6 = 433.
                ABFuelUsed = Kg_Zero(6) + (Kg_50(6) - Kg_Zero(6)) * InterVal
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Kg_Zero(6), Kg_50(6), Kg_Zero(7), Kg_50(7), InterVal)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_Zero(7) + (Kg_50(7) - Kg_Zero(7)) * InterVal
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Kg_Zero(7), Kg_50(7), Kg_Zero(8), Kg_50(8), InterVal)
            ElseIf FuelIndex = 4 Then
                ' DragIndex 20 gives t = 0.4, so the result is 510 + 88 * 0.4 = 545.2, stored as
                ' 545.
                ABFuelUsed = Kg_Zero(8) + (Kg_50(8) - Kg_Zero(8)) * InterVal
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Kg_Zero(8), Kg_50(8), Kg_Zero(9), Kg_50(9), InterVal)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_Zero(9) + (Kg_50(9) - Kg_Zero(9)) * InterVal
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Kg_Zero(9), Kg_50(9), Kg_Zero(10), Kg_50(10), InterVal)
            ElseIf FuelIndex = 5 Then
                ' DragIndex 25 gives 660 + (750 - 660) * 0.5 = 705.
                ABFuelUsed = Kg_Zero(10) + (Kg_50(10) - Kg_Zero(10)) * InterVal
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Kg_Zero(10), Kg_50(10), Kg_Zero(11), Kg_50(11), InterVal)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_Zero(11) + (Kg_50(11) - Kg_Zero(11)) * InterVal
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Kg_Zero(11), Kg_50(11), Kg_Zero(12), Kg_50(12), InterVal)
            ElseIf FuelIndex = 6 Then
                ' DragIndex 10 gives t = 0.2, so the result is 800 + 98 * 0.2 = 819.6, stored as
                ' 820.
                ABFuelUsed = Kg_Zero(12) + (Kg_50(12) - Kg_Zero(12)) * InterVal
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Kg_Zero(12), Kg_50(12), Kg_Zero(13), Kg_50(13), InterVal)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_Zero(13) + (Kg_50(13) - Kg_Zero(13)) * InterVal
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Kg_Zero(13), Kg_50(13), Kg_Zero(14), Kg_50(14), InterVal)
            ElseIf FuelIndex = 7 Then
                ' DragIndex 49 gives t = 0.98, so the result is 930 + 115 * 0.98 = 1042.7, stored
                ' as 1043. That is still short of the 1045 the DragIndex 50 branch returns.
                ABFuelUsed = Kg_Zero(14) + (Kg_50(14) - Kg_Zero(14)) * InterVal
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Kg_Zero(14), Kg_50(14), Kg_Zero(15), Kg_50(15), InterVal)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_Zero(15) + (Kg_50(15) - Kg_Zero(15)) * InterVal
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Kg_Zero(15), Kg_50(15), Kg_Zero(16), Kg_50(16), InterVal)
            ElseIf FuelIndex = 8 Then
                ' DragIndex 1 gives t = 0.02, so the result is 1090 + 115 * 0.02 = 1092.3, stored
                ' as 1092.
                ABFuelUsed = Kg_Zero(16) + (Kg_50(16) - Kg_Zero(16)) * InterVal
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Kg_Zero(16), Kg_50(16), Kg_Zero(17), Kg_50(17), InterVal)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_Zero(17) + (Kg_50(17) - Kg_Zero(17)) * InterVal
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Kg_Zero(17), Kg_50(17), Kg_Zero(18), Kg_50(18), InterVal)
            ElseIf FuelIndex = 9 Then
                ' DragIndex 25 gives 1205 + (1353 - 1205) * 0.5 = 1279.
                ABFuelUsed = Kg_Zero(18) + (Kg_50(18) - Kg_Zero(18)) * InterVal
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Kg_Zero(18), Kg_50(18), Kg_Zero(19), Kg_50(19), InterVal)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_Zero(19) + (Kg_50(19) - Kg_Zero(19)) * InterVal
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Kg_Zero(19), Kg_50(19), Kg_Zero(20), Kg_50(20), InterVal)
            ElseIf FuelIndex = 10 Then
                ' DragIndex 25 gives 1325 + 175 * 0.5 = 1412.5, stored as the even 1412.
                ABFuelUsed = Kg_Zero(20) + (Kg_50(20) - Kg_Zero(20)) * InterVal
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Kg_Zero(20), Kg_50(20), Kg_Zero(21), Kg_50(21), InterVal)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_Zero(21) + (Kg_50(21) - Kg_Zero(21)) * InterVal
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Kg_Zero(21), Kg_50(21), Kg_Zero(22), Kg_50(22), InterVal)
            ElseIf FuelIndex = 11 Then
                ' DragIndex 40 gives 1440 + (1645 - 1440) * 0.8 = 1604.
                ABFuelUsed = Kg_Zero(22) + (Kg_50(22) - Kg_Zero(22)) * InterVal
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Kg_Zero(22), Kg_50(22), Kg_Zero(23), Kg_50(23), InterVal)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_Zero(23) + (Kg_50(23) - Kg_Zero(23)) * InterVal
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Kg_Zero(23), Kg_50(23), Kg_Zero(24), Kg_50(24), InterVal)
            ElseIf FuelIndex = 12 Then
                ' DragIndex 25 gives 1575 + (1808 - 1575) * 0.5 = 1691.5, stored as 1692.
                ABFuelUsed = Kg_Zero(24) + (Kg_50(24) - Kg_Zero(24)) * InterVal
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Kg_Zero(24), Kg_50(24), Kg_Zero(25), Kg_50(25), InterVal)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_Zero(25) + (Kg_50(25) - Kg_Zero(25)) * InterVal
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Kg_Zero(25), Kg_50(25), Kg_Zero(26), Kg_50(26), InterVal)
            ElseIf FuelIndex = 13 Then
                ' DragIndex 10 gives 1700 + (1970 - 1700) * 0.2 = 1754.
                ABFuelUsed = Kg_Zero(26) + (Kg_50(26) - Kg_Zero(26)) * InterVal
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                ABFuelUsed = Interpolate(13, 0.5, FuelIndex, Kg_Zero(26), Kg_50(26), Kg_Zero(27), Kg_50(27), InterVal)
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_Zero(27) + (Kg_50(27) - Kg_Zero(27)) * InterVal
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                ABFuelUsed = Interpolate(13.5, 0.5, FuelIndex, Kg_Zero(27), Kg_50(27), Kg_Zero(28), Kg_50(28), InterVal)
            ElseIf FuelIndex = 14 Then
                ' DragIndex 25 gives 1830 + (2135 - 1830) * 0.5 = 1982.5, stored as the even 1982.
                ABFuelUsed = Kg_Zero(28) + (Kg_50(28) - Kg_Zero(28)) * InterVal
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                ABFuelUsed = Interpolate(14, 0.5, FuelIndex, Kg_Zero(28), Kg_50(28), Kg_Zero(29), Kg_50(29), InterVal)
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_Zero(29) + (Kg_50(29) - Kg_Zero(29)) * InterVal
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                ' The last gap passes 14.5 as the lower breakpoint, with slots 29 and 30 of both
                ' columns. FuelIndex above 15 never reaches this call.
                ABFuelUsed = Interpolate(14.5, 0.5, FuelIndex, Kg_Zero(29), Kg_50(29), Kg_Zero(30), Kg_50(30), InterVal)
            ElseIf FuelIndex = 15 Then
                ' DragIndex 25 gives 1995 + (2348 - 1995) * 0.5 = 2171.5, stored as 2172.
                ABFuelUsed = Kg_Zero(30) + (Kg_50(30) - Kg_Zero(30)) * InterVal
            End If
        ElseIf DragIndex = 50 Then
            ' A DragIndex exactly on a column reads that table alone, with no drag blend.
            If FuelIndex = 0 Then
                ' Like every exact-column branch, this one reads only Kg_50, and InterVal is
                ' written only in its gap branches.
                ABFuelUsed = Kg_50(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterVal = FuelIndex / 0.5
                ABFuelUsed = Kg_50(0) - (Kg_50(0) - Kg_50(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = Kg_50(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 blends 83 and 165 at t = 0.5, giving 124.
                ABFuelUsed = Kg_50(1) - (Kg_50(1) - Kg_50(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Kg_50(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ' FuelIndex 1.25 blends 165 and 245 at t = 0.5, giving 205.
                ABFuelUsed = Kg_50(2) - (Kg_50(2) - Kg_50(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_50(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ABFuelUsed = Kg_50(3) - (Kg_50(3) - Kg_50(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_50(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ' FuelIndex 2.25 blends 325 and 390 at t = 0.5, giving 357.5, which is stored as
                ' 358.
                ABFuelUsed = Kg_50(4) - (Kg_50(4) - Kg_50(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_50(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ABFuelUsed = Kg_50(5) - (Kg_50(5) - Kg_50(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_50(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ' FuelIndex 3.25 blends 455 and 526 at t = 0.5, giving 490.5, which is stored as
                ' the even 490.
                ABFuelUsed = Kg_50(6) - (Kg_50(6) - Kg_50(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_50(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ABFuelUsed = Kg_50(7) - (Kg_50(7) - Kg_50(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_50(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ' FuelIndex 4.25 lies halfway between indices 8 and 9, so the result is 598 + (674
                ' - 598) * 0.5 = 636.
                ABFuelUsed = Kg_50(8) - (Kg_50(8) - Kg_50(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_50(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 674 and 750 at t = 0.5, giving 712.
                ABFuelUsed = Kg_50(9) - (Kg_50(9) - Kg_50(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_50(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ABFuelUsed = Kg_50(10) - (Kg_50(10) - Kg_50(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_50(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 blends 824 and 898 at t = 0.5, giving 861.
                ABFuelUsed = Kg_50(11) - (Kg_50(11) - Kg_50(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_50(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ABFuelUsed = Kg_50(12) - (Kg_50(12) - Kg_50(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_50(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ABFuelUsed = Kg_50(13) - (Kg_50(13) - Kg_50(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_50(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ' FuelIndex 7.25 blends 1045 and 1125 at t = 0.5, giving 1085.
                ABFuelUsed = Kg_50(14) - (Kg_50(14) - Kg_50(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_50(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ABFuelUsed = Kg_50(15) - (Kg_50(15) - Kg_50(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_50(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ABFuelUsed = Kg_50(16) - (Kg_50(16) - Kg_50(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_50(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 blends 1279 and 1353 at t = 0.5, giving 1316.
                ABFuelUsed = Kg_50(17) - (Kg_50(17) - Kg_50(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_50(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ABFuelUsed = Kg_50(18) - (Kg_50(18) - Kg_50(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_50(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ABFuelUsed = Kg_50(19) - (Kg_50(19) - Kg_50(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_50(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ' FuelIndex 10.25 blends 1500 and 1573 at t = 0.5, giving 1536.5, which is stored
                ' as 1536.
                ABFuelUsed = Kg_50(20) - (Kg_50(20) - Kg_50(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_50(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ABFuelUsed = Kg_50(21) - (Kg_50(21) - Kg_50(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_50(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ABFuelUsed = Kg_50(22) - (Kg_50(22) - Kg_50(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_50(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ' FuelIndex 11.75 blends 1726 and 1808 at t = 0.5, giving 1767.
                ABFuelUsed = Kg_50(23) - (Kg_50(23) - Kg_50(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Kg_50(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ABFuelUsed = Kg_50(24) - (Kg_50(24) - Kg_50(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_50(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = Kg_50(25) - (Kg_50(25) - Kg_50(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_50(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ' FuelIndex 13.25 blends 1970 and 2053 at t = 0.5, giving 2011.5, which is stored
                ' as 2012.
                ABFuelUsed = Kg_50(26) - (Kg_50(26) - Kg_50(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_50(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ABFuelUsed = Kg_50(27) - (Kg_50(27) - Kg_50(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_50(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ABFuelUsed = Kg_50(28) - (Kg_50(28) - Kg_50(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_50(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ' FuelIndex 14.75 blends 2241 and 2348 at t = 0.5, giving 2294.5, which is stored
                ' as the even 2294.
                ABFuelUsed = Kg_50(29) - (Kg_50(29) - Kg_50(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ' FuelIndex 15 at drag 50 returns 2348. This is also the value the 0 to 50 blend
                ' approaches at FuelIndex 15 as DragIndex nears 50.
                ABFuelUsed = Kg_50(30)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' This is the blend weight between the 50 and 100 columns; DragIndex 75 gives 0.5.
            InterVal = (DragIndex - 50) / 50
            If FuelIndex = 0 Then
                ' The fraction set just above is computed even here, but this branch reads only
                ' slot 0 of Kg_50.
                ABFuelUsed = Kg_50(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.3 at DragIndex 75 passes 0, 0.5, 0.3, then 0 and 0 for slot 0 of the
                ' 50 and 100 columns, then 83 and 100 for slot 1, then 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Kg_50(0), Kg_100(0), Kg_50(1), Kg_100(1), InterVal)
            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 60 gives t = 0.2, so the result is 83 + 17 * 0.2 = 86.4, stored as 86.
                ABFuelUsed = Kg_50(1) + (Kg_100(1) - Kg_50(1)) * InterVal
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Kg_50(1), Kg_100(1), Kg_50(2), Kg_100(2), InterVal)
            ElseIf FuelIndex = 1 Then
                ' DragIndex 75 gives 165 + (200 - 165) * 0.5 = 182.5, stored as the even 182.
                ABFuelUsed = Kg_50(2) + (Kg_100(2) - Kg_50(2)) * InterVal
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Kg_50(2), Kg_100(2), Kg_50(3), Kg_100(3), InterVal)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_50(3) + (Kg_100(3) - Kg_50(3)) * InterVal
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Kg_50(3), Kg_100(3), Kg_50(4), Kg_100(4), InterVal)
            ElseIf FuelIndex = 2 Then
                ' DragIndex 90 gives t = 0.8, so the result is 325 + 55 * 0.8 = 369.
                ABFuelUsed = Kg_50(4) + (Kg_100(4) - Kg_50(4)) * InterVal
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Kg_50(4), Kg_100(4), Kg_50(5), Kg_100(5), InterVal)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_50(5) + (Kg_100(5) - Kg_50(5)) * InterVal
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Kg_50(5), Kg_100(5), Kg_50(6), Kg_100(6), InterVal)
            ElseIf FuelIndex = 3 Then
                ' DragIndex 75 gives 455 + (510 - 455) * 0.5 = 482.5, stored as 482.
                ABFuelUsed = Kg_50(6) + (Kg_100(6) - Kg_50(6)) * InterVal
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Kg_50(6), Kg_100(6), Kg_50(7), Kg_100(7), InterVal)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_50(7) + (Kg_100(7) - Kg_50(7)) * InterVal
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Kg_50(7), Kg_100(7), Kg_50(8), Kg_100(8), InterVal)
            ElseIf FuelIndex = 4 Then
                ' DragIndex 75 gives 598 + (685 - 598) * 0.5 = 641.5, stored as 642.
                ABFuelUsed = Kg_50(8) + (Kg_100(8) - Kg_50(8)) * InterVal
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Kg_50(8), Kg_100(8), Kg_50(9), Kg_100(9), InterVal)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_50(9) + (Kg_100(9) - Kg_50(9)) * InterVal
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Kg_50(9), Kg_100(9), Kg_50(10), Kg_100(10), InterVal)
            ElseIf FuelIndex = 5 Then
                ' FuelIndex 5 at DragIndex 75 gives 750 + (840 - 750) * 0.5 = 795.
                ABFuelUsed = Kg_50(10) + (Kg_100(10) - Kg_50(10)) * InterVal
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Kg_50(10), Kg_100(10), Kg_50(11), Kg_100(11), InterVal)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_50(11) + (Kg_100(11) - Kg_50(11)) * InterVal
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Kg_50(11), Kg_100(11), Kg_50(12), Kg_100(12), InterVal)
            ElseIf FuelIndex = 6 Then
                ' DragIndex 75 gives 898 + (995 - 898) * 0.5 = 946.5, stored as 946.
                ABFuelUsed = Kg_50(12) + (Kg_100(12) - Kg_50(12)) * InterVal
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Kg_50(12), Kg_100(12), Kg_50(13), Kg_100(13), InterVal)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_50(13) + (Kg_100(13) - Kg_50(13)) * InterVal
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Kg_50(13), Kg_100(13), Kg_50(14), Kg_100(14), InterVal)
            ElseIf FuelIndex = 7 Then
                ' DragIndex 75 gives 1045 + 115 * 0.5 = 1102.5, stored as 1102.
                ABFuelUsed = Kg_50(14) + (Kg_100(14) - Kg_50(14)) * InterVal
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Kg_50(14), Kg_100(14), Kg_50(15), Kg_100(15), InterVal)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_50(15) + (Kg_100(15) - Kg_50(15)) * InterVal
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Kg_50(15), Kg_100(15), Kg_50(16), Kg_100(16), InterVal)
            ElseIf FuelIndex = 8 Then
                ' DragIndex 75 gives 1205 + 115 * 0.5 = 1262.5, stored as 1262.
                ABFuelUsed = Kg_50(16) + (Kg_100(16) - Kg_50(16)) * InterVal
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Kg_50(16), Kg_100(16), Kg_50(17), Kg_100(17), InterVal)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_50(17) + (Kg_100(17) - Kg_50(17)) * InterVal
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Kg_50(17), Kg_100(17), Kg_50(18), Kg_100(18), InterVal)
            ElseIf FuelIndex = 9 Then
                ' DragIndex 60 gives 1353 + 147 * 0.2 = 1382.4, stored as 1382.
                ABFuelUsed = Kg_50(18) + (Kg_100(18) - Kg_50(18)) * InterVal
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Kg_50(18), Kg_100(18), Kg_50(19), Kg_100(19), InterVal)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_50(19) + (Kg_100(19) - Kg_50(19)) * InterVal
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Kg_50(19), Kg_100(19), Kg_50(20), Kg_100(20), InterVal)
            ElseIf FuelIndex = 10 Then
                ' DragIndex 75 gives 1500 + 175 * 0.5 = 1587.5, stored as 1588.
                ABFuelUsed = Kg_50(20) + (Kg_100(20) - Kg_50(20)) * InterVal
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Kg_50(20), Kg_100(20), Kg_50(21), Kg_100(21), InterVal)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_50(21) + (Kg_100(21) - Kg_50(21)) * InterVal
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Kg_50(21), Kg_100(21), Kg_50(22), Kg_100(22), InterVal)
            ElseIf FuelIndex = 11 Then
                ' DragIndex 75 gives 1645 + 205 * 0.5 = 1747.5, stored as 1748.
                ABFuelUsed = Kg_50(22) + (Kg_100(22) - Kg_50(22)) * InterVal
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Kg_50(22), Kg_100(22), Kg_50(23), Kg_100(23), InterVal)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_50(23) + (Kg_100(23) - Kg_50(23)) * InterVal
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Kg_50(23), Kg_100(23), Kg_50(24), Kg_100(24), InterVal)
            ElseIf FuelIndex = 12 Then
                ' DragIndex 75 gives 1808 + (2040 - 1808) * 0.5 = 1924.
                ABFuelUsed = Kg_50(24) + (Kg_100(24) - Kg_50(24)) * InterVal
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Kg_50(24), Kg_100(24), Kg_50(25), Kg_100(25), InterVal)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_50(25) + (Kg_100(25) - Kg_50(25)) * InterVal
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Kg_50(25), Kg_100(25), Kg_50(26), Kg_100(26), InterVal)
            ElseIf FuelIndex = 13 Then
                ' DragIndex 75 gives 1970 + (2240 - 1970) * 0.5 = 2105.
                ABFuelUsed = Kg_50(26) + (Kg_100(26) - Kg_50(26)) * InterVal
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                ABFuelUsed = Interpolate(13, 0.5, FuelIndex, Kg_50(26), Kg_100(26), Kg_50(27), Kg_100(27), InterVal)
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_50(27) + (Kg_100(27) - Kg_50(27)) * InterVal
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                ABFuelUsed = Interpolate(13.5, 0.5, FuelIndex, Kg_50(27), Kg_100(27), Kg_50(28), Kg_100(28), InterVal)
            ElseIf FuelIndex = 14 Then
                ' DragIndex 75 gives 2135 + (2440 - 2135) * 0.5 = 2287.5, stored as 2288.
                ABFuelUsed = Kg_50(28) + (Kg_100(28) - Kg_50(28)) * InterVal
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                ABFuelUsed = Interpolate(14, 0.5, FuelIndex, Kg_50(28), Kg_100(28), Kg_50(29), Kg_100(29), InterVal)
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_50(29) + (Kg_100(29) - Kg_50(29)) * InterVal
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                ABFuelUsed = Interpolate(14.5, 0.5, FuelIndex, Kg_50(29), Kg_100(29), Kg_50(30), Kg_100(30), InterVal)
            ElseIf FuelIndex = 15 Then
                ' DragIndex 75 gives 2348 + (2700 - 2348) * 0.5 = 2524.
                ABFuelUsed = Kg_50(30) + (Kg_100(30) - Kg_50(30)) * InterVal
            End If
        ElseIf DragIndex = 100 Then
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_100(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterVal = FuelIndex / 0.5
                ' FuelIndex 0.25 gives t = 0.5, so the result is 0 + 100 * 0.5 = 50.
                ABFuelUsed = Kg_100(0) - (Kg_100(0) - Kg_100(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = Kg_100(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 blends 100 and 200 at t = 0.5, giving 150.
                ABFuelUsed = Kg_100(1) - (Kg_100(1) - Kg_100(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Kg_100(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ABFuelUsed = Kg_100(2) - (Kg_100(2) - Kg_100(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_100(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 blends 290 and 380 at t = 0.5, giving 335.
                ABFuelUsed = Kg_100(3) - (Kg_100(3) - Kg_100(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_100(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ABFuelUsed = Kg_100(4) - (Kg_100(4) - Kg_100(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_100(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 blends 445 and 510 at t = 0.5, giving 477.5, which is stored as
                ' 478.
                ABFuelUsed = Kg_100(5) - (Kg_100(5) - Kg_100(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_100(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ABFuelUsed = Kg_100(6) - (Kg_100(6) - Kg_100(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_100(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 blends 598 and 685 at t = 0.5, giving 641.5, which is stored as
                ' 642.
                ABFuelUsed = Kg_100(7) - (Kg_100(7) - Kg_100(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_100(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ABFuelUsed = Kg_100(8) - (Kg_100(8) - Kg_100(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_100(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 763 and 840 at t = 0.5, giving 801.5, which is stored as
                ' 802.
                ABFuelUsed = Kg_100(9) - (Kg_100(9) - Kg_100(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_100(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ABFuelUsed = Kg_100(10) - (Kg_100(10) - Kg_100(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_100(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 blends 918 and 995 at t = 0.5, giving 956.5, which is stored as
                ' the even 956.
                ABFuelUsed = Kg_100(11) - (Kg_100(11) - Kg_100(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_100(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ABFuelUsed = Kg_100(12) - (Kg_100(12) - Kg_100(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_100(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 blends 1078 and 1160 at t = 0.5, giving 1119.
                ABFuelUsed = Kg_100(13) - (Kg_100(13) - Kg_100(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_100(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ABFuelUsed = Kg_100(14) - (Kg_100(14) - Kg_100(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_100(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 gives 1240 + (1320 - 1240) * 0.5 = 1280.
                ABFuelUsed = Kg_100(15) - (Kg_100(15) - Kg_100(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_100(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ABFuelUsed = Kg_100(16) - (Kg_100(16) - Kg_100(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_100(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 blends 1410 and 1500 at t = 0.5, giving 1455.
                ABFuelUsed = Kg_100(17) - (Kg_100(17) - Kg_100(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_100(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ABFuelUsed = Kg_100(18) - (Kg_100(18) - Kg_100(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_100(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 blends 1588 and 1675 at t = 0.5, giving 1631.5, which is stored
                ' as 1632.
                ABFuelUsed = Kg_100(19) - (Kg_100(19) - Kg_100(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_100(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ABFuelUsed = Kg_100(20) - (Kg_100(20) - Kg_100(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_100(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.75 blends 1763 and 1850 at t = 0.5, giving 1806.5, which is stored
                ' as 1806.
                ABFuelUsed = Kg_100(21) - (Kg_100(21) - Kg_100(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_100(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ABFuelUsed = Kg_100(22) - (Kg_100(22) - Kg_100(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_100(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ' FuelIndex 11.75 blends 1945 and 2040 at t = 0.5, giving 1992.5, which is stored
                ' as 1992.
                ABFuelUsed = Kg_100(23) - (Kg_100(23) - Kg_100(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Kg_100(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ABFuelUsed = Kg_100(24) - (Kg_100(24) - Kg_100(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_100(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ' FuelIndex 12.75 blends 2140 and 2240 at t = 0.5, giving 2190.
                ABFuelUsed = Kg_100(25) - (Kg_100(25) - Kg_100(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_100(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ABFuelUsed = Kg_100(26) - (Kg_100(26) - Kg_100(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_100(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ' FuelIndex 13.75 blends 2340 and 2440 at t = 0.5, giving 2390.
                ABFuelUsed = Kg_100(27) - (Kg_100(27) - Kg_100(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_100(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ABFuelUsed = Kg_100(28) - (Kg_100(28) - Kg_100(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_100(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ' FuelIndex 14.75 blends 2570 and 2700 at t = 0.5, giving 2635.
                ABFuelUsed = Kg_100(29) - (Kg_100(29) - Kg_100(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ' FuelIndex 15 at drag 100 returns 2700, the highest value the drag 100 column
                ' gives.
                ABFuelUsed = Kg_100(30)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' This is the blend weight between the 100 and 150 columns; DragIndex 120 gives 0.4.
            InterVal = (DragIndex - 100) / 50
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_100(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.3 at DragIndex 120 passes 0, 0.5, 0.3, then 0 and 0, then 100 and
                ' 113 for slot 1 of the 100 and 150 columns, then 0.4.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Kg_100(0), Kg_150(0), Kg_100(1), Kg_150(1), InterVal)
            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 110 gives t = 0.2, so the result is 100 + 13 * 0.2 = 102.6, stored as
                ' 103.
                ABFuelUsed = Kg_100(1) + (Kg_150(1) - Kg_100(1)) * InterVal
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Kg_100(1), Kg_150(1), Kg_100(2), Kg_150(2), InterVal)
            ElseIf FuelIndex = 1 Then
                ' DragIndex 125 gives 200 + 25 * 0.5 = 212.5, stored as the even 212.
                ABFuelUsed = Kg_100(2) + (Kg_150(2) - Kg_100(2)) * InterVal
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Kg_100(2), Kg_150(2), Kg_100(3), Kg_150(3), InterVal)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_100(3) + (Kg_150(3) - Kg_100(3)) * InterVal
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Kg_100(3), Kg_150(3), Kg_100(4), Kg_150(4), InterVal)
            ElseIf FuelIndex = 2 Then
                ' DragIndex 140 gives t = 0.8, so the result is 380 + 30 * 0.8 = 404.
                ABFuelUsed = Kg_100(4) + (Kg_150(4) - Kg_100(4)) * InterVal
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Kg_100(4), Kg_150(4), Kg_100(5), Kg_150(5), InterVal)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_100(5) + (Kg_150(5) - Kg_100(5)) * InterVal
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Kg_100(5), Kg_150(5), Kg_100(6), Kg_150(6), InterVal)
            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 120 gives 510 + (570 - 510) * 0.4 = 534.
                ABFuelUsed = Kg_100(6) + (Kg_150(6) - Kg_100(6)) * InterVal
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Kg_100(6), Kg_150(6), Kg_100(7), Kg_150(7), InterVal)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_100(7) + (Kg_150(7) - Kg_100(7)) * InterVal
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Kg_100(7), Kg_150(7), Kg_100(8), Kg_150(8), InterVal)
            ElseIf FuelIndex = 4 Then
                ' DragIndex 125 gives 685 + (755 - 685) * 0.5 = 720.
                ABFuelUsed = Kg_100(8) + (Kg_150(8) - Kg_100(8)) * InterVal
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Kg_100(8), Kg_150(8), Kg_100(9), Kg_150(9), InterVal)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_100(9) + (Kg_150(9) - Kg_100(9)) * InterVal
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Kg_100(9), Kg_150(9), Kg_100(10), Kg_150(10), InterVal)
            ElseIf FuelIndex = 5 Then
                ' DragIndex 125 gives 840 + 90 * 0.5 = 885.
                ABFuelUsed = Kg_100(10) + (Kg_150(10) - Kg_100(10)) * InterVal
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Kg_100(10), Kg_150(10), Kg_100(11), Kg_150(11), InterVal)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_100(11) + (Kg_150(11) - Kg_100(11)) * InterVal
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Kg_100(11), Kg_150(11), Kg_100(12), Kg_150(12), InterVal)
            ElseIf FuelIndex = 6 Then
                ' DragIndex 125 gives 995 + 125 * 0.5 = 1057.5, stored as 1058.
                ABFuelUsed = Kg_100(12) + (Kg_150(12) - Kg_100(12)) * InterVal
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Kg_100(12), Kg_150(12), Kg_100(13), Kg_150(13), InterVal)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_100(13) + (Kg_150(13) - Kg_100(13)) * InterVal
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Kg_100(13), Kg_150(13), Kg_100(14), Kg_150(14), InterVal)
            ElseIf FuelIndex = 7 Then
                ' DragIndex 125 gives 1160 + 150 * 0.5 = 1235.
                ABFuelUsed = Kg_100(14) + (Kg_150(14) - Kg_100(14)) * InterVal
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Kg_100(14), Kg_150(14), Kg_100(15), Kg_150(15), InterVal)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_100(15) + (Kg_150(15) - Kg_100(15)) * InterVal
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Kg_100(15), Kg_150(15), Kg_100(16), Kg_150(16), InterVal)
            ElseIf FuelIndex = 8 Then
                ' DragIndex 125 gives 1320 + 188 * 0.5 = 1414.
                ABFuelUsed = Kg_100(16) + (Kg_150(16) - Kg_100(16)) * InterVal
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Kg_100(16), Kg_150(16), Kg_100(17), Kg_150(17), InterVal)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_100(17) + (Kg_150(17) - Kg_100(17)) * InterVal
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Kg_100(17), Kg_150(17), Kg_100(18), Kg_150(18), InterVal)
            ElseIf FuelIndex = 9 Then
                ' DragIndex 125 gives 1500 + 220 * 0.5 = 1610.
                ABFuelUsed = Kg_100(18) + (Kg_150(18) - Kg_100(18)) * InterVal
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Kg_100(18), Kg_150(18), Kg_100(19), Kg_150(19), InterVal)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_100(19) + (Kg_150(19) - Kg_100(19)) * InterVal
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Kg_100(19), Kg_150(19), Kg_100(20), Kg_150(20), InterVal)
            ElseIf FuelIndex = 10 Then
                ' DragIndex 125 gives 1675 + 258 * 0.5 = 1804.
                ABFuelUsed = Kg_100(20) + (Kg_150(20) - Kg_100(20)) * InterVal
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Kg_100(20), Kg_150(20), Kg_100(21), Kg_150(21), InterVal)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_100(21) + (Kg_150(21) - Kg_100(21)) * InterVal
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Kg_100(21), Kg_150(21), Kg_100(22), Kg_150(22), InterVal)
            ElseIf FuelIndex = 11 Then
                ' DragIndex 125 gives 1850 + 313 * 0.5 = 2006.5, stored as 2006.
                ABFuelUsed = Kg_100(22) + (Kg_150(22) - Kg_100(22)) * InterVal
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Kg_100(22), Kg_150(22), Kg_100(23), Kg_150(23), InterVal)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_100(23) + (Kg_150(23) - Kg_100(23)) * InterVal
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Kg_100(23), Kg_150(23), Kg_100(24), Kg_150(24), InterVal)
            ElseIf FuelIndex = 12 Then
                ' DragIndex 125 gives 2040 + 365 * 0.5 = 2222.5, stored as 2222.
                ABFuelUsed = Kg_100(24) + (Kg_150(24) - Kg_100(24)) * InterVal
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Kg_100(24), Kg_150(24), Kg_100(25), Kg_150(25), InterVal)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_100(25) + (Kg_150(25) - Kg_100(25)) * InterVal
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Kg_100(25), Kg_150(25), Kg_100(26), Kg_150(26), InterVal)
            ElseIf FuelIndex = 13 Then
                ' DragIndex 125 gives 2240 + 455 * 0.5 = 2467.5, stored as 2468.
                ABFuelUsed = Kg_100(26) + (Kg_150(26) - Kg_100(26)) * InterVal
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                ABFuelUsed = Interpolate(13, 0.5, FuelIndex, Kg_100(26), Kg_150(26), Kg_100(27), Kg_150(27), InterVal)
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_100(27) + (Kg_150(27) - Kg_100(27)) * InterVal
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                ABFuelUsed = Interpolate(13.5, 0.5, FuelIndex, Kg_100(27), Kg_150(27), Kg_100(28), Kg_150(28), InterVal)
            ElseIf FuelIndex = 14 Then
                ' DragIndex 125 gives 2440 + (2695 - 2440) * 0.5 = 2567.5, stored as 2568.
                ABFuelUsed = Kg_100(28) + (Kg_150(28) - Kg_100(28)) * InterVal
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                ABFuelUsed = Interpolate(14, 0.5, FuelIndex, Kg_100(28), Kg_150(28), Kg_100(29), Kg_150(29), InterVal)
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_100(29) + (Kg_150(29) - Kg_100(29)) * InterVal
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                ABFuelUsed = Interpolate(14.5, 0.5, FuelIndex, Kg_100(29), Kg_150(29), Kg_100(30), Kg_150(30), InterVal)
            ElseIf FuelIndex = 15 Then
                ' Here the difference is 2695 - 2700 = -5, so the result falls as DragIndex rises.
                ' DragIndex 125 gives 2697.5, stored as 2698.
                ABFuelUsed = Kg_100(30) + (Kg_150(30) - Kg_100(30)) * InterVal
            End If
        ElseIf DragIndex = 150 Then
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_150(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterVal = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 113 * 0.5 = 56.5, stored as the even 56.
                ABFuelUsed = Kg_150(0) - (Kg_150(0) - Kg_150(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = Kg_150(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 blends 113 and 225 at t = 0.5, giving 169.
                ABFuelUsed = Kg_150(1) - (Kg_150(1) - Kg_150(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Kg_150(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ABFuelUsed = Kg_150(2) - (Kg_150(2) - Kg_150(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_150(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 blends 318 and 410 at t = 0.5, giving 364.
                ABFuelUsed = Kg_150(3) - (Kg_150(3) - Kg_150(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_150(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ABFuelUsed = Kg_150(4) - (Kg_150(4) - Kg_150(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_150(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 blends 490 and 570 at t = 0.5, giving 530.
                ABFuelUsed = Kg_150(5) - (Kg_150(5) - Kg_150(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_150(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ABFuelUsed = Kg_150(6) - (Kg_150(6) - Kg_150(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_150(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 blends 663 and 755 at t = 0.5, giving 709.
                ABFuelUsed = Kg_150(7) - (Kg_150(7) - Kg_150(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_150(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ABFuelUsed = Kg_150(8) - (Kg_150(8) - Kg_150(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_150(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 843 and 930 at t = 0.5, giving 886.5, which is stored as
                ' 886.
                ABFuelUsed = Kg_150(9) - (Kg_150(9) - Kg_150(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_150(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ABFuelUsed = Kg_150(10) - (Kg_150(10) - Kg_150(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_150(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 blends 1025 and 1120 at t = 0.5, giving 1072.5, which is stored
                ' as 1072.
                ABFuelUsed = Kg_150(11) - (Kg_150(11) - Kg_150(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_150(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ABFuelUsed = Kg_150(12) - (Kg_150(12) - Kg_150(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_150(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 blends 1215 and 1310 at t = 0.5, giving 1262.5, which is stored
                ' as 1262.
                ABFuelUsed = Kg_150(13) - (Kg_150(13) - Kg_150(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_150(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ABFuelUsed = Kg_150(14) - (Kg_150(14) - Kg_150(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_150(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 blends 1409 and 1508 at t = 0.5, giving 1458.5, which is stored
                ' as 1458.
                ABFuelUsed = Kg_150(15) - (Kg_150(15) - Kg_150(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_150(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ABFuelUsed = Kg_150(16) - (Kg_150(16) - Kg_150(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_150(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 blends 1614 and 1720 at t = 0.5, giving 1667.
                ABFuelUsed = Kg_150(17) - (Kg_150(17) - Kg_150(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_150(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ABFuelUsed = Kg_150(18) - (Kg_150(18) - Kg_150(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_150(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 blends 1826 and 1933 at t = 0.5, giving 1879.5, which is stored
                ' as 1880.
                ABFuelUsed = Kg_150(19) - (Kg_150(19) - Kg_150(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_150(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ABFuelUsed = Kg_150(20) - (Kg_150(20) - Kg_150(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_150(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.75 blends 2048 and 2163 at t = 0.5, giving 2105.5, which is stored
                ' as 2106.
                ABFuelUsed = Kg_150(21) - (Kg_150(21) - Kg_150(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_150(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ABFuelUsed = Kg_150(22) - (Kg_150(22) - Kg_150(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_150(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ' FuelIndex 11.75 blends 2284 and 2405 at t = 0.5, giving 2344.5, which is stored
                ' as 2344.
                ABFuelUsed = Kg_150(23) - (Kg_150(23) - Kg_150(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Kg_150(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ABFuelUsed = Kg_150(24) - (Kg_150(24) - Kg_150(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_150(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ' FuelIndex 12.75 blends 2550 and 2695 at t = 0.5 to get 2622.5. This is stored as
                ' 2622 because the conversion rounds half to even.
                ABFuelUsed = Kg_150(25) - (Kg_150(25) - Kg_150(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_150(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ' Both slots hold 2695, so the difference is 0 and any FuelIndex between 13 and
                ' 13.5 returns 2695.
                ABFuelUsed = Kg_150(26) - (Kg_150(26) - Kg_150(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_150(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ABFuelUsed = Kg_150(27) - (Kg_150(27) - Kg_150(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_150(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ABFuelUsed = Kg_150(28) - (Kg_150(28) - Kg_150(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_150(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ' Slots 29 and 30 are both 2695, so this gap returns 2695 whatever t is.
                ABFuelUsed = Kg_150(29) - (Kg_150(29) - Kg_150(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ABFuelUsed = Kg_150(30)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' This is the blend weight between the 150 and 200 columns; DragIndex 175 gives 0.5.
            InterVal = (DragIndex - 150) / 50
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_150(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.3 at DragIndex 175 passes 0, 0.5, 0.3, then 0 and 0, then 113 and
                ' 125 for slot 1 of the 150 and 200 columns, then 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Kg_150(0), Kg_200(0), Kg_150(1), Kg_200(1), InterVal)
            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 160 gives t = 0.2, so the result is 113 + 12 * 0.2 = 115.4, stored as
                ' 115.
                ABFuelUsed = Kg_150(1) + (Kg_200(1) - Kg_150(1)) * InterVal
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Kg_150(1), Kg_200(1), Kg_150(2), Kg_200(2), InterVal)
            ElseIf FuelIndex = 1 Then
                ' DragIndex 175 gives 225 + 25 * 0.5 = 237.5, stored as 238.
                ABFuelUsed = Kg_150(2) + (Kg_200(2) - Kg_150(2)) * InterVal
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Kg_150(2), Kg_200(2), Kg_150(3), Kg_200(3), InterVal)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_150(3) + (Kg_200(3) - Kg_150(3)) * InterVal
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Kg_150(3), Kg_200(3), Kg_150(4), Kg_200(4), InterVal)
            ElseIf FuelIndex = 2 Then
                ' DragIndex 175 gives 410 + 30 * 0.5 = 425.
                ABFuelUsed = Kg_150(4) + (Kg_200(4) - Kg_150(4)) * InterVal
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Kg_150(4), Kg_200(4), Kg_150(5), Kg_200(5), InterVal)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_150(5) + (Kg_200(5) - Kg_150(5)) * InterVal
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Kg_150(5), Kg_200(5), Kg_150(6), Kg_200(6), InterVal)
            ElseIf FuelIndex = 3 Then
                ' DragIndex 175 gives 570 + 60 * 0.5 = 600.
                ABFuelUsed = Kg_150(6) + (Kg_200(6) - Kg_150(6)) * InterVal
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Kg_150(6), Kg_200(6), Kg_150(7), Kg_200(7), InterVal)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_150(7) + (Kg_200(7) - Kg_150(7)) * InterVal
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Kg_150(7), Kg_200(7), Kg_150(8), Kg_200(8), InterVal)
            ElseIf FuelIndex = 4 Then
                ' DragIndex 175 gives 755 + 70 * 0.5 = 790.
                ABFuelUsed = Kg_150(8) + (Kg_200(8) - Kg_150(8)) * InterVal
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Kg_150(8), Kg_200(8), Kg_150(9), Kg_200(9), InterVal)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_150(9) + (Kg_200(9) - Kg_150(9)) * InterVal
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Kg_150(9), Kg_200(9), Kg_150(10), Kg_200(10), InterVal)
            ElseIf FuelIndex = 5 Then
                ' DragIndex 175 gives 930 + 90 * 0.5 = 975.
                ABFuelUsed = Kg_150(10) + (Kg_200(10) - Kg_150(10)) * InterVal
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Kg_150(10), Kg_200(10), Kg_150(11), Kg_200(11), InterVal)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_150(11) + (Kg_200(11) - Kg_150(11)) * InterVal
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Kg_150(11), Kg_200(11), Kg_150(12), Kg_200(12), InterVal)
            ElseIf FuelIndex = 6 Then
                ' DragIndex 175 gives 1120 + 125 * 0.5 = 1182.5, stored as 1182.
                ABFuelUsed = Kg_150(12) + (Kg_200(12) - Kg_150(12)) * InterVal
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Kg_150(12), Kg_200(12), Kg_150(13), Kg_200(13), InterVal)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_150(13) + (Kg_200(13) - Kg_150(13)) * InterVal
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Kg_150(13), Kg_200(13), Kg_150(14), Kg_200(14), InterVal)
            ElseIf FuelIndex = 7 Then
                ' DragIndex 175 gives 1310 + 150 * 0.5 = 1385.
                ABFuelUsed = Kg_150(14) + (Kg_200(14) - Kg_150(14)) * InterVal
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Kg_150(14), Kg_200(14), Kg_150(15), Kg_200(15), InterVal)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_150(15) + (Kg_200(15) - Kg_150(15)) * InterVal
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Kg_150(15), Kg_200(15), Kg_150(16), Kg_200(16), InterVal)
            ElseIf FuelIndex = 8 Then
                ' DragIndex 175 gives 1508 + 187 * 0.5 = 1601.5, stored as 1602.
                ABFuelUsed = Kg_150(16) + (Kg_200(16) - Kg_150(16)) * InterVal
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Kg_150(16), Kg_200(16), Kg_150(17), Kg_200(17), InterVal)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_150(17) + (Kg_200(17) - Kg_150(17)) * InterVal
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Kg_150(17), Kg_200(17), Kg_150(18), Kg_200(18), InterVal)
            ElseIf FuelIndex = 9 Then
                ' DragIndex 175 gives 1720 + 220 * 0.5 = 1830.
                ABFuelUsed = Kg_150(18) + (Kg_200(18) - Kg_150(18)) * InterVal
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Kg_150(18), Kg_200(18), Kg_150(19), Kg_200(19), InterVal)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_150(19) + (Kg_200(19) - Kg_150(19)) * InterVal
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Kg_150(19), Kg_200(19), Kg_150(20), Kg_200(20), InterVal)
            ElseIf FuelIndex = 10 Then
                ' DragIndex 175 gives 1933 + 257 * 0.5 = 2061.5, stored as 2062.
                ABFuelUsed = Kg_150(20) + (Kg_200(20) - Kg_150(20)) * InterVal
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Kg_150(20), Kg_200(20), Kg_150(21), Kg_200(21), InterVal)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_150(21) + (Kg_200(21) - Kg_150(21)) * InterVal
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Kg_150(21), Kg_200(21), Kg_150(22), Kg_200(22), InterVal)
            ElseIf FuelIndex = 11 Then
                ' DragIndex 175 gives 2163 + 312 * 0.5 = 2319.
                ABFuelUsed = Kg_150(22) + (Kg_200(22) - Kg_150(22)) * InterVal
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Kg_150(22), Kg_200(22), Kg_150(23), Kg_200(23), InterVal)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_150(23) + (Kg_200(23) - Kg_150(23)) * InterVal
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Kg_150(23), Kg_200(23), Kg_150(24), Kg_200(24), InterVal)
            ElseIf FuelIndex = 12 Then
                ' DragIndex 175 gives 2405 + 365 * 0.5 = 2587.5, stored as 2588.
                ABFuelUsed = Kg_150(24) + (Kg_200(24) - Kg_150(24)) * InterVal
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Kg_150(24), Kg_200(24), Kg_150(25), Kg_200(25), InterVal)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_150(25) + (Kg_200(25) - Kg_150(25)) * InterVal
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Kg_150(25), Kg_200(25), Kg_150(26), Kg_200(26), InterVal)
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 at DragIndex 175 gives 2695 + (3150 - 2695) * 0.5 = 2922.5, which
                ' is stored as 2922.
                ABFuelUsed = Kg_150(26) + (Kg_200(26) - Kg_150(26)) * InterVal
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                ABFuelUsed = Interpolate(13, 0.5, FuelIndex, Kg_150(26), Kg_200(26), Kg_150(27), Kg_200(27), InterVal)
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_150(27) + (Kg_200(27) - Kg_150(27)) * InterVal
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                ABFuelUsed = Interpolate(13.5, 0.5, FuelIndex, Kg_150(27), Kg_200(27), Kg_150(28), Kg_200(28), InterVal)
            ElseIf FuelIndex = 14 Then
                ' Both columns are flat here, at 2695 and 3150. DragIndex 190 gives t = 0.8, so
                ' the result is 2695 + 455 * 0.8 = 3059.
                ABFuelUsed = Kg_150(28) + (Kg_200(28) - Kg_150(28)) * InterVal
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                ABFuelUsed = Interpolate(14, 0.5, FuelIndex, Kg_150(28), Kg_200(28), Kg_150(29), Kg_200(29), InterVal)
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_150(29) + (Kg_200(29) - Kg_150(29)) * InterVal
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                ABFuelUsed = Interpolate(14.5, 0.5, FuelIndex, Kg_150(29), Kg_200(29), Kg_150(30), Kg_200(30), InterVal)
            ElseIf FuelIndex = 15 Then
                ' DragIndex 160 gives t = 0.2, so the result is 2695 + 455 * 0.2 = 2786.
                ABFuelUsed = Kg_150(30) + (Kg_200(30) - Kg_150(30)) * InterVal
            End If
        ElseIf DragIndex = 200 Then
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_200(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterVal = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 125 * 0.5 = 62.5, stored as the even 62.
                ABFuelUsed = Kg_200(0) - (Kg_200(0) - Kg_200(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = Kg_200(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 blends 125 and 250 at t = 0.5, giving 187.5, which is stored as
                ' 188.
                ABFuelUsed = Kg_200(1) - (Kg_200(1) - Kg_200(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Kg_200(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ABFuelUsed = Kg_200(2) - (Kg_200(2) - Kg_200(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_200(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 blends 345 and 440 at t = 0.5, giving 392.5, which is stored as
                ' 392.
                ABFuelUsed = Kg_200(3) - (Kg_200(3) - Kg_200(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_200(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ABFuelUsed = Kg_200(4) - (Kg_200(4) - Kg_200(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_200(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 blends 535 and 630 at t = 0.5, giving 582.5, which is stored as
                ' 582.
                ABFuelUsed = Kg_200(5) - (Kg_200(5) - Kg_200(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_200(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ABFuelUsed = Kg_200(6) - (Kg_200(6) - Kg_200(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_200(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 blends 728 and 825 at t = 0.5, giving 776.5, which is stored as
                ' 776.
                ABFuelUsed = Kg_200(7) - (Kg_200(7) - Kg_200(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_200(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ABFuelUsed = Kg_200(8) - (Kg_200(8) - Kg_200(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_200(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 923 and 1020 at t = 0.5, giving 971.5, which is stored as
                ' 972.
                ABFuelUsed = Kg_200(9) - (Kg_200(9) - Kg_200(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_200(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ABFuelUsed = Kg_200(10) - (Kg_200(10) - Kg_200(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_200(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 blends 1133 and 1245 at t = 0.5, giving 1189.
                ABFuelUsed = Kg_200(11) - (Kg_200(11) - Kg_200(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_200(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ABFuelUsed = Kg_200(12) - (Kg_200(12) - Kg_200(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_200(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 blends 1353 and 1460 at t = 0.5, giving 1406.5, which is stored
                ' as 1406.
                ABFuelUsed = Kg_200(13) - (Kg_200(13) - Kg_200(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_200(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ABFuelUsed = Kg_200(14) - (Kg_200(14) - Kg_200(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_200(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 blends 1578 and 1695 at t = 0.5, giving 1636.5, which is stored
                ' as 1636.
                ABFuelUsed = Kg_200(15) - (Kg_200(15) - Kg_200(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_200(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ABFuelUsed = Kg_200(16) - (Kg_200(16) - Kg_200(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_200(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 blends 1818 and 1940 at t = 0.5, giving 1879.
                ABFuelUsed = Kg_200(17) - (Kg_200(17) - Kg_200(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_200(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ABFuelUsed = Kg_200(18) - (Kg_200(18) - Kg_200(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_200(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 blends 2065 and 2190 at t = 0.5, giving 2127.5, which is stored
                ' as 2128.
                ABFuelUsed = Kg_200(19) - (Kg_200(19) - Kg_200(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_200(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ABFuelUsed = Kg_200(20) - (Kg_200(20) - Kg_200(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_200(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.75 blends 2333 and 2475 at t = 0.5, giving 2404.
                ABFuelUsed = Kg_200(21) - (Kg_200(21) - Kg_200(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_200(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ABFuelUsed = Kg_200(22) - (Kg_200(22) - Kg_200(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_200(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ' FuelIndex 11.75 blends 2623 and 2770 at t = 0.5, giving 2696.5, which is stored
                ' as 2696.
                ABFuelUsed = Kg_200(23) - (Kg_200(23) - Kg_200(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Kg_200(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ABFuelUsed = Kg_200(24) - (Kg_200(24) - Kg_200(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_200(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ' FuelIndex 12.75 blends 2960 and 3150 at t = 0.5, giving 3055.
                ABFuelUsed = Kg_200(25) - (Kg_200(25) - Kg_200(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_200(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ' From slot 26 on both ends are 3150, so every FuelIndex from 13 to 15 at drag 200
                ' returns 3150.
                ABFuelUsed = Kg_200(26) - (Kg_200(26) - Kg_200(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_200(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ABFuelUsed = Kg_200(27) - (Kg_200(27) - Kg_200(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_200(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ABFuelUsed = Kg_200(28) - (Kg_200(28) - Kg_200(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_200(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ABFuelUsed = Kg_200(29) - (Kg_200(29) - Kg_200(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ABFuelUsed = Kg_200(30)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' From 200 upward the columns are 100 apart, so the drag fraction divides by 100, not
            ' 50. DragIndex 250 gives 0.5 and DragIndex 201 gives 0.01. Exactly 200 and exactly
            ' 300 take their own single-column branches.
            InterVal = (DragIndex - 200) / 100
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_200(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.25 at DragIndex 250 passes 0, 0.5, 0.25, then 0 and 0, then 125 and
                ' 145 for slot 1 of the 200 and 300 columns, then 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Kg_200(0), Kg_300(0), Kg_200(1), Kg_300(1), InterVal)
            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 250 gives 125 + (145 - 125) * 0.5 = 135.
                ABFuelUsed = Kg_200(1) + (Kg_300(1) - Kg_200(1)) * InterVal
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Kg_200(1), Kg_300(1), Kg_200(2), Kg_300(2), InterVal)
            ElseIf FuelIndex = 1 Then
                ' DragIndex 220 gives t = 0.2, so the result is 250 + 40 * 0.2 = 258.
                ABFuelUsed = Kg_200(2) + (Kg_300(2) - Kg_200(2)) * InterVal
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Kg_200(2), Kg_300(2), Kg_200(3), Kg_300(3), InterVal)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_200(3) + (Kg_300(3) - Kg_200(3)) * InterVal
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Kg_200(3), Kg_300(3), Kg_200(4), Kg_300(4), InterVal)
            ElseIf FuelIndex = 2 Then
                ' DragIndex 250 gives 440 + 60 * 0.5 = 470.
                ABFuelUsed = Kg_200(4) + (Kg_300(4) - Kg_200(4)) * InterVal
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Kg_200(4), Kg_300(4), Kg_200(5), Kg_300(5), InterVal)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_200(5) + (Kg_300(5) - Kg_200(5)) * InterVal
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Kg_200(5), Kg_300(5), Kg_200(6), Kg_300(6), InterVal)
            ElseIf FuelIndex = 3 Then
                ' DragIndex 250 gives 630 + 90 * 0.5 = 675.
                ABFuelUsed = Kg_200(6) + (Kg_300(6) - Kg_200(6)) * InterVal
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Kg_200(6), Kg_300(6), Kg_200(7), Kg_300(7), InterVal)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_200(7) + (Kg_300(7) - Kg_200(7)) * InterVal
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Kg_200(7), Kg_300(7), Kg_200(8), Kg_300(8), InterVal)
            ElseIf FuelIndex = 4 Then
                ' DragIndex 250 gives 825 + 100 * 0.5 = 875.
                ABFuelUsed = Kg_200(8) + (Kg_300(8) - Kg_200(8)) * InterVal
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Kg_200(8), Kg_300(8), Kg_200(9), Kg_300(9), InterVal)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_200(9) + (Kg_300(9) - Kg_200(9)) * InterVal
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Kg_200(9), Kg_300(9), Kg_200(10), Kg_300(10), InterVal)
            ElseIf FuelIndex = 5 Then
                ' DragIndex 250 gives 1020 + 130 * 0.5 = 1085.
                ABFuelUsed = Kg_200(10) + (Kg_300(10) - Kg_200(10)) * InterVal
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Kg_200(10), Kg_300(10), Kg_200(11), Kg_300(11), InterVal)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_200(11) + (Kg_300(11) - Kg_200(11)) * InterVal
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Kg_200(11), Kg_300(11), Kg_200(12), Kg_300(12), InterVal)
            ElseIf FuelIndex = 6 Then
                ' DragIndex 250 gives 1245 + 145 * 0.5 = 1317.5, stored as 1318.
                ABFuelUsed = Kg_200(12) + (Kg_300(12) - Kg_200(12)) * InterVal
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Kg_200(12), Kg_300(12), Kg_200(13), Kg_300(13), InterVal)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_200(13) + (Kg_300(13) - Kg_200(13)) * InterVal
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Kg_200(13), Kg_300(13), Kg_200(14), Kg_300(14), InterVal)
            ElseIf FuelIndex = 7 Then
                ' DragIndex 250 gives 1460 + 165 * 0.5 = 1542.5, stored as 1542.
                ABFuelUsed = Kg_200(14) + (Kg_300(14) - Kg_200(14)) * InterVal
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Kg_200(14), Kg_300(14), Kg_200(15), Kg_300(15), InterVal)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_200(15) + (Kg_300(15) - Kg_200(15)) * InterVal
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Kg_200(15), Kg_300(15), Kg_200(16), Kg_300(16), InterVal)
            ElseIf FuelIndex = 8 Then
                ' DragIndex 250 gives 1695 + 185 * 0.5 = 1787.5, stored as 1788.
                ABFuelUsed = Kg_200(16) + (Kg_300(16) - Kg_200(16)) * InterVal
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Kg_200(16), Kg_300(16), Kg_200(17), Kg_300(17), InterVal)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_200(17) + (Kg_300(17) - Kg_200(17)) * InterVal
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Kg_200(17), Kg_300(17), Kg_200(18), Kg_300(18), InterVal)
            ElseIf FuelIndex = 9 Then
                ' DragIndex 250 gives 1940 + 220 * 0.5 = 2050.
                ABFuelUsed = Kg_200(18) + (Kg_300(18) - Kg_200(18)) * InterVal
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Kg_200(18), Kg_300(18), Kg_200(19), Kg_300(19), InterVal)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_200(19) + (Kg_300(19) - Kg_200(19)) * InterVal
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Kg_200(19), Kg_300(19), Kg_200(20), Kg_300(20), InterVal)
            ElseIf FuelIndex = 10 Then
                ' FuelIndex 10 at DragIndex 250 gives 2190 + (2460 - 2190) * 0.5 = 2325.
                ABFuelUsed = Kg_200(20) + (Kg_300(20) - Kg_200(20)) * InterVal
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Kg_200(20), Kg_300(20), Kg_200(21), Kg_300(21), InterVal)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_200(21) + (Kg_300(21) - Kg_200(21)) * InterVal
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Kg_200(21), Kg_300(21), Kg_200(22), Kg_300(22), InterVal)
            ElseIf FuelIndex = 11 Then
                ' DragIndex 250 gives 2475 + 315 * 0.5 = 2632.5, stored as 2632.
                ABFuelUsed = Kg_200(22) + (Kg_300(22) - Kg_200(22)) * InterVal
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Kg_200(22), Kg_300(22), Kg_200(23), Kg_300(23), InterVal)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_200(23) + (Kg_300(23) - Kg_200(23)) * InterVal
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Kg_200(23), Kg_300(23), Kg_200(24), Kg_300(24), InterVal)
            ElseIf FuelIndex = 12 Then
                ' DragIndex 250 gives 2770 + (3200 - 2770) * 0.5 = 2985.
                ABFuelUsed = Kg_200(24) + (Kg_300(24) - Kg_200(24)) * InterVal
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Kg_200(24), Kg_300(24), Kg_200(25), Kg_300(25), InterVal)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_200(25) + (Kg_300(25) - Kg_200(25)) * InterVal
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Kg_200(25), Kg_300(25), Kg_200(26), Kg_300(26), InterVal)
            ElseIf FuelIndex = 13 Then
                ' The columns hold 3150 and 3200 here, so DragIndex 250 gives 3175.
                ABFuelUsed = Kg_200(26) + (Kg_300(26) - Kg_200(26)) * InterVal
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                ABFuelUsed = Interpolate(13, 0.5, FuelIndex, Kg_200(26), Kg_300(26), Kg_200(27), Kg_300(27), InterVal)
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_200(27) + (Kg_300(27) - Kg_200(27)) * InterVal
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                ABFuelUsed = Interpolate(13.5, 0.5, FuelIndex, Kg_200(27), Kg_300(27), Kg_200(28), Kg_300(28), InterVal)
            ElseIf FuelIndex = 14 Then
                ' Both slot 28 values equal slot 26, so DragIndex 250 again gives 3175.
                ABFuelUsed = Kg_200(28) + (Kg_300(28) - Kg_200(28)) * InterVal
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                ABFuelUsed = Interpolate(14, 0.5, FuelIndex, Kg_200(28), Kg_300(28), Kg_200(29), Kg_300(29), InterVal)
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_200(29) + (Kg_300(29) - Kg_200(29)) * InterVal
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                ABFuelUsed = Interpolate(14.5, 0.5, FuelIndex, Kg_200(29), Kg_300(29), Kg_200(30), Kg_300(30), InterVal)
            ElseIf FuelIndex = 15 Then
                ' DragIndex 220 gives t = 0.2, so the result is 3150 + 50 * 0.2 = 3160.
                ABFuelUsed = Kg_200(30) + (Kg_300(30) - Kg_200(30)) * InterVal
            End If
        ElseIf DragIndex = 300 Then
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_300(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterVal = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 145 * 0.5 = 72.5, stored as the even 72.
                ABFuelUsed = Kg_300(0) - (Kg_300(0) - Kg_300(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = Kg_300(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 blends 145 and 290 at t = 0.5, giving 217.5, which is stored as
                ' 218.
                ABFuelUsed = Kg_300(1) - (Kg_300(1) - Kg_300(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Kg_300(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ABFuelUsed = Kg_300(2) - (Kg_300(2) - Kg_300(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_300(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 blends 395 and 500 at t = 0.5, giving 447.5, which is stored as
                ' 448.
                ABFuelUsed = Kg_300(3) - (Kg_300(3) - Kg_300(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_300(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ABFuelUsed = Kg_300(4) - (Kg_300(4) - Kg_300(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_300(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 blends 610 and 720 at t = 0.5, giving 665.
                ABFuelUsed = Kg_300(5) - (Kg_300(5) - Kg_300(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_300(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ABFuelUsed = Kg_300(6) - (Kg_300(6) - Kg_300(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_300(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 blends 823 and 925 at t = 0.5, giving 874.
                ABFuelUsed = Kg_300(7) - (Kg_300(7) - Kg_300(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_300(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ABFuelUsed = Kg_300(8) - (Kg_300(8) - Kg_300(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_300(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 1038 and 1150 at t = 0.5, giving 1094.
                ABFuelUsed = Kg_300(9) - (Kg_300(9) - Kg_300(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_300(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ABFuelUsed = Kg_300(10) - (Kg_300(10) - Kg_300(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_300(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 blends 1270 and 1390 at t = 0.5, giving 1330.
                ABFuelUsed = Kg_300(11) - (Kg_300(11) - Kg_300(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_300(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ABFuelUsed = Kg_300(12) - (Kg_300(12) - Kg_300(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_300(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 blends 1508 and 1625 at t = 0.5, giving 1566.5, which is stored
                ' as 1566.
                ABFuelUsed = Kg_300(13) - (Kg_300(13) - Kg_300(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_300(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ABFuelUsed = Kg_300(14) - (Kg_300(14) - Kg_300(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_300(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 blends 1753 and 1880 at t = 0.5, giving 1816.5, which is stored
                ' as 1816.
                ABFuelUsed = Kg_300(15) - (Kg_300(15) - Kg_300(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_300(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ABFuelUsed = Kg_300(16) - (Kg_300(16) - Kg_300(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_300(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 blends 2020 and 2160 at t = 0.5, giving 2090.
                ABFuelUsed = Kg_300(17) - (Kg_300(17) - Kg_300(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_300(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ABFuelUsed = Kg_300(18) - (Kg_300(18) - Kg_300(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_300(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 blends 2310 and 2460 at t = 0.5, giving 2385.
                ABFuelUsed = Kg_300(19) - (Kg_300(19) - Kg_300(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_300(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ABFuelUsed = Kg_300(20) - (Kg_300(20) - Kg_300(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_300(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ' FuelIndex 10.75 blends 2625 and 2790 at t = 0.5, giving 2707.5, which is stored
                ' as 2708.
                ABFuelUsed = Kg_300(21) - (Kg_300(21) - Kg_300(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_300(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ABFuelUsed = Kg_300(22) - (Kg_300(22) - Kg_300(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_300(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ' FuelIndex 11.75 blends 2995 and 3200 at t = 0.5, giving 3097.5, which is stored
                ' as 3098.
                ABFuelUsed = Kg_300(23) - (Kg_300(23) - Kg_300(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ' From FuelIndex 12 on, this column returns a constant 3200.
                ABFuelUsed = Kg_300(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ' Slots 24 and 25 are both 3200, so the difference is 0, and this and every later
                ' gap branch at drag 300 return 3200.
                ABFuelUsed = Kg_300(24) - (Kg_300(24) - Kg_300(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_300(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = Kg_300(25) - (Kg_300(25) - Kg_300(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_300(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ABFuelUsed = Kg_300(26) - (Kg_300(26) - Kg_300(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_300(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ABFuelUsed = Kg_300(27) - (Kg_300(27) - Kg_300(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_300(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ABFuelUsed = Kg_300(28) - (Kg_300(28) - Kg_300(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_300(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ABFuelUsed = Kg_300(29) - (Kg_300(29) - Kg_300(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ABFuelUsed = Kg_300(30)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' This is the blend weight between the 300 and 400 columns, again over a gap of 100;
            ' DragIndex 350 gives 0.5.
            InterVal = (DragIndex - 300) / 100
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_300(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.25 at DragIndex 350 passes 0, 0.5, 0.25, then 0 and 0, then 145 and
                ' 160 for slot 1 of the 300 and 400 columns, then 0.5.
                ABFuelUsed = Interpolate(0, 0.5, FuelIndex, Kg_300(0), Kg_400(0), Kg_300(1), Kg_400(1), InterVal)
            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 350 gives 145 + 15 * 0.5 = 152.5, stored as the even 152.
                ABFuelUsed = Kg_300(1) + (Kg_400(1) - Kg_300(1)) * InterVal
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ABFuelUsed = Interpolate(0.5, 0.5, FuelIndex, Kg_300(1), Kg_400(1), Kg_300(2), Kg_400(2), InterVal)
            ElseIf FuelIndex = 1 Then
                ' DragIndex 350 gives 290 + 30 * 0.5 = 305.
                ABFuelUsed = Kg_300(2) + (Kg_400(2) - Kg_300(2)) * InterVal
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ABFuelUsed = Interpolate(1, 0.5, FuelIndex, Kg_300(2), Kg_400(2), Kg_300(3), Kg_400(3), InterVal)
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_300(3) + (Kg_400(3) - Kg_300(3)) * InterVal
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                ABFuelUsed = Interpolate(1.5, 0.5, FuelIndex, Kg_300(3), Kg_400(3), Kg_300(4), Kg_400(4), InterVal)
            ElseIf FuelIndex = 2 Then
                ' DragIndex 350 gives 500 + 100 * 0.5 = 550.
                ABFuelUsed = Kg_300(4) + (Kg_400(4) - Kg_300(4)) * InterVal
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ABFuelUsed = Interpolate(2, 0.5, FuelIndex, Kg_300(4), Kg_400(4), Kg_300(5), Kg_400(5), InterVal)
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_300(5) + (Kg_400(5) - Kg_300(5)) * InterVal
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ABFuelUsed = Interpolate(2.5, 0.5, FuelIndex, Kg_300(5), Kg_400(5), Kg_300(6), Kg_400(6), InterVal)
            ElseIf FuelIndex = 3 Then
                ' DragIndex 350 gives 720 + 130 * 0.5 = 785.
                ABFuelUsed = Kg_300(6) + (Kg_400(6) - Kg_300(6)) * InterVal
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ABFuelUsed = Interpolate(3, 0.5, FuelIndex, Kg_300(6), Kg_400(6), Kg_300(7), Kg_400(7), InterVal)
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_300(7) + (Kg_400(7) - Kg_300(7)) * InterVal
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ABFuelUsed = Interpolate(3.5, 0.5, FuelIndex, Kg_300(7), Kg_400(7), Kg_300(8), Kg_400(8), InterVal)
            ElseIf FuelIndex = 4 Then
                ' DragIndex 350 gives 925 + 165 * 0.5 = 1007.5, stored as 1008.
                ABFuelUsed = Kg_300(8) + (Kg_400(8) - Kg_300(8)) * InterVal
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ABFuelUsed = Interpolate(4, 0.5, FuelIndex, Kg_300(8), Kg_400(8), Kg_300(9), Kg_400(9), InterVal)
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_300(9) + (Kg_400(9) - Kg_300(9)) * InterVal
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ABFuelUsed = Interpolate(4.5, 0.5, FuelIndex, Kg_300(9), Kg_400(9), Kg_300(10), Kg_400(10), InterVal)
            ElseIf FuelIndex = 5 Then
                ' DragIndex 350 gives 1150 + 200 * 0.5 = 1250.
                ABFuelUsed = Kg_300(10) + (Kg_400(10) - Kg_300(10)) * InterVal
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ABFuelUsed = Interpolate(5, 0.5, FuelIndex, Kg_300(10), Kg_400(10), Kg_300(11), Kg_400(11), InterVal)
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_300(11) + (Kg_400(11) - Kg_300(11)) * InterVal
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ABFuelUsed = Interpolate(5.5, 0.5, FuelIndex, Kg_300(11), Kg_400(11), Kg_300(12), Kg_400(12), InterVal)
            ElseIf FuelIndex = 6 Then
                ' DragIndex 350 gives 1390 + 220 * 0.5 = 1500.
                ABFuelUsed = Kg_300(12) + (Kg_400(12) - Kg_300(12)) * InterVal
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ABFuelUsed = Interpolate(6, 0.5, FuelIndex, Kg_300(12), Kg_400(12), Kg_300(13), Kg_400(13), InterVal)
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_300(13) + (Kg_400(13) - Kg_300(13)) * InterVal
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ABFuelUsed = Interpolate(6.5, 0.5, FuelIndex, Kg_300(13), Kg_400(13), Kg_300(14), Kg_400(14), InterVal)
            ElseIf FuelIndex = 7 Then
                ' DragIndex 350 gives 1625 + 275 * 0.5 = 1762.5, stored as 1762.
                ABFuelUsed = Kg_300(14) + (Kg_400(14) - Kg_300(14)) * InterVal
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ABFuelUsed = Interpolate(7, 0.5, FuelIndex, Kg_300(14), Kg_400(14), Kg_300(15), Kg_400(15), InterVal)
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_300(15) + (Kg_400(15) - Kg_300(15)) * InterVal
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ABFuelUsed = Interpolate(7.5, 0.5, FuelIndex, Kg_300(15), Kg_400(15), Kg_300(16), Kg_400(16), InterVal)
            ElseIf FuelIndex = 8 Then
                ' DragIndex 350 gives 1880 + 320 * 0.5 = 2040.
                ABFuelUsed = Kg_300(16) + (Kg_400(16) - Kg_300(16)) * InterVal
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ABFuelUsed = Interpolate(8, 0.5, FuelIndex, Kg_300(16), Kg_400(16), Kg_300(17), Kg_400(17), InterVal)
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_300(17) + (Kg_400(17) - Kg_300(17)) * InterVal
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ABFuelUsed = Interpolate(8.5, 0.5, FuelIndex, Kg_300(17), Kg_400(17), Kg_300(18), Kg_400(18), InterVal)
            ElseIf FuelIndex = 9 Then
                ' DragIndex 350 gives 2160 + 415 * 0.5 = 2367.5, stored as 2368.
                ABFuelUsed = Kg_300(18) + (Kg_400(18) - Kg_300(18)) * InterVal
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ABFuelUsed = Interpolate(9, 0.5, FuelIndex, Kg_300(18), Kg_400(18), Kg_300(19), Kg_400(19), InterVal)
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_300(19) + (Kg_400(19) - Kg_300(19)) * InterVal
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ABFuelUsed = Interpolate(9.5, 0.5, FuelIndex, Kg_300(19), Kg_400(19), Kg_300(20), Kg_400(20), InterVal)
            ElseIf FuelIndex = 10 Then
                ' The 400 column peaks here at 3000, 540 above the 300 column, so DragIndex 350
                ' gives 2730.
                ABFuelUsed = Kg_300(20) + (Kg_400(20) - Kg_300(20)) * InterVal
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                ABFuelUsed = Interpolate(10, 0.5, FuelIndex, Kg_300(20), Kg_400(20), Kg_300(21), Kg_400(21), InterVal)
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_300(21) + (Kg_400(21) - Kg_300(21)) * InterVal
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                ABFuelUsed = Interpolate(10.5, 0.5, FuelIndex, Kg_300(21), Kg_400(21), Kg_300(22), Kg_400(22), InterVal)
            ElseIf FuelIndex = 11 Then
                ' DragIndex 350 gives 2790 + (3000 - 2790) * 0.5 = 2895.
                ABFuelUsed = Kg_300(22) + (Kg_400(22) - Kg_300(22)) * InterVal
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                ABFuelUsed = Interpolate(11, 0.5, FuelIndex, Kg_300(22), Kg_400(22), Kg_300(23), Kg_400(23), InterVal)
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_300(23) + (Kg_400(23) - Kg_300(23)) * InterVal
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ABFuelUsed = Interpolate(11.5, 0.5, FuelIndex, Kg_300(23), Kg_400(23), Kg_300(24), Kg_400(24), InterVal)
            ElseIf FuelIndex = 12 Then
                ' This is the first slot where the 400 column is below the 300 column. DragIndex
                ' 350 gives 3200 - 200 * 0.5 = 3100.
                ABFuelUsed = Kg_300(24) + (Kg_400(24) - Kg_300(24)) * InterVal
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                ABFuelUsed = Interpolate(12, 0.5, FuelIndex, Kg_300(24), Kg_400(24), Kg_300(25), Kg_400(25), InterVal)
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_300(25) + (Kg_400(25) - Kg_300(25)) * InterVal
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                ABFuelUsed = Interpolate(12.5, 0.5, FuelIndex, Kg_300(25), Kg_400(25), Kg_300(26), Kg_400(26), InterVal)
            ElseIf FuelIndex = 13 Then
                ' DragIndex 380 gives t = 0.8, so the result is 3200 - 200 * 0.8 = 3040.
                ABFuelUsed = Kg_300(26) + (Kg_400(26) - Kg_300(26)) * InterVal
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                ABFuelUsed = Interpolate(13, 0.5, FuelIndex, Kg_300(26), Kg_400(26), Kg_300(27), Kg_400(27), InterVal)
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_300(27) + (Kg_400(27) - Kg_300(27)) * InterVal
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                ABFuelUsed = Interpolate(13.5, 0.5, FuelIndex, Kg_300(27), Kg_400(27), Kg_300(28), Kg_400(28), InterVal)
            ElseIf FuelIndex = 14 Then
                ' FuelIndex 14 at DragIndex 350 gives 3200 + (3000 - 3200) * 0.5 = 3100, which is
                ' less than the 300 column alone.
                ABFuelUsed = Kg_300(28) + (Kg_400(28) - Kg_300(28)) * InterVal
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                ABFuelUsed = Interpolate(14, 0.5, FuelIndex, Kg_300(28), Kg_400(28), Kg_300(29), Kg_400(29), InterVal)
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_300(29) + (Kg_400(29) - Kg_300(29)) * InterVal
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                ABFuelUsed = Interpolate(14.5, 0.5, FuelIndex, Kg_300(29), Kg_400(29), Kg_300(30), Kg_400(30), InterVal)
            ElseIf FuelIndex = 15 Then
                ' DragIndex 320 gives t = 0.2, so the result is 3200 - 200 * 0.2 = 3160.
                ABFuelUsed = Kg_300(30) + (Kg_400(30) - Kg_300(30)) * InterVal
            End If
        ElseIf DragIndex = 400 Then
            ' 400 is the last column. A DragIndex above it matches no branch and returns 0.
            If FuelIndex = 0 Then
                ABFuelUsed = Kg_400(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                InterVal = FuelIndex / 0.5
                ' FuelIndex 0.25 gives 0 + 160 * 0.5 = 80.
                ABFuelUsed = Kg_400(0) - (Kg_400(0) - Kg_400(1)) * InterVal
            ElseIf FuelIndex = 0.5 Then
                ABFuelUsed = Kg_400(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                InterVal = (FuelIndex - 0.5) / 0.5
                ' FuelIndex 0.75 blends 160 and 320 at t = 0.5, giving 240.
                ABFuelUsed = Kg_400(1) - (Kg_400(1) - Kg_400(2)) * InterVal
            ElseIf FuelIndex = 1 Then
                ABFuelUsed = Kg_400(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                InterVal = (FuelIndex - 1) / 0.5
                ABFuelUsed = Kg_400(2) - (Kg_400(2) - Kg_400(3)) * InterVal
            ElseIf FuelIndex = 1.5 Then
                ABFuelUsed = Kg_400(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                InterVal = (FuelIndex - 1.5) / 0.5
                ' FuelIndex 1.75 blends 460 and 600 at t = 0.5, giving 530.
                ABFuelUsed = Kg_400(3) - (Kg_400(3) - Kg_400(4)) * InterVal
            ElseIf FuelIndex = 2 Then
                ABFuelUsed = Kg_400(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                InterVal = (FuelIndex - 2) / 0.5
                ABFuelUsed = Kg_400(4) - (Kg_400(4) - Kg_400(5)) * InterVal
            ElseIf FuelIndex = 2.5 Then
                ABFuelUsed = Kg_400(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                InterVal = (FuelIndex - 2.5) / 0.5
                ' FuelIndex 2.75 blends 725 and 850 at t = 0.5, giving 787.5, which is stored as
                ' 788.
                ABFuelUsed = Kg_400(5) - (Kg_400(5) - Kg_400(6)) * InterVal
            ElseIf FuelIndex = 3 Then
                ABFuelUsed = Kg_400(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                InterVal = (FuelIndex - 3) / 0.5
                ABFuelUsed = Kg_400(6) - (Kg_400(6) - Kg_400(7)) * InterVal
            ElseIf FuelIndex = 3.5 Then
                ABFuelUsed = Kg_400(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                InterVal = (FuelIndex - 3.5) / 0.5
                ' FuelIndex 3.75 blends 970 and 1090 at t = 0.5, giving 1030.
                ABFuelUsed = Kg_400(7) - (Kg_400(7) - Kg_400(8)) * InterVal
            ElseIf FuelIndex = 4 Then
                ABFuelUsed = Kg_400(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                InterVal = (FuelIndex - 4) / 0.5
                ABFuelUsed = Kg_400(8) - (Kg_400(8) - Kg_400(9)) * InterVal
            ElseIf FuelIndex = 4.5 Then
                ABFuelUsed = Kg_400(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                InterVal = (FuelIndex - 4.5) / 0.5
                ' FuelIndex 4.75 blends 1220 and 1350 at t = 0.5, giving 1285.
                ABFuelUsed = Kg_400(9) - (Kg_400(9) - Kg_400(10)) * InterVal
            ElseIf FuelIndex = 5 Then
                ABFuelUsed = Kg_400(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                InterVal = (FuelIndex - 5) / 0.5
                ABFuelUsed = Kg_400(10) - (Kg_400(10) - Kg_400(11)) * InterVal
            ElseIf FuelIndex = 5.5 Then
                ABFuelUsed = Kg_400(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                InterVal = (FuelIndex - 5.5) / 0.5
                ' FuelIndex 5.75 blends 1480 and 1610 at t = 0.5, giving 1545.
                ABFuelUsed = Kg_400(11) - (Kg_400(11) - Kg_400(12)) * InterVal
            ElseIf FuelIndex = 6 Then
                ABFuelUsed = Kg_400(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                InterVal = (FuelIndex - 6) / 0.5
                ABFuelUsed = Kg_400(12) - (Kg_400(12) - Kg_400(13)) * InterVal
            ElseIf FuelIndex = 6.5 Then
                ABFuelUsed = Kg_400(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                InterVal = (FuelIndex - 6.5) / 0.5
                ' FuelIndex 6.75 blends 1755 and 1900 at t = 0.5, giving 1827.5, which is stored
                ' as 1828.
                ABFuelUsed = Kg_400(13) - (Kg_400(13) - Kg_400(14)) * InterVal
            ElseIf FuelIndex = 7 Then
                ABFuelUsed = Kg_400(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                InterVal = (FuelIndex - 7) / 0.5
                ABFuelUsed = Kg_400(14) - (Kg_400(14) - Kg_400(15)) * InterVal
            ElseIf FuelIndex = 7.5 Then
                ABFuelUsed = Kg_400(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                InterVal = (FuelIndex - 7.5) / 0.5
                ' FuelIndex 7.75 blends 2050 and 2200 at t = 0.5, giving 2125.
                ABFuelUsed = Kg_400(15) - (Kg_400(15) - Kg_400(16)) * InterVal
            ElseIf FuelIndex = 8 Then
                ABFuelUsed = Kg_400(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                InterVal = (FuelIndex - 8) / 0.5
                ABFuelUsed = Kg_400(16) - (Kg_400(16) - Kg_400(17)) * InterVal
            ElseIf FuelIndex = 8.5 Then
                ABFuelUsed = Kg_400(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                InterVal = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 blends 2388 and 2575 at t = 0.5, giving 2481.5, which is stored
                ' as 2482.
                ABFuelUsed = Kg_400(17) - (Kg_400(17) - Kg_400(18)) * InterVal
            ElseIf FuelIndex = 9 Then
                ABFuelUsed = Kg_400(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                InterVal = (FuelIndex - 9) / 0.5
                ABFuelUsed = Kg_400(18) - (Kg_400(18) - Kg_400(19)) * InterVal
            ElseIf FuelIndex = 9.5 Then
                ABFuelUsed = Kg_400(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                InterVal = (FuelIndex - 9.5) / 0.5
                ' FuelIndex 9.75 blends 2788 and 3000 at t = 0.5, giving 2894.
                ABFuelUsed = Kg_400(19) - (Kg_400(19) - Kg_400(20)) * InterVal
            ElseIf FuelIndex = 10 Then
                ABFuelUsed = Kg_400(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                InterVal = (FuelIndex - 10) / 0.5
                ' Both slots hold 3000, so this and every later gap branch at drag 400 return
                ' 3000.
                ABFuelUsed = Kg_400(20) - (Kg_400(20) - Kg_400(21)) * InterVal
            ElseIf FuelIndex = 10.5 Then
                ABFuelUsed = Kg_400(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                InterVal = (FuelIndex - 10.5) / 0.5
                ABFuelUsed = Kg_400(21) - (Kg_400(21) - Kg_400(22)) * InterVal
            ElseIf FuelIndex = 11 Then
                ABFuelUsed = Kg_400(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                InterVal = (FuelIndex - 11) / 0.5
                ABFuelUsed = Kg_400(22) - (Kg_400(22) - Kg_400(23)) * InterVal
            ElseIf FuelIndex = 11.5 Then
                ABFuelUsed = Kg_400(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                InterVal = (FuelIndex - 11.5) / 0.5
                ABFuelUsed = Kg_400(23) - (Kg_400(23) - Kg_400(24)) * InterVal
            ElseIf FuelIndex = 12 Then
                ABFuelUsed = Kg_400(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                InterVal = (FuelIndex - 12) / 0.5
                ABFuelUsed = Kg_400(24) - (Kg_400(24) - Kg_400(25)) * InterVal
            ElseIf FuelIndex = 12.5 Then
                ABFuelUsed = Kg_400(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                InterVal = (FuelIndex - 12.5) / 0.5
                ABFuelUsed = Kg_400(25) - (Kg_400(25) - Kg_400(26)) * InterVal
            ElseIf FuelIndex = 13 Then
                ABFuelUsed = Kg_400(26)
            ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
                InterVal = (FuelIndex - 13) / 0.5
                ABFuelUsed = Kg_400(26) - (Kg_400(26) - Kg_400(27)) * InterVal
            ElseIf FuelIndex = 13.5 Then
                ABFuelUsed = Kg_400(27)
            ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
                InterVal = (FuelIndex - 13.5) / 0.5
                ABFuelUsed = Kg_400(27) - (Kg_400(27) - Kg_400(28)) * InterVal
            ElseIf FuelIndex = 14 Then
                ABFuelUsed = Kg_400(28)
            ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
                InterVal = (FuelIndex - 14) / 0.5
                ABFuelUsed = Kg_400(28) - (Kg_400(28) - Kg_400(29)) * InterVal
            ElseIf FuelIndex = 14.5 Then
                ABFuelUsed = Kg_400(29)
            ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
                InterVal = (FuelIndex - 14.5) / 0.5
                ABFuelUsed = Kg_400(29) - (Kg_400(29) - Kg_400(30)) * InterVal
            ElseIf FuelIndex = 15 Then
                ' FuelIndex 15 at drag 400 returns 3000, the same as every breakpoint from
                ' FuelIndex 10 up.
                ABFuelUsed = Kg_400(30)
            End If
        End If

        'Adjust for ISA Temp deviation
        If ISA_Dev < 0 Then
            ' With a negative ISA_Dev, 0.5 * ISA_Dev is negative, so subtracting it raises the
            ' value. The result is ABFuelUsed * (1 - 0.005 * ISA_Dev); for example, 1000 at
            ' ISA_Dev -10 gives 1000 - 10 * (-5) = 1050. ABFuelUsed / 100 uses floating-point
            ' division, so no hundredths are lost before the multiply. This step works on the
            ' value already rounded to Integer by the lookup, and its own result is rounded half
            ' to even again when stored.
            ABFuelUsed = ABFuelUsed - (ABFuelUsed) / 100 * (0.5 * ISA_Dev) '0.5% per degree
        ElseIf ISA_Dev > 0 Then
            ' With a positive ISA_Dev the factor is 1 + 0.025 * ISA_Dev. For example, 1000 at
            ' ISA_Dev 10 gives 1000 + 10 * 25 = 1250, and 1005 at ISA_Dev 1 gives 1005 + 10.05 *
            ' 2.5 = 1030.125, stored as 1030. ISA_Dev is an Integer, so only whole degrees are
            ' applied, and 0 skips both branches.
            ABFuelUsed = ABFuelUsed + (ABFuelUsed) / 100 * (2.5 * ISA_Dev) '2.5% per degree
        End If


    End Function

End Class
