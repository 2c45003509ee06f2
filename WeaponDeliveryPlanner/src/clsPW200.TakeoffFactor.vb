Option Strict Off
Option Explicit On

Partial Public Class clsPW200
    ''' <summary>
    ''' Looks up a takeoff factor on a grid of seven altitude rows (-2000 to 10000 in steps of 2000)
    ''' by fourteen temperature columns (-40, then -10 to 50 in steps of 5). A point exactly on the
    ''' grid returns the table value. A point on a row but between columns is interpolated in
    ''' temperature only. A point between rows first blends the two rows, then interpolates in
    ''' temperature. The result is then scaled by MilFactor. An altitude outside -2000..10000 or a
    ''' temperature outside -40..50 matches no branch, so the function returns 0. Because both
    ''' inputs are Decimal, the equality tests against grid values are exact.
    ''' </summary>
    Function TakeoffFactor(ByVal PressureAlt As Decimal, ByVal TempCelcius As Decimal, ByVal MilFactor As Double) As Double
        ' Each row has 14 entries, indexes 0 to 13, and all rows are rebuilt on every call. Column
        ' index 0 is -40; any index k from 1 to 13 is temperature -15 + 5k, so 1 is -10 and 13 is
        ' 50.
        Dim Alt_0 As Double() = New Double(13) {}
        ' New Double(13) {} sets the upper bound to 13, so each array starts as fourteen zeros.
        ' The assignments below overwrite all fourteen slots of every row before any branch reads
        ' them, so no lookup ever sees a leftover 0 from the declaration.
        Dim Alt_2000_N2000 As Double() = New Double(13) {}
        ' These arrays are locals, so no table state survives from one call to the next. Two calls
        ' with the same arguments compute from identical values, and changing a table entry means
        ' editing its assignment line below.
        Dim Alt_4000_2000 As Double() = New Double(13) {}
        ' Decimal equality ignores trailing zeros, so an altitude passed as 6000.0 still reaches
        ' the exact 6000 block rather than one of the blends on either side.
        Dim Alt_6000_4000 As Double() = New Double(13) {}
        ' The rows sit 2000 apart, which is why each between-rows block divides its altitude
        ' offset by 2000. A row inserted at a different spacing would need a different divisor in
        ' every block that brackets it.
        Dim Alt_8000_6000 As Double() = New Double(13) {}
        ' Only the 8000..10000 blend and the exact 10000 block read this array. An edit to it
        ' therefore changes results only for altitudes above 8000 up to and including 10000.
        Dim Alt_10000_8000 As Double() = New Double(13) {}
        ' Alt_N2000 is the -2000 row. It is declared after the others but filled first; the order
        ' of declaration has no effect.
        Dim Alt_N2000 As Double() = New Double(13) {}
        ' Values of the -2000 row, in column order -40, -10, -5, ... 50. The interpolation assumes
        ' entry k of every row sits at the same temperature.
        Alt_N2000(0) = 1.4
        ' Index 1 is the -10 column. No column exists between -40 and -10, so every point in that
        ' span is blended only from this value and index 0.
        Alt_N2000(1) = 1.48
        ' Along this row each value is larger than the one before it. For t between 0 and 1, an
        ' interpolated value therefore lies between its two bracketing entries; for example, -7.5
        ' lands between 1.48 and 1.51.
        Alt_N2000(2) = 1.51
        Alt_N2000(3) = 1.59
        Alt_N2000(4) = 1.62
        ' Index 5 is the 10 column and index 6 the 15 column. The 12.5 example further down blends
        ' exactly these two entries.
        Alt_N2000(5) = 1.67
        Alt_N2000(6) = 1.74
        Alt_N2000(7) = 1.84
        ' Index 8 is the 25 column, since -15 + 5 * 8 = 25.
        Alt_N2000(8) = 1.96
        Alt_N2000(9) = 2.09
        Alt_N2000(10) = 2.18
        Alt_N2000(11) = 2.32
        Alt_N2000(12) = 2.5
        ' Index 13, the 50 column, is the highest index any branch reads. No branch reaches past
        ' it, so the fourteen slots cover the whole temperature range the chains accept.
        Alt_N2000(13) = 2.69
        ' Values of the 0 row. It is used directly at exactly 0, and as the upper row for -2000..0
        ' and the lower row for 0..2000.
        Alt_0(0) = 1.68
        ' Down each column the values grow with altitude. The -40 entry goes 1.4, 1.68, 1.96,
        ' 2.26, 2.69, 3.15 and 3.61 from the -2000 row to the 10000 row, so a between-rows blend
        ' in that column lands between its two rows.
        Alt_0(1) = 1.77
        Alt_0(2) = 1.81
        Alt_0(3) = 1.89
        Alt_0(4) = 1.94
        Alt_0(5) = 2.01
        Alt_0(6) = 2.1
        ' Index 7 is the 20 column at altitude 0. At altitude -1000 (fraction 0.5) and 20 degrees,
        ' it is blended with 1.84 from the -2000 row: 1.84 - (1.84 - 2.22) * 0.5 = 2.03.
        Alt_0(7) = 2.22
        Alt_0(8) = 2.35
        Alt_0(9) = 2.5
        Alt_0(10) = 2.66
        Alt_0(11) = 2.85
        Alt_0(12) = 3.09
        ' This row spans 1.68 at -40 to 3.37 at 50. The 50 entry is reached only by an exact 50,
        ' or by t nearing 1 in the 45..50 interval.
        Alt_0(13) = 3.37
        ' Alt_2000_N2000 is the 2000 row. It is used directly at exactly 2000, and as the upper
        ' row for 0..2000 and the lower row for 2000..4000.
        Alt_2000_N2000(0) = 1.96
        ' Index 0 of the 2000 row. At altitude 1000 and -40, the 0..2000 block blends it halfway
        ' with 1.68: 1.68 - (1.68 - 1.96) * 0.5 = 1.82.
        Alt_2000_N2000(1) = 2.06
        Alt_2000_N2000(2) = 2.11
        Alt_2000_N2000(3) = 2.19
        Alt_2000_N2000(4) = 2.26
        Alt_2000_N2000(5) = 2.35
        Alt_2000_N2000(6) = 2.46
        Alt_2000_N2000(7) = 2.6
        Alt_2000_N2000(8) = 2.74
        Alt_2000_N2000(9) = 2.91
        Alt_2000_N2000(10) = 3.14
        Alt_2000_N2000(11) = 3.38
        Alt_2000_N2000(12) = 3.68
        ' 4.05 ends the 2000 row. The 2000..4000 blend pairs it with the 4000 row's 4.81 at an
        ' exact 50.
        Alt_2000_N2000(13) = 4.05
        ' Alt_4000_2000 is the 4000 row. It is used directly at exactly 4000, and as the upper row
        ' for 2000..4000 and the lower row for 4000..6000.
        Alt_4000_2000(0) = 2.26
        ' Index 0 of the 4000 row. At 3000 and -40 the result is 1.96 - (1.96 - 2.26) * 0.5 =
        ' 2.11.
        Alt_4000_2000(1) = 2.36
        Alt_4000_2000(2) = 2.42
        Alt_4000_2000(3) = 2.5
        Alt_4000_2000(4) = 2.6
        Alt_4000_2000(5) = 2.74
        Alt_4000_2000(6) = 2.88
        Alt_4000_2000(7) = 3.05
        ' Index 8 (25 degrees) and index 9 (30 degrees) of the 4000 row bracket 27.5. At exactly
        ' 4000 that gives 3.25 - (3.25 - 3.47) * 0.5 = 3.36.
        Alt_4000_2000(8) = 3.25
        Alt_4000_2000(9) = 3.47
        Alt_4000_2000(10) = 3.73
        Alt_4000_2000(11) = 4.02
        Alt_4000_2000(12) = 4.37
        Alt_4000_2000(13) = 4.81
        ' Alt_6000_4000 is the 6000 row. It is used directly at exactly 6000, and as the upper row
        ' for 4000..6000 and the lower row for 6000..8000.
        Alt_6000_4000(0) = 2.69
        ' Index 1 of the 6000 row, the -10 column. It is the T2 source when the 4000..6000 or
        ' 6000..8000 blocks handle a temperature between -40 and -10.
        Alt_6000_4000(1) = 2.79
        Alt_6000_4000(2) = 2.84
        Alt_6000_4000(3) = 2.93
        Alt_6000_4000(4) = 3.05
        Alt_6000_4000(5) = 3.22
        Alt_6000_4000(6) = 3.42
        Alt_6000_4000(7) = 3.65
        Alt_6000_4000(8) = 3.89
        ' Index 9 of the 6000 row, the 30 column. At altitude 4500 (fraction 0.25) and 30 degrees
        ' the blend is 3.47 - (3.47 - 4.17) * 0.25 = 3.645.
        Alt_6000_4000(9) = 4.17
        Alt_6000_4000(10) = 4.48
        Alt_6000_4000(11) = 4.83
        Alt_6000_4000(12) = 5.25
        ' The literal 5.8 is the same Double as 5.80; trailing zeros in a literal change nothing.
        Alt_6000_4000(13) = 5.8
        ' Alt_8000_6000 is the 8000 row. It is used directly at exactly 8000, and as the upper row
        ' for 6000..8000 and the lower row for 8000..10000.
        Alt_8000_6000(0) = 3.15
        ' Index 0 of the 8000 row. At exactly 8000 and -25 degrees, the first-gap fraction 0.5
        ' gives 3.15 - (3.15 - 3.26) * 0.5 = 3.205.
        Alt_8000_6000(1) = 3.26
        Alt_8000_6000(2) = 3.35
        Alt_8000_6000(3) = 3.49
        Alt_8000_6000(4) = 3.66
        Alt_8000_6000(5) = 3.89
        Alt_8000_6000(6) = 4.1
        Alt_8000_6000(7) = 4.39
        Alt_8000_6000(8) = 4.66
        Alt_8000_6000(9) = 5.01
        Alt_8000_6000(10) = 5.4
        Alt_8000_6000(11) = 5.85
        Alt_8000_6000(12) = 6.38
        ' 7.05 is the largest entry of any row in the table, so no in-range lookup exceeds 7.05
        ' before MilFactor scaling.
        Alt_8000_6000(13) = 7.05
        ' Alt_10000_8000 is the 10000 row, the top of the table. Nothing above 10000 is handled.
        Alt_10000_8000(0) = 3.61
        ' Index 1 of the 10000 row, the -10 column. At exactly 10000 and -25 degrees the value is
        ' 3.61 - (3.61 - 3.73) * 0.5 = 3.67.
        Alt_10000_8000(1) = 3.73
        Alt_10000_8000(2) = 3.86
        Alt_10000_8000(3) = 4.05
        Alt_10000_8000(4) = 4.27
        Alt_10000_8000(5) = 4.56
        Alt_10000_8000(6) = 4.78
        Alt_10000_8000(7) = 5.13
        Alt_10000_8000(8) = 5.43
        Alt_10000_8000(9) = 5.85
        Alt_10000_8000(10) = 6.32
        Alt_10000_8000(11) = 6.87
        ' Entries 11, 12 and 13 of this row all hold 6.87. At exactly 10000, any temperature from
        ' 40 to 50 therefore returns 6.87, because a - (a - a) * t is a for every t.
        Alt_10000_8000(12) = 6.87
        ' At altitude 9500 (fraction 0.75) the 50 column blends 7.05 toward 6.87: 7.05 - (7.05 -
        ' 6.87) * 0.75 = 6.915. The formula works the same way whether the upper row's entry is
        ' larger or smaller.
        Alt_10000_8000(13) = 6.87
        ' TO_Tpa holds the interpolated table value. If no branch assigns it, it keeps its default
        ' of 0, and that 0 is what gets scaled and returned.
        Dim TO_Tta As Double
        ' Each path writes TO_Tpa at most once. It is read in one place, after the whole altitude
        ' chain, where it is copied into TOGrnDist for scaling.
        Dim TO_Tpa As Double
        ' T1 and T2 hold the altitude-blended values at the lower and upper bracketing temperature
        ' columns. Only the between-rows blocks set them.
        Dim T2 As Double
        ' In every between-rows interval branch, T1 comes from column k and T2 from column k + 1.
        ' The temperature step T1 - (T1 - T2) * t therefore measures t from T1's column.
        Dim T1 As Double
        ' TOGrnDist receives the scaled value and is what the function assigns to its own name as
        ' the return value.
        Dim TOGrnDist As Double
        ' tmpD is reused within a branch. In the between-rows blocks it first holds the altitude
        ' fraction, then it is overwritten with the temperature fraction.
        Dim tmpD As Double
        ' Every altitude block hardcodes the same temperature breakpoints and column indexes. Any
        ' change to the column temperatures or to the row length must be repeated in all thirteen
        ' blocks. Each exact temperature has its own equality branch, and each gap is an open
        ' interval, so every temperature in -40..50 hits exactly one branch. Removing an equality
        ' branch would leave that exact temperature unmatched and the function would return 0.
        If PressureAlt = -2000 Then
            ' The order of branches in this chain does not change the result, because the equality
            ' tests and open intervals never overlap. The order only decides how many comparisons
            ' run before one matches.
            If TempCelcius = -40 Then
                ' The first column exactly, taken straight from the table.
                TO_Tpa = Alt_N2000(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then 'check temp below 0
                ' This is the only gap 30 degrees wide, from -40 to -10; every other gap is 5. For
                ' example, -25 gives (-25 + 40) / 30 = 0.5.
                tmpD = (TempCelcius - (-40)) / 30
                ' a - (a - b) * t is the same as a + (b - a) * t. It gives a at t = 0 and
                ' approaches b as t nears 1. With t = 0.5 this gives 1.4 - (1.4 - 1.48) * 0.5 =
                ' 1.44.
                TO_Tpa = Alt_N2000(0) - (Alt_N2000(0) - Alt_N2000(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                ' An exact -10 returns 1.48 with no fraction. The formulas on either side give the
                ' same value at this edge: 1.4 - (1.4 - 1.48) * 1 and 1.48 - (1.48 - 1.51) * 0
                ' both equal 1.48, so the lookup has no jump at the column.
                TO_Tpa = Alt_N2000(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' Within the open interval the fraction stays in (0, 1). For example, -7.5 gives
                ' 2.5 / 5 = 0.5.
                tmpD = (TempCelcius - (-10)) / 5
                ' The fraction is computed in Decimal, because TempCelcius is Decimal, and only
                ' becomes a Double when stored in tmpD. At -7.5 this line gives 1.48 - (1.48 -
                ' 1.51) * 0.5 = 1.495.
                TO_Tpa = Alt_N2000(1) - (Alt_N2000(1) - Alt_N2000(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                ' An exact -5 reads index 2, 1.51, from -15 + 5 * 2 = -5.
                TO_Tpa = Alt_N2000(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                ' At -2.5 the fraction is (-2.5 + 5) / 5 = 0.5.
                tmpD = (TempCelcius - (-5)) / 5
                ' Continuing -2.5, the value is 1.51 - (1.51 - 1.59) * 0.5 = 1.55.
                TO_Tpa = Alt_N2000(2) - (Alt_N2000(2) - Alt_N2000(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                ' Exactly 0 degrees reads index 3, 1.59.
                TO_Tpa = Alt_N2000(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                ' And evaluates both comparisons, unlike AndAlso. With plain Decimal comparisons
                ' and no side effects, this affects only the amount of work, not the result.
                tmpD = (TempCelcius - 0) / 5
                ' At 2 degrees the fraction is 0.4, giving 1.59 - (1.59 - 1.62) * 0.4 = 1.602.
                TO_Tpa = Alt_N2000(3) - (Alt_N2000(3) - Alt_N2000(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                ' Exactly 5 degrees returns index 4, 1.62.
                TO_Tpa = Alt_N2000(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                ' At 7 degrees the fraction is 0.4, giving 1.62 - (1.62 - 1.67) * 0.4 = 1.64.
                TO_Tpa = Alt_N2000(4) - (Alt_N2000(4) - Alt_N2000(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                ' Exactly 10 degrees returns index 5, 1.67.
                TO_Tpa = Alt_N2000(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                ' For example, at 12.5 the fraction is (12.5 - 10) / 5 = 0.5, so the value is 1.67
                ' - (1.67 - 1.74) * 0.5 = 1.705.
                TO_Tpa = Alt_N2000(5) - (Alt_N2000(5) - Alt_N2000(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                ' Exactly 15 degrees returns index 6, 1.74.
                TO_Tpa = Alt_N2000(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                ' At 17 degrees the fraction is 0.4, giving 1.74 - (1.74 - 1.84) * 0.4 = 1.78.
                TO_Tpa = Alt_N2000(6) - (Alt_N2000(6) - Alt_N2000(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_N2000(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                ' At 24 degrees the fraction is 0.8, giving 1.84 - (1.84 - 1.96) * 0.8 = 1.936.
                TO_Tpa = Alt_N2000(7) - (Alt_N2000(7) - Alt_N2000(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_N2000(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                ' At 26 degrees the fraction is 0.2, giving 1.96 - (1.96 - 2.09) * 0.2 = 1.986.
                TO_Tpa = Alt_N2000(8) - (Alt_N2000(8) - Alt_N2000(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_N2000(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                ' At 33 degrees the fraction is 0.6, giving 2.09 - (2.09 - 2.18) * 0.6 = 2.144.
                TO_Tpa = Alt_N2000(9) - (Alt_N2000(9) - Alt_N2000(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_N2000(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                ' At 39 degrees the fraction is 0.8, giving 2.18 - (2.18 - 2.32) * 0.8 = 2.292.
                TO_Tpa = Alt_N2000(10) - (Alt_N2000(10) - Alt_N2000(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_N2000(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                ' At 41 degrees the fraction is 0.2, giving 2.32 - (2.32 - 2.5) * 0.2 = 2.356.
                TO_Tpa = Alt_N2000(11) - (Alt_N2000(11) - Alt_N2000(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_N2000(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                ' At 49 degrees the fraction is 0.8, giving 2.5 - (2.5 - 2.69) * 0.8 = 2.652.
                TO_Tpa = Alt_N2000(12) - (Alt_N2000(12) - Alt_N2000(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                ' 50 is the last column. Warmer temperatures fall through every branch and leave
                ' TO_Tpa at 0.
                TO_Tpa = Alt_N2000(13)
            End If
        ElseIf PressureAlt > -2000 And PressureAlt < 0 Then
            ' Altitude fraction between the -2000 and 0 rows. For example, -500 gives 1500 / 2000
            ' = 0.75. It must be computed before the temperature branches, which read it.
            tmpD = (PressureAlt - (-2000)) / 2000
            ' At altitude -500 (fraction 0.75) and an exact -40, the altitude blend alone gives
            ' 1.4 - (1.4 - 1.68) * 0.75 = 1.61.
            If TempCelcius = -40 Then
                ' On an exact column only the altitude blend is needed. No temperature fraction is
                ' computed here.
                TO_Tpa = Alt_N2000(0) - (Alt_N2000(0) - Alt_0(0)) * tmpD
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' T1 and T2 must both be computed while tmpD still holds the altitude fraction.
                ' The next statement after them overwrites tmpD with the temperature fraction, so
                ' reordering these lines would blend rows with the wrong weight.
                T1 = Alt_N2000(0) - (Alt_N2000(0) - Alt_0(0)) * tmpD
                ' At -500, T2 is 1.48 - (1.48 - 1.77) * 0.75 = 1.6975. With T1 = 1.61 and -25
                ' degrees (fraction 0.5), the result is 1.61 - (1.61 - 1.6975) * 0.5 = 1.65375.
                T2 = Alt_N2000(1) - (Alt_N2000(1) - Alt_0(1)) * tmpD
                ' From here on, tmpD is the temperature fraction across the 30-degree first gap.
                tmpD = (TempCelcius - (-40)) / 30
                ' Interpolates in temperature between the two altitude-blended values, which
                ' together make a bilinear interpolation over the four surrounding table points.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -10 Then
                ' An exact -10 here is T2 of the neighbouring interval without a temperature step.
                ' At -500 it gives 1.6975, the value the -40..-10 interval approaches at its upper
                ' edge.
                TO_Tpa = Alt_N2000(1) - (Alt_N2000(1) - Alt_0(1)) * tmpD
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                ' T1 uses column 1 (-10) and T2 uses column 2 (-5), both blended between the -2000
                ' and 0 rows with the same altitude fraction.
                T1 = Alt_N2000(1) - (Alt_N2000(1) - Alt_0(1)) * tmpD
                T2 = Alt_N2000(2) - (Alt_N2000(2) - Alt_0(2)) * tmpD
                ' From here on tmpD is the temperature fraction. No later line in this branch
                ' reads the altitude fraction again.
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -5 Then
                ' At -500 and -5, this gives 1.51 - (1.51 - 1.81) * 0.75 = 1.735.
                TO_Tpa = Alt_N2000(2) - (Alt_N2000(2) - Alt_0(2)) * tmpD
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                T1 = Alt_N2000(2) - (Alt_N2000(2) - Alt_0(2)) * tmpD
                T2 = Alt_N2000(3) - (Alt_N2000(3) - Alt_0(3)) * tmpD
                ' At -2.5 the temperature fraction is 0.5. With T1 and T2 from columns 2 and 3 at
                ' -500, that is 1.735 and 1.59 - (1.59 - 1.89) * 0.75 = 1.815, so the result is
                ' 1.775.
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 0 Then
                ' At -500 and 0 degrees, this gives 1.815, the same value as T2 in the interval
                ' just below it.
                TO_Tpa = Alt_N2000(3) - (Alt_N2000(3) - Alt_0(3)) * tmpD
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                T1 = Alt_N2000(3) - (Alt_N2000(3) - Alt_0(3)) * tmpD
                T2 = Alt_N2000(4) - (Alt_N2000(4) - Alt_0(4)) * tmpD
                tmpD = (TempCelcius - 0) / 5
                ' Both fractions lie strictly between 0 and 1 here, so the result is a weighted
                ' average of four table entries whose weights sum to 1.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_N2000(4) - (Alt_N2000(4) - Alt_0(4)) * tmpD
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                T1 = Alt_N2000(4) - (Alt_N2000(4) - Alt_0(4)) * tmpD
                T2 = Alt_N2000(5) - (Alt_N2000(5) - Alt_0(5)) * tmpD
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 10 Then
                ' At -1000 (fraction 0.5) and 10 degrees, this gives 1.67 - (1.67 - 2.01) * 0.5 =
                ' 1.84.
                TO_Tpa = Alt_N2000(5) - (Alt_N2000(5) - Alt_0(5)) * tmpD
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                T1 = Alt_N2000(5) - (Alt_N2000(5) - Alt_0(5)) * tmpD
                T2 = Alt_N2000(6) - (Alt_N2000(6) - Alt_0(6)) * tmpD
                tmpD = (TempCelcius - 10) / 5
                ' At -1000 and 12.5 degrees, T1 = 1.84 and T2 = 1.74 - (1.74 - 2.1) * 0.5 = 1.92,
                ' so the result is 1.88.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_N2000(6) - (Alt_N2000(6) - Alt_0(6)) * tmpD
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                T1 = Alt_N2000(6) - (Alt_N2000(6) - Alt_0(6)) * tmpD
                T2 = Alt_N2000(7) - (Alt_N2000(7) - Alt_0(7)) * tmpD
                tmpD = (TempCelcius - 15) / 5
                ' Bilinear blending gives the same result whichever axis is blended first.
                ' Blending altitude first here is a choice of order, not a requirement of the
                ' maths.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_N2000(7) - (Alt_N2000(7) - Alt_0(7)) * tmpD
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                T1 = Alt_N2000(7) - (Alt_N2000(7) - Alt_0(7)) * tmpD
                T2 = Alt_N2000(8) - (Alt_N2000(8) - Alt_0(8)) * tmpD
                tmpD = (TempCelcius - 20) / 5
                ' At -1000 and 22.5 degrees, T1 = (1.84 + 2.22) / 2 = 2.03 and T2 = (1.96 + 2.35)
                ' / 2 = 2.155, so the result is 2.0925.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_N2000(8) - (Alt_N2000(8) - Alt_0(8)) * tmpD
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                T1 = Alt_N2000(8) - (Alt_N2000(8) - Alt_0(8)) * tmpD
                T2 = Alt_N2000(9) - (Alt_N2000(9) - Alt_0(9)) * tmpD
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 30 Then
                ' At -1000 and 30 degrees, this gives 2.09 - (2.09 - 2.5) * 0.5 = 2.295.
                TO_Tpa = Alt_N2000(9) - (Alt_N2000(9) - Alt_0(9)) * tmpD
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                T1 = Alt_N2000(9) - (Alt_N2000(9) - Alt_0(9)) * tmpD
                T2 = Alt_N2000(10) - (Alt_N2000(10) - Alt_0(10)) * tmpD
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_N2000(10) - (Alt_N2000(10) - Alt_0(10)) * tmpD
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                T1 = Alt_N2000(10) - (Alt_N2000(10) - Alt_0(10)) * tmpD
                T2 = Alt_N2000(11) - (Alt_N2000(11) - Alt_0(11)) * tmpD
                tmpD = (TempCelcius - 35) / 5
                ' At -1000 and 37.5 degrees, T1 = (2.18 + 2.66) / 2 = 2.42 and T2 = (2.32 + 2.85)
                ' / 2 = 2.585, so the result is 2.5025.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_N2000(11) - (Alt_N2000(11) - Alt_0(11)) * tmpD
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                T1 = Alt_N2000(11) - (Alt_N2000(11) - Alt_0(11)) * tmpD
                T2 = Alt_N2000(12) - (Alt_N2000(12) - Alt_0(12)) * tmpD
                tmpD = (TempCelcius - 40) / 5
                ' At -1000 and 42.5 degrees, T1 = 2.585 and T2 = (2.5 + 3.09) / 2 = 2.795, so the
                ' result is 2.69.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_N2000(12) - (Alt_N2000(12) - Alt_0(12)) * tmpD
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                T1 = Alt_N2000(12) - (Alt_N2000(12) - Alt_0(12)) * tmpD
                T2 = Alt_N2000(13) - (Alt_N2000(13) - Alt_0(13)) * tmpD
                tmpD = (TempCelcius - 45) / 5
                ' At -1000 and 47.5 degrees, T1 = 2.795 and T2 = (2.69 + 3.37) / 2 = 3.03, so the
                ' result is 2.9125.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 50 Then
                ' At 50 only the altitude blend applies. Warmer temperatures leave TO_Tpa at 0.
                TO_Tpa = Alt_N2000(13) - (Alt_N2000(13) - Alt_0(13)) * tmpD
            End If
        ElseIf PressureAlt = 0 Then
            ' Exactly 0 is a grid row, so only temperature interpolation is needed. This is the
            ' same pattern as the -2000 block.
            If TempCelcius = -40 Then
                ' Exactly 0 altitude and -40 return 1.68, the same value the -2000..0 blend
                ' approaches as its altitude fraction nears 1, so the lookup has no jump at this
                ' row.
                TO_Tpa = Alt_0(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                ' At -30 the fraction is 10 / 30. Decimal division rounds that to 28 significant
                ' digits, and the result is then converted to Double, giving about 1.68 + 0.09 / 3
                ' = 1.71.
                tmpD = (TempCelcius - (-40)) / 30
                ' For example, -25 gives t = 0.5 and 1.68 - (1.68 - 1.77) * 0.5 = 1.725.
                TO_Tpa = Alt_0(0) - (Alt_0(0) - Alt_0(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_0(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                tmpD = (TempCelcius - (-10)) / 5
                ' At -7.5 the value is 1.77 - (1.77 - 1.81) * 0.5 = 1.79.
                TO_Tpa = Alt_0(1) - (Alt_0(1) - Alt_0(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_0(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                tmpD = (TempCelcius - (-5)) / 5
                ' At -1 the fraction is 0.8, giving 1.81 - (1.81 - 1.89) * 0.8 = 1.874.
                TO_Tpa = Alt_0(2) - (Alt_0(2) - Alt_0(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_0(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                tmpD = (TempCelcius - 0) / 5
                ' At 4 degrees the fraction is 0.8, giving 1.89 - (1.89 - 1.94) * 0.8 = 1.93.
                TO_Tpa = Alt_0(3) - (Alt_0(3) - Alt_0(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_0(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                ' At 7.5 degrees the value is 1.94 - (1.94 - 2.01) * 0.5 = 1.975.
                TO_Tpa = Alt_0(4) - (Alt_0(4) - Alt_0(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_0(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                ' At 12.5 degrees the value is 2.01 - (2.01 - 2.1) * 0.5 = 2.055.
                TO_Tpa = Alt_0(5) - (Alt_0(5) - Alt_0(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_0(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                ' At 16 degrees the fraction is 0.2, giving 2.1 - (2.1 - 2.22) * 0.2 = 2.124.
                TO_Tpa = Alt_0(6) - (Alt_0(6) - Alt_0(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_0(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                ' At 22.5 degrees the value is 2.22 - (2.22 - 2.35) * 0.5 = 2.285.
                TO_Tpa = Alt_0(7) - (Alt_0(7) - Alt_0(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_0(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                ' At 27.5 degrees the value is 2.35 - (2.35 - 2.5) * 0.5 = 2.425.
                TO_Tpa = Alt_0(8) - (Alt_0(8) - Alt_0(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_0(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                ' At 32.5 degrees the value is 2.5 - (2.5 - 2.66) * 0.5 = 2.58.
                TO_Tpa = Alt_0(9) - (Alt_0(9) - Alt_0(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_0(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                ' At 37.5 degrees the value is 2.66 - (2.66 - 2.85) * 0.5 = 2.755.
                TO_Tpa = Alt_0(10) - (Alt_0(10) - Alt_0(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_0(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                ' At 42.5 degrees the value is 2.85 - (2.85 - 3.09) * 0.5 = 2.97.
                TO_Tpa = Alt_0(11) - (Alt_0(11) - Alt_0(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_0(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                ' At 47.5 degrees the value is 3.09 - (3.09 - 3.37) * 0.5 = 3.23.
                TO_Tpa = Alt_0(12) - (Alt_0(12) - Alt_0(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                ' Exactly 50 at altitude 0 returns 3.37. A temperature of 50.01 matches no branch
                ' and yields 0.
                TO_Tpa = Alt_0(13)
            End If
        ElseIf PressureAlt > 0 And PressureAlt < 2000 Then
            ' Altitude fraction between the 0 and 2000 rows. For example, 1000 gives 0.5.
            tmpD = (PressureAlt - 0) / 2000
            ' The altitude fraction is always set on entry to this block, so every temperature
            ' branch below, including the exact-column ones, reads a defined value between 0 and
            ' 1.
            If TempCelcius = -40 Then
                ' At altitude 1000 and -40 this gives 1.82, halfway between 1.68 and 1.96.
                TO_Tpa = Alt_0(0) - (Alt_0(0) - Alt_2000_N2000(0)) * tmpD
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                T1 = Alt_0(0) - (Alt_0(0) - Alt_2000_N2000(0)) * tmpD
                T2 = Alt_0(1) - (Alt_0(1) - Alt_2000_N2000(1)) * tmpD
                tmpD = (TempCelcius - (-40)) / 30
                ' At 1000 and -25, T1 = 1.82 and T2 = 1.77 - (1.77 - 2.06) * 0.5 = 1.915, so the
                ' result is 1.8675.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -10 Then
                ' At 1000 and -10 the result is 1.915, matching T2 of the interval below.
                TO_Tpa = Alt_0(1) - (Alt_0(1) - Alt_2000_N2000(1)) * tmpD
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                T1 = Alt_0(1) - (Alt_0(1) - Alt_2000_N2000(1)) * tmpD
                T2 = Alt_0(2) - (Alt_0(2) - Alt_2000_N2000(2)) * tmpD
                tmpD = (TempCelcius - (-10)) / 5
                ' At 500 (fraction 0.25) and -7.5, T1 = 1.77 + 0.29 * 0.25 = 1.8425 and T2 = 1.81
                ' + 0.3 * 0.25 = 1.885, so the result is 1.86375.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_0(2) - (Alt_0(2) - Alt_2000_N2000(2)) * tmpD
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                T1 = Alt_0(2) - (Alt_0(2) - Alt_2000_N2000(2)) * tmpD
                T2 = Alt_0(3) - (Alt_0(3) - Alt_2000_N2000(3)) * tmpD
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 0 Then
                ' At 1000 and 0 degrees, this gives 1.89 - (1.89 - 2.19) * 0.5 = 2.04.
                TO_Tpa = Alt_0(3) - (Alt_0(3) - Alt_2000_N2000(3)) * tmpD
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                T1 = Alt_0(3) - (Alt_0(3) - Alt_2000_N2000(3)) * tmpD
                T2 = Alt_0(4) - (Alt_0(4) - Alt_2000_N2000(4)) * tmpD
                tmpD = (TempCelcius - 0) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_0(4) - (Alt_0(4) - Alt_2000_N2000(4)) * tmpD
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                T1 = Alt_0(4) - (Alt_0(4) - Alt_2000_N2000(4)) * tmpD
                T2 = Alt_0(5) - (Alt_0(5) - Alt_2000_N2000(5)) * tmpD
                tmpD = (TempCelcius - 5) / 5
                ' At 1000 and 7.5 degrees, T1 = (1.94 + 2.26) / 2 = 2.1 and T2 = (2.01 + 2.35) / 2
                ' = 2.18, so the result is 2.14.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_0(5) - (Alt_0(5) - Alt_2000_N2000(5)) * tmpD
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                ' With altitude 1000 (fraction 0.5), T1 = 2.01 - (2.01 - 2.35) * 0.5 = 2.18. That
                ' is the 10-degree column blended halfway between the 0 and 2000 rows.
                T1 = Alt_0(5) - (Alt_0(5) - Alt_2000_N2000(5)) * tmpD
                ' Same altitude fraction applied to the 15-degree column: 2.1 - (2.1 - 2.46) * 0.5
                ' = 2.28.
                T2 = Alt_0(6) - (Alt_0(6) - Alt_2000_N2000(6)) * tmpD
                ' The temperature fraction reuses tmpD after T1 and T2 already hold the
                ' altitude-weighted values 2.18 and 2.28. At 12.5 degrees it becomes 0.5.
                tmpD = (TempCelcius - 10) / 5
                ' At 12.5 degrees the temperature fraction is 0.5, giving 2.18 - (2.18 - 2.28) *
                ' 0.5 = 2.23.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_0(6) - (Alt_0(6) - Alt_2000_N2000(6)) * tmpD
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                T1 = Alt_0(6) - (Alt_0(6) - Alt_2000_N2000(6)) * tmpD
                T2 = Alt_0(7) - (Alt_0(7) - Alt_2000_N2000(7)) * tmpD
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 20 Then
                ' At 1000 and 20 degrees, this gives 2.22 - (2.22 - 2.6) * 0.5 = 2.41.
                TO_Tpa = Alt_0(7) - (Alt_0(7) - Alt_2000_N2000(7)) * tmpD
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                T1 = Alt_0(7) - (Alt_0(7) - Alt_2000_N2000(7)) * tmpD
                T2 = Alt_0(8) - (Alt_0(8) - Alt_2000_N2000(8)) * tmpD
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_0(8) - (Alt_0(8) - Alt_2000_N2000(8)) * tmpD
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                T1 = Alt_0(8) - (Alt_0(8) - Alt_2000_N2000(8)) * tmpD
                T2 = Alt_0(9) - (Alt_0(9) - Alt_2000_N2000(9)) * tmpD
                tmpD = (TempCelcius - 25) / 5
                ' At 1000 and 27.5 degrees, T1 = (2.35 + 2.74) / 2 = 2.545 and T2 = (2.5 + 2.91) /
                ' 2 = 2.705, so the result is 2.625.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_0(9) - (Alt_0(9) - Alt_2000_N2000(9)) * tmpD
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                T1 = Alt_0(9) - (Alt_0(9) - Alt_2000_N2000(9)) * tmpD
                T2 = Alt_0(10) - (Alt_0(10) - Alt_2000_N2000(10)) * tmpD
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_0(10) - (Alt_0(10) - Alt_2000_N2000(10)) * tmpD
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                T1 = Alt_0(10) - (Alt_0(10) - Alt_2000_N2000(10)) * tmpD
                T2 = Alt_0(11) - (Alt_0(11) - Alt_2000_N2000(11)) * tmpD
                tmpD = (TempCelcius - 35) / 5
                ' At 1000 and 37.5 degrees, T1 = (2.66 + 3.14) / 2 = 2.9 and T2 = (2.85 + 3.38) /
                ' 2 = 3.115, so the result is 3.0075.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_0(11) - (Alt_0(11) - Alt_2000_N2000(11)) * tmpD
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                T1 = Alt_0(11) - (Alt_0(11) - Alt_2000_N2000(11)) * tmpD
                T2 = Alt_0(12) - (Alt_0(12) - Alt_2000_N2000(12)) * tmpD
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_0(12) - (Alt_0(12) - Alt_2000_N2000(12)) * tmpD
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                T1 = Alt_0(12) - (Alt_0(12) - Alt_2000_N2000(12)) * tmpD
                T2 = Alt_0(13) - (Alt_0(13) - Alt_2000_N2000(13)) * tmpD
                tmpD = (TempCelcius - 45) / 5
                ' At 1000 and 47.5 degrees, T1 = (3.09 + 3.68) / 2 = 3.385 and T2 = (3.37 + 4.05)
                ' / 2 = 3.71, so the result is 3.5475.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 50 Then
                ' At 1000 and 50, this gives (3.37 + 4.05) / 2 = 3.71, matching T2 of the 45..50
                ' interval.
                TO_Tpa = Alt_0(13) - (Alt_0(13) - Alt_2000_N2000(13)) * tmpD
            End If
        ElseIf PressureAlt = 2000 Then
            ' Exactly 2000 uses only the 2000 row, interpolated in temperature.
            If TempCelcius = -40 Then
                ' Exactly 2000 and -40 return 1.96. As the 0..2000 fraction nears 1 or the
                ' 2000..4000 fraction nears 0, both blends approach this value.
                TO_Tpa = Alt_2000_N2000(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                tmpD = (TempCelcius - (-40)) / 30
                ' At -25 the value is 1.96 - (1.96 - 2.06) * 0.5 = 2.01.
                TO_Tpa = Alt_2000_N2000(0) - (Alt_2000_N2000(0) - Alt_2000_N2000(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_2000_N2000(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                tmpD = (TempCelcius - (-10)) / 5
                ' At -7.5 the value is 2.06 - (2.06 - 2.11) * 0.5 = 2.085.
                TO_Tpa = Alt_2000_N2000(1) - (Alt_2000_N2000(1) - Alt_2000_N2000(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_2000_N2000(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = Alt_2000_N2000(2) - (Alt_2000_N2000(2) - Alt_2000_N2000(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_2000_N2000(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                tmpD = (TempCelcius - 0) / 5
                ' At 2.5 degrees the value is 2.19 - (2.19 - 2.26) * 0.5 = 2.225.
                TO_Tpa = Alt_2000_N2000(3) - (Alt_2000_N2000(3) - Alt_2000_N2000(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_2000_N2000(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = Alt_2000_N2000(4) - (Alt_2000_N2000(4) - Alt_2000_N2000(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_2000_N2000(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                ' At 12.5 degrees the value is 2.35 - (2.35 - 2.46) * 0.5 = 2.405.
                TO_Tpa = Alt_2000_N2000(5) - (Alt_2000_N2000(5) - Alt_2000_N2000(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_2000_N2000(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = Alt_2000_N2000(6) - (Alt_2000_N2000(6) - Alt_2000_N2000(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_2000_N2000(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                ' At 22.5 degrees the value is 2.6 - (2.6 - 2.74) * 0.5 = 2.67.
                TO_Tpa = Alt_2000_N2000(7) - (Alt_2000_N2000(7) - Alt_2000_N2000(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_2000_N2000(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = Alt_2000_N2000(8) - (Alt_2000_N2000(8) - Alt_2000_N2000(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_2000_N2000(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                ' At 32.5 degrees the value is 2.91 - (2.91 - 3.14) * 0.5 = 3.025.
                TO_Tpa = Alt_2000_N2000(9) - (Alt_2000_N2000(9) - Alt_2000_N2000(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_2000_N2000(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = Alt_2000_N2000(10) - (Alt_2000_N2000(10) - Alt_2000_N2000(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_2000_N2000(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                ' At 42.5 degrees the value is 3.38 - (3.38 - 3.68) * 0.5 = 3.53.
                TO_Tpa = Alt_2000_N2000(11) - (Alt_2000_N2000(11) - Alt_2000_N2000(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_2000_N2000(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                TO_Tpa = Alt_2000_N2000(12) - (Alt_2000_N2000(12) - Alt_2000_N2000(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                ' Exactly 50 at 2000 returns 4.05.
                TO_Tpa = Alt_2000_N2000(13)
            End If
        ElseIf PressureAlt > 2000 And PressureAlt < 4000 Then
            ' Altitude fraction between the 2000 and 4000 rows. For example, 3000 gives 0.5.
            tmpD = (PressureAlt - 2000) / 2000
            ' A value such as 2000.5 lands in this block with fraction 0.00025, so it differs only
            ' slightly from the exact 2000 row.
            If TempCelcius = -40 Then
                ' At 3000 and -40, this gives 1.96 - (1.96 - 2.26) * 0.5 = 2.11.
                TO_Tpa = Alt_2000_N2000(0) - (Alt_2000_N2000(0) - Alt_4000_2000(0)) * tmpD
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                T1 = Alt_2000_N2000(0) - (Alt_2000_N2000(0) - Alt_4000_2000(0)) * tmpD
                ' At 3000 and the -10 column, T2 = 2.06 - (2.06 - 2.36) * 0.5 = 2.21. With T1 =
                ' 2.11 and -25 degrees, the result is 2.16.
                T2 = Alt_2000_N2000(1) - (Alt_2000_N2000(1) - Alt_4000_2000(1)) * tmpD
                ' tmpD switches from the altitude fraction to the temperature fraction only after
                ' T1 and T2 are set.
                tmpD = (TempCelcius - (-40)) / 30
                ' The result is a blend of T1 and T2 only; the four table entries are never read
                ' again after T1 and T2 are formed.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_2000_N2000(1) - (Alt_2000_N2000(1) - Alt_4000_2000(1)) * tmpD
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                T1 = Alt_2000_N2000(1) - (Alt_2000_N2000(1) - Alt_4000_2000(1)) * tmpD
                T2 = Alt_2000_N2000(2) - (Alt_2000_N2000(2) - Alt_4000_2000(2)) * tmpD
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_2000_N2000(2) - (Alt_2000_N2000(2) - Alt_4000_2000(2)) * tmpD
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                T1 = Alt_2000_N2000(2) - (Alt_2000_N2000(2) - Alt_4000_2000(2)) * tmpD
                T2 = Alt_2000_N2000(3) - (Alt_2000_N2000(3) - Alt_4000_2000(3)) * tmpD
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 0 Then
                ' At 3000 and 0 degrees, this gives 2.19 - (2.19 - 2.5) * 0.5 = 2.345.
                TO_Tpa = Alt_2000_N2000(3) - (Alt_2000_N2000(3) - Alt_4000_2000(3)) * tmpD
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                T1 = Alt_2000_N2000(3) - (Alt_2000_N2000(3) - Alt_4000_2000(3)) * tmpD
                T2 = Alt_2000_N2000(4) - (Alt_2000_N2000(4) - Alt_4000_2000(4)) * tmpD
                tmpD = (TempCelcius - 0) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_2000_N2000(4) - (Alt_2000_N2000(4) - Alt_4000_2000(4)) * tmpD
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                T1 = Alt_2000_N2000(4) - (Alt_2000_N2000(4) - Alt_4000_2000(4)) * tmpD
                T2 = Alt_2000_N2000(5) - (Alt_2000_N2000(5) - Alt_4000_2000(5)) * tmpD
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_2000_N2000(5) - (Alt_2000_N2000(5) - Alt_4000_2000(5)) * tmpD
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                T1 = Alt_2000_N2000(5) - (Alt_2000_N2000(5) - Alt_4000_2000(5)) * tmpD
                T2 = Alt_2000_N2000(6) - (Alt_2000_N2000(6) - Alt_4000_2000(6)) * tmpD
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_2000_N2000(6) - (Alt_2000_N2000(6) - Alt_4000_2000(6)) * tmpD
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                T1 = Alt_2000_N2000(6) - (Alt_2000_N2000(6) - Alt_4000_2000(6)) * tmpD
                T2 = Alt_2000_N2000(7) - (Alt_2000_N2000(7) - Alt_4000_2000(7)) * tmpD
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_2000_N2000(7) - (Alt_2000_N2000(7) - Alt_4000_2000(7)) * tmpD
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                T1 = Alt_2000_N2000(7) - (Alt_2000_N2000(7) - Alt_4000_2000(7)) * tmpD
                T2 = Alt_2000_N2000(8) - (Alt_2000_N2000(8) - Alt_4000_2000(8)) * tmpD
                tmpD = (TempCelcius - 20) / 5
                ' At 3000 and 22.5 degrees, T1 = 2.6 - (2.6 - 3.05) * 0.5 = 2.825 and T2 = 2.74 -
                ' (2.74 - 3.25) * 0.5 = 2.995, so the result is 2.91.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_2000_N2000(8) - (Alt_2000_N2000(8) - Alt_4000_2000(8)) * tmpD
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                T1 = Alt_2000_N2000(8) - (Alt_2000_N2000(8) - Alt_4000_2000(8)) * tmpD
                T2 = Alt_2000_N2000(9) - (Alt_2000_N2000(9) - Alt_4000_2000(9)) * tmpD
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_2000_N2000(9) - (Alt_2000_N2000(9) - Alt_4000_2000(9)) * tmpD
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                T1 = Alt_2000_N2000(9) - (Alt_2000_N2000(9) - Alt_4000_2000(9)) * tmpD
                T2 = Alt_2000_N2000(10) - (Alt_2000_N2000(10) - Alt_4000_2000(10)) * tmpD
                tmpD = (TempCelcius - 30) / 5
                ' At 3000 and 32.5 degrees, T1 = (2.91 + 3.47) / 2 = 3.19 and T2 = (3.14 + 3.73) /
                ' 2 = 3.435, so the result is 3.3125.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_2000_N2000(10) - (Alt_2000_N2000(10) - Alt_4000_2000(10)) * tmpD
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                T1 = Alt_2000_N2000(10) - (Alt_2000_N2000(10) - Alt_4000_2000(10)) * tmpD
                T2 = Alt_2000_N2000(11) - (Alt_2000_N2000(11) - Alt_4000_2000(11)) * tmpD
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_2000_N2000(11) - (Alt_2000_N2000(11) - Alt_4000_2000(11)) * tmpD
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                T1 = Alt_2000_N2000(11) - (Alt_2000_N2000(11) - Alt_4000_2000(11)) * tmpD
                T2 = Alt_2000_N2000(12) - (Alt_2000_N2000(12) - Alt_4000_2000(12)) * tmpD
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_2000_N2000(12) - (Alt_2000_N2000(12) - Alt_4000_2000(12)) * tmpD
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                T1 = Alt_2000_N2000(12) - (Alt_2000_N2000(12) - Alt_4000_2000(12)) * tmpD
                T2 = Alt_2000_N2000(13) - (Alt_2000_N2000(13) - Alt_4000_2000(13)) * tmpD
                tmpD = (TempCelcius - 45) / 5
                ' At 3000 and 47.5 degrees, T1 = (3.68 + 4.37) / 2 = 4.025 and T2 = (4.05 + 4.81)
                ' / 2 = 4.43, so the result is 4.2275.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 50 Then
                TO_Tpa = Alt_2000_N2000(13) - (Alt_2000_N2000(13) - Alt_4000_2000(13)) * tmpD
            End If
        ElseIf PressureAlt = 4000 Then
            ' Exactly 4000 uses only the 4000 row, interpolated in temperature.
            If TempCelcius = -40 Then
                ' Exactly 4000 and -40 return 2.26.
                TO_Tpa = Alt_4000_2000(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                tmpD = (TempCelcius - (-40)) / 30
                ' At -25 the value is 2.26 - (2.26 - 2.36) * 0.5 = 2.31.
                TO_Tpa = Alt_4000_2000(0) - (Alt_4000_2000(0) - Alt_4000_2000(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_4000_2000(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = Alt_4000_2000(1) - (Alt_4000_2000(1) - Alt_4000_2000(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_4000_2000(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = Alt_4000_2000(2) - (Alt_4000_2000(2) - Alt_4000_2000(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_4000_2000(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                tmpD = (TempCelcius - 0) / 5
                ' At 2.5 degrees the value is 2.5 - (2.5 - 2.6) * 0.5 = 2.55.
                TO_Tpa = Alt_4000_2000(3) - (Alt_4000_2000(3) - Alt_4000_2000(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_4000_2000(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = Alt_4000_2000(4) - (Alt_4000_2000(4) - Alt_4000_2000(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_4000_2000(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = Alt_4000_2000(5) - (Alt_4000_2000(5) - Alt_4000_2000(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_4000_2000(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                ' At 17.5 degrees the value is 2.88 - (2.88 - 3.05) * 0.5 = 2.965.
                TO_Tpa = Alt_4000_2000(6) - (Alt_4000_2000(6) - Alt_4000_2000(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_4000_2000(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = Alt_4000_2000(7) - (Alt_4000_2000(7) - Alt_4000_2000(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_4000_2000(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                ' At 27.5 degrees this line yields 3.36 from the 25 and 30 columns of the 4000
                ' row.
                TO_Tpa = Alt_4000_2000(8) - (Alt_4000_2000(8) - Alt_4000_2000(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_4000_2000(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = Alt_4000_2000(9) - (Alt_4000_2000(9) - Alt_4000_2000(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_4000_2000(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = Alt_4000_2000(10) - (Alt_4000_2000(10) - Alt_4000_2000(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_4000_2000(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                ' At 42.5 degrees the value is 4.02 - (4.02 - 4.37) * 0.5 = 4.195.
                TO_Tpa = Alt_4000_2000(11) - (Alt_4000_2000(11) - Alt_4000_2000(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_4000_2000(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                TO_Tpa = Alt_4000_2000(12) - (Alt_4000_2000(12) - Alt_4000_2000(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                ' Exactly 50 at 4000 returns 4.81.
                TO_Tpa = Alt_4000_2000(13)
            End If
        ElseIf PressureAlt > 4000 And PressureAlt < 6000 Then
            ' Altitude fraction between the 4000 and 6000 rows. For example, 4500 gives 0.25.
            tmpD = (PressureAlt - 4000) / 2000
            ' At 4500 the fraction is 0.25, so each blended column value sits a quarter of the way
            ' from the 4000 row toward the 6000 row.
            If TempCelcius = -40 Then
                ' At 4500 and -40, this gives 2.26 - (2.26 - 2.69) * 0.25 = 2.3675.
                TO_Tpa = Alt_4000_2000(0) - (Alt_4000_2000(0) - Alt_6000_4000(0)) * tmpD
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                T1 = Alt_4000_2000(0) - (Alt_4000_2000(0) - Alt_6000_4000(0)) * tmpD
                T2 = Alt_4000_2000(1) - (Alt_4000_2000(1) - Alt_6000_4000(1)) * tmpD
                ' tmpD switches from the altitude fraction to the temperature fraction only after
                ' T1 and T2 are set.
                tmpD = (TempCelcius - (-40)) / 30
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_4000_2000(1) - (Alt_4000_2000(1) - Alt_6000_4000(1)) * tmpD
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                T1 = Alt_4000_2000(1) - (Alt_4000_2000(1) - Alt_6000_4000(1)) * tmpD
                T2 = Alt_4000_2000(2) - (Alt_4000_2000(2) - Alt_6000_4000(2)) * tmpD
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_4000_2000(2) - (Alt_4000_2000(2) - Alt_6000_4000(2)) * tmpD
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                T1 = Alt_4000_2000(2) - (Alt_4000_2000(2) - Alt_6000_4000(2)) * tmpD
                T2 = Alt_4000_2000(3) - (Alt_4000_2000(3) - Alt_6000_4000(3)) * tmpD
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_4000_2000(3) - (Alt_4000_2000(3) - Alt_6000_4000(3)) * tmpD
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                T1 = Alt_4000_2000(3) - (Alt_4000_2000(3) - Alt_6000_4000(3)) * tmpD
                T2 = Alt_4000_2000(4) - (Alt_4000_2000(4) - Alt_6000_4000(4)) * tmpD
                tmpD = (TempCelcius - 0) / 5
                ' At 5000 (fraction 0.5) and 2.5 degrees, T1 = (2.5 + 2.93) / 2 = 2.715 and T2 =
                ' (2.6 + 3.05) / 2 = 2.825, so the result is 2.77.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_4000_2000(4) - (Alt_4000_2000(4) - Alt_6000_4000(4)) * tmpD
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                T1 = Alt_4000_2000(4) - (Alt_4000_2000(4) - Alt_6000_4000(4)) * tmpD
                T2 = Alt_4000_2000(5) - (Alt_4000_2000(5) - Alt_6000_4000(5)) * tmpD
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_4000_2000(5) - (Alt_4000_2000(5) - Alt_6000_4000(5)) * tmpD
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                T1 = Alt_4000_2000(5) - (Alt_4000_2000(5) - Alt_6000_4000(5)) * tmpD
                T2 = Alt_4000_2000(6) - (Alt_4000_2000(6) - Alt_6000_4000(6)) * tmpD
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_4000_2000(6) - (Alt_4000_2000(6) - Alt_6000_4000(6)) * tmpD
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                T1 = Alt_4000_2000(6) - (Alt_4000_2000(6) - Alt_6000_4000(6)) * tmpD
                T2 = Alt_4000_2000(7) - (Alt_4000_2000(7) - Alt_6000_4000(7)) * tmpD
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_4000_2000(7) - (Alt_4000_2000(7) - Alt_6000_4000(7)) * tmpD
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                T1 = Alt_4000_2000(7) - (Alt_4000_2000(7) - Alt_6000_4000(7)) * tmpD
                T2 = Alt_4000_2000(8) - (Alt_4000_2000(8) - Alt_6000_4000(8)) * tmpD
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_4000_2000(8) - (Alt_4000_2000(8) - Alt_6000_4000(8)) * tmpD
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                T1 = Alt_4000_2000(8) - (Alt_4000_2000(8) - Alt_6000_4000(8)) * tmpD
                T2 = Alt_4000_2000(9) - (Alt_4000_2000(9) - Alt_6000_4000(9)) * tmpD
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 30 Then
                ' Worked case: at 4500 and 30 degrees the result is 3.645. This branch returns it
                ' directly, with no temperature step.
                TO_Tpa = Alt_4000_2000(9) - (Alt_4000_2000(9) - Alt_6000_4000(9)) * tmpD
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                T1 = Alt_4000_2000(9) - (Alt_4000_2000(9) - Alt_6000_4000(9)) * tmpD
                T2 = Alt_4000_2000(10) - (Alt_4000_2000(10) - Alt_6000_4000(10)) * tmpD
                tmpD = (TempCelcius - 30) / 5
                ' At 4500 and 32.5 degrees, T1 = 3.645 and T2 = 3.73 - (3.73 - 4.48) * 0.25 =
                ' 3.9175, so the result is 3.78125.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_4000_2000(10) - (Alt_4000_2000(10) - Alt_6000_4000(10)) * tmpD
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                T1 = Alt_4000_2000(10) - (Alt_4000_2000(10) - Alt_6000_4000(10)) * tmpD
                T2 = Alt_4000_2000(11) - (Alt_4000_2000(11) - Alt_6000_4000(11)) * tmpD
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_4000_2000(11) - (Alt_4000_2000(11) - Alt_6000_4000(11)) * tmpD
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                T1 = Alt_4000_2000(11) - (Alt_4000_2000(11) - Alt_6000_4000(11)) * tmpD
                T2 = Alt_4000_2000(12) - (Alt_4000_2000(12) - Alt_6000_4000(12)) * tmpD
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_4000_2000(12) - (Alt_4000_2000(12) - Alt_6000_4000(12)) * tmpD
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                T1 = Alt_4000_2000(12) - (Alt_4000_2000(12) - Alt_6000_4000(12)) * tmpD
                T2 = Alt_4000_2000(13) - (Alt_4000_2000(13) - Alt_6000_4000(13)) * tmpD
                tmpD = (TempCelcius - 45) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 50 Then
                ' At 4500 and 50, this gives 4.81 - (4.81 - 5.8) * 0.25 = 5.0575.
                TO_Tpa = Alt_4000_2000(13) - (Alt_4000_2000(13) - Alt_6000_4000(13)) * tmpD
            End If
        ElseIf PressureAlt = 6000 Then
            ' Exactly 6000 uses only the 6000 row, interpolated in temperature.
            If TempCelcius = -40 Then
                ' Exactly 6000 and -40 return 2.69.
                TO_Tpa = Alt_6000_4000(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                tmpD = (TempCelcius - (-40)) / 30
                TO_Tpa = Alt_6000_4000(0) - (Alt_6000_4000(0) - Alt_6000_4000(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_6000_4000(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = Alt_6000_4000(1) - (Alt_6000_4000(1) - Alt_6000_4000(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_6000_4000(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                tmpD = (TempCelcius - (-5)) / 5
                ' At -2.5 the value is 2.84 - (2.84 - 2.93) * 0.5 = 2.885.
                TO_Tpa = Alt_6000_4000(2) - (Alt_6000_4000(2) - Alt_6000_4000(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_6000_4000(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                tmpD = (TempCelcius - 0) / 5
                TO_Tpa = Alt_6000_4000(3) - (Alt_6000_4000(3) - Alt_6000_4000(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_6000_4000(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = Alt_6000_4000(4) - (Alt_6000_4000(4) - Alt_6000_4000(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_6000_4000(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                ' At 12.5 degrees the value is 3.22 - (3.22 - 3.42) * 0.5 = 3.32.
                TO_Tpa = Alt_6000_4000(5) - (Alt_6000_4000(5) - Alt_6000_4000(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_6000_4000(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = Alt_6000_4000(6) - (Alt_6000_4000(6) - Alt_6000_4000(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_6000_4000(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = Alt_6000_4000(7) - (Alt_6000_4000(7) - Alt_6000_4000(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_6000_4000(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = Alt_6000_4000(8) - (Alt_6000_4000(8) - Alt_6000_4000(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_6000_4000(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                ' At 32.5 degrees the value is 4.17 - (4.17 - 4.48) * 0.5 = 4.325.
                TO_Tpa = Alt_6000_4000(9) - (Alt_6000_4000(9) - Alt_6000_4000(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_6000_4000(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = Alt_6000_4000(10) - (Alt_6000_4000(10) - Alt_6000_4000(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_6000_4000(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = Alt_6000_4000(11) - (Alt_6000_4000(11) - Alt_6000_4000(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_6000_4000(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                TO_Tpa = Alt_6000_4000(12) - (Alt_6000_4000(12) - Alt_6000_4000(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                ' Exactly 50 at 6000 returns 5.8.
                TO_Tpa = Alt_6000_4000(13)
            End If
        ElseIf PressureAlt > 6000 And PressureAlt < 8000 Then
            ' Altitude fraction between the 6000 and 8000 rows. For example, 7000 gives 0.5.
            tmpD = (PressureAlt - 6000) / 2000
            If TempCelcius = -40 Then
                ' At 7000 (fraction 0.5) and -40, this gives 2.69 - (2.69 - 3.15) * 0.5 = 2.92.
                TO_Tpa = Alt_6000_4000(0) - (Alt_6000_4000(0) - Alt_8000_6000(0)) * tmpD
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                T1 = Alt_6000_4000(0) - (Alt_6000_4000(0) - Alt_8000_6000(0)) * tmpD
                T2 = Alt_6000_4000(1) - (Alt_6000_4000(1) - Alt_8000_6000(1)) * tmpD
                ' tmpD switches from the altitude fraction to the temperature fraction only after
                ' T1 and T2 are set.
                tmpD = (TempCelcius - (-40)) / 30
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_6000_4000(1) - (Alt_6000_4000(1) - Alt_8000_6000(1)) * tmpD
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                T1 = Alt_6000_4000(1) - (Alt_6000_4000(1) - Alt_8000_6000(1)) * tmpD
                T2 = Alt_6000_4000(2) - (Alt_6000_4000(2) - Alt_8000_6000(2)) * tmpD
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_6000_4000(2) - (Alt_6000_4000(2) - Alt_8000_6000(2)) * tmpD
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                T1 = Alt_6000_4000(2) - (Alt_6000_4000(2) - Alt_8000_6000(2)) * tmpD
                T2 = Alt_6000_4000(3) - (Alt_6000_4000(3) - Alt_8000_6000(3)) * tmpD
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_6000_4000(3) - (Alt_6000_4000(3) - Alt_8000_6000(3)) * tmpD
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                T1 = Alt_6000_4000(3) - (Alt_6000_4000(3) - Alt_8000_6000(3)) * tmpD
                T2 = Alt_6000_4000(4) - (Alt_6000_4000(4) - Alt_8000_6000(4)) * tmpD
                tmpD = (TempCelcius - 0) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_6000_4000(4) - (Alt_6000_4000(4) - Alt_8000_6000(4)) * tmpD
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                T1 = Alt_6000_4000(4) - (Alt_6000_4000(4) - Alt_8000_6000(4)) * tmpD
                T2 = Alt_6000_4000(5) - (Alt_6000_4000(5) - Alt_8000_6000(5)) * tmpD
                tmpD = (TempCelcius - 5) / 5
                ' At 7000 and 7.5 degrees, T1 = (3.05 + 3.66) / 2 = 3.355 and T2 = (3.22 + 3.89) /
                ' 2 = 3.555, so the result is 3.455.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_6000_4000(5) - (Alt_6000_4000(5) - Alt_8000_6000(5)) * tmpD
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                T1 = Alt_6000_4000(5) - (Alt_6000_4000(5) - Alt_8000_6000(5)) * tmpD
                T2 = Alt_6000_4000(6) - (Alt_6000_4000(6) - Alt_8000_6000(6)) * tmpD
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_6000_4000(6) - (Alt_6000_4000(6) - Alt_8000_6000(6)) * tmpD
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                T1 = Alt_6000_4000(6) - (Alt_6000_4000(6) - Alt_8000_6000(6)) * tmpD
                T2 = Alt_6000_4000(7) - (Alt_6000_4000(7) - Alt_8000_6000(7)) * tmpD
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_6000_4000(7) - (Alt_6000_4000(7) - Alt_8000_6000(7)) * tmpD
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                T1 = Alt_6000_4000(7) - (Alt_6000_4000(7) - Alt_8000_6000(7)) * tmpD
                T2 = Alt_6000_4000(8) - (Alt_6000_4000(8) - Alt_8000_6000(8)) * tmpD
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_6000_4000(8) - (Alt_6000_4000(8) - Alt_8000_6000(8)) * tmpD
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                T1 = Alt_6000_4000(8) - (Alt_6000_4000(8) - Alt_8000_6000(8)) * tmpD
                T2 = Alt_6000_4000(9) - (Alt_6000_4000(9) - Alt_8000_6000(9)) * tmpD
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_6000_4000(9) - (Alt_6000_4000(9) - Alt_8000_6000(9)) * tmpD
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                T1 = Alt_6000_4000(9) - (Alt_6000_4000(9) - Alt_8000_6000(9)) * tmpD
                T2 = Alt_6000_4000(10) - (Alt_6000_4000(10) - Alt_8000_6000(10)) * tmpD
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 35 Then
                ' At 7000 and 35 degrees, this gives 4.48 - (4.48 - 5.4) * 0.5 = 4.94.
                TO_Tpa = Alt_6000_4000(10) - (Alt_6000_4000(10) - Alt_8000_6000(10)) * tmpD
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                T1 = Alt_6000_4000(10) - (Alt_6000_4000(10) - Alt_8000_6000(10)) * tmpD
                T2 = Alt_6000_4000(11) - (Alt_6000_4000(11) - Alt_8000_6000(11)) * tmpD
                tmpD = (TempCelcius - 35) / 5
                ' At 7000 and 37.5 degrees, T1 = 4.94 and T2 = 4.83 - (4.83 - 5.85) * 0.5 = 5.34,
                ' so the result is 5.14.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_6000_4000(11) - (Alt_6000_4000(11) - Alt_8000_6000(11)) * tmpD
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                T1 = Alt_6000_4000(11) - (Alt_6000_4000(11) - Alt_8000_6000(11)) * tmpD
                T2 = Alt_6000_4000(12) - (Alt_6000_4000(12) - Alt_8000_6000(12)) * tmpD
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_6000_4000(12) - (Alt_6000_4000(12) - Alt_8000_6000(12)) * tmpD
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                T1 = Alt_6000_4000(12) - (Alt_6000_4000(12) - Alt_8000_6000(12)) * tmpD
                T2 = Alt_6000_4000(13) - (Alt_6000_4000(13) - Alt_8000_6000(13)) * tmpD
                tmpD = (TempCelcius - 45) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 50 Then
                ' At 7000 and 50, this gives (5.8 + 7.05) / 2 = 6.425.
                TO_Tpa = Alt_6000_4000(13) - (Alt_6000_4000(13) - Alt_8000_6000(13)) * tmpD
            End If
        ElseIf PressureAlt = 8000 Then
            ' Exactly 8000 uses only the 8000 row, interpolated in temperature.
            If TempCelcius = -40 Then
                ' Exactly 8000 and -40 return 3.15.
                TO_Tpa = Alt_8000_6000(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                tmpD = (TempCelcius - (-40)) / 30
                TO_Tpa = Alt_8000_6000(0) - (Alt_8000_6000(0) - Alt_8000_6000(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_8000_6000(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = Alt_8000_6000(1) - (Alt_8000_6000(1) - Alt_8000_6000(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_8000_6000(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = Alt_8000_6000(2) - (Alt_8000_6000(2) - Alt_8000_6000(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_8000_6000(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                tmpD = (TempCelcius - 0) / 5
                ' At 2.5 degrees the value is 3.49 - (3.49 - 3.66) * 0.5 = 3.575.
                TO_Tpa = Alt_8000_6000(3) - (Alt_8000_6000(3) - Alt_8000_6000(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_8000_6000(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = Alt_8000_6000(4) - (Alt_8000_6000(4) - Alt_8000_6000(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_8000_6000(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = Alt_8000_6000(5) - (Alt_8000_6000(5) - Alt_8000_6000(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_8000_6000(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = Alt_8000_6000(6) - (Alt_8000_6000(6) - Alt_8000_6000(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_8000_6000(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                ' At 22.5 degrees the value is 4.39 - (4.39 - 4.66) * 0.5 = 4.525.
                TO_Tpa = Alt_8000_6000(7) - (Alt_8000_6000(7) - Alt_8000_6000(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_8000_6000(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = Alt_8000_6000(8) - (Alt_8000_6000(8) - Alt_8000_6000(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_8000_6000(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = Alt_8000_6000(9) - (Alt_8000_6000(9) - Alt_8000_6000(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_8000_6000(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = Alt_8000_6000(10) - (Alt_8000_6000(10) - Alt_8000_6000(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_8000_6000(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = Alt_8000_6000(11) - (Alt_8000_6000(11) - Alt_8000_6000(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_8000_6000(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                ' At 47.5 degrees the value is 6.38 - (6.38 - 7.05) * 0.5 = 6.715.
                TO_Tpa = Alt_8000_6000(12) - (Alt_8000_6000(12) - Alt_8000_6000(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                TO_Tpa = Alt_8000_6000(13)
            End If
        ElseIf PressureAlt > 8000 And PressureAlt < 10000 Then
            ' Altitude fraction between the 8000 and 10000 rows. For example, 9500 gives 0.75.
            tmpD = (PressureAlt - 8000) / 2000
            ' This is the last between-rows block. An altitude just under 10000, such as 9999,
            ' uses fraction 0.9995 and comes out close to the 10000 row.
            If TempCelcius = -40 Then
                ' At 9500 (fraction 0.75) and -40, this gives 3.15 - (3.15 - 3.61) * 0.75 = 3.495.
                TO_Tpa = Alt_8000_6000(0) - (Alt_8000_6000(0) - Alt_10000_8000(0)) * tmpD
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                T1 = Alt_8000_6000(0) - (Alt_8000_6000(0) - Alt_10000_8000(0)) * tmpD
                T2 = Alt_8000_6000(1) - (Alt_8000_6000(1) - Alt_10000_8000(1)) * tmpD
                ' tmpD switches from the altitude fraction to the temperature fraction only after
                ' T1 and T2 are set.
                tmpD = (TempCelcius - (-40)) / 30
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_8000_6000(1) - (Alt_8000_6000(1) - Alt_10000_8000(1)) * tmpD
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                T1 = Alt_8000_6000(1) - (Alt_8000_6000(1) - Alt_10000_8000(1)) * tmpD
                T2 = Alt_8000_6000(2) - (Alt_8000_6000(2) - Alt_10000_8000(2)) * tmpD
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_8000_6000(2) - (Alt_8000_6000(2) - Alt_10000_8000(2)) * tmpD
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                T1 = Alt_8000_6000(2) - (Alt_8000_6000(2) - Alt_10000_8000(2)) * tmpD
                T2 = Alt_8000_6000(3) - (Alt_8000_6000(3) - Alt_10000_8000(3)) * tmpD
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_8000_6000(3) - (Alt_8000_6000(3) - Alt_10000_8000(3)) * tmpD
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                T1 = Alt_8000_6000(3) - (Alt_8000_6000(3) - Alt_10000_8000(3)) * tmpD
                T2 = Alt_8000_6000(4) - (Alt_8000_6000(4) - Alt_10000_8000(4)) * tmpD
                tmpD = (TempCelcius - 0) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_8000_6000(4) - (Alt_8000_6000(4) - Alt_10000_8000(4)) * tmpD
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                T1 = Alt_8000_6000(4) - (Alt_8000_6000(4) - Alt_10000_8000(4)) * tmpD
                T2 = Alt_8000_6000(5) - (Alt_8000_6000(5) - Alt_10000_8000(5)) * tmpD
                tmpD = (TempCelcius - 5) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_8000_6000(5) - (Alt_8000_6000(5) - Alt_10000_8000(5)) * tmpD
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                T1 = Alt_8000_6000(5) - (Alt_8000_6000(5) - Alt_10000_8000(5)) * tmpD
                T2 = Alt_8000_6000(6) - (Alt_8000_6000(6) - Alt_10000_8000(6)) * tmpD
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_8000_6000(6) - (Alt_8000_6000(6) - Alt_10000_8000(6)) * tmpD
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                T1 = Alt_8000_6000(6) - (Alt_8000_6000(6) - Alt_10000_8000(6)) * tmpD
                T2 = Alt_8000_6000(7) - (Alt_8000_6000(7) - Alt_10000_8000(7)) * tmpD
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_8000_6000(7) - (Alt_8000_6000(7) - Alt_10000_8000(7)) * tmpD
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                T1 = Alt_8000_6000(7) - (Alt_8000_6000(7) - Alt_10000_8000(7)) * tmpD
                T2 = Alt_8000_6000(8) - (Alt_8000_6000(8) - Alt_10000_8000(8)) * tmpD
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_8000_6000(8) - (Alt_8000_6000(8) - Alt_10000_8000(8)) * tmpD
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                T1 = Alt_8000_6000(8) - (Alt_8000_6000(8) - Alt_10000_8000(8)) * tmpD
                T2 = Alt_8000_6000(9) - (Alt_8000_6000(9) - Alt_10000_8000(9)) * tmpD
                tmpD = (TempCelcius - 25) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_8000_6000(9) - (Alt_8000_6000(9) - Alt_10000_8000(9)) * tmpD
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                T1 = Alt_8000_6000(9) - (Alt_8000_6000(9) - Alt_10000_8000(9)) * tmpD
                T2 = Alt_8000_6000(10) - (Alt_8000_6000(10) - Alt_10000_8000(10)) * tmpD
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_8000_6000(10) - (Alt_8000_6000(10) - Alt_10000_8000(10)) * tmpD
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                T1 = Alt_8000_6000(10) - (Alt_8000_6000(10) - Alt_10000_8000(10)) * tmpD
                T2 = Alt_8000_6000(11) - (Alt_8000_6000(11) - Alt_10000_8000(11)) * tmpD
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_8000_6000(11) - (Alt_8000_6000(11) - Alt_10000_8000(11)) * tmpD
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                T1 = Alt_8000_6000(11) - (Alt_8000_6000(11) - Alt_10000_8000(11)) * tmpD
                T2 = Alt_8000_6000(12) - (Alt_8000_6000(12) - Alt_10000_8000(12)) * tmpD
                tmpD = (TempCelcius - 40) / 5
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 45 Then
                ' At 9500 and 45 degrees, this gives 6.38 - (6.38 - 6.87) * 0.75 = 6.7475.
                TO_Tpa = Alt_8000_6000(12) - (Alt_8000_6000(12) - Alt_10000_8000(12)) * tmpD
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                T1 = Alt_8000_6000(12) - (Alt_8000_6000(12) - Alt_10000_8000(12)) * tmpD
                T2 = Alt_8000_6000(13) - (Alt_8000_6000(13) - Alt_10000_8000(13)) * tmpD
                tmpD = (TempCelcius - 45) / 5
                ' At 9500 and 47.5 degrees, T1 = 6.7475 and T2 = 6.915, so the result is 6.7475 -
                ' (6.7475 - 6.915) * 0.5 = 6.83125.
                TO_Tpa = T1 - (T1 - T2) * tmpD
            ElseIf TempCelcius = 50 Then
                ' At 9500 and 50, this returns 6.915, the value worked above for the 50 column.
                TO_Tpa = Alt_8000_6000(13) - (Alt_8000_6000(13) - Alt_10000_8000(13)) * tmpD
            End If
        ElseIf PressureAlt = 10000 Then
            ' Exactly 10000 is the highest altitude handled. Anything above it matches no block
            ' and returns 0.
            If TempCelcius = -40 Then
                ' Exactly 10000 and -40 return 3.61. Altitude 10000.01 matches no block, so TO_Tpa
                ' stays 0.
                TO_Tpa = Alt_10000_8000(0)
            ElseIf TempCelcius > -40 And TempCelcius < -10 Then
                tmpD = (TempCelcius - (-40)) / 30
                TO_Tpa = Alt_10000_8000(0) - (Alt_10000_8000(0) - Alt_10000_8000(1)) * tmpD
            ElseIf TempCelcius = -10 Then
                TO_Tpa = Alt_10000_8000(1)
            ElseIf TempCelcius > -10 And TempCelcius < -5 Then
                tmpD = (TempCelcius - (-10)) / 5
                TO_Tpa = Alt_10000_8000(1) - (Alt_10000_8000(1) - Alt_10000_8000(2)) * tmpD
            ElseIf TempCelcius = -5 Then
                TO_Tpa = Alt_10000_8000(2)
            ElseIf TempCelcius > -5 And TempCelcius < 0 Then
                tmpD = (TempCelcius - (-5)) / 5
                TO_Tpa = Alt_10000_8000(2) - (Alt_10000_8000(2) - Alt_10000_8000(3)) * tmpD
            ElseIf TempCelcius = 0 Then
                TO_Tpa = Alt_10000_8000(3)
            ElseIf TempCelcius > 0 And TempCelcius < 5 Then
                tmpD = (TempCelcius - 0) / 5
                TO_Tpa = Alt_10000_8000(3) - (Alt_10000_8000(3) - Alt_10000_8000(4)) * tmpD
            ElseIf TempCelcius = 5 Then
                TO_Tpa = Alt_10000_8000(4)
            ElseIf TempCelcius > 5 And TempCelcius < 10 Then
                tmpD = (TempCelcius - 5) / 5
                ' At 7.5 degrees the value is 4.27 - (4.27 - 4.56) * 0.5 = 4.415.
                TO_Tpa = Alt_10000_8000(4) - (Alt_10000_8000(4) - Alt_10000_8000(5)) * tmpD
            ElseIf TempCelcius = 10 Then
                TO_Tpa = Alt_10000_8000(5)
            ElseIf TempCelcius > 10 And TempCelcius < 15 Then
                tmpD = (TempCelcius - 10) / 5
                TO_Tpa = Alt_10000_8000(5) - (Alt_10000_8000(5) - Alt_10000_8000(6)) * tmpD
            ElseIf TempCelcius = 15 Then
                TO_Tpa = Alt_10000_8000(6)
            ElseIf TempCelcius > 15 And TempCelcius < 20 Then
                tmpD = (TempCelcius - 15) / 5
                TO_Tpa = Alt_10000_8000(6) - (Alt_10000_8000(6) - Alt_10000_8000(7)) * tmpD
            ElseIf TempCelcius = 20 Then
                TO_Tpa = Alt_10000_8000(7)
            ElseIf TempCelcius > 20 And TempCelcius < 25 Then
                tmpD = (TempCelcius - 20) / 5
                TO_Tpa = Alt_10000_8000(7) - (Alt_10000_8000(7) - Alt_10000_8000(8)) * tmpD
            ElseIf TempCelcius = 25 Then
                TO_Tpa = Alt_10000_8000(8)
            ElseIf TempCelcius > 25 And TempCelcius < 30 Then
                tmpD = (TempCelcius - 25) / 5
                ' At 27.5 degrees the value is 5.43 - (5.43 - 5.85) * 0.5 = 5.64.
                TO_Tpa = Alt_10000_8000(8) - (Alt_10000_8000(8) - Alt_10000_8000(9)) * tmpD
            ElseIf TempCelcius = 30 Then
                TO_Tpa = Alt_10000_8000(9)
            ElseIf TempCelcius > 30 And TempCelcius < 35 Then
                tmpD = (TempCelcius - 30) / 5
                TO_Tpa = Alt_10000_8000(9) - (Alt_10000_8000(9) - Alt_10000_8000(10)) * tmpD
            ElseIf TempCelcius = 35 Then
                TO_Tpa = Alt_10000_8000(10)
            ElseIf TempCelcius > 35 And TempCelcius < 40 Then
                tmpD = (TempCelcius - 35) / 5
                TO_Tpa = Alt_10000_8000(10) - (Alt_10000_8000(10) - Alt_10000_8000(11)) * tmpD
            ElseIf TempCelcius = 40 Then
                TO_Tpa = Alt_10000_8000(11)
            ElseIf TempCelcius > 40 And TempCelcius < 45 Then
                tmpD = (TempCelcius - 40) / 5
                ' With entries 11 and 12 both 6.87, any temperature in this interval gives 6.87.
                TO_Tpa = Alt_10000_8000(11) - (Alt_10000_8000(11) - Alt_10000_8000(12)) * tmpD
            ElseIf TempCelcius = 45 Then
                TO_Tpa = Alt_10000_8000(12)
            ElseIf TempCelcius > 45 And TempCelcius < 50 Then
                tmpD = (TempCelcius - 45) / 5
                TO_Tpa = Alt_10000_8000(12) - (Alt_10000_8000(12) - Alt_10000_8000(13)) * tmpD
            ElseIf TempCelcius = 50 Then
                ' Exactly 50 at 10000 returns 6.87, the same value as at 40 and 45 on this row.
                TO_Tpa = Alt_10000_8000(13)
            End If
        End If
        ' Both paths multiply TO_Tpa by MilFactor. With MilFactor 1.0 the table value passes
        ' through unchanged.
        If MilFactor = 1.0 Then
            ' TO_Tpa is copied first, and the multiply below then works on TOGrnDist, so TO_Tpa
            ' itself stays unscaled.
            TOGrnDist = TO_Tpa
            ' MilFactor is not range-checked. A MilFactor of 0 returns 0, and a negative MilFactor
            ' flips the sign of any table value.
            TOGrnDist = TOGrnDist * MilFactor
        Else
            ' With MilFactor 2 and a table value of 1.61, this path returns 3.22.
            TOGrnDist = TO_Tpa
            ' For a table value of 3.36 and MilFactor 1.1, the result is 3.696. This scaling step
            ' applies no range limit of its own.
            TOGrnDist = TOGrnDist * MilFactor
        End If

        ' The result is the interpolated value times MilFactor. For example, 2.23 with MilFactor
        ' 0.9 gives 2.007. Out-of-range inputs return 0 whatever MilFactor is.
        TakeoffFactor = TOGrnDist

    End Function
End Class
