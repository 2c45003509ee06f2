Partial Public Class clsPW220

    ''' <summary>
    ''' Reads a climb value from seven chart lines, one per drag index: 0 uses MilIndexes, 50
    ''' aryMaxMach05, 100 aryMaxMach10, 150 aryMaxMach15, 200 aryMaxMach20, 300
    ''' ClimbIdleCombinedIndexes and 400 ClimbIdleDescentIndexes. Each line holds 25 points, one
    ''' every 0.5 of climb index from 0 to 12. The value is interpolated along the climb axis and,
    ''' when the drag index falls between two lines, across the drag axis too. It is then scaled for
    ''' ISA deviation. The scaling multiplies the value by a single factor, so it gives the same
    ''' result whether it is applied before or after interpolation. Below zero the factor is 1 +
    ''' 0.0033 * ISA_Dev: 10.0 mils at ISA_Dev -10 becomes 10 + 0.1 * (-3.3) = 9.67. Above zero it
    ''' is 1 + 0.029 * ISA_Dev: 10.0 mils at ISA_Dev +10 becomes 10 + 0.1 * 29 = 12.9. An ISA_Dev of
    ''' 0 leaves the value unchanged. From ISA_Dev -304 downward the factor is below zero, so any
    ''' nonzero value comes back negative.
    ''' </summary>
    Public Function MilClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double

        'INPUTS   : Climb index, Drag index and ISA deviation
        'OUTPUTS  : Total mils
        'CALLS    : Interpolate

        Const dblNumDataPoints As Double = 25

        ' Each array holds 25 entries, indexes 0 to 24. Entry i is the chart value at ClimbIndex i
        ' * 0.5, so index 24 is ClimbIndex 12. The branches below use fixed indexes and fixed
        ' climb bounds. Changing dblNumDataPoints alone therefore does not extend the climb range.
        ' This array is the drag index 0 line.
        Dim MilIndexes(dblNumDataPoints - 1) As Double
        ' Drag index 50 line. Like every table here it is 0 at index 0, which is why the blended
        ' branches can return the lower line at ClimbIndex 0 without blending.
        Dim aryMaxMach05(dblNumDataPoints - 1) As Double
        ' Drag index 100 line.
        Dim aryMaxMach10(dblNumDataPoints - 1) As Double
        ' Drag index 150 line.
        Dim aryMaxMach15(dblNumDataPoints - 1) As Double
        ' Drag index 200 line.
        Dim aryMaxMach20(dblNumDataPoints - 1) As Double
        ' Drag index 300 line. It is read as the upper line for 200 to 300 and as the lower line
        ' for 300 to 400.
        Dim ClimbIdleCombinedIndexes(dblNumDataPoints - 1) As Double
        ' Drag index 400 line, the last one. A DragIndex above 400 matches no branch and returns
        ' 0.
        Dim ClimbIdleDescentIndexes(dblNumDataPoints - 1) As Double 'Idle Descent Climb 'Inclusive of Slowdowns without thrust

        ' A local Double starts at 0. If DragIndex is below 0 or above 400, or ClimbIndex is below
        ' 0 or above 12, no branch assigns this variable. A NaN input fails every comparison and
        ' has the same effect. In those cases the ISA scaling multiplies 0 and the function
        ' returns 0, the same value a ClimbIndex of 0 gives.
        Dim dblTotalMils As Double
        ' This variable holds a fraction between 0 and 1, but its meaning depends on the branch.
        ' On an exact drag line it is the climb fraction between two chart points. Between two
        ' drag lines it is the drag fraction between the lines, and it is set once before the
        ' climb tests. It must not be overwritten there before the value is passed on.
        Dim dblDeltaMils As Double

        'MIL INDEX LINES
        MilIndexes(0) = 0
        ' MilIndexes rises at every point up to 14.5 at ClimbIndex 12 and never levels off, unlike
        ' the other six lines.
        MilIndexes(1) = 0.6
        ' Index 2 holds the value for ClimbIndex 1. The steps on this line are uneven, near 0.5
        ' then 0.6, so each half-point interval uses only its own two neighbours. Example:
        ' ClimbIndex 1.25 reads indexes 2 and 3, with t = 0.5, and 1.1 - (1.1 - 1.7) * 0.5 = 1.4.
        MilIndexes(2) = 1.1
        MilIndexes(3) = 1.7
        MilIndexes(4) = 2.2
        ' Index 5 is ClimbIndex 2.5. The step from index 4 is 0.7. Example: ClimbIndex 2.2 gives t
        ' = (2.2 - 2) / 0.5 = 0.4 and 2.2 - (2.2 - 2.9) * 0.4 = 2.48.
        MilIndexes(5) = 2.9
        ' Index 6 is ClimbIndex 3. Readings at exactly 3 return this entry unchanged. Readings
        ' just below 3 or just above it approach the same 3.5, so the result has no jump at the
        ' chart point.
        MilIndexes(6) = 3.5
        MilIndexes(7) = 4.2
        MilIndexes(8) = 4.9
        MilIndexes(9) = 5.5
        ' Index 10 is ClimbIndex 5. Example: ClimbIndex 4.9 gives t = (4.9 - 4.5) / 0.5 = 0.8 and
        ' 5.5 + 0.5 * 0.8 = 5.9. Because 4.9 has no exact binary form, t can differ from 0.8 in
        ' the last digits, and so can the result.
        MilIndexes(10) = 6.0
        MilIndexes(11) = 6.6
        MilIndexes(12) = 7.1
        MilIndexes(13) = 7.7
        MilIndexes(14) = 8.2
        MilIndexes(15) = 8.9
        ' Index 16 is ClimbIndex 8. The same index in aryMaxMach05 holds 15.7, so at this climb
        ' index moving from drag 0 to drag 50 adds 6.2 before ISA scaling.
        MilIndexes(16) = 9.5
        MilIndexes(17) = 10.1
        MilIndexes(18) = 10.6
        MilIndexes(19) = 11.3
        ' Index 20 is ClimbIndex 10. Every entry of this line is larger than the one before it, so
        ' on an exact drag 0 reading a larger ClimbIndex never gives a smaller result.
        MilIndexes(20) = 11.9
        MilIndexes(21) = 12.5
        MilIndexes(22) = 13.1
        MilIndexes(23) = 13.8
        ' Index 24 is the last entry and is read only at ClimbIndex 12 or in the interval from
        ' 11.5 to 12. Example: ClimbIndex 11.9 gives t = 0.8 and 13.8 + 0.7 * 0.8 = 14.36.
        MilIndexes(24) = 14.5

        'MAX MACH LINES
        aryMaxMach05(0) = 0
        ' From index 19 (ClimbIndex 9.5) on, this line holds 19.6. Any result read only from it
        ' stays constant above that climb index.
        aryMaxMach05(1) = 0.7
        ' Index 2 is ClimbIndex 1. At that point the drag 50 line is 1.3 against 1.1 on the drag 0
        ' line, so low climb indexes barely separate the two drag lines.
        aryMaxMach05(2) = 1.3
        aryMaxMach05(3) = 2.0
        aryMaxMach05(4) = 2.7
        aryMaxMach05(5) = 3.5
        aryMaxMach05(6) = 4.4
        ' Index 7 is ClimbIndex 3.5. Example: DragIndex 40 at ClimbIndex 3.5 gives t = 0.8 and 4.2
        ' + (5.3 - 4.2) * 0.8 = 5.08.
        aryMaxMach05(7) = 5.3
        aryMaxMach05(8) = 6.2
        aryMaxMach05(9) = 7.2
        aryMaxMach05(10) = 8.2
        aryMaxMach05(11) = 9.3
        ' Index 12 is ClimbIndex 6. From this entry up to index 19, every step is exactly 1.3.
        ' Over that stretch the line is straight: value = 10.5 + 2.6 * (ClimbIndex - 6). At 9.5
        ' that gives 10.5 + 9.1 = 19.6.
        aryMaxMach05(12) = 10.5
        aryMaxMach05(13) = 11.8
        aryMaxMach05(14) = 13.1
        aryMaxMach05(15) = 14.4
        ' Index 16 is ClimbIndex 8. It lies on the straight stretch, so 10.5 + 2.6 * 2 = 15.7
        ' agrees with the stored value.
        aryMaxMach05(16) = 15.7
        aryMaxMach05(17) = 17.0
        aryMaxMach05(18) = 18.3
        ' Index 19 is the last rising entry. Example: a drag 50 reading at ClimbIndex 9.25 gives t
        ' = 0.5 and 18.3 + 1.3 * 0.5 = 18.95.
        aryMaxMach05(19) = 19.6
        aryMaxMach05(20) = 19.6
        ' Entries 19 through 24 are equal. Any exact drag 50 reading from ClimbIndex 9.5 to 12
        ' gives 19.6 before ISA scaling.
        aryMaxMach05(21) = 19.6
        aryMaxMach05(22) = 19.6
        aryMaxMach05(23) = 19.6
        aryMaxMach05(24) = 19.6

        ' From index 14 (ClimbIndex 7) on, this line holds 18.8, below the 19.6 plateau of
        ' aryMaxMach05. At high climb index, blending from 50 toward 100 therefore lowers the
        ' result as drag rises. No branch assumes the upper line is the larger value.
        aryMaxMach10(0) = 0
        ' Index 1 is ClimbIndex 0.5. Example: an exact drag 100 reading at ClimbIndex 0.25 gives 0
        ' + 0.8 * 0.5 = 0.4.
        aryMaxMach10(1) = 0.8
        aryMaxMach10(2) = 1.5
        aryMaxMach10(3) = 2.3
        aryMaxMach10(4) = 3.2
        ' Index 5 is ClimbIndex 2.5. The lines step from 3.5 at drag 50 to 4.1 here and then 4.6
        ' at drag 150, so at this point the value still rises with drag.
        aryMaxMach10(5) = 4.1
        aryMaxMach10(6) = 5.2
        aryMaxMach10(7) = 6.3
        aryMaxMach10(8) = 7.5
        ' Index 9 is ClimbIndex 4.5. From index 8 to 14 the steps grow: 1.4, 1.5, 1.6, 1.8, 2.2
        ' and 2.8. Halfway readings therefore sit further below the straight line between distant
        ' points as ClimbIndex rises.
        aryMaxMach10(9) = 8.9
        aryMaxMach10(10) = 10.4
        aryMaxMach10(11) = 12.0
        aryMaxMach10(12) = 13.8
        ' Index 13 is ClimbIndex 6.5. It comes just before the largest step of this line, 2.8, to
        ' the plateau at index 14.
        aryMaxMach10(13) = 16.0
        aryMaxMach10(14) = 18.8
        aryMaxMach10(15) = 18.8
        aryMaxMach10(16) = 18.8
        aryMaxMach10(17) = 18.8
        aryMaxMach10(18) = 18.8
        ' Index 19 is ClimbIndex 9.5. Here the drag 100 line, 18.8, is first below the drag 50
        ' line, 19.6. At index 18 it is still above, 18.8 against 18.3, so the two lines cross
        ' between ClimbIndex 9 and 9.5.
        aryMaxMach10(19) = 18.8
        aryMaxMach10(20) = 18.8
        aryMaxMach10(21) = 18.8
        aryMaxMach10(22) = 18.8
        aryMaxMach10(23) = 18.8
        ' This is the last drag 100 entry. A drag 100 reading at ClimbIndex 12 returns 18.8 before
        ' ISA scaling.
        aryMaxMach10(24) = 18.8

        ' From index 12 (ClimbIndex 6) on, this line holds 18.6.
        aryMaxMach15(0) = 0
        ' Index 1 is ClimbIndex 0.5. The drag 100, 150 and 200 lines are 0.8, 0.9 and 0.9 here, so
        ' drag changes little at low climb index.
        aryMaxMach15(1) = 0.9
        aryMaxMach15(2) = 1.6
        aryMaxMach15(3) = 2.5
        aryMaxMach15(4) = 3.6
        aryMaxMach15(5) = 4.6
        ' Index 6 is ClimbIndex 3. Example: DragIndex 125 at ClimbIndex 3 gives t = 0.5 and 5.2 +
        ' (6.1 - 5.2) * 0.5 = 5.65.
        aryMaxMach15(6) = 6.1
        aryMaxMach15(7) = 7.6
        aryMaxMach15(8) = 9.3
        aryMaxMach15(9) = 11.4
        ' Index 10 is ClimbIndex 5. It is 3.3 above the drag 100 value of 10.4 at the same point,
        ' so the drag 100 to 150 blend is steep here.
        aryMaxMach15(10) = 13.7
        aryMaxMach15(11) = 16.0
        ' Index 12 starts the plateau of this line. From index 14 on, this 18.6 is 0.2 below the
        ' 18.8 of aryMaxMach10, so blends between 100 and 150 fall slightly as drag rises there.
        aryMaxMach15(12) = 18.6
        aryMaxMach15(13) = 18.6
        aryMaxMach15(14) = 18.6
        aryMaxMach15(15) = 18.6
        aryMaxMach15(16) = 18.6
        aryMaxMach15(17) = 18.6
        aryMaxMach15(18) = 18.6
        aryMaxMach15(19) = 18.6
        aryMaxMach15(20) = 18.6
        aryMaxMach15(21) = 18.6
        aryMaxMach15(22) = 18.6
        aryMaxMach15(23) = 18.6
        ' This is the last drag 150 entry. A drag 150 reading anywhere from ClimbIndex 6 to 12
        ' returns 18.6.
        aryMaxMach15(24) = 18.6

        ' From index 11 (ClimbIndex 5.5) on, this line holds 20.0.
        aryMaxMach20(0) = 0
        ' Index 1 equals aryMaxMach15(1). At ClimbIndex 0.5 the blend between drag 150 and 200
        ' therefore returns 0.9 for any drag fraction.
        aryMaxMach20(1) = 0.9
        aryMaxMach20(2) = 1.7
        aryMaxMach20(3) = 2.7
        aryMaxMach20(4) = 3.9
        aryMaxMach20(5) = 5.1
        ' Index 6 is ClimbIndex 3. Example: an exact drag 200 reading at ClimbIndex 2.9 gives t =
        ' 0.8 and 5.1 + 1.8 * 0.8 = 6.54.
        aryMaxMach20(6) = 6.9
        aryMaxMach20(7) = 8.8
        aryMaxMach20(8) = 11.1
        aryMaxMach20(9) = 13.8
        ' Index 10 is ClimbIndex 5. The next step, 3.0, reaches the plateau.
        aryMaxMach20(10) = 17.0
        ' At 20.0 this plateau is the largest value in any of the seven tables. Every stored value
        ' lies from 0 to 20.0, so a single point read or a blend with a fraction from 0 to 1 stays
        ' in that range before ISA scaling.
        aryMaxMach20(11) = 20.0
        aryMaxMach20(12) = 20.0
        aryMaxMach20(13) = 20.0
        aryMaxMach20(14) = 20.0
        aryMaxMach20(15) = 20.0
        aryMaxMach20(16) = 20.0
        aryMaxMach20(17) = 20.0
        aryMaxMach20(18) = 20.0
        aryMaxMach20(19) = 20.0
        aryMaxMach20(20) = 20.0
        aryMaxMach20(21) = 20.0
        aryMaxMach20(22) = 20.0
        aryMaxMach20(23) = 20.0
        ' This is the last drag 200 entry. Every drag 200 reading from ClimbIndex 5.5 to 12
        ' returns 20.0.
        aryMaxMach20(24) = 20.0


        'CLIMB FOR IDLE PROFILE 12000 FT PRESSURE ALTITUDE
        'MAX ENDURANCE AND MAX RANGE COMBINED
        ClimbIdleCombinedIndexes(0) = 0
        ' From index 8 (ClimbIndex 4) on, this line holds 16.5. At high climb index that is below
        ' aryMaxMach20's 20.0, so results between drag 200 and 300 fall as drag rises.
        ClimbIdleCombinedIndexes(1) = 1
        ' Indexes 0 to 3 rise by exactly 1 per 0.5 of climb index. A drag 300 reading from
        ' ClimbIndex 0 to 1.5 is therefore twice the ClimbIndex: 1.2 gives 2.4.
        ClimbIdleCombinedIndexes(2) = 2
        ClimbIdleCombinedIndexes(3) = 3
        ' Index 4 is ClimbIndex 2. Here the steady rise of 1 per point ends, and the steps grow to
        ' 1.4, 1.6, 2.4, 3.6 and 4.5.
        ClimbIdleCombinedIndexes(4) = 4.4
        ' Index 5 is ClimbIndex 2.5. At this point drag 200 is 5.1, drag 300 is 6.0 and drag 400
        ' is 7.2.
        ClimbIdleCombinedIndexes(5) = 6.0
        ClimbIdleCombinedIndexes(6) = 8.4
        ' Index 7 is ClimbIndex 3.5. The step from index 6 is 3.6, and the step to index 8 is 4.5,
        ' the largest on this line.
        ClimbIdleCombinedIndexes(7) = 12.0
        ' Index 8 is ClimbIndex 4. From here to index 24 the line holds 16.5. A drag 300 reading
        ' from ClimbIndex 4 to 12 therefore returns 16.5 before ISA scaling.
        ClimbIdleCombinedIndexes(8) = 16.5
        ClimbIdleCombinedIndexes(9) = 16.5
        ClimbIdleCombinedIndexes(10) = 16.5
        ClimbIdleCombinedIndexes(11) = 16.5
        ClimbIdleCombinedIndexes(12) = 16.5
        ClimbIdleCombinedIndexes(13) = 16.5
        ClimbIdleCombinedIndexes(14) = 16.5
        ClimbIdleCombinedIndexes(15) = 16.5
        ClimbIdleCombinedIndexes(16) = 16.5
        ClimbIdleCombinedIndexes(17) = 16.5
        ClimbIdleCombinedIndexes(18) = 16.5
        ClimbIdleCombinedIndexes(19) = 16.5
        ClimbIdleCombinedIndexes(20) = 16.5
        ClimbIdleCombinedIndexes(21) = 16.5
        ClimbIdleCombinedIndexes(22) = 16.5
        ClimbIdleCombinedIndexes(23) = 16.5
        ' This is the last drag 300 entry. It serves as the upper line at ClimbIndex 12 for drag
        ' 200 to 300, and as the lower line there for drag 300 to 400.
        ClimbIdleCombinedIndexes(24) = 16.5

        'CLIMB FOR IDLE PROFILE
        'MAX ENDURANCE PROFILE
        ClimbIdleDescentIndexes(0) = 0
        ' From index 7 (ClimbIndex 3.5) on, this line holds 17.0.
        ClimbIdleDescentIndexes(1) = 1
        ' Index 2 is ClimbIndex 1. It is 0.1 above the drag 300 value, so DragIndex 350 at
        ' ClimbIndex 1 gives 2 + 0.1 * 0.5 = 2.05.
        ClimbIdleDescentIndexes(2) = 2.1
        ClimbIdleDescentIndexes(3) = 3.3
        ' Index 4 is ClimbIndex 2. The drag 300 line is 4.4 at this point, a gap of 0.6.
        ClimbIdleDescentIndexes(4) = 5.0
        ClimbIdleDescentIndexes(5) = 7.2
        ' Index 6 is ClimbIndex 3. The step from index 5 is 4.0, and the step to index 7 is 5.8.
        ClimbIdleDescentIndexes(6) = 11.2
        ' Index 7 starts the 17.0 plateau. The drag 300 line still rises to 16.5 at index 8, so
        ' the gap between these two lines shrinks from 5.0 at ClimbIndex 3.5 to 0.5 from
        ' ClimbIndex 4 on.
        ClimbIdleDescentIndexes(7) = 17.0
        ClimbIdleDescentIndexes(8) = 17.0
        ClimbIdleDescentIndexes(9) = 17.0
        ClimbIdleDescentIndexes(10) = 17.0
        ClimbIdleDescentIndexes(11) = 17.0
        ClimbIdleDescentIndexes(12) = 17.0
        ClimbIdleDescentIndexes(13) = 17.0
        ClimbIdleDescentIndexes(14) = 17.0
        ClimbIdleDescentIndexes(15) = 17.0
        ClimbIdleDescentIndexes(16) = 17.0
        ClimbIdleDescentIndexes(17) = 17.0
        ClimbIdleDescentIndexes(18) = 17.0
        ClimbIdleDescentIndexes(19) = 17.0
        ClimbIdleDescentIndexes(20) = 17.0
        ClimbIdleDescentIndexes(21) = 17.0
        ClimbIdleDescentIndexes(22) = 17.0
        ClimbIdleDescentIndexes(23) = 17.0
        ' This is the last drag 400 entry. It is the top of the drag range, so no branch blends it
        ' with a line above it.
        ClimbIdleDescentIndexes(24) = 17.0


        'DETERMINE TOTAL CLIMB MILS
        If DragIndex = 0 Then
            'minimum drag
            If ClimbIndex = 0 Then
                ' Every chart point falls on a multiple of 0.5, and such values are exact in
                ' binary floating point, so the equality tests on them are exact. The open
                ' intervals fill the gaps between the points, so every value from 0 to 12 falls in
                ' exactly one branch. Each condition stands on its own, so the order of the ElseIf
                ' branches does not change the result.
                dblTotalMils = MilIndexes(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' On an exact drag line this variable holds the climb fraction, set just before it
                ' is used, and the next line is its only reader. Example: ClimbIndex 0.1 gives
                ' (0.1 - 0) / 0.5 = 0.2.
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Written as a - (a - b) * t, which equals a + (b - a) * t, the usual linear step
                ' from one chart point to the next. Example: ClimbIndex 0.25 gives t = 0.5 and 0 -
                ' (0 - 0.6) * 0.5 = 0.3.
                dblTotalMils = MilIndexes(0) - ((MilIndexes(0) - MilIndexes(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact chart point no fraction is computed. In this branch dblDeltaMils
                ' keeps its initial 0 and is not read.
                dblTotalMils = MilIndexes(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The subtracted lower bound must match the chart point whose entry the next line
                ' reads first, here 0.5 for index 1. A mismatch would shift every reading in the
                ' interval.
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.75 gives t = (0.75 - 0.5) / 0.5 = 0.5 and 0.6 - (0.6 -
                ' 1.1) * 0.5 = 0.85.
                dblTotalMils = MilIndexes(1) - ((MilIndexes(1) - MilIndexes(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 maps to index 2: index = ClimbIndex / 0.5. Every exact-point branch
                ' in this function keeps that mapping.
                dblTotalMils = MilIndexes(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' Example: ClimbIndex 1.2 gives t = (1.2 - 1) / 0.5 = 0.4.
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' With t = 0.4 this gives 1.1 - (1.1 - 1.7) * 0.4 = 1.34. As t approaches 1 the
                ' result approaches MilIndexes(3), the value returned at exactly 1.5.
                dblTotalMils = MilIndexes(2) - ((MilIndexes(2) - MilIndexes(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = MilIndexes(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.9 gives t = 0.8 and 1.7 - (1.7 - 2.2) * 0.8 = 2.1.
                dblTotalMils = MilIndexes(3) - ((MilIndexes(3) - MilIndexes(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                ' ClimbIndex 2 maps to index 4. This entry, 2.2, is also the limit of the interval
                ' readings on both sides.
                dblTotalMils = MilIndexes(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.4 gives t = 0.8 and 2.2 - (2.2 - 2.9) * 0.8 = 2.76.
                dblTotalMils = MilIndexes(4) - ((MilIndexes(4) - MilIndexes(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                dblTotalMils = MilIndexes(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.75 gives t = 0.5 and 2.9 + 0.6 * 0.5 = 3.2.
                dblTotalMils = MilIndexes(5) - ((MilIndexes(5) - MilIndexes(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = MilIndexes(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.1 gives t = 0.2 and 3.5 + 0.7 * 0.2 = 3.64.
                dblTotalMils = MilIndexes(6) - ((MilIndexes(6) - MilIndexes(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                dblTotalMils = MilIndexes(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Example: ClimbIndex 3.6 gives t = 0.2 and 4.2 + 0.7 * 0.2 = 4.34.
                dblTotalMils = MilIndexes(7) - ((MilIndexes(7) - MilIndexes(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                dblTotalMils = MilIndexes(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                ' Example: ClimbIndex 4.25 gives t = 0.5 and 4.9 + 0.6 * 0.5 = 5.2.
                dblTotalMils = MilIndexes(8) - ((MilIndexes(8) - MilIndexes(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = MilIndexes(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                ' The two entries here differ by 0.5. Each 0.1 of ClimbIndex in this interval adds
                ' 0.1 to the result.
                dblTotalMils = MilIndexes(9) - ((MilIndexes(9) - MilIndexes(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = MilIndexes(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                ' Example: ClimbIndex 5.4 gives t = 0.8 and 6.0 + 0.6 * 0.8 = 6.48.
                dblTotalMils = MilIndexes(10) - ((MilIndexes(10) - MilIndexes(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = MilIndexes(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                ' Example: ClimbIndex 5.6 gives t = 0.2 and 6.6 + 0.5 * 0.2 = 6.7.
                dblTotalMils = MilIndexes(11) - ((MilIndexes(11) - MilIndexes(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = MilIndexes(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                ' Example: ClimbIndex 6.2 gives t = 0.4 and 7.1 + 0.6 * 0.4 = 7.34.
                dblTotalMils = MilIndexes(12) - ((MilIndexes(12) - MilIndexes(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = MilIndexes(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                ' Example: ClimbIndex 6.75 gives t = 0.5 and 7.7 + 0.5 * 0.5 = 7.95.
                dblTotalMils = MilIndexes(13) - ((MilIndexes(13) - MilIndexes(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = MilIndexes(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                ' Example: ClimbIndex 7.1 gives t = 0.2 and 8.2 + 0.7 * 0.2 = 8.34.
                dblTotalMils = MilIndexes(14) - ((MilIndexes(14) - MilIndexes(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = MilIndexes(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                ' Example: ClimbIndex 7.9 gives t = 0.8 and 8.9 + 0.6 * 0.8 = 9.38.
                dblTotalMils = MilIndexes(15) - ((MilIndexes(15) - MilIndexes(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = MilIndexes(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                ' Example: ClimbIndex 8.3 gives t = 0.6 and 9.5 + 0.6 * 0.6 = 9.86.
                dblTotalMils = MilIndexes(16) - ((MilIndexes(16) - MilIndexes(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = MilIndexes(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                ' Example: ClimbIndex 8.75 gives t = 0.5 and 10.1 + 0.5 * 0.5 = 10.35.
                dblTotalMils = MilIndexes(17) - ((MilIndexes(17) - MilIndexes(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = MilIndexes(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                ' Example: ClimbIndex 9.4 gives t = 0.8 and 10.6 + 0.7 * 0.8 = 11.16.
                dblTotalMils = MilIndexes(18) - ((MilIndexes(18) - MilIndexes(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = MilIndexes(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                ' Example: ClimbIndex 9.6 gives t = 0.2 and 11.3 + 0.6 * 0.2 = 11.42.
                dblTotalMils = MilIndexes(19) - ((MilIndexes(19) - MilIndexes(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = MilIndexes(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                ' Example: ClimbIndex 10.25 gives t = 0.5 and 11.9 + 0.6 * 0.5 = 12.2.
                dblTotalMils = MilIndexes(20) - ((MilIndexes(20) - MilIndexes(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = MilIndexes(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                ' Example: ClimbIndex 10.9 gives t = 0.8 and 12.5 + 0.6 * 0.8 = 12.98.
                dblTotalMils = MilIndexes(21) - ((MilIndexes(21) - MilIndexes(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = MilIndexes(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                ' Example: ClimbIndex 11.2 gives t = 0.4 and 13.1 + 0.7 * 0.4 = 13.38.
                dblTotalMils = MilIndexes(22) - ((MilIndexes(22) - MilIndexes(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = MilIndexes(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                ' Example: ClimbIndex 11.75 gives t = 0.5 and 13.8 + 0.7 * 0.5 = 14.15. The open
                ' bound < 12 leaves exactly 12 to the next test.
                dblTotalMils = MilIndexes(23) - ((MilIndexes(23) - MilIndexes(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' ClimbIndex 12 is the top chart point. A ClimbIndex above 12 matches nothing in
                ' this or any other drag branch and returns 0.
                dblTotalMils = MilIndexes(24)
            End If

        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Here the fraction is the drag fraction, and it is fixed for the whole branch.
            ' DragIndex 10 gives 0.2, and DragIndex 49 gives 0.98. The equality test for 0 above
            ' and the open bound here keep it strictly between 0 and 1.
            dblDeltaMils = (DragIndex - 0) / (50)

            ' Only the lower line is read at ClimbIndex 0. Both lines are 0 there, so blending
            ' would give the same value.
            If ClimbIndex = 0 Then
                ' A ClimbIndex of negative zero compares equal to 0 and also lands here.
                dblTotalMils = MilIndexes(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The argument order is the same in every blended call. It is: the chart climb
                ' index below, the 0.5 spacing, the actual ClimbIndex, the lower drag line at the
                ' lower point, the upper drag line at the lower point, the lower drag line at the
                ' upper point, the upper drag line at the upper point, and the drag fraction.
                ' Swapping any pair mixes the lines or the points. All the Interpolate calls in
                ' the other blended branches follow this order.
                dblTotalMils = (Interpolate(0, 0.5, ClimbIndex, MilIndexes(0), aryMaxMach05(0), MilIndexes(1), aryMaxMach05(1), dblDeltaMils))
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact chart point only the drag blend is needed. Example: DragIndex 25
                ' gives t = 0.5 and 0.6 + (0.7 - 0.6) * 0.5 = 0.65.
                dblTotalMils = MilIndexes(1) + ((aryMaxMach05(1) - MilIndexes(1)) * dblDeltaMils)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Interpolate gets 0.5 as the chart point below. ClimbIndex 0.7 therefore sits 0.2
                ' above it, which is 0.4 of the spacing. The four line values passed are 0.6, 0.7,
                ' 1.1 and 1.3.
                dblTotalMils = (Interpolate(0.5, 0.5, ClimbIndex, MilIndexes(1), aryMaxMach05(1), MilIndexes(2), aryMaxMach05(2), dblDeltaMils))
            ElseIf ClimbIndex = 1 Then
                ' Example: DragIndex 10 gives t = 0.2 and 1.1 + (1.3 - 1.1) * 0.2 = 1.14.
                dblTotalMils = MilIndexes(2) + ((aryMaxMach05(2) - MilIndexes(2)) * dblDeltaMils)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' The values passed are 1.1 and 1.3 at ClimbIndex 1, and 1.7 and 2.0 at 1.5. The
                ' drag fraction is the one set once for this branch.
                dblTotalMils = (Interpolate(1, 0.5, ClimbIndex, MilIndexes(2), aryMaxMach05(2), MilIndexes(3), aryMaxMach05(3), dblDeltaMils))
            ElseIf ClimbIndex = 1.5 Then
                ' Example: DragIndex 25 at ClimbIndex 1.5 gives 1.7 + (2.0 - 1.7) * 0.5 = 1.85.
                dblTotalMils = MilIndexes(3) + ((aryMaxMach05(3) - MilIndexes(3)) * dblDeltaMils)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ' Below and above this interval, the exact-point branches for 1.5 and 2 return the
                ' drag blend at those points. The Interpolate call gets the same four line values
                ' those branches use.
                dblTotalMils = (Interpolate(1.5, 0.5, ClimbIndex, MilIndexes(3), aryMaxMach05(3), MilIndexes(4), aryMaxMach05(4), dblDeltaMils))
            ElseIf ClimbIndex = 2 Then
                ' Example: DragIndex 40 at ClimbIndex 2 gives t = 0.8 and 2.2 + (2.7 - 2.2) * 0.8
                ' = 2.6.
                dblTotalMils = MilIndexes(4) + ((aryMaxMach05(4) - MilIndexes(4)) * dblDeltaMils)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblTotalMils = (Interpolate(2, 0.5, ClimbIndex, MilIndexes(4), aryMaxMach05(4), MilIndexes(5), aryMaxMach05(5), dblDeltaMils))
            ElseIf ClimbIndex = 2.5 Then
                ' Example: DragIndex 40 at ClimbIndex 2.5 gives t = 0.8 and 2.9 + (3.5 - 2.9) *
                ' 0.8 = 3.38.
                dblTotalMils = MilIndexes(5) + ((aryMaxMach05(5) - MilIndexes(5)) * dblDeltaMils)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblTotalMils = (Interpolate(2.5, 0.5, ClimbIndex, MilIndexes(5), aryMaxMach05(5), MilIndexes(6), aryMaxMach05(6), dblDeltaMils))
            ElseIf ClimbIndex = 3 Then
                ' At ClimbIndex 3 the two lines are 3.5 and 4.4, so the full drag range from 0 to
                ' 50 adds at most 0.9 here.
                dblTotalMils = MilIndexes(6) + ((aryMaxMach05(6) - MilIndexes(6)) * dblDeltaMils)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblTotalMils = (Interpolate(3, 0.5, ClimbIndex, MilIndexes(6), aryMaxMach05(6), MilIndexes(7), aryMaxMach05(7), dblDeltaMils))
            ElseIf ClimbIndex = 3.5 Then
                ' Example: DragIndex 25 at ClimbIndex 3.5 gives 4.2 + (5.3 - 4.2) * 0.5 = 4.75.
                dblTotalMils = MilIndexes(7) + ((aryMaxMach05(7) - MilIndexes(7)) * dblDeltaMils)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblTotalMils = (Interpolate(3.5, 0.5, ClimbIndex, MilIndexes(7), aryMaxMach05(7), MilIndexes(8), aryMaxMach05(8), dblDeltaMils))
            ElseIf ClimbIndex = 4 Then
                ' At ClimbIndex 4 the gap between the lines is 6.2 - 4.9 = 1.3. DragIndex 10 adds
                ' 1.3 * 0.2 = 0.26 to give 5.16.
                dblTotalMils = MilIndexes(8) + ((aryMaxMach05(8) - MilIndexes(8)) * dblDeltaMils)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblTotalMils = (Interpolate(4, 0.5, ClimbIndex, MilIndexes(8), aryMaxMach05(8), MilIndexes(9), aryMaxMach05(9), dblDeltaMils))
            ElseIf ClimbIndex = 4.5 Then
                ' Example: DragIndex 10 at ClimbIndex 4.5 gives t = 0.2 and 5.5 + (7.2 - 5.5) *
                ' 0.2 = 5.84.
                dblTotalMils = MilIndexes(9) + ((aryMaxMach05(9) - MilIndexes(9)) * dblDeltaMils)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblTotalMils = (Interpolate(4.5, 0.5, ClimbIndex, MilIndexes(9), aryMaxMach05(9), MilIndexes(10), aryMaxMach05(10), dblDeltaMils))
            ElseIf ClimbIndex = 5 Then
                ' At ClimbIndex 5 the lines are 6.0 and 8.2. DragIndex 25 gives 6.0 + 2.2 * 0.5 =
                ' 7.1.
                dblTotalMils = MilIndexes(10) + ((aryMaxMach05(10) - MilIndexes(10)) * dblDeltaMils)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblTotalMils = (Interpolate(5, 0.5, ClimbIndex, MilIndexes(10), aryMaxMach05(10), MilIndexes(11), aryMaxMach05(11), dblDeltaMils))
            ElseIf ClimbIndex = 5.5 Then
                ' Example: DragIndex 25 at ClimbIndex 5.5 gives 6.6 + (9.3 - 6.6) * 0.5 = 7.95.
                dblTotalMils = MilIndexes(11) + ((aryMaxMach05(11) - MilIndexes(11)) * dblDeltaMils)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblTotalMils = (Interpolate(5.5, 0.5, ClimbIndex, MilIndexes(11), aryMaxMach05(11), MilIndexes(12), aryMaxMach05(12), dblDeltaMils))
            ElseIf ClimbIndex = 6 Then
                ' At ClimbIndex 6 the gap is 10.5 - 7.1 = 3.4. DragIndex 40 gives 7.1 + 3.4 * 0.8
                ' = 9.82.
                dblTotalMils = MilIndexes(12) + ((aryMaxMach05(12) - MilIndexes(12)) * dblDeltaMils)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblTotalMils = (Interpolate(6, 0.5, ClimbIndex, MilIndexes(12), aryMaxMach05(12), MilIndexes(13), aryMaxMach05(13), dblDeltaMils))
            ElseIf ClimbIndex = 6.5 Then
                ' Example: DragIndex 25 at ClimbIndex 6.5 gives 7.7 + (11.8 - 7.7) * 0.5 = 9.75.
                dblTotalMils = MilIndexes(13) + ((aryMaxMach05(13) - MilIndexes(13)) * dblDeltaMils)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblTotalMils = (Interpolate(6.5, 0.5, ClimbIndex, MilIndexes(13), aryMaxMach05(13), MilIndexes(14), aryMaxMach05(14), dblDeltaMils))
            ElseIf ClimbIndex = 7 Then
                ' At ClimbIndex 7 the lines are 8.2 and 13.1. DragIndex 10 gives 8.2 + 4.9 * 0.2 =
                ' 9.18.
                dblTotalMils = MilIndexes(14) + ((aryMaxMach05(14) - MilIndexes(14)) * dblDeltaMils)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblTotalMils = (Interpolate(7, 0.5, ClimbIndex, MilIndexes(14), aryMaxMach05(14), MilIndexes(15), aryMaxMach05(15), dblDeltaMils))
            ElseIf ClimbIndex = 7.5 Then
                ' The gap between the two lines grows from 0.1 at ClimbIndex 0.5 to 5.5 here, at
                ' 7.5. Drag matters more at high climb index in this band.
                dblTotalMils = MilIndexes(15) + ((aryMaxMach05(15) - MilIndexes(15)) * dblDeltaMils)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblTotalMils = (Interpolate(7.5, 0.5, ClimbIndex, MilIndexes(15), aryMaxMach05(15), MilIndexes(16), aryMaxMach05(16), dblDeltaMils))
            ElseIf ClimbIndex = 8 Then
                ' Example: DragIndex 25 at ClimbIndex 8 gives 9.5 + (15.7 - 9.5) * 0.5 = 12.6.
                dblTotalMils = MilIndexes(16) + ((aryMaxMach05(16) - MilIndexes(16)) * dblDeltaMils)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblTotalMils = (Interpolate(8, 0.5, ClimbIndex, MilIndexes(16), aryMaxMach05(16), MilIndexes(17), aryMaxMach05(17), dblDeltaMils))
            ElseIf ClimbIndex = 8.5 Then
                ' At ClimbIndex 8.5 the lines are 10.1 and 17.0. DragIndex 40 gives 10.1 + 6.9 *
                ' 0.8 = 15.62.
                dblTotalMils = MilIndexes(17) + ((aryMaxMach05(17) - MilIndexes(17)) * dblDeltaMils)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblTotalMils = (Interpolate(8.5, 0.5, ClimbIndex, MilIndexes(17), aryMaxMach05(17), MilIndexes(18), aryMaxMach05(18), dblDeltaMils))
            ElseIf ClimbIndex = 9 Then
                ' At ClimbIndex 9 the lines are 10.6 and 18.3. DragIndex 25 gives 10.6 + 7.7 * 0.5
                ' = 14.45.
                dblTotalMils = MilIndexes(18) + ((aryMaxMach05(18) - MilIndexes(18)) * dblDeltaMils)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblTotalMils = (Interpolate(9, 0.5, ClimbIndex, MilIndexes(18), aryMaxMach05(18), MilIndexes(19), aryMaxMach05(19), dblDeltaMils))
            ElseIf ClimbIndex = 9.5 Then
                ' Example: DragIndex 25 at ClimbIndex 9.5 gives 11.3 + (19.6 - 11.3) * 0.5 =
                ' 15.45. That 8.3 gap is the widest in this band.
                dblTotalMils = MilIndexes(19) + ((aryMaxMach05(19) - MilIndexes(19)) * dblDeltaMils)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ' From this interval upward the drag 50 values passed to Interpolate are all 19.6.
                ' Only the drag 0 line still changes with ClimbIndex.
                dblTotalMils = (Interpolate(9.5, 0.5, ClimbIndex, MilIndexes(19), aryMaxMach05(19), MilIndexes(20), aryMaxMach05(20), dblDeltaMils))
            ElseIf ClimbIndex = 10 Then
                ' At ClimbIndex 10 the lines are 11.9 and 19.6. DragIndex 10 gives 11.9 + 7.7 *
                ' 0.2 = 13.44.
                dblTotalMils = MilIndexes(20) + ((aryMaxMach05(20) - MilIndexes(20)) * dblDeltaMils)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblTotalMils = (Interpolate(10, 0.5, ClimbIndex, MilIndexes(20), aryMaxMach05(20), MilIndexes(21), aryMaxMach05(21), dblDeltaMils))
            ElseIf ClimbIndex = 10.5 Then
                ' Example: DragIndex 40 at ClimbIndex 10.5 gives 12.5 + (19.6 - 12.5) * 0.8 =
                ' 18.18.
                dblTotalMils = MilIndexes(21) + ((aryMaxMach05(21) - MilIndexes(21)) * dblDeltaMils)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblTotalMils = (Interpolate(10.5, 0.5, ClimbIndex, MilIndexes(21), aryMaxMach05(21), MilIndexes(22), aryMaxMach05(22), dblDeltaMils))
            ElseIf ClimbIndex = 11 Then
                ' At ClimbIndex 11 the lines are 13.1 and 19.6. DragIndex 25 gives 13.1 + 6.5 *
                ' 0.5 = 16.35.
                dblTotalMils = MilIndexes(22) + ((aryMaxMach05(22) - MilIndexes(22)) * dblDeltaMils)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ' The values passed are 13.1 and 19.6 below, and 13.8 and 19.6 above. The upper
                ' line is flat across this interval.
                dblTotalMils = (Interpolate(11, 0.5, ClimbIndex, MilIndexes(22), aryMaxMach05(22), MilIndexes(23), aryMaxMach05(23), dblDeltaMils))
            ElseIf ClimbIndex = 11.5 Then
                ' Example: DragIndex 10 at ClimbIndex 11.5 gives 13.8 + (19.6 - 13.8) * 0.2 =
                ' 14.96.
                dblTotalMils = MilIndexes(23) + ((aryMaxMach05(23) - MilIndexes(23)) * dblDeltaMils)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ' This is the last blended interval. Its upper chart point is index 24, so a
                ' ClimbIndex of 12 or more never reaches Interpolate.
                dblTotalMils = (Interpolate(11.5, 0.5, ClimbIndex, MilIndexes(23), aryMaxMach05(23), MilIndexes(24), aryMaxMach05(24), dblDeltaMils))
            ElseIf ClimbIndex = 12 Then
                ' Example: DragIndex 25 at ClimbIndex 12 gives 14.5 + (19.6 - 14.5) * 0.5 = 17.05.
                dblTotalMils = MilIndexes(24) + ((aryMaxMach05(24) - MilIndexes(24)) * dblDeltaMils)
            End If

        ElseIf DragIndex = 50 Then
            ' On this exact line dblDeltaMils again holds the climb fraction and is set inside
            ' each interval. The drag fraction computed in the neighbouring branches is not used
            ' here.
            If ClimbIndex = 0 Then
                ' Whole-number drag indexes are exact in floating point, so 50 lands here and only
                ' aryMaxMach05 is read. A value just below 50 goes to the blended branch with a
                ' fraction near 1 and gives nearly the same result, so the value is continuous
                ' across the line.
                dblTotalMils = aryMaxMach05(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Example: ClimbIndex 0.4 gives t = 0.8.
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Example: ClimbIndex 0.25 gives t = 0.5 and 0 - (0 - 0.7) * 0.5 = 0.35.
                dblTotalMils = aryMaxMach05(0) - ((aryMaxMach05(0) - aryMaxMach05(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                ' ClimbIndex 0.5 maps to index 1 and returns 0.7 before ISA scaling.
                dblTotalMils = aryMaxMach05(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.6 gives t = 0.2 and 0.7 - (0.7 - 1.3) * 0.2 = 0.82.
                dblTotalMils = aryMaxMach05(1) - ((aryMaxMach05(1) - aryMaxMach05(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                ' ClimbIndex 1 maps to index 2 and returns 1.3.
                dblTotalMils = aryMaxMach05(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' Example: ClimbIndex 1.25 gives t = 0.5 and 1.3 - (1.3 - 2.0) * 0.5 = 1.65.
                dblTotalMils = aryMaxMach05(2) - ((aryMaxMach05(2) - aryMaxMach05(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = aryMaxMach05(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.8 gives t = 0.6 and 2.0 + 0.7 * 0.6 = 2.42.
                dblTotalMils = aryMaxMach05(3) - ((aryMaxMach05(3) - aryMaxMach05(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                dblTotalMils = aryMaxMach05(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.25 gives t = 0.5 and 2.7 + 0.8 * 0.5 = 3.1.
                dblTotalMils = aryMaxMach05(4) - ((aryMaxMach05(4) - aryMaxMach05(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                ' ClimbIndex 2.5 maps to index 5 and returns 3.5.
                dblTotalMils = aryMaxMach05(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.75 gives t = 0.5 and 3.5 + 0.9 * 0.5 = 3.95.
                dblTotalMils = aryMaxMach05(5) - ((aryMaxMach05(5) - aryMaxMach05(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = aryMaxMach05(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.2 gives t = 0.4 and 4.4 + 0.9 * 0.4 = 4.76.
                dblTotalMils = aryMaxMach05(6) - ((aryMaxMach05(6) - aryMaxMach05(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                dblTotalMils = aryMaxMach05(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Example: ClimbIndex 3.9 gives t = 0.8 and 5.3 + 0.9 * 0.8 = 6.02.
                dblTotalMils = aryMaxMach05(7) - ((aryMaxMach05(7) - aryMaxMach05(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                dblTotalMils = aryMaxMach05(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                ' Example: ClimbIndex 4.3 gives t = 0.6 and 6.2 + 1.0 * 0.6 = 6.8.
                dblTotalMils = aryMaxMach05(8) - ((aryMaxMach05(8) - aryMaxMach05(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = aryMaxMach05(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                ' Example: ClimbIndex 4.6 gives t = 0.2 and 7.2 + 1.0 * 0.2 = 7.4.
                dblTotalMils = aryMaxMach05(9) - ((aryMaxMach05(9) - aryMaxMach05(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = aryMaxMach05(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                ' Example: ClimbIndex 5.1 gives t = 0.2 and 8.2 + 1.1 * 0.2 = 8.42.
                dblTotalMils = aryMaxMach05(10) - ((aryMaxMach05(10) - aryMaxMach05(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = aryMaxMach05(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                ' Example: ClimbIndex 5.75 gives t = 0.5 and 9.3 + 1.2 * 0.5 = 9.9.
                dblTotalMils = aryMaxMach05(11) - ((aryMaxMach05(11) - aryMaxMach05(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = aryMaxMach05(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                ' This is the first interval of the straight stretch up to ClimbIndex 9.5.
                ' Example: ClimbIndex 6.2 gives t = 0.4 and 10.5 + 1.3 * 0.4 = 11.02. That matches
                ' 10.5 + 2.6 * 0.2.
                dblTotalMils = aryMaxMach05(12) - ((aryMaxMach05(12) - aryMaxMach05(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = aryMaxMach05(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                dblTotalMils = aryMaxMach05(13) - ((aryMaxMach05(13) - aryMaxMach05(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = aryMaxMach05(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                ' Example: ClimbIndex 7.4 gives t = 0.8 and 13.1 + 1.3 * 0.8 = 14.14. The same
                ' value comes from 10.5 + 2.6 * 1.4.
                dblTotalMils = aryMaxMach05(14) - ((aryMaxMach05(14) - aryMaxMach05(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach05(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                ' Example: ClimbIndex 7.75 gives t = 0.5 and 14.4 + 1.3 * 0.5 = 15.05.
                dblTotalMils = aryMaxMach05(15) - ((aryMaxMach05(15) - aryMaxMach05(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach05(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                ' Example: ClimbIndex 8.2 gives t = 0.4 and 15.7 + 1.3 * 0.4 = 16.22.
                dblTotalMils = aryMaxMach05(16) - ((aryMaxMach05(16) - aryMaxMach05(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach05(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                ' Example: ClimbIndex 8.75 gives t = 0.5 and 17.0 + 1.3 * 0.5 = 17.65.
                dblTotalMils = aryMaxMach05(17) - ((aryMaxMach05(17) - aryMaxMach05(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach05(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                ' Example: ClimbIndex 9.4 gives t = 0.8 and 18.3 + 1.3 * 0.8 = 19.34. This is the
                ' last rising interval of the drag 50 line.
                dblTotalMils = aryMaxMach05(18) - ((aryMaxMach05(18) - aryMaxMach05(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                ' ClimbIndex 9.5 maps to index 19, the first 19.6 entry.
                dblTotalMils = aryMaxMach05(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                ' Both entries here are 19.6, so the result is 19.6 throughout this interval
                ' whatever the fraction.
                dblTotalMils = aryMaxMach05(19) - ((aryMaxMach05(19) - aryMaxMach05(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach05(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                ' Both entries are 19.6, so the fraction has no effect and the result is 19.6.
                dblTotalMils = aryMaxMach05(20) - ((aryMaxMach05(20) - aryMaxMach05(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach05(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                dblTotalMils = aryMaxMach05(21) - ((aryMaxMach05(21) - aryMaxMach05(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach05(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                ' Both entries are 19.6, as in every interval from ClimbIndex 9.5 to 12 on this
                ' line.
                dblTotalMils = aryMaxMach05(22) - ((aryMaxMach05(22) - aryMaxMach05(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach05(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                ' Both entries are 19.6. The result here equals the value returned at exactly 12.
                dblTotalMils = aryMaxMach05(23) - ((aryMaxMach05(23) - aryMaxMach05(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' This returns 19.6. A ClimbIndex above 12 matches no test, so the result drops to
                ' 0 rather than holding the plateau.
                dblTotalMils = aryMaxMach05(24)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' The drag fraction measures from the drag 50 line, so the numerator subtracts 50.
            ' DragIndex 60 gives 0.2, DragIndex 75 gives 0.5, and DragIndex 99 gives 0.98.
            dblDeltaMils = (DragIndex - 50) / (50)

            If ClimbIndex = 0 Then
                ' Both lines are 0 at index 0, so reading the lower line alone gives the same 0
                ' that a blend would.
                dblTotalMils = aryMaxMach05(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The lower line is now aryMaxMach05 and the upper line aryMaxMach10, in the
                ' argument order used throughout.
                dblTotalMils = (Interpolate(0, 0.5, ClimbIndex, aryMaxMach05(0), aryMaxMach10(0), aryMaxMach05(1), aryMaxMach10(1), dblDeltaMils))
            ElseIf ClimbIndex = 0.5 Then
                ' Example: DragIndex 75 at ClimbIndex 0.5 gives 0.7 + (0.8 - 0.7) * 0.5 = 0.75.
                dblTotalMils = aryMaxMach05(1) + ((aryMaxMach10(1) - aryMaxMach05(1)) * dblDeltaMils)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The values passed are 0.7 and 0.8 at ClimbIndex 0.5, and 1.3 and 1.5 at 1. The
                ' lower drag line always comes before the upper one at each point.
                dblTotalMils = (Interpolate(0.5, 0.5, ClimbIndex, aryMaxMach05(1), aryMaxMach10(1), aryMaxMach05(2), aryMaxMach10(2), dblDeltaMils))
            ElseIf ClimbIndex = 1 Then
                ' Example: DragIndex 60 at ClimbIndex 1 gives t = 0.2 and 1.3 + (1.5 - 1.3) * 0.2
                ' = 1.34.
                dblTotalMils = aryMaxMach05(2) + ((aryMaxMach10(2) - aryMaxMach05(2)) * dblDeltaMils)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblTotalMils = (Interpolate(1, 0.5, ClimbIndex, aryMaxMach05(2), aryMaxMach10(2), aryMaxMach05(3), aryMaxMach10(3), dblDeltaMils))
            ElseIf ClimbIndex = 1.5 Then
                ' Example: DragIndex 90 at ClimbIndex 1.5 gives t = 0.8 and 2.0 + (2.3 - 2.0) *
                ' 0.8 = 2.24.
                dblTotalMils = aryMaxMach05(3) + ((aryMaxMach10(3) - aryMaxMach05(3)) * dblDeltaMils)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblTotalMils = (Interpolate(1.5, 0.5, ClimbIndex, aryMaxMach05(3), aryMaxMach10(3), aryMaxMach05(4), aryMaxMach10(4), dblDeltaMils))
            ElseIf ClimbIndex = 2 Then
                ' At ClimbIndex 2 the lines are 2.7 and 3.2. DragIndex 75 gives 2.7 + 0.5 * 0.5 =
                ' 2.95.
                dblTotalMils = aryMaxMach05(4) + ((aryMaxMach10(4) - aryMaxMach05(4)) * dblDeltaMils)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblTotalMils = (Interpolate(2, 0.5, ClimbIndex, aryMaxMach05(4), aryMaxMach10(4), aryMaxMach05(5), aryMaxMach10(5), dblDeltaMils))
            ElseIf ClimbIndex = 2.5 Then
                ' Example: DragIndex 75 at ClimbIndex 2.5 gives 3.5 + (4.1 - 3.5) * 0.5 = 3.8.
                dblTotalMils = aryMaxMach05(5) + ((aryMaxMach10(5) - aryMaxMach05(5)) * dblDeltaMils)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblTotalMils = (Interpolate(2.5, 0.5, ClimbIndex, aryMaxMach05(5), aryMaxMach10(5), aryMaxMach05(6), aryMaxMach10(6), dblDeltaMils))
            ElseIf ClimbIndex = 3 Then
                ' At ClimbIndex 3 the lines are 4.4 and 5.2. DragIndex 90 gives 4.4 + 0.8 * 0.8 =
                ' 5.04.
                dblTotalMils = aryMaxMach05(6) + ((aryMaxMach10(6) - aryMaxMach05(6)) * dblDeltaMils)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblTotalMils = (Interpolate(3, 0.5, ClimbIndex, aryMaxMach05(6), aryMaxMach10(6), aryMaxMach05(7), aryMaxMach10(7), dblDeltaMils))
            ElseIf ClimbIndex = 3.5 Then
                ' Example: DragIndex 60 at ClimbIndex 3.5 gives 5.3 + (6.3 - 5.3) * 0.2 = 5.5.
                dblTotalMils = aryMaxMach05(7) + ((aryMaxMach10(7) - aryMaxMach05(7)) * dblDeltaMils)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblTotalMils = (Interpolate(3.5, 0.5, ClimbIndex, aryMaxMach05(7), aryMaxMach10(7), aryMaxMach05(8), aryMaxMach10(8), dblDeltaMils))
            ElseIf ClimbIndex = 4 Then
                ' At ClimbIndex 4 the lines are 6.2 and 7.5. DragIndex 75 gives 6.2 + 1.3 * 0.5 =
                ' 6.85.
                dblTotalMils = aryMaxMach05(8) + ((aryMaxMach10(8) - aryMaxMach05(8)) * dblDeltaMils)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblTotalMils = (Interpolate(4, 0.5, ClimbIndex, aryMaxMach05(8), aryMaxMach10(8), aryMaxMach05(9), aryMaxMach10(9), dblDeltaMils))
            ElseIf ClimbIndex = 4.5 Then
                ' Example: DragIndex 75 at ClimbIndex 4.5 gives 7.2 + (8.9 - 7.2) * 0.5 = 8.05.
                dblTotalMils = aryMaxMach05(9) + ((aryMaxMach10(9) - aryMaxMach05(9)) * dblDeltaMils)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblTotalMils = (Interpolate(4.5, 0.5, ClimbIndex, aryMaxMach05(9), aryMaxMach10(9), aryMaxMach05(10), aryMaxMach10(10), dblDeltaMils))
            ElseIf ClimbIndex = 5 Then
                ' Example: DragIndex 75 at ClimbIndex 5 gives 8.2 + (10.4 - 8.2) * 0.5 = 9.3.
                dblTotalMils = aryMaxMach05(10) + ((aryMaxMach10(10) - aryMaxMach05(10)) * dblDeltaMils)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' The values passed are 8.2 and 10.4 at ClimbIndex 5, and 9.3 and 12.0 at 5.5. The
                ' drag fraction stays the one set at the top of this branch.
                dblTotalMils = (Interpolate(5, 0.5, ClimbIndex, aryMaxMach05(10), aryMaxMach10(10), aryMaxMach05(11), aryMaxMach10(11), dblDeltaMils))
            ElseIf ClimbIndex = 5.5 Then
                ' At ClimbIndex 5.5 the lines are 9.3 and 12.0. DragIndex 60 gives 9.3 + 2.7 * 0.2
                ' = 9.84.
                dblTotalMils = aryMaxMach05(11) + ((aryMaxMach10(11) - aryMaxMach05(11)) * dblDeltaMils)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblTotalMils = (Interpolate(5.5, 0.5, ClimbIndex, aryMaxMach05(11), aryMaxMach10(11), aryMaxMach05(12), aryMaxMach10(12), dblDeltaMils))
            ElseIf ClimbIndex = 6 Then
                ' Example: DragIndex 75 at ClimbIndex 6 gives 10.5 + (13.8 - 10.5) * 0.5 = 12.15.
                dblTotalMils = aryMaxMach05(12) + ((aryMaxMach10(12) - aryMaxMach05(12)) * dblDeltaMils)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblTotalMils = (Interpolate(6, 0.5, ClimbIndex, aryMaxMach05(12), aryMaxMach10(12), aryMaxMach05(13), aryMaxMach10(13), dblDeltaMils))
            ElseIf ClimbIndex = 6.5 Then
                ' At ClimbIndex 6.5 the lines are 11.8 and 16.0. DragIndex 90 gives 11.8 + 4.2 *
                ' 0.8 = 15.16.
                dblTotalMils = aryMaxMach05(13) + ((aryMaxMach10(13) - aryMaxMach05(13)) * dblDeltaMils)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblTotalMils = (Interpolate(6.5, 0.5, ClimbIndex, aryMaxMach05(13), aryMaxMach10(13), aryMaxMach05(14), aryMaxMach10(14), dblDeltaMils))
            ElseIf ClimbIndex = 7 Then
                ' Example: DragIndex 75 at ClimbIndex 7 gives 13.1 + (18.8 - 13.1) * 0.5 = 15.95.
                ' The 5.7 gap is the widest in this band.
                dblTotalMils = aryMaxMach05(14) + ((aryMaxMach10(14) - aryMaxMach05(14)) * dblDeltaMils)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ' From here up the upper line passed to Interpolate is flat at 18.8, and the lower
                ' line still rises by 1.3 per point until ClimbIndex 9.5.
                dblTotalMils = (Interpolate(7, 0.5, ClimbIndex, aryMaxMach05(14), aryMaxMach10(14), aryMaxMach05(15), aryMaxMach10(15), dblDeltaMils))
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach05(15) + ((aryMaxMach10(15) - aryMaxMach05(15)) * dblDeltaMils)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblTotalMils = (Interpolate(7.5, 0.5, ClimbIndex, aryMaxMach05(15), aryMaxMach10(15), aryMaxMach05(16), aryMaxMach10(16), dblDeltaMils))
            ElseIf ClimbIndex = 8 Then
                ' At ClimbIndex 8 the lines are 15.7 and 18.8. DragIndex 75 gives 15.7 + 3.1 * 0.5
                ' = 17.25.
                dblTotalMils = aryMaxMach05(16) + ((aryMaxMach10(16) - aryMaxMach05(16)) * dblDeltaMils)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblTotalMils = (Interpolate(8, 0.5, ClimbIndex, aryMaxMach05(16), aryMaxMach10(16), aryMaxMach05(17), aryMaxMach10(17), dblDeltaMils))
            ElseIf ClimbIndex = 8.5 Then
                ' Example: DragIndex 75 at ClimbIndex 8.5 gives 17.0 + (18.8 - 17.0) * 0.5 = 17.9.
                dblTotalMils = aryMaxMach05(17) + ((aryMaxMach10(17) - aryMaxMach05(17)) * dblDeltaMils)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblTotalMils = (Interpolate(8.5, 0.5, ClimbIndex, aryMaxMach05(17), aryMaxMach10(17), aryMaxMach05(18), aryMaxMach10(18), dblDeltaMils))
            ElseIf ClimbIndex = 9 Then
                ' At ClimbIndex 9 the lines are 18.3 and 18.8, so drag changes the result by at
                ' most 0.5 here. DragIndex 75 gives 18.55.
                dblTotalMils = aryMaxMach05(18) + ((aryMaxMach10(18) - aryMaxMach05(18)) * dblDeltaMils)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ' The lines cross inside this interval. Both values passed at ClimbIndex 9 are
                ' below 19.6, but at 9.5 the lower line is the larger.
                dblTotalMils = (Interpolate(9, 0.5, ClimbIndex, aryMaxMach05(18), aryMaxMach10(18), aryMaxMach05(19), aryMaxMach10(19), dblDeltaMils))
            ElseIf ClimbIndex = 9.5 Then
                ' At ClimbIndex 9.5 the blend subtracts, because 18.8 is less than 19.6. DragIndex
                ' 75 gives 19.6 - 0.8 * 0.5 = 19.2.
                dblTotalMils = aryMaxMach05(19) + ((aryMaxMach10(19) - aryMaxMach05(19)) * dblDeltaMils)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblTotalMils = (Interpolate(9.5, 0.5, ClimbIndex, aryMaxMach05(19), aryMaxMach10(19), aryMaxMach05(20), aryMaxMach10(20), dblDeltaMils))
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach05(20) + ((aryMaxMach10(20) - aryMaxMach05(20)) * dblDeltaMils)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ' The four values passed alternate 19.6 and 18.8. Both lines are flat here, so
                ' only the drag fraction moves the result.
                dblTotalMils = (Interpolate(10, 0.5, ClimbIndex, aryMaxMach05(20), aryMaxMach10(20), aryMaxMach05(21), aryMaxMach10(21), dblDeltaMils))
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach05(21) + ((aryMaxMach10(21) - aryMaxMach05(21)) * dblDeltaMils)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblTotalMils = (Interpolate(10.5, 0.5, ClimbIndex, aryMaxMach05(21), aryMaxMach10(21), aryMaxMach05(22), aryMaxMach10(22), dblDeltaMils))
            ElseIf ClimbIndex = 11 Then
                ' Example: DragIndex 90 at ClimbIndex 11 gives 19.6 + (18.8 - 19.6) * 0.8 = 18.96.
                dblTotalMils = aryMaxMach05(22) + ((aryMaxMach10(22) - aryMaxMach05(22)) * dblDeltaMils)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblTotalMils = (Interpolate(11, 0.5, ClimbIndex, aryMaxMach05(22), aryMaxMach10(22), aryMaxMach05(23), aryMaxMach10(23), dblDeltaMils))
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach05(23) + ((aryMaxMach10(23) - aryMaxMach05(23)) * dblDeltaMils)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ' The values passed are 19.6, 18.8, 19.6 and 18.8, the same as in every interval
                ' from ClimbIndex 9.5 up.
                dblTotalMils = (Interpolate(11.5, 0.5, ClimbIndex, aryMaxMach05(23), aryMaxMach10(23), aryMaxMach05(24), aryMaxMach10(24), dblDeltaMils))
            ElseIf ClimbIndex = 12 Then
                ' Example: DragIndex 75 gives 19.6 + (18.8 - 19.6) * 0.5 = 19.2, lower than the
                ' 19.6 at DragIndex 50.
                dblTotalMils = aryMaxMach05(24) + ((aryMaxMach10(24) - aryMaxMach05(24)) * dblDeltaMils)
            End If

        ElseIf DragIndex = 100 Then
            ' A DragIndex just above 100, such as 100.001, skips this branch. It goes to the 100
            ' to 150 blend with a fraction near 0 and gives nearly the same value.
            If ClimbIndex = 0 Then
                ' This returns 0. A climb index of 0 gives 0 on every line and in every drag
                ' branch.
                dblTotalMils = aryMaxMach10(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Example: ClimbIndex 0.1 gives t = 0.2 and 0 + 0.8 * 0.2 = 0.16.
                dblTotalMils = aryMaxMach10(0) - ((aryMaxMach10(0) - aryMaxMach10(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                dblTotalMils = aryMaxMach10(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.9 gives t = 0.8 and 0.8 + 0.7 * 0.8 = 1.36.
                dblTotalMils = aryMaxMach10(1) - ((aryMaxMach10(1) - aryMaxMach10(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                dblTotalMils = aryMaxMach10(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' Example: ClimbIndex 1.25 gives t = 0.5 and 1.5 + 0.8 * 0.5 = 1.9.
                dblTotalMils = aryMaxMach10(2) - ((aryMaxMach10(2) - aryMaxMach10(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = aryMaxMach10(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.75 gives t = 0.5 and 2.3 + 0.9 * 0.5 = 2.75.
                dblTotalMils = aryMaxMach10(3) - ((aryMaxMach10(3) - aryMaxMach10(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                dblTotalMils = aryMaxMach10(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.2 gives t = 0.4 and 3.2 + 0.9 * 0.4 = 3.56.
                dblTotalMils = aryMaxMach10(4) - ((aryMaxMach10(4) - aryMaxMach10(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                dblTotalMils = aryMaxMach10(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.9 gives t = 0.8 and 4.1 + 1.1 * 0.8 = 4.98.
                dblTotalMils = aryMaxMach10(5) - ((aryMaxMach10(5) - aryMaxMach10(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = aryMaxMach10(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.25 gives t = 0.5 and 5.2 + 1.1 * 0.5 = 5.75.
                dblTotalMils = aryMaxMach10(6) - ((aryMaxMach10(6) - aryMaxMach10(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                dblTotalMils = aryMaxMach10(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Example: ClimbIndex 3.6 gives t = 0.2 and 6.3 + 1.2 * 0.2 = 6.54.
                dblTotalMils = aryMaxMach10(7) - ((aryMaxMach10(7) - aryMaxMach10(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                dblTotalMils = aryMaxMach10(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                ' Example: ClimbIndex 4.3 gives t = 0.6 and 7.5 + 1.4 * 0.6 = 8.34.
                dblTotalMils = aryMaxMach10(8) - ((aryMaxMach10(8) - aryMaxMach10(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = aryMaxMach10(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                ' Example: ClimbIndex 4.75 gives t = 0.5 and 8.9 + 1.5 * 0.5 = 9.65.
                dblTotalMils = aryMaxMach10(9) - ((aryMaxMach10(9) - aryMaxMach10(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = aryMaxMach10(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                ' Example: ClimbIndex 5.25 gives t = 0.5 and 10.4 - (10.4 - 12.0) * 0.5 = 11.2.
                dblTotalMils = aryMaxMach10(10) - ((aryMaxMach10(10) - aryMaxMach10(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = aryMaxMach10(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                ' Example: ClimbIndex 5.9 gives t = 0.8 and 12.0 + 1.8 * 0.8 = 13.44.
                dblTotalMils = aryMaxMach10(11) - ((aryMaxMach10(11) - aryMaxMach10(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = aryMaxMach10(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                ' Example: ClimbIndex 6.25 gives t = 0.5 and 13.8 + 2.2 * 0.5 = 14.9.
                dblTotalMils = aryMaxMach10(12) - ((aryMaxMach10(12) - aryMaxMach10(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = aryMaxMach10(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                ' Example: ClimbIndex 6.8 gives t = 0.6 and 16.0 - (16.0 - 18.8) * 0.6 = 17.68.
                dblTotalMils = aryMaxMach10(13) - ((aryMaxMach10(13) - aryMaxMach10(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                ' ClimbIndex 7 maps to index 14, where the drag 100 plateau begins.
                dblTotalMils = aryMaxMach10(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                ' Both entries are 18.8 here and in every later interval, so exact drag 100
                ' readings from ClimbIndex 7 to 12 all give 18.8.
                dblTotalMils = aryMaxMach10(14) - ((aryMaxMach10(14) - aryMaxMach10(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach10(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                dblTotalMils = aryMaxMach10(15) - ((aryMaxMach10(15) - aryMaxMach10(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach10(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                dblTotalMils = aryMaxMach10(16) - ((aryMaxMach10(16) - aryMaxMach10(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach10(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                dblTotalMils = aryMaxMach10(17) - ((aryMaxMach10(17) - aryMaxMach10(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach10(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                dblTotalMils = aryMaxMach10(18) - ((aryMaxMach10(18) - aryMaxMach10(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = aryMaxMach10(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                dblTotalMils = aryMaxMach10(19) - ((aryMaxMach10(19) - aryMaxMach10(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach10(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                dblTotalMils = aryMaxMach10(20) - ((aryMaxMach10(20) - aryMaxMach10(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach10(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                dblTotalMils = aryMaxMach10(21) - ((aryMaxMach10(21) - aryMaxMach10(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach10(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                dblTotalMils = aryMaxMach10(22) - ((aryMaxMach10(22) - aryMaxMach10(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach10(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                dblTotalMils = aryMaxMach10(23) - ((aryMaxMach10(23) - aryMaxMach10(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' This returns 18.8 before ISA scaling.
                dblTotalMils = aryMaxMach10(24)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' The numerator subtracts 100, the drag line below. DragIndex 110 gives 0.2, 125 gives
            ' 0.5, and 140 gives 0.8.
            dblDeltaMils = (DragIndex - 100) / (50)

            If ClimbIndex = 0 Then
                ' Both the drag 100 and the drag 150 line are 0 here.
                dblTotalMils = aryMaxMach10(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed are 0 and 0 at ClimbIndex 0, and 0.8 and 0.9 at 0.5.
                dblTotalMils = (Interpolate(0, 0.5, ClimbIndex, aryMaxMach10(0), aryMaxMach15(0), aryMaxMach10(1), aryMaxMach15(1), dblDeltaMils))
            ElseIf ClimbIndex = 0.5 Then
                ' Example: DragIndex 125 at ClimbIndex 0.5 gives 0.8 + (0.9 - 0.8) * 0.5 = 0.85.
                dblTotalMils = aryMaxMach10(1) + ((aryMaxMach15(1) - aryMaxMach10(1)) * dblDeltaMils)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblTotalMils = (Interpolate(0.5, 0.5, ClimbIndex, aryMaxMach10(1), aryMaxMach15(1), aryMaxMach10(2), aryMaxMach15(2), dblDeltaMils))
            ElseIf ClimbIndex = 1 Then
                ' At ClimbIndex 1 the lines are 1.5 and 1.6. DragIndex 140 gives 1.5 + 0.1 * 0.8 =
                ' 1.58.
                dblTotalMils = aryMaxMach10(2) + ((aryMaxMach15(2) - aryMaxMach10(2)) * dblDeltaMils)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblTotalMils = (Interpolate(1, 0.5, ClimbIndex, aryMaxMach10(2), aryMaxMach15(2), aryMaxMach10(3), aryMaxMach15(3), dblDeltaMils))
            ElseIf ClimbIndex = 1.5 Then
                ' Example: DragIndex 140 at ClimbIndex 1.5 gives t = 0.8 and 2.3 + (2.5 - 2.3) *
                ' 0.8 = 2.46.
                dblTotalMils = aryMaxMach10(3) + ((aryMaxMach15(3) - aryMaxMach10(3)) * dblDeltaMils)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblTotalMils = (Interpolate(1.5, 0.5, ClimbIndex, aryMaxMach10(3), aryMaxMach15(3), aryMaxMach10(4), aryMaxMach15(4), dblDeltaMils))
            ElseIf ClimbIndex = 2 Then
                ' At ClimbIndex 2 the lines are 3.2 and 3.6. DragIndex 125 gives 3.4.
                dblTotalMils = aryMaxMach10(4) + ((aryMaxMach15(4) - aryMaxMach10(4)) * dblDeltaMils)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblTotalMils = (Interpolate(2, 0.5, ClimbIndex, aryMaxMach10(4), aryMaxMach15(4), aryMaxMach10(5), aryMaxMach15(5), dblDeltaMils))
            ElseIf ClimbIndex = 2.5 Then
                ' Example: DragIndex 125 at ClimbIndex 2.5 gives 4.1 + (4.6 - 4.1) * 0.5 = 4.35.
                dblTotalMils = aryMaxMach10(5) + ((aryMaxMach15(5) - aryMaxMach10(5)) * dblDeltaMils)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblTotalMils = (Interpolate(2.5, 0.5, ClimbIndex, aryMaxMach10(5), aryMaxMach15(5), aryMaxMach10(6), aryMaxMach15(6), dblDeltaMils))
            ElseIf ClimbIndex = 3 Then
                ' At ClimbIndex 3 the lines are 5.2 and 6.1. DragIndex 110 gives 5.2 + 0.9 * 0.2 =
                ' 5.38.
                dblTotalMils = aryMaxMach10(6) + ((aryMaxMach15(6) - aryMaxMach10(6)) * dblDeltaMils)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblTotalMils = (Interpolate(3, 0.5, ClimbIndex, aryMaxMach10(6), aryMaxMach15(6), aryMaxMach10(7), aryMaxMach15(7), dblDeltaMils))
            ElseIf ClimbIndex = 3.5 Then
                ' Example: DragIndex 125 at ClimbIndex 3.5 gives 6.3 + (7.6 - 6.3) * 0.5 = 6.95.
                dblTotalMils = aryMaxMach10(7) + ((aryMaxMach15(7) - aryMaxMach10(7)) * dblDeltaMils)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblTotalMils = (Interpolate(3.5, 0.5, ClimbIndex, aryMaxMach10(7), aryMaxMach15(7), aryMaxMach10(8), aryMaxMach15(8), dblDeltaMils))
            ElseIf ClimbIndex = 4 Then
                ' Example: DragIndex 120 at ClimbIndex 4 gives 7.5 + (9.3 - 7.5) * 0.4 = 8.22.
                dblTotalMils = aryMaxMach10(8) + ((aryMaxMach15(8) - aryMaxMach10(8)) * dblDeltaMils)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' The values passed are 7.5 and 9.3 at ClimbIndex 4, and 8.9 and 11.4 at 4.5.
                dblTotalMils = (Interpolate(4, 0.5, ClimbIndex, aryMaxMach10(8), aryMaxMach15(8), aryMaxMach10(9), aryMaxMach15(9), dblDeltaMils))
            ElseIf ClimbIndex = 4.5 Then
                ' At ClimbIndex 4.5 the lines are 8.9 and 11.4. DragIndex 125 gives 8.9 + 2.5 *
                ' 0.5 = 10.15.
                dblTotalMils = aryMaxMach10(9) + ((aryMaxMach15(9) - aryMaxMach10(9)) * dblDeltaMils)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblTotalMils = (Interpolate(4.5, 0.5, ClimbIndex, aryMaxMach10(9), aryMaxMach15(9), aryMaxMach10(10), aryMaxMach15(10), dblDeltaMils))
            ElseIf ClimbIndex = 5 Then
                ' Example: DragIndex 110 at ClimbIndex 5 gives 10.4 + (13.7 - 10.4) * 0.2 = 11.06.
                dblTotalMils = aryMaxMach10(10) + ((aryMaxMach15(10) - aryMaxMach10(10)) * dblDeltaMils)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblTotalMils = (Interpolate(5, 0.5, ClimbIndex, aryMaxMach10(10), aryMaxMach15(10), aryMaxMach10(11), aryMaxMach15(11), dblDeltaMils))
            ElseIf ClimbIndex = 5.5 Then
                ' At ClimbIndex 5.5 the two lines are 12.0 and 16.0. DragIndex 125 gives 14.0.
                dblTotalMils = aryMaxMach10(11) + ((aryMaxMach15(11) - aryMaxMach10(11)) * dblDeltaMils)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblTotalMils = (Interpolate(5.5, 0.5, ClimbIndex, aryMaxMach10(11), aryMaxMach15(11), aryMaxMach10(12), aryMaxMach15(12), dblDeltaMils))
            ElseIf ClimbIndex = 6 Then
                ' Example: DragIndex 125 at ClimbIndex 6 gives 13.8 + (18.6 - 13.8) * 0.5 = 16.2.
                ' The 4.8 gap is the widest in this band.
                dblTotalMils = aryMaxMach10(12) + ((aryMaxMach15(12) - aryMaxMach10(12)) * dblDeltaMils)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' The values passed are 13.8 and 18.6 below, and 16.0 and 18.6 above. Only the
                ' drag 100 line rises across this interval.
                dblTotalMils = (Interpolate(6, 0.5, ClimbIndex, aryMaxMach10(12), aryMaxMach15(12), aryMaxMach10(13), aryMaxMach15(13), dblDeltaMils))
            ElseIf ClimbIndex = 6.5 Then
                ' Example: DragIndex 125 at ClimbIndex 6.5 gives 16.0 + (18.6 - 16.0) * 0.5 =
                ' 17.3.
                dblTotalMils = aryMaxMach10(13) + ((aryMaxMach15(13) - aryMaxMach10(13)) * dblDeltaMils)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblTotalMils = (Interpolate(6.5, 0.5, ClimbIndex, aryMaxMach10(13), aryMaxMach15(13), aryMaxMach10(14), aryMaxMach15(14), dblDeltaMils))
            ElseIf ClimbIndex = 7 Then
                ' From ClimbIndex 7 on, the upper line is 0.2 below the lower one. DragIndex 125
                ' gives 18.8 - 0.2 * 0.5 = 18.7.
                dblTotalMils = aryMaxMach10(14) + ((aryMaxMach15(14) - aryMaxMach10(14)) * dblDeltaMils)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ' Both lines are flat from here to ClimbIndex 12. The values passed are 18.8 and
                ' 18.6 at both climb points.
                dblTotalMils = (Interpolate(7, 0.5, ClimbIndex, aryMaxMach10(14), aryMaxMach15(14), aryMaxMach10(15), aryMaxMach15(15), dblDeltaMils))
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach10(15) + ((aryMaxMach15(15) - aryMaxMach10(15)) * dblDeltaMils)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblTotalMils = (Interpolate(7.5, 0.5, ClimbIndex, aryMaxMach10(15), aryMaxMach15(15), aryMaxMach10(16), aryMaxMach15(16), dblDeltaMils))
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach10(16) + ((aryMaxMach15(16) - aryMaxMach10(16)) * dblDeltaMils)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblTotalMils = (Interpolate(8, 0.5, ClimbIndex, aryMaxMach10(16), aryMaxMach15(16), aryMaxMach10(17), aryMaxMach15(17), dblDeltaMils))
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach10(17) + ((aryMaxMach15(17) - aryMaxMach10(17)) * dblDeltaMils)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblTotalMils = (Interpolate(8.5, 0.5, ClimbIndex, aryMaxMach10(17), aryMaxMach15(17), aryMaxMach10(18), aryMaxMach15(18), dblDeltaMils))
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach10(18) + ((aryMaxMach15(18) - aryMaxMach10(18)) * dblDeltaMils)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblTotalMils = (Interpolate(9, 0.5, ClimbIndex, aryMaxMach10(18), aryMaxMach15(18), aryMaxMach10(19), aryMaxMach15(19), dblDeltaMils))
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = aryMaxMach10(19) + ((aryMaxMach15(19) - aryMaxMach10(19)) * dblDeltaMils)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblTotalMils = (Interpolate(9.5, 0.5, ClimbIndex, aryMaxMach10(19), aryMaxMach15(19), aryMaxMach10(20), aryMaxMach15(20), dblDeltaMils))
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach10(20) + ((aryMaxMach15(20) - aryMaxMach10(20)) * dblDeltaMils)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblTotalMils = (Interpolate(10, 0.5, ClimbIndex, aryMaxMach10(20), aryMaxMach15(20), aryMaxMach10(21), aryMaxMach15(21), dblDeltaMils))
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach10(21) + ((aryMaxMach15(21) - aryMaxMach10(21)) * dblDeltaMils)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblTotalMils = (Interpolate(10.5, 0.5, ClimbIndex, aryMaxMach10(21), aryMaxMach15(21), aryMaxMach10(22), aryMaxMach15(22), dblDeltaMils))
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach10(22) + ((aryMaxMach15(22) - aryMaxMach10(22)) * dblDeltaMils)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblTotalMils = (Interpolate(11, 0.5, ClimbIndex, aryMaxMach10(22), aryMaxMach15(22), aryMaxMach10(23), aryMaxMach15(23), dblDeltaMils))
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach10(23) + ((aryMaxMach15(23) - aryMaxMach10(23)) * dblDeltaMils)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblTotalMils = (Interpolate(11.5, 0.5, ClimbIndex, aryMaxMach10(23), aryMaxMach15(23), aryMaxMach10(24), aryMaxMach15(24), dblDeltaMils))
            ElseIf ClimbIndex = 12 Then
                ' Example: DragIndex 140 gives 18.8 + (18.6 - 18.8) * 0.8 = 18.64.
                dblTotalMils = aryMaxMach10(24) + ((aryMaxMach15(24) - aryMaxMach10(24)) * dblDeltaMils)
            End If

        ElseIf DragIndex = 150 Then
            ' This line is read on its own only when DragIndex equals 150 exactly. Nearby values
            ' blend with the drag 100 or drag 200 line.
            If ClimbIndex = 0 Then
                dblTotalMils = aryMaxMach15(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Example: ClimbIndex 0.4 gives t = 0.8 and 0 + 0.9 * 0.8 = 0.72.
                dblTotalMils = aryMaxMach15(0) - ((aryMaxMach15(0) - aryMaxMach15(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                dblTotalMils = aryMaxMach15(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.75 gives t = 0.5 and 0.9 + 0.7 * 0.5 = 1.25.
                dblTotalMils = aryMaxMach15(1) - ((aryMaxMach15(1) - aryMaxMach15(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                dblTotalMils = aryMaxMach15(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' Example: ClimbIndex 1.2 gives t = 0.4 and 1.6 + 0.9 * 0.4 = 1.96.
                dblTotalMils = aryMaxMach15(2) - ((aryMaxMach15(2) - aryMaxMach15(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = aryMaxMach15(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.75 gives t = 0.5 and 2.5 + 1.1 * 0.5 = 3.05.
                dblTotalMils = aryMaxMach15(3) - ((aryMaxMach15(3) - aryMaxMach15(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                dblTotalMils = aryMaxMach15(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.1 gives t = 0.2 and 3.6 + 1.0 * 0.2 = 3.8.
                dblTotalMils = aryMaxMach15(4) - ((aryMaxMach15(4) - aryMaxMach15(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                dblTotalMils = aryMaxMach15(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.6 gives t = 0.2 and 4.6 + 1.5 * 0.2 = 4.9.
                dblTotalMils = aryMaxMach15(5) - ((aryMaxMach15(5) - aryMaxMach15(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = aryMaxMach15(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.4 gives t = 0.8 and 6.1 + 1.5 * 0.8 = 7.3.
                dblTotalMils = aryMaxMach15(6) - ((aryMaxMach15(6) - aryMaxMach15(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                dblTotalMils = aryMaxMach15(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Example: ClimbIndex 3.75 gives t = 0.5 and 7.6 + 1.7 * 0.5 = 8.45.
                dblTotalMils = aryMaxMach15(7) - ((aryMaxMach15(7) - aryMaxMach15(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                dblTotalMils = aryMaxMach15(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                ' Example: ClimbIndex 4.25 gives t = 0.5 and 9.3 + 2.1 * 0.5 = 10.35.
                dblTotalMils = aryMaxMach15(8) - ((aryMaxMach15(8) - aryMaxMach15(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = aryMaxMach15(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                ' Example: ClimbIndex 4.9 gives t = 0.8 and 11.4 + 2.3 * 0.8 = 13.24.
                dblTotalMils = aryMaxMach15(9) - ((aryMaxMach15(9) - aryMaxMach15(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = aryMaxMach15(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                ' Example: ClimbIndex 5.25 gives t = 0.5 and 13.7 - (13.7 - 16.0) * 0.5 = 14.85.
                dblTotalMils = aryMaxMach15(10) - ((aryMaxMach15(10) - aryMaxMach15(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = aryMaxMach15(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                ' Example: ClimbIndex 5.75 gives t = 0.5 and 16.0 + 2.6 * 0.5 = 17.3. This is the
                ' last rising interval of the drag 150 line.
                dblTotalMils = aryMaxMach15(11) - ((aryMaxMach15(11) - aryMaxMach15(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                ' ClimbIndex 6 maps to index 12, the first 18.6 entry.
                dblTotalMils = aryMaxMach15(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                ' Both entries are 18.6 in this and every later interval, so the fraction has no
                ' effect.
                dblTotalMils = aryMaxMach15(12) - ((aryMaxMach15(12) - aryMaxMach15(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = aryMaxMach15(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                dblTotalMils = aryMaxMach15(13) - ((aryMaxMach15(13) - aryMaxMach15(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = aryMaxMach15(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                dblTotalMils = aryMaxMach15(14) - ((aryMaxMach15(14) - aryMaxMach15(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach15(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                dblTotalMils = aryMaxMach15(15) - ((aryMaxMach15(15) - aryMaxMach15(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach15(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                dblTotalMils = aryMaxMach15(16) - ((aryMaxMach15(16) - aryMaxMach15(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach15(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                dblTotalMils = aryMaxMach15(17) - ((aryMaxMach15(17) - aryMaxMach15(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach15(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                dblTotalMils = aryMaxMach15(18) - ((aryMaxMach15(18) - aryMaxMach15(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = aryMaxMach15(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                dblTotalMils = aryMaxMach15(19) - ((aryMaxMach15(19) - aryMaxMach15(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach15(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                dblTotalMils = aryMaxMach15(20) - ((aryMaxMach15(20) - aryMaxMach15(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach15(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                dblTotalMils = aryMaxMach15(21) - ((aryMaxMach15(21) - aryMaxMach15(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach15(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                dblTotalMils = aryMaxMach15(22) - ((aryMaxMach15(22) - aryMaxMach15(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach15(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                dblTotalMils = aryMaxMach15(23) - ((aryMaxMach15(23) - aryMaxMach15(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' This returns 18.6 before ISA scaling.
                dblTotalMils = aryMaxMach15(24)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' The numerator subtracts 150. DragIndex 160 gives 0.2, 175 gives 0.5, and 190 gives
            ' 0.8.
            dblDeltaMils = (DragIndex - 150) / (50)

            If ClimbIndex = 0 Then
                ' Both lines are 0 here.
                dblTotalMils = aryMaxMach15(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed are 0 and 0 at ClimbIndex 0, and 0.9 and 0.9 at 0.5. At the
                ' upper point the drag fraction therefore has no effect.
                dblTotalMils = (Interpolate(0, 0.5, ClimbIndex, aryMaxMach15(0), aryMaxMach20(0), aryMaxMach15(1), aryMaxMach20(1), dblDeltaMils))
            ElseIf ClimbIndex = 0.5 Then
                ' Both lines hold 0.9 here, so the result is 0.9 for every DragIndex in this band.
                dblTotalMils = aryMaxMach15(1) + ((aryMaxMach20(1) - aryMaxMach15(1)) * dblDeltaMils)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblTotalMils = (Interpolate(0.5, 0.5, ClimbIndex, aryMaxMach15(1), aryMaxMach20(1), aryMaxMach15(2), aryMaxMach20(2), dblDeltaMils))
            ElseIf ClimbIndex = 1 Then
                ' At ClimbIndex 1 the lines are 1.6 and 1.7. DragIndex 175 gives 1.65.
                dblTotalMils = aryMaxMach15(2) + ((aryMaxMach20(2) - aryMaxMach15(2)) * dblDeltaMils)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblTotalMils = (Interpolate(1, 0.5, ClimbIndex, aryMaxMach15(2), aryMaxMach20(2), aryMaxMach15(3), aryMaxMach20(3), dblDeltaMils))
            ElseIf ClimbIndex = 1.5 Then
                ' Example: DragIndex 175 at ClimbIndex 1.5 gives 2.5 + (2.7 - 2.5) * 0.5 = 2.6.
                dblTotalMils = aryMaxMach15(3) + ((aryMaxMach20(3) - aryMaxMach15(3)) * dblDeltaMils)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblTotalMils = (Interpolate(1.5, 0.5, ClimbIndex, aryMaxMach15(3), aryMaxMach20(3), aryMaxMach15(4), aryMaxMach20(4), dblDeltaMils))
            ElseIf ClimbIndex = 2 Then
                ' At ClimbIndex 2 the lines are 3.6 and 3.9. DragIndex 190 gives 3.6 + 0.3 * 0.8 =
                ' 3.84.
                dblTotalMils = aryMaxMach15(4) + ((aryMaxMach20(4) - aryMaxMach15(4)) * dblDeltaMils)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblTotalMils = (Interpolate(2, 0.5, ClimbIndex, aryMaxMach15(4), aryMaxMach20(4), aryMaxMach15(5), aryMaxMach20(5), dblDeltaMils))
            ElseIf ClimbIndex = 2.5 Then
                ' Example: DragIndex 175 at ClimbIndex 2.5 gives 4.6 + (5.1 - 4.6) * 0.5 = 4.85.
                dblTotalMils = aryMaxMach15(5) + ((aryMaxMach20(5) - aryMaxMach15(5)) * dblDeltaMils)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblTotalMils = (Interpolate(2.5, 0.5, ClimbIndex, aryMaxMach15(5), aryMaxMach20(5), aryMaxMach15(6), aryMaxMach20(6), dblDeltaMils))
            ElseIf ClimbIndex = 3 Then
                ' Example: DragIndex 190 at ClimbIndex 3 gives t = 0.8 and 6.1 + (6.9 - 6.1) * 0.8
                ' = 6.74.
                dblTotalMils = aryMaxMach15(6) + ((aryMaxMach20(6) - aryMaxMach15(6)) * dblDeltaMils)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblTotalMils = (Interpolate(3, 0.5, ClimbIndex, aryMaxMach15(6), aryMaxMach20(6), aryMaxMach15(7), aryMaxMach20(7), dblDeltaMils))
            ElseIf ClimbIndex = 3.5 Then
                ' Example: DragIndex 160 at ClimbIndex 3.5 gives 7.6 + (8.8 - 7.6) * 0.2 = 7.84.
                dblTotalMils = aryMaxMach15(7) + ((aryMaxMach20(7) - aryMaxMach15(7)) * dblDeltaMils)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ' The values passed are 7.6 and 8.8 at ClimbIndex 3.5, and 9.3 and 11.1 at 4.
                dblTotalMils = (Interpolate(3.5, 0.5, ClimbIndex, aryMaxMach15(7), aryMaxMach20(7), aryMaxMach15(8), aryMaxMach20(8), dblDeltaMils))
            ElseIf ClimbIndex = 4 Then
                ' At ClimbIndex 4 the lines are 9.3 and 11.1. DragIndex 175 gives 10.2.
                dblTotalMils = aryMaxMach15(8) + ((aryMaxMach20(8) - aryMaxMach15(8)) * dblDeltaMils)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblTotalMils = (Interpolate(4, 0.5, ClimbIndex, aryMaxMach15(8), aryMaxMach20(8), aryMaxMach15(9), aryMaxMach20(9), dblDeltaMils))
            ElseIf ClimbIndex = 4.5 Then
                ' Example: DragIndex 175 at ClimbIndex 4.5 gives 11.4 + (13.8 - 11.4) * 0.5 =
                ' 12.6.
                dblTotalMils = aryMaxMach15(9) + ((aryMaxMach20(9) - aryMaxMach15(9)) * dblDeltaMils)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblTotalMils = (Interpolate(4.5, 0.5, ClimbIndex, aryMaxMach15(9), aryMaxMach20(9), aryMaxMach15(10), aryMaxMach20(10), dblDeltaMils))
            ElseIf ClimbIndex = 5 Then
                ' Example: DragIndex 175 at ClimbIndex 5 gives 13.7 + (17.0 - 13.7) * 0.5 = 15.35.
                dblTotalMils = aryMaxMach15(10) + ((aryMaxMach20(10) - aryMaxMach15(10)) * dblDeltaMils)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblTotalMils = (Interpolate(5, 0.5, ClimbIndex, aryMaxMach15(10), aryMaxMach20(10), aryMaxMach15(11), aryMaxMach20(11), dblDeltaMils))
            ElseIf ClimbIndex = 5.5 Then
                ' At ClimbIndex 5.5 the gap is 20.0 - 16.0 = 4.0, the widest in this band.
                ' DragIndex 175 gives 18.0.
                dblTotalMils = aryMaxMach15(11) + ((aryMaxMach20(11) - aryMaxMach15(11)) * dblDeltaMils)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblTotalMils = (Interpolate(5.5, 0.5, ClimbIndex, aryMaxMach15(11), aryMaxMach20(11), aryMaxMach15(12), aryMaxMach20(12), dblDeltaMils))
            ElseIf ClimbIndex = 6 Then
                ' Example: DragIndex 175 at ClimbIndex 6 gives 18.6 + (20.0 - 18.6) * 0.5 = 19.3.
                ' From here up both lines are flat, so this value holds to ClimbIndex 12.
                dblTotalMils = aryMaxMach15(12) + ((aryMaxMach20(12) - aryMaxMach15(12)) * dblDeltaMils)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' The values passed are 18.6 and 20.0 at both climb points.
                dblTotalMils = (Interpolate(6, 0.5, ClimbIndex, aryMaxMach15(12), aryMaxMach20(12), aryMaxMach15(13), aryMaxMach20(13), dblDeltaMils))
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = aryMaxMach15(13) + ((aryMaxMach20(13) - aryMaxMach15(13)) * dblDeltaMils)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblTotalMils = (Interpolate(6.5, 0.5, ClimbIndex, aryMaxMach15(13), aryMaxMach20(13), aryMaxMach15(14), aryMaxMach20(14), dblDeltaMils))
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = aryMaxMach15(14) + ((aryMaxMach20(14) - aryMaxMach15(14)) * dblDeltaMils)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblTotalMils = (Interpolate(7, 0.5, ClimbIndex, aryMaxMach15(14), aryMaxMach20(14), aryMaxMach15(15), aryMaxMach20(15), dblDeltaMils))
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach15(15) + ((aryMaxMach20(15) - aryMaxMach15(15)) * dblDeltaMils)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblTotalMils = (Interpolate(7.5, 0.5, ClimbIndex, aryMaxMach15(15), aryMaxMach20(15), aryMaxMach15(16), aryMaxMach20(16), dblDeltaMils))
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach15(16) + ((aryMaxMach20(16) - aryMaxMach15(16)) * dblDeltaMils)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblTotalMils = (Interpolate(8, 0.5, ClimbIndex, aryMaxMach15(16), aryMaxMach20(16), aryMaxMach15(17), aryMaxMach20(17), dblDeltaMils))
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach15(17) + ((aryMaxMach20(17) - aryMaxMach15(17)) * dblDeltaMils)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblTotalMils = (Interpolate(8.5, 0.5, ClimbIndex, aryMaxMach15(17), aryMaxMach20(17), aryMaxMach15(18), aryMaxMach20(18), dblDeltaMils))
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach15(18) + ((aryMaxMach20(18) - aryMaxMach15(18)) * dblDeltaMils)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblTotalMils = (Interpolate(9, 0.5, ClimbIndex, aryMaxMach15(18), aryMaxMach20(18), aryMaxMach15(19), aryMaxMach20(19), dblDeltaMils))
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = aryMaxMach15(19) + ((aryMaxMach20(19) - aryMaxMach15(19)) * dblDeltaMils)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblTotalMils = (Interpolate(9.5, 0.5, ClimbIndex, aryMaxMach15(19), aryMaxMach20(19), aryMaxMach15(20), aryMaxMach20(20), dblDeltaMils))
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach15(20) + ((aryMaxMach20(20) - aryMaxMach15(20)) * dblDeltaMils)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblTotalMils = (Interpolate(10, 0.5, ClimbIndex, aryMaxMach15(20), aryMaxMach20(20), aryMaxMach15(21), aryMaxMach20(21), dblDeltaMils))
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach15(21) + ((aryMaxMach20(21) - aryMaxMach15(21)) * dblDeltaMils)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblTotalMils = (Interpolate(10.5, 0.5, ClimbIndex, aryMaxMach15(21), aryMaxMach20(21), aryMaxMach15(22), aryMaxMach20(22), dblDeltaMils))
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach15(22) + ((aryMaxMach20(22) - aryMaxMach15(22)) * dblDeltaMils)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblTotalMils = (Interpolate(11, 0.5, ClimbIndex, aryMaxMach15(22), aryMaxMach20(22), aryMaxMach15(23), aryMaxMach20(23), dblDeltaMils))
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach15(23) + ((aryMaxMach20(23) - aryMaxMach15(23)) * dblDeltaMils)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblTotalMils = (Interpolate(11.5, 0.5, ClimbIndex, aryMaxMach15(23), aryMaxMach20(23), aryMaxMach15(24), aryMaxMach20(24), dblDeltaMils))
            ElseIf ClimbIndex = 12 Then
                ' Example: DragIndex 160 gives 18.6 + (20.0 - 18.6) * 0.2 = 18.88.
                dblTotalMils = aryMaxMach15(24) + ((aryMaxMach20(24) - aryMaxMach15(24)) * dblDeltaMils)
            End If

        ElseIf DragIndex = 200 Then
            If ClimbIndex = 0 Then
                ' This returns 0, as every branch does at ClimbIndex 0.
                dblTotalMils = aryMaxMach20(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Example: ClimbIndex 0.25 gives t = 0.5 and 0 + 0.9 * 0.5 = 0.45.
                dblTotalMils = aryMaxMach20(0) - ((aryMaxMach20(0) - aryMaxMach20(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                dblTotalMils = aryMaxMach20(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.6 gives t = 0.2 and 0.9 + 0.8 * 0.2 = 1.06.
                dblTotalMils = aryMaxMach20(1) - ((aryMaxMach20(1) - aryMaxMach20(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                dblTotalMils = aryMaxMach20(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' Example: ClimbIndex 1.25 gives t = 0.5 and 1.7 + 1.0 * 0.5 = 2.2.
                dblTotalMils = aryMaxMach20(2) - ((aryMaxMach20(2) - aryMaxMach20(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = aryMaxMach20(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.9 gives t = 0.8 and 2.7 + 1.2 * 0.8 = 3.66.
                dblTotalMils = aryMaxMach20(3) - ((aryMaxMach20(3) - aryMaxMach20(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                dblTotalMils = aryMaxMach20(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.4 gives t = 0.8 and 3.9 + 1.2 * 0.8 = 4.86.
                dblTotalMils = aryMaxMach20(4) - ((aryMaxMach20(4) - aryMaxMach20(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                dblTotalMils = aryMaxMach20(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.75 gives t = 0.5 and 5.1 + 1.8 * 0.5 = 6.0.
                dblTotalMils = aryMaxMach20(5) - ((aryMaxMach20(5) - aryMaxMach20(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = aryMaxMach20(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.25 gives t = 0.5 and 6.9 + 1.9 * 0.5 = 7.85.
                dblTotalMils = aryMaxMach20(6) - ((aryMaxMach20(6) - aryMaxMach20(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                dblTotalMils = aryMaxMach20(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Example: ClimbIndex 3.6 gives t = 0.2 and 8.8 + 2.3 * 0.2 = 9.26.
                dblTotalMils = aryMaxMach20(7) - ((aryMaxMach20(7) - aryMaxMach20(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                dblTotalMils = aryMaxMach20(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                ' Example: ClimbIndex 4.1 gives t = 0.2 and 11.1 + 2.7 * 0.2 = 11.64.
                dblTotalMils = aryMaxMach20(8) - ((aryMaxMach20(8) - aryMaxMach20(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = aryMaxMach20(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                ' Example: ClimbIndex 4.75 gives t = 0.5 and 13.8 + 3.2 * 0.5 = 15.4.
                dblTotalMils = aryMaxMach20(9) - ((aryMaxMach20(9) - aryMaxMach20(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = aryMaxMach20(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                ' Example: ClimbIndex 5.25 gives t = 0.5 and 17.0 - (17.0 - 20.0) * 0.5 = 18.5.
                dblTotalMils = aryMaxMach20(10) - ((aryMaxMach20(10) - aryMaxMach20(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = aryMaxMach20(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                ' Both entries are 20.0 in this and every later interval, so exact drag 200
                ' readings from ClimbIndex 5.5 up give 20.0.
                dblTotalMils = aryMaxMach20(11) - ((aryMaxMach20(11) - aryMaxMach20(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = aryMaxMach20(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                dblTotalMils = aryMaxMach20(12) - ((aryMaxMach20(12) - aryMaxMach20(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = aryMaxMach20(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                dblTotalMils = aryMaxMach20(13) - ((aryMaxMach20(13) - aryMaxMach20(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = aryMaxMach20(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                dblTotalMils = aryMaxMach20(14) - ((aryMaxMach20(14) - aryMaxMach20(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach20(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                dblTotalMils = aryMaxMach20(15) - ((aryMaxMach20(15) - aryMaxMach20(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach20(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                dblTotalMils = aryMaxMach20(16) - ((aryMaxMach20(16) - aryMaxMach20(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach20(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                dblTotalMils = aryMaxMach20(17) - ((aryMaxMach20(17) - aryMaxMach20(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach20(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                dblTotalMils = aryMaxMach20(18) - ((aryMaxMach20(18) - aryMaxMach20(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = aryMaxMach20(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                dblTotalMils = aryMaxMach20(19) - ((aryMaxMach20(19) - aryMaxMach20(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach20(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                dblTotalMils = aryMaxMach20(20) - ((aryMaxMach20(20) - aryMaxMach20(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach20(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                dblTotalMils = aryMaxMach20(21) - ((aryMaxMach20(21) - aryMaxMach20(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach20(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                dblTotalMils = aryMaxMach20(22) - ((aryMaxMach20(22) - aryMaxMach20(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach20(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                dblTotalMils = aryMaxMach20(23) - ((aryMaxMach20(23) - aryMaxMach20(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' This returns 20.0 before ISA scaling.
                dblTotalMils = aryMaxMach20(24)
            End If

        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The divisor is 100 here, not 50, because the chart lines for drag index 200 and 300
            ' are 100 apart. The divisor must equal the spacing of the two lines. Dividing by 50
            ' would let the fraction reach 2 and read past the upper line. Example: DragIndex 250
            ' gives (250 - 200) / 100 = 0.5.
            dblDeltaMils = (DragIndex - 200) / (100)

            If ClimbIndex = 0 Then
                ' Both the drag 200 and the drag 300 line are 0 here.
                dblTotalMils = aryMaxMach20(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed are 0 and 0 at ClimbIndex 0, and 0.9 and 1 at 0.5. The drag
                ' fraction here was divided by 100, not 50.
                dblTotalMils = (Interpolate(0, 0.5, ClimbIndex, aryMaxMach20(0), ClimbIdleCombinedIndexes(0), aryMaxMach20(1), ClimbIdleCombinedIndexes(1), dblDeltaMils))
            ElseIf ClimbIndex = 0.5 Then
                ' Example: DragIndex 250 at ClimbIndex 0.5 gives 0.9 + (1 - 0.9) * 0.5 = 0.95.
                dblTotalMils = aryMaxMach20(1) + ((ClimbIdleCombinedIndexes(1) - aryMaxMach20(1)) * dblDeltaMils)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblTotalMils = (Interpolate(0.5, 0.5, ClimbIndex, aryMaxMach20(1), ClimbIdleCombinedIndexes(1), aryMaxMach20(2), ClimbIdleCombinedIndexes(2), dblDeltaMils))
            ElseIf ClimbIndex = 1 Then
                ' At ClimbIndex 1 the lines are 1.7 and 2. DragIndex 280 gives 1.7 + 0.3 * 0.8 =
                ' 1.94.
                dblTotalMils = aryMaxMach20(2) + ((ClimbIdleCombinedIndexes(2) - aryMaxMach20(2)) * dblDeltaMils)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblTotalMils = (Interpolate(1, 0.5, ClimbIndex, aryMaxMach20(2), ClimbIdleCombinedIndexes(2), aryMaxMach20(3), ClimbIdleCombinedIndexes(3), dblDeltaMils))
            ElseIf ClimbIndex = 1.5 Then
                ' Example: DragIndex 220 at ClimbIndex 1.5 gives t = 0.2 and 2.7 + (3 - 2.7) * 0.2
                ' = 2.76.
                dblTotalMils = aryMaxMach20(3) + ((ClimbIdleCombinedIndexes(3) - aryMaxMach20(3)) * dblDeltaMils)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblTotalMils = (Interpolate(1.5, 0.5, ClimbIndex, aryMaxMach20(3), ClimbIdleCombinedIndexes(3), aryMaxMach20(4), ClimbIdleCombinedIndexes(4), dblDeltaMils))
            ElseIf ClimbIndex = 2 Then
                ' Example: DragIndex 250 at ClimbIndex 2 gives 3.9 + (4.4 - 3.9) * 0.5 = 4.15.
                dblTotalMils = aryMaxMach20(4) + ((ClimbIdleCombinedIndexes(4) - aryMaxMach20(4)) * dblDeltaMils)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' The values passed are 3.9 and 4.4 at ClimbIndex 2, and 5.1 and 6.0 at 2.5.
                dblTotalMils = (Interpolate(2, 0.5, ClimbIndex, aryMaxMach20(4), ClimbIdleCombinedIndexes(4), aryMaxMach20(5), ClimbIdleCombinedIndexes(5), dblDeltaMils))
            ElseIf ClimbIndex = 2.5 Then
                ' Example: DragIndex 250 at ClimbIndex 2.5 gives 5.1 + (6.0 - 5.1) * 0.5 = 5.55.
                dblTotalMils = aryMaxMach20(5) + ((ClimbIdleCombinedIndexes(5) - aryMaxMach20(5)) * dblDeltaMils)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblTotalMils = (Interpolate(2.5, 0.5, ClimbIndex, aryMaxMach20(5), ClimbIdleCombinedIndexes(5), aryMaxMach20(6), ClimbIdleCombinedIndexes(6), dblDeltaMils))
            ElseIf ClimbIndex = 3 Then
                ' Example: DragIndex 280 at ClimbIndex 3 gives t = 0.8 and 6.9 + (8.4 - 6.9) * 0.8
                ' = 8.1.
                dblTotalMils = aryMaxMach20(6) + ((ClimbIdleCombinedIndexes(6) - aryMaxMach20(6)) * dblDeltaMils)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblTotalMils = (Interpolate(3, 0.5, ClimbIndex, aryMaxMach20(6), ClimbIdleCombinedIndexes(6), aryMaxMach20(7), ClimbIdleCombinedIndexes(7), dblDeltaMils))
            ElseIf ClimbIndex = 3.5 Then
                ' Example: DragIndex 250 at ClimbIndex 3.5 gives 8.8 + (12.0 - 8.8) * 0.5 = 10.4.
                dblTotalMils = aryMaxMach20(7) + ((ClimbIdleCombinedIndexes(7) - aryMaxMach20(7)) * dblDeltaMils)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblTotalMils = (Interpolate(3.5, 0.5, ClimbIndex, aryMaxMach20(7), ClimbIdleCombinedIndexes(7), aryMaxMach20(8), ClimbIdleCombinedIndexes(8), dblDeltaMils))
            ElseIf ClimbIndex = 4 Then
                ' At ClimbIndex 4 the gap is 16.5 - 11.1 = 5.4, the widest upward gap in this
                ' band. DragIndex 250 gives 13.8.
                dblTotalMils = aryMaxMach20(8) + ((ClimbIdleCombinedIndexes(8) - aryMaxMach20(8)) * dblDeltaMils)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblTotalMils = (Interpolate(4, 0.5, ClimbIndex, aryMaxMach20(8), ClimbIdleCombinedIndexes(8), aryMaxMach20(9), ClimbIdleCombinedIndexes(9), dblDeltaMils))
            ElseIf ClimbIndex = 4.5 Then
                ' Example: DragIndex 250 at ClimbIndex 4.5 gives 13.8 + (16.5 - 13.8) * 0.5 =
                ' 15.15. This is the last point where the drag 300 line is above the drag 200
                ' line.
                dblTotalMils = aryMaxMach20(9) + ((ClimbIdleCombinedIndexes(9) - aryMaxMach20(9)) * dblDeltaMils)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' The lines cross in this interval. The values passed are 13.8 and 16.5 at
                ' ClimbIndex 4.5, then 17.0 and 16.5 at 5.
                dblTotalMils = (Interpolate(4.5, 0.5, ClimbIndex, aryMaxMach20(9), ClimbIdleCombinedIndexes(9), aryMaxMach20(10), ClimbIdleCombinedIndexes(10), dblDeltaMils))
            ElseIf ClimbIndex = 5 Then
                ' Here the blend first subtracts. DragIndex 250 gives 17.0 + (16.5 - 17.0) * 0.5 =
                ' 16.75.
                dblTotalMils = aryMaxMach20(10) + ((ClimbIdleCombinedIndexes(10) - aryMaxMach20(10)) * dblDeltaMils)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblTotalMils = (Interpolate(5, 0.5, ClimbIndex, aryMaxMach20(10), ClimbIdleCombinedIndexes(10), aryMaxMach20(11), ClimbIdleCombinedIndexes(11), dblDeltaMils))
            ElseIf ClimbIndex = 5.5 Then
                ' Example: DragIndex 220 at ClimbIndex 5.5 gives 20.0 - 3.5 * 0.2 = 19.3. Both
                ' lines are flat from here up, so this holds to ClimbIndex 12.
                dblTotalMils = aryMaxMach20(11) + ((ClimbIdleCombinedIndexes(11) - aryMaxMach20(11)) * dblDeltaMils)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblTotalMils = (Interpolate(5.5, 0.5, ClimbIndex, aryMaxMach20(11), ClimbIdleCombinedIndexes(11), aryMaxMach20(12), ClimbIdleCombinedIndexes(12), dblDeltaMils))
            ElseIf ClimbIndex = 6 Then
                ' The upper line is below the lower one here: DragIndex 250 gives 20.0 + (16.5 -
                ' 20.0) * 0.5 = 18.25.
                dblTotalMils = aryMaxMach20(12) + ((ClimbIdleCombinedIndexes(12) - aryMaxMach20(12)) * dblDeltaMils)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ' The values passed are 20.0 and 16.5 at both climb points, as in every later
                ' interval of this band.
                dblTotalMils = (Interpolate(6, 0.5, ClimbIndex, aryMaxMach20(12), ClimbIdleCombinedIndexes(12), aryMaxMach20(13), ClimbIdleCombinedIndexes(13), dblDeltaMils))
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = aryMaxMach20(13) + ((ClimbIdleCombinedIndexes(13) - aryMaxMach20(13)) * dblDeltaMils)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblTotalMils = (Interpolate(6.5, 0.5, ClimbIndex, aryMaxMach20(13), ClimbIdleCombinedIndexes(13), aryMaxMach20(14), ClimbIdleCombinedIndexes(14), dblDeltaMils))
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = aryMaxMach20(14) + ((ClimbIdleCombinedIndexes(14) - aryMaxMach20(14)) * dblDeltaMils)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblTotalMils = (Interpolate(7, 0.5, ClimbIndex, aryMaxMach20(14), ClimbIdleCombinedIndexes(14), aryMaxMach20(15), ClimbIdleCombinedIndexes(15), dblDeltaMils))
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = aryMaxMach20(15) + ((ClimbIdleCombinedIndexes(15) - aryMaxMach20(15)) * dblDeltaMils)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblTotalMils = (Interpolate(7.5, 0.5, ClimbIndex, aryMaxMach20(15), ClimbIdleCombinedIndexes(15), aryMaxMach20(16), ClimbIdleCombinedIndexes(16), dblDeltaMils))
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = aryMaxMach20(16) + ((ClimbIdleCombinedIndexes(16) - aryMaxMach20(16)) * dblDeltaMils)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblTotalMils = (Interpolate(8, 0.5, ClimbIndex, aryMaxMach20(16), ClimbIdleCombinedIndexes(16), aryMaxMach20(17), ClimbIdleCombinedIndexes(17), dblDeltaMils))
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = aryMaxMach20(17) + ((ClimbIdleCombinedIndexes(17) - aryMaxMach20(17)) * dblDeltaMils)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblTotalMils = (Interpolate(8.5, 0.5, ClimbIndex, aryMaxMach20(17), ClimbIdleCombinedIndexes(17), aryMaxMach20(18), ClimbIdleCombinedIndexes(18), dblDeltaMils))
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = aryMaxMach20(18) + ((ClimbIdleCombinedIndexes(18) - aryMaxMach20(18)) * dblDeltaMils)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblTotalMils = (Interpolate(9, 0.5, ClimbIndex, aryMaxMach20(18), ClimbIdleCombinedIndexes(18), aryMaxMach20(19), ClimbIdleCombinedIndexes(19), dblDeltaMils))
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = aryMaxMach20(19) + ((ClimbIdleCombinedIndexes(19) - aryMaxMach20(19)) * dblDeltaMils)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblTotalMils = (Interpolate(9.5, 0.5, ClimbIndex, aryMaxMach20(19), ClimbIdleCombinedIndexes(19), aryMaxMach20(20), ClimbIdleCombinedIndexes(20), dblDeltaMils))
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = aryMaxMach20(20) + ((ClimbIdleCombinedIndexes(20) - aryMaxMach20(20)) * dblDeltaMils)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblTotalMils = (Interpolate(10, 0.5, ClimbIndex, aryMaxMach20(20), ClimbIdleCombinedIndexes(20), aryMaxMach20(21), ClimbIdleCombinedIndexes(21), dblDeltaMils))
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = aryMaxMach20(21) + ((ClimbIdleCombinedIndexes(21) - aryMaxMach20(21)) * dblDeltaMils)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblTotalMils = (Interpolate(10.5, 0.5, ClimbIndex, aryMaxMach20(21), ClimbIdleCombinedIndexes(21), aryMaxMach20(22), ClimbIdleCombinedIndexes(22), dblDeltaMils))
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = aryMaxMach20(22) + ((ClimbIdleCombinedIndexes(22) - aryMaxMach20(22)) * dblDeltaMils)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblTotalMils = (Interpolate(11, 0.5, ClimbIndex, aryMaxMach20(22), ClimbIdleCombinedIndexes(22), aryMaxMach20(23), ClimbIdleCombinedIndexes(23), dblDeltaMils))
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = aryMaxMach20(23) + ((ClimbIdleCombinedIndexes(23) - aryMaxMach20(23)) * dblDeltaMils)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblTotalMils = (Interpolate(11.5, 0.5, ClimbIndex, aryMaxMach20(23), ClimbIdleCombinedIndexes(23), aryMaxMach20(24), ClimbIdleCombinedIndexes(24), dblDeltaMils))
            ElseIf ClimbIndex = 12 Then
                ' Example: DragIndex 280 gives 20.0 + (16.5 - 20.0) * 0.8 = 17.2.
                dblTotalMils = aryMaxMach20(24) + ((ClimbIdleCombinedIndexes(24) - aryMaxMach20(24)) * dblDeltaMils)
            End If

        ElseIf DragIndex = 300 Then
            If ClimbIndex = 0 Then
                ' This returns 0, as at ClimbIndex 0 on every line.
                dblTotalMils = ClimbIdleCombinedIndexes(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Example: ClimbIndex 0.3 gives t = 0.6 and 0 + 1 * 0.6 = 0.6, which is twice the
                ' ClimbIndex.
                dblTotalMils = ClimbIdleCombinedIndexes(0) - ((ClimbIdleCombinedIndexes(0) - ClimbIdleCombinedIndexes(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.8 gives t = 0.6 and 1 + 1 * 0.6 = 1.6.
                dblTotalMils = ClimbIdleCombinedIndexes(1) - ((ClimbIdleCombinedIndexes(1) - ClimbIdleCombinedIndexes(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                dblTotalMils = ClimbIdleCombinedIndexes(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' Example: ClimbIndex 1.2 gives t = 0.4 and 2 + 1 * 0.4 = 2.4.
                dblTotalMils = ClimbIdleCombinedIndexes(2) - ((ClimbIdleCombinedIndexes(2) - ClimbIdleCombinedIndexes(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.75 gives t = 0.5 and 3 + 1.4 * 0.5 = 3.7.
                dblTotalMils = ClimbIdleCombinedIndexes(3) - ((ClimbIdleCombinedIndexes(3) - ClimbIdleCombinedIndexes(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                dblTotalMils = ClimbIdleCombinedIndexes(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.1 gives t = 0.2 and 4.4 + 1.6 * 0.2 = 4.72.
                dblTotalMils = ClimbIdleCombinedIndexes(4) - ((ClimbIdleCombinedIndexes(4) - ClimbIdleCombinedIndexes(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.9 gives t = 0.8 and 6.0 + 2.4 * 0.8 = 7.92.
                dblTotalMils = ClimbIdleCombinedIndexes(5) - ((ClimbIdleCombinedIndexes(5) - ClimbIdleCombinedIndexes(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = ClimbIdleCombinedIndexes(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.25 gives t = 0.5 and 8.4 + 3.6 * 0.5 = 10.2.
                dblTotalMils = ClimbIdleCombinedIndexes(6) - ((ClimbIdleCombinedIndexes(6) - ClimbIdleCombinedIndexes(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Example: ClimbIndex 3.75 gives t = 0.5 and 12.0 - (12.0 - 16.5) * 0.5 = 14.25.
                dblTotalMils = ClimbIdleCombinedIndexes(7) - ((ClimbIdleCombinedIndexes(7) - ClimbIdleCombinedIndexes(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                ' ClimbIndex 4 maps to index 8, the first 16.5 entry.
                dblTotalMils = ClimbIdleCombinedIndexes(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                ' Both entries are 16.5 in this and every later interval, so exact drag 300
                ' readings from ClimbIndex 4 up give 16.5.
                dblTotalMils = ClimbIdleCombinedIndexes(8) - ((ClimbIdleCombinedIndexes(8) - ClimbIdleCombinedIndexes(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(9) - ((ClimbIdleCombinedIndexes(9) - ClimbIdleCombinedIndexes(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(10) - ((ClimbIdleCombinedIndexes(10) - ClimbIdleCombinedIndexes(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(11) - ((ClimbIdleCombinedIndexes(11) - ClimbIdleCombinedIndexes(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = ClimbIdleCombinedIndexes(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(12) - ((ClimbIdleCombinedIndexes(12) - ClimbIdleCombinedIndexes(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(13) - ((ClimbIdleCombinedIndexes(13) - ClimbIdleCombinedIndexes(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = ClimbIdleCombinedIndexes(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(14) - ((ClimbIdleCombinedIndexes(14) - ClimbIdleCombinedIndexes(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(15) - ((ClimbIdleCombinedIndexes(15) - ClimbIdleCombinedIndexes(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = ClimbIdleCombinedIndexes(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(16) - ((ClimbIdleCombinedIndexes(16) - ClimbIdleCombinedIndexes(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(17) - ((ClimbIdleCombinedIndexes(17) - ClimbIdleCombinedIndexes(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = ClimbIdleCombinedIndexes(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(18) - ((ClimbIdleCombinedIndexes(18) - ClimbIdleCombinedIndexes(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(19) - ((ClimbIdleCombinedIndexes(19) - ClimbIdleCombinedIndexes(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = ClimbIdleCombinedIndexes(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(20) - ((ClimbIdleCombinedIndexes(20) - ClimbIdleCombinedIndexes(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(21) - ((ClimbIdleCombinedIndexes(21) - ClimbIdleCombinedIndexes(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = ClimbIdleCombinedIndexes(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(22) - ((ClimbIdleCombinedIndexes(22) - ClimbIdleCombinedIndexes(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                dblTotalMils = ClimbIdleCombinedIndexes(23) - ((ClimbIdleCombinedIndexes(23) - ClimbIdleCombinedIndexes(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' This returns 16.5 before ISA scaling.
                dblTotalMils = ClimbIdleCombinedIndexes(24)
            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' The divisor is 100 because the drag 300 and drag 400 lines are 100 apart. DragIndex
            ' 320 gives 0.2, 350 gives 0.5, and 380 gives 0.8.
            dblDeltaMils = (DragIndex - 300) / (100)

            If ClimbIndex = 0 Then
                ' Both the drag 300 and the drag 400 line are 0 here.
                dblTotalMils = ClimbIdleCombinedIndexes(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The values passed are 0 and 0 at ClimbIndex 0, and 1 and 1 at 0.5.
                dblTotalMils = (Interpolate(0, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(0), ClimbIdleDescentIndexes(0), ClimbIdleCombinedIndexes(1), ClimbIdleDescentIndexes(1), dblDeltaMils))
            ElseIf ClimbIndex = 0.5 Then
                ' Both lines hold 1 at ClimbIndex 0.5, so the result is 1 for every DragIndex in
                ' this band.
                dblTotalMils = ClimbIdleCombinedIndexes(1) + ((ClimbIdleDescentIndexes(1) - ClimbIdleCombinedIndexes(1)) * dblDeltaMils)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblTotalMils = (Interpolate(0.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(1), ClimbIdleDescentIndexes(1), ClimbIdleCombinedIndexes(2), ClimbIdleDescentIndexes(2), dblDeltaMils))
            ElseIf ClimbIndex = 1 Then
                ' This is the first point where the lines differ, by 0.1. DragIndex 380 gives 2 +
                ' 0.1 * 0.8 = 2.08.
                dblTotalMils = ClimbIdleCombinedIndexes(2) + ((ClimbIdleDescentIndexes(2) - ClimbIdleCombinedIndexes(2)) * dblDeltaMils)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblTotalMils = (Interpolate(1, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(2), ClimbIdleDescentIndexes(2), ClimbIdleCombinedIndexes(3), ClimbIdleDescentIndexes(3), dblDeltaMils))
            ElseIf ClimbIndex = 1.5 Then
                ' Example: DragIndex 380 at ClimbIndex 1.5 gives t = 0.8 and 3 + (3.3 - 3) * 0.8 =
                ' 3.24.
                dblTotalMils = ClimbIdleCombinedIndexes(3) + ((ClimbIdleDescentIndexes(3) - ClimbIdleCombinedIndexes(3)) * dblDeltaMils)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblTotalMils = (Interpolate(1.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(3), ClimbIdleDescentIndexes(3), ClimbIdleCombinedIndexes(4), ClimbIdleDescentIndexes(4), dblDeltaMils))
            ElseIf ClimbIndex = 2 Then
                ' Example: DragIndex 350 at ClimbIndex 2 gives 4.4 + (5.0 - 4.4) * 0.5 = 4.7.
                dblTotalMils = ClimbIdleCombinedIndexes(4) + ((ClimbIdleDescentIndexes(4) - ClimbIdleCombinedIndexes(4)) * dblDeltaMils)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblTotalMils = (Interpolate(2, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(4), ClimbIdleDescentIndexes(4), ClimbIdleCombinedIndexes(5), ClimbIdleDescentIndexes(5), dblDeltaMils))
            ElseIf ClimbIndex = 2.5 Then
                ' Example: DragIndex 320 at ClimbIndex 2.5 gives t = 0.2 and 6.0 + (7.2 - 6.0) *
                ' 0.2 = 6.24.
                dblTotalMils = ClimbIdleCombinedIndexes(5) + ((ClimbIdleDescentIndexes(5) - ClimbIdleCombinedIndexes(5)) * dblDeltaMils)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblTotalMils = (Interpolate(2.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(5), ClimbIdleDescentIndexes(5), ClimbIdleCombinedIndexes(6), ClimbIdleDescentIndexes(6), dblDeltaMils))
            ElseIf ClimbIndex = 3 Then
                ' Example: DragIndex 350 at ClimbIndex 3 gives 8.4 + (11.2 - 8.4) * 0.5 = 9.8.
                dblTotalMils = ClimbIdleCombinedIndexes(6) + ((ClimbIdleDescentIndexes(6) - ClimbIdleCombinedIndexes(6)) * dblDeltaMils)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' The values passed are 8.4 and 11.2 at ClimbIndex 3, and 12.0 and 17.0 at 3.5.
                dblTotalMils = (Interpolate(3, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(6), ClimbIdleDescentIndexes(6), ClimbIdleCombinedIndexes(7), ClimbIdleDescentIndexes(7), dblDeltaMils))
            ElseIf ClimbIndex = 3.5 Then
                ' Example: DragIndex 350 at ClimbIndex 3.5 gives 12.0 + (17.0 - 12.0) * 0.5 =
                ' 14.5. The 5.0 gap is the widest in this band.
                dblTotalMils = ClimbIdleCombinedIndexes(7) + ((ClimbIdleDescentIndexes(7) - ClimbIdleCombinedIndexes(7)) * dblDeltaMils)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblTotalMils = (Interpolate(3.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(7), ClimbIdleDescentIndexes(7), ClimbIdleCombinedIndexes(8), ClimbIdleDescentIndexes(8), dblDeltaMils))
            ElseIf ClimbIndex = 4 Then
                ' Example: DragIndex 350 at ClimbIndex 4 gives 16.5 + (17.0 - 16.5) * 0.5 = 16.75.
                ' Both lines are flat from here to ClimbIndex 12.
                dblTotalMils = ClimbIdleCombinedIndexes(8) + ((ClimbIdleDescentIndexes(8) - ClimbIdleCombinedIndexes(8)) * dblDeltaMils)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ' The values passed are 16.5 and 17.0 at both climb points, as in every later
                ' interval of this band.
                dblTotalMils = (Interpolate(4, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(8), ClimbIdleDescentIndexes(8), ClimbIdleCombinedIndexes(9), ClimbIdleDescentIndexes(9), dblDeltaMils))
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(9) + ((ClimbIdleDescentIndexes(9) - ClimbIdleCombinedIndexes(9)) * dblDeltaMils)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblTotalMils = (Interpolate(4.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(9), ClimbIdleDescentIndexes(9), ClimbIdleCombinedIndexes(10), ClimbIdleDescentIndexes(10), dblDeltaMils))
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(10) + ((ClimbIdleDescentIndexes(10) - ClimbIdleCombinedIndexes(10)) * dblDeltaMils)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblTotalMils = (Interpolate(5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(10), ClimbIdleDescentIndexes(10), ClimbIdleCombinedIndexes(11), ClimbIdleDescentIndexes(11), dblDeltaMils))
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(11) + ((ClimbIdleDescentIndexes(11) - ClimbIdleCombinedIndexes(11)) * dblDeltaMils)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblTotalMils = (Interpolate(5.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(11), ClimbIdleDescentIndexes(11), ClimbIdleCombinedIndexes(12), ClimbIdleDescentIndexes(12), dblDeltaMils))
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = ClimbIdleCombinedIndexes(12) + ((ClimbIdleDescentIndexes(12) - ClimbIdleCombinedIndexes(12)) * dblDeltaMils)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblTotalMils = (Interpolate(6, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(12), ClimbIdleDescentIndexes(12), ClimbIdleCombinedIndexes(13), ClimbIdleDescentIndexes(13), dblDeltaMils))
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(13) + ((ClimbIdleDescentIndexes(13) - ClimbIdleCombinedIndexes(13)) * dblDeltaMils)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblTotalMils = (Interpolate(6.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(13), ClimbIdleDescentIndexes(13), ClimbIdleCombinedIndexes(14), ClimbIdleDescentIndexes(14), dblDeltaMils))
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = ClimbIdleCombinedIndexes(14) + ((ClimbIdleDescentIndexes(14) - ClimbIdleCombinedIndexes(14)) * dblDeltaMils)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblTotalMils = (Interpolate(7, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(14), ClimbIdleDescentIndexes(14), ClimbIdleCombinedIndexes(15), ClimbIdleDescentIndexes(15), dblDeltaMils))
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(15) + ((ClimbIdleDescentIndexes(15) - ClimbIdleCombinedIndexes(15)) * dblDeltaMils)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblTotalMils = (Interpolate(7.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(15), ClimbIdleDescentIndexes(15), ClimbIdleCombinedIndexes(16), ClimbIdleDescentIndexes(16), dblDeltaMils))
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = ClimbIdleCombinedIndexes(16) + ((ClimbIdleDescentIndexes(16) - ClimbIdleCombinedIndexes(16)) * dblDeltaMils)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblTotalMils = (Interpolate(8, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(16), ClimbIdleDescentIndexes(16), ClimbIdleCombinedIndexes(17), ClimbIdleDescentIndexes(17), dblDeltaMils))
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(17) + ((ClimbIdleDescentIndexes(17) - ClimbIdleCombinedIndexes(17)) * dblDeltaMils)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblTotalMils = (Interpolate(8.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(17), ClimbIdleDescentIndexes(17), ClimbIdleCombinedIndexes(18), ClimbIdleDescentIndexes(18), dblDeltaMils))
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = ClimbIdleCombinedIndexes(18) + ((ClimbIdleDescentIndexes(18) - ClimbIdleCombinedIndexes(18)) * dblDeltaMils)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblTotalMils = (Interpolate(9, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(18), ClimbIdleDescentIndexes(18), ClimbIdleCombinedIndexes(19), ClimbIdleDescentIndexes(19), dblDeltaMils))
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(19) + ((ClimbIdleDescentIndexes(19) - ClimbIdleCombinedIndexes(19)) * dblDeltaMils)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblTotalMils = (Interpolate(9.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(19), ClimbIdleDescentIndexes(19), ClimbIdleCombinedIndexes(20), ClimbIdleDescentIndexes(20), dblDeltaMils))
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = ClimbIdleCombinedIndexes(20) + ((ClimbIdleDescentIndexes(20) - ClimbIdleCombinedIndexes(20)) * dblDeltaMils)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblTotalMils = (Interpolate(10, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(20), ClimbIdleDescentIndexes(20), ClimbIdleCombinedIndexes(21), ClimbIdleDescentIndexes(21), dblDeltaMils))
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(21) + ((ClimbIdleDescentIndexes(21) - ClimbIdleCombinedIndexes(21)) * dblDeltaMils)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblTotalMils = (Interpolate(10.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(21), ClimbIdleDescentIndexes(21), ClimbIdleCombinedIndexes(22), ClimbIdleDescentIndexes(22), dblDeltaMils))
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = ClimbIdleCombinedIndexes(22) + ((ClimbIdleDescentIndexes(22) - ClimbIdleCombinedIndexes(22)) * dblDeltaMils)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblTotalMils = (Interpolate(11, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(22), ClimbIdleDescentIndexes(22), ClimbIdleCombinedIndexes(23), ClimbIdleDescentIndexes(23), dblDeltaMils))
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = ClimbIdleCombinedIndexes(23) + ((ClimbIdleDescentIndexes(23) - ClimbIdleCombinedIndexes(23)) * dblDeltaMils)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblTotalMils = (Interpolate(11.5, 0.5, ClimbIndex, ClimbIdleCombinedIndexes(23), ClimbIdleDescentIndexes(23), ClimbIdleCombinedIndexes(24), ClimbIdleDescentIndexes(24), dblDeltaMils))
            ElseIf ClimbIndex = 12 Then
                ' Example: DragIndex 380 gives 16.5 + (17.0 - 16.5) * 0.8 = 16.9.
                dblTotalMils = ClimbIdleCombinedIndexes(24) + ((ClimbIdleDescentIndexes(24) - ClimbIdleCombinedIndexes(24)) * dblDeltaMils)
            End If

        ElseIf DragIndex = 400 Then
            If ClimbIndex = 0 Then
                ' This returns 0, as at ClimbIndex 0 on every line.
                dblTotalMils = ClimbIdleDescentIndexes(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                dblDeltaMils = (ClimbIndex - 0) / (0.5)
                ' Example: ClimbIndex 0.4 gives t = 0.8 and 0 + 1 * 0.8 = 0.8.
                dblTotalMils = ClimbIdleDescentIndexes(0) - ((ClimbIdleDescentIndexes(0) - ClimbIdleDescentIndexes(1)) * dblDeltaMils)
            ElseIf ClimbIndex = 0.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                dblDeltaMils = (ClimbIndex - 0.5) / (0.5)
                ' Example: ClimbIndex 0.75 gives t = 0.5 and 1 + 1.1 * 0.5 = 1.55.
                dblTotalMils = ClimbIdleDescentIndexes(1) - ((ClimbIdleDescentIndexes(1) - ClimbIdleDescentIndexes(2)) * dblDeltaMils)
            ElseIf ClimbIndex = 1 Then
                dblTotalMils = ClimbIdleDescentIndexes(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                dblDeltaMils = (ClimbIndex - 1) / (0.5)
                ' Example: ClimbIndex 1.25 gives t = 0.5 and 2.1 + 1.2 * 0.5 = 2.7.
                dblTotalMils = ClimbIdleDescentIndexes(2) - ((ClimbIdleDescentIndexes(2) - ClimbIdleDescentIndexes(3)) * dblDeltaMils)
            ElseIf ClimbIndex = 1.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                dblDeltaMils = (ClimbIndex - 1.5) / (0.5)
                ' Example: ClimbIndex 1.6 gives t = 0.2 and 3.3 + 1.7 * 0.2 = 3.64.
                dblTotalMils = ClimbIdleDescentIndexes(3) - ((ClimbIdleDescentIndexes(3) - ClimbIdleDescentIndexes(4)) * dblDeltaMils)
            ElseIf ClimbIndex = 2 Then
                dblTotalMils = ClimbIdleDescentIndexes(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                dblDeltaMils = (ClimbIndex - 2) / (0.5)
                ' Example: ClimbIndex 2.2 gives t = 0.4 and 5.0 + 2.2 * 0.4 = 5.88.
                dblTotalMils = ClimbIdleDescentIndexes(4) - ((ClimbIdleDescentIndexes(4) - ClimbIdleDescentIndexes(5)) * dblDeltaMils)
            ElseIf ClimbIndex = 2.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                dblDeltaMils = (ClimbIndex - 2.5) / (0.5)
                ' Example: ClimbIndex 2.75 gives t = 0.5 and 7.2 + 4.0 * 0.5 = 9.2.
                dblTotalMils = ClimbIdleDescentIndexes(5) - ((ClimbIdleDescentIndexes(5) - ClimbIdleDescentIndexes(6)) * dblDeltaMils)
            ElseIf ClimbIndex = 3 Then
                dblTotalMils = ClimbIdleDescentIndexes(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                dblDeltaMils = (ClimbIndex - 3) / (0.5)
                ' Example: ClimbIndex 3.25 gives t = 0.5 and 11.2 - (11.2 - 17.0) * 0.5 = 14.1.
                dblTotalMils = ClimbIdleDescentIndexes(6) - ((ClimbIdleDescentIndexes(6) - ClimbIdleDescentIndexes(7)) * dblDeltaMils)
            ElseIf ClimbIndex = 3.5 Then
                ' ClimbIndex 3.5 maps to index 7, the first 17.0 entry.
                dblTotalMils = ClimbIdleDescentIndexes(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                dblDeltaMils = (ClimbIndex - 3.5) / (0.5)
                ' Both entries are 17.0 in this and every later interval, so the fraction has no
                ' effect.
                dblTotalMils = ClimbIdleDescentIndexes(7) - ((ClimbIdleDescentIndexes(7) - ClimbIdleDescentIndexes(8)) * dblDeltaMils)
            ElseIf ClimbIndex = 4 Then
                dblTotalMils = ClimbIdleDescentIndexes(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                dblDeltaMils = (ClimbIndex - 4) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(8) - ((ClimbIdleDescentIndexes(8) - ClimbIdleDescentIndexes(9)) * dblDeltaMils)
            ElseIf ClimbIndex = 4.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                dblDeltaMils = (ClimbIndex - 4.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(9) - ((ClimbIdleDescentIndexes(9) - ClimbIdleDescentIndexes(10)) * dblDeltaMils)
            ElseIf ClimbIndex = 5 Then
                dblTotalMils = ClimbIdleDescentIndexes(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                dblDeltaMils = (ClimbIndex - 5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(10) - ((ClimbIdleDescentIndexes(10) - ClimbIdleDescentIndexes(11)) * dblDeltaMils)
            ElseIf ClimbIndex = 5.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                dblDeltaMils = (ClimbIndex - 5.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(11) - ((ClimbIdleDescentIndexes(11) - ClimbIdleDescentIndexes(12)) * dblDeltaMils)
            ElseIf ClimbIndex = 6 Then
                dblTotalMils = ClimbIdleDescentIndexes(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                dblDeltaMils = (ClimbIndex - 6) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(12) - ((ClimbIdleDescentIndexes(12) - ClimbIdleDescentIndexes(13)) * dblDeltaMils)
            ElseIf ClimbIndex = 6.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                dblDeltaMils = (ClimbIndex - 6.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(13) - ((ClimbIdleDescentIndexes(13) - ClimbIdleDescentIndexes(14)) * dblDeltaMils)
            ElseIf ClimbIndex = 7 Then
                dblTotalMils = ClimbIdleDescentIndexes(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                dblDeltaMils = (ClimbIndex - 7) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(14) - ((ClimbIdleDescentIndexes(14) - ClimbIdleDescentIndexes(15)) * dblDeltaMils)
            ElseIf ClimbIndex = 7.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                dblDeltaMils = (ClimbIndex - 7.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(15) - ((ClimbIdleDescentIndexes(15) - ClimbIdleDescentIndexes(16)) * dblDeltaMils)
            ElseIf ClimbIndex = 8 Then
                dblTotalMils = ClimbIdleDescentIndexes(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                dblDeltaMils = (ClimbIndex - 8) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(16) - ((ClimbIdleDescentIndexes(16) - ClimbIdleDescentIndexes(17)) * dblDeltaMils)
            ElseIf ClimbIndex = 8.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                dblDeltaMils = (ClimbIndex - 8.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(17) - ((ClimbIdleDescentIndexes(17) - ClimbIdleDescentIndexes(18)) * dblDeltaMils)
            ElseIf ClimbIndex = 9 Then
                dblTotalMils = ClimbIdleDescentIndexes(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                dblDeltaMils = (ClimbIndex - 9) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(18) - ((ClimbIdleDescentIndexes(18) - ClimbIdleDescentIndexes(19)) * dblDeltaMils)
            ElseIf ClimbIndex = 9.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                dblDeltaMils = (ClimbIndex - 9.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(19) - ((ClimbIdleDescentIndexes(19) - ClimbIdleDescentIndexes(20)) * dblDeltaMils)
            ElseIf ClimbIndex = 10 Then
                dblTotalMils = ClimbIdleDescentIndexes(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                dblDeltaMils = (ClimbIndex - 10) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(20) - ((ClimbIdleDescentIndexes(20) - ClimbIdleDescentIndexes(21)) * dblDeltaMils)
            ElseIf ClimbIndex = 10.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                dblDeltaMils = (ClimbIndex - 10.5) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(21) - ((ClimbIdleDescentIndexes(21) - ClimbIdleDescentIndexes(22)) * dblDeltaMils)
            ElseIf ClimbIndex = 11 Then
                dblTotalMils = ClimbIdleDescentIndexes(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                dblDeltaMils = (ClimbIndex - 11) / (0.5)
                dblTotalMils = ClimbIdleDescentIndexes(22) - ((ClimbIdleDescentIndexes(22) - ClimbIdleDescentIndexes(23)) * dblDeltaMils)
            ElseIf ClimbIndex = 11.5 Then
                dblTotalMils = ClimbIdleDescentIndexes(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                dblDeltaMils = (ClimbIndex - 11.5) / (0.5)
                ' Both entries are 17.0. A ClimbIndex just below 12 gives the same value as
                ' exactly 12.
                dblTotalMils = ClimbIdleDescentIndexes(23) - ((ClimbIdleDescentIndexes(23) - ClimbIdleDescentIndexes(24)) * dblDeltaMils)
            ElseIf ClimbIndex = 12 Then
                ' At drag 400 every ClimbIndex from 3.5 to 12 gives 17.0. Whatever value any
                ' branch leaves is then scaled by the ISA step that follows.
                dblTotalMils = ClimbIdleDescentIndexes(24)
            End If

        End If

        'ISA DEVIATION ADJUSTMENTS FOR A NON-NORMATIVE DAY
        If ISA_Dev < 0 Then
            'MINUS ISA_Dev ON NON-STANDARD DAY
            dblTotalMils = dblTotalMils + ((dblTotalMils / 100) * (0.33 * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            'POSITIVE ISA_Dev ON NON-STANDARD DAY
            dblTotalMils = dblTotalMils + ((dblTotalMils / 100) * (2.9 * ISA_Dev))
        End If

        'RETURN VALUES
        Return dblTotalMils

    End Function

End Class
