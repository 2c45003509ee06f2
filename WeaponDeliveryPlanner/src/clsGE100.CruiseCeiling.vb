Partial Public Class clsGE100
    ''' <summary>
    ''' Returns the cruise ceiling for a gross weight in pounds and a drag index, by bilinear
    ''' interpolation in the charts below. The drag index picks two charts 50 apart, and the gross
    ''' weight picks two columns 4000 lb apart. Each Double blend is assigned to the Integer result,
    ''' so it is rounded to the nearest whole number, with halves going to the even number.
    ''' </summary>
    Public Function CruiseCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Double) As Integer
        ' ICCruise is the drag index 0 chart, and Alt_1 to Alt_8 are the charts for drag index 50
        ' to 400 in steps of 50. Element i of each array is the ceiling at 20000 + 4000*i lb, so
        ' element 7 is 48000 lb. Adding a weight column means widening all nine arrays and adding
        ' a weight arm to every drag branch.
        Dim ICCruise(7) As Integer
        ' In the exact-drag branches temp1 holds the weight fraction. In the between-drag branches
        ' it holds the drag fraction instead.
        Dim temp1 As Double

        ' As entered, no chart rises as weight increases, and at each weight no value rises as
        ' drag increases. So a blend always lies between the smallest and the largest of the
        ' corner values it uses.
        Dim Alt_1(7) As Integer
        ' Alt_2 holds the drag index 100 chart. It is the upper chart in the drag 50 to 100 blends
        ' and the lower chart in the drag 100 to 150 blends, so changing one of its entries moves
        ' results on both sides of drag 100.
        Dim Alt_2(7) As Integer
        ' Alt_3 holds the drag index 150 chart and has the same two roles around drag 150. It is
        ' the target of the blends from Alt_2 and the starting chart of the blends toward Alt_4.
        Dim Alt_3(7) As Integer
        ' Alt_4 holds the drag index 200 chart. It is read by the exact drag 200 branch and by the
        ' two blend branches on either side of drag 200.
        Dim Alt_4(7) As Integer
        ' Alt_5 holds the drag index 250 chart. In drag order it is the first chart that still
        ' falls between 44000 and 48000 lb, from 26500 to 25600. Every lighter-drag chart is flat
        ' over that span.
        Dim Alt_5(7) As Integer
        ' Alt_6 holds the drag index 300 chart. It is the first chart that stays flat from 20000
        ' all the way to 28000 lb.
        Dim Alt_6(7) As Integer
        ' Alt_7 holds the drag index 350 chart. It is read by the drag 300 to 350 blends, the
        ' exact drag 350 branch and the drag 350 to 400 blends.
        Dim Alt_7(7) As Integer
        ' Alt_8 holds the drag index 400 chart, the last one. It is reached only through the drag
        ' 350 to 400 blends and the exact drag 400 branch, since no branch blends beyond it.
        Dim Alt_8(7) As Integer

        ' This stays 0 unless one of the weight arms below matches, which is how an out-of-range
        ' weight or drag index reports no ceiling.
        CruiseCeiling = 0

        '  Initialize drag index 0 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        ICCruise(0) = 51900
        ' From 20000 to 24000 lb the drag 0 ceiling falls 3800 ft, so each 1000 lb of a blend in
        ' that span takes off 950 ft. For example, 21000 lb gives 51900 - 3800*0.25 = 50950.
        ICCruise(1) = 48100
        ' The 24000 to 28000 lb span at drag 0 falls 3100 ft. For example, 26000 lb gives 48100 -
        ' 3100*0.5 = 46550.
        ICCruise(2) = 45000
        ' This is the last falling span of the drag 0 chart, a 2800 ft drop. For example, 30000 lb
        ' gives 45000 - 2800*0.5 = 43600.
        ICCruise(3) = 42200
        ' From 32000 lb upward the drag 0 ceiling stays at 42200, so any weight blend in that span
        ' at drag 0 returns 42200.
        ICCruise(4) = 42200
        ' From 36000 to 40000 lb this chart stays at 42200 while Alt_1 still falls from 39150 to
        ' 38100. So the gap that the drag 0 to 50 blends cover grows from 3050 to 4100 ft across
        ' that span.
        ICCruise(5) = 42200
        ICCruise(6) = 42200
        ' From 40000 to 48000 lb the drag 0 and drag 50 charts are 4100 ft apart, the widest gap
        ' between these two charts in any column.
        ICCruise(7) = 42200
        '  End of table

        '  Initialize drag index 50 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_1(0) = 50000
        ' The drag 50 chart falls 3700 ft from 20000 to 24000 lb. For example, 23000 lb at drag 50
        ' gives 50000 - 3700*0.75 = 47225.
        Alt_1(1) = 46300
        ' From 24000 to 28000 lb this chart loses 3100 ft, the same drop as the drag 0 chart. So
        ' in that span the two charts stay 1800 ft apart at each column.
        Alt_1(2) = 43200
        ' 40400 keeps the 1800 ft gap to the drag 0 chart at 32000 lb. For example, a drag index
        ' of 40 there gives 42200 - 1800*0.8 = 40760.
        Alt_1(3) = 40400
        ' From 32000 to 36000 lb the drag 50 chart drops only 1250 ft. For example, 34000 lb at
        ' drag 50 gives 40400 - 1250*0.5 = 39775.
        Alt_1(4) = 39150
        ' From 40000 lb upward the drag 50 chart holds 38100. So an exact drag index of 50 at any
        ' weight from 40000 to 48000 lb returns 38100.
        Alt_1(5) = 38100
        Alt_1(6) = 38100
        Alt_1(7) = 38100
        '  End of table

        '  Initialize drag index 100 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_2(0) = 48100
        ' Up to 32000 lb the drag 50 and drag 100 charts are 1900 or 1800 ft apart. Here the gap
        ' is 46300 - 44500 = 1800.
        Alt_2(1) = 44500
        ' For example, 26000 lb at drag 100 gives 44500 - 3100*0.5 = 42950.
        Alt_2(2) = 41400
        Alt_2(3) = 38600
        ' From 36000 to 40000 lb the drag 100 chart drops 2100 ft. For example, 38000 lb gives
        ' 36100 - 2100*0.5 = 35050.
        Alt_2(4) = 36100
        ' From 40000 lb upward the drag 100 chart stays at 34000, so weight blends there return
        ' 34000 unchanged.
        Alt_2(5) = 34000
        Alt_2(6) = 34000
        Alt_2(7) = 34000
        '  End of table

        '  Initialize drag index 150 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_3(0) = 44550
        ' Alt_3 falls only 1800 ft from 20000 to 24000 lb, against 3600 ft for Alt_2. So in the
        ' drag 100 to 150 blends the light-weight slope flattens as the drag index rises.
        Alt_3(1) = 42750
        Alt_3(2) = 39650
        Alt_3(3) = 36850
        Alt_3(4) = 34350
        Alt_3(5) = 32200
        ' Alt_3 is flat only from 44000 lb upward. For example, 42000 lb at drag 150 gives 32200 -
        ' 1150*0.5 = 31625.
        Alt_3(6) = 31050
        Alt_3(7) = 31050
        '  End of table

        '  Initialize drag index 200 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_4(0) = 41000
        ' At drag 200 the 20000 and 24000 lb entries are equal, so weights between them get 41000
        ' with no change.
        Alt_4(1) = 41000
        ' After its flat start the drag 200 chart drops 3100 ft to 28000 lb. For example, 27000 lb
        ' gives 41000 - 3100*0.75 = 38675.
        Alt_4(2) = 37900
        Alt_4(3) = 35100
        Alt_4(4) = 32600
        Alt_4(5) = 30400
        ' From 44000 lb upward the drag 200 chart stays at 28100, like the lighter-drag charts
        ' before it.
        Alt_4(6) = 28100
        Alt_4(7) = 28100
        '  End of table

        '  Initialize drag index 250 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_5(0) = 37750
        ' The drag 250 chart is flat from 20000 to 24000 lb, and so is the drag 200 chart. So in
        ' the 200 to 250 blends the 22000 lb arm gets equal tempA and tempB values.
        Alt_5(1) = 37750
        Alt_5(2) = 36200
        Alt_5(3) = 33500
        Alt_5(4) = 31000
        Alt_5(5) = 28700
        Alt_5(6) = 26500
        ' This last step of the drag 250 chart is a 900 ft drop, the only falling 44000 to 48000
        ' lb step among the first six charts.
        Alt_5(7) = 25600
        '  End of table

        '  Initialize drag index 300 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_6(0) = 34500
        ' Alt_6, Alt_7 and Alt_8 are flat from 20000 to 28000 lb. In those charts a weight blend
        ' over that span returns the 20000 lb value.
        Alt_6(1) = 34500
        Alt_6(2) = 34500
        ' The drag 300 chart drops 2600 ft from 28000 to 32000 lb. For example, 31000 lb gives
        ' 34500 - 2600*0.75 = 32550.
        Alt_6(3) = 31900
        Alt_6(4) = 29400
        Alt_6(5) = 27000
        Alt_6(6) = 24900
        ' 23100 at 48000 lb is 1800 ft below the 44000 lb entry, so the heavy end of this chart
        ' still slopes.
        Alt_6(7) = 23100
        '  End of table

        '  Initialize drag index 350 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_7(0) = 33350
        Alt_7(1) = 33350
        Alt_7(2) = 33350
        ' 30675 is the only entry in all nine charts that is not a multiple of 50. So a gap that
        ' ends at it, blended at 0.5, can give a value ending in .5, which the Integer result then
        ' rounds to the even whole number.
        Alt_7(3) = 30675
        Alt_7(4) = 28150
        Alt_7(5) = 25750
        Alt_7(6) = 23550
        ' 21800 is 1300 ft above the drag 400 entry at the same weight. That gap is what the drag
        ' 350 to 400 blends cover at 48000 lb.
        Alt_7(7) = 21800
        '  End of table

        '  Initialize drag index 400 high intensity cruise ceiling
        '  Index	 	   20k lbs	24k lbs	   28k lbs    32k lbs    36k lbs    40k lbs    44k lbs    48k lbs
        Alt_8(0) = 32200
        Alt_8(1) = 32200
        Alt_8(2) = 32200
        ' The drag 400 chart drops 2750 ft from 28000 to 32000 lb, after its flat start.
        Alt_8(3) = 29450
        Alt_8(4) = 26900
        Alt_8(5) = 24500
        Alt_8(6) = 22200
        ' 20500 is the smallest entry of all nine charts. Since every blend lies between the
        ' corners it uses, a non-zero result never falls below it, and never rises above 51900.
        Alt_8(7) = 20500
        '  End of table

        GrossWeight = GrossWeight / 1000

        ' GrossWeight is an Integer, so the division by 1000 above is rounded to a whole number of
        ' thousands, with halves going to the even number. 22500 becomes 22 and 23500 becomes 24.
        ' Weights from 19500 to 48500 therefore land inside the charts, and the weight fractions
        ' below can only be 0, 0.25, 0.5 or 0.75. The parameter is ByVal, so this change is never
        ' seen by the caller. Every branch tests DragIndex against fixed bounds. A negative value,
        ' a value above 400 or NaN matches none of them, and the result stays 0.
        If DragIndex = 0 Then
            ' An exact weight column is read directly. Because GrossWeight is whole thousands,
            ' these equality tests are exact.
            If GrossWeight = 20 Then
                ' This exact 20000 lb column at drag 0 returns 51900, the largest value the method
                ' can return.
                CruiseCeiling = ICCruise(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' This is a weight-only blend between the 20000 and 24000 lb columns. 22000 lb
                ' gives temp1 = 0.5 and 51900 - 3800*0.5 = 50000.
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = ICCruise(0) - (ICCruise(0) - ICCruise(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = ICCruise(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' At 25000 lb temp1 is 0.25. For example, 48100 - 3100*0.25 = 47325.
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = ICCruise(1) - (ICCruise(1) - ICCruise(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = ICCruise(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                ' For example, 29000 lb gives temp1 = 0.25 and 45000 - 2800*0.25 = 44300.
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = ICCruise(2) - (ICCruise(2) - ICCruise(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = ICCruise(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                CruiseCeiling = ICCruise(3) - (ICCruise(3) - ICCruise(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = ICCruise(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = ICCruise(4) - (ICCruise(4) - ICCruise(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = ICCruise(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = ICCruise(5) - (ICCruise(5) - ICCruise(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = ICCruise(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                ' ICCruise(6) and ICCruise(7) are equal, so this difference is 0 and the arm
                ' returns 42200 for 45000 to 47000 lb.
                CruiseCeiling = ICCruise(6) - (ICCruise(6) - ICCruise(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = ICCruise(7)

            End If
            ' Only this branch leaves with Exit Function. Every other branch reaches End Function
            ' through the closing End If, with the same effect.
            Exit Function

        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' This is the fraction of the way from the drag 0 chart to the drag 50 chart:
            ' DragIndex 20 gives 0.4. Each between-drag branch sets temp1 once and uses it in
            ' every weight arm. That is why the weight fraction in those arms goes into tempC;
            ' overwriting temp1 there would corrupt tempB.
            temp1 = (DragIndex - 0) / 50
            ' The weight arms test the whole-thousand value in the same order as the drag 0 block,
            ' so each weight from 20000 to 48000 lb reaches exactly one arm. DragIndex is a
            ' Double, so temp1 can take any fraction. For example, 12.5 gives 0.25, and at 20000
            ' lb the result is 51900 - 1900*0.25 = 51425.
            If GrossWeight = 20 Then
                ' On an exact weight column, only the drag blend is needed. With temp1 at 0 or 1
                ' this formula gives the same value as the exact-drag branches, so the result does
                ' not jump at a chart boundary. DragIndex 20 at 20000 lb gives 51900 - 1900*0.4 =
                ' 51140.
                CruiseCeiling = ICCruise(0) - (ICCruise(0) - Alt_1(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' tempA and tempB blend along drag at the lighter and the heavier column, and
                ' tempC then blends between them along weight. For DragIndex 25 at 22000 lb: temp1
                ' = 0.5, tempA = 51900 - 1900*0.5 = 50950, tempB = 48100 - 1800*0.5 = 47200, tempC
                ' = 0.5, and the result is 50950 - 3750*0.5 = 49075.
                Dim tempA As Double = ICCruise(0) - (ICCruise(0) - Alt_1(0)) * temp1
                Dim tempB As Double = ICCruise(1) - (ICCruise(1) - Alt_1(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                ' For example, DragIndex 20 at 24000 lb gives 48100 - 1800*0.4 = 47380.
                CruiseCeiling = ICCruise(1) - (ICCruise(1) - Alt_1(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' Each arm declares its own tempA, tempB and tempC inside its ElseIf block. So the
                ' same names can be reused in the next arm, and no value carries over between
                ' arms. For example, 26000 lb at drag 25 gives tempA 47200 and tempB 44100, so the
                ' result is 47200 - 3100*0.5 = 45650.
                Dim tempA As Double = ICCruise(1) - (ICCruise(1) - Alt_1(1)) * temp1
                Dim tempB As Double = ICCruise(2) - (ICCruise(2) - Alt_1(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = ICCruise(2) - (ICCruise(2) - Alt_1(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = ICCruise(2) - (ICCruise(2) - Alt_1(2)) * temp1
                Dim tempB As Double = ICCruise(3) - (ICCruise(3) - Alt_1(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                ' For example, DragIndex 40 at 32000 lb gives 42200 - 1800*0.8 = 40760.
                CruiseCeiling = ICCruise(3) - (ICCruise(3) - Alt_1(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                ' For example, 34000 lb at drag 40 gives tempA = 40760 and tempB = 42200 -
                ' 3050*0.8 = 39760. The result is 40760 - 1000*0.5 = 40260.
                Dim tempA As Double = ICCruise(3) - (ICCruise(3) - Alt_1(3)) * temp1
                Dim tempB As Double = ICCruise(4) - (ICCruise(4) - Alt_1(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = ICCruise(4) - (ICCruise(4) - Alt_1(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = ICCruise(4) - (ICCruise(4) - Alt_1(4)) * temp1
                Dim tempB As Double = ICCruise(5) - (ICCruise(5) - Alt_1(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                ' From 40000 lb upward both charts are flat, so only the drag fraction matters.
                ' For example, DragIndex 30 gives 42200 - 4100*0.6 = 39740.
                CruiseCeiling = ICCruise(5) - (ICCruise(5) - Alt_1(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = ICCruise(5) - (ICCruise(5) - Alt_1(5)) * temp1
                Dim tempB As Double = ICCruise(6) - (ICCruise(6) - Alt_1(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = ICCruise(6) - (ICCruise(6) - Alt_1(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                ' Between 44000 and 48000 lb tempA and tempB are equal, because neither chart
                ' changes there. So tempC has no effect in this arm.
                Dim tempA As Double = ICCruise(6) - (ICCruise(6) - Alt_1(6)) * temp1
                Dim tempB As Double = ICCruise(7) - (ICCruise(7) - Alt_1(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = ICCruise(7) - (ICCruise(7) - Alt_1(7)) * temp1

            End If
        ElseIf DragIndex = 50 Then
            ' The exact drag index 50 row needs no drag blend. These arms match the drag 0 block,
            ' with Alt_1 in place of ICCruise.
            If GrossWeight = 20 Then
                ' An exact drag index of 50 at 20000 lb returns 50000.
                CruiseCeiling = Alt_1(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' For example, 21000 lb gives temp1 = 0.25 and 50000 - 3700*0.25 = 49075.
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = Alt_1(0) - (Alt_1(0) - Alt_1(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_1(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = Alt_1(1) - (Alt_1(1) - Alt_1(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_1(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = Alt_1(2) - (Alt_1(2) - Alt_1(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_1(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                ' This blend can end in .5. For example, 35000 lb gives 40400 - 1250*0.75 =
                ' 39462.5, which the Integer result stores as the even 39462.
                CruiseCeiling = Alt_1(3) - (Alt_1(3) - Alt_1(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_1(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_1(4) - (Alt_1(4) - Alt_1(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_1(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                ' Alt_1(5) and Alt_1(6) are equal, so weights from 41000 to 43000 lb at drag 50
                ' return 38100.
                CruiseCeiling = Alt_1(5) - (Alt_1(5) - Alt_1(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_1(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                CruiseCeiling = Alt_1(6) - (Alt_1(6) - Alt_1(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_1(7)

            End If
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' This blends from Alt_1 (drag 50) toward Alt_2 (drag 100). DragIndex 75 gives 0.5,
            ' and at 20000 lb 50000 - 1900*0.5 = 49050.
            temp1 = (DragIndex - 50) / 50
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_1(0) - (Alt_1(0) - Alt_2(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' For example, 22000 lb at drag 75 gives tempA = 49050 and tempB = 46300 -
                ' 1800*0.5 = 45400. The result is 49050 - 3650*0.5 = 47225.
                Dim tempA As Double = Alt_1(0) - (Alt_1(0) - Alt_2(0)) * temp1
                Dim tempB As Double = Alt_1(1) - (Alt_1(1) - Alt_2(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_1(1) - (Alt_1(1) - Alt_2(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Dim tempA As Double = Alt_1(1) - (Alt_1(1) - Alt_2(1)) * temp1
                Dim tempB As Double = Alt_1(2) - (Alt_1(2) - Alt_2(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_1(2) - (Alt_1(2) - Alt_2(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_1(2) - (Alt_1(2) - Alt_2(2)) * temp1
                Dim tempB As Double = Alt_1(3) - (Alt_1(3) - Alt_2(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                ' For example, DragIndex 60 gives temp1 = 0.2, and at 32000 lb 40400 - 1800*0.2 =
                ' 40040.
                CruiseCeiling = Alt_1(3) - (Alt_1(3) - Alt_2(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Dim tempA As Double = Alt_1(3) - (Alt_1(3) - Alt_2(3)) * temp1
                Dim tempB As Double = Alt_1(4) - (Alt_1(4) - Alt_2(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_1(4) - (Alt_1(4) - Alt_2(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                ' For example, 38000 lb at drag 90 gives tempA = 39150 - 3050*0.8 = 36710 and
                ' tempB = 38100 - 4100*0.8 = 34820. The result is 36710 - 1890*0.5 = 35765.
                Dim tempA As Double = Alt_1(4) - (Alt_1(4) - Alt_2(4)) * temp1
                Dim tempB As Double = Alt_1(5) - (Alt_1(5) - Alt_2(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_1(5) - (Alt_1(5) - Alt_2(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_1(5) - (Alt_1(5) - Alt_2(5)) * temp1
                Dim tempB As Double = Alt_1(6) - (Alt_1(6) - Alt_2(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_1(6) - (Alt_1(6) - Alt_2(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_1(6) - (Alt_1(6) - Alt_2(6)) * temp1
                Dim tempB As Double = Alt_1(7) - (Alt_1(7) - Alt_2(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_1(7) - (Alt_1(7) - Alt_2(7)) * temp1

            End If
        ElseIf DragIndex = 100 Then
            ' This reads the drag 100 chart, Alt_2, directly.
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_2(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                ' For example, 21000 lb at drag 100 gives 48100 - 3600*0.25 = 47200.
                CruiseCeiling = Alt_2(0) - (Alt_2(0) - Alt_2(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_2(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = Alt_2(1) - (Alt_2(1) - Alt_2(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_2(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = Alt_2(2) - (Alt_2(2) - Alt_2(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_2(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                ' For example, 33000 lb at drag 100 gives 38600 - 2500*0.25 = 37975.
                CruiseCeiling = Alt_2(3) - (Alt_2(3) - Alt_2(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_2(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_2(4) - (Alt_2(4) - Alt_2(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_2(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                ' Alt_2(5) and Alt_2(6) are equal, so this arm returns 34000.
                CruiseCeiling = Alt_2(5) - (Alt_2(5) - Alt_2(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_2(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                CruiseCeiling = Alt_2(6) - (Alt_2(6) - Alt_2(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_2(7)

            End If
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' This blends from Alt_2 (drag 100) toward Alt_3 (drag 150). DragIndex 120 gives 0.4,
            ' and at 20000 lb 48100 - 3550*0.4 = 46680.
            temp1 = (DragIndex - 100) / 50
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_2(0) - (Alt_2(0) - Alt_3(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' For example, 22000 lb at drag 120 gives tempA = 46680 and tempB = 44500 -
                ' 1750*0.4 = 43800. The result is 46680 - 2880*0.5 = 45240.
                Dim tempA As Double = Alt_2(0) - (Alt_2(0) - Alt_3(0)) * temp1
                Dim tempB As Double = Alt_2(1) - (Alt_2(1) - Alt_3(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_2(1) - (Alt_2(1) - Alt_3(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Dim tempA As Double = Alt_2(1) - (Alt_2(1) - Alt_3(1)) * temp1
                Dim tempB As Double = Alt_2(2) - (Alt_2(2) - Alt_3(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_2(2) - (Alt_2(2) - Alt_3(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_2(2) - (Alt_2(2) - Alt_3(2)) * temp1
                Dim tempB As Double = Alt_2(3) - (Alt_2(3) - Alt_3(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_2(3) - (Alt_2(3) - Alt_3(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Dim tempA As Double = Alt_2(3) - (Alt_2(3) - Alt_3(3)) * temp1
                Dim tempB As Double = Alt_2(4) - (Alt_2(4) - Alt_3(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_2(4) - (Alt_2(4) - Alt_3(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = Alt_2(4) - (Alt_2(4) - Alt_3(4)) * temp1
                Dim tempB As Double = Alt_2(5) - (Alt_2(5) - Alt_3(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_2(5) - (Alt_2(5) - Alt_3(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_2(5) - (Alt_2(5) - Alt_3(5)) * temp1
                Dim tempB As Double = Alt_2(6) - (Alt_2(6) - Alt_3(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                ' For example, DragIndex 110 at 44000 lb gives 34000 - 2950*0.2 = 33410.
                CruiseCeiling = Alt_2(6) - (Alt_2(6) - Alt_3(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_2(6) - (Alt_2(6) - Alt_3(6)) * temp1
                Dim tempB As Double = Alt_2(7) - (Alt_2(7) - Alt_3(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                ' For example, DragIndex 140 at 48000 lb gives 34000 - 2950*0.8 = 31640.
                CruiseCeiling = Alt_2(7) - (Alt_2(7) - Alt_3(7)) * temp1

            End If
        ElseIf DragIndex = 150 Then
            ' This reads the drag 150 chart, Alt_3, directly.
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_3(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                ' For example, 23000 lb at drag 150 gives temp1 = 0.75 and 44550 - 1800*0.75 =
                ' 43200.
                CruiseCeiling = Alt_3(0) - (Alt_3(0) - Alt_3(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_3(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = Alt_3(1) - (Alt_3(1) - Alt_3(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_3(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = Alt_3(2) - (Alt_3(2) - Alt_3(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_3(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                ' For example, 33000 lb at drag 150 gives 36850 - 2500*0.25 = 36225.
                CruiseCeiling = Alt_3(3) - (Alt_3(3) - Alt_3(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_3(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_3(4) - (Alt_3(4) - Alt_3(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_3(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = Alt_3(5) - (Alt_3(5) - Alt_3(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_3(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                CruiseCeiling = Alt_3(6) - (Alt_3(6) - Alt_3(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_3(7)

            End If
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' This blends from Alt_3 (drag 150) toward Alt_4 (drag 200). DragIndex 175 at 20000 lb
            ' gives 44550 - 3550*0.5 = 42775.
            temp1 = (DragIndex - 150) / 50
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_3(0) - (Alt_3(0) - Alt_4(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Alt_3 slopes between 20000 and 24000 lb while Alt_4 does not, so tempA and tempB
                ' differ here. For example, DragIndex 175 at 22000 lb gives tempA 42775 and tempB
                ' 41875, so the result is 42775 - 900*0.5 = 42325.
                Dim tempA As Double = Alt_3(0) - (Alt_3(0) - Alt_4(0)) * temp1
                Dim tempB As Double = Alt_3(1) - (Alt_3(1) - Alt_4(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                ' For example, DragIndex 160 at 24000 lb gives 42750 - 1750*0.2 = 42400.
                CruiseCeiling = Alt_3(1) - (Alt_3(1) - Alt_4(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Dim tempA As Double = Alt_3(1) - (Alt_3(1) - Alt_4(1)) * temp1
                Dim tempB As Double = Alt_3(2) - (Alt_3(2) - Alt_4(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_3(2) - (Alt_3(2) - Alt_4(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_3(2) - (Alt_3(2) - Alt_4(2)) * temp1
                Dim tempB As Double = Alt_3(3) - (Alt_3(3) - Alt_4(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_3(3) - (Alt_3(3) - Alt_4(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Dim tempA As Double = Alt_3(3) - (Alt_3(3) - Alt_4(3)) * temp1
                Dim tempB As Double = Alt_3(4) - (Alt_3(4) - Alt_4(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_3(4) - (Alt_3(4) - Alt_4(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = Alt_3(4) - (Alt_3(4) - Alt_4(4)) * temp1
                Dim tempB As Double = Alt_3(5) - (Alt_3(5) - Alt_4(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_3(5) - (Alt_3(5) - Alt_4(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_3(5) - (Alt_3(5) - Alt_4(5)) * temp1
                Dim tempB As Double = Alt_3(6) - (Alt_3(6) - Alt_4(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                ' For example, DragIndex 190 at 44000 lb gives 31050 - 2950*0.8 = 28690.
                CruiseCeiling = Alt_3(6) - (Alt_3(6) - Alt_4(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_3(6) - (Alt_3(6) - Alt_4(6)) * temp1
                Dim tempB As Double = Alt_3(7) - (Alt_3(7) - Alt_4(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_3(7) - (Alt_3(7) - Alt_4(7)) * temp1

            End If
        ElseIf DragIndex = 200 Then
            ' This reads the drag 200 chart, Alt_4, directly.
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_4(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = Alt_4(0) - (Alt_4(0) - Alt_4(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_4(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                ' For example, 26000 lb at drag 200 gives 41000 - 3100*0.5 = 39450.
                CruiseCeiling = Alt_4(1) - (Alt_4(1) - Alt_4(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_4(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = Alt_4(2) - (Alt_4(2) - Alt_4(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_4(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                CruiseCeiling = Alt_4(3) - (Alt_4(3) - Alt_4(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_4(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_4(4) - (Alt_4(4) - Alt_4(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_4(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = Alt_4(5) - (Alt_4(5) - Alt_4(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_4(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                ' Alt_4(6) and Alt_4(7) are equal, so this arm returns 28100 for 45000 to 47000
                ' lb.
                CruiseCeiling = Alt_4(6) - (Alt_4(6) - Alt_4(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_4(7)

            End If
        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' This blends from Alt_4 (drag 200) toward Alt_5 (drag 250). DragIndex 210 gives 0.2.
            temp1 = (DragIndex - 200) / 50
            If GrossWeight = 20 Then
                ' For example, DragIndex 210 at 20000 lb gives 41000 - 3250*0.2 = 40350.
                CruiseCeiling = Alt_4(0) - (Alt_4(0) - Alt_5(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Both charts are flat from 20000 to 24000 lb, so tempA equals tempB and the
                ' result is the drag blend alone.
                Dim tempA As Double = Alt_4(0) - (Alt_4(0) - Alt_5(0)) * temp1
                Dim tempB As Double = Alt_4(1) - (Alt_4(1) - Alt_5(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_4(1) - (Alt_4(1) - Alt_5(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Dim tempA As Double = Alt_4(1) - (Alt_4(1) - Alt_5(1)) * temp1
                Dim tempB As Double = Alt_4(2) - (Alt_4(2) - Alt_5(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_4(2) - (Alt_4(2) - Alt_5(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_4(2) - (Alt_4(2) - Alt_5(2)) * temp1
                Dim tempB As Double = Alt_4(3) - (Alt_4(3) - Alt_5(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_4(3) - (Alt_4(3) - Alt_5(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Dim tempA As Double = Alt_4(3) - (Alt_4(3) - Alt_5(3)) * temp1
                Dim tempB As Double = Alt_4(4) - (Alt_4(4) - Alt_5(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_4(4) - (Alt_4(4) - Alt_5(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = Alt_4(4) - (Alt_4(4) - Alt_5(4)) * temp1
                Dim tempB As Double = Alt_4(5) - (Alt_4(5) - Alt_5(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_4(5) - (Alt_4(5) - Alt_5(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_4(5) - (Alt_4(5) - Alt_5(5)) * temp1
                Dim tempB As Double = Alt_4(6) - (Alt_4(6) - Alt_5(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_4(6) - (Alt_4(6) - Alt_5(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_4(6) - (Alt_4(6) - Alt_5(6)) * temp1
                Dim tempB As Double = Alt_4(7) - (Alt_4(7) - Alt_5(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                ' For example, DragIndex 225 at 48000 lb gives 28100 - 2500*0.5 = 26850.
                CruiseCeiling = Alt_4(7) - (Alt_4(7) - Alt_5(7)) * temp1

            End If

        ElseIf DragIndex = 250 Then
            ' This reads the drag 250 chart, Alt_5, directly.
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_5(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = Alt_5(0) - (Alt_5(0) - Alt_5(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_5(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                ' For example, 26000 lb at drag 250 gives 37750 - 1550*0.5 = 36975.
                CruiseCeiling = Alt_5(1) - (Alt_5(1) - Alt_5(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_5(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = Alt_5(2) - (Alt_5(2) - Alt_5(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_5(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                CruiseCeiling = Alt_5(3) - (Alt_5(3) - Alt_5(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_5(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_5(4) - (Alt_5(4) - Alt_5(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_5(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = Alt_5(5) - (Alt_5(5) - Alt_5(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_5(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                ' For example, 46000 lb at drag 250 gives 26500 - 900*0.5 = 26050.
                CruiseCeiling = Alt_5(6) - (Alt_5(6) - Alt_5(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_5(7)

            End If
        ElseIf DragIndex > 250 And DragIndex < 300 Then
            ' This blends from Alt_5 (drag 250) toward Alt_6 (drag 300). DragIndex 290 gives 0.8.
            temp1 = (DragIndex - 250) / 50
            If GrossWeight = 20 Then
                ' For example, DragIndex 290 at 20000 lb gives 37750 - 3250*0.8 = 35150.
                CruiseCeiling = Alt_5(0) - (Alt_5(0) - Alt_6(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Alt_5 and Alt_6 are both flat from 20000 to 24000 lb, so this arm's tempA and
                ' tempB are equal.
                Dim tempA As Double = Alt_5(0) - (Alt_5(0) - Alt_6(0)) * temp1
                Dim tempB As Double = Alt_5(1) - (Alt_5(1) - Alt_6(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_5(1) - (Alt_5(1) - Alt_6(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' tempA and tempB stay Doubles, and only the final value is rounded. For example,
                ' 26000 lb at drag 275 gives tempA 36125 and tempB 35350, so 36125 - 775*0.5 =
                ' 35737.5, stored as the even 35738.
                Dim tempA As Double = Alt_5(1) - (Alt_5(1) - Alt_6(1)) * temp1
                Dim tempB As Double = Alt_5(2) - (Alt_5(2) - Alt_6(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_5(2) - (Alt_5(2) - Alt_6(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_5(2) - (Alt_5(2) - Alt_6(2)) * temp1
                Dim tempB As Double = Alt_5(3) - (Alt_5(3) - Alt_6(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_5(3) - (Alt_5(3) - Alt_6(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Dim tempA As Double = Alt_5(3) - (Alt_5(3) - Alt_6(3)) * temp1
                Dim tempB As Double = Alt_5(4) - (Alt_5(4) - Alt_6(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_5(4) - (Alt_5(4) - Alt_6(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = Alt_5(4) - (Alt_5(4) - Alt_6(4)) * temp1
                Dim tempB As Double = Alt_5(5) - (Alt_5(5) - Alt_6(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_5(5) - (Alt_5(5) - Alt_6(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_5(5) - (Alt_5(5) - Alt_6(5)) * temp1
                Dim tempB As Double = Alt_5(6) - (Alt_5(6) - Alt_6(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_5(6) - (Alt_5(6) - Alt_6(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_5(6) - (Alt_5(6) - Alt_6(6)) * temp1
                Dim tempB As Double = Alt_5(7) - (Alt_5(7) - Alt_6(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_5(7) - (Alt_5(7) - Alt_6(7)) * temp1

            End If
        ElseIf DragIndex = 300 Then
            ' This reads the drag 300 chart, Alt_6, directly.
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_6(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = Alt_6(0) - (Alt_6(0) - Alt_6(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_6(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = Alt_6(1) - (Alt_6(1) - Alt_6(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_6(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                ' For example, 30000 lb at drag 300 gives 34500 - 2600*0.5 = 33200.
                CruiseCeiling = Alt_6(2) - (Alt_6(2) - Alt_6(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_6(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                CruiseCeiling = Alt_6(3) - (Alt_6(3) - Alt_6(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_6(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_6(4) - (Alt_6(4) - Alt_6(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_6(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = Alt_6(5) - (Alt_6(5) - Alt_6(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_6(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                ' For example, 46000 lb at drag 300 gives 24900 - 1800*0.5 = 24000.
                CruiseCeiling = Alt_6(6) - (Alt_6(6) - Alt_6(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_6(7)

            End If
        ElseIf DragIndex > 300 And DragIndex < 350 Then
            ' This blends from Alt_6 (drag 300) toward Alt_7 (drag 350).
            temp1 = (DragIndex - 300) / 50
            If GrossWeight = 20 Then
                ' For example, DragIndex 310 at 20000 lb gives 34500 - 1150*0.2 = 34270.
                CruiseCeiling = Alt_6(0) - (Alt_6(0) - Alt_7(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Alt_6 and Alt_7 are both flat from 20000 to 28000 lb, so in the arms up to 28000
                ' lb tempA equals tempB.
                Dim tempA As Double = Alt_6(0) - (Alt_6(0) - Alt_7(0)) * temp1
                Dim tempB As Double = Alt_6(1) - (Alt_6(1) - Alt_7(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_6(1) - (Alt_6(1) - Alt_7(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Dim tempA As Double = Alt_6(1) - (Alt_6(1) - Alt_7(1)) * temp1
                Dim tempB As Double = Alt_6(2) - (Alt_6(2) - Alt_7(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_6(2) - (Alt_6(2) - Alt_7(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_6(2) - (Alt_6(2) - Alt_7(2)) * temp1
                Dim tempB As Double = Alt_6(3) - (Alt_6(3) - Alt_7(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                ' This blend can end in .5. DragIndex 325 at 32000 lb gives 31900 - 1225*0.5 =
                ' 31287.5, which the Integer result stores as 31288.
                CruiseCeiling = Alt_6(3) - (Alt_6(3) - Alt_7(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                ' A half value in tempA is kept, not rounded. For example, 34000 lb at drag 325
                ' gives tempA 31287.5 and tempB 28775. The result is 31287.5 - 2512.5*0.5 =
                ' 30031.25, stored as 30031.
                Dim tempA As Double = Alt_6(3) - (Alt_6(3) - Alt_7(3)) * temp1
                Dim tempB As Double = Alt_6(4) - (Alt_6(4) - Alt_7(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_6(4) - (Alt_6(4) - Alt_7(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = Alt_6(4) - (Alt_6(4) - Alt_7(4)) * temp1
                Dim tempB As Double = Alt_6(5) - (Alt_6(5) - Alt_7(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_6(5) - (Alt_6(5) - Alt_7(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_6(5) - (Alt_6(5) - Alt_7(5)) * temp1
                Dim tempB As Double = Alt_6(6) - (Alt_6(6) - Alt_7(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_6(6) - (Alt_6(6) - Alt_7(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_6(6) - (Alt_6(6) - Alt_7(6)) * temp1
                Dim tempB As Double = Alt_6(7) - (Alt_6(7) - Alt_7(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_6(7) - (Alt_6(7) - Alt_7(7)) * temp1

            End If
        ElseIf DragIndex = 350 Then
            ' This reads the drag 350 chart, Alt_7, directly.
            If GrossWeight = 20 Then
                CruiseCeiling = Alt_7(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = Alt_7(0) - (Alt_7(0) - Alt_7(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_7(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = Alt_7(1) - (Alt_7(1) - Alt_7(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_7(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                ' For example, 30000 lb at drag 350 gives 33350 - 2675*0.5 = 32012.5, which the
                ' Integer result stores as the even 32012.
                CruiseCeiling = Alt_7(2) - (Alt_7(2) - Alt_7(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_7(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                ' For example, 33000 lb at drag 350 gives 30675 - 2525*0.25 = 30043.75, stored as
                ' 30044.
                CruiseCeiling = Alt_7(3) - (Alt_7(3) - Alt_7(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_7(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_7(4) - (Alt_7(4) - Alt_7(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_7(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = Alt_7(5) - (Alt_7(5) - Alt_7(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_7(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                CruiseCeiling = Alt_7(6) - (Alt_7(6) - Alt_7(7)) * temp1

            ElseIf GrossWeight = 48 Then
                CruiseCeiling = Alt_7(7)

            End If
        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' This blends from Alt_7 (drag 350) toward Alt_8 (drag 400). Both charts are flat from
            ' 20000 to 28000 lb, so in that span only the drag fraction changes the result.
            temp1 = (DragIndex - 350) / 50
            If GrossWeight = 20 Then
                ' For example, DragIndex 360 at 20000 lb gives 33350 - 1150*0.2 = 33120.
                CruiseCeiling = Alt_7(0) - (Alt_7(0) - Alt_8(0)) * temp1

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Dim tempA As Double = Alt_7(0) - (Alt_7(0) - Alt_8(0)) * temp1
                Dim tempB As Double = Alt_7(1) - (Alt_7(1) - Alt_8(1)) * temp1
                Dim tempC As Double = (GrossWeight - 20) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_7(1) - (Alt_7(1) - Alt_8(1)) * temp1

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Dim tempA As Double = Alt_7(1) - (Alt_7(1) - Alt_8(1)) * temp1
                Dim tempB As Double = Alt_7(2) - (Alt_7(2) - Alt_8(2)) * temp1
                Dim tempC As Double = (GrossWeight - 24) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_7(2) - (Alt_7(2) - Alt_8(2)) * temp1

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Dim tempA As Double = Alt_7(2) - (Alt_7(2) - Alt_8(2)) * temp1
                Dim tempB As Double = Alt_7(3) - (Alt_7(3) - Alt_8(3)) * temp1
                Dim tempC As Double = (GrossWeight - 28) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 32 Then
                ' For example, DragIndex 380 gives temp1 = 0.6, and at 32000 lb 30675 - 1225*0.6 =
                ' 29940.
                CruiseCeiling = Alt_7(3) - (Alt_7(3) - Alt_8(3)) * temp1

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Dim tempA As Double = Alt_7(3) - (Alt_7(3) - Alt_8(3)) * temp1
                Dim tempB As Double = Alt_7(4) - (Alt_7(4) - Alt_8(4)) * temp1
                Dim tempC As Double = (GrossWeight - 32) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_7(4) - (Alt_7(4) - Alt_8(4)) * temp1

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Dim tempA As Double = Alt_7(4) - (Alt_7(4) - Alt_8(4)) * temp1
                Dim tempB As Double = Alt_7(5) - (Alt_7(5) - Alt_8(5)) * temp1
                Dim tempC As Double = (GrossWeight - 36) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_7(5) - (Alt_7(5) - Alt_8(5)) * temp1

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Dim tempA As Double = Alt_7(5) - (Alt_7(5) - Alt_8(5)) * temp1
                Dim tempB As Double = Alt_7(6) - (Alt_7(6) - Alt_8(6)) * temp1
                Dim tempC As Double = (GrossWeight - 40) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_7(6) - (Alt_7(6) - Alt_8(6)) * temp1

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Dim tempA As Double = Alt_7(6) - (Alt_7(6) - Alt_8(6)) * temp1
                Dim tempB As Double = Alt_7(7) - (Alt_7(7) - Alt_8(7)) * temp1
                Dim tempC As Double = (GrossWeight - 44) / 4
                CruiseCeiling = tempA - (tempA - tempB) * tempC

            ElseIf GrossWeight = 48 Then
                ' For example, DragIndex 375 at 48000 lb gives 21800 - 1300*0.5 = 21150.
                CruiseCeiling = Alt_7(7) - (Alt_7(7) - Alt_8(7)) * temp1

            End If
        ElseIf DragIndex = 400 Then
            ' This reads the drag 400 chart, Alt_8, directly. A larger drag index has no branch,
            ' so it returns 0.
            If GrossWeight = 20 Then
                ' An exact drag index of 400 reads only Alt_8, so the result here needs no drag
                ' fraction.
                CruiseCeiling = Alt_8(0)

            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                temp1 = (GrossWeight - 20) / 4
                CruiseCeiling = Alt_8(0) - (Alt_8(0) - Alt_8(1)) * temp1

            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Alt_8(1)

            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                temp1 = (GrossWeight - 24) / 4
                CruiseCeiling = Alt_8(1) - (Alt_8(1) - Alt_8(2)) * temp1

            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Alt_8(2)

            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                temp1 = (GrossWeight - 28) / 4
                CruiseCeiling = Alt_8(2) - (Alt_8(2) - Alt_8(3)) * temp1

            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Alt_8(3)

            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                temp1 = (GrossWeight - 32) / 4
                ' For example, 34000 lb at drag 400 gives 29450 - 2550*0.5 = 28175.
                CruiseCeiling = Alt_8(3) - (Alt_8(3) - Alt_8(4)) * temp1

            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Alt_8(4)

            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                temp1 = (GrossWeight - 36) / 4
                CruiseCeiling = Alt_8(4) - (Alt_8(4) - Alt_8(5)) * temp1

            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Alt_8(5)

            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                temp1 = (GrossWeight - 40) / 4
                CruiseCeiling = Alt_8(5) - (Alt_8(5) - Alt_8(6)) * temp1

            ElseIf GrossWeight = 44 Then
                CruiseCeiling = Alt_8(6)

            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                temp1 = (GrossWeight - 44) / 4
                ' For example, 46000 lb at drag 400 gives 22200 - 1700*0.5 = 21350.
                CruiseCeiling = Alt_8(6) - (Alt_8(6) - Alt_8(7)) * temp1

            ElseIf GrossWeight = 48 Then
                ' 48000 lb is the heaviest column. Weights from 48501 lb upward round to 49 or
                ' more and match no arm.
                CruiseCeiling = Alt_8(7)

            End If
        End If
    End Function

End Class
