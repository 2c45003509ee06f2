Partial Public Class clsPW220
    ''' <summary>
    ''' Returns the military-power fuel index for a gross weight in pounds and a cruise altitude in
    ''' feet. The table has ten altitude rows, from sea level to 45000 ft in 5000 ft steps, and
    ''' eleven weight columns, from 18000 to 38000 lb in 2000 lb steps. The result is linear between
    ''' rows and between columns. It is 0 at exactly 0 ft, for a negative altitude or one above
    ''' 45000 ft, and for any weight that rounds to a whole thousand outside 18 to 38.
    ''' </summary>
    Public Function MilFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        ' The inner weight chains have no Else, so this starting 0 is what comes back when the
        ' rounded weight is off the table. A returned 0 therefore can mean sea level or an input
        ' outside the table, and callers get no other signal.
        Dim CalcIndex As Double = 0
        ' Fraction of the way from the lower altitude row to the upper one inside a 5000 ft band,
        ' always strictly between 0 and 1 where it is used. Example: 7500 ft in the 5000 to 10000
        ' band gives (7500 - 5000) / 5000 = 0.5.
        Dim x As Double
        ' Fraction of the way across one 2000 lb column step, used only when the altitude sits
        ' exactly on a row. The weight is a whole number of thousands by the time this is set, so
        ' the only value it ever takes is 0.5.
        Dim m As Double
        ' A bound of 10 gives eleven elements, 0 to 10. Element i is the weight column 18 + 2 * i
        ' thousand pounds, so 0 is 18000 lb and 10 is 38000 lb. Every branch below reads these
        ' arrays by fixed position, so all ten rows must keep this length and column order.
        Dim IndexSL2(10) As Double
        ' Each array is one altitude row, named by thousands of feet. The band code divides by a
        ' fixed 5000, so a new row only fits if it keeps the 5000 ft spacing. It also needs its
        ' own exact-altitude branch plus band branches on both sides.
        Dim Index5K2(10) As Double
        ' Row for 10000 ft. Three altitude ranges read it: as the upper row of the 5000 to 10000
        ' ft band, on its own at exactly 10000 ft, and as the lower row of the 10000 to 15000 ft
        ' band. Changing one element therefore moves that column's result anywhere from just above
        ' 5000 ft to just below 15000 ft, not only at 10000 ft.
        Dim Index10K2(10) As Double
        ' Row for 15000 ft. It is read by the band below it, by the exact 15000 ft branch and by
        ' the band above it. The band code pairs element i of one row with element i of the next,
        ' so this row must keep the same column order as its neighbours or heights and weights
        ' would be mixed.
        Dim Index15K2(10) As Double
        ' Row for 20000 ft. The bands on both sides blend it with a neighbour row at the same
        ' index. An element placed one slot out of order would attach a value to the wrong weight
        ' column in both the 15000 to 20000 ft band and the 20000 to 25000 ft band.
        Dim Index20K2(10) As Double
        ' Row for 25000 ft. For every column, its values sit above the 20000 ft row and below the
        ' 30000 ft row, so results climb steadily with altitude from 20000 ft to 30000 ft for each
        ' weight in the table.
        Dim Index25K2(10) As Double
        ' Row for 30000 ft. It is the upper row of the 25000 to 30000 ft band and the lower row of
        ' the 30000 to 35000 ft band. An altitude of exactly 30000 ft reads it directly, with no
        ' altitude blend.
        Dim Index30K2(10) As Double
        ' Row for 35000 ft. Its last columns climb faster than its first ones: 0.42 from 18000 to
        ' 20000 lb, but 0.80 for each of the final two 2000 lb steps. So, near this altitude,
        ' weight has a stronger effect on heavy loads.
        Dim Index35K2(10) As Double
        ' Row for 40000 ft. Its last two columns both hold 12, above the 45000 ft row's 11.2. So,
        ' for the 36000 and 38000 lb columns, the index rises with altitude up to 40000 ft and
        ' falls beyond it.
        Dim Index40K2(10) As Double
        ' Top row, for 45000 ft. Only the 40000 to 45000 ft band and the exact 45000 ft branch
        ' read it. An altitude even 1 ft higher skips every row test and gets 0 from the final
        ' Else, not a value from this row.
        Dim Index45K2(10) As Double
        'SL
        'WEIGHT 
        IndexSL2(0) = 0
        ' The sea-level row is all zeros. So 0 ft always returns 0, and the band below 5000 ft
        ' reduces to the 5000 ft value scaled by the altitude fraction.
        IndexSL2(1) = 0
        ' Only the 0 to 5000 ft band reads these sea-level elements, as its lower row. The exact 0
        ' ft branch assigns 0 itself and never reads this array. So editing these values would
        ' change results only for altitudes from 1 to 4999 ft, and 0 ft would still return 0.
        IndexSL2(2) = 0
        IndexSL2(3) = 0
        IndexSL2(4) = 0
        IndexSL2(5) = 0
        IndexSL2(6) = 0
        IndexSL2(7) = 0
        IndexSL2(8) = 0
        IndexSL2(9) = 0
        IndexSL2(10) = 0
        '5000
        'WEIGHT 
        Index5K2(0) = 0.59
        ' Every row from here up is non-decreasing from left to right. At an exact row altitude, a
        ' heavier weight therefore never gives a smaller index.
        Index5K2(1) = 0.61
        ' Steps along this row are uneven: 0.02 from 18000 to 20000 lb, then 0.09 from 20000 to
        ' 22000 lb. So a single slope per row could not reproduce the table, and each 2000 lb gap
        ' is blended on its own.
        Index5K2(2) = 0.7
        Index5K2(3) = 0.78
        Index5K2(4) = 0.81
        Index5K2(5) = 0.9
        Index5K2(6) = 0.99
        Index5K2(7) = 1.02
        Index5K2(8) = 1.1
        Index5K2(9) = 1.2
        Index5K2(10) = 1.25

        '10000
        'WEIGHT 
        Index10K2(0) = 1.19
        ' The gap to the 5000 ft row grows from 0.60 in the 18000 lb column to 1.35 in the 38000
        ' lb column. So, in the 5000 to 10000 ft band, each extra foot adds more to the index for
        ' heavier weights.
        Index10K2(1) = 1.28
        Index10K2(2) = 1.41
        Index10K2(3) = 1.55
        Index10K2(4) = 1.68
        Index10K2(5) = 1.82
        Index10K2(6) = 1.98
        Index10K2(7) = 2.11
        Index10K2(8) = 2.25
        Index10K2(9) = 2.41
        Index10K2(10) = 2.6

        '15000
        'WEIGHT 
        Index15K2(0) = 1.79
        ' At exactly 15000 ft, a 19000 lb weight takes the midpoint of the first two entries here:
        ' 1.79 - (1.79 - 1.98) * 0.5 = 1.885.
        Index15K2(1) = 1.98
        Index15K2(2) = 2.18
        Index15K2(3) = 2.39
        Index15K2(4) = 2.6
        Index15K2(5) = 2.82
        Index15K2(6) = 3.05
        Index15K2(7) = 3.28
        Index15K2(8) = 3.5
        Index15K2(9) = 3.75
        Index15K2(10) = 4

        '20000
        'WEIGHT 
        Index20K2(0) = 2.2
        ' The rise from the 15000 ft row is 0.41 in the 18000 lb column and 1.05 in the 38000 lb
        ' column. In the 15000 to 20000 ft band, that is 0.082 per 1000 ft at the light end and
        ' 0.21 per 1000 ft at the heavy end.
        Index20K2(1) = 2.45
        Index20K2(2) = 2.7
        Index20K2(3) = 3
        Index20K2(4) = 3.25
        Index20K2(5) = 3.55
        Index20K2(6) = 3.82
        Index20K2(7) = 4.12
        Index20K2(8) = 4.45
        Index20K2(9) = 4.75
        Index20K2(10) = 5.05

        '25000
        'WEIGHT 
        Index25K2(0) = 2.6
        ' Across this row, each 2000 lb step adds between 0.30 and 0.43. So, at exactly 25000 ft,
        ' a between-column weight moves the result by at most about 0.22 from either neighbour.
        Index25K2(1) = 2.92
        Index25K2(2) = 3.22
        Index25K2(3) = 3.58
        Index25K2(4) = 3.9
        Index25K2(5) = 4.22
        Index25K2(6) = 4.6
        Index25K2(7) = 4.95
        Index25K2(8) = 5.32
        Index25K2(9) = 5.75
        Index25K2(10) = 6.13

        '30000
        'WEIGHT 
        Index30K2(0) = 3.03
        ' Steps across this row grow from 0.37, between the first two columns, to 0.54, between
        ' the last two. So, at 30000 ft, weight matters more the heavier the load.
        Index30K2(1) = 3.4
        Index30K2(2) = 3.78
        Index30K2(3) = 4.15
        Index30K2(4) = 4.55
        Index30K2(5) = 4.98
        Index30K2(6) = 5.4
        Index30K2(7) = 5.83
        Index30K2(8) = 6.33
        Index30K2(9) = 6.85
        Index30K2(10) = 7.39

        '35000
        'WEIGHT 
        Index35K2(0) = 3.48
        ' The two final steps of this row are both 0.80, the largest in the row. The step before
        ' them, from 32000 to 34000 lb, is 0.68.
        Index35K2(1) = 3.9
        Index35K2(2) = 4.33
        Index35K2(3) = 4.8
        Index35K2(4) = 5.3
        Index35K2(5) = 5.8
        Index35K2(6) = 6.35
        Index35K2(7) = 6.95
        Index35K2(8) = 7.63
        Index35K2(9) = 8.43
        Index35K2(10) = 9.23
        '40000
        'WEIGHT 
        Index40K2(0) = 4
        ' Steps across this row run 0.56, 0.52, 0.60, 0.67, 0.80, 0.95, 1.10, 1.20 and 1.60, then
        ' 0 for the last column. The climb is not even, so the per-gap blending below matters most
        ' at this altitude.
        Index40K2(1) = 4.56
        Index40K2(2) = 5.08
        Index40K2(3) = 5.68
        Index40K2(4) = 6.35
        Index40K2(5) = 7.15
        Index40K2(6) = 8.1
        Index40K2(7) = 9.2
        Index40K2(8) = 10.4
        Index40K2(9) = 12
        ' This repeats the 12 of the 36000 lb column, so at exactly 40000 ft every weight from
        ' 36000 to 38000 lb returns 12.
        Index40K2(10) = 12
        '45000
        'WEIGHT 
        Index45K2(0) = 4.63
        ' Steps in this row grow quickly: 0.70, 0.87, 1.13 and 1.67, then 2.20 into the 28000 lb
        ' column. The row is flat after that. At 45000 ft, weights from 26000 to 28000 lb
        ' therefore change the result the most.
        Index45K2(1) = 5.33
        Index45K2(2) = 6.2
        Index45K2(3) = 7.33
        Index45K2(4) = 9
        ' From the 28000 lb column onward this row holds 11.2 throughout. At exactly 45000 ft
        ' every weight from 28000 to 38000 lb returns 11.2, which is below the 40000 ft value for
        ' the 36000 and 38000 lb columns.
        Index45K2(5) = 11.2
        Index45K2(6) = 11.2
        Index45K2(7) = 11.2
        Index45K2(8) = 11.2
        Index45K2(9) = 11.2
        Index45K2(10) = 11.2


        'Convert Gross Weight lb to thousands
        GrossWeight = CInt(GrossWeight / 1000)
        ''Cruise Alt at SL
        If CruiseAlt = 0 Then
            ' Taken for any weight, inside or outside the table, which matches the all-zero
            ' sea-level row.
            CalcIndex = 0

            ''Cruise Alt between SL and 5000 ft
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' The "/" operator on two Integers yields a Double, which is what lets x be
            ' fractional. Integer division would truncate every in-band value to 0. Example: 2500
            ' ft gives 2500 / 5000 = 0.5.
            x = (CruiseAlt - 0) / (5000 - 0)
            ' The weight was rounded to whole thousands with CInt, which sends halves to the even
            ' neighbour: 18500 lb becomes 18 and 19500 lb becomes 20. At the edges, 17500 lb lands
            ' on 18 and 38500 lb lands on 38, so 17500 to 38500 lb is the usable input range. Each
            ' "between" weight branch can only be reached by the odd thousand in its middle. The
            ' parameter is ByVal, so the rounding does not change the caller's variable.
            If GrossWeight = 18 Then
                ' The sea-level entry is 0, so this is just the 5000 ft value times x. Example:
                ' 2500 ft and 18000 lb give 0 + (0.59 - 0) * 0.5 = 0.295.
                CalcIndex = IndexSL2(0) + ((Index5K2(0) - IndexSL2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' Used only when both altitude and weight fall between table points. The arguments
                ' are passed in this order: the lower column weight; 2, matching the 2000 lb
                ' column step; the rounded weight; the lower-weight column at the lower then the
                ' upper altitude; the higher-weight column at the lower then the upper altitude;
                ' and x. Every call below follows the same order, so edits must keep it.
                CalcIndex = Interpolate(18, 2, GrossWeight, IndexSL2(0), Index5K2(0), IndexSL2(1), Index5K2(1), x)
            ElseIf GrossWeight = 20 Then
                ' For the 20000 lb column, the sea-level entry is 0, so the result is 0.61 times
                ' x. Example at 1000 ft: x = 0.2, giving 0.61 * 0.2 = 0.122.
                CalcIndex = IndexSL2(1) + ((Index5K2(1) - IndexSL2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For 21000 lb at 2500 ft, the arguments are 20, 2, 21, then 0 and 0.61 for the
                ' 20000 lb column, then 0 and 0.70 for the 22000 lb column, then x = 0.5. In this
                ' band, both lower-altitude arguments are always sea-level zeros.
                CalcIndex = Interpolate(20, 2, GrossWeight, IndexSL2(1), Index5K2(1), IndexSL2(2), Index5K2(2), x)
            ElseIf GrossWeight = 22 Then
                ' Example at 4000 ft and 22000 lb: x = 0.8, so 0 + (0.70 - 0) * 0.8 = 0.56.
                CalcIndex = IndexSL2(2) + ((Index5K2(2) - IndexSL2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, IndexSL2(2), Index5K2(2), IndexSL2(3), Index5K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = IndexSL2(3) + ((Index5K2(3) - IndexSL2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, IndexSL2(3), Index5K2(3), IndexSL2(4), Index5K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = IndexSL2(4) + ((Index5K2(4) - IndexSL2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, IndexSL2(4), Index5K2(4), IndexSL2(5), Index5K2(5), x)
            ElseIf GrossWeight = 28 Then
                ' Near the top of the band, the result nears the 5000 ft value. Example at 4999 ft
                ' and 28000 lb: x = 0.9998, giving 0.9 * 0.9998 = 0.89982, just under the 0.9
                ' returned at exactly 5000 ft.
                CalcIndex = IndexSL2(5) + ((Index5K2(5) - IndexSL2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, IndexSL2(5), Index5K2(5), IndexSL2(6), Index5K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = IndexSL2(6) + ((Index5K2(6) - IndexSL2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, IndexSL2(6), Index5K2(6), IndexSL2(7), Index5K2(7), x)
            ElseIf GrossWeight = 32 Then
                ' Example at 3000 ft and 32000 lb: x = 0.6, giving 1.02 * 0.6 = 0.612.
                CalcIndex = IndexSL2(7) + ((Index5K2(7) - IndexSL2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, IndexSL2(7), Index5K2(7), IndexSL2(8), Index5K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = IndexSL2(8) + ((Index5K2(8) - IndexSL2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, IndexSL2(8), Index5K2(8), IndexSL2(9), Index5K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = IndexSL2(9) + ((Index5K2(9) - IndexSL2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' For 37000 lb, the arguments are 36, 2, 37, then 0 and 1.2, then 0 and 1.25, then
                ' x. These are the last two columns, and the 38000 lb column is the highest any
                ' blend reaches.
                CalcIndex = Interpolate(36, 2, GrossWeight, IndexSL2(9), Index5K2(9), IndexSL2(10), Index5K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' 38 is the last column. A rounded weight of 39 or more, or under 18, matches none
                ' of these tests and leaves the result at 0.
                CalcIndex = IndexSL2(10) + ((Index5K2(10) - IndexSL2(10)) * x)
            End If

            ''Cruise Alt at 5000
        ElseIf CruiseAlt = 5000 Then
            ' On an exact row altitude no altitude blend is needed, so the weight blend is done
            ' inline with m rather than through Interpolate.
            If GrossWeight = 18 Then
                ' At exactly 5000 ft, the 18000 lb result is the stored 0.59. This is the same
                ' value the band below approaches as x nears 1, and the band above starts from as
                ' x nears 0. So there is no jump at the row altitude.
                CalcIndex = Index5K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' With "/", (19 - 18) / 2 gives 0.5 as a Double. Integer division would give 0,
                ' and the branch would return the 18000 lb value.
                m = (GrossWeight - 18) / (2)
                ' Written as the left value minus its drop toward the right value, which equals
                ' left + (right - left) * m. Example at 5000 ft and 19000 lb: 0.59 - (0.59 - 0.61)
                ' * 0.5 = 0.60.
                CalcIndex = Index5K2(0) - ((Index5K2(0) - Index5K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                ' Example: 20000 lb at exactly 5000 ft returns 0.61. This is only 0.02 above the
                ' 18000 lb value, because the first step of this row is small.
                CalcIndex = Index5K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index5K2(1) - ((Index5K2(1) - Index5K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index5K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index5K2(2) - ((Index5K2(2) - Index5K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index5K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index5K2(3) - ((Index5K2(3) - Index5K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index5K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                ' Example: 27000 lb at exactly 5000 ft gives 0.81 - (0.81 - 0.9) * 0.5 = 0.855.
                CalcIndex = Index5K2(4) - ((Index5K2(4) - Index5K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index5K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index5K2(5) - ((Index5K2(5) - Index5K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index5K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index5K2(6) - ((Index5K2(6) - Index5K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index5K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                ' Example: 33000 lb at exactly 5000 ft gives 1.02 - (1.02 - 1.1) * 0.5 = 1.06.
                CalcIndex = Index5K2(7) - ((Index5K2(7) - Index5K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index5K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index5K2(8) - ((Index5K2(8) - Index5K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index5K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index5K2(9) - ((Index5K2(9) - Index5K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                ' Example: 38000 lb at exactly 5000 ft returns 1.25. Even on an exact row
                ' altitude, a weight of 38501 lb or more rounds to 39, matches none of these tests
                ' and returns 0.
                CalcIndex = Index5K2(10)
            End If

            ''Cruise Alt between 5000 and 10000 ft
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' The lower row altitude is subtracted before dividing, so x restarts from 0 in each
            ' band. Example: 6000 ft gives (6000 - 5000) / 5000 = 0.2.
            x = (CruiseAlt - 5000) / (10000 - 5000)
            ' Each altitude range uses the same weight ladder of 21 tests: an equality test for
            ' each of the 11 columns, and a between test for each of the 10 gaps. A new column
            ' would need two more tests in every one of the 19 altitude branches.
            If GrossWeight = 18 Then
                ' At x = 0 this gives the 5000 ft value, and as x nears 1 it nears the 10000 ft
                ' value. Results therefore join the exact-altitude branches on either side without
                ' a step. Example at 6000 ft and 18000 lb: 0.59 + (1.19 - 0.59) * 0.2 = 0.71.
                CalcIndex = Index5K2(0) + ((Index10K2(0) - Index5K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' For 19000 lb at 6000 ft, the arguments are 18, 2, 19, then 0.59 and 1.19 for the
                ' 18000 lb column, then 0.61 and 1.28 for the 20000 lb column, then x = 0.2.
                CalcIndex = Interpolate(18, 2, GrossWeight, Index5K2(0), Index10K2(0), Index5K2(1), Index10K2(1), x)
            ElseIf GrossWeight = 20 Then
                ' Example at 8000 ft and 20000 lb: x = 0.6, giving 0.61 + (1.28 - 0.61) * 0.6 =
                ' 1.012.
                CalcIndex = Index5K2(1) + ((Index10K2(1) - Index5K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index5K2(1), Index10K2(1), Index5K2(2), Index10K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index5K2(2) + ((Index10K2(2) - Index5K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index5K2(2), Index10K2(2), Index5K2(3), Index10K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index5K2(3) + ((Index10K2(3) - Index5K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index5K2(3), Index10K2(3), Index5K2(4), Index10K2(4), x)
            ElseIf GrossWeight = 26 Then
                ' Example at 7500 ft and 26000 lb: x = 0.5, giving 0.81 + (1.68 - 0.81) * 0.5 =
                ' 1.245.
                CalcIndex = Index5K2(4) + ((Index10K2(4) - Index5K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index5K2(4), Index10K2(4), Index5K2(5), Index10K2(5), x)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index5K2(5) + ((Index10K2(5) - Index5K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index5K2(5), Index10K2(5), Index5K2(6), Index10K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index5K2(6) + ((Index10K2(6) - Index5K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index5K2(6), Index10K2(6), Index5K2(7), Index10K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index5K2(7) + ((Index10K2(7) - Index5K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index5K2(7), Index10K2(7), Index5K2(8), Index10K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index5K2(8) + ((Index10K2(8) - Index5K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index5K2(8), Index10K2(8), Index5K2(9), Index10K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index5K2(9) + ((Index10K2(9) - Index5K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index5K2(9), Index10K2(9), Index5K2(10), Index10K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 9000 ft and 38000 lb: x = 0.8, giving 1.25 + (2.6 - 1.25) * 0.8 =
                ' 2.33.
                CalcIndex = Index5K2(10) + ((Index10K2(10) - Index5K2(10)) * x)
            End If

            ''Cruise Alt at10000
        ElseIf CruiseAlt = 10000 Then
            ' The bands on both sides use strict comparisons, so 10000 ft itself reaches only this
            ' branch. If a band test were widened to include its end, whichever test came first in
            ' the chain would take that altitude.
            If GrossWeight = 18 Then
                ' This 1.19 is also the value the 5000 to 10000 ft band approaches as x nears 1,
                ' and the value the 10000 to 15000 ft band starts from.
                CalcIndex = Index10K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                ' Example: 19000 lb at exactly 10000 ft gives 1.19 - (1.19 - 1.28) * 0.5 = 1.235.
                CalcIndex = Index10K2(0) - ((Index10K2(0) - Index10K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index10K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index10K2(1) - ((Index10K2(1) - Index10K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index10K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index10K2(2) - ((Index10K2(2) - Index10K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                ' Example: 24000 lb at exactly 10000 ft returns the stored 1.55 with no
                ' arithmetic.
                CalcIndex = Index10K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                ' Example: 25000 lb rounds to 25, so m = 0.5, giving 1.55 - (1.55 - 1.68) * 0.5 =
                ' 1.615.
                CalcIndex = Index10K2(3) - ((Index10K2(3) - Index10K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index10K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index10K2(4) - ((Index10K2(4) - Index10K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index10K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index10K2(5) - ((Index10K2(5) - Index10K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index10K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index10K2(6) - ((Index10K2(6) - Index10K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index10K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index10K2(7) - ((Index10K2(7) - Index10K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index10K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index10K2(8) - ((Index10K2(8) - Index10K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index10K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index10K2(9) - ((Index10K2(9) - Index10K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                ' Example: 38000 lb at exactly 10000 ft returns the stored 2.6, the largest value
                ' in this row.
                CalcIndex = Index10K2(10)
            End If

            ''Cruise Alt between 10000 and 15000 ft
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' Example: 12000 ft gives (12000 - 10000) / 5000 = 0.4.
            x = (CruiseAlt - 10000) / (15000 - 10000)
            ' Example at 11000 ft and 18000 lb: x = 0.2, giving 1.19 + (1.79 - 1.19) * 0.2 = 1.31.
            If GrossWeight = 18 Then
                CalcIndex = Index10K2(0) + ((Index15K2(0) - Index10K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' For 19000 lb at 11000 ft, the arguments are 18, 2, 19, then 1.19 and 1.79 for
                ' the 18000 lb column, then 1.28 and 1.98 for the 20000 lb column, then x = 0.2.
                CalcIndex = Interpolate(18, 2, GrossWeight, Index10K2(0), Index15K2(0), Index10K2(1), Index15K2(1), x)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index10K2(1) + ((Index15K2(1) - Index10K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index10K2(1), Index15K2(1), Index10K2(2), Index15K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index10K2(2) + ((Index15K2(2) - Index10K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index10K2(2), Index15K2(2), Index10K2(3), Index15K2(3), x)
            ElseIf GrossWeight = 24 Then
                ' Example at 12500 ft (x = 0.5) and 24000 lb: 1.55 + (2.39 - 1.55) * 0.5 = 1.97.
                CalcIndex = Index10K2(3) + ((Index15K2(3) - Index10K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index10K2(3), Index15K2(3), Index10K2(4), Index15K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index10K2(4) + ((Index15K2(4) - Index10K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index10K2(4), Index15K2(4), Index10K2(5), Index15K2(5), x)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index10K2(5) + ((Index15K2(5) - Index10K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index10K2(5), Index15K2(5), Index10K2(6), Index15K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index10K2(6) + ((Index15K2(6) - Index10K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index10K2(6), Index15K2(6), Index10K2(7), Index15K2(7), x)
            ElseIf GrossWeight = 32 Then
                ' Example at 13000 ft and 32000 lb: x = 0.6, giving 2.11 + (3.28 - 2.11) * 0.6 =
                ' 2.812.
                CalcIndex = Index10K2(7) + ((Index15K2(7) - Index10K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index10K2(7), Index15K2(7), Index10K2(8), Index15K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index10K2(8) + ((Index15K2(8) - Index10K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index10K2(8), Index15K2(8), Index10K2(9), Index15K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index10K2(9) + ((Index15K2(9) - Index10K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index10K2(9), Index15K2(9), Index10K2(10), Index15K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 14000 ft and 38000 lb: x = 0.8, giving 2.6 + (4 - 2.6) * 0.8 = 3.72.
                CalcIndex = Index10K2(10) + ((Index15K2(10) - Index10K2(10)) * x)
            End If

            ''Cruise Alt at 15000
        ElseIf CruiseAlt = 15000 Then
            ' At exactly 15000 ft, only this row is read. The 10000 ft and 20000 ft rows play no
            ' part.
            If GrossWeight = 18 Then
                CalcIndex = Index15K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                CalcIndex = Index15K2(0) - ((Index15K2(0) - Index15K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index15K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index15K2(1) - ((Index15K2(1) - Index15K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index15K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index15K2(2) - ((Index15K2(2) - Index15K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index15K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index15K2(3) - ((Index15K2(3) - Index15K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index15K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index15K2(4) - ((Index15K2(4) - Index15K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index15K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                ' Example: 29000 lb at exactly 15000 ft gives 2.82 - (2.82 - 3.05) * 0.5 = 2.935.
                CalcIndex = Index15K2(5) - ((Index15K2(5) - Index15K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index15K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index15K2(6) - ((Index15K2(6) - Index15K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index15K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index15K2(7) - ((Index15K2(7) - Index15K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index15K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index15K2(8) - ((Index15K2(8) - Index15K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index15K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index15K2(9) - ((Index15K2(9) - Index15K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                ' Example: 38000 lb at exactly 15000 ft returns the stored 4.
                CalcIndex = Index15K2(10)
            End If

            ''Cruise Alt between 15000 and 20000 ft
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' Example: 17500 ft gives (17500 - 15000) / 5000 = 0.5.
            x = (CruiseAlt - 15000) / (20000 - 15000)
            ' Example at 16000 ft and 18000 lb: x = 0.2, giving 1.79 + (2.2 - 1.79) * 0.2 = 1.872.
            If GrossWeight = 18 Then
                CalcIndex = Index15K2(0) + ((Index20K2(0) - Index15K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' For 19000 lb at 17500 ft, the arguments are 18, 2, 19, then 1.79 and 2.2, then
                ' 1.98 and 2.45, then x = 0.5.
                CalcIndex = Interpolate(18, 2, GrossWeight, Index15K2(0), Index20K2(0), Index15K2(1), Index20K2(1), x)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index15K2(1) + ((Index20K2(1) - Index15K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index15K2(1), Index20K2(1), Index15K2(2), Index20K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index15K2(2) + ((Index20K2(2) - Index15K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index15K2(2), Index20K2(2), Index15K2(3), Index20K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index15K2(3) + ((Index20K2(3) - Index15K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index15K2(3), Index20K2(3), Index15K2(4), Index20K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index15K2(4) + ((Index20K2(4) - Index15K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index15K2(4), Index20K2(4), Index15K2(5), Index20K2(5), x)
            ElseIf GrossWeight = 28 Then
                ' Example at 17500 ft and 28000 lb: 2.82 + (3.55 - 2.82) * 0.5 = 3.185.
                CalcIndex = Index15K2(5) + ((Index20K2(5) - Index15K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index15K2(5), Index20K2(5), Index15K2(6), Index20K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index15K2(6) + ((Index20K2(6) - Index15K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index15K2(6), Index20K2(6), Index15K2(7), Index20K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index15K2(7) + ((Index20K2(7) - Index15K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index15K2(7), Index20K2(7), Index15K2(8), Index20K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index15K2(8) + ((Index20K2(8) - Index15K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index15K2(8), Index20K2(8), Index15K2(9), Index20K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index15K2(9) + ((Index20K2(9) - Index15K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index15K2(9), Index20K2(9), Index15K2(10), Index20K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 19000 ft and 38000 lb: x = 0.8, giving 4 + (5.05 - 4) * 0.8 = 4.84.
                CalcIndex = Index15K2(10) + ((Index20K2(10) - Index15K2(10)) * x)
            End If

            ''Cruise Alt at 20000
        ElseIf CruiseAlt = 20000 Then
            ' At exactly 20000 ft, each column result is taken straight from the 20000 ft row, or
            ' is the midpoint of two neighbouring entries for an odd thousand.
            If GrossWeight = 18 Then
                ' This 2.2 is where the 15000 to 20000 ft band ends and the 20000 to 25000 ft band
                ' begins for the 18000 lb column.
                CalcIndex = Index20K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                CalcIndex = Index20K2(0) - ((Index20K2(0) - Index20K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index20K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index20K2(1) - ((Index20K2(1) - Index20K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index20K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index20K2(2) - ((Index20K2(2) - Index20K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index20K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index20K2(3) - ((Index20K2(3) - Index20K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index20K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index20K2(4) - ((Index20K2(4) - Index20K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index20K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index20K2(5) - ((Index20K2(5) - Index20K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index20K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                ' Example: 31000 lb at exactly 20000 ft gives 3.82 - (3.82 - 4.12) * 0.5 = 3.97.
                CalcIndex = Index20K2(6) - ((Index20K2(6) - Index20K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index20K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index20K2(7) - ((Index20K2(7) - Index20K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index20K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index20K2(8) - ((Index20K2(8) - Index20K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index20K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index20K2(9) - ((Index20K2(9) - Index20K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                ' Example: 38000 lb at exactly 20000 ft returns 5.05.
                CalcIndex = Index20K2(10)
            End If

            ''Cruise Alt between 20000 and 25000 ft
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' Example: 22000 ft gives (22000 - 20000) / 5000 = 0.4.
            x = (CruiseAlt - 20000) / (25000 - 20000)
            ' Example at 21000 ft and 18000 lb: x = 0.2, giving 2.2 + (2.6 - 2.2) * 0.2 = 2.28.
            If GrossWeight = 18 Then
                CalcIndex = Index20K2(0) + ((Index25K2(0) - Index20K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CalcIndex = Interpolate(18, 2, GrossWeight, Index20K2(0), Index25K2(0), Index20K2(1), Index25K2(1), x)
            ElseIf GrossWeight = 20 Then
                ' Example at 22000 ft and 20000 lb: 2.45 + (2.92 - 2.45) * 0.4 = 2.638.
                CalcIndex = Index20K2(1) + ((Index25K2(1) - Index20K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index20K2(1), Index25K2(1), Index20K2(2), Index25K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index20K2(2) + ((Index25K2(2) - Index20K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index20K2(2), Index25K2(2), Index20K2(3), Index25K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index20K2(3) + ((Index25K2(3) - Index20K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index20K2(3), Index25K2(3), Index20K2(4), Index25K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index20K2(4) + ((Index25K2(4) - Index20K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index20K2(4), Index25K2(4), Index20K2(5), Index25K2(5), x)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index20K2(5) + ((Index25K2(5) - Index20K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index20K2(5), Index25K2(5), Index20K2(6), Index25K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index20K2(6) + ((Index25K2(6) - Index20K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index20K2(6), Index25K2(6), Index20K2(7), Index25K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index20K2(7) + ((Index25K2(7) - Index20K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index20K2(7), Index25K2(7), Index20K2(8), Index25K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index20K2(8) + ((Index25K2(8) - Index20K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index20K2(8), Index25K2(8), Index20K2(9), Index25K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index20K2(9) + ((Index25K2(9) - Index20K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index20K2(9), Index25K2(9), Index20K2(10), Index25K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 24000 ft and 38000 lb: x = 0.8, giving 5.05 + (6.13 - 5.05) * 0.8 =
                ' 5.914.
                CalcIndex = Index20K2(10) + ((Index25K2(10) - Index20K2(10)) * x)
            End If

            ''Cruise Alt at 25000
        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25000 ft, the weight blend uses only this row's neighbouring entries.
            If GrossWeight = 18 Then
                CalcIndex = Index25K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                CalcIndex = Index25K2(0) - ((Index25K2(0) - Index25K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index25K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index25K2(1) - ((Index25K2(1) - Index25K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index25K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                ' Example: 23000 lb at exactly 25000 ft gives 3.22 - (3.22 - 3.58) * 0.5 = 3.40.
                CalcIndex = Index25K2(2) - ((Index25K2(2) - Index25K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index25K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index25K2(3) - ((Index25K2(3) - Index25K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index25K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index25K2(4) - ((Index25K2(4) - Index25K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index25K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index25K2(5) - ((Index25K2(5) - Index25K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index25K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index25K2(6) - ((Index25K2(6) - Index25K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index25K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index25K2(7) - ((Index25K2(7) - Index25K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index25K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index25K2(8) - ((Index25K2(8) - Index25K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index25K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                ' Example: 37000 lb at exactly 25000 ft gives 5.75 - (5.75 - 6.13) * 0.5 = 5.94.
                CalcIndex = Index25K2(9) - ((Index25K2(9) - Index25K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                CalcIndex = Index25K2(10)
            End If

            ''Cruise Alt between 25000 and 30000 ft
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' Because both ends are excluded, 25000 ft and 30000 ft go to their exact-row
            ' branches. Here x runs from 0.0002 at 25001 ft to 0.9998 at 29999 ft. Example: 26000
            ' ft gives 0.2.
            x = (CruiseAlt - 25000) / (30000 - 25000)
            If GrossWeight = 18 Then
                ' Example at 26000 ft and 18000 lb: 2.6 + (3.03 - 2.6) * 0.2 = 2.686.
                CalcIndex = Index25K2(0) + ((Index30K2(0) - Index25K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CalcIndex = Interpolate(18, 2, GrossWeight, Index25K2(0), Index30K2(0), Index25K2(1), Index30K2(1), x)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index25K2(1) + ((Index30K2(1) - Index25K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index25K2(1), Index30K2(1), Index25K2(2), Index30K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index25K2(2) + ((Index30K2(2) - Index25K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index25K2(2), Index30K2(2), Index25K2(3), Index30K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index25K2(3) + ((Index30K2(3) - Index25K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index25K2(3), Index30K2(3), Index25K2(4), Index30K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index25K2(4) + ((Index30K2(4) - Index25K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index25K2(4), Index30K2(4), Index25K2(5), Index30K2(5), x)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index25K2(5) + ((Index30K2(5) - Index25K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                ' For 29000 lb at 27500 ft, the arguments are 28, 2, 29, then 4.22 and 4.98 for
                ' the 28000 lb column, then 4.6 and 5.4 for the 30000 lb column, then x = 0.5.
                CalcIndex = Interpolate(28, 2, GrossWeight, Index25K2(5), Index30K2(5), Index25K2(6), Index30K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index25K2(6) + ((Index30K2(6) - Index25K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index25K2(6), Index30K2(6), Index25K2(7), Index30K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index25K2(7) + ((Index30K2(7) - Index25K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index25K2(7), Index30K2(7), Index25K2(8), Index30K2(8), x)
            ElseIf GrossWeight = 34 Then
                ' Example at 27500 ft (x = 0.5) and 34000 lb: 5.32 + (6.33 - 5.32) * 0.5 = 5.825.
                CalcIndex = Index25K2(8) + ((Index30K2(8) - Index25K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index25K2(8), Index30K2(8), Index25K2(9), Index30K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index25K2(9) + ((Index30K2(9) - Index25K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index25K2(9), Index30K2(9), Index25K2(10), Index30K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 29000 ft and 38000 lb: x = 0.8, giving 6.13 + (7.39 - 6.13) * 0.8 =
                ' 7.138.
                CalcIndex = Index25K2(10) + ((Index30K2(10) - Index25K2(10)) * x)
            End If

            ''Cruise Alt at 30000
        ElseIf CruiseAlt = 30000 Then
            ' This branch is taken only when CruiseAlt equals 30000 exactly. Any altitude from
            ' 30001 ft up to 34999 ft goes to the band below instead.
            If GrossWeight = 18 Then
                CalcIndex = Index30K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                CalcIndex = Index30K2(0) - ((Index30K2(0) - Index30K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index30K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index30K2(1) - ((Index30K2(1) - Index30K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index30K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index30K2(2) - ((Index30K2(2) - Index30K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index30K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index30K2(3) - ((Index30K2(3) - Index30K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index30K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index30K2(4) - ((Index30K2(4) - Index30K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index30K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index30K2(5) - ((Index30K2(5) - Index30K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index30K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index30K2(6) - ((Index30K2(6) - Index30K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index30K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                ' Example: 33000 lb at exactly 30000 ft gives 5.83 - (5.83 - 6.33) * 0.5 = 6.08.
                CalcIndex = Index30K2(7) - ((Index30K2(7) - Index30K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index30K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index30K2(8) - ((Index30K2(8) - Index30K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index30K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index30K2(9) - ((Index30K2(9) - Index30K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                ' Example: 38000 lb at exactly 30000 ft returns 7.39.
                CalcIndex = Index30K2(10)
            End If

            ''Cruise Alt between 30000 and 35000 ft
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' Example: 31000 ft gives (31000 - 30000) / 5000 = 0.2, and 34999 ft gives 0.9998.
            x = (CruiseAlt - 30000) / (35000 - 30000)
            If GrossWeight = 18 Then
                ' Example at 33000 ft (x = 0.6) and 18000 lb: 3.03 + (3.48 - 3.03) * 0.6 = 3.30.
                CalcIndex = Index30K2(0) + ((Index35K2(0) - Index30K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CalcIndex = Interpolate(18, 2, GrossWeight, Index30K2(0), Index35K2(0), Index30K2(1), Index35K2(1), x)
            ElseIf GrossWeight = 20 Then
                ' Example at 33000 ft and 20000 lb: x = 0.6, giving 3.4 + (3.9 - 3.4) * 0.6 = 3.7.
                CalcIndex = Index30K2(1) + ((Index35K2(1) - Index30K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index30K2(1), Index35K2(1), Index30K2(2), Index35K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index30K2(2) + ((Index35K2(2) - Index30K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index30K2(2), Index35K2(2), Index30K2(3), Index35K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index30K2(3) + ((Index35K2(3) - Index30K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index30K2(3), Index35K2(3), Index30K2(4), Index35K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index30K2(4) + ((Index35K2(4) - Index30K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index30K2(4), Index35K2(4), Index30K2(5), Index35K2(5), x)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index30K2(5) + ((Index35K2(5) - Index30K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index30K2(5), Index35K2(5), Index30K2(6), Index35K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index30K2(6) + ((Index35K2(6) - Index30K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index30K2(6), Index35K2(6), Index30K2(7), Index35K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index30K2(7) + ((Index35K2(7) - Index30K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index30K2(7), Index35K2(7), Index30K2(8), Index35K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index30K2(8) + ((Index35K2(8) - Index30K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index30K2(8), Index35K2(8), Index30K2(9), Index35K2(9), x)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index30K2(9) + ((Index35K2(9) - Index30K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index30K2(9), Index35K2(9), Index30K2(10), Index35K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 32500 ft and 38000 lb: x = 0.5, giving 7.39 + (9.23 - 7.39) * 0.5 =
                ' 8.31.
                CalcIndex = Index30K2(10) + ((Index35K2(10) - Index30K2(10)) * x)
            End If

            ''Cruise Alt at 35000
        ElseIf CruiseAlt = 35000 Then
            If GrossWeight = 18 Then
                CalcIndex = Index35K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                ' Example: 19000 lb at exactly 35000 ft gives 3.48 - (3.48 - 3.9) * 0.5 = 3.69.
                CalcIndex = Index35K2(0) - ((Index35K2(0) - Index35K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index35K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index35K2(1) - ((Index35K2(1) - Index35K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index35K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index35K2(2) - ((Index35K2(2) - Index35K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index35K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index35K2(3) - ((Index35K2(3) - Index35K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index35K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index35K2(4) - ((Index35K2(4) - Index35K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index35K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index35K2(5) - ((Index35K2(5) - Index35K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index35K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index35K2(6) - ((Index35K2(6) - Index35K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index35K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index35K2(7) - ((Index35K2(7) - Index35K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index35K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                ' Example: 35000 lb at exactly 35000 ft gives 7.63 - (7.63 - 8.43) * 0.5 = 8.03.
                CalcIndex = Index35K2(8) - ((Index35K2(8) - Index35K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index35K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index35K2(9) - ((Index35K2(9) - Index35K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                ' Example: 38000 lb at exactly 35000 ft returns 9.23.
                CalcIndex = Index35K2(10)
            End If

            ''Cruise Alt between 35000 and 40000 ft
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' Example: 36000 ft gives (36000 - 35000) / 5000 = 0.2. At 39999 ft, x is 0.9998, so
            ' results come just short of the 40000 ft row.
            x = (CruiseAlt - 35000) / (40000 - 35000)
            If GrossWeight = 18 Then
                ' Example at 36000 ft and 18000 lb: 3.48 + (4 - 3.48) * 0.2 = 3.584.
                CalcIndex = Index35K2(0) + ((Index40K2(0) - Index35K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CalcIndex = Interpolate(18, 2, GrossWeight, Index35K2(0), Index40K2(0), Index35K2(1), Index40K2(1), x)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index35K2(1) + ((Index40K2(1) - Index35K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index35K2(1), Index40K2(1), Index35K2(2), Index40K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index35K2(2) + ((Index40K2(2) - Index35K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index35K2(2), Index40K2(2), Index35K2(3), Index40K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index35K2(3) + ((Index40K2(3) - Index35K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index35K2(3), Index40K2(3), Index35K2(4), Index40K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index35K2(4) + ((Index40K2(4) - Index35K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index35K2(4), Index40K2(4), Index35K2(5), Index40K2(5), x)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index35K2(5) + ((Index40K2(5) - Index35K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index35K2(5), Index40K2(5), Index35K2(6), Index40K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index35K2(6) + ((Index40K2(6) - Index35K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index35K2(6), Index40K2(6), Index35K2(7), Index40K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index35K2(7) + ((Index40K2(7) - Index35K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index35K2(7), Index40K2(7), Index35K2(8), Index40K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index35K2(8) + ((Index40K2(8) - Index35K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index35K2(8), Index40K2(8), Index35K2(9), Index40K2(9), x)
            ElseIf GrossWeight = 36 Then
                ' Example at 37500 ft (x = 0.5) and 36000 lb: 8.43 + (12 - 8.43) * 0.5 = 10.215.
                CalcIndex = Index35K2(9) + ((Index40K2(9) - Index35K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' For 37000 lb, the arguments are 36, 2, 37, then 8.43 and 12 for the 36000 lb
                ' column, then 9.23 and 12 for the 38000 lb column, then x. Both upper-altitude
                ' arguments here are 12.
                CalcIndex = Interpolate(36, 2, GrossWeight, Index35K2(9), Index40K2(9), Index35K2(10), Index40K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' Example at 37500 ft and 38000 lb: x = 0.5, giving 9.23 + (12 - 9.23) * 0.5 =
                ' 10.615.
                CalcIndex = Index35K2(10) + ((Index40K2(10) - Index35K2(10)) * x)
            End If

            ''Cruise Alt at 40000
        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40000 ft, this row is read directly. The 40000 ft row is the only one
            ' whose last two columns hold equal values.
            If GrossWeight = 18 Then
                CalcIndex = Index40K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                ' Example: 19000 lb at exactly 40000 ft gives 4 - (4 - 4.56) * 0.5 = 4.28.
                CalcIndex = Index40K2(0) - ((Index40K2(0) - Index40K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index40K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index40K2(1) - ((Index40K2(1) - Index40K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index40K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index40K2(2) - ((Index40K2(2) - Index40K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index40K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                CalcIndex = Index40K2(3) - ((Index40K2(3) - Index40K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index40K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                CalcIndex = Index40K2(4) - ((Index40K2(4) - Index40K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index40K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index40K2(5) - ((Index40K2(5) - Index40K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index40K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index40K2(6) - ((Index40K2(6) - Index40K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index40K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index40K2(7) - ((Index40K2(7) - Index40K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index40K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                ' Example: 35000 lb at exactly 40000 ft gives 10.4 - (10.4 - 12) * 0.5 = 11.2.
                CalcIndex = Index40K2(8) - ((Index40K2(8) - Index40K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index40K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                ' Both neighbours are 12 in this row, so m has no effect here and 37000 lb at
                ' 40000 ft returns 12.
                CalcIndex = Index40K2(9) - ((Index40K2(9) - Index40K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                CalcIndex = Index40K2(10)
            End If

            ''Cruise Alt between 40000 and 45000 ft
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' This is the last band. 45000 ft itself goes to the next branch, and anything higher
            ' goes to the final Else. Example: 41000 ft gives (41000 - 40000) / 5000 = 0.2.
            x = (CruiseAlt - 40000) / (45000 - 40000)
            If GrossWeight = 18 Then
                ' Example at 42500 ft and 18000 lb: x = 0.5, giving 4 + (4.63 - 4) * 0.5 = 4.315.
                CalcIndex = Index40K2(0) + ((Index45K2(0) - Index40K2(0)) * x)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                CalcIndex = Interpolate(18, 2, GrossWeight, Index40K2(0), Index45K2(0), Index40K2(1), Index45K2(1), x)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index40K2(1) + ((Index45K2(1) - Index40K2(1)) * x)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                CalcIndex = Interpolate(20, 2, GrossWeight, Index40K2(1), Index45K2(1), Index40K2(2), Index45K2(2), x)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index40K2(2) + ((Index45K2(2) - Index40K2(2)) * x)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                CalcIndex = Interpolate(22, 2, GrossWeight, Index40K2(2), Index45K2(2), Index40K2(3), Index45K2(3), x)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index40K2(3) + ((Index45K2(3) - Index40K2(3)) * x)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                CalcIndex = Interpolate(24, 2, GrossWeight, Index40K2(3), Index45K2(3), Index40K2(4), Index45K2(4), x)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index40K2(4) + ((Index45K2(4) - Index40K2(4)) * x)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                CalcIndex = Interpolate(26, 2, GrossWeight, Index40K2(4), Index45K2(4), Index40K2(5), Index45K2(5), x)
            ElseIf GrossWeight = 28 Then
                ' Example at 42500 ft and 28000 lb: x = 0.5, giving 7.15 + (11.2 - 7.15) * 0.5 =
                ' 9.175.
                CalcIndex = Index40K2(5) + ((Index45K2(5) - Index40K2(5)) * x)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                CalcIndex = Interpolate(28, 2, GrossWeight, Index40K2(5), Index45K2(5), Index40K2(6), Index45K2(6), x)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index40K2(6) + ((Index45K2(6) - Index40K2(6)) * x)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                CalcIndex = Interpolate(30, 2, GrossWeight, Index40K2(6), Index45K2(6), Index40K2(7), Index45K2(7), x)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index40K2(7) + ((Index45K2(7) - Index40K2(7)) * x)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                CalcIndex = Interpolate(32, 2, GrossWeight, Index40K2(7), Index45K2(7), Index40K2(8), Index45K2(8), x)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index40K2(8) + ((Index45K2(8) - Index40K2(8)) * x)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                CalcIndex = Interpolate(34, 2, GrossWeight, Index40K2(8), Index45K2(8), Index40K2(9), Index45K2(9), x)
            ElseIf GrossWeight = 36 Then
                ' For 36000 lb, the result falls as altitude rises in this band. Example at 44000
                ' ft: x = 0.8, giving 12 + (11.2 - 12) * 0.8 = 11.36.
                CalcIndex = Index40K2(9) + ((Index45K2(9) - Index40K2(9)) * x)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                CalcIndex = Interpolate(36, 2, GrossWeight, Index40K2(9), Index45K2(9), Index40K2(10), Index45K2(10), x)
            ElseIf GrossWeight = 38 Then
                ' In this band the 45000 ft row is lower than the 40000 ft row for the 36000 and
                ' 38000 lb columns, so the index falls as altitude rises. Example at 42500 ft and
                ' 38000 lb: 12 + (11.2 - 12) * 0.5 = 11.6.
                CalcIndex = Index40K2(10) + ((Index45K2(10) - Index40K2(10)) * x)
            End If

            ''Cruise Alt at 45000
        ElseIf CruiseAlt = 45000 Then
            ' 45000 ft is the highest altitude that can give a non-zero result. CruiseAlt of 45001
            ' or more fails every test above and reaches the final Else.
            If GrossWeight = 18 Then
                CalcIndex = Index45K2(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                m = (GrossWeight - 18) / (2)
                ' Example: 19000 lb at exactly 45000 ft gives 4.63 - (4.63 - 5.33) * 0.5 = 4.98.
                CalcIndex = Index45K2(0) - ((Index45K2(0) - Index45K2(1)) * m)
            ElseIf GrossWeight = 20 Then
                CalcIndex = Index45K2(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                m = (GrossWeight - 20) / (2)
                CalcIndex = Index45K2(1) - ((Index45K2(1) - Index45K2(2)) * m)
            ElseIf GrossWeight = 22 Then
                CalcIndex = Index45K2(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                m = (GrossWeight - 22) / (2)
                CalcIndex = Index45K2(2) - ((Index45K2(2) - Index45K2(3)) * m)
            ElseIf GrossWeight = 24 Then
                CalcIndex = Index45K2(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                m = (GrossWeight - 24) / (2)
                ' Example: 25000 lb at exactly 45000 ft gives 7.33 - (7.33 - 9) * 0.5 = 8.165.
                CalcIndex = Index45K2(3) - ((Index45K2(3) - Index45K2(4)) * m)
            ElseIf GrossWeight = 26 Then
                CalcIndex = Index45K2(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                m = (GrossWeight - 26) / (2)
                ' Example: 27000 lb at exactly 45000 ft gives 9 - (9 - 11.2) * 0.5 = 10.1.
                CalcIndex = Index45K2(4) - ((Index45K2(4) - Index45K2(5)) * m)
            ElseIf GrossWeight = 28 Then
                CalcIndex = Index45K2(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                m = (GrossWeight - 28) / (2)
                CalcIndex = Index45K2(5) - ((Index45K2(5) - Index45K2(6)) * m)
            ElseIf GrossWeight = 30 Then
                CalcIndex = Index45K2(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                m = (GrossWeight - 30) / (2)
                CalcIndex = Index45K2(6) - ((Index45K2(6) - Index45K2(7)) * m)
            ElseIf GrossWeight = 32 Then
                CalcIndex = Index45K2(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                m = (GrossWeight - 32) / (2)
                CalcIndex = Index45K2(7) - ((Index45K2(7) - Index45K2(8)) * m)
            ElseIf GrossWeight = 34 Then
                CalcIndex = Index45K2(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                m = (GrossWeight - 34) / (2)
                CalcIndex = Index45K2(8) - ((Index45K2(8) - Index45K2(9)) * m)
            ElseIf GrossWeight = 36 Then
                CalcIndex = Index45K2(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                m = (GrossWeight - 36) / (2)
                CalcIndex = Index45K2(9) - ((Index45K2(9) - Index45K2(10)) * m)
            ElseIf GrossWeight = 38 Then
                CalcIndex = Index45K2(10)
            End If
        Else
            ' Negative altitudes and any altitude above 45000 ft end here and return 0, the same
            ' value as sea level.
            CalcIndex = 0
        End If
        ' Assigning to the function name sets the return value. Every branch above reaches this
        ' single exit.
        MilFuelIndex = CalcIndex
    End Function

End Class
