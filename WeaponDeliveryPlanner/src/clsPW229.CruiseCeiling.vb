Imports System.Math

Partial Public Class clsPW229
    ''' <summary>
    ''' Returns the ceiling for a gross weight and drag index, taken from the nine drag rows below
    ''' and interpolated linearly in both weight and drag index, as a whole number. GrossWeight is
    ''' in the same units as the table weights, 20000 to 48000, and DragIndex runs from 0 to 400.
    ''' Outside those ranges the result is 0.
    ''' </summary>
    Function CruiseCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Double) As Integer
        ' TempDiff is the fraction of the way from the lighter to the heavier bracketing weight,
        ' from 0 up to but not including 1.
        Dim TempDiff As Double
        ' FinalAlt is an Integer, so each Double expression assigned to it below is converted on
        ' assignment. An exact table value passes through unchanged. A fractional result is
        ' rounded: 50800 - 3700 * 0.25 is exactly 49875 and stays 49875, while a result of 35212.5
        ' is stored as 35212.
        Dim FinalAlt As Integer
        ' In the values filled in below, each row falls as the slot, and so the weight, rises. At
        ' each slot, each drag row sits lower than the one before it. Because of this, inside the
        ' covered range a heavier weight or a larger drag index never gives a higher result.
        Dim Drag0() As Integer
        ' Each row name gives the drag index the row belongs to, and the rows are 50 apart. Every
        ' range block pairs one row with the next row up. Adding or removing a row therefore means
        ' changing its equality branch and both range blocks that border it.
        Dim Drag50() As Integer
        ' Like every middle row, Drag100 is read by three blocks: as the upper row of the range
        ' below 100, on its own at exactly 100, and as the lower row of the range above 100.
        Dim Drag100() As Integer
        Dim Drag150() As Integer
        Dim Drag200() As Integer
        Dim Drag250() As Integer
        Dim Drag300() As Integer
        Dim Drag350() As Integer
        ' Drag400 is read only by the 350-to-400 range and the branch for exactly 400. Drag0 at
        ' the other end is likewise read by just two blocks.
        Dim Drag400() As Integer

        ' Each call starts from 0, which is what is returned when no branch matches.
        FinalAlt = 0

        ' An upper bound of 7 gives eight slots. Slot k holds the ceiling at a gross weight of
        ' 20000 + 4000 * k, so slot 0 is 20000, slot 3 is 32000 and slot 7 is 48000. All nine rows
        ' must keep this layout because every weight branch below indexes them the same way. The
        ' tables are filled on every call, and nothing is kept between calls.
        ReDim Drag0(7)
        ' ReDim on an array declared without bounds creates a new zero-filled array, here of eight
        ' Integers. Every slot is assigned below. A slot left unassigned would stay 0 and pull any
        ' interpolation that reads it toward 0, with no error raised.
        ReDim Drag50(7)
        ReDim Drag100(7)
        ReDim Drag150(7)
        ReDim Drag200(7)
        ReDim Drag250(7)
        ReDim Drag300(7)
        ReDim Drag350(7)
        ' No loop or lookup derives the slot from the weight. Extending the weight grid would mean
        ' growing the bound here and in the other eight ReDim lines together, and adding a
        ' matching pair of weight branches to every drag block.
        ReDim Drag400(7)

        '0 DRAG INDEX
        Drag0(0) = 50800
        ' Along this row the drops from slot to slot are 3700, 3100, 2700, 2600, 1900, 2000 and
        ' 2200. Because the steps are uneven, the result is linear only within each 4000-wide
        ' interval and changes slope at each table weight.
        Drag0(1) = 47100
        Drag0(2) = 44000
        Drag0(3) = 41300
        Drag0(4) = 38700
        Drag0(5) = 36800
        Drag0(6) = 34800
        Drag0(7) = 32600
        '50 DRAG INDEX
        Drag50(0) = 49500
        ' At each slot this row sits between 900 and 1300 below Drag0. That gap, multiplied by
        ' CenA, is what the 0-to-50 range subtracts at a table weight: 1300 at slot 0, but only
        ' 900 at slot 4.
        Drag50(1) = 45900
        Drag50(2) = 42900
        Drag50(3) = 40100
        Drag50(4) = 37800
        Drag50(5) = 35600
        Drag50(6) = 33600
        Drag50(7) = 31400
        '100 DRAG INDEX
        Drag100(0) = 48100
        Drag100(1) = 44600
        Drag100(2) = 41500
        Drag100(3) = 38900
        Drag100(4) = 36400
        Drag100(5) = 34200
        Drag100(6) = 32200
        Drag100(7) = 30000
        '150 DRAG INDEX
        Drag150(0) = 46800
        Drag150(1) = 43100
        Drag150(2) = 40000
        Drag150(3) = 37200
        Drag150(4) = 35000
        Drag150(5) = 32800
        Drag150(6) = 30800
        Drag150(7) = 28800
        '200 DRAG INDEX
        Drag200(0) = 44900
        Drag200(1) = 41500
        Drag200(2) = 38400
        Drag200(3) = 35800
        ' This row holds two values ending in 50, 33450 here and 26950 in slot 7. As a result,
        ' quarter-step weight interpolation in the 200 branch can land on a half, which is rounded
        ' to the even neighbour when stored.
        Drag200(4) = 33450
        Drag200(5) = 31400
        Drag200(6) = 29100
        Drag200(7) = 26950
        '250 DRAG INDEX
        Drag250(0) = 43100
        Drag250(1) = 39900
        Drag250(2) = 36800
        Drag250(3) = 34000
        Drag250(4) = 31800
        Drag250(5) = 29500
        Drag250(6) = 27000
        Drag250(7) = 24900
        '300 DRAG INDEX
        Drag300(0) = 41300
        Drag300(1) = 38300
        Drag300(2) = 35400
        Drag300(3) = 32700
        Drag300(4) = 30200
        Drag300(5) = 27800
        Drag300(6) = 25100
        Drag300(7) = 23200
        '350 DRAG INDEX
        Drag350(0) = 39900
        Drag350(1) = 36900
        Drag350(2) = 33900
        Drag350(3) = 31300
        Drag350(4) = 28600
        Drag350(5) = 25900
        Drag350(6) = 23800
        Drag350(7) = 21900
        '400 DRAG INDEX
        Drag400(0) = 38000
        Drag400(1) = 35500
        Drag400(2) = 32900
        Drag400(3) = 30100
        Drag400(4) = 27200
        Drag400(5) = 24600
        Drag400(6) = 22800
        ' Drag400(7) = 20800 is the smallest value in all nine rows, and Drag0(0) = 50800 the
        ' largest. Every result is a weighted average of table values, so any matched input
        ' returns a number from 20800 to 50800, and 0 can only mean that no branch matched.
        Drag400(7) = 20800

        ' The division gives a Double. Storing it back in the Integer parameter rounds it to the
        ' nearest whole thousand, and halves go to the even number. So 22500 becomes 22, 23500
        ' becomes 24, 19500 becomes 20 and 48500 becomes 48. From here on only whole thousands
        ' reach the checks below. Weights from 19500 to 48500 inclusive find a branch, and
        ' anything lighter or heavier leaves the result at 0. GrossWeight is passed ByVal, so the
        ' caller's own value is not changed. Every later comparison works in thousands (20 to 48),
        ' not in the original units.
        GrossWeight = GrossWeight / 1000

        ' The drag index is matched by exact equality at each multiple of 50 and by strict open
        ' ranges between them. Together they send every value from 0 to 400 inclusive into exactly
        ' one branch. The open ranges never see their end points, so if an equality branch were
        ' taken out, that exact drag index would match nothing and return 0. Each equality branch
        ' gives the same number the neighbouring range formula reaches at its end, so the result
        ' moves smoothly across each multiple of 50.
        If DragIndex = 0 Then
            'at 0 drag
            If GrossWeight = 20 Then
                ' Exact table weights return the stored value with no arithmetic.
                FinalAlt = Drag0(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Table weights are 4 thousand apart. Since GrossWeight is a whole number of
                ' thousands here, only 21, 22 and 23 reach this branch, giving TempDiff values of
                ' 0.25, 0.5 and 0.75. The / operator divides in floating point, so 1 / 4 gives
                ' 0.25. Integer division with \ would give 0 and return the lighter row unchanged.
                ' For 22000 at drag index 0 the result is 50800 - 3700 * 0.5 = 48950.
                TempDiff = (GrossWeight - 20) / 4
                ' Every step in this function has the form a - (a - b) * t, with t from 0 up to
                ' but not including 1. That is a weighted average, so the result always lies
                ' between the two table values it uses. The Double result is rounded to a whole
                ' number, halves to even, when it is stored in the Integer FinalAlt.
                FinalAlt = Drag0(0) - (Drag0(0) - Drag0(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                ' After rounding, 24 stands for every input from 23500 through 24500 inclusive,
                ' because 23.5 and 24.5 both round to the even 24. That whole span returns 47100.
                FinalAlt = Drag0(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' Subtracting 24 restarts the fraction at the lower slot of this interval. Only
                ' 25, 26 and 27 reach here, giving 0.25, 0.5 and 0.75.
                TempDiff = (GrossWeight - 24) / 4
                ' For 26000 at drag index 0 this gives 47100 - 3100 * 0.5 = 45550.
                FinalAlt = Drag0(1) - (Drag0(1) - Drag0(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                ' 28 covers inputs from 27500 through 28500, since both half-thousands round to
                ' the even 28.
                FinalAlt = Drag0(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                ' For 30000 at drag index 0 this gives 44000 - 2700 * 0.5 = 42650.
                FinalAlt = Drag0(2) - (Drag0(2) - Drag0(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                ' 32 covers inputs from 31500 through 32500 for the same halves-to-even reason,
                ' and returns 41300.
                FinalAlt = Drag0(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                ' For 34000 this gives 41300 - 2600 * 0.5 = 40000, landing on a round number
                ' because the row step is even.
                FinalAlt = Drag0(3) - (Drag0(3) - Drag0(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                ' Inputs from 35500 through 36500 round to 36 and return 38700.
                FinalAlt = Drag0(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                ' For 38000 this gives 38700 - 1900 * 0.5 = 37750. The 1900 step is the smallest
                ' in this row, so the result falls most slowly across this interval.
                FinalAlt = Drag0(4) - (Drag0(4) - Drag0(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                ' Inputs from 39500 through 40500 round to 40 and return 36800.
                FinalAlt = Drag0(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                ' For 42000 this gives 36800 - 2000 * 0.5 = 35800.
                FinalAlt = Drag0(5) - (Drag0(5) - Drag0(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                ' Inputs from 43500 through 44500 round to 44 and return 34800.
                FinalAlt = Drag0(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 47000, TempDiff is 0.75, so the result is 34800 - 2200 * 0.75 = 33150.
                FinalAlt = Drag0(6) - (Drag0(6) - Drag0(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' 48 is the heaviest slot. A weight that rounds above it matches nothing in any
                ' drag branch.
                FinalAlt = Drag0(7)
            End If

            '   >0 to 50 drag
        ElseIf DragIndex > 0 And DragIndex < 50 Then
            ' These locals are scoped to this ElseIf block. Every range block declares its own, so
            ' a value set in one block never carries into another.
            Dim CenA, CenB, CenC As Double
            ' CenA is the fraction of the way from drag index 0 to 50. In this branch it is always
            ' strictly between 0 and 1: a drag index of 25 gives 0.5 and 10 gives 0.2.
            CenA = (DragIndex - 0) / (50 - 0)
            ' This block runs the same fifteen weight tests as every other drag block: eight table
            ' weights and seven open intervals. A weight that rounds outside 20 to 48 still
            ' returns 0 here, even though CenA has already been computed.
            If GrossWeight = 20 Then
                ' At a table weight only the drag axis needs interpolating. For 20000 and a drag
                ' index of 25 the result is 50800 - 1300 * 0.5 = 50150.
                FinalAlt = Drag0(0) - (Drag0(0) - Drag50(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Between two drag rows and two weights the result is bilinear. First both
                ' bracketing weight slots are interpolated across drag index: CenB at the lighter
                ' weight, CenC at the heavier. Then those two values are interpolated across
                ' weight. CenB must be the lighter weight because TempDiff is measured up from the
                ' lighter one.
                CenB = Drag0(0) - (Drag0(0) - Drag50(0)) * CenA
                ' For 22000 and a drag index of 25, CenB above is 50150, and this line gives CenC
                ' = 47100 - 1200 * 0.5 = 46500.
                CenC = Drag0(1) - (Drag0(1) - Drag50(1)) * CenA
                ' With TempDiff at 0.5, the line below gives 50150 - 3650 * 0.5 = 48325, an exact
                ' whole number that is stored unchanged.
                TempDiff = (GrossWeight - 20) / 4
                ' Interpolating across weight first and drag index second would give the same
                ' value before rounding. The order here only decides which intermediate values are
                ' named CenB and CenC.
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                ' This single drag interpolation is the same expression used as CenC in the
                ' 20-to-24 branch and as CenB in the 24-to-28 branch. The result at 24 therefore
                ' agrees with the end value of both neighbouring weight intervals.
                FinalAlt = Drag0(1) - (Drag0(1) - Drag50(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' For 26000 at a drag index of 10, CenA is 0.2. CenB is 47100 - 1200 * 0.2 = 46860
                ' and CenC is 44000 - 1100 * 0.2 = 43780, so the result is 46860 - 3080 * 0.5 =
                ' 45320.
                CenB = Drag0(1) - (Drag0(1) - Drag50(1)) * CenA
                CenC = Drag0(2) - (Drag0(2) - Drag50(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag0(2) - (Drag0(2) - Drag50(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag0(2) - (Drag0(2) - Drag50(2)) * CenA
                CenC = Drag0(3) - (Drag0(3) - Drag50(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                ' For 32000 at a drag index of 25 this gives 41300 - 1200 * 0.5 = 40700.
                FinalAlt = Drag0(3) - (Drag0(3) - Drag50(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag0(3) - (Drag0(3) - Drag50(3)) * CenA
                CenC = Drag0(4) - (Drag0(4) - Drag50(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                ' At slot 4 the gap between the two rows is only 900, so 36000 at a drag index of
                ' 25 gives 38700 - 900 * 0.5 = 38250.
                FinalAlt = Drag0(4) - (Drag0(4) - Drag50(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag0(4) - (Drag0(4) - Drag50(4)) * CenA
                CenC = Drag0(5) - (Drag0(5) - Drag50(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag0(5) - (Drag0(5) - Drag50(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag0(5) - (Drag0(5) - Drag50(5)) * CenA
                CenC = Drag0(6) - (Drag0(6) - Drag50(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                ' For 44000 at a drag index of 25 this gives 34800 - 1200 * 0.5 = 34200.
                FinalAlt = Drag0(6) - (Drag0(6) - Drag50(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                ' For 45000 at a drag index of 25, CenB is 34200 and CenC is 32600 - 600 = 32000.
                ' TempDiff is 0.25, so the result is 34200 - 2200 * 0.25 = 33650.
                CenB = Drag0(6) - (Drag0(6) - Drag50(6)) * CenA
                CenC = Drag0(7) - (Drag0(7) - Drag50(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' For 48000 at a drag index of 40, CenA is 0.8, giving 32600 - 1200 * 0.8 = 31640.
                FinalAlt = Drag0(7) - (Drag0(7) - Drag50(7)) * CenA
            End If

            '   50 drag
        ElseIf DragIndex = 50 Then
            ' At a drag index that is exactly a table row, only the weight axis is interpolated,
            ' within that one row.
            If GrossWeight = 20 Then
                ' Inputs from 19500 through 20500 round to 20 and return 49500 at this drag index.
                FinalAlt = Drag50(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                ' For 22000 this gives 49500 - 3600 * 0.5 = 47700.
                FinalAlt = Drag50(0) - (Drag50(0) - Drag50(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag50(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag50(1) - (Drag50(1) - Drag50(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag50(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = Drag50(2) - (Drag50(2) - Drag50(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag50(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                ' For 34000 this gives 40100 - 2300 * 0.5 = 38950.
                FinalAlt = Drag50(3) - (Drag50(3) - Drag50(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag50(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag50(4) - (Drag50(4) - Drag50(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag50(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag50(5) - (Drag50(5) - Drag50(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag50(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 46000 this gives 33600 - 2200 * 0.5 = 32500.
                FinalAlt = Drag50(6) - (Drag50(6) - Drag50(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag50(7)
            End If

            '   50 to 100 drag
        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' CenB and CenC are assigned only in the between-weight branches. The table-weight
            ' branches use CenA alone.
            Dim CenA, CenB, CenC As Double
            ' A drag index of 60 gives 0.2, and one of 99.9 gives about 0.998. As the index nears
            ' 100, the result approaches the Drag100 value that the equality branch returns.
            CenA = (DragIndex - 50) / (100 - 50)
            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 75 this gives 49500 - 1400 * 0.5 = 48800, the same
                ' number as CenB in the worked example below.
                FinalAlt = Drag50(0) - (Drag50(0) - Drag100(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Worked example for a gross weight of 22000 and a drag index of 75. CenA is 0.5,
                ' so CenB is 49500 - 1400 * 0.5 = 48800 and CenC is 45900 - 1300 * 0.5 = 45250.
                ' TempDiff is 0.5, and the result is 48800 - 3550 * 0.5 = 47025.
                CenB = Drag50(0) - (Drag50(0) - Drag100(0)) * CenA
                CenC = Drag50(1) - (Drag50(1) - Drag100(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                ' For 24000 at a drag index of 75 this gives 45900 - 1300 * 0.5 = 45250, which
                ' matches CenC in the 20-to-24 worked example.
                FinalAlt = Drag50(1) - (Drag50(1) - Drag100(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' For 26000 at a drag index of 60, CenA is 0.2. CenB is 45900 - 260 = 45640 and
                ' CenC is 42900 - 280 = 42620, so the result is 45640 - 3020 * 0.5 = 44130.
                CenB = Drag50(1) - (Drag50(1) - Drag100(1)) * CenA
                CenC = Drag50(2) - (Drag50(2) - Drag100(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag50(2) - (Drag50(2) - Drag100(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag50(2) - (Drag50(2) - Drag100(2)) * CenA
                CenC = Drag50(3) - (Drag50(3) - Drag100(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                ' For 32000 at a drag index of 75 this gives 40100 - 1200 * 0.5 = 39500.
                FinalAlt = Drag50(3) - (Drag50(3) - Drag100(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag50(3) - (Drag50(3) - Drag100(3)) * CenA
                CenC = Drag50(4) - (Drag50(4) - Drag100(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag50(4) - (Drag50(4) - Drag100(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag50(4) - (Drag50(4) - Drag100(4)) * CenA
                CenC = Drag50(5) - (Drag50(5) - Drag100(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag50(5) - (Drag50(5) - Drag100(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag50(5) - (Drag50(5) - Drag100(5)) * CenA
                CenC = Drag50(6) - (Drag50(6) - Drag100(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                ' For 44000 at a drag index of 90, CenA is 0.8, giving 33600 - 1400 * 0.8 = 32480.
                FinalAlt = Drag50(6) - (Drag50(6) - Drag100(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                CenB = Drag50(6) - (Drag50(6) - Drag100(6)) * CenA
                CenC = Drag50(7) - (Drag50(7) - Drag100(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' For 48000 at a drag index of 75 this gives 31400 - 1400 * 0.5 = 30700.
                FinalAlt = Drag50(7) - (Drag50(7) - Drag100(7)) * CenA
            End If

            '       100 drag
        ElseIf DragIndex = 100 Then
            If GrossWeight = 20 Then
                ' Only a drag index of exactly 100 comes here. A value slightly above or below it
                ' goes to a range block, whose result differs from this one only by a small CenA
                ' fraction.
                FinalAlt = Drag100(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                ' For 23000, TempDiff is 0.75, so the result is 48100 - 3500 * 0.75 = 45475.
                FinalAlt = Drag100(0) - (Drag100(0) - Drag100(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag100(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag100(1) - (Drag100(1) - Drag100(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag100(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                ' For 30000 this gives 41500 - 2600 * 0.5 = 40200.
                FinalAlt = Drag100(2) - (Drag100(2) - Drag100(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag100(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = Drag100(3) - (Drag100(3) - Drag100(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag100(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag100(4) - (Drag100(4) - Drag100(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag100(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag100(5) - (Drag100(5) - Drag100(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag100(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 45000, TempDiff is 0.25, giving 32200 - 2200 * 0.25 = 31650.
                FinalAlt = Drag100(6) - (Drag100(6) - Drag100(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag100(7)
            End If

            '                 100 to 150 drag
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            Dim CenA, CenB, CenC As Double
            ' A drag index of 125 gives 0.5 and 140 gives 0.8. Subtracting 100 measures the
            ' fraction from the lower row of this pair.
            CenA = (DragIndex - 100) / (150 - 100)
            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 125 this gives 48100 - 1300 * 0.5 = 47450.
                FinalAlt = Drag100(0) - (Drag100(0) - Drag150(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' For 23000 at a drag index of 110, CenA is 0.2. CenB is 48100 - 260 = 47840 and
                ' CenC is 44600 - 300 = 44300. TempDiff is 0.75, so the result is 47840 - 3540 *
                ' 0.75 = 45185.
                CenB = Drag100(0) - (Drag100(0) - Drag150(0)) * CenA
                CenC = Drag100(1) - (Drag100(1) - Drag150(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag100(1) - (Drag100(1) - Drag150(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                CenB = Drag100(1) - (Drag100(1) - Drag150(1)) * CenA
                CenC = Drag100(2) - (Drag100(2) - Drag150(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag100(2) - (Drag100(2) - Drag150(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag100(2) - (Drag100(2) - Drag150(2)) * CenA
                CenC = Drag100(3) - (Drag100(3) - Drag150(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag100(3) - (Drag100(3) - Drag150(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag100(3) - (Drag100(3) - Drag150(3)) * CenA
                CenC = Drag100(4) - (Drag100(4) - Drag150(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                ' For 36000 at a drag index of 120, CenA is 0.4, giving 36400 - 1400 * 0.4 =
                ' 35840.
                FinalAlt = Drag100(4) - (Drag100(4) - Drag150(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag100(4) - (Drag100(4) - Drag150(4)) * CenA
                CenC = Drag100(5) - (Drag100(5) - Drag150(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag100(5) - (Drag100(5) - Drag150(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag100(5) - (Drag100(5) - Drag150(5)) * CenA
                CenC = Drag100(6) - (Drag100(6) - Drag150(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag100(6) - (Drag100(6) - Drag150(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                CenB = Drag100(6) - (Drag100(6) - Drag150(6)) * CenA
                CenC = Drag100(7) - (Drag100(7) - Drag150(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' For 48000 at a drag index of 125 this gives 30000 - 1200 * 0.5 = 29400.
                FinalAlt = Drag100(7) - (Drag100(7) - Drag150(7)) * CenA
            End If

            '               150 drag
        ElseIf DragIndex = 150 Then
            If GrossWeight = 20 Then
                ' Inputs from 19500 through 20500 return 46800 at this drag index.
                FinalAlt = Drag150(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = Drag150(0) - (Drag150(0) - Drag150(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag150(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag150(1) - (Drag150(1) - Drag150(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag150(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                ' For 30000 this gives 40000 - 2800 * 0.5 = 38600.
                FinalAlt = Drag150(2) - (Drag150(2) - Drag150(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag150(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = Drag150(3) - (Drag150(3) - Drag150(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag150(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag150(4) - (Drag150(4) - Drag150(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag150(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag150(5) - (Drag150(5) - Drag150(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag150(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 47000, TempDiff is 0.75, giving 30800 - 2000 * 0.75 = 29300.
                FinalAlt = Drag150(6) - (Drag150(6) - Drag150(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag150(7)
            End If

            '                     150 to 200 drag
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            Dim CenA, CenB, CenC As Double
            ' A drag index of 175 gives 0.5, and values just above 150 give fractions just above
            ' 0.
            CenA = (DragIndex - 150) / (200 - 150)
            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 175 this gives 46800 - 1900 * 0.5 = 45850.
                FinalAlt = Drag150(0) - (Drag150(0) - Drag200(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' For 22000 at a drag index of 175, CenB is 45850 and CenC is 43100 - 1600 * 0.5 =
                ' 42300. The result is 45850 - 3550 * 0.5 = 44075.
                CenB = Drag150(0) - (Drag150(0) - Drag200(0)) * CenA
                CenC = Drag150(1) - (Drag150(1) - Drag200(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag150(1) - (Drag150(1) - Drag200(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                CenB = Drag150(1) - (Drag150(1) - Drag200(1)) * CenA
                CenC = Drag150(2) - (Drag150(2) - Drag200(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag150(2) - (Drag150(2) - Drag200(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag150(2) - (Drag150(2) - Drag200(2)) * CenA
                CenC = Drag150(3) - (Drag150(3) - Drag200(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag150(3) - (Drag150(3) - Drag200(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag150(3) - (Drag150(3) - Drag200(3)) * CenA
                CenC = Drag150(4) - (Drag150(4) - Drag200(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag150(4) - (Drag150(4) - Drag200(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag150(4) - (Drag150(4) - Drag200(4)) * CenA
                CenC = Drag150(5) - (Drag150(5) - Drag200(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag150(5) - (Drag150(5) - Drag200(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag150(5) - (Drag150(5) - Drag200(5)) * CenA
                CenC = Drag150(6) - (Drag150(6) - Drag200(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                ' For 44000 at a drag index of 160, CenA is 0.2, giving 30800 - 1700 * 0.2 =
                ' 30460.
                FinalAlt = Drag150(6) - (Drag150(6) - Drag200(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                CenB = Drag150(6) - (Drag150(6) - Drag200(6)) * CenA
                CenC = Drag150(7) - (Drag150(7) - Drag200(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' For 48000 at a drag index of 190, CenA is 0.8, giving 28800 - 1850 * 0.8 =
                ' 27320.
                FinalAlt = Drag150(7) - (Drag150(7) - Drag200(7)) * CenA
            End If

        ElseIf DragIndex = 200 Then
            '                 200 drag
            If GrossWeight = 20 Then
                ' Inputs from 19500 through 20500 return 44900 at this drag index.
                FinalAlt = Drag200(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = Drag200(0) - (Drag200(0) - Drag200(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag200(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag200(1) - (Drag200(1) - Drag200(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag200(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = Drag200(2) - (Drag200(2) - Drag200(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag200(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                ' For 33000, TempDiff is 0.25 and the step is 35800 - 33450 = 2350. The Double
                ' result is 35800 - 587.5 = 35212.5, which is stored as the even 35212.
                FinalAlt = Drag200(3) - (Drag200(3) - Drag200(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag200(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag200(4) - (Drag200(4) - Drag200(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag200(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag200(5) - (Drag200(5) - Drag200(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag200(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 46000 this gives 29100 - 2150 * 0.5 = 28025.
                FinalAlt = Drag200(6) - (Drag200(6) - Drag200(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' 26950 is the only value in this row's last slot that ends in 50. It is returned
                ' unchanged here, with no rounding involved.
                FinalAlt = Drag200(7)
            End If

            '                         200 to 250 drag
        ElseIf DragIndex > 200 And DragIndex < 250 Then
            Dim CenA, CenB, CenC As Double
            ' A drag index of 225 gives 0.5 and 240 gives 0.8.
            CenA = (DragIndex - 200) / (250 - 200)
            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 225 this gives 44900 - 1800 * 0.5 = 44000.
                FinalAlt = Drag200(0) - (Drag200(0) - Drag250(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                CenB = Drag200(0) - (Drag200(0) - Drag250(0)) * CenA
                CenC = Drag200(1) - (Drag200(1) - Drag250(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag200(1) - (Drag200(1) - Drag250(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                CenB = Drag200(1) - (Drag200(1) - Drag250(1)) * CenA
                CenC = Drag200(2) - (Drag200(2) - Drag250(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag200(2) - (Drag200(2) - Drag250(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag200(2) - (Drag200(2) - Drag250(2)) * CenA
                CenC = Drag200(3) - (Drag200(3) - Drag250(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag200(3) - (Drag200(3) - Drag250(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag200(3) - (Drag200(3) - Drag250(3)) * CenA
                CenC = Drag200(4) - (Drag200(4) - Drag250(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                ' For 36000 at a drag index of 240, CenA is 0.8, giving 33450 - 1650 * 0.8 =
                ' 32130.
                FinalAlt = Drag200(4) - (Drag200(4) - Drag250(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag200(4) - (Drag200(4) - Drag250(4)) * CenA
                CenC = Drag200(5) - (Drag200(5) - Drag250(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag200(5) - (Drag200(5) - Drag250(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag200(5) - (Drag200(5) - Drag250(5)) * CenA
                CenC = Drag200(6) - (Drag200(6) - Drag250(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag200(6) - (Drag200(6) - Drag250(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                ' For 46000 at a drag index of 225, CenB is 29100 - 1050 = 28050 and CenC is 26950
                ' - 1025 = 25925. With TempDiff at 0.5 the Double result is 26987.5, which is
                ' stored as the even 26988.
                CenB = Drag200(6) - (Drag200(6) - Drag250(6)) * CenA
                CenC = Drag200(7) - (Drag200(7) - Drag250(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag200(7) - (Drag200(7) - Drag250(7)) * CenA
            End If

        ElseIf DragIndex = 250 Then
            '                     250 drag
            If GrossWeight = 20 Then
                ' Inputs from 19500 through 20500 return 43100 at this drag index.
                FinalAlt = Drag250(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = Drag250(0) - (Drag250(0) - Drag250(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag250(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag250(1) - (Drag250(1) - Drag250(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag250(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = Drag250(2) - (Drag250(2) - Drag250(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag250(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = Drag250(3) - (Drag250(3) - Drag250(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag250(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                ' For 38000 this gives 31800 - 2300 * 0.5 = 30650.
                FinalAlt = Drag250(4) - (Drag250(4) - Drag250(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag250(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag250(5) - (Drag250(5) - Drag250(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag250(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 46000 this gives 27000 - 2100 * 0.5 = 25950.
                FinalAlt = Drag250(6) - (Drag250(6) - Drag250(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag250(7)
            End If

        ElseIf DragIndex > 250 And DragIndex < 300 Then
            '                           250 to 300 drag
            Dim CenA, CenB, CenC As Double
            ' A drag index of 260 gives 0.2 and 275 gives 0.5.
            CenA = (DragIndex - 250) / (300 - 250)
            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 260 this gives 43100 - 1800 * 0.2 = 42740.
                FinalAlt = Drag250(0) - (Drag250(0) - Drag300(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                CenB = Drag250(0) - (Drag250(0) - Drag300(0)) * CenA
                CenC = Drag250(1) - (Drag250(1) - Drag300(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag250(1) - (Drag250(1) - Drag300(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                CenB = Drag250(1) - (Drag250(1) - Drag300(1)) * CenA
                CenC = Drag250(2) - (Drag250(2) - Drag300(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag250(2) - (Drag250(2) - Drag300(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag250(2) - (Drag250(2) - Drag300(2)) * CenA
                CenC = Drag250(3) - (Drag250(3) - Drag300(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag250(3) - (Drag250(3) - Drag300(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag250(3) - (Drag250(3) - Drag300(3)) * CenA
                CenC = Drag250(4) - (Drag250(4) - Drag300(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag250(4) - (Drag250(4) - Drag300(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag250(4) - (Drag250(4) - Drag300(4)) * CenA
                CenC = Drag250(5) - (Drag250(5) - Drag300(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag250(5) - (Drag250(5) - Drag300(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag250(5) - (Drag250(5) - Drag300(5)) * CenA
                CenC = Drag250(6) - (Drag250(6) - Drag300(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag250(6) - (Drag250(6) - Drag300(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                CenB = Drag250(6) - (Drag250(6) - Drag300(6)) * CenA
                CenC = Drag250(7) - (Drag250(7) - Drag300(7)) * CenA
                ' For 47000 at a drag index of 275, CenB is 27000 - 950 = 26050 and CenC is 24900
                ' - 850 = 24050. TempDiff is 0.75, so the result is 26050 - 2000 * 0.75 = 24550.
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' For 48000 at a drag index of 275 this gives 24900 - 1700 * 0.5 = 24050.
                FinalAlt = Drag250(7) - (Drag250(7) - Drag300(7)) * CenA
            End If

        ElseIf DragIndex = 300 Then
            '                       300 drag
            If GrossWeight = 20 Then
                ' Inputs from 19500 through 20500 return 41300 at this drag index.
                FinalAlt = Drag300(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = Drag300(0) - (Drag300(0) - Drag300(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag300(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag300(1) - (Drag300(1) - Drag300(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag300(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                ' For 30000 this gives 35400 - 2700 * 0.5 = 34050.
                FinalAlt = Drag300(2) - (Drag300(2) - Drag300(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag300(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = Drag300(3) - (Drag300(3) - Drag300(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag300(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag300(4) - (Drag300(4) - Drag300(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag300(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag300(5) - (Drag300(5) - Drag300(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag300(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 45000, TempDiff is 0.25, giving 25100 - 1900 * 0.25 = 24625.
                FinalAlt = Drag300(6) - (Drag300(6) - Drag300(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag300(7)
            End If

            '                               300 to 350 drag
        ElseIf DragIndex > 300 And DragIndex < 350 Then
            Dim CenA, CenB, CenC As Double
            ' A drag index of 310 gives 0.2 and 340 gives 0.8.
            CenA = (DragIndex - 300) / (350 - 300)
            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 340 this gives 41300 - 1400 * 0.8 = 40180.
                FinalAlt = Drag300(0) - (Drag300(0) - Drag350(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                CenB = Drag300(0) - (Drag300(0) - Drag350(0)) * CenA
                CenC = Drag300(1) - (Drag300(1) - Drag350(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag300(1) - (Drag300(1) - Drag350(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                CenB = Drag300(1) - (Drag300(1) - Drag350(1)) * CenA
                CenC = Drag300(2) - (Drag300(2) - Drag350(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag300(2) - (Drag300(2) - Drag350(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag300(2) - (Drag300(2) - Drag350(2)) * CenA
                CenC = Drag300(3) - (Drag300(3) - Drag350(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag300(3) - (Drag300(3) - Drag350(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag300(3) - (Drag300(3) - Drag350(3)) * CenA
                CenC = Drag300(4) - (Drag300(4) - Drag350(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag300(4) - (Drag300(4) - Drag350(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag300(4) - (Drag300(4) - Drag350(4)) * CenA
                CenC = Drag300(5) - (Drag300(5) - Drag350(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag300(5) - (Drag300(5) - Drag350(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag300(5) - (Drag300(5) - Drag350(5)) * CenA
                CenC = Drag300(6) - (Drag300(6) - Drag350(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                ' For 44000 at a drag index of 325 this gives 25100 - 1300 * 0.5 = 24450.
                FinalAlt = Drag300(6) - (Drag300(6) - Drag350(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                ' For 46000 at a drag index of 325, CenB is 24450 and CenC is 23200 - 650 = 22550.
                ' The result is 24450 - 1900 * 0.5 = 23500.
                CenB = Drag300(6) - (Drag300(6) - Drag350(6)) * CenA
                CenC = Drag300(7) - (Drag300(7) - Drag350(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag300(7) - (Drag300(7) - Drag350(7)) * CenA
            End If

        ElseIf DragIndex = 350 Then
            '                               350 drag
            If GrossWeight = 20 Then
                ' Inputs from 19500 through 20500 return 39900 at this drag index.
                FinalAlt = Drag350(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = Drag350(0) - (Drag350(0) - Drag350(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag350(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag350(1) - (Drag350(1) - Drag350(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag350(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = Drag350(2) - (Drag350(2) - Drag350(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag350(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                ' For 34000 this gives 31300 - 2700 * 0.5 = 29950.
                FinalAlt = Drag350(3) - (Drag350(3) - Drag350(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag350(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag350(4) - (Drag350(4) - Drag350(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag350(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag350(5) - (Drag350(5) - Drag350(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag350(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 47000, TempDiff is 0.75, giving 23800 - 1900 * 0.75 = 22375.
                FinalAlt = Drag350(6) - (Drag350(6) - Drag350(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                FinalAlt = Drag350(7)
            End If

            '                                   350 to 400 drag
        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' CenA in this block stays strictly between 0 and 1, so the result here never equals a
            ' Drag400 value outright. A drag index of exactly 400 is handled by its own branch
            ' further down.
            Dim CenA, CenB, CenC As Double
            ' This is the same fraction as in the other ranges, with the row spacing of 50 written
            ' directly.
            CenA = (DragIndex - 350) / 50

            If GrossWeight = 20 Then
                ' For 20000 at a drag index of 375 this gives 39900 - 1900 * 0.5 = 38950.
                FinalAlt = Drag350(0) - (Drag350(0) - Drag400(0)) * CenA
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                CenB = Drag350(0) - (Drag350(0) - Drag400(0)) * CenA
                CenC = Drag350(1) - (Drag350(1) - Drag400(1)) * CenA
                TempDiff = (GrossWeight - 20) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag350(1) - (Drag350(1) - Drag400(1)) * CenA
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                CenB = Drag350(1) - (Drag350(1) - Drag400(1)) * CenA
                CenC = Drag350(2) - (Drag350(2) - Drag400(2)) * CenA
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag350(2) - (Drag350(2) - Drag400(2)) * CenA
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                CenB = Drag350(2) - (Drag350(2) - Drag400(2)) * CenA
                CenC = Drag350(3) - (Drag350(3) - Drag400(3)) * CenA
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag350(3) - (Drag350(3) - Drag400(3)) * CenA
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                CenB = Drag350(3) - (Drag350(3) - Drag400(3)) * CenA
                CenC = Drag350(4) - (Drag350(4) - Drag400(4)) * CenA
                TempDiff = (GrossWeight - 32) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag350(4) - (Drag350(4) - Drag400(4)) * CenA
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                CenB = Drag350(4) - (Drag350(4) - Drag400(4)) * CenA
                CenC = Drag350(5) - (Drag350(5) - Drag400(5)) * CenA
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag350(5) - (Drag350(5) - Drag400(5)) * CenA
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                CenB = Drag350(5) - (Drag350(5) - Drag400(5)) * CenA
                CenC = Drag350(6) - (Drag350(6) - Drag400(6)) * CenA
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag350(6) - (Drag350(6) - Drag400(6)) * CenA
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                ' For 46000 at a drag index of 390, CenA is 0.8. CenB is 23800 - 800 = 23000 and
                ' CenC is 21900 - 880 = 21020, so the result is 23000 - 1980 * 0.5 = 22010.
                CenB = Drag350(6) - (Drag350(6) - Drag400(6)) * CenA
                CenC = Drag350(7) - (Drag350(7) - Drag400(7)) * CenA
                TempDiff = (GrossWeight - 44) / 4
                FinalAlt = CenB - (CenB - CenC) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' For 48000 at a drag index of 375 this gives 21900 - 1100 * 0.5 = 21350.
                FinalAlt = Drag350(7) - (Drag350(7) - Drag400(7)) * CenA
            End If

        ElseIf DragIndex = 400 Then
            '                             400 drag
            If GrossWeight = 20 Then
                ' 400 is the last drag row. A drag index above it matches no branch, so there is
                ' no extrapolation beyond this row.
                FinalAlt = Drag400(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                TempDiff = (GrossWeight - 20) / 4
                ' For 23000, TempDiff is 0.75, giving 38000 - 2500 * 0.75 = 36125.
                FinalAlt = Drag400(0) - (Drag400(0) - Drag400(1)) * TempDiff
            ElseIf GrossWeight = 24 Then
                FinalAlt = Drag400(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                TempDiff = (GrossWeight - 24) / 4
                FinalAlt = Drag400(1) - (Drag400(1) - Drag400(2)) * TempDiff
            ElseIf GrossWeight = 28 Then
                FinalAlt = Drag400(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                TempDiff = (GrossWeight - 28) / 4
                FinalAlt = Drag400(2) - (Drag400(2) - Drag400(3)) * TempDiff
            ElseIf GrossWeight = 32 Then
                FinalAlt = Drag400(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                TempDiff = (GrossWeight - 32) / 4
                ' For 34000 this gives 30100 - 2900 * 0.5 = 28650.
                FinalAlt = Drag400(3) - (Drag400(3) - Drag400(4)) * TempDiff
            ElseIf GrossWeight = 36 Then
                FinalAlt = Drag400(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                TempDiff = (GrossWeight - 36) / 4
                FinalAlt = Drag400(4) - (Drag400(4) - Drag400(5)) * TempDiff
            ElseIf GrossWeight = 40 Then
                FinalAlt = Drag400(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                TempDiff = (GrossWeight - 40) / 4
                FinalAlt = Drag400(5) - (Drag400(5) - Drag400(6)) * TempDiff
            ElseIf GrossWeight = 44 Then
                FinalAlt = Drag400(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                TempDiff = (GrossWeight - 44) / 4
                ' For 47000, TempDiff is 0.75, giving 22800 - 2000 * 0.75 = 21300.
                FinalAlt = Drag400(6) - (Drag400(6) - Drag400(7)) * TempDiff
            ElseIf GrossWeight = 48 Then
                ' This is the heaviest, highest-drag corner of the grid. Inputs from 47500 through
                ' 48500 round to 48 and all return 20800, the lowest value this function produces
                ' for a matched input.
                FinalAlt = Drag400(7)
            End If
        End If

        ' FinalAlt is still 0 here when no branch matched. That happens for a weight that rounds
        ' outside 20 to 48 thousand, for a drag index below 0 or above 400, or for a NaN drag
        ' index, where every comparison is false. No value is ever extrapolated past the edges of
        ' the tables.
        CruiseCeiling = FinalAlt
    End Function

End Class
