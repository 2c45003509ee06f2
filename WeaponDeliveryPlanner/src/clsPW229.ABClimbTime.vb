Imports System.Math

Imports BMS.Math_TND
Imports BMS
Imports VB = Microsoft.VisualBasic 'I don't know why this is necessary but I saw it in the LINQ samples and if I don't include it I can't use things like VB.Left()

Partial Public Class clsPW229

    ''' <summary>
    ''' Returns the afterburner climb time read from seven charted curves, one each for drag index
    ''' 0, 50, 100, 150, 200, 300 and 400. Each curve holds 27 points at climb index 0, 0.5, 1.0 and
    ''' so on up to 13, so array slot i belongs to climb index i * 0.5. A drag index that sits on a
    ''' curve reads that curve alone. One that falls between two curves blends them by V5, the
    ''' fraction of the way from the lower-drag curve to the higher. The result is then scaled by
    ''' ISA_Dev. Inputs outside the charted area match no branch and give 0 rather than an error: a
    ''' climb index below 0 or above 13, a drag index below 0 or above 400, or a NaN climb index,
    ''' which fails every comparison. Time_Value keeps its default of 0 in those cases, and the ISA
    ''' step keeps a 0 at 0.
    ''' </summary>
    Function ABClimbTime(ByVal ClimbIndex As Double, ByVal DragIndex As Integer, ByVal ISA_Dev As Integer) As Double
        ' In VB a name without its own As clause takes the type of the next one, so all seven
        ' arrays are Double. The 26 is the last index, which gives 27 slots for climb index 0 to
        ' 13 in steps of 0.5. The arrays are locals refilled on every call, so nothing carries
        ' over between calls. Slot 0 of every array is 0.0, so a climb index of 0 always returns 0
        ' whatever the drag index, before and after the ISA step.
        Dim TopValues(26), TopDrag100_Values(26), DownrangeDrag100_Values(26), FuelDrag100_Values(26), G3_Values(26), G4_Values(26), G5_Values(26) As Double

        'Drag index 0
        TopValues(0) = 0.0
        ' TopValues is the drag index 0 curve. The DragIndex = 0 branch reads it alone, and it is
        ' the lower curve of the 0 to 50 blend. This slot is climb index 0.5.
        TopValues(1) = 0.3
        ' Slot 2 is climb index 1.0. The seven curves appear in rising drag order. At this slot
        ' they read 0.75, 0.8, 0.85, 0.9, 1.0, 1.1 and 1.25, so here each higher drag index gives
        ' a longer time. That order does not hold near the top of the range, where the curves
        ' level off at different heights.
        TopValues(2) = 0.75
        ' Slot 3 is climb index 1.5. Decimal literals such as 1.1 have no exact binary Double
        ' form. A result built from them can therefore differ from the hand-traced figure in the
        ' last few digits: a traced 0.89 may come back as a value a few parts in 10^16 away.
        TopValues(3) = 1.1
        TopValues(4) = 1.4
        TopValues(5) = 1.7
        ' Slot 6 is climb index 3. From slot 3 to slot 8 this curve climbs a steady 0.3 per half
        ' unit. Any climb index from 1.5 to 4 at drag index 0 therefore gives 1.1 + 0.6 *
        ' (ClimbIndex - 1.5); ClimbIndex 3.25 gives 1.1 + 1.05 = 2.15.
        TopValues(6) = 2.0
        TopValues(7) = 2.3
        TopValues(8) = 2.6
        ' Slot 9 is climb index 4.5. The step into this slot is only 0.2, and the step out of it
        ' to 3.2 at climb index 5 is 0.4, so the slope doubles at 4.5. Each half-unit interval is
        ' read as its own straight line, so changing this one value bends the result only between
        ' climb index 4 and 5.
        TopValues(9) = 2.8
        ' Slot 10 is climb index 5. The drag index 50 curve holds 3.6 at this slot, 0.4 above this
        ' 3.2.
        TopValues(10) = 3.2
        TopValues(11) = 3.45
        TopValues(12) = 3.75
        ' Slot 13 is climb index 6.5. The drag index 50 curve holds 4.6 here, 0.5 more. The gap
        ' between those two curves keeps growing to 0.8 at climb index 7.5 and 8, then shrinks,
        ' and turns negative from climb index 9.5, where this curve is 5.8 and the 50 curve 5.7.
        TopValues(13) = 4.1
        TopValues(14) = 4.3
        ' Slot 15 is climb index 7.5. From slot 14 to slot 19 the steps are 0.3 each, so between
        ' climb index 7 and 9.5 the drag index 0 time rises 0.6 per whole unit of climb index.
        TopValues(15) = 4.6
        TopValues(16) = 4.9
        TopValues(17) = 5.2
        ' Slot 18 is climb index 9. It is the last slot below the cap, so the interval from 9 to
        ' 9.5 is the final rising step on the drag index 0 curve.
        TopValues(18) = 5.5
        ' TopValues reaches 5.8 at slot 19, climb index 9.5, and every later slot repeats it. Any
        ' climb index from 9.5 to 13 at drag index 0 therefore returns 5.8 before the ISA step.
        TopValues(19) = 5.8
        ' Slots 20 to 26 must stay filled even though they repeat slot 19. The branches for climb
        ' index 10 to 13 read them directly, and a slot of a new Double array that is never
        ' assigned holds 0.0. Such a slot would make the time fall toward 0 in that part of the
        ' range.
        TopValues(20) = 5.8
        TopValues(21) = 5.8
        TopValues(22) = 5.8
        TopValues(23) = 5.8
        TopValues(24) = 5.8
        TopValues(25) = 5.8
        TopValues(26) = 5.8

        '-----------------------------------------------------
        'Drag index 50
        TopDrag100_Values(0) = 0.0
        ' This is the drag index 50 curve, as the comment above and the DragIndex = 50 branch use
        ' it. It is the upper curve of the 0 to 50 blend and the lower curve of the 50 to 100
        ' blend.
        TopDrag100_Values(1) = 0.35
        ' Slot 2 is climb index 1.0. Up to climb index 1.5 this curve sits only 0.05 to 0.1 above
        ' the drag index 0 curve, so at low climb index a blend in the 0 to 50 range barely moves
        ' with V5.
        TopDrag100_Values(2) = 0.8
        TopDrag100_Values(3) = 1.2
        TopDrag100_Values(4) = 1.5
        TopDrag100_Values(5) = 1.8
        ' Slot 6 is climb index 3. The 0.45 step from 1.8 ties with the step from climb index 0.5
        ' to 1 as the largest on this curve. The steps on either side of it are 0.3 and 0.35.
        TopDrag100_Values(6) = 2.25
        TopDrag100_Values(7) = 2.6
        TopDrag100_Values(8) = 2.9
        TopDrag100_Values(9) = 3.25
        TopDrag100_Values(10) = 3.6
        TopDrag100_Values(11) = 3.9
        TopDrag100_Values(12) = 4.25
        TopDrag100_Values(13) = 4.6
        ' Slot 14 is climb index 7. Steps of 0.4 into this slot and out of it to 5.4 are the last
        ' large rises before the curve levels off at 5.7 from climb index 8.
        TopDrag100_Values(14) = 5.0
        TopDrag100_Values(15) = 5.4
        ' TopDrag100_Values levels off at 5.7 from slot 16, climb index 8. That is below the 5.8
        ' cap of the drag index 0 curve, so at high climb index a blend between the two gets
        ' smaller as V5 grows.
        TopDrag100_Values(16) = 5.7
        ' As on the drag index 0 curve, every trailing slot is set explicitly. A slot left unset
        ' would hold 0.0, and the top end of the table would then read as zero time.
        TopDrag100_Values(17) = 5.7
        TopDrag100_Values(18) = 5.7
        TopDrag100_Values(19) = 5.7
        TopDrag100_Values(20) = 5.7
        TopDrag100_Values(21) = 5.7
        TopDrag100_Values(22) = 5.7
        TopDrag100_Values(23) = 5.7
        TopDrag100_Values(24) = 5.7
        TopDrag100_Values(25) = 5.7
        TopDrag100_Values(26) = 5.7

        'Drag index 100'----------------------------------------------
        DownrangeDrag100_Values(0) = 0.0
        ' This is the drag index 100 curve. The DragIndex = 100 branch reads it alone, and it is
        ' the upper curve of the 50 to 100 blend and the lower curve of the 100 to 150 blend.
        DownrangeDrag100_Values(1) = 0.4
        ' Slot 2 is climb index 1.0. At slots 1 to 3 this curve is exactly 0.05 above the drag
        ' index 50 curve: 0.4, 0.85 and 1.25 against 0.35, 0.8 and 1.2.
        DownrangeDrag100_Values(2) = 0.85
        DownrangeDrag100_Values(3) = 1.25
        ' Slot 4 is climb index 2. The 0.5 step from 1.25 is the largest below climb index 4 on
        ' this curve. It also makes this slot equal to the drag index 150 curve's 1.75, so at
        ' climb index 2 the 100 and 150 curves meet.
        DownrangeDrag100_Values(4) = 1.75
        DownrangeDrag100_Values(5) = 2.15
        DownrangeDrag100_Values(6) = 2.5
        ' Slot 7 is climb index 3.5. The 0.3 rise into it shares the title of smallest step on
        ' this curve with the rise into climb index 5.5. It sits between steps of 0.35 and 0.45.
        DownrangeDrag100_Values(7) = 2.8
        DownrangeDrag100_Values(8) = 3.25
        ' Slot 9 is climb index 4.5. The 0.5 step from 3.25 ties for the largest on this curve. It
        ' puts this curve 0.5 above the drag index 50 curve here: 3.75 against 3.25.
        DownrangeDrag100_Values(9) = 3.75
        DownrangeDrag100_Values(10) = 4.2
        DownrangeDrag100_Values(11) = 4.5
        DownrangeDrag100_Values(12) = 4.9
        ' Slot 13 is climb index 6.5. The next slot jumps 0.45 to the 5.75 cap, so the last rising
        ' step of this curve is one of its steepest.
        DownrangeDrag100_Values(13) = 5.3
        ' DownrangeDrag100_Values levels off at 5.75 from slot 14, climb index 7, and stays there
        ' to climb index 13.
        DownrangeDrag100_Values(14) = 5.75
        ' The trailing slots repeat the cap but are still read by the branches for climb index 7
        ' to 13. None of them can be left out without that part of the table reading 0.0.
        DownrangeDrag100_Values(15) = 5.75
        DownrangeDrag100_Values(16) = 5.75
        DownrangeDrag100_Values(17) = 5.75
        DownrangeDrag100_Values(18) = 5.75
        DownrangeDrag100_Values(19) = 5.75
        DownrangeDrag100_Values(20) = 5.75
        DownrangeDrag100_Values(21) = 5.75
        DownrangeDrag100_Values(22) = 5.75
        DownrangeDrag100_Values(23) = 5.75
        DownrangeDrag100_Values(24) = 5.75
        DownrangeDrag100_Values(25) = 5.75
        DownrangeDrag100_Values(26) = 5.75
        '-----------------------------------------------------
        'Drag index 150
        FuelDrag100_Values(0) = 0.0
        ' This is the drag index 150 curve. The DragIndex = 150 branch reads it alone, and it is
        ' the upper curve of the 100 to 150 blend and the lower curve of the 150 to 200 blend.
        FuelDrag100_Values(1) = 0.45
        ' Slot 2 is climb index 1.0. Here the curves for drag index 0, 50, 100 and 150 read 0.75,
        ' 0.8, 0.85 and 0.9, a band only 0.15 wide. Near their caps the same four curves spread
        ' from 5.7 to 6.1.
        FuelDrag100_Values(2) = 0.9
        FuelDrag100_Values(3) = 1.4
        ' Slot 4 is climb index 2. This equals the drag index 100 value at the same slot, so a 100
        ' to 150 blend at exactly climb index 2 returns 1.75 for every V5.
        FuelDrag100_Values(4) = 1.75
        ' Slot 5 is climb index 2.5. The 0.5 step from 1.75 is followed by another 0.5 step to
        ' 2.75, so this curve rises a full unit of time between climb index 2 and 3.
        FuelDrag100_Values(5) = 2.25
        FuelDrag100_Values(6) = 2.75
        FuelDrag100_Values(7) = 3.2
        FuelDrag100_Values(8) = 3.75
        FuelDrag100_Values(9) = 4.2
        FuelDrag100_Values(10) = 4.6
        ' Slot 11 is climb index 5.5. The 0.6 step from 4.6 is the largest on this curve. The 0.4
        ' step after it leads to the last value below the cap.
        FuelDrag100_Values(11) = 5.2
        FuelDrag100_Values(12) = 5.6
        ' FuelDrag100_Values levels off at 6.1 from slot 13, climb index 6.5, the earliest cap
        ' among the curves from drag index 0 to 150.
        FuelDrag100_Values(13) = 6.1
        FuelDrag100_Values(14) = 6.1
        FuelDrag100_Values(15) = 6.1
        FuelDrag100_Values(16) = 6.1
        FuelDrag100_Values(17) = 6.1
        FuelDrag100_Values(18) = 6.1
        FuelDrag100_Values(19) = 6.1
        FuelDrag100_Values(20) = 6.1
        FuelDrag100_Values(21) = 6.1
        FuelDrag100_Values(22) = 6.1
        FuelDrag100_Values(23) = 6.1
        FuelDrag100_Values(24) = 6.1
        FuelDrag100_Values(25) = 6.1
        FuelDrag100_Values(26) = 6.1

        'Drag index 200
        G3_Values(0) = 0.0
        ' This is the drag index 200 curve. The DragIndex = 200 branch reads it alone, and it is
        ' the upper curve of the 150 to 200 blend and the lower curve of the 200 to 300 blend. Up
        ' to climb index 5.5 each slot equals its climb index: slot i holds i * 0.5.
        G3_Values(1) = 0.5
        ' Slot 2 is climb index 1.0. Each slot below the cap holds its own climb index. The drag
        ' index 200 branch therefore returns the climb index itself anywhere from 0 to 5.5, before
        ' the ISA step and apart from binary rounding.
        G3_Values(2) = 1.0
        G3_Values(3) = 1.5
        G3_Values(4) = 2.0
        G3_Values(5) = 2.5
        G3_Values(6) = 3.0
        G3_Values(7) = 3.5
        ' Slot 8 is climb index 4. The drag index 150 curve holds 3.75 here, 0.25 below. The 200
        ' curve stays above the 150 curve up to climb index 5.5 and falls below it from climb
        ' index 6 on, where 5.5 meets 5.6 and then 6.1.
        G3_Values(8) = 4.0
        G3_Values(9) = 4.5
        G3_Values(10) = 5.0
        G3_Values(11) = 5.5
        ' G3_Values levels off at 5.5 from slot 11, climb index 5.5. That is below the 6.1 cap of
        ' the drag index 150 curve, so near the top of the range the 150 to 200 blend gets smaller
        ' as V5 grows.
        G3_Values(12) = 5.5
        ' The trailing slots repeat 5.5, and every branch that reads the drag index 200 curve
        ' above climb index 5.5 reads them directly.
        G3_Values(13) = 5.5
        G3_Values(14) = 5.5
        G3_Values(15) = 5.5
        G3_Values(16) = 5.5
        G3_Values(17) = 5.5
        G3_Values(18) = 5.5
        G3_Values(19) = 5.5
        G3_Values(20) = 5.5
        G3_Values(21) = 5.5
        G3_Values(22) = 5.5
        G3_Values(23) = 5.5
        G3_Values(24) = 5.5
        G3_Values(25) = 5.5
        G3_Values(26) = 5.5

        'Drag index 300
        G4_Values(0) = 0.0
        ' This is the drag index 300 curve. The DragIndex = 300 branch reads it alone, and it is
        ' the upper curve of the 200 to 300 blend and the lower curve of the 300 to 400 blend.
        G4_Values(1) = 0.6
        ' Slot 2 is climb index 1.0. The drag index 300 curve is 0.1 above the drag index 200
        ' curve at slots 1 to 3 (0.6, 1.1 and 1.6 against 0.5, 1.0 and 1.5). The gap then widens.
        G4_Values(2) = 1.1
        G4_Values(3) = 1.6
        ' Slot 4 is climb index 2. From here the steps are 0.65, 0.55, 0.7, 0.7, 0.55 and 0.65,
        ' well above the steady 0.5 of the drag index 200 curve, so the 200 and 300 curves pull
        ' apart quickly.
        G4_Values(4) = 2.25
        G4_Values(5) = 2.8
        G4_Values(6) = 3.5
        G4_Values(7) = 4.2
        G4_Values(8) = 4.75
        ' Slot 9 is climb index 4.5. The next step, 0.8 to the 6.2 cap, is the largest on this
        ' curve.
        G4_Values(9) = 5.4
        ' G4_Values reaches 6.2 at slot 10, climb index 5, and every later slot repeats it.
        G4_Values(10) = 6.2
        ' The trailing slots hold the 6.2 cap. The 200 to 300 and 300 to 400 blends read them as
        ' well as the drag index 300 branch, so an unset slot would disturb all three.
        G4_Values(11) = 6.2
        G4_Values(12) = 6.2
        G4_Values(13) = 6.2
        G4_Values(14) = 6.2
        G4_Values(15) = 6.2
        G4_Values(16) = 6.2
        G4_Values(17) = 6.2
        G4_Values(18) = 6.2
        G4_Values(19) = 6.2
        G4_Values(20) = 6.2
        G4_Values(21) = 6.2
        G4_Values(22) = 6.2
        G4_Values(23) = 6.2
        G4_Values(24) = 6.2
        G4_Values(25) = 6.2
        G4_Values(26) = 6.2

        'Drag index 400
        G5_Values(0) = 0.0
        ' This is the drag index 400 curve, the last one. The DragIndex = 400 branch reads it
        ' alone, and it is the upper curve of the 300 to 400 blend. No curve lies above it, so a
        ' drag index above 400 returns 0.
        G5_Values(1) = 0.7
        ' Slot 2 is climb index 1.0. This curve rises 0.7 into slot 1 and 0.55 into this slot.
        ' Every step up to the cap lies between 0.55 and 0.85.
        G5_Values(2) = 1.25
        G5_Values(3) = 2.0
        G5_Values(4) = 2.7
        G5_Values(5) = 3.4
        ' Slot 6 is climb index 3. The 0.85 step from 3.4 is the largest half-unit rise on this
        ' curve and on any of the seven curves.
        G5_Values(6) = 4.25
        G5_Values(7) = 5.0
        ' Slot 8 is climb index 4. The drag index 300 curve holds 4.75 here, a full 1.0 less. The
        ' gap widens to 1.1 at climb index 4.5 before the 300 curve reaches its own cap.
        G5_Values(8) = 5.75
        ' G5_Values reaches 6.5 at slot 9, climb index 4.5, the earliest and highest cap of all
        ' seven curves.
        G5_Values(9) = 6.5
        ' The trailing slots hold 6.5. The drag index 400 branch and the 300 to 400 blend read
        ' them for every climb index from 4.5 to 13.
        G5_Values(10) = 6.5
        G5_Values(11) = 6.5
        G5_Values(12) = 6.5
        G5_Values(13) = 6.5
        G5_Values(14) = 6.5
        G5_Values(15) = 6.5
        G5_Values(16) = 6.5
        G5_Values(17) = 6.5
        G5_Values(18) = 6.5
        G5_Values(19) = 6.5
        G5_Values(20) = 6.5
        G5_Values(21) = 6.5
        G5_Values(22) = 6.5
        G5_Values(23) = 6.5
        G5_Values(24) = 6.5
        G5_Values(25) = 6.5
        G5_Values(26) = 6.5

        ' z is the fraction of the way across the current half-unit climb-index step: 0 at the
        ' lower grid point, approaching 1 near the upper one. Only the exact-drag branches use it.
        ' It is declared once and overwritten by whichever branch runs.
        Dim z As Double

        ' Time_Value starts at 0 and stays 0 when no branch below matches, and that 0 is what the
        ' function returns for out-of-range inputs.
        Dim Time_Value As Double

        ' The chain tests the exact drag indices and the open ranges between them in rising order.
        ' DragIndex is an Integer, so the equality tests against 0, 50, 100, 150, 200, 300 and 400
        ' are exact, and every whole value from 0 to 400 lands in exactly one branch. Inside each
        ' branch the climb index is split the same way into 27 exact grid points and 26 open
        ' half-unit intervals, covering 0 to 13 with no gap or overlap. Multiples of 0.5 are exact
        ' in binary floating point, so the equality tests can match.
        If DragIndex = 0 Then
            ' At climb index exactly 0 the first slot is returned, and it is 0.0 in every curve.
            If ClimbIndex = 0 Then
                ' ClimbIndex = 0 is also true for a negative zero, because IEEE comparison treats
                ' +0 and -0 as equal. A -0.0 climb index reads slot 0 here instead of falling
                ' through every branch. Both paths give 0.
                Time_Value = TopValues(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The lower grid point is subtracted and the 0.5 step divided out. ClimbIndex 0.2
                ' gives z = 0.2 / 0.5 = 0.4.
                z = (ClimbIndex - 0) / 0.5
                ' A - (A - B) * z is the same as A + (B - A) * z, a straight line from this slot
                ' to the next. ClimbIndex 0.2 gives 0 - (0 - 0.3) * 0.4 = 0.12.
                Time_Value = TopValues(0) - ((TopValues(0) - TopValues(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                ' Each exact grid point returns the slot itself, the same value the neighbouring
                ' interval formulas reach at z = 0 and z = 1. A climb index that misses an
                ' equality test by a rounding error therefore still falls in an adjacent open
                ' interval and gives almost the same time.
                Time_Value = TopValues(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' The condition above uses And, which in VB evaluates both comparisons. With two
                ' plain comparisons on a Double, that gives the same answer AndAlso would.
                ' Subtracting this interval's own lower grid value, 0.5, is what makes z start at
                ' 0 here.
                z = (ClimbIndex - 0.5) / 0.5
                ' This is the steepest step of the drag index 0 curve, 0.3 to 0.75 over half a
                ' unit. ClimbIndex 0.7 gives z = 0.4 and a time of 0.3 + 0.45 * 0.4 = 0.48.
                Time_Value = TopValues(1) - ((TopValues(1) - TopValues(2)) * z)
            ElseIf ClimbIndex = 1 Then
                ' Exact grid points skip the z step entirely. z may still hold a value from
                ' nowhere but its default, since each call declares it afresh, and this path never
                ' reads it.
                Time_Value = TopValues(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' Each interval line subtracts its own lower grid value and reads its own pair of
                ' neighbouring slots. A line copied from another interval needs both the
                ' subtracted value and the two slot numbers changed together, or it reads the
                ' wrong stretch of the curve.
                z = (ClimbIndex - 1.0) / 0.5
                ' ClimbIndex 1.2 gives z = (1.2 - 1.0) / 0.5 = 0.4 and a time of 0.75 - (0.75 -
                ' 1.1) * 0.4 = 0.89.
                Time_Value = TopValues(2) - ((TopValues(2) - TopValues(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = TopValues(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.8 gives z = (1.8 - 1.5) / 0.5 = 0.6 and a time of 1.1 - (1.1 - 1.4)
                ' * 0.6 = 1.28.
                Time_Value = TopValues(3) - ((TopValues(3) - TopValues(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = TopValues(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.25 sits halfway across, z = 0.5, and gives 1.4 + 0.3 * 0.5 = 1.55,
                ' the plain average of the two slots.
                Time_Value = TopValues(4) - ((TopValues(4) - TopValues(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = TopValues(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.9 gives z = 0.8 and a time of 1.7 + 0.3 * 0.8 = 1.94, close to the
                ' 2.0 that the exact branch for climb index 3 returns.
                Time_Value = TopValues(5) - ((TopValues(5) - TopValues(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = TopValues(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                ' ClimbIndex 3.1 gives z = 0.2 and a time of 2.0 + 0.3 * 0.2 = 2.06.
                Time_Value = TopValues(6) - ((TopValues(6) - TopValues(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = TopValues(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                Time_Value = TopValues(7) - ((TopValues(7) - TopValues(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = TopValues(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.4 gives z = 0.8 and a time of 2.6 + (2.8 - 2.6) * 0.8 = 2.76. This
                ' interval rises only 0.2, the flattest step on the drag index 0 curve below its
                ' cap.
                Time_Value = TopValues(8) - ((TopValues(8) - TopValues(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = TopValues(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.6 gives z = 0.2 and a time of 2.8 + 0.4 * 0.2 = 2.88. The same 0.1
                ' of climb index adds twice as much time as just below 4.5.
                Time_Value = TopValues(9) - ((TopValues(9) - TopValues(10)) * z)
            ElseIf ClimbIndex = 5.0 Then
                ' Writing 5.0 or 5 makes no difference to the test. The Integer literal is widened
                ' to Double before the comparison, so both forms match the same value.
                Time_Value = TopValues(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                ' ClimbIndex 5.25 gives z = 0.5 and a time of 3.2 + 0.25 * 0.5 = 3.325.
                Time_Value = TopValues(10) - ((TopValues(10) - TopValues(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = TopValues(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.8 gives z = 0.6 and a time of 3.45 + 0.3 * 0.6 = 3.63.
                Time_Value = TopValues(11) - ((TopValues(11) - TopValues(12)) * z)
            ElseIf ClimbIndex = 6.0 Then
                Time_Value = TopValues(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                ' ClimbIndex 6.1 gives z = 0.2 and a time of 3.75 + 0.35 * 0.2 = 3.82.
                Time_Value = TopValues(12) - ((TopValues(12) - TopValues(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = TopValues(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.75 gives z = 0.5 and a time of 4.1 + 0.2 * 0.5 = 4.2.
                Time_Value = TopValues(13) - ((TopValues(13) - TopValues(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = TopValues(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                ' ClimbIndex 7.25 gives z = 0.5 and a time of 4.3 + 0.3 * 0.5 = 4.45.
                Time_Value = TopValues(14) - ((TopValues(14) - TopValues(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = TopValues(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                Time_Value = TopValues(15) - ((TopValues(15) - TopValues(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = TopValues(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                ' ClimbIndex 8.2 gives z = 0.4 and a time of 4.9 + 0.3 * 0.4 = 5.02.
                Time_Value = TopValues(16) - ((TopValues(16) - TopValues(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = TopValues(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                ' ClimbIndex 8.75 gives z = 0.5 and a time of 5.2 + 0.3 * 0.5 = 5.35.
                Time_Value = TopValues(17) - ((TopValues(17) - TopValues(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = TopValues(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                ' ClimbIndex 9.3 gives z = 0.6 and a time of 5.5 + 0.3 * 0.6 = 5.68. This is the
                ' last interval on this curve where z changes the result.
                Time_Value = TopValues(18) - ((TopValues(18) - TopValues(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = TopValues(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                ' From here to climb index 13 both ends of every interval hold 5.8, so the line is
                ' flat, z has no effect and the result stays 5.8.
                Time_Value = TopValues(19) - ((TopValues(19) - TopValues(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = TopValues(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = TopValues(20) - ((TopValues(20) - TopValues(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = TopValues(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = TopValues(21) - ((TopValues(21) - TopValues(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = TopValues(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = TopValues(22) - ((TopValues(22) - TopValues(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = TopValues(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = TopValues(23) - ((TopValues(23) - TopValues(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = TopValues(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = TopValues(24) - ((TopValues(24) - TopValues(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = TopValues(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                ' A climb index just below 13, such as 12.999, still lands here and gives 5.8.
                ' Just above 13 nothing matches, so across the table edge the result falls
                ' straight from 5.8 to 0 with no taper.
                Time_Value = TopValues(25) - ((TopValues(25) - TopValues(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Climb index 13 is the last charted point. Anything above it matches nothing in
                ' this branch, and the function returns 0.
                Time_Value = TopValues(26)
            End If

        ElseIf DragIndex > 0 And DragIndex < 50 Then

            ' V5 is declared inside this branch, so only the blend code in it can see it. For
            ' DragIndex 1 to 49 it runs from 0.02 to 0.98 in steps of 0.02, one step per whole
            ' unit of drag index.
            Dim V5 As Double
            ' In VB "/" is floating-point division even when both operands are Integers, so V5
            ' keeps its fraction; "\" would truncate it to 0 for every value in this range.
            ' DragIndex 20 gives 20 / 50.0 = 0.4. V5 stays strictly between 0 and 1 here because
            ' drag index 0 and 50 are caught by the exact branches.
            V5 = (DragIndex - 0) / 50.0

            If ClimbIndex = 0 Then
                ' Only TopValues(0) is read here, with no blend. A blend would give the same 0.0,
                ' because both curves hold 0.0 at slot 0.
                Time_Value = TopValues(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Interpolate gets eight values in this order. The first three are the lower grid
                ' climb index, the grid step 0.5 and the climb index. Next come the lower-drag and
                ' higher-drag curve values at the lower grid point, then the same pair at the
                ' upper grid point. Last is V5. Every blend branch below passes them in this
                ' order, so a new curve pair has to follow the same pattern.
                Time_Value = Interpolate(0.0, 0.5, ClimbIndex, TopValues(0), TopDrag100_Values(0), TopValues(1), TopDrag100_Values(1), V5)
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact grid point only the drag blend is needed, so the two curve slots are
                ' mixed by V5 directly instead of going through Interpolate. DragIndex 20 at
                ' ClimbIndex 0.5 gives 0.3 + (0.35 - 0.3) * 0.4 = 0.32.
                Time_Value = TopValues(1) + (TopDrag100_Values(1) - TopValues(1)) * V5

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For a climb index between 0.5 and 1, the four curve values passed are 0.3 and
                ' 0.35 at the lower grid point and 0.75 and 0.8 at the upper one.
                Time_Value = Interpolate(0.5, 0.5, ClimbIndex, TopValues(1), TopDrag100_Values(1), TopValues(2), TopDrag100_Values(2), V5)

            ElseIf ClimbIndex = 1.0 Then
                ' DragIndex 20 at ClimbIndex 1.0 gives 0.75 + (0.8 - 0.75) * 0.4 = 0.77.
                Time_Value = TopValues(2) + (TopDrag100_Values(2) - TopValues(2)) * V5

            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                ' Between climb index 1 and 1.5 the values passed are 0.75 and 0.8 at the lower
                ' grid point and 1.1 and 1.2 at the upper one.
                Time_Value = Interpolate(1.0, 0.5, ClimbIndex, TopValues(2), TopDrag100_Values(2), TopValues(3), TopDrag100_Values(3), V5)

            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the two curves differ by 0.1, so the time is 1.1 + 0.1 * V5.
                ' DragIndex 20 gives 1.14.
                Time_Value = TopValues(3) + (TopDrag100_Values(3) - TopValues(3)) * V5

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Time_Value = Interpolate(1.5, 0.5, ClimbIndex, TopValues(3), TopDrag100_Values(3), TopValues(4), TopDrag100_Values(4), V5)

            ElseIf ClimbIndex = 2.0 Then
                ' At climb index 2 the gap is 0.1 again, so the time is 1.4 + 0.1 * V5. DragIndex
                ' 10, V5 = 0.2, gives 1.42.
                Time_Value = TopValues(4) + (TopDrag100_Values(4) - TopValues(4)) * V5

            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time_Value = Interpolate(2.0, 0.5, ClimbIndex, TopValues(4), TopDrag100_Values(4), TopValues(5), TopDrag100_Values(5), V5)

            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the time is 1.7 + 0.1 * V5. DragIndex 45, V5 = 0.9, gives
                ' 1.79.
                Time_Value = TopValues(5) + (TopDrag100_Values(5) - TopValues(5)) * V5

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Time_Value = Interpolate(2.5, 0.5, ClimbIndex, TopValues(5), TopDrag100_Values(5), TopValues(6), TopDrag100_Values(6), V5)

            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the gap widens to 0.25, so the time is 2.0 + 0.25 * V5.
                ' DragIndex 40, V5 = 0.8, gives 2.2.
                Time_Value = TopValues(6) + (TopDrag100_Values(6) - TopValues(6)) * V5

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Time_Value = Interpolate(3.0, 0.5, ClimbIndex, TopValues(6), TopDrag100_Values(6), TopValues(7), TopDrag100_Values(7), V5)

            ElseIf ClimbIndex = 3.5 Then
                ' At climb index 3.5 the time is 2.3 + 0.3 * V5. DragIndex 20 gives 2.42.
                Time_Value = TopValues(7) + (TopDrag100_Values(7) - TopValues(7)) * V5

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Time_Value = Interpolate(3.5, 0.5, ClimbIndex, TopValues(7), TopDrag100_Values(7), TopValues(8), TopDrag100_Values(8), V5)

            ElseIf ClimbIndex = 4 Then
                ' At climb index 4 the time is 2.6 + 0.3 * V5. DragIndex 25, V5 = 0.5, gives 2.75,
                ' the midpoint of the two curves.
                Time_Value = TopValues(8) + (TopDrag100_Values(8) - TopValues(8)) * V5

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Time_Value = Interpolate(4.0, 0.5, ClimbIndex, TopValues(8), TopDrag100_Values(8), TopValues(9), TopDrag100_Values(9), V5)

            ElseIf ClimbIndex = 4.5 Then
                ' At climb index 4.5 the gap jumps to 0.45, so the time is 2.8 + 0.45 * V5.
                ' DragIndex 20 gives 2.98.
                Time_Value = TopValues(9) + (TopDrag100_Values(9) - TopValues(9)) * V5

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Time_Value = Interpolate(4.5, 0.5, ClimbIndex, TopValues(9), TopDrag100_Values(9), TopValues(10), TopDrag100_Values(10), V5)

            ElseIf ClimbIndex = 5 Then
                ' At climb index 5 the time is 3.2 + 0.4 * V5. DragIndex 30, V5 = 0.6, gives 3.44.
                Time_Value = TopValues(10) + (TopDrag100_Values(10) - TopValues(10)) * V5

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Time_Value = Interpolate(5.0, 0.5, ClimbIndex, TopValues(10), TopDrag100_Values(10), TopValues(11), TopDrag100_Values(11), V5)

            ElseIf ClimbIndex = 5.5 Then
                ' At climb index 5.5 the time is 3.45 + 0.45 * V5. DragIndex 20 gives 3.63.
                Time_Value = TopValues(11) + (TopDrag100_Values(11) - TopValues(11)) * V5

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Time_Value = Interpolate(5.5, 0.5, ClimbIndex, TopValues(11), TopDrag100_Values(11), TopValues(12), TopDrag100_Values(12), V5)

            ElseIf ClimbIndex = 6 Then
                ' At climb index 6 the time is 3.75 + 0.5 * V5. DragIndex 30 gives 4.05.
                Time_Value = TopValues(12) + (TopDrag100_Values(12) - TopValues(12)) * V5

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Time_Value = Interpolate(6.0, 0.5, ClimbIndex, TopValues(12), TopDrag100_Values(12), TopValues(13), TopDrag100_Values(13), V5)

            ElseIf ClimbIndex = 6.5 Then
                ' At climb index 6.5 the time is 4.1 + 0.5 * V5. DragIndex 10 gives 4.2.
                Time_Value = TopValues(13) + ((TopDrag100_Values(13) - TopValues(13)) * V5)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Time_Value = Interpolate(6.5, 0.5, ClimbIndex, TopValues(13), TopDrag100_Values(13), TopValues(14), TopDrag100_Values(14), V5)

            ElseIf ClimbIndex = 7 Then
                ' At climb index 7 the gap reaches 0.7, so the time is 4.3 + 0.7 * V5. DragIndex
                ' 20 gives 4.58.
                Time_Value = TopValues(14) + ((TopDrag100_Values(14) - TopValues(14)) * V5)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Time_Value = Interpolate(7.0, 0.5, ClimbIndex, TopValues(14), TopDrag100_Values(14), TopValues(15), TopDrag100_Values(15), V5)

            ElseIf ClimbIndex = 7.5 Then
                ' At climb index 7.5 the two curves are 0.8 apart, the widest gap in this branch,
                ' so V5 has its largest effect here. DragIndex 20 gives 4.6 + 0.8 * 0.4 = 4.92.
                Time_Value = TopValues(15) + ((TopDrag100_Values(15) - TopValues(15)) * V5)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Time_Value = Interpolate(7.5, 0.5, ClimbIndex, TopValues(15), TopDrag100_Values(15), TopValues(16), TopDrag100_Values(16), V5)

            ElseIf ClimbIndex = 8 Then
                ' At climb index 8 the gap is still 0.8, so the time is 4.9 + 0.8 * V5. DragIndex
                ' 40 gives 5.54.
                Time_Value = TopValues(16) + ((TopDrag100_Values(16) - TopValues(16)) * V5)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Time_Value = Interpolate(8.0, 0.5, ClimbIndex, TopValues(16), TopDrag100_Values(16), TopValues(17), TopDrag100_Values(17), V5)

            ElseIf ClimbIndex = 8.5 Then
                ' At climb index 8.5 the gap narrows to 0.5, so the time is 5.2 + 0.5 * V5.
                ' DragIndex 20 gives 5.4.
                Time_Value = TopValues(17) + ((TopDrag100_Values(17) - TopValues(17)) * V5)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Time_Value = Interpolate(8.5, 0.5, ClimbIndex, TopValues(17), TopDrag100_Values(17), TopValues(18), TopDrag100_Values(18), V5)

            ElseIf ClimbIndex = 9 Then
                ' At climb index 9 the time is 5.5 + 0.2 * V5. DragIndex 20 gives 5.58.
                Time_Value = TopValues(18) + ((TopDrag100_Values(18) - TopValues(18)) * V5)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ' The two curves swap order across this interval. At climb index 9 the 50 curve is
                ' 0.2 above the 0 curve (5.7 against 5.5), and at 9.5 it is 0.1 below (5.7 against
                ' 5.8). The values passed are 5.5, 5.7, 5.8 and 5.7 in that order.
                Time_Value = Interpolate(9.0, 0.5, ClimbIndex, TopValues(18), TopDrag100_Values(18), TopValues(19), TopDrag100_Values(19), V5)

            ElseIf ClimbIndex = 9.5 Then
                ' From climb index 9.5 on both curves are flat, TopValues at 5.8 and
                ' TopDrag100_Values at 5.7. Every exact point from here therefore gives 5.8 - 0.1
                ' * V5, which is 5.76 for DragIndex 20.
                Time_Value = TopValues(19) + ((TopDrag100_Values(19) - TopValues(19)) * V5)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Time_Value = Interpolate(9.5, 0.5, ClimbIndex, TopValues(19), TopDrag100_Values(19), TopValues(20), TopDrag100_Values(20), V5)

            ElseIf ClimbIndex = 10 Then
                Time_Value = TopValues(20) + ((TopDrag100_Values(20) - TopValues(20)) * V5)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Time_Value = Interpolate(10.0, 0.5, ClimbIndex, TopValues(20), TopDrag100_Values(20), TopValues(21), TopDrag100_Values(21), V5)

            ElseIf ClimbIndex = 10.5 Then
                Time_Value = TopValues(21) + ((TopDrag100_Values(21) - TopValues(21)) * V5)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Time_Value = Interpolate(10.5, 0.5, ClimbIndex, TopValues(21), TopDrag100_Values(21), TopValues(22), TopDrag100_Values(22), V5)

            ElseIf ClimbIndex = 11 Then
                Time_Value = TopValues(22) + ((TopDrag100_Values(22) - TopValues(22)) * V5)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Time_Value = Interpolate(11.0, 0.5, ClimbIndex, TopValues(22), TopDrag100_Values(22), TopValues(23), TopDrag100_Values(23), V5)

            ElseIf ClimbIndex = 11.5 Then
                Time_Value = TopValues(23) + ((TopDrag100_Values(23) - TopValues(23)) * V5)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Time_Value = Interpolate(11.5, 0.5, ClimbIndex, TopValues(23), TopDrag100_Values(23), TopValues(24), TopDrag100_Values(24), V5)

            ElseIf ClimbIndex = 12 Then
                Time_Value = TopValues(24) + ((TopDrag100_Values(24) - TopValues(24)) * V5)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Time_Value = Interpolate(12.0, 0.5, ClimbIndex, TopValues(24), TopDrag100_Values(24), TopValues(25), TopDrag100_Values(25), V5)

            ElseIf ClimbIndex = 12.5 Then
                Time_Value = TopValues(25) + ((TopDrag100_Values(25) - TopValues(25)) * V5)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Time_Value = Interpolate(12.5, 0.5, ClimbIndex, TopValues(25), TopDrag100_Values(25), TopValues(26), TopDrag100_Values(26), V5)

            ElseIf ClimbIndex = 13 Then
                ' At the last grid point DragIndex 49, V5 = 0.98, gives 5.8 - 0.1 * 0.98 = 5.702,
                ' just above the drag index 50 value of 5.7.
                Time_Value = TopValues(26) + ((TopDrag100_Values(26) - TopValues(26)) * V5)

            End If

        ElseIf DragIndex = 50 Then

            ' Drag index 50 reads TopDrag100_Values alone, using the same z line as the drag index
            ' 0 branch.
            If ClimbIndex = 0 Then
                ' Drag index 50 has its own exact branch, so it reads TopDrag100_Values alone and
                ' never goes through a blend.
                Time_Value = TopDrag100_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                z = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.2 gives z = 0.4 and a time of 0 + 0.35 * 0.4 = 0.14.
                Time_Value = TopDrag100_Values(0) - ((TopDrag100_Values(0) - TopDrag100_Values(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                Time_Value = TopDrag100_Values(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                z = (ClimbIndex - 0.5) / 0.5
                Time_Value = TopDrag100_Values(1) - ((TopDrag100_Values(1) - TopDrag100_Values(2)) * z)
            ElseIf ClimbIndex = 1 Then
                Time_Value = TopDrag100_Values(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                z = (ClimbIndex - 1.0) / 0.5
                ' ClimbIndex 1.3 gives z = 0.6 and a time of 0.8 + 0.4 * 0.6 = 1.04.
                Time_Value = TopDrag100_Values(2) - ((TopDrag100_Values(2) - TopDrag100_Values(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = TopDrag100_Values(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                Time_Value = TopDrag100_Values(3) - ((TopDrag100_Values(3) - TopDrag100_Values(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = TopDrag100_Values(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.2 gives z = 0.4 and a time of 1.5 - (1.5 - 1.8) * 0.4 = 1.62.
                Time_Value = TopDrag100_Values(4) - ((TopDrag100_Values(4) - TopDrag100_Values(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = TopDrag100_Values(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.75 gives z = 0.5 and a time of 1.8 + 0.45 * 0.5 = 2.025.
                Time_Value = TopDrag100_Values(5) - ((TopDrag100_Values(5) - TopDrag100_Values(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = TopDrag100_Values(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                Time_Value = TopDrag100_Values(6) - ((TopDrag100_Values(6) - TopDrag100_Values(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = TopDrag100_Values(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                Time_Value = TopDrag100_Values(7) - ((TopDrag100_Values(7) - TopDrag100_Values(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = TopDrag100_Values(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.2 gives z = 0.4 and a time of 2.9 + 0.35 * 0.4 = 3.04.
                Time_Value = TopDrag100_Values(8) - ((TopDrag100_Values(8) - TopDrag100_Values(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = TopDrag100_Values(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                Time_Value = TopDrag100_Values(9) - ((TopDrag100_Values(9) - TopDrag100_Values(10)) * z)
            ElseIf ClimbIndex = 5 Then
                Time_Value = TopDrag100_Values(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                ' ClimbIndex 5.4 gives z = 0.8 and a time of 3.6 + 0.3 * 0.8 = 3.84.
                Time_Value = TopDrag100_Values(10) - ((TopDrag100_Values(10) - TopDrag100_Values(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = TopDrag100_Values(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                Time_Value = TopDrag100_Values(11) - ((TopDrag100_Values(11) - TopDrag100_Values(12)) * z)
            ElseIf ClimbIndex = 6.0 Then
                Time_Value = TopDrag100_Values(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                Time_Value = TopDrag100_Values(12) - ((TopDrag100_Values(12) - TopDrag100_Values(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = TopDrag100_Values(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                ' ClimbIndex 6.9 gives z = 0.8 and a time of 4.6 + 0.4 * 0.8 = 4.92.
                Time_Value = TopDrag100_Values(13) - ((TopDrag100_Values(13) - TopDrag100_Values(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = TopDrag100_Values(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                Time_Value = TopDrag100_Values(14) - ((TopDrag100_Values(14) - TopDrag100_Values(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = TopDrag100_Values(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                ' This is the last rising step of this curve, 5.4 at climb index 7.5 to 5.7 at 8.
                ' From climb index 8 on every interval is flat at 5.7.
                Time_Value = TopDrag100_Values(15) - ((TopDrag100_Values(15) - TopDrag100_Values(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = TopDrag100_Values(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                Time_Value = TopDrag100_Values(16) - ((TopDrag100_Values(16) - TopDrag100_Values(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = TopDrag100_Values(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                Time_Value = TopDrag100_Values(17) - ((TopDrag100_Values(17) - TopDrag100_Values(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = TopDrag100_Values(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                Time_Value = TopDrag100_Values(18) - ((TopDrag100_Values(18) - TopDrag100_Values(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = TopDrag100_Values(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                Time_Value = TopDrag100_Values(19) - ((TopDrag100_Values(19) - TopDrag100_Values(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = TopDrag100_Values(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = TopDrag100_Values(20) - ((TopDrag100_Values(20) - TopDrag100_Values(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = TopDrag100_Values(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = TopDrag100_Values(21) - ((TopDrag100_Values(21) - TopDrag100_Values(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = TopDrag100_Values(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = TopDrag100_Values(22) - ((TopDrag100_Values(22) - TopDrag100_Values(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = TopDrag100_Values(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = TopDrag100_Values(23) - ((TopDrag100_Values(23) - TopDrag100_Values(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = TopDrag100_Values(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = TopDrag100_Values(24) - ((TopDrag100_Values(24) - TopDrag100_Values(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = TopDrag100_Values(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                Time_Value = TopDrag100_Values(25) - ((TopDrag100_Values(25) - TopDrag100_Values(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Drag index 50 at climb index 13 returns 5.7, which is 0.1 below the 5.8 of drag
                ' index 0 at the same point.
                Time_Value = TopDrag100_Values(26)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then

            ' For DragIndex 51 to 99, V5 runs from 0.02 to 0.98 in steps of 0.02. It never reaches
            ' 0 or 1, because 50 and 100 have exact branches.
            Dim V5 As Double
            ' V5 is measured from the 50 curve. DragIndex 80 gives (80 - 50) / 50 = 0.6. The
            ' division is floating-point, as in the 0 to 50 branch.
            V5 = (DragIndex - 50) / 50

            ' Both curves hold 0.0 at climb index 0, so the lower curve's slot is returned without
            ' blending.
            If ClimbIndex = 0 Then
                Time_Value = TopDrag100_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Here the lower-drag curve is TopDrag100_Values and the higher-drag curve is
                ' DownrangeDrag100_Values.
                Time_Value = Interpolate(0.0, 0.5, ClimbIndex, TopDrag100_Values(0), DownrangeDrag100_Values(0), TopDrag100_Values(1), DownrangeDrag100_Values(1), V5)

            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 80 at ClimbIndex 0.5 gives 0.35 + (0.4 - 0.35) * 0.6 = 0.38.
                Time_Value = TopDrag100_Values(1) + (DownrangeDrag100_Values(1) - TopDrag100_Values(1)) * V5

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Between climb index 0.5 and 1 the values passed are 0.35 and 0.4 at the lower
                ' grid point and 0.8 and 0.85 at the upper one.
                Time_Value = Interpolate(0.5, 0.5, ClimbIndex, TopDrag100_Values(1), DownrangeDrag100_Values(1), TopDrag100_Values(2), DownrangeDrag100_Values(2), V5)

            ElseIf ClimbIndex = 1.0 Then
                ' At climb index 1 the time is 0.8 + 0.05 * V5. DragIndex 80 gives 0.83.
                Time_Value = TopDrag100_Values(2) + (DownrangeDrag100_Values(2) - TopDrag100_Values(2)) * V5

            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time_Value = Interpolate(1.0, 0.5, ClimbIndex, TopDrag100_Values(2), DownrangeDrag100_Values(2), TopDrag100_Values(3), DownrangeDrag100_Values(3), V5)

            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the curves are still only 0.05 apart, so the time is 1.2 +
                ' 0.05 * V5.
                Time_Value = TopDrag100_Values(3) + (DownrangeDrag100_Values(3) - TopDrag100_Values(3)) * V5

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Time_Value = Interpolate(1.5, 0.5, ClimbIndex, TopDrag100_Values(3), DownrangeDrag100_Values(3), TopDrag100_Values(4), DownrangeDrag100_Values(4), V5)

            ElseIf ClimbIndex = 2.0 Then
                ' At climb index 2 the gap jumps to 0.25, so the time is 1.5 + 0.25 * V5.
                ' DragIndex 60, V5 = 0.2, gives 1.55.
                Time_Value = TopDrag100_Values(4) + (DownrangeDrag100_Values(4) - TopDrag100_Values(4)) * V5
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then

                Time_Value = Interpolate(2.0, 0.5, ClimbIndex, TopDrag100_Values(4), DownrangeDrag100_Values(4), TopDrag100_Values(5), DownrangeDrag100_Values(5), V5)

            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the time is 1.8 + 0.35 * V5. DragIndex 80 gives 2.01.
                Time_Value = TopDrag100_Values(5) + (DownrangeDrag100_Values(5) - TopDrag100_Values(5)) * V5

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Time_Value = Interpolate(2.5, 0.5, ClimbIndex, TopDrag100_Values(5), DownrangeDrag100_Values(5), TopDrag100_Values(6), DownrangeDrag100_Values(6), V5)

            ElseIf ClimbIndex = 3 Then
                ' DragIndex 80 at ClimbIndex 3 gives 2.25 + (2.5 - 2.25) * 0.6 = 2.4.
                Time_Value = TopDrag100_Values(6) + (DownrangeDrag100_Values(6) - TopDrag100_Values(6)) * V5
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Time_Value = Interpolate(3.0, 0.5, ClimbIndex, TopDrag100_Values(6), DownrangeDrag100_Values(6), TopDrag100_Values(7), DownrangeDrag100_Values(7), V5)

            ElseIf ClimbIndex = 3.5 Then
                ' At climb index 3.5 the gap narrows to 0.2, so the time is 2.6 + 0.2 * V5.
                ' DragIndex 70, V5 = 0.4, gives 2.68.
                Time_Value = TopDrag100_Values(7) + (DownrangeDrag100_Values(7) - TopDrag100_Values(7)) * V5
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Time_Value = Interpolate(3.5, 0.5, ClimbIndex, TopDrag100_Values(7), DownrangeDrag100_Values(7), TopDrag100_Values(8), DownrangeDrag100_Values(8), V5)

            ElseIf ClimbIndex = 4 Then
                ' At climb index 4 the time is 2.9 + 0.35 * V5. DragIndex 80 gives 3.11.
                Time_Value = TopDrag100_Values(8) + (DownrangeDrag100_Values(8) - TopDrag100_Values(8)) * V5
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Time_Value = Interpolate(4.0, 0.5, ClimbIndex, TopDrag100_Values(8), DownrangeDrag100_Values(8), TopDrag100_Values(9), DownrangeDrag100_Values(9), V5)

            ElseIf ClimbIndex = 4.5 Then
                ' At climb index 4.5 the time is 3.25 + 0.5 * V5. DragIndex 90, V5 = 0.8, gives
                ' 3.65.
                Time_Value = TopDrag100_Values(9) + (DownrangeDrag100_Values(9) - TopDrag100_Values(9)) * V5

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Time_Value = Interpolate(4.5, 0.5, ClimbIndex, TopDrag100_Values(9), DownrangeDrag100_Values(9), TopDrag100_Values(10), DownrangeDrag100_Values(10), V5)

            ElseIf ClimbIndex = 5.0 Then
                ' At climb index 5 the time is 3.6 + 0.6 * V5. DragIndex 80 gives 3.96.
                Time_Value = TopDrag100_Values(10) + (DownrangeDrag100_Values(10) - TopDrag100_Values(10)) * V5

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Time_Value = Interpolate(5.0, 0.5, ClimbIndex, TopDrag100_Values(10), DownrangeDrag100_Values(10), TopDrag100_Values(11), DownrangeDrag100_Values(11), V5)

            ElseIf ClimbIndex = 5.5 Then
                ' At climb index 5.5 the time is 3.9 + 0.6 * V5. DragIndex 60 gives 4.02.
                Time_Value = TopDrag100_Values(11) + (DownrangeDrag100_Values(11) - TopDrag100_Values(11)) * V5
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Time_Value = Interpolate(5.5, 0.5, ClimbIndex, TopDrag100_Values(11), DownrangeDrag100_Values(11), TopDrag100_Values(12), DownrangeDrag100_Values(12), V5)

            ElseIf ClimbIndex = 6 Then
                ' At climb index 6 the time is 4.25 + 0.65 * V5. DragIndex 60 gives 4.38.
                Time_Value = TopDrag100_Values(12) + (DownrangeDrag100_Values(12) - TopDrag100_Values(12)) * V5

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Time_Value = Interpolate(6.0, 0.5, ClimbIndex, TopDrag100_Values(12), DownrangeDrag100_Values(12), TopDrag100_Values(13), DownrangeDrag100_Values(13), V5)

            ElseIf ClimbIndex = 6.5 Then
                ' At climb index 6.5 the time is 4.6 + 0.7 * V5. DragIndex 80 gives 5.02.
                Time_Value = TopDrag100_Values(13) + ((DownrangeDrag100_Values(13) - TopDrag100_Values(13)) * V5)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then

                Time_Value = Interpolate(6.5, 0.5, ClimbIndex, TopDrag100_Values(13), DownrangeDrag100_Values(13), TopDrag100_Values(14), DownrangeDrag100_Values(14), V5)

            ElseIf ClimbIndex = 7 Then
                ' At climb index 7 the gap peaks at 0.75 in this branch, so the time is 5.0 + 0.75
                ' * V5. DragIndex 80 gives 5.45.
                Time_Value = TopDrag100_Values(14) + ((DownrangeDrag100_Values(14) - TopDrag100_Values(14)) * V5)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Time_Value = Interpolate(7.0, 0.5, ClimbIndex, TopDrag100_Values(14), DownrangeDrag100_Values(14), TopDrag100_Values(15), DownrangeDrag100_Values(15), V5)

            ElseIf ClimbIndex = 7.5 Then
                ' At climb index 7.5 the gap falls to 0.35, because the drag index 100 curve has
                ' already capped at 5.75. DragIndex 80 gives 5.4 + 0.35 * 0.6 = 5.61.
                Time_Value = TopDrag100_Values(15) + ((DownrangeDrag100_Values(15) - TopDrag100_Values(15)) * V5)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ' Across this interval the higher-drag values are 5.75 at both ends, while the
                ' lower-drag values rise from 5.4 to 5.7.
                Time_Value = Interpolate(7.5, 0.5, ClimbIndex, TopDrag100_Values(15), DownrangeDrag100_Values(15), TopDrag100_Values(16), DownrangeDrag100_Values(16), V5)

            ElseIf ClimbIndex = 8 Then
                ' From climb index 8 on both curves are flat, 5.7 and 5.75, so every exact point
                ' gives 5.7 + 0.05 * V5. DragIndex 80 gives 5.73.
                Time_Value = TopDrag100_Values(16) + ((DownrangeDrag100_Values(16) - TopDrag100_Values(16)) * V5)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Time_Value = Interpolate(8.0, 0.5, ClimbIndex, TopDrag100_Values(16), DownrangeDrag100_Values(16), TopDrag100_Values(17), DownrangeDrag100_Values(17), V5)

            ElseIf ClimbIndex = 8.5 Then
                Time_Value = TopDrag100_Values(17) + ((DownrangeDrag100_Values(17) - TopDrag100_Values(17)) * V5)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Time_Value = Interpolate(8.5, 0.5, ClimbIndex, TopDrag100_Values(17), DownrangeDrag100_Values(17), TopDrag100_Values(18), DownrangeDrag100_Values(18), V5)

            ElseIf ClimbIndex = 9 Then
                Time_Value = TopDrag100_Values(18) + ((DownrangeDrag100_Values(18) - TopDrag100_Values(18)) * V5)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Time_Value = Interpolate(9.0, 0.5, ClimbIndex, TopDrag100_Values(18), DownrangeDrag100_Values(18), TopDrag100_Values(19), DownrangeDrag100_Values(19), V5)

            ElseIf ClimbIndex = 9.5 Then
                Time_Value = TopDrag100_Values(19) + ((DownrangeDrag100_Values(19) - TopDrag100_Values(19)) * V5)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Time_Value = Interpolate(9.5, 0.5, ClimbIndex, TopDrag100_Values(19), DownrangeDrag100_Values(19), TopDrag100_Values(20), DownrangeDrag100_Values(20), V5)

            ElseIf ClimbIndex = 10 Then
                Time_Value = TopDrag100_Values(20) + ((DownrangeDrag100_Values(20) - TopDrag100_Values(20)) * V5)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Time_Value = Interpolate(10.0, 0.5, ClimbIndex, TopDrag100_Values(20), DownrangeDrag100_Values(20), TopDrag100_Values(21), DownrangeDrag100_Values(21), V5)

            ElseIf ClimbIndex = 10.5 Then
                Time_Value = TopDrag100_Values(21) + ((DownrangeDrag100_Values(21) - TopDrag100_Values(21)) * V5)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Time_Value = Interpolate(10.5, 0.5, ClimbIndex, TopDrag100_Values(21), DownrangeDrag100_Values(21), TopDrag100_Values(22), DownrangeDrag100_Values(22), V5)

            ElseIf ClimbIndex = 11 Then
                Time_Value = TopDrag100_Values(22) + ((DownrangeDrag100_Values(22) - TopDrag100_Values(22)) * V5)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Time_Value = Interpolate(11.0, 0.5, ClimbIndex, TopDrag100_Values(22), DownrangeDrag100_Values(22), TopDrag100_Values(23), DownrangeDrag100_Values(23), V5)

            ElseIf ClimbIndex = 11.5 Then
                Time_Value = TopDrag100_Values(23) + ((DownrangeDrag100_Values(23) - TopDrag100_Values(23)) * V5)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Time_Value = Interpolate(11.5, 0.5, ClimbIndex, TopDrag100_Values(23), DownrangeDrag100_Values(23), TopDrag100_Values(24), DownrangeDrag100_Values(24), V5)

            ElseIf ClimbIndex = 12 Then
                Time_Value = TopDrag100_Values(24) + ((DownrangeDrag100_Values(24) - TopDrag100_Values(24)) * V5)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Time_Value = Interpolate(12.0, 0.5, ClimbIndex, TopDrag100_Values(24), DownrangeDrag100_Values(24), TopDrag100_Values(25), DownrangeDrag100_Values(25), V5)

            ElseIf ClimbIndex = 12.5 Then
                Time_Value = TopDrag100_Values(25) + ((DownrangeDrag100_Values(25) - TopDrag100_Values(25)) * V5)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Time_Value = Interpolate(12.5, 0.5, ClimbIndex, TopDrag100_Values(25), DownrangeDrag100_Values(25), TopDrag100_Values(26), DownrangeDrag100_Values(26), V5)

            ElseIf ClimbIndex = 13 Then
                ' At climb index 13 DragIndex 99, V5 = 0.98, gives 5.7 + 0.05 * 0.98 = 5.749, just
                ' under the drag index 100 value of 5.75.
                Time_Value = TopDrag100_Values(26) + ((DownrangeDrag100_Values(26) - TopDrag100_Values(26)) * V5)
            End If

        ElseIf DragIndex = 100 Then

            ' Drag index 100 reads DownrangeDrag100_Values alone, using the same z line.
            If ClimbIndex = 0 Then
                ' Drag index 100 reads DownrangeDrag100_Values alone, so the two blends that
                ' border it meet this exact branch's values at V5 = 1 and V5 = 0.
                Time_Value = DownrangeDrag100_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                z = (ClimbIndex - 0) / 0.5
                ' ClimbIndex 0.25 gives z = 0.5 and a time of 0 + 0.4 * 0.5 = 0.2.
                Time_Value = DownrangeDrag100_Values(0) - ((DownrangeDrag100_Values(0) - DownrangeDrag100_Values(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                Time_Value = DownrangeDrag100_Values(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                z = (ClimbIndex - 0.5) / 0.5
                Time_Value = DownrangeDrag100_Values(1) - ((DownrangeDrag100_Values(1) - DownrangeDrag100_Values(2)) * z)
            ElseIf ClimbIndex = 1 Then
                Time_Value = DownrangeDrag100_Values(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                z = (ClimbIndex - 1.0) / 0.5
                Time_Value = DownrangeDrag100_Values(2) - ((DownrangeDrag100_Values(2) - DownrangeDrag100_Values(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = DownrangeDrag100_Values(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.9 gives z = 0.8 and a time of 1.25 + 0.5 * 0.8 = 1.65.
                Time_Value = DownrangeDrag100_Values(3) - ((DownrangeDrag100_Values(3) - DownrangeDrag100_Values(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = DownrangeDrag100_Values(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                Time_Value = DownrangeDrag100_Values(4) - ((DownrangeDrag100_Values(4) - DownrangeDrag100_Values(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = DownrangeDrag100_Values(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                Time_Value = DownrangeDrag100_Values(5) - ((DownrangeDrag100_Values(5) - DownrangeDrag100_Values(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = DownrangeDrag100_Values(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                ' ClimbIndex 3.3 gives z = 0.6 and a time of 2.5 + 0.3 * 0.6 = 2.68.
                Time_Value = DownrangeDrag100_Values(6) - ((DownrangeDrag100_Values(6) - DownrangeDrag100_Values(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = DownrangeDrag100_Values(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                Time_Value = DownrangeDrag100_Values(7) - ((DownrangeDrag100_Values(7) - DownrangeDrag100_Values(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = DownrangeDrag100_Values(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.2 gives z = 0.4 and a time of 3.25 - (3.25 - 3.75) * 0.4 = 3.45.
                Time_Value = DownrangeDrag100_Values(8) - ((DownrangeDrag100_Values(8) - DownrangeDrag100_Values(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = DownrangeDrag100_Values(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives z = 0.5 and a time of 3.75 + 0.45 * 0.5 = 3.975.
                Time_Value = DownrangeDrag100_Values(9) - ((DownrangeDrag100_Values(9) - DownrangeDrag100_Values(10)) * z)
            ElseIf ClimbIndex = 5.0 Then
                Time_Value = DownrangeDrag100_Values(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                Time_Value = DownrangeDrag100_Values(10) - ((DownrangeDrag100_Values(10) - DownrangeDrag100_Values(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = DownrangeDrag100_Values(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.6 gives z = 0.2 and a time of 4.5 + 0.4 * 0.2 = 4.58.
                Time_Value = DownrangeDrag100_Values(11) - ((DownrangeDrag100_Values(11) - DownrangeDrag100_Values(12)) * z)
            ElseIf ClimbIndex = 6.0 Then
                Time_Value = DownrangeDrag100_Values(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                Time_Value = DownrangeDrag100_Values(12) - ((DownrangeDrag100_Values(12) - DownrangeDrag100_Values(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = DownrangeDrag100_Values(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                ' This is the last rising step of this curve, 5.3 at climb index 6.5 to 5.75 at 7.
                ' Above 7 the value stays 5.75.
                Time_Value = DownrangeDrag100_Values(13) - ((DownrangeDrag100_Values(13) - DownrangeDrag100_Values(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = DownrangeDrag100_Values(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                Time_Value = DownrangeDrag100_Values(14) - ((DownrangeDrag100_Values(14) - DownrangeDrag100_Values(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = DownrangeDrag100_Values(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                Time_Value = DownrangeDrag100_Values(15) - ((DownrangeDrag100_Values(15) - DownrangeDrag100_Values(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = DownrangeDrag100_Values(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                Time_Value = DownrangeDrag100_Values(16) - ((DownrangeDrag100_Values(16) - DownrangeDrag100_Values(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = DownrangeDrag100_Values(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                Time_Value = DownrangeDrag100_Values(17) - ((DownrangeDrag100_Values(17) - DownrangeDrag100_Values(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = DownrangeDrag100_Values(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                Time_Value = DownrangeDrag100_Values(18) - ((DownrangeDrag100_Values(18) - DownrangeDrag100_Values(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = DownrangeDrag100_Values(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                Time_Value = DownrangeDrag100_Values(19) - ((DownrangeDrag100_Values(19) - DownrangeDrag100_Values(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = DownrangeDrag100_Values(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = DownrangeDrag100_Values(20) - ((DownrangeDrag100_Values(20) - DownrangeDrag100_Values(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = DownrangeDrag100_Values(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = DownrangeDrag100_Values(21) - ((DownrangeDrag100_Values(21) - DownrangeDrag100_Values(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = DownrangeDrag100_Values(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = DownrangeDrag100_Values(22) - ((DownrangeDrag100_Values(22) - DownrangeDrag100_Values(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = DownrangeDrag100_Values(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = DownrangeDrag100_Values(23) - ((DownrangeDrag100_Values(23) - DownrangeDrag100_Values(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = DownrangeDrag100_Values(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = DownrangeDrag100_Values(24) - ((DownrangeDrag100_Values(24) - DownrangeDrag100_Values(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = DownrangeDrag100_Values(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                Time_Value = DownrangeDrag100_Values(25) - ((DownrangeDrag100_Values(25) - DownrangeDrag100_Values(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Drag index 100 at climb index 13 returns 5.75, which lies between the drag index
                ' 50 value of 5.7 and the drag index 0 value of 5.8.
                Time_Value = DownrangeDrag100_Values(26)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then

            ' For DragIndex 101 to 149, V5 runs from 0.02 to 0.98 in steps of 0.02, the same
            ' spacing as the two blends below.
            Dim V5 As Double
            ' V5 is measured from the 100 curve over a 50 span. DragIndex 120 gives (120 - 100) /
            ' 50 = 0.4.
            V5 = (DragIndex - 100) / 50

            ' Both curves hold 0.0 at climb index 0, so no blend is needed.
            If ClimbIndex = 0 Then
                Time_Value = DownrangeDrag100_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Here the lower-drag curve is DownrangeDrag100_Values and the higher-drag curve
                ' is FuelDrag100_Values.
                Time_Value = Interpolate(0.0, 0.5, ClimbIndex, DownrangeDrag100_Values(0), FuelDrag100_Values(0), DownrangeDrag100_Values(1), FuelDrag100_Values(1), V5)

            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 120 at ClimbIndex 0.5 gives 0.4 + (0.45 - 0.4) * 0.4 = 0.42.
                Time_Value = DownrangeDrag100_Values(1) + (FuelDrag100_Values(1) - DownrangeDrag100_Values(1)) * V5

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Between climb index 0.5 and 1 the values passed are 0.4 and 0.45 at the lower
                ' grid point and 0.85 and 0.9 at the upper one.
                Time_Value = Interpolate(0.5, 0.5, ClimbIndex, DownrangeDrag100_Values(1), FuelDrag100_Values(1), DownrangeDrag100_Values(2), FuelDrag100_Values(2), V5)

            ElseIf ClimbIndex = 1.0 Then
                ' At climb index 1 the time is 0.85 + 0.05 * V5. DragIndex 140, V5 = 0.8, gives
                ' 0.89.
                Time_Value = DownrangeDrag100_Values(2) + (FuelDrag100_Values(2) - DownrangeDrag100_Values(2)) * V5

            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then

                Time_Value = Interpolate(1.0, 0.5, ClimbIndex, DownrangeDrag100_Values(2), FuelDrag100_Values(2), DownrangeDrag100_Values(3), FuelDrag100_Values(3), V5)

            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the time is 1.25 + 0.15 * V5. DragIndex 120 gives 1.31.
                Time_Value = DownrangeDrag100_Values(3) + (FuelDrag100_Values(3) - DownrangeDrag100_Values(3)) * V5

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then

                Time_Value = Interpolate(1.5, 0.5, ClimbIndex, DownrangeDrag100_Values(3), FuelDrag100_Values(3), DownrangeDrag100_Values(4), FuelDrag100_Values(4), V5)

            ElseIf ClimbIndex = 2.0 Then
                ' Both curves hold 1.75 at climb index 2, so the difference term is 0 and every
                ' DragIndex from 101 to 149 returns 1.75 here.
                Time_Value = DownrangeDrag100_Values(4) + (FuelDrag100_Values(4) - DownrangeDrag100_Values(4)) * V5
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then

                ' Across this interval the two curves start together at 1.75 and separate: the
                ' values passed are 1.75 and 1.75 at the lower grid point and 2.15 and 2.25 at the
                ' upper one.
                Time_Value = Interpolate(2.0, 0.5, ClimbIndex, DownrangeDrag100_Values(4), FuelDrag100_Values(4), DownrangeDrag100_Values(5), FuelDrag100_Values(5), V5)

            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the time is 2.15 + 0.1 * V5. DragIndex 130, V5 = 0.6, gives
                ' 2.21.
                Time_Value = DownrangeDrag100_Values(5) + (FuelDrag100_Values(5) - DownrangeDrag100_Values(5)) * V5

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Time_Value = Interpolate(2.5, 0.5, ClimbIndex, DownrangeDrag100_Values(5), FuelDrag100_Values(5), DownrangeDrag100_Values(6), FuelDrag100_Values(6), V5)

            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the time is 2.5 + 0.25 * V5. DragIndex 120 gives 2.6.
                Time_Value = DownrangeDrag100_Values(6) + (FuelDrag100_Values(6) - DownrangeDrag100_Values(6)) * V5
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Time_Value = Interpolate(3.0, 0.5, ClimbIndex, DownrangeDrag100_Values(6), FuelDrag100_Values(6), DownrangeDrag100_Values(7), FuelDrag100_Values(7), V5)

            ElseIf ClimbIndex = 3.5 Then
                ' At climb index 3.5 the time is 2.8 + 0.4 * V5. DragIndex 120 gives 2.96.
                Time_Value = DownrangeDrag100_Values(7) + (FuelDrag100_Values(7) - DownrangeDrag100_Values(7)) * V5

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Time_Value = Interpolate(3.5, 0.5, ClimbIndex, DownrangeDrag100_Values(7), FuelDrag100_Values(7), DownrangeDrag100_Values(8), FuelDrag100_Values(8), V5)

            ElseIf ClimbIndex = 4 Then

                ' At climb index 4 the time is 3.25 + 0.5 * V5. DragIndex 110, V5 = 0.2, gives
                ' 3.35.
                Time_Value = DownrangeDrag100_Values(8) + (FuelDrag100_Values(8) - DownrangeDrag100_Values(8)) * V5

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Time_Value = Interpolate(4.0, 0.5, ClimbIndex, DownrangeDrag100_Values(8), FuelDrag100_Values(8), DownrangeDrag100_Values(9), FuelDrag100_Values(9), V5)

            ElseIf ClimbIndex = 4.5 Then
                ' At climb index 4.5 the time is 3.75 + 0.45 * V5. DragIndex 120 gives 3.93.
                Time_Value = DownrangeDrag100_Values(9) + (FuelDrag100_Values(9) - DownrangeDrag100_Values(9)) * V5

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Time_Value = Interpolate(4.5, 0.5, ClimbIndex, DownrangeDrag100_Values(9), FuelDrag100_Values(9), DownrangeDrag100_Values(10), FuelDrag100_Values(10), V5)

            ElseIf ClimbIndex = 5.0 Then
                ' At climb index 5 the time is 4.2 + 0.4 * V5. DragIndex 140 gives 4.52.
                Time_Value = DownrangeDrag100_Values(10) + (FuelDrag100_Values(10) - DownrangeDrag100_Values(10)) * V5

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Time_Value = Interpolate(5.0, 0.5, ClimbIndex, DownrangeDrag100_Values(10), FuelDrag100_Values(10), DownrangeDrag100_Values(11), FuelDrag100_Values(11), V5)

            ElseIf ClimbIndex = 5.5 Then
                ' At climb index 5.5 the gap jumps to 0.7, so the time is 4.5 + 0.7 * V5.
                ' DragIndex 140 gives 5.06.
                Time_Value = DownrangeDrag100_Values(11) + (FuelDrag100_Values(11) - DownrangeDrag100_Values(11)) * V5

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Time_Value = Interpolate(5.5, 0.5, ClimbIndex, DownrangeDrag100_Values(11), FuelDrag100_Values(11), DownrangeDrag100_Values(12), FuelDrag100_Values(12), V5)

            ElseIf ClimbIndex = 6 Then
                ' At climb index 6 the time is 4.9 + 0.7 * V5. DragIndex 120 gives 5.18.
                Time_Value = DownrangeDrag100_Values(12) + (FuelDrag100_Values(12) - DownrangeDrag100_Values(12)) * V5

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                Time_Value = Interpolate(6.0, 0.5, ClimbIndex, DownrangeDrag100_Values(12), FuelDrag100_Values(12), DownrangeDrag100_Values(13), FuelDrag100_Values(13), V5)

            ElseIf ClimbIndex = 6.5 Then
                ' At climb index 6.5 the two curves are 0.8 apart, the widest gap in this branch.
                ' DragIndex 120 gives 5.3 + 0.8 * 0.4 = 5.62.
                Time_Value = DownrangeDrag100_Values(13) + ((FuelDrag100_Values(13) - DownrangeDrag100_Values(13)) * V5)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Time_Value = Interpolate(6.5, 0.5, ClimbIndex, DownrangeDrag100_Values(13), FuelDrag100_Values(13), DownrangeDrag100_Values(14), FuelDrag100_Values(14), V5)

            ElseIf ClimbIndex = 7 Then
                ' From climb index 7 on both curves are flat, 5.75 and 6.1, so every exact point
                ' gives 5.75 + 0.35 * V5. DragIndex 120 gives 5.89.
                Time_Value = DownrangeDrag100_Values(14) + ((FuelDrag100_Values(14) - DownrangeDrag100_Values(14)) * V5)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Time_Value = Interpolate(7.0, 0.5, ClimbIndex, DownrangeDrag100_Values(14), FuelDrag100_Values(14), DownrangeDrag100_Values(15), FuelDrag100_Values(15), V5)

            ElseIf ClimbIndex = 7.5 Then

                Time_Value = DownrangeDrag100_Values(15) + ((FuelDrag100_Values(15) - DownrangeDrag100_Values(15)) * V5)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                Time_Value = Interpolate(7.5, 0.5, ClimbIndex, DownrangeDrag100_Values(15), FuelDrag100_Values(15), DownrangeDrag100_Values(16), FuelDrag100_Values(16), V5)

            ElseIf ClimbIndex = 8 Then

                Time_Value = DownrangeDrag100_Values(16) + ((FuelDrag100_Values(16) - DownrangeDrag100_Values(16)) * V5)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                Time_Value = Interpolate(8.0, 0.5, ClimbIndex, DownrangeDrag100_Values(16), FuelDrag100_Values(16), DownrangeDrag100_Values(17), FuelDrag100_Values(17), V5)

            ElseIf ClimbIndex = 8.5 Then
                Time_Value = DownrangeDrag100_Values(17) + ((FuelDrag100_Values(17) - DownrangeDrag100_Values(17)) * V5)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                Time_Value = Interpolate(8.5, 0.5, ClimbIndex, DownrangeDrag100_Values(17), FuelDrag100_Values(17), DownrangeDrag100_Values(18), FuelDrag100_Values(18), V5)

            ElseIf ClimbIndex = 9 Then
                Time_Value = DownrangeDrag100_Values(18) + ((FuelDrag100_Values(18) - DownrangeDrag100_Values(18)) * V5)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                Time_Value = Interpolate(9.0, 0.5, ClimbIndex, DownrangeDrag100_Values(18), FuelDrag100_Values(18), DownrangeDrag100_Values(19), FuelDrag100_Values(19), V5)

            ElseIf ClimbIndex = 9.5 Then

                Time_Value = DownrangeDrag100_Values(19) + ((FuelDrag100_Values(19) - DownrangeDrag100_Values(19)) * V5)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Time_Value = Interpolate(9.5, 0.5, ClimbIndex, DownrangeDrag100_Values(19), FuelDrag100_Values(19), DownrangeDrag100_Values(20), FuelDrag100_Values(20), V5)

            ElseIf ClimbIndex = 10 Then

                Time_Value = DownrangeDrag100_Values(20) + ((FuelDrag100_Values(20) - DownrangeDrag100_Values(20)) * V5)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                Time_Value = Interpolate(10.0, 0.5, ClimbIndex, DownrangeDrag100_Values(20), FuelDrag100_Values(20), DownrangeDrag100_Values(21), FuelDrag100_Values(21), V5)

            ElseIf ClimbIndex = 10.5 Then

                Time_Value = DownrangeDrag100_Values(21) + ((FuelDrag100_Values(21) - DownrangeDrag100_Values(21)) * V5)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                Time_Value = Interpolate(10.5, 0.5, ClimbIndex, DownrangeDrag100_Values(21), FuelDrag100_Values(21), DownrangeDrag100_Values(22), FuelDrag100_Values(22), V5)

            ElseIf ClimbIndex = 11 Then

                Time_Value = DownrangeDrag100_Values(22) + ((FuelDrag100_Values(22) - DownrangeDrag100_Values(22)) * V5)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                Time_Value = Interpolate(11.0, 0.5, ClimbIndex, DownrangeDrag100_Values(22), FuelDrag100_Values(22), DownrangeDrag100_Values(23), FuelDrag100_Values(23), V5)

            ElseIf ClimbIndex = 11.5 Then
                Time_Value = DownrangeDrag100_Values(23) + ((FuelDrag100_Values(23) - DownrangeDrag100_Values(23)) * V5)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                Time_Value = Interpolate(11.5, 0.5, ClimbIndex, DownrangeDrag100_Values(23), FuelDrag100_Values(23), DownrangeDrag100_Values(24), FuelDrag100_Values(24), V5)

            ElseIf ClimbIndex = 12 Then
                Time_Value = DownrangeDrag100_Values(24) + ((FuelDrag100_Values(24) - DownrangeDrag100_Values(24)) * V5)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                Time_Value = Interpolate(12.0, 0.5, ClimbIndex, DownrangeDrag100_Values(24), FuelDrag100_Values(24), DownrangeDrag100_Values(25), FuelDrag100_Values(25), V5)

            ElseIf ClimbIndex = 12.5 Then
                Time_Value = DownrangeDrag100_Values(25) + ((FuelDrag100_Values(25) - DownrangeDrag100_Values(25)) * V5)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                Time_Value = Interpolate(12.5, 0.5, ClimbIndex, DownrangeDrag100_Values(25), FuelDrag100_Values(25), DownrangeDrag100_Values(26), FuelDrag100_Values(26), V5)

            ElseIf ClimbIndex = 13 Then
                ' At climb index 13 DragIndex 149, V5 = 0.98, gives 5.75 + 0.35 * 0.98 = 6.093,
                ' just under the drag index 150 value of 6.1.
                Time_Value = DownrangeDrag100_Values(26) + ((FuelDrag100_Values(26) - DownrangeDrag100_Values(26)) * V5)
            End If

        ElseIf DragIndex = 150 Then

            ' Drag index 150 reads FuelDrag100_Values alone, using the same z line.
            If ClimbIndex = 0 Then
                ' Drag index 150 reads FuelDrag100_Values alone. It is the last exact branch on
                ' the 50-unit spacing; the spans above it are 50 and then 100.
                Time_Value = FuelDrag100_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                z = (ClimbIndex - 0) / 0.5
                Time_Value = FuelDrag100_Values(0) - ((FuelDrag100_Values(0) - FuelDrag100_Values(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                Time_Value = FuelDrag100_Values(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                z = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.6 gives z = 0.2 and a time of 0.45 + 0.45 * 0.2 = 0.54.
                Time_Value = FuelDrag100_Values(1) - ((FuelDrag100_Values(1) - FuelDrag100_Values(2)) * z)
            ElseIf ClimbIndex = 1 Then
                Time_Value = FuelDrag100_Values(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                z = (ClimbIndex - 1.0) / 0.5
                Time_Value = FuelDrag100_Values(2) - ((FuelDrag100_Values(2) - FuelDrag100_Values(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = FuelDrag100_Values(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                Time_Value = FuelDrag100_Values(3) - ((FuelDrag100_Values(3) - FuelDrag100_Values(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = FuelDrag100_Values(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                Time_Value = FuelDrag100_Values(4) - ((FuelDrag100_Values(4) - FuelDrag100_Values(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = FuelDrag100_Values(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.7 gives z = 0.4 and a time of 2.25 + 0.5 * 0.4 = 2.45.
                Time_Value = FuelDrag100_Values(5) - ((FuelDrag100_Values(5) - FuelDrag100_Values(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = FuelDrag100_Values(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                Time_Value = FuelDrag100_Values(6) - ((FuelDrag100_Values(6) - FuelDrag100_Values(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = FuelDrag100_Values(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                Time_Value = FuelDrag100_Values(7) - ((FuelDrag100_Values(7) - FuelDrag100_Values(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = FuelDrag100_Values(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.1 gives z = 0.2 and a time of 3.75 + 0.45 * 0.2 = 3.84.
                Time_Value = FuelDrag100_Values(8) - ((FuelDrag100_Values(8) - FuelDrag100_Values(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = FuelDrag100_Values(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                Time_Value = FuelDrag100_Values(9) - ((FuelDrag100_Values(9) - FuelDrag100_Values(10)) * z)
            ElseIf ClimbIndex = 5 Then
                Time_Value = FuelDrag100_Values(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                ' ClimbIndex 5.3 gives z = 0.6 and a time of 4.6 + 0.6 * 0.6 = 4.96.
                Time_Value = FuelDrag100_Values(10) - ((FuelDrag100_Values(10) - FuelDrag100_Values(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = FuelDrag100_Values(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                Time_Value = FuelDrag100_Values(11) - ((FuelDrag100_Values(11) - FuelDrag100_Values(12)) * z)
            ElseIf ClimbIndex = 6 Then
                Time_Value = FuelDrag100_Values(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                ' ClimbIndex 6.2 gives z = 0.4 and a time of 5.6 - (5.6 - 6.1) * 0.4 = 5.8. Above
                ' climb index 6.5 the curve stays at 6.1.
                Time_Value = FuelDrag100_Values(12) - ((FuelDrag100_Values(12) - FuelDrag100_Values(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = FuelDrag100_Values(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                Time_Value = FuelDrag100_Values(13) - ((FuelDrag100_Values(13) - FuelDrag100_Values(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = FuelDrag100_Values(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                Time_Value = FuelDrag100_Values(14) - ((FuelDrag100_Values(14) - FuelDrag100_Values(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = FuelDrag100_Values(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                Time_Value = FuelDrag100_Values(15) - ((FuelDrag100_Values(15) - FuelDrag100_Values(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = FuelDrag100_Values(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                Time_Value = FuelDrag100_Values(16) - ((FuelDrag100_Values(16) - FuelDrag100_Values(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = FuelDrag100_Values(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                Time_Value = FuelDrag100_Values(17) - ((FuelDrag100_Values(17) - FuelDrag100_Values(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = FuelDrag100_Values(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                Time_Value = FuelDrag100_Values(18) - ((FuelDrag100_Values(18) - FuelDrag100_Values(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = FuelDrag100_Values(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                Time_Value = FuelDrag100_Values(19) - ((FuelDrag100_Values(19) - FuelDrag100_Values(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = FuelDrag100_Values(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = FuelDrag100_Values(20) - ((FuelDrag100_Values(20) - FuelDrag100_Values(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = FuelDrag100_Values(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = FuelDrag100_Values(21) - ((FuelDrag100_Values(21) - FuelDrag100_Values(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = FuelDrag100_Values(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = FuelDrag100_Values(22) - ((FuelDrag100_Values(22) - FuelDrag100_Values(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = FuelDrag100_Values(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = FuelDrag100_Values(23) - ((FuelDrag100_Values(23) - FuelDrag100_Values(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = FuelDrag100_Values(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = FuelDrag100_Values(24) - ((FuelDrag100_Values(24) - FuelDrag100_Values(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = FuelDrag100_Values(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                Time_Value = FuelDrag100_Values(25) - ((FuelDrag100_Values(25) - FuelDrag100_Values(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Drag index 150 at climb index 13 returns 6.1, higher than any curve below it and
                ' higher than the 5.5 of drag index 200.
                Time_Value = FuelDrag100_Values(26)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then

            ' For DragIndex 151 to 199, V5 runs from 0.02 to 0.98. This is the last branch whose
            ' divisor is 50.
            Dim V5 As Double
            ' V5 is measured from the 150 curve over a 50 span. DragIndex 170 gives (170 - 150) /
            ' 50 = 0.4.
            V5 = (DragIndex - 150) / 50

            ' Both curves hold 0.0 at climb index 0, so no blend is needed.
            If ClimbIndex = 0 Then
                Time_Value = FuelDrag100_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Here the lower-drag curve is FuelDrag100_Values and the higher-drag curve is
                ' G3_Values.
                Time_Value = Interpolate(0.0, 0.5, ClimbIndex, FuelDrag100_Values(0), G3_Values(0), FuelDrag100_Values(1), G3_Values(1), V5)

            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 170 at ClimbIndex 0.5 gives 0.45 + (0.5 - 0.45) * 0.4 = 0.47.
                Time_Value = FuelDrag100_Values(1) + (G3_Values(1) - FuelDrag100_Values(1)) * V5

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Between climb index 0.5 and 1 the values passed are 0.45 and 0.5 at the lower
                ' grid point and 0.9 and 1.0 at the upper one.
                Time_Value = Interpolate(0.5, 0.5, ClimbIndex, FuelDrag100_Values(1), G3_Values(1), FuelDrag100_Values(2), G3_Values(2), V5)

            ElseIf ClimbIndex = 1.0 Then
                ' At climb index 1 the time is 0.9 + 0.1 * V5. DragIndex 170 gives 0.94.
                Time_Value = FuelDrag100_Values(2) + (G3_Values(2) - FuelDrag100_Values(2)) * V5

            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then

                Time_Value = Interpolate(1.0, 0.5, ClimbIndex, FuelDrag100_Values(2), G3_Values(2), FuelDrag100_Values(3), G3_Values(3), V5)

            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the time is 1.4 + 0.1 * V5. DragIndex 190, V5 = 0.8, gives
                ' 1.48.
                Time_Value = FuelDrag100_Values(3) + (G3_Values(3) - FuelDrag100_Values(3)) * V5

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Time_Value = Interpolate(1.5, 0.5, ClimbIndex, FuelDrag100_Values(3), G3_Values(3), FuelDrag100_Values(4), G3_Values(4), V5)

            ElseIf ClimbIndex = 2.0 Then
                ' At climb index 2 the time is 1.75 + 0.25 * V5. DragIndex 170 gives 1.85.
                Time_Value = FuelDrag100_Values(4) + (G3_Values(4) - FuelDrag100_Values(4)) * V5
            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then

                Time_Value = Interpolate(2.0, 0.5, ClimbIndex, FuelDrag100_Values(4), G3_Values(4), FuelDrag100_Values(5), G3_Values(5), V5)

            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the time is 2.25 + 0.25 * V5. DragIndex 160, V5 = 0.2, gives
                ' 2.3.
                Time_Value = FuelDrag100_Values(5) + (G3_Values(5) - FuelDrag100_Values(5)) * V5

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Time_Value = Interpolate(2.5, 0.5, ClimbIndex, FuelDrag100_Values(5), G3_Values(5), FuelDrag100_Values(6), G3_Values(6), V5)

            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the time is 2.75 + 0.25 * V5. DragIndex 190 gives 2.95.
                Time_Value = FuelDrag100_Values(6) + (G3_Values(6) - FuelDrag100_Values(6)) * V5
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Time_Value = Interpolate(3.0, 0.5, ClimbIndex, FuelDrag100_Values(6), G3_Values(6), FuelDrag100_Values(7), G3_Values(7), V5)

            ElseIf ClimbIndex = 3.5 Then
                ' At climb index 3.5 the time is 3.2 + 0.3 * V5. DragIndex 170 gives 3.32.
                Time_Value = FuelDrag100_Values(7) + (G3_Values(7) - FuelDrag100_Values(7)) * V5

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Time_Value = Interpolate(3.5, 0.5, ClimbIndex, FuelDrag100_Values(7), G3_Values(7), FuelDrag100_Values(8), G3_Values(8), V5)

            ElseIf ClimbIndex = 4 Then

                ' At climb index 4 the time is 3.75 + 0.25 * V5. DragIndex 180, V5 = 0.6, gives
                ' 3.9.
                Time_Value = FuelDrag100_Values(8) + (G3_Values(8) - FuelDrag100_Values(8)) * V5
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then

                Time_Value = Interpolate(4.0, 0.5, ClimbIndex, FuelDrag100_Values(8), G3_Values(8), FuelDrag100_Values(9), G3_Values(9), V5)

            ElseIf ClimbIndex = 4.5 Then

                ' At climb index 4.5 the time is 4.2 + 0.3 * V5. DragIndex 160 gives 4.26.
                Time_Value = FuelDrag100_Values(9) + (G3_Values(9) - FuelDrag100_Values(9)) * V5

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then

                Time_Value = Interpolate(4.5, 0.5, ClimbIndex, FuelDrag100_Values(9), G3_Values(9), FuelDrag100_Values(10), G3_Values(10), V5)

            ElseIf ClimbIndex = 5.0 Then
                ' At climb index 5 the time is 4.6 + 0.4 * V5. DragIndex 180 gives 4.84.
                Time_Value = FuelDrag100_Values(10) + (G3_Values(10) - FuelDrag100_Values(10)) * V5

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Time_Value = Interpolate(5.0, 0.5, ClimbIndex, FuelDrag100_Values(10), G3_Values(10), FuelDrag100_Values(11), G3_Values(11), V5)

            ElseIf ClimbIndex = 5.5 Then
                ' DragIndex 170 at ClimbIndex 5.5 gives 5.2 + (5.5 - 5.2) * 0.4 = 5.32.
                Time_Value = FuelDrag100_Values(11) + (G3_Values(11) - FuelDrag100_Values(11)) * V5

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' The two curves swap order across this interval. At climb index 5.5 the 200 curve
                ' is above (5.5 against 5.2), and at 6 it is below (5.5 against 5.6). The values
                ' passed are 5.2, 5.5, 5.6 and 5.5.
                Time_Value = Interpolate(5.5, 0.5, ClimbIndex, FuelDrag100_Values(11), G3_Values(11), FuelDrag100_Values(12), G3_Values(12), V5)

            ElseIf ClimbIndex = 6 Then
                ' At climb index 6 the higher-drag slot (5.5) is below the lower-drag slot (5.6),
                ' so V5 pulls the time down. DragIndex 170 gives 5.6 - 0.1 * 0.4 = 5.56.
                Time_Value = FuelDrag100_Values(12) + (G3_Values(12) - FuelDrag100_Values(12)) * V5

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then

                Time_Value = Interpolate(6.0, 0.5, ClimbIndex, FuelDrag100_Values(12), G3_Values(12), FuelDrag100_Values(13), G3_Values(13), V5)

            ElseIf ClimbIndex = 6.5 Then
                ' From climb index 6.5 on both curves are flat, 6.1 and 5.5, so every exact point
                ' gives 6.1 - 0.6 * V5. DragIndex 170 gives 5.86.
                Time_Value = FuelDrag100_Values(13) + ((G3_Values(13) - FuelDrag100_Values(13)) * V5)

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Time_Value = Interpolate(6.5, 0.5, ClimbIndex, FuelDrag100_Values(13), G3_Values(13), FuelDrag100_Values(14), G3_Values(14), V5)

            ElseIf ClimbIndex = 7 Then
                Time_Value = FuelDrag100_Values(14) + ((G3_Values(14) - FuelDrag100_Values(14)) * V5)

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Time_Value = Interpolate(7.0, 0.5, ClimbIndex, FuelDrag100_Values(14), G3_Values(14), FuelDrag100_Values(15), G3_Values(15), V5)

            ElseIf ClimbIndex = 7.5 Then

                Time_Value = FuelDrag100_Values(15) + ((G3_Values(15) - FuelDrag100_Values(15)) * V5)

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then

                Time_Value = Interpolate(7.5, 0.5, ClimbIndex, FuelDrag100_Values(15), G3_Values(15), FuelDrag100_Values(16), G3_Values(16), V5)

            ElseIf ClimbIndex = 8 Then

                Time_Value = FuelDrag100_Values(16) + ((G3_Values(16) - FuelDrag100_Values(16)) * V5)

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then

                Time_Value = Interpolate(8.0, 0.5, ClimbIndex, FuelDrag100_Values(16), G3_Values(16), FuelDrag100_Values(17), G3_Values(17), V5)

            ElseIf ClimbIndex = 8.5 Then
                Time_Value = FuelDrag100_Values(17) + ((G3_Values(17) - FuelDrag100_Values(17)) * V5)

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then

                Time_Value = Interpolate(8.5, 0.5, ClimbIndex, FuelDrag100_Values(17), G3_Values(17), FuelDrag100_Values(18), G3_Values(18), V5)

            ElseIf ClimbIndex = 9 Then
                Time_Value = FuelDrag100_Values(18) + ((G3_Values(18) - FuelDrag100_Values(18)) * V5)

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then

                Time_Value = Interpolate(9.0, 0.5, ClimbIndex, FuelDrag100_Values(18), G3_Values(18), FuelDrag100_Values(19), G3_Values(19), V5)

            ElseIf ClimbIndex = 9.5 Then

                Time_Value = FuelDrag100_Values(19) + ((G3_Values(19) - FuelDrag100_Values(19)) * V5)

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Time_Value = Interpolate(9.5, 0.5, ClimbIndex, FuelDrag100_Values(19), G3_Values(19), FuelDrag100_Values(20), G3_Values(20), V5)

            ElseIf ClimbIndex = 10 Then

                Time_Value = FuelDrag100_Values(20) + ((G3_Values(20) - FuelDrag100_Values(20)) * V5)

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then

                Time_Value = Interpolate(10.0, 0.5, ClimbIndex, FuelDrag100_Values(20), G3_Values(20), FuelDrag100_Values(21), G3_Values(21), V5)

            ElseIf ClimbIndex = 10.5 Then

                Time_Value = FuelDrag100_Values(21) + ((G3_Values(21) - FuelDrag100_Values(21)) * V5)

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then

                Time_Value = Interpolate(10.5, 0.5, ClimbIndex, FuelDrag100_Values(21), G3_Values(21), FuelDrag100_Values(22), G3_Values(22), V5)

            ElseIf ClimbIndex = 11 Then

                Time_Value = FuelDrag100_Values(22) + ((G3_Values(22) - FuelDrag100_Values(22)) * V5)

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then

                Time_Value = Interpolate(11.0, 0.5, ClimbIndex, FuelDrag100_Values(22), G3_Values(22), FuelDrag100_Values(23), G3_Values(23), V5)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = FuelDrag100_Values(23) + ((G3_Values(23) - FuelDrag100_Values(23)) * V5)

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then

                Time_Value = Interpolate(11.5, 0.5, ClimbIndex, FuelDrag100_Values(23), G3_Values(23), FuelDrag100_Values(24), G3_Values(24), V5)

            ElseIf ClimbIndex = 12 Then
                Time_Value = FuelDrag100_Values(24) + ((G3_Values(24) - FuelDrag100_Values(24)) * V5)

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then

                Time_Value = Interpolate(12.0, 0.5, ClimbIndex, FuelDrag100_Values(24), G3_Values(24), FuelDrag100_Values(25), G3_Values(25), V5)

            ElseIf ClimbIndex = 12.5 Then
                Time_Value = FuelDrag100_Values(25) + ((G3_Values(25) - FuelDrag100_Values(25)) * V5)

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then

                Time_Value = Interpolate(12.5, 0.5, ClimbIndex, FuelDrag100_Values(25), G3_Values(25), FuelDrag100_Values(26), G3_Values(26), V5)

            ElseIf ClimbIndex = 13 Then
                ' At climb index 13 DragIndex 199, V5 = 0.98, gives 6.1 - 0.6 * 0.98 = 5.512, just
                ' above the drag index 200 value of 5.5.
                Time_Value = FuelDrag100_Values(26) + ((G3_Values(26) - FuelDrag100_Values(26)) * V5)
            End If

        ElseIf DragIndex = 200 Then

            ' Drag index 200 reads G3_Values alone, using the same z line.
            If ClimbIndex = 0 Then
                ' Drag index 200 reads G3_Values alone. It is where the spacing between curves
                ' changes from 50 to 100.
                Time_Value = G3_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                z = (ClimbIndex - 0) / 0.5
                Time_Value = G3_Values(0) - ((G3_Values(0) - G3_Values(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                Time_Value = G3_Values(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                z = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.8 gives z = 0.6 and a time of 0.5 + 0.5 * 0.6 = 0.8, equal to the
                ' climb index as on the rest of this curve below 5.5.
                Time_Value = G3_Values(1) - ((G3_Values(1) - G3_Values(2)) * z)
            ElseIf ClimbIndex = 1 Then
                Time_Value = G3_Values(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                z = (ClimbIndex - 1.0) / 0.5
                Time_Value = G3_Values(2) - ((G3_Values(2) - G3_Values(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = G3_Values(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                Time_Value = G3_Values(3) - ((G3_Values(3) - G3_Values(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = G3_Values(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.2 gives z = 0.4 and a time of 2.0 + 0.5 * 0.4 = 2.2. On this curve
                ' the time equals the climb index up to 5.5.
                Time_Value = G3_Values(4) - ((G3_Values(4) - G3_Values(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = G3_Values(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                Time_Value = G3_Values(5) - ((G3_Values(5) - G3_Values(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = G3_Values(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                Time_Value = G3_Values(6) - ((G3_Values(6) - G3_Values(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = G3_Values(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                Time_Value = G3_Values(7) - ((G3_Values(7) - G3_Values(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = G3_Values(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                Time_Value = G3_Values(8) - ((G3_Values(8) - G3_Values(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = G3_Values(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.8 gives z = 0.6 and a time of 4.5 + 0.5 * 0.6 = 4.8.
                Time_Value = G3_Values(9) - ((G3_Values(9) - G3_Values(10)) * z)
            ElseIf ClimbIndex = 5 Then
                Time_Value = G3_Values(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                ' ClimbIndex 5.3 gives z = 0.6 and a time of 5.0 + 0.5 * 0.6 = 5.3. This is the
                ' last interval where the time follows the climb index.
                Time_Value = G3_Values(10) - ((G3_Values(10) - G3_Values(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = G3_Values(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                ' From climb index 5.5 on both ends of every interval hold 5.5, so z has no
                ' effect.
                Time_Value = G3_Values(11) - ((G3_Values(11) - G3_Values(12)) * z)
            ElseIf ClimbIndex = 6 Then
                Time_Value = G3_Values(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                Time_Value = G3_Values(12) - ((G3_Values(12) - G3_Values(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = G3_Values(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                Time_Value = G3_Values(13) - ((G3_Values(13) - G3_Values(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = G3_Values(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                Time_Value = G3_Values(14) - ((G3_Values(14) - G3_Values(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = G3_Values(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                Time_Value = G3_Values(15) - ((G3_Values(15) - G3_Values(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = G3_Values(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                Time_Value = G3_Values(16) - ((G3_Values(16) - G3_Values(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = G3_Values(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                Time_Value = G3_Values(17) - ((G3_Values(17) - G3_Values(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = G3_Values(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                Time_Value = G3_Values(18) - ((G3_Values(18) - G3_Values(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = G3_Values(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                Time_Value = G3_Values(19) - ((G3_Values(19) - G3_Values(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = G3_Values(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = G3_Values(20) - ((G3_Values(20) - G3_Values(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = G3_Values(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = G3_Values(21) - ((G3_Values(21) - G3_Values(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = G3_Values(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = G3_Values(22) - ((G3_Values(22) - G3_Values(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = G3_Values(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = G3_Values(23) - ((G3_Values(23) - G3_Values(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = G3_Values(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = G3_Values(24) - ((G3_Values(24) - G3_Values(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = G3_Values(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                Time_Value = G3_Values(25) - ((G3_Values(25) - G3_Values(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Drag index 200 at climb index 13 returns 5.5, the lowest value any of the seven
                ' curves holds at that point.
                Time_Value = G3_Values(26)
            End If

        ElseIf DragIndex > 200 And DragIndex < 300 Then

            ' Each whole step of DragIndex moves V5 by 0.01 in this branch, half the 0.02 of the
            ' branches below 200; 201 gives 0.01 and 299 gives 0.99.
            Dim V5 As Double
            ' Curves 200, 300 and 400 are 100 apart, not 50 like the curves below 200, so the
            ' divisor here is 100. DragIndex 250 gives (250 - 200) / 100 = 0.5. A divisor of 50
            ' would give 1.0 at 250, and values above 1.0 beyond it would push the blend past the
            ' 300 curve.
            V5 = (DragIndex - 200) / 100

            ' Both curves hold 0.0 at climb index 0, so no blend is needed.
            If ClimbIndex = 0 Then
                Time_Value = G3_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Here the lower-drag curve is G3_Values and the higher-drag curve is G4_Values,
                ' with V5 on the 100 span.
                Time_Value = Interpolate(0.0, 0.5, ClimbIndex, G3_Values(0), G4_Values(0), G3_Values(1), G4_Values(1), V5)

            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 250 at ClimbIndex 0.5 gives 0.5 + (0.6 - 0.5) * 0.5 = 0.55.
                Time_Value = G3_Values(1) + (G4_Values(1) - G3_Values(1)) * V5

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Between climb index 0.5 and 1 the values passed are 0.5 and 0.6 at the lower
                ' grid point and 1.0 and 1.1 at the upper one.
                Time_Value = Interpolate(0.5, 0.5, ClimbIndex, G3_Values(1), G4_Values(1), G3_Values(2), G4_Values(2), V5)

            ElseIf ClimbIndex = 1.0 Then
                ' At climb index 1 the time is 1.0 + 0.1 * V5. DragIndex 280, V5 = 0.8, gives
                ' 1.08.
                Time_Value = G3_Values(2) + (G4_Values(2) - G3_Values(2)) * V5

            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time_Value = Interpolate(1.0, 0.5, ClimbIndex, G3_Values(2), G4_Values(2), G3_Values(3), G4_Values(3), V5)

            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the time is 1.5 + 0.1 * V5. DragIndex 240, V5 = 0.4, gives
                ' 1.54.
                Time_Value = G3_Values(3) + (G4_Values(3) - G3_Values(3)) * V5

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Time_Value = Interpolate(1.5, 0.5, ClimbIndex, G3_Values(3), G4_Values(3), G3_Values(4), G4_Values(4), V5)

            ElseIf ClimbIndex = 2.0 Then
                ' DragIndex 250 at ClimbIndex 2 gives 2.0 + (2.25 - 2.0) * 0.5 = 2.125.
                Time_Value = G3_Values(4) + (G4_Values(4) - G3_Values(4)) * V5

            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                ' Between climb index 2 and 2.5 the values passed are 2.0 and 2.25 at the lower
                ' grid point and 2.5 and 2.8 at the upper one.
                Time_Value = Interpolate(2.0, 0.5, ClimbIndex, G3_Values(4), G4_Values(4), G3_Values(5), G4_Values(5), V5)

            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the time is 2.5 + 0.3 * V5. DragIndex 250 gives 2.65.
                Time_Value = G3_Values(5) + (G4_Values(5) - G3_Values(5)) * V5

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Time_Value = Interpolate(2.5, 0.5, ClimbIndex, G3_Values(5), G4_Values(5), G3_Values(6), G4_Values(6), V5)

            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the time is 3.0 + 0.5 * V5. DragIndex 220, V5 = 0.2, gives 3.1.
                Time_Value = G3_Values(6) + (G4_Values(6) - G3_Values(6)) * V5

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Time_Value = Interpolate(3.0, 0.5, ClimbIndex, G3_Values(6), G4_Values(6), G3_Values(7), G4_Values(7), V5)

            ElseIf ClimbIndex = 3.5 Then
                ' At climb index 3.5 the time is 3.5 + 0.7 * V5. DragIndex 250 gives 3.85.
                Time_Value = G3_Values(7) + (G4_Values(7) - G3_Values(7)) * V5

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Time_Value = Interpolate(3.5, 0.5, ClimbIndex, G3_Values(7), G4_Values(7), G3_Values(8), G4_Values(8), V5)

            ElseIf ClimbIndex = 4 Then
                ' At climb index 4 the time is 4.0 + 0.75 * V5. DragIndex 260, V5 = 0.6, gives
                ' 4.45.
                Time_Value = G3_Values(8) + (G4_Values(8) - G3_Values(8)) * V5

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Time_Value = Interpolate(4.0, 0.5, ClimbIndex, G3_Values(8), G4_Values(8), G3_Values(9), G4_Values(9), V5)

            ElseIf ClimbIndex = 4.5 Then
                ' At climb index 4.5 the time is 4.5 + 0.9 * V5. DragIndex 250 gives 4.95.
                Time_Value = G3_Values(9) + (G4_Values(9) - G3_Values(9)) * V5

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Time_Value = Interpolate(4.5, 0.5, ClimbIndex, G3_Values(9), G4_Values(9), G3_Values(10), G4_Values(10), V5)

            ElseIf ClimbIndex = 5 Then
                ' At climb index 5 the two curves are 1.2 apart, the widest gap in this branch,
                ' because the 300 curve has already capped at 6.2. DragIndex 250 gives 5.0 + 1.2 *
                ' 0.5 = 5.6.
                Time_Value = G3_Values(10) + (G4_Values(10) - G3_Values(10)) * V5

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ' Across this interval the higher-drag values are 6.2 at both ends, while the
                ' lower-drag values rise from 5.0 to 5.5.
                Time_Value = Interpolate(5.0, 0.5, ClimbIndex, G3_Values(10), G4_Values(10), G3_Values(11), G4_Values(11), V5)

            ElseIf ClimbIndex = 5.5 Then
                ' From climb index 5.5 on both curves are flat, 5.5 and 6.2, so every exact point
                ' gives 5.5 + 0.7 * V5. DragIndex 250 gives 5.85.
                Time_Value = G3_Values(11) + (G4_Values(11) - G3_Values(11)) * V5

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Time_Value = Interpolate(5.5, 0.5, ClimbIndex, G3_Values(11), G4_Values(11), G3_Values(12), G4_Values(12), V5)

            ElseIf ClimbIndex = 6 Then
                Time_Value = G3_Values(12) + (G4_Values(12) - G3_Values(12)) * V5

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Time_Value = Interpolate(6.0, 0.5, ClimbIndex, G3_Values(12), G4_Values(12), G3_Values(13), G4_Values(13), V5)

            ElseIf ClimbIndex = 6.5 Then
                Time_Value = G3_Values(13) + (G4_Values(13) - G3_Values(13)) * V5

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Time_Value = Interpolate(6.5, 0.5, ClimbIndex, G3_Values(13), G4_Values(13), G3_Values(14), G4_Values(14), V5)

            ElseIf ClimbIndex = 7 Then
                Time_Value = G3_Values(14) + (G4_Values(14) - G3_Values(14)) * V5

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Time_Value = Interpolate(7.0, 0.5, ClimbIndex, G3_Values(14), G4_Values(14), G3_Values(15), G4_Values(15), V5)

            ElseIf ClimbIndex = 7.5 Then
                Time_Value = G3_Values(15) + (G4_Values(15) - G3_Values(15)) * V5

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Time_Value = Interpolate(7.5, 0.5, ClimbIndex, G3_Values(15), G4_Values(15), G3_Values(16), G4_Values(16), V5)

            ElseIf ClimbIndex = 8 Then
                Time_Value = G3_Values(16) + (G4_Values(16) - G3_Values(16)) * V5

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Time_Value = Interpolate(8.0, 0.5, ClimbIndex, G3_Values(16), G4_Values(16), G3_Values(17), G4_Values(17), V5)

            ElseIf ClimbIndex = 8.5 Then
                Time_Value = G3_Values(17) + (G4_Values(17) - G3_Values(17)) * V5

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Time_Value = Interpolate(8.5, 0.5, ClimbIndex, G3_Values(17), G4_Values(17), G3_Values(18), G4_Values(18), V5)

            ElseIf ClimbIndex = 9 Then
                Time_Value = G3_Values(18) + (G4_Values(18) - G3_Values(18)) * V5

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Time_Value = Interpolate(9.0, 0.5, ClimbIndex, G3_Values(18), G4_Values(18), G3_Values(19), G4_Values(19), V5)

            ElseIf ClimbIndex = 9.5 Then
                Time_Value = G3_Values(19) + (G4_Values(19) - G3_Values(19)) * V5

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Time_Value = Interpolate(9.5, 0.5, ClimbIndex, G3_Values(19), G4_Values(19), G3_Values(20), G4_Values(20), V5)

            ElseIf ClimbIndex = 10 Then
                Time_Value = G3_Values(20) + (G4_Values(20) - G3_Values(20)) * V5

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Time_Value = Interpolate(10.0, 0.5, ClimbIndex, G3_Values(20), G4_Values(20), G3_Values(21), G4_Values(21), V5)

            ElseIf ClimbIndex = 10.5 Then
                Time_Value = G3_Values(21) + (G4_Values(21) - G3_Values(21)) * V5

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Time_Value = Interpolate(10.5, 0.5, ClimbIndex, G3_Values(21), G4_Values(21), G3_Values(22), G4_Values(22), V5)

            ElseIf ClimbIndex = 11 Then
                Time_Value = G3_Values(22) + (G4_Values(22) - G3_Values(22)) * V5

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Time_Value = Interpolate(11.0, 0.5, ClimbIndex, G3_Values(22), G4_Values(22), G3_Values(23), G4_Values(23), V5)

            ElseIf ClimbIndex = 11.5 Then
                Time_Value = G3_Values(23) + (G4_Values(23) - G3_Values(23)) * V5

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Time_Value = Interpolate(11.5, 0.5, ClimbIndex, G3_Values(23), G4_Values(23), G3_Values(24), G4_Values(24), V5)

            ElseIf ClimbIndex = 12 Then
                Time_Value = G3_Values(24) + (G4_Values(24) - G3_Values(24)) * V5

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Time_Value = Interpolate(12.0, 0.5, ClimbIndex, G3_Values(24), G4_Values(24), G3_Values(25), G4_Values(25), V5)

            ElseIf ClimbIndex = 12.5 Then
                Time_Value = G3_Values(25) + (G4_Values(25) - G3_Values(25)) * V5

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Time_Value = Interpolate(12.5, 0.5, ClimbIndex, G3_Values(25), G4_Values(25), G3_Values(26), G4_Values(26), V5)

            ElseIf ClimbIndex = 13 Then
                ' At climb index 13 DragIndex 299, V5 = 0.99, gives 5.5 + 0.7 * 0.99 = 6.193, just
                ' under the drag index 300 value of 6.2.
                Time_Value = G3_Values(26) + (G4_Values(26) - G3_Values(26)) * V5
            End If

        ElseIf DragIndex = 300 Then

            ' Drag index 300 reads G4_Values alone, using the same z line.
            If ClimbIndex = 0 Then
                ' Drag index 300 reads G4_Values alone. It is the lower end of the last blend,
                ' whose span is also 100.
                Time_Value = G4_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                z = (ClimbIndex - 0) / 0.5
                Time_Value = G4_Values(0) - ((G4_Values(0) - G4_Values(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                Time_Value = G4_Values(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                z = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.9 gives z = 0.8 and a time of 0.6 + 0.5 * 0.8 = 1.0.
                Time_Value = G4_Values(1) - ((G4_Values(1) - G4_Values(2)) * z)
            ElseIf ClimbIndex = 1 Then
                Time_Value = G4_Values(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                z = (ClimbIndex - 1.0) / 0.5
                Time_Value = G4_Values(2) - ((G4_Values(2) - G4_Values(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = G4_Values(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                Time_Value = G4_Values(3) - ((G4_Values(3) - G4_Values(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = G4_Values(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                Time_Value = G4_Values(4) - ((G4_Values(4) - G4_Values(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = G4_Values(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                ' ClimbIndex 2.8 gives z = 0.6 and a time of 2.8 + 0.7 * 0.6 = 3.22.
                Time_Value = G4_Values(5) - ((G4_Values(5) - G4_Values(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = G4_Values(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                Time_Value = G4_Values(6) - ((G4_Values(6) - G4_Values(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = G4_Values(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.9 gives z = 0.8 and a time of 4.2 + 0.55 * 0.8 = 4.64.
                Time_Value = G4_Values(7) - ((G4_Values(7) - G4_Values(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = G4_Values(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                Time_Value = G4_Values(8) - ((G4_Values(8) - G4_Values(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = G4_Values(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.7 gives z = 0.4 and a time of 5.4 - (5.4 - 6.2) * 0.4 = 5.72. From
                ' climb index 5 on the curve stays at 6.2.
                Time_Value = G4_Values(9) - ((G4_Values(9) - G4_Values(10)) * z)
            ElseIf ClimbIndex = 5 Then
                Time_Value = G4_Values(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                Time_Value = G4_Values(10) - ((G4_Values(10) - G4_Values(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = G4_Values(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                Time_Value = G4_Values(11) - ((G4_Values(11) - G4_Values(12)) * z)
            ElseIf ClimbIndex = 6 Then
                Time_Value = G4_Values(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                Time_Value = G4_Values(12) - ((G4_Values(12) - G4_Values(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = G4_Values(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                Time_Value = G4_Values(13) - ((G4_Values(13) - G4_Values(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = G4_Values(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                Time_Value = G4_Values(14) - ((G4_Values(14) - G4_Values(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = G4_Values(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                Time_Value = G4_Values(15) - ((G4_Values(15) - G4_Values(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = G4_Values(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                Time_Value = G4_Values(16) - ((G4_Values(16) - G4_Values(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = G4_Values(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                Time_Value = G4_Values(17) - ((G4_Values(17) - G4_Values(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = G4_Values(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                Time_Value = G4_Values(18) - ((G4_Values(18) - G4_Values(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = G4_Values(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                Time_Value = G4_Values(19) - ((G4_Values(19) - G4_Values(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = G4_Values(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = G4_Values(20) - ((G4_Values(20) - G4_Values(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = G4_Values(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = G4_Values(21) - ((G4_Values(21) - G4_Values(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = G4_Values(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = G4_Values(22) - ((G4_Values(22) - G4_Values(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = G4_Values(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = G4_Values(23) - ((G4_Values(23) - G4_Values(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = G4_Values(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = G4_Values(24) - ((G4_Values(24) - G4_Values(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = G4_Values(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                Time_Value = G4_Values(25) - ((G4_Values(25) - G4_Values(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Drag index 300 at climb index 13 returns 6.2.
                Time_Value = G4_Values(26)
            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then

            ' For DragIndex 301 to 399, V5 runs from 0.01 to 0.99. No blend lies above this one,
            ' so the divisor 100 is only ever applied here and in the 200 to 300 branch.
            Dim V5 As Double
            ' V5 is measured from the 300 curve over the 100 span. DragIndex 350 gives (350 - 300)
            ' / 100 = 0.5.
            V5 = (DragIndex - 300) / 100

            ' Both curves hold 0.0 at climb index 0, so no blend is needed.
            If ClimbIndex = 0 Then
                Time_Value = G4_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Here the lower-drag curve is G4_Values and the higher-drag curve is G5_Values.
                Time_Value = Interpolate(0.0, 0.5, ClimbIndex, G4_Values(0), G5_Values(0), G4_Values(1), G5_Values(1), V5)

            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 350 at ClimbIndex 0.5 gives 0.6 + (0.7 - 0.6) * 0.5 = 0.65.
                Time_Value = G4_Values(1) + (G5_Values(1) - G4_Values(1)) * V5

            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Between climb index 0.5 and 1 the values passed are 0.6 and 0.7 at the lower
                ' grid point and 1.1 and 1.25 at the upper one.
                Time_Value = Interpolate(0.5, 0.5, ClimbIndex, G4_Values(1), G5_Values(1), G4_Values(2), G5_Values(2), V5)

            ElseIf ClimbIndex = 1.0 Then
                ' At climb index 1 the time is 1.1 + 0.15 * V5. DragIndex 320, V5 = 0.2, gives
                ' 1.13.
                Time_Value = G4_Values(2) + (G5_Values(2) - G4_Values(2)) * V5

            ElseIf ClimbIndex > 1.0 And ClimbIndex < 1.5 Then
                Time_Value = Interpolate(1.0, 0.5, ClimbIndex, G4_Values(2), G5_Values(2), G4_Values(3), G5_Values(3), V5)

            ElseIf ClimbIndex = 1.5 Then
                ' At climb index 1.5 the time is 1.6 + 0.4 * V5. DragIndex 350 gives 1.8.
                Time_Value = G4_Values(3) + (G5_Values(3) - G4_Values(3)) * V5

            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Time_Value = Interpolate(1.5, 0.5, ClimbIndex, G4_Values(3), G5_Values(3), G4_Values(4), G5_Values(4), V5)

            ElseIf ClimbIndex = 2.0 Then
                ' At climb index 2 the time is 2.25 + 0.45 * V5. DragIndex 380, V5 = 0.8, gives
                ' 2.61.
                Time_Value = G4_Values(4) + (G5_Values(4) - G4_Values(4)) * V5

            ElseIf ClimbIndex > 2.0 And ClimbIndex < 2.5 Then
                Time_Value = Interpolate(2.0, 0.5, ClimbIndex, G4_Values(4), G5_Values(4), G4_Values(5), G5_Values(5), V5)

            ElseIf ClimbIndex = 2.5 Then
                ' At climb index 2.5 the time is 2.8 + 0.6 * V5. DragIndex 350 gives 3.1.
                Time_Value = G4_Values(5) + (G5_Values(5) - G4_Values(5)) * V5

            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Time_Value = Interpolate(2.5, 0.5, ClimbIndex, G4_Values(5), G5_Values(5), G4_Values(6), G5_Values(6), V5)

            ElseIf ClimbIndex = 3 Then
                ' At climb index 3 the time is 3.5 + 0.75 * V5. DragIndex 320 gives 3.65.
                Time_Value = G4_Values(6) + (G5_Values(6) - G4_Values(6)) * V5

            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Time_Value = Interpolate(3.0, 0.5, ClimbIndex, G4_Values(6), G5_Values(6), G4_Values(7), G5_Values(7), V5)

            ElseIf ClimbIndex = 3.5 Then
                ' At climb index 3.5 the time is 4.2 + 0.8 * V5. DragIndex 350 gives 4.6.
                Time_Value = G4_Values(7) + (G5_Values(7) - G4_Values(7)) * V5

            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Time_Value = Interpolate(3.5, 0.5, ClimbIndex, G4_Values(7), G5_Values(7), G4_Values(8), G5_Values(8), V5)

            ElseIf ClimbIndex = 4 Then
                ' At climb index 4 the gap is a full 1.0, so the time is 4.75 + V5. DragIndex 350
                ' gives 5.25.
                Time_Value = G4_Values(8) + (G5_Values(8) - G4_Values(8)) * V5

            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Time_Value = Interpolate(4.0, 0.5, ClimbIndex, G4_Values(8), G5_Values(8), G4_Values(9), G5_Values(9), V5)

            ElseIf ClimbIndex = 4.5 Then
                ' At climb index 4.5 the gap peaks at 1.1, because the 400 curve has capped at 6.5
                ' while the 300 curve is still at 5.4. DragIndex 350 gives 5.95.
                Time_Value = G4_Values(9) + (G5_Values(9) - G4_Values(9)) * V5

            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ' Across this interval the higher-drag values are 6.5 at both ends, while the
                ' lower-drag values rise from 5.4 to 6.2.
                Time_Value = Interpolate(4.5, 0.5, ClimbIndex, G4_Values(9), G5_Values(9), G4_Values(10), G5_Values(10), V5)

            ElseIf ClimbIndex = 5 Then
                ' From climb index 5 on both curves are flat, 6.2 and 6.5, so every exact point
                ' gives 6.2 + 0.3 * V5. DragIndex 350 gives 6.35.
                Time_Value = G4_Values(10) + (G5_Values(10) - G4_Values(10)) * V5

            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Time_Value = Interpolate(5.0, 0.5, ClimbIndex, G4_Values(10), G5_Values(10), G4_Values(11), G5_Values(11), V5)

            ElseIf ClimbIndex = 5.5 Then
                Time_Value = G4_Values(11) + (G5_Values(11) - G4_Values(11)) * V5

            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Time_Value = Interpolate(5.5, 0.5, ClimbIndex, G4_Values(11), G5_Values(11), G4_Values(12), G5_Values(12), V5)

            ElseIf ClimbIndex = 6 Then
                Time_Value = G4_Values(12) + (G5_Values(12) - G4_Values(12)) * V5

            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Time_Value = Interpolate(6.0, 0.5, ClimbIndex, G4_Values(12), G5_Values(12), G4_Values(13), G5_Values(13), V5)

            ElseIf ClimbIndex = 6.5 Then
                Time_Value = G4_Values(13) + (G5_Values(13) - G4_Values(13)) * V5

            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Time_Value = Interpolate(6.5, 0.5, ClimbIndex, G4_Values(13), G5_Values(13), G4_Values(14), G5_Values(14), V5)

            ElseIf ClimbIndex = 7 Then
                Time_Value = G4_Values(14) + (G5_Values(14) - G4_Values(14)) * V5

            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Time_Value = Interpolate(7.0, 0.5, ClimbIndex, G4_Values(14), G5_Values(14), G4_Values(15), G5_Values(15), V5)

            ElseIf ClimbIndex = 7.5 Then
                Time_Value = G4_Values(15) + (G5_Values(15) - G4_Values(15)) * V5

            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Time_Value = Interpolate(7.5, 0.5, ClimbIndex, G4_Values(15), G5_Values(15), G4_Values(16), G5_Values(16), V5)

            ElseIf ClimbIndex = 8 Then
                Time_Value = G4_Values(16) + (G5_Values(16) - G4_Values(16)) * V5

            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Time_Value = Interpolate(8.0, 0.5, ClimbIndex, G4_Values(16), G5_Values(16), G4_Values(17), G5_Values(17), V5)

            ElseIf ClimbIndex = 8.5 Then
                Time_Value = G4_Values(17) + (G5_Values(17) - G4_Values(17)) * V5

            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Time_Value = Interpolate(8.5, 0.5, ClimbIndex, G4_Values(17), G5_Values(17), G4_Values(18), G5_Values(18), V5)

            ElseIf ClimbIndex = 9 Then
                Time_Value = G4_Values(18) + (G5_Values(18) - G4_Values(18)) * V5

            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Time_Value = Interpolate(9.0, 0.5, ClimbIndex, G4_Values(18), G5_Values(18), G4_Values(19), G5_Values(19), V5)

            ElseIf ClimbIndex = 9.5 Then
                Time_Value = G4_Values(19) + (G5_Values(19) - G4_Values(19)) * V5

            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Time_Value = Interpolate(9.5, 0.5, ClimbIndex, G4_Values(19), G5_Values(19), G4_Values(20), G5_Values(20), V5)

            ElseIf ClimbIndex = 10 Then
                Time_Value = G4_Values(20) + (G5_Values(20) - G4_Values(20)) * V5

            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Time_Value = Interpolate(10.0, 0.5, ClimbIndex, G4_Values(20), G5_Values(20), G4_Values(21), G5_Values(21), V5)

            ElseIf ClimbIndex = 10.5 Then
                Time_Value = G4_Values(21) + (G5_Values(21) - G4_Values(21)) * V5

            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Time_Value = Interpolate(10.5, 0.5, ClimbIndex, G4_Values(21), G5_Values(21), G4_Values(22), G5_Values(22), V5)

            ElseIf ClimbIndex = 11 Then
                Time_Value = G4_Values(22) + (G5_Values(22) - G4_Values(22)) * V5

            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Time_Value = Interpolate(11.0, 0.5, ClimbIndex, G4_Values(22), G5_Values(22), G4_Values(23), G5_Values(23), V5)

            ElseIf ClimbIndex = 11.5 Then
                Time_Value = G4_Values(23) + (G5_Values(23) - G4_Values(23)) * V5

            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Time_Value = Interpolate(11.5, 0.5, ClimbIndex, G4_Values(23), G5_Values(23), G4_Values(24), G5_Values(24), V5)

            ElseIf ClimbIndex = 12 Then
                Time_Value = G4_Values(24) + (G5_Values(24) - G4_Values(24)) * V5

            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Time_Value = Interpolate(12.0, 0.5, ClimbIndex, G4_Values(24), G5_Values(24), G4_Values(25), G5_Values(25), V5)

            ElseIf ClimbIndex = 12.5 Then
                Time_Value = G4_Values(25) + (G5_Values(25) - G4_Values(25)) * V5

            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Time_Value = Interpolate(12.5, 0.5, ClimbIndex, G4_Values(25), G5_Values(25), G4_Values(26), G5_Values(26), V5)

            ElseIf ClimbIndex = 13 Then
                ' At climb index 13 DragIndex 399, V5 = 0.99, gives 6.2 + 0.3 * 0.99 = 6.497, just
                ' under the drag index 400 value of 6.5.
                Time_Value = G4_Values(26) + (G5_Values(26) - G4_Values(26)) * V5
            End If

        ElseIf DragIndex = 400 Then

            ' Drag index 400 reads G5_Values alone, using the same z line. It is the highest drag
            ' index with a result other than 0.
            If ClimbIndex = 0 Then
                ' Drag index 400 reads G5_Values alone. Every exact branch, this one included,
                ' returns 0.0 at climb index 0.
                Time_Value = G5_Values(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                z = (ClimbIndex - 0) / 0.5
                Time_Value = G5_Values(0) - ((G5_Values(0) - G5_Values(1)) * z)
            ElseIf ClimbIndex = 0.5 Then
                Time_Value = G5_Values(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                z = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.75 gives z = 0.5 and a time of 0.7 + 0.55 * 0.5 = 0.975.
                Time_Value = G5_Values(1) - ((G5_Values(1) - G5_Values(2)) * z)
            ElseIf ClimbIndex = 1 Then
                Time_Value = G5_Values(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                z = (ClimbIndex - 1.0) / 0.5
                Time_Value = G5_Values(2) - ((G5_Values(2) - G5_Values(3)) * z)
            ElseIf ClimbIndex = 1.5 Then
                Time_Value = G5_Values(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                z = (ClimbIndex - 1.5) / 0.5
                Time_Value = G5_Values(3) - ((G5_Values(3) - G5_Values(4)) * z)
            ElseIf ClimbIndex = 2 Then
                Time_Value = G5_Values(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                z = (ClimbIndex - 2.0) / 0.5
                ' ClimbIndex 2.3 gives z = 0.6 and a time of 2.7 + 0.7 * 0.6 = 3.12.
                Time_Value = G5_Values(4) - ((G5_Values(4) - G5_Values(5)) * z)
            ElseIf ClimbIndex = 2.5 Then
                Time_Value = G5_Values(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                z = (ClimbIndex - 2.5) / 0.5
                Time_Value = G5_Values(5) - ((G5_Values(5) - G5_Values(6)) * z)
            ElseIf ClimbIndex = 3 Then
                Time_Value = G5_Values(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                z = (ClimbIndex - 3.0) / 0.5
                ' ClimbIndex 3.4 gives z = 0.8 and a time of 4.25 + 0.75 * 0.8 = 4.85.
                Time_Value = G5_Values(6) - ((G5_Values(6) - G5_Values(7)) * z)
            ElseIf ClimbIndex = 3.5 Then
                Time_Value = G5_Values(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                z = (ClimbIndex - 3.5) / 0.5
                Time_Value = G5_Values(7) - ((G5_Values(7) - G5_Values(8)) * z)
            ElseIf ClimbIndex = 4 Then
                Time_Value = G5_Values(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                z = (ClimbIndex - 4.0) / 0.5
                ' ClimbIndex 4.2 gives z = 0.4 and a time of 5.75 - (5.75 - 6.5) * 0.4 = 6.05.
                Time_Value = G5_Values(8) - ((G5_Values(8) - G5_Values(9)) * z)
            ElseIf ClimbIndex = 4.5 Then
                Time_Value = G5_Values(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                z = (ClimbIndex - 4.5) / 0.5
                ' From climb index 4.5 on both ends of every interval hold 6.5, so z has no
                ' effect.
                Time_Value = G5_Values(9) - ((G5_Values(9) - G5_Values(10)) * z)
            ElseIf ClimbIndex = 5 Then
                Time_Value = G5_Values(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                z = (ClimbIndex - 5.0) / 0.5
                Time_Value = G5_Values(10) - ((G5_Values(10) - G5_Values(11)) * z)
            ElseIf ClimbIndex = 5.5 Then
                Time_Value = G5_Values(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                z = (ClimbIndex - 5.5) / 0.5
                Time_Value = G5_Values(11) - ((G5_Values(11) - G5_Values(12)) * z)
            ElseIf ClimbIndex = 6 Then
                Time_Value = G5_Values(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                z = (ClimbIndex - 6.0) / 0.5
                Time_Value = G5_Values(12) - ((G5_Values(12) - G5_Values(13)) * z)
            ElseIf ClimbIndex = 6.5 Then
                Time_Value = G5_Values(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                z = (ClimbIndex - 6.5) / 0.5
                Time_Value = G5_Values(13) - ((G5_Values(13) - G5_Values(14)) * z)
            ElseIf ClimbIndex = 7 Then
                Time_Value = G5_Values(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                z = (ClimbIndex - 7.0) / 0.5
                Time_Value = G5_Values(14) - ((G5_Values(14) - G5_Values(15)) * z)
            ElseIf ClimbIndex = 7.5 Then
                Time_Value = G5_Values(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                z = (ClimbIndex - 7.5) / 0.5
                Time_Value = G5_Values(15) - ((G5_Values(15) - G5_Values(16)) * z)
            ElseIf ClimbIndex = 8 Then
                Time_Value = G5_Values(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                z = (ClimbIndex - 8.0) / 0.5
                Time_Value = G5_Values(16) - ((G5_Values(16) - G5_Values(17)) * z)
            ElseIf ClimbIndex = 8.5 Then
                Time_Value = G5_Values(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                z = (ClimbIndex - 8.5) / 0.5
                Time_Value = G5_Values(17) - ((G5_Values(17) - G5_Values(18)) * z)
            ElseIf ClimbIndex = 9 Then
                Time_Value = G5_Values(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                z = (ClimbIndex - 9.0) / 0.5
                Time_Value = G5_Values(18) - ((G5_Values(18) - G5_Values(19)) * z)
            ElseIf ClimbIndex = 9.5 Then
                Time_Value = G5_Values(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                z = (ClimbIndex - 9.5) / 0.5
                Time_Value = G5_Values(19) - ((G5_Values(19) - G5_Values(20)) * z)
            ElseIf ClimbIndex = 10 Then
                Time_Value = G5_Values(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                z = (ClimbIndex - 10) / 0.5
                Time_Value = G5_Values(20) - ((G5_Values(20) - G5_Values(21)) * z)
            ElseIf ClimbIndex = 10.5 Then
                Time_Value = G5_Values(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                z = (ClimbIndex - 10.5) / 0.5
                Time_Value = G5_Values(21) - ((G5_Values(21) - G5_Values(22)) * z)
            ElseIf ClimbIndex = 11 Then
                Time_Value = G5_Values(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                z = (ClimbIndex - 11) / 0.5
                Time_Value = G5_Values(22) - ((G5_Values(22) - G5_Values(23)) * z)
            ElseIf ClimbIndex = 11.5 Then
                Time_Value = G5_Values(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                z = (ClimbIndex - 11.5) / 0.5
                Time_Value = G5_Values(23) - ((G5_Values(23) - G5_Values(24)) * z)
            ElseIf ClimbIndex = 12 Then
                Time_Value = G5_Values(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                z = (ClimbIndex - 12) / 0.5
                Time_Value = G5_Values(24) - ((G5_Values(24) - G5_Values(25)) * z)
            ElseIf ClimbIndex = 12.5 Then
                Time_Value = G5_Values(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                z = (ClimbIndex - 12.5) / 0.5
                Time_Value = G5_Values(25) - ((G5_Values(25) - G5_Values(26)) * z)
            ElseIf ClimbIndex = 13 Then
                ' Climb index 13 is the last charted point. Anything above it matches nothing
                ' here, and the function returns 0.
                Time_Value = G5_Values(26)
            End If

        End If

        ' The correction is a percentage of the looked-up time, so it has to come after the table
        ' lookup. A 0 from an unmatched input stays 0. An ISA_Dev of exactly 0 skips both branches
        ' and leaves the charted time unchanged.
        If ISA_Dev < 0 Then
            ' Below standard, each unit of ISA_Dev takes off 0.08 percent: Time_Value / 100.0 is
            ' one percent of the time, and 8 * 0.01 is 0.08. For a time of 4.0 and ISA_Dev -10:
            ' 4.0 + 0.04 * (0.08 * -10) = 4.0 - 0.032 = 3.968. At ISA_Dev -1250 the factor reaches
            ' -100 percent and the time becomes 0. Anything colder gives a negative time.
            Time_Value = Time_Value + (Time_Value / 100.0 * ((8 * 0.01) * ISA_Dev))
        ElseIf ISA_Dev > 0 Then
            ' Above standard, each unit adds 0.5 percent, more than six times the cold-side rate,
            ' so equal deviations either side of standard do not cancel. For a time of 4.0 and
            ' ISA_Dev +10: 4.0 + 0.04 * (0.5 * 10) = 4.2. For 6.5 and +10 the result is 6.825.
            ' ISA_Dev is an Integer, so only whole-unit deviations arrive here. The arithmetic is
            ' all Double because 50 * 0.01 is already Double, so a large deviation cannot overflow
            ' an integer.
            Time_Value = Time_Value + (Time_Value / 100.0 * ((50 * 0.01) * ISA_Dev))
        End If

        ' The value comes back in the same units as the table values, with no rounding applied.
        Return Time_Value

    End Function

End Class
