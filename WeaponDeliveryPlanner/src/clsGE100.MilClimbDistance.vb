Partial Public Class clsGE100
    ''' <summary>
    ''' Looks up climb distance on seven curves, at DragIndex 0, 50, 100, 150, 200, 300 and 400.
    ''' Each curve is sampled at ClimbIndex steps of 0.5 from 0 to 13. On a curve the value is taken
    ''' straight from the table or blended linearly between two samples. Between curves each of the
    ''' two curve values is weighted by the drag fraction. The 0.5 percent per degree heat
    ''' correction is applied last. A ClimbIndex below 0 or above 13, or a DragIndex below 0 or
    ''' above 400, matches no branch, so ClimbDist keeps its default 0 and the function returns 0
    ''' whatever ISA_Dev is.
    ''' </summary>
    Public Function MilClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double 'GE100.vb R3
        'Computes the Climb Distance for Mil Power, All Engines Operating
        'Returns the Climb Distance in miles (NM)
        'USE THIS FUNCTION FOR FLAPS UP ONLY
        'USE THIS FUNCTION FOR FOR ALL ENGINES OPERATING ONLY

        'INPUTS
        'ClimbIndex  - the Climb Index in tenths of a minute (divide time to climb by 10)
        'DragIndex   - the Drag Index

        'OUTPUTS
        'Climb length in nautical miles


        Dim CIndex(26) As Double
        ' The table names do not match the drag index each one serves. ClimbGrad00 is the curve
        ' for DragIndex 100 and DragIndex 0 reads CIndex. ClimbGrad100 serves 150, ClimbGrad150
        ' serves 200, ClimbGrad200 serves 300 and ClimbGrad300 serves 400. Only ClimbGrad50 serves
        ' the drag index in its name.
        Dim ClimbGrad00(26) As Double
        ' Each array is declared with upper bound 26, which in Visual Basic gives 27 slots
        ' numbered 0 to 26. No branch below reads an index above 26.
        Dim ClimbGrad50(26) As Double
        ' All seven arrays are locals filled again on every call, 7 × 27 = 189 assignments.
        ' Nothing carries over between calls, so the order of calls does not matter.
        Dim ClimbGrad100(26) As Double
        Dim ClimbGrad150(26) As Double
        Dim ClimbGrad200(26) As Double
        Dim ClimbGrad300(26) As Double
        ' Stays at its default 0 when no branch below matches.
        Dim ClimbDist As Double
        ' Inter has two roles. In the bands between two curves it is the drag fraction, set once
        ' before the ClimbIndex chain, and every branch of that chain reads it. On an exact curve
        ' it is the fraction of the 0.5 climb step, set inside each branch.
        Dim Inter As Double


        ' Curve for DragIndex 0. Entry i is the distance at ClimbIndex i * 0.5, so entry 26 is
        ' ClimbIndex 13. Every curve holds 0 at entry 0, so ClimbIndex 0 returns 0 at any drag
        ' index.
        CIndex(0) = 0
        ' Entry i holds 5 × i up to entry 18, so on this curve the distance is ten times
        ' ClimbIndex from 0 to 9. ClimbIndex 3.3 interpolates to 33.
        CIndex(1) = 5
        CIndex(2) = 10
        CIndex(3) = 15
        CIndex(4) = 20
        CIndex(5) = 25
        CIndex(6) = 30
        CIndex(7) = 35
        CIndex(8) = 40
        CIndex(9) = 45
        ' Entry 10 sits at ClimbIndex 5. It is the upper sample of the 4.5 to 5 half-step, the
        ' value returned at exactly 5, and the lower sample of 5 to 5.5. Every entry plays these
        ' three roles, apart from the end entries.
        CIndex(10) = 50
        CIndex(11) = 55
        CIndex(12) = 60
        CIndex(13) = 65
        CIndex(14) = 70
        CIndex(15) = 75
        CIndex(16) = 80
        ' Entry 17 is the last rising sample of this curve, so the half-step from 8.5 to 9 still
        ' climbs the usual 5, from 85 to 90.
        CIndex(17) = 85
        ' From entry 18 (ClimbIndex 9) the curve repeats 90. Any ClimbIndex from 9 to 13 at
        ' DragIndex 0 returns 90 before the heat correction.
        CIndex(18) = 90
        ' Entries 19 to 26 repeat 90 so that every half-step from 9 to 13 has two samples to read.
        ' Editing one of them changes results only within 0.5 of its breakpoint, here and, through
        ' the blend, for DragIndex between 0 and 50.
        CIndex(19) = 90
        CIndex(20) = 90
        CIndex(21) = 90
        CIndex(22) = 90
        CIndex(23) = 90
        CIndex(24) = 90
        CIndex(25) = 90
        ' Entry 26 is read only for ClimbIndex above 12.5 up to 13.
        CIndex(26) = 90

        ' Curve for DragIndex 50. It is also the upper curve for DragIndex between 0 and 50 and
        ' the lower curve for DragIndex between 50 and 100.
        ClimbGrad50(0) = 0
        ' This curve is at or above the DragIndex 0 curve at each breakpoint up to entry 17. From
        ' entry 18 its 88 falls below 90, so from ClimbIndex 9 a larger drag lowers the blended
        ' result. DragIndex 25 at ClimbIndex 10 gives 89.
        ClimbGrad50(1) = 5.5
        ClimbGrad50(2) = 12
        ClimbGrad50(3) = 18
        ClimbGrad50(4) = 24
        ClimbGrad50(5) = 31
        ' The first steps on this curve are uneven (5.5, 6.5, 6, 6, 7, 6.5), unlike the even 5 of
        ' the DragIndex 0 curve, so its interpolated values do not follow a single multiple of
        ' ClimbIndex.
        ClimbGrad50(6) = 37.5
        ClimbGrad50(7) = 44
        ClimbGrad50(8) = 51
        ClimbGrad50(9) = 59
        ClimbGrad50(10) = 68
        ' Steps grow just before the plateau: 51, 59, 68, 78, 88 differ by 8, 9, 10 and 10.
        ' ClimbIndex 5.75 at DragIndex 50 gives 68 + 10 * 0.5 = 73.
        ClimbGrad50(11) = 78
        ' From entry 12 (ClimbIndex 6) this curve holds 88.
        ClimbGrad50(12) = 88
        ClimbGrad50(13) = 88
        ClimbGrad50(14) = 88
        ClimbGrad50(15) = 88
        ClimbGrad50(16) = 88
        ClimbGrad50(17) = 88
        ClimbGrad50(18) = 88
        ClimbGrad50(19) = 88
        ClimbGrad50(20) = 88
        ClimbGrad50(21) = 88
        ClimbGrad50(22) = 88
        ClimbGrad50(23) = 88
        ClimbGrad50(24) = 88
        ClimbGrad50(25) = 88
        ClimbGrad50(26) = 88

        ' Curve for DragIndex 100. It is the upper curve for 50 to 100 and the lower curve for 100
        ' to 150.
        ClimbGrad00(0) = 0
        ' This curve lies above the DragIndex 50 curve at every breakpoint above 0, from 6 against
        ' 5.5 up to 105 against 88. The 50 to 100 band therefore rises with drag throughout.
        ClimbGrad00(1) = 6
        ClimbGrad00(2) = 12.5
        ClimbGrad00(3) = 19
        ClimbGrad00(4) = 28
        ClimbGrad00(5) = 36
        ClimbGrad00(6) = 44
        ClimbGrad00(7) = 54
        ClimbGrad00(8) = 66
        ' The step from entry 9 to entry 10, 82 to 105, is 23, the largest on this curve.
        ' ClimbIndex 4.6 at DragIndex 100 gives Inter 0.2 and 86.6.
        ClimbGrad00(9) = 82
        ' From entry 10 (ClimbIndex 5) this curve holds 105.
        ClimbGrad00(10) = 105
        ' From ClimbIndex 5 this curve's 105 sits above both neighbouring curves, at most 88 at
        ' DragIndex 50 and 82 at DragIndex 150. At these ClimbIndex values the result peaks at
        ' DragIndex 100 and falls on either side.
        ClimbGrad00(11) = 105
        ClimbGrad00(12) = 105
        ClimbGrad00(13) = 105
        ClimbGrad00(14) = 105
        ClimbGrad00(15) = 105
        ClimbGrad00(16) = 105
        ClimbGrad00(17) = 105
        ClimbGrad00(18) = 105
        ClimbGrad00(19) = 105
        ClimbGrad00(20) = 105
        ClimbGrad00(21) = 105
        ClimbGrad00(22) = 105
        ClimbGrad00(23) = 105
        ClimbGrad00(24) = 105
        ClimbGrad00(25) = 105
        ClimbGrad00(26) = 105

        ' Curve read at DragIndex 150. From index 8 (ClimbIndex 4) it holds 82, below the 105
        ' reached by the curve at DragIndex 100. For large ClimbIndex the result therefore drops
        ' between DragIndex 100 and 150.
        ClimbGrad100(0) = 0
        ' Entries 1 to 8 of this curve lie above the DragIndex 100 curve (6.5 against 6 up to 82
        ' against 66), entry 9 ties it at 82, and from entry 10 it lies below.
        ClimbGrad100(1) = 6.5
        ClimbGrad100(2) = 12.8
        ClimbGrad100(3) = 20
        ClimbGrad100(4) = 30
        ClimbGrad100(5) = 42
        ClimbGrad100(6) = 53
        ClimbGrad100(7) = 66
        ClimbGrad100(8) = 82
        ' Entry 9 equals ClimbGrad00(9), both 82, so at ClimbIndex 4.5 every DragIndex from 100 to
        ' 150 returns 82.
        ClimbGrad100(9) = 82
        ClimbGrad100(10) = 82
        ClimbGrad100(11) = 82
        ClimbGrad100(12) = 82
        ClimbGrad100(13) = 82
        ClimbGrad100(14) = 82
        ClimbGrad100(15) = 82
        ClimbGrad100(16) = 82
        ClimbGrad100(17) = 82
        ClimbGrad100(18) = 82
        ClimbGrad100(19) = 82
        ClimbGrad100(20) = 82
        ClimbGrad100(21) = 82
        ClimbGrad100(22) = 82
        ClimbGrad100(23) = 82
        ClimbGrad100(24) = 82
        ClimbGrad100(25) = 82
        ClimbGrad100(26) = 82

        ' Curve for DragIndex 200. From entry 7 (ClimbIndex 3.5) it holds 94.
        ClimbGrad150(0) = 0
        ' Every entry above 0 here exceeds the DragIndex 150 curve, from 7 against 6.5 up to 94
        ' against 82. Across the 150 to 200 band the result therefore rises with drag at every
        ' ClimbIndex except 0.
        ClimbGrad150(1) = 7
        ' Entry 2 (ClimbIndex 1) varies little with drag: 12.8 at DragIndex 150, 13.1 here, 13.5
        ' at 300 and 14 at 400. Across that range the result at ClimbIndex 1 moves by only 1.2.
        ClimbGrad150(2) = 13.1
        ClimbGrad150(3) = 22
        ClimbGrad150(4) = 35
        ClimbGrad150(5) = 50
        ClimbGrad150(6) = 68
        ' The jump from 68 to 94 is 26, the largest step on this curve. ClimbIndex 3.4 at
        ' DragIndex 200 gives Inter 0.8 and 68 + 26 * 0.8 = 88.8.
        ClimbGrad150(7) = 94
        ClimbGrad150(8) = 94
        ClimbGrad150(9) = 94
        ClimbGrad150(10) = 94
        ClimbGrad150(11) = 94
        ClimbGrad150(12) = 94
        ClimbGrad150(13) = 94
        ClimbGrad150(14) = 94
        ClimbGrad150(15) = 94
        ClimbGrad150(16) = 94
        ClimbGrad150(17) = 94
        ClimbGrad150(18) = 94
        ClimbGrad150(19) = 94
        ClimbGrad150(20) = 94
        ClimbGrad150(21) = 94
        ClimbGrad150(22) = 94
        ClimbGrad150(23) = 94
        ClimbGrad150(24) = 94
        ClimbGrad150(25) = 94
        ClimbGrad150(26) = 94

        ' Curve for DragIndex 300. From entry 6 (ClimbIndex 3) it holds 100.
        ClimbGrad200(0) = 0
        ' Every entry above 0 here exceeds the DragIndex 200 curve, from 7.5 against 7 up to the
        ' plateau 100 against 94, so the 200 to 300 band rises with drag.
        ClimbGrad200(1) = 7.5
        ClimbGrad200(2) = 13.5
        ClimbGrad200(3) = 24
        ClimbGrad200(4) = 39
        ClimbGrad200(5) = 62.5
        ' Each curve here flattens at an earlier entry than the curve below it in drag: entry 18
        ' at DragIndex 0, 12 at 50, 10 at 100, 8 at 150, 7 at 200, 6 here at 300, and 5 at 400.
        ClimbGrad200(6) = 100
        ClimbGrad200(7) = 100
        ClimbGrad200(8) = 100
        ClimbGrad200(9) = 100
        ClimbGrad200(10) = 100
        ClimbGrad200(11) = 100
        ClimbGrad200(12) = 100
        ClimbGrad200(13) = 100
        ClimbGrad200(14) = 100
        ClimbGrad200(15) = 100
        ClimbGrad200(16) = 100
        ClimbGrad200(17) = 100
        ClimbGrad200(18) = 100
        ClimbGrad200(19) = 100
        ClimbGrad200(20) = 100
        ClimbGrad200(21) = 100
        ClimbGrad200(22) = 100
        ClimbGrad200(23) = 100
        ClimbGrad200(24) = 100
        ClimbGrad200(25) = 100
        ClimbGrad200(26) = 100

        ' Curve for DragIndex 400, the highest drag index handled. From entry 5 (ClimbIndex 2.5)
        ' it holds 85.
        ClimbGrad300(0) = 0
        ' Entries 1 to 5 exceed the DragIndex 300 curve (8 against 7.5 up to 85 against 62.5), but
        ' from entry 6 the 85 lies below 100. Above ClimbIndex 2.5 the result falls as drag rises
        ' from 300 to 400.
        ClimbGrad300(1) = 8
        ClimbGrad300(2) = 14
        ClimbGrad300(3) = 27
        ClimbGrad300(4) = 46
        ' The 85 reached at entry 5 is the earliest plateau of the seven curves. It is also the
        ' lowest plateau of the curves from DragIndex 200 upward (94, 100, 85).
        ClimbGrad300(5) = 85
        ClimbGrad300(6) = 85
        ClimbGrad300(7) = 85
        ClimbGrad300(8) = 85
        ClimbGrad300(9) = 85
        ClimbGrad300(10) = 85
        ClimbGrad300(11) = 85
        ClimbGrad300(12) = 85
        ClimbGrad300(13) = 85
        ClimbGrad300(14) = 85
        ClimbGrad300(15) = 85
        ClimbGrad300(16) = 85
        ClimbGrad300(17) = 85
        ClimbGrad300(18) = 85
        ClimbGrad300(19) = 85
        ClimbGrad300(20) = 85
        ClimbGrad300(21) = 85
        ClimbGrad300(22) = 85
        ClimbGrad300(23) = 85
        ClimbGrad300(24) = 85
        ClimbGrad300(25) = 85
        ClimbGrad300(26) = 85


        ' The exact drag values need their own branches because the bands between curves are open
        ' intervals. At these values Inter is free to be reused as the climb fraction.
        If DragIndex = 0 Then


            ' The open intervals and exact equalities together cover every ClimbIndex from 0 to 13
            ' with no gap and no overlap. A value a hair off a breakpoint lands in the
            ' neighbouring interval, which meets the same breakpoint value, so the result barely
            ' changes.
            If ClimbIndex = 0 Then
                ' The first half-step is open at 0, so only an input of exactly 0 reaches this
                ' branch. A tiny positive ClimbIndex such as 0.001 goes to the next branch
                ' instead, giving Inter 0.002 and a distance of 0.01.
                ClimbDist = CIndex(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' Fraction of the 0.5 step between two samples. ClimbIndex 0.2 gives 0.4.
                Inter = (ClimbIndex - 0) / 0.5
                ' a - (a - b) * t is the same as a + (b - a) * t, a straight line between the two
                ' samples. ClimbIndex 0.2 gives 0 + 5 * 0.4 = 2.
                ClimbDist = CIndex(0) - (CIndex(0) - CIndex(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ' At ClimbIndex 0.5 this reads entry 1, which is 5 before the heat correction. The
                ' half-step below ends at 5 and the half-step above starts at 5, so the exact test
                ' returns the value both sides approach.
                ClimbDist = CIndex(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ' Each half-step subtracts its own lower breakpoint before dividing by 0.5, so
                ' Inter stays strictly between 0 and 1 here. Both ends of the half-step are caught
                ' by the equality branches on either side.
                Inter = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.8 gives Inter 0.6 and 5 + (10 - 5) * 0.6 = 8.
                ClimbDist = CIndex(1) - (CIndex(1) - CIndex(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ' ClimbIndex 1 reads entry 2, which is 10. Entry index is always twice the
                ' ClimbIndex of the equality test, so 1 maps to 2, 1.5 to 3 and so on up to 13
                ' mapping to 26.
                ClimbDist = CIndex(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.1 gives Inter (1.1 - 1) / 0.5 = 0.2, and 10 + (15 - 10) * 0.2 = 11.
                ClimbDist = CIndex(2) - (CIndex(2) - CIndex(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = CIndex(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.9 gives Inter 0.8, and 15 + 5 * 0.8 = 19. On this curve every
                ' rising half-step adds 5, so the result is ten times ClimbIndex.
                ClimbDist = CIndex(3) - (CIndex(3) - CIndex(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = CIndex(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                Inter = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.2 gives Inter 0.4 and 20 + 5 * 0.4 = 22, matching the ten-times
                ' rule.
                ClimbDist = CIndex(4) - (CIndex(4) - CIndex(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ClimbDist = CIndex(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                Inter = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.6 gives Inter 0.2 and 25 + 5 * 0.2 = 26.
                ClimbDist = CIndex(5) - (CIndex(5) - CIndex(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ClimbDist = CIndex(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.3 gives Inter 0.6 and 30 + 5 * 0.6 = 33.
                ClimbDist = CIndex(6) - (CIndex(6) - CIndex(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ClimbDist = CIndex(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                Inter = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.9 gives Inter 0.8 and 35 + 5 * 0.8 = 39.
                ClimbDist = CIndex(7) - (CIndex(7) - CIndex(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = CIndex(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.1 gives Inter 0.2 and 40 + 5 * 0.2 = 41.
                ClimbDist = CIndex(8) - (CIndex(8) - CIndex(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = CIndex(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                Inter = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.7 gives Inter 0.4 and 45 + 5 * 0.4 = 47.
                ClimbDist = CIndex(9) - (CIndex(9) - CIndex(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = CIndex(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.3 gives Inter 0.6 and 50 + 5 * 0.6 = 53. Entry 10 serves as the
                ' upper sample of the half-step before and the lower sample of this one.
                ClimbDist = CIndex(10) - (CIndex(10) - CIndex(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = CIndex(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.9 gives Inter 0.8 and 55 + 5 * 0.8 = 59.
                ClimbDist = CIndex(11) - (CIndex(11) - CIndex(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = CIndex(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.2 gives Inter 0.4 and 60 + 5 * 0.4 = 62.
                ClimbDist = CIndex(12) - (CIndex(12) - CIndex(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = CIndex(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.6 gives Inter 0.2 and 65 + 5 * 0.2 = 66.
                ClimbDist = CIndex(13) - (CIndex(13) - CIndex(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = CIndex(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ' ClimbIndex 7.3 gives Inter 0.6 and 70 + 5 * 0.6 = 73.
                ClimbDist = CIndex(14) - (CIndex(14) - CIndex(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = CIndex(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ' ClimbIndex 7.7 gives Inter 0.4 and 75 + 5 * 0.4 = 77.
                ClimbDist = CIndex(15) - (CIndex(15) - CIndex(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = CIndex(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ' ClimbIndex 8.4 gives Inter 0.8 and 80 + 5 * 0.8 = 84.
                ClimbDist = CIndex(16) - (CIndex(16) - CIndex(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = CIndex(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ' This is the last rising half-step of the DragIndex 0 curve, from 85 to 90.
                ' ClimbIndex 8.7 gives Inter 0.4 and 87.
                ClimbDist = CIndex(17) - (CIndex(17) - CIndex(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ' ClimbIndex 9 reads entry 18, the first 90. Any edit to entries 18 and above
                ' changes only results from ClimbIndex 8.5 upward.
                ClimbDist = CIndex(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ' Both samples are 90 here, so any ClimbIndex from 9 to 9.5 returns 90.
                ClimbDist = CIndex(18) - (CIndex(18) - CIndex(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = CIndex(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ' From 9.5 to 13 each remaining half-step pairs two 90s, so the rest of this chain
                ' returns a flat 90 whatever the fraction.
                ClimbDist = CIndex(19) - (CIndex(19) - CIndex(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = CIndex(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = CIndex(20) - (CIndex(20) - CIndex(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = CIndex(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = CIndex(21) - (CIndex(21) - CIndex(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = CIndex(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = CIndex(22) - (CIndex(22) - CIndex(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = CIndex(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = CIndex(23) - (CIndex(23) - CIndex(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = CIndex(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = CIndex(24) - (CIndex(24) - CIndex(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = CIndex(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = CIndex(25) - (CIndex(25) - CIndex(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 is the top breakpoint and returns 90. A value such as 13.01
                ' matches no test, so at DragIndex 0 the result drops from 90 to 0 just past the
                ' end of the chart.
                ClimbDist = CIndex(26)
            End If

        ElseIf (DragIndex > 0 And DragIndex < 50) Then

            ' Drag fraction between the curve at 0 (CIndex) and the curve at 50 (ClimbGrad50).
            ' DragIndex 20 gives 0.4. It must not be overwritten before the chain below reads it.
            Inter = (DragIndex - 0) / 50

            ' A negative ClimbIndex fails this test and every later test in the chain, so
            ' DragIndex 20 with ClimbIndex -0.5 returns 0 even though Inter was already set.
            If ClimbIndex = 0 Then
                ' Every curve is 0 at ClimbIndex 0, so the drag blend is skipped here.
                ClimbDist = CIndex(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' Interpolate is passed the lower breakpoint, the 0.5 step, the ClimbIndex, both
                ' curves at the lower breakpoint, both curves at the upper breakpoint, and the
                ' drag fraction. The lower-drag curve always comes before the higher-drag curve in
                ' each pair.
                ClimbDist = Interpolate(0, 0.5, ClimbIndex, CIndex(0), ClimbGrad50(0), CIndex(1), ClimbGrad50(1), Inter)
            ElseIf (ClimbIndex = 0.5) Then
                ' On a breakpoint only the drag blend is needed. DragIndex 20 with ClimbIndex 0.5
                ' gives 5 + (5.5 - 5) * 0.4 = 5.2.
                ClimbDist = CIndex(1) + (ClimbGrad50(1) - CIndex(1)) * Inter
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ' For DragIndex 20 and ClimbIndex 0.7, this call gets the samples 5 and 5.5 at
                ' breakpoint 0.5, the samples 10 and 12 at breakpoint 1, and Inter 0.4.
                ClimbDist = Interpolate(0.5, 0.5, ClimbIndex, CIndex(1), ClimbGrad50(1), CIndex(2), ClimbGrad50(2), Inter)
            ElseIf (ClimbIndex = 1) Then
                ' DragIndex 20 with ClimbIndex 1 gives 10 + (12 - 10) * 0.4 = 10.8.
                ClimbDist = CIndex(2) + (ClimbGrad50(2) - CIndex(2)) * Inter
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                ' The first argument is the lower breakpoint of the half-step, here 1. It always
                ' equals the value tested by the equality branch just above.
                ClimbDist = Interpolate(1, 0.5, ClimbIndex, CIndex(2), ClimbGrad50(2), CIndex(3), ClimbGrad50(3), Inter)
            ElseIf (ClimbIndex = 1.5) Then
                ' DragIndex 20 at ClimbIndex 1.5 gives 15 + (18 - 15) * 0.4 = 16.2.
                ClimbDist = CIndex(3) + (ClimbGrad50(3) - CIndex(3)) * Inter
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                ClimbDist = Interpolate(1.5, 0.5, ClimbIndex, CIndex(3), ClimbGrad50(3), CIndex(4), ClimbGrad50(4), Inter)
            ElseIf (ClimbIndex = 2) Then
                ' DragIndex 40, with Inter 0.8, at ClimbIndex 2 gives 20 + (24 - 20) * 0.8 = 23.2.
                ClimbDist = CIndex(4) + (ClimbGrad50(4) - CIndex(4)) * Inter
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ClimbDist = Interpolate(2, 0.5, ClimbIndex, CIndex(4), ClimbGrad50(4), CIndex(5), ClimbGrad50(5), Inter)
            ElseIf (ClimbIndex = 2.5) Then
                ' DragIndex 20 at ClimbIndex 2.5 gives 25 + (31 - 25) * 0.4 = 27.4.
                ClimbDist = CIndex(5) + (ClimbGrad50(5) - CIndex(5)) * Inter
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ClimbDist = Interpolate(2.5, 0.5, ClimbIndex, CIndex(5), ClimbGrad50(5), CIndex(6), ClimbGrad50(6), Inter)
            ElseIf (ClimbIndex = 3) Then
                ' DragIndex 10, with Inter 0.2, at ClimbIndex 3 gives 30 + (37.5 - 30) * 0.2 =
                ' 31.5.
                ClimbDist = CIndex(6) + (ClimbGrad50(6) - CIndex(6)) * Inter
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                ClimbDist = Interpolate(3, 0.5, ClimbIndex, CIndex(6), ClimbGrad50(6), CIndex(7), ClimbGrad50(7), Inter)
            ElseIf (ClimbIndex = 3.5) Then
                ' DragIndex 20 at ClimbIndex 3.5 gives 35 + (44 - 35) * 0.4 = 38.6.
                ClimbDist = CIndex(7) + (ClimbGrad50(7) - CIndex(7)) * Inter
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ClimbDist = Interpolate(3.5, 0.5, ClimbIndex, CIndex(7), ClimbGrad50(7), CIndex(8), ClimbGrad50(8), Inter)
            ElseIf (ClimbIndex = 4) Then
                ' The gap between the two curves is 11 at ClimbIndex 4. DragIndex 30, with Inter
                ' 0.6, gives 40 + 11 * 0.6 = 46.6.
                ClimbDist = CIndex(8) + (ClimbGrad50(8) - CIndex(8)) * Inter
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                ClimbDist = Interpolate(4, 0.5, ClimbIndex, CIndex(8), ClimbGrad50(8), CIndex(9), ClimbGrad50(9), Inter)
            ElseIf (ClimbIndex = 4.5) Then
                ' DragIndex 20 at ClimbIndex 4.5 gives 45 + (59 - 45) * 0.4 = 50.6.
                ClimbDist = CIndex(9) + (ClimbGrad50(9) - CIndex(9)) * Inter
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ClimbDist = Interpolate(4.5, 0.5, ClimbIndex, CIndex(9), ClimbGrad50(9), CIndex(10), ClimbGrad50(10), Inter)
            ElseIf (ClimbIndex = 5) Then
                ' DragIndex 20 at ClimbIndex 5 gives 50 + (68 - 50) * 0.4 = 57.2.
                ClimbDist = CIndex(10) + (ClimbGrad50(10) - CIndex(10)) * Inter
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                ClimbDist = Interpolate(5, 0.5, ClimbIndex, CIndex(10), ClimbGrad50(10), CIndex(11), ClimbGrad50(11), Inter)
            ElseIf (ClimbIndex = 5.5) Then
                ' DragIndex 20 at ClimbIndex 5.5 gives 55 + (78 - 55) * 0.4 = 64.2.
                ClimbDist = CIndex(11) + (ClimbGrad50(11) - CIndex(11)) * Inter
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                ClimbDist = Interpolate(5.5, 0.5, ClimbIndex, CIndex(11), ClimbGrad50(11), CIndex(12), ClimbGrad50(12), Inter)
            ElseIf (ClimbIndex = 6) Then
                ' At ClimbIndex 6 the two curves differ by 28, their widest gap. DragIndex 40
                ' gives 60 + 28 * 0.8 = 82.4.
                ClimbDist = CIndex(12) + (ClimbGrad50(12) - CIndex(12)) * Inter
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                ClimbDist = Interpolate(6, 0.5, ClimbIndex, CIndex(12), ClimbGrad50(12), CIndex(13), ClimbGrad50(13), Inter)
            ElseIf (ClimbIndex = 6.5) Then
                ' The gap narrows again after ClimbIndex 6. DragIndex 20 at 6.5 gives 65 + (88 -
                ' 65) * 0.4 = 74.2.
                ClimbDist = CIndex(13) + (ClimbGrad50(13) - CIndex(13)) * Inter
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                ClimbDist = Interpolate(6.5, 0.5, ClimbIndex, CIndex(13), ClimbGrad50(13), CIndex(14), ClimbGrad50(14), Inter)
            ElseIf (ClimbIndex = 7) Then
                ' DragIndex 20 at ClimbIndex 7 gives 70 + 18 * 0.4 = 77.2.
                ClimbDist = CIndex(14) + (ClimbGrad50(14) - CIndex(14)) * Inter
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                ClimbDist = Interpolate(7, 0.5, ClimbIndex, CIndex(14), ClimbGrad50(14), CIndex(15), ClimbGrad50(15), Inter)
            ElseIf (ClimbIndex = 7.5) Then
                ' DragIndex 20 at ClimbIndex 7.5 gives 75 + 13 * 0.4 = 80.2.
                ClimbDist = CIndex(15) + (ClimbGrad50(15) - CIndex(15)) * Inter
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                ClimbDist = Interpolate(7.5, 0.5, ClimbIndex, CIndex(15), ClimbGrad50(15), CIndex(16), ClimbGrad50(16), Inter)
            ElseIf (ClimbIndex = 8) Then
                ' DragIndex 20 at ClimbIndex 8 gives 80 + 8 * 0.4 = 83.2.
                ClimbDist = CIndex(16) + (ClimbGrad50(16) - CIndex(16)) * Inter
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                ClimbDist = Interpolate(8, 0.5, ClimbIndex, CIndex(16), ClimbGrad50(16), CIndex(17), ClimbGrad50(17), Inter)
            ElseIf (ClimbIndex = 8.5) Then
                ' The gap is down to 3 here. DragIndex 20 at ClimbIndex 8.5 gives 85 + 3 * 0.4 =
                ' 86.2.
                ClimbDist = CIndex(17) + (ClimbGrad50(17) - CIndex(17)) * Inter
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                ClimbDist = Interpolate(8.5, 0.5, ClimbIndex, CIndex(17), ClimbGrad50(17), CIndex(18), ClimbGrad50(18), Inter)
            ElseIf (ClimbIndex = 9) Then
                ' The difference turns negative at ClimbIndex 9 (88 - 90), so the blend moves down
                ' as drag rises. DragIndex 20 gives 90 - 2 * 0.4 = 89.2.
                ClimbDist = CIndex(18) + (ClimbGrad50(18) - CIndex(18)) * Inter
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                ClimbDist = Interpolate(9, 0.5, ClimbIndex, CIndex(18), ClimbGrad50(18), CIndex(19), ClimbGrad50(19), Inter)
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = CIndex(19) + (ClimbGrad50(19) - CIndex(19)) * Inter
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                ClimbDist = Interpolate(9.5, 0.5, ClimbIndex, CIndex(19), ClimbGrad50(19), CIndex(20), ClimbGrad50(20), Inter)
            ElseIf (ClimbIndex = 10) Then
                ' At every breakpoint from 9 to 13 the samples are 90 and 88. DragIndex 20 returns
                ' 89.2 and DragIndex 45 returns 90 - 2 * 0.9 = 88.2.
                ClimbDist = CIndex(20) + (ClimbGrad50(20) - CIndex(20)) * Inter
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                ClimbDist = Interpolate(10, 0.5, ClimbIndex, CIndex(20), ClimbGrad50(20), CIndex(21), ClimbGrad50(21), Inter)
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = CIndex(21) + (ClimbGrad50(21) - CIndex(21)) * Inter
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                ClimbDist = Interpolate(10.5, 0.5, ClimbIndex, CIndex(21), ClimbGrad50(21), CIndex(22), ClimbGrad50(22), Inter)
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = CIndex(22) + (ClimbGrad50(22) - CIndex(22)) * Inter
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                ClimbDist = Interpolate(11, 0.5, ClimbIndex, CIndex(22), ClimbGrad50(22), CIndex(23), ClimbGrad50(23), Inter)
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = CIndex(23) + (ClimbGrad50(23) - CIndex(23)) * Inter
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                ClimbDist = Interpolate(11.5, 0.5, ClimbIndex, CIndex(23), ClimbGrad50(23), CIndex(24), ClimbGrad50(24), Inter)
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = CIndex(24) + (ClimbGrad50(24) - CIndex(24)) * Inter
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                ClimbDist = Interpolate(12, 0.5, ClimbIndex, CIndex(24), ClimbGrad50(24), CIndex(25), ClimbGrad50(25), Inter)
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = CIndex(25) + (ClimbGrad50(25) - CIndex(25)) * Inter
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                ' In the last half-step this call receives 90 and 88 at both breakpoints 12.5 and
                ' 13, the same pairs as the half-steps before it.
                ClimbDist = Interpolate(12.5, 0.5, ClimbIndex, CIndex(25), ClimbGrad50(25), CIndex(26), ClimbGrad50(26), Inter)
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 is the top breakpoint of this band. Anything above it leaves
                ' ClimbDist at 0.
                ClimbDist = CIndex(26) + (ClimbGrad50(26) - CIndex(26)) * Inter
            End If

        ElseIf (DragIndex = 50) Then

            ' At exactly DragIndex 50 only ClimbGrad50 is read. This matches the limit of the
            ' bands on either side, so the result is continuous across 50.
            If ClimbIndex = 0 Then
                ' Only exactly 0 lands here, because the next half-step is open at 0.
                ClimbDist = ClimbGrad50(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                Inter = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.3 gives Inter 0.6 and 0 + 5.5 * 0.6 = 3.3.
                ClimbDist = ClimbGrad50(0) - (ClimbGrad50(0) - ClimbGrad50(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ClimbDist = ClimbGrad50(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ' ClimbIndex 0.75 gives Inter 0.5 and 5.5 + (12 - 5.5) * 0.5 = 8.75.
                Inter = (ClimbIndex - 0.5) / 0.5
                ClimbDist = ClimbGrad50(1) - (ClimbGrad50(1) - ClimbGrad50(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ClimbDist = ClimbGrad50(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives Inter 0.4 and 12 + (18 - 12) * 0.4 = 14.4.
                ClimbDist = ClimbGrad50(2) - (ClimbGrad50(2) - ClimbGrad50(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = ClimbGrad50(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.8 gives Inter 0.6 and 18 + (24 - 18) * 0.6 = 21.6.
                ClimbDist = ClimbGrad50(3) - (ClimbGrad50(3) - ClimbGrad50(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = ClimbGrad50(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                Inter = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.1 gives Inter 0.2 and 24 + (31 - 24) * 0.2 = 25.4.
                ClimbDist = ClimbGrad50(4) - (ClimbGrad50(4) - ClimbGrad50(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ClimbDist = ClimbGrad50(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                Inter = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.9 gives Inter 0.8 and 31 + (37.5 - 31) * 0.8 = 36.2.
                ClimbDist = ClimbGrad50(5) - (ClimbGrad50(5) - ClimbGrad50(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ClimbDist = ClimbGrad50(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.4 gives Inter 0.8 and 37.5 + (44 - 37.5) * 0.8 = 42.7.
                ClimbDist = ClimbGrad50(6) - (ClimbGrad50(6) - ClimbGrad50(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ClimbDist = ClimbGrad50(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                Inter = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.6 gives Inter 0.2 and 44 + (51 - 44) * 0.2 = 45.4.
                ClimbDist = ClimbGrad50(7) - (ClimbGrad50(7) - ClimbGrad50(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad50(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.3 gives Inter 0.6 and 51 + (59 - 51) * 0.6 = 55.8.
                ClimbDist = ClimbGrad50(8) - (ClimbGrad50(8) - ClimbGrad50(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad50(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                Inter = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.9 gives Inter 0.8 and 59 + (68 - 59) * 0.8 = 66.2.
                ClimbDist = ClimbGrad50(9) - (ClimbGrad50(9) - ClimbGrad50(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad50(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.1 gives Inter 0.2 and 68 + (78 - 68) * 0.2 = 70.
                ClimbDist = ClimbGrad50(10) - (ClimbGrad50(10) - ClimbGrad50(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad50(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ' This is the last rising half-step of this curve. ClimbIndex 5.6 gives Inter 0.2
                ' and 78 + (88 - 78) * 0.2 = 80.
                ClimbDist = ClimbGrad50(11) - (ClimbGrad50(11) - ClimbGrad50(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad50(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ' Both samples are 88 here and in every later half-step, so from ClimbIndex 6 to
                ' 13 DragIndex 50 returns 88.
                ClimbDist = ClimbGrad50(12) - (ClimbGrad50(12) - ClimbGrad50(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad50(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ClimbDist = ClimbGrad50(13) - (ClimbGrad50(13) - ClimbGrad50(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad50(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ClimbDist = ClimbGrad50(14) - (ClimbGrad50(14) - ClimbGrad50(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad50(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ClimbDist = ClimbGrad50(15) - (ClimbGrad50(15) - ClimbGrad50(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad50(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ClimbDist = ClimbGrad50(16) - (ClimbGrad50(16) - ClimbGrad50(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad50(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ClimbDist = ClimbGrad50(17) - (ClimbGrad50(17) - ClimbGrad50(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad50(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ClimbDist = ClimbGrad50(18) - (ClimbGrad50(18) - ClimbGrad50(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad50(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ClimbDist = ClimbGrad50(19) - (ClimbGrad50(19) - ClimbGrad50(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad50(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = ClimbGrad50(20) - (ClimbGrad50(20) - ClimbGrad50(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad50(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = ClimbGrad50(21) - (ClimbGrad50(21) - ClimbGrad50(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad50(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = ClimbGrad50(22) - (ClimbGrad50(22) - ClimbGrad50(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad50(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = ClimbGrad50(23) - (ClimbGrad50(23) - ClimbGrad50(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad50(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = ClimbGrad50(24) - (ClimbGrad50(24) - ClimbGrad50(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad50(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = ClimbGrad50(25) - (ClimbGrad50(25) - ClimbGrad50(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 at DragIndex 50 returns 88, below the 90 of DragIndex 0 at the
                ' same point.
                ClimbDist = ClimbGrad50(26)
            End If

        ElseIf (DragIndex > 50 And DragIndex < 100) Then

            ' Drag fraction between ClimbGrad50 (DragIndex 50) and ClimbGrad00 (DragIndex 100).
            ' DragIndex 75 gives 0.5.
            Inter = (DragIndex - 50) / 50

            ' This chain repeats the 0 to 50 band, with ClimbGrad50 as the lower-drag curve and
            ' ClimbGrad00 as the higher. Only the arrays and the drag fraction differ.
            If ClimbIndex = 0 Then
                ' Both curves are 0 at ClimbIndex 0, so the lower curve's value is returned
                ' without blending.
                ClimbDist = ClimbGrad50(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' DragIndex 60, with Inter 0.2, at ClimbIndex 0.3 passes 0 and 0 at breakpoint 0,
                ' 5.5 and 6 at breakpoint 0.5, and Inter 0.2.
                ClimbDist = Interpolate(0, 0.5, ClimbIndex, ClimbGrad50(0), ClimbGrad00(0), ClimbGrad50(1), ClimbGrad00(1), Inter)
            ElseIf (ClimbIndex = 0.5) Then
                ' DragIndex 75 with ClimbIndex 0.5 gives 5.5 + (6 - 5.5) * 0.5 = 5.75.
                ClimbDist = ClimbGrad50(1) + (ClimbGrad00(1) - ClimbGrad50(1)) * Inter
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ClimbDist = Interpolate(0.5, 0.5, ClimbIndex, ClimbGrad50(1), ClimbGrad00(1), ClimbGrad50(2), ClimbGrad00(2), Inter)
            ElseIf (ClimbIndex = 1) Then
                ' DragIndex 75 at ClimbIndex 1 gives 12 + (12.5 - 12) * 0.5 = 12.25.
                ClimbDist = ClimbGrad50(2) + (ClimbGrad00(2) - ClimbGrad50(2)) * Inter
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                ClimbDist = Interpolate(1, 0.5, ClimbIndex, ClimbGrad50(2), ClimbGrad00(2), ClimbGrad50(3), ClimbGrad00(3), Inter)
            ElseIf (ClimbIndex = 1.5) Then
                ' DragIndex 90, with Inter 0.8, at ClimbIndex 1.5 gives 18 + (19 - 18) * 0.8 =
                ' 18.8.
                ClimbDist = ClimbGrad50(3) + (ClimbGrad00(3) - ClimbGrad50(3)) * Inter
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                ClimbDist = Interpolate(1.5, 0.5, ClimbIndex, ClimbGrad50(3), ClimbGrad00(3), ClimbGrad50(4), ClimbGrad00(4), Inter)
            ElseIf (ClimbIndex = 2) Then
                ' DragIndex 75 at ClimbIndex 2 gives 24 + (28 - 24) * 0.5 = 26.
                ClimbDist = ClimbGrad50(4) + (ClimbGrad00(4) - ClimbGrad50(4)) * Inter
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ClimbDist = Interpolate(2, 0.5, ClimbIndex, ClimbGrad50(4), ClimbGrad00(4), ClimbGrad50(5), ClimbGrad00(5), Inter)
            ElseIf (ClimbIndex = 2.5) Then
                ' DragIndex 75 at ClimbIndex 2.5 gives 31 + (36 - 31) * 0.5 = 33.5.
                ClimbDist = ClimbGrad50(5) + (ClimbGrad00(5) - ClimbGrad50(5)) * Inter
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ClimbDist = Interpolate(2.5, 0.5, ClimbIndex, ClimbGrad50(5), ClimbGrad00(5), ClimbGrad50(6), ClimbGrad00(6), Inter)
            ElseIf (ClimbIndex = 3) Then
                ' DragIndex 75 at ClimbIndex 3 gives 37.5 + (44 - 37.5) * 0.5 = 40.75.
                ClimbDist = ClimbGrad50(6) + (ClimbGrad00(6) - ClimbGrad50(6)) * Inter
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                ClimbDist = Interpolate(3, 0.5, ClimbIndex, ClimbGrad50(6), ClimbGrad00(6), ClimbGrad50(7), ClimbGrad00(7), Inter)
            ElseIf (ClimbIndex = 3.5) Then
                ' DragIndex 75 at ClimbIndex 3.5 gives 44 + (54 - 44) * 0.5 = 49.
                ClimbDist = ClimbGrad50(7) + (ClimbGrad00(7) - ClimbGrad50(7)) * Inter
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ClimbDist = Interpolate(3.5, 0.5, ClimbIndex, ClimbGrad50(7), ClimbGrad00(7), ClimbGrad50(8), ClimbGrad00(8), Inter)
            ElseIf (ClimbIndex = 4) Then
                ' DragIndex 75 at ClimbIndex 4 gives 51 + (66 - 51) * 0.5 = 58.5.
                ClimbDist = ClimbGrad50(8) + (ClimbGrad00(8) - ClimbGrad50(8)) * Inter
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                ClimbDist = Interpolate(4, 0.5, ClimbIndex, ClimbGrad50(8), ClimbGrad00(8), ClimbGrad50(9), ClimbGrad00(9), Inter)
            ElseIf (ClimbIndex = 4.5) Then
                ' DragIndex 75 at ClimbIndex 4.5 gives 59 + (82 - 59) * 0.5 = 70.5.
                ClimbDist = ClimbGrad50(9) + (ClimbGrad00(9) - ClimbGrad50(9)) * Inter
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ' DragIndex 75 at ClimbIndex 4.8 passes 59 and 82 at breakpoint 4.5, 68 and 105 at
                ' breakpoint 5, and Inter 0.5. This half-step spans the jump of the upper curve to
                ' its plateau.
                ClimbDist = Interpolate(4.5, 0.5, ClimbIndex, ClimbGrad50(9), ClimbGrad00(9), ClimbGrad50(10), ClimbGrad00(10), Inter)
            ElseIf (ClimbIndex = 5) Then
                ' DragIndex 75 with ClimbIndex 5 gives 68 + (105 - 68) * 0.5 = 86.5.
                ClimbDist = ClimbGrad50(10) + (ClimbGrad00(10) - ClimbGrad50(10)) * Inter
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                ClimbDist = Interpolate(5, 0.5, ClimbIndex, ClimbGrad50(10), ClimbGrad00(10), ClimbGrad50(11), ClimbGrad00(11), Inter)
            ElseIf (ClimbIndex = 5.5) Then
                ' DragIndex 75 at ClimbIndex 5.5 gives 78 + (105 - 78) * 0.5 = 91.5.
                ClimbDist = ClimbGrad50(11) + (ClimbGrad00(11) - ClimbGrad50(11)) * Inter
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                ClimbDist = Interpolate(5.5, 0.5, ClimbIndex, ClimbGrad50(11), ClimbGrad00(11), ClimbGrad50(12), ClimbGrad00(12), Inter)
            ElseIf (ClimbIndex = 6) Then
                ' From ClimbIndex 6 both curves are flat, at 88 and 105. Every breakpoint returns
                ' 88 + 17 * Inter, so DragIndex 60 gives 91.4.
                ClimbDist = ClimbGrad50(12) + (ClimbGrad00(12) - ClimbGrad50(12)) * Inter
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                ClimbDist = Interpolate(6, 0.5, ClimbIndex, ClimbGrad50(12), ClimbGrad00(12), ClimbGrad50(13), ClimbGrad00(13), Inter)
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad50(13) + (ClimbGrad00(13) - ClimbGrad50(13)) * Inter
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                ClimbDist = Interpolate(6.5, 0.5, ClimbIndex, ClimbGrad50(13), ClimbGrad00(13), ClimbGrad50(14), ClimbGrad00(14), Inter)
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad50(14) + (ClimbGrad00(14) - ClimbGrad50(14)) * Inter
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                ClimbDist = Interpolate(7, 0.5, ClimbIndex, ClimbGrad50(14), ClimbGrad00(14), ClimbGrad50(15), ClimbGrad00(15), Inter)
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad50(15) + (ClimbGrad00(15) - ClimbGrad50(15)) * Inter
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                ClimbDist = Interpolate(7.5, 0.5, ClimbIndex, ClimbGrad50(15), ClimbGrad00(15), ClimbGrad50(16), ClimbGrad00(16), Inter)
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad50(16) + (ClimbGrad00(16) - ClimbGrad50(16)) * Inter
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                ClimbDist = Interpolate(8, 0.5, ClimbIndex, ClimbGrad50(16), ClimbGrad00(16), ClimbGrad50(17), ClimbGrad00(17), Inter)
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad50(17) + (ClimbGrad00(17) - ClimbGrad50(17)) * Inter
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                ClimbDist = Interpolate(8.5, 0.5, ClimbIndex, ClimbGrad50(17), ClimbGrad00(17), ClimbGrad50(18), ClimbGrad00(18), Inter)
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad50(18) + (ClimbGrad00(18) - ClimbGrad50(18)) * Inter
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                ClimbDist = Interpolate(9, 0.5, ClimbIndex, ClimbGrad50(18), ClimbGrad00(18), ClimbGrad50(19), ClimbGrad00(19), Inter)
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad50(19) + (ClimbGrad00(19) - ClimbGrad50(19)) * Inter
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                ClimbDist = Interpolate(9.5, 0.5, ClimbIndex, ClimbGrad50(19), ClimbGrad00(19), ClimbGrad50(20), ClimbGrad00(20), Inter)
            ElseIf (ClimbIndex = 10) Then
                ' DragIndex 90 at ClimbIndex 10 gives 88 + 17 * 0.8 = 101.6, the same as at any
                ' other breakpoint from 6 up.
                ClimbDist = ClimbGrad50(20) + (ClimbGrad00(20) - ClimbGrad50(20)) * Inter
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                ClimbDist = Interpolate(10, 0.5, ClimbIndex, ClimbGrad50(20), ClimbGrad00(20), ClimbGrad50(21), ClimbGrad00(21), Inter)
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad50(21) + (ClimbGrad00(21) - ClimbGrad50(21)) * Inter
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                ClimbDist = Interpolate(10.5, 0.5, ClimbIndex, ClimbGrad50(21), ClimbGrad00(21), ClimbGrad50(22), ClimbGrad00(22), Inter)
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad50(22) + (ClimbGrad00(22) - ClimbGrad50(22)) * Inter
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                ClimbDist = Interpolate(11, 0.5, ClimbIndex, ClimbGrad50(22), ClimbGrad00(22), ClimbGrad50(23), ClimbGrad00(23), Inter)
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad50(23) + (ClimbGrad00(23) - ClimbGrad50(23)) * Inter
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                ClimbDist = Interpolate(11.5, 0.5, ClimbIndex, ClimbGrad50(23), ClimbGrad00(23), ClimbGrad50(24), ClimbGrad00(24), Inter)
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad50(24) + (ClimbGrad00(24) - ClimbGrad50(24)) * Inter
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                ClimbDist = Interpolate(12, 0.5, ClimbIndex, ClimbGrad50(24), ClimbGrad00(24), ClimbGrad50(25), ClimbGrad00(25), Inter)
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad50(25) + (ClimbGrad00(25) - ClimbGrad50(25)) * Inter
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                ClimbDist = Interpolate(12.5, 0.5, ClimbIndex, ClimbGrad50(25), ClimbGrad00(25), ClimbGrad50(26), ClimbGrad00(26), Inter)
            ElseIf (ClimbIndex = 13) Then
                ' The top breakpoint uses the same 88 and 105 pair as the flat run before it.
                ClimbDist = ClimbGrad50(26) + (ClimbGrad00(26) - ClimbGrad50(26)) * Inter
            End If

        ElseIf (DragIndex = 100) Then

            ' At exactly DragIndex 100 only ClimbGrad00 is read.
            If ClimbIndex = 0 Then
                ' Only exactly 0 reaches here, so DragIndex 100 at ClimbIndex 0 returns 0.
                ClimbDist = ClimbGrad00(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                Inter = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.4 gives Inter 0.8 and 0 + 6 * 0.8 = 4.8.
                ClimbDist = ClimbGrad00(0) - (ClimbGrad00(0) - ClimbGrad00(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ClimbDist = ClimbGrad00(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                Inter = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.9 gives Inter 0.8 and 6 + (12.5 - 6) * 0.8 = 11.2.
                ClimbDist = ClimbGrad00(1) - (ClimbGrad00(1) - ClimbGrad00(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ClimbDist = ClimbGrad00(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives Inter 0.4 and 12.5 + (19 - 12.5) * 0.4 = 15.1.
                ClimbDist = ClimbGrad00(2) - (ClimbGrad00(2) - ClimbGrad00(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = ClimbGrad00(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.7 gives Inter 0.4 and 19 + (28 - 19) * 0.4 = 22.6.
                ClimbDist = ClimbGrad00(3) - (ClimbGrad00(3) - ClimbGrad00(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = ClimbGrad00(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                Inter = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.4 gives Inter 0.8 and 28 + (36 - 28) * 0.8 = 34.4.
                ClimbDist = ClimbGrad00(4) - (ClimbGrad00(4) - ClimbGrad00(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ClimbDist = ClimbGrad00(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                Inter = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.6 gives Inter 0.2 and 36 + (44 - 36) * 0.2 = 37.6.
                ClimbDist = ClimbGrad00(5) - (ClimbGrad00(5) - ClimbGrad00(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ClimbDist = ClimbGrad00(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.3 gives Inter 0.6 and 44 + (54 - 44) * 0.6 = 50.
                ClimbDist = ClimbGrad00(6) - (ClimbGrad00(6) - ClimbGrad00(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ClimbDist = ClimbGrad00(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                Inter = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.6 gives Inter 0.2 and 54 + (66 - 54) * 0.2 = 56.4.
                ClimbDist = ClimbGrad00(7) - (ClimbGrad00(7) - ClimbGrad00(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad00(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ' ClimbIndex 4.2 gives Inter 0.4 and 66 + (82 - 66) * 0.4 = 72.4.
                ClimbDist = ClimbGrad00(8) - (ClimbGrad00(8) - ClimbGrad00(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad00(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ' ClimbIndex 4.75 gives Inter 0.5 and 82 + (105 - 82) * 0.5 = 93.5.
                Inter = (ClimbIndex - 4.5) / 0.5
                ClimbDist = ClimbGrad00(9) - (ClimbGrad00(9) - ClimbGrad00(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ' ClimbIndex 5 reads entry 10, the first 105. This is the highest plateau of any
                ' curve in the method.
                ClimbDist = ClimbGrad00(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ' From here to 13 both samples are 105, so DragIndex 100 returns 105 for any
                ' ClimbIndex from 5 up.
                ClimbDist = ClimbGrad00(10) - (ClimbGrad00(10) - ClimbGrad00(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad00(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ClimbDist = ClimbGrad00(11) - (ClimbGrad00(11) - ClimbGrad00(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad00(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ClimbDist = ClimbGrad00(12) - (ClimbGrad00(12) - ClimbGrad00(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad00(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ClimbDist = ClimbGrad00(13) - (ClimbGrad00(13) - ClimbGrad00(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad00(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ClimbDist = ClimbGrad00(14) - (ClimbGrad00(14) - ClimbGrad00(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad00(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ClimbDist = ClimbGrad00(15) - (ClimbGrad00(15) - ClimbGrad00(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad00(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ClimbDist = ClimbGrad00(16) - (ClimbGrad00(16) - ClimbGrad00(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad00(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ClimbDist = ClimbGrad00(17) - (ClimbGrad00(17) - ClimbGrad00(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad00(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ClimbDist = ClimbGrad00(18) - (ClimbGrad00(18) - ClimbGrad00(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad00(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ClimbDist = ClimbGrad00(19) - (ClimbGrad00(19) - ClimbGrad00(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad00(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = ClimbGrad00(20) - (ClimbGrad00(20) - ClimbGrad00(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad00(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = ClimbGrad00(21) - (ClimbGrad00(21) - ClimbGrad00(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad00(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = ClimbGrad00(22) - (ClimbGrad00(22) - ClimbGrad00(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad00(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = ClimbGrad00(23) - (ClimbGrad00(23) - ClimbGrad00(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad00(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = ClimbGrad00(24) - (ClimbGrad00(24) - ClimbGrad00(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad00(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = ClimbGrad00(25) - (ClimbGrad00(25) - ClimbGrad00(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 at DragIndex 100 returns 105.
                ClimbDist = ClimbGrad00(26)
            End If

        ElseIf (DragIndex > 100 And DragIndex < 150) Then

            ' Drag fraction between ClimbGrad00 (DragIndex 100) and ClimbGrad100 (DragIndex 150).
            ' DragIndex 125 gives 0.5.
            Inter = (DragIndex - 100) / 50

            ' The lower-drag curve ClimbGrad00 comes first in each pair here, even though from
            ' ClimbIndex 5 its values lie above those of ClimbGrad100. The blend then runs
            ' downward.
            If ClimbIndex = 0 Then
                ClimbDist = ClimbGrad00(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' DragIndex 120, with Inter 0.4, at ClimbIndex 0.2 passes 0 and 0 at breakpoint 0,
                ' 6 and 6.5 at breakpoint 0.5, and Inter 0.4.
                ClimbDist = Interpolate(0, 0.5, ClimbIndex, ClimbGrad00(0), ClimbGrad100(0), ClimbGrad00(1), ClimbGrad100(1), Inter)
            ElseIf (ClimbIndex = 0.5) Then
                ' DragIndex 125 with ClimbIndex 0.5 gives 6 + (6.5 - 6) * 0.5 = 6.25.
                ClimbDist = ClimbGrad00(1) + (ClimbGrad100(1) - ClimbGrad00(1)) * Inter
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ClimbDist = Interpolate(0.5, 0.5, ClimbIndex, ClimbGrad00(1), ClimbGrad100(1), ClimbGrad00(2), ClimbGrad100(2), Inter)
            ElseIf (ClimbIndex = 1) Then
                ' DragIndex 125 at ClimbIndex 1 gives 12.5 + (12.8 - 12.5) * 0.5 = 12.65.
                ClimbDist = ClimbGrad00(2) + (ClimbGrad100(2) - ClimbGrad00(2)) * Inter
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                ClimbDist = Interpolate(1, 0.5, ClimbIndex, ClimbGrad00(2), ClimbGrad100(2), ClimbGrad00(3), ClimbGrad100(3), Inter)
            ElseIf (ClimbIndex = 1.5) Then
                ' DragIndex 140, with Inter 0.8, at ClimbIndex 1.5 gives 19 + (20 - 19) * 0.8 =
                ' 19.8.
                ClimbDist = ClimbGrad00(3) + (ClimbGrad100(3) - ClimbGrad00(3)) * Inter
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                ClimbDist = Interpolate(1.5, 0.5, ClimbIndex, ClimbGrad00(3), ClimbGrad100(3), ClimbGrad00(4), ClimbGrad100(4), Inter)
            ElseIf (ClimbIndex = 2) Then
                ' DragIndex 125 at ClimbIndex 2 gives 28 + (30 - 28) * 0.5 = 29.
                ClimbDist = ClimbGrad00(4) + (ClimbGrad100(4) - ClimbGrad00(4)) * Inter
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ClimbDist = Interpolate(2, 0.5, ClimbIndex, ClimbGrad00(4), ClimbGrad100(4), ClimbGrad00(5), ClimbGrad100(5), Inter)
            ElseIf (ClimbIndex = 2.5) Then
                ' DragIndex 125 at ClimbIndex 2.5 gives 36 + (42 - 36) * 0.5 = 39.
                ClimbDist = ClimbGrad00(5) + (ClimbGrad100(5) - ClimbGrad00(5)) * Inter
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ClimbDist = Interpolate(2.5, 0.5, ClimbIndex, ClimbGrad00(5), ClimbGrad100(5), ClimbGrad00(6), ClimbGrad100(6), Inter)
            ElseIf (ClimbIndex = 3) Then
                ' DragIndex 125 at ClimbIndex 3 gives 44 + (53 - 44) * 0.5 = 48.5.
                ClimbDist = ClimbGrad00(6) + (ClimbGrad100(6) - ClimbGrad00(6)) * Inter
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                ClimbDist = Interpolate(3, 0.5, ClimbIndex, ClimbGrad00(6), ClimbGrad100(6), ClimbGrad00(7), ClimbGrad100(7), Inter)
            ElseIf (ClimbIndex = 3.5) Then
                ' DragIndex 125 at ClimbIndex 3.5 gives 54 + (66 - 54) * 0.5 = 60.
                ClimbDist = ClimbGrad00(7) + (ClimbGrad100(7) - ClimbGrad00(7)) * Inter
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ClimbDist = Interpolate(3.5, 0.5, ClimbIndex, ClimbGrad00(7), ClimbGrad100(7), ClimbGrad00(8), ClimbGrad100(8), Inter)
            ElseIf (ClimbIndex = 4) Then
                ' DragIndex 125 at ClimbIndex 4 gives 66 + (82 - 66) * 0.5 = 74.
                ClimbDist = ClimbGrad00(8) + (ClimbGrad100(8) - ClimbGrad00(8)) * Inter
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                ClimbDist = Interpolate(4, 0.5, ClimbIndex, ClimbGrad00(8), ClimbGrad100(8), ClimbGrad00(9), ClimbGrad100(9), Inter)
            ElseIf (ClimbIndex = 4.5) Then
                ' Both curves are 82 at ClimbIndex 4.5, so every DragIndex in this band returns 82
                ' here. This is the point where the order of the two curves flips.
                ClimbDist = ClimbGrad00(9) + (ClimbGrad100(9) - ClimbGrad00(9)) * Inter
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ' DragIndex 140 at ClimbIndex 4.8 passes 82 and 82 at breakpoint 4.5, 105 and 82
                ' at breakpoint 5, and Inter 0.8.
                ClimbDist = Interpolate(4.5, 0.5, ClimbIndex, ClimbGrad00(9), ClimbGrad100(9), ClimbGrad00(10), ClimbGrad100(10), Inter)
            ElseIf (ClimbIndex = 5) Then
                ' With DragIndex 125 and ClimbIndex 5 this gives 105 + (82 - 105) * 0.5 = 93.5.
                ' The curve at DragIndex 150 levels off lower than the one at 100, so in this band
                ' the distance falls as drag rises.
                ClimbDist = ClimbGrad00(10) + (ClimbGrad100(10) - ClimbGrad00(10)) * Inter
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                ClimbDist = Interpolate(5, 0.5, ClimbIndex, ClimbGrad00(10), ClimbGrad100(10), ClimbGrad00(11), ClimbGrad100(11), Inter)
            ElseIf (ClimbIndex = 5.5) Then
                ' From ClimbIndex 5.5 every breakpoint gives 105 - 23 * Inter, so DragIndex 110
                ' returns 100.4.
                ClimbDist = ClimbGrad00(11) + (ClimbGrad100(11) - ClimbGrad00(11)) * Inter
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                ClimbDist = Interpolate(5.5, 0.5, ClimbIndex, ClimbGrad00(11), ClimbGrad100(11), ClimbGrad00(12), ClimbGrad100(12), Inter)
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad00(12) + (ClimbGrad100(12) - ClimbGrad00(12)) * Inter
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                ClimbDist = Interpolate(6, 0.5, ClimbIndex, ClimbGrad00(12), ClimbGrad100(12), ClimbGrad00(13), ClimbGrad100(13), Inter)
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad00(13) + (ClimbGrad100(13) - ClimbGrad00(13)) * Inter
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                ClimbDist = Interpolate(6.5, 0.5, ClimbIndex, ClimbGrad00(13), ClimbGrad100(13), ClimbGrad00(14), ClimbGrad100(14), Inter)
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad00(14) + (ClimbGrad100(14) - ClimbGrad00(14)) * Inter
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                ClimbDist = Interpolate(7, 0.5, ClimbIndex, ClimbGrad00(14), ClimbGrad100(14), ClimbGrad00(15), ClimbGrad100(15), Inter)
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad00(15) + (ClimbGrad100(15) - ClimbGrad00(15)) * Inter
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                ClimbDist = Interpolate(7.5, 0.5, ClimbIndex, ClimbGrad00(15), ClimbGrad100(15), ClimbGrad00(16), ClimbGrad100(16), Inter)
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad00(16) + (ClimbGrad100(16) - ClimbGrad00(16)) * Inter
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                ClimbDist = Interpolate(8, 0.5, ClimbIndex, ClimbGrad00(16), ClimbGrad100(16), ClimbGrad00(17), ClimbGrad100(17), Inter)
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad00(17) + (ClimbGrad100(17) - ClimbGrad00(17)) * Inter
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                ClimbDist = Interpolate(8.5, 0.5, ClimbIndex, ClimbGrad00(17), ClimbGrad100(17), ClimbGrad00(18), ClimbGrad100(18), Inter)
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad00(18) + (ClimbGrad100(18) - ClimbGrad00(18)) * Inter
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                ClimbDist = Interpolate(9, 0.5, ClimbIndex, ClimbGrad00(18), ClimbGrad100(18), ClimbGrad00(19), ClimbGrad100(19), Inter)
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad00(19) + (ClimbGrad100(19) - ClimbGrad00(19)) * Inter
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                ClimbDist = Interpolate(9.5, 0.5, ClimbIndex, ClimbGrad00(19), ClimbGrad100(19), ClimbGrad00(20), ClimbGrad100(20), Inter)
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad00(20) + (ClimbGrad100(20) - ClimbGrad00(20)) * Inter
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                ClimbDist = Interpolate(10, 0.5, ClimbIndex, ClimbGrad00(20), ClimbGrad100(20), ClimbGrad00(21), ClimbGrad100(21), Inter)
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad00(21) + (ClimbGrad100(21) - ClimbGrad00(21)) * Inter
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                ClimbDist = Interpolate(10.5, 0.5, ClimbIndex, ClimbGrad00(21), ClimbGrad100(21), ClimbGrad00(22), ClimbGrad100(22), Inter)
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad00(22) + (ClimbGrad100(22) - ClimbGrad00(22)) * Inter
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                ClimbDist = Interpolate(11, 0.5, ClimbIndex, ClimbGrad00(22), ClimbGrad100(22), ClimbGrad00(23), ClimbGrad100(23), Inter)
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad00(23) + (ClimbGrad100(23) - ClimbGrad00(23)) * Inter
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                ClimbDist = Interpolate(11.5, 0.5, ClimbIndex, ClimbGrad00(23), ClimbGrad100(23), ClimbGrad00(24), ClimbGrad100(24), Inter)
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad00(24) + (ClimbGrad100(24) - ClimbGrad00(24)) * Inter
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                ClimbDist = Interpolate(12, 0.5, ClimbIndex, ClimbGrad00(24), ClimbGrad100(24), ClimbGrad00(25), ClimbGrad100(25), Inter)
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad00(25) + (ClimbGrad100(25) - ClimbGrad00(25)) * Inter
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                ClimbDist = Interpolate(12.5, 0.5, ClimbIndex, ClimbGrad00(25), ClimbGrad100(25), ClimbGrad00(26), ClimbGrad100(26), Inter)
            ElseIf (ClimbIndex = 13) Then
                ' DragIndex 140 at ClimbIndex 13 gives 105 - 23 * 0.8 = 86.6.
                ClimbDist = ClimbGrad00(26) + (ClimbGrad100(26) - ClimbGrad00(26)) * Inter
            End If
        ElseIf (DragIndex = 150) Then

            ' At exactly DragIndex 150 only ClimbGrad100 is read.
            If ClimbIndex = 0 Then
                ' Only exactly 0 reaches here, so DragIndex 150 at ClimbIndex 0 returns 0.
                ClimbDist = ClimbGrad100(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                Inter = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.1 gives Inter 0.2 and 0 + 6.5 * 0.2 = 1.3.
                ClimbDist = ClimbGrad100(0) - (ClimbGrad100(0) - ClimbGrad100(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ClimbDist = ClimbGrad100(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                Inter = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.6 gives Inter 0.2 and 6.5 + (12.8 - 6.5) * 0.2 = 7.76.
                ClimbDist = ClimbGrad100(1) - (ClimbGrad100(1) - ClimbGrad100(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ClimbDist = ClimbGrad100(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.3 gives Inter 0.6 and 12.8 + (20 - 12.8) * 0.6 = 17.12.
                ClimbDist = ClimbGrad100(2) - (ClimbGrad100(2) - ClimbGrad100(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = ClimbGrad100(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.9 gives Inter 0.8 and 20 + (30 - 20) * 0.8 = 28.
                ClimbDist = ClimbGrad100(3) - (ClimbGrad100(3) - ClimbGrad100(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = ClimbGrad100(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                Inter = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.1 gives Inter 0.2 and 30 + (42 - 30) * 0.2 = 32.4.
                ClimbDist = ClimbGrad100(4) - (ClimbGrad100(4) - ClimbGrad100(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ClimbDist = ClimbGrad100(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                Inter = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.7 gives Inter 0.4 and 42 + (53 - 42) * 0.4 = 46.4.
                ClimbDist = ClimbGrad100(5) - (ClimbGrad100(5) - ClimbGrad100(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ClimbDist = ClimbGrad100(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.4 gives Inter 0.8 and 53 + (66 - 53) * 0.8 = 63.4.
                ClimbDist = ClimbGrad100(6) - (ClimbGrad100(6) - ClimbGrad100(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ClimbDist = ClimbGrad100(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ' ClimbIndex 3.75 gives Inter 0.5 and 66 + (82 - 66) * 0.5 = 74.
                Inter = (ClimbIndex - 3.5) / 0.5
                ClimbDist = ClimbGrad100(7) - (ClimbGrad100(7) - ClimbGrad100(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ' ClimbIndex 4 reads entry 8, the first 82, so any ClimbIndex from 4 to 13 at
                ' DragIndex 150 returns 82.
                ClimbDist = ClimbGrad100(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ClimbDist = ClimbGrad100(8) - (ClimbGrad100(8) - ClimbGrad100(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad100(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                Inter = (ClimbIndex - 4.5) / 0.5
                ClimbDist = ClimbGrad100(9) - (ClimbGrad100(9) - ClimbGrad100(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad100(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ClimbDist = ClimbGrad100(10) - (ClimbGrad100(10) - ClimbGrad100(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad100(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ClimbDist = ClimbGrad100(11) - (ClimbGrad100(11) - ClimbGrad100(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad100(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ClimbDist = ClimbGrad100(12) - (ClimbGrad100(12) - ClimbGrad100(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad100(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ClimbDist = ClimbGrad100(13) - (ClimbGrad100(13) - ClimbGrad100(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad100(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ClimbDist = ClimbGrad100(14) - (ClimbGrad100(14) - ClimbGrad100(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad100(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ClimbDist = ClimbGrad100(15) - (ClimbGrad100(15) - ClimbGrad100(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad100(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ClimbDist = ClimbGrad100(16) - (ClimbGrad100(16) - ClimbGrad100(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad100(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ClimbDist = ClimbGrad100(17) - (ClimbGrad100(17) - ClimbGrad100(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad100(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ClimbDist = ClimbGrad100(18) - (ClimbGrad100(18) - ClimbGrad100(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad100(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ClimbDist = ClimbGrad100(19) - (ClimbGrad100(19) - ClimbGrad100(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad100(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = ClimbGrad100(20) - (ClimbGrad100(20) - ClimbGrad100(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad100(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = ClimbGrad100(21) - (ClimbGrad100(21) - ClimbGrad100(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad100(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = ClimbGrad100(22) - (ClimbGrad100(22) - ClimbGrad100(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad100(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = ClimbGrad100(23) - (ClimbGrad100(23) - ClimbGrad100(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad100(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = ClimbGrad100(24) - (ClimbGrad100(24) - ClimbGrad100(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad100(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = ClimbGrad100(25) - (ClimbGrad100(25) - ClimbGrad100(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 at DragIndex 150 returns 82, the lowest top value of the seven
                ' curves.
                ClimbDist = ClimbGrad100(26)
            End If

        ElseIf (DragIndex > 150 And DragIndex < 200) Then

            ' Drag fraction between ClimbGrad100 (DragIndex 150) and ClimbGrad150 (DragIndex 200).
            ' DragIndex 175 gives 0.5.
            Inter = (DragIndex - 150) / 50

            ' DragIndex 150 and 200 have their own branches, so Inter stays strictly between 0 and
            ' 1 in this band. DragIndex 150.5 gives 0.01.
            If ClimbIndex = 0 Then
                ClimbDist = ClimbGrad100(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' DragIndex 160 at ClimbIndex 0.4 passes 0 and 0 at breakpoint 0, 6.5 and 7 at
                ' breakpoint 0.5, and Inter 0.2.
                ClimbDist = Interpolate(0, 0.5, ClimbIndex, ClimbGrad100(0), ClimbGrad150(0), ClimbGrad100(1), ClimbGrad150(1), Inter)
            ElseIf (ClimbIndex = 0.5) Then
                ' DragIndex 175 at ClimbIndex 0.5 gives 6.5 + (7 - 6.5) * 0.5 = 6.75.
                ClimbDist = ClimbGrad100(1) + (ClimbGrad150(1) - ClimbGrad100(1)) * Inter
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ClimbDist = Interpolate(0.5, 0.5, ClimbIndex, ClimbGrad100(1), ClimbGrad150(1), ClimbGrad100(2), ClimbGrad150(2), Inter)
            ElseIf (ClimbIndex = 1) Then
                ' DragIndex 175 at ClimbIndex 1 gives 12.8 + (13.1 - 12.8) * 0.5 = 12.95.
                ClimbDist = ClimbGrad100(2) + (ClimbGrad150(2) - ClimbGrad100(2)) * Inter
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                ClimbDist = Interpolate(1, 0.5, ClimbIndex, ClimbGrad100(2), ClimbGrad150(2), ClimbGrad100(3), ClimbGrad150(3), Inter)
            ElseIf (ClimbIndex = 1.5) Then
                ' DragIndex 175 at ClimbIndex 1.5 gives 20 + (22 - 20) * 0.5 = 21.
                ClimbDist = ClimbGrad100(3) + (ClimbGrad150(3) - ClimbGrad100(3)) * Inter
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                ClimbDist = Interpolate(1.5, 0.5, ClimbIndex, ClimbGrad100(3), ClimbGrad150(3), ClimbGrad100(4), ClimbGrad150(4), Inter)
            ElseIf (ClimbIndex = 2) Then
                ' DragIndex 175 at ClimbIndex 2 gives 30 + (35 - 30) * 0.5 = 32.5.
                ClimbDist = ClimbGrad100(4) + (ClimbGrad150(4) - ClimbGrad100(4)) * Inter
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ClimbDist = Interpolate(2, 0.5, ClimbIndex, ClimbGrad100(4), ClimbGrad150(4), ClimbGrad100(5), ClimbGrad150(5), Inter)
            ElseIf (ClimbIndex = 2.5) Then
                ' DragIndex 175 at ClimbIndex 2.5 gives 42 + (50 - 42) * 0.5 = 46.
                ClimbDist = ClimbGrad100(5) + (ClimbGrad150(5) - ClimbGrad100(5)) * Inter
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ClimbDist = Interpolate(2.5, 0.5, ClimbIndex, ClimbGrad100(5), ClimbGrad150(5), ClimbGrad100(6), ClimbGrad150(6), Inter)
            ElseIf (ClimbIndex = 3) Then
                ' DragIndex 175 with ClimbIndex 3 gives 53 + (68 - 53) * 0.5 = 60.5.
                ClimbDist = ClimbGrad100(6) + (ClimbGrad150(6) - ClimbGrad100(6)) * Inter
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                ClimbDist = Interpolate(3, 0.5, ClimbIndex, ClimbGrad100(6), ClimbGrad150(6), ClimbGrad100(7), ClimbGrad150(7), Inter)
            ElseIf (ClimbIndex = 3.5) Then
                ' The widest gap in this band is at ClimbIndex 3.5 (66 against 94). DragIndex 175
                ' gives 66 + 28 * 0.5 = 80.
                ClimbDist = ClimbGrad100(7) + (ClimbGrad150(7) - ClimbGrad100(7)) * Inter
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ClimbDist = Interpolate(3.5, 0.5, ClimbIndex, ClimbGrad100(7), ClimbGrad150(7), ClimbGrad100(8), ClimbGrad150(8), Inter)
            ElseIf (ClimbIndex = 4) Then
                ' From ClimbIndex 4 both curves are flat, at 82 and 94. DragIndex 160 gives 82 +
                ' 12 * 0.2 = 84.4.
                ClimbDist = ClimbGrad100(8) + (ClimbGrad150(8) - ClimbGrad100(8)) * Inter
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                ClimbDist = Interpolate(4, 0.5, ClimbIndex, ClimbGrad100(8), ClimbGrad150(8), ClimbGrad100(9), ClimbGrad150(9), Inter)
            ElseIf (ClimbIndex = 4.5) Then
                ' Here and at every later breakpoint the result is 82 + 12 * Inter.
                ClimbDist = ClimbGrad100(9) + (ClimbGrad150(9) - ClimbGrad100(9)) * Inter
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ClimbDist = Interpolate(4.5, 0.5, ClimbIndex, ClimbGrad100(9), ClimbGrad150(9), ClimbGrad100(10), ClimbGrad150(10), Inter)
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad100(10) + (ClimbGrad150(10) - ClimbGrad100(10)) * Inter
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                ClimbDist = Interpolate(5, 0.5, ClimbIndex, ClimbGrad100(10), ClimbGrad150(10), ClimbGrad100(11), ClimbGrad150(11), Inter)
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad100(11) + (ClimbGrad150(11) - ClimbGrad100(11)) * Inter
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                ClimbDist = Interpolate(5.5, 0.5, ClimbIndex, ClimbGrad100(11), ClimbGrad150(11), ClimbGrad100(12), ClimbGrad150(12), Inter)
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad100(12) + (ClimbGrad150(12) - ClimbGrad100(12)) * Inter
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                ClimbDist = Interpolate(6, 0.5, ClimbIndex, ClimbGrad100(12), ClimbGrad150(12), ClimbGrad100(13), ClimbGrad150(13), Inter)
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad100(13) + (ClimbGrad150(13) - ClimbGrad100(13)) * Inter
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                ClimbDist = Interpolate(6.5, 0.5, ClimbIndex, ClimbGrad100(13), ClimbGrad150(13), ClimbGrad100(14), ClimbGrad150(14), Inter)
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad100(14) + (ClimbGrad150(14) - ClimbGrad100(14)) * Inter
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                ClimbDist = Interpolate(7, 0.5, ClimbIndex, ClimbGrad100(14), ClimbGrad150(14), ClimbGrad100(15), ClimbGrad150(15), Inter)
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad100(15) + (ClimbGrad150(15) - ClimbGrad100(15)) * Inter
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                ClimbDist = Interpolate(7.5, 0.5, ClimbIndex, ClimbGrad100(15), ClimbGrad150(15), ClimbGrad100(16), ClimbGrad150(16), Inter)
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad100(16) + (ClimbGrad150(16) - ClimbGrad100(16)) * Inter
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                ClimbDist = Interpolate(8, 0.5, ClimbIndex, ClimbGrad100(16), ClimbGrad150(16), ClimbGrad100(17), ClimbGrad150(17), Inter)
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad100(17) + (ClimbGrad150(17) - ClimbGrad100(17)) * Inter
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                ClimbDist = Interpolate(8.5, 0.5, ClimbIndex, ClimbGrad100(17), ClimbGrad150(17), ClimbGrad100(18), ClimbGrad150(18), Inter)
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad100(18) + (ClimbGrad150(18) - ClimbGrad100(18)) * Inter
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                ClimbDist = Interpolate(9, 0.5, ClimbIndex, ClimbGrad100(18), ClimbGrad150(18), ClimbGrad100(19), ClimbGrad150(19), Inter)
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad100(19) + (ClimbGrad150(19) - ClimbGrad100(19)) * Inter
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                ClimbDist = Interpolate(9.5, 0.5, ClimbIndex, ClimbGrad100(19), ClimbGrad150(19), ClimbGrad100(20), ClimbGrad150(20), Inter)
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad100(20) + (ClimbGrad150(20) - ClimbGrad100(20)) * Inter
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                ClimbDist = Interpolate(10, 0.5, ClimbIndex, ClimbGrad100(20), ClimbGrad150(20), ClimbGrad100(21), ClimbGrad150(21), Inter)
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad100(21) + (ClimbGrad150(21) - ClimbGrad100(21)) * Inter
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                ClimbDist = Interpolate(10.5, 0.5, ClimbIndex, ClimbGrad100(21), ClimbGrad150(21), ClimbGrad100(22), ClimbGrad150(22), Inter)
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad100(22) + (ClimbGrad150(22) - ClimbGrad100(22)) * Inter
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                ClimbDist = Interpolate(11, 0.5, ClimbIndex, ClimbGrad100(22), ClimbGrad150(22), ClimbGrad100(23), ClimbGrad150(23), Inter)
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad100(23) + (ClimbGrad150(23) - ClimbGrad100(23)) * Inter
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                ClimbDist = Interpolate(11.5, 0.5, ClimbIndex, ClimbGrad100(23), ClimbGrad150(23), ClimbGrad100(24), ClimbGrad150(24), Inter)
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad100(24) + (ClimbGrad150(24) - ClimbGrad100(24)) * Inter
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                ClimbDist = Interpolate(12, 0.5, ClimbIndex, ClimbGrad100(24), ClimbGrad150(24), ClimbGrad100(25), ClimbGrad150(25), Inter)
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad100(25) + (ClimbGrad150(25) - ClimbGrad100(25)) * Inter
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                ClimbDist = Interpolate(12.5, 0.5, ClimbIndex, ClimbGrad100(25), ClimbGrad150(25), ClimbGrad100(26), ClimbGrad150(26), Inter)
            ElseIf (ClimbIndex = 13) Then
                ' DragIndex 190 at ClimbIndex 13 gives 82 + 12 * 0.8 = 91.6.
                ClimbDist = ClimbGrad100(26) + (ClimbGrad150(26) - ClimbGrad100(26)) * Inter
            End If

        ElseIf (DragIndex = 200) Then

            ' At exactly DragIndex 200 only ClimbGrad150 is read.
            If ClimbIndex = 0 Then
                ' Only exactly 0 reaches here, so DragIndex 200 at ClimbIndex 0 returns 0.
                ClimbDist = ClimbGrad150(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                Inter = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.2 gives Inter 0.4 and 0 + 7 * 0.4 = 2.8.
                ClimbDist = ClimbGrad150(0) - (ClimbGrad150(0) - ClimbGrad150(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ClimbDist = ClimbGrad150(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                Inter = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.8 gives Inter 0.6 and 7 + (13.1 - 7) * 0.6 = 10.66.
                ClimbDist = ClimbGrad150(1) - (ClimbGrad150(1) - ClimbGrad150(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ClimbDist = ClimbGrad150(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.4 gives Inter 0.8 and 13.1 + (22 - 13.1) * 0.8 = 20.22.
                ClimbDist = ClimbGrad150(2) - (ClimbGrad150(2) - ClimbGrad150(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = ClimbGrad150(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.6 gives Inter 0.2 and 22 + (35 - 22) * 0.2 = 24.6.
                ClimbDist = ClimbGrad150(3) - (ClimbGrad150(3) - ClimbGrad150(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = ClimbGrad150(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                Inter = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.2 gives Inter 0.4 and 35 + (50 - 35) * 0.4 = 41.
                ClimbDist = ClimbGrad150(4) - (ClimbGrad150(4) - ClimbGrad150(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ClimbDist = ClimbGrad150(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ' ClimbIndex 2.75 gives Inter 0.5 and 50 + (68 - 50) * 0.5 = 59.
                Inter = (ClimbIndex - 2.5) / 0.5
                ClimbDist = ClimbGrad150(5) - (ClimbGrad150(5) - ClimbGrad150(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ClimbDist = ClimbGrad150(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.1 gives Inter 0.2 and 68 + (94 - 68) * 0.2 = 73.2. This is the last
                ' rising half-step of this curve.
                ClimbDist = ClimbGrad150(6) - (ClimbGrad150(6) - ClimbGrad150(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ' ClimbIndex 3.5 reads entry 7, the first 94, so DragIndex 200 returns 94 for any
                ' ClimbIndex from 3.5 to 13.
                ClimbDist = ClimbGrad150(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                Inter = (ClimbIndex - 3.5) / 0.5
                ClimbDist = ClimbGrad150(7) - (ClimbGrad150(7) - ClimbGrad150(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad150(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ClimbDist = ClimbGrad150(8) - (ClimbGrad150(8) - ClimbGrad150(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad150(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                Inter = (ClimbIndex - 4.5) / 0.5
                ClimbDist = ClimbGrad150(9) - (ClimbGrad150(9) - ClimbGrad150(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad150(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ClimbDist = ClimbGrad150(10) - (ClimbGrad150(10) - ClimbGrad150(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad150(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ClimbDist = ClimbGrad150(11) - (ClimbGrad150(11) - ClimbGrad150(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad150(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ClimbDist = ClimbGrad150(12) - (ClimbGrad150(12) - ClimbGrad150(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad150(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ClimbDist = ClimbGrad150(13) - (ClimbGrad150(13) - ClimbGrad150(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad150(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ClimbDist = ClimbGrad150(14) - (ClimbGrad150(14) - ClimbGrad150(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad150(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ClimbDist = ClimbGrad150(15) - (ClimbGrad150(15) - ClimbGrad150(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad150(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ClimbDist = ClimbGrad150(16) - (ClimbGrad150(16) - ClimbGrad150(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad150(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ClimbDist = ClimbGrad150(17) - (ClimbGrad150(17) - ClimbGrad150(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad150(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ClimbDist = ClimbGrad150(18) - (ClimbGrad150(18) - ClimbGrad150(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad150(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ClimbDist = ClimbGrad150(19) - (ClimbGrad150(19) - ClimbGrad150(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad150(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = ClimbGrad150(20) - (ClimbGrad150(20) - ClimbGrad150(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad150(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = ClimbGrad150(21) - (ClimbGrad150(21) - ClimbGrad150(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad150(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = ClimbGrad150(22) - (ClimbGrad150(22) - ClimbGrad150(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad150(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = ClimbGrad150(23) - (ClimbGrad150(23) - ClimbGrad150(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad150(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = ClimbGrad150(24) - (ClimbGrad150(24) - ClimbGrad150(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad150(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = ClimbGrad150(25) - (ClimbGrad150(25) - ClimbGrad150(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 at DragIndex 200 returns 94.
                ClimbDist = ClimbGrad150(26)
            End If

        ElseIf (DragIndex > 200 And DragIndex < 300) Then

            ' The divisor is 100 here, not 50, because the curves on either side sit at DragIndex
            ' 200 and 300. DragIndex 250 gives 0.5. Dividing by 50 would push Inter past 1 for any
            ' DragIndex above 250.
            Inter = (DragIndex - 200) / 100

            ' Inter grows 0.01 per unit of DragIndex in this band, half the rate of the bands 50
            ' wide. DragIndex 220 gives 0.2.
            If ClimbIndex = 0 Then
                ClimbDist = ClimbGrad150(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' DragIndex 220 at ClimbIndex 0.1 passes 0 and 0 at breakpoint 0, 7 and 7.5 at
                ' breakpoint 0.5, and Inter 0.2.
                ClimbDist = Interpolate(0, 0.5, ClimbIndex, ClimbGrad150(0), ClimbGrad200(0), ClimbGrad150(1), ClimbGrad200(1), Inter)
            ElseIf (ClimbIndex = 0.5) Then
                ' DragIndex 250 with ClimbIndex 0.5 gives 7 + (7.5 - 7) * 0.5 = 7.25.
                ClimbDist = ClimbGrad150(1) + (ClimbGrad200(1) - ClimbGrad150(1)) * Inter
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ClimbDist = Interpolate(0.5, 0.5, ClimbIndex, ClimbGrad150(1), ClimbGrad200(1), ClimbGrad150(2), ClimbGrad200(2), Inter)
            ElseIf (ClimbIndex = 1) Then
                ' DragIndex 250 at ClimbIndex 1 gives 13.1 + (13.5 - 13.1) * 0.5 = 13.3.
                ClimbDist = ClimbGrad150(2) + (ClimbGrad200(2) - ClimbGrad150(2)) * Inter
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                ClimbDist = Interpolate(1, 0.5, ClimbIndex, ClimbGrad150(2), ClimbGrad200(2), ClimbGrad150(3), ClimbGrad200(3), Inter)
            ElseIf (ClimbIndex = 1.5) Then
                ' DragIndex 250 at ClimbIndex 1.5 gives 22 + (24 - 22) * 0.5 = 23.
                ClimbDist = ClimbGrad150(3) + (ClimbGrad200(3) - ClimbGrad150(3)) * Inter
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                ClimbDist = Interpolate(1.5, 0.5, ClimbIndex, ClimbGrad150(3), ClimbGrad200(3), ClimbGrad150(4), ClimbGrad200(4), Inter)
            ElseIf (ClimbIndex = 2) Then
                ' DragIndex 220 at ClimbIndex 2 gives 35 + (39 - 35) * 0.2 = 35.8.
                ClimbDist = ClimbGrad150(4) + (ClimbGrad200(4) - ClimbGrad150(4)) * Inter
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ClimbDist = Interpolate(2, 0.5, ClimbIndex, ClimbGrad150(4), ClimbGrad200(4), ClimbGrad150(5), ClimbGrad200(5), Inter)
            ElseIf (ClimbIndex = 2.5) Then
                ' DragIndex 250 at ClimbIndex 2.5 gives 50 + (62.5 - 50) * 0.5 = 56.25.
                ClimbDist = ClimbGrad150(5) + (ClimbGrad200(5) - ClimbGrad150(5)) * Inter
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ClimbDist = Interpolate(2.5, 0.5, ClimbIndex, ClimbGrad150(5), ClimbGrad200(5), ClimbGrad150(6), ClimbGrad200(6), Inter)
            ElseIf (ClimbIndex = 3) Then
                ' DragIndex 250 with ClimbIndex 3 gives 68 + (100 - 68) * 0.5 = 84.
                ClimbDist = ClimbGrad150(6) + (ClimbGrad200(6) - ClimbGrad150(6)) * Inter
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                ClimbDist = Interpolate(3, 0.5, ClimbIndex, ClimbGrad150(6), ClimbGrad200(6), ClimbGrad150(7), ClimbGrad200(7), Inter)
            ElseIf (ClimbIndex = 3.5) Then
                ' From ClimbIndex 3.5 both curves are flat, at 94 and 100, so every breakpoint
                ' gives 94 + 6 * Inter. DragIndex 250 gives 97.
                ClimbDist = ClimbGrad150(7) + (ClimbGrad200(7) - ClimbGrad150(7)) * Inter
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ClimbDist = Interpolate(3.5, 0.5, ClimbIndex, ClimbGrad150(7), ClimbGrad200(7), ClimbGrad150(8), ClimbGrad200(8), Inter)
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad150(8) + (ClimbGrad200(8) - ClimbGrad150(8)) * Inter
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                ClimbDist = Interpolate(4, 0.5, ClimbIndex, ClimbGrad150(8), ClimbGrad200(8), ClimbGrad150(9), ClimbGrad200(9), Inter)
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad150(9) + (ClimbGrad200(9) - ClimbGrad150(9)) * Inter
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ClimbDist = Interpolate(4.5, 0.5, ClimbIndex, ClimbGrad150(9), ClimbGrad200(9), ClimbGrad150(10), ClimbGrad200(10), Inter)
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad150(10) + (ClimbGrad200(10) - ClimbGrad150(10)) * Inter
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                ClimbDist = Interpolate(5, 0.5, ClimbIndex, ClimbGrad150(10), ClimbGrad200(10), ClimbGrad150(11), ClimbGrad200(11), Inter)
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad150(11) + (ClimbGrad200(11) - ClimbGrad150(11)) * Inter
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                ClimbDist = Interpolate(5.5, 0.5, ClimbIndex, ClimbGrad150(11), ClimbGrad200(11), ClimbGrad150(12), ClimbGrad200(12), Inter)
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad150(12) + (ClimbGrad200(12) - ClimbGrad150(12)) * Inter
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                ClimbDist = Interpolate(6, 0.5, ClimbIndex, ClimbGrad150(12), ClimbGrad200(12), ClimbGrad150(13), ClimbGrad200(13), Inter)
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad150(13) + (ClimbGrad200(13) - ClimbGrad150(13)) * Inter
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                ClimbDist = Interpolate(6.5, 0.5, ClimbIndex, ClimbGrad150(13), ClimbGrad200(13), ClimbGrad150(14), ClimbGrad200(14), Inter)
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad150(14) + (ClimbGrad200(14) - ClimbGrad150(14)) * Inter
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                ClimbDist = Interpolate(7, 0.5, ClimbIndex, ClimbGrad150(14), ClimbGrad200(14), ClimbGrad150(15), ClimbGrad200(15), Inter)
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad150(15) + (ClimbGrad200(15) - ClimbGrad150(15)) * Inter
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                ClimbDist = Interpolate(7.5, 0.5, ClimbIndex, ClimbGrad150(15), ClimbGrad200(15), ClimbGrad150(16), ClimbGrad200(16), Inter)
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad150(16) + (ClimbGrad200(16) - ClimbGrad150(16)) * Inter
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                ClimbDist = Interpolate(8, 0.5, ClimbIndex, ClimbGrad150(16), ClimbGrad200(16), ClimbGrad150(17), ClimbGrad200(17), Inter)
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad150(17) + (ClimbGrad200(17) - ClimbGrad150(17)) * Inter
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                ClimbDist = Interpolate(8.5, 0.5, ClimbIndex, ClimbGrad150(17), ClimbGrad200(17), ClimbGrad150(18), ClimbGrad200(18), Inter)
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad150(18) + (ClimbGrad200(18) - ClimbGrad150(18)) * Inter
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                ClimbDist = Interpolate(9, 0.5, ClimbIndex, ClimbGrad150(18), ClimbGrad200(18), ClimbGrad150(19), ClimbGrad200(19), Inter)
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad150(19) + (ClimbGrad200(19) - ClimbGrad150(19)) * Inter
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                ClimbDist = Interpolate(9.5, 0.5, ClimbIndex, ClimbGrad150(19), ClimbGrad200(19), ClimbGrad150(20), ClimbGrad200(20), Inter)
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad150(20) + (ClimbGrad200(20) - ClimbGrad150(20)) * Inter
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                ClimbDist = Interpolate(10, 0.5, ClimbIndex, ClimbGrad150(20), ClimbGrad200(20), ClimbGrad150(21), ClimbGrad200(21), Inter)
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad150(21) + (ClimbGrad200(21) - ClimbGrad150(21)) * Inter
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                ClimbDist = Interpolate(10.5, 0.5, ClimbIndex, ClimbGrad150(21), ClimbGrad200(21), ClimbGrad150(22), ClimbGrad200(22), Inter)
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad150(22) + (ClimbGrad200(22) - ClimbGrad150(22)) * Inter
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                ClimbDist = Interpolate(11, 0.5, ClimbIndex, ClimbGrad150(22), ClimbGrad200(22), ClimbGrad150(23), ClimbGrad200(23), Inter)
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad150(23) + (ClimbGrad200(23) - ClimbGrad150(23)) * Inter
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                ClimbDist = Interpolate(11.5, 0.5, ClimbIndex, ClimbGrad150(23), ClimbGrad200(23), ClimbGrad150(24), ClimbGrad200(24), Inter)
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad150(24) + (ClimbGrad200(24) - ClimbGrad150(24)) * Inter
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                ClimbDist = Interpolate(12, 0.5, ClimbIndex, ClimbGrad150(24), ClimbGrad200(24), ClimbGrad150(25), ClimbGrad200(25), Inter)
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad150(25) + (ClimbGrad200(25) - ClimbGrad150(25)) * Inter
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                ClimbDist = Interpolate(12.5, 0.5, ClimbIndex, ClimbGrad150(25), ClimbGrad200(25), ClimbGrad150(26), ClimbGrad200(26), Inter)
            ElseIf (ClimbIndex = 13) Then
                ' DragIndex 280 at ClimbIndex 13 gives 94 + 6 * 0.8 = 98.8.
                ClimbDist = ClimbGrad150(26) + (ClimbGrad200(26) - ClimbGrad150(26)) * Inter
            End If

        ElseIf (DragIndex = 300) Then

            ' At exactly DragIndex 300 only ClimbGrad200 is read.
            If ClimbIndex = 0 Then
                ' Only exactly 0 reaches here, so DragIndex 300 at ClimbIndex 0 returns 0.
                ClimbDist = ClimbGrad200(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                Inter = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.3 gives Inter 0.6 and 0 + 7.5 * 0.6 = 4.5.
                ClimbDist = ClimbGrad200(0) - (ClimbGrad200(0) - ClimbGrad200(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ClimbDist = ClimbGrad200(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                Inter = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.7 gives Inter 0.4 and 7.5 + (13.5 - 7.5) * 0.4 = 9.9.
                ClimbDist = ClimbGrad200(1) - (ClimbGrad200(1) - ClimbGrad200(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ClimbDist = ClimbGrad200(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives Inter 0.4 and 13.5 + (24 - 13.5) * 0.4 = 17.7.
                ClimbDist = ClimbGrad200(2) - (ClimbGrad200(2) - ClimbGrad200(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = ClimbGrad200(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.8 gives Inter 0.6 and 24 + (39 - 24) * 0.6 = 33.
                ClimbDist = ClimbGrad200(3) - (ClimbGrad200(3) - ClimbGrad200(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = ClimbGrad200(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                Inter = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.3 gives Inter 0.6 and 39 + (62.5 - 39) * 0.6 = 53.1.
                ClimbDist = ClimbGrad200(4) - (ClimbGrad200(4) - ClimbGrad200(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ClimbDist = ClimbGrad200(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ' ClimbIndex 2.75 gives Inter 0.5 and 62.5 + (100 - 62.5) * 0.5 = 81.25.
                Inter = (ClimbIndex - 2.5) / 0.5
                ClimbDist = ClimbGrad200(5) - (ClimbGrad200(5) - ClimbGrad200(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ' ClimbIndex 3 reads entry 6, the first 100, so DragIndex 300 returns 100 for any
                ' ClimbIndex from 3 to 13.
                ClimbDist = ClimbGrad200(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ClimbDist = ClimbGrad200(6) - (ClimbGrad200(6) - ClimbGrad200(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ClimbDist = ClimbGrad200(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                Inter = (ClimbIndex - 3.5) / 0.5
                ClimbDist = ClimbGrad200(7) - (ClimbGrad200(7) - ClimbGrad200(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad200(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ClimbDist = ClimbGrad200(8) - (ClimbGrad200(8) - ClimbGrad200(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad200(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                Inter = (ClimbIndex - 4.5) / 0.5
                ClimbDist = ClimbGrad200(9) - (ClimbGrad200(9) - ClimbGrad200(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad200(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ClimbDist = ClimbGrad200(10) - (ClimbGrad200(10) - ClimbGrad200(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad200(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ClimbDist = ClimbGrad200(11) - (ClimbGrad200(11) - ClimbGrad200(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad200(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ClimbDist = ClimbGrad200(12) - (ClimbGrad200(12) - ClimbGrad200(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad200(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ClimbDist = ClimbGrad200(13) - (ClimbGrad200(13) - ClimbGrad200(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad200(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ClimbDist = ClimbGrad200(14) - (ClimbGrad200(14) - ClimbGrad200(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad200(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ClimbDist = ClimbGrad200(15) - (ClimbGrad200(15) - ClimbGrad200(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad200(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ClimbDist = ClimbGrad200(16) - (ClimbGrad200(16) - ClimbGrad200(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad200(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ClimbDist = ClimbGrad200(17) - (ClimbGrad200(17) - ClimbGrad200(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad200(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ClimbDist = ClimbGrad200(18) - (ClimbGrad200(18) - ClimbGrad200(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad200(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ClimbDist = ClimbGrad200(19) - (ClimbGrad200(19) - ClimbGrad200(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad200(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = ClimbGrad200(20) - (ClimbGrad200(20) - ClimbGrad200(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad200(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = ClimbGrad200(21) - (ClimbGrad200(21) - ClimbGrad200(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad200(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = ClimbGrad200(22) - (ClimbGrad200(22) - ClimbGrad200(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad200(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = ClimbGrad200(23) - (ClimbGrad200(23) - ClimbGrad200(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad200(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = ClimbGrad200(24) - (ClimbGrad200(24) - ClimbGrad200(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad200(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = ClimbGrad200(25) - (ClimbGrad200(25) - ClimbGrad200(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 at DragIndex 300 returns 100.
                ClimbDist = ClimbGrad200(26)
            End If

        ElseIf (DragIndex > 300 And DragIndex < 400) Then

            ' The curves are 100 apart, at DragIndex 300 (ClimbGrad200) and 400 (ClimbGrad300), so
            ' DragIndex 350 gives 0.5. Any DragIndex above 400 reaches no branch and the function
            ' returns 0.
            Inter = (DragIndex - 300) / 100

            ' DragIndex 399 gives Inter 0.99. The exact value 400 is handled by the branch after
            ' this band.
            If ClimbIndex = 0 Then
                ClimbDist = ClimbGrad200(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                ' DragIndex 350 at ClimbIndex 0.25 passes 0 and 0 at breakpoint 0, 7.5 and 8 at
                ' breakpoint 0.5, and Inter 0.5.
                ClimbDist = Interpolate(0, 0.5, ClimbIndex, ClimbGrad200(0), ClimbGrad300(0), ClimbGrad200(1), ClimbGrad300(1), Inter)
            ElseIf (ClimbIndex = 0.5) Then
                ' DragIndex 350 at ClimbIndex 0.5 gives 7.5 + (8 - 7.5) * 0.5 = 7.75.
                ClimbDist = ClimbGrad200(1) + (ClimbGrad300(1) - ClimbGrad200(1)) * Inter
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                ClimbDist = Interpolate(0.5, 0.5, ClimbIndex, ClimbGrad200(1), ClimbGrad300(1), ClimbGrad200(2), ClimbGrad300(2), Inter)
            ElseIf (ClimbIndex = 1) Then
                ' DragIndex 350 at ClimbIndex 1 gives 13.5 + (14 - 13.5) * 0.5 = 13.75.
                ClimbDist = ClimbGrad200(2) + (ClimbGrad300(2) - ClimbGrad200(2)) * Inter
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                ClimbDist = Interpolate(1, 0.5, ClimbIndex, ClimbGrad200(2), ClimbGrad300(2), ClimbGrad200(3), ClimbGrad300(3), Inter)
            ElseIf (ClimbIndex = 1.5) Then
                ' DragIndex 350 at ClimbIndex 1.5 gives 24 + (27 - 24) * 0.5 = 25.5.
                ClimbDist = ClimbGrad200(3) + (ClimbGrad300(3) - ClimbGrad200(3)) * Inter
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                ClimbDist = Interpolate(1.5, 0.5, ClimbIndex, ClimbGrad200(3), ClimbGrad300(3), ClimbGrad200(4), ClimbGrad300(4), Inter)
            ElseIf (ClimbIndex = 2) Then
                ' DragIndex 350 at ClimbIndex 2 gives 39 + (46 - 39) * 0.5 = 42.5.
                ClimbDist = ClimbGrad200(4) + (ClimbGrad300(4) - ClimbGrad200(4)) * Inter
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ClimbDist = Interpolate(2, 0.5, ClimbIndex, ClimbGrad200(4), ClimbGrad300(4), ClimbGrad200(5), ClimbGrad300(5), Inter)
            ElseIf (ClimbIndex = 2.5) Then
                ' DragIndex 350 with ClimbIndex 2.5 gives 62.5 + (85 - 62.5) * 0.5 = 73.75.
                ClimbDist = ClimbGrad200(5) + (ClimbGrad300(5) - ClimbGrad200(5)) * Inter
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                ClimbDist = Interpolate(2.5, 0.5, ClimbIndex, ClimbGrad200(5), ClimbGrad300(5), ClimbGrad200(6), ClimbGrad300(6), Inter)
            ElseIf (ClimbIndex = 3) Then
                ' From ClimbIndex 3 the upper curve (85) lies below the lower one (100), so the
                ' result is 100 - 15 * Inter. DragIndex 350 gives 92.5 and DragIndex 320 gives 97.
                ClimbDist = ClimbGrad200(6) + (ClimbGrad300(6) - ClimbGrad200(6)) * Inter
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                ClimbDist = Interpolate(3, 0.5, ClimbIndex, ClimbGrad200(6), ClimbGrad300(6), ClimbGrad200(7), ClimbGrad300(7), Inter)
            ElseIf (ClimbIndex = 3.5) Then
                ' Here and at every later breakpoint both curves stay flat, so the result repeats
                ' 100 - 15 * Inter.
                ClimbDist = ClimbGrad200(7) + (ClimbGrad300(7) - ClimbGrad200(7)) * Inter
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                ClimbDist = Interpolate(3.5, 0.5, ClimbIndex, ClimbGrad200(7), ClimbGrad300(7), ClimbGrad200(8), ClimbGrad300(8), Inter)
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad200(8) + (ClimbGrad300(8) - ClimbGrad200(8)) * Inter
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                ClimbDist = Interpolate(4, 0.5, ClimbIndex, ClimbGrad200(8), ClimbGrad300(8), ClimbGrad200(9), ClimbGrad300(9), Inter)
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad200(9) + (ClimbGrad300(9) - ClimbGrad200(9)) * Inter
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                ClimbDist = Interpolate(4.5, 0.5, ClimbIndex, ClimbGrad200(9), ClimbGrad300(9), ClimbGrad200(10), ClimbGrad300(10), Inter)
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad200(10) + (ClimbGrad300(10) - ClimbGrad200(10)) * Inter
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                ClimbDist = Interpolate(5, 0.5, ClimbIndex, ClimbGrad200(10), ClimbGrad300(10), ClimbGrad200(11), ClimbGrad300(11), Inter)
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad200(11) + (ClimbGrad300(11) - ClimbGrad200(11)) * Inter
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                ClimbDist = Interpolate(5.5, 0.5, ClimbIndex, ClimbGrad200(11), ClimbGrad300(11), ClimbGrad200(12), ClimbGrad300(12), Inter)
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad200(12) + (ClimbGrad300(12) - ClimbGrad200(12)) * Inter
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                ClimbDist = Interpolate(6, 0.5, ClimbIndex, ClimbGrad200(12), ClimbGrad300(12), ClimbGrad200(13), ClimbGrad300(13), Inter)
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad200(13) + (ClimbGrad300(13) - ClimbGrad200(13)) * Inter
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                ClimbDist = Interpolate(6.5, 0.5, ClimbIndex, ClimbGrad200(13), ClimbGrad300(13), ClimbGrad200(14), ClimbGrad300(14), Inter)
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad200(14) + (ClimbGrad300(14) - ClimbGrad200(14)) * Inter
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                ClimbDist = Interpolate(7, 0.5, ClimbIndex, ClimbGrad200(14), ClimbGrad300(14), ClimbGrad200(15), ClimbGrad300(15), Inter)
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad200(15) + (ClimbGrad300(15) - ClimbGrad200(15)) * Inter
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                ClimbDist = Interpolate(7.5, 0.5, ClimbIndex, ClimbGrad200(15), ClimbGrad300(15), ClimbGrad200(16), ClimbGrad300(16), Inter)
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad200(16) + (ClimbGrad300(16) - ClimbGrad200(16)) * Inter
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                ClimbDist = Interpolate(8, 0.5, ClimbIndex, ClimbGrad200(16), ClimbGrad300(16), ClimbGrad200(17), ClimbGrad300(17), Inter)
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad200(17) + (ClimbGrad300(17) - ClimbGrad200(17)) * Inter
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                ClimbDist = Interpolate(8.5, 0.5, ClimbIndex, ClimbGrad200(17), ClimbGrad300(17), ClimbGrad200(18), ClimbGrad300(18), Inter)
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad200(18) + (ClimbGrad300(18) - ClimbGrad200(18)) * Inter
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                ClimbDist = Interpolate(9, 0.5, ClimbIndex, ClimbGrad200(18), ClimbGrad300(18), ClimbGrad200(19), ClimbGrad300(19), Inter)
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad200(19) + (ClimbGrad300(19) - ClimbGrad200(19)) * Inter
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                ClimbDist = Interpolate(9.5, 0.5, ClimbIndex, ClimbGrad200(19), ClimbGrad300(19), ClimbGrad200(20), ClimbGrad300(20), Inter)
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad200(20) + (ClimbGrad300(20) - ClimbGrad200(20)) * Inter
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                ClimbDist = Interpolate(10, 0.5, ClimbIndex, ClimbGrad200(20), ClimbGrad300(20), ClimbGrad200(21), ClimbGrad300(21), Inter)
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad200(21) + (ClimbGrad300(21) - ClimbGrad200(21)) * Inter
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                ClimbDist = Interpolate(10.5, 0.5, ClimbIndex, ClimbGrad200(21), ClimbGrad300(21), ClimbGrad200(22), ClimbGrad300(22), Inter)
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad200(22) + (ClimbGrad300(22) - ClimbGrad200(22)) * Inter
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                ClimbDist = Interpolate(11, 0.5, ClimbIndex, ClimbGrad200(22), ClimbGrad300(22), ClimbGrad200(23), ClimbGrad300(23), Inter)
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad200(23) + (ClimbGrad300(23) - ClimbGrad200(23)) * Inter
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                ClimbDist = Interpolate(11.5, 0.5, ClimbIndex, ClimbGrad200(23), ClimbGrad300(23), ClimbGrad200(24), ClimbGrad300(24), Inter)
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad200(24) + (ClimbGrad300(24) - ClimbGrad200(24)) * Inter
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                ClimbDist = Interpolate(12, 0.5, ClimbIndex, ClimbGrad200(24), ClimbGrad300(24), ClimbGrad200(25), ClimbGrad300(25), Inter)
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad200(25) + (ClimbGrad300(25) - ClimbGrad200(25)) * Inter
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                ClimbDist = Interpolate(12.5, 0.5, ClimbIndex, ClimbGrad200(25), ClimbGrad300(25), ClimbGrad200(26), ClimbGrad300(26), Inter)
            ElseIf (ClimbIndex = 13) Then
                ' DragIndex 380 at ClimbIndex 13 gives 100 - 15 * 0.8 = 88.
                ClimbDist = ClimbGrad200(26) + (ClimbGrad300(26) - ClimbGrad200(26)) * Inter
            End If

        ElseIf (DragIndex = 400) Then

            ' At exactly DragIndex 400 only ClimbGrad300 is read. No curve lies above it, so a
            ' larger DragIndex returns 0.
            If ClimbIndex = 0 Then
                ' Only exactly 0 reaches here, so DragIndex 400 at ClimbIndex 0 returns 0.
                ClimbDist = ClimbGrad300(0)
            ElseIf (ClimbIndex > 0 And ClimbIndex < 0.5) Then
                Inter = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.4 gives Inter 0.8 and 0 + 8 * 0.8 = 6.4.
                ClimbDist = ClimbGrad300(0) - (ClimbGrad300(0) - ClimbGrad300(1)) * Inter
            ElseIf (ClimbIndex = 0.5) Then
                ClimbDist = ClimbGrad300(1)
            ElseIf (ClimbIndex > 0.5 And ClimbIndex < 1) Then
                Inter = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.9 gives Inter 0.8 and 8 + (14 - 8) * 0.8 = 12.8.
                ClimbDist = ClimbGrad300(1) - (ClimbGrad300(1) - ClimbGrad300(2)) * Inter
            ElseIf (ClimbIndex = 1) Then
                ClimbDist = ClimbGrad300(2)
            ElseIf (ClimbIndex > 1 And ClimbIndex < 1.5) Then
                Inter = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.1 gives Inter 0.2 and 14 + (27 - 14) * 0.2 = 16.6.
                ClimbDist = ClimbGrad300(2) - (ClimbGrad300(2) - ClimbGrad300(3)) * Inter
            ElseIf (ClimbIndex = 1.5) Then
                ClimbDist = ClimbGrad300(3)
            ElseIf (ClimbIndex > 1.5 And ClimbIndex < 2) Then
                Inter = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.7 gives Inter 0.4 and 27 + (46 - 27) * 0.4 = 34.6.
                ClimbDist = ClimbGrad300(3) - (ClimbGrad300(3) - ClimbGrad300(4)) * Inter
            ElseIf (ClimbIndex = 2) Then
                ClimbDist = ClimbGrad300(4)
            ElseIf (ClimbIndex > 2 And ClimbIndex < 2.5) Then
                ' ClimbIndex 2.25 gives Inter 0.5 and 46 + (85 - 46) * 0.5 = 65.5.
                Inter = (ClimbIndex - 2) / 0.5
                ClimbDist = ClimbGrad300(4) - (ClimbGrad300(4) - ClimbGrad300(5)) * Inter
            ElseIf (ClimbIndex = 2.5) Then
                ' ClimbIndex 2.5 reads entry 5, the first 85. This curve flattens earlier than any
                ' other, so from 2.5 to 13 DragIndex 400 returns 85.
                ClimbDist = ClimbGrad300(5)
            ElseIf (ClimbIndex > 2.5 And ClimbIndex < 3) Then
                Inter = (ClimbIndex - 2.5) / 0.5
                ClimbDist = ClimbGrad300(5) - (ClimbGrad300(5) - ClimbGrad300(6)) * Inter
            ElseIf (ClimbIndex = 3) Then
                ClimbDist = ClimbGrad300(6)
            ElseIf (ClimbIndex > 3 And ClimbIndex < 3.5) Then
                Inter = (ClimbIndex - 3) / 0.5
                ClimbDist = ClimbGrad300(6) - (ClimbGrad300(6) - ClimbGrad300(7)) * Inter
            ElseIf (ClimbIndex = 3.5) Then
                ClimbDist = ClimbGrad300(7)
            ElseIf (ClimbIndex > 3.5 And ClimbIndex < 4) Then
                Inter = (ClimbIndex - 3.5) / 0.5
                ClimbDist = ClimbGrad300(7) - (ClimbGrad300(7) - ClimbGrad300(8)) * Inter
            ElseIf (ClimbIndex = 4) Then
                ClimbDist = ClimbGrad300(8)
            ElseIf (ClimbIndex > 4 And ClimbIndex < 4.5) Then
                Inter = (ClimbIndex - 4) / 0.5
                ClimbDist = ClimbGrad300(8) - (ClimbGrad300(8) - ClimbGrad300(9)) * Inter
            ElseIf (ClimbIndex = 4.5) Then
                ClimbDist = ClimbGrad300(9)
            ElseIf (ClimbIndex > 4.5 And ClimbIndex < 5) Then
                Inter = (ClimbIndex - 4.5) / 0.5
                ClimbDist = ClimbGrad300(9) - (ClimbGrad300(9) - ClimbGrad300(10)) * Inter
            ElseIf (ClimbIndex = 5) Then
                ClimbDist = ClimbGrad300(10)
            ElseIf (ClimbIndex > 5 And ClimbIndex < 5.5) Then
                Inter = (ClimbIndex - 5) / 0.5
                ClimbDist = ClimbGrad300(10) - (ClimbGrad300(10) - ClimbGrad300(11)) * Inter
            ElseIf (ClimbIndex = 5.5) Then
                ClimbDist = ClimbGrad300(11)
            ElseIf (ClimbIndex > 5.5 And ClimbIndex < 6) Then
                Inter = (ClimbIndex - 5.5) / 0.5
                ClimbDist = ClimbGrad300(11) - (ClimbGrad300(11) - ClimbGrad300(12)) * Inter
            ElseIf (ClimbIndex = 6) Then
                ClimbDist = ClimbGrad300(12)
            ElseIf (ClimbIndex > 6 And ClimbIndex < 6.5) Then
                Inter = (ClimbIndex - 6) / 0.5
                ClimbDist = ClimbGrad300(12) - (ClimbGrad300(12) - ClimbGrad300(13)) * Inter
            ElseIf (ClimbIndex = 6.5) Then
                ClimbDist = ClimbGrad300(13)
            ElseIf (ClimbIndex > 6.5 And ClimbIndex < 7) Then
                Inter = (ClimbIndex - 6.5) / 0.5
                ClimbDist = ClimbGrad300(13) - (ClimbGrad300(13) - ClimbGrad300(14)) * Inter
            ElseIf (ClimbIndex = 7) Then
                ClimbDist = ClimbGrad300(14)
            ElseIf (ClimbIndex > 7 And ClimbIndex < 7.5) Then
                Inter = (ClimbIndex - 7) / 0.5
                ClimbDist = ClimbGrad300(14) - (ClimbGrad300(14) - ClimbGrad300(15)) * Inter
            ElseIf (ClimbIndex = 7.5) Then
                ClimbDist = ClimbGrad300(15)
            ElseIf (ClimbIndex > 7.5 And ClimbIndex < 8) Then
                Inter = (ClimbIndex - 7.5) / 0.5
                ClimbDist = ClimbGrad300(15) - (ClimbGrad300(15) - ClimbGrad300(16)) * Inter
            ElseIf (ClimbIndex = 8) Then
                ClimbDist = ClimbGrad300(16)
            ElseIf (ClimbIndex > 8 And ClimbIndex < 8.5) Then
                Inter = (ClimbIndex - 8) / 0.5
                ClimbDist = ClimbGrad300(16) - (ClimbGrad300(16) - ClimbGrad300(17)) * Inter
            ElseIf (ClimbIndex = 8.5) Then
                ClimbDist = ClimbGrad300(17)
            ElseIf (ClimbIndex > 8.5 And ClimbIndex < 9) Then
                Inter = (ClimbIndex - 8.5) / 0.5
                ClimbDist = ClimbGrad300(17) - (ClimbGrad300(17) - ClimbGrad300(18)) * Inter
            ElseIf (ClimbIndex = 9) Then
                ClimbDist = ClimbGrad300(18)
            ElseIf (ClimbIndex > 9 And ClimbIndex < 9.5) Then
                Inter = (ClimbIndex - 9) / 0.5
                ClimbDist = ClimbGrad300(18) - (ClimbGrad300(18) - ClimbGrad300(19)) * Inter
            ElseIf (ClimbIndex = 9.5) Then
                ClimbDist = ClimbGrad300(19)
            ElseIf (ClimbIndex > 9.5 And ClimbIndex < 10) Then
                Inter = (ClimbIndex - 9.5) / 0.5
                ClimbDist = ClimbGrad300(19) - (ClimbGrad300(19) - ClimbGrad300(20)) * Inter
            ElseIf (ClimbIndex = 10) Then
                ClimbDist = ClimbGrad300(20)
            ElseIf (ClimbIndex > 10 And ClimbIndex < 10.5) Then
                Inter = (ClimbIndex - 10) / 0.5
                ClimbDist = ClimbGrad300(20) - (ClimbGrad300(20) - ClimbGrad300(21)) * Inter
            ElseIf (ClimbIndex = 10.5) Then
                ClimbDist = ClimbGrad300(21)
            ElseIf (ClimbIndex > 10.5 And ClimbIndex < 11) Then
                Inter = (ClimbIndex - 10.5) / 0.5
                ClimbDist = ClimbGrad300(21) - (ClimbGrad300(21) - ClimbGrad300(22)) * Inter
            ElseIf (ClimbIndex = 11) Then
                ClimbDist = ClimbGrad300(22)
            ElseIf (ClimbIndex > 11 And ClimbIndex < 11.5) Then
                Inter = (ClimbIndex - 11) / 0.5
                ClimbDist = ClimbGrad300(22) - (ClimbGrad300(22) - ClimbGrad300(23)) * Inter
            ElseIf (ClimbIndex = 11.5) Then
                ClimbDist = ClimbGrad300(23)
            ElseIf (ClimbIndex > 11.5 And ClimbIndex < 12) Then
                Inter = (ClimbIndex - 11.5) / 0.5
                ClimbDist = ClimbGrad300(23) - (ClimbGrad300(23) - ClimbGrad300(24)) * Inter
            ElseIf (ClimbIndex = 12) Then
                ClimbDist = ClimbGrad300(24)
            ElseIf (ClimbIndex > 12 And ClimbIndex < 12.5) Then
                Inter = (ClimbIndex - 12) / 0.5
                ClimbDist = ClimbGrad300(24) - (ClimbGrad300(24) - ClimbGrad300(25)) * Inter
            ElseIf (ClimbIndex = 12.5) Then
                ClimbDist = ClimbGrad300(25)
            ElseIf (ClimbIndex > 12.5 And ClimbIndex < 13) Then
                Inter = (ClimbIndex - 12.5) / 0.5
                ClimbDist = ClimbGrad300(25) - (ClimbGrad300(25) - ClimbGrad300(26)) * Inter
            ElseIf (ClimbIndex = 13) Then
                ' ClimbIndex 13 at DragIndex 400 returns 85. A NaN in ClimbIndex or DragIndex
                ' fails every comparison in these chains, so, like out-of-range input, it leaves
                ' ClimbDist at 0.
                ClimbDist = ClimbGrad300(26)
            End If
        End If

        'Adjust for ISA_Dev
        'Climb distances increase 1 percent for each 2 degrees C above ISA

        If ISA_Dev < 0 Then
            'Too cold
            ClimbDist = ClimbDist + (ClimbDist / 100) * (0 * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            'Too hot
            ClimbDist = ClimbDist + (ClimbDist / 100) * (0.5 * ISA_Dev)
        End If

        ' The cold branch multiplies by 0 * ISA_Dev, so a negative ISA_Dev leaves the distance
        ' unchanged. A positive ISA_Dev adds 0.5 percent per whole degree, so 40 NM at ISA_Dev 10
        ' becomes 40 + 0.4 * 5 = 42. A 0 from an out-of-range input stays 0.
        MilClimbDistance = ClimbDist

    End Function

End Class
