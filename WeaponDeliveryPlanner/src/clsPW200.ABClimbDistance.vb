Partial Public Class clsPW200

    ''' <summary>
    ''' This returns an Integer figure read from seven tables, one per drag index (0, 50, 100, 150,
    ''' 200, 300 and 400). Each table has one entry per 0.5 of climb index from 0 to 15. The lookup
    ''' is interpolated along the climb index, and between tables along the drag index, and the
    ''' result is then scaled by ISA_Dev. Inputs outside the tabulated ranges return 0.
    ''' </summary>
    Function ABClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer
        ' In VB, (30) declares the upper bound, so each array holds 31 entries, indexed 0 to 30.
        ' Entry i belongs to ClimbIndex i * 0.5, so entry 30 is ClimbIndex 15.0. The trailing As
        ' Integer applies to all seven arrays. They are locals, rebuilt on every call, and nothing
        ' carries over between calls.
        Dim DragIndex0(30), DragIndex50(30), DragIndex100(30), DragIndex150(30), DragIndex200(30), DragIndex300(30), DragIndex400(30) As Integer
        ' temp starts at the Integer default of 0. That is the value returned whenever no range
        ' branch assigns it.
        Dim temp As Integer
        ' ditemp has two roles. In the single-table blocks it is the climb fraction within a
        ' half-unit step. In the blended blocks it is the drag fraction between two tables. Both
        ' roles are always between 0 and 1.
        Dim ditemp As Double

        ' Every table starts at 0 at entry 0, so ClimbIndex 0 returns 0 at any drag index. Each
        ' table keeps its values unchanged from one entry to the next or increases them.
        ' Interpolating between two adjacent entries therefore never falls outside their range.
        DragIndex0(0) = 0
        ' At entry 1 (ClimbIndex 0.5), this table's 4 is above the 3 held by DragIndex50 and
        ' DragIndex100. At that climb index the result therefore drops from 4 to 3 as DragIndex
        ' goes from 0 to 50, stays at 3 up to 100, and rises again above it.
        DragIndex0(1) = 4
        DragIndex0(2) = 7
        DragIndex0(3) = 9
        DragIndex0(4) = 11
        DragIndex0(5) = 13
        ' Entry 6 is ClimbIndex 3.0, so DragIndex 0 with ClimbIndex 3.0 returns 16 before the
        ' temperature correction. ISA_Dev 4 turns that into 16 + 0.16 * 10 = 17.6, which CInt
        ' rounds to 18.
        DragIndex0(6) = 16
        DragIndex0(7) = 18
        DragIndex0(8) = 20
        DragIndex0(9) = 21
        ' Entry 10 is ClimbIndex 5.0. Between entries 8 and 12 the table rises by only 1 or 2 per
        ' half-unit (20, 21, 23, 24, 26), so single-table results in that span stay within 2 of
        ' the neighbouring breakpoints.
        DragIndex0(10) = 23
        DragIndex0(11) = 24
        DragIndex0(12) = 26
        DragIndex0(13) = 28
        DragIndex0(14) = 30
        ' Entry 15 is ClimbIndex 7.5, the middle of the 31 entries. Its 32 sits 8 below the 40 in
        ' DragIndex50, so the 0 to 50 blend at ClimbIndex 7.5 ranges from 32 to 40.
        DragIndex0(15) = 32
        DragIndex0(16) = 33
        DragIndex0(17) = 34
        DragIndex0(18) = 36
        DragIndex0(19) = 38
        ' Entry 20 is ClimbIndex 10.0 and holds 40. A call with DragIndex 0, ClimbIndex 10.0 and
        ' ISA_Dev 1 gives 40 + 0.4 * 2.5 = 41.
        DragIndex0(20) = 40
        DragIndex0(21) = 41
        DragIndex0(22) = 42
        DragIndex0(23) = 44
        DragIndex0(24) = 45
        ' Entries 23 to 27 rise by 1 at a time (44 through 48), the flattest stretch of this
        ' table, before the last three steps of 2.
        DragIndex0(25) = 46
        DragIndex0(26) = 47
        DragIndex0(27) = 48
        DragIndex0(28) = 50
        DragIndex0(29) = 52
        ' Entry 30 is ClimbIndex 15.0, the top of the handled range. At 54 it is the lowest final
        ' entry of the seven tables; the others reach 75, 77, 80, 80, 70 and 80 at the same index.
        DragIndex0(30) = 54

        ' These are the entries for DragIndex 50, the upper neighbour for drag between 0 and 50
        ' and the lower one for drag between 50 and 100.
        DragIndex50(0) = 0
        DragIndex50(1) = 3
        ' Entry 2 (ClimbIndex 1.0) is 7, the same as DragIndex0(2), so any DragIndex between 0 and
        ' 50 gives 7 at ClimbIndex 1.0 whatever its exact value.
        DragIndex50(2) = 7
        DragIndex50(3) = 9
        DragIndex50(4) = 12
        ' Entry 4 is ClimbIndex 2.0. From here the gap to DragIndex0 grows: 1 at this entry, 12 at
        ' entry 20 and 21 at entry 30.
        DragIndex50(5) = 15
        DragIndex50(6) = 17
        DragIndex50(7) = 20
        DragIndex50(8) = 23
        DragIndex50(9) = 25
        ' Entries 9 and 10 (25 and 28) show the pattern of this table: after entry 2, every step
        ' is 2 or 3 per half-unit.
        DragIndex50(10) = 28
        DragIndex50(11) = 30
        DragIndex50(12) = 32
        DragIndex50(13) = 35
        DragIndex50(14) = 38
        ' Entry 15 is ClimbIndex 7.5 and holds 40. With DragIndex exactly 50 and ISA_Dev 2, the
        ' call returns 40 + 0.4 * 5 = 42.
        DragIndex50(15) = 40
        DragIndex50(16) = 42
        DragIndex50(17) = 44
        DragIndex50(18) = 47
        DragIndex50(19) = 49
        ' Entry 20 is ClimbIndex 10.0 and holds 52, twelve above DragIndex0 and twelve below
        ' DragIndex100 at the same entry.
        DragIndex50(20) = 52
        DragIndex50(21) = 54
        DragIndex50(22) = 56
        DragIndex50(23) = 59
        DragIndex50(24) = 61
        ' Entry 25 (ClimbIndex 12.5) holds 63. The heavier DragIndex100 table has already levelled
        ' at 77 here, so the 50 to 100 blend at this breakpoint spans 63 to 77.
        DragIndex50(25) = 63
        DragIndex50(26) = 66
        DragIndex50(27) = 68
        DragIndex50(28) = 70
        DragIndex50(29) = 73
        ' Entry 30 holds 75. Only this table and DragIndex0 still change between entries 29 and
        ' 30, while the other five are flat there. Near ClimbIndex 15, the exact-breakpoint result
        ' therefore moves with ClimbIndex only when DragIndex is below 100.
        DragIndex50(30) = 75

        ' These are the entries for DragIndex 100, which bounds the 50 to 100 and 100 to 150
        ' blends.
        DragIndex100(0) = 0
        DragIndex100(1) = 3
        ' Entries 1 and 2 (3 and 6) sit at or below the 3 and 7 in DragIndex50. Between DragIndex
        ' 50 and 100, the result at ClimbIndex 1.0 therefore falls from 7 toward 6.
        DragIndex100(2) = 6
        ' Entry 3 (ClimbIndex 1.5) is the first where this table's 10 exceeds both lighter tables,
        ' which hold 9.
        DragIndex100(3) = 10
        DragIndex100(4) = 13
        DragIndex100(5) = 16
        DragIndex100(6) = 19
        DragIndex100(7) = 22
        ' Entry 8 is ClimbIndex 4.0 and holds 26. A call with DragIndex 100, ClimbIndex 4.0 and
        ' ISA_Dev 2 gives 26 + 0.26 * 5 = 27.3, which CInt rounds to 27.
        DragIndex100(8) = 26
        DragIndex100(9) = 29
        DragIndex100(10) = 32
        DragIndex100(11) = 35
        DragIndex100(12) = 38
        ' Until it levels at entry 24, this table rises by 3 per half-unit, except into entries 3,
        ' 8, 13, 18 and 22, where the step is 4.
        DragIndex100(13) = 42
        DragIndex100(14) = 45
        DragIndex100(15) = 48
        DragIndex100(16) = 51
        DragIndex100(17) = 54
        DragIndex100(18) = 58
        DragIndex100(19) = 61
        DragIndex100(20) = 64
        DragIndex100(21) = 67
        DragIndex100(22) = 71
        ' Entry 23 (ClimbIndex 11.5) holds 74, the last value before the level run of 77. Between
        ' ClimbIndex 11.5 and 12.0 the single-table result moves from 74 to 77 and then stops
        ' changing.
        DragIndex100(23) = 74
        ' Entries 24 to 30 of this table are all 77. Any ClimbIndex from 12.0 up gives 77 at
        ' DragIndex 100, and changing one of these entries changes only that half-unit step.
        DragIndex100(24) = 77
        DragIndex100(25) = 77
        DragIndex100(26) = 77
        DragIndex100(27) = 77
        DragIndex100(28) = 77
        DragIndex100(29) = 77
        ' Entry 30 holds 77, which is 3 below DragIndex150 and DragIndex200 at the same index.
        DragIndex100(30) = 77

        ' These are the entries for DragIndex 150, which bounds the 100 to 150 and 150 to 200
        ' blends.
        DragIndex150(0) = 0
        DragIndex150(1) = 4
        DragIndex150(2) = 8
        DragIndex150(3) = 12
        DragIndex150(4) = 15
        DragIndex150(5) = 19
        DragIndex150(6) = 23
        DragIndex150(7) = 26
        DragIndex150(8) = 30
        ' Entry 9 (ClimbIndex 4.5) holds 34. Up to here the table rises by 3 or 4 per half-unit.
        ' After it, the steps grow to 5, 6, 7, 9, 9 and 10 until the plateau.
        DragIndex150(9) = 34
        ' Entry 10 is ClimbIndex 5.0. With DragIndex 150 and ISA_Dev -2, the call returns 39 -
        ' 0.39 * -1 = 39.39, which rounds to 39.
        DragIndex150(10) = 39
        DragIndex150(11) = 45
        ' Entry 12 (ClimbIndex 6.0) holds 52, which is 14 above DragIndex100 at the same entry.
        ' The 100 to 150 blend there runs from 38 to 52.
        DragIndex150(12) = 52
        DragIndex150(13) = 61
        ' Entry 14 is ClimbIndex 7.0. Its 70 is the last value below the plateau, so with
        ' DragIndex 150 the result jumps by 10 between ClimbIndex 7.0 and 7.5.
        DragIndex150(14) = 70
        ' Entries 15 to 30 of this table are all 80. From ClimbIndex 7.5 up, DragIndex 150 gives
        ' 80.
        DragIndex150(15) = 80
        DragIndex150(16) = 80
        DragIndex150(17) = 80
        DragIndex150(18) = 80
        DragIndex150(19) = 80
        DragIndex150(20) = 80
        DragIndex150(21) = 80
        DragIndex150(22) = 80
        DragIndex150(23) = 80
        DragIndex150(24) = 80
        DragIndex150(25) = 80
        DragIndex150(26) = 80
        DragIndex150(27) = 80
        DragIndex150(28) = 80
        DragIndex150(29) = 80
        ' Entry 30 holds 80, the same as DragIndex200, so at ClimbIndex 15.0 every DragIndex from
        ' 150 to 200 returns 80 before the temperature correction.
        DragIndex150(30) = 80

        ' These are the entries for DragIndex 200. Above this table the drag steps are 100 wide
        ' instead of 50.
        DragIndex200(0) = 0
        DragIndex200(1) = 4
        ' Entry 1 holds 4, the same as DragIndex150(1), so at ClimbIndex 0.5 any DragIndex between
        ' 150 and 200 gives 4.
        DragIndex200(2) = 9
        DragIndex200(3) = 14
        DragIndex200(4) = 18
        DragIndex200(5) = 22
        DragIndex200(6) = 26
        DragIndex200(7) = 30
        ' Entry 8 (ClimbIndex 4.0) holds 34, which is 4 above DragIndex150 at the same entry.
        DragIndex200(8) = 34
        DragIndex200(9) = 39
        ' From entry 9 the steps grow: 39 to 46 is 7, followed by 8, 12 and 14 until the plateau
        ' at entry 13.
        DragIndex200(10) = 46
        DragIndex200(11) = 54
        ' Entry 12 (ClimbIndex 6.0) holds 66, the last value below 80 in this table. It is 14
        ' above DragIndex150(12) and 4 below DragIndex300(12).
        DragIndex200(12) = 66
        ' Entries 13 to 30 of this table are all 80. From ClimbIndex 6.5 up, DragIndex 200 gives
        ' 80.
        DragIndex200(13) = 80
        DragIndex200(14) = 80
        DragIndex200(15) = 80
        DragIndex200(16) = 80
        DragIndex200(17) = 80
        DragIndex200(18) = 80
        DragIndex200(19) = 80
        DragIndex200(20) = 80
        DragIndex200(21) = 80
        DragIndex200(22) = 80
        DragIndex200(23) = 80
        DragIndex200(24) = 80
        DragIndex200(25) = 80
        DragIndex200(26) = 80
        DragIndex200(27) = 80
        DragIndex200(28) = 80
        DragIndex200(29) = 80
        ' Entry 30 holds 80, 10 above DragIndex300. At every exact breakpoint from ClimbIndex 6.5
        ' upward, the 200 to 300 blend therefore falls as DragIndex rises.
        DragIndex200(30) = 80

        ' These are the entries for DragIndex 300, which bounds the 200 to 300 and 300 to 400
        ' blends.
        DragIndex300(0) = 0
        ' Entry 1 is 6, higher than every lighter table at that entry, which hold 3 or 4.
        DragIndex300(1) = 6
        DragIndex300(2) = 12
        DragIndex300(3) = 17
        DragIndex300(4) = 22
        DragIndex300(5) = 27
        DragIndex300(6) = 32
        DragIndex300(7) = 36
        DragIndex300(8) = 42
        ' Entry 9 (ClimbIndex 4.5) holds 50. The steps around it grow from 6 (36 to 42) to 8 (42
        ' to 50) and 8 again (50 to 58).
        DragIndex300(9) = 50
        ' Entry 10 holds 58, and the next step, to 70, is 12, the largest in this table.
        DragIndex300(10) = 58
        ' Entries 11 to 30 of this table are all 70. From ClimbIndex 5.5 up, DragIndex 300 gives
        ' 70.
        DragIndex300(11) = 70
        DragIndex300(12) = 70
        DragIndex300(13) = 70
        DragIndex300(14) = 70
        DragIndex300(15) = 70
        DragIndex300(16) = 70
        DragIndex300(17) = 70
        DragIndex300(18) = 70
        DragIndex300(19) = 70
        DragIndex300(20) = 70
        DragIndex300(21) = 70
        DragIndex300(22) = 70
        DragIndex300(23) = 70
        DragIndex300(24) = 70
        DragIndex300(25) = 70
        DragIndex300(26) = 70
        DragIndex300(27) = 70
        DragIndex300(28) = 70
        DragIndex300(29) = 70
        ' Entry 30 holds 70, while DragIndex200 and DragIndex400 both hold 80 here. At ClimbIndex
        ' 15.0 the result therefore dips from 80 to 70 as DragIndex goes from 200 to 300, and
        ' climbs back to 80 by 400.
        DragIndex300(30) = 70

        ' These are the entries for DragIndex 400, the heaviest table. No drag value above 400 is
        ' handled.
        DragIndex400(0) = 0
        DragIndex400(1) = 7
        ' Entry 1 holds 7, the highest of all seven tables at ClimbIndex 0.5.
        DragIndex400(2) = 14
        DragIndex400(3) = 20
        DragIndex400(4) = 26
        DragIndex400(5) = 32
        DragIndex400(6) = 38
        DragIndex400(7) = 44
        ' Entry 7 is ClimbIndex 3.5. Up to here the table rises by 6 or 7 per half-unit, and the
        ' next three steps are 9, 12 and 15.
        DragIndex400(8) = 53
        ' Entry 9 (ClimbIndex 4.5) holds 65, the last value below the plateau. With DragIndex 400
        ' and ISA_Dev 1, the call returns 65 + 0.65 * 2.5 = 66.625, which rounds to 67.
        DragIndex400(9) = 65
        ' Entries 10 to 30 of this table are all 80. From ClimbIndex 5.0 up, DragIndex 400 gives
        ' 80.
        DragIndex400(10) = 80
        DragIndex400(11) = 80
        DragIndex400(12) = 80
        DragIndex400(13) = 80
        DragIndex400(14) = 80
        DragIndex400(15) = 80
        DragIndex400(16) = 80
        DragIndex400(17) = 80
        DragIndex400(18) = 80
        DragIndex400(19) = 80
        DragIndex400(20) = 80
        DragIndex400(21) = 80
        DragIndex400(22) = 80
        DragIndex400(23) = 80
        DragIndex400(24) = 80
        DragIndex400(25) = 80
        DragIndex400(26) = 80
        DragIndex400(27) = 80
        DragIndex400(28) = 80
        DragIndex400(29) = 80
        ' Entry 30 holds 80, the same as DragIndex150 and DragIndex200. Of the four heaviest
        ' tables, only DragIndex300 sits lower at this index.
        DragIndex400(30) = 80

        ' The dispatch handles DragIndex only from 0 to 400. The exact values 0, 50, 100, 150,
        ' 200, 300 and 400 read one table. A value strictly between two of them blends the two
        ' neighbouring tables. A negative DragIndex or one above 400 matches no branch, so temp
        ' keeps its default of 0 and the function returns 0.
        If DragIndex = 0 Then
            ' ClimbIndex is handled only from 0.0 to 15.0 inclusive. Each exact multiple of 0.5
            ' reads table entry 2 * ClimbIndex, and each open interval between two multiples
            ' interpolates the two entries on either side. A value below 0, above 15 or NaN
            ' matches no branch, so temp stays 0. The equality tests are reliable because every
            ' multiple of 0.5 is exactly representable as a Double. A value off by a rounding
            ' error lands in the adjacent open interval and gets almost the same answer.
            If ClimbIndex = 0.0 Then
                temp = DragIndex0(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The divisor (0.5 - 0) is the half-unit width of a climb step, and it is the same
                ' in every single-table branch. ClimbIndex 0.1 gives ditemp 0.2 and 0 - (0 - 4) *
                ' 0.2 = 0.8, which CInt rounds to 1.
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' a - (a - b) * ditemp is linear interpolation, the same as a + (b - a) * ditemp.
                ' ditemp 0 gives a and ditemp 1 gives b, so this branch meets the exact-value
                ' branches on both sides without a jump. For example, ClimbIndex 0.25 gives ditemp
                ' 0.5 and 0 - (0 - 4) * 0.5 = 2.
                temp = CInt(DragIndex0(0) - ((DragIndex0(0) - DragIndex0(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                ' With ISA_Dev -2 this exact breakpoint still returns 4, because 4 - 0.04 * -1 =
                ' 4.04 rounds back to 4. On small table figures, small temperature corrections
                ' disappear in the rounding.
                temp = DragIndex0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' Here ditemp is the climb fraction inside the half-unit step, always between 0
                ' and 1 exclusive. For example, ClimbIndex 0.75 gives (0.75 - 0.5) / 0.5 = 0.5 and
                ' 4 - (4 - 7) * 0.5 = 5.5. CInt rounds halves to the even integer, so this returns
                ' 6.
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex0(1) - ((DragIndex0(1) - DragIndex0(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                ' ClimbIndex 1.0 returns 7, the same figure DragIndex50 holds at this entry.
                temp = DragIndex0(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                ' For example, ClimbIndex 1.2 gives ditemp 0.4 and 7 - (7 - 9) * 0.4 = 7.8, which
                ' CInt rounds to 8.
                temp = CInt(DragIndex0(2) - ((DragIndex0(2) - DragIndex0(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                temp = CInt(DragIndex0(3) - ((DragIndex0(3) - DragIndex0(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex0(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                ' For example, ClimbIndex 2.2 gives ditemp 0.4 and 11 - (11 - 13) * 0.4 = 11.8,
                ' which rounds to 12.
                temp = CInt(DragIndex0(4) - ((DragIndex0(4) - DragIndex0(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                temp = CInt(DragIndex0(5) - ((DragIndex0(5) - DragIndex0(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = DragIndex0(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                temp = CInt(DragIndex0(6) - ((DragIndex0(6) - DragIndex0(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                ' For example, ClimbIndex 3.9 gives ditemp 0.8 and 18 - (18 - 20) * 0.8 = 19.6,
                ' which rounds to 20.
                temp = CInt(DragIndex0(7) - ((DragIndex0(7) - DragIndex0(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = DragIndex0(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                temp = CInt(DragIndex0(8) - ((DragIndex0(8) - DragIndex0(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                temp = CInt(DragIndex0(9) - ((DragIndex0(9) - DragIndex0(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' ClimbIndex 5.0 returns 23. With ISA_Dev 6 the correction gives 23 + 0.23 * 15 =
                ' 26.45, which rounds to 26.
                temp = DragIndex0(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                temp = CInt(DragIndex0(10) - ((DragIndex0(10) - DragIndex0(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = DragIndex0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex0(11) - ((DragIndex0(11) - DragIndex0(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = DragIndex0(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                temp = CInt(DragIndex0(12) - ((DragIndex0(12) - DragIndex0(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = DragIndex0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex0(13) - ((DragIndex0(13) - DragIndex0(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = DragIndex0(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                temp = CInt(DragIndex0(14) - ((DragIndex0(14) - DragIndex0(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' ClimbIndex 7.5 returns 32. With ISA_Dev 5 the correction adds 0.32 * 12.5 = 4
                ' exactly, giving 36.
                temp = DragIndex0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex0(15) - ((DragIndex0(15) - DragIndex0(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex0(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                ' For example, ClimbIndex 8.4 gives ditemp 0.8 and 33 - (33 - 34) * 0.8 = 33.8,
                ' which rounds to 34.
                temp = CInt(DragIndex0(16) - ((DragIndex0(16) - DragIndex0(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                temp = CInt(DragIndex0(17) - ((DragIndex0(17) - DragIndex0(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex0(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex0(18) - ((DragIndex0(18) - DragIndex0(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex0(19) - ((DragIndex0(19) - DragIndex0(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex0(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                temp = CInt(DragIndex0(20) - ((DragIndex0(20) - DragIndex0(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex0(21) - ((DragIndex0(21) - DragIndex0(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex0(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex0(22) - ((DragIndex0(22) - DragIndex0(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                ' For example, ClimbIndex 11.6 gives ditemp 0.2 and 44 - (44 - 45) * 0.2 = 44.2,
                ' which rounds to 44.
                temp = CInt(DragIndex0(23) - ((DragIndex0(23) - DragIndex0(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = DragIndex0(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex0(24) - ((DragIndex0(24) - DragIndex0(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex0(25) - ((DragIndex0(25) - DragIndex0(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex0(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex0(26) - ((DragIndex0(26) - DragIndex0(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex0(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                temp = CInt(DragIndex0(27) - ((DragIndex0(27) - DragIndex0(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex0(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex0(28) - ((DragIndex0(28) - DragIndex0(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex0(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex0(29) - ((DragIndex0(29) - DragIndex0(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 is the last exact value handled. A value of 15.01 matches no
                ' branch and leaves temp at 0, so the result drops from 54 to 0 just past the top
                ' of the range.
                temp = DragIndex0(30)
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' In every between-two-tables block, ditemp holds the drag fraction for the whole
            ' block, and the climb fraction is left to Interpolate. Assigning a climb fraction to
            ' ditemp inside this block would overwrite the drag weight that the later branches
            ' read. VB's "/" on two Integers returns a Double, so DragIndex 25 gives 25 / 50 =
            ' 0.5, not 0. Using "\" instead would truncate every fraction to 0.
            ditemp = (DragIndex - 0) / (50 - 0)
            ' For DragIndex 10 the drag fraction is 0.2, so every exact-breakpoint branch below
            ' returns 0.8 times the DragIndex0 entry plus 0.2 times the DragIndex50 entry, before
            ' rounding.
            If ClimbIndex = 0.0 Then
                ' Both neighbouring tables hold 0 at entry 0, so returning the lighter table's
                ' value equals the blended value for any drag fraction. The same holds for
                ' ClimbIndex 0 in every blended block.
                temp = DragIndex0(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The arguments to Interpolate are, in order: the lower climb breakpoint, the 0.5
                ' step, the climb index, the two tables' values at the lower breakpoint (lighter
                ' drag table first), the two tables' values at the upper breakpoint, and the drag
                ' fraction. Every call in the blended blocks keeps this order. Rounding happens
                ' only once, on the value returned.
                temp = CInt(Interpolate(0.0, 0.5, ClimbIndex, DragIndex0(0), DragIndex50(0), DragIndex0(1), DragIndex50(1), ditemp))
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact climb breakpoint, only the drag direction needs blending, so the two
                ' tables' entries are mixed by ditemp directly. DragIndex 25 gives 4 + (3 - 4) *
                ' 0.5 = 3.5. CInt rounds halves to even, so the result is 4.
                temp = CInt(DragIndex0(1) + ((DragIndex50(1) - DragIndex0(1)) * ditemp))
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ' This call spans ClimbIndex 0.5 to 1.0. Its corner values are 4 and 3 at the
                ' lower breakpoint and 7 and 7 at the upper one.
                temp = CInt(Interpolate(0.5, 0.5, ClimbIndex, DragIndex0(1), DragIndex50(1), DragIndex0(2), DragIndex50(2), ditemp))
            ElseIf ClimbIndex = 1.0 Then
                ' Both tables hold 7 at entry 2, so this returns 7 for every DragIndex from 1 to
                ' 49.
                temp = CInt(DragIndex0(2) + ((DragIndex50(2) - DragIndex0(2)) * ditemp))
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                temp = CInt(Interpolate(1.0, 0.5, ClimbIndex, DragIndex0(2), DragIndex50(2), DragIndex0(3), DragIndex50(3), ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = CInt(DragIndex0(3) + ((DragIndex50(3) - DragIndex0(3)) * ditemp))
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                temp = CInt(Interpolate(1.5, 0.5, ClimbIndex, DragIndex0(3), DragIndex50(3), DragIndex0(4), DragIndex50(4), ditemp))
            ElseIf ClimbIndex = 2.0 Then
                ' For example, DragIndex 20 gives a fraction of 0.4 and 11 + (12 - 11) * 0.4 =
                ' 11.4, which rounds to 11.
                temp = CInt(DragIndex0(4) + ((DragIndex50(4) - DragIndex0(4)) * ditemp))
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                temp = CInt(Interpolate(2.0, 0.5, ClimbIndex, DragIndex0(4), DragIndex50(4), DragIndex0(5), DragIndex50(5), ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = CInt(DragIndex0(5) + ((DragIndex50(5) - DragIndex0(5)) * ditemp))
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                temp = CInt(Interpolate(2.5, 0.5, ClimbIndex, DragIndex0(5), DragIndex50(5), DragIndex0(6), DragIndex50(6), ditemp))
            ElseIf ClimbIndex = 3.0 Then
                ' Half-way results can round down as well as up. DragIndex 25 gives 16 + (17 - 16)
                ' * 0.5 = 16.5, and CInt turns that into 16 because 16 is even.
                temp = CInt(DragIndex0(6) + ((DragIndex50(6) - DragIndex0(6)) * ditemp))
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                temp = CInt(Interpolate(3.0, 0.5, ClimbIndex, DragIndex0(6), DragIndex50(6), DragIndex0(7), DragIndex50(7), ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = CInt(DragIndex0(7) + ((DragIndex50(7) - DragIndex0(7)) * ditemp))
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                temp = CInt(Interpolate(3.5, 0.5, ClimbIndex, DragIndex0(7), DragIndex50(7), DragIndex0(8), DragIndex50(8), ditemp))
            ElseIf ClimbIndex = 4.0 Then
                ' For example, DragIndex 10 gives 20 + (23 - 20) * 0.2 = 20.6, which rounds to 21.
                temp = CInt(DragIndex0(8) + ((DragIndex50(8) - DragIndex0(8)) * ditemp))
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                temp = CInt(Interpolate(4.0, 0.5, ClimbIndex, DragIndex0(8), DragIndex50(8), DragIndex0(9), DragIndex50(9), ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = CInt(DragIndex0(9) + ((DragIndex50(9) - DragIndex0(9)) * ditemp))
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                temp = CInt(Interpolate(4.5, 0.5, ClimbIndex, DragIndex0(9), DragIndex50(9), DragIndex0(10), DragIndex50(10), ditemp))
            ElseIf ClimbIndex = 5.0 Then
                temp = CInt(DragIndex0(10) + ((DragIndex50(10) - DragIndex0(10)) * ditemp))
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                temp = CInt(Interpolate(5.0, 0.5, ClimbIndex, DragIndex0(10), DragIndex50(10), DragIndex0(11), DragIndex50(11), ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = CInt(DragIndex0(11) + ((DragIndex50(11) - DragIndex0(11)) * ditemp))
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                temp = CInt(Interpolate(5.5, 0.5, ClimbIndex, DragIndex0(11), DragIndex50(11), DragIndex0(12), DragIndex50(12), ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = CInt(DragIndex0(12) + ((DragIndex50(12) - DragIndex0(12)) * ditemp))
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                temp = CInt(Interpolate(6.0, 0.5, ClimbIndex, DragIndex0(12), DragIndex50(12), DragIndex0(13), DragIndex50(13), ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = CInt(DragIndex0(13) + ((DragIndex50(13) - DragIndex0(13)) * ditemp))
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                temp = CInt(Interpolate(6.5, 0.5, ClimbIndex, DragIndex0(13), DragIndex50(13), DragIndex0(14), DragIndex50(14), ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = CInt(DragIndex0(14) + ((DragIndex50(14) - DragIndex0(14)) * ditemp))
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                temp = CInt(Interpolate(7.0, 0.5, ClimbIndex, DragIndex0(14), DragIndex50(14), DragIndex0(15), DragIndex50(15), ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' For example, DragIndex 40 gives 32 + (40 - 32) * 0.8 = 38.4, which rounds to 38.
                temp = CInt(DragIndex0(15) + ((DragIndex50(15) - DragIndex0(15)) * ditemp))
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                temp = CInt(Interpolate(7.5, 0.5, ClimbIndex, DragIndex0(15), DragIndex50(15), DragIndex0(16), DragIndex50(16), ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = CInt(DragIndex0(16) + ((DragIndex50(16) - DragIndex0(16)) * ditemp))
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                temp = CInt(Interpolate(8.0, 0.5, ClimbIndex, DragIndex0(16), DragIndex50(16), DragIndex0(17), DragIndex50(17), ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = CInt(DragIndex0(17) + ((DragIndex50(17) - DragIndex0(17)) * ditemp))
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                temp = CInt(Interpolate(8.5, 0.5, ClimbIndex, DragIndex0(17), DragIndex50(17), DragIndex0(18), DragIndex50(18), ditemp))
            ElseIf ClimbIndex = 9.0 Then
                ' For example, DragIndex 45 gives 36 + (47 - 36) * 0.9 = 45.9, which rounds to 46.
                temp = CInt(DragIndex0(18) + ((DragIndex50(18) - DragIndex0(18)) * ditemp))
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                temp = CInt(Interpolate(9.0, 0.5, ClimbIndex, DragIndex0(18), DragIndex50(18), DragIndex0(19), DragIndex50(19), ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = CInt(DragIndex0(19) + ((DragIndex50(19) - DragIndex0(19)) * ditemp))
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                temp = CInt(Interpolate(9.5, 0.5, ClimbIndex, DragIndex0(19), DragIndex50(19), DragIndex0(20), DragIndex50(20), ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = CInt(DragIndex0(20) + ((DragIndex50(20) - DragIndex0(20)) * ditemp))
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                temp = CInt(Interpolate(10.0, 0.5, ClimbIndex, DragIndex0(20), DragIndex50(20), DragIndex0(21), DragIndex50(21), ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = CInt(DragIndex0(21) + ((DragIndex50(21) - DragIndex0(21)) * ditemp))
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                temp = CInt(Interpolate(10.5, 0.5, ClimbIndex, DragIndex0(21), DragIndex50(21), DragIndex0(22), DragIndex50(22), ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = CInt(DragIndex0(22) + ((DragIndex50(22) - DragIndex0(22)) * ditemp))
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                temp = CInt(Interpolate(11.0, 0.5, ClimbIndex, DragIndex0(22), DragIndex50(22), DragIndex0(23), DragIndex50(23), ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = CInt(DragIndex0(23) + ((DragIndex50(23) - DragIndex0(23)) * ditemp))
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                temp = CInt(Interpolate(11.5, 0.5, ClimbIndex, DragIndex0(23), DragIndex50(23), DragIndex0(24), DragIndex50(24), ditemp))
            ElseIf ClimbIndex = 12.0 Then
                ' For example, DragIndex 30 gives 45 + (61 - 45) * 0.6 = 54.6, which rounds to 55.
                temp = CInt(DragIndex0(24) + ((DragIndex50(24) - DragIndex0(24)) * ditemp))
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                temp = CInt(Interpolate(12.0, 0.5, ClimbIndex, DragIndex0(24), DragIndex50(24), DragIndex0(25), DragIndex50(25), ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = CInt(DragIndex0(25) + ((DragIndex50(25) - DragIndex0(25)) * ditemp))
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                temp = CInt(Interpolate(12.5, 0.5, ClimbIndex, DragIndex0(25), DragIndex50(25), DragIndex0(26), DragIndex50(26), ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = CInt(DragIndex0(26) + ((DragIndex50(26) - DragIndex0(26)) * ditemp))
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                temp = CInt(Interpolate(13.0, 0.5, ClimbIndex, DragIndex0(26), DragIndex50(26), DragIndex0(27), DragIndex50(27), ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = CInt(DragIndex0(27) + ((DragIndex50(27) - DragIndex0(27)) * ditemp))
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                temp = CInt(Interpolate(13.5, 0.5, ClimbIndex, DragIndex0(27), DragIndex50(27), DragIndex0(28), DragIndex50(28), ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = CInt(DragIndex0(28) + ((DragIndex50(28) - DragIndex0(28)) * ditemp))
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                temp = CInt(Interpolate(14.0, 0.5, ClimbIndex, DragIndex0(28), DragIndex50(28), DragIndex0(29), DragIndex50(29), ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = CInt(DragIndex0(29) + ((DragIndex50(29) - DragIndex0(29)) * ditemp))
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                temp = CInt(Interpolate(14.5, 0.5, ClimbIndex, DragIndex0(29), DragIndex50(29), DragIndex0(30), DragIndex50(30), ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' For example, DragIndex 49 gives 54 + (75 - 54) * 0.98 = 74.58, which rounds to
                ' 75, the same figure DragIndex 50 returns at ClimbIndex 15.0.
                temp = CInt(DragIndex0(30) + ((DragIndex50(30) - DragIndex0(30)) * ditemp))
            End If
        ElseIf DragIndex = 50 Then
            ' With DragIndex exactly 50, only the DragIndex50 table is read. The climb fraction
            ' goes into ditemp as in the DragIndex 0 block.
            If ClimbIndex = 0.0 Then
                ' This block is reached only for DragIndex exactly 50. Values of 49 and 51 go to
                ' the blended blocks on either side, and both of those use DragIndex50 as one of
                ' their two tables.
                temp = DragIndex50(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' For example, ClimbIndex 0.4 gives ditemp 0.8 and 0 - (0 - 3) * 0.8 = 2.4, which
                ' rounds to 2.
                temp = CInt(DragIndex50(0) - ((DragIndex50(0) - DragIndex50(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = DragIndex50(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex50(1) - ((DragIndex50(1) - DragIndex50(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = DragIndex50(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ' For example, ClimbIndex 1.25 gives ditemp 0.5 and 7 - (7 - 9) * 0.5 = 8.
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                temp = CInt(DragIndex50(2) - ((DragIndex50(2) - DragIndex50(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex50(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                temp = CInt(DragIndex50(3) - ((DragIndex50(3) - DragIndex50(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex50(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                ' For example, ClimbIndex 2.1 gives ditemp 0.2 and 12 - (12 - 15) * 0.2 = 12.6,
                ' which rounds to 13.
                temp = CInt(DragIndex50(4) - ((DragIndex50(4) - DragIndex50(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex50(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                temp = CInt(DragIndex50(5) - ((DragIndex50(5) - DragIndex50(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = DragIndex50(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                temp = CInt(DragIndex50(6) - ((DragIndex50(6) - DragIndex50(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex50(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                temp = CInt(DragIndex50(7) - ((DragIndex50(7) - DragIndex50(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = DragIndex50(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                temp = CInt(DragIndex50(8) - ((DragIndex50(8) - DragIndex50(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex50(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                temp = CInt(DragIndex50(9) - ((DragIndex50(9) - DragIndex50(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' ClimbIndex 5.0 returns 28, the DragIndex50 entry at index 10.
                temp = DragIndex50(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                temp = CInt(DragIndex50(10) - ((DragIndex50(10) - DragIndex50(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = DragIndex50(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex50(11) - ((DragIndex50(11) - DragIndex50(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = DragIndex50(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                temp = CInt(DragIndex50(12) - ((DragIndex50(12) - DragIndex50(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = DragIndex50(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex50(13) - ((DragIndex50(13) - DragIndex50(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = DragIndex50(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                temp = CInt(DragIndex50(14) - ((DragIndex50(14) - DragIndex50(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' ClimbIndex 7.5 returns 40. With ISA_Dev -4 the correction gives 40 - 0.4 * -2 =
                ' 40.8, which rounds to 41.
                temp = DragIndex50(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex50(15) - ((DragIndex50(15) - DragIndex50(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex50(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                temp = CInt(DragIndex50(16) - ((DragIndex50(16) - DragIndex50(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex50(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                temp = CInt(DragIndex50(17) - ((DragIndex50(17) - DragIndex50(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex50(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex50(18) - ((DragIndex50(18) - DragIndex50(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex50(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex50(19) - ((DragIndex50(19) - DragIndex50(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex50(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                ' For example, ClimbIndex 10.4 gives ditemp 0.8 and 52 - (52 - 54) * 0.8 = 53.6,
                ' which rounds to 54.
                temp = CInt(DragIndex50(20) - ((DragIndex50(20) - DragIndex50(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex50(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex50(21) - ((DragIndex50(21) - DragIndex50(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex50(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex50(22) - ((DragIndex50(22) - DragIndex50(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex50(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                temp = CInt(DragIndex50(23) - ((DragIndex50(23) - DragIndex50(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                ' ClimbIndex 12.0 returns 61, sixteen below the 77 that DragIndex100 holds at the
                ' same entry.
                temp = DragIndex50(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex50(24) - ((DragIndex50(24) - DragIndex50(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex50(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex50(25) - ((DragIndex50(25) - DragIndex50(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex50(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex50(26) - ((DragIndex50(26) - DragIndex50(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex50(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                ' For example, ClimbIndex 13.6 gives ditemp 0.2 and 68 - (68 - 70) * 0.2 = 68.4,
                ' which rounds to 68.
                temp = CInt(DragIndex50(27) - ((DragIndex50(27) - DragIndex50(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex50(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex50(28) - ((DragIndex50(28) - DragIndex50(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex50(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex50(29) - ((DragIndex50(29) - DragIndex50(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 returns 75 here, compared with 54 at DragIndex 0 and 77 at
                ' DragIndex 100.
                temp = DragIndex50(30)
            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' The drag fraction is measured from 50 over a width of 50. For example, DragIndex 75
            ' gives (75 - 50) / 50 = 0.5, and DragIndex 60 gives 0.2.
            ditemp = (DragIndex - 50) / (100 - 50)
            ' DragIndex 51 gives a fraction of 0.02 and DragIndex 99 gives 0.98, so this block
            ' covers everything strictly between the two exact-value blocks.
            If ClimbIndex = 0.0 Then
                ' DragIndex50(0) and DragIndex100(0) are both 0, so no blend is needed at
                ' ClimbIndex 0.
                temp = DragIndex50(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' The corner values here are 0 and 0 at ClimbIndex 0.0 and 3 and 3 at ClimbIndex
                ' 0.5, so the two tables agree at both ends of this step.
                temp = CInt(Interpolate(0.0, 0.5, ClimbIndex, DragIndex50(0), DragIndex100(0), DragIndex50(1), DragIndex100(1), ditemp))
            ElseIf ClimbIndex = 0.5 Then
                ' Both tables hold 3 at entry 1, so this returns 3 for every DragIndex from 51 to
                ' 99.
                temp = CInt(DragIndex50(1) + ((DragIndex100(1) - DragIndex50(1)) * ditemp))
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                temp = CInt(Interpolate(0.5, 0.5, ClimbIndex, DragIndex50(1), DragIndex100(1), DragIndex50(2), DragIndex100(2), ditemp))
            ElseIf ClimbIndex = 1.0 Then
                ' DragIndex100 is 1 below DragIndex50 at this entry, so the result falls as drag
                ' rises. DragIndex 90 gives 7 + (6 - 7) * 0.8 = 6.2, which rounds to 6.
                temp = CInt(DragIndex50(2) + ((DragIndex100(2) - DragIndex50(2)) * ditemp))
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                temp = CInt(Interpolate(1.0, 0.5, ClimbIndex, DragIndex50(2), DragIndex100(2), DragIndex50(3), DragIndex100(3), ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = CInt(DragIndex50(3) + ((DragIndex100(3) - DragIndex50(3)) * ditemp))
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                temp = CInt(Interpolate(1.5, 0.5, ClimbIndex, DragIndex50(3), DragIndex100(3), DragIndex50(4), DragIndex100(4), ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = CInt(DragIndex50(4) + ((DragIndex100(4) - DragIndex50(4)) * ditemp))
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                temp = CInt(Interpolate(2.0, 0.5, ClimbIndex, DragIndex50(4), DragIndex100(4), DragIndex50(5), DragIndex100(5), ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = CInt(DragIndex50(5) + ((DragIndex100(5) - DragIndex50(5)) * ditemp))
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                temp = CInt(Interpolate(2.5, 0.5, ClimbIndex, DragIndex50(5), DragIndex100(5), DragIndex50(6), DragIndex100(6), ditemp))
            ElseIf ClimbIndex = 3.0 Then
                ' For example, DragIndex 75 gives 17 + (19 - 17) * 0.5 = 18.
                temp = CInt(DragIndex50(6) + ((DragIndex100(6) - DragIndex50(6)) * ditemp))
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                temp = CInt(Interpolate(3.0, 0.5, ClimbIndex, DragIndex50(6), DragIndex100(6), DragIndex50(7), DragIndex100(7), ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = CInt(DragIndex50(7) + ((DragIndex100(7) - DragIndex50(7)) * ditemp))
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                temp = CInt(Interpolate(3.5, 0.5, ClimbIndex, DragIndex50(7), DragIndex100(7), DragIndex50(8), DragIndex100(8), ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = CInt(DragIndex50(8) + ((DragIndex100(8) - DragIndex50(8)) * ditemp))
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                temp = CInt(Interpolate(4.0, 0.5, ClimbIndex, DragIndex50(8), DragIndex100(8), DragIndex50(9), DragIndex100(9), ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = CInt(DragIndex50(9) + ((DragIndex100(9) - DragIndex50(9)) * ditemp))
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                temp = CInt(Interpolate(4.5, 0.5, ClimbIndex, DragIndex50(9), DragIndex100(9), DragIndex50(10), DragIndex100(10), ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' For example, DragIndex 60 gives 28 + (32 - 28) * 0.2 = 28.8, which CInt rounds
                ' to 29.
                temp = CInt(DragIndex50(10) + ((DragIndex100(10) - DragIndex50(10)) * ditemp))
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ' Corner values for this call are 28 and 32 at ClimbIndex 5.0 and 30 and 35 at
                ' ClimbIndex 5.5.
                temp = CInt(Interpolate(5.0, 0.5, ClimbIndex, DragIndex50(10), DragIndex100(10), DragIndex50(11), DragIndex100(11), ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = CInt(DragIndex50(11) + ((DragIndex100(11) - DragIndex50(11)) * ditemp))
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                temp = CInt(Interpolate(5.5, 0.5, ClimbIndex, DragIndex50(11), DragIndex100(11), DragIndex50(12), DragIndex100(12), ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = CInt(DragIndex50(12) + ((DragIndex100(12) - DragIndex50(12)) * ditemp))
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                temp = CInt(Interpolate(6.0, 0.5, ClimbIndex, DragIndex50(12), DragIndex100(12), DragIndex50(13), DragIndex100(13), ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = CInt(DragIndex50(13) + ((DragIndex100(13) - DragIndex50(13)) * ditemp))
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                temp = CInt(Interpolate(6.5, 0.5, ClimbIndex, DragIndex50(13), DragIndex100(13), DragIndex50(14), DragIndex100(14), ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = CInt(DragIndex50(14) + ((DragIndex100(14) - DragIndex50(14)) * ditemp))
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                temp = CInt(Interpolate(7.0, 0.5, ClimbIndex, DragIndex50(14), DragIndex100(14), DragIndex50(15), DragIndex100(15), ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' For example, DragIndex 80 gives 40 + (48 - 40) * 0.6 = 44.8, which rounds to 45.
                temp = CInt(DragIndex50(15) + ((DragIndex100(15) - DragIndex50(15)) * ditemp))
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                temp = CInt(Interpolate(7.5, 0.5, ClimbIndex, DragIndex50(15), DragIndex100(15), DragIndex50(16), DragIndex100(16), ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = CInt(DragIndex50(16) + ((DragIndex100(16) - DragIndex50(16)) * ditemp))
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                temp = CInt(Interpolate(8.0, 0.5, ClimbIndex, DragIndex50(16), DragIndex100(16), DragIndex50(17), DragIndex100(17), ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = CInt(DragIndex50(17) + ((DragIndex100(17) - DragIndex50(17)) * ditemp))
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                temp = CInt(Interpolate(8.5, 0.5, ClimbIndex, DragIndex50(17), DragIndex100(17), DragIndex50(18), DragIndex100(18), ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = CInt(DragIndex50(18) + ((DragIndex100(18) - DragIndex50(18)) * ditemp))
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                temp = CInt(Interpolate(9.0, 0.5, ClimbIndex, DragIndex50(18), DragIndex100(18), DragIndex50(19), DragIndex100(19), ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = CInt(DragIndex50(19) + ((DragIndex100(19) - DragIndex50(19)) * ditemp))
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                temp = CInt(Interpolate(9.5, 0.5, ClimbIndex, DragIndex50(19), DragIndex100(19), DragIndex50(20), DragIndex100(20), ditemp))
            ElseIf ClimbIndex = 10.0 Then
                ' For example, DragIndex 65 gives 52 + (64 - 52) * 0.3 = 55.6, which rounds to 56.
                temp = CInt(DragIndex50(20) + ((DragIndex100(20) - DragIndex50(20)) * ditemp))
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                temp = CInt(Interpolate(10.0, 0.5, ClimbIndex, DragIndex50(20), DragIndex100(20), DragIndex50(21), DragIndex100(21), ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = CInt(DragIndex50(21) + ((DragIndex100(21) - DragIndex50(21)) * ditemp))
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                temp = CInt(Interpolate(10.5, 0.5, ClimbIndex, DragIndex50(21), DragIndex100(21), DragIndex50(22), DragIndex100(22), ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = CInt(DragIndex50(22) + ((DragIndex100(22) - DragIndex50(22)) * ditemp))
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                temp = CInt(Interpolate(11.0, 0.5, ClimbIndex, DragIndex50(22), DragIndex100(22), DragIndex50(23), DragIndex100(23), ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = CInt(DragIndex50(23) + ((DragIndex100(23) - DragIndex50(23)) * ditemp))
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                temp = CInt(Interpolate(11.5, 0.5, ClimbIndex, DragIndex50(23), DragIndex100(23), DragIndex50(24), DragIndex100(24), ditemp))
            ElseIf ClimbIndex = 12.0 Then
                ' For example, DragIndex 55 gives 61 + (77 - 61) * 0.1 = 62.6, which rounds to 63.
                temp = CInt(DragIndex50(24) + ((DragIndex100(24) - DragIndex50(24)) * ditemp))
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                temp = CInt(Interpolate(12.0, 0.5, ClimbIndex, DragIndex50(24), DragIndex100(24), DragIndex50(25), DragIndex100(25), ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = CInt(DragIndex50(25) + ((DragIndex100(25) - DragIndex50(25)) * ditemp))
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                temp = CInt(Interpolate(12.5, 0.5, ClimbIndex, DragIndex50(25), DragIndex100(25), DragIndex50(26), DragIndex100(26), ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = CInt(DragIndex50(26) + ((DragIndex100(26) - DragIndex50(26)) * ditemp))
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                temp = CInt(Interpolate(13.0, 0.5, ClimbIndex, DragIndex50(26), DragIndex100(26), DragIndex50(27), DragIndex100(27), ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = CInt(DragIndex50(27) + ((DragIndex100(27) - DragIndex50(27)) * ditemp))
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                temp = CInt(Interpolate(13.5, 0.5, ClimbIndex, DragIndex50(27), DragIndex100(27), DragIndex50(28), DragIndex100(28), ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = CInt(DragIndex50(28) + ((DragIndex100(28) - DragIndex50(28)) * ditemp))
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                temp = CInt(Interpolate(14.0, 0.5, ClimbIndex, DragIndex50(28), DragIndex100(28), DragIndex50(29), DragIndex100(29), ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = CInt(DragIndex50(29) + ((DragIndex100(29) - DragIndex50(29)) * ditemp))
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                temp = CInt(Interpolate(14.5, 0.5, ClimbIndex, DragIndex50(29), DragIndex100(29), DragIndex50(30), DragIndex100(30), ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' The two tables differ by only 2 here. DragIndex 75 gives 75 + (77 - 75) * 0.5 =
                ' 76, and the whole 51 to 99 range returns 75, 76 or 77.
                temp = CInt(DragIndex50(30) + ((DragIndex100(30) - DragIndex50(30)) * ditemp))
            End If
        ElseIf DragIndex = 100 Then
            ' With DragIndex exactly 100, only the DragIndex100 table is read, and the climb
            ' fraction is worked out inside each branch.
            If ClimbIndex = 0.0 Then
                ' This block is reached only for DragIndex exactly 100. Values of 99 and 101 blend
                ' DragIndex100 with DragIndex50 and DragIndex150 respectively.
                temp = DragIndex100(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' For example, ClimbIndex 0.3 gives ditemp 0.6 and 0 - (0 - 3) * 0.6 = 1.8, which
                ' rounds to 2.
                temp = CInt(DragIndex100(0) - ((DragIndex100(0) - DragIndex100(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = DragIndex100(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex100(1) - ((DragIndex100(1) - DragIndex100(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = DragIndex100(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                temp = CInt(DragIndex100(2) - ((DragIndex100(2) - DragIndex100(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex100(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                temp = CInt(DragIndex100(3) - ((DragIndex100(3) - DragIndex100(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex100(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ' For example, ClimbIndex 2.25 gives 13 - (13 - 16) * 0.5 = 14.5. CInt rounds
                ' halves to even, so the result is 14.
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                temp = CInt(DragIndex100(4) - ((DragIndex100(4) - DragIndex100(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex100(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                temp = CInt(DragIndex100(5) - ((DragIndex100(5) - DragIndex100(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = DragIndex100(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                temp = CInt(DragIndex100(6) - ((DragIndex100(6) - DragIndex100(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex100(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                temp = CInt(DragIndex100(7) - ((DragIndex100(7) - DragIndex100(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = DragIndex100(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                ' For example, ClimbIndex 4.1 gives ditemp 0.2 and 26 - (26 - 29) * 0.2 = 26.6,
                ' which rounds to 27.
                temp = CInt(DragIndex100(8) - ((DragIndex100(8) - DragIndex100(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex100(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                temp = CInt(DragIndex100(9) - ((DragIndex100(9) - DragIndex100(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' ClimbIndex 5.0 returns 32. With ISA_Dev -8 the correction gives 32 - 0.32 * -4 =
                ' 33.28, which rounds to 33.
                temp = DragIndex100(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                temp = CInt(DragIndex100(10) - ((DragIndex100(10) - DragIndex100(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = DragIndex100(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex100(11) - ((DragIndex100(11) - DragIndex100(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = DragIndex100(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                temp = CInt(DragIndex100(12) - ((DragIndex100(12) - DragIndex100(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = DragIndex100(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex100(13) - ((DragIndex100(13) - DragIndex100(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = DragIndex100(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                temp = CInt(DragIndex100(14) - ((DragIndex100(14) - DragIndex100(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' ClimbIndex 7.5 returns 48, far below the 80 that DragIndex150 holds at the same
                ' entry.
                temp = DragIndex100(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex100(15) - ((DragIndex100(15) - DragIndex100(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex100(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                temp = CInt(DragIndex100(16) - ((DragIndex100(16) - DragIndex100(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex100(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                ' For example, ClimbIndex 8.9 gives ditemp 0.8 and 54 - (54 - 58) * 0.8 = 57.2,
                ' which rounds to 57.
                temp = CInt(DragIndex100(17) - ((DragIndex100(17) - DragIndex100(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex100(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex100(18) - ((DragIndex100(18) - DragIndex100(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex100(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex100(19) - ((DragIndex100(19) - DragIndex100(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex100(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                temp = CInt(DragIndex100(20) - ((DragIndex100(20) - DragIndex100(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex100(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex100(21) - ((DragIndex100(21) - DragIndex100(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex100(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex100(22) - ((DragIndex100(22) - DragIndex100(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex100(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                ' For example, ClimbIndex 11.9 gives ditemp 0.8 and 74 - (74 - 77) * 0.8 = 76.4,
                ' which rounds to 76.
                temp = CInt(DragIndex100(23) - ((DragIndex100(23) - DragIndex100(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                ' From ClimbIndex 12.0 up, the DragIndex100 entries are all 77. Every branch from
                ' here to 15.0, interpolated or exact, returns 77.
                temp = DragIndex100(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex100(24) - ((DragIndex100(24) - DragIndex100(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex100(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex100(25) - ((DragIndex100(25) - DragIndex100(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex100(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex100(26) - ((DragIndex100(26) - DragIndex100(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex100(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                temp = CInt(DragIndex100(27) - ((DragIndex100(27) - DragIndex100(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex100(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex100(28) - ((DragIndex100(28) - DragIndex100(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex100(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex100(29) - ((DragIndex100(29) - DragIndex100(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 returns 77. With ISA_Dev 2 the correction gives 77 + 0.77 * 5 =
                ' 80.85, which rounds to 81.
                temp = DragIndex100(30)
            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' The drag fraction is measured from 100 over a width of 50. For example, DragIndex
            ' 120 gives (120 - 100) / 50 = 0.4.
            ditemp = (DragIndex - 100) / (150 - 100)
            ' DragIndex 101 gives a fraction of 0.02 and DragIndex 149 gives 0.98, and that
            ' fraction stays fixed for the whole If chain below.
            If ClimbIndex = 0.0 Then
                temp = DragIndex100(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Corner values here are 0 and 0 at ClimbIndex 0.0 and 3 and 4 at ClimbIndex 0.5.
                temp = CInt(Interpolate(0.0, 0.5, ClimbIndex, DragIndex100(0), DragIndex150(0), DragIndex100(1), DragIndex150(1), ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = CInt(DragIndex100(1) + ((DragIndex150(1) - DragIndex100(1)) * ditemp))
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                temp = CInt(Interpolate(0.5, 0.5, ClimbIndex, DragIndex100(1), DragIndex150(1), DragIndex100(2), DragIndex150(2), ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = CInt(DragIndex100(2) + ((DragIndex150(2) - DragIndex100(2)) * ditemp))
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                temp = CInt(Interpolate(1.0, 0.5, ClimbIndex, DragIndex100(2), DragIndex150(2), DragIndex100(3), DragIndex150(3), ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = CInt(DragIndex100(3) + ((DragIndex150(3) - DragIndex100(3)) * ditemp))
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                temp = CInt(Interpolate(1.5, 0.5, ClimbIndex, DragIndex100(3), DragIndex150(3), DragIndex100(4), DragIndex150(4), ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = CInt(DragIndex100(4) + ((DragIndex150(4) - DragIndex100(4)) * ditemp))
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                temp = CInt(Interpolate(2.0, 0.5, ClimbIndex, DragIndex100(4), DragIndex150(4), DragIndex100(5), DragIndex150(5), ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = CInt(DragIndex100(5) + ((DragIndex150(5) - DragIndex100(5)) * ditemp))
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                temp = CInt(Interpolate(2.5, 0.5, ClimbIndex, DragIndex100(5), DragIndex150(5), DragIndex100(6), DragIndex150(6), ditemp))
            ElseIf ClimbIndex = 3.0 Then
                ' For example, DragIndex 110 gives 19 + (23 - 19) * 0.2 = 19.8, which rounds to
                ' 20.
                temp = CInt(DragIndex100(6) + ((DragIndex150(6) - DragIndex100(6)) * ditemp))
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                temp = CInt(Interpolate(3.0, 0.5, ClimbIndex, DragIndex100(6), DragIndex150(6), DragIndex100(7), DragIndex150(7), ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = CInt(DragIndex100(7) + ((DragIndex150(7) - DragIndex100(7)) * ditemp))
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                temp = CInt(Interpolate(3.5, 0.5, ClimbIndex, DragIndex100(7), DragIndex150(7), DragIndex100(8), DragIndex150(8), ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = CInt(DragIndex100(8) + ((DragIndex150(8) - DragIndex100(8)) * ditemp))
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                temp = CInt(Interpolate(4.0, 0.5, ClimbIndex, DragIndex100(8), DragIndex150(8), DragIndex100(9), DragIndex150(9), ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = CInt(DragIndex100(9) + ((DragIndex150(9) - DragIndex100(9)) * ditemp))
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                temp = CInt(Interpolate(4.5, 0.5, ClimbIndex, DragIndex100(9), DragIndex150(9), DragIndex100(10), DragIndex150(10), ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' For example, DragIndex 120 gives 32 + (39 - 32) * 0.4 = 34.8, which rounds to
                ' 35.
                temp = CInt(DragIndex100(10) + ((DragIndex150(10) - DragIndex100(10)) * ditemp))
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                temp = CInt(Interpolate(5.0, 0.5, ClimbIndex, DragIndex100(10), DragIndex150(10), DragIndex100(11), DragIndex150(11), ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = CInt(DragIndex100(11) + ((DragIndex150(11) - DragIndex100(11)) * ditemp))
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                temp = CInt(Interpolate(5.5, 0.5, ClimbIndex, DragIndex100(11), DragIndex150(11), DragIndex100(12), DragIndex150(12), ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = CInt(DragIndex100(12) + ((DragIndex150(12) - DragIndex100(12)) * ditemp))
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                temp = CInt(Interpolate(6.0, 0.5, ClimbIndex, DragIndex100(12), DragIndex150(12), DragIndex100(13), DragIndex150(13), ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = CInt(DragIndex100(13) + ((DragIndex150(13) - DragIndex100(13)) * ditemp))
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                temp = CInt(Interpolate(6.5, 0.5, ClimbIndex, DragIndex100(13), DragIndex150(13), DragIndex100(14), DragIndex150(14), ditemp))
            ElseIf ClimbIndex = 7.0 Then
                ' For example, DragIndex 130 gives 45 + (70 - 45) * 0.6 = 60.
                temp = CInt(DragIndex100(14) + ((DragIndex150(14) - DragIndex100(14)) * ditemp))
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                temp = CInt(Interpolate(7.0, 0.5, ClimbIndex, DragIndex100(14), DragIndex150(14), DragIndex100(15), DragIndex150(15), ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' For example, DragIndex 120 gives 48 + (80 - 48) * 0.4 = 60.8, which rounds to
                ' 61. The two tables diverge sharply at this breakpoint, so the drag fraction
                ' moves the result a lot.
                temp = CInt(DragIndex100(15) + ((DragIndex150(15) - DragIndex100(15)) * ditemp))
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ' Corner values for this call are 48 and 80 at ClimbIndex 7.5 and 51 and 80 at
                ' ClimbIndex 8.0, so only the lighter table still changes across this step.
                temp = CInt(Interpolate(7.5, 0.5, ClimbIndex, DragIndex100(15), DragIndex150(15), DragIndex100(16), DragIndex150(16), ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = CInt(DragIndex100(16) + ((DragIndex150(16) - DragIndex100(16)) * ditemp))
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                temp = CInt(Interpolate(8.0, 0.5, ClimbIndex, DragIndex100(16), DragIndex150(16), DragIndex100(17), DragIndex150(17), ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = CInt(DragIndex100(17) + ((DragIndex150(17) - DragIndex100(17)) * ditemp))
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                temp = CInt(Interpolate(8.5, 0.5, ClimbIndex, DragIndex100(17), DragIndex150(17), DragIndex100(18), DragIndex150(18), ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = CInt(DragIndex100(18) + ((DragIndex150(18) - DragIndex100(18)) * ditemp))
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                temp = CInt(Interpolate(9.0, 0.5, ClimbIndex, DragIndex100(18), DragIndex150(18), DragIndex100(19), DragIndex150(19), ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = CInt(DragIndex100(19) + ((DragIndex150(19) - DragIndex100(19)) * ditemp))
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                temp = CInt(Interpolate(9.5, 0.5, ClimbIndex, DragIndex100(19), DragIndex150(19), DragIndex100(20), DragIndex150(20), ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = CInt(DragIndex100(20) + ((DragIndex150(20) - DragIndex100(20)) * ditemp))
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                temp = CInt(Interpolate(10.0, 0.5, ClimbIndex, DragIndex100(20), DragIndex150(20), DragIndex100(21), DragIndex150(21), ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = CInt(DragIndex100(21) + ((DragIndex150(21) - DragIndex100(21)) * ditemp))
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                temp = CInt(Interpolate(10.5, 0.5, ClimbIndex, DragIndex100(21), DragIndex150(21), DragIndex100(22), DragIndex150(22), ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = CInt(DragIndex100(22) + ((DragIndex150(22) - DragIndex100(22)) * ditemp))
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                temp = CInt(Interpolate(11.0, 0.5, ClimbIndex, DragIndex100(22), DragIndex150(22), DragIndex100(23), DragIndex150(23), ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = CInt(DragIndex100(23) + ((DragIndex150(23) - DragIndex100(23)) * ditemp))
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                temp = CInt(Interpolate(11.5, 0.5, ClimbIndex, DragIndex100(23), DragIndex150(23), DragIndex100(24), DragIndex150(24), ditemp))
            ElseIf ClimbIndex = 12.0 Then
                ' For example, DragIndex 140 gives 77 + (80 - 77) * 0.8 = 79.4, which rounds to
                ' 79.
                temp = CInt(DragIndex100(24) + ((DragIndex150(24) - DragIndex100(24)) * ditemp))
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                temp = CInt(Interpolate(12.0, 0.5, ClimbIndex, DragIndex100(24), DragIndex150(24), DragIndex100(25), DragIndex150(25), ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = CInt(DragIndex100(25) + ((DragIndex150(25) - DragIndex100(25)) * ditemp))
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                temp = CInt(Interpolate(12.5, 0.5, ClimbIndex, DragIndex100(25), DragIndex150(25), DragIndex100(26), DragIndex150(26), ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = CInt(DragIndex100(26) + ((DragIndex150(26) - DragIndex100(26)) * ditemp))
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                temp = CInt(Interpolate(13.0, 0.5, ClimbIndex, DragIndex100(26), DragIndex150(26), DragIndex100(27), DragIndex150(27), ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = CInt(DragIndex100(27) + ((DragIndex150(27) - DragIndex100(27)) * ditemp))
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                temp = CInt(Interpolate(13.5, 0.5, ClimbIndex, DragIndex100(27), DragIndex150(27), DragIndex100(28), DragIndex150(28), ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = CInt(DragIndex100(28) + ((DragIndex150(28) - DragIndex100(28)) * ditemp))
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                temp = CInt(Interpolate(14.0, 0.5, ClimbIndex, DragIndex100(28), DragIndex150(28), DragIndex100(29), DragIndex150(29), ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = CInt(DragIndex100(29) + ((DragIndex150(29) - DragIndex100(29)) * ditemp))
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                temp = CInt(Interpolate(14.5, 0.5, ClimbIndex, DragIndex100(29), DragIndex150(29), DragIndex100(30), DragIndex150(30), ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' Both tables are level from entry 24 upward, at 77 and 80, so every exact
                ' breakpoint from 12.0 to 15.0 gives the same figure for a given DragIndex.
                ' DragIndex 125 gives 78.5, which CInt rounds to 78.
                temp = CInt(DragIndex100(30) + ((DragIndex150(30) - DragIndex100(30)) * ditemp))
            End If
        ElseIf DragIndex = 150 Then
            ' With DragIndex exactly 150, only the DragIndex150 table is read, and the climb
            ' fraction is worked out per branch.
            If ClimbIndex = 0.0 Then
                ' This block is reached only for DragIndex exactly 150, the boundary between the
                ' two blended blocks that use DragIndex150, and it reads that table alone.
                temp = DragIndex150(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' For example, ClimbIndex 0.25 gives ditemp 0.5 and 0 - (0 - 4) * 0.5 = 2.
                temp = CInt(DragIndex150(0) - ((DragIndex150(0) - DragIndex150(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = DragIndex150(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex150(1) - ((DragIndex150(1) - DragIndex150(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = DragIndex150(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                temp = CInt(DragIndex150(2) - ((DragIndex150(2) - DragIndex150(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex150(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                temp = CInt(DragIndex150(3) - ((DragIndex150(3) - DragIndex150(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex150(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                temp = CInt(DragIndex150(4) - ((DragIndex150(4) - DragIndex150(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex150(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                ' For example, ClimbIndex 2.6 gives ditemp 0.2 and 19 - (19 - 23) * 0.2 = 19.8,
                ' which rounds to 20.
                temp = CInt(DragIndex150(5) - ((DragIndex150(5) - DragIndex150(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = DragIndex150(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                temp = CInt(DragIndex150(6) - ((DragIndex150(6) - DragIndex150(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex150(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                temp = CInt(DragIndex150(7) - ((DragIndex150(7) - DragIndex150(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = DragIndex150(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                temp = CInt(DragIndex150(8) - ((DragIndex150(8) - DragIndex150(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex150(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                temp = CInt(DragIndex150(9) - ((DragIndex150(9) - DragIndex150(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' ClimbIndex 5.0 returns 39, seven above the 32 that DragIndex100 holds at the
                ' same entry.
                temp = DragIndex150(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                temp = CInt(DragIndex150(10) - ((DragIndex150(10) - DragIndex150(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = DragIndex150(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex150(11) - ((DragIndex150(11) - DragIndex150(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = DragIndex150(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                ' For example, ClimbIndex 6.1 gives ditemp 0.2 and 52 - (52 - 61) * 0.2 = 53.8,
                ' which rounds to 54.
                temp = CInt(DragIndex150(12) - ((DragIndex150(12) - DragIndex150(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = DragIndex150(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ' For example, ClimbIndex 6.75 gives 61 - (61 - 70) * 0.5 = 65.5. CInt rounds
                ' halves to even, so the result is 66.
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex150(13) - ((DragIndex150(13) - DragIndex150(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                ' ClimbIndex 7.0 returns 70. With ISA_Dev 3 the correction gives 70 + 0.7 * 7.5 =
                ' 75.25, which rounds to 75.
                temp = DragIndex150(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                ' For example, ClimbIndex 7.1 gives ditemp 0.2 and 70 - (70 - 80) * 0.2 = 72.
                temp = CInt(DragIndex150(14) - ((DragIndex150(14) - DragIndex150(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' From here on, the DragIndex150 entries are all 80, so every later branch in this
                ' block returns 80.
                temp = DragIndex150(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex150(15) - ((DragIndex150(15) - DragIndex150(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex150(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                temp = CInt(DragIndex150(16) - ((DragIndex150(16) - DragIndex150(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex150(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                temp = CInt(DragIndex150(17) - ((DragIndex150(17) - DragIndex150(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex150(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex150(18) - ((DragIndex150(18) - DragIndex150(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex150(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex150(19) - ((DragIndex150(19) - DragIndex150(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex150(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                temp = CInt(DragIndex150(20) - ((DragIndex150(20) - DragIndex150(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex150(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex150(21) - ((DragIndex150(21) - DragIndex150(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex150(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex150(22) - ((DragIndex150(22) - DragIndex150(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex150(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                temp = CInt(DragIndex150(23) - ((DragIndex150(23) - DragIndex150(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = DragIndex150(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex150(24) - ((DragIndex150(24) - DragIndex150(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex150(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex150(25) - ((DragIndex150(25) - DragIndex150(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex150(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex150(26) - ((DragIndex150(26) - DragIndex150(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex150(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                temp = CInt(DragIndex150(27) - ((DragIndex150(27) - DragIndex150(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex150(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex150(28) - ((DragIndex150(28) - DragIndex150(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex150(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex150(29) - ((DragIndex150(29) - DragIndex150(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 returns 80. With ISA_Dev -6 the correction gives 80 - 0.8 * -3 =
                ' 82.4, which rounds to 82.
                temp = DragIndex150(30)
            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' The drag fraction is measured from 150 over a width of 50. For example, DragIndex
            ' 175 gives 0.5.
            ditemp = (DragIndex - 150) / (200 - 150)
            ' DragIndex 160 gives a fraction of 0.2 and DragIndex 190 gives 0.8.
            If ClimbIndex = 0.0 Then
                temp = DragIndex150(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Corner values here are 0 and 0 at ClimbIndex 0.0 and 4 and 4 at ClimbIndex 0.5,
                ' so the two tables agree at both ends of this step.
                temp = CInt(Interpolate(0.0, 0.5, ClimbIndex, DragIndex150(0), DragIndex200(0), DragIndex150(1), DragIndex200(1), ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = CInt(DragIndex150(1) + ((DragIndex200(1) - DragIndex150(1)) * ditemp))
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                temp = CInt(Interpolate(0.5, 0.5, ClimbIndex, DragIndex150(1), DragIndex200(1), DragIndex150(2), DragIndex200(2), ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = CInt(DragIndex150(2) + ((DragIndex200(2) - DragIndex150(2)) * ditemp))
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                temp = CInt(Interpolate(1.0, 0.5, ClimbIndex, DragIndex150(2), DragIndex200(2), DragIndex150(3), DragIndex200(3), ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = CInt(DragIndex150(3) + ((DragIndex200(3) - DragIndex150(3)) * ditemp))
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                temp = CInt(Interpolate(1.5, 0.5, ClimbIndex, DragIndex150(3), DragIndex200(3), DragIndex150(4), DragIndex200(4), ditemp))
            ElseIf ClimbIndex = 2.0 Then
                ' For example, DragIndex 180 gives 15 + (18 - 15) * 0.6 = 16.8, which rounds to
                ' 17.
                temp = CInt(DragIndex150(4) + ((DragIndex200(4) - DragIndex150(4)) * ditemp))
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                temp = CInt(Interpolate(2.0, 0.5, ClimbIndex, DragIndex150(4), DragIndex200(4), DragIndex150(5), DragIndex200(5), ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = CInt(DragIndex150(5) + ((DragIndex200(5) - DragIndex150(5)) * ditemp))
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                temp = CInt(Interpolate(2.5, 0.5, ClimbIndex, DragIndex150(5), DragIndex200(5), DragIndex150(6), DragIndex200(6), ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = CInt(DragIndex150(6) + ((DragIndex200(6) - DragIndex150(6)) * ditemp))
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                temp = CInt(Interpolate(3.0, 0.5, ClimbIndex, DragIndex150(6), DragIndex200(6), DragIndex150(7), DragIndex200(7), ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = CInt(DragIndex150(7) + ((DragIndex200(7) - DragIndex150(7)) * ditemp))
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                temp = CInt(Interpolate(3.5, 0.5, ClimbIndex, DragIndex150(7), DragIndex200(7), DragIndex150(8), DragIndex200(8), ditemp))
            ElseIf ClimbIndex = 4.0 Then
                ' For example, DragIndex 160 gives 30 + (34 - 30) * 0.2 = 30.8, which rounds to
                ' 31.
                temp = CInt(DragIndex150(8) + ((DragIndex200(8) - DragIndex150(8)) * ditemp))
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                temp = CInt(Interpolate(4.0, 0.5, ClimbIndex, DragIndex150(8), DragIndex200(8), DragIndex150(9), DragIndex200(9), ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = CInt(DragIndex150(9) + ((DragIndex200(9) - DragIndex150(9)) * ditemp))
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                temp = CInt(Interpolate(4.5, 0.5, ClimbIndex, DragIndex150(9), DragIndex200(9), DragIndex150(10), DragIndex200(10), ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' For example, DragIndex 170 gives 39 + (46 - 39) * 0.4 = 41.8, which rounds to
                ' 42.
                temp = CInt(DragIndex150(10) + ((DragIndex200(10) - DragIndex150(10)) * ditemp))
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                temp = CInt(Interpolate(5.0, 0.5, ClimbIndex, DragIndex150(10), DragIndex200(10), DragIndex150(11), DragIndex200(11), ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = CInt(DragIndex150(11) + ((DragIndex200(11) - DragIndex150(11)) * ditemp))
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                temp = CInt(Interpolate(5.5, 0.5, ClimbIndex, DragIndex150(11), DragIndex200(11), DragIndex150(12), DragIndex200(12), ditemp))
            ElseIf ClimbIndex = 6.0 Then
                ' For example, DragIndex 175 gives 52 + (66 - 52) * 0.5 = 59.
                temp = CInt(DragIndex150(12) + ((DragIndex200(12) - DragIndex150(12)) * ditemp))
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                temp = CInt(Interpolate(6.0, 0.5, ClimbIndex, DragIndex150(12), DragIndex200(12), DragIndex150(13), DragIndex200(13), ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = CInt(DragIndex150(13) + ((DragIndex200(13) - DragIndex150(13)) * ditemp))
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                temp = CInt(Interpolate(6.5, 0.5, ClimbIndex, DragIndex150(13), DragIndex200(13), DragIndex150(14), DragIndex200(14), ditemp))
            ElseIf ClimbIndex = 7.0 Then
                ' For example, DragIndex 190 gives 70 + (80 - 70) * 0.8 = 78.
                temp = CInt(DragIndex150(14) + ((DragIndex200(14) - DragIndex150(14)) * ditemp))
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ' This is the last step where the two tables differ. Its corners are 70 and 80 at
                ' ClimbIndex 7.0 and 80 and 80 at ClimbIndex 7.5.
                temp = CInt(Interpolate(7.0, 0.5, ClimbIndex, DragIndex150(14), DragIndex200(14), DragIndex150(15), DragIndex200(15), ditemp))
            ElseIf ClimbIndex = 7.5 Then
                ' From ClimbIndex 7.5 up, both DragIndex150 and DragIndex200 hold 80, so every
                ' branch from here to 15.0 returns 80 whatever the drag fraction.
                temp = CInt(DragIndex150(15) + ((DragIndex200(15) - DragIndex150(15)) * ditemp))
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                temp = CInt(Interpolate(7.5, 0.5, ClimbIndex, DragIndex150(15), DragIndex200(15), DragIndex150(16), DragIndex200(16), ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = CInt(DragIndex150(16) + ((DragIndex200(16) - DragIndex150(16)) * ditemp))
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                temp = CInt(Interpolate(8.0, 0.5, ClimbIndex, DragIndex150(16), DragIndex200(16), DragIndex150(17), DragIndex200(17), ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = CInt(DragIndex150(17) + ((DragIndex200(17) - DragIndex150(17)) * ditemp))
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                temp = CInt(Interpolate(8.5, 0.5, ClimbIndex, DragIndex150(17), DragIndex200(17), DragIndex150(18), DragIndex200(18), ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = CInt(DragIndex150(18) + ((DragIndex200(18) - DragIndex150(18)) * ditemp))
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                temp = CInt(Interpolate(9.0, 0.5, ClimbIndex, DragIndex150(18), DragIndex200(18), DragIndex150(19), DragIndex200(19), ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = CInt(DragIndex150(19) + ((DragIndex200(19) - DragIndex150(19)) * ditemp))
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                temp = CInt(Interpolate(9.5, 0.5, ClimbIndex, DragIndex150(19), DragIndex200(19), DragIndex150(20), DragIndex200(20), ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = CInt(DragIndex150(20) + ((DragIndex200(20) - DragIndex150(20)) * ditemp))
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                temp = CInt(Interpolate(10.0, 0.5, ClimbIndex, DragIndex150(20), DragIndex200(20), DragIndex150(21), DragIndex200(21), ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = CInt(DragIndex150(21) + ((DragIndex200(21) - DragIndex150(21)) * ditemp))
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                temp = CInt(Interpolate(10.5, 0.5, ClimbIndex, DragIndex150(21), DragIndex200(21), DragIndex150(22), DragIndex200(22), ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = CInt(DragIndex150(22) + ((DragIndex200(22) - DragIndex150(22)) * ditemp))
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                temp = CInt(Interpolate(11.0, 0.5, ClimbIndex, DragIndex150(22), DragIndex200(22), DragIndex150(23), DragIndex200(23), ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = CInt(DragIndex150(23) + ((DragIndex200(23) - DragIndex150(23)) * ditemp))
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                temp = CInt(Interpolate(11.5, 0.5, ClimbIndex, DragIndex150(23), DragIndex200(23), DragIndex150(24), DragIndex200(24), ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = CInt(DragIndex150(24) + ((DragIndex200(24) - DragIndex150(24)) * ditemp))
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                temp = CInt(Interpolate(12.0, 0.5, ClimbIndex, DragIndex150(24), DragIndex200(24), DragIndex150(25), DragIndex200(25), ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = CInt(DragIndex150(25) + ((DragIndex200(25) - DragIndex150(25)) * ditemp))
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                temp = CInt(Interpolate(12.5, 0.5, ClimbIndex, DragIndex150(25), DragIndex200(25), DragIndex150(26), DragIndex200(26), ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = CInt(DragIndex150(26) + ((DragIndex200(26) - DragIndex150(26)) * ditemp))
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                temp = CInt(Interpolate(13.0, 0.5, ClimbIndex, DragIndex150(26), DragIndex200(26), DragIndex150(27), DragIndex200(27), ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = CInt(DragIndex150(27) + ((DragIndex200(27) - DragIndex150(27)) * ditemp))
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                temp = CInt(Interpolate(13.5, 0.5, ClimbIndex, DragIndex150(27), DragIndex200(27), DragIndex150(28), DragIndex200(28), ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = CInt(DragIndex150(28) + ((DragIndex200(28) - DragIndex150(28)) * ditemp))
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                temp = CInt(Interpolate(14.0, 0.5, ClimbIndex, DragIndex150(28), DragIndex200(28), DragIndex150(29), DragIndex200(29), ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = CInt(DragIndex150(29) + ((DragIndex200(29) - DragIndex150(29)) * ditemp))
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                temp = CInt(Interpolate(14.5, 0.5, ClimbIndex, DragIndex150(29), DragIndex200(29), DragIndex150(30), DragIndex200(30), ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' With ISA_Dev 0 this returns 80 for every DragIndex from 151 to 199.
                temp = CInt(DragIndex150(30) + ((DragIndex200(30) - DragIndex150(30)) * ditemp))
            End If
        ElseIf DragIndex = 200 Then
            ' The integer literal 0 is widened to Double, so this test matches the same value as
            ' 0.0 in the other blocks.
            If ClimbIndex = 0 Then
                temp = DragIndex200(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' For example, ClimbIndex 0.1 gives ditemp 0.2 and 0 - (0 - 4) * 0.2 = 0.8, which
                ' rounds to 1.
                temp = CInt(DragIndex200(0) - ((DragIndex200(0) - DragIndex200(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = DragIndex200(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex200(1) - ((DragIndex200(1) - DragIndex200(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = DragIndex200(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                temp = CInt(DragIndex200(2) - ((DragIndex200(2) - DragIndex200(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex200(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                temp = CInt(DragIndex200(3) - ((DragIndex200(3) - DragIndex200(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex200(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                temp = CInt(DragIndex200(4) - ((DragIndex200(4) - DragIndex200(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex200(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                temp = CInt(DragIndex200(5) - ((DragIndex200(5) - DragIndex200(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = DragIndex200(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                ' For example, ClimbIndex 3.4 gives ditemp 0.8 and 26 - (26 - 30) * 0.8 = 29.2,
                ' which rounds to 29.
                temp = CInt(DragIndex200(6) - ((DragIndex200(6) - DragIndex200(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex200(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                temp = CInt(DragIndex200(7) - ((DragIndex200(7) - DragIndex200(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                temp = DragIndex200(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                temp = CInt(DragIndex200(8) - ((DragIndex200(8) - DragIndex200(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex200(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                ' For example, ClimbIndex 4.9 gives ditemp 0.8 and 39 - (39 - 46) * 0.8 = 44.6,
                ' which rounds to 45.
                temp = CInt(DragIndex200(9) - ((DragIndex200(9) - DragIndex200(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' ClimbIndex 5.0 returns 46, seven above DragIndex150 at the same entry.
                temp = DragIndex200(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                temp = CInt(DragIndex200(10) - ((DragIndex200(10) - DragIndex200(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = DragIndex200(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex200(11) - ((DragIndex200(11) - DragIndex200(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                ' ClimbIndex 6.0 returns 66, the last value below 80. With ISA_Dev 2 the
                ' correction gives 66 + 0.66 * 5 = 69.3, which rounds to 69.
                temp = DragIndex200(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ' For example, ClimbIndex 6.25 gives 66 - (66 - 80) * 0.5 = 73.
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                temp = CInt(DragIndex200(12) - ((DragIndex200(12) - DragIndex200(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                ' From ClimbIndex 6.5 up, the DragIndex200 entries are all 80, so every later
                ' branch in this block returns 80.
                temp = DragIndex200(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex200(13) - ((DragIndex200(13) - DragIndex200(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = DragIndex200(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                temp = CInt(DragIndex200(14) - ((DragIndex200(14) - DragIndex200(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                temp = DragIndex200(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex200(15) - ((DragIndex200(15) - DragIndex200(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex200(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                temp = CInt(DragIndex200(16) - ((DragIndex200(16) - DragIndex200(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex200(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                temp = CInt(DragIndex200(17) - ((DragIndex200(17) - DragIndex200(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex200(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex200(18) - ((DragIndex200(18) - DragIndex200(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex200(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex200(19) - ((DragIndex200(19) - DragIndex200(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex200(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                temp = CInt(DragIndex200(20) - ((DragIndex200(20) - DragIndex200(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex200(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex200(21) - ((DragIndex200(21) - DragIndex200(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex200(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex200(22) - ((DragIndex200(22) - DragIndex200(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex200(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                temp = CInt(DragIndex200(23) - ((DragIndex200(23) - DragIndex200(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = DragIndex200(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex200(24) - ((DragIndex200(24) - DragIndex200(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex200(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex200(25) - ((DragIndex200(25) - DragIndex200(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex200(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex200(26) - ((DragIndex200(26) - DragIndex200(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex200(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                temp = CInt(DragIndex200(27) - ((DragIndex200(27) - DragIndex200(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex200(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex200(28) - ((DragIndex200(28) - DragIndex200(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex200(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex200(29) - ((DragIndex200(29) - DragIndex200(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 returns 80, the last exact value this block handles.
                temp = DragIndex200(30)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' Above 200 the tables are 100 apart, so the divisor is 100, not 50. For example,
            ' DragIndex 250 gives 0.5 and DragIndex 230 gives 0.3. A divisor of 50 here would give
            ' fractions above 1 and push results past the DragIndex300 values.
            ditemp = (DragIndex - 200) / (300 - 200)
            ' With the 100-wide step, DragIndex 201 gives a fraction of 0.01 and DragIndex 299
            ' gives 0.99.
            If ClimbIndex = 0.0 Then
                temp = DragIndex200(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Corner values here are 0 and 0 at ClimbIndex 0.0 and 4 and 6 at ClimbIndex 0.5.
                temp = CInt(Interpolate(0.0, 0.5, ClimbIndex, DragIndex200(0), DragIndex300(0), DragIndex200(1), DragIndex300(1), ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = CInt(DragIndex200(1) + ((DragIndex300(1) - DragIndex200(1)) * ditemp))
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                temp = CInt(Interpolate(0.5, 0.5, ClimbIndex, DragIndex200(1), DragIndex300(1), DragIndex200(2), DragIndex300(2), ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = CInt(DragIndex200(2) + ((DragIndex300(2) - DragIndex200(2)) * ditemp))
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ' Corner values for this call are 9 and 12 at ClimbIndex 1.0 and 14 and 17 at
                ' ClimbIndex 1.5, a constant gap of 3 between the two tables.
                temp = CInt(Interpolate(1.0, 0.5, ClimbIndex, DragIndex200(2), DragIndex300(2), DragIndex200(3), DragIndex300(3), ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = CInt(DragIndex200(3) + ((DragIndex300(3) - DragIndex200(3)) * ditemp))
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                temp = CInt(Interpolate(1.5, 0.5, ClimbIndex, DragIndex200(3), DragIndex300(3), DragIndex200(4), DragIndex300(4), ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = CInt(DragIndex200(4) + ((DragIndex300(4) - DragIndex200(4)) * ditemp))
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                temp = CInt(Interpolate(2.0, 0.5, ClimbIndex, DragIndex200(4), DragIndex300(4), DragIndex200(5), DragIndex300(5), ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = CInt(DragIndex200(5) + ((DragIndex300(5) - DragIndex200(5)) * ditemp))
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                temp = CInt(Interpolate(2.5, 0.5, ClimbIndex, DragIndex200(5), DragIndex300(5), DragIndex200(6), DragIndex300(6), ditemp))
            ElseIf ClimbIndex = 3.0 Then
                ' For example, DragIndex 250 gives 26 + (32 - 26) * 0.5 = 29.
                temp = CInt(DragIndex200(6) + ((DragIndex300(6) - DragIndex200(6)) * ditemp))
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                temp = CInt(Interpolate(3.0, 0.5, ClimbIndex, DragIndex200(6), DragIndex300(6), DragIndex200(7), DragIndex300(7), ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = CInt(DragIndex200(7) + ((DragIndex300(7) - DragIndex200(7)) * ditemp))
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                temp = CInt(Interpolate(3.5, 0.5, ClimbIndex, DragIndex200(7), DragIndex300(7), DragIndex200(8), DragIndex300(8), ditemp))
            ElseIf ClimbIndex = 4.0 Then
                ' For example, DragIndex 275 gives a fraction of 0.75 and 34 + (42 - 34) * 0.75 =
                ' 40.
                temp = CInt(DragIndex200(8) + ((DragIndex300(8) - DragIndex200(8)) * ditemp))
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                temp = CInt(Interpolate(4.0, 0.5, ClimbIndex, DragIndex200(8), DragIndex300(8), DragIndex200(9), DragIndex300(9), ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = CInt(DragIndex200(9) + ((DragIndex300(9) - DragIndex200(9)) * ditemp))
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                temp = CInt(Interpolate(4.5, 0.5, ClimbIndex, DragIndex200(9), DragIndex300(9), DragIndex200(10), DragIndex300(10), ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' For example, DragIndex 220 gives 46 + (58 - 46) * 0.2 = 48.4, which rounds to
                ' 48.
                temp = CInt(DragIndex200(10) + ((DragIndex300(10) - DragIndex200(10)) * ditemp))
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                temp = CInt(Interpolate(5.0, 0.5, ClimbIndex, DragIndex200(10), DragIndex300(10), DragIndex200(11), DragIndex300(11), ditemp))
            ElseIf ClimbIndex = 5.5 Then
                ' For example, DragIndex 250 gives 54 + (70 - 54) * 0.5 = 62.
                temp = CInt(DragIndex200(11) + ((DragIndex300(11) - DragIndex200(11)) * ditemp))
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                temp = CInt(Interpolate(5.5, 0.5, ClimbIndex, DragIndex200(11), DragIndex300(11), DragIndex200(12), DragIndex300(12), ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = CInt(DragIndex200(12) + ((DragIndex300(12) - DragIndex200(12)) * ditemp))
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                temp = CInt(Interpolate(6.0, 0.5, ClimbIndex, DragIndex200(12), DragIndex300(12), DragIndex200(13), DragIndex300(13), ditemp))
            ElseIf ClimbIndex = 6.5 Then
                ' From this breakpoint upward, the heavier table is the lower one. DragIndex 290
                ' gives 80 + (70 - 80) * 0.9 = 71.
                temp = CInt(DragIndex200(13) + ((DragIndex300(13) - DragIndex200(13)) * ditemp))
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ' Corner values are 80 and 70 at both ClimbIndex 6.5 and 7.0, so the two tables
                ' are level across this step and differ only in the drag direction.
                temp = CInt(Interpolate(6.5, 0.5, ClimbIndex, DragIndex200(13), DragIndex300(13), DragIndex200(14), DragIndex300(14), ditemp))
            ElseIf ClimbIndex = 7.0 Then
                ' At this breakpoint the DragIndex300 entry (70) is below the DragIndex200 entry
                ' (80). The blend still works because it takes the signed difference: DragIndex
                ' 250 gives 80 + (70 - 80) * 0.5 = 75.
                temp = CInt(DragIndex200(14) + ((DragIndex300(14) - DragIndex200(14)) * ditemp))
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                temp = CInt(Interpolate(7.0, 0.5, ClimbIndex, DragIndex200(14), DragIndex300(14), DragIndex200(15), DragIndex300(15), ditemp))
            ElseIf ClimbIndex = 7.5 Then
                temp = CInt(DragIndex200(15) + ((DragIndex300(15) - DragIndex200(15)) * ditemp))
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                temp = CInt(Interpolate(7.5, 0.5, ClimbIndex, DragIndex200(15), DragIndex300(15), DragIndex200(16), DragIndex300(16), ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = CInt(DragIndex200(16) + ((DragIndex300(16) - DragIndex200(16)) * ditemp))
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                temp = CInt(Interpolate(8.0, 0.5, ClimbIndex, DragIndex200(16), DragIndex300(16), DragIndex200(17), DragIndex300(17), ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = CInt(DragIndex200(17) + ((DragIndex300(17) - DragIndex200(17)) * ditemp))
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                temp = CInt(Interpolate(8.5, 0.5, ClimbIndex, DragIndex200(17), DragIndex300(17), DragIndex200(18), DragIndex300(18), ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = CInt(DragIndex200(18) + ((DragIndex300(18) - DragIndex200(18)) * ditemp))
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                temp = CInt(Interpolate(9.0, 0.5, ClimbIndex, DragIndex200(18), DragIndex300(18), DragIndex200(19), DragIndex300(19), ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = CInt(DragIndex200(19) + ((DragIndex300(19) - DragIndex200(19)) * ditemp))
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                temp = CInt(Interpolate(9.5, 0.5, ClimbIndex, DragIndex200(19), DragIndex300(19), DragIndex200(20), DragIndex300(20), ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = CInt(DragIndex200(20) + ((DragIndex300(20) - DragIndex200(20)) * ditemp))
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                temp = CInt(Interpolate(10.0, 0.5, ClimbIndex, DragIndex200(20), DragIndex300(20), DragIndex200(21), DragIndex300(21), ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = CInt(DragIndex200(21) + ((DragIndex300(21) - DragIndex200(21)) * ditemp))
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                temp = CInt(Interpolate(10.5, 0.5, ClimbIndex, DragIndex200(21), DragIndex300(21), DragIndex200(22), DragIndex300(22), ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = CInt(DragIndex200(22) + ((DragIndex300(22) - DragIndex200(22)) * ditemp))
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                temp = CInt(Interpolate(11.0, 0.5, ClimbIndex, DragIndex200(22), DragIndex300(22), DragIndex200(23), DragIndex300(23), ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = CInt(DragIndex200(23) + ((DragIndex300(23) - DragIndex200(23)) * ditemp))
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                temp = CInt(Interpolate(11.5, 0.5, ClimbIndex, DragIndex200(23), DragIndex300(23), DragIndex200(24), DragIndex300(24), ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = CInt(DragIndex200(24) + ((DragIndex300(24) - DragIndex200(24)) * ditemp))
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                temp = CInt(Interpolate(12.0, 0.5, ClimbIndex, DragIndex200(24), DragIndex300(24), DragIndex200(25), DragIndex300(25), ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = CInt(DragIndex200(25) + ((DragIndex300(25) - DragIndex200(25)) * ditemp))
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                temp = CInt(Interpolate(12.5, 0.5, ClimbIndex, DragIndex200(25), DragIndex300(25), DragIndex200(26), DragIndex300(26), ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = CInt(DragIndex200(26) + ((DragIndex300(26) - DragIndex200(26)) * ditemp))
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                temp = CInt(Interpolate(13.0, 0.5, ClimbIndex, DragIndex200(26), DragIndex300(26), DragIndex200(27), DragIndex300(27), ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = CInt(DragIndex200(27) + ((DragIndex300(27) - DragIndex200(27)) * ditemp))
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                temp = CInt(Interpolate(13.5, 0.5, ClimbIndex, DragIndex200(27), DragIndex300(27), DragIndex200(28), DragIndex300(28), ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = CInt(DragIndex200(28) + ((DragIndex300(28) - DragIndex200(28)) * ditemp))
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                temp = CInt(Interpolate(14.0, 0.5, ClimbIndex, DragIndex200(28), DragIndex300(28), DragIndex200(29), DragIndex300(29), ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = CInt(DragIndex200(29) + ((DragIndex300(29) - DragIndex200(29)) * ditemp))
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                temp = CInt(Interpolate(14.5, 0.5, ClimbIndex, DragIndex200(29), DragIndex300(29), DragIndex200(30), DragIndex300(30), ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' DragIndex 201 gives 80 - 10 * 0.01 = 79.9, which rounds to 80, and DragIndex 299
                ' gives 70.1, which rounds to 70.
                temp = CInt(DragIndex200(30) + ((DragIndex300(30) - DragIndex200(30)) * ditemp))
            End If
        ElseIf DragIndex = 300 Then
            ' With DragIndex exactly 300, only the DragIndex300 table is read, and the climb
            ' fraction is worked out per branch.
            If ClimbIndex = 0 Then
                ' This block is reached only for DragIndex exactly 300, the boundary between the
                ' two 100-wide blended blocks.
                temp = DragIndex300(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' For example, ClimbIndex 0.25 gives ditemp 0.5 and 0 - (0 - 6) * 0.5 = 3.
                temp = CInt(DragIndex300(0) - ((DragIndex300(0) - DragIndex300(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = DragIndex300(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex300(1) - ((DragIndex300(1) - DragIndex300(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = DragIndex300(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                temp = CInt(DragIndex300(2) - ((DragIndex300(2) - DragIndex300(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex300(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                temp = CInt(DragIndex300(3) - ((DragIndex300(3) - DragIndex300(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex300(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                ' For example, ClimbIndex 2.3 gives ditemp 0.6 and 22 - (22 - 27) * 0.6 = 25.
                temp = CInt(DragIndex300(4) - ((DragIndex300(4) - DragIndex300(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex300(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                temp = CInt(DragIndex300(5) - ((DragIndex300(5) - DragIndex300(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                temp = DragIndex300(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                temp = CInt(DragIndex300(6) - ((DragIndex300(6) - DragIndex300(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex300(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                ' For example, ClimbIndex 3.6 gives ditemp 0.2 and 36 - (36 - 42) * 0.2 = 37.2,
                ' which rounds to 37.
                temp = CInt(DragIndex300(7) - ((DragIndex300(7) - DragIndex300(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                ' ClimbIndex 4.0 returns 42. With ISA_Dev -6 the correction gives 42 - 0.42 * -3 =
                ' 43.26, which rounds to 43.
                temp = DragIndex300(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                temp = CInt(DragIndex300(8) - ((DragIndex300(8) - DragIndex300(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex300(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ' For example, ClimbIndex 4.75 gives 50 - (50 - 58) * 0.5 = 54.
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                temp = CInt(DragIndex300(9) - ((DragIndex300(9) - DragIndex300(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' ClimbIndex 5.0 returns 58, the last entry before this table's plateau of 70.
                temp = DragIndex300(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                ' For example, ClimbIndex 5.25 gives ditemp 0.5 and 58 - (58 - 70) * 0.5 = 64.
                temp = CInt(DragIndex300(10) - ((DragIndex300(10) - DragIndex300(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                ' From ClimbIndex 5.5 up, the DragIndex300 entries are all 70, so every later
                ' branch in this block returns 70.
                temp = DragIndex300(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex300(11) - ((DragIndex300(11) - DragIndex300(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = DragIndex300(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                temp = CInt(DragIndex300(12) - ((DragIndex300(12) - DragIndex300(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = DragIndex300(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex300(13) - ((DragIndex300(13) - DragIndex300(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = DragIndex300(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                temp = CInt(DragIndex300(14) - ((DragIndex300(14) - DragIndex300(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                temp = DragIndex300(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex300(15) - ((DragIndex300(15) - DragIndex300(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex300(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                temp = CInt(DragIndex300(16) - ((DragIndex300(16) - DragIndex300(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex300(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                temp = CInt(DragIndex300(17) - ((DragIndex300(17) - DragIndex300(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex300(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex300(18) - ((DragIndex300(18) - DragIndex300(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex300(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex300(19) - ((DragIndex300(19) - DragIndex300(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex300(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                temp = CInt(DragIndex300(20) - ((DragIndex300(20) - DragIndex300(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex300(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex300(21) - ((DragIndex300(21) - DragIndex300(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex300(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex300(22) - ((DragIndex300(22) - DragIndex300(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex300(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                temp = CInt(DragIndex300(23) - ((DragIndex300(23) - DragIndex300(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = DragIndex300(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex300(24) - ((DragIndex300(24) - DragIndex300(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex300(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex300(25) - ((DragIndex300(25) - DragIndex300(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex300(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex300(26) - ((DragIndex300(26) - DragIndex300(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex300(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                temp = CInt(DragIndex300(27) - ((DragIndex300(27) - DragIndex300(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex300(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex300(28) - ((DragIndex300(28) - DragIndex300(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex300(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex300(29) - ((DragIndex300(29) - DragIndex300(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 returns 70. With ISA_Dev 1 the correction gives 70 + 0.7 * 2.5 =
                ' 71.75, which rounds to 72.
                temp = DragIndex300(30)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' The drag fraction is measured from 300 over a width of 100. For example, DragIndex
            ' 340 gives 0.4.
            ditemp = (DragIndex - 300) / (400 - 300)
            ' DragIndex 325 gives a fraction of 0.25 and DragIndex 370 gives 0.7.
            If ClimbIndex = 0.0 Then
                temp = DragIndex300(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ' Corner values here are 0 and 0 at ClimbIndex 0.0 and 6 and 7 at ClimbIndex 0.5.
                temp = CInt(Interpolate(0.0, 0.5, ClimbIndex, DragIndex300(0), DragIndex400(0), DragIndex300(1), DragIndex400(1), ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = CInt(DragIndex300(1) + ((DragIndex400(1) - DragIndex300(1)) * ditemp))
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                temp = CInt(Interpolate(0.5, 0.5, ClimbIndex, DragIndex300(1), DragIndex400(1), DragIndex300(2), DragIndex400(2), ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = CInt(DragIndex300(2) + ((DragIndex400(2) - DragIndex300(2)) * ditemp))
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                temp = CInt(Interpolate(1.0, 0.5, ClimbIndex, DragIndex300(2), DragIndex400(2), DragIndex300(3), DragIndex400(3), ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = CInt(DragIndex300(3) + ((DragIndex400(3) - DragIndex300(3)) * ditemp))
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                temp = CInt(Interpolate(1.5, 0.5, ClimbIndex, DragIndex300(3), DragIndex400(3), DragIndex300(4), DragIndex400(4), ditemp))
            ElseIf ClimbIndex = 2.0 Then
                ' For example, DragIndex 310 gives 22 + (26 - 22) * 0.1 = 22.4, which rounds to
                ' 22.
                temp = CInt(DragIndex300(4) + ((DragIndex400(4) - DragIndex300(4)) * ditemp))
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                temp = CInt(Interpolate(2.0, 0.5, ClimbIndex, DragIndex300(4), DragIndex400(4), DragIndex300(5), DragIndex400(5), ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = CInt(DragIndex300(5) + ((DragIndex400(5) - DragIndex300(5)) * ditemp))
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                temp = CInt(Interpolate(2.5, 0.5, ClimbIndex, DragIndex300(5), DragIndex400(5), DragIndex300(6), DragIndex400(6), ditemp))
            ElseIf ClimbIndex = 3.0 Then
                ' For example, DragIndex 350 gives 32 + (38 - 32) * 0.5 = 35.
                temp = CInt(DragIndex300(6) + ((DragIndex400(6) - DragIndex300(6)) * ditemp))
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                temp = CInt(Interpolate(3.0, 0.5, ClimbIndex, DragIndex300(6), DragIndex400(6), DragIndex300(7), DragIndex400(7), ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = CInt(DragIndex300(7) + ((DragIndex400(7) - DragIndex300(7)) * ditemp))
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                temp = CInt(Interpolate(3.5, 0.5, ClimbIndex, DragIndex300(7), DragIndex400(7), DragIndex300(8), DragIndex400(8), ditemp))
            ElseIf ClimbIndex = 4.0 Then
                ' For example, DragIndex 340 gives 42 + (53 - 42) * 0.4 = 46.4, which rounds to
                ' 46.
                temp = CInt(DragIndex300(8) + ((DragIndex400(8) - DragIndex300(8)) * ditemp))
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                temp = CInt(Interpolate(4.0, 0.5, ClimbIndex, DragIndex300(8), DragIndex400(8), DragIndex300(9), DragIndex400(9), ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = CInt(DragIndex300(9) + ((DragIndex400(9) - DragIndex300(9)) * ditemp))
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ' Corner values for this call are 50 and 65 at ClimbIndex 4.5 and 58 and 80 at
                ' ClimbIndex 5.0, so the gap between the tables widens from 15 to 22 across this
                ' step.
                temp = CInt(Interpolate(4.5, 0.5, ClimbIndex, DragIndex300(9), DragIndex400(9), DragIndex300(10), DragIndex400(10), ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' For example, DragIndex 325 gives 58 + (80 - 58) * 0.25 = 63.5, which CInt rounds
                ' to 64 because 64 is even.
                temp = CInt(DragIndex300(10) + ((DragIndex400(10) - DragIndex300(10)) * ditemp))
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                temp = CInt(Interpolate(5.0, 0.5, ClimbIndex, DragIndex300(10), DragIndex400(10), DragIndex300(11), DragIndex400(11), ditemp))
            ElseIf ClimbIndex = 5.5 Then
                ' For example, DragIndex 370 gives 70 + (80 - 70) * 0.7 = 77.
                temp = CInt(DragIndex300(11) + ((DragIndex400(11) - DragIndex300(11)) * ditemp))
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                temp = CInt(Interpolate(5.5, 0.5, ClimbIndex, DragIndex300(11), DragIndex400(11), DragIndex300(12), DragIndex400(12), ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = CInt(DragIndex300(12) + ((DragIndex400(12) - DragIndex300(12)) * ditemp))
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                temp = CInt(Interpolate(6.0, 0.5, ClimbIndex, DragIndex300(12), DragIndex400(12), DragIndex300(13), DragIndex400(13), ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = CInt(DragIndex300(13) + ((DragIndex400(13) - DragIndex300(13)) * ditemp))
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                temp = CInt(Interpolate(6.5, 0.5, ClimbIndex, DragIndex300(13), DragIndex400(13), DragIndex300(14), DragIndex400(14), ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = CInt(DragIndex300(14) + ((DragIndex400(14) - DragIndex300(14)) * ditemp))
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                temp = CInt(Interpolate(7.0, 0.5, ClimbIndex, DragIndex300(14), DragIndex400(14), DragIndex300(15), DragIndex400(15), ditemp))
            ElseIf ClimbIndex = 7.5 Then
                temp = CInt(DragIndex300(15) + ((DragIndex400(15) - DragIndex300(15)) * ditemp))
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                temp = CInt(Interpolate(7.5, 0.5, ClimbIndex, DragIndex300(15), DragIndex400(15), DragIndex300(16), DragIndex400(16), ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = CInt(DragIndex300(16) + ((DragIndex400(16) - DragIndex300(16)) * ditemp))
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                temp = CInt(Interpolate(8.0, 0.5, ClimbIndex, DragIndex300(16), DragIndex400(16), DragIndex300(17), DragIndex400(17), ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = CInt(DragIndex300(17) + ((DragIndex400(17) - DragIndex300(17)) * ditemp))
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                temp = CInt(Interpolate(8.5, 0.5, ClimbIndex, DragIndex300(17), DragIndex400(17), DragIndex300(18), DragIndex400(18), ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = CInt(DragIndex300(18) + ((DragIndex400(18) - DragIndex300(18)) * ditemp))
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                temp = CInt(Interpolate(9.0, 0.5, ClimbIndex, DragIndex300(18), DragIndex400(18), DragIndex300(19), DragIndex400(19), ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = CInt(DragIndex300(19) + ((DragIndex400(19) - DragIndex300(19)) * ditemp))
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                temp = CInt(Interpolate(9.5, 0.5, ClimbIndex, DragIndex300(19), DragIndex400(19), DragIndex300(20), DragIndex400(20), ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = CInt(DragIndex300(20) + ((DragIndex400(20) - DragIndex300(20)) * ditemp))
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                temp = CInt(Interpolate(10.0, 0.5, ClimbIndex, DragIndex300(20), DragIndex400(20), DragIndex300(21), DragIndex400(21), ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = CInt(DragIndex300(21) + ((DragIndex400(21) - DragIndex300(21)) * ditemp))
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                temp = CInt(Interpolate(10.5, 0.5, ClimbIndex, DragIndex300(21), DragIndex400(21), DragIndex300(22), DragIndex400(22), ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = CInt(DragIndex300(22) + ((DragIndex400(22) - DragIndex300(22)) * ditemp))
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                temp = CInt(Interpolate(11.0, 0.5, ClimbIndex, DragIndex300(22), DragIndex400(22), DragIndex300(23), DragIndex400(23), ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = CInt(DragIndex300(23) + ((DragIndex400(23) - DragIndex300(23)) * ditemp))
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                temp = CInt(Interpolate(11.5, 0.5, ClimbIndex, DragIndex300(23), DragIndex400(23), DragIndex300(24), DragIndex400(24), ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = CInt(DragIndex300(24) + ((DragIndex400(24) - DragIndex300(24)) * ditemp))
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                temp = CInt(Interpolate(12.0, 0.5, ClimbIndex, DragIndex300(24), DragIndex400(24), DragIndex300(25), DragIndex400(25), ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = CInt(DragIndex300(25) + ((DragIndex400(25) - DragIndex300(25)) * ditemp))
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                temp = CInt(Interpolate(12.5, 0.5, ClimbIndex, DragIndex300(25), DragIndex400(25), DragIndex300(26), DragIndex400(26), ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = CInt(DragIndex300(26) + ((DragIndex400(26) - DragIndex300(26)) * ditemp))
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                temp = CInt(Interpolate(13.0, 0.5, ClimbIndex, DragIndex300(26), DragIndex400(26), DragIndex300(27), DragIndex400(27), ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = CInt(DragIndex300(27) + ((DragIndex400(27) - DragIndex300(27)) * ditemp))
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                temp = CInt(Interpolate(13.5, 0.5, ClimbIndex, DragIndex300(27), DragIndex400(27), DragIndex300(28), DragIndex400(28), ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = CInt(DragIndex300(28) + ((DragIndex400(28) - DragIndex300(28)) * ditemp))
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                temp = CInt(Interpolate(14.0, 0.5, ClimbIndex, DragIndex300(28), DragIndex400(28), DragIndex300(29), DragIndex400(29), ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = CInt(DragIndex300(29) + ((DragIndex400(29) - DragIndex300(29)) * ditemp))
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                temp = CInt(Interpolate(14.5, 0.5, ClimbIndex, DragIndex300(29), DragIndex400(29), DragIndex300(30), DragIndex400(30), ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' Here the result rises from the 70 in DragIndex300 toward the 80 in DragIndex400.
                ' DragIndex 399 gives 70 + 10 * 0.99 = 79.9, which rounds to 80.
                temp = CInt(DragIndex300(30) + ((DragIndex400(30) - DragIndex300(30)) * ditemp))
            End If

        ElseIf DragIndex = 400 Then
            ' DragIndex 400 is the top of the handled range. It reads only the DragIndex400 table,
            ' and any larger DragIndex returns 0.
            If ClimbIndex = 0 Then
                temp = DragIndex400(0)
            ElseIf ClimbIndex > 0.0 And ClimbIndex < 0.5 Then
                ditemp = (ClimbIndex - 0.0) / (0.5 - 0)
                ' For example, ClimbIndex 0.4 gives ditemp 0.8 and 0 - (0 - 7) * 0.8 = 5.6, which
                ' rounds to 6.
                temp = CInt(DragIndex400(0) - ((DragIndex400(0) - DragIndex400(1)) * ditemp))
            ElseIf ClimbIndex = 0.5 Then
                temp = DragIndex400(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1.0 Then
                ditemp = (ClimbIndex - 0.5) / (0.5 - 0)
                temp = CInt(DragIndex400(1) - ((DragIndex400(1) - DragIndex400(2)) * ditemp))
            ElseIf ClimbIndex = 1.0 Then
                temp = DragIndex400(2)
            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ditemp = (ClimbIndex - 1.0) / (0.5 - 0)
                temp = CInt(DragIndex400(2) - ((DragIndex400(2) - DragIndex400(3)) * ditemp))
            ElseIf ClimbIndex = 1.5 Then
                temp = DragIndex400(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                ditemp = (ClimbIndex - 1.5) / (0.5 - 0)
                ' For example, ClimbIndex 1.9 gives ditemp 0.8 and 20 - (20 - 26) * 0.8 = 24.8,
                ' which rounds to 25.
                temp = CInt(DragIndex400(3) - ((DragIndex400(3) - DragIndex400(4)) * ditemp))
            ElseIf ClimbIndex = 2.0 Then
                temp = DragIndex400(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ditemp = (ClimbIndex - 2.0) / (0.5 - 0)
                temp = CInt(DragIndex400(4) - ((DragIndex400(4) - DragIndex400(5)) * ditemp))
            ElseIf ClimbIndex = 2.5 Then
                temp = DragIndex400(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                ditemp = (ClimbIndex - 2.5) / (0.5 - 0)
                temp = CInt(DragIndex400(5) - ((DragIndex400(5) - DragIndex400(6)) * ditemp))
            ElseIf ClimbIndex = 3.0 Then
                ' ClimbIndex 3.0 returns 38, six above DragIndex300 at the same entry.
                temp = DragIndex400(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                ditemp = (ClimbIndex - 3.0) / (0.5 - 0)
                temp = CInt(DragIndex400(6) - ((DragIndex400(6) - DragIndex400(7)) * ditemp))
            ElseIf ClimbIndex = 3.5 Then
                temp = DragIndex400(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ditemp = (ClimbIndex - 3.5) / (0.5 - 0)
                temp = CInt(DragIndex400(7) - ((DragIndex400(7) - DragIndex400(8)) * ditemp))
            ElseIf ClimbIndex = 4.0 Then
                ' ClimbIndex 4.0 returns 53. With ISA_Dev -2 the correction gives 53 - 0.53 * -1 =
                ' 53.53, which rounds to 54.
                temp = DragIndex400(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                ' For example, ClimbIndex 4.25 gives 53 - (53 - 65) * 0.5 = 59.
                ditemp = (ClimbIndex - 4.0) / (0.5 - 0)
                temp = CInt(DragIndex400(8) - ((DragIndex400(8) - DragIndex400(9)) * ditemp))
            ElseIf ClimbIndex = 4.5 Then
                temp = DragIndex400(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ditemp = (ClimbIndex - 4.5) / (0.5 - 0)
                ' For example, ClimbIndex 4.6 gives ditemp 0.2 and 65 - (65 - 80) * 0.2 = 68.
                temp = CInt(DragIndex400(9) - ((DragIndex400(9) - DragIndex400(10)) * ditemp))
            ElseIf ClimbIndex = 5.0 Then
                ' From ClimbIndex 5.0 up, the DragIndex400 entries are all 80, so every later
                ' branch in this block returns 80.
                temp = DragIndex400(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                ditemp = (ClimbIndex - 5.0) / (0.5 - 0)
                temp = CInt(DragIndex400(10) - ((DragIndex400(10) - DragIndex400(11)) * ditemp))
            ElseIf ClimbIndex = 5.5 Then
                temp = DragIndex400(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ditemp = (ClimbIndex - 5.5) / (0.5 - 0)
                temp = CInt(DragIndex400(11) - ((DragIndex400(11) - DragIndex400(12)) * ditemp))
            ElseIf ClimbIndex = 6.0 Then
                temp = DragIndex400(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ditemp = (ClimbIndex - 6.0) / (0.5 - 0)
                temp = CInt(DragIndex400(12) - ((DragIndex400(12) - DragIndex400(13)) * ditemp))
            ElseIf ClimbIndex = 6.5 Then
                temp = DragIndex400(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                ditemp = (ClimbIndex - 6.5) / (0.5 - 0)
                temp = CInt(DragIndex400(13) - ((DragIndex400(13) - DragIndex400(14)) * ditemp))
            ElseIf ClimbIndex = 7.0 Then
                temp = DragIndex400(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ditemp = (ClimbIndex - 7.0) / (0.5 - 0)
                temp = CInt(DragIndex400(14) - ((DragIndex400(14) - DragIndex400(15)) * ditemp))
            ElseIf ClimbIndex = 7.5 Then
                temp = DragIndex400(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ditemp = (ClimbIndex - 7.5) / (0.5 - 0)
                temp = CInt(DragIndex400(15) - ((DragIndex400(15) - DragIndex400(16)) * ditemp))
            ElseIf ClimbIndex = 8.0 Then
                temp = DragIndex400(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                ditemp = (ClimbIndex - 8.0) / (0.5 - 0)
                temp = CInt(DragIndex400(16) - ((DragIndex400(16) - DragIndex400(17)) * ditemp))
            ElseIf ClimbIndex = 8.5 Then
                temp = DragIndex400(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                ditemp = (ClimbIndex - 8.5) / (0.5 - 0)
                temp = CInt(DragIndex400(17) - ((DragIndex400(17) - DragIndex400(18)) * ditemp))
            ElseIf ClimbIndex = 9.0 Then
                temp = DragIndex400(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ditemp = (ClimbIndex - 9.0) / (0.5 - 0)
                temp = CInt(DragIndex400(18) - ((DragIndex400(18) - DragIndex400(19)) * ditemp))
            ElseIf ClimbIndex = 9.5 Then
                temp = DragIndex400(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                ditemp = (ClimbIndex - 9.5) / (0.5 - 0)
                temp = CInt(DragIndex400(19) - ((DragIndex400(19) - DragIndex400(20)) * ditemp))
            ElseIf ClimbIndex = 10.0 Then
                temp = DragIndex400(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                ditemp = (ClimbIndex - 10.0) / (0.5 - 0)
                temp = CInt(DragIndex400(20) - ((DragIndex400(20) - DragIndex400(21)) * ditemp))
            ElseIf ClimbIndex = 10.5 Then
                temp = DragIndex400(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                ditemp = (ClimbIndex - 10.5) / (0.5 - 0)
                temp = CInt(DragIndex400(21) - ((DragIndex400(21) - DragIndex400(22)) * ditemp))
            ElseIf ClimbIndex = 11.0 Then
                temp = DragIndex400(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                ditemp = (ClimbIndex - 11.0) / (0.5 - 0)
                temp = CInt(DragIndex400(22) - ((DragIndex400(22) - DragIndex400(23)) * ditemp))
            ElseIf ClimbIndex = 11.5 Then
                temp = DragIndex400(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                ditemp = (ClimbIndex - 11.5) / (0.5 - 0)
                temp = CInt(DragIndex400(23) - ((DragIndex400(23) - DragIndex400(24)) * ditemp))
            ElseIf ClimbIndex = 12.0 Then
                temp = DragIndex400(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                ditemp = (ClimbIndex - 12.0) / (0.5 - 0)
                temp = CInt(DragIndex400(24) - ((DragIndex400(24) - DragIndex400(25)) * ditemp))
            ElseIf ClimbIndex = 12.5 Then
                temp = DragIndex400(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                ditemp = (ClimbIndex - 12.5) / (0.5 - 0)
                temp = CInt(DragIndex400(25) - ((DragIndex400(25) - DragIndex400(26)) * ditemp))
            ElseIf ClimbIndex = 13.0 Then
                temp = DragIndex400(26)
            ElseIf ClimbIndex > 13.0 And ClimbIndex < 13.5 Then
                ditemp = (ClimbIndex - 13.0) / (0.5 - 0)
                temp = CInt(DragIndex400(26) - ((DragIndex400(26) - DragIndex400(27)) * ditemp))
            ElseIf ClimbIndex = 13.5 Then
                temp = DragIndex400(27)
            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14.0 Then
                ditemp = (ClimbIndex - 13.5) / (0.5 - 0)
                temp = CInt(DragIndex400(27) - ((DragIndex400(27) - DragIndex400(28)) * ditemp))
            ElseIf ClimbIndex = 14.0 Then
                temp = DragIndex400(28)
            ElseIf ClimbIndex > 14.0 And ClimbIndex < 14.5 Then
                ditemp = (ClimbIndex - 14.0) / (0.5 - 0)
                temp = CInt(DragIndex400(28) - ((DragIndex400(28) - DragIndex400(29)) * ditemp))
            ElseIf ClimbIndex = 14.5 Then
                temp = DragIndex400(29)
            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15.0 Then
                ditemp = (ClimbIndex - 14.5) / (0.5 - 0)
                temp = CInt(DragIndex400(29) - ((DragIndex400(29) - DragIndex400(30)) * ditemp))
            ElseIf ClimbIndex = 15.0 Then
                ' ClimbIndex 15.0 is the last branch of the whole dispatch, and with DragIndex 400
                ' it returns 80 before the temperature correction.
                temp = DragIndex400(30)
            End If
        End If

        ' The temperature correction runs after the table lookup, on the already-rounded temp. The
        ' result is therefore rounded twice: once by CInt in the lookup and once here. An ISA_Dev
        ' of exactly 0 matches neither branch and returns the table figure unchanged. A temp of 0
        ' stays 0 whatever ISA_Dev is.
        If ISA_Dev < 0 Then
            ' ISA_Dev is negative here, so 0.5 * ISA_Dev is negative and subtracting it raises
            ' temp by half a percent per unit. For example, temp 40 and ISA_Dev -10 give 40 - 0.4
            ' * -5 = 42. temp / 100 uses VB's "/", which returns a Double, so 40 / 100 is 0.4
            ' rather than 0.
            temp = CInt(temp - ((temp / 100) * (0.5 * ISA_Dev)))
        ElseIf ISA_Dev > 0 Then
            ' ISA_Dev is positive here, so temp grows by 2.5 percent per unit. For example, temp
            ' 40 and ISA_Dev 10 give 40 + 0.4 * 25 = 50, and temp 54 with ISA_Dev 3 gives 54 +
            ' 0.54 * 7.5 = 58.05, which rounds to 58. CInt throws OverflowException if the product
            ' leaves Integer range. With table values no higher than 80, that only happens with an
            ' ISA_Dev above roughly a billion.
            temp = CInt(temp + ((temp / 100) * (2.5 * ISA_Dev)))
        End If
        ' The return value is 0 whenever ClimbIndex or DragIndex fell outside the handled ranges,
        ' because no branch set temp.
        Return temp
    End Function

End Class
