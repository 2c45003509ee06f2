Partial Public Class clsGE100

    ''' <summary>
    ''' Returns the chart fuel index for a gross weight in pounds and a cruise altitude in feet,
    ''' found by linear interpolation in a 15 by 11 table. The weight is first rounded to whole
    ''' thousands with CInt, which rounds halves to even. The rounded weight must then be between 20
    ''' and 48, and the altitude between 0 and 50,000, or the result stays 0. For example, 34,000 lb
    ''' at 5,000 ft returns IndexMin(7) = 1.0.
    ''' </summary>
    Function MilFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double

        ' Fraction of the way through the current 5,000 ft altitude band, strictly between 0 and
        ' 1. Only the band branches set it. The branches for an exact multiple of 5,000 ft leave
        ' it unset and use z for the weight step instead.
        Dim x As Double
        ' Each array is one altitude row of the chart, and its index is the weight column. All
        ' eleven rows must keep the same length and column order, because every branch reads the
        ' same index from two rows.
        Dim BaseLine() As Double
        ' Declared with no bounds, IndexMin and the rows after it are Nothing until their ReDim
        ' statements run. Any read or write of a slot placed above those ReDim lines would raise a
        ' NullReferenceException at run time, so the ReDim block has to stay ahead of the value
        ' assignments.
        Dim IndexMin() As Double
        ' Index5 feeds three results for each weight: the top of the 5,000 to 10,000 ft band, the
        ' exact 10,000 ft branch, and the bottom of the 10,000 to 15,000 ft band. Changing one of
        ' its slots moves all three together, which keeps the result continuous through 10,000 ft.
        Dim Index5() As Double
        ' Index10 plays the same three roles one step higher. It is the top of the 10,000 to
        ' 15,000 ft band, the value at exactly 15,000 ft, and the bottom of the 15,000 to 20,000
        ' ft band.
        Dim Index10() As Double
        ' Index15 is the top edge from 15,000 to 20,000 ft, the value at exactly 20,000 ft, and
        ' the bottom edge from 20,000 to 25,000 ft. A slot edited here changes all three of those
        ' results for its weight.
        Dim Index15() As Double
        ' Index20 closes the 20,000 to 25,000 ft band, is returned on its own at exactly 25,000
        ' ft, and opens the 25,000 to 30,000 ft band.
        Dim Index20() As Double
        ' Index25 is read as the top edge from 25,000 to 30,000 ft, on its own at exactly 30,000
        ' ft, and as the bottom edge from 30,000 to 35,000 ft.
        Dim Index25() As Double
        ' Index30 is the top edge from 30,000 to 35,000 ft, the exact 35,000 ft value and the
        ' bottom edge from 35,000 to 40,000 ft. Its heavy end climbs much faster than the rows
        ' below it.
        Dim Index30() As Double
        ' Index35 and the two rows after it level off at the heavy end, so at high altitude the
        ' result stops growing with weight once a row reaches its flat run of equal values.
        Dim Index35() As Double
        ' Index40 is read at exactly 45,000 ft and as the edge on either side of it. From slot 10
        ' on it sits below Index35, so at those weights results fall between 40,000 and 45,000 ft.
        Dim Index40() As Double
        ' Index45 is never used as a lower edge. It is only the top of the 45,000 to 50,000 ft
        ' band and the exact 50,000 ft value, because no altitude test reaches past 50,000 ft.
        Dim Index45() As Double
        ' Starting value and the fallback result. Any altitude branch whose weight test matches
        ' nothing leaves it at 0. So an out-of-range weight returns 0 even when the altitude is
        ' valid.
        Dim FuelIndex As Double = 0
        ' ReDim (14) gives 15 slots, 0 to 14, one per 2,000 lb from 20,000 to 48,000. The index
        ' for an even rounded weight w is (w - 20) / 2, so 34 maps to slot 7 and 48 to slot 14.
        ReDim BaseLine(14)
        ' ReDim on an unsized local allocates a new array whose fifteen Double slots all start at
        ' 0.0. Because the rows are locals, they are built afresh on every call, and nothing from
        ' one call's table reaches the next call.
        ReDim IndexMin(14)
        ReDim Index5(14)
        ReDim Index10(14)
        ReDim Index15(14)
        ' Index20 gets the same 0 to 14 bounds as the other rows. Every branch reads slot k of
        ' both its lower and upper row, so a shorter row would only raise IndexOutOfRangeException
        ' once a heavy enough weight reached the missing slot.
        ReDim Index20(14)
        ReDim Index25(14)
        ReDim Index30(14)
        ReDim Index35(14)
        ReDim Index40(14)
        ' After this ReDim all eleven rows exist at length 15. The assignments below write all
        ' fifteen slots of each row. For BaseLine they write 0, the value ReDim already left
        ' there, so its contents do not change.
        ReDim Index45(14)

        '       GROSS WEIGHT (BINGO POINT) ADJUSTMENTS
        '       *****************************
        GrossWeight = CInt(GrossWeight / 1000)

        'Fill arrays with Fuel adjustments for weight = 20,000 to 48,000 lb.
        BaseLine(0) = 0
        ' All-zero row used as the lower edge of the 0 to 5,000 ft band. Because every slot is 0,
        ' the band result there is just IndexMin scaled by x. It also agrees with the 0 returned
        ' when CruiseAlt is exactly 0.
        BaseLine(1) = 0
        ' Slot 2 is 24,000 lb. Since the exact-0 altitude branch never reads BaseLine, a nonzero
        ' value here would change results only inside the first band, above 0 and below 5,000 ft,
        ' at rounded weights 23, 24 and 25.
        BaseLine(2) = 0
        BaseLine(3) = 0
        BaseLine(4) = 0
        BaseLine(5) = 0
        ' Slot 6 is 32,000 lb. The first band's 32,000 lb branch multiplies IndexMin(6) = 0.95 by
        ' x, so 2,000 ft (x = 0.4) gives 0 + (0.95 - 0) * 0.4 = 0.38.
        BaseLine(6) = 0
        BaseLine(7) = 0
        ' Slot 8 is 36,000 lb. With IndexMin(8) = 1.08 as the upper edge, the first band at 36,000
        ' lb and 4,000 ft (x = 0.8) gives 0 + (1.08 - 0) * 0.8 = 0.864.
        BaseLine(8) = 0
        BaseLine(9) = 0
        BaseLine(10) = 0
        BaseLine(11) = 0
        BaseLine(12) = 0
        BaseLine(13) = 0
        ' Slot 14, 48,000 lb, is the last slot any branch reads. Paired with IndexMin(14) = 1.45,
        ' the first band at a rounded weight of 48 rises in a straight line from just above 0 near
        ' the ground toward 1.45 at 5,000 ft.
        BaseLine(14) = 0

        ' Row used at exactly 5,000 ft. It is the upper edge of the 0 to 5,000 band and the lower
        ' edge of the 5,000 to 10,000 band. Each row's name is one step below the altitude where
        ' it is read on its own, and that offset runs through every later row.
        IndexMin(0) = 0.6
        ' Slot 1, 22,000 lb. Neighbouring slots in this row differ by 0.05, 0.07, 0.08 or 0.10, so
        ' the values do not follow one straight line in weight even though the columns are a
        ' constant 2,000 lb apart. Each result blends only two adjacent columns, so every uneven
        ' step is kept as it stands.
        IndexMin(1) = 0.65
        IndexMin(2) = 0.7
        IndexMin(3) = 0.75
        IndexMin(4) = 0.8
        ' Slot 5, 30,000 lb. The step into this slot from slot 4 is 0.08, larger than the 0.05
        ' steps that come before it.
        IndexMin(5) = 0.88
        IndexMin(6) = 0.95
        ' Slot 7, 34,000 lb, holds 1.0. Exactly 5,000 ft returns it for any raw weight from 33,500
        ' to 34,500, because CInt sends both 33.5 and 34.5 to the even 34.
        IndexMin(7) = 1.0
        IndexMin(8) = 1.08
        IndexMin(9) = 1.15
        IndexMin(10) = 1.2
        IndexMin(11) = 1.25
        ' Slot 12, 44,000 lb. The 0.10 rise from slot 11 is the largest step in this row. So a
        ' rounded weight of 43 at exactly 5,000 ft sits halfway at 1.30, farther above its lower
        ' column than any other odd weight in this row.
        IndexMin(12) = 1.35
        IndexMin(13) = 1.4
        ' Slot 14, 48,000 lb. A raw weight from 47,500 to 48,500 rounds to 48 and reads this slot
        ' on its own at 5,000 ft, because 47.5 and 48.5 both round to the even 48.
        IndexMin(14) = 1.45

        ' Row read at exactly 10,000 ft. It is the upper edge of the 5,000 to 10,000 band and the
        ' lower edge of the 10,000 to 15,000 band.
        Index5(0) = 1.18
        ' Slot 1, 22,000 lb. From slot 0 to slot 1 this row rises by 0.12, more than twice the
        ' 0.05 rise in IndexMin over the same columns. The weight effect therefore grows with
        ' altitude.
        Index5(1) = 1.3
        Index5(2) = 1.4
        Index5(3) = 1.5
        ' Slot 4, 28,000 lb. At exactly 10,000 ft, raw weights 27,500 through 28,500 round to 28
        ' and return this 1.65 unchanged.
        Index5(4) = 1.65
        Index5(5) = 1.78
        Index5(6) = 1.9
        ' Slot 7, 34,000 lb. At 34,000 lb and 8,000 ft (x = 0.6) the second band gives 1.0 + (2.02
        ' - 1.0) * 0.6 = 1.612.
        Index5(7) = 2.02
        Index5(8) = 2.15
        Index5(9) = 2.3
        ' Slot 10, 40,000 lb. At 9,000 ft (x = 0.8) the 40,000 lb branch of the second band gives
        ' 1.2 + (2.41 - 1.2) * 0.8 = 2.168.
        Index5(10) = 2.41
        Index5(11) = 2.55
        Index5(12) = 2.7
        Index5(13) = 2.85
        ' Slot 14, 48,000 lb. Between 5,000 and 10,000 ft this column more than doubles, from 1.45
        ' to 3.0. That rise of 1.55 is the widest gap between IndexMin and Index5 in any slot.
        Index5(14) = 3.0

        ' Row read at exactly 15,000 ft. It bounds the 10,000 to 15,000 band from above and the
        ' 15,000 to 20,000 band from below.
        Index10(0) = 1.75
        Index10(1) = 1.92
        Index10(2) = 2.1
        Index10(3) = 2.3
        ' Slot 4, 28,000 lb. At 28,000 lb and 12,000 ft (x = 0.4) the third band gives 1.65 + (2.5
        ' - 1.65) * 0.4 = 1.99.
        Index10(4) = 2.5
        Index10(5) = 2.65
        Index10(6) = 2.85
        Index10(7) = 3.05
        Index10(8) = 3.22
        ' Slot 9, 38,000 lb. In the fourth band at 17,500 ft (x = 0.5) the 38,000 lb branch gives
        ' 3.45 + (4.25 - 3.45) * 0.5 = 3.85.
        Index10(9) = 3.45
        Index10(10) = 3.65
        Index10(11) = 3.85
        Index10(12) = 4.1
        Index10(13) = 4.3
        ' Slot 14, 48,000 lb. At this weight the 10,000 to 15,000 ft band rises by 1.5 and the
        ' band below it by 1.55, so the slope per foot is nearly the same on both sides of 10,000
        ' ft.
        Index10(14) = 4.5

        ' Row read at exactly 20,000 ft. It bounds the 15,000 to 20,000 band from above and the
        ' 20,000 to 25,000 band from below.
        Index15(0) = 2.15
        ' Slot 1, 22,000 lb. At exactly 20,000 ft a rounded weight of 21 gives 2.15 - (2.15 -
        ' 2.38) * 0.5 = 2.265.
        Index15(1) = 2.38
        Index15(2) = 2.6
        Index15(3) = 2.8
        Index15(4) = 3.05
        Index15(5) = 3.28
        Index15(6) = 3.5
        ' Slot 7, 34,000 lb. At 34,000 lb and 19,000 ft (x = 0.8) the fourth band gives 3.05 +
        ' (3.75 - 3.05) * 0.8 = 3.61.
        Index15(7) = 3.75
        Index15(8) = 4.0
        Index15(9) = 4.25
        Index15(10) = 4.5
        Index15(11) = 4.75
        Index15(12) = 5.1
        Index15(13) = 5.35
        ' Slot 14, 48,000 lb. At 21,000 ft (x = 0.2) the fifth band at this weight gives 5.62 +
        ' (6.9 - 5.62) * 0.2 = 5.876.
        Index15(14) = 5.62

        ' Row read at exactly 25,000 ft. It bounds the 20,000 to 25,000 band from above and the
        ' 25,000 to 30,000 band from below.
        Index20(0) = 2.55
        Index20(1) = 2.8
        Index20(2) = 3.1
        Index20(3) = 3.35
        Index20(4) = 3.62
        ' Slot 5, 30,000 lb. At 30,000 lb and 27,500 ft (x = 0.5) the sixth band gives 3.9 + (4.6
        ' - 3.9) * 0.5 = 4.25.
        Index20(5) = 3.9
        Index20(6) = 4.2
        Index20(7) = 4.5
        Index20(8) = 4.8
        Index20(9) = 5.1
        Index20(10) = 5.45
        Index20(11) = 5.8
        Index20(12) = 6.15
        Index20(13) = 6.5
        ' Slot 14, 48,000 lb. At 28,000 ft (x = 0.6) the sixth band at this weight gives 6.9 +
        ' (8.55 - 6.9) * 0.6 = 7.89.
        Index20(14) = 6.9

        ' Row read at exactly 30,000 ft. It bounds the 25,000 to 30,000 band from above and the
        ' 30,000 to 35,000 band from below.
        Index25(0) = 2.9
        Index25(1) = 3.28
        Index25(2) = 3.6
        Index25(3) = 3.9
        Index25(4) = 4.25
        ' Slot 5, 30,000 lb. At 32,500 ft (x = 0.5) the seventh band at 30,000 lb gives 4.6 +
        ' (5.38 - 4.6) * 0.5 = 4.99.
        Index25(5) = 4.6
        Index25(6) = 4.95
        Index25(7) = 5.3
        Index25(8) = 5.7
        Index25(9) = 6.1
        Index25(10) = 6.52
        ' Slot 11, 42,000 lb. At 31,000 ft (x = 0.2) the seventh band at this weight gives 7.0 +
        ' (8.95 - 7.0) * 0.2 = 7.39.
        Index25(11) = 7.0
        Index25(12) = 7.45
        Index25(13) = 8.0
        ' Slot 14, 48,000 lb. At exactly 30,000 ft a rounded weight of 47 gives 8.0 - (8.0 - 8.55)
        ' * 0.5 = 8.275.
        Index25(14) = 8.55

        ' Row read at exactly 35,000 ft. It bounds the 30,000 to 35,000 band from above and the
        ' 35,000 to 40,000 band from below. Its last slot, 48,000 lb, is 13.0.
        Index30(0) = 3.4
        ' Slot 1, 22,000 lb. At exactly 35,000 ft a rounded weight of 23 gives 3.75 - (3.75 -
        ' 4.15) * 0.5 = 3.95.
        Index30(1) = 3.75
        Index30(2) = 4.15
        Index30(3) = 4.5
        Index30(4) = 4.95
        Index30(5) = 5.38
        Index30(6) = 5.82
        Index30(7) = 6.3
        Index30(8) = 6.83
        Index30(9) = 7.4
        Index30(10) = 8.1
        Index30(11) = 8.95
        Index30(12) = 9.9
        ' Slot 13, 46,000 lb. Steps in this row grow toward the heavy end: 0.95 from slot 11 to
        ' 12, 1.5 from 12 to 13, and 1.6 from 13 to 14.
        Index30(13) = 11.4
        Index30(14) = 13.0

        ' Row read at exactly 40,000 ft. From slot 10 (40,000 lb) on, every value is 13.0, so any
        ' interpolation inside that run returns exactly 13.0.
        Index35(0) = 3.95
        Index35(1) = 4.38
        Index35(2) = 4.82
        Index35(3) = 5.35
        Index35(4) = 5.9
        ' Slot 5, 30,000 lb. At 37,500 ft (x = 0.5) the eighth band at 30,000 lb gives 5.38 + (6.5
        ' - 5.38) * 0.5 = 5.94.
        Index35(5) = 6.5
        Index35(6) = 7.3
        Index35(7) = 8.3
        Index35(8) = 9.65
        ' Slot 9, 38,000 lb. This row jumps by 1.65 into this slot and by 1.7 into slot 10, its
        ' largest steps. Before that the steps run from 0.43 up to 1.35.
        Index35(9) = 11.3
        ' Slot 10 starts the run of 13.0. In the eighth band at 40,000 lb and 37,500 ft the result
        ' is 8.1 + (13.0 - 8.1) * 0.5 = 10.55.
        Index35(10) = 13.0
        Index35(11) = 13.0
        Index35(12) = 13.0
        Index35(13) = 13.0
        Index35(14) = 13.0

        ' Row read at exactly 45,000 ft. From slot 6 (32,000 lb) on, every value is 11.6, so the
        ' weight step adds nothing there.
        Index40(0) = 4.58
        Index40(1) = 5.15
        Index40(2) = 5.85
        Index40(3) = 6.8
        Index40(4) = 8.0
        ' Slot 5, 30,000 lb. Steps in this row grow to 1.7 into slot 5 and 1.9 into slot 6, after
        ' which the row stays flat.
        Index40(5) = 9.7
        ' Slot 6 starts the run of 11.6. Index35 holds 13.0 from slot 10 on, so in the ninth band
        ' at rounded weights 40 through 48 the result falls as altitude rises, from 13.0 toward
        ' 11.6.
        Index40(6) = 11.6
        Index40(7) = 11.6
        Index40(8) = 11.6
        Index40(9) = 11.6
        Index40(10) = 11.6
        Index40(11) = 11.6
        Index40(12) = 11.6
        Index40(13) = 11.6
        ' Slot 14, 48,000 lb. At 48,000 lb and 42,500 ft (x = 0.5) the ninth band gives 13.0 +
        ' (11.6 - 13.0) * 0.5 = 12.3.
        Index40(14) = 11.6

        ' Row read at exactly 50,000 ft and the top edge of the last band. From slot 3 (26,000 lb)
        ' on, every value is 11.4. There is no row above it, so altitudes over 50,000 ft fall
        ' through to 0.
        Index45(0) = 5.62
        Index45(1) = 6.84
        ' Slot 2, 24,000 lb. At 47,500 ft (x = 0.5) the last band at 24,000 lb gives 5.85 + (9.0 -
        ' 5.85) * 0.5 = 7.425.
        Index45(2) = 9.0
        ' Slot 3 starts the run of 11.4. Index40 holds 11.6 from slot 6 on, so the last band at
        ' rounded weights 32 through 48 falls slightly with altitude, from 11.6 toward 11.4.
        Index45(3) = 11.4
        Index45(4) = 11.4
        Index45(5) = 11.4
        Index45(6) = 11.4
        Index45(7) = 11.4
        Index45(8) = 11.4
        Index45(9) = 11.4
        Index45(10) = 11.4
        Index45(11) = 11.4
        Index45(12) = 11.4
        Index45(13) = 11.4
        Index45(14) = 11.4

        '    *************************************



        ''Baseline adjustments zero except for operations in Iraq, see Sect.6-17.
        If CruiseAlt = 0 Then
            ' An altitude of exactly 0 returns 0 for every weight, even weights outside 20 to 48,
            ' because the weight is never checked here. This matches the BaseLine row, which is
            ' all zero.
            FuelIndex = 0
            'Altitude 0 to 5,000
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' First band, above 0 and below 5,000 ft. Integer / Integer in Visual Basic gives a
            ' Double, so x keeps its fraction. For example, 2,500 ft gives x = 0.5. A negative
            ' altitude fails the > 0 test and falls through to the final Else, giving 0.
            x = (CruiseAlt - 0) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' After rounding, 20 covers raw weights from 19,500 through 20,500, because CInt
                ' sends both 19.5 and 20.5 to the even 20. At 2,500 ft this gives 0 + (0.6 - 0) *
                ' 0.5 = 0.3.
                FuelIndex = BaseLine(0) + ((IndexMin(0) - BaseLine(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The branches between two even weights can only ever receive the odd value 21,
                ' because GrossWeight is a whole number after CInt. Raw weights 20,501 through
                ' 21,499 land here. Interpolate gets the lower weight 20, the step 2, and the four
                ' corner values: lower-altitude then upper-altitude at weight 20, then the same
                ' pair at weight 22, plus x.
                FuelIndex = Interpolate(20, 2, GrossWeight, BaseLine(0), IndexMin(0), BaseLine(1), IndexMin(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                ' Even weights read a single column, so only the altitude fraction applies. 22
                ' covers raw weights 21,500 through 22,500.
                FuelIndex = BaseLine(1) + ((IndexMin(1) - BaseLine(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Raw weights 22,501 to 23,499 round to 23 and arrive here. The tests in this
                ' ElseIf chain never overlap, so reordering them would not change which body runs.
                ' Visual Basic's And evaluates both comparisons, which has no side effect for
                ' plain Integer tests.
                FuelIndex = Interpolate(22, 2, GrossWeight, BaseLine(1), IndexMin(1), BaseLine(2), IndexMin(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                ' At 24,000 lb and 2,500 ft this gives 0 + (0.7 - 0) * 0.5 = 0.35. At 4,999 ft,
                ' the highest whole altitude below 5,000, x = 0.9998 gives 0.69986, just under the
                ' 0.7 returned at exactly 5,000 ft.
                FuelIndex = BaseLine(2) + ((IndexMin(2) - BaseLine(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, BaseLine(2), IndexMin(2), BaseLine(3), IndexMin(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 1,000 ft (x = 0.2): 0 + (0.75 - 0) * 0.2 = 0.15.
                FuelIndex = BaseLine(3) + ((IndexMin(3) - BaseLine(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ' Rounded weight 27 covers raw weights 26,501 through 27,499, since 26.5 rounds
                ' down to the even 26 and 27.5 rounds up to the even 28.
                FuelIndex = Interpolate(26, 2, GrossWeight, BaseLine(3), IndexMin(3), BaseLine(4), IndexMin(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                ' At 28,000 lb and 3,000 ft (x = 0.6): 0 + (0.8 - 0) * 0.6 = 0.48.
                FuelIndex = BaseLine(4) + ((IndexMin(4) - BaseLine(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ' Raw 28,500 rounds down to 28 and raw 29,500 rounds up to 30, both to the even
                ' neighbour, so this branch sees raw weights 28,501 through 29,499.
                FuelIndex = Interpolate(28, 2, GrossWeight, BaseLine(4), IndexMin(4), BaseLine(5), IndexMin(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                FuelIndex = BaseLine(5) + ((IndexMin(5) - BaseLine(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, BaseLine(5), IndexMin(5), BaseLine(6), IndexMin(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = BaseLine(6) + ((IndexMin(6) - BaseLine(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' Rounded weight 33 lands here, so Interpolate gets base 32 and the slot 6 and 7
                ' values of both rows: 0 and 0.95 at 32,000 lb, then 0 and 1.0 at 34,000 lb.
                FuelIndex = Interpolate(32, 2, GrossWeight, BaseLine(6), IndexMin(6), BaseLine(7), IndexMin(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = BaseLine(7) + ((IndexMin(7) - BaseLine(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ' Only 35 reaches here. Interpolate receives 0 and 1.0 at 34,000 lb, then 0 and
                ' 1.08 at 36,000 lb, together with the first band's x.
                FuelIndex = Interpolate(34, 2, GrossWeight, BaseLine(7), IndexMin(7), BaseLine(8), IndexMin(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                ' At 36,000 lb and 1,000 ft, x = 0.2, which gives 0 + 1.08 * 0.2 = 0.216.
                FuelIndex = BaseLine(8) + ((IndexMin(8) - BaseLine(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, BaseLine(8), IndexMin(8), BaseLine(9), IndexMin(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = BaseLine(9) + ((IndexMin(9) - BaseLine(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                ' For 39 the corner values passed are 0 and 1.15 at 38,000 lb, then 0 and 1.2 at
                ' 40,000 lb, with x from the first band.
                FuelIndex = Interpolate(38, 2, GrossWeight, BaseLine(9), IndexMin(9), BaseLine(10), IndexMin(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                FuelIndex = BaseLine(10) + ((IndexMin(10) - BaseLine(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, BaseLine(10), IndexMin(10), BaseLine(11), IndexMin(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = BaseLine(11) + ((IndexMin(11) - BaseLine(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                ' For 43 the corners are 0 and 1.25 at 42,000 lb, then 0 and 1.35 at 44,000 lb.
                FuelIndex = Interpolate(42, 2, GrossWeight, BaseLine(11), IndexMin(11), BaseLine(12), IndexMin(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = BaseLine(12) + ((IndexMin(12) - BaseLine(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ' Only 45 arrives here. Its corners are the BaseLine and IndexMin values at slots
                ' 12 and 13, that is 0, 1.35, 0 and 1.4.
                FuelIndex = Interpolate(44, 2, GrossWeight, BaseLine(12), IndexMin(12), BaseLine(13), IndexMin(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = BaseLine(13) + ((IndexMin(13) - BaseLine(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' The corner order must match the other band branches: the two values at 46 first,
                ' then the two at 48. Swapping the pairs would mirror the weight step.
                FuelIndex = Interpolate(46, 2, GrossWeight, BaseLine(13), IndexMin(13), BaseLine(14), IndexMin(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' 48 is the heaviest column. A raw 48,500 rounds to 48 and is still accepted here.
                ' A raw 48,501 rounds to 49, matches no branch, and leaves the result at 0. At
                ' 1,000 ft this branch gives 1.45 * 0.2 = 0.29.
                FuelIndex = BaseLine(14) + ((IndexMin(14) - BaseLine(14)) * x)
            End If
            'Altitude = 5000
        ElseIf CruiseAlt = 5000 Then
            ' Exactly 5,000 ft. The bands on both sides use strict < and >, so without this
            ' equality branch 5,000 would reach the final Else and return 0 instead of the
            ' IndexMin value.
            If GrossWeight = 20 Then
                ' The band variable x is not assigned on this path. As a local Double it holds
                ' 0.0, and no exact-altitude branch reads it.
                FuelIndex = IndexMin(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Declaring z inside each ElseIf body is legal because each body is its own block
                ' scope. The z in one branch is not visible in another.
                Dim z As Double
                ' Only 21 reaches this branch, so z is always (21 - 20) / 2 = 0.5, which is the
                ' midpoint of the two columns.
                z = (GrossWeight - 20) / 2
                ' A - (A - B) * z is the same straight line as A + (B - A) * z. Here it gives 0.6
                ' - (0.6 - 0.65) * 0.5 = 0.625.
                FuelIndex = IndexMin(0) - ((IndexMin(0) - IndexMin(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = IndexMin(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                ' z = (23 - 22) / 2 = 0.5. The / operator returns a Double even for two Integer
                ' operands, so the half survives. Integer division with \ would give 0 and return
                ' the slot 1 value unchanged.
                z = (GrossWeight - 22) / 2
                ' For 23 this is 0.65 - (0.65 - 0.7) * 0.5 = 0.675. The result is a Double, so
                ' decimal answers such as this one can differ from the printed value in the last
                ' binary digits.
                FuelIndex = IndexMin(1) - ((IndexMin(1) - IndexMin(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = IndexMin(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = IndexMin(2) - ((IndexMin(2) - IndexMin(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = IndexMin(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = IndexMin(3) - ((IndexMin(3) - IndexMin(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = IndexMin(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                ' For 29: 0.8 - (0.8 - 0.88) * 0.5 = 0.84, halfway between the 28,000 and 30,000
                ' lb columns.
                FuelIndex = IndexMin(4) - ((IndexMin(4) - IndexMin(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = IndexMin(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = IndexMin(5) - ((IndexMin(5) - IndexMin(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = IndexMin(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                ' For 33: 0.95 - (0.95 - 1.0) * 0.5 = 0.975.
                FuelIndex = IndexMin(6) - ((IndexMin(6) - IndexMin(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = IndexMin(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = IndexMin(7) - ((IndexMin(7) - IndexMin(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = IndexMin(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                ' For 37: 1.08 - (1.08 - 1.15) * 0.5 = 1.115.
                FuelIndex = IndexMin(8) - ((IndexMin(8) - IndexMin(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = IndexMin(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                FuelIndex = IndexMin(9) - ((IndexMin(9) - IndexMin(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = IndexMin(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                ' For 41: 1.2 - (1.2 - 1.25) * 0.5 = 1.225.
                FuelIndex = IndexMin(10) - ((IndexMin(10) - IndexMin(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = IndexMin(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = IndexMin(11) - ((IndexMin(11) - IndexMin(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = IndexMin(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                ' For 45: 1.35 - (1.35 - 1.4) * 0.5 = 1.375.
                FuelIndex = IndexMin(12) - ((IndexMin(12) - IndexMin(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = IndexMin(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                ' For 47: 1.4 - (1.4 - 1.45) * 0.5 = 1.425, the last interpolated value in the
                ' exact 5,000 ft branch.
                FuelIndex = IndexMin(13) - ((IndexMin(13) - IndexMin(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Top weight column at 5,000 ft gives 1.45. A rounded weight of 49 or more matches
                ' none of these tests and returns 0.
                FuelIndex = IndexMin(14)
            End If
            'Altitude = 5,000 to 10,000 
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' Second band, above 5,000 and below 10,000 ft. The offset of 5,000 resets x to 0 at
            ' the band's bottom, so 7,500 ft gives x = 0.5.
            x = (CruiseAlt - 5000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' The lower edge is IndexMin and the upper edge is Index5, the same rows that the
                ' exact 5,000 and 10,000 ft branches return, so the result is continuous across
                ' each band boundary.
                FuelIndex = IndexMin(0) + ((Index5(0) - IndexMin(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Same corner order as the first band, with IndexMin as the lower altitude row and
                ' Index5 as the upper. Only weight 21 arrives here.
                FuelIndex = Interpolate(20, 2, GrossWeight, IndexMin(0), Index5(0), IndexMin(1), Index5(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                ' At 22,000 lb and 7,500 ft: 0.65 + (1.3 - 0.65) * 0.5 = 0.975.
                FuelIndex = IndexMin(1) + ((Index5(1) - IndexMin(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, IndexMin(1), Index5(1), IndexMin(2), Index5(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = IndexMin(2) + ((Index5(2) - IndexMin(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, IndexMin(2), Index5(2), IndexMin(3), Index5(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = IndexMin(3) + ((Index5(3) - IndexMin(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                ' Only 27 reaches this branch. Interpolate receives 0.75 and 1.5 at 26,000 lb,
                ' then 0.8 and 1.65 at 28,000 lb.
                FuelIndex = Interpolate(26, 2, GrossWeight, IndexMin(3), Index5(3), IndexMin(4), Index5(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = IndexMin(4) + ((Index5(4) - IndexMin(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, IndexMin(4), Index5(4), IndexMin(5), Index5(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 7,500 ft: 0.88 + (1.78 - 0.88) * 0.5 = 1.33.
                FuelIndex = IndexMin(5) + ((Index5(5) - IndexMin(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, IndexMin(5), Index5(5), IndexMin(6), Index5(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = IndexMin(6) + ((Index5(6) - IndexMin(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, IndexMin(6), Index5(6), IndexMin(7), Index5(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                ' At 36,000 lb and 6,000 ft (x = 0.2): 1.08 + (2.15 - 1.08) * 0.2 = 1.294.
                FuelIndex = IndexMin(7) + ((Index5(7) - IndexMin(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, IndexMin(7), Index5(7), IndexMin(8), Index5(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = IndexMin(8) + ((Index5(8) - IndexMin(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, IndexMin(8), Index5(8), IndexMin(9), Index5(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = IndexMin(9) + ((Index5(9) - IndexMin(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, IndexMin(9), Index5(9), IndexMin(10), Index5(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                ' At 40,000 lb and 5,001 ft, x = 0.0002, and the result is 1.2 + (2.41 - 1.2) *
                ' 0.0002 = 1.200242, just above the 1.2 returned at exactly 5,000 ft.
                FuelIndex = IndexMin(10) + ((Index5(10) - IndexMin(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, IndexMin(10), Index5(10), IndexMin(11), Index5(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = IndexMin(11) + ((Index5(11) - IndexMin(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, IndexMin(11), Index5(11), IndexMin(12), Index5(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = IndexMin(12) + ((Index5(12) - IndexMin(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, IndexMin(12), Index5(12), IndexMin(13), Index5(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = IndexMin(13) + ((Index5(13) - IndexMin(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' For 47 the corners are 1.4 and 2.85 at 46,000 lb, then 1.45 and 3.0 at 48,000
                ' lb.
                FuelIndex = Interpolate(46, 2, GrossWeight, IndexMin(13), Index5(13), IndexMin(14), Index5(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb the band runs from 1.45 up to 3.0.
                FuelIndex = IndexMin(14) + ((Index5(14) - IndexMin(14)) * x)
            End If
            'Altitude = 10000
        ElseIf CruiseAlt = 10000 Then
            ' Exactly 10,000 ft reads the Index5 row directly. It needs its own branch for the
            ' same reason as 5,000 ft: the bands around it exclude their end points.
            If GrossWeight = 20 Then
                ' Returns 1.18 for raw weights 19,500 to 20,500. At 9,999 ft the second band gives
                ' 0.6 + 0.58 * 0.9998 = 1.179884, and at 10,001 ft the third gives about 1.180114,
                ' so the three results nearly meet.
                FuelIndex = Index5(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index5(0) - ((Index5(0) - Index5(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index5(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                ' For 23, z = 0.5 and the result is 1.3 - (1.3 - 1.4) * 0.5 = 1.35.
                z = (GrossWeight - 22) / 2
                FuelIndex = Index5(1) - ((Index5(1) - Index5(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index5(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                ' At 25,000 lb, which rounds from 24,501 to 25,499 raw: 1.4 - (1.4 - 1.5) * 0.5 =
                ' 1.45.
                FuelIndex = Index5(2) - ((Index5(2) - Index5(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index5(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index5(3) - ((Index5(3) - Index5(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index5(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                FuelIndex = Index5(4) - ((Index5(4) - Index5(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index5(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                ' For 31: 1.78 - (1.78 - 1.9) * 0.5 = 1.84.
                FuelIndex = Index5(5) - ((Index5(5) - Index5(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index5(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index5(6) - ((Index5(6) - Index5(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index5(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index5(7) - ((Index5(7) - Index5(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index5(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index5(8) - ((Index5(8) - Index5(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index5(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                ' For 39: 2.3 - (2.3 - 2.41) * 0.5 = 2.355.
                FuelIndex = Index5(9) - ((Index5(9) - Index5(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index5(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index5(10) - ((Index5(10) - Index5(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index5(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index5(11) - ((Index5(11) - Index5(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index5(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index5(12) - ((Index5(12) - Index5(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index5(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                ' For 47: 2.85 - (2.85 - 3.0) * 0.5 = 2.925.
                FuelIndex = Index5(13) - ((Index5(13) - Index5(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Top weight column at 10,000 ft gives 3.0.
                FuelIndex = Index5(14)
            End If
            'Altitude = 10,000 to 15,000
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' Third band, above 10,000 and below 15,000 ft. For example, 12,000 ft gives x =
            ' (12000 - 10000) / 5000 = 0.4.
            x = (CruiseAlt - 10000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' Lower row Index5 and upper row Index10. At 20,000 lb and 12,000 ft: 1.18 + (1.75
                ' - 1.18) * 0.4 = 1.408.
                FuelIndex = Index5(0) + ((Index10(0) - Index5(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 arrives. The corners are 1.18 and 1.75 at 20,000 lb, then 1.3 and 1.92
                ' at 22,000 lb, with x measured from the 10,000 ft base.
                FuelIndex = Interpolate(20, 2, GrossWeight, Index5(0), Index10(0), Index5(1), Index10(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index5(1) + ((Index10(1) - Index5(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index5(1), Index10(1), Index5(2), Index10(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index5(2) + ((Index10(2) - Index5(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index5(2), Index10(2), Index5(3), Index10(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 12,000 ft: 1.5 + (2.3 - 1.5) * 0.4 = 1.82.
                FuelIndex = Index5(3) + ((Index10(3) - Index5(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index5(3), Index10(3), Index5(4), Index10(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index5(4) + ((Index10(4) - Index5(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index5(4), Index10(4), Index5(5), Index10(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index5(5) + ((Index10(5) - Index5(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index5(5), Index10(5), Index5(6), Index10(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index5(6) + ((Index10(6) - Index5(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index5(6), Index10(6), Index5(7), Index10(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                ' At 34,000 lb and 14,000 ft (x = 0.8): 2.02 + (3.05 - 2.02) * 0.8 = 2.844.
                FuelIndex = Index5(7) + ((Index10(7) - Index5(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index5(7), Index10(7), Index5(8), Index10(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index5(8) + ((Index10(8) - Index5(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index5(8), Index10(8), Index5(9), Index10(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index5(9) + ((Index10(9) - Index5(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index5(9), Index10(9), Index5(10), Index10(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                ' At 40,000 lb and 12,000 ft: 2.41 + (3.65 - 2.41) * 0.4 = 2.906.
                FuelIndex = Index5(10) + ((Index10(10) - Index5(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, Index5(10), Index10(10), Index5(11), Index10(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index5(11) + ((Index10(11) - Index5(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index5(11), Index10(11), Index5(12), Index10(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index5(12) + ((Index10(12) - Index5(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index5(12), Index10(12), Index5(13), Index10(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index5(13) + ((Index10(13) - Index5(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index5(13), Index10(13), Index5(14), Index10(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb and 12,500 ft (x = 0.5): 3.0 + (4.5 - 3.0) * 0.5 = 3.75.
                FuelIndex = Index5(14) + ((Index10(14) - Index5(14)) * x)
            End If
            'Altitude = 15000
        ElseIf CruiseAlt = 15000 Then
            ' Exactly 15,000 ft reads the Index10 row.
            If GrossWeight = 20 Then
                ' Returns 1.75. The 15,000 ft value is read directly, so an edit to Index10(0)
                ' shifts this result and both neighbouring bands at 20,000 lb.
                FuelIndex = Index10(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                ' For 21: 1.75 - (1.75 - 1.92) * 0.5 = 1.835.
                FuelIndex = Index10(0) - ((Index10(0) - Index10(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index10(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                FuelIndex = Index10(1) - ((Index10(1) - Index10(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index10(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index10(2) - ((Index10(2) - Index10(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index10(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index10(3) - ((Index10(3) - Index10(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index10(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                ' For 29: 2.5 - (2.5 - 2.65) * 0.5 = 2.575.
                FuelIndex = Index10(4) - ((Index10(4) - Index10(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index10(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = Index10(5) - ((Index10(5) - Index10(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index10(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                ' At 33,000 lb: 2.85 - (2.85 - 3.05) * 0.5 = 2.95.
                FuelIndex = Index10(6) - ((Index10(6) - Index10(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index10(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index10(7) - ((Index10(7) - Index10(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index10(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index10(8) - ((Index10(8) - Index10(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index10(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                FuelIndex = Index10(9) - ((Index10(9) - Index10(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index10(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index10(10) - ((Index10(10) - Index10(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index10(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                ' For 43: 3.85 - (3.85 - 4.1) * 0.5 = 3.975.
                FuelIndex = Index10(11) - ((Index10(11) - Index10(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index10(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index10(12) - ((Index10(12) - Index10(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index10(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                ' For 47: 4.3 - (4.3 - 4.5) * 0.5 = 4.4.
                FuelIndex = Index10(13) - ((Index10(13) - Index10(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Top weight column at 15,000 ft gives 4.5.
                FuelIndex = Index10(14)
            End If
            'Altitude = 15,000 to 20,000
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' Fourth band, above 15,000 and below 20,000 ft. For example, 16,000 ft gives x = 0.2.
            x = (CruiseAlt - 15000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' Lower row Index10 and upper row Index15. The rows keep the same slot for the
                ' same weight, so no index shift is needed between them.
                FuelIndex = Index10(0) + ((Index15(0) - Index10(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 reaches here. Interpolate gets 1.75 and 2.15 at 20,000 lb, then 1.92 and
                ' 2.38 at 22,000 lb.
                FuelIndex = Interpolate(20, 2, GrossWeight, Index10(0), Index15(0), Index10(1), Index15(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index10(1) + ((Index15(1) - Index10(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index10(1), Index15(1), Index10(2), Index15(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index10(2) + ((Index15(2) - Index10(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index10(2), Index15(2), Index10(3), Index15(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index10(3) + ((Index15(3) - Index10(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index10(3), Index15(3), Index10(4), Index15(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index10(4) + ((Index15(4) - Index10(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index10(4), Index15(4), Index10(5), Index15(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 16,000 ft: 2.65 + (3.28 - 2.65) * 0.2 = 2.776.
                FuelIndex = Index10(5) + ((Index15(5) - Index10(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index10(5), Index15(5), Index10(6), Index15(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index10(6) + ((Index15(6) - Index10(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index10(6), Index15(6), Index10(7), Index15(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index10(7) + ((Index15(7) - Index10(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index10(7), Index15(7), Index10(8), Index15(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index10(8) + ((Index15(8) - Index10(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index10(8), Index15(8), Index10(9), Index15(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 19,000 ft (x = 0.8): 3.45 + (4.25 - 3.45) * 0.8 = 4.09.
                FuelIndex = Index10(9) + ((Index15(9) - Index10(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index10(9), Index15(9), Index10(10), Index15(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index10(10) + ((Index15(10) - Index10(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, Index10(10), Index15(10), Index10(11), Index15(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index10(11) + ((Index15(11) - Index10(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index10(11), Index15(11), Index10(12), Index15(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                ' At 44,000 lb and 16,000 ft: 4.1 + (5.1 - 4.1) * 0.2 = 4.3.
                FuelIndex = Index10(12) + ((Index15(12) - Index10(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index10(12), Index15(12), Index10(13), Index15(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index10(13) + ((Index15(13) - Index10(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index10(13), Index15(13), Index10(14), Index15(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb and 19,000 ft: 4.5 + (5.62 - 4.5) * 0.8 = 5.396.
                FuelIndex = Index10(14) + ((Index15(14) - Index10(14)) * x)
            End If
            'Altitude = 20000
        ElseIf CruiseAlt = 20000 Then
            ' Exactly 20,000 ft reads the Index15 row.
            If GrossWeight = 20 Then
                ' Returns 2.15. At 19,999 ft the fourth band gives 1.75 + 0.4 * 0.9998 = 2.14992,
                ' and at 20,001 ft the fifth gives 2.15 + 0.4 * 0.0002 = 2.15008, so the value
                ' runs on smoothly through this altitude.
                FuelIndex = Index15(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index15(0) - ((Index15(0) - Index15(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index15(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                ' For 23: 2.38 - (2.38 - 2.6) * 0.5 = 2.49.
                FuelIndex = Index15(1) - ((Index15(1) - Index15(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index15(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index15(2) - ((Index15(2) - Index15(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index15(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index15(3) - ((Index15(3) - Index15(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index15(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                FuelIndex = Index15(4) - ((Index15(4) - Index15(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index15(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                ' For 31: 3.28 - (3.28 - 3.5) * 0.5 = 3.39.
                FuelIndex = Index15(5) - ((Index15(5) - Index15(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index15(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index15(6) - ((Index15(6) - Index15(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index15(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index15(7) - ((Index15(7) - Index15(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index15(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index15(8) - ((Index15(8) - Index15(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index15(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                ' For 39: 4.25 - (4.25 - 4.5) * 0.5 = 4.375.
                FuelIndex = Index15(9) - ((Index15(9) - Index15(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index15(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index15(10) - ((Index15(10) - Index15(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index15(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index15(11) - ((Index15(11) - Index15(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index15(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index15(12) - ((Index15(12) - Index15(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index15(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                ' At 47,000 lb: 5.35 - (5.35 - 5.62) * 0.5 = 5.485.
                FuelIndex = Index15(13) - ((Index15(13) - Index15(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Returns 5.62, the heaviest column of the exact 20,000 ft row.
                FuelIndex = Index15(14)
            End If
            'Altitude = 20,000 to 25,000
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' Fifth band, above 20,000 and below 25,000 ft. For example, 22,500 ft gives x = 0.5.
            x = (CruiseAlt - 20000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' At 20,000 lb and 22,500 ft: 2.15 + (2.55 - 2.15) * 0.5 = 2.35.
                FuelIndex = Index15(0) + ((Index20(0) - Index15(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FuelIndex = Interpolate(20, 2, GrossWeight, Index15(0), Index20(0), Index15(1), Index20(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index15(1) + ((Index20(1) - Index15(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index15(1), Index20(1), Index15(2), Index20(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                ' Lower row Index15 and upper row Index20. At 24,000 lb and 22,500 ft: 2.6 + (3.1
                ' - 2.6) * 0.5 = 2.85.
                FuelIndex = Index15(2) + ((Index20(2) - Index15(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index15(2), Index20(2), Index15(3), Index20(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index15(3) + ((Index20(3) - Index15(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index15(3), Index20(3), Index15(4), Index20(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index15(4) + ((Index20(4) - Index15(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index15(4), Index20(4), Index15(5), Index20(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index15(5) + ((Index20(5) - Index15(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index15(5), Index20(5), Index15(6), Index20(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index15(6) + ((Index20(6) - Index15(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index15(6), Index20(6), Index15(7), Index20(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                ' At 34,000 lb and 21,000 ft (x = 0.2): 3.75 + (4.5 - 3.75) * 0.2 = 3.9.
                FuelIndex = Index15(7) + ((Index20(7) - Index15(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index15(7), Index20(7), Index15(8), Index20(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index15(8) + ((Index20(8) - Index15(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index15(8), Index20(8), Index15(9), Index20(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index15(9) + ((Index20(9) - Index15(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index15(9), Index20(9), Index15(10), Index20(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index15(10) + ((Index20(10) - Index15(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' Only 41 arrives. The corners are 4.5 and 5.45 at 40,000 lb, then 4.75 and 5.8 at
                ' 42,000 lb.
                FuelIndex = Interpolate(40, 2, GrossWeight, Index15(10), Index20(10), Index15(11), Index20(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index15(11) + ((Index20(11) - Index15(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index15(11), Index20(11), Index15(12), Index20(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index15(12) + ((Index20(12) - Index15(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index15(12), Index20(12), Index15(13), Index20(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index15(13) + ((Index20(13) - Index15(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index15(13), Index20(13), Index15(14), Index20(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb and 23,000 ft (x = 0.6): 5.62 + (6.9 - 5.62) * 0.6 = 6.388.
                FuelIndex = Index15(14) + ((Index20(14) - Index15(14)) * x)
            End If
            'Altitude = 25000
        ElseIf CruiseAlt = 25000 Then
            ' Exactly 25,000 ft reads the Index20 row.
            If GrossWeight = 20 Then
                ' Returns 2.55, the value the fifth band approaches at its top and the sixth band
                ' starts from.
                FuelIndex = Index20(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index20(0) - ((Index20(0) - Index20(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index20(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                ' For 23: 2.8 - (2.8 - 3.1) * 0.5 = 2.95.
                FuelIndex = Index20(1) - ((Index20(1) - Index20(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index20(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index20(2) - ((Index20(2) - Index20(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index20(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index20(3) - ((Index20(3) - Index20(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index20(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                ' At 29,000 lb: 3.62 - (3.62 - 3.9) * 0.5 = 3.76.
                FuelIndex = Index20(4) - ((Index20(4) - Index20(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index20(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = Index20(5) - ((Index20(5) - Index20(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index20(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index20(6) - ((Index20(6) - Index20(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index20(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                ' For 35: 4.5 - (4.5 - 4.8) * 0.5 = 4.65.
                FuelIndex = Index20(7) - ((Index20(7) - Index20(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index20(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index20(8) - ((Index20(8) - Index20(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index20(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                FuelIndex = Index20(9) - ((Index20(9) - Index20(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index20(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index20(10) - ((Index20(10) - Index20(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index20(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index20(11) - ((Index20(11) - Index20(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index20(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                ' For 45: 6.15 - (6.15 - 6.5) * 0.5 = 6.325.
                FuelIndex = Index20(12) - ((Index20(12) - Index20(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index20(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                FuelIndex = Index20(13) - ((Index20(13) - Index20(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Top weight column at 25,000 ft gives 6.9.
                FuelIndex = Index20(14)
            End If
            'Altitude = 25,000 to 30,000
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' Sixth band, above 25,000 and below 30,000 ft. For example, 28,000 ft gives x = 0.6.
            x = (CruiseAlt - 25000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' At 20,000 lb and 28,000 ft: 2.55 + (2.9 - 2.55) * 0.6 = 2.76.
                FuelIndex = Index20(0) + ((Index25(0) - Index20(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FuelIndex = Interpolate(20, 2, GrossWeight, Index20(0), Index25(0), Index20(1), Index25(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index20(1) + ((Index25(1) - Index20(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index20(1), Index25(1), Index20(2), Index25(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index20(2) + ((Index25(2) - Index20(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index20(2), Index25(2), Index20(3), Index25(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index20(3) + ((Index25(3) - Index20(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index20(3), Index25(3), Index20(4), Index25(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index20(4) + ((Index25(4) - Index20(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index20(4), Index25(4), Index20(5), Index25(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 26,000 ft (x = 0.2): 3.9 + (4.6 - 3.9) * 0.2 = 4.04.
                FuelIndex = Index20(5) + ((Index25(5) - Index20(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index20(5), Index25(5), Index20(6), Index25(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index20(6) + ((Index25(6) - Index20(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index20(6), Index25(6), Index20(7), Index25(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index20(7) + ((Index25(7) - Index20(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index20(7), Index25(7), Index20(8), Index25(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                ' Lower row Index20 and upper row Index25. At 36,000 lb and 28,000 ft: 4.8 + (5.7
                ' - 4.8) * 0.6 = 5.34.
                FuelIndex = Index20(8) + ((Index25(8) - Index20(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index20(8), Index25(8), Index20(9), Index25(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index20(9) + ((Index25(9) - Index20(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index20(9), Index25(9), Index20(10), Index25(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index20(10) + ((Index25(10) - Index20(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                ' For 41 the corners are 5.45 and 6.52 at 40,000 lb, then 5.8 and 7.0 at 42,000
                ' lb.
                FuelIndex = Interpolate(40, 2, GrossWeight, Index20(10), Index25(10), Index20(11), Index25(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index20(11) + ((Index25(11) - Index20(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index20(11), Index25(11), Index20(12), Index25(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index20(12) + ((Index25(12) - Index20(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index20(12), Index25(12), Index20(13), Index25(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index20(13) + ((Index25(13) - Index20(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index20(13), Index25(13), Index20(14), Index25(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb and 29,000 ft (x = 0.8): 6.9 + (8.55 - 6.9) * 0.8 = 8.22.
                FuelIndex = Index20(14) + ((Index25(14) - Index20(14)) * x)
            End If
            'Altitude = 30000
        ElseIf CruiseAlt = 30000 Then

            ' Exactly 30,000 ft reads the Index25 row.
            If GrossWeight = 20 Then
                ' Returns 2.9. The sixth band reaches it from 2.55, and the seventh band climbs
                ' from it toward 3.4.
                FuelIndex = Index25(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index25(0) - ((Index25(0) - Index25(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index25(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                ' For 23: 3.28 - (3.28 - 3.6) * 0.5 = 3.44.
                FuelIndex = Index25(1) - ((Index25(1) - Index25(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index25(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index25(2) - ((Index25(2) - Index25(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index25(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index25(3) - ((Index25(3) - Index25(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index25(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                FuelIndex = Index25(4) - ((Index25(4) - Index25(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index25(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = Index25(5) - ((Index25(5) - Index25(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index25(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                ' For 33: 4.95 - (4.95 - 5.3) * 0.5 = 5.125.
                FuelIndex = Index25(6) - ((Index25(6) - Index25(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index25(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index25(7) - ((Index25(7) - Index25(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index25(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index25(8) - ((Index25(8) - Index25(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index25(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                ' At 39,000 lb: 6.1 - (6.1 - 6.52) * 0.5 = 6.31.
                FuelIndex = Index25(9) - ((Index25(9) - Index25(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index25(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index25(10) - ((Index25(10) - Index25(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index25(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index25(11) - ((Index25(11) - Index25(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index25(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index25(12) - ((Index25(12) - Index25(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index25(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                FuelIndex = Index25(13) - ((Index25(13) - Index25(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Returns 8.55, the heaviest column at exactly 30,000 ft.
                FuelIndex = Index25(14)
            End If
            'Altitude = 30,000 to 35,000
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' Seventh band, above 30,000 and below 35,000 ft. For example, 32,500 ft gives x =
            ' 0.5.
            x = (CruiseAlt - 30000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' Lower row Index25 and upper row Index30. The gap between the rows widens with
                ' weight: 0.5 at slot 0 and 4.45 at slot 14.
                FuelIndex = Index25(0) + ((Index30(0) - Index25(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 arrives. The corners are 2.9 and 3.4 at 20,000 lb, then 3.28 and 3.75 at
                ' 22,000 lb.
                FuelIndex = Interpolate(20, 2, GrossWeight, Index25(0), Index30(0), Index25(1), Index30(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index25(1) + ((Index30(1) - Index25(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index25(1), Index30(1), Index25(2), Index30(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index25(2) + ((Index30(2) - Index25(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index25(2), Index30(2), Index25(3), Index30(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index25(3) + ((Index30(3) - Index25(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index25(3), Index30(3), Index25(4), Index30(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index25(4) + ((Index30(4) - Index25(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index25(4), Index30(4), Index25(5), Index30(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 34,000 ft (x = 0.8): 4.6 + (5.38 - 4.6) * 0.8 = 5.224.
                FuelIndex = Index25(5) + ((Index30(5) - Index25(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index25(5), Index30(5), Index25(6), Index30(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index25(6) + ((Index30(6) - Index25(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index25(6), Index30(6), Index25(7), Index30(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index25(7) + ((Index30(7) - Index25(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index25(7), Index30(7), Index25(8), Index30(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index25(8) + ((Index30(8) - Index25(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index25(8), Index30(8), Index25(9), Index30(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index25(9) + ((Index30(9) - Index25(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index25(9), Index30(9), Index25(10), Index30(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index25(10) + ((Index30(10) - Index25(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, Index25(10), Index30(10), Index25(11), Index30(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                ' At 42,000 lb and 32,500 ft: 7.0 + (8.95 - 7.0) * 0.5 = 7.975.
                FuelIndex = Index25(11) + ((Index30(11) - Index25(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index25(11), Index30(11), Index25(12), Index30(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index25(12) + ((Index30(12) - Index25(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index25(12), Index30(12), Index25(13), Index30(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index25(13) + ((Index30(13) - Index25(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' For 47 the corners are 8.0 and 11.4 at 46,000 lb, then 8.55 and 13.0 at 48,000
                ' lb. The gap between the two rows is widest in these two columns.
                FuelIndex = Interpolate(46, 2, GrossWeight, Index25(13), Index30(13), Index25(14), Index30(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb and 32,500 ft: 8.55 + (13.0 - 8.55) * 0.5 = 10.775.
                FuelIndex = Index25(14) + ((Index30(14) - Index25(14)) * x)
            End If
            'Altitude = 35000
        ElseIf CruiseAlt = 35000 Then
            ' Exactly 35,000 ft reads the Index30 row.
            If GrossWeight = 20 Then
                ' Returns 3.4 for a rounded weight of 20, the lightest column at exactly 35,000
                ' ft.
                FuelIndex = Index30(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index30(0) - ((Index30(0) - Index30(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index30(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                ' For 23: 3.75 - (3.75 - 4.15) * 0.5 = 3.95.
                FuelIndex = Index30(1) - ((Index30(1) - Index30(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index30(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index30(2) - ((Index30(2) - Index30(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index30(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index30(3) - ((Index30(3) - Index30(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index30(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                FuelIndex = Index30(4) - ((Index30(4) - Index30(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index30(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = Index30(5) - ((Index30(5) - Index30(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index30(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index30(6) - ((Index30(6) - Index30(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index30(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                ' For 35: 6.3 - (6.3 - 6.83) * 0.5 = 6.565.
                FuelIndex = Index30(7) - ((Index30(7) - Index30(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index30(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index30(8) - ((Index30(8) - Index30(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index30(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                FuelIndex = Index30(9) - ((Index30(9) - Index30(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index30(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index30(10) - ((Index30(10) - Index30(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index30(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index30(11) - ((Index30(11) - Index30(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index30(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                ' At 45,000 lb: 9.9 - (9.9 - 11.4) * 0.5 = 10.65.
                FuelIndex = Index30(12) - ((Index30(12) - Index30(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index30(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                ' For 47: 11.4 - (11.4 - 13.0) * 0.5 = 12.2.
                FuelIndex = Index30(13) - ((Index30(13) - Index30(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Top weight column at 35,000 ft gives 13.0.
                FuelIndex = Index30(14)
            End If
            'Altitude = 35,000 to 40,000
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' Eighth band, above 35,000 and below 40,000 ft. For example, 37,500 ft gives x = 0.5.
            x = (CruiseAlt - 35000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' Lower row Index30 and upper row Index35. From 40,000 lb up, the upper row is
                ' fixed at 13.0, so only the Index30 side changes with weight.
                FuelIndex = Index30(0) + ((Index35(0) - Index30(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 arrives. The corners are 3.4 and 3.95 at 20,000 lb, then 3.75 and 4.38
                ' at 22,000 lb.
                FuelIndex = Interpolate(20, 2, GrossWeight, Index30(0), Index35(0), Index30(1), Index35(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index30(1) + ((Index35(1) - Index30(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index30(1), Index35(1), Index30(2), Index35(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index30(2) + ((Index35(2) - Index30(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index30(2), Index35(2), Index30(3), Index35(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index30(3) + ((Index35(3) - Index30(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index30(3), Index35(3), Index30(4), Index35(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index30(4) + ((Index35(4) - Index30(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index30(4), Index35(4), Index30(5), Index35(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index30(5) + ((Index35(5) - Index30(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index30(5), Index35(5), Index30(6), Index35(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                ' At 32,000 lb and 37,500 ft: 5.82 + (7.3 - 5.82) * 0.5 = 6.56.
                FuelIndex = Index30(6) + ((Index35(6) - Index30(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index30(6), Index35(6), Index30(7), Index35(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index30(7) + ((Index35(7) - Index30(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index30(7), Index35(7), Index30(8), Index35(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index30(8) + ((Index35(8) - Index30(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index30(8), Index35(8), Index30(9), Index35(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index30(9) + ((Index35(9) - Index30(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index30(9), Index35(9), Index30(10), Index35(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                ' At 40,000 lb and 36,000 ft (x = 0.2): 8.1 + (13.0 - 8.1) * 0.2 = 9.08.
                FuelIndex = Index30(10) + ((Index35(10) - Index30(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, Index30(10), Index35(10), Index30(11), Index35(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                ' At 42,000 lb and 37,500 ft: 8.95 + (13.0 - 8.95) * 0.5 = 10.975.
                FuelIndex = Index30(11) + ((Index35(11) - Index30(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index30(11), Index35(11), Index30(12), Index35(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index30(12) + ((Index35(12) - Index30(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index30(12), Index35(12), Index30(13), Index35(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index30(13) + ((Index35(13) - Index30(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index30(13), Index35(13), Index30(14), Index35(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' Index30(14) and Index35(14) are both 13.0, so at a rounded weight of 48 this
                ' band returns 13.0 for every x, from 35,001 ft to 39,999 ft.
                FuelIndex = Index30(14) + ((Index35(14) - Index30(14)) * x)
            End If
            'Altitude = 40000
        ElseIf CruiseAlt = 40000 Then
            ' Exactly 40,000 ft reads the Index35 row.
            If GrossWeight = 20 Then
                ' Returns 3.95. The eighth band rises to it from 3.4, and the ninth band climbs
                ' from it toward 4.58.
                FuelIndex = Index35(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index35(0) - ((Index35(0) - Index35(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index35(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                FuelIndex = Index35(1) - ((Index35(1) - Index35(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index35(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index35(2) - ((Index35(2) - Index35(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index35(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                ' For 27: 5.35 - (5.35 - 5.9) * 0.5 = 5.625.
                FuelIndex = Index35(3) - ((Index35(3) - Index35(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index35(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                FuelIndex = Index35(4) - ((Index35(4) - Index35(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index35(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = Index35(5) - ((Index35(5) - Index35(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index35(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index35(6) - ((Index35(6) - Index35(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index35(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index35(7) - ((Index35(7) - Index35(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index35(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                ' At 37,000 lb the two columns are 9.65 and 11.3: 9.65 - (9.65 - 11.3) * 0.5 =
                ' 10.475.
                FuelIndex = Index35(8) - ((Index35(8) - Index35(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index35(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                ' For 39: 11.3 - (11.3 - 13.0) * 0.5 = 12.15, halfway into the flat run that
                ' starts at the 40,000 lb column.
                FuelIndex = Index35(9) - ((Index35(9) - Index35(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index35(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                ' Both columns here are 13.0, so z has no effect and the result is 13.0. The same
                ' holds for every weight from 40 through 48 at this altitude.
                FuelIndex = Index35(10) - ((Index35(10) - Index35(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index35(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index35(11) - ((Index35(11) - Index35(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index35(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index35(12) - ((Index35(12) - Index35(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index35(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                FuelIndex = Index35(13) - ((Index35(13) - Index35(14)) * z)
            ElseIf GrossWeight = 48 Then
                FuelIndex = Index35(14)
            End If
            'Altitude = 40,000 to 45,000
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' Ninth band, above 40,000 and below 45,000 ft. For example, 41,000 ft gives x = 0.2.
            x = (CruiseAlt - 40000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' Lower row Index35 and upper row Index40. At 20,000 lb and 41,000 ft: 3.95 +
                ' (4.58 - 3.95) * 0.2 = 4.076.
                FuelIndex = Index35(0) + ((Index40(0) - Index35(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only 21 arrives. The corners are 3.95 and 4.58 at 20,000 lb, then 4.38 and 5.15
                ' at 22,000 lb.
                FuelIndex = Interpolate(20, 2, GrossWeight, Index35(0), Index40(0), Index35(1), Index40(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index35(1) + ((Index40(1) - Index35(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index35(1), Index40(1), Index35(2), Index40(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index35(2) + ((Index40(2) - Index35(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index35(2), Index40(2), Index35(3), Index40(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index35(3) + ((Index40(3) - Index35(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index35(3), Index40(3), Index35(4), Index40(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index35(4) + ((Index40(4) - Index35(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index35(4), Index40(4), Index35(5), Index40(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index35(5) + ((Index40(5) - Index35(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index35(5), Index40(5), Index35(6), Index40(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                ' At 32,000 lb and 42,500 ft: 7.3 + (11.6 - 7.3) * 0.5 = 9.45.
                FuelIndex = Index35(6) + ((Index40(6) - Index35(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index35(6), Index40(6), Index35(7), Index40(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index35(7) + ((Index40(7) - Index35(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index35(7), Index40(7), Index35(8), Index40(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index35(8) + ((Index40(8) - Index35(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index35(8), Index40(8), Index35(9), Index40(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index35(9) + ((Index40(9) - Index35(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index35(9), Index40(9), Index35(10), Index40(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                ' Here the upper row is below the lower row, 11.6 against 13.0, so a larger x
                ' lowers the result. At 41,000 ft: 13.0 + (11.6 - 13.0) * 0.2 = 12.72.
                FuelIndex = Index35(10) + ((Index40(10) - Index35(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, Index35(10), Index40(10), Index35(11), Index40(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index35(11) + ((Index40(11) - Index35(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index35(11), Index40(11), Index35(12), Index40(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index35(12) + ((Index40(12) - Index35(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index35(12), Index40(12), Index35(13), Index40(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index35(13) + ((Index40(13) - Index35(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index35(13), Index40(13), Index35(14), Index40(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb the edges are the same as at 40,000 lb, so 44,000 ft (x = 0.8)
                ' gives 13.0 + (11.6 - 13.0) * 0.8 = 11.88.
                FuelIndex = Index35(14) + ((Index40(14) - Index35(14)) * x)
            End If
            'Altitude = 45000
        ElseIf CruiseAlt = 45000 Then
            ' Exactly 45,000 ft reads the Index40 row.
            If GrossWeight = 20 Then
                ' Returns 4.58, the lightest column at exactly 45,000 ft.
                FuelIndex = Index40(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index40(0) - ((Index40(0) - Index40(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index40(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                FuelIndex = Index40(1) - ((Index40(1) - Index40(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index40(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                FuelIndex = Index40(2) - ((Index40(2) - Index40(3)) * z)
            ElseIf GrossWeight = 26 Then
                FuelIndex = Index40(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                ' For 27: 6.8 - (6.8 - 8.0) * 0.5 = 7.4.
                FuelIndex = Index40(3) - ((Index40(3) - Index40(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index40(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                ' For 29: 8.0 - (8.0 - 9.7) * 0.5 = 8.85.
                FuelIndex = Index40(4) - ((Index40(4) - Index40(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index40(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                ' At 31,000 lb: 9.7 - (9.7 - 11.6) * 0.5 = 10.65.
                FuelIndex = Index40(5) - ((Index40(5) - Index40(6)) * z)
            ElseIf GrossWeight = 32 Then
                ' From 32,000 lb on, this row is 11.6 in every slot, so every later branch at
                ' 45,000 ft returns 11.6.
                FuelIndex = Index40(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index40(6) - ((Index40(6) - Index40(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index40(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index40(7) - ((Index40(7) - Index40(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index40(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index40(8) - ((Index40(8) - Index40(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index40(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                FuelIndex = Index40(9) - ((Index40(9) - Index40(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index40(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index40(10) - ((Index40(10) - Index40(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index40(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index40(11) - ((Index40(11) - Index40(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index40(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index40(12) - ((Index40(12) - Index40(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index40(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                FuelIndex = Index40(13) - ((Index40(13) - Index40(14)) * z)
            ElseIf GrossWeight = 48 Then
                FuelIndex = Index40(14)
            End If
            'Altitude = 45,000 to 50,000
        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' Last band, above 45,000 and below 50,000 ft. For example, 47,500 ft gives x = 0.5.
            ' There is no band above it.
            x = (CruiseAlt - 45000) / 5000
            'weight = 20000
            If GrossWeight = 20 Then
                ' At 20,000 lb and 47,500 ft: 4.58 + (5.62 - 4.58) * 0.5 = 5.1.
                FuelIndex = Index40(0) + ((Index45(0) - Index40(0)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FuelIndex = Interpolate(20, 2, GrossWeight, Index40(0), Index45(0), Index40(1), Index45(1), x)
                'weight = 22000
            ElseIf GrossWeight = 22 Then
                ' Lower row Index40 and upper row Index45. At 22,000 lb and 47,500 ft: 5.15 +
                ' (6.84 - 5.15) * 0.5 = 5.995.
                FuelIndex = Index40(1) + ((Index45(1) - Index40(1)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FuelIndex = Interpolate(22, 2, GrossWeight, Index40(1), Index45(1), Index40(2), Index45(2), x)
                'weight = 24000
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index40(2) + ((Index45(2) - Index40(2)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FuelIndex = Interpolate(24, 2, GrossWeight, Index40(2), Index45(2), Index40(3), Index45(3), x)
                'weight = 26000
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 47,500 ft: 6.8 + (11.4 - 6.8) * 0.5 = 9.1.
                FuelIndex = Index40(3) + ((Index45(3) - Index40(3)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FuelIndex = Interpolate(26, 2, GrossWeight, Index40(3), Index45(3), Index40(4), Index45(4), x)
                'weight = 28000
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index40(4) + ((Index45(4) - Index40(4)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FuelIndex = Interpolate(28, 2, GrossWeight, Index40(4), Index45(4), Index40(5), Index45(5), x)
                'weight = 30000
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index40(5) + ((Index45(5) - Index40(5)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FuelIndex = Interpolate(30, 2, GrossWeight, Index40(5), Index45(5), Index40(6), Index45(6), x)
                'weight = 32000
            ElseIf GrossWeight = 32 Then
                ' At 32,000 lb the upper edge 11.4 sits below the lower edge 11.6, so 46,000 ft (x
                ' = 0.2) gives 11.6 + (11.4 - 11.6) * 0.2 = 11.56.
                FuelIndex = Index40(6) + ((Index45(6) - Index40(6)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FuelIndex = Interpolate(32, 2, GrossWeight, Index40(6), Index45(6), Index40(7), Index45(7), x)
                'weight = 34000
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index40(7) + ((Index45(7) - Index40(7)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FuelIndex = Interpolate(34, 2, GrossWeight, Index40(7), Index45(7), Index40(8), Index45(8), x)
                'weight = 36000
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index40(8) + ((Index45(8) - Index40(8)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                FuelIndex = Interpolate(36, 2, GrossWeight, Index40(8), Index45(8), Index40(9), Index45(9), x)
                'weight = 38000
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index40(9) + ((Index45(9) - Index40(9)) * x)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                FuelIndex = Interpolate(38, 2, GrossWeight, Index40(9), Index45(9), Index40(10), Index45(10), x)
                'weight = 40000
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index40(10) + ((Index45(10) - Index40(10)) * x)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                FuelIndex = Interpolate(40, 2, GrossWeight, Index40(10), Index45(10), Index40(11), Index45(11), x)
                'weight = 42000
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index40(11) + ((Index45(11) - Index40(11)) * x)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                FuelIndex = Interpolate(42, 2, GrossWeight, Index40(11), Index45(11), Index40(12), Index45(12), x)
                'weight = 44000
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index40(12) + ((Index45(12) - Index40(12)) * x)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                FuelIndex = Interpolate(44, 2, GrossWeight, Index40(12), Index45(12), Index40(13), Index45(13), x)
                'weight = 46000
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index40(13) + ((Index45(13) - Index40(13)) * x)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                FuelIndex = Interpolate(46, 2, GrossWeight, Index40(13), Index45(13), Index40(14), Index45(14), x)
                'weight = 48000
            ElseIf GrossWeight = 48 Then
                ' At 48,000 lb and 49,999 ft, x = 0.9998 gives 11.6 - 0.2 * 0.9998 = 11.40004.
                ' Exactly 50,000 ft then returns 11.4 from Index45(14), and 50,001 ft falls to 0.
                FuelIndex = Index40(14) + ((Index45(14) - Index40(14)) * x)
            End If
            'Altitude = 50000
        ElseIf CruiseAlt = 50000 Then
            ' Exactly 50,000 ft is the highest altitude that returns a table value. It reads the
            ' Index45 row.
            If GrossWeight = 20 Then
                ' Returns 5.62. No altitude above 50,000 ft returns a table value, so this is the
                ' highest altitude with a nonzero result at 20,000 lb.
                FuelIndex = Index45(0)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Dim z As Double
                z = (GrossWeight - 20) / 2
                FuelIndex = Index45(0) - ((Index45(0) - Index45(1)) * z)
            ElseIf GrossWeight = 22 Then
                FuelIndex = Index45(1)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Dim z As Double
                z = (GrossWeight - 22) / 2
                ' At 23,000 lb: 6.84 - (6.84 - 9.0) * 0.5 = 7.92.
                FuelIndex = Index45(1) - ((Index45(1) - Index45(2)) * z)
            ElseIf GrossWeight = 24 Then
                FuelIndex = Index45(2)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Dim z As Double
                z = (GrossWeight - 24) / 2
                ' For 25: 9.0 - (9.0 - 11.4) * 0.5 = 10.2.
                FuelIndex = Index45(2) - ((Index45(2) - Index45(3)) * z)
            ElseIf GrossWeight = 26 Then
                ' From 26,000 lb on, this row is 11.4 in every slot, so every later branch at
                ' 50,000 ft returns 11.4.
                FuelIndex = Index45(3)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Dim z As Double
                z = (GrossWeight - 26) / 2
                FuelIndex = Index45(3) - ((Index45(3) - Index45(4)) * z)
            ElseIf GrossWeight = 28 Then
                FuelIndex = Index45(4)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Dim z As Double
                z = (GrossWeight - 28) / 2
                FuelIndex = Index45(4) - ((Index45(4) - Index45(5)) * z)
            ElseIf GrossWeight = 30 Then
                FuelIndex = Index45(5)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Dim z As Double
                z = (GrossWeight - 30) / 2
                FuelIndex = Index45(5) - ((Index45(5) - Index45(6)) * z)
            ElseIf GrossWeight = 32 Then
                FuelIndex = Index45(6)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Dim z As Double
                z = (GrossWeight - 32) / 2
                FuelIndex = Index45(6) - ((Index45(6) - Index45(7)) * z)
            ElseIf GrossWeight = 34 Then
                FuelIndex = Index45(7)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Dim z As Double
                z = (GrossWeight - 34) / 2
                FuelIndex = Index45(7) - ((Index45(7) - Index45(8)) * z)
            ElseIf GrossWeight = 36 Then
                FuelIndex = Index45(8)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Dim z As Double
                z = (GrossWeight - 36) / 2
                FuelIndex = Index45(8) - ((Index45(8) - Index45(9)) * z)
            ElseIf GrossWeight = 38 Then
                FuelIndex = Index45(9)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Dim z As Double
                z = (GrossWeight - 38) / 2
                FuelIndex = Index45(9) - ((Index45(9) - Index45(10)) * z)
            ElseIf GrossWeight = 40 Then
                FuelIndex = Index45(10)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Dim z As Double
                z = (GrossWeight - 40) / 2
                FuelIndex = Index45(10) - ((Index45(10) - Index45(11)) * z)
            ElseIf GrossWeight = 42 Then
                FuelIndex = Index45(11)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Dim z As Double
                z = (GrossWeight - 42) / 2
                FuelIndex = Index45(11) - ((Index45(11) - Index45(12)) * z)
            ElseIf GrossWeight = 44 Then
                FuelIndex = Index45(12)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Dim z As Double
                z = (GrossWeight - 44) / 2
                FuelIndex = Index45(12) - ((Index45(12) - Index45(13)) * z)
            ElseIf GrossWeight = 46 Then
                FuelIndex = Index45(13)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Dim z As Double
                z = (GrossWeight - 46) / 2
                FuelIndex = Index45(13) - ((Index45(13) - Index45(14)) * z)
            ElseIf GrossWeight = 48 Then
                ' Returns 11.4, the last table value. A raw weight such as 100,000 lb rounds to
                ' 100, matches no test here, and leaves the result at 0.
                FuelIndex = Index45(14)
            End If
        Else
            ' Reached for a negative altitude and for anything above 50,000 ft. The result is 0,
            ' the same value an out-of-range weight produces, so a caller cannot tell these cases
            ' apart from the return value.
            FuelIndex = 0
        End If
        ' A single return point. Every path either set FuelIndex from the table or left it at the
        ' 0 it started with.
        Return FuelIndex
    End Function


End Class
