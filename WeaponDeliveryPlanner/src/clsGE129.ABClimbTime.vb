Partial Public Class clsGE129
    ''' <summary>
    ''' ABClimbTime reads a climb time from seven table columns chosen by DragIndex (0, 50, 100,
    ''' 150, 200, 300, 400) and 27 rows chosen by ClimbIndex (0 to 13 in steps of 0.5). Inputs
    ''' between grid points are blended linearly. The result is then scaled for ISA_Dev above zero.
    ''' A ClimbIndex below 0, above 13 or NaN matches no branch. So does a DragIndex below 0 or
    ''' above 400. In those cases ABClimbTime_PN keeps its default of 0, and the percentage scaling
    ''' at the end keeps it 0.
    ''' </summary>
    Public Function ABClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Double
        '==============================================================================
        'This function returns the Acceleration/Climb Time for the F110-GE-129 engine
        '==============================================================================
        '------------------------------------------------------------------------------
        'Local variables
        '------------------------------------------------------------------------------
        Dim ABClimbTime_PN As Double
        Dim ClimbTime_S_0 As Double
        Dim ClimbTime_S_5 As Double
        Dim ClimbTime_S_10 As Double
        Dim ClimbTime_S_15 As Double
        Dim ClimbTime_S_20 As Double
        Dim ClimbTime_S_30 As Double
        Dim ClimbTime_S_40 As Double
        Dim ClimbTime_S_50 As Double
        ' New Double(26) gives 27 slots, indices 0 to 26, because Visual Basic takes the upper
        ' bound, not the count. Slot i holds the value for ClimbIndex i × 0.5, so slot 26 is
        ' ClimbIndex 13. Every branch below uses literal indices. Adding rows therefore means
        ' enlarging all seven arrays and adding matching ElseIf pairs in every drag band.
        Dim ClimbTime_0 As Double() = New Double(26) {}
        ' ClimbTime_5 is read directly when DragIndex is exactly 50. It is the upper column for 0
        ' < DragIndex < 50 and the lower column for 50 < DragIndex < 100. Each column's suffix
        ' times ten is the DragIndex it belongs to.
        Dim ClimbTime_5 As Double() = New Double(26) {}
        ' ClimbTime_10 belongs to DragIndex 100 and brackets the 50–100 and 100–150 bands.
        Dim ClimbTime_10 As Double() = New Double(26) {}
        ' ClimbTime_15 belongs to DragIndex 150 and brackets the 100–150 and 150–200 bands.
        Dim ClimbTime_15 As Double() = New Double(26) {}
        ' ClimbTime_20 belongs to DragIndex 200. It is the last column with 50 between neighbours,
        ' since the next column is 300.
        Dim ClimbTime_20 As Double() = New Double(26) {}
        ' ClimbTime_30 belongs to DragIndex 300. The gap to both neighbours is 100, which is why
        ' the bands on either side divide by 100.
        Dim ClimbTime_30 As Double() = New Double(26) {}
        ' ClimbTime_40 belongs to DragIndex 400, the highest DragIndex any branch accepts.
        Dim ClimbTime_40 As Double() = New Double(26) {}
        ' TmpReal is the fractional position inside one 0.5-wide ClimbIndex row, from 0 up to but
        ' not including 1. Each exact-column branch sets it right before using it, so a value left
        ' over from another path is never read.
        Dim TmpReal As Double
        ' TmpRealInterp is the fractional position between the two drag columns around DragIndex.
        ' It is set once at the start of each in-between band and shared by every ClimbIndex
        ' branch in that band.
        Dim TmpRealInterp As Double


        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 0 bleed
        '------------------------------------------------------------------------------
        ClimbTime_0(0) = 0
        ' ClimbTime_0 is the DragIndex 0 column, and this slot is ClimbIndex 0.5. Slot 0, set just
        ' above, is 0 like every column's slot 0. The ClimbIndex 0 shortcuts in the blended bands
        ' depend on that.
        ClimbTime_0(1) = 0.35
        ' Slots 0 to 4 of this column step by exactly 0.35, so at DragIndex 0 any ClimbIndex from
        ' 0 to 2 gives 0.7 × ClimbIndex. Slot 2 (ClimbIndex 1) is 0.7, and a blend at ClimbIndex
        ' 0.6 lands on 0.42 as well.
        ClimbTime_0(2) = 0.7
        ' Slot 3 is ClimbIndex 1.5, and 0.7 × 1.5 = 1.05, so this entry still lies on the straight
        ' line through the first rows.
        ClimbTime_0(3) = 1.05
        ' Slot 4 (ClimbIndex 2) at 1.4 is the last point of that straight line. The step into slot
        ' 5 is only 0.25, so the blended slope drops at ClimbIndex 2.
        ClimbTime_0(4) = 1.4
        ' Slot 5 (ClimbIndex 2.5) sits 0.25 above slot 4 and 0.25 below slot 6. The row pairs on
        ' both sides of ClimbIndex 2.5 therefore have the same slope, and the result has no bend
        ' at this row.
        ClimbTime_0(5) = 1.65
        ClimbTime_0(6) = 1.9
        ' From slot 6 to slot 10 each step is 0.3: 1.9, 2.2, 2.5, 2.8 and 3.1. Blends anywhere
        ' from ClimbIndex 3 to 5 at DragIndex 0 rise 0.6 per unit of ClimbIndex.
        ClimbTime_0(7) = 2.2
        ClimbTime_0(8) = 2.5
        ClimbTime_0(9) = 2.8
        ClimbTime_0(10) = 3.1
        ' Slot 11 (ClimbIndex 5.5) is 3.35, a step of 0.25 from slot 10, and slot 12 repeats that
        ' step to reach 3.6.
        ClimbTime_0(11) = 3.35
        ClimbTime_0(12) = 3.6
        ' Slots 13 and 14 return to steps of 0.3, reading 3.9 and 4.2.
        ClimbTime_0(13) = 3.9
        ClimbTime_0(14) = 4.2
        ' Slot 15 (ClimbIndex 7.5) is 4.48. The steps on either side are 0.28 and 0.27, and
        ' together they make the 0.55 rise from slot 14 to slot 16.
        ClimbTime_0(15) = 4.48
        ' Slot 16 (ClimbIndex 8) is 4.75, the last value below the flat 5.1. On this row the
        ' DragIndex 0 value is still just under the 4.8 held by the DragIndex 50 column.
        ClimbTime_0(16) = 4.75
        ' From slot 17 (ClimbIndex 8.5) through slot 26 this column holds 5.1. Any ClimbIndex from
        ' 8.5 to 13 at DragIndex 0 therefore returns 5.1 before temperature scaling.
        ClimbTime_0(17) = 5.1
        ' Below slot 17 every entry of this column is smaller than the DragIndex 50 entry on the
        ' same row. From slot 17 on it is larger, 5.1 against 4.8. Blends in the 0–50 band
        ' therefore rise with DragIndex up to ClimbIndex 8 and fall from ClimbIndex 8.5 on.
        ClimbTime_0(18) = 5.1
        ClimbTime_0(19) = 5.1
        ClimbTime_0(20) = 5.1
        ClimbTime_0(21) = 5.1
        ClimbTime_0(22) = 5.1
        ClimbTime_0(23) = 5.1
        ClimbTime_0(24) = 5.1
        ClimbTime_0(25) = 5.1
        ClimbTime_0(26) = 5.1

        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 5% bleed
        '------------------------------------------------------------------------------
        ClimbTime_5(0) = 0
        ' ClimbTime_5 starts its climb at 0.38 per half step, so at the same ClimbIndex it reads
        ' above ClimbTime_0 on the lower rows.
        ClimbTime_5(1) = 0.38
        ' Up to slot 8 the even slots of this column follow 0.75 × ClimbIndex. Slot 2 (ClimbIndex
        ' 1) is 0.75, slot 4 is 1.5, slot 6 is 2.25 and slot 8 is 3.
        ClimbTime_5(2) = 0.75
        ' The odd slots split each 0.75 rise into steps of 0.38 and 0.37, as in 0.75, 1.13, 1.5.
        ' The blended slope therefore changes by only 0.01 between neighbouring rows.
        ClimbTime_5(3) = 1.13
        ClimbTime_5(4) = 1.5
        ClimbTime_5(5) = 1.88
        ClimbTime_5(6) = 2.25
        ClimbTime_5(7) = 2.63
        ClimbTime_5(8) = 3
        ' Slot 9 (ClimbIndex 4.5) is 3.35. After slot 8 the step falls to 0.35 for two rows,
        ' giving 3.35 and 3.7.
        ClimbTime_5(9) = 3.35
        ClimbTime_5(10) = 3.7
        ' Slots 11 and 12 each rise 0.4, to 4.1 and 4.5, which is steeper than the two rows below
        ' them. The final step into the flat 4.8 is 0.3.
        ClimbTime_5(11) = 4.1
        ' On row 12 (ClimbIndex 6) this column holds 4.5, the DragIndex 100 column already holds
        ' its flat 4.8, and the DragIndex 150 column holds 4.75.
        ClimbTime_5(12) = 4.5
        ' From slot 13 (ClimbIndex 6.5) through slot 26 this column holds 4.8. Any ClimbIndex from
        ' 6.5 to 13 at DragIndex 50 returns 4.8.
        ClimbTime_5(13) = 4.8
        ClimbTime_5(14) = 4.8
        ClimbTime_5(15) = 4.8
        ClimbTime_5(16) = 4.8
        ClimbTime_5(17) = 4.8
        ClimbTime_5(18) = 4.8
        ClimbTime_5(19) = 4.8
        ClimbTime_5(20) = 4.8
        ClimbTime_5(21) = 4.8
        ClimbTime_5(22) = 4.8
        ClimbTime_5(23) = 4.8
        ClimbTime_5(24) = 4.8
        ClimbTime_5(25) = 4.8
        ClimbTime_5(26) = 4.8

        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 10% bleed
        '------------------------------------------------------------------------------
        ClimbTime_10(0) = 0
        ' ClimbTime_10 rises 0.4 per half step over its first four rows.
        ClimbTime_10(1) = 0.4
        ' Slots 0 to 4 step by 0.4, so at DragIndex 100 any ClimbIndex up to 2 gives 0.8 ×
        ' ClimbIndex. Slot 2, ClimbIndex 1, is 0.8.
        ClimbTime_10(2) = 0.8
        ClimbTime_10(3) = 1.2
        ClimbTime_10(4) = 1.6
        ' Slot 5 (ClimbIndex 2.5) is 1.98, a step of 0.38, and slot 6 adds 0.37 to reach 2.35.
        ClimbTime_10(5) = 1.98
        ClimbTime_10(6) = 2.35
        ' Slots 7 and 8 each rise 0.45, to 2.8 and 3.25. These are the steepest steps in this
        ' column.
        ClimbTime_10(7) = 2.8
        ClimbTime_10(8) = 3.25
        ' Slot 9 (ClimbIndex 4.5) is 3.68 and slot 10 is 4.1, steps of 0.43 and 0.42.
        ClimbTime_10(9) = 3.68
        ClimbTime_10(10) = 4.1
        ' Slot 11 (ClimbIndex 5.5) is 4.45. The step into it and the step out of it into the flat
        ' 4.8 are both 0.35.
        ClimbTime_10(11) = 4.45
        ' From slot 12 (ClimbIndex 6) through slot 26 this column holds 4.8. Any ClimbIndex from 6
        ' to 13 at DragIndex 100 returns 4.8.
        ClimbTime_10(12) = 4.8
        ClimbTime_10(13) = 4.8
        ClimbTime_10(14) = 4.8
        ClimbTime_10(15) = 4.8
        ClimbTime_10(16) = 4.8
        ClimbTime_10(17) = 4.8
        ClimbTime_10(18) = 4.8
        ClimbTime_10(19) = 4.8
        ClimbTime_10(20) = 4.8
        ClimbTime_10(21) = 4.8
        ClimbTime_10(22) = 4.8
        ClimbTime_10(23) = 4.8
        ClimbTime_10(24) = 4.8
        ClimbTime_10(25) = 4.8
        ClimbTime_10(26) = 4.8

        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 15% bleed
        '------------------------------------------------------------------------------
        ClimbTime_15(0) = 0
        ' ClimbTime_15 rises about 0.43 per half step at first; slot 1 is 0.43.
        ClimbTime_15(1) = 0.43
        ' As in the DragIndex 50 column, the even slots here follow a straight line up to slot 6.
        ' 0.85 × ClimbIndex gives 0.85, 1.7 and 2.55 at slots 2, 4 and 6.
        ClimbTime_15(2) = 0.85
        ' The odd slots split each 0.85 rise into 0.43 and then 0.42, as in 0.85, 1.28, 1.7.
        ClimbTime_15(3) = 1.28
        ClimbTime_15(4) = 1.7
        ClimbTime_15(5) = 2.13
        ClimbTime_15(6) = 2.55
        ClimbTime_15(7) = 3.03
        ' Slots 7 and 8 rise 0.48 and 0.47, to 3.03 and 3.5. These are the steepest steps in this
        ' column.
        ClimbTime_15(8) = 3.5
        ' Slot 9 (ClimbIndex 4.5) is 3.9 and slot 10 is 4.3, both steps of 0.4. A step of 0.45
        ' then reaches the flat 4.75.
        ClimbTime_15(9) = 3.9
        ClimbTime_15(10) = 4.3
        ' From slot 11 (ClimbIndex 5.5) through slot 26 this column holds 4.75. Any ClimbIndex
        ' from 5.5 to 13 at DragIndex 150 returns 4.75.
        ClimbTime_15(11) = 4.75
        ClimbTime_15(12) = 4.75
        ClimbTime_15(13) = 4.75
        ClimbTime_15(14) = 4.75
        ClimbTime_15(15) = 4.75
        ClimbTime_15(16) = 4.75
        ClimbTime_15(17) = 4.75
        ClimbTime_15(18) = 4.75
        ClimbTime_15(19) = 4.75
        ClimbTime_15(20) = 4.75
        ClimbTime_15(21) = 4.75
        ClimbTime_15(22) = 4.75
        ClimbTime_15(23) = 4.75
        ClimbTime_15(24) = 4.75
        ClimbTime_15(25) = 4.75
        ClimbTime_15(26) = 4.75

        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 20% bleed
        '------------------------------------------------------------------------------
        ClimbTime_20(0) = 0
        ' ClimbTime_20 rises 0.45 per half step over its first four rows.
        ClimbTime_20(1) = 0.45
        ' Slots 0 to 4 step by 0.45, so at DragIndex 200 any ClimbIndex up to 2 gives 0.9 ×
        ' ClimbIndex. Slot 2 is 0.9.
        ClimbTime_20(2) = 0.9
        ClimbTime_20(3) = 1.35
        ClimbTime_20(4) = 1.8
        ' Slot 5 (ClimbIndex 2.5) is 2.28 and slot 6 is 2.75, steps of 0.48 and 0.47.
        ClimbTime_20(5) = 2.28
        ClimbTime_20(6) = 2.75
        ' From slot 6 to slot 10 each step is 0.5: 3.25, 3.75, 4.25 and then the flat 4.75. So
        ' ClimbIndex 3 to 5 at DragIndex 200 rises by 1 per unit of ClimbIndex.
        ClimbTime_20(7) = 3.25
        ClimbTime_20(8) = 3.75
        ClimbTime_20(9) = 4.25
        ' From slot 10 (ClimbIndex 5) through slot 26 this column holds 4.75. Any ClimbIndex from
        ' 5 to 13 at DragIndex 200 returns 4.75.
        ClimbTime_20(10) = 4.75
        ClimbTime_20(11) = 4.75
        ClimbTime_20(12) = 4.75
        ClimbTime_20(13) = 4.75
        ClimbTime_20(14) = 4.75
        ClimbTime_20(15) = 4.75
        ClimbTime_20(16) = 4.75
        ClimbTime_20(17) = 4.75
        ClimbTime_20(18) = 4.75
        ClimbTime_20(19) = 4.75
        ClimbTime_20(20) = 4.75
        ClimbTime_20(21) = 4.75
        ClimbTime_20(22) = 4.75
        ClimbTime_20(23) = 4.75
        ClimbTime_20(24) = 4.75
        ClimbTime_20(25) = 4.75
        ClimbTime_20(26) = 4.75

        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 30% bleed
        '------------------------------------------------------------------------------
        ClimbTime_30(0) = 0
        ' ClimbTime_30 rises 0.55 per half step over its first four rows.
        ClimbTime_30(1) = 0.55
        ' Slots 0 to 4 step by 0.55, so at DragIndex 300 any ClimbIndex up to 2 gives 1.1 ×
        ' ClimbIndex. Slot 2, ClimbIndex 1, is 1.1.
        ClimbTime_30(2) = 1.1
        ClimbTime_30(3) = 1.65
        ClimbTime_30(4) = 2.2
        ' Slots 5 and 6 each rise 0.6, to 2.8 and 3.4.
        ClimbTime_30(5) = 2.8
        ClimbTime_30(6) = 3.4
        ' Slots 7 and 8 rise 0.55 each, to 3.95 and 4.5. Slot 9 then jumps 0.65 to 5.15, the
        ' largest single step in this column.
        ClimbTime_30(7) = 3.95
        ClimbTime_30(8) = 4.5
        ' Slot 9 here is 5.15, below the 5.4 of the DragIndex 400 column, while slot 10 is 5.75,
        ' above it. The two columns therefore cross between ClimbIndex 4.5 and 5.
        ClimbTime_30(9) = 5.15
        ' From slot 10 (ClimbIndex 5) through slot 26 this column holds 5.75, the largest value in
        ' any column.
        ClimbTime_30(10) = 5.75
        ClimbTime_30(11) = 5.75
        ClimbTime_30(12) = 5.75
        ClimbTime_30(13) = 5.75
        ClimbTime_30(14) = 5.75
        ClimbTime_30(15) = 5.75
        ClimbTime_30(16) = 5.75
        ClimbTime_30(17) = 5.75
        ClimbTime_30(18) = 5.75
        ClimbTime_30(19) = 5.75
        ClimbTime_30(20) = 5.75
        ClimbTime_30(21) = 5.75
        ClimbTime_30(22) = 5.75
        ClimbTime_30(23) = 5.75
        ClimbTime_30(24) = 5.75
        ClimbTime_30(25) = 5.75
        ClimbTime_30(26) = 5.75

        '------------------------------------------------------------------------------
        'Set the Afterburner climb times for 40% bleed
        '------------------------------------------------------------------------------
        ClimbTime_40(0) = 0
        ' ClimbTime_40 rises about 0.63 per half step at first; slot 1 is 0.63.
        ClimbTime_40(1) = 0.63
        ' Slot 2 (ClimbIndex 1) is 1.25, a step of 0.62 after the first step of 0.63.
        ClimbTime_40(2) = 1.25
        ' Slot 3 is 1.93, up 0.68, and slot 4 is 2.6, up 0.67.
        ClimbTime_40(3) = 1.93
        ClimbTime_40(4) = 2.6
        ' From slot 4 to slot 8 each step is 0.7: 3.3, 4, 4.7 and then the flat 5.4.
        ClimbTime_40(5) = 3.3
        ClimbTime_40(6) = 4
        ' Slot 7 (ClimbIndex 3.5) at 4.7 is the last value before this column turns flat at slot
        ' 8. That is earlier than any other column, whose flat values start between slots 10 and
        ' 17.
        ClimbTime_40(7) = 4.7
        ' From slot 8 (ClimbIndex 4) through slot 26 this column holds 5.4. Any ClimbIndex from 4
        ' to 13 at DragIndex 400 returns 5.4.
        ClimbTime_40(8) = 5.4
        ClimbTime_40(9) = 5.4
        ClimbTime_40(10) = 5.4
        ClimbTime_40(11) = 5.4
        ClimbTime_40(12) = 5.4
        ClimbTime_40(13) = 5.4
        ClimbTime_40(14) = 5.4
        ClimbTime_40(15) = 5.4
        ClimbTime_40(16) = 5.4
        ClimbTime_40(17) = 5.4
        ClimbTime_40(18) = 5.4
        ClimbTime_40(19) = 5.4
        ClimbTime_40(20) = 5.4
        ClimbTime_40(21) = 5.4
        ClimbTime_40(22) = 5.4
        ClimbTime_40(23) = 5.4
        ClimbTime_40(24) = 5.4
        ClimbTime_40(25) = 5.4
        ' At ClimbIndex 4 (slot 8) the seven columns read 2.5, 3, 3.25, 3.5, 3.75, 4.5 and 5.4,
        ' rising with DragIndex. At ClimbIndex 6 (slot 12) they read 3.6, 4.5, 4.8, 4.75, 4.75,
        ' 5.75 and 5.4, which is not in DragIndex order. A blended band can therefore rise with
        ' DragIndex on one row and fall on another.
        ClimbTime_40(26) = 5.4

        '------------------------------------------------------------------------------
        'Check to see if the Drag Index is 0 percent
        '------------------------------------------------------------------------------
        If DragIndex = 0 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' Slot 0 is 0 in every column, so ClimbIndex 0 gives 0. The percentage temperature
                ' scaling leaves 0 unchanged.
                ABClimbTime_PN = ClimbTime_0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Subtracting the row start and dividing by the 0.5 row width maps the open
                ' interval (0, 0.5) onto a fraction t between 0 and 1.
                TmpReal = (ClimbIndex - 0) / 0.5
                ' The climb-direction blend a − (a − b) × t is the same as a + (b − a) × t.
                ' ClimbIndex 0.25 gives t = 0.5, and 0 − (0 − 0.35) × 0.5 = 0.175.
                ABClimbTime_PN = ClimbTime_0(0) - (ClimbTime_0(0) - ClimbTime_0(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ' An exact-row branch and the open-interval branches on either side give the same
                ' value at the shared boundary. A ClimbIndex that misses 0.5 by a rounding step
                ' still gets a result within rounding of slot 1, so the strict equality tests
                ' cause no jump.
                ABClimbTime_PN = ClimbTime_0(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For ClimbIndex between 0.5 and 1, subtracting 0.5 puts the row start at t = 0
                ' and dividing by the 0.5 row width puts the next row at t = 1. ClimbIndex 0.9
                ' gives (0.9 − 0.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives t = 0.5, and 0.35 − (0.35 − 0.7) × 0.5 = 0.525.
                ABClimbTime_PN = ClimbTime_0(1) - (ClimbTime_0(1) - ClimbTime_0(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex exactly 1 reads slot 2 (0.7) with no fraction. The open-interval
                ' branch above tends to the same 0.7 as its t approaches 1, so the two agree at
                ' this row.
                ABClimbTime_PN = ClimbTime_0(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.4 gives (1.4 − 1) / 0.5 = 0.8. The blend two lines down then
                ' returns 0.7 − (0.7 − 1.05) × 0.8 = 0.98, which equals 0.7 × 1.4 because the
                ' first rows lie on one straight line.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' ClimbIndex 1.2 gives t = 0.4, and 0.7 − (0.7 − 1.05) × 0.4 = 0.84.
                ABClimbTime_PN = ClimbTime_0(2) - (ClimbTime_0(2) - ClimbTime_0(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 returns slot 3, 1.05. That is the same number, 0.7 × 1.5, that
                ' the blends on either side approach at their shared edge.
                ABClimbTime_PN = ClimbTime_0(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex 1.6 gives t = (1.6 − 1.5) / 0.5 = 0.2 for the row pair at ClimbIndex
                ' 1.5 and 2.
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' With t = 0.2 this gives 1.05 − (1.05 − 1.4) × 0.2 = 1.12. The bracket is
                ' negative, so subtracting it raises the result above slot 3.
                ABClimbTime_PN = ClimbTime_0(3) - (ClimbTime_0(3) - ClimbTime_0(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 returns slot 4, 1.4, the last row on the line that rises 0.35 per
                ' step.
                ABClimbTime_PN = ClimbTime_0(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' Every interval branch derives t this way. The literal subtracted here must equal
                ' the lower bound tested on the ElseIf line above, or t would not start at 0 on
                ' the row.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives t = 0.5, and 1.4 − (1.4 − 1.65) × 0.5 = 1.525. From slot 4
                ' on, the rows here climb by 0.25 or 0.3 per step instead of 0.35.
                ABClimbTime_PN = ClimbTime_0(4) - (ClimbTime_0(4) - ClimbTime_0(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 returns slot 5, 1.65. The blends from the 2–2.5 and 2.5–3 cells
                ' both meet this value at their shared edge.
                ABClimbTime_PN = ClimbTime_0(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' ClimbIndex 2.8 gives t = (2.8 − 2.5) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' With t = 0.6 the blend is 1.65 − (1.65 − 1.9) × 0.6 = 1.8.
                ABClimbTime_PN = ClimbTime_0(5) - (ClimbTime_0(5) - ClimbTime_0(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 returns slot 6, 1.9. Here the column moves from steps of 0.25 to
                ' steps of 0.3.
                ABClimbTime_PN = ClimbTime_0(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex 3.25 gives t = 0.5, halfway between the rows at 3 and 3.5.
                TmpReal = (ClimbIndex - 3) / 0.5
                ' With t = 0.5 the blend is 1.9 − (1.9 − 2.2) × 0.5 = 2.05, the midpoint of slots
                ' 6 and 7.
                ABClimbTime_PN = ClimbTime_0(6) - (ClimbTime_0(6) - ClimbTime_0(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ABClimbTime_PN = ClimbTime_0(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' ClimbIndex 3.6 gives t = (3.6 − 3.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' With t = 0.2 the blend is 2.2 − (2.2 − 2.5) × 0.2 = 2.26.
                ABClimbTime_PN = ClimbTime_0(7) - (ClimbTime_0(7) - ClimbTime_0(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 returns slot 8, 2.5.
                ABClimbTime_PN = ClimbTime_0(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' ClimbIndex 4.4 gives t = (4.4 − 4) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 4) / 0.5
                ' With t = 0.8 the blend is 2.5 − (2.5 − 2.8) × 0.8 = 2.74.
                ABClimbTime_PN = ClimbTime_0(8) - (ClimbTime_0(8) - ClimbTime_0(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ABClimbTime_PN = ClimbTime_0(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' ClimbIndex 4.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ' With t = 0.5 the blend is 2.8 − (2.8 − 3.1) × 0.5 = 2.95.
                ABClimbTime_PN = ClimbTime_0(9) - (ClimbTime_0(9) - ClimbTime_0(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 returns slot 10, 3.1, the last row of the run of 0.3 steps.
                ABClimbTime_PN = ClimbTime_0(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' ClimbIndex 5.1 gives t = (5.1 − 5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 5) / 0.5
                ' With t = 0.2 the blend is 3.1 − (3.1 − 3.35) × 0.2 = 3.15.
                ABClimbTime_PN = ClimbTime_0(10) - (ClimbTime_0(10) - ClimbTime_0(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ABClimbTime_PN = ClimbTime_0(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' ClimbIndex 5.9 gives t = (5.9 − 5.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ' With t = 0.8 the blend is 3.35 − (3.35 − 3.6) × 0.8 = 3.55.
                ABClimbTime_PN = ClimbTime_0(11) - (ClimbTime_0(11) - ClimbTime_0(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_0(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' ClimbIndex 6.3 gives t = (6.3 − 6) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 6) / 0.5
                ' With t = 0.6 the blend is 3.6 − (3.6 − 3.9) × 0.6 = 3.78.
                ABClimbTime_PN = ClimbTime_0(12) - (ClimbTime_0(12) - ClimbTime_0(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_0(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' ClimbIndex 6.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ' With t = 0.5 the blend is 3.9 − (3.9 − 4.2) × 0.5 = 4.05.
                ABClimbTime_PN = ClimbTime_0(13) - (ClimbTime_0(13) - ClimbTime_0(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_0(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ' ClimbIndex 7.2 gives t = (7.2 − 7) / 0.5 = 0.4.
                TmpReal = (ClimbIndex - 7) / 0.5
                ' With t = 0.4 the blend is 4.2 − (4.2 − 4.48) × 0.4 = 4.312.
                ABClimbTime_PN = ClimbTime_0(14) - (ClimbTime_0(14) - ClimbTime_0(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_0(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ' ClimbIndex 7.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ' With t = 0.5 the blend is 4.48 − (4.48 − 4.75) × 0.5 = 4.615.
                ABClimbTime_PN = ClimbTime_0(15) - (ClimbTime_0(15) - ClimbTime_0(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ' ClimbIndex 8 returns slot 16, 4.75, the last value before this column turns
                ' flat.
                ABClimbTime_PN = ClimbTime_0(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ' ClimbIndex 8.25 gives t = 0.5, and 4.75 − (4.75 − 5.1) × 0.5 = 4.925. This is
                ' the last row pair in this column where the value still changes.
                ABClimbTime_PN = ClimbTime_0(16) - (ClimbTime_0(16) - ClimbTime_0(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ' ClimbIndex 8.5 returns slot 17, 5.1, the first of the flat entries. Every exact
                ' row from here to 13 in this band returns 5.1.
                ABClimbTime_PN = ClimbTime_0(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ' Slots 17 and 18 are both 5.1, so the blend returns 5.1 for any t. The same holds
                ' for every later pair in this column.
                ABClimbTime_PN = ClimbTime_0(17) - (ClimbTime_0(17) - ClimbTime_0(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_0(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_0(18) - (ClimbTime_0(18) - ClimbTime_0(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_0(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_0(19) - (ClimbTime_0(19) - ClimbTime_0(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_0(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_0(20) - (ClimbTime_0(20) - ClimbTime_0(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_0(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_0(21) - (ClimbTime_0(21) - ClimbTime_0(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_0(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_0(22) - (ClimbTime_0(22) - ClimbTime_0(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_0(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_0(23) - (ClimbTime_0(23) - ClimbTime_0(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_0(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_0(24) - (ClimbTime_0(24) - ClimbTime_0(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_0(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_0(25) - (ClimbTime_0(25) - ClimbTime_0(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 is the last row. A value even slightly above it, such as 13.0001,
                ' matches no branch and leaves the result at 0.
                ABClimbTime_PN = ClimbTime_0(26)
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is greater than 0 percent and less than 5 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            'Calculate the interpolation factor
            TmpRealInterp = (DragIndex - 0) / 50
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' The drag fraction set just above is (DragIndex − 0) / 50, so DragIndex 10 gives
                ' 0.2. Visual Basic "/" returns a Double even for two Integer operands, so 10 / 50
                ' is 0.2 and not 0. Integer division "\" would turn every fraction in these bands
                ' into 0. ClimbIndex 0 returns ClimbTime_0(0) without blending. That matches a
                ' blend only because every column holds 0 at slot 0.
                ABClimbTime_PN = ClimbTime_0(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Between two rows and two columns at once, the call passes: the cell's lower
                ' ClimbIndex (0), the 0.5 row width, the input ClimbIndex, the lower row's values
                ' for DragIndex 0 and 50, the upper row's values for the same pair, and the drag
                ' fraction. The lower-bound literal must match the row indices passed beside it,
                ' here 0 with slots 0 and 1.
                ABClimbTime_PN = Interpolate(0, 0.5, ClimbIndex, _
                                             ClimbTime_0(0), ClimbTime_5(0), _
                                             ClimbTime_0(1), ClimbTime_5(1), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 0.5 Then
                ' On an exact row only the drag direction needs blending: low + (high − low) ×
                ' fraction. ClimbIndex 0.5 at DragIndex 10 gives 0.35 + (0.38 − 0.35) × 0.2 =
                ' 0.356.
                ABClimbTime_PN = ClimbTime_0(1) + (ClimbTime_5(1) - ClimbTime_0(1)) * TmpRealInterp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' At DragIndex 20 (fraction 0.4) and ClimbIndex 0.8 this call receives lower bound
                ' 0.5, width 0.5, ClimbIndex 0.8, the lower-row corners 0.35 and 0.38, the
                ' upper-row corners 0.7 and 0.75, and fraction 0.4. The value it returns is used
                ' as the table result.
                ABClimbTime_PN = Interpolate(0.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(1), ClimbTime_5(1), _
                                             ClimbTime_0(2), ClimbTime_5(2), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 25 uses fraction 0.5, giving 0.7 + (0.75 − 0.7) × 0.5
                ' = 0.725.
                ABClimbTime_PN = ClimbTime_0(2) + (ClimbTime_5(2) - ClimbTime_0(2)) * TmpRealInterp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' For ClimbIndex 1.2 at DragIndex 5 (fraction 0.1) this cell passes lower bound 1.
                ' The lower row is slot 2 (0.7, 0.75) and the upper row slot 3 (1.05, 1.13).
                ABClimbTime_PN = Interpolate(1, 0.5, ClimbIndex, _
                                             ClimbTime_0(2), ClimbTime_5(2), _
                                             ClimbTime_0(3), ClimbTime_5(3), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 30 (fraction 0.6) gives 1.05 + (1.13 − 1.05) × 0.6 =
                ' 1.098.
                ABClimbTime_PN = ClimbTime_0(3) + (ClimbTime_5(3) - ClimbTime_0(3)) * TmpRealInterp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' This cell passes lower bound 1.5, with slot 3 (1.05, 1.13) as the lower row and
                ' slot 4 (1.4, 1.5) as the upper.
                ABClimbTime_PN = Interpolate(1.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(3), ClimbTime_5(3), _
                                             ClimbTime_0(4), ClimbTime_5(4), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 10 (fraction 0.2) gives 1.4 + (1.5 − 1.4) × 0.2 =
                ' 1.42.
                ABClimbTime_PN = ClimbTime_0(4) + (ClimbTime_5(4) - ClimbTime_0(4)) * TmpRealInterp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' This cell passes lower bound 2, with slot 4 (1.4, 1.5) and slot 5 (1.65, 1.88).
                ' Across it the DragIndex 50 column rises 0.38 while the DragIndex 0 column rises
                ' only 0.25.
                ABClimbTime_PN = Interpolate(2, 0.5, ClimbIndex, _
                                             ClimbTime_0(4), ClimbTime_5(4), _
                                             ClimbTime_0(5), ClimbTime_5(5), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 40 (fraction 0.8) gives 1.65 + (1.88 − 1.65) × 0.8 =
                ' 1.834.
                ABClimbTime_PN = ClimbTime_0(5) + (ClimbTime_5(5) - ClimbTime_0(5)) * TmpRealInterp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' This cell passes lower bound 2.5, with slot 5 (1.65, 1.88) and slot 6 (1.9,
                ' 2.25).
                ABClimbTime_PN = Interpolate(2.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(5), ClimbTime_5(5), _
                                             ClimbTime_0(6), ClimbTime_5(6), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 25 (fraction 0.5) gives 1.9 + (2.25 − 1.9) × 0.5 =
                ' 2.075.
                ABClimbTime_PN = ClimbTime_0(6) + (ClimbTime_5(6) - ClimbTime_0(6)) * TmpRealInterp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' This cell passes lower bound 3, with slot 6 (1.9, 2.25) and slot 7 (2.2, 2.63).
                ABClimbTime_PN = Interpolate(3, 0.5, ClimbIndex, _
                                             ClimbTime_0(6), ClimbTime_5(6), _
                                             ClimbTime_0(7), ClimbTime_5(7), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 20 (fraction 0.4) gives 2.2 + (2.63 − 2.2) × 0.4 =
                ' 2.372.
                ABClimbTime_PN = ClimbTime_0(7) + (ClimbTime_5(7) - ClimbTime_0(7)) * TmpRealInterp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' For ClimbIndex 3.7 at DragIndex 35 (fraction 0.7) the call gets lower bound 3.5,
                ' slot 7 (2.2, 2.63), slot 8 (2.5, 3) and fraction 0.7.
                ABClimbTime_PN = Interpolate(3.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(7), ClimbTime_5(7), _
                                             ClimbTime_0(8), ClimbTime_5(8), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 45 (fraction 0.9) gives 2.5 + (3 − 2.5) × 0.9 = 2.95.
                ABClimbTime_PN = ClimbTime_0(8) + (ClimbTime_5(8) - ClimbTime_0(8)) * TmpRealInterp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' This cell passes lower bound 4, with slot 8 (2.5, 3) and slot 9 (2.8, 3.35).
                ABClimbTime_PN = Interpolate(4, 0.5, ClimbIndex, _
                                             ClimbTime_0(8), ClimbTime_5(8), _
                                             ClimbTime_0(9), ClimbTime_5(9), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 10 (fraction 0.2) gives 2.8 + (3.35 − 2.8) × 0.2 =
                ' 2.91.
                ABClimbTime_PN = ClimbTime_0(9) + (ClimbTime_5(9) - ClimbTime_0(9)) * TmpRealInterp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' This cell passes lower bound 4.5, with slot 9 (2.8, 3.35) and slot 10 (3.1,
                ' 3.7).
                ABClimbTime_PN = Interpolate(4.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(9), ClimbTime_5(9), _
                                             ClimbTime_0(10), ClimbTime_5(10), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 30 (fraction 0.6) gives 3.1 + (3.7 − 3.1) × 0.6 =
                ' 3.46.
                ABClimbTime_PN = ClimbTime_0(10) + (ClimbTime_5(10) - ClimbTime_0(10)) * TmpRealInterp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' This cell passes lower bound 5, with slot 10 (3.1, 3.7) and slot 11 (3.35, 4.1).
                ABClimbTime_PN = Interpolate(5, 0.5, ClimbIndex, _
                                             ClimbTime_0(10), ClimbTime_5(10), _
                                             ClimbTime_0(11), ClimbTime_5(11), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 at DragIndex 25 gives 3.35 + (4.1 − 3.35) × 0.5 = 3.725.
                ABClimbTime_PN = ClimbTime_0(11) + (ClimbTime_5(11) - ClimbTime_0(11)) * TmpRealInterp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' This cell passes lower bound 5.5, with slot 11 (3.35, 4.1) and slot 12 (3.6,
                ' 4.5). The gap between the two columns widens from 0.75 to 0.9 across it.
                ABClimbTime_PN = Interpolate(5.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(11), ClimbTime_5(11), _
                                             ClimbTime_0(12), ClimbTime_5(12), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 at DragIndex 40 uses fraction 0.8, giving 3.6 + (4.5 − 3.6) × 0.8 =
                ' 4.32.
                ABClimbTime_PN = ClimbTime_0(12) + (ClimbTime_5(12) - ClimbTime_0(12)) * TmpRealInterp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' This cell passes lower bound 6, with slot 12 (3.6, 4.5) and slot 13 (3.9, 4.8).
                ' Slot 13 is the first flat entry of the DragIndex 50 column.
                ABClimbTime_PN = Interpolate(6, 0.5, ClimbIndex, _
                                             ClimbTime_0(12), ClimbTime_5(12), _
                                             ClimbTime_0(13), ClimbTime_5(13), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6.5 Then
                ' ClimbIndex 6.5 at DragIndex 20 (fraction 0.4) gives 3.9 + (4.8 − 3.9) × 0.4 =
                ' 4.26.
                ABClimbTime_PN = ClimbTime_0(13) + (ClimbTime_5(13) - ClimbTime_0(13)) * TmpRealInterp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' This cell passes lower bound 6.5, with slot 13 (3.9, 4.8) and slot 14 (4.2,
                ' 4.8). The upper drag column is flat across this cell while the lower one still
                ' rises.
                ABClimbTime_PN = Interpolate(6.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(13), ClimbTime_5(13), _
                                             ClimbTime_0(14), ClimbTime_5(14), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7 Then
                ' ClimbIndex 7 at DragIndex 35 (fraction 0.7) gives 4.2 + (4.8 − 4.2) × 0.7 =
                ' 4.62.
                ABClimbTime_PN = ClimbTime_0(14) + (ClimbTime_5(14) - ClimbTime_0(14)) * TmpRealInterp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ABClimbTime_PN = Interpolate(7, 0.5, ClimbIndex, _
                                             ClimbTime_0(14), ClimbTime_5(14), _
                                             ClimbTime_0(15), ClimbTime_5(15), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7.5 Then
                ' ClimbIndex 7.5 at DragIndex 40 (fraction 0.8) gives 4.48 + (4.8 − 4.48) × 0.8 =
                ' 4.736.
                ABClimbTime_PN = ClimbTime_0(15) + (ClimbTime_5(15) - ClimbTime_0(15)) * TmpRealInterp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ' This cell passes lower bound 7.5, with slot 15 (4.48, 4.8) and slot 16 (4.75,
                ' 4.8).
                ABClimbTime_PN = Interpolate(7.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(15), ClimbTime_5(15), _
                                             ClimbTime_0(16), ClimbTime_5(16), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8 Then
                ' On this row the two columns differ by only 0.05. ClimbIndex 8 at DragIndex 30
                ' gives 4.75 + (4.8 − 4.75) × 0.6 = 4.78.
                ABClimbTime_PN = ClimbTime_0(16) + (ClimbTime_5(16) - ClimbTime_0(16)) * TmpRealInterp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ' This cell passes lower bound 8, with slot 16 (4.75, 4.8) and slot 17 (5.1, 4.8).
                ' The two drag columns swap order between its lower and upper rows.
                ABClimbTime_PN = Interpolate(8, 0.5, ClimbIndex, _
                                             ClimbTime_0(16), ClimbTime_5(16), _
                                             ClimbTime_0(17), ClimbTime_5(17), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8.5 Then
                ' This is the first exact row where the blend falls as DragIndex rises. ClimbIndex
                ' 8.5 at DragIndex 10 gives 5.1 + (4.8 − 5.1) × 0.2 = 5.04.
                ABClimbTime_PN = ClimbTime_0(17) + (ClimbTime_5(17) - ClimbTime_0(17)) * TmpRealInterp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ' From this cell on, both rows pass the same pair, 5.1 for DragIndex 0 and 4.8 for
                ' DragIndex 50, and only the lower-bound literal and slot numbers change.
                ABClimbTime_PN = Interpolate(8.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(17), ClimbTime_5(17), _
                                             ClimbTime_0(18), ClimbTime_5(18), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_0(18) + (ClimbTime_5(18) - ClimbTime_0(18)) * TmpRealInterp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ABClimbTime_PN = Interpolate(9, 0.5, ClimbIndex, _
                                             ClimbTime_0(18), ClimbTime_5(18), _
                                             ClimbTime_0(19), ClimbTime_5(19), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9.5 Then
                ' Slots 17 to 26 hold the same pair 5.1 and 4.8. Every exact row from 8.5 to 13 in
                ' this band therefore gives 5.1 − 0.3 × fraction, and DragIndex 40 gives 4.86.
                ABClimbTime_PN = ClimbTime_0(19) + (ClimbTime_5(19) - ClimbTime_0(19)) * TmpRealInterp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ABClimbTime_PN = Interpolate(9.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(19), ClimbTime_5(19), _
                                             ClimbTime_0(20), ClimbTime_5(20), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10 Then
                ' DragIndex 49, the largest value in this band, gives fraction 0.98 and 5.1 − 0.3
                ' × 0.98 = 4.806. That is close to the 4.8 returned at DragIndex 50.
                ABClimbTime_PN = ClimbTime_0(20) + (ClimbTime_5(20) - ClimbTime_0(20)) * TmpRealInterp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ABClimbTime_PN = Interpolate(10, 0.5, ClimbIndex, _
                                             ClimbTime_0(20), ClimbTime_5(20), _
                                             ClimbTime_0(21), ClimbTime_5(21), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_0(21) + (ClimbTime_5(21) - ClimbTime_0(21)) * TmpRealInterp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ABClimbTime_PN = Interpolate(10.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(21), ClimbTime_5(21), _
                                             ClimbTime_0(22), ClimbTime_5(22), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_0(22) + (ClimbTime_5(22) - ClimbTime_0(22)) * TmpRealInterp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ABClimbTime_PN = Interpolate(11, 0.5, ClimbIndex, _
                                             ClimbTime_0(22), ClimbTime_5(22), _
                                             ClimbTime_0(23), ClimbTime_5(23), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_0(23) + (ClimbTime_5(23) - ClimbTime_0(23)) * TmpRealInterp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ABClimbTime_PN = Interpolate(11.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(23), ClimbTime_5(23), _
                                             ClimbTime_0(24), ClimbTime_5(24), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12 Then
                ' DragIndex 1, the smallest value in this band, gives fraction 0.02 and 5.1 −
                ' 0.006 = 5.094, close to the 5.1 returned at DragIndex 0.
                ABClimbTime_PN = ClimbTime_0(24) + (ClimbTime_5(24) - ClimbTime_0(24)) * TmpRealInterp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ABClimbTime_PN = Interpolate(12, 0.5, ClimbIndex, _
                                             ClimbTime_0(24), ClimbTime_5(24), _
                                             ClimbTime_0(25), ClimbTime_5(25), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_0(25) + (ClimbTime_5(25) - ClimbTime_0(25)) * TmpRealInterp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ' The last cell passes lower bound 12.5 with slots 25 and 26. Both columns are
                ' flat there, so the result depends only on the drag fraction.
                ABClimbTime_PN = Interpolate(12.5, 0.5, ClimbIndex, _
                                             ClimbTime_0(25), ClimbTime_5(25), _
                                             ClimbTime_0(26), ClimbTime_5(26), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 13 Then
                ' At the top rows, the DragIndex 0 column (5.1) is larger than the DragIndex 50
                ' column (4.8). Blended values here therefore fall as DragIndex rises. ClimbIndex
                ' 13 at DragIndex 25 gives 5.1 + (4.8 − 5.1) × 0.5 = 4.95.
                ABClimbTime_PN = ClimbTime_0(26) + (ClimbTime_5(26) - ClimbTime_0(26)) * TmpRealInterp
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is 5 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex = 50 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' At exactly 50 the ClimbTime_5 column is read directly. The neighbouring bands
                ' agree with it at the edge: the 0–50 blend reaches fraction 1 and the 50–100
                ' blend starts at fraction 0, both giving ClimbTime_5. So the result does not jump
                ' at DragIndex 50.
                ABClimbTime_PN = ClimbTime_5(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                TmpReal = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.3 gives t = 0.6, and 0 − (0 − 0.38) × 0.6 = 0.228.
                ABClimbTime_PN = ClimbTime_5(0) - (ClimbTime_5(0) - ClimbTime_5(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ' Slot 1 of this column is 0.38, slightly above the 0.35 at DragIndex 0.
                ABClimbTime_PN = ClimbTime_5(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' ClimbIndex 0.6 gives t = (0.6 − 0.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' With t = 0.2 the blend is 0.38 − (0.38 − 0.75) × 0.2 = 0.454.
                ABClimbTime_PN = ClimbTime_5(1) - (ClimbTime_5(1) - ClimbTime_5(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 returns slot 2, 0.75, which equals 0.75 × 1 on the straight line
                ' the even slots follow.
                ABClimbTime_PN = ClimbTime_5(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.4 gives t = (1.4 − 1) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' With t = 0.8 the blend is 0.75 − (0.75 − 1.13) × 0.8 = 1.054.
                ABClimbTime_PN = ClimbTime_5(2) - (ClimbTime_5(2) - ClimbTime_5(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 returns slot 3, 1.13.
                ABClimbTime_PN = ClimbTime_5(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex 1.9 gives t = (1.9 − 1.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' With t = 0.8 the blend is 1.13 − (1.13 − 1.5) × 0.8 = 1.426.
                ABClimbTime_PN = ClimbTime_5(3) - (ClimbTime_5(3) - ClimbTime_5(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ABClimbTime_PN = ClimbTime_5(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.1 gives t = (2.1 − 2) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' With t = 0.2 the blend is 1.5 − (1.5 − 1.88) × 0.2 = 1.576.
                ABClimbTime_PN = ClimbTime_5(4) - (ClimbTime_5(4) - ClimbTime_5(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 returns slot 5, 1.88.
                ABClimbTime_PN = ClimbTime_5(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives t = 0.5, and 1.88 − (1.88 − 2.25) × 0.5 = 2.065.
                ABClimbTime_PN = ClimbTime_5(5) - (ClimbTime_5(5) - ClimbTime_5(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 returns slot 6, 2.25, which is 0.75 × 3.
                ABClimbTime_PN = ClimbTime_5(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex 3.4 gives t = (3.4 − 3) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 3) / 0.5
                ' With t = 0.8 the blend is 2.25 − (2.25 − 2.63) × 0.8 = 2.554.
                ABClimbTime_PN = ClimbTime_5(6) - (ClimbTime_5(6) - ClimbTime_5(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ABClimbTime_PN = ClimbTime_5(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' ClimbIndex 3.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' With t = 0.5 the blend is 2.63 − (2.63 − 3) × 0.5 = 2.815.
                ABClimbTime_PN = ClimbTime_5(7) - (ClimbTime_5(7) - ClimbTime_5(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 returns slot 8, 3, the last entry on the 0.75 × ClimbIndex line.
                ABClimbTime_PN = ClimbTime_5(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' ClimbIndex 4.2 gives t = (4.2 − 4) / 0.5 = 0.4.
                TmpReal = (ClimbIndex - 4) / 0.5
                ' With t = 0.4 the blend is 3 − (3 − 3.35) × 0.4 = 3.14.
                ABClimbTime_PN = ClimbTime_5(8) - (ClimbTime_5(8) - ClimbTime_5(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 returns slot 9, 3.35.
                ABClimbTime_PN = ClimbTime_5(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' ClimbIndex 4.6 gives t = (4.6 − 4.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ' With t = 0.2 the blend is 3.35 − (3.35 − 3.7) × 0.2 = 3.42.
                ABClimbTime_PN = ClimbTime_5(9) - (ClimbTime_5(9) - ClimbTime_5(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ABClimbTime_PN = ClimbTime_5(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' ClimbIndex 5.3 gives t = (5.3 − 5) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 5) / 0.5
                ' With t = 0.6 the blend is 3.7 − (3.7 − 4.1) × 0.6 = 3.94.
                ABClimbTime_PN = ClimbTime_5(10) - (ClimbTime_5(10) - ClimbTime_5(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 returns slot 11, 4.1.
                ABClimbTime_PN = ClimbTime_5(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.75 gives t = 0.5, and 4.1 − (4.1 − 4.5) × 0.5 = 4.3.
                ABClimbTime_PN = ClimbTime_5(11) - (ClimbTime_5(11) - ClimbTime_5(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 returns slot 12, 4.5, the last entry below the flat 4.8.
                ABClimbTime_PN = ClimbTime_5(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                TmpReal = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 gives t = 0.5, and 4.5 − (4.5 − 4.8) × 0.5 = 4.65. This is the
                ' last pair in this column with differing values.
                ABClimbTime_PN = ClimbTime_5(12) - (ClimbTime_5(12) - ClimbTime_5(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ' From ClimbIndex 6.5 on every slot here is 4.8, so this and all later branches of
                ' the band return 4.8.
                ABClimbTime_PN = ClimbTime_5(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' From here on both slots in each pair are 4.8, so TmpReal multiplies a zero
                ' difference and the result is 4.8 for any ClimbIndex in the cell.
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(13) - (ClimbTime_5(13) - ClimbTime_5(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_5(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                TmpReal = (ClimbIndex - 7) / 0.5
                ABClimbTime_PN = ClimbTime_5(14) - (ClimbTime_5(14) - ClimbTime_5(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_5(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(15) - (ClimbTime_5(15) - ClimbTime_5(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_5(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ABClimbTime_PN = ClimbTime_5(16) - (ClimbTime_5(16) - ClimbTime_5(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_5(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(17) - (ClimbTime_5(17) - ClimbTime_5(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_5(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_5(18) - (ClimbTime_5(18) - ClimbTime_5(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_5(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(19) - (ClimbTime_5(19) - ClimbTime_5(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_5(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_5(20) - (ClimbTime_5(20) - ClimbTime_5(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_5(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(21) - (ClimbTime_5(21) - ClimbTime_5(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_5(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_5(22) - (ClimbTime_5(22) - ClimbTime_5(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_5(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(23) - (ClimbTime_5(23) - ClimbTime_5(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_5(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_5(24) - (ClimbTime_5(24) - ClimbTime_5(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_5(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_5(25) - (ClimbTime_5(25) - ClimbTime_5(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 50 returns 4.8 before temperature scaling.
                ABClimbTime_PN = ClimbTime_5(26)
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is greater than 5 percent and less than 10 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            'Calculate the interpolation factor
            TmpRealInterp = (DragIndex - 50) / 50
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' The fraction is (DragIndex − 50) / 50. Subtracting the lower column makes it 0
                ' at 50 and 1 at 100, and DragIndex 75 gives 0.5. ClimbIndex 0 returns slot 0 of
                ' ClimbTime_5, which is 0 as in ClimbTime_10.
                ABClimbTime_PN = ClimbTime_5(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument pattern as the 0–50 band, with ClimbTime_5 as the lower drag
                ' column and ClimbTime_10 as the upper.
                ABClimbTime_PN = Interpolate(0, 0.5, ClimbIndex, _
                                             ClimbTime_5(0), ClimbTime_10(0), _
                                             ClimbTime_5(1), ClimbTime_10(1), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 75 gives 0.38 + (0.4 − 0.38) × 0.5 = 0.39.
                ABClimbTime_PN = ClimbTime_5(1) + (ClimbTime_10(1) - ClimbTime_5(1)) * TmpRealInterp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' At DragIndex 55 (fraction 0.1) and ClimbIndex 0.7 this call gets lower bound
                ' 0.5, slot 1 (0.38, 0.4) as the lower row, slot 2 (0.75, 0.8) as the upper row,
                ' and fraction 0.1.
                ABClimbTime_PN = Interpolate(0.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(1), ClimbTime_10(1), _
                                             ClimbTime_5(2), ClimbTime_10(2), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 60 (fraction 0.2) gives 0.75 + (0.8 − 0.75) × 0.2 =
                ' 0.76.
                ABClimbTime_PN = ClimbTime_5(2) + (ClimbTime_10(2) - ClimbTime_5(2)) * TmpRealInterp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' This cell passes lower bound 1, with slot 2 (0.75, 0.8) and slot 3 (1.13, 1.2).
                ABClimbTime_PN = Interpolate(1, 0.5, ClimbIndex, _
                                             ClimbTime_5(2), ClimbTime_10(2), _
                                             ClimbTime_5(3), ClimbTime_10(3), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 80 (fraction 0.6) gives 1.13 + (1.2 − 1.13) × 0.6 =
                ' 1.172.
                ABClimbTime_PN = ClimbTime_5(3) + (ClimbTime_10(3) - ClimbTime_5(3)) * TmpRealInterp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' This cell passes lower bound 1.5, with slot 3 (1.13, 1.2) and slot 4 (1.5, 1.6).
                ABClimbTime_PN = Interpolate(1.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(3), ClimbTime_10(3), _
                                             ClimbTime_5(4), ClimbTime_10(4), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 75 (fraction 0.5) gives 1.5 + (1.6 − 1.5) × 0.5 =
                ' 1.55.
                ABClimbTime_PN = ClimbTime_5(4) + (ClimbTime_10(4) - ClimbTime_5(4)) * TmpRealInterp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ABClimbTime_PN = Interpolate(2, 0.5, ClimbIndex, _
                                             ClimbTime_5(4), ClimbTime_10(4), _
                                             ClimbTime_5(5), ClimbTime_10(5), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 90 (fraction 0.8) gives 1.88 + (1.98 − 1.88) × 0.8 =
                ' 1.96.
                ABClimbTime_PN = ClimbTime_5(5) + (ClimbTime_10(5) - ClimbTime_5(5)) * TmpRealInterp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ABClimbTime_PN = Interpolate(2.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(5), ClimbTime_10(5), _
                                             ClimbTime_5(6), ClimbTime_10(6), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 70 (fraction 0.4) gives 2.25 + (2.35 − 2.25) × 0.4 =
                ' 2.29.
                ABClimbTime_PN = ClimbTime_5(6) + (ClimbTime_10(6) - ClimbTime_5(6)) * TmpRealInterp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ABClimbTime_PN = Interpolate(3, 0.5, ClimbIndex, _
                                             ClimbTime_5(6), ClimbTime_10(6), _
                                             ClimbTime_5(7), ClimbTime_10(7), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 75 gives 2.63 + (2.8 − 2.63) × 0.5 = 2.715.
                ABClimbTime_PN = ClimbTime_5(7) + (ClimbTime_10(7) - ClimbTime_5(7)) * TmpRealInterp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ABClimbTime_PN = Interpolate(3.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(7), ClimbTime_10(7), _
                                             ClimbTime_5(8), ClimbTime_10(8), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 60 (fraction 0.2) gives 3 + (3.25 − 3) × 0.2 = 3.05.
                ABClimbTime_PN = ClimbTime_5(8) + (ClimbTime_10(8) - ClimbTime_5(8)) * TmpRealInterp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' This cell passes lower bound 4, with slot 8 (3, 3.25) and slot 9 (3.35, 3.68).
                ABClimbTime_PN = Interpolate(4, 0.5, ClimbIndex, _
                                             ClimbTime_5(8), ClimbTime_10(8), _
                                             ClimbTime_5(9), ClimbTime_10(9), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 80 (fraction 0.6) gives 3.35 + (3.68 − 3.35) × 0.6 =
                ' 3.548.
                ABClimbTime_PN = ClimbTime_5(9) + (ClimbTime_10(9) - ClimbTime_5(9)) * TmpRealInterp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' This cell passes lower bound 4.5, with slot 9 (3.35, 3.68) and slot 10 (3.7,
                ' 4.1).
                ABClimbTime_PN = Interpolate(4.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(9), ClimbTime_10(9), _
                                             ClimbTime_5(10), ClimbTime_10(10), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 60 uses fraction 0.2, giving 3.7 + (4.1 − 3.7) × 0.2 =
                ' 3.78.
                ABClimbTime_PN = ClimbTime_5(10) + (ClimbTime_10(10) - ClimbTime_5(10)) * TmpRealInterp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' This cell passes lower bound 5, with slot 10 (3.7, 4.1) and slot 11 (4.1, 4.45).
                ABClimbTime_PN = Interpolate(5, 0.5, ClimbIndex, _
                                             ClimbTime_5(10), ClimbTime_10(10), _
                                             ClimbTime_5(11), ClimbTime_10(11), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 at DragIndex 75 gives 4.1 + (4.45 − 4.1) × 0.5 = 4.275.
                ABClimbTime_PN = ClimbTime_5(11) + (ClimbTime_10(11) - ClimbTime_5(11)) * TmpRealInterp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' This cell passes lower bound 5.5, with slot 11 (4.1, 4.45) and slot 12 (4.5,
                ' 4.8). Slot 12 is the first flat entry of the DragIndex 100 column.
                ABClimbTime_PN = Interpolate(5.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(11), ClimbTime_10(11), _
                                             ClimbTime_5(12), ClimbTime_10(12), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 at DragIndex 90 uses fraction 0.8, giving 4.5 + (4.8 − 4.5) × 0.8 =
                ' 4.74.
                ABClimbTime_PN = ClimbTime_5(12) + (ClimbTime_10(12) - ClimbTime_5(12)) * TmpRealInterp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' This cell passes lower bound 6, with slot 12 (4.5, 4.8) and slot 13 (4.8, 4.8).
                ' Only the lower-row, lower-column corner differs from 4.8.
                ABClimbTime_PN = Interpolate(6, 0.5, ClimbIndex, _
                                             ClimbTime_5(12), ClimbTime_10(12), _
                                             ClimbTime_5(13), ClimbTime_10(13), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6.5 Then
                ' Both columns hold 4.8 from slot 13 on. ClimbIndex 6.5 and every exact row above
                ' it return 4.8 for any DragIndex in this band, since the bracket is 0.
                ABClimbTime_PN = ClimbTime_5(13) + (ClimbTime_10(13) - ClimbTime_5(13)) * TmpRealInterp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' From this cell on all four corners passed are 4.8.
                ABClimbTime_PN = Interpolate(6.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(13), ClimbTime_10(13), _
                                             ClimbTime_5(14), ClimbTime_10(14), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_5(14) + (ClimbTime_10(14) - ClimbTime_5(14)) * TmpRealInterp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ABClimbTime_PN = Interpolate(7, 0.5, ClimbIndex, _
                                             ClimbTime_5(14), ClimbTime_10(14), _
                                             ClimbTime_5(15), ClimbTime_10(15), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_5(15) + (ClimbTime_10(15) - ClimbTime_5(15)) * TmpRealInterp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ABClimbTime_PN = Interpolate(7.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(15), ClimbTime_10(15), _
                                             ClimbTime_5(16), ClimbTime_10(16), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_5(16) + (ClimbTime_10(16) - ClimbTime_5(16)) * TmpRealInterp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ABClimbTime_PN = Interpolate(8, 0.5, ClimbIndex, _
                                             ClimbTime_5(16), ClimbTime_10(16), _
                                             ClimbTime_5(17), ClimbTime_10(17), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_5(17) + (ClimbTime_10(17) - ClimbTime_5(17)) * TmpRealInterp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ABClimbTime_PN = Interpolate(8.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(17), ClimbTime_10(17), _
                                             ClimbTime_5(18), ClimbTime_10(18), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_5(18) + (ClimbTime_10(18) - ClimbTime_5(18)) * TmpRealInterp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ABClimbTime_PN = Interpolate(9, 0.5, ClimbIndex, _
                                             ClimbTime_5(18), ClimbTime_10(18), _
                                             ClimbTime_5(19), ClimbTime_10(19), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_5(19) + (ClimbTime_10(19) - ClimbTime_5(19)) * TmpRealInterp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ABClimbTime_PN = Interpolate(9.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(19), ClimbTime_10(19), _
                                             ClimbTime_5(20), ClimbTime_10(20), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_5(20) + (ClimbTime_10(20) - ClimbTime_5(20)) * TmpRealInterp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ABClimbTime_PN = Interpolate(10, 0.5, ClimbIndex, _
                                             ClimbTime_5(20), ClimbTime_10(20), _
                                             ClimbTime_5(21), ClimbTime_10(21), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_5(21) + (ClimbTime_10(21) - ClimbTime_5(21)) * TmpRealInterp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ABClimbTime_PN = Interpolate(10.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(21), ClimbTime_10(21), _
                                             ClimbTime_5(22), ClimbTime_10(22), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_5(22) + (ClimbTime_10(22) - ClimbTime_5(22)) * TmpRealInterp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ABClimbTime_PN = Interpolate(11, 0.5, ClimbIndex, _
                                             ClimbTime_5(22), ClimbTime_10(22), _
                                             ClimbTime_5(23), ClimbTime_10(23), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_5(23) + (ClimbTime_10(23) - ClimbTime_5(23)) * TmpRealInterp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ABClimbTime_PN = Interpolate(11.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(23), ClimbTime_10(23), _
                                             ClimbTime_5(24), ClimbTime_10(24), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_5(24) + (ClimbTime_10(24) - ClimbTime_5(24)) * TmpRealInterp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ABClimbTime_PN = Interpolate(12, 0.5, ClimbIndex, _
                                             ClimbTime_5(24), ClimbTime_10(24), _
                                             ClimbTime_5(25), ClimbTime_10(25), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_5(25) + (ClimbTime_10(25) - ClimbTime_5(25)) * TmpRealInterp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ABClimbTime_PN = Interpolate(12.5, 0.5, ClimbIndex, _
                                             ClimbTime_5(25), ClimbTime_10(25), _
                                             ClimbTime_5(26), ClimbTime_10(26), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 13 Then
                ' Both columns hold 4.8 at slot 26, so ClimbIndex 13 returns 4.8 for every
                ' DragIndex in this band.
                ABClimbTime_PN = ClimbTime_5(26) + (ClimbTime_10(26) - ClimbTime_5(26)) * TmpRealInterp
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is 10 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex = 100 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' DragIndex exactly 100 reads ClimbTime_10 directly. The 50–100 band reaches
                ' fraction 1 here and the 100–150 band starts at fraction 0, so the three branches
                ' agree at 100.
                ABClimbTime_PN = ClimbTime_10(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                TmpReal = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.1 gives t = 0.2, and 0 − (0 − 0.4) × 0.2 = 0.08.
                ABClimbTime_PN = ClimbTime_10(0) - (ClimbTime_10(0) - ClimbTime_10(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ABClimbTime_PN = ClimbTime_10(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' ClimbIndex 0.8 gives t = (0.8 − 0.5) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' With t = 0.6 the blend is 0.4 − (0.4 − 0.8) × 0.6 = 0.64, which is 0.8 × 0.8 on
                ' this column's straight lower rows.
                ABClimbTime_PN = ClimbTime_10(1) - (ClimbTime_10(1) - ClimbTime_10(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 returns slot 2, 0.8.
                ABClimbTime_PN = ClimbTime_10(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' With t = 0.5 the blend is 0.8 − (0.8 − 1.2) × 0.5 = 1.0.
                ABClimbTime_PN = ClimbTime_10(2) - (ClimbTime_10(2) - ClimbTime_10(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 returns slot 3, 1.2.
                ABClimbTime_PN = ClimbTime_10(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.75 gives t = 0.5, and 1.2 − (1.2 − 1.6) × 0.5 = 1.4.
                ABClimbTime_PN = ClimbTime_10(3) - (ClimbTime_10(3) - ClimbTime_10(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 returns slot 4, 1.6, the last entry on the 0.4-per-step line.
                ABClimbTime_PN = ClimbTime_10(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.2 gives t = (2.2 − 2) / 0.5 = 0.4.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' With t = 0.4 the blend is 1.6 − (1.6 − 1.98) × 0.4 = 1.752.
                ABClimbTime_PN = ClimbTime_10(4) - (ClimbTime_10(4) - ClimbTime_10(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 returns slot 5, 1.98.
                ABClimbTime_PN = ClimbTime_10(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' ClimbIndex 2.9 gives t = (2.9 − 2.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' With t = 0.8 the blend is 1.98 − (1.98 − 2.35) × 0.8 = 2.276.
                ABClimbTime_PN = ClimbTime_10(5) - (ClimbTime_10(5) - ClimbTime_10(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 returns slot 6, 2.35.
                ABClimbTime_PN = ClimbTime_10(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex 3.1 gives t = (3.1 − 3) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 3) / 0.5
                ' With t = 0.2 the blend is 2.35 − (2.35 − 2.8) × 0.2 = 2.44.
                ABClimbTime_PN = ClimbTime_10(6) - (ClimbTime_10(6) - ClimbTime_10(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 returns slot 7, 2.8.
                ABClimbTime_PN = ClimbTime_10(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' ClimbIndex 3.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' With t = 0.5 the blend is 2.8 − (2.8 − 3.25) × 0.5 = 3.025.
                ABClimbTime_PN = ClimbTime_10(7) - (ClimbTime_10(7) - ClimbTime_10(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 returns slot 8, 3.25.
                ABClimbTime_PN = ClimbTime_10(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' ClimbIndex 4.3 gives t = (4.3 − 4) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 4) / 0.5
                ' With t = 0.6 the blend is 3.25 − (3.25 − 3.68) × 0.6 = 3.508.
                ABClimbTime_PN = ClimbTime_10(8) - (ClimbTime_10(8) - ClimbTime_10(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 returns slot 9, 3.68.
                ABClimbTime_PN = ClimbTime_10(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' ClimbIndex 4.8 gives t = (4.8 − 4.5) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ' With t = 0.6 the blend is 3.68 − (3.68 − 4.1) × 0.6 = 3.932.
                ABClimbTime_PN = ClimbTime_10(9) - (ClimbTime_10(9) - ClimbTime_10(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 returns slot 10, 4.1.
                ABClimbTime_PN = ClimbTime_10(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' ClimbIndex 5.4 gives t = (5.4 − 5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 5) / 0.5
                ' With t = 0.8 the blend is 4.1 − (4.1 − 4.45) × 0.8 = 4.38.
                ABClimbTime_PN = ClimbTime_10(10) - (ClimbTime_10(10) - ClimbTime_10(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 returns slot 11, 4.45.
                ABClimbTime_PN = ClimbTime_10(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.8 gives t = 0.6, and 4.45 − (4.45 − 4.8) × 0.6 = 4.66.
                ABClimbTime_PN = ClimbTime_10(11) - (ClimbTime_10(11) - ClimbTime_10(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ' From ClimbIndex 6 on every slot here is 4.8, so this and all later branches of
                ' the band return 4.8.
                ABClimbTime_PN = ClimbTime_10(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' Slots 12 and 13 are both 4.8, so TmpReal multiplies a zero difference here and
                ' in every later cell of this band.
                TmpReal = (ClimbIndex - 6) / 0.5
                ABClimbTime_PN = ClimbTime_10(12) - (ClimbTime_10(12) - ClimbTime_10(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_10(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(13) - (ClimbTime_10(13) - ClimbTime_10(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_10(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                TmpReal = (ClimbIndex - 7) / 0.5
                ABClimbTime_PN = ClimbTime_10(14) - (ClimbTime_10(14) - ClimbTime_10(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_10(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(15) - (ClimbTime_10(15) - ClimbTime_10(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_10(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ABClimbTime_PN = ClimbTime_10(16) - (ClimbTime_10(16) - ClimbTime_10(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_10(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(17) - (ClimbTime_10(17) - ClimbTime_10(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_10(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_10(18) - (ClimbTime_10(18) - ClimbTime_10(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_10(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(19) - (ClimbTime_10(19) - ClimbTime_10(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_10(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_10(20) - (ClimbTime_10(20) - ClimbTime_10(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_10(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(21) - (ClimbTime_10(21) - ClimbTime_10(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_10(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_10(22) - (ClimbTime_10(22) - ClimbTime_10(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_10(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(23) - (ClimbTime_10(23) - ClimbTime_10(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_10(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_10(24) - (ClimbTime_10(24) - ClimbTime_10(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_10(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_10(25) - (ClimbTime_10(25) - ClimbTime_10(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 100 returns 4.8 before temperature scaling.
                ABClimbTime_PN = ClimbTime_10(26)
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is greater than 10 percent and less than 15 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            'Calculate the interpolation factor
            TmpRealInterp = (DragIndex - 100) / 50
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' The fraction is (DragIndex − 100) / 50, and DragIndex 120 gives 0.4. ClimbIndex
                ' 0 returns 0 because both bracketing columns start at 0.
                ABClimbTime_PN = ClimbTime_10(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument pattern, with ClimbTime_10 as the lower drag column and
                ' ClimbTime_15 as the upper.
                ABClimbTime_PN = Interpolate(0, 0.5, ClimbIndex, _
                                             ClimbTime_10(0), ClimbTime_15(0), _
                                             ClimbTime_10(1), ClimbTime_15(1), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 120 gives 0.4 + (0.43 − 0.4) × 0.4 = 0.412.
                ABClimbTime_PN = ClimbTime_10(1) + (ClimbTime_15(1) - ClimbTime_10(1)) * TmpRealInterp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' At DragIndex 130 (fraction 0.6) and ClimbIndex 0.6 this call gets lower bound
                ' 0.5, slot 1 (0.4, 0.43), slot 2 (0.8, 0.85) and fraction 0.6.
                ABClimbTime_PN = Interpolate(0.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(1), ClimbTime_15(1), _
                                             ClimbTime_10(2), ClimbTime_15(2), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 110 (fraction 0.2) gives 0.8 + (0.85 − 0.8) × 0.2 =
                ' 0.81.
                ABClimbTime_PN = ClimbTime_10(2) + (ClimbTime_15(2) - ClimbTime_10(2)) * TmpRealInterp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' This cell passes lower bound 1, with slot 2 (0.8, 0.85) and slot 3 (1.2, 1.28).
                ABClimbTime_PN = Interpolate(1, 0.5, ClimbIndex, _
                                             ClimbTime_10(2), ClimbTime_15(2), _
                                             ClimbTime_10(3), ClimbTime_15(3), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 130 (fraction 0.6) gives 1.2 + (1.28 − 1.2) × 0.6 =
                ' 1.248.
                ABClimbTime_PN = ClimbTime_10(3) + (ClimbTime_15(3) - ClimbTime_10(3)) * TmpRealInterp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ABClimbTime_PN = Interpolate(1.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(3), ClimbTime_15(3), _
                                             ClimbTime_10(4), ClimbTime_15(4), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 125 (fraction 0.5) gives 1.6 + (1.7 − 1.6) × 0.5 =
                ' 1.65.
                ABClimbTime_PN = ClimbTime_10(4) + (ClimbTime_15(4) - ClimbTime_10(4)) * TmpRealInterp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ABClimbTime_PN = Interpolate(2, 0.5, ClimbIndex, _
                                             ClimbTime_10(4), ClimbTime_15(4), _
                                             ClimbTime_10(5), ClimbTime_15(5), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 140 (fraction 0.8) gives 1.98 + (2.13 − 1.98) × 0.8
                ' = 2.1.
                ABClimbTime_PN = ClimbTime_10(5) + (ClimbTime_15(5) - ClimbTime_10(5)) * TmpRealInterp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ABClimbTime_PN = Interpolate(2.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(5), ClimbTime_15(5), _
                                             ClimbTime_10(6), ClimbTime_15(6), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 120 (fraction 0.4) gives 2.35 + (2.55 − 2.35) × 0.4 =
                ' 2.43.
                ABClimbTime_PN = ClimbTime_10(6) + (ClimbTime_15(6) - ClimbTime_10(6)) * TmpRealInterp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ABClimbTime_PN = Interpolate(3, 0.5, ClimbIndex, _
                                             ClimbTime_10(6), ClimbTime_15(6), _
                                             ClimbTime_10(7), ClimbTime_15(7), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 125 gives 2.8 + (3.03 − 2.8) × 0.5 = 2.915.
                ABClimbTime_PN = ClimbTime_10(7) + (ClimbTime_15(7) - ClimbTime_10(7)) * TmpRealInterp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ABClimbTime_PN = Interpolate(3.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(7), ClimbTime_15(7), _
                                             ClimbTime_10(8), ClimbTime_15(8), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 110 (fraction 0.2) gives 3.25 + (3.5 − 3.25) × 0.2 =
                ' 3.3.
                ABClimbTime_PN = ClimbTime_10(8) + (ClimbTime_15(8) - ClimbTime_10(8)) * TmpRealInterp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ABClimbTime_PN = Interpolate(4, 0.5, ClimbIndex, _
                                             ClimbTime_10(8), ClimbTime_15(8), _
                                             ClimbTime_10(9), ClimbTime_15(9), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 130 (fraction 0.6) gives 3.68 + (3.9 − 3.68) × 0.6 =
                ' 3.812.
                ABClimbTime_PN = ClimbTime_10(9) + (ClimbTime_15(9) - ClimbTime_10(9)) * TmpRealInterp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' This cell passes lower bound 4.5, with slot 9 (3.68, 3.9) and slot 10 (4.1,
                ' 4.3).
                ABClimbTime_PN = Interpolate(4.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(9), ClimbTime_15(9), _
                                             ClimbTime_10(10), ClimbTime_15(10), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 140 (fraction 0.8) gives 4.1 + (4.3 − 4.1) × 0.8 =
                ' 4.26.
                ABClimbTime_PN = ClimbTime_10(10) + (ClimbTime_15(10) - ClimbTime_10(10)) * TmpRealInterp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' This cell passes lower bound 5, with slot 10 (4.1, 4.3) and slot 11 (4.45,
                ' 4.75). Slot 11 is the first flat entry of the DragIndex 150 column.
                ABClimbTime_PN = Interpolate(5, 0.5, ClimbIndex, _
                                             ClimbTime_10(10), ClimbTime_15(10), _
                                             ClimbTime_10(11), ClimbTime_15(11), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5.5 Then
                ' ClimbIndex 5.5 at DragIndex 125 gives 4.45 + (4.75 − 4.45) × 0.5 = 4.6.
                ABClimbTime_PN = ClimbTime_10(11) + (ClimbTime_15(11) - ClimbTime_10(11)) * TmpRealInterp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' This cell passes lower bound 5.5, with slot 11 (4.45, 4.75) and slot 12 (4.8,
                ' 4.75). The lower drag column still rises across it while the upper one is flat.
                ABClimbTime_PN = Interpolate(5.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(11), ClimbTime_15(11), _
                                             ClimbTime_10(12), ClimbTime_15(12), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6 Then
                ' The upper column is smaller than the lower one on this row, so the blend falls
                ' as DragIndex rises. ClimbIndex 6 at DragIndex 125 gives 4.8 + (4.75 − 4.8) × 0.5
                ' = 4.775.
                ABClimbTime_PN = ClimbTime_10(12) + (ClimbTime_15(12) - ClimbTime_10(12)) * TmpRealInterp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ABClimbTime_PN = Interpolate(6, 0.5, ClimbIndex, _
                                             ClimbTime_10(12), ClimbTime_15(12), _
                                             ClimbTime_10(13), ClimbTime_15(13), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6.5 Then
                ' Every exact row from 6.5 up pairs 4.8 with 4.75, so the result is 4.8 − 0.05 ×
                ' fraction. DragIndex 140 gives 4.76.
                ABClimbTime_PN = ClimbTime_10(13) + (ClimbTime_15(13) - ClimbTime_10(13)) * TmpRealInterp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ' From this cell on, both rows pass the corners 4.8 and 4.75.
                ABClimbTime_PN = Interpolate(6.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(13), ClimbTime_15(13), _
                                             ClimbTime_10(14), ClimbTime_15(14), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_10(14) + (ClimbTime_15(14) - ClimbTime_10(14)) * TmpRealInterp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ABClimbTime_PN = Interpolate(7, 0.5, ClimbIndex, _
                                             ClimbTime_10(14), ClimbTime_15(14), _
                                             ClimbTime_10(15), ClimbTime_15(15), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_10(15) + (ClimbTime_15(15) - ClimbTime_10(15)) * TmpRealInterp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ABClimbTime_PN = Interpolate(7.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(15), ClimbTime_15(15), _
                                             ClimbTime_10(16), ClimbTime_15(16), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_10(16) + (ClimbTime_15(16) - ClimbTime_10(16)) * TmpRealInterp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ABClimbTime_PN = Interpolate(8, 0.5, ClimbIndex, _
                                             ClimbTime_10(16), ClimbTime_15(16), _
                                             ClimbTime_10(17), ClimbTime_15(17), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_10(17) + (ClimbTime_15(17) - ClimbTime_10(17)) * TmpRealInterp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ABClimbTime_PN = Interpolate(8.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(17), ClimbTime_15(17), _
                                             ClimbTime_10(18), ClimbTime_15(18), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_10(18) + (ClimbTime_15(18) - ClimbTime_10(18)) * TmpRealInterp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ABClimbTime_PN = Interpolate(9, 0.5, ClimbIndex, _
                                             ClimbTime_10(18), ClimbTime_15(18), _
                                             ClimbTime_10(19), ClimbTime_15(19), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_10(19) + (ClimbTime_15(19) - ClimbTime_10(19)) * TmpRealInterp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ABClimbTime_PN = Interpolate(9.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(19), ClimbTime_15(19), _
                                             ClimbTime_10(20), ClimbTime_15(20), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_10(20) + (ClimbTime_15(20) - ClimbTime_10(20)) * TmpRealInterp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ABClimbTime_PN = Interpolate(10, 0.5, ClimbIndex, _
                                             ClimbTime_10(20), ClimbTime_15(20), _
                                             ClimbTime_10(21), ClimbTime_15(21), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_10(21) + (ClimbTime_15(21) - ClimbTime_10(21)) * TmpRealInterp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ABClimbTime_PN = Interpolate(10.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(21), ClimbTime_15(21), _
                                             ClimbTime_10(22), ClimbTime_15(22), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_10(22) + (ClimbTime_15(22) - ClimbTime_10(22)) * TmpRealInterp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ABClimbTime_PN = Interpolate(11, 0.5, ClimbIndex, _
                                             ClimbTime_10(22), ClimbTime_15(22), _
                                             ClimbTime_10(23), ClimbTime_15(23), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_10(23) + (ClimbTime_15(23) - ClimbTime_10(23)) * TmpRealInterp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ABClimbTime_PN = Interpolate(11.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(23), ClimbTime_15(23), _
                                             ClimbTime_10(24), ClimbTime_15(24), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_10(24) + (ClimbTime_15(24) - ClimbTime_10(24)) * TmpRealInterp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ABClimbTime_PN = Interpolate(12, 0.5, ClimbIndex, _
                                             ClimbTime_10(24), ClimbTime_15(24), _
                                             ClimbTime_10(25), ClimbTime_15(25), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_10(25) + (ClimbTime_15(25) - ClimbTime_10(25)) * TmpRealInterp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ABClimbTime_PN = Interpolate(12.5, 0.5, ClimbIndex, _
                                             ClimbTime_10(25), ClimbTime_15(25), _
                                             ClimbTime_10(26), ClimbTime_15(26), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 gives 4.8 + (4.75 − 4.8) × fraction. DragIndex 110 (fraction 0.2)
                ' gives 4.79.
                ABClimbTime_PN = ClimbTime_10(26) + (ClimbTime_15(26) - ClimbTime_10(26)) * TmpRealInterp
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is 15 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex = 150 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' DragIndex exactly 150 reads ClimbTime_15 directly. It agrees with the 100–150
                ' band at fraction 1 and the 150–200 band at fraction 0.
                ABClimbTime_PN = ClimbTime_15(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                TmpReal = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.4 gives t = 0.8, and 0 − (0 − 0.43) × 0.8 = 0.344.
                ABClimbTime_PN = ClimbTime_15(0) - (ClimbTime_15(0) - ClimbTime_15(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ABClimbTime_PN = ClimbTime_15(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' ClimbIndex 0.9 gives t = (0.9 − 0.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' With t = 0.8 the blend is 0.43 − (0.43 − 0.85) × 0.8 = 0.766.
                ABClimbTime_PN = ClimbTime_15(1) - (ClimbTime_15(1) - ClimbTime_15(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 returns slot 2, 0.85, which equals 0.85 × 1 on the line the even
                ' slots follow.
                ABClimbTime_PN = ClimbTime_15(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.1 gives t = (1.1 − 1) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' With t = 0.2 the blend is 0.85 − (0.85 − 1.28) × 0.2 = 0.936.
                ABClimbTime_PN = ClimbTime_15(2) - (ClimbTime_15(2) - ClimbTime_15(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 returns slot 3, 1.28.
                ABClimbTime_PN = ClimbTime_15(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex 1.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' With t = 0.5 the blend is 1.28 − (1.28 − 1.7) × 0.5 = 1.49.
                ABClimbTime_PN = ClimbTime_15(3) - (ClimbTime_15(3) - ClimbTime_15(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 returns slot 4, 1.7, which is 0.85 × 2.
                ABClimbTime_PN = ClimbTime_15(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.4 gives t = (2.4 − 2) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' With t = 0.8 the blend is 1.7 − (1.7 − 2.13) × 0.8 = 2.044.
                ABClimbTime_PN = ClimbTime_15(4) - (ClimbTime_15(4) - ClimbTime_15(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ABClimbTime_PN = ClimbTime_15(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' ClimbIndex 2.6 gives t = (2.6 − 2.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' With t = 0.2 the blend is 2.13 − (2.13 − 2.55) × 0.2 = 2.214.
                ABClimbTime_PN = ClimbTime_15(5) - (ClimbTime_15(5) - ClimbTime_15(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 returns slot 6, 2.55, the last entry on the 0.85 × ClimbIndex line.
                ABClimbTime_PN = ClimbTime_15(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                TmpReal = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.25 gives t = 0.5, and 2.55 − (2.55 − 3.03) × 0.5 = 2.79.
                ABClimbTime_PN = ClimbTime_15(6) - (ClimbTime_15(6) - ClimbTime_15(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 returns slot 7, 3.03.
                ABClimbTime_PN = ClimbTime_15(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' ClimbIndex 3.6 gives t = (3.6 − 3.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' With t = 0.2 the blend is 3.03 − (3.03 − 3.5) × 0.2 = 3.124.
                ABClimbTime_PN = ClimbTime_15(7) - (ClimbTime_15(7) - ClimbTime_15(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 returns slot 8, 3.5.
                ABClimbTime_PN = ClimbTime_15(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' ClimbIndex 4.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 4) / 0.5
                ' With t = 0.5 the blend is 3.5 − (3.5 − 3.9) × 0.5 = 3.7.
                ABClimbTime_PN = ClimbTime_15(8) - (ClimbTime_15(8) - ClimbTime_15(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 returns slot 9, 3.9.
                ABClimbTime_PN = ClimbTime_15(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' ClimbIndex 4.9 gives t = (4.9 − 4.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ' With t = 0.8 the blend is 3.9 − (3.9 − 4.3) × 0.8 = 4.22.
                ABClimbTime_PN = ClimbTime_15(9) - (ClimbTime_15(9) - ClimbTime_15(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 returns slot 10, 4.3, the last entry below the flat 4.75.
                ABClimbTime_PN = ClimbTime_15(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                TmpReal = (ClimbIndex - 5) / 0.5
                ' ClimbIndex 5.25 gives t = 0.5, and 4.3 − (4.3 − 4.75) × 0.5 = 4.525.
                ABClimbTime_PN = ClimbTime_15(10) - (ClimbTime_15(10) - ClimbTime_15(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ' From ClimbIndex 5.5 on every slot here is 4.75, so this and all later branches
                ' of the band return 4.75.
                ABClimbTime_PN = ClimbTime_15(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' Slots 11 and 12 are both 4.75, so TmpReal multiplies a zero difference here and
                ' in every later cell of this band.
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(11) - (ClimbTime_15(11) - ClimbTime_15(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_15(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                TmpReal = (ClimbIndex - 6) / 0.5
                ABClimbTime_PN = ClimbTime_15(12) - (ClimbTime_15(12) - ClimbTime_15(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_15(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(13) - (ClimbTime_15(13) - ClimbTime_15(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_15(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                TmpReal = (ClimbIndex - 7) / 0.5
                ABClimbTime_PN = ClimbTime_15(14) - (ClimbTime_15(14) - ClimbTime_15(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_15(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(15) - (ClimbTime_15(15) - ClimbTime_15(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_15(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ABClimbTime_PN = ClimbTime_15(16) - (ClimbTime_15(16) - ClimbTime_15(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_15(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(17) - (ClimbTime_15(17) - ClimbTime_15(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_15(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_15(18) - (ClimbTime_15(18) - ClimbTime_15(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_15(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(19) - (ClimbTime_15(19) - ClimbTime_15(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_15(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_15(20) - (ClimbTime_15(20) - ClimbTime_15(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_15(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(21) - (ClimbTime_15(21) - ClimbTime_15(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_15(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_15(22) - (ClimbTime_15(22) - ClimbTime_15(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_15(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(23) - (ClimbTime_15(23) - ClimbTime_15(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_15(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_15(24) - (ClimbTime_15(24) - ClimbTime_15(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_15(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_15(25) - (ClimbTime_15(25) - ClimbTime_15(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 150 returns 4.75 before temperature scaling.
                ABClimbTime_PN = ClimbTime_15(26)
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is greater than 15 percent and less than 20 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            'Calculate the interpolation factor
            TmpRealInterp = (DragIndex - 150) / 50
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' The fraction is (DragIndex − 150) / 50, and DragIndex 175 gives 0.5. ClimbIndex
                ' 0 returns 0 because both bracketing columns start at 0.
                ABClimbTime_PN = ClimbTime_15(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument pattern, with ClimbTime_15 as the lower drag column and
                ' ClimbTime_20 as the upper.
                ABClimbTime_PN = Interpolate(0, 0.5, ClimbIndex, _
                                             ClimbTime_15(0), ClimbTime_20(0), _
                                             ClimbTime_15(1), ClimbTime_20(1), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 175 gives 0.43 + (0.45 − 0.43) × 0.5 = 0.44.
                ABClimbTime_PN = ClimbTime_15(1) + (ClimbTime_20(1) - ClimbTime_15(1)) * TmpRealInterp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' At DragIndex 190 (fraction 0.8) and ClimbIndex 0.9 this call gets lower bound
                ' 0.5, slot 1 (0.43, 0.45), slot 2 (0.85, 0.9) and fraction 0.8.
                ABClimbTime_PN = Interpolate(0.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(1), ClimbTime_20(1), _
                                             ClimbTime_15(2), ClimbTime_20(2), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 160 (fraction 0.2) gives 0.85 + (0.9 − 0.85) × 0.2 =
                ' 0.86.
                ABClimbTime_PN = ClimbTime_15(2) + (ClimbTime_20(2) - ClimbTime_15(2)) * TmpRealInterp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' This cell passes lower bound 1, with slot 2 (0.85, 0.9) and slot 3 (1.28, 1.35).
                ABClimbTime_PN = Interpolate(1, 0.5, ClimbIndex, _
                                             ClimbTime_15(2), ClimbTime_20(2), _
                                             ClimbTime_15(3), ClimbTime_20(3), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 175 gives 1.28 + (1.35 − 1.28) × 0.5 = 1.315.
                ABClimbTime_PN = ClimbTime_15(3) + (ClimbTime_20(3) - ClimbTime_15(3)) * TmpRealInterp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ABClimbTime_PN = Interpolate(1.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(3), ClimbTime_20(3), _
                                             ClimbTime_15(4), ClimbTime_20(4), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 190 (fraction 0.8) gives 1.7 + (1.8 − 1.7) × 0.8 =
                ' 1.78.
                ABClimbTime_PN = ClimbTime_15(4) + (ClimbTime_20(4) - ClimbTime_15(4)) * TmpRealInterp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ABClimbTime_PN = Interpolate(2, 0.5, ClimbIndex, _
                                             ClimbTime_15(4), ClimbTime_20(4), _
                                             ClimbTime_15(5), ClimbTime_20(5), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 170 (fraction 0.4) gives 2.13 + (2.28 − 2.13) × 0.4
                ' = 2.19.
                ABClimbTime_PN = ClimbTime_15(5) + (ClimbTime_20(5) - ClimbTime_15(5)) * TmpRealInterp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ABClimbTime_PN = Interpolate(2.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(5), ClimbTime_20(5), _
                                             ClimbTime_15(6), ClimbTime_20(6), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 175 gives 2.55 + (2.75 − 2.55) × 0.5 = 2.65.
                ABClimbTime_PN = ClimbTime_15(6) + (ClimbTime_20(6) - ClimbTime_15(6)) * TmpRealInterp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ABClimbTime_PN = Interpolate(3, 0.5, ClimbIndex, _
                                             ClimbTime_15(6), ClimbTime_20(6), _
                                             ClimbTime_15(7), ClimbTime_20(7), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 180 (fraction 0.6) gives 3.03 + (3.25 − 3.03) × 0.6
                ' = 3.162.
                ABClimbTime_PN = ClimbTime_15(7) + (ClimbTime_20(7) - ClimbTime_15(7)) * TmpRealInterp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ABClimbTime_PN = Interpolate(3.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(7), ClimbTime_20(7), _
                                             ClimbTime_15(8), ClimbTime_20(8), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 175 gives 3.5 + (3.75 − 3.5) × 0.5 = 3.625.
                ABClimbTime_PN = ClimbTime_15(8) + (ClimbTime_20(8) - ClimbTime_15(8)) * TmpRealInterp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ABClimbTime_PN = Interpolate(4, 0.5, ClimbIndex, _
                                             ClimbTime_15(8), ClimbTime_20(8), _
                                             ClimbTime_15(9), ClimbTime_20(9), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 160 (fraction 0.2) gives 3.9 + (4.25 − 3.9) × 0.2 =
                ' 3.97.
                ABClimbTime_PN = ClimbTime_15(9) + (ClimbTime_20(9) - ClimbTime_15(9)) * TmpRealInterp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' This cell passes lower bound 4.5, with slot 9 (3.9, 4.25) and slot 10 (4.3,
                ' 4.75). Slot 10 is the first flat entry of the DragIndex 200 column.
                ABClimbTime_PN = Interpolate(4.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(9), ClimbTime_20(9), _
                                             ClimbTime_15(10), ClimbTime_20(10), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 160 uses fraction 0.2, giving 4.3 + (4.75 − 4.3) × 0.2
                ' = 4.39.
                ABClimbTime_PN = ClimbTime_15(10) + (ClimbTime_20(10) - ClimbTime_15(10)) * TmpRealInterp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' This cell passes lower bound 5, with slot 10 (4.3, 4.75) and slot 11 (4.75,
                ' 4.75). Only the lower-row, lower-column corner differs from 4.75.
                ABClimbTime_PN = Interpolate(5, 0.5, ClimbIndex, _
                                             ClimbTime_15(10), ClimbTime_20(10), _
                                             ClimbTime_15(11), ClimbTime_20(11), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5.5 Then
                ' Both columns hold 4.75 from slot 11 on, so ClimbIndex 5.5 and every exact row
                ' above it return 4.75 for any DragIndex in this band.
                ABClimbTime_PN = ClimbTime_15(11) + (ClimbTime_20(11) - ClimbTime_15(11)) * TmpRealInterp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' From this cell on all four corners passed are 4.75.
                ABClimbTime_PN = Interpolate(5.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(11), ClimbTime_20(11), _
                                             ClimbTime_15(12), ClimbTime_20(12), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_15(12) + (ClimbTime_20(12) - ClimbTime_15(12)) * TmpRealInterp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ABClimbTime_PN = Interpolate(6, 0.5, ClimbIndex, _
                                             ClimbTime_15(12), ClimbTime_20(12), _
                                             ClimbTime_15(13), ClimbTime_20(13), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_15(13) + (ClimbTime_20(13) - ClimbTime_15(13)) * TmpRealInterp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ABClimbTime_PN = Interpolate(6.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(13), ClimbTime_20(13), _
                                             ClimbTime_15(14), ClimbTime_20(14), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_15(14) + (ClimbTime_20(14) - ClimbTime_15(14)) * TmpRealInterp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ABClimbTime_PN = Interpolate(7, 0.5, ClimbIndex, _
                                             ClimbTime_15(14), ClimbTime_20(14), _
                                             ClimbTime_15(15), ClimbTime_20(15), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_15(15) + (ClimbTime_20(15) - ClimbTime_15(15)) * TmpRealInterp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ABClimbTime_PN = Interpolate(7.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(15), ClimbTime_20(15), _
                                             ClimbTime_15(16), ClimbTime_20(16), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_15(16) + (ClimbTime_20(16) - ClimbTime_15(16)) * TmpRealInterp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ABClimbTime_PN = Interpolate(8, 0.5, ClimbIndex, _
                                             ClimbTime_15(16), ClimbTime_20(16), _
                                             ClimbTime_15(17), ClimbTime_20(17), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_15(17) + (ClimbTime_20(17) - ClimbTime_15(17)) * TmpRealInterp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ABClimbTime_PN = Interpolate(8.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(17), ClimbTime_20(17), _
                                             ClimbTime_15(18), ClimbTime_20(18), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_15(18) + (ClimbTime_20(18) - ClimbTime_15(18)) * TmpRealInterp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ABClimbTime_PN = Interpolate(9, 0.5, ClimbIndex, _
                                             ClimbTime_15(18), ClimbTime_20(18), _
                                             ClimbTime_15(19), ClimbTime_20(19), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_15(19) + (ClimbTime_20(19) - ClimbTime_15(19)) * TmpRealInterp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ABClimbTime_PN = Interpolate(9.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(19), ClimbTime_20(19), _
                                             ClimbTime_15(20), ClimbTime_20(20), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_15(20) + (ClimbTime_20(20) - ClimbTime_15(20)) * TmpRealInterp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ABClimbTime_PN = Interpolate(10, 0.5, ClimbIndex, _
                                             ClimbTime_15(20), ClimbTime_20(20), _
                                             ClimbTime_15(21), ClimbTime_20(21), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_15(21) + (ClimbTime_20(21) - ClimbTime_15(21)) * TmpRealInterp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ABClimbTime_PN = Interpolate(10.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(21), ClimbTime_20(21), _
                                             ClimbTime_15(22), ClimbTime_20(22), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_15(22) + (ClimbTime_20(22) - ClimbTime_15(22)) * TmpRealInterp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ABClimbTime_PN = Interpolate(11, 0.5, ClimbIndex, _
                                             ClimbTime_15(22), ClimbTime_20(22), _
                                             ClimbTime_15(23), ClimbTime_20(23), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_15(23) + (ClimbTime_20(23) - ClimbTime_15(23)) * TmpRealInterp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ABClimbTime_PN = Interpolate(11.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(23), ClimbTime_20(23), _
                                             ClimbTime_15(24), ClimbTime_20(24), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_15(24) + (ClimbTime_20(24) - ClimbTime_15(24)) * TmpRealInterp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ABClimbTime_PN = Interpolate(12, 0.5, ClimbIndex, _
                                             ClimbTime_15(24), ClimbTime_20(24), _
                                             ClimbTime_15(25), ClimbTime_20(25), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_15(25) + (ClimbTime_20(25) - ClimbTime_15(25)) * TmpRealInterp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ABClimbTime_PN = Interpolate(12.5, 0.5, ClimbIndex, _
                                             ClimbTime_15(25), ClimbTime_20(25), _
                                             ClimbTime_15(26), ClimbTime_20(26), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 13 Then
                ' Both columns hold 4.75 at slot 26, so ClimbIndex 13 returns 4.75 for every
                ' DragIndex in this band.
                ABClimbTime_PN = ClimbTime_15(26) + (ClimbTime_20(26) - ClimbTime_15(26)) * TmpRealInterp
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is 20 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex = 200 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' DragIndex exactly 200 reads ClimbTime_20 directly. Below it the columns are 50
                ' apart; above it they are 100 apart.
                ABClimbTime_PN = ClimbTime_20(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                TmpReal = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.2 gives t = 0.4, and 0 − (0 − 0.45) × 0.4 = 0.18.
                ABClimbTime_PN = ClimbTime_20(0) - (ClimbTime_20(0) - ClimbTime_20(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ABClimbTime_PN = ClimbTime_20(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' ClimbIndex 0.7 gives t = (0.7 − 0.5) / 0.5 = 0.4.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' With t = 0.4 the blend is 0.45 − (0.45 − 0.9) × 0.4 = 0.63, which is 0.9 × 0.7
                ' on this column's straight lower rows.
                ABClimbTime_PN = ClimbTime_20(1) - (ClimbTime_20(1) - ClimbTime_20(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ABClimbTime_PN = ClimbTime_20(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' With t = 0.5 the blend is 0.9 − (0.9 − 1.35) × 0.5 = 1.125.
                ABClimbTime_PN = ClimbTime_20(2) - (ClimbTime_20(2) - ClimbTime_20(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ABClimbTime_PN = ClimbTime_20(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex 1.6 gives t = (1.6 − 1.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' With t = 0.2 the blend is 1.35 − (1.35 − 1.8) × 0.2 = 1.44.
                ABClimbTime_PN = ClimbTime_20(3) - (ClimbTime_20(3) - ClimbTime_20(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ABClimbTime_PN = ClimbTime_20(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' With t = 0.5 the blend is 1.8 − (1.8 − 2.28) × 0.5 = 2.04.
                ABClimbTime_PN = ClimbTime_20(4) - (ClimbTime_20(4) - ClimbTime_20(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ABClimbTime_PN = ClimbTime_20(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' ClimbIndex 2.8 gives t = (2.8 − 2.5) / 0.5 = 0.6.
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' With t = 0.6 the blend is 2.28 − (2.28 − 2.75) × 0.6 = 2.562.
                ABClimbTime_PN = ClimbTime_20(5) - (ClimbTime_20(5) - ClimbTime_20(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ABClimbTime_PN = ClimbTime_20(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex 3.2 gives t = (3.2 − 3) / 0.5 = 0.4.
                TmpReal = (ClimbIndex - 3) / 0.5
                ' With t = 0.4 the blend is 2.75 − (2.75 − 3.25) × 0.4 = 2.95.
                ABClimbTime_PN = ClimbTime_20(6) - (ClimbTime_20(6) - ClimbTime_20(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ABClimbTime_PN = ClimbTime_20(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' ClimbIndex 3.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' With t = 0.5 the blend is 3.25 − (3.25 − 3.75) × 0.5 = 3.5.
                ABClimbTime_PN = ClimbTime_20(7) - (ClimbTime_20(7) - ClimbTime_20(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ABClimbTime_PN = ClimbTime_20(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' ClimbIndex 4.4 gives t = (4.4 − 4) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 4) / 0.5
                ' With t = 0.8 the blend is 3.75 − (3.75 − 4.25) × 0.8 = 4.15.
                ABClimbTime_PN = ClimbTime_20(8) - (ClimbTime_20(8) - ClimbTime_20(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ABClimbTime_PN = ClimbTime_20(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.7 gives t = 0.4, and 4.25 − (4.25 − 4.75) × 0.4 = 4.45.
                ABClimbTime_PN = ClimbTime_20(9) - (ClimbTime_20(9) - ClimbTime_20(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ' From ClimbIndex 5 on every slot here is 4.75, so this and all later branches of
                ' the band return 4.75.
                ABClimbTime_PN = ClimbTime_20(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' Slots 10 and 11 are both 4.75, so TmpReal multiplies a zero difference here and
                ' in every later cell of this band.
                TmpReal = (ClimbIndex - 5) / 0.5
                ABClimbTime_PN = ClimbTime_20(10) - (ClimbTime_20(10) - ClimbTime_20(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ABClimbTime_PN = ClimbTime_20(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(11) - (ClimbTime_20(11) - ClimbTime_20(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_20(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                TmpReal = (ClimbIndex - 6) / 0.5
                ABClimbTime_PN = ClimbTime_20(12) - (ClimbTime_20(12) - ClimbTime_20(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_20(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(13) - (ClimbTime_20(13) - ClimbTime_20(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_20(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                TmpReal = (ClimbIndex - 7) / 0.5
                ABClimbTime_PN = ClimbTime_20(14) - (ClimbTime_20(14) - ClimbTime_20(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_20(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(15) - (ClimbTime_20(15) - ClimbTime_20(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_20(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ABClimbTime_PN = ClimbTime_20(16) - (ClimbTime_20(16) - ClimbTime_20(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_20(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(17) - (ClimbTime_20(17) - ClimbTime_20(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_20(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_20(18) - (ClimbTime_20(18) - ClimbTime_20(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_20(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(19) - (ClimbTime_20(19) - ClimbTime_20(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_20(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_20(20) - (ClimbTime_20(20) - ClimbTime_20(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_20(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(21) - (ClimbTime_20(21) - ClimbTime_20(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_20(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_20(22) - (ClimbTime_20(22) - ClimbTime_20(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_20(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(23) - (ClimbTime_20(23) - ClimbTime_20(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_20(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_20(24) - (ClimbTime_20(24) - ClimbTime_20(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_20(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_20(25) - (ClimbTime_20(25) - ClimbTime_20(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 200 returns 4.75 before temperature scaling.
                ABClimbTime_PN = ClimbTime_20(26)
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is greater than 20 percent and less than 30 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            'Calculate the interpolation factor
            TmpRealInterp = (DragIndex - 200) / 100
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' This band divides by 100, not 50, because the columns above 200 are 100 apart.
                ' DragIndex 250 gives 0.5. The divisor must equal the gap between the two
                ' bracketing columns, or the blend stops short of the upper column or runs past
                ' it. ClimbIndex 0 still returns 0 here because both columns hold 0 at slot 0.
                ABClimbTime_PN = ClimbTime_20(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument pattern, with ClimbTime_20 as the lower drag column and
                ' ClimbTime_30 as the upper. The drag fraction passed in already reflects the
                ' 100-wide gap.
                ABClimbTime_PN = Interpolate(0, 0.5, ClimbIndex, _
                                             ClimbTime_20(0), ClimbTime_30(0), _
                                             ClimbTime_20(1), ClimbTime_30(1), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 250 gives 0.45 + (0.55 − 0.45) × 0.5 = 0.5.
                ABClimbTime_PN = ClimbTime_20(1) + (ClimbTime_30(1) - ClimbTime_20(1)) * TmpRealInterp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' At DragIndex 230 (fraction 0.3) and ClimbIndex 0.7 this call gets lower bound
                ' 0.5, slot 1 (0.45, 0.55), slot 2 (0.9, 1.1) and fraction 0.3.
                ABClimbTime_PN = Interpolate(0.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(1), ClimbTime_30(1), _
                                             ClimbTime_20(2), ClimbTime_30(2), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 220 (fraction 0.2) gives 0.9 + (1.1 − 0.9) × 0.2 =
                ' 0.94.
                ABClimbTime_PN = ClimbTime_20(2) + (ClimbTime_30(2) - ClimbTime_20(2)) * TmpRealInterp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' This cell passes lower bound 1, with slot 2 (0.9, 1.1) and slot 3 (1.35, 1.65).
                ABClimbTime_PN = Interpolate(1, 0.5, ClimbIndex, _
                                             ClimbTime_20(2), ClimbTime_30(2), _
                                             ClimbTime_20(3), ClimbTime_30(3), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 260 (fraction 0.6) gives 1.35 + (1.65 − 1.35) × 0.6
                ' = 1.53.
                ABClimbTime_PN = ClimbTime_20(3) + (ClimbTime_30(3) - ClimbTime_20(3)) * TmpRealInterp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ABClimbTime_PN = Interpolate(1.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(3), ClimbTime_30(3), _
                                             ClimbTime_20(4), ClimbTime_30(4), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 250 (fraction 0.5) gives 1.8 + (2.2 − 1.8) × 0.5 =
                ' 2.0.
                ABClimbTime_PN = ClimbTime_20(4) + (ClimbTime_30(4) - ClimbTime_20(4)) * TmpRealInterp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ABClimbTime_PN = Interpolate(2, 0.5, ClimbIndex, _
                                             ClimbTime_20(4), ClimbTime_30(4), _
                                             ClimbTime_20(5), ClimbTime_30(5), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 275 (fraction 0.75) gives 2.28 + (2.8 − 2.28) × 0.75
                ' = 2.67.
                ABClimbTime_PN = ClimbTime_20(5) + (ClimbTime_30(5) - ClimbTime_20(5)) * TmpRealInterp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ABClimbTime_PN = Interpolate(2.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(5), ClimbTime_30(5), _
                                             ClimbTime_20(6), ClimbTime_30(6), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 230 (fraction 0.3) gives 2.75 + (3.4 − 2.75) × 0.3 =
                ' 2.945.
                ABClimbTime_PN = ClimbTime_20(6) + (ClimbTime_30(6) - ClimbTime_20(6)) * TmpRealInterp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ABClimbTime_PN = Interpolate(3, 0.5, ClimbIndex, _
                                             ClimbTime_20(6), ClimbTime_30(6), _
                                             ClimbTime_20(7), ClimbTime_30(7), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 210 (fraction 0.1) gives 3.25 + (3.95 − 3.25) × 0.1
                ' = 3.32.
                ABClimbTime_PN = ClimbTime_20(7) + (ClimbTime_30(7) - ClimbTime_20(7)) * TmpRealInterp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ABClimbTime_PN = Interpolate(3.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(7), ClimbTime_30(7), _
                                             ClimbTime_20(8), ClimbTime_30(8), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 250 gives 3.75 + (4.5 − 3.75) × 0.5 = 4.125.
                ABClimbTime_PN = ClimbTime_20(8) + (ClimbTime_30(8) - ClimbTime_20(8)) * TmpRealInterp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' This cell passes lower bound 4, with slot 8 (3.75, 4.5) and slot 9 (4.25, 5.15).
                ABClimbTime_PN = Interpolate(4, 0.5, ClimbIndex, _
                                             ClimbTime_20(8), ClimbTime_30(8), _
                                             ClimbTime_20(9), ClimbTime_30(9), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 290 (fraction 0.9) gives 4.25 + (5.15 − 4.25) × 0.9
                ' = 5.06.
                ABClimbTime_PN = ClimbTime_20(9) + (ClimbTime_30(9) - ClimbTime_20(9)) * TmpRealInterp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' This cell passes lower bound 4.5, with slot 9 (4.25, 5.15) and slot 10 (4.75,
                ' 5.75). Both columns reach their flat values at slot 10.
                ABClimbTime_PN = Interpolate(4.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(9), ClimbTime_30(9), _
                                             ClimbTime_20(10), ClimbTime_30(10), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5 Then
                ' ClimbIndex 5 at DragIndex 220 uses fraction 0.2, giving 4.75 + (5.75 − 4.75) ×
                ' 0.2 = 4.95.
                ABClimbTime_PN = ClimbTime_20(10) + (ClimbTime_30(10) - ClimbTime_20(10)) * TmpRealInterp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ABClimbTime_PN = Interpolate(5, 0.5, ClimbIndex, _
                                             ClimbTime_20(10), ClimbTime_30(10), _
                                             ClimbTime_20(11), ClimbTime_30(11), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5.5 Then
                ' Every exact row from 5 up pairs 4.75 with 5.75, so the result is 4.75 + 1 ×
                ' fraction. DragIndex 240 gives 5.15.
                ABClimbTime_PN = ClimbTime_20(11) + (ClimbTime_30(11) - ClimbTime_20(11)) * TmpRealInterp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' From this cell on, both rows pass the corners 4.75 and 5.75.
                ABClimbTime_PN = Interpolate(5.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(11), ClimbTime_30(11), _
                                             ClimbTime_20(12), ClimbTime_30(12), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_20(12) + (ClimbTime_30(12) - ClimbTime_20(12)) * TmpRealInterp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ABClimbTime_PN = Interpolate(6, 0.5, ClimbIndex, _
                                             ClimbTime_20(12), ClimbTime_30(12), _
                                             ClimbTime_20(13), ClimbTime_30(13), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_20(13) + (ClimbTime_30(13) - ClimbTime_20(13)) * TmpRealInterp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ABClimbTime_PN = Interpolate(6.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(13), ClimbTime_30(13), _
                                             ClimbTime_20(14), ClimbTime_30(14), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_20(14) + (ClimbTime_30(14) - ClimbTime_20(14)) * TmpRealInterp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ABClimbTime_PN = Interpolate(7, 0.5, ClimbIndex, _
                                             ClimbTime_20(14), ClimbTime_30(14), _
                                             ClimbTime_20(15), ClimbTime_30(15), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_20(15) + (ClimbTime_30(15) - ClimbTime_20(15)) * TmpRealInterp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ABClimbTime_PN = Interpolate(7.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(15), ClimbTime_30(15), _
                                             ClimbTime_20(16), ClimbTime_30(16), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_20(16) + (ClimbTime_30(16) - ClimbTime_20(16)) * TmpRealInterp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ABClimbTime_PN = Interpolate(8, 0.5, ClimbIndex, _
                                             ClimbTime_20(16), ClimbTime_30(16), _
                                             ClimbTime_20(17), ClimbTime_30(17), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_20(17) + (ClimbTime_30(17) - ClimbTime_20(17)) * TmpRealInterp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ABClimbTime_PN = Interpolate(8.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(17), ClimbTime_30(17), _
                                             ClimbTime_20(18), ClimbTime_30(18), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_20(18) + (ClimbTime_30(18) - ClimbTime_20(18)) * TmpRealInterp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ABClimbTime_PN = Interpolate(9, 0.5, ClimbIndex, _
                                             ClimbTime_20(18), ClimbTime_30(18), _
                                             ClimbTime_20(19), ClimbTime_30(19), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_20(19) + (ClimbTime_30(19) - ClimbTime_20(19)) * TmpRealInterp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ABClimbTime_PN = Interpolate(9.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(19), ClimbTime_30(19), _
                                             ClimbTime_20(20), ClimbTime_30(20), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_20(20) + (ClimbTime_30(20) - ClimbTime_20(20)) * TmpRealInterp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ABClimbTime_PN = Interpolate(10, 0.5, ClimbIndex, _
                                             ClimbTime_20(20), ClimbTime_30(20), _
                                             ClimbTime_20(21), ClimbTime_30(21), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_20(21) + (ClimbTime_30(21) - ClimbTime_20(21)) * TmpRealInterp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ABClimbTime_PN = Interpolate(10.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(21), ClimbTime_30(21), _
                                             ClimbTime_20(22), ClimbTime_30(22), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_20(22) + (ClimbTime_30(22) - ClimbTime_20(22)) * TmpRealInterp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ABClimbTime_PN = Interpolate(11, 0.5, ClimbIndex, _
                                             ClimbTime_20(22), ClimbTime_30(22), _
                                             ClimbTime_20(23), ClimbTime_30(23), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_20(23) + (ClimbTime_30(23) - ClimbTime_20(23)) * TmpRealInterp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ABClimbTime_PN = Interpolate(11.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(23), ClimbTime_30(23), _
                                             ClimbTime_20(24), ClimbTime_30(24), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_20(24) + (ClimbTime_30(24) - ClimbTime_20(24)) * TmpRealInterp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ABClimbTime_PN = Interpolate(12, 0.5, ClimbIndex, _
                                             ClimbTime_20(24), ClimbTime_30(24), _
                                             ClimbTime_20(25), ClimbTime_30(25), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_20(25) + (ClimbTime_30(25) - ClimbTime_20(25)) * TmpRealInterp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ABClimbTime_PN = Interpolate(12.5, 0.5, ClimbIndex, _
                                             ClimbTime_20(25), ClimbTime_30(25), _
                                             ClimbTime_20(26), ClimbTime_30(26), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 280 uses fraction 0.8, giving 4.75 + (5.75 − 4.75) ×
                ' 0.8 = 5.55.
                ABClimbTime_PN = ClimbTime_20(26) + (ClimbTime_30(26) - ClimbTime_20(26)) * TmpRealInterp
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is 30 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex = 300 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' DragIndex exactly 300 reads ClimbTime_30 directly. It agrees with the 200–300
                ' band at fraction 1 and the 300–400 band at fraction 0.
                ABClimbTime_PN = ClimbTime_30(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                TmpReal = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.45 gives t = 0.9, and 0 − (0 − 0.55) × 0.9 = 0.495.
                ABClimbTime_PN = ClimbTime_30(0) - (ClimbTime_30(0) - ClimbTime_30(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ABClimbTime_PN = ClimbTime_30(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' ClimbIndex 0.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' With t = 0.5 the blend is 0.55 − (0.55 − 1.1) × 0.5 = 0.825, which is 1.1 × 0.75
                ' on this column's straight lower rows.
                ABClimbTime_PN = ClimbTime_30(1) - (ClimbTime_30(1) - ClimbTime_30(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ABClimbTime_PN = ClimbTime_30(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.2 gives t = (1.2 − 1) / 0.5 = 0.4.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' With t = 0.4 the blend is 1.1 − (1.1 − 1.65) × 0.4 = 1.32.
                ABClimbTime_PN = ClimbTime_30(2) - (ClimbTime_30(2) - ClimbTime_30(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ABClimbTime_PN = ClimbTime_30(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex 1.9 gives t = (1.9 − 1.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' With t = 0.8 the blend is 1.65 − (1.65 − 2.2) × 0.8 = 2.09.
                ABClimbTime_PN = ClimbTime_30(3) - (ClimbTime_30(3) - ClimbTime_30(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ABClimbTime_PN = ClimbTime_30(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.1 gives t = (2.1 − 2) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' With t = 0.2 the blend is 2.2 − (2.2 − 2.8) × 0.2 = 2.32.
                ABClimbTime_PN = ClimbTime_30(4) - (ClimbTime_30(4) - ClimbTime_30(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ABClimbTime_PN = ClimbTime_30(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' ClimbIndex 2.75 gives t = 0.5.
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' With t = 0.5 the blend is 2.8 − (2.8 − 3.4) × 0.5 = 3.1.
                ABClimbTime_PN = ClimbTime_30(5) - (ClimbTime_30(5) - ClimbTime_30(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ABClimbTime_PN = ClimbTime_30(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex 3.4 gives t = (3.4 − 3) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 3) / 0.5
                ' With t = 0.8 the blend is 3.4 − (3.4 − 3.95) × 0.8 = 3.84.
                ABClimbTime_PN = ClimbTime_30(6) - (ClimbTime_30(6) - ClimbTime_30(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ABClimbTime_PN = ClimbTime_30(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' ClimbIndex 3.6 gives t = (3.6 − 3.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' With t = 0.2 the blend is 3.95 − (3.95 − 4.5) × 0.2 = 4.06.
                ABClimbTime_PN = ClimbTime_30(7) - (ClimbTime_30(7) - ClimbTime_30(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ABClimbTime_PN = ClimbTime_30(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' ClimbIndex 4.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 4) / 0.5
                ' With t = 0.5 the blend is 4.5 − (4.5 − 5.15) × 0.5 = 4.825.
                ABClimbTime_PN = ClimbTime_30(8) - (ClimbTime_30(8) - ClimbTime_30(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ABClimbTime_PN = ClimbTime_30(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.9 gives t = 0.8, and 5.15 − (5.15 − 5.75) × 0.8 = 5.63.
                ABClimbTime_PN = ClimbTime_30(9) - (ClimbTime_30(9) - ClimbTime_30(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ' From ClimbIndex 5 on every slot here is 5.75, so this and all later branches of
                ' the band return 5.75.
                ABClimbTime_PN = ClimbTime_30(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' Slots 10 and 11 are both 5.75, so TmpReal multiplies a zero difference here and
                ' in every later cell of this band.
                TmpReal = (ClimbIndex - 5) / 0.5
                ABClimbTime_PN = ClimbTime_30(10) - (ClimbTime_30(10) - ClimbTime_30(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ABClimbTime_PN = ClimbTime_30(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(11) - (ClimbTime_30(11) - ClimbTime_30(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_30(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                TmpReal = (ClimbIndex - 6) / 0.5
                ABClimbTime_PN = ClimbTime_30(12) - (ClimbTime_30(12) - ClimbTime_30(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_30(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(13) - (ClimbTime_30(13) - ClimbTime_30(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_30(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                TmpReal = (ClimbIndex - 7) / 0.5
                ABClimbTime_PN = ClimbTime_30(14) - (ClimbTime_30(14) - ClimbTime_30(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_30(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(15) - (ClimbTime_30(15) - ClimbTime_30(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_30(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ABClimbTime_PN = ClimbTime_30(16) - (ClimbTime_30(16) - ClimbTime_30(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_30(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(17) - (ClimbTime_30(17) - ClimbTime_30(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_30(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_30(18) - (ClimbTime_30(18) - ClimbTime_30(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_30(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(19) - (ClimbTime_30(19) - ClimbTime_30(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_30(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_30(20) - (ClimbTime_30(20) - ClimbTime_30(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_30(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(21) - (ClimbTime_30(21) - ClimbTime_30(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_30(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_30(22) - (ClimbTime_30(22) - ClimbTime_30(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_30(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(23) - (ClimbTime_30(23) - ClimbTime_30(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_30(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_30(24) - (ClimbTime_30(24) - ClimbTime_30(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_30(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_30(25) - (ClimbTime_30(25) - ClimbTime_30(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 300 returns 5.75 before temperature scaling.
                ABClimbTime_PN = ClimbTime_30(26)
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is greater than 30 percent and less than 40 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            'Calculate the interpolation factor
            TmpRealInterp = (DragIndex - 300) / 100
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' The fraction is (DragIndex − 300) / 100, again matching the 100 gap between
                ' columns, and DragIndex 350 gives 0.5. ClimbIndex 0 returns 0 because both
                ' columns start at 0.
                ABClimbTime_PN = ClimbTime_30(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Same argument pattern, with ClimbTime_30 as the lower drag column and
                ' ClimbTime_40 as the upper.
                ABClimbTime_PN = Interpolate(0, 0.5, ClimbIndex, _
                                             ClimbTime_30(0), ClimbTime_40(0), _
                                             ClimbTime_30(1), ClimbTime_40(1), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 at DragIndex 350 gives 0.55 + (0.63 − 0.55) × 0.5 = 0.59.
                ABClimbTime_PN = ClimbTime_30(1) + (ClimbTime_40(1) - ClimbTime_30(1)) * TmpRealInterp
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' At DragIndex 310 (fraction 0.1) and ClimbIndex 0.6 this call gets lower bound
                ' 0.5, slot 1 (0.55, 0.63), slot 2 (1.1, 1.25) and fraction 0.1.
                ABClimbTime_PN = Interpolate(0.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(1), ClimbTime_40(1), _
                                             ClimbTime_30(2), ClimbTime_40(2), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 at DragIndex 350 (fraction 0.5) gives 1.1 + (1.25 − 1.1) × 0.5 =
                ' 1.175.
                ABClimbTime_PN = ClimbTime_30(2) + (ClimbTime_40(2) - ClimbTime_30(2)) * TmpRealInterp
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' This cell passes lower bound 1, with slot 2 (1.1, 1.25) and slot 3 (1.65, 1.93).
                ABClimbTime_PN = Interpolate(1, 0.5, ClimbIndex, _
                                             ClimbTime_30(2), ClimbTime_40(2), _
                                             ClimbTime_30(3), ClimbTime_40(3), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 at DragIndex 320 (fraction 0.2) gives 1.65 + (1.93 − 1.65) × 0.2
                ' = 1.706.
                ABClimbTime_PN = ClimbTime_30(3) + (ClimbTime_40(3) - ClimbTime_30(3)) * TmpRealInterp
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ABClimbTime_PN = Interpolate(1.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(3), ClimbTime_40(3), _
                                             ClimbTime_30(4), ClimbTime_40(4), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 at DragIndex 375 (fraction 0.75) gives 2.2 + (2.6 − 2.2) × 0.75 =
                ' 2.5.
                ABClimbTime_PN = ClimbTime_30(4) + (ClimbTime_40(4) - ClimbTime_30(4)) * TmpRealInterp
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ABClimbTime_PN = Interpolate(2, 0.5, ClimbIndex, _
                                             ClimbTime_30(4), ClimbTime_40(4), _
                                             ClimbTime_30(5), ClimbTime_40(5), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 at DragIndex 340 (fraction 0.4) gives 2.8 + (3.3 − 2.8) × 0.4 =
                ' 3.0.
                ABClimbTime_PN = ClimbTime_30(5) + (ClimbTime_40(5) - ClimbTime_30(5)) * TmpRealInterp
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ABClimbTime_PN = Interpolate(2.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(5), ClimbTime_40(5), _
                                             ClimbTime_30(6), ClimbTime_40(6), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 at DragIndex 360 (fraction 0.6) gives 3.4 + (4 − 3.4) × 0.6 = 3.76.
                ABClimbTime_PN = ClimbTime_30(6) + (ClimbTime_40(6) - ClimbTime_30(6)) * TmpRealInterp
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ABClimbTime_PN = Interpolate(3, 0.5, ClimbIndex, _
                                             ClimbTime_30(6), ClimbTime_40(6), _
                                             ClimbTime_30(7), ClimbTime_40(7), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 at DragIndex 350 gives 3.95 + (4.7 − 3.95) × 0.5 = 4.325.
                ABClimbTime_PN = ClimbTime_30(7) + (ClimbTime_40(7) - ClimbTime_30(7)) * TmpRealInterp
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' This cell passes lower bound 3.5, with slot 7 (3.95, 4.7) and slot 8 (4.5, 5.4).
                ' Slot 8 is the first flat entry of the DragIndex 400 column.
                ABClimbTime_PN = Interpolate(3.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(7), ClimbTime_40(7), _
                                             ClimbTime_30(8), ClimbTime_40(8), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 at DragIndex 330 uses fraction 0.3, giving 4.5 + (5.4 − 4.5) × 0.3
                ' = 4.77.
                ABClimbTime_PN = ClimbTime_30(8) + (ClimbTime_40(8) - ClimbTime_30(8)) * TmpRealInterp
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ABClimbTime_PN = Interpolate(4, 0.5, ClimbIndex, _
                                             ClimbTime_30(8), ClimbTime_40(8), _
                                             ClimbTime_30(9), ClimbTime_40(9), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 4.5 Then
                ' ClimbIndex 4.5 at DragIndex 380 (fraction 0.8) gives 5.15 + (5.4 − 5.15) × 0.8 =
                ' 5.35.
                ABClimbTime_PN = ClimbTime_30(9) + (ClimbTime_40(9) - ClimbTime_30(9)) * TmpRealInterp
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' This cell passes lower bound 4.5, with slot 9 (5.15, 5.4) and slot 10 (5.75,
                ' 5.4). The lower drag column is below the upper one on the first row and above it
                ' on the second.
                ABClimbTime_PN = Interpolate(4.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(9), ClimbTime_40(9), _
                                             ClimbTime_30(10), ClimbTime_40(10), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5 Then
                ' Every exact row from 5 up pairs 5.75 with 5.4, so the result falls as DragIndex
                ' rises. DragIndex 320 gives 5.75 − 0.35 × 0.2 = 5.68.
                ABClimbTime_PN = ClimbTime_30(10) + (ClimbTime_40(10) - ClimbTime_30(10)) * TmpRealInterp
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' From this cell on, both rows pass the corners 5.75 and 5.4.
                ABClimbTime_PN = Interpolate(5, 0.5, ClimbIndex, _
                                             ClimbTime_30(10), ClimbTime_40(10), _
                                             ClimbTime_30(11), ClimbTime_40(11), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 5.5 Then
                ABClimbTime_PN = ClimbTime_30(11) + (ClimbTime_40(11) - ClimbTime_30(11)) * TmpRealInterp
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ABClimbTime_PN = Interpolate(5.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(11), ClimbTime_40(11), _
                                             ClimbTime_30(12), ClimbTime_40(12), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_30(12) + (ClimbTime_40(12) - ClimbTime_30(12)) * TmpRealInterp
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ABClimbTime_PN = Interpolate(6, 0.5, ClimbIndex, _
                                             ClimbTime_30(12), ClimbTime_40(12), _
                                             ClimbTime_30(13), ClimbTime_40(13), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_30(13) + (ClimbTime_40(13) - ClimbTime_30(13)) * TmpRealInterp
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ABClimbTime_PN = Interpolate(6.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(13), ClimbTime_40(13), _
                                             ClimbTime_30(14), ClimbTime_40(14), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_30(14) + (ClimbTime_40(14) - ClimbTime_30(14)) * TmpRealInterp
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ABClimbTime_PN = Interpolate(7, 0.5, ClimbIndex, _
                                             ClimbTime_30(14), ClimbTime_40(14), _
                                             ClimbTime_30(15), ClimbTime_40(15), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_30(15) + (ClimbTime_40(15) - ClimbTime_30(15)) * TmpRealInterp
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ABClimbTime_PN = Interpolate(7.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(15), ClimbTime_40(15), _
                                             ClimbTime_30(16), ClimbTime_40(16), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_30(16) + (ClimbTime_40(16) - ClimbTime_30(16)) * TmpRealInterp
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ABClimbTime_PN = Interpolate(8, 0.5, ClimbIndex, _
                                             ClimbTime_30(16), ClimbTime_40(16), _
                                             ClimbTime_30(17), ClimbTime_40(17), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_30(17) + (ClimbTime_40(17) - ClimbTime_30(17)) * TmpRealInterp
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ABClimbTime_PN = Interpolate(8.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(17), ClimbTime_40(17), _
                                             ClimbTime_30(18), ClimbTime_40(18), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_30(18) + (ClimbTime_40(18) - ClimbTime_30(18)) * TmpRealInterp
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ABClimbTime_PN = Interpolate(9, 0.5, ClimbIndex, _
                                             ClimbTime_30(18), ClimbTime_40(18), _
                                             ClimbTime_30(19), ClimbTime_40(19), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_30(19) + (ClimbTime_40(19) - ClimbTime_30(19)) * TmpRealInterp
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ABClimbTime_PN = Interpolate(9.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(19), ClimbTime_40(19), _
                                             ClimbTime_30(20), ClimbTime_40(20), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_30(20) + (ClimbTime_40(20) - ClimbTime_30(20)) * TmpRealInterp
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ABClimbTime_PN = Interpolate(10, 0.5, ClimbIndex, _
                                             ClimbTime_30(20), ClimbTime_40(20), _
                                             ClimbTime_30(21), ClimbTime_40(21), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_30(21) + (ClimbTime_40(21) - ClimbTime_30(21)) * TmpRealInterp
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ABClimbTime_PN = Interpolate(10.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(21), ClimbTime_40(21), _
                                             ClimbTime_30(22), ClimbTime_40(22), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_30(22) + (ClimbTime_40(22) - ClimbTime_30(22)) * TmpRealInterp
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ABClimbTime_PN = Interpolate(11, 0.5, ClimbIndex, _
                                             ClimbTime_30(22), ClimbTime_40(22), _
                                             ClimbTime_30(23), ClimbTime_40(23), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_30(23) + (ClimbTime_40(23) - ClimbTime_30(23)) * TmpRealInterp
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ABClimbTime_PN = Interpolate(11.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(23), ClimbTime_40(23), _
                                             ClimbTime_30(24), ClimbTime_40(24), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_30(24) + (ClimbTime_40(24) - ClimbTime_30(24)) * TmpRealInterp
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ABClimbTime_PN = Interpolate(12, 0.5, ClimbIndex, _
                                             ClimbTime_30(24), ClimbTime_40(24), _
                                             ClimbTime_30(25), ClimbTime_40(25), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_30(25) + (ClimbTime_40(25) - ClimbTime_30(25)) * TmpRealInterp
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ABClimbTime_PN = Interpolate(12.5, 0.5, ClimbIndex, _
                                             ClimbTime_30(25), ClimbTime_40(25), _
                                             ClimbTime_30(26), ClimbTime_40(26), _
                                             TmpRealInterp)
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 350 gives 5.75 + (5.4 − 5.75) × 0.5 = 5.575. The
                ' upper column is smaller here, so the result falls as DragIndex rises toward 400.
                ABClimbTime_PN = ClimbTime_30(26) + (ClimbTime_40(26) - ClimbTime_30(26)) * TmpRealInterp
            End If
            '------------------------------------------------------------------------------
            'Check to see if the Drag Index is equal to 40 percent
            '------------------------------------------------------------------------------
        ElseIf DragIndex = 400 Then
            'Check to see if Climb Index is between 0 and 13 (1 NM = 1 min)
            If ClimbIndex = 0 Then
                ' DragIndex 400 is the last column. Any larger DragIndex, and any negative one,
                ' passes every branch and leaves the result at 0.
                ABClimbTime_PN = ClimbTime_40(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                TmpReal = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.15 gives t = 0.3, and 0 − (0 − 0.63) × 0.3 = 0.189.
                ABClimbTime_PN = ClimbTime_40(0) - (ClimbTime_40(0) - ClimbTime_40(1)) * TmpReal
            ElseIf ClimbIndex = 0.5 Then
                ABClimbTime_PN = ClimbTime_40(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' ClimbIndex 0.6 gives t = (0.6 − 0.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 0.5) / 0.5
                ' With t = 0.2 the blend is 0.63 − (0.63 − 1.25) × 0.2 = 0.754.
                ABClimbTime_PN = ClimbTime_40(1) - (ClimbTime_40(1) - ClimbTime_40(2)) * TmpReal
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 returns slot 2, 1.25.
                ABClimbTime_PN = ClimbTime_40(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 1) / 0.5
                ' With t = 0.5 the blend is 1.25 − (1.25 − 1.93) × 0.5 = 1.59.
                ABClimbTime_PN = ClimbTime_40(2) - (ClimbTime_40(2) - ClimbTime_40(3)) * TmpReal
            ElseIf ClimbIndex = 1.5 Then
                ' ClimbIndex 1.5 returns slot 3, 1.93.
                ABClimbTime_PN = ClimbTime_40(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' ClimbIndex 1.9 gives t = (1.9 − 1.5) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 1.5) / 0.5
                ' With t = 0.8 the blend is 1.93 − (1.93 − 2.6) × 0.8 = 2.466.
                ABClimbTime_PN = ClimbTime_40(3) - (ClimbTime_40(3) - ClimbTime_40(4)) * TmpReal
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 returns slot 4, 2.6.
                ABClimbTime_PN = ClimbTime_40(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.4 gives t = (2.4 − 2) / 0.5 = 0.8.
                TmpReal = (ClimbIndex - 2) / 0.5
                ' With t = 0.8 the blend is 2.6 − (2.6 − 3.3) × 0.8 = 3.16.
                ABClimbTime_PN = ClimbTime_40(4) - (ClimbTime_40(4) - ClimbTime_40(5)) * TmpReal
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 returns slot 5, 3.3.
                ABClimbTime_PN = ClimbTime_40(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ' ClimbIndex 2.6 gives t = (2.6 − 2.5) / 0.5 = 0.2.
                TmpReal = (ClimbIndex - 2.5) / 0.5
                ' With t = 0.2 the blend is 3.3 − (3.3 − 4) × 0.2 = 3.44.
                ABClimbTime_PN = ClimbTime_40(5) - (ClimbTime_40(5) - ClimbTime_40(6)) * TmpReal
            ElseIf ClimbIndex = 3 Then
                ' ClimbIndex 3 returns slot 6, 4.
                ABClimbTime_PN = ClimbTime_40(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' ClimbIndex 3.25 gives t = 0.5.
                TmpReal = (ClimbIndex - 3) / 0.5
                ' With t = 0.5 the blend is 4 − (4 − 4.7) × 0.5 = 4.35.
                ABClimbTime_PN = ClimbTime_40(6) - (ClimbTime_40(6) - ClimbTime_40(7)) * TmpReal
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 returns slot 7, 4.7, the last entry below the flat 5.4.
                ABClimbTime_PN = ClimbTime_40(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                TmpReal = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives t = 0.5, and 4.7 − (4.7 − 5.4) × 0.5 = 5.05.
                ABClimbTime_PN = ClimbTime_40(7) - (ClimbTime_40(7) - ClimbTime_40(8)) * TmpReal
            ElseIf ClimbIndex = 4 Then
                ' From ClimbIndex 4 on every slot here is 5.4, so this and all later branches of
                ' the band return 5.4.
                ABClimbTime_PN = ClimbTime_40(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' Slots 8 and 9 are both 5.4, so TmpReal multiplies a zero difference here and in
                ' every later cell of this band.
                TmpReal = (ClimbIndex - 4) / 0.5
                ABClimbTime_PN = ClimbTime_40(8) - (ClimbTime_40(8) - ClimbTime_40(9)) * TmpReal
            ElseIf ClimbIndex = 4.5 Then
                ABClimbTime_PN = ClimbTime_40(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                TmpReal = (ClimbIndex - 4.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(9) - (ClimbTime_40(9) - ClimbTime_40(10)) * TmpReal
            ElseIf ClimbIndex = 5 Then
                ABClimbTime_PN = ClimbTime_40(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                TmpReal = (ClimbIndex - 5) / 0.5
                ABClimbTime_PN = ClimbTime_40(10) - (ClimbTime_40(10) - ClimbTime_40(11)) * TmpReal
            ElseIf ClimbIndex = 5.5 Then
                ABClimbTime_PN = ClimbTime_40(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                TmpReal = (ClimbIndex - 5.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(11) - (ClimbTime_40(11) - ClimbTime_40(12)) * TmpReal
            ElseIf ClimbIndex = 6 Then
                ABClimbTime_PN = ClimbTime_40(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                TmpReal = (ClimbIndex - 6) / 0.5
                ABClimbTime_PN = ClimbTime_40(12) - (ClimbTime_40(12) - ClimbTime_40(13)) * TmpReal
            ElseIf ClimbIndex = 6.5 Then
                ABClimbTime_PN = ClimbTime_40(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                TmpReal = (ClimbIndex - 6.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(13) - (ClimbTime_40(13) - ClimbTime_40(14)) * TmpReal
            ElseIf ClimbIndex = 7 Then
                ABClimbTime_PN = ClimbTime_40(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                TmpReal = (ClimbIndex - 7) / 0.5
                ABClimbTime_PN = ClimbTime_40(14) - (ClimbTime_40(14) - ClimbTime_40(15)) * TmpReal
            ElseIf ClimbIndex = 7.5 Then
                ABClimbTime_PN = ClimbTime_40(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                TmpReal = (ClimbIndex - 7.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(15) - (ClimbTime_40(15) - ClimbTime_40(16)) * TmpReal
            ElseIf ClimbIndex = 8 Then
                ABClimbTime_PN = ClimbTime_40(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                TmpReal = (ClimbIndex - 8) / 0.5
                ABClimbTime_PN = ClimbTime_40(16) - (ClimbTime_40(16) - ClimbTime_40(17)) * TmpReal
            ElseIf ClimbIndex = 8.5 Then
                ABClimbTime_PN = ClimbTime_40(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                TmpReal = (ClimbIndex - 8.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(17) - (ClimbTime_40(17) - ClimbTime_40(18)) * TmpReal
            ElseIf ClimbIndex = 9 Then
                ABClimbTime_PN = ClimbTime_40(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                TmpReal = (ClimbIndex - 9) / 0.5
                ABClimbTime_PN = ClimbTime_40(18) - (ClimbTime_40(18) - ClimbTime_40(19)) * TmpReal
            ElseIf ClimbIndex = 9.5 Then
                ABClimbTime_PN = ClimbTime_40(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                TmpReal = (ClimbIndex - 9.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(19) - (ClimbTime_40(19) - ClimbTime_40(20)) * TmpReal
            ElseIf ClimbIndex = 10 Then
                ABClimbTime_PN = ClimbTime_40(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                TmpReal = (ClimbIndex - 10) / 0.5
                ABClimbTime_PN = ClimbTime_40(20) - (ClimbTime_40(20) - ClimbTime_40(21)) * TmpReal
            ElseIf ClimbIndex = 10.5 Then
                ABClimbTime_PN = ClimbTime_40(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                TmpReal = (ClimbIndex - 10.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(21) - (ClimbTime_40(21) - ClimbTime_40(22)) * TmpReal
            ElseIf ClimbIndex = 11 Then
                ABClimbTime_PN = ClimbTime_40(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                TmpReal = (ClimbIndex - 11) / 0.5
                ABClimbTime_PN = ClimbTime_40(22) - (ClimbTime_40(22) - ClimbTime_40(23)) * TmpReal
            ElseIf ClimbIndex = 11.5 Then
                ABClimbTime_PN = ClimbTime_40(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                TmpReal = (ClimbIndex - 11.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(23) - (ClimbTime_40(23) - ClimbTime_40(24)) * TmpReal
            ElseIf ClimbIndex = 12 Then
                ABClimbTime_PN = ClimbTime_40(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                TmpReal = (ClimbIndex - 12) / 0.5
                ABClimbTime_PN = ClimbTime_40(24) - (ClimbTime_40(24) - ClimbTime_40(25)) * TmpReal
            ElseIf ClimbIndex = 12.5 Then
                ABClimbTime_PN = ClimbTime_40(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                TmpReal = (ClimbIndex - 12.5) / 0.5
                ABClimbTime_PN = ClimbTime_40(25) - (ClimbTime_40(25) - ClimbTime_40(26)) * TmpReal
            ElseIf ClimbIndex = 13 Then
                ' ClimbIndex 13 at DragIndex 400 returns 5.4, below the 5.75 that DragIndex 300
                ' gives on the same row.
                ABClimbTime_PN = ClimbTime_40(26)
            End If
        End If

        '------------------------------------------------------------------------------
        'ABClimbTime_PN has been determined but these charts are tabulated for ISA.
        'Therefore, this deviation is used to adjust the fuel flow.  For every deg C
        'above/below ISA, add/subtract 0.35/0.42 percent of ABClimbTime_PN
        'NOTE: No Data below 0 % Drag Index therefore no need for -ise values here
        '------------------------------------------------------------------------------
        If ISA_Dev < 0 Then
            ' The deviation is multiplied by 0 here, so the added term is 0 for every negative
            ' ISA_Dev and the table value comes back unchanged. ISA_Dev −10 leaves a table value
            ' of 2.0 at 2.0. ISA_Dev is an Integer, but multiplying it by a Double literal makes
            ' the product a Double, so large magnitudes do not overflow Integer arithmetic.
            ABClimbTime_PN = ABClimbTime_PN + ((ABClimbTime_PN / 100) * (0 * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            ' This runs after the table lookup, so exact and blended values are scaled alike. The
            ' value is multiplied by 1 + 0.0042 × ISA_Dev. A table value of 2.0 at ISA_Dev 10
            ' becomes 2.0 + (2.0 / 100) × 4.2 = 2.084. The scaling grows linearly with no upper
            ' limit: ISA_Dev 30 multiplies by 1.126. ISA_Dev 0 skips both branches and returns the
            ' table value unchanged.
            ABClimbTime_PN = ABClimbTime_PN + ((ABClimbTime_PN / 100) * (0.42 * ISA_Dev))
        End If

        '------------------------------------------------------------------------------
        'Return the value ABClimbTime_PN
        '------------------------------------------------------------------------------
        Return ABClimbTime_PN

    End Function
End Class
