Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class clsGE100
	''' <summary>
	''' Returns the climb index read from a chart of 11 altitude rows by 15 weight columns. The rows
	''' run from 0 to 50,000 ft in steps of 5,000 ft, and the columns run from 20,000 to 48,000 lb
	''' in steps of 2,000 lb. An altitude that falls between two rows is blended linearly between
	''' them, and an altitude exactly on a row reads that row directly. A rounded weight that falls
	''' between two columns is blended as well. Every altitude band and every weight column has its
	''' own branch. Changing the chart's spacing or extent therefore means resizing the tables and
	''' rewriting the matching branches in every band. The result is 0 when CruiseAlt is 0, negative
	''' or above 50,000 ft, or when the rounded weight lies outside 20 to 48.
	''' </summary>
	Function ABClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
		
		' Integer divided by Integer with "/" gives a Double, so the fraction survives until CInt
		' rounds it. CInt rounds a half to the even neighbour: 20,500 lb becomes 20, 21,500 lb
		' becomes 22, 20,501 lb becomes 21 and 20,600 lb becomes 21. From here on GrossWeight
		' holds whole thousands, not pounds. A test such as "> 20 And < 22" can therefore only
		' ever match the single odd value 21. The parameter is ByVal, so the caller's value in
		' pounds is left unchanged.
		GrossWeight = CInt(GrossWeight / 1000)
		' x starts at the Double default of 0 and is only assigned inside a matching weight
		' branch. A rounded weight below 20 or above 48 therefore returns 0 at every altitude. At
		' the edges, 19,500 lb rounds to 20 and is read, while 19,499 lb rounds to 19 and returns
		' 0. Likewise 48,500 lb rounds to 48 and is read, while 48,501 lb rounds to 49 and returns
		' 0.
		Dim x As Double
		' Every table is declared with upper bound 14, which gives 15 entries indexed 0 to 14.
		' Index i is read for a rounded weight of 20 + 2 * i thousand, so index 0 is 20, index 7
		' is 34 and index 14 is 48. All eleven tables must keep the same length and the same
		' column order, because each band below pairs entry i of one table with entry i of the
		' next.
		Dim Table0(14) As Double
		' All eleven arrays are locals, so they are created and filled again on each call and keep
		' no state between calls. Two calls running at the same time never share a table. The
		' price is 165 element assignments on every call, made before any altitude or weight test
		' runs.
		Dim Table0Min(14) As Double
		' Only the exact-altitude branches and the band pairings tie a table to an altitude. The
		' name alone does not. Before adding, removing or editing a row, trace which branches read
		' that table.
		Dim Table5(14) As Double
		Dim Table10(14) As Double
		Dim Table15(14) As Double
		Dim Table20(14) As Double
		Dim Table25(14) As Double
		Dim Table30(14) As Double
		Dim Table35(14) As Double
		Dim Table40(14) As Double
		' Table45 is the last row. It is read at exactly 50,000 ft and as the upper row of the
		' band from 45,000 to 50,000 ft. No band uses it as a lower row, because nothing is
		' computed above 50,000 ft.
		Dim Table45(14) As Double
		' In the bands between chart rows, WgtMod holds the altitude fraction, from 0 at the lower
		' row towards 1 at the upper row. In the branches for an exact chart altitude, it holds
		' the weight fraction between two columns instead. Each branch sets WgtMod before reading
		' it, so the two meanings never mix within one call.
		Dim WgtMod As Double
		' Table0 is all zeros. It is read only as the lower row of the band above 0 and below
		' 5,000 ft, so results in that band are Table0Min scaled by the altitude fraction alone.
		Table0(0) = 0
		' Every Table0 entry is 0, so the lower-row term drops out in the band below 5,000 ft. A
		' nonzero value here would barely move the 22 result at 1 ft, but 0 ft still returns 0
		' through its own branch. The result would then jump between 0 ft and 1 ft.
		Table0(1) = 0
		Table0(2) = 0
		Table0(3) = 0
		Table0(4) = 0
		Table0(5) = 0
		Table0(6) = 0
		Table0(7) = 0
		Table0(8) = 0
		Table0(9) = 0
		Table0(10) = 0
		Table0(11) = 0
		Table0(12) = 0
		Table0(13) = 0
		' Entry 14 must exist even though it holds 0, because the 48 branch of the lowest band
		' reads Table0(14). With a shorter array, that read would throw IndexOutOfRangeException.
		Table0(14) = 0
		' Table0Min is read in three places: at exactly 5,000 ft, as the upper row of the band
		' below 5,000 ft, and as the lower row of the band from 5,000 to 10,000 ft. Changing one
		' entry moves the results in all three.
		Table0Min(0) = 0.03
		' Entry 1 is the 22 column, and it appears in all three uses of this row. In the band
		' below, 22 at 2,500 ft gives 0 + (0.04 - 0) * 0.5 = 0.02. In the band above, 22 at 9,000
		' ft gives 0.04 + (0.08 - 0.04) * 0.8 = 0.072.
		Table0Min(1) = 0.04
		Table0Min(2) = 0.06
		Table0Min(3) = 0.08
		Table0Min(4) = 0.1
		Table0Min(5) = 0.13
		Table0Min(6) = 0.15
		' Index 7 is the 34 column. In the band from 5,000 to 10,000 ft, 34 at 7,000 ft gives 0.19
		' + (0.38 - 0.19) * 0.4 = 0.266.
		Table0Min(7) = 0.19
		Table0Min(8) = 0.2
		Table0Min(9) = 0.21
		Table0Min(10) = 0.23
		Table0Min(11) = 0.25
		Table0Min(12) = 0.28
		Table0Min(13) = 0.29
		' As the upper row of the lowest band, this entry alone sets the 48 result there. At 1,000
		' ft that is 0 + 0.3 * 0.2 = 0.06.
		Table0Min(14) = 0.3
		' Table5 is the row read at exactly 10,000 ft. Each later table is likewise read 5,000 ft
		' above the number in its name, up to Table45 at 50,000 ft. Each table also bounds the
		' bands on either side of its own altitude.
		Table5(0) = 0.05
		Table5(1) = 0.08
		Table5(2) = 0.11
		Table5(3) = 0.15
		Table5(4) = 0.2
		Table5(5) = 0.25
		Table5(6) = 0.3
		' Index 7 is 0.08 above index 6 but only 0.02 below index 8. A change here therefore moves
		' both neighbouring midpoints at 10,000 ft. For 35 the midpoint is 0.38 - (0.38 - 0.4) *
		' 0.5 = 0.39.
		Table5(7) = 0.38
		Table5(8) = 0.4
		Table5(9) = 0.42
		Table5(10) = 0.45
		Table5(11) = 0.5
		Table5(12) = 0.55
		Table5(13) = 0.58
		' At 48 in the band from 10,000 to 15,000 ft, 12,500 ft gives 0.6 + (0.91 - 0.6) * 0.5 =
		' 0.755.
		Table5(14) = 0.6
		' Table10 is read at exactly 15,000 ft. It is the upper row of the 10,000 to 15,000 ft
		' band and the lower row of the 15,000 to 20,000 ft band.
		Table10(0) = 0.05
		' At 22, 15,000 ft reads this 0.09 directly. In the next band up, 17,500 ft gives 0.09 +
		' (0.1 - 0.09) * 0.5 = 0.095.
		Table10(1) = 0.09
		Table10(2) = 0.15
		Table10(3) = 0.22
		Table10(4) = 0.31
		Table10(5) = 0.39
		Table10(6) = 0.46
		Table10(7) = 0.54
		Table10(8) = 0.6
		Table10(9) = 0.64
		Table10(10) = 0.7
		Table10(11) = 0.76
		Table10(12) = 0.82
		Table10(13) = 0.87
		' The 48 column rises by 0.31 from Table5(14) to this entry and by 0.30 from here to
		' Table15(14). Between 10,000 and 20,000 ft it therefore grows at an almost even rate.
		Table10(14) = 0.91
		' Table15 is read at exactly 20,000 ft. Its entry 0 equals Table5(0) and Table10(0), so a
		' 20,000 lb result stays at 0.05 from 10,000 ft all the way to 20,000 ft.
		Table15(0) = 0.05
		Table15(1) = 0.1
		Table15(2) = 0.19
		Table15(3) = 0.28
		Table15(4) = 0.41
		Table15(5) = 0.52
		Table15(6) = 0.61
		Table15(7) = 0.7
		Table15(8) = 0.79
		Table15(9) = 0.85
		Table15(10) = 0.95
		' Index 11 is the 42 column. At exactly 20,000 ft, 43 gives 1.01 - (1.01 - 1.08) * 0.5 =
		' 1.045.
		Table15(11) = 1.01
		Table15(12) = 1.08
		Table15(13) = 1.15
		Table15(14) = 1.21
		' Table20 is read at exactly 25,000 ft and bounds the bands from 20,000 to 30,000 ft.
		Table20(0) = 0.1
		Table20(1) = 0.2
		Table20(2) = 0.3
		Table20(3) = 0.45
		Table20(4) = 0.6
		Table20(5) = 0.75
		Table20(6) = 0.85
		' At 34 and 22,000 ft, the band below this row gives 0.7 + (0.95 - 0.7) * 0.4 = 0.8.
		Table20(7) = 0.95
		Table20(8) = 1.05
		Table20(9) = 1.15
		Table20(10) = 1.25
		Table20(11) = 1.35
		Table20(12) = 1.45
		Table20(13) = 1.55
		' This is the 48 value at exactly 25,000 ft. At 24,999 ft the band below gives 1.21 + 0.41
		' * 0.9998 = 1.619918, so the two sides of the boundary nearly meet.
		Table20(14) = 1.62
		' Table25 is read at exactly 30,000 ft and bounds the bands from 25,000 to 35,000 ft.
		Table25(0) = 0.22
		Table25(1) = 0.38
		Table25(2) = 0.5
		Table25(3) = 0.65
		Table25(4) = 0.85
		Table25(5) = 1.03
		Table25(6) = 1.18
		' At 34 and 26,000 ft, the band below gives 0.95 + (1.3 - 0.95) * 0.2 = 1.02.
		Table25(7) = 1.3
		Table25(8) = 1.45
		Table25(9) = 1.59
		Table25(10) = 1.7
		Table25(11) = 1.82
		Table25(12) = 1.95
		Table25(13) = 2.1
		Table25(14) = 2.21
		' Table30 is read at exactly 35,000 ft and bounds the bands from 30,000 to 40,000 ft.
		Table30(0) = 0.45
		Table30(1) = 0.61
		Table30(2) = 0.8
		Table30(3) = 1
		Table30(4) = 1.21
		Table30(5) = 1.41
		Table30(6) = 1.6
		Table30(7) = 1.79
		Table30(8) = 1.95
		Table30(9) = 2.12
		Table30(10) = 2.3
		Table30(11) = 2.48
		Table30(12) = 2.65
		Table30(13) = 2.85
		' At 48 and 37,500 ft, the band above this row gives 3.2 + (4.7 - 3.2) * 0.5 = 3.95.
		Table30(14) = 3.2
		' Table35 is read at exactly 40,000 ft and bounds the bands from 35,000 to 45,000 ft.
		Table35(0) = 0.8
		Table35(1) = 1.02
		Table35(2) = 1.25
		Table35(3) = 1.5
		Table35(4) = 1.8
		Table35(5) = 2.05
		Table35(6) = 2.3
		Table35(7) = 2.55
		Table35(8) = 2.8
		Table35(9) = 3.05
		Table35(10) = 3.35
		Table35(11) = 3.62
		Table35(12) = 3.95
		Table35(13) = 4.3
		' Each row from Table0Min to Table35 rises strictly from entry 0 to entry 14. Above 0 ft
		' and up to 40,000 ft, a heavier even-weight column therefore always reads a larger value
		' than a lighter one.
		Table35(14) = 4.7
		' Table40 is read at exactly 45,000 ft. Entries 13 and 14 both hold 10.5, the largest
		' value in any table, so at 45,000 ft the rounded weights 46, 47 and 48 all give 10.5.
		Table40(0) = 1.35
		Table40(1) = 1.62
		Table40(2) = 1.9
		Table40(3) = 2.25
		Table40(4) = 2.65
		Table40(5) = 3.02
		Table40(6) = 3.42
		Table40(7) = 3.83
		Table40(8) = 4.32
		Table40(9) = 4.85
		Table40(10) = 5.55
		Table40(11) = 6.6
		' At 44 and 42,500 ft, the band below gives 3.95 + (8.2 - 3.95) * 0.5 = 6.075. The jump to
		' this 8.2 is the largest step between neighbouring columns in this row apart from the
		' step to 10.5.
		Table40(12) = 8.2
		Table40(13) = 10.5
		' Entries 13 and 14 are equal, so this row is flat from 46 to 48. Every row from Table0Min
		' to Table35 still rises over that stretch.
		Table40(14) = 10.5
		' Table45 is read at exactly 50,000 ft. Entries 7 to 14 all hold 10.5, so at 50,000 ft
		' every rounded weight from 34 to 48 gives 10.5. In the band just below, those weights
		' climb towards 10.5 as altitude nears 50,000 ft.
		Table45(0) = 2.2
		Table45(1) = 2.65
		Table45(2) = 3.15
		Table45(3) = 3.8
		Table45(4) = 4.55
		Table45(5) = 5.75
		Table45(6) = 8.1
		' At 34 and 46,000 ft, the band below gives 3.83 + (10.5 - 3.83) * 0.2 = 5.164.
		Table45(7) = 10.5
		Table45(8) = 10.5
		Table45(9) = 10.5
		Table45(10) = 10.5
		Table45(11) = 10.5
		Table45(12) = 10.5
		Table45(13) = 10.5
		Table45(14) = 10.5
		
		' An altitude of exactly 0 returns 0 without checking the weight. This matches the
		' all-zero Table0 row, so results rise continuously from 0 as altitude grows. The
		' exact-altitude tests and the open bands between them do not overlap. CruiseAlt is an
		' Integer, so each altitude matches at most one branch, and reordering the branches would
		' not change any result.
		If CruiseAlt = 0 Then
			' The result here is 0 whatever the weight, even for a rounded weight such as 30 that
			' would otherwise read a column. At 1 ft that same weight gives 0.13 * 0.0002 =
			' 0.000026, so the step between 0 ft and 1 ft is tiny.
			x = 0
		ElseIf (CruiseAlt > 0 And CruiseAlt < 5000) Then
			' "/" is floating division, so 2,500 ft gives 0.5 rather than the 0 that integer
			' division "\" would produce. Both ends of the band are excluded, so the fraction
			' stays strictly between 0 and 1. For example, 1,000 ft gives 1,000 / 5,000 = 0.2.
			WgtMod = (CruiseAlt - 0) / 5000
			' The exact-weight tests and the between-weight tests do not overlap, so their order
			' in this chain does not affect the result.
			If GrossWeight = 20 Then
				' An even weight sits on a chart column, so only altitude needs blending: the
				' lower row plus the row difference times the altitude fraction. At 20 and 1,000
				' ft this gives 0 + (0.03 - 0) * 0.2 = 0.006.
				x = Table0(0) + (Table0Min(0) - Table0(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                ' An odd weight lies between two columns. The arguments are, in order: the lighter
                ' column's weight of 20, the column spacing of 2, and the rounded weight. Next
                ' come the lighter column's values in the lower and upper rows, then the heavier
                ' column's values in the lower and upper rows, and finally the altitude fraction.
                ' Every between-row band calls Interpolate with the arguments in this same order.
                x = Interpolate(20, 2, GrossWeight, Table0(0), Table0Min(0), Table0(1), Table0Min(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                ' At 22 and 500 ft, the fraction is 0.1 and the result is 0 + 0.04 * 0.1 = 0.004.
                x = Table0(1) + (Table0Min(1) - Table0(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                ' For 23 this call passes 22, 2 and 23, then 0 and 0.04 for the 22 column, then 0
                ' and 0.06 for the 24 column, and finally the altitude fraction.
                x = Interpolate(22, 2, GrossWeight, Table0(1), Table0Min(1), Table0(2), Table0Min(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table0(2) + (Table0Min(2) - Table0(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table0(2), Table0Min(2), Table0(3), Table0Min(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table0(3) + (Table0Min(3) - Table0(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table0(3), Table0Min(3), Table0(4), Table0Min(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 and 4,000 ft, the fraction is 0.8 and the result is 0.1 * 0.8 = 0.08.
                x = Table0(4) + (Table0Min(4) - Table0(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table0(4), Table0Min(4), Table0(5), Table0Min(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                ' At 30 and 3,000 ft, the fraction is 0.6 and the result is 0.13 * 0.6 = 0.078.
                x = Table0(5) + (Table0Min(5) - Table0(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table0(5), Table0Min(5), Table0(6), Table0Min(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table0(6) + (Table0Min(6) - Table0(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table0(6), Table0Min(6), Table0(7), Table0Min(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table0(7) + (Table0Min(7) - Table0(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table0(7), Table0Min(7), Table0(8), Table0Min(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 4,999 ft, the fraction is 0.9998 and the result is 0.2 * 0.9998 =
                ' 0.19996. This is just under the 0.2 read at exactly 5,000 ft.
                x = Table0(8) + (Table0Min(8) - Table0(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table0(8), Table0Min(8), Table0(9), Table0Min(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table0(9) + (Table0Min(9) - Table0(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table0(9), Table0Min(9), Table0(10), Table0Min(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 and 1 ft, the fraction is 0.0002 and the result is 0.23 * 0.0002 =
                ' 0.000046.
                x = Table0(10) + (Table0Min(10) - Table0(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table0(10), Table0Min(10), Table0(11), Table0Min(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table0(11) + (Table0Min(11) - Table0(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table0(11), Table0Min(11), Table0(12), Table0Min(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                ' At 44 and 2,500 ft, the result is 0.28 * 0.5 = 0.14.
                x = Table0(12) + (Table0Min(12) - Table0(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table0(12), Table0Min(12), Table0(13), Table0Min(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table0(13) + (Table0Min(13) - Table0(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table0(13), Table0Min(13), Table0(14), Table0Min(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' Index 14 is the last column. A rounded weight of 49 or more matches none of
                ' these branches, so x stays at 0.
                x = Table0(14) + (Table0Min(14) - Table0(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 5000 Then
			' At an exact chart altitude the row is read directly, with no altitude blending.
			' Approaching 5,000 ft from either neighbouring band leads to the same Table0Min
			' values, so results are continuous across the boundary. The same holds at every
			' multiple of 5,000 ft.
			If GrossWeight = 20 Then
				' At 20 this is the first entry of the row, 0.03.
				x = Table0Min(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                ' GrossWeight is a whole number of thousands, so the only value this branch ever
                ' sees is 21. WgtMod is therefore always (21 - 20) / 2 = 0.5. The same holds for
                ' every odd-weight branch at an exact altitude, so those branches always return
                ' the midpoint of the two neighbouring columns.
                WgtMod = (GrossWeight - 20) / 2
                ' A - (A - B) * f is the same as A + (B - A) * f, so this moves from the lighter
                ' column towards the heavier one. Here 0.03 - (0.03 - 0.04) * 0.5 = 0.035.
                x = Table0Min(0) - ((Table0Min(0) - Table0Min(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                ' At 22 this reads 0.04. One foot lower, the band below gives 0.04 * 0.9998 =
                ' 0.039992, so the value barely moves across the boundary.
                x = Table0Min(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.04 - (0.04 - 0.06) * 0.5 = 0.05. All values are Doubles, so a
                ' result such as this can differ from the decimal figure in its last binary
                ' digits.
                x = Table0Min(1) - ((Table0Min(1) - Table0Min(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table0Min(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table0Min(2) - ((Table0Min(2) - Table0Min(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table0Min(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table0Min(3) - ((Table0Min(3) - Table0Min(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 this reads 0.1, the same value the band above starts from at 5,001 ft,
                ' apart from a tiny altitude term.
                x = Table0Min(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                x = Table0Min(4) - ((Table0Min(4) - Table0Min(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table0Min(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table0Min(5) - ((Table0Min(5) - Table0Min(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table0Min(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                ' At 33 this gives 0.15 - (0.15 - 0.19) * 0.5 = 0.17.
                x = Table0Min(6) - ((Table0Min(6) - Table0Min(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table0Min(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                x = Table0Min(7) - ((Table0Min(7) - Table0Min(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table0Min(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                ' At 37 this gives 0.2 - (0.2 - 0.21) * 0.5 = 0.205.
                x = Table0Min(8) - ((Table0Min(8) - Table0Min(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table0Min(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table0Min(9) - ((Table0Min(9) - Table0Min(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table0Min(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table0Min(10) - ((Table0Min(10) - Table0Min(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table0Min(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                ' At 43 this gives 0.25 - (0.25 - 0.28) * 0.5 = 0.265.
                x = Table0Min(11) - ((Table0Min(11) - Table0Min(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table0Min(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table0Min(12) - ((Table0Min(12) - Table0Min(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table0Min(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                ' At 47 this gives 0.29 - (0.29 - 0.3) * 0.5 = 0.295.
                x = Table0Min(13) - ((Table0Min(13) - Table0Min(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 this reads 0.3, the largest value in the 5,000 ft row.
                x = Table0Min(14)
            End If
		ElseIf (CruiseAlt > 5000 And CruiseAlt < 10000) Then
			' The altitude fraction is measured from the 5,000 ft row. For example, 7,000 ft gives
			' (7,000 - 5,000) / 5,000 = 0.4.
			WgtMod = (CruiseAlt - 5000) / 5000
			' This band has the same 29 weight cases as every other band: 15 exact columns and 14
			' odd weights between them. Only the pair of tables changes from band to band. To add
			' a band by copying one, replace both table names on every line and keep the lower row
			' first.
			If GrossWeight = 20 Then
				' At 20 and 7,000 ft this gives 0.03 + (0.05 - 0.03) * 0.4 = 0.038.
				x = Table0Min(0) + (Table5(0) - Table0Min(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                ' This uses the same argument order as the band below 5,000 ft, with Table0Min as
                ' the lower row and Table5 as the upper row.
                x = Interpolate(20, 2, GrossWeight, Table0Min(0), Table5(0), Table0Min(1), Table5(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                ' At 22 and 6,000 ft, the fraction is 0.2 and the result is 0.04 + (0.08 - 0.04) *
                ' 0.2 = 0.048.
                x = Table0Min(1) + (Table5(1) - Table0Min(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                ' For 23 this call passes 22, 2 and 23, then 0.04 and 0.08 for the 22 column, then
                ' 0.06 and 0.11 for the 24 column.
                x = Interpolate(22, 2, GrossWeight, Table0Min(1), Table5(1), Table0Min(2), Table5(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table0Min(2) + (Table5(2) - Table0Min(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table0Min(2), Table5(2), Table0Min(3), Table5(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table0Min(3) + (Table5(3) - Table0Min(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table0Min(3), Table5(3), Table0Min(4), Table5(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 and 7,000 ft this gives 0.1 + (0.2 - 0.1) * 0.4 = 0.14.
                x = Table0Min(4) + (Table5(4) - Table0Min(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table0Min(4), Table5(4), Table0Min(5), Table5(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                ' At 30 and 6,000 ft this gives 0.13 + (0.25 - 0.13) * 0.2 = 0.154.
                x = Table0Min(5) + (Table5(5) - Table0Min(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table0Min(5), Table5(5), Table0Min(6), Table5(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table0Min(6) + (Table5(6) - Table0Min(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table0Min(6), Table5(6), Table0Min(7), Table5(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table0Min(7) + (Table5(7) - Table0Min(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table0Min(7), Table5(7), Table0Min(8), Table5(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 8,000 ft, the fraction is 0.6 and the result is 0.2 + (0.4 - 0.2) *
                ' 0.6 = 0.32.
                x = Table0Min(8) + (Table5(8) - Table0Min(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table0Min(8), Table5(8), Table0Min(9), Table5(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table0Min(9) + (Table5(9) - Table0Min(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table0Min(9), Table5(9), Table0Min(10), Table5(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 and 5,001 ft this gives 0.23 + (0.45 - 0.23) * 0.0002 = 0.230044. That is
                ' just above the 0.23 read at exactly 5,000 ft.
                x = Table0Min(10) + (Table5(10) - Table0Min(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table0Min(10), Table5(10), Table0Min(11), Table5(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table0Min(11) + (Table5(11) - Table0Min(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table0Min(11), Table5(11), Table0Min(12), Table5(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table0Min(12) + (Table5(12) - Table0Min(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table0Min(12), Table5(12), Table0Min(13), Table5(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table0Min(13) + (Table5(13) - Table0Min(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table0Min(13), Table5(13), Table0Min(14), Table5(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 7,500 ft this gives 0.3 + (0.6 - 0.3) * 0.5 = 0.45.
                x = Table0Min(14) + (Table5(14) - Table0Min(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 10000 Then
			' At exactly 10,000 ft, Table5 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 0.05. At 9,999 ft the band below gives 0.03 + 0.02 * 0.9998 =
				' 0.049996.
				x = Table5(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                ' At 21 this gives 0.05 - (0.05 - 0.08) * 0.5 = 0.065.
                x = Table5(0) - ((Table5(0) - Table5(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table5(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.08 - (0.08 - 0.11) * 0.5 = 0.095.
                x = Table5(1) - ((Table5(1) - Table5(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table5(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table5(2) - ((Table5(2) - Table5(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table5(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table5(3) - ((Table5(3) - Table5(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 this reads 0.2, twice the 0.1 read for the same column at 5,000 ft.
                x = Table5(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                x = Table5(4) - ((Table5(4) - Table5(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table5(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table5(5) - ((Table5(5) - Table5(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table5(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                ' At 33 this gives 0.3 - (0.3 - 0.38) * 0.5 = 0.34.
                x = Table5(6) - ((Table5(6) - Table5(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table5(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                x = Table5(7) - ((Table5(7) - Table5(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table5(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table5(8) - ((Table5(8) - Table5(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table5(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                ' At 39 this gives 0.42 - (0.42 - 0.45) * 0.5 = 0.435.
                x = Table5(9) - ((Table5(9) - Table5(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table5(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table5(10) - ((Table5(10) - Table5(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table5(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                x = Table5(11) - ((Table5(11) - Table5(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table5(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                ' At 45 this gives 0.55 - (0.55 - 0.58) * 0.5 = 0.565.
                x = Table5(12) - ((Table5(12) - Table5(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table5(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                x = Table5(13) - ((Table5(13) - Table5(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 this reads 0.6, the largest value in Table5.
                x = Table5(14)
            End If
		ElseIf (CruiseAlt > 10000 And CruiseAlt < 15000) Then
			' The fraction is measured from 10,000 ft, so 12,500 ft gives 0.5.
			WgtMod = (CruiseAlt - 10000) / 5000
			' Table5 was the upper row of the band below and is the lower row here. The order of
			' the two tables matters: swapping them would reverse the blend, so 11,000 ft would
			' read close to the 15,000 ft row.
			If GrossWeight = 20 Then
				x = Table5(0) + (Table10(0) - Table5(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                ' Table5 is the lower row here and Table10 the upper row.
                x = Interpolate(20, 2, GrossWeight, Table5(0), Table10(0), Table5(1), Table10(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                ' At 22 and 11,000 ft, the fraction is 0.2 and the result is 0.08 + (0.09 - 0.08)
                ' * 0.2 = 0.082.
                x = Table5(1) + (Table10(1) - Table5(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table5(1), Table10(1), Table5(2), Table10(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                ' At 24 and 12,500 ft this gives 0.11 + (0.15 - 0.11) * 0.5 = 0.13.
                x = Table5(2) + (Table10(2) - Table5(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table5(2), Table10(2), Table5(3), Table10(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table5(3) + (Table10(3) - Table5(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table5(3), Table10(3), Table5(4), Table10(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 and 14,000 ft, the fraction is 0.8 and the result is 0.2 + (0.31 - 0.2) *
                ' 0.8 = 0.288.
                x = Table5(4) + (Table10(4) - Table5(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table5(4), Table10(4), Table5(5), Table10(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table5(5) + (Table10(5) - Table5(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table5(5), Table10(5), Table5(6), Table10(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table5(6) + (Table10(6) - Table5(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table5(6), Table10(6), Table5(7), Table10(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                ' At 34 and 12,500 ft this gives 0.38 + (0.54 - 0.38) * 0.5 = 0.46.
                x = Table5(7) + (Table10(7) - Table5(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table5(7), Table10(7), Table5(8), Table10(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table5(8) + (Table10(8) - Table5(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table5(8), Table10(8), Table5(9), Table10(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table5(9) + (Table10(9) - Table5(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table5(9), Table10(9), Table5(10), Table10(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 and 13,000 ft, the fraction is 0.6 and the result is 0.45 + (0.7 - 0.45) *
                ' 0.6 = 0.6.
                x = Table5(10) + (Table10(10) - Table5(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table5(10), Table10(10), Table5(11), Table10(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table5(11) + (Table10(11) - Table5(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table5(11), Table10(11), Table5(12), Table10(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table5(12) + (Table10(12) - Table5(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table5(12), Table10(12), Table5(13), Table10(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table5(13) + (Table10(13) - Table5(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                ' For 47 this call passes 46, 2 and 47, then 0.58 and 0.87 for the 46 column, then
                ' 0.6 and 0.91 for the 48 column.
                x = Interpolate(46, 2, GrossWeight, Table5(13), Table10(13), Table5(14), Table10(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                x = Table5(14) + (Table10(14) - Table5(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 15000 Then
			' At exactly 15,000 ft, Table10 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 0.05.
				x = Table10(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                ' At 21 this gives 0.05 - (0.05 - 0.09) * 0.5 = 0.07.
                x = Table10(0) - ((Table10(0) - Table10(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table10(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.09 - (0.09 - 0.15) * 0.5 = 0.12.
                x = Table10(1) - ((Table10(1) - Table10(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table10(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table10(2) - ((Table10(2) - Table10(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table10(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table10(3) - ((Table10(3) - Table10(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table10(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 0.31 - (0.31 - 0.39) * 0.5 = 0.35.
                x = Table10(4) - ((Table10(4) - Table10(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table10(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table10(5) - ((Table10(5) - Table10(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table10(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table10(6) - ((Table10(6) - Table10(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table10(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                ' At 35 this gives 0.54 - (0.54 - 0.6) * 0.5 = 0.57.
                x = Table10(7) - ((Table10(7) - Table10(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table10(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table10(8) - ((Table10(8) - Table10(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table10(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table10(9) - ((Table10(9) - Table10(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 this returns Table10(10), which is 0.7.
                x = Table10(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table10(10) - ((Table10(10) - Table10(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table10(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                ' At 43 this gives 0.76 - (0.76 - 0.82) * 0.5 = 0.79.
                x = Table10(11) - ((Table10(11) - Table10(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table10(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table10(12) - ((Table10(12) - Table10(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table10(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                x = Table10(13) - ((Table10(13) - Table10(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 this reads 0.91, the largest value in Table10.
                x = Table10(14)
            End If
		ElseIf (CruiseAlt > 15000 And CruiseAlt < 20000) Then
			' The fraction is measured from 15,000 ft, so 16,000 ft gives 0.2.
			WgtMod = (CruiseAlt - 15000) / 5000
			' In the between-row bands, the even-weight lines use lower + (upper - lower) * WgtMod
			' and blend across altitude. The exact-altitude branches use lighter - (lighter -
			' heavier) * WgtMod and blend across weight. Both are linear, but they run along
			' different axes of the chart.
			If GrossWeight = 20 Then
				' At 20 both rows hold 0.05, so the result is 0.05 for every altitude in this
				' band.
				x = Table10(0) + (Table15(0) - Table10(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                ' Table10 is the lower row here and Table15 the upper row.
                x = Interpolate(20, 2, GrossWeight, Table10(0), Table15(0), Table10(1), Table15(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                ' At 22 and 16,000 ft this gives 0.09 + (0.1 - 0.09) * 0.2 = 0.092.
                x = Table10(1) + (Table15(1) - Table10(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table10(1), Table15(1), Table10(2), Table15(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table10(2) + (Table15(2) - Table10(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table10(2), Table15(2), Table10(3), Table15(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table10(3) + (Table15(3) - Table10(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table10(3), Table15(3), Table10(4), Table15(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 and 18,000 ft, the fraction is 0.6 and the result is 0.31 + (0.41 - 0.31)
                ' * 0.6 = 0.37.
                x = Table10(4) + (Table15(4) - Table10(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table10(4), Table15(4), Table10(5), Table15(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table10(5) + (Table15(5) - Table10(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table10(5), Table15(5), Table10(6), Table15(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table10(6) + (Table15(6) - Table10(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table10(6), Table15(6), Table10(7), Table15(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table10(7) + (Table15(7) - Table10(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table10(7), Table15(7), Table10(8), Table15(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 17,500 ft this gives 0.6 + (0.79 - 0.6) * 0.5 = 0.695.
                x = Table10(8) + (Table15(8) - Table10(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table10(8), Table15(8), Table10(9), Table15(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table10(9) + (Table15(9) - Table10(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table10(9), Table15(9), Table10(10), Table15(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table10(10) + (Table15(10) - Table10(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table10(10), Table15(10), Table10(11), Table15(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                ' At 42 and 19,000 ft, the fraction is 0.8 and the result is 0.76 + (1.01 - 0.76)
                ' * 0.8 = 0.96.
                x = Table10(11) + (Table15(11) - Table10(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table10(11), Table15(11), Table10(12), Table15(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table10(12) + (Table15(12) - Table10(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table10(12), Table15(12), Table10(13), Table15(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table10(13) + (Table15(13) - Table10(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table10(13), Table15(13), Table10(14), Table15(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 15,001 ft this gives 0.91 + 0.3 * 0.0002 = 0.91006.
                x = Table10(14) + (Table15(14) - Table10(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 20000 Then
			' At exactly 20,000 ft, Table15 is read directly.
			If GrossWeight = 20 Then
				x = Table15(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table15(0) - ((Table15(0) - Table15(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table15(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.1 - (0.1 - 0.19) * 0.5 = 0.145.
                x = Table15(1) - ((Table15(1) - Table15(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table15(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table15(2) - ((Table15(2) - Table15(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table15(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table15(3) - ((Table15(3) - Table15(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table15(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 0.41 - (0.41 - 0.52) * 0.5 = 0.465.
                x = Table15(4) - ((Table15(4) - Table15(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table15(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table15(5) - ((Table15(5) - Table15(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table15(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table15(6) - ((Table15(6) - Table15(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table15(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                ' At 35 this gives 0.7 - (0.7 - 0.79) * 0.5 = 0.745.
                x = Table15(7) - ((Table15(7) - Table15(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table15(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table15(8) - ((Table15(8) - Table15(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table15(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table15(9) - ((Table15(9) - Table15(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table15(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                ' At 41 this gives 0.95 - (0.95 - 1.01) * 0.5 = 0.98.
                x = Table15(10) - ((Table15(10) - Table15(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table15(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                x = Table15(11) - ((Table15(11) - Table15(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table15(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table15(12) - ((Table15(12) - Table15(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table15(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                x = Table15(13) - ((Table15(13) - Table15(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 this returns Table15(14), which is 1.21.
                x = Table15(14)
            End If
		ElseIf (CruiseAlt > 20000 And CruiseAlt < 25000) Then
			' The fraction is measured from 20,000 ft, so 22,000 ft gives 0.4.
			WgtMod = (CruiseAlt - 20000) / 5000
			' Every line of this band must name Table15 first and Table20 second, with the same
			' index in both. Pairing index i of one table with index i + 1 of the other would mix
			' values from different weight columns.
			If GrossWeight = 20 Then
				' At 20 and 24,000 ft, the fraction is 0.8 and the result is 0.05 + (0.1 - 0.05) *
				' 0.8 = 0.09.
				x = Table15(0) + (Table20(0) - Table15(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                x = Interpolate(20, 2, GrossWeight, Table15(0), Table20(0), Table15(1), Table20(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table15(1) + (Table20(1) - Table15(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table15(1), Table20(1), Table15(2), Table20(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                ' At 24 and 24,000 ft this gives 0.19 + (0.3 - 0.19) * 0.8 = 0.278.
                x = Table15(2) + (Table20(2) - Table15(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table15(2), Table20(2), Table15(3), Table20(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table15(3) + (Table20(3) - Table15(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table15(3), Table20(3), Table15(4), Table20(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table15(4) + (Table20(4) - Table15(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table15(4), Table20(4), Table15(5), Table20(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                ' At 30 and 21,000 ft, the fraction is 0.2 and the result is 0.52 + (0.75 - 0.52)
                ' * 0.2 = 0.566.
                x = Table15(5) + (Table20(5) - Table15(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table15(5), Table20(5), Table15(6), Table20(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                ' At 32 and 22,000 ft this gives 0.61 + (0.85 - 0.61) * 0.4 = 0.706.
                x = Table15(6) + (Table20(6) - Table15(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table15(6), Table20(6), Table15(7), Table20(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table15(7) + (Table20(7) - Table15(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table15(7), Table20(7), Table15(8), Table20(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 23,000 ft, the fraction is 0.6 and the result is 0.79 + (1.05 - 0.79)
                ' * 0.6 = 0.946.
                x = Table15(8) + (Table20(8) - Table15(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table15(8), Table20(8), Table15(9), Table20(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table15(9) + (Table20(9) - Table15(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table15(9), Table20(9), Table15(10), Table20(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table15(10) + (Table20(10) - Table15(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table15(10), Table20(10), Table15(11), Table20(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                ' At 42 and 22,500 ft this gives 1.01 + (1.35 - 1.01) * 0.5 = 1.18.
                x = Table15(11) + (Table20(11) - Table15(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table15(11), Table20(11), Table15(12), Table20(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table15(12) + (Table20(12) - Table15(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table15(12), Table20(12), Table15(13), Table20(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table15(13) + (Table20(13) - Table15(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table15(13), Table20(13), Table15(14), Table20(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 21,000 ft this gives 1.21 + (1.62 - 1.21) * 0.2 = 1.292.
                x = Table15(14) + (Table20(14) - Table15(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 25000 Then
			' At exactly 25,000 ft, Table20 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 0.1, twice the 0.05 read for that column at 20,000 ft.
				x = Table20(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table20(0) - ((Table20(0) - Table20(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table20(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.2 - (0.2 - 0.3) * 0.5 = 0.25.
                x = Table20(1) - ((Table20(1) - Table20(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table20(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table20(2) - ((Table20(2) - Table20(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table20(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table20(3) - ((Table20(3) - Table20(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table20(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 0.6 - (0.6 - 0.75) * 0.5 = 0.675.
                x = Table20(4) - ((Table20(4) - Table20(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table20(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table20(5) - ((Table20(5) - Table20(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table20(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table20(6) - ((Table20(6) - Table20(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table20(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                ' At 35 this gives 0.95 - (0.95 - 1.05) * 0.5 = 1.0.
                x = Table20(7) - ((Table20(7) - Table20(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table20(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table20(8) - ((Table20(8) - Table20(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table20(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table20(9) - ((Table20(9) - Table20(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table20(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                ' At 41 this gives 1.25 - (1.25 - 1.35) * 0.5 = 1.3.
                x = Table20(10) - ((Table20(10) - Table20(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table20(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                x = Table20(11) - ((Table20(11) - Table20(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table20(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table20(12) - ((Table20(12) - Table20(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table20(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                ' At 47 this gives 1.55 - (1.55 - 1.62) * 0.5 = 1.585.
                x = Table20(13) - ((Table20(13) - Table20(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                x = Table20(14)
            End If
		ElseIf (CruiseAlt > 25000 And CruiseAlt < 30000) Then
			' The fraction is measured from 25,000 ft, so 27,500 ft gives 0.5.
			WgtMod = (CruiseAlt - 25000) / 5000
			' Each exact-weight line reads index (GrossWeight - 20) / 2, so 30 reads index 5. That
			' mapping is written out by hand on every line, not computed, so an edit must keep
			' each index matched to its weight.
			If GrossWeight = 20 Then
				' At 20 and 29,000 ft, the fraction is 0.8 and the result is 0.1 + (0.22 - 0.1) *
				' 0.8 = 0.196.
				x = Table20(0) + (Table25(0) - Table20(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                x = Interpolate(20, 2, GrossWeight, Table20(0), Table25(0), Table20(1), Table25(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table20(1) + (Table25(1) - Table20(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table20(1), Table25(1), Table20(2), Table25(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                ' At 24 and 26,000 ft this gives 0.3 + (0.5 - 0.3) * 0.2 = 0.34.
                x = Table20(2) + (Table25(2) - Table20(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table20(2), Table25(2), Table20(3), Table25(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table20(3) + (Table25(3) - Table20(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table20(3), Table25(3), Table20(4), Table25(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table20(4) + (Table25(4) - Table20(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table20(4), Table25(4), Table20(5), Table25(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                ' At 30 and 27,500 ft this gives 0.75 + (1.03 - 0.75) * 0.5 = 0.89.
                x = Table20(5) + (Table25(5) - Table20(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table20(5), Table25(5), Table20(6), Table25(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table20(6) + (Table25(6) - Table20(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table20(6), Table25(6), Table20(7), Table25(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table20(7) + (Table25(7) - Table20(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table20(7), Table25(7), Table20(8), Table25(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 29,000 ft this gives 1.05 + (1.45 - 1.05) * 0.8 = 1.37.
                x = Table20(8) + (Table25(8) - Table20(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table20(8), Table25(8), Table20(9), Table25(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table20(9) + (Table25(9) - Table20(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table20(9), Table25(9), Table20(10), Table25(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table20(10) + (Table25(10) - Table20(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table20(10), Table25(10), Table20(11), Table25(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                ' At 42 and 28,000 ft, the fraction is 0.6 and the result is 1.35 + (1.82 - 1.35)
                ' * 0.6 = 1.632.
                x = Table20(11) + (Table25(11) - Table20(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table20(11), Table25(11), Table20(12), Table25(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table20(12) + (Table25(12) - Table20(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table20(12), Table25(12), Table20(13), Table25(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table20(13) + (Table25(13) - Table20(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table20(13), Table25(13), Table20(14), Table25(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 26,000 ft this gives 1.62 + (2.21 - 1.62) * 0.2 = 1.738.
                x = Table20(14) + (Table25(14) - Table20(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 30000 Then
			' At exactly 30,000 ft, Table25 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 0.22.
				x = Table25(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table25(0) - ((Table25(0) - Table25(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table25(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.38 - (0.38 - 0.5) * 0.5 = 0.44.
                x = Table25(1) - ((Table25(1) - Table25(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table25(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table25(2) - ((Table25(2) - Table25(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table25(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table25(3) - ((Table25(3) - Table25(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table25(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 0.85 - (0.85 - 1.03) * 0.5 = 0.94.
                x = Table25(4) - ((Table25(4) - Table25(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table25(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table25(5) - ((Table25(5) - Table25(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table25(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table25(6) - ((Table25(6) - Table25(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table25(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                ' At 35 this gives 1.3 - (1.3 - 1.45) * 0.5 = 1.375.
                x = Table25(7) - ((Table25(7) - Table25(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table25(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table25(8) - ((Table25(8) - Table25(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                ' At 38 this returns Table25(9), which is 1.59.
                x = Table25(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table25(9) - ((Table25(9) - Table25(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table25(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table25(10) - ((Table25(10) - Table25(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table25(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                ' At 43 this gives 1.82 - (1.82 - 1.95) * 0.5 = 1.885.
                x = Table25(11) - ((Table25(11) - Table25(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table25(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table25(12) - ((Table25(12) - Table25(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table25(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                x = Table25(13) - ((Table25(13) - Table25(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 this reads 2.21, the largest value in Table25.
                x = Table25(14)
            End If
		ElseIf (CruiseAlt > 30000 And CruiseAlt < 35000) Then
			' The fraction is measured from 30,000 ft, so 31,000 ft gives 0.2.
			WgtMod = (CruiseAlt - 30000) / 5000
			' At index 14 the two rows of this band differ by 0.99, from 2.21 to 3.2. In the band
			' from 25,000 to 30,000 ft the difference there is 0.59, so the 48 result grows faster
			' with altitude here.
			If GrossWeight = 20 Then
				' At 20 and 34,000 ft this gives 0.22 + (0.45 - 0.22) * 0.8 = 0.404.
				x = Table25(0) + (Table30(0) - Table25(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                x = Interpolate(20, 2, GrossWeight, Table25(0), Table30(0), Table25(1), Table30(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table25(1) + (Table30(1) - Table25(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table25(1), Table30(1), Table25(2), Table30(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                ' At 24 and 33,000 ft, the fraction is 0.6 and the result is 0.5 + (0.8 - 0.5) *
                ' 0.6 = 0.68.
                x = Table25(2) + (Table30(2) - Table25(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table25(2), Table30(2), Table25(3), Table30(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table25(3) + (Table30(3) - Table25(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table25(3), Table30(3), Table25(4), Table30(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table25(4) + (Table30(4) - Table25(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table25(4), Table30(4), Table25(5), Table30(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                ' At 30 and 32,500 ft this gives 1.03 + (1.41 - 1.03) * 0.5 = 1.22.
                x = Table25(5) + (Table30(5) - Table25(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table25(5), Table30(5), Table25(6), Table30(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table25(6) + (Table30(6) - Table25(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table25(6), Table30(6), Table25(7), Table30(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table25(7) + (Table30(7) - Table25(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table25(7), Table30(7), Table25(8), Table30(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 34,000 ft this gives 1.45 + (1.95 - 1.45) * 0.8 = 1.85.
                x = Table25(8) + (Table30(8) - Table25(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table25(8), Table30(8), Table25(9), Table30(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table25(9) + (Table30(9) - Table25(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table25(9), Table30(9), Table25(10), Table30(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table25(10) + (Table30(10) - Table25(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table25(10), Table30(10), Table25(11), Table30(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                ' At 42 and 30,001 ft this gives 1.82 + (2.48 - 1.82) * 0.0002 = 1.820132.
                x = Table25(11) + (Table30(11) - Table25(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table25(11), Table30(11), Table25(12), Table30(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table25(12) + (Table30(12) - Table25(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table25(12), Table30(12), Table25(13), Table30(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table25(13) + (Table30(13) - Table25(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table25(13), Table30(13), Table25(14), Table30(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 31,000 ft this gives 2.21 + (3.2 - 2.21) * 0.2 = 2.408.
                x = Table25(14) + (Table30(14) - Table25(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 35000 Then
			' At exactly 35,000 ft, Table30 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 0.45.
				x = Table30(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table30(0) - ((Table30(0) - Table30(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table30(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 0.61 - (0.61 - 0.8) * 0.5 = 0.705.
                x = Table30(1) - ((Table30(1) - Table30(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table30(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table30(2) - ((Table30(2) - Table30(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table30(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table30(3) - ((Table30(3) - Table30(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table30(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 1.21 - (1.21 - 1.41) * 0.5 = 1.31.
                x = Table30(4) - ((Table30(4) - Table30(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table30(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table30(5) - ((Table30(5) - Table30(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table30(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table30(6) - ((Table30(6) - Table30(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table30(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                ' At 35 this gives 1.79 - (1.79 - 1.95) * 0.5 = 1.87.
                x = Table30(7) - ((Table30(7) - Table30(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table30(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table30(8) - ((Table30(8) - Table30(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table30(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table30(9) - ((Table30(9) - Table30(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table30(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                ' At 41 this gives 2.3 - (2.3 - 2.48) * 0.5 = 2.39.
                x = Table30(10) - ((Table30(10) - Table30(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table30(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                x = Table30(11) - ((Table30(11) - Table30(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table30(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table30(12) - ((Table30(12) - Table30(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table30(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                ' At 47 this gives 2.85 - (2.85 - 3.2) * 0.5 = 3.025.
                x = Table30(13) - ((Table30(13) - Table30(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                x = Table30(14)
            End If
		ElseIf (CruiseAlt > 35000 And CruiseAlt < 40000) Then
			' The fraction is measured from 35,000 ft, so 37,500 ft gives 0.5.
			WgtMod = (CruiseAlt - 35000) / 5000
			' Between 35,000 and 40,000 ft the 48 column rises by 1.5, from 3.2 to 4.7. Each 1,000
			' ft of altitude in this band therefore adds 0.3 to that column.
			If GrossWeight = 20 Then
				' At 20 and 36,000 ft this gives 0.45 + (0.8 - 0.45) * 0.2 = 0.52.
				x = Table30(0) + (Table35(0) - Table30(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                x = Interpolate(20, 2, GrossWeight, Table30(0), Table35(0), Table30(1), Table35(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table30(1) + (Table35(1) - Table30(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table30(1), Table35(1), Table30(2), Table35(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                ' At 24 and 36,000 ft this gives 0.8 + (1.25 - 0.8) * 0.2 = 0.89.
                x = Table30(2) + (Table35(2) - Table30(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table30(2), Table35(2), Table30(3), Table35(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table30(3) + (Table35(3) - Table30(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table30(3), Table35(3), Table30(4), Table35(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table30(4) + (Table35(4) - Table30(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table30(4), Table35(4), Table30(5), Table35(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                ' At 30 and 39,000 ft this gives 1.41 + (2.05 - 1.41) * 0.8 = 1.922.
                x = Table30(5) + (Table35(5) - Table30(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table30(5), Table35(5), Table30(6), Table35(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table30(6) + (Table35(6) - Table30(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table30(6), Table35(6), Table30(7), Table35(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table30(7) + (Table35(7) - Table30(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table30(7), Table35(7), Table30(8), Table35(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                ' At 36 and 38,000 ft, the fraction is 0.6 and the result is 1.95 + (2.8 - 1.95) *
                ' 0.6 = 2.46.
                x = Table30(8) + (Table35(8) - Table30(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table30(8), Table35(8), Table30(9), Table35(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table30(9) + (Table35(9) - Table30(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table30(9), Table35(9), Table30(10), Table35(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 and 37,500 ft this gives 2.3 + (3.35 - 2.3) * 0.5 = 2.825.
                x = Table30(10) + (Table35(10) - Table30(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table30(10), Table35(10), Table30(11), Table35(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table30(11) + (Table35(11) - Table30(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table30(11), Table35(11), Table30(12), Table35(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table30(12) + (Table35(12) - Table30(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table30(12), Table35(12), Table30(13), Table35(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table30(13) + (Table35(13) - Table30(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table30(13), Table35(13), Table30(14), Table35(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 39,000 ft this gives 3.2 + (4.7 - 3.2) * 0.8 = 4.4.
                x = Table30(14) + (Table35(14) - Table30(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 40000 Then
			' At exactly 40,000 ft, Table35 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 0.8.
				x = Table35(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table35(0) - ((Table35(0) - Table35(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table35(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 1.02 - (1.02 - 1.25) * 0.5 = 1.135.
                x = Table35(1) - ((Table35(1) - Table35(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table35(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table35(2) - ((Table35(2) - Table35(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                ' At 26 this returns Table35(3), which is 1.5.
                x = Table35(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table35(3) - ((Table35(3) - Table35(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table35(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 1.8 - (1.8 - 2.05) * 0.5 = 1.925.
                x = Table35(4) - ((Table35(4) - Table35(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table35(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table35(5) - ((Table35(5) - Table35(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table35(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table35(6) - ((Table35(6) - Table35(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table35(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                ' At 35 this gives 2.55 - (2.55 - 2.8) * 0.5 = 2.675.
                x = Table35(7) - ((Table35(7) - Table35(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table35(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table35(8) - ((Table35(8) - Table35(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table35(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table35(9) - ((Table35(9) - Table35(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table35(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table35(10) - ((Table35(10) - Table35(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table35(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                ' At 43 this gives 3.62 - (3.62 - 3.95) * 0.5 = 3.785.
                x = Table35(11) - ((Table35(11) - Table35(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table35(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table35(12) - ((Table35(12) - Table35(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table35(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                x = Table35(13) - ((Table35(13) - Table35(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 this reads 4.7, the largest value in Table35.
                x = Table35(14)
            End If
		ElseIf (CruiseAlt > 40000 And CruiseAlt < 45000) Then
			' The fraction is measured from 40,000 ft, so 42,500 ft gives 0.5.
			WgtMod = (CruiseAlt - 40000) / 5000
			' The gap between the two rows of this band grows sharply towards the heavy end. At
			' index 0 it runs from 0.8 to 1.35, but at index 13 it runs from 4.3 to 10.5, so heavy
			' weights change far more per foot of altitude here.
			If GrossWeight = 20 Then
				' At 20 and 42,500 ft this gives 0.8 + (1.35 - 0.8) * 0.5 = 1.075.
				x = Table35(0) + (Table40(0) - Table35(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                x = Interpolate(20, 2, GrossWeight, Table35(0), Table40(0), Table35(1), Table40(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table35(1) + (Table40(1) - Table35(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table35(1), Table40(1), Table35(2), Table40(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table35(2) + (Table40(2) - Table35(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table35(2), Table40(2), Table35(3), Table40(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table35(3) + (Table40(3) - Table35(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table35(3), Table40(3), Table35(4), Table40(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                ' At 28 and 41,000 ft this gives 1.8 + (2.65 - 1.8) * 0.2 = 1.97.
                x = Table35(4) + (Table40(4) - Table35(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table35(4), Table40(4), Table35(5), Table40(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table35(5) + (Table40(5) - Table35(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table35(5), Table40(5), Table35(6), Table40(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table35(6) + (Table40(6) - Table35(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table35(6), Table40(6), Table35(7), Table40(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table35(7) + (Table40(7) - Table35(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table35(7), Table40(7), Table35(8), Table40(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table35(8) + (Table40(8) - Table35(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table35(8), Table40(8), Table35(9), Table40(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table35(9) + (Table40(9) - Table35(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table35(9), Table40(9), Table35(10), Table40(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 and 44,000 ft this gives 3.35 + (5.55 - 3.35) * 0.8 = 5.11.
                x = Table35(10) + (Table40(10) - Table35(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table35(10), Table40(10), Table35(11), Table40(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table35(11) + (Table40(11) - Table35(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table35(11), Table40(11), Table35(12), Table40(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                ' At 44 and 41,000 ft this gives 3.95 + (8.2 - 3.95) * 0.2 = 4.8.
                x = Table35(12) + (Table40(12) - Table35(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table35(12), Table40(12), Table35(13), Table40(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                ' At 46 and 42,500 ft this gives 4.3 + (10.5 - 4.3) * 0.5 = 7.4. The steep rise
                ' comes from the 10.5 entries in Table40.
                x = Table35(13) + (Table40(13) - Table35(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table35(13), Table40(13), Table35(14), Table40(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' At 48 and 44,000 ft this gives 4.7 + (10.5 - 4.7) * 0.8 = 9.34.
                x = Table35(14) + (Table40(14) - Table35(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 45000 Then
			' At exactly 45,000 ft, Table40 is read directly.
			If GrossWeight = 20 Then
				' At 20 this reads 1.35, the smallest value in Table40.
				x = Table40(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table40(0) - ((Table40(0) - Table40(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table40(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 1.62 - (1.62 - 1.9) * 0.5 = 1.76.
                x = Table40(1) - ((Table40(1) - Table40(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table40(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table40(2) - ((Table40(2) - Table40(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table40(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table40(3) - ((Table40(3) - Table40(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table40(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 2.65 - (2.65 - 3.02) * 0.5 = 2.835.
                x = Table40(4) - ((Table40(4) - Table40(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table40(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table40(5) - ((Table40(5) - Table40(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table40(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                x = Table40(6) - ((Table40(6) - Table40(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table40(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                x = Table40(7) - ((Table40(7) - Table40(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table40(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                x = Table40(8) - ((Table40(8) - Table40(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table40(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table40(9) - ((Table40(9) - Table40(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table40(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table40(10) - ((Table40(10) - Table40(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table40(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                ' At 43 this gives 6.6 - (6.6 - 8.2) * 0.5 = 7.4.
                x = Table40(11) - ((Table40(11) - Table40(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table40(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                ' At 45 this gives 8.2 - (8.2 - 10.5) * 0.5 = 9.35.
                x = Table40(12) - ((Table40(12) - Table40(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table40(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                ' At 47 both columns hold 10.5, so the midpoint is also 10.5.
                x = Table40(13) - ((Table40(13) - Table40(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                x = Table40(14)
            End If
		ElseIf (CruiseAlt > 45000 And CruiseAlt < 50000) Then
			' The fraction is measured from 45,000 ft, so 46,000 ft gives 0.2.
			WgtMod = (CruiseAlt - 45000) / 5000
			' In this band the 46 and 48 columns hold equal values in both rows, while the 20
			' column still rises from 1.35 to 2.2.
			If GrossWeight = 20 Then
				' At 20 and 47,500 ft this gives 1.35 + (2.2 - 1.35) * 0.5 = 1.775.
				x = Table40(0) + (Table45(0) - Table40(0)) * WgtMod
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                x = Interpolate(20, 2, GrossWeight, Table40(0), Table45(0), Table40(1), Table45(1), WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table40(1) + (Table45(1) - Table40(1)) * WgtMod
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                x = Interpolate(22, 2, GrossWeight, Table40(1), Table45(1), Table40(2), Table45(2), WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table40(2) + (Table45(2) - Table40(2)) * WgtMod
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                x = Interpolate(24, 2, GrossWeight, Table40(2), Table45(2), Table40(3), Table45(3), WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table40(3) + (Table45(3) - Table40(3)) * WgtMod
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                x = Interpolate(26, 2, GrossWeight, Table40(3), Table45(3), Table40(4), Table45(4), WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table40(4) + (Table45(4) - Table40(4)) * WgtMod
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                x = Interpolate(28, 2, GrossWeight, Table40(4), Table45(4), Table40(5), Table45(5), WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table40(5) + (Table45(5) - Table40(5)) * WgtMod
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                x = Interpolate(30, 2, GrossWeight, Table40(5), Table45(5), Table40(6), Table45(6), WgtMod)
            ElseIf GrossWeight = 32 Then
                ' At 32 and 46,000 ft this gives 3.42 + (8.1 - 3.42) * 0.2 = 4.356.
                x = Table40(6) + (Table45(6) - Table40(6)) * WgtMod
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                x = Interpolate(32, 2, GrossWeight, Table40(6), Table45(6), Table40(7), Table45(7), WgtMod)
            ElseIf GrossWeight = 34 Then
                ' At 34 and 49,000 ft this gives 3.83 + (10.5 - 3.83) * 0.8 = 9.166.
                x = Table40(7) + (Table45(7) - Table40(7)) * WgtMod
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                x = Interpolate(34, 2, GrossWeight, Table40(7), Table45(7), Table40(8), Table45(8), WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table40(8) + (Table45(8) - Table40(8)) * WgtMod
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                x = Interpolate(36, 2, GrossWeight, Table40(8), Table45(8), Table40(9), Table45(9), WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table40(9) + (Table45(9) - Table40(9)) * WgtMod
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                x = Interpolate(38, 2, GrossWeight, Table40(9), Table45(9), Table40(10), Table45(10), WgtMod)
            ElseIf GrossWeight = 40 Then
                ' At 40 and 47,500 ft this gives 5.55 + (10.5 - 5.55) * 0.5 = 8.025.
                x = Table40(10) + (Table45(10) - Table40(10)) * WgtMod
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                x = Interpolate(40, 2, GrossWeight, Table40(10), Table45(10), Table40(11), Table45(11), WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table40(11) + (Table45(11) - Table40(11)) * WgtMod
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                x = Interpolate(42, 2, GrossWeight, Table40(11), Table45(11), Table40(12), Table45(12), WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table40(12) + (Table45(12) - Table40(12)) * WgtMod
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                x = Interpolate(44, 2, GrossWeight, Table40(12), Table45(12), Table40(13), Table45(13), WgtMod)
            ElseIf GrossWeight = 46 Then
                ' Both rows hold 10.5 at index 13, so 46 gives 10.5 at every altitude in this
                ' band. The altitude fraction has no effect here.
                x = Table40(13) + (Table45(13) - Table40(13)) * WgtMod
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                x = Interpolate(46, 2, GrossWeight, Table40(13), Table45(13), Table40(14), Table45(14), WgtMod)
            ElseIf GrossWeight = 48 Then
                ' Index 14 also holds 10.5 in both rows, so 48 gives 10.5 throughout this band.
                x = Table40(14) + (Table45(14) - Table40(14)) * WgtMod
            End If
		ElseIf CruiseAlt = 50000 Then
			' 50,000 ft is the top chart row, and Table45 is read directly. There is no band above
			' it.
			If GrossWeight = 20 Then
				' At 20 this reads 2.2, the smallest value in Table45.
				x = Table45(0)
            Else If (GrossWeight > 20 And GrossWeight < 22) Then
                WgtMod = (GrossWeight - 20) / 2
                x = Table45(0) - ((Table45(0) - Table45(1)) * WgtMod)
            ElseIf GrossWeight = 22 Then
                x = Table45(1)
            Else If (GrossWeight > 22 And GrossWeight < 24) Then
                WgtMod = (GrossWeight - 22) / 2
                ' At 23 this gives 2.65 - (2.65 - 3.15) * 0.5 = 2.9.
                x = Table45(1) - ((Table45(1) - Table45(2)) * WgtMod)
            ElseIf GrossWeight = 24 Then
                x = Table45(2)
            Else If (GrossWeight > 24 And GrossWeight < 26) Then
                WgtMod = (GrossWeight - 24) / 2
                x = Table45(2) - ((Table45(2) - Table45(3)) * WgtMod)
            ElseIf GrossWeight = 26 Then
                x = Table45(3)
            Else If (GrossWeight > 26 And GrossWeight < 28) Then
                WgtMod = (GrossWeight - 26) / 2
                x = Table45(3) - ((Table45(3) - Table45(4)) * WgtMod)
            ElseIf GrossWeight = 28 Then
                x = Table45(4)
            Else If (GrossWeight > 28 And GrossWeight < 30) Then
                WgtMod = (GrossWeight - 28) / 2
                ' At 29 this gives 4.55 - (4.55 - 5.75) * 0.5 = 5.15.
                x = Table45(4) - ((Table45(4) - Table45(5)) * WgtMod)
            ElseIf GrossWeight = 30 Then
                x = Table45(5)
            Else If (GrossWeight > 30 And GrossWeight < 32) Then
                WgtMod = (GrossWeight - 30) / 2
                x = Table45(5) - ((Table45(5) - Table45(6)) * WgtMod)
            ElseIf GrossWeight = 32 Then
                x = Table45(6)
            Else If (GrossWeight > 32 And GrossWeight < 34) Then
                WgtMod = (GrossWeight - 32) / 2
                ' At 33 this gives 8.1 - (8.1 - 10.5) * 0.5 = 9.3.
                x = Table45(6) - ((Table45(6) - Table45(7)) * WgtMod)
            ElseIf GrossWeight = 34 Then
                x = Table45(7)
            Else If (GrossWeight > 34 And GrossWeight < 36) Then
                WgtMod = (GrossWeight - 34) / 2
                x = Table45(7) - ((Table45(7) - Table45(8)) * WgtMod)
            ElseIf GrossWeight = 36 Then
                x = Table45(8)
            Else If (GrossWeight > 36 And GrossWeight < 38) Then
                WgtMod = (GrossWeight - 36) / 2
                ' At 37 both neighbouring columns hold 10.5, so the midpoint is 10.5 as well.
                x = Table45(8) - ((Table45(8) - Table45(9)) * WgtMod)
            ElseIf GrossWeight = 38 Then
                x = Table45(9)
            Else If (GrossWeight > 38 And GrossWeight < 40) Then
                WgtMod = (GrossWeight - 38) / 2
                x = Table45(9) - ((Table45(9) - Table45(10)) * WgtMod)
            ElseIf GrossWeight = 40 Then
                x = Table45(10)
            Else If (GrossWeight > 40 And GrossWeight < 42) Then
                WgtMod = (GrossWeight - 40) / 2
                x = Table45(10) - ((Table45(10) - Table45(11)) * WgtMod)
            ElseIf GrossWeight = 42 Then
                x = Table45(11)
            Else If (GrossWeight > 42 And GrossWeight < 44) Then
                WgtMod = (GrossWeight - 42) / 2
                x = Table45(11) - ((Table45(11) - Table45(12)) * WgtMod)
            ElseIf GrossWeight = 44 Then
                x = Table45(12)
            Else If (GrossWeight > 44 And GrossWeight < 46) Then
                WgtMod = (GrossWeight - 44) / 2
                x = Table45(12) - ((Table45(12) - Table45(13)) * WgtMod)
            ElseIf GrossWeight = 46 Then
                x = Table45(13)
            Else If (GrossWeight > 46 And GrossWeight < 48) Then
                WgtMod = (GrossWeight - 46) / 2
                x = Table45(13) - ((Table45(13) - Table45(14)) * WgtMod)
            ElseIf GrossWeight = 48 Then
                ' The 48 column gives 10.5 at 45,000 ft, at every altitude between, and at 50,000
                ' ft. The first altitude above that reaches the final Else and gives 0.
                x = Table45(14)
            End If
		Else
			' This branch is reached for negative altitudes and for anything above 50,000 ft.
			' Because 50,000 ft can give up to 10.5 while 50,001 ft gives 0, the output drops
			' sharply at the top edge.
			x = 0
		End If
		' x is 0 whenever the altitude is 0 or out of range, or the rounded weight matched no
		' column.
		Return x
	End Function
End Class
