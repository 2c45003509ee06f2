Partial Public Class clsPW200

    ''' <summary>
    ''' Returns the climb index read from a table of altitude rows and gross-weight columns. The
    ''' table covers weights 16000 to 36000 in steps of 2000 and altitudes 0 to 50000 in steps of
    ''' 5000. An altitude between rows is blended linearly between the two rows. An odd weight
    ''' between columns goes to Interpolate inside a band, or to a linear blend of the two columns
    ''' on an exact row.
    ''' </summary>
    Public Function ABClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        'Maneuver B climb segment where CruiseAlt = End Climb Altitude

        Dim Delta As Double
        ' Result starts at 0 and stays 0 when no branch assigns it. That happens for a rounded
        ' weight below 16 or above 36 thousand, and for an altitude below 0 or above 50000. The
        ' caller gets the same 0 as for an altitude of 0 and cannot tell these cases apart from
        ' the return value alone.
        Dim Result As Double = 0.0R
        ' Each array has upper bound 10, so it holds 11 entries. Entry i is the value for a gross
        ' weight of 16 + 2 * i thousand, from 16000 at index 0 to 36000 at index 10. Each array is
        ' one altitude row, and the branches below fix its altitude: Alt_16K at 0, Alt_18K at
        ' 5000, Alt_20K at 10000, Alt_22K at 15000 and Alt_24K at 20000. The arrays are local, so
        ' the whole table is rebuilt on every call.
        Dim Alt_16K(10), Alt_18K(10), Alt_20K(10), Alt_22K(10), Alt_24K(10) As Double
        ' These rows continue the 5000 steps: Alt_26K at 25000, Alt_28K at 30000, Alt_30K at
        ' 35000, Alt_32K at 40000, Alt_34K at 45000 and Alt_36K at 50000. A new row needs both an
        ' exact-altitude branch and a band branch below, and the top limit before the final Else
        ' moves with it.
        Dim Alt_26K(10), Alt_28K(10), Alt_30K(10), Alt_32K(10), Alt_34K(10), Alt_36K(10) As Double

        ' Every entry of this row is 0, so between 0 and 5000 the result rises in proportion to
        ' altitude from 0. The lowest band therefore works out to Alt_18K(i) * Delta.
        Alt_16K(0) = 0.0
        ' A new Double array already holds 0 in every element, so these zeros match the state the
        ' row starts in. Raising any of them would change only the 0 to 5000 band at that weight,
        ' because an altitude of exactly 0 returns 0 without reading this row.
        Alt_16K(1) = 0.0
        Alt_16K(2) = 0.0
        Alt_16K(3) = 0.0
        Alt_16K(4) = 0.0
        Alt_16K(5) = 0.0
        Alt_16K(6) = 0.0
        Alt_16K(7) = 0.0
        Alt_16K(8) = 0.0
        Alt_16K(9) = 0.0
        ' Index 10 is the 36000 column. With a zero lower row, the lowest band gives 0.86 * Delta
        ' at 36000, so it reaches 0.86 only at the 5000 row itself.
        Alt_16K(10) = 0.0

        ' This row is used unchanged at exactly 5000. It is also the upper row for 0 to 5000 and
        ' the lower row for 5000 to 10000. Within each row the values rise with weight, here from
        ' 0.28 at 16000 to 0.86 at 36000.
        Alt_18K(0) = 0.28
        ' Index 1, the 18000 column, holds 0.31 both here and in Alt_20K. Every altitude from 5000
        ' to 10000 therefore returns 0.31 at that weight.
        Alt_18K(1) = 0.31
        Alt_18K(2) = 0.33
        Alt_18K(3) = 0.38
        Alt_18K(4) = 0.39
        Alt_18K(5) = 0.41
        Alt_18K(6) = 0.48
        Alt_18K(7) = 0.61
        Alt_18K(8) = 0.64
        Alt_18K(9) = 0.76
        ' 0.86 is the largest value in this row. The 36000 column is the heaviest weight the tests
        ' accept, and no branch extrapolates beyond it.
        Alt_18K(10) = 0.86

        ' This row is read alone at exactly 10000. It is the upper row of the 5000 to 10000 band
        ' and the lower row of the 10000 to 15000 band. No column differs from Alt_18K by more
        ' than 0.02, so between 5000 and 10000 the result changes very little with altitude.
        Alt_20K(0) = 0.29
        Alt_20K(1) = 0.31
        Alt_20K(2) = 0.34
        Alt_20K(3) = 0.39
        Alt_20K(4) = 0.4
        Alt_20K(5) = 0.42
        Alt_20K(6) = 0.49
        Alt_20K(7) = 0.62
        Alt_20K(8) = 0.66
        Alt_20K(9) = 0.77
        ' A change to one cell of a middle row like this one reaches several results at that
        ' weight: the exact 10000 branch, both bands that touch 10000, and the odd weights on
        ' either side of the column.
        Alt_20K(10) = 0.87

        ' This row is read alone at 15000. It is the upper row for 10000 to 15000 and the lower
        ' row for 15000 to 20000, and each column sits 0.02 or 0.03 above Alt_20K.
        Alt_22K(0) = 0.31
        Alt_22K(1) = 0.33
        Alt_22K(2) = 0.37
        Alt_22K(3) = 0.42
        Alt_22K(4) = 0.43
        Alt_22K(5) = 0.45
        Alt_22K(6) = 0.52
        Alt_22K(7) = 0.65
        Alt_22K(8) = 0.69
        Alt_22K(9) = 0.8
        Alt_22K(10) = 0.9

        ' This row is read alone at 20000. It is the upper row for 15000 to 20000 and the lower
        ' row for 20000 to 25000. It lies 0.06 to 0.11 above Alt_22K, a wider step than any
        ' between the rows below it.
        Alt_24K(0) = 0.37
        Alt_24K(1) = 0.4
        Alt_24K(2) = 0.45
        Alt_24K(3) = 0.5
        Alt_24K(4) = 0.52
        Alt_24K(5) = 0.55
        Alt_24K(6) = 0.63
        Alt_24K(7) = 0.75
        Alt_24K(8) = 0.8
        Alt_24K(9) = 0.9
        ' 1.0 at 36000 is the first value of 1 or more in the table. Every row from here up
        ' reaches at least 1.0 in its heaviest column.
        Alt_24K(10) = 1.0

        ' This row is read alone at 25000, with Alt_24K below it and Alt_28K above it as band
        ' partners. It lies 0.18 to 0.33 above Alt_24K.
        Alt_26K(0) = 0.55
        Alt_26K(1) = 0.6
        Alt_26K(2) = 0.7
        Alt_26K(3) = 0.74
        Alt_26K(4) = 0.79
        Alt_26K(5) = 0.85
        Alt_26K(6) = 0.95
        Alt_26K(7) = 1.05
        Alt_26K(8) = 1.13
        Alt_26K(9) = 1.2
        Alt_26K(10) = 1.3

        ' This row is read alone at 30000. It lies 0.2 to 0.5 above Alt_26K, and the gap is widest
        ' in the heaviest columns.
        Alt_28K(0) = 0.75
        Alt_28K(1) = 0.8
        Alt_28K(2) = 0.9
        Alt_28K(3) = 1.0
        Alt_28K(4) = 1.13
        Alt_28K(5) = 1.25
        Alt_28K(6) = 1.33
        Alt_28K(7) = 1.48
        Alt_28K(8) = 1.6
        Alt_28K(9) = 1.7
        Alt_28K(10) = 1.8

        ' This row is read alone at 35000, and it lies 0.24 to 0.7 above Alt_28K.
        Alt_30K(0) = 0.99
        Alt_30K(1) = 1.1
        Alt_30K(2) = 1.22
        Alt_30K(3) = 1.3
        Alt_30K(4) = 1.5
        Alt_30K(5) = 1.68
        Alt_30K(6) = 1.8
        Alt_30K(7) = 1.98
        Alt_30K(8) = 2.13
        Alt_30K(9) = 2.3
        Alt_30K(10) = 2.5

        ' This row is read alone at 40000, and it lies 0.31 to 1.25 above Alt_30K.
        Alt_32K(0) = 1.3
        Alt_32K(1) = 1.5
        Alt_32K(2) = 1.7
        Alt_32K(3) = 1.87
        Alt_32K(4) = 2.08
        Alt_32K(5) = 2.28
        Alt_32K(6) = 2.5
        Alt_32K(7) = 2.75
        Alt_32K(8) = 3.02
        Alt_32K(9) = 3.35
        Alt_32K(10) = 3.75

        ' This row is read alone at 45000. It lies 0.6 to 3.85 above Alt_32K, and the gap grows
        ' steadily toward the heavier columns.
        Alt_34K(0) = 1.9
        Alt_34K(1) = 2.13
        Alt_34K(2) = 2.4
        Alt_34K(3) = 2.7
        Alt_34K(4) = 3.05
        Alt_34K(5) = 3.55
        Alt_34K(6) = 4.1
        Alt_34K(7) = 4.75
        Alt_34K(8) = 5.45
        Alt_34K(9) = 6.3
        ' 7.6 is the largest value in the 45000 row. It is 1.3 above the 34000 cell, the widest
        ' step between neighbouring columns in this row.
        Alt_34K(10) = 7.6

        ' The last three entries are equal. At exactly 50000, every weight from 32000 to 36000,
        ' odd ones included, therefore returns 13.0. Between 45000 and 50000 the matching Alt_34K
        ' entries (5.45, 6.3, 7.6) still differ, so results there keep changing with weight.
        Alt_36K(0) = 2.6
        ' No row lies above Alt_36K. It serves only as the upper row of the 45000 to 50000 band
        ' and as the row read alone at exactly 50000.
        Alt_36K(1) = 3.05
        Alt_36K(2) = 3.65
        Alt_36K(3) = 4.35
        Alt_36K(4) = 5.35
        Alt_36K(5) = 6.7
        Alt_36K(6) = 8.4
        Alt_36K(7) = 10.5
        ' A change to any one of the three 13.0 cells moves the exact 50000 results at that weight
        ' and the 45000 to 50000 band at that weight. It also moves the odd weights on either
        ' side, since all of them read these cells.
        Alt_36K(8) = 13.0
        Alt_36K(9) = 13.0
        Alt_36K(10) = 13.0

        'NOTE:
        'Climb profile CAS = 180kt Sea Level
        '                    200kt to 15000'
        '                    225kt to 25000'
        '                    250kt to 35000'
        '                    Mach .80 Above 35000'
        'Temp = STD

        'Climb profile CAS = 180kt Sea Level
        '                    220kt to 20000'
        '                    270kt to 45000'
        '                    Mach .80 Above 45000'
        'Temp = +34

        GrossWeight = GrossWeight / 1000

        ' By here GrossWeight is in whole thousands. The division gives a Double that is rounded
        ' back into the Integer, with halves going to the even number. So 25500 becomes 26, 24500
        ' becomes 24, 15500 becomes 16 and 36501 becomes 37. Every weight test below compares
        ' against these whole numbers, so each "between" branch is reached by only one odd value,
        ' such as 17. An altitude of exactly 0 returns 0 before any weight is looked at, so even a
        ' weight off the table gives 0 here.
        If CruiseAlt = 0 Then
            ' This branch returns 0 without reading Alt_16K. The exact-0 result therefore stays 0
            ' whatever that row holds, and only the band above 0 uses the row.
            Result = 0.0R
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' Delta is the fraction of the way from the lower row's altitude to the upper row's.
            ' The band bounds are exclusive, so Delta is always strictly between 0 and 1; for 2500
            ' it is 0.5. The "- 0" keeps the same shape as the other bands. "/" gives a Double, so
            ' the fraction is not truncated.
            Delta = (CruiseAlt - 0) / 5000
            ' With the all-zero Alt_16K row this reduces to Alt_18K(0) * Delta. At 2500 that is
            ' 0.28 * 0.5 = 0.14.
            If GrossWeight = 16 Then
                Result = Alt_16K(0) + ((Alt_18K(0) - Alt_16K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' Only weight 17 reaches this branch. Interpolate receives the lower bounding
                ' weight, the 2-thousand column spacing and the weight. Next come the lower-weight
                ' values at the lower and upper rows, then the upper-weight values at the lower
                ' and upper rows, then the altitude fraction. Every odd-weight call below keeps
                ' this argument order.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_16K(0), Alt_18K(0),
                                     Alt_16K(1), Alt_18K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' The column index is (weight - 16) / 2, so 18 maps to index 1 and 36 to index 10.
                ' The same mapping is written out by hand in every band, so changing the weight
                ' grid means changing every index.
                Result = Alt_16K(1) + ((Alt_18K(1) - Alt_16K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' Weight 19 is the only value that reaches this call. It lies 1 thousand above the
                ' 18.0 lower bound, which is half the 2.0 spacing. The cells passed are the index
                ' 1 and index 2 entries of the 0 and 5000 rows, so both lower-row values are 0.
                ' The result is whatever Interpolate returns for these arguments, so the odd
                ' weights follow Interpolate while the even weights use the formula written
                ' inline.
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_16K(1), Alt_18K(1),
                                     Alt_16K(2), Alt_18K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' With the zero lower row this reduces to Alt_18K(2) * Delta. At 1000 Delta is
                ' 0.2, giving 0.33 * 0.2 = 0.066. Decimals such as 0.33 have no exact binary
                ' Double form, so a result printed from here may show extra trailing digits.
                Result = Alt_16K(2) + ((Alt_18K(2) - Alt_16K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' For weight 21 the two lower-row cells are 0 from Alt_16K. Only 0.33 and 0.38
                ' from Alt_18K bring non-zero values into Interpolate.
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_16K(2), Alt_18K(2),
                                     Alt_16K(3), Alt_18K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                ' At 4000 Delta is 0.8, so this gives 0.38 * 0.8 = 0.304.
                Result = Alt_16K(3) + ((Alt_18K(3) - Alt_16K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_16K(3), Alt_18K(3),
                                     Alt_16K(4), Alt_18K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 500 Delta is 0.1, so this gives 0.39 * 0.1 = 0.039.
                Result = Alt_16K(4) + ((Alt_18K(4) - Alt_16K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_16K(4), Alt_18K(4),
                                     Alt_16K(5), Alt_18K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                ' At 3000 Delta is 0.6, and the result is 0.41 * 0.6 = 0.246.
                Result = Alt_16K(5) + ((Alt_18K(5) - Alt_16K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_16K(5), Alt_18K(5),
                                     Alt_16K(6), Alt_18K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At 2500 Delta is 0.5, so this gives 0.48 * 0.5 = 0.24, half of the 5000 row
                ' value.
                Result = Alt_16K(6) + ((Alt_18K(6) - Alt_16K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_16K(6), Alt_18K(6),
                                     Alt_16K(7), Alt_18K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                ' At 4999 Delta is 0.9998, so 0.61 * 0.9998 = 0.609878. That is just short of the
                ' 0.61 the exact 5000 branch reads, so the band meets its upper row without a
                ' jump.
                Result = Alt_16K(7) + ((Alt_18K(7) - Alt_16K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_16K(7), Alt_18K(7),
                                     Alt_16K(8), Alt_18K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At an altitude of 1, Delta takes its smallest value, 1 / 5000 = 0.0002. The
                ' result is 0.64 * 0.0002 = 0.000128, next to the 0 of the exact-0 branch.
                Result = Alt_16K(8) + ((Alt_18K(8) - Alt_16K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_16K(8), Alt_18K(8),
                                     Alt_16K(9), Alt_18K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                ' At 2000 Delta is 0.4, giving 0.76 * 0.4 = 0.304.
                Result = Alt_16K(9) + ((Alt_18K(9) - Alt_16K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                ' This is the last odd weight, 35. Its heavier-column values are the index 10
                ' entries.
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_16K(9), Alt_18K(9),
                                     Alt_16K(10), Alt_18K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' Weights above 36 thousand have no branch, so for them Result keeps its starting
                ' 0.
                Result = Alt_16K(10) + ((Alt_18K(10) - Alt_16K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 5000 Then
            ' On an exact multiple of 5000 the altitude sits on a row, so only the weight axis is
            ' blended and Delta is not used. Delta16 is the fraction of the way between two
            ' neighbouring weight columns.
            Dim Delta16 As Double
            ' The exact branches test the same whole-thousand weights as the bands. A weight that
            ' rounds outside 16 to 36 matches no test here, and Result keeps its starting 0. For
            ' example, 36400 rounds to 36 and reads the 36000 cell, while 36600 rounds to 37 and
            ' returns 0.
            If GrossWeight = 16 Then
                ' Exact altitude and exact weight read the table cell directly.
                Result = Alt_18K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' With whole-thousand weights this is always (17 - 16) / 2 = 0.5. The "/" operator
                ' returns a Double even for Integer operands, so the fraction is not cut to 0.
                Delta16 = (GrossWeight - 16) / 2
                ' a - (a - b) * t equals a + (b - a) * t, moving from the lighter column toward
                ' the heavier one. For 17000 this is 0.28 - (0.28 - 0.31) * 0.5 = 0.295.
                Result = Alt_18K(0) - ((Alt_18K(0) - Alt_18K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                ' 0.31 at 18000 is also the value returned at 10000, since both rows hold the same
                ' number in this column.
                Result = Alt_18K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                ' At 19000 Delta16 is 0.5, giving 0.31 - (0.31 - 0.33) * 0.5 = 0.32. That is the
                ' average of the 18000 and 20000 cells, and the same holds for every odd weight on
                ' an exact row.
                Result = Alt_18K(1) - ((Alt_18K(1) - Alt_18K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_18K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                ' At 21000 this gives 0.33 - (0.33 - 0.38) * 0.5 = 0.355.
                Result = Alt_18K(2) - ((Alt_18K(2) - Alt_18K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_18K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                Result = Alt_18K(3) - ((Alt_18K(3) - Alt_18K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_18K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                ' At 25000 this gives 0.39 - (0.39 - 0.41) * 0.5 = 0.40.
                Result = Alt_18K(4) - ((Alt_18K(4) - Alt_18K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_18K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                Result = Alt_18K(5) - ((Alt_18K(5) - Alt_18K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_18K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                ' At 29000 this gives 0.48 - (0.48 - 0.61) * 0.5 = 0.545. The 0.13 gap between
                ' these two columns is the widest in this row.
                Result = Alt_18K(6) - ((Alt_18K(6) - Alt_18K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_18K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                Result = Alt_18K(7) - ((Alt_18K(7) - Alt_18K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_18K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' At 33000 this gives 0.64 - (0.64 - 0.76) * 0.5 = 0.70.
                Result = Alt_18K(8) - ((Alt_18K(8) - Alt_18K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_18K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 0.76 - (0.76 - 0.86) * 0.5 = 0.81.
                Result = Alt_18K(9) - ((Alt_18K(9) - Alt_18K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' At 5000 and 36000 this returns the last cell of the row, 0.86.
                Result = Alt_18K(10)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' Same scheme one row up, between Alt_18K at 5000 and Alt_20K at 10000. At 7500 Delta
            ' is (7500 - 5000) / 5000 = 0.5.
            Delta = (CruiseAlt - 5000) / 5000
            ' At altitude 8000 Delta is 0.6. The 16000 result is then 0.28 + (0.29 - 0.28) * 0.6 =
            ' 0.286.
            If GrossWeight = 16 Then
                ' Each band formula gives the lower row's value as Delta nears 0 and the upper
                ' row's as it nears 1. This matches the exact-altitude branches on either side of
                ' the band.
                Result = Alt_18K(0) + ((Alt_20K(0) - Alt_18K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 in this band the cells passed are 0.28 and 0.29 in the 16000
                ' column, then 0.31 and 0.31 in the 18000 column, followed by this band's Delta.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_18K(0), Alt_20K(0),
                                     Alt_18K(1), Alt_20K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' Both cells are 0.31, so the difference is 0 and the result is 0.31 at every
                ' altitude in this band.
                Result = Alt_18K(1) + ((Alt_20K(1) - Alt_18K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' For weight 19 the cells are 0.31 and 0.31 at index 1, then 0.33 and 0.34 at
                ' index 2.
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_18K(1), Alt_20K(1),
                                     Alt_18K(2), Alt_20K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' At 7500 and 20000 this gives 0.33 + (0.34 - 0.33) * 0.5 = 0.335.
                Result = Alt_18K(2) + ((Alt_20K(2) - Alt_18K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_18K(2), Alt_20K(2),
                                     Alt_18K(3), Alt_20K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                ' At 6000 Delta is 0.2, giving 0.38 + (0.39 - 0.38) * 0.2 = 0.382.
                Result = Alt_18K(3) + ((Alt_20K(3) - Alt_18K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_18K(3), Alt_20K(3),
                                     Alt_18K(4), Alt_20K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 9000 Delta is 0.8, giving 0.39 + (0.4 - 0.39) * 0.8 = 0.398.
                Result = Alt_18K(4) + ((Alt_20K(4) - Alt_18K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_18K(4), Alt_20K(4),
                                     Alt_18K(5), Alt_20K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_18K(5) + ((Alt_20K(5) - Alt_18K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_18K(5), Alt_20K(5),
                                     Alt_18K(6), Alt_20K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At 5001 Delta is 0.0002, and the result is 0.48 + 0.01 * 0.0002 = 0.480002. That
                ' sits beside the 0.48 read at exactly 5000.
                Result = Alt_18K(6) + ((Alt_20K(6) - Alt_18K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_18K(6), Alt_20K(6),
                                     Alt_18K(7), Alt_20K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                Result = Alt_18K(7) + ((Alt_20K(7) - Alt_18K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_18K(7), Alt_20K(7),
                                     Alt_18K(8), Alt_20K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 7500 this gives 0.64 + (0.66 - 0.64) * 0.5 = 0.65.
                Result = Alt_18K(8) + ((Alt_20K(8) - Alt_18K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_18K(8), Alt_20K(8),
                                     Alt_18K(9), Alt_20K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_18K(9) + ((Alt_20K(9) - Alt_18K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_18K(9), Alt_20K(9),
                                     Alt_18K(10), Alt_20K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 7500 this gives 0.86 + (0.87 - 0.86) * 0.5 = 0.865.
                Result = Alt_18K(10) + ((Alt_20K(10) - Alt_18K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 10000 Then
            ' At exactly 10000 the Alt_20K row is read on its own.
            Dim Delta16 As Double
            ' Each exact-altitude branch declares its own Delta16 inside its ElseIf block. The
            ' variable is local to that block and holds 0 until the odd-weight test assigns it, so
            ' no value passes from one branch to another.
            If GrossWeight = 16 Then
                ' At 10000 and 16000 the result is the cell 0.29.
                Result = Alt_20K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                Result = Alt_20K(0) - ((Alt_20K(0) - Alt_20K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                ' This returns 0.31, the same value the 5000 branch returns for 18000.
                Result = Alt_20K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' At 19000 Delta16 is 0.5 and the result is 0.31 - (0.31 - 0.34) * 0.5 = 0.325.
                Delta16 = (GrossWeight - 18) / 2
                Result = Alt_20K(1) - ((Alt_20K(1) - Alt_20K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_20K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                ' At 21000 this gives 0.34 - (0.34 - 0.39) * 0.5 = 0.365.
                Result = Alt_20K(2) - ((Alt_20K(2) - Alt_20K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_20K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                Result = Alt_20K(3) - ((Alt_20K(3) - Alt_20K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_20K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                ' At 25000 this gives 0.4 - (0.4 - 0.42) * 0.5 = 0.41.
                Result = Alt_20K(4) - ((Alt_20K(4) - Alt_20K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_20K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                Result = Alt_20K(5) - ((Alt_20K(5) - Alt_20K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_20K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                ' At 29000 this gives 0.49 - (0.49 - 0.62) * 0.5 = 0.555.
                Result = Alt_20K(6) - ((Alt_20K(6) - Alt_20K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_20K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                Result = Alt_20K(7) - ((Alt_20K(7) - Alt_20K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_20K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' At 33000 this gives 0.66 - (0.66 - 0.77) * 0.5 = 0.715.
                Result = Alt_20K(8) - ((Alt_20K(8) - Alt_20K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_20K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                Result = Alt_20K(9) - ((Alt_20K(9) - Alt_20K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 0.87. From below, altitude 9999 at 36000 gives 0.86 + 0.01 * 0.9998
                ' = 0.869998, so the result does not jump at the row.
                Result = Alt_20K(10)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' Between Alt_20K at 10000 and Alt_22K at 15000. At 12000 Delta is 2000 / 5000 = 0.4.
            Delta = (CruiseAlt - 10000) / 5000
            ' At altitude 14000 Delta is 0.8. The 16000 result is then 0.29 + (0.31 - 0.29) * 0.8
            ' = 0.306.
            If GrossWeight = 16 Then
                Result = Alt_20K(0) + ((Alt_22K(0) - Alt_20K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 0.29 and 0.31 in the 16000 column, then 0.31 and
                ' 0.33 in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_20K(0), Alt_22K(0),
                                     Alt_20K(1), Alt_22K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At 12500 this gives 0.31 + (0.33 - 0.31) * 0.5 = 0.32.
                Result = Alt_20K(1) + ((Alt_22K(1) - Alt_20K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_20K(1), Alt_22K(1),
                                     Alt_20K(2), Alt_22K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' At 11000 Delta is 0.2, giving 0.34 + (0.37 - 0.34) * 0.2 = 0.346.
                Result = Alt_20K(2) + ((Alt_22K(2) - Alt_20K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_20K(2), Alt_22K(2),
                                     Alt_20K(3), Alt_22K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                ' At 12000 and 22000 this gives 0.39 + (0.42 - 0.39) * 0.4 = 0.402.
                Result = Alt_20K(3) + ((Alt_22K(3) - Alt_20K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_20K(3), Alt_22K(3),
                                     Alt_20K(4), Alt_22K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 13000 Delta is 0.6, giving 0.4 + (0.43 - 0.4) * 0.6 = 0.418.
                Result = Alt_20K(4) + ((Alt_22K(4) - Alt_20K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_20K(4), Alt_22K(4),
                                     Alt_20K(5), Alt_22K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_20K(5) + ((Alt_22K(5) - Alt_20K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_20K(5), Alt_22K(5),
                                     Alt_20K(6), Alt_22K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At 10500 Delta is 0.1, giving 0.49 + 0.03 * 0.1 = 0.493.
                Result = Alt_20K(6) + ((Alt_22K(6) - Alt_20K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_20K(6), Alt_22K(6),
                                     Alt_20K(7), Alt_22K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                Result = Alt_20K(7) + ((Alt_22K(7) - Alt_20K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_20K(7), Alt_22K(7),
                                     Alt_20K(8), Alt_22K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 12500 this gives 0.66 + (0.69 - 0.66) * 0.5 = 0.675.
                Result = Alt_20K(8) + ((Alt_22K(8) - Alt_20K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_20K(8), Alt_22K(8),
                                     Alt_20K(9), Alt_22K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_20K(9) + ((Alt_22K(9) - Alt_20K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_20K(9), Alt_22K(9),
                                     Alt_20K(10), Alt_22K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 14999 this gives 0.87 + 0.03 * 0.9998 = 0.899994. That meets the 0.9 read at
                ' exactly 15000.
                Result = Alt_20K(10) + ((Alt_22K(10) - Alt_20K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 15000 Then
            ' At exactly 15000 the Alt_22K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 15000 and 16000 the result is the cell 0.31.
                Result = Alt_22K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                ' At 17000 this gives 0.31 - (0.31 - 0.33) * 0.5 = 0.32.
                Result = Alt_22K(0) - ((Alt_22K(0) - Alt_22K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_22K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                ' At 19000 this gives 0.33 - (0.33 - 0.37) * 0.5 = 0.35.
                Result = Alt_22K(1) - ((Alt_22K(1) - Alt_22K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_22K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                Result = Alt_22K(2) - ((Alt_22K(2) - Alt_22K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_22K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                ' At 23000 this gives 0.42 - (0.42 - 0.43) * 0.5 = 0.425.
                Result = Alt_22K(3) - ((Alt_22K(3) - Alt_22K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_22K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                ' At 25000 this gives 0.43 - (0.43 - 0.45) * 0.5 = 0.44.
                Result = Alt_22K(4) - ((Alt_22K(4) - Alt_22K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_22K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                Result = Alt_22K(5) - ((Alt_22K(5) - Alt_22K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_22K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                ' At 29000 this gives 0.52 - (0.52 - 0.65) * 0.5 = 0.585.
                Result = Alt_22K(6) - ((Alt_22K(6) - Alt_22K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_22K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                Result = Alt_22K(7) - ((Alt_22K(7) - Alt_22K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_22K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' At 33000 this gives 0.69 - (0.69 - 0.8) * 0.5 = 0.745.
                Result = Alt_22K(8) - ((Alt_22K(8) - Alt_22K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_22K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                Result = Alt_22K(9) - ((Alt_22K(9) - Alt_22K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 0.9, the heaviest cell of the Alt_22K row.
                Result = Alt_22K(10)
            End If

        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' Between Alt_22K at 15000 and Alt_24K at 20000. At 17500 Delta is 0.5.
            Delta = (CruiseAlt - 15000) / 5000
            If GrossWeight = 16 Then
                ' At altitude 16000 Delta is 0.2. The 16000 weight result is then 0.31 + (0.37 -
                ' 0.31) * 0.2 = 0.322.
                Result = Alt_22K(0) + ((Alt_24K(0) - Alt_22K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 0.31 and 0.37 in the 16000 column, then 0.33 and 0.4
                ' in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_22K(0), Alt_24K(0),
                                     Alt_22K(1), Alt_24K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At altitude 19000 Delta is 0.8, giving 0.33 + (0.4 - 0.33) * 0.8 = 0.386.
                Result = Alt_22K(1) + ((Alt_24K(1) - Alt_22K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_22K(1), Alt_24K(1),
                                     Alt_22K(2), Alt_24K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' At 17500 this gives 0.37 + (0.45 - 0.37) * 0.5 = 0.41.
                Result = Alt_22K(2) + ((Alt_24K(2) - Alt_22K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_22K(2), Alt_24K(2),
                                     Alt_22K(3), Alt_24K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                Result = Alt_22K(3) + ((Alt_24K(3) - Alt_22K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_22K(3), Alt_24K(3),
                                     Alt_22K(4), Alt_24K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 17500 this gives 0.43 + (0.52 - 0.43) * 0.5 = 0.475.
                Result = Alt_22K(4) + ((Alt_24K(4) - Alt_22K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_22K(4), Alt_24K(4),
                                     Alt_22K(5), Alt_24K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_22K(5) + ((Alt_24K(5) - Alt_22K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_22K(5), Alt_24K(5),
                                     Alt_22K(6), Alt_24K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At altitude 18000 Delta is 0.6, giving 0.52 + (0.63 - 0.52) * 0.6 = 0.586.
                Result = Alt_22K(6) + ((Alt_24K(6) - Alt_22K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_22K(6), Alt_24K(6),
                                     Alt_22K(7), Alt_24K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                ' At 17500 and 30000 this gives 0.65 + (0.75 - 0.65) * 0.5 = 0.70.
                Result = Alt_22K(7) + ((Alt_24K(7) - Alt_22K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_22K(7), Alt_24K(7),
                                     Alt_22K(8), Alt_24K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 17500 this gives 0.69 + (0.8 - 0.69) * 0.5 = 0.745.
                Result = Alt_22K(8) + ((Alt_24K(8) - Alt_22K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_22K(8), Alt_24K(8),
                                     Alt_22K(9), Alt_24K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_22K(9) + ((Alt_24K(9) - Alt_22K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_22K(9), Alt_24K(9),
                                     Alt_22K(10), Alt_24K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 17500 this gives 0.9 + (1.0 - 0.9) * 0.5 = 0.95.
                Result = Alt_22K(10) + ((Alt_24K(10) - Alt_22K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 20000 Then
            ' At exactly 20000 the Alt_24K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 20000 and 16000 the result is the cell 0.37.
                Result = Alt_24K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                ' At 17000 this gives 0.37 - (0.37 - 0.4) * 0.5 = 0.385.
                Result = Alt_24K(0) - ((Alt_24K(0) - Alt_24K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_24K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                Result = Alt_24K(1) - ((Alt_24K(1) - Alt_24K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_24K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                ' At 21000 this gives 0.45 - (0.45 - 0.5) * 0.5 = 0.475.
                Result = Alt_24K(2) - ((Alt_24K(2) - Alt_24K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_24K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                Result = Alt_24K(3) - ((Alt_24K(3) - Alt_24K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_24K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                ' At 25000 this gives 0.52 - (0.52 - 0.55) * 0.5 = 0.535.
                Result = Alt_24K(4) - ((Alt_24K(4) - Alt_24K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_24K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                Result = Alt_24K(5) - ((Alt_24K(5) - Alt_24K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_24K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                ' At 29000 this gives 0.63 - (0.63 - 0.75) * 0.5 = 0.69.
                Result = Alt_24K(6) - ((Alt_24K(6) - Alt_24K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_24K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                Result = Alt_24K(7) - ((Alt_24K(7) - Alt_24K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_24K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' At 33000 this gives 0.8 - (0.8 - 0.9) * 0.5 = 0.85.
                Result = Alt_24K(8) - ((Alt_24K(8) - Alt_24K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_24K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 0.9 - (0.9 - 1.0) * 0.5 = 0.95.
                Result = Alt_24K(9) - ((Alt_24K(9) - Alt_24K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 1.0, the heaviest cell of the Alt_24K row.
                Result = Alt_24K(10)
            End If

        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' Between Alt_24K at 20000 and Alt_26K at 25000. At 21000 Delta is 0.2.
            Delta = (CruiseAlt - 20000) / 5000
            If GrossWeight = 16 Then
                ' At 21000 and 16000 this gives 0.37 + (0.55 - 0.37) * 0.2 = 0.406.
                Result = Alt_24K(0) + ((Alt_26K(0) - Alt_24K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 0.37 and 0.55 in the 16000 column, then 0.4 and 0.6
                ' in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_24K(0), Alt_26K(0),
                                     Alt_24K(1), Alt_26K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At altitude 22500 this gives 0.4 + (0.6 - 0.4) * 0.5 = 0.5.
                Result = Alt_24K(1) + ((Alt_26K(1) - Alt_24K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_24K(1), Alt_26K(1),
                                     Alt_24K(2), Alt_26K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' At altitude 24000 Delta is 0.8, giving 0.45 + (0.7 - 0.45) * 0.8 = 0.65.
                Result = Alt_24K(2) + ((Alt_26K(2) - Alt_24K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_24K(2), Alt_26K(2),
                                     Alt_24K(3), Alt_26K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                Result = Alt_24K(3) + ((Alt_26K(3) - Alt_24K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_24K(3), Alt_26K(3),
                                     Alt_24K(4), Alt_26K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 22500 this gives 0.52 + (0.79 - 0.52) * 0.5 = 0.655.
                Result = Alt_24K(4) + ((Alt_26K(4) - Alt_24K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_24K(4), Alt_26K(4),
                                     Alt_24K(5), Alt_26K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_24K(5) + ((Alt_26K(5) - Alt_24K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_24K(5), Alt_26K(5),
                                     Alt_24K(6), Alt_26K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At 23000 Delta is 0.6, giving 0.63 + (0.95 - 0.63) * 0.6 = 0.822.
                Result = Alt_24K(6) + ((Alt_26K(6) - Alt_24K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_24K(6), Alt_26K(6),
                                     Alt_24K(7), Alt_26K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                Result = Alt_24K(7) + ((Alt_26K(7) - Alt_24K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_24K(7), Alt_26K(7),
                                     Alt_24K(8), Alt_26K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 22500 this gives 0.8 + (1.13 - 0.8) * 0.5 = 0.965.
                Result = Alt_24K(8) + ((Alt_26K(8) - Alt_24K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_24K(8), Alt_26K(8),
                                     Alt_24K(9), Alt_26K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_24K(9) + ((Alt_26K(9) - Alt_24K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_24K(9), Alt_26K(9),
                                     Alt_24K(10), Alt_26K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 22500 this gives 1.0 + (1.3 - 1.0) * 0.5 = 1.15.
                Result = Alt_24K(10) + ((Alt_26K(10) - Alt_24K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25000 the Alt_26K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 25000 and 16000 the result is the cell 0.55.
                Result = Alt_26K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                ' At 17000 this gives 0.55 - (0.55 - 0.6) * 0.5 = 0.575.
                Result = Alt_26K(0) - ((Alt_26K(0) - Alt_26K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_26K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                Result = Alt_26K(1) - ((Alt_26K(1) - Alt_26K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_26K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                ' At 21000 this gives 0.7 - (0.7 - 0.74) * 0.5 = 0.72.
                Result = Alt_26K(2) - ((Alt_26K(2) - Alt_26K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_26K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                ' At 23000 this gives 0.74 - (0.74 - 0.79) * 0.5 = 0.765.
                Result = Alt_26K(3) - ((Alt_26K(3) - Alt_26K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_26K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                Result = Alt_26K(4) - ((Alt_26K(4) - Alt_26K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_26K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                ' At 27000 this gives 0.85 - (0.85 - 0.95) * 0.5 = 0.9.
                Result = Alt_26K(5) - ((Alt_26K(5) - Alt_26K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_26K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                Result = Alt_26K(6) - ((Alt_26K(6) - Alt_26K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_26K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                ' At 31000 this gives 1.05 - (1.05 - 1.13) * 0.5 = 1.09.
                Result = Alt_26K(7) - ((Alt_26K(7) - Alt_26K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_26K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                Result = Alt_26K(8) - ((Alt_26K(8) - Alt_26K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_26K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 1.2 - (1.2 - 1.3) * 0.5 = 1.25.
                Result = Alt_26K(9) - ((Alt_26K(9) - Alt_26K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 1.3, the heaviest cell of the Alt_26K row.
                Result = Alt_26K(10)
            End If

        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' Between Alt_26K at 25000 and Alt_28K at 30000. At 27500 Delta is 0.5.
            Delta = (CruiseAlt - 25000) / 5000
            If GrossWeight = 16 Then
                ' At altitude 26000 Delta is 0.2, giving 0.55 + (0.75 - 0.55) * 0.2 = 0.59.
                Result = Alt_26K(0) + ((Alt_28K(0) - Alt_26K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 0.55 and 0.75 in the 16000 column, then 0.6 and 0.8
                ' in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_26K(0), Alt_28K(0),
                                     Alt_26K(1), Alt_28K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At 27500 this gives 0.6 + (0.8 - 0.6) * 0.5 = 0.7.
                Result = Alt_26K(1) + ((Alt_28K(1) - Alt_26K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_26K(1), Alt_28K(1),
                                     Alt_26K(2), Alt_28K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                Result = Alt_26K(2) + ((Alt_28K(2) - Alt_26K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_26K(2), Alt_28K(2),
                                     Alt_26K(3), Alt_28K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                ' At altitude 29000 Delta is 0.8, giving 0.74 + (1.0 - 0.74) * 0.8 = 0.948.
                Result = Alt_26K(3) + ((Alt_28K(3) - Alt_26K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_26K(3), Alt_28K(3),
                                     Alt_26K(4), Alt_28K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                Result = Alt_26K(4) + ((Alt_28K(4) - Alt_26K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_26K(4), Alt_28K(4),
                                     Alt_26K(5), Alt_28K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                ' At 27500 this gives 0.85 + (1.25 - 0.85) * 0.5 = 1.05.
                Result = Alt_26K(5) + ((Alt_28K(5) - Alt_26K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_26K(5), Alt_28K(5),
                                     Alt_26K(6), Alt_28K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                Result = Alt_26K(6) + ((Alt_28K(6) - Alt_26K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_26K(6), Alt_28K(6),
                                     Alt_26K(7), Alt_28K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                ' At altitude 28000 Delta is 0.6, giving 1.05 + (1.48 - 1.05) * 0.6 = 1.308.
                Result = Alt_26K(7) + ((Alt_28K(7) - Alt_26K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_26K(7), Alt_28K(7),
                                     Alt_26K(8), Alt_28K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                Result = Alt_26K(8) + ((Alt_28K(8) - Alt_26K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_26K(8), Alt_28K(8),
                                     Alt_26K(9), Alt_28K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                ' At 27500 this gives 1.2 + (1.7 - 1.2) * 0.5 = 1.45.
                Result = Alt_26K(9) + ((Alt_28K(9) - Alt_26K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_26K(9), Alt_28K(9),
                                     Alt_26K(10), Alt_28K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 27500 and 36000 this gives 1.3 + (1.8 - 1.3) * 0.5 = 1.55.
                Result = Alt_26K(10) + ((Alt_28K(10) - Alt_26K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 30000 Then
            ' At exactly 30000 the Alt_28K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 30000 and 16000 the result is the cell 0.75.
                Result = Alt_28K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                Result = Alt_28K(0) - ((Alt_28K(0) - Alt_28K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_28K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                ' At 19000 this gives 0.8 - (0.8 - 0.9) * 0.5 = 0.85.
                Result = Alt_28K(1) - ((Alt_28K(1) - Alt_28K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_28K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                Result = Alt_28K(2) - ((Alt_28K(2) - Alt_28K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_28K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                ' At 23000 this gives 1.0 - (1.0 - 1.13) * 0.5 = 1.065.
                Result = Alt_28K(3) - ((Alt_28K(3) - Alt_28K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_28K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                Result = Alt_28K(4) - ((Alt_28K(4) - Alt_28K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_28K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                ' At 27000 this gives 1.25 - (1.25 - 1.33) * 0.5 = 1.29.
                Result = Alt_28K(5) - ((Alt_28K(5) - Alt_28K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_28K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                Result = Alt_28K(6) - ((Alt_28K(6) - Alt_28K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_28K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                ' At 31000 this gives 1.48 - (1.48 - 1.6) * 0.5 = 1.54.
                Result = Alt_28K(7) - ((Alt_28K(7) - Alt_28K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_28K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                Result = Alt_28K(8) - ((Alt_28K(8) - Alt_28K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_28K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 1.7 - (1.7 - 1.8) * 0.5 = 1.75.
                Result = Alt_28K(9) - ((Alt_28K(9) - Alt_28K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 1.8, the heaviest cell of the Alt_28K row.
                Result = Alt_28K(10)
            End If

        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' Between Alt_28K at 30000 and Alt_30K at 35000. At 33000 Delta is 0.6.
            Delta = (CruiseAlt - 30000) / 5000
            If GrossWeight = 16 Then
                ' At altitude 31000 Delta is 0.2, giving 0.75 + (0.99 - 0.75) * 0.2 = 0.798.
                Result = Alt_28K(0) + ((Alt_30K(0) - Alt_28K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_28K(0), Alt_30K(0),
                                     Alt_28K(1), Alt_30K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At 32500 this gives 0.8 + (1.1 - 0.8) * 0.5 = 0.95.
                Result = Alt_28K(1) + ((Alt_30K(1) - Alt_28K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_28K(1), Alt_30K(1),
                                     Alt_28K(2), Alt_30K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' At 32500 this gives 0.9 + (1.22 - 0.9) * 0.5 = 1.06.
                Result = Alt_28K(2) + ((Alt_30K(2) - Alt_28K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_28K(2), Alt_30K(2),
                                     Alt_28K(3), Alt_30K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                Result = Alt_28K(3) + ((Alt_30K(3) - Alt_28K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_28K(3), Alt_30K(3),
                                     Alt_28K(4), Alt_30K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 33000 and 24000 this gives 1.13 + (1.5 - 1.13) * 0.6 = 1.352.
                Result = Alt_28K(4) + ((Alt_30K(4) - Alt_28K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_28K(4), Alt_30K(4),
                                     Alt_28K(5), Alt_30K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                ' At altitude 34000 Delta is 0.8, giving 1.25 + (1.68 - 1.25) * 0.8 = 1.594.
                Result = Alt_28K(5) + ((Alt_30K(5) - Alt_28K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_28K(5), Alt_30K(5),
                                     Alt_28K(6), Alt_30K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                Result = Alt_28K(6) + ((Alt_30K(6) - Alt_28K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_28K(6), Alt_30K(6),
                                     Alt_28K(7), Alt_30K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                ' At 32500 this gives 1.48 + (1.98 - 1.48) * 0.5 = 1.73.
                Result = Alt_28K(7) + ((Alt_30K(7) - Alt_28K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_28K(7), Alt_30K(7),
                                     Alt_28K(8), Alt_30K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                Result = Alt_28K(8) + ((Alt_30K(8) - Alt_28K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_28K(8), Alt_30K(8),
                                     Alt_28K(9), Alt_30K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_28K(9) + ((Alt_30K(9) - Alt_28K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_28K(9), Alt_30K(9),
                                     Alt_28K(10), Alt_30K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 32500 this gives 1.8 + (2.5 - 1.8) * 0.5 = 2.15.
                Result = Alt_28K(10) + ((Alt_30K(10) - Alt_28K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 35000 Then
            ' At exactly 35000 the Alt_30K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 35000 and 16000 the result is the cell 0.99.
                Result = Alt_30K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                Result = Alt_30K(0) - ((Alt_30K(0) - Alt_30K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_30K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                ' At 19000 this gives 1.1 - (1.1 - 1.22) * 0.5 = 1.16.
                Result = Alt_30K(1) - ((Alt_30K(1) - Alt_30K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_30K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                Result = Alt_30K(2) - ((Alt_30K(2) - Alt_30K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_30K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                ' At 23000 this gives 1.3 - (1.3 - 1.5) * 0.5 = 1.4.
                Result = Alt_30K(3) - ((Alt_30K(3) - Alt_30K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_30K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                Result = Alt_30K(4) - ((Alt_30K(4) - Alt_30K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_30K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                ' At 27000 this gives 1.68 - (1.68 - 1.8) * 0.5 = 1.74.
                Result = Alt_30K(5) - ((Alt_30K(5) - Alt_30K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_30K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                Result = Alt_30K(6) - ((Alt_30K(6) - Alt_30K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_30K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                ' At 31000 this gives 1.98 - (1.98 - 2.13) * 0.5 = 2.055.
                Result = Alt_30K(7) - ((Alt_30K(7) - Alt_30K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_30K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                Result = Alt_30K(8) - ((Alt_30K(8) - Alt_30K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_30K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 2.3 - (2.3 - 2.5) * 0.5 = 2.4.
                Result = Alt_30K(9) - ((Alt_30K(9) - Alt_30K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 2.5, the heaviest cell of the Alt_30K row.
                Result = Alt_30K(10)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' Between Alt_30K at 35000 and Alt_32K at 40000. At 36000 Delta is 0.2.
            Delta = (CruiseAlt - 35000) / 5000
            If GrossWeight = 16 Then
                ' At altitude 37500 this gives 0.99 + (1.3 - 0.99) * 0.5 = 1.145.
                Result = Alt_30K(0) + ((Alt_32K(0) - Alt_30K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 0.99 and 1.3 in the 16000 column, then 1.1 and 1.5
                ' in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_30K(0), Alt_32K(0),
                                     Alt_30K(1), Alt_32K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At altitude 39000 Delta is 0.8, giving 1.1 + (1.5 - 1.1) * 0.8 = 1.42.
                Result = Alt_30K(1) + ((Alt_32K(1) - Alt_30K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_30K(1), Alt_32K(1),
                                     Alt_30K(2), Alt_32K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                ' At 36000 and 20000 this gives 1.22 + (1.7 - 1.22) * 0.2 = 1.316.
                Result = Alt_30K(2) + ((Alt_32K(2) - Alt_30K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_30K(2), Alt_32K(2),
                                     Alt_30K(3), Alt_32K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                Result = Alt_30K(3) + ((Alt_32K(3) - Alt_30K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_30K(3), Alt_32K(3),
                                     Alt_30K(4), Alt_32K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At 37500 this gives 1.5 + (2.08 - 1.5) * 0.5 = 1.79.
                Result = Alt_30K(4) + ((Alt_32K(4) - Alt_30K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_30K(4), Alt_32K(4),
                                     Alt_30K(5), Alt_32K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_30K(5) + ((Alt_32K(5) - Alt_30K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_30K(5), Alt_32K(5),
                                     Alt_30K(6), Alt_32K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At altitude 38000 Delta is 0.6, giving 1.8 + (2.5 - 1.8) * 0.6 = 2.22.
                Result = Alt_30K(6) + ((Alt_32K(6) - Alt_30K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_30K(6), Alt_32K(6),
                                     Alt_30K(7), Alt_32K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                Result = Alt_30K(7) + ((Alt_32K(7) - Alt_30K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_30K(7), Alt_32K(7),
                                     Alt_30K(8), Alt_32K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 37500 this gives 2.13 + (3.02 - 2.13) * 0.5 = 2.575.
                Result = Alt_30K(8) + ((Alt_32K(8) - Alt_30K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_30K(8), Alt_32K(8),
                                     Alt_30K(9), Alt_32K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_30K(9) + ((Alt_32K(9) - Alt_30K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_30K(9), Alt_32K(9),
                                     Alt_30K(10), Alt_32K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 37500 this gives 2.5 + (3.75 - 2.5) * 0.5 = 3.125.
                Result = Alt_30K(10) + ((Alt_32K(10) - Alt_30K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40000 the Alt_32K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 40000 and 16000 the result is the cell 1.3.
                Result = Alt_32K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                ' At 17000 this gives 1.3 - (1.3 - 1.5) * 0.5 = 1.4.
                Result = Alt_32K(0) - ((Alt_32K(0) - Alt_32K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_32K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                Result = Alt_32K(1) - ((Alt_32K(1) - Alt_32K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_32K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                ' At 21000 this gives 1.7 - (1.7 - 1.87) * 0.5 = 1.785.
                Result = Alt_32K(2) - ((Alt_32K(2) - Alt_32K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_32K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                Result = Alt_32K(3) - ((Alt_32K(3) - Alt_32K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_32K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                ' At 25000 this gives 2.08 - (2.08 - 2.28) * 0.5 = 2.18.
                Result = Alt_32K(4) - ((Alt_32K(4) - Alt_32K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_32K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                Result = Alt_32K(5) - ((Alt_32K(5) - Alt_32K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_32K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                ' At 29000 this gives 2.5 - (2.5 - 2.75) * 0.5 = 2.625.
                Result = Alt_32K(6) - ((Alt_32K(6) - Alt_32K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_32K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                Result = Alt_32K(7) - ((Alt_32K(7) - Alt_32K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_32K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' At 33000 this gives 3.02 - (3.02 - 3.35) * 0.5 = 3.185.
                Result = Alt_32K(8) - ((Alt_32K(8) - Alt_32K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_32K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 3.35 - (3.35 - 3.75) * 0.5 = 3.55.
                Result = Alt_32K(9) - ((Alt_32K(9) - Alt_32K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 3.75, the heaviest cell of the Alt_32K row.
                Result = Alt_32K(10)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' Between Alt_32K at 40000 and Alt_34K at 45000. At 42500 Delta is 0.5.
            Delta = (CruiseAlt - 40000) / 5000
            If GrossWeight = 16 Then
                ' At altitude 41000 Delta is 0.2, giving 1.3 + (1.9 - 1.3) * 0.2 = 1.42.
                Result = Alt_32K(0) + ((Alt_34K(0) - Alt_32K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 1.3 and 1.9 in the 16000 column, then 1.5 and 2.13
                ' in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_32K(0), Alt_34K(0),
                                     Alt_32K(1), Alt_34K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At 42500 this gives 1.5 + (2.13 - 1.5) * 0.5 = 1.815.
                Result = Alt_32K(1) + ((Alt_34K(1) - Alt_32K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_32K(1), Alt_34K(1),
                                     Alt_32K(2), Alt_34K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                Result = Alt_32K(2) + ((Alt_34K(2) - Alt_32K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_32K(2), Alt_34K(2),
                                     Alt_32K(3), Alt_34K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                Result = Alt_32K(3) + ((Alt_34K(3) - Alt_32K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_32K(3), Alt_34K(3),
                                     Alt_32K(4), Alt_34K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At altitude 44000 Delta is 0.8, giving 2.08 + (3.05 - 2.08) * 0.8 = 2.856.
                Result = Alt_32K(4) + ((Alt_34K(4) - Alt_32K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_32K(4), Alt_34K(4),
                                     Alt_32K(5), Alt_34K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_32K(5) + ((Alt_34K(5) - Alt_32K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_32K(5), Alt_34K(5),
                                     Alt_32K(6), Alt_34K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                ' At 42500 and 28000 this gives 2.5 + (4.1 - 2.5) * 0.5 = 3.3.
                Result = Alt_32K(6) + ((Alt_34K(6) - Alt_32K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_32K(6), Alt_34K(6),
                                     Alt_32K(7), Alt_34K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                Result = Alt_32K(7) + ((Alt_34K(7) - Alt_32K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_32K(7), Alt_34K(7),
                                     Alt_32K(8), Alt_34K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 42500 this gives 3.02 + (5.45 - 3.02) * 0.5 = 4.235.
                Result = Alt_32K(8) + ((Alt_34K(8) - Alt_32K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_32K(8), Alt_34K(8),
                                     Alt_32K(9), Alt_34K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                Result = Alt_32K(9) + ((Alt_34K(9) - Alt_32K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_32K(9), Alt_34K(9),
                                     Alt_32K(10), Alt_34K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 42500 this gives 3.75 + (7.6 - 3.75) * 0.5 = 5.675.
                Result = Alt_32K(10) + ((Alt_34K(10) - Alt_32K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 45000 Then
            ' At exactly 45000 the Alt_34K row is read on its own.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 45000 and 16000 the result is the cell 1.9.
                Result = Alt_34K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                ' At 17000 this gives 1.9 - (1.9 - 2.13) * 0.5 = 2.015.
                Result = Alt_34K(0) - ((Alt_34K(0) - Alt_34K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_34K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                Result = Alt_34K(1) - ((Alt_34K(1) - Alt_34K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_34K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                ' At 21000 this gives 2.4 - (2.4 - 2.7) * 0.5 = 2.55.
                Result = Alt_34K(2) - ((Alt_34K(2) - Alt_34K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_34K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                Result = Alt_34K(3) - ((Alt_34K(3) - Alt_34K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_34K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                ' At 25000 this gives 3.05 - (3.05 - 3.55) * 0.5 = 3.3.
                Result = Alt_34K(4) - ((Alt_34K(4) - Alt_34K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_34K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                Result = Alt_34K(5) - ((Alt_34K(5) - Alt_34K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_34K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                ' At 29000 this gives 4.1 - (4.1 - 4.75) * 0.5 = 4.425.
                Result = Alt_34K(6) - ((Alt_34K(6) - Alt_34K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_34K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                Result = Alt_34K(7) - ((Alt_34K(7) - Alt_34K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_34K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' At 33000 this gives 5.45 - (5.45 - 6.3) * 0.5 = 5.875.
                Result = Alt_34K(8) - ((Alt_34K(8) - Alt_34K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_34K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' At 35000 this gives 6.3 - (6.3 - 7.6) * 0.5 = 6.95. The 1.3 gap between these
                ' two cells is the widest in the Alt_34K row.
                Result = Alt_34K(9) - ((Alt_34K(9) - Alt_34K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 7.6, the heaviest cell of the Alt_34K row.
                Result = Alt_34K(10)
            End If

        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' This is the top band, between Alt_34K at 45000 and Alt_36K at 50000. The gap between
            ' its two rows is 0.7 to 7.55 per column, against 0.28 to 0.86 in the lowest band, so
            ' the same altitude step moves the result much further.
            Delta = (CruiseAlt - 45000) / 5000
            If GrossWeight = 16 Then
                ' At 47500 and 16000 this gives 1.9 + (2.6 - 1.9) * 0.5 = 2.25.
                Result = Alt_34K(0) + ((Alt_36K(0) - Alt_34K(0)) * Delta)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' For weight 17 the cells are 1.9 and 2.6 in the 16000 column, then 2.13 and 3.05
                ' in the 18000 column.
                Result = Interpolate(16.0R, 2.0R, GrossWeight, Alt_34K(0), Alt_36K(0),
                                     Alt_34K(1), Alt_36K(1),
                                     Delta)
            ElseIf GrossWeight = 18 Then
                ' At altitude 46000 Delta is 0.2, giving 2.13 + (3.05 - 2.13) * 0.2 = 2.314.
                Result = Alt_34K(1) + ((Alt_36K(1) - Alt_34K(1)) * Delta)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Result = Interpolate(18.0R, 2.0R, GrossWeight, Alt_34K(1), Alt_36K(1),
                                     Alt_34K(2), Alt_36K(2),
                                     Delta)
            ElseIf GrossWeight = 20 Then
                Result = Alt_34K(2) + ((Alt_36K(2) - Alt_34K(2)) * Delta)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Result = Interpolate(20.0R, 2.0R, GrossWeight, Alt_34K(2), Alt_36K(2),
                                     Alt_34K(3), Alt_36K(3),
                                     Delta)
            ElseIf GrossWeight = 22 Then
                Result = Alt_34K(3) + ((Alt_36K(3) - Alt_34K(3)) * Delta)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Result = Interpolate(22.0R, 2.0R, GrossWeight, Alt_34K(3), Alt_36K(3),
                                     Alt_34K(4), Alt_36K(4),
                                     Delta)
            ElseIf GrossWeight = 24 Then
                ' At altitude 48000 Delta is 0.6, giving 3.05 + (5.35 - 3.05) * 0.6 = 4.43.
                Result = Alt_34K(4) + ((Alt_36K(4) - Alt_34K(4)) * Delta)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Result = Interpolate(24.0R, 2.0R, GrossWeight, Alt_34K(4), Alt_36K(4),
                                     Alt_34K(5), Alt_36K(5),
                                     Delta)
            ElseIf GrossWeight = 26 Then
                Result = Alt_34K(5) + ((Alt_36K(5) - Alt_34K(5)) * Delta)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Result = Interpolate(26.0R, 2.0R, GrossWeight, Alt_34K(5), Alt_36K(5),
                                     Alt_34K(6), Alt_36K(6),
                                     Delta)
            ElseIf GrossWeight = 28 Then
                Result = Alt_34K(6) + ((Alt_36K(6) - Alt_34K(6)) * Delta)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Result = Interpolate(28.0R, 2.0R, GrossWeight, Alt_34K(6), Alt_36K(6),
                                     Alt_34K(7), Alt_36K(7),
                                     Delta)
            ElseIf GrossWeight = 30 Then
                ' At 47500 this gives 4.75 + (10.5 - 4.75) * 0.5 = 7.625.
                Result = Alt_34K(7) + ((Alt_36K(7) - Alt_34K(7)) * Delta)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Result = Interpolate(30.0R, 2.0R, GrossWeight, Alt_34K(7), Alt_36K(7),
                                     Alt_34K(8), Alt_36K(8),
                                     Delta)
            ElseIf GrossWeight = 32 Then
                ' At 47500 and 32000 this gives 5.45 + (13.0 - 5.45) * 0.5 = 9.225.
                Result = Alt_34K(8) + ((Alt_36K(8) - Alt_34K(8)) * Delta)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Result = Interpolate(32.0R, 2.0R, GrossWeight, Alt_34K(8), Alt_36K(8),
                                     Alt_34K(9), Alt_36K(9),
                                     Delta)
            ElseIf GrossWeight = 34 Then
                ' At 47500 this gives 6.3 + (13.0 - 6.3) * 0.5 = 9.65.
                Result = Alt_34K(9) + ((Alt_36K(9) - Alt_34K(9)) * Delta)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Result = Interpolate(34.0R, 2.0R, GrossWeight, Alt_34K(9), Alt_36K(9),
                                     Alt_34K(10), Alt_36K(10),
                                     Delta)
            ElseIf GrossWeight = 36 Then
                ' At 47500 this gives 7.6 + (13.0 - 7.6) * 0.5 = 10.3. Weights 32, 34 and 36 give
                ' 9.225, 9.65 and 10.3 at that altitude, yet all three reach 13.0 at 50000, so
                ' their spread narrows toward the top row.
                Result = Alt_34K(10) + ((Alt_36K(10) - Alt_34K(10)) * Delta)
            End If

        ElseIf CruiseAlt = 50000 Then
            ' 50000 is the highest altitude with a row. Anything above it goes to the final Else
            ' and returns 0.
            Dim Delta16 As Double
            If GrossWeight = 16 Then
                ' At 50000 and 16000 the result is the cell 2.6, the lightest value of the top
                ' row.
                Result = Alt_36K(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                Delta16 = (GrossWeight - 16) / 2
                ' At 17000 this gives 2.6 - (2.6 - 3.05) * 0.5 = 2.825.
                Result = Alt_36K(0) - ((Alt_36K(0) - Alt_36K(1)) * Delta16)
            ElseIf GrossWeight = 18 Then
                Result = Alt_36K(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Delta16 = (GrossWeight - 18) / 2
                ' At 19000 this gives 3.05 - (3.05 - 3.65) * 0.5 = 3.35.
                Result = Alt_36K(1) - ((Alt_36K(1) - Alt_36K(2)) * Delta16)
            ElseIf GrossWeight = 20 Then
                Result = Alt_36K(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Delta16 = (GrossWeight - 20) / 2
                Result = Alt_36K(2) - ((Alt_36K(2) - Alt_36K(3)) * Delta16)
            ElseIf GrossWeight = 22 Then
                Result = Alt_36K(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Delta16 = (GrossWeight - 22) / 2
                ' At 23000 this gives 4.35 - (4.35 - 5.35) * 0.5 = 4.85.
                Result = Alt_36K(3) - ((Alt_36K(3) - Alt_36K(4)) * Delta16)
            ElseIf GrossWeight = 24 Then
                Result = Alt_36K(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Delta16 = (GrossWeight - 24) / 2
                Result = Alt_36K(4) - ((Alt_36K(4) - Alt_36K(5)) * Delta16)
            ElseIf GrossWeight = 26 Then
                Result = Alt_36K(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Delta16 = (GrossWeight - 26) / 2
                ' At 27000 this gives 6.7 - (6.7 - 8.4) * 0.5 = 7.55.
                Result = Alt_36K(5) - ((Alt_36K(5) - Alt_36K(6)) * Delta16)
            ElseIf GrossWeight = 28 Then
                Result = Alt_36K(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Delta16 = (GrossWeight - 28) / 2
                Result = Alt_36K(6) - ((Alt_36K(6) - Alt_36K(7)) * Delta16)
            ElseIf GrossWeight = 30 Then
                Result = Alt_36K(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Delta16 = (GrossWeight - 30) / 2
                ' At 31000 this gives 10.5 - (10.5 - 13.0) * 0.5 = 11.75.
                Result = Alt_36K(7) - ((Alt_36K(7) - Alt_36K(8)) * Delta16)
            ElseIf GrossWeight = 32 Then
                Result = Alt_36K(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Delta16 = (GrossWeight - 32) / 2
                ' Alt_36K(8) and Alt_36K(9) are both 13.0, so 33000 gives 13.0 - 0 * 0.5 = 13.0.
                Result = Alt_36K(8) - ((Alt_36K(8) - Alt_36K(9)) * Delta16)
            ElseIf GrossWeight = 34 Then
                Result = Alt_36K(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Delta16 = (GrossWeight - 34) / 2
                ' Both cells are 13.0, so at 35000 the difference is 0 and the result is 13.0.
                Result = Alt_36K(9) - ((Alt_36K(9) - Alt_36K(10)) * Delta16)
            ElseIf GrossWeight = 36 Then
                ' This returns 13.0. Weights from 35500 up to 36500 round to 36, so they come here
                ' too.
                Result = Alt_36K(10)
            End If

        Else
            ' This branch is reached for a negative altitude or one above 50000. The table is not
            ' extended past its last row, so the result is 0.
            Result = 0.0R
        End If

        ' A 0 here can mean altitude 0, an altitude off the table or a weight off the table, as
        ' set out where Result is declared.
        Return Result

    End Function
End Class
