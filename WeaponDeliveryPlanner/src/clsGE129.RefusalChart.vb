Partial Public Class clsGE129

    ''' <summary>
    ''' Returns the chart figure for the given power setting, take-off factor and gross weight.
    ''' GrossWt is scaled by 1000 below, so the chart rows sit at GrossWt values 18000, 20000 and
    ''' then every 4000 up to 48000. With AB the factor must lie from 1 to 4, and without AB from 2
    ''' to 7. Any input outside those ranges matches no branch, and neither does NaN, since every
    ''' comparison with NaN is false. In that case the function returns the Double default of 0.
    ''' Every table entry is positive, and every result is a weighted blend of neighbouring entries
    ''' with weights from 0 to 1. So a return of 0 only ever comes from such an out-of-range input.
    ''' </summary>
    Function AccRefusal(ByVal AB As Boolean, ByVal TOFactor As Double, ByVal GrossWt As Double) As Double

        ' Each array is one chart row for a fixed gross weight. FtPerPt is the 18 row and FtPerPt1
        ' the 20 row. FtPerPt2 to FtPerPt8 are the rows at 24, 28, 32, 36, 40, 44 and 48. The
        ' index picks the take-off factor column, and that column means a different factor for
        ' each power setting. Nothing loops over these arrays; every branch below names its row
        ' and index directly, so a new row or column needs new branches.
        Dim FtPerPt(0 To 6) As Double
            ' FtPerPt1 is the 20 row, and two spans share it. The 18 to 20 span uses it as the
            ' upper row and the 20 to 24 span uses it as the lower row. Changing one of its
            ' entries therefore moves results on both sides of 20000.
            Dim FtPerPt1(0 To 6) As Double
            ' FtPerPt2 is the 24 row. It is the upper row for the 20 to 24 span, the lower row for
            ' the 24 to 28 span, and the only row read when the weight is exactly 24000.
            Dim FtPerPt2(0 To 6) As Double
            ' FtPerPt3 is the 28 row. Like every middle row, it feeds the span below it, the span
            ' above it and its own exact-weight block.
            Dim FtPerPt3(0 To 6) As Double
            ' FtPerPt4 is the 32 row. It is shared by the 28 to 32 and 32 to 36 spans.
            Dim FtPerPt4(0 To 6) As Double
            ' FtPerPt5 is the 36 row. It is shared by the 32 to 36 and 36 to 40 spans.
            Dim FtPerPt5(0 To 6) As Double
            ' FtPerPt6 is the 40 row. It is shared by the 36 to 40 and 40 to 44 spans.
            Dim FtPerPt6(0 To 6) As Double
            ' FtPerPt7 is the 44 row. It is shared by the 40 to 44 and 44 to 48 spans.
            Dim FtPerPt7(0 To 6) As Double
            ' FtPerPt8 is the 48 row, the last one. Only the 44 to 48 span and the exact 48 block
            ' read it, so its entries are the lowest values either chart can produce.
            Dim FtPerPt8(0 To 6) As Double
            ' Interpol is assigned inside every branch that reads it, so a stale value from an
            ' earlier branch never leaks in. Within one call only one innermost branch runs.
            Dim Interpol As Double
            ' TEMP is used only in branches that blend both ways. It holds the weight blend for
            ' the lower factor column and is assigned before TEMP1 is overwritten.
            Dim TEMP As Double
            ' TEMP1 is set to the weight fraction at the top of each between-rows block. A
            ' between-columns branch then reuses it for the upper-column blend, so its meaning
            ' depends on which line has run.
            Dim TEMP1 As Double


            ' The tables are local and refilled on every call, so the function keeps no state
            ' between calls. Only one chart set is loaded. The AB test further down picks the
            ' matching lookup branches, so both tests have to agree.
            If AB = True Then 'INTERPOLATION FOR AFTERBURNER
                ' Afterburner columns 0 to 6 stand for take-off factors 1, 1.5, 2, 2.5, 3, 3.5 and
                ' 4, an even step of 0.5. Values fall along every row and never rise down any
                ' column. Because of that ordering, the result never increases for a higher factor
                ' or a heavier weight.
                FtPerPt(0) = 88 : FtPerPt(1) = 68 : FtPerPt(2) = 53 : FtPerPt(3) = 44 : FtPerPt(4) = 36 : FtPerPt(5) = 30 : FtPerPt(6) = 25
                ' Against the 18 row, only column 0 is unchanged at 88. Every other column drops
                ' by exactly 2, so any blend between these two rows moves by at most 2.
                FtPerPt1(0) = 88 : FtPerPt1(1) = 66 : FtPerPt1(2) = 51 : FtPerPt1(3) = 42 : FtPerPt1(4) = 34 : FtPerPt1(5) = 28 : FtPerPt1(6) = 23
                ' The 24 row holds halves such as 62.5 and 47.5. Doubles store these exactly, so
                ' exact-row lookups return them without rounding.
                FtPerPt2(0) = 84 : FtPerPt2(1) = 62.5 : FtPerPt2(2) = 47.5 : FtPerPt2(3) = 38 : FtPerPt2(4) = 32 : FtPerPt2(5) = 26 : FtPerPt2(6) = 20
                ' From 24 to 28 the first column drops by 4 (84 to 80) but column 1 drops by 4.5
                ' (62.5 to 58). The weight effect is therefore not the same size in every column.
                FtPerPt3(0) = 80 : FtPerPt3(1) = 58 : FtPerPt3(2) = 44 : FtPerPt3(3) = 35 : FtPerPt3(4) = 28 : FtPerPt3(5) = 23 : FtPerPt3(6) = 17.5
                FtPerPt4(0) = 76 : FtPerPt4(1) = 56 : FtPerPt4(2) = 42 : FtPerPt4(3) = 32.5 : FtPerPt4(4) = 26 : FtPerPt4(5) = 20 : FtPerPt4(6) = 15
                ' The 36 row also holds halves (37.5, 17.5, 12.5). Blends against it can yield
                ' quarters and eighths, as the worked values further down show.
                FtPerPt5(0) = 71 : FtPerPt5(1) = 52 : FtPerPt5(2) = 37.5 : FtPerPt5(3) = 29 : FtPerPt5(4) = 23 : FtPerPt5(5) = 17.5 : FtPerPt5(6) = 12.5
                FtPerPt6(0) = 66 : FtPerPt6(1) = 47.5 : FtPerPt6(2) = 34 : FtPerPt6(3) = 26 : FtPerPt6(4) = 20 : FtPerPt6(5) = 15 : FtPerPt6(6) = 10
                FtPerPt7(0) = 62 : FtPerPt7(1) = 43 : FtPerPt7(2) = 31 : FtPerPt7(3) = 22.5 : FtPerPt7(4) = 17 : FtPerPt7(5) = 12 : FtPerPt7(6) = 7.5
                ' The 48 row's last entry, 4, is the smallest afterburner value. So an in-range
                ' afterburner result never falls below 4.
                FtPerPt8(0) = 56 : FtPerPt8(1) = 39 : FtPerPt8(2) = 27 : FtPerPt8(3) = 19 : FtPerPt8(4) = 13 : FtPerPt8(5) = 8 : FtPerPt8(6) = 4
            ElseIf AB = False Then      ' ALL OTHER FT PT TABLES
                ' Military power columns 0 to 6 stand for take-off factors 2, 2.5, 3, 4, 5, 6 and
                ' 7. The step is 0.5 for the first two gaps and 1 after that. The same index
                ' therefore means a different factor than in the afterburner tables. Values here
                ' also fall along every row and never rise down any column.
                FtPerPt(0) = 98 : FtPerPt(1) = 83 : FtPerPt(2) = 72 : FtPerPt(3) = 57 : FtPerPt(4) = 46 : FtPerPt(5) = 37 : FtPerPt(6) = 30
                ' The military 20 row sits 3 or 4 below the 18 row in every column. Unlike the
                ' afterburner chart, no column here is flat across the first weight gap.
                FtPerPt1(0) = 95 : FtPerPt1(1) = 80 : FtPerPt1(2) = 68 : FtPerPt1(3) = 53 : FtPerPt1(4) = 42 : FtPerPt1(5) = 33 : FtPerPt1(6) = 27
                ' The 20 to 24 gap drops column 0 by 8 (95 to 87), the largest single-gap drop in
                ' this column.
                FtPerPt2(0) = 87 : FtPerPt2(1) = 73 : FtPerPt2(2) = 61 : FtPerPt2(3) = 47 : FtPerPt2(4) = 37 : FtPerPt2(5) = 28 : FtPerPt2(6) = 22
                FtPerPt3(0) = 80 : FtPerPt3(1) = 67 : FtPerPt3(2) = 55 : FtPerPt3(3) = 42 : FtPerPt3(4) = 32 : FtPerPt3(5) = 24 : FtPerPt3(6) = 18
                ' Between the 28 and 32 rows every column drops by 3 to 6. The 30000 worked
                ' example further down relies on this.
                FtPerPt4(0) = 74 : FtPerPt4(1) = 62 : FtPerPt4(2) = 50 : FtPerPt4(3) = 37 : FtPerPt4(4) = 27 : FtPerPt4(5) = 21 : FtPerPt4(6) = 15
                FtPerPt5(0) = 68 : FtPerPt5(1) = 57 : FtPerPt5(2) = 45 : FtPerPt5(3) = 33 : FtPerPt5(4) = 23 : FtPerPt5(5) = 17 : FtPerPt5(6) = 11
                FtPerPt6(0) = 62 : FtPerPt6(1) = 52 : FtPerPt6(2) = 41 : FtPerPt6(3) = 28 : FtPerPt6(4) = 20 : FtPerPt6(5) = 13 : FtPerPt6(6) = 7
                FtPerPt7(0) = 57 : FtPerPt7(1) = 47 : FtPerPt7(2) = 36 : FtPerPt7(3) = 24 : FtPerPt7(4) = 16 : FtPerPt7(5) = 10 : FtPerPt7(6) = 4
                ' The 48 row ends at 1, the value the factor-7 corner of the military chart
                ' returns.
                FtPerPt8(0) = 52 : FtPerPt8(1) = 42 : FtPerPt8(2) = 32 : FtPerPt8(3) = 21 : FtPerPt8(4) = 12 : FtPerPt8(5) = 7 : FtPerPt8(6) = 1
            End If

            ' Scaling to thousands lets the row keys be written as 18 to 48. GrossWt is ByVal, so
            ' the caller's variable keeps its original value. A whole multiple of 1000 divides to
            ' an exact Double, so an input such as 24000 reaches the exact-row branch. An input
            ' that lands a hair off a row falls into the neighbouring interpolation branch
            ' instead. That gives practically the same value, because the interpolation meets the
            ' row entry at its end.
            GrossWt = GrossWt / 1000

            ' Each section walks the weight rows in ascending order. It pairs an exact-row branch
            ' with an open-range branch for the span up to the next row. So every weight from 18
            ' to 48 thousand lands in exactly one branch. Below 18 or above 48 nothing matches and
            ' the result stays 0.
            If AB = True Then

                ' An exact Double comparison. It matches only when the caller passes 18000 or a
                ' value whose division by 1000 rounds to exactly 18.
                If GrossWt = 18 Then ' INTERPOLATION OF GS AND TOFACTOR

                    ' A factor below 1 or above 4 matches none of these branches and leaves
                    ' AccRefusal at 0. The same holds for every weight block in the afterburner
                    ' section.
                    If TOFactor = 1 Then
                        ' A factor exactly on a chart column returns the entry directly. The
                        ' interpolation branches use open ranges, so these equality branches are
                        ' the only ones that cover the column values themselves. At a column the
                        ' interpolation formula would give this same entry, so the result does not
                        ' jump across the boundary.
                        AccRefusal = FtPerPt(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        ' Interpol is the fraction of the way from the lower to the upper column,
                        ' from 0 to 1. It is the distance past the lower column divided by the 0.5
                        ' column spacing. Example: factor 1.25 gives (1.25 - 1) / 0.5 = 0.5, so
                        ' the result is 88 - (88 - 68) * 0.5 = 78.
                        Interpol = (TOFactor - 1) / 0.5
                        ' The form is the lower-column value minus the drop to the upper column,
                        ' scaled by Interpol. With a fraction strictly between 0 and 1, the result
                        ' always lies between the two entries.
                        AccRefusal = FtPerPt(0) - ((FtPerPt(0) - FtPerPt(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        ' Returns 68. A factor computed as 1.5 through decimal arithmetic that
                        ' lands just off 1.5 falls into a neighbouring branch instead and gives a
                        ' value within a hair of 68.
                        AccRefusal = FtPerPt(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example: factor 1.75 gives (1.75 - 1.5) / 0.5 = 0.5, and the next line
                        ' gives 68 - (68 - 53) * 0.5 = 60.5.
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = FtPerPt(1) - ((FtPerPt(1) - FtPerPt(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        ' Returns 53. This equals the limit of both neighbouring interpolation
                        ' branches at factor 2.
                        AccRefusal = FtPerPt(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example: factor 2.25 gives a fraction of 0.5, so the result is 53 - (53
                        ' - 44) * 0.5 = 48.5.
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = FtPerPt(2) - ((FtPerPt(2) - FtPerPt(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example: factor 2.75 gives 0.5, so the result is 44 - (44 - 36) * 0.5 =
                        ' 40.
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = FtPerPt(3) - ((FtPerPt(3) - FtPerPt(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example: factor 3.25 gives 0.5, so the result is 36 - (36 - 30) * 0.5 =
                        ' 33.
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = FtPerPt(4) - ((FtPerPt(4) - FtPerPt(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example: factor 3.75 gives 0.5, so the result is 30 - (30 - 25) * 0.5 =
                        ' 27.5.
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = FtPerPt(5) - ((FtPerPt(5) - FtPerPt(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        ' Returns 25. Any factor even slightly above 4 matches nothing in this
                        ' block and the call returns 0, so callers must keep afterburner factors
                        ' at or below 4.
                        AccRefusal = FtPerPt(6)
                    End If
                ElseIf GrossWt > 18 And GrossWt < 20 Then
                    ' This is the weight fraction between the 18 and 20 rows. The first gap is
                    ' only 2 thousand wide, so the divisor is 2 here and 4 in every later gap.
                    ' Example: 19000 gives (19 - 18) / 2 = 0.5.
                    TEMP1 = (GrossWt - 18) / 2
                    ' At factor 1 the two blended entries are both 88, so the weight fraction has
                    ' no effect here.
                    If TOFactor = 1 Then
                        ' On a factor column only the weight needs interpolating. At factor 1 the
                        ' 18 and 20 rows both hold 88, so every weight in this span gives 88.
                        AccRefusal = FtPerPt(0) - ((FtPerPt(0) - FtPerPt1(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        TEMP = FtPerPt(0) - ((FtPerPt(0) - FtPerPt1(0)) * TEMP1)
                        ' TEMP1 is reused here. On the right-hand side it still holds the weight
                        ' fraction set at the top of this block. Only after this assignment does
                        ' it become the interpolated value for the upper factor column. TEMP must
                        ' be computed first, on the line above, while the fraction is intact.
                        ' Swapping the two lines would scale the weight difference by a chart
                        ' value instead of a 0 to 1 fraction.
                        TEMP1 = FtPerPt(1) - ((FtPerPt(1) - FtPerPt1(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        ' This is a bilinear result: two weight blends, one per neighbouring
                        ' column, then one blend across the factor gap. Example at 19000 and
                        ' factor 1.25: the fraction is 0.5, TEMP = 88 - (88 - 88) * 0.5 = 88,
                        ' TEMP1 = 68 - (68 - 66) * 0.5 = 67, Interpol = 0.5, and the result is 88
                        ' - (88 - 67) * 0.5 = 77.5.
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        ' At a column value only the weight blend is used. This equals the limit
                        ' of the two neighbouring factor branches, so the result stays continuous
                        ' at factor 1.5.
                        AccRefusal = FtPerPt(1) - ((FtPerPt(1) - FtPerPt1(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 19000 and factor 1.75: TEMP = 68 - (68 - 66) * 0.5 = 67. The
                        ' next line gives TEMP1 = 53 - (53 - 51) * 0.5 = 52, and the result is 67
                        ' - (67 - 52) * 0.5 = 59.5.
                        TEMP = FtPerPt(1) - ((FtPerPt(1) - FtPerPt1(1)) * TEMP1)
                        TEMP1 = FtPerPt(2) - ((FtPerPt(2) - FtPerPt1(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        ' Example at 19000 and factor 2: 53 - (53 - 51) * 0.5 = 52.
                        AccRefusal = FtPerPt(2) - ((FtPerPt(2) - FtPerPt1(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 19000 and factor 2.25: TEMP = 52 and TEMP1 = 44 - (44 - 42) *
                        ' 0.5 = 43. The result is 52 - (52 - 43) * 0.5 = 47.5.
                        TEMP = FtPerPt(2) - ((FtPerPt(2) - FtPerPt1(2)) * TEMP1)
                        TEMP1 = FtPerPt(3) - ((FtPerPt(3) - FtPerPt1(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        ' Example at 19000: 44 - (44 - 42) * 0.5 = 43. This is also the TEMP1
                        ' value the 2.25 branch reaches just below this column.
                        AccRefusal = FtPerPt(3) - ((FtPerPt(3) - FtPerPt1(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 19000 and factor 2.75: TEMP = 43 and TEMP1 = 36 - (36 - 34) *
                        ' 0.5 = 35. The result is 43 - (43 - 35) * 0.5 = 39.
                        TEMP = FtPerPt(3) - ((FtPerPt(3) - FtPerPt1(3)) * TEMP1)
                        TEMP1 = FtPerPt(4) - ((FtPerPt(4) - FtPerPt1(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        ' Example at 19000: 36 - (36 - 34) * 0.5 = 35.
                        AccRefusal = FtPerPt(4) - ((FtPerPt(4) - FtPerPt1(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 19000 and factor 3.25: TEMP = 35 and TEMP1 = 30 - (30 - 28) *
                        ' 0.5 = 29. The result is 32.
                        TEMP = FtPerPt(4) - ((FtPerPt(4) - FtPerPt1(4)) * TEMP1)
                        TEMP1 = FtPerPt(5) - ((FtPerPt(5) - FtPerPt1(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        ' Example at 19000: 30 - (30 - 28) * 0.5 = 29.
                        AccRefusal = FtPerPt(5) - ((FtPerPt(5) - FtPerPt1(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 19000 and factor 3.75: TEMP = 29 and TEMP1 = 25 - (25 - 23) *
                        ' 0.5 = 24. The result is 29 - (29 - 24) * 0.5 = 26.5.
                        TEMP = FtPerPt(5) - ((FtPerPt(5) - FtPerPt1(5)) * TEMP1)
                        TEMP1 = FtPerPt(6) - ((FtPerPt(6) - FtPerPt1(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        ' Factor 4 is the last afterburner column. Above it nothing matches and
                        ' the result is 0.
                        AccRefusal = FtPerPt(6) - ((FtPerPt(6) - FtPerPt1(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 20 Then
                    ' This is the exact 20 row, so only the factor needs interpolating, and only
                    ' FtPerPt1 is read.
                    If TOFactor = 1 Then
                        ' Returns 88. This matches the 18 to 20 span at factor 1, which is flat at
                        ' 88, so weight makes no difference at this column up to 20000.
                        AccRefusal = FtPerPt1(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 20 row gives 88 - (88 - 66) * 0.5 = 77.
                        AccRefusal = FtPerPt1(0) - ((FtPerPt1(0) - FtPerPt1(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt1(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 66 - (66 - 51) * 0.5 = 58.5.
                        AccRefusal = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt1(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt1(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 51 - (51 - 42) * 0.5 = 46.5.
                        AccRefusal = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt1(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt1(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 42 - (42 - 34) * 0.5 = 38.
                        AccRefusal = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt1(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt1(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 34 - (34 - 28) * 0.5 = 31.
                        AccRefusal = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt1(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt1(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 28 - (28 - 23) * 0.5 = 25.5.
                        AccRefusal = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt1(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        ' Returns 23. Above factor 4 nothing matches.
                        AccRefusal = FtPerPt1(6)
                    End If
                ElseIf GrossWt > 20 And GrossWt < 24 Then
                    ' From 20 upward the rows are 4 thousand apart, so the divisor is 4 here and
                    ' in every later weight span. Example: 22000 gives (22 - 20) / 4 = 0.5.
                    TEMP1 = (GrossWt - 20) / 4
                    If TOFactor = 1 Then
                        ' Example at 22000: 88 - (88 - 84) * 0.5 = 86.
                        AccRefusal = FtPerPt1(0) - ((FtPerPt1(0) - FtPerPt2(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        TEMP = FtPerPt1(0) - ((FtPerPt1(0) - FtPerPt2(0)) * TEMP1)
                        ' The reuse is the same as in the 18 to 20 block. TEMP1 is still the
                        ' weight fraction on the right-hand side, and it becomes the upper-column
                        ' value only after this line.
                        TEMP1 = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt2(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example at 22000 and factor 1.25: TEMP = 88 - (88 - 84) * 0.5 = 86,
                        ' TEMP1 = 66 - (66 - 62.5) * 0.5 = 64.25, Interpol = 0.5. The result is 86
                        ' - (86 - 64.25) * 0.5 = 75.125.
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        ' Example at 22000: 66 - (66 - 62.5) * 0.5 = 64.25.
                        AccRefusal = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt2(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 22000 and factor 1.75: TEMP = 64.25 and TEMP1 = 51 - (51 -
                        ' 47.5) * 0.5 = 49.25. The result is 64.25 - 15 * 0.5 = 56.75.
                        TEMP = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt2(1)) * TEMP1)
                        TEMP1 = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt2(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        ' Example at 22000: 51 - (51 - 47.5) * 0.5 = 49.25.
                        AccRefusal = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt2(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 22000 and factor 2.25: TEMP = 49.25 and TEMP1 = 42 - (42 -
                        ' 38) * 0.5 = 40. The result is 49.25 - 9.25 * 0.5 = 44.625.
                        TEMP = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt2(2)) * TEMP1)
                        TEMP1 = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt2(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt2(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 22000 and factor 2.75: TEMP = 40 and TEMP1 = 34 - (34 - 32) *
                        ' 0.5 = 33. The result is 36.5.
                        TEMP = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt2(3)) * TEMP1)
                        TEMP1 = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt2(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt2(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 22000 and factor 3.25: TEMP = 33 and TEMP1 = 28 - (28 - 26) *
                        ' 0.5 = 27. The result is 30.
                        TEMP = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt2(4)) * TEMP1)
                        TEMP1 = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt2(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt2(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 22000 and factor 3.75: TEMP = 27 and TEMP1 = 23 - (23 - 20) *
                        ' 0.5 = 21.5. The result is 24.25.
                        TEMP = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt2(5)) * TEMP1)
                        TEMP1 = FtPerPt1(6) - ((FtPerPt1(6) - FtPerPt2(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        ' Example at 22000: 23 - (23 - 20) * 0.5 = 21.5.
                        AccRefusal = FtPerPt1(6) - ((FtPerPt1(6) - FtPerPt2(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 24 Then
                    ' This is the exact 24 row, read from FtPerPt2 alone.
                    If TOFactor = 1 Then
                        ' Returns 84. This is what the 20 to 24 span approaches at factor 1 as the
                        ' weight nears 24000.
                        AccRefusal = FtPerPt2(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 24 row gives 84 - (84 - 62.5) * 0.5 = 73.25.
                        AccRefusal = FtPerPt2(0) - ((FtPerPt2(0) - FtPerPt2(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt2(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 62.5 - (62.5 - 47.5) * 0.5 = 55.
                        AccRefusal = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt2(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt2(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 47.5 - (47.5 - 38) * 0.5 = 42.75.
                        AccRefusal = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt2(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt2(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 38 - (38 - 32) * 0.5 = 35.
                        AccRefusal = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt2(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt2(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 32 - (32 - 26) * 0.5 = 29.
                        AccRefusal = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt2(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt2(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 26 - (26 - 20) * 0.5 = 23.
                        AccRefusal = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt2(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt2(6)
                    End If
                ElseIf GrossWt > 24 And GrossWt < 28 Then
                    ' This is the fraction between the 24 and 28 rows, FtPerPt2 and FtPerPt3.
                    ' Example: 26000 gives 0.5.
                    TEMP1 = (GrossWt - 24) / 4
                    If TOFactor = 1 Then
                        ' Example at 26000: 84 - (84 - 80) * 0.5 = 82.
                        AccRefusal = FtPerPt2(0) - ((FtPerPt2(0) - FtPerPt3(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        TEMP = FtPerPt2(0) - ((FtPerPt2(0) - FtPerPt3(0)) * TEMP1)
                        ' The fraction is consumed here and then overwritten, so TEMP must already
                        ' hold the lower-column blend.
                        TEMP1 = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt3(1)) * TEMP1)
                        ' Example at 26000 and factor 1.25: TEMP = 82 and TEMP1 = 62.5 - (62.5 -
                        ' 58) * 0.5 = 60.25. The result is 82 - 21.75 * 0.5 = 71.125.
                        Interpol = (TOFactor - 1) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        ' Example at 26000: 62.5 - (62.5 - 58) * 0.5 = 60.25.
                        AccRefusal = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt3(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 26000 and factor 1.75: TEMP = 60.25 and TEMP1 = 47.5 - (47.5
                        ' - 44) * 0.5 = 45.75. The result is 60.25 - 14.5 * 0.5 = 53.
                        TEMP = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt3(1)) * TEMP1)
                        TEMP1 = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt3(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt3(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 26000 and factor 2.25: TEMP = 45.75 and TEMP1 = 38 - (38 -
                        ' 35) * 0.5 = 36.5. The result is 45.75 - 9.25 * 0.5 = 41.125.
                        TEMP = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt3(2)) * TEMP1)
                        TEMP1 = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt3(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt3(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 26000 and factor 2.75: TEMP = 36.5 and TEMP1 = 32 - (32 - 28)
                        ' * 0.5 = 30. The result is 33.25.
                        TEMP = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt3(3)) * TEMP1)
                        TEMP1 = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt3(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt3(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 26000 and factor 3.25: TEMP = 30 and TEMP1 = 26 - (26 - 23) *
                        ' 0.5 = 24.5. The result is 27.25.
                        TEMP = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt3(4)) * TEMP1)
                        TEMP1 = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt3(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt3(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 26000 and factor 3.75: TEMP = 24.5 and TEMP1 = 20 - (20 -
                        ' 17.5) * 0.5 = 18.75. The result is 24.5 - 5.75 * 0.5 = 21.625.
                        TEMP = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt3(5)) * TEMP1)
                        TEMP1 = FtPerPt2(6) - ((FtPerPt2(6) - FtPerPt3(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        ' Example at 26000: 20 - (20 - 17.5) * 0.5 = 18.75.
                        AccRefusal = FtPerPt2(6) - ((FtPerPt2(6) - FtPerPt3(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 28 Then
                    ' This is the exact 28 row, read from FtPerPt3 alone.
                    If TOFactor = 1 Then
                        AccRefusal = FtPerPt3(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 28 row gives 80 - (80 - 58) * 0.5 = 69.
                        AccRefusal = FtPerPt3(0) - ((FtPerPt3(0) - FtPerPt3(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt3(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 58 - (58 - 44) * 0.5 = 51.
                        AccRefusal = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt3(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt3(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 44 - (44 - 35) * 0.5 = 39.5.
                        AccRefusal = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt3(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt3(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 35 - (35 - 28) * 0.5 = 31.5.
                        AccRefusal = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt3(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt3(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 28 - (28 - 23) * 0.5 = 25.5.
                        AccRefusal = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt3(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt3(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 23 - (23 - 17.5) * 0.5 = 20.25.
                        AccRefusal = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt3(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt3(6)
                    End If
                ElseIf GrossWt > 28 And GrossWt < 32 Then
                    ' This is the fraction between the 28 and 32 rows, FtPerPt3 and FtPerPt4.
                    TEMP1 = (GrossWt - 28) / 4
                    If TOFactor = 1 Then
                        ' Example at 29000, where the fraction is (29 - 28) / 4 = 0.25: 80 - (80 -
                        ' 76) * 0.25 = 79.
                        AccRefusal = FtPerPt3(0) - ((FtPerPt3(0) - FtPerPt4(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        ' Example at 29000 and factor 1.25: TEMP = 79 and TEMP1 = 58 - (58 - 56) *
                        ' 0.25 = 57.5. The result is 79 - 21.5 * 0.5 = 68.25.
                        TEMP = FtPerPt3(0) - ((FtPerPt3(0) - FtPerPt4(0)) * TEMP1)
                        TEMP1 = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt4(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt4(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 29000 and factor 1.75: TEMP = 57.5 and TEMP1 = 44 - (44 - 42)
                        ' * 0.25 = 43.5. The result is 57.5 - 14 * 0.5 = 50.5.
                        TEMP = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt4(1)) * TEMP1)
                        TEMP1 = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt4(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt4(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 29000 and factor 2.25: TEMP = 43.5 and TEMP1 = 35 - (35 -
                        ' 32.5) * 0.25 = 34.375. The result is 43.5 - 9.125 * 0.5 = 38.9375.
                        TEMP = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt4(2)) * TEMP1)
                        TEMP1 = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt4(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt4(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 29000 and factor 2.75: TEMP = 34.375 and TEMP1 = 28 - (28 -
                        ' 26) * 0.25 = 27.5. The result is 30.9375.
                        TEMP = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt4(3)) * TEMP1)
                        TEMP1 = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt4(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt4(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 29000 and factor 3.25: TEMP = 27.5 and TEMP1 = 23 - (23 - 20)
                        ' * 0.25 = 22.25. The result is 27.5 - 5.25 * 0.5 = 24.875.
                        TEMP = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt4(4)) * TEMP1)
                        TEMP1 = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt4(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt4(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 29000 and factor 3.75: TEMP = 22.25 and TEMP1 = 17.5 - (17.5
                        ' - 15) * 0.25 = 16.875. The result is 19.5625.
                        TEMP = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt4(5)) * TEMP1)
                        TEMP1 = FtPerPt3(6) - ((FtPerPt3(6) - FtPerPt4(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        ' Example at 29000: 17.5 - (17.5 - 15) * 0.25 = 16.875.
                        AccRefusal = FtPerPt3(6) - ((FtPerPt3(6) - FtPerPt4(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 32 Then
                    ' This is the exact 32 row, read from FtPerPt4 alone.
                    If TOFactor = 1 Then
                        AccRefusal = FtPerPt4(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 32 row gives 76 - (76 - 56) * 0.5 = 66.
                        AccRefusal = FtPerPt4(0) - ((FtPerPt4(0) - FtPerPt4(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt4(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 56 - (56 - 42) * 0.5 = 49.
                        AccRefusal = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt4(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt4(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 42 - (42 - 32.5) * 0.5 = 37.25.
                        AccRefusal = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt4(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt4(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 32.5 - (32.5 - 26) * 0.5 = 29.25.
                        AccRefusal = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt4(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt4(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 26 - (26 - 20) * 0.5 = 23.
                        AccRefusal = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt4(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt4(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 20 - (20 - 15) * 0.5 = 17.5.
                        AccRefusal = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt4(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt4(6)
                    End If
                ElseIf GrossWt > 32 And GrossWt < 36 Then
                    ' This is the fraction between the 32 and 36 rows, FtPerPt4 and FtPerPt5.
                    TEMP1 = (GrossWt - 32) / 4
                    If TOFactor = 1 Then
                        ' Example at 35000, where the fraction is (35 - 32) / 4 = 0.75: 76 - (76 -
                        ' 71) * 0.75 = 72.25.
                        AccRefusal = FtPerPt4(0) - ((FtPerPt4(0) - FtPerPt5(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        ' Example at 35000 and factor 1.25: TEMP = 72.25 and TEMP1 = 56 - (56 -
                        ' 52) * 0.75 = 53. The result is 72.25 - 19.25 * 0.5 = 62.625.
                        TEMP = FtPerPt4(0) - ((FtPerPt4(0) - FtPerPt5(0)) * TEMP1)
                        TEMP1 = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt5(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt5(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 35000 and factor 1.75: TEMP = 53 and TEMP1 = 42 - (42 - 37.5)
                        ' * 0.75 = 38.625. The result is 45.8125.
                        TEMP = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt5(1)) * TEMP1)
                        TEMP1 = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt5(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt5(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 35000 and factor 2.25: TEMP = 38.625 and TEMP1 = 32.5 - (32.5
                        ' - 29) * 0.75 = 29.875. The result is 34.25.
                        TEMP = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt5(2)) * TEMP1)
                        TEMP1 = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt5(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt5(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 35000 and factor 2.75: TEMP = 29.875 and TEMP1 = 26 - (26 -
                        ' 23) * 0.75 = 23.75. The result is 26.8125.
                        TEMP = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt5(3)) * TEMP1)
                        TEMP1 = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt5(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt5(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 35000 and factor 3.25: TEMP = 23.75 and TEMP1 = 20 - (20 -
                        ' 17.5) * 0.75 = 18.125. The result is 20.9375.
                        TEMP = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt5(4)) * TEMP1)
                        TEMP1 = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt5(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt5(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 35000 and factor 3.75: TEMP = 18.125 and TEMP1 = 15 - (15 -
                        ' 12.5) * 0.75 = 13.125. The result is 15.625.
                        TEMP = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt5(5)) * TEMP1)
                        TEMP1 = FtPerPt4(6) - ((FtPerPt4(6) - FtPerPt5(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        ' Example at 35000: 15 - (15 - 12.5) * 0.75 = 13.125.
                        AccRefusal = FtPerPt4(6) - ((FtPerPt4(6) - FtPerPt5(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 36 Then
                    ' This is the exact 36 row, read from FtPerPt5 alone.
                    If TOFactor = 1 Then
                        AccRefusal = FtPerPt5(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 36 row gives 71 - (71 - 52) * 0.5 = 61.5.
                        AccRefusal = FtPerPt5(0) - ((FtPerPt5(0) - FtPerPt5(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt5(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 52 - (52 - 37.5) * 0.5 = 44.75.
                        AccRefusal = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt5(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt5(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 37.5 - (37.5 - 29) * 0.5 = 33.25.
                        AccRefusal = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt5(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt5(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 29 - (29 - 23) * 0.5 = 26.
                        AccRefusal = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt5(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt5(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 23 - (23 - 17.5) * 0.5 = 20.25.
                        AccRefusal = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt5(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt5(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 17.5 - (17.5 - 12.5) * 0.5 = 15.
                        AccRefusal = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt5(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt5(6)
                    End If
                ElseIf GrossWt > 36 And GrossWt < 40 Then
                    ' This is the fraction between the 36 and 40 rows, FtPerPt5 and FtPerPt6.
                    TEMP1 = (GrossWt - 36) / 4
                    If TOFactor = 1 Then
                        ' Example at 38000, where the fraction is 0.5: 71 - (71 - 66) * 0.5 =
                        ' 68.5.
                        AccRefusal = FtPerPt5(0) - ((FtPerPt5(0) - FtPerPt6(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        ' Example at 38000 and factor 1.25: TEMP = 68.5 and TEMP1 = 52 - (52 -
                        ' 47.5) * 0.5 = 49.75. The result is 68.5 - 18.75 * 0.5 = 59.125.
                        TEMP = FtPerPt5(0) - ((FtPerPt5(0) - FtPerPt6(0)) * TEMP1)
                        TEMP1 = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt6(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt6(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 38000 and factor 1.75: TEMP = 49.75 and TEMP1 = 37.5 - (37.5
                        ' - 34) * 0.5 = 35.75. The result is 42.75.
                        TEMP = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt6(1)) * TEMP1)
                        TEMP1 = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt6(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt6(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 38000 and factor 2.25: TEMP = 35.75 and TEMP1 = 29 - (29 -
                        ' 26) * 0.5 = 27.5. The result is 31.625.
                        TEMP = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt6(2)) * TEMP1)
                        TEMP1 = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt6(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt6(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 38000 and factor 2.75: TEMP = 27.5 and TEMP1 = 23 - (23 - 20)
                        ' * 0.5 = 21.5. The result is 24.5.
                        TEMP = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt6(3)) * TEMP1)
                        TEMP1 = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt6(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt6(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 38000 and factor 3.25: TEMP = 21.5 and TEMP1 = 17.5 - (17.5 -
                        ' 15) * 0.5 = 16.25. The result is 18.875.
                        TEMP = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt6(4)) * TEMP1)
                        TEMP1 = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt6(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt6(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 38000 and factor 3.75: TEMP = 16.25 and TEMP1 = 12.5 - (12.5
                        ' - 10) * 0.5 = 11.25. The result is 13.75.
                        TEMP = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt6(5)) * TEMP1)
                        TEMP1 = FtPerPt5(6) - ((FtPerPt5(6) - FtPerPt6(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt5(6) - ((FtPerPt5(6) - FtPerPt6(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 40 Then
                    ' This is the exact 40 row, read from FtPerPt6 alone.
                    If TOFactor = 1 Then
                        AccRefusal = FtPerPt6(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 40 row gives 66 - (66 - 47.5) * 0.5 = 56.75.
                        AccRefusal = FtPerPt6(0) - ((FtPerPt6(0) - FtPerPt6(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt6(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 47.5 - (47.5 - 34) * 0.5 = 40.75.
                        AccRefusal = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt6(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt6(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 34 - (34 - 26) * 0.5 = 30.
                        AccRefusal = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt6(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt6(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 26 - (26 - 20) * 0.5 = 23.
                        AccRefusal = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt6(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt6(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 20 - (20 - 15) * 0.5 = 17.5.
                        AccRefusal = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt6(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt6(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 15 - (15 - 10) * 0.5 = 12.5.
                        AccRefusal = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt6(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt6(6)
                    End If
                ElseIf GrossWt > 40 And GrossWt < 44 Then
                    ' This is the fraction between the 40 and 44 rows, FtPerPt6 and FtPerPt7.
                    TEMP1 = (GrossWt - 40) / 4
                    If TOFactor = 1 Then
                        ' Example at 41000, where the fraction is 0.25: 66 - (66 - 62) * 0.25 =
                        ' 65.
                        AccRefusal = FtPerPt6(0) - ((FtPerPt6(0) - FtPerPt7(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        ' Example at 41000 and factor 1.25: TEMP = 65 and TEMP1 = 47.5 - (47.5 -
                        ' 43) * 0.25 = 46.375. The result is 65 - 18.625 * 0.5 = 55.6875.
                        TEMP = FtPerPt6(0) - ((FtPerPt6(0) - FtPerPt7(0)) * TEMP1)
                        TEMP1 = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt7(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt7(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 41000 and factor 1.75: TEMP = 46.375 and TEMP1 = 34 - (34 -
                        ' 31) * 0.25 = 33.25. The result is 39.8125.
                        TEMP = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt7(1)) * TEMP1)
                        TEMP1 = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt7(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt7(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 41000 and factor 2.25: TEMP = 33.25 and TEMP1 = 26 - (26 -
                        ' 22.5) * 0.25 = 25.125. The result is 29.1875.
                        TEMP = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt7(2)) * TEMP1)
                        TEMP1 = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt7(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt7(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 41000 and factor 2.75: TEMP = 25.125 and TEMP1 = 20 - (20 -
                        ' 17) * 0.25 = 19.25. The result is 22.1875.
                        TEMP = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt7(3)) * TEMP1)
                        TEMP1 = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt7(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt7(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 41000 and factor 3.25: TEMP = 19.25 and TEMP1 = 15 - (15 -
                        ' 12) * 0.25 = 14.25. The result is 16.75.
                        TEMP = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt7(4)) * TEMP1)
                        TEMP1 = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt7(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt7(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 41000 and factor 3.75: TEMP = 14.25 and TEMP1 = 10 - (10 -
                        ' 7.5) * 0.25 = 9.375. The result is 11.8125.
                        TEMP = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt7(5)) * TEMP1)
                        TEMP1 = FtPerPt6(6) - ((FtPerPt6(6) - FtPerPt7(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt6(6) - ((FtPerPt6(6) - FtPerPt7(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 44 Then
                    ' This is the exact 44 row, read from FtPerPt7 alone.
                    If TOFactor = 1 Then
                        AccRefusal = FtPerPt7(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 44 row gives 62 - (62 - 43) * 0.5 = 52.5.
                        AccRefusal = FtPerPt7(0) - ((FtPerPt7(0) - FtPerPt7(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt7(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 43 - (43 - 31) * 0.5 = 37.
                        AccRefusal = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt7(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt7(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 31 - (31 - 22.5) * 0.5 = 26.75.
                        AccRefusal = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt7(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt7(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 22.5 - (22.5 - 17) * 0.5 = 19.75.
                        AccRefusal = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt7(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt7(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 17 - (17 - 12) * 0.5 = 14.5.
                        AccRefusal = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt7(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt7(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 12 - (12 - 7.5) * 0.5 = 9.75.
                        AccRefusal = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt7(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        AccRefusal = FtPerPt7(6)
                    End If
                ElseIf GrossWt > 44 And GrossWt < 48 Then
                    ' This is the fraction between the 44 and 48 rows, FtPerPt7 and FtPerPt8.
                    TEMP1 = (GrossWt - 44) / 4
                    If TOFactor = 1 Then
                        ' Example at 47000, where the fraction is (47 - 44) / 4 = 0.75: 62 - (62 -
                        ' 56) * 0.75 = 57.5.
                        AccRefusal = FtPerPt7(0) - ((FtPerPt7(0) - FtPerPt8(0)) * TEMP1)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        TEMP = FtPerPt7(0) - ((FtPerPt7(0) - FtPerPt8(0)) * TEMP1)
                        TEMP1 = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt8(1)) * TEMP1)
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example at 46000 and factor 1.25: the fraction is 0.5, TEMP = 62 - (62 -
                        ' 56) * 0.5 = 59, TEMP1 = 43 - (43 - 39) * 0.5 = 41. The result is 59 -
                        ' (59 - 41) * 0.5 = 50.
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 1.5 Then
                        ' Example at 47000: 43 - (43 - 39) * 0.75 = 40.
                        AccRefusal = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt8(1)) * TEMP1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        ' Example at 47000 and factor 1.75: TEMP = 40 and TEMP1 = 31 - (31 - 27) *
                        ' 0.75 = 28. The result is 40 - 12 * 0.5 = 34.
                        TEMP = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt8(1)) * TEMP1)
                        TEMP1 = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt8(2)) * TEMP1)
                        Interpol = (TOFactor - 1.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt8(2)) * TEMP1)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        ' Example at 47000 and factor 2.25: TEMP = 28 and TEMP1 = 22.5 - (22.5 -
                        ' 19) * 0.75 = 19.875. The result is 23.9375.
                        TEMP = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt8(2)) * TEMP1)
                        TEMP1 = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt8(3)) * TEMP1)
                        Interpol = (TOFactor - 2) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt8(3)) * TEMP1)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        ' Example at 47000 and factor 2.75: TEMP = 19.875 and TEMP1 = 17 - (17 -
                        ' 13) * 0.75 = 14. The result is 16.9375.
                        TEMP = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt8(3)) * TEMP1)
                        TEMP1 = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt8(4)) * TEMP1)
                        Interpol = (TOFactor - 2.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt8(4)) * TEMP1)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        ' Example at 47000 and factor 3.25: TEMP = 14 and TEMP1 = 12 - (12 - 8) *
                        ' 0.75 = 9. The result is 11.5.
                        TEMP = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt8(4)) * TEMP1)
                        TEMP1 = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt8(5)) * TEMP1)
                        Interpol = (TOFactor - 3) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt8(5)) * TEMP1)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        ' Example at 47000 and factor 3.75: TEMP = 9 and TEMP1 = 7.5 - (7.5 - 4) *
                        ' 0.75 = 4.875. The result is 6.9375.
                        TEMP = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt8(5)) * TEMP1)
                        TEMP1 = FtPerPt7(6) - ((FtPerPt7(6) - FtPerPt8(6)) * TEMP1)
                        Interpol = (TOFactor - 3.5) / 0.5
                        AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                    ElseIf TOFactor = 4 Then
                        ' Example at 47000: 7.5 - (7.5 - 4) * 0.75 = 4.875.
                        AccRefusal = FtPerPt7(6) - ((FtPerPt7(6) - FtPerPt8(6)) * TEMP1)
                    End If
                ElseIf GrossWt = 48 Then
                    ' 48 is the heaviest row, with nothing above it to blend towards. Any weight
                    ' above 48 thousand returns 0.
                    If TOFactor = 1 Then
                        ' Returns 56. This is the value the 44 to 48 span reaches at factor 1 as
                        ' the weight nears 48000.
                        AccRefusal = FtPerPt8(0)
                    ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                        Interpol = (TOFactor - 1) / 0.5
                        ' Example: factor 1.25 on the 48 row gives 56 - (56 - 39) * 0.5 = 47.5.
                        AccRefusal = FtPerPt8(0) - ((FtPerPt8(0) - FtPerPt8(1)) * Interpol)
                    ElseIf TOFactor = 1.5 Then
                        AccRefusal = FtPerPt8(1)
                    ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                        Interpol = (TOFactor - 1.5) / 0.5
                        ' Example: factor 1.75 gives 39 - (39 - 27) * 0.5 = 33.
                        AccRefusal = FtPerPt8(1) - ((FtPerPt8(1) - FtPerPt8(2)) * Interpol)
                    ElseIf TOFactor = 2 Then
                        AccRefusal = FtPerPt8(2)
                    ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                        Interpol = (TOFactor - 2) / 0.5
                        ' Example: factor 2.25 gives 27 - (27 - 19) * 0.5 = 23.
                        AccRefusal = FtPerPt8(2) - ((FtPerPt8(2) - FtPerPt8(3)) * Interpol)
                    ElseIf TOFactor = 2.5 Then
                        AccRefusal = FtPerPt8(3)
                    ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                        Interpol = (TOFactor - 2.5) / 0.5
                        ' Example: factor 2.75 gives 19 - (19 - 13) * 0.5 = 16.
                        AccRefusal = FtPerPt8(3) - ((FtPerPt8(3) - FtPerPt8(4)) * Interpol)
                    ElseIf TOFactor = 3 Then
                        AccRefusal = FtPerPt8(4)
                    ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                        Interpol = (TOFactor - 3) / 0.5
                        ' Example: factor 3.25 gives 13 - (13 - 8) * 0.5 = 10.5.
                        AccRefusal = FtPerPt8(4) - ((FtPerPt8(4) - FtPerPt8(5)) * Interpol)
                    ElseIf TOFactor = 3.5 Then
                        AccRefusal = FtPerPt8(5)
                    ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                        Interpol = (TOFactor - 3.5) / 0.5
                        ' Example: factor 3.75 gives 8 - (8 - 4) * 0.5 = 6.
                        AccRefusal = FtPerPt8(5) - ((FtPerPt8(5) - FtPerPt8(6)) * Interpol)
                    ElseIf TOFactor = 4 Then
                        ' Returns 4, the heaviest and highest-factor corner of the afterburner
                        ' chart.
                        AccRefusal = FtPerPt8(6)
                    End If
                End If
            ElseIf AB = False Then

            ' Without afterburner the first column is factor 2. Any factor below 2 or above 7
            ' therefore returns 0 from every weight block in this section. The weight rows and
            ' their 2 and 4 thousand gaps are the same as in the afterburner section.
            If GrossWt = 18 Then ' INTERPOLATION OF GS AND TOFACTOR

                If TOFactor = 2 Then
                    ' Returns 98, the largest entry in either chart. So no in-range call returns
                    ' more than 98.
                    AccRefusal = FtPerPt(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' The first two gaps, 2 to 2.5 and 2.5 to 3, are half a unit wide. So the
                    ' distance past the lower column is divided by 0.5 to give a 0 to 1 fraction.
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 18 row gives 98 - (98 - 83) * 0.5 = 90.5.
                    AccRefusal = FtPerPt(0) - ((FtPerPt(0) - FtPerPt(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 83 - (83 - 72) * 0.5 = 77.5.
                    AccRefusal = FtPerPt(1) - ((FtPerPt(1) - FtPerPt(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' From 3 upward the columns are a whole unit apart, so the distance past the
                    ' lower column is already the 0 to 1 fraction and needs no division. Example:
                    ' factor 3.5 gives Interpol = 0.5 and 72 - (72 - 57) * 0.5 = 64.5.
                    Interpol = (TOFactor - 3)
                    AccRefusal = FtPerPt(2) - ((FtPerPt(2) - FtPerPt(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = (TOFactor - 4)
                    ' Example: factor 4.5 gives 57 - (57 - 46) * 0.5 = 51.5.
                    AccRefusal = FtPerPt(3) - ((FtPerPt(3) - FtPerPt(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 46 - (46 - 37) * 0.5 = 41.5.
                    AccRefusal = FtPerPt(4) - ((FtPerPt(4) - FtPerPt(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 37 - (37 - 30) * 0.5 = 33.5.
                    AccRefusal = FtPerPt(5) - ((FtPerPt(5) - FtPerPt(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    ' Factor 7 is the last military column.
                    AccRefusal = FtPerPt(6)
                End If

            ElseIf GrossWt > 18 And GrossWt < 20 Then
                ' This is the weight fraction across the 2-thousand gap between the 18 and 20
                ' rows. TEMP1 keeps it only until a between-column branch overwrites it.
                TEMP1 = (GrossWt - 18) / 2
                If TOFactor = 2 Then
                    ' Example at 19000: 98 - (98 - 95) * 0.5 = 96.5.
                    AccRefusal = FtPerPt(0) - ((FtPerPt(0) - FtPerPt1(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    TEMP = FtPerPt(0) - ((FtPerPt(0) - FtPerPt1(0)) * TEMP1)
                    ' TEMP is computed from the fraction first. This line then consumes the
                    ' fraction and replaces it with the upper-column value, so the two lines must
                    ' stay in this order.
                    TEMP1 = FtPerPt(1) - ((FtPerPt(1) - FtPerPt1(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example at 19000 and factor 2.25: TEMP = 96.5 and TEMP1 = 83 - (83 - 80) *
                    ' 0.5 = 81.5. The result is 96.5 - 15 * 0.5 = 89.
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt(1) - ((FtPerPt(1) - FtPerPt1(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 19000 and factor 2.75: TEMP = 81.5 and TEMP1 = 72 - (72 - 68) *
                    ' 0.5 = 70. The result is 75.75.
                    TEMP = FtPerPt(1) - ((FtPerPt(1) - FtPerPt1(1)) * TEMP1)
                    TEMP1 = FtPerPt(2) - ((FtPerPt(2) - FtPerPt1(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt(2) - ((FtPerPt(2) - FtPerPt1(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 19000 and factor 3.5: TEMP = 70 and TEMP1 = 57 - (57 - 53) * 0.5
                    ' = 55. Interpol is 0.5, so the result is 62.5.
                    TEMP = FtPerPt(2) - ((FtPerPt(2) - FtPerPt1(2)) * TEMP1)
                    TEMP1 = FtPerPt(3) - ((FtPerPt(3) - FtPerPt1(3)) * TEMP1)
                    ' The column gap is a whole unit here, so Interpol is the plain distance past
                    ' 3. By now the weight fraction has already been used up in TEMP and TEMP1.
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt(3) - ((FtPerPt(3) - FtPerPt1(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 19000 and factor 4.5: TEMP = 55 and TEMP1 = 46 - (46 - 42) * 0.5
                    ' = 44. The result is 49.5.
                    TEMP = FtPerPt(3) - ((FtPerPt(3) - FtPerPt1(3)) * TEMP1)
                    TEMP1 = FtPerPt(4) - ((FtPerPt(4) - FtPerPt1(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt(4) - ((FtPerPt(4) - FtPerPt1(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 19000 and factor 5.5: TEMP = 44 and TEMP1 = 37 - (37 - 33) * 0.5
                    ' = 35. The result is 39.5.
                    TEMP = FtPerPt(4) - ((FtPerPt(4) - FtPerPt1(4)) * TEMP1)
                    TEMP1 = FtPerPt(5) - ((FtPerPt(5) - FtPerPt1(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt(5) - ((FtPerPt(5) - FtPerPt1(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 19000 and factor 6.5: TEMP = 35 and TEMP1 = 30 - (30 - 27) * 0.5
                    ' = 28.5. The result is 31.75.
                    TEMP = FtPerPt(5) - ((FtPerPt(5) - FtPerPt1(5)) * TEMP1)
                    TEMP1 = FtPerPt(6) - ((FtPerPt(6) - FtPerPt1(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    ' Factor 7 is the last column. Above it nothing matches and the result is 0.
                    AccRefusal = FtPerPt(6) - ((FtPerPt(6) - FtPerPt1(6)) * TEMP1)
                End If
            ElseIf GrossWt = 20 Then
                ' This is the exact 20 row, read from FtPerPt1 alone with the military column
                ' spacing.
                If TOFactor = 2 Then
                    ' Returns 95. Every military branch tests factors from 2 to 7, so a factor of
                    ' 1 to 2 that is valid with afterburner returns 0 here.
                    AccRefusal = FtPerPt1(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 20 row gives 95 - (95 - 80) * 0.5 = 87.5.
                    AccRefusal = FtPerPt1(0) - ((FtPerPt1(0) - FtPerPt1(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt1(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 80 - (80 - 68) * 0.5 = 74.
                    AccRefusal = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt1(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt1(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = (TOFactor - 3)
                    ' Example: factor 3.5 gives Interpol 0.5 and 68 - (68 - 53) * 0.5 = 60.5.
                    AccRefusal = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt1(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt1(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 53 - (53 - 42) * 0.5 = 47.5.
                    AccRefusal = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt1(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt1(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 42 - (42 - 33) * 0.5 = 37.5.
                    AccRefusal = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt1(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt1(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 33 - (33 - 27) * 0.5 = 30.
                    AccRefusal = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt1(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt1(6)
                End If
            ElseIf GrossWt > 20 And GrossWt < 24 Then
                ' This is the fraction between the 20 and 24 rows across a 4-thousand gap.
                ' Example: 22000 gives 0.5.
                TEMP1 = (GrossWt - 20) / 4
                If TOFactor = 2 Then
                    ' Example at 22000: 95 - (95 - 87) * 0.5 = 91.
                    AccRefusal = FtPerPt1(0) - ((FtPerPt1(0) - FtPerPt2(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 22000 and factor 2.25: TEMP = 91 and TEMP1 = 80 - (80 - 73) * 0.5
                    ' = 76.5. The result is 91 - 14.5 * 0.5 = 83.75.
                    TEMP = FtPerPt1(0) - ((FtPerPt1(0) - FtPerPt2(0)) * TEMP1)
                    ' TEMP1 holds the weight fraction only on the right-hand side of this line.
                    TEMP1 = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt2(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt2(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 22000 and factor 2.75: TEMP = 76.5 and TEMP1 = 68 - (68 - 61) *
                    ' 0.5 = 64.5. The result is 70.5.
                    TEMP = FtPerPt1(1) - ((FtPerPt1(1) - FtPerPt2(1)) * TEMP1)
                    TEMP1 = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt2(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt2(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 22000 and factor 3.25: TEMP = 64.5 and TEMP1 = 53 - (53 - 47) *
                    ' 0.5 = 50. Interpol is 0.25, so the result is 64.5 - 14.5 * 0.25 = 60.875.
                    TEMP = FtPerPt1(2) - ((FtPerPt1(2) - FtPerPt2(2)) * TEMP1)
                    TEMP1 = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt2(3)) * TEMP1)
                    ' Whole-unit gap from here on: no division by 0.5.
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt2(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 22000 and factor 4.5: TEMP = 50 and TEMP1 = 42 - (42 - 37) * 0.5
                    ' = 39.5. The result is 44.75.
                    TEMP = FtPerPt1(3) - ((FtPerPt1(3) - FtPerPt2(3)) * TEMP1)
                    TEMP1 = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt2(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt2(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 22000 and factor 5.5: TEMP = 39.5 and TEMP1 = 33 - (33 - 28) *
                    ' 0.5 = 30.5. The result is 35.
                    TEMP = FtPerPt1(4) - ((FtPerPt1(4) - FtPerPt2(4)) * TEMP1)
                    TEMP1 = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt2(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt2(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 22000 and factor 6.5: TEMP = 30.5 and TEMP1 = 27 - (27 - 22) *
                    ' 0.5 = 24.5. The result is 27.5.
                    TEMP = FtPerPt1(5) - ((FtPerPt1(5) - FtPerPt2(5)) * TEMP1)
                    TEMP1 = FtPerPt1(6) - ((FtPerPt1(6) - FtPerPt2(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    ' Example at 22000: 27 - (27 - 22) * 0.5 = 24.5.
                    AccRefusal = FtPerPt1(6) - ((FtPerPt1(6) - FtPerPt2(6)) * TEMP1)
                End If
            ElseIf GrossWt = 24 Then
                ' This is the exact 24 row, read from FtPerPt2 alone.
                If TOFactor = 2 Then
                    AccRefusal = FtPerPt2(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 24 row gives 87 - (87 - 73) * 0.5 = 80.
                    AccRefusal = FtPerPt2(0) - ((FtPerPt2(0) - FtPerPt2(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt2(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 73 - (73 - 61) * 0.5 = 67.
                    AccRefusal = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt2(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt2(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = (TOFactor - 3)
                    ' Example: factor 3.5 gives 61 - (61 - 47) * 0.5 = 54.
                    AccRefusal = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt2(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt2(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 47 - (47 - 37) * 0.5 = 42.
                    AccRefusal = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt2(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt2(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 37 - (37 - 28) * 0.5 = 32.5.
                    AccRefusal = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt2(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt2(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 28 - (28 - 22) * 0.5 = 25.
                    AccRefusal = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt2(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt2(6)
                End If
            ElseIf GrossWt > 24 And GrossWt < 28 Then
                ' This is the fraction between the 24 and 28 rows, FtPerPt2 and FtPerPt3.
                TEMP1 = (GrossWt - 24) / 4
                If TOFactor = 2 Then
                    ' Example at 25000, where the fraction is 0.25: 87 - (87 - 80) * 0.25 = 85.25.
                    AccRefusal = FtPerPt2(0) - ((FtPerPt2(0) - FtPerPt3(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 25000 and factor 2.25: TEMP = 85.25 and TEMP1 = 73 - (73 - 67) *
                    ' 0.25 = 71.5. The result is 85.25 - 13.75 * 0.5 = 78.375.
                    TEMP = FtPerPt2(0) - ((FtPerPt2(0) - FtPerPt3(0)) * TEMP1)
                    TEMP1 = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt3(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt3(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 25000 and factor 2.75: TEMP = 71.5 and TEMP1 = 61 - (61 - 55) *
                    ' 0.25 = 59.5. The result is 65.5.
                    TEMP = FtPerPt2(1) - ((FtPerPt2(1) - FtPerPt3(1)) * TEMP1)
                    TEMP1 = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt3(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt3(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 25000 and factor 3.5: TEMP = 59.5 and TEMP1 = 47 - (47 - 42) *
                    ' 0.25 = 45.75. The result is 52.625.
                    TEMP = FtPerPt2(2) - ((FtPerPt2(2) - FtPerPt3(2)) * TEMP1)
                    TEMP1 = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt3(3)) * TEMP1)
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt3(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 25000 and factor 4.5: TEMP = 45.75 and TEMP1 = 37 - (37 - 32) *
                    ' 0.25 = 35.75. The result is 40.75.
                    TEMP = FtPerPt2(3) - ((FtPerPt2(3) - FtPerPt3(3)) * TEMP1)
                    TEMP1 = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt3(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt3(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 25000 and factor 5.5: TEMP = 35.75 and TEMP1 = 28 - (28 - 24) *
                    ' 0.25 = 27. The result is 31.375.
                    TEMP = FtPerPt2(4) - ((FtPerPt2(4) - FtPerPt3(4)) * TEMP1)
                    TEMP1 = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt3(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt3(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 25000 and factor 6.5: TEMP = 27 and TEMP1 = 22 - (22 - 18) * 0.25
                    ' = 21. The result is 24.
                    TEMP = FtPerPt2(5) - ((FtPerPt2(5) - FtPerPt3(5)) * TEMP1)
                    TEMP1 = FtPerPt2(6) - ((FtPerPt2(6) - FtPerPt3(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt2(6) - ((FtPerPt2(6) - FtPerPt3(6)) * TEMP1)
                End If
            ElseIf GrossWt = 28 Then
                ' This is the exact 28 row, read from FtPerPt3 alone.
                If TOFactor = 2 Then
                    AccRefusal = FtPerPt3(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 28 row gives 80 - (80 - 67) * 0.5 = 73.5.
                    AccRefusal = FtPerPt3(0) - ((FtPerPt3(0) - FtPerPt3(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt3(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 67 - (67 - 55) * 0.5 = 61.
                    AccRefusal = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt3(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt3(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = (TOFactor - 3)
                    ' Example: factor 3.5 gives 55 - (55 - 42) * 0.5 = 48.5.
                    AccRefusal = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt3(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt3(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 42 - (42 - 32) * 0.5 = 37.
                    AccRefusal = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt3(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt3(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 32 - (32 - 24) * 0.5 = 28.
                    AccRefusal = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt3(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt3(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 24 - (24 - 18) * 0.5 = 21.
                    AccRefusal = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt3(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt3(6)
                End If
            ElseIf GrossWt > 28 And GrossWt < 32 Then
                ' This is the fraction between the 28 and 32 rows, FtPerPt3 and FtPerPt4.
                TEMP1 = (GrossWt - 28) / 4
                If TOFactor = 2 Then
                    ' Example at 30000: 80 - (80 - 74) * 0.5 = 77.
                    AccRefusal = FtPerPt3(0) - ((FtPerPt3(0) - FtPerPt4(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 30000 and factor 2.25: TEMP = 77 and TEMP1 = 67 - (67 - 62) * 0.5
                    ' = 64.5. The result is 70.75.
                    TEMP = FtPerPt3(0) - ((FtPerPt3(0) - FtPerPt4(0)) * TEMP1)
                    TEMP1 = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt4(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt4(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 30000 and factor 2.75: TEMP = 64.5 and TEMP1 = 55 - (55 - 50) *
                    ' 0.5 = 52.5. The result is 58.5.
                    TEMP = FtPerPt3(1) - ((FtPerPt3(1) - FtPerPt4(1)) * TEMP1)
                    TEMP1 = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt4(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt4(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 30000 and factor 3.5: TEMP = 52.5 and TEMP1 = 42 - (42 - 37) *
                    ' 0.5 = 39.5. The result is 46.
                    TEMP = FtPerPt3(2) - ((FtPerPt3(2) - FtPerPt4(2)) * TEMP1)
                    TEMP1 = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt4(3)) * TEMP1)
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt4(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    TEMP = FtPerPt3(3) - ((FtPerPt3(3) - FtPerPt4(3)) * TEMP1)
                    TEMP1 = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt4(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    ' Example at 30000 and factor 4.5: the fraction is (30 - 28) / 4 = 0.5, TEMP =
                    ' 42 - (42 - 37) * 0.5 = 39.5, TEMP1 = 32 - (32 - 27) * 0.5 = 29.5, Interpol =
                    ' 0.5. The result is 39.5 - (39.5 - 29.5) * 0.5 = 34.5.
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt4(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 30000 and factor 5.5: TEMP = 29.5 and TEMP1 = 24 - (24 - 21) *
                    ' 0.5 = 22.5. The result is 26.
                    TEMP = FtPerPt3(4) - ((FtPerPt3(4) - FtPerPt4(4)) * TEMP1)
                    TEMP1 = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt4(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt4(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 30000 and factor 6.5: TEMP = 22.5 and TEMP1 = 18 - (18 - 15) *
                    ' 0.5 = 16.5. The result is 19.5.
                    TEMP = FtPerPt3(5) - ((FtPerPt3(5) - FtPerPt4(5)) * TEMP1)
                    TEMP1 = FtPerPt3(6) - ((FtPerPt3(6) - FtPerPt4(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt3(6) - ((FtPerPt3(6) - FtPerPt4(6)) * TEMP1)
                End If
            ElseIf GrossWt = 32 Then
                ' This is the exact 32 row, read from FtPerPt4 alone.
                If TOFactor = 2 Then
                    AccRefusal = FtPerPt4(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 32 row gives 74 - (74 - 62) * 0.5 = 68.
                    AccRefusal = FtPerPt4(0) - ((FtPerPt4(0) - FtPerPt4(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt4(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 62 - (62 - 50) * 0.5 = 56.
                    AccRefusal = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt4(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt4(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = TOFactor - 3
                    ' Example: factor 3.5 gives 50 - (50 - 37) * 0.5 = 43.5.
                    AccRefusal = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt4(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt4(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 37 - (37 - 27) * 0.5 = 32.
                    AccRefusal = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt4(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt4(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 27 - (27 - 21) * 0.5 = 24.
                    AccRefusal = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt4(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt4(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 21 - (21 - 15) * 0.5 = 18.
                    AccRefusal = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt4(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt4(6)
                End If
            ElseIf GrossWt > 32 And GrossWt < 36 Then
                ' This is the fraction between the 32 and 36 rows, FtPerPt4 and FtPerPt5.
                TEMP1 = (GrossWt - 32) / 4
                If TOFactor = 2 Then
                    ' Example at 35000, where the fraction is 0.75: 74 - (74 - 68) * 0.75 = 69.5.
                    AccRefusal = FtPerPt4(0) - ((FtPerPt4(0) - FtPerPt5(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 35000 and factor 2.25: TEMP = 69.5 and TEMP1 = 62 - (62 - 57) *
                    ' 0.75 = 58.25. The result is 63.875.
                    TEMP = FtPerPt4(0) - ((FtPerPt4(0) - FtPerPt5(0)) * TEMP1)
                    TEMP1 = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt5(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt5(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 35000 and factor 2.75: TEMP = 58.25 and TEMP1 = 50 - (50 - 45) *
                    ' 0.75 = 46.25. The result is 52.25.
                    TEMP = FtPerPt4(1) - ((FtPerPt4(1) - FtPerPt5(1)) * TEMP1)
                    TEMP1 = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt5(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt5(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 35000 and factor 3.5: TEMP = 46.25 and TEMP1 = 37 - (37 - 33) *
                    ' 0.75 = 34. The result is 40.125.
                    TEMP = FtPerPt4(2) - ((FtPerPt4(2) - FtPerPt5(2)) * TEMP1)
                    TEMP1 = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt5(3)) * TEMP1)
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt5(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 35000 and factor 4.5: TEMP = 34 and TEMP1 = 27 - (27 - 23) * 0.75
                    ' = 24. The result is 29.
                    TEMP = FtPerPt4(3) - ((FtPerPt4(3) - FtPerPt5(3)) * TEMP1)
                    TEMP1 = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt5(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt5(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 35000 and factor 5.5: TEMP = 24 and TEMP1 = 21 - (21 - 17) * 0.75
                    ' = 18. The result is 21.
                    TEMP = FtPerPt4(4) - ((FtPerPt4(4) - FtPerPt5(4)) * TEMP1)
                    TEMP1 = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt5(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt5(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 35000 and factor 6.5: TEMP = 18 and TEMP1 = 15 - (15 - 11) * 0.75
                    ' = 12. The result is 15.
                    TEMP = FtPerPt4(5) - ((FtPerPt4(5) - FtPerPt5(5)) * TEMP1)
                    TEMP1 = FtPerPt4(6) - ((FtPerPt4(6) - FtPerPt5(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt4(6) - ((FtPerPt4(6) - FtPerPt5(6)) * TEMP1)
                End If
            ElseIf GrossWt = 36 Then
                ' This is the exact 36 row, read from FtPerPt5 alone.
                If TOFactor = 2 Then
                    AccRefusal = FtPerPt5(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 36 row gives 68 - (68 - 57) * 0.5 = 62.5.
                    AccRefusal = FtPerPt5(0) - ((FtPerPt5(0) - FtPerPt5(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt5(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 57 - (57 - 45) * 0.5 = 51.
                    AccRefusal = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt5(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt5(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = TOFactor - 3
                    ' Example: factor 3.5 gives 45 - (45 - 33) * 0.5 = 39.
                    AccRefusal = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt5(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt5(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 33 - (33 - 23) * 0.5 = 28.
                    AccRefusal = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt5(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt5(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 23 - (23 - 17) * 0.5 = 20.
                    AccRefusal = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt5(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt5(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 17 - (17 - 11) * 0.5 = 14.
                    AccRefusal = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt5(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt5(6)
                End If
            ElseIf GrossWt > 36 And GrossWt < 40 Then
                ' This is the fraction between the 36 and 40 rows, FtPerPt5 and FtPerPt6.
                TEMP1 = (GrossWt - 36) / 4
                If TOFactor = 2 Then
                    ' Example at 38000: 68 - (68 - 62) * 0.5 = 65.
                    AccRefusal = FtPerPt5(0) - ((FtPerPt5(0) - FtPerPt6(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 38000 and factor 2.25: TEMP = 65 and TEMP1 = 57 - (57 - 52) * 0.5
                    ' = 54.5. The result is 59.75.
                    TEMP = FtPerPt5(0) - ((FtPerPt5(0) - FtPerPt6(0)) * TEMP1)
                    TEMP1 = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt6(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt6(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 38000 and factor 2.75: TEMP = 54.5 and TEMP1 = 45 - (45 - 41) *
                    ' 0.5 = 43. The result is 48.75.
                    TEMP = FtPerPt5(1) - ((FtPerPt5(1) - FtPerPt6(1)) * TEMP1)
                    TEMP1 = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt6(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt6(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 38000 and factor 3.5: TEMP = 43 and TEMP1 = 33 - (33 - 28) * 0.5
                    ' = 30.5. The result is 36.75.
                    TEMP = FtPerPt5(2) - ((FtPerPt5(2) - FtPerPt6(2)) * TEMP1)
                    TEMP1 = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt6(3)) * TEMP1)
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt6(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 38000 and factor 4.5: TEMP = 30.5 and TEMP1 = 23 - (23 - 20) *
                    ' 0.5 = 21.5. The result is 26.
                    TEMP = FtPerPt5(3) - ((FtPerPt5(3) - FtPerPt6(3)) * TEMP1)
                    TEMP1 = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt6(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt6(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 38000 and factor 5.5: TEMP = 21.5 and TEMP1 = 17 - (17 - 13) *
                    ' 0.5 = 15. The result is 18.25.
                    TEMP = FtPerPt5(4) - ((FtPerPt5(4) - FtPerPt6(4)) * TEMP1)
                    TEMP1 = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt6(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt6(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 38000 and factor 6.5: TEMP = 15 and TEMP1 = 11 - (11 - 7) * 0.5 =
                    ' 9. The result is 12.
                    TEMP = FtPerPt5(5) - ((FtPerPt5(5) - FtPerPt6(5)) * TEMP1)
                    TEMP1 = FtPerPt5(6) - ((FtPerPt5(6) - FtPerPt6(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt5(6) - ((FtPerPt5(6) - FtPerPt6(6)) * TEMP1)
                End If
            ElseIf GrossWt = 40 Then
                ' This is the exact 40 row, read from FtPerPt6 alone.
                If TOFactor = 2 Then
                    AccRefusal = FtPerPt6(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 40 row gives 62 - (62 - 52) * 0.5 = 57.
                    AccRefusal = FtPerPt6(0) - ((FtPerPt6(0) - FtPerPt6(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt6(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 52 - (52 - 41) * 0.5 = 46.5.
                    AccRefusal = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt6(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt6(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = TOFactor - 3
                    ' Example: factor 3.5 gives 41 - (41 - 28) * 0.5 = 34.5.
                    AccRefusal = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt6(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt6(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 28 - (28 - 20) * 0.5 = 24.
                    AccRefusal = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt6(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt6(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 20 - (20 - 13) * 0.5 = 16.5.
                    AccRefusal = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt6(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt6(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 13 - (13 - 7) * 0.5 = 10.
                    AccRefusal = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt6(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt6(6)
                End If
            ElseIf GrossWt > 40 And GrossWt < 44 Then
                ' This is the fraction between the 40 and 44 rows, FtPerPt6 and FtPerPt7.
                TEMP1 = (GrossWt - 40) / 4
                If TOFactor = 2 Then
                    ' Example at 42000: 62 - (62 - 57) * 0.5 = 59.5.
                    AccRefusal = FtPerPt6(0) - ((FtPerPt6(0) - FtPerPt7(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 42000 and factor 2.25: TEMP = 59.5 and TEMP1 = 52 - (52 - 47) *
                    ' 0.5 = 49.5. The result is 54.5.
                    TEMP = FtPerPt6(0) - ((FtPerPt6(0) - FtPerPt7(0)) * TEMP1)
                    TEMP1 = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt7(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt7(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 42000 and factor 2.75: TEMP = 49.5 and TEMP1 = 41 - (41 - 36) *
                    ' 0.5 = 38.5. The result is 44.
                    TEMP = FtPerPt6(1) - ((FtPerPt6(1) - FtPerPt7(1)) * TEMP1)
                    TEMP1 = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt7(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt7(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 42000 and factor 3.5: TEMP = 38.5 and TEMP1 = 28 - (28 - 24) *
                    ' 0.5 = 26. The result is 32.25.
                    TEMP = FtPerPt6(2) - ((FtPerPt6(2) - FtPerPt7(2)) * TEMP1)
                    TEMP1 = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt7(3)) * TEMP1)
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt7(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 42000 and factor 4.5: TEMP = 26 and TEMP1 = 20 - (20 - 16) * 0.5
                    ' = 18. The result is 22.
                    TEMP = FtPerPt6(3) - ((FtPerPt6(3) - FtPerPt7(3)) * TEMP1)
                    TEMP1 = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt7(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt7(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 42000 and factor 5.5: TEMP = 18 and TEMP1 = 13 - (13 - 10) * 0.5
                    ' = 11.5. The result is 14.75.
                    TEMP = FtPerPt6(4) - ((FtPerPt6(4) - FtPerPt7(4)) * TEMP1)
                    TEMP1 = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt7(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt7(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' Example at 42000 and factor 6.5: TEMP = 11.5 and TEMP1 = 7 - (7 - 4) * 0.5 =
                    ' 5.5. The result is 8.5.
                    TEMP = FtPerPt6(5) - ((FtPerPt6(5) - FtPerPt7(5)) * TEMP1)
                    TEMP1 = FtPerPt6(6) - ((FtPerPt6(6) - FtPerPt7(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt6(6) - ((FtPerPt6(6) - FtPerPt7(6)) * TEMP1)
                End If
            ElseIf GrossWt = 44 Then
                ' This is the exact 44 row, read from FtPerPt7 alone.
                If TOFactor = 2 Then
                    AccRefusal = FtPerPt7(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 44 row gives 57 - (57 - 47) * 0.5 = 52.
                    AccRefusal = FtPerPt7(0) - ((FtPerPt7(0) - FtPerPt7(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt7(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 47 - (47 - 36) * 0.5 = 41.5.
                    AccRefusal = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt7(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt7(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = TOFactor - 3
                    ' Example: factor 3.5 gives 36 - (36 - 24) * 0.5 = 30.
                    AccRefusal = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt7(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt7(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 24 - (24 - 16) * 0.5 = 20.
                    AccRefusal = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt7(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt7(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 16 - (16 - 10) * 0.5 = 13.
                    AccRefusal = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt7(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt7(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 10 - (10 - 4) * 0.5 = 7.
                    AccRefusal = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt7(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    AccRefusal = FtPerPt7(6)
                End If
            ElseIf GrossWt > 44 And GrossWt < 48 Then
                ' This is the fraction between the 44 and 48 rows, FtPerPt7 and FtPerPt8.
                TEMP1 = (GrossWt - 44) / 4
                If TOFactor = 2 Then
                    ' Example at 45000, where the fraction is 0.25: 57 - (57 - 52) * 0.25 = 55.75.
                    AccRefusal = FtPerPt7(0) - ((FtPerPt7(0) - FtPerPt8(0)) * TEMP1)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' Example at 45000 and factor 2.25: TEMP = 55.75 and TEMP1 = 47 - (47 - 42) *
                    ' 0.25 = 45.75. The result is 50.75.
                    TEMP = FtPerPt7(0) - ((FtPerPt7(0) - FtPerPt8(0)) * TEMP1)
                    TEMP1 = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt8(1)) * TEMP1)
                    Interpol = (TOFactor - 2) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt8(1)) * TEMP1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' Example at 45000 and factor 2.75: TEMP = 45.75 and TEMP1 = 36 - (36 - 32) *
                    ' 0.25 = 35. The result is 40.375.
                    TEMP = FtPerPt7(1) - ((FtPerPt7(1) - FtPerPt8(1)) * TEMP1)
                    TEMP1 = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt8(2)) * TEMP1)
                    Interpol = (TOFactor - 2.5) / 0.5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt8(2)) * TEMP1)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Example at 45000 and factor 3.5: TEMP = 35 and TEMP1 = 24 - (24 - 21) * 0.25
                    ' = 23.25. The result is 29.125.
                    TEMP = FtPerPt7(2) - ((FtPerPt7(2) - FtPerPt8(2)) * TEMP1)
                    TEMP1 = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt8(3)) * TEMP1)
                    Interpol = TOFactor - 3
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt8(3)) * TEMP1)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' Example at 45000 and factor 4.5: TEMP = 23.25 and TEMP1 = 16 - (16 - 12) *
                    ' 0.25 = 15. The result is 19.125.
                    TEMP = FtPerPt7(3) - ((FtPerPt7(3) - FtPerPt8(3)) * TEMP1)
                    TEMP1 = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt8(4)) * TEMP1)
                    Interpol = TOFactor - 4
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt8(4)) * TEMP1)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' Example at 45000 and factor 5.5: TEMP = 15 and TEMP1 = 10 - (10 - 7) * 0.25
                    ' = 9.25. The result is 12.125.
                    TEMP = FtPerPt7(4) - ((FtPerPt7(4) - FtPerPt8(4)) * TEMP1)
                    TEMP1 = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt8(5)) * TEMP1)
                    Interpol = TOFactor - 5
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt8(5)) * TEMP1)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    TEMP = FtPerPt7(5) - ((FtPerPt7(5) - FtPerPt8(5)) * TEMP1)
                    TEMP1 = FtPerPt7(6) - ((FtPerPt7(6) - FtPerPt8(6)) * TEMP1)
                    Interpol = TOFactor - 6
                    ' Example at 46000 and factor 6.5: TEMP = 10 - (10 - 7) * 0.5 = 8.5, TEMP1 = 4
                    ' - (4 - 1) * 0.5 = 2.5. The result is 8.5 - (8.5 - 2.5) * 0.5 = 5.5.
                    AccRefusal = (TEMP - ((TEMP - TEMP1) * Interpol))
                ElseIf TOFactor = 7 Then
                    ' Example at 45000: 4 - (4 - 1) * 0.25 = 3.25.
                    AccRefusal = FtPerPt7(6) - ((FtPerPt7(6) - FtPerPt8(6)) * TEMP1)
                End If
            ElseIf GrossWt = 48 Then
                ' 48 is the heaviest military row. Weights above 48 thousand match no branch and
                ' return 0.
                If TOFactor = 2 Then
                    ' Returns 52. At factor 2 the military chart falls from 98 at 18000 to this
                    ' value at 48000.
                    AccRefusal = FtPerPt8(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    Interpol = (TOFactor - 2) / 0.5
                    ' Example: factor 2.25 on the 48 row gives 52 - (52 - 42) * 0.5 = 47.
                    AccRefusal = FtPerPt8(0) - ((FtPerPt8(0) - FtPerPt8(1)) * Interpol)
                ElseIf TOFactor = 2.5 Then
                    AccRefusal = FtPerPt8(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    Interpol = (TOFactor - 2.5) / 0.5
                    ' Example: factor 2.75 gives 42 - (42 - 32) * 0.5 = 37.
                    AccRefusal = FtPerPt8(1) - ((FtPerPt8(1) - FtPerPt8(2)) * Interpol)
                ElseIf TOFactor = 3 Then
                    AccRefusal = FtPerPt8(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    Interpol = TOFactor - 3
                    ' Example: factor 3.5 gives 32 - (32 - 21) * 0.5 = 26.5.
                    AccRefusal = FtPerPt8(2) - ((FtPerPt8(2) - FtPerPt8(3)) * Interpol)
                ElseIf TOFactor = 4 Then
                    AccRefusal = FtPerPt8(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    Interpol = TOFactor - 4
                    ' Example: factor 4.5 gives 21 - (21 - 12) * 0.5 = 16.5.
                    AccRefusal = FtPerPt8(3) - ((FtPerPt8(3) - FtPerPt8(4)) * Interpol)
                ElseIf TOFactor = 5 Then
                    AccRefusal = FtPerPt8(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    Interpol = TOFactor - 5
                    ' Example: factor 5.5 gives 12 - (12 - 7) * 0.5 = 9.5.
                    AccRefusal = FtPerPt8(4) - ((FtPerPt8(4) - FtPerPt8(5)) * Interpol)
                ElseIf TOFactor = 6 Then
                    AccRefusal = FtPerPt8(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    Interpol = TOFactor - 6
                    ' Example: factor 6.5 gives 7 - (7 - 1) * 0.5 = 4.
                    AccRefusal = FtPerPt8(5) - ((FtPerPt8(5) - FtPerPt8(6)) * Interpol)
                ElseIf TOFactor = 7 Then
                    ' The lowest corner of the military chart holds 1, the smallest entry in
                    ' either chart, so every in-range result is at least 1.
                    AccRefusal = FtPerPt8(6)
                End If
            End If

            End If

    End Function

End Class
