Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class clsGE100


    '****************************************************************
    'Calculates Mil climb rate
    '****************************************************************
    Public Function MilClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double

        'This function calculates the military climb index of the GE100
        'at a given gross weight and climb altitude

        Dim Percent As Double
        ' The eleven arrays hold the climb index table. Each row serves one CruiseAlt, from 0 in
        ' GE50 up to 50000 in GE100, in steps of 5000. Each column serves one GrossWeight, from
        ' 20000 to 48000, in steps of 2000. The arrays are local, so every call rebuilds all 165
        ' entries and no call shares state with another. A changed table value has to be edited
        ' here.
        Dim GE50() As Double
        ' Each row array is declared here without a size and holds Nothing until the ReDim block
        ' further down gives it fifteen slots. Assigning or reading an entry before that block
        ' would throw at run time, so every fill line has to stay below the ReDim of its own row.
        Dim GE55() As Double
        Dim GE60() As Double
        Dim GE65() As Double
        Dim GE70() As Double
        Dim GE75() As Double
        Dim GE80() As Double
        Dim GE85() As Double
        Dim GE90() As Double
        Dim GE95() As Double
        ' Each row name is tied to its altitude by one rule: the row for CruiseAlt A is GE
        ' followed by 50 + A / 1000. So 5000 uses GE55, 25000 uses GE75 and 50000 uses GE100. A
        ' new altitude row has to keep this 5000 spacing, or else the divisor of 5000 in every
        ' band formula below would no longer match the rows.
        Dim GE100() As Double

        ' GrossWeight is an Integer, so the Double quotient is converted back by rounding to the
        ' nearest whole number, with halves going to the even neighbour. For example, 20999 gives
        ' 21, 21500 gives 22, 22500 also gives 22, 48500 gives 48, 48600 gives 49 and 19500 gives
        ' 20. From here on GrossWeight holds whole thousands, and every later test compares it
        ' against 20 to 48.
        GrossWeight = GrossWeight / 1000

        ' For a tabulated weight the column index is (weight - 20) / 2, so Gross30 is 5 and
        ' Gross48 is 14. These constants must stay in step with the ReDim bound and with the fill
        ' order of every row below.
        Const Gross20 As Int16 = 0, Gross22 As Int16 = 1, Gross24 As Int16 = 2, Gross26 As Int16 = 3, Gross28 As Int16 = 4, Gross30 As Int16 = 5, Gross32 As Int16 = 6, Gross34 As Int16 = 7
        ' These constants are used only as indexes into the eleven row arrays. The Int16 values
        ' widen to the index type with no loss. Gross36 is (36 - 20) / 2 = 8, and Gross40 is 10,
        ' the first column where GE90 reaches its 10.6 plateau. The between-columns calls below
        ' pass their lower weight and the spacing as written-out literals, not as these constants.
        Const Gross36 As Int16 = 8, Gross38 As Int16 = 9, Gross40 As Int16 = 10, Gross42 As Int16 = 11, Gross44 As Int16 = 12, Gross46 As Int16 = 13, Gross48 As Int16 = 14

        ' This is the default result. A GrossWeight that rounds below 20 or above 48 matches none
        ' of the inner branches and leaves this 0 in place. A weight outside the table therefore
        ' returns 0 instead of raising an error.
        MilClimbIndex = 0
        ' A bound of 14 gives indexes 0 to 14, which is fifteen slots, one per Gross constant.
        ' Adding a weight column means raising the bound in all eleven rows, adding a constant,
        ' and adding branches to every altitude block.
        ReDim GE50(14)
        ' ReDim without Preserve makes a fresh array of Doubles, and each entry starts at 0. Every
        ' slot is assigned below, so that starting value only shows if a fill line is removed. In
        ' that case the lookup would read 0 for the missing cell and raise no error, which is hard
        ' to tell apart from a real table value.
        ReDim GE55(14)
        ReDim GE60(14)
        ReDim GE65(14)
        ReDim GE70(14)
        ReDim GE75(14)
        ReDim GE80(14)
        ReDim GE85(14)
        ReDim GE90(14)
        ReDim GE95(14)
        ' Once this last ReDim has run, all eleven rows exist. The fill blocks below do not read
        ' each other, so their order among themselves does not matter. All of them must finish
        ' before the altitude tests, though, because those tests read any of the arrays.
        ReDim GE100(14)

        ' This row serves CruiseAlt 0. All fifteen entries are 0, so the band from 1 to 4999
        ' starts from 0 at every weight. Its result is then just the GE55 value scaled by the
        ' fraction of 5000 climbed.
        GE50(0) = 0
        ' Because every GE50 entry is 0, the lower-row term drops out in the lowest band. At
        ' weight 48 with CruiseAlt 1000, Percent is 0.2 and the result is 0 + (0.53 - 0) * 0.2 =
        ' 0.106.
        GE50(1) = 0
        GE50(2) = 0
        GE50(3) = 0
        GE50(4) = 0
        GE50(5) = 0
        GE50(6) = 0
        GE50(7) = 0
        GE50(8) = 0
        GE50(9) = 0
        GE50(10) = 0
        GE50(11) = 0
        GE50(12) = 0
        GE50(13) = 0
        GE50(14) = 0

        ' This row serves CruiseAlt 5000 and rises with weight from 0.2 at 20 to 0.53 at 48. It is
        ' read alone when CruiseAlt is exactly 5000. It is also the upper row of the band below
        ' and the lower row of the band above.
        GE55(0) = 0.2
        GE55(1) = 0.21
        GE55(2) = 0.23
        GE55(3) = 0.25
        GE55(4) = 0.28
        ' Index 5 is Gross30, so 0.3 is read for weight 30 at exactly 5000. The same cell is where
        ' the 0 to 5000 band ends for that weight and where the 5000 to 10000 band starts.
        GE55(5) = 0.3
        GE55(6) = 0.33
        GE55(7) = 0.35
        GE55(8) = 0.38
        GE55(9) = 0.4
        GE55(10) = 0.43
        GE55(11) = 0.45
        GE55(12) = 0.48
        GE55(13) = 0.5
        ' Near the top of the lowest band at the heaviest column, CruiseAlt 4999 gives Percent
        ' 0.9998. The result is then 0.53 * 0.9998 = 0.529894, just below the 0.53 returned at
        ' exactly 5000.
        GE55(14) = 0.53

        ' This row serves CruiseAlt 10000. It rises from 0.39 at 20 to 0.5 at 26, then climbs in
        ' even steps of 0.05 up to 1.05 at 48.
        GE60(0) = 0.39
        GE60(1) = 0.41
        ' The steps here are 0.02 from weight 20 to 22 and 0.04 from 22 to 24. From weight 26 on
        ' every step is 0.05, so at exactly 10000 each odd weight from 27 up lands 0.025 above its
        ' lower neighbour.
        GE60(2) = 0.45
        GE60(3) = 0.5
        GE60(4) = 0.55
        GE60(5) = 0.6
        GE60(6) = 0.65
        GE60(7) = 0.7
        GE60(8) = 0.75
        GE60(9) = 0.8
        GE60(10) = 0.85
        GE60(11) = 0.9
        GE60(12) = 0.95
        GE60(13) = 1
        ' At weight 48 the gap between GE55 and this row is 1.05 - 0.53 = 0.52. At CruiseAlt 7500
        ' the band then gives 0.53 + 0.52 * 0.5 = 0.79 for that weight.
        GE60(14) = 1.05

        ' This row serves CruiseAlt 15000, running from 0.62 at weight 20 to 1.73 at weight 48.
        GE65(0) = 0.62
        GE65(1) = 0.7
        GE65(2) = 0.79
        GE65(3) = 0.85
        GE65(4) = 0.92
        ' GE65(5) is exactly 1. At weight 30 the 10000 to 15000 band therefore runs from 0.6 to 1,
        ' and every CruiseAlt in that band scales the 0.4 gap by its own Percent.
        GE65(5) = 1
        GE65(6) = 1.08
        GE65(7) = 1.15
        GE65(8) = 1.22
        GE65(9) = 1.3
        GE65(10) = 1.4
        GE65(11) = 1.48
        GE65(12) = 1.55
        GE65(13) = 1.62
        ' The last step, from 1.62 to 1.73, is 0.11, while the two steps before it are 0.07 each.
        ' Weight 47 at exactly 15000 sits at the midpoint of this wider step.
        GE65(14) = 1.73

        ' This row serves CruiseAlt 20000, running from 0.81 at weight 20 to 2.3 at weight 48.
        GE70(0) = 0.81
        GE70(1) = 0.92
        GE70(2) = 1.01
        GE70(3) = 1.1
        ' Index 4 is weight 28. Between 15000 and 20000 that column moves from 0.92 to 1.21, so
        ' CruiseAlt 17500 gives 0.92 + 0.29 * 0.5 = 1.065.
        GE70(4) = 1.21
        GE70(5) = 1.3
        GE70(6) = 1.41
        GE70(7) = 1.52
        GE70(8) = 1.61
        GE70(9) = 1.72
        GE70(10) = 1.83
        GE70(11) = 1.95
        ' The step into index 12, from 1.95 to 2.1, is 0.15. That is the largest step in this row;
        ' the others run from 0.09 to 0.12.
        GE70(12) = 2.1
        GE70(13) = 2.2
        GE70(14) = 2.3

        ' This row serves CruiseAlt 25000, running from 1.1 at weight 20 to 3.1 at weight 48.
        GE75(0) = 1.1
        GE75(1) = 1.2
        GE75(2) = 1.32
        GE75(3) = 1.45
        GE75(4) = 1.59
        GE75(5) = 1.72
        GE75(6) = 1.85
        ' GE75(7) is 2, the value for weight 34. At exactly 25000, weight 35 gives 2 - (2 - 2.12)
        ' * 0.5 = 2.06 and weight 33 gives 1.85 - (1.85 - 2) * 0.5 = 1.925.
        GE75(7) = 2
        GE75(8) = 2.12
        GE75(9) = 2.3
        GE75(10) = 2.42
        GE75(11) = 2.6
        GE75(12) = 2.78
        GE75(13) = 2.95
        ' This is the top cell of GE75. At weight 48 the 20000 to 25000 band spans 2.3 to 3.1, and
        ' the 25000 to 30000 band spans 3.1 to 4.45, so the gap between rows grows from 0.8 to
        ' 1.35.
        GE75(14) = 3.1

        ' This row serves CruiseAlt 30000, running from 1.4 at weight 20 to 4.45 at weight 48.
        GE80(0) = 1.4
        GE80(1) = 1.55
        GE80(2) = 1.7
        ' GE80(3) is 1.9, the value for weight 26. At exactly 30000, weight 25 gives 1.7 - (1.7 -
        ' 1.9) * 0.5 = 1.8.
        GE80(3) = 1.9
        GE80(4) = 2.08
        GE80(5) = 2.25
        GE80(6) = 2.45
        GE80(7) = 2.65
        GE80(8) = 2.85
        GE80(9) = 3.05
        GE80(10) = 3.3
        GE80(11) = 3.55
        GE80(12) = 3.82
        GE80(13) = 4.15
        ' From index 9 on, the steps are 0.25, 0.25, 0.27, 0.33 and 0.3. At the light end they are
        ' 0.15 to 0.2, so odd heavy weights sit further above their lower column than odd light
        ' ones.
        GE80(14) = 4.45

        ' This row serves CruiseAlt 35000. Its steps widen toward the heavy end: 4.85 at 40, 5.58
        ' at 42, 6.3 at 44, 7.6 at 46 and 9 at 48. A small weight change there moves the result
        ' much more than the same change at light weights.
        GE85(0) = 1.8
        GE85(1) = 2.02
        GE85(2) = 2.28
        GE85(3) = 2.5
        GE85(4) = 2.75
        ' GE85(5) is 3. At weight 30 the 30000 to 35000 band spans 2.25 to 3, so CruiseAlt 32000
        ' gives Percent 0.4 and 2.25 + 0.75 * 0.4 = 2.55.
        GE85(5) = 3
        GE85(6) = 3.3
        GE85(7) = 3.62
        GE85(8) = 3.95
        GE85(9) = 4.4
        GE85(10) = 4.85
        GE85(11) = 5.58
        GE85(12) = 6.3
        GE85(13) = 7.6
        GE85(14) = 9

        ' This row serves CruiseAlt 40000. From index 10 (weight 40) to index 14 the value stays
        ' at 10.6. At this altitude every weight from 40 to 48 gives 10.6, including the odd
        ' weights between those columns.
        GE90(0) = 2.45
        GE90(1) = 2.8
        GE90(2) = 3.1
        GE90(3) = 3.5
        GE90(4) = 3.95
        ' Below the plateau the steps widen quickly. From 4.45 to 5.15 is 0.7, and the next steps
        ' are 0.95, 1.4, 1.5 and 1.6, up to the 10.6 at index 10.
        GE90(5) = 4.45
        GE90(6) = 5.15
        GE90(7) = 6.1
        GE90(8) = 7.5
        GE90(9) = 9
        GE90(10) = 10.6
        GE90(11) = 10.6
        GE90(12) = 10.6
        GE90(13) = 10.6
        GE90(14) = 10.6

        ' This row serves CruiseAlt 45000 and stays at 10.1 from index 6 (weight 32) to index 14.
        ' Those entries are below the 10.6 entries of GE90 at weights 40 to 48. In the 40000 to
        ' 45000 band, the result at those weights therefore falls as altitude rises.
        GE95(0) = 3.45
        GE95(1) = 4
        GE95(2) = 4.65
        GE95(3) = 5.7
        ' Before the 10.1 plateau this row climbs by 0.55, 0.65, 1.05, 1.5, 1.4 and 1.5. At
        ' exactly 45000, weight 25 gives 4.65 - (4.65 - 5.7) * 0.5 = 5.175.
        GE95(4) = 7.2
        GE95(5) = 8.6
        GE95(6) = 10.1
        GE95(7) = 10.1
        GE95(8) = 10.1
        GE95(9) = 10.1
        GE95(10) = 10.1
        GE95(11) = 10.1
        GE95(12) = 10.1
        GE95(13) = 10.1
        GE95(14) = 10.1

        ' This row serves CruiseAlt 50000 and stays at 11.8 from index 3 (weight 26) to index 14.
        ' It is the last tabulated altitude; anything above 50000 goes to the final Else.
        GE100(0) = 5.45
        GE100(1) = 7.3
        ' The three steps before the plateau are 1.85, 2.2 and 2.3, taking the row from 5.45 to
        ' 11.8 between weights 20 and 26. At exactly 50000 the result therefore changes fastest
        ' with weight at the light end and does not change at all from weight 26 on.
        GE100(2) = 9.5
        GE100(3) = 11.8
        GE100(4) = 11.8
        GE100(5) = 11.8
        GE100(6) = 11.8
        GE100(7) = 11.8
        GE100(8) = 11.8
        GE100(9) = 11.8
        GE100(10) = 11.8
        GE100(11) = 11.8
        GE100(12) = 11.8
        GE100(13) = 11.8
        GE100(14) = 11.8

        ' At CruiseAlt 0 this returns 0 for any weight, even one outside 20 to 48, because the
        ' weight is never tested in this branch. For tabulated weights the band formula would give
        ' the same 0, since GE50 is all zeros.
        If CruiseAlt = 0 Then
            ' CruiseAlt is an Integer, so this test and every exact-altitude test below compare
            ' whole numbers with no tolerance. The values 4999 and 5001 never reach the 5000
            ' block; they fall into the bands on either side of it.
            MilClimbIndex = 0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' The "/" operator divides as Double even when both operands are Integers, so the
            ' fraction is not truncated. For example, 2500 gives 0.5, 1 gives 0.0002 and 4999
            ' gives 0.9998. Every band is open at both ends, so Percent stays strictly between 0
            ' and 1 in all band branches.
            Percent = (CruiseAlt - 0) / 5000
            ' The weight tests run in rising order, and a branch is reached only when every
            ' earlier test has failed. With whole weights and strict bounds on the between-columns
            ' tests, each weight from 20 to 48 matches exactly one branch, and a negative weight
            ' such as -5 matches none. VB's And evaluates both comparisons, which changes nothing
            ' here because neither comparison has a side effect.
            If GrossWeight = 20 Then
                ' For a tabulated weight the result lies on a straight line between the two
                ' altitude rows. With CruiseAlt 2500 this gives 0 + (0.2 - 0) * 0.5 = 0.1.
                MilClimbIndex = GE50(Gross20) + (GE55(Gross20) - GE50(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Because GrossWeight is whole, this branch only ever sees 21, and each later
                ' between-columns branch only sees its one odd weight. The call passes, in order:
                ' the lower column's weight, the column spacing of 2, GrossWeight, the lower
                ' column's values at the lower and upper altitude, the upper column's pair, and
                ' then the altitude fraction. Every band block repeats this argument order.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE50(Gross20), GE55(Gross20), GE50(Gross22), GE55(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                ' At weight 22 with CruiseAlt 4000, Percent is 0.8 and the result is 0 + 0.21 *
                ' 0.8 = 0.168.
                MilClimbIndex = GE50(Gross22) + (GE55(Gross22) - GE50(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Only weight 23 reaches this call. It passes the weight-22 column as 0 and 0.21
                ' and the weight-24 column as 0 and 0.23, together with the altitude Percent. The
                ' result is whatever Interpolate returns for these arguments; nothing in this
                ' function checks that value.
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE50(Gross22), GE55(Gross22), GE50(Gross24), GE55(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                ' Weight 24 with CruiseAlt 1000 gives Percent 0.2 and 0 + (0.23 - 0) * 0.2 =
                ' 0.046.
                MilClimbIndex = GE50(Gross24) + (GE55(Gross24) - GE50(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                ' The literal 24 and the spacing 2 describe the lower column. They are written out
                ' in each call and are not taken from the Gross constants, so a change to the
                ' column layout has to update these numbers in every band block as well.
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE50(Gross24), GE55(Gross24), GE50(Gross26), GE55(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 3000 gives Percent 0.6 and 0 + 0.25 * 0.6 = 0.15. The
                ' results are Doubles, so the stored value can differ from such decimal traces in
                ' the last few digits.
                MilClimbIndex = GE50(Gross26) + (GE55(Gross26) - GE50(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE50(Gross26), GE55(Gross26), GE50(Gross28), GE55(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                ' Weight 28 with CruiseAlt 500 gives Percent 0.1 and 0.28 * 0.1 = 0.028. The lower
                ' row adds nothing because it is 0.
                MilClimbIndex = GE50(Gross28) + (GE55(Gross28) - GE50(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE50(Gross28), GE55(Gross28), GE50(Gross30), GE55(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' At GrossWeight 30000 with CruiseAlt 2500, the result is 0 + 0.3 * 0.5 = 0.15.
                MilClimbIndex = GE50(Gross30) + (GE55(Gross30) - GE50(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE50(Gross30), GE55(Gross30), GE50(Gross32), GE55(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                ' Weight 32 with CruiseAlt 4500 gives Percent 0.9 and 0.33 * 0.9 = 0.297.
                MilClimbIndex = GE50(Gross32) + (GE55(Gross32) - GE50(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE50(Gross32), GE55(Gross32), GE50(Gross34), GE55(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE50(Gross34) + (GE55(Gross34) - GE50(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE50(Gross34), GE55(Gross34), GE50(Gross36), GE55(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 with CruiseAlt 2000 gives Percent 0.4 and 0.38 * 0.4 = 0.152.
                MilClimbIndex = GE50(Gross36) + (GE55(Gross36) - GE50(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE50(Gross36), GE55(Gross36), GE50(Gross38), GE55(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE50(Gross38) + (GE55(Gross38) - GE50(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE50(Gross38), GE55(Gross38), GE50(Gross40), GE55(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 with CruiseAlt 3500 gives Percent 0.7 and 0.43 * 0.7 = 0.301.
                MilClimbIndex = GE50(Gross40) + (GE55(Gross40) - GE50(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE50(Gross40), GE55(Gross40), GE50(Gross42), GE55(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE50(Gross42) + (GE55(Gross42) - GE50(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE50(Gross42), GE55(Gross42), GE50(Gross44), GE55(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE50(Gross44) + (GE55(Gross44) - GE50(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                ' Weight 45 is the only value that reaches this call. It uses the weight-44 pair
                ' (0, 0.48) and the weight-46 pair (0, 0.5).
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE50(Gross44), GE55(Gross44), GE50(Gross46), GE55(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE50(Gross46) + (GE55(Gross46) - GE50(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Weight 47 uses the columns for 46 and 48. There is no call for weight 49,
                ' because no column lies above 48 to pair with.
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE50(Gross46), GE55(Gross46), GE50(Gross48), GE55(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 is the last column. A weight that rounds to 49 or more matches nothing
                ' in this block, and the function returns the 0 set at the start.
                MilClimbIndex = GE50(Gross48) + (GE55(Gross48) - GE50(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 5000 Then
            ' At an exact multiple of 5000 only one row is read, and Percent is not used for
            ' altitude. The value equals what the band below gives at Percent 1 and what the band
            ' above gives at Percent 0. For tabulated weights the result is therefore continuous
            ' as CruiseAlt crosses 5000.
            If GrossWeight = 20 Then
                ' In the exact-altitude blocks an even weight reads one cell and never touches
                ' Percent. Percent is a local Double, so on those paths it keeps its starting
                ' value of 0 for this call and has no effect on the result.
                MilClimbIndex = GE55(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Here Percent is reused as the fraction of the 2000 step between two columns, not
                ' as an altitude fraction. Since GrossWeight is whole, 21 is the only value
                ' reaching this line, so Percent is always (21 - 20) / 2 = 0.5. The same holds in
                ' every between-columns branch of the single-row blocks.
                Percent = (GrossWeight - 20) / 2
                ' "A - (A - B) * Percent" is the same line as "A + (B - A) * Percent". At 0.5 it
                ' gives the midpoint of the two columns: 0.2 - (0.2 - 0.21) * 0.5 = 0.205.
                MilClimbIndex = GE55(Gross20) - (GE55(Gross20) - GE55(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                ' GrossWeight 22400 rounds to 22 and also lands here, returning 0.21 just as 22000
                ' does. Any input that rounds to a column's weight reads that column unchanged.
                MilClimbIndex = GE55(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.21 - (0.21 - 0.23) * 0.5 = 0.22.
                MilClimbIndex = GE55(Gross22) - (GE55(Gross22) - GE55(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE55(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                ' GrossWeight 25000 becomes 25, so Percent is (25 - 24) / 2 = 0.5 and the result
                ' is 0.23 - (0.23 - 0.25) * 0.5 = 0.24.
                MilClimbIndex = GE55(Gross24) - (GE55(Gross24) - GE55(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE55(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.25 - (0.25 - 0.28) * 0.5 = 0.265.
                MilClimbIndex = GE55(Gross26) - (GE55(Gross26) - GE55(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE55(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                ' Weight 29 gives 0.28 - (0.28 - 0.3) * 0.5 = 0.29.
                MilClimbIndex = GE55(Gross28) - (GE55(Gross28) - GE55(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE55(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Unlike the band blocks, this odd-weight case is worked out inline and does not
                ' call Interpolate. A change to how odd weights are handled therefore has to be
                ' made in both kinds of block. Weight 31 gives 0.3 - (0.3 - 0.33) * 0.5 = 0.315.
                MilClimbIndex = GE55(Gross30) - (GE55(Gross30) - GE55(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE55(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE55(Gross32) - (GE55(Gross32) - GE55(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE55(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                ' Weight 35 gives 0.35 - (0.35 - 0.38) * 0.5 = 0.365.
                MilClimbIndex = GE55(Gross34) - (GE55(Gross34) - GE55(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE55(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE55(Gross36) - (GE55(Gross36) - GE55(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE55(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                ' Weight 39 gives 0.4 - (0.4 - 0.43) * 0.5 = 0.415.
                MilClimbIndex = GE55(Gross38) - (GE55(Gross38) - GE55(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE55(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                MilClimbIndex = GE55(Gross40) - (GE55(Gross40) - GE55(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE55(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                ' Weight 43 gives 0.45 - (0.45 - 0.48) * 0.5 = 0.465.
                MilClimbIndex = GE55(Gross42) - (GE55(Gross42) - GE55(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE55(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE55(Gross44) - (GE55(Gross44) - GE55(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE55(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                ' Weight 47 gives 0.5 - (0.5 - 0.53) * 0.5 = 0.515, halfway between the last two
                ' cells of GE55.
                MilClimbIndex = GE55(Gross46) - (GE55(Gross46) - GE55(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' This is the last column. A weight rounded to 49 or more leaves the result at the
                ' default 0.
                MilClimbIndex = GE55(Gross48)
            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' CruiseAlt 6000 gives Percent (6000 - 5000) / 5000 = 0.2. The same pattern holds in
            ' every band: subtract the band's lower altitude, then divide by the 5000 band width.
            Percent = (CruiseAlt - 5000) / 5000
            If GrossWeight = 20 Then
                ' With Percent 0.2 the result is 0.2 + (0.39 - 0.2) * 0.2 = 0.238.
                MilClimbIndex = GE55(Gross20) + (GE60(Gross20) - GE55(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' The argument order is the same as in the 0 to 5000 band, with GE55 as the lower
                ' altitude row and GE60 as the upper one.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE55(Gross20), GE60(Gross20), GE55(Gross22), GE60(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                ' Weight 22 with CruiseAlt 6000 gives Percent 0.2 and 0.21 + (0.41 - 0.21) * 0.2 =
                ' 0.25. At 5001, Percent is 0.0002 and the result is within 0.00004 of the 0.21
                ' returned at exactly 5000.
                MilClimbIndex = GE55(Gross22) + (GE60(Gross22) - GE55(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Only weight 23 reaches this call. It passes the weight-22 pair (0.21, 0.41) and
                ' the weight-24 pair (0.23, 0.45), taken from the 5000 and 10000 rows.
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE55(Gross22), GE60(Gross22), GE55(Gross24), GE60(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE55(Gross24) + (GE60(Gross24) - GE55(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE55(Gross24), GE60(Gross24), GE55(Gross26), GE60(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 8000 gives Percent 0.6 and 0.25 + (0.5 - 0.25) * 0.6 =
                ' 0.4.
                MilClimbIndex = GE55(Gross26) + (GE60(Gross26) - GE55(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE55(Gross26), GE60(Gross26), GE55(Gross28), GE60(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE55(Gross28) + (GE60(Gross28) - GE55(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE55(Gross28), GE60(Gross28), GE55(Gross30), GE60(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 with CruiseAlt 9000 gives Percent 0.8 and 0.3 + (0.6 - 0.3) * 0.8 =
                ' 0.54.
                MilClimbIndex = GE55(Gross30) + (GE60(Gross30) - GE55(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE55(Gross30), GE60(Gross30), GE55(Gross32), GE60(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE55(Gross32) + (GE60(Gross32) - GE55(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE55(Gross32), GE60(Gross32), GE55(Gross34), GE60(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                ' Weight 34 with CruiseAlt 7500 gives 0.35 + (0.7 - 0.35) * 0.5 = 0.525.
                MilClimbIndex = GE55(Gross34) + (GE60(Gross34) - GE55(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE55(Gross34), GE60(Gross34), GE55(Gross36), GE60(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE55(Gross36) + (GE60(Gross36) - GE55(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE55(Gross36), GE60(Gross36), GE55(Gross38), GE60(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE55(Gross38) + (GE60(Gross38) - GE55(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE55(Gross38), GE60(Gross38), GE55(Gross40), GE60(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 with CruiseAlt 5500 gives Percent 0.1 and 0.43 + (0.85 - 0.43) * 0.1 =
                ' 0.472.
                MilClimbIndex = GE55(Gross40) + (GE60(Gross40) - GE55(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE55(Gross40), GE60(Gross40), GE55(Gross42), GE60(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE55(Gross42) + (GE60(Gross42) - GE55(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE55(Gross42), GE60(Gross42), GE55(Gross44), GE60(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE55(Gross44) + (GE60(Gross44) - GE55(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE55(Gross44), GE60(Gross44), GE55(Gross46), GE60(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE55(Gross46) + (GE60(Gross46) - GE55(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE55(Gross46), GE60(Gross46), GE55(Gross48), GE60(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 9999 gives Percent 0.9998 and 0.53 + 0.52 * 0.9998 =
                ' 1.049896. That is just under the 1.05 returned at exactly 10000.
                MilClimbIndex = GE55(Gross48) + (GE60(Gross48) - GE55(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 10000 Then
            ' At exactly 10000 only GE60 is read, so no altitude fraction enters the result.
            If GrossWeight = 20 Then
                ' Weight 20 at 10000 returns 0.39. At 9999 the band below gives 0.2 + 0.19 *
                ' 0.9998 = 0.389962, so the result moves only slightly across this boundary.
                MilClimbIndex = GE60(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                ' Weight 21 gives 0.39 - (0.39 - 0.41) * 0.5 = 0.4.
                MilClimbIndex = GE60(Gross20) - (GE60(Gross20) - GE60(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE60(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                MilClimbIndex = GE60(Gross22) - (GE60(Gross22) - GE60(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE60(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                ' Weight 25 gives 0.45 - (0.45 - 0.5) * 0.5 = 0.475.
                MilClimbIndex = GE60(Gross24) - (GE60(Gross24) - GE60(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE60(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.5 - (0.5 - 0.55) * 0.5 = 0.525, which is the lower column plus
                ' half of the 0.05 step.
                MilClimbIndex = GE60(Gross26) - (GE60(Gross26) - GE60(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE60(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE60(Gross28) - (GE60(Gross28) - GE60(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE60(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                MilClimbIndex = GE60(Gross30) - (GE60(Gross30) - GE60(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE60(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                ' GrossWeight 33000 gives Percent 0.5, so the result is 0.65 - (0.65 - 0.7) * 0.5
                ' = 0.675.
                MilClimbIndex = GE60(Gross32) - (GE60(Gross32) - GE60(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE60(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                ' Weight 35 gives 0.7 - (0.7 - 0.75) * 0.5 = 0.725.
                MilClimbIndex = GE60(Gross34) - (GE60(Gross34) - GE60(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE60(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE60(Gross36) - (GE60(Gross36) - GE60(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE60(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                MilClimbIndex = GE60(Gross38) - (GE60(Gross38) - GE60(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE60(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                ' Weight 41 gives 0.85 - (0.85 - 0.9) * 0.5 = 0.875.
                MilClimbIndex = GE60(Gross40) - (GE60(Gross40) - GE60(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE60(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                MilClimbIndex = GE60(Gross42) - (GE60(Gross42) - GE60(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE60(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE60(Gross44) - (GE60(Gross44) - GE60(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE60(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE60(Gross46) - (GE60(Gross46) - GE60(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 10000 returns 1.05, the largest value in GE60. A weight that rounds
                ' to 49 skips every branch here and leaves the default 0.
                MilClimbIndex = GE60(Gross48)
            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' CruiseAlt 12500 gives Percent 0.5, halfway between the GE60 and GE65 rows.
            Percent = (CruiseAlt - 10000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 12500 gives 0.39 + (0.62 - 0.39) * 0.5 = 0.505. As
                ' Percent nears 0 this formula nears the 0.39 returned at exactly 10000.
                MilClimbIndex = GE60(Gross20) + (GE65(Gross20) - GE60(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (0.39, 0.62) and
                ' the weight-22 pair (0.41, 0.7), taken from the 10000 and 15000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE60(Gross20), GE65(Gross20), GE60(Gross22), GE65(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                ' At weight 22 with CruiseAlt 12500, the result is 0.41 + (0.7 - 0.41) * 0.5 =
                ' 0.555.
                MilClimbIndex = GE60(Gross22) + (GE65(Gross22) - GE60(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE60(Gross22), GE65(Gross22), GE60(Gross24), GE65(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE60(Gross24) + (GE65(Gross24) - GE60(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE60(Gross24), GE65(Gross24), GE60(Gross26), GE65(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 14000 gives Percent 0.8 and 0.5 + (0.85 - 0.5) * 0.8 =
                ' 0.78.
                MilClimbIndex = GE60(Gross26) + (GE65(Gross26) - GE60(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE60(Gross26), GE65(Gross26), GE60(Gross28), GE65(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE60(Gross28) + (GE65(Gross28) - GE60(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE60(Gross28), GE65(Gross28), GE60(Gross30), GE65(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 with CruiseAlt 13000 gives Percent 0.6 and 0.6 + (1 - 0.6) * 0.6 =
                ' 0.84.
                MilClimbIndex = GE60(Gross30) + (GE65(Gross30) - GE60(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE60(Gross30), GE65(Gross30), GE60(Gross32), GE65(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE60(Gross32) + (GE65(Gross32) - GE60(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE60(Gross32), GE65(Gross32), GE60(Gross34), GE65(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE60(Gross34) + (GE65(Gross34) - GE60(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE60(Gross34), GE65(Gross34), GE60(Gross36), GE65(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 with CruiseAlt 12500 gives 0.75 + (1.22 - 0.75) * 0.5 = 0.985.
                MilClimbIndex = GE60(Gross36) + (GE65(Gross36) - GE60(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE60(Gross36), GE65(Gross36), GE60(Gross38), GE65(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE60(Gross38) + (GE65(Gross38) - GE60(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE60(Gross38), GE65(Gross38), GE60(Gross40), GE65(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE60(Gross40) + (GE65(Gross40) - GE60(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE60(Gross40), GE65(Gross40), GE60(Gross42), GE65(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 with CruiseAlt 10500 gives Percent 0.1 and 0.9 + (1.48 - 0.9) * 0.1 =
                ' 0.958.
                MilClimbIndex = GE60(Gross42) + (GE65(Gross42) - GE60(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE60(Gross42), GE65(Gross42), GE60(Gross44), GE65(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE60(Gross44) + (GE65(Gross44) - GE60(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE60(Gross44), GE65(Gross44), GE60(Gross46), GE65(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE60(Gross46) + (GE65(Gross46) - GE60(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE60(Gross46), GE65(Gross46), GE60(Gross48), GE65(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 14500 gives Percent 0.9 and 1.05 + (1.73 - 1.05) * 0.9
                ' = 1.662.
                MilClimbIndex = GE60(Gross48) + (GE65(Gross48) - GE60(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 15000 Then
            ' At exactly 15000 only GE65 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 15000 returns 0.62. At 14999 the band below gives 0.39 +
                ' 0.23 * 0.9998 = 0.619954, and the band above starts from this same 0.62, so at
                ' this weight the value barely changes through 15000.
                MilClimbIndex = GE65(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE65(Gross20) - (GE65(Gross20) - GE65(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE65(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.7 - (0.7 - 0.79) * 0.5 = 0.745.
                MilClimbIndex = GE65(Gross22) - (GE65(Gross22) - GE65(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE65(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE65(Gross24) - (GE65(Gross24) - GE65(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE65(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 0.85 - (0.85 - 0.92) * 0.5 = 0.885.
                MilClimbIndex = GE65(Gross26) - (GE65(Gross26) - GE65(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE65(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE65(Gross28) - (GE65(Gross28) - GE65(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE65(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 1 - (1 - 1.08) * 0.5 = 1.04.
                MilClimbIndex = GE65(Gross30) - (GE65(Gross30) - GE65(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE65(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE65(Gross32) - (GE65(Gross32) - GE65(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE65(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                ' Weight 35 gives 1.15 - (1.15 - 1.22) * 0.5 = 1.185.
                MilClimbIndex = GE65(Gross34) - (GE65(Gross34) - GE65(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE65(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE65(Gross36) - (GE65(Gross36) - GE65(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE65(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                MilClimbIndex = GE65(Gross38) - (GE65(Gross38) - GE65(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE65(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                ' Weight 41 gives 1.4 - (1.4 - 1.48) * 0.5 = 1.44.
                MilClimbIndex = GE65(Gross40) - (GE65(Gross40) - GE65(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE65(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                MilClimbIndex = GE65(Gross42) - (GE65(Gross42) - GE65(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE65(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE65(Gross44) - (GE65(Gross44) - GE65(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE65(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                ' Weight 47 gives 1.62 - (1.62 - 1.73) * 0.5 = 1.675.
                MilClimbIndex = GE65(Gross46) - (GE65(Gross46) - GE65(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 15000 returns 1.73, the top of GE65.
                MilClimbIndex = GE65(Gross48)
            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' CruiseAlt 16000 gives Percent 0.2, one fifth of the way from GE65 toward GE70.
            Percent = (CruiseAlt - 15000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 16000 gives 0.62 + (0.81 - 0.62) * 0.2 = 0.658. At
                ' 15001, Percent is 0.0002 and the result is 0.62 + 0.19 * 0.0002 = 0.620038, next
                ' to the 0.62 given at exactly 15000.
                MilClimbIndex = GE65(Gross20) + (GE70(Gross20) - GE65(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (0.62, 0.81) and
                ' the weight-22 pair (0.7, 0.92), taken from the 15000 and 20000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE65(Gross20), GE70(Gross20), GE65(Gross22), GE70(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE65(Gross22) + (GE70(Gross22) - GE65(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE65(Gross22), GE70(Gross22), GE65(Gross24), GE70(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE65(Gross24) + (GE70(Gross24) - GE65(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE65(Gross24), GE70(Gross24), GE65(Gross26), GE70(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 18000 gives Percent 0.6 and 0.85 + (1.1 - 0.85) * 0.6 =
                ' 1.
                MilClimbIndex = GE65(Gross26) + (GE70(Gross26) - GE65(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE65(Gross26), GE70(Gross26), GE65(Gross28), GE70(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE65(Gross28) + (GE70(Gross28) - GE65(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE65(Gross28), GE70(Gross28), GE65(Gross30), GE70(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 with CruiseAlt 19000 gives Percent 0.8 and 1 + (1.3 - 1) * 0.8 = 1.24.
                MilClimbIndex = GE65(Gross30) + (GE70(Gross30) - GE65(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE65(Gross30), GE70(Gross30), GE65(Gross32), GE70(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE65(Gross32) + (GE70(Gross32) - GE65(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE65(Gross32), GE70(Gross32), GE65(Gross34), GE70(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE65(Gross34) + (GE70(Gross34) - GE65(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE65(Gross34), GE70(Gross34), GE65(Gross36), GE70(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 with CruiseAlt 17500 gives 1.22 + (1.61 - 1.22) * 0.5 = 1.415.
                MilClimbIndex = GE65(Gross36) + (GE70(Gross36) - GE65(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE65(Gross36), GE70(Gross36), GE65(Gross38), GE70(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE65(Gross38) + (GE70(Gross38) - GE65(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE65(Gross38), GE70(Gross38), GE65(Gross40), GE70(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                ' At weight 40 with CruiseAlt 16000, the result is 1.4 + (1.83 - 1.4) * 0.2 =
                ' 1.486.
                MilClimbIndex = GE65(Gross40) + (GE70(Gross40) - GE65(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE65(Gross40), GE70(Gross40), GE65(Gross42), GE70(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE65(Gross42) + (GE70(Gross42) - GE65(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE65(Gross42), GE70(Gross42), GE65(Gross44), GE70(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE65(Gross44) + (GE70(Gross44) - GE65(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE65(Gross44), GE70(Gross44), GE65(Gross46), GE70(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE65(Gross46) + (GE70(Gross46) - GE65(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE65(Gross46), GE70(Gross46), GE65(Gross48), GE70(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 16000 gives 1.73 + (2.3 - 1.73) * 0.2 = 1.844.
                MilClimbIndex = GE65(Gross48) + (GE70(Gross48) - GE65(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 20000 Then
            ' At exactly 20000 only GE70 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 20000 returns 0.81. This is the top of the 15000 to 20000
                ' band and the start of the 20000 to 25000 band for this weight.
                MilClimbIndex = GE70(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE70(Gross20) - (GE70(Gross20) - GE70(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE70(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 0.92 - (0.92 - 1.01) * 0.5 = 0.965.
                MilClimbIndex = GE70(Gross22) - (GE70(Gross22) - GE70(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE70(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE70(Gross24) - (GE70(Gross24) - GE70(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE70(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 1.1 - (1.1 - 1.21) * 0.5 = 1.155.
                MilClimbIndex = GE70(Gross26) - (GE70(Gross26) - GE70(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE70(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE70(Gross28) - (GE70(Gross28) - GE70(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE70(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 1.3 - (1.3 - 1.41) * 0.5 = 1.355.
                MilClimbIndex = GE70(Gross30) - (GE70(Gross30) - GE70(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE70(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE70(Gross32) - (GE70(Gross32) - GE70(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE70(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                MilClimbIndex = GE70(Gross34) - (GE70(Gross34) - GE70(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE70(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                ' Weight 37 gives 1.61 - (1.61 - 1.72) * 0.5 = 1.665.
                MilClimbIndex = GE70(Gross36) - (GE70(Gross36) - GE70(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE70(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                MilClimbIndex = GE70(Gross38) - (GE70(Gross38) - GE70(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE70(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                MilClimbIndex = GE70(Gross40) - (GE70(Gross40) - GE70(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE70(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                ' Weight 43 gives 1.95 - (1.95 - 2.1) * 0.5 = 2.025.
                MilClimbIndex = GE70(Gross42) - (GE70(Gross42) - GE70(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE70(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                ' Weight 45 gives 2.1 - (2.1 - 2.2) * 0.5 = 2.15.
                MilClimbIndex = GE70(Gross44) - (GE70(Gross44) - GE70(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE70(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE70(Gross46) - (GE70(Gross46) - GE70(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 20000 returns 2.3, the top of GE70.
                MilClimbIndex = GE70(Gross48)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' CruiseAlt 23750 gives Percent 3750 / 5000 = 0.75.
            Percent = (CruiseAlt - 20000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 23750 gives 0.81 + (1.1 - 0.81) * 0.75 = 1.0275.
                MilClimbIndex = GE70(Gross20) + (GE75(Gross20) - GE70(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (0.81, 1.1) and
                ' the weight-22 pair (0.92, 1.2), taken from the 20000 and 25000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE70(Gross20), GE75(Gross20), GE70(Gross22), GE75(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE70(Gross22) + (GE75(Gross22) - GE70(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE70(Gross22), GE75(Gross22), GE70(Gross24), GE75(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE70(Gross24) + (GE75(Gross24) - GE70(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE70(Gross24), GE75(Gross24), GE70(Gross26), GE75(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 21000 gives Percent 0.2 and 1.1 + (1.45 - 1.1) * 0.2 =
                ' 1.17.
                MilClimbIndex = GE70(Gross26) + (GE75(Gross26) - GE70(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE70(Gross26), GE75(Gross26), GE70(Gross28), GE75(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE70(Gross28) + (GE75(Gross28) - GE70(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE70(Gross28), GE75(Gross28), GE70(Gross30), GE75(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' At weight 30 with CruiseAlt 23750, the result is 1.3 + (1.72 - 1.3) * 0.75 =
                ' 1.615.
                MilClimbIndex = GE70(Gross30) + (GE75(Gross30) - GE70(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE70(Gross30), GE75(Gross30), GE70(Gross32), GE75(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE70(Gross32) + (GE75(Gross32) - GE70(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE70(Gross32), GE75(Gross32), GE70(Gross34), GE75(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE70(Gross34) + (GE75(Gross34) - GE70(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE70(Gross34), GE75(Gross34), GE70(Gross36), GE75(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 with CruiseAlt 24000 gives Percent 0.8 and 1.61 + (2.12 - 1.61) * 0.8
                ' = 2.018.
                MilClimbIndex = GE70(Gross36) + (GE75(Gross36) - GE70(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE70(Gross36), GE75(Gross36), GE70(Gross38), GE75(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE70(Gross38) + (GE75(Gross38) - GE70(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE70(Gross38), GE75(Gross38), GE70(Gross40), GE75(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE70(Gross40) + (GE75(Gross40) - GE70(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE70(Gross40), GE75(Gross40), GE70(Gross42), GE75(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 with CruiseAlt 22500 gives 1.95 + (2.6 - 1.95) * 0.5 = 2.275.
                MilClimbIndex = GE70(Gross42) + (GE75(Gross42) - GE70(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE70(Gross42), GE75(Gross42), GE70(Gross44), GE75(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE70(Gross44) + (GE75(Gross44) - GE70(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE70(Gross44), GE75(Gross44), GE70(Gross46), GE75(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE70(Gross46) + (GE75(Gross46) - GE70(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE70(Gross46), GE75(Gross46), GE70(Gross48), GE75(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 23750 gives 2.3 + (3.1 - 2.3) * 0.75 = 2.9.
                MilClimbIndex = GE70(Gross48) + (GE75(Gross48) - GE70(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 25000 Then
            ' At exactly 25000 only GE75 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 25000 returns 1.1. At 24999 the band below gives 0.81 +
                ' 0.29 * 0.9998 = 1.099942, so the value is nearly unchanged across this altitude.
                MilClimbIndex = GE75(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE75(Gross20) - (GE75(Gross20) - GE75(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE75(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 1.2 - (1.2 - 1.32) * 0.5 = 1.26.
                MilClimbIndex = GE75(Gross22) - (GE75(Gross22) - GE75(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE75(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE75(Gross24) - (GE75(Gross24) - GE75(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE75(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 1.45 - (1.45 - 1.59) * 0.5 = 1.52.
                MilClimbIndex = GE75(Gross26) - (GE75(Gross26) - GE75(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE75(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE75(Gross28) - (GE75(Gross28) - GE75(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE75(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 1.72 - (1.72 - 1.85) * 0.5 = 1.785.
                MilClimbIndex = GE75(Gross30) - (GE75(Gross30) - GE75(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE75(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE75(Gross32) - (GE75(Gross32) - GE75(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE75(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                MilClimbIndex = GE75(Gross34) - (GE75(Gross34) - GE75(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE75(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                ' Weight 37 gives 2.12 - (2.12 - 2.3) * 0.5 = 2.21.
                MilClimbIndex = GE75(Gross36) - (GE75(Gross36) - GE75(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE75(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                ' Weight 39 gives 2.3 - (2.3 - 2.42) * 0.5 = 2.36.
                MilClimbIndex = GE75(Gross38) - (GE75(Gross38) - GE75(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE75(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                MilClimbIndex = GE75(Gross40) - (GE75(Gross40) - GE75(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE75(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                ' Weight 43 gives 2.6 - (2.6 - 2.78) * 0.5 = 2.69.
                MilClimbIndex = GE75(Gross42) - (GE75(Gross42) - GE75(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE75(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE75(Gross44) - (GE75(Gross44) - GE75(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE75(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE75(Gross46) - (GE75(Gross46) - GE75(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 25000 returns 3.1, the top of GE75.
                MilClimbIndex = GE75(Gross48)
            End If
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' CruiseAlt 27500 gives Percent 0.5, halfway between GE75 and GE80.
            Percent = (CruiseAlt - 25000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 27500 gives 1.1 + (1.4 - 1.1) * 0.5 = 1.25.
                MilClimbIndex = GE75(Gross20) + (GE80(Gross20) - GE75(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (1.1, 1.4) and
                ' the weight-22 pair (1.2, 1.55), taken from the 25000 and 30000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE75(Gross20), GE80(Gross20), GE75(Gross22), GE80(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE75(Gross22) + (GE80(Gross22) - GE75(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE75(Gross22), GE80(Gross22), GE75(Gross24), GE80(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE75(Gross24) + (GE80(Gross24) - GE75(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE75(Gross24), GE80(Gross24), GE75(Gross26), GE80(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 26000 gives Percent 0.2 and 1.45 + (1.9 - 1.45) * 0.2 =
                ' 1.54.
                MilClimbIndex = GE75(Gross26) + (GE80(Gross26) - GE75(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE75(Gross26), GE80(Gross26), GE75(Gross28), GE80(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE75(Gross28) + (GE80(Gross28) - GE75(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE75(Gross28), GE80(Gross28), GE75(Gross30), GE80(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 with CruiseAlt 29000 gives Percent 0.8 and 1.72 + (2.25 - 1.72) * 0.8
                ' = 2.144.
                MilClimbIndex = GE75(Gross30) + (GE80(Gross30) - GE75(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE75(Gross30), GE80(Gross30), GE75(Gross32), GE80(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE75(Gross32) + (GE80(Gross32) - GE75(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE75(Gross32), GE80(Gross32), GE75(Gross34), GE80(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE75(Gross34) + (GE80(Gross34) - GE75(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE75(Gross34), GE80(Gross34), GE75(Gross36), GE80(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                ' At weight 36 with CruiseAlt 27500, the result is 2.12 + (2.85 - 2.12) * 0.5 =
                ' 2.485.
                MilClimbIndex = GE75(Gross36) + (GE80(Gross36) - GE75(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE75(Gross36), GE80(Gross36), GE75(Gross38), GE80(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE75(Gross38) + (GE80(Gross38) - GE75(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE75(Gross38), GE80(Gross38), GE75(Gross40), GE80(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE75(Gross40) + (GE80(Gross40) - GE75(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE75(Gross40), GE80(Gross40), GE75(Gross42), GE80(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 with CruiseAlt 28000 gives Percent 0.6 and 2.6 + (3.55 - 2.6) * 0.6 =
                ' 3.17.
                MilClimbIndex = GE75(Gross42) + (GE80(Gross42) - GE75(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE75(Gross42), GE80(Gross42), GE75(Gross44), GE80(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE75(Gross44) + (GE80(Gross44) - GE75(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE75(Gross44), GE80(Gross44), GE75(Gross46), GE80(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE75(Gross46) + (GE80(Gross46) - GE75(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE75(Gross46), GE80(Gross46), GE75(Gross48), GE80(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 27500 gives 3.1 + (4.45 - 3.1) * 0.5 = 3.775.
                MilClimbIndex = GE75(Gross48) + (GE80(Gross48) - GE75(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 30000 Then
            ' At exactly 30000 only GE80 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 30000 returns 1.4. At 29999 the band below gives 1.1 + 0.3
                ' * 0.9998 = 1.39994.
                MilClimbIndex = GE80(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE80(Gross20) - (GE80(Gross20) - GE80(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE80(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 1.55 - (1.55 - 1.7) * 0.5 = 1.625.
                MilClimbIndex = GE80(Gross22) - (GE80(Gross22) - GE80(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE80(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE80(Gross24) - (GE80(Gross24) - GE80(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE80(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 1.9 - (1.9 - 2.08) * 0.5 = 1.99.
                MilClimbIndex = GE80(Gross26) - (GE80(Gross26) - GE80(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE80(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE80(Gross28) - (GE80(Gross28) - GE80(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE80(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 2.25 - (2.25 - 2.45) * 0.5 = 2.35.
                MilClimbIndex = GE80(Gross30) - (GE80(Gross30) - GE80(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE80(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE80(Gross32) - (GE80(Gross32) - GE80(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE80(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                MilClimbIndex = GE80(Gross34) - (GE80(Gross34) - GE80(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE80(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                ' Weight 37 gives 2.85 - (2.85 - 3.05) * 0.5 = 2.95.
                MilClimbIndex = GE80(Gross36) - (GE80(Gross36) - GE80(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE80(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                MilClimbIndex = GE80(Gross38) - (GE80(Gross38) - GE80(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE80(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                ' Weight 41 gives 3.3 - (3.3 - 3.55) * 0.5 = 3.425.
                MilClimbIndex = GE80(Gross40) - (GE80(Gross40) - GE80(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE80(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                MilClimbIndex = GE80(Gross42) - (GE80(Gross42) - GE80(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE80(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                ' Weight 45 gives 3.82 - (3.82 - 4.15) * 0.5 = 3.985.
                MilClimbIndex = GE80(Gross44) - (GE80(Gross44) - GE80(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE80(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE80(Gross46) - (GE80(Gross46) - GE80(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 30000 returns 4.45, the top of GE80.
                MilClimbIndex = GE80(Gross48)
            End If
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' CruiseAlt 34000 gives Percent 0.8. In this band the gap between the two rows grows
            ' from 0.4 at weight 20 to 4.55 at weight 48.
            Percent = (CruiseAlt - 30000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 34000 gives Percent 0.8 and 1.4 + (1.8 - 1.4) * 0.8 =
                ' 1.72.
                MilClimbIndex = GE80(Gross20) + (GE85(Gross20) - GE80(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (1.4, 1.8) and
                ' the weight-22 pair (1.55, 2.02), taken from the 30000 and 35000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE80(Gross20), GE85(Gross20), GE80(Gross22), GE85(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE80(Gross22) + (GE85(Gross22) - GE80(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE80(Gross22), GE85(Gross22), GE80(Gross24), GE85(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE80(Gross24) + (GE85(Gross24) - GE80(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE80(Gross24), GE85(Gross24), GE80(Gross26), GE85(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 31000 gives Percent 0.2 and 1.9 + (2.5 - 1.9) * 0.2 =
                ' 2.02.
                MilClimbIndex = GE80(Gross26) + (GE85(Gross26) - GE80(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE80(Gross26), GE85(Gross26), GE80(Gross28), GE85(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE80(Gross28) + (GE85(Gross28) - GE80(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE80(Gross28), GE85(Gross28), GE80(Gross30), GE85(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE80(Gross30) + (GE85(Gross30) - GE80(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE80(Gross30), GE85(Gross30), GE80(Gross32), GE85(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE80(Gross32) + (GE85(Gross32) - GE80(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE80(Gross32), GE85(Gross32), GE80(Gross34), GE85(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE80(Gross34) + (GE85(Gross34) - GE80(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE80(Gross34), GE85(Gross34), GE80(Gross36), GE85(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                ' Weight 36 with CruiseAlt 32500 gives 2.85 + (3.95 - 2.85) * 0.5 = 3.4.
                MilClimbIndex = GE80(Gross36) + (GE85(Gross36) - GE80(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE80(Gross36), GE85(Gross36), GE80(Gross38), GE85(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE80(Gross38) + (GE85(Gross38) - GE80(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE80(Gross38), GE85(Gross38), GE80(Gross40), GE85(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE80(Gross40) + (GE85(Gross40) - GE80(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE80(Gross40), GE85(Gross40), GE80(Gross42), GE85(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                ' Weight 42 with CruiseAlt 33000 gives Percent 0.6 and 3.55 + (5.58 - 3.55) * 0.6
                ' = 4.768.
                MilClimbIndex = GE80(Gross42) + (GE85(Gross42) - GE80(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE80(Gross42), GE85(Gross42), GE80(Gross44), GE85(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE80(Gross44) + (GE85(Gross44) - GE80(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE80(Gross44), GE85(Gross44), GE80(Gross46), GE85(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE80(Gross46) + (GE85(Gross46) - GE80(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                ' Only weight 47 reaches this call. It passes the weight-46 pair (4.15, 7.6) and
                ' the weight-48 pair (4.45, 9), the two columns with the widest altitude gaps in
                ' this band.
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE80(Gross46), GE85(Gross46), GE80(Gross48), GE85(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' At weight 48 with CruiseAlt 34000, the result is 4.45 + (9 - 4.45) * 0.8 = 8.09.
                MilClimbIndex = GE80(Gross48) + (GE85(Gross48) - GE80(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 35000 Then
            ' At exactly 35000 only GE85 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 35000 returns 1.8. At 34999 the band below gives 1.4 + 0.4
                ' * 0.9998 = 1.79992.
                MilClimbIndex = GE85(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE85(Gross20) - (GE85(Gross20) - GE85(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE85(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 2.02 - (2.02 - 2.28) * 0.5 = 2.15.
                MilClimbIndex = GE85(Gross22) - (GE85(Gross22) - GE85(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE85(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE85(Gross24) - (GE85(Gross24) - GE85(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE85(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 2.5 - (2.5 - 2.75) * 0.5 = 2.625.
                MilClimbIndex = GE85(Gross26) - (GE85(Gross26) - GE85(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE85(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE85(Gross28) - (GE85(Gross28) - GE85(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE85(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 3 - (3 - 3.3) * 0.5 = 3.15.
                MilClimbIndex = GE85(Gross30) - (GE85(Gross30) - GE85(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE85(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE85(Gross32) - (GE85(Gross32) - GE85(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE85(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                MilClimbIndex = GE85(Gross34) - (GE85(Gross34) - GE85(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE85(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE85(Gross36) - (GE85(Gross36) - GE85(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE85(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                ' Weight 39 gives 4.4 - (4.4 - 4.85) * 0.5 = 4.625.
                MilClimbIndex = GE85(Gross38) - (GE85(Gross38) - GE85(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE85(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                MilClimbIndex = GE85(Gross40) - (GE85(Gross40) - GE85(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE85(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                ' Weight 43 gives 5.58 - (5.58 - 6.3) * 0.5 = 5.94.
                MilClimbIndex = GE85(Gross42) - (GE85(Gross42) - GE85(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE85(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                ' Weight 45 gives 6.3 - (6.3 - 7.6) * 0.5 = 6.95.
                MilClimbIndex = GE85(Gross44) - (GE85(Gross44) - GE85(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE85(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                ' Weight 47 gives 7.6 - (7.6 - 9) * 0.5 = 8.3.
                MilClimbIndex = GE85(Gross46) - (GE85(Gross46) - GE85(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 35000 returns 9, the top of GE85.
                MilClimbIndex = GE85(Gross48)
            End If
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' CruiseAlt 37500 gives Percent 0.5, halfway between GE85 and GE90.
            Percent = (CruiseAlt - 35000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 37500 gives 1.8 + (2.45 - 1.8) * 0.5 = 2.125.
                MilClimbIndex = GE85(Gross20) + (GE90(Gross20) - GE85(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (1.8, 2.45) and
                ' the weight-22 pair (2.02, 2.8), taken from the 35000 and 40000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE85(Gross20), GE90(Gross20), GE85(Gross22), GE90(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE85(Gross22) + (GE90(Gross22) - GE85(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE85(Gross22), GE90(Gross22), GE85(Gross24), GE90(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE85(Gross24) + (GE90(Gross24) - GE85(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE85(Gross24), GE90(Gross24), GE85(Gross26), GE90(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 36000 gives Percent 0.2 and 2.5 + (3.5 - 2.5) * 0.2 =
                ' 2.7.
                MilClimbIndex = GE85(Gross26) + (GE90(Gross26) - GE85(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE85(Gross26), GE90(Gross26), GE85(Gross28), GE90(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE85(Gross28) + (GE90(Gross28) - GE85(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE85(Gross28), GE90(Gross28), GE85(Gross30), GE90(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 with CruiseAlt 39000 gives Percent 0.8 and 3 + (4.45 - 3) * 0.8 =
                ' 4.16.
                MilClimbIndex = GE85(Gross30) + (GE90(Gross30) - GE85(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE85(Gross30), GE90(Gross30), GE85(Gross32), GE90(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE85(Gross32) + (GE90(Gross32) - GE85(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE85(Gross32), GE90(Gross32), GE85(Gross34), GE90(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE85(Gross34) + (GE90(Gross34) - GE85(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE85(Gross34), GE90(Gross34), GE85(Gross36), GE90(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE85(Gross36) + (GE90(Gross36) - GE85(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE85(Gross36), GE90(Gross36), GE85(Gross38), GE90(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE85(Gross38) + (GE90(Gross38) - GE85(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE85(Gross38), GE90(Gross38), GE85(Gross40), GE90(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 with CruiseAlt 37500 gives 4.85 + (10.6 - 4.85) * 0.5 = 7.725.
                MilClimbIndex = GE85(Gross40) + (GE90(Gross40) - GE85(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE85(Gross40), GE90(Gross40), GE85(Gross42), GE90(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                ' At weight 42 with CruiseAlt 37500, the result is 5.58 + (10.6 - 5.58) * 0.5 =
                ' 8.09.
                MilClimbIndex = GE85(Gross42) + (GE90(Gross42) - GE85(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE85(Gross42), GE90(Gross42), GE85(Gross44), GE90(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE85(Gross44) + (GE90(Gross44) - GE85(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE85(Gross44), GE90(Gross44), GE85(Gross46), GE90(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE85(Gross46) + (GE90(Gross46) - GE85(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE85(Gross46), GE90(Gross46), GE85(Gross48), GE90(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 35001 gives Percent 0.0002 and 9 + (10.6 - 9) * 0.0002
                ' = 9.00032, next to the 9 returned at exactly 35000.
                MilClimbIndex = GE85(Gross48) + (GE90(Gross48) - GE85(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 40000 Then
            ' At exactly 40000 only GE90 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 40000 returns 2.45. At 39999 the band below gives 1.8 +
                ' 0.65 * 0.9998 = 2.44987.
                MilClimbIndex = GE90(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE90(Gross20) - (GE90(Gross20) - GE90(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE90(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 2.8 - (2.8 - 3.1) * 0.5 = 2.95.
                MilClimbIndex = GE90(Gross22) - (GE90(Gross22) - GE90(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE90(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE90(Gross24) - (GE90(Gross24) - GE90(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE90(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 3.5 - (3.5 - 3.95) * 0.5 = 3.725.
                MilClimbIndex = GE90(Gross26) - (GE90(Gross26) - GE90(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE90(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE90(Gross28) - (GE90(Gross28) - GE90(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE90(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 4.45 - (4.45 - 5.15) * 0.5 = 4.8.
                MilClimbIndex = GE90(Gross30) - (GE90(Gross30) - GE90(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE90(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE90(Gross32) - (GE90(Gross32) - GE90(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE90(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                ' Weight 35 gives 6.1 - (6.1 - 7.5) * 0.5 = 6.8.
                MilClimbIndex = GE90(Gross34) - (GE90(Gross34) - GE90(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE90(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE90(Gross36) - (GE90(Gross36) - GE90(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE90(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                ' Weight 39 gives 9 - (9 - 10.6) * 0.5 = 9.8.
                MilClimbIndex = GE90(Gross38) - (GE90(Gross38) - GE90(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE90(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                ' Both columns hold 10.6 here, so weight 41 gives 10.6. The same value comes out
                ' for 43, 45 and 47.
                MilClimbIndex = GE90(Gross40) - (GE90(Gross40) - GE90(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE90(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                MilClimbIndex = GE90(Gross42) - (GE90(Gross42) - GE90(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE90(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE90(Gross44) - (GE90(Gross44) - GE90(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE90(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE90(Gross46) - (GE90(Gross46) - GE90(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 40000 returns 10.6, the same value every weight from 40 up gets at
                ' this altitude.
                MilClimbIndex = GE90(Gross48)
            End If
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' CruiseAlt 42500 gives Percent 0.5, halfway between GE90 and GE95.
            Percent = (CruiseAlt - 40000) / 5000
            If GrossWeight = 20 Then
                ' Weight 20 with CruiseAlt 42500 gives 2.45 + (3.45 - 2.45) * 0.5 = 2.95.
                MilClimbIndex = GE90(Gross20) + (GE95(Gross20) - GE90(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (2.45, 3.45) and
                ' the weight-22 pair (2.8, 4), taken from the 40000 and 45000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE90(Gross20), GE95(Gross20), GE90(Gross22), GE95(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE90(Gross22) + (GE95(Gross22) - GE90(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE90(Gross22), GE95(Gross22), GE90(Gross24), GE95(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE90(Gross24) + (GE95(Gross24) - GE90(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE90(Gross24), GE95(Gross24), GE90(Gross26), GE95(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 44000 gives Percent 0.8 and 3.5 + (5.7 - 3.5) * 0.8 =
                ' 5.26.
                MilClimbIndex = GE90(Gross26) + (GE95(Gross26) - GE90(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE90(Gross26), GE95(Gross26), GE90(Gross28), GE95(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE90(Gross28) + (GE95(Gross28) - GE90(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE90(Gross28), GE95(Gross28), GE90(Gross30), GE95(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' At weight 30 with CruiseAlt 42500, the result is 4.45 + (8.6 - 4.45) * 0.5 =
                ' 6.525.
                MilClimbIndex = GE90(Gross30) + (GE95(Gross30) - GE90(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE90(Gross30), GE95(Gross30), GE90(Gross32), GE95(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                ' Weight 32 with CruiseAlt 41000 gives Percent 0.2 and 5.15 + (10.1 - 5.15) * 0.2
                ' = 6.14.
                MilClimbIndex = GE90(Gross32) + (GE95(Gross32) - GE90(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE90(Gross32), GE95(Gross32), GE90(Gross34), GE95(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE90(Gross34) + (GE95(Gross34) - GE90(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE90(Gross34), GE95(Gross34), GE90(Gross36), GE95(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE90(Gross36) + (GE95(Gross36) - GE90(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE90(Gross36), GE95(Gross36), GE90(Gross38), GE95(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                ' Weight 38 with CruiseAlt 42500 gives 9 + (10.1 - 9) * 0.5 = 9.55. Weight 38 is
                ' the heaviest column where this band still rises with altitude.
                MilClimbIndex = GE90(Gross38) + (GE95(Gross38) - GE90(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE90(Gross38), GE95(Gross38), GE90(Gross40), GE95(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 with CruiseAlt 44000 gives Percent 0.8 and 10.6 + (10.1 - 10.6) * 0.8
                ' = 10.2. The negative difference is handled by the same formula with no special
                ' case.
                MilClimbIndex = GE90(Gross40) + (GE95(Gross40) - GE90(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE90(Gross40), GE95(Gross40), GE90(Gross42), GE95(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                ' At weight 42 with CruiseAlt 42500, the result is 10.6 + (10.1 - 10.6) * 0.5 =
                ' 10.35, which is below the 10.6 given at 40000. For weights 40 to 48 this band
                ' runs downward with altitude.
                MilClimbIndex = GE90(Gross42) + (GE95(Gross42) - GE90(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE90(Gross42), GE95(Gross42), GE90(Gross44), GE95(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE90(Gross44) + (GE95(Gross44) - GE90(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE90(Gross44), GE95(Gross44), GE90(Gross46), GE95(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE90(Gross46) + (GE95(Gross46) - GE90(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE90(Gross46), GE95(Gross46), GE90(Gross48), GE95(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 44999 gives 10.6 - 0.5 * 0.9998 = 10.1001, just above
                ' the 10.1 returned at exactly 45000.
                MilClimbIndex = GE90(Gross48) + (GE95(Gross48) - GE90(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 45000 Then
            ' At exactly 45000 only GE95 is read.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 45000 returns 3.45. At 44999 the band below gives 2.45 + 1
                ' * 0.9998 = 3.4498.
                MilClimbIndex = GE95(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                MilClimbIndex = GE95(Gross20) - (GE95(Gross20) - GE95(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE95(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 4 - (4 - 4.65) * 0.5 = 4.325.
                MilClimbIndex = GE95(Gross22) - (GE95(Gross22) - GE95(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE95(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                MilClimbIndex = GE95(Gross24) - (GE95(Gross24) - GE95(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE95(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                ' Weight 27 gives 5.7 - (5.7 - 7.2) * 0.5 = 6.45.
                MilClimbIndex = GE95(Gross26) - (GE95(Gross26) - GE95(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE95(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                ' Weight 29 gives 7.2 - (7.2 - 8.6) * 0.5 = 7.9.
                MilClimbIndex = GE95(Gross28) - (GE95(Gross28) - GE95(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE95(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Weight 31 gives 8.6 - (8.6 - 10.1) * 0.5 = 9.35, the last odd weight at this
                ' altitude below the plateau.
                MilClimbIndex = GE95(Gross30) - (GE95(Gross30) - GE95(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE95(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                ' Both columns hold 10.1 from weight 32 on, so 33 and every heavier weight give
                ' 10.1.
                MilClimbIndex = GE95(Gross32) - (GE95(Gross32) - GE95(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE95(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                MilClimbIndex = GE95(Gross34) - (GE95(Gross34) - GE95(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE95(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE95(Gross36) - (GE95(Gross36) - GE95(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE95(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                MilClimbIndex = GE95(Gross38) - (GE95(Gross38) - GE95(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE95(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                MilClimbIndex = GE95(Gross40) - (GE95(Gross40) - GE95(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE95(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                MilClimbIndex = GE95(Gross42) - (GE95(Gross42) - GE95(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE95(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE95(Gross44) - (GE95(Gross44) - GE95(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE95(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE95(Gross46) - (GE95(Gross46) - GE95(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                MilClimbIndex = GE95(Gross48)
            End If
        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' CruiseAlt 46000 gives Percent 0.2, one fifth of the way from GE95 toward GE100.
            Percent = (CruiseAlt - 45000) / 5000
            If GrossWeight = 20 Then
                ' At weight 20 with CruiseAlt 46000, the result is 3.45 + (5.45 - 3.45) * 0.2 =
                ' 3.85.
                MilClimbIndex = GE95(Gross20) + (GE100(Gross20) - GE95(Gross20)) * Percent
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' Only weight 21 reaches this call. It passes the weight-20 pair (3.45, 5.45) and
                ' the weight-22 pair (4, 7.3), taken from the 45000 and 50000 rows.
                MilClimbIndex = Interpolate(20, 2, GrossWeight, GE95(Gross20), GE100(Gross20), GE95(Gross22), GE100(Gross22), Percent)
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE95(Gross22) + (GE100(Gross22) - GE95(Gross22)) * Percent
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                MilClimbIndex = Interpolate(22, 2, GrossWeight, GE95(Gross22), GE100(Gross22), GE95(Gross24), GE100(Gross24), Percent)
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE95(Gross24) + (GE100(Gross24) - GE95(Gross24)) * Percent
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                MilClimbIndex = Interpolate(24, 2, GrossWeight, GE95(Gross24), GE100(Gross24), GE95(Gross26), GE100(Gross26), Percent)
            ElseIf GrossWeight = 26 Then
                ' Weight 26 with CruiseAlt 47500 gives 5.7 + (11.8 - 5.7) * 0.5 = 8.75.
                MilClimbIndex = GE95(Gross26) + (GE100(Gross26) - GE95(Gross26)) * Percent
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                MilClimbIndex = Interpolate(26, 2, GrossWeight, GE95(Gross26), GE100(Gross26), GE95(Gross28), GE100(Gross28), Percent)
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE95(Gross28) + (GE100(Gross28) - GE95(Gross28)) * Percent
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                MilClimbIndex = Interpolate(28, 2, GrossWeight, GE95(Gross28), GE100(Gross28), GE95(Gross30), GE100(Gross30), Percent)
            ElseIf GrossWeight = 30 Then
                ' Weight 30 with CruiseAlt 49000 gives Percent 0.8 and 8.6 + (11.8 - 8.6) * 0.8 =
                ' 11.16.
                MilClimbIndex = GE95(Gross30) + (GE100(Gross30) - GE95(Gross30)) * Percent
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                MilClimbIndex = Interpolate(30, 2, GrossWeight, GE95(Gross30), GE100(Gross30), GE95(Gross32), GE100(Gross32), Percent)
            ElseIf GrossWeight = 32 Then
                ' At weight 32 with CruiseAlt 46000, the result is 10.1 + (11.8 - 10.1) * 0.2 =
                ' 10.44.
                MilClimbIndex = GE95(Gross32) + (GE100(Gross32) - GE95(Gross32)) * Percent
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                MilClimbIndex = Interpolate(32, 2, GrossWeight, GE95(Gross32), GE100(Gross32), GE95(Gross34), GE100(Gross34), Percent)
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE95(Gross34) + (GE100(Gross34) - GE95(Gross34)) * Percent
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                MilClimbIndex = Interpolate(34, 2, GrossWeight, GE95(Gross34), GE100(Gross34), GE95(Gross36), GE100(Gross36), Percent)
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE95(Gross36) + (GE100(Gross36) - GE95(Gross36)) * Percent
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                MilClimbIndex = Interpolate(36, 2, GrossWeight, GE95(Gross36), GE100(Gross36), GE95(Gross38), GE100(Gross38), Percent)
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE95(Gross38) + (GE100(Gross38) - GE95(Gross38)) * Percent
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                MilClimbIndex = Interpolate(38, 2, GrossWeight, GE95(Gross38), GE100(Gross38), GE95(Gross40), GE100(Gross40), Percent)
            ElseIf GrossWeight = 40 Then
                ' Weight 40 with CruiseAlt 47500 gives 10.1 + (11.8 - 10.1) * 0.5 = 10.95. Every
                ' weight from 32 to 48 gets this same value at 47500, since both rows are flat
                ' there.
                MilClimbIndex = GE95(Gross40) + (GE100(Gross40) - GE95(Gross40)) * Percent
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                MilClimbIndex = Interpolate(40, 2, GrossWeight, GE95(Gross40), GE100(Gross40), GE95(Gross42), GE100(Gross42), Percent)
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE95(Gross42) + (GE100(Gross42) - GE95(Gross42)) * Percent
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                MilClimbIndex = Interpolate(42, 2, GrossWeight, GE95(Gross42), GE100(Gross42), GE95(Gross44), GE100(Gross44), Percent)
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE95(Gross44) + (GE100(Gross44) - GE95(Gross44)) * Percent
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                MilClimbIndex = Interpolate(44, 2, GrossWeight, GE95(Gross44), GE100(Gross44), GE95(Gross46), GE100(Gross46), Percent)
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE95(Gross46) + (GE100(Gross46) - GE95(Gross46)) * Percent
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                MilClimbIndex = Interpolate(46, 2, GrossWeight, GE95(Gross46), GE100(Gross46), GE95(Gross48), GE100(Gross48), Percent)
            ElseIf GrossWeight = 48 Then
                ' Weight 48 with CruiseAlt 48000 gives Percent 0.6 and 10.1 + (11.8 - 10.1) * 0.6
                ' = 11.12.
                MilClimbIndex = GE95(Gross48) + (GE100(Gross48) - GE95(Gross48)) * Percent
            End If
        ElseIf CruiseAlt = 50000 Then
            ' At exactly 50000 only GE100 is read. This is the highest altitude the table covers.
            If GrossWeight = 20 Then
                ' Weight 20 at exactly 50000 returns 5.45. At 49999 the band below gives 3.45 + 2
                ' * 0.9998 = 5.4496.
                MilClimbIndex = GE100(Gross20)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Percent = (GrossWeight - 20) / 2
                ' Weight 21 gives 5.45 - (5.45 - 7.3) * 0.5 = 6.375.
                MilClimbIndex = GE100(Gross20) - (GE100(Gross20) - GE100(Gross22)) * Percent
            ElseIf GrossWeight = 22 Then
                MilClimbIndex = GE100(Gross22)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Percent = (GrossWeight - 22) / 2
                ' Weight 23 gives 7.3 - (7.3 - 9.5) * 0.5 = 8.4.
                MilClimbIndex = GE100(Gross22) - (GE100(Gross22) - GE100(Gross24)) * Percent
            ElseIf GrossWeight = 24 Then
                MilClimbIndex = GE100(Gross24)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Percent = (GrossWeight - 24) / 2
                ' Weight 25 gives 9.5 - (9.5 - 11.8) * 0.5 = 10.65.
                MilClimbIndex = GE100(Gross24) - (GE100(Gross24) - GE100(Gross26)) * Percent
            ElseIf GrossWeight = 26 Then
                MilClimbIndex = GE100(Gross26)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Percent = (GrossWeight - 26) / 2
                MilClimbIndex = GE100(Gross26) - (GE100(Gross26) - GE100(Gross28)) * Percent
            ElseIf GrossWeight = 28 Then
                MilClimbIndex = GE100(Gross28)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Percent = (GrossWeight - 28) / 2
                MilClimbIndex = GE100(Gross28) - (GE100(Gross28) - GE100(Gross30)) * Percent
            ElseIf GrossWeight = 30 Then
                MilClimbIndex = GE100(Gross30)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Percent = (GrossWeight - 30) / 2
                ' Both columns hold 11.8 from weight 26 on, so every weight from 27 up gives 11.8.
                MilClimbIndex = GE100(Gross30) - (GE100(Gross30) - GE100(Gross32)) * Percent
            ElseIf GrossWeight = 32 Then
                MilClimbIndex = GE100(Gross32)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Percent = (GrossWeight - 32) / 2
                MilClimbIndex = GE100(Gross32) - (GE100(Gross32) - GE100(Gross34)) * Percent
            ElseIf GrossWeight = 34 Then
                MilClimbIndex = GE100(Gross34)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Percent = (GrossWeight - 34) / 2
                MilClimbIndex = GE100(Gross34) - (GE100(Gross34) - GE100(Gross36)) * Percent
            ElseIf GrossWeight = 36 Then
                MilClimbIndex = GE100(Gross36)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Percent = (GrossWeight - 36) / 2
                MilClimbIndex = GE100(Gross36) - (GE100(Gross36) - GE100(Gross38)) * Percent
            ElseIf GrossWeight = 38 Then
                MilClimbIndex = GE100(Gross38)
            ElseIf GrossWeight > 38 And GrossWeight < 40 Then
                Percent = (GrossWeight - 38) / 2
                MilClimbIndex = GE100(Gross38) - (GE100(Gross38) - GE100(Gross40)) * Percent
            ElseIf GrossWeight = 40 Then
                MilClimbIndex = GE100(Gross40)
            ElseIf GrossWeight > 40 And GrossWeight < 42 Then
                Percent = (GrossWeight - 40) / 2
                MilClimbIndex = GE100(Gross40) - (GE100(Gross40) - GE100(Gross42)) * Percent
            ElseIf GrossWeight = 42 Then
                MilClimbIndex = GE100(Gross42)
            ElseIf GrossWeight > 42 And GrossWeight < 44 Then
                Percent = (GrossWeight - 42) / 2
                MilClimbIndex = GE100(Gross42) - (GE100(Gross42) - GE100(Gross44)) * Percent
            ElseIf GrossWeight = 44 Then
                MilClimbIndex = GE100(Gross44)
            ElseIf GrossWeight > 44 And GrossWeight < 46 Then
                Percent = (GrossWeight - 44) / 2
                MilClimbIndex = GE100(Gross44) - (GE100(Gross44) - GE100(Gross46)) * Percent
            ElseIf GrossWeight = 46 Then
                MilClimbIndex = GE100(Gross46)
            ElseIf GrossWeight > 46 And GrossWeight < 48 Then
                Percent = (GrossWeight - 46) / 2
                MilClimbIndex = GE100(Gross46) - (GE100(Gross46) - GE100(Gross48)) * Percent
            ElseIf GrossWeight = 48 Then
                ' Weight 48 at 50000 returns 11.8, the last cell in the table. CruiseAlt 50001
                ' skips every block above and reaches the Else below instead.
                MilClimbIndex = GE100(Gross48)
            End If
        Else
            ' A CruiseAlt below 0 or above 50000 ends here with 0, the same value as the default.
            ' From the result alone, a caller cannot tell an out-of-range altitude apart from
            ' CruiseAlt 0 or from an out-of-range weight.
            MilClimbIndex = 0
        End If

    End Function


End Class
