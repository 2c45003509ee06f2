Partial Public Class clsPW220
    ''' <summary>
    ''' Returns the climb index from an 11 x 11 grid: weights 18,000 to 38,000 lb in 2,000 lb steps,
    ''' and altitudes 0 to 50,000 ft in 5,000 ft steps. Every altitude value falls into exactly one
    ''' branch, and inside it every weight from 18 to 38 thousand falls into exactly one sub-branch.
    ''' Anything off the grid falls through and returns 0.
    ''' </summary>
    Function ABClimbIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        'Args are in lbs & ft MSL

        Dim p1 As Double

        ' 0 is the result whenever no branch assigns p1. That covers a rounded weight below 18 or
        ' above 38 thousand, an altitude below 0 or above 50,000 ft, and an altitude of exactly 0.
        p1 = 0


        ' Each array is declared with upper bound 10, so it has 11 slots. Slot k holds the value
        ' for 18,000 + 2,000*k lb, so slot 0 is 18,000 lb and slot 10 is 38,000 lb. The branches
        ' below use the arrays as altitude rows: AW18 is 0 ft, SysP 5,000, AW20 10,000, AW22
        ' 15,000, AW24 20,000, AW26 25,000, AW28 30,000, AW30 35,000, AW32 40,000, AW34 45,000 and
        ' AW36 50,000 ft. Adding or moving a row means changing every branch pair that names it.
        ' The tables are rebuilt on every call.
        Dim AW18(10), SysP(10), AW20(10), AW22(10), AW24(10), AW26(10), AW28(10), AW30(10), AW32(10), AW34(10), _
        AW36(10) As Double


        ' The 0 ft row is all zeros. Below 5,000 ft the result is therefore just the 5,000 ft
        ' value scaled by CruiseAlt/5000.
        AW18(0) = 0
        ' AW18 is read only by the 0 to 5,000 ft band, and always as its lower end. Putting a
        ' nonzero value in any slot would change every result below 5,000 ft for that weight.
        ' Results at exactly 0 ft would stay 0, because that branch never reads the table.
        AW18(1) = 0
        AW18(2) = 0
        AW18(3) = 0
        AW18(4) = 0
        ' Slot 5 stands for 28,000 lb. Every slot of this row is 0, so in the band below 5,000 ft
        ' each exact weight gives SysP(k) * Fact. At 28,000 lb and 2,500 ft that is 0.48 * 0.5 =
        ' 0.24.
        AW18(5) = 0
        AW18(6) = 0
        AW18(7) = 0
        AW18(8) = 0
        AW18(9) = 0
        ' Slot 10 is the 38,000 lb column, the highest weight any branch reads. No branch indexes
        ' past 10, which is why every weight chain stops at 38.
        AW18(10) = 0

        ' 5,000 ft row. It is the upper end of the 0 to 5,000 band and the lower end of the 5,000
        ' to 10,000 band.
        SysP(0) = 0.2
        ' Besides the two bands named above, the exact 5,000 ft branch also reads this row
        ' directly. A change here therefore moves three branches at once.
        SysP(1) = 0.28
        ' From slot 0 up to slot 8 the steps between neighbours alternate 0.08 and 0.02 (0.2,
        ' 0.28, 0.3, 0.38 and so on). A midpoint weight at exactly 5,000 ft therefore lands on
        ' values such as 0.24, 0.29 and 0.34.
        SysP(2) = 0.3
        SysP(3) = 0.38
        SysP(4) = 0.4
        SysP(5) = 0.48
        SysP(6) = 0.5
        SysP(7) = 0.58
        SysP(8) = 0.6
        ' The last two steps are 0.02 and 0.06. At exactly 5,000 ft this gives 0.61 at 35,000 lb
        ' and 0.65 at 37,000 lb.
        SysP(9) = 0.62
        SysP(10) = 0.68


        ' 10,000 ft row.
        AW20(0) = 0.2
        ' Slot 0 of this row is 0.2, the same as SysP(0) and AW22(0). At 18,000 lb every altitude
        ' from 5,000 to 15,000 ft therefore returns 0.2, whatever Fact is, because the altitude
        ' difference is 0.
        AW20(1) = 0.3
        ' The 10,000 ft row is read by the 5,000 to 10,000 ft band as its upper end, by the exact
        ' 10,000 ft branch, and by the 10,000 to 15,000 ft band as its lower end.
        AW20(2) = 0.42
        AW20(3) = 0.55
        AW20(4) = 0.63
        AW20(5) = 0.75
        AW20(6) = 0.81
        AW20(7) = 0.9
        AW20(8) = 1.0
        ' Values rise with weight across all 11 slots. At exactly 10,000 ft the midpoints run from
        ' 0.25 at 19,000 lb to 1.115 at 37,000 lb.
        AW20(9) = 1.08
        AW20(10) = 1.15

        ' 15,000 ft row.
        AW22(0) = 0.2
        ' The 15,000 ft row is the upper end of the 10,000 to 15,000 ft band and the lower end of
        ' the 15,000 to 20,000 ft band. The exact 15,000 ft branch also reads it.
        AW22(1) = 0.41
        AW22(2) = 0.6
        AW22(3) = 0.79
        AW22(4) = 0.93
        AW22(5) = 1.05
        AW22(6) = 1.2
        AW22(7) = 1.3
        AW22(8) = 1.43
        AW22(9) = 1.58
        ' Slot 10 is 1.65. At 38,000 lb and 12,500 ft the band formula gives 1.15 + (1.65 - 1.15)
        ' * 0.5 = 1.4.
        AW22(10) = 1.65

        ' 20,000 ft row.
        AW24(0) = 0.35
        ' The 20,000 ft row feeds the 15,000 to 20,000 ft band as its upper end, the exact 20,000
        ' ft branch, and the 20,000 to 25,000 ft band as its lower end.
        AW24(1) = 0.6
        AW24(2) = 0.85
        AW24(3) = 1.1
        AW24(4) = 1.3
        AW24(5) = 1.48
        AW24(6) = 1.63
        AW24(7) = 1.8
        AW24(8) = 1.98
        AW24(9) = 2.15
        ' In this row each 2,000 lb step adds between 0.15 and 0.25. The values grow from 0.35 at
        ' 18,000 lb to 2.3 at 38,000 lb.
        AW24(10) = 2.3

        ' 25,000 ft row.
        AW26(0) = 0.58
        ' The 25,000 ft row is the upper end of the 20,000 to 25,000 ft band, the row read by the
        ' exact 25,000 ft branch, and the lower end of the 25,000 to 30,000 ft band.
        AW26(1) = 0.88
        AW26(2) = 1.2
        AW26(3) = 1.45
        AW26(4) = 1.72
        AW26(5) = 1.95
        AW26(6) = 2.19
        AW26(7) = 2.4
        AW26(8) = 2.6
        AW26(9) = 2.82
        ' The last step, from 2.82 to 3.2, is 0.38, larger than the steps before it. At exactly
        ' 25,000 ft a 37,000 lb weight therefore sits at 3.01, midway across that step.
        AW26(10) = 3.2


        ' 30,000 ft row.
        AW28(0) = 0.85
        ' The 30,000 ft row is the upper end of the 25,000 to 30,000 ft band, is read alone at
        ' exactly 30,000 ft, and is the lower end of the 30,000 to 35,000 ft band.
        AW28(1) = 1.22
        AW28(2) = 1.6
        AW28(3) = 1.98
        AW28(4) = 2.28
        AW28(5) = 2.58
        AW28(6) = 2.85
        AW28(7) = 3.12
        AW28(8) = 3.4
        AW28(9) = 3.7
        ' Slot 10 is 3.9. At 38,000 lb and 27,500 ft the band formula gives 3.2 + (3.9 - 3.2) *
        ' 0.5 = 3.55.
        AW28(10) = 3.9

        ' 35,000 ft row.
        AW30(0) = 1.28
        ' The 35,000 ft row is the upper end of the 30,000 to 35,000 ft band, is read alone at
        ' exactly 35,000 ft, and is the lower end of the 35,000 to 40,000 ft band.
        AW30(1) = 1.7
        AW30(2) = 2.19
        AW30(3) = 2.6
        AW30(4) = 2.99
        AW30(5) = 3.35
        AW30(6) = 3.7
        AW30(7) = 4.09
        AW30(8) = 4.45
        AW30(9) = 4.82
        ' Values rise with weight in every slot. At exactly 35,000 ft the midpoints run from 1.49
        ' at 19,000 lb to 5.01 at 37,000 lb.
        AW30(10) = 5.2

        ' 40,000 ft row.
        AW32(0) = 1.95
        ' The 40,000 ft row is the upper end of the 35,000 to 40,000 ft band, is read alone at
        ' exactly 40,000 ft, and is the lower end of the 40,000 to 45,000 ft band.
        AW32(1) = 2.5
        AW32(2) = 3.03
        AW32(3) = 3.58
        AW32(4) = 4.08
        AW32(5) = 4.59
        AW32(6) = 5.05
        AW32(7) = 5.58
        AW32(8) = 6.1
        AW32(9) = 6.68
        ' Slot 10 is 7.22, against 5.2 at 35,000 ft. At 38,000 lb and 36,000 ft the result is
        ' therefore 5.604.
        AW32(10) = 7.22

        ' 45,000 ft row.
        AW34(0) = 2.9
        ' The 45,000 ft row is the upper end of the 40,000 to 45,000 ft band, is read alone at
        ' exactly 45,000 ft, and is the lower end of the 45,000 to 50,000 ft band.
        AW34(1) = 3.63
        AW34(2) = 4.35
        AW34(3) = 5.05
        AW34(4) = 5.75
        AW34(5) = 6.5
        AW34(6) = 7.28
        AW34(7) = 8.15
        AW34(8) = 9.15
        ' Slots 9 and 10 (10.5 and 12.0) are the steepest steps of this row. 12.0 is the largest
        ' value in any of the tables.
        AW34(9) = 10.5
        AW34(10) = 12.0

        ' 50,000 ft row. From slot 5 (28,000 lb) up every entry is 11.0, so weight above 28,000 lb
        ' does not change the result at 50,000 ft.
        AW36(0) = 4.45
        ' The 50,000 ft row is read by only two branches: the 45,000 to 50,000 ft band as its
        ' upper end, and the exact 50,000 ft branch. No band uses it as a lower end.
        AW36(1) = 5.45
        AW36(2) = 6.5
        AW36(3) = 7.6
        AW36(4) = 8.9
        AW36(5) = 11.0
        AW36(6) = 11.0
        AW36(7) = 11.0
        AW36(8) = 11.0
        AW36(9) = 11.0
        ' In slot 10 this row (11.0) is lower than the 45,000 ft row (12.0). At 38,000 lb the
        ' result therefore falls as altitude rises from 45,000 to 50,000 ft, from 12.0 to 11.0.
        AW36(10) = 11.0


        'Do Interpolations..by first calculating each Value for Each Altitude and then interpolated
        Dim Fact As Double


        ' This must run before any comparison, because every weight test below is in thousands of
        ' lb. The division gives a Double, and storing it back into the Integer rounds it, with
        ' halves going to the even number. For example, 23,499 gives 23, 24,500 gives 24 and
        ' 25,500 gives 26. After this, exact-weight branches catch even thousands and the between
        ' branches only ever see odd thousands. GrossWeight is ByVal, so the caller's value is not
        ' changed.
        GrossWeight = (GrossWeight / 1000)

        ' Exactly 0 ft returns 0 without looking at the weight. That matches the all-zero 0 ft
        ' row.
        If CruiseAlt = 0 Then
            ' This is the value p1 already holds from its initial assignment. The 0 ft branch
            ' therefore returns 0 for any weight, including one off the grid.
            p1 = 0
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' Fact is the fraction of the way from 0 to 5,000 ft. For example, 2,000 ft gives 0.4.
            Fact = (CruiseAlt - 0) / 5000
            'Interpoltate for the Altitude of 5000  ft and then interpolate further
            If GrossWeight = 18 Then
                ' Weight on a breakpoint, so only altitude is interpolated. With the 0 ft row at
                ' zero, this is SysP(0) * Fact, for example 0.2 * 0.4 = 0.08 at 2,000 ft.
                p1 = AW18(0) + (SysP(0) - AW18(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' Odd-thousand weight between two breakpoints. The call is given the lower weight
                ' (18), the step (2), the weight, the low and high altitude values at 18,000 lb,
                ' the same pair at 20,000 lb, and the altitude fraction.
                p1 = Interpolate(18, 2, GrossWeight, AW18(0), SysP(0), AW18(1), SysP(1), Fact)
            ElseIf GrossWeight = 20 Then
                ' At 20,000 lb and 2,000 ft this gives 0 + (0.28 - 0) * 0.4 = 0.112.
                p1 = AW18(1) + (SysP(1) - AW18(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' After rounding, the weight here can only be 21. The two lower-row values passed,
                ' AW18(1) and AW18(2), are both 0.
                p1 = Interpolate(20, 2, GrossWeight, AW18(1), SysP(1), AW18(2), SysP(2), Fact)
            ElseIf GrossWeight = 22 Then
                ' At 22,000 lb and 2,500 ft, Fact is 0.5, so this gives 0 + (0.3 - 0) * 0.5 =
                ' 0.15.
                p1 = AW18(2) + (SysP(2) - AW18(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                ' Fact is still the altitude fraction set at the top of this band. Only the
                ' exact-altitude branches overwrite it with a weight fraction.
                p1 = Interpolate(22, 2, GrossWeight, AW18(2), SysP(2), AW18(3), SysP(3), Fact)
            ElseIf GrossWeight = 24 Then
                ' At 24,000 lb and 1,000 ft, Fact is 0.2 and this gives 0.38 * 0.2 = 0.076.
                p1 = AW18(3) + (SysP(3) - AW18(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW18(3), SysP(3), AW18(4), SysP(4), Fact)
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 4,000 ft, Fact is 0.8 and this gives 0.4 * 0.8 = 0.32.
                p1 = AW18(4) + (SysP(4) - AW18(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW18(4), SysP(4), AW18(5), SysP(5), Fact)
            ElseIf GrossWeight = 28 Then
                ' At 28,000 lb and 4,999 ft, Fact is 0.9998 and this gives 0.479904. That is just
                ' under the 0.48 the exact 5,000 ft branch returns, so the result moves smoothly
                ' into that branch.
                p1 = AW18(5) + (SysP(5) - AW18(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW18(5), SysP(5), AW18(6), SysP(6), Fact)
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 2,500 ft this gives 0.5 * 0.5 = 0.25.
                p1 = AW18(6) + (SysP(6) - AW18(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW18(6), SysP(6), AW18(7), SysP(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW18(7) + (SysP(7) - AW18(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW18(7), SysP(7), AW18(8), SysP(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW18(8) + (SysP(8) - AW18(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW18(8), SysP(8), AW18(9), SysP(9), Fact)
            ElseIf GrossWeight = 36 Then
                ' At 36,000 lb and 2,000 ft this gives 0.62 * 0.4 = 0.248.
                p1 = AW18(9) + (SysP(9) - AW18(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' Because of the half-to-even rounding, 36,500 lb becomes 36 and takes the branch
                ' above, while 37,500 lb becomes 38 and takes the branch below. Only weights that
                ' round to 37 reach this call.
                p1 = Interpolate(36, 2, GrossWeight, AW18(9), SysP(9), AW18(10), SysP(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' Top of the weight grid. A weight of 39 or more matches nothing here and leaves
                ' p1 at 0.
                p1 = AW18(10) + (SysP(10) - AW18(10)) * Fact
            End If
        ElseIf CruiseAlt = 5000 Then
            ' Exactly on the 5,000 ft row, so only weight is interpolated. In this branch, and in
            ' every exact-altitude branch, Fact is reused as the weight fraction rather than the
            ' altitude fraction.
            If GrossWeight = 18 Then
                ' This is a plain table read of 0.2 with no arithmetic, and Fact is not touched.
                p1 = SysP(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' Fact is the fraction of the way across the 2,000 lb step. After rounding, the
                ' weight here can only be 19, so Fact is always 0.5.
                Fact = (GrossWeight - 18) / 2
                ' This is A(k) + (A(k+1) - A(k)) * Fact written with the difference the other way
                ' round. At 19,000 lb it gives 0.2 - (0.2 - 0.28) * 0.5 = 0.24.
                p1 = SysP(0) - (SysP(0) - SysP(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                ' At exactly 5,000 ft and 20,000 lb the result is 0.28 straight from the table. It
                ' is the same value the 0 to 5,000 ft band approaches as Fact nears 1.
                p1 = SysP(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                ' After rounding, the weight here can only be 21, so Fact is 0.5.
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 0.28 + (0.3 - 0.28) * 0.5 = 0.29.
                p1 = SysP(1) - (SysP(1) - SysP(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = SysP(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 0.3 - (0.3 - 0.38) * 0.5 = 0.34.
                p1 = SysP(2) - (SysP(2) - SysP(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = SysP(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 0.38 - (0.38 - 0.4) * 0.5 = 0.39.
                p1 = SysP(3) - (SysP(3) - SysP(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = SysP(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 0.4 - (0.4 - 0.48) * 0.5 = 0.44.
                p1 = SysP(4) - (SysP(4) - SysP(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = SysP(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 0.48 - (0.48 - 0.5) * 0.5 = 0.49.
                p1 = SysP(5) - (SysP(5) - SysP(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = SysP(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 0.5 - (0.5 - 0.58) * 0.5 = 0.54.
                p1 = SysP(6) - (SysP(6) - SysP(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = SysP(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 0.58 - (0.58 - 0.6) * 0.5 = 0.59.
                p1 = SysP(7) - (SysP(7) - SysP(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = SysP(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 0.6 - (0.6 - 0.62) * 0.5 = 0.61.
                p1 = SysP(8) - (SysP(8) - SysP(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = SysP(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 0.62 - (0.62 - 0.68) * 0.5 = 0.65.
                p1 = SysP(9) - (SysP(9) - SysP(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                ' A gross weight of 38,500 lb also lands here, because 38.5 rounds to the even 38.
                ' Weights from 38,501 lb up round to 39 and return 0.
                p1 = SysP(10)
            End If
        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' Fact is the fraction of the way from 5,000 to 10,000 ft. For example, 7,500 ft gives
            ' 0.5.
            Fact = (CruiseAlt - 5000) / 5000
            'Interpoltate for the Altitude of 5000 to 10,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' The lower row is the 5,000 ft row and the upper row is the 10,000 ft row. The
                ' same pairing is used on every line of this branch.
                p1 = SysP(0) + (AW20(0) - SysP(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                ' The / operator on the two integers above gives a Double, so a non-round altitude
                ' such as 6,250 ft yields a Fact of 0.25 rather than being truncated.
                p1 = Interpolate(18, 2, GrossWeight, SysP(0), AW20(0), SysP(1), AW20(1), Fact)
            ElseIf GrossWeight = 20 Then
                ' At 20,000 lb and 6,000 ft, Fact is 0.2 and this gives 0.28 + (0.3 - 0.28) * 0.2
                ' = 0.284.
                p1 = SysP(1) + (AW20(1) - SysP(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, SysP(1), AW20(1), SysP(2), AW20(2), Fact)
            ElseIf GrossWeight = 22 Then
                ' At 22,000 lb and 7,500 ft this gives 0.3 + (0.42 - 0.3) * 0.5 = 0.36.
                p1 = SysP(2) + (AW20(2) - SysP(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, SysP(2), AW20(2), SysP(3), AW20(3), Fact)
            ElseIf GrossWeight = 24 Then
                ' At 24,000 lb and 9,000 ft, Fact is 0.8 and this gives 0.38 + (0.55 - 0.38) * 0.8
                ' = 0.516.
                p1 = SysP(3) + (AW20(3) - SysP(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, SysP(3), AW20(3), SysP(4), AW20(4), Fact)
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 7,500 ft this gives 0.4 + (0.63 - 0.4) * 0.5 = 0.515.
                p1 = SysP(4) + (AW20(4) - SysP(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, SysP(4), AW20(4), SysP(5), AW20(5), Fact)
            ElseIf GrossWeight = 28 Then
                ' At 28,000 lb and 5,001 ft, Fact is 0.0002 and this gives about 0.480054. The
                ' result leaves the exact 5,000 ft value of 0.48 without a jump.
                p1 = SysP(5) + (AW20(5) - SysP(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, SysP(5), AW20(5), SysP(6), AW20(6), Fact)
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 8,000 ft, Fact is 0.6 and this gives 0.5 + (0.81 - 0.5) * 0.6 =
                ' 0.686.
                p1 = SysP(6) + (AW20(6) - SysP(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, SysP(6), AW20(6), SysP(7), AW20(7), Fact)
            ElseIf GrossWeight = 32 Then
                ' At 32,000 lb and 7,500 ft this gives 0.58 + (0.9 - 0.58) * 0.5 = 0.74.
                p1 = SysP(7) + (AW20(7) - SysP(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, SysP(7), AW20(7), SysP(8), AW20(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = SysP(8) + (AW20(8) - SysP(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, SysP(8), AW20(8), SysP(9), AW20(9), Fact)
            ElseIf GrossWeight = 36 Then
                ' At 36,000 lb and 7,500 ft this gives 0.62 + (1.08 - 0.62) * 0.5 = 0.85.
                p1 = SysP(9) + (AW20(9) - SysP(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, SysP(9), AW20(9), SysP(10), AW20(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 7,500 ft this gives 0.68 + (1.15 - 0.68) * 0.5 = 0.915.
                p1 = SysP(10) + (AW20(10) - SysP(10)) * Fact
            End If
        ElseIf CruiseAlt = 10000 Then
            ' Exactly 10,000 ft, so only weight is interpolated along the 10,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 0.2, the same as the exact 5,000 ft and 15,000 ft branches at this
                ' weight.
                p1 = AW20(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 0.2 - (0.2 - 0.3) * 0.5 = 0.25.
                p1 = AW20(0) - (AW20(0) - AW20(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW20(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 0.3 - (0.3 - 0.42) * 0.5 = 0.36.
                p1 = AW20(1) - (AW20(1) - AW20(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW20(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 0.42 - (0.42 - 0.55) * 0.5 = 0.485.
                p1 = AW20(2) - (AW20(2) - AW20(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW20(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 0.55 - (0.55 - 0.63) * 0.5 = 0.59.
                p1 = AW20(3) - (AW20(3) - AW20(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW20(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 0.63 - (0.63 - 0.75) * 0.5 = 0.69.
                p1 = AW20(4) - (AW20(4) - AW20(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW20(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 0.75 - (0.75 - 0.81) * 0.5 = 0.78.
                p1 = AW20(5) - (AW20(5) - AW20(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW20(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 0.81 - (0.81 - 0.9) * 0.5 = 0.855.
                p1 = AW20(6) - (AW20(6) - AW20(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW20(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 0.9 - (0.9 - 1.0) * 0.5 = 0.95.
                p1 = AW20(7) - (AW20(7) - AW20(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW20(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 1.0 - (1.0 - 1.08) * 0.5 = 1.04.
                p1 = AW20(8) - (AW20(8) - AW20(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW20(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 1.08 - (1.08 - 1.15) * 0.5 = 1.115.
                p1 = AW20(9) - (AW20(9) - AW20(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW20(10)
            End If
        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' Fact is the fraction of the way from 10,000 to 15,000 ft. For example, 12,500 ft
            ' gives 0.5.
            Fact = (CruiseAlt - 10000) / 5000
            'Interpoltate for the Altitude of 10000 to 15,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' Both rows hold 0.2 at slot 0, so this returns 0.2 for every altitude in the
                ' band.
                p1 = AW20(0) + (AW22(0) - AW20(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW20(0), AW22(0), AW20(1), AW22(1), Fact)
            ElseIf GrossWeight = 20 Then
                ' At 20,000 lb and 12,500 ft this gives 0.3 + (0.41 - 0.3) * 0.5 = 0.355.
                p1 = AW20(1) + (AW22(1) - AW20(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW20(1), AW22(1), AW20(2), AW22(2), Fact)
            ElseIf GrossWeight = 22 Then
                ' At 22,000 lb and 11,000 ft, Fact is 0.2 and this gives 0.42 + (0.6 - 0.42) * 0.2
                ' = 0.456.
                p1 = AW20(2) + (AW22(2) - AW20(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW20(2), AW22(2), AW20(3), AW22(3), Fact)
            ElseIf GrossWeight = 24 Then
                ' At 24,000 lb and 14,000 ft, Fact is 0.8 and this gives 0.55 + (0.79 - 0.55) *
                ' 0.8 = 0.742.
                p1 = AW20(3) + (AW22(3) - AW20(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW20(3), AW22(3), AW20(4), AW22(4), Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW20(4) + (AW22(4) - AW20(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW20(4), AW22(4), AW20(5), AW22(5), Fact)
            ElseIf GrossWeight = 28 Then
                ' At 28,000 lb and 12,500 ft this gives 0.75 + (1.05 - 0.75) * 0.5 = 0.9.
                p1 = AW20(5) + (AW22(5) - AW20(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW20(5), AW22(5), AW20(6), AW22(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW20(6) + (AW22(6) - AW20(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW20(6), AW22(6), AW20(7), AW22(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW20(7) + (AW22(7) - AW20(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                ' At 12,500 ft the call receives weight 33, step 2, Fact 0.5, the 32,000 lb pair
                ' 0.9 and 1.3, and the 34,000 lb pair 1.0 and 1.43.
                p1 = Interpolate(32, 2, GrossWeight, AW20(7), AW22(7), AW20(8), AW22(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW20(8) + (AW22(8) - AW20(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW20(8), AW22(8), AW20(9), AW22(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW20(9) + (AW22(9) - AW20(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW20(9), AW22(9), AW20(10), AW22(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 14,999 ft, Fact is 0.9998, so the result is within 0.0001 of
                ' the 1.65 that the exact 15,000 ft branch returns.
                p1 = AW20(10) + (AW22(10) - AW20(10)) * Fact
            End If
        ElseIf CruiseAlt = 15000 Then
            ' Exactly 15,000 ft, so only weight is interpolated along the 15,000 ft row.
            If GrossWeight = 18 Then
                p1 = AW22(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 0.2 - (0.2 - 0.41) * 0.5 = 0.305.
                p1 = AW22(0) - (AW22(0) - AW22(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW22(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 0.41 - (0.41 - 0.6) * 0.5 = 0.505.
                p1 = AW22(1) - (AW22(1) - AW22(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW22(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 0.6 - (0.6 - 0.79) * 0.5 = 0.695.
                p1 = AW22(2) - (AW22(2) - AW22(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW22(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 0.79 - (0.79 - 0.93) * 0.5 = 0.86.
                p1 = AW22(3) - (AW22(3) - AW22(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW22(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 0.93 - (0.93 - 1.05) * 0.5 = 0.99.
                p1 = AW22(4) - (AW22(4) - AW22(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW22(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 1.05 - (1.05 - 1.2) * 0.5 = 1.125.
                p1 = AW22(5) - (AW22(5) - AW22(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW22(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 1.2 - (1.2 - 1.3) * 0.5 = 1.25.
                p1 = AW22(6) - (AW22(6) - AW22(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW22(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 1.3 - (1.3 - 1.43) * 0.5 = 1.365.
                p1 = AW22(7) - (AW22(7) - AW22(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW22(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 1.43 - (1.43 - 1.58) * 0.5 = 1.505.
                p1 = AW22(8) - (AW22(8) - AW22(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW22(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 1.58 - (1.58 - 1.65) * 0.5 = 1.615.
                p1 = AW22(9) - (AW22(9) - AW22(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW22(10)
            End If
        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' Fact is the fraction of the way from 15,000 to 20,000 ft. For example, 16,000 ft
            ' gives 0.2. The lower row is the 15,000 ft row and the upper row is the 20,000 ft
            ' row.
            Fact = (CruiseAlt - 15000) / 5000

            ' The weight tests run in ascending order. Since the weight is a whole number of
            ' thousands here, the first test that matches is also the only one that could.
            If GrossWeight = 18 Then
                ' At 18,000 lb and 17,500 ft this gives 0.2 + (0.35 - 0.2) * 0.5 = 0.275. This is
                ' the first band in which slot 0 changes with altitude.
                p1 = AW22(0) + (AW24(0) - AW22(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW22(0), AW24(0), AW22(1), AW24(1), Fact)
            ElseIf GrossWeight = 20 Then
                ' At 20,000 lb and 16,000 ft this gives 0.41 + (0.6 - 0.41) * 0.2 = 0.448.
                p1 = AW22(1) + (AW24(1) - AW22(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW22(1), AW24(1), AW22(2), AW24(2), Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW22(2) + (AW24(2) - AW22(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW22(2), AW24(2), AW22(3), AW24(3), Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW22(3) + (AW24(3) - AW22(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW22(3), AW24(3), AW22(4), AW24(4), Fact)
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 19,000 ft, Fact is 0.8 and this gives 0.93 + (1.3 - 0.93) * 0.8
                ' = 1.226.
                p1 = AW22(4) + (AW24(4) - AW22(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW22(4), AW24(4), AW22(5), AW24(5), Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW22(5) + (AW24(5) - AW22(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW22(5), AW24(5), AW22(6), AW24(6), Fact)
            ElseIf GrossWeight = 30 Then
                ' At 30,000 lb and 16,000 ft this gives 1.2 + (1.63 - 1.2) * 0.2 = 1.286.
                p1 = AW22(6) + (AW24(6) - AW22(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW22(6), AW24(6), AW22(7), AW24(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW22(7) + (AW24(7) - AW22(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW22(7), AW24(7), AW22(8), AW24(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW22(8) + (AW24(8) - AW22(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW22(8), AW24(8), AW22(9), AW24(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW22(9) + (AW24(9) - AW22(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW22(9), AW24(9), AW22(10), AW24(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 17,500 ft this gives 1.65 + (2.3 - 1.65) * 0.5 = 1.975.
                p1 = AW22(10) + (AW24(10) - AW22(10)) * Fact
            End If
        ElseIf CruiseAlt = 20000 Then
            ' Exactly 20,000 ft, so only weight is interpolated along the 20,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 0.35. At the same weight the 15,000 ft value is 0.2.
                p1 = AW24(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 0.35 - (0.35 - 0.6) * 0.5 = 0.475.
                p1 = AW24(0) - (AW24(0) - AW24(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW24(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 0.6 - (0.6 - 0.85) * 0.5 = 0.725.
                p1 = AW24(1) - (AW24(1) - AW24(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW24(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 0.85 - (0.85 - 1.1) * 0.5 = 0.975.
                p1 = AW24(2) - (AW24(2) - AW24(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW24(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 1.1 - (1.1 - 1.3) * 0.5 = 1.2.
                p1 = AW24(3) - (AW24(3) - AW24(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW24(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 1.3 - (1.3 - 1.48) * 0.5 = 1.39.
                p1 = AW24(4) - (AW24(4) - AW24(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW24(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 1.48 - (1.48 - 1.63) * 0.5 = 1.555.
                p1 = AW24(5) - (AW24(5) - AW24(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW24(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 1.63 - (1.63 - 1.8) * 0.5 = 1.715.
                p1 = AW24(6) - (AW24(6) - AW24(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW24(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                p1 = AW24(7) - (AW24(7) - AW24(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                ' At 34,000 lb the result is AW24(8), which is 1.98.
                p1 = AW24(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 1.98 - (1.98 - 2.15) * 0.5 = 2.065.
                p1 = AW24(8) - (AW24(8) - AW24(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW24(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 2.15 - (2.15 - 2.3) * 0.5 = 2.225.
                p1 = AW24(9) - (AW24(9) - AW24(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW24(10)
            End If
        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' Fact is the fraction of the way from 20,000 to 25,000 ft. For example, 22,500 ft
            ' gives 0.5.
            Fact = (CruiseAlt - 20000) / 5000
            'Interpoltate for the Altitude of 20000 to 25,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' At 18,000 lb and 21,000 ft, Fact is 0.2 and this gives 0.35 + (0.58 - 0.35) *
                ' 0.2 = 0.396.
                p1 = AW24(0) + (AW26(0) - AW24(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW24(0), AW26(0), AW24(1), AW26(1), Fact)
            ElseIf GrossWeight = 20 Then
                ' At 20,000 lb and 22,500 ft this gives 0.6 + (0.88 - 0.6) * 0.5 = 0.74.
                p1 = AW24(1) + (AW26(1) - AW24(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW24(1), AW26(1), AW24(2), AW26(2), Fact)
            ElseIf GrossWeight = 22 Then
                ' At 22,000 lb and 24,000 ft, Fact is 0.8 and this gives 0.85 + (1.2 - 0.85) * 0.8
                ' = 1.13.
                p1 = AW24(2) + (AW26(2) - AW24(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW24(2), AW26(2), AW24(3), AW26(3), Fact)
            ElseIf GrossWeight = 24 Then
                ' At 24,000 lb and 22,500 ft this gives 1.1 + (1.45 - 1.1) * 0.5 = 1.275.
                p1 = AW24(3) + (AW26(3) - AW24(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW24(3), AW26(3), AW24(4), AW26(4), Fact)
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 22,500 ft this gives 1.3 + (1.72 - 1.3) * 0.5 = 1.51.
                p1 = AW24(4) + (AW26(4) - AW24(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW24(4), AW26(4), AW24(5), AW26(5), Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW24(5) + (AW26(5) - AW24(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW24(5), AW26(5), AW24(6), AW26(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW24(6) + (AW26(6) - AW24(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW24(6), AW26(6), AW24(7), AW26(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW24(7) + (AW26(7) - AW24(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW24(7), AW26(7), AW24(8), AW26(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW24(8) + (AW26(8) - AW24(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW24(8), AW26(8), AW24(9), AW26(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW24(9) + (AW26(9) - AW24(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW24(9), AW26(9), AW24(10), AW26(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 22,500 ft this gives 2.3 + (3.2 - 2.3) * 0.5 = 2.75.
                p1 = AW24(10) + (AW26(10) - AW24(10)) * Fact
            End If
        ElseIf CruiseAlt = 25000 Then
            ' Exactly 25,000 ft, so only weight is interpolated along the 25,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 0.58, the slot 0 value of the 25,000 ft row.
                p1 = AW26(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 0.58 - (0.58 - 0.88) * 0.5 = 0.73.
                p1 = AW26(0) - (AW26(0) - AW26(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW26(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 0.88 - (0.88 - 1.2) * 0.5 = 1.04.
                p1 = AW26(1) - (AW26(1) - AW26(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW26(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 1.2 - (1.2 - 1.45) * 0.5 = 1.325.
                p1 = AW26(2) - (AW26(2) - AW26(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW26(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 1.45 - (1.45 - 1.72) * 0.5 = 1.585.
                p1 = AW26(3) - (AW26(3) - AW26(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW26(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 1.72 - (1.72 - 1.95) * 0.5 = 1.835.
                p1 = AW26(4) - (AW26(4) - AW26(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW26(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 1.95 - (1.95 - 2.19) * 0.5 = 2.07.
                p1 = AW26(5) - (AW26(5) - AW26(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW26(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 2.19 - (2.19 - 2.4) * 0.5 = 2.295.
                p1 = AW26(6) - (AW26(6) - AW26(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW26(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 2.4 - (2.4 - 2.6) * 0.5 = 2.5.
                p1 = AW26(7) - (AW26(7) - AW26(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW26(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 2.6 - (2.6 - 2.82) * 0.5 = 2.71.
                p1 = AW26(8) - (AW26(8) - AW26(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW26(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 2.82 - (2.82 - 3.2) * 0.5 = 3.01.
                p1 = AW26(9) - (AW26(9) - AW26(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW26(10)
            End If
        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' Fact is the fraction of the way from 25,000 to 30,000 ft. For example, 27,000 ft
            ' gives 0.4.
            Fact = (CruiseAlt - 25000) / 5000
            'Interpoltate for the Altitude of 25000 to 30,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' At 18,000 lb and 27,000 ft this gives 0.58 + (0.85 - 0.58) * 0.4 = 0.688.
                p1 = AW26(0) + (AW28(0) - AW26(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW26(0), AW28(0), AW26(1), AW28(1), Fact)
            ElseIf GrossWeight = 20 Then
                ' At 20,000 lb and 27,500 ft this gives 0.88 + (1.22 - 0.88) * 0.5 = 1.05.
                p1 = AW26(1) + (AW28(1) - AW26(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW26(1), AW28(1), AW26(2), AW28(2), Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW26(2) + (AW28(2) - AW26(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW26(2), AW28(2), AW26(3), AW28(3), Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW26(3) + (AW28(3) - AW26(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW26(3), AW28(3), AW26(4), AW28(4), Fact)
            ElseIf GrossWeight = 26 Then
                ' At 26,000 lb and 29,000 ft, Fact is 0.8 and this gives 1.72 + (2.28 - 1.72) *
                ' 0.8 = 2.168.
                p1 = AW26(4) + (AW28(4) - AW26(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW26(4), AW28(4), AW26(5), AW28(5), Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW26(5) + (AW28(5) - AW26(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW26(5), AW28(5), AW26(6), AW28(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW26(6) + (AW28(6) - AW26(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW26(6), AW28(6), AW26(7), AW28(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW26(7) + (AW28(7) - AW26(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW26(7), AW28(7), AW26(8), AW28(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW26(8) + (AW28(8) - AW26(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW26(8), AW28(8), AW26(9), AW28(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW26(9) + (AW28(9) - AW26(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW26(9), AW28(9), AW26(10), AW28(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 27,500 ft this gives 3.2 + (3.9 - 3.2) * 0.5 = 3.55.
                p1 = AW26(10) + (AW28(10) - AW26(10)) * Fact
            End If
        ElseIf CruiseAlt = 30000 Then
            ' Exactly 30,000 ft, so only weight is interpolated along the 30,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 0.85, the slot 0 value of the 30,000 ft row.
                p1 = AW28(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 0.85 - (0.85 - 1.22) * 0.5 = 1.035.
                p1 = AW28(0) - (AW28(0) - AW28(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW28(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 1.22 - (1.22 - 1.6) * 0.5 = 1.41.
                p1 = AW28(1) - (AW28(1) - AW28(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW28(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 1.6 - (1.6 - 1.98) * 0.5 = 1.79.
                p1 = AW28(2) - (AW28(2) - AW28(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW28(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 1.98 - (1.98 - 2.28) * 0.5 = 2.13.
                p1 = AW28(3) - (AW28(3) - AW28(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW28(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 2.28 - (2.28 - 2.58) * 0.5 = 2.43.
                p1 = AW28(4) - (AW28(4) - AW28(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW28(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 2.58 - (2.58 - 2.85) * 0.5 = 2.715.
                p1 = AW28(5) - (AW28(5) - AW28(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW28(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 2.85 - (2.85 - 3.12) * 0.5 = 2.985.
                p1 = AW28(6) - (AW28(6) - AW28(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW28(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 3.12 - (3.12 - 3.4) * 0.5 = 3.26.
                p1 = AW28(7) - (AW28(7) - AW28(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW28(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 3.4 - (3.4 - 3.7) * 0.5 = 3.55.
                p1 = AW28(8) - (AW28(8) - AW28(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW28(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 3.7 - (3.7 - 3.9) * 0.5 = 3.8.
                p1 = AW28(9) - (AW28(9) - AW28(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW28(10)
            End If
        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' Fact is the fraction of the way from 30,000 to 35,000 ft. For example, 33,000 ft
            ' gives 0.6.
            Fact = (CruiseAlt - 30000) / 5000
            'Interpoltate for the Altitude of 30000 to 35,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' At 18,000 lb and 32,500 ft this gives 0.85 + (1.28 - 0.85) * 0.5 = 1.065.
                p1 = AW28(0) + (AW30(0) - AW28(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW28(0), AW30(0), AW28(1), AW30(1), Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW28(1) + (AW30(1) - AW28(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW28(1), AW30(1), AW28(2), AW30(2), Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW28(2) + (AW30(2) - AW28(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW28(2), AW30(2), AW28(3), AW30(3), Fact)
            ElseIf GrossWeight = 24 Then
                ' At 24,000 lb and 33,000 ft this gives 1.98 + (2.6 - 1.98) * 0.6 = 2.352.
                p1 = AW28(3) + (AW30(3) - AW28(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW28(3), AW30(3), AW28(4), AW30(4), Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW28(4) + (AW30(4) - AW28(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW28(4), AW30(4), AW28(5), AW30(5), Fact)
            ElseIf GrossWeight = 28 Then
                ' At 28,000 lb and 31,000 ft, Fact is 0.2 and this gives 2.58 + (3.35 - 2.58) *
                ' 0.2 = 2.734.
                p1 = AW28(5) + (AW30(5) - AW28(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW28(5), AW30(5), AW28(6), AW30(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW28(6) + (AW30(6) - AW28(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW28(6), AW30(6), AW28(7), AW30(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW28(7) + (AW30(7) - AW28(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW28(7), AW30(7), AW28(8), AW30(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW28(8) + (AW30(8) - AW28(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW28(8), AW30(8), AW28(9), AW30(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW28(9) + (AW30(9) - AW28(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW28(9), AW30(9), AW28(10), AW30(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 32,500 ft this gives 3.9 + (5.2 - 3.9) * 0.5 = 4.55.
                p1 = AW28(10) + (AW30(10) - AW28(10)) * Fact
            End If
        ElseIf CruiseAlt = 35000 Then
            ' Exactly 35,000 ft, so only weight is interpolated along the 35,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 1.28, the slot 0 value of the 35,000 ft row.
                p1 = AW30(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 1.28 - (1.28 - 1.7) * 0.5 = 1.49.
                p1 = AW30(0) - (AW30(0) - AW30(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW30(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 1.7 - (1.7 - 2.19) * 0.5 = 1.945.
                p1 = AW30(1) - (AW30(1) - AW30(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW30(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 2.19 - (2.19 - 2.6) * 0.5 = 2.395.
                p1 = AW30(2) - (AW30(2) - AW30(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW30(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 2.6 - (2.6 - 2.99) * 0.5 = 2.795.
                p1 = AW30(3) - (AW30(3) - AW30(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW30(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 2.99 - (2.99 - 3.35) * 0.5 = 3.17.
                p1 = AW30(4) - (AW30(4) - AW30(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW30(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 3.35 - (3.35 - 3.7) * 0.5 = 3.525.
                p1 = AW30(5) - (AW30(5) - AW30(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW30(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 3.7 - (3.7 - 4.09) * 0.5 = 3.895.
                p1 = AW30(6) - (AW30(6) - AW30(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW30(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 4.09 - (4.09 - 4.45) * 0.5 = 4.27.
                p1 = AW30(7) - (AW30(7) - AW30(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW30(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 4.45 - (4.45 - 4.82) * 0.5 = 4.635.
                p1 = AW30(8) - (AW30(8) - AW30(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW30(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 4.82 - (4.82 - 5.2) * 0.5 = 5.01.
                p1 = AW30(9) - (AW30(9) - AW30(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW30(10)
            End If
        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' Fact is the fraction of the way from 35,000 to 40,000 ft. For example, 36,000 ft
            ' gives 0.2.
            Fact = (CruiseAlt - 35000) / 5000
            'Interpoltate for the Altitude of 35000 to 40,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' At 18,000 lb and 37,500 ft this gives 1.28 + (1.95 - 1.28) * 0.5 = 1.615.
                p1 = AW30(0) + (AW32(0) - AW30(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW30(0), AW32(0), AW30(1), AW32(1), Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW30(1) + (AW32(1) - AW30(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW30(1), AW32(1), AW30(2), AW32(2), Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW30(2) + (AW32(2) - AW30(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW30(2), AW32(2), AW30(3), AW32(3), Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW30(3) + (AW32(3) - AW30(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW30(3), AW32(3), AW30(4), AW32(4), Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW30(4) + (AW32(4) - AW30(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW30(4), AW32(4), AW30(5), AW32(5), Fact)
            ElseIf GrossWeight = 28 Then
                ' At 28,000 lb and 39,000 ft, Fact is 0.8 and this gives 3.35 + (4.59 - 3.35) *
                ' 0.8 = 4.342.
                p1 = AW30(5) + (AW32(5) - AW30(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW30(5), AW32(5), AW30(6), AW32(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW30(6) + (AW32(6) - AW30(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW30(6), AW32(6), AW30(7), AW32(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW30(7) + (AW32(7) - AW30(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW30(7), AW32(7), AW30(8), AW32(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW30(8) + (AW32(8) - AW30(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW30(8), AW32(8), AW30(9), AW32(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW30(9) + (AW32(9) - AW30(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW30(9), AW32(9), AW30(10), AW32(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 36,000 ft this gives 5.2 + (7.22 - 5.2) * 0.2 = 5.604.
                p1 = AW30(10) + (AW32(10) - AW30(10)) * Fact
            End If
        ElseIf CruiseAlt = 40000 Then
            ' Exactly 40,000 ft, so only weight is interpolated along the 40,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 1.95, the slot 0 value of the 40,000 ft row.
                p1 = AW32(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 1.95 - (1.95 - 2.5) * 0.5 = 2.225.
                p1 = AW32(0) - (AW32(0) - AW32(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW32(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 2.5 - (2.5 - 3.03) * 0.5 = 2.765.
                p1 = AW32(1) - (AW32(1) - AW32(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW32(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 3.03 - (3.03 - 3.58) * 0.5 = 3.305.
                p1 = AW32(2) - (AW32(2) - AW32(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW32(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 3.58 - (3.58 - 4.08) * 0.5 = 3.83.
                p1 = AW32(3) - (AW32(3) - AW32(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW32(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 4.08 - (4.08 - 4.59) * 0.5 = 4.335.
                p1 = AW32(4) - (AW32(4) - AW32(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW32(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 4.59 - (4.59 - 5.05) * 0.5 = 4.82.
                p1 = AW32(5) - (AW32(5) - AW32(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW32(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 5.05 - (5.05 - 5.58) * 0.5 = 5.315.
                p1 = AW32(6) - (AW32(6) - AW32(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW32(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 5.58 - (5.58 - 6.1) * 0.5 = 5.84.
                p1 = AW32(7) - (AW32(7) - AW32(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW32(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 6.1 - (6.1 - 6.68) * 0.5 = 6.39.
                p1 = AW32(8) - (AW32(8) - AW32(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW32(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 6.68 - (6.68 - 7.22) * 0.5 = 6.95.
                p1 = AW32(9) - (AW32(9) - AW32(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                p1 = AW32(10)
            End If
        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' Fact is the fraction of the way from 40,000 to 45,000 ft. For example, 42,500 ft
            ' gives 0.5.
            Fact = (CruiseAlt - 40000) / 5000
            'Interpoltate for the Altitude of 40000 to 45,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' At 18,000 lb and 42,500 ft this gives 1.95 + (2.9 - 1.95) * 0.5 = 2.425.
                p1 = AW32(0) + (AW34(0) - AW32(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW32(0), AW34(0), AW32(1), AW34(1), Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW32(1) + (AW34(1) - AW32(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW32(1), AW34(1), AW32(2), AW34(2), Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW32(2) + (AW34(2) - AW32(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW32(2), AW34(2), AW32(3), AW34(3), Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW32(3) + (AW34(3) - AW32(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW32(3), AW34(3), AW32(4), AW34(4), Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW32(4) + (AW34(4) - AW32(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW32(4), AW34(4), AW32(5), AW34(5), Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW32(5) + (AW34(5) - AW32(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW32(5), AW34(5), AW32(6), AW34(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW32(6) + (AW34(6) - AW32(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW32(6), AW34(6), AW32(7), AW34(7), Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW32(7) + (AW34(7) - AW32(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW32(7), AW34(7), AW32(8), AW34(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW32(8) + (AW34(8) - AW32(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW32(8), AW34(8), AW32(9), AW34(9), Fact)
            ElseIf GrossWeight = 36 Then
                ' At 36,000 lb and 42,500 ft this gives 6.68 + (10.5 - 6.68) * 0.5 = 8.59.
                p1 = AW32(9) + (AW34(9) - AW32(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                p1 = Interpolate(36, 2, GrossWeight, AW32(9), AW34(9), AW32(10), AW34(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' At 38,000 lb and 42,500 ft this gives 7.22 + (12.0 - 7.22) * 0.5 = 9.61.
                p1 = AW32(10) + (AW34(10) - AW32(10)) * Fact
            End If
        ElseIf CruiseAlt = 45000 Then
            ' Exactly 45,000 ft, so only weight is interpolated along the 45,000 ft row.
            If GrossWeight = 18 Then
                ' This returns 2.9, the slot 0 value of the 45,000 ft row.
                p1 = AW34(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 2.9 - (2.9 - 3.63) * 0.5 = 3.265.
                p1 = AW34(0) - (AW34(0) - AW34(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW34(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 3.63 - (3.63 - 4.35) * 0.5 = 3.99.
                p1 = AW34(1) - (AW34(1) - AW34(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW34(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 4.35 - (4.35 - 5.05) * 0.5 = 4.7.
                p1 = AW34(2) - (AW34(2) - AW34(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW34(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 5.05 - (5.05 - 5.75) * 0.5 = 5.4.
                p1 = AW34(3) - (AW34(3) - AW34(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW34(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 5.75 - (5.75 - 6.5) * 0.5 = 6.125.
                p1 = AW34(4) - (AW34(4) - AW34(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW34(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' At 29,000 lb this gives 6.5 - (6.5 - 7.28) * 0.5 = 6.89.
                p1 = AW34(5) - (AW34(5) - AW34(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW34(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                ' At 31,000 lb this gives 7.28 - (7.28 - 8.15) * 0.5 = 7.715.
                p1 = AW34(6) - (AW34(6) - AW34(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW34(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                ' At 33,000 lb this gives 8.15 - (8.15 - 9.15) * 0.5 = 8.65.
                p1 = AW34(7) - (AW34(7) - AW34(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW34(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                ' At 35,000 lb this gives 9.15 - (9.15 - 10.5) * 0.5 = 9.825.
                p1 = AW34(8) - (AW34(8) - AW34(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW34(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                ' At 37,000 lb this gives 10.5 - (10.5 - 12.0) * 0.5 = 11.25.
                p1 = AW34(9) - (AW34(9) - AW34(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                ' At 12.0 this is the largest result any branch can return.
                p1 = AW34(10)
            End If
        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' Fact is the fraction of the way from 45,000 to 50,000 ft. For example, 47,500 ft
            ' gives 0.5. The upper row is the 50,000 ft row, which is flat at 11.0 from 28,000 lb
            ' up.
            Fact = (CruiseAlt - 45000) / 5000
            'Interpoltate for the Altitude of 45000 to 50,000 ft and then interpolate further
            If GrossWeight = 18 Then
                ' At 18,000 lb and 47,500 ft this gives 2.9 + (4.45 - 2.9) * 0.5 = 3.675.
                p1 = AW34(0) + (AW36(0) - AW34(0)) * Fact
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                p1 = Interpolate(18, 2, GrossWeight, AW34(0), AW36(0), AW34(1), AW36(1), Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW34(1) + (AW36(1) - AW34(1)) * Fact
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                p1 = Interpolate(20, 2, GrossWeight, AW34(1), AW36(1), AW34(2), AW36(2), Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW34(2) + (AW36(2) - AW34(2)) * Fact
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                p1 = Interpolate(22, 2, GrossWeight, AW34(2), AW36(2), AW34(3), AW36(3), Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW34(3) + (AW36(3) - AW34(3)) * Fact
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                p1 = Interpolate(24, 2, GrossWeight, AW34(3), AW36(3), AW34(4), AW36(4), Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW34(4) + (AW36(4) - AW34(4)) * Fact
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                p1 = Interpolate(26, 2, GrossWeight, AW34(4), AW36(4), AW34(5), AW36(5), Fact)
            ElseIf GrossWeight = 28 Then
                ' From this weight up the upper value is 11.0. At 28,000 lb and 47,500 ft this
                ' gives 6.5 + (11.0 - 6.5) * 0.5 = 8.75.
                p1 = AW34(5) + (AW36(5) - AW34(5)) * Fact
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                p1 = Interpolate(28, 2, GrossWeight, AW34(5), AW36(5), AW34(6), AW36(6), Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW34(6) + (AW36(6) - AW34(6)) * Fact
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                p1 = Interpolate(30, 2, GrossWeight, AW34(6), AW36(6), AW34(7), AW36(7), Fact)
            ElseIf GrossWeight = 32 Then
                ' At 32,000 lb and 47,500 ft this gives 8.15 + (11.0 - 8.15) * 0.5 = 9.575.
                p1 = AW34(7) + (AW36(7) - AW34(7)) * Fact
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                p1 = Interpolate(32, 2, GrossWeight, AW34(7), AW36(7), AW34(8), AW36(8), Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW34(8) + (AW36(8) - AW34(8)) * Fact
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                p1 = Interpolate(34, 2, GrossWeight, AW34(8), AW36(8), AW34(9), AW36(9), Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW34(9) + (AW36(9) - AW34(9)) * Fact
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                ' The upper-row pair passed here is 11.0 at both weights, while the lower-row pair
                ' is 10.5 and 12.0.
                p1 = Interpolate(36, 2, GrossWeight, AW34(9), AW36(9), AW34(10), AW36(10), Fact)
            ElseIf GrossWeight = 38 Then
                ' The upper value is below the lower one, so the result shrinks as Fact grows. At
                ' 47,500 ft this gives 12.0 + (11.0 - 12.0) * 0.5 = 11.5.
                p1 = AW34(10) + (AW36(10) - AW34(10)) * Fact
            End If
        ElseIf CruiseAlt = 50000 Then
            ' Exactly 50,000 ft, the last row. Nothing above this altitude is interpolated.
            If GrossWeight = 18 Then
                ' This returns 4.45, the slot 0 value of the 50,000 ft row.
                p1 = AW36(0)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                Fact = (GrossWeight - 18) / 2
                ' At 19,000 lb this gives 4.45 - (4.45 - 5.45) * 0.5 = 4.95.
                p1 = AW36(0) - (AW36(0) - AW36(1)) * (Fact)
            ElseIf GrossWeight = 20 Then
                p1 = AW36(1)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                Fact = (GrossWeight - 20) / 2
                ' At 21,000 lb this gives 5.45 - (5.45 - 6.5) * 0.5 = 5.975.
                p1 = AW36(1) - (AW36(1) - AW36(2)) * (Fact)
            ElseIf GrossWeight = 22 Then
                p1 = AW36(2)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                Fact = (GrossWeight - 22) / 2
                ' At 23,000 lb this gives 6.5 - (6.5 - 7.6) * 0.5 = 7.05.
                p1 = AW36(2) - (AW36(2) - AW36(3)) * (Fact)
            ElseIf GrossWeight = 24 Then
                p1 = AW36(3)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                Fact = (GrossWeight - 24) / 2
                ' At 25,000 lb this gives 7.6 - (7.6 - 8.9) * 0.5 = 8.25.
                p1 = AW36(3) - (AW36(3) - AW36(4)) * (Fact)
            ElseIf GrossWeight = 26 Then
                p1 = AW36(4)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                Fact = (GrossWeight - 26) / 2
                ' At 27,000 lb this gives 8.9 - (8.9 - 11.0) * 0.5 = 9.95. From 28,000 lb up both
                ' neighbours are 11.0, so the result stays 11.0.
                p1 = AW36(4) - (AW36(4) - AW36(5)) * (Fact)
            ElseIf GrossWeight = 28 Then
                p1 = AW36(5)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                Fact = (GrossWeight - 28) / 2
                ' Both neighbours are 11.0, so this gives 11.0 - (11.0 - 11.0) * 0.5 = 11.0. The
                ' same holds for every weight branch below this one.
                p1 = AW36(5) - (AW36(5) - AW36(6)) * (Fact)
            ElseIf GrossWeight = 30 Then
                p1 = AW36(6)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                Fact = (GrossWeight - 30) / 2
                p1 = AW36(6) - (AW36(6) - AW36(7)) * (Fact)
            ElseIf GrossWeight = 32 Then
                p1 = AW36(7)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                Fact = (GrossWeight - 32) / 2
                p1 = AW36(7) - (AW36(7) - AW36(8)) * (Fact)
            ElseIf GrossWeight = 34 Then
                p1 = AW36(8)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                Fact = (GrossWeight - 34) / 2
                p1 = AW36(8) - (AW36(8) - AW36(9)) * (Fact)
            ElseIf GrossWeight = 36 Then
                p1 = AW36(9)
            ElseIf GrossWeight > 36 And GrossWeight < 38 Then
                Fact = (GrossWeight - 36) / 2
                p1 = AW36(9) - (AW36(9) - AW36(10)) * (Fact)
            ElseIf GrossWeight = 38 Then
                ' This returns 11.0. At the same weight the exact 45,000 ft branch returns 12.0.
                p1 = AW36(10)
            End If
        Else
            ' Negative altitudes and anything above 50,000 ft end here. Weight is not checked.
            p1 = 0
        End If

        ' Returns 0 whenever no table branch matched. Callers cannot tell an off-grid input from a
        ' genuine zero, such as any weight at 0 ft.
        ABClimbIndex = p1

    End Function

End Class
