Partial Public Class clsGE100

    ''' <summary>
    ''' Returns the table fuel figure for FuelIndex and DragIndex, adjusted by ISA_Dev. FuelIndex is
    ''' looked up on a 0.5 grid from 0 to 13. DragIndex is looked up at 0, 50, 100, 150, 200, 300
    ''' and 400. Any FuelIndex or DragIndex outside those ranges matches no branch, and the function
    ''' returns 0.
    ''' </summary>
    Public Function MilFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, _
                                ByVal ISA_Dev As Integer) As Integer
        '** Returns fuel used in pounds
        Dim fu(26), B750(26), B700(26), B650(26), B600(26) As Integer
        ' FuelUsed starts at 0. It keeps that value when no DragIndex block or FuelIndex branch
        ' matches, and 0 is what gets returned then.
        Dim B550(26), B500(26), FuelUsed As Integer
        ' MyPercent is reused with two meanings. In a between-tables block it is the drag
        ' fraction. In an exact-drag block it is the fuel fraction within a half step. Each block
        ' assigns it before reading it.
        Dim MyPercent, Result As Double


        ' This row is used for DragIndex 0 and as the lower edge of the 1 to 49 band. Each step of
        ' 0.5 in FuelIndex adds 50 up to entry 20. Entries 21 to 26 all hold 1050.
        fu(0) = 0
        ' Entry i of every row belongs to FuelIndex i * 0.5, so fu(1) is the value at FuelIndex
        ' 0.5 and fu(26) is the value at 13. No branch computes this index from FuelIndex. Each
        ' branch names its entries literally, so inserting or removing an entry in any row would
        ' move every later FuelIndex onto a different value, and no error would be raised.
        fu(1) = 50
        fu(2) = 100
        fu(3) = 150
        ' Because fu climbs by exactly 50 per half step from entry 0 to entry 21, DragIndex 0
        ' results from FuelIndex 0 to 10.5 equal FuelIndex * 100 once rounded. FuelIndex 2 gives
        ' 200 through its equality branch. FuelIndex 3.7 gives 350 + 50 * 0.4 = 370 through the
        ' 3.5 to 4 interval.
        fu(4) = 200
        fu(5) = 250
        fu(6) = 300
        fu(7) = 350
        fu(8) = 400
        fu(9) = 450
        fu(10) = 500
        ' At every entry from 1 to 26, the value rises from each row to the next row up in drag.
        ' At entry 11 (FuelIndex 5.5) the rows read 550, 680, 795, 920, 1125, 1280 and 1575 from
        ' DragIndex 0 to 400. So each exact-grid drag blend at that point lands between its two
        ' neighbours, and a result never drops when DragIndex rises at a fixed grid point.
        fu(11) = 550
        fu(12) = 600
        fu(13) = 650
        fu(14) = 700
        fu(15) = 750
        fu(16) = 800
        fu(17) = 850
        fu(18) = 900
        fu(19) = 950
        fu(20) = 1000
        ' At FuelIndex 10.5 the DragIndex 0 row gives 1050 and the DragIndex 50 row gives 1225.
        ' The 1 to 49 band therefore spreads 175 over 50 drag units there, 3.5 per unit. DragIndex
        ' 20 at that grid point gives 1050 + 175 * 0.4 = 1120.
        fu(21) = 1050
        fu(22) = 1050
        fu(23) = 1050
        fu(24) = 1050
        fu(25) = 1050
        fu(26) = 1050

        ' This row is used for DragIndex 50 exactly, and as an edge of the 1 to 49 and 51 to 99
        ' bands. From entry 18 (FuelIndex 9) onward every value is 1225, so any FuelIndex of 9 or
        ' more gives 1225 at DragIndex 50.
        B750(0) = 0
        ' Unlike fu, this row rises in uneven steps: 53, 52, 65, 55 and 65 over the first five
        ' half steps. Because the slope changes at every grid point, results at DragIndex 50 are
        ' straight only within each half step and bend at each multiple of 0.5 in FuelIndex.
        B750(1) = 53
        B750(2) = 105
        B750(3) = 170
        B750(4) = 225
        B750(5) = 290
        B750(6) = 350
        B750(7) = 415
        B750(8) = 475
        B750(9) = 550
        ' FuelIndex 5 at DragIndex 50 returns 620 through the equality branch of the DragIndex 50
        ' block. The same entry is the high-drag edge of the 1 to 49 band and the low-drag edge of
        ' the 51 to 99 band. Changing it therefore moves results on both sides of DragIndex 50 as
        ' well as at 50 itself.
        B750(10) = 620
        B750(11) = 680
        B750(12) = 755
        B750(13) = 830
        B750(14) = 910
        B750(15) = 980
        B750(16) = 1070
        B750(17) = 1150
        ' The last rising step of this row runs from 1150 at FuelIndex 8.5 to 1225 at FuelIndex 9.
        ' Beyond that point the DragIndex 50 result stops rising with FuelIndex, while the
        ' DragIndex 0 row keeps rising until FuelIndex 10.5.
        B750(18) = 1225
        B750(19) = 1225
        B750(20) = 1225
        B750(21) = 1225
        B750(22) = 1225
        B750(23) = 1225
        B750(24) = 1225
        B750(25) = 1225
        B750(26) = 1225

        ' This row is used for DragIndex 100. From entry 16 (FuelIndex 8) onward every value is
        ' 1325.
        B700(0) = 0
        ' At entry 1 the seven rows read 50, 53, 55, 60, 65, 70 and 75, only 25 apart from
        ' DragIndex 0 to 400. At entry 12 they run from 600 to 2000. DragIndex matters little at
        ' small FuelIndex and a great deal from FuelIndex 5 upward.
        B700(1) = 55
        B700(2) = 110
        B700(3) = 180
        B700(4) = 230
        B700(5) = 300
        B700(6) = 370
        B700(7) = 445
        B700(8) = 525
        B700(9) = 605
        ' Between entries 9 and 10 this row climbs from 605 to 695. DragIndex 100 at FuelIndex
        ' 4.75 gets a fraction of 0.5 in the DragIndex 100 block and returns 605 + 90 * 0.5 = 650.
        B700(10) = 695
        B700(11) = 795
        B700(12) = 895
        B700(13) = 1000
        B700(14) = 1100
        ' B700 reaches 1225 at entry 15 (FuelIndex 7.5), while B750 reaches the same 1225 only at
        ' entry 18 (FuelIndex 9). At FuelIndex 7.5 the 51 to 99 band therefore blends 980 with
        ' 1225, a spread of 245 over 50 drag units.
        B700(15) = 1225
        B700(16) = 1325
        B700(17) = 1325
        B700(18) = 1325
        B700(19) = 1325
        B700(20) = 1325
        B700(21) = 1325
        B700(22) = 1325
        B700(23) = 1325
        B700(24) = 1325
        B700(25) = 1325
        B700(26) = 1325

        ' This row is used for DragIndex 150. From entry 16 (FuelIndex 8) onward every value is
        ' 1560.
        B650(0) = 0
        B650(1) = 60
        B650(2) = 120
        B650(3) = 190
        B650(4) = 255
        B650(5) = 330
        B650(6) = 405
        B650(7) = 475
        B650(8) = 570
        ' FuelIndex 4.5 at DragIndex 150 returns this 675. Between 4.5 and 5 the row climbs 115,
        ' so FuelIndex 4.6 gets a fuel fraction of about 0.2 in the DragIndex 150 block. It
        ' returns 675 + 115 * 0.2 = 698, and CInt absorbs the tiny floating-point error in that
        ' fraction.
        B650(9) = 675
        B650(10) = 790
        B650(11) = 920
        B650(12) = 1040
        B650(13) = 1175
        B650(14) = 1300
        B650(15) = 1430
        ' Entry 16 is the last change in this row, a step of 130 from 1430. From entry 16 to 26,
        ' both bands that read B650, the 101 to 149 band and the 151 to 199 band, see the same
        ' 1560 on that side of the blend.
        B650(16) = 1560
        B650(17) = 1560
        B650(18) = 1560
        B650(19) = 1560
        B650(20) = 1560
        B650(21) = 1560
        B650(22) = 1560
        B650(23) = 1560
        B650(24) = 1560
        B650(25) = 1560
        B650(26) = 1560

        ' This row is used for DragIndex 200. From entry 15 (FuelIndex 7.5) onward every value is
        ' 1875.
        B600(0) = 0
        B600(1) = 65
        B600(2) = 130
        B600(3) = 205
        B600(4) = 270
        B600(5) = 350
        B600(6) = 425
        B600(7) = 515
        B600(8) = 620
        ' Between entries 8 and 9 this row jumps 155, from 620 to 775. The half steps after it are
        ' 170, 180, 195, 180, 175 and 200, against at most 105 before. So DragIndex 200 results
        ' climb steeply from FuelIndex 4 until the row levels off at 7.5.
        B600(9) = 775
        B600(10) = 945
        B600(11) = 1125
        B600(12) = 1320
        B600(13) = 1500
        B600(14) = 1675
        ' DragIndex 200 at FuelIndex 7.25 gets 1675 + (1875 - 1675) * 0.5 = 1775 from the
        ' DragIndex 200 block. Any FuelIndex from 7.5 to 13 returns this 1875 there.
        B600(15) = 1875
        B600(16) = 1875
        B600(17) = 1875
        B600(18) = 1875
        B600(19) = 1875
        B600(20) = 1875
        B600(21) = 1875
        B600(22) = 1875
        B600(23) = 1875
        B600(24) = 1875
        B600(25) = 1875
        B600(26) = 1875

        ' This row is used for DragIndex 300. The gap to the neighbouring row is 100 drag units
        ' here, not 50. From entry 13 (FuelIndex 6.5) onward every value is 1925.
        B550(0) = 0
        ' At entry 1 this row is only 5 above B600. At entry 13 it is 425 above (1925 against
        ' 1500). The 201 to 299 band therefore changes results little at small FuelIndex and a
        ' great deal near FuelIndex 6.5.
        B550(1) = 70
        B550(2) = 140
        B550(3) = 210
        B550(4) = 280
        B550(5) = 375
        B550(6) = 470
        B550(7) = 570
        B550(8) = 690
        B550(9) = 870
        B550(10) = 1070
        B550(11) = 1280
        B550(12) = 1570
        ' The step into this entry is 355, from 1570 to 1925, the largest in the row. At DragIndex
        ' 300, FuelIndex 6.25 gives a fuel fraction of exactly 0.5 and 1570 + 355 * 0.5 = 1747.5,
        ' which CInt rounds to the even value 1748.
        B550(13) = 1925
        B550(14) = 1925
        B550(15) = 1925
        B550(16) = 1925
        B550(17) = 1925
        B550(18) = 1925
        B550(19) = 1925
        B550(20) = 1925
        B550(21) = 1925
        B550(22) = 1925
        B550(23) = 1925
        B550(24) = 1925
        B550(25) = 1925
        B550(26) = 1925

        ' This row is used for DragIndex 400, the highest drag covered. From entry 12 (FuelIndex
        ' 6) onward every value is 2000. Any edit to a row must keep all 27 entries, because every
        ' block reads up to entry 26.
        B500(0) = 0
        ' Entry 0 is 0 in all seven rows. Every between-tables block returns only its lower row's
        ' entry 0 at FuelIndex 0 and does no drag blend. If entry 0 of any row became non-zero,
        ' those FuelIndex 0 branches would no longer match the blended values just above zero.
        B500(1) = 75
        B500(2) = 150
        B500(3) = 225
        B500(4) = 310
        B500(5) = 410
        B500(6) = 520
        B500(7) = 630
        B500(8) = 790
        B500(9) = 1000
        B500(10) = 1275
        B500(11) = 1575
        ' The step into this entry is 425, from 1575 at FuelIndex 5.5. This 2000 is the largest
        ' value in any row. Every exact-drag block and every exact-grid drag blend stays between
        ' the table values it reads, so none of them returns more than 2000 or less than 0 before
        ' the temperature correction.
        B500(12) = 2000
        B500(13) = 2000
        B500(14) = 2000
        B500(15) = 2000
        B500(16) = 2000
        B500(17) = 2000
        B500(18) = 2000
        B500(19) = 2000
        B500(20) = 2000
        B500(21) = 2000
        B500(22) = 2000
        B500(23) = 2000
        B500(24) = 2000
        B500(25) = 2000
        B500(26) = 2000

        ' DragIndex 0 reads the fu row alone, interpolating only along FuelIndex. Multiples of 0.5
        ' are exact in binary floating point, so an input such as 2.5 lands on the equality branch
        ' and not on the neighbouring open intervals. A negative FuelIndex, one above 13, or NaN
        ' fails every test and leaves FuelUsed at 0.
        If DragIndex = 0 Then
            ' FuelIndex exactly 0 returns fu(0), which is 0. Since every row starts at 0, each
            ' DragIndex from 0 to 400 returns 0 at FuelIndex 0, and the ISA_Dev correction
            ' multiplies that 0 and leaves it at 0.
            If FuelIndex = 0 Then : FuelUsed = fu(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' This is the fraction of the way from the lower grid point to the next one. For
                ' example, FuelIndex 0.2 gives 0.2 / 0.5 = 0.4.
                MyPercent = (FuelIndex - 0) / 0.5
                ' a - (a - b) * p is the same as a + (b - a) * p, a straight line from row entry a
                ' to entry b. For FuelIndex 0.2 this gives 0 + 50 * 0.4 = 20.
                FuelUsed = CInt(fu(0) - ((fu(0) - fu(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = fu(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' Subtracting the interval start means MyPercent runs from 0 to 1 inside every
                ' half step, whatever the absolute FuelIndex.
                MyPercent = (FuelIndex - 0.5) / 0.5
                ' For FuelIndex 0.75 the fraction is 0.5, so the result is 50 + (100 - 50) * 0.5 =
                ' 75.
                FuelUsed = CInt(fu(1) - ((fu(1) - fu(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = fu(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ' FuelIndex 1.3 gives (1.3 - 1) / 0.5, slightly above 0.6 in binary floating
                ' point, and then 100 + 50 * 0.6 = 130. The rounding noise is far below 0.5, so
                ' CInt removes it.
                MyPercent = (FuelIndex - 1) / 0.5
                ' Near a grid point this formula gives the value of the equality branch. For
                ' example, FuelIndex 1.0000001 gives almost exactly fu(2) = 100, so results stay
                ' continuous across the exact-match branches.
                FuelUsed = CInt(fu(2) - ((fu(2) - fu(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = fu(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(fu(3) - ((fu(3) - fu(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = fu(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(fu(4) - ((fu(4) - fu(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = fu(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(fu(5) - ((fu(5) - fu(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = fu(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ' FuelIndex 3.2 gives a fraction of about 0.4 and 300 + 50 * 0.4 = 320. Only the
                ' grid points themselves need to be exact in binary. Values such as 3.2 are not,
                ' but they still fall inside the right open interval because they lie well away
                ' from its ends.
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(fu(6) - ((fu(6) - fu(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = fu(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(fu(7) - ((fu(7) - fu(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = fu(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(fu(8) - ((fu(8) - fu(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = fu(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(fu(9) - ((fu(9) - fu(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = fu(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                FuelUsed = CInt(fu(10) - ((fu(10) - fu(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = fu(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(fu(11) - ((fu(11) - fu(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = fu(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(fu(12) - ((fu(12) - fu(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = fu(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ' FuelIndex 6.9 gives a fraction of about 0.8 and 650 + 50 * 0.8 = 690.
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(fu(13) - ((fu(13) - fu(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = fu(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(fu(14) - ((fu(14) - fu(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = fu(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(fu(15) - ((fu(15) - fu(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = fu(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(fu(16) - ((fu(16) - fu(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = fu(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                MyPercent = (FuelIndex - 8.5) / 0.5
                FuelUsed = CInt(fu(17) - ((fu(17) - fu(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = fu(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                FuelUsed = CInt(fu(18) - ((fu(18) - fu(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = fu(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                ' FuelIndex 9.8 gives a fraction of about 0.6 and 950 + 50 * 0.6 = 980. This is
                ' the last interval before FuelIndex 10, where fu reaches 1000.
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(fu(19) - ((fu(19) - fu(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = fu(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                ' For FuelIndex 10.25 the result is 1000 + (1050 - 1000) * 0.5 = 1025.
                FuelUsed = CInt(fu(20) - ((fu(20) - fu(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = fu(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(fu(21) - ((fu(21) - fu(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = fu(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                ' fu(22) and fu(23) are both 1050, so every FuelIndex from 11 to 11.5 returns
                ' 1050.
                FuelUsed = CInt(fu(22) - ((fu(22) - fu(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = fu(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(fu(23) - ((fu(23) - fu(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = fu(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(fu(24) - ((fu(24) - fu(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = fu(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                ' This interval is flat at 1050, so FuelIndex 12.75 gives 1050.
                FuelUsed = CInt(fu(25) - ((fu(25) - fu(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = fu(26)
            End If
        End If

        ' This band blends the fu row (DragIndex 0) with the B750 row (DragIndex 50). / is
        ' floating division in Visual Basic, so the Integer DragIndex does not truncate to 0. For
        ' example, DragIndex 20 gives MyPercent 0.4.
        If DragIndex > 0 And DragIndex < 50 Then
            ' MyPercent is set once for the whole band and then read by whichever FuelIndex branch
            ' runs. DragIndex is a whole number from 1 to 49 here, so the fraction runs from 0.02
            ' to 0.98 in steps of 0.02. It never reaches the 0 or 1 that the exact DragIndex 0 and
            ' 50 blocks cover.
            MyPercent = (DragIndex - 0) / 50
            ' Both rows are 0 at entry 0, so taking fu(0) without a drag blend gives the same
            ' result a blend would.
            If FuelIndex = 0 Then : FuelUsed = fu(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Every between-tables call passes the same arguments in the same order: the
                ' interval start, the step 0.5, the raw FuelIndex, the lower entry of the low-drag
                ' and high-drag rows, the upper entry of the same two rows, and the drag fraction.
                FuelUsed = CInt(Me.Interpolate(0, 0.5, FuelIndex, fu(0), B750(0), _
                            fu(1), B750(1), MyPercent))
            ElseIf FuelIndex = 0.5 Then
                ' On an exact FuelIndex grid point only the drag direction needs blending.
                ' DragIndex 25 gives 50 + (53 - 50) * 0.5 = 51.5. CInt rounds halves to the even
                ' integer, so the result is 52.
                FuelUsed = CInt(fu(1) + (((B750(1) - fu(1))) * MyPercent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' For FuelIndex 0.75 and DragIndex 20 this call receives 0.5, 0.5, 0.75, fu(1) =
                ' 50, B750(1) = 53, fu(2) = 100, B750(2) = 105 and 0.4. If Interpolate returns a
                ' fractional value, CInt rounds it to the nearest whole number, with halves going
                ' to the even one.
                FuelUsed = CInt(Me.Interpolate(0.5, 0.5, FuelIndex, fu(1), B750(1), _
                        fu(2), B750(2), MyPercent))
            ElseIf FuelIndex = 1 Then
                ' DragIndex 20 at FuelIndex 1 gives 100 + (105 - 100) * 0.4 = 102.
                FuelUsed = CInt(fu(2) + (((B750(2) - fu(2))) * MyPercent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                FuelUsed = CInt(Me.Interpolate(1, 0.5, FuelIndex, fu(2), B750(2), _
                        fu(3), B750(3), MyPercent))
            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 30 (fraction 0.6) gives 150 + (170 - 150) * 0.6 =
                ' 162.
                FuelUsed = CInt(fu(3) + (((B750(3) - fu(3))) * MyPercent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                FuelUsed = CInt(Me.Interpolate(1.5, 0.5, FuelIndex, fu(3), B750(3), _
                        fu(4), B750(4), MyPercent))
            ElseIf FuelIndex = 2 Then
                FuelUsed = CInt(fu(4) + (((B750(4) - fu(4))) * MyPercent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                FuelUsed = CInt(Me.Interpolate(2, 0.5, FuelIndex, fu(4), B750(4), _
                        fu(5), B750(5), MyPercent))
            ElseIf FuelIndex = 2.5 Then
                FuelUsed = CInt(fu(5) + (((B750(5) - fu(5))) * MyPercent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                FuelUsed = CInt(Me.Interpolate(2.5, 0.5, FuelIndex, fu(5), B750(5), _
                        fu(6), B750(6), MyPercent))
            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 45 (fraction 0.9) gives 300 + (350 - 300) * 0.9 = 345.
                ' The result approaches B750's 350 as DragIndex approaches 50.
                FuelUsed = CInt(fu(6) + (((B750(6) - fu(6))) * MyPercent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ' All 26 Interpolate calls in this band pass the same-index entries of fu and B750
                ' together as the lower pair and the next index as the upper pair. Here those
                ' pairs are 300 and 350, then 350 and 415. Breaking that pattern in one branch
                ' would change results only inside its half step, so the error would show at few
                ' inputs.
                FuelUsed = CInt(Me.Interpolate(3, 0.5, FuelIndex, fu(6), B750(6), _
                            fu(7), B750(7), MyPercent))
            ElseIf FuelIndex = 3.5 Then
                FuelUsed = CInt(fu(7) + (((B750(7) - fu(7))) * MyPercent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                FuelUsed = CInt(Me.Interpolate(3.5, 0.5, FuelIndex, fu(7), B750(7), _
                        fu(8), B750(8), MyPercent))
            ElseIf FuelIndex = 4 Then
                FuelUsed = CInt(fu(8) + (((B750(8) - fu(8))) * MyPercent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                FuelUsed = CInt(Me.Interpolate(4, 0.5, FuelIndex, fu(8), B750(8), _
                            fu(9), B750(9), MyPercent))
            ElseIf FuelIndex = 4.5 Then
                FuelUsed = CInt(fu(9) + (((B750(9) - fu(9))) * MyPercent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                FuelUsed = CInt(Me.Interpolate(4.5, 0.5, FuelIndex, fu(9), B750(9), _
                        fu(10), B750(10), MyPercent))
            ElseIf FuelIndex = 5 Then
                FuelUsed = CInt(fu(10) + (((B750(10) - fu(10))) * MyPercent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                FuelUsed = CInt(Me.Interpolate(5, 0.5, FuelIndex, fu(10), B750(10), _
                        fu(11), B750(11), MyPercent))
            ElseIf FuelIndex = 5.5 Then
                FuelUsed = CInt(fu(11) + (((B750(11) - fu(11))) * MyPercent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                FuelUsed = CInt(Me.Interpolate(5.5, 0.5, FuelIndex, fu(11), B750(11), _
                        fu(12), B750(12), MyPercent))
            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 at DragIndex 10 (fraction 0.2) gives 600 + (755 - 600) * 0.2 = 631.
                FuelUsed = CInt(fu(12) + (((B750(12) - fu(12))) * MyPercent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                FuelUsed = CInt(Me.Interpolate(6, 0.5, FuelIndex, fu(12), B750(12), _
                        fu(13), B750(13), MyPercent))
            ElseIf FuelIndex = 6.5 Then
                FuelUsed = CInt(fu(13) + (((B750(13) - fu(13))) * MyPercent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                FuelUsed = CInt(Me.Interpolate(6.5, 0.5, FuelIndex, fu(13), B750(13), _
                        fu(14), B750(14), MyPercent))
            ElseIf FuelIndex = 7 Then
                FuelUsed = CInt(fu(14) + (((B750(14) - fu(14))) * MyPercent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                FuelUsed = CInt(Me.Interpolate(7, 0.5, FuelIndex, fu(14), B750(14), _
                        fu(15), B750(15), MyPercent))
            ElseIf FuelIndex = 7.5 Then
                FuelUsed = CInt(fu(15) + (((B750(15) - fu(15))) * MyPercent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                FuelUsed = CInt(Me.Interpolate(7.5, 0.5, FuelIndex, fu(15), B750(15), _
                        fu(16), B750(16), MyPercent))
            ElseIf FuelIndex = 8 Then
                FuelUsed = CInt(fu(16) + (((B750(16) - fu(16))) * MyPercent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                FuelUsed = CInt(Me.Interpolate(8, 0.5, FuelIndex, fu(16), B750(16), _
                        fu(17), B750(17), MyPercent))
            ElseIf FuelIndex = 8.5 Then
                FuelUsed = CInt(fu(17) + (((B750(17) - fu(17))) * MyPercent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                FuelUsed = CInt(Me.Interpolate(8.5, 0.5, FuelIndex, fu(17), B750(17), _
                        fu(18), B750(18), MyPercent))
            ElseIf FuelIndex = 9 Then
                ' The two rows are far apart here. DragIndex 10 at FuelIndex 9 gives 900 + (1225 -
                ' 900) * 0.2 = 965.
                FuelUsed = CInt(fu(18) + (((B750(18) - fu(18))) * MyPercent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                ' For FuelIndex 9.25 and DragIndex 10 this call receives fu(18) = 900 and B750(18)
                ' = 1225 as the lower pair, and fu(19) = 950 and B750(19) = 1225 as the upper
                ' pair. From here on, the high-drag row is already level while the low-drag row
                ' still rises.
                FuelUsed = CInt(Me.Interpolate(9, 0.5, FuelIndex, fu(18), B750(18), _
                        fu(19), B750(19), MyPercent))
            ElseIf FuelIndex = 9.5 Then
                FuelUsed = CInt(fu(19) + (((B750(19) - fu(19))) * MyPercent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                FuelUsed = CInt(Me.Interpolate(9.5, 0.5, FuelIndex, fu(19), B750(19), _
                        fu(20), B750(20), MyPercent))
            ElseIf FuelIndex = 10 Then
                ' FuelIndex 10 at DragIndex 25 (fraction 0.5) gives 1000 + 225 * 0.5 = 1112.5.
                ' CInt rounds that half to the even value 1112.
                FuelUsed = CInt(fu(20) + (((B750(20) - fu(20))) * MyPercent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                FuelUsed = CInt(Me.Interpolate(10, 0.5, FuelIndex, fu(20), B750(20), _
                        fu(21), B750(21), MyPercent))
            ElseIf FuelIndex = 10.5 Then
                FuelUsed = CInt(fu(21) + (((B750(21) - fu(21))) * MyPercent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                FuelUsed = CInt(Me.Interpolate(10.5, 0.5, FuelIndex, fu(21), B750(21), _
                        fu(22), B750(22), MyPercent))
            ElseIf FuelIndex = 11 Then
                FuelUsed = CInt(fu(22) + (((B750(22) - fu(22))) * MyPercent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                FuelUsed = CInt(Me.Interpolate(11, 0.5, FuelIndex, fu(22), B750(22), _
                        fu(23), B750(23), MyPercent))
            ElseIf FuelIndex = 11.5 Then
                FuelUsed = CInt(fu(23) + (((B750(23) - fu(23))) * MyPercent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                FuelUsed = CInt(Me.Interpolate(11.5, 0.5, FuelIndex, fu(23), B750(23), _
                        fu(24), B750(24), MyPercent))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at DragIndex 2 (fraction 0.04) gives 1050 + 175 * 0.04 = 1057. From
                ' FuelIndex 10.5 upward, both rows in this band are level, so every grid point
                ' gives the same result for a given DragIndex.
                FuelUsed = CInt(fu(24) + (((B750(24) - fu(24))) * MyPercent))
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                FuelUsed = CInt(Me.Interpolate(12, 0.5, FuelIndex, fu(24), B750(24), _
                        fu(25), B750(25), MyPercent))
            ElseIf FuelIndex = 12.5 Then
                FuelUsed = CInt(fu(25) + (((B750(25) - fu(25))) * MyPercent))
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                FuelUsed = CInt(Me.Interpolate(12.5, 0.5, FuelIndex, fu(25), B750(25), _
                        fu(26), B750(26), MyPercent))
            ElseIf FuelIndex = 13 Then
                ' At FuelIndex 13 the low-drag value (1050) is below the high-drag value (1225),
                ' so the result rises with drag. DragIndex 40 gives 1050 + 175 * 0.8 = 1190.
                FuelUsed = CInt(fu(26) + (((B750(26) - fu(26))) * MyPercent))
            End If
        ElseIf DragIndex = 50 Then
            ' DragIndex 50 exactly reads B750 alone. The band tests above and below use strict
            ' inequalities, so 50 is handled only here.
            If FuelIndex = 0 Then : FuelUsed = B750(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' MyPercent now holds the fuel fraction, not a drag fraction. No drag band runs in
                ' the same call, so nothing needs the old meaning.
                MyPercent = (FuelIndex - 0) / 0.5
                ' FuelIndex 0.25 gives 0 + 53 * 0.5 = 26.5, which CInt rounds to the even value
                ' 26.
                FuelUsed = CInt(B750(0) - ((B750(0) - B750(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = B750(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' FuelIndex 0.6 gives (0.6 - 0.5) / 0.5, which is not exactly 0.2 in binary
                ' floating point. CInt removes the difference: 53 + 52 * 0.2 = 63.4, rounded to
                ' 63.
                MyPercent = (FuelIndex - 0.5) / 0.5
                FuelUsed = CInt(B750(1) - ((B750(1) - B750(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = B750(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                ' FuelIndex 1.2 gives a fraction of about 0.4 and 105 + 65 * 0.4 = 131.
                MyPercent = (FuelIndex - 1) / 0.5
                FuelUsed = CInt(B750(2) - ((B750(2) - B750(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = B750(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(B750(3) - ((B750(3) - B750(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = B750(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(B750(4) - ((B750(4) - B750(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = B750(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(B750(5) - ((B750(5) - B750(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = B750(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                ' FuelIndex 3.1 gives a fraction of about 0.2 and 350 + 65 * 0.2 = 363.
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(B750(6) - ((B750(6) - B750(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = B750(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(B750(7) - ((B750(7) - B750(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = B750(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(B750(8) - ((B750(8) - B750(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = B750(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(B750(9) - ((B750(9) - B750(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = B750(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                FuelUsed = CInt(B750(10) - ((B750(10) - B750(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = B750(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ' FuelIndex 5.75 gives an exact fraction of 0.5 and 680 + 75 * 0.5 = 717.5. CInt
                ' rounds that half to the even value 718.
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(B750(11) - ((B750(11) - B750(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = B750(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(B750(12) - ((B750(12) - B750(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = B750(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(B750(13) - ((B750(13) - B750(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = B750(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(B750(14) - ((B750(14) - B750(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = B750(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(B750(15) - ((B750(15) - B750(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = B750(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ' FuelIndex 8.4 gives a fraction of about 0.8 and 1070 + 80 * 0.8 = 1134.
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(B750(16) - ((B750(16) - B750(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = B750(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                MyPercent = (FuelIndex - 8.5) / 0.5
                ' FuelIndex 8.75 gives 1150 + (1225 - 1150) * 0.5 = 1187.5, which CInt rounds to
                ' 1188.
                FuelUsed = CInt(B750(17) - ((B750(17) - B750(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = B750(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                ' From entry 18 onward B750 is constant, so this branch and all later ones return
                ' 1225.
                FuelUsed = CInt(B750(18) - ((B750(18) - B750(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = B750(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(B750(19) - ((B750(19) - B750(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = B750(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                FuelUsed = CInt(B750(20) - ((B750(20) - B750(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = B750(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(B750(21) - ((B750(21) - B750(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = B750(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                FuelUsed = CInt(B750(22) - ((B750(22) - B750(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = B750(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(B750(23) - ((B750(23) - B750(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = B750(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(B750(24) - ((B750(24) - B750(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = B750(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                FuelUsed = CInt(B750(25) - ((B750(25) - B750(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = B750(26)
            End If
        End If

        ' This band blends B750 (DragIndex 50) with B700 (DragIndex 100). DragIndex 75 gives (75 -
        ' 50) / 50 = 0.5. It is a separate If, but its range cannot overlap the blocks above.
        If DragIndex > 50 And DragIndex < 100 Then
            ' Subtracting 50 measures the fraction from the B750 row. Without it, DragIndex 75
            ' would give 1.5, and the exact-grid blends would land beyond B700 instead of between
            ' the two rows. DragIndex 51 gives 0.02 and DragIndex 99 gives 0.98.
            MyPercent = (DragIndex - 50) / 50
            ' B750(0) and B700(0) are both 0, so no drag blend is needed at FuelIndex 0.
            If FuelIndex = 0 Then : FuelUsed = B750(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.2 and DragIndex 75 this call receives 0, 0.5, 0.2, B750(0) = 0,
                ' B700(0) = 0, B750(1) = 53, B700(1) = 55 and 0.5. The two upper entries differ by
                ' only 2, so drag has almost no effect this close to zero.
                FuelUsed = CInt(Me.Interpolate(0, 0.5, FuelIndex, B750(0), B700(0), _
                            B750(1), B700(1), MyPercent))
            ElseIf FuelIndex = 0.5 Then
                ' DragIndex 75 at FuelIndex 0.5 gives 53 + (55 - 53) * 0.5 = 54.
                FuelUsed = CInt(B750(1) + (((B700(1) - B750(1))) * MyPercent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                FuelUsed = CInt(Me.Interpolate(0.5, 0.5, FuelIndex, B750(1), B700(1), _
                        B750(2), B700(2), MyPercent))
            ElseIf FuelIndex = 1 Then
                FuelUsed = CInt(B750(2) + (((B700(2) - B750(2))) * MyPercent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                FuelUsed = CInt(Me.Interpolate(1, 0.5, FuelIndex, B750(2), B700(2), _
                        B750(3), B700(3), MyPercent))
            ElseIf FuelIndex = 1.5 Then
                ' FuelIndex 1.5 at DragIndex 80 (fraction 0.6) gives 170 + (180 - 170) * 0.6 =
                ' 176.
                FuelUsed = CInt(B750(3) + (((B700(3) - B750(3))) * MyPercent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                FuelUsed = CInt(Me.Interpolate(1.5, 0.5, FuelIndex, B750(3), B700(3), _
                        B750(4), B700(4), MyPercent))
            ElseIf FuelIndex = 2 Then
                FuelUsed = CInt(B750(4) + (((B700(4) - B750(4))) * MyPercent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                FuelUsed = CInt(Me.Interpolate(2, 0.5, FuelIndex, B750(4), B700(4), _
                        B750(5), B700(5), MyPercent))
            ElseIf FuelIndex = 2.5 Then
                FuelUsed = CInt(B750(5) + (((B700(5) - B750(5))) * MyPercent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                FuelUsed = CInt(Me.Interpolate(2.5, 0.5, FuelIndex, B750(5), B700(5), _
                        B750(6), B700(6), MyPercent))
            ElseIf FuelIndex = 3 Then
                ' FuelIndex 3 at DragIndex 55 (fraction 0.1) gives 350 + (370 - 350) * 0.1 = 352.
                FuelUsed = CInt(B750(6) + (((B700(6) - B750(6))) * MyPercent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                FuelUsed = CInt(Me.Interpolate(3, 0.5, FuelIndex, B750(6), B700(6), _
                            B750(7), B700(7), MyPercent))
            ElseIf FuelIndex = 3.5 Then
                FuelUsed = CInt(B750(7) + (((B700(7) - B750(7))) * MyPercent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                FuelUsed = CInt(Me.Interpolate(3.5, 0.5, FuelIndex, B750(7), B700(7), _
                        B750(8), B700(8), MyPercent))
            ElseIf FuelIndex = 4 Then
                FuelUsed = CInt(B750(8) + (((B700(8) - B750(8))) * MyPercent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                FuelUsed = CInt(Me.Interpolate(4, 0.5, FuelIndex, B750(8), B700(8), _
                            B750(9), B700(9), MyPercent))
            ElseIf FuelIndex = 4.5 Then
                FuelUsed = CInt(B750(9) + (((B700(9) - B750(9))) * MyPercent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                FuelUsed = CInt(Me.Interpolate(4.5, 0.5, FuelIndex, B750(9), B700(9), _
                        B750(10), B700(10), MyPercent))
            ElseIf FuelIndex = 5 Then
                ' DragIndex 60 (fraction 0.2) at FuelIndex 5 gives 620 + (695 - 620) * 0.2 = 635.
                FuelUsed = CInt(B750(10) + (((B700(10) - B750(10))) * MyPercent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                FuelUsed = CInt(Me.Interpolate(5, 0.5, FuelIndex, B750(10), B700(10), _
                        B750(11), B700(11), MyPercent))
            ElseIf FuelIndex = 5.5 Then
                FuelUsed = CInt(B750(11) + (((B700(11) - B750(11))) * MyPercent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                FuelUsed = CInt(Me.Interpolate(5.5, 0.5, FuelIndex, B750(11), B700(11), _
                        B750(12), B700(12), MyPercent))
            ElseIf FuelIndex = 6 Then
                FuelUsed = CInt(B750(12) + (((B700(12) - B750(12))) * MyPercent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                FuelUsed = CInt(Me.Interpolate(6, 0.5, FuelIndex, B750(12), B700(12), _
                        B750(13), B700(13), MyPercent))
            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 70 (fraction 0.4) gives 830 + (1000 - 830) * 0.4 =
                ' 898.
                FuelUsed = CInt(B750(13) + (((B700(13) - B750(13))) * MyPercent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                FuelUsed = CInt(Me.Interpolate(6.5, 0.5, FuelIndex, B750(13), B700(13), _
                        B750(14), B700(14), MyPercent))
            ElseIf FuelIndex = 7 Then
                FuelUsed = CInt(B750(14) + (((B700(14) - B750(14))) * MyPercent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                FuelUsed = CInt(Me.Interpolate(7, 0.5, FuelIndex, B750(14), B700(14), _
                        B750(15), B700(15), MyPercent))
            ElseIf FuelIndex = 7.5 Then
                FuelUsed = CInt(B750(15) + (((B700(15) - B750(15))) * MyPercent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                FuelUsed = CInt(Me.Interpolate(7.5, 0.5, FuelIndex, B750(15), B700(15), _
                        B750(16), B700(16), MyPercent))
            ElseIf FuelIndex = 8 Then
                ' At FuelIndex 8 the rows are 1070 and 1325. DragIndex 90 (fraction 0.8) gives
                ' 1070 + 255 * 0.8 = 1274.
                FuelUsed = CInt(B750(16) + (((B700(16) - B750(16))) * MyPercent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                FuelUsed = CInt(Me.Interpolate(8, 0.5, FuelIndex, B750(16), B700(16), _
                        B750(17), B700(17), MyPercent))
            ElseIf FuelIndex = 8.5 Then
                FuelUsed = CInt(B750(17) + (((B700(17) - B750(17))) * MyPercent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                FuelUsed = CInt(Me.Interpolate(8.5, 0.5, FuelIndex, B750(17), B700(17), _
                        B750(18), B700(18), MyPercent))
            ElseIf FuelIndex = 9 Then
                FuelUsed = CInt(B750(18) + (((B700(18) - B750(18))) * MyPercent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                FuelUsed = CInt(Me.Interpolate(9, 0.5, FuelIndex, B750(18), B700(18), _
                        B750(19), B700(19), MyPercent))
            ElseIf FuelIndex = 9.5 Then
                FuelUsed = CInt(B750(19) + (((B700(19) - B750(19))) * MyPercent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                FuelUsed = CInt(Me.Interpolate(9.5, 0.5, FuelIndex, B750(19), B700(19), _
                        B750(20), B700(20), MyPercent))
            ElseIf FuelIndex = 10 Then
                ' FuelIndex 10 at DragIndex 99 (fraction 0.98) gives 1225 + 100 * 0.98 = 1323.
                ' This is 2 below the 1325 that DragIndex 100 returns, so the result approaches
                ' the B700 row without a jump.
                FuelUsed = CInt(B750(20) + (((B700(20) - B750(20))) * MyPercent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                FuelUsed = CInt(Me.Interpolate(10, 0.5, FuelIndex, B750(20), B700(20), _
                        B750(21), B700(21), MyPercent))
            ElseIf FuelIndex = 10.5 Then
                FuelUsed = CInt(B750(21) + (((B700(21) - B750(21))) * MyPercent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                FuelUsed = CInt(Me.Interpolate(10.5, 0.5, FuelIndex, B750(21), B700(21), _
                        B750(22), B700(22), MyPercent))
            ElseIf FuelIndex = 11 Then
                FuelUsed = CInt(B750(22) + (((B700(22) - B750(22))) * MyPercent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                FuelUsed = CInt(Me.Interpolate(11, 0.5, FuelIndex, B750(22), B700(22), _
                        B750(23), B700(23), MyPercent))
            ElseIf FuelIndex = 11.5 Then
                FuelUsed = CInt(B750(23) + (((B700(23) - B750(23))) * MyPercent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                FuelUsed = CInt(Me.Interpolate(11.5, 0.5, FuelIndex, B750(23), B700(23), _
                        B750(24), B700(24), MyPercent))
            ElseIf FuelIndex = 12 Then
                FuelUsed = CInt(B750(24) + (((B700(24) - B750(24))) * MyPercent))
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                FuelUsed = CInt(Me.Interpolate(12, 0.5, FuelIndex, B750(24), B700(24), _
                        B750(25), B700(25), MyPercent))
            ElseIf FuelIndex = 12.5 Then
                FuelUsed = CInt(B750(25) + (((B700(25) - B750(25))) * MyPercent))
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                FuelUsed = CInt(Me.Interpolate(12.5, 0.5, FuelIndex, B750(25), B700(25), _
                        B750(26), B700(26), MyPercent))
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 at DragIndex 51 (fraction 0.02) gives 1225 + 100 * 0.02 = 1227,
                ' just above the 1225 of the DragIndex 50 block.
                FuelUsed = CInt(B750(26) + (((B700(26) - B750(26))) * MyPercent))
            End If
        ElseIf DragIndex = 100 Then
            ' DragIndex 100 exactly reads B700 alone. The same grid logic applies as in the
            ' DragIndex 0 block, with MyPercent as the fuel fraction.
            If FuelIndex = 0 Then : FuelUsed = B700(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.3 gives a fraction of about 0.6 and 55 * 0.6 = 33. It rounds to 33
                ' even though the product in floating point is a hair below 33.
                MyPercent = (FuelIndex - 0) / 0.5
                FuelUsed = CInt(B700(0) - ((B700(0) - B700(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = B700(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                MyPercent = (FuelIndex - 0.5) / 0.5
                FuelUsed = CInt(B700(1) - ((B700(1) - B700(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = B700(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                MyPercent = (FuelIndex - 1) / 0.5
                FuelUsed = CInt(B700(2) - ((B700(2) - B700(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = B700(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(B700(3) - ((B700(3) - B700(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = B700(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(B700(4) - ((B700(4) - B700(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = B700(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ' FuelIndex 2.8 gives a fraction of about 0.6 and 300 + 70 * 0.6 = 342.
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(B700(5) - ((B700(5) - B700(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = B700(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(B700(6) - ((B700(6) - B700(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = B700(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(B700(7) - ((B700(7) - B700(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = B700(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(B700(8) - ((B700(8) - B700(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = B700(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(B700(9) - ((B700(9) - B700(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = B700(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 695 + (795 - 695) * 0.5 = 745.
                FuelUsed = CInt(B700(10) - ((B700(10) - B700(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = B700(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(B700(11) - ((B700(11) - B700(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = B700(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(B700(12) - ((B700(12) - B700(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = B700(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(B700(13) - ((B700(13) - B700(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = B700(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(B700(14) - ((B700(14) - B700(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = B700(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ' FuelIndex 7.9 gives a fraction of about 0.8 and 1225 + 100 * 0.8 = 1305.
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(B700(15) - ((B700(15) - B700(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = B700(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ' From FuelIndex 8 the DragIndex 100 result is level at 1325, so a change in
                ' FuelIndex above 8 cannot change it. Between 7 and 8, each 0.1 of FuelIndex is
                ' worth 20 to 25.
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(B700(16) - ((B700(16) - B700(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = B700(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                MyPercent = (FuelIndex - 8.5) / 0.5
                FuelUsed = CInt(B700(17) - ((B700(17) - B700(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = B700(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                FuelUsed = CInt(B700(18) - ((B700(18) - B700(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = B700(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(B700(19) - ((B700(19) - B700(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = B700(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                FuelUsed = CInt(B700(20) - ((B700(20) - B700(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = B700(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(B700(21) - ((B700(21) - B700(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = B700(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                FuelUsed = CInt(B700(22) - ((B700(22) - B700(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = B700(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(B700(23) - ((B700(23) - B700(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = B700(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(B700(24) - ((B700(24) - B700(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = B700(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                FuelUsed = CInt(B700(25) - ((B700(25) - B700(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = B700(26)
            End If
        End If

        ' This band blends B700 (DragIndex 100) with B650 (DragIndex 150). DragIndex 125 gives a
        ' fraction of 0.5.
        If DragIndex > 100 And DragIndex < 150 Then
            ' Subtracting 100 measures the fraction from the B700 row. DragIndex 101 gives 0.02
            ' and DragIndex 149 gives 0.98, so results approach the exact DragIndex 100 and 150
            ' blocks from inside.
            MyPercent = (DragIndex - 100) / 50
            ' B700(0) and B650(0) are both 0, so no drag blend is needed.
            If FuelIndex = 0 Then : FuelUsed = B700(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.4 and DragIndex 110 this call receives 0, 0.5, 0.4, B700(0) = 0,
                ' B650(0) = 0, B700(1) = 55, B650(1) = 60 and 0.2.
                FuelUsed = CInt(Me.Interpolate(0, 0.5, FuelIndex, B700(0), B650(0), _
                            B700(1), B650(1), MyPercent))
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 140 (fraction 0.8) gives 55 + (60 - 55) * 0.8 = 59.
                FuelUsed = CInt(B700(1) + (((B650(1) - B700(1))) * MyPercent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                FuelUsed = CInt(Me.Interpolate(0.5, 0.5, FuelIndex, B700(1), B650(1), _
                        B700(2), B650(2), MyPercent))
            ElseIf FuelIndex = 1 Then
                FuelUsed = CInt(B700(2) + (((B650(2) - B700(2))) * MyPercent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                FuelUsed = CInt(Me.Interpolate(1, 0.5, FuelIndex, B700(2), B650(2), _
                        B700(3), B650(3), MyPercent))
            ElseIf FuelIndex = 1.5 Then
                FuelUsed = CInt(B700(3) + (((B650(3) - B700(3))) * MyPercent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                FuelUsed = CInt(Me.Interpolate(1.5, 0.5, FuelIndex, B700(3), B650(3), _
                        B700(4), B650(4), MyPercent))
            ElseIf FuelIndex = 2 Then
                FuelUsed = CInt(B700(4) + (((B650(4) - B700(4))) * MyPercent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                FuelUsed = CInt(Me.Interpolate(2, 0.5, FuelIndex, B700(4), B650(4), _
                        B700(5), B650(5), MyPercent))
            ElseIf FuelIndex = 2.5 Then
                FuelUsed = CInt(B700(5) + (((B650(5) - B700(5))) * MyPercent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                FuelUsed = CInt(Me.Interpolate(2.5, 0.5, FuelIndex, B700(5), B650(5), _
                        B700(6), B650(6), MyPercent))
            ElseIf FuelIndex = 3 Then
                FuelUsed = CInt(B700(6) + (((B650(6) - B700(6))) * MyPercent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                FuelUsed = CInt(Me.Interpolate(3, 0.5, FuelIndex, B700(6), B650(6), _
                            B700(7), B650(7), MyPercent))
            ElseIf FuelIndex = 3.5 Then
                FuelUsed = CInt(B700(7) + (((B650(7) - B700(7))) * MyPercent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                FuelUsed = CInt(Me.Interpolate(3.5, 0.5, FuelIndex, B700(7), B650(7), _
                        B700(8), B650(8), MyPercent))
            ElseIf FuelIndex = 4 Then
                ' FuelIndex 4 at DragIndex 130 (fraction 0.6) gives 525 + (570 - 525) * 0.6 = 552.
                FuelUsed = CInt(B700(8) + (((B650(8) - B700(8))) * MyPercent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                FuelUsed = CInt(Me.Interpolate(4, 0.5, FuelIndex, B700(8), B650(8), _
                            B700(9), B650(9), MyPercent))
            ElseIf FuelIndex = 4.5 Then
                FuelUsed = CInt(B700(9) + (((B650(9) - B700(9))) * MyPercent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                FuelUsed = CInt(Me.Interpolate(4.5, 0.5, FuelIndex, B700(9), B650(9), _
                        B700(10), B650(10), MyPercent))
            ElseIf FuelIndex = 5 Then
                ' DragIndex 125 at FuelIndex 5 gives 695 + (790 - 695) * 0.5 = 742.5, which CInt
                ' rounds to the even value 742.
                FuelUsed = CInt(B700(10) + (((B650(10) - B700(10))) * MyPercent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                FuelUsed = CInt(Me.Interpolate(5, 0.5, FuelIndex, B700(10), B650(10), _
                        B700(11), B650(11), MyPercent))
            ElseIf FuelIndex = 5.5 Then
                FuelUsed = CInt(B700(11) + (((B650(11) - B700(11))) * MyPercent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                FuelUsed = CInt(Me.Interpolate(5.5, 0.5, FuelIndex, B700(11), B650(11), _
                        B700(12), B650(12), MyPercent))
            ElseIf FuelIndex = 6 Then
                FuelUsed = CInt(B700(12) + (((B650(12) - B700(12))) * MyPercent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                FuelUsed = CInt(Me.Interpolate(6, 0.5, FuelIndex, B700(12), B650(12), _
                        B700(13), B650(13), MyPercent))
            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 120 (fraction 0.4) gives 1000 + (1175 - 1000) * 0.4 =
                ' 1070.
                FuelUsed = CInt(B700(13) + (((B650(13) - B700(13))) * MyPercent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                FuelUsed = CInt(Me.Interpolate(6.5, 0.5, FuelIndex, B700(13), B650(13), _
                        B700(14), B650(14), MyPercent))
            ElseIf FuelIndex = 7 Then
                FuelUsed = CInt(B700(14) + (((B650(14) - B700(14))) * MyPercent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                FuelUsed = CInt(Me.Interpolate(7, 0.5, FuelIndex, B700(14), B650(14), _
                        B700(15), B650(15), MyPercent))
            ElseIf FuelIndex = 7.5 Then
                FuelUsed = CInt(B700(15) + (((B650(15) - B700(15))) * MyPercent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                FuelUsed = CInt(Me.Interpolate(7.5, 0.5, FuelIndex, B700(15), B650(15), _
                        B700(16), B650(16), MyPercent))
            ElseIf FuelIndex = 8 Then
                ' At FuelIndex 8 the rows are 1325 and 1560. DragIndex 110 (fraction 0.2) gives
                ' 1325 + 235 * 0.2 = 1372.
                FuelUsed = CInt(B700(16) + (((B650(16) - B700(16))) * MyPercent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                FuelUsed = CInt(Me.Interpolate(8, 0.5, FuelIndex, B700(16), B650(16), _
                        B700(17), B650(17), MyPercent))
            ElseIf FuelIndex = 8.5 Then
                FuelUsed = CInt(B700(17) + (((B650(17) - B700(17))) * MyPercent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                FuelUsed = CInt(Me.Interpolate(8.5, 0.5, FuelIndex, B700(17), B650(17), _
                        B700(18), B650(18), MyPercent))
            ElseIf FuelIndex = 9 Then
                FuelUsed = CInt(B700(18) + (((B650(18) - B700(18))) * MyPercent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                FuelUsed = CInt(Me.Interpolate(9, 0.5, FuelIndex, B700(18), B650(18), _
                        B700(19), B650(19), MyPercent))
            ElseIf FuelIndex = 9.5 Then
                FuelUsed = CInt(B700(19) + (((B650(19) - B700(19))) * MyPercent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                FuelUsed = CInt(Me.Interpolate(9.5, 0.5, FuelIndex, B700(19), B650(19), _
                        B700(20), B650(20), MyPercent))
            ElseIf FuelIndex = 10 Then
                FuelUsed = CInt(B700(20) + (((B650(20) - B700(20))) * MyPercent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                FuelUsed = CInt(Me.Interpolate(10, 0.5, FuelIndex, B700(20), B650(20), _
                        B700(21), B650(21), MyPercent))
            ElseIf FuelIndex = 10.5 Then
                FuelUsed = CInt(B700(21) + (((B650(21) - B700(21))) * MyPercent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                FuelUsed = CInt(Me.Interpolate(10.5, 0.5, FuelIndex, B700(21), B650(21), _
                        B700(22), B650(22), MyPercent))
            ElseIf FuelIndex = 11 Then
                FuelUsed = CInt(B700(22) + (((B650(22) - B700(22))) * MyPercent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                FuelUsed = CInt(Me.Interpolate(11, 0.5, FuelIndex, B700(22), B650(22), _
                        B700(23), B650(23), MyPercent))
            ElseIf FuelIndex = 11.5 Then
                FuelUsed = CInt(B700(23) + (((B650(23) - B700(23))) * MyPercent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                FuelUsed = CInt(Me.Interpolate(11.5, 0.5, FuelIndex, B700(23), B650(23), _
                        B700(24), B650(24), MyPercent))
            ElseIf FuelIndex = 12 Then
                FuelUsed = CInt(B700(24) + (((B650(24) - B700(24))) * MyPercent))
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                FuelUsed = CInt(Me.Interpolate(12, 0.5, FuelIndex, B700(24), B650(24), _
                        B700(25), B650(25), MyPercent))
            ElseIf FuelIndex = 12.5 Then
                FuelUsed = CInt(B700(25) + (((B650(25) - B700(25))) * MyPercent))
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                FuelUsed = CInt(Me.Interpolate(12.5, 0.5, FuelIndex, B700(25), B650(25), _
                        B700(26), B650(26), MyPercent))
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 at DragIndex 149 (fraction 0.98) gives 1325 + 235 * 0.98 = 1555.3,
                ' which rounds to 1555. That is 5 below the 1560 of the DragIndex 150 block.
                FuelUsed = CInt(B700(26) + (((B650(26) - B700(26))) * MyPercent))
            End If
        ElseIf DragIndex = 150 Then
            ' DragIndex 150 exactly reads B650 alone.
            If FuelIndex = 0 Then : FuelUsed = B650(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                MyPercent = (FuelIndex - 0) / 0.5
                FuelUsed = CInt(B650(0) - ((B650(0) - B650(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = B650(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                MyPercent = (FuelIndex - 0.5) / 0.5
                FuelUsed = CInt(B650(1) - ((B650(1) - B650(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = B650(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                MyPercent = (FuelIndex - 1) / 0.5
                FuelUsed = CInt(B650(2) - ((B650(2) - B650(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = B650(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(B650(3) - ((B650(3) - B650(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = B650(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(B650(4) - ((B650(4) - B650(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = B650(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(B650(5) - ((B650(5) - B650(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = B650(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(B650(6) - ((B650(6) - B650(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = B650(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                ' FuelIndex 3.75 gives an exact fraction of 0.5 and 475 + 95 * 0.5 = 522.5. CInt
                ' rounds that half to the even value 522.
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(B650(7) - ((B650(7) - B650(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = B650(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(B650(8) - ((B650(8) - B650(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = B650(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(B650(9) - ((B650(9) - B650(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = B650(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 790 + (920 - 790) * 0.5 = 855.
                FuelUsed = CInt(B650(10) - ((B650(10) - B650(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = B650(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(B650(11) - ((B650(11) - B650(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = B650(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(B650(12) - ((B650(12) - B650(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = B650(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(B650(13) - ((B650(13) - B650(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = B650(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(B650(14) - ((B650(14) - B650(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = B650(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                ' FuelIndex 7.6 gives a fraction a little under 0.2 and 1430 + 130 * 0.2, about
                ' 1455.99999. CInt rounds it to 1456.
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(B650(15) - ((B650(15) - B650(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = B650(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                ' B650(16) and B650(17) are both 1560, so FuelIndex 8 to 8.5 returns 1560. At
                ' DragIndex 150 the result stops changing from FuelIndex 8, as it does at
                ' DragIndex 100.
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(B650(16) - ((B650(16) - B650(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = B650(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                MyPercent = (FuelIndex - 8.5) / 0.5
                FuelUsed = CInt(B650(17) - ((B650(17) - B650(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = B650(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                FuelUsed = CInt(B650(18) - ((B650(18) - B650(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = B650(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(B650(19) - ((B650(19) - B650(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = B650(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                FuelUsed = CInt(B650(20) - ((B650(20) - B650(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = B650(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(B650(21) - ((B650(21) - B650(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = B650(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                FuelUsed = CInt(B650(22) - ((B650(22) - B650(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = B650(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(B650(23) - ((B650(23) - B650(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = B650(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(B650(24) - ((B650(24) - B650(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = B650(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                FuelUsed = CInt(B650(25) - ((B650(25) - B650(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = B650(26)
            End If
        End If

        ' This band blends B650 (DragIndex 150) with B600 (DragIndex 200). DragIndex 175 gives a
        ' fraction of 0.5.
        If DragIndex > 150 And DragIndex < 200 Then
            ' Subtracting 150 measures the fraction from the B650 row. DragIndex 151 gives 0.02,
            ' and the divisor of 50 matches the 50-unit spacing between the B650 and B600 rows.
            MyPercent = (DragIndex - 150) / 50
            ' B650(0) and B600(0) are both 0, so no drag blend is needed.
            If FuelIndex = 0 Then : FuelUsed = B650(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.1 and DragIndex 175 this call receives 0, 0.5, 0.1, B650(0) = 0,
                ' B600(0) = 0, B650(1) = 60, B600(1) = 65 and 0.5.
                FuelUsed = CInt(Me.Interpolate(0, 0.5, FuelIndex, B650(0), B600(0), _
                            B650(1), B600(1), MyPercent))
            ElseIf FuelIndex = 0.5 Then
                FuelUsed = CInt(B650(1) + (((B600(1) - B650(1))) * MyPercent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                FuelUsed = CInt(Me.Interpolate(0.5, 0.5, FuelIndex, B650(1), B600(1), _
                        B650(2), B600(2), MyPercent))
            ElseIf FuelIndex = 1 Then
                FuelUsed = CInt(B650(2) + (((B600(2) - B650(2))) * MyPercent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                FuelUsed = CInt(Me.Interpolate(1, 0.5, FuelIndex, B650(2), B600(2), _
                        B650(3), B600(3), MyPercent))
            ElseIf FuelIndex = 1.5 Then
                FuelUsed = CInt(B650(3) + (((B600(3) - B650(3))) * MyPercent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                FuelUsed = CInt(Me.Interpolate(1.5, 0.5, FuelIndex, B650(3), B600(3), _
                        B650(4), B600(4), MyPercent))
            ElseIf FuelIndex = 2 Then
                ' FuelIndex 2 at DragIndex 160 (fraction 0.2) gives 255 + (270 - 255) * 0.2 = 258.
                FuelUsed = CInt(B650(4) + (((B600(4) - B650(4))) * MyPercent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                FuelUsed = CInt(Me.Interpolate(2, 0.5, FuelIndex, B650(4), B600(4), _
                        B650(5), B600(5), MyPercent))
            ElseIf FuelIndex = 2.5 Then
                FuelUsed = CInt(B650(5) + (((B600(5) - B650(5))) * MyPercent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                FuelUsed = CInt(Me.Interpolate(2.5, 0.5, FuelIndex, B650(5), B600(5), _
                        B650(6), B600(6), MyPercent))
            ElseIf FuelIndex = 3 Then
                FuelUsed = CInt(B650(6) + (((B600(6) - B650(6))) * MyPercent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                FuelUsed = CInt(Me.Interpolate(3, 0.5, FuelIndex, B650(6), B600(6), _
                            B650(7), B600(7), MyPercent))
            ElseIf FuelIndex = 3.5 Then
                FuelUsed = CInt(B650(7) + (((B600(7) - B650(7))) * MyPercent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                FuelUsed = CInt(Me.Interpolate(3.5, 0.5, FuelIndex, B650(7), B600(7), _
                        B650(8), B600(8), MyPercent))
            ElseIf FuelIndex = 4 Then
                FuelUsed = CInt(B650(8) + (((B600(8) - B650(8))) * MyPercent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                FuelUsed = CInt(Me.Interpolate(4, 0.5, FuelIndex, B650(8), B600(8), _
                            B650(9), B600(9), MyPercent))
            ElseIf FuelIndex = 4.5 Then
                FuelUsed = CInt(B650(9) + (((B600(9) - B650(9))) * MyPercent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                FuelUsed = CInt(Me.Interpolate(4.5, 0.5, FuelIndex, B650(9), B600(9), _
                        B650(10), B600(10), MyPercent))
            ElseIf FuelIndex = 5 Then
                ' DragIndex 175 at FuelIndex 5 gives 790 + (945 - 790) * 0.5 = 867.5, which CInt
                ' rounds to the even value 868.
                FuelUsed = CInt(B650(10) + (((B600(10) - B650(10))) * MyPercent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                FuelUsed = CInt(Me.Interpolate(5, 0.5, FuelIndex, B650(10), B600(10), _
                        B650(11), B600(11), MyPercent))
            ElseIf FuelIndex = 5.5 Then
                FuelUsed = CInt(B650(11) + (((B600(11) - B650(11))) * MyPercent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                FuelUsed = CInt(Me.Interpolate(5.5, 0.5, FuelIndex, B650(11), B600(11), _
                        B650(12), B600(12), MyPercent))
            ElseIf FuelIndex = 6 Then
                FuelUsed = CInt(B650(12) + (((B600(12) - B650(12))) * MyPercent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                FuelUsed = CInt(Me.Interpolate(6, 0.5, FuelIndex, B650(12), B600(12), _
                        B650(13), B600(13), MyPercent))
            ElseIf FuelIndex = 6.5 Then
                FuelUsed = CInt(B650(13) + (((B600(13) - B650(13))) * MyPercent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                FuelUsed = CInt(Me.Interpolate(6.5, 0.5, FuelIndex, B650(13), B600(13), _
                        B650(14), B600(14), MyPercent))
            ElseIf FuelIndex = 7 Then
                ' FuelIndex 7 at DragIndex 190 (fraction 0.8) gives 1300 + (1675 - 1300) * 0.8 =
                ' 1600.
                FuelUsed = CInt(B650(14) + (((B600(14) - B650(14))) * MyPercent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                FuelUsed = CInt(Me.Interpolate(7, 0.5, FuelIndex, B650(14), B600(14), _
                        B650(15), B600(15), MyPercent))
            ElseIf FuelIndex = 7.5 Then
                FuelUsed = CInt(B650(15) + (((B600(15) - B650(15))) * MyPercent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                FuelUsed = CInt(Me.Interpolate(7.5, 0.5, FuelIndex, B650(15), B600(15), _
                        B650(16), B600(16), MyPercent))
            ElseIf FuelIndex = 8 Then
                ' At FuelIndex 8 the rows are 1560 and 1875. DragIndex 175 (fraction 0.5) gives
                ' 1560 + 315 * 0.5 = 1717.5, which CInt rounds to the even value 1718.
                FuelUsed = CInt(B650(16) + (((B600(16) - B650(16))) * MyPercent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                FuelUsed = CInt(Me.Interpolate(8, 0.5, FuelIndex, B650(16), B600(16), _
                        B650(17), B600(17), MyPercent))
            ElseIf FuelIndex = 8.5 Then
                FuelUsed = CInt(B650(17) + (((B600(17) - B650(17))) * MyPercent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                FuelUsed = CInt(Me.Interpolate(8.5, 0.5, FuelIndex, B650(17), B600(17), _
                        B650(18), B600(18), MyPercent))
            ElseIf FuelIndex = 9 Then
                FuelUsed = CInt(B650(18) + (((B600(18) - B650(18))) * MyPercent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                FuelUsed = CInt(Me.Interpolate(9, 0.5, FuelIndex, B650(18), B600(18), _
                        B650(19), B600(19), MyPercent))
            ElseIf FuelIndex = 9.5 Then
                FuelUsed = CInt(B650(19) + (((B600(19) - B650(19))) * MyPercent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                FuelUsed = CInt(Me.Interpolate(9.5, 0.5, FuelIndex, B650(19), B600(19), _
                        B650(20), B600(20), MyPercent))
            ElseIf FuelIndex = 10 Then
                FuelUsed = CInt(B650(20) + (((B600(20) - B650(20))) * MyPercent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                FuelUsed = CInt(Me.Interpolate(10, 0.5, FuelIndex, B650(20), B600(20), _
                        B650(21), B600(21), MyPercent))
            ElseIf FuelIndex = 10.5 Then
                FuelUsed = CInt(B650(21) + (((B600(21) - B650(21))) * MyPercent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                FuelUsed = CInt(Me.Interpolate(10.5, 0.5, FuelIndex, B650(21), B600(21), _
                        B650(22), B600(22), MyPercent))
            ElseIf FuelIndex = 11 Then
                FuelUsed = CInt(B650(22) + (((B600(22) - B650(22))) * MyPercent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                FuelUsed = CInt(Me.Interpolate(11, 0.5, FuelIndex, B650(22), B600(22), _
                        B650(23), B600(23), MyPercent))
            ElseIf FuelIndex = 11.5 Then
                FuelUsed = CInt(B650(23) + (((B600(23) - B650(23))) * MyPercent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                FuelUsed = CInt(Me.Interpolate(11.5, 0.5, FuelIndex, B650(23), B600(23), _
                        B650(24), B600(24), MyPercent))
            ElseIf FuelIndex = 12 Then
                FuelUsed = CInt(B650(24) + (((B600(24) - B650(24))) * MyPercent))
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                FuelUsed = CInt(Me.Interpolate(12, 0.5, FuelIndex, B650(24), B600(24), _
                        B650(25), B600(25), MyPercent))
            ElseIf FuelIndex = 12.5 Then
                FuelUsed = CInt(B650(25) + (((B600(25) - B650(25))) * MyPercent))
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                FuelUsed = CInt(Me.Interpolate(12.5, 0.5, FuelIndex, B650(25), B600(25), _
                        B650(26), B600(26), MyPercent))
            ElseIf FuelIndex = 13 Then
                FuelUsed = CInt(B650(26) + (((B600(26) - B650(26))) * MyPercent))
            End If
        ElseIf DragIndex = 200 Then
            ' DragIndex 200 exactly reads B600 alone.
            If FuelIndex = 0 Then : FuelUsed = B600(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.25 gives an exact fraction of 0.5. The block then returns 65 * 0.5 =
                ' 32.5, which CInt rounds to the even value 32.
                MyPercent = (FuelIndex - 0) / 0.5
                FuelUsed = CInt(B600(0) - ((B600(0) - B600(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = B600(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                MyPercent = (FuelIndex - 0.5) / 0.5
                FuelUsed = CInt(B600(1) - ((B600(1) - B600(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = B600(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                MyPercent = (FuelIndex - 1) / 0.5
                FuelUsed = CInt(B600(2) - ((B600(2) - B600(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = B600(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(B600(3) - ((B600(3) - B600(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = B600(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(B600(4) - ((B600(4) - B600(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = B600(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                ' FuelIndex 2.6 gives a fraction of about 0.2 and 350 + 75 * 0.2 = 365.
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(B600(5) - ((B600(5) - B600(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = B600(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(B600(6) - ((B600(6) - B600(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = B600(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(B600(7) - ((B600(7) - B600(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = B600(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(B600(8) - ((B600(8) - B600(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = B600(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(B600(9) - ((B600(9) - B600(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = B600(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 945 + (1125 - 945) * 0.5 = 1035.
                FuelUsed = CInt(B600(10) - ((B600(10) - B600(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = B600(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(B600(11) - ((B600(11) - B600(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = B600(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(B600(12) - ((B600(12) - B600(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = B600(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(B600(13) - ((B600(13) - B600(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = B600(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                ' FuelIndex 7.4 gives a fraction of about 0.8 and 1675 + 200 * 0.8 = 1835. That is
                ' the largest half step in the row, just before it levels off.
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(B600(14) - ((B600(14) - B600(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = B600(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(B600(15) - ((B600(15) - B600(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = B600(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(B600(16) - ((B600(16) - B600(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = B600(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                ' B600(17) and B600(18) are both 1875. At DragIndex 200 the result stops changing
                ' from FuelIndex 7.5, later than at DragIndex 300 (6.5) and 400 (6), and earlier
                ' than at DragIndex 150 (8).
                MyPercent = (FuelIndex - 8.5) / 0.5
                FuelUsed = CInt(B600(17) - ((B600(17) - B600(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = B600(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                FuelUsed = CInt(B600(18) - ((B600(18) - B600(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = B600(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(B600(19) - ((B600(19) - B600(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = B600(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                FuelUsed = CInt(B600(20) - ((B600(20) - B600(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = B600(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(B600(21) - ((B600(21) - B600(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = B600(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                FuelUsed = CInt(B600(22) - ((B600(22) - B600(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = B600(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(B600(23) - ((B600(23) - B600(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = B600(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(B600(24) - ((B600(24) - B600(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = B600(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                FuelUsed = CInt(B600(25) - ((B600(25) - B600(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = B600(26)
            End If
        End If

        ' The next table sits at DragIndex 300, not 250, so the drag fraction divides by 100.
        ' DragIndex 250 gives 0.5, and DragIndex 201 gives 0.01. Changing this divisor without
        ' changing the row spacing would stop the result from meeting B550 at DragIndex 300.
        If DragIndex > 200 And DragIndex < 300 Then
            ' DragIndex 201 to 299 give fractions from 0.01 to 0.99 in steps of 0.01. That is half
            ' the resolution per drag unit of the 50-unit bands, so each unit of DragIndex moves
            ' the result half as far across the gap between rows.
            MyPercent = (DragIndex - 200) / 100
            ' B600(0) and B550(0) are both 0, so no drag blend is needed.
            If FuelIndex = 0 Then : FuelUsed = B600(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.4 and DragIndex 250 this call receives 0, 0.5, 0.4, B600(0) = 0,
                ' B550(0) = 0, B600(1) = 65, B550(1) = 70 and 0.5.
                FuelUsed = CInt(Me.Interpolate(0, 0.5, FuelIndex, B600(0), B550(0), _
                            B600(1), B550(1), MyPercent))
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 220 (fraction 0.2) gives 65 + (70 - 65) * 0.2 = 66.
                FuelUsed = CInt(B600(1) + (((B550(1) - B600(1))) * MyPercent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                FuelUsed = CInt(Me.Interpolate(0.5, 0.5, FuelIndex, B600(1), B550(1), _
                        B600(2), B550(2), MyPercent))
            ElseIf FuelIndex = 1 Then
                FuelUsed = CInt(B600(2) + (((B550(2) - B600(2))) * MyPercent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                FuelUsed = CInt(Me.Interpolate(1, 0.5, FuelIndex, B600(2), B550(2), _
                        B600(3), B550(3), MyPercent))
            ElseIf FuelIndex = 1.5 Then
                FuelUsed = CInt(B600(3) + (((B550(3) - B600(3))) * MyPercent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                FuelUsed = CInt(Me.Interpolate(1.5, 0.5, FuelIndex, B600(3), B550(3), _
                        B600(4), B550(4), MyPercent))
            ElseIf FuelIndex = 2 Then
                FuelUsed = CInt(B600(4) + (((B550(4) - B600(4))) * MyPercent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                FuelUsed = CInt(Me.Interpolate(2, 0.5, FuelIndex, B600(4), B550(4), _
                        B600(5), B550(5), MyPercent))
            ElseIf FuelIndex = 2.5 Then
                FuelUsed = CInt(B600(5) + (((B550(5) - B600(5))) * MyPercent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                FuelUsed = CInt(Me.Interpolate(2.5, 0.5, FuelIndex, B600(5), B550(5), _
                        B600(6), B550(6), MyPercent))
            ElseIf FuelIndex = 3 Then
                FuelUsed = CInt(B600(6) + (((B550(6) - B600(6))) * MyPercent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                FuelUsed = CInt(Me.Interpolate(3, 0.5, FuelIndex, B600(6), B550(6), _
                            B600(7), B550(7), MyPercent))
            ElseIf FuelIndex = 3.5 Then
                FuelUsed = CInt(B600(7) + (((B550(7) - B600(7))) * MyPercent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                FuelUsed = CInt(Me.Interpolate(3.5, 0.5, FuelIndex, B600(7), B550(7), _
                        B600(8), B550(8), MyPercent))
            ElseIf FuelIndex = 4 Then
                FuelUsed = CInt(B600(8) + (((B550(8) - B600(8))) * MyPercent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                FuelUsed = CInt(Me.Interpolate(4, 0.5, FuelIndex, B600(8), B550(8), _
                            B600(9), B550(9), MyPercent))
            ElseIf FuelIndex = 4.5 Then
                FuelUsed = CInt(B600(9) + (((B550(9) - B600(9))) * MyPercent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                FuelUsed = CInt(Me.Interpolate(4.5, 0.5, FuelIndex, B600(9), B550(9), _
                        B600(10), B550(10), MyPercent))
            ElseIf FuelIndex = 5 Then
                ' DragIndex 250 at FuelIndex 5 gives 945 + (1070 - 945) * 0.5 = 1007.5, which CInt
                ' rounds to 1008.
                FuelUsed = CInt(B600(10) + (((B550(10) - B600(10))) * MyPercent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                FuelUsed = CInt(Me.Interpolate(5, 0.5, FuelIndex, B600(10), B550(10), _
                        B600(11), B550(11), MyPercent))
            ElseIf FuelIndex = 5.5 Then
                FuelUsed = CInt(B600(11) + (((B550(11) - B600(11))) * MyPercent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                FuelUsed = CInt(Me.Interpolate(5.5, 0.5, FuelIndex, B600(11), B550(11), _
                        B600(12), B550(12), MyPercent))
            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 at DragIndex 240 (fraction 0.4) gives 1320 + (1570 - 1320) * 0.4 =
                ' 1420.
                FuelUsed = CInt(B600(12) + (((B550(12) - B600(12))) * MyPercent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                FuelUsed = CInt(Me.Interpolate(6, 0.5, FuelIndex, B600(12), B550(12), _
                        B600(13), B550(13), MyPercent))
            ElseIf FuelIndex = 6.5 Then
                ' FuelIndex 6.5 at DragIndex 299 (fraction 0.99) gives 1500 + 425 * 0.99 =
                ' 1920.75, which rounds to 1921. That is 4 below the 1925 of the DragIndex 300
                ' block.
                FuelUsed = CInt(B600(13) + (((B550(13) - B600(13))) * MyPercent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                FuelUsed = CInt(Me.Interpolate(6.5, 0.5, FuelIndex, B600(13), B550(13), _
                        B600(14), B550(14), MyPercent))
            ElseIf FuelIndex = 7 Then
                FuelUsed = CInt(B600(14) + (((B550(14) - B600(14))) * MyPercent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                FuelUsed = CInt(Me.Interpolate(7, 0.5, FuelIndex, B600(14), B550(14), _
                        B600(15), B550(15), MyPercent))
            ElseIf FuelIndex = 7.5 Then
                FuelUsed = CInt(B600(15) + (((B550(15) - B600(15))) * MyPercent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                FuelUsed = CInt(Me.Interpolate(7.5, 0.5, FuelIndex, B600(15), B550(15), _
                        B600(16), B550(16), MyPercent))
            ElseIf FuelIndex = 8 Then
                ' At FuelIndex 8 the rows are 1875 and 1925. DragIndex 280 (fraction 0.8) gives
                ' 1875 + 50 * 0.8 = 1915.
                FuelUsed = CInt(B600(16) + (((B550(16) - B600(16))) * MyPercent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                FuelUsed = CInt(Me.Interpolate(8, 0.5, FuelIndex, B600(16), B550(16), _
                        B600(17), B550(17), MyPercent))
            ElseIf FuelIndex = 8.5 Then
                FuelUsed = CInt(B600(17) + (((B550(17) - B600(17))) * MyPercent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                FuelUsed = CInt(Me.Interpolate(8.5, 0.5, FuelIndex, B600(17), B550(17), _
                        B600(18), B550(18), MyPercent))
            ElseIf FuelIndex = 9 Then
                FuelUsed = CInt(B600(18) + (((B550(18) - B600(18))) * MyPercent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                FuelUsed = CInt(Me.Interpolate(9, 0.5, FuelIndex, B600(18), B550(18), _
                        B600(19), B550(19), MyPercent))
            ElseIf FuelIndex = 9.5 Then
                FuelUsed = CInt(B600(19) + (((B550(19) - B600(19))) * MyPercent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                FuelUsed = CInt(Me.Interpolate(9.5, 0.5, FuelIndex, B600(19), B550(19), _
                        B600(20), B550(20), MyPercent))
            ElseIf FuelIndex = 10 Then
                FuelUsed = CInt(B600(20) + (((B550(20) - B600(20))) * MyPercent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                FuelUsed = CInt(Me.Interpolate(10, 0.5, FuelIndex, B600(20), B550(20), _
                        B600(21), B550(21), MyPercent))
            ElseIf FuelIndex = 10.5 Then
                FuelUsed = CInt(B600(21) + (((B550(21) - B600(21))) * MyPercent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                FuelUsed = CInt(Me.Interpolate(10.5, 0.5, FuelIndex, B600(21), B550(21), _
                        B600(22), B550(22), MyPercent))
            ElseIf FuelIndex = 11 Then
                FuelUsed = CInt(B600(22) + (((B550(22) - B600(22))) * MyPercent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                FuelUsed = CInt(Me.Interpolate(11, 0.5, FuelIndex, B600(22), B550(22), _
                        B600(23), B550(23), MyPercent))
            ElseIf FuelIndex = 11.5 Then
                FuelUsed = CInt(B600(23) + (((B550(23) - B600(23))) * MyPercent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                FuelUsed = CInt(Me.Interpolate(11.5, 0.5, FuelIndex, B600(23), B550(23), _
                        B600(24), B550(24), MyPercent))
            ElseIf FuelIndex = 12 Then
                FuelUsed = CInt(B600(24) + (((B550(24) - B600(24))) * MyPercent))
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                FuelUsed = CInt(Me.Interpolate(12, 0.5, FuelIndex, B600(24), B550(24), _
                        B600(25), B550(25), MyPercent))
            ElseIf FuelIndex = 12.5 Then
                FuelUsed = CInt(B600(25) + (((B550(25) - B600(25))) * MyPercent))
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                FuelUsed = CInt(Me.Interpolate(12.5, 0.5, FuelIndex, B600(25), B550(25), _
                        B600(26), B550(26), MyPercent))
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 at DragIndex 250 (fraction 0.5) gives 1875 + 50 * 0.5 = 1900. From
                ' FuelIndex 8 up, the two rows are only 50 apart.
                FuelUsed = CInt(B600(26) + (((B550(26) - B600(26))) * MyPercent))
            End If
        ElseIf DragIndex = 300 Then
            ' DragIndex 300 exactly reads B550 alone.
            If FuelIndex = 0 Then : FuelUsed = B550(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.1 gives a fraction of about 0.2 and 70 * 0.2 = 14.
                MyPercent = (FuelIndex - 0) / 0.5
                FuelUsed = CInt(B550(0) - ((B550(0) - B550(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = B550(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                MyPercent = (FuelIndex - 0.5) / 0.5
                FuelUsed = CInt(B550(1) - ((B550(1) - B550(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = B550(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                MyPercent = (FuelIndex - 1) / 0.5
                FuelUsed = CInt(B550(2) - ((B550(2) - B550(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = B550(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(B550(3) - ((B550(3) - B550(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = B550(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(B550(4) - ((B550(4) - B550(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = B550(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(B550(5) - ((B550(5) - B550(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = B550(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(B550(6) - ((B550(6) - B550(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = B550(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(B550(7) - ((B550(7) - B550(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = B550(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(B550(8) - ((B550(8) - B550(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = B550(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(B550(9) - ((B550(9) - B550(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = B550(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 1070 + (1280 - 1070) * 0.5 = 1175.
                FuelUsed = CInt(B550(10) - ((B550(10) - B550(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = B550(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(B550(11) - ((B550(11) - B550(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = B550(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                ' FuelIndex 6.1 gives a fraction a little under 0.2 and 1570 + 355 * 0.2, about
                ' 1640.99999. CInt rounds it to 1641.
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(B550(12) - ((B550(12) - B550(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = B550(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                ' From FuelIndex 6.5 the DragIndex 300 result is level at 1925. FuelIndex 6.8
                ' gives 1925 here, while the same FuelIndex at DragIndex 200 gives 1500 + 175 *
                ' 0.6 = 1605, a gap of 320 between adjacent rows.
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(B550(13) - ((B550(13) - B550(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = B550(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(B550(14) - ((B550(14) - B550(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = B550(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(B550(15) - ((B550(15) - B550(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = B550(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(B550(16) - ((B550(16) - B550(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = B550(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                MyPercent = (FuelIndex - 8.5) / 0.5
                FuelUsed = CInt(B550(17) - ((B550(17) - B550(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = B550(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                FuelUsed = CInt(B550(18) - ((B550(18) - B550(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = B550(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(B550(19) - ((B550(19) - B550(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = B550(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                FuelUsed = CInt(B550(20) - ((B550(20) - B550(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = B550(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(B550(21) - ((B550(21) - B550(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = B550(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                FuelUsed = CInt(B550(22) - ((B550(22) - B550(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = B550(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(B550(23) - ((B550(23) - B550(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = B550(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(B550(24) - ((B550(24) - B550(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = B550(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                FuelUsed = CInt(B550(25) - ((B550(25) - B550(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = B550(26)
            End If
        End If

        ' This band blends B550 (DragIndex 300) with B500 (DragIndex 400) over a 100-unit span.
        ' DragIndex 350 gives a fraction of 0.5.
        If DragIndex > 300 And DragIndex < 400 Then
            ' Subtracting 300 measures the fraction from the B550 row over a 100-unit span.
            ' DragIndex 301 gives 0.01 and DragIndex 399 gives 0.99.
            MyPercent = (DragIndex - 300) / 100
            ' B550(0) and B500(0) are both 0, so no drag blend is needed.
            If FuelIndex = 0 Then : FuelUsed = B550(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' For FuelIndex 0.3 and DragIndex 350 this call receives 0, 0.5, 0.3, B550(0) = 0,
                ' B500(0) = 0, B550(1) = 70, B500(1) = 75 and 0.5.
                FuelUsed = CInt(Me.Interpolate(0, 0.5, FuelIndex, B550(0), B500(0), _
                            B550(1), B500(1), MyPercent))
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 at DragIndex 340 (fraction 0.4) gives 70 + (75 - 70) * 0.4 = 72.
                FuelUsed = CInt(B550(1) + (((B500(1) - B550(1))) * MyPercent))
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                FuelUsed = CInt(Me.Interpolate(0.5, 0.5, FuelIndex, B550(1), B500(1), _
                        B550(2), B500(2), MyPercent))
            ElseIf FuelIndex = 1 Then
                FuelUsed = CInt(B550(2) + (((B500(2) - B550(2))) * MyPercent))
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                FuelUsed = CInt(Me.Interpolate(1, 0.5, FuelIndex, B550(2), B500(2), _
                        B550(3), B500(3), MyPercent))
            ElseIf FuelIndex = 1.5 Then
                FuelUsed = CInt(B550(3) + (((B500(3) - B550(3))) * MyPercent))
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                FuelUsed = CInt(Me.Interpolate(1.5, 0.5, FuelIndex, B550(3), B500(3), _
                        B550(4), B500(4), MyPercent))
            ElseIf FuelIndex = 2 Then
                FuelUsed = CInt(B550(4) + (((B500(4) - B550(4))) * MyPercent))
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                FuelUsed = CInt(Me.Interpolate(2, 0.5, FuelIndex, B550(4), B500(4), _
                        B550(5), B500(5), MyPercent))
            ElseIf FuelIndex = 2.5 Then
                FuelUsed = CInt(B550(5) + (((B500(5) - B550(5))) * MyPercent))
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                FuelUsed = CInt(Me.Interpolate(2.5, 0.5, FuelIndex, B550(5), B500(5), _
                        B550(6), B500(6), MyPercent))
            ElseIf FuelIndex = 3 Then
                FuelUsed = CInt(B550(6) + (((B500(6) - B550(6))) * MyPercent))
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                FuelUsed = CInt(Me.Interpolate(3, 0.5, FuelIndex, B550(6), B500(6), _
                            B550(7), B500(7), MyPercent))
            ElseIf FuelIndex = 3.5 Then
                FuelUsed = CInt(B550(7) + (((B500(7) - B550(7))) * MyPercent))
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                FuelUsed = CInt(Me.Interpolate(3.5, 0.5, FuelIndex, B550(7), B500(7), _
                        B550(8), B500(8), MyPercent))
            ElseIf FuelIndex = 4 Then
                FuelUsed = CInt(B550(8) + (((B500(8) - B550(8))) * MyPercent))
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                FuelUsed = CInt(Me.Interpolate(4, 0.5, FuelIndex, B550(8), B500(8), _
                            B550(9), B500(9), MyPercent))
            ElseIf FuelIndex = 4.5 Then
                FuelUsed = CInt(B550(9) + (((B500(9) - B550(9))) * MyPercent))
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                FuelUsed = CInt(Me.Interpolate(4.5, 0.5, FuelIndex, B550(9), B500(9), _
                        B550(10), B500(10), MyPercent))
            ElseIf FuelIndex = 5 Then
                ' DragIndex 350 at FuelIndex 5 gives 1070 + (1275 - 1070) * 0.5 = 1172.5, which
                ' CInt rounds to the even value 1172.
                FuelUsed = CInt(B550(10) + (((B500(10) - B550(10))) * MyPercent))
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                FuelUsed = CInt(Me.Interpolate(5, 0.5, FuelIndex, B550(10), B500(10), _
                        B550(11), B500(11), MyPercent))
            ElseIf FuelIndex = 5.5 Then
                FuelUsed = CInt(B550(11) + (((B500(11) - B550(11))) * MyPercent))
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                FuelUsed = CInt(Me.Interpolate(5.5, 0.5, FuelIndex, B550(11), B500(11), _
                        B550(12), B500(12), MyPercent))
            ElseIf FuelIndex = 6 Then
                ' FuelIndex 6 at DragIndex 360 (fraction 0.6) gives 1570 + (2000 - 1570) * 0.6 =
                ' 1828.
                FuelUsed = CInt(B550(12) + (((B500(12) - B550(12))) * MyPercent))
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                FuelUsed = CInt(Me.Interpolate(6, 0.5, FuelIndex, B550(12), B500(12), _
                        B550(13), B500(13), MyPercent))
            ElseIf FuelIndex = 6.5 Then
                FuelUsed = CInt(B550(13) + (((B500(13) - B550(13))) * MyPercent))
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                FuelUsed = CInt(Me.Interpolate(6.5, 0.5, FuelIndex, B550(13), B500(13), _
                        B550(14), B500(14), MyPercent))
            ElseIf FuelIndex = 7 Then
                FuelUsed = CInt(B550(14) + (((B500(14) - B550(14))) * MyPercent))
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                FuelUsed = CInt(Me.Interpolate(7, 0.5, FuelIndex, B550(14), B500(14), _
                        B550(15), B500(15), MyPercent))
            ElseIf FuelIndex = 7.5 Then
                FuelUsed = CInt(B550(15) + (((B500(15) - B550(15))) * MyPercent))
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                FuelUsed = CInt(Me.Interpolate(7.5, 0.5, FuelIndex, B550(15), B500(15), _
                        B550(16), B500(16), MyPercent))
            ElseIf FuelIndex = 8 Then
                ' From FuelIndex 8 both rows are flat at 1925 and 2000. Every DragIndex in the
                ' band therefore gives 1925 + 75 * fraction at this point, and at every later grid
                ' point too.
                FuelUsed = CInt(B550(16) + (((B500(16) - B550(16))) * MyPercent))
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                FuelUsed = CInt(Me.Interpolate(8, 0.5, FuelIndex, B550(16), B500(16), _
                        B550(17), B500(17), MyPercent))
            ElseIf FuelIndex = 8.5 Then
                FuelUsed = CInt(B550(17) + (((B500(17) - B550(17))) * MyPercent))
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                FuelUsed = CInt(Me.Interpolate(8.5, 0.5, FuelIndex, B550(17), B500(17), _
                        B550(18), B500(18), MyPercent))
            ElseIf FuelIndex = 9 Then
                FuelUsed = CInt(B550(18) + (((B500(18) - B550(18))) * MyPercent))
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                FuelUsed = CInt(Me.Interpolate(9, 0.5, FuelIndex, B550(18), B500(18), _
                        B550(19), B500(19), MyPercent))
            ElseIf FuelIndex = 9.5 Then
                FuelUsed = CInt(B550(19) + (((B500(19) - B550(19))) * MyPercent))
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                FuelUsed = CInt(Me.Interpolate(9.5, 0.5, FuelIndex, B550(19), B500(19), _
                        B550(20), B500(20), MyPercent))
            ElseIf FuelIndex = 10 Then
                FuelUsed = CInt(B550(20) + (((B500(20) - B550(20))) * MyPercent))
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                FuelUsed = CInt(Me.Interpolate(10, 0.5, FuelIndex, B550(20), B500(20), _
                        B550(21), B500(21), MyPercent))
            ElseIf FuelIndex = 10.5 Then
                FuelUsed = CInt(B550(21) + (((B500(21) - B550(21))) * MyPercent))
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                FuelUsed = CInt(Me.Interpolate(10.5, 0.5, FuelIndex, B550(21), B500(21), _
                        B550(22), B500(22), MyPercent))
            ElseIf FuelIndex = 11 Then
                FuelUsed = CInt(B550(22) + (((B500(22) - B550(22))) * MyPercent))
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                FuelUsed = CInt(Me.Interpolate(11, 0.5, FuelIndex, B550(22), B500(22), _
                        B550(23), B500(23), MyPercent))
            ElseIf FuelIndex = 11.5 Then
                FuelUsed = CInt(B550(23) + (((B500(23) - B550(23))) * MyPercent))
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                FuelUsed = CInt(Me.Interpolate(11.5, 0.5, FuelIndex, B550(23), B500(23), _
                        B550(24), B500(24), MyPercent))
            ElseIf FuelIndex = 12 Then
                FuelUsed = CInt(B550(24) + (((B500(24) - B550(24))) * MyPercent))
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                FuelUsed = CInt(Me.Interpolate(12, 0.5, FuelIndex, B550(24), B500(24), _
                        B550(25), B500(25), MyPercent))
            ElseIf FuelIndex = 12.5 Then
                FuelUsed = CInt(B550(25) + (((B500(25) - B550(25))) * MyPercent))
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                FuelUsed = CInt(Me.Interpolate(12.5, 0.5, FuelIndex, B550(25), B500(25), _
                        B550(26), B500(26), MyPercent))
            ElseIf FuelIndex = 13 Then
                ' FuelIndex 13 at DragIndex 399 (fraction 0.99) gives 1925 + 75 * 0.99 = 1999.25,
                ' which rounds to 1999. That is just below the 2000 of the DragIndex 400 block.
                FuelUsed = CInt(B550(26) + (((B500(26) - B550(26))) * MyPercent))
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex 400 is the upper limit. Any larger DragIndex matches no block and returns
            ' 0.
            If FuelIndex = 0 Then : FuelUsed = B500(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' FuelIndex 0.2 gives a fraction of about 0.4 and 75 * 0.4 = 30. For its first
                ' three half steps this row rises by 75 each, so below FuelIndex 1.5 the DragIndex
                ' 400 result is 150 per unit of FuelIndex.
                MyPercent = (FuelIndex - 0) / 0.5
                FuelUsed = CInt(B500(0) - ((B500(0) - B500(1)) * MyPercent))
            ElseIf FuelIndex = 0.5 Then : FuelUsed = B500(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                MyPercent = (FuelIndex - 0.5) / 0.5
                FuelUsed = CInt(B500(1) - ((B500(1) - B500(2)) * MyPercent))
            ElseIf FuelIndex = 1 Then : FuelUsed = B500(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                MyPercent = (FuelIndex - 1) / 0.5
                FuelUsed = CInt(B500(2) - ((B500(2) - B500(3)) * MyPercent))
            ElseIf FuelIndex = 1.5 Then : FuelUsed = B500(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                MyPercent = (FuelIndex - 1.5) / 0.5
                FuelUsed = CInt(B500(3) - ((B500(3) - B500(4)) * MyPercent))
            ElseIf FuelIndex = 2 Then : FuelUsed = B500(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                MyPercent = (FuelIndex - 2) / 0.5
                FuelUsed = CInt(B500(4) - ((B500(4) - B500(5)) * MyPercent))
            ElseIf FuelIndex = 2.5 Then : FuelUsed = B500(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                MyPercent = (FuelIndex - 2.5) / 0.5
                FuelUsed = CInt(B500(5) - ((B500(5) - B500(6)) * MyPercent))
            ElseIf FuelIndex = 3 Then : FuelUsed = B500(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                MyPercent = (FuelIndex - 3) / 0.5
                FuelUsed = CInt(B500(6) - ((B500(6) - B500(7)) * MyPercent))
            ElseIf FuelIndex = 3.5 Then : FuelUsed = B500(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                MyPercent = (FuelIndex - 3.5) / 0.5
                FuelUsed = CInt(B500(7) - ((B500(7) - B500(8)) * MyPercent))
            ElseIf FuelIndex = 4 Then : FuelUsed = B500(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                MyPercent = (FuelIndex - 4) / 0.5
                FuelUsed = CInt(B500(8) - ((B500(8) - B500(9)) * MyPercent))
            ElseIf FuelIndex = 4.5 Then : FuelUsed = B500(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                MyPercent = (FuelIndex - 4.5) / 0.5
                FuelUsed = CInt(B500(9) - ((B500(9) - B500(10)) * MyPercent))
            ElseIf FuelIndex = 5 Then : FuelUsed = B500(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                MyPercent = (FuelIndex - 5) / 0.5
                ' FuelIndex 5.25 gives 1275 + (1575 - 1275) * 0.5 = 1425.
                FuelUsed = CInt(B500(10) - ((B500(10) - B500(11)) * MyPercent))
            ElseIf FuelIndex = 5.5 Then : FuelUsed = B500(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                ' FuelIndex 5.9 gives a fraction of about 0.8 and 1575 + 425 * 0.8 = 1915.
                MyPercent = (FuelIndex - 5.5) / 0.5
                FuelUsed = CInt(B500(11) - ((B500(11) - B500(12)) * MyPercent))
            ElseIf FuelIndex = 6 Then : FuelUsed = B500(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                MyPercent = (FuelIndex - 6) / 0.5
                FuelUsed = CInt(B500(12) - ((B500(12) - B500(13)) * MyPercent))
            ElseIf FuelIndex = 6.5 Then : FuelUsed = B500(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                MyPercent = (FuelIndex - 6.5) / 0.5
                FuelUsed = CInt(B500(13) - ((B500(13) - B500(14)) * MyPercent))
            ElseIf FuelIndex = 7 Then : FuelUsed = B500(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                MyPercent = (FuelIndex - 7) / 0.5
                FuelUsed = CInt(B500(14) - ((B500(14) - B500(15)) * MyPercent))
            ElseIf FuelIndex = 7.5 Then : FuelUsed = B500(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                MyPercent = (FuelIndex - 7.5) / 0.5
                FuelUsed = CInt(B500(15) - ((B500(15) - B500(16)) * MyPercent))
            ElseIf FuelIndex = 8 Then : FuelUsed = B500(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                MyPercent = (FuelIndex - 8) / 0.5
                FuelUsed = CInt(B500(16) - ((B500(16) - B500(17)) * MyPercent))
            ElseIf FuelIndex = 8.5 Then : FuelUsed = B500(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                MyPercent = (FuelIndex - 8.5) / 0.5
                FuelUsed = CInt(B500(17) - ((B500(17) - B500(18)) * MyPercent))
            ElseIf FuelIndex = 9 Then : FuelUsed = B500(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                MyPercent = (FuelIndex - 9) / 0.5
                FuelUsed = CInt(B500(18) - ((B500(18) - B500(19)) * MyPercent))
            ElseIf FuelIndex = 9.5 Then : FuelUsed = B500(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                MyPercent = (FuelIndex - 9.5) / 0.5
                FuelUsed = CInt(B500(19) - ((B500(19) - B500(20)) * MyPercent))
            ElseIf FuelIndex = 10 Then : FuelUsed = B500(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                MyPercent = (FuelIndex - 10) / 0.5
                FuelUsed = CInt(B500(20) - ((B500(20) - B500(21)) * MyPercent))
            ElseIf FuelIndex = 10.5 Then : FuelUsed = B500(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                MyPercent = (FuelIndex - 10.5) / 0.5
                FuelUsed = CInt(B500(21) - ((B500(21) - B500(22)) * MyPercent))
            ElseIf FuelIndex = 11 Then : FuelUsed = B500(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                MyPercent = (FuelIndex - 11) / 0.5
                FuelUsed = CInt(B500(22) - ((B500(22) - B500(23)) * MyPercent))
            ElseIf FuelIndex = 11.5 Then : FuelUsed = B500(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                MyPercent = (FuelIndex - 11.5) / 0.5
                FuelUsed = CInt(B500(23) - ((B500(23) - B500(24)) * MyPercent))
            ElseIf FuelIndex = 12 Then : FuelUsed = B500(24)
            ElseIf FuelIndex > 12 And FuelIndex < 12.5 Then
                MyPercent = (FuelIndex - 12) / 0.5
                FuelUsed = CInt(B500(24) - ((B500(24) - B500(25)) * MyPercent))
            ElseIf FuelIndex = 12.5 Then : FuelUsed = B500(25)
            ElseIf FuelIndex > 12.5 And FuelIndex < 13 Then
                MyPercent = (FuelIndex - 12.5) / 0.5
                ' FuelIndex 12.9 at DragIndex 400 gives 2000. The ISA_Dev step after the blocks
                ' then scales it: ISA_Dev 5 gives 2000 + 20 * 2.35 = 2047, and ISA_Dev -25 gives
                ' 2000 + 20 * -2 = 1960.
                FuelUsed = CInt(B500(25) - ((B500(25) - B500(26)) * MyPercent))
            ElseIf FuelIndex = 13 Then : FuelUsed = B500(26)
            End If
        End If

        ' The temperature correction is applied to the already-rounded table value, so the result
        ' is rounded twice. An ISA_Dev of 0 leaves the table value unchanged. A FuelUsed of 0
        ' stays 0 for any ISA_Dev.
        If ISA_Dev < 0 Then
            ' Below standard, each unit of ISA_Dev changes the value by 0.08 percent. FuelUsed
            ' 1000 at ISA_Dev -10 gives 1000 + 10 * -0.8 = 992. The result reaches 0 at ISA_Dev
            ' -1250 and is negative below that.
            FuelUsed = CInt(FuelUsed + ((FuelUsed / 100) * (0.08 * ISA_Dev)))
        ElseIf ISA_Dev > 0 Then
            ' Above standard, each unit adds 0.47 percent. FuelUsed 1000 at ISA_Dev 10 gives 1000
            ' + 10 * 4.7 = 1047. / is floating division, so small values are not zeroed: 50 at
            ' ISA_Dev 10 gives 52.35, which CInt rounds to 52. With the largest table value of
            ' 2000, CInt throws OverflowException only once ISA_Dev passes about 228 million.
            FuelUsed = CInt(FuelUsed + ((FuelUsed / 100) * (0.47 * ISA_Dev)))
        End If

        ' The value is in pounds. It is 0 whenever no lookup branch matched, because the
        ' correction scales that 0 and leaves it at 0.
        Return FuelUsed
    End Function

End Class
