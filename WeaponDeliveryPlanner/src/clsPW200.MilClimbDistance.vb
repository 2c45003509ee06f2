Partial Public Class clsPW200

    ''' <summary>
    ''' Returns the tabulated climb distance for a drag index and a climb index, then scales it for
    ''' ISA deviation. Any DragIndex outside 0 to 400, or any ClimbIndex outside 0 to 15 (NaN
    ''' included), matches no branch. The implicit return value then keeps its Integer default of 0,
    ''' and the ISA step leaves 0 unchanged, so bad input gives 0 rather than an error. Every result
    ''' goes through CInt, which rounds a half to the nearest even integer, so 8.5 becomes 8 and 9.5
    ''' becomes 10. The tables are rebuilt on every call.
    ''' </summary>
    Public Function MilClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Integer

        'The Military Climb Distance is a function of Drag Index ( 0 to 400),
        'the Climb Index (0 to 15) and the ISA deviation


        'These declare an integer Array for each of the DI(0,50,100..400)

        Dim Lookup0(0 To 30) As Integer
        ' Every table has 31 slots. Slot i holds the value for ClimbIndex i * 0.5, so slot 0 is
        ' ClimbIndex 0 and slot 30 is ClimbIndex 15. The branch chain below hard-codes this
        ' half-step spacing, so the array bounds and the branches must change together.
        Dim Lookup50(0 To 30) As Integer
        ' Lookup100 is read alone only when DragIndex is exactly 100. It is also the upper table
        ' for DragIndex 51 to 99 and the lower table for 101 to 149, so an edit to any slot here
        ' moves results across all three of those ranges at once.
        Dim Lookup100(0 To 30) As Integer
        ' Lookup150 is read alone only at DragIndex 150. It is the upper table for 101 to 149 and
        ' the lower table for 151 to 199, and both of those bands divide the drag offset by 50.
        Dim Lookup150(0 To 30) As Integer
        ' Lookup200 is read alone only at DragIndex 200. It is the upper table for 151 to 199,
        ' where the drag fraction is the offset over 50, and the lower table for 201 to 299, where
        ' the fraction is the offset over 100.
        Dim Lookup200(0 To 30) As Integer
        ' Lookup300 is read alone only at DragIndex 300. It is the upper table for 201 to 299 and
        ' the lower table for 301 to 399. Both of those bands are 100 wide, so a change to one of
        ' its slots is spread over twice the DragIndex width of the 50-wide bands.
        Dim Lookup300(0 To 30) As Integer
        ' Lookup400 is read alone only at DragIndex 400 and serves as the upper table for 301 to
        ' 399. No band uses it as a lower table, because the branch chain has nothing above 400.
        Dim Lookup400(0 To 30) As Integer

        ' Every table starts at 0 in slot 0. The ClimbIndex = 0 branches rely on that when they
        ' return the lower table's first entry without blending. Lookup0 rises to 105 at slot 28
        ' (ClimbIndex 14) and holds it in slots 29 and 30, so any ClimbIndex from 14 to 15 gives
        ' 105.
        Lookup0(0) = 0
        ' Slot 1 (ClimbIndex 0.5) holds 4 here and also in Lookup50. The drag blend at ClimbIndex
        ' 0.5 is therefore 4 + 0 * fraction, which gives 4 for every DragIndex from 0 to 50.
        Lookup0(1) = 4
        ' From slot 0 to slot 28, each step in Lookup0 is 3 or 4, so distance grows almost
        ' linearly with ClimbIndex at zero drag. The higher-drag tables steepen before they level
        ' off.
        Lookup0(2) = 8
        ' A slot k is read only for ClimbIndex strictly between (k - 1) / 2 and (k + 1) / 2. For
        ' this slot 3 (value 11), that covers ClimbIndex above 1 and below 2.
        Lookup0(3) = 11
        ' Slot 4 (ClimbIndex 2) is 15 here against 18 in Lookup50. A change to either value shifts
        ' every blended result at ClimbIndex 2 for DragIndex 1 to 49.
        Lookup0(4) = 15
        Lookup0(5) = 19
        Lookup0(6) = 22
        Lookup0(7) = 26
        ' Slot 8 corresponds to ClimbIndex 4. The value 30 is used directly at DragIndex 0 and as
        ' the lower corner of the drag blend for DragIndex 1 to 49.
        Lookup0(8) = 30
        Lookup0(9) = 34
        Lookup0(10) = 38
        ' Slot 11 holds 41, only 3 above slot 10. The half-step interval from 5 to 5.5 therefore
        ' produces fractional values such as 39.5, which depend on CInt rounding.
        Lookup0(11) = 41
        Lookup0(12) = 45
        Lookup0(13) = 49
        Lookup0(14) = 52
        Lookup0(15) = 56
        Lookup0(16) = 60
        Lookup0(17) = 64
        Lookup0(18) = 68
        Lookup0(19) = 71
        ' Slot 20 corresponds to ClimbIndex 10. At that ClimbIndex Lookup50 already holds 112, so
        ' the drag blend here spans 37, from 75 to 112.
        Lookup0(20) = 75
        Lookup0(21) = 79
        Lookup0(22) = 82
        Lookup0(23) = 86
        Lookup0(24) = 90
        Lookup0(25) = 94
        Lookup0(26) = 98
        Lookup0(27) = 101
        Lookup0(28) = 105
        Lookup0(29) = 105
        Lookup0(30) = 105

        ' Lookup50 reaches 112 at slot 18 (ClimbIndex 9) and holds it to the end, so every
        ' ClimbIndex from 9 up returns 112 at DragIndex 50.
        Lookup50(0) = 0
        Lookup50(1) = 4
        ' Slot 2 (ClimbIndex 1) is 9, one more than Lookup0(2). That one-unit gap is why the
        ' DragIndex 25 blend at ClimbIndex 1 lands on 8.5 and rounds to 8.
        Lookup50(2) = 9
        Lookup50(3) = 13
        Lookup50(4) = 18
        Lookup50(5) = 22
        ' Slot 6 corresponds to ClimbIndex 3. Lookup50 climbs by about 5 per half step here,
        ' against 3 or 4 in Lookup0.
        Lookup50(6) = 27
        Lookup50(7) = 32
        Lookup50(8) = 37
        Lookup50(9) = 42
        Lookup50(10) = 47
        Lookup50(11) = 53
        Lookup50(12) = 59
        Lookup50(13) = 65
        ' From slot 13 to slot 18, the steps in Lookup50 grow from 8 to 10 before the plateau. The
        ' interpolated distances between ClimbIndex 6.5 and 9 change fastest in this stretch.
        Lookup50(14) = 73
        Lookup50(15) = 82
        Lookup50(16) = 92
        Lookup50(17) = 102
        ' Slot 18 is the first 112 in this table. Any change to this value alters the results for
        ' ClimbIndex between 8.5 and 9.5 at DragIndex 50, and the blends in the two bands that use
        ' Lookup50.
        Lookup50(18) = 112
        Lookup50(19) = 112
        Lookup50(20) = 112
        Lookup50(21) = 112
        Lookup50(22) = 112
        Lookup50(23) = 112
        Lookup50(24) = 112
        Lookup50(25) = 112
        Lookup50(26) = 112
        Lookup50(27) = 112
        Lookup50(28) = 112
        Lookup50(29) = 112
        Lookup50(30) = 112

        ' Lookup100 reaches 125 at slot 16 (ClimbIndex 8) and holds it to the end.
        Lookup100(0) = 0
        Lookup100(1) = 5
        ' Slot 2 is 10. Between Lookup50(2) = 9 and this value, the 51 to 99 band can only return
        ' 9 or 10 at ClimbIndex 1.
        Lookup100(2) = 10
        Lookup100(3) = 15
        Lookup100(4) = 20
        Lookup100(5) = 26
        Lookup100(6) = 32
        Lookup100(7) = 38
        Lookup100(8) = 44
        Lookup100(9) = 50
        ' Slot 10 corresponds to ClimbIndex 5. The value 57 sits 10 above Lookup50(10) and 15
        ' below Lookup150(10), so blends on either side of DragIndex 100 move at different rates.
        Lookup100(10) = 57
        Lookup100(11) = 65
        Lookup100(12) = 72
        Lookup100(13) = 82
        Lookup100(14) = 93
        ' Slot 15 (ClimbIndex 7.5) holds 107, and the next slot jumps 18 to 125. This is the
        ' largest single step in Lookup100.
        Lookup100(15) = 107
        ' Slot 16 (ClimbIndex 8) is the first plateau slot at 125. Lookup150 holds 126 at the same
        ' slot, so the 101 to 149 band varies by at most one unit from here up.
        Lookup100(16) = 125
        Lookup100(17) = 125
        Lookup100(18) = 125
        Lookup100(19) = 125
        Lookup100(20) = 125
        Lookup100(21) = 125
        Lookup100(22) = 125
        Lookup100(23) = 125
        Lookup100(24) = 125
        Lookup100(25) = 125
        Lookup100(26) = 125
        Lookup100(27) = 125
        Lookup100(28) = 125
        Lookup100(29) = 125
        Lookup100(30) = 125

        ' Lookup150 reaches 126 at slot 14 (ClimbIndex 7) and holds it to the end.
        Lookup150(0) = 0
        ' Slot 1 is 6, the same as Lookup200(1). The 151 to 199 band therefore returns 6 at
        ' ClimbIndex 0.5 whatever the drag fraction.
        Lookup150(1) = 6
        Lookup150(2) = 11
        Lookup150(3) = 17
        Lookup150(4) = 23
        Lookup150(5) = 30
        Lookup150(6) = 36
        Lookup150(7) = 44
        ' Slot 8 (ClimbIndex 4) is 52. Lookup100(8) is 44 and Lookup200(8) is 61, so the tables on
        ' both sides step by about 8 or 9 in drag at this climb index.
        Lookup150(8) = 52
        Lookup150(9) = 62
        Lookup150(10) = 72
        Lookup150(11) = 86
        Lookup150(12) = 98
        ' Slot 13 (ClimbIndex 6.5) is 113. The next slot reaches the plateau value 126, a step of
        ' 13.
        Lookup150(13) = 113
        Lookup150(14) = 126
        Lookup150(15) = 126
        Lookup150(16) = 126
        Lookup150(17) = 126
        Lookup150(18) = 126
        Lookup150(19) = 126
        Lookup150(20) = 126
        Lookup150(21) = 126
        Lookup150(22) = 126
        Lookup150(23) = 126
        Lookup150(24) = 126
        Lookup150(25) = 126
        Lookup150(26) = 126
        Lookup150(27) = 126
        Lookup150(28) = 126
        Lookup150(29) = 126
        Lookup150(30) = 126

        ' Lookup200 reaches 126 at slot 12 (ClimbIndex 6) and holds it to the end. There is no
        ' table between 200 and 300, so the band above this one spans 100 instead of 50.
        Lookup200(0) = 0
        ' Slot 1 is 6 and slot 2 is 12, so the first two steps in Lookup200 are already larger
        ' than in Lookup0.
        Lookup200(1) = 6
        Lookup200(2) = 12
        Lookup200(3) = 19
        Lookup200(4) = 25
        Lookup200(5) = 33
        Lookup200(6) = 41
        ' Slot 7 (ClimbIndex 3.5) holds 51. Lookup300 holds 55 at the same slot, so the 201 to 299
        ' band rises slightly with drag here. At high climb indexes it falls instead.
        Lookup200(7) = 51
        Lookup200(8) = 61
        Lookup200(9) = 74
        Lookup200(10) = 87
        ' Slot 11 is 106, and the next slot jumps 20 to the plateau. This is the largest step in
        ' Lookup200.
        Lookup200(11) = 106
        Lookup200(12) = 126
        Lookup200(13) = 126
        Lookup200(14) = 126
        Lookup200(15) = 126
        Lookup200(16) = 126
        Lookup200(17) = 126
        Lookup200(18) = 126
        Lookup200(19) = 126
        Lookup200(20) = 126
        Lookup200(21) = 126
        Lookup200(22) = 126
        Lookup200(23) = 126
        Lookup200(24) = 126
        Lookup200(25) = 126
        Lookup200(26) = 126
        Lookup200(27) = 126
        Lookup200(28) = 126
        Lookup200(29) = 126
        Lookup200(30) = 126

        ' Lookup300 reaches 69 at slot 8 (ClimbIndex 4) and holds it. That is well below the 126
        ' held by Lookup200, so blends between the two fall as DragIndex rises at high climb
        ' indexes.
        Lookup300(0) = 0
        ' Slot 1 is 7. Both the 201 to 299 band and the 301 to 399 band use this value at
        ' ClimbIndex 0.5, where they blend toward 6 and 8 respectively.
        Lookup300(1) = 7
        Lookup300(2) = 14
        Lookup300(3) = 20
        Lookup300(4) = 27
        Lookup300(5) = 36
        Lookup300(6) = 45
        ' Slot 7 (ClimbIndex 3.5) is 55, and slot 8 jumps 14 to the plateau value 69.
        Lookup300(7) = 55
        ' Slot 8 (ClimbIndex 4) is the first 69. From here up, Lookup200 holds larger values and
        ' Lookup400 holds smaller ones, so DragIndex 300 is a local peak in drag only up to slot
        ' 11.
        Lookup300(8) = 69
        Lookup300(9) = 69
        Lookup300(10) = 69
        Lookup300(11) = 69
        Lookup300(12) = 69
        Lookup300(13) = 69
        Lookup300(14) = 69
        Lookup300(15) = 69
        Lookup300(16) = 69
        Lookup300(17) = 69
        Lookup300(18) = 69
        Lookup300(19) = 69
        Lookup300(20) = 69
        Lookup300(21) = 69
        Lookup300(22) = 69
        Lookup300(23) = 69
        Lookup300(24) = 69
        Lookup300(25) = 69
        Lookup300(26) = 69
        Lookup300(27) = 69
        Lookup300(28) = 69
        Lookup300(29) = 69
        Lookup300(30) = 69

        ' Lookup400 reaches 65 at slot 7 (ClimbIndex 3.5) and holds it. This is the highest drag
        ' table, so nothing above DragIndex 400 has data.
        Lookup400(0) = 0
        ' Slot 1 is 8, the largest first step of any table. Higher drag gives a larger distance at
        ' low climb indexes but a smaller one at high climb indexes.
        Lookup400(1) = 8
        Lookup400(2) = 15
        Lookup400(3) = 22
        Lookup400(4) = 28
        Lookup400(5) = 38
        Lookup400(6) = 49
        ' Slot 7 (ClimbIndex 3.5) is the first 65. Because Lookup300(7) is 55, the 301 to 399 band
        ' rises with drag at ClimbIndex 3.5, while at ClimbIndex 4 and above it falls from 69
        ' toward 65.
        Lookup400(7) = 65
        Lookup400(8) = 65
        Lookup400(9) = 65
        Lookup400(10) = 65
        Lookup400(11) = 65
        Lookup400(12) = 65
        Lookup400(13) = 65
        Lookup400(14) = 65
        Lookup400(15) = 65
        Lookup400(16) = 65
        Lookup400(17) = 65
        Lookup400(18) = 65
        Lookup400(19) = 65
        Lookup400(20) = 65
        Lookup400(21) = 65
        Lookup400(22) = 65
        Lookup400(23) = 65
        Lookup400(24) = 65
        Lookup400(25) = 65
        Lookup400(26) = 65
        Lookup400(27) = 65
        Lookup400(28) = 65
        Lookup400(29) = 65
        Lookup400(30) = 65

        ' Each tabulated drag index (0, 50, 100, 150, 200, 300, 400) reads one table directly.
        ' Each open band between two of them blends the two neighbouring tables. DragIndex is an
        ' Integer, so the equality tests here are exact.
        If DragIndex = 0 Then

            ' Exact half-step values read a slot directly, and each open interval between half
            ' steps is interpolated. The equality tests on a Double hold only for exact half
            ' steps, which are exactly representable. A value such as 1.4999999 falls into the
            ' interval branch instead and gives almost the same result.
            If ClimbIndex = 0 Then

                ' The slot is an Integer, so it is assigned without CInt and with no rounding. The
                ' ISA step below still adjusts it, but a value of 0 stays 0 there.
                MilClimbDistance = Lookup0(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' This is linear interpolation written as start minus (start minus end) times
                ' fraction, which equals start plus (end minus start) times fraction. For
                ' ClimbIndex 0.25, DiffClimb3 is 0.5 and the result is 0 - (0 - 4) * 0.5 = 2.
                MilClimbDistance = CInt(Lookup0(0) - (Lookup0(0) - Lookup0(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' An exact half step reads slot ClimbIndex * 2, so 0.5 reads slot 1 and 15 would
                ' read slot 30. The value is taken as stored, without rounding.
                MilClimbDistance = Lookup0(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, DiffClimb3 is 0.5 and the result is 4 - (4 - 8) * 0.5 = 6.
                MilClimbDistance = CInt(Lookup0(1) - (Lookup0(1) - Lookup0(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' An input of exactly 1 reads 8 directly. A value such as 1.0000001 falls into the
                ' next interval instead, and CInt(8.0000006) is still 8, so results stay
                ' continuous across the breakpoint.
                MilClimbDistance = Lookup0(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 8 - (8 - 11) * 0.5 = 9.5, and CInt rounds it
                ' to 10. For ClimbIndex 1.1, DiffClimb3 is about 0.2, giving 8.6, which rounds to
                ' 9.
                MilClimbDistance = CInt(Lookup0(2) - (Lookup0(2) - Lookup0(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' Slot 3 holds 11. The interval branches on either side approach 11 as ClimbIndex
                ' nears 1.5, so the exact branch agrees with its neighbours.
                MilClimbDistance = Lookup0(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, DiffClimb3 is 0.5 and the value is 11 - (11 - 15) * 0.5 =
                ' 13.
                MilClimbDistance = CInt(Lookup0(3) - (Lookup0(3) - Lookup0(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 15.
                MilClimbDistance = Lookup0(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 15 - (15 - 19) * 0.5 = 17.
                MilClimbDistance = CInt(Lookup0(4) - (Lookup0(4) - Lookup0(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 19.
                MilClimbDistance = Lookup0(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 19 - (19 - 22) * 0.5 = 20.5, which CInt rounds
                ' down to the even 20.
                MilClimbDistance = CInt(Lookup0(5) - (Lookup0(5) - Lookup0(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 22.
                MilClimbDistance = Lookup0(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 22 - (22 - 26) * 0.5 = 24.
                MilClimbDistance = CInt(Lookup0(6) - (Lookup0(6) - Lookup0(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, which holds 26.
                MilClimbDistance = Lookup0(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.75, the value is 26 - (26 - 30) * 0.5 = 28.
                MilClimbDistance = CInt(Lookup0(7) - (Lookup0(7) - Lookup0(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, which holds 30.
                MilClimbDistance = Lookup0(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.25, the value is 30 - (30 - 34) * 0.5 = 32. For 4.4, DiffClimb3
                ' is about 0.8, which gives 33.2 and rounds to 33.
                MilClimbDistance = CInt(Lookup0(8) - (Lookup0(8) - Lookup0(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                ' ClimbIndex 4.5 reads slot 9, which holds 34.
                MilClimbDistance = Lookup0(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.75, the value is 34 - (34 - 38) * 0.5 = 36.
                MilClimbDistance = CInt(Lookup0(9) - (Lookup0(9) - Lookup0(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                ' ClimbIndex 5 reads slot 10, which holds 38.
                MilClimbDistance = Lookup0(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.25, the value is 38 - (38 - 41) * 0.5 = 39.5, which CInt rounds
                ' up to the even 40.
                MilClimbDistance = CInt(Lookup0(10) - (Lookup0(10) - Lookup0(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                ' ClimbIndex 5.5 reads slot 11, which holds 41.
                MilClimbDistance = Lookup0(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.75, the value is 41 - (41 - 45) * 0.5 = 43.
                MilClimbDistance = CInt(Lookup0(11) - (Lookup0(11) - Lookup0(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                ' ClimbIndex 6 reads slot 12, which holds 45.
                MilClimbDistance = Lookup0(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                ' For ClimbIndex 6.25, the value is 45 - (45 - 49) * 0.5 = 47.
                MilClimbDistance = CInt(Lookup0(12) - (Lookup0(12) - Lookup0(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                ' ClimbIndex 6.5 reads slot 13, which holds 49.
                MilClimbDistance = Lookup0(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                ' For ClimbIndex 6.75, the value is 49 - (49 - 52) * 0.5 = 50.5, which CInt rounds
                ' down to the even 50.
                MilClimbDistance = CInt(Lookup0(13) - (Lookup0(13) - Lookup0(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                ' ClimbIndex 7 reads slot 14, which holds 52.
                MilClimbDistance = Lookup0(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                ' For ClimbIndex 7.25, the value is 52 - (52 - 56) * 0.5 = 54.
                MilClimbDistance = CInt(Lookup0(14) - (Lookup0(14) - Lookup0(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                ' ClimbIndex 7.5 reads slot 15, which holds 56.
                MilClimbDistance = Lookup0(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                ' For ClimbIndex 7.75, the value is 56 - (56 - 60) * 0.5 = 58.
                MilClimbDistance = CInt(Lookup0(15) - (Lookup0(15) - Lookup0(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                ' ClimbIndex 8 reads slot 16, which holds 60.
                MilClimbDistance = Lookup0(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                ' For ClimbIndex 8.25, the value is 60 - (60 - 64) * 0.5 = 62.
                MilClimbDistance = CInt(Lookup0(16) - (Lookup0(16) - Lookup0(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                ' ClimbIndex 8.5 reads slot 17, which holds 64.
                MilClimbDistance = Lookup0(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                ' For ClimbIndex 8.75, the value is 64 - (64 - 68) * 0.5 = 66.
                MilClimbDistance = CInt(Lookup0(17) - (Lookup0(17) - Lookup0(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                ' ClimbIndex 9 reads slot 18, which holds 68.
                MilClimbDistance = Lookup0(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                ' For ClimbIndex 9.25, the value is 68 - (68 - 71) * 0.5 = 69.5, which CInt rounds
                ' up to the even 70.
                MilClimbDistance = CInt(Lookup0(18) - (Lookup0(18) - Lookup0(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                ' ClimbIndex 9.5 reads slot 19, which holds 71.
                MilClimbDistance = Lookup0(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                ' For ClimbIndex 9.75, the value is 71 - (71 - 75) * 0.5 = 73.
                MilClimbDistance = CInt(Lookup0(19) - (Lookup0(19) - Lookup0(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                ' ClimbIndex 10 reads slot 20, which holds 75.
                MilClimbDistance = Lookup0(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                ' For ClimbIndex 10.25, the value is 75 - (75 - 79) * 0.5 = 77.
                MilClimbDistance = CInt(Lookup0(20) - (Lookup0(20) - Lookup0(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                ' ClimbIndex 10.5 reads slot 21, which holds 79.
                MilClimbDistance = Lookup0(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                ' For ClimbIndex 10.75, the value is 79 - (79 - 82) * 0.5 = 80.5, which CInt
                ' rounds down to the even 80.
                MilClimbDistance = CInt(Lookup0(21) - (Lookup0(21) - Lookup0(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                ' ClimbIndex 11 reads slot 22, which holds 82.
                MilClimbDistance = Lookup0(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                ' For ClimbIndex 11.25, the value is 82 - (82 - 86) * 0.5 = 84.
                MilClimbDistance = CInt(Lookup0(22) - (Lookup0(22) - Lookup0(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                ' ClimbIndex 11.5 reads slot 23, which holds 86.
                MilClimbDistance = Lookup0(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                ' For ClimbIndex 11.75, the value is 86 - (86 - 90) * 0.5 = 88.
                MilClimbDistance = CInt(Lookup0(23) - (Lookup0(23) - Lookup0(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                ' ClimbIndex 12 reads slot 24, which holds 90.
                MilClimbDistance = Lookup0(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                ' For ClimbIndex 12.25, the value is 90 - (90 - 94) * 0.5 = 92.
                MilClimbDistance = CInt(Lookup0(24) - (Lookup0(24) - Lookup0(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                ' ClimbIndex 12.5 reads slot 25, which holds 94.
                MilClimbDistance = Lookup0(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                ' For ClimbIndex 12.75, the value is 94 - (94 - 98) * 0.5 = 96.
                MilClimbDistance = CInt(Lookup0(25) - (Lookup0(25) - Lookup0(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                ' ClimbIndex 13 reads slot 26, which holds 98.
                MilClimbDistance = Lookup0(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                ' For ClimbIndex 13.25, the value is 98 - (98 - 101) * 0.5 = 99.5, which CInt
                ' rounds up to the even 100.
                MilClimbDistance = CInt(Lookup0(26) - (Lookup0(26) - Lookup0(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                ' ClimbIndex 13.5 reads slot 27, which holds 101.
                MilClimbDistance = Lookup0(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                ' For ClimbIndex 13.75, the value is 101 - (101 - 105) * 0.5 = 103. This is the
                ' last interval in Lookup0 where the result still changes.
                MilClimbDistance = CInt(Lookup0(27) - (Lookup0(27) - Lookup0(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                ' ClimbIndex 14 reads slot 28, the first 105.
                MilClimbDistance = Lookup0(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                ' Lookup0 holds 105 in slots 28 and 29, so this interval always returns 105
                ' whatever the fraction.
                MilClimbDistance = CInt(Lookup0(28) - (Lookup0(28) - Lookup0(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                ' ClimbIndex 14.5 reads slot 29, which also holds 105.
                MilClimbDistance = Lookup0(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                ' Slots 29 and 30 both hold 105, so this interval returns 105 whatever DiffClimb3
                ' is.
                MilClimbDistance = CInt(Lookup0(29) - (Lookup0(29) - Lookup0(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' Slot 30 is the last one. Any ClimbIndex above 15 matches none of these tests, so
                ' the result stays at the Integer default of 0.
                MilClimbDistance = Lookup0(30)

            End If

        ElseIf DragIndex > 0 And DragIndex < 50 Then

            ' DragIndex0 is the distance above the lower tabulated drag index (0 here). DragIndex
            ' is an Integer strictly inside the band, so the fraction below lies strictly between
            ' 0 and 1.
            Dim DragIndex0 As Double : DragIndex0 = DragIndex - 0
            ' The divisor must equal the gap between the two tables being blended, which is 50
            ' here. DragIndex 10 gives DiffDragIndex 0.2, and DragIndex 25 gives 0.5.
            Dim DiffDragIndex As Double : DiffDragIndex = DragIndex0 / 50

            ' Returning Lookup0(0) without blending gives the same result as a blend would,
            ' because slot 0 of every table is 0.
            If ClimbIndex = 0 Then

                ' With slot 0 of every table at 0, this branch returns 0 for the whole band. Any
                ' nonzero value the ISA step could produce from 0 is still 0.
                MilClimbDistance = Lookup0(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' The arguments to Interpolate are, in order: the lower climb breakpoint, the 0.5
                ' spacing, ClimbIndex, the lower-drag and higher-drag values at the lower
                ' breakpoint, the lower-drag and higher-drag values at the upper breakpoint, and
                ' the drag fraction. Every band calls it in this same order, so a change to its
                ' parameters touches every such line. The returned value is rounded by CInt.
                MilClimbDistance = CInt(Me.Interpolate(0.0, 0.5, ClimbIndex, Lookup0(0), Lookup50(0), Lookup0(1), Lookup50(1), DiffDragIndex))

            ElseIf ClimbIndex = 0.5 Then

                ' At an exact half step only the drag direction needs blending. For DragIndex 25
                ' the fraction is 0.5, and since Lookup0(1) and Lookup50(1) are both 4, the result
                ' is 4.
                MilClimbDistance = CInt(Lookup0(1) + (Lookup50(1) - Lookup0(1)) * DiffDragIndex)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' The first argument must match the lower bound tested by this ElseIf, and the
                ' slots passed must be k and k + 1 with k equal to twice that bound. Here 0.5
                ' pairs with slots 1 and 2.
                MilClimbDistance = CInt(Me.Interpolate(0.5, 0.5, ClimbIndex, Lookup0(1), Lookup50(1), Lookup0(2), Lookup50(2), DiffDragIndex))

            ElseIf ClimbIndex = 1 Then

                ' For DragIndex 25, the value is 8 + (9 - 8) * 0.5 = 8.5, and CInt rounds it to 8
                ' because a half goes to the even integer.
                MilClimbDistance = CInt(Lookup0(2) + (Lookup50(2) - Lookup0(2)) * DiffDragIndex)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' The lower bound here is 1, paired with slots 2 and 3. The four corner values are
                ' 8, 9, 11 and 13.
                MilClimbDistance = CInt(Me.Interpolate(1, 0.5, ClimbIndex, Lookup0(2), Lookup50(2), Lookup0(3), Lookup50(3), DiffDragIndex))

            ElseIf ClimbIndex = 1.5 Then

                ' For DragIndex 25 at ClimbIndex 1.5, the value is 11 + (13 - 11) * 0.5 = 12.
                MilClimbDistance = CInt(Lookup0(3) + (Lookup50(3) - Lookup0(3)) * DiffDragIndex)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' The lower bound 1.5 pairs with slots 3 and 4. Both tables still differ by only 2
                ' or 3 here, so drag has little effect at this climb index.
                MilClimbDistance = CInt(Me.Interpolate(1.5, 0.5, ClimbIndex, Lookup0(3), Lookup50(3), Lookup0(4), Lookup50(4), DiffDragIndex))

            ElseIf ClimbIndex = 2 Then

                ' For DragIndex 25, the value is 15 + (18 - 15) * 0.5 = 16.5, which CInt rounds
                ' down to the even 16.
                MilClimbDistance = CInt(Lookup0(4) + (Lookup50(4) - Lookup0(4)) * DiffDragIndex)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' The lower bound 2 pairs with slots 4 and 5, which are 15/18 and 19/22 for the
                ' low-drag and high-drag tables.
                MilClimbDistance = CInt(Me.Interpolate(2, 0.5, ClimbIndex, Lookup0(4), Lookup50(4), Lookup0(5), Lookup50(5), DiffDragIndex))

            ElseIf ClimbIndex = 2.5 Then

                ' For DragIndex 25, the value is 19 + (22 - 19) * 0.5 = 20.5, which CInt rounds to
                ' 20.
                MilClimbDistance = CInt(Lookup0(5) + (Lookup50(5) - Lookup0(5)) * DiffDragIndex)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' The lower bound 2.5 pairs with slots 5 and 6.
                MilClimbDistance = CInt(Me.Interpolate(2.5, 0.5, ClimbIndex, Lookup0(5), Lookup50(5), Lookup0(6), Lookup50(6), DiffDragIndex))

            ElseIf ClimbIndex = 3 Then

                ' For DragIndex 10, the fraction is 0.2 and the value is 22 + (27 - 22) * 0.2 =
                ' 23.
                MilClimbDistance = CInt(Lookup0(6) + (Lookup50(6) - Lookup0(6)) * DiffDragIndex)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' The lower bound 3 pairs with slots 6 and 7, which are 22/27 and 26/32.
                MilClimbDistance = CInt(Me.Interpolate(3, 0.5, ClimbIndex, Lookup0(6), Lookup50(6), Lookup0(7), Lookup50(7), DiffDragIndex))

            ElseIf ClimbIndex = 3.5 Then

                ' For DragIndex 25, the value is 26 + (32 - 26) * 0.5 = 29.
                MilClimbDistance = CInt(Lookup0(7) + (Lookup50(7) - Lookup0(7)) * DiffDragIndex)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' The lower bound 3.5 pairs with slots 7 and 8.
                MilClimbDistance = CInt(Me.Interpolate(3.5, 0.5, ClimbIndex, Lookup0(7), Lookup50(7), Lookup0(8), Lookup50(8), DiffDragIndex))

            ElseIf ClimbIndex = 4 Then

                ' For DragIndex 40, the fraction is 0.8 and the value is 30 + (37 - 30) * 0.8 =
                ' 35.6, which rounds to 36.
                MilClimbDistance = CInt(Lookup0(8) + (Lookup50(8) - Lookup0(8)) * DiffDragIndex)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' The lower bound 4 pairs with slots 8 and 9, which are 30/37 and 34/42.
                MilClimbDistance = CInt(Me.Interpolate(4, 0.5, ClimbIndex, Lookup0(8), Lookup50(8), Lookup0(9), Lookup50(9), DiffDragIndex))

            ElseIf ClimbIndex = 4.5 Then

                ' For DragIndex 25, the value is 34 + (42 - 34) * 0.5 = 38.
                MilClimbDistance = CInt(Lookup0(9) + (Lookup50(9) - Lookup0(9)) * DiffDragIndex)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' The lower bound 4.5 pairs with slots 9 and 10.
                MilClimbDistance = CInt(Me.Interpolate(4.5, 0.5, ClimbIndex, Lookup0(9), Lookup50(9), Lookup0(10), Lookup50(10), DiffDragIndex))

            ElseIf ClimbIndex = 5 Then

                ' For DragIndex 25, the value is 38 + (47 - 38) * 0.5 = 42.5, which CInt rounds
                ' down to the even 42.
                MilClimbDistance = CInt(Lookup0(10) + (Lookup50(10) - Lookup0(10)) * DiffDragIndex)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' The lower bound 5 pairs with slots 10 and 11, which are 38/47 and 41/53.
                MilClimbDistance = CInt(Me.Interpolate(5, 0.5, ClimbIndex, Lookup0(10), Lookup50(10), Lookup0(11), Lookup50(11), DiffDragIndex))

            ElseIf ClimbIndex = 5.5 Then

                ' For DragIndex 25, the value is 41 + (53 - 41) * 0.5 = 47.
                MilClimbDistance = CInt(Lookup0(11) + (Lookup50(11) - Lookup0(11)) * DiffDragIndex)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' The lower bound 5.5 pairs with slots 11 and 12.
                MilClimbDistance = CInt(Me.Interpolate(5.5, 0.5, ClimbIndex, Lookup0(11), Lookup50(11), Lookup0(12), Lookup50(12), DiffDragIndex))

            ElseIf ClimbIndex = 6 Then

                ' For DragIndex 25, the value is 45 + (59 - 45) * 0.5 = 52.
                MilClimbDistance = CInt(Lookup0(12) + (Lookup50(12) - Lookup0(12)) * DiffDragIndex)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' The lower bound 6 pairs with slots 12 and 13, which are 45/59 and 49/65.
                MilClimbDistance = CInt(Me.Interpolate(6, 0.5, ClimbIndex, Lookup0(12), Lookup50(12), Lookup0(13), Lookup50(13), DiffDragIndex))

            ElseIf ClimbIndex = 6.5 Then

                ' For DragIndex 25, the value is 49 + (65 - 49) * 0.5 = 57.
                MilClimbDistance = CInt(Lookup0(13) + (Lookup50(13) - Lookup0(13)) * DiffDragIndex)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' The lower bound 6.5 pairs with slots 13 and 14, where Lookup50 starts to
                ' steepen.
                MilClimbDistance = CInt(Me.Interpolate(6.5, 0.5, ClimbIndex, Lookup0(13), Lookup50(13), Lookup0(14), Lookup50(14), DiffDragIndex))

            ElseIf ClimbIndex = 7 Then

                ' For DragIndex 25, the value is 52 + (73 - 52) * 0.5 = 62.5, which CInt rounds
                ' down to the even 62.
                MilClimbDistance = CInt(Lookup0(14) + (Lookup50(14) - Lookup0(14)) * DiffDragIndex)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' The lower bound 7 pairs with slots 14 and 15, which are 52/73 and 56/82.
                MilClimbDistance = CInt(Me.Interpolate(7, 0.5, ClimbIndex, Lookup0(14), Lookup50(14), Lookup0(15), Lookup50(15), DiffDragIndex))

            ElseIf ClimbIndex = 7.5 Then

                ' For DragIndex 25, the value is 56 + (82 - 56) * 0.5 = 69.
                MilClimbDistance = CInt(Lookup0(15) + (Lookup50(15) - Lookup0(15)) * DiffDragIndex)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' The lower bound 7.5 pairs with slots 15 and 16.
                MilClimbDistance = CInt(Me.Interpolate(7.5, 0.5, ClimbIndex, Lookup0(15), Lookup50(15), Lookup0(16), Lookup50(16), DiffDragIndex))

            ElseIf ClimbIndex = 8 Then

                ' For DragIndex 25, the value is 60 + (92 - 60) * 0.5 = 76.
                MilClimbDistance = CInt(Lookup0(16) + (Lookup50(16) - Lookup0(16)) * DiffDragIndex)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' The lower bound 8 pairs with slots 16 and 17, which are 60/92 and 64/102.
                MilClimbDistance = CInt(Me.Interpolate(8, 0.5, ClimbIndex, Lookup0(16), Lookup50(16), Lookup0(17), Lookup50(17), DiffDragIndex))

            ElseIf ClimbIndex = 8.5 Then

                ' For DragIndex 25, the value is 64 + (102 - 64) * 0.5 = 83.
                MilClimbDistance = CInt(Lookup0(17) + (Lookup50(17) - Lookup0(17)) * DiffDragIndex)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' The lower bound 8.5 pairs with slots 17 and 18. Slot 18 is where Lookup50
                ' reaches 112.
                MilClimbDistance = CInt(Me.Interpolate(8.5, 0.5, ClimbIndex, Lookup0(17), Lookup50(17), Lookup0(18), Lookup50(18), DiffDragIndex))

            ElseIf ClimbIndex = 9 Then

                ' For DragIndex 25, the value is 68 + (112 - 68) * 0.5 = 90. From here up the
                ' high-drag corner stays 112, and only Lookup0 keeps rising.
                MilClimbDistance = CInt(Lookup0(18) + (Lookup50(18) - Lookup0(18)) * DiffDragIndex)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' The lower bound 9 pairs with slots 18 and 19. The Lookup50 values at both
                ' corners are 112.
                MilClimbDistance = CInt(Me.Interpolate(9, 0.5, ClimbIndex, Lookup0(18), Lookup50(18), Lookup0(19), Lookup50(19), DiffDragIndex))

            ElseIf ClimbIndex = 9.5 Then

                ' For DragIndex 25, the value is 71 + (112 - 71) * 0.5 = 91.5, which CInt rounds
                ' up to the even 92.
                MilClimbDistance = CInt(Lookup0(19) + (Lookup50(19) - Lookup0(19)) * DiffDragIndex)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' The lower bound 9.5 pairs with slots 19 and 20.
                MilClimbDistance = CInt(Me.Interpolate(9.5, 0.5, ClimbIndex, Lookup0(19), Lookup50(19), Lookup0(20), Lookup50(20), DiffDragIndex))

            ElseIf ClimbIndex = 10 Then

                ' For DragIndex 25, the value is 75 + (112 - 75) * 0.5 = 93.5, which CInt rounds
                ' up to the even 94.
                MilClimbDistance = CInt(Lookup0(20) + (Lookup50(20) - Lookup0(20)) * DiffDragIndex)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' The lower bound 10 pairs with slots 20 and 21.
                MilClimbDistance = CInt(Me.Interpolate(10, 0.5, ClimbIndex, Lookup0(20), Lookup50(20), Lookup0(21), Lookup50(21), DiffDragIndex))

            ElseIf ClimbIndex = 10.5 Then

                ' For DragIndex 25, the value is 79 + (112 - 79) * 0.5 = 95.5, which CInt rounds
                ' up to the even 96.
                MilClimbDistance = CInt(Lookup0(21) + (Lookup50(21) - Lookup0(21)) * DiffDragIndex)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' The lower bound 10.5 pairs with slots 21 and 22.
                MilClimbDistance = CInt(Me.Interpolate(10.5, 0.5, ClimbIndex, Lookup0(21), Lookup50(21), Lookup0(22), Lookup50(22), DiffDragIndex))

            ElseIf ClimbIndex = 11 Then

                ' For DragIndex 25, the value is 82 + (112 - 82) * 0.5 = 97.
                MilClimbDistance = CInt(Lookup0(22) + (Lookup50(22) - Lookup0(22)) * DiffDragIndex)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' The lower bound 11 pairs with slots 22 and 23.
                MilClimbDistance = CInt(Me.Interpolate(11, 0.5, ClimbIndex, Lookup0(22), Lookup50(22), Lookup0(23), Lookup50(23), DiffDragIndex))

            ElseIf ClimbIndex = 11.5 Then

                ' For DragIndex 25, the value is 86 + (112 - 86) * 0.5 = 99.
                MilClimbDistance = CInt(Lookup0(23) + (Lookup50(23) - Lookup0(23)) * DiffDragIndex)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' The lower bound 11.5 pairs with slots 23 and 24.
                MilClimbDistance = CInt(Me.Interpolate(11.5, 0.5, ClimbIndex, Lookup0(23), Lookup50(23), Lookup0(24), Lookup50(24), DiffDragIndex))

            ElseIf ClimbIndex = 12 Then

                ' For DragIndex 25, the value is 90 + (112 - 90) * 0.5 = 101.
                MilClimbDistance = CInt(Lookup0(24) + (Lookup50(24) - Lookup0(24)) * DiffDragIndex)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' The lower bound 12 pairs with slots 24 and 25.
                MilClimbDistance = CInt(Me.Interpolate(12, 0.5, ClimbIndex, Lookup0(24), Lookup50(24), Lookup0(25), Lookup50(25), DiffDragIndex))

            ElseIf ClimbIndex = 12.5 Then

                ' For DragIndex 25, the value is 94 + (112 - 94) * 0.5 = 103.
                MilClimbDistance = CInt(Lookup0(25) + (Lookup50(25) - Lookup0(25)) * DiffDragIndex)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' The lower bound 12.5 pairs with slots 25 and 26.
                MilClimbDistance = CInt(Me.Interpolate(12.5, 0.5, ClimbIndex, Lookup0(25), Lookup50(25), Lookup0(26), Lookup50(26), DiffDragIndex))

            ElseIf ClimbIndex = 13 Then

                ' For DragIndex 25, the value is 98 + (112 - 98) * 0.5 = 105.
                MilClimbDistance = CInt(Lookup0(26) + (Lookup50(26) - Lookup0(26)) * DiffDragIndex)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' The lower bound 13 pairs with slots 26 and 27.
                MilClimbDistance = CInt(Me.Interpolate(13, 0.5, ClimbIndex, Lookup0(26), Lookup50(26), Lookup0(27), Lookup50(27), DiffDragIndex))

            ElseIf ClimbIndex = 13.5 Then

                ' For DragIndex 25, the value is 101 + (112 - 101) * 0.5 = 106.5, which CInt
                ' rounds down to the even 106.
                MilClimbDistance = CInt(Lookup0(27) + (Lookup50(27) - Lookup0(27)) * DiffDragIndex)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' The lower bound 13.5 pairs with slots 27 and 28.
                MilClimbDistance = CInt(Me.Interpolate(13.5, 0.5, ClimbIndex, Lookup0(27), Lookup50(27), Lookup0(28), Lookup50(28), DiffDragIndex))

            ElseIf ClimbIndex = 14 Then

                ' For DragIndex 10, the fraction is 0.2 and the value is 105 + (112 - 105) * 0.2 =
                ' 106.4, which rounds to 106.
                MilClimbDistance = CInt(Lookup0(28) + (Lookup50(28) - Lookup0(28)) * DiffDragIndex)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' The lower bound is written as 14.0 here and as 14 in the exact-drag blocks. Both
                ' are the same numeric value. Slots 28 and 29 hold 105/112 at both corners.
                MilClimbDistance = CInt(Me.Interpolate(14.0, 0.5, ClimbIndex, Lookup0(28), Lookup50(28), Lookup0(29), Lookup50(29), DiffDragIndex))

            ElseIf ClimbIndex = 14.5 Then

                ' For DragIndex 40, the value is 105 + (112 - 105) * 0.8 = 110.6, which rounds to
                ' 111.
                MilClimbDistance = CInt(Lookup0(29) + (Lookup50(29) - Lookup0(29)) * DiffDragIndex)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' The lower bound 14.5 pairs with slots 29 and 30, the last pair. All four corners
                ' are plateau values, 105 and 112.
                MilClimbDistance = CInt(Me.Interpolate(14.5, 0.5, ClimbIndex, Lookup0(29), Lookup50(29), Lookup0(30), Lookup50(30), DiffDragIndex))

            ElseIf ClimbIndex = 15 Then

                ' For DragIndex 25 at the top of the climb range, the value is 105 + (112 - 105) *
                ' 0.5 = 108.5, which CInt rounds to 108.
                MilClimbDistance = CInt(Lookup0(30) + (Lookup50(30) - Lookup0(30)) * DiffDragIndex)

            End If

        ElseIf DragIndex = 50 Then

            ' Within every drag block, the tests run upward from 0 to 15 in half steps, and each
            ' test excludes the others, so at most one assignment runs per call. A ClimbIndex
            ' below 0 or above 15 matches none.
            If ClimbIndex = 0 Then

                ' This block mirrors the DragIndex 0 block but reads only Lookup50.
                MilClimbDistance = Lookup50(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.25, the result is 0 - (0 - 4) * 0.5 = 2.
                MilClimbDistance = CInt(Lookup50(0) - (Lookup50(0) - Lookup50(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' ClimbIndex 0.5 reads slot 1, which holds 4, the same value as at DragIndex 0.
                MilClimbDistance = Lookup50(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, the value is 4 - (4 - 9) * 0.5 = 6.5, which CInt rounds
                ' down to the even 6.
                MilClimbDistance = CInt(Lookup50(1) - (Lookup50(1) - Lookup50(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' ClimbIndex 1 reads slot 2, which holds 9.
                MilClimbDistance = Lookup50(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 9 - (9 - 13) * 0.5 = 11.
                MilClimbDistance = CInt(Lookup50(2) - (Lookup50(2) - Lookup50(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' ClimbIndex 1.5 reads slot 3, which holds 13.
                MilClimbDistance = Lookup50(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, the value is 13 - (13 - 18) * 0.5 = 15.5, which CInt rounds
                ' up to the even 16.
                MilClimbDistance = CInt(Lookup50(3) - (Lookup50(3) - Lookup50(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 18.
                MilClimbDistance = Lookup50(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 18 - (18 - 22) * 0.5 = 20.
                MilClimbDistance = CInt(Lookup50(4) - (Lookup50(4) - Lookup50(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 22.
                MilClimbDistance = Lookup50(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 22 - (22 - 27) * 0.5 = 24.5, which CInt rounds
                ' down to the even 24.
                MilClimbDistance = CInt(Lookup50(5) - (Lookup50(5) - Lookup50(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 27.
                MilClimbDistance = Lookup50(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 27 - (27 - 32) * 0.5 = 29.5, which CInt rounds
                ' up to the even 30.
                MilClimbDistance = CInt(Lookup50(6) - (Lookup50(6) - Lookup50(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, which holds 32.
                MilClimbDistance = Lookup50(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.75, the value is 32 - (32 - 37) * 0.5 = 34.5, which CInt rounds
                ' down to the even 34.
                MilClimbDistance = CInt(Lookup50(7) - (Lookup50(7) - Lookup50(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, which holds 37.
                MilClimbDistance = Lookup50(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.25, the value is 37 - (37 - 42) * 0.5 = 39.5, which CInt rounds
                ' up to the even 40.
                MilClimbDistance = CInt(Lookup50(8) - (Lookup50(8) - Lookup50(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                ' ClimbIndex 4.5 reads slot 9, which holds 42.
                MilClimbDistance = Lookup50(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.75, the value is 42 - (42 - 47) * 0.5 = 44.5, which CInt rounds
                ' to 44.
                MilClimbDistance = CInt(Lookup50(9) - (Lookup50(9) - Lookup50(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                ' ClimbIndex 5 reads slot 10, which holds 47.
                MilClimbDistance = Lookup50(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.25, the value is 47 - (47 - 53) * 0.5 = 50.
                MilClimbDistance = CInt(Lookup50(10) - (Lookup50(10) - Lookup50(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                ' ClimbIndex 5.5 reads slot 11, which holds 53.
                MilClimbDistance = Lookup50(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.75, the value is 53 - (53 - 59) * 0.5 = 56.
                MilClimbDistance = CInt(Lookup50(11) - (Lookup50(11) - Lookup50(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                ' ClimbIndex 6 reads slot 12, which holds 59.
                MilClimbDistance = Lookup50(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                ' For ClimbIndex 6.25, the value is 59 - (59 - 65) * 0.5 = 62.
                MilClimbDistance = CInt(Lookup50(12) - (Lookup50(12) - Lookup50(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                ' ClimbIndex 6.5 reads slot 13, which holds 65.
                MilClimbDistance = Lookup50(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                ' For ClimbIndex 6.75, the value is 65 - (65 - 73) * 0.5 = 69.
                MilClimbDistance = CInt(Lookup50(13) - (Lookup50(13) - Lookup50(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                ' ClimbIndex 7 reads slot 14, which holds 73.
                MilClimbDistance = Lookup50(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                ' For ClimbIndex 7.25, the value is 73 - (73 - 82) * 0.5 = 77.5, which CInt rounds
                ' up to the even 78.
                MilClimbDistance = CInt(Lookup50(14) - (Lookup50(14) - Lookup50(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                ' ClimbIndex 7.5 reads slot 15, which holds 82.
                MilClimbDistance = Lookup50(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                ' For ClimbIndex 7.75, the value is 82 - (82 - 92) * 0.5 = 87.
                MilClimbDistance = CInt(Lookup50(15) - (Lookup50(15) - Lookup50(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                ' ClimbIndex 8 reads slot 16, which holds 92.
                MilClimbDistance = Lookup50(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                ' For ClimbIndex 8.25, the value is 92 - (92 - 102) * 0.5 = 97.
                MilClimbDistance = CInt(Lookup50(16) - (Lookup50(16) - Lookup50(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                ' ClimbIndex 8.5 reads slot 17, which holds 102.
                MilClimbDistance = Lookup50(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                ' For ClimbIndex 8.75, the value is 102 - (102 - 112) * 0.5 = 107. This is the
                ' last interval in Lookup50 whose two ends differ.
                MilClimbDistance = CInt(Lookup50(17) - (Lookup50(17) - Lookup50(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                ' ClimbIndex 9 reads slot 18, the first plateau value of 112.
                MilClimbDistance = Lookup50(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                ' Slots 18 and 19 both hold 112, so this interval and every later one in this
                ' block return 112.
                MilClimbDistance = CInt(Lookup50(18) - (Lookup50(18) - Lookup50(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = Lookup50(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                ' Lookup50 holds 112 on both sides of this interval, so the fraction has no
                ' effect.
                MilClimbDistance = CInt(Lookup50(19) - (Lookup50(19) - Lookup50(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = Lookup50(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                MilClimbDistance = CInt(Lookup50(20) - (Lookup50(20) - Lookup50(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = Lookup50(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                MilClimbDistance = CInt(Lookup50(21) - (Lookup50(21) - Lookup50(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = Lookup50(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                MilClimbDistance = CInt(Lookup50(22) - (Lookup50(22) - Lookup50(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = Lookup50(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                MilClimbDistance = CInt(Lookup50(23) - (Lookup50(23) - Lookup50(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = Lookup50(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                MilClimbDistance = CInt(Lookup50(24) - (Lookup50(24) - Lookup50(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = Lookup50(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                MilClimbDistance = CInt(Lookup50(25) - (Lookup50(25) - Lookup50(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = Lookup50(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                MilClimbDistance = CInt(Lookup50(26) - (Lookup50(26) - Lookup50(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = Lookup50(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                MilClimbDistance = CInt(Lookup50(27) - (Lookup50(27) - Lookup50(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = Lookup50(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                MilClimbDistance = CInt(Lookup50(28) - (Lookup50(28) - Lookup50(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = Lookup50(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                MilClimbDistance = CInt(Lookup50(29) - (Lookup50(29) - Lookup50(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 reads slot 30. At DragIndex 50, the top of the range gives 112
                ' against 105 at DragIndex 0.
                MilClimbDistance = Lookup50(30)

            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then

            ' The offset is taken from 50, the lower table of this band. DragIndex 75 gives
            ' DiffDragIndex 0.5.
            Dim DragIndex0 As Double : DragIndex0 = DragIndex - 50
            ' The divisor 50 matches the gap between Lookup50 and Lookup100. DragIndex 51 gives
            ' 0.02 and 99 gives 0.98. The ends 50 and 100 themselves are handled by their own
            ' exact branches.
            Dim DiffDragIndex As Double : DiffDragIndex = DragIndex0 / 50

            ' The band blocks use the same ClimbIndex test chain as the exact blocks. Only the
            ' assignments differ, blending two tables instead of reading one.
            If ClimbIndex = 0 Then

                ' Slot 0 of both Lookup50 and Lookup100 is 0, so reading the lower table alone
                ' gives the same 0 that a blend would.
                MilClimbDistance = Lookup50(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' The corners are 0 and 0 at slot 0, and 4 and 5 at slot 1. Across the drag band,
                ' the upper corner differs by only one unit.
                MilClimbDistance = CInt(Me.Interpolate(0.0, 0.5, ClimbIndex, Lookup50(0), Lookup100(0), Lookup50(1), Lookup100(1), DiffDragIndex))

            ElseIf ClimbIndex = 0.5 Then

                ' For DragIndex 75, the value is 4 + (5 - 4) * 0.5 = 4.5, which CInt rounds to 4.
                MilClimbDistance = CInt(Lookup50(1) + (Lookup100(1) - Lookup50(1)) * DiffDragIndex)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' The lower bound 0.5 pairs with slots 1 and 2, which are 4/5 and 9/10.
                MilClimbDistance = CInt(Me.Interpolate(0.5, 0.5, ClimbIndex, Lookup50(1), Lookup100(1), Lookup50(2), Lookup100(2), DiffDragIndex))

            ElseIf ClimbIndex = 1 Then

                ' For DragIndex 75, the value is 9 + (10 - 9) * 0.5 = 9.5, which CInt rounds up to
                ' the even 10.
                MilClimbDistance = CInt(Lookup50(2) + (Lookup100(2) - Lookup50(2)) * DiffDragIndex)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' The lower bound 1 pairs with slots 2 and 3.
                MilClimbDistance = CInt(Me.Interpolate(1, 0.5, ClimbIndex, Lookup50(2), Lookup100(2), Lookup50(3), Lookup100(3), DiffDragIndex))

            ElseIf ClimbIndex = 1.5 Then

                ' For DragIndex 75, the value is 13 + (15 - 13) * 0.5 = 14.
                MilClimbDistance = CInt(Lookup50(3) + (Lookup100(3) - Lookup50(3)) * DiffDragIndex)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' The lower bound 1.5 pairs with slots 3 and 4, which are 13/15 and 18/20.
                MilClimbDistance = CInt(Me.Interpolate(1.5, 0.5, ClimbIndex, Lookup50(3), Lookup100(3), Lookup50(4), Lookup100(4), DiffDragIndex))

            ElseIf ClimbIndex = 2 Then

                ' For DragIndex 75, the value is 18 + (20 - 18) * 0.5 = 19.
                MilClimbDistance = CInt(Lookup50(4) + (Lookup100(4) - Lookup50(4)) * DiffDragIndex)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' The lower bound 2 pairs with slots 4 and 5.
                MilClimbDistance = CInt(Me.Interpolate(2, 0.5, ClimbIndex, Lookup50(4), Lookup100(4), Lookup50(5), Lookup100(5), DiffDragIndex))

            ElseIf ClimbIndex = 2.5 Then

                ' For DragIndex 75, the value is 22 + (26 - 22) * 0.5 = 24.
                MilClimbDistance = CInt(Lookup50(5) + (Lookup100(5) - Lookup50(5)) * DiffDragIndex)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' The lower bound 2.5 pairs with slots 5 and 6.
                MilClimbDistance = CInt(Me.Interpolate(2.5, 0.5, ClimbIndex, Lookup50(5), Lookup100(5), Lookup50(6), Lookup100(6), DiffDragIndex))

            ElseIf ClimbIndex = 3 Then

                ' For DragIndex 75, the value is 27 + (32 - 27) * 0.5 = 29.5, which CInt rounds up
                ' to the even 30.
                MilClimbDistance = CInt(Lookup50(6) + (Lookup100(6) - Lookup50(6)) * DiffDragIndex)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' The lower bound 3 pairs with slots 6 and 7.
                MilClimbDistance = CInt(Me.Interpolate(3, 0.5, ClimbIndex, Lookup50(6), Lookup100(6), Lookup50(7), Lookup100(7), DiffDragIndex))

            ElseIf ClimbIndex = 3.5 Then

                ' For DragIndex 75, the value is 32 + (38 - 32) * 0.5 = 35.
                MilClimbDistance = CInt(Lookup50(7) + (Lookup100(7) - Lookup50(7)) * DiffDragIndex)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' The lower bound 3.5 pairs with slots 7 and 8.
                MilClimbDistance = CInt(Me.Interpolate(3.5, 0.5, ClimbIndex, Lookup50(7), Lookup100(7), Lookup50(8), Lookup100(8), DiffDragIndex))

            ElseIf ClimbIndex = 4 Then

                ' For DragIndex 75, the value is 37 + (44 - 37) * 0.5 = 40.5, which CInt rounds
                ' down to the even 40.
                MilClimbDistance = CInt(Lookup50(8) + (Lookup100(8) - Lookup50(8)) * DiffDragIndex)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' The lower bound 4 pairs with slots 8 and 9.
                MilClimbDistance = CInt(Me.Interpolate(4, 0.5, ClimbIndex, Lookup50(8), Lookup100(8), Lookup50(9), Lookup100(9), DiffDragIndex))

            ElseIf ClimbIndex = 4.5 Then

                ' For DragIndex 75, the value is 42 + (50 - 42) * 0.5 = 46.
                MilClimbDistance = CInt(Lookup50(9) + (Lookup100(9) - Lookup50(9)) * DiffDragIndex)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' The lower bound 4.5 pairs with slots 9 and 10.
                MilClimbDistance = CInt(Me.Interpolate(4.5, 0.5, ClimbIndex, Lookup50(9), Lookup100(9), Lookup50(10), Lookup100(10), DiffDragIndex))

            ElseIf ClimbIndex = 5 Then

                ' For DragIndex 75, the value is 47 + (57 - 47) * 0.5 = 52.
                MilClimbDistance = CInt(Lookup50(10) + (Lookup100(10) - Lookup50(10)) * DiffDragIndex)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' The lower bound 5 pairs with slots 10 and 11.
                MilClimbDistance = CInt(Me.Interpolate(5, 0.5, ClimbIndex, Lookup50(10), Lookup100(10), Lookup50(11), Lookup100(11), DiffDragIndex))

            ElseIf ClimbIndex = 5.5 Then

                ' For DragIndex 75, the value is 53 + (65 - 53) * 0.5 = 59.
                MilClimbDistance = CInt(Lookup50(11) + (Lookup100(11) - Lookup50(11)) * DiffDragIndex)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' The lower bound 5.5 pairs with slots 11 and 12.
                MilClimbDistance = CInt(Me.Interpolate(5.5, 0.5, ClimbIndex, Lookup50(11), Lookup100(11), Lookup50(12), Lookup100(12), DiffDragIndex))

            ElseIf ClimbIndex = 6 Then

                ' For DragIndex 75, the value is 59 + (72 - 59) * 0.5 = 65.5, which CInt rounds to
                ' 66.
                MilClimbDistance = CInt(Lookup50(12) + (Lookup100(12) - Lookup50(12)) * DiffDragIndex)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' The lower bound 6 pairs with slots 12 and 13, which are 59/72 and 65/82.
                MilClimbDistance = CInt(Me.Interpolate(6, 0.5, ClimbIndex, Lookup50(12), Lookup100(12), Lookup50(13), Lookup100(13), DiffDragIndex))

            ElseIf ClimbIndex = 6.5 Then

                ' For DragIndex 75, the value is 65 + (82 - 65) * 0.5 = 73.5, which CInt rounds up
                ' to the even 74.
                MilClimbDistance = CInt(Lookup50(13) + (Lookup100(13) - Lookup50(13)) * DiffDragIndex)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' The lower bound 6.5 pairs with slots 13 and 14.
                MilClimbDistance = CInt(Me.Interpolate(6.5, 0.5, ClimbIndex, Lookup50(13), Lookup100(13), Lookup50(14), Lookup100(14), DiffDragIndex))

            ElseIf ClimbIndex = 7 Then

                ' For DragIndex 75, the value is 73 + (93 - 73) * 0.5 = 83.
                MilClimbDistance = CInt(Lookup50(14) + (Lookup100(14) - Lookup50(14)) * DiffDragIndex)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' The lower bound 7 pairs with slots 14 and 15.
                MilClimbDistance = CInt(Me.Interpolate(7, 0.5, ClimbIndex, Lookup50(14), Lookup100(14), Lookup50(15), Lookup100(15), DiffDragIndex))

            ElseIf ClimbIndex = 7.5 Then

                ' For DragIndex 75, the value is 82 + (107 - 82) * 0.5 = 94.5, which CInt rounds
                ' down to the even 94.
                MilClimbDistance = CInt(Lookup50(15) + (Lookup100(15) - Lookup50(15)) * DiffDragIndex)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' The lower bound 7.5 pairs with slots 15 and 16. Slot 16 is where Lookup100
                ' reaches 125.
                MilClimbDistance = CInt(Me.Interpolate(7.5, 0.5, ClimbIndex, Lookup50(15), Lookup100(15), Lookup50(16), Lookup100(16), DiffDragIndex))

            ElseIf ClimbIndex = 8 Then

                ' For DragIndex 60, the fraction is 0.2 and the value is 92 + (125 - 92) * 0.2 =
                ' 98.6, which rounds to 99.
                MilClimbDistance = CInt(Lookup50(16) + (Lookup100(16) - Lookup50(16)) * DiffDragIndex)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' The lower bound 8 pairs with slots 16 and 17. The Lookup100 corners are both
                ' 125.
                MilClimbDistance = CInt(Me.Interpolate(8, 0.5, ClimbIndex, Lookup50(16), Lookup100(16), Lookup50(17), Lookup100(17), DiffDragIndex))

            ElseIf ClimbIndex = 8.5 Then

                ' For DragIndex 75, the value is 102 + (125 - 102) * 0.5 = 113.5, which CInt
                ' rounds up to the even 114.
                MilClimbDistance = CInt(Lookup50(17) + (Lookup100(17) - Lookup50(17)) * DiffDragIndex)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' The lower bound 8.5 pairs with slots 17 and 18.
                MilClimbDistance = CInt(Me.Interpolate(8.5, 0.5, ClimbIndex, Lookup50(17), Lookup100(17), Lookup50(18), Lookup100(18), DiffDragIndex))

            ElseIf ClimbIndex = 9 Then

                ' For DragIndex 75, the value is 112 + (125 - 112) * 0.5 = 118.5, which rounds to
                ' 118. Both tables are on their plateaus from here, so every later exact half step
                ' gives the same result for a given DragIndex.
                MilClimbDistance = CInt(Lookup50(18) + (Lookup100(18) - Lookup50(18)) * DiffDragIndex)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' From this interval up, all four corners are 112 or 125, so only DiffDragIndex
                ' moves the result.
                MilClimbDistance = CInt(Me.Interpolate(9, 0.5, ClimbIndex, Lookup50(18), Lookup100(18), Lookup50(19), Lookup100(19), DiffDragIndex))

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = CInt(Lookup50(19) + (Lookup100(19) - Lookup50(19)) * DiffDragIndex)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                MilClimbDistance = CInt(Me.Interpolate(9.5, 0.5, ClimbIndex, Lookup50(19), Lookup100(19), Lookup50(20), Lookup100(20), DiffDragIndex))

            ElseIf ClimbIndex = 10 Then

                ' As at ClimbIndex 9, the value is 112 + 13 * DiffDragIndex. DragIndex 60 gives
                ' 114.6, which rounds to 115.
                MilClimbDistance = CInt(Lookup50(20) + (Lookup100(20) - Lookup50(20)) * DiffDragIndex)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                MilClimbDistance = CInt(Me.Interpolate(10, 0.5, ClimbIndex, Lookup50(20), Lookup100(20), Lookup50(21), Lookup100(21), DiffDragIndex))

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = CInt(Lookup50(21) + (Lookup100(21) - Lookup50(21)) * DiffDragIndex)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                MilClimbDistance = CInt(Me.Interpolate(10.5, 0.5, ClimbIndex, Lookup50(21), Lookup100(21), Lookup50(22), Lookup100(22), DiffDragIndex))

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = CInt(Lookup50(22) + (Lookup100(22) - Lookup50(22)) * DiffDragIndex)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                MilClimbDistance = CInt(Me.Interpolate(11, 0.5, ClimbIndex, Lookup50(22), Lookup100(22), Lookup50(23), Lookup100(23), DiffDragIndex))

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = CInt(Lookup50(23) + (Lookup100(23) - Lookup50(23)) * DiffDragIndex)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                MilClimbDistance = CInt(Me.Interpolate(11.5, 0.5, ClimbIndex, Lookup50(23), Lookup100(23), Lookup50(24), Lookup100(24), DiffDragIndex))

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = CInt(Lookup50(24) + (Lookup100(24) - Lookup50(24)) * DiffDragIndex)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                MilClimbDistance = CInt(Me.Interpolate(12, 0.5, ClimbIndex, Lookup50(24), Lookup100(24), Lookup50(25), Lookup100(25), DiffDragIndex))

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = CInt(Lookup50(25) + (Lookup100(25) - Lookup50(25)) * DiffDragIndex)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                MilClimbDistance = CInt(Me.Interpolate(12.5, 0.5, ClimbIndex, Lookup50(25), Lookup100(25), Lookup50(26), Lookup100(26), DiffDragIndex))

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = CInt(Lookup50(26) + (Lookup100(26) - Lookup50(26)) * DiffDragIndex)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                MilClimbDistance = CInt(Me.Interpolate(13, 0.5, ClimbIndex, Lookup50(26), Lookup100(26), Lookup50(27), Lookup100(27), DiffDragIndex))

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = CInt(Lookup50(27) + (Lookup100(27) - Lookup50(27)) * DiffDragIndex)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                MilClimbDistance = CInt(Me.Interpolate(13.5, 0.5, ClimbIndex, Lookup50(27), Lookup100(27), Lookup50(28), Lookup100(28), DiffDragIndex))

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = CInt(Lookup50(28) + (Lookup100(28) - Lookup50(28)) * DiffDragIndex)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                MilClimbDistance = CInt(Me.Interpolate(14.0, 0.5, ClimbIndex, Lookup50(28), Lookup100(28), Lookup50(29), Lookup100(29), DiffDragIndex))

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = CInt(Lookup50(29) + (Lookup100(29) - Lookup50(29)) * DiffDragIndex)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                MilClimbDistance = CInt(Me.Interpolate(14.5, 0.5, ClimbIndex, Lookup50(29), Lookup100(29), Lookup50(30), Lookup100(30), DiffDragIndex))

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 blends the last slots, 112 and 125. DragIndex 90 gives 112 + 13 *
                ' 0.8 = 122.4, which rounds to 122.
                MilClimbDistance = CInt(Lookup50(30) + (Lookup100(30) - Lookup50(30)) * DiffDragIndex)

            End If

        ElseIf DragIndex = 100 Then

            ' Each exact block mirrors the DragIndex 0 block slot for slot. Only the table name
            ' changes, so a new table inserted between these values would need both a new exact
            ' block and new band blocks.
            If ClimbIndex = 0 Then

                ' This block reads only Lookup100. Above ClimbIndex 8 every branch returns 125.
                MilClimbDistance = Lookup100(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.25, the value is 0 - (0 - 5) * 0.5 = 2.5, which CInt rounds
                ' down to the even 2.
                MilClimbDistance = CInt(Lookup100(0) - (Lookup100(0) - Lookup100(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' ClimbIndex 0.5 reads slot 1, which holds 5.
                MilClimbDistance = Lookup100(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, the value is 5 - (5 - 10) * 0.5 = 7.5, which CInt rounds up
                ' to the even 8.
                MilClimbDistance = CInt(Lookup100(1) - (Lookup100(1) - Lookup100(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' ClimbIndex 1 reads slot 2, which holds 10.
                MilClimbDistance = Lookup100(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 10 - (10 - 15) * 0.5 = 12.5, which CInt rounds
                ' down to the even 12.
                MilClimbDistance = CInt(Lookup100(2) - (Lookup100(2) - Lookup100(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' ClimbIndex 1.5 reads slot 3, which holds 15.
                MilClimbDistance = Lookup100(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, the value is 15 - (15 - 20) * 0.5 = 17.5, which CInt rounds
                ' up to the even 18.
                MilClimbDistance = CInt(Lookup100(3) - (Lookup100(3) - Lookup100(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 20.
                MilClimbDistance = Lookup100(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 20 - (20 - 26) * 0.5 = 23.
                MilClimbDistance = CInt(Lookup100(4) - (Lookup100(4) - Lookup100(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 26.
                MilClimbDistance = Lookup100(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 26 - (26 - 32) * 0.5 = 29.
                MilClimbDistance = CInt(Lookup100(5) - (Lookup100(5) - Lookup100(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 32.
                MilClimbDistance = Lookup100(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 32 - (32 - 38) * 0.5 = 35.
                MilClimbDistance = CInt(Lookup100(6) - (Lookup100(6) - Lookup100(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, which holds 38.
                MilClimbDistance = Lookup100(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.75, the value is 38 - (38 - 44) * 0.5 = 41.
                MilClimbDistance = CInt(Lookup100(7) - (Lookup100(7) - Lookup100(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, which holds 44.
                MilClimbDistance = Lookup100(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.25, the value is 44 - (44 - 50) * 0.5 = 47.
                MilClimbDistance = CInt(Lookup100(8) - (Lookup100(8) - Lookup100(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                ' ClimbIndex 4.5 reads slot 9, which holds 50.
                MilClimbDistance = Lookup100(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.9, DiffClimb3 is about 0.8 and the value is 50 - (50 - 57) *
                ' 0.8 = 55.6, which rounds to 56.
                MilClimbDistance = CInt(Lookup100(9) - (Lookup100(9) - Lookup100(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                ' ClimbIndex 5 reads slot 10, which holds 57.
                MilClimbDistance = Lookup100(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.25, the value is 57 - (57 - 65) * 0.5 = 61.
                MilClimbDistance = CInt(Lookup100(10) - (Lookup100(10) - Lookup100(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                ' ClimbIndex 5.5 reads slot 11, which holds 65.
                MilClimbDistance = Lookup100(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.75, the value is 65 - (65 - 72) * 0.5 = 68.5, which CInt rounds
                ' down to the even 68.
                MilClimbDistance = CInt(Lookup100(11) - (Lookup100(11) - Lookup100(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                ' ClimbIndex 6 reads slot 12, which holds 72.
                MilClimbDistance = Lookup100(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                ' For ClimbIndex 6.25, the value is 72 - (72 - 82) * 0.5 = 77.
                MilClimbDistance = CInt(Lookup100(12) - (Lookup100(12) - Lookup100(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                ' ClimbIndex 6.5 reads slot 13, which holds 82.
                MilClimbDistance = Lookup100(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                ' For ClimbIndex 6.75, the value is 82 - (82 - 93) * 0.5 = 87.5, which CInt rounds
                ' up to the even 88.
                MilClimbDistance = CInt(Lookup100(13) - (Lookup100(13) - Lookup100(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                ' ClimbIndex 7 reads slot 14, which holds 93.
                MilClimbDistance = Lookup100(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                ' For ClimbIndex 7.25, the value is 93 - (93 - 107) * 0.5 = 100.
                MilClimbDistance = CInt(Lookup100(14) - (Lookup100(14) - Lookup100(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                ' ClimbIndex 7.5 reads slot 15, which holds 107.
                MilClimbDistance = Lookup100(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                ' For ClimbIndex 7.75, the value is 107 - (107 - 125) * 0.5 = 116.
                MilClimbDistance = CInt(Lookup100(15) - (Lookup100(15) - Lookup100(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                ' ClimbIndex 8 reads slot 16, the first 125.
                MilClimbDistance = Lookup100(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                ' Slots 16 and 17 both hold 125, so this interval returns 125 whatever DiffClimb3
                ' is.
                MilClimbDistance = CInt(Lookup100(16) - (Lookup100(16) - Lookup100(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = Lookup100(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                MilClimbDistance = CInt(Lookup100(17) - (Lookup100(17) - Lookup100(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = Lookup100(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                MilClimbDistance = CInt(Lookup100(18) - (Lookup100(18) - Lookup100(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = Lookup100(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                MilClimbDistance = CInt(Lookup100(19) - (Lookup100(19) - Lookup100(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = Lookup100(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                MilClimbDistance = CInt(Lookup100(20) - (Lookup100(20) - Lookup100(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = Lookup100(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                MilClimbDistance = CInt(Lookup100(21) - (Lookup100(21) - Lookup100(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = Lookup100(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                MilClimbDistance = CInt(Lookup100(22) - (Lookup100(22) - Lookup100(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = Lookup100(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                MilClimbDistance = CInt(Lookup100(23) - (Lookup100(23) - Lookup100(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = Lookup100(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                MilClimbDistance = CInt(Lookup100(24) - (Lookup100(24) - Lookup100(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = Lookup100(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                MilClimbDistance = CInt(Lookup100(25) - (Lookup100(25) - Lookup100(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = Lookup100(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                MilClimbDistance = CInt(Lookup100(26) - (Lookup100(26) - Lookup100(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = Lookup100(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                MilClimbDistance = CInt(Lookup100(27) - (Lookup100(27) - Lookup100(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = Lookup100(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                MilClimbDistance = CInt(Lookup100(28) - (Lookup100(28) - Lookup100(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = Lookup100(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                MilClimbDistance = CInt(Lookup100(29) - (Lookup100(29) - Lookup100(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 reads slot 30, which still holds 125.
                MilClimbDistance = Lookup100(30)

            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then

            ' The offset is taken from 100, the lower table of this band. DragIndex 120 gives
            ' DiffDragIndex 0.4.
            Dim DragIndex0 As Double : DragIndex0 = DragIndex - 100
            ' The divisor 50 matches the gap between Lookup100 and Lookup150. DragIndex 101 gives
            ' 0.02 and 149 gives 0.98.
            Dim DiffDragIndex As Double : DiffDragIndex = DragIndex0 / 50

            ' At ClimbIndex 0, the band returns Lookup100(0). Like every slot 0, it is 0.
            If ClimbIndex = 0 Then

                ' Reading only the lower table here relies on both slot 0 values being equal,
                ' which holds because both are 0.
                MilClimbDistance = Lookup100(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' The corners are 0/0 at slot 0 and 5/6 at slot 1.
                MilClimbDistance = CInt(Me.Interpolate(0.0, 0.5, ClimbIndex, Lookup100(0), Lookup150(0), Lookup100(1), Lookup150(1), DiffDragIndex))

            ElseIf ClimbIndex = 0.5 Then

                ' For DragIndex 125, the value is 5 + (6 - 5) * 0.5 = 5.5, which CInt rounds up to
                ' the even 6.
                MilClimbDistance = CInt(Lookup100(1) + (Lookup150(1) - Lookup100(1)) * DiffDragIndex)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' The lower bound 0.5 pairs with slots 1 and 2, which are 5/6 and 10/11.
                MilClimbDistance = CInt(Me.Interpolate(0.5, 0.5, ClimbIndex, Lookup100(1), Lookup150(1), Lookup100(2), Lookup150(2), DiffDragIndex))

            ElseIf ClimbIndex = 1 Then

                ' For DragIndex 125, the value is 10 + (11 - 10) * 0.5 = 10.5, which CInt rounds
                ' down to the even 10.
                MilClimbDistance = CInt(Lookup100(2) + (Lookup150(2) - Lookup100(2)) * DiffDragIndex)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' The lower bound 1 pairs with slots 2 and 3.
                MilClimbDistance = CInt(Me.Interpolate(1, 0.5, ClimbIndex, Lookup100(2), Lookup150(2), Lookup100(3), Lookup150(3), DiffDragIndex))

            ElseIf ClimbIndex = 1.5 Then

                ' For DragIndex 125, the value is 15 + (17 - 15) * 0.5 = 16.
                MilClimbDistance = CInt(Lookup100(3) + (Lookup150(3) - Lookup100(3)) * DiffDragIndex)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' The lower bound 1.5 pairs with slots 3 and 4.
                MilClimbDistance = CInt(Me.Interpolate(1.5, 0.5, ClimbIndex, Lookup100(3), Lookup150(3), Lookup100(4), Lookup150(4), DiffDragIndex))

            ElseIf ClimbIndex = 2 Then

                ' For DragIndex 125, the value is 20 + (23 - 20) * 0.5 = 21.5, which CInt rounds
                ' up to the even 22.
                MilClimbDistance = CInt(Lookup100(4) + (Lookup150(4) - Lookup100(4)) * DiffDragIndex)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' The lower bound 2 pairs with slots 4 and 5.
                MilClimbDistance = CInt(Me.Interpolate(2, 0.5, ClimbIndex, Lookup100(4), Lookup150(4), Lookup100(5), Lookup150(5), DiffDragIndex))

            ElseIf ClimbIndex = 2.5 Then

                ' For DragIndex 125, the value is 26 + (30 - 26) * 0.5 = 28.
                MilClimbDistance = CInt(Lookup100(5) + (Lookup150(5) - Lookup100(5)) * DiffDragIndex)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' The lower bound 2.5 pairs with slots 5 and 6.
                MilClimbDistance = CInt(Me.Interpolate(2.5, 0.5, ClimbIndex, Lookup100(5), Lookup150(5), Lookup100(6), Lookup150(6), DiffDragIndex))

            ElseIf ClimbIndex = 3 Then

                ' For DragIndex 125, the value is 32 + (36 - 32) * 0.5 = 34.
                MilClimbDistance = CInt(Lookup100(6) + (Lookup150(6) - Lookup100(6)) * DiffDragIndex)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' The lower bound 3 pairs with slots 6 and 7.
                MilClimbDistance = CInt(Me.Interpolate(3, 0.5, ClimbIndex, Lookup100(6), Lookup150(6), Lookup100(7), Lookup150(7), DiffDragIndex))

            ElseIf ClimbIndex = 3.5 Then

                ' For DragIndex 125, the value is 38 + (44 - 38) * 0.5 = 41.
                MilClimbDistance = CInt(Lookup100(7) + (Lookup150(7) - Lookup100(7)) * DiffDragIndex)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' The lower bound 3.5 pairs with slots 7 and 8.
                MilClimbDistance = CInt(Me.Interpolate(3.5, 0.5, ClimbIndex, Lookup100(7), Lookup150(7), Lookup100(8), Lookup150(8), DiffDragIndex))

            ElseIf ClimbIndex = 4 Then

                ' For DragIndex 125, the value is 44 + (52 - 44) * 0.5 = 48.
                MilClimbDistance = CInt(Lookup100(8) + (Lookup150(8) - Lookup100(8)) * DiffDragIndex)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' The lower bound 4 pairs with slots 8 and 9.
                MilClimbDistance = CInt(Me.Interpolate(4, 0.5, ClimbIndex, Lookup100(8), Lookup150(8), Lookup100(9), Lookup150(9), DiffDragIndex))

            ElseIf ClimbIndex = 4.5 Then

                ' For DragIndex 125, the value is 50 + (62 - 50) * 0.5 = 56.
                MilClimbDistance = CInt(Lookup100(9) + (Lookup150(9) - Lookup100(9)) * DiffDragIndex)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' The lower bound 4.5 pairs with slots 9 and 10.
                MilClimbDistance = CInt(Me.Interpolate(4.5, 0.5, ClimbIndex, Lookup100(9), Lookup150(9), Lookup100(10), Lookup150(10), DiffDragIndex))

            ElseIf ClimbIndex = 5 Then

                ' For DragIndex 125, the value is 57 + (72 - 57) * 0.5 = 64.5, which CInt rounds
                ' down to the even 64.
                MilClimbDistance = CInt(Lookup100(10) + (Lookup150(10) - Lookup100(10)) * DiffDragIndex)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' The lower bound 5 pairs with slots 10 and 11.
                MilClimbDistance = CInt(Me.Interpolate(5, 0.5, ClimbIndex, Lookup100(10), Lookup150(10), Lookup100(11), Lookup150(11), DiffDragIndex))

            ElseIf ClimbIndex = 5.5 Then

                ' For DragIndex 125, the value is 65 + (86 - 65) * 0.5 = 75.5, which CInt rounds
                ' up to the even 76.
                MilClimbDistance = CInt(Lookup100(11) + (Lookup150(11) - Lookup100(11)) * DiffDragIndex)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' The lower bound 5.5 pairs with slots 11 and 12.
                MilClimbDistance = CInt(Me.Interpolate(5.5, 0.5, ClimbIndex, Lookup100(11), Lookup150(11), Lookup100(12), Lookup150(12), DiffDragIndex))

            ElseIf ClimbIndex = 6 Then

                ' For DragIndex 120, the value is 72 + (98 - 72) * 0.4 = 82.4, which rounds to 82.
                MilClimbDistance = CInt(Lookup100(12) + (Lookup150(12) - Lookup100(12)) * DiffDragIndex)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' The lower bound 6 pairs with slots 12 and 13, which are 72/98 and 82/113.
                MilClimbDistance = CInt(Me.Interpolate(6, 0.5, ClimbIndex, Lookup100(12), Lookup150(12), Lookup100(13), Lookup150(13), DiffDragIndex))

            ElseIf ClimbIndex = 6.5 Then

                ' For DragIndex 125, the value is 82 + (113 - 82) * 0.5 = 97.5, which CInt rounds
                ' up to the even 98.
                MilClimbDistance = CInt(Lookup100(13) + (Lookup150(13) - Lookup100(13)) * DiffDragIndex)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' The lower bound 6.5 pairs with slots 13 and 14. Slot 14 is where Lookup150
                ' reaches 126.
                MilClimbDistance = CInt(Me.Interpolate(6.5, 0.5, ClimbIndex, Lookup100(13), Lookup150(13), Lookup100(14), Lookup150(14), DiffDragIndex))

            ElseIf ClimbIndex = 7 Then

                ' For DragIndex 125, the value is 93 + (126 - 93) * 0.5 = 109.5, which CInt rounds
                ' up to the even 110.
                MilClimbDistance = CInt(Lookup100(14) + (Lookup150(14) - Lookup100(14)) * DiffDragIndex)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' The lower bound 7 pairs with slots 14 and 15.
                MilClimbDistance = CInt(Me.Interpolate(7, 0.5, ClimbIndex, Lookup100(14), Lookup150(14), Lookup100(15), Lookup150(15), DiffDragIndex))

            ElseIf ClimbIndex = 7.5 Then

                ' For DragIndex 125, the value is 107 + (126 - 107) * 0.5 = 116.5, which CInt
                ' rounds down to the even 116.
                MilClimbDistance = CInt(Lookup100(15) + (Lookup150(15) - Lookup100(15)) * DiffDragIndex)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' The lower bound 7.5 pairs with slots 15 and 16.
                MilClimbDistance = CInt(Me.Interpolate(7.5, 0.5, ClimbIndex, Lookup100(15), Lookup150(15), Lookup100(16), Lookup150(16), DiffDragIndex))

            ElseIf ClimbIndex = 8 Then

                ' From here up, the corners are 125 and 126. DragIndex 101 to 124 gives 125,
                ' DragIndex 125 gives 125.5, which rounds to 126, and 126 to 149 give 126.
                MilClimbDistance = CInt(Lookup100(16) + (Lookup150(16) - Lookup100(16)) * DiffDragIndex)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' From this interval up, the four corners are 125 and 126, so the result can only
                ' be 125 or 126.
                MilClimbDistance = CInt(Me.Interpolate(8, 0.5, ClimbIndex, Lookup100(16), Lookup150(16), Lookup100(17), Lookup150(17), DiffDragIndex))

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = CInt(Lookup100(17) + (Lookup150(17) - Lookup100(17)) * DiffDragIndex)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                MilClimbDistance = CInt(Me.Interpolate(8.5, 0.5, ClimbIndex, Lookup100(17), Lookup150(17), Lookup100(18), Lookup150(18), DiffDragIndex))

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = CInt(Lookup100(18) + (Lookup150(18) - Lookup100(18)) * DiffDragIndex)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                MilClimbDistance = CInt(Me.Interpolate(9, 0.5, ClimbIndex, Lookup100(18), Lookup150(18), Lookup100(19), Lookup150(19), DiffDragIndex))

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = CInt(Lookup100(19) + (Lookup150(19) - Lookup100(19)) * DiffDragIndex)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                MilClimbDistance = CInt(Me.Interpolate(9.5, 0.5, ClimbIndex, Lookup100(19), Lookup150(19), Lookup100(20), Lookup150(20), DiffDragIndex))

            ElseIf ClimbIndex = 10 Then

                ' The two tables differ by only 1 here. For DragIndex 120 the value is 125.4,
                ' which rounds to 125, so results in this region barely move with drag.
                MilClimbDistance = CInt(Lookup100(20) + (Lookup150(20) - Lookup100(20)) * DiffDragIndex)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                MilClimbDistance = CInt(Me.Interpolate(10, 0.5, ClimbIndex, Lookup100(20), Lookup150(20), Lookup100(21), Lookup150(21), DiffDragIndex))

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = CInt(Lookup100(21) + (Lookup150(21) - Lookup100(21)) * DiffDragIndex)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                MilClimbDistance = CInt(Me.Interpolate(10.5, 0.5, ClimbIndex, Lookup100(21), Lookup150(21), Lookup100(22), Lookup150(22), DiffDragIndex))

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = CInt(Lookup100(22) + (Lookup150(22) - Lookup100(22)) * DiffDragIndex)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                MilClimbDistance = CInt(Me.Interpolate(11, 0.5, ClimbIndex, Lookup100(22), Lookup150(22), Lookup100(23), Lookup150(23), DiffDragIndex))

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = CInt(Lookup100(23) + (Lookup150(23) - Lookup100(23)) * DiffDragIndex)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                MilClimbDistance = CInt(Me.Interpolate(11.5, 0.5, ClimbIndex, Lookup100(23), Lookup150(23), Lookup100(24), Lookup150(24), DiffDragIndex))

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = CInt(Lookup100(24) + (Lookup150(24) - Lookup100(24)) * DiffDragIndex)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                MilClimbDistance = CInt(Me.Interpolate(12, 0.5, ClimbIndex, Lookup100(24), Lookup150(24), Lookup100(25), Lookup150(25), DiffDragIndex))

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = CInt(Lookup100(25) + (Lookup150(25) - Lookup100(25)) * DiffDragIndex)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                MilClimbDistance = CInt(Me.Interpolate(12.5, 0.5, ClimbIndex, Lookup100(25), Lookup150(25), Lookup100(26), Lookup150(26), DiffDragIndex))

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = CInt(Lookup100(26) + (Lookup150(26) - Lookup100(26)) * DiffDragIndex)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                MilClimbDistance = CInt(Me.Interpolate(13, 0.5, ClimbIndex, Lookup100(26), Lookup150(26), Lookup100(27), Lookup150(27), DiffDragIndex))

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = CInt(Lookup100(27) + (Lookup150(27) - Lookup100(27)) * DiffDragIndex)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                MilClimbDistance = CInt(Me.Interpolate(13.5, 0.5, ClimbIndex, Lookup100(27), Lookup150(27), Lookup100(28), Lookup150(28), DiffDragIndex))

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = CInt(Lookup100(28) + (Lookup150(28) - Lookup100(28)) * DiffDragIndex)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                MilClimbDistance = CInt(Me.Interpolate(14.0, 0.5, ClimbIndex, Lookup100(28), Lookup150(28), Lookup100(29), Lookup150(29), DiffDragIndex))

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = CInt(Lookup100(29) + (Lookup150(29) - Lookup100(29)) * DiffDragIndex)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                MilClimbDistance = CInt(Me.Interpolate(14.5, 0.5, ClimbIndex, Lookup100(29), Lookup150(29), Lookup100(30), Lookup150(30), DiffDragIndex))

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 blends 125 and 126, so it follows the same 125-or-126 split by
                ' DragIndex as at ClimbIndex 8.
                MilClimbDistance = CInt(Lookup100(30) + (Lookup150(30) - Lookup100(30)) * DiffDragIndex)

            End If

        ElseIf DragIndex = 150 Then

            ' This block returns values without CInt, reading Lookup150 as stored or blending its
            ' adjacent slots.
            If ClimbIndex = 0 Then

                ' This block reads only Lookup150. From ClimbIndex 7 upward every slot holds 126.
                MilClimbDistance = Lookup150(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.25, the value is 0 - (0 - 6) * 0.5 = 3.
                MilClimbDistance = CInt(Lookup150(0) - (Lookup150(0) - Lookup150(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' ClimbIndex 0.5 reads slot 1, which holds 6.
                MilClimbDistance = Lookup150(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, the value is 6 - (6 - 11) * 0.5 = 8.5, which CInt rounds
                ' down to the even 8.
                MilClimbDistance = CInt(Lookup150(1) - (Lookup150(1) - Lookup150(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' ClimbIndex 1 reads slot 2, which holds 11.
                MilClimbDistance = Lookup150(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 11 - (11 - 17) * 0.5 = 14.
                MilClimbDistance = CInt(Lookup150(2) - (Lookup150(2) - Lookup150(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' ClimbIndex 1.5 reads slot 3, which holds 17.
                MilClimbDistance = Lookup150(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, the value is 17 - (17 - 23) * 0.5 = 20.
                MilClimbDistance = CInt(Lookup150(3) - (Lookup150(3) - Lookup150(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 23.
                MilClimbDistance = Lookup150(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 23 - (23 - 30) * 0.5 = 26.5, which CInt rounds
                ' down to the even 26.
                MilClimbDistance = CInt(Lookup150(4) - (Lookup150(4) - Lookup150(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 30.
                MilClimbDistance = Lookup150(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 30 - (30 - 36) * 0.5 = 33.
                MilClimbDistance = CInt(Lookup150(5) - (Lookup150(5) - Lookup150(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 36.
                MilClimbDistance = Lookup150(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 36 - (36 - 44) * 0.5 = 40.
                MilClimbDistance = CInt(Lookup150(6) - (Lookup150(6) - Lookup150(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, which holds 44.
                MilClimbDistance = Lookup150(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.75, the value is 44 - (44 - 52) * 0.5 = 48.
                MilClimbDistance = CInt(Lookup150(7) - (Lookup150(7) - Lookup150(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, which holds 52.
                MilClimbDistance = Lookup150(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.25, the value is 52 - (52 - 62) * 0.5 = 57.
                MilClimbDistance = CInt(Lookup150(8) - (Lookup150(8) - Lookup150(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                ' ClimbIndex 4.5 reads slot 9, which holds 62.
                MilClimbDistance = Lookup150(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.75, the value is 62 - (62 - 72) * 0.5 = 67.
                MilClimbDistance = CInt(Lookup150(9) - (Lookup150(9) - Lookup150(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                ' ClimbIndex 5 reads slot 10, which holds 72.
                MilClimbDistance = Lookup150(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.25, the value is 72 - (72 - 86) * 0.5 = 79.
                MilClimbDistance = CInt(Lookup150(10) - (Lookup150(10) - Lookup150(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                ' ClimbIndex 5.5 reads slot 11, which holds 86.
                MilClimbDistance = Lookup150(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.75, the value is 86 - (86 - 98) * 0.5 = 92.
                MilClimbDistance = CInt(Lookup150(11) - (Lookup150(11) - Lookup150(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                ' ClimbIndex 6 reads slot 12, which holds 98.
                MilClimbDistance = Lookup150(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                ' For ClimbIndex 6.25, the value is 98 - (98 - 113) * 0.5 = 105.5, which CInt
                ' rounds up to the even 106.
                MilClimbDistance = CInt(Lookup150(12) - (Lookup150(12) - Lookup150(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                ' ClimbIndex 6.5 reads slot 13, which holds 113.
                MilClimbDistance = Lookup150(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                ' For ClimbIndex 6.75, the value is 113 - (113 - 126) * 0.5 = 119.5, which CInt
                ' rounds up to the even 120.
                MilClimbDistance = CInt(Lookup150(13) - (Lookup150(13) - Lookup150(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                ' ClimbIndex 7 reads slot 14, the first 126.
                MilClimbDistance = Lookup150(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                ' Slots 14 and 15 both hold 126, so this interval and every later one in this
                ' block return 126.
                MilClimbDistance = CInt(Lookup150(14) - (Lookup150(14) - Lookup150(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = Lookup150(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                MilClimbDistance = CInt(Lookup150(15) - (Lookup150(15) - Lookup150(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                MilClimbDistance = Lookup150(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                MilClimbDistance = CInt(Lookup150(16) - (Lookup150(16) - Lookup150(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = Lookup150(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                MilClimbDistance = CInt(Lookup150(17) - (Lookup150(17) - Lookup150(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = Lookup150(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                MilClimbDistance = CInt(Lookup150(18) - (Lookup150(18) - Lookup150(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = Lookup150(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                MilClimbDistance = CInt(Lookup150(19) - (Lookup150(19) - Lookup150(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = Lookup150(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                MilClimbDistance = CInt(Lookup150(20) - (Lookup150(20) - Lookup150(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = Lookup150(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                MilClimbDistance = CInt(Lookup150(21) - (Lookup150(21) - Lookup150(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = Lookup150(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                MilClimbDistance = CInt(Lookup150(22) - (Lookup150(22) - Lookup150(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = Lookup150(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                MilClimbDistance = CInt(Lookup150(23) - (Lookup150(23) - Lookup150(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = Lookup150(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                MilClimbDistance = CInt(Lookup150(24) - (Lookup150(24) - Lookup150(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = Lookup150(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                MilClimbDistance = CInt(Lookup150(25) - (Lookup150(25) - Lookup150(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = Lookup150(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                MilClimbDistance = CInt(Lookup150(26) - (Lookup150(26) - Lookup150(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = Lookup150(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                MilClimbDistance = CInt(Lookup150(27) - (Lookup150(27) - Lookup150(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = Lookup150(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                MilClimbDistance = CInt(Lookup150(28) - (Lookup150(28) - Lookup150(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = Lookup150(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                MilClimbDistance = CInt(Lookup150(29) - (Lookup150(29) - Lookup150(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 reads slot 30, which holds 126, the same top value as at DragIndex
                ' 200.
                MilClimbDistance = Lookup150(30)

            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then

            ' The offset is taken from 150, the lower table of this band. DragIndex 175 gives
            ' DiffDragIndex 0.5.
            Dim DragIndex0 As Double : DragIndex0 = DragIndex - 150
            ' The divisor 50 matches the gap between Lookup150 and Lookup200. DragIndex 160 gives
            ' 0.2.
            Dim DiffDragIndex As Double : DiffDragIndex = DragIndex0 / 50

            ' As in every band, the ClimbIndex 0 branch reads the lower table alone because slot 0
            ' is 0 in both tables.
            If ClimbIndex = 0 Then

                ' This is Lookup150(0), which is 0, for every DragIndex from 151 to 199.
                MilClimbDistance = Lookup150(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' The corners are 0/0 at slot 0 and 6/6 at slot 1. Both tables agree at both
                ' breakpoints.
                MilClimbDistance = CInt(Me.Interpolate(0.0, 0.5, ClimbIndex, Lookup150(0), Lookup200(0), Lookup150(1), Lookup200(1), DiffDragIndex))

            ElseIf ClimbIndex = 0.5 Then

                ' Both slot 1 values are 6, so this gives 6 for the whole band.
                MilClimbDistance = CInt(Lookup150(1) + (Lookup200(1) - Lookup150(1)) * DiffDragIndex)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' The lower bound 0.5 pairs with slots 1 and 2, which are 6/6 and 11/12.
                MilClimbDistance = CInt(Me.Interpolate(0.5, 0.5, ClimbIndex, Lookup150(1), Lookup200(1), Lookup150(2), Lookup200(2), DiffDragIndex))

            ElseIf ClimbIndex = 1 Then

                ' For DragIndex 175, the value is 11 + (12 - 11) * 0.5 = 11.5, which CInt rounds
                ' up to the even 12.
                MilClimbDistance = CInt(Lookup150(2) + (Lookup200(2) - Lookup150(2)) * DiffDragIndex)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' The lower bound 1 pairs with slots 2 and 3.
                MilClimbDistance = CInt(Me.Interpolate(1, 0.5, ClimbIndex, Lookup150(2), Lookup200(2), Lookup150(3), Lookup200(3), DiffDragIndex))

            ElseIf ClimbIndex = 1.5 Then

                ' For DragIndex 175, the value is 17 + (19 - 17) * 0.5 = 18.
                MilClimbDistance = CInt(Lookup150(3) + (Lookup200(3) - Lookup150(3)) * DiffDragIndex)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' The lower bound 1.5 pairs with slots 3 and 4.
                MilClimbDistance = CInt(Me.Interpolate(1.5, 0.5, ClimbIndex, Lookup150(3), Lookup200(3), Lookup150(4), Lookup200(4), DiffDragIndex))

            ElseIf ClimbIndex = 2 Then

                ' For DragIndex 175, the value is 23 + (25 - 23) * 0.5 = 24.
                MilClimbDistance = CInt(Lookup150(4) + (Lookup200(4) - Lookup150(4)) * DiffDragIndex)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' The lower bound 2 pairs with slots 4 and 5.
                MilClimbDistance = CInt(Me.Interpolate(2, 0.5, ClimbIndex, Lookup150(4), Lookup200(4), Lookup150(5), Lookup200(5), DiffDragIndex))

            ElseIf ClimbIndex = 2.5 Then

                ' For DragIndex 175, the value is 30 + (33 - 30) * 0.5 = 31.5, which CInt rounds
                ' up to the even 32.
                MilClimbDistance = CInt(Lookup150(5) + (Lookup200(5) - Lookup150(5)) * DiffDragIndex)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' The lower bound 2.5 pairs with slots 5 and 6.
                MilClimbDistance = CInt(Me.Interpolate(2.5, 0.5, ClimbIndex, Lookup150(5), Lookup200(5), Lookup150(6), Lookup200(6), DiffDragIndex))

            ElseIf ClimbIndex = 3 Then

                ' For DragIndex 175, the value is 36 + (41 - 36) * 0.5 = 38.5, which CInt rounds
                ' down to the even 38.
                MilClimbDistance = CInt(Lookup150(6) + (Lookup200(6) - Lookup150(6)) * DiffDragIndex)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' The lower bound 3 pairs with slots 6 and 7.
                MilClimbDistance = CInt(Me.Interpolate(3, 0.5, ClimbIndex, Lookup150(6), Lookup200(6), Lookup150(7), Lookup200(7), DiffDragIndex))

            ElseIf ClimbIndex = 3.5 Then

                ' For DragIndex 175, the value is 44 + (51 - 44) * 0.5 = 47.5, which CInt rounds
                ' up to the even 48.
                MilClimbDistance = CInt(Lookup150(7) + (Lookup200(7) - Lookup150(7)) * DiffDragIndex)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' The lower bound 3.5 pairs with slots 7 and 8.
                MilClimbDistance = CInt(Me.Interpolate(3.5, 0.5, ClimbIndex, Lookup150(7), Lookup200(7), Lookup150(8), Lookup200(8), DiffDragIndex))

            ElseIf ClimbIndex = 4 Then

                ' For DragIndex 175, the value is 52 + (61 - 52) * 0.5 = 56.5, which CInt rounds
                ' to 56.
                MilClimbDistance = CInt(Lookup150(8) + (Lookup200(8) - Lookup150(8)) * DiffDragIndex)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' The lower bound 4 pairs with slots 8 and 9, which are 52/61 and 62/74.
                MilClimbDistance = CInt(Me.Interpolate(4, 0.5, ClimbIndex, Lookup150(8), Lookup200(8), Lookup150(9), Lookup200(9), DiffDragIndex))

            ElseIf ClimbIndex = 4.5 Then

                ' For DragIndex 175, the value is 62 + (74 - 62) * 0.5 = 68.
                MilClimbDistance = CInt(Lookup150(9) + (Lookup200(9) - Lookup150(9)) * DiffDragIndex)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' The lower bound 4.5 pairs with slots 9 and 10.
                MilClimbDistance = CInt(Me.Interpolate(4.5, 0.5, ClimbIndex, Lookup150(9), Lookup200(9), Lookup150(10), Lookup200(10), DiffDragIndex))

            ElseIf ClimbIndex = 5 Then

                ' For DragIndex 175, the value is 72 + (87 - 72) * 0.5 = 79.5, which CInt rounds
                ' up to the even 80.
                MilClimbDistance = CInt(Lookup150(10) + (Lookup200(10) - Lookup150(10)) * DiffDragIndex)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' The lower bound 5 pairs with slots 10 and 11.
                MilClimbDistance = CInt(Me.Interpolate(5, 0.5, ClimbIndex, Lookup150(10), Lookup200(10), Lookup150(11), Lookup200(11), DiffDragIndex))

            ElseIf ClimbIndex = 5.5 Then

                ' For DragIndex 175, the value is 86 + (106 - 86) * 0.5 = 96.
                MilClimbDistance = CInt(Lookup150(11) + (Lookup200(11) - Lookup150(11)) * DiffDragIndex)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' The lower bound 5.5 pairs with slots 11 and 12. Slot 12 is where Lookup200
                ' reaches 126.
                MilClimbDistance = CInt(Me.Interpolate(5.5, 0.5, ClimbIndex, Lookup150(11), Lookup200(11), Lookup150(12), Lookup200(12), DiffDragIndex))

            ElseIf ClimbIndex = 6 Then

                ' For DragIndex 175, the value is 98 + (126 - 98) * 0.5 = 112. DragIndex 160 gives
                ' 98 + 28 * 0.2 = 103.6, which rounds to 104.
                MilClimbDistance = CInt(Lookup150(12) + (Lookup200(12) - Lookup150(12)) * DiffDragIndex)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' The lower bound 6 pairs with slots 12 and 13, and the high-drag corners are both
                ' 126.
                MilClimbDistance = CInt(Me.Interpolate(6, 0.5, ClimbIndex, Lookup150(12), Lookup200(12), Lookup150(13), Lookup200(13), DiffDragIndex))

            ElseIf ClimbIndex = 6.5 Then

                ' For DragIndex 175, the value is 113 + (126 - 113) * 0.5 = 119.5, which CInt
                ' rounds up to the even 120.
                MilClimbDistance = CInt(Lookup150(13) + (Lookup200(13) - Lookup150(13)) * DiffDragIndex)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' The lower bound 6.5 pairs with slots 13 and 14. This is the last interval where
                ' the corners differ.
                MilClimbDistance = CInt(Me.Interpolate(6.5, 0.5, ClimbIndex, Lookup150(13), Lookup200(13), Lookup150(14), Lookup200(14), DiffDragIndex))

            ElseIf ClimbIndex = 7 Then

                ' Both tables hold 126 from slot 14 up, so this and every later branch of the band
                ' returns 126.
                MilClimbDistance = CInt(Lookup150(14) + (Lookup200(14) - Lookup150(14)) * DiffDragIndex)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                MilClimbDistance = CInt(Me.Interpolate(7, 0.5, ClimbIndex, Lookup150(14), Lookup200(14), Lookup150(15), Lookup200(15), DiffDragIndex))

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = CInt(Lookup150(15) + (Lookup200(15) - Lookup150(15)) * DiffDragIndex)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                MilClimbDistance = CInt(Me.Interpolate(7.5, 0.5, ClimbIndex, Lookup150(15), Lookup200(15), Lookup150(16), Lookup200(16), DiffDragIndex))

            ElseIf ClimbIndex = 8 Then

                MilClimbDistance = CInt(Lookup150(16) + (Lookup200(16) - Lookup150(16)) * DiffDragIndex)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                MilClimbDistance = CInt(Me.Interpolate(8, 0.5, ClimbIndex, Lookup150(16), Lookup200(16), Lookup150(17), Lookup200(17), DiffDragIndex))

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = CInt(Lookup150(17) + (Lookup200(17) - Lookup150(17)) * DiffDragIndex)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                MilClimbDistance = CInt(Me.Interpolate(8.5, 0.5, ClimbIndex, Lookup150(17), Lookup200(17), Lookup150(18), Lookup200(18), DiffDragIndex))

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = CInt(Lookup150(18) + (Lookup200(18) - Lookup150(18)) * DiffDragIndex)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                MilClimbDistance = CInt(Me.Interpolate(9, 0.5, ClimbIndex, Lookup150(18), Lookup200(18), Lookup150(19), Lookup200(19), DiffDragIndex))

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = CInt(Lookup150(19) + (Lookup200(19) - Lookup150(19)) * DiffDragIndex)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                MilClimbDistance = CInt(Me.Interpolate(9.5, 0.5, ClimbIndex, Lookup150(19), Lookup200(19), Lookup150(20), Lookup200(20), DiffDragIndex))

            ElseIf ClimbIndex = 10 Then

                ' Both tables hold 126 here, so every DragIndex in this band returns 126.
                MilClimbDistance = CInt(Lookup150(20) + (Lookup200(20) - Lookup150(20)) * DiffDragIndex)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                MilClimbDistance = CInt(Me.Interpolate(10, 0.5, ClimbIndex, Lookup150(20), Lookup200(20), Lookup150(21), Lookup200(21), DiffDragIndex))

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = CInt(Lookup150(21) + (Lookup200(21) - Lookup150(21)) * DiffDragIndex)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                MilClimbDistance = CInt(Me.Interpolate(10.5, 0.5, ClimbIndex, Lookup150(21), Lookup200(21), Lookup150(22), Lookup200(22), DiffDragIndex))

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = CInt(Lookup150(22) + (Lookup200(22) - Lookup150(22)) * DiffDragIndex)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                MilClimbDistance = CInt(Me.Interpolate(11, 0.5, ClimbIndex, Lookup150(22), Lookup200(22), Lookup150(23), Lookup200(23), DiffDragIndex))

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = CInt(Lookup150(23) + (Lookup200(23) - Lookup150(23)) * DiffDragIndex)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                MilClimbDistance = CInt(Me.Interpolate(11.5, 0.5, ClimbIndex, Lookup150(23), Lookup200(23), Lookup150(24), Lookup200(24), DiffDragIndex))

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = CInt(Lookup150(24) + (Lookup200(24) - Lookup150(24)) * DiffDragIndex)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                MilClimbDistance = CInt(Me.Interpolate(12, 0.5, ClimbIndex, Lookup150(24), Lookup200(24), Lookup150(25), Lookup200(25), DiffDragIndex))

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = CInt(Lookup150(25) + (Lookup200(25) - Lookup150(25)) * DiffDragIndex)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                MilClimbDistance = CInt(Me.Interpolate(12.5, 0.5, ClimbIndex, Lookup150(25), Lookup200(25), Lookup150(26), Lookup200(26), DiffDragIndex))

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = CInt(Lookup150(26) + (Lookup200(26) - Lookup150(26)) * DiffDragIndex)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                MilClimbDistance = CInt(Me.Interpolate(13, 0.5, ClimbIndex, Lookup150(26), Lookup200(26), Lookup150(27), Lookup200(27), DiffDragIndex))

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = CInt(Lookup150(27) + (Lookup200(27) - Lookup150(27)) * DiffDragIndex)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                MilClimbDistance = CInt(Me.Interpolate(13.5, 0.5, ClimbIndex, Lookup150(27), Lookup200(27), Lookup150(28), Lookup200(28), DiffDragIndex))

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = CInt(Lookup150(28) + (Lookup200(28) - Lookup150(28)) * DiffDragIndex)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                MilClimbDistance = CInt(Me.Interpolate(14.0, 0.5, ClimbIndex, Lookup150(28), Lookup200(28), Lookup150(29), Lookup200(29), DiffDragIndex))

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = CInt(Lookup150(29) + (Lookup200(29) - Lookup150(29)) * DiffDragIndex)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                MilClimbDistance = CInt(Me.Interpolate(14.5, 0.5, ClimbIndex, Lookup150(29), Lookup200(29), Lookup150(30), Lookup200(30), DiffDragIndex))

            ElseIf ClimbIndex = 15 Then

                ' At ClimbIndex 15 both tables hold 126, so the band ends at 126 for every
                ' DragIndex in it.
                MilClimbDistance = CInt(Lookup150(30) + (Lookup200(30) - Lookup150(30)) * DiffDragIndex)

            End If

        ElseIf DragIndex = 200 Then

            ' Like the other exact blocks, this one is reached only when DragIndex equals 200
            ' exactly, because DragIndex is an Integer.
            If ClimbIndex = 0 Then

                ' This block reads only Lookup200. From ClimbIndex 6 upward every slot holds 126.
                MilClimbDistance = Lookup200(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.25, the value is 0 - (0 - 6) * 0.5 = 3.
                MilClimbDistance = CInt(Lookup200(0) - (Lookup200(0) - Lookup200(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' ClimbIndex 0.5 reads slot 1, which holds 6.
                MilClimbDistance = Lookup200(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, the value is 6 - (6 - 12) * 0.5 = 9.
                MilClimbDistance = CInt(Lookup200(1) - (Lookup200(1) - Lookup200(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' ClimbIndex 1 reads slot 2, which holds 12.
                MilClimbDistance = Lookup200(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 12 - (12 - 19) * 0.5 = 15.5, which CInt rounds
                ' up to the even 16.
                MilClimbDistance = CInt(Lookup200(2) - (Lookup200(2) - Lookup200(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' ClimbIndex 1.5 reads slot 3, which holds 19.
                MilClimbDistance = Lookup200(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, the value is 19 - (19 - 25) * 0.5 = 22.
                MilClimbDistance = CInt(Lookup200(3) - (Lookup200(3) - Lookup200(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 25.
                MilClimbDistance = Lookup200(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 25 - (25 - 33) * 0.5 = 29.
                MilClimbDistance = CInt(Lookup200(4) - (Lookup200(4) - Lookup200(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 33.
                MilClimbDistance = Lookup200(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 33 - (33 - 41) * 0.5 = 37.
                MilClimbDistance = CInt(Lookup200(5) - (Lookup200(5) - Lookup200(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 41.
                MilClimbDistance = Lookup200(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 41 - (41 - 51) * 0.5 = 46.
                MilClimbDistance = CInt(Lookup200(6) - (Lookup200(6) - Lookup200(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, which holds 51.
                MilClimbDistance = Lookup200(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.75, the value is 51 - (51 - 61) * 0.5 = 56.
                MilClimbDistance = CInt(Lookup200(7) - (Lookup200(7) - Lookup200(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, which holds 61.
                MilClimbDistance = Lookup200(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' For ClimbIndex 4.25, the value is 61 - (61 - 74) * 0.5 = 67.5, which CInt rounds
                ' up to the even 68.
                MilClimbDistance = CInt(Lookup200(8) - (Lookup200(8) - Lookup200(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                ' ClimbIndex 4.5 reads slot 9, which holds 74.
                MilClimbDistance = Lookup200(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                ' For ClimbIndex 4.75, the value is 74 - (74 - 87) * 0.5 = 80.5, which CInt rounds
                ' down to the even 80.
                MilClimbDistance = CInt(Lookup200(9) - (Lookup200(9) - Lookup200(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                ' ClimbIndex 5 reads slot 10, which holds 87.
                MilClimbDistance = Lookup200(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                ' For ClimbIndex 5.25, the value is 87 - (87 - 106) * 0.5 = 96.5, which CInt
                ' rounds down to the even 96.
                MilClimbDistance = CInt(Lookup200(10) - (Lookup200(10) - Lookup200(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                ' ClimbIndex 5.5 reads slot 11, which holds 106.
                MilClimbDistance = Lookup200(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                ' For ClimbIndex 5.75, the value is 106 - (106 - 126) * 0.5 = 116.
                MilClimbDistance = CInt(Lookup200(11) - (Lookup200(11) - Lookup200(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                ' ClimbIndex 6 reads slot 12, the first 126.
                MilClimbDistance = Lookup200(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                ' Slots 12 and 13 both hold 126, so this interval and every later one in this
                ' block return 126.
                MilClimbDistance = CInt(Lookup200(12) - (Lookup200(12) - Lookup200(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                MilClimbDistance = Lookup200(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                MilClimbDistance = CInt(Lookup200(13) - (Lookup200(13) - Lookup200(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                MilClimbDistance = Lookup200(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                MilClimbDistance = CInt(Lookup200(14) - (Lookup200(14) - Lookup200(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = Lookup200(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                MilClimbDistance = CInt(Lookup200(15) - (Lookup200(15) - Lookup200(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                MilClimbDistance = Lookup200(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                MilClimbDistance = CInt(Lookup200(16) - (Lookup200(16) - Lookup200(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = Lookup200(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                MilClimbDistance = CInt(Lookup200(17) - (Lookup200(17) - Lookup200(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = Lookup200(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                MilClimbDistance = CInt(Lookup200(18) - (Lookup200(18) - Lookup200(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = Lookup200(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                MilClimbDistance = CInt(Lookup200(19) - (Lookup200(19) - Lookup200(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = Lookup200(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                MilClimbDistance = CInt(Lookup200(20) - (Lookup200(20) - Lookup200(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = Lookup200(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                MilClimbDistance = CInt(Lookup200(21) - (Lookup200(21) - Lookup200(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = Lookup200(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                MilClimbDistance = CInt(Lookup200(22) - (Lookup200(22) - Lookup200(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = Lookup200(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                MilClimbDistance = CInt(Lookup200(23) - (Lookup200(23) - Lookup200(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = Lookup200(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                MilClimbDistance = CInt(Lookup200(24) - (Lookup200(24) - Lookup200(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = Lookup200(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                MilClimbDistance = CInt(Lookup200(25) - (Lookup200(25) - Lookup200(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = Lookup200(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                MilClimbDistance = CInt(Lookup200(26) - (Lookup200(26) - Lookup200(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = Lookup200(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                MilClimbDistance = CInt(Lookup200(27) - (Lookup200(27) - Lookup200(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = Lookup200(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                MilClimbDistance = CInt(Lookup200(28) - (Lookup200(28) - Lookup200(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = Lookup200(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                MilClimbDistance = CInt(Lookup200(29) - (Lookup200(29) - Lookup200(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 reads slot 30, which holds 126.
                MilClimbDistance = Lookup200(30)

            End If

        ElseIf DragIndex > 200 And DragIndex < 300 Then

            ' The offset is taken from 200, the lower table of this band.
            Dim DragIndex0 As Double : DragIndex0 = DragIndex - 200
            ' The divisor is 100 because the next table after Lookup200 is Lookup300. Using 50
            ' here would push the fraction past 1 for DragIndex above 250. DragIndex 250 gives
            ' 0.5.
            Dim DiffDragIndex As Double : DiffDragIndex = DragIndex0 / 100

            ' In this band, the ClimbIndex 0 branch returns Lookup200(0), which is 0, for
            ' DragIndex 201 to 299.
            If ClimbIndex = 0 Then

                ' The lower table alone is read, and its slot 0 equals Lookup300(0), both 0.
                MilClimbDistance = Lookup200(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' The corners are 0/0 at slot 0 and 6/7 at slot 1. The drag fraction here is the
                ' offset over 100, not over 50.
                MilClimbDistance = CInt(Me.Interpolate(0.0, 0.5, ClimbIndex, Lookup200(0), Lookup300(0), Lookup200(1), Lookup300(1), DiffDragIndex))

            ElseIf ClimbIndex = 0.5 Then

                ' For DragIndex 250, the value is 6 + (7 - 6) * 0.5 = 6.5, which CInt rounds down
                ' to the even 6.
                MilClimbDistance = CInt(Lookup200(1) + (Lookup300(1) - Lookup200(1)) * DiffDragIndex)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' The lower bound 0.5 pairs with slots 1 and 2, which are 6/7 and 12/14.
                MilClimbDistance = CInt(Me.Interpolate(0.5, 0.5, ClimbIndex, Lookup200(1), Lookup300(1), Lookup200(2), Lookup300(2), DiffDragIndex))

            ElseIf ClimbIndex = 1 Then

                ' For DragIndex 250, the value is 12 + (14 - 12) * 0.5 = 13.
                MilClimbDistance = CInt(Lookup200(2) + (Lookup300(2) - Lookup200(2)) * DiffDragIndex)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' The lower bound 1 pairs with slots 2 and 3.
                MilClimbDistance = CInt(Me.Interpolate(1, 0.5, ClimbIndex, Lookup200(2), Lookup300(2), Lookup200(3), Lookup300(3), DiffDragIndex))

            ElseIf ClimbIndex = 1.5 Then

                ' For DragIndex 250, the value is 19 + (20 - 19) * 0.5 = 19.5, which CInt rounds
                ' up to the even 20.
                MilClimbDistance = CInt(Lookup200(3) + (Lookup300(3) - Lookup200(3)) * DiffDragIndex)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' The lower bound 1.5 pairs with slots 3 and 4.
                MilClimbDistance = CInt(Me.Interpolate(1.5, 0.5, ClimbIndex, Lookup200(3), Lookup300(3), Lookup200(4), Lookup300(4), DiffDragIndex))

            ElseIf ClimbIndex = 2 Then

                ' For DragIndex 250, the value is 25 + (27 - 25) * 0.5 = 26.
                MilClimbDistance = CInt(Lookup200(4) + (Lookup300(4) - Lookup200(4)) * DiffDragIndex)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' The lower bound 2 pairs with slots 4 and 5.
                MilClimbDistance = CInt(Me.Interpolate(2, 0.5, ClimbIndex, Lookup200(4), Lookup300(4), Lookup200(5), Lookup300(5), DiffDragIndex))

            ElseIf ClimbIndex = 2.5 Then

                ' For DragIndex 250, the value is 33 + (36 - 33) * 0.5 = 34.5, which CInt rounds
                ' down to the even 34.
                MilClimbDistance = CInt(Lookup200(5) + (Lookup300(5) - Lookup200(5)) * DiffDragIndex)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' The lower bound 2.5 pairs with slots 5 and 6.
                MilClimbDistance = CInt(Me.Interpolate(2.5, 0.5, ClimbIndex, Lookup200(5), Lookup300(5), Lookup200(6), Lookup300(6), DiffDragIndex))

            ElseIf ClimbIndex = 3 Then

                ' For DragIndex 250, the value is 41 + (45 - 41) * 0.5 = 43.
                MilClimbDistance = CInt(Lookup200(6) + (Lookup300(6) - Lookup200(6)) * DiffDragIndex)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' The lower bound 3 pairs with slots 6 and 7, which are 41/45 and 51/55.
                MilClimbDistance = CInt(Me.Interpolate(3, 0.5, ClimbIndex, Lookup200(6), Lookup300(6), Lookup200(7), Lookup300(7), DiffDragIndex))

            ElseIf ClimbIndex = 3.5 Then

                ' For DragIndex 250, the value is 51 + (55 - 51) * 0.5 = 53.
                MilClimbDistance = CInt(Lookup200(7) + (Lookup300(7) - Lookup200(7)) * DiffDragIndex)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' The lower bound 3.5 pairs with slots 7 and 8. Slot 8 is where Lookup300 reaches
                ' 69.
                MilClimbDistance = CInt(Me.Interpolate(3.5, 0.5, ClimbIndex, Lookup200(7), Lookup300(7), Lookup200(8), Lookup300(8), DiffDragIndex))

            ElseIf ClimbIndex = 4 Then

                ' For DragIndex 250, the value is 61 + (69 - 61) * 0.5 = 65.
                MilClimbDistance = CInt(Lookup200(8) + (Lookup300(8) - Lookup200(8)) * DiffDragIndex)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' The lower bound 4 pairs with slots 8 and 9. Lookup200 rises from 61 to 74 while
                ' Lookup300 stays at 69.
                MilClimbDistance = CInt(Me.Interpolate(4, 0.5, ClimbIndex, Lookup200(8), Lookup300(8), Lookup200(9), Lookup300(9), DiffDragIndex))

            ElseIf ClimbIndex = 4.5 Then

                ' For DragIndex 250, the value is 74 + (69 - 74) * 0.5 = 71.5, which rounds to 72.
                ' From here up, the higher-drag table is the smaller one, so the result falls as
                ' drag rises.
                MilClimbDistance = CInt(Lookup200(9) + (Lookup300(9) - Lookup200(9)) * DiffDragIndex)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' The lower bound 4.5 pairs with slots 9 and 10.
                MilClimbDistance = CInt(Me.Interpolate(4.5, 0.5, ClimbIndex, Lookup200(9), Lookup300(9), Lookup200(10), Lookup300(10), DiffDragIndex))

            ElseIf ClimbIndex = 5 Then

                ' For DragIndex 250, the value is 87 + (69 - 87) * 0.5 = 78.
                MilClimbDistance = CInt(Lookup200(10) + (Lookup300(10) - Lookup200(10)) * DiffDragIndex)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' The lower bound 5 pairs with slots 10 and 11.
                MilClimbDistance = CInt(Me.Interpolate(5, 0.5, ClimbIndex, Lookup200(10), Lookup300(10), Lookup200(11), Lookup300(11), DiffDragIndex))

            ElseIf ClimbIndex = 5.5 Then

                ' For DragIndex 250, the value is 106 + (69 - 106) * 0.5 = 87.5, which CInt rounds
                ' up to the even 88.
                MilClimbDistance = CInt(Lookup200(11) + (Lookup300(11) - Lookup200(11)) * DiffDragIndex)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' The lower bound 5.5 pairs with slots 11 and 12.
                MilClimbDistance = CInt(Me.Interpolate(5.5, 0.5, ClimbIndex, Lookup200(11), Lookup300(11), Lookup200(12), Lookup300(12), DiffDragIndex))

            ElseIf ClimbIndex = 6 Then

                ' For DragIndex 250, the value is 126 + (69 - 126) * 0.5 = 97.5, which rounds to
                ' 98. DragIndex 220 gives 126 - 57 * 0.2 = 114.6, which rounds to 115.
                MilClimbDistance = CInt(Lookup200(12) + (Lookup300(12) - Lookup200(12)) * DiffDragIndex)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' From this interval up, the corners are 126 and 69, so the result is set by
                ' DiffDragIndex alone.
                MilClimbDistance = CInt(Me.Interpolate(6, 0.5, ClimbIndex, Lookup200(12), Lookup300(12), Lookup200(13), Lookup300(13), DiffDragIndex))

            ElseIf ClimbIndex = 6.5 Then

                ' As at ClimbIndex 6, the value is 126 - 57 * DiffDragIndex. DragIndex 280 gives
                ' 126 - 45.6 = 80.4, which rounds to 80.
                MilClimbDistance = CInt(Lookup200(13) + (Lookup300(13) - Lookup200(13)) * DiffDragIndex)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                MilClimbDistance = CInt(Me.Interpolate(6.5, 0.5, ClimbIndex, Lookup200(13), Lookup300(13), Lookup200(14), Lookup300(14), DiffDragIndex))

            ElseIf ClimbIndex = 7 Then

                MilClimbDistance = CInt(Lookup200(14) + (Lookup300(14) - Lookup200(14)) * DiffDragIndex)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                MilClimbDistance = CInt(Me.Interpolate(7, 0.5, ClimbIndex, Lookup200(14), Lookup300(14), Lookup200(15), Lookup300(15), DiffDragIndex))

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = CInt(Lookup200(15) + (Lookup300(15) - Lookup200(15)) * DiffDragIndex)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                MilClimbDistance = CInt(Me.Interpolate(7.5, 0.5, ClimbIndex, Lookup200(15), Lookup300(15), Lookup200(16), Lookup300(16), DiffDragIndex))

            ElseIf ClimbIndex = 8 Then

                ' For DragIndex 250, the value is 126 + (69 - 126) * 0.5 = 97.5, which CInt rounds
                ' to 98. In this region the result falls as DragIndex rises toward 300.
                MilClimbDistance = CInt(Lookup200(16) + (Lookup300(16) - Lookup200(16)) * DiffDragIndex)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                MilClimbDistance = CInt(Me.Interpolate(8, 0.5, ClimbIndex, Lookup200(16), Lookup300(16), Lookup200(17), Lookup300(17), DiffDragIndex))

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = CInt(Lookup200(17) + (Lookup300(17) - Lookup200(17)) * DiffDragIndex)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                MilClimbDistance = CInt(Me.Interpolate(8.5, 0.5, ClimbIndex, Lookup200(17), Lookup300(17), Lookup200(18), Lookup300(18), DiffDragIndex))

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = CInt(Lookup200(18) + (Lookup300(18) - Lookup200(18)) * DiffDragIndex)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                MilClimbDistance = CInt(Me.Interpolate(9, 0.5, ClimbIndex, Lookup200(18), Lookup300(18), Lookup200(19), Lookup300(19), DiffDragIndex))

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = CInt(Lookup200(19) + (Lookup300(19) - Lookup200(19)) * DiffDragIndex)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                MilClimbDistance = CInt(Me.Interpolate(9.5, 0.5, ClimbIndex, Lookup200(19), Lookup300(19), Lookup200(20), Lookup300(20), DiffDragIndex))

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = CInt(Lookup200(20) + (Lookup300(20) - Lookup200(20)) * DiffDragIndex)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                MilClimbDistance = CInt(Me.Interpolate(10, 0.5, ClimbIndex, Lookup200(20), Lookup300(20), Lookup200(21), Lookup300(21), DiffDragIndex))

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = CInt(Lookup200(21) + (Lookup300(21) - Lookup200(21)) * DiffDragIndex)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                MilClimbDistance = CInt(Me.Interpolate(10.5, 0.5, ClimbIndex, Lookup200(21), Lookup300(21), Lookup200(22), Lookup300(22), DiffDragIndex))

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = CInt(Lookup200(22) + (Lookup300(22) - Lookup200(22)) * DiffDragIndex)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                MilClimbDistance = CInt(Me.Interpolate(11, 0.5, ClimbIndex, Lookup200(22), Lookup300(22), Lookup200(23), Lookup300(23), DiffDragIndex))

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = CInt(Lookup200(23) + (Lookup300(23) - Lookup200(23)) * DiffDragIndex)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                MilClimbDistance = CInt(Me.Interpolate(11.5, 0.5, ClimbIndex, Lookup200(23), Lookup300(23), Lookup200(24), Lookup300(24), DiffDragIndex))

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = CInt(Lookup200(24) + (Lookup300(24) - Lookup200(24)) * DiffDragIndex)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                MilClimbDistance = CInt(Me.Interpolate(12, 0.5, ClimbIndex, Lookup200(24), Lookup300(24), Lookup200(25), Lookup300(25), DiffDragIndex))

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = CInt(Lookup200(25) + (Lookup300(25) - Lookup200(25)) * DiffDragIndex)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                MilClimbDistance = CInt(Me.Interpolate(12.5, 0.5, ClimbIndex, Lookup200(25), Lookup300(25), Lookup200(26), Lookup300(26), DiffDragIndex))

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = CInt(Lookup200(26) + (Lookup300(26) - Lookup200(26)) * DiffDragIndex)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                MilClimbDistance = CInt(Me.Interpolate(13, 0.5, ClimbIndex, Lookup200(26), Lookup300(26), Lookup200(27), Lookup300(27), DiffDragIndex))

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = CInt(Lookup200(27) + (Lookup300(27) - Lookup200(27)) * DiffDragIndex)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                MilClimbDistance = CInt(Me.Interpolate(13.5, 0.5, ClimbIndex, Lookup200(27), Lookup300(27), Lookup200(28), Lookup300(28), DiffDragIndex))

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = CInt(Lookup200(28) + (Lookup300(28) - Lookup200(28)) * DiffDragIndex)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                MilClimbDistance = CInt(Me.Interpolate(14.0, 0.5, ClimbIndex, Lookup200(28), Lookup300(28), Lookup200(29), Lookup300(29), DiffDragIndex))

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = CInt(Lookup200(29) + (Lookup300(29) - Lookup200(29)) * DiffDragIndex)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                MilClimbDistance = CInt(Me.Interpolate(14.5, 0.5, ClimbIndex, Lookup200(29), Lookup300(29), Lookup200(30), Lookup300(30), DiffDragIndex))

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 blends 126 and 69. Just below 300, DragIndex 299 gives 126 - 57 *
                ' 0.99 = 69.57, which rounds to 70, so the band meets the exact 300 result almost
                ' continuously.
                MilClimbDistance = CInt(Lookup200(30) + (Lookup300(30) - Lookup200(30)) * DiffDragIndex)

            End If

        ElseIf DragIndex = 300 Then

            ' This exact block reads only Lookup300, whose steps grow from 7 to 14 before the
            ' plateau.
            If ClimbIndex = 0 Then

                ' This block reads only Lookup300. From ClimbIndex 4 upward every slot holds 69.
                MilClimbDistance = Lookup300(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.25, the value is 0 - (0 - 7) * 0.5 = 3.5, which CInt rounds up
                ' to the even 4.
                MilClimbDistance = CInt(Lookup300(0) - (Lookup300(0) - Lookup300(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' ClimbIndex 0.5 reads slot 1, which holds 7.
                MilClimbDistance = Lookup300(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, the value is 7 - (7 - 14) * 0.5 = 10.5, which CInt rounds
                ' down to the even 10.
                MilClimbDistance = CInt(Lookup300(1) - (Lookup300(1) - Lookup300(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' ClimbIndex 1 reads slot 2, which holds 14.
                MilClimbDistance = Lookup300(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 14 - (14 - 20) * 0.5 = 17.
                MilClimbDistance = CInt(Lookup300(2) - (Lookup300(2) - Lookup300(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' ClimbIndex 1.5 reads slot 3, which holds 20.
                MilClimbDistance = Lookup300(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, the value is 20 - (20 - 27) * 0.5 = 23.5, which CInt rounds
                ' up to the even 24.
                MilClimbDistance = CInt(Lookup300(3) - (Lookup300(3) - Lookup300(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 27.
                MilClimbDistance = Lookup300(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 27 - (27 - 36) * 0.5 = 31.5, which CInt rounds
                ' up to the even 32.
                MilClimbDistance = CInt(Lookup300(4) - (Lookup300(4) - Lookup300(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 36.
                MilClimbDistance = Lookup300(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 36 - (36 - 45) * 0.5 = 40.5, which CInt rounds
                ' down to the even 40.
                MilClimbDistance = CInt(Lookup300(5) - (Lookup300(5) - Lookup300(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 45.
                MilClimbDistance = Lookup300(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 45 - (45 - 55) * 0.5 = 50.
                MilClimbDistance = CInt(Lookup300(6) - (Lookup300(6) - Lookup300(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, which holds 55.
                MilClimbDistance = Lookup300(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' For ClimbIndex 3.75, the value is 55 - (55 - 69) * 0.5 = 62.
                MilClimbDistance = CInt(Lookup300(7) - (Lookup300(7) - Lookup300(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, the first 69.
                MilClimbDistance = Lookup300(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' Slots 8 and 9 both hold 69, so this interval and every later one in this block
                ' return 69.
                MilClimbDistance = CInt(Lookup300(8) - (Lookup300(8) - Lookup300(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                MilClimbDistance = Lookup300(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                MilClimbDistance = CInt(Lookup300(9) - (Lookup300(9) - Lookup300(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                MilClimbDistance = Lookup300(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                MilClimbDistance = CInt(Lookup300(10) - (Lookup300(10) - Lookup300(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                MilClimbDistance = Lookup300(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                MilClimbDistance = CInt(Lookup300(11) - (Lookup300(11) - Lookup300(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                MilClimbDistance = Lookup300(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                MilClimbDistance = CInt(Lookup300(12) - (Lookup300(12) - Lookup300(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                MilClimbDistance = Lookup300(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                MilClimbDistance = CInt(Lookup300(13) - (Lookup300(13) - Lookup300(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                MilClimbDistance = Lookup300(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                MilClimbDistance = CInt(Lookup300(14) - (Lookup300(14) - Lookup300(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = Lookup300(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                MilClimbDistance = CInt(Lookup300(15) - (Lookup300(15) - Lookup300(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                MilClimbDistance = Lookup300(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                MilClimbDistance = CInt(Lookup300(16) - (Lookup300(16) - Lookup300(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = Lookup300(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                MilClimbDistance = CInt(Lookup300(17) - (Lookup300(17) - Lookup300(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = Lookup300(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                MilClimbDistance = CInt(Lookup300(18) - (Lookup300(18) - Lookup300(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = Lookup300(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                MilClimbDistance = CInt(Lookup300(19) - (Lookup300(19) - Lookup300(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = Lookup300(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                MilClimbDistance = CInt(Lookup300(20) - (Lookup300(20) - Lookup300(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = Lookup300(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                MilClimbDistance = CInt(Lookup300(21) - (Lookup300(21) - Lookup300(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = Lookup300(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                MilClimbDistance = CInt(Lookup300(22) - (Lookup300(22) - Lookup300(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = Lookup300(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                MilClimbDistance = CInt(Lookup300(23) - (Lookup300(23) - Lookup300(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = Lookup300(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                MilClimbDistance = CInt(Lookup300(24) - (Lookup300(24) - Lookup300(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = Lookup300(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                MilClimbDistance = CInt(Lookup300(25) - (Lookup300(25) - Lookup300(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = Lookup300(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                MilClimbDistance = CInt(Lookup300(26) - (Lookup300(26) - Lookup300(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = Lookup300(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                MilClimbDistance = CInt(Lookup300(27) - (Lookup300(27) - Lookup300(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = Lookup300(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                MilClimbDistance = CInt(Lookup300(28) - (Lookup300(28) - Lookup300(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = Lookup300(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                MilClimbDistance = CInt(Lookup300(29) - (Lookup300(29) - Lookup300(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 reads slot 30, which holds 69.
                MilClimbDistance = Lookup300(30)

            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then

            ' The offset is taken from 300, the lower table of the last band.
            Dim DragIndex0 As Double : DragIndex0 = DragIndex - 300
            ' The divisor is 100, matching the gap between Lookup300 and Lookup400. DragIndex 350
            ' gives 0.5.
            Dim DiffDragIndex As Double : DiffDragIndex = DragIndex0 / 100

            ' At ClimbIndex 0, this last band also returns 0, through Lookup300(0).
            If ClimbIndex = 0 Then

                ' The lower table alone is read, and its slot 0 matches Lookup400(0), since both
                ' are 0.
                MilClimbDistance = Lookup300(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' The corners are 0/0 at slot 0 and 7/8 at slot 1, and the drag fraction is the
                ' offset over 100.
                MilClimbDistance = CInt(Me.Interpolate(0.0, 0.5, ClimbIndex, Lookup300(0), Lookup400(0), Lookup300(1), Lookup400(1), DiffDragIndex))

            ElseIf ClimbIndex = 0.5 Then

                ' For DragIndex 350, the value is 7 + (8 - 7) * 0.5 = 7.5, which CInt rounds up to
                ' the even 8.
                MilClimbDistance = CInt(Lookup300(1) + (Lookup400(1) - Lookup300(1)) * DiffDragIndex)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' The lower bound 0.5 pairs with slots 1 and 2, which are 7/8 and 14/15.
                MilClimbDistance = CInt(Me.Interpolate(0.5, 0.5, ClimbIndex, Lookup300(1), Lookup400(1), Lookup300(2), Lookup400(2), DiffDragIndex))

            ElseIf ClimbIndex = 1 Then

                ' For DragIndex 350, the value is 14 + (15 - 14) * 0.5 = 14.5, which CInt rounds
                ' down to the even 14.
                MilClimbDistance = CInt(Lookup300(2) + (Lookup400(2) - Lookup300(2)) * DiffDragIndex)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' The lower bound 1 pairs with slots 2 and 3.
                MilClimbDistance = CInt(Me.Interpolate(1, 0.5, ClimbIndex, Lookup300(2), Lookup400(2), Lookup300(3), Lookup400(3), DiffDragIndex))

            ElseIf ClimbIndex = 1.5 Then

                ' For DragIndex 350, the value is 20 + (22 - 20) * 0.5 = 21.
                MilClimbDistance = CInt(Lookup300(3) + (Lookup400(3) - Lookup300(3)) * DiffDragIndex)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' The lower bound 1.5 pairs with slots 3 and 4.
                MilClimbDistance = CInt(Me.Interpolate(1.5, 0.5, ClimbIndex, Lookup300(3), Lookup400(3), Lookup300(4), Lookup400(4), DiffDragIndex))

            ElseIf ClimbIndex = 2 Then

                ' For DragIndex 350, the value is 27 + (28 - 27) * 0.5 = 27.5, which CInt rounds
                ' up to the even 28.
                MilClimbDistance = CInt(Lookup300(4) + (Lookup400(4) - Lookup300(4)) * DiffDragIndex)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' The lower bound 2 pairs with slots 4 and 5.
                MilClimbDistance = CInt(Me.Interpolate(2, 0.5, ClimbIndex, Lookup300(4), Lookup400(4), Lookup300(5), Lookup400(5), DiffDragIndex))

            ElseIf ClimbIndex = 2.5 Then

                ' For DragIndex 350, the value is 36 + (38 - 36) * 0.5 = 37.
                MilClimbDistance = CInt(Lookup300(5) + (Lookup400(5) - Lookup300(5)) * DiffDragIndex)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' The lower bound 2.5 pairs with slots 5 and 6.
                MilClimbDistance = CInt(Me.Interpolate(2.5, 0.5, ClimbIndex, Lookup300(5), Lookup400(5), Lookup300(6), Lookup400(6), DiffDragIndex))

            ElseIf ClimbIndex = 3 Then

                ' For DragIndex 350, the value is 45 + (49 - 45) * 0.5 = 47.
                MilClimbDistance = CInt(Lookup300(6) + (Lookup400(6) - Lookup300(6)) * DiffDragIndex)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' The lower bound 3 pairs with slots 6 and 7, which are 45/49 and 55/65.
                MilClimbDistance = CInt(Me.Interpolate(3, 0.5, ClimbIndex, Lookup300(6), Lookup400(6), Lookup300(7), Lookup400(7), DiffDragIndex))

            ElseIf ClimbIndex = 3.5 Then

                ' For DragIndex 350, the value is 55 + (65 - 55) * 0.5 = 60.
                MilClimbDistance = CInt(Lookup300(7) + (Lookup400(7) - Lookup300(7)) * DiffDragIndex)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' The lower bound 3.5 pairs with slots 7 and 8. In this pair, the higher-drag
                ' table reaches its plateau first, at slot 7.
                MilClimbDistance = CInt(Me.Interpolate(3.5, 0.5, ClimbIndex, Lookup300(7), Lookup400(7), Lookup300(8), Lookup400(8), DiffDragIndex))

            ElseIf ClimbIndex = 4 Then

                ' For DragIndex 350, the value is 69 + (65 - 69) * 0.5 = 67. DragIndex 310 gives
                ' 69 - 4 * 0.1 = 68.6, which rounds to 69.
                MilClimbDistance = CInt(Lookup300(8) + (Lookup400(8) - Lookup300(8)) * DiffDragIndex)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' From this interval up, all corners are 69 and 65, so only DiffDragIndex changes
                ' the result.
                MilClimbDistance = CInt(Me.Interpolate(4, 0.5, ClimbIndex, Lookup300(8), Lookup400(8), Lookup300(9), Lookup400(9), DiffDragIndex))

            ElseIf ClimbIndex = 4.5 Then

                ' As at ClimbIndex 4, the value is 69 - 4 * DiffDragIndex. DragIndex 390 gives
                ' 65.4, which rounds to 65.
                MilClimbDistance = CInt(Lookup300(9) + (Lookup400(9) - Lookup300(9)) * DiffDragIndex)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                MilClimbDistance = CInt(Me.Interpolate(4.5, 0.5, ClimbIndex, Lookup300(9), Lookup400(9), Lookup300(10), Lookup400(10), DiffDragIndex))

            ElseIf ClimbIndex = 5 Then

                MilClimbDistance = CInt(Lookup300(10) + (Lookup400(10) - Lookup300(10)) * DiffDragIndex)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                MilClimbDistance = CInt(Me.Interpolate(5, 0.5, ClimbIndex, Lookup300(10), Lookup400(10), Lookup300(11), Lookup400(11), DiffDragIndex))

            ElseIf ClimbIndex = 5.5 Then

                MilClimbDistance = CInt(Lookup300(11) + (Lookup400(11) - Lookup300(11)) * DiffDragIndex)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                MilClimbDistance = CInt(Me.Interpolate(5.5, 0.5, ClimbIndex, Lookup300(11), Lookup400(11), Lookup300(12), Lookup400(12), DiffDragIndex))

            ElseIf ClimbIndex = 6 Then

                MilClimbDistance = CInt(Lookup300(12) + (Lookup400(12) - Lookup300(12)) * DiffDragIndex)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                MilClimbDistance = CInt(Me.Interpolate(6, 0.5, ClimbIndex, Lookup300(12), Lookup400(12), Lookup300(13), Lookup400(13), DiffDragIndex))

            ElseIf ClimbIndex = 6.5 Then

                MilClimbDistance = CInt(Lookup300(13) + (Lookup400(13) - Lookup300(13)) * DiffDragIndex)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                MilClimbDistance = CInt(Me.Interpolate(6.5, 0.5, ClimbIndex, Lookup300(13), Lookup400(13), Lookup300(14), Lookup400(14), DiffDragIndex))

            ElseIf ClimbIndex = 7 Then

                MilClimbDistance = CInt(Lookup300(14) + (Lookup400(14) - Lookup300(14)) * DiffDragIndex)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                MilClimbDistance = CInt(Me.Interpolate(7, 0.5, ClimbIndex, Lookup300(14), Lookup400(14), Lookup300(15), Lookup400(15), DiffDragIndex))

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = CInt(Lookup300(15) + (Lookup400(15) - Lookup300(15)) * DiffDragIndex)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                MilClimbDistance = CInt(Me.Interpolate(7.5, 0.5, ClimbIndex, Lookup300(15), Lookup400(15), Lookup300(16), Lookup400(16), DiffDragIndex))

            ElseIf ClimbIndex = 8 Then

                ' For DragIndex 350, the value is 69 + (65 - 69) * 0.5 = 67. Here the higher-drag
                ' table holds the smaller value.
                MilClimbDistance = CInt(Lookup300(16) + (Lookup400(16) - Lookup300(16)) * DiffDragIndex)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                MilClimbDistance = CInt(Me.Interpolate(8, 0.5, ClimbIndex, Lookup300(16), Lookup400(16), Lookup300(17), Lookup400(17), DiffDragIndex))

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = CInt(Lookup300(17) + (Lookup400(17) - Lookup300(17)) * DiffDragIndex)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                MilClimbDistance = CInt(Me.Interpolate(8.5, 0.5, ClimbIndex, Lookup300(17), Lookup400(17), Lookup300(18), Lookup400(18), DiffDragIndex))

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = CInt(Lookup300(18) + (Lookup400(18) - Lookup300(18)) * DiffDragIndex)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                MilClimbDistance = CInt(Me.Interpolate(9, 0.5, ClimbIndex, Lookup300(18), Lookup400(18), Lookup300(19), Lookup400(19), DiffDragIndex))

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = CInt(Lookup300(19) + (Lookup400(19) - Lookup300(19)) * DiffDragIndex)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                MilClimbDistance = CInt(Me.Interpolate(9.5, 0.5, ClimbIndex, Lookup300(19), Lookup400(19), Lookup300(20), Lookup400(20), DiffDragIndex))

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = CInt(Lookup300(20) + (Lookup400(20) - Lookup300(20)) * DiffDragIndex)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                MilClimbDistance = CInt(Me.Interpolate(10, 0.5, ClimbIndex, Lookup300(20), Lookup400(20), Lookup300(21), Lookup400(21), DiffDragIndex))

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = CInt(Lookup300(21) + (Lookup400(21) - Lookup300(21)) * DiffDragIndex)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                MilClimbDistance = CInt(Me.Interpolate(10.5, 0.5, ClimbIndex, Lookup300(21), Lookup400(21), Lookup300(22), Lookup400(22), DiffDragIndex))

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = CInt(Lookup300(22) + (Lookup400(22) - Lookup300(22)) * DiffDragIndex)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                MilClimbDistance = CInt(Me.Interpolate(11, 0.5, ClimbIndex, Lookup300(22), Lookup400(22), Lookup300(23), Lookup400(23), DiffDragIndex))

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = CInt(Lookup300(23) + (Lookup400(23) - Lookup300(23)) * DiffDragIndex)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                MilClimbDistance = CInt(Me.Interpolate(11.5, 0.5, ClimbIndex, Lookup300(23), Lookup400(23), Lookup300(24), Lookup400(24), DiffDragIndex))

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = CInt(Lookup300(24) + (Lookup400(24) - Lookup300(24)) * DiffDragIndex)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                MilClimbDistance = CInt(Me.Interpolate(12, 0.5, ClimbIndex, Lookup300(24), Lookup400(24), Lookup300(25), Lookup400(25), DiffDragIndex))

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = CInt(Lookup300(25) + (Lookup400(25) - Lookup300(25)) * DiffDragIndex)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                MilClimbDistance = CInt(Me.Interpolate(12.5, 0.5, ClimbIndex, Lookup300(25), Lookup400(25), Lookup300(26), Lookup400(26), DiffDragIndex))

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = CInt(Lookup300(26) + (Lookup400(26) - Lookup300(26)) * DiffDragIndex)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                MilClimbDistance = CInt(Me.Interpolate(13, 0.5, ClimbIndex, Lookup300(26), Lookup400(26), Lookup300(27), Lookup400(27), DiffDragIndex))

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = CInt(Lookup300(27) + (Lookup400(27) - Lookup300(27)) * DiffDragIndex)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                MilClimbDistance = CInt(Me.Interpolate(13.5, 0.5, ClimbIndex, Lookup300(27), Lookup400(27), Lookup300(28), Lookup400(28), DiffDragIndex))

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = CInt(Lookup300(28) + (Lookup400(28) - Lookup300(28)) * DiffDragIndex)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                MilClimbDistance = CInt(Me.Interpolate(14.0, 0.5, ClimbIndex, Lookup300(28), Lookup400(28), Lookup300(29), Lookup400(29), DiffDragIndex))

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = CInt(Lookup300(29) + (Lookup400(29) - Lookup300(29)) * DiffDragIndex)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                MilClimbDistance = CInt(Me.Interpolate(14.5, 0.5, ClimbIndex, Lookup300(29), Lookup400(29), Lookup300(30), Lookup400(30), DiffDragIndex))

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 blends 69 and 65, so the results across this band stay between 65
                ' and 69.
                MilClimbDistance = CInt(Lookup300(30) + (Lookup400(30) - Lookup300(30)) * DiffDragIndex)

            End If

        ElseIf DragIndex = 400 Then

            ' Reached only for DragIndex exactly 400. This block reads Lookup400 alone, and from
            ' ClimbIndex 3.5 up every branch returns 65.
            If ClimbIndex = 0 Then

                ' This is the last drag branch. A DragIndex above 400 or below 0 reaches the ISA
                ' step with a result of 0.
                MilClimbDistance = Lookup400(0)

            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then

                ' ie is less than 0.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0) / 0.5
                ' For ClimbIndex 0.25, the value is 0 - (0 - 8) * 0.5 = 4.
                MilClimbDistance = CInt(Lookup400(0) - (Lookup400(0) - Lookup400(1)) * DiffClimb3)

            ElseIf ClimbIndex = 0.5 Then

                ' ClimbIndex 0.5 reads slot 1, which holds 8.
                MilClimbDistance = Lookup400(1)

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then

                ' ie is less than 1.0
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 0.5) / 0.5
                ' For ClimbIndex 0.75, the value is 8 - (8 - 15) * 0.5 = 11.5, which CInt rounds
                ' up to the even 12.
                MilClimbDistance = CInt(Lookup400(1) - (Lookup400(1) - Lookup400(2)) * DiffClimb3)

            ElseIf ClimbIndex = 1 Then

                ' ClimbIndex 1 reads slot 2, which holds 15.
                MilClimbDistance = Lookup400(2)

            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then

                ' ie is less than 1.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.0) / 0.5
                ' For ClimbIndex 1.25, the value is 15 - (15 - 22) * 0.5 = 18.5, which CInt rounds
                ' down to the even 18.
                MilClimbDistance = CInt(Lookup400(2) - (Lookup400(2) - Lookup400(3)) * DiffClimb3)

            ElseIf ClimbIndex = 1.5 Then

                ' ClimbIndex 1.5 reads slot 3, which holds 22.
                MilClimbDistance = Lookup400(3)

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                ' ie is less than 2
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 1.5) / 0.5
                ' For ClimbIndex 1.75, the value is 22 - (22 - 28) * 0.5 = 25.
                MilClimbDistance = CInt(Lookup400(3) - (Lookup400(3) - Lookup400(4)) * DiffClimb3)

            ElseIf ClimbIndex = 2 Then

                ' ClimbIndex 2 reads slot 4, which holds 28.
                MilClimbDistance = Lookup400(4)

            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then

                ' ie is less than 2.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2) / 0.5
                ' For ClimbIndex 2.25, the value is 28 - (28 - 38) * 0.5 = 33.
                MilClimbDistance = CInt(Lookup400(4) - (Lookup400(4) - Lookup400(5)) * DiffClimb3)

            ElseIf ClimbIndex = 2.5 Then

                ' ClimbIndex 2.5 reads slot 5, which holds 38.
                MilClimbDistance = Lookup400(5)

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then

                ' ie is less than 3
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 2.5) / 0.5
                ' For ClimbIndex 2.75, the value is 38 - (38 - 49) * 0.5 = 43.5, which CInt rounds
                ' up to the even 44.
                MilClimbDistance = CInt(Lookup400(5) - (Lookup400(5) - Lookup400(6)) * DiffClimb3)

            ElseIf ClimbIndex = 3 Then

                ' ClimbIndex 3 reads slot 6, which holds 49.
                MilClimbDistance = Lookup400(6)

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then

                ' ie is less than 3.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3) / 0.5
                ' For ClimbIndex 3.25, the value is 49 - (49 - 65) * 0.5 = 57. The step from 49 to
                ' 65 is the largest in Lookup400.
                MilClimbDistance = CInt(Lookup400(6) - (Lookup400(6) - Lookup400(7)) * DiffClimb3)

            ElseIf ClimbIndex = 3.5 Then

                ' ClimbIndex 3.5 reads slot 7, the first 65.
                MilClimbDistance = Lookup400(7)

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then

                ' ie is less than 4
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 3.5) / 0.5
                ' Lookup400 holds 65 on both sides of this interval, so every ClimbIndex from 3.5
                ' up returns 65 before the ISA correction.
                MilClimbDistance = CInt(Lookup400(7) - (Lookup400(7) - Lookup400(8)) * DiffClimb3)

            ElseIf ClimbIndex = 4 Then

                ' ClimbIndex 4 reads slot 8, which holds 65.
                MilClimbDistance = Lookup400(8)

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                ' ie is less than 4.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4) / 0.5
                ' Slots 8 and 9 both hold 65, so DiffClimb3 has no effect here.
                MilClimbDistance = CInt(Lookup400(8) - (Lookup400(8) - Lookup400(9)) * DiffClimb3)

            ElseIf ClimbIndex = 4.5 Then

                MilClimbDistance = Lookup400(9)

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                ' ie is less than 5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 4.5) / 0.5
                MilClimbDistance = CInt(Lookup400(9) - (Lookup400(9) - Lookup400(10)) * DiffClimb3)

            ElseIf ClimbIndex = 5 Then

                MilClimbDistance = Lookup400(10)

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then

                ' ie is less than 5.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5) / 0.5
                MilClimbDistance = CInt(Lookup400(10) - (Lookup400(10) - Lookup400(11)) * DiffClimb3)

            ElseIf ClimbIndex = 5.5 Then

                MilClimbDistance = Lookup400(11)

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then

                ' ie is less than 6
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 5.5) / 0.5
                MilClimbDistance = CInt(Lookup400(11) - (Lookup400(11) - Lookup400(12)) * DiffClimb3)

            ElseIf ClimbIndex = 6 Then

                MilClimbDistance = Lookup400(12)

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                ' ie is less than 6.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6) / 0.5
                MilClimbDistance = CInt(Lookup400(12) - (Lookup400(12) - Lookup400(13)) * DiffClimb3)

            ElseIf ClimbIndex = 6.5 Then

                MilClimbDistance = Lookup400(13)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                ' ie is less than 7
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 6.5) / 0.5
                MilClimbDistance = CInt(Lookup400(13) - (Lookup400(13) - Lookup400(14)) * DiffClimb3)

            ElseIf ClimbIndex = 7 Then

                MilClimbDistance = Lookup400(14)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then

                ' ie is less than 7.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7) / 0.5
                MilClimbDistance = CInt(Lookup400(14) - (Lookup400(14) - Lookup400(15)) * DiffClimb3)

            ElseIf ClimbIndex = 7.5 Then

                MilClimbDistance = Lookup400(15)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                ' ie is less than 8
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 7.5) / 0.5
                MilClimbDistance = CInt(Lookup400(15) - (Lookup400(15) - Lookup400(16)) * DiffClimb3)

            ElseIf ClimbIndex = 8 Then

                MilClimbDistance = Lookup400(16)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                ' ie is less than 8.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8) / 0.5
                MilClimbDistance = CInt(Lookup400(16) - (Lookup400(16) - Lookup400(17)) * DiffClimb3)

            ElseIf ClimbIndex = 8.5 Then

                MilClimbDistance = Lookup400(17)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                ' ie is less than 9
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 8.5) / 0.5
                MilClimbDistance = CInt(Lookup400(17) - (Lookup400(17) - Lookup400(18)) * DiffClimb3)

            ElseIf ClimbIndex = 9 Then

                MilClimbDistance = Lookup400(18)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                ' ie is less than 9.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9) / 0.5
                MilClimbDistance = CInt(Lookup400(18) - (Lookup400(18) - Lookup400(19)) * DiffClimb3)

            ElseIf ClimbIndex = 9.5 Then

                MilClimbDistance = Lookup400(19)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then

                ' ie is less than 10
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 9.5) / 0.5
                MilClimbDistance = CInt(Lookup400(19) - (Lookup400(19) - Lookup400(20)) * DiffClimb3)

            ElseIf ClimbIndex = 10 Then

                MilClimbDistance = Lookup400(20)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                ' ie is less than 10.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10) / 0.5
                MilClimbDistance = CInt(Lookup400(20) - (Lookup400(20) - Lookup400(21)) * DiffClimb3)

            ElseIf ClimbIndex = 10.5 Then

                MilClimbDistance = Lookup400(21)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                ' ie is less than 11
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 10.5) / 0.5
                MilClimbDistance = CInt(Lookup400(21) - (Lookup400(21) - Lookup400(22)) * DiffClimb3)

            ElseIf ClimbIndex = 11 Then

                MilClimbDistance = Lookup400(22)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                ' ie is less than 11.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11) / 0.5
                MilClimbDistance = CInt(Lookup400(22) - (Lookup400(22) - Lookup400(23)) * DiffClimb3)

            ElseIf ClimbIndex = 11.5 Then

                MilClimbDistance = Lookup400(23)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                ' ie is less than 12
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 11.5) / 0.5
                MilClimbDistance = CInt(Lookup400(23) - (Lookup400(23) - Lookup400(24)) * DiffClimb3)

            ElseIf ClimbIndex = 12 Then

                MilClimbDistance = Lookup400(24)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                ' ie is less than 12.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12) / 0.5
                MilClimbDistance = CInt(Lookup400(24) - (Lookup400(24) - Lookup400(25)) * DiffClimb3)

            ElseIf ClimbIndex = 12.5 Then

                MilClimbDistance = Lookup400(25)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                ' ie is less than 13
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 12.5) / 0.5
                MilClimbDistance = CInt(Lookup400(25) - (Lookup400(25) - Lookup400(26)) * DiffClimb3)

            ElseIf ClimbIndex = 13 Then

                MilClimbDistance = Lookup400(26)

            ElseIf ClimbIndex > 13 And ClimbIndex < 13.5 Then

                ' ie is less than 13.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13) / 0.5
                MilClimbDistance = CInt(Lookup400(26) - (Lookup400(26) - Lookup400(27)) * DiffClimb3)

            ElseIf ClimbIndex = 13.5 Then

                MilClimbDistance = Lookup400(27)

            ElseIf ClimbIndex > 13.5 And ClimbIndex < 14 Then

                ' ie is less than 14
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 13.5) / 0.5
                MilClimbDistance = CInt(Lookup400(27) - (Lookup400(27) - Lookup400(28)) * DiffClimb3)

            ElseIf ClimbIndex = 14 Then

                MilClimbDistance = Lookup400(28)

            ElseIf ClimbIndex > 14 And ClimbIndex < 14.5 Then

                ' ie is less than 14.5
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14) / 0.5
                MilClimbDistance = CInt(Lookup400(28) - (Lookup400(28) - Lookup400(29)) * DiffClimb3)

            ElseIf ClimbIndex = 14.5 Then

                MilClimbDistance = Lookup400(29)

            ElseIf ClimbIndex > 14.5 And ClimbIndex < 15 Then

                ' ie is less than 15
                Dim DiffClimb3 As Double : DiffClimb3 = (ClimbIndex - 14.5) / 0.5
                MilClimbDistance = CInt(Lookup400(29) - (Lookup400(29) - Lookup400(30)) * DiffClimb3)

            ElseIf ClimbIndex = 15 Then

                ' ClimbIndex 15 reads slot 30, which holds 65. Any value above 15 skips every
                ' branch, and the function returns 0.
                MilClimbDistance = Lookup400(30)

            End If

        End If


        '==============================================
        'Apply ISA Deviation!!
        If ISA_Dev < 0 Then

            ' The correction is applied to the already rounded table value, so the result is
            ' rounded twice. The "/" operator divides as Double, so 105 / 100 gives 1.05, not 1.
            ' ISA_Dev is negative in this branch, so Increment is negative. For a distance of 100
            ' and ISA_Dev -10, Increment is 1 * (0.4 * -10) = -4.
            Dim Increment As Double : Increment = MilClimbDistance / 100 * (0.4 * ISA_Dev)
            ' Subtracting the negative Increment adds to the distance, at 0.4 percent per degree.
            ' The example above gives 100 - (-4) = 104. A zero distance stays zero.
            Dim Increment2 As Double : Increment2 = (MilClimbDistance - Increment)
            ' Even at Integer.MinValue, the largest table value of 126 grows only to about 1.08
            ' billion. That is inside the Integer range, so CInt cannot overflow in this branch.
            MilClimbDistance = CInt(Increment2)

        ElseIf ISA_Dev > 0 Then

            ' Above standard, the distance grows by 2.5 percent per degree. For a distance of 43
            ' and ISA_Dev 3, Increment is 0.43 * 7.5 = 3.225. ISA_Dev 0 takes neither branch and
            ' leaves the value unchanged.
            Dim Increment As Double : Increment = MilClimbDistance / 100 * (2.5 * ISA_Dev)

            ' Continuing the example, 43 + 3.225 = 46.225, which CInt rounds to 46. For a distance
            ' of 126 and ISA_Dev 10, the sum is 126 + 31.5 = 157.5, which rounds to 158.
            Dim Increment2 As Double : Increment2 = (MilClimbDistance + (Increment))
            ' CInt throws an OverflowException once the sum exceeds the Integer range. With a
            ' table value of 126, that takes an ISA_Dev of roughly 681 million or more.
            MilClimbDistance = CInt(Increment2)

        End If

    End Function

End Class
