Imports System.Math

Partial Public Class clsPW220

#Region "Climb Outs and Re-entries"

    ''' <summary>
    ''' The function returns the chart fuel used for a FuelIndex from 0 to 12 and a DragIndex from 0
    ''' to 400, adjusted for ISA_Dev. FuelIndex is read on a 0.5 grid, and DragIndex on chart lines
    ''' at 0, 50, 100, 150, 200, 300 and 400. Between two lines the result is blended by the drag
    ''' fraction, and off the grid by the FuelIndex fraction. Inputs outside those ranges give 0.
    ''' </summary>
    Function MilFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer
        'This function interpolates the charts extracted from the TCTO to find Fuel Used
        Dim FuelUsedClean(24) As Integer, FuelUsedYaw(24) As Integer, FuelUsedOneBomb(24) As Integer, FuelUsedTwoBombs(24) As Integer, FuelUsedThreeBombs(24) As Integer, _
            FuelUsedZeroMissiles(24) As Integer, FuelUsedOneMissile(24) As Integer
        ' Answer is only assigned inside a matching branch. Any input outside the charted ranges
        ' therefore returns 0, the same value a real lookup gives at FuelIndex 0, so the two cases
        ' cannot be told apart from the result.
        Dim Percent As Double, Answer As Integer

        ' Each table is declared with upper bound 24, so it has 25 entries, index 0 to 24. Index i
        ' is the chart value at FuelIndex i * 0.5, so index 24 is FuelIndex 12. All seven tables
        ' must keep that same length and spacing, because every branch below indexes them with the
        ' same FuelIndex step. This table is the DragIndex 0 line. The tables are local and are
        ' rebuilt on every call.
        FuelUsedClean(0) = 0
        FuelUsedClean(1) = 50
        FuelUsedClean(2) = 100
        FuelUsedClean(3) = 150
        FuelUsedClean(4) = 200
        FuelUsedClean(5) = 250
        FuelUsedClean(6) = 300
        FuelUsedClean(7) = 350
        FuelUsedClean(8) = 400
        FuelUsedClean(9) = 450
        FuelUsedClean(10) = 500
        FuelUsedClean(11) = 550
        ' Index 12 is FuelIndex 6, the middle of the grid. At this index the seven tables read
        ' 600, 740, 880, 998, 1115, 1370 and 1725 in drag order. Here each heavier drag line uses
        ' more fuel than the one below it, so a blend at this exact grid value rises steadily with
        ' DragIndex. Near the top of the grid that order no longer holds, as the later tables
        ' show.
        FuelUsedClean(12) = 600
        FuelUsedClean(13) = 650
        FuelUsedClean(14) = 700
        FuelUsedClean(15) = 750
        FuelUsedClean(16) = 800
        FuelUsedClean(17) = 850
        FuelUsedClean(18) = 900
        FuelUsedClean(19) = 950
        FuelUsedClean(20) = 1000
        FuelUsedClean(21) = 1050
        FuelUsedClean(22) = 1100
        FuelUsedClean(23) = 1150
        ' Index 24, FuelIndex 12, is read only when FuelIndex is at least 11.5. Either the exact
        ' test at 12 returns it, or the interval above 11.5 blends toward it from 1150. At this
        ' index 1200 is the smallest value in any of the seven tables. Clean and Yaw are the only
        ' two lines that keep rising through all 25 entries instead of levelling off.
        FuelUsedClean(24) = 1200

        ' FuelUsedYaw is the chart line read at DragIndex 50, and its blend partners are the Clean
        ' line below and the OneBomb line above.
        FuelUsedYaw(0) = 0
        ' Yaw begins only 3 above Clean (53 against 50), so at FuelIndex 0.5 any DragIndex from 1
        ' to 49 moves the answer by at most 3 before rounding. The gap widens with FuelIndex: it
        ' is 140 at index 12 (740 against 600) and 538 at index 24. The drag blend therefore
        ' matters far more near the top of the grid than near the bottom.
        FuelUsedYaw(1) = 53
        FuelUsedYaw(2) = 110
        FuelUsedYaw(3) = 163
        FuelUsedYaw(4) = 220
        FuelUsedYaw(5) = 275
        FuelUsedYaw(6) = 335
        FuelUsedYaw(7) = 398
        FuelUsedYaw(8) = 460
        FuelUsedYaw(9) = 523
        FuelUsedYaw(10) = 590
        FuelUsedYaw(11) = 665
        FuelUsedYaw(12) = 740
        FuelUsedYaw(13) = 825
        FuelUsedYaw(14) = 910
        ' Steps along Yaw are not steady: the step into index 14 is 85, but the step into this
        ' entry is 78. At DragIndex 50 the answer therefore rises 170 per unit of FuelIndex
        ' between 6.5 and 7, and only 156 per unit between 7 and 7.5. The lookup copies this shape
        ' exactly, with no smoothing across grid points.
        FuelUsedYaw(15) = 988
        FuelUsedYaw(16) = 1070
        FuelUsedYaw(17) = 1150
        FuelUsedYaw(18) = 1230
        FuelUsedYaw(19) = 1313
        FuelUsedYaw(20) = 1388
        FuelUsedYaw(21) = 1475
        FuelUsedYaw(22) = 1563
        FuelUsedYaw(23) = 1650
        ' At index 24 Yaw (1738) sits above OneMissile (1725), although at index 12 OneMissile is
        ' far higher (1725 against 740). So at FuelIndex 12 the DragIndex 50 answer is larger than
        ' the DragIndex 400 answer, while at FuelIndex 6 it is less than half of it.
        FuelUsedYaw(24) = 1738

        ' FuelUsedOneBomb is the chart line read at DragIndex 100. From index 21 (FuelIndex 10.5)
        ' it holds at 1900, so above that point a larger FuelIndex no longer changes a value read
        ' from this line.
        FuelUsedOneBomb(0) = 0
        ' At index 1 the seven tables read 50, 53, 55, 58, 60, 70 and 75 in drag order. At
        ' FuelIndex 0.5 the whole drag range from 0 to 400 therefore changes the chart answer by
        ' only 25.
        FuelUsedOneBomb(1) = 55
        FuelUsedOneBomb(2) = 120
        FuelUsedOneBomb(3) = 175
        FuelUsedOneBomb(4) = 240
        FuelUsedOneBomb(5) = 300
        FuelUsedOneBomb(6) = 370
        FuelUsedOneBomb(7) = 445
        FuelUsedOneBomb(8) = 520
        FuelUsedOneBomb(9) = 595
        FuelUsedOneBomb(10) = 680
        FuelUsedOneBomb(11) = 780
        FuelUsedOneBomb(12) = 880
        ' The step into this entry, from 880 to 1000, is 120. At DragIndex 100 each 0.1 of
        ' FuelIndex between 6 and 6.5 therefore adds 24 to the answer before rounding.
        FuelUsedOneBomb(13) = 1000
        FuelUsedOneBomb(14) = 1120
        FuelUsedOneBomb(15) = 1225
        FuelUsedOneBomb(16) = 1340
        FuelUsedOneBomb(17) = 1450
        FuelUsedOneBomb(18) = 1560
        FuelUsedOneBomb(19) = 1675
        FuelUsedOneBomb(20) = 1775
        ' The step into this entry, from 1775 to 1900, is 125, the widest on the OneBomb line. Any
        ' interval whose two entries both lie at or after this index reads 1900 twice, so its
        ' FuelIndex fraction has no effect. Example: DragIndex 100 at FuelIndex 11.25 gives 1900 -
        ' (1900 - 1900) * 0.5 = 1900.
        FuelUsedOneBomb(21) = 1900
        FuelUsedOneBomb(22) = 1900
        FuelUsedOneBomb(23) = 1900
        FuelUsedOneBomb(24) = 1900

        ' FuelUsedTwoBombs is the chart line read at DragIndex 150. From index 19 (FuelIndex 9.5)
        ' it holds at 1935, the largest value in any table.
        FuelUsedTwoBombs(0) = 0
        ' TwoBombs is at or above OneBomb at every index. It is 3 above at index 1 (58 against 55)
        ' and 35 above once both have levelled off. Every exact-grid blend for DragIndex 101 to
        ' 149 therefore stays level or rises as DragIndex grows.
        FuelUsedTwoBombs(1) = 58
        FuelUsedTwoBombs(2) = 125
        FuelUsedTwoBombs(3) = 188
        FuelUsedTwoBombs(4) = 250
        FuelUsedTwoBombs(5) = 320
        FuelUsedTwoBombs(6) = 390
        FuelUsedTwoBombs(7) = 463
        FuelUsedTwoBombs(8) = 545
        ' Before this index no TwoBombs step is wider than 88. From here to the plateau the steps
        ' run between 107 and 145. The widest, from 1138 to 1283, lies between FuelIndex 6.5 and
        ' 7, where the DragIndex 150 answer climbs 290 per unit of FuelIndex.
        FuelUsedTwoBombs(9) = 633
        FuelUsedTwoBombs(10) = 740
        FuelUsedTwoBombs(11) = 870
        FuelUsedTwoBombs(12) = 998
        FuelUsedTwoBombs(13) = 1138
        FuelUsedTwoBombs(14) = 1283
        FuelUsedTwoBombs(15) = 1413
        FuelUsedTwoBombs(16) = 1545
        FuelUsedTwoBombs(17) = 1675
        FuelUsedTwoBombs(18) = 1805
        FuelUsedTwoBombs(19) = 1935
        FuelUsedTwoBombs(20) = 1935
        FuelUsedTwoBombs(21) = 1935
        FuelUsedTwoBombs(22) = 1935
        FuelUsedTwoBombs(23) = 1935
        FuelUsedTwoBombs(24) = 1935

        ' FuelUsedThreeBombs is the chart line read at DragIndex 200. From index 17 (FuelIndex
        ' 8.5) it holds at 1900, below the TwoBombs plateau.
        FuelUsedThreeBombs(0) = 0
        ' ThreeBombs is above TwoBombs from index 1 through 18 and below it from index 19 on.
        ' Index 18 reads 1900 against 1805, and index 19 reads 1900 against 1935. For DragIndex
        ' 151 to 199 the effect of adding drag therefore changes sign between FuelIndex 9 and 9.5.
        FuelUsedThreeBombs(1) = 60
        FuelUsedThreeBombs(2) = 130
        FuelUsedThreeBombs(3) = 200
        FuelUsedThreeBombs(4) = 260
        FuelUsedThreeBombs(5) = 340
        FuelUsedThreeBombs(6) = 410
        FuelUsedThreeBombs(7) = 480
        FuelUsedThreeBombs(8) = 570
        ' From here the ThreeBombs steps widen quickly: 100 into this entry, then 130 and 160.
        ' They peak at 170, from 1275 to 1445. At DragIndex 200 the answer therefore climbs 340
        ' per unit of FuelIndex between 6.5 and 7, against 120 per unit between 1.5 and 2.
        FuelUsedThreeBombs(9) = 670
        FuelUsedThreeBombs(10) = 800
        FuelUsedThreeBombs(11) = 960
        FuelUsedThreeBombs(12) = 1115
        FuelUsedThreeBombs(13) = 1275
        FuelUsedThreeBombs(14) = 1445
        FuelUsedThreeBombs(15) = 1600
        FuelUsedThreeBombs(16) = 1750
        ' Index 17, FuelIndex 8.5, is where ThreeBombs levels off after a final step of 150 from
        ' 1750. That is earlier than TwoBombs, which levels off at index 19, and OneBomb, which
        ' levels off at index 21.
        FuelUsedThreeBombs(17) = 1900
        FuelUsedThreeBombs(18) = 1900
        FuelUsedThreeBombs(19) = 1900
        FuelUsedThreeBombs(20) = 1900
        FuelUsedThreeBombs(21) = 1900
        FuelUsedThreeBombs(22) = 1900
        FuelUsedThreeBombs(23) = 1900
        FuelUsedThreeBombs(24) = 1900

        ' FuelUsedZeroMissiles is the chart line read at DragIndex 300, 100 above the line below
        ' it. From index 14 (FuelIndex 7) it holds at 1900.
        FuelUsedZeroMissiles(0) = 0
        ' ZeroMissiles is at or above ThreeBombs at every index. Every exact-grid blend for
        ' DragIndex 201 to 299 therefore stays level or rises as DragIndex grows, unlike the spans
        ' on either side of the 150 line and the span above 300.
        FuelUsedZeroMissiles(1) = 70
        FuelUsedZeroMissiles(2) = 140
        FuelUsedZeroMissiles(3) = 210
        FuelUsedZeroMissiles(4) = 280
        FuelUsedZeroMissiles(5) = 355
        FuelUsedZeroMissiles(6) = 445
        ' ZeroMissiles rises by exactly 70 per step for its first four steps. So at DragIndex 300
        ' the answer for any FuelIndex from 0 to 2 is 140 times FuelIndex before rounding. After
        ' that the steps widen unevenly, to 220 and then 245 between FuelIndex 5 and 6.
        FuelUsedZeroMissiles(7) = 535
        FuelUsedZeroMissiles(8) = 640
        FuelUsedZeroMissiles(9) = 750
        FuelUsedZeroMissiles(10) = 905
        FuelUsedZeroMissiles(11) = 1125
        FuelUsedZeroMissiles(12) = 1370
        FuelUsedZeroMissiles(13) = 1600
        ' The step into this entry, from 1600 to 1900 between FuelIndex 6.5 and 7, is 300. One
        ' OneMissile step matches it, and only the OneMissile step of 315 is wider. Example: at
        ' DragIndex 300 a FuelIndex of 6.75 gives 1600 + (1900 - 1600) * 0.5 = 1750.
        FuelUsedZeroMissiles(14) = 1900
        FuelUsedZeroMissiles(15) = 1900
        FuelUsedZeroMissiles(16) = 1900
        FuelUsedZeroMissiles(17) = 1900
        FuelUsedZeroMissiles(18) = 1900
        FuelUsedZeroMissiles(19) = 1900
        FuelUsedZeroMissiles(20) = 1900
        FuelUsedZeroMissiles(21) = 1900
        FuelUsedZeroMissiles(22) = 1900
        FuelUsedZeroMissiles(23) = 1900
        FuelUsedZeroMissiles(24) = 1900

        ' FuelUsedOneMissile is the top chart line, read at DragIndex 400. From index 12
        ' (FuelIndex 6) it holds at 1725, below the plateau of the ZeroMissiles line beneath it.
        FuelUsedOneMissile(0) = 0
        ' OneMissile holds the largest value of the seven tables at every index from 1 through 13.
        ' At index 13 its lead over ZeroMissiles, the next highest, is 125 (1725 against 1600).
        FuelUsedOneMissile(1) = 75
        FuelUsedOneMissile(2) = 160
        ' The step into this entry, from 160 to 225, is 65. The steps on either side are both 85,
        ' so at DragIndex 400 the slope dips from 170 to 130 per unit of FuelIndex between 1 and
        ' 1.5, then recovers.
        FuelUsedOneMissile(3) = 225
        FuelUsedOneMissile(4) = 310
        FuelUsedOneMissile(5) = 390
        FuelUsedOneMissile(6) = 490
        FuelUsedOneMissile(7) = 595
        FuelUsedOneMissile(8) = 700
        FuelUsedOneMissile(9) = 860
        FuelUsedOneMissile(10) = 1110
        ' The step into this entry, from 1110 to 1425 between FuelIndex 5 and 5.5, is 315, the
        ' widest in any table. Inside this interval at DragIndex 400, a FuelIndex error of 0.1
        ' moves the answer by 63 before rounding.
        FuelUsedOneMissile(11) = 1425
        ' Index 12, FuelIndex 6, is the earliest point at which any table levels off. Every other
        ' table that levels off reaches its plateau later: ZeroMissiles next, at index 14, and
        ' OneBomb last, at index 21.
        FuelUsedOneMissile(12) = 1725
        FuelUsedOneMissile(13) = 1725
        FuelUsedOneMissile(14) = 1725
        FuelUsedOneMissile(15) = 1725
        FuelUsedOneMissile(16) = 1725
        FuelUsedOneMissile(17) = 1725
        FuelUsedOneMissile(18) = 1725
        FuelUsedOneMissile(19) = 1725
        FuelUsedOneMissile(20) = 1725
        FuelUsedOneMissile(21) = 1725
        FuelUsedOneMissile(22) = 1725
        FuelUsedOneMissile(23) = 1725
        FuelUsedOneMissile(24) = 1725

        ' The outer chain chooses a branch by DragIndex alone. Since DragIndex is an Integer, the
        ' branches alternate between the seven exact chart values and the ranges between them.
        ' Those ranges hold the integers 1 to 49, 51 to 99, 101 to 149, 151 to 199, 201 to 299 and
        ' 301 to 399. Each exact value has its own block, so no blend ever sees a drag fraction of
        ' exactly 0 or exactly 1.
        If DragIndex = 0 Then
            ' Each exact-line block walks FuelIndex on a 0.5 grid. An exact grid value returns the
            ' table entry at index FuelIndex * 2. A value strictly between two grid values is
            ' blended along this one line. The equality tests hold for grid values because
            ' multiples of 0.5 are exact in a Double. A computed FuelIndex that misses a grid
            ' value by a tiny amount falls into the neighbouring open interval instead and gives
            ' nearly the same answer. Together the tests cover every value from 0 to 12 with no
            ' gap.
            If FuelIndex = 0 Then
                ' Index 0 is 0 in every table. A FuelIndex that is negative, above 12 or NaN fails
                ' this test and every later one in the chain, since comparisons with NaN are
                ' always false. Such a value leaves Answer at 0 as well.
                Answer = FuelUsedClean(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Percent is the fraction of the 0.5 step already covered, from 0 up to but not
                ' including 1. In the exact-line blocks it measures FuelIndex. In the between-line
                ' blocks the same variable holds the drag fraction instead.
                Percent = (FuelIndex - 0) / 0.5
                ' a - (a - b) * p is ordinary linear interpolation, equal to a + (b - a) * p.
                ' Example: FuelIndex 0.3 gives Percent 0.6 and 0 - (0 - 50) * 0.6 = 30. The Clean
                ' line rises by exactly 50 per step, so at DragIndex 0 the answer is FuelIndex *
                ' 100 before rounding.
                Answer = CInt(FuelUsedClean(0) - ((FuelUsedClean(0) - FuelUsedClean(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                ' On an exact grid value the Integer entry is copied with no arithmetic, so no
                ' CInt rounding applies. FuelIndex 0.5 returns exactly 50.
                Answer = FuelUsedClean(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                ' CInt rounds halves to the nearest even number. Example: FuelIndex 0.625 gives
                ' Percent 0.25 and 50 + 50 * 0.25 = 62.5, which becomes 62, not 63.
                Answer = CInt(FuelUsedClean(1) - ((FuelUsedClean(1) - FuelUsedClean(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedClean(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ' Each fractional branch subtracts its own lower grid value before dividing by
                ' 0.5, which keeps Percent between 0 and 1. Suppose a copied branch kept a
                ' neighbour's lower bound. Percent would then fall outside that range, and the
                ' formula would extrapolate past the two entries it reads.
                Percent = (FuelIndex - 1) / 0.5
                ' Example: FuelIndex 1.2 gives Percent 0.4 and 100 - (100 - 150) * 0.4 = 120.
                Answer = CInt(FuelUsedClean(2) - ((FuelUsedClean(2) - FuelUsedClean(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedClean(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                Answer = CInt(FuelUsedClean(3) - ((FuelUsedClean(3) - FuelUsedClean(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedClean(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                ' The strict bounds keep each interval apart from the exact tests on either side.
                ' The two would agree at the edges anyway, because Percent 0 returns the lower
                ' entry and Percent 1 the upper one. Reading 2.5 through this formula would
                ' therefore also give 250.
                Percent = (FuelIndex - 2) / 0.5
                Answer = CInt(FuelUsedClean(4) - ((FuelUsedClean(4) - FuelUsedClean(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedClean(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                ' Example: FuelIndex 2.6 gives Percent 0.2 and 250 + (300 - 250) * 0.2 = 260. The
                ' tiny floating error in 2.6 - 2.5 disappears when CInt rounds.
                Answer = CInt(FuelUsedClean(5) - ((FuelUsedClean(5) - FuelUsedClean(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedClean(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                Answer = CInt(FuelUsedClean(6) - ((FuelUsedClean(6) - FuelUsedClean(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedClean(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                Answer = CInt(FuelUsedClean(7) - ((FuelUsedClean(7) - FuelUsedClean(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedClean(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ' The order of the subtraction matters. With (4 - FuelIndex), FuelIndex 4.2 would
                ' give Percent -0.4 and 400 - (400 - 450) * -0.4 = 380. That is 380 instead of
                ' 420, moving away from the entry for 4.5 rather than toward it.
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedClean(8) - ((FuelUsedClean(8) - FuelUsedClean(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedClean(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                Answer = CInt(FuelUsedClean(9) - ((FuelUsedClean(9) - FuelUsedClean(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedClean(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                ' Take a FuelIndex computed upstream as 5.499999999. It lands here rather than on
                ' the exact test at 5.5, and gives Percent just under 1 and a sum just under 550.
                ' CInt rounds that to 550, the same as the exact entry.
                Answer = CInt(FuelUsedClean(10) - ((FuelUsedClean(10) - FuelUsedClean(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedClean(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                Answer = CInt(FuelUsedClean(11) - ((FuelUsedClean(11) - FuelUsedClean(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedClean(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                Answer = CInt(FuelUsedClean(12) - ((FuelUsedClean(12) - FuelUsedClean(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedClean(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                Answer = CInt(FuelUsedClean(13) - ((FuelUsedClean(13) - FuelUsedClean(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedClean(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                Answer = CInt(FuelUsedClean(14) - ((FuelUsedClean(14) - FuelUsedClean(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedClean(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                Answer = CInt(FuelUsedClean(15) - ((FuelUsedClean(15) - FuelUsedClean(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedClean(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                Answer = CInt(FuelUsedClean(16) - ((FuelUsedClean(16) - FuelUsedClean(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedClean(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                Answer = CInt(FuelUsedClean(17) - ((FuelUsedClean(17) - FuelUsedClean(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedClean(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                ' Example: FuelIndex 9.3 gives Percent 0.6 and 900 + (950 - 900) * 0.6 = 930.
                Answer = CInt(FuelUsedClean(18) - ((FuelUsedClean(18) - FuelUsedClean(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedClean(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                Answer = CInt(FuelUsedClean(19) - ((FuelUsedClean(19) - FuelUsedClean(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedClean(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                Answer = CInt(FuelUsedClean(20) - ((FuelUsedClean(20) - FuelUsedClean(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedClean(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedClean(21) - ((FuelUsedClean(21) - FuelUsedClean(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedClean(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedClean(22) - ((FuelUsedClean(22) - FuelUsedClean(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedClean(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ' Example: FuelIndex 11.9 gives Percent 0.8 and 1150 + 50 * 0.8 = 1190. A value
                ' just past 12, such as 12.0001, fails every test in this block and returns 0. The
                ' result therefore drops from 1200 to 0 rather than staying near the top entry.
                Percent = (FuelIndex - 11.5) / 0.5
                Answer = CInt(FuelUsedClean(23) - ((FuelUsedClean(23) - FuelUsedClean(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                Answer = FuelUsedClean(24)
            End If

        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' DragIndex is an Integer, but / always yields a Double in Visual Basic, so Percent
            ' keeps its fraction: DragIndex 25 gives 0.5. Percent is set once for the whole block,
            ' and every FuelIndex branch below reads it as the weight between the Clean and Yaw
            ' lines. Reassigning it inside this block would change that weight.
            Percent = (DragIndex - 0) / 50
            If FuelIndex = 0 Then
                ' Every table holds 0 at index 0, so at FuelIndex 0 the drag blend would also give
                ' 0. The lower line's entry is used directly.
                Answer = FuelUsedClean(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Interpolate is passed the same arguments in every between-line block, in this
                ' order. First come the lower FuelIndex grid value, the 0.5 grid step and
                ' FuelIndex itself. Next come the lower drag line's value and the upper drag
                ' line's value at the lower grid point, then the same pair at the upper grid
                ' point. The drag fraction Percent comes last. Swapping the pairs or the grid
                ' points would weight the wrong corners.
                Answer = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedClean(0), FuelUsedYaw(0), FuelUsedClean(1), FuelUsedYaw(1), Percent))
            ElseIf FuelIndex = 0.5 Then
                ' On an exact FuelIndex grid value the fuel direction needs no blend, so only the
                ' drag fraction is applied between the two lines. Example: DragIndex 25 at
                ' FuelIndex 0.5 gives 50 + (53 - 50) * 0.5 = 51.5, which CInt rounds half to even,
                ' to 52.
                Answer = CInt(FuelUsedClean(1) + ((FuelUsedYaw(1) - FuelUsedClean(1)) * Percent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' For FuelIndex 0.75 at DragIndex 20 the call receives lower grid value 0.5, step
                ' 0.5 and FuelIndex 0.75. Next come 50 and 53 from Clean and Yaw at FuelIndex 0.5,
                ' then 100 and 110 at FuelIndex 1, and last Percent 0.4.
                Answer = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedClean(1), FuelUsedYaw(1), FuelUsedClean(2), FuelUsedYaw(2), Percent))
            ElseIf FuelIndex = 1 Then
                ' Example: DragIndex 20 at FuelIndex 1 gives Percent 0.4 and 100 + (110 - 100) *
                ' 0.4 = 104.
                Answer = CInt(FuelUsedClean(2) + ((FuelUsedYaw(2) - FuelUsedClean(2)) * Percent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Answer = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedClean(2), FuelUsedYaw(2), FuelUsedClean(3), FuelUsedYaw(3), Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = CInt(FuelUsedClean(3) + ((FuelUsedYaw(3) - FuelUsedClean(3)) * Percent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Answer = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedClean(3), FuelUsedYaw(3), FuelUsedClean(4), FuelUsedYaw(4), Percent))
            ElseIf FuelIndex = 2 Then
                Answer = CInt(FuelUsedClean(4) + ((FuelUsedYaw(4) - FuelUsedClean(4)) * Percent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Answer = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedClean(4), FuelUsedYaw(4), FuelUsedClean(5), FuelUsedYaw(5), Percent))
            ElseIf FuelIndex = 2.5 Then
                ' Example: DragIndex 30 at FuelIndex 2.5 gives Percent 0.6 and 250 + (275 - 250) *
                ' 0.6 = 265.
                Answer = CInt(FuelUsedClean(5) + ((FuelUsedYaw(5) - FuelUsedClean(5)) * Percent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Answer = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedClean(5), FuelUsedYaw(5), FuelUsedClean(6), FuelUsedYaw(6), Percent))
            ElseIf FuelIndex = 3 Then
                Answer = CInt(FuelUsedClean(6) + ((FuelUsedYaw(6) - FuelUsedClean(6)) * Percent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Answer = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedClean(6), FuelUsedYaw(6), FuelUsedClean(7), FuelUsedYaw(7), Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = CInt(FuelUsedClean(7) + ((FuelUsedYaw(7) - FuelUsedClean(7)) * Percent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Answer = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedClean(7), FuelUsedYaw(7), FuelUsedClean(8), FuelUsedYaw(8), Percent))
            ElseIf FuelIndex = 4 Then
                Answer = CInt(FuelUsedClean(8) + ((FuelUsedYaw(8) - FuelUsedClean(8)) * Percent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Answer = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedClean(8), FuelUsedYaw(8), FuelUsedClean(9), FuelUsedYaw(9), Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = CInt(FuelUsedClean(9) + ((FuelUsedYaw(9) - FuelUsedClean(9)) * Percent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Answer = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedClean(9), FuelUsedYaw(9), FuelUsedClean(10), FuelUsedYaw(10), Percent))
            ElseIf FuelIndex = 5 Then
                Answer = CInt(FuelUsedClean(10) + ((FuelUsedYaw(10) - FuelUsedClean(10)) * Percent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Answer = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedClean(10), FuelUsedYaw(10), FuelUsedClean(11), FuelUsedYaw(11), Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = CInt(FuelUsedClean(11) + ((FuelUsedYaw(11) - FuelUsedClean(11)) * Percent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Answer = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedClean(11), FuelUsedYaw(11), FuelUsedClean(12), FuelUsedYaw(12), Percent))
            ElseIf FuelIndex = 6 Then
                ' Example: DragIndex 10 at FuelIndex 6 gives Percent 0.2 and 600 + (740 - 600) *
                ' 0.2 = 628.
                Answer = CInt(FuelUsedClean(12) + ((FuelUsedYaw(12) - FuelUsedClean(12)) * Percent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Answer = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedClean(12), FuelUsedYaw(12), FuelUsedClean(13), FuelUsedYaw(13), Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = CInt(FuelUsedClean(13) + ((FuelUsedYaw(13) - FuelUsedClean(13)) * Percent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Answer = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedClean(13), FuelUsedYaw(13), FuelUsedClean(14), FuelUsedYaw(14), Percent))
            ElseIf FuelIndex = 7 Then
                Answer = CInt(FuelUsedClean(14) + ((FuelUsedYaw(14) - FuelUsedClean(14)) * Percent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Answer = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedClean(14), FuelUsedYaw(14), FuelUsedClean(15), FuelUsedYaw(15), Percent))
            ElseIf FuelIndex = 7.5 Then
                ' Example: DragIndex 30 at FuelIndex 7.5 gives 750 + (988 - 750) * 0.6 = 892.8,
                ' which CInt rounds to 893.
                Answer = CInt(FuelUsedClean(15) + ((FuelUsedYaw(15) - FuelUsedClean(15)) * Percent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Answer = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedClean(15), FuelUsedYaw(15), FuelUsedClean(16), FuelUsedYaw(16), Percent))
            ElseIf FuelIndex = 8 Then
                Answer = CInt(FuelUsedClean(16) + ((FuelUsedYaw(16) - FuelUsedClean(16)) * Percent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Answer = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedClean(16), FuelUsedYaw(16), FuelUsedClean(17), FuelUsedYaw(17), Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = CInt(FuelUsedClean(17) + ((FuelUsedYaw(17) - FuelUsedClean(17)) * Percent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Answer = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedClean(17), FuelUsedYaw(17), FuelUsedClean(18), FuelUsedYaw(18), Percent))
            ElseIf FuelIndex = 9 Then
                ' Example: DragIndex 5 at FuelIndex 9 gives Percent 0.1 and 900 + (1230 - 900) *
                ' 0.1 = 933. Even a small DragIndex shifts the answer by tens here, because the
                ' two lines are 330 apart.
                Answer = CInt(FuelUsedClean(18) + ((FuelUsedYaw(18) - FuelUsedClean(18)) * Percent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Answer = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedClean(18), FuelUsedYaw(18), FuelUsedClean(19), FuelUsedYaw(19), Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = CInt(FuelUsedClean(19) + ((FuelUsedYaw(19) - FuelUsedClean(19)) * Percent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Answer = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedClean(19), FuelUsedYaw(19), FuelUsedClean(20), FuelUsedYaw(20), Percent))
            ElseIf FuelIndex = 10 Then
                ' Example: DragIndex 40 at FuelIndex 10 gives Percent 0.8 and 1000 + (1388 - 1000)
                ' * 0.8 = 1310.4, which CInt rounds to 1310.
                Answer = CInt(FuelUsedClean(20) + ((FuelUsedYaw(20) - FuelUsedClean(20)) * Percent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Answer = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedClean(20), FuelUsedYaw(20), FuelUsedClean(21), FuelUsedYaw(21), Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = CInt(FuelUsedClean(21) + ((FuelUsedYaw(21) - FuelUsedClean(21)) * Percent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Answer = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedClean(21), FuelUsedYaw(21), FuelUsedClean(22), FuelUsedYaw(22), Percent))
            ElseIf FuelIndex = 11 Then
                Answer = CInt(FuelUsedClean(22) + ((FuelUsedYaw(22) - FuelUsedClean(22)) * Percent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Answer = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedClean(22), FuelUsedYaw(22), FuelUsedClean(23), FuelUsedYaw(23), Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = CInt(FuelUsedClean(23) + ((FuelUsedYaw(23) - FuelUsedClean(23)) * Percent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Answer = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedClean(23), FuelUsedYaw(23), FuelUsedClean(24), FuelUsedYaw(24), Percent))
            ElseIf FuelIndex = 12 Then
                ' Example: DragIndex 25 at FuelIndex 12 gives 1200 + (1738 - 1200) * 0.5 = 1469.
                ' At DragIndex 49 the same lookup gives 1200 + 538 * 0.98 = 1727.24, which rounds
                ' to 1727. DragIndex 50 then reads 1738 from its own block, so the step across
                ' that boundary is one fiftieth of the gap plus rounding.
                Answer = CInt(FuelUsedClean(24) + ((FuelUsedYaw(24) - FuelUsedClean(24)) * Percent))
            End If

        ElseIf DragIndex = 50 Then
            ' A DragIndex exactly on a chart line reads that one line only, so no drag blend
            ' applies. Percent is reused for the FuelIndex fraction, the same as in the DragIndex
            ' 0 block.
            If FuelIndex = 0 Then
                Answer = FuelUsedYaw(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Percent = (FuelIndex - 0) / 0.5
                ' Example: FuelIndex 0.25 gives Percent 0.5 and 0 - (0 - 53) * 0.5 = 26.5, which
                ' CInt rounds half to even, to 26.
                Answer = CInt(FuelUsedYaw(0) - ((FuelUsedYaw(0) - FuelUsedYaw(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = FuelUsedYaw(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                Answer = CInt(FuelUsedYaw(1) - ((FuelUsedYaw(1) - FuelUsedYaw(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedYaw(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Percent = (FuelIndex - 1) / 0.5
                Answer = CInt(FuelUsedYaw(2) - ((FuelUsedYaw(2) - FuelUsedYaw(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedYaw(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                Answer = CInt(FuelUsedYaw(3) - ((FuelUsedYaw(3) - FuelUsedYaw(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedYaw(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Percent = (FuelIndex - 2) / 0.5
                Answer = CInt(FuelUsedYaw(4) - ((FuelUsedYaw(4) - FuelUsedYaw(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedYaw(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                ' Example: FuelIndex 2.75 gives Percent 0.5 and 275 - (275 - 335) * 0.5 = 305.
                Answer = CInt(FuelUsedYaw(5) - ((FuelUsedYaw(5) - FuelUsedYaw(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedYaw(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                Answer = CInt(FuelUsedYaw(6) - ((FuelUsedYaw(6) - FuelUsedYaw(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedYaw(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                Answer = CInt(FuelUsedYaw(7) - ((FuelUsedYaw(7) - FuelUsedYaw(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedYaw(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedYaw(8) - ((FuelUsedYaw(8) - FuelUsedYaw(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedYaw(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                Answer = CInt(FuelUsedYaw(9) - ((FuelUsedYaw(9) - FuelUsedYaw(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedYaw(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                Answer = CInt(FuelUsedYaw(10) - ((FuelUsedYaw(10) - FuelUsedYaw(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedYaw(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                ' Example: FuelIndex 5.75 gives Percent 0.5 and 665 + (740 - 665) * 0.5 = 702.5,
                ' which CInt rounds half to even, to 702.
                Answer = CInt(FuelUsedYaw(11) - ((FuelUsedYaw(11) - FuelUsedYaw(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedYaw(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                Answer = CInt(FuelUsedYaw(12) - ((FuelUsedYaw(12) - FuelUsedYaw(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedYaw(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                Answer = CInt(FuelUsedYaw(13) - ((FuelUsedYaw(13) - FuelUsedYaw(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedYaw(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                ' Example: FuelIndex 7.1 gives Percent 0.2 and 910 + (988 - 910) * 0.2 = 925.6,
                ' which CInt rounds to 926.
                Answer = CInt(FuelUsedYaw(14) - ((FuelUsedYaw(14) - FuelUsedYaw(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedYaw(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                Answer = CInt(FuelUsedYaw(15) - ((FuelUsedYaw(15) - FuelUsedYaw(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedYaw(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                Answer = CInt(FuelUsedYaw(16) - ((FuelUsedYaw(16) - FuelUsedYaw(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedYaw(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                ' Example: FuelIndex 8.75 gives 1150 + (1230 - 1150) * 0.5 = 1190. The same
                ' FuelIndex at DragIndex 0 gives 875, so at this point on the grid the Yaw line
                ' reads 315 more.
                Answer = CInt(FuelUsedYaw(17) - ((FuelUsedYaw(17) - FuelUsedYaw(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedYaw(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                Answer = CInt(FuelUsedYaw(18) - ((FuelUsedYaw(18) - FuelUsedYaw(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedYaw(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                Answer = CInt(FuelUsedYaw(19) - ((FuelUsedYaw(19) - FuelUsedYaw(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedYaw(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                Answer = CInt(FuelUsedYaw(20) - ((FuelUsedYaw(20) - FuelUsedYaw(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedYaw(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedYaw(21) - ((FuelUsedYaw(21) - FuelUsedYaw(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedYaw(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedYaw(22) - ((FuelUsedYaw(22) - FuelUsedYaw(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedYaw(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Percent = (FuelIndex - 11.5) / 0.5
                ' Example: FuelIndex 11.75 gives 1650 + (1738 - 1650) * 0.5 = 1694. Yaw keeps
                ' rising to the end of the grid, so every interval in this block has a nonzero
                ' slope, unlike the blocks for the higher drag lines.
                Answer = CInt(FuelUsedYaw(23) - ((FuelUsedYaw(23) - FuelUsedYaw(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                Answer = FuelUsedYaw(24)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Percent here measures DragIndex between the Yaw line at 50 and the OneBomb line at
            ' 100, so the lower bound 50 is subtracted first. DragIndex 60 gives 0.2.
            Percent = (DragIndex - 50) / 50
            If FuelIndex = 0 Then
                Answer = FuelUsedYaw(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.25 at DragIndex 60 the call receives lower grid value 0, step
                ' 0.5 and FuelIndex 0.25. Next come 0 and 0 from Yaw and OneBomb at FuelIndex 0,
                ' then 53 and 55 at FuelIndex 0.5, and last Percent 0.2.
                Answer = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedYaw(0), FuelUsedOneBomb(0), FuelUsedYaw(1), FuelUsedOneBomb(1), Percent))
            ElseIf FuelIndex = 0.5 Then
                ' Example: DragIndex 75 at FuelIndex 10 gives 1388 + (1775 - 1388) * 0.5 = 1581.5,
                ' which CInt rounds half to even, to 1582.
                Answer = CInt(FuelUsedYaw(1) + ((FuelUsedOneBomb(1) - FuelUsedYaw(1)) * Percent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Answer = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedYaw(1), FuelUsedOneBomb(1), FuelUsedYaw(2), FuelUsedOneBomb(2), Percent))
            ElseIf FuelIndex = 1 Then
                ' Example: DragIndex 60 at FuelIndex 1 gives Percent 0.2 and 110 + (120 - 110) *
                ' 0.2 = 112.
                Answer = CInt(FuelUsedYaw(2) + ((FuelUsedOneBomb(2) - FuelUsedYaw(2)) * Percent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Answer = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedYaw(2), FuelUsedOneBomb(2), FuelUsedYaw(3), FuelUsedOneBomb(3), Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = CInt(FuelUsedYaw(3) + ((FuelUsedOneBomb(3) - FuelUsedYaw(3)) * Percent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Answer = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedYaw(3), FuelUsedOneBomb(3), FuelUsedYaw(4), FuelUsedOneBomb(4), Percent))
            ElseIf FuelIndex = 2 Then
                Answer = CInt(FuelUsedYaw(4) + ((FuelUsedOneBomb(4) - FuelUsedYaw(4)) * Percent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Answer = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedYaw(4), FuelUsedOneBomb(4), FuelUsedYaw(5), FuelUsedOneBomb(5), Percent))
            ElseIf FuelIndex = 2.5 Then
                ' Example: DragIndex 80 at FuelIndex 2.5 gives Percent 0.6 and 275 + (300 - 275) *
                ' 0.6 = 290.
                Answer = CInt(FuelUsedYaw(5) + ((FuelUsedOneBomb(5) - FuelUsedYaw(5)) * Percent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Answer = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedYaw(5), FuelUsedOneBomb(5), FuelUsedYaw(6), FuelUsedOneBomb(6), Percent))
            ElseIf FuelIndex = 3 Then
                Answer = CInt(FuelUsedYaw(6) + ((FuelUsedOneBomb(6) - FuelUsedYaw(6)) * Percent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Answer = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedYaw(6), FuelUsedOneBomb(6), FuelUsedYaw(7), FuelUsedOneBomb(7), Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = CInt(FuelUsedYaw(7) + ((FuelUsedOneBomb(7) - FuelUsedYaw(7)) * Percent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Answer = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedYaw(7), FuelUsedOneBomb(7), FuelUsedYaw(8), FuelUsedOneBomb(8), Percent))
            ElseIf FuelIndex = 4 Then
                ' Example: DragIndex 70 at FuelIndex 4 gives Percent 0.4 and 460 + (520 - 460) *
                ' 0.4 = 484.
                Answer = CInt(FuelUsedYaw(8) + ((FuelUsedOneBomb(8) - FuelUsedYaw(8)) * Percent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Answer = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedYaw(8), FuelUsedOneBomb(8), FuelUsedYaw(9), FuelUsedOneBomb(9), Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = CInt(FuelUsedYaw(9) + ((FuelUsedOneBomb(9) - FuelUsedYaw(9)) * Percent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Answer = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedYaw(9), FuelUsedOneBomb(9), FuelUsedYaw(10), FuelUsedOneBomb(10), Percent))
            ElseIf FuelIndex = 5 Then
                Answer = CInt(FuelUsedYaw(10) + ((FuelUsedOneBomb(10) - FuelUsedYaw(10)) * Percent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Answer = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedYaw(10), FuelUsedOneBomb(10), FuelUsedYaw(11), FuelUsedOneBomb(11), Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = CInt(FuelUsedYaw(11) + ((FuelUsedOneBomb(11) - FuelUsedYaw(11)) * Percent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Answer = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedYaw(11), FuelUsedOneBomb(11), FuelUsedYaw(12), FuelUsedOneBomb(12), Percent))
            ElseIf FuelIndex = 6 Then
                ' Example: DragIndex 90 at FuelIndex 6 gives Percent 0.8 and 740 + (880 - 740) *
                ' 0.8 = 852.
                Answer = CInt(FuelUsedYaw(12) + ((FuelUsedOneBomb(12) - FuelUsedYaw(12)) * Percent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Answer = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedYaw(12), FuelUsedOneBomb(12), FuelUsedYaw(13), FuelUsedOneBomb(13), Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = CInt(FuelUsedYaw(13) + ((FuelUsedOneBomb(13) - FuelUsedYaw(13)) * Percent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Answer = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedYaw(13), FuelUsedOneBomb(13), FuelUsedYaw(14), FuelUsedOneBomb(14), Percent))
            ElseIf FuelIndex = 7 Then
                Answer = CInt(FuelUsedYaw(14) + ((FuelUsedOneBomb(14) - FuelUsedYaw(14)) * Percent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Answer = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedYaw(14), FuelUsedOneBomb(14), FuelUsedYaw(15), FuelUsedOneBomb(15), Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = CInt(FuelUsedYaw(15) + ((FuelUsedOneBomb(15) - FuelUsedYaw(15)) * Percent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Answer = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedYaw(15), FuelUsedOneBomb(15), FuelUsedYaw(16), FuelUsedOneBomb(16), Percent))
            ElseIf FuelIndex = 8 Then
                ' Example: DragIndex 55 at FuelIndex 8 gives Percent 0.1 and 1070 + (1340 - 1070)
                ' * 0.1 = 1097.
                Answer = CInt(FuelUsedYaw(16) + ((FuelUsedOneBomb(16) - FuelUsedYaw(16)) * Percent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Answer = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedYaw(16), FuelUsedOneBomb(16), FuelUsedYaw(17), FuelUsedOneBomb(17), Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = CInt(FuelUsedYaw(17) + ((FuelUsedOneBomb(17) - FuelUsedYaw(17)) * Percent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Answer = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedYaw(17), FuelUsedOneBomb(17), FuelUsedYaw(18), FuelUsedOneBomb(18), Percent))
            ElseIf FuelIndex = 9 Then
                Answer = CInt(FuelUsedYaw(18) + ((FuelUsedOneBomb(18) - FuelUsedYaw(18)) * Percent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Answer = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedYaw(18), FuelUsedOneBomb(18), FuelUsedYaw(19), FuelUsedOneBomb(19), Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = CInt(FuelUsedYaw(19) + ((FuelUsedOneBomb(19) - FuelUsedYaw(19)) * Percent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Answer = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedYaw(19), FuelUsedOneBomb(19), FuelUsedYaw(20), FuelUsedOneBomb(20), Percent))
            ElseIf FuelIndex = 10 Then
                ' Example: DragIndex 95 at FuelIndex 10 gives Percent 0.9 and 1388 + (1775 - 1388)
                ' * 0.9 = 1736.3, which CInt rounds to 1736.
                Answer = CInt(FuelUsedYaw(20) + ((FuelUsedOneBomb(20) - FuelUsedYaw(20)) * Percent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Answer = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedYaw(20), FuelUsedOneBomb(20), FuelUsedYaw(21), FuelUsedOneBomb(21), Percent))
            ElseIf FuelIndex = 10.5 Then
                ' Example: DragIndex 75 at FuelIndex 10.5 gives 1475 + (1900 - 1475) * 0.5 =
                ' 1687.5, which CInt rounds half to even, to 1688. From this grid value up the
                ' OneBomb side stays at 1900, so only the Yaw side still changes with FuelIndex.
                Answer = CInt(FuelUsedYaw(21) + ((FuelUsedOneBomb(21) - FuelUsedYaw(21)) * Percent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Answer = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedYaw(21), FuelUsedOneBomb(21), FuelUsedYaw(22), FuelUsedOneBomb(22), Percent))
            ElseIf FuelIndex = 11 Then
                Answer = CInt(FuelUsedYaw(22) + ((FuelUsedOneBomb(22) - FuelUsedYaw(22)) * Percent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Answer = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedYaw(22), FuelUsedOneBomb(22), FuelUsedYaw(23), FuelUsedOneBomb(23), Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = CInt(FuelUsedYaw(23) + ((FuelUsedOneBomb(23) - FuelUsedYaw(23)) * Percent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Answer = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedYaw(23), FuelUsedOneBomb(23), FuelUsedYaw(24), FuelUsedOneBomb(24), Percent))
            ElseIf FuelIndex = 12 Then
                ' Example: DragIndex 75 at FuelIndex 12 gives 1738 + (1900 - 1738) * 0.5 = 1819.
                ' Yaw stays at or below OneBomb at every index. So in this span, more drag never
                ' lowers the answer at an exact grid value, unlike the span from 151 to 199 and
                ' the span from 301 to 399.
                Answer = CInt(FuelUsedYaw(24) + ((FuelUsedOneBomb(24) - FuelUsedYaw(24)) * Percent))
            End If

        ElseIf DragIndex = 100 Then
            ' This block reads the OneBomb line alone. From FuelIndex 10.5 up the result stays
            ' 1900 before temperature correction.
            If FuelIndex = 0 Then
                Answer = FuelUsedOneBomb(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Percent = (FuelIndex - 0) / 0.5
                ' Example: FuelIndex 0.25 gives Percent 0.5 and 0 - (0 - 55) * 0.5 = 27.5, which
                ' CInt rounds half to even, to 28.
                Answer = CInt(FuelUsedOneBomb(0) - ((FuelUsedOneBomb(0) - FuelUsedOneBomb(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = FuelUsedOneBomb(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(1) - ((FuelUsedOneBomb(1) - FuelUsedOneBomb(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedOneBomb(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Percent = (FuelIndex - 1) / 0.5
                Answer = CInt(FuelUsedOneBomb(2) - ((FuelUsedOneBomb(2) - FuelUsedOneBomb(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedOneBomb(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(3) - ((FuelUsedOneBomb(3) - FuelUsedOneBomb(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedOneBomb(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Percent = (FuelIndex - 2) / 0.5
                ' Example: FuelIndex 2.4 gives Percent 0.8 and 240 + (300 - 240) * 0.8 = 288.
                Answer = CInt(FuelUsedOneBomb(4) - ((FuelUsedOneBomb(4) - FuelUsedOneBomb(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedOneBomb(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(5) - ((FuelUsedOneBomb(5) - FuelUsedOneBomb(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedOneBomb(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                ' Example: FuelIndex 3.25 gives 370 + (445 - 370) * 0.5 = 407.5, which CInt rounds
                ' half to even, to 408.
                Answer = CInt(FuelUsedOneBomb(6) - ((FuelUsedOneBomb(6) - FuelUsedOneBomb(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedOneBomb(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(7) - ((FuelUsedOneBomb(7) - FuelUsedOneBomb(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedOneBomb(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedOneBomb(8) - ((FuelUsedOneBomb(8) - FuelUsedOneBomb(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedOneBomb(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(9) - ((FuelUsedOneBomb(9) - FuelUsedOneBomb(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedOneBomb(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                Answer = CInt(FuelUsedOneBomb(10) - ((FuelUsedOneBomb(10) - FuelUsedOneBomb(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedOneBomb(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(11) - ((FuelUsedOneBomb(11) - FuelUsedOneBomb(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedOneBomb(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                ' Example: FuelIndex 6.25 gives 880 + (1000 - 880) * 0.5 = 940.
                Answer = CInt(FuelUsedOneBomb(12) - ((FuelUsedOneBomb(12) - FuelUsedOneBomb(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedOneBomb(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(13) - ((FuelUsedOneBomb(13) - FuelUsedOneBomb(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedOneBomb(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                Answer = CInt(FuelUsedOneBomb(14) - ((FuelUsedOneBomb(14) - FuelUsedOneBomb(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedOneBomb(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                ' Example: FuelIndex 7.9 gives Percent 0.8 and 1225 + (1340 - 1225) * 0.8 = 1317.
                Answer = CInt(FuelUsedOneBomb(15) - ((FuelUsedOneBomb(15) - FuelUsedOneBomb(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedOneBomb(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                Answer = CInt(FuelUsedOneBomb(16) - ((FuelUsedOneBomb(16) - FuelUsedOneBomb(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedOneBomb(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(17) - ((FuelUsedOneBomb(17) - FuelUsedOneBomb(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedOneBomb(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                Answer = CInt(FuelUsedOneBomb(18) - ((FuelUsedOneBomb(18) - FuelUsedOneBomb(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedOneBomb(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                ' Example: FuelIndex 9.75 gives 1675 + (1775 - 1675) * 0.5 = 1725.
                Answer = CInt(FuelUsedOneBomb(19) - ((FuelUsedOneBomb(19) - FuelUsedOneBomb(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedOneBomb(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                ' This is the last interval on the OneBomb line whose two entries differ. Example:
                ' FuelIndex 10.25 gives 1775 + (1900 - 1775) * 0.5 = 1837.5, which CInt rounds
                ' half to even, to 1838.
                Answer = CInt(FuelUsedOneBomb(20) - ((FuelUsedOneBomb(20) - FuelUsedOneBomb(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedOneBomb(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(21) - ((FuelUsedOneBomb(21) - FuelUsedOneBomb(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedOneBomb(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedOneBomb(22) - ((FuelUsedOneBomb(22) - FuelUsedOneBomb(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedOneBomb(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Percent = (FuelIndex - 11.5) / 0.5
                Answer = CInt(FuelUsedOneBomb(23) - ((FuelUsedOneBomb(23) - FuelUsedOneBomb(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                Answer = FuelUsedOneBomb(24)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Percent measures DragIndex between the OneBomb line at 100 and the TwoBombs line at
            ' 150. DragIndex 120 gives 0.4.
            Percent = (DragIndex - 100) / 50
            If FuelIndex = 0 Then
                Answer = FuelUsedOneBomb(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.25 at DragIndex 120 the call receives lower grid value 0, step
                ' 0.5 and FuelIndex 0.25. Next come 0 and 0 from OneBomb and TwoBombs at FuelIndex
                ' 0, then 55 and 58 at FuelIndex 0.5, and last Percent 0.4.
                Answer = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedOneBomb(0), FuelUsedTwoBombs(0), FuelUsedOneBomb(1), FuelUsedTwoBombs(1), Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = CInt(FuelUsedOneBomb(1) + ((FuelUsedTwoBombs(1) - FuelUsedOneBomb(1)) * Percent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Answer = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedOneBomb(1), FuelUsedTwoBombs(1), FuelUsedOneBomb(2), FuelUsedTwoBombs(2), Percent))
            ElseIf FuelIndex = 1 Then
                Answer = CInt(FuelUsedOneBomb(2) + ((FuelUsedTwoBombs(2) - FuelUsedOneBomb(2)) * Percent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Answer = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedOneBomb(2), FuelUsedTwoBombs(2), FuelUsedOneBomb(3), FuelUsedTwoBombs(3), Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = CInt(FuelUsedOneBomb(3) + ((FuelUsedTwoBombs(3) - FuelUsedOneBomb(3)) * Percent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Answer = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedOneBomb(3), FuelUsedTwoBombs(3), FuelUsedOneBomb(4), FuelUsedTwoBombs(4), Percent))
            ElseIf FuelIndex = 2 Then
                Answer = CInt(FuelUsedOneBomb(4) + ((FuelUsedTwoBombs(4) - FuelUsedOneBomb(4)) * Percent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Answer = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedOneBomb(4), FuelUsedTwoBombs(4), FuelUsedOneBomb(5), FuelUsedTwoBombs(5), Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = CInt(FuelUsedOneBomb(5) + ((FuelUsedTwoBombs(5) - FuelUsedOneBomb(5)) * Percent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Answer = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedOneBomb(5), FuelUsedTwoBombs(5), FuelUsedOneBomb(6), FuelUsedTwoBombs(6), Percent))
            ElseIf FuelIndex = 3 Then
                ' Example: DragIndex 110 at FuelIndex 3 gives Percent 0.2 and 370 + (390 - 370) *
                ' 0.2 = 374.
                Answer = CInt(FuelUsedOneBomb(6) + ((FuelUsedTwoBombs(6) - FuelUsedOneBomb(6)) * Percent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Answer = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedOneBomb(6), FuelUsedTwoBombs(6), FuelUsedOneBomb(7), FuelUsedTwoBombs(7), Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = CInt(FuelUsedOneBomb(7) + ((FuelUsedTwoBombs(7) - FuelUsedOneBomb(7)) * Percent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Answer = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedOneBomb(7), FuelUsedTwoBombs(7), FuelUsedOneBomb(8), FuelUsedTwoBombs(8), Percent))
            ElseIf FuelIndex = 4 Then
                Answer = CInt(FuelUsedOneBomb(8) + ((FuelUsedTwoBombs(8) - FuelUsedOneBomb(8)) * Percent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Answer = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedOneBomb(8), FuelUsedTwoBombs(8), FuelUsedOneBomb(9), FuelUsedTwoBombs(9), Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = CInt(FuelUsedOneBomb(9) + ((FuelUsedTwoBombs(9) - FuelUsedOneBomb(9)) * Percent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Answer = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedOneBomb(9), FuelUsedTwoBombs(9), FuelUsedOneBomb(10), FuelUsedTwoBombs(10), Percent))
            ElseIf FuelIndex = 5 Then
                ' Example: DragIndex 130 at FuelIndex 5 gives Percent 0.6 and 680 + (740 - 680) *
                ' 0.6 = 716.
                Answer = CInt(FuelUsedOneBomb(10) + ((FuelUsedTwoBombs(10) - FuelUsedOneBomb(10)) * Percent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Answer = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedOneBomb(10), FuelUsedTwoBombs(10), FuelUsedOneBomb(11), FuelUsedTwoBombs(11), Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = CInt(FuelUsedOneBomb(11) + ((FuelUsedTwoBombs(11) - FuelUsedOneBomb(11)) * Percent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Answer = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedOneBomb(11), FuelUsedTwoBombs(11), FuelUsedOneBomb(12), FuelUsedTwoBombs(12), Percent))
            ElseIf FuelIndex = 6 Then
                Answer = CInt(FuelUsedOneBomb(12) + ((FuelUsedTwoBombs(12) - FuelUsedOneBomb(12)) * Percent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Answer = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedOneBomb(12), FuelUsedTwoBombs(12), FuelUsedOneBomb(13), FuelUsedTwoBombs(13), Percent))
            ElseIf FuelIndex = 6.5 Then
                ' Example: DragIndex 125 at FuelIndex 6.5 gives Percent 0.5 and 1000 + (1138 -
                ' 1000) * 0.5 = 1069.
                Answer = CInt(FuelUsedOneBomb(13) + ((FuelUsedTwoBombs(13) - FuelUsedOneBomb(13)) * Percent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Answer = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedOneBomb(13), FuelUsedTwoBombs(13), FuelUsedOneBomb(14), FuelUsedTwoBombs(14), Percent))
            ElseIf FuelIndex = 7 Then
                Answer = CInt(FuelUsedOneBomb(14) + ((FuelUsedTwoBombs(14) - FuelUsedOneBomb(14)) * Percent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Answer = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedOneBomb(14), FuelUsedTwoBombs(14), FuelUsedOneBomb(15), FuelUsedTwoBombs(15), Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = CInt(FuelUsedOneBomb(15) + ((FuelUsedTwoBombs(15) - FuelUsedOneBomb(15)) * Percent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Answer = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedOneBomb(15), FuelUsedTwoBombs(15), FuelUsedOneBomb(16), FuelUsedTwoBombs(16), Percent))
            ElseIf FuelIndex = 8 Then
                ' Example: DragIndex 130 at FuelIndex 8 gives Percent 0.6 and 1340 + (1545 - 1340)
                ' * 0.6 = 1463.
                Answer = CInt(FuelUsedOneBomb(16) + ((FuelUsedTwoBombs(16) - FuelUsedOneBomb(16)) * Percent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Answer = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedOneBomb(16), FuelUsedTwoBombs(16), FuelUsedOneBomb(17), FuelUsedTwoBombs(17), Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = CInt(FuelUsedOneBomb(17) + ((FuelUsedTwoBombs(17) - FuelUsedOneBomb(17)) * Percent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Answer = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedOneBomb(17), FuelUsedTwoBombs(17), FuelUsedOneBomb(18), FuelUsedTwoBombs(18), Percent))
            ElseIf FuelIndex = 9 Then
                Answer = CInt(FuelUsedOneBomb(18) + ((FuelUsedTwoBombs(18) - FuelUsedOneBomb(18)) * Percent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Answer = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedOneBomb(18), FuelUsedTwoBombs(18), FuelUsedOneBomb(19), FuelUsedTwoBombs(19), Percent))
            ElseIf FuelIndex = 9.5 Then
                ' Example: DragIndex 140 at FuelIndex 9.5 gives Percent 0.8 and 1675 + (1935 -
                ' 1675) * 0.8 = 1883. The gap of 260 between the two lines here is the widest in
                ' this span.
                Answer = CInt(FuelUsedOneBomb(19) + ((FuelUsedTwoBombs(19) - FuelUsedOneBomb(19)) * Percent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Answer = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedOneBomb(19), FuelUsedTwoBombs(19), FuelUsedOneBomb(20), FuelUsedTwoBombs(20), Percent))
            ElseIf FuelIndex = 10 Then
                Answer = CInt(FuelUsedOneBomb(20) + ((FuelUsedTwoBombs(20) - FuelUsedOneBomb(20)) * Percent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Answer = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedOneBomb(20), FuelUsedTwoBombs(20), FuelUsedOneBomb(21), FuelUsedTwoBombs(21), Percent))
            ElseIf FuelIndex = 10.5 Then
                ' Example: DragIndex 140 at FuelIndex 10.5 gives 1900 + (1935 - 1900) * 0.8 =
                ' 1928. From here up both lines are on their plateaus, so the answer depends on
                ' DragIndex alone.
                Answer = CInt(FuelUsedOneBomb(21) + ((FuelUsedTwoBombs(21) - FuelUsedOneBomb(21)) * Percent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Answer = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedOneBomb(21), FuelUsedTwoBombs(21), FuelUsedOneBomb(22), FuelUsedTwoBombs(22), Percent))
            ElseIf FuelIndex = 11 Then
                Answer = CInt(FuelUsedOneBomb(22) + ((FuelUsedTwoBombs(22) - FuelUsedOneBomb(22)) * Percent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Answer = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedOneBomb(22), FuelUsedTwoBombs(22), FuelUsedOneBomb(23), FuelUsedTwoBombs(23), Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = CInt(FuelUsedOneBomb(23) + ((FuelUsedTwoBombs(23) - FuelUsedOneBomb(23)) * Percent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Answer = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedOneBomb(23), FuelUsedTwoBombs(23), FuelUsedOneBomb(24), FuelUsedTwoBombs(24), Percent))
            ElseIf FuelIndex = 12 Then
                ' Example: DragIndex 120 at FuelIndex 12 gives 1900 + (1935 - 1900) * 0.4 = 1914.
                Answer = CInt(FuelUsedOneBomb(24) + ((FuelUsedTwoBombs(24) - FuelUsedOneBomb(24)) * Percent))
            End If

        ElseIf DragIndex = 150 Then
            ' This block reads the TwoBombs line alone. From FuelIndex 9.5 up the result stays
            ' 1935 before temperature correction.
            If FuelIndex = 0 Then
                Answer = FuelUsedTwoBombs(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Percent = (FuelIndex - 0) / 0.5
                ' Example: FuelIndex 0.25 gives Percent 0.5 and 0 - (0 - 58) * 0.5 = 29.
                Answer = CInt(FuelUsedTwoBombs(0) - ((FuelUsedTwoBombs(0) - FuelUsedTwoBombs(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = FuelUsedTwoBombs(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(1) - ((FuelUsedTwoBombs(1) - FuelUsedTwoBombs(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedTwoBombs(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Percent = (FuelIndex - 1) / 0.5
                Answer = CInt(FuelUsedTwoBombs(2) - ((FuelUsedTwoBombs(2) - FuelUsedTwoBombs(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedTwoBombs(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(3) - ((FuelUsedTwoBombs(3) - FuelUsedTwoBombs(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedTwoBombs(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Percent = (FuelIndex - 2) / 0.5
                ' Example: FuelIndex 2.2 gives Percent 0.4 and 250 + (320 - 250) * 0.4 = 278.
                Answer = CInt(FuelUsedTwoBombs(4) - ((FuelUsedTwoBombs(4) - FuelUsedTwoBombs(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedTwoBombs(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(5) - ((FuelUsedTwoBombs(5) - FuelUsedTwoBombs(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedTwoBombs(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                ' Example: FuelIndex 3.25 gives 390 + (463 - 390) * 0.5 = 426.5, which CInt rounds
                ' half to even, down to 426. By contrast, 407.5 on the OneBomb line at the same
                ' FuelIndex rounded up to 408.
                Answer = CInt(FuelUsedTwoBombs(6) - ((FuelUsedTwoBombs(6) - FuelUsedTwoBombs(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedTwoBombs(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(7) - ((FuelUsedTwoBombs(7) - FuelUsedTwoBombs(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedTwoBombs(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedTwoBombs(8) - ((FuelUsedTwoBombs(8) - FuelUsedTwoBombs(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedTwoBombs(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(9) - ((FuelUsedTwoBombs(9) - FuelUsedTwoBombs(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedTwoBombs(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(10) - ((FuelUsedTwoBombs(10) - FuelUsedTwoBombs(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedTwoBombs(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(11) - ((FuelUsedTwoBombs(11) - FuelUsedTwoBombs(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedTwoBombs(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                ' Example: FuelIndex 6.25 gives 998 + (1138 - 998) * 0.5 = 1068.
                Answer = CInt(FuelUsedTwoBombs(12) - ((FuelUsedTwoBombs(12) - FuelUsedTwoBombs(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedTwoBombs(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(13) - ((FuelUsedTwoBombs(13) - FuelUsedTwoBombs(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedTwoBombs(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                Answer = CInt(FuelUsedTwoBombs(14) - ((FuelUsedTwoBombs(14) - FuelUsedTwoBombs(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedTwoBombs(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                ' Example: FuelIndex 7.75 gives 1413 + (1545 - 1413) * 0.5 = 1479.
                Answer = CInt(FuelUsedTwoBombs(15) - ((FuelUsedTwoBombs(15) - FuelUsedTwoBombs(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedTwoBombs(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                Answer = CInt(FuelUsedTwoBombs(16) - ((FuelUsedTwoBombs(16) - FuelUsedTwoBombs(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedTwoBombs(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(17) - ((FuelUsedTwoBombs(17) - FuelUsedTwoBombs(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedTwoBombs(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                ' This is the last interval on the TwoBombs line whose two entries differ.
                ' Example: FuelIndex 9.25 gives 1805 + (1935 - 1805) * 0.5 = 1870.
                Answer = CInt(FuelUsedTwoBombs(18) - ((FuelUsedTwoBombs(18) - FuelUsedTwoBombs(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedTwoBombs(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(19) - ((FuelUsedTwoBombs(19) - FuelUsedTwoBombs(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedTwoBombs(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                Answer = CInt(FuelUsedTwoBombs(20) - ((FuelUsedTwoBombs(20) - FuelUsedTwoBombs(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedTwoBombs(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(21) - ((FuelUsedTwoBombs(21) - FuelUsedTwoBombs(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedTwoBombs(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedTwoBombs(22) - ((FuelUsedTwoBombs(22) - FuelUsedTwoBombs(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedTwoBombs(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Percent = (FuelIndex - 11.5) / 0.5
                Answer = CInt(FuelUsedTwoBombs(23) - ((FuelUsedTwoBombs(23) - FuelUsedTwoBombs(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                Answer = FuelUsedTwoBombs(24)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Percent measures how far DragIndex sits between the TwoBombs line at 150 and the
            ' ThreeBombs line at 200; DragIndex 160 gives 0.2. From FuelIndex 9.5 up the TwoBombs
            ' line holds at 1935, above the ThreeBombs plateau of 1900, so the answer falls
            ' slightly as DragIndex rises. Example: FuelIndex 12 at DragIndex 175 gives 1935 +
            ' (1900 - 1935) * 0.5 = 1917.5, which CInt rounds half to even, to 1918.
            Percent = (DragIndex - 150) / 50
            If FuelIndex = 0 Then
                Answer = FuelUsedTwoBombs(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Percent in this span runs from 0.02 at DragIndex 151 to 0.98 at 199. For
                ' FuelIndex 0.25 at DragIndex 160 the call receives lower grid value 0, step 0.5
                ' and FuelIndex 0.25. Next come 0 and 0 from TwoBombs and ThreeBombs at FuelIndex
                ' 0, then 58 and 60 at FuelIndex 0.5, and last Percent 0.2.
                Answer = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedTwoBombs(0), FuelUsedThreeBombs(0), FuelUsedTwoBombs(1), FuelUsedThreeBombs(1), Percent))
            ElseIf FuelIndex = 0.5 Then
                ' Example: DragIndex 160 at FuelIndex 0.5 gives 58 + (60 - 58) * 0.2 = 58.4, which
                ' CInt rounds to 58. Here the two lines differ by only 2, so the whole span
                ' returns 58, 59 or 60.
                Answer = CInt(FuelUsedTwoBombs(1) + ((FuelUsedThreeBombs(1) - FuelUsedTwoBombs(1)) * Percent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Answer = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedTwoBombs(1), FuelUsedThreeBombs(1), FuelUsedTwoBombs(2), FuelUsedThreeBombs(2), Percent))
            ElseIf FuelIndex = 1 Then
                Answer = CInt(FuelUsedTwoBombs(2) + ((FuelUsedThreeBombs(2) - FuelUsedTwoBombs(2)) * Percent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Answer = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedTwoBombs(2), FuelUsedThreeBombs(2), FuelUsedTwoBombs(3), FuelUsedThreeBombs(3), Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = CInt(FuelUsedTwoBombs(3) + ((FuelUsedThreeBombs(3) - FuelUsedTwoBombs(3)) * Percent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Answer = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedTwoBombs(3), FuelUsedThreeBombs(3), FuelUsedTwoBombs(4), FuelUsedThreeBombs(4), Percent))
            ElseIf FuelIndex = 2 Then
                Answer = CInt(FuelUsedTwoBombs(4) + ((FuelUsedThreeBombs(4) - FuelUsedTwoBombs(4)) * Percent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Answer = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedTwoBombs(4), FuelUsedThreeBombs(4), FuelUsedTwoBombs(5), FuelUsedThreeBombs(5), Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = CInt(FuelUsedTwoBombs(5) + ((FuelUsedThreeBombs(5) - FuelUsedTwoBombs(5)) * Percent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Answer = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedTwoBombs(5), FuelUsedThreeBombs(5), FuelUsedTwoBombs(6), FuelUsedThreeBombs(6), Percent))
            ElseIf FuelIndex = 3 Then
                ' Example: DragIndex 190 at FuelIndex 3 gives Percent 0.8 and 390 + (410 - 390) *
                ' 0.8 = 406.
                Answer = CInt(FuelUsedTwoBombs(6) + ((FuelUsedThreeBombs(6) - FuelUsedTwoBombs(6)) * Percent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Answer = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedTwoBombs(6), FuelUsedThreeBombs(6), FuelUsedTwoBombs(7), FuelUsedThreeBombs(7), Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = CInt(FuelUsedTwoBombs(7) + ((FuelUsedThreeBombs(7) - FuelUsedTwoBombs(7)) * Percent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Answer = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedTwoBombs(7), FuelUsedThreeBombs(7), FuelUsedTwoBombs(8), FuelUsedThreeBombs(8), Percent))
            ElseIf FuelIndex = 4 Then
                Answer = CInt(FuelUsedTwoBombs(8) + ((FuelUsedThreeBombs(8) - FuelUsedTwoBombs(8)) * Percent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Answer = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedTwoBombs(8), FuelUsedThreeBombs(8), FuelUsedTwoBombs(9), FuelUsedThreeBombs(9), Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = CInt(FuelUsedTwoBombs(9) + ((FuelUsedThreeBombs(9) - FuelUsedTwoBombs(9)) * Percent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Answer = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedTwoBombs(9), FuelUsedThreeBombs(9), FuelUsedTwoBombs(10), FuelUsedThreeBombs(10), Percent))
            ElseIf FuelIndex = 5 Then
                Answer = CInt(FuelUsedTwoBombs(10) + ((FuelUsedThreeBombs(10) - FuelUsedTwoBombs(10)) * Percent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Answer = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedTwoBombs(10), FuelUsedThreeBombs(10), FuelUsedTwoBombs(11), FuelUsedThreeBombs(11), Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = CInt(FuelUsedTwoBombs(11) + ((FuelUsedThreeBombs(11) - FuelUsedTwoBombs(11)) * Percent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Answer = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedTwoBombs(11), FuelUsedThreeBombs(11), FuelUsedTwoBombs(12), FuelUsedThreeBombs(12), Percent))
            ElseIf FuelIndex = 6 Then
                ' Example: DragIndex 170 at FuelIndex 6 gives Percent 0.4 and 998 + (1115 - 998) *
                ' 0.4 = 1044.8, which CInt rounds to 1045.
                Answer = CInt(FuelUsedTwoBombs(12) + ((FuelUsedThreeBombs(12) - FuelUsedTwoBombs(12)) * Percent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Answer = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedTwoBombs(12), FuelUsedThreeBombs(12), FuelUsedTwoBombs(13), FuelUsedThreeBombs(13), Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = CInt(FuelUsedTwoBombs(13) + ((FuelUsedThreeBombs(13) - FuelUsedTwoBombs(13)) * Percent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Answer = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedTwoBombs(13), FuelUsedThreeBombs(13), FuelUsedTwoBombs(14), FuelUsedThreeBombs(14), Percent))
            ElseIf FuelIndex = 7 Then
                ' Example: DragIndex 175 at FuelIndex 7 gives 1283 + (1445 - 1283) * 0.5 = 1364.
                Answer = CInt(FuelUsedTwoBombs(14) + ((FuelUsedThreeBombs(14) - FuelUsedTwoBombs(14)) * Percent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Answer = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedTwoBombs(14), FuelUsedThreeBombs(14), FuelUsedTwoBombs(15), FuelUsedThreeBombs(15), Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = CInt(FuelUsedTwoBombs(15) + ((FuelUsedThreeBombs(15) - FuelUsedTwoBombs(15)) * Percent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Answer = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedTwoBombs(15), FuelUsedThreeBombs(15), FuelUsedTwoBombs(16), FuelUsedThreeBombs(16), Percent))
            ElseIf FuelIndex = 8 Then
                Answer = CInt(FuelUsedTwoBombs(16) + ((FuelUsedThreeBombs(16) - FuelUsedTwoBombs(16)) * Percent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Answer = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedTwoBombs(16), FuelUsedThreeBombs(16), FuelUsedTwoBombs(17), FuelUsedThreeBombs(17), Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = CInt(FuelUsedTwoBombs(17) + ((FuelUsedThreeBombs(17) - FuelUsedTwoBombs(17)) * Percent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Answer = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedTwoBombs(17), FuelUsedThreeBombs(17), FuelUsedTwoBombs(18), FuelUsedThreeBombs(18), Percent))
            ElseIf FuelIndex = 9 Then
                ' Example: DragIndex 175 at FuelIndex 9 gives 1805 + (1900 - 1805) * 0.5 = 1852.5,
                ' which CInt rounds half to even, to 1852. This is the last grid value in the span
                ' where more drag raises the answer.
                Answer = CInt(FuelUsedTwoBombs(18) + ((FuelUsedThreeBombs(18) - FuelUsedTwoBombs(18)) * Percent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ' This interval is the only one in the span whose two grid points disagree in
                ' direction. ThreeBombs is 95 above TwoBombs at FuelIndex 9 and 35 below it at
                ' 9.5. The call receives both pairs: 1805 and 1900, then 1935 and 1900.
                Answer = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedTwoBombs(18), FuelUsedThreeBombs(18), FuelUsedTwoBombs(19), FuelUsedThreeBombs(19), Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = CInt(FuelUsedTwoBombs(19) + ((FuelUsedThreeBombs(19) - FuelUsedTwoBombs(19)) * Percent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Answer = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedTwoBombs(19), FuelUsedThreeBombs(19), FuelUsedTwoBombs(20), FuelUsedThreeBombs(20), Percent))
            ElseIf FuelIndex = 10 Then
                Answer = CInt(FuelUsedTwoBombs(20) + ((FuelUsedThreeBombs(20) - FuelUsedTwoBombs(20)) * Percent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Answer = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedTwoBombs(20), FuelUsedThreeBombs(20), FuelUsedTwoBombs(21), FuelUsedThreeBombs(21), Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = CInt(FuelUsedTwoBombs(21) + ((FuelUsedThreeBombs(21) - FuelUsedTwoBombs(21)) * Percent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Answer = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedTwoBombs(21), FuelUsedThreeBombs(21), FuelUsedTwoBombs(22), FuelUsedThreeBombs(22), Percent))
            ElseIf FuelIndex = 11 Then
                Answer = CInt(FuelUsedTwoBombs(22) + ((FuelUsedThreeBombs(22) - FuelUsedTwoBombs(22)) * Percent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Answer = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedTwoBombs(22), FuelUsedThreeBombs(22), FuelUsedTwoBombs(23), FuelUsedThreeBombs(23), Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = CInt(FuelUsedTwoBombs(23) + ((FuelUsedThreeBombs(23) - FuelUsedTwoBombs(23)) * Percent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Answer = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedTwoBombs(23), FuelUsedThreeBombs(23), FuelUsedTwoBombs(24), FuelUsedThreeBombs(24), Percent))
            ElseIf FuelIndex = 12 Then
                Answer = CInt(FuelUsedTwoBombs(24) + ((FuelUsedThreeBombs(24) - FuelUsedTwoBombs(24)) * Percent))
            End If

        ElseIf DragIndex = 200 Then
            ' This block reads the ThreeBombs line alone. From FuelIndex 8.5 up the result stays
            ' 1900 before temperature correction.
            If FuelIndex = 0 Then
                Answer = FuelUsedThreeBombs(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Percent = (FuelIndex - 0) / 0.5
                ' Example: FuelIndex 0.25 gives Percent 0.5 and 0 - (0 - 60) * 0.5 = 30.
                Answer = CInt(FuelUsedThreeBombs(0) - ((FuelUsedThreeBombs(0) - FuelUsedThreeBombs(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = FuelUsedThreeBombs(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(1) - ((FuelUsedThreeBombs(1) - FuelUsedThreeBombs(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedThreeBombs(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Percent = (FuelIndex - 1) / 0.5
                ' Example: FuelIndex 1.25 gives Percent 0.5 and 130 + (200 - 130) * 0.5 = 165.
                Answer = CInt(FuelUsedThreeBombs(2) - ((FuelUsedThreeBombs(2) - FuelUsedThreeBombs(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedThreeBombs(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(3) - ((FuelUsedThreeBombs(3) - FuelUsedThreeBombs(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedThreeBombs(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Percent = (FuelIndex - 2) / 0.5
                Answer = CInt(FuelUsedThreeBombs(4) - ((FuelUsedThreeBombs(4) - FuelUsedThreeBombs(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedThreeBombs(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(5) - ((FuelUsedThreeBombs(5) - FuelUsedThreeBombs(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedThreeBombs(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                Answer = CInt(FuelUsedThreeBombs(6) - ((FuelUsedThreeBombs(6) - FuelUsedThreeBombs(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedThreeBombs(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                ' Example: FuelIndex 3.75 gives 480 + (570 - 480) * 0.5 = 525.
                Answer = CInt(FuelUsedThreeBombs(7) - ((FuelUsedThreeBombs(7) - FuelUsedThreeBombs(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedThreeBombs(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedThreeBombs(8) - ((FuelUsedThreeBombs(8) - FuelUsedThreeBombs(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedThreeBombs(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(9) - ((FuelUsedThreeBombs(9) - FuelUsedThreeBombs(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedThreeBombs(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                ' Example: FuelIndex 5.25 gives 800 + (960 - 800) * 0.5 = 880.
                Answer = CInt(FuelUsedThreeBombs(10) - ((FuelUsedThreeBombs(10) - FuelUsedThreeBombs(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedThreeBombs(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(11) - ((FuelUsedThreeBombs(11) - FuelUsedThreeBombs(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedThreeBombs(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                Answer = CInt(FuelUsedThreeBombs(12) - ((FuelUsedThreeBombs(12) - FuelUsedThreeBombs(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedThreeBombs(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                ' Example: FuelIndex 6.75 gives 1275 + (1445 - 1275) * 0.5 = 1360.
                Answer = CInt(FuelUsedThreeBombs(13) - ((FuelUsedThreeBombs(13) - FuelUsedThreeBombs(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedThreeBombs(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                Answer = CInt(FuelUsedThreeBombs(14) - ((FuelUsedThreeBombs(14) - FuelUsedThreeBombs(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedThreeBombs(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(15) - ((FuelUsedThreeBombs(15) - FuelUsedThreeBombs(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedThreeBombs(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                ' This is the last interval on the ThreeBombs line whose two entries differ.
                ' Example: FuelIndex 8.1 gives Percent 0.2 and 1750 + (1900 - 1750) * 0.2 = 1780.
                Answer = CInt(FuelUsedThreeBombs(16) - ((FuelUsedThreeBombs(16) - FuelUsedThreeBombs(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedThreeBombs(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(17) - ((FuelUsedThreeBombs(17) - FuelUsedThreeBombs(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedThreeBombs(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                Answer = CInt(FuelUsedThreeBombs(18) - ((FuelUsedThreeBombs(18) - FuelUsedThreeBombs(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedThreeBombs(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(19) - ((FuelUsedThreeBombs(19) - FuelUsedThreeBombs(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedThreeBombs(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                Answer = CInt(FuelUsedThreeBombs(20) - ((FuelUsedThreeBombs(20) - FuelUsedThreeBombs(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedThreeBombs(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(21) - ((FuelUsedThreeBombs(21) - FuelUsedThreeBombs(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedThreeBombs(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedThreeBombs(22) - ((FuelUsedThreeBombs(22) - FuelUsedThreeBombs(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedThreeBombs(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Percent = (FuelIndex - 11.5) / 0.5
                Answer = CInt(FuelUsedThreeBombs(23) - ((FuelUsedThreeBombs(23) - FuelUsedThreeBombs(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                Answer = FuelUsedThreeBombs(24)
            End If

        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The chart lines are not evenly spaced above 200. This span runs from ThreeBombs at
            ' 200 to ZeroMissiles at 300, so the divisor is 100: DragIndex 250 gives Percent 0.5.
            ' If the divisor were 50 here, Percent would run past 1 and the blend would
            ' extrapolate beyond the ZeroMissiles line. From FuelIndex 8.5 up both lines hold
            ' 1900, so every DragIndex in this span returns 1900 there before temperature
            ' correction.
            Percent = (DragIndex - 200) / 100
            If FuelIndex = 0 Then
                Answer = FuelUsedThreeBombs(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Percent here runs from 0.01 at DragIndex 201 to 0.99 at 299. For FuelIndex 0.25
                ' at DragIndex 250 the call receives lower grid value 0, step 0.5 and FuelIndex
                ' 0.25. Next come 0 and 0 from ThreeBombs and ZeroMissiles at FuelIndex 0, then 60
                ' and 70 at FuelIndex 0.5, and last Percent 0.5.
                Answer = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedThreeBombs(0), FuelUsedZeroMissiles(0), FuelUsedThreeBombs(1), FuelUsedZeroMissiles(1), Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = CInt(FuelUsedThreeBombs(1) + ((FuelUsedZeroMissiles(1) - FuelUsedThreeBombs(1)) * Percent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Answer = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedThreeBombs(1), FuelUsedZeroMissiles(1), FuelUsedThreeBombs(2), FuelUsedZeroMissiles(2), Percent))
            ElseIf FuelIndex = 1 Then
                Answer = CInt(FuelUsedThreeBombs(2) + ((FuelUsedZeroMissiles(2) - FuelUsedThreeBombs(2)) * Percent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Answer = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedThreeBombs(2), FuelUsedZeroMissiles(2), FuelUsedThreeBombs(3), FuelUsedZeroMissiles(3), Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = CInt(FuelUsedThreeBombs(3) + ((FuelUsedZeroMissiles(3) - FuelUsedThreeBombs(3)) * Percent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Answer = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedThreeBombs(3), FuelUsedZeroMissiles(3), FuelUsedThreeBombs(4), FuelUsedZeroMissiles(4), Percent))
            ElseIf FuelIndex = 2 Then
                Answer = CInt(FuelUsedThreeBombs(4) + ((FuelUsedZeroMissiles(4) - FuelUsedThreeBombs(4)) * Percent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Answer = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedThreeBombs(4), FuelUsedZeroMissiles(4), FuelUsedThreeBombs(5), FuelUsedZeroMissiles(5), Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = CInt(FuelUsedThreeBombs(5) + ((FuelUsedZeroMissiles(5) - FuelUsedThreeBombs(5)) * Percent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Answer = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedThreeBombs(5), FuelUsedZeroMissiles(5), FuelUsedThreeBombs(6), FuelUsedZeroMissiles(6), Percent))
            ElseIf FuelIndex = 3 Then
                ' Example: DragIndex 220 at FuelIndex 3 gives Percent 0.2 and 410 + (445 - 410) *
                ' 0.2 = 417.
                Answer = CInt(FuelUsedThreeBombs(6) + ((FuelUsedZeroMissiles(6) - FuelUsedThreeBombs(6)) * Percent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Answer = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedThreeBombs(6), FuelUsedZeroMissiles(6), FuelUsedThreeBombs(7), FuelUsedZeroMissiles(7), Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = CInt(FuelUsedThreeBombs(7) + ((FuelUsedZeroMissiles(7) - FuelUsedThreeBombs(7)) * Percent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Answer = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedThreeBombs(7), FuelUsedZeroMissiles(7), FuelUsedThreeBombs(8), FuelUsedZeroMissiles(8), Percent))
            ElseIf FuelIndex = 4 Then
                ' Example: DragIndex 240 at FuelIndex 4 gives Percent 0.4 and 570 + (640 - 570) *
                ' 0.4 = 598.
                Answer = CInt(FuelUsedThreeBombs(8) + ((FuelUsedZeroMissiles(8) - FuelUsedThreeBombs(8)) * Percent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Answer = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedThreeBombs(8), FuelUsedZeroMissiles(8), FuelUsedThreeBombs(9), FuelUsedZeroMissiles(9), Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = CInt(FuelUsedThreeBombs(9) + ((FuelUsedZeroMissiles(9) - FuelUsedThreeBombs(9)) * Percent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Answer = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedThreeBombs(9), FuelUsedZeroMissiles(9), FuelUsedThreeBombs(10), FuelUsedZeroMissiles(10), Percent))
            ElseIf FuelIndex = 5 Then
                Answer = CInt(FuelUsedThreeBombs(10) + ((FuelUsedZeroMissiles(10) - FuelUsedThreeBombs(10)) * Percent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Answer = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedThreeBombs(10), FuelUsedZeroMissiles(10), FuelUsedThreeBombs(11), FuelUsedZeroMissiles(11), Percent))
            ElseIf FuelIndex = 5.5 Then
                ' Example: DragIndex 260 at FuelIndex 5.5 gives Percent 0.6 and 960 + (1125 - 960)
                ' * 0.6 = 1059.
                Answer = CInt(FuelUsedThreeBombs(11) + ((FuelUsedZeroMissiles(11) - FuelUsedThreeBombs(11)) * Percent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Answer = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedThreeBombs(11), FuelUsedZeroMissiles(11), FuelUsedThreeBombs(12), FuelUsedZeroMissiles(12), Percent))
            ElseIf FuelIndex = 6 Then
                ' Example: DragIndex 250 at FuelIndex 6 gives 1115 + (1370 - 1115) * 0.5 = 1242.5,
                ' which CInt rounds half to even, to 1242.
                Answer = CInt(FuelUsedThreeBombs(12) + ((FuelUsedZeroMissiles(12) - FuelUsedThreeBombs(12)) * Percent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Answer = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedThreeBombs(12), FuelUsedZeroMissiles(12), FuelUsedThreeBombs(13), FuelUsedZeroMissiles(13), Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = CInt(FuelUsedThreeBombs(13) + ((FuelUsedZeroMissiles(13) - FuelUsedThreeBombs(13)) * Percent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Answer = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedThreeBombs(13), FuelUsedZeroMissiles(13), FuelUsedThreeBombs(14), FuelUsedZeroMissiles(14), Percent))
            ElseIf FuelIndex = 7 Then
                ' Example: DragIndex 280 at FuelIndex 7 gives Percent 0.8 and 1445 + (1900 - 1445)
                ' * 0.8 = 1809. The gap of 455 between the lines here is the widest in this span.
                Answer = CInt(FuelUsedThreeBombs(14) + ((FuelUsedZeroMissiles(14) - FuelUsedThreeBombs(14)) * Percent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Answer = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedThreeBombs(14), FuelUsedZeroMissiles(14), FuelUsedThreeBombs(15), FuelUsedZeroMissiles(15), Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = CInt(FuelUsedThreeBombs(15) + ((FuelUsedZeroMissiles(15) - FuelUsedThreeBombs(15)) * Percent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Answer = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedThreeBombs(15), FuelUsedZeroMissiles(15), FuelUsedThreeBombs(16), FuelUsedZeroMissiles(16), Percent))
            ElseIf FuelIndex = 8 Then
                ' Example: DragIndex 280 at FuelIndex 8 gives 1750 + (1900 - 1750) * 0.8 = 1870.
                Answer = CInt(FuelUsedThreeBombs(16) + ((FuelUsedZeroMissiles(16) - FuelUsedThreeBombs(16)) * Percent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Answer = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedThreeBombs(16), FuelUsedZeroMissiles(16), FuelUsedThreeBombs(17), FuelUsedZeroMissiles(17), Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = CInt(FuelUsedThreeBombs(17) + ((FuelUsedZeroMissiles(17) - FuelUsedThreeBombs(17)) * Percent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Answer = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedThreeBombs(17), FuelUsedZeroMissiles(17), FuelUsedThreeBombs(18), FuelUsedZeroMissiles(18), Percent))
            ElseIf FuelIndex = 9 Then
                Answer = CInt(FuelUsedThreeBombs(18) + ((FuelUsedZeroMissiles(18) - FuelUsedThreeBombs(18)) * Percent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Answer = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedThreeBombs(18), FuelUsedZeroMissiles(18), FuelUsedThreeBombs(19), FuelUsedZeroMissiles(19), Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = CInt(FuelUsedThreeBombs(19) + ((FuelUsedZeroMissiles(19) - FuelUsedThreeBombs(19)) * Percent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Answer = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedThreeBombs(19), FuelUsedZeroMissiles(19), FuelUsedThreeBombs(20), FuelUsedZeroMissiles(20), Percent))
            ElseIf FuelIndex = 10 Then
                Answer = CInt(FuelUsedThreeBombs(20) + ((FuelUsedZeroMissiles(20) - FuelUsedThreeBombs(20)) * Percent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Answer = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedThreeBombs(20), FuelUsedZeroMissiles(20), FuelUsedThreeBombs(21), FuelUsedZeroMissiles(21), Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = CInt(FuelUsedThreeBombs(21) + ((FuelUsedZeroMissiles(21) - FuelUsedThreeBombs(21)) * Percent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Answer = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedThreeBombs(21), FuelUsedZeroMissiles(21), FuelUsedThreeBombs(22), FuelUsedZeroMissiles(22), Percent))
            ElseIf FuelIndex = 11 Then
                Answer = CInt(FuelUsedThreeBombs(22) + ((FuelUsedZeroMissiles(22) - FuelUsedThreeBombs(22)) * Percent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Answer = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedThreeBombs(22), FuelUsedZeroMissiles(22), FuelUsedThreeBombs(23), FuelUsedZeroMissiles(23), Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = CInt(FuelUsedThreeBombs(23) + ((FuelUsedZeroMissiles(23) - FuelUsedThreeBombs(23)) * Percent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Answer = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedThreeBombs(23), FuelUsedZeroMissiles(23), FuelUsedThreeBombs(24), FuelUsedZeroMissiles(24), Percent))
            ElseIf FuelIndex = 12 Then
                Answer = CInt(FuelUsedThreeBombs(24) + ((FuelUsedZeroMissiles(24) - FuelUsedThreeBombs(24)) * Percent))
            End If

        ElseIf DragIndex = 300 Then
            ' This block reads the ZeroMissiles line alone. From FuelIndex 7 up the result stays
            ' 1900 before temperature correction.
            If FuelIndex = 0 Then
                Answer = FuelUsedZeroMissiles(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Percent = (FuelIndex - 0) / 0.5
                ' Example: FuelIndex 0.25 gives Percent 0.5 and 0 - (0 - 70) * 0.5 = 35.
                Answer = CInt(FuelUsedZeroMissiles(0) - ((FuelUsedZeroMissiles(0) - FuelUsedZeroMissiles(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = FuelUsedZeroMissiles(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(1) - ((FuelUsedZeroMissiles(1) - FuelUsedZeroMissiles(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedZeroMissiles(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Percent = (FuelIndex - 1) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(2) - ((FuelUsedZeroMissiles(2) - FuelUsedZeroMissiles(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedZeroMissiles(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                ' Example: FuelIndex 1.75 gives 210 + (280 - 210) * 0.5 = 245, which is 140 times
                ' FuelIndex, as holds across the first four steps of this line.
                Answer = CInt(FuelUsedZeroMissiles(3) - ((FuelUsedZeroMissiles(3) - FuelUsedZeroMissiles(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedZeroMissiles(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Percent = (FuelIndex - 2) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(4) - ((FuelUsedZeroMissiles(4) - FuelUsedZeroMissiles(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedZeroMissiles(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                ' Example: FuelIndex 2.75 gives 355 + (445 - 355) * 0.5 = 400.
                Answer = CInt(FuelUsedZeroMissiles(5) - ((FuelUsedZeroMissiles(5) - FuelUsedZeroMissiles(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedZeroMissiles(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(6) - ((FuelUsedZeroMissiles(6) - FuelUsedZeroMissiles(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedZeroMissiles(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(7) - ((FuelUsedZeroMissiles(7) - FuelUsedZeroMissiles(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedZeroMissiles(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(8) - ((FuelUsedZeroMissiles(8) - FuelUsedZeroMissiles(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedZeroMissiles(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                ' Example: FuelIndex 4.75 gives 750 + (905 - 750) * 0.5 = 827.5, which CInt rounds
                ' half to even, to 828.
                Answer = CInt(FuelUsedZeroMissiles(9) - ((FuelUsedZeroMissiles(9) - FuelUsedZeroMissiles(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedZeroMissiles(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                ' Example: FuelIndex 5.2 gives Percent 0.4 and 905 + (1125 - 905) * 0.4 = 993.
                Answer = CInt(FuelUsedZeroMissiles(10) - ((FuelUsedZeroMissiles(10) - FuelUsedZeroMissiles(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedZeroMissiles(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(11) - ((FuelUsedZeroMissiles(11) - FuelUsedZeroMissiles(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedZeroMissiles(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                ' Example: FuelIndex 6.25 gives 1370 + (1600 - 1370) * 0.5 = 1485.
                Answer = CInt(FuelUsedZeroMissiles(12) - ((FuelUsedZeroMissiles(12) - FuelUsedZeroMissiles(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedZeroMissiles(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(13) - ((FuelUsedZeroMissiles(13) - FuelUsedZeroMissiles(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedZeroMissiles(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(14) - ((FuelUsedZeroMissiles(14) - FuelUsedZeroMissiles(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedZeroMissiles(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(15) - ((FuelUsedZeroMissiles(15) - FuelUsedZeroMissiles(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedZeroMissiles(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(16) - ((FuelUsedZeroMissiles(16) - FuelUsedZeroMissiles(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedZeroMissiles(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(17) - ((FuelUsedZeroMissiles(17) - FuelUsedZeroMissiles(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedZeroMissiles(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(18) - ((FuelUsedZeroMissiles(18) - FuelUsedZeroMissiles(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedZeroMissiles(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(19) - ((FuelUsedZeroMissiles(19) - FuelUsedZeroMissiles(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedZeroMissiles(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(20) - ((FuelUsedZeroMissiles(20) - FuelUsedZeroMissiles(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedZeroMissiles(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(21) - ((FuelUsedZeroMissiles(21) - FuelUsedZeroMissiles(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedZeroMissiles(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(22) - ((FuelUsedZeroMissiles(22) - FuelUsedZeroMissiles(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedZeroMissiles(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Percent = (FuelIndex - 11.5) / 0.5
                Answer = CInt(FuelUsedZeroMissiles(23) - ((FuelUsedZeroMissiles(23) - FuelUsedZeroMissiles(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                Answer = FuelUsedZeroMissiles(24)
            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' This span is 100 drag index wide, like the span below it, so the divisor is 100 and
            ' not 50: DragIndex 350 gives Percent 0.5. From FuelIndex 6 up, the OneMissile line
            ' holds at 1725 while the ZeroMissiles line holds at 1900 from FuelIndex 7 up. In that
            ' region a higher DragIndex therefore gives a smaller answer. Example: FuelIndex 12 at
            ' DragIndex 350 gives 1900 + (1725 - 1900) * 0.5 = 1812.5, which CInt rounds half to
            ' even, to 1812.
            Percent = (DragIndex - 300) / 100
            If FuelIndex = 0 Then
                Answer = FuelUsedZeroMissiles(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Percent here runs from 0.01 at DragIndex 301 to 0.99 at 399. For FuelIndex 0.25
                ' at DragIndex 350 the call receives lower grid value 0, step 0.5 and FuelIndex
                ' 0.25. Next come 0 and 0 from ZeroMissiles and OneMissile at FuelIndex 0, then 70
                ' and 75 at FuelIndex 0.5, and last Percent 0.5.
                Answer = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedZeroMissiles(0), FuelUsedOneMissile(0), FuelUsedZeroMissiles(1), FuelUsedOneMissile(1), Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = CInt(FuelUsedZeroMissiles(1) + ((FuelUsedOneMissile(1) - FuelUsedZeroMissiles(1)) * Percent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Answer = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedZeroMissiles(1), FuelUsedOneMissile(1), FuelUsedZeroMissiles(2), FuelUsedOneMissile(2), Percent))
            ElseIf FuelIndex = 1 Then
                Answer = CInt(FuelUsedZeroMissiles(2) + ((FuelUsedOneMissile(2) - FuelUsedZeroMissiles(2)) * Percent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Answer = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedZeroMissiles(2), FuelUsedOneMissile(2), FuelUsedZeroMissiles(3), FuelUsedOneMissile(3), Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = CInt(FuelUsedZeroMissiles(3) + ((FuelUsedOneMissile(3) - FuelUsedZeroMissiles(3)) * Percent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Answer = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedZeroMissiles(3), FuelUsedOneMissile(3), FuelUsedZeroMissiles(4), FuelUsedOneMissile(4), Percent))
            ElseIf FuelIndex = 2 Then
                ' Example: DragIndex 340 at FuelIndex 2 gives Percent 0.4 and 280 + (310 - 280) *
                ' 0.4 = 292.
                Answer = CInt(FuelUsedZeroMissiles(4) + ((FuelUsedOneMissile(4) - FuelUsedZeroMissiles(4)) * Percent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Answer = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedZeroMissiles(4), FuelUsedOneMissile(4), FuelUsedZeroMissiles(5), FuelUsedOneMissile(5), Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = CInt(FuelUsedZeroMissiles(5) + ((FuelUsedOneMissile(5) - FuelUsedZeroMissiles(5)) * Percent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Answer = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedZeroMissiles(5), FuelUsedOneMissile(5), FuelUsedZeroMissiles(6), FuelUsedOneMissile(6), Percent))
            ElseIf FuelIndex = 3 Then
                Answer = CInt(FuelUsedZeroMissiles(6) + ((FuelUsedOneMissile(6) - FuelUsedZeroMissiles(6)) * Percent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Answer = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedZeroMissiles(6), FuelUsedOneMissile(6), FuelUsedZeroMissiles(7), FuelUsedOneMissile(7), Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = CInt(FuelUsedZeroMissiles(7) + ((FuelUsedOneMissile(7) - FuelUsedZeroMissiles(7)) * Percent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Answer = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedZeroMissiles(7), FuelUsedOneMissile(7), FuelUsedZeroMissiles(8), FuelUsedOneMissile(8), Percent))
            ElseIf FuelIndex = 4 Then
                ' Example: DragIndex 360 at FuelIndex 4 gives Percent 0.6 and 640 + (700 - 640) *
                ' 0.6 = 676.
                Answer = CInt(FuelUsedZeroMissiles(8) + ((FuelUsedOneMissile(8) - FuelUsedZeroMissiles(8)) * Percent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Answer = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedZeroMissiles(8), FuelUsedOneMissile(8), FuelUsedZeroMissiles(9), FuelUsedOneMissile(9), Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = CInt(FuelUsedZeroMissiles(9) + ((FuelUsedOneMissile(9) - FuelUsedZeroMissiles(9)) * Percent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Answer = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedZeroMissiles(9), FuelUsedOneMissile(9), FuelUsedZeroMissiles(10), FuelUsedOneMissile(10), Percent))
            ElseIf FuelIndex = 5 Then
                ' Example: DragIndex 350 at FuelIndex 5 gives 905 + (1110 - 905) * 0.5 = 1007.5,
                ' which CInt rounds half to even, to 1008.
                Answer = CInt(FuelUsedZeroMissiles(10) + ((FuelUsedOneMissile(10) - FuelUsedZeroMissiles(10)) * Percent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Answer = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedZeroMissiles(10), FuelUsedOneMissile(10), FuelUsedZeroMissiles(11), FuelUsedOneMissile(11), Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = CInt(FuelUsedZeroMissiles(11) + ((FuelUsedOneMissile(11) - FuelUsedZeroMissiles(11)) * Percent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Answer = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedZeroMissiles(11), FuelUsedOneMissile(11), FuelUsedZeroMissiles(12), FuelUsedOneMissile(12), Percent))
            ElseIf FuelIndex = 6 Then
                ' Example: DragIndex 320 at FuelIndex 6 gives Percent 0.2 and 1370 + (1725 - 1370)
                ' * 0.2 = 1441.
                Answer = CInt(FuelUsedZeroMissiles(12) + ((FuelUsedOneMissile(12) - FuelUsedZeroMissiles(12)) * Percent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Answer = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedZeroMissiles(12), FuelUsedOneMissile(12), FuelUsedZeroMissiles(13), FuelUsedOneMissile(13), Percent))
            ElseIf FuelIndex = 6.5 Then
                ' Example: DragIndex 380 at FuelIndex 6.5 gives Percent 0.8 and 1600 + (1725 -
                ' 1600) * 0.8 = 1700. At FuelIndex 7 the same DragIndex gives 1900 + (1725 - 1900)
                ' * 0.8 = 1760, because OneMissile drops below ZeroMissiles between these two grid
                ' values.
                Answer = CInt(FuelUsedZeroMissiles(13) + ((FuelUsedOneMissile(13) - FuelUsedZeroMissiles(13)) * Percent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ' This interval is the only one in the span whose two grid points disagree in
                ' direction. The call receives 1600 and 1725 at FuelIndex 6.5, where OneMissile is
                ' higher, then 1900 and 1725 at FuelIndex 7, where it is lower.
                Answer = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedZeroMissiles(13), FuelUsedOneMissile(13), FuelUsedZeroMissiles(14), FuelUsedOneMissile(14), Percent))
            ElseIf FuelIndex = 7 Then
                Answer = CInt(FuelUsedZeroMissiles(14) + ((FuelUsedOneMissile(14) - FuelUsedZeroMissiles(14)) * Percent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Answer = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedZeroMissiles(14), FuelUsedOneMissile(14), FuelUsedZeroMissiles(15), FuelUsedOneMissile(15), Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = CInt(FuelUsedZeroMissiles(15) + ((FuelUsedOneMissile(15) - FuelUsedZeroMissiles(15)) * Percent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Answer = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedZeroMissiles(15), FuelUsedOneMissile(15), FuelUsedZeroMissiles(16), FuelUsedOneMissile(16), Percent))
            ElseIf FuelIndex = 8 Then
                Answer = CInt(FuelUsedZeroMissiles(16) + ((FuelUsedOneMissile(16) - FuelUsedZeroMissiles(16)) * Percent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Answer = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedZeroMissiles(16), FuelUsedOneMissile(16), FuelUsedZeroMissiles(17), FuelUsedOneMissile(17), Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = CInt(FuelUsedZeroMissiles(17) + ((FuelUsedOneMissile(17) - FuelUsedZeroMissiles(17)) * Percent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Answer = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedZeroMissiles(17), FuelUsedOneMissile(17), FuelUsedZeroMissiles(18), FuelUsedOneMissile(18), Percent))
            ElseIf FuelIndex = 9 Then
                Answer = CInt(FuelUsedZeroMissiles(18) + ((FuelUsedOneMissile(18) - FuelUsedZeroMissiles(18)) * Percent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Answer = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedZeroMissiles(18), FuelUsedOneMissile(18), FuelUsedZeroMissiles(19), FuelUsedOneMissile(19), Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = CInt(FuelUsedZeroMissiles(19) + ((FuelUsedOneMissile(19) - FuelUsedZeroMissiles(19)) * Percent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Answer = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedZeroMissiles(19), FuelUsedOneMissile(19), FuelUsedZeroMissiles(20), FuelUsedOneMissile(20), Percent))
            ElseIf FuelIndex = 10 Then
                ' Example: DragIndex 340 at FuelIndex 10 gives Percent 0.4 and 1900 + (1725 -
                ' 1900) * 0.4 = 1830.
                Answer = CInt(FuelUsedZeroMissiles(20) + ((FuelUsedOneMissile(20) - FuelUsedZeroMissiles(20)) * Percent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Answer = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedZeroMissiles(20), FuelUsedOneMissile(20), FuelUsedZeroMissiles(21), FuelUsedOneMissile(21), Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = CInt(FuelUsedZeroMissiles(21) + ((FuelUsedOneMissile(21) - FuelUsedZeroMissiles(21)) * Percent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Answer = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedZeroMissiles(21), FuelUsedOneMissile(21), FuelUsedZeroMissiles(22), FuelUsedOneMissile(22), Percent))
            ElseIf FuelIndex = 11 Then
                Answer = CInt(FuelUsedZeroMissiles(22) + ((FuelUsedOneMissile(22) - FuelUsedZeroMissiles(22)) * Percent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Answer = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedZeroMissiles(22), FuelUsedOneMissile(22), FuelUsedZeroMissiles(23), FuelUsedOneMissile(23), Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = CInt(FuelUsedZeroMissiles(23) + ((FuelUsedOneMissile(23) - FuelUsedZeroMissiles(23)) * Percent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Answer = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedZeroMissiles(23), FuelUsedOneMissile(23), FuelUsedZeroMissiles(24), FuelUsedOneMissile(24), Percent))
            ElseIf FuelIndex = 12 Then
                Answer = CInt(FuelUsedZeroMissiles(24) + ((FuelUsedOneMissile(24) - FuelUsedZeroMissiles(24)) * Percent))
            End If

        ElseIf DragIndex = 400 Then
            ' This block reads the OneMissile line alone, the highest DragIndex handled. From
            ' FuelIndex 6 up the result stays 1725 before temperature correction.
            If FuelIndex = 0 Then
                Answer = FuelUsedOneMissile(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                Percent = (FuelIndex - 0) / 0.5
                ' Example: FuelIndex 0.25 gives Percent 0.5 and 0 - (0 - 75) * 0.5 = 37.5, which
                ' CInt rounds half to even, to 38.
                Answer = CInt(FuelUsedOneMissile(0) - ((FuelUsedOneMissile(0) - FuelUsedOneMissile(1)) * Percent))
            ElseIf FuelIndex = 0.5 Then
                Answer = FuelUsedOneMissile(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                Percent = (FuelIndex - 0.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(1) - ((FuelUsedOneMissile(1) - FuelUsedOneMissile(2)) * Percent))
            ElseIf FuelIndex = 1 Then
                Answer = FuelUsedOneMissile(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                Percent = (FuelIndex - 1) / 0.5
                Answer = CInt(FuelUsedOneMissile(2) - ((FuelUsedOneMissile(2) - FuelUsedOneMissile(3)) * Percent))
            ElseIf FuelIndex = 1.5 Then
                Answer = FuelUsedOneMissile(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                Percent = (FuelIndex - 1.5) / 0.5
                ' Example: FuelIndex 1.75 gives 225 + (310 - 225) * 0.5 = 267.5, which CInt rounds
                ' half to even, to 268.
                Answer = CInt(FuelUsedOneMissile(3) - ((FuelUsedOneMissile(3) - FuelUsedOneMissile(4)) * Percent))
            ElseIf FuelIndex = 2 Then
                Answer = FuelUsedOneMissile(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                Percent = (FuelIndex - 2) / 0.5
                Answer = CInt(FuelUsedOneMissile(4) - ((FuelUsedOneMissile(4) - FuelUsedOneMissile(5)) * Percent))
            ElseIf FuelIndex = 2.5 Then
                Answer = FuelUsedOneMissile(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                Percent = (FuelIndex - 2.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(5) - ((FuelUsedOneMissile(5) - FuelUsedOneMissile(6)) * Percent))
            ElseIf FuelIndex = 3 Then
                Answer = FuelUsedOneMissile(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                Percent = (FuelIndex - 3) / 0.5
                ' Example: FuelIndex 3.25 gives 490 + (595 - 490) * 0.5 = 542.5, which CInt rounds
                ' half to even, to 542.
                Answer = CInt(FuelUsedOneMissile(6) - ((FuelUsedOneMissile(6) - FuelUsedOneMissile(7)) * Percent))
            ElseIf FuelIndex = 3.5 Then
                Answer = FuelUsedOneMissile(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                Percent = (FuelIndex - 3.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(7) - ((FuelUsedOneMissile(7) - FuelUsedOneMissile(8)) * Percent))
            ElseIf FuelIndex = 4 Then
                Answer = FuelUsedOneMissile(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                Percent = (FuelIndex - 4) / 0.5
                Answer = CInt(FuelUsedOneMissile(8) - ((FuelUsedOneMissile(8) - FuelUsedOneMissile(9)) * Percent))
            ElseIf FuelIndex = 4.5 Then
                Answer = FuelUsedOneMissile(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                Percent = (FuelIndex - 4.5) / 0.5
                ' Example: FuelIndex 4.75 gives 860 + (1110 - 860) * 0.5 = 985.
                Answer = CInt(FuelUsedOneMissile(9) - ((FuelUsedOneMissile(9) - FuelUsedOneMissile(10)) * Percent))
            ElseIf FuelIndex = 5 Then
                Answer = FuelUsedOneMissile(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                Percent = (FuelIndex - 5) / 0.5
                ' Example: FuelIndex 5.25 gives 1110 + (1425 - 1110) * 0.5 = 1267.5, which CInt
                ' rounds half to even, to 1268.
                Answer = CInt(FuelUsedOneMissile(10) - ((FuelUsedOneMissile(10) - FuelUsedOneMissile(11)) * Percent))
            ElseIf FuelIndex = 5.5 Then
                Answer = FuelUsedOneMissile(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                Percent = (FuelIndex - 5.5) / 0.5
                ' This is the last interval on the OneMissile line whose two entries differ.
                ' Example: FuelIndex 5.75 gives 1425 + (1725 - 1425) * 0.5 = 1575.
                Answer = CInt(FuelUsedOneMissile(11) - ((FuelUsedOneMissile(11) - FuelUsedOneMissile(12)) * Percent))
            ElseIf FuelIndex = 6 Then
                Answer = FuelUsedOneMissile(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                Percent = (FuelIndex - 6) / 0.5
                ' Example: FuelIndex 6.25 gives 1725 - (1725 - 1725) * 0.5 = 1725. Every
                ' fractional branch from here to the end of this block reads two equal entries.
                Answer = CInt(FuelUsedOneMissile(12) - ((FuelUsedOneMissile(12) - FuelUsedOneMissile(13)) * Percent))
            ElseIf FuelIndex = 6.5 Then
                Answer = FuelUsedOneMissile(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                Percent = (FuelIndex - 6.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(13) - ((FuelUsedOneMissile(13) - FuelUsedOneMissile(14)) * Percent))
            ElseIf FuelIndex = 7 Then
                Answer = FuelUsedOneMissile(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                Percent = (FuelIndex - 7) / 0.5
                Answer = CInt(FuelUsedOneMissile(14) - ((FuelUsedOneMissile(14) - FuelUsedOneMissile(15)) * Percent))
            ElseIf FuelIndex = 7.5 Then
                Answer = FuelUsedOneMissile(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                Percent = (FuelIndex - 7.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(15) - ((FuelUsedOneMissile(15) - FuelUsedOneMissile(16)) * Percent))
            ElseIf FuelIndex = 8 Then
                Answer = FuelUsedOneMissile(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                Percent = (FuelIndex - 8) / 0.5
                Answer = CInt(FuelUsedOneMissile(16) - ((FuelUsedOneMissile(16) - FuelUsedOneMissile(17)) * Percent))
            ElseIf FuelIndex = 8.5 Then
                Answer = FuelUsedOneMissile(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                Percent = (FuelIndex - 8.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(17) - ((FuelUsedOneMissile(17) - FuelUsedOneMissile(18)) * Percent))
            ElseIf FuelIndex = 9 Then
                Answer = FuelUsedOneMissile(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                Percent = (FuelIndex - 9) / 0.5
                Answer = CInt(FuelUsedOneMissile(18) - ((FuelUsedOneMissile(18) - FuelUsedOneMissile(19)) * Percent))
            ElseIf FuelIndex = 9.5 Then
                Answer = FuelUsedOneMissile(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                Percent = (FuelIndex - 9.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(19) - ((FuelUsedOneMissile(19) - FuelUsedOneMissile(20)) * Percent))
            ElseIf FuelIndex = 10 Then
                Answer = FuelUsedOneMissile(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                Percent = (FuelIndex - 10) / 0.5
                Answer = CInt(FuelUsedOneMissile(20) - ((FuelUsedOneMissile(20) - FuelUsedOneMissile(21)) * Percent))
            ElseIf FuelIndex = 10.5 Then
                Answer = FuelUsedOneMissile(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                Percent = (FuelIndex - 10.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(21) - ((FuelUsedOneMissile(21) - FuelUsedOneMissile(22)) * Percent))
            ElseIf FuelIndex = 11 Then
                Answer = FuelUsedOneMissile(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                Percent = (FuelIndex - 11) / 0.5
                Answer = CInt(FuelUsedOneMissile(22) - ((FuelUsedOneMissile(22) - FuelUsedOneMissile(23)) * Percent))
            ElseIf FuelIndex = 11.5 Then
                Answer = FuelUsedOneMissile(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                Percent = (FuelIndex - 11.5) / 0.5
                Answer = CInt(FuelUsedOneMissile(23) - ((FuelUsedOneMissile(23) - FuelUsedOneMissile(24)) * Percent))
            ElseIf FuelIndex = 12 Then
                ' This is the last branch of the whole lookup, and FuelIndex 12 at DragIndex 400
                ' returns 1725 here. A DragIndex above 400 matches no branch of the outer chain.
                ' Answer then reaches the temperature step still at 0, and scaling 0 by any
                ' percentage keeps it 0.
                Answer = FuelUsedOneMissile(24)
            End If

        End If

        ' The chart answer is scaled by a fixed percentage for each unit of ISA_Dev, and the two
        ' sides are not symmetric. Colder than standard takes off 0.5 percent per unit, and hotter
        ' than standard adds 2.42 percent per unit. Example: a chart answer of 1000 becomes 1000 +
        ' 10 * (0.5 * -10) = 950 at ISA_Dev -10, and 1000 + 10 * (2.42 * 10) = 1242 at ISA_Dev
        ' +10. Answer / 100 is floating division in Visual Basic, so no fraction is lost before
        ' the multiply. CInt then rounds the result a second time, after the rounding already done
        ' in the chart lookup. An ISA_Dev of 0 matches neither test and leaves the chart answer
        ' unchanged. On the cold side the multiplier is 1 + 0.005 * ISA_Dev, so the answer reaches
        ' 0 at ISA_Dev -200 and turns negative below that. On the hot side CInt raises
        ' OverflowException only when the product leaves the Integer range. With the largest table
        ' value of 1935 that needs an ISA_Dev in the tens of millions.
        If ISA_Dev < 0 Then
            'Correct for temperature lower than standard day
            Answer = CInt(Answer + (Answer / 100) * (0.5 * ISA_Dev))

        ElseIf ISA_Dev > 0 Then
            'Correct for temperature hotter than standard day
            Answer = CInt(Answer + (Answer / 100) * (2.42 * ISA_Dev))

        End If

        ' The returned value is rounded twice, once after the chart lookup and once after the
        ' temperature correction. It is 0 whenever the inputs fell outside the charted ranges.
        Return Answer

    End Function

#End Region

End Class
