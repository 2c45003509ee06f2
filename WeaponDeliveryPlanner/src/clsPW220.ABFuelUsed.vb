Option Explicit On
Option Strict On


Partial Public Class clsPW220

    ''' <summary>
    ''' Returns the afterburner fuel used as a whole number. It takes a FuelIndex from 0 to 12,
    ''' charted every 0.5, and a DragIndex from 0 to 400, charted at 0, 50, 100, 150, 200, 300 and
    ''' 400. The result is corrected by the temperature deviation ISA_Dev. The work runs in two
    ''' stages, each rounded to Integer. First a chart value is read and, between columns, blended
    ''' along fuel and drag. Then a percentage correction for ISA_Dev is applied. Inputs outside the
    ''' charted ranges are not rejected; they return 0.
    ''' </summary>
    Public Function ABFuelUsed(ByVal FuelIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer

        ' Each table has 25 entries, indexes 0 through 24, because a VB array declaration gives
        ' the upper bound, not the count. Entry k is the value at FuelIndex k / 2. So entry 9 is
        ' FuelIndex 4.5 and entry 24 is FuelIndex 12. A FuelIndex branch and its table index must
        ' keep that halving relation.
        Dim FuelUsedAB0(24) As Integer
        ' The number in each table name is the DragIndex at which that column was charted. The
        ' columns run 0, 50, 100, 150, 200, 300, 400. The step widens from 50 to 100 after 200,
        ' which is why two separate drag fractions are declared below.
        Dim FuelUsedAB50(24) As Integer
        ' FuelUsedAB100 is read in three places. It is used alone when DragIndex is exactly 100,
        ' as the upper column of the 51 to 99 band, and as the lower column of the 101 to 149
        ' band. A change to one of its entries therefore moves results anywhere from DragIndex 51
        ' to 149.
        Dim FuelUsedAB100(24) As Integer
        ' FuelUsedAB150 is read alone at DragIndex 150, as the upper column for 101 to 149, and as
        ' the lower column for 151 to 199. An edited entry affects every DragIndex from 101 to
        ' 199.
        Dim FuelUsedAB150(24) As Integer
        ' FuelUsedAB200 is the only column met by both fraction widths. It is the upper column of
        ' the 151 to 199 band, blended with CorrFactor50, and the lower column of the 201 to 299
        ' band, blended with CorrFactor100. It is also read alone at exactly 200.
        Dim FuelUsedAB200(24) As Integer
        ' FuelUsedAB300 is read alone at DragIndex 300. It is the upper column for 201 to 299 and
        ' the lower column for 301 to 399, so it shapes results across the whole range from 201 to
        ' 399.
        Dim FuelUsedAB300(24) As Integer
        ' FuelUsedAB400 is only ever an upper column, for 301 to 399, or read alone at exactly
        ' 400. No band lies above it, so none of its entries is ever the lower side of a drag
        ' blend.
        Dim FuelUsedAB400(24) As Integer

        ' Fraction of the way from one 0.5 FuelIndex step to the next, always strictly between 0
        ' and 1 where it is used. Only the branches that sit exactly on a charted drag column use
        ' it. The in-between drag bands pass FuelIndex itself to Interpolate instead.
        Dim i As Double
        ' Starts at the default of 0 and changes only when a branch assigns it. The branches
        ' together cover every integer DragIndex from 0 to 400 and every FuelIndex from 0 to 12
        ' inclusive. A negative input, an input above the top of its range, or a NaN FuelIndex
        ' matches no branch. Such input reaches the temperature step as 0, and the function
        ' returns 0 without raising any error.
        Dim BasicFuelUsed As Integer
        ' Fraction of the way across a 50-wide drag band, used only from 0 to 200. It is always
        ' strictly between 0 and 1, because the band end values 0, 50, 100, 150 and 200 have their
        ' own branches.
        Dim CorrFactor50 As Double
        ' Same role as CorrFactor50, but for the two 100-wide bands from 200 to 400. Mixing the
        ' two fractions up would scale the drag blend by the wrong band width.
        Dim CorrFactor100 As Double

        ' The seven tables are local, so they are filled again on every call and nothing carries
        ' over between calls. Changing a chart value means editing these assignment lines
        ' directly.
        FuelUsedAB0(0) = 0
        ' Every one of the seven tables rises, or stays level, from each entry to the next. At a
        ' fixed DragIndex, a larger FuelIndex therefore never reads a smaller chart value. In this
        ' drag 0 column, each step from one entry to the next lies between 65 and 75.
        FuelUsedAB0(1) = 70
        FuelUsedAB0(2) = 140
        FuelUsedAB0(3) = 213
        FuelUsedAB0(4) = 285
        FuelUsedAB0(5) = 353
        FuelUsedAB0(6) = 420
        FuelUsedAB0(7) = 485
        FuelUsedAB0(8) = 550
        FuelUsedAB0(9) = 625
        ' Entry 10 is FuelIndex 5. A whole FuelIndex n always lands on entry 2n, and a half value
        ' n + 0.5 lands on entry 2n + 1. The exact-breakpoint branches below index the tables by
        ' that rule.
        FuelUsedAB0(10) = 700
        FuelUsedAB0(11) = 770
        FuelUsedAB0(12) = 840
        FuelUsedAB0(13) = 910
        FuelUsedAB0(14) = 980
        FuelUsedAB0(15) = 1050
        FuelUsedAB0(16) = 1120
        FuelUsedAB0(17) = 1185
        FuelUsedAB0(18) = 1250
        FuelUsedAB0(19) = 1325
        FuelUsedAB0(20) = 1400
        FuelUsedAB0(21) = 1470
        FuelUsedAB0(22) = 1540
        FuelUsedAB0(23) = 1610
        ' 1680 is the largest drag 0 value. It is read at FuelIndex 12 and serves as the upper end
        ' of the 11.5 to 12 blend in the drag 0 column.
        FuelUsedAB0(24) = 1680

        ' For entries 1 to 24, each column holds a larger value than the column to its left at the
        ' same entry, all the way from FuelUsedAB0 to FuelUsedAB400. So at a breakpoint FuelIndex,
        ' before the temperature step, a larger DragIndex never gives a smaller chart value.
        FuelUsedAB50(0) = 0
        FuelUsedAB50(1) = 85
        FuelUsedAB50(2) = 170
        FuelUsedAB50(3) = 254
        FuelUsedAB50(4) = 338
        FuelUsedAB50(5) = 411
        FuelUsedAB50(6) = 485
        FuelUsedAB50(7) = 558
        FuelUsedAB50(8) = 630
        FuelUsedAB50(9) = 710
        FuelUsedAB50(10) = 790
        FuelUsedAB50(11) = 868
        ' Entry 12 is FuelIndex 6. It reads 945 at drag 50 against 840 at drag 0, a gap of 105
        ' that the 0 to 50 band scales by DragIndex / 50.
        FuelUsedAB50(12) = 945
        FuelUsedAB50(13) = 1030
        FuelUsedAB50(14) = 1115
        FuelUsedAB50(15) = 1198
        FuelUsedAB50(16) = 1280
        FuelUsedAB50(17) = 1363
        FuelUsedAB50(18) = 1445
        FuelUsedAB50(19) = 1529
        FuelUsedAB50(20) = 1613
        FuelUsedAB50(21) = 1698
        FuelUsedAB50(22) = 1783
        FuelUsedAB50(23) = 1868
        ' 1953 is the top of the 50 column at FuelIndex 12. The 0 to 50 band blends 1680 toward
        ' it, and the 50 to 100 band blends it toward 2225.
        FuelUsedAB50(24) = 1953

        FuelUsedAB100(0) = 0
        FuelUsedAB100(1) = 100
        FuelUsedAB100(2) = 200
        FuelUsedAB100(3) = 295
        FuelUsedAB100(4) = 390
        FuelUsedAB100(5) = 470
        FuelUsedAB100(6) = 550
        FuelUsedAB100(7) = 630
        FuelUsedAB100(8) = 710
        FuelUsedAB100(9) = 795
        FuelUsedAB100(10) = 880
        FuelUsedAB100(11) = 965
        FuelUsedAB100(12) = 1050
        FuelUsedAB100(13) = 1150
        FuelUsedAB100(14) = 1250
        FuelUsedAB100(15) = 1345
        FuelUsedAB100(16) = 1440
        FuelUsedAB100(17) = 1540
        FuelUsedAB100(18) = 1640
        FuelUsedAB100(19) = 1733
        FuelUsedAB100(20) = 1825
        FuelUsedAB100(21) = 1925
        FuelUsedAB100(22) = 2025
        FuelUsedAB100(23) = 2125
        FuelUsedAB100(24) = 2225

        FuelUsedAB150(0) = 0
        FuelUsedAB150(1) = 108
        FuelUsedAB150(2) = 215
        FuelUsedAB150(3) = 323
        FuelUsedAB150(4) = 430
        FuelUsedAB150(5) = 523
        FuelUsedAB150(6) = 615
        FuelUsedAB150(7) = 710
        FuelUsedAB150(8) = 805
        FuelUsedAB150(9) = 905
        FuelUsedAB150(10) = 1005
        FuelUsedAB150(11) = 1100
        FuelUsedAB150(12) = 1195
        FuelUsedAB150(13) = 1300
        FuelUsedAB150(14) = 1405
        FuelUsedAB150(15) = 1510
        FuelUsedAB150(16) = 1615
        FuelUsedAB150(17) = 1718
        FuelUsedAB150(18) = 1820
        FuelUsedAB150(19) = 1920
        FuelUsedAB150(20) = 2020
        FuelUsedAB150(21) = 2123
        FuelUsedAB150(22) = 2225
        FuelUsedAB150(23) = 2331
        ' 2438 is FuelIndex 12 at drag 150. DragIndex 175 at FuelIndex 12 blends it halfway toward
        ' 2650: 2438 + 212 * 0.5 = 2544.
        FuelUsedAB150(24) = 2438

        FuelUsedAB200(0) = 0
        FuelUsedAB200(1) = 115
        FuelUsedAB200(2) = 230
        FuelUsedAB200(3) = 350
        FuelUsedAB200(4) = 470
        FuelUsedAB200(5) = 575
        FuelUsedAB200(6) = 680
        FuelUsedAB200(7) = 790
        FuelUsedAB200(8) = 900
        FuelUsedAB200(9) = 1015
        FuelUsedAB200(10) = 1130
        FuelUsedAB200(11) = 1235
        FuelUsedAB200(12) = 1340
        FuelUsedAB200(13) = 1450
        FuelUsedAB200(14) = 1560
        FuelUsedAB200(15) = 1675
        FuelUsedAB200(16) = 1790
        FuelUsedAB200(17) = 1895
        FuelUsedAB200(18) = 2000
        FuelUsedAB200(19) = 2108
        FuelUsedAB200(20) = 2215
        FuelUsedAB200(21) = 2320
        FuelUsedAB200(22) = 2425
        FuelUsedAB200(23) = 2538
        ' 2650 sits where the column spacing changes. At FuelIndex 12, both the 150 to 200 band
        ' and the 200 to 300 band read this entry.
        FuelUsedAB200(24) = 2650

        ' At FuelIndex 5 the gap from the 200 column to this column is 1370 - 1130 = 240, against
        ' 125 between the 150 and 200 columns. CorrFactor100 spreads that larger gap over 100
        ' DragIndex units.
        FuelUsedAB300(0) = 0
        FuelUsedAB300(1) = 120
        FuelUsedAB300(2) = 240
        FuelUsedAB300(3) = 368
        FuelUsedAB300(4) = 495
        FuelUsedAB300(5) = 638
        FuelUsedAB300(6) = 780
        FuelUsedAB300(7) = 925
        FuelUsedAB300(8) = 1070
        FuelUsedAB300(9) = 1220
        FuelUsedAB300(10) = 1370
        FuelUsedAB300(11) = 1515
        FuelUsedAB300(12) = 1660
        FuelUsedAB300(13) = 1805
        FuelUsedAB300(14) = 1950
        FuelUsedAB300(15) = 2105
        FuelUsedAB300(16) = 2260
        FuelUsedAB300(17) = 2410
        FuelUsedAB300(18) = 2560
        FuelUsedAB300(19) = 2710
        FuelUsedAB300(20) = 2860
        FuelUsedAB300(21) = 3020
        ' From entry 21 to entry 22 the 300 column still rises by 160, from 3020 to 3180. It then
        ' holds 3180 for the last two entries.
        FuelUsedAB300(22) = 3180
        ' Entries 22 to 24 all hold 3180. At drag 300 the chart value therefore stays flat for
        ' every FuelIndex from 11 to 12. The in-fuel blend between those entries adds nothing
        ' there.
        FuelUsedAB300(23) = 3180
        FuelUsedAB300(24) = 3180

        FuelUsedAB400(0) = 0
        FuelUsedAB400(1) = 125
        FuelUsedAB400(2) = 250
        FuelUsedAB400(3) = 380
        FuelUsedAB400(4) = 510
        FuelUsedAB400(5) = 675
        FuelUsedAB400(6) = 840
        FuelUsedAB400(7) = 1000
        ' Entry 8 is FuelIndex 4. It reads 1160 at drag 400 against 1070 at drag 300, and the 300
        ' to 400 band blends across that gap of 90.
        FuelUsedAB400(8) = 1160
        FuelUsedAB400(9) = 1330
        FuelUsedAB400(10) = 1500
        FuelUsedAB400(11) = 1670
        FuelUsedAB400(12) = 1840
        FuelUsedAB400(13) = 2010
        FuelUsedAB400(14) = 2180
        FuelUsedAB400(15) = 2350
        FuelUsedAB400(16) = 2520
        FuelUsedAB400(17) = 2680
        FuelUsedAB400(18) = 2840
        FuelUsedAB400(19) = 3020
        ' The 400 column rose by 160 or 180 per step before this entry: 2520, 2680, 2840, 3020,
        ' 3200 for entries 16 to 20. It then stops rising at 3200.
        FuelUsedAB400(20) = 3200
        ' Entries 20 to 24 all hold 3200, so at drag 400 every FuelIndex from 10 to 12 reads 3200
        ' before the temperature step. Between 300 and 400 the top end still rises a little,
        ' because the 300 column is 3180 there. For example, FuelIndex 12 at DragIndex 350 gives
        ' 3190.
        FuelUsedAB400(21) = 3200
        FuelUsedAB400(22) = 3200
        FuelUsedAB400(23) = 3200
        FuelUsedAB400(24) = 3200

        ' Basic Flight-Data

        If DragIndex = 0 Then
            ' FuelIndex is a Double compared with =, but every breakpoint is a multiple of 0.5 and
            ' is held exactly in binary. An input that arrives as 4.4999999 misses the equality
            ' test and falls into the neighbouring blend branch instead. That branch gives nearly
            ' the same value, because each blend meets the table entry at its end point.
            If FuelIndex = 0 Then
                ' FuelIndex 0 reads 0. The temperature step only multiplies BasicFuelUsed by a
                ' factor, so 0 stays 0 for every ISA_Dev. The same holds at FuelIndex 0 in every
                ' drag branch, because all seven tables start at 0.
                BasicFuelUsed = FuelUsedAB0(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' i measures how far FuelIndex has moved from the lower breakpoint, in units of
                ' the 0.5 step. Worked: FuelIndex 0.25 gives (0.25 - 0) / 0.5 = 0.5.
                i = (FuelIndex - 0) / 0.5
                ' a - (a - b) * i is the same as a + (b - a) * i, a straight line from entry a to
                ' entry b. Worked: FuelIndex 0.25 gives 0 - (0 - 70) * 0.5 = 35.
                BasicFuelUsed = CInt(FuelUsedAB0(0) - ((FuelUsedAB0(0) - FuelUsedAB0(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                ' FuelIndex 0.5 reads 70. With ISA_Dev +10 the temperature step gives 70 + 0.7 *
                ' 15.6 = 80.92, which CInt rounds to 81.
                BasicFuelUsed = FuelUsedAB0(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                ' Worked: FuelIndex 0.75 gives i = 0.25 / 0.5 = 0.5, and 70 + (140 - 70) * 0.5 =
                ' 105.
                BasicFuelUsed = CInt(FuelUsedAB0(1) - ((FuelUsedAB0(1) - FuelUsedAB0(2)) * i))
            ElseIf FuelIndex = 1 Then
                ' An exact whole value such as 1 reads its entry with no CInt, because the table
                ' entry is already an Integer. The blend branches need CInt because multiplying by
                ' the Double i produces a Double, which Option Strict On will not assign to an
                ' Integer implicitly.
                BasicFuelUsed = FuelUsedAB0(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                ' CInt rounds an exact half to the nearest even whole number, not always upward.
                ' Worked: FuelIndex 1.25 at drag 0 gives i = 0.5 and 140 + 73 * 0.5 = 176.5, which
                ' CInt turns into 176. A blended 517.5 would become 518, so halves go down or up
                ' depending on the neighbour.
                BasicFuelUsed = CInt(FuelUsedAB0(2) - ((FuelUsedAB0(2) - FuelUsedAB0(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB0(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                ' Worked: FuelIndex 1.8 gives i of about 0.6, and 213 + (285 - 213) * 0.6 = 256.2,
                ' which rounds to 256.
                BasicFuelUsed = CInt(FuelUsedAB0(3) - ((FuelUsedAB0(3) - FuelUsedAB0(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB0(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                ' Worked: FuelIndex 2.1 gives i of about 0.2, and 285 + 68 * 0.2 = 298.6, which
                ' rounds to 299.
                BasicFuelUsed = CInt(FuelUsedAB0(4) - ((FuelUsedAB0(4) - FuelUsedAB0(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB0(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(5) - ((FuelUsedAB0(5) - FuelUsedAB0(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB0(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                ' Worked: FuelIndex 3.2 gives i of about 0.4, and 420 + 65 * 0.4 = 446.
                BasicFuelUsed = CInt(FuelUsedAB0(6) - ((FuelUsedAB0(6) - FuelUsedAB0(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB0(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                ' Worked: FuelIndex 3.9 gives i of about 0.8, and 485 + 65 * 0.8 = 537.
                BasicFuelUsed = CInt(FuelUsedAB0(7) - ((FuelUsedAB0(7) - FuelUsedAB0(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB0(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                ' Worked: FuelIndex 4.3 gives i of about 0.6, and 550 + 75 * 0.6 = 595.
                BasicFuelUsed = CInt(FuelUsedAB0(8) - ((FuelUsedAB0(8) - FuelUsedAB0(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB0(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                ' Worked: FuelIndex 4.6 gives i of about 0.2, and 625 + 75 * 0.2 = 640. The
                ' subtraction 4.6 - 4.5 is not exact in binary, but the error is far below what
                ' CInt's rounding removes.
                BasicFuelUsed = CInt(FuelUsedAB0(9) - ((FuelUsedAB0(9) - FuelUsedAB0(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB0(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                ' Worked: FuelIndex 5.4 gives i of about 0.8, and 700 + 70 * 0.8 = 756.
                BasicFuelUsed = CInt(FuelUsedAB0(10) - ((FuelUsedAB0(10) - FuelUsedAB0(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB0(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(11) - ((FuelUsedAB0(11) - FuelUsedAB0(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB0(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                ' Worked: FuelIndex 6.2 gives i of about 0.4, and 840 + 70 * 0.4 = 868.
                BasicFuelUsed = CInt(FuelUsedAB0(12) - ((FuelUsedAB0(12) - FuelUsedAB0(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB0(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(13) - ((FuelUsedAB0(13) - FuelUsedAB0(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB0(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(14) - ((FuelUsedAB0(14) - FuelUsedAB0(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB0(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                ' Worked: FuelIndex 7.6 gives i of about 0.2, and 1050 + 70 * 0.2 = 1064.
                BasicFuelUsed = CInt(FuelUsedAB0(15) - ((FuelUsedAB0(15) - FuelUsedAB0(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB0(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(16) - ((FuelUsedAB0(16) - FuelUsedAB0(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB0(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                ' Worked: FuelIndex 8.75 gives i = 0.5, and 1185 + 65 * 0.5 = 1217.5. CInt rounds
                ' that half to the even 1218, so here the half goes up.
                BasicFuelUsed = CInt(FuelUsedAB0(17) - ((FuelUsedAB0(17) - FuelUsedAB0(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB0(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                ' Worked: FuelIndex 9.3 gives i of about 0.6, and 1250 + 75 * 0.6 = 1295.
                BasicFuelUsed = CInt(FuelUsedAB0(18) - ((FuelUsedAB0(18) - FuelUsedAB0(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB0(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(19) - ((FuelUsedAB0(19) - FuelUsedAB0(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB0(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                ' Worked: FuelIndex 10.1 gives i of about 0.2, and 1400 + 70 * 0.2 = 1414.
                BasicFuelUsed = CInt(FuelUsedAB0(20) - ((FuelUsedAB0(20) - FuelUsedAB0(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB0(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(21) - ((FuelUsedAB0(21) - FuelUsedAB0(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB0(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB0(22) - ((FuelUsedAB0(22) - FuelUsedAB0(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB0(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                ' Worked: FuelIndex 11.8 gives i of about 0.6, and 1610 + 70 * 0.6 = 1652.
                BasicFuelUsed = CInt(FuelUsedAB0(23) - ((FuelUsedAB0(23) - FuelUsedAB0(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 reads the last entry. No branch exists above 12, so a larger
                ' FuelIndex leaves the value at 0.
                BasicFuelUsed = FuelUsedAB0(24)
            End If

            ' Correction Factor Drag Index 0 - 50

        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Only integers from 1 to 49 reach this band, so the fraction runs from 0.02 to 0.98.
            ' Worked: DragIndex 30 gives 30 / 50 = 0.6.
            CorrFactor50 = CDbl(DragIndex - 0) / 50
            ' Every one of the seven tables holds 0 at FuelIndex 0. Reading the lower drag column
            ' here without blending therefore gives the same 0 that blending would. If a table's
            ' first entry ever becomes non-zero, this line and its counterparts in the other
            ' in-between bands would ignore the drag fraction at FuelIndex 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = CInt(FuelUsedAB0(0))
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Interpolate receives its arguments in a fixed order. First come the lower fuel
                ' breakpoint, the 0.5 step and FuelIndex. Then come four chart values: lower drag
                ' at lower fuel, upper drag at lower fuel, lower drag at upper fuel, and upper
                ' drag at upper fuel. The drag fraction comes last. Every call in every in-between
                ' band uses this same order. A call written with the pairs swapped would mix the
                ' fuel axis with the drag axis.
                BasicFuelUsed = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedAB0(0), FuelUsedAB50(0), FuelUsedAB0(1), FuelUsedAB50(1), CorrFactor50))
            ElseIf FuelIndex = 0.5 Then
                ' On an exact fuel breakpoint only the drag blend is needed, so Interpolate is
                ' skipped. Worked: DragIndex 30 at FuelIndex 0.5 gives 70 + (85 - 70) * 0.6 = 79.
                BasicFuelUsed = CInt(FuelUsedAB0(1) + (FuelUsedAB50(1) - FuelUsedAB0(1)) * CorrFactor50)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' For FuelIndex 0.75 at DragIndex 30, this call passes lower breakpoint 0.5, step
                ' 0.5, the chart values 70, 85, 140 and 170, and the fraction 0.6. The fourth and
                ' fifth values are entry 1 of the two columns, and the sixth and seventh are entry
                ' 2.
                BasicFuelUsed = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedAB0(1), FuelUsedAB50(1), FuelUsedAB0(2), FuelUsedAB50(2), CorrFactor50))
            ElseIf FuelIndex = 1 Then
                ' Worked: DragIndex 25 gives CorrFactor50 = 0.5, and at FuelIndex 1 the result is
                ' 140 + (170 - 140) * 0.5 = 155.
                BasicFuelUsed = CInt(FuelUsedAB0(2) + (FuelUsedAB50(2) - FuelUsedAB0(2)) * CorrFactor50)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                BasicFuelUsed = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedAB0(2), FuelUsedAB50(2), FuelUsedAB0(3), FuelUsedAB50(3), CorrFactor50))
            ElseIf FuelIndex = 1.5 Then
                ' Worked: DragIndex 10 gives 0.2, and at FuelIndex 1.5 the result is 213 + 41 *
                ' 0.2 = 221.2, which rounds to 221.
                BasicFuelUsed = CInt(FuelUsedAB0(3) + (FuelUsedAB50(3) - FuelUsedAB0(3)) * CorrFactor50)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                BasicFuelUsed = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedAB0(3), FuelUsedAB50(3), FuelUsedAB0(4), FuelUsedAB50(4), CorrFactor50))
            ElseIf FuelIndex = 2 Then
                ' Worked: DragIndex 40 gives 0.8, and at FuelIndex 2 the result is 285 + 53 * 0.8
                ' = 327.4, which rounds to 327.
                BasicFuelUsed = CInt(FuelUsedAB0(4) + (FuelUsedAB50(4) - FuelUsedAB0(4)) * CorrFactor50)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                BasicFuelUsed = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedAB0(4), FuelUsedAB50(4), FuelUsedAB0(5), FuelUsedAB50(5), CorrFactor50))
            ElseIf FuelIndex = 2.5 Then
                ' Worked: DragIndex 25 at FuelIndex 2.5 gives 353 + 58 * 0.5 = 382.
                BasicFuelUsed = CInt(FuelUsedAB0(5) + (FuelUsedAB50(5) - FuelUsedAB0(5)) * CorrFactor50)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                BasicFuelUsed = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedAB0(5), FuelUsedAB50(5), FuelUsedAB0(6), FuelUsedAB50(6), CorrFactor50))
            ElseIf FuelIndex = 3 Then
                ' Worked: DragIndex 30 at FuelIndex 3 gives 420 + 65 * 0.6 = 459.
                BasicFuelUsed = CInt(FuelUsedAB0(6) + (FuelUsedAB50(6) - FuelUsedAB0(6)) * CorrFactor50)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                BasicFuelUsed = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedAB0(6), FuelUsedAB50(6), FuelUsedAB0(7), FuelUsedAB50(7), CorrFactor50))
            ElseIf FuelIndex = 3.5 Then
                ' Worked: DragIndex 10 at FuelIndex 3.5 gives 485 + 73 * 0.2 = 499.6, which rounds
                ' to 500.
                BasicFuelUsed = CInt(FuelUsedAB0(7) + (FuelUsedAB50(7) - FuelUsedAB0(7)) * CorrFactor50)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                BasicFuelUsed = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedAB0(7), FuelUsedAB50(7), FuelUsedAB0(8), FuelUsedAB50(8), CorrFactor50))
            ElseIf FuelIndex = 4 Then
                ' Worked: DragIndex 25 at FuelIndex 4 gives 550 + 80 * 0.5 = 590.
                BasicFuelUsed = CInt(FuelUsedAB0(8) + (FuelUsedAB50(8) - FuelUsedAB0(8)) * CorrFactor50)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                BasicFuelUsed = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedAB0(8), FuelUsedAB50(8), FuelUsedAB0(9), FuelUsedAB50(9), CorrFactor50))
            ElseIf FuelIndex = 4.5 Then
                ' Worked: DragIndex 40 at FuelIndex 4.5 gives 625 + 85 * 0.8 = 693.
                BasicFuelUsed = CInt(FuelUsedAB0(9) + (FuelUsedAB50(9) - FuelUsedAB0(9)) * CorrFactor50)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                BasicFuelUsed = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedAB0(9), FuelUsedAB50(9), FuelUsedAB0(10), FuelUsedAB50(10), CorrFactor50))
            ElseIf FuelIndex = 5 Then
                ' Worked: DragIndex 30 at FuelIndex 5 gives 700 + (790 - 700) * 0.6 = 754.
                BasicFuelUsed = CInt(FuelUsedAB0(10) + (FuelUsedAB50(10) - FuelUsedAB0(10)) * CorrFactor50)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                BasicFuelUsed = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedAB0(10), FuelUsedAB50(10), FuelUsedAB0(11), FuelUsedAB50(11), CorrFactor50))
            ElseIf FuelIndex = 5.5 Then
                ' Worked: DragIndex 25 at FuelIndex 5.5 gives 770 + 98 * 0.5 = 819.
                BasicFuelUsed = CInt(FuelUsedAB0(11) + (FuelUsedAB50(11) - FuelUsedAB0(11)) * CorrFactor50)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                BasicFuelUsed = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedAB0(11), FuelUsedAB50(11), FuelUsedAB0(12), FuelUsedAB50(12), CorrFactor50))
            ElseIf FuelIndex = 6 Then
                ' Worked: DragIndex 10 at FuelIndex 6 gives 840 + 105 * 0.2 = 861.
                BasicFuelUsed = CInt(FuelUsedAB0(12) + (FuelUsedAB50(12) - FuelUsedAB0(12)) * CorrFactor50)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                BasicFuelUsed = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedAB0(12), FuelUsedAB50(12), FuelUsedAB0(13), FuelUsedAB50(13), CorrFactor50))
            ElseIf FuelIndex = 6.5 Then
                ' Worked: DragIndex 25 at FuelIndex 6.5 gives 910 + 120 * 0.5 = 970.
                BasicFuelUsed = CInt(FuelUsedAB0(13) + (FuelUsedAB50(13) - FuelUsedAB0(13)) * CorrFactor50)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                BasicFuelUsed = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedAB0(13), FuelUsedAB50(13), FuelUsedAB0(14), FuelUsedAB50(14), CorrFactor50))
            ElseIf FuelIndex = 7 Then
                ' Worked: DragIndex 40 at FuelIndex 7 gives 980 + 135 * 0.8 = 1088.
                BasicFuelUsed = CInt(FuelUsedAB0(14) + (FuelUsedAB50(14) - FuelUsedAB0(14)) * CorrFactor50)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                BasicFuelUsed = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedAB0(14), FuelUsedAB50(14), FuelUsedAB0(15), FuelUsedAB50(15), CorrFactor50))
            ElseIf FuelIndex = 7.5 Then
                ' Worked: DragIndex 25 at FuelIndex 7.5 gives 1050 + 148 * 0.5 = 1124.
                BasicFuelUsed = CInt(FuelUsedAB0(15) + (FuelUsedAB50(15) - FuelUsedAB0(15)) * CorrFactor50)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                BasicFuelUsed = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedAB0(15), FuelUsedAB50(15), FuelUsedAB0(16), FuelUsedAB50(16), CorrFactor50))
            ElseIf FuelIndex = 8 Then
                ' Worked: DragIndex 30 at FuelIndex 8 gives 1120 + 160 * 0.6 = 1216.
                BasicFuelUsed = CInt(FuelUsedAB0(16) + (FuelUsedAB50(16) - FuelUsedAB0(16)) * CorrFactor50)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                BasicFuelUsed = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedAB0(16), FuelUsedAB50(16), FuelUsedAB0(17), FuelUsedAB50(17), CorrFactor50))
            ElseIf FuelIndex = 8.5 Then
                ' Worked: DragIndex 25 at FuelIndex 8.5 gives 1185 + 178 * 0.5 = 1274.
                BasicFuelUsed = CInt(FuelUsedAB0(17) + (FuelUsedAB50(17) - FuelUsedAB0(17)) * CorrFactor50)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                BasicFuelUsed = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedAB0(17), FuelUsedAB50(17), FuelUsedAB0(18), FuelUsedAB50(18), CorrFactor50))
            ElseIf FuelIndex = 9 Then
                ' Worked: DragIndex 10 at FuelIndex 9 gives 1250 + 195 * 0.2 = 1289.
                BasicFuelUsed = CInt(FuelUsedAB0(18) + (FuelUsedAB50(18) - FuelUsedAB0(18)) * CorrFactor50)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                BasicFuelUsed = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedAB0(18), FuelUsedAB50(18), FuelUsedAB0(19), FuelUsedAB50(19), CorrFactor50))
            ElseIf FuelIndex = 9.5 Then
                ' Worked: DragIndex 25 at FuelIndex 9.5 gives 1325 + 204 * 0.5 = 1427.
                BasicFuelUsed = CInt(FuelUsedAB0(19) + (FuelUsedAB50(19) - FuelUsedAB0(19)) * CorrFactor50)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                BasicFuelUsed = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedAB0(19), FuelUsedAB50(19), FuelUsedAB0(20), FuelUsedAB50(20), CorrFactor50))
            ElseIf FuelIndex = 10 Then
                ' Worked: DragIndex 40 at FuelIndex 10 gives 1400 + 213 * 0.8 = 1570.4, which
                ' rounds to 1570. DragIndex 49 gives 1400 + 213 * 0.98 = 1608.74, which rounds to
                ' 1609, close to the 1613 that DragIndex 50 reads directly.
                BasicFuelUsed = CInt(FuelUsedAB0(20) + (FuelUsedAB50(20) - FuelUsedAB0(20)) * CorrFactor50)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                BasicFuelUsed = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedAB0(20), FuelUsedAB50(20), FuelUsedAB0(21), FuelUsedAB50(21), CorrFactor50))
            ElseIf FuelIndex = 10.5 Then
                ' Worked: DragIndex 25 at FuelIndex 10.5 gives 1470 + 228 * 0.5 = 1584.
                BasicFuelUsed = CInt(FuelUsedAB0(21) + (FuelUsedAB50(21) - FuelUsedAB0(21)) * CorrFactor50)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                BasicFuelUsed = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedAB0(21), FuelUsedAB50(21), FuelUsedAB0(22), FuelUsedAB50(22), CorrFactor50))
            ElseIf FuelIndex = 11 Then
                ' Worked: DragIndex 10 at FuelIndex 11 gives 1540 + 243 * 0.2 = 1588.6, which
                ' rounds to 1589.
                BasicFuelUsed = CInt(FuelUsedAB0(22) + (FuelUsedAB50(22) - FuelUsedAB0(22)) * CorrFactor50)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                BasicFuelUsed = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedAB0(22), FuelUsedAB50(22), FuelUsedAB0(23), FuelUsedAB50(23), CorrFactor50))
            ElseIf FuelIndex = 11.5 Then
                ' Worked: DragIndex 25 at FuelIndex 11.5 gives 1610 + 258 * 0.5 = 1739.
                BasicFuelUsed = CInt(FuelUsedAB0(23) + (FuelUsedAB50(23) - FuelUsedAB0(23)) * CorrFactor50)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ' The first argument, 11.5, equals this branch's own lower bound, and the table
                ' entries passed, 23 and 24, are that bound times 2 and the next entry. If the
                ' breakpoint and the entries ever disagree, FuelIndex would be measured from one
                ' point while the values come from another.
                BasicFuelUsed = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedAB0(23), FuelUsedAB50(23), FuelUsedAB0(24), FuelUsedAB50(24), CorrFactor50))
            ElseIf FuelIndex = 12 Then
                ' Worked: DragIndex 30 at FuelIndex 12 gives 1680 + 273 * 0.6 = 1843.8, which
                ' rounds to 1844.
                BasicFuelUsed = CInt(FuelUsedAB0(24) + (FuelUsedAB50(24) - FuelUsedAB0(24)) * CorrFactor50)
            End If

            ' Correction Factor Drag Index 50

        ElseIf DragIndex = 50 Then
            ' DragIndex exactly 50 reads FuelUsedAB50 alone, with no drag fraction. Blending the
            ' neighbouring bands with a fraction of 1 or 0 would give these same values, so
            ' results move smoothly across DragIndex 49, 50 and 51.
            If FuelIndex = 0 Then
                BasicFuelUsed = FuelUsedAB50(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                i = (FuelIndex - 0) / 0.5
                ' Worked: FuelIndex 0.25 gives i = 0.5, and 0 + 85 * 0.5 = 42.5. CInt rounds that
                ' half to the even 42.
                BasicFuelUsed = CInt(FuelUsedAB50(0) - ((FuelUsedAB50(0) - FuelUsedAB50(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                BasicFuelUsed = FuelUsedAB50(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                ' Worked: FuelIndex 0.9 gives i of about 0.8, and 85 + 85 * 0.8 = 153.
                BasicFuelUsed = CInt(FuelUsedAB50(1) - ((FuelUsedAB50(1) - FuelUsedAB50(2)) * i))
            ElseIf FuelIndex = 1 Then
                BasicFuelUsed = FuelUsedAB50(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(2) - ((FuelUsedAB50(2) - FuelUsedAB50(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB50(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                ' Worked: FuelIndex 1.6 gives i of about 0.2, and 254 + 84 * 0.2 = 270.8, which
                ' rounds to 271.
                BasicFuelUsed = CInt(FuelUsedAB50(3) - ((FuelUsedAB50(3) - FuelUsedAB50(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB50(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                ' Worked: FuelIndex 2.25 gives i = 0.5 and 338 + 73 * 0.5 = 374.5. CInt rounds
                ' that half to the even 374.
                BasicFuelUsed = CInt(FuelUsedAB50(4) - ((FuelUsedAB50(4) - FuelUsedAB50(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB50(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(5) - ((FuelUsedAB50(5) - FuelUsedAB50(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB50(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                ' Worked: FuelIndex 3.4 gives i of about 0.8, and 485 + 73 * 0.8 = 543.4, which
                ' rounds to 543.
                BasicFuelUsed = CInt(FuelUsedAB50(6) - ((FuelUsedAB50(6) - FuelUsedAB50(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB50(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(7) - ((FuelUsedAB50(7) - FuelUsedAB50(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB50(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(8) - ((FuelUsedAB50(8) - FuelUsedAB50(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB50(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                ' Worked: FuelIndex 4.75 gives i = 0.5, and 710 + 80 * 0.5 = 750.
                BasicFuelUsed = CInt(FuelUsedAB50(9) - ((FuelUsedAB50(9) - FuelUsedAB50(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB50(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(10) - ((FuelUsedAB50(10) - FuelUsedAB50(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB50(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                ' Worked: FuelIndex 5.8 gives i of about 0.6, and 868 + 77 * 0.6 = 914.2, which
                ' rounds to 914.
                BasicFuelUsed = CInt(FuelUsedAB50(11) - ((FuelUsedAB50(11) - FuelUsedAB50(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB50(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(12) - ((FuelUsedAB50(12) - FuelUsedAB50(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB50(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(13) - ((FuelUsedAB50(13) - FuelUsedAB50(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB50(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                ' Worked: FuelIndex 7.3 gives i of about 0.6, and 1115 + 83 * 0.6 = 1164.8, which
                ' rounds to 1165.
                BasicFuelUsed = CInt(FuelUsedAB50(14) - ((FuelUsedAB50(14) - FuelUsedAB50(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB50(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(15) - ((FuelUsedAB50(15) - FuelUsedAB50(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB50(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(16) - ((FuelUsedAB50(16) - FuelUsedAB50(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB50(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                ' Worked: FuelIndex 8.6 gives i of about 0.2, and 1363 + 82 * 0.2 = 1379.4, which
                ' rounds to 1379.
                BasicFuelUsed = CInt(FuelUsedAB50(17) - ((FuelUsedAB50(17) - FuelUsedAB50(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB50(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(18) - ((FuelUsedAB50(18) - FuelUsedAB50(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB50(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(19) - ((FuelUsedAB50(19) - FuelUsedAB50(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB50(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                ' Worked: FuelIndex 10.4 gives i of about 0.8, and 1613 + 85 * 0.8 = 1681.
                BasicFuelUsed = CInt(FuelUsedAB50(20) - ((FuelUsedAB50(20) - FuelUsedAB50(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB50(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(21) - ((FuelUsedAB50(21) - FuelUsedAB50(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB50(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(22) - ((FuelUsedAB50(22) - FuelUsedAB50(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB50(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB50(23) - ((FuelUsedAB50(23) - FuelUsedAB50(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at drag 50 reads 1953. DragIndex 51 at FuelIndex 12 gives 1953 +
                ' 272 * 0.02 = 1958.44, which rounds to 1958, so the step across 50 stays small.
                BasicFuelUsed = FuelUsedAB50(24)
            End If

            ' Correction Factor Drag Index 50 - 100

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Worked: DragIndex 75 gives (75 - 50) / 50 = 0.5, and DragIndex 51 gives 0.02. The
            ' lower column for this band is FuelUsedAB50, not FuelUsedAB0.
            CorrFactor50 = CDbl(DragIndex - 50) / 50
            ' Same reasoning as the 0 to 50 band: both columns hold 0 at FuelIndex 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = CInt(FuelUsedAB50(0))
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Same argument order as the 0 to 50 band, with FuelUsedAB50 as the lower drag
                ' column and FuelUsedAB100 as the upper one.
                BasicFuelUsed = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedAB50(0), FuelUsedAB100(0), FuelUsedAB50(1), FuelUsedAB100(1), CorrFactor50))
            ElseIf FuelIndex = 0.5 Then
                ' Worked: DragIndex 60 gives CorrFactor50 = 0.2, and at FuelIndex 0.5 the result
                ' is 85 + (100 - 85) * 0.2 = 88.
                BasicFuelUsed = CInt(FuelUsedAB50(1) + (FuelUsedAB100(1) - FuelUsedAB50(1)) * CorrFactor50)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                ' For FuelIndex 0.8 at DragIndex 75, this call passes lower breakpoint 0.5, the
                ' values 85, 100, 170 and 200, and the fraction 0.5. The first pair is entry 1 of
                ' the 50 and 100 columns, and the second pair is entry 2.
                BasicFuelUsed = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedAB50(1), FuelUsedAB100(1), FuelUsedAB50(2), FuelUsedAB100(2), CorrFactor50))
            ElseIf FuelIndex = 1 Then
                ' Worked: DragIndex 90 gives 0.8, and at FuelIndex 1 the result is 170 + 30 * 0.8
                ' = 194.
                BasicFuelUsed = CInt(FuelUsedAB50(2) + (FuelUsedAB100(2) - FuelUsedAB50(2)) * CorrFactor50)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                BasicFuelUsed = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedAB50(2), FuelUsedAB100(2), FuelUsedAB50(3), FuelUsedAB100(3), CorrFactor50))
            ElseIf FuelIndex = 1.5 Then
                ' Worked: DragIndex 75 at FuelIndex 1.5 gives 254 + 41 * 0.5 = 274.5. CInt rounds
                ' that half to the even 274.
                BasicFuelUsed = CInt(FuelUsedAB50(3) + (FuelUsedAB100(3) - FuelUsedAB50(3)) * CorrFactor50)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                BasicFuelUsed = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedAB50(3), FuelUsedAB100(3), FuelUsedAB50(4), FuelUsedAB100(4), CorrFactor50))
            ElseIf FuelIndex = 2 Then
                ' Worked: DragIndex 60 at FuelIndex 2 gives 338 + 52 * 0.2 = 348.4, which rounds
                ' to 348.
                BasicFuelUsed = CInt(FuelUsedAB50(4) + (FuelUsedAB100(4) - FuelUsedAB50(4)) * CorrFactor50)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                BasicFuelUsed = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedAB50(4), FuelUsedAB100(4), FuelUsedAB50(5), FuelUsedAB100(5), CorrFactor50))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(5) + (FuelUsedAB100(5) - FuelUsedAB50(5)) * CorrFactor50)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                BasicFuelUsed = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedAB50(5), FuelUsedAB100(5), FuelUsedAB50(6), FuelUsedAB100(6), CorrFactor50))
            ElseIf FuelIndex = 3 Then
                ' Worked: DragIndex 75 at FuelIndex 3 gives 485 + (550 - 485) * 0.5 = 517.5. CInt
                ' rounds that half to the even 518.
                BasicFuelUsed = CInt(FuelUsedAB50(6) + (FuelUsedAB100(6) - FuelUsedAB50(6)) * CorrFactor50)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                BasicFuelUsed = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedAB50(6), FuelUsedAB100(6), FuelUsedAB50(7), FuelUsedAB100(7), CorrFactor50))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(7) + (FuelUsedAB100(7) - FuelUsedAB50(7)) * CorrFactor50)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                BasicFuelUsed = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedAB50(7), FuelUsedAB100(7), FuelUsedAB50(8), FuelUsedAB100(8), CorrFactor50))
            ElseIf FuelIndex = 4 Then
                ' Worked: DragIndex 90 at FuelIndex 4 gives 630 + 80 * 0.8 = 694.
                BasicFuelUsed = CInt(FuelUsedAB50(8) + (FuelUsedAB100(8) - FuelUsedAB50(8)) * CorrFactor50)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                BasicFuelUsed = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedAB50(8), FuelUsedAB100(8), FuelUsedAB50(9), FuelUsedAB100(9), CorrFactor50))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(9) + (FuelUsedAB100(9) - FuelUsedAB50(9)) * CorrFactor50)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                BasicFuelUsed = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedAB50(9), FuelUsedAB100(9), FuelUsedAB50(10), FuelUsedAB100(10), CorrFactor50))
            ElseIf FuelIndex = 5 Then
                ' Worked: DragIndex 75 at FuelIndex 5 gives 790 + 90 * 0.5 = 835.
                BasicFuelUsed = CInt(FuelUsedAB50(10) + (FuelUsedAB100(10) - FuelUsedAB50(10)) * CorrFactor50)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                BasicFuelUsed = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedAB50(10), FuelUsedAB100(10), FuelUsedAB50(11), FuelUsedAB100(11), CorrFactor50))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(11) + (FuelUsedAB100(11) - FuelUsedAB50(11)) * CorrFactor50)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                BasicFuelUsed = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedAB50(11), FuelUsedAB100(11), FuelUsedAB50(12), FuelUsedAB100(12), CorrFactor50))
            ElseIf FuelIndex = 6 Then
                ' Worked: DragIndex 60 at FuelIndex 6 gives 945 + 105 * 0.2 = 966.
                BasicFuelUsed = CInt(FuelUsedAB50(12) + (FuelUsedAB100(12) - FuelUsedAB50(12)) * CorrFactor50)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                BasicFuelUsed = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedAB50(12), FuelUsedAB100(12), FuelUsedAB50(13), FuelUsedAB100(13), CorrFactor50))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(13) + (FuelUsedAB100(13) - FuelUsedAB50(13)) * CorrFactor50)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                BasicFuelUsed = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedAB50(13), FuelUsedAB100(13), FuelUsedAB50(14), FuelUsedAB100(14), CorrFactor50))
            ElseIf FuelIndex = 7 Then
                ' Worked: DragIndex 90 at FuelIndex 7 gives 1115 + 135 * 0.8 = 1223.
                BasicFuelUsed = CInt(FuelUsedAB50(14) + (FuelUsedAB100(14) - FuelUsedAB50(14)) * CorrFactor50)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                BasicFuelUsed = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedAB50(14), FuelUsedAB100(14), FuelUsedAB50(15), FuelUsedAB100(15), CorrFactor50))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(15) + (FuelUsedAB100(15) - FuelUsedAB50(15)) * CorrFactor50)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                BasicFuelUsed = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedAB50(15), FuelUsedAB100(15), FuelUsedAB50(16), FuelUsedAB100(16), CorrFactor50))
            ElseIf FuelIndex = 8 Then
                ' Worked: DragIndex 75 at FuelIndex 8 gives 1280 + 160 * 0.5 = 1360.
                BasicFuelUsed = CInt(FuelUsedAB50(16) + (FuelUsedAB100(16) - FuelUsedAB50(16)) * CorrFactor50)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                BasicFuelUsed = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedAB50(16), FuelUsedAB100(16), FuelUsedAB50(17), FuelUsedAB100(17), CorrFactor50))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(17) + (FuelUsedAB100(17) - FuelUsedAB50(17)) * CorrFactor50)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                BasicFuelUsed = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedAB50(17), FuelUsedAB100(17), FuelUsedAB50(18), FuelUsedAB100(18), CorrFactor50))
            ElseIf FuelIndex = 9 Then
                ' Worked: DragIndex 60 at FuelIndex 9 gives 1445 + 195 * 0.2 = 1484.
                BasicFuelUsed = CInt(FuelUsedAB50(18) + (FuelUsedAB100(18) - FuelUsedAB50(18)) * CorrFactor50)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                BasicFuelUsed = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedAB50(18), FuelUsedAB100(18), FuelUsedAB50(19), FuelUsedAB100(19), CorrFactor50))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(19) + (FuelUsedAB100(19) - FuelUsedAB50(19)) * CorrFactor50)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                BasicFuelUsed = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedAB50(19), FuelUsedAB100(19), FuelUsedAB50(20), FuelUsedAB100(20), CorrFactor50))
            ElseIf FuelIndex = 10 Then
                ' Worked: DragIndex 90 at FuelIndex 10 gives 1613 + 212 * 0.8 = 1782.6, which
                ' rounds to 1783.
                BasicFuelUsed = CInt(FuelUsedAB50(20) + (FuelUsedAB100(20) - FuelUsedAB50(20)) * CorrFactor50)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                BasicFuelUsed = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedAB50(20), FuelUsedAB100(20), FuelUsedAB50(21), FuelUsedAB100(21), CorrFactor50))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(21) + (FuelUsedAB100(21) - FuelUsedAB50(21)) * CorrFactor50)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                BasicFuelUsed = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedAB50(21), FuelUsedAB100(21), FuelUsedAB50(22), FuelUsedAB100(22), CorrFactor50))
            ElseIf FuelIndex = 11 Then
                ' Worked: DragIndex 75 at FuelIndex 11 gives 1783 + 242 * 0.5 = 1904.
                BasicFuelUsed = CInt(FuelUsedAB50(22) + (FuelUsedAB100(22) - FuelUsedAB50(22)) * CorrFactor50)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                BasicFuelUsed = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedAB50(22), FuelUsedAB100(22), FuelUsedAB50(23), FuelUsedAB100(23), CorrFactor50))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = CInt(FuelUsedAB50(23) + (FuelUsedAB100(23) - FuelUsedAB50(23)) * CorrFactor50)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                BasicFuelUsed = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedAB50(23), FuelUsedAB100(23), FuelUsedAB50(24), FuelUsedAB100(24), CorrFactor50))
            ElseIf FuelIndex = 12 Then
                ' Worked: DragIndex 60 at FuelIndex 12 gives 1953 + 272 * 0.2 = 2007.4, which
                ' rounds to 2007.
                BasicFuelUsed = CInt(FuelUsedAB50(24) + (FuelUsedAB100(24) - FuelUsedAB50(24)) * CorrFactor50)
            End If

            ' Correction Factor Drag Index 100

        ElseIf DragIndex = 100 Then
            ' DragIndex exactly 100 reads FuelUsedAB100 alone. This column is the end of the 50 to
            ' 100 band and the start of the 100 to 150 band.
            If FuelIndex = 0 Then
                BasicFuelUsed = FuelUsedAB100(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                i = (FuelIndex - 0) / 0.5
                ' Worked: FuelIndex 0.1 gives i = 0.2, and 0 + 100 * 0.2 = 20.
                BasicFuelUsed = CInt(FuelUsedAB100(0) - ((FuelUsedAB100(0) - FuelUsedAB100(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                BasicFuelUsed = FuelUsedAB100(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                ' Worked: FuelIndex 0.6 gives i slightly under 0.2, because 0.6 - 0.5 is not exact
                ' in binary. 100 + 100 * i comes to about 119.99999, and CInt rounds it to 120.
                BasicFuelUsed = CInt(FuelUsedAB100(1) - ((FuelUsedAB100(1) - FuelUsedAB100(2)) * i))
            ElseIf FuelIndex = 1 Then
                BasicFuelUsed = FuelUsedAB100(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(2) - ((FuelUsedAB100(2) - FuelUsedAB100(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB100(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                ' Worked: FuelIndex 1.75 gives i = 0.5, and 295 + 95 * 0.5 = 342.5. CInt rounds
                ' that half to the even 342.
                BasicFuelUsed = CInt(FuelUsedAB100(3) - ((FuelUsedAB100(3) - FuelUsedAB100(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB100(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(4) - ((FuelUsedAB100(4) - FuelUsedAB100(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB100(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                ' Worked: FuelIndex 2.9 gives i of about 0.8, and 470 + 80 * 0.8 = 534.
                BasicFuelUsed = CInt(FuelUsedAB100(5) - ((FuelUsedAB100(5) - FuelUsedAB100(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB100(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(6) - ((FuelUsedAB100(6) - FuelUsedAB100(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB100(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(7) - ((FuelUsedAB100(7) - FuelUsedAB100(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB100(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                ' Worked: FuelIndex 4.2 gives i of about 0.4, and 710 + 85 * 0.4 = 744.
                BasicFuelUsed = CInt(FuelUsedAB100(8) - ((FuelUsedAB100(8) - FuelUsedAB100(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB100(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(9) - ((FuelUsedAB100(9) - FuelUsedAB100(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB100(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                ' Worked: FuelIndex 5.2 gives i of about 0.4, and 880 + 85 * 0.4 = 914.
                BasicFuelUsed = CInt(FuelUsedAB100(10) - ((FuelUsedAB100(10) - FuelUsedAB100(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB100(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(11) - ((FuelUsedAB100(11) - FuelUsedAB100(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB100(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(12) - ((FuelUsedAB100(12) - FuelUsedAB100(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB100(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                ' Worked: FuelIndex 6.6 gives i of about 0.2, and 1150 + 100 * 0.2 = 1170.
                BasicFuelUsed = CInt(FuelUsedAB100(13) - ((FuelUsedAB100(13) - FuelUsedAB100(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB100(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(14) - ((FuelUsedAB100(14) - FuelUsedAB100(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB100(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(15) - ((FuelUsedAB100(15) - FuelUsedAB100(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB100(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                ' Worked: FuelIndex 8.3 gives i of about 0.6, and 1440 + 100 * 0.6 = 1500.
                BasicFuelUsed = CInt(FuelUsedAB100(16) - ((FuelUsedAB100(16) - FuelUsedAB100(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB100(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(17) - ((FuelUsedAB100(17) - FuelUsedAB100(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB100(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(18) - ((FuelUsedAB100(18) - FuelUsedAB100(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB100(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                ' Worked: FuelIndex 9.7 gives i of about 0.4, and 1733 + 92 * 0.4 = 1769.8, which
                ' rounds to 1770.
                BasicFuelUsed = CInt(FuelUsedAB100(19) - ((FuelUsedAB100(19) - FuelUsedAB100(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB100(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(20) - ((FuelUsedAB100(20) - FuelUsedAB100(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB100(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(21) - ((FuelUsedAB100(21) - FuelUsedAB100(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB100(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                ' Worked: FuelIndex 11.25 gives i = 0.5, and 2025 + 100 * 0.5 = 2075.
                BasicFuelUsed = CInt(FuelUsedAB100(22) - ((FuelUsedAB100(22) - FuelUsedAB100(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB100(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB100(23) - ((FuelUsedAB100(23) - FuelUsedAB100(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at drag 100 reads 2225. This is the upper column at FuelIndex 12
                ' for DragIndex 51 to 99 and the lower column for 101 to 149.
                BasicFuelUsed = FuelUsedAB100(24)
            End If

            ' Correction Factor Drag Index 100 - 150

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Worked: DragIndex 120 gives (120 - 100) / 50 = 0.4.
            CorrFactor50 = CDbl(DragIndex - 100) / 50
            ' Same reasoning as the 0 to 50 band: both columns hold 0 at FuelIndex 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = CInt(FuelUsedAB100(0))
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                BasicFuelUsed = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedAB100(0), FuelUsedAB150(0), FuelUsedAB100(1), FuelUsedAB150(1), CorrFactor50))
            ElseIf FuelIndex = 0.5 Then
                ' Worked: DragIndex 125 gives CorrFactor50 = 0.5, and at FuelIndex 0.5 the result
                ' is 100 + (108 - 100) * 0.5 = 104.
                BasicFuelUsed = CInt(FuelUsedAB100(1) + (FuelUsedAB150(1) - FuelUsedAB100(1)) * CorrFactor50)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                BasicFuelUsed = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedAB100(1), FuelUsedAB150(1), FuelUsedAB100(2), FuelUsedAB150(2), CorrFactor50))
            ElseIf FuelIndex = 1 Then
                ' Worked: DragIndex 140 gives 0.8, and at FuelIndex 1 the result is 200 + 15 * 0.8
                ' = 212.
                BasicFuelUsed = CInt(FuelUsedAB100(2) + (FuelUsedAB150(2) - FuelUsedAB100(2)) * CorrFactor50)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                BasicFuelUsed = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedAB100(2), FuelUsedAB150(2), FuelUsedAB100(3), FuelUsedAB150(3), CorrFactor50))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(3) + (FuelUsedAB150(3) - FuelUsedAB100(3)) * CorrFactor50)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                BasicFuelUsed = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedAB100(3), FuelUsedAB150(3), FuelUsedAB100(4), FuelUsedAB150(4), CorrFactor50))
            ElseIf FuelIndex = 2 Then
                ' Worked: DragIndex 110 gives 0.2, and at FuelIndex 2 the result is 390 + 40 * 0.2
                ' = 398.
                BasicFuelUsed = CInt(FuelUsedAB100(4) + (FuelUsedAB150(4) - FuelUsedAB100(4)) * CorrFactor50)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                BasicFuelUsed = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedAB100(4), FuelUsedAB150(4), FuelUsedAB100(5), FuelUsedAB150(5), CorrFactor50))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(5) + (FuelUsedAB150(5) - FuelUsedAB100(5)) * CorrFactor50)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                BasicFuelUsed = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedAB100(5), FuelUsedAB150(5), FuelUsedAB100(6), FuelUsedAB150(6), CorrFactor50))
            ElseIf FuelIndex = 3 Then
                ' Worked: DragIndex 125 at FuelIndex 3 gives 550 + 65 * 0.5 = 582.5. CInt rounds
                ' that half to the even 582.
                BasicFuelUsed = CInt(FuelUsedAB100(6) + (FuelUsedAB150(6) - FuelUsedAB100(6)) * CorrFactor50)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                BasicFuelUsed = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedAB100(6), FuelUsedAB150(6), FuelUsedAB100(7), FuelUsedAB150(7), CorrFactor50))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(7) + (FuelUsedAB150(7) - FuelUsedAB100(7)) * CorrFactor50)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                BasicFuelUsed = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedAB100(7), FuelUsedAB150(7), FuelUsedAB100(8), FuelUsedAB150(8), CorrFactor50))
            ElseIf FuelIndex = 4 Then
                ' Worked: DragIndex 140 at FuelIndex 4 gives 710 + 95 * 0.8 = 786.
                BasicFuelUsed = CInt(FuelUsedAB100(8) + (FuelUsedAB150(8) - FuelUsedAB100(8)) * CorrFactor50)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                ' For FuelIndex 4.25 at DragIndex 120, this call passes lower breakpoint 4, the
                ' values 710 and 805 from entry 8 of the 100 and 150 columns, then 795 and 905
                ' from entry 9, and the fraction 0.4.
                BasicFuelUsed = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedAB100(8), FuelUsedAB150(8), FuelUsedAB100(9), FuelUsedAB150(9), CorrFactor50))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(9) + (FuelUsedAB150(9) - FuelUsedAB100(9)) * CorrFactor50)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                BasicFuelUsed = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedAB100(9), FuelUsedAB150(9), FuelUsedAB100(10), FuelUsedAB150(10), CorrFactor50))
            ElseIf FuelIndex = 5 Then
                ' Worked: DragIndex 110 at FuelIndex 5 gives 880 + 125 * 0.2 = 905.
                BasicFuelUsed = CInt(FuelUsedAB100(10) + (FuelUsedAB150(10) - FuelUsedAB100(10)) * CorrFactor50)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                BasicFuelUsed = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedAB100(10), FuelUsedAB150(10), FuelUsedAB100(11), FuelUsedAB150(11), CorrFactor50))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(11) + (FuelUsedAB150(11) - FuelUsedAB100(11)) * CorrFactor50)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                BasicFuelUsed = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedAB100(11), FuelUsedAB150(11), FuelUsedAB100(12), FuelUsedAB150(12), CorrFactor50))
            ElseIf FuelIndex = 6 Then
                ' Worked: DragIndex 120 at FuelIndex 6 gives 1050 + (1195 - 1050) * 0.4 = 1108.
                BasicFuelUsed = CInt(FuelUsedAB100(12) + (FuelUsedAB150(12) - FuelUsedAB100(12)) * CorrFactor50)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                BasicFuelUsed = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedAB100(12), FuelUsedAB150(12), FuelUsedAB100(13), FuelUsedAB150(13), CorrFactor50))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(13) + (FuelUsedAB150(13) - FuelUsedAB100(13)) * CorrFactor50)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                BasicFuelUsed = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedAB100(13), FuelUsedAB150(13), FuelUsedAB100(14), FuelUsedAB150(14), CorrFactor50))
            ElseIf FuelIndex = 7 Then
                ' Worked: DragIndex 125 at FuelIndex 7 gives 1250 + 155 * 0.5 = 1327.5. CInt
                ' rounds that half to the even 1328, so here the half goes up.
                BasicFuelUsed = CInt(FuelUsedAB100(14) + (FuelUsedAB150(14) - FuelUsedAB100(14)) * CorrFactor50)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                BasicFuelUsed = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedAB100(14), FuelUsedAB150(14), FuelUsedAB100(15), FuelUsedAB150(15), CorrFactor50))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(15) + (FuelUsedAB150(15) - FuelUsedAB100(15)) * CorrFactor50)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                BasicFuelUsed = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedAB100(15), FuelUsedAB150(15), FuelUsedAB100(16), FuelUsedAB150(16), CorrFactor50))
            ElseIf FuelIndex = 8 Then
                ' Worked: DragIndex 140 at FuelIndex 8 gives 1440 + 175 * 0.8 = 1580.
                BasicFuelUsed = CInt(FuelUsedAB100(16) + (FuelUsedAB150(16) - FuelUsedAB100(16)) * CorrFactor50)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                BasicFuelUsed = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedAB100(16), FuelUsedAB150(16), FuelUsedAB100(17), FuelUsedAB150(17), CorrFactor50))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(17) + (FuelUsedAB150(17) - FuelUsedAB100(17)) * CorrFactor50)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                BasicFuelUsed = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedAB100(17), FuelUsedAB150(17), FuelUsedAB100(18), FuelUsedAB150(18), CorrFactor50))
            ElseIf FuelIndex = 9 Then
                ' Worked: DragIndex 110 at FuelIndex 9 gives 1640 + 180 * 0.2 = 1676.
                BasicFuelUsed = CInt(FuelUsedAB100(18) + (FuelUsedAB150(18) - FuelUsedAB100(18)) * CorrFactor50)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                BasicFuelUsed = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedAB100(18), FuelUsedAB150(18), FuelUsedAB100(19), FuelUsedAB150(19), CorrFactor50))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(19) + (FuelUsedAB150(19) - FuelUsedAB100(19)) * CorrFactor50)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                BasicFuelUsed = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedAB100(19), FuelUsedAB150(19), FuelUsedAB100(20), FuelUsedAB150(20), CorrFactor50))
            ElseIf FuelIndex = 10 Then
                ' Worked: DragIndex 125 at FuelIndex 10 gives 1825 + 195 * 0.5 = 1922.5, which
                ' CInt rounds to the even 1922.
                BasicFuelUsed = CInt(FuelUsedAB100(20) + (FuelUsedAB150(20) - FuelUsedAB100(20)) * CorrFactor50)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                BasicFuelUsed = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedAB100(20), FuelUsedAB150(20), FuelUsedAB100(21), FuelUsedAB150(21), CorrFactor50))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(21) + (FuelUsedAB150(21) - FuelUsedAB100(21)) * CorrFactor50)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                BasicFuelUsed = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedAB100(21), FuelUsedAB150(21), FuelUsedAB100(22), FuelUsedAB150(22), CorrFactor50))
            ElseIf FuelIndex = 11 Then
                ' Worked: DragIndex 140 at FuelIndex 11 gives 2025 + 200 * 0.8 = 2185.
                BasicFuelUsed = CInt(FuelUsedAB100(22) + (FuelUsedAB150(22) - FuelUsedAB100(22)) * CorrFactor50)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                BasicFuelUsed = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedAB100(22), FuelUsedAB150(22), FuelUsedAB100(23), FuelUsedAB150(23), CorrFactor50))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = CInt(FuelUsedAB100(23) + (FuelUsedAB150(23) - FuelUsedAB100(23)) * CorrFactor50)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                BasicFuelUsed = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedAB100(23), FuelUsedAB150(23), FuelUsedAB100(24), FuelUsedAB150(24), CorrFactor50))
            ElseIf FuelIndex = 12 Then
                ' Worked: DragIndex 110 at FuelIndex 12 gives 2225 + 213 * 0.2 = 2267.6, which
                ' rounds to 2268.
                BasicFuelUsed = CInt(FuelUsedAB100(24) + (FuelUsedAB150(24) - FuelUsedAB100(24)) * CorrFactor50)
            End If

            ' Correction Factor Drag Index 150

        ElseIf DragIndex = 150 Then
            ' DragIndex exactly 150 reads FuelUsedAB150 alone.
            If FuelIndex = 0 Then
                BasicFuelUsed = FuelUsedAB150(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                i = (FuelIndex - 0) / 0.5
                ' Worked: FuelIndex 0.4 gives i of about 0.8, and 0 + 108 * 0.8 = 86.4, which
                ' rounds to 86.
                BasicFuelUsed = CInt(FuelUsedAB150(0) - ((FuelUsedAB150(0) - FuelUsedAB150(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                BasicFuelUsed = FuelUsedAB150(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(1) - ((FuelUsedAB150(1) - FuelUsedAB150(2)) * i))
            ElseIf FuelIndex = 1 Then
                BasicFuelUsed = FuelUsedAB150(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                ' Worked: FuelIndex 1.25 gives i = 0.5, and 215 + 108 * 0.5 = 269.
                BasicFuelUsed = CInt(FuelUsedAB150(2) - ((FuelUsedAB150(2) - FuelUsedAB150(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB150(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(3) - ((FuelUsedAB150(3) - FuelUsedAB150(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB150(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                ' Worked: FuelIndex 2.2 gives i of about 0.4, and 430 + 93 * 0.4 = 467.2, which
                ' rounds to 467.
                BasicFuelUsed = CInt(FuelUsedAB150(4) - ((FuelUsedAB150(4) - FuelUsedAB150(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB150(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(5) - ((FuelUsedAB150(5) - FuelUsedAB150(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB150(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(6) - ((FuelUsedAB150(6) - FuelUsedAB150(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB150(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                ' Worked: FuelIndex 3.75 gives i = 0.5, and 710 + 95 * 0.5 = 757.5. CInt rounds
                ' that half to the even 758.
                BasicFuelUsed = CInt(FuelUsedAB150(7) - ((FuelUsedAB150(7) - FuelUsedAB150(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB150(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(8) - ((FuelUsedAB150(8) - FuelUsedAB150(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB150(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(9) - ((FuelUsedAB150(9) - FuelUsedAB150(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB150(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                ' Worked: FuelIndex 5.1 gives i of about 0.2, and 1005 + 95 * 0.2 = 1024.
                BasicFuelUsed = CInt(FuelUsedAB150(10) - ((FuelUsedAB150(10) - FuelUsedAB150(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB150(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(11) - ((FuelUsedAB150(11) - FuelUsedAB150(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB150(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(12) - ((FuelUsedAB150(12) - FuelUsedAB150(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB150(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                ' Worked: FuelIndex 6.9 gives i of about 0.8, and 1300 + 105 * 0.8 = 1384.
                BasicFuelUsed = CInt(FuelUsedAB150(13) - ((FuelUsedAB150(13) - FuelUsedAB150(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB150(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(14) - ((FuelUsedAB150(14) - FuelUsedAB150(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB150(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(15) - ((FuelUsedAB150(15) - FuelUsedAB150(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB150(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                ' Worked: FuelIndex 8.4 gives i of about 0.8, and 1615 + 103 * 0.8 = 1697.4, which
                ' rounds to 1697.
                BasicFuelUsed = CInt(FuelUsedAB150(16) - ((FuelUsedAB150(16) - FuelUsedAB150(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB150(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(17) - ((FuelUsedAB150(17) - FuelUsedAB150(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB150(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(18) - ((FuelUsedAB150(18) - FuelUsedAB150(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB150(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(19) - ((FuelUsedAB150(19) - FuelUsedAB150(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB150(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                ' Worked: FuelIndex 10.3 gives i of about 0.6, and 2020 + 103 * 0.6 = 2081.8,
                ' which rounds to 2082.
                BasicFuelUsed = CInt(FuelUsedAB150(20) - ((FuelUsedAB150(20) - FuelUsedAB150(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB150(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(21) - ((FuelUsedAB150(21) - FuelUsedAB150(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB150(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB150(22) - ((FuelUsedAB150(22) - FuelUsedAB150(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB150(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                ' Worked: FuelIndex 11.8 gives i of about 0.6, and 2331 + 107 * 0.6 = 2395.2,
                ' which rounds to 2395.
                BasicFuelUsed = CInt(FuelUsedAB150(23) - ((FuelUsedAB150(23) - FuelUsedAB150(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at drag 150 reads 2438, the value that both neighbouring bands
                ' blend from or toward at that FuelIndex.
                BasicFuelUsed = FuelUsedAB150(24)
            End If

            ' Correction Factor Drag Index 150 - 200

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Worked: DragIndex 190 gives (190 - 150) / 50 = 0.8. This is the last band that uses
            ' the 50-wide fraction.
            CorrFactor50 = CDbl(DragIndex - 150) / 50
            ' Same reasoning as the 0 to 50 band: both columns hold 0 at FuelIndex 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = CInt(FuelUsedAB150(0))
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                BasicFuelUsed = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedAB150(0), FuelUsedAB200(0), FuelUsedAB150(1), FuelUsedAB200(1), CorrFactor50))
            ElseIf FuelIndex = 0.5 Then
                ' Worked: DragIndex 175 gives CorrFactor50 = 0.5, and at FuelIndex 0.5 the result
                ' is 108 + 7 * 0.5 = 111.5. CInt rounds that half to the even 112.
                BasicFuelUsed = CInt(FuelUsedAB150(1) + (FuelUsedAB200(1) - FuelUsedAB150(1)) * CorrFactor50)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                BasicFuelUsed = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedAB150(1), FuelUsedAB200(1), FuelUsedAB150(2), FuelUsedAB200(2), CorrFactor50))
            ElseIf FuelIndex = 1 Then
                ' Worked: DragIndex 160 gives 0.2, and at FuelIndex 1 the result is 215 + 15 * 0.2
                ' = 218.
                BasicFuelUsed = CInt(FuelUsedAB150(2) + (FuelUsedAB200(2) - FuelUsedAB150(2)) * CorrFactor50)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                BasicFuelUsed = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedAB150(2), FuelUsedAB200(2), FuelUsedAB150(3), FuelUsedAB200(3), CorrFactor50))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(3) + (FuelUsedAB200(3) - FuelUsedAB150(3)) * CorrFactor50)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                BasicFuelUsed = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedAB150(3), FuelUsedAB200(3), FuelUsedAB150(4), FuelUsedAB200(4), CorrFactor50))
            ElseIf FuelIndex = 2 Then
                ' Worked: DragIndex 175 at FuelIndex 2 gives 430 + 40 * 0.5 = 450.
                BasicFuelUsed = CInt(FuelUsedAB150(4) + (FuelUsedAB200(4) - FuelUsedAB150(4)) * CorrFactor50)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                BasicFuelUsed = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedAB150(4), FuelUsedAB200(4), FuelUsedAB150(5), FuelUsedAB200(5), CorrFactor50))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(5) + (FuelUsedAB200(5) - FuelUsedAB150(5)) * CorrFactor50)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                BasicFuelUsed = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedAB150(5), FuelUsedAB200(5), FuelUsedAB150(6), FuelUsedAB200(6), CorrFactor50))
            ElseIf FuelIndex = 3 Then
                ' Worked: DragIndex 160 at FuelIndex 3 gives 615 + 65 * 0.2 = 628.
                BasicFuelUsed = CInt(FuelUsedAB150(6) + (FuelUsedAB200(6) - FuelUsedAB150(6)) * CorrFactor50)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                BasicFuelUsed = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedAB150(6), FuelUsedAB200(6), FuelUsedAB150(7), FuelUsedAB200(7), CorrFactor50))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(7) + (FuelUsedAB200(7) - FuelUsedAB150(7)) * CorrFactor50)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                BasicFuelUsed = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedAB150(7), FuelUsedAB200(7), FuelUsedAB150(8), FuelUsedAB200(8), CorrFactor50))
            ElseIf FuelIndex = 4 Then
                ' Worked: DragIndex 175 at FuelIndex 4 gives 805 + 95 * 0.5 = 852.5, which CInt
                ' rounds to the even 852.
                BasicFuelUsed = CInt(FuelUsedAB150(8) + (FuelUsedAB200(8) - FuelUsedAB150(8)) * CorrFactor50)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                BasicFuelUsed = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedAB150(8), FuelUsedAB200(8), FuelUsedAB150(9), FuelUsedAB200(9), CorrFactor50))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(9) + (FuelUsedAB200(9) - FuelUsedAB150(9)) * CorrFactor50)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                ' For FuelIndex 4.75 at DragIndex 190, this call passes lower breakpoint 4.5, the
                ' values 905 and 1015 from entry 9 of the 150 and 200 columns, then 1005 and 1130
                ' from entry 10, and the fraction 0.8.
                BasicFuelUsed = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedAB150(9), FuelUsedAB200(9), FuelUsedAB150(10), FuelUsedAB200(10), CorrFactor50))
            ElseIf FuelIndex = 5 Then
                ' Worked: DragIndex 160 at FuelIndex 5 gives 1005 + 125 * 0.2 = 1030.
                BasicFuelUsed = CInt(FuelUsedAB150(10) + (FuelUsedAB200(10) - FuelUsedAB150(10)) * CorrFactor50)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                BasicFuelUsed = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedAB150(10), FuelUsedAB200(10), FuelUsedAB150(11), FuelUsedAB200(11), CorrFactor50))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(11) + (FuelUsedAB200(11) - FuelUsedAB150(11)) * CorrFactor50)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                BasicFuelUsed = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedAB150(11), FuelUsedAB200(11), FuelUsedAB150(12), FuelUsedAB200(12), CorrFactor50))
            ElseIf FuelIndex = 6 Then
                ' Worked: DragIndex 175 at FuelIndex 6 gives 1195 + 145 * 0.5 = 1267.5, which CInt
                ' rounds to the even 1268.
                BasicFuelUsed = CInt(FuelUsedAB150(12) + (FuelUsedAB200(12) - FuelUsedAB150(12)) * CorrFactor50)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                BasicFuelUsed = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedAB150(12), FuelUsedAB200(12), FuelUsedAB150(13), FuelUsedAB200(13), CorrFactor50))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(13) + (FuelUsedAB200(13) - FuelUsedAB150(13)) * CorrFactor50)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                BasicFuelUsed = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedAB150(13), FuelUsedAB200(13), FuelUsedAB150(14), FuelUsedAB200(14), CorrFactor50))
            ElseIf FuelIndex = 7 Then
                ' Worked: DragIndex 160 at FuelIndex 7 gives 1405 + 155 * 0.2 = 1436.
                BasicFuelUsed = CInt(FuelUsedAB150(14) + (FuelUsedAB200(14) - FuelUsedAB150(14)) * CorrFactor50)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                BasicFuelUsed = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedAB150(14), FuelUsedAB200(14), FuelUsedAB150(15), FuelUsedAB200(15), CorrFactor50))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(15) + (FuelUsedAB200(15) - FuelUsedAB150(15)) * CorrFactor50)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                BasicFuelUsed = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedAB150(15), FuelUsedAB200(15), FuelUsedAB150(16), FuelUsedAB200(16), CorrFactor50))
            ElseIf FuelIndex = 8 Then
                ' Worked: DragIndex 175 at FuelIndex 8 gives 1615 + 175 * 0.5 = 1702.5, which CInt
                ' rounds to the even 1702.
                BasicFuelUsed = CInt(FuelUsedAB150(16) + (FuelUsedAB200(16) - FuelUsedAB150(16)) * CorrFactor50)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                BasicFuelUsed = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedAB150(16), FuelUsedAB200(16), FuelUsedAB150(17), FuelUsedAB200(17), CorrFactor50))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(17) + (FuelUsedAB200(17) - FuelUsedAB150(17)) * CorrFactor50)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                BasicFuelUsed = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedAB150(17), FuelUsedAB200(17), FuelUsedAB150(18), FuelUsedAB200(18), CorrFactor50))
            ElseIf FuelIndex = 9 Then
                ' Worked: DragIndex 160 at FuelIndex 9 gives 1820 + 180 * 0.2 = 1856.
                BasicFuelUsed = CInt(FuelUsedAB150(18) + (FuelUsedAB200(18) - FuelUsedAB150(18)) * CorrFactor50)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                BasicFuelUsed = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedAB150(18), FuelUsedAB200(18), FuelUsedAB150(19), FuelUsedAB200(19), CorrFactor50))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(19) + (FuelUsedAB200(19) - FuelUsedAB150(19)) * CorrFactor50)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                BasicFuelUsed = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedAB150(19), FuelUsedAB200(19), FuelUsedAB150(20), FuelUsedAB200(20), CorrFactor50))
            ElseIf FuelIndex = 10 Then
                ' Worked: DragIndex 190 at FuelIndex 10 gives 2020 + (2215 - 2020) * 0.8 = 2176.
                BasicFuelUsed = CInt(FuelUsedAB150(20) + (FuelUsedAB200(20) - FuelUsedAB150(20)) * CorrFactor50)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                BasicFuelUsed = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedAB150(20), FuelUsedAB200(20), FuelUsedAB150(21), FuelUsedAB200(21), CorrFactor50))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(21) + (FuelUsedAB200(21) - FuelUsedAB150(21)) * CorrFactor50)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                BasicFuelUsed = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedAB150(21), FuelUsedAB200(21), FuelUsedAB150(22), FuelUsedAB200(22), CorrFactor50))
            ElseIf FuelIndex = 11 Then
                ' Worked: DragIndex 175 at FuelIndex 11 gives 2225 + 200 * 0.5 = 2325.
                BasicFuelUsed = CInt(FuelUsedAB150(22) + (FuelUsedAB200(22) - FuelUsedAB150(22)) * CorrFactor50)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                BasicFuelUsed = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedAB150(22), FuelUsedAB200(22), FuelUsedAB150(23), FuelUsedAB200(23), CorrFactor50))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = CInt(FuelUsedAB150(23) + (FuelUsedAB200(23) - FuelUsedAB150(23)) * CorrFactor50)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                BasicFuelUsed = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedAB150(23), FuelUsedAB200(23), FuelUsedAB150(24), FuelUsedAB200(24), CorrFactor50))
            ElseIf FuelIndex = 12 Then
                ' Worked: DragIndex 160 at FuelIndex 12 gives 2438 + 212 * 0.2 = 2480.4, which
                ' rounds to 2480. DragIndex 199 gives 2438 + 212 * 0.98 = 2645.76, which rounds to
                ' 2646, just below the 2650 read at 200.
                BasicFuelUsed = CInt(FuelUsedAB150(24) + (FuelUsedAB200(24) - FuelUsedAB150(24)) * CorrFactor50)
            End If

            ' Correction Factor Drag Index 200

        ElseIf DragIndex = 200 Then
            ' DragIndex exactly 200 reads FuelUsedAB200 alone. Here the column spacing changes
            ' from 50 to 100.
            If FuelIndex = 0 Then
                BasicFuelUsed = FuelUsedAB200(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                i = (FuelIndex - 0) / 0.5
                ' Worked: FuelIndex 0.3 gives i of about 0.6, and 0 + 115 * 0.6 comes to about 69,
                ' which CInt gives as 69.
                BasicFuelUsed = CInt(FuelUsedAB200(0) - ((FuelUsedAB200(0) - FuelUsedAB200(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                BasicFuelUsed = FuelUsedAB200(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                ' Worked: FuelIndex 0.8 gives i of about 0.6, and 115 + 115 * 0.6 = 184.
                BasicFuelUsed = CInt(FuelUsedAB200(1) - ((FuelUsedAB200(1) - FuelUsedAB200(2)) * i))
            ElseIf FuelIndex = 1 Then
                BasicFuelUsed = FuelUsedAB200(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(2) - ((FuelUsedAB200(2) - FuelUsedAB200(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB200(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                ' Worked: FuelIndex 1.9 gives i of about 0.8, and 350 + 120 * 0.8 = 446.
                BasicFuelUsed = CInt(FuelUsedAB200(3) - ((FuelUsedAB200(3) - FuelUsedAB200(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB200(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(4) - ((FuelUsedAB200(4) - FuelUsedAB200(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB200(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(5) - ((FuelUsedAB200(5) - FuelUsedAB200(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB200(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                ' Worked: FuelIndex 3.25 gives i = 0.5, and 680 + 110 * 0.5 = 735.
                BasicFuelUsed = CInt(FuelUsedAB200(6) - ((FuelUsedAB200(6) - FuelUsedAB200(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB200(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(7) - ((FuelUsedAB200(7) - FuelUsedAB200(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB200(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(8) - ((FuelUsedAB200(8) - FuelUsedAB200(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB200(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                ' Worked: FuelIndex 4.9 gives i of about 0.8, and 1015 + 115 * 0.8 = 1107.
                BasicFuelUsed = CInt(FuelUsedAB200(9) - ((FuelUsedAB200(9) - FuelUsedAB200(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB200(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(10) - ((FuelUsedAB200(10) - FuelUsedAB200(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB200(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(11) - ((FuelUsedAB200(11) - FuelUsedAB200(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB200(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                ' Worked: FuelIndex 6.4 gives i of about 0.8, and 1340 + 110 * 0.8 = 1428.
                BasicFuelUsed = CInt(FuelUsedAB200(12) - ((FuelUsedAB200(12) - FuelUsedAB200(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB200(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(13) - ((FuelUsedAB200(13) - FuelUsedAB200(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB200(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(14) - ((FuelUsedAB200(14) - FuelUsedAB200(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB200(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                ' Worked: FuelIndex 7.75 gives i = 0.5, and 1675 + 115 * 0.5 = 1732.5, which CInt
                ' rounds to the even 1732.
                BasicFuelUsed = CInt(FuelUsedAB200(15) - ((FuelUsedAB200(15) - FuelUsedAB200(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB200(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(16) - ((FuelUsedAB200(16) - FuelUsedAB200(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB200(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(17) - ((FuelUsedAB200(17) - FuelUsedAB200(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB200(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                ' Worked: FuelIndex 9.1 gives i of about 0.2, and 2000 + 108 * 0.2 = 2021.6, which
                ' rounds to 2022.
                BasicFuelUsed = CInt(FuelUsedAB200(18) - ((FuelUsedAB200(18) - FuelUsedAB200(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB200(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(19) - ((FuelUsedAB200(19) - FuelUsedAB200(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB200(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(20) - ((FuelUsedAB200(20) - FuelUsedAB200(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB200(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(21) - ((FuelUsedAB200(21) - FuelUsedAB200(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB200(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                ' Worked: FuelIndex 11.4 gives i of about 0.8, and 2425 + 113 * 0.8 = 2515.4,
                ' which rounds to 2515.
                BasicFuelUsed = CInt(FuelUsedAB200(22) - ((FuelUsedAB200(22) - FuelUsedAB200(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB200(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB200(23) - ((FuelUsedAB200(23) - FuelUsedAB200(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at drag 200 reads 2650, the largest value in this table.
                BasicFuelUsed = FuelUsedAB200(24)
            End If

            ' Correction Factor Drag Index 200 - 300

        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' From 200 upward the charted drag columns are 100 apart, so this fraction divides by
            ' 100 instead of 50. DragIndex 250 gives 0.5 and DragIndex 280 gives 0.8. Dividing by
            ' 50 would give 1.0 at 250 and 1.6 at 280, which lands on or past the 300 column. Any
            ' band added between existing columns needs its divisor set to that band's own width.
            CorrFactor100 = CDbl(DragIndex - 200) / 100
            ' Same reasoning as the 0 to 50 band: both columns hold 0 at FuelIndex 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = CInt(FuelUsedAB200(0))
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                ' Same argument order as the 0 to 50 band, but the last argument is CorrFactor100.
                ' Passing CorrFactor50 here would leave it at whatever an earlier band set, or 0.
                BasicFuelUsed = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedAB200(0), FuelUsedAB300(0), FuelUsedAB200(1), FuelUsedAB300(1), CorrFactor100))
            ElseIf FuelIndex = 0.5 Then
                ' Worked: DragIndex 280 gives CorrFactor100 = 0.8, and at FuelIndex 0.5 the result
                ' is 115 + (120 - 115) * 0.8 = 119.
                BasicFuelUsed = CInt(FuelUsedAB200(1) + (FuelUsedAB300(1) - FuelUsedAB200(1)) * CorrFactor100)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                BasicFuelUsed = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedAB200(1), FuelUsedAB300(1), FuelUsedAB200(2), FuelUsedAB300(2), CorrFactor100))
            ElseIf FuelIndex = 1 Then
                ' Worked: DragIndex 220 gives 0.2, and at FuelIndex 1 the result is 230 + 10 * 0.2
                ' = 232.
                BasicFuelUsed = CInt(FuelUsedAB200(2) + (FuelUsedAB300(2) - FuelUsedAB200(2)) * CorrFactor100)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                BasicFuelUsed = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedAB200(2), FuelUsedAB300(2), FuelUsedAB200(3), FuelUsedAB300(3), CorrFactor100))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(3) + (FuelUsedAB300(3) - FuelUsedAB200(3)) * CorrFactor100)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                BasicFuelUsed = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedAB200(3), FuelUsedAB300(3), FuelUsedAB200(4), FuelUsedAB300(4), CorrFactor100))
            ElseIf FuelIndex = 2 Then
                ' Worked: DragIndex 250 at FuelIndex 2 gives 470 + 25 * 0.5 = 482.5, which CInt
                ' rounds to the even 482.
                BasicFuelUsed = CInt(FuelUsedAB200(4) + (FuelUsedAB300(4) - FuelUsedAB200(4)) * CorrFactor100)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                BasicFuelUsed = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedAB200(4), FuelUsedAB300(4), FuelUsedAB200(5), FuelUsedAB300(5), CorrFactor100))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(5) + (FuelUsedAB300(5) - FuelUsedAB200(5)) * CorrFactor100)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                BasicFuelUsed = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedAB200(5), FuelUsedAB300(5), FuelUsedAB200(6), FuelUsedAB300(6), CorrFactor100))
            ElseIf FuelIndex = 3 Then
                ' Worked: DragIndex 280 at FuelIndex 3 gives 680 + 100 * 0.8 = 760.
                BasicFuelUsed = CInt(FuelUsedAB200(6) + (FuelUsedAB300(6) - FuelUsedAB200(6)) * CorrFactor100)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                BasicFuelUsed = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedAB200(6), FuelUsedAB300(6), FuelUsedAB200(7), FuelUsedAB300(7), CorrFactor100))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(7) + (FuelUsedAB300(7) - FuelUsedAB200(7)) * CorrFactor100)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                BasicFuelUsed = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedAB200(7), FuelUsedAB300(7), FuelUsedAB200(8), FuelUsedAB300(8), CorrFactor100))
            ElseIf FuelIndex = 4 Then
                ' Worked: DragIndex 220 at FuelIndex 4 gives 900 + 170 * 0.2 = 934.
                BasicFuelUsed = CInt(FuelUsedAB200(8) + (FuelUsedAB300(8) - FuelUsedAB200(8)) * CorrFactor100)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                BasicFuelUsed = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedAB200(8), FuelUsedAB300(8), FuelUsedAB200(9), FuelUsedAB300(9), CorrFactor100))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(9) + (FuelUsedAB300(9) - FuelUsedAB200(9)) * CorrFactor100)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                BasicFuelUsed = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedAB200(9), FuelUsedAB300(9), FuelUsedAB200(10), FuelUsedAB300(10), CorrFactor100))
            ElseIf FuelIndex = 5 Then
                ' Worked: DragIndex 250 at FuelIndex 5 gives 1130 + (1370 - 1130) * 0.5 = 1250.
                BasicFuelUsed = CInt(FuelUsedAB200(10) + (FuelUsedAB300(10) - FuelUsedAB200(10)) * CorrFactor100)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                ' For FuelIndex 5.25 at DragIndex 250, this call passes lower breakpoint 5, the
                ' values 1130 and 1370 from entry 10 of the 200 and 300 columns, then 1235 and
                ' 1515 from entry 11, and the fraction 0.5.
                BasicFuelUsed = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedAB200(10), FuelUsedAB300(10), FuelUsedAB200(11), FuelUsedAB300(11), CorrFactor100))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(11) + (FuelUsedAB300(11) - FuelUsedAB200(11)) * CorrFactor100)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                BasicFuelUsed = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedAB200(11), FuelUsedAB300(11), FuelUsedAB200(12), FuelUsedAB300(12), CorrFactor100))
            ElseIf FuelIndex = 6 Then
                ' Worked: DragIndex 280 at FuelIndex 6 gives 1340 + 320 * 0.8 = 1596.
                BasicFuelUsed = CInt(FuelUsedAB200(12) + (FuelUsedAB300(12) - FuelUsedAB200(12)) * CorrFactor100)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                BasicFuelUsed = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedAB200(12), FuelUsedAB300(12), FuelUsedAB200(13), FuelUsedAB300(13), CorrFactor100))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(13) + (FuelUsedAB300(13) - FuelUsedAB200(13)) * CorrFactor100)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                BasicFuelUsed = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedAB200(13), FuelUsedAB300(13), FuelUsedAB200(14), FuelUsedAB300(14), CorrFactor100))
            ElseIf FuelIndex = 7 Then
                ' Worked: DragIndex 220 at FuelIndex 7 gives 1560 + 390 * 0.2 = 1638.
                BasicFuelUsed = CInt(FuelUsedAB200(14) + (FuelUsedAB300(14) - FuelUsedAB200(14)) * CorrFactor100)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                BasicFuelUsed = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedAB200(14), FuelUsedAB300(14), FuelUsedAB200(15), FuelUsedAB300(15), CorrFactor100))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(15) + (FuelUsedAB300(15) - FuelUsedAB200(15)) * CorrFactor100)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                BasicFuelUsed = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedAB200(15), FuelUsedAB300(15), FuelUsedAB200(16), FuelUsedAB300(16), CorrFactor100))
            ElseIf FuelIndex = 8 Then
                ' Worked: DragIndex 250 at FuelIndex 8 gives 1790 + 470 * 0.5 = 2025.
                BasicFuelUsed = CInt(FuelUsedAB200(16) + (FuelUsedAB300(16) - FuelUsedAB200(16)) * CorrFactor100)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                BasicFuelUsed = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedAB200(16), FuelUsedAB300(16), FuelUsedAB200(17), FuelUsedAB300(17), CorrFactor100))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(17) + (FuelUsedAB300(17) - FuelUsedAB200(17)) * CorrFactor100)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                BasicFuelUsed = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedAB200(17), FuelUsedAB300(17), FuelUsedAB200(18), FuelUsedAB300(18), CorrFactor100))
            ElseIf FuelIndex = 9 Then
                ' Worked: DragIndex 280 at FuelIndex 9 gives 2000 + 560 * 0.8 = 2448.
                BasicFuelUsed = CInt(FuelUsedAB200(18) + (FuelUsedAB300(18) - FuelUsedAB200(18)) * CorrFactor100)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                BasicFuelUsed = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedAB200(18), FuelUsedAB300(18), FuelUsedAB200(19), FuelUsedAB300(19), CorrFactor100))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(19) + (FuelUsedAB300(19) - FuelUsedAB200(19)) * CorrFactor100)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                BasicFuelUsed = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedAB200(19), FuelUsedAB300(19), FuelUsedAB200(20), FuelUsedAB300(20), CorrFactor100))
            ElseIf FuelIndex = 10 Then
                ' Worked: DragIndex 220 at FuelIndex 10 gives 2215 + 645 * 0.2 = 2344. DragIndex
                ' 201 gives 2215 + 645 * 0.01 = 2221.45, which rounds to 2221, close to the 2215
                ' read at 200.
                BasicFuelUsed = CInt(FuelUsedAB200(20) + (FuelUsedAB300(20) - FuelUsedAB200(20)) * CorrFactor100)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                BasicFuelUsed = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedAB200(20), FuelUsedAB300(20), FuelUsedAB200(21), FuelUsedAB300(21), CorrFactor100))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(21) + (FuelUsedAB300(21) - FuelUsedAB200(21)) * CorrFactor100)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                BasicFuelUsed = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedAB200(21), FuelUsedAB300(21), FuelUsedAB200(22), FuelUsedAB300(22), CorrFactor100))
            ElseIf FuelIndex = 11 Then
                ' Worked: DragIndex 250 at FuelIndex 11 gives 2425 + 755 * 0.5 = 2802.5, which
                ' CInt rounds to the even 2802.
                BasicFuelUsed = CInt(FuelUsedAB200(22) + (FuelUsedAB300(22) - FuelUsedAB200(22)) * CorrFactor100)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                BasicFuelUsed = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedAB200(22), FuelUsedAB300(22), FuelUsedAB200(23), FuelUsedAB300(23), CorrFactor100))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = CInt(FuelUsedAB200(23) + (FuelUsedAB300(23) - FuelUsedAB200(23)) * CorrFactor100)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                BasicFuelUsed = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedAB200(23), FuelUsedAB300(23), FuelUsedAB200(24), FuelUsedAB300(24), CorrFactor100))
            ElseIf FuelIndex = 12 Then
                ' Worked: DragIndex 250 at FuelIndex 12 gives 2650 + (3180 - 2650) * 0.5 = 2915.
                BasicFuelUsed = CInt(FuelUsedAB200(24) + (FuelUsedAB300(24) - FuelUsedAB200(24)) * CorrFactor100)
            End If

            ' Correction Factor Drag Index 300

        ElseIf DragIndex = 300 Then
            ' DragIndex exactly 300 reads FuelUsedAB300 alone. This includes the flat stretch from
            ' FuelIndex 11 to 12.
            If FuelIndex = 0 Then
                BasicFuelUsed = FuelUsedAB300(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                i = (FuelIndex - 0) / 0.5
                ' Worked: FuelIndex 0.2 gives i of about 0.4, and 0 + 120 * 0.4 = 48.
                BasicFuelUsed = CInt(FuelUsedAB300(0) - ((FuelUsedAB300(0) - FuelUsedAB300(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                BasicFuelUsed = FuelUsedAB300(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(1) - ((FuelUsedAB300(1) - FuelUsedAB300(2)) * i))
            ElseIf FuelIndex = 1 Then
                BasicFuelUsed = FuelUsedAB300(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(2) - ((FuelUsedAB300(2) - FuelUsedAB300(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB300(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                ' Worked: FuelIndex 1.6 gives i of about 0.2, and 368 + 127 * 0.2 = 393.4, which
                ' rounds to 393.
                BasicFuelUsed = CInt(FuelUsedAB300(3) - ((FuelUsedAB300(3) - FuelUsedAB300(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB300(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(4) - ((FuelUsedAB300(4) - FuelUsedAB300(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB300(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(5) - ((FuelUsedAB300(5) - FuelUsedAB300(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB300(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                ' Worked: FuelIndex 3.1 gives i of about 0.2, and 780 + 145 * 0.2 = 809.
                BasicFuelUsed = CInt(FuelUsedAB300(6) - ((FuelUsedAB300(6) - FuelUsedAB300(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB300(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(7) - ((FuelUsedAB300(7) - FuelUsedAB300(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB300(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(8) - ((FuelUsedAB300(8) - FuelUsedAB300(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB300(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                ' Worked: FuelIndex 4.8 gives i of about 0.6, and 1220 + 150 * 0.6 = 1310.
                BasicFuelUsed = CInt(FuelUsedAB300(9) - ((FuelUsedAB300(9) - FuelUsedAB300(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB300(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(10) - ((FuelUsedAB300(10) - FuelUsedAB300(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB300(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(11) - ((FuelUsedAB300(11) - FuelUsedAB300(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB300(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                ' Worked: FuelIndex 6.25 gives i = 0.5, and 1660 + 145 * 0.5 = 1732.5, which CInt
                ' rounds to the even 1732.
                BasicFuelUsed = CInt(FuelUsedAB300(12) - ((FuelUsedAB300(12) - FuelUsedAB300(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB300(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(13) - ((FuelUsedAB300(13) - FuelUsedAB300(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB300(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(14) - ((FuelUsedAB300(14) - FuelUsedAB300(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB300(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                ' Worked: FuelIndex 7.6 gives i of about 0.2, and 2105 + 155 * 0.2 = 2136.
                BasicFuelUsed = CInt(FuelUsedAB300(15) - ((FuelUsedAB300(15) - FuelUsedAB300(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB300(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(16) - ((FuelUsedAB300(16) - FuelUsedAB300(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB300(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(17) - ((FuelUsedAB300(17) - FuelUsedAB300(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB300(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                ' Worked: FuelIndex 9.4 gives i of about 0.8, and 2560 + 150 * 0.8 = 2680.
                BasicFuelUsed = CInt(FuelUsedAB300(18) - ((FuelUsedAB300(18) - FuelUsedAB300(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB300(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(19) - ((FuelUsedAB300(19) - FuelUsedAB300(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB300(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(20) - ((FuelUsedAB300(20) - FuelUsedAB300(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB300(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                ' Worked: FuelIndex 10.75 gives i = 0.5, and 3020 + 160 * 0.5 = 3100. This is the
                ' last stretch of the 300 column that still rises.
                BasicFuelUsed = CInt(FuelUsedAB300(21) - ((FuelUsedAB300(21) - FuelUsedAB300(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB300(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                ' Entries 22 and 23 are equal, so this blend returns 3180 for any FuelIndex
                ' between 11 and 11.5.
                BasicFuelUsed = CInt(FuelUsedAB300(22) - ((FuelUsedAB300(22) - FuelUsedAB300(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB300(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB300(23) - ((FuelUsedAB300(23) - FuelUsedAB300(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at drag 300 reads 3180, the same as FuelIndex 11 and 11.5.
                BasicFuelUsed = FuelUsedAB300(24)
            End If

            ' Correction Factor Drag Index 300 - 400

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Worked: DragIndex 350 gives (350 - 300) / 100 = 0.5. DragIndex 301 gives 0.01 and
            ' DragIndex 399 gives 0.99.
            CorrFactor100 = CDbl(DragIndex - 300) / 100
            ' Same reasoning as the 0 to 50 band: both columns hold 0 at FuelIndex 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = CInt(FuelUsedAB300(0))
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                BasicFuelUsed = CInt(Interpolate(0, 0.5, FuelIndex, FuelUsedAB300(0), FuelUsedAB400(0), FuelUsedAB300(1), FuelUsedAB400(1), CorrFactor100))
            ElseIf FuelIndex = 0.5 Then
                ' Worked: DragIndex 320 gives CorrFactor100 = 0.2, and at FuelIndex 0.5 the result
                ' is 120 + (125 - 120) * 0.2 = 121.
                BasicFuelUsed = CInt(FuelUsedAB300(1) + (FuelUsedAB400(1) - FuelUsedAB300(1)) * CorrFactor100)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                BasicFuelUsed = CInt(Interpolate(0.5, 0.5, FuelIndex, FuelUsedAB300(1), FuelUsedAB400(1), FuelUsedAB300(2), FuelUsedAB400(2), CorrFactor100))
            ElseIf FuelIndex = 1 Then
                ' Worked: DragIndex 380 gives 0.8, and at FuelIndex 1 the result is 240 + 10 * 0.8
                ' = 248.
                BasicFuelUsed = CInt(FuelUsedAB300(2) + (FuelUsedAB400(2) - FuelUsedAB300(2)) * CorrFactor100)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                BasicFuelUsed = CInt(Interpolate(1, 0.5, FuelIndex, FuelUsedAB300(2), FuelUsedAB400(2), FuelUsedAB300(3), FuelUsedAB400(3), CorrFactor100))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(3) + (FuelUsedAB400(3) - FuelUsedAB300(3)) * CorrFactor100)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                BasicFuelUsed = CInt(Interpolate(1.5, 0.5, FuelIndex, FuelUsedAB300(3), FuelUsedAB400(3), FuelUsedAB300(4), FuelUsedAB400(4), CorrFactor100))
            ElseIf FuelIndex = 2 Then
                ' Worked: DragIndex 350 at FuelIndex 2 gives 495 + 15 * 0.5 = 502.5, which CInt
                ' rounds to the even 502.
                BasicFuelUsed = CInt(FuelUsedAB300(4) + (FuelUsedAB400(4) - FuelUsedAB300(4)) * CorrFactor100)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                BasicFuelUsed = CInt(Interpolate(2, 0.5, FuelIndex, FuelUsedAB300(4), FuelUsedAB400(4), FuelUsedAB300(5), FuelUsedAB400(5), CorrFactor100))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(5) + (FuelUsedAB400(5) - FuelUsedAB300(5)) * CorrFactor100)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                BasicFuelUsed = CInt(Interpolate(2.5, 0.5, FuelIndex, FuelUsedAB300(5), FuelUsedAB400(5), FuelUsedAB300(6), FuelUsedAB400(6), CorrFactor100))
            ElseIf FuelIndex = 3 Then
                ' Worked: DragIndex 320 at FuelIndex 3 gives 780 + 60 * 0.2 = 792.
                BasicFuelUsed = CInt(FuelUsedAB300(6) + (FuelUsedAB400(6) - FuelUsedAB300(6)) * CorrFactor100)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                BasicFuelUsed = CInt(Interpolate(3, 0.5, FuelIndex, FuelUsedAB300(6), FuelUsedAB400(6), FuelUsedAB300(7), FuelUsedAB400(7), CorrFactor100))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(7) + (FuelUsedAB400(7) - FuelUsedAB300(7)) * CorrFactor100)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                BasicFuelUsed = CInt(Interpolate(3.5, 0.5, FuelIndex, FuelUsedAB300(7), FuelUsedAB400(7), FuelUsedAB300(8), FuelUsedAB400(8), CorrFactor100))
            ElseIf FuelIndex = 4 Then
                ' Worked: DragIndex 380 at FuelIndex 4 gives 1070 + 90 * 0.8 = 1142.
                BasicFuelUsed = CInt(FuelUsedAB300(8) + (FuelUsedAB400(8) - FuelUsedAB300(8)) * CorrFactor100)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                BasicFuelUsed = CInt(Interpolate(4, 0.5, FuelIndex, FuelUsedAB300(8), FuelUsedAB400(8), FuelUsedAB300(9), FuelUsedAB400(9), CorrFactor100))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(9) + (FuelUsedAB400(9) - FuelUsedAB300(9)) * CorrFactor100)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                BasicFuelUsed = CInt(Interpolate(4.5, 0.5, FuelIndex, FuelUsedAB300(9), FuelUsedAB400(9), FuelUsedAB300(10), FuelUsedAB400(10), CorrFactor100))
            ElseIf FuelIndex = 5 Then
                ' Worked: DragIndex 350 at FuelIndex 5 gives 1370 + 130 * 0.5 = 1435.
                BasicFuelUsed = CInt(FuelUsedAB300(10) + (FuelUsedAB400(10) - FuelUsedAB300(10)) * CorrFactor100)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                BasicFuelUsed = CInt(Interpolate(5, 0.5, FuelIndex, FuelUsedAB300(10), FuelUsedAB400(10), FuelUsedAB300(11), FuelUsedAB400(11), CorrFactor100))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(11) + (FuelUsedAB400(11) - FuelUsedAB300(11)) * CorrFactor100)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                BasicFuelUsed = CInt(Interpolate(5.5, 0.5, FuelIndex, FuelUsedAB300(11), FuelUsedAB400(11), FuelUsedAB300(12), FuelUsedAB400(12), CorrFactor100))
            ElseIf FuelIndex = 6 Then
                ' Worked: DragIndex 320 at FuelIndex 6 gives 1660 + 180 * 0.2 = 1696.
                BasicFuelUsed = CInt(FuelUsedAB300(12) + (FuelUsedAB400(12) - FuelUsedAB300(12)) * CorrFactor100)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                BasicFuelUsed = CInt(Interpolate(6, 0.5, FuelIndex, FuelUsedAB300(12), FuelUsedAB400(12), FuelUsedAB300(13), FuelUsedAB400(13), CorrFactor100))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(13) + (FuelUsedAB400(13) - FuelUsedAB300(13)) * CorrFactor100)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                BasicFuelUsed = CInt(Interpolate(6.5, 0.5, FuelIndex, FuelUsedAB300(13), FuelUsedAB400(13), FuelUsedAB300(14), FuelUsedAB400(14), CorrFactor100))
            ElseIf FuelIndex = 7 Then
                ' Worked: DragIndex 380 at FuelIndex 7 gives 1950 + 230 * 0.8 = 2134.
                BasicFuelUsed = CInt(FuelUsedAB300(14) + (FuelUsedAB400(14) - FuelUsedAB300(14)) * CorrFactor100)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                BasicFuelUsed = CInt(Interpolate(7, 0.5, FuelIndex, FuelUsedAB300(14), FuelUsedAB400(14), FuelUsedAB300(15), FuelUsedAB400(15), CorrFactor100))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(15) + (FuelUsedAB400(15) - FuelUsedAB300(15)) * CorrFactor100)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                BasicFuelUsed = CInt(Interpolate(7.5, 0.5, FuelIndex, FuelUsedAB300(15), FuelUsedAB400(15), FuelUsedAB300(16), FuelUsedAB400(16), CorrFactor100))
            ElseIf FuelIndex = 8 Then
                ' Worked: DragIndex 350 at FuelIndex 8 gives 2260 + 260 * 0.5 = 2390.
                BasicFuelUsed = CInt(FuelUsedAB300(16) + (FuelUsedAB400(16) - FuelUsedAB300(16)) * CorrFactor100)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                BasicFuelUsed = CInt(Interpolate(8, 0.5, FuelIndex, FuelUsedAB300(16), FuelUsedAB400(16), FuelUsedAB300(17), FuelUsedAB400(17), CorrFactor100))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(17) + (FuelUsedAB400(17) - FuelUsedAB300(17)) * CorrFactor100)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                BasicFuelUsed = CInt(Interpolate(8.5, 0.5, FuelIndex, FuelUsedAB300(17), FuelUsedAB400(17), FuelUsedAB300(18), FuelUsedAB400(18), CorrFactor100))
            ElseIf FuelIndex = 9 Then
                ' Worked: DragIndex 320 at FuelIndex 9 gives 2560 + 280 * 0.2 = 2616.
                BasicFuelUsed = CInt(FuelUsedAB300(18) + (FuelUsedAB400(18) - FuelUsedAB300(18)) * CorrFactor100)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                BasicFuelUsed = CInt(Interpolate(9, 0.5, FuelIndex, FuelUsedAB300(18), FuelUsedAB400(18), FuelUsedAB300(19), FuelUsedAB400(19), CorrFactor100))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(19) + (FuelUsedAB400(19) - FuelUsedAB300(19)) * CorrFactor100)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                BasicFuelUsed = CInt(Interpolate(9.5, 0.5, FuelIndex, FuelUsedAB300(19), FuelUsedAB400(19), FuelUsedAB300(20), FuelUsedAB400(20), CorrFactor100))
            ElseIf FuelIndex = 10 Then
                ' Worked: DragIndex 350 at FuelIndex 10 gives 2860 + (3200 - 2860) * 0.5 = 3030.
                BasicFuelUsed = CInt(FuelUsedAB300(20) + (FuelUsedAB400(20) - FuelUsedAB300(20)) * CorrFactor100)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                BasicFuelUsed = CInt(Interpolate(10, 0.5, FuelIndex, FuelUsedAB300(20), FuelUsedAB400(20), FuelUsedAB300(21), FuelUsedAB400(21), CorrFactor100))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = CInt(FuelUsedAB300(21) + (FuelUsedAB400(21) - FuelUsedAB300(21)) * CorrFactor100)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                BasicFuelUsed = CInt(Interpolate(10.5, 0.5, FuelIndex, FuelUsedAB300(21), FuelUsedAB400(21), FuelUsedAB300(22), FuelUsedAB400(22), CorrFactor100))
            ElseIf FuelIndex = 11 Then
                ' Worked: DragIndex 380 at FuelIndex 11 gives 3180 + 20 * 0.8 = 3196. From
                ' FuelIndex 11 upward the gap between the two columns is only 20, so DragIndex
                ' changes the result by at most 20 here.
                BasicFuelUsed = CInt(FuelUsedAB300(22) + (FuelUsedAB400(22) - FuelUsedAB300(22)) * CorrFactor100)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                BasicFuelUsed = CInt(Interpolate(11, 0.5, FuelIndex, FuelUsedAB300(22), FuelUsedAB400(22), FuelUsedAB300(23), FuelUsedAB400(23), CorrFactor100))
            ElseIf FuelIndex = 11.5 Then
                ' Both entries are 3180 and 3200 again, so for any DragIndex from 301 to 399 the
                ' value stays between 3180 and 3200. DragIndex 301 gives 3180.2, which rounds to
                ' 3180.
                BasicFuelUsed = CInt(FuelUsedAB300(23) + (FuelUsedAB400(23) - FuelUsedAB300(23)) * CorrFactor100)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                ' For any FuelIndex here, the pair passed for the lower fuel breakpoint, 3180 and
                ' 3200, equals the pair passed for the upper one. Both fuel ends therefore present
                ' the same two drag values, and only the last argument, CorrFactor100, tells them
                ' apart.
                BasicFuelUsed = CInt(Interpolate(11.5, 0.5, FuelIndex, FuelUsedAB300(23), FuelUsedAB400(23), FuelUsedAB300(24), FuelUsedAB400(24), CorrFactor100))
            ElseIf FuelIndex = 12 Then
                ' Worked: DragIndex 350 at FuelIndex 12 gives 3180 + (3200 - 3180) * 0.5 = 3190.
                BasicFuelUsed = CInt(FuelUsedAB300(24) + (FuelUsedAB400(24) - FuelUsedAB300(24)) * CorrFactor100)
            End If

            ' Correction Factor Drag Index 400

        ElseIf DragIndex = 400 Then
            ' DragIndex exactly 400 is the top column. DragIndex 401 or more matches no branch and
            ' leaves the result at 0.
            If FuelIndex = 0 Then
                BasicFuelUsed = FuelUsedAB400(0)
            ElseIf FuelIndex > 0 And FuelIndex < 0.5 Then
                i = (FuelIndex - 0) / 0.5
                ' Worked: FuelIndex 0.1 gives i = 0.2, and 0 + 125 * 0.2 = 25.
                BasicFuelUsed = CInt(FuelUsedAB400(0) - ((FuelUsedAB400(0) - FuelUsedAB400(1)) * i))
            ElseIf FuelIndex = 0.5 Then
                BasicFuelUsed = FuelUsedAB400(1)
            ElseIf FuelIndex > 0.5 And FuelIndex < 1 Then
                i = (FuelIndex - 0.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(1) - ((FuelUsedAB400(1) - FuelUsedAB400(2)) * i))
            ElseIf FuelIndex = 1 Then
                BasicFuelUsed = FuelUsedAB400(2)
            ElseIf FuelIndex > 1 And FuelIndex < 1.5 Then
                i = (FuelIndex - 1) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(2) - ((FuelUsedAB400(2) - FuelUsedAB400(3)) * i))
            ElseIf FuelIndex = 1.5 Then
                BasicFuelUsed = FuelUsedAB400(3)
            ElseIf FuelIndex > 1.5 And FuelIndex < 2 Then
                i = (FuelIndex - 1.5) / 0.5
                ' Worked: FuelIndex 1.7 gives i of about 0.4, and 380 + 130 * 0.4 = 432.
                BasicFuelUsed = CInt(FuelUsedAB400(3) - ((FuelUsedAB400(3) - FuelUsedAB400(4)) * i))
            ElseIf FuelIndex = 2 Then
                BasicFuelUsed = FuelUsedAB400(4)
            ElseIf FuelIndex > 2 And FuelIndex < 2.5 Then
                i = (FuelIndex - 2) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(4) - ((FuelUsedAB400(4) - FuelUsedAB400(5)) * i))
            ElseIf FuelIndex = 2.5 Then
                BasicFuelUsed = FuelUsedAB400(5)
            ElseIf FuelIndex > 2.5 And FuelIndex < 3 Then
                i = (FuelIndex - 2.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(5) - ((FuelUsedAB400(5) - FuelUsedAB400(6)) * i))
            ElseIf FuelIndex = 3 Then
                BasicFuelUsed = FuelUsedAB400(6)
            ElseIf FuelIndex > 3 And FuelIndex < 3.5 Then
                i = (FuelIndex - 3) / 0.5
                ' Worked: FuelIndex 3.4 gives i of about 0.8, and 840 + 160 * 0.8 = 968.
                BasicFuelUsed = CInt(FuelUsedAB400(6) - ((FuelUsedAB400(6) - FuelUsedAB400(7)) * i))
            ElseIf FuelIndex = 3.5 Then
                BasicFuelUsed = FuelUsedAB400(7)
            ElseIf FuelIndex > 3.5 And FuelIndex < 4 Then
                i = (FuelIndex - 3.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(7) - ((FuelUsedAB400(7) - FuelUsedAB400(8)) * i))
            ElseIf FuelIndex = 4 Then
                BasicFuelUsed = FuelUsedAB400(8)
            ElseIf FuelIndex > 4 And FuelIndex < 4.5 Then
                i = (FuelIndex - 4) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(8) - ((FuelUsedAB400(8) - FuelUsedAB400(9)) * i))
            ElseIf FuelIndex = 4.5 Then
                BasicFuelUsed = FuelUsedAB400(9)
            ElseIf FuelIndex > 4.5 And FuelIndex < 5 Then
                i = (FuelIndex - 4.5) / 0.5
                ' Worked: FuelIndex 4.6 gives i of about 0.2, and 1330 + 170 * 0.2 = 1364.
                BasicFuelUsed = CInt(FuelUsedAB400(9) - ((FuelUsedAB400(9) - FuelUsedAB400(10)) * i))
            ElseIf FuelIndex = 5 Then
                BasicFuelUsed = FuelUsedAB400(10)
            ElseIf FuelIndex > 5 And FuelIndex < 5.5 Then
                i = (FuelIndex - 5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(10) - ((FuelUsedAB400(10) - FuelUsedAB400(11)) * i))
            ElseIf FuelIndex = 5.5 Then
                BasicFuelUsed = FuelUsedAB400(11)
            ElseIf FuelIndex > 5.5 And FuelIndex < 6 Then
                i = (FuelIndex - 5.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(11) - ((FuelUsedAB400(11) - FuelUsedAB400(12)) * i))
            ElseIf FuelIndex = 6 Then
                BasicFuelUsed = FuelUsedAB400(12)
            ElseIf FuelIndex > 6 And FuelIndex < 6.5 Then
                i = (FuelIndex - 6) / 0.5
                ' Worked: FuelIndex 6.3 gives i of about 0.6, and 1840 + 170 * 0.6 = 1942.
                BasicFuelUsed = CInt(FuelUsedAB400(12) - ((FuelUsedAB400(12) - FuelUsedAB400(13)) * i))
            ElseIf FuelIndex = 6.5 Then
                BasicFuelUsed = FuelUsedAB400(13)
            ElseIf FuelIndex > 6.5 And FuelIndex < 7 Then
                i = (FuelIndex - 6.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(13) - ((FuelUsedAB400(13) - FuelUsedAB400(14)) * i))
            ElseIf FuelIndex = 7 Then
                BasicFuelUsed = FuelUsedAB400(14)
            ElseIf FuelIndex > 7 And FuelIndex < 7.5 Then
                i = (FuelIndex - 7) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(14) - ((FuelUsedAB400(14) - FuelUsedAB400(15)) * i))
            ElseIf FuelIndex = 7.5 Then
                BasicFuelUsed = FuelUsedAB400(15)
            ElseIf FuelIndex > 7.5 And FuelIndex < 8 Then
                i = (FuelIndex - 7.5) / 0.5
                ' Worked: FuelIndex 7.9 gives i of about 0.8, and 2350 + 170 * 0.8 = 2486.
                BasicFuelUsed = CInt(FuelUsedAB400(15) - ((FuelUsedAB400(15) - FuelUsedAB400(16)) * i))
            ElseIf FuelIndex = 8 Then
                BasicFuelUsed = FuelUsedAB400(16)
            ElseIf FuelIndex > 8 And FuelIndex < 8.5 Then
                i = (FuelIndex - 8) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(16) - ((FuelUsedAB400(16) - FuelUsedAB400(17)) * i))
            ElseIf FuelIndex = 8.5 Then
                BasicFuelUsed = FuelUsedAB400(17)
            ElseIf FuelIndex > 8.5 And FuelIndex < 9 Then
                i = (FuelIndex - 8.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(17) - ((FuelUsedAB400(17) - FuelUsedAB400(18)) * i))
            ElseIf FuelIndex = 9 Then
                BasicFuelUsed = FuelUsedAB400(18)
            ElseIf FuelIndex > 9 And FuelIndex < 9.5 Then
                i = (FuelIndex - 9) / 0.5
                ' Worked: FuelIndex 9.25 gives i = 0.5, and 2840 + 180 * 0.5 = 2930.
                BasicFuelUsed = CInt(FuelUsedAB400(18) - ((FuelUsedAB400(18) - FuelUsedAB400(19)) * i))
            ElseIf FuelIndex = 9.5 Then
                BasicFuelUsed = FuelUsedAB400(19)
            ElseIf FuelIndex > 9.5 And FuelIndex < 10 Then
                i = (FuelIndex - 9.5) / 0.5
                ' Worked: FuelIndex 9.8 gives i of about 0.6, and 3020 + 180 * 0.6 = 3128. This is
                ' the last blend in the 400 column that changes the value before it levels at
                ' 3200.
                BasicFuelUsed = CInt(FuelUsedAB400(19) - ((FuelUsedAB400(19) - FuelUsedAB400(20)) * i))
            ElseIf FuelIndex = 10 Then
                BasicFuelUsed = FuelUsedAB400(20)
            ElseIf FuelIndex > 10 And FuelIndex < 10.5 Then
                i = (FuelIndex - 10) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(20) - ((FuelUsedAB400(20) - FuelUsedAB400(21)) * i))
            ElseIf FuelIndex = 10.5 Then
                BasicFuelUsed = FuelUsedAB400(21)
            ElseIf FuelIndex > 10.5 And FuelIndex < 11 Then
                i = (FuelIndex - 10.5) / 0.5
                ' Entries 21 and 22 are both 3200, so FuelIndex 10.75 at drag 400 gives 3200.
                ' Every FuelIndex from 10 to 12 gives the same.
                BasicFuelUsed = CInt(FuelUsedAB400(21) - ((FuelUsedAB400(21) - FuelUsedAB400(22)) * i))
            ElseIf FuelIndex = 11 Then
                BasicFuelUsed = FuelUsedAB400(22)
            ElseIf FuelIndex > 11 And FuelIndex < 11.5 Then
                i = (FuelIndex - 11) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(22) - ((FuelUsedAB400(22) - FuelUsedAB400(23)) * i))
            ElseIf FuelIndex = 11.5 Then
                BasicFuelUsed = FuelUsedAB400(23)
            ElseIf FuelIndex > 11.5 And FuelIndex < 12 Then
                i = (FuelIndex - 11.5) / 0.5
                BasicFuelUsed = CInt(FuelUsedAB400(23) - ((FuelUsedAB400(23) - FuelUsedAB400(24)) * i))
            ElseIf FuelIndex = 12 Then
                ' FuelIndex 12 at drag 400 reads 3200, the largest chart value in any table. The
                ' temperature step can still raise it: ISA_Dev +10 gives 3200 + 32 * 15.6 =
                ' 3699.2, which rounds to 3699.
                BasicFuelUsed = FuelUsedAB400(24)
            End If
        End If

        ' Flight-Data corrected for other outside air temperatures

        If ISA_Dev < 0 Then
            ' In VB the / operator always divides in floating point, so BasicFuelUsed / 100 keeps
            ' its fraction: 1234 / 100 is 12.34, not 12. Below standard, this line takes 0.54
            ' percent of the chart value off for each unit of ISA_Dev. Worked: a chart value of
            ' 1000 at ISA_Dev -10 gives 1000 + 10 * -5.4 = 946. The value keeps shrinking as
            ' ISA_Dev falls and turns negative at ISA_Dev -186, because 1 - 0.0054 * 186 is below
            ' zero. No lower limit is applied at this point.
            BasicFuelUsed = CInt(BasicFuelUsed + ((BasicFuelUsed / 100) * (0.54 * ISA_Dev)))
        ElseIf ISA_Dev > 0 Then
            ' Above standard the rate is 1.56 percent per unit, nearly three times the cold-side
            ' rate, so equal deviations on either side do not cancel out. Worked: 1000 at ISA_Dev
            ' +10 gives 1000 + 10 * 15.6 = 1156. A value of 1234 at +3 gives 1234 + 12.34 * 4.68 =
            ' 1291.75, which rounds to 1292. The sum is a Double, and CInt throws
            ' OverflowException if an extreme ISA_Dev pushes it past the Integer range. ISA_Dev of
            ' exactly 0 skips both lines and returns the chart value unchanged.
            BasicFuelUsed = CInt(BasicFuelUsed + ((BasicFuelUsed / 100) * (1.56 * ISA_Dev)))
        End If

        ' A return of 0 means either FuelIndex 0 or inputs outside the charted ranges. Callers
        ' cannot tell the two apart from the value alone, so any range checking has to happen
        ' before the call.
        Return BasicFuelUsed

    End Function

End Class
