Partial Public Class clsPW229

    ''' <summary>
    ''' Returns the afterburner climb distance for a climb index from 0 to 13 and a drag index from
    ''' 0 to 400, then scales it for the deviation from standard temperature. The units are those of
    ''' the tables below. A climb index below 0, above 13 or NaN matches no branch, and neither does
    ''' a drag index below 0 or above 400. In those cases Dg0 keeps its default of 0 and the
    ''' function returns 0 without raising an error. A result of 0 can therefore mean input off the
    ''' chart as well as a climb index of 0.
    ''' </summary>
    Public Function ABClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Double

        ' This function calculates the Afterburner Climb distance of the F-16.  Data is from aircraft Dash One.

        Dim I As Integer
        Dim J As Integer
        '****************************************************************************************
        Dim Dat0(26), Dat1(26), Dat2(26), Dat3(26), Dat4(26) As Double    'These are the values from the data table
        ' TAS0 holds the drag index 300 curve and TAS1 the drag index 400 curve. Both are read the
        ' same way as the Dat arrays, with 27 entries at a climb index spacing of 0.5.
        Dim TAS0(26), TAS1(26) As Double    'These rows in the table are so that the data can be interpolated for
        'any value between those shown on the table
        '****************************************************************************************

        ' This section of the code constructs the data array in the program for faster processing
        '*******************************************************************************************************************


        ' Construct the data arrays 

        '    Dash-1 Fig 5-14, Page 5-176
        '    Drag Index = 0
        '   Data is divided by 1000 to change for feet to thousands of feet.

        Dat0(0) = 0.0
        ' Entry 0 is 0.0 in every table. A ClimbIndex of 0 therefore returns 0 on every drag
        ' branch, with or without blending, and the temperature correction keeps it 0. Dat0 then
        ' rises by exactly 2.5 per half step of climb index up to entry 19.
        Dat0(1) = 2.5
        ' Each entry's index is twice the ClimbIndex it belongs to, so Dat0(2) is read at
        ' ClimbIndex 1.0 and Dat0(26) at 13.0. The branches below use this doubling to pick
        ' entries in every table, so a breakpoint and its index must change together.
        Dat0(2) = 5.0
        Dat0(3) = 7.5
        Dat0(4) = 10.0
        ' Every Dat0 entry up to index 19 equals 2.5 times its index. The drag 0 branch therefore
        ' returns five times the ClimbIndex anywhere from 0 to 9.5: ClimbIndex 2.5 reads this
        ' entry, 12.5, and ClimbIndex 2.4 gives 12.0.
        Dat0(5) = 12.5
        Dat0(6) = 15.0
        Dat0(7) = 17.5
        Dat0(8) = 20.0
        Dat0(9) = 22.5
        ' Dat0 is also the lower curve of the blend for DragIndex 1 to 49. Editing an entry here
        ' changes those blended results as well as the exact drag 0 result.
        Dat0(10) = 25.0
        Dat0(11) = 27.5
        Dat0(12) = 30.0
        Dat0(13) = 32.5
        Dat0(14) = 35.0
        Dat0(15) = 37.5
        Dat0(16) = 40.0
        ' ClimbIndex 8.0 reads this entry on the drag 0 branch. ClimbIndex 7.75 lies halfway
        ' between 37.5 and 40.0 and returns 38.75.
        Dat0(17) = 42.5
        Dat0(18) = 45.0
        ' Entry 19 holds the highest Dat0 value. ClimbIndex 9.5 reads it directly, and the
        ' five-times rule gives the same 47.5.
        Dat0(19) = 47.5
        ' Entries 20 to 26 repeat the 47.5 of entry 19. Drag 0 therefore stops rising at
        ' ClimbIndex 9.5, and interpolating between equal neighbours returns that value unchanged.
        ' The branches read every entry up to index 26, so each entry must stay filled.
        Dat0(20) = 47.5
        Dat0(21) = 47.5
        Dat0(22) = 47.5
        Dat0(23) = 47.5
        Dat0(24) = 47.5
        Dat0(25) = 47.5
        Dat0(26) = 47.5

        ' Drag Index = 50

        Dat1(0) = 0.0
        ' Drag 50 does not rise by an even step (2.7, then 2.8, 3.0, 2.5, 3.0 and so on). Each
        ' segment is interpolated with its own slope.
        Dat1(1) = 2.7
        ' Three branches read Dat1: it is the only curve for DragIndex 50, the higher curve for
        ' DragIndex 1 to 49 and the lower curve for DragIndex 51 to 99. A change here shifts
        ' results across all three.
        Dat1(2) = 5.5
        Dat1(3) = 8.5
        Dat1(4) = 11.0
        ' On the drag 50 branch, ClimbIndex 2.25 lies halfway between 11.0 and 14.0 and returns
        ' 12.5.
        Dat1(5) = 14.0
        Dat1(6) = 17.0
        Dat1(7) = 20.0
        Dat1(8) = 23.0
        Dat1(9) = 26.0
        Dat1(10) = 29.0
        Dat1(11) = 32.0
        Dat1(12) = 35.0
        ' The segment into this entry rises 3.2 and the next one rises 3.3. The drag 50 curve
        ' climbs faster here than through its steady 3.0 steps further down.
        Dat1(13) = 38.2
        Dat1(14) = 41.5
        Dat1(15) = 44.5
        ' ClimbIndex 8.0 reads this entry. The segment from 7.5 rises 3.5, the largest step in
        ' Dat1.
        Dat1(16) = 48.0
        ' Dat1 reaches 48.0 at entry 16 (ClimbIndex 8.0) and repeats it to entry 26, so drag 50 is
        ' flat from ClimbIndex 8.0.
        Dat1(17) = 48.0
        Dat1(18) = 48.0
        Dat1(19) = 48.0
        Dat1(20) = 48.0
        Dat1(21) = 48.0
        Dat1(22) = 48.0
        Dat1(23) = 48.0
        Dat1(24) = 48.0
        Dat1(25) = 48.0
        Dat1(26) = 48.0

        ' Drag Index = 100

        Dat2(0) = 0.0
        ' Dat2 is the only curve for DragIndex 100, the higher curve for DragIndex 51 to 99 and
        ' the lower curve for DragIndex 101 to 149.
        Dat2(1) = 3.0
        Dat2(2) = 6.5
        Dat2(3) = 10.0
        ' Dat2 rises 3.5 per half step, except for 3.0 into entries 1 and 4 and 4.0 into entry 13.
        ' Each segment is interpolated with its own step, so these uneven steps carry straight
        ' into the results.
        Dat2(4) = 13.0
        Dat2(5) = 16.5
        Dat2(6) = 20.0
        Dat2(7) = 23.5
        Dat2(8) = 27.0
        Dat2(9) = 30.5
        Dat2(10) = 34.0
        Dat2(11) = 37.5
        Dat2(12) = 41.0
        Dat2(13) = 45.0
        Dat2(14) = 48.5
        ' ClimbIndex 7.5 reads this entry, the highest value in Dat2.
        Dat2(15) = 52.0
        ' Dat2 reaches 52.0 at entry 15 (ClimbIndex 7.5) and repeats it to entry 26, so drag 100
        ' is flat from ClimbIndex 7.5.
        Dat2(16) = 52.0
        Dat2(17) = 52.0
        Dat2(18) = 52.0
        Dat2(19) = 52.0
        Dat2(20) = 52.0
        Dat2(21) = 52.0
        Dat2(22) = 52.0
        Dat2(23) = 52.0
        Dat2(24) = 52.0
        Dat2(25) = 52.0
        Dat2(26) = 52.0

        ' Drag Index = 150

        Dat3(0) = 0.0
        ' Dat3 is the only curve for DragIndex 150, the higher curve for DragIndex 101 to 149 and
        ' the lower curve for DragIndex 151 to 199.
        Dat3(1) = 3.5
        Dat3(2) = 7.0
        Dat3(3) = 10.5
        Dat3(4) = 14.0
        ' The step into this entry is 4.5, against 3.5 for each of the four before it. ClimbIndex
        ' 2.25 on drag 150 gives 14.0 + 4.5 * 0.5 = 16.25.
        Dat3(5) = 18.5
        ' Entries with tenths, such as 22.2, 26.2 and 38.2, make the steps uneven (3.7, 4.0, 4.3),
        ' and interpolated results keep those tenths.
        Dat3(6) = 22.2
        Dat3(7) = 26.2
        Dat3(8) = 30.5
        Dat3(9) = 34.5
        Dat3(10) = 38.2
        Dat3(11) = 42.5
        Dat3(12) = 46.5
        Dat3(13) = 51.0
        ' 55.0 is the largest value in any of the seven tables. No exact-drag branch returns more
        ' than this before the temperature correction.
        Dat3(14) = 55.0
        ' Dat3 reaches 55.0 at entry 14 (ClimbIndex 7.0) and repeats it to entry 26, so drag 150
        ' is flat from ClimbIndex 7.0.
        Dat3(15) = 55.0
        Dat3(16) = 55.0
        Dat3(17) = 55.0
        Dat3(18) = 55.0
        Dat3(19) = 55.0
        Dat3(20) = 55.0
        Dat3(21) = 55.0
        Dat3(22) = 55.0
        Dat3(23) = 55.0
        Dat3(24) = 55.0
        Dat3(25) = 55.0
        Dat3(26) = 55.0

        ' Drag Index = 200

        Dat4(0) = 0.0
        ' Dat4 is the only curve for DragIndex 200 and the higher curve for DragIndex 151 to 199.
        ' It is also the lower curve for DragIndex 201 to 299, where it is paired with TAS0 rather
        ' than another Dat array.
        Dat4(1) = 4.0
        Dat4(2) = 8.0
        Dat4(3) = 12.0
        Dat4(4) = 16.0
        ' Dat4 rises 4.0 per half step up to entry 4 and then by 4.0 or 4.5. ClimbIndex 2.25 on
        ' drag 200 gives 16.0 + 4.5 * 0.5 = 18.25.
        Dat4(5) = 20.5
        Dat4(6) = 24.5
        Dat4(7) = 29.0
        Dat4(8) = 33.0
        Dat4(9) = 37.5
        Dat4(10) = 42.0
        Dat4(11) = 46.5
        ' ClimbIndex 6.0 reads this entry. Dat3 already holds 51.0 at ClimbIndex 6.5, so from
        ' there on the drag 150 curve lies above the drag 200 curve.
        Dat4(12) = 50.5
        ' Dat4 reaches 50.5 at entry 12 (ClimbIndex 6.0) and repeats it to entry 26. Its top value
        ' is below the 55.0 of Dat3, so above ClimbIndex 7.0 a blend between drag 150 and 200
        ' falls as the drag index rises.
        Dat4(13) = 50.5
        Dat4(14) = 50.5
        Dat4(15) = 50.5
        Dat4(16) = 50.5
        Dat4(17) = 50.5
        Dat4(18) = 50.5
        Dat4(19) = 50.5
        Dat4(20) = 50.5
        Dat4(21) = 50.5
        Dat4(22) = 50.5
        Dat4(23) = 50.5
        Dat4(24) = 50.5
        Dat4(25) = 50.5
        Dat4(26) = 50.5


        '    Dash-1 Fig 5-14, Page 5-177
        '    Drag Index = 300
        '    Data is divided by 1000 to change for feet to thousands of feet.


        TAS0(0) = 0.0
        ' Like the Dat arrays, TAS0 starts at 0.0 for ClimbIndex 0 and keeps the same 0.5 spacing.
        TAS0(1) = 4.3
        ' TAS0 is the only curve for DragIndex 300, the higher curve for DragIndex 201 to 299 and
        ' the lower curve for DragIndex 301 to 399.
        TAS0(2) = 8.5
        TAS0(3) = 13.5
        TAS0(4) = 18.5
        ' From entry 2 to entry 6, TAS0 rises 5.0 per half step. ClimbIndex 2.25 on drag 300 gives
        ' 18.5 + 5.0 * 0.5 = 21.0.
        TAS0(5) = 23.5
        TAS0(6) = 28.5
        TAS0(7) = 34.0
        TAS0(8) = 39.0
        ' The step into this entry is 6.0, the largest in TAS0.
        TAS0(9) = 45.0
        ' The drag 300 plateau of 50.0 is lower than the drag 200 plateau of 50.5. From ClimbIndex
        ' 6.0 up, the 200-to-300 blend therefore falls slightly as the drag index rises.
        TAS0(10) = 50.0
        ' TAS0 reaches 50.0 at entry 10 (ClimbIndex 5.0) and repeats it, so drag 300 is flat from
        ' ClimbIndex 5.0.
        TAS0(11) = 50.0
        TAS0(12) = 50.0
        TAS0(13) = 50.0
        TAS0(14) = 50.0
        TAS0(15) = 50.0
        TAS0(16) = 50.0
        TAS0(17) = 50.0
        TAS0(18) = 50.0
        TAS0(19) = 50.0
        TAS0(20) = 50.0
        TAS0(21) = 50.0
        TAS0(22) = 50.0
        TAS0(23) = 50.0
        TAS0(24) = 50.0
        TAS0(25) = 50.0
        TAS0(26) = 50.0

        '    Drag Index = 400

        TAS1(0) = 0.0
        ' TAS1 is the top curve. It serves DragIndex 400 alone and the higher side of DragIndex
        ' 301 to 399, and nothing is blended above it.
        TAS1(1) = 5.0
        TAS1(2) = 10.0
        TAS1(3) = 15.5
        ' TAS1 rises by 5.0 to 6.5 per half step. ClimbIndex 1.75 on drag 400 gives 15.5 + 5.5 *
        ' 0.5 = 18.25.
        TAS1(4) = 21.0
        TAS1(5) = 27.5
        TAS1(6) = 33.5
        TAS1(7) = 40.0
        TAS1(8) = 46.0
        ' TAS1 reaches its plateau one half step before TAS0, at ClimbIndex 4.5 against 5.0.
        ' Between 4.5 and 5.0, only the TAS0 side of the 300-to-400 blend still rises.
        TAS1(9) = 52.5
        ' TAS1 reaches 52.5 at entry 9 (ClimbIndex 4.5) and repeats it, so drag 400 is flat from
        ' ClimbIndex 4.5.
        TAS1(10) = 52.5
        TAS1(11) = 52.5
        TAS1(12) = 52.5
        TAS1(13) = 52.5
        TAS1(14) = 52.5
        TAS1(15) = 52.5
        TAS1(16) = 52.5
        TAS1(17) = 52.5
        TAS1(18) = 52.5
        TAS1(19) = 52.5
        TAS1(20) = 52.5
        TAS1(21) = 52.5
        TAS1(22) = 52.5
        TAS1(23) = 52.5
        TAS1(24) = 52.5
        TAS1(25) = 52.5
        TAS1(26) = 52.5

        '    Data is divided by 1000 to change for feet to thousands of feet.

        ' End of construction of the data table
        '*************************************************************************************************************************


        Dim Dg0, Dg1, Dg2, Dg3, Dg4 As Double
        ' Dg0 carries the table result into the temperature correction, and every Return reads it.
        ' Each branch is an If...ElseIf chain that runs at most one arm, so the lookup assigns Dg0
        ' at most once per call.
        Dim Temp0, Temp1, Temp2, Temp3, Temp4 As Double
        ' Slope0 holds the climb fraction on the seven exact-drag branches and the drag fraction
        ' on the six blend branches. Each branch writes it before reading it, so no value carries
        ' over from one meaning to the other.
        Dim Slope0, Slope1, Slope2, Slope3, Slope4 As Double

        '*******************************************************************************************************************************
        ' This section interpolates the climb distances between different Drag Indexes and for between altitudes

        If DragIndex = 0 Then
            ' The exact-chart branches (drag 0, 50, 100, 150, 200, 300 and 400) read a single
            ' table. They reuse Slope0 as the fraction of the way from the lower climb breakpoint
            ' to the next one, (ClimbIndex - lower) / 0.5. Each climb range is covered by one
            ' equality test at a breakpoint and one open interval up to the next breakpoint.
            ' Together these cover every value from 0 to 13 exactly once, so no two tests can both
            ' match an in-range input.
            If ClimbIndex = 0.0 Then
                ' A ClimbIndex of -0.0 also compares equal to 0.0 as a Double, so it lands here
                ' too.
                Dg0 = Dat0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Subtracting the lower breakpoint 0 leaves ClimbIndex unchanged, so the fraction
                ' is just twice ClimbIndex: 0.25 gives 0.5 and 0.45 gives 0.9.
                Slope0 = (ClimbIndex - 0) / 0.5
                ' This form, Dat0(0) - (Dat0(0) - Dat0(1)) * Slope0, is the same as Dat0(0) +
                ' (Dat0(1) - Dat0(0)) * Slope0. Worked numbers: ClimbIndex 0.2 gives Slope0 = 0.4
                ' and 0 - (0 - 2.5) * 0.4 = 1.0.
                Dg0 = Dat0(0) - (Dat0(0) - Dat0(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact breakpoint the table entry is used directly. This equals what the
                ' segment formulas on either side give at fraction 1 and fraction 0, so the result
                ' is continuous across the breakpoint. The equality test compares Doubles exactly.
                ' A value such as 0.4999999 falls into the open interval below and yields almost
                ' the same number.
                Dg0 = Dat0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The worked numbers in these comments use exact decimals. A Double subtraction
                ' such as 0.7 - 0.5 is not exactly 0.2, so computed results can differ from them
                ' in the last digits.
                Slope0 = (ClimbIndex - 0.5) / 0.5
                ' Worked numbers: ClimbIndex 0.7 gives Slope0 = (0.7 - 0.5) / 0.5 = 0.4 and Dg0 =
                ' 2.5 - (2.5 - 5.0) * 0.4 = 3.5.
                Dg0 = Dat0(1) - (Dat0(1) - Dat0(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = Dat0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                ' Worked numbers: ClimbIndex 1.2 gives Slope0 = 0.4 and Dg0 = 5.0 - (5.0 - 7.5) *
                ' 0.4 = 6.0.
                Dg0 = Dat0(2) - (Dat0(2) - Dat0(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = Dat0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.8 gives a fraction of 0.6 and 7.5 + 2.5 * 0.6 = 9.0. That is five
                ' times 1.8, as the even spacing of Dat0 predicts.
                Dg0 = Dat0(3) - (Dat0(3) - Dat0(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = Dat0(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.2 gives a fraction of 0.4 and 10.0 + 2.5 * 0.4 = 11.0.
                Dg0 = Dat0(4) - (Dat0(4) - Dat0(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.9 gives a fraction of 0.8 and 12.5 + 2.5 * 0.8 = 14.5.
                Dg0 = Dat0(5) - (Dat0(5) - Dat0(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = Dat0(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                Dg0 = Dat0(6) - (Dat0(6) - Dat0(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.6 gives a fraction of 0.2 and 17.5 + 2.5 * 0.2 = 18.0.
                Dg0 = Dat0(7) - (Dat0(7) - Dat0(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat0(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.1 gives a fraction of 0.2 and 20.0 + 0.5 = 20.5.
                Dg0 = Dat0(8) - (Dat0(8) - Dat0(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                Dg0 = Dat0(9) - (Dat0(9) - Dat0(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = Dat0(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                ' ClimbIndex 5.3 gives a fraction of 0.6 and 25.0 + 2.5 * 0.6 = 26.5.
                Dg0 = Dat0(10) - (Dat0(10) - Dat0(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.75 gives a fraction of 0.5 and 27.5 + 1.25 = 28.75.
                Dg0 = Dat0(11) - (Dat0(11) - Dat0(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat0(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                Dg0 = Dat0(12) - (Dat0(12) - Dat0(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.7 gives a fraction of 0.4 and 32.5 + 2.5 * 0.4 = 33.5.
                Dg0 = Dat0(13) - (Dat0(13) - Dat0(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = Dat0(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                ' ClimbIndex 7.3 gives a fraction of 0.6 and 35.0 + 1.5 = 36.5.
                Dg0 = Dat0(14) - (Dat0(14) - Dat0(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                Dg0 = Dat0(15) - (Dat0(15) - Dat0(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat0(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                ' ClimbIndex 8.4 gives a fraction of 0.8 and 40.0 + 2.0 = 42.0.
                Dg0 = Dat0(16) - (Dat0(16) - Dat0(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                ' ClimbIndex 8.6 gives a fraction of 0.2 and 42.5 + 0.5 = 43.0.
                Dg0 = Dat0(17) - (Dat0(17) - Dat0(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = Dat0(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                ' This is the last rising segment for drag 0. ClimbIndex 9.4 gives a fraction of
                ' 0.8 and 45.0 + 2.5 * 0.8 = 47.0.
                Dg0 = Dat0(18) - (Dat0(18) - Dat0(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                ' Dat0(19) and Dat0(20) are both 47.5, so this segment and every one above it
                ' returns 47.5 for any fraction. Drag 0 is flat from ClimbIndex 9.5 to 13.
                Dg0 = Dat0(19) - (Dat0(19) - Dat0(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                ' ClimbIndex 10.0 reads Dat0(20), 47.5, the same value as the flat segments on
                ' either side.
                Dg0 = Dat0(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = Dat0(20) - (Dat0(20) - Dat0(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = Dat0(21) - (Dat0(21) - Dat0(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat0(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = Dat0(22) - (Dat0(22) - Dat0(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = Dat0(23) - (Dat0(23) - Dat0(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat0(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = Dat0(24) - (Dat0(24) - Dat0(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = Dat0(25) - (Dat0(25) - Dat0(26)) * Slope0
            ElseIf ClimbIndex = 13.0 Then
                ' ClimbIndex 13 is entry 26, the last in the table. A value above 13 matches no
                ' test here and Dg0 stays 0.
                Dg0 = Dat0(26)
            End If

        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' In the blend branches Slope0 is the fraction of the way from the lower drag curve to
            ' the higher one, and it holds for the whole If block. DragIndex 20 gives 20 / 50 =
            ' 0.4. The VB / operator always yields a Double, so the fraction is not truncated even
            ' though DragIndex is an Integer. The strict tests on DragIndex keep Slope0 strictly
            ' between 0 and 1. The end values 0 and 50 go to the exact-chart branches instead.
            Slope0 = (DragIndex - 0) / 50.0

            If ClimbIndex = 0.0 Then
                ' At ClimbIndex 0 the lower curve's entry is used without blending. Both curves
                ' hold 0.0 there, so a blend would give the same result.
                Dg0 = Dat0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The call passes, in order: the lower climb breakpoint (0), the breakpoint
                ' spacing 0.5, and the climb index. Next come the lower-drag and higher-drag
                ' values at the lower breakpoint, then the same pair at the next breakpoint, and
                ' finally the drag fraction Slope0. Every blend call below uses this argument
                ' order.
                Dg0 = Interpolate(0, 0.5, ClimbIndex, Dat0(0), Dat1(0), Dat0(1), Dat1(1), Slope0)
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact climb breakpoint the two drag curves are blended directly by the
                ' drag fraction. Worked numbers: DragIndex 20 at ClimbIndex 0.5 gives 2.5 + (2.7 -
                ' 2.5) * 0.4 = 2.58.
                Dg0 = Dat0(1) + (Dat1(1) - Dat0(1)) * Slope0
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The literal breakpoint passed first must equal the lower bound of the ElseIf
                ' test above it. The table index must be twice that breakpoint, here 0.5 and index
                ' 1. Changing one without the other makes the call read the wrong table row for
                ' that climb range.
                Dg0 = Interpolate(0.5, 0.5, ClimbIndex, Dat0(1), Dat1(1), Dat0(2), Dat1(2), Slope0)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked numbers: DragIndex 20 at ClimbIndex 1.0 gives 5.0 + (5.5 - 5.0) * 0.4 =
                ' 5.2.
                Dg0 = Dat0(2) + (Dat1(2) - Dat0(2)) * Slope0
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' For ClimbIndex 1.2 with DragIndex 20, this call receives the pair 5.0 and 5.5 at
                ' breakpoint 1.0 and the pair 7.5 and 8.5 at breakpoint 1.5. Blended by the 0.4
                ' drag fraction alone, those pairs give 5.2 and 7.9, the values the two breakpoint
                ' arms return.
                Dg0 = Interpolate(1, 0.5, ClimbIndex, Dat0(2), Dat1(2), Dat0(3), Dat1(3), Slope0)
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = Dat0(3) + (Dat1(3) - Dat0(3)) * Slope0
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dg0 = Interpolate(1.5, 0.5, ClimbIndex, Dat0(3), Dat1(3), Dat0(4), Dat1(4), Slope0)
            ElseIf ClimbIndex = 2 Then
                ' The Integer literal 2 in the test above is widened to Double, so it matches
                ' exactly the same values as 2.0 in the other branches.
                Dg0 = Dat0(4) + (Dat1(4) - Dat0(4)) * Slope0
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dg0 = Interpolate(2, 0.5, ClimbIndex, Dat0(4), Dat1(4), Dat0(5), Dat1(5), Slope0)
            ElseIf ClimbIndex = 2.5 Then
                ' DragIndex 10 at ClimbIndex 2.5 gives a fraction of 0.2 and 12.5 + (14.0 - 12.5)
                ' * 0.2 = 12.8.
                Dg0 = Dat0(5) + (Dat1(5) - Dat0(5)) * Slope0
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dg0 = Interpolate(2.5, 0.5, ClimbIndex, Dat0(5), Dat1(5), Dat0(6), Dat1(6), Slope0)
            ElseIf ClimbIndex = 3 Then
                ' DragIndex 45 at ClimbIndex 3.0 gives a fraction of 0.9 and 15.0 + 2.0 * 0.9 =
                ' 16.8.
                Dg0 = Dat0(6) + (Dat1(6) - Dat0(6)) * Slope0
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dg0 = Interpolate(3, 0.5, ClimbIndex, Dat0(6), Dat1(6), Dat0(7), Dat1(7), Slope0)
            ElseIf ClimbIndex = 3.5 Then
                ' DragIndex 30 at ClimbIndex 3.5 gives a fraction of 0.6 and 17.5 + 2.5 * 0.6 =
                ' 19.0.
                Dg0 = Dat0(7) + (Dat1(7) - Dat0(7)) * Slope0
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ' The pairs passed here are 17.5 and 20.0 at ClimbIndex 3.5, and 20.0 and 23.0 at
                ' 4.0. The two curves are 2.5 apart at the lower breakpoint and 3.0 apart at the
                ' upper one.
                Dg0 = Interpolate(3.5, 0.5, ClimbIndex, Dat0(7), Dat1(7), Dat0(8), Dat1(8), Slope0)
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat0(8) + (Dat1(8) - Dat0(8)) * Slope0
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dg0 = Interpolate(4.0, 0.5, ClimbIndex, Dat0(8), Dat1(8), Dat0(9), Dat1(9), Slope0)
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat0(9) + (Dat1(9) - Dat0(9)) * Slope0
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dg0 = Interpolate(4.5, 0.5, ClimbIndex, Dat0(9), Dat1(9), Dat0(10), Dat1(10), Slope0)
            ElseIf ClimbIndex = 5 Then
                ' DragIndex 40 at ClimbIndex 5.0 gives a fraction of 0.8 and 25.0 + 4.0 * 0.8 =
                ' 28.2.
                Dg0 = Dat0(10) + (Dat1(10) - Dat0(10)) * Slope0
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dg0 = Interpolate(5, 0.5, ClimbIndex, Dat0(10), Dat1(10), Dat0(11), Dat1(11), Slope0)
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat0(11) + (Dat1(11) - Dat0(11)) * Slope0
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dg0 = Interpolate(5.5, 0.5, ClimbIndex, Dat0(11), Dat1(11), Dat0(12), Dat1(12), Slope0)
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat0(12) + (Dat1(12) - Dat0(12)) * Slope0
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dg0 = Interpolate(6, 0.5, ClimbIndex, Dat0(12), Dat1(12), Dat0(13), Dat1(13), Slope0)
            ElseIf ClimbIndex = 6.5 Then
                ' DragIndex 25 at ClimbIndex 6.5 gives a fraction of 0.5 and 32.5 + 5.7 * 0.5 =
                ' 35.35.
                Dg0 = Dat0(13) + (Dat1(13) - Dat0(13)) * Slope0
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dg0 = Interpolate(6.5, 0.5, ClimbIndex, Dat0(13), Dat1(13), Dat0(14), Dat1(14), Slope0)
            ElseIf ClimbIndex = 7 Then
                Dg0 = Dat0(14) + (Dat1(14) - Dat0(14)) * Slope0
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dg0 = Interpolate(7, 0.5, ClimbIndex, Dat0(14), Dat1(14), Dat0(15), Dat1(15), Slope0)
            ElseIf ClimbIndex = 7.5 Then
                ' DragIndex 20 at ClimbIndex 7.5 gives 37.5 + 7.0 * 0.4 = 40.3.
                Dg0 = Dat0(15) + (Dat1(15) - Dat0(15)) * Slope0
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ' The pairs are 37.5 and 44.5 at ClimbIndex 7.5, and 40.0 and 48.0 at 8.0. The 8.0
                ' gap at the upper breakpoint is the widest between Dat0 and Dat1.
                Dg0 = Interpolate(7.5, 0.5, ClimbIndex, Dat0(15), Dat1(15), Dat0(16), Dat1(16), Slope0)
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat0(16) + (Dat1(16) - Dat0(16)) * Slope0
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dg0 = Interpolate(8, 0.5, ClimbIndex, Dat0(16), Dat1(16), Dat0(17), Dat1(17), Slope0)
            ElseIf ClimbIndex = 8.5 Then
                ' DragIndex 20 at ClimbIndex 8.5 gives 42.5 + 5.5 * 0.4 = 44.7. The gap now
                ' narrows, because Dat1 is flat while Dat0 still rises.
                Dg0 = Dat0(17) + (Dat1(17) - Dat0(17)) * Slope0
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dg0 = Interpolate(8.5, 0.5, ClimbIndex, Dat0(17), Dat1(17), Dat0(18), Dat1(18), Slope0)
            ElseIf ClimbIndex = 9 Then
                ' DragIndex 20 at ClimbIndex 9.0 gives 45.0 + 3.0 * 0.4 = 46.2.
                Dg0 = Dat0(18) + (Dat1(18) - Dat0(18)) * Slope0
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                ' The higher-drag values passed here are both 48.0, so across this range only the
                ' drag 0 side of the blend still changes, from 45.0 to 47.5.
                Dg0 = Interpolate(9, 0.5, ClimbIndex, Dat0(18), Dat1(18), Dat0(19), Dat1(19), Slope0)
            ElseIf ClimbIndex = 9.5 Then
                ' From ClimbIndex 9.5 upward both curves are flat, Dat0 at 47.5 and Dat1 at 48.0.
                ' The blend is therefore constant there: DragIndex 20 gives 47.5 + 0.5 * 0.4 =
                ' 47.7 for any ClimbIndex from 9.5 to 13.
                Dg0 = Dat0(19) + (Dat1(19) - Dat0(19)) * Slope0
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Dg0 = Interpolate(9.5, 0.5, ClimbIndex, Dat0(19), Dat1(19), Dat0(20), Dat1(20), Slope0)
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat0(20) + (Dat1(20) - Dat0(20)) * Slope0
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Dg0 = Interpolate(10, 0.5, ClimbIndex, Dat0(20), Dat1(20), Dat0(21), Dat1(21), Slope0)
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat0(21) + (Dat1(21) - Dat0(21)) * Slope0
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Dg0 = Interpolate(10.5, 0.5, ClimbIndex, Dat0(21), Dat1(21), Dat0(22), Dat1(22), Slope0)
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat0(22) + (Dat1(22) - Dat0(22)) * Slope0
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dg0 = Interpolate(11, 0.5, ClimbIndex, Dat0(22), Dat1(22), Dat0(23), Dat1(23), Slope0)
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat0(23) + (Dat1(23) - Dat0(23)) * Slope0
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Dg0 = Interpolate(11.5, 0.5, ClimbIndex, Dat0(23), Dat1(23), Dat0(24), Dat1(24), Slope0)
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat0(24) + (Dat1(24) - Dat0(24)) * Slope0
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Dg0 = Interpolate(12, 0.5, ClimbIndex, Dat0(24), Dat1(24), Dat0(25), Dat1(25), Slope0)
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat0(25) + (Dat1(25) - Dat0(25)) * Slope0
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dg0 = Interpolate(12.5, 0.5, ClimbIndex, Dat0(25), Dat1(25), Dat0(26), Dat1(26), Slope0)
            ElseIf ClimbIndex = 13 Then
                ' Drag values between 0 and 50 also stop at ClimbIndex 13; above it no test
                ' matches and Dg0 stays 0.
                Dg0 = Dat0(26) + (Dat1(26) - Dat0(26)) * Slope0
            End If

        ElseIf DragIndex = 50 Then
            ' Exact drag 50 reads only Dat1. Slope0 is reused here as the climb fraction, not the
            ' drag fraction.
            If ClimbIndex = 0.0 Then
                ' On this branch Slope0 is set only inside the open intervals. At a breakpoint it
                ' keeps the 0 it had at declaration and is not read.
                Dg0 = Dat1(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Slope0 = (ClimbIndex - 0) / 0.5
                ' Worked numbers: ClimbIndex 0.2 gives Slope0 = 0.4 and 0 - (0 - 2.7) * 0.4 =
                ' 1.08.
                Dg0 = Dat1(0) - (Dat1(0) - Dat1(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                Dg0 = Dat1(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Slope0 = (ClimbIndex - 0.5) / 0.5
                ' Worked numbers: ClimbIndex 0.8 gives Slope0 = (0.8 - 0.5) / 0.5 = 0.6 and 2.7 -
                ' (2.7 - 5.5) * 0.6 = 4.38.
                Dg0 = Dat1(1) - (Dat1(1) - Dat1(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = Dat1(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives a fraction of 0.4 and 5.5 + 3.0 * 0.4 = 6.7.
                Dg0 = Dat1(2) - (Dat1(2) - Dat1(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = Dat1(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                ' This is the only 2.5 step in Dat1. ClimbIndex 1.9 gives a fraction of 0.8 and
                ' 8.5 + 2.5 * 0.8 = 10.5.
                Dg0 = Dat1(3) - (Dat1(3) - Dat1(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = Dat1(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.1 gives a fraction of 0.2 and 11.0 + 3.0 * 0.2 = 11.6.
                Dg0 = Dat1(4) - (Dat1(4) - Dat1(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat1(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.6 gives a fraction of 0.2 and 14.0 + 3.0 * 0.2 = 14.6.
                Dg0 = Dat1(5) - (Dat1(5) - Dat1(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = Dat1(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                Dg0 = Dat1(6) - (Dat1(6) - Dat1(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat1(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                Dg0 = Dat1(7) - (Dat1(7) - Dat1(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat1(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                Dg0 = Dat1(8) - (Dat1(8) - Dat1(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat1(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                Dg0 = Dat1(9) - (Dat1(9) - Dat1(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = Dat1(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                Dg0 = Dat1(10) - (Dat1(10) - Dat1(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat1(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                Dg0 = Dat1(11) - (Dat1(11) - Dat1(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat1(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                ' ClimbIndex 6.3 gives a fraction of 0.6 and 35.0 + 3.2 * 0.6 = 36.92.
                Dg0 = Dat1(12) - (Dat1(12) - Dat1(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat1(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.75 gives a fraction of 0.5 and 38.2 + 3.3 * 0.5 = 39.85.
                Dg0 = Dat1(13) - (Dat1(13) - Dat1(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = Dat1(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                ' ClimbIndex 7.2 gives a fraction of 0.4 and 41.5 + 3.0 * 0.4 = 42.7.
                Dg0 = Dat1(14) - (Dat1(14) - Dat1(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat1(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                ' ClimbIndex 7.9 gives a fraction of 0.8 and 44.5 + 3.5 * 0.8 = 47.3, the last
                ' rising segment for drag 50.
                Dg0 = Dat1(15) - (Dat1(15) - Dat1(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat1(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                ' Dat1(16) and Dat1(17) are both 48.0, so from ClimbIndex 8.0 up every segment for
                ' drag 50 returns 48.0.
                Dg0 = Dat1(16) - (Dat1(16) - Dat1(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat1(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                Dg0 = Dat1(17) - (Dat1(17) - Dat1(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = Dat1(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                Dg0 = Dat1(18) - (Dat1(18) - Dat1(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat1(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                Dg0 = Dat1(19) - (Dat1(19) - Dat1(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat1(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = Dat1(20) - (Dat1(20) - Dat1(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat1(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = Dat1(21) - (Dat1(21) - Dat1(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat1(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = Dat1(22) - (Dat1(22) - Dat1(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat1(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = Dat1(23) - (Dat1(23) - Dat1(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat1(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = Dat1(24) - (Dat1(24) - Dat1(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat1(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = Dat1(25) - (Dat1(25) - Dat1(26)) * Slope0
            ElseIf ClimbIndex = 13.0 Then
                Dg0 = Dat1(26)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' This is the drag fraction between the 50 and 100 curves: DragIndex 75 gives (75 -
            ' 50) / 50 = 0.5. DragIndex is an Integer, so only whole drag indexes reach any blend.
            Slope0 = (DragIndex - 50) / 50.0

            ' The drag fraction is fixed before the climb tests, so every arm of the chain below
            ' uses the same value. DragIndex 51 gives 0.02 and DragIndex 99 gives 0.98.
            If ClimbIndex = 0.0 Then
                Dg0 = Dat1(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Both curves hold 0.0 at breakpoint 0, so the lower pair passed is 0.0 and 0.0.
                ' The upper pair is 2.7 and 3.0.
                Dg0 = Interpolate(0, 0.5, ClimbIndex, Dat1(0), Dat2(0), Dat1(1), Dat2(1), Slope0)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked numbers: DragIndex 75 at ClimbIndex 0.5 gives 2.7 + (3.0 - 2.7) * 0.5 =
                ' 2.85.
                Dg0 = Dat1(1) + (Dat2(1) - Dat1(1)) * Slope0
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dg0 = Interpolate(0.5, 0.5, ClimbIndex, Dat1(1), Dat2(1), Dat1(2), Dat2(2), Slope0)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked numbers: DragIndex 75 at ClimbIndex 1.0 gives 5.5 + (6.5 - 5.5) * 0.5 =
                ' 6.0.
                Dg0 = Dat1(2) + (Dat2(2) - Dat1(2)) * Slope0
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dg0 = Interpolate(1, 0.5, ClimbIndex, Dat1(2), Dat2(2), Dat1(3), Dat2(3), Slope0)
            ElseIf ClimbIndex = 1.5 Then
                ' DragIndex 60 at ClimbIndex 1.5 gives a fraction of 0.2 and 8.5 + (10.0 - 8.5) *
                ' 0.2 = 8.8.
                Dg0 = Dat1(3) + (Dat2(3) - Dat1(3)) * Slope0
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dg0 = Interpolate(1.5, 0.5, ClimbIndex, Dat1(3), Dat2(3), Dat1(4), Dat2(4), Slope0)
            ElseIf ClimbIndex = 2 Then
                Dg0 = Dat1(4) + (Dat2(4) - Dat1(4)) * Slope0
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dg0 = Interpolate(2, 0.5, ClimbIndex, Dat1(4), Dat2(4), Dat1(5), Dat2(5), Slope0)
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat1(5) + (Dat2(5) - Dat1(5)) * Slope0
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dg0 = Interpolate(2.5, 0.5, ClimbIndex, Dat1(5), Dat2(5), Dat1(6), Dat2(6), Slope0)
            ElseIf ClimbIndex = 3 Then
                ' DragIndex 90 at ClimbIndex 3.0 gives a fraction of 0.8 and 17.0 + 3.0 * 0.8 =
                ' 19.4.
                Dg0 = Dat1(6) + (Dat2(6) - Dat1(6)) * Slope0
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dg0 = Interpolate(3, 0.5, ClimbIndex, Dat1(6), Dat2(6), Dat1(7), Dat2(7), Slope0)
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat1(7) + (Dat2(7) - Dat1(7)) * Slope0
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                ' The pairs passed here are 20.0 and 23.5 at ClimbIndex 3.5, and 23.0 and 27.0 at
                ' 4.0.
                Dg0 = Interpolate(3.5, 0.5, ClimbIndex, Dat1(7), Dat2(7), Dat1(8), Dat2(8), Slope0)
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat1(8) + (Dat2(8) - Dat1(8)) * Slope0
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dg0 = Interpolate(4.0, 0.5, ClimbIndex, Dat1(8), Dat2(8), Dat1(9), Dat2(9), Slope0)
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat1(9) + (Dat2(9) - Dat1(9)) * Slope0
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dg0 = Interpolate(4.5, 0.5, ClimbIndex, Dat1(9), Dat2(9), Dat1(10), Dat2(10), Slope0)
            ElseIf ClimbIndex = 5 Then
                ' DragIndex 75 at ClimbIndex 5.0 gives 29.0 + 5.0 * 0.5 = 31.5.
                Dg0 = Dat1(10) + (Dat2(10) - Dat1(10)) * Slope0
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dg0 = Interpolate(5, 0.5, ClimbIndex, Dat1(10), Dat2(10), Dat1(11), Dat2(11), Slope0)
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat1(11) + (Dat2(11) - Dat1(11)) * Slope0
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dg0 = Interpolate(5.5, 0.5, ClimbIndex, Dat1(11), Dat2(11), Dat1(12), Dat2(12), Slope0)
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat1(12) + (Dat2(12) - Dat1(12)) * Slope0
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dg0 = Interpolate(6, 0.5, ClimbIndex, Dat1(12), Dat2(12), Dat1(13), Dat2(13), Slope0)
            ElseIf ClimbIndex = 6.5 Then
                ' DragIndex 80 at ClimbIndex 6.5 gives a fraction of 0.6 and 38.2 + 6.8 * 0.6 =
                ' 42.28.
                Dg0 = Dat1(13) + (Dat2(13) - Dat1(13)) * Slope0
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dg0 = Interpolate(6.5, 0.5, ClimbIndex, Dat1(13), Dat2(13), Dat1(14), Dat2(14), Slope0)
            ElseIf ClimbIndex = 7 Then
                Dg0 = Dat1(14) + (Dat2(14) - Dat1(14)) * Slope0
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dg0 = Interpolate(7, 0.5, ClimbIndex, Dat1(14), Dat2(14), Dat1(15), Dat2(15), Slope0)
            ElseIf ClimbIndex = 7.5 Then
                ' DragIndex 75 at ClimbIndex 7.5 gives 44.5 + 7.5 * 0.5 = 48.25. The 7.5 gap here
                ' is the widest between Dat1 and Dat2.
                Dg0 = Dat1(15) + (Dat2(15) - Dat1(15)) * Slope0
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                ' The pairs are 44.5 and 52.0 at ClimbIndex 7.5, and 48.0 and 52.0 at 8.0. Dat2 is
                ' already flat, so only the Dat1 side still rises in this range.
                Dg0 = Interpolate(7.5, 0.5, ClimbIndex, Dat1(15), Dat2(15), Dat1(16), Dat2(16), Slope0)
            ElseIf ClimbIndex = 8.0 Then
                ' From ClimbIndex 8.0 both curves are flat, Dat1 at 48.0 and Dat2 at 52.0.
                ' DragIndex 75 therefore gives 50.0 for any ClimbIndex from 8.0 to 13.
                Dg0 = Dat1(16) + (Dat2(16) - Dat1(16)) * Slope0
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dg0 = Interpolate(8, 0.5, ClimbIndex, Dat1(16), Dat2(16), Dat1(17), Dat2(17), Slope0)
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat1(17) + (Dat2(17) - Dat1(17)) * Slope0
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dg0 = Interpolate(8.5, 0.5, ClimbIndex, Dat1(17), Dat2(17), Dat1(18), Dat2(18), Slope0)
            ElseIf ClimbIndex = 9 Then
                ' DragIndex 55 at ClimbIndex 9.0 gives a fraction of 0.1 and 48.0 + 4.0 * 0.1 =
                ' 48.4.
                Dg0 = Dat1(18) + (Dat2(18) - Dat1(18)) * Slope0
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dg0 = Interpolate(9, 0.5, ClimbIndex, Dat1(18), Dat2(18), Dat1(19), Dat2(19), Slope0)
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat1(19) + (Dat2(19) - Dat1(19)) * Slope0
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Dg0 = Interpolate(9.5, 0.5, ClimbIndex, Dat1(19), Dat2(19), Dat1(20), Dat2(20), Slope0)
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat1(20) + (Dat2(20) - Dat1(20)) * Slope0
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Dg0 = Interpolate(10, 0.5, ClimbIndex, Dat1(20), Dat2(20), Dat1(21), Dat2(21), Slope0)
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat1(21) + (Dat2(21) - Dat1(21)) * Slope0
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Dg0 = Interpolate(10.5, 0.5, ClimbIndex, Dat1(21), Dat2(21), Dat1(22), Dat2(22), Slope0)
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat1(22) + (Dat2(22) - Dat1(22)) * Slope0
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dg0 = Interpolate(11, 0.5, ClimbIndex, Dat1(22), Dat2(22), Dat1(23), Dat2(23), Slope0)
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat1(23) + (Dat2(23) - Dat1(23)) * Slope0
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Dg0 = Interpolate(11.5, 0.5, ClimbIndex, Dat1(23), Dat2(23), Dat1(24), Dat2(24), Slope0)
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat1(24) + (Dat2(24) - Dat1(24)) * Slope0
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Dg0 = Interpolate(12, 0.5, ClimbIndex, Dat1(24), Dat2(24), Dat1(25), Dat2(25), Slope0)
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat1(25) + (Dat2(25) - Dat1(25)) * Slope0
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dg0 = Interpolate(12.5, 0.5, ClimbIndex, Dat1(25), Dat2(25), Dat1(26), Dat2(26), Slope0)
            ElseIf ClimbIndex = 13 Then
                Dg0 = Dat1(26) + (Dat2(26) - Dat1(26)) * Slope0
            End If


        ElseIf DragIndex = 100 Then
            ' Exact drag 100 reads only Dat2, with Slope0 again used as the climb fraction.
            If ClimbIndex = 0.0 Then
                Dg0 = Dat2(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Slope0 = (ClimbIndex - 0) / 0.5
                ' Worked numbers: ClimbIndex 0.2 gives 0 - (0 - 3.0) * 0.4 = 1.2.
                Dg0 = Dat2(0) - (Dat2(0) - Dat2(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                Dg0 = Dat2(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Slope0 = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.9 gives a fraction of 0.8 and 3.0 + 3.5 * 0.8 = 5.8.
                Dg0 = Dat2(1) - (Dat2(1) - Dat2(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = Dat2(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                ' Worked numbers: ClimbIndex 1.2 gives Slope0 = 0.4 and 6.5 - (6.5 - 10.0) * 0.4 =
                ' 7.9.
                Dg0 = Dat2(2) - (Dat2(2) - Dat2(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = Dat2(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                ' This segment rises only 3.0. ClimbIndex 1.75 gives 10.0 + 3.0 * 0.5 = 11.5.
                Dg0 = Dat2(3) - (Dat2(3) - Dat2(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = Dat2(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                Dg0 = Dat2(4) - (Dat2(4) - Dat2(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat2(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                Dg0 = Dat2(5) - (Dat2(5) - Dat2(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = Dat2(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                Dg0 = Dat2(6) - (Dat2(6) - Dat2(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat2(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                Dg0 = Dat2(7) - (Dat2(7) - Dat2(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat2(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                Dg0 = Dat2(8) - (Dat2(8) - Dat2(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat2(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.6 gives a fraction of 0.2 and 30.5 + 3.5 * 0.2 = 31.2.
                Dg0 = Dat2(9) - (Dat2(9) - Dat2(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = Dat2(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                Dg0 = Dat2(10) - (Dat2(10) - Dat2(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat2(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                Dg0 = Dat2(11) - (Dat2(11) - Dat2(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat2(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                ' This segment rises 4.0, the largest step in Dat2. ClimbIndex 6.25 gives 41.0 +
                ' 4.0 * 0.5 = 43.0.
                Dg0 = Dat2(12) - (Dat2(12) - Dat2(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat2(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.6 gives a fraction of 0.2 and 45.0 + 3.5 * 0.2 = 45.7.
                Dg0 = Dat2(13) - (Dat2(13) - Dat2(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = Dat2(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                ' ClimbIndex 7.4 gives a fraction of 0.8 and 48.5 + 3.5 * 0.8 = 51.3, the last
                ' rising segment for drag 100.
                Dg0 = Dat2(14) - (Dat2(14) - Dat2(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat2(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                ' Dat2(15) and Dat2(16) are both 52.0, so from ClimbIndex 7.5 up every segment for
                ' drag 100 returns 52.0.
                Dg0 = Dat2(15) - (Dat2(15) - Dat2(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat2(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                Dg0 = Dat2(16) - (Dat2(16) - Dat2(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat2(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                Dg0 = Dat2(17) - (Dat2(17) - Dat2(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = Dat2(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                Dg0 = Dat2(18) - (Dat2(18) - Dat2(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat2(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                Dg0 = Dat2(19) - (Dat2(19) - Dat2(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat2(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = Dat2(20) - (Dat2(20) - Dat2(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat2(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = Dat2(21) - (Dat2(21) - Dat2(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat2(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = Dat2(22) - (Dat2(22) - Dat2(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat2(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = Dat2(23) - (Dat2(23) - Dat2(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat2(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = Dat2(24) - (Dat2(24) - Dat2(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat2(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = Dat2(25) - (Dat2(25) - Dat2(26)) * Slope0
            ElseIf ClimbIndex = 13.0 Then
                Dg0 = Dat2(26)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' This is the drag fraction between the 100 and 150 curves: DragIndex 120 gives (120 -
            ' 100) / 50 = 0.4.
            Slope0 = (DragIndex - 100) / 50.0

            ' DragIndex 101 gives 0.02 and DragIndex 149 gives 0.98. Each whole drag unit moves
            ' the blend 2 percent of the way between the curves.
            If ClimbIndex = 0.0 Then
                Dg0 = Dat2(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dg0 = Interpolate(0, 0.5, ClimbIndex, Dat2(0), Dat3(0), Dat2(1), Dat3(1), Slope0)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked numbers: DragIndex 120 at ClimbIndex 0.5 gives 3.0 + (3.5 - 3.0) * 0.4 =
                ' 3.2.
                Dg0 = Dat2(1) + (Dat3(1) - Dat2(1)) * Slope0
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dg0 = Interpolate(0.5, 0.5, ClimbIndex, Dat2(1), Dat3(1), Dat2(2), Dat3(2), Slope0)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked numbers: DragIndex 120 at ClimbIndex 1.0 gives 6.5 + (7.0 - 6.5) * 0.4 =
                ' 6.7.
                Dg0 = Dat2(2) + (Dat3(2) - Dat2(2)) * Slope0
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' The pairs passed here are 6.5 and 7.0 at ClimbIndex 1.0, and 10.0 and 10.5 at
                ' 1.5. The two curves are only 0.5 apart at both ends of this range.
                Dg0 = Interpolate(1, 0.5, ClimbIndex, Dat2(2), Dat3(2), Dat2(3), Dat3(3), Slope0)
            ElseIf ClimbIndex = 1.5 Then
                ' DragIndex 110 at ClimbIndex 1.5 gives a fraction of 0.2 and 10.0 + 0.5 * 0.2 =
                ' 10.1.
                Dg0 = Dat2(3) + (Dat3(3) - Dat2(3)) * Slope0
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dg0 = Interpolate(1.5, 0.5, ClimbIndex, Dat2(3), Dat3(3), Dat2(4), Dat3(4), Slope0)
            ElseIf ClimbIndex = 2 Then
                Dg0 = Dat2(4) + (Dat3(4) - Dat2(4)) * Slope0
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dg0 = Interpolate(2, 0.5, ClimbIndex, Dat2(4), Dat3(4), Dat2(5), Dat3(5), Slope0)
            ElseIf ClimbIndex = 2.5 Then
                ' DragIndex 125 at ClimbIndex 2.5 gives 16.5 + 2.0 * 0.5 = 17.5.
                Dg0 = Dat2(5) + (Dat3(5) - Dat2(5)) * Slope0
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dg0 = Interpolate(2.5, 0.5, ClimbIndex, Dat2(5), Dat3(5), Dat2(6), Dat3(6), Slope0)
            ElseIf ClimbIndex = 3 Then
                Dg0 = Dat2(6) + (Dat3(6) - Dat2(6)) * Slope0
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dg0 = Interpolate(3, 0.5, ClimbIndex, Dat2(6), Dat3(6), Dat2(7), Dat3(7), Slope0)
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat2(7) + (Dat3(7) - Dat2(7)) * Slope0
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dg0 = Interpolate(3.5, 0.5, ClimbIndex, Dat2(7), Dat3(7), Dat2(8), Dat3(8), Slope0)
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat2(8) + (Dat3(8) - Dat2(8)) * Slope0
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dg0 = Interpolate(4.0, 0.5, ClimbIndex, Dat2(8), Dat3(8), Dat2(9), Dat3(9), Slope0)
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat2(9) + (Dat3(9) - Dat2(9)) * Slope0
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dg0 = Interpolate(4.5, 0.5, ClimbIndex, Dat2(9), Dat3(9), Dat2(10), Dat3(10), Slope0)
            ElseIf ClimbIndex = 5 Then
                ' DragIndex 140 at ClimbIndex 5.0 gives a fraction of 0.8 and 34.0 + 4.2 * 0.8 =
                ' 37.36.
                Dg0 = Dat2(10) + (Dat3(10) - Dat2(10)) * Slope0
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dg0 = Interpolate(5, 0.5, ClimbIndex, Dat2(10), Dat3(10), Dat2(11), Dat3(11), Slope0)
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat2(11) + (Dat3(11) - Dat2(11)) * Slope0
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dg0 = Interpolate(5.5, 0.5, ClimbIndex, Dat2(11), Dat3(11), Dat2(12), Dat3(12), Slope0)
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat2(12) + (Dat3(12) - Dat2(12)) * Slope0
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dg0 = Interpolate(6, 0.5, ClimbIndex, Dat2(12), Dat3(12), Dat2(13), Dat3(13), Slope0)
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat2(13) + (Dat3(13) - Dat2(13)) * Slope0
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dg0 = Interpolate(6.5, 0.5, ClimbIndex, Dat2(13), Dat3(13), Dat2(14), Dat3(14), Slope0)
            ElseIf ClimbIndex = 7 Then
                ' DragIndex 130 at ClimbIndex 7.0 gives a fraction of 0.6 and 48.5 + 6.5 * 0.6 =
                ' 52.4. The 6.5 gap here is the widest between Dat2 and Dat3.
                Dg0 = Dat2(14) + (Dat3(14) - Dat2(14)) * Slope0
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                ' The pairs are 48.5 and 55.0 at ClimbIndex 7.0, and 52.0 and 55.0 at 7.5. Dat3 is
                ' already flat, so only the Dat2 side still rises here.
                Dg0 = Interpolate(7, 0.5, ClimbIndex, Dat2(14), Dat3(14), Dat2(15), Dat3(15), Slope0)
            ElseIf ClimbIndex = 7.5 Then
                ' From ClimbIndex 7.5 both curves are flat, Dat2 at 52.0 and Dat3 at 55.0, so the
                ' result is constant up to 13. DragIndex 120 gives 52.0 + 3.0 * 0.4 = 53.2.
                Dg0 = Dat2(15) + (Dat3(15) - Dat2(15)) * Slope0
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dg0 = Interpolate(7.5, 0.5, ClimbIndex, Dat2(15), Dat3(15), Dat2(16), Dat3(16), Slope0)
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat2(16) + (Dat3(16) - Dat2(16)) * Slope0
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dg0 = Interpolate(8, 0.5, ClimbIndex, Dat2(16), Dat3(16), Dat2(17), Dat3(17), Slope0)
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat2(17) + (Dat3(17) - Dat2(17)) * Slope0
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dg0 = Interpolate(8.5, 0.5, ClimbIndex, Dat2(17), Dat3(17), Dat2(18), Dat3(18), Slope0)
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = Dat2(18) + (Dat3(18) - Dat2(18)) * Slope0
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dg0 = Interpolate(9, 0.5, ClimbIndex, Dat2(18), Dat3(18), Dat2(19), Dat3(19), Slope0)
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat2(19) + (Dat3(19) - Dat2(19)) * Slope0
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Dg0 = Interpolate(9.5, 0.5, ClimbIndex, Dat2(19), Dat3(19), Dat2(20), Dat3(20), Slope0)
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat2(20) + (Dat3(20) - Dat2(20)) * Slope0
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Dg0 = Interpolate(10, 0.5, ClimbIndex, Dat2(20), Dat3(20), Dat2(21), Dat3(21), Slope0)
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat2(21) + (Dat3(21) - Dat2(21)) * Slope0
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Dg0 = Interpolate(10.5, 0.5, ClimbIndex, Dat2(21), Dat3(21), Dat2(22), Dat3(22), Slope0)
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat2(22) + (Dat3(22) - Dat2(22)) * Slope0
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dg0 = Interpolate(11, 0.5, ClimbIndex, Dat2(22), Dat3(22), Dat2(23), Dat3(23), Slope0)
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat2(23) + (Dat3(23) - Dat2(23)) * Slope0
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Dg0 = Interpolate(11.5, 0.5, ClimbIndex, Dat2(23), Dat3(23), Dat2(24), Dat3(24), Slope0)
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat2(24) + (Dat3(24) - Dat2(24)) * Slope0
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Dg0 = Interpolate(12, 0.5, ClimbIndex, Dat2(24), Dat3(24), Dat2(25), Dat3(25), Slope0)
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat2(25) + (Dat3(25) - Dat2(25)) * Slope0
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dg0 = Interpolate(12.5, 0.5, ClimbIndex, Dat2(25), Dat3(25), Dat2(26), Dat3(26), Slope0)
            ElseIf ClimbIndex = 13 Then
                Dg0 = Dat2(26) + (Dat3(26) - Dat2(26)) * Slope0
            End If

        ElseIf DragIndex = 150 Then
            ' Exact drag 150 reads only Dat3, with Slope0 used as the climb fraction.
            If ClimbIndex = 0.0 Then
                Dg0 = Dat3(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Slope0 = (ClimbIndex - 0) / 0.5
                ' Worked numbers: ClimbIndex 0.2 gives 0 - (0 - 3.5) * 0.4 = 1.4.
                Dg0 = Dat3(0) - (Dat3(0) - Dat3(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                Dg0 = Dat3(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Slope0 = (ClimbIndex - 0.5) / 0.5
                Dg0 = Dat3(1) - (Dat3(1) - Dat3(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = Dat3(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                Dg0 = Dat3(2) - (Dat3(2) - Dat3(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = Dat3(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                Dg0 = Dat3(3) - (Dat3(3) - Dat3(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = Dat3(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.2 gives a fraction of 0.4 and 14.0 + 4.5 * 0.4 = 15.8.
                Dg0 = Dat3(4) - (Dat3(4) - Dat3(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat3(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives a fraction of 0.5 and 18.5 + 3.7 * 0.5 = 20.35.
                Dg0 = Dat3(5) - (Dat3(5) - Dat3(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = Dat3(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                ' ClimbIndex 3.25 gives a fraction of 0.5 and 22.2 + 4.0 * 0.5 = 24.2.
                Dg0 = Dat3(6) - (Dat3(6) - Dat3(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat3(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.6 gives a fraction of 0.2 and 26.2 + 4.3 * 0.2 = 27.06.
                Dg0 = Dat3(7) - (Dat3(7) - Dat3(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat3(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                Dg0 = Dat3(8) - (Dat3(8) - Dat3(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat3(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                Dg0 = Dat3(9) - (Dat3(9) - Dat3(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = Dat3(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                Dg0 = Dat3(10) - (Dat3(10) - Dat3(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat3(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                Dg0 = Dat3(11) - (Dat3(11) - Dat3(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat3(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                ' ClimbIndex 6.4 gives a fraction of 0.8 and 46.5 + 4.5 * 0.8 = 50.1.
                Dg0 = Dat3(12) - (Dat3(12) - Dat3(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat3(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.9 gives a fraction of 0.8 and 51.0 + 4.0 * 0.8 = 54.2, the last
                ' rising segment for drag 150.
                Dg0 = Dat3(13) - (Dat3(13) - Dat3(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = Dat3(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                ' Dat3(14) and Dat3(15) are both 55.0, so from ClimbIndex 7.0 up every segment for
                ' drag 150 returns 55.0.
                Dg0 = Dat3(14) - (Dat3(14) - Dat3(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat3(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                Dg0 = Dat3(15) - (Dat3(15) - Dat3(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat3(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                Dg0 = Dat3(16) - (Dat3(16) - Dat3(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat3(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                Dg0 = Dat3(17) - (Dat3(17) - Dat3(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = Dat3(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                Dg0 = Dat3(18) - (Dat3(18) - Dat3(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat3(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                Dg0 = Dat3(19) - (Dat3(19) - Dat3(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat3(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = Dat3(20) - (Dat3(20) - Dat3(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat3(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = Dat3(21) - (Dat3(21) - Dat3(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat3(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = Dat3(22) - (Dat3(22) - Dat3(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat3(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = Dat3(23) - (Dat3(23) - Dat3(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat3(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = Dat3(24) - (Dat3(24) - Dat3(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat3(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = Dat3(25) - (Dat3(25) - Dat3(26)) * Slope0
            ElseIf ClimbIndex = 13.0 Then
                Dg0 = Dat3(26)
            End If


        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' This is the drag fraction between the 150 and 200 curves: DragIndex 180 gives (180 -
            ' 150) / 50 = 0.6.
            Slope0 = (DragIndex - 150) / 50.0

            ' DragIndex 151 gives 0.02 and DragIndex 199 gives 0.98, so the blend never reaches
            ' either end curve exactly.
            If ClimbIndex = 0.0 Then
                Dg0 = Dat3(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Dg0 = Interpolate(0, 0.5, ClimbIndex, Dat3(0), Dat4(0), Dat3(1), Dat4(1), Slope0)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked numbers: DragIndex 180 at ClimbIndex 0.5 gives 3.5 + (4.0 - 3.5) * 0.6 =
                ' 3.8.
                Dg0 = Dat3(1) + (Dat4(1) - Dat3(1)) * Slope0
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dg0 = Interpolate(0.5, 0.5, ClimbIndex, Dat3(1), Dat4(1), Dat3(2), Dat4(2), Slope0)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked numbers: DragIndex 180 at ClimbIndex 1.0 gives 7.0 + (8.0 - 7.0) * 0.6 =
                ' 7.6.
                Dg0 = Dat3(2) + (Dat4(2) - Dat3(2)) * Slope0
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' The pairs passed here are 7.0 and 8.0 at ClimbIndex 1.0, and 10.5 and 12.0 at
                ' 1.5.
                Dg0 = Interpolate(1, 0.5, ClimbIndex, Dat3(2), Dat4(2), Dat3(3), Dat4(3), Slope0)
            ElseIf ClimbIndex = 1.5 Then
                ' DragIndex 160 at ClimbIndex 1.5 gives a fraction of 0.2 and 10.5 + 1.5 * 0.2 =
                ' 10.8.
                Dg0 = Dat3(3) + (Dat4(3) - Dat3(3)) * Slope0
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dg0 = Interpolate(1.5, 0.5, ClimbIndex, Dat3(3), Dat4(3), Dat3(4), Dat4(4), Slope0)
            ElseIf ClimbIndex = 2 Then
                Dg0 = Dat3(4) + (Dat4(4) - Dat3(4)) * Slope0
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dg0 = Interpolate(2, 0.5, ClimbIndex, Dat3(4), Dat4(4), Dat3(5), Dat4(5), Slope0)
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat3(5) + (Dat4(5) - Dat3(5)) * Slope0
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dg0 = Interpolate(2.5, 0.5, ClimbIndex, Dat3(5), Dat4(5), Dat3(6), Dat4(6), Slope0)
            ElseIf ClimbIndex = 3 Then
                Dg0 = Dat3(6) + (Dat4(6) - Dat3(6)) * Slope0
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dg0 = Interpolate(3, 0.5, ClimbIndex, Dat3(6), Dat4(6), Dat3(7), Dat4(7), Slope0)
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat3(7) + (Dat4(7) - Dat3(7)) * Slope0
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dg0 = Interpolate(3.5, 0.5, ClimbIndex, Dat3(7), Dat4(7), Dat3(8), Dat4(8), Slope0)
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat3(8) + (Dat4(8) - Dat3(8)) * Slope0
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dg0 = Interpolate(4.0, 0.5, ClimbIndex, Dat3(8), Dat4(8), Dat3(9), Dat4(9), Slope0)
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat3(9) + (Dat4(9) - Dat3(9)) * Slope0
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Dg0 = Interpolate(4.5, 0.5, ClimbIndex, Dat3(9), Dat4(9), Dat3(10), Dat4(10), Slope0)
            ElseIf ClimbIndex = 5 Then
                ' DragIndex 175 at ClimbIndex 5.0 gives 38.2 + 3.8 * 0.5 = 40.1.
                Dg0 = Dat3(10) + (Dat4(10) - Dat3(10)) * Slope0
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dg0 = Interpolate(5, 0.5, ClimbIndex, Dat3(10), Dat4(10), Dat3(11), Dat4(11), Slope0)
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat3(11) + (Dat4(11) - Dat3(11)) * Slope0
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dg0 = Interpolate(5.5, 0.5, ClimbIndex, Dat3(11), Dat4(11), Dat3(12), Dat4(12), Slope0)
            ElseIf ClimbIndex = 6.0 Then
                ' DragIndex 180 at ClimbIndex 6.0 gives a fraction of 0.6 and 46.5 + 4.0 * 0.6 =
                ' 48.9. At this breakpoint the higher drag still gives the larger value.
                Dg0 = Dat3(12) + (Dat4(12) - Dat3(12)) * Slope0
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                ' The pairs passed here are 46.5 and 50.5 at ClimbIndex 6.0, and 51.0 and 50.5 at
                ' 6.5. The higher-drag value is larger at the first breakpoint and smaller at the
                ' second, so the two curves cross inside this range.
                Dg0 = Interpolate(6, 0.5, ClimbIndex, Dat3(12), Dat4(12), Dat3(13), Dat4(13), Slope0)
            ElseIf ClimbIndex = 6.5 Then
                ' DragIndex 180 at ClimbIndex 6.5 gives 51.0 + (50.5 - 51.0) * 0.6 = 50.7. The
                ' bracketed difference is negative, and the same formula handles it with no
                ' special case.
                Dg0 = Dat3(13) + (Dat4(13) - Dat3(13)) * Slope0
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dg0 = Interpolate(6.5, 0.5, ClimbIndex, Dat3(13), Dat4(13), Dat3(14), Dat4(14), Slope0)
            ElseIf ClimbIndex = 7 Then
                ' From ClimbIndex 7.0 both curves are flat, Dat3 at 55.0 and Dat4 at 50.5. The
                ' higher-drag value is the smaller one here, so the result drops as the drag index
                ' rises: DragIndex 180 gives 55.0 - 4.5 * 0.6 = 52.3 for any ClimbIndex from 7.0
                ' to 13.
                Dg0 = Dat3(14) + (Dat4(14) - Dat3(14)) * Slope0
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dg0 = Interpolate(7, 0.5, ClimbIndex, Dat3(14), Dat4(14), Dat3(15), Dat4(15), Slope0)
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat3(15) + (Dat4(15) - Dat3(15)) * Slope0
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dg0 = Interpolate(7.5, 0.5, ClimbIndex, Dat3(15), Dat4(15), Dat3(16), Dat4(16), Slope0)
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat3(16) + (Dat4(16) - Dat3(16)) * Slope0
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dg0 = Interpolate(8, 0.5, ClimbIndex, Dat3(16), Dat4(16), Dat3(17), Dat4(17), Slope0)
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat3(17) + (Dat4(17) - Dat3(17)) * Slope0
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dg0 = Interpolate(8.5, 0.5, ClimbIndex, Dat3(17), Dat4(17), Dat3(18), Dat4(18), Slope0)
            ElseIf ClimbIndex = 9 Then
                Dg0 = Dat3(18) + (Dat4(18) - Dat3(18)) * Slope0
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dg0 = Interpolate(9, 0.5, ClimbIndex, Dat3(18), Dat4(18), Dat3(19), Dat4(19), Slope0)
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat3(19) + (Dat4(19) - Dat3(19)) * Slope0
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Dg0 = Interpolate(9.5, 0.5, ClimbIndex, Dat3(19), Dat4(19), Dat3(20), Dat4(20), Slope0)
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat3(20) + (Dat4(20) - Dat3(20)) * Slope0
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Dg0 = Interpolate(10, 0.5, ClimbIndex, Dat3(20), Dat4(20), Dat3(21), Dat4(21), Slope0)
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat3(21) + (Dat4(21) - Dat3(21)) * Slope0
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Dg0 = Interpolate(10.5, 0.5, ClimbIndex, Dat3(21), Dat4(21), Dat3(22), Dat4(22), Slope0)
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat3(22) + (Dat4(22) - Dat3(22)) * Slope0
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dg0 = Interpolate(11, 0.5, ClimbIndex, Dat3(22), Dat4(22), Dat3(23), Dat4(23), Slope0)
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat3(23) + (Dat4(23) - Dat3(23)) * Slope0
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Dg0 = Interpolate(11.5, 0.5, ClimbIndex, Dat3(23), Dat4(23), Dat3(24), Dat4(24), Slope0)
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat3(24) + (Dat4(24) - Dat3(24)) * Slope0
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Dg0 = Interpolate(12, 0.5, ClimbIndex, Dat3(24), Dat4(24), Dat3(25), Dat4(25), Slope0)
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat3(25) + (Dat4(25) - Dat3(25)) * Slope0
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dg0 = Interpolate(12.5, 0.5, ClimbIndex, Dat3(25), Dat4(25), Dat3(26), Dat4(26), Slope0)
            ElseIf ClimbIndex = 13 Then
                Dg0 = Dat3(26) + (Dat4(26) - Dat3(26)) * Slope0
            End If


        ElseIf DragIndex = 200 Then
            ' Exact drag 200 reads only Dat4, with Slope0 used as the climb fraction.
            If ClimbIndex = 0.0 Then
                Dg0 = Dat4(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Slope0 = (ClimbIndex - 0) / 0.5
                ' Worked numbers: ClimbIndex 0.2 gives 0 - (0 - 4.0) * 0.4 = 1.6.
                Dg0 = Dat4(0) - (Dat4(0) - Dat4(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                Dg0 = Dat4(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Slope0 = (ClimbIndex - 0.5) / 0.5
                Dg0 = Dat4(1) - (Dat4(1) - Dat4(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = Dat4(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                Dg0 = Dat4(2) - (Dat4(2) - Dat4(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = Dat4(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                Dg0 = Dat4(3) - (Dat4(3) - Dat4(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = Dat4(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.3 gives a fraction of 0.6 and 16.0 + 4.5 * 0.6 = 18.7.
                Dg0 = Dat4(4) - (Dat4(4) - Dat4(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat4(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                Dg0 = Dat4(5) - (Dat4(5) - Dat4(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = Dat4(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                ' ClimbIndex 3.1 gives a fraction of 0.2 and 24.5 + 4.5 * 0.2 = 25.4.
                Dg0 = Dat4(6) - (Dat4(6) - Dat4(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = Dat4(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                Dg0 = Dat4(7) - (Dat4(7) - Dat4(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat4(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.25 gives a fraction of 0.5 and 33.0 + 4.5 * 0.5 = 35.25.
                Dg0 = Dat4(8) - (Dat4(8) - Dat4(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = Dat4(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                Dg0 = Dat4(9) - (Dat4(9) - Dat4(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = Dat4(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                Dg0 = Dat4(10) - (Dat4(10) - Dat4(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = Dat4(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.8 gives a fraction of 0.6 and 46.5 + 4.0 * 0.6 = 48.9, the last
                ' rising segment for drag 200.
                Dg0 = Dat4(11) - (Dat4(11) - Dat4(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = Dat4(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                ' Dat4(12) and Dat4(13) are both 50.5, so from ClimbIndex 6.0 up every segment for
                ' drag 200 returns 50.5.
                Dg0 = Dat4(12) - (Dat4(12) - Dat4(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat4(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                Dg0 = Dat4(13) - (Dat4(13) - Dat4(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = Dat4(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                Dg0 = Dat4(14) - (Dat4(14) - Dat4(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat4(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                Dg0 = Dat4(15) - (Dat4(15) - Dat4(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat4(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                Dg0 = Dat4(16) - (Dat4(16) - Dat4(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat4(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                Dg0 = Dat4(17) - (Dat4(17) - Dat4(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = Dat4(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                Dg0 = Dat4(18) - (Dat4(18) - Dat4(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat4(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                Dg0 = Dat4(19) - (Dat4(19) - Dat4(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat4(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = Dat4(20) - (Dat4(20) - Dat4(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat4(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = Dat4(21) - (Dat4(21) - Dat4(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat4(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = Dat4(22) - (Dat4(22) - Dat4(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat4(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = Dat4(23) - (Dat4(23) - Dat4(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat4(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = Dat4(24) - (Dat4(24) - Dat4(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat4(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = Dat4(25) - (Dat4(25) - Dat4(26)) * Slope0
            ElseIf ClimbIndex = 13.0 Then
                ' At ClimbIndex 13 the seven exact-drag branches return 47.5, 48.0, 52.0, 55.0,
                ' 50.5, 50.0 and 52.5 for drag 0 to 400. The top-of-chart distance therefore does
                ' not rise steadily with drag.
                Dg0 = Dat4(26)
            End If

        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' Dat4 and TAS0 are 100 drag units apart, not 50, so the drag fraction here divides by
            ' 100.0. DragIndex 250 gives (250 - 200) / 100 = 0.5 and DragIndex 220 gives 0.2.
            ' Dividing by 50.0 instead would push Slope0 above 1 for any DragIndex over 250 and
            ' extrapolate beyond the 300 curve.
            Slope0 = (DragIndex - 200) / 100.0

            If ClimbIndex = 0.0 Then
                Dg0 = Dat4(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The argument layout is the same as in the other blends. Dat4 takes the
                ' lower-drag positions and TAS0 the higher-drag ones.
                Dg0 = Interpolate(0, 0.5, ClimbIndex, Dat4(0), TAS0(0), Dat4(1), TAS0(1), Slope0)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked numbers: DragIndex 250 at ClimbIndex 0.5 gives 4.0 + (4.3 - 4.0) * 0.5 =
                ' 4.15.
                Dg0 = Dat4(1) + (TAS0(1) - Dat4(1)) * Slope0
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The pairs passed here are 4.0 and 4.3 at ClimbIndex 0.5, and 8.0 and 8.5 at 1.0.
                Dg0 = Interpolate(0.5, 0.5, ClimbIndex, Dat4(1), TAS0(1), Dat4(2), TAS0(2), Slope0)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked numbers: DragIndex 250 at ClimbIndex 1.0 gives 8.0 + (8.5 - 8.0) * 0.5 =
                ' 8.25.
                Dg0 = Dat4(2) + (TAS0(2) - Dat4(2)) * Slope0
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dg0 = Interpolate(1, 0.5, ClimbIndex, Dat4(2), TAS0(2), Dat4(3), TAS0(3), Slope0)
            ElseIf ClimbIndex = 1.5 Then
                ' DragIndex 220 at ClimbIndex 1.5 gives a fraction of 0.2 and 12.0 + 1.5 * 0.2 =
                ' 12.3.
                Dg0 = Dat4(3) + (TAS0(3) - Dat4(3)) * Slope0
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dg0 = Interpolate(1.5, 0.5, ClimbIndex, Dat4(3), TAS0(3), Dat4(4), TAS0(4), Slope0)
            ElseIf ClimbIndex = 2 Then
                Dg0 = Dat4(4) + (TAS0(4) - Dat4(4)) * Slope0
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dg0 = Interpolate(2, 0.5, ClimbIndex, Dat4(4), TAS0(4), Dat4(5), TAS0(5), Slope0)
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = Dat4(5) + (TAS0(5) - Dat4(5)) * Slope0
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dg0 = Interpolate(2.5, 0.5, ClimbIndex, Dat4(5), TAS0(5), Dat4(6), TAS0(6), Slope0)
            ElseIf ClimbIndex = 3 Then
                Dg0 = Dat4(6) + (TAS0(6) - Dat4(6)) * Slope0
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dg0 = Interpolate(3, 0.5, ClimbIndex, Dat4(6), TAS0(6), Dat4(7), TAS0(7), Slope0)
            ElseIf ClimbIndex = 3.5 Then
                ' DragIndex 260 at ClimbIndex 3.5 gives a fraction of 0.6 and 29.0 + 5.0 * 0.6 =
                ' 32.0.
                Dg0 = Dat4(7) + (TAS0(7) - Dat4(7)) * Slope0
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dg0 = Interpolate(3.5, 0.5, ClimbIndex, Dat4(7), TAS0(7), Dat4(8), TAS0(8), Slope0)
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = Dat4(8) + (TAS0(8) - Dat4(8)) * Slope0
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dg0 = Interpolate(4.0, 0.5, ClimbIndex, Dat4(8), TAS0(8), Dat4(9), TAS0(9), Slope0)
            ElseIf ClimbIndex = 4.5 Then
                ' DragIndex 280 at ClimbIndex 4.5 gives a fraction of 0.8 and 37.5 + 7.5 * 0.8 =
                ' 43.5. The gap grows to 8.0 at ClimbIndex 5.0, the widest between Dat4 and TAS0.
                Dg0 = Dat4(9) + (TAS0(9) - Dat4(9)) * Slope0
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ' The pairs passed here are 37.5 and 45.0 at ClimbIndex 4.5, and 42.0 and 50.0 at
                ' 5.0.
                Dg0 = Interpolate(4.5, 0.5, ClimbIndex, Dat4(9), TAS0(9), Dat4(10), TAS0(10), Slope0)
            ElseIf ClimbIndex = 5 Then
                ' Worked numbers: DragIndex 250 at ClimbIndex 5.0 gives 42.0 + (50.0 - 42.0) * 0.5
                ' = 46.0.
                Dg0 = Dat4(10) + (TAS0(10) - Dat4(10)) * Slope0
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dg0 = Interpolate(5, 0.5, ClimbIndex, Dat4(10), TAS0(10), Dat4(11), TAS0(11), Slope0)
            ElseIf ClimbIndex = 5.5 Then
                ' DragIndex 250 at ClimbIndex 5.5 gives 46.5 + 3.5 * 0.5 = 48.25.
                Dg0 = Dat4(11) + (TAS0(11) - Dat4(11)) * Slope0
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                ' The pairs are 46.5 and 50.0 at ClimbIndex 5.5, and 50.5 and 50.0 at 6.0. TAS0 is
                ' above Dat4 at the first breakpoint and below it at the second, so the two curves
                ' cross in this range.
                Dg0 = Interpolate(5.5, 0.5, ClimbIndex, Dat4(11), TAS0(11), Dat4(12), TAS0(12), Slope0)
            ElseIf ClimbIndex = 6.0 Then
                ' From ClimbIndex 6.0 both curves are flat, Dat4 at 50.5 and TAS0 at 50.0.
                ' DragIndex 250 gives 50.25 for any ClimbIndex from 6.0 to 13.
                Dg0 = Dat4(12) + (TAS0(12) - Dat4(12)) * Slope0
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dg0 = Interpolate(6, 0.5, ClimbIndex, Dat4(12), TAS0(12), Dat4(13), TAS0(13), Slope0)
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = Dat4(13) + (TAS0(13) - Dat4(13)) * Slope0
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dg0 = Interpolate(6.5, 0.5, ClimbIndex, Dat4(13), TAS0(13), Dat4(14), TAS0(14), Slope0)
            ElseIf ClimbIndex = 7 Then
                Dg0 = Dat4(14) + (TAS0(14) - Dat4(14)) * Slope0
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dg0 = Interpolate(7, 0.5, ClimbIndex, Dat4(14), TAS0(14), Dat4(15), TAS0(15), Slope0)
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = Dat4(15) + (TAS0(15) - Dat4(15)) * Slope0
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dg0 = Interpolate(7.5, 0.5, ClimbIndex, Dat4(15), TAS0(15), Dat4(16), TAS0(16), Slope0)
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = Dat4(16) + (TAS0(16) - Dat4(16)) * Slope0
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dg0 = Interpolate(8, 0.5, ClimbIndex, Dat4(16), TAS0(16), Dat4(17), TAS0(17), Slope0)
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = Dat4(17) + (TAS0(17) - Dat4(17)) * Slope0
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dg0 = Interpolate(8.5, 0.5, ClimbIndex, Dat4(17), TAS0(17), Dat4(18), TAS0(18), Slope0)
            ElseIf ClimbIndex = 9 Then
                Dg0 = Dat4(18) + (TAS0(18) - Dat4(18)) * Slope0
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dg0 = Interpolate(9, 0.5, ClimbIndex, Dat4(18), TAS0(18), Dat4(19), TAS0(19), Slope0)
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = Dat4(19) + (TAS0(19) - Dat4(19)) * Slope0
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Dg0 = Interpolate(9.5, 0.5, ClimbIndex, Dat4(19), TAS0(19), Dat4(20), TAS0(20), Slope0)
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = Dat4(20) + (TAS0(20) - Dat4(20)) * Slope0
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Dg0 = Interpolate(10, 0.5, ClimbIndex, Dat4(20), TAS0(20), Dat4(21), TAS0(21), Slope0)
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = Dat4(21) + (TAS0(21) - Dat4(21)) * Slope0
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Dg0 = Interpolate(10.5, 0.5, ClimbIndex, Dat4(21), TAS0(21), Dat4(22), TAS0(22), Slope0)
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = Dat4(22) + (TAS0(22) - Dat4(22)) * Slope0
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dg0 = Interpolate(11, 0.5, ClimbIndex, Dat4(22), TAS0(22), Dat4(23), TAS0(23), Slope0)
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = Dat4(23) + (TAS0(23) - Dat4(23)) * Slope0
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Dg0 = Interpolate(11.5, 0.5, ClimbIndex, Dat4(23), TAS0(23), Dat4(24), TAS0(24), Slope0)
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = Dat4(24) + (TAS0(24) - Dat4(24)) * Slope0
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Dg0 = Interpolate(12, 0.5, ClimbIndex, Dat4(24), TAS0(24), Dat4(25), TAS0(25), Slope0)
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = Dat4(25) + (TAS0(25) - Dat4(25)) * Slope0
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dg0 = Interpolate(12.5, 0.5, ClimbIndex, Dat4(25), TAS0(25), Dat4(26), TAS0(26), Slope0)
            ElseIf ClimbIndex = 13 Then
                Dg0 = Dat4(26) + (TAS0(26) - Dat4(26)) * Slope0
            End If


        ElseIf DragIndex = 300 Then
            ' Exact drag 300 reads only TAS0, with Slope0 used as the climb fraction.
            If ClimbIndex = 0.0 Then
                Dg0 = TAS0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Slope0 = (ClimbIndex - 0) / 0.5
                ' Worked numbers: ClimbIndex 0.2 gives 0 - (0 - 4.3) * 0.4 = 1.72.
                Dg0 = TAS0(0) - (TAS0(0) - TAS0(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                Dg0 = TAS0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Slope0 = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives a fraction of 0.5 and 4.3 + 4.2 * 0.5 = 6.4.
                Dg0 = TAS0(1) - (TAS0(1) - TAS0(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = TAS0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.4 gives a fraction of 0.8 and 8.5 + 5.0 * 0.8 = 12.5.
                Dg0 = TAS0(2) - (TAS0(2) - TAS0(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = TAS0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                Dg0 = TAS0(3) - (TAS0(3) - TAS0(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = TAS0(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                Dg0 = TAS0(4) - (TAS0(4) - TAS0(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = TAS0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                Dg0 = TAS0(5) - (TAS0(5) - TAS0(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = TAS0(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                ' ClimbIndex 3.2 gives a fraction of 0.4 and 28.5 + 5.5 * 0.4 = 30.7.
                Dg0 = TAS0(6) - (TAS0(6) - TAS0(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = TAS0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                Dg0 = TAS0(7) - (TAS0(7) - TAS0(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = TAS0(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.3 gives a fraction of 0.6 and 39.0 + 6.0 * 0.6 = 42.6, on the
                ' steepest segment of TAS0.
                Dg0 = TAS0(8) - (TAS0(8) - TAS0(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = TAS0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.9 gives a fraction of 0.8 and 45.0 + 5.0 * 0.8 = 49.0, the last
                ' rising segment for drag 300.
                Dg0 = TAS0(9) - (TAS0(9) - TAS0(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = TAS0(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                ' TAS0(10) and TAS0(11) are both 50.0, so from ClimbIndex 5.0 up every segment for
                ' drag 300 returns 50.0.
                Dg0 = TAS0(10) - (TAS0(10) - TAS0(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = TAS0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                Dg0 = TAS0(11) - (TAS0(11) - TAS0(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = TAS0(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                Dg0 = TAS0(12) - (TAS0(12) - TAS0(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = TAS0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                Dg0 = TAS0(13) - (TAS0(13) - TAS0(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = TAS0(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                Dg0 = TAS0(14) - (TAS0(14) - TAS0(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = TAS0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                Dg0 = TAS0(15) - (TAS0(15) - TAS0(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = TAS0(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                Dg0 = TAS0(16) - (TAS0(16) - TAS0(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = TAS0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                Dg0 = TAS0(17) - (TAS0(17) - TAS0(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = TAS0(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                Dg0 = TAS0(18) - (TAS0(18) - TAS0(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = TAS0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                Dg0 = TAS0(19) - (TAS0(19) - TAS0(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = TAS0(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = TAS0(20) - (TAS0(20) - TAS0(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = TAS0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = TAS0(21) - (TAS0(21) - TAS0(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = TAS0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = TAS0(22) - (TAS0(22) - TAS0(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = TAS0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = TAS0(23) - (TAS0(23) - TAS0(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = TAS0(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = TAS0(24) - (TAS0(24) - TAS0(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = TAS0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = TAS0(25) - (TAS0(25) - TAS0(26)) * Slope0
            ElseIf ClimbIndex = 13 Then
                Dg0 = TAS0(26)
            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' TAS0 and TAS1 are also 100 apart, so this blend divides by 100.0 as well. DragIndex
            ' 350 gives 0.5 and DragIndex 330 gives 0.3.
            Slope0 = (DragIndex - 300) / 100.0

            If ClimbIndex = 0.0 Then
                Dg0 = TAS0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Both curves hold 0.0 at breakpoint 0, so the lower pair passed is 0.0 and 0.0.
                ' The upper pair is 4.3 and 5.0.
                Dg0 = Interpolate(0, 0.5, ClimbIndex, TAS0(0), TAS1(0), TAS0(1), TAS1(1), Slope0)
            ElseIf ClimbIndex = 0.5 Then
                ' Worked numbers: DragIndex 350 at ClimbIndex 0.5 gives 4.3 + (5.0 - 4.3) * 0.5 =
                ' 4.65.
                Dg0 = TAS0(1) + (TAS1(1) - TAS0(1)) * Slope0
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Dg0 = Interpolate(0.5, 0.5, ClimbIndex, TAS0(1), TAS1(1), TAS0(2), TAS1(2), Slope0)
            ElseIf ClimbIndex = 1.0 Then
                ' Worked numbers: DragIndex 350 at ClimbIndex 1.0 gives 8.5 + (10.0 - 8.5) * 0.5 =
                ' 9.25.
                Dg0 = TAS0(2) + (TAS1(2) - TAS0(2)) * Slope0
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Dg0 = Interpolate(1, 0.5, ClimbIndex, TAS0(2), TAS1(2), TAS0(3), TAS1(3), Slope0)
            ElseIf ClimbIndex = 1.5 Then
                ' DragIndex 310 at ClimbIndex 1.5 gives a fraction of 0.1 and 13.5 + 2.0 * 0.1 =
                ' 13.7.
                Dg0 = TAS0(3) + (TAS1(3) - TAS0(3)) * Slope0
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Dg0 = Interpolate(1.5, 0.5, ClimbIndex, TAS0(3), TAS1(3), TAS0(4), TAS1(4), Slope0)
            ElseIf ClimbIndex = 2 Then
                Dg0 = TAS0(4) + (TAS1(4) - TAS0(4)) * Slope0
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Dg0 = Interpolate(2, 0.5, ClimbIndex, TAS0(4), TAS1(4), TAS0(5), TAS1(5), Slope0)
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = TAS0(5) + (TAS1(5) - TAS0(5)) * Slope0
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Dg0 = Interpolate(2.5, 0.5, ClimbIndex, TAS0(5), TAS1(5), TAS0(6), TAS1(6), Slope0)
            ElseIf ClimbIndex = 3 Then
                ' DragIndex 375 at ClimbIndex 3.0 gives a fraction of 0.75 and 28.5 + 5.0 * 0.75 =
                ' 32.25.
                Dg0 = TAS0(6) + (TAS1(6) - TAS0(6)) * Slope0
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Dg0 = Interpolate(3, 0.5, ClimbIndex, TAS0(6), TAS1(6), TAS0(7), TAS1(7), Slope0)
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = TAS0(7) + (TAS1(7) - TAS0(7)) * Slope0
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Dg0 = Interpolate(3.5, 0.5, ClimbIndex, TAS0(7), TAS1(7), TAS0(8), TAS1(8), Slope0)
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = TAS0(8) + (TAS1(8) - TAS0(8)) * Slope0
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Dg0 = Interpolate(4.0, 0.5, ClimbIndex, TAS0(8), TAS1(8), TAS0(9), TAS1(9), Slope0)
            ElseIf ClimbIndex = 4.5 Then
                ' DragIndex 340 at ClimbIndex 4.5 gives a fraction of 0.4 and 45.0 + 7.5 * 0.4 =
                ' 48.0. The 7.5 gap here is the widest between TAS0 and TAS1.
                Dg0 = TAS0(9) + (TAS1(9) - TAS0(9)) * Slope0
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                ' The pairs are 45.0 and 52.5 at ClimbIndex 4.5, and 50.0 and 52.5 at 5.0. TAS1 is
                ' already flat, so only the TAS0 side rises here.
                Dg0 = Interpolate(4.5, 0.5, ClimbIndex, TAS0(9), TAS1(9), TAS0(10), TAS1(10), Slope0)
            ElseIf ClimbIndex = 5 Then
                ' From ClimbIndex 5.0 both curves are flat, TAS0 at 50.0 and TAS1 at 52.5.
                ' DragIndex 350 gives 51.25 for any ClimbIndex from 5.0 to 13.
                Dg0 = TAS0(10) + (TAS1(10) - TAS0(10)) * Slope0
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Dg0 = Interpolate(5, 0.5, ClimbIndex, TAS0(10), TAS1(10), TAS0(11), TAS1(11), Slope0)
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = TAS0(11) + (TAS1(11) - TAS0(11)) * Slope0
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Dg0 = Interpolate(5.5, 0.5, ClimbIndex, TAS0(11), TAS1(11), TAS0(12), TAS1(12), Slope0)
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = TAS0(12) + (TAS1(12) - TAS0(12)) * Slope0
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Dg0 = Interpolate(6, 0.5, ClimbIndex, TAS0(12), TAS1(12), TAS0(13), TAS1(13), Slope0)
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = TAS0(13) + (TAS1(13) - TAS0(13)) * Slope0
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Dg0 = Interpolate(6.5, 0.5, ClimbIndex, TAS0(13), TAS1(13), TAS0(14), TAS1(14), Slope0)
            ElseIf ClimbIndex = 7 Then
                Dg0 = TAS0(14) + (TAS1(14) - TAS0(14)) * Slope0
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Dg0 = Interpolate(7, 0.5, ClimbIndex, TAS0(14), TAS1(14), TAS0(15), TAS1(15), Slope0)
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = TAS0(15) + (TAS1(15) - TAS0(15)) * Slope0
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Dg0 = Interpolate(7.5, 0.5, ClimbIndex, TAS0(15), TAS1(15), TAS0(16), TAS1(16), Slope0)
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = TAS0(16) + (TAS1(16) - TAS0(16)) * Slope0
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Dg0 = Interpolate(8, 0.5, ClimbIndex, TAS0(16), TAS1(16), TAS0(17), TAS1(17), Slope0)
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = TAS0(17) + (TAS1(17) - TAS0(17)) * Slope0
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Dg0 = Interpolate(8.5, 0.5, ClimbIndex, TAS0(17), TAS1(17), TAS0(18), TAS1(18), Slope0)
            ElseIf ClimbIndex = 9 Then
                Dg0 = TAS0(18) + (TAS1(18) - TAS0(18)) * Slope0
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Dg0 = Interpolate(9, 0.5, ClimbIndex, TAS0(18), TAS1(18), TAS0(19), TAS1(19), Slope0)
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = TAS0(19) + (TAS1(19) - TAS0(19)) * Slope0
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Dg0 = Interpolate(9.5, 0.5, ClimbIndex, TAS0(19), TAS1(19), TAS0(20), TAS1(20), Slope0)
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = TAS0(20) + (TAS1(20) - TAS0(20)) * Slope0
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Dg0 = Interpolate(10, 0.5, ClimbIndex, TAS0(20), TAS1(20), TAS0(21), TAS1(21), Slope0)
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = TAS0(21) + (TAS1(21) - TAS0(21)) * Slope0
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Dg0 = Interpolate(10.5, 0.5, ClimbIndex, TAS0(21), TAS1(21), TAS0(22), TAS1(22), Slope0)
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = TAS0(22) + (TAS1(22) - TAS0(22)) * Slope0
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Dg0 = Interpolate(11, 0.5, ClimbIndex, TAS0(22), TAS1(22), TAS0(23), TAS1(23), Slope0)
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = TAS0(23) + (TAS1(23) - TAS0(23)) * Slope0
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Dg0 = Interpolate(11.5, 0.5, ClimbIndex, TAS0(23), TAS1(23), TAS0(24), TAS1(24), Slope0)
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = TAS0(24) + (TAS1(24) - TAS0(24)) * Slope0
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Dg0 = Interpolate(12, 0.5, ClimbIndex, TAS0(24), TAS1(24), TAS0(25), TAS1(25), Slope0)
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = TAS0(25) + (TAS1(25) - TAS0(25)) * Slope0
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Dg0 = Interpolate(12.5, 0.5, ClimbIndex, TAS0(25), TAS1(25), TAS0(26), TAS1(26), Slope0)
            ElseIf ClimbIndex = 13 Then
                ' DragIndex 399 at ClimbIndex 13 gives 50.0 + 2.5 * 0.99 = 52.475, just under the
                ' 52.5 that DragIndex 400 returns.
                Dg0 = TAS0(26) + (TAS1(26) - TAS0(26)) * Slope0
            End If


        ElseIf DragIndex = 400 Then
            ' Drag 400 is the top of the charted range and reads only TAS1. A DragIndex of 401 or
            ' more matches no branch above, so Dg0 stays 0.
            If ClimbIndex = 0.0 Then
                Dg0 = TAS1(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Slope0 = (ClimbIndex - 0) / 0.5
                ' Worked numbers: ClimbIndex 0.2 gives 0 - (0 - 5.0) * 0.4 = 2.0.
                Dg0 = TAS1(0) - (TAS1(0) - TAS1(1)) * Slope0
            ElseIf ClimbIndex = 0.5 Then
                Dg0 = TAS1(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Slope0 = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.6 gives a fraction of 0.2 and 5.0 + 5.0 * 0.2 = 6.0.
                Dg0 = TAS1(1) - (TAS1(1) - TAS1(2)) * Slope0
            ElseIf ClimbIndex = 1.0 Then
                Dg0 = TAS1(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Slope0 = (ClimbIndex - 1) / 0.5
                Dg0 = TAS1(2) - (TAS1(2) - TAS1(3)) * Slope0
            ElseIf ClimbIndex = 1.5 Then
                Dg0 = TAS1(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2.0 Then
                Slope0 = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.9 gives a fraction of 0.8 and 15.5 + 5.5 * 0.8 = 19.9.
                Dg0 = TAS1(3) - (TAS1(3) - TAS1(4)) * Slope0
            ElseIf ClimbIndex = 2.0 Then
                Dg0 = TAS1(4)
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Slope0 = (ClimbIndex - 2.0) / 0.5
                Dg0 = TAS1(4) - (TAS1(4) - TAS1(5)) * Slope0
            ElseIf ClimbIndex = 2.5 Then
                Dg0 = TAS1(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3.0 Then
                Slope0 = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives a fraction of 0.5 and 27.5 + 6.0 * 0.5 = 30.5.
                Dg0 = TAS1(5) - (TAS1(5) - TAS1(6)) * Slope0
            ElseIf ClimbIndex = 3.0 Then
                Dg0 = TAS1(6)
            ElseIf ClimbIndex > 3.0 And ClimbIndex < 3.5 Then
                Slope0 = (ClimbIndex - 3.0) / 0.5
                Dg0 = TAS1(6) - (TAS1(6) - TAS1(7)) * Slope0
            ElseIf ClimbIndex = 3.5 Then
                Dg0 = TAS1(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4.0 Then
                Slope0 = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.8 gives a fraction of 0.6 and 40.0 + 6.0 * 0.6 = 43.6.
                Dg0 = TAS1(7) - (TAS1(7) - TAS1(8)) * Slope0
            ElseIf ClimbIndex = 4.0 Then
                Dg0 = TAS1(8)
            ElseIf ClimbIndex > 4.0 And ClimbIndex < 4.5 Then
                Slope0 = (ClimbIndex - 4.0) / 0.5
                ' This segment rises 6.5, the largest step in TAS1. ClimbIndex 4.2 gives a
                ' fraction of 0.4 and 46.0 + 6.5 * 0.4 = 48.6.
                Dg0 = TAS1(8) - (TAS1(8) - TAS1(9)) * Slope0
            ElseIf ClimbIndex = 4.5 Then
                Dg0 = TAS1(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5.0 Then
                Slope0 = (ClimbIndex - 4.5) / 0.5
                ' TAS1(9) and TAS1(10) are both 52.5, so from ClimbIndex 4.5 up every segment for
                ' drag 400 returns 52.5.
                Dg0 = TAS1(9) - (TAS1(9) - TAS1(10)) * Slope0
            ElseIf ClimbIndex = 5.0 Then
                Dg0 = TAS1(10)
            ElseIf ClimbIndex > 5.0 And ClimbIndex < 5.5 Then
                Slope0 = (ClimbIndex - 5.0) / 0.5
                Dg0 = TAS1(10) - (TAS1(10) - TAS1(11)) * Slope0
            ElseIf ClimbIndex = 5.5 Then
                Dg0 = TAS1(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6.0 Then
                Slope0 = (ClimbIndex - 5.5) / 0.5
                Dg0 = TAS1(11) - (TAS1(11) - TAS1(12)) * Slope0
            ElseIf ClimbIndex = 6.0 Then
                Dg0 = TAS1(12)
            ElseIf ClimbIndex > 6.0 And ClimbIndex < 6.5 Then
                Slope0 = (ClimbIndex - 6.0) / 0.5
                Dg0 = TAS1(12) - (TAS1(12) - TAS1(13)) * Slope0
            ElseIf ClimbIndex = 6.5 Then
                Dg0 = TAS1(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7.0 Then
                Slope0 = (ClimbIndex - 6.5) / 0.5
                Dg0 = TAS1(13) - (TAS1(13) - TAS1(14)) * Slope0
            ElseIf ClimbIndex = 7.0 Then
                Dg0 = TAS1(14)
            ElseIf ClimbIndex > 7.0 And ClimbIndex < 7.5 Then
                Slope0 = (ClimbIndex - 7.0) / 0.5
                Dg0 = TAS1(14) - (TAS1(14) - TAS1(15)) * Slope0
            ElseIf ClimbIndex = 7.5 Then
                Dg0 = TAS1(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8.0 Then
                Slope0 = (ClimbIndex - 7.5) / 0.5
                Dg0 = TAS1(15) - (TAS1(15) - TAS1(16)) * Slope0
            ElseIf ClimbIndex = 8.0 Then
                Dg0 = TAS1(16)
            ElseIf ClimbIndex > 8.0 And ClimbIndex < 8.5 Then
                Slope0 = (ClimbIndex - 8.0) / 0.5
                Dg0 = TAS1(16) - (TAS1(16) - TAS1(17)) * Slope0
            ElseIf ClimbIndex = 8.5 Then
                Dg0 = TAS1(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9.0 Then
                Slope0 = (ClimbIndex - 8.5) / 0.5
                Dg0 = TAS1(17) - (TAS1(17) - TAS1(18)) * Slope0
            ElseIf ClimbIndex = 9.0 Then
                Dg0 = TAS1(18)
            ElseIf ClimbIndex > 9.0 And ClimbIndex < 9.5 Then
                Slope0 = (ClimbIndex - 9.0) / 0.5
                Dg0 = TAS1(18) - (TAS1(18) - TAS1(19)) * Slope0
            ElseIf ClimbIndex = 9.5 Then
                Dg0 = TAS1(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10.0 Then
                Slope0 = (ClimbIndex - 9.5) / 0.5
                Dg0 = TAS1(19) - (TAS1(19) - TAS1(20)) * Slope0
            ElseIf ClimbIndex = 10.0 Then
                Dg0 = TAS1(20)
            ElseIf ClimbIndex > 10.0 And ClimbIndex < 10.5 Then
                Slope0 = (ClimbIndex - 10.0) / 0.5
                Dg0 = TAS1(20) - (TAS1(20) - TAS1(21)) * Slope0
            ElseIf ClimbIndex = 10.5 Then
                Dg0 = TAS1(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11.0 Then
                Slope0 = (ClimbIndex - 10.5) / 0.5
                Dg0 = TAS1(21) - (TAS1(21) - TAS1(22)) * Slope0
            ElseIf ClimbIndex = 11.0 Then
                Dg0 = TAS1(22)
            ElseIf ClimbIndex > 11.0 And ClimbIndex < 11.5 Then
                Slope0 = (ClimbIndex - 11.0) / 0.5
                Dg0 = TAS1(22) - (TAS1(22) - TAS1(23)) * Slope0
            ElseIf ClimbIndex = 11.5 Then
                Dg0 = TAS1(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12.0 Then
                Slope0 = (ClimbIndex - 11.5) / 0.5
                Dg0 = TAS1(23) - (TAS1(23) - TAS1(24)) * Slope0
            ElseIf ClimbIndex = 12.0 Then
                Dg0 = TAS1(24)
            ElseIf ClimbIndex > 12.0 And ClimbIndex < 12.5 Then
                Slope0 = (ClimbIndex - 12.0) / 0.5
                Dg0 = TAS1(24) - (TAS1(24) - TAS1(25)) * Slope0
            ElseIf ClimbIndex = 12.5 Then
                Dg0 = TAS1(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13.0 Then
                Slope0 = (ClimbIndex - 12.5) / 0.5
                Dg0 = TAS1(25) - (TAS1(25) - TAS1(26)) * Slope0
            ElseIf ClimbIndex = 13.0 Then
                Dg0 = TAS1(26)
            End If
        End If

        ' The temperature correction runs only after the table lookup and is a percentage of the
        ' looked-up value. A negative ISA_Dev removes 0.33 percent per unit and a positive one
        ' adds 0.85 percent per unit. The two rates differ, so equal deviations on either side of
        ' standard do not cancel.
        If (ISA_Dev < 0) Then
            ' Worked numbers: Dg0 of 20 with ISA_Dev of -10 gives 20 + 20 / 100 * (0.33 * -10) =
            ' 20 - 0.66 = 19.34. The Integer ISA_Dev is widened to Double when it is multiplied by
            ' 0.33, so no rounding to whole numbers happens. The result is Dg0 times (1 + 0.0033 *
            ' ISA_Dev). That factor reaches zero near -303, so an ISA_Dev of -304 or lower gives a
            ' negative distance.
            Dg0 = Dg0 + (Dg0 / 100 * (0.33 * ISA_Dev))
            ' Each temperature path returns on its own, so nothing after the If block ever runs.
            Return (Dg0)
        ElseIf (ISA_Dev > 0) Then
            ' Worked numbers: Dg0 of 20 with ISA_Dev of +10 gives 20 + 0.2 * 8.5 = 21.7. The
            ' increase is linear in ISA_Dev and has no upper bound here; an ISA_Dev of +100 gives
            ' 1.85 times the table value.
            Dg0 = Dg0 + (Dg0 / 100 * (0.85 * ISA_Dev))
            ' A table value of 47.5 with ISA_Dev +10 returns 47.5 * 1.085 = 51.5375. With ISA_Dev
            ' -10, the other path returns 47.5 * 0.967 = 45.9325.
            Return (Dg0)
        Else
            ' A zero deviation returns the table value unchanged. Every correction is proportional
            ' to Dg0, so a Dg0 of 0 stays 0 on all three paths. That covers ClimbIndex 0 and input
            ' that matched no branch.
            Return (Dg0)
        End If

    End Function            'ABClimbDistance

End Class
