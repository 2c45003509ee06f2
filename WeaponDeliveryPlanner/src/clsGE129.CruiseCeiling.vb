Partial Public Class clsGE129

    ''' <summary>
    ''' Interpolates a ceiling from nine drag-index curves (0 to 400 in steps of 50), each sampled
    ''' at eight weights (20,000 to 48,000 lb in steps of 4,000). Any input outside those ranges
    ''' matches no branch and returns 0. That includes a negative weight, a drag index below 0 or
    ''' above 400, and a NaN drag index. Callers must therefore treat 0 as "no chart value" rather
    ''' than as a ceiling. Nothing is extrapolated beyond the chart edges.
    ''' </summary>
    Public Function CruiseCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Double) As Integer

        ' The preset 0 is what every unmatched combination of DragIndex and Weight falls through
        ' with.
        CruiseCeiling = 0

        ' Each array has eight entries, indexes 0 to 7, for weights of 20, 24, 28, 32, 36, 40, 44
        ' and 48 thousand lb, so index i stands for 20 + 4 × i. The branches below hard-code that
        ' spacing. Adding or moving a sample point means changing every weight bound and every "/
        ' 4" as well.
        Dim Chart1(7) As Integer
        ' Each array holds one drag-index curve: ChartK is drag index 50 × (K - 1), so Chart2 is
        ' 50 and Chart9 is 400. All nine are locals filled again on every call, so no value
        ' carries over between calls.
        Dim Chart2(7) As Integer
        Dim Chart3(7) As Integer
        Dim Chart4(7) As Integer
        Dim Chart5(7) As Integer
        Dim Chart6(7) As Integer
        Dim Chart7(7) As Integer
        Dim Chart8(7) As Integer
        Dim Chart9(7) As Integer
        ' Weight holds the gross weight in whole thousands of pounds. Every branch compares it
        ' with the sample points 20 to 48.
        Dim Weight As Integer
        ' ChartNext first holds the fraction of the way between two drag-index curves. In the
        ' between-weight cases it is then overwritten with the ceiling at the heavier weight
        ' point.
        Dim ChartNext As Double
        ' ChartMain holds the drag-interpolated ceiling at the lighter weight point. It is set
        ' only where both drag and weight fall between sample points. Like ChartNext it stays a
        ' Double, so rounding happens once, when CruiseCeiling is assigned.
        Dim ChartMain As Double
        ' This is the fraction of the way between two weight points. Because Weight is an Integer,
        ' it can only be 0.25, 0.5 or 0.75.
        Dim Interpolate As Double

        ' Chart1 stays at 42200 from index 3 (32,000 lb) upward, so any accepted weight from 32 to
        ' 48 at zero drag returns 42200. Interpolating across a flat run like this always gives
        ' the flat value.
        Chart1(0) = 51900  '0 DI
        ' Chart1 falls by 3800, 3100 and 2800 over its first three gaps. The slope changes from
        ' gap to gap, so the interpolation is piecewise and not one straight line across all
        ' weights.
        Chart1(1) = 48100  '0 DI
        Chart1(2) = 45000  '0 DI
        Chart1(3) = 42200  '0 DI
        Chart1(4) = 42200  '0 DI
        Chart1(5) = 42200  '0 DI
        Chart1(6) = 42200  '0 DI
        Chart1(7) = 42200  '0 DI

        ' Every Chart2 entry is the exact mean of the Chart1 and Chart3 entries at the same index,
        ' for example (51900 + 48100) / 2 = 50000. As a result, at each weight point the values
        ' for drag 0 to 100 lie on one straight line. Changing Chart2 alone would put a bend at
        ' drag index 50.
        Chart2(0) = 50000  '50 DI
        Chart2(1) = 46300  '50 DI
        Chart2(2) = 43200  '50 DI
        Chart2(3) = 40400  '50 DI
        Chart2(4) = 39150  '50 DI
        Chart2(5) = 38100  '50 DI
        Chart2(6) = 38100  '50 DI
        Chart2(7) = 38100  '50 DI

        ' Chart3 stays at 34000 from 40 to 48, so weights of 40 or more at drag index 100 all
        ' return 34000.
        Chart3(0) = 48100  '100 DI
        Chart3(1) = 44500  '100 DI
        Chart3(2) = 41400  '100 DI
        Chart3(3) = 38600  '100 DI
        Chart3(4) = 36100  '100 DI
        Chart3(5) = 34000  '100 DI
        Chart3(6) = 34000  '100 DI
        Chart3(7) = 34000  '100 DI

        ' Chart4 is the mean of Chart3 and Chart5 at every index, so drag 100 to 200 is also one
        ' straight line per weight point. Its last two entries are both 31050.
        Chart4(0) = 44550  '150 DI
        Chart4(1) = 42750  '150 DI
        Chart4(2) = 39650  '150 DI
        Chart4(3) = 36850  '150 DI
        Chart4(4) = 34350  '150 DI
        Chart4(5) = 32200  '150 DI
        Chart4(6) = 31050  '150 DI
        Chart4(7) = 31050  '150 DI

        ' Chart5 has the same value at 20 and 24, so weights 20 to 24 at drag index 200 all return
        ' 41000.
        Chart5(0) = 41000  '200 DI
        Chart5(1) = 41000  '200 DI
        Chart5(2) = 37900  '200 DI
        Chart5(3) = 35100  '200 DI
        Chart5(4) = 32600  '200 DI
        Chart5(5) = 30400  '200 DI
        Chart5(6) = 28100  '200 DI
        Chart5(7) = 28100  '200 DI

        ' Chart6 is the mean of Chart5 and Chart7 at every index. It starts flat at 37750 for 20
        ' and 24.
        Chart6(0) = 37750  '250 DI
        Chart6(1) = 37750  '250 DI
        Chart6(2) = 36200  '250 DI
        Chart6(3) = 33500  '250 DI
        Chart6(4) = 31000  '250 DI
        Chart6(5) = 28700  '250 DI
        Chart6(6) = 26500  '250 DI
        Chart6(7) = 25600  '250 DI

        ' Chart7 holds 34500 from 20 up to 28 before it starts to fall.
        Chart7(0) = 34500   '300 DI
        Chart7(1) = 34500   '300 DI
        Chart7(2) = 34500   '300 DI
        Chart7(3) = 31900   '300 DI
        Chart7(4) = 29400   '300 DI
        Chart7(5) = 27000   '300 DI
        Chart7(6) = 24900   '300 DI
        Chart7(7) = 23100   '300 DI

        ' Chart8 is the mean of Chart7 and Chart9 at every index. That is why Chart8(3) is 30675,
        ' the only chart value that is not a multiple of 50.
        Chart8(0) = 33350   '350 DI
        Chart8(1) = 33350   '350 DI
        Chart8(2) = 33350   '350 DI
        Chart8(3) = 30675   '350 DI
        Chart8(4) = 28150   '350 DI
        Chart8(5) = 25750   '350 DI
        Chart8(6) = 23550   '350 DI
        Chart8(7) = 21800   '350 DI

        ' Chart9 is the highest-drag curve. It holds 32200 from 20 to 28 and ends at the lowest
        ' chart value, 20500.
        Chart9(0) = 32200   '400 DI
        Chart9(1) = 32200   '400 DI
        Chart9(2) = 32200   '400 DI
        Chart9(3) = 29450   '400 DI
        Chart9(4) = 26900   '400 DI
        Chart9(5) = 24500   '400 DI
        Chart9(6) = 22200   '400 DI
        ' Down every column, values fall strictly from Chart1 to Chart9, and along every array
        ' they never rise. Since rounding keeps that order, for a fixed weight a higher drag index
        ' never returns a higher ceiling, and for a fixed drag index a heavier weight never does.
        Chart9(7) = 20500   '400 DI

        ' The "/" operator divides as Double, and the assignment to an Integer rounds to the
        ' nearest whole number, with halves going to the even number. So 22,400 gives 22, 22,600
        ' gives 23, 22,500 gives 22 and 23,500 gives 24. Gross weights from 19,500 to 48,500
        ' therefore land in 20 to 48 and are accepted, while 19,499 and 48,501 return 0. Weight
        ' interpolation only ever works in steps of 1,000 lb.
        Weight = GrossWeight / 1000

        ' Each exact curve value needs its own branch because the between-curve tests below use
        ' strict < and >. Without this branch, DragIndex 0 would match nothing and return 0. The
        ' test is exact equality on a Double, so a value such as 0.0000001 goes to the next branch
        ' instead, where it gives almost the same ceiling.
        If DragIndex = 0 Then
            ' Exact sample weights and the gaps between them are separate strict ranges, so each
            ' sample point needs its own equality test. Removing one would make that weight return
            ' 0.
            If Weight = 20 Then
                ' 51900 is the largest value any accepted input can return. Every other result is
                ' a weighted average of chart values no greater than it.
                CruiseCeiling = Chart1(0)
            ElseIf Weight > 20 And Weight < 24 Then
                ' Weight - 20 is an Integer, but "/" still returns a Double, so Weight 22 gives
                ' 0.5. Integer division "\" would truncate every fraction to 0 and always return
                ' the lighter weight point.
                Interpolate = (Weight - 20) / 4
                ' This interpolates linearly down from the lighter weight point. For Weight 22:
                ' 51900 - (51900 - 48100) × 0.5 = 50000. The Double result is rounded to Integer
                ' on assignment.
                CruiseCeiling = Chart1(0) - ((Chart1(0) - Chart1(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart1(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                ' For Weight 26 the fraction is 0.5, giving 48100 - 3100 × 0.5 = 46550. For Weight
                ' 27 it is 0.75, giving 45775.
                CruiseCeiling = Chart1(1) - ((Chart1(1) - Chart1(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart1(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                ' For Weight 29: 45000 - (45000 - 42200) × 0.25 = 44300. Past this gap the
                ' zero-drag curve is flat.
                CruiseCeiling = Chart1(2) - ((Chart1(2) - Chart1(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart1(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = Chart1(3) - ((Chart1(3) - Chart1(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart1(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart1(4) - ((Chart1(4) - Chart1(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart1(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart1(5) - ((Chart1(5) - Chart1(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart1(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = Chart1(6) - ((Chart1(6) - Chart1(7)) * Interpolate)
            ElseIf Weight = 48 Then
                ' 48 is the heaviest accepted point, and Weight 49 or more returns 0 in every drag
                ' branch.
                CruiseCeiling = Chart1(7)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' This is the fraction between the 0 and 50 curves, and it is always strictly between
            ' 0 and 1 here. DragIndex 25 gives 0.5.
            ChartNext = (DragIndex - 0) / 50
            ' The weight tests in each between-curve band have the same layout as the exact-drag
            ' branches: eight sample points and seven gaps, so fifteen outcomes in all. Weights
            ' outside 20 to 48 match none of them and keep the preset 0.
            If Weight = 20 Then
                ' Weight sits on a sample point here, so only the drag fraction is applied. For
                ' Weight 20 and DragIndex 25: 51900 - (51900 - 50000) × 0.5 = 50950.
                CruiseCeiling = Chart1(0) - ((Chart1(0) - Chart2(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ' ChartMain has to be computed before the next line overwrites ChartNext. If the
                ' two lines were swapped, an interpolated ceiling would be used as the drag
                ' fraction.
                ChartMain = Chart1(0) - ((Chart1(0) - Chart2(0)) * ChartNext)
                ' The right-hand side still reads ChartNext as the drag fraction, because the
                ' whole expression is evaluated before the assignment. After this line ChartNext
                ' holds the ceiling at the heavier weight point, at the same drag fraction.
                ChartNext = Chart1(1) - ((Chart1(1) - Chart2(1)) * ChartNext)
                ' Interpolate depends only on Weight, so its place in this group does not matter.
                ' The only order that matters is ChartMain before ChartNext.
                Interpolate = (Weight - 20) / 4
                ' The result is a weighted average of the four surrounding chart values. It
                ' therefore always lies between the smallest and largest of them and fits in an
                ' Integer.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart1(1) - ((Chart1(1) - Chart2(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart1(1) - ((Chart1(1) - Chart2(1)) * ChartNext)
                ' For DragIndex 25 and Weight 26: ChartMain = 48100 - 1800 × 0.5 = 47200 and
                ' ChartNext = 45000 - 1800 × 0.5 = 44100. The result is 47200 - 3100 × 0.5 =
                ' 45650.
                ChartNext = Chart1(2) - ((Chart1(2) - Chart2(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart1(2) - ((Chart1(2) - Chart2(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart1(2) - ((Chart1(2) - Chart2(2)) * ChartNext)
                ' For DragIndex 25 and Weight 30: ChartMain = 44100, ChartNext = 42200 - 1800 ×
                ' 0.5 = 41300, and the result is 44100 - 2800 × 0.5 = 42700.
                ChartNext = Chart1(3) - ((Chart1(3) - Chart2(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart1(3) - ((Chart1(3) - Chart2(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart1(3) - ((Chart1(3) - Chart2(3)) * ChartNext)
                ChartNext = Chart1(4) - ((Chart1(4) - Chart2(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart1(4) - ((Chart1(4) - Chart2(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart1(4) - ((Chart1(4) - Chart2(4)) * ChartNext)
                ChartNext = Chart1(5) - ((Chart1(5) - Chart2(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                ' For DragIndex 10 and Weight 38 the drag fraction is 0.2. ChartMain = 42200 -
                ' 3050 × 0.2 = 41590, ChartNext = 42200 - 4100 × 0.2 = 41380, and the result is
                ' 41590 - 210 × 0.5 = 41485.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart1(5) - ((Chart1(5) - Chart2(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart1(5) - ((Chart1(5) - Chart2(5)) * ChartNext)
                ChartNext = Chart1(6) - ((Chart1(6) - Chart2(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart1(6) - ((Chart1(6) - Chart2(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart1(6) - ((Chart1(6) - Chart2(6)) * ChartNext)
                ChartNext = Chart1(7) - ((Chart1(7) - Chart2(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                ' For DragIndex 25 at Weight 48: 42200 - (42200 - 38100) × 0.5 = 40150.
                CruiseCeiling = Chart1(7) - ((Chart1(7) - Chart2(7)) * ChartNext)
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads only Chart2, following the same pattern as DragIndex 0. A
            ' value such as 49.9999 goes through the between-curve branch instead and gives nearly
            ' the same result.
            If Weight = 20 Then
                CruiseCeiling = Chart2(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' For Weight 22 at drag index 50: 50000 - (50000 - 46300) × 0.5 = 48150.
                CruiseCeiling = Chart2(0) - ((Chart2(0) - Chart2(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart2(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart2(1) - ((Chart2(1) - Chart2(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart2(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = Chart2(2) - ((Chart2(2) - Chart2(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart2(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                ' For Weight 34: 40400 - 1250 × 0.5 = 39775.
                CruiseCeiling = Chart2(3) - ((Chart2(3) - Chart2(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart2(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                ' For Weight 37: 39150 - 1050 × 0.25 = 38887.5. That is stored as 38888, because
                ' the half goes to the even number, which here is the higher one.
                CruiseCeiling = Chart2(4) - ((Chart2(4) - Chart2(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart2(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart2(5) - ((Chart2(5) - Chart2(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart2(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                ' Chart2(6) and Chart2(7) are both 38100, so weights 45 to 47 give 38100, the same
                ' as the two sample points.
                CruiseCeiling = Chart2(6) - ((Chart2(6) - Chart2(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart2(7)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' This is the fraction between the 50 and 100 curves; DragIndex 75 gives 0.5.
            ChartNext = (DragIndex - 50) / 50
            If Weight = 20 Then
                ' For DragIndex 60 at Weight 20 the fraction is 0.2: 50000 - 1900 × 0.2 = 49620.
                CruiseCeiling = Chart2(0) - ((Chart2(0) - Chart3(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ' Worked example for DragIndex 75 and Weight 22. ChartMain = 50000 - (50000 -
                ' 48100) × 0.5 = 49050. ChartNext = 46300 - (46300 - 44500) × 0.5 = 45400. The
                ' result is 49050 - (49050 - 45400) × 0.5 = 47225.
                ChartMain = Chart2(0) - ((Chart2(0) - Chart3(0)) * ChartNext)
                ChartNext = Chart2(1) - ((Chart2(1) - Chart3(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart2(1) - ((Chart2(1) - Chart3(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart2(1) - ((Chart2(1) - Chart3(1)) * ChartNext)
                ChartNext = Chart2(2) - ((Chart2(2) - Chart3(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart2(2) - ((Chart2(2) - Chart3(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart2(2) - ((Chart2(2) - Chart3(2)) * ChartNext)
                ' For DragIndex 90 and Weight 30 the fraction is 0.8. ChartMain = 43200 - 1800 ×
                ' 0.8 = 41760, ChartNext = 40400 - 1800 × 0.8 = 38960, and the result is 41760 -
                ' 2800 × 0.5 = 40360. Because Chart2 is the mean of its neighbours, ChartMain
                ' equals Chart1(2) - (45000 - 41400) × 0.9 exactly.
                ChartNext = Chart2(3) - ((Chart2(3) - Chart3(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart2(3) - ((Chart2(3) - Chart3(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart2(3) - ((Chart2(3) - Chart3(3)) * ChartNext)
                ChartNext = Chart2(4) - ((Chart2(4) - Chart3(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart2(4) - ((Chart2(4) - Chart3(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart2(4) - ((Chart2(4) - Chart3(4)) * ChartNext)
                ChartNext = Chart2(5) - ((Chart2(5) - Chart3(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart2(5) - ((Chart2(5) - Chart3(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart2(5) - ((Chart2(5) - Chart3(5)) * ChartNext)
                ChartNext = Chart2(6) - ((Chart2(6) - Chart3(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart2(6) - ((Chart2(6) - Chart3(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart2(6) - ((Chart2(6) - Chart3(6)) * ChartNext)
                ChartNext = Chart2(7) - ((Chart2(7) - Chart3(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                ' For DragIndex 75 at Weight 46 both drag interpolations give 36050, since Chart2
                ' and Chart3 are flat there. The weight step then changes nothing, and the result
                ' is 36050.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart2(7) - ((Chart2(7) - Chart3(7)) * ChartNext)
            End If
        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads only Chart3.
            If Weight = 20 Then
                CruiseCeiling = Chart3(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' For Weight 22 at drag index 100: 48100 - 3600 × 0.5 = 46300.
                CruiseCeiling = Chart3(0) - ((Chart3(0) - Chart3(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart3(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart3(1) - ((Chart3(1) - Chart3(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart3(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = Chart3(2) - ((Chart3(2) - Chart3(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart3(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                ' For Weight 35: 38600 - 2500 × 0.75 = 36725.
                CruiseCeiling = Chart3(3) - ((Chart3(3) - Chart3(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart3(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart3(4) - ((Chart3(4) - Chart3(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart3(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                ' Chart3(5) and Chart3(6) are equal, so this gap returns 34000 whatever the
                ' fraction.
                CruiseCeiling = Chart3(5) - ((Chart3(5) - Chart3(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart3(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = Chart3(6) - ((Chart3(6) - Chart3(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart3(7)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' This is the fraction between the 100 and 150 curves; DragIndex 130 gives 0.6.
            ChartNext = (DragIndex - 100) / 50
            If Weight = 20 Then
                ' For DragIndex 130 at Weight 20: 48100 - (48100 - 44550) × 0.6 = 45970.
                CruiseCeiling = Chart3(0) - ((Chart3(0) - Chart4(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ChartMain = Chart3(0) - ((Chart3(0) - Chart4(0)) * ChartNext)
                ChartNext = Chart3(1) - ((Chart3(1) - Chart4(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                ' In this band each drag interpolation moves 60 percent of the way from Chart3
                ' toward Chart4 when DragIndex is 130. The gaps between these two curves are 3550,
                ' 1750, 1750, 1750, 1750, 1800, 2950 and 2950 across the eight weight points.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart3(1) - ((Chart3(1) - Chart4(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart3(1) - ((Chart3(1) - Chart4(1)) * ChartNext)
                ChartNext = Chart3(2) - ((Chart3(2) - Chart4(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart3(2) - ((Chart3(2) - Chart4(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart3(2) - ((Chart3(2) - Chart4(2)) * ChartNext)
                ChartNext = Chart3(3) - ((Chart3(3) - Chart4(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart3(3) - ((Chart3(3) - Chart4(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart3(3) - ((Chart3(3) - Chart4(3)) * ChartNext)
                ChartNext = Chart3(4) - ((Chart3(4) - Chart4(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                ' For DragIndex 130 and Weight 33: ChartMain = 38600 - 1750 × 0.6 = 37550 and
                ' ChartNext = 36100 - 1750 × 0.6 = 35050. The result is 37550 - 2500 × 0.25 =
                ' 36925.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart3(4) - ((Chart3(4) - Chart4(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart3(4) - ((Chart3(4) - Chart4(4)) * ChartNext)
                ChartNext = Chart3(5) - ((Chart3(5) - Chart4(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart3(5) - ((Chart3(5) - Chart4(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart3(5) - ((Chart3(5) - Chart4(5)) * ChartNext)
                ChartNext = Chart3(6) - ((Chart3(6) - Chart4(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                ' For DragIndex 130 and Weight 42: ChartMain = 34000 - 1800 × 0.6 = 32920 and
                ' ChartNext = 34000 - 2950 × 0.6 = 32230. The result is 32920 - 690 × 0.5 = 32575.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart3(6) - ((Chart3(6) - Chart4(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart3(6) - ((Chart3(6) - Chart4(6)) * ChartNext)
                ChartNext = Chart3(7) - ((Chart3(7) - Chart4(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart3(7) - ((Chart3(7) - Chart4(7)) * ChartNext)
            End If
        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads only Chart4.
            If Weight = 20 Then
                CruiseCeiling = Chart4(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' For Weight 22 at drag index 150: 44550 - 1800 × 0.5 = 43650.
                CruiseCeiling = Chart4(0) - ((Chart4(0) - Chart4(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart4(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart4(1) - ((Chart4(1) - Chart4(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart4(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = Chart4(2) - ((Chart4(2) - Chart4(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart4(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = Chart4(3) - ((Chart4(3) - Chart4(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart4(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart4(4) - ((Chart4(4) - Chart4(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart4(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart4(5) - ((Chart4(5) - Chart4(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart4(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                ' Both ends of this gap are 31050, so weights 45 to 47 return 31050.
                CruiseCeiling = Chart4(6) - ((Chart4(6) - Chart4(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart4(7)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' This is the fraction between the 150 and 200 curves; DragIndex 175 gives 0.5.
            ChartNext = (DragIndex - 150) / 50
            If Weight = 20 Then
                CruiseCeiling = Chart4(0) - ((Chart4(0) - Chart5(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ChartMain = Chart4(0) - ((Chart4(0) - Chart5(0)) * ChartNext)
                ChartNext = Chart4(1) - ((Chart4(1) - Chart5(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                ' For DragIndex 175 at Weight 24: 42750 - (42750 - 41000) × 0.5 = 41875.
                CruiseCeiling = Chart4(1) - ((Chart4(1) - Chart5(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart4(1) - ((Chart4(1) - Chart5(1)) * ChartNext)
                ChartNext = Chart4(2) - ((Chart4(2) - Chart5(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart4(2) - ((Chart4(2) - Chart5(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart4(2) - ((Chart4(2) - Chart5(2)) * ChartNext)
                ChartNext = Chart4(3) - ((Chart4(3) - Chart5(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart4(3) - ((Chart4(3) - Chart5(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart4(3) - ((Chart4(3) - Chart5(3)) * ChartNext)
                ChartNext = Chart4(4) - ((Chart4(4) - Chart5(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart4(4) - ((Chart4(4) - Chart5(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart4(4) - ((Chart4(4) - Chart5(4)) * ChartNext)
                ChartNext = Chart4(5) - ((Chart4(5) - Chart5(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart4(5) - ((Chart4(5) - Chart5(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart4(5) - ((Chart4(5) - Chart5(5)) * ChartNext)
                ChartNext = Chart4(6) - ((Chart4(6) - Chart5(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                ' For DragIndex 175 and Weight 41: ChartMain = 32200 - 1800 × 0.5 = 31300 and
                ' ChartNext = 31050 - 2950 × 0.5 = 29575. The result is 31300 - 1725 × 0.25 =
                ' 30868.75, stored as 30869.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart4(6) - ((Chart4(6) - Chart5(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart4(6) - ((Chart4(6) - Chart5(6)) * ChartNext)
                ChartNext = Chart4(7) - ((Chart4(7) - Chart5(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                ' For DragIndex 175 at Weight 46 both drag interpolations give 29575, because
                ' Chart4 and Chart5 are each flat from 44 to 48. The result is therefore 29575.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart4(7) - ((Chart4(7) - Chart5(7)) * ChartNext)
            End If
        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads only Chart5.
            If Weight = 20 Then
                CruiseCeiling = Chart5(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                CruiseCeiling = Chart5(0) - ((Chart5(0) - Chart5(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart5(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart5(1) - ((Chart5(1) - Chart5(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart5(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = Chart5(2) - ((Chart5(2) - Chart5(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart5(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = Chart5(3) - ((Chart5(3) - Chart5(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart5(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart5(4) - ((Chart5(4) - Chart5(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart5(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                ' For Weight 43 at drag index 200: 30400 - 2300 × 0.75 = 28675.
                CruiseCeiling = Chart5(5) - ((Chart5(5) - Chart5(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart5(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                ' Chart5(6) and Chart5(7) are both 28100, so this gap returns 28100.
                CruiseCeiling = Chart5(6) - ((Chart5(6) - Chart5(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart5(7)
            End If
        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' This is the fraction between the 200 and 250 curves; DragIndex 210 gives 0.2.
            ChartNext = (DragIndex - 200) / 50
            If Weight = 20 Then
                ' For DragIndex 210 at Weight 20: 41000 - (41000 - 37750) × 0.2 = 40350. A
                ' fraction such as 0.2 is not exact in a Double, so the product can be off in the
                ' last digits, but the rounding to Integer absorbs that.
                CruiseCeiling = Chart5(0) - ((Chart5(0) - Chart6(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ChartMain = Chart5(0) - ((Chart5(0) - Chart6(0)) * ChartNext)
                ChartNext = Chart5(1) - ((Chart5(1) - Chart6(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                ' For DragIndex 210 at Weight 22 both drag interpolations give 40350, since Chart5
                ' and Chart6 are each flat from 20 to 24. The weight step leaves 40350.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart5(1) - ((Chart5(1) - Chart6(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart5(1) - ((Chart5(1) - Chart6(1)) * ChartNext)
                ChartNext = Chart5(2) - ((Chart5(2) - Chart6(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                ' For DragIndex 225 and Weight 26: ChartMain = 41000 - 3250 × 0.5 = 39375 and
                ' ChartNext = 37900 - 1700 × 0.5 = 37050. The result is 38212.5, stored as 38212
                ' because the half goes to the even number.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart5(2) - ((Chart5(2) - Chart6(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart5(2) - ((Chart5(2) - Chart6(2)) * ChartNext)
                ChartNext = Chart5(3) - ((Chart5(3) - Chart6(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart5(3) - ((Chart5(3) - Chart6(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart5(3) - ((Chart5(3) - Chart6(3)) * ChartNext)
                ChartNext = Chart5(4) - ((Chart5(4) - Chart6(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart5(4) - ((Chart5(4) - Chart6(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart5(4) - ((Chart5(4) - Chart6(4)) * ChartNext)
                ChartNext = Chart5(5) - ((Chart5(5) - Chart6(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart5(5) - ((Chart5(5) - Chart6(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart5(5) - ((Chart5(5) - Chart6(5)) * ChartNext)
                ChartNext = Chart5(6) - ((Chart5(6) - Chart6(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart5(6) - ((Chart5(6) - Chart6(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart5(6) - ((Chart5(6) - Chart6(6)) * ChartNext)
                ChartNext = Chart5(7) - ((Chart5(7) - Chart6(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart5(7) - ((Chart5(7) - Chart6(7)) * ChartNext)
            End If
        ElseIf DragIndex = 250 Then
            ' DragIndex exactly 250 reads only Chart6.
            If Weight = 20 Then
                CruiseCeiling = Chart6(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' Chart6(0) and Chart6(1) are both 37750, so weights 21 to 23 at drag index 250
                ' return 37750.
                CruiseCeiling = Chart6(0) - ((Chart6(0) - Chart6(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart6(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                ' For Weight 26: 37750 - 1550 × 0.5 = 36975.
                CruiseCeiling = Chart6(1) - ((Chart6(1) - Chart6(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart6(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = Chart6(2) - ((Chart6(2) - Chart6(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart6(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = Chart6(3) - ((Chart6(3) - Chart6(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart6(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart6(4) - ((Chart6(4) - Chart6(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart6(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart6(5) - ((Chart6(5) - Chart6(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart6(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                ' For Weight 47: 26500 - 900 × 0.75 = 25825.
                CruiseCeiling = Chart6(6) - ((Chart6(6) - Chart6(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart6(7)
            End If
        ElseIf DragIndex > 250 And DragIndex < 300 Then
            ' This is the fraction between the 250 and 300 curves; DragIndex 275 gives 0.5.
            ChartNext = (DragIndex - 250) / 50
            If Weight = 20 Then
                ' For DragIndex 275 at Weight 20: 37750 - 3250 × 0.5 = 36125.
                CruiseCeiling = Chart6(0) - ((Chart6(0) - Chart7(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ChartMain = Chart6(0) - ((Chart6(0) - Chart7(0)) * ChartNext)
                ChartNext = Chart6(1) - ((Chart6(1) - Chart7(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart6(1) - ((Chart6(1) - Chart7(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart6(1) - ((Chart6(1) - Chart7(1)) * ChartNext)
                ChartNext = Chart6(2) - ((Chart6(2) - Chart7(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart6(2) - ((Chart6(2) - Chart7(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart6(2) - ((Chart6(2) - Chart7(2)) * ChartNext)
                ChartNext = Chart6(3) - ((Chart6(3) - Chart7(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart6(3) - ((Chart6(3) - Chart7(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart6(3) - ((Chart6(3) - Chart7(3)) * ChartNext)
                ChartNext = Chart6(4) - ((Chart6(4) - Chart7(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart6(4) - ((Chart6(4) - Chart7(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart6(4) - ((Chart6(4) - Chart7(4)) * ChartNext)
                ChartNext = Chart6(5) - ((Chart6(5) - Chart7(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                ' For DragIndex 275 and Weight 38: ChartMain = 31000 - 1600 × 0.5 = 30200 and
                ' ChartNext = 28700 - 1700 × 0.5 = 27850. The result is 30200 - 2350 × 0.5 =
                ' 29025.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart6(5) - ((Chart6(5) - Chart7(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart6(5) - ((Chart6(5) - Chart7(5)) * ChartNext)
                ChartNext = Chart6(6) - ((Chart6(6) - Chart7(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart6(6) - ((Chart6(6) - Chart7(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart6(6) - ((Chart6(6) - Chart7(6)) * ChartNext)
                ChartNext = Chart6(7) - ((Chart6(7) - Chart7(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart6(7) - ((Chart6(7) - Chart7(7)) * ChartNext)
            End If
        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads only Chart7.
            If Weight = 20 Then
                CruiseCeiling = Chart7(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' Chart7 is flat from 20 to 28, so every weight in this gap and the next returns
                ' 34500 at drag index 300.
                CruiseCeiling = Chart7(0) - ((Chart7(0) - Chart7(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart7(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart7(1) - ((Chart7(1) - Chart7(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart7(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = Chart7(2) - ((Chart7(2) - Chart7(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart7(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                ' For Weight 34: 31900 - 2500 × 0.5 = 30650.
                CruiseCeiling = Chart7(3) - ((Chart7(3) - Chart7(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart7(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart7(4) - ((Chart7(4) - Chart7(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart7(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart7(5) - ((Chart7(5) - Chart7(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart7(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = Chart7(6) - ((Chart7(6) - Chart7(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart7(7)
            End If
        ElseIf DragIndex > 300 And DragIndex < 350 Then
            ' This is the fraction between the 300 and 350 curves; DragIndex 320 gives 0.4.
            ChartNext = (DragIndex - 300) / 50
            If Weight = 20 Then
                ' For DragIndex 320 at Weight 20: 34500 - 1150 × 0.4 = 34040.
                CruiseCeiling = Chart7(0) - ((Chart7(0) - Chart8(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ChartMain = Chart7(0) - ((Chart7(0) - Chart8(0)) * ChartNext)
                ChartNext = Chart7(1) - ((Chart7(1) - Chart8(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart7(1) - ((Chart7(1) - Chart8(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart7(1) - ((Chart7(1) - Chart8(1)) * ChartNext)
                ChartNext = Chart7(2) - ((Chart7(2) - Chart8(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart7(2) - ((Chart7(2) - Chart8(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart7(2) - ((Chart7(2) - Chart8(2)) * ChartNext)
                ChartNext = Chart7(3) - ((Chart7(3) - Chart8(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart7(3) - ((Chart7(3) - Chart8(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart7(3) - ((Chart7(3) - Chart8(3)) * ChartNext)
                ChartNext = Chart7(4) - ((Chart7(4) - Chart8(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart7(4) - ((Chart7(4) - Chart8(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart7(4) - ((Chart7(4) - Chart8(4)) * ChartNext)
                ChartNext = Chart7(5) - ((Chart7(5) - Chart8(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                ' For DragIndex 320 and Weight 39: ChartMain = 29400 - 1250 × 0.4 = 28900 and
                ' ChartNext = 27000 - 1250 × 0.4 = 26500. The result is 28900 - 2400 × 0.75 =
                ' 27100.
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart7(5) - ((Chart7(5) - Chart8(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart7(5) - ((Chart7(5) - Chart8(5)) * ChartNext)
                ChartNext = Chart7(6) - ((Chart7(6) - Chart8(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart7(6) - ((Chart7(6) - Chart8(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart7(6) - ((Chart7(6) - Chart8(6)) * ChartNext)
                ChartNext = Chart7(7) - ((Chart7(7) - Chart8(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart7(7) - ((Chart7(7) - Chart8(7)) * ChartNext)
            End If
        ElseIf DragIndex = 350 Then
            ' DragIndex exactly 350 reads only Chart8.
            If Weight = 20 Then
                CruiseCeiling = Chart8(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' Chart8 is flat at 33350 from 20 to 28, so this gap returns 33350.
                CruiseCeiling = Chart8(0) - ((Chart8(0) - Chart8(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart8(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart8(1) - ((Chart8(1) - Chart8(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart8(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                ' Here the rounding on assignment can meet an exact half. For Weight 30: 33350 -
                ' (33350 - 30675) × 0.5 = 32012.5, which is stored as 32012 because halves round
                ' to the even number. For Weight 29: 33350 - 2675 × 0.25 = 32681.25, which is
                ' stored as 32681.
                CruiseCeiling = Chart8(2) - ((Chart8(2) - Chart8(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart8(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = Chart8(3) - ((Chart8(3) - Chart8(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart8(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart8(4) - ((Chart8(4) - Chart8(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart8(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart8(5) - ((Chart8(5) - Chart8(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart8(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                ' For Weight 46: 23550 - 1750 × 0.5 = 22675.
                CruiseCeiling = Chart8(6) - ((Chart8(6) - Chart8(7)) * Interpolate)
            ElseIf Weight = 48 Then
                CruiseCeiling = Chart8(7)
            End If
        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' This is the fraction between the 350 and 400 curves; DragIndex 380 gives 0.6.
            ChartNext = (DragIndex - 350) / 50
            If Weight = 20 Then
                ' For DragIndex 380 at Weight 20: 33350 - 1150 × 0.6 = 32660.
                CruiseCeiling = Chart8(0) - ((Chart8(0) - Chart9(0)) * ChartNext)
            ElseIf Weight > 20 And Weight < 24 Then
                ChartMain = Chart8(0) - ((Chart8(0) - Chart9(0)) * ChartNext)
                ChartNext = Chart8(1) - ((Chart8(1) - Chart9(1)) * ChartNext)
                Interpolate = (Weight - 20) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart8(1) - ((Chart8(1) - Chart9(1)) * ChartNext)
            ElseIf Weight > 24 And Weight < 28 Then
                ChartMain = Chart8(1) - ((Chart8(1) - Chart9(1)) * ChartNext)
                ChartNext = Chart8(2) - ((Chart8(2) - Chart9(2)) * ChartNext)
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart8(2) - ((Chart8(2) - Chart9(2)) * ChartNext)
            ElseIf Weight > 28 And Weight < 32 Then
                ChartMain = Chart8(2) - ((Chart8(2) - Chart9(2)) * ChartNext)
                ChartNext = Chart8(3) - ((Chart8(3) - Chart9(3)) * ChartNext)
                Interpolate = (Weight - 28) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart8(3) - ((Chart8(3) - Chart9(3)) * ChartNext)
            ElseIf Weight > 32 And Weight < 36 Then
                ChartMain = Chart8(3) - ((Chart8(3) - Chart9(3)) * ChartNext)
                ChartNext = Chart8(4) - ((Chart8(4) - Chart9(4)) * ChartNext)
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart8(4) - ((Chart8(4) - Chart9(4)) * ChartNext)
            ElseIf Weight > 36 And Weight < 40 Then
                ChartMain = Chart8(4) - ((Chart8(4) - Chart9(4)) * ChartNext)
                ChartNext = Chart8(5) - ((Chart8(5) - Chart9(5)) * ChartNext)
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart8(5) - ((Chart8(5) - Chart9(5)) * ChartNext)
            ElseIf Weight > 40 And Weight < 44 Then
                ChartMain = Chart8(5) - ((Chart8(5) - Chart9(5)) * ChartNext)
                ChartNext = Chart8(6) - ((Chart8(6) - Chart9(6)) * ChartNext)
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart8(6) - ((Chart8(6) - Chart9(6)) * ChartNext)
            ElseIf Weight > 44 And Weight < 48 Then
                ChartMain = Chart8(6) - ((Chart8(6) - Chart9(6)) * ChartNext)
                ChartNext = Chart8(7) - ((Chart8(7) - Chart9(7)) * ChartNext)
                Interpolate = (Weight - 44) / 4
                CruiseCeiling = ChartMain - ((ChartMain - ChartNext) * Interpolate)
            ElseIf Weight = 48 Then
                ' For DragIndex 380 at Weight 48: 21800 - 1300 × 0.6 = 21020. Because Chart8 is
                ' the mean of Chart7 and Chart9, this equals 23100 - 2600 × 0.8, a straight line
                ' from drag 300 to 400.
                CruiseCeiling = Chart8(7) - ((Chart8(7) - Chart9(7)) * ChartNext)
            End If
        ElseIf DragIndex = 400 Then
            ' 400 is the last accepted drag index. Any value above it matches no branch and
            ' returns 0.
            If Weight = 20 Then
                CruiseCeiling = Chart9(0)
            ElseIf Weight > 20 And Weight < 24 Then
                Interpolate = (Weight - 20) / 4
                ' Chart9 is flat from 20 to 28, so this gap returns 32200.
                CruiseCeiling = Chart9(0) - ((Chart9(0) - Chart9(1)) * Interpolate)
            ElseIf Weight = 24 Then
                CruiseCeiling = Chart9(1)
            ElseIf Weight > 24 And Weight < 28 Then
                Interpolate = (Weight - 24) / 4
                CruiseCeiling = Chart9(1) - ((Chart9(1) - Chart9(2)) * Interpolate)
            ElseIf Weight = 28 Then
                CruiseCeiling = Chart9(2)
            ElseIf Weight > 28 And Weight < 32 Then
                Interpolate = (Weight - 28) / 4
                ' For Weight 31: 32200 - 2750 × 0.75 = 30137.5. That is stored as 30138, because
                ' the half goes to the even number, which here is the higher one.
                CruiseCeiling = Chart9(2) - ((Chart9(2) - Chart9(3)) * Interpolate)
            ElseIf Weight = 32 Then
                CruiseCeiling = Chart9(3)
            ElseIf Weight > 32 And Weight < 36 Then
                Interpolate = (Weight - 32) / 4
                CruiseCeiling = Chart9(3) - ((Chart9(3) - Chart9(4)) * Interpolate)
            ElseIf Weight = 36 Then
                CruiseCeiling = Chart9(4)
            ElseIf Weight > 36 And Weight < 40 Then
                Interpolate = (Weight - 36) / 4
                CruiseCeiling = Chart9(4) - ((Chart9(4) - Chart9(5)) * Interpolate)
            ElseIf Weight = 40 Then
                CruiseCeiling = Chart9(5)
            ElseIf Weight > 40 And Weight < 44 Then
                Interpolate = (Weight - 40) / 4
                CruiseCeiling = Chart9(5) - ((Chart9(5) - Chart9(6)) * Interpolate)
            ElseIf Weight = 44 Then
                CruiseCeiling = Chart9(6)
            ElseIf Weight > 44 And Weight < 48 Then
                Interpolate = (Weight - 44) / 4
                ' For Weight 47: 22200 - 1700 × 0.75 = 20925.
                CruiseCeiling = Chart9(6) - ((Chart9(6) - Chart9(7)) * Interpolate)
            ElseIf Weight = 48 Then
                ' This is the corner of the chart with the heaviest weight and highest drag index,
                ' so it gives the lowest value any accepted input can return, 20500.
                CruiseCeiling = Chart9(7)
            End If
        End If

    End Function

End Class
