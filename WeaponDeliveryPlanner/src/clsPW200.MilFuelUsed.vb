Partial Public Class clsPW200
	''' <summary>
	''' Returns the fuel used at military power as a whole number. It takes a fuel index in half
	''' steps from 0 to 15, an integer drag index from 0 to 400 and an integer temperature
	''' deviation. The drag index picks among seven reference curves: fcConst at 0, fcDrag50 at 50,
	''' fc10 at 100, fc20 at 150, fc30 at 200, fcFW at 300 and fcHW at 400. A drag index between two
	''' of these blends the two curves that bound it. Some inputs match no branch: DragIndex below 0
	''' or above 400, and FuelIndex below 0, above 15 or NaN. In those cases ConstFuel keeps its
	''' default of 0, and the function returns 0 whatever ISA_Dev is. A caller cannot tell that 0
	''' from the real value at FuelIndex 0, which is also 0 on every curve.
	''' </summary>
	Function MilFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer
		'       Index    0    40    80  130  180  225  270  315  360  408  455  500  545
		'               595  645  685  725  773  820  865  910  955 1000 1045 1090 1135
		'               1180 1225 1270 1315 1360
		'       Drag     0
		'                0     46    93   146  200  253  305  359  413  470  528  588  648
		'                715  783  848  913  991 1070 1165 1260 1380 1500 1620 1740 1860
		'                1980 1980 1980 1980 1980
		Dim fcConst(30) As Integer
		' Each array is declared with upper bound 30, so it holds 31 points. Point i belongs to
		' FuelIndex i * 0.5, which is why the branches step in halves and stop at 15. Extending a
		' curve needs both a larger bound and new branches in every drag section.
		Dim fcFW(30), fcHW(30), fc10(30), fc20(30), fc30(30) As Integer
		' fcDrag50 is the curve read when DragIndex is exactly 50. It is also the upper bound of
		' the 0 to 50 band and the lower bound of the 50 to 100 band. The second table in the
		' comment at the top of the method lists these same values.
		Dim fcDrag50(30) As Integer
		' FuelComp is the fraction of the way from the lower drag curve to the upper one, from 0
		' up to but not including 1 within a band. Interp is the fraction of the way across one
		' half step of FuelIndex. Both are Double, so the fractions are never truncated.
		Dim FuelComp, Interp As Double
		' ConstFuel is an Integer, so every Double result assigned to it below is rounded to the
		' nearest whole number, and an exact half goes to the even neighbour. For example, 49.5
		' becomes 50 and 1902.5 becomes 1902. If no branch assigns it, it stays 0.
		Dim ConstFuel As Integer

		' fcConst is the curve read when DragIndex is 0. It is also the lower bound of the 0 to 50
		' band. It keeps rising to the last point, so at DragIndex 0 the result grows all the way
		' to 1360 at FuelIndex 15.
		fcConst(0) = 0
		' The first step of this curve is 40, so at DragIndex 0 the result climbs from 0 at
		' FuelIndex 0 to 40 at 0.5. At this same index the higher-drag curves hold 46, 53, 58, 63,
		' 68 and 80. Near the bottom of the table, a higher DragIndex therefore gives a steeper
		' start and a slightly larger result.
		fcConst(1) = 40
		fcConst(2) = 80
		fcConst(3) = 130
		fcConst(4) = 180
		fcConst(5) = 225
		fcConst(6) = 270
		fcConst(7) = 315
		fcConst(8) = 360
		' 408 lies close to half way between 360 and 455, which is 407.5. The stretch from
		' FuelIndex 4 to 5 is therefore almost a straight line, and blending on either side of 4.5
		' gives nearly the same value as one straight blend across the whole unit.
		fcConst(9) = 408
		fcConst(10) = 455
		fcConst(11) = 500
		fcConst(12) = 545
		fcConst(13) = 595
		fcConst(14) = 645
		' Around FuelIndex 7 the step between neighbouring points shrinks from 50 (545, 595, 645)
		' to 40 (645, 685, 725). Blends on either side of FuelIndex 7 therefore rise at different
		' rates per unit of FuelIndex.
		fcConst(15) = 685
		fcConst(16) = 725
		fcConst(17) = 773
		fcConst(18) = 820
		fcConst(19) = 865
		fcConst(20) = 910
		fcConst(21) = 955
		fcConst(22) = 1000
		fcConst(23) = 1045
		fcConst(24) = 1090
		fcConst(25) = 1135
		fcConst(26) = 1180
		fcConst(27) = 1225
		fcConst(28) = 1270
		fcConst(29) = 1315
		' 1360 is the smallest value any curve holds at index 30. The other six curves end at
		' 1980, 2000, 1500, 1900, 1725 and 1450. At FuelIndex 15 a larger DragIndex can give a
		' smaller result than a lower one, so callers must not assume the output grows with drag.
		fcConst(30) = 1360

		' From index 26 (FuelIndex 13) this curve stays at 1980, so at DragIndex 50 every
		' FuelIndex from 13 to 15 gives 1980.
		fcDrag50(0) = 0
		' At FuelIndex 0.5 the DragIndex 50 curve sits only 6 above fcConst (46 against 40). Every
		' DragIndex from 1 to 49 there blends within that gap of 6, which the Integer assignment
		' then rounds to a whole number.
		fcDrag50(1) = 46
		fcDrag50(2) = 93
		fcDrag50(3) = 146
		fcDrag50(4) = 200
		fcDrag50(5) = 253
		fcDrag50(6) = 305
		fcDrag50(7) = 359
		fcDrag50(8) = 413
		fcDrag50(9) = 470
		fcDrag50(10) = 528
		fcDrag50(11) = 588
		fcDrag50(12) = 648
		fcDrag50(13) = 715
		fcDrag50(14) = 783
		fcDrag50(15) = 848
		' From index 15 to 16 this curve rises 65 (848 to 913), and the steps then widen to 78,
		' 79, 95 and 95. The DragIndex 50 result climbs faster per half step from FuelIndex 8
		' upward.
		fcDrag50(16) = 913
		fcDrag50(17) = 991
		fcDrag50(18) = 1070
		fcDrag50(19) = 1165
		fcDrag50(20) = 1260
		' From index 20 to 26 each step is exactly 120: 1260, 1380, 1500, 1620, 1740, 1860 and
		' 1980. At DragIndex 50 the result therefore rises by 240 per whole unit of FuelIndex from
		' 10 to 13, and any blend inside those half steps is a clean fraction of 120.
		fcDrag50(21) = 1380
		fcDrag50(22) = 1500
		fcDrag50(23) = 1620
		fcDrag50(24) = 1740
		fcDrag50(25) = 1860
		' The same 1980 fills every point from here to index 30. For FuelIndex 13 to 15 the top of
		' the 0 to 50 band and the bottom of the 50 to 100 band therefore meet at one flat value.
		fcDrag50(26) = 1980
		fcDrag50(27) = 1980
		fcDrag50(28) = 1980
		fcDrag50(29) = 1980
		fcDrag50(30) = 1980

		' fc10 is the DragIndex 100 curve. It is the upper bound of the 50 to 100 band and the
		' lower bound of the 100 to 150 band. From index 22 (FuelIndex 11) it stays at 2000.
		fc10(0) = 0
		' The DragIndex 100 curve starts with a step of 53, between the 46 of fcDrag50 and the 58
		' of fc20. At FuelIndex 0.5 the three curves from 50 to 150 are still in drag order.
		fc10(1) = 53
		fc10(2) = 105
		fc10(3) = 163
		fc10(4) = 220
		fc10(5) = 280
		fc10(6) = 340
		fc10(7) = 403
		fc10(8) = 465
		fc10(9) = 533
		fc10(10) = 600
		fc10(11) = 675
		fc10(12) = 750
		fc10(13) = 835
		fc10(14) = 920
		fc10(15) = 1010
		fc10(16) = 1100
		fc10(17) = 1210
		fc10(18) = 1320
		' 1465 and 1610 make steps of 145 each, and the next two steps are 195 each. The DragIndex
		' 100 curve rises faster the nearer it gets to its flat top at index 22.
		fc10(19) = 1465
		fc10(20) = 1610
		' 1805 is exactly half way between 1610 and 2000. FuelIndex 10.5 at DragIndex 100
		' therefore reads the same value that a straight blend from FuelIndex 10 to 11 would give.
		fc10(21) = 1805
		' From here to index 30 this curve holds 2000. For FuelIndex 11 to 15 the 50 to 100 band
		' blends only 1980 with 2000, and the 100 to 150 band starts from 2000 at its lower edge.
		fc10(22) = 2000
		fc10(23) = 2000
		fc10(24) = 2000
		fc10(25) = 2000
		fc10(26) = 2000
		fc10(27) = 2000
		fc10(28) = 2000
		fc10(29) = 2000
		fc10(30) = 2000

		' fc20 is the DragIndex 150 curve. It is the upper bound of the 100 to 150 band and the
		' lower bound of the 150 to 200 band.
		fc20(0) = 0
		' fc20 starts with a step of 58, so at FuelIndex 0.5 the 100 to 150 band spreads only 5
		' (53 to 58) across its 50 drag units.
		fc20(1) = 58
		fc20(2) = 115
		fc20(3) = 176
		fc20(4) = 238
		fc20(5) = 304
		fc20(6) = 370
		fc20(7) = 441
		fc20(8) = 513
		fc20(9) = 594
		fc20(10) = 675
		fc20(11) = 770
		fc20(12) = 865
		fc20(13) = 994
		fc20(14) = 1123
		' 1311 and 1500 make steps of 188 and 189, and the steps up to 2066 stay at 188 or 189.
		' From FuelIndex 7 to 9.5 the DragIndex 150 curve is almost a straight line of about 378
		' per whole unit.
		fc20(15) = 1311
		fc20(16) = 1500
		fc20(17) = 1689
		fc20(18) = 1878
		' 2066 at indexes 19 and 20 is the largest value held by any of the seven curves. It is
		' reached at FuelIndex 9.5 and 10, and blends in the two bands next to DragIndex 150 can
		' come close to it there.
		fc20(19) = 2066
		fc20(20) = 2066
		' Of the seven curves, only this one falls between neighbouring points. 2066 at index 20
		' drops to 1500 at index 21, a fall of 566 over one half step, and 1500 then holds to
		' index 30.
		fc20(21) = 1500
		fc20(22) = 1500
		fc20(23) = 1500
		fc20(24) = 1500
		fc20(25) = 1500
		fc20(26) = 1500
		fc20(27) = 1500
		fc20(28) = 1500
		fc20(29) = 1500
		fc20(30) = 1500

		' fc30 is the DragIndex 200 curve. From index 16 (FuelIndex 8) it stays at 1900. It is the
		' lower bound of the 200 to 300 band, which is twice as wide as the bands below it.
		fc30(0) = 0
		' fc30 starts with a step of 63, five above fc20 and five below fcFW. The bands from 150
		' to 300 therefore spread only a few units at FuelIndex 0.5.
		fc30(1) = 63
		fc30(2) = 125
		fc30(3) = 190
		fc30(4) = 255
		fc30(5) = 328
		fc30(6) = 400
		fc30(7) = 480
		fc30(8) = 560
		fc30(9) = 655
		fc30(10) = 750
		fc30(11) = 865
		fc30(12) = 980
		fc30(13) = 1153
		fc30(14) = 1325
		' 1613 is close to half way between 1325 and 1900, which are 575 apart. At DragIndex 200,
		' FuelIndex 7 to 8 rises almost evenly by about 287 per half step.
		fc30(15) = 1613
		' From index 16 fc30 holds 1900. That is above fcFW (1725) and fc20 (1500) but below fc10
		' (2000). In this part of the table the result is not ordered by drag.
		fc30(16) = 1900
		fc30(17) = 1900
		fc30(18) = 1900
		fc30(19) = 1900
		fc30(20) = 1900
		fc30(21) = 1900
		fc30(22) = 1900
		fc30(23) = 1900
		fc30(24) = 1900
		fc30(25) = 1900
		fc30(26) = 1900
		fc30(27) = 1900
		fc30(28) = 1900
		fc30(29) = 1900
		' At FuelIndex 15 the exact curves give 1360, 1980, 2000, 1500, 1900, 1725 and 1450 for
		' DragIndex 0, 50, 100, 150, 200, 300 and 400. Raising DragIndex can raise or lower the
		' result depending on which band it moves into.
		fc30(30) = 1900

		' fcFW is the DragIndex 300 curve. It bounds the 200 to 300 and 300 to 400 bands. From
		' index 14 (FuelIndex 7) it stays at 1725.
		fcFW(0) = 0
		' fcFW starts with a step of 68, and fcHW starts with 80. At FuelIndex 0.5 the 300 to 400
		' band spans 12, wider than any of the lower bands at that point.
		fcFW(1) = 68
		fcFW(2) = 135
		fcFW(3) = 198
		fcFW(4) = 260
		fcFW(5) = 345
		fcFW(6) = 430
		fcFW(7) = 525
		fcFW(8) = 620
		fcFW(9) = 738
		fcFW(10) = 855
		' The steps of fcFW grow from about 118 per half step below FuelIndex 5 (620, 738, 855) to
		' 168 here (855, 1023, 1190) and to about 268 after index 12 (1190, 1458, 1725).
		fcFW(11) = 1023
		fcFW(12) = 1190
		fcFW(13) = 1458
		' fcFW reaches its flat top at index 14. That is two points after fcHW reaches 1450 at
		' index 12 and two points before fc30 reaches 1900 at index 16. Each of the three curves
		' from 200 upward goes flat at a different FuelIndex.
		fcFW(14) = 1725
		fcFW(15) = 1725
		fcFW(16) = 1725
		fcFW(17) = 1725
		fcFW(18) = 1725
		fcFW(19) = 1725
		fcFW(20) = 1725
		fcFW(21) = 1725
		fcFW(22) = 1725
		fcFW(23) = 1725
		fcFW(24) = 1725
		fcFW(25) = 1725
		fcFW(26) = 1725
		fcFW(27) = 1725
		fcFW(28) = 1725
		fcFW(29) = 1725
		fcFW(30) = 1725

		' fcHW is the DragIndex 400 curve and the highest drag covered. From index 12 (FuelIndex
		' 6) it stays at 1450. No curve lies above it, so a DragIndex over 400 falls through every
		' branch and gives 0.
		fcHW(0) = 0
		' 80 is the steepest first step of all seven curves. It is also the reason DragIndex 400
		' gives the largest result of any exact curve for FuelIndex up to about 5.
		fcHW(1) = 80
		fcHW(2) = 160
		fcHW(3) = 245
		fcHW(4) = 330
		fcHW(5) = 425
		fcHW(6) = 520
		fcHW(7) = 620
		fcHW(8) = 720
		fcHW(9) = 855
		fcHW(10) = 990
		' 1220 is exactly half way between 990 and 1450, so each of the last two rising steps of
		' fcHW is 230. Blends from FuelIndex 5 to 6 at DragIndex 400 therefore follow one straight
		' line.
		fcHW(11) = 1220
		' At index 12 (FuelIndex 6), fcHW at 1450 is still above fcFW at 1190. From index 13 on,
		' fcHW is below fcFW (1450 against 1458, then 1725). The two curves cross between
		' FuelIndex 6 and 6.5, which turns the 300 to 400 band from rising with drag to falling
		' with drag.
		fcHW(12) = 1450
		fcHW(13) = 1450
		fcHW(14) = 1450
		fcHW(15) = 1450
		fcHW(16) = 1450
		fcHW(17) = 1450
		fcHW(18) = 1450
		fcHW(19) = 1450
		fcHW(20) = 1450
		fcHW(21) = 1450
		fcHW(22) = 1450
		fcHW(23) = 1450
		fcHW(24) = 1450
		fcHW(25) = 1450
		fcHW(26) = 1450
		fcHW(27) = 1450
		fcHW(28) = 1450
		fcHW(29) = 1450
		fcHW(30) = 1450

		'determine the constant fuel usage.
		If DragIndex = 0 Then
			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' Each exact drag curve (0, 50, 100, 150, 200, 300, 400) uses the same chain of
				' tests on FuelIndex. An exact half step reads the table directly, and a value
				' strictly between two half steps is blended linearly between the two neighbouring
				' points. Halves are exactly representable as Double, so the = tests hit for
				' inputs such as 0.5 or 7.5. A computed value a hair off a half step falls into
				' the neighbouring open range and gives almost the same answer.
				ConstFuel = fcConst(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' Interp runs from 0 at the lower half step to just under 1 at the upper one.
				' Dividing by 0.5 is the same as doubling the distance, so FuelIndex 0.25 gives
				' Interp 0.5.
				Interp = (FuelIndex - 0) / (0.5)
				' The form a - (a - b) * t is the same as a + (b - a) * t. For example, FuelIndex
				' 0.25 gives 0 - (0 - 40) * 0.5 = 20.
				ConstFuel = fcConst(0) - (fcConst(0) - fcConst(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				' An exact 0.5 reads index 1 and leaves Interp untouched. Interp is local to this
				' call, so nothing computed for an earlier FuelIndex can leak into this result.
				ConstFuel = fcConst(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' Subtracting 0.5 from a value such as 0.6 is not exact in binary floating point,
				' so Interp can miss 0.2 by a tiny amount. This only changes the answer when the
				' blended value lands within that error of an exact half, where the rounding to
				' Integer could then go the other way.
				Interp = (FuelIndex - 0.5) / (0.5)
				' Example: FuelIndex 0.6 gives Interp 0.2, and 40 - (40 - 80) * 0.2 = 48.
				ConstFuel = fcConst(1) - (fcConst(1) - fcConst(2)) * Interp

			ElseIf FuelIndex = 1 Then
				' FuelIndex 1 reads index 2, which holds 80. The blends just below and just above
				' 1 both reach 80 at this point, so the result has no jump at an exact half step.
				ConstFuel = fcConst(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				' Example: FuelIndex 1.2 gives Interp 0.4, and 80 - (80 - 130) * 0.4 = 100.
				ConstFuel = fcConst(2) - (fcConst(2) - fcConst(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fcConst(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				' Example: FuelIndex 1.75 gives Interp exactly 0.5, and 130 - (130 - 180) * 0.5 =
				' 155.
				ConstFuel = fcConst(3) - (fcConst(3) - fcConst(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fcConst(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				' Example: FuelIndex 2.25 gives 180 - (180 - 225) * 0.5 = 202.5, which the Integer
				' assignment rounds to the even 202.
				ConstFuel = fcConst(4) - (fcConst(4) - fcConst(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fcConst(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				ConstFuel = fcConst(5) - (fcConst(5) - fcConst(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcConst(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				' From index 6 to 8 the steps are 45 each (270, 315, 360). Any FuelIndex between 3
				' and 4 at DragIndex 0 gives 270 plus 90 per whole unit above 3, before rounding.
				ConstFuel = fcConst(6) - (fcConst(6) - fcConst(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcConst(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				' Example: FuelIndex 3.9 gives Interp 0.8, and 315 - (315 - 360) * 0.8 = 351.
				ConstFuel = fcConst(7) - (fcConst(7) - fcConst(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fcConst(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				' fcConst(9) is 408, so this half step rises 48 while the next rises 47. FuelIndex
				' 4.25 gives 360 + 48 * 0.5 = 384.
				ConstFuel = fcConst(8) - (fcConst(8) - fcConst(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fcConst(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				ConstFuel = fcConst(9) - (fcConst(9) - fcConst(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fcConst(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				' Example: FuelIndex 5.25 gives 455 - (455 - 500) * 0.5 = 477.5, which rounds to
				' the even 478.
				ConstFuel = fcConst(10) - (fcConst(10) - fcConst(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fcConst(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				' Example: FuelIndex 5.9 gives Interp close to 0.8, and 500 + 45 * 0.8 = 536.
				ConstFuel = fcConst(11) - (fcConst(11) - fcConst(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fcConst(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				ConstFuel = fcConst(12) - (fcConst(12) - fcConst(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fcConst(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				' Example: FuelIndex 6.6 gives Interp close to 0.2, and 595 + 50 * 0.2 = 605.
				ConstFuel = fcConst(13) - (fcConst(13) - fcConst(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fcConst(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				' Example: FuelIndex 7.25 gives 645 - (645 - 685) * 0.5 = 665.
				ConstFuel = fcConst(14) - (fcConst(14) - fcConst(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fcConst(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				' Example: FuelIndex 7.75 gives 685 + 40 * 0.5 = 705.
				ConstFuel = fcConst(15) - (fcConst(15) - fcConst(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fcConst(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				' Example: FuelIndex 8.25 gives 725 + (773 - 725) * 0.5 = 749.
				ConstFuel = fcConst(16) - (fcConst(16) - fcConst(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcConst(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fcConst(17) - (fcConst(17) - fcConst(18)) * Interp

			ElseIf FuelIndex = 9 Then
				' From index 18 (820) to index 30 (1360) every step of fcConst is exactly 45. From
				' FuelIndex 9 to 15 the DragIndex 0 result grows by 90 per whole unit, before
				' rounding.
				ConstFuel = fcConst(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				' Example: FuelIndex 9.25 gives 820 + 45 * 0.5 = 842.5, which rounds to the even
				' 842.
				ConstFuel = fcConst(18) - (fcConst(18) - fcConst(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fcConst(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				ConstFuel = fcConst(19) - (fcConst(19) - fcConst(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fcConst(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				' Example: FuelIndex 10.1 gives Interp 0.2, and 910 - (910 - 955) * 0.2 = 919.
				ConstFuel = fcConst(20) - (fcConst(20) - fcConst(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fcConst(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				ConstFuel = fcConst(21) - (fcConst(21) - fcConst(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fcConst(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				' Example: FuelIndex 11.25 gives 1000 + 45 * 0.5 = 1022.5, which rounds to the
				' even 1022.
				ConstFuel = fcConst(22) - (fcConst(22) - fcConst(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcConst(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fcConst(23) - (fcConst(23) - fcConst(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcConst(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fcConst(24) - (fcConst(24) - fcConst(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcConst(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				' Example: FuelIndex 12.75 gives 1135 + 45 * 0.5 = 1157.5, which rounds to the
				' even 1158.
				ConstFuel = fcConst(25) - (fcConst(25) - fcConst(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fcConst(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fcConst(26) - (fcConst(26) - fcConst(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcConst(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				' Example: FuelIndex 13.75 gives 1225 + 45 * 0.5 = 1247.5, which rounds to the
				' even 1248.
				ConstFuel = fcConst(27) - (fcConst(27) - fcConst(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcConst(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				' Example: FuelIndex 14.25 gives 1270 - (1270 - 1315) * 0.5 = 1292.5, which the
				' Integer assignment rounds to the even 1292.
				ConstFuel = fcConst(28) - (fcConst(28) - fcConst(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				' FuelIndex 14.5 reads 1315, the second-to-last point. The last open range and
				' FuelIndex 15 only move the result up to 1360.
				ConstFuel = fcConst(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				' This is the last open range. Values from 14.5 up to 15 blend 1315 with 1360.
				' Above 15 no test matches and the result stays 0.
				ConstFuel = fcConst(29) - (fcConst(29) - fcConst(30)) * Interp

			ElseIf FuelIndex = 15 Then
				' FuelIndex 15 reads index 30, the last element of every curve.
				ConstFuel = fcConst(30)

			End If
		ElseIf DragIndex > 0 And DragIndex < 50 Then
			'we'll have to interpolate between the two bounding curves based on drag index.
			FuelComp = (DragIndex - 0) / (50)

			' Just above, FuelComp was set to DragIndex / 50. In Visual Basic, / always divides as
			' floating point, so DragIndex 25 gives 0.5 rather than 0. DragIndex is an Integer, so
			' this band covers 1 to 49, and 50 goes to its own branch. At FuelIndex 0 both
			' bounding curves are 0, so no blend is needed.
			If FuelIndex = 0 Then
				' This returns fcConst(0) directly instead of blending. FuelComp is already set,
				' but it is not used here because both bounding curves hold 0 at this point.
				ConstFuel = fcConst(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' Between two half steps and two drag curves the value depends on both fractions,
				' so four table values go to Interpolate. The arguments are the lower half step,
				' the width 0.5 and FuelIndex itself. Next come the lower-drag and upper-drag
				' values at the lower half step, then the same pair at the upper half step, and
				' last FuelComp. Every in-between band below passes its arguments in this same
				' order, so a new band must follow it.
				ConstFuel = Interpolate(0, 0.5, FuelIndex, fcConst(0), fcDrag50(0), fcConst(1), fcDrag50(1), FuelComp)

			ElseIf FuelIndex = 0.5 Then
				' On an exact half step only the drag direction needs blending. For example,
				' DragIndex 25 at FuelIndex 0.5 gives 40 + (46 - 40) * 0.5 = 43.
				ConstFuel = fcConst(1) + (fcDrag50(1) - fcConst(1)) * FuelComp

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' For FuelIndex 0.5 to 1 the four table values passed are 40 and 46 at the lower
				' half step, then 80 and 93 at the upper half step.
				ConstFuel = Interpolate(0.5, 0.5, FuelIndex, fcConst(1), fcDrag50(1), fcConst(2), fcDrag50(2), FuelComp)

			ElseIf FuelIndex = 1 Then
				' Example: DragIndex 10 gives FuelComp 0.2, and 80 + (93 - 80) * 0.2 = 82.6, which
				' rounds to 83.
				ConstFuel = fcConst(2) + (fcDrag50(2) - fcConst(2)) * FuelComp

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				ConstFuel = Interpolate(1, 0.5, FuelIndex, fcConst(2), fcDrag50(2), fcConst(3), fcDrag50(3), FuelComp)

			ElseIf FuelIndex = 1.5 Then
				' Example: DragIndex 25 gives FuelComp 0.5, and 130 + (146 - 130) * 0.5 = 138.
				ConstFuel = fcConst(3) + (fcDrag50(3) - fcConst(3)) * FuelComp

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				ConstFuel = Interpolate(1.5, 0.5, FuelIndex, fcConst(3), fcDrag50(3), fcConst(4), fcDrag50(4), FuelComp)

			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 25 gives 180 + (200 - 180) * 0.5 = 190.
				ConstFuel = fcConst(4) + (fcDrag50(4) - fcConst(4)) * FuelComp

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				ConstFuel = Interpolate(2, 0.5, FuelIndex, fcConst(4), fcDrag50(4), fcConst(5), fcDrag50(5), FuelComp)

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fcConst(5) + (fcDrag50(5) - fcConst(5)) * FuelComp

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				ConstFuel = Interpolate(2.5, 0.5, FuelIndex, fcConst(5), fcDrag50(5), fcConst(6), fcDrag50(6), FuelComp)

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcConst(6) + (fcDrag50(6) - fcConst(6)) * FuelComp

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				ConstFuel = Interpolate(3, 0.5, FuelIndex, fcConst(6), fcDrag50(6), fcConst(7), fcDrag50(7), FuelComp)

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcConst(7) + (fcDrag50(7) - fcConst(7)) * FuelComp

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				ConstFuel = Interpolate(3.5, 0.5, FuelIndex, fcConst(7), fcDrag50(7), fcConst(8), fcDrag50(8), FuelComp)

			ElseIf FuelIndex = 4 Then
				' Example: DragIndex 25 gives 360 + (413 - 360) * 0.5 = 386.5, which rounds to the
				' even 386.
				ConstFuel = fcConst(8) + (fcDrag50(8) - fcConst(8)) * FuelComp

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				ConstFuel = Interpolate(4, 0.5, FuelIndex, fcConst(8), fcDrag50(8), fcConst(9), fcDrag50(9), FuelComp)

			ElseIf FuelIndex = 4.5 Then
				' Example: DragIndex 25 gives 408 + (470 - 408) * 0.5 = 439.
				ConstFuel = fcConst(9) + (fcDrag50(9) - fcConst(9)) * FuelComp

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				ConstFuel = Interpolate(4.5, 0.5, FuelIndex, fcConst(9), fcDrag50(9), fcConst(10), fcDrag50(10), FuelComp)

			ElseIf FuelIndex = 5 Then
				ConstFuel = fcConst(10) + (fcDrag50(10) - fcConst(10)) * FuelComp

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				ConstFuel = Interpolate(5, 0.5, FuelIndex, fcConst(10), fcDrag50(10), fcConst(11), fcDrag50(11), FuelComp)

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fcConst(11) + (fcDrag50(11) - fcConst(11)) * FuelComp

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				ConstFuel = Interpolate(5.5, 0.5, FuelIndex, fcConst(11), fcDrag50(11), fcConst(12), fcDrag50(12), FuelComp)

			ElseIf FuelIndex = 6 Then
				ConstFuel = fcConst(12) + (fcDrag50(12) - fcConst(12)) * FuelComp

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				ConstFuel = Interpolate(6, 0.5, FuelIndex, fcConst(12), fcDrag50(12), fcConst(13), fcDrag50(13), FuelComp)

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fcConst(13) + (fcDrag50(13) - fcConst(13)) * FuelComp

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				ConstFuel = Interpolate(6.5, 0.5, FuelIndex, fcConst(13), fcDrag50(13), fcConst(14), fcDrag50(14), FuelComp)

			ElseIf FuelIndex = 7 Then
				ConstFuel = fcConst(14) + (fcDrag50(14) - fcConst(14)) * FuelComp

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				ConstFuel = Interpolate(7, 0.5, FuelIndex, fcConst(14), fcDrag50(14), fcConst(15), fcDrag50(15), FuelComp)

			ElseIf FuelIndex = 7.5 Then
				' Example: DragIndex 25 gives 685 + (848 - 685) * 0.5 = 766.5, which rounds to the
				' even 766.
				ConstFuel = fcConst(15) + (fcDrag50(15) - fcConst(15)) * FuelComp

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				ConstFuel = Interpolate(7.5, 0.5, FuelIndex, fcConst(15), fcDrag50(15), fcConst(16), fcDrag50(16), FuelComp)

			ElseIf FuelIndex = 8 Then
				' Example: DragIndex 25 gives 725 + (913 - 725) * 0.5 = 819.
				ConstFuel = fcConst(16) + (fcDrag50(16) - fcConst(16)) * FuelComp

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				ConstFuel = Interpolate(8, 0.5, FuelIndex, fcConst(16), fcDrag50(16), fcConst(17), fcDrag50(17), FuelComp)

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcConst(17) + (fcDrag50(17) - fcConst(17)) * FuelComp

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				ConstFuel = Interpolate(8.5, 0.5, FuelIndex, fcConst(17), fcDrag50(17), fcConst(18), fcDrag50(18), FuelComp)

			ElseIf FuelIndex = 9 Then
				ConstFuel = fcConst(18) + (fcDrag50(18) - fcConst(18)) * FuelComp

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				ConstFuel = Interpolate(9, 0.5, FuelIndex, fcConst(18), fcDrag50(18), fcConst(19), fcDrag50(19), FuelComp)

			ElseIf FuelIndex = 9.5 Then
				' At FuelIndex 9.5 the bounding curves are 865 and 1165, which are 300 apart. Each
				' DragIndex unit in this band adds about 6 here, against about 0.12 at FuelIndex
				' 0.5, where the curves are only 6 apart.
				ConstFuel = fcConst(19) + (fcDrag50(19) - fcConst(19)) * FuelComp

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				ConstFuel = Interpolate(9.5, 0.5, FuelIndex, fcConst(19), fcDrag50(19), fcConst(20), fcDrag50(20), FuelComp)

			ElseIf FuelIndex = 10 Then
				' Example: DragIndex 30 gives FuelComp 0.6, and 910 + (1260 - 910) * 0.6 = 1120.
				ConstFuel = fcConst(20) + (fcDrag50(20) - fcConst(20)) * FuelComp

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				ConstFuel = Interpolate(10, 0.5, FuelIndex, fcConst(20), fcDrag50(20), fcConst(21), fcDrag50(21), FuelComp)

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fcConst(21) + (fcDrag50(21) - fcConst(21)) * FuelComp

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				ConstFuel = Interpolate(10.5, 0.5, FuelIndex, fcConst(21), fcDrag50(21), fcConst(22), fcDrag50(22), FuelComp)

			ElseIf FuelIndex = 11 Then
				' Example: DragIndex 25 gives 1000 + (1500 - 1000) * 0.5 = 1250.
				ConstFuel = fcConst(22) + (fcDrag50(22) - fcConst(22)) * FuelComp

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				ConstFuel = Interpolate(11, 0.5, FuelIndex, fcConst(22), fcDrag50(22), fcConst(23), fcDrag50(23), FuelComp)

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcConst(23) + (fcDrag50(23) - fcConst(23)) * FuelComp

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				ConstFuel = Interpolate(11.5, 0.5, FuelIndex, fcConst(23), fcDrag50(23), fcConst(24), fcDrag50(24), FuelComp)

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcConst(24) + (fcDrag50(24) - fcConst(24)) * FuelComp

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				ConstFuel = Interpolate(12, 0.5, FuelIndex, fcConst(24), fcDrag50(24), fcConst(25), fcDrag50(25), FuelComp)

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcConst(25) + (fcDrag50(25) - fcConst(25)) * FuelComp

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				ConstFuel = Interpolate(12.5, 0.5, FuelIndex, fcConst(25), fcDrag50(25), fcConst(26), fcDrag50(26), FuelComp)

			ElseIf FuelIndex = 13 Then
				' Example: DragIndex 25 gives 1180 + (1980 - 1180) * 0.5 = 1580.
				ConstFuel = fcConst(26) + (fcDrag50(26) - fcConst(26)) * FuelComp

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				ConstFuel = Interpolate(13, 0.5, FuelIndex, fcConst(26), fcDrag50(26), fcConst(27), fcDrag50(27), FuelComp)

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcConst(27) + (fcDrag50(27) - fcConst(27)) * FuelComp

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				ConstFuel = Interpolate(13.5, 0.5, FuelIndex, fcConst(27), fcDrag50(27), fcConst(28), fcDrag50(28), FuelComp)

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcConst(28) + (fcDrag50(28) - fcConst(28)) * FuelComp

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				ConstFuel = Interpolate(14, 0.5, FuelIndex, fcConst(28), fcDrag50(28), fcConst(29), fcDrag50(29), FuelComp)

			ElseIf FuelIndex = 14.5 Then
				' As FuelComp nears 1 the band meets the DragIndex 50 curve. DragIndex 49 gives
				' 1315 + 665 * 0.98 = 1966.7, which rounds to 1967, while DragIndex 50 reads 1980
				' here.
				ConstFuel = fcConst(29) + (fcDrag50(29) - fcConst(29)) * FuelComp

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				' The last open range passes 1315 and 1980 at FuelIndex 14.5, then 1360 and 1980
				' at 15. The upper-drag pair is flat, so only the lower-drag values change across
				' this half step.
				ConstFuel = Interpolate(14.5, 0.5, FuelIndex, fcConst(29), fcDrag50(29), fcConst(30), fcDrag50(30), FuelComp)

			ElseIf FuelIndex = 15 Then
				' At FuelIndex 15 this band blends 1360 and 1980. For example, DragIndex 40 gives
				' 1360 + 620 * 0.8 = 1856.
				ConstFuel = fcConst(30) + (fcDrag50(30) - fcConst(30)) * FuelComp

			End If
		ElseIf DragIndex = 50 Then
			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' This uses the same half-step chain as DragIndex 0, but reads fcDrag50.
				ConstFuel = fcDrag50(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				Interp = (FuelIndex - 0) / (0.5)
				' Example: FuelIndex 0.1 gives Interp 0.2, and 0 - (0 - 46) * 0.2 = 9.2, which
				' rounds to 9.
				ConstFuel = fcDrag50(0) - (fcDrag50(0) - fcDrag50(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				' At DragIndex 50 an exact half step reads fcDrag50 alone, without FuelComp. The 0
				' to 50 and 50 to 100 bands both approach these same values at their shared edge.
				ConstFuel = fcDrag50(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				Interp = (FuelIndex - 0.5) / (0.5)
				ConstFuel = fcDrag50(1) - (fcDrag50(1) - fcDrag50(2)) * Interp

			ElseIf FuelIndex = 1 Then
				ConstFuel = fcDrag50(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				' Example: FuelIndex 1.25 gives 93 + (146 - 93) * 0.5 = 119.5, which rounds to the
				' even 120.
				ConstFuel = fcDrag50(2) - (fcDrag50(2) - fcDrag50(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fcDrag50(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				' Example: FuelIndex 1.75 gives 146 + (200 - 146) * 0.5 = 173.
				ConstFuel = fcDrag50(3) - (fcDrag50(3) - fcDrag50(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fcDrag50(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				ConstFuel = fcDrag50(4) - (fcDrag50(4) - fcDrag50(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fcDrag50(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				' Example: FuelIndex 2.75 gives 253 + (305 - 253) * 0.5 = 279.
				ConstFuel = fcDrag50(5) - (fcDrag50(5) - fcDrag50(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcDrag50(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				ConstFuel = fcDrag50(6) - (fcDrag50(6) - fcDrag50(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcDrag50(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				ConstFuel = fcDrag50(7) - (fcDrag50(7) - fcDrag50(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fcDrag50(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				' Example: FuelIndex 4.25 gives 413 + 57 * 0.5 = 441.5, which rounds to the even
				' 442.
				ConstFuel = fcDrag50(8) - (fcDrag50(8) - fcDrag50(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fcDrag50(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				' Example: FuelIndex 4.75 gives 470 - (470 - 528) * 0.5 = 499.
				ConstFuel = fcDrag50(9) - (fcDrag50(9) - fcDrag50(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fcDrag50(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				ConstFuel = fcDrag50(10) - (fcDrag50(10) - fcDrag50(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fcDrag50(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				ConstFuel = fcDrag50(11) - (fcDrag50(11) - fcDrag50(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fcDrag50(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				' Example: FuelIndex 6.25 gives 648 + 67 * 0.5 = 681.5, which rounds to the even
				' 682.
				ConstFuel = fcDrag50(12) - (fcDrag50(12) - fcDrag50(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fcDrag50(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				ConstFuel = fcDrag50(13) - (fcDrag50(13) - fcDrag50(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fcDrag50(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				ConstFuel = fcDrag50(14) - (fcDrag50(14) - fcDrag50(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fcDrag50(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				ConstFuel = fcDrag50(15) - (fcDrag50(15) - fcDrag50(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fcDrag50(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				' Example: FuelIndex 8.25 gives 913 + 78 * 0.5 = 952.
				ConstFuel = fcDrag50(16) - (fcDrag50(16) - fcDrag50(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcDrag50(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fcDrag50(17) - (fcDrag50(17) - fcDrag50(18)) * Interp

			ElseIf FuelIndex = 9 Then
				ConstFuel = fcDrag50(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				' Example: FuelIndex 9.25 gives 1070 + 95 * 0.5 = 1117.5, which rounds to the even
				' 1118.
				ConstFuel = fcDrag50(18) - (fcDrag50(18) - fcDrag50(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fcDrag50(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				ConstFuel = fcDrag50(19) - (fcDrag50(19) - fcDrag50(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fcDrag50(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				' Example: FuelIndex 10.25 gives 1260 - (1260 - 1380) * 0.5 = 1320.
				ConstFuel = fcDrag50(20) - (fcDrag50(20) - fcDrag50(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fcDrag50(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				ConstFuel = fcDrag50(21) - (fcDrag50(21) - fcDrag50(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fcDrag50(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				' Example: FuelIndex 11.25 gives 1500 + 120 * 0.5 = 1560.
				ConstFuel = fcDrag50(22) - (fcDrag50(22) - fcDrag50(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcDrag50(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fcDrag50(23) - (fcDrag50(23) - fcDrag50(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcDrag50(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fcDrag50(24) - (fcDrag50(24) - fcDrag50(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcDrag50(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				' Example: FuelIndex 12.75 gives 1860 - (1860 - 1980) * 0.5 = 1920.
				ConstFuel = fcDrag50(25) - (fcDrag50(25) - fcDrag50(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fcDrag50(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				' From index 26 both neighbours are 1980, so this range and every later one give
				' 1980.
				ConstFuel = fcDrag50(26) - (fcDrag50(26) - fcDrag50(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcDrag50(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				ConstFuel = fcDrag50(27) - (fcDrag50(27) - fcDrag50(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcDrag50(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				ConstFuel = fcDrag50(28) - (fcDrag50(28) - fcDrag50(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fcDrag50(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				ConstFuel = fcDrag50(29) - (fcDrag50(29) - fcDrag50(30)) * Interp

			ElseIf FuelIndex = 15 Then
				ConstFuel = fcDrag50(30)

			End If
		ElseIf DragIndex > 50 And DragIndex < 100 Then
			'we'll have to interpolate between the two bounding curves based on drag index.

			FuelComp = (DragIndex - 50) / (50)
			' FuelComp measures the distance above 50, so DragIndex 75 gives (75 - 50) / 50 = 0.5.
			' This band covers DragIndex 51 to 99, with fcDrag50 below and fc10 above. Both curves
			' are 0 at FuelIndex 0.
			If FuelIndex = 0 Then
				' The 51 to 99 band never reads fcConst. Both of its bounds come from fcDrag50
				' below and fc10 above.
				ConstFuel = fcDrag50(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' This uses the same Interpolate argument layout as the 0 to 50 band, with
				' fcDrag50 as the lower-drag curve and fc10 as the upper.
				ConstFuel = Interpolate(0, 0.5, FuelIndex, fcDrag50(0), fc10(0), fcDrag50(1), fc10(1), FuelComp)

			ElseIf FuelIndex = 0.5 Then
				' Example: DragIndex 75 gives 46 + (53 - 46) * 0.5 = 49.5, which rounds to the
				' even 50.
				ConstFuel = fcDrag50(1) + (fc10(1) - fcDrag50(1)) * FuelComp

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' For FuelIndex 0.5 to 1 the four values passed are 46 and 53 at the lower half
				' step, then 93 and 105 at the upper half step.
				ConstFuel = Interpolate(0.5, 0.5, FuelIndex, fcDrag50(1), fc10(1), fcDrag50(2), fc10(2), FuelComp)

			ElseIf FuelIndex = 1 Then
				ConstFuel = fcDrag50(2) + (fc10(2) - fcDrag50(2)) * FuelComp

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				ConstFuel = Interpolate(1, 0.5, FuelIndex, fcDrag50(2), fc10(2), fcDrag50(3), fc10(3), FuelComp)

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fcDrag50(3) + (fc10(3) - fcDrag50(3)) * FuelComp

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				ConstFuel = Interpolate(1.5, 0.5, FuelIndex, fcDrag50(3), fc10(3), fcDrag50(4), fc10(4), FuelComp)

			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 75 gives 200 + (220 - 200) * 0.5 = 210.
				ConstFuel = fcDrag50(4) + (fc10(4) - fcDrag50(4)) * FuelComp

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				ConstFuel = Interpolate(2, 0.5, FuelIndex, fcDrag50(4), fc10(4), fcDrag50(5), fc10(5), FuelComp)

			ElseIf FuelIndex = 2.5 Then
				' Example: DragIndex 75 gives 253 + (280 - 253) * 0.5 = 266.5, which rounds to the
				' even 266.
				ConstFuel = fcDrag50(5) + (fc10(5) - fcDrag50(5)) * FuelComp

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				ConstFuel = Interpolate(2.5, 0.5, FuelIndex, fcDrag50(5), fc10(5), fcDrag50(6), fc10(6), FuelComp)

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcDrag50(6) + (fc10(6) - fcDrag50(6)) * FuelComp

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				ConstFuel = Interpolate(3, 0.5, FuelIndex, fcDrag50(6), fc10(6), fcDrag50(7), fc10(7), FuelComp)

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcDrag50(7) + (fc10(7) - fcDrag50(7)) * FuelComp

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				ConstFuel = Interpolate(3.5, 0.5, FuelIndex, fcDrag50(7), fc10(7), fcDrag50(8), fc10(8), FuelComp)

			ElseIf FuelIndex = 4 Then
				ConstFuel = fcDrag50(8) + (fc10(8) - fcDrag50(8)) * FuelComp

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				ConstFuel = Interpolate(4, 0.5, FuelIndex, fcDrag50(8), fc10(8), fcDrag50(9), fc10(9), FuelComp)

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fcDrag50(9) + (fc10(9) - fcDrag50(9)) * FuelComp

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				ConstFuel = Interpolate(4.5, 0.5, FuelIndex, fcDrag50(9), fc10(9), fcDrag50(10), fc10(10), FuelComp)

			ElseIf FuelIndex = 5 Then
				' Example: DragIndex 60 gives FuelComp 0.2, and 528 + (600 - 528) * 0.2 = 542.4,
				' which rounds to 542.
				ConstFuel = fcDrag50(10) + (fc10(10) - fcDrag50(10)) * FuelComp

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				ConstFuel = Interpolate(5, 0.5, FuelIndex, fcDrag50(10), fc10(10), fcDrag50(11), fc10(11), FuelComp)

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fcDrag50(11) + (fc10(11) - fcDrag50(11)) * FuelComp

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				ConstFuel = Interpolate(5.5, 0.5, FuelIndex, fcDrag50(11), fc10(11), fcDrag50(12), fc10(12), FuelComp)

			ElseIf FuelIndex = 6 Then
				ConstFuel = fcDrag50(12) + (fc10(12) - fcDrag50(12)) * FuelComp

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				ConstFuel = Interpolate(6, 0.5, FuelIndex, fcDrag50(12), fc10(12), fcDrag50(13), fc10(13), FuelComp)

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fcDrag50(13) + (fc10(13) - fcDrag50(13)) * FuelComp

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				ConstFuel = Interpolate(6.5, 0.5, FuelIndex, fcDrag50(13), fc10(13), fcDrag50(14), fc10(14), FuelComp)

			ElseIf FuelIndex = 7 Then
				' Example: DragIndex 75 gives 783 + (920 - 783) * 0.5 = 851.5, which rounds to the
				' even 852.
				ConstFuel = fcDrag50(14) + (fc10(14) - fcDrag50(14)) * FuelComp

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				ConstFuel = Interpolate(7, 0.5, FuelIndex, fcDrag50(14), fc10(14), fcDrag50(15), fc10(15), FuelComp)

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fcDrag50(15) + (fc10(15) - fcDrag50(15)) * FuelComp

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				ConstFuel = Interpolate(7.5, 0.5, FuelIndex, fcDrag50(15), fc10(15), fcDrag50(16), fc10(16), FuelComp)

			ElseIf FuelIndex = 8 Then
				ConstFuel = fcDrag50(16) + (fc10(16) - fcDrag50(16)) * FuelComp

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				ConstFuel = Interpolate(8, 0.5, FuelIndex, fcDrag50(16), fc10(16), fcDrag50(17), fc10(17), FuelComp)

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcDrag50(17) + (fc10(17) - fcDrag50(17)) * FuelComp

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				ConstFuel = Interpolate(8.5, 0.5, FuelIndex, fcDrag50(17), fc10(17), fcDrag50(18), fc10(18), FuelComp)

			ElseIf FuelIndex = 9 Then
				ConstFuel = fcDrag50(18) + (fc10(18) - fcDrag50(18)) * FuelComp

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				ConstFuel = Interpolate(9, 0.5, FuelIndex, fcDrag50(18), fc10(18), fcDrag50(19), fc10(19), FuelComp)

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fcDrag50(19) + (fc10(19) - fcDrag50(19)) * FuelComp

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				ConstFuel = Interpolate(9.5, 0.5, FuelIndex, fcDrag50(19), fc10(19), fcDrag50(20), fc10(20), FuelComp)

			ElseIf FuelIndex = 10 Then
				' Example: DragIndex 75 gives 1260 + (1610 - 1260) * 0.5 = 1435.
				ConstFuel = fcDrag50(20) + (fc10(20) - fcDrag50(20)) * FuelComp

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				ConstFuel = Interpolate(10, 0.5, FuelIndex, fcDrag50(20), fc10(20), fcDrag50(21), fc10(21), FuelComp)

			ElseIf FuelIndex = 10.5 Then
				' Example: DragIndex 75 gives 1380 + (1805 - 1380) * 0.5 = 1592.5, which rounds to
				' the even 1592.
				ConstFuel = fcDrag50(21) + (fc10(21) - fcDrag50(21)) * FuelComp

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				ConstFuel = Interpolate(10.5, 0.5, FuelIndex, fcDrag50(21), fc10(21), fcDrag50(22), fc10(22), FuelComp)

			ElseIf FuelIndex = 11 Then
				' Example: DragIndex 75 gives 1500 + (2000 - 1500) * 0.5 = 1750. Here the two
				' bounding curves are 500 apart, the widest gap this band has at any exact half
				' step.
				ConstFuel = fcDrag50(22) + (fc10(22) - fcDrag50(22)) * FuelComp

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				ConstFuel = Interpolate(11, 0.5, FuelIndex, fcDrag50(22), fc10(22), fcDrag50(23), fc10(23), FuelComp)

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcDrag50(23) + (fc10(23) - fcDrag50(23)) * FuelComp

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				ConstFuel = Interpolate(11.5, 0.5, FuelIndex, fcDrag50(23), fc10(23), fcDrag50(24), fc10(24), FuelComp)

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcDrag50(24) + (fc10(24) - fcDrag50(24)) * FuelComp

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				ConstFuel = Interpolate(12, 0.5, FuelIndex, fcDrag50(24), fc10(24), fcDrag50(25), fc10(25), FuelComp)

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcDrag50(25) + (fc10(25) - fcDrag50(25)) * FuelComp

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				ConstFuel = Interpolate(12.5, 0.5, FuelIndex, fcDrag50(25), fc10(25), fcDrag50(26), fc10(26), FuelComp)

			ElseIf FuelIndex = 13 Then
				' Example: DragIndex 75 gives 1980 + (2000 - 1980) * 0.5 = 1990. From here on the
				' band spans only 20.
				ConstFuel = fcDrag50(26) + (fc10(26) - fcDrag50(26)) * FuelComp

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				ConstFuel = Interpolate(13, 0.5, FuelIndex, fcDrag50(26), fc10(26), fcDrag50(27), fc10(27), FuelComp)

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcDrag50(27) + (fc10(27) - fcDrag50(27)) * FuelComp

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				ConstFuel = Interpolate(13.5, 0.5, FuelIndex, fcDrag50(27), fc10(27), fcDrag50(28), fc10(28), FuelComp)

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcDrag50(28) + (fc10(28) - fcDrag50(28)) * FuelComp

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				ConstFuel = Interpolate(14, 0.5, FuelIndex, fcDrag50(28), fc10(28), fcDrag50(29), fc10(29), FuelComp)

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fcDrag50(29) + (fc10(29) - fcDrag50(29)) * FuelComp

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				ConstFuel = Interpolate(14.5, 0.5, FuelIndex, fcDrag50(29), fc10(29), fcDrag50(30), fc10(30), FuelComp)

			ElseIf FuelIndex = 15 Then
				' At FuelIndex 15 the two curves are 1980 and 2000, so the whole band only spans
				' 20.
				ConstFuel = fcDrag50(30) + (fc10(30) - fcDrag50(30)) * FuelComp

			End If
		ElseIf DragIndex = 100 Then
			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' This uses the same half-step chain, reading fc10 for DragIndex exactly 100.
				ConstFuel = fc10(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				Interp = (FuelIndex - 0) / (0.5)
				' Example: FuelIndex 0.4 gives Interp 0.8, and 53 * 0.8 = 42.4, which rounds to
				' 42.
				ConstFuel = fc10(0) - (fc10(0) - fc10(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				ConstFuel = fc10(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				Interp = (FuelIndex - 0.5) / (0.5)
				' Example: FuelIndex 0.75 gives 53 + (105 - 53) * 0.5 = 79.
				ConstFuel = fc10(1) - (fc10(1) - fc10(2)) * Interp

			ElseIf FuelIndex = 1 Then
				ConstFuel = fc10(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				ConstFuel = fc10(2) - (fc10(2) - fc10(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fc10(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				' Example: FuelIndex 1.75 gives 163 + 57 * 0.5 = 191.5, which rounds to the even
				' 192.
				ConstFuel = fc10(3) - (fc10(3) - fc10(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fc10(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				ConstFuel = fc10(4) - (fc10(4) - fc10(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fc10(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				ConstFuel = fc10(5) - (fc10(5) - fc10(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fc10(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				ConstFuel = fc10(6) - (fc10(6) - fc10(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fc10(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				ConstFuel = fc10(7) - (fc10(7) - fc10(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fc10(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				ConstFuel = fc10(8) - (fc10(8) - fc10(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fc10(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				' Example: FuelIndex 4.75 gives 533 + 67 * 0.5 = 566.5, which rounds to the even
				' 566.
				ConstFuel = fc10(9) - (fc10(9) - fc10(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fc10(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				ConstFuel = fc10(10) - (fc10(10) - fc10(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fc10(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				' Example: FuelIndex 5.75 gives 675 + 75 * 0.5 = 712.5, which rounds to the even
				' 712.
				ConstFuel = fc10(11) - (fc10(11) - fc10(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fc10(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				ConstFuel = fc10(12) - (fc10(12) - fc10(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fc10(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				ConstFuel = fc10(13) - (fc10(13) - fc10(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fc10(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				' Example: FuelIndex 7.25 gives 920 + 90 * 0.5 = 965.
				ConstFuel = fc10(14) - (fc10(14) - fc10(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fc10(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				ConstFuel = fc10(15) - (fc10(15) - fc10(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fc10(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				' Example: FuelIndex 8.25 gives 1100 - (1100 - 1210) * 0.5 = 1155.
				ConstFuel = fc10(16) - (fc10(16) - fc10(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fc10(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fc10(17) - (fc10(17) - fc10(18)) * Interp

			ElseIf FuelIndex = 9 Then
				ConstFuel = fc10(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				ConstFuel = fc10(18) - (fc10(18) - fc10(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fc10(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				' Example: FuelIndex 9.75 gives 1465 + 145 * 0.5 = 1537.5, which rounds to the
				' even 1538.
				ConstFuel = fc10(19) - (fc10(19) - fc10(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fc10(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				' Example: FuelIndex 10.25 gives 1610 + 195 * 0.5 = 1707.5, which rounds to the
				' even 1708.
				ConstFuel = fc10(20) - (fc10(20) - fc10(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fc10(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				' Example: FuelIndex 10.75 gives 1805 - (1805 - 2000) * 0.5 = 1902.5, which rounds
				' to the even 1902.
				ConstFuel = fc10(21) - (fc10(21) - fc10(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fc10(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				' From index 22 both neighbours are 2000, so this range and every later one give
				' 2000 at DragIndex 100.
				ConstFuel = fc10(22) - (fc10(22) - fc10(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fc10(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fc10(23) - (fc10(23) - fc10(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fc10(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fc10(24) - (fc10(24) - fc10(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fc10(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				ConstFuel = fc10(25) - (fc10(25) - fc10(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fc10(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fc10(26) - (fc10(26) - fc10(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc10(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				ConstFuel = fc10(27) - (fc10(27) - fc10(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fc10(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				ConstFuel = fc10(28) - (fc10(28) - fc10(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fc10(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				ConstFuel = fc10(29) - (fc10(29) - fc10(30)) * Interp

			ElseIf FuelIndex = 15 Then
				ConstFuel = fc10(30)

			End If
		ElseIf DragIndex > 100 And DragIndex < 150 Then
			'we'll have to interpolate between the two bounding curves based on drag index.
			FuelComp = (DragIndex - 100) / (50)	'interim comparison value...

			' FuelComp is (DragIndex - 100) / 50 for DragIndex 101 to 149. fc10 is the lower curve
			' and fc20 the upper.
			If FuelIndex = 0 Then
				ConstFuel = fc10(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' This uses the same Interpolate argument layout, with fc10 as the lower-drag
				' curve and fc20 as the upper.
				ConstFuel = Interpolate(0, 0.5, FuelIndex, fc10(0), fc20(0), fc10(1), fc20(1), FuelComp)

			ElseIf FuelIndex = 0.5 Then
				' Example: DragIndex 120 gives FuelComp 0.4, and 53 + (58 - 53) * 0.4 = 55.
				ConstFuel = fc10(1) + (fc20(1) - fc10(1)) * FuelComp

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' For FuelIndex 0.5 to 1 the four values passed are 53 and 58 at the lower half
				' step, then 105 and 115 at the upper half step.
				ConstFuel = Interpolate(0.5, 0.5, FuelIndex, fc10(1), fc20(1), fc10(2), fc20(2), FuelComp)

			ElseIf FuelIndex = 1 Then
				ConstFuel = fc10(2) + (fc20(2) - fc10(2)) * FuelComp

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				ConstFuel = Interpolate(1, 0.5, FuelIndex, fc10(2), fc20(2), fc10(3), fc20(3), FuelComp)

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fc10(3) + (fc20(3) - fc10(3)) * FuelComp

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				ConstFuel = Interpolate(1.5, 0.5, FuelIndex, fc10(3), fc20(3), fc10(4), fc20(4), FuelComp)

			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 125 gives 220 + (238 - 220) * 0.5 = 229.
				ConstFuel = fc10(4) + (fc20(4) - fc10(4)) * FuelComp

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				ConstFuel = Interpolate(2, 0.5, FuelIndex, fc10(4), fc20(4), fc10(5), fc20(5), FuelComp)

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fc10(5) + (fc20(5) - fc10(5)) * FuelComp

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				ConstFuel = Interpolate(2.5, 0.5, FuelIndex, fc10(5), fc20(5), fc10(6), fc20(6), FuelComp)

			ElseIf FuelIndex = 3 Then
				ConstFuel = fc10(6) + (fc20(6) - fc10(6)) * FuelComp

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				ConstFuel = Interpolate(3, 0.5, FuelIndex, fc10(6), fc20(6), fc10(7), fc20(7), FuelComp)

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fc10(7) + (fc20(7) - fc10(7)) * FuelComp

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				ConstFuel = Interpolate(3.5, 0.5, FuelIndex, fc10(7), fc20(7), fc10(8), fc20(8), FuelComp)

			ElseIf FuelIndex = 4 Then
				ConstFuel = fc10(8) + (fc20(8) - fc10(8)) * FuelComp

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				ConstFuel = Interpolate(4, 0.5, FuelIndex, fc10(8), fc20(8), fc10(9), fc20(9), FuelComp)

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fc10(9) + (fc20(9) - fc10(9)) * FuelComp

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				ConstFuel = Interpolate(4.5, 0.5, FuelIndex, fc10(9), fc20(9), fc10(10), fc20(10), FuelComp)

			ElseIf FuelIndex = 5 Then
				' Example: DragIndex 140 gives FuelComp 0.8, and 600 + (675 - 600) * 0.8 = 660.
				ConstFuel = fc10(10) + (fc20(10) - fc10(10)) * FuelComp

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				ConstFuel = Interpolate(5, 0.5, FuelIndex, fc10(10), fc20(10), fc10(11), fc20(11), FuelComp)

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fc10(11) + (fc20(11) - fc10(11)) * FuelComp

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				ConstFuel = Interpolate(5.5, 0.5, FuelIndex, fc10(11), fc20(11), fc10(12), fc20(12), FuelComp)

			ElseIf FuelIndex = 6 Then
				ConstFuel = fc10(12) + (fc20(12) - fc10(12)) * FuelComp

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				ConstFuel = Interpolate(6, 0.5, FuelIndex, fc10(12), fc20(12), fc10(13), fc20(13), FuelComp)

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fc10(13) + (fc20(13) - fc10(13)) * FuelComp

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				ConstFuel = Interpolate(6.5, 0.5, FuelIndex, fc10(13), fc20(13), fc10(14), fc20(14), FuelComp)

			ElseIf FuelIndex = 7 Then
				ConstFuel = fc10(14) + (fc20(14) - fc10(14)) * FuelComp

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				ConstFuel = Interpolate(7, 0.5, FuelIndex, fc10(14), fc20(14), fc10(15), fc20(15), FuelComp)

			ElseIf FuelIndex = 7.5 Then
				' Example: DragIndex 125 gives 1010 + (1311 - 1010) * 0.5 = 1160.5, which rounds
				' to the even 1160.
				ConstFuel = fc10(15) + (fc20(15) - fc10(15)) * FuelComp

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				ConstFuel = Interpolate(7.5, 0.5, FuelIndex, fc10(15), fc20(15), fc10(16), fc20(16), FuelComp)

			ElseIf FuelIndex = 8 Then
				ConstFuel = fc10(16) + (fc20(16) - fc10(16)) * FuelComp

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				ConstFuel = Interpolate(8, 0.5, FuelIndex, fc10(16), fc20(16), fc10(17), fc20(17), FuelComp)

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fc10(17) + (fc20(17) - fc10(17)) * FuelComp

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				ConstFuel = Interpolate(8.5, 0.5, FuelIndex, fc10(17), fc20(17), fc10(18), fc20(18), FuelComp)

			ElseIf FuelIndex = 9 Then
				ConstFuel = fc10(18) + (fc20(18) - fc10(18)) * FuelComp

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				ConstFuel = Interpolate(9, 0.5, FuelIndex, fc10(18), fc20(18), fc10(19), fc20(19), FuelComp)

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fc10(19) + (fc20(19) - fc10(19)) * FuelComp

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				ConstFuel = Interpolate(9.5, 0.5, FuelIndex, fc10(19), fc20(19), fc10(20), fc20(20), FuelComp)

			ElseIf FuelIndex = 10 Then
				' Example: DragIndex 125 gives 1610 + (2066 - 1610) * 0.5 = 1838.
				ConstFuel = fc10(20) + (fc20(20) - fc10(20)) * FuelComp

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				' In this range the upper-drag curve is above the lower one at FuelIndex 10 (2066
				' against 1610) and below it at 10.5 (1500 against 1805). Interpolate receives
				' pairs whose order flips across the half step, so within this range a larger
				' DragIndex can give a larger or a smaller result.
				ConstFuel = Interpolate(10, 0.5, FuelIndex, fc10(20), fc20(20), fc10(21), fc20(21), FuelComp)

			ElseIf FuelIndex = 10.5 Then
				' Here fc20 is below fc10, so (fc20 - fc10) is negative and the result falls as
				' DragIndex rises. DragIndex 125 gives 1805 - 305 * 0.5 = 1652.5, which rounds to
				' the even 1652.
				ConstFuel = fc10(21) + (fc20(21) - fc10(21)) * FuelComp

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				ConstFuel = Interpolate(10.5, 0.5, FuelIndex, fc10(21), fc20(21), fc10(22), fc20(22), FuelComp)

			ElseIf FuelIndex = 11 Then
				' Example: DragIndex 125 gives 2000 - 500 * 0.5 = 1750.
				ConstFuel = fc10(22) + (fc20(22) - fc10(22)) * FuelComp

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				ConstFuel = Interpolate(11, 0.5, FuelIndex, fc10(22), fc20(22), fc10(23), fc20(23), FuelComp)

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fc10(23) + (fc20(23) - fc10(23)) * FuelComp

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				ConstFuel = Interpolate(11.5, 0.5, FuelIndex, fc10(23), fc20(23), fc10(24), fc20(24), FuelComp)

			ElseIf FuelIndex = 12 Then
				ConstFuel = fc10(24) + (fc20(24) - fc10(24)) * FuelComp

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				ConstFuel = Interpolate(12, 0.5, FuelIndex, fc10(24), fc20(24), fc10(25), fc20(25), FuelComp)

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fc10(25) + (fc20(25) - fc10(25)) * FuelComp

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				ConstFuel = Interpolate(12.5, 0.5, FuelIndex, fc10(25), fc20(25), fc10(26), fc20(26), FuelComp)

			ElseIf FuelIndex = 13 Then
				ConstFuel = fc10(26) + (fc20(26) - fc10(26)) * FuelComp

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				ConstFuel = Interpolate(13, 0.5, FuelIndex, fc10(26), fc20(26), fc10(27), fc20(27), FuelComp)

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc10(27) + (fc20(27) - fc10(27)) * FuelComp

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				ConstFuel = Interpolate(13.5, 0.5, FuelIndex, fc10(27), fc20(27), fc10(28), fc20(28), FuelComp)

			ElseIf FuelIndex = 14 Then
				ConstFuel = fc10(28) + (fc20(28) - fc10(28)) * FuelComp

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				ConstFuel = Interpolate(14, 0.5, FuelIndex, fc10(28), fc20(28), fc10(29), fc20(29), FuelComp)

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fc10(29) + (fc20(29) - fc10(29)) * FuelComp

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				ConstFuel = Interpolate(14.5, 0.5, FuelIndex, fc10(29), fc20(29), fc10(30), fc20(30), FuelComp)

			ElseIf FuelIndex = 15 Then
				' At the edges of this band, DragIndex 101 gives 2000 - 500 * 0.02 = 1990 and
				' DragIndex 149 gives 2000 - 500 * 0.98 = 1510. The band runs smoothly into 2000
				' at DragIndex 100 and 1500 at DragIndex 150.
				ConstFuel = fc10(30) + (fc20(30) - fc10(30)) * FuelComp

			End If
		ElseIf DragIndex = 150 Then
			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' This uses the same half-step chain, reading fc20 for DragIndex exactly 150.
				ConstFuel = fc20(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				Interp = (FuelIndex - 0) / (0.5)
				' Example: FuelIndex 0.3 gives Interp 0.6, and 58 * 0.6 = 34.8, which rounds to
				' 35.
				ConstFuel = fc20(0) - (fc20(0) - fc20(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				ConstFuel = fc20(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				Interp = (FuelIndex - 0.5) / (0.5)
				' Example: FuelIndex 0.75 gives 58 + (115 - 58) * 0.5 = 86.5, which rounds to the
				' even 86.
				ConstFuel = fc20(1) - (fc20(1) - fc20(2)) * Interp

			ElseIf FuelIndex = 1 Then
				ConstFuel = fc20(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				ConstFuel = fc20(2) - (fc20(2) - fc20(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fc20(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				ConstFuel = fc20(3) - (fc20(3) - fc20(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fc20(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				' Example: FuelIndex 2.25 gives 238 + (304 - 238) * 0.5 = 271.
				ConstFuel = fc20(4) - (fc20(4) - fc20(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fc20(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				ConstFuel = fc20(5) - (fc20(5) - fc20(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fc20(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				ConstFuel = fc20(6) - (fc20(6) - fc20(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fc20(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				ConstFuel = fc20(7) - (fc20(7) - fc20(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fc20(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				ConstFuel = fc20(8) - (fc20(8) - fc20(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fc20(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				ConstFuel = fc20(9) - (fc20(9) - fc20(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fc20(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				ConstFuel = fc20(10) - (fc20(10) - fc20(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fc20(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				' Example: FuelIndex 5.75 gives 770 - (770 - 865) * 0.5 = 817.5, which rounds to
				' the even 818.
				ConstFuel = fc20(11) - (fc20(11) - fc20(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fc20(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				ConstFuel = fc20(12) - (fc20(12) - fc20(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fc20(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				ConstFuel = fc20(13) - (fc20(13) - fc20(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fc20(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				' Example: FuelIndex 7.25 gives 1123 + 188 * 0.5 = 1217.
				ConstFuel = fc20(14) - (fc20(14) - fc20(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fc20(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				ConstFuel = fc20(15) - (fc20(15) - fc20(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fc20(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				ConstFuel = fc20(16) - (fc20(16) - fc20(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fc20(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fc20(17) - (fc20(17) - fc20(18)) * Interp

			ElseIf FuelIndex = 9 Then
				ConstFuel = fc20(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				' Example: FuelIndex 9.25 gives 1878 + 188 * 0.5 = 1972.
				ConstFuel = fc20(18) - (fc20(18) - fc20(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fc20(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				' Both neighbours are 2066, so every FuelIndex from 9.5 to 10 gives 2066 at
				' DragIndex 150, the highest value this method returns before the ISA step.
				ConstFuel = fc20(19) - (fc20(19) - fc20(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fc20(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				' Example: FuelIndex 10.25 gives 2066 - (2066 - 1500) * 0.5 = 1783. This is the
				' one half step in which the DragIndex 150 result falls as FuelIndex rises.
				ConstFuel = fc20(20) - (fc20(20) - fc20(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fc20(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				' From index 21 both neighbours are 1500, so this range and every later one give
				' 1500 at DragIndex 150.
				ConstFuel = fc20(21) - (fc20(21) - fc20(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fc20(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				ConstFuel = fc20(22) - (fc20(22) - fc20(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fc20(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fc20(23) - (fc20(23) - fc20(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fc20(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fc20(24) - (fc20(24) - fc20(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fc20(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				ConstFuel = fc20(25) - (fc20(25) - fc20(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fc20(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fc20(26) - (fc20(26) - fc20(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc20(27)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fc20(26) - (fc20(26) - fc20(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc20(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				ConstFuel = fc20(27) - (fc20(27) - fc20(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fc20(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				ConstFuel = fc20(28) - (fc20(28) - fc20(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fc20(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				ConstFuel = fc20(29) - (fc20(29) - fc20(30)) * Interp

			ElseIf FuelIndex = 15 Then
				ConstFuel = fc20(30)

			End If
		ElseIf DragIndex > 150 And DragIndex < 200 Then
			'we'll have to interpolate between the two bounding curves based on drag index.
			FuelComp = (DragIndex - 150) / (50)	'interim comparison value...

			' FuelComp is (DragIndex - 150) / 50 for DragIndex 151 to 199. fc20 is the lower curve
			' and fc30 the upper.
			If FuelIndex = 0 Then
				ConstFuel = fc20(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' This uses the same Interpolate argument layout, with fc20 as the lower-drag
				' curve and fc30 as the upper.
				ConstFuel = Interpolate(0, 0.5, FuelIndex, fc20(0), fc30(0), fc20(1), fc30(1), FuelComp)

			ElseIf FuelIndex = 0.5 Then
				' Example: DragIndex 160 gives FuelComp 0.2, and 58 + (63 - 58) * 0.2 = 59.
				ConstFuel = fc20(1) + (fc30(1) - fc20(1)) * FuelComp

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' For FuelIndex 0.5 to 1 the four values passed are 58 and 63 at the lower half
				' step, then 115 and 125 at the upper half step.
				ConstFuel = Interpolate(0.5, 0.5, FuelIndex, fc20(1), fc30(1), fc20(2), fc30(2), FuelComp)

			ElseIf FuelIndex = 1 Then
				ConstFuel = fc20(2) + (fc30(2) - fc20(2)) * FuelComp

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				ConstFuel = Interpolate(1, 0.5, FuelIndex, fc20(2), fc30(2), fc20(3), fc30(3), FuelComp)

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fc20(3) + (fc30(3) - fc20(3)) * FuelComp

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				ConstFuel = Interpolate(1.5, 0.5, FuelIndex, fc20(3), fc30(3), fc20(4), fc30(4), FuelComp)

			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 175 gives 238 + (255 - 238) * 0.5 = 246.5, which rounds to
				' the even 246.
				ConstFuel = fc20(4) + (fc30(4) - fc20(4)) * FuelComp

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				ConstFuel = Interpolate(2, 0.5, FuelIndex, fc20(4), fc30(4), fc20(5), fc30(5), FuelComp)

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fc20(5) + (fc30(5) - fc20(5)) * FuelComp

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				ConstFuel = Interpolate(2.5, 0.5, FuelIndex, fc20(5), fc30(5), fc20(6), fc30(6), FuelComp)

			ElseIf FuelIndex = 3 Then
				ConstFuel = fc20(6) + (fc30(6) - fc20(6)) * FuelComp

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				ConstFuel = Interpolate(3, 0.5, FuelIndex, fc20(6), fc30(6), fc20(7), fc30(7), FuelComp)

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fc20(7) + (fc30(7) - fc20(7)) * FuelComp

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				ConstFuel = Interpolate(3.5, 0.5, FuelIndex, fc20(7), fc30(7), fc20(8), fc30(8), FuelComp)

			ElseIf FuelIndex = 4 Then
				ConstFuel = fc20(8) + (fc30(8) - fc20(8)) * FuelComp

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				ConstFuel = Interpolate(4, 0.5, FuelIndex, fc20(8), fc30(8), fc20(9), fc30(9), FuelComp)

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fc20(9) + (fc30(9) - fc20(9)) * FuelComp

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				ConstFuel = Interpolate(4.5, 0.5, FuelIndex, fc20(9), fc30(9), fc20(10), fc30(10), FuelComp)

			ElseIf FuelIndex = 5 Then
				' Example: DragIndex 175 gives 675 + (750 - 675) * 0.5 = 712.5, which rounds to
				' the even 712.
				ConstFuel = fc20(10) + (fc30(10) - fc20(10)) * FuelComp

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				ConstFuel = Interpolate(5, 0.5, FuelIndex, fc20(10), fc30(10), fc20(11), fc30(11), FuelComp)

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fc20(11) + (fc30(11) - fc20(11)) * FuelComp

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				ConstFuel = Interpolate(5.5, 0.5, FuelIndex, fc20(11), fc30(11), fc20(12), fc30(12), FuelComp)

			ElseIf FuelIndex = 6 Then
				ConstFuel = fc20(12) + (fc30(12) - fc20(12)) * FuelComp

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				ConstFuel = Interpolate(6, 0.5, FuelIndex, fc20(12), fc30(12), fc20(13), fc30(13), FuelComp)

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fc20(13) + (fc30(13) - fc20(13)) * FuelComp

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				ConstFuel = Interpolate(6.5, 0.5, FuelIndex, fc20(13), fc30(13), fc20(14), fc30(14), FuelComp)

			ElseIf FuelIndex = 7 Then
				ConstFuel = fc20(14) + (fc30(14) - fc20(14)) * FuelComp

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				ConstFuel = Interpolate(7, 0.5, FuelIndex, fc20(14), fc30(14), fc20(15), fc30(15), FuelComp)

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fc20(15) + (fc30(15) - fc20(15)) * FuelComp

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				ConstFuel = Interpolate(7.5, 0.5, FuelIndex, fc20(15), fc30(15), fc20(16), fc30(16), FuelComp)

			ElseIf FuelIndex = 8 Then
				' Example: DragIndex 175 gives 1500 + (1900 - 1500) * 0.5 = 1700.
				ConstFuel = fc20(16) + (fc30(16) - fc20(16)) * FuelComp

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				ConstFuel = Interpolate(8, 0.5, FuelIndex, fc20(16), fc30(16), fc20(17), fc30(17), FuelComp)

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fc20(17) + (fc30(17) - fc20(17)) * FuelComp

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				ConstFuel = Interpolate(8.5, 0.5, FuelIndex, fc20(17), fc30(17), fc20(18), fc30(18), FuelComp)

			ElseIf FuelIndex = 9 Then
				ConstFuel = fc20(18) + (fc30(18) - fc20(18)) * FuelComp

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				' Between FuelIndex 9 and 9.5 fc20 passes fc30: the pair is 1878 against 1900 at
				' the lower half step and 2066 against 1900 at the upper one.
				ConstFuel = Interpolate(9, 0.5, FuelIndex, fc20(18), fc30(18), fc20(19), fc30(19), FuelComp)

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fc20(19) + (fc30(19) - fc20(19)) * FuelComp

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				ConstFuel = Interpolate(9.5, 0.5, FuelIndex, fc20(19), fc30(19), fc20(20), fc30(20), FuelComp)

			ElseIf FuelIndex = 10 Then
				' Here fc30 is below fc20, so the result falls as DragIndex rises. DragIndex 175
				' gives 2066 + (1900 - 2066) * 0.5 = 1983.
				ConstFuel = fc20(20) + (fc30(20) - fc20(20)) * FuelComp

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				' Between FuelIndex 10 and 10.5 the two curves cross back. fc20 drops from 2066 to
				' 1500 while fc30 stays at 1900, so the band's direction in drag reverses again
				' within this range.
				ConstFuel = Interpolate(10, 0.5, FuelIndex, fc20(20), fc30(20), fc20(21), fc30(21), FuelComp)

			ElseIf FuelIndex = 10.5 Then
				' Example: DragIndex 175 gives 1500 + (1900 - 1500) * 0.5 = 1700. Both curves stay
				' flat from here, so the same result holds up to FuelIndex 15.
				ConstFuel = fc20(21) + (fc30(21) - fc20(21)) * FuelComp

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				ConstFuel = Interpolate(10.5, 0.5, FuelIndex, fc20(21), fc30(21), fc20(22), fc30(22), FuelComp)

			ElseIf FuelIndex = 11 Then
				ConstFuel = fc20(22) + (fc30(22) - fc20(22)) * FuelComp

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				ConstFuel = Interpolate(11, 0.5, FuelIndex, fc20(22), fc30(22), fc20(23), fc30(23), FuelComp)

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fc20(23) + (fc30(23) - fc20(23)) * FuelComp

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				ConstFuel = Interpolate(11.5, 0.5, FuelIndex, fc20(23), fc30(23), fc20(24), fc30(24), FuelComp)

			ElseIf FuelIndex = 12 Then
				ConstFuel = fc20(24) + (fc30(24) - fc20(24)) * FuelComp

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				ConstFuel = Interpolate(12, 0.5, FuelIndex, fc20(24), fc30(24), fc20(25), fc30(25), FuelComp)

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fc20(25) + (fc30(25) - fc20(25)) * FuelComp

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				ConstFuel = Interpolate(12.5, 0.5, FuelIndex, fc20(25), fc30(25), fc20(26), fc30(26), FuelComp)

			ElseIf FuelIndex = 13 Then
				ConstFuel = fc20(26) + (fc30(26) - fc20(26)) * FuelComp

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				ConstFuel = Interpolate(13, 0.5, FuelIndex, fc20(26), fc30(26), fc20(27), fc30(27), FuelComp)

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc20(27) + (fc30(27) - fc20(27)) * FuelComp

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				ConstFuel = Interpolate(13.5, 0.5, FuelIndex, fc20(27), fc30(27), fc20(28), fc30(28), FuelComp)

			ElseIf FuelIndex = 14 Then
				ConstFuel = fc20(28) + (fc30(28) - fc20(28)) * FuelComp

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				ConstFuel = Interpolate(14, 0.5, FuelIndex, fc20(28), fc30(28), fc20(29), fc30(29), FuelComp)

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fc20(29) + (fc30(29) - fc20(29)) * FuelComp

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				ConstFuel = Interpolate(14.5, 0.5, FuelIndex, fc20(29), fc30(29), fc20(30), fc30(30), FuelComp)

			ElseIf FuelIndex = 15 Then
				' At the edges of this band, DragIndex 151 gives 1500 + 400 * 0.02 = 1508 and
				' DragIndex 199 gives 1500 + 400 * 0.98 = 1892.
				ConstFuel = fc20(30) + (fc30(30) - fc20(30)) * FuelComp

			End If
		ElseIf DragIndex = 200 Then

			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' This uses the same half-step chain, reading fc30 for DragIndex exactly 200.
				ConstFuel = fc30(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				Interp = (FuelIndex - 0) / (0.5)
				' Example: FuelIndex 0.25 gives 63 * 0.5 = 31.5, which rounds to the even 32.
				ConstFuel = fc30(0) - (fc30(0) - fc30(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				ConstFuel = fc30(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				Interp = (FuelIndex - 0.5) / (0.5)
				' Example: FuelIndex 0.75 gives 63 + (125 - 63) * 0.5 = 94.
				ConstFuel = fc30(1) - (fc30(1) - fc30(2)) * Interp

			ElseIf FuelIndex = 1 Then
				ConstFuel = fc30(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				ConstFuel = fc30(2) - (fc30(2) - fc30(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fc30(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				ConstFuel = fc30(3) - (fc30(3) - fc30(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fc30(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				ConstFuel = fc30(4) - (fc30(4) - fc30(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fc30(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				' Example: FuelIndex 2.75 gives 328 + (400 - 328) * 0.5 = 364.
				ConstFuel = fc30(5) - (fc30(5) - fc30(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fc30(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				ConstFuel = fc30(6) - (fc30(6) - fc30(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fc30(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				ConstFuel = fc30(7) - (fc30(7) - fc30(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fc30(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				ConstFuel = fc30(8) - (fc30(8) - fc30(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fc30(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				' Example: FuelIndex 4.75 gives 655 + 95 * 0.5 = 702.5, which rounds to the even
				' 702.
				ConstFuel = fc30(9) - (fc30(9) - fc30(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fc30(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				ConstFuel = fc30(10) - (fc30(10) - fc30(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fc30(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				' Example: FuelIndex 5.75 gives 865 + 115 * 0.5 = 922.5, which rounds to the even
				' 922.
				ConstFuel = fc30(11) - (fc30(11) - fc30(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fc30(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				ConstFuel = fc30(12) - (fc30(12) - fc30(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fc30(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				' Example: FuelIndex 6.75 gives 1153 + 172 * 0.5 = 1239.
				ConstFuel = fc30(13) - (fc30(13) - fc30(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fc30(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				' Example: FuelIndex 7.25 gives 1325 - (1325 - 1613) * 0.5 = 1469.
				ConstFuel = fc30(14) - (fc30(14) - fc30(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fc30(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				' Example: FuelIndex 7.75 gives 1613 - (1613 - 1900) * 0.5 = 1756.5, which rounds
				' to the even 1756.
				ConstFuel = fc30(15) - (fc30(15) - fc30(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fc30(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				' From index 16 fc30 stays at 1900, so this range and every later one give 1900.
				ConstFuel = fc30(16) - (fc30(16) - fc30(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fc30(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fc30(17) - (fc30(17) - fc30(18)) * Interp

			ElseIf FuelIndex = 9 Then
				ConstFuel = fc30(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				ConstFuel = fc30(18) - (fc30(18) - fc30(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fc30(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				ConstFuel = fc30(19) - (fc30(19) - fc30(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fc30(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				ConstFuel = fc30(20) - (fc30(20) - fc30(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fc30(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				ConstFuel = fc30(21) - (fc30(21) - fc30(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fc30(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				ConstFuel = fc30(22) - (fc30(22) - fc30(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fc30(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fc30(23) - (fc30(23) - fc30(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fc30(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fc30(24) - (fc30(24) - fc30(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fc30(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				ConstFuel = fc30(25) - (fc30(25) - fc30(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fc30(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fc30(26) - (fc30(26) - fc30(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc30(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				ConstFuel = fc30(27) - (fc30(27) - fc30(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fc30(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				ConstFuel = fc30(28) - (fc30(28) - fc30(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fc30(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				ConstFuel = fc30(29) - (fc30(29) - fc30(30)) * Interp

			ElseIf FuelIndex = 15 Then
				' FuelIndex 15 at DragIndex 200 reads 1900, the same value as every FuelIndex from
				' 8 upward on this curve.
				ConstFuel = fc30(30)

			End If
		ElseIf DragIndex > 200 And DragIndex < 300 Then
			'we'll have to interpolate between the two bounding curves based on drag index.
			FuelComp = (DragIndex - 200) / (100)	'interim comparison value...

			' Above 200 the reference curves are 100 drag units apart instead of 50, so FuelComp
			' divides by 100 here. DragIndex 250 gives (250 - 200) / 100 = 0.5. The lower curve is
			' fc30 and the upper is fcFW.
			If FuelIndex = 0 Then
				ConstFuel = fc30(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' This uses the same Interpolate argument layout, with fc30 as the lower-drag
				' curve and fcFW as the upper. FuelComp here comes from the divisor of 100.
				ConstFuel = Interpolate(0, 0.5, FuelIndex, fc30(0), fcFW(0), fc30(1), fcFW(1), FuelComp)

			ElseIf FuelIndex = 0.5 Then
				' Example: DragIndex 250 gives 63 + (68 - 63) * 0.5 = 65.5, which rounds to the
				' even 66.
				ConstFuel = fc30(1) + (fcFW(1) - fc30(1)) * FuelComp

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' For FuelIndex 0.5 to 1 the four values passed are 63 and 68 at the lower half
				' step, then 125 and 135 at the upper half step.
				ConstFuel = Interpolate(0.5, 0.5, FuelIndex, fc30(1), fcFW(1), fc30(2), fcFW(2), FuelComp)

			ElseIf FuelIndex = 1 Then
				ConstFuel = fc30(2) + (fcFW(2) - fc30(2)) * FuelComp

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				ConstFuel = Interpolate(1, 0.5, FuelIndex, fc30(2), fcFW(2), fc30(3), fcFW(3), FuelComp)

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fc30(3) + (fcFW(3) - fc30(3)) * FuelComp

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				ConstFuel = Interpolate(1.5, 0.5, FuelIndex, fc30(3), fcFW(3), fc30(4), fcFW(4), FuelComp)

			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 250 gives 255 + (260 - 255) * 0.5 = 257.5, which rounds to
				' the even 258.
				ConstFuel = fc30(4) + (fcFW(4) - fc30(4)) * FuelComp

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				ConstFuel = Interpolate(2, 0.5, FuelIndex, fc30(4), fcFW(4), fc30(5), fcFW(5), FuelComp)

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fc30(5) + (fcFW(5) - fc30(5)) * FuelComp

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				ConstFuel = Interpolate(2.5, 0.5, FuelIndex, fc30(5), fcFW(5), fc30(6), fcFW(6), FuelComp)

			ElseIf FuelIndex = 3 Then
				' Example: DragIndex 250 gives 400 + (430 - 400) * 0.5 = 415.
				ConstFuel = fc30(6) + (fcFW(6) - fc30(6)) * FuelComp

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				ConstFuel = Interpolate(3, 0.5, FuelIndex, fc30(6), fcFW(6), fc30(7), fcFW(7), FuelComp)

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fc30(7) + (fcFW(7) - fc30(7)) * FuelComp

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				ConstFuel = Interpolate(3.5, 0.5, FuelIndex, fc30(7), fcFW(7), fc30(8), fcFW(8), FuelComp)

			ElseIf FuelIndex = 4 Then
				ConstFuel = fc30(8) + (fcFW(8) - fc30(8)) * FuelComp

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				ConstFuel = Interpolate(4, 0.5, FuelIndex, fc30(8), fcFW(8), fc30(9), fcFW(9), FuelComp)

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fc30(9) + (fcFW(9) - fc30(9)) * FuelComp

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				ConstFuel = Interpolate(4.5, 0.5, FuelIndex, fc30(9), fcFW(9), fc30(10), fcFW(10), FuelComp)

			ElseIf FuelIndex = 5 Then
				' Example: DragIndex 280 gives FuelComp 0.8, and 750 + (855 - 750) * 0.8 = 834.
				ConstFuel = fc30(10) + (fcFW(10) - fc30(10)) * FuelComp

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				ConstFuel = Interpolate(5, 0.5, FuelIndex, fc30(10), fcFW(10), fc30(11), fcFW(11), FuelComp)

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fc30(11) + (fcFW(11) - fc30(11)) * FuelComp

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				ConstFuel = Interpolate(5.5, 0.5, FuelIndex, fc30(11), fcFW(11), fc30(12), fcFW(12), FuelComp)

			ElseIf FuelIndex = 6 Then
				' Example: DragIndex 250 gives 980 + (1190 - 980) * 0.5 = 1085.
				ConstFuel = fc30(12) + (fcFW(12) - fc30(12)) * FuelComp

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				ConstFuel = Interpolate(6, 0.5, FuelIndex, fc30(12), fcFW(12), fc30(13), fcFW(13), FuelComp)

			ElseIf FuelIndex = 6.5 Then
				' Example: DragIndex 250 gives 1153 + (1458 - 1153) * 0.5 = 1305.5, which rounds
				' to the even 1306.
				ConstFuel = fc30(13) + (fcFW(13) - fc30(13)) * FuelComp

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				ConstFuel = Interpolate(6.5, 0.5, FuelIndex, fc30(13), fcFW(13), fc30(14), fcFW(14), FuelComp)

			ElseIf FuelIndex = 7 Then
				' Example: DragIndex 250 gives 1325 + (1725 - 1325) * 0.5 = 1525.
				ConstFuel = fc30(14) + (fcFW(14) - fc30(14)) * FuelComp

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				ConstFuel = Interpolate(7, 0.5, FuelIndex, fc30(14), fcFW(14), fc30(15), fcFW(15), FuelComp)

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fc30(15) + (fcFW(15) - fc30(15)) * FuelComp

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				' Between FuelIndex 7.5 and 8 the curves cross. fcFW is above fc30 at 7.5 (1725
				' against 1613) and below it at 8 (1725 against 1900), so above this range the
				' band falls as DragIndex rises.
				ConstFuel = Interpolate(7.5, 0.5, FuelIndex, fc30(15), fcFW(15), fc30(16), fcFW(16), FuelComp)

			ElseIf FuelIndex = 8 Then
				' Example: DragIndex 250 gives 1900 + (1725 - 1900) * 0.5 = 1812.5, which rounds
				' to the even 1812. Both curves are flat from here, so the same holds up to
				' FuelIndex 15.
				ConstFuel = fc30(16) + (fcFW(16) - fc30(16)) * FuelComp

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				ConstFuel = Interpolate(8, 0.5, FuelIndex, fc30(16), fcFW(16), fc30(17), fcFW(17), FuelComp)

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fc30(17) + (fcFW(17) - fc30(17)) * FuelComp

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				ConstFuel = Interpolate(8.5, 0.5, FuelIndex, fc30(17), fcFW(17), fc30(18), fcFW(18), FuelComp)

			ElseIf FuelIndex = 9 Then
				ConstFuel = fc30(18) + (fcFW(18) - fc30(18)) * FuelComp

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				ConstFuel = Interpolate(9, 0.5, FuelIndex, fc30(18), fcFW(18), fc30(19), fcFW(19), FuelComp)

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fc30(19) + (fcFW(19) - fc30(19)) * FuelComp

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				ConstFuel = Interpolate(9.5, 0.5, FuelIndex, fc30(19), fcFW(19), fc30(20), fcFW(20), FuelComp)

			ElseIf FuelIndex = 10 Then
				ConstFuel = fc30(20) + (fcFW(20) - fc30(20)) * FuelComp

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				ConstFuel = Interpolate(10, 0.5, FuelIndex, fc30(20), fcFW(20), fc30(21), fcFW(21), FuelComp)

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fc30(21) + (fcFW(21) - fc30(21)) * FuelComp

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				ConstFuel = Interpolate(10.5, 0.5, FuelIndex, fc30(21), fcFW(21), fc30(22), fcFW(22), FuelComp)

			ElseIf FuelIndex = 11 Then
				ConstFuel = fc30(22) + (fcFW(22) - fc30(22)) * FuelComp

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				ConstFuel = Interpolate(11, 0.5, FuelIndex, fc30(22), fcFW(22), fc30(23), fcFW(23), FuelComp)

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fc30(23) + (fcFW(23) - fc30(23)) * FuelComp

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				ConstFuel = Interpolate(11.5, 0.5, FuelIndex, fc30(23), fcFW(23), fc30(24), fcFW(24), FuelComp)

			ElseIf FuelIndex = 12 Then
				ConstFuel = fc30(24) + (fcFW(24) - fc30(24)) * FuelComp

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				ConstFuel = Interpolate(12, 0.5, FuelIndex, fc30(24), fcFW(24), fc30(25), fcFW(25), FuelComp)

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fc30(25) + (fcFW(25) - fc30(25)) * FuelComp

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				ConstFuel = Interpolate(12.5, 0.5, FuelIndex, fc30(25), fcFW(25), fc30(26), fcFW(26), FuelComp)

			ElseIf FuelIndex = 13 Then
				ConstFuel = fc30(26) + (fcFW(26) - fc30(26)) * FuelComp

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				ConstFuel = Interpolate(13, 0.5, FuelIndex, fc30(26), fcFW(26), fc30(27), fcFW(27), FuelComp)

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fc30(27) + (fcFW(27) - fc30(27)) * FuelComp

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				ConstFuel = Interpolate(13.5, 0.5, FuelIndex, fc30(27), fcFW(27), fc30(28), fcFW(28), FuelComp)

			ElseIf FuelIndex = 14 Then
				ConstFuel = fc30(28) + (fcFW(28) - fc30(28)) * FuelComp

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				ConstFuel = Interpolate(14, 0.5, FuelIndex, fc30(28), fcFW(28), fc30(29), fcFW(29), FuelComp)

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fc30(29) + (fcFW(29) - fc30(29)) * FuelComp

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				ConstFuel = Interpolate(14.5, 0.5, FuelIndex, fc30(29), fcFW(29), fc30(30), fcFW(30), FuelComp)

			ElseIf FuelIndex = 15 Then
				' At the edges of this band, DragIndex 201 gives 1900 - 175 * 0.01 = 1898.25,
				' which rounds to 1898. DragIndex 299 gives 1900 - 175 * 0.99 = 1726.75, which
				' rounds to 1727, next to the 1725 read at DragIndex 300.
				ConstFuel = fc30(30) + (fcFW(30) - fc30(30)) * FuelComp

			End If
		ElseIf DragIndex = 300 Then
			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' This uses the same half-step chain, reading fcFW for DragIndex exactly 300.
				ConstFuel = fcFW(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				Interp = (FuelIndex - 0) / (0.5)
				ConstFuel = fcFW(0) - (fcFW(0) - fcFW(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				ConstFuel = fcFW(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				Interp = (FuelIndex - 0.5) / (0.5)
				' Example: FuelIndex 0.75 gives 68 - (68 - 135) * 0.5 = 101.5, which rounds to the
				' even 102.
				ConstFuel = fcFW(1) - (fcFW(1) - fcFW(2)) * Interp

			ElseIf FuelIndex = 1 Then
				ConstFuel = fcFW(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				' Example: FuelIndex 1.25 gives 135 + (198 - 135) * 0.5 = 166.5, which rounds to
				' the even 166.
				ConstFuel = fcFW(2) - (fcFW(2) - fcFW(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fcFW(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				ConstFuel = fcFW(3) - (fcFW(3) - fcFW(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fcFW(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				' Example: FuelIndex 2.25 gives 260 + 85 * 0.5 = 302.5, which rounds to the even
				' 302.
				ConstFuel = fcFW(4) - (fcFW(4) - fcFW(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fcFW(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				ConstFuel = fcFW(5) - (fcFW(5) - fcFW(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcFW(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				ConstFuel = fcFW(6) - (fcFW(6) - fcFW(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcFW(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				ConstFuel = fcFW(7) - (fcFW(7) - fcFW(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fcFW(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				' Example: FuelIndex 4.25 gives 620 + 118 * 0.5 = 679.
				ConstFuel = fcFW(8) - (fcFW(8) - fcFW(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fcFW(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				ConstFuel = fcFW(9) - (fcFW(9) - fcFW(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fcFW(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				' Example: FuelIndex 5.25 gives 855 + 168 * 0.5 = 939.
				ConstFuel = fcFW(10) - (fcFW(10) - fcFW(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fcFW(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				ConstFuel = fcFW(11) - (fcFW(11) - fcFW(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fcFW(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				' Example: FuelIndex 6.25 gives 1190 + 268 * 0.5 = 1324.
				ConstFuel = fcFW(12) - (fcFW(12) - fcFW(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fcFW(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				' Example: FuelIndex 6.75 gives 1458 - (1458 - 1725) * 0.5 = 1591.5, which rounds
				' to the even 1592.
				ConstFuel = fcFW(13) - (fcFW(13) - fcFW(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fcFW(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				' From index 14 fcFW stays at 1725, so every FuelIndex from 7 upward gives 1725 at
				' DragIndex 300.
				ConstFuel = fcFW(14) - (fcFW(14) - fcFW(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fcFW(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				ConstFuel = fcFW(15) - (fcFW(15) - fcFW(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fcFW(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				ConstFuel = fcFW(16) - (fcFW(16) - fcFW(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcFW(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fcFW(17) - (fcFW(17) - fcFW(18)) * Interp

			ElseIf FuelIndex = 9 Then
				ConstFuel = fcFW(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				ConstFuel = fcFW(18) - (fcFW(18) - fcFW(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fcFW(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				ConstFuel = fcFW(19) - (fcFW(19) - fcFW(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fcFW(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				ConstFuel = fcFW(20) - (fcFW(20) - fcFW(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fcFW(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				ConstFuel = fcFW(21) - (fcFW(21) - fcFW(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fcFW(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				ConstFuel = fcFW(22) - (fcFW(22) - fcFW(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcFW(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fcFW(23) - (fcFW(23) - fcFW(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcFW(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fcFW(24) - (fcFW(24) - fcFW(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcFW(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				ConstFuel = fcFW(25) - (fcFW(25) - fcFW(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fcFW(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fcFW(26) - (fcFW(26) - fcFW(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcFW(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				ConstFuel = fcFW(27) - (fcFW(27) - fcFW(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcFW(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				ConstFuel = fcFW(28) - (fcFW(28) - fcFW(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fcFW(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				ConstFuel = fcFW(29) - (fcFW(29) - fcFW(30)) * Interp

			ElseIf FuelIndex = 15 Then
				ConstFuel = fcFW(30)

			End If
		ElseIf DragIndex > 300 And DragIndex < 400 Then
			'we'll have to interpolate between the two bounding curves based on drag index.
			FuelComp = (DragIndex - 300) / (100)	'interim comparison value...

			' FuelComp is (DragIndex - 300) / 100 for DragIndex 301 to 399. fcFW is the lower
			' curve and fcHW the upper.
			If FuelIndex = 0 Then
				ConstFuel = fcFW(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				' This uses the same Interpolate argument layout, with fcFW as the lower-drag
				' curve and fcHW as the upper.
				ConstFuel = Interpolate(0, 0.5, FuelIndex, fcFW(0), fcHW(0), fcFW(1), fcHW(1), FuelComp)

			ElseIf FuelIndex = 0.5 Then
				' Example: DragIndex 350 gives 68 + (80 - 68) * 0.5 = 74.
				ConstFuel = fcFW(1) + (fcHW(1) - fcFW(1)) * FuelComp

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				' For FuelIndex 0.5 to 1 the four values passed are 68 and 80 at the lower half
				' step, then 135 and 160 at the upper half step.
				ConstFuel = Interpolate(0.5, 0.5, FuelIndex, fcFW(1), fcHW(1), fcFW(2), fcHW(2), FuelComp)

			ElseIf FuelIndex = 1 Then
				ConstFuel = fcFW(2) + (fcHW(2) - fcFW(2)) * FuelComp

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				ConstFuel = Interpolate(1, 0.5, FuelIndex, fcFW(2), fcHW(2), fcFW(3), fcHW(3), FuelComp)

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fcFW(3) + (fcHW(3) - fcFW(3)) * FuelComp

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				ConstFuel = Interpolate(1.5, 0.5, FuelIndex, fcFW(3), fcHW(3), fcFW(4), fcHW(4), FuelComp)

			ElseIf FuelIndex = 2 Then
				' Example: DragIndex 350 gives 260 + (330 - 260) * 0.5 = 295.
				ConstFuel = fcFW(4) + (fcHW(4) - fcFW(4)) * FuelComp

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				ConstFuel = Interpolate(2, 0.5, FuelIndex, fcFW(4), fcHW(4), fcFW(5), fcHW(5), FuelComp)

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fcFW(5) + (fcHW(5) - fcFW(5)) * FuelComp

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				ConstFuel = Interpolate(2.5, 0.5, FuelIndex, fcFW(5), fcHW(5), fcFW(6), fcHW(6), FuelComp)

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcFW(6) + (fcHW(6) - fcFW(6)) * FuelComp

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				ConstFuel = Interpolate(3, 0.5, FuelIndex, fcFW(6), fcHW(6), fcFW(7), fcHW(7), FuelComp)

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcFW(7) + (fcHW(7) - fcFW(7)) * FuelComp

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				ConstFuel = Interpolate(3.5, 0.5, FuelIndex, fcFW(7), fcHW(7), fcFW(8), fcHW(8), FuelComp)

			ElseIf FuelIndex = 4 Then
				ConstFuel = fcFW(8) + (fcHW(8) - fcFW(8)) * FuelComp

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				ConstFuel = Interpolate(4, 0.5, FuelIndex, fcFW(8), fcHW(8), fcFW(9), fcHW(9), FuelComp)

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fcFW(9) + (fcHW(9) - fcFW(9)) * FuelComp

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				ConstFuel = Interpolate(4.5, 0.5, FuelIndex, fcFW(9), fcHW(9), fcFW(10), fcHW(10), FuelComp)

			ElseIf FuelIndex = 5 Then
				' Example: DragIndex 320 gives FuelComp 0.2, and 855 + (990 - 855) * 0.2 = 882.
				ConstFuel = fcFW(10) + (fcHW(10) - fcFW(10)) * FuelComp

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				ConstFuel = Interpolate(5, 0.5, FuelIndex, fcFW(10), fcHW(10), fcFW(11), fcHW(11), FuelComp)

			ElseIf FuelIndex = 5.5 Then
				' Example: DragIndex 350 gives 1023 + (1220 - 1023) * 0.5 = 1121.5, which rounds
				' to the even 1122.
				ConstFuel = fcFW(11) + (fcHW(11) - fcFW(11)) * FuelComp

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				ConstFuel = Interpolate(5.5, 0.5, FuelIndex, fcFW(11), fcHW(11), fcFW(12), fcHW(12), FuelComp)

			ElseIf FuelIndex = 6 Then
				' Example: DragIndex 350 gives 1190 + (1450 - 1190) * 0.5 = 1320.
				ConstFuel = fcFW(12) + (fcHW(12) - fcFW(12)) * FuelComp

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				' Across this range the pair order flips. fcHW is above fcFW at FuelIndex 6 (1450
				' against 1190) and just below at 6.5 (1450 against 1458), so the drag direction
				' of the band changes inside it.
				ConstFuel = Interpolate(6, 0.5, FuelIndex, fcFW(12), fcHW(12), fcFW(13), fcHW(13), FuelComp)

			ElseIf FuelIndex = 6.5 Then
				' The curves differ by only 8 here, so the whole band is nearly flat in drag.
				' DragIndex 350 gives 1458 + (1450 - 1458) * 0.5 = 1454.
				ConstFuel = fcFW(13) + (fcHW(13) - fcFW(13)) * FuelComp

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				ConstFuel = Interpolate(6.5, 0.5, FuelIndex, fcFW(13), fcHW(13), fcFW(14), fcHW(14), FuelComp)

			ElseIf FuelIndex = 7 Then
				' Here the higher-drag curve holds the smaller value, so (fcHW - fcFW) is negative
				' and the result falls as DragIndex rises. For example, DragIndex 350 gives 1725 -
				' 275 * 0.5 = 1587.5, which rounds to the even 1588.
				ConstFuel = fcFW(14) + (fcHW(14) - fcFW(14)) * FuelComp

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				ConstFuel = Interpolate(7, 0.5, FuelIndex, fcFW(14), fcHW(14), fcFW(15), fcHW(15), FuelComp)

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fcFW(15) + (fcHW(15) - fcFW(15)) * FuelComp

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				ConstFuel = Interpolate(7.5, 0.5, FuelIndex, fcFW(15), fcHW(15), fcFW(16), fcHW(16), FuelComp)

			ElseIf FuelIndex = 8 Then
				ConstFuel = fcFW(16) + (fcHW(16) - fcFW(16)) * FuelComp

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				ConstFuel = Interpolate(8, 0.5, FuelIndex, fcFW(16), fcHW(16), fcFW(17), fcHW(17), FuelComp)

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcFW(17) + (fcHW(17) - fcFW(17)) * FuelComp

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				ConstFuel = Interpolate(8.5, 0.5, FuelIndex, fcFW(17), fcHW(17), fcFW(18), fcHW(18), FuelComp)

			ElseIf FuelIndex = 9 Then
				ConstFuel = fcFW(18) + (fcHW(18) - fcFW(18)) * FuelComp

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				ConstFuel = Interpolate(9, 0.5, FuelIndex, fcFW(18), fcHW(18), fcFW(19), fcHW(19), FuelComp)

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fcFW(19) + (fcHW(19) - fcFW(19)) * FuelComp

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				ConstFuel = Interpolate(9.5, 0.5, FuelIndex, fcFW(19), fcHW(19), fcFW(20), fcHW(20), FuelComp)

			ElseIf FuelIndex = 10 Then
				ConstFuel = fcFW(20) + (fcHW(20) - fcFW(20)) * FuelComp

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				ConstFuel = Interpolate(10, 0.5, FuelIndex, fcFW(20), fcHW(20), fcFW(21), fcHW(21), FuelComp)

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fcFW(21) + (fcHW(21) - fcFW(21)) * FuelComp

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				ConstFuel = Interpolate(10.5, 0.5, FuelIndex, fcFW(21), fcHW(21), fcFW(22), fcHW(22), FuelComp)

			ElseIf FuelIndex = 11 Then
				ConstFuel = fcFW(22) + (fcHW(22) - fcFW(22)) * FuelComp

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				ConstFuel = Interpolate(11, 0.5, FuelIndex, fcFW(22), fcHW(22), fcFW(23), fcHW(23), FuelComp)

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcFW(23) + (fcHW(23) - fcFW(23)) * FuelComp

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				ConstFuel = Interpolate(11.5, 0.5, FuelIndex, fcFW(23), fcHW(23), fcFW(24), fcHW(24), FuelComp)

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcFW(24) + (fcHW(24) - fcFW(24)) * FuelComp

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				ConstFuel = Interpolate(12, 0.5, FuelIndex, fcFW(24), fcHW(24), fcFW(25), fcHW(25), FuelComp)

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcFW(25) + (fcHW(25) - fcFW(25)) * FuelComp

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				ConstFuel = Interpolate(12.5, 0.5, FuelIndex, fcFW(25), fcHW(25), fcFW(26), fcHW(26), FuelComp)

			ElseIf FuelIndex = 13 Then
				ConstFuel = fcFW(26) + (fcHW(26) - fcFW(26)) * FuelComp

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				ConstFuel = Interpolate(13, 0.5, FuelIndex, fcFW(26), fcHW(26), fcFW(27), fcHW(27), FuelComp)

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcFW(27) + (fcHW(27) - fcFW(27)) * FuelComp

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				ConstFuel = Interpolate(13.5, 0.5, FuelIndex, fcFW(27), fcHW(27), fcFW(28), fcHW(28), FuelComp)

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcFW(28) + (fcHW(28) - fcFW(28)) * FuelComp

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				ConstFuel = Interpolate(14, 0.5, FuelIndex, fcFW(28), fcHW(28), fcFW(29), fcHW(29), FuelComp)

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fcFW(29) + (fcHW(29) - fcFW(29)) * FuelComp

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				ConstFuel = Interpolate(14.5, 0.5, FuelIndex, fcFW(29), fcHW(29), fcFW(30), fcHW(30), FuelComp)

			ElseIf FuelIndex = 15 Then
				' At the edges of this band, DragIndex 301 gives 1725 - 275 * 0.01 = 1722.25,
				' which rounds to 1722. DragIndex 399 gives 1725 - 275 * 0.99 = 1452.75, which
				' rounds to 1453, next to the 1450 read at DragIndex 400.
				ConstFuel = fcFW(30) + (fcHW(30) - fcFW(30)) * FuelComp

			End If
		ElseIf DragIndex = 400 Then
			'we can directly interpolate between the constant curves
			If FuelIndex = 0 Then
				' This uses the same half-step chain, reading fcHW for DragIndex exactly 400, the
				' last drag value handled.
				ConstFuel = fcHW(0)

			ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
				Interp = (FuelIndex - 0) / (0.5)
				' Example: FuelIndex 0.25 gives 80 * 0.5 = 40.
				ConstFuel = fcHW(0) - (fcHW(0) - fcHW(1)) * Interp

			ElseIf FuelIndex = 0.5 Then
				ConstFuel = fcHW(1)

			ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
				Interp = (FuelIndex - 0.5) / (0.5)
				' Example: FuelIndex 0.75 gives 80 + (160 - 80) * 0.5 = 120.
				ConstFuel = fcHW(1) - (fcHW(1) - fcHW(2)) * Interp

			ElseIf FuelIndex = 1 Then
				ConstFuel = fcHW(2)

			ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
				Interp = (FuelIndex - 1) / (0.5)
				ConstFuel = fcHW(2) - (fcHW(2) - fcHW(3)) * Interp

			ElseIf FuelIndex = 1.5 Then
				ConstFuel = fcHW(3)

			ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
				Interp = (FuelIndex - 1.5) / (0.5)
				ConstFuel = fcHW(3) - (fcHW(3) - fcHW(4)) * Interp

			ElseIf FuelIndex = 2 Then
				ConstFuel = fcHW(4)

			ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
				Interp = (FuelIndex - 2) / (0.5)
				' Example: FuelIndex 2.25 gives 330 + 95 * 0.5 = 377.5, which rounds to the even
				' 378.
				ConstFuel = fcHW(4) - (fcHW(4) - fcHW(5)) * Interp

			ElseIf FuelIndex = 2.5 Then
				ConstFuel = fcHW(5)

			ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
				Interp = (FuelIndex - 2.5) / (0.5)
				ConstFuel = fcHW(5) - (fcHW(5) - fcHW(6)) * Interp

			ElseIf FuelIndex = 3 Then
				ConstFuel = fcHW(6)

			ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
				Interp = (FuelIndex - 3) / (0.5)
				ConstFuel = fcHW(6) - (fcHW(6) - fcHW(7)) * Interp

			ElseIf FuelIndex = 3.5 Then
				ConstFuel = fcHW(7)

			ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
				Interp = (FuelIndex - 3.5) / (0.5)
				' Example: FuelIndex 3.75 gives 620 + (720 - 620) * 0.5 = 670.
				ConstFuel = fcHW(7) - (fcHW(7) - fcHW(8)) * Interp

			ElseIf FuelIndex = 4 Then
				ConstFuel = fcHW(8)

			ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
				Interp = (FuelIndex - 4) / (0.5)
				' Example: FuelIndex 4.25 gives 720 + 135 * 0.5 = 787.5, which rounds to the even
				' 788.
				ConstFuel = fcHW(8) - (fcHW(8) - fcHW(9)) * Interp

			ElseIf FuelIndex = 4.5 Then
				ConstFuel = fcHW(9)

			ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
				Interp = (FuelIndex - 4.5) / (0.5)
				ConstFuel = fcHW(9) - (fcHW(9) - fcHW(10)) * Interp

			ElseIf FuelIndex = 5 Then
				ConstFuel = fcHW(10)

			ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
				Interp = (FuelIndex - 5) / (0.5)
				' Example: FuelIndex 5.25 gives 990 + 230 * 0.5 = 1105.
				ConstFuel = fcHW(10) - (fcHW(10) - fcHW(11)) * Interp

			ElseIf FuelIndex = 5.5 Then
				ConstFuel = fcHW(11)

			ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
				Interp = (FuelIndex - 5.5) / (0.5)
				' Example: FuelIndex 5.75 gives 1220 - (1220 - 1450) * 0.5 = 1335.
				ConstFuel = fcHW(11) - (fcHW(11) - fcHW(12)) * Interp

			ElseIf FuelIndex = 6 Then
				ConstFuel = fcHW(12)

			ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
				Interp = (FuelIndex - 6) / (0.5)
				' From index 12 fcHW stays at 1450, so every FuelIndex from 6 upward gives 1450 at
				' DragIndex 400.
				ConstFuel = fcHW(12) - (fcHW(12) - fcHW(13)) * Interp

			ElseIf FuelIndex = 6.5 Then
				ConstFuel = fcHW(13)

			ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
				Interp = (FuelIndex - 6.5) / (0.5)
				ConstFuel = fcHW(13) - (fcHW(13) - fcHW(14)) * Interp

			ElseIf FuelIndex = 7 Then
				ConstFuel = fcHW(14)

			ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
				Interp = (FuelIndex - 7) / (0.5)
				ConstFuel = fcHW(14) - (fcHW(14) - fcHW(15)) * Interp

			ElseIf FuelIndex = 7.5 Then
				ConstFuel = fcHW(15)

			ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
				Interp = (FuelIndex - 7.5) / (0.5)
				ConstFuel = fcHW(15) - (fcHW(15) - fcHW(16)) * Interp

			ElseIf FuelIndex = 8 Then
				ConstFuel = fcHW(16)

			ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
				Interp = (FuelIndex - 8) / (0.5)
				ConstFuel = fcHW(16) - (fcHW(16) - fcHW(17)) * Interp

			ElseIf FuelIndex = 8.5 Then
				ConstFuel = fcHW(17)

			ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
				Interp = (FuelIndex - 8.5) / (0.5)
				ConstFuel = fcHW(17) - (fcHW(17) - fcHW(18)) * Interp

			ElseIf FuelIndex = 9 Then
				ConstFuel = fcHW(18)

			ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
				Interp = (FuelIndex - 9) / (0.5)
				ConstFuel = fcHW(18) - (fcHW(18) - fcHW(19)) * Interp

			ElseIf FuelIndex = 9.5 Then
				ConstFuel = fcHW(19)

			ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
				Interp = (FuelIndex - 9.5) / (0.5)
				ConstFuel = fcHW(19) - (fcHW(19) - fcHW(20)) * Interp

			ElseIf FuelIndex = 10 Then
				ConstFuel = fcHW(20)

			ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
				Interp = (FuelIndex - 10) / (0.5)
				ConstFuel = fcHW(20) - (fcHW(20) - fcHW(21)) * Interp

			ElseIf FuelIndex = 10.5 Then
				ConstFuel = fcHW(21)

			ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
				Interp = (FuelIndex - 10.5) / (0.5)
				ConstFuel = fcHW(21) - (fcHW(21) - fcHW(22)) * Interp

			ElseIf FuelIndex = 11 Then
				ConstFuel = fcHW(22)

			ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
				Interp = (FuelIndex - 11) / (0.5)
				ConstFuel = fcHW(22) - (fcHW(22) - fcHW(23)) * Interp

			ElseIf FuelIndex = 11.5 Then
				ConstFuel = fcHW(23)

			ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
				Interp = (FuelIndex - 11.5) / (0.5)
				ConstFuel = fcHW(23) - (fcHW(23) - fcHW(24)) * Interp

			ElseIf FuelIndex = 12 Then
				ConstFuel = fcHW(24)

			ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
				Interp = (FuelIndex - 12) / (0.5)
				ConstFuel = fcHW(24) - (fcHW(24) - fcHW(25)) * Interp

			ElseIf FuelIndex = 12.5 Then
				ConstFuel = fcHW(25)

			ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
				Interp = (FuelIndex - 12.5) / (0.5)
				ConstFuel = fcHW(25) - (fcHW(25) - fcHW(26)) * Interp

			ElseIf FuelIndex = 13 Then
				ConstFuel = fcHW(26)

			ElseIf FuelIndex > 13 And FuelIndex < 13.5 Then
				Interp = (FuelIndex - 13) / (0.5)
				ConstFuel = fcHW(26) - (fcHW(26) - fcHW(27)) * Interp

			ElseIf FuelIndex = 13.5 Then
				ConstFuel = fcHW(27)

			ElseIf FuelIndex > 13.5 And FuelIndex < 14 Then
				Interp = (FuelIndex - 13.5) / (0.5)
				ConstFuel = fcHW(27) - (fcHW(27) - fcHW(28)) * Interp

			ElseIf FuelIndex = 14 Then
				ConstFuel = fcHW(28)

			ElseIf FuelIndex > 14 And FuelIndex < 14.5 Then
				Interp = (FuelIndex - 14) / (0.5)
				ConstFuel = fcHW(28) - (fcHW(28) - fcHW(29)) * Interp

			ElseIf FuelIndex = 14.5 Then
				ConstFuel = fcHW(29)

			ElseIf FuelIndex > 14.5 And FuelIndex < 15 Then
				Interp = (FuelIndex - 14.5) / (0.5)
				ConstFuel = fcHW(29) - (fcHW(29) - fcHW(30)) * Interp

			ElseIf FuelIndex = 15 Then
				' FuelIndex 15 at DragIndex 400 reads 1450. After this the chosen table value, or
				' 0 if no branch matched, goes on to the ISA_Dev scaling.
				ConstFuel = fcHW(30)

			End If
		End If

		'compensate for ISA dev
		If ISA_Dev < 0 Then
			' ConstFuel / 100 divides as Double, so 1075 / 100 is 10.75 and a small value is not
			' cut to 0 before scaling. For a negative ISA_Dev the product 0.4 * ISA_Dev is
			' negative and is subtracted, so the figure grows by 0.4 percent per unit. For
			' example, 1000 with ISA_Dev -10 gives 1000 - 10 * (-4) = 1040.
			ConstFuel = ConstFuel - ConstFuel / 100 * (0.4 * ISA_Dev)
		ElseIf ISA_Dev > 0 Then
			' A positive deviation adds 2.5 percent of the table value per unit. For example, 1000
			' with ISA_Dev 4 gives 1000 + 10 * 10 = 1100. The total is rounded again on assignment
			' to the Integer. ISA_Dev has no bound here, so a very large deviation can push the
			' product past the Integer range, and the assignment then throws OverflowException.
			' ISA_Dev 0 skips both branches and leaves the table value as it is.
			ConstFuel = ConstFuel + ConstFuel / 100 * (2.5 * ISA_Dev)
		End If

		'return the value
		MilFuelUsed = ConstFuel
	End Function
End Class
