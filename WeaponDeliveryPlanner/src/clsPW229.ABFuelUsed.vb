Option Strict Off
Option Explicit On
Partial Public Class clsPW229

	''' <summary>
	''' Returns the charted afterburner fuel for a FuelIndex from 0 to 13 and a DragIndex from 0 to
	''' 400, then corrects it by ISA_Dev. The chart is a grid of seven drag lines, each holding 27
	''' fuel points. Values lying exactly on a line and a point are read directly. Values between
	''' fuel points on a line are blended linearly. Values between two lines are handed to
	''' Interpolate. The tables are rebuilt on every call and nothing is kept between calls.
	''' </summary>
	Public Function ABFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer

		' PA1 and PA2 are declared with a fixed upper bound of 26. A to E are declared empty and
		' sized with ReDim below. Both forms give 27 elements indexed 0 to 26.
		Dim PA1(26) As Integer
		' A to E hold Nothing until the ReDim statements below give them storage. PA1 and PA2
		' instead get their 27 elements when they are declared. An assignment such as A(0) = 0
		' placed above its ReDim would therefore fail at run time with a null reference. The ReDim
		' block has to stay between these declarations and the first fill of A to E. All seven
		' tables are local, so each call builds fresh arrays and no caller can see or change them.
		Dim A() As Integer
		Dim B() As Integer
		Dim C() As Integer
		Dim D() As Integer
		Dim E() As Integer

		' The highest index any branch reads is 26, used by the FuelIndex 13 test and by the last
		' open interval in each drag block. A table declared or resized with a smaller bound would
		' throw an index-out-of-range error only for inputs near the top of the chart. A shortened
		' table could therefore pass checks at low FuelIndex and still fail later.
		Dim PA2(26) As Integer
		Dim A1 As Integer
		Dim B1 As Integer
		' Under Option Strict Off every Double assigned here is converted to Integer with
		' round-half-to-even. The chart value is rounded once before the temperature correction
		' and again after it, so 37.5 becomes 38 but 2.5 becomes 2.
		Dim ABfuel As Integer
		' KVar holds a fraction from 0 towards 1, and its meaning depends on the branch. On an
		' exact drag line it is the position inside a 0.5 wide fuel segment. Between drag lines it
		' is the position between the two lines.
		Dim KVar As Double

		Dim n As Integer

		' In every table, index k holds the chart value at FuelIndex k × 0.5, so index 26 is
		' FuelIndex 13. Each branch below reads index k and k + 1 for a FuelIndex between k / 2
		' and (k + 1) / 2. Changing the point spacing or count would therefore mean changing every
		' branch in every drag block, not only the tables.
		ReDim A(26)
		' ReDim without Preserve gives a new array whose elements all start at 0. Each of the 27
		' elements of every table is then assigned explicitly below, so no result relies on that
		' default. Index 0 is written as 0 on purpose rather than left to it.
		ReDim B(26)
		ReDim C(26)
		ReDim D(26)
		ReDim E(26)

		'Line3
		PA1(0) = 0
		' PA1 is read alone for DragIndex 0 and as the lower line for 1 to 49. Its points rise by
		' exactly 75 per 0.5 step, so at drag 0 the result is 150 × FuelIndex. For example,
		' FuelIndex 4.2 gives 630 and FuelIndex 13 gives 1950.
		PA1(1) = 75
		' With an exact 75 per step, every segment on this line has the same slope. FuelIndex 0.1
		' gives KVar 0.2 and 75 × 0.2 = 15, and FuelIndex 1 reads PA1(2), 150, directly.
		PA1(2) = 150
		PA1(3) = 225
		PA1(4) = 300
		PA1(5) = 375
		PA1(6) = 450
		PA1(7) = 525
		PA1(8) = 600
		PA1(9) = 675
		PA1(10) = 750
		PA1(11) = 825
		PA1(12) = 900
		PA1(13) = 975
		' PA1(14) is read for FuelIndex 7 at drag 0 and gives 1050. The band 1 to 49 blends it
		' with PA2(14), 1150. At DragIndex 25 and FuelIndex 7 the exact-point formula therefore
		' gives 1050 + 100 × 0.5 = 1100.
		PA1(14) = 1050
		PA1(15) = 1125
		PA1(16) = 1200
		PA1(17) = 1275
		PA1(18) = 1350
		PA1(19) = 1425
		PA1(20) = 1500
		PA1(21) = 1575
		PA1(22) = 1650
		PA1(23) = 1725
		PA1(24) = 1800
		PA1(25) = 1875
		' Unlike every other table, PA1 has no repeated value at its end: PA1(25) and PA1(26)
		' differ by 75. On the drag 0 line the result keeps rising right up to FuelIndex 13. Every
		' other single-line block is flat over its last segment or more.
		PA1(26) = 1950

		'Line2
		PA2(0) = 0
		' PA2 is read alone for DragIndex 50. It is the upper line for 1 to 49 and the lower line
		' for 51 to 99. Its steps are uneven (80, 80, 90, 75 and so on), so values between its
		' points are not a fixed multiple of FuelIndex.
		PA2(1) = 80
		' PA2 sits close to PA1 at low FuelIndex and far from it near the top. The gap is 5 at
		' index 1 (80 against 75) and 255 at index 25 (2130 against 1875). A DragIndex from 1 to
		' 49 therefore moves the result by only a few units at small FuelIndex, and by almost 250
		' near FuelIndex 12.5. At index 26 the gap falls back to 180, because PA2 stops rising
		' there.
		PA2(2) = 160
		PA2(3) = 250
		PA2(4) = 325
		PA2(5) = 400
		PA2(6) = 500
		PA2(7) = 575
		PA2(8) = 650
		PA2(9) = 740
		PA2(10) = 825
		PA2(11) = 900
		' At FuelIndex 6 the drag 50 line reads 995, against 900 on the drag 0 line. That 95 unit
		' gap is what DragIndex 1 to 49 scales at this point. For example, DragIndex 30 gives 900
		' + 95 × 0.6 = 957.
		PA2(12) = 995
		PA2(13) = 1075
		PA2(14) = 1150
		PA2(15) = 1250
		PA2(16) = 1325
		PA2(17) = 1425
		PA2(18) = 1500
		PA2(19) = 1600
		PA2(20) = 1675
		PA2(21) = 1775
		PA2(22) = 1850
		PA2(23) = 1940
		PA2(24) = 2040
		' PA2(25), 2130, is the largest value on the drag 50 line and is first reached at
		' FuelIndex 12.5. The single-line block for DragIndex 50 therefore never produces more
		' than 2130 before the ISA_Dev correction.
		PA2(25) = 2130
		' This repeats PA2(25), so at DragIndex 50 every FuelIndex from 12.5 to 13 gives 2130.
		PA2(26) = 2130


		'Line4
		A(0) = 0
		' A is read alone for DragIndex 100. It is the upper line for 51 to 99 and the lower line
		' for 101 to 149.
		A(1) = 90
		A(2) = 180
		A(3) = 290
		A(4) = 375
		A(5) = 475
		A(6) = 550
		A(7) = 650
		A(8) = 750
		A(9) = 830
		A(10) = 925
		A(11) = 1025
		A(12) = 1125
		A(13) = 1200
		' The steps into A(13), A(14) and A(15) are 75, 125 and 75, so the drag 100 line bends
		' sharply between FuelIndex 6 and 7.5. Each half-point segment is blended on its own
		' straight line. These bends therefore show up directly in the result instead of being
		' smoothed.
		A(14) = 1325
		' From A(15) to A(25) every step is exactly 100. At DragIndex 100 the result between
		' FuelIndex 7.5 and 12.5 therefore equals 1400 + 200 × (FuelIndex - 7.5). FuelIndex 10
		' gives 1900, which is A(20), and FuelIndex 11.25 gives 2100 + 100 × 0.5 = 2150.
		A(15) = 1400
		A(16) = 1500
		A(17) = 1600
		A(18) = 1700
		A(19) = 1800
		A(20) = 1900
		A(21) = 2000
		A(22) = 2100
		A(23) = 2200
		A(24) = 2300
		A(25) = 2400
		' This repeats A(25), so at DragIndex 100 the value stays at 2400 from FuelIndex 12.5 to
		' 13.
		A(26) = 2400

		'Line5
		B(0) = 0
		' B is read alone for DragIndex 150. It is the upper line for 101 to 149 and the lower
		' line for 151 to 199.
		B(1) = 100
		B(2) = 200
		' B(0) to B(3) rise by exactly 100 each, so at DragIndex 150 any FuelIndex up to 1.5 gives
		' 200 × FuelIndex. For example, FuelIndex 1.2 falls in the segment from 1 to 1.5. It gives
		' KVar 0.4 and returns 200 + 100 × 0.4 = 240.
		B(3) = 300
		B(4) = 390
		B(5) = 490
		B(6) = 590
		B(7) = 675
		B(8) = 790
		B(9) = 875
		B(10) = 975
		B(11) = 1075
		B(12) = 1175
		B(13) = 1300
		B(14) = 1390
		B(15) = 1500
		' The step into B(16) is 150 and the step out of it only 75. Between FuelIndex 7.5 and 8.5
		' the DragIndex 150 result therefore rises twice as fast in the first half-point as in the
		' second. FuelIndex 7.75 gives 1575, and FuelIndex 8.25 gives 1687.5, which is stored as
		' 1688.
		B(16) = 1650
		B(17) = 1725
		B(18) = 1825
		B(19) = 1925
		B(20) = 2050
		B(21) = 2150
		B(22) = 2250
		B(23) = 2370
		B(24) = 2490
		B(25) = 2600
		' This repeats B(25), so at DragIndex 150 the value stays at 2600 from FuelIndex 12.5 to
		' 13.
		B(26) = 2600

		'Line6
		C(0) = 0
		' C is read alone for DragIndex 200. It is the upper line for 151 to 199 and the lower
		' line for the 100 wide band 201 to 299.
		C(1) = 120
		C(2) = 220
		C(3) = 325
		C(4) = 450
		' C(4) is 125 above C(3), but C(5) is only 80 above C(4). At DragIndex 200, FuelIndex 2.25
		' therefore returns 450 + 80 × 0.5 = 490, halfway along the flatter segment.
		C(5) = 530
		C(6) = 650
		C(7) = 750
		C(8) = 850
		C(9) = 975
		C(10) = 1090
		C(11) = 1200
		C(12) = 1325
		C(13) = 1425
		C(14) = 1550
		C(15) = 1650
		C(16) = 1750
		C(17) = 1875
		C(18) = 2000
		C(19) = 2125
		C(20) = 2250
		C(21) = 2350
		C(22) = 2450
		C(23) = 2590
		C(24) = 2700
		' At index 25 the seven lines read 1875, 2130, 2400, 2600, 2820, 3120 and 3175 from drag 0
		' to drag 400. At FuelIndex 12.5 each higher drag line therefore gives more fuel than the
		' one below it. In every blended band the drag fraction lies strictly between 0 and 1. The
		' exact-point blend therefore always lands strictly between its two lines.
		C(25) = 2820
		' This repeats C(25), so at DragIndex 200 the value stays at 2820 from FuelIndex 12.5 to
		' 13.
		C(26) = 2820

		'Line7
		D(0) = 0
		' D is read alone for DragIndex 300. It is the upper line for 201 to 299 and the lower
		' line for 301 to 399.
		D(1) = 130
		D(2) = 250
		D(3) = 375
		' D(4) is 500 and C(4) is 450, so at FuelIndex 2 the band 201 to 299 spans only 50 units
		' across 100 DragIndex steps. For example, DragIndex 260 gives 450 + 50 × 0.6 = 480.
		D(4) = 500
		D(5) = 610
		D(6) = 750
		D(7) = 850
		D(8) = 975
		D(9) = 1100
		D(10) = 1225
		D(11) = 1350
		D(12) = 1490
		D(13) = 1625
		D(14) = 1750
		' From D(15) to D(21) every step is 150. At DragIndex 300 the result between FuelIndex 7.5
		' and 10.5 is therefore 1900 + 300 × (FuelIndex - 7.5). FuelIndex 9 gives 2350, which is
		' D(18), and FuelIndex 9.25 gives 2350 + 150 × 0.5 = 2425.
		D(15) = 1900
		D(16) = 2050
		D(17) = 2200
		D(18) = 2350
		D(19) = 2500
		D(20) = 2650
		D(21) = 2800
		' The step into D(22) is 170 and the next one is 150, after which D stops rising. At
		' DragIndex 300, FuelIndex 11.25 gives 2970 + 150 × 0.5 = 3045. Any FuelIndex from 11.5 to
		' 13 gives 3120.
		D(22) = 2970
		D(23) = 3120
		' D(23) through D(26) are all 3120, so at DragIndex 300 the value stops rising at
		' FuelIndex 11.5.
		D(24) = 3120
		D(25) = 3120
		D(26) = 3120

		'Line8
		E(0) = 0
		' E is read alone for DragIndex 400 and is the highest line; no branch handles a DragIndex
		' above 400.
		E(1) = 150
		' At index 2 (FuelIndex 1), E is 290 against 250 on D. The band 301 to 399 therefore spans
		' 40 units there, and DragIndex 350 gives 250 + 40 × 0.5 = 270.
		E(2) = 290
		E(3) = 410
		E(4) = 550
		E(5) = 690
		E(6) = 825
		E(7) = 950
		E(8) = 1100
		' E(8) to E(11) step by exactly 150. At DragIndex 400 the result between FuelIndex 4 and
		' 5.5 is therefore 1100 + 300 × (FuelIndex - 4). FuelIndex 5 gives 1400, which is E(10),
		' and FuelIndex 5.25 gives 1400 + 150 × 0.5 = 1475.
		E(9) = 1250
		E(10) = 1400
		E(11) = 1550
		E(12) = 1725
		E(13) = 1900
		E(14) = 2050
		E(15) = 2225
		' At index 16 (FuelIndex 8) the lines read 1200, 1325, 1500, 1650, 1750, 2050 and 2400
		' from drag 0 to drag 400. The gaps between neighbouring lines are 125, 175, 150, 100, 300
		' and 350. Equal DragIndex steps therefore do not add equal fuel across the bands, even
		' where the bands have the same width.
		E(16) = 2400
		E(17) = 2600
		E(18) = 2775
		E(19) = 2975
		E(20) = 3175
		' E(20) onward all hold 3175, so at DragIndex 400 every FuelIndex from 10 to 13 gives
		' 3175. Between 300 and 400 the upper line is therefore flat there, while D keeps rising
		' up to FuelIndex 11.5.
		E(21) = 3175
		E(22) = 3175
		E(23) = 3175
		E(24) = 3175
		E(25) = 3175
		E(26) = 3175

		' DragIndex is matched against seven chart lines: exact values 0, 50, 100, 150, 200, 300
		' and 400 each read one table. The open ranges between them blend two neighbouring tables.
		' DragIndex is an Integer, so every value from 0 to 400 falls into exactly one branch. A
		' negative DragIndex or one above 400 matches no branch, so ABfuel stays at its default 0
		' and the function returns 0.
		If DragIndex = 0 Then
			' The 27 equality tests at multiples of 0.5 and the 26 open intervals between them
			' together cover every FuelIndex from 0 to 13. The ranges do not overlap, so the
			' branch order does not matter. Every multiple of 0.5 in this range is exactly
			' representable as a Double, so an input of exactly 4.5 reaches its equality branch. A
			' value such as 4.4999999 takes the interval branch instead and lands very close to
			' the same result. A FuelIndex below 0, above 13, or NaN matches nothing and leaves
			' ABfuel at 0.
			If FuelIndex = 0 Then
				' Every table holds 0 at index 0, so FuelIndex 0 returns 0 in every drag block.
				ABfuel = PA1(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				' The divisor 0.5 must match the table spacing. KVar is 0 at the left point of the
				' segment and approaches 1 at the right. Example: FuelIndex 0.2 gives 0.2 / 0.5 =
				' 0.4.
				KVar = (FuelIndex - 0) / 0.5
				' X(k) - (X(k) - X(k + 1)) × KVar equals X(k) + (X(k + 1) - X(k)) × KVar, a
				' straight line between neighbouring points. Example: FuelIndex 0.2 gives 0 + 75 ×
				' 0.4 = 30.
				ABfuel = PA1(0) - ((PA1(0) - PA1(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				' FuelIndex 0.5 reads PA1(1), 75, directly. The open interval below reaches this
				' value as its KVar nears 1, and the interval above starts from it at KVar 0. The
				' drag 0 result is therefore continuous across this and every other half-point.
				ABfuel = PA1(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				' For FuelIndex 0.7, KVar is (0.7 - 0.5) / 0.5, which is about 0.4 after
				' floating-point rounding. The result is 75 + 75 × 0.4 = 105 once it is converted
				' to Integer.
				ABfuel = PA1(1) - ((PA1(1) - PA1(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = PA1(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				ABfuel = PA1(2) - ((PA1(2) - PA1(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				' FuelIndex 1.5 reads PA1(3), 225. With ISA_Dev -20, the correction at the end
				' gives 225 + 2.25 × (-2.2) = 220.05, which is stored as 220.
				ABfuel = PA1(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = PA1(3) - ((PA1(3) - PA1(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = PA1(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = PA1(4) - ((PA1(4) - PA1(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = PA1(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				ABfuel = PA1(5) - ((PA1(5) - PA1(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = PA1(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = PA1(6) - ((PA1(6) - PA1(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = PA1(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = PA1(7) - ((PA1(7) - PA1(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = PA1(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = PA1(8) - ((PA1(8) - PA1(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = PA1(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				ABfuel = PA1(9) - ((PA1(9) - PA1(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = PA1(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = PA1(10) - ((PA1(10) - PA1(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = PA1(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = PA1(11) - ((PA1(11) - PA1(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = PA1(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = PA1(12) - ((PA1(12) - PA1(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = PA1(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				ABfuel = PA1(13) - ((PA1(13) - PA1(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = PA1(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = PA1(14) - ((PA1(14) - PA1(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = PA1(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				ABfuel = PA1(15) - ((PA1(15) - PA1(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = PA1(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				ABfuel = PA1(16) - ((PA1(16) - PA1(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = PA1(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = PA1(17) - ((PA1(17) - PA1(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = PA1(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = PA1(18) - ((PA1(18) - PA1(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = PA1(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = PA1(19) - ((PA1(19) - PA1(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				' FuelIndex 10 reads PA1(20), 1500. With ISA_Dev +4, the correction at the end of
				' the function turns this into 1500 + 15 × 2 = 1530.
				ABfuel = PA1(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				ABfuel = PA1(20) - ((PA1(20) - PA1(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = PA1(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				ABfuel = PA1(21) - ((PA1(21) - PA1(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = PA1(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				ABfuel = PA1(22) - ((PA1(22) - PA1(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = PA1(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				ABfuel = PA1(23) - ((PA1(23) - PA1(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = PA1(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = PA1(24) - ((PA1(24) - PA1(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = PA1(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				' FuelIndex 12.8 gives KVar of about 0.6, and 1875 + 75 × 0.6 = 1920.
				ABfuel = PA1(25) - ((PA1(25) - PA1(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				ABfuel = PA1(26)
			End If
		ElseIf (DragIndex > 0) And (DragIndex < 50) Then
			' The / operator always divides in floating point, so DragIndex 20 gives a drag
			' fraction of 0.4 rather than 0. Integer division with \ would truncate every value in
			' this band to 0 and return the PA1 values throughout. KVar here is the position
			' between the drag 0 and drag 50 lines and stays fixed for the whole FuelIndex chain
			' below.
			KVar = (DragIndex - 0) / 50
			' The FuelIndex tests use And, which always evaluates both comparisons. AndAlso would
			' return the same results, because the comparisons have no side effects. The chain is
			' a linear scan, so FuelIndex 13 fails 52 tests before its own equality test matches.
			If FuelIndex = 0 Then
				' Both neighbouring lines are 0 at index 0, so no drag blend is needed here, and
				' the lower line is read alone. The same holds at FuelIndex 0 in every other
				' blended band.
				ABfuel = PA1(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				' The arguments are: left fuel point of the segment, segment width, FuelIndex, the
				' lower and upper line values at the left point, the lower and upper line values
				' at the right point, and the drag fraction. Every Interpolate call in this
				' function keeps this order, and its result is converted to Integer on assignment.
				ABfuel = Interpolate(0, 0.5, FuelIndex, PA1(0), PA2(0), PA1(1), PA2(1), KVar)
			ElseIf FuelIndex = 0.5 Then
				' On an exact fuel point only the drag blend is needed. Example: DragIndex 20 and
				' FuelIndex 0.5 give 75 + (80 - 75) × 0.4 = 77. As DragIndex approaches 50 this
				' approaches PA2(1), the value the DragIndex 50 branch returns.
				ABfuel = PA1(1) + ((PA2(1) - PA1(1)) * KVar)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				ABfuel = Interpolate(0.5, 0.5, FuelIndex, PA1(1), PA2(1), PA1(2), PA2(2), KVar)
			ElseIf FuelIndex = 1 Then
				' DragIndex 20 with FuelIndex 1 gives 150 + (160 - 150) × 0.4 = 154. DragIndex 1
				' gives KVar 0.02 and 150.2, which is stored as 150. At this FuelIndex the
				' smallest DragIndex values therefore return the same result as drag 0.
				ABfuel = PA1(2) + ((PA2(2) - PA1(2)) * KVar)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				ABfuel = Interpolate(1, 0.5, FuelIndex, PA1(2), PA2(2), PA1(3), PA2(3), KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = PA1(3) + ((PA2(3) - PA1(3)) * KVar)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				ABfuel = Interpolate(1.5, 0.5, FuelIndex, PA1(3), PA2(3), PA1(4), PA2(4), KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = PA1(4) + ((PA2(4) - PA1(4)) * KVar)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				ABfuel = Interpolate(2, 0.5, FuelIndex, PA1(4), PA2(4), PA1(5), PA2(5), KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = PA1(5) + ((PA2(5) - PA1(5)) * KVar)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				ABfuel = Interpolate(2.5, 0.5, FuelIndex, PA1(5), PA2(5), PA1(6), PA2(6), KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = PA1(6) + ((PA2(6) - PA1(6)) * KVar)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				ABfuel = Interpolate(3, 0.5, FuelIndex, PA1(6), PA2(6), PA1(7), PA2(7), KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = PA1(7) + ((PA2(7) - PA1(7)) * KVar)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				ABfuel = Interpolate(3.5, 0.5, FuelIndex, PA1(7), PA2(7), PA1(8), PA2(8), KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = PA1(8) + ((PA2(8) - PA1(8)) * KVar)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				' For FuelIndex 4.2 this call passes 4, 0.5 and 4.2, then PA1(8) = 600, PA2(8) =
				' 650, PA1(9) = 675 and PA2(9) = 740, then the drag fraction. The left point 4 is
				' the FuelIndex that belongs to index 8, that is 8 × 0.5.
				ABfuel = Interpolate(4, 0.5, FuelIndex, PA1(8), PA2(8), PA1(9), PA2(9), KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = PA1(9) + ((PA2(9) - PA1(9)) * KVar)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				ABfuel = Interpolate(4.5, 0.5, FuelIndex, PA1(9), PA2(9), PA1(10), PA2(10), KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = PA1(10) + ((PA2(10) - PA1(10)) * KVar)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				ABfuel = Interpolate(5, 0.5, FuelIndex, PA1(10), PA2(10), PA1(11), PA2(11), KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = PA1(11) + ((PA2(11) - PA1(11)) * KVar)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				ABfuel = Interpolate(5.5, 0.5, FuelIndex, PA1(11), PA2(11), PA1(12), PA2(12), KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = PA1(12) + ((PA2(12) - PA1(12)) * KVar)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				ABfuel = Interpolate(6, 0.5, FuelIndex, PA1(12), PA2(12), PA1(13), PA2(13), KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = PA1(13) + ((PA2(13) - PA1(13)) * KVar)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				ABfuel = Interpolate(6.5, 0.5, FuelIndex, PA1(13), PA2(13), PA1(14), PA2(14), KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = PA1(14) + ((PA2(14) - PA1(14)) * KVar)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				ABfuel = Interpolate(7, 0.5, FuelIndex, PA1(14), PA2(14), PA1(15), PA2(15), KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = PA1(15) + ((PA2(15) - PA1(15)) * KVar)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				ABfuel = Interpolate(7.5, 0.5, FuelIndex, PA1(15), PA2(15), PA1(16), PA2(16), KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = PA1(16) + ((PA2(16) - PA1(16)) * KVar)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				ABfuel = Interpolate(8, 0.5, FuelIndex, PA1(16), PA2(16), PA1(17), PA2(17), KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = PA1(17) + ((PA2(17) - PA1(17)) * KVar)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				ABfuel = Interpolate(8.5, 0.5, FuelIndex, PA1(17), PA2(17), PA1(18), PA2(18), KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = PA1(18) + ((PA2(18) - PA1(18)) * KVar)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				ABfuel = Interpolate(9, 0.5, FuelIndex, PA1(18), PA2(18), PA1(19), PA2(19), KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = PA1(19) + ((PA2(19) - PA1(19)) * KVar)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				ABfuel = Interpolate(9.5, 0.5, FuelIndex, PA1(19), PA2(19), PA1(20), PA2(20), KVar)
			ElseIf FuelIndex = 10 Then
				' DragIndex 20 with FuelIndex 10 gives 1500 + (1675 - 1500) × 0.4 = 1570. This
				' lies between the 1500 of drag 0 and the 1675 of drag 50.
				ABfuel = PA1(20) + ((PA2(20) - PA1(20)) * KVar)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				ABfuel = Interpolate(10, 0.5, FuelIndex, PA1(20), PA2(20), PA1(21), PA2(21), KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = PA1(21) + ((PA2(21) - PA1(21)) * KVar)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				ABfuel = Interpolate(10.5, 0.5, FuelIndex, PA1(21), PA2(21), PA1(22), PA2(22), KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = PA1(22) + ((PA2(22) - PA1(22)) * KVar)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				ABfuel = Interpolate(11, 0.5, FuelIndex, PA1(22), PA2(22), PA1(23), PA2(23), KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = PA1(23) + ((PA2(23) - PA1(23)) * KVar)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				ABfuel = Interpolate(11.5, 0.5, FuelIndex, PA1(23), PA2(23), PA1(24), PA2(24), KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = PA1(24) + ((PA2(24) - PA1(24)) * KVar)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				ABfuel = Interpolate(12, 0.5, FuelIndex, PA1(24), PA2(24), PA1(25), PA2(25), KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = PA1(25) + ((PA2(25) - PA1(25)) * KVar)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				ABfuel = Interpolate(12.5, 0.5, FuelIndex, PA1(25), PA2(25), PA1(26), PA2(26), KVar)
			ElseIf FuelIndex = 13 Then
				' PA2(26) repeats PA2(25), while PA1(26) is 75 above PA1(25). The gap here (180)
				' is therefore smaller than the one at FuelIndex 12.5 (255). DragIndex 40 gives
				' 1950 + 180 × 0.8 = 2094 at FuelIndex 13, against 1875 + 255 × 0.8 = 2079 at
				' FuelIndex 12.5.
				ABfuel = PA1(26) + ((PA2(26) - PA1(26)) * KVar)
			End If
		ElseIf DragIndex = 50 Then
			' This block repeats the drag 0 pattern on PA2 alone, with no drag blend.
			If FuelIndex = 0 Then
				ABfuel = PA2(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				KVar = (FuelIndex - 0) / 0.5
				' Example: FuelIndex 1.2 gives KVar 0.4, and 160 + (250 - 160) × 0.4 = 196.
				ABfuel = PA2(0) - ((PA2(0) - PA2(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				ABfuel = PA2(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				' FuelIndex 0.75 gives KVar 0.5 and 80 + (160 - 80) × 0.5 = 120.
				ABfuel = PA2(1) - ((PA2(1) - PA2(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = PA2(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				ABfuel = PA2(2) - ((PA2(2) - PA2(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = PA2(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = PA2(3) - ((PA2(3) - PA2(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = PA2(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = PA2(4) - ((PA2(4) - PA2(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = PA2(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				ABfuel = PA2(5) - ((PA2(5) - PA2(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = PA2(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = PA2(6) - ((PA2(6) - PA2(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = PA2(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = PA2(7) - ((PA2(7) - PA2(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = PA2(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = PA2(8) - ((PA2(8) - PA2(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = PA2(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				ABfuel = PA2(9) - ((PA2(9) - PA2(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				' FuelIndex 5 reads PA2(10), 825, which is 75 above the drag 0 value of 750 at the
				' same FuelIndex.
				ABfuel = PA2(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = PA2(10) - ((PA2(10) - PA2(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = PA2(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = PA2(11) - ((PA2(11) - PA2(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = PA2(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = PA2(12) - ((PA2(12) - PA2(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				' FuelIndex 6.5 reads PA2(13), 1075. With ISA_Dev +3, the end correction gives
				' 1075 + 10.75 × 1.5 = 1091.125, which is stored as 1091.
				ABfuel = PA2(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				ABfuel = PA2(13) - ((PA2(13) - PA2(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = PA2(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = PA2(14) - ((PA2(14) - PA2(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = PA2(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				ABfuel = PA2(15) - ((PA2(15) - PA2(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = PA2(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				ABfuel = PA2(16) - ((PA2(16) - PA2(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = PA2(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = PA2(17) - ((PA2(17) - PA2(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = PA2(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = PA2(18) - ((PA2(18) - PA2(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = PA2(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = PA2(19) - ((PA2(19) - PA2(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = PA2(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				ABfuel = PA2(20) - ((PA2(20) - PA2(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = PA2(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				ABfuel = PA2(21) - ((PA2(21) - PA2(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = PA2(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				' FuelIndex 11.25 gives KVar 0.5 and 1850 + (1940 - 1850) × 0.5 = 1895.
				ABfuel = PA2(22) - ((PA2(22) - PA2(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = PA2(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				ABfuel = PA2(23) - ((PA2(23) - PA2(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = PA2(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = PA2(24) - ((PA2(24) - PA2(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = PA2(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				' PA2(25) and PA2(26) are both 2130, so the bracketed difference is 0 and KVar has
				' no effect. Every FuelIndex in this interval returns 2130.
				ABfuel = PA2(25) - ((PA2(25) - PA2(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				ABfuel = PA2(26)
			End If
		ElseIf (DragIndex > 50) And (DragIndex < 100) Then
			' Example: DragIndex 80 gives (80 - 50) / 50 = 0.6.
			KVar = (DragIndex - 50) / 50
			' This chain has the same 53 tests as every other drag block; only the tables change.
			' PA2 is the lower line and A the upper one, matching the drag 50 and drag 100 blocks
			' on either side of this band.
			If FuelIndex = 0 Then
				ABfuel = PA2(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				ABfuel = Interpolate(0, 0.5, FuelIndex, PA2(0), A(0), PA2(1), A(1), KVar)
			ElseIf FuelIndex = 0.5 Then
				' DragIndex 80 with FuelIndex 0.5 gives 80 + (90 - 80) × 0.6 = 86.
				ABfuel = PA2(1) + ((A(1) - PA2(1)) * KVar)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				ABfuel = Interpolate(0.5, 0.5, FuelIndex, PA2(1), A(1), PA2(2), A(2), KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = PA2(2) + ((A(2) - PA2(2)) * KVar)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				ABfuel = Interpolate(1, 0.5, FuelIndex, PA2(2), A(2), PA2(3), A(3), KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = PA2(3) + ((A(3) - PA2(3)) * KVar)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				ABfuel = Interpolate(1.5, 0.5, FuelIndex, PA2(3), A(3), PA2(4), A(4), KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = PA2(4) + ((A(4) - PA2(4)) * KVar)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				ABfuel = Interpolate(2, 0.5, FuelIndex, PA2(4), A(4), PA2(5), A(5), KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = PA2(5) + ((A(5) - PA2(5)) * KVar)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				ABfuel = Interpolate(2.5, 0.5, FuelIndex, PA2(5), A(5), PA2(6), A(6), KVar)
			ElseIf FuelIndex = 3 Then
				' Example: DragIndex 80 and FuelIndex 3 give 500 + (550 - 500) × 0.6 = 530.
				ABfuel = PA2(6) + ((A(6) - PA2(6)) * KVar)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				ABfuel = Interpolate(3, 0.5, FuelIndex, PA2(6), A(6), PA2(7), A(7), KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = PA2(7) + ((A(7) - PA2(7)) * KVar)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				ABfuel = Interpolate(3.5, 0.5, FuelIndex, PA2(7), A(7), PA2(8), A(8), KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = PA2(8) + ((A(8) - PA2(8)) * KVar)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				ABfuel = Interpolate(4, 0.5, FuelIndex, PA2(8), A(8), PA2(9), A(9), KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = PA2(9) + ((A(9) - PA2(9)) * KVar)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				ABfuel = Interpolate(4.5, 0.5, FuelIndex, PA2(9), A(9), PA2(10), A(10), KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = PA2(10) + ((A(10) - PA2(10)) * KVar)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				ABfuel = Interpolate(5, 0.5, FuelIndex, PA2(10), A(10), PA2(11), A(11), KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = PA2(11) + ((A(11) - PA2(11)) * KVar)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				ABfuel = Interpolate(5.5, 0.5, FuelIndex, PA2(11), A(11), PA2(12), A(12), KVar)
			ElseIf FuelIndex = 6 Then
				' DragIndex 60 with FuelIndex 6 gives KVar 0.2 and 995 + (1125 - 995) × 0.2 =
				' 1021.
				ABfuel = PA2(12) + ((A(12) - PA2(12)) * KVar)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				ABfuel = Interpolate(6, 0.5, FuelIndex, PA2(12), A(12), PA2(13), A(13), KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = PA2(13) + ((A(13) - PA2(13)) * KVar)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				ABfuel = Interpolate(6.5, 0.5, FuelIndex, PA2(13), A(13), PA2(14), A(14), KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = PA2(14) + ((A(14) - PA2(14)) * KVar)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				ABfuel = Interpolate(7, 0.5, FuelIndex, PA2(14), A(14), PA2(15), A(15), KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = PA2(15) + ((A(15) - PA2(15)) * KVar)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				ABfuel = Interpolate(7.5, 0.5, FuelIndex, PA2(15), A(15), PA2(16), A(16), KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = PA2(16) + ((A(16) - PA2(16)) * KVar)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				ABfuel = Interpolate(8, 0.5, FuelIndex, PA2(16), A(16), PA2(17), A(17), KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = PA2(17) + ((A(17) - PA2(17)) * KVar)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				ABfuel = Interpolate(8.5, 0.5, FuelIndex, PA2(17), A(17), PA2(18), A(18), KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = PA2(18) + ((A(18) - PA2(18)) * KVar)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				ABfuel = Interpolate(9, 0.5, FuelIndex, PA2(18), A(18), PA2(19), A(19), KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = PA2(19) + ((A(19) - PA2(19)) * KVar)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				ABfuel = Interpolate(9.5, 0.5, FuelIndex, PA2(19), A(19), PA2(20), A(20), KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = PA2(20) + ((A(20) - PA2(20)) * KVar)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				ABfuel = Interpolate(10, 0.5, FuelIndex, PA2(20), A(20), PA2(21), A(21), KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = PA2(21) + ((A(21) - PA2(21)) * KVar)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				ABfuel = Interpolate(10.5, 0.5, FuelIndex, PA2(21), A(21), PA2(22), A(22), KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = PA2(22) + ((A(22) - PA2(22)) * KVar)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				ABfuel = Interpolate(11, 0.5, FuelIndex, PA2(22), A(22), PA2(23), A(23), KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = PA2(23) + ((A(23) - PA2(23)) * KVar)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				ABfuel = Interpolate(11.5, 0.5, FuelIndex, PA2(23), A(23), PA2(24), A(24), KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = PA2(24) + ((A(24) - PA2(24)) * KVar)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				ABfuel = Interpolate(12, 0.5, FuelIndex, PA2(24), A(24), PA2(25), A(25), KVar)
			ElseIf FuelIndex = 12.5 Then
				' DragIndex 75 with FuelIndex 12.5 gives KVar 0.5 and 2130 + (2400 - 2130) × 0.5 =
				' 2265.
				ABfuel = PA2(25) + ((A(25) - PA2(25)) * KVar)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				ABfuel = Interpolate(12.5, 0.5, FuelIndex, PA2(25), A(25), PA2(26), A(26), KVar)
			ElseIf FuelIndex = 13 Then
				' DragIndex 99 gives KVar 0.98, so FuelIndex 13 returns 2130 + 270 × 0.98 =
				' 2394.6, which is stored as 2395. That is just below the 2400 that DragIndex 100
				' reads from A(26).
				ABfuel = PA2(26) + ((A(26) - PA2(26)) * KVar)
			End If
		ElseIf DragIndex = 100 Then
			' This block uses the drag 100 line, table A, alone.
			If FuelIndex = 0 Then
				ABfuel = A(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				KVar = (FuelIndex - 0) / 0.5
				' FuelIndex 0.3 gives KVar 0.6 and 0 + 90 × 0.6 = 54.
				ABfuel = A(0) - ((A(0) - A(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				ABfuel = A(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				ABfuel = A(1) - ((A(1) - A(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = A(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				' FuelIndex 1.25 gives KVar 0.5 and 180 + (290 - 180) × 0.5 = 235.
				ABfuel = A(2) - ((A(2) - A(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = A(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = A(3) - ((A(3) - A(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = A(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = A(4) - ((A(4) - A(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = A(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				ABfuel = A(5) - ((A(5) - A(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = A(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = A(6) - ((A(6) - A(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = A(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = A(7) - ((A(7) - A(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = A(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = A(8) - ((A(8) - A(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = A(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				ABfuel = A(9) - ((A(9) - A(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = A(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = A(10) - ((A(10) - A(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = A(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = A(11) - ((A(11) - A(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = A(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = A(12) - ((A(12) - A(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = A(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				' Example: FuelIndex 6.8 gives KVar (6.8 - 6.5) / 0.5 = 0.6, and 1200 + 125 × 0.6
				' = 1275.
				ABfuel = A(13) - ((A(13) - A(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = A(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = A(14) - ((A(14) - A(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = A(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				ABfuel = A(15) - ((A(15) - A(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = A(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				ABfuel = A(16) - ((A(16) - A(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = A(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = A(17) - ((A(17) - A(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = A(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = A(18) - ((A(18) - A(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = A(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = A(19) - ((A(19) - A(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = A(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				ABfuel = A(20) - ((A(20) - A(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = A(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				ABfuel = A(21) - ((A(21) - A(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = A(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				ABfuel = A(22) - ((A(22) - A(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = A(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				ABfuel = A(23) - ((A(23) - A(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = A(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = A(24) - ((A(24) - A(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = A(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				' A(25) equals A(26), so the difference is 0. Every FuelIndex in this interval
				' returns 2400, the same value as FuelIndex 12.5 and 13.
				ABfuel = A(25) - ((A(25) - A(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				ABfuel = A(26)
			End If
		ElseIf (DragIndex > 100) And (DragIndex < 150) Then
			' Example: DragIndex 130 gives (130 - 100) / 50 = 0.6.
			KVar = (DragIndex - 100) / 50
			If FuelIndex = 0 Then
				ABfuel = A(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				ABfuel = Interpolate(0, 0.5, FuelIndex, A(0), B(0), A(1), B(1), KVar)
			ElseIf FuelIndex = 0.5 Then
				' Example: DragIndex 130 and FuelIndex 0.5 give 90 + (100 - 90) × 0.6 = 96.
				ABfuel = A(1) + ((B(1) - A(1)) * KVar)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				ABfuel = Interpolate(0.5, 0.5, FuelIndex, A(1), B(1), A(2), B(2), KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = A(2) + ((B(2) - A(2)) * KVar)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				ABfuel = Interpolate(1, 0.5, FuelIndex, A(2), B(2), A(3), B(3), KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = A(3) + ((B(3) - A(3)) * KVar)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				ABfuel = Interpolate(1.5, 0.5, FuelIndex, A(3), B(3), A(4), B(4), KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = A(4) + ((B(4) - A(4)) * KVar)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				ABfuel = Interpolate(2, 0.5, FuelIndex, A(4), B(4), A(5), B(5), KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = A(5) + ((B(5) - A(5)) * KVar)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				ABfuel = Interpolate(2.5, 0.5, FuelIndex, A(5), B(5), A(6), B(6), KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = A(6) + ((B(6) - A(6)) * KVar)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				ABfuel = Interpolate(3, 0.5, FuelIndex, A(6), B(6), A(7), B(7), KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = A(7) + ((B(7) - A(7)) * KVar)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				ABfuel = Interpolate(3.5, 0.5, FuelIndex, A(7), B(7), A(8), B(8), KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = A(8) + ((B(8) - A(8)) * KVar)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				ABfuel = Interpolate(4, 0.5, FuelIndex, A(8), B(8), A(9), B(9), KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = A(9) + ((B(9) - A(9)) * KVar)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				ABfuel = Interpolate(4.5, 0.5, FuelIndex, A(9), B(9), A(10), B(10), KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = A(10) + ((B(10) - A(10)) * KVar)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				ABfuel = Interpolate(5, 0.5, FuelIndex, A(10), B(10), A(11), B(11), KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = A(11) + ((B(11) - A(11)) * KVar)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				ABfuel = Interpolate(5.5, 0.5, FuelIndex, A(11), B(11), A(12), B(12), KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = A(12) + ((B(12) - A(12)) * KVar)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				' For FuelIndex 6.3 this call passes 6, 0.5 and 6.3, then A(12) = 1125, B(12) =
				' 1175, A(13) = 1200 and B(13) = 1300, then the drag fraction. Across this segment
				' the upper line rises by 125 and the lower line by only 75.
				ABfuel = Interpolate(6, 0.5, FuelIndex, A(12), B(12), A(13), B(13), KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = A(13) + ((B(13) - A(13)) * KVar)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				ABfuel = Interpolate(6.5, 0.5, FuelIndex, A(13), B(13), A(14), B(14), KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = A(14) + ((B(14) - A(14)) * KVar)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				ABfuel = Interpolate(7, 0.5, FuelIndex, A(14), B(14), A(15), B(15), KVar)
			ElseIf FuelIndex = 7.5 Then
				' DragIndex 101 gives KVar 0.02. FuelIndex 7.5 therefore returns 1400 + 100 × 0.02
				' = 1402, two units above the 1400 that DragIndex 100 reads from A(15).
				ABfuel = A(15) + ((B(15) - A(15)) * KVar)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				ABfuel = Interpolate(7.5, 0.5, FuelIndex, A(15), B(15), A(16), B(16), KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = A(16) + ((B(16) - A(16)) * KVar)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				ABfuel = Interpolate(8, 0.5, FuelIndex, A(16), B(16), A(17), B(17), KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = A(17) + ((B(17) - A(17)) * KVar)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				ABfuel = Interpolate(8.5, 0.5, FuelIndex, A(17), B(17), A(18), B(18), KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = A(18) + ((B(18) - A(18)) * KVar)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				ABfuel = Interpolate(9, 0.5, FuelIndex, A(18), B(18), A(19), B(19), KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = A(19) + ((B(19) - A(19)) * KVar)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				ABfuel = Interpolate(9.5, 0.5, FuelIndex, A(19), B(19), A(20), B(20), KVar)
			ElseIf FuelIndex = 10 Then
				' DragIndex 120 with FuelIndex 10 gives KVar 0.4 and 1900 + (2050 - 1900) × 0.4 =
				' 1960.
				ABfuel = A(20) + ((B(20) - A(20)) * KVar)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				ABfuel = Interpolate(10, 0.5, FuelIndex, A(20), B(20), A(21), B(21), KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = A(21) + ((B(21) - A(21)) * KVar)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				ABfuel = Interpolate(10.5, 0.5, FuelIndex, A(21), B(21), A(22), B(22), KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = A(22) + ((B(22) - A(22)) * KVar)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				ABfuel = Interpolate(11, 0.5, FuelIndex, A(22), B(22), A(23), B(23), KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = A(23) + ((B(23) - A(23)) * KVar)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				ABfuel = Interpolate(11.5, 0.5, FuelIndex, A(23), B(23), A(24), B(24), KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = A(24) + ((B(24) - A(24)) * KVar)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				ABfuel = Interpolate(12, 0.5, FuelIndex, A(24), B(24), A(25), B(25), KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = A(25) + ((B(25) - A(25)) * KVar)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				ABfuel = Interpolate(12.5, 0.5, FuelIndex, A(25), B(25), A(26), B(26), KVar)
			ElseIf FuelIndex = 13 Then
				' DragIndex 130 with FuelIndex 13 gives 2400 + (2600 - 2400) × 0.6 = 2520.
				ABfuel = A(26) + ((B(26) - A(26)) * KVar)
			End If
		ElseIf DragIndex = 150 Then
			' This block uses the drag 150 line, table B, alone.
			If FuelIndex = 0 Then
				ABfuel = B(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				KVar = (FuelIndex - 0) / 0.5
				' FuelIndex 0.25 gives KVar 0.5 and 0 + 100 × 0.5 = 50. This matches 200 ×
				' FuelIndex on the even first steps of B.
				ABfuel = B(0) - ((B(0) - B(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				ABfuel = B(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				ABfuel = B(1) - ((B(1) - B(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = B(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				ABfuel = B(2) - ((B(2) - B(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = B(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = B(3) - ((B(3) - B(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = B(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = B(4) - ((B(4) - B(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = B(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				ABfuel = B(5) - ((B(5) - B(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = B(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = B(6) - ((B(6) - B(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = B(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = B(7) - ((B(7) - B(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = B(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = B(8) - ((B(8) - B(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = B(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				ABfuel = B(9) - ((B(9) - B(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = B(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = B(10) - ((B(10) - B(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = B(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = B(11) - ((B(11) - B(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = B(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = B(12) - ((B(12) - B(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = B(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				ABfuel = B(13) - ((B(13) - B(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = B(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = B(14) - ((B(14) - B(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = B(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				' Example: FuelIndex 7.9 gives KVar 0.8, and 1500 + 150 × 0.8 = 1620.
				ABfuel = B(15) - ((B(15) - B(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = B(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				' FuelIndex 8.2 gives KVar of about 0.4 and 1650 + 75 × 0.4 = 1680 after
				' conversion to Integer.
				ABfuel = B(16) - ((B(16) - B(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = B(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = B(17) - ((B(17) - B(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = B(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = B(18) - ((B(18) - B(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = B(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = B(19) - ((B(19) - B(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = B(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				ABfuel = B(20) - ((B(20) - B(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = B(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				ABfuel = B(21) - ((B(21) - B(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = B(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				ABfuel = B(22) - ((B(22) - B(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = B(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				ABfuel = B(23) - ((B(23) - B(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = B(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = B(24) - ((B(24) - B(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = B(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				ABfuel = B(25) - ((B(25) - B(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				ABfuel = B(26)
			End If
		ElseIf (DragIndex > 150) And (DragIndex < 200) Then
			' Example: DragIndex 175 gives (175 - 150) / 50 = 0.5.
			KVar = (DragIndex - 150) / 50
			' The band limits are strict, so DragIndex 150 and 200 go to their single-line blocks.
			' Here the drag fraction runs from 0.02 at DragIndex 151 to 0.98 at DragIndex 199.
			If FuelIndex = 0 Then
				ABfuel = B(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				ABfuel = Interpolate(0, 0.5, FuelIndex, B(0), C(0), B(1), C(1), KVar)
			ElseIf FuelIndex = 0.5 Then
				' DragIndex 175 with FuelIndex 0.5 gives 100 + (120 - 100) × 0.5 = 110.
				ABfuel = B(1) + ((C(1) - B(1)) * KVar)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				ABfuel = Interpolate(0.5, 0.5, FuelIndex, B(1), C(1), B(2), C(2), KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = B(2) + ((C(2) - B(2)) * KVar)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				ABfuel = Interpolate(1, 0.5, FuelIndex, B(2), C(2), B(3), C(3), KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = B(3) + ((C(3) - B(3)) * KVar)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				ABfuel = Interpolate(1.5, 0.5, FuelIndex, B(3), C(3), B(4), C(4), KVar)
			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 175 and FuelIndex 2 give 390 + (450 - 390) × 0.5 = 420.
				ABfuel = B(4) + ((C(4) - B(4)) * KVar)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				ABfuel = Interpolate(2, 0.5, FuelIndex, B(4), C(4), B(5), C(5), KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = B(5) + ((C(5) - B(5)) * KVar)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				ABfuel = Interpolate(2.5, 0.5, FuelIndex, B(5), C(5), B(6), C(6), KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = B(6) + ((C(6) - B(6)) * KVar)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				ABfuel = Interpolate(3, 0.5, FuelIndex, B(6), C(6), B(7), C(7), KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = B(7) + ((C(7) - B(7)) * KVar)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				ABfuel = Interpolate(3.5, 0.5, FuelIndex, B(7), C(7), B(8), C(8), KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = B(8) + ((C(8) - B(8)) * KVar)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				ABfuel = Interpolate(4, 0.5, FuelIndex, B(8), C(8), B(9), C(9), KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = B(9) + ((C(9) - B(9)) * KVar)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				ABfuel = Interpolate(4.5, 0.5, FuelIndex, B(9), C(9), B(10), C(10), KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = B(10) + ((C(10) - B(10)) * KVar)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				ABfuel = Interpolate(5, 0.5, FuelIndex, B(10), C(10), B(11), C(11), KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = B(11) + ((C(11) - B(11)) * KVar)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				ABfuel = Interpolate(5.5, 0.5, FuelIndex, B(11), C(11), B(12), C(12), KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = B(12) + ((C(12) - B(12)) * KVar)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				ABfuel = Interpolate(6, 0.5, FuelIndex, B(12), C(12), B(13), C(13), KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = B(13) + ((C(13) - B(13)) * KVar)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				ABfuel = Interpolate(6.5, 0.5, FuelIndex, B(13), C(13), B(14), C(14), KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = B(14) + ((C(14) - B(14)) * KVar)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				' For FuelIndex 7.2 this call passes 7, 0.5 and 7.2, then B(14) = 1390, C(14) =
				' 1550, B(15) = 1500 and C(15) = 1650, then the drag fraction.
				ABfuel = Interpolate(7, 0.5, FuelIndex, B(14), C(14), B(15), C(15), KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = B(15) + ((C(15) - B(15)) * KVar)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				ABfuel = Interpolate(7.5, 0.5, FuelIndex, B(15), C(15), B(16), C(16), KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = B(16) + ((C(16) - B(16)) * KVar)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				ABfuel = Interpolate(8, 0.5, FuelIndex, B(16), C(16), B(17), C(17), KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = B(17) + ((C(17) - B(17)) * KVar)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				ABfuel = Interpolate(8.5, 0.5, FuelIndex, B(17), C(17), B(18), C(18), KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = B(18) + ((C(18) - B(18)) * KVar)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				ABfuel = Interpolate(9, 0.5, FuelIndex, B(18), C(18), B(19), C(19), KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = B(19) + ((C(19) - B(19)) * KVar)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				ABfuel = Interpolate(9.5, 0.5, FuelIndex, B(19), C(19), B(20), C(20), KVar)
			ElseIf FuelIndex = 10 Then
				' DragIndex 160 with FuelIndex 10 gives KVar 0.2 and 2050 + (2250 - 2050) × 0.2 =
				' 2090.
				ABfuel = B(20) + ((C(20) - B(20)) * KVar)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				ABfuel = Interpolate(10, 0.5, FuelIndex, B(20), C(20), B(21), C(21), KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = B(21) + ((C(21) - B(21)) * KVar)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				ABfuel = Interpolate(10.5, 0.5, FuelIndex, B(21), C(21), B(22), C(22), KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = B(22) + ((C(22) - B(22)) * KVar)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				ABfuel = Interpolate(11, 0.5, FuelIndex, B(22), C(22), B(23), C(23), KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = B(23) + ((C(23) - B(23)) * KVar)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				ABfuel = Interpolate(11.5, 0.5, FuelIndex, B(23), C(23), B(24), C(24), KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = B(24) + ((C(24) - B(24)) * KVar)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				ABfuel = Interpolate(12, 0.5, FuelIndex, B(24), C(24), B(25), C(25), KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = B(25) + ((C(25) - B(25)) * KVar)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				ABfuel = Interpolate(12.5, 0.5, FuelIndex, B(25), C(25), B(26), C(26), KVar)
			ElseIf FuelIndex = 13 Then
				' DragIndex 175 gives 2600 + (2820 - 2600) × 0.5 = 2710 at FuelIndex 13. DragIndex
				' 199 gives 2600 + 220 × 0.98 = 2815.6, which is stored as 2816. That is four
				' below the 2820 that DragIndex 200 reads.
				ABfuel = B(26) + ((C(26) - B(26)) * KVar)
			End If
		ElseIf DragIndex = 200 Then
			' This block uses the drag 200 line, table C, alone.
			If FuelIndex = 0 Then
				ABfuel = C(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				KVar = (FuelIndex - 0) / 0.5
				' FuelIndex 0.1 gives KVar of about 0.2 and 120 × 0.2 = 24.
				ABfuel = C(0) - ((C(0) - C(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				ABfuel = C(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				ABfuel = C(1) - ((C(1) - C(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = C(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				ABfuel = C(2) - ((C(2) - C(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = C(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = C(3) - ((C(3) - C(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = C(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = C(4) - ((C(4) - C(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = C(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				' FuelIndex 2.6 gives KVar of about 0.2 and 530 + (650 - 530) × 0.2 = 554.
				ABfuel = C(5) - ((C(5) - C(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = C(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = C(6) - ((C(6) - C(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = C(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = C(7) - ((C(7) - C(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = C(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = C(8) - ((C(8) - C(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = C(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				ABfuel = C(9) - ((C(9) - C(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = C(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = C(10) - ((C(10) - C(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = C(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = C(11) - ((C(11) - C(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = C(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = C(12) - ((C(12) - C(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = C(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				ABfuel = C(13) - ((C(13) - C(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = C(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = C(14) - ((C(14) - C(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = C(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				ABfuel = C(15) - ((C(15) - C(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = C(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				ABfuel = C(16) - ((C(16) - C(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = C(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = C(17) - ((C(17) - C(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = C(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = C(18) - ((C(18) - C(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = C(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = C(19) - ((C(19) - C(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = C(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				ABfuel = C(20) - ((C(20) - C(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = C(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				ABfuel = C(21) - ((C(21) - C(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = C(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				ABfuel = C(22) - ((C(22) - C(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = C(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				ABfuel = C(23) - ((C(23) - C(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = C(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = C(24) - ((C(24) - C(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = C(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				ABfuel = C(25) - ((C(25) - C(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				ABfuel = C(26)
			End If
		ElseIf (DragIndex > 200) And (DragIndex < 300) Then
			' From drag 200 upwards the chart lines are 100 apart instead of 50, so the divisor is
			' 100. DragIndex 250 therefore gets a fraction of 0.5, the same as DragIndex 175 in
			' the band before. Moving a line means changing the band limits in the ElseIf and this
			' divisor together.
			KVar = (DragIndex - 200) / 100
			' The drag fraction grows by 0.01 per DragIndex here, against 0.02 in the 50 wide
			' bands. For the same gap between lines, one DragIndex step therefore moves the result
			' half as far.
			If FuelIndex = 0 Then
				ABfuel = C(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				ABfuel = Interpolate(0, 0.5, FuelIndex, C(0), D(0), C(1), D(1), KVar)
			ElseIf FuelIndex = 0.5 Then
				' DragIndex 250 with FuelIndex 0.5 gives 120 + (130 - 120) × 0.5 = 125. The lines
				' are only 10 apart here, so the whole 100 wide band changes the result by less
				' than 10.
				ABfuel = C(1) + ((D(1) - C(1)) * KVar)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				ABfuel = Interpolate(0.5, 0.5, FuelIndex, C(1), D(1), C(2), D(2), KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = C(2) + ((D(2) - C(2)) * KVar)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				ABfuel = Interpolate(1, 0.5, FuelIndex, C(2), D(2), C(3), D(3), KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = C(3) + ((D(3) - C(3)) * KVar)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				ABfuel = Interpolate(1.5, 0.5, FuelIndex, C(3), D(3), C(4), D(4), KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = C(4) + ((D(4) - C(4)) * KVar)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				ABfuel = Interpolate(2, 0.5, FuelIndex, C(4), D(4), C(5), D(5), KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = C(5) + ((D(5) - C(5)) * KVar)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				ABfuel = Interpolate(2.5, 0.5, FuelIndex, C(5), D(5), C(6), D(6), KVar)
			ElseIf FuelIndex = 3 Then
				' Example: DragIndex 250 and FuelIndex 3 give 650 + (750 - 650) × 0.5 = 700.
				ABfuel = C(6) + ((D(6) - C(6)) * KVar)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				ABfuel = Interpolate(3, 0.5, FuelIndex, C(6), D(6), C(7), D(7), KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = C(7) + ((D(7) - C(7)) * KVar)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				ABfuel = Interpolate(3.5, 0.5, FuelIndex, C(7), D(7), C(8), D(8), KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = C(8) + ((D(8) - C(8)) * KVar)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				' For FuelIndex 4.2 this call passes 4, 0.5 and 4.2, then C(8) = 850, D(8) = 975,
				' C(9) = 975 and D(9) = 1100, then the drag fraction. C(9) and D(8) are equal, so
				' two diagonal corners of this cell hold the same value.
				ABfuel = Interpolate(4, 0.5, FuelIndex, C(8), D(8), C(9), D(9), KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = C(9) + ((D(9) - C(9)) * KVar)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				ABfuel = Interpolate(4.5, 0.5, FuelIndex, C(9), D(9), C(10), D(10), KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = C(10) + ((D(10) - C(10)) * KVar)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				ABfuel = Interpolate(5, 0.5, FuelIndex, C(10), D(10), C(11), D(11), KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = C(11) + ((D(11) - C(11)) * KVar)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				ABfuel = Interpolate(5.5, 0.5, FuelIndex, C(11), D(11), C(12), D(12), KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = C(12) + ((D(12) - C(12)) * KVar)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				ABfuel = Interpolate(6, 0.5, FuelIndex, C(12), D(12), C(13), D(13), KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = C(13) + ((D(13) - C(13)) * KVar)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				ABfuel = Interpolate(6.5, 0.5, FuelIndex, C(13), D(13), C(14), D(14), KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = C(14) + ((D(14) - C(14)) * KVar)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				ABfuel = Interpolate(7, 0.5, FuelIndex, C(14), D(14), C(15), D(15), KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = C(15) + ((D(15) - C(15)) * KVar)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				ABfuel = Interpolate(7.5, 0.5, FuelIndex, C(15), D(15), C(16), D(16), KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = C(16) + ((D(16) - C(16)) * KVar)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				ABfuel = Interpolate(8, 0.5, FuelIndex, C(16), D(16), C(17), D(17), KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = C(17) + ((D(17) - C(17)) * KVar)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				ABfuel = Interpolate(8.5, 0.5, FuelIndex, C(17), D(17), C(18), D(18), KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = C(18) + ((D(18) - C(18)) * KVar)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				ABfuel = Interpolate(9, 0.5, FuelIndex, C(18), D(18), C(19), D(19), KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = C(19) + ((D(19) - C(19)) * KVar)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				ABfuel = Interpolate(9.5, 0.5, FuelIndex, C(19), D(19), C(20), D(20), KVar)
			ElseIf FuelIndex = 10 Then
				' DragIndex 280 with FuelIndex 10 gives KVar 0.8 and 2250 + (2650 - 2250) × 0.8 =
				' 2570.
				ABfuel = C(20) + ((D(20) - C(20)) * KVar)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				ABfuel = Interpolate(10, 0.5, FuelIndex, C(20), D(20), C(21), D(21), KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = C(21) + ((D(21) - C(21)) * KVar)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				ABfuel = Interpolate(10.5, 0.5, FuelIndex, C(21), D(21), C(22), D(22), KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = C(22) + ((D(22) - C(22)) * KVar)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				ABfuel = Interpolate(11, 0.5, FuelIndex, C(22), D(22), C(23), D(23), KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = C(23) + ((D(23) - C(23)) * KVar)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				ABfuel = Interpolate(11.5, 0.5, FuelIndex, C(23), D(23), C(24), D(24), KVar)
			ElseIf FuelIndex = 12 Then
				' DragIndex 210 with FuelIndex 12 gives KVar 0.1 and 2700 + (3120 - 2700) × 0.1 =
				' 2742.
				ABfuel = C(24) + ((D(24) - C(24)) * KVar)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				ABfuel = Interpolate(12, 0.5, FuelIndex, C(24), D(24), C(25), D(25), KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = C(25) + ((D(25) - C(25)) * KVar)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				ABfuel = Interpolate(12.5, 0.5, FuelIndex, C(25), D(25), C(26), D(26), KVar)
			ElseIf FuelIndex = 13 Then
				' Example: DragIndex 250 and FuelIndex 13 give 2820 + (3120 - 2820) × 0.5 = 2970.
				ABfuel = C(26) + ((D(26) - C(26)) * KVar)
			End If
		ElseIf DragIndex = 300 Then
			' This block uses the drag 300 line, table D, alone.
			If FuelIndex = 0 Then
				ABfuel = D(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				KVar = (FuelIndex - 0) / 0.5
				' FuelIndex 0.4 gives KVar 0.8 and 130 × 0.8 = 104.
				ABfuel = D(0) - ((D(0) - D(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				ABfuel = D(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				ABfuel = D(1) - ((D(1) - D(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = D(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				ABfuel = D(2) - ((D(2) - D(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = D(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = D(3) - ((D(3) - D(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = D(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = D(4) - ((D(4) - D(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = D(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				ABfuel = D(5) - ((D(5) - D(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = D(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = D(6) - ((D(6) - D(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = D(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = D(7) - ((D(7) - D(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = D(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = D(8) - ((D(8) - D(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = D(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				ABfuel = D(9) - ((D(9) - D(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = D(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = D(10) - ((D(10) - D(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = D(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = D(11) - ((D(11) - D(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = D(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = D(12) - ((D(12) - D(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = D(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				ABfuel = D(13) - ((D(13) - D(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = D(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = D(14) - ((D(14) - D(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = D(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				ABfuel = D(15) - ((D(15) - D(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = D(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				ABfuel = D(16) - ((D(16) - D(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = D(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = D(17) - ((D(17) - D(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = D(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = D(18) - ((D(18) - D(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = D(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = D(19) - ((D(19) - D(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = D(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				ABfuel = D(20) - ((D(20) - D(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = D(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				' FuelIndex 10.75 gives KVar 0.5 and 2800 + (2970 - 2800) × 0.5 = 2885.
				ABfuel = D(21) - ((D(21) - D(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = D(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				ABfuel = D(22) - ((D(22) - D(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = D(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				' D(23) and D(24) are both 3120, so this interval returns 3120 whatever KVar is.
				' The same holds for the two intervals after it.
				ABfuel = D(23) - ((D(23) - D(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = D(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = D(24) - ((D(24) - D(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = D(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				ABfuel = D(25) - ((D(25) - D(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				ABfuel = D(26)
			End If
		ElseIf (DragIndex > 300) And (DragIndex < 400) Then
			' Like the band below it, this band is 100 wide. Example: DragIndex 340 gives (340 -
			' 300) / 100 = 0.4.
			KVar = (DragIndex - 300) / 100
			If FuelIndex = 0 Then
				ABfuel = D(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				ABfuel = Interpolate(0, 0.5, FuelIndex, D(0), E(0), D(1), E(1), KVar)
			ElseIf FuelIndex = 0.5 Then
				' DragIndex 340 with FuelIndex 0.5 gives 130 + (150 - 130) × 0.4 = 138.
				ABfuel = D(1) + ((E(1) - D(1)) * KVar)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				ABfuel = Interpolate(0.5, 0.5, FuelIndex, D(1), E(1), D(2), E(2), KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = D(2) + ((E(2) - D(2)) * KVar)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				ABfuel = Interpolate(1, 0.5, FuelIndex, D(2), E(2), D(3), E(3), KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = D(3) + ((E(3) - D(3)) * KVar)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				ABfuel = Interpolate(1.5, 0.5, FuelIndex, D(3), E(3), D(4), E(4), KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = D(4) + ((E(4) - D(4)) * KVar)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				ABfuel = Interpolate(2, 0.5, FuelIndex, D(4), E(4), D(5), E(5), KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = D(5) + ((E(5) - D(5)) * KVar)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				ABfuel = Interpolate(2.5, 0.5, FuelIndex, D(5), E(5), D(6), E(6), KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = D(6) + ((E(6) - D(6)) * KVar)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				ABfuel = Interpolate(3, 0.5, FuelIndex, D(6), E(6), D(7), E(7), KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = D(7) + ((E(7) - D(7)) * KVar)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				ABfuel = Interpolate(3.5, 0.5, FuelIndex, D(7), E(7), D(8), E(8), KVar)
			ElseIf FuelIndex = 4 Then
				' DragIndex 350 with FuelIndex 4 gives 975 + (1100 - 975) × 0.5 = 1037.5. The
				' Integer conversion rounds half to even, so this is stored as 1038.
				ABfuel = D(8) + ((E(8) - D(8)) * KVar)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				ABfuel = Interpolate(4, 0.5, FuelIndex, D(8), E(8), D(9), E(9), KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = D(9) + ((E(9) - D(9)) * KVar)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				ABfuel = Interpolate(4.5, 0.5, FuelIndex, D(9), E(9), D(10), E(10), KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = D(10) + ((E(10) - D(10)) * KVar)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				ABfuel = Interpolate(5, 0.5, FuelIndex, D(10), E(10), D(11), E(11), KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = D(11) + ((E(11) - D(11)) * KVar)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				ABfuel = Interpolate(5.5, 0.5, FuelIndex, D(11), E(11), D(12), E(12), KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = D(12) + ((E(12) - D(12)) * KVar)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				ABfuel = Interpolate(6, 0.5, FuelIndex, D(12), E(12), D(13), E(13), KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = D(13) + ((E(13) - D(13)) * KVar)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				ABfuel = Interpolate(6.5, 0.5, FuelIndex, D(13), E(13), D(14), E(14), KVar)
			ElseIf FuelIndex = 7 Then
				ABfuel = D(14) + ((E(14) - D(14)) * KVar)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				ABfuel = Interpolate(7, 0.5, FuelIndex, D(14), E(14), D(15), E(15), KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = D(15) + ((E(15) - D(15)) * KVar)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				ABfuel = Interpolate(7.5, 0.5, FuelIndex, D(15), E(15), D(16), E(16), KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = D(16) + ((E(16) - D(16)) * KVar)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				ABfuel = Interpolate(8, 0.5, FuelIndex, D(16), E(16), D(17), E(17), KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = D(17) + ((E(17) - D(17)) * KVar)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				ABfuel = Interpolate(8.5, 0.5, FuelIndex, D(17), E(17), D(18), E(18), KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = D(18) + ((E(18) - D(18)) * KVar)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				ABfuel = Interpolate(9, 0.5, FuelIndex, D(18), E(18), D(19), E(19), KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = D(19) + ((E(19) - D(19)) * KVar)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				ABfuel = Interpolate(9.5, 0.5, FuelIndex, D(19), E(19), D(20), E(20), KVar)
			ElseIf FuelIndex = 10 Then
				' At FuelIndex 10 the two lines are 525 apart (2650 against 3175), but at
				' FuelIndex 13 they are only 55 apart. The drag effect in this band therefore
				' shrinks sharply at high FuelIndex.
				ABfuel = D(20) + ((E(20) - D(20)) * KVar)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				' For FuelIndex 10.3 this call passes 10, 0.5 and 10.3, then D(20) = 2650, E(20) =
				' 3175, D(21) = 2800 and E(21) = 3175, then the drag fraction. The upper line is
				' flat across this cell while the lower line rises by 150.
				ABfuel = Interpolate(10, 0.5, FuelIndex, D(20), E(20), D(21), E(21), KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = D(21) + ((E(21) - D(21)) * KVar)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				ABfuel = Interpolate(10.5, 0.5, FuelIndex, D(21), E(21), D(22), E(22), KVar)
			ElseIf FuelIndex = 11 Then
				' DragIndex 350 with FuelIndex 11 gives 2970 + (3175 - 2970) × 0.5 = 3072.5.
				' Rounding half to even stores this as 3072, whereas the case at FuelIndex 4
				' rounded up.
				ABfuel = D(22) + ((E(22) - D(22)) * KVar)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				ABfuel = Interpolate(11, 0.5, FuelIndex, D(22), E(22), D(23), E(23), KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = D(23) + ((E(23) - D(23)) * KVar)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				ABfuel = Interpolate(11.5, 0.5, FuelIndex, D(23), E(23), D(24), E(24), KVar)
			ElseIf FuelIndex = 12 Then
				' D is 3120 and E is 3175 at every index from 23 on. At FuelIndex 11.5, 12, 12.5
				' and 13 this band therefore gives 3120 + 55 × KVar. For example, DragIndex 390
				' gives 3169.5, which is stored as 3170.
				ABfuel = D(24) + ((E(24) - D(24)) * KVar)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				ABfuel = Interpolate(12, 0.5, FuelIndex, D(24), E(24), D(25), E(25), KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = D(25) + ((E(25) - D(25)) * KVar)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				ABfuel = Interpolate(12.5, 0.5, FuelIndex, D(25), E(25), D(26), E(26), KVar)
			ElseIf FuelIndex = 13 Then
				' Example: DragIndex 340 and FuelIndex 13 give 3120 + (3175 - 3120) × 0.4 = 3142.
				ABfuel = D(26) + ((E(26) - D(26)) * KVar)
			End If
		ElseIf DragIndex = 400 Then
			' This block uses the drag 400 line, table E, alone. DragIndex 401 and above reach no
			' block and return 0.
			If FuelIndex = 0 Then
				ABfuel = E(0)
			ElseIf (FuelIndex > 0) And (FuelIndex < 0.5) Then
				KVar = (FuelIndex - 0) / 0.5
				ABfuel = E(0) - ((E(0) - E(1)) * KVar)
			ElseIf FuelIndex = 0.5 Then
				' FuelIndex 0.5 reads E(1), 150, twice the drag 0 value of 75 at the same point.
				ABfuel = E(1)
			ElseIf (FuelIndex > 0.5) And (FuelIndex < 1) Then
				KVar = (FuelIndex - 0.5) / 0.5
				ABfuel = E(1) - ((E(1) - E(2)) * KVar)
			ElseIf FuelIndex = 1 Then
				ABfuel = E(2)
			ElseIf (FuelIndex > 1) And (FuelIndex < 1.5) Then
				KVar = (FuelIndex - 1) / 0.5
				ABfuel = E(2) - ((E(2) - E(3)) * KVar)
			ElseIf FuelIndex = 1.5 Then
				ABfuel = E(3)
			ElseIf (FuelIndex > 1.5) And (FuelIndex < 2) Then
				KVar = (FuelIndex - 1.5) / 0.5
				ABfuel = E(3) - ((E(3) - E(4)) * KVar)
			ElseIf FuelIndex = 2 Then
				ABfuel = E(4)
			ElseIf (FuelIndex > 2) And (FuelIndex < 2.5) Then
				KVar = (FuelIndex - 2) / 0.5
				ABfuel = E(4) - ((E(4) - E(5)) * KVar)
			ElseIf FuelIndex = 2.5 Then
				ABfuel = E(5)
			ElseIf (FuelIndex > 2.5) And (FuelIndex < 3) Then
				KVar = (FuelIndex - 2.5) / 0.5
				ABfuel = E(5) - ((E(5) - E(6)) * KVar)
			ElseIf FuelIndex = 3 Then
				ABfuel = E(6)
			ElseIf (FuelIndex > 3) And (FuelIndex < 3.5) Then
				KVar = (FuelIndex - 3) / 0.5
				ABfuel = E(6) - ((E(6) - E(7)) * KVar)
			ElseIf FuelIndex = 3.5 Then
				ABfuel = E(7)
			ElseIf (FuelIndex > 3.5) And (FuelIndex < 4) Then
				KVar = (FuelIndex - 3.5) / 0.5
				ABfuel = E(7) - ((E(7) - E(8)) * KVar)
			ElseIf FuelIndex = 4 Then
				ABfuel = E(8)
			ElseIf (FuelIndex > 4) And (FuelIndex < 4.5) Then
				KVar = (FuelIndex - 4) / 0.5
				ABfuel = E(8) - ((E(8) - E(9)) * KVar)
			ElseIf FuelIndex = 4.5 Then
				ABfuel = E(9)
			ElseIf (FuelIndex > 4.5) And (FuelIndex < 5) Then
				KVar = (FuelIndex - 4.5) / 0.5
				' Example: FuelIndex 4.6 gives KVar 0.2, and 1250 + 150 × 0.2 = 1280.
				ABfuel = E(9) - ((E(9) - E(10)) * KVar)
			ElseIf FuelIndex = 5 Then
				ABfuel = E(10)
			ElseIf (FuelIndex > 5) And (FuelIndex < 5.5) Then
				KVar = (FuelIndex - 5) / 0.5
				ABfuel = E(10) - ((E(10) - E(11)) * KVar)
			ElseIf FuelIndex = 5.5 Then
				ABfuel = E(11)
			ElseIf (FuelIndex > 5.5) And (FuelIndex < 6) Then
				KVar = (FuelIndex - 5.5) / 0.5
				ABfuel = E(11) - ((E(11) - E(12)) * KVar)
			ElseIf FuelIndex = 6 Then
				ABfuel = E(12)
			ElseIf (FuelIndex > 6) And (FuelIndex < 6.5) Then
				KVar = (FuelIndex - 6) / 0.5
				ABfuel = E(12) - ((E(12) - E(13)) * KVar)
			ElseIf FuelIndex = 6.5 Then
				ABfuel = E(13)
			ElseIf (FuelIndex > 6.5) And (FuelIndex < 7) Then
				KVar = (FuelIndex - 6.5) / 0.5
				ABfuel = E(13) - ((E(13) - E(14)) * KVar)
			ElseIf FuelIndex = 7 Then
				' FuelIndex 7 reads E(14), 2050, almost twice the 1050 that drag 0 gives at the
				' same FuelIndex.
				ABfuel = E(14)
			ElseIf (FuelIndex > 7) And (FuelIndex < 7.5) Then
				KVar = (FuelIndex - 7) / 0.5
				ABfuel = E(14) - ((E(14) - E(15)) * KVar)
			ElseIf FuelIndex = 7.5 Then
				ABfuel = E(15)
			ElseIf (FuelIndex > 7.5) And (FuelIndex < 8) Then
				KVar = (FuelIndex - 7.5) / 0.5
				ABfuel = E(15) - ((E(15) - E(16)) * KVar)
			ElseIf FuelIndex = 8 Then
				ABfuel = E(16)
			ElseIf (FuelIndex > 8) And (FuelIndex < 8.5) Then
				KVar = (FuelIndex - 8) / 0.5
				ABfuel = E(16) - ((E(16) - E(17)) * KVar)
			ElseIf FuelIndex = 8.5 Then
				ABfuel = E(17)
			ElseIf (FuelIndex > 8.5) And (FuelIndex < 9) Then
				KVar = (FuelIndex - 8.5) / 0.5
				ABfuel = E(17) - ((E(17) - E(18)) * KVar)
			ElseIf FuelIndex = 9 Then
				ABfuel = E(18)
			ElseIf (FuelIndex > 9) And (FuelIndex < 9.5) Then
				KVar = (FuelIndex - 9) / 0.5
				ABfuel = E(18) - ((E(18) - E(19)) * KVar)
			ElseIf FuelIndex = 9.5 Then
				ABfuel = E(19)
			ElseIf (FuelIndex > 9.5) And (FuelIndex < 10) Then
				KVar = (FuelIndex - 9.5) / 0.5
				ABfuel = E(19) - ((E(19) - E(20)) * KVar)
			ElseIf FuelIndex = 10 Then
				ABfuel = E(20)
			ElseIf (FuelIndex > 10) And (FuelIndex < 10.5) Then
				KVar = (FuelIndex - 10) / 0.5
				' E(20) and E(21) are both 3175, so every FuelIndex in this interval returns 3175.
				ABfuel = E(20) - ((E(20) - E(21)) * KVar)
			ElseIf FuelIndex = 10.5 Then
				ABfuel = E(21)
			ElseIf (FuelIndex > 10.5) And (FuelIndex < 11) Then
				KVar = (FuelIndex - 10.5) / 0.5
				ABfuel = E(21) - ((E(21) - E(22)) * KVar)
			ElseIf FuelIndex = 11 Then
				ABfuel = E(22)
			ElseIf (FuelIndex > 11) And (FuelIndex < 11.5) Then
				KVar = (FuelIndex - 11) / 0.5
				ABfuel = E(22) - ((E(22) - E(23)) * KVar)
			ElseIf FuelIndex = 11.5 Then
				ABfuel = E(23)
			ElseIf (FuelIndex > 11.5) And (FuelIndex < 12) Then
				KVar = (FuelIndex - 11.5) / 0.5
				ABfuel = E(23) - ((E(23) - E(24)) * KVar)
			ElseIf FuelIndex = 12 Then
				ABfuel = E(24)
			ElseIf (FuelIndex > 12) And (FuelIndex < 12.5) Then
				KVar = (FuelIndex - 12) / 0.5
				ABfuel = E(24) - ((E(24) - E(25)) * KVar)
			ElseIf FuelIndex = 12.5 Then
				ABfuel = E(25)
			ElseIf (FuelIndex > 12.5) And (FuelIndex < 13) Then
				KVar = (FuelIndex - 12.5) / 0.5
				ABfuel = E(25) - ((E(25) - E(26)) * KVar)
			ElseIf FuelIndex = 13 Then
				' FuelIndex 13 at DragIndex 400 reads E(26), 3175, which equals the largest entry
				' in any of the seven tables.
				ABfuel = E(26)
			End If
		End If

		' The temperature correction is applied to the already rounded chart value. It uses
		' different slopes for the two signs: negative ISA_Dev lowers the fuel by 0.11 percent per
		' unit, and positive ISA_Dev raises it by 0.5 percent per unit. ISA_Dev 0 leaves the chart
		' value unchanged, and a chart value of 0 stays 0 for any ISA_Dev.
		If ISA_Dev < 0 Then
			' ABfuel / 100 is floating-point division, so 1975 gives 19.75 and not 19. Example:
			' 2000 with ISA_Dev -10 gives 2000 + 20 × (-1.1) = 1978. The factor 1 + 0.0011 ×
			' ISA_Dev reaches zero near ISA_Dev -909 and turns negative below that, which would
			' give a negative fuel figure.
			ABfuel = ABfuel + ((ABfuel / 100) * (0.11 * ISA_Dev))
		ElseIf ISA_Dev > 0 Then
			' Example: 2000 with ISA_Dev +10 gives 2000 + 20 × 5 = 2100. Example with rounding:
			' 1950 with ISA_Dev +1 gives 1950 + 19.5 × 0.5 = 1959.75, which is stored as 1960.
			ABfuel = ABfuel + ((ABfuel / 100) * (0.5 * ISA_Dev))
		End If

		' A result of 0 comes from FuelIndex 0, because every table starts at 0. It also comes
		' from any FuelIndex or DragIndex outside the chart, so the returned value alone cannot
		' tell these cases apart.
		ABFuelUsed = ABfuel
	End Function
End Class
