Partial Public Class clsGE129
    ''' <summary>
    ''' Returns the equivalent climb distance for a climb index and a drag index, with a correction
    ''' for ISA deviation applied last. The tables cover DragIndex 0 to 400 and ClimbIndex 0 to 13
    ''' in steps of 0.5. An input outside those ranges, or NaN, matches no branch and the function
    ''' returns 0.
    ''' </summary>
    Public Function MilClimbDistance(ByVal ClimbIndex As Double, ByVal DragIndex As Double, ByVal ISA_Dev As Integer) As Double
        'Used to calculate distance flown in climb due to AOA effect on drag and thrust
        '==============================================================================
        'AOA and thrust effects equivalent distance flown at ISA conditions
        '==============================================================================
        'Equivalent Distance
        '==============================================================================
        Dim ClimbEquivDist, SL_D0_Climb(26), SL_D50_Climb(26), SL_D100_Climb(26), SL_D150_Climb(26), SL_D200_Climb(26), SL_D300_Climb(26), Ratio As Double
        ' Each ET_ClimbIndex value is read at the climb index its suffix matches in the branches
        ' below. For example, ET_ClimbIndex05 is used at ClimbIndex 0.5 and ET_ClimbIndex105 at
        ' 10.5.
        Dim ET_ClimbIndex0, ET_ClimbIndex05, ET_ClimbIndex1, ET_ClimbIndex15, ET_ClimbIndex2, ET_ClimbIndex25, ET_ClimbIndex3 As Double
        Dim ET_ClimbIndex35, ET_ClimbIndex4, ET_ClimbIndex45, ET_ClimbIndex5, ET_ClimbIndex55, ET_ClimbIndex6, ET_ClimbIndex65 As Double
        Dim ET_ClimbIndex7, ET_ClimbIndex75, ET_ClimbIndex8, ET_ClimbIndex85, ET_ClimbIndex9, ET_ClimbIndex95, ET_ClimbIndex10, ET_ClimbIndex105, ET_ClimbIndex11, ET_ClimbIndex115, ET_ClimbIndex12, ET_ClimbIndex125, ET_ClimbIndex13 As Double

        ' These ET values form the curve used when DragIndex is exactly 0, and the lower curve for
        ' 0 < DragIndex < 50. They rise by 5 per 0.5 of climb index from 0 at ClimbIndex 0 to 90
        ' at ClimbIndex 9.
        ET_ClimbIndex0 = 0
        ' At DragIndex 0, a ClimbIndex of 0.4 gives Ratio 0.8 and 0 - (0 - 5) * 0.8 = 4. The
        ' DragIndex 0 branch reads this value alone. The 0 to 50 branch blends it with
        ' SL_D0_Climb(1).
        ET_ClimbIndex05 = 5
        ' ET_ClimbIndex1 is the upper end of the 0.5 to 1 bracket and the lower end of the 1 to
        ' 1.5 bracket. At DragIndex 0, ClimbIndex 1.25 gives Ratio 0.5 and 10 - (10 - 15) * 0.5 =
        ' 12.5.
        ET_ClimbIndex1 = 10
        ' SL_D0_Climb(3) is 18, so the gap to the upper curve at this node is 3. DragIndex 10
        ' gives Ratio 0.2 and 15 + (18 - 15) * 0.2 = 15.6 at ClimbIndex 1.5.
        ET_ClimbIndex15 = 15
        ' The upper curve is 24 at ClimbIndex 2, a gap of 4. DragIndex 30 gives Ratio 0.6 and 20 +
        ' 4 * 0.6 = 22.4.
        ET_ClimbIndex2 = 20
        ' The upper curve is 31 at ClimbIndex 2.5, a gap of 6. DragIndex 40 gives Ratio 0.8 and 25
        ' + 6 * 0.8 = 29.8.
        ET_ClimbIndex25 = 25
        ' The upper curve is 37.5 at ClimbIndex 3, a gap of 7.5. DragIndex 10 gives Ratio 0.2 and
        ' 30 + 7.5 * 0.2 = 31.5.
        ET_ClimbIndex3 = 30
        ' The upper curve is 44 at ClimbIndex 3.5, a gap of 9. DragIndex 25 gives Ratio 0.5 and 35
        ' + 9 * 0.5 = 39.5.
        ET_ClimbIndex35 = 35
        ' The upper curve is 51 at ClimbIndex 4, a gap of 11. DragIndex 5 gives Ratio 0.1 and 40 +
        ' 11 * 0.1 = 41.1. Even a small drag moves the result noticeably once the curves spread
        ' apart.
        ET_ClimbIndex4 = 40
        ' The upper curve is 59 at ClimbIndex 4.5, a gap of 14. DragIndex 45 gives Ratio 0.9 and
        ' 45 + 14 * 0.9 = 57.6, close to the 59 read at exactly DragIndex 50.
        ET_ClimbIndex45 = 45
        ' The upper curve is 68 at ClimbIndex 5, a gap of 18. DragIndex 25 gives Ratio 0.5 and 50
        ' + 18 * 0.5 = 59.
        ET_ClimbIndex5 = 50
        ' The upper curve is 78 at ClimbIndex 5.5, a gap of 23. DragIndex 20 gives Ratio 0.4 and
        ' 55 + 23 * 0.4 = 64.2.
        ET_ClimbIndex55 = 55
        ' At ClimbIndex 6 the upper curve is 88 against 60 here. This gap of 28 is the widest
        ' between these two curves. DragIndex 25 gives 60 + 28 * 0.5 = 74.
        ET_ClimbIndex6 = 60
        ' The upper curve has already levelled at 88, so the gap narrows to 23 here. DragIndex 10
        ' gives Ratio 0.2 and 65 + 23 * 0.2 = 69.6.
        ET_ClimbIndex65 = 65
        ' The gap to the held 88 is 18 at ClimbIndex 7. DragIndex 30 gives Ratio 0.6 and 70 + 18 *
        ' 0.6 = 80.8.
        ET_ClimbIndex7 = 70
        ' The gap to 88 is 13 at ClimbIndex 7.5. DragIndex 40 gives Ratio 0.8 and 75 + 13 * 0.8 =
        ' 85.4.
        ET_ClimbIndex75 = 75
        ' The gap to 88 is 8 at ClimbIndex 8. DragIndex 25 gives 80 + 8 * 0.5 = 84.
        ET_ClimbIndex8 = 80
        ' The gap to 88 is only 3 at ClimbIndex 8.5. DragIndex 25 gives 85 + 3 * 0.5 = 86.5.
        ET_ClimbIndex85 = 85
        ' At DragIndex 0, ClimbIndex 8.75 gives Ratio 0.5 and 85 - (85 - 90) * 0.5 = 87.5 on the
        ' way to this node. This is the last node where the value still rises with climb index.
        ET_ClimbIndex9 = 90
        ' From ClimbIndex 9.5 upward the value stays at 90, so at DragIndex 0 any ClimbIndex from
        ' 9 to 13 returns 90 before the temperature correction.
        ET_ClimbIndex95 = 90
        ' Between ClimbIndex 9 and 9.5, the DragIndex 0 formula is 90 - (90 - 90) * Ratio. Any
        ' ClimbIndex in that bracket therefore returns exactly 90, whatever Ratio is.
        ET_ClimbIndex10 = 90
        ET_ClimbIndex105 = 90
        ET_ClimbIndex11 = 90
        ET_ClimbIndex115 = 90
        ET_ClimbIndex12 = 90
        ET_ClimbIndex125 = 90
        ' ClimbIndex 13 is the last equality test in every drag branch. At DragIndex 0, 13 returns
        ' 90 but 13.0001 matches nothing and returns 0, a drop rather than a hold.
        ET_ClimbIndex13 = 90

        ' Element k of each SL_ array belongs to ClimbIndex k * 0.5, so the 27 elements (0 to 26)
        ' cover ClimbIndex 0 to 13. SL_D0_Climb is the curve read alone when DragIndex is exactly
        ' 50. It is the upper curve for 0 < DragIndex < 50 and the lower curve for 50 < DragIndex
        ' < 100.
        SL_D0_Climb(0) = 0
        ' At DragIndex 50, ClimbIndex 0.25 gives Ratio 0.5 and 0 - (0 - 5.5) * 0.5 = 2.75. Compare
        ' 2.5 at DragIndex 0 for the same climb index.
        SL_D0_Climb(1) = 5.5
        ' At DragIndex 50, ClimbIndex 0.75 gives Ratio 0.5 and 5.5 - (5.5 - 12) * 0.5 = 8.75.
        SL_D0_Climb(2) = 12.0
        ' At DragIndex 50, ClimbIndex 1.4 gives Ratio about 0.8 and 12 + 6 * 0.8 = 16.8. Because
        ' 0.4 / 0.5 is not exact in binary, the result can differ from 16.8 in the last digits.
        SL_D0_Climb(3) = 18.0
        ' At DragIndex 75, ClimbIndex 2 blends this value with SL_D50_Climb(4) = 28: 24 + (28 -
        ' 24) * 0.5 = 26.
        SL_D0_Climb(4) = 24.0
        ' At DragIndex 60, Ratio is 0.2, and ClimbIndex 2.5 gives 31 + (36 - 31) * 0.2 = 32.
        SL_D0_Climb(5) = 31.0
        ' At DragIndex 90, Ratio is 0.8, and ClimbIndex 3 gives 37.5 + (44 - 37.5) * 0.8 = 42.7.
        SL_D0_Climb(6) = 37.5
        ' At DragIndex 75, ClimbIndex 3.5 gives 44 + (54 - 44) * 0.5 = 49. SL_D50_Climb has 44 one
        ' node earlier, at element 6.
        SL_D0_Climb(7) = 44.0
        ' At DragIndex 80, Ratio is 0.6, and ClimbIndex 4 gives 51 + (66 - 51) * 0.6 = 60.
        SL_D0_Climb(8) = 51.0
        ' At DragIndex 70, Ratio is 0.4, and ClimbIndex 4.5 gives 59 + (82 - 59) * 0.4 = 68.2.
        SL_D0_Climb(9) = 59.0
        ' At ClimbIndex 5, SL_D50_Climb has already reached its hold of 105, so the gap is 37.
        ' DragIndex 75 gives 68 + 37 * 0.5 = 86.5.
        SL_D0_Climb(10) = 68.0
        ' At DragIndex 50, ClimbIndex 5.25 gives Ratio 0.5 and 68 - (68 - 78) * 0.5 = 73.
        SL_D0_Climb(11) = 78.0
        ' At DragIndex 75, ClimbIndex 6 gives 88 + (105 - 88) * 0.5 = 96.5. From here up the 50 to
        ' 100 blend is 88 + 17 * Ratio at every node.
        SL_D0_Climb(12) = 88.0
        ' From element 12 (ClimbIndex 6) this curve holds at 88, so every larger climb index reads
        ' the same value.
        SL_D0_Climb(13) = 88.0
        ' Elements 12 and 13 are equal, so at DragIndex 50 any ClimbIndex between 6 and 6.5
        ' returns 88 - (88 - 88) * Ratio = 88.
        SL_D0_Climb(14) = 88.0
        SL_D0_Climb(15) = 88.0
        SL_D0_Climb(16) = 88.0
        SL_D0_Climb(17) = 88.0
        SL_D0_Climb(18) = 88.0
        SL_D0_Climb(19) = 88.0
        SL_D0_Climb(20) = 88.0
        SL_D0_Climb(21) = 88.0
        SL_D0_Climb(22) = 88.0
        SL_D0_Climb(23) = 88.0
        SL_D0_Climb(24) = 88.0
        SL_D0_Climb(25) = 88.0
        ' Element 26 is the top index the array declaration allows. The branches read it only when
        ' ClimbIndex is above 12.5 and up to 13, so no branch indexes past it.
        SL_D0_Climb(26) = 88.0

        ' SL_D50_Climb is read alone when DragIndex is exactly 100. It is the upper curve for 50
        ' to 100 and the lower curve for 100 to 150. It holds at 105 from element 10 (ClimbIndex
        ' 5).
        SL_D50_Climb(0) = 0
        ' This is 0.5 above SL_D0_Climb(1). At ClimbIndex 0.5, DragIndex 75 therefore blends to
        ' 5.5 + (6 - 5.5) * 0.5 = 5.75.
        SL_D50_Climb(1) = 6.0
        ' At DragIndex 100, ClimbIndex 0.75 gives Ratio 0.5 and 6 - (6 - 12.5) * 0.5 = 9.25.
        SL_D50_Climb(2) = 12.5
        ' At DragIndex 125, ClimbIndex 1.5 gives 19 + (20 - 19) * 0.5 = 19.5. The two curves are
        ' only 1 apart here.
        SL_D50_Climb(3) = 19.0
        ' At DragIndex 100, ClimbIndex 1.75 gives Ratio 0.5 and 19 - (19 - 28) * 0.5 = 23.5.
        SL_D50_Climb(4) = 28.0
        ' At DragIndex 110, Ratio is 0.2, and ClimbIndex 2.5 gives 36 + (42 - 36) * 0.2 = 37.2.
        SL_D50_Climb(5) = 36.0
        ' At DragIndex 140, Ratio is 0.8, and ClimbIndex 3 gives 44 + (53 - 44) * 0.8 = 51.2.
        SL_D50_Climb(6) = 44.0
        ' At DragIndex 125, ClimbIndex 3.5 gives 54 + (66 - 54) * 0.5 = 60.
        SL_D50_Climb(7) = 54.0
        ' At ClimbIndex 4, SL_D100_Climb holds 82. DragIndex 125 gives 66 + (82 - 66) * 0.5 = 74.
        SL_D50_Climb(8) = 66.0
        ' SL_D100_Climb(9) is also 82, so at ClimbIndex 4.5 the 100 to 150 blend is 82 + 0 *
        ' Ratio. Every DragIndex from 100 to 150 gives 82 at that node.
        SL_D50_Climb(9) = 82.0
        ' The jump from 82 to 105 between ClimbIndex 4.5 and 5 is the steepest step in this curve.
        ' At DragIndex 100, ClimbIndex 4.75 gives 82 - (82 - 105) * 0.5 = 93.5.
        SL_D50_Climb(10) = 105.0
        ' From element 10 on, the DragIndex 100 formula is 105 - (105 - 105) * Ratio. So any
        ' ClimbIndex from 5 to 13 returns 105 at that drag.
        SL_D50_Climb(11) = 105.0
        SL_D50_Climb(12) = 105.0
        SL_D50_Climb(13) = 105.0
        SL_D50_Climb(14) = 105.0
        SL_D50_Climb(15) = 105.0
        SL_D50_Climb(16) = 105.0
        SL_D50_Climb(17) = 105.0
        SL_D50_Climb(18) = 105.0
        SL_D50_Climb(19) = 105.0
        SL_D50_Climb(20) = 105.0
        SL_D50_Climb(21) = 105.0
        SL_D50_Climb(22) = 105.0
        SL_D50_Climb(23) = 105.0
        SL_D50_Climb(24) = 105.0
        SL_D50_Climb(25) = 105.0
        ' Element 26 is only read when ClimbIndex is above 12.5 and up to 13, the same as the
        ' other curves' last element.
        SL_D50_Climb(26) = 105.0

        ' SL_D100_Climb is read alone when DragIndex is exactly 150 and holds at 82 from element 8
        ' (ClimbIndex 4). Because 82 is below the 105 held by SL_D50_Climb, the result at high
        ' climb index falls as DragIndex goes from 100 to 150. Results are not monotonic in
        ' DragIndex.
        SL_D100_Climb(0) = 0
        ' At DragIndex 175, ClimbIndex 0.5 gives 6.5 + (7 - 6.5) * 0.5 = 6.75. At the low climb
        ' nodes the curves stay close for every drag.
        SL_D100_Climb(1) = 6.5
        ' At ClimbIndex 1 the curves read 12, 12.5, 12.8, 13.1, 13.5 and 14 with rising drag. At
        ' DragIndex 150, ClimbIndex 0.75 gives 6.5 - (6.5 - 12.8) * 0.5 = 9.65.
        SL_D100_Climb(2) = 12.8
        ' At DragIndex 160, Ratio is 0.2, and ClimbIndex 1.5 gives 20 + (22 - 20) * 0.2 = 20.4.
        SL_D100_Climb(3) = 20.0
        ' At DragIndex 190, Ratio is 0.8, and ClimbIndex 2 gives 30 + (35 - 30) * 0.8 = 34.
        SL_D100_Climb(4) = 30.0
        ' At DragIndex 175, ClimbIndex 2.5 gives 42 + (50 - 42) * 0.5 = 46.
        SL_D100_Climb(5) = 42.0
        ' At DragIndex 150, ClimbIndex 3.25 gives Ratio 0.5 and 53 - (53 - 66) * 0.5 = 59.5.
        SL_D100_Climb(6) = 53.0
        ' At ClimbIndex 3.5, SL_D150_Climb is already at its hold of 94. DragIndex 175 gives 66 +
        ' (94 - 66) * 0.5 = 80.
        SL_D100_Climb(7) = 66.0
        ' At DragIndex 175, ClimbIndex 4 gives 82 + (94 - 82) * 0.5 = 88.
        SL_D100_Climb(8) = 82.0
        ' From here this curve is 82 and SL_D150_Climb is 94. Above ClimbIndex 4.5 the 150 to 200
        ' blend is 82 + 12 * Ratio and rises with drag. The 100 to 150 blend from ClimbIndex 5 is
        ' 105 - 23 * Ratio and falls.
        SL_D100_Climb(9) = 82.0
        SL_D100_Climb(10) = 82.0
        SL_D100_Climb(11) = 82.0
        SL_D100_Climb(12) = 82.0
        SL_D100_Climb(13) = 82.0
        SL_D100_Climb(14) = 82.0
        SL_D100_Climb(15) = 82.0
        SL_D100_Climb(16) = 82.0
        SL_D100_Climb(17) = 82.0
        SL_D100_Climb(18) = 82.0
        SL_D100_Climb(19) = 82.0
        SL_D100_Climb(20) = 82.0
        SL_D100_Climb(21) = 82.0
        SL_D100_Climb(22) = 82.0
        SL_D100_Climb(23) = 82.0
        SL_D100_Climb(24) = 82.0
        SL_D100_Climb(25) = 82.0
        ' The value 82 here matches the plateau value read at ClimbIndex 13 for DragIndex exactly
        ' 150.
        SL_D100_Climb(26) = 82.0


        ' SL_D150_Climb is read alone when DragIndex is exactly 200. It holds at 94 from element 7
        ' (ClimbIndex 3.5).
        SL_D150_Climb(0) = 0
        ' At DragIndex 250, ClimbIndex 0.5 gives 7 + (7.5 - 7) * 0.5 = 7.25.
        SL_D150_Climb(1) = 7.0
        ' At DragIndex 225, Ratio is 0.25, and ClimbIndex 1 gives 13.1 + (13.5 - 13.1) * 0.25 =
        ' 13.2.
        SL_D150_Climb(2) = 13.1
        ' At DragIndex 200, ClimbIndex 1.25 gives Ratio 0.5 and 13.1 - (13.1 - 22) * 0.5 = 17.55.
        SL_D150_Climb(3) = 22.0
        ' At DragIndex 200, ClimbIndex 1.75 gives Ratio 0.5 and 22 - (22 - 35) * 0.5 = 28.5.
        SL_D150_Climb(4) = 35.0
        ' At DragIndex 275, Ratio is 0.75, and ClimbIndex 2.5 gives 50 + (62.5 - 50) * 0.75 =
        ' 59.375.
        SL_D150_Climb(5) = 50.0
        ' At ClimbIndex 3, SL_D200_Climb has reached its hold of 100. DragIndex 250 gives 68 +
        ' (100 - 68) * 0.5 = 84.
        SL_D150_Climb(6) = 68.0
        ' At DragIndex 200, ClimbIndex 3.25 gives Ratio 0.5 and 68 - (68 - 94) * 0.5 = 81.
        SL_D150_Climb(7) = 94.0
        ' From element 7 on, this curve is 94 and SL_D200_Climb is 100. Between DragIndex 200 and
        ' 300, any node at ClimbIndex 3.5 or above gives 94 + 6 * Ratio, for example 97 at
        ' DragIndex 250.
        SL_D150_Climb(8) = 94.0
        SL_D150_Climb(9) = 94.0
        SL_D150_Climb(10) = 94.0
        SL_D150_Climb(11) = 94.0
        SL_D150_Climb(12) = 94.0
        SL_D150_Climb(13) = 94.0
        SL_D150_Climb(14) = 94.0
        SL_D150_Climb(15) = 94.0
        SL_D150_Climb(16) = 94.0
        SL_D150_Climb(17) = 94.0
        SL_D150_Climb(18) = 94.0
        SL_D150_Climb(19) = 94.0
        SL_D150_Climb(20) = 94.0
        SL_D150_Climb(21) = 94.0
        SL_D150_Climb(22) = 94.0
        SL_D150_Climb(23) = 94.0
        SL_D150_Climb(24) = 94.0
        SL_D150_Climb(25) = 94.0
        ' This last element is read only at ClimbIndex above 12.5 up to 13, and by both
        ' neighbouring drag intervals as well as DragIndex 200 itself.
        SL_D150_Climb(26) = 94.0

        ' SL_D200_Climb is read alone when DragIndex is exactly 300. It holds at 100 from element
        ' 6 (ClimbIndex 3).
        SL_D200_Climb(0) = 0
        ' At DragIndex 350, ClimbIndex 0.5 gives 7.5 + (8 - 7.5) * 0.5 = 7.75.
        SL_D200_Climb(1) = 7.5
        ' At DragIndex 300, ClimbIndex 0.75 gives Ratio 0.5 and 7.5 - (7.5 - 13.5) * 0.5 = 10.5.
        SL_D200_Climb(2) = 13.5
        ' At DragIndex 320, Ratio is 0.2, and ClimbIndex 1.5 gives 24 + (27 - 24) * 0.2 = 24.6.
        SL_D200_Climb(3) = 24.0
        ' Written without a decimal point, 39 is still stored as a Double. At DragIndex 380, Ratio
        ' is 0.8, and ClimbIndex 2 gives 39 + (46 - 39) * 0.8 = 44.6.
        SL_D200_Climb(4) = 39
        ' At ClimbIndex 2.5, SL_D300_Climb is already at its hold of 85. DragIndex 350 gives 62.5
        ' + (85 - 62.5) * 0.5 = 73.75.
        SL_D200_Climb(5) = 62.5
        ' At DragIndex 300, ClimbIndex 2.75 gives Ratio 0.5 and 62.5 - (62.5 - 100) * 0.5 = 81.25.
        SL_D200_Climb(6) = 100.0
        ' From here the 300 to 400 blend is 100 + (85 - 100) * Ratio and falls with drag.
        ' DragIndex 360 gives 100 - 15 * 0.6 = 91.
        SL_D200_Climb(7) = 100.0
        SL_D200_Climb(8) = 100.0
        SL_D200_Climb(9) = 100.0
        SL_D200_Climb(10) = 100.0
        SL_D200_Climb(11) = 100.0
        SL_D200_Climb(12) = 100.0
        SL_D200_Climb(13) = 100.0
        SL_D200_Climb(14) = 100.0
        SL_D200_Climb(15) = 100.0
        SL_D200_Climb(16) = 100.0
        SL_D200_Climb(17) = 100.0
        SL_D200_Climb(18) = 100.0
        SL_D200_Climb(19) = 100.0
        SL_D200_Climb(20) = 100.0
        SL_D200_Climb(21) = 100.0
        SL_D200_Climb(22) = 100.0
        SL_D200_Climb(23) = 100.0
        SL_D200_Climb(24) = 100.0
        SL_D200_Climb(25) = 100.0
        ' At ClimbIndex 13 this element, not SL_D300_Climb(26), is the value for DragIndex exactly
        ' 300.
        SL_D200_Climb(26) = 100.0

        ' SL_D300_Climb is read alone when DragIndex is exactly 400. It holds at 85 from element 5
        ' (ClimbIndex 2.5).
        SL_D300_Climb(0) = 0
        ' At DragIndex 400, ClimbIndex 0.25 gives Ratio 0.5 and 0 - (0 - 8) * 0.5 = 4.
        SL_D300_Climb(1) = 8.0
        ' At DragIndex 400, ClimbIndex 0.75 gives Ratio 0.5 and 8 - (8 - 14) * 0.5 = 11.
        SL_D300_Climb(2) = 14.0
        ' At DragIndex 400, ClimbIndex 1.25 gives 14 - (14 - 27) * 0.5 = 20.5.
        SL_D300_Climb(3) = 27.0
        ' At DragIndex 400, ClimbIndex 1.75 gives 27 - (27 - 46) * 0.5 = 36.5.
        SL_D300_Climb(4) = 46.0
        ' At DragIndex 400, ClimbIndex 2.25 gives 46 - (46 - 85) * 0.5 = 65.5. This curve reaches
        ' its hold earliest of all the SL_ curves.
        SL_D300_Climb(5) = 85.0
        ' From element 5 on, the DragIndex 400 formula is 85 - (85 - 85) * Ratio. So any
        ' ClimbIndex from 2.5 to 13 returns 85 there.
        SL_D300_Climb(6) = 85.0
        SL_D300_Climb(7) = 85.0
        SL_D300_Climb(8) = 85.0
        SL_D300_Climb(9) = 85.0
        SL_D300_Climb(10) = 85.0
        SL_D300_Climb(11) = 85.0
        SL_D300_Climb(12) = 85.0
        SL_D300_Climb(13) = 85.0
        SL_D300_Climb(14) = 85.0
        SL_D300_Climb(15) = 85.0
        SL_D300_Climb(16) = 85.0
        SL_D300_Climb(17) = 85.0
        SL_D300_Climb(18) = 85.0
        SL_D300_Climb(19) = 85.0
        SL_D300_Climb(20) = 85.0
        SL_D300_Climb(21) = 85.0
        SL_D300_Climb(22) = 85.0
        SL_D300_Climb(23) = 85.0
        SL_D300_Climb(24) = 85.0
        SL_D300_Climb(25) = 85.0
        ' No curve lies beyond this one. DragIndex 400.0001 matches no branch and returns 0 rather
        ' than the 85 held here.
        SL_D300_Climb(26) = 85.0

        ' Each drag node (0, 50, 100, 150, 200, 300, 400) has its own equality branch, and each
        ' gap between nodes has an open-interval branch. Together they cover 0 to 400 with no gap.
        ' A negative DragIndex or one above 400 falls through every branch and leaves
        ' ClimbEquivDist at its default of 0.
        If DragIndex = 0 Then
            ' Within every drag branch the climb tests follow one pattern: equality at each 0.5
            ' node, then an open interval up to the next node. This covers 0 to 13 exactly once. A
            ' ClimbIndex below 0 or above 13 leaves the result at 0.
            If ClimbIndex = 0 Then
                ' ClimbIndex 0 yields 0 here, the same value an unmatched input yields. The
                ' returned number alone does not separate the two cases.
                ClimbEquivDist = ET_ClimbIndex0
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' In the exact-drag-node branches Ratio is the fraction across the 0.5-wide climb
                ' bracket. In the between-node branches it is reused as the drag fraction.
                Ratio = (ClimbIndex - 0) / 0.5
                ' a - (a - b) * Ratio is the same as a + (b - a) * Ratio. For example, ClimbIndex
                ' 0.25 gives Ratio 0.5 and 0 - (0 - 5) * 0.5 = 2.5.
                ClimbEquivDist = ET_ClimbIndex0 - (ET_ClimbIndex0 - ET_ClimbIndex05) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ' The climb nodes are multiples of 0.5 and are exact in Double, so an input of 0.5
                ' matches this equality test. A value a hair above 0.5 goes to the next bracket
                ' and gives nearly the same result.
                ClimbEquivDist = ET_ClimbIndex05
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' Subtracting 0.5 and dividing by the 0.5 width maps the bracket 0.5 to 1 onto
                ' Ratio 0 to 1. ClimbIndex 0.6 gives about 0.2.
                Ratio = (ClimbIndex - 0.5) / 0.5
                ' For example, ClimbIndex 0.75 gives Ratio 0.5 and 5 - (5 - 10) * 0.5 = 7.5.
                ClimbEquivDist = ET_ClimbIndex05 - (ET_ClimbIndex05 - ET_ClimbIndex1) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = ET_ClimbIndex1
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' ClimbIndex 1.1 gives Ratio about 0.2 and 10 - (10 - 15) * 0.2 = 11. With this
                ' constant step of 5, the DragIndex 0 result is simply ten times ClimbIndex up to
                ' 9.
                Ratio = (ClimbIndex - 1) / 0.5
                ClimbEquivDist = ET_ClimbIndex1 - (ET_ClimbIndex1 - ET_ClimbIndex15) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = ET_ClimbIndex15
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex15 - (ET_ClimbIndex15 - ET_ClimbIndex2) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = ET_ClimbIndex2
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' ClimbIndex 2.2 gives Ratio about 0.4 and 20 + 5 * 0.4 = 22, matching the
                ' ten-times rule of the ET values.
                Ratio = (ClimbIndex - 2) / 0.5
                ClimbEquivDist = ET_ClimbIndex2 - (ET_ClimbIndex2 - ET_ClimbIndex25) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = ET_ClimbIndex25
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex25 - (ET_ClimbIndex25 - ET_ClimbIndex3) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = ET_ClimbIndex3
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' The lower node in the numerator must be the same node whose value starts the
                ' formula. Otherwise Ratio and the endpoints refer to different brackets and the
                ' value jumps at 3.
                Ratio = (ClimbIndex - 3) / 0.5
                ClimbEquivDist = ET_ClimbIndex3 - (ET_ClimbIndex3 - ET_ClimbIndex35) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = ET_ClimbIndex35
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex35 - (ET_ClimbIndex35 - ET_ClimbIndex4) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = ET_ClimbIndex4
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ClimbEquivDist = ET_ClimbIndex4 - (ET_ClimbIndex4 - ET_ClimbIndex45) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = ET_ClimbIndex45
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives Ratio 0.5 and 45 - (45 - 50) * 0.5 = 47.5.
                ClimbEquivDist = ET_ClimbIndex45 - (ET_ClimbIndex45 - ET_ClimbIndex5) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = ET_ClimbIndex5
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = ET_ClimbIndex5 - (ET_ClimbIndex5 - ET_ClimbIndex55) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = ET_ClimbIndex55
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex55 - (ET_ClimbIndex55 - ET_ClimbIndex6) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = ET_ClimbIndex6
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ' ClimbIndex 6.25 gives Ratio 0.5 and 60 - (60 - 65) * 0.5 = 62.5.
                ClimbEquivDist = ET_ClimbIndex6 - (ET_ClimbIndex6 - ET_ClimbIndex65) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = ET_ClimbIndex65
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex65 - (ET_ClimbIndex65 - ET_ClimbIndex7) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = ET_ClimbIndex7
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = ET_ClimbIndex7 - (ET_ClimbIndex7 - ET_ClimbIndex75) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = ET_ClimbIndex75
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex75 - (ET_ClimbIndex75 - ET_ClimbIndex8) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = ET_ClimbIndex8
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = ET_ClimbIndex8 - (ET_ClimbIndex8 - ET_ClimbIndex85) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = ET_ClimbIndex85
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ' ClimbIndex 8.9 gives Ratio about 0.8 and 85 + 5 * 0.8 = 89. This is the last
                ' bracket where the DragIndex 0 value still changes.
                ClimbEquivDist = ET_ClimbIndex85 - (ET_ClimbIndex85 - ET_ClimbIndex9) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = ET_ClimbIndex9
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ' ET_ClimbIndex9 and ET_ClimbIndex95 are both 90, so this and every later interval
                ' branch here returns 90.
                ClimbEquivDist = ET_ClimbIndex9 - (ET_ClimbIndex9 - ET_ClimbIndex95) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = ET_ClimbIndex95
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex95 - (ET_ClimbIndex95 - ET_ClimbIndex10) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = ET_ClimbIndex10
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = ET_ClimbIndex10 - (ET_ClimbIndex10 - ET_ClimbIndex105) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = ET_ClimbIndex105
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex105 - (ET_ClimbIndex105 - ET_ClimbIndex11) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = ET_ClimbIndex11
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = ET_ClimbIndex11 - (ET_ClimbIndex11 - ET_ClimbIndex115) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = ET_ClimbIndex115
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex115 - (ET_ClimbIndex115 - ET_ClimbIndex12) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = ET_ClimbIndex12
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = ET_ClimbIndex12 - (ET_ClimbIndex12 - ET_ClimbIndex125) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = ET_ClimbIndex125
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = ET_ClimbIndex125 - (ET_ClimbIndex125 - ET_ClimbIndex13) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' This is the last test in the DragIndex 0 branch. A ClimbIndex above 13 leaves
                ' ClimbEquivDist at 0, which then passes through the temperature step unchanged.
                ClimbEquivDist = ET_ClimbIndex13
            End If
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' Ratio is the position of DragIndex between nodes 0 and 50, and it is fixed for every
            ' climb branch below. For example, DragIndex 20 gives 0.4. The lower curve is the ET
            ' set and the upper curve is SL_D0_Climb.
            Ratio = (DragIndex - 0) / 50.0#

            ' Every curve starts at 0, so ClimbIndex 0 needs no blend between drag curves.
            If ClimbIndex = 0 Then
                ' ET_ClimbIndex0 and SL_D0_Climb(0) are both 0, so skipping the blend gives the
                ' same answer as blending. The result is 0 for every DragIndex in this interval.
                ClimbEquivDist = ET_ClimbIndex0
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' The arguments are passed in this order: lower climb node, bracket width 0.5,
                ' ClimbIndex, both curves at the lower node, both curves at the upper node, then
                ' the drag Ratio.
                ClimbEquivDist = Me.Interpolate(0, 0.5, ClimbIndex, ET_ClimbIndex0, SL_D0_Climb(0), ET_ClimbIndex05, SL_D0_Climb(1), Ratio)
            ElseIf ClimbIndex = 0.5 Then
                ' At an exact climb node only the two drag curves are blended, with no Interpolate
                ' call. For example, DragIndex 20 gives 5 + (5.5 - 5) * 0.4 = 5.2.
                ClimbEquivDist = ET_ClimbIndex05 + (SL_D0_Climb(1) - ET_ClimbIndex05) * Ratio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ' For DragIndex 20, the node blends in the neighbouring branches give 5.2 at
                ' ClimbIndex 0.5 and 10 + 2 * 0.4 = 10.8 at 1. Both ends of this bracket are fixed
                ' by those branches.
                ClimbEquivDist = Me.Interpolate(0.5, 0.5, ClimbIndex, ET_ClimbIndex05, SL_D0_Climb(1), ET_ClimbIndex1, SL_D0_Climb(2), Ratio)
            ElseIf ClimbIndex = 1 Then
                ' For example, DragIndex 25 gives Ratio 0.5 and 10 + (12 - 10) * 0.5 = 11.
                ClimbEquivDist = ET_ClimbIndex1 + (SL_D0_Climb(2) - ET_ClimbIndex1) * Ratio
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ' The first argument must equal the bracket's lower climb node, and the second
                ' must be the 0.5 spacing. If either is changed alone, the four corner values no
                ' longer match the position being read.
                ClimbEquivDist = Me.Interpolate(1, 0.5, ClimbIndex, ET_ClimbIndex1, SL_D0_Climb(2), ET_ClimbIndex15, SL_D0_Climb(3), Ratio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = ET_ClimbIndex15 + (SL_D0_Climb(3) - ET_ClimbIndex15) * Ratio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbEquivDist = Me.Interpolate(1.5, 0.5, ClimbIndex, ET_ClimbIndex15, SL_D0_Climb(3), ET_ClimbIndex2, SL_D0_Climb(4), Ratio)
            ElseIf ClimbIndex = 2 Then
                ' DragIndex 30 gives Ratio 0.6 and 20 + (24 - 20) * 0.6 = 22.4 at ClimbIndex 2.
                ClimbEquivDist = ET_ClimbIndex2 + (SL_D0_Climb(4) - ET_ClimbIndex2) * Ratio
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbEquivDist = Me.Interpolate(2, 0.5, ClimbIndex, ET_ClimbIndex2, SL_D0_Climb(4), ET_ClimbIndex25, SL_D0_Climb(5), Ratio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = ET_ClimbIndex25 + (SL_D0_Climb(5) - ET_ClimbIndex25) * Ratio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbEquivDist = Me.Interpolate(2.5, 0.5, ClimbIndex, ET_ClimbIndex25, SL_D0_Climb(5), ET_ClimbIndex3, SL_D0_Climb(6), Ratio)
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = ET_ClimbIndex3 + (SL_D0_Climb(6) - ET_ClimbIndex3) * Ratio
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ' The corners passed here are 30 and 37.5 at ClimbIndex 3 and 35 and 44 at 3.5.
                ' The lower-node pair comes first, each pair in lower-curve then upper-curve
                ' order.
                ClimbEquivDist = Me.Interpolate(3, 0.5, ClimbIndex, ET_ClimbIndex3, SL_D0_Climb(6), ET_ClimbIndex35, SL_D0_Climb(7), Ratio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = ET_ClimbIndex35 + (SL_D0_Climb(7) - ET_ClimbIndex35) * Ratio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbEquivDist = Me.Interpolate(3.5, 0.5, ClimbIndex, ET_ClimbIndex35, SL_D0_Climb(7), ET_ClimbIndex4, SL_D0_Climb(8), Ratio)
            ElseIf ClimbIndex = 4 Then
                ' DragIndex 10 gives Ratio 0.2 and 40 + 11 * 0.2 = 42.2 at ClimbIndex 4.
                ClimbEquivDist = ET_ClimbIndex4 + (SL_D0_Climb(8) - ET_ClimbIndex4) * Ratio
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbEquivDist = Me.Interpolate(4, 0.5, ClimbIndex, ET_ClimbIndex4, SL_D0_Climb(8), ET_ClimbIndex45, SL_D0_Climb(9), Ratio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = ET_ClimbIndex45 + (SL_D0_Climb(9) - ET_ClimbIndex45) * Ratio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbEquivDist = Me.Interpolate(4.5, 0.5, ClimbIndex, ET_ClimbIndex45, SL_D0_Climb(9), ET_ClimbIndex5, SL_D0_Climb(10), Ratio)
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = ET_ClimbIndex5 + (SL_D0_Climb(10) - ET_ClimbIndex5) * Ratio
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbEquivDist = Me.Interpolate(5, 0.5, ClimbIndex, ET_ClimbIndex5, SL_D0_Climb(10), ET_ClimbIndex55, SL_D0_Climb(11), Ratio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = ET_ClimbIndex55 + (SL_D0_Climb(11) - ET_ClimbIndex55) * Ratio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbEquivDist = Me.Interpolate(5.5, 0.5, ClimbIndex, ET_ClimbIndex55, SL_D0_Climb(11), ET_ClimbIndex6, SL_D0_Climb(12), Ratio)
            ElseIf ClimbIndex = 6 Then
                ' The gap of 28 between the curves is widest at this node. DragIndex 25 gives 74,
                ' and DragIndex 49 gives 60 + 28 * 0.98 = 87.44.
                ClimbEquivDist = ET_ClimbIndex6 + (SL_D0_Climb(12) - ET_ClimbIndex6) * Ratio
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbEquivDist = Me.Interpolate(6, 0.5, ClimbIndex, ET_ClimbIndex6, SL_D0_Climb(12), ET_ClimbIndex65, SL_D0_Climb(13), Ratio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = ET_ClimbIndex65 + (SL_D0_Climb(13) - ET_ClimbIndex65) * Ratio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbEquivDist = Me.Interpolate(6.5, 0.5, ClimbIndex, ET_ClimbIndex65, SL_D0_Climb(13), ET_ClimbIndex7, SL_D0_Climb(14), Ratio)
            ElseIf ClimbIndex = 7 Then
                ' DragIndex 45 gives Ratio 0.9 and 70 + 18 * 0.9 = 86.2 at ClimbIndex 7.
                ClimbEquivDist = ET_ClimbIndex7 + (SL_D0_Climb(14) - ET_ClimbIndex7) * Ratio
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbEquivDist = Me.Interpolate(7, 0.5, ClimbIndex, ET_ClimbIndex7, SL_D0_Climb(14), ET_ClimbIndex75, SL_D0_Climb(15), Ratio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = ET_ClimbIndex75 + (SL_D0_Climb(15) - ET_ClimbIndex75) * Ratio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbEquivDist = Me.Interpolate(7.5, 0.5, ClimbIndex, ET_ClimbIndex75, SL_D0_Climb(15), ET_ClimbIndex8, SL_D0_Climb(16), Ratio)
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = ET_ClimbIndex8 + (SL_D0_Climb(16) - ET_ClimbIndex8) * Ratio
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbEquivDist = Me.Interpolate(8, 0.5, ClimbIndex, ET_ClimbIndex8, SL_D0_Climb(16), ET_ClimbIndex85, SL_D0_Climb(17), Ratio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = ET_ClimbIndex85 + (SL_D0_Climb(17) - ET_ClimbIndex85) * Ratio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbEquivDist = Me.Interpolate(8.5, 0.5, ClimbIndex, ET_ClimbIndex85, SL_D0_Climb(17), ET_ClimbIndex9, SL_D0_Climb(18), Ratio)
            ElseIf ClimbIndex = 9 Then
                ' From here upward the lower curve holds 90 and the upper holds 88. The blend
                ' therefore drops slightly as DragIndex rises toward 50.
                ClimbEquivDist = ET_ClimbIndex9 + (SL_D0_Climb(18) - ET_ClimbIndex9) * Ratio
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ' Both corner pairs are 90 and 88. For DragIndex 25, the neighbouring node
                ' branches give 89 at ClimbIndex 9 and at 9.5.
                ClimbEquivDist = Me.Interpolate(9, 0.5, ClimbIndex, ET_ClimbIndex9, SL_D0_Climb(18), ET_ClimbIndex95, SL_D0_Climb(19), Ratio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = ET_ClimbIndex95 + (SL_D0_Climb(19) - ET_ClimbIndex95) * Ratio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbEquivDist = Me.Interpolate(9.5, 0.5, ClimbIndex, ET_ClimbIndex95, SL_D0_Climb(19), ET_ClimbIndex10, SL_D0_Climb(20), Ratio)
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = ET_ClimbIndex10 + (SL_D0_Climb(20) - ET_ClimbIndex10) * Ratio
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbEquivDist = Me.Interpolate(10, 0.5, ClimbIndex, ET_ClimbIndex10, SL_D0_Climb(20), ET_ClimbIndex105, SL_D0_Climb(21), Ratio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = ET_ClimbIndex105 + (SL_D0_Climb(21) - ET_ClimbIndex105) * Ratio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbEquivDist = Me.Interpolate(10.5, 0.5, ClimbIndex, ET_ClimbIndex105, SL_D0_Climb(21), ET_ClimbIndex11, SL_D0_Climb(22), Ratio)
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = ET_ClimbIndex11 + (SL_D0_Climb(22) - ET_ClimbIndex11) * Ratio
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbEquivDist = Me.Interpolate(11, 0.5, ClimbIndex, ET_ClimbIndex11, SL_D0_Climb(22), ET_ClimbIndex115, SL_D0_Climb(23), Ratio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = ET_ClimbIndex115 + (SL_D0_Climb(23) - ET_ClimbIndex115) * Ratio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbEquivDist = Me.Interpolate(11.5, 0.5, ClimbIndex, ET_ClimbIndex115, SL_D0_Climb(23), ET_ClimbIndex12, SL_D0_Climb(24), Ratio)
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = ET_ClimbIndex12 + (SL_D0_Climb(24) - ET_ClimbIndex12) * Ratio
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ClimbEquivDist = Me.Interpolate(12, 0.5, ClimbIndex, ET_ClimbIndex12, SL_D0_Climb(24), ET_ClimbIndex125, SL_D0_Climb(25), Ratio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = ET_ClimbIndex125 + (SL_D0_Climb(25) - ET_ClimbIndex125) * Ratio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ClimbEquivDist = Me.Interpolate(12.5, 0.5, ClimbIndex, ET_ClimbIndex125, SL_D0_Climb(25), ET_ClimbIndex13, SL_D0_Climb(26), Ratio)
            ElseIf ClimbIndex = 13 Then
                ' This is the last node in the 0 to 50 branch. DragIndex 25 gives 90 + (88 - 90) *
                ' 0.5 = 89, and ClimbIndex above 13 again returns 0.
                ClimbEquivDist = ET_ClimbIndex13 + (SL_D0_Climb(26) - ET_ClimbIndex13) * Ratio
            End If
        ElseIf DragIndex = 50 Then

            ' At exactly DragIndex 50 only SL_D0_Climb is read, and Ratio becomes the climb
            ' fraction within the 0.5 bracket.
            If ClimbIndex = 0 Then
                ' SL_D0_Climb(0) is 0, so DragIndex 50 with ClimbIndex 0 returns 0, like every
                ' other drag branch at this node.
                ClimbEquivDist = SL_D0_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Ratio is reassigned inside each interval branch here, because no drag fraction
                ' is computed for an exact drag node. In the exact-node branches, Ratio stays 0
                ' and is not used.
                Ratio = (ClimbIndex - 0) / 0.5
                ClimbEquivDist = SL_D0_Climb(0) - (SL_D0_Climb(0) - SL_D0_Climb(1)) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D0_Climb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Ratio = (ClimbIndex - 0.5) / 0.5
                ' ClimbIndex 0.9 gives Ratio about 0.8 and 5.5 + 6.5 * 0.8 = 10.7.
                ClimbEquivDist = SL_D0_Climb(1) - (SL_D0_Climb(1) - SL_D0_Climb(2)) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D0_Climb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Ratio = (ClimbIndex - 1) / 0.5
                ' For example, ClimbIndex 1.25 gives Ratio 0.5 and 12 - (12 - 18) * 0.5 = 15.
                ClimbEquivDist = SL_D0_Climb(2) - (SL_D0_Climb(2) - SL_D0_Climb(3)) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D0_Climb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(3) - (SL_D0_Climb(3) - SL_D0_Climb(4)) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D0_Climb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Ratio = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Ratio 0.5 and 24 - (24 - 31) * 0.5 = 27.5.
                ClimbEquivDist = SL_D0_Climb(4) - (SL_D0_Climb(4) - SL_D0_Climb(5)) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D0_Climb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(5) - (SL_D0_Climb(5) - SL_D0_Climb(6)) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D0_Climb(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Ratio = (ClimbIndex - 3) / 0.5
                ClimbEquivDist = SL_D0_Climb(6) - (SL_D0_Climb(6) - SL_D0_Climb(7)) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D0_Climb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(7) - (SL_D0_Climb(7) - SL_D0_Climb(8)) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D0_Climb(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ClimbEquivDist = SL_D0_Climb(8) - (SL_D0_Climb(8) - SL_D0_Climb(9)) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D0_Climb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ' ClimbIndex 4.75 gives Ratio 0.5 and 59 - (59 - 68) * 0.5 = 63.5.
                ClimbEquivDist = SL_D0_Climb(9) - (SL_D0_Climb(9) - SL_D0_Climb(10)) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D0_Climb(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = SL_D0_Climb(10) - (SL_D0_Climb(10) - SL_D0_Climb(11)) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D0_Climb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ' ClimbIndex 5.75 gives Ratio 0.5 and 78 - (78 - 88) * 0.5 = 83. This is the last
                ' bracket where DragIndex 50 changes.
                ClimbEquivDist = SL_D0_Climb(11) - (SL_D0_Climb(11) - SL_D0_Climb(12)) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D0_Climb(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ' From ClimbIndex 6 on, SL_D0_Climb holds 88, so this and each later interval here
                ' return 88.
                ClimbEquivDist = SL_D0_Climb(12) - (SL_D0_Climb(12) - SL_D0_Climb(13)) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D0_Climb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(13) - (SL_D0_Climb(13) - SL_D0_Climb(14)) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D0_Climb(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = SL_D0_Climb(14) - (SL_D0_Climb(14) - SL_D0_Climb(15)) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D0_Climb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(15) - (SL_D0_Climb(15) - SL_D0_Climb(16)) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D0_Climb(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = SL_D0_Climb(16) - (SL_D0_Climb(16) - SL_D0_Climb(17)) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D0_Climb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(17) - (SL_D0_Climb(17) - SL_D0_Climb(18)) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D0_Climb(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ClimbEquivDist = SL_D0_Climb(18) - (SL_D0_Climb(18) - SL_D0_Climb(19)) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D0_Climb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(19) - (SL_D0_Climb(19) - SL_D0_Climb(20)) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D0_Climb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = SL_D0_Climb(20) - (SL_D0_Climb(20) - SL_D0_Climb(21)) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D0_Climb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(21) - (SL_D0_Climb(21) - SL_D0_Climb(22)) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D0_Climb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = SL_D0_Climb(22) - (SL_D0_Climb(22) - SL_D0_Climb(23)) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D0_Climb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(23) - (SL_D0_Climb(23) - SL_D0_Climb(24)) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D0_Climb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = SL_D0_Climb(24) - (SL_D0_Climb(24) - SL_D0_Climb(25)) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D0_Climb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = SL_D0_Climb(25) - (SL_D0_Climb(25) - SL_D0_Climb(26)) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13 this gives 88. DragIndex 49.9 gives 90 + (88 - 90) * 0.998 =
                ' 88.004, so the result is continuous across drag node 50.
                ClimbEquivDist = SL_D0_Climb(26)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' Ratio is the position of DragIndex between nodes 50 and 100. For example, DragIndex
            ' 75 gives 0.5. The lower curve is SL_D0_Climb and the upper curve is SL_D50_Climb.
            Ratio = (DragIndex - 50) / 50.0#

            ' ClimbIndex 0 reads only SL_D0_Climb(0). Both curves are 0 there, so no drag blend is
            ' needed.
            If ClimbIndex = 0 Then
                ClimbEquivDist = SL_D0_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ' Compared with the 0 to 50 branch, the lower curve moves up one set, from the ET
                ' values to SL_D0_Climb. The upper curve becomes SL_D50_Climb, and the argument
                ' layout is unchanged.
                ClimbEquivDist = Me.Interpolate(0, 0.5, ClimbIndex, SL_D0_Climb(0), SL_D50_Climb(0), SL_D0_Climb(1), SL_D50_Climb(1), Ratio)
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D0_Climb(1) + (SL_D50_Climb(1) - SL_D0_Climb(1)) * Ratio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbEquivDist = Me.Interpolate(0.5, 0.5, ClimbIndex, SL_D0_Climb(1), SL_D50_Climb(1), SL_D0_Climb(2), SL_D50_Climb(2), Ratio)
            ElseIf ClimbIndex = 1 Then
                ' For example, DragIndex 75 gives 12 + (12.5 - 12) * 0.5 = 12.25.
                ClimbEquivDist = SL_D0_Climb(2) + (SL_D50_Climb(2) - SL_D0_Climb(2)) * Ratio
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbEquivDist = Me.Interpolate(1, 0.5, ClimbIndex, SL_D0_Climb(2), SL_D50_Climb(2), SL_D0_Climb(3), SL_D50_Climb(3), Ratio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D0_Climb(3) + (SL_D50_Climb(3) - SL_D0_Climb(3)) * Ratio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbEquivDist = Me.Interpolate(1.5, 0.5, ClimbIndex, SL_D0_Climb(3), SL_D50_Climb(3), SL_D0_Climb(4), SL_D50_Climb(4), Ratio)
            ElseIf ClimbIndex = 2 Then
                ' DragIndex 60 gives Ratio 0.2 and 24 + (28 - 24) * 0.2 = 24.8 at ClimbIndex 2.
                ClimbEquivDist = SL_D0_Climb(4) + (SL_D50_Climb(4) - SL_D0_Climb(4)) * Ratio
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbEquivDist = Me.Interpolate(2, 0.5, ClimbIndex, SL_D0_Climb(4), SL_D50_Climb(4), SL_D0_Climb(5), SL_D50_Climb(5), Ratio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D0_Climb(5) + (SL_D50_Climb(5) - SL_D0_Climb(5)) * Ratio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbEquivDist = Me.Interpolate(2.5, 0.5, ClimbIndex, SL_D0_Climb(5), SL_D50_Climb(5), SL_D0_Climb(6), SL_D50_Climb(6), Ratio)
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D0_Climb(6) + (SL_D50_Climb(6) - SL_D0_Climb(6)) * Ratio
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbEquivDist = Me.Interpolate(3, 0.5, ClimbIndex, SL_D0_Climb(6), SL_D50_Climb(6), SL_D0_Climb(7), SL_D50_Climb(7), Ratio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D0_Climb(7) + (SL_D50_Climb(7) - SL_D0_Climb(7)) * Ratio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbEquivDist = Me.Interpolate(3.5, 0.5, ClimbIndex, SL_D0_Climb(7), SL_D50_Climb(7), SL_D0_Climb(8), SL_D50_Climb(8), Ratio)
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D0_Climb(8) + (SL_D50_Climb(8) - SL_D0_Climb(8)) * Ratio
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbEquivDist = Me.Interpolate(4, 0.5, ClimbIndex, SL_D0_Climb(8), SL_D50_Climb(8), SL_D0_Climb(9), SL_D50_Climb(9), Ratio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D0_Climb(9) + (SL_D50_Climb(9) - SL_D0_Climb(9)) * Ratio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbEquivDist = Me.Interpolate(4.5, 0.5, ClimbIndex, SL_D0_Climb(9), SL_D50_Climb(9), SL_D0_Climb(10), SL_D50_Climb(10), Ratio)
            ElseIf ClimbIndex = 5 Then
                ' DragIndex 75 gives 68 + (105 - 68) * 0.5 = 86.5 at ClimbIndex 5. The upper curve
                ' reaches its hold here while the lower is still rising.
                ClimbEquivDist = SL_D0_Climb(10) + (SL_D50_Climb(10) - SL_D0_Climb(10)) * Ratio
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbEquivDist = Me.Interpolate(5, 0.5, ClimbIndex, SL_D0_Climb(10), SL_D50_Climb(10), SL_D0_Climb(11), SL_D50_Climb(11), Ratio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D0_Climb(11) + (SL_D50_Climb(11) - SL_D0_Climb(11)) * Ratio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ' The corners here are 78 and 105 at ClimbIndex 5.5 and 88 and 105 at 6. Only the
                ' lower curve changes across this bracket.
                ClimbEquivDist = Me.Interpolate(5.5, 0.5, ClimbIndex, SL_D0_Climb(11), SL_D50_Climb(11), SL_D0_Climb(12), SL_D50_Climb(12), Ratio)
            ElseIf ClimbIndex = 6 Then
                ' From this node up, both curves are flat, at 88 and 105. DragIndex 90 gives Ratio
                ' 0.8 and 88 + 17 * 0.8 = 101.6 at every node from 6 to 13.
                ClimbEquivDist = SL_D0_Climb(12) + (SL_D50_Climb(12) - SL_D0_Climb(12)) * Ratio
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbEquivDist = Me.Interpolate(6, 0.5, ClimbIndex, SL_D0_Climb(12), SL_D50_Climb(12), SL_D0_Climb(13), SL_D50_Climb(13), Ratio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D0_Climb(13) + (SL_D50_Climb(13) - SL_D0_Climb(13)) * Ratio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbEquivDist = Me.Interpolate(6.5, 0.5, ClimbIndex, SL_D0_Climb(13), SL_D50_Climb(13), SL_D0_Climb(14), SL_D50_Climb(14), Ratio)
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D0_Climb(14) + (SL_D50_Climb(14) - SL_D0_Climb(14)) * Ratio
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbEquivDist = Me.Interpolate(7, 0.5, ClimbIndex, SL_D0_Climb(14), SL_D50_Climb(14), SL_D0_Climb(15), SL_D50_Climb(15), Ratio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D0_Climb(15) + (SL_D50_Climb(15) - SL_D0_Climb(15)) * Ratio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbEquivDist = Me.Interpolate(7.5, 0.5, ClimbIndex, SL_D0_Climb(15), SL_D50_Climb(15), SL_D0_Climb(16), SL_D50_Climb(16), Ratio)
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D0_Climb(16) + (SL_D50_Climb(16) - SL_D0_Climb(16)) * Ratio
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbEquivDist = Me.Interpolate(8, 0.5, ClimbIndex, SL_D0_Climb(16), SL_D50_Climb(16), SL_D0_Climb(17), SL_D50_Climb(17), Ratio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D0_Climb(17) + (SL_D50_Climb(17) - SL_D0_Climb(17)) * Ratio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbEquivDist = Me.Interpolate(8.5, 0.5, ClimbIndex, SL_D0_Climb(17), SL_D50_Climb(17), SL_D0_Climb(18), SL_D50_Climb(18), Ratio)
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D0_Climb(18) + (SL_D50_Climb(18) - SL_D0_Climb(18)) * Ratio
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbEquivDist = Me.Interpolate(9, 0.5, ClimbIndex, SL_D0_Climb(18), SL_D50_Climb(18), SL_D0_Climb(19), SL_D50_Climb(19), Ratio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D0_Climb(19) + (SL_D50_Climb(19) - SL_D0_Climb(19)) * Ratio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbEquivDist = Me.Interpolate(9.5, 0.5, ClimbIndex, SL_D0_Climb(19), SL_D50_Climb(19), SL_D0_Climb(20), SL_D50_Climb(20), Ratio)
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D0_Climb(20) + (SL_D50_Climb(20) - SL_D0_Climb(20)) * Ratio
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbEquivDist = Me.Interpolate(10, 0.5, ClimbIndex, SL_D0_Climb(20), SL_D50_Climb(20), SL_D0_Climb(21), SL_D50_Climb(21), Ratio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D0_Climb(21) + (SL_D50_Climb(21) - SL_D0_Climb(21)) * Ratio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbEquivDist = Me.Interpolate(10.5, 0.5, ClimbIndex, SL_D0_Climb(21), SL_D50_Climb(21), SL_D0_Climb(22), SL_D50_Climb(22), Ratio)
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D0_Climb(22) + (SL_D50_Climb(22) - SL_D0_Climb(22)) * Ratio
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbEquivDist = Me.Interpolate(11, 0.5, ClimbIndex, SL_D0_Climb(22), SL_D50_Climb(22), SL_D0_Climb(23), SL_D50_Climb(23), Ratio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D0_Climb(23) + (SL_D50_Climb(23) - SL_D0_Climb(23)) * Ratio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbEquivDist = Me.Interpolate(11.5, 0.5, ClimbIndex, SL_D0_Climb(23), SL_D50_Climb(23), SL_D0_Climb(24), SL_D50_Climb(24), Ratio)
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D0_Climb(24) + (SL_D50_Climb(24) - SL_D0_Climb(24)) * Ratio
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ClimbEquivDist = Me.Interpolate(12, 0.5, ClimbIndex, SL_D0_Climb(24), SL_D50_Climb(24), SL_D0_Climb(25), SL_D50_Climb(25), Ratio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D0_Climb(25) + (SL_D50_Climb(25) - SL_D0_Climb(25)) * Ratio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ClimbEquivDist = Me.Interpolate(12.5, 0.5, ClimbIndex, SL_D0_Climb(25), SL_D50_Climb(25), SL_D0_Climb(26), SL_D50_Climb(26), Ratio)
            ElseIf ClimbIndex = 13 Then
                ' DragIndex 99.9 gives 88 + 17 * 0.998 = 104.966, close to the 105 returned at
                ' exactly DragIndex 100.
                ClimbEquivDist = SL_D0_Climb(26) + (SL_D50_Climb(26) - SL_D0_Climb(26)) * Ratio
            End If

        ElseIf DragIndex = 100 Then
            ' At exactly DragIndex 100 only SL_D50_Climb is read, and Ratio becomes the climb
            ' fraction.
            If ClimbIndex = 0 Then
                ' SL_D50_Climb(0) is 0, so DragIndex 100 at ClimbIndex 0 returns 0.
                ClimbEquivDist = SL_D50_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Ratio = (ClimbIndex - 0) / 0.5
                ClimbEquivDist = SL_D50_Climb(0) - (SL_D50_Climb(0) - SL_D50_Climb(1)) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D50_Climb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Ratio = (ClimbIndex - 0.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(1) - (SL_D50_Climb(1) - SL_D50_Climb(2)) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D50_Climb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Ratio = (ClimbIndex - 1) / 0.5
                ClimbEquivDist = SL_D50_Climb(2) - (SL_D50_Climb(2) - SL_D50_Climb(3)) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D50_Climb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(3) - (SL_D50_Climb(3) - SL_D50_Climb(4)) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D50_Climb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Ratio = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Ratio 0.5 and 28 - (28 - 36) * 0.5 = 32.
                ClimbEquivDist = SL_D50_Climb(4) - (SL_D50_Climb(4) - SL_D50_Climb(5)) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D50_Climb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(5) - (SL_D50_Climb(5) - SL_D50_Climb(6)) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D50_Climb(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Ratio = (ClimbIndex - 3) / 0.5
                ClimbEquivDist = SL_D50_Climb(6) - (SL_D50_Climb(6) - SL_D50_Climb(7)) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D50_Climb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives Ratio 0.5 and 54 - (54 - 66) * 0.5 = 60.
                ClimbEquivDist = SL_D50_Climb(7) - (SL_D50_Climb(7) - SL_D50_Climb(8)) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D50_Climb(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ClimbEquivDist = SL_D50_Climb(8) - (SL_D50_Climb(8) - SL_D50_Climb(9)) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D50_Climb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ' The step from 82 to 105 across this bracket gives the largest rise of this
                ' curve. ClimbIndex 4.9 gives Ratio about 0.8 and 82 + 23 * 0.8 = 100.4.
                ClimbEquivDist = SL_D50_Climb(9) - (SL_D50_Climb(9) - SL_D50_Climb(10)) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D50_Climb(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = SL_D50_Climb(10) - (SL_D50_Climb(10) - SL_D50_Climb(11)) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D50_Climb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(11) - (SL_D50_Climb(11) - SL_D50_Climb(12)) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D50_Climb(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ClimbEquivDist = SL_D50_Climb(12) - (SL_D50_Climb(12) - SL_D50_Climb(13)) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D50_Climb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(13) - (SL_D50_Climb(13) - SL_D50_Climb(14)) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D50_Climb(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = SL_D50_Climb(14) - (SL_D50_Climb(14) - SL_D50_Climb(15)) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D50_Climb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(15) - (SL_D50_Climb(15) - SL_D50_Climb(16)) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D50_Climb(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = SL_D50_Climb(16) - (SL_D50_Climb(16) - SL_D50_Climb(17)) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D50_Climb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(17) - (SL_D50_Climb(17) - SL_D50_Climb(18)) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D50_Climb(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ClimbEquivDist = SL_D50_Climb(18) - (SL_D50_Climb(18) - SL_D50_Climb(19)) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D50_Climb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(19) - (SL_D50_Climb(19) - SL_D50_Climb(20)) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D50_Climb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = SL_D50_Climb(20) - (SL_D50_Climb(20) - SL_D50_Climb(21)) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D50_Climb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(21) - (SL_D50_Climb(21) - SL_D50_Climb(22)) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D50_Climb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = SL_D50_Climb(22) - (SL_D50_Climb(22) - SL_D50_Climb(23)) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D50_Climb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(23) - (SL_D50_Climb(23) - SL_D50_Climb(24)) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D50_Climb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = SL_D50_Climb(24) - (SL_D50_Climb(24) - SL_D50_Climb(25)) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D50_Climb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = SL_D50_Climb(25) - (SL_D50_Climb(25) - SL_D50_Climb(26)) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' At exactly DragIndex 100 and ClimbIndex 13 this returns 105. Values just above
                ' 100 begin the 100 to 150 blend, which starts at the same 105.
                ClimbEquivDist = SL_D50_Climb(26)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Ratio is the position of DragIndex between nodes 100 and 150. The lower curve is
            ' SL_D50_Climb and the upper curve is SL_D100_Climb.
            Ratio = (DragIndex - 100) / 50.0#

            ' SL_D50_Climb(0) and SL_D100_Climb(0) are both 0, so ClimbIndex 0 gives 0 for any
            ' DragIndex in this interval.
            If ClimbIndex = 0 Then
                ClimbEquivDist = SL_D50_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ClimbEquivDist = Me.Interpolate(0, 0.5, ClimbIndex, SL_D50_Climb(0), SL_D100_Climb(0), SL_D50_Climb(1), SL_D100_Climb(1), Ratio)
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D50_Climb(1) + (SL_D100_Climb(1) - SL_D50_Climb(1)) * Ratio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbEquivDist = Me.Interpolate(0.5, 0.5, ClimbIndex, SL_D50_Climb(1), SL_D100_Climb(1), SL_D50_Climb(2), SL_D100_Climb(2), Ratio)
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D50_Climb(2) + (SL_D100_Climb(2) - SL_D50_Climb(2)) * Ratio
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbEquivDist = Me.Interpolate(1, 0.5, ClimbIndex, SL_D50_Climb(2), SL_D100_Climb(2), SL_D50_Climb(3), SL_D100_Climb(3), Ratio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D50_Climb(3) + (SL_D100_Climb(3) - SL_D50_Climb(3)) * Ratio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbEquivDist = Me.Interpolate(1.5, 0.5, ClimbIndex, SL_D50_Climb(3), SL_D100_Climb(3), SL_D50_Climb(4), SL_D100_Climb(4), Ratio)
            ElseIf ClimbIndex = 2 Then
                ' DragIndex 110 gives Ratio 0.2 and 28 + (30 - 28) * 0.2 = 28.4 at ClimbIndex 2.
                ClimbEquivDist = SL_D50_Climb(4) + (SL_D100_Climb(4) - SL_D50_Climb(4)) * Ratio
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbEquivDist = Me.Interpolate(2, 0.5, ClimbIndex, SL_D50_Climb(4), SL_D100_Climb(4), SL_D50_Climb(5), SL_D100_Climb(5), Ratio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D50_Climb(5) + (SL_D100_Climb(5) - SL_D50_Climb(5)) * Ratio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbEquivDist = Me.Interpolate(2.5, 0.5, ClimbIndex, SL_D50_Climb(5), SL_D100_Climb(5), SL_D50_Climb(6), SL_D100_Climb(6), Ratio)
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D50_Climb(6) + (SL_D100_Climb(6) - SL_D50_Climb(6)) * Ratio
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbEquivDist = Me.Interpolate(3, 0.5, ClimbIndex, SL_D50_Climb(6), SL_D100_Climb(6), SL_D50_Climb(7), SL_D100_Climb(7), Ratio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D50_Climb(7) + (SL_D100_Climb(7) - SL_D50_Climb(7)) * Ratio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbEquivDist = Me.Interpolate(3.5, 0.5, ClimbIndex, SL_D50_Climb(7), SL_D100_Climb(7), SL_D50_Climb(8), SL_D100_Climb(8), Ratio)
            ElseIf ClimbIndex = 4 Then
                ' DragIndex 125 gives 66 + (82 - 66) * 0.5 = 74 at ClimbIndex 4. Here the
                ' higher-drag curve is still larger.
                ClimbEquivDist = SL_D50_Climb(8) + (SL_D100_Climb(8) - SL_D50_Climb(8)) * Ratio
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbEquivDist = Me.Interpolate(4, 0.5, ClimbIndex, SL_D50_Climb(8), SL_D100_Climb(8), SL_D50_Climb(9), SL_D100_Climb(9), Ratio)
            ElseIf ClimbIndex = 4.5 Then
                ' Both curves are 82 at ClimbIndex 4.5, so Ratio has no effect and every DragIndex
                ' in this interval returns 82 here.
                ClimbEquivDist = SL_D50_Climb(9) + (SL_D100_Climb(9) - SL_D50_Climb(9)) * Ratio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbEquivDist = Me.Interpolate(4.5, 0.5, ClimbIndex, SL_D50_Climb(9), SL_D100_Climb(9), SL_D50_Climb(10), SL_D100_Climb(10), Ratio)
            ElseIf ClimbIndex = 5 Then
                ' Above this node the lower curve is larger. DragIndex 140 gives Ratio 0.8 and 105
                ' + (82 - 105) * 0.8 = 86.6, lower than the 105 at DragIndex 100.
                ClimbEquivDist = SL_D50_Climb(10) + (SL_D100_Climb(10) - SL_D50_Climb(10)) * Ratio
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbEquivDist = Me.Interpolate(5, 0.5, ClimbIndex, SL_D50_Climb(10), SL_D100_Climb(10), SL_D50_Climb(11), SL_D100_Climb(11), Ratio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D50_Climb(11) + (SL_D100_Climb(11) - SL_D50_Climb(11)) * Ratio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbEquivDist = Me.Interpolate(5.5, 0.5, ClimbIndex, SL_D50_Climb(11), SL_D100_Climb(11), SL_D50_Climb(12), SL_D100_Climb(12), Ratio)
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D50_Climb(12) + (SL_D100_Climb(12) - SL_D50_Climb(12)) * Ratio
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbEquivDist = Me.Interpolate(6, 0.5, ClimbIndex, SL_D50_Climb(12), SL_D100_Climb(12), SL_D50_Climb(13), SL_D100_Climb(13), Ratio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D50_Climb(13) + (SL_D100_Climb(13) - SL_D50_Climb(13)) * Ratio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbEquivDist = Me.Interpolate(6.5, 0.5, ClimbIndex, SL_D50_Climb(13), SL_D100_Climb(13), SL_D50_Climb(14), SL_D100_Climb(14), Ratio)
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D50_Climb(14) + (SL_D100_Climb(14) - SL_D50_Climb(14)) * Ratio
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbEquivDist = Me.Interpolate(7, 0.5, ClimbIndex, SL_D50_Climb(14), SL_D100_Climb(14), SL_D50_Climb(15), SL_D100_Climb(15), Ratio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D50_Climb(15) + (SL_D100_Climb(15) - SL_D50_Climb(15)) * Ratio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbEquivDist = Me.Interpolate(7.5, 0.5, ClimbIndex, SL_D50_Climb(15), SL_D100_Climb(15), SL_D50_Climb(16), SL_D100_Climb(16), Ratio)
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D50_Climb(16) + (SL_D100_Climb(16) - SL_D50_Climb(16)) * Ratio
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbEquivDist = Me.Interpolate(8, 0.5, ClimbIndex, SL_D50_Climb(16), SL_D100_Climb(16), SL_D50_Climb(17), SL_D100_Climb(17), Ratio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D50_Climb(17) + (SL_D100_Climb(17) - SL_D50_Climb(17)) * Ratio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbEquivDist = Me.Interpolate(8.5, 0.5, ClimbIndex, SL_D50_Climb(17), SL_D100_Climb(17), SL_D50_Climb(18), SL_D100_Climb(18), Ratio)
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D50_Climb(18) + (SL_D100_Climb(18) - SL_D50_Climb(18)) * Ratio
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbEquivDist = Me.Interpolate(9, 0.5, ClimbIndex, SL_D50_Climb(18), SL_D100_Climb(18), SL_D50_Climb(19), SL_D100_Climb(19), Ratio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D50_Climb(19) + (SL_D100_Climb(19) - SL_D50_Climb(19)) * Ratio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbEquivDist = Me.Interpolate(9.5, 0.5, ClimbIndex, SL_D50_Climb(19), SL_D100_Climb(19), SL_D50_Climb(20), SL_D100_Climb(20), Ratio)
            ElseIf ClimbIndex = 10 Then
                ' At this node the blend is 105 + (82 - 105) * Ratio, so the distance shrinks as
                ' DragIndex rises. For example, DragIndex 125 gives 93.5.
                ClimbEquivDist = SL_D50_Climb(20) + (SL_D100_Climb(20) - SL_D50_Climb(20)) * Ratio
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbEquivDist = Me.Interpolate(10, 0.5, ClimbIndex, SL_D50_Climb(20), SL_D100_Climb(20), SL_D50_Climb(21), SL_D100_Climb(21), Ratio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D50_Climb(21) + (SL_D100_Climb(21) - SL_D50_Climb(21)) * Ratio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbEquivDist = Me.Interpolate(10.5, 0.5, ClimbIndex, SL_D50_Climb(21), SL_D100_Climb(21), SL_D50_Climb(22), SL_D100_Climb(22), Ratio)
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D50_Climb(22) + (SL_D100_Climb(22) - SL_D50_Climb(22)) * Ratio
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbEquivDist = Me.Interpolate(11, 0.5, ClimbIndex, SL_D50_Climb(22), SL_D100_Climb(22), SL_D50_Climb(23), SL_D100_Climb(23), Ratio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D50_Climb(23) + (SL_D100_Climb(23) - SL_D50_Climb(23)) * Ratio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbEquivDist = Me.Interpolate(11.5, 0.5, ClimbIndex, SL_D50_Climb(23), SL_D100_Climb(23), SL_D50_Climb(24), SL_D100_Climb(24), Ratio)
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D50_Climb(24) + (SL_D100_Climb(24) - SL_D50_Climb(24)) * Ratio
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ClimbEquivDist = Me.Interpolate(12, 0.5, ClimbIndex, SL_D50_Climb(24), SL_D100_Climb(24), SL_D50_Climb(25), SL_D100_Climb(25), Ratio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D50_Climb(25) + (SL_D100_Climb(25) - SL_D50_Climb(25)) * Ratio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ClimbEquivDist = Me.Interpolate(12.5, 0.5, ClimbIndex, SL_D50_Climb(25), SL_D100_Climb(25), SL_D50_Climb(26), SL_D100_Climb(26), Ratio)
            ElseIf ClimbIndex = 13 Then
                ' At ClimbIndex 13, DragIndex 149.9 gives 105 - 23 * 0.998 = 82.046, approaching
                ' the 82 returned at exactly DragIndex 150.
                ClimbEquivDist = SL_D50_Climb(26) + (SL_D100_Climb(26) - SL_D50_Climb(26)) * Ratio
            End If

        ElseIf DragIndex = 150 Then
            ' At exactly DragIndex 150 only SL_D100_Climb is read, and Ratio becomes the climb
            ' fraction.
            If ClimbIndex = 0 Then
                ' SL_D100_Climb(0) is 0, so DragIndex 150 at ClimbIndex 0 returns 0.
                ClimbEquivDist = SL_D100_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Ratio = (ClimbIndex - 0) / 0.5
                ClimbEquivDist = SL_D100_Climb(0) - (SL_D100_Climb(0) - SL_D100_Climb(1)) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D100_Climb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Ratio = (ClimbIndex - 0.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(1) - (SL_D100_Climb(1) - SL_D100_Climb(2)) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D100_Climb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Ratio = (ClimbIndex - 1) / 0.5
                ClimbEquivDist = SL_D100_Climb(2) - (SL_D100_Climb(2) - SL_D100_Climb(3)) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D100_Climb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ' ClimbIndex 1.75 gives Ratio 0.5 and 20 - (20 - 30) * 0.5 = 25.
                ClimbEquivDist = SL_D100_Climb(3) - (SL_D100_Climb(3) - SL_D100_Climb(4)) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D100_Climb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Ratio = (ClimbIndex - 2) / 0.5
                ClimbEquivDist = SL_D100_Climb(4) - (SL_D100_Climb(4) - SL_D100_Climb(5)) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D100_Climb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(5) - (SL_D100_Climb(5) - SL_D100_Climb(6)) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D100_Climb(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Ratio = (ClimbIndex - 3) / 0.5
                ' ClimbIndex 3.25 gives 53 - (53 - 66) * 0.5 = 59.5.
                ClimbEquivDist = SL_D100_Climb(6) - (SL_D100_Climb(6) - SL_D100_Climb(7)) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D100_Climb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ' ClimbIndex 3.75 gives Ratio 0.5 and 66 - (66 - 82) * 0.5 = 74. This is the last
                ' bracket where DragIndex 150 rises.
                ClimbEquivDist = SL_D100_Climb(7) - (SL_D100_Climb(7) - SL_D100_Climb(8)) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D100_Climb(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ' From ClimbIndex 4 on, SL_D100_Climb holds 82, so this and every later interval
                ' here return 82.
                ClimbEquivDist = SL_D100_Climb(8) - (SL_D100_Climb(8) - SL_D100_Climb(9)) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D100_Climb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(9) - (SL_D100_Climb(9) - SL_D100_Climb(10)) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D100_Climb(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = SL_D100_Climb(10) - (SL_D100_Climb(10) - SL_D100_Climb(11)) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D100_Climb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(11) - (SL_D100_Climb(11) - SL_D100_Climb(12)) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D100_Climb(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ClimbEquivDist = SL_D100_Climb(12) - (SL_D100_Climb(12) - SL_D100_Climb(13)) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D100_Climb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(13) - (SL_D100_Climb(13) - SL_D100_Climb(14)) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D100_Climb(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = SL_D100_Climb(14) - (SL_D100_Climb(14) - SL_D100_Climb(15)) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D100_Climb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(15) - (SL_D100_Climb(15) - SL_D100_Climb(16)) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D100_Climb(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = SL_D100_Climb(16) - (SL_D100_Climb(16) - SL_D100_Climb(17)) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D100_Climb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(17) - (SL_D100_Climb(17) - SL_D100_Climb(18)) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D100_Climb(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ClimbEquivDist = SL_D100_Climb(18) - (SL_D100_Climb(18) - SL_D100_Climb(19)) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D100_Climb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(19) - (SL_D100_Climb(19) - SL_D100_Climb(20)) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D100_Climb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = SL_D100_Climb(20) - (SL_D100_Climb(20) - SL_D100_Climb(21)) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D100_Climb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(21) - (SL_D100_Climb(21) - SL_D100_Climb(22)) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D100_Climb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = SL_D100_Climb(22) - (SL_D100_Climb(22) - SL_D100_Climb(23)) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D100_Climb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(23) - (SL_D100_Climb(23) - SL_D100_Climb(24)) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D100_Climb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = SL_D100_Climb(24) - (SL_D100_Climb(24) - SL_D100_Climb(25)) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D100_Climb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = SL_D100_Climb(25) - (SL_D100_Climb(25) - SL_D100_Climb(26)) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' This returns 82. At ClimbIndex 13, the drag nodes 50 through 400 return 88, 105,
                ' 82, 94, 100 and 85.
                ClimbEquivDist = SL_D100_Climb(26)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Ratio is the position of DragIndex between nodes 150 and 200. The lower curve is
            ' SL_D100_Climb and the upper curve is SL_D150_Climb.
            Ratio = (DragIndex - 150) / 50.0#

            ' SL_D100_Climb(0) and SL_D150_Climb(0) are both 0, so ClimbIndex 0 gives 0 for any
            ' DragIndex here.
            If ClimbIndex = 0 Then
                ClimbEquivDist = SL_D100_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ClimbEquivDist = Me.Interpolate(0, 0.5, ClimbIndex, SL_D100_Climb(0), SL_D150_Climb(0), SL_D100_Climb(1), SL_D150_Climb(1), Ratio)
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D100_Climb(1) + (SL_D150_Climb(1) - SL_D100_Climb(1)) * Ratio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbEquivDist = Me.Interpolate(0.5, 0.5, ClimbIndex, SL_D100_Climb(1), SL_D150_Climb(1), SL_D100_Climb(2), SL_D150_Climb(2), Ratio)
            ElseIf ClimbIndex = 1 Then
                ' DragIndex 175 gives 12.8 + (13.1 - 12.8) * 0.5 = 12.95 at ClimbIndex 1. At this
                ' node drag barely matters.
                ClimbEquivDist = SL_D100_Climb(2) + (SL_D150_Climb(2) - SL_D100_Climb(2)) * Ratio
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbEquivDist = Me.Interpolate(1, 0.5, ClimbIndex, SL_D100_Climb(2), SL_D150_Climb(2), SL_D100_Climb(3), SL_D150_Climb(3), Ratio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D100_Climb(3) + (SL_D150_Climb(3) - SL_D100_Climb(3)) * Ratio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbEquivDist = Me.Interpolate(1.5, 0.5, ClimbIndex, SL_D100_Climb(3), SL_D150_Climb(3), SL_D100_Climb(4), SL_D150_Climb(4), Ratio)
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D100_Climb(4) + (SL_D150_Climb(4) - SL_D100_Climb(4)) * Ratio
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbEquivDist = Me.Interpolate(2, 0.5, ClimbIndex, SL_D100_Climb(4), SL_D150_Climb(4), SL_D100_Climb(5), SL_D150_Climb(5), Ratio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D100_Climb(5) + (SL_D150_Climb(5) - SL_D100_Climb(5)) * Ratio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbEquivDist = Me.Interpolate(2.5, 0.5, ClimbIndex, SL_D100_Climb(5), SL_D150_Climb(5), SL_D100_Climb(6), SL_D150_Climb(6), Ratio)
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D100_Climb(6) + (SL_D150_Climb(6) - SL_D100_Climb(6)) * Ratio
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbEquivDist = Me.Interpolate(3, 0.5, ClimbIndex, SL_D100_Climb(6), SL_D150_Climb(6), SL_D100_Climb(7), SL_D150_Climb(7), Ratio)
            ElseIf ClimbIndex = 3.5 Then
                ' DragIndex 190 gives Ratio 0.8 and 66 + (94 - 66) * 0.8 = 88.4 at ClimbIndex 3.5.
                ClimbEquivDist = SL_D100_Climb(7) + (SL_D150_Climb(7) - SL_D100_Climb(7)) * Ratio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbEquivDist = Me.Interpolate(3.5, 0.5, ClimbIndex, SL_D100_Climb(7), SL_D150_Climb(7), SL_D100_Climb(8), SL_D150_Climb(8), Ratio)
            ElseIf ClimbIndex = 4 Then
                ' From ClimbIndex 4 up both curves are flat, at 82 and 94. DragIndex 175 gives 88
                ' at every node from 4 to 13.
                ClimbEquivDist = SL_D100_Climb(8) + (SL_D150_Climb(8) - SL_D100_Climb(8)) * Ratio
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbEquivDist = Me.Interpolate(4, 0.5, ClimbIndex, SL_D100_Climb(8), SL_D150_Climb(8), SL_D100_Climb(9), SL_D150_Climb(9), Ratio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D100_Climb(9) + (SL_D150_Climb(9) - SL_D100_Climb(9)) * Ratio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbEquivDist = Me.Interpolate(4.5, 0.5, ClimbIndex, SL_D100_Climb(9), SL_D150_Climb(9), SL_D100_Climb(10), SL_D150_Climb(10), Ratio)
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D100_Climb(10) + (SL_D150_Climb(10) - SL_D100_Climb(10)) * Ratio
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbEquivDist = Me.Interpolate(5, 0.5, ClimbIndex, SL_D100_Climb(10), SL_D150_Climb(10), SL_D100_Climb(11), SL_D150_Climb(11), Ratio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D100_Climb(11) + (SL_D150_Climb(11) - SL_D100_Climb(11)) * Ratio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbEquivDist = Me.Interpolate(5.5, 0.5, ClimbIndex, SL_D100_Climb(11), SL_D150_Climb(11), SL_D100_Climb(12), SL_D150_Climb(12), Ratio)
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D100_Climb(12) + (SL_D150_Climb(12) - SL_D100_Climb(12)) * Ratio
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbEquivDist = Me.Interpolate(6, 0.5, ClimbIndex, SL_D100_Climb(12), SL_D150_Climb(12), SL_D100_Climb(13), SL_D150_Climb(13), Ratio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D100_Climb(13) + (SL_D150_Climb(13) - SL_D100_Climb(13)) * Ratio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbEquivDist = Me.Interpolate(6.5, 0.5, ClimbIndex, SL_D100_Climb(13), SL_D150_Climb(13), SL_D100_Climb(14), SL_D150_Climb(14), Ratio)
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D100_Climb(14) + (SL_D150_Climb(14) - SL_D100_Climb(14)) * Ratio
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbEquivDist = Me.Interpolate(7, 0.5, ClimbIndex, SL_D100_Climb(14), SL_D150_Climb(14), SL_D100_Climb(15), SL_D150_Climb(15), Ratio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D100_Climb(15) + (SL_D150_Climb(15) - SL_D100_Climb(15)) * Ratio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbEquivDist = Me.Interpolate(7.5, 0.5, ClimbIndex, SL_D100_Climb(15), SL_D150_Climb(15), SL_D100_Climb(16), SL_D150_Climb(16), Ratio)
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D100_Climb(16) + (SL_D150_Climb(16) - SL_D100_Climb(16)) * Ratio
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbEquivDist = Me.Interpolate(8, 0.5, ClimbIndex, SL_D100_Climb(16), SL_D150_Climb(16), SL_D100_Climb(17), SL_D150_Climb(17), Ratio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D100_Climb(17) + (SL_D150_Climb(17) - SL_D100_Climb(17)) * Ratio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbEquivDist = Me.Interpolate(8.5, 0.5, ClimbIndex, SL_D100_Climb(17), SL_D150_Climb(17), SL_D100_Climb(18), SL_D150_Climb(18), Ratio)
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D100_Climb(18) + (SL_D150_Climb(18) - SL_D100_Climb(18)) * Ratio
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbEquivDist = Me.Interpolate(9, 0.5, ClimbIndex, SL_D100_Climb(18), SL_D150_Climb(18), SL_D100_Climb(19), SL_D150_Climb(19), Ratio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D100_Climb(19) + (SL_D150_Climb(19) - SL_D100_Climb(19)) * Ratio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbEquivDist = Me.Interpolate(9.5, 0.5, ClimbIndex, SL_D100_Climb(19), SL_D150_Climb(19), SL_D100_Climb(20), SL_D150_Climb(20), Ratio)
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D100_Climb(20) + (SL_D150_Climb(20) - SL_D100_Climb(20)) * Ratio
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbEquivDist = Me.Interpolate(10, 0.5, ClimbIndex, SL_D100_Climb(20), SL_D150_Climb(20), SL_D100_Climb(21), SL_D150_Climb(21), Ratio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D100_Climb(21) + (SL_D150_Climb(21) - SL_D100_Climb(21)) * Ratio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbEquivDist = Me.Interpolate(10.5, 0.5, ClimbIndex, SL_D100_Climb(21), SL_D150_Climb(21), SL_D100_Climb(22), SL_D150_Climb(22), Ratio)
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D100_Climb(22) + (SL_D150_Climb(22) - SL_D100_Climb(22)) * Ratio
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbEquivDist = Me.Interpolate(11, 0.5, ClimbIndex, SL_D100_Climb(22), SL_D150_Climb(22), SL_D100_Climb(23), SL_D150_Climb(23), Ratio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D100_Climb(23) + (SL_D150_Climb(23) - SL_D100_Climb(23)) * Ratio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbEquivDist = Me.Interpolate(11.5, 0.5, ClimbIndex, SL_D100_Climb(23), SL_D150_Climb(23), SL_D100_Climb(24), SL_D150_Climb(24), Ratio)
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D100_Climb(24) + (SL_D150_Climb(24) - SL_D100_Climb(24)) * Ratio
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ClimbEquivDist = Me.Interpolate(12, 0.5, ClimbIndex, SL_D100_Climb(24), SL_D150_Climb(24), SL_D100_Climb(25), SL_D150_Climb(25), Ratio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D100_Climb(25) + (SL_D150_Climb(25) - SL_D100_Climb(25)) * Ratio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ClimbEquivDist = Me.Interpolate(12.5, 0.5, ClimbIndex, SL_D100_Climb(25), SL_D150_Climb(25), SL_D100_Climb(26), SL_D150_Climb(26), Ratio)
            ElseIf ClimbIndex = 13 Then
                ' DragIndex 199.9 gives 82 + 12 * 0.998 = 93.976, matching the 94 read at exactly
                ' DragIndex 200 within rounding.
                ClimbEquivDist = SL_D100_Climb(26) + (SL_D150_Climb(26) - SL_D100_Climb(26)) * Ratio
            End If

        ElseIf DragIndex = 200 Then
            ' At exactly DragIndex 200 only SL_D150_Climb is read, and Ratio becomes the climb
            ' fraction.
            If ClimbIndex = 0 Then
                ' SL_D150_Climb(0) is 0, so DragIndex 200 at ClimbIndex 0 returns 0.
                ClimbEquivDist = SL_D150_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Ratio = (ClimbIndex - 0) / 0.5
                ClimbEquivDist = SL_D150_Climb(0) - (SL_D150_Climb(0) - SL_D150_Climb(1)) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D150_Climb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Ratio = (ClimbIndex - 0.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(1) - (SL_D150_Climb(1) - SL_D150_Climb(2)) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D150_Climb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Ratio = (ClimbIndex - 1) / 0.5
                ClimbEquivDist = SL_D150_Climb(2) - (SL_D150_Climb(2) - SL_D150_Climb(3)) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D150_Climb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(3) - (SL_D150_Climb(3) - SL_D150_Climb(4)) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D150_Climb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Ratio = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Ratio 0.5 and 35 - (35 - 50) * 0.5 = 42.5.
                ClimbEquivDist = SL_D150_Climb(4) - (SL_D150_Climb(4) - SL_D150_Climb(5)) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D150_Climb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(5) - (SL_D150_Climb(5) - SL_D150_Climb(6)) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D150_Climb(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Ratio = (ClimbIndex - 3) / 0.5
                ' The step from 68 to 94 across this bracket is the largest in this curve.
                ' ClimbIndex 3.25 gives Ratio 0.5 and 81.
                ClimbEquivDist = SL_D150_Climb(6) - (SL_D150_Climb(6) - SL_D150_Climb(7)) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D150_Climb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ' From ClimbIndex 3.5 on, SL_D150_Climb holds 94, so this and every later interval
                ' here return 94.
                ClimbEquivDist = SL_D150_Climb(7) - (SL_D150_Climb(7) - SL_D150_Climb(8)) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D150_Climb(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ClimbEquivDist = SL_D150_Climb(8) - (SL_D150_Climb(8) - SL_D150_Climb(9)) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D150_Climb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(9) - (SL_D150_Climb(9) - SL_D150_Climb(10)) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D150_Climb(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = SL_D150_Climb(10) - (SL_D150_Climb(10) - SL_D150_Climb(11)) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D150_Climb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(11) - (SL_D150_Climb(11) - SL_D150_Climb(12)) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D150_Climb(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ClimbEquivDist = SL_D150_Climb(12) - (SL_D150_Climb(12) - SL_D150_Climb(13)) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D150_Climb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(13) - (SL_D150_Climb(13) - SL_D150_Climb(14)) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D150_Climb(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = SL_D150_Climb(14) - (SL_D150_Climb(14) - SL_D150_Climb(15)) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D150_Climb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(15) - (SL_D150_Climb(15) - SL_D150_Climb(16)) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D150_Climb(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = SL_D150_Climb(16) - (SL_D150_Climb(16) - SL_D150_Climb(17)) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D150_Climb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(17) - (SL_D150_Climb(17) - SL_D150_Climb(18)) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D150_Climb(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ClimbEquivDist = SL_D150_Climb(18) - (SL_D150_Climb(18) - SL_D150_Climb(19)) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D150_Climb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(19) - (SL_D150_Climb(19) - SL_D150_Climb(20)) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D150_Climb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = SL_D150_Climb(20) - (SL_D150_Climb(20) - SL_D150_Climb(21)) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D150_Climb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(21) - (SL_D150_Climb(21) - SL_D150_Climb(22)) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D150_Climb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = SL_D150_Climb(22) - (SL_D150_Climb(22) - SL_D150_Climb(23)) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D150_Climb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(23) - (SL_D150_Climb(23) - SL_D150_Climb(24)) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D150_Climb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = SL_D150_Climb(24) - (SL_D150_Climb(24) - SL_D150_Climb(25)) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D150_Climb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = SL_D150_Climb(25) - (SL_D150_Climb(25) - SL_D150_Climb(26)) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' Values just above DragIndex 200 use the 200 to 300 branch, whose lower curve is
                ' this same SL_D150_Climb. The result moves smoothly from 94.
                ClimbEquivDist = SL_D150_Climb(26)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' The drag nodes are 100 apart from here on, so the divisor is 100. For example,
            ' DragIndex 250 gives 0.5. The node and the divisor must change together. Otherwise
            ' the blend at the climb nodes no longer meets the DragIndex 200 and 300 values at the
            ' ends of the interval.
            Ratio = (DragIndex - 200) / 100.0#

            ' Both lowest elements are 0, so ClimbIndex 0 gives 0 for every DragIndex from 200 to
            ' 300.
            If ClimbIndex = 0 Then
                ClimbEquivDist = SL_D150_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ClimbEquivDist = Me.Interpolate(0, 0.5, ClimbIndex, SL_D150_Climb(0), SL_D200_Climb(0), SL_D150_Climb(1), SL_D200_Climb(1), Ratio)
            ElseIf ClimbIndex = 0.5 Then
                ' DragIndex 250 gives 7 + (7.5 - 7) * 0.5 = 7.25 at ClimbIndex 0.5.
                ClimbEquivDist = SL_D150_Climb(1) + (SL_D200_Climb(1) - SL_D150_Climb(1)) * Ratio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbEquivDist = Me.Interpolate(0.5, 0.5, ClimbIndex, SL_D150_Climb(1), SL_D200_Climb(1), SL_D150_Climb(2), SL_D200_Climb(2), Ratio)
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D150_Climb(2) + (SL_D200_Climb(2) - SL_D150_Climb(2)) * Ratio
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbEquivDist = Me.Interpolate(1, 0.5, ClimbIndex, SL_D150_Climb(2), SL_D200_Climb(2), SL_D150_Climb(3), SL_D200_Climb(3), Ratio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D150_Climb(3) + (SL_D200_Climb(3) - SL_D150_Climb(3)) * Ratio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbEquivDist = Me.Interpolate(1.5, 0.5, ClimbIndex, SL_D150_Climb(3), SL_D200_Climb(3), SL_D150_Climb(4), SL_D200_Climb(4), Ratio)
            ElseIf ClimbIndex = 2 Then
                ' For example, DragIndex 250 gives 35 + (39 - 35) * 0.5 = 37.
                ClimbEquivDist = SL_D150_Climb(4) + (SL_D200_Climb(4) - SL_D150_Climb(4)) * Ratio
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ' With Ratio now based on a 100-wide drag interval, the drag fraction passed here
                ' still runs 0 to 1. Interpolate receives no information about the drag spacing.
                ClimbEquivDist = Me.Interpolate(2, 0.5, ClimbIndex, SL_D150_Climb(4), SL_D200_Climb(4), SL_D150_Climb(5), SL_D200_Climb(5), Ratio)
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D150_Climb(5) + (SL_D200_Climb(5) - SL_D150_Climb(5)) * Ratio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbEquivDist = Me.Interpolate(2.5, 0.5, ClimbIndex, SL_D150_Climb(5), SL_D200_Climb(5), SL_D150_Climb(6), SL_D200_Climb(6), Ratio)
            ElseIf ClimbIndex = 3 Then
                ' DragIndex 220 gives Ratio 0.2 and 68 + (100 - 68) * 0.2 = 74.4 at ClimbIndex 3.
                ClimbEquivDist = SL_D150_Climb(6) + (SL_D200_Climb(6) - SL_D150_Climb(6)) * Ratio
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbEquivDist = Me.Interpolate(3, 0.5, ClimbIndex, SL_D150_Climb(6), SL_D200_Climb(6), SL_D150_Climb(7), SL_D200_Climb(7), Ratio)
            ElseIf ClimbIndex = 3.5 Then
                ' From ClimbIndex 3.5 up both curves are flat, at 94 and 100. DragIndex 280 gives
                ' Ratio 0.8 and 94 + 6 * 0.8 = 98.8 at every node to 13.
                ClimbEquivDist = SL_D150_Climb(7) + (SL_D200_Climb(7) - SL_D150_Climb(7)) * Ratio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbEquivDist = Me.Interpolate(3.5, 0.5, ClimbIndex, SL_D150_Climb(7), SL_D200_Climb(7), SL_D150_Climb(8), SL_D200_Climb(8), Ratio)
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D150_Climb(8) + (SL_D200_Climb(8) - SL_D150_Climb(8)) * Ratio
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbEquivDist = Me.Interpolate(4, 0.5, ClimbIndex, SL_D150_Climb(8), SL_D200_Climb(8), SL_D150_Climb(9), SL_D200_Climb(9), Ratio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D150_Climb(9) + (SL_D200_Climb(9) - SL_D150_Climb(9)) * Ratio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbEquivDist = Me.Interpolate(4.5, 0.5, ClimbIndex, SL_D150_Climb(9), SL_D200_Climb(9), SL_D150_Climb(10), SL_D200_Climb(10), Ratio)
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D150_Climb(10) + (SL_D200_Climb(10) - SL_D150_Climb(10)) * Ratio
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbEquivDist = Me.Interpolate(5, 0.5, ClimbIndex, SL_D150_Climb(10), SL_D200_Climb(10), SL_D150_Climb(11), SL_D200_Climb(11), Ratio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D150_Climb(11) + (SL_D200_Climb(11) - SL_D150_Climb(11)) * Ratio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbEquivDist = Me.Interpolate(5.5, 0.5, ClimbIndex, SL_D150_Climb(11), SL_D200_Climb(11), SL_D150_Climb(12), SL_D200_Climb(12), Ratio)
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D150_Climb(12) + (SL_D200_Climb(12) - SL_D150_Climb(12)) * Ratio
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbEquivDist = Me.Interpolate(6, 0.5, ClimbIndex, SL_D150_Climb(12), SL_D200_Climb(12), SL_D150_Climb(13), SL_D200_Climb(13), Ratio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D150_Climb(13) + (SL_D200_Climb(13) - SL_D150_Climb(13)) * Ratio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbEquivDist = Me.Interpolate(6.5, 0.5, ClimbIndex, SL_D150_Climb(13), SL_D200_Climb(13), SL_D150_Climb(14), SL_D200_Climb(14), Ratio)
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D150_Climb(14) + (SL_D200_Climb(14) - SL_D150_Climb(14)) * Ratio
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbEquivDist = Me.Interpolate(7, 0.5, ClimbIndex, SL_D150_Climb(14), SL_D200_Climb(14), SL_D150_Climb(15), SL_D200_Climb(15), Ratio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D150_Climb(15) + (SL_D200_Climb(15) - SL_D150_Climb(15)) * Ratio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbEquivDist = Me.Interpolate(7.5, 0.5, ClimbIndex, SL_D150_Climb(15), SL_D200_Climb(15), SL_D150_Climb(16), SL_D200_Climb(16), Ratio)
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D150_Climb(16) + (SL_D200_Climb(16) - SL_D150_Climb(16)) * Ratio
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbEquivDist = Me.Interpolate(8, 0.5, ClimbIndex, SL_D150_Climb(16), SL_D200_Climb(16), SL_D150_Climb(17), SL_D200_Climb(17), Ratio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D150_Climb(17) + (SL_D200_Climb(17) - SL_D150_Climb(17)) * Ratio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbEquivDist = Me.Interpolate(8.5, 0.5, ClimbIndex, SL_D150_Climb(17), SL_D200_Climb(17), SL_D150_Climb(18), SL_D200_Climb(18), Ratio)
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D150_Climb(18) + (SL_D200_Climb(18) - SL_D150_Climb(18)) * Ratio
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbEquivDist = Me.Interpolate(9, 0.5, ClimbIndex, SL_D150_Climb(18), SL_D200_Climb(18), SL_D150_Climb(19), SL_D200_Climb(19), Ratio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D150_Climb(19) + (SL_D200_Climb(19) - SL_D150_Climb(19)) * Ratio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbEquivDist = Me.Interpolate(9.5, 0.5, ClimbIndex, SL_D150_Climb(19), SL_D200_Climb(19), SL_D150_Climb(20), SL_D200_Climb(20), Ratio)
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D150_Climb(20) + (SL_D200_Climb(20) - SL_D150_Climb(20)) * Ratio
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbEquivDist = Me.Interpolate(10, 0.5, ClimbIndex, SL_D150_Climb(20), SL_D200_Climb(20), SL_D150_Climb(21), SL_D200_Climb(21), Ratio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D150_Climb(21) + (SL_D200_Climb(21) - SL_D150_Climb(21)) * Ratio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbEquivDist = Me.Interpolate(10.5, 0.5, ClimbIndex, SL_D150_Climb(21), SL_D200_Climb(21), SL_D150_Climb(22), SL_D200_Climb(22), Ratio)
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D150_Climb(22) + (SL_D200_Climb(22) - SL_D150_Climb(22)) * Ratio
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbEquivDist = Me.Interpolate(11, 0.5, ClimbIndex, SL_D150_Climb(22), SL_D200_Climb(22), SL_D150_Climb(23), SL_D200_Climb(23), Ratio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D150_Climb(23) + (SL_D200_Climb(23) - SL_D150_Climb(23)) * Ratio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbEquivDist = Me.Interpolate(11.5, 0.5, ClimbIndex, SL_D150_Climb(23), SL_D200_Climb(23), SL_D150_Climb(24), SL_D200_Climb(24), Ratio)
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D150_Climb(24) + (SL_D200_Climb(24) - SL_D150_Climb(24)) * Ratio
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ClimbEquivDist = Me.Interpolate(12, 0.5, ClimbIndex, SL_D150_Climb(24), SL_D200_Climb(24), SL_D150_Climb(25), SL_D200_Climb(25), Ratio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D150_Climb(25) + (SL_D200_Climb(25) - SL_D150_Climb(25)) * Ratio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ClimbEquivDist = Me.Interpolate(12.5, 0.5, ClimbIndex, SL_D150_Climb(25), SL_D200_Climb(25), SL_D150_Climb(26), SL_D200_Climb(26), Ratio)
            ElseIf ClimbIndex = 13 Then
                ' DragIndex 299.9 gives 94 + 6 * 0.999 = 99.994, meeting the 100 returned at
                ' exactly DragIndex 300.
                ClimbEquivDist = SL_D150_Climb(26) + (SL_D200_Climb(26) - SL_D150_Climb(26)) * Ratio
            End If
        ElseIf DragIndex = 300 Then
            ' At exactly DragIndex 300 only SL_D200_Climb is read, and Ratio becomes the climb
            ' fraction.
            If ClimbIndex = 0 Then
                ' SL_D200_Climb(0) is 0, so DragIndex 300 at ClimbIndex 0 returns 0.
                ClimbEquivDist = SL_D200_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Ratio = (ClimbIndex - 0) / 0.5
                ClimbEquivDist = SL_D200_Climb(0) - (SL_D200_Climb(0) - SL_D200_Climb(1)) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D200_Climb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Ratio = (ClimbIndex - 0.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(1) - (SL_D200_Climb(1) - SL_D200_Climb(2)) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D200_Climb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Ratio = (ClimbIndex - 1) / 0.5
                ClimbEquivDist = SL_D200_Climb(2) - (SL_D200_Climb(2) - SL_D200_Climb(3)) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D200_Climb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(3) - (SL_D200_Climb(3) - SL_D200_Climb(4)) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D200_Climb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Ratio = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Ratio 0.5 and 39 - (39 - 62.5) * 0.5 = 50.75.
                ClimbEquivDist = SL_D200_Climb(4) - (SL_D200_Climb(4) - SL_D200_Climb(5)) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D200_Climb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ' The step from 62.5 to 100 across this bracket is the largest in this curve.
                ' ClimbIndex 2.75 gives 81.25.
                ClimbEquivDist = SL_D200_Climb(5) - (SL_D200_Climb(5) - SL_D200_Climb(6)) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D200_Climb(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Ratio = (ClimbIndex - 3) / 0.5
                ' From ClimbIndex 3 on, SL_D200_Climb holds 100, so this and every later interval
                ' here return 100.
                ClimbEquivDist = SL_D200_Climb(6) - (SL_D200_Climb(6) - SL_D200_Climb(7)) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D200_Climb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(7) - (SL_D200_Climb(7) - SL_D200_Climb(8)) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D200_Climb(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ClimbEquivDist = SL_D200_Climb(8) - (SL_D200_Climb(8) - SL_D200_Climb(9)) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D200_Climb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(9) - (SL_D200_Climb(9) - SL_D200_Climb(10)) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D200_Climb(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = SL_D200_Climb(10) - (SL_D200_Climb(10) - SL_D200_Climb(11)) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D200_Climb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(11) - (SL_D200_Climb(11) - SL_D200_Climb(12)) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D200_Climb(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ClimbEquivDist = SL_D200_Climb(12) - (SL_D200_Climb(12) - SL_D200_Climb(13)) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D200_Climb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(13) - (SL_D200_Climb(13) - SL_D200_Climb(14)) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D200_Climb(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = SL_D200_Climb(14) - (SL_D200_Climb(14) - SL_D200_Climb(15)) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D200_Climb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(15) - (SL_D200_Climb(15) - SL_D200_Climb(16)) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D200_Climb(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = SL_D200_Climb(16) - (SL_D200_Climb(16) - SL_D200_Climb(17)) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D200_Climb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(17) - (SL_D200_Climb(17) - SL_D200_Climb(18)) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D200_Climb(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ClimbEquivDist = SL_D200_Climb(18) - (SL_D200_Climb(18) - SL_D200_Climb(19)) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D200_Climb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(19) - (SL_D200_Climb(19) - SL_D200_Climb(20)) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D200_Climb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = SL_D200_Climb(20) - (SL_D200_Climb(20) - SL_D200_Climb(21)) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D200_Climb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(21) - (SL_D200_Climb(21) - SL_D200_Climb(22)) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D200_Climb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = SL_D200_Climb(22) - (SL_D200_Climb(22) - SL_D200_Climb(23)) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D200_Climb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(23) - (SL_D200_Climb(23) - SL_D200_Climb(24)) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D200_Climb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = SL_D200_Climb(24) - (SL_D200_Climb(24) - SL_D200_Climb(25)) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D200_Climb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = SL_D200_Climb(25) - (SL_D200_Climb(25) - SL_D200_Climb(26)) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' Values just above DragIndex 300 take the 300 to 400 branch, which starts from
                ' this same 100 and falls toward 85.
                ClimbEquivDist = SL_D200_Climb(26)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Ratio is the position of DragIndex between nodes 300 and 400. The lower curve is
            ' SL_D200_Climb and the upper curve is SL_D300_Climb.
            Ratio = (DragIndex - 300) / 100.0#

            ' Both lowest elements are 0, so ClimbIndex 0 gives 0 for every DragIndex from 300 to
            ' 400.
            If ClimbIndex = 0 Then
                ClimbEquivDist = SL_D200_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                ClimbEquivDist = Me.Interpolate(0, 0.5, ClimbIndex, SL_D200_Climb(0), SL_D300_Climb(0), SL_D200_Climb(1), SL_D300_Climb(1), Ratio)
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D200_Climb(1) + (SL_D300_Climb(1) - SL_D200_Climb(1)) * Ratio
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                ClimbEquivDist = Me.Interpolate(0.5, 0.5, ClimbIndex, SL_D200_Climb(1), SL_D300_Climb(1), SL_D200_Climb(2), SL_D300_Climb(2), Ratio)
            ElseIf ClimbIndex = 1 Then
                ' DragIndex 350 gives 13.5 + (14 - 13.5) * 0.5 = 13.75 at ClimbIndex 1.
                ClimbEquivDist = SL_D200_Climb(2) + (SL_D300_Climb(2) - SL_D200_Climb(2)) * Ratio
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                ClimbEquivDist = Me.Interpolate(1, 0.5, ClimbIndex, SL_D200_Climb(2), SL_D300_Climb(2), SL_D200_Climb(3), SL_D300_Climb(3), Ratio)
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D200_Climb(3) + (SL_D300_Climb(3) - SL_D200_Climb(3)) * Ratio
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                ClimbEquivDist = Me.Interpolate(1.5, 0.5, ClimbIndex, SL_D200_Climb(3), SL_D300_Climb(3), SL_D200_Climb(4), SL_D300_Climb(4), Ratio)
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D200_Climb(4) + (SL_D300_Climb(4) - SL_D200_Climb(4)) * Ratio
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                ClimbEquivDist = Me.Interpolate(2, 0.5, ClimbIndex, SL_D200_Climb(4), SL_D300_Climb(4), SL_D200_Climb(5), SL_D300_Climb(5), Ratio)
            ElseIf ClimbIndex = 2.5 Then
                ' DragIndex 350 gives 62.5 + (85 - 62.5) * 0.5 = 73.75 at ClimbIndex 2.5. Here the
                ' higher-drag curve is still the larger one.
                ClimbEquivDist = SL_D200_Climb(5) + (SL_D300_Climb(5) - SL_D200_Climb(5)) * Ratio
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                ClimbEquivDist = Me.Interpolate(2.5, 0.5, ClimbIndex, SL_D200_Climb(5), SL_D300_Climb(5), SL_D200_Climb(6), SL_D300_Climb(6), Ratio)
            ElseIf ClimbIndex = 3 Then
                ' From ClimbIndex 3 up the curves are 100 and 85. DragIndex 380 gives Ratio 0.8
                ' and 100 - 15 * 0.8 = 88, lower than at DragIndex 300.
                ClimbEquivDist = SL_D200_Climb(6) + (SL_D300_Climb(6) - SL_D200_Climb(6)) * Ratio
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                ClimbEquivDist = Me.Interpolate(3, 0.5, ClimbIndex, SL_D200_Climb(6), SL_D300_Climb(6), SL_D200_Climb(7), SL_D300_Climb(7), Ratio)
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D200_Climb(7) + (SL_D300_Climb(7) - SL_D200_Climb(7)) * Ratio
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                ClimbEquivDist = Me.Interpolate(3.5, 0.5, ClimbIndex, SL_D200_Climb(7), SL_D300_Climb(7), SL_D200_Climb(8), SL_D300_Climb(8), Ratio)
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D200_Climb(8) + (SL_D300_Climb(8) - SL_D200_Climb(8)) * Ratio
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                ClimbEquivDist = Me.Interpolate(4, 0.5, ClimbIndex, SL_D200_Climb(8), SL_D300_Climb(8), SL_D200_Climb(9), SL_D300_Climb(9), Ratio)
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D200_Climb(9) + (SL_D300_Climb(9) - SL_D200_Climb(9)) * Ratio
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                ClimbEquivDist = Me.Interpolate(4.5, 0.5, ClimbIndex, SL_D200_Climb(9), SL_D300_Climb(9), SL_D200_Climb(10), SL_D300_Climb(10), Ratio)
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D200_Climb(10) + (SL_D300_Climb(10) - SL_D200_Climb(10)) * Ratio
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                ClimbEquivDist = Me.Interpolate(5, 0.5, ClimbIndex, SL_D200_Climb(10), SL_D300_Climb(10), SL_D200_Climb(11), SL_D300_Climb(11), Ratio)
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D200_Climb(11) + (SL_D300_Climb(11) - SL_D200_Climb(11)) * Ratio
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                ClimbEquivDist = Me.Interpolate(5.5, 0.5, ClimbIndex, SL_D200_Climb(11), SL_D300_Climb(11), SL_D200_Climb(12), SL_D300_Climb(12), Ratio)
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D200_Climb(12) + (SL_D300_Climb(12) - SL_D200_Climb(12)) * Ratio
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                ClimbEquivDist = Me.Interpolate(6, 0.5, ClimbIndex, SL_D200_Climb(12), SL_D300_Climb(12), SL_D200_Climb(13), SL_D300_Climb(13), Ratio)
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D200_Climb(13) + (SL_D300_Climb(13) - SL_D200_Climb(13)) * Ratio
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                ClimbEquivDist = Me.Interpolate(6.5, 0.5, ClimbIndex, SL_D200_Climb(13), SL_D300_Climb(13), SL_D200_Climb(14), SL_D300_Climb(14), Ratio)
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D200_Climb(14) + (SL_D300_Climb(14) - SL_D200_Climb(14)) * Ratio
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                ClimbEquivDist = Me.Interpolate(7, 0.5, ClimbIndex, SL_D200_Climb(14), SL_D300_Climb(14), SL_D200_Climb(15), SL_D300_Climb(15), Ratio)
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D200_Climb(15) + (SL_D300_Climb(15) - SL_D200_Climb(15)) * Ratio
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                ClimbEquivDist = Me.Interpolate(7.5, 0.5, ClimbIndex, SL_D200_Climb(15), SL_D300_Climb(15), SL_D200_Climb(16), SL_D300_Climb(16), Ratio)
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D200_Climb(16) + (SL_D300_Climb(16) - SL_D200_Climb(16)) * Ratio
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                ClimbEquivDist = Me.Interpolate(8, 0.5, ClimbIndex, SL_D200_Climb(16), SL_D300_Climb(16), SL_D200_Climb(17), SL_D300_Climb(17), Ratio)
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D200_Climb(17) + (SL_D300_Climb(17) - SL_D200_Climb(17)) * Ratio
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                ClimbEquivDist = Me.Interpolate(8.5, 0.5, ClimbIndex, SL_D200_Climb(17), SL_D300_Climb(17), SL_D200_Climb(18), SL_D300_Climb(18), Ratio)
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D200_Climb(18) + (SL_D300_Climb(18) - SL_D200_Climb(18)) * Ratio
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                ClimbEquivDist = Me.Interpolate(9, 0.5, ClimbIndex, SL_D200_Climb(18), SL_D300_Climb(18), SL_D200_Climb(19), SL_D300_Climb(19), Ratio)
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D200_Climb(19) + (SL_D300_Climb(19) - SL_D200_Climb(19)) * Ratio
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                ClimbEquivDist = Me.Interpolate(9.5, 0.5, ClimbIndex, SL_D200_Climb(19), SL_D300_Climb(19), SL_D200_Climb(20), SL_D300_Climb(20), Ratio)
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D200_Climb(20) + (SL_D300_Climb(20) - SL_D200_Climb(20)) * Ratio
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                ClimbEquivDist = Me.Interpolate(10, 0.5, ClimbIndex, SL_D200_Climb(20), SL_D300_Climb(20), SL_D200_Climb(21), SL_D300_Climb(21), Ratio)
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D200_Climb(21) + (SL_D300_Climb(21) - SL_D200_Climb(21)) * Ratio
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                ClimbEquivDist = Me.Interpolate(10.5, 0.5, ClimbIndex, SL_D200_Climb(21), SL_D300_Climb(21), SL_D200_Climb(22), SL_D300_Climb(22), Ratio)
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D200_Climb(22) + (SL_D300_Climb(22) - SL_D200_Climb(22)) * Ratio
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                ClimbEquivDist = Me.Interpolate(11, 0.5, ClimbIndex, SL_D200_Climb(22), SL_D300_Climb(22), SL_D200_Climb(23), SL_D300_Climb(23), Ratio)
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D200_Climb(23) + (SL_D300_Climb(23) - SL_D200_Climb(23)) * Ratio
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                ClimbEquivDist = Me.Interpolate(11.5, 0.5, ClimbIndex, SL_D200_Climb(23), SL_D300_Climb(23), SL_D200_Climb(24), SL_D300_Climb(24), Ratio)
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D200_Climb(24) + (SL_D300_Climb(24) - SL_D200_Climb(24)) * Ratio
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                ClimbEquivDist = Me.Interpolate(12, 0.5, ClimbIndex, SL_D200_Climb(24), SL_D300_Climb(24), SL_D200_Climb(25), SL_D300_Climb(25), Ratio)
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D200_Climb(25) + (SL_D300_Climb(25) - SL_D200_Climb(25)) * Ratio
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                ClimbEquivDist = Me.Interpolate(12.5, 0.5, ClimbIndex, SL_D200_Climb(25), SL_D300_Climb(25), SL_D200_Climb(26), SL_D300_Climb(26), Ratio)
            ElseIf ClimbIndex = 13 Then
                ' DragIndex 399.9 gives 100 - 15 * 0.999 = 85.015, close to the 85 returned at
                ' exactly DragIndex 400.
                ClimbEquivDist = SL_D200_Climb(26) + (SL_D300_Climb(26) - SL_D200_Climb(26)) * Ratio
            End If
        ElseIf DragIndex = 400 Then
            ' DragIndex 400 is the last node and reads only SL_D300_Climb. Anything above 400
            ' matches no branch.
            If ClimbIndex = 0 Then
                ' SL_D300_Climb(0) is 0, so DragIndex 400 at ClimbIndex 0 returns 0.
                ClimbEquivDist = SL_D300_Climb(0)
            ElseIf ClimbIndex > 0 And ClimbIndex < 0.5 Then
                Ratio = (ClimbIndex - 0) / 0.5
                ClimbEquivDist = SL_D300_Climb(0) - (SL_D300_Climb(0) - SL_D300_Climb(1)) * Ratio
            ElseIf ClimbIndex = 0.5 Then
                ClimbEquivDist = SL_D300_Climb(1)
            ElseIf ClimbIndex > 0.5 And ClimbIndex < 1 Then
                Ratio = (ClimbIndex - 0.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(1) - (SL_D300_Climb(1) - SL_D300_Climb(2)) * Ratio
            ElseIf ClimbIndex = 1 Then
                ClimbEquivDist = SL_D300_Climb(2)
            ElseIf ClimbIndex > 1 And ClimbIndex < 1.5 Then
                Ratio = (ClimbIndex - 1) / 0.5
                ClimbEquivDist = SL_D300_Climb(2) - (SL_D300_Climb(2) - SL_D300_Climb(3)) * Ratio
            ElseIf ClimbIndex = 1.5 Then
                ClimbEquivDist = SL_D300_Climb(3)
            ElseIf ClimbIndex > 1.5 And ClimbIndex < 2 Then
                Ratio = (ClimbIndex - 1.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(3) - (SL_D300_Climb(3) - SL_D300_Climb(4)) * Ratio
            ElseIf ClimbIndex = 2 Then
                ClimbEquivDist = SL_D300_Climb(4)
            ElseIf ClimbIndex > 2 And ClimbIndex < 2.5 Then
                Ratio = (ClimbIndex - 2) / 0.5
                ' ClimbIndex 2.25 gives Ratio 0.5 and 46 - (46 - 85) * 0.5 = 65.5.
                ClimbEquivDist = SL_D300_Climb(4) - (SL_D300_Climb(4) - SL_D300_Climb(5)) * Ratio
            ElseIf ClimbIndex = 2.5 Then
                ClimbEquivDist = SL_D300_Climb(5)
            ElseIf ClimbIndex > 2.5 And ClimbIndex < 3 Then
                Ratio = (ClimbIndex - 2.5) / 0.5
                ' From ClimbIndex 2.5 on, SL_D300_Climb holds 85, so this and every later interval
                ' here return 85.
                ClimbEquivDist = SL_D300_Climb(5) - (SL_D300_Climb(5) - SL_D300_Climb(6)) * Ratio
            ElseIf ClimbIndex = 3 Then
                ClimbEquivDist = SL_D300_Climb(6)
            ElseIf ClimbIndex > 3 And ClimbIndex < 3.5 Then
                Ratio = (ClimbIndex - 3) / 0.5
                ClimbEquivDist = SL_D300_Climb(6) - (SL_D300_Climb(6) - SL_D300_Climb(7)) * Ratio
            ElseIf ClimbIndex = 3.5 Then
                ClimbEquivDist = SL_D300_Climb(7)
            ElseIf ClimbIndex > 3.5 And ClimbIndex < 4 Then
                Ratio = (ClimbIndex - 3.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(7) - (SL_D300_Climb(7) - SL_D300_Climb(8)) * Ratio
            ElseIf ClimbIndex = 4 Then
                ClimbEquivDist = SL_D300_Climb(8)
            ElseIf ClimbIndex > 4 And ClimbIndex < 4.5 Then
                Ratio = (ClimbIndex - 4) / 0.5
                ClimbEquivDist = SL_D300_Climb(8) - (SL_D300_Climb(8) - SL_D300_Climb(9)) * Ratio
            ElseIf ClimbIndex = 4.5 Then
                ClimbEquivDist = SL_D300_Climb(9)
            ElseIf ClimbIndex > 4.5 And ClimbIndex < 5 Then
                Ratio = (ClimbIndex - 4.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(9) - (SL_D300_Climb(9) - SL_D300_Climb(10)) * Ratio
            ElseIf ClimbIndex = 5 Then
                ClimbEquivDist = SL_D300_Climb(10)
            ElseIf ClimbIndex > 5 And ClimbIndex < 5.5 Then
                Ratio = (ClimbIndex - 5) / 0.5
                ClimbEquivDist = SL_D300_Climb(10) - (SL_D300_Climb(10) - SL_D300_Climb(11)) * Ratio
            ElseIf ClimbIndex = 5.5 Then
                ClimbEquivDist = SL_D300_Climb(11)
            ElseIf ClimbIndex > 5.5 And ClimbIndex < 6 Then
                Ratio = (ClimbIndex - 5.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(11) - (SL_D300_Climb(11) - SL_D300_Climb(12)) * Ratio
            ElseIf ClimbIndex = 6 Then
                ClimbEquivDist = SL_D300_Climb(12)
            ElseIf ClimbIndex > 6 And ClimbIndex < 6.5 Then
                Ratio = (ClimbIndex - 6) / 0.5
                ClimbEquivDist = SL_D300_Climb(12) - (SL_D300_Climb(12) - SL_D300_Climb(13)) * Ratio
            ElseIf ClimbIndex = 6.5 Then
                ClimbEquivDist = SL_D300_Climb(13)
            ElseIf ClimbIndex > 6.5 And ClimbIndex < 7 Then
                Ratio = (ClimbIndex - 6.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(13) - (SL_D300_Climb(13) - SL_D300_Climb(14)) * Ratio
            ElseIf ClimbIndex = 7 Then
                ClimbEquivDist = SL_D300_Climb(14)
            ElseIf ClimbIndex > 7 And ClimbIndex < 7.5 Then
                Ratio = (ClimbIndex - 7) / 0.5
                ClimbEquivDist = SL_D300_Climb(14) - (SL_D300_Climb(14) - SL_D300_Climb(15)) * Ratio
            ElseIf ClimbIndex = 7.5 Then
                ClimbEquivDist = SL_D300_Climb(15)
            ElseIf ClimbIndex > 7.5 And ClimbIndex < 8 Then
                Ratio = (ClimbIndex - 7.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(15) - (SL_D300_Climb(15) - SL_D300_Climb(16)) * Ratio
            ElseIf ClimbIndex = 8 Then
                ClimbEquivDist = SL_D300_Climb(16)
            ElseIf ClimbIndex > 8 And ClimbIndex < 8.5 Then
                Ratio = (ClimbIndex - 8) / 0.5
                ClimbEquivDist = SL_D300_Climb(16) - (SL_D300_Climb(16) - SL_D300_Climb(17)) * Ratio
            ElseIf ClimbIndex = 8.5 Then
                ClimbEquivDist = SL_D300_Climb(17)
            ElseIf ClimbIndex > 8.5 And ClimbIndex < 9 Then
                Ratio = (ClimbIndex - 8.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(17) - (SL_D300_Climb(17) - SL_D300_Climb(18)) * Ratio
            ElseIf ClimbIndex = 9 Then
                ClimbEquivDist = SL_D300_Climb(18)
            ElseIf ClimbIndex > 9 And ClimbIndex < 9.5 Then
                Ratio = (ClimbIndex - 9) / 0.5
                ClimbEquivDist = SL_D300_Climb(18) - (SL_D300_Climb(18) - SL_D300_Climb(19)) * Ratio
            ElseIf ClimbIndex = 9.5 Then
                ClimbEquivDist = SL_D300_Climb(19)
            ElseIf ClimbIndex > 9.5 And ClimbIndex < 10 Then
                Ratio = (ClimbIndex - 9.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(19) - (SL_D300_Climb(19) - SL_D300_Climb(20)) * Ratio
            ElseIf ClimbIndex = 10 Then
                ClimbEquivDist = SL_D300_Climb(20)
            ElseIf ClimbIndex > 10 And ClimbIndex < 10.5 Then
                Ratio = (ClimbIndex - 10) / 0.5
                ClimbEquivDist = SL_D300_Climb(20) - (SL_D300_Climb(20) - SL_D300_Climb(21)) * Ratio
            ElseIf ClimbIndex = 10.5 Then
                ClimbEquivDist = SL_D300_Climb(21)
            ElseIf ClimbIndex > 10.5 And ClimbIndex < 11 Then
                Ratio = (ClimbIndex - 10.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(21) - (SL_D300_Climb(21) - SL_D300_Climb(22)) * Ratio
            ElseIf ClimbIndex = 11 Then
                ClimbEquivDist = SL_D300_Climb(22)
            ElseIf ClimbIndex > 11 And ClimbIndex < 11.5 Then
                Ratio = (ClimbIndex - 11) / 0.5
                ClimbEquivDist = SL_D300_Climb(22) - (SL_D300_Climb(22) - SL_D300_Climb(23)) * Ratio
            ElseIf ClimbIndex = 11.5 Then
                ClimbEquivDist = SL_D300_Climb(23)
            ElseIf ClimbIndex > 11.5 And ClimbIndex < 12 Then
                Ratio = (ClimbIndex - 11.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(23) - (SL_D300_Climb(23) - SL_D300_Climb(24)) * Ratio
            ElseIf ClimbIndex = 12 Then
                ClimbEquivDist = SL_D300_Climb(24)
            ElseIf ClimbIndex > 12 And ClimbIndex < 12.5 Then
                Ratio = (ClimbIndex - 12) / 0.5
                ClimbEquivDist = SL_D300_Climb(24) - (SL_D300_Climb(24) - SL_D300_Climb(25)) * Ratio
            ElseIf ClimbIndex = 12.5 Then
                ClimbEquivDist = SL_D300_Climb(25)
            ElseIf ClimbIndex > 12.5 And ClimbIndex < 13 Then
                Ratio = (ClimbIndex - 12.5) / 0.5
                ClimbEquivDist = SL_D300_Climb(25) - (SL_D300_Climb(25) - SL_D300_Climb(26)) * Ratio
            ElseIf ClimbIndex = 13 Then
                ' This is the final lookup assignment. If DragIndex or ClimbIndex matched no
                ' branch, ClimbEquivDist still holds the 0 it started with when the temperature
                ' step runs.
                ClimbEquivDist = SL_D300_Climb(26)
            End If
        End If

        ' The correction is applied to the already-interpolated value, so it scales whatever the
        ' lookup produced. A 0 from out-of-range input stays 0, and an ISA_Dev of 0 skips both
        ' branches.
        If ISA_Dev < 0 Then
            ' The factor is 0.0 times ISA_Dev, so the added term is 0. For example, a looked-up 40
            ' with ISA_Dev -10 gives 40 + 0.4 * 0 = 40.
            ClimbEquivDist = ClimbEquivDist + (ClimbEquivDist / 100.0#) * (0.0# * ISA_Dev)
        ElseIf ISA_Dev > 0 Then
            ' This adds 0.5 percent of the distance per unit of ISA_Dev. For example, 40 with
            ' ISA_Dev 10 gives 40 + 0.4 * 5 = 42. ISA_Dev is an Integer, so only whole units
            ' apply.
            ClimbEquivDist = ClimbEquivDist + (ClimbEquivDist / 100.0#) * (0.5 * ISA_Dev)
        End If

        ' Only positive ISA_Dev values have changed the value returned here.
        Return ClimbEquivDist
    End Function
End Class
