' Computes one Double from ClimbIndex, DragIndex and ISA_Dev by a two-way table lookup followed by
' a percentage correction. ABClimbDistance rebuilds seven 27-entry local arrays on every call.
' Each array belongs to one tabled drag value (0, 50, 100, 150, 200, 300 or 400), and each is
' sampled at climb-index steps of 0.5 from 0 to 13. An outer If chain on DragIndex selects either
' one array or a neighbouring pair, and an inner chain on ClimbIndex selects the half-step segment
' to interpolate in. The looked-up value is then raised or lowered by ISA_Dev, at a different rate
' for each sign, and returned.
Partial Public Class clsGE129

    ''' <summary>
    ''' The function returns 0 whenever no branch matches, because D0 is a local Double that starts
    ''' at 0. This happens for a DragIndex below 0 or above 400, and for a ClimbIndex below 0, above
    ''' 13 or NaN, since every comparison with NaN is false. The ISA_Dev step then multiplies 0 and
    ''' still yields 0, so callers cannot tell such a result from the genuine 0 that every table
    ''' holds at ClimbIndex 0. DragIndex is an Integer, so only whole drag values reach the bands,
    ''' while ClimbIndex is a Double and may fall anywhere between the half steps.
    ''' </summary>
    Public Function ABClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Double
        ' D0 carries the result through the lookup and the final correction. Dx has two meanings,
        ' depending on the branch. In the seven single-table branches it is the fractional
        ' position of ClimbIndex inside its 0.5-wide segment, recomputed in each ElseIf. In the
        ' six two-table branches it is set once, before the ClimbIndex chain, to the fractional
        ' position of DragIndex inside its drag band, and it then stays fixed for every climb
        ' case. When editing a branch, keep these meanings apart, or the blend will run along the
        ' wrong axis and give values from the wrong table mix.
        Dim D0 As Double, Dx As Double
        ' Dim X1(26) gives an upper bound of 26 in Visual Basic, so each array has 27 entries,
        ' indices 0 to 26. Index i corresponds to ClimbIndex i × 0.5; for example, ClimbIndex 3.5
        ' reads index 7. X1 is the table used at DragIndex 0, Xu at 50 and XA at 100. Index 26 is
        ' read only when ClimbIndex is exactly 13 or lies in the last segment above 12.5. No
        ' branch reads outside 0 to 26, because the ClimbIndex chain stops at 13.
        Dim X1(26) As Double, Xu(26) As Double, XA(26) As Double
        ' XB, XC, XD and XE are the tables for DragIndex 150, 200, 300 and 400. The tabled drags
        ' are 50 apart up to 200 and 100 apart after it. That is why the two-table bands below 200
        ' divide by 50 and the two bands above 200 divide by 100. Adding another drag table needs
        ' three changes: a new array here, a new exact-value branch in the DragIndex chain, and a
        ' split of the band it falls in, with the divisor for Dx adjusted in both halves.
        Dim XB(26) As Double, XC(26) As Double, XD(26) As Double, XE(26) As Double
        ' X1 rises by exactly 2.5 per half step, from 0 at index 0 to 47.5 at index 19 (ClimbIndex
        ' 9.5). It then repeats 47.5 through index 26. So at DragIndex 0, any ClimbIndex from 9.5
        ' to 13 gives 47.5 before the ISA_Dev correction, because both ends of each upper segment
        ' are equal. Worked case: ClimbIndex 3.2 lies in segment 3 to 3.5, so Dx = 0.2 / 0.5 = 0.4
        ' and the result is 15 + (17.5 − 15) × 0.4 = 16.
        X1(0) = 0 : X1(1) = 2.5 : X1(2) = 5 : X1(3) = 7.5 : X1(4) = 10 : X1(5) = 12.5 : X1(6) = 15 : X1(7) = 17.5 : X1(8) = 20 : X1(9) = 22.5 : X1(10) = 25 : X1(11) = 27.5 : X1(12) = 30 : X1(13) = 32.5 : X1(14) = 35 : X1(15) = 37.5 : X1(16) = 40 : X1(17) = 42.5 : X1(18) = 45 : X1(19) = 47.5 : X1(20) = 47.5 : X1(21) = 47.5 : X1(22) = 47.5 : X1(23) = 47.5 : X1(24) = 47.5 : X1(25) = 47.5 : X1(26) = 47.5
        ' Xu starts at 0 and reaches 57 at index 17 (ClimbIndex 8.5); every entry after that is
        ' 57. Its steps are uneven: 2.9 at the bottom, growing to 3.9 and 4.0 near the top.
        ' Results between breakpoints therefore follow a piecewise-linear curve, not one straight
        ' line. Worked case at DragIndex 50 and ClimbIndex 2.25: Dx = (2.25 − 2) / 0.5 = 0.5, and
        ' Xu(4) = 11.5 and Xu(5) = 14.5 give 11.5 + 3 × 0.5 = 13.
        Xu(0) = 0 : Xu(1) = 2.9 : Xu(2) = 5.8 : Xu(3) = 8.7 : Xu(4) = 11.5 : Xu(5) = 14.5 : Xu(6) = 17.5 : Xu(7) = 20.8 : Xu(8) = 24 : Xu(9) = 27.3 : Xu(10) = 30.5 : Xu(11) = 33.9 : Xu(12) = 37.2 : Xu(13) = 41.1 : Xu(14) = 45 : Xu(15) = 49 : Xu(16) = 53 : Xu(17) = 57 : Xu(18) = 57 : Xu(19) = 57 : Xu(20) = 57 : Xu(21) = 57 : Xu(22) = 57 : Xu(23) = 57 : Xu(24) = 57 : Xu(25) = 57 : Xu(26) = 57
        ' XA levels off at 56.5 from index 16 (ClimbIndex 8), which is below Xu's final 57. At
        ' high climb indices the value therefore falls slightly as DragIndex rises from 50 to 100.
        ' Worked case at ClimbIndex 13 and DragIndex 75: Dx = 25 / 50 = 0.5 and the
        ' exact-breakpoint blend gives 57 + (56.5 − 57) × 0.5 = 56.75, lower than the 57 at
        ' DragIndex 50. Lower down, XA stays above Xu; at index 8 it is 26 against 24.
        XA(0) = 0 : XA(1) = 3 : XA(2) = 5.9 : XA(3) = 9.2 : XA(4) = 12.5 : XA(5) = 15.8 : XA(6) = 19 : XA(7) = 22.5 : XA(8) = 26 : XA(9) = 29.8 : XA(10) = 33.5 : XA(11) = 37.2 : XA(12) = 40.8 : XA(13) = 44.5 : XA(14) = 48.5 : XA(15) = 52 : XA(16) = 56.5 : XA(17) = 56.5 : XA(18) = 56.5 : XA(19) = 56.5 : XA(20) = 56.5 : XA(21) = 56.5 : XA(22) = 56.5 : XA(23) = 56.5 : XA(24) = 56.5 : XA(25) = 56.5 : XA(26) = 56.5
        ' XB levels off at 57 from index 15 (ClimbIndex 7.5). Just before that, its steps are 3.3
        ' from index 12 to 13 and 4.2 from index 13 to 14, so the slope changes within the upper
        ' segments. Worked case at DragIndex 150 and ClimbIndex 6.75: the segment is 6.5 to 7, Dx
        ' = 0.25 / 0.5 = 0.5, and XB(13) = 48.3 and XB(14) = 52.5 give 48.3 + 4.2 × 0.5 = 50.4.
        XB(0) = 0 : XB(1) = 3.1 : XB(2) = 6.2 : XB(3) = 10 : XB(4) = 13.8 : XB(5) = 17.5 : XB(6) = 21.2 : XB(7) = 25.1 : XB(8) = 29 : XB(9) = 32.9 : XB(10) = 36.8 : XB(11) = 40.9 : XB(12) = 45 : XB(13) = 48.3 : XB(14) = 52.5 : XB(15) = 57 : XB(16) = 57 : XB(17) = 57 : XB(18) = 57 : XB(19) = 57 : XB(20) = 57 : XB(21) = 57 : XB(22) = 57 : XB(23) = 57 : XB(24) = 57 : XB(25) = 57 : XB(26) = 57
        ' XC levels off at 57.8 from index 14 (ClimbIndex 7), so at DragIndex 200 every ClimbIndex
        ' from 7 to 13 returns 57.8 before correction. At the bottom its first step is 3.8. Worked
        ' case at ClimbIndex 0.25: Dx = 0.25 / 0.5 = 0.5 and the result is 0 + 3.8 × 0.5 = 1.9.
        ' The largest single step is 4.8, from XC(13) = 53 to XC(14) = 57.8.
        XC(0) = 0 : XC(1) = 3.8 : XC(2) = 7.5 : XC(3) = 11.5 : XC(4) = 15.5 : XC(5) = 19.5 : XC(6) = 23.5 : XC(7) = 27.8 : XC(8) = 32 : XC(9) = 36 : XC(10) = 40 : XC(11) = 44.1 : XC(12) = 48.2 : XC(13) = 53 : XC(14) = 57.8 : XC(15) = 57.8 : XC(16) = 57.8 : XC(17) = 57.8 : XC(18) = 57.8 : XC(19) = 57.8 : XC(20) = 57.8 : XC(21) = 57.8 : XC(22) = 57.8 : XC(23) = 57.8 : XC(24) = 57.8 : XC(25) = 57.8 : XC(26) = 57.8
        ' XD levels off at 59 from index 12 (ClimbIndex 6), the highest final value of the seven
        ' arrays. Worked case at DragIndex 300 and ClimbIndex 4.4: the segment is 4 to 4.5, Dx =
        ' 0.4 / 0.5 = 0.8, and XD(8) = 38.5 and XD(9) = 43.8 give 38.5 + 5.3 × 0.8 = 42.74. Its
        ' lower steps run from 4.5 to 5.3, steeper than in X1 at the same indices.
        XD(0) = 0 : XD(1) = 4.5 : XD(2) = 9 : XD(3) = 13.8 : XD(4) = 18.5 : XD(5) = 23.5 : XD(6) = 28.5 : XD(7) = 33.5 : XD(8) = 38.5 : XD(9) = 43.8 : XD(10) = 49 : XD(11) = 54 : XD(12) = 59 : XD(13) = 59 : XD(14) = 59 : XD(15) = 59 : XD(16) = 59 : XD(17) = 59 : XD(18) = 59 : XD(19) = 59 : XD(20) = 59 : XD(21) = 59 : XD(22) = 59 : XD(23) = 59 : XD(24) = 59 : XD(25) = 59 : XD(26) = 59
        ' XE levels off at 55.8 from index 10 (ClimbIndex 5), below XD's 59. At high climb indices
        ' the result therefore drops as DragIndex moves from 300 to 400. Worked case at ClimbIndex
        ' 13 and DragIndex 350: Dx = 50 / 100 = 0.5 and the blend is 59 + (55.8 − 59) × 0.5 =
        ' 57.4. DragIndex 400 is the highest value handled; 401 or more matches no branch and
        ' returns 0.
        XE(0) = 0 : XE(1) = 5 : XE(2) = 10 : XE(3) = 15.5 : XE(4) = 21 : XE(5) = 26.9 : XE(6) = 32.8 : XE(7) = 38.5 : XE(8) = 44.2 : XE(9) = 50 : XE(10) = 55.8 : XE(11) = 55.8 : XE(12) = 55.8 : XE(13) = 55.8 : XE(14) = 55.8 : XE(15) = 55.8 : XE(16) = 55.8 : XE(17) = 55.8 : XE(18) = 55.8 : XE(19) = 55.8 : XE(20) = 55.8 : XE(21) = 55.8 : XE(22) = 55.8 : XE(23) = 55.8 : XE(24) = 55.8 : XE(25) = 55.8 : XE(26) = 55.8
        ' The outer chain splits DragIndex into thirteen cases in ascending order. An exact match
        ' on one of the seven tabled drags uses that table alone. Each of the six open intervals
        ' between neighbouring tabled drags blends the two tables on either side. Equality tests
        ' and strict inequalities together cover every integer from 0 to 400 exactly once, with no
        ' gap or overlap. An Integer outside that range falls through every test and leaves D0 at
        ' 0.
        If DragIndex = 0 Then
            ' Within one table the climb chain has 53 cases: 27 exact breakpoints (0, 0.5, … 13)
            ' and the 26 open segments between them. For a segment starting at c, Dx = (ClimbIndex
            ' − c) / 0.5 runs from 0 to 1. X(i) − (X(i) − X(i+1)) × Dx equals X(i) + (X(i+1) −
            ' X(i)) × Dx, which is plain linear interpolation. The equality cases are required
            ' because every segment test is strict; removing one would make that exact ClimbIndex
            ' match nothing and return 0. Worked case: ClimbIndex 0.3 gives Dx 0.6 and 2.5 × 0.6 =
            ' 1.5.
            If ClimbIndex = 0 Then : D0 = X1(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = X1(0) - (X1(0) - X1(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = X1(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = X1(1) - (X1(1) - X1(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = X1(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = X1(2) - (X1(2) - X1(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = X1(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = X1(3) - (X1(3) - X1(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = X1(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = X1(4) - (X1(4) - X1(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = X1(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = X1(5) - (X1(5) - X1(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = X1(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = X1(6) - (X1(6) - X1(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = X1(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = X1(7) - (X1(7) - X1(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = X1(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = X1(8) - (X1(8) - X1(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = X1(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = X1(9) - (X1(9) - X1(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = X1(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = X1(10) - (X1(10) - X1(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = X1(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = X1(11) - (X1(11) - X1(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = X1(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = X1(12) - (X1(12) - X1(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = X1(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = X1(13) - (X1(13) - X1(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = X1(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = X1(14) - (X1(14) - X1(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = X1(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = X1(15) - (X1(15) - X1(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = X1(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = X1(16) - (X1(16) - X1(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = X1(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = X1(17) - (X1(17) - X1(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = X1(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = X1(18) - (X1(18) - X1(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = X1(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = X1(19) - (X1(19) - X1(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = X1(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = X1(20) - (X1(20) - X1(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = X1(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = X1(21) - (X1(21) - X1(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = X1(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = X1(22) - (X1(22) - X1(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = X1(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = X1(23) - (X1(23) - X1(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = X1(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = X1(24) - (X1(24) - X1(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = X1(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = X1(25) - (X1(25) - X1(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = X1(26)
            End If
        ElseIf (DragIndex > 0) And (DragIndex < 50) Then
            ' Dx is the share of the way from the DragIndex 0 table to the DragIndex 50 table, and
            ' it stays fixed for the whole ClimbIndex chain below; DragIndex 20 gives 0.4. The #
            ' suffix makes 50 a Double literal, and the Visual Basic / operator always divides in
            ' floating point, so an Integer DragIndex is not truncated. Subtracting 0 keeps the
            ' same form as the other bands, which subtract their lower tabled drag.
            Dx = (DragIndex - 0) / 50#
            ' At each exact ClimbIndex breakpoint, this band blends the two tables' entries at
            ' that index directly by Dx. In each open segment it passes Interpolate, in order: the
            ' segment start, the 0.5 spacing, ClimbIndex, the lower table's entry at i, the upper
            ' table's at i, the lower table's at i+1, the upper table's at i+1, and Dx.
            ' Interpolate's return value becomes D0. Worked case at ClimbIndex 2 and DragIndex 20:
            ' 10 + (11.5 − 10) × 0.4 = 10.6. At ClimbIndex 0 both tables hold 0, so X1(0) is used
            ' unblended.
            If ClimbIndex = 0# Then : D0 = X1(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : D0 = Interpolate(0, 0.5, ClimbIndex, X1(0), Xu(0), X1(1), Xu(1), Dx)
            ElseIf ClimbIndex = 0.5 Then : D0 = X1(1) + (Xu(1) - X1(1)) * Dx
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : D0 = Interpolate(0.5, 0.5, ClimbIndex, X1(1), Xu(1), X1(2), Xu(2), Dx)
            ElseIf ClimbIndex = 1 Then : D0 = X1(2) + (Xu(2) - X1(2)) * Dx
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : D0 = Interpolate(1, 0.5, ClimbIndex, X1(2), Xu(2), X1(3), Xu(3), Dx)
            ElseIf ClimbIndex = 1.5 Then : D0 = X1(3) + (Xu(3) - X1(3)) * Dx
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : D0 = Interpolate(1.5, 0.5, ClimbIndex, X1(3), Xu(3), X1(4), Xu(4), Dx)
            ElseIf ClimbIndex = 2 Then : D0 = X1(4) + (Xu(4) - X1(4)) * Dx
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : D0 = Interpolate(2, 0.5, ClimbIndex, X1(4), Xu(4), X1(5), Xu(5), Dx)
            ElseIf ClimbIndex = 2.5 Then : D0 = X1(5) + (Xu(5) - X1(5)) * Dx
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : D0 = Interpolate(2.5, 0.5, ClimbIndex, X1(5), Xu(5), X1(6), Xu(6), Dx)
            ElseIf ClimbIndex = 3 Then : D0 = X1(6) + (Xu(6) - X1(6)) * Dx
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : D0 = Interpolate(3, 0.5, ClimbIndex, X1(6), Xu(6), X1(7), Xu(7), Dx)
            ElseIf ClimbIndex = 3.5 Then : D0 = X1(7) + (Xu(7) - X1(7)) * Dx
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : D0 = Interpolate(3.5, 0.5, ClimbIndex, X1(7), Xu(7), X1(8), Xu(8), Dx)
            ElseIf ClimbIndex = 4 Then : D0 = X1(8) + (Xu(8) - X1(8)) * Dx
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : D0 = Interpolate(4, 0.5, ClimbIndex, X1(8), Xu(8), X1(9), Xu(9), Dx)
            ElseIf ClimbIndex = 4.5 Then : D0 = X1(9) + (Xu(9) - X1(9)) * Dx
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : D0 = Interpolate(4.5, 0.5, ClimbIndex, X1(9), Xu(9), X1(10), Xu(10), Dx)
            ElseIf ClimbIndex = 5 Then : D0 = X1(10) + (Xu(10) - X1(10)) * Dx
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : D0 = Interpolate(5, 0.5, ClimbIndex, X1(10), Xu(10), X1(11), Xu(11), Dx)
            ElseIf ClimbIndex = 5.5 Then : D0 = X1(11) + (Xu(11) - X1(11)) * Dx
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : D0 = Interpolate(5.5, 0.5, ClimbIndex, X1(11), Xu(11), X1(12), Xu(12), Dx)
            ElseIf ClimbIndex = 6 Then : D0 = X1(12) + (Xu(12) - X1(12)) * Dx
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : D0 = Interpolate(6, 0.5, ClimbIndex, X1(12), Xu(12), X1(13), Xu(13), Dx)
            ElseIf ClimbIndex = 6.5 Then : D0 = X1(13) + (Xu(13) - X1(13)) * Dx
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : D0 = Interpolate(6.5, 0.5, ClimbIndex, X1(13), Xu(13), X1(14), Xu(14), Dx)
            ElseIf ClimbIndex = 7 Then : D0 = X1(14) + (Xu(14) - X1(14)) * Dx
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : D0 = Interpolate(7, 0.5, ClimbIndex, X1(14), Xu(14), X1(15), Xu(15), Dx)
            ElseIf ClimbIndex = 7.5 Then : D0 = X1(15) + (Xu(15) - X1(15)) * Dx
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : D0 = Interpolate(7.5, 0.5, ClimbIndex, X1(15), Xu(15), X1(16), Xu(16), Dx)
            ElseIf ClimbIndex = 8 Then : D0 = X1(16) + (Xu(16) - X1(16)) * Dx
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : D0 = Interpolate(8, 0.5, ClimbIndex, X1(16), Xu(16), X1(17), Xu(17), Dx)
            ElseIf ClimbIndex = 8.5 Then : D0 = X1(17) + (Xu(17) - X1(17)) * Dx
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : D0 = Interpolate(8.5, 0.5, ClimbIndex, X1(17), Xu(17), X1(18), Xu(18), Dx)
            ElseIf ClimbIndex = 9 Then : D0 = X1(18) + (Xu(18) - X1(18)) * Dx
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : D0 = Interpolate(9, 0.5, ClimbIndex, X1(18), Xu(18), X1(19), Xu(19), Dx)
            ElseIf ClimbIndex = 9.5 Then : D0 = X1(19) + (Xu(19) - X1(19)) * Dx
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : D0 = Interpolate(9.5, 0.5, ClimbIndex, X1(19), Xu(19), X1(20), Xu(20), Dx)
            ElseIf ClimbIndex = 10 Then : D0 = X1(20) + (Xu(20) - X1(20)) * Dx
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : D0 = Interpolate(10, 0.5, ClimbIndex, X1(20), Xu(20), X1(21), Xu(21), Dx)
            ElseIf ClimbIndex = 10.5 Then : D0 = X1(21) + (Xu(21) - X1(21)) * Dx
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : D0 = Interpolate(10.5, 0.5, ClimbIndex, X1(21), Xu(21), X1(22), Xu(22), Dx)
            ElseIf ClimbIndex = 11 Then : D0 = X1(22) + (Xu(22) - X1(22)) * Dx
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : D0 = Interpolate(11, 0.5, ClimbIndex, X1(22), Xu(22), X1(23), Xu(23), Dx)
            ElseIf ClimbIndex = 11.5 Then : D0 = X1(23) + (Xu(23) - X1(23)) * Dx
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : D0 = Interpolate(11.5, 0.5, ClimbIndex, X1(23), Xu(23), X1(24), Xu(24), Dx)
            ElseIf ClimbIndex = 12 Then : D0 = X1(24) + (Xu(24) - X1(24)) * Dx
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : D0 = Interpolate(12, 0.5, ClimbIndex, X1(24), Xu(24), X1(25), Xu(25), Dx)
            ElseIf ClimbIndex = 12.5 Then : D0 = X1(25) + (Xu(25) - X1(25)) * Dx
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : D0 = Interpolate(12.5, 0.5, ClimbIndex, X1(25), Xu(25), X1(26), Xu(26), Dx)
            ElseIf ClimbIndex = 13 Then : D0 = X1(26) + (Xu(26) - X1(26)) * Dx
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads Xu alone, using the same 53-case linear scheme as the
            ' DragIndex 0 branch. At exact ClimbIndex breakpoints, the neighbouring bands' blend X
            ' + (Y − X) × Dx approaches Xu's entry as Dx nears 1 from the 0–50 side and nears 0
            ' from the 50–100 side. Worked case: ClimbIndex 6.2 gives Dx = 0.2 / 0.5 = 0.4, and
            ' Xu(12) = 37.2 and Xu(13) = 41.1 give 37.2 + 3.9 × 0.4 = 38.76. From ClimbIndex 8.5
            ' upward every result is 57.
            If ClimbIndex = 0 Then : D0 = Xu(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = Xu(0) - (Xu(0) - Xu(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = Xu(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = Xu(1) - (Xu(1) - Xu(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = Xu(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = Xu(2) - (Xu(2) - Xu(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = Xu(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = Xu(3) - (Xu(3) - Xu(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = Xu(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = Xu(4) - (Xu(4) - Xu(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = Xu(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = Xu(5) - (Xu(5) - Xu(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = Xu(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = Xu(6) - (Xu(6) - Xu(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = Xu(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = Xu(7) - (Xu(7) - Xu(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = Xu(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = Xu(8) - (Xu(8) - Xu(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = Xu(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = Xu(9) - (Xu(9) - Xu(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = Xu(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = Xu(10) - (Xu(10) - Xu(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = Xu(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = Xu(11) - (Xu(11) - Xu(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = Xu(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = Xu(12) - (Xu(12) - Xu(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = Xu(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = Xu(13) - (Xu(13) - Xu(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = Xu(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = Xu(14) - (Xu(14) - Xu(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = Xu(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = Xu(15) - (Xu(15) - Xu(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = Xu(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = Xu(16) - (Xu(16) - Xu(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = Xu(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = Xu(17) - (Xu(17) - Xu(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = Xu(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = Xu(18) - (Xu(18) - Xu(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = Xu(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = Xu(19) - (Xu(19) - Xu(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = Xu(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = Xu(20) - (Xu(20) - Xu(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = Xu(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = Xu(21) - (Xu(21) - Xu(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = Xu(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = Xu(22) - (Xu(22) - Xu(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = Xu(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = Xu(23) - (Xu(23) - Xu(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = Xu(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = Xu(24) - (Xu(24) - Xu(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = Xu(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = Xu(25) - (Xu(25) - Xu(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = Xu(26)
            End If
        ElseIf (DragIndex > 50) And (DragIndex < 100) Then
            ' Subtracting 50 measures DragIndex from the Xu table, and dividing by the 50-wide
            ' band turns that into a fraction. DragIndex 80 gives (80 − 50) / 50 = 0.6, which is
            ' sixty percent of the way toward XA. DragIndex 50 and 100 never reach this line
            ' because both bounds are strict, so for whole numbers Dx runs from 0.02 at 51 to 0.98
            ' at 99. This band never uses Dx values of 0 or 1.
            Dx = (DragIndex - 50) / 50#
            ' Xu and XA both hold 0 at index 0, so ClimbIndex 0 returns Xu(0) without blending.
            ' Worked case at the exact breakpoint ClimbIndex 4 with DragIndex 80: Xu(8) = 24 and
            ' XA(8) = 26, so D0 = 24 + 2 × 0.6 = 25.2. Near the top the order of the two tables
            ' changes. At ClimbIndex 8, XA(16) = 56.5 is above Xu(16) = 53, but at 8.5, Xu(17) =
            ' 57 is above XA(17) = 56.5. So within this band the result can rise or fall with
            ' drag, depending on the climb index.
            If ClimbIndex = 0# Then : D0 = Xu(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : D0 = Interpolate(0, 0.5, ClimbIndex, Xu(0), XA(0), Xu(1), XA(1), Dx)
            ElseIf ClimbIndex = 0.5 Then : D0 = Xu(1) + (XA(1) - Xu(1)) * Dx
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : D0 = Interpolate(0.5, 0.5, ClimbIndex, Xu(1), XA(1), Xu(2), XA(2), Dx)
            ElseIf ClimbIndex = 1 Then : D0 = Xu(2) + (XA(2) - Xu(2)) * Dx
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : D0 = Interpolate(1, 0.5, ClimbIndex, Xu(2), XA(2), Xu(3), XA(3), Dx)
            ElseIf ClimbIndex = 1.5 Then : D0 = Xu(3) + (XA(3) - Xu(3)) * Dx
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : D0 = Interpolate(1.5, 0.5, ClimbIndex, Xu(3), XA(3), Xu(4), XA(4), Dx)
            ElseIf ClimbIndex = 2 Then : D0 = Xu(4) + (XA(4) - Xu(4)) * Dx
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : D0 = Interpolate(2, 0.5, ClimbIndex, Xu(4), XA(4), Xu(5), XA(5), Dx)
            ElseIf ClimbIndex = 2.5 Then : D0 = Xu(5) + (XA(5) - Xu(5)) * Dx
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : D0 = Interpolate(2.5, 0.5, ClimbIndex, Xu(5), XA(5), Xu(6), XA(6), Dx)
            ElseIf ClimbIndex = 3 Then : D0 = Xu(6) + (XA(6) - Xu(6)) * Dx
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : D0 = Interpolate(3, 0.5, ClimbIndex, Xu(6), XA(6), Xu(7), XA(7), Dx)
            ElseIf ClimbIndex = 3.5 Then : D0 = Xu(7) + (XA(7) - Xu(7)) * Dx
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : D0 = Interpolate(3.5, 0.5, ClimbIndex, Xu(7), XA(7), Xu(8), XA(8), Dx)
            ElseIf ClimbIndex = 4 Then : D0 = Xu(8) + (XA(8) - Xu(8)) * Dx
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : D0 = Interpolate(4, 0.5, ClimbIndex, Xu(8), XA(8), Xu(9), XA(9), Dx)
            ElseIf ClimbIndex = 4.5 Then : D0 = Xu(9) + (XA(9) - Xu(9)) * Dx
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : D0 = Interpolate(4.5, 0.5, ClimbIndex, Xu(9), XA(9), Xu(10), XA(10), Dx)
            ElseIf ClimbIndex = 5 Then : D0 = Xu(10) + (XA(10) - Xu(10)) * Dx
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : D0 = Interpolate(5, 0.5, ClimbIndex, Xu(10), XA(10), Xu(11), XA(11), Dx)
            ElseIf ClimbIndex = 5.5 Then : D0 = Xu(11) + (XA(11) - Xu(11)) * Dx
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : D0 = Interpolate(5.5, 0.5, ClimbIndex, Xu(11), XA(11), Xu(12), XA(12), Dx)
            ElseIf ClimbIndex = 6 Then : D0 = Xu(12) + (XA(12) - Xu(12)) * Dx
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : D0 = Interpolate(6, 0.5, ClimbIndex, Xu(12), XA(12), Xu(13), XA(13), Dx)
            ElseIf ClimbIndex = 6.5 Then : D0 = Xu(13) + (XA(13) - Xu(13)) * Dx
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : D0 = Interpolate(6.5, 0.5, ClimbIndex, Xu(13), XA(13), Xu(14), XA(14), Dx)
            ElseIf ClimbIndex = 7 Then : D0 = Xu(14) + (XA(14) - Xu(14)) * Dx
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : D0 = Interpolate(7, 0.5, ClimbIndex, Xu(14), XA(14), Xu(15), XA(15), Dx)
            ElseIf ClimbIndex = 7.5 Then : D0 = Xu(15) + (XA(15) - Xu(15)) * Dx
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : D0 = Interpolate(7.5, 0.5, ClimbIndex, Xu(15), XA(15), Xu(16), XA(16), Dx)
            ElseIf ClimbIndex = 8 Then : D0 = Xu(16) + (XA(16) - Xu(16)) * Dx
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : D0 = Interpolate(8, 0.5, ClimbIndex, Xu(16), XA(16), Xu(17), XA(17), Dx)
            ElseIf ClimbIndex = 8.5 Then : D0 = Xu(17) + (XA(17) - Xu(17)) * Dx
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : D0 = Interpolate(8.5, 0.5, ClimbIndex, Xu(17), XA(17), Xu(18), XA(18), Dx)
            ElseIf ClimbIndex = 9 Then : D0 = Xu(18) + (XA(18) - Xu(18)) * Dx
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : D0 = Interpolate(9, 0.5, ClimbIndex, Xu(18), XA(18), Xu(19), XA(19), Dx)
            ElseIf ClimbIndex = 9.5 Then : D0 = Xu(19) + (XA(19) - Xu(19)) * Dx
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : D0 = Interpolate(9.5, 0.5, ClimbIndex, Xu(19), XA(19), Xu(20), XA(20), Dx)
            ElseIf ClimbIndex = 10 Then : D0 = Xu(20) + (XA(20) - Xu(20)) * Dx
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : D0 = Interpolate(10, 0.5, ClimbIndex, Xu(20), XA(20), Xu(21), XA(21), Dx)
            ElseIf ClimbIndex = 10.5 Then : D0 = Xu(21) + (XA(21) - Xu(21)) * Dx
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : D0 = Interpolate(10.5, 0.5, ClimbIndex, Xu(21), XA(21), Xu(22), XA(22), Dx)
            ElseIf ClimbIndex = 11 Then : D0 = Xu(22) + (XA(22) - Xu(22)) * Dx
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : D0 = Interpolate(11, 0.5, ClimbIndex, Xu(22), XA(22), Xu(23), XA(23), Dx)
            ElseIf ClimbIndex = 11.5 Then : D0 = Xu(23) + (XA(23) - Xu(23)) * Dx
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : D0 = Interpolate(11.5, 0.5, ClimbIndex, Xu(23), XA(23), Xu(24), XA(24), Dx)
            ElseIf ClimbIndex = 12 Then : D0 = Xu(24) + (XA(24) - Xu(24)) * Dx
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : D0 = Interpolate(12, 0.5, ClimbIndex, Xu(24), XA(24), Xu(25), XA(25), Dx)
            ElseIf ClimbIndex = 12.5 Then : D0 = Xu(25) + (XA(25) - Xu(25)) * Dx
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : D0 = Interpolate(12.5, 0.5, ClimbIndex, Xu(25), XA(25), Xu(26), XA(26), Dx)
            ElseIf ClimbIndex = 13 Then : D0 = Xu(26) + (XA(26) - Xu(26)) * Dx
            End If
        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads XA alone, with the climb fraction recomputed in each
            ' segment. Worked case at ClimbIndex 1.75: the segment is 1.5 to 2, Dx = 0.25 / 0.5 =
            ' 0.5, and XA(3) = 9.2 and XA(4) = 12.5 give 9.2 + 3.3 × 0.5 = 10.85. Every ClimbIndex
            ' from 8 to 13 returns 56.5 here, because XA is flat from index 16 onward.
            If ClimbIndex = 0 Then : D0 = XA(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = XA(0) - (XA(0) - XA(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = XA(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = XA(1) - (XA(1) - XA(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = XA(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = XA(2) - (XA(2) - XA(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = XA(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = XA(3) - (XA(3) - XA(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = XA(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = XA(4) - (XA(4) - XA(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = XA(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = XA(5) - (XA(5) - XA(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = XA(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = XA(6) - (XA(6) - XA(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = XA(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = XA(7) - (XA(7) - XA(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = XA(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = XA(8) - (XA(8) - XA(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = XA(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = XA(9) - (XA(9) - XA(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = XA(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = XA(10) - (XA(10) - XA(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = XA(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = XA(11) - (XA(11) - XA(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = XA(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = XA(12) - (XA(12) - XA(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = XA(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = XA(13) - (XA(13) - XA(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = XA(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = XA(14) - (XA(14) - XA(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = XA(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = XA(15) - (XA(15) - XA(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = XA(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = XA(16) - (XA(16) - XA(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = XA(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = XA(17) - (XA(17) - XA(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = XA(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = XA(18) - (XA(18) - XA(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = XA(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = XA(19) - (XA(19) - XA(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = XA(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = XA(20) - (XA(20) - XA(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = XA(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = XA(21) - (XA(21) - XA(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = XA(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = XA(22) - (XA(22) - XA(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = XA(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = XA(23) - (XA(23) - XA(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = XA(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = XA(24) - (XA(24) - XA(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = XA(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = XA(25) - (XA(25) - XA(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = XA(26)
            End If
        ElseIf (DragIndex > 100) And (DragIndex < 150) Then
            ' Subtracting 100 measures DragIndex from the XA table, and dividing by 50 gives the
            ' fraction toward XB. DragIndex 130 gives 30 / 50 = 0.6. The result is strictly
            ' between 0 and 1, from 0.02 at 101 to 0.98 at 149. This is the third of the four
            ' 50-wide bands, so the divisor matches the spacing between the two tables it blends.
            Dx = (DragIndex - 100) / 50#
            ' Worked case at the exact breakpoint ClimbIndex 5 with DragIndex 130: XA(10) = 33.5
            ' and XB(10) = 36.8, so D0 = 33.5 + 3.3 × 0.6 = 35.48. XB starts its flat top at index
            ' 15, one index before XA does. In the segment from 7.5 to 8, XB is already flat at 57
            ' while XA still climbs from 52 to 56.5. Above ClimbIndex 8 the two tables differ only
            ' by 0.5, so the blended value varies little with drag there.
            If ClimbIndex = 0# Then : D0 = XA(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : D0 = Interpolate(0, 0.5, ClimbIndex, XA(0), XB(0), XA(1), XB(1), Dx)
            ElseIf ClimbIndex = 0.5 Then : D0 = XA(1) + (XB(1) - XA(1)) * Dx
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : D0 = Interpolate(0.5, 0.5, ClimbIndex, XA(1), XB(1), XA(2), XB(2), Dx)
            ElseIf ClimbIndex = 1 Then : D0 = XA(2) + (XB(2) - XA(2)) * Dx
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : D0 = Interpolate(1, 0.5, ClimbIndex, XA(2), XB(2), XA(3), XB(3), Dx)
            ElseIf ClimbIndex = 1.5 Then : D0 = XA(3) + (XB(3) - XA(3)) * Dx
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : D0 = Interpolate(1.5, 0.5, ClimbIndex, XA(3), XB(3), XA(4), XB(4), Dx)
            ElseIf ClimbIndex = 2 Then : D0 = XA(4) + (XB(4) - XA(4)) * Dx
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : D0 = Interpolate(2, 0.5, ClimbIndex, XA(4), XB(4), XA(5), XB(5), Dx)
            ElseIf ClimbIndex = 2.5 Then : D0 = XA(5) + (XB(5) - XA(5)) * Dx
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : D0 = Interpolate(2.5, 0.5, ClimbIndex, XA(5), XB(5), XA(6), XB(6), Dx)
            ElseIf ClimbIndex = 3 Then : D0 = XA(6) + (XB(6) - XA(6)) * Dx
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : D0 = Interpolate(3, 0.5, ClimbIndex, XA(6), XB(6), XA(7), XB(7), Dx)
            ElseIf ClimbIndex = 3.5 Then : D0 = XA(7) + (XB(7) - XA(7)) * Dx
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : D0 = Interpolate(3.5, 0.5, ClimbIndex, XA(7), XB(7), XA(8), XB(8), Dx)
            ElseIf ClimbIndex = 4 Then : D0 = XA(8) + (XB(8) - XA(8)) * Dx
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : D0 = Interpolate(4, 0.5, ClimbIndex, XA(8), XB(8), XA(9), XB(9), Dx)
            ElseIf ClimbIndex = 4.5 Then : D0 = XA(9) + (XB(9) - XA(9)) * Dx
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : D0 = Interpolate(4.5, 0.5, ClimbIndex, XA(9), XB(9), XA(10), XB(10), Dx)
            ElseIf ClimbIndex = 5 Then : D0 = XA(10) + (XB(10) - XA(10)) * Dx
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : D0 = Interpolate(5, 0.5, ClimbIndex, XA(10), XB(10), XA(11), XB(11), Dx)
            ElseIf ClimbIndex = 5.5 Then : D0 = XA(11) + (XB(11) - XA(11)) * Dx
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : D0 = Interpolate(5.5, 0.5, ClimbIndex, XA(11), XB(11), XA(12), XB(12), Dx)
            ElseIf ClimbIndex = 6 Then : D0 = XA(12) + (XB(12) - XA(12)) * Dx
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : D0 = Interpolate(6, 0.5, ClimbIndex, XA(12), XB(12), XA(13), XB(13), Dx)
            ElseIf ClimbIndex = 6.5 Then : D0 = XA(13) + (XB(13) - XA(13)) * Dx
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : D0 = Interpolate(6.5, 0.5, ClimbIndex, XA(13), XB(13), XA(14), XB(14), Dx)
            ElseIf ClimbIndex = 7 Then : D0 = XA(14) + (XB(14) - XA(14)) * Dx
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : D0 = Interpolate(7, 0.5, ClimbIndex, XA(14), XB(14), XA(15), XB(15), Dx)
            ElseIf ClimbIndex = 7.5 Then : D0 = XA(15) + (XB(15) - XA(15)) * Dx
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : D0 = Interpolate(7.5, 0.5, ClimbIndex, XA(15), XB(15), XA(16), XB(16), Dx)
            ElseIf ClimbIndex = 8 Then : D0 = XA(16) + (XB(16) - XA(16)) * Dx
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : D0 = Interpolate(8, 0.5, ClimbIndex, XA(16), XB(16), XA(17), XB(17), Dx)
            ElseIf ClimbIndex = 8.5 Then : D0 = XA(17) + (XB(17) - XA(17)) * Dx
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : D0 = Interpolate(8.5, 0.5, ClimbIndex, XA(17), XB(17), XA(18), XB(18), Dx)
            ElseIf ClimbIndex = 9 Then : D0 = XA(18) + (XB(18) - XA(18)) * Dx
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : D0 = Interpolate(9, 0.5, ClimbIndex, XA(18), XB(18), XA(19), XB(19), Dx)
            ElseIf ClimbIndex = 9.5 Then : D0 = XA(19) + (XB(19) - XA(19)) * Dx
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : D0 = Interpolate(9.5, 0.5, ClimbIndex, XA(19), XB(19), XA(20), XB(20), Dx)
            ElseIf ClimbIndex = 10 Then : D0 = XA(20) + (XB(20) - XA(20)) * Dx
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : D0 = Interpolate(10, 0.5, ClimbIndex, XA(20), XB(20), XA(21), XB(21), Dx)
            ElseIf ClimbIndex = 10.5 Then : D0 = XA(21) + (XB(21) - XA(21)) * Dx
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : D0 = Interpolate(10.5, 0.5, ClimbIndex, XA(21), XB(21), XA(22), XB(22), Dx)
            ElseIf ClimbIndex = 11 Then : D0 = XA(22) + (XB(22) - XA(22)) * Dx
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : D0 = Interpolate(11, 0.5, ClimbIndex, XA(22), XB(22), XA(23), XB(23), Dx)
            ElseIf ClimbIndex = 11.5 Then : D0 = XA(23) + (XB(23) - XA(23)) * Dx
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : D0 = Interpolate(11.5, 0.5, ClimbIndex, XA(23), XB(23), XA(24), XB(24), Dx)
            ElseIf ClimbIndex = 12 Then : D0 = XA(24) + (XB(24) - XA(24)) * Dx
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : D0 = Interpolate(12, 0.5, ClimbIndex, XA(24), XB(24), XA(25), XB(25), Dx)
            ElseIf ClimbIndex = 12.5 Then : D0 = XA(25) + (XB(25) - XA(25)) * Dx
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : D0 = Interpolate(12.5, 0.5, ClimbIndex, XA(25), XB(25), XA(26), XB(26), Dx)
            ElseIf ClimbIndex = 13 Then : D0 = XA(26) + (XB(26) - XA(26)) * Dx
            End If
        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads XB alone. Worked case at ClimbIndex 10.3: the segment is
            ' 10 to 10.5, Dx = 0.3 / 0.5 = 0.6, and since XB(20) and XB(21) are both 57 the result
            ' is 57 whatever the fraction. The climb-dependent part of this table ends at
            ' ClimbIndex 7.5. Below that, the values follow the uneven steps set up where XB is
            ' filled.
            If ClimbIndex = 0 Then : D0 = XB(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = XB(0) - (XB(0) - XB(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = XB(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = XB(1) - (XB(1) - XB(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = XB(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = XB(2) - (XB(2) - XB(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = XB(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = XB(3) - (XB(3) - XB(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = XB(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = XB(4) - (XB(4) - XB(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = XB(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = XB(5) - (XB(5) - XB(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = XB(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = XB(6) - (XB(6) - XB(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = XB(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = XB(7) - (XB(7) - XB(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = XB(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = XB(8) - (XB(8) - XB(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = XB(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = XB(9) - (XB(9) - XB(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = XB(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = XB(10) - (XB(10) - XB(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = XB(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = XB(11) - (XB(11) - XB(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = XB(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = XB(12) - (XB(12) - XB(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = XB(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = XB(13) - (XB(13) - XB(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = XB(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = XB(14) - (XB(14) - XB(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = XB(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = XB(15) - (XB(15) - XB(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = XB(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = XB(16) - (XB(16) - XB(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = XB(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = XB(17) - (XB(17) - XB(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = XB(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = XB(18) - (XB(18) - XB(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = XB(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = XB(19) - (XB(19) - XB(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = XB(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = XB(20) - (XB(20) - XB(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = XB(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = XB(21) - (XB(21) - XB(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = XB(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = XB(22) - (XB(22) - XB(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = XB(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = XB(23) - (XB(23) - XB(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = XB(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = XB(24) - (XB(24) - XB(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = XB(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = XB(25) - (XB(25) - XB(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = XB(26)
            End If
        ElseIf (DragIndex > 150) And (DragIndex < 200) Then
            ' Subtracting 150 measures DragIndex from the XB table, and dividing by 50 gives the
            ' fraction toward XC; DragIndex 175 gives 0.5. This is the last band whose tabled
            ' drags are 50 apart. Above 200 the spacing doubles, and the following bands divide by
            ' 100 to keep Dx between 0 and 1. Whole-number DragIndex values here give Dx from 0.02
            ' to 0.98.
            Dx = (DragIndex - 150) / 50#
            ' Worked case at the exact breakpoint ClimbIndex 3 with DragIndex 175: XB(6) = 21.2
            ' and XC(6) = 23.5, so D0 = 21.2 + 2.3 × 0.5 = 22.35. Off the breakpoints, the segment
            ' branches give Interpolate the XB and XC entries at the two bracketing indices. At
            ' high climb indices XC's 57.8 is slightly above XB's 57, so results rise a little
            ' with drag in this band.
            If ClimbIndex = 0# Then : D0 = XB(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : D0 = Interpolate(0, 0.5, ClimbIndex, XB(0), XC(0), XB(1), XC(1), Dx)
            ElseIf ClimbIndex = 0.5 Then : D0 = XB(1) + (XC(1) - XB(1)) * Dx
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : D0 = Interpolate(0.5, 0.5, ClimbIndex, XB(1), XC(1), XB(2), XC(2), Dx)
            ElseIf ClimbIndex = 1 Then : D0 = XB(2) + (XC(2) - XB(2)) * Dx
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : D0 = Interpolate(1, 0.5, ClimbIndex, XB(2), XC(2), XB(3), XC(3), Dx)
            ElseIf ClimbIndex = 1.5 Then : D0 = XB(3) + (XC(3) - XB(3)) * Dx
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : D0 = Interpolate(1.5, 0.5, ClimbIndex, XB(3), XC(3), XB(4), XC(4), Dx)
            ElseIf ClimbIndex = 2 Then : D0 = XB(4) + (XC(4) - XB(4)) * Dx
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : D0 = Interpolate(2, 0.5, ClimbIndex, XB(4), XC(4), XB(5), XC(5), Dx)
            ElseIf ClimbIndex = 2.5 Then : D0 = XB(5) + (XC(5) - XB(5)) * Dx
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : D0 = Interpolate(2.5, 0.5, ClimbIndex, XB(5), XC(5), XB(6), XC(6), Dx)
            ElseIf ClimbIndex = 3 Then : D0 = XB(6) + (XC(6) - XB(6)) * Dx
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : D0 = Interpolate(3, 0.5, ClimbIndex, XB(6), XC(6), XB(7), XC(7), Dx)
            ElseIf ClimbIndex = 3.5 Then : D0 = XB(7) + (XC(7) - XB(7)) * Dx
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : D0 = Interpolate(3.5, 0.5, ClimbIndex, XB(7), XC(7), XB(8), XC(8), Dx)
            ElseIf ClimbIndex = 4 Then : D0 = XB(8) + (XC(8) - XB(8)) * Dx
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : D0 = Interpolate(4, 0.5, ClimbIndex, XB(8), XC(8), XB(9), XC(9), Dx)
            ElseIf ClimbIndex = 4.5 Then : D0 = XB(9) + (XC(9) - XB(9)) * Dx
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : D0 = Interpolate(4.5, 0.5, ClimbIndex, XB(9), XC(9), XB(10), XC(10), Dx)
            ElseIf ClimbIndex = 5 Then : D0 = XB(10) + (XC(10) - XB(10)) * Dx
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : D0 = Interpolate(5, 0.5, ClimbIndex, XB(10), XC(10), XB(11), XC(11), Dx)
            ElseIf ClimbIndex = 5.5 Then : D0 = XB(11) + (XC(11) - XB(11)) * Dx
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : D0 = Interpolate(5.5, 0.5, ClimbIndex, XB(11), XC(11), XB(12), XC(12), Dx)
            ElseIf ClimbIndex = 6 Then : D0 = XB(12) + (XC(12) - XB(12)) * Dx
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : D0 = Interpolate(6, 0.5, ClimbIndex, XB(12), XC(12), XB(13), XC(13), Dx)
            ElseIf ClimbIndex = 6.5 Then : D0 = XB(13) + (XC(13) - XB(13)) * Dx
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : D0 = Interpolate(6.5, 0.5, ClimbIndex, XB(13), XC(13), XB(14), XC(14), Dx)
            ElseIf ClimbIndex = 7 Then : D0 = XB(14) + (XC(14) - XB(14)) * Dx
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : D0 = Interpolate(7, 0.5, ClimbIndex, XB(14), XC(14), XB(15), XC(15), Dx)
            ElseIf ClimbIndex = 7.5 Then : D0 = XB(15) + (XC(15) - XB(15)) * Dx
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : D0 = Interpolate(7.5, 0.5, ClimbIndex, XB(15), XC(15), XB(16), XC(16), Dx)
            ElseIf ClimbIndex = 8 Then : D0 = XB(16) + (XC(16) - XB(16)) * Dx
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : D0 = Interpolate(8, 0.5, ClimbIndex, XB(16), XC(16), XB(17), XC(17), Dx)
            ElseIf ClimbIndex = 8.5 Then : D0 = XB(17) + (XC(17) - XB(17)) * Dx
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : D0 = Interpolate(8.5, 0.5, ClimbIndex, XB(17), XC(17), XB(18), XC(18), Dx)
            ElseIf ClimbIndex = 9 Then : D0 = XB(18) + (XC(18) - XB(18)) * Dx
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : D0 = Interpolate(9, 0.5, ClimbIndex, XB(18), XC(18), XB(19), XC(19), Dx)
            ElseIf ClimbIndex = 9.5 Then : D0 = XB(19) + (XC(19) - XB(19)) * Dx
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : D0 = Interpolate(9.5, 0.5, ClimbIndex, XB(19), XC(19), XB(20), XC(20), Dx)
            ElseIf ClimbIndex = 10 Then : D0 = XB(20) + (XC(20) - XB(20)) * Dx
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : D0 = Interpolate(10, 0.5, ClimbIndex, XB(20), XC(20), XB(21), XC(21), Dx)
            ElseIf ClimbIndex = 10.5 Then : D0 = XB(21) + (XC(21) - XB(21)) * Dx
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : D0 = Interpolate(10.5, 0.5, ClimbIndex, XB(21), XC(21), XB(22), XC(22), Dx)
            ElseIf ClimbIndex = 11 Then : D0 = XB(22) + (XC(22) - XB(22)) * Dx
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : D0 = Interpolate(11, 0.5, ClimbIndex, XB(22), XC(22), XB(23), XC(23), Dx)
            ElseIf ClimbIndex = 11.5 Then : D0 = XB(23) + (XC(23) - XB(23)) * Dx
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : D0 = Interpolate(11.5, 0.5, ClimbIndex, XB(23), XC(23), XB(24), XC(24), Dx)
            ElseIf ClimbIndex = 12 Then : D0 = XB(24) + (XC(24) - XB(24)) * Dx
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : D0 = Interpolate(12, 0.5, ClimbIndex, XB(24), XC(24), XB(25), XC(25), Dx)
            ElseIf ClimbIndex = 12.5 Then : D0 = XB(25) + (XC(25) - XB(25)) * Dx
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : D0 = Interpolate(12.5, 0.5, ClimbIndex, XB(25), XC(25), XB(26), XC(26), Dx)
            ElseIf ClimbIndex = 13 Then : D0 = XB(26) + (XC(26) - XB(26)) * Dx
            End If
        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads XC alone and is the shared edge of a 50-wide band below
            ' and a 100-wide band above. Worked case at ClimbIndex 6.6: the segment is 6.5 to 7,
            ' Dx = 0.1 / 0.5 = 0.2, and XC(13) = 53 and XC(14) = 57.8 give 53 + 4.8 × 0.2 = 53.96.
            ' From ClimbIndex 7 to 13 the result is 57.8.
            If ClimbIndex = 0 Then : D0 = XC(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = XC(0) - (XC(0) - XC(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = XC(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = XC(1) - (XC(1) - XC(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = XC(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = XC(2) - (XC(2) - XC(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = XC(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = XC(3) - (XC(3) - XC(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = XC(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = XC(4) - (XC(4) - XC(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = XC(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = XC(5) - (XC(5) - XC(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = XC(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = XC(6) - (XC(6) - XC(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = XC(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = XC(7) - (XC(7) - XC(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = XC(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = XC(8) - (XC(8) - XC(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = XC(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = XC(9) - (XC(9) - XC(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = XC(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = XC(10) - (XC(10) - XC(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = XC(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = XC(11) - (XC(11) - XC(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = XC(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = XC(12) - (XC(12) - XC(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = XC(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = XC(13) - (XC(13) - XC(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = XC(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = XC(14) - (XC(14) - XC(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = XC(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = XC(15) - (XC(15) - XC(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = XC(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = XC(16) - (XC(16) - XC(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = XC(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = XC(17) - (XC(17) - XC(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = XC(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = XC(18) - (XC(18) - XC(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = XC(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = XC(19) - (XC(19) - XC(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = XC(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = XC(20) - (XC(20) - XC(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = XC(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = XC(21) - (XC(21) - XC(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = XC(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = XC(22) - (XC(22) - XC(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = XC(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = XC(23) - (XC(23) - XC(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = XC(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = XC(24) - (XC(24) - XC(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = XC(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = XC(25) - (XC(25) - XC(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = XC(26)
            End If
        ElseIf (DragIndex > 200) And (DragIndex < 300) Then
            ' Dividing by 100 matches the spacing between the XC and XD tables. DragIndex 250
            ' gives 0.5, and whole-number values give Dx from 0.01 at 201 to 0.99 at 299. Dividing
            ' by 50 here would push Dx above 1 for DragIndex over 250 and extrapolate beyond the
            ' XD entries. The same divisor is used in the 300 to 400 band.
            Dx = (DragIndex - 200) / 100#
            ' Worked case at the exact breakpoint ClimbIndex 2 with DragIndex 250: XC(4) = 15.5
            ' and XD(4) = 18.5, so D0 = 15.5 + 3 × 0.5 = 17. XD levels off from ClimbIndex 6 and
            ' XC from 7. Between those points only XC is still rising, and above 7 the blend stays
            ' between 57.8 and 59.
            If ClimbIndex = 0# Then : D0 = XC(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : D0 = Interpolate(0, 0.5, ClimbIndex, XC(0), XD(0), XC(1), XD(1), Dx)
            ElseIf ClimbIndex = 0.5 Then : D0 = XC(1) + (XD(1) - XC(1)) * Dx
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : D0 = Interpolate(0.5, 0.5, ClimbIndex, XC(1), XD(1), XC(2), XD(2), Dx)
            ElseIf ClimbIndex = 1 Then : D0 = XC(2) + (XD(2) - XC(2)) * Dx
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : D0 = Interpolate(1, 0.5, ClimbIndex, XC(2), XD(2), XC(3), XD(3), Dx)
            ElseIf ClimbIndex = 1.5 Then : D0 = XC(3) + (XD(3) - XC(3)) * Dx
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : D0 = Interpolate(1.5, 0.5, ClimbIndex, XC(3), XD(3), XC(4), XD(4), Dx)
            ElseIf ClimbIndex = 2 Then : D0 = XC(4) + (XD(4) - XC(4)) * Dx
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : D0 = Interpolate(2, 0.5, ClimbIndex, XC(4), XD(4), XC(5), XD(5), Dx)
            ElseIf ClimbIndex = 2.5 Then : D0 = XC(5) + (XD(5) - XC(5)) * Dx
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : D0 = Interpolate(2.5, 0.5, ClimbIndex, XC(5), XD(5), XC(6), XD(6), Dx)
            ElseIf ClimbIndex = 3 Then : D0 = XC(6) + (XD(6) - XC(6)) * Dx
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : D0 = Interpolate(3, 0.5, ClimbIndex, XC(6), XD(6), XC(7), XD(7), Dx)
            ElseIf ClimbIndex = 3.5 Then : D0 = XC(7) + (XD(7) - XC(7)) * Dx
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : D0 = Interpolate(3.5, 0.5, ClimbIndex, XC(7), XD(7), XC(8), XD(8), Dx)
            ElseIf ClimbIndex = 4 Then : D0 = XC(8) + (XD(8) - XC(8)) * Dx
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : D0 = Interpolate(4, 0.5, ClimbIndex, XC(8), XD(8), XC(9), XD(9), Dx)
            ElseIf ClimbIndex = 4.5 Then : D0 = XC(9) + (XD(9) - XC(9)) * Dx
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : D0 = Interpolate(4.5, 0.5, ClimbIndex, XC(9), XD(9), XC(10), XD(10), Dx)
            ElseIf ClimbIndex = 5 Then : D0 = XC(10) + (XD(10) - XC(10)) * Dx
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : D0 = Interpolate(5, 0.5, ClimbIndex, XC(10), XD(10), XC(11), XD(11), Dx)
            ElseIf ClimbIndex = 5.5 Then : D0 = XC(11) + (XD(11) - XC(11)) * Dx
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : D0 = Interpolate(5.5, 0.5, ClimbIndex, XC(11), XD(11), XC(12), XD(12), Dx)
            ElseIf ClimbIndex = 6 Then : D0 = XC(12) + (XD(12) - XC(12)) * Dx
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : D0 = Interpolate(6, 0.5, ClimbIndex, XC(12), XD(12), XC(13), XD(13), Dx)
            ElseIf ClimbIndex = 6.5 Then : D0 = XC(13) + (XD(13) - XC(13)) * Dx
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : D0 = Interpolate(6.5, 0.5, ClimbIndex, XC(13), XD(13), XC(14), XD(14), Dx)
            ElseIf ClimbIndex = 7 Then : D0 = XC(14) + (XD(14) - XC(14)) * Dx
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : D0 = Interpolate(7, 0.5, ClimbIndex, XC(14), XD(14), XC(15), XD(15), Dx)
            ElseIf ClimbIndex = 7.5 Then : D0 = XC(15) + (XD(15) - XC(15)) * Dx
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : D0 = Interpolate(7.5, 0.5, ClimbIndex, XC(15), XD(15), XC(16), XD(16), Dx)
            ElseIf ClimbIndex = 8 Then : D0 = XC(16) + (XD(16) - XC(16)) * Dx
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : D0 = Interpolate(8, 0.5, ClimbIndex, XC(16), XD(16), XC(17), XD(17), Dx)
            ElseIf ClimbIndex = 8.5 Then : D0 = XC(17) + (XD(17) - XC(17)) * Dx
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : D0 = Interpolate(8.5, 0.5, ClimbIndex, XC(17), XD(17), XC(18), XD(18), Dx)
            ElseIf ClimbIndex = 9 Then : D0 = XC(18) + (XD(18) - XC(18)) * Dx
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : D0 = Interpolate(9, 0.5, ClimbIndex, XC(18), XD(18), XC(19), XD(19), Dx)
            ElseIf ClimbIndex = 9.5 Then : D0 = XC(19) + (XD(19) - XC(19)) * Dx
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : D0 = Interpolate(9.5, 0.5, ClimbIndex, XC(19), XD(19), XC(20), XD(20), Dx)
            ElseIf ClimbIndex = 10 Then : D0 = XC(20) + (XD(20) - XC(20)) * Dx
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : D0 = Interpolate(10, 0.5, ClimbIndex, XC(20), XD(20), XC(21), XD(21), Dx)
            ElseIf ClimbIndex = 10.5 Then : D0 = XC(21) + (XD(21) - XC(21)) * Dx
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : D0 = Interpolate(10.5, 0.5, ClimbIndex, XC(21), XD(21), XC(22), XD(22), Dx)
            ElseIf ClimbIndex = 11 Then : D0 = XC(22) + (XD(22) - XC(22)) * Dx
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : D0 = Interpolate(11, 0.5, ClimbIndex, XC(22), XD(22), XC(23), XD(23), Dx)
            ElseIf ClimbIndex = 11.5 Then : D0 = XC(23) + (XD(23) - XC(23)) * Dx
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : D0 = Interpolate(11.5, 0.5, ClimbIndex, XC(23), XD(23), XC(24), XD(24), Dx)
            ElseIf ClimbIndex = 12 Then : D0 = XC(24) + (XD(24) - XC(24)) * Dx
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : D0 = Interpolate(12, 0.5, ClimbIndex, XC(24), XD(24), XC(25), XD(25), Dx)
            ElseIf ClimbIndex = 12.5 Then : D0 = XC(25) + (XD(25) - XC(25)) * Dx
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : D0 = Interpolate(12.5, 0.5, ClimbIndex, XC(25), XD(25), XC(26), XD(26), Dx)
            ElseIf ClimbIndex = 13 Then : D0 = XC(26) + (XD(26) - XC(26)) * Dx
            End If
        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads XD alone. Worked case at the exact breakpoint ClimbIndex
            ' 0.5: the result is XD(1) = 4.5 with no arithmetic. Every ClimbIndex from 6 to 13
            ' returns 59, the highest flat value of the seven tables. Below ClimbIndex 6, each
            ' segment interpolates between neighbouring XD entries, with steps of 4.5 to 5.3.
            If ClimbIndex = 0 Then : D0 = XD(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = XD(0) - (XD(0) - XD(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = XD(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = XD(1) - (XD(1) - XD(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = XD(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = XD(2) - (XD(2) - XD(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = XD(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = XD(3) - (XD(3) - XD(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = XD(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = XD(4) - (XD(4) - XD(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = XD(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = XD(5) - (XD(5) - XD(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = XD(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = XD(6) - (XD(6) - XD(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = XD(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = XD(7) - (XD(7) - XD(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = XD(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = XD(8) - (XD(8) - XD(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = XD(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = XD(9) - (XD(9) - XD(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = XD(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = XD(10) - (XD(10) - XD(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = XD(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = XD(11) - (XD(11) - XD(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = XD(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = XD(12) - (XD(12) - XD(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = XD(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = XD(13) - (XD(13) - XD(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = XD(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = XD(14) - (XD(14) - XD(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = XD(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = XD(15) - (XD(15) - XD(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = XD(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = XD(16) - (XD(16) - XD(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = XD(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = XD(17) - (XD(17) - XD(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = XD(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = XD(18) - (XD(18) - XD(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = XD(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = XD(19) - (XD(19) - XD(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = XD(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = XD(20) - (XD(20) - XD(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = XD(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = XD(21) - (XD(21) - XD(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = XD(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = XD(22) - (XD(22) - XD(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = XD(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = XD(23) - (XD(23) - XD(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = XD(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = XD(24) - (XD(24) - XD(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = XD(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = XD(25) - (XD(25) - XD(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = XD(26)
            End If
        ElseIf (DragIndex > 300) And (DragIndex < 400) Then
            ' Subtracting 300 and dividing by the 100-wide band gives the fraction from XD toward
            ' XE. DragIndex 340 gives 0.4. This is the last band: 400 is matched by the next
            ' branch, and anything above 400 reaches no branch, so the function returns 0 for it.
            Dx = (DragIndex - 300) / 100#
            ' Worked case at the exact breakpoint ClimbIndex 4.5 with DragIndex 340: XD(9) = 43.8
            ' and XE(9) = 50, so D0 = 43.8 + 6.2 × 0.4 = 46.28. The two tables cross between
            ' ClimbIndex 5 and 6. At index 10, XE(10) = 55.8 is above XD(10) = 49, but from index
            ' 12 onward XD's 59 is above XE's 55.8, so drag raises the result at low climb and
            ' lowers it at high climb.
            If ClimbIndex = 0# Then : D0 = XD(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : D0 = Interpolate(0, 0.5, ClimbIndex, XD(0), XE(0), XD(1), XE(1), Dx)
            ElseIf ClimbIndex = 0.5 Then : D0 = XD(1) + (XE(1) - XD(1)) * Dx
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : D0 = Interpolate(0.5, 0.5, ClimbIndex, XD(1), XE(1), XD(2), XE(2), Dx)
            ElseIf ClimbIndex = 1 Then : D0 = XD(2) + (XE(2) - XD(2)) * Dx
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : D0 = Interpolate(1, 0.5, ClimbIndex, XD(2), XE(2), XD(3), XE(3), Dx)
            ElseIf ClimbIndex = 1.5 Then : D0 = XD(3) + (XE(3) - XD(3)) * Dx
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : D0 = Interpolate(1.5, 0.5, ClimbIndex, XD(3), XE(3), XD(4), XE(4), Dx)
            ElseIf ClimbIndex = 2 Then : D0 = XD(4) + (XE(4) - XD(4)) * Dx
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : D0 = Interpolate(2, 0.5, ClimbIndex, XD(4), XE(4), XD(5), XE(5), Dx)
            ElseIf ClimbIndex = 2.5 Then : D0 = XD(5) + (XE(5) - XD(5)) * Dx
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : D0 = Interpolate(2.5, 0.5, ClimbIndex, XD(5), XE(5), XD(6), XE(6), Dx)
            ElseIf ClimbIndex = 3 Then : D0 = XD(6) + (XE(6) - XD(6)) * Dx
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : D0 = Interpolate(3, 0.5, ClimbIndex, XD(6), XE(6), XD(7), XE(7), Dx)
            ElseIf ClimbIndex = 3.5 Then : D0 = XD(7) + (XE(7) - XD(7)) * Dx
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : D0 = Interpolate(3.5, 0.5, ClimbIndex, XD(7), XE(7), XD(8), XE(8), Dx)
            ElseIf ClimbIndex = 4 Then : D0 = XD(8) + (XE(8) - XD(8)) * Dx
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : D0 = Interpolate(4, 0.5, ClimbIndex, XD(8), XE(8), XD(9), XE(9), Dx)
            ElseIf ClimbIndex = 4.5 Then : D0 = XD(9) + (XE(9) - XD(9)) * Dx
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : D0 = Interpolate(4.5, 0.5, ClimbIndex, XD(9), XE(9), XD(10), XE(10), Dx)
            ElseIf ClimbIndex = 5 Then : D0 = XD(10) + (XE(10) - XD(10)) * Dx
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : D0 = Interpolate(5, 0.5, ClimbIndex, XD(10), XE(10), XD(11), XE(11), Dx)
            ElseIf ClimbIndex = 5.5 Then : D0 = XD(11) + (XE(11) - XD(11)) * Dx
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : D0 = Interpolate(5.5, 0.5, ClimbIndex, XD(11), XE(11), XD(12), XE(12), Dx)
            ElseIf ClimbIndex = 6 Then : D0 = XD(12) + (XE(12) - XD(12)) * Dx
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : D0 = Interpolate(6, 0.5, ClimbIndex, XD(12), XE(12), XD(13), XE(13), Dx)
            ElseIf ClimbIndex = 6.5 Then : D0 = XD(13) + (XE(13) - XD(13)) * Dx
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : D0 = Interpolate(6.5, 0.5, ClimbIndex, XD(13), XE(13), XD(14), XE(14), Dx)
            ElseIf ClimbIndex = 7 Then : D0 = XD(14) + (XE(14) - XD(14)) * Dx
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : D0 = Interpolate(7, 0.5, ClimbIndex, XD(14), XE(14), XD(15), XE(15), Dx)
            ElseIf ClimbIndex = 7.5 Then : D0 = XD(15) + (XE(15) - XD(15)) * Dx
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : D0 = Interpolate(7.5, 0.5, ClimbIndex, XD(15), XE(15), XD(16), XE(16), Dx)
            ElseIf ClimbIndex = 8 Then : D0 = XD(16) + (XE(16) - XD(16)) * Dx
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : D0 = Interpolate(8, 0.5, ClimbIndex, XD(16), XE(16), XD(17), XE(17), Dx)
            ElseIf ClimbIndex = 8.5 Then : D0 = XD(17) + (XE(17) - XD(17)) * Dx
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : D0 = Interpolate(8.5, 0.5, ClimbIndex, XD(17), XE(17), XD(18), XE(18), Dx)
            ElseIf ClimbIndex = 9 Then : D0 = XD(18) + (XE(18) - XD(18)) * Dx
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : D0 = Interpolate(9, 0.5, ClimbIndex, XD(18), XE(18), XD(19), XE(19), Dx)
            ElseIf ClimbIndex = 9.5 Then : D0 = XD(19) + (XE(19) - XD(19)) * Dx
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : D0 = Interpolate(9.5, 0.5, ClimbIndex, XD(19), XE(19), XD(20), XE(20), Dx)
            ElseIf ClimbIndex = 10 Then : D0 = XD(20) + (XE(20) - XD(20)) * Dx
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : D0 = Interpolate(10, 0.5, ClimbIndex, XD(20), XE(20), XD(21), XE(21), Dx)
            ElseIf ClimbIndex = 10.5 Then : D0 = XD(21) + (XE(21) - XD(21)) * Dx
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : D0 = Interpolate(10.5, 0.5, ClimbIndex, XD(21), XE(21), XD(22), XE(22), Dx)
            ElseIf ClimbIndex = 11 Then : D0 = XD(22) + (XE(22) - XD(22)) * Dx
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : D0 = Interpolate(11, 0.5, ClimbIndex, XD(22), XE(22), XD(23), XE(23), Dx)
            ElseIf ClimbIndex = 11.5 Then : D0 = XD(23) + (XE(23) - XD(23)) * Dx
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : D0 = Interpolate(11.5, 0.5, ClimbIndex, XD(23), XE(23), XD(24), XE(24), Dx)
            ElseIf ClimbIndex = 12 Then : D0 = XD(24) + (XE(24) - XD(24)) * Dx
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : D0 = Interpolate(12, 0.5, ClimbIndex, XD(24), XE(24), XD(25), XE(25), Dx)
            ElseIf ClimbIndex = 12.5 Then : D0 = XD(25) + (XE(25) - XD(25)) * Dx
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : D0 = Interpolate(12.5, 0.5, ClimbIndex, XD(25), XE(25), XD(26), XE(26), Dx)
            ElseIf ClimbIndex = 13 Then : D0 = XD(26) + (XE(26) - XD(26)) * Dx
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex exactly 400 reads XE alone; it is the highest drag the function accepts.
            ' Worked case at ClimbIndex 4.75: the segment is 4.5 to 5, Dx = 0.5, and XE(9) = 50
            ' and XE(10) = 55.8 give 50 + 5.8 × 0.5 = 52.9. Any ClimbIndex from 5 to 13 returns
            ' 55.8, because XE is flat from index 10.
            If ClimbIndex = 0 Then : D0 = XE(0)
            ElseIf (ClimbIndex > 0) And (ClimbIndex < 0.5) Then : Dx = (ClimbIndex - 0) / 0.5 : D0 = XE(0) - (XE(0) - XE(1)) * Dx
            ElseIf ClimbIndex = 0.5 Then : D0 = XE(1)
            ElseIf (ClimbIndex > 0.5) And (ClimbIndex < 1) Then : Dx = (ClimbIndex - 0.5) / 0.5 : D0 = XE(1) - (XE(1) - XE(2)) * Dx
            ElseIf ClimbIndex = 1 Then : D0 = XE(2)
            ElseIf (ClimbIndex > 1) And (ClimbIndex < 1.5) Then : Dx = (ClimbIndex - 1) / 0.5 : D0 = XE(2) - (XE(2) - XE(3)) * Dx
            ElseIf ClimbIndex = 1.5 Then : D0 = XE(3)
            ElseIf (ClimbIndex > 1.5) And (ClimbIndex < 2) Then : Dx = (ClimbIndex - 1.5) / 0.5 : D0 = XE(3) - (XE(3) - XE(4)) * Dx
            ElseIf ClimbIndex = 2 Then : D0 = XE(4)
            ElseIf (ClimbIndex > 2) And (ClimbIndex < 2.5) Then : Dx = (ClimbIndex - 2) / 0.5 : D0 = XE(4) - (XE(4) - XE(5)) * Dx
            ElseIf ClimbIndex = 2.5 Then : D0 = XE(5)
            ElseIf (ClimbIndex > 2.5) And (ClimbIndex < 3) Then : Dx = (ClimbIndex - 2.5) / 0.5 : D0 = XE(5) - (XE(5) - XE(6)) * Dx
            ElseIf ClimbIndex = 3 Then : D0 = XE(6)
            ElseIf (ClimbIndex > 3) And (ClimbIndex < 3.5) Then : Dx = (ClimbIndex - 3) / 0.5 : D0 = XE(6) - (XE(6) - XE(7)) * Dx
            ElseIf ClimbIndex = 3.5 Then : D0 = XE(7)
            ElseIf (ClimbIndex > 3.5) And (ClimbIndex < 4) Then : Dx = (ClimbIndex - 3.5) / 0.5 : D0 = XE(7) - (XE(7) - XE(8)) * Dx
            ElseIf ClimbIndex = 4 Then : D0 = XE(8)
            ElseIf (ClimbIndex > 4) And (ClimbIndex < 4.5) Then : Dx = (ClimbIndex - 4) / 0.5 : D0 = XE(8) - (XE(8) - XE(9)) * Dx
            ElseIf ClimbIndex = 4.5 Then : D0 = XE(9)
            ElseIf (ClimbIndex > 4.5) And (ClimbIndex < 5) Then : Dx = (ClimbIndex - 4.5) / 0.5 : D0 = XE(9) - (XE(9) - XE(10)) * Dx
            ElseIf ClimbIndex = 5 Then : D0 = XE(10)
            ElseIf (ClimbIndex > 5) And (ClimbIndex < 5.5) Then : Dx = (ClimbIndex - 5) / 0.5 : D0 = XE(10) - (XE(10) - XE(11)) * Dx
            ElseIf ClimbIndex = 5.5 Then : D0 = XE(11)
            ElseIf (ClimbIndex > 5.5) And (ClimbIndex < 6) Then : Dx = (ClimbIndex - 5.5) / 0.5 : D0 = XE(11) - (XE(11) - XE(12)) * Dx
            ElseIf ClimbIndex = 6 Then : D0 = XE(12)
            ElseIf (ClimbIndex > 6) And (ClimbIndex < 6.5) Then : Dx = (ClimbIndex - 6) / 0.5 : D0 = XE(12) - (XE(12) - XE(13)) * Dx
            ElseIf ClimbIndex = 6.5 Then : D0 = XE(13)
            ElseIf (ClimbIndex > 6.5) And (ClimbIndex < 7) Then : Dx = (ClimbIndex - 6.5) / 0.5 : D0 = XE(13) - (XE(13) - XE(14)) * Dx
            ElseIf ClimbIndex = 7 Then : D0 = XE(14)
            ElseIf (ClimbIndex > 7) And (ClimbIndex < 7.5) Then : Dx = (ClimbIndex - 7) / 0.5 : D0 = XE(14) - (XE(14) - XE(15)) * Dx
            ElseIf ClimbIndex = 7.5 Then : D0 = XE(15)
            ElseIf (ClimbIndex > 7.5) And (ClimbIndex < 8) Then : Dx = (ClimbIndex - 7.5) / 0.5 : D0 = XE(15) - (XE(15) - XE(16)) * Dx
            ElseIf ClimbIndex = 8 Then : D0 = XE(16)
            ElseIf (ClimbIndex > 8) And (ClimbIndex < 8.5) Then : Dx = (ClimbIndex - 8) / 0.5 : D0 = XE(16) - (XE(16) - XE(17)) * Dx
            ElseIf ClimbIndex = 8.5 Then : D0 = XE(17)
            ElseIf (ClimbIndex > 8.5) And (ClimbIndex < 9) Then : Dx = (ClimbIndex - 8.5) / 0.5 : D0 = XE(17) - (XE(17) - XE(18)) * Dx
            ElseIf ClimbIndex = 9 Then : D0 = XE(18)
            ElseIf (ClimbIndex > 9) And (ClimbIndex < 9.5) Then : Dx = (ClimbIndex - 9) / 0.5 : D0 = XE(18) - (XE(18) - XE(19)) * Dx
            ElseIf ClimbIndex = 9.5 Then : D0 = XE(19)
            ElseIf (ClimbIndex > 9.5) And (ClimbIndex < 10) Then : Dx = (ClimbIndex - 9.5) / 0.5 : D0 = XE(19) - (XE(19) - XE(20)) * Dx
            ElseIf ClimbIndex = 10 Then : D0 = XE(20)
            ElseIf (ClimbIndex > 10) And (ClimbIndex < 10.5) Then : Dx = (ClimbIndex - 10) / 0.5 : D0 = XE(20) - (XE(20) - XE(21)) * Dx
            ElseIf ClimbIndex = 10.5 Then : D0 = XE(21)
            ElseIf (ClimbIndex > 10.5) And (ClimbIndex < 11) Then : Dx = (ClimbIndex - 10.5) / 0.5 : D0 = XE(21) - (XE(21) - XE(22)) * Dx
            ElseIf ClimbIndex = 11 Then : D0 = XE(22)
            ElseIf (ClimbIndex > 11) And (ClimbIndex < 11.5) Then : Dx = (ClimbIndex - 11) / 0.5 : D0 = XE(22) - (XE(22) - XE(23)) * Dx
            ElseIf ClimbIndex = 11.5 Then : D0 = XE(23)
            ElseIf (ClimbIndex > 11.5) And (ClimbIndex < 12) Then : Dx = (ClimbIndex - 11.5) / 0.5 : D0 = XE(23) - (XE(23) - XE(24)) * Dx
            ElseIf ClimbIndex = 12 Then : D0 = XE(24)
            ElseIf (ClimbIndex > 12) And (ClimbIndex < 12.5) Then : Dx = (ClimbIndex - 12) / 0.5 : D0 = XE(24) - (XE(24) - XE(25)) * Dx
            ElseIf ClimbIndex = 12.5 Then : D0 = XE(25)
            ElseIf (ClimbIndex > 12.5) And (ClimbIndex < 13) Then : Dx = (ClimbIndex - 12.5) / 0.5 : D0 = XE(25) - (XE(25) - XE(26)) * Dx
            ElseIf ClimbIndex = 13 Then : D0 = XE(26)
            End If
        End If
        ' The correction is applied after every lookup branch, including those that left D0 at 0,
        ' where it keeps the result 0. ISA_Dev equal to 0 matches neither test and leaves D0
        ' unchanged. The factor is proportional to D0 itself, so the adjustment is a percentage of
        ' the looked-up value, not a fixed offset.
        If ISA_Dev < 0 Then
            ' A negative ISA_Dev lowers D0 by 0.21 percent per unit. Worked case with D0 = 40 and
            ' ISA_Dev = −10: 40 + 0.4 × (−2.1) = 39.16. Because the change is linear in ISA_Dev,
            ' the result reaches zero near ISA_Dev −476 and turns negative below that. The value
            ' is not limited here.
            D0 = D0 + ((D0 / 100) * (0.21 * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            ' A positive ISA_Dev raises D0 by 0.75 percent per unit, more than three times the
            ' negative rate. Worked case with D0 = 40 and ISA_Dev = +10: 40 + 0.4 × 7.5 = 43. The
            ' same magnitude in the negative direction lowers 40 by only 0.84. The Integer ISA_Dev
            ' is widened to Double in the multiplication, so no rounding occurs.
            D0 = D0 + ((D0 / 100) * (0.75 * ISA_Dev))
        End If
        ' Assigning to the function name sets the Visual Basic return value. As the last statement
        ' before End Function, it returns the corrected D0. The tables are locals rebuilt on each
        ' call, so repeated calls with the same arguments follow the same branches.
        ABClimbDistance = D0
    End Function

End Class
