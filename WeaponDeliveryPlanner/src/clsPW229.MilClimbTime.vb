Option Strict Off
Option Explicit On

Partial Public Class clsPW229

	''' <summary>
	''' MilClimbTime reads a climb index of 0 to 13 and a drag index of 0 to 400 from the chart
	''' columns below, then scales the time up for a positive ISA_Dev. A value outside those ranges,
	''' including a negative one, matches no branch. TimeV then keeps its default of 0, and the
	''' function returns 0 without raising an error. Both indexes are tested with exact equality at
	''' the grid points and with open intervals between them. Every value inside the ranges
	''' therefore lands in exactly one branch.
	''' </summary>
	Public Function MilClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double
		' Calculates Mil Power Climb Time (PW-237 1-11B/7-1-2) from Climb and Drag Indexes & Table and ISA Dev

		' Declare variables

		Dim Cvalues(26) As Double
		' Row n of every array holds the time at climb index n * 0.5, so bounds 0 to 26 cover
		' climb index 0 to 13. Cvalues is read at drag index 0, Jvalues at 50, Evalues at 100,
		' Fvalues at 150, Gvalues at 200, Hvalues at 300 and Ivalues at 400. The columns are
		' therefore 50 apart up to 200 and 100 apart above it.
		Dim Jvalues(26) As Double
		' Each array is declared with upper bound 26. In Visual Basic that gives 27 elements at
		' indexes 0 to 26, one per half step of climb index. Every index used below is a constant
		' from 0 to 26, so no lookup in this function can fall outside an array.
		Dim Evalues(26) As Double
		' The arrays are local to the call. Each call fills all seven again before any branch
		' reads them, so no table value carries over from one call to the next, and calls running
		' at the same time each work on their own arrays.
		Dim Fvalues(26) As Double
		Dim Gvalues(26) As Double
		' Seven columns of 27 rows give 189 entries per call, but a single call reads at most two
		' columns. It reads one column when DragIndex is exactly on a grid value, and the two
		' neighbouring columns when it lies between grid values.
		Dim Hvalues(26) As Double
		' No statement after these assignments writes to a table entry, so every branch below
		' reads the values exactly as listed here.
		Dim Ivalues(26) As Double

		' TimeV is assigned only when a drag branch and a climb branch both match. Otherwise it
		' stays at its default of 0, and that is the value returned for out-of-range inputs.
		Dim TimeV As Double

		' VarX is the fraction of the way across the current drag bracket, from 0 at the lower
		' column towards 1 at the upper one. VarZ is the fraction across the current 0.5 climb
		' step. VarX is set only in the between-column branches, and VarZ only in the exact-column
		' branches.
		Dim VarX, VarZ As Double   ' Holds Interpolation Variables (PW-237 1-11)

		' Mil Climb Time Read by axis (y) table

		Cvalues(0) = 0
		' Row 0 is 0 in every column. A climb index of 0 therefore gives a time of 0 at any drag
		' index and any ISA_Dev.
		Cvalues(1) = 0.65
		' At each whole climb index from 1 to 9 the drag-0 entry is exactly 1.25 times the climb
		' index: 1.25 at climb 1, 5 at climb 4 and 11.25 at climb 9. The half-step rows, such as
		' 0.65 and 1.88, lie within 0.03 of that line, so this column is close to straight up to
		' its plateau.
		Cvalues(2) = 1.25
		Cvalues(3) = 1.88
		' Row 4 is climb index 2. Across the seven columns it holds 2.5, 2.9, 3.5, 4, 4.6, 6 and
		' 7.5, so at this climb index the time rises with every step up in drag index.
		Cvalues(4) = 2.5
		Cvalues(5) = 3.13
		Cvalues(6) = 3.75
		Cvalues(7) = 4.38
		Cvalues(8) = 5
		Cvalues(9) = 5.63
		' Row 10 is climb index 5. Across the columns it holds 6.25, 7.8, 10.1, 12.5, 12.1, 13.1
		' and 13, so the drop in time from drag 150 to drag 200 already shows at climb index 5.
		Cvalues(10) = 6.25
		Cvalues(11) = 6.88
		Cvalues(12) = 7.5
		Cvalues(13) = 8.13
		Cvalues(14) = 8.75
		Cvalues(15) = 9.38
		Cvalues(16) = 10
		' Row 17 (climb index 8.5) is the last drag-0 value below the plateau. ClimbIndex 8.75 at
		' drag 0 gives VarZ 0.5, and 10.63 + (11.25 - 10.63) * 0.5 = 10.94.
		Cvalues(17) = 10.63
		' From row 18 (climb index 9) onward the drag-0 column repeats 11.25, so every climb index
		' from 9 to 13 returns 11.25 at drag 0. Each column has such a plateau, and higher-drag
		' columns reach it at a lower climb index.
		Cvalues(18) = 11.25
		' Rows 18 to 26 must all hold one value for the plateau to stay flat. If a single row here
		' changed, the 0.5-step interpolation on each side of it would follow that row and put a
		' slope into the plateau.
		Cvalues(19) = 11.25
		Cvalues(20) = 11.25
		Cvalues(21) = 11.25
		Cvalues(22) = 11.25
		Cvalues(23) = 11.25
		Cvalues(24) = 11.25
		Cvalues(25) = 11.25
		' Row 26 is the top row. Among the climb tests it is reached only by ClimbIndex exactly 13
		' and by the step from 12.5 to 13, where it is the upper edge.
		Cvalues(26) = 11.25
		' Drag-index 50 column. It is read directly when DragIndex = 50, and as an edge of the
		' 0–50 and 50–100 brackets.
		Jvalues(0) = 0
		' At row 1 (climb index 0.5) the columns hold 0.65, 0.8, 0.85, 0.9, 1, 1.1 and 1.2, a
		' spread of only 0.55 from drag 0 to drag 400. The spread is widest at row 5 (climb index
		' 2.5), where it runs from 3.13 at drag 0 to 13 at drag 400.
		Jvalues(1) = 0.8
		' The drag-50 steps are uneven: 0.8 into row 1, 0.5 into this row, then 0.8 again. The
		' time therefore follows a different slope on each 0.5 climb step, rather than one
		' straight line as in most of the drag-0 column.
		Jvalues(2) = 1.3
		Jvalues(3) = 2.1
		Jvalues(4) = 2.9
		Jvalues(5) = 3.5
		Jvalues(6) = 4.4
		Jvalues(7) = 5.1
		Jvalues(8) = 6
		Jvalues(9) = 6.8
		' At row 10 (climb index 5) the drag-50 value is 7.8 against 6.25 at drag 0, a gap of
		' 1.55. At row 2 the same gap is only 0.05 (1.3 against 1.25), so DragIndex moves the
		' result far more at mid climb indexes.
		Jvalues(10) = 7.8
		Jvalues(11) = 8.8
		Jvalues(12) = 9.75
		' Row 13 rises by 0.95 into row 14, the start of the plateau. The step from climb index
		' 6.5 to 7 is therefore the last one in which the drag-50 time changes with climb index.
		Jvalues(13) = 10.8
		' From row 14 (climb index 7) onward this column repeats 11.75.
		Jvalues(14) = 11.75
		Jvalues(15) = 11.75
		Jvalues(16) = 11.75
		Jvalues(17) = 11.75
		Jvalues(18) = 11.75
		Jvalues(19) = 11.75
		Jvalues(20) = 11.75
		Jvalues(21) = 11.75
		Jvalues(22) = 11.75
		Jvalues(23) = 11.75
		Jvalues(24) = 11.75
		Jvalues(25) = 11.75
		' The drag-50 plateau of 11.75 is 0.5 above the drag-0 plateau. In the 0–50 bracket, every
		' exact climb row from 9 to 13 therefore gives 11.25 + 0.5 * VarX.
		Jvalues(26) = 11.75
		' Drag-index 100 column. It is read directly when DragIndex = 100, and as an edge of the
		' 50–100 and 100–150 brackets.
		Evalues(0) = 0
		' The drag-100 column starts at 0.85 in row 1, only 0.05 above drag 50. By row 8 (climb
		' index 4) it holds 7.9 against 6 at drag 50.
		Evalues(1) = 0.85
		Evalues(2) = 1.5
		Evalues(3) = 2.5
		' Rows 3 to 6 of this column step by exactly 1.0 each (2.5, 3.5, 4.5, 5.5). Between climb
		' index 1.5 and 3 the drag-100 time is therefore one straight line of slope 2 per unit of
		' climb index, and ClimbIndex 2.75 gives 5.
		Evalues(4) = 3.5
		Evalues(5) = 4.5
		Evalues(6) = 5.5
		Evalues(7) = 6.6
		Evalues(8) = 7.9
		Evalues(9) = 9
		Evalues(10) = 10.1
		' The step from this row into row 12 is 1.4, the largest in the drag-100 column.
		' ClimbIndex 5.75 at drag 100 gives 11.4 + 1.4 * 0.5 = 12.1.
		Evalues(11) = 11.4
		' From row 12 (climb index 6) onward this column repeats 12.8.
		Evalues(12) = 12.8
		Evalues(13) = 12.8
		Evalues(14) = 12.8
		Evalues(15) = 12.8
		Evalues(16) = 12.8
		Evalues(17) = 12.8
		Evalues(18) = 12.8
		Evalues(19) = 12.8
		Evalues(20) = 12.8
		Evalues(21) = 12.8
		Evalues(22) = 12.8
		Evalues(23) = 12.8
		Evalues(24) = 12.8
		Evalues(25) = 12.8
		Evalues(26) = 12.8
		' Drag-index 150 column. It is read directly when DragIndex = 150, and as an edge of the
		' 100–150 and 150–200 brackets.
		Fvalues(0) = 0
		Fvalues(1) = 0.9
		Fvalues(2) = 1.6
		Fvalues(3) = 2.8
		Fvalues(4) = 4
		Fvalues(5) = 5.3
		Fvalues(6) = 6.8
		Fvalues(7) = 8
		Fvalues(8) = 9.5
		' Every row of the drag-150 column up to row 11 is above the drag-100 value. From row 12
		' on, its 12.5 plateau sits below the drag-100 plateau of 12.8. Three of its last four
		' steps, including this one into row 10, are 1.5.
		Fvalues(9) = 11
		' From row 10 (climb index 5) onward this column repeats 12.5.
		Fvalues(10) = 12.5
		Fvalues(11) = 12.5
		Fvalues(12) = 12.5
		Fvalues(13) = 12.5
		Fvalues(14) = 12.5
		Fvalues(15) = 12.5
		Fvalues(16) = 12.5
		Fvalues(17) = 12.5
		Fvalues(18) = 12.5
		Fvalues(19) = 12.5
		Fvalues(20) = 12.5
		Fvalues(21) = 12.5
		Fvalues(22) = 12.5
		Fvalues(23) = 12.5
		Fvalues(24) = 12.5
		Fvalues(25) = 12.5
		Fvalues(26) = 12.5
		' Drag-index 200 column. It is read directly when DragIndex = 200, and as an edge of the
		' 150–200 and 200–300 brackets.
		Gvalues(0) = 0
		Gvalues(1) = 1
		Gvalues(2) = 1.9
		Gvalues(3) = 3
		Gvalues(4) = 4.6
		Gvalues(5) = 6.2
		Gvalues(6) = 8
		' Row 7 rises by 2.1 into row 8, more than any earlier step of the drag-200 column.
		' ClimbIndex 3.75 at drag 200 gives 10 + 2.1 * 0.5 = 11.05.
		Gvalues(7) = 10
		' The plateau values are not ordered by drag: 12.8 at drag 100, 12.5 at 150, 12.1 at 200,
		' 13.1 at 300 and 13 at 400. At a high climb index the time can therefore fall as the drag
		' index rises, both at the columns and when interpolating between them.
		Gvalues(8) = 12.1
		Gvalues(9) = 12.1
		Gvalues(10) = 12.1
		Gvalues(11) = 12.1
		Gvalues(12) = 12.1
		Gvalues(13) = 12.1
		Gvalues(14) = 12.1
		Gvalues(15) = 12.1
		Gvalues(16) = 12.1
		Gvalues(17) = 12.1
		Gvalues(18) = 12.1
		Gvalues(19) = 12.1
		Gvalues(20) = 12.1
		Gvalues(21) = 12.1
		Gvalues(22) = 12.1
		Gvalues(23) = 12.1
		Gvalues(24) = 12.1
		Gvalues(25) = 12.1
		Gvalues(26) = 12.1
		' Drag-index 300 column. It is read directly when DragIndex = 300, and as an edge of the
		' 200–300 and 300–400 brackets.
		Hvalues(0) = 0
		Hvalues(1) = 1.1
		Hvalues(2) = 2.1
		Hvalues(3) = 3.8
		Hvalues(4) = 6
		' Row 5 rises by 4.1 into row 6, from 9 to 13.1. Between climb index 2.5 and 3 at drag
		' 300, the time therefore changes by 0.82 for each 0.1 of climb index.
		Hvalues(5) = 9
		' From row 6 (climb index 3) onward this column repeats 13.1.
		Hvalues(6) = 13.1
		Hvalues(7) = 13.1
		Hvalues(8) = 13.1
		Hvalues(9) = 13.1
		Hvalues(10) = 13.1
		Hvalues(11) = 13.1
		Hvalues(12) = 13.1
		Hvalues(13) = 13.1
		Hvalues(14) = 13.1
		Hvalues(15) = 13.1
		Hvalues(16) = 13.1
		Hvalues(17) = 13.1
		Hvalues(18) = 13.1
		Hvalues(19) = 13.1
		Hvalues(20) = 13.1
		Hvalues(21) = 13.1
		Hvalues(22) = 13.1
		Hvalues(23) = 13.1
		Hvalues(24) = 13.1
		Hvalues(25) = 13.1
		Hvalues(26) = 13.1
		' Drag-index 400 column. It is the highest column, so any drag index above 400 matches no
		' branch.
		Ivalues(0) = 0
		Ivalues(1) = 1.2
		Ivalues(2) = 2.5
		Ivalues(3) = 4.5
		' Row 4 rises by 5.5 into row 5, from 7.5 to 13, the largest single step in the whole
		' table. Between climb index 2 and 2.5 at drag 400, the time moves by 1.1 for each 0.1 of
		' climb index.
		Ivalues(4) = 7.5
		' From row 5 (climb index 2.5) onward this column repeats 13.
		Ivalues(5) = 13
		Ivalues(6) = 13
		Ivalues(7) = 13
		Ivalues(8) = 13
		Ivalues(9) = 13
		Ivalues(10) = 13
		Ivalues(11) = 13
		Ivalues(12) = 13
		Ivalues(13) = 13
		Ivalues(14) = 13
		Ivalues(15) = 13
		Ivalues(16) = 13
		Ivalues(17) = 13
		Ivalues(18) = 13
		Ivalues(19) = 13
		Ivalues(20) = 13
		Ivalues(21) = 13
		Ivalues(22) = 13
		Ivalues(23) = 13
		Ivalues(24) = 13
		Ivalues(25) = 13
		Ivalues(26) = 13


		' Drag Index = 0
		If DragIndex = 0 Then
			' Climb Index = 0
			If ClimbIndex = 0 Then
				' Both indexes are on grid points here, so the table entry is used directly with
				' no interpolation.
				TimeV = Cvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Between grid rows the time is linear in climb index. A - (A - B) * VarZ equals A
				' + (B - A) * VarZ, with VarZ running from 0 at the lower row to 1 at the upper
				' row.
				VarZ = (ClimbIndex - 0) / 0.5
				' For ClimbIndex 0.1 at drag 0, VarZ = 0.2, and 0 - (0 - 0.65) * 0.2 = 0.13.
				' Because row 0 is 0, this step reduces to 0.65 * VarZ.
				TimeV = Cvalues(0) - (Cvalues(0) - Cvalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				' The exact branch yields the same value the neighbouring interval formulas reach
				' at their ends (VarZ 1 below, 0 above). The time is therefore continuous across
				' grid points.
				TimeV = Cvalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				' Every multiple of 0.5 up to 13 is exact in binary floating point, so the = tests
				' match whenever the caller passes a grid value. A value a hair off a grid point
				' falls into the neighbouring interval and gives almost the same time.
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.75 at drag 0, VarZ = 0.5, and 0.65 - (0.65 - 1.25) * 0.5 =
				' 0.95.
				TimeV = Cvalues(1) - (Cvalues(1) - Cvalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Cvalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				' Subtracting the lower grid point before dividing by 0.5 keeps VarZ strictly
				' between 0 and 1. This branch admits only values strictly between 1 and 1.5, and
				' every interval branch follows the same pattern.
				VarZ = (ClimbIndex - 1) / 0.5
				' For ClimbIndex 1.2 at drag 0, VarZ = (1.2 - 1) / 0.5 = 0.4, and 1.25 - (1.25 -
				' 1.88) * 0.4 = 1.502.
				TimeV = Cvalues(2) - (Cvalues(2) - Cvalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Cvalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				' For ClimbIndex 1.6 at drag 0, VarZ = (1.6 - 1.5) / 0.5 = 0.2, and 1.88 - (1.88 -
				' 2.5) * 0.2 = 2.004.
				TimeV = Cvalues(3) - (Cvalues(3) - Cvalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Cvalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				TimeV = Cvalues(4) - (Cvalues(4) - Cvalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Cvalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				' For ClimbIndex 2.75 at drag 0, VarZ = 0.5, and 3.13 - (3.13 - 3.75) * 0.5 =
				' 3.44.
				TimeV = Cvalues(5) - (Cvalues(5) - Cvalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				TimeV = Cvalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				TimeV = Cvalues(6) - (Cvalues(6) - Cvalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Cvalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				TimeV = Cvalues(7) - (Cvalues(7) - Cvalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				TimeV = Cvalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				' For ClimbIndex 4.25 at drag 0, VarZ = 0.5, and 5 - (5 - 5.63) * 0.5 = 5.315.
				TimeV = Cvalues(8) - (Cvalues(8) - Cvalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Cvalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				TimeV = Cvalues(9) - (Cvalues(9) - Cvalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				TimeV = Cvalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Cvalues(10) - (Cvalues(10) - Cvalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Cvalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				TimeV = Cvalues(11) - (Cvalues(11) - Cvalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				TimeV = Cvalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Cvalues(12) - (Cvalues(12) - Cvalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Cvalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				' For ClimbIndex 6.75 at drag 0, VarZ = 0.5, and 8.13 - (8.13 - 8.75) * 0.5 =
				' 8.44.
				TimeV = Cvalues(13) - (Cvalues(13) - Cvalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				TimeV = Cvalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Cvalues(14) - (Cvalues(14) - Cvalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Cvalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Cvalues(15) - (Cvalues(15) - Cvalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Cvalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Cvalues(16) - (Cvalues(16) - Cvalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Cvalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				' This is the last drag-0 step whose two rows differ. Above ClimbIndex 9, the VarZ
				' worked out in each branch has no effect on the result.
				TimeV = Cvalues(17) - (Cvalues(17) - Cvalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Cvalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				' Inside the plateau both rows hold the same value, so interpolation returns 11.25
				' unchanged.
				TimeV = Cvalues(18) - (Cvalues(18) - Cvalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Cvalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Cvalues(19) - (Cvalues(19) - Cvalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Cvalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Cvalues(20) - (Cvalues(20) - Cvalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Cvalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Cvalues(21) - (Cvalues(21) - Cvalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Cvalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Cvalues(22) - (Cvalues(22) - Cvalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Cvalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Cvalues(23) - (Cvalues(23) - Cvalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Cvalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Cvalues(24) - (Cvalues(24) - Cvalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Cvalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Cvalues(25) - (Cvalues(25) - Cvalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Cvalues(26)
			End If

			' Drag Index = 50
		ElseIf DragIndex > 0 And DragIndex < 50 Then
			' VarX measures how far DragIndex lies from column 0 towards column 50. DragIndex 25
			' gives 25 / 50 = 0.5.
			VarX = (DragIndex - 0) / 50
			' VarX is worked out once, before the climb tests, and every branch in this bracket
			' uses it. It lies strictly between 0 and 1, because a DragIndex of exactly 0 or 50 is
			' caught by its own branch.
			If ClimbIndex = 0 Then
				' Row 0 is 0 in both columns, so no drag interpolation is needed at climb index 0.
				TimeV = Cvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Interpolate is passed, in order: the lower climb grid point, the 0.5 row
				' spacing, and the climb index. Then come the four corner values: lower row with
				' lower column, lower row with upper column, upper row with lower column, and
				' upper row with upper column. Last is the drag fraction VarX. Every
				' between-column branch below uses this same order.
				TimeV = Interpolate(0, 0.5, ClimbIndex, Cvalues(0), Jvalues(0), Cvalues(1), Jvalues(1), VarX)
			ElseIf ClimbIndex = 0.5 Then
				' On an exact climb row only the drag axis is interpolated. For ClimbIndex 0.5 and
				' DragIndex 25: 0.65 + (0.8 - 0.65) * 0.5 = 0.725.
				TimeV = Cvalues(1) + (Jvalues(1) - Cvalues(1)) * VarX
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				TimeV = Interpolate(0.5, 0.5, ClimbIndex, Cvalues(1), Jvalues(1), Cvalues(2), Jvalues(2), VarX)
			ElseIf ClimbIndex = 1 Then
				' For ClimbIndex 1 and DragIndex 25: 1.25 + (1.3 - 1.25) * 0.5 = 1.275. At this
				' row the two columns differ by only 0.05, so DragIndex barely moves the result.
				TimeV = Cvalues(2) + (Jvalues(2) - Cvalues(2)) * VarX
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				TimeV = Interpolate(1, 0.5, ClimbIndex, Cvalues(2), Jvalues(2), Cvalues(3), Jvalues(3), VarX)
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Cvalues(3) + (Jvalues(3) - Cvalues(3)) * VarX
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				TimeV = Interpolate(1.5, 0.5, ClimbIndex, Cvalues(3), Jvalues(3), Cvalues(4), Jvalues(4), VarX)
			ElseIf ClimbIndex = 2 Then
				' For ClimbIndex 2 and DragIndex 10, VarX = 0.2, and 2.5 + (2.9 - 2.5) * 0.2 =
				' 2.58.
				TimeV = Cvalues(4) + (Jvalues(4) - Cvalues(4)) * VarX
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				TimeV = Interpolate(2, 0.5, ClimbIndex, Cvalues(4), Jvalues(4), Cvalues(5), Jvalues(5), VarX)
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Cvalues(5) + (Jvalues(5) - Cvalues(5)) * VarX
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				TimeV = Interpolate(2.5, 0.5, ClimbIndex, Cvalues(5), Jvalues(5), Cvalues(6), Jvalues(6), VarX)
			ElseIf ClimbIndex = 3 Then
				TimeV = Cvalues(6) + (Jvalues(6) - Cvalues(6)) * VarX
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				TimeV = Interpolate(3, 0.5, ClimbIndex, Cvalues(6), Jvalues(6), Cvalues(7), Jvalues(7), VarX)
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Cvalues(7) + (Jvalues(7) - Cvalues(7)) * VarX
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				TimeV = Interpolate(3.5, 0.5, ClimbIndex, Cvalues(7), Jvalues(7), Cvalues(8), Jvalues(8), VarX)
			ElseIf ClimbIndex = 4 Then
				TimeV = Cvalues(8) + (Jvalues(8) - Cvalues(8)) * VarX
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				TimeV = Interpolate(4, 0.5, ClimbIndex, Cvalues(8), Jvalues(8), Cvalues(9), Jvalues(9), VarX)
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Cvalues(9) + (Jvalues(9) - Cvalues(9)) * VarX
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				TimeV = Interpolate(4.5, 0.5, ClimbIndex, Cvalues(9), Jvalues(9), Cvalues(10), Jvalues(10), VarX)
			ElseIf ClimbIndex = 5 Then
				' For ClimbIndex 5 and DragIndex 40, VarX = 0.8, and 6.25 + (7.8 - 6.25) * 0.8 =
				' 7.49.
				TimeV = Cvalues(10) + (Jvalues(10) - Cvalues(10)) * VarX
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				TimeV = Interpolate(5, 0.5, ClimbIndex, Cvalues(10), Jvalues(10), Cvalues(11), Jvalues(11), VarX)
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Cvalues(11) + (Jvalues(11) - Cvalues(11)) * VarX
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				TimeV = Interpolate(5.5, 0.5, ClimbIndex, Cvalues(11), Jvalues(11), Cvalues(12), Jvalues(12), VarX)
			ElseIf ClimbIndex = 6 Then
				TimeV = Cvalues(12) + (Jvalues(12) - Cvalues(12)) * VarX
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				TimeV = Interpolate(6, 0.5, ClimbIndex, Cvalues(12), Jvalues(12), Cvalues(13), Jvalues(13), VarX)
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Cvalues(13) + (Jvalues(13) - Cvalues(13)) * VarX
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				' The corner rows here are 13 and 14. Row 14 is where the drag-50 column reaches
				' its 11.75 plateau, while the drag-0 column keeps rising until row 18. From this
				' step on, only the drag-0 corners change between rows.
				TimeV = Interpolate(6.5, 0.5, ClimbIndex, Cvalues(13), Jvalues(13), Cvalues(14), Jvalues(14), VarX)
			ElseIf ClimbIndex = 7 Then
				' For ClimbIndex 7 and DragIndex 25: 8.75 + (11.75 - 8.75) * 0.5 = 10.25.
				TimeV = Cvalues(14) + (Jvalues(14) - Cvalues(14)) * VarX
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				TimeV = Interpolate(7, 0.5, ClimbIndex, Cvalues(14), Jvalues(14), Cvalues(15), Jvalues(15), VarX)
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Cvalues(15) + (Jvalues(15) - Cvalues(15)) * VarX
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				TimeV = Interpolate(7.5, 0.5, ClimbIndex, Cvalues(15), Jvalues(15), Cvalues(16), Jvalues(16), VarX)
			ElseIf ClimbIndex = 8 Then
				TimeV = Cvalues(16) + (Jvalues(16) - Cvalues(16)) * VarX
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				TimeV = Interpolate(8, 0.5, ClimbIndex, Cvalues(16), Jvalues(16), Cvalues(17), Jvalues(17), VarX)
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Cvalues(17) + (Jvalues(17) - Cvalues(17)) * VarX
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				' Corner rows 17 and 18: both drag-50 corners are 11.75, while the drag-0 corners
				' go from 10.63 to 11.25. This is the last step of the bracket in which any corner
				' differs between its two rows.
				TimeV = Interpolate(8.5, 0.5, ClimbIndex, Cvalues(17), Jvalues(17), Cvalues(18), Jvalues(18), VarX)
			ElseIf ClimbIndex = 9 Then
				TimeV = Cvalues(18) + (Jvalues(18) - Cvalues(18)) * VarX
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				TimeV = Interpolate(9, 0.5, ClimbIndex, Cvalues(18), Jvalues(18), Cvalues(19), Jvalues(19), VarX)
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Cvalues(19) + (Jvalues(19) - Cvalues(19)) * VarX
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				TimeV = Interpolate(9.5, 0.5, ClimbIndex, Cvalues(19), Jvalues(19), Cvalues(20), Jvalues(20), VarX)
			ElseIf ClimbIndex = 10 Then
				TimeV = Cvalues(20) + (Jvalues(20) - Cvalues(20)) * VarX
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				TimeV = Interpolate(10, 0.5, ClimbIndex, Cvalues(20), Jvalues(20), Cvalues(21), Jvalues(21), VarX)
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Cvalues(21) + (Jvalues(21) - Cvalues(21)) * VarX
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				TimeV = Interpolate(10.5, 0.5, ClimbIndex, Cvalues(21), Jvalues(21), Cvalues(22), Jvalues(22), VarX)
			ElseIf ClimbIndex = 11 Then
				TimeV = Cvalues(22) + (Jvalues(22) - Cvalues(22)) * VarX
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				TimeV = Interpolate(11, 0.5, ClimbIndex, Cvalues(22), Jvalues(22), Cvalues(23), Jvalues(23), VarX)
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Cvalues(23) + (Jvalues(23) - Cvalues(23)) * VarX
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				TimeV = Interpolate(11.5, 0.5, ClimbIndex, Cvalues(23), Jvalues(23), Cvalues(24), Jvalues(24), VarX)
			ElseIf ClimbIndex = 12 Then
				TimeV = Cvalues(24) + (Jvalues(24) - Cvalues(24)) * VarX
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				TimeV = Interpolate(12, 0.5, ClimbIndex, Cvalues(24), Jvalues(24), Cvalues(25), Jvalues(25), VarX)
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Cvalues(25) + (Jvalues(25) - Cvalues(25)) * VarX
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				TimeV = Interpolate(12.5, 0.5, ClimbIndex, Cvalues(25), Jvalues(25), Cvalues(26), Jvalues(26), VarX)
			ElseIf ClimbIndex = 13 Then
				' ClimbIndex 13 is the highest row tested. For DragIndex 25 it gives 11.25 +
				' (11.75 - 11.25) * 0.5 = 11.5.
				TimeV = Cvalues(26) + (Jvalues(26) - Cvalues(26)) * VarX
			End If

		ElseIf DragIndex = 50 Then
			' DragIndex sits exactly on the 50 column, so only the climb axis is interpolated,
			' within Jvalues.
			If ClimbIndex = 0 Then
				TimeV = Jvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				VarZ = (ClimbIndex - 0) / 0.5
				' For ClimbIndex 0.25 at drag 50, VarZ = 0.5, and 0 - (0 - 0.8) * 0.5 = 0.4.
				TimeV = Jvalues(0) - (Jvalues(0) - Jvalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				TimeV = Jvalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.6 at drag 50, VarZ = 0.2, and 0.8 - (0.8 - 1.3) * 0.2 = 0.9.
				TimeV = Jvalues(1) - (Jvalues(1) - Jvalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Jvalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				VarZ = (ClimbIndex - 1) / 0.5
				TimeV = Jvalues(2) - (Jvalues(2) - Jvalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Jvalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				' For ClimbIndex 1.75 at drag 50, VarZ = 0.5, and 2.1 - (2.1 - 2.9) * 0.5 = 2.5.
				TimeV = Jvalues(3) - (Jvalues(3) - Jvalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Jvalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				TimeV = Jvalues(4) - (Jvalues(4) - Jvalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Jvalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				TimeV = Jvalues(5) - (Jvalues(5) - Jvalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				TimeV = Jvalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				TimeV = Jvalues(6) - (Jvalues(6) - Jvalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Jvalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				' For ClimbIndex 3.75 at drag 50, VarZ = 0.5, and 5.1 - (5.1 - 6) * 0.5 = 5.55.
				TimeV = Jvalues(7) - (Jvalues(7) - Jvalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				TimeV = Jvalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				TimeV = Jvalues(8) - (Jvalues(8) - Jvalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Jvalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				TimeV = Jvalues(9) - (Jvalues(9) - Jvalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				TimeV = Jvalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Jvalues(10) - (Jvalues(10) - Jvalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Jvalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				TimeV = Jvalues(11) - (Jvalues(11) - Jvalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				TimeV = Jvalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Jvalues(12) - (Jvalues(12) - Jvalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Jvalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				' For ClimbIndex 6.75 at drag 50, VarZ = 0.5, and 10.8 - (10.8 - 11.75) * 0.5 =
				' 11.275.
				TimeV = Jvalues(13) - (Jvalues(13) - Jvalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				' From ClimbIndex 7 up to 13, the drag-50 branch gives 11.75, whether through an
				' exact test or through an interpolation step.
				TimeV = Jvalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Jvalues(14) - (Jvalues(14) - Jvalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Jvalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Jvalues(15) - (Jvalues(15) - Jvalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Jvalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Jvalues(16) - (Jvalues(16) - Jvalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Jvalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				TimeV = Jvalues(17) - (Jvalues(17) - Jvalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Jvalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				TimeV = Jvalues(18) - (Jvalues(18) - Jvalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Jvalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Jvalues(19) - (Jvalues(19) - Jvalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Jvalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Jvalues(20) - (Jvalues(20) - Jvalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Jvalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Jvalues(21) - (Jvalues(21) - Jvalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Jvalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Jvalues(22) - (Jvalues(22) - Jvalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Jvalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Jvalues(23) - (Jvalues(23) - Jvalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Jvalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Jvalues(24) - (Jvalues(24) - Jvalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Jvalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Jvalues(25) - (Jvalues(25) - Jvalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Jvalues(26)
			End If

			' Drag Index = 100
		ElseIf DragIndex > 50 And DragIndex < 100 Then 'Drag between 50 and 100, interpolate
			' VarX restarts at 0 on the drag-50 column. DragIndex 75 gives (75 - 50) / 50 = 0.5.
			VarX = (DragIndex - 50) / 50
			' The climb tests here repeat those of the 0–50 bracket one for one. Only the column
			' pair and the origin of VarX differ, so a change to the climb grid in one bracket has
			' to be repeated in every bracket and every exact-column branch.
			If ClimbIndex = 0 Then
				' Only the lower column is read at climb index 0, so the result here does not
				' depend on VarX. That equals the interpolated value only while row 0 holds the
				' same number in both columns.
				TimeV = Jvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Same argument order as in the 0–50 bracket, with Jvalues as the lower column and
				' Evalues as the upper.
				TimeV = Interpolate(0, 0.5, ClimbIndex, Jvalues(0), Evalues(0), Jvalues(1), Evalues(1), VarX)
			ElseIf ClimbIndex = 0.5 Then
				' For ClimbIndex 0.5 and DragIndex 75: 0.8 + (0.85 - 0.8) * 0.5 = 0.825.
				TimeV = Jvalues(1) + (Evalues(1) - Jvalues(1)) * VarX
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				TimeV = Interpolate(0.5, 0.5, ClimbIndex, Jvalues(1), Evalues(1), Jvalues(2), Evalues(2), VarX)
			ElseIf ClimbIndex = 1 Then
				' For ClimbIndex 1 and DragIndex 75: 1.3 + (1.5 - 1.3) * 0.5 = 1.4.
				TimeV = Jvalues(2) + (Evalues(2) - Jvalues(2)) * VarX
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				TimeV = Interpolate(1, 0.5, ClimbIndex, Jvalues(2), Evalues(2), Jvalues(3), Evalues(3), VarX)
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Jvalues(3) + (Evalues(3) - Jvalues(3)) * VarX
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				TimeV = Interpolate(1.5, 0.5, ClimbIndex, Jvalues(3), Evalues(3), Jvalues(4), Evalues(4), VarX)
			ElseIf ClimbIndex = 2 Then
				TimeV = Jvalues(4) + (Evalues(4) - Jvalues(4)) * VarX
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				TimeV = Interpolate(2, 0.5, ClimbIndex, Jvalues(4), Evalues(4), Jvalues(5), Evalues(5), VarX)
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Jvalues(5) + (Evalues(5) - Jvalues(5)) * VarX
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				TimeV = Interpolate(2.5, 0.5, ClimbIndex, Jvalues(5), Evalues(5), Jvalues(6), Evalues(6), VarX)
			ElseIf ClimbIndex = 3 Then
				' For ClimbIndex 3 and DragIndex 60, VarX = 0.2, and 4.4 + (5.5 - 4.4) * 0.2 =
				' 4.62.
				TimeV = Jvalues(6) + (Evalues(6) - Jvalues(6)) * VarX
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				TimeV = Interpolate(3, 0.5, ClimbIndex, Jvalues(6), Evalues(6), Jvalues(7), Evalues(7), VarX)
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Jvalues(7) + (Evalues(7) - Jvalues(7)) * VarX
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				TimeV = Interpolate(3.5, 0.5, ClimbIndex, Jvalues(7), Evalues(7), Jvalues(8), Evalues(8), VarX)
			ElseIf ClimbIndex = 4 Then
				TimeV = Jvalues(8) + (Evalues(8) - Jvalues(8)) * VarX
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				TimeV = Interpolate(4, 0.5, ClimbIndex, Jvalues(8), Evalues(8), Jvalues(9), Evalues(9), VarX)
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Jvalues(9) + (Evalues(9) - Jvalues(9)) * VarX
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				TimeV = Interpolate(4.5, 0.5, ClimbIndex, Jvalues(9), Evalues(9), Jvalues(10), Evalues(10), VarX)
			ElseIf ClimbIndex = 5 Then
				TimeV = Jvalues(10) + (Evalues(10) - Jvalues(10)) * VarX
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				TimeV = Interpolate(5, 0.5, ClimbIndex, Jvalues(10), Evalues(10), Jvalues(11), Evalues(11), VarX)
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Jvalues(11) + (Evalues(11) - Jvalues(11)) * VarX
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				TimeV = Interpolate(5.5, 0.5, ClimbIndex, Jvalues(11), Evalues(11), Jvalues(12), Evalues(12), VarX)
			ElseIf ClimbIndex = 6 Then
				' For ClimbIndex 6 and DragIndex 90, VarX = 0.8, and 9.75 + (12.8 - 9.75) * 0.8 =
				' 12.19.
				TimeV = Jvalues(12) + (Evalues(12) - Jvalues(12)) * VarX
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				TimeV = Interpolate(6, 0.5, ClimbIndex, Jvalues(12), Evalues(12), Jvalues(13), Evalues(13), VarX)
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Jvalues(13) + (Evalues(13) - Jvalues(13)) * VarX
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				' Corner rows 13 and 14: both drag-100 corners are 12.8, and the drag-50 corners
				' go from 10.8 to 11.75. From row 14 on, none of the four corners in this bracket
				' differs between rows.
				TimeV = Interpolate(6.5, 0.5, ClimbIndex, Jvalues(13), Evalues(13), Jvalues(14), Evalues(14), VarX)
			ElseIf ClimbIndex = 7 Then
				TimeV = Jvalues(14) + (Evalues(14) - Jvalues(14)) * VarX
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				TimeV = Interpolate(7, 0.5, ClimbIndex, Jvalues(14), Evalues(14), Jvalues(15), Evalues(15), VarX)
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Jvalues(15) + (Evalues(15) - Jvalues(15)) * VarX
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				TimeV = Interpolate(7.5, 0.5, ClimbIndex, Jvalues(15), Evalues(15), Jvalues(16), Evalues(16), VarX)
			ElseIf ClimbIndex = 8 Then
				TimeV = Jvalues(16) + (Evalues(16) - Jvalues(16)) * VarX
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				TimeV = Interpolate(8, 0.5, ClimbIndex, Jvalues(16), Evalues(16), Jvalues(17), Evalues(17), VarX)
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Jvalues(17) + (Evalues(17) - Jvalues(17)) * VarX
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				TimeV = Interpolate(8.5, 0.5, ClimbIndex, Jvalues(17), Evalues(17), Jvalues(18), Evalues(18), VarX)
			ElseIf ClimbIndex = 9 Then
				TimeV = Jvalues(18) + (Evalues(18) - Jvalues(18)) * VarX
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				TimeV = Interpolate(9, 0.5, ClimbIndex, Jvalues(18), Evalues(18), Jvalues(19), Evalues(19), VarX)
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Jvalues(19) + (Evalues(19) - Jvalues(19)) * VarX
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				TimeV = Interpolate(9.5, 0.5, ClimbIndex, Jvalues(19), Evalues(19), Jvalues(20), Evalues(20), VarX)
			ElseIf ClimbIndex = 10 Then
				TimeV = Jvalues(20) + (Evalues(20) - Jvalues(20)) * VarX
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				TimeV = Interpolate(10, 0.5, ClimbIndex, Jvalues(20), Evalues(20), Jvalues(21), Evalues(21), VarX)
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Jvalues(21) + (Evalues(21) - Jvalues(21)) * VarX
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				TimeV = Interpolate(10.5, 0.5, ClimbIndex, Jvalues(21), Evalues(21), Jvalues(22), Evalues(22), VarX)
			ElseIf ClimbIndex = 11 Then
				TimeV = Jvalues(22) + (Evalues(22) - Jvalues(22)) * VarX
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				TimeV = Interpolate(11, 0.5, ClimbIndex, Jvalues(22), Evalues(22), Jvalues(23), Evalues(23), VarX)
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Jvalues(23) + (Evalues(23) - Jvalues(23)) * VarX
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				TimeV = Interpolate(11.5, 0.5, ClimbIndex, Jvalues(23), Evalues(23), Jvalues(24), Evalues(24), VarX)
			ElseIf ClimbIndex = 12 Then
				TimeV = Jvalues(24) + (Evalues(24) - Jvalues(24)) * VarX
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				TimeV = Interpolate(12, 0.5, ClimbIndex, Jvalues(24), Evalues(24), Jvalues(25), Evalues(25), VarX)
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Jvalues(25) + (Evalues(25) - Jvalues(25)) * VarX
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				TimeV = Interpolate(12.5, 0.5, ClimbIndex, Jvalues(25), Evalues(25), Jvalues(26), Evalues(26), VarX)
			ElseIf ClimbIndex = 13 Then
				' For ClimbIndex 13 and DragIndex 75: 11.75 + (12.8 - 11.75) * 0.5 = 12.275.
				TimeV = Jvalues(26) + (Evalues(26) - Jvalues(26)) * VarX
			End If

		ElseIf DragIndex = 100 Then
			' DragIndex sits exactly on the 100 column, so only the climb axis is interpolated,
			' within Evalues.
			If ClimbIndex = 0 Then
				TimeV = Evalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				VarZ = (ClimbIndex - 0) / 0.5
				TimeV = Evalues(0) - (Evalues(0) - Evalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				TimeV = Evalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.75 at drag 100, VarZ = 0.5, and 0.85 - (0.85 - 1.5) * 0.5 =
				' 1.175.
				TimeV = Evalues(1) - (Evalues(1) - Evalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Evalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				VarZ = (ClimbIndex - 1) / 0.5
				TimeV = Evalues(2) - (Evalues(2) - Evalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Evalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				TimeV = Evalues(3) - (Evalues(3) - Evalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Evalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				' For ClimbIndex 2.25 at drag 100, VarZ = 0.5, and 3.5 - (3.5 - 4.5) * 0.5 = 4.
				TimeV = Evalues(4) - (Evalues(4) - Evalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Evalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				TimeV = Evalues(5) - (Evalues(5) - Evalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				TimeV = Evalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				' For ClimbIndex 3.25 at drag 100, VarZ = 0.5, and 5.5 - (5.5 - 6.6) * 0.5 = 6.05.
				TimeV = Evalues(6) - (Evalues(6) - Evalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Evalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				TimeV = Evalues(7) - (Evalues(7) - Evalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				TimeV = Evalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				TimeV = Evalues(8) - (Evalues(8) - Evalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Evalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				TimeV = Evalues(9) - (Evalues(9) - Evalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				TimeV = Evalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Evalues(10) - (Evalues(10) - Evalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Evalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				' For ClimbIndex 5.6 at drag 100, VarZ = 0.2, and 11.4 - (11.4 - 12.8) * 0.2 =
				' 11.68.
				TimeV = Evalues(11) - (Evalues(11) - Evalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				' ClimbIndex 6 is the first row of the 12.8 plateau. Every later test in this
				' branch gives the same value.
				TimeV = Evalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Evalues(12) - (Evalues(12) - Evalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Evalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				TimeV = Evalues(13) - (Evalues(13) - Evalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				TimeV = Evalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Evalues(14) - (Evalues(14) - Evalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Evalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Evalues(15) - (Evalues(15) - Evalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Evalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Evalues(16) - (Evalues(16) - Evalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Evalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				TimeV = Evalues(17) - (Evalues(17) - Evalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Evalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				TimeV = Evalues(18) - (Evalues(18) - Evalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Evalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Evalues(19) - (Evalues(19) - Evalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Evalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Evalues(20) - (Evalues(20) - Evalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Evalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Evalues(21) - (Evalues(21) - Evalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Evalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Evalues(22) - (Evalues(22) - Evalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Evalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Evalues(23) - (Evalues(23) - Evalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Evalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Evalues(24) - (Evalues(24) - Evalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Evalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Evalues(25) - (Evalues(25) - Evalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Evalues(26)
			End If

			' Drag Index = 150
		ElseIf DragIndex > 100 And DragIndex < 150 Then
			' VarX restarts at 0 on the drag-100 column. DragIndex 125 gives (125 - 100) / 50 =
			' 0.5.
			VarX = (DragIndex - 100) / 50
			' As in the other brackets, climb index 0 reads the lower column alone, here
			' Evalues(0), so TimeV is set to 0.
			If ClimbIndex = 0 Then
				TimeV = Evalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Same argument order as before, with Evalues as the lower column and Fvalues as
				' the upper.
				TimeV = Interpolate(0, 0.5, ClimbIndex, Evalues(0), Fvalues(0), Evalues(1), Fvalues(1), VarX)
			ElseIf ClimbIndex = 0.5 Then
				' For ClimbIndex 0.5 and DragIndex 125: 0.85 + (0.9 - 0.85) * 0.5 = 0.875.
				TimeV = Evalues(1) + (Fvalues(1) - Evalues(1)) * VarX
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				TimeV = Interpolate(0.5, 0.5, ClimbIndex, Evalues(1), Fvalues(1), Evalues(2), Fvalues(2), VarX)
			ElseIf ClimbIndex = 1 Then
				' For ClimbIndex 1 and DragIndex 125: 1.5 + (1.6 - 1.5) * 0.5 = 1.55.
				TimeV = Evalues(2) + (Fvalues(2) - Evalues(2)) * VarX
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				TimeV = Interpolate(1, 0.5, ClimbIndex, Evalues(2), Fvalues(2), Evalues(3), Fvalues(3), VarX)
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Evalues(3) + (Fvalues(3) - Evalues(3)) * VarX
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				TimeV = Interpolate(1.5, 0.5, ClimbIndex, Evalues(3), Fvalues(3), Evalues(4), Fvalues(4), VarX)
			ElseIf ClimbIndex = 2 Then
				TimeV = Evalues(4) + (Fvalues(4) - Evalues(4)) * VarX
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				TimeV = Interpolate(2, 0.5, ClimbIndex, Evalues(4), Fvalues(4), Evalues(5), Fvalues(5), VarX)
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Evalues(5) + (Fvalues(5) - Evalues(5)) * VarX
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				TimeV = Interpolate(2.5, 0.5, ClimbIndex, Evalues(5), Fvalues(5), Evalues(6), Fvalues(6), VarX)
			ElseIf ClimbIndex = 3 Then
				' For ClimbIndex 3 and DragIndex 110, VarX = 0.2, and 5.5 + (6.8 - 5.5) * 0.2 =
				' 5.76.
				TimeV = Evalues(6) + (Fvalues(6) - Evalues(6)) * VarX
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				TimeV = Interpolate(3, 0.5, ClimbIndex, Evalues(6), Fvalues(6), Evalues(7), Fvalues(7), VarX)
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Evalues(7) + (Fvalues(7) - Evalues(7)) * VarX
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				TimeV = Interpolate(3.5, 0.5, ClimbIndex, Evalues(7), Fvalues(7), Evalues(8), Fvalues(8), VarX)
			ElseIf ClimbIndex = 4 Then
				TimeV = Evalues(8) + (Fvalues(8) - Evalues(8)) * VarX
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				TimeV = Interpolate(4, 0.5, ClimbIndex, Evalues(8), Fvalues(8), Evalues(9), Fvalues(9), VarX)
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Evalues(9) + (Fvalues(9) - Evalues(9)) * VarX
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				TimeV = Interpolate(4.5, 0.5, ClimbIndex, Evalues(9), Fvalues(9), Evalues(10), Fvalues(10), VarX)
			ElseIf ClimbIndex = 5 Then
				' For ClimbIndex 5 and DragIndex 140, VarX = 0.8, and 10.1 + (12.5 - 10.1) * 0.8 =
				' 12.02.
				TimeV = Evalues(10) + (Fvalues(10) - Evalues(10)) * VarX
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				TimeV = Interpolate(5, 0.5, ClimbIndex, Evalues(10), Fvalues(10), Evalues(11), Fvalues(11), VarX)
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Evalues(11) + (Fvalues(11) - Evalues(11)) * VarX
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				TimeV = Interpolate(5.5, 0.5, ClimbIndex, Evalues(11), Fvalues(11), Evalues(12), Fvalues(12), VarX)
			ElseIf ClimbIndex = 6 Then
				' For ClimbIndex 6 and DragIndex 125: 12.8 + (12.5 - 12.8) * 0.5 = 12.65. The drag
				' difference is negative from this row on, so on the exact rows the time falls as
				' DragIndex rises through this bracket.
				TimeV = Evalues(12) + (Fvalues(12) - Evalues(12)) * VarX
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				TimeV = Interpolate(6, 0.5, ClimbIndex, Evalues(12), Fvalues(12), Evalues(13), Fvalues(13), VarX)
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Evalues(13) + (Fvalues(13) - Evalues(13)) * VarX
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				' Corner rows 13 and 14 both sit on the plateaus, with 12.8 on the drag-100 side
				' and 12.5 on the drag-150 side. The corners therefore do not differ between the
				' two rows.
				TimeV = Interpolate(6.5, 0.5, ClimbIndex, Evalues(13), Fvalues(13), Evalues(14), Fvalues(14), VarX)
			ElseIf ClimbIndex = 7 Then
				TimeV = Evalues(14) + (Fvalues(14) - Evalues(14)) * VarX
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				TimeV = Interpolate(7, 0.5, ClimbIndex, Evalues(14), Fvalues(14), Evalues(15), Fvalues(15), VarX)
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Evalues(15) + (Fvalues(15) - Evalues(15)) * VarX
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				TimeV = Interpolate(7.5, 0.5, ClimbIndex, Evalues(15), Fvalues(15), Evalues(16), Fvalues(16), VarX)
			ElseIf ClimbIndex = 8 Then
				TimeV = Evalues(16) + (Fvalues(16) - Evalues(16)) * VarX
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				TimeV = Interpolate(8, 0.5, ClimbIndex, Evalues(16), Fvalues(16), Evalues(17), Fvalues(17), VarX)
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Evalues(17) + (Fvalues(17) - Evalues(17)) * VarX
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				TimeV = Interpolate(8.5, 0.5, ClimbIndex, Evalues(17), Fvalues(17), Evalues(18), Fvalues(18), VarX)
			ElseIf ClimbIndex = 9 Then
				TimeV = Evalues(18) + (Fvalues(18) - Evalues(18)) * VarX
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				TimeV = Interpolate(9, 0.5, ClimbIndex, Evalues(18), Fvalues(18), Evalues(19), Fvalues(19), VarX)
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Evalues(19) + (Fvalues(19) - Evalues(19)) * VarX
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				TimeV = Interpolate(9.5, 0.5, ClimbIndex, Evalues(19), Fvalues(19), Evalues(20), Fvalues(20), VarX)
			ElseIf ClimbIndex = 10 Then
				TimeV = Evalues(20) + (Fvalues(20) - Evalues(20)) * VarX
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				TimeV = Interpolate(10, 0.5, ClimbIndex, Evalues(20), Fvalues(20), Evalues(21), Fvalues(21), VarX)
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Evalues(21) + (Fvalues(21) - Evalues(21)) * VarX
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				TimeV = Interpolate(10.5, 0.5, ClimbIndex, Evalues(21), Fvalues(21), Evalues(22), Fvalues(22), VarX)
			ElseIf ClimbIndex = 11 Then
				TimeV = Evalues(22) + (Fvalues(22) - Evalues(22)) * VarX
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				TimeV = Interpolate(11, 0.5, ClimbIndex, Evalues(22), Fvalues(22), Evalues(23), Fvalues(23), VarX)
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Evalues(23) + (Fvalues(23) - Evalues(23)) * VarX
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				TimeV = Interpolate(11.5, 0.5, ClimbIndex, Evalues(23), Fvalues(23), Evalues(24), Fvalues(24), VarX)
			ElseIf ClimbIndex = 12 Then
				TimeV = Evalues(24) + (Fvalues(24) - Evalues(24)) * VarX
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				TimeV = Interpolate(12, 0.5, ClimbIndex, Evalues(24), Fvalues(24), Evalues(25), Fvalues(25), VarX)
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Evalues(25) + (Fvalues(25) - Evalues(25)) * VarX
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				TimeV = Interpolate(12.5, 0.5, ClimbIndex, Evalues(25), Fvalues(25), Evalues(26), Fvalues(26), VarX)
			ElseIf ClimbIndex = 13 Then
				TimeV = Evalues(26) + (Fvalues(26) - Evalues(26)) * VarX
			End If

		ElseIf DragIndex = 150 Then
			' DragIndex sits exactly on the 150 column, so only the climb axis is interpolated,
			' within Fvalues.
			If ClimbIndex = 0 Then
				TimeV = Fvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				VarZ = (ClimbIndex - 0) / 0.5
				TimeV = Fvalues(0) - (Fvalues(0) - Fvalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				TimeV = Fvalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.75 at drag 150, VarZ = 0.5, and 0.9 - (0.9 - 1.6) * 0.5 = 1.25.
				TimeV = Fvalues(1) - (Fvalues(1) - Fvalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Fvalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				VarZ = (ClimbIndex - 1) / 0.5
				TimeV = Fvalues(2) - (Fvalues(2) - Fvalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Fvalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				' For ClimbIndex 1.75 at drag 150, VarZ = 0.5, and 2.8 - (2.8 - 4) * 0.5 = 3.4.
				TimeV = Fvalues(3) - (Fvalues(3) - Fvalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Fvalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				TimeV = Fvalues(4) - (Fvalues(4) - Fvalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Fvalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				' For ClimbIndex 2.75 at drag 150, VarZ = 0.5, and 5.3 - (5.3 - 6.8) * 0.5 = 6.05.
				TimeV = Fvalues(5) - (Fvalues(5) - Fvalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				TimeV = Fvalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				TimeV = Fvalues(6) - (Fvalues(6) - Fvalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Fvalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				TimeV = Fvalues(7) - (Fvalues(7) - Fvalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				TimeV = Fvalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				TimeV = Fvalues(8) - (Fvalues(8) - Fvalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Fvalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				' For ClimbIndex 4.75 at drag 150, VarZ = 0.5, and 11 - (11 - 12.5) * 0.5 = 11.75.
				TimeV = Fvalues(9) - (Fvalues(9) - Fvalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				' ClimbIndex 5 is the first row of the 12.5 plateau. Every later test in this
				' branch gives the same value.
				TimeV = Fvalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Fvalues(10) - (Fvalues(10) - Fvalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Fvalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				TimeV = Fvalues(11) - (Fvalues(11) - Fvalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				TimeV = Fvalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Fvalues(12) - (Fvalues(12) - Fvalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Fvalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				TimeV = Fvalues(13) - (Fvalues(13) - Fvalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				TimeV = Fvalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Fvalues(14) - (Fvalues(14) - Fvalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Fvalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Fvalues(15) - (Fvalues(15) - Fvalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Fvalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Fvalues(16) - (Fvalues(16) - Fvalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Fvalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				TimeV = Fvalues(17) - (Fvalues(17) - Fvalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Fvalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				TimeV = Fvalues(18) - (Fvalues(18) - Fvalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Fvalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Fvalues(19) - (Fvalues(19) - Fvalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Fvalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Fvalues(20) - (Fvalues(20) - Fvalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Fvalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Fvalues(21) - (Fvalues(21) - Fvalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Fvalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Fvalues(22) - (Fvalues(22) - Fvalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Fvalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Fvalues(23) - (Fvalues(23) - Fvalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Fvalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Fvalues(24) - (Fvalues(24) - Fvalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Fvalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Fvalues(25) - (Fvalues(25) - Fvalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Fvalues(26)
			End If

			' Drag Index = 200
		ElseIf DragIndex > 150 And DragIndex < 200 Then ' Drag between 150 and 200, interpolate
			' VarX restarts at 0 on the drag-150 column. DragIndex 175 gives (175 - 150) / 50 =
			' 0.5.
			VarX = (DragIndex - 150) / 50
			If ClimbIndex = 0 Then
				TimeV = Fvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Same argument order as before, with Fvalues as the lower column and Gvalues as
				' the upper.
				TimeV = Interpolate(0, 0.5, ClimbIndex, Fvalues(0), Gvalues(0), Fvalues(1), Gvalues(1), VarX)
			ElseIf ClimbIndex = 0.5 Then
				' For ClimbIndex 0.5 and DragIndex 175: 0.9 + (1 - 0.9) * 0.5 = 0.95.
				TimeV = Fvalues(1) + (Gvalues(1) - Fvalues(1)) * VarX
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				TimeV = Interpolate(0.5, 0.5, ClimbIndex, Fvalues(1), Gvalues(1), Fvalues(2), Gvalues(2), VarX)
			ElseIf ClimbIndex = 1 Then
				TimeV = Fvalues(2) + (Gvalues(2) - Fvalues(2)) * VarX
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				TimeV = Interpolate(1, 0.5, ClimbIndex, Fvalues(2), Gvalues(2), Fvalues(3), Gvalues(3), VarX)
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Fvalues(3) + (Gvalues(3) - Fvalues(3)) * VarX
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				TimeV = Interpolate(1.5, 0.5, ClimbIndex, Fvalues(3), Gvalues(3), Fvalues(4), Gvalues(4), VarX)
			ElseIf ClimbIndex = 2 Then
				TimeV = Fvalues(4) + (Gvalues(4) - Fvalues(4)) * VarX
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				TimeV = Interpolate(2, 0.5, ClimbIndex, Fvalues(4), Gvalues(4), Fvalues(5), Gvalues(5), VarX)
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Fvalues(5) + (Gvalues(5) - Fvalues(5)) * VarX
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				TimeV = Interpolate(2.5, 0.5, ClimbIndex, Fvalues(5), Gvalues(5), Fvalues(6), Gvalues(6), VarX)
			ElseIf ClimbIndex = 3 Then
				' For ClimbIndex 3 and DragIndex 160, VarX = 0.2, and 6.8 + (8 - 6.8) * 0.2 =
				' 7.04.
				TimeV = Fvalues(6) + (Gvalues(6) - Fvalues(6)) * VarX
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				TimeV = Interpolate(3, 0.5, ClimbIndex, Fvalues(6), Gvalues(6), Fvalues(7), Gvalues(7), VarX)
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Fvalues(7) + (Gvalues(7) - Fvalues(7)) * VarX
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				' Corner rows 7 and 8 hold 8 and 10 on the lower row and 9.5 and 12.1 on the upper
				' row. Row 8 is where the drag-200 column reaches its plateau.
				TimeV = Interpolate(3.5, 0.5, ClimbIndex, Fvalues(7), Gvalues(7), Fvalues(8), Gvalues(8), VarX)
			ElseIf ClimbIndex = 4 Then
				' For ClimbIndex 4 and DragIndex 175: 9.5 + (12.1 - 9.5) * 0.5 = 10.8.
				TimeV = Fvalues(8) + (Gvalues(8) - Fvalues(8)) * VarX
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				TimeV = Interpolate(4, 0.5, ClimbIndex, Fvalues(8), Gvalues(8), Fvalues(9), Gvalues(9), VarX)
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Fvalues(9) + (Gvalues(9) - Fvalues(9)) * VarX
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				TimeV = Interpolate(4.5, 0.5, ClimbIndex, Fvalues(9), Gvalues(9), Fvalues(10), Gvalues(10), VarX)
			ElseIf ClimbIndex = 5 Then
				' For ClimbIndex 5 and DragIndex 175: 12.5 + (12.1 - 12.5) * 0.5 = 12.3, below the
				' 12.5 at drag 150.
				TimeV = Fvalues(10) + (Gvalues(10) - Fvalues(10)) * VarX
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				TimeV = Interpolate(5, 0.5, ClimbIndex, Fvalues(10), Gvalues(10), Fvalues(11), Gvalues(11), VarX)
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Fvalues(11) + (Gvalues(11) - Fvalues(11)) * VarX
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				TimeV = Interpolate(5.5, 0.5, ClimbIndex, Fvalues(11), Gvalues(11), Fvalues(12), Gvalues(12), VarX)
			ElseIf ClimbIndex = 6 Then
				TimeV = Fvalues(12) + (Gvalues(12) - Fvalues(12)) * VarX
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				TimeV = Interpolate(6, 0.5, ClimbIndex, Fvalues(12), Gvalues(12), Fvalues(13), Gvalues(13), VarX)
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Fvalues(13) + (Gvalues(13) - Fvalues(13)) * VarX
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				TimeV = Interpolate(6.5, 0.5, ClimbIndex, Fvalues(13), Gvalues(13), Fvalues(14), Gvalues(14), VarX)
			ElseIf ClimbIndex = 7 Then
				TimeV = Fvalues(14) + (Gvalues(14) - Fvalues(14)) * VarX
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				TimeV = Interpolate(7, 0.5, ClimbIndex, Fvalues(14), Gvalues(14), Fvalues(15), Gvalues(15), VarX)
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Fvalues(15) + (Gvalues(15) - Fvalues(15)) * VarX
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				TimeV = Interpolate(7.5, 0.5, ClimbIndex, Fvalues(15), Gvalues(15), Fvalues(16), Gvalues(16), VarX)
			ElseIf ClimbIndex = 8 Then
				TimeV = Fvalues(16) + (Gvalues(16) - Fvalues(16)) * VarX
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				TimeV = Interpolate(8, 0.5, ClimbIndex, Fvalues(16), Gvalues(16), Fvalues(17), Gvalues(17), VarX)
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Fvalues(17) + (Gvalues(17) - Fvalues(17)) * VarX
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				TimeV = Interpolate(8.5, 0.5, ClimbIndex, Fvalues(17), Gvalues(17), Fvalues(18), Gvalues(18), VarX)
			ElseIf ClimbIndex = 9 Then
				TimeV = Fvalues(18) + (Gvalues(18) - Fvalues(18)) * VarX
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				TimeV = Interpolate(9, 0.5, ClimbIndex, Fvalues(18), Gvalues(18), Fvalues(19), Gvalues(19), VarX)
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Fvalues(19) + (Gvalues(19) - Fvalues(19)) * VarX
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				TimeV = Interpolate(9.5, 0.5, ClimbIndex, Fvalues(19), Gvalues(19), Fvalues(20), Gvalues(20), VarX)
			ElseIf ClimbIndex = 10 Then
				TimeV = Fvalues(20) + (Gvalues(20) - Fvalues(20)) * VarX
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				TimeV = Interpolate(10, 0.5, ClimbIndex, Fvalues(20), Gvalues(20), Fvalues(21), Gvalues(21), VarX)
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Fvalues(21) + (Gvalues(21) - Fvalues(21)) * VarX
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				TimeV = Interpolate(10.5, 0.5, ClimbIndex, Fvalues(21), Gvalues(21), Fvalues(22), Gvalues(22), VarX)
			ElseIf ClimbIndex = 11 Then
				TimeV = Fvalues(22) + (Gvalues(22) - Fvalues(22)) * VarX
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				TimeV = Interpolate(11, 0.5, ClimbIndex, Fvalues(22), Gvalues(22), Fvalues(23), Gvalues(23), VarX)
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Fvalues(23) + (Gvalues(23) - Fvalues(23)) * VarX
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				TimeV = Interpolate(11.5, 0.5, ClimbIndex, Fvalues(23), Gvalues(23), Fvalues(24), Gvalues(24), VarX)
			ElseIf ClimbIndex = 12 Then
				TimeV = Fvalues(24) + (Gvalues(24) - Fvalues(24)) * VarX
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				TimeV = Interpolate(12, 0.5, ClimbIndex, Fvalues(24), Gvalues(24), Fvalues(25), Gvalues(25), VarX)
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Fvalues(25) + (Gvalues(25) - Fvalues(25)) * VarX
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				TimeV = Interpolate(12.5, 0.5, ClimbIndex, Fvalues(25), Gvalues(25), Fvalues(26), Gvalues(26), VarX)
			ElseIf ClimbIndex = 13 Then
				' At ClimbIndex 13 this formula is 12.5 - 0.4 * VarX, so DragIndex 190 (VarX 0.8)
				' gives 12.18.
				TimeV = Fvalues(26) + (Gvalues(26) - Fvalues(26)) * VarX
			End If

		ElseIf DragIndex = 200 Then
			' DragIndex sits exactly on the 200 column, so only the climb axis is interpolated,
			' within Gvalues.
			If ClimbIndex = 0 Then
				TimeV = Gvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				VarZ = (ClimbIndex - 0) / 0.5
				TimeV = Gvalues(0) - (Gvalues(0) - Gvalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				TimeV = Gvalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.75 at drag 200, VarZ = 0.5, and 1 - (1 - 1.9) * 0.5 = 1.45.
				TimeV = Gvalues(1) - (Gvalues(1) - Gvalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Gvalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				VarZ = (ClimbIndex - 1) / 0.5
				TimeV = Gvalues(2) - (Gvalues(2) - Gvalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Gvalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				' For ClimbIndex 1.75 at drag 200, VarZ = 0.5, and 3 - (3 - 4.6) * 0.5 = 3.8.
				TimeV = Gvalues(3) - (Gvalues(3) - Gvalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Gvalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				TimeV = Gvalues(4) - (Gvalues(4) - Gvalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Gvalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				TimeV = Gvalues(5) - (Gvalues(5) - Gvalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				TimeV = Gvalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				' For ClimbIndex 3.25 at drag 200, VarZ = 0.5, and 8 - (8 - 10) * 0.5 = 9.
				TimeV = Gvalues(6) - (Gvalues(6) - Gvalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Gvalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				TimeV = Gvalues(7) - (Gvalues(7) - Gvalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				' ClimbIndex 4 is the first row of the 12.1 plateau. Every later test in this
				' branch gives the same value.
				TimeV = Gvalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				TimeV = Gvalues(8) - (Gvalues(8) - Gvalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Gvalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				TimeV = Gvalues(9) - (Gvalues(9) - Gvalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				TimeV = Gvalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Gvalues(10) - (Gvalues(10) - Gvalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Gvalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				TimeV = Gvalues(11) - (Gvalues(11) - Gvalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				TimeV = Gvalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Gvalues(12) - (Gvalues(12) - Gvalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Gvalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				TimeV = Gvalues(13) - (Gvalues(13) - Gvalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				TimeV = Gvalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Gvalues(14) - (Gvalues(14) - Gvalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Gvalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Gvalues(15) - (Gvalues(15) - Gvalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Gvalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Gvalues(16) - (Gvalues(16) - Gvalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Gvalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				TimeV = Gvalues(17) - (Gvalues(17) - Gvalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Gvalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				TimeV = Gvalues(18) - (Gvalues(18) - Gvalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Gvalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Gvalues(19) - (Gvalues(19) - Gvalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Gvalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Gvalues(20) - (Gvalues(20) - Gvalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Gvalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Gvalues(21) - (Gvalues(21) - Gvalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Gvalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Gvalues(22) - (Gvalues(22) - Gvalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Gvalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Gvalues(23) - (Gvalues(23) - Gvalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Gvalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Gvalues(24) - (Gvalues(24) - Gvalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Gvalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Gvalues(25) - (Gvalues(25) - Gvalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Gvalues(26)
			End If

			' Drag Index = 300
		ElseIf DragIndex > 200 And DragIndex < 300 Then
			' This drag bracket is 100 wide, not 50, so the divisor is 100. DragIndex 250 gives
			' (250 - 200) / 100 = 0.5. If the column spacing changes, this divisor has to change
			' with it, or VarX runs past 1 or stops short of it.
			VarX = (DragIndex - 200) / 100
			If ClimbIndex = 0 Then
				' At climb index 0 the wider 100-unit bracket makes no difference, since
				' Gvalues(0) is read alone and is 0.
				TimeV = Gvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Same argument order as before, with Gvalues as the lower column and Hvalues as
				' the upper. VarX here spans 100 drag units.
				TimeV = Interpolate(0, 0.5, ClimbIndex, Gvalues(0), Hvalues(0), Gvalues(1), Hvalues(1), VarX)
			ElseIf ClimbIndex = 0.5 Then
				' For ClimbIndex 0.5 and DragIndex 250: 1 + (1.1 - 1) * 0.5 = 1.05.
				TimeV = Gvalues(1) + (Hvalues(1) - Gvalues(1)) * VarX
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				TimeV = Interpolate(0.5, 0.5, ClimbIndex, Gvalues(1), Hvalues(1), Gvalues(2), Hvalues(2), VarX)
			ElseIf ClimbIndex = 1 Then
				' For ClimbIndex 1 and DragIndex 250: 1.9 + (2.1 - 1.9) * 0.5 = 2.
				TimeV = Gvalues(2) + (Hvalues(2) - Gvalues(2)) * VarX
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				TimeV = Interpolate(1, 0.5, ClimbIndex, Gvalues(2), Hvalues(2), Gvalues(3), Hvalues(3), VarX)
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Gvalues(3) + (Hvalues(3) - Gvalues(3)) * VarX
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				TimeV = Interpolate(1.5, 0.5, ClimbIndex, Gvalues(3), Hvalues(3), Gvalues(4), Hvalues(4), VarX)
			ElseIf ClimbIndex = 2 Then
				' For ClimbIndex 2 and DragIndex 220, VarX = 0.2, and 4.6 + (6 - 4.6) * 0.2 =
				' 4.88.
				TimeV = Gvalues(4) + (Hvalues(4) - Gvalues(4)) * VarX
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				TimeV = Interpolate(2, 0.5, ClimbIndex, Gvalues(4), Hvalues(4), Gvalues(5), Hvalues(5), VarX)
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Gvalues(5) + (Hvalues(5) - Gvalues(5)) * VarX
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				' Corner rows 5 and 6 hold 6.2 and 9 on the lower row and 8 and 13.1 on the upper
				' row. Across this step the drag-300 corner rises by 4.1, against 1.8 for the
				' drag-200 corner.
				TimeV = Interpolate(2.5, 0.5, ClimbIndex, Gvalues(5), Hvalues(5), Gvalues(6), Hvalues(6), VarX)
			ElseIf ClimbIndex = 3 Then
				' For ClimbIndex 3 and DragIndex 280, VarX = 0.8, and 8 + (13.1 - 8) * 0.8 =
				' 12.08, against 8 at drag 200 and 13.1 at drag 300.
				TimeV = Gvalues(6) + (Hvalues(6) - Gvalues(6)) * VarX
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				TimeV = Interpolate(3, 0.5, ClimbIndex, Gvalues(6), Hvalues(6), Gvalues(7), Hvalues(7), VarX)
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Gvalues(7) + (Hvalues(7) - Gvalues(7)) * VarX
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				TimeV = Interpolate(3.5, 0.5, ClimbIndex, Gvalues(7), Hvalues(7), Gvalues(8), Hvalues(8), VarX)
			ElseIf ClimbIndex = 4 Then
				' For ClimbIndex 4 and DragIndex 250: 12.1 + (13.1 - 12.1) * 0.5 = 12.6.
				TimeV = Gvalues(8) + (Hvalues(8) - Gvalues(8)) * VarX
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				TimeV = Interpolate(4, 0.5, ClimbIndex, Gvalues(8), Hvalues(8), Gvalues(9), Hvalues(9), VarX)
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Gvalues(9) + (Hvalues(9) - Gvalues(9)) * VarX
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				TimeV = Interpolate(4.5, 0.5, ClimbIndex, Gvalues(9), Hvalues(9), Gvalues(10), Hvalues(10), VarX)
			ElseIf ClimbIndex = 5 Then
				TimeV = Gvalues(10) + (Hvalues(10) - Gvalues(10)) * VarX
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				TimeV = Interpolate(5, 0.5, ClimbIndex, Gvalues(10), Hvalues(10), Gvalues(11), Hvalues(11), VarX)
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Gvalues(11) + (Hvalues(11) - Gvalues(11)) * VarX
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				TimeV = Interpolate(5.5, 0.5, ClimbIndex, Gvalues(11), Hvalues(11), Gvalues(12), Hvalues(12), VarX)
			ElseIf ClimbIndex = 6 Then
				TimeV = Gvalues(12) + (Hvalues(12) - Gvalues(12)) * VarX
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				TimeV = Interpolate(6, 0.5, ClimbIndex, Gvalues(12), Hvalues(12), Gvalues(13), Hvalues(13), VarX)
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Gvalues(13) + (Hvalues(13) - Gvalues(13)) * VarX
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				TimeV = Interpolate(6.5, 0.5, ClimbIndex, Gvalues(13), Hvalues(13), Gvalues(14), Hvalues(14), VarX)
			ElseIf ClimbIndex = 7 Then
				TimeV = Gvalues(14) + (Hvalues(14) - Gvalues(14)) * VarX
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				TimeV = Interpolate(7, 0.5, ClimbIndex, Gvalues(14), Hvalues(14), Gvalues(15), Hvalues(15), VarX)
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Gvalues(15) + (Hvalues(15) - Gvalues(15)) * VarX
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				TimeV = Interpolate(7.5, 0.5, ClimbIndex, Gvalues(15), Hvalues(15), Gvalues(16), Hvalues(16), VarX)
			ElseIf ClimbIndex = 8 Then
				TimeV = Gvalues(16) + (Hvalues(16) - Gvalues(16)) * VarX
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				TimeV = Interpolate(8, 0.5, ClimbIndex, Gvalues(16), Hvalues(16), Gvalues(17), Hvalues(17), VarX)
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Gvalues(17) + (Hvalues(17) - Gvalues(17)) * VarX
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				TimeV = Interpolate(8.5, 0.5, ClimbIndex, Gvalues(17), Hvalues(17), Gvalues(18), Hvalues(18), VarX)
			ElseIf ClimbIndex = 9 Then
				TimeV = Gvalues(18) + (Hvalues(18) - Gvalues(18)) * VarX
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				TimeV = Interpolate(9, 0.5, ClimbIndex, Gvalues(18), Hvalues(18), Gvalues(19), Hvalues(19), VarX)
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Gvalues(19) + (Hvalues(19) - Gvalues(19)) * VarX
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				TimeV = Interpolate(9.5, 0.5, ClimbIndex, Gvalues(19), Hvalues(19), Gvalues(20), Hvalues(20), VarX)
			ElseIf ClimbIndex = 10 Then
				TimeV = Gvalues(20) + (Hvalues(20) - Gvalues(20)) * VarX
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				TimeV = Interpolate(10, 0.5, ClimbIndex, Gvalues(20), Hvalues(20), Gvalues(21), Hvalues(21), VarX)
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Gvalues(21) + (Hvalues(21) - Gvalues(21)) * VarX
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				TimeV = Interpolate(10.5, 0.5, ClimbIndex, Gvalues(21), Hvalues(21), Gvalues(22), Hvalues(22), VarX)
			ElseIf ClimbIndex = 11 Then
				TimeV = Gvalues(22) + (Hvalues(22) - Gvalues(22)) * VarX
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				TimeV = Interpolate(11, 0.5, ClimbIndex, Gvalues(22), Hvalues(22), Gvalues(23), Hvalues(23), VarX)
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Gvalues(23) + (Hvalues(23) - Gvalues(23)) * VarX
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				TimeV = Interpolate(11.5, 0.5, ClimbIndex, Gvalues(23), Hvalues(23), Gvalues(24), Hvalues(24), VarX)
			ElseIf ClimbIndex = 12 Then
				TimeV = Gvalues(24) + (Hvalues(24) - Gvalues(24)) * VarX
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				TimeV = Interpolate(12, 0.5, ClimbIndex, Gvalues(24), Hvalues(24), Gvalues(25), Hvalues(25), VarX)
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Gvalues(25) + (Hvalues(25) - Gvalues(25)) * VarX
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				TimeV = Interpolate(12.5, 0.5, ClimbIndex, Gvalues(25), Hvalues(25), Gvalues(26), Hvalues(26), VarX)
			ElseIf ClimbIndex = 13 Then
				' At ClimbIndex 13 this formula is 12.1 + 1 * VarX, so DragIndex 250 gives 12.6,
				' the same as at climb index 4. Both columns are on their plateaus from row 8.
				TimeV = Gvalues(26) + (Hvalues(26) - Gvalues(26)) * VarX
			End If

		ElseIf DragIndex = 300 Then
			' DragIndex sits exactly on the 300 column, so only the climb axis is interpolated,
			' within Hvalues.
			If ClimbIndex = 0 Then
				TimeV = Hvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				VarZ = (ClimbIndex - 0) / 0.5
				TimeV = Hvalues(0) - (Hvalues(0) - Hvalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				TimeV = Hvalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.75 at drag 300, VarZ = 0.5, and 1.1 - (1.1 - 2.1) * 0.5 = 1.6.
				TimeV = Hvalues(1) - (Hvalues(1) - Hvalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Hvalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				VarZ = (ClimbIndex - 1) / 0.5
				' For ClimbIndex 1.25 at drag 300, VarZ = 0.5, and 2.1 - (2.1 - 3.8) * 0.5 = 2.95.
				TimeV = Hvalues(2) - (Hvalues(2) - Hvalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Hvalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				TimeV = Hvalues(3) - (Hvalues(3) - Hvalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Hvalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				' For ClimbIndex 2.25 at drag 300, VarZ = 0.5, and 6 - (6 - 9) * 0.5 = 7.5.
				TimeV = Hvalues(4) - (Hvalues(4) - Hvalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Hvalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				' For ClimbIndex 2.75 at drag 300, VarZ = 0.5, and 9 - (9 - 13.1) * 0.5 = 11.05.
				TimeV = Hvalues(5) - (Hvalues(5) - Hvalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				' ClimbIndex 3 is the first row of the 13.1 plateau. Every later test in this
				' branch gives the same value.
				TimeV = Hvalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				TimeV = Hvalues(6) - (Hvalues(6) - Hvalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Hvalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				TimeV = Hvalues(7) - (Hvalues(7) - Hvalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				TimeV = Hvalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				TimeV = Hvalues(8) - (Hvalues(8) - Hvalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Hvalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				TimeV = Hvalues(9) - (Hvalues(9) - Hvalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				TimeV = Hvalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Hvalues(10) - (Hvalues(10) - Hvalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Hvalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				TimeV = Hvalues(11) - (Hvalues(11) - Hvalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				TimeV = Hvalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Hvalues(12) - (Hvalues(12) - Hvalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Hvalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				TimeV = Hvalues(13) - (Hvalues(13) - Hvalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				TimeV = Hvalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Hvalues(14) - (Hvalues(14) - Hvalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Hvalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Hvalues(15) - (Hvalues(15) - Hvalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Hvalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Hvalues(16) - (Hvalues(16) - Hvalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Hvalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				TimeV = Hvalues(17) - (Hvalues(17) - Hvalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Hvalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				TimeV = Hvalues(18) - (Hvalues(18) - Hvalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Hvalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Hvalues(19) - (Hvalues(19) - Hvalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Hvalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Hvalues(20) - (Hvalues(20) - Hvalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Hvalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Hvalues(21) - (Hvalues(21) - Hvalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Hvalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Hvalues(22) - (Hvalues(22) - Hvalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Hvalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Hvalues(23) - (Hvalues(23) - Hvalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Hvalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Hvalues(24) - (Hvalues(24) - Hvalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Hvalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Hvalues(25) - (Hvalues(25) - Hvalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Hvalues(26)
			End If

			' Drag Index = 400
		ElseIf DragIndex > 300 And DragIndex < 400 Then
			' This bracket is also 100 wide. DragIndex 350 gives (350 - 300) / 100 = 0.5.
			VarX = (DragIndex - 300) / 100
			If ClimbIndex = 0 Then
				TimeV = Hvalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				' Same argument order as before, with Hvalues as the lower column and Ivalues as
				' the upper.
				TimeV = Interpolate(0, 0.5, ClimbIndex, Hvalues(0), Ivalues(0), Hvalues(1), Ivalues(1), VarX)
			ElseIf ClimbIndex = 0.5 Then
				' For ClimbIndex 0.5 and DragIndex 350: 1.1 + (1.2 - 1.1) * 0.5 = 1.15.
				TimeV = Hvalues(1) + (Ivalues(1) - Hvalues(1)) * VarX
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				TimeV = Interpolate(0.5, 0.5, ClimbIndex, Hvalues(1), Ivalues(1), Hvalues(2), Ivalues(2), VarX)
			ElseIf ClimbIndex = 1 Then
				TimeV = Hvalues(2) + (Ivalues(2) - Hvalues(2)) * VarX
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				TimeV = Interpolate(1, 0.5, ClimbIndex, Hvalues(2), Ivalues(2), Hvalues(3), Ivalues(3), VarX)
			ElseIf ClimbIndex = 1.5 Then
				' For ClimbIndex 1.5 and DragIndex 320, VarX = 0.2, and 3.8 + (4.5 - 3.8) * 0.2 =
				' 3.94.
				TimeV = Hvalues(3) + (Ivalues(3) - Hvalues(3)) * VarX
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				TimeV = Interpolate(1.5, 0.5, ClimbIndex, Hvalues(3), Ivalues(3), Hvalues(4), Ivalues(4), VarX)
			ElseIf ClimbIndex = 2 Then
				' For ClimbIndex 2 and DragIndex 350: 6 + (7.5 - 6) * 0.5 = 6.75.
				TimeV = Hvalues(4) + (Ivalues(4) - Hvalues(4)) * VarX
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				TimeV = Interpolate(2, 0.5, ClimbIndex, Hvalues(4), Ivalues(4), Hvalues(5), Ivalues(5), VarX)
			ElseIf ClimbIndex = 2.5 Then
				' For ClimbIndex 2.5 and DragIndex 380, VarX = 0.8, and 9 + (13 - 9) * 0.8 = 12.2.
				TimeV = Hvalues(5) + (Ivalues(5) - Hvalues(5)) * VarX
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				' Corner rows 5 and 6 hold 9 and 13 on the lower row and 13.1 and 13 on the upper
				' row. On the lower row the drag-400 corner is 4 higher, and on the upper row it
				' is 0.1 lower, so the direction of the drag effect flips within this one step.
				TimeV = Interpolate(2.5, 0.5, ClimbIndex, Hvalues(5), Ivalues(5), Hvalues(6), Ivalues(6), VarX)
			ElseIf ClimbIndex = 3 Then
				' This shows the plateau ordering at work. For ClimbIndex 3 and DragIndex 350,
				' 13.1 + (13 - 13.1) * 0.5 = 13.05, which is shorter than the 13.1 at drag 300.
				TimeV = Hvalues(6) + (Ivalues(6) - Hvalues(6)) * VarX
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				TimeV = Interpolate(3, 0.5, ClimbIndex, Hvalues(6), Ivalues(6), Hvalues(7), Ivalues(7), VarX)
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Hvalues(7) + (Ivalues(7) - Hvalues(7)) * VarX
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				TimeV = Interpolate(3.5, 0.5, ClimbIndex, Hvalues(7), Ivalues(7), Hvalues(8), Ivalues(8), VarX)
			ElseIf ClimbIndex = 4 Then
				TimeV = Hvalues(8) + (Ivalues(8) - Hvalues(8)) * VarX
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				TimeV = Interpolate(4, 0.5, ClimbIndex, Hvalues(8), Ivalues(8), Hvalues(9), Ivalues(9), VarX)
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Hvalues(9) + (Ivalues(9) - Hvalues(9)) * VarX
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				TimeV = Interpolate(4.5, 0.5, ClimbIndex, Hvalues(9), Ivalues(9), Hvalues(10), Ivalues(10), VarX)
			ElseIf ClimbIndex = 5 Then
				TimeV = Hvalues(10) + (Ivalues(10) - Hvalues(10)) * VarX
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				TimeV = Interpolate(5, 0.5, ClimbIndex, Hvalues(10), Ivalues(10), Hvalues(11), Ivalues(11), VarX)
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Hvalues(11) + (Ivalues(11) - Hvalues(11)) * VarX
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				TimeV = Interpolate(5.5, 0.5, ClimbIndex, Hvalues(11), Ivalues(11), Hvalues(12), Ivalues(12), VarX)
			ElseIf ClimbIndex = 6 Then
				TimeV = Hvalues(12) + (Ivalues(12) - Hvalues(12)) * VarX
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				TimeV = Interpolate(6, 0.5, ClimbIndex, Hvalues(12), Ivalues(12), Hvalues(13), Ivalues(13), VarX)
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Hvalues(13) + (Ivalues(13) - Hvalues(13)) * VarX
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				TimeV = Interpolate(6.5, 0.5, ClimbIndex, Hvalues(13), Ivalues(13), Hvalues(14), Ivalues(14), VarX)
			ElseIf ClimbIndex = 7 Then
				TimeV = Hvalues(14) + (Ivalues(14) - Hvalues(14)) * VarX
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				TimeV = Interpolate(7, 0.5, ClimbIndex, Hvalues(14), Ivalues(14), Hvalues(15), Ivalues(15), VarX)
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Hvalues(15) + (Ivalues(15) - Hvalues(15)) * VarX
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				TimeV = Interpolate(7.5, 0.5, ClimbIndex, Hvalues(15), Ivalues(15), Hvalues(16), Ivalues(16), VarX)
			ElseIf ClimbIndex = 8 Then
				TimeV = Hvalues(16) + (Ivalues(16) - Hvalues(16)) * VarX
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				TimeV = Interpolate(8, 0.5, ClimbIndex, Hvalues(16), Ivalues(16), Hvalues(17), Ivalues(17), VarX)
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Hvalues(17) + (Ivalues(17) - Hvalues(17)) * VarX
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				TimeV = Interpolate(8.5, 0.5, ClimbIndex, Hvalues(17), Ivalues(17), Hvalues(18), Ivalues(18), VarX)
			ElseIf ClimbIndex = 9 Then
				TimeV = Hvalues(18) + (Ivalues(18) - Hvalues(18)) * VarX
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				TimeV = Interpolate(9, 0.5, ClimbIndex, Hvalues(18), Ivalues(18), Hvalues(19), Ivalues(19), VarX)
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Hvalues(19) + (Ivalues(19) - Hvalues(19)) * VarX
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				TimeV = Interpolate(9.5, 0.5, ClimbIndex, Hvalues(19), Ivalues(19), Hvalues(20), Ivalues(20), VarX)
			ElseIf ClimbIndex = 10 Then
				TimeV = Hvalues(20) + (Ivalues(20) - Hvalues(20)) * VarX
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				TimeV = Interpolate(10, 0.5, ClimbIndex, Hvalues(20), Ivalues(20), Hvalues(21), Ivalues(21), VarX)
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Hvalues(21) + (Ivalues(21) - Hvalues(21)) * VarX
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				TimeV = Interpolate(10.5, 0.5, ClimbIndex, Hvalues(21), Ivalues(21), Hvalues(22), Ivalues(22), VarX)
			ElseIf ClimbIndex = 11 Then
				TimeV = Hvalues(22) + (Ivalues(22) - Hvalues(22)) * VarX
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				TimeV = Interpolate(11, 0.5, ClimbIndex, Hvalues(22), Ivalues(22), Hvalues(23), Ivalues(23), VarX)
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Hvalues(23) + (Ivalues(23) - Hvalues(23)) * VarX
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				TimeV = Interpolate(11.5, 0.5, ClimbIndex, Hvalues(23), Ivalues(23), Hvalues(24), Ivalues(24), VarX)
			ElseIf ClimbIndex = 12 Then
				TimeV = Hvalues(24) + (Ivalues(24) - Hvalues(24)) * VarX
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				TimeV = Interpolate(12, 0.5, ClimbIndex, Hvalues(24), Ivalues(24), Hvalues(25), Ivalues(25), VarX)
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Hvalues(25) + (Ivalues(25) - Hvalues(25)) * VarX
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				TimeV = Interpolate(12.5, 0.5, ClimbIndex, Hvalues(25), Ivalues(25), Hvalues(26), Ivalues(26), VarX)
			ElseIf ClimbIndex = 13 Then
				' For ClimbIndex 13 and DragIndex 350: 13.1 + (13 - 13.1) * 0.5 = 13.05, the same
				' as at every exact row from climb index 3.
				TimeV = Hvalues(26) + (Ivalues(26) - Hvalues(26)) * VarX
			End If

		ElseIf DragIndex = 400 Then
			' DragIndex sits exactly on the 400 column, so only the climb axis is interpolated,
			' within Ivalues.
			If ClimbIndex = 0 Then
				TimeV = Ivalues(0)
			ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
				VarZ = (ClimbIndex - 0) / 0.5
				TimeV = Ivalues(0) - (Ivalues(0) - Ivalues(1)) * VarZ
			ElseIf ClimbIndex = 0.5 Then
				TimeV = Ivalues(1)
			ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
				VarZ = (ClimbIndex - 0.5) / 0.5
				' For ClimbIndex 0.75 at drag 400, VarZ = 0.5, and 1.2 - (1.2 - 2.5) * 0.5 = 1.85.
				TimeV = Ivalues(1) - (Ivalues(1) - Ivalues(2)) * VarZ
			ElseIf ClimbIndex = 1 Then
				TimeV = Ivalues(2)
			ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
				VarZ = (ClimbIndex - 1) / 0.5
				' For ClimbIndex 1.25 at drag 400, VarZ = 0.5, and 2.5 - (2.5 - 4.5) * 0.5 = 3.5.
				TimeV = Ivalues(2) - (Ivalues(2) - Ivalues(3)) * VarZ
			ElseIf ClimbIndex = 1.5 Then
				TimeV = Ivalues(3)
			ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
				VarZ = (ClimbIndex - 1.5) / 0.5
				' For ClimbIndex 1.75 at drag 400, VarZ = 0.5, and 4.5 - (4.5 - 7.5) * 0.5 = 6.
				TimeV = Ivalues(3) - (Ivalues(3) - Ivalues(4)) * VarZ
			ElseIf ClimbIndex = 2 Then
				TimeV = Ivalues(4)
			ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
				VarZ = (ClimbIndex - 2) / 0.5
				' For ClimbIndex 2.25 at drag 400, VarZ = 0.5, and 7.5 - (7.5 - 13) * 0.5 = 10.25.
				TimeV = Ivalues(4) - (Ivalues(4) - Ivalues(5)) * VarZ
			ElseIf ClimbIndex = 2.5 Then
				TimeV = Ivalues(5)
			ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
				VarZ = (ClimbIndex - 2.5) / 0.5
				' Ivalues is flat at 13 from row 5, so every climb index from 2.5 to 13 returns 13
				' at drag 400.
				TimeV = Ivalues(5) - (Ivalues(5) - Ivalues(6)) * VarZ
			ElseIf ClimbIndex = 3 Then
				TimeV = Ivalues(6)
			ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
				VarZ = (ClimbIndex - 3) / 0.5
				TimeV = Ivalues(6) - (Ivalues(6) - Ivalues(7)) * VarZ
			ElseIf ClimbIndex = 3.5 Then
				TimeV = Ivalues(7)
			ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
				VarZ = (ClimbIndex - 3.5) / 0.5
				TimeV = Ivalues(7) - (Ivalues(7) - Ivalues(8)) * VarZ
			ElseIf ClimbIndex = 4 Then
				TimeV = Ivalues(8)
			ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
				VarZ = (ClimbIndex - 4) / 0.5
				TimeV = Ivalues(8) - (Ivalues(8) - Ivalues(9)) * VarZ
			ElseIf ClimbIndex = 4.5 Then
				TimeV = Ivalues(9)
			ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
				VarZ = (ClimbIndex - 4.5) / 0.5
				TimeV = Ivalues(9) - (Ivalues(9) - Ivalues(10)) * VarZ
			ElseIf ClimbIndex = 5 Then
				TimeV = Ivalues(10)
			ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
				VarZ = (ClimbIndex - 5) / 0.5
				TimeV = Ivalues(10) - (Ivalues(10) - Ivalues(11)) * VarZ
			ElseIf ClimbIndex = 5.5 Then
				TimeV = Ivalues(11)
			ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
				VarZ = (ClimbIndex - 5.5) / 0.5
				TimeV = Ivalues(11) - (Ivalues(11) - Ivalues(12)) * VarZ
			ElseIf ClimbIndex = 6 Then
				TimeV = Ivalues(12)
			ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
				VarZ = (ClimbIndex - 6) / 0.5
				TimeV = Ivalues(12) - (Ivalues(12) - Ivalues(13)) * VarZ
			ElseIf ClimbIndex = 6.5 Then
				TimeV = Ivalues(13)
			ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
				VarZ = (ClimbIndex - 6.5) / 0.5
				TimeV = Ivalues(13) - (Ivalues(13) - Ivalues(14)) * VarZ
			ElseIf ClimbIndex = 7 Then
				TimeV = Ivalues(14)
			ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
				VarZ = (ClimbIndex - 7) / 0.5
				TimeV = Ivalues(14) - (Ivalues(14) - Ivalues(15)) * VarZ
			ElseIf ClimbIndex = 7.5 Then
				TimeV = Ivalues(15)
			ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
				VarZ = (ClimbIndex - 7.5) / 0.5
				TimeV = Ivalues(15) - (Ivalues(15) - Ivalues(16)) * VarZ
			ElseIf ClimbIndex = 8 Then
				TimeV = Ivalues(16)
			ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
				VarZ = (ClimbIndex - 8) / 0.5
				TimeV = Ivalues(16) - (Ivalues(16) - Ivalues(17)) * VarZ
			ElseIf ClimbIndex = 8.5 Then
				TimeV = Ivalues(17)
			ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
				VarZ = (ClimbIndex - 8.5) / 0.5
				TimeV = Ivalues(17) - (Ivalues(17) - Ivalues(18)) * VarZ
			ElseIf ClimbIndex = 9 Then
				TimeV = Ivalues(18)
			ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
				VarZ = (ClimbIndex - 9) / 0.5
				TimeV = Ivalues(18) - (Ivalues(18) - Ivalues(19)) * VarZ
			ElseIf ClimbIndex = 9.5 Then
				TimeV = Ivalues(19)
			ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
				VarZ = (ClimbIndex - 9.5) / 0.5
				TimeV = Ivalues(19) - (Ivalues(19) - Ivalues(20)) * VarZ
			ElseIf ClimbIndex = 10 Then
				TimeV = Ivalues(20)
			ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
				VarZ = (ClimbIndex - 10) / 0.5
				TimeV = Ivalues(20) - (Ivalues(20) - Ivalues(21)) * VarZ
			ElseIf ClimbIndex = 10.5 Then
				TimeV = Ivalues(21)
			ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
				VarZ = (ClimbIndex - 10.5) / 0.5
				TimeV = Ivalues(21) - (Ivalues(21) - Ivalues(22)) * VarZ
			ElseIf ClimbIndex = 11 Then
				TimeV = Ivalues(22)
			ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
				VarZ = (ClimbIndex - 11) / 0.5
				TimeV = Ivalues(22) - (Ivalues(22) - Ivalues(23)) * VarZ
			ElseIf ClimbIndex = 11.5 Then
				TimeV = Ivalues(23)
			ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
				VarZ = (ClimbIndex - 11.5) / 0.5
				TimeV = Ivalues(23) - (Ivalues(23) - Ivalues(24)) * VarZ
			ElseIf ClimbIndex = 12 Then
				TimeV = Ivalues(24)
			ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
				VarZ = (ClimbIndex - 12) / 0.5
				TimeV = Ivalues(24) - (Ivalues(24) - Ivalues(25)) * VarZ
			ElseIf ClimbIndex = 12.5 Then
				TimeV = Ivalues(25)
			ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
				VarZ = (ClimbIndex - 12.5) / 0.5
				TimeV = Ivalues(25) - (Ivalues(25) - Ivalues(26)) * VarZ
			ElseIf ClimbIndex = 13 Then
				TimeV = Ivalues(26)
			End If

			' Adjust for non-std day
		End If

		' The correction runs after the table step whichever branch matched, or if none did. It
		' scales TimeV, so a 0 left by unmatched inputs stays 0 for any ISA_Dev. A NaN in either
		' index fails every = and > test and also ends with 0. ISA_Dev is an Integer, so the time
		' moves in whole 0.5% steps: a plateau time of 13.1 with ISA_Dev 20 gives 13.1 + 0.131 *
		' 10 = 14.41.
		If ISA_Dev < 0 Then
			' For colder-than-standard days the correction is multiplied by 0, so the time is
			' unchanged. An ISA_Dev of exactly 0 matches neither branch and is also left
			' unchanged.
			TimeV = TimeV + (TimeV / 100) * (0 * ISA_Dev) 'No change
		ElseIf ISA_Dev > 0 Then
			' Each degree above standard adds 0.5% of the chart time. A chart time of 10 with
			' ISA_Dev 10 gives 10 + (10 / 100) * (0.5 * 10) = 10.5. The increase is linear and has
			' no upper limit on ISA_Dev.
			TimeV = TimeV + (TimeV / 100) * (0.5 * ISA_Dev) '+.5% per degree
		End If

		' For in-range inputs the result is never negative. Every table entry is 0 or more,
		' interpolation stays between its corner values, and the ISA step only adds.
		MilClimbTime = TimeV
	End Function

End Class
