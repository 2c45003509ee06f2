' Looks up a value in one of two hard-coded grids, indexed by gross weight and TOFactor, and
' returns it by bilinear interpolation. AccRefusal first fills nine local row arrays for the table
' that AB selects and scales the weight down by 1000. It then walks a ladder of range tests to
' find the weight band and the TOFactor band that bracket the inputs. Inside a band it blends two
' rows along the weight axis into Tmp1 and Tmp2 and blends those along the TOFactor axis, or reads
' an entry directly where an input sits on a breakpoint. Nothing outlives a call, so calls may
' come in any order, and inputs off the grid leave the result at 0.
Option Strict Off
Option Explicit On
Partial Public Class clsPW229

    ''' <summary>
    ''' Returns the interpolated grid value for the given AB flag, TOFactor and GrossWt. The grid
    ''' covers GrossWt from 18000 to 48000, with TOFactor from 1 to 4 when AB is True or from 2 to
    ''' 7.5 when AB is False. Any other input, including NaN, matches no branch, so the function's
    ''' implicit Double result stays at its default of 0. The smallest entry in either grid is 1,
    ''' and bilinear blending cannot leave the range of its four corner values. A result of 0
    ''' therefore only ever means the inputs were off the grid.
    ''' </summary>
    Public Function AccRefusal(ByVal AB As Boolean, ByVal TOFactor As Double, ByVal GrossWt As Double) As Double
        ' Row for a gross weight of 18 (in thousands). The upper bound of 7 gives eight slots,
        ' indices 0 to 7, one per TOFactor column of the wider table.
        Dim ARBase(7) As Double
        ' Row for weight 20. It sits only two units above the base row, so the band between them
        ' divides its offset by 2, while every other band divides by 4.
        Dim ARInterp1(7) As Double
        ' Row for weight 24. Rows from here on are four units apart. The array names carry no
        ' weight value; the mapping lives only in the band tests further down.
        Dim ARInterp2(7) As Double
        ' Row for weight 28, read by the 24–28 and 28–32 bands and by the exact 28 case.
        Dim ARInterp3(7) As Double
        ' Row for weight 32, read by the 28–32 and 32–36 bands and by the exact 32 case.
        Dim ARInterp4(7) As Double
        ' Row for weight 36, read by the 32–36 and 36–40 bands and by the exact 36 case.
        Dim ARInterp5(7) As Double
        ' Row for weight 40, read by the 36–40 and 40–44 bands and by the exact 40 case.
        Dim ARInterp6(7) As Double
        ' Row for weight 44, read by the 40–44 and 44–48 bands and by the exact 44 case.
        Dim ARInterp7(7) As Double
        ' Row for weight 48, the heaviest row. No band reaches past it, so weights above 48
        ' produce no value.
        Dim ARInterp8(7) As Double

        ' The two tables share the nine row arrays but not their column meaning. When AB is True,
        ' index k stands for TOFactor 1 + 0.5k across seven columns. When AB is False, the eight
        ' columns stand for 2, 2.5, 3, 4, 5, 6, 7 and 7.5, so the spacing widens in the middle.
        If AB = True Then
            ' Weight 18 row for the AB True table. The values fall from 84 at TOFactor 1 to 26 at
            ' TOFactor 4. Every row of both tables falls from left to right in the same way.
            ARBase(0) = 84
            ARBase(1) = 66
            ARBase(2) = 53
            ARBase(3) = 42.5
            ARBase(4) = 35
            ARBase(5) = 30
            ARBase(6) = 26

            ' Weight 20 row. Its first entry equals the base row's 84, so at TOFactor 1 every
            ' weight from 18 to 20 yields 84.
            ARInterp1(0) = 84
            ARInterp1(1) = 65
            ARInterp1(2) = 50.5
            ARInterp1(3) = 40.5
            ARInterp1(4) = 33
            ARInterp1(5) = 28
            ARInterp1(6) = 24

            ' Weight 24 row. Its entries sit 3 to 4 units below the weight 20 row, which sets the
            ' slope the 20–24 band blends along.
            ARInterp2(0) = 81
            ARInterp2(1) = 61
            ARInterp2(2) = 47
            ARInterp2(3) = 37
            ARInterp2(4) = 29.5
            ARInterp2(5) = 25
            ARInterp2(6) = 22

            ' Weight 28 row. Index 0 here is 77, four below the 24 row's 81, so at TOFactor 1 a
            ' weight of 26 gives 79.
            ARInterp3(0) = 77
            ARInterp3(1) = 57
            ARInterp3(2) = 42.5
            ARInterp3(3) = 33
            ARInterp3(4) = 27
            ARInterp3(5) = 22
            ARInterp3(6) = 18

            ' Weight 32 row, spanning 73 at TOFactor 1 down to 15.5 at TOFactor 4.
            ARInterp4(0) = 73
            ARInterp4(1) = 54
            ARInterp4(2) = 40
            ARInterp4(3) = 31
            ARInterp4(4) = 24
            ARInterp4(5) = 19.5
            ARInterp4(6) = 15.5

            ' Weight 36 row. Its 68 at index 0 is five below the row above, the largest drop
            ' between neighbouring rows in that column so far.
            ARInterp5(0) = 68
            ARInterp5(1) = 50.5
            ARInterp5(2) = 37
            ARInterp5(3) = 28
            ARInterp5(4) = 21
            ARInterp5(5) = 17
            ARInterp5(6) = 13

            ' Weight 40 row. From here the last column drops to 10 and below.
            ARInterp6(0) = 62
            ARInterp6(1) = 46
            ARInterp6(2) = 33
            ARInterp6(3) = 24.5
            ARInterp6(4) = 18
            ARInterp6(5) = 14
            ARInterp6(6) = 10

            ' Weight 44 row, the upper row of the 40–44 band and the lower row of the 44–48 band.
            ARInterp7(0) = 58
            ARInterp7(1) = 42
            ARInterp7(2) = 29.5
            ARInterp7(3) = 21
            ARInterp7(4) = 15
            ARInterp7(5) = 11
            ARInterp7(6) = 7.5

            ' Weight 48 row, the last AB True row, with the table's smallest entries.
            ARInterp8(0) = 52
            ARInterp8(1) = 37.5
            ARInterp8(2) = 25.5
            ARInterp8(3) = 18
            ARInterp8(4) = 12
            ARInterp8(5) = 7.5
            ' The entry 4 at weight 48 and TOFactor 4 is the smallest value the AB True table can
            ' return.
            ARInterp8(6) = 4

        Else
            ' Base row of the AB = False table at weight 18. The eight entries map in order to
            ' TOFactor 2, 2.5, 3, 4, 5, 6, 7 and 7.5, matching the breakpoints tested in the AB =
            ' False branch.
            ARBase(0) = 97
            ARBase(1) = 84
            ARBase(2) = 72.5
            ARBase(3) = 56
            ARBase(4) = 45
            ARBase(5) = 37
            ARBase(6) = 32.5
            ' Index 7 is filled here for TOFactor 7.5. The AB = False ladder reads it whenever
            ' TOFactor lies between 7 and 7.5.
            ARBase(7) = 31

            ' Weight 20 row of the AB = False table. It is three units below the base row at
            ' TOFactor 2, so a weight of 19 gives 95.5 there.
            ARInterp1(0) = 94
            ARInterp1(1) = 82
            ARInterp1(2) = 68
            ARInterp1(3) = 52.5
            ARInterp1(4) = 42
            ARInterp1(5) = 34
            ARInterp1(6) = 29
            ' Column 7.5 of the weight 20 row; at a weight of 19 it blends with the base row's 31
            ' to give 29.25.
            ARInterp1(7) = 27.5

            ' Weight 24 row of the AB = False table, read by the 20–24 and 24–28 bands.
            ARInterp2(0) = 87
            ARInterp2(1) = 74
            ARInterp2(2) = 62
            ARInterp2(3) = 46
            ARInterp2(4) = 36
            ARInterp2(5) = 28
            ARInterp2(6) = 24
            ARInterp2(7) = 22

            ' Weight 28 row of the AB = False table.
            ARInterp3(0) = 79
            ARInterp3(1) = 67.5
            ARInterp3(2) = 56
            ARInterp3(3) = 41
            ARInterp3(4) = 32
            ARInterp3(5) = 24
            ARInterp3(6) = 19
            ARInterp3(7) = 18

            ' Weight 32 row of the AB = False table.
            ARInterp4(0) = 74
            ARInterp4(1) = 62.5
            ARInterp4(2) = 51
            ARInterp4(3) = 37
            ARInterp4(4) = 27
            ARInterp4(5) = 19.5
            ARInterp4(6) = 16
            ARInterp4(7) = 14

            ' Weight 36 row of the AB = False table. Its first entry, 67.5, is the only half-unit
            ' value in column 0.
            ARInterp5(0) = 67.5
            ARInterp5(1) = 57.5
            ARInterp5(2) = 46
            ARInterp5(3) = 32.5
            ARInterp5(4) = 23
            ARInterp5(5) = 16
            ARInterp5(6) = 12
            ARInterp5(7) = 10

            ' Weight 40 row of the AB = False table. Its first entry, 62, equals that of the AB
            ' True weight 40 row, though the two refer to different TOFactor values.
            ARInterp6(0) = 62
            ARInterp6(1) = 52.5
            ARInterp6(2) = 42
            ARInterp6(3) = 28
            ARInterp6(4) = 19
            ARInterp6(5) = 13
            ARInterp6(6) = 8
            ARInterp6(7) = 7

            ' Weight 44 row of the AB = False table.
            ARInterp7(0) = 56
            ARInterp7(1) = 47.5
            ARInterp7(2) = 37
            ARInterp7(3) = 24
            ARInterp7(4) = 16
            ARInterp7(5) = 9
            ARInterp7(6) = 5.5
            ARInterp7(7) = 4

            ' Weight 48 row of the AB = False table, the heaviest row.
            ARInterp8(0) = 51
            ARInterp8(1) = 42.5
            ARInterp8(2) = 32.5
            ARInterp8(3) = 20
            ARInterp8(4) = 12
            ARInterp8(5) = 6
            ARInterp8(6) = 2.5
            ' The entry 1 at weight 48 and TOFactor 7.5 is the smallest in either table, so no
            ' in-grid result can be 0.
            ARInterp8(7) = 1

        End If

        ' Scales the weight to thousands so it can be compared with the breakpoints 18 to 48.
        ' GrossWt is passed ByVal, so the caller's variable keeps its value. Round inputs such as
        ' 22000 or 22500 divide to exact doubles, so they hit the exact-match tests where they
        ' should.
        GrossWt /= 1000
        ' Int1 is the fraction of the way across the current TOFactor band: 0 at its lower
        ' breakpoint, 1 at its upper one.
        Dim Int1 As Double
        ' Int2 is the fraction of the way across the current weight band; for example, a weight of
        ' 22 gives (22 - 20) / 4 = 0.5.
        Dim Int2 As Double
        ' Tmp1 holds the weight-blended value at the lower TOFactor column of the band.
        Dim Tmp1 As Double
        ' Tmp2 holds the weight-blended value at the upper TOFactor column. Int1 then blends Tmp1
        ' toward Tmp2.
        Dim Tmp2 As Double
        ' Weight bands are tested in ascending order, and the If/ElseIf chain runs at most one of
        ' them. An exact-match case gives the same value the neighbouring interpolation reaches at
        ' its endpoint, so the result is continuous across every breakpoint.
        If AB = True Then
            'Interpolation When Afterburner is on
            If GrossWt = 18 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' TOFactor strictly between 1 and 1.5 is turned into a fraction by dividing by
                    ' the column width of 0.5. For example, 1.2 gives Int1 = 0.4.
                    Int1 = (TOFactor - 1) / 0.5
                    ' A - (A - B) * t equals A + (B - A) * t. With 84, 66 and t = 0.4 it yields 84
                    ' - 18 * 0.4 = 76.8.
                    AccRefusal = ARBase(0) - (ARBase(0) - ARBase(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives Int1 = 0.5, and the next line yields 66 - 13 * 0.5 =
                    ' 59.5.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARBase(1) - (ARBase(1) - ARBase(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.1 gives Int1 = 0.2 and a result of 53 - 10.5 * 0.2 = 50.9.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARBase(2) - (ARBase(2) - ARBase(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives Int1 = 0.5 and a result of 42.5 - 7.5 * 0.5 = 38.75.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARBase(3) - (ARBase(3) - ARBase(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 35 - 5 * 0.5 = 32.5.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARBase(4) - (ARBase(4) - ARBase(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.9 gives Int1 = 0.8 and 30 - 4 * 0.8 = 26.8. Above 4, no test
                    ' matches and the result stays 0.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARBase(5) - (ARBase(5) - ARBase(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(6)
                End If
            ElseIf GrossWt > 18 And GrossWt < 20 Then
                'Gross Weight Between Base and Interp1
                Int2 = (GrossWt - 18) / 2
                ' With TOFactor on a breakpoint, only the weight blend is needed. At weight 19,
                ' Int2 = 0.5, and TOFactor 1 gives 84 - (84 - 84) * 0.5 = 84, because both rows
                ' start at 84.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(0) - (ARBase(0) - ARInterp1(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' Between TOFactor breakpoints both axes are needed: first each bracketing
                    ' column is blended along weight, then the two results along TOFactor. At
                    ' weight 19, Tmp1 comes out as 84.
                    Tmp1 = ARBase(0) - (ARBase(0) - ARInterp1(0)) * Int2
                    ' At weight 19, Tmp2 = 66 - (66 - 65) * 0.5 = 65.5.
                    Tmp2 = ARBase(1) - (ARBase(1) - ARInterp1(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    ' With TOFactor 1.25, Int1 = 0.5 and the result is 84 - 18.5 * 0.5 = 74.75.
                    ' Blending along TOFactor first gives 75 and 74.5, which blend along weight to
                    ' the same 74.75, so the order of the axes does not change the result.
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(1) - (ARBase(1) - ARInterp1(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 19, Tmp1 = 65.5 and Tmp2 = 53 - 2.5 * 0.5 = 51.75.
                    Tmp1 = ARBase(1) - (ARBase(1) - ARInterp1(1)) * Int2
                    Tmp2 = ARBase(2) - (ARBase(2) - ARInterp1(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    ' TOFactor 1.75 gives 65.5 - 13.75 * 0.5 = 58.625.
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(2) - (ARBase(2) - ARInterp1(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 19, Tmp1 = 51.75 and Tmp2 = 42.5 - 1 = 41.5.
                    Tmp1 = ARBase(2) - (ARBase(2) - ARInterp1(2)) * Int2
                    Tmp2 = ARBase(3) - (ARBase(3) - ARInterp1(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    ' TOFactor 2.25 gives 51.75 - 10.25 * 0.5 = 46.625.
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    ' Exact TOFactor Value
                    AccRefusal = ARBase(3) - (ARBase(3) - ARInterp1(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 19, Tmp1 = 41.5 and Tmp2 = 35 - 1 = 34.
                    Tmp1 = ARBase(3) - (ARBase(3) - ARInterp1(3)) * Int2
                    Tmp2 = ARBase(4) - (ARBase(4) - ARInterp1(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    ' TOFactor 2.75 gives 41.5 - 7.5 * 0.5 = 37.75.
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(4) - (ARBase(4) - ARInterp1(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 19, Tmp1 = 34 and Tmp2 = 30 - 1 = 29. TOFactor 3.25 then gives
                    ' 31.5.
                    Tmp1 = ARBase(4) - (ARBase(4) - ARInterp1(4)) * Int2
                    Tmp2 = ARBase(5) - (ARBase(5) - ARInterp1(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(5) - (ARBase(5) - ARInterp1(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 19, Tmp1 = 29 and Tmp2 = 26 - 1 = 25. TOFactor 3.75 then gives 27.
                    Tmp1 = ARBase(5) - (ARBase(5) - ARInterp1(5)) * Int2
                    Tmp2 = ARBase(6) - (ARBase(6) - ARInterp1(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    ' The last TOFactor band of this weight band. A TOFactor of exactly 4 takes
                    ' the following case, and anything higher returns 0.
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(6) - (ARBase(6) - ARInterp1(6)) * Int2
                End If
            ElseIf GrossWt = 20 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 20 exactly, only the TOFactor blend runs. TOFactor 1.4 gives Int1
                    ' = 0.8.
                    Int1 = (TOFactor - 1) / 0.5
                    ' With Int1 = 0.8 this yields 84 - 19 * 0.8 = 68.8.
                    AccRefusal = ARInterp1(0) - (ARInterp1(0) - ARInterp1(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.6 gives Int1 = 0.2 and 65 - 14.5 * 0.2 = 62.1.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp1(1) - (ARInterp1(1) - ARInterp1(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 50.5 - 10 * 0.5 = 45.5.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp1(2) - (ARInterp1(2) - ARInterp1(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 40.5 - 7.5 * 0.5 = 36.75.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp1(3) - (ARInterp1(3) - ARInterp1(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 33 - 5 * 0.5 = 30.5.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp1(4) - (ARInterp1(4) - ARInterp1(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 28 - 4 * 0.5 = 26.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp1(5) - (ARInterp1(5) - ARInterp1(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(6)
                End If
            ElseIf GrossWt > 20 And GrossWt < 24 Then
                'Gross Weight Between Interp1 and Interp2
                Int2 = (GrossWt - 20) / 4
                ' The band from 20 to 24 is four wide, so weight 22 gives Int2 = 0.5. At TOFactor
                ' 1 the result is 84 - 3 * 0.5 = 82.5.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(0) - (ARInterp1(0) - ARInterp2(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' Weight 22 and TOFactor 1.25: Tmp1 = 84 - 3 * 0.5 = 82.5.
                    Tmp1 = ARInterp1(0) - (ARInterp1(0) - ARInterp2(0)) * Int2
                    ' Tmp2 = 65 - 4 * 0.5 = 63.
                    Tmp2 = ARInterp1(1) - (ARInterp1(1) - ARInterp2(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    ' Int1 = 0.5, so the result is 82.5 - 19.5 * 0.5 = 72.75.
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(1) - (ARInterp1(1) - ARInterp2(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 22, Tmp1 = 63 and Tmp2 = 50.5 - 3.5 * 0.5 = 48.75. TOFactor 1.75
                    ' then gives 55.875.
                    Tmp1 = ARInterp1(1) - (ARInterp1(1) - ARInterp2(1)) * Int2
                    Tmp2 = ARInterp1(2) - (ARInterp1(2) - ARInterp2(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(2) - (ARInterp1(2) - ARInterp2(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 22, Tmp1 = 48.75 and Tmp2 = 40.5 - 1.75 = 38.75. TOFactor 2.25
                    ' gives 43.75.
                    Tmp1 = ARInterp1(2) - (ARInterp1(2) - ARInterp2(2)) * Int2
                    Tmp2 = ARInterp1(3) - (ARInterp1(3) - ARInterp2(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(3) - (ARInterp1(3) - ARInterp2(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 22, Tmp1 = 38.75 and Tmp2 = 33 - 1.75 = 31.25. TOFactor 2.75 gives
                    ' 35.
                    Tmp1 = ARInterp1(3) - (ARInterp1(3) - ARInterp2(3)) * Int2
                    Tmp2 = ARInterp1(4) - (ARInterp1(4) - ARInterp2(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(4) - (ARInterp1(4) - ARInterp2(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 22, Tmp1 = 31.25 and Tmp2 = 28 - 1.5 = 26.5. TOFactor 3.25 gives
                    ' 28.875.
                    Tmp1 = ARInterp1(4) - (ARInterp1(4) - ARInterp2(4)) * Int2
                    Tmp2 = ARInterp1(5) - (ARInterp1(5) - ARInterp2(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(5) - (ARInterp1(5) - ARInterp2(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 22, Tmp1 = 26.5 and Tmp2 = 24 - 1 = 23. TOFactor 3.75 gives 24.75.
                    Tmp1 = ARInterp1(5) - (ARInterp1(5) - ARInterp2(5)) * Int2
                    Tmp2 = ARInterp1(6) - (ARInterp1(6) - ARInterp2(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(6) - (ARInterp1(6) - ARInterp2(6)) * Int2
                End If
            ElseIf GrossWt = 24 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 24 exactly, TOFactor 1.25 gives 81 - 20 * 0.5 = 71.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp2(0) - (ARInterp2(0) - ARInterp2(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 61 - 14 * 0.5 = 54.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp2(1) - (ARInterp2(1) - ARInterp2(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 47 - 10 * 0.5 = 42.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp2(2) - (ARInterp2(2) - ARInterp2(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 37 - 7.5 * 0.5 = 33.25.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp2(3) - (ARInterp2(3) - ARInterp2(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 29.5 - 4.5 * 0.5 = 27.25.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp2(4) - (ARInterp2(4) - ARInterp2(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 25 - 3 * 0.5 = 23.5.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp2(5) - (ARInterp2(5) - ARInterp2(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(6)
                End If
            ElseIf GrossWt > 24 And GrossWt < 28 Then
                'Gross Weight Between Interp2 and Interp3
                Int2 = (GrossWt - 24) / 4
                ' Weight 25 gives Int2 = 0.25. At TOFactor 1 the result is 81 - 4 * 0.25 = 80.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(0) - (ARInterp2(0) - ARInterp3(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 26 (Int2 = 0.5), Tmp1 = 79 and Tmp2 = 59. TOFactor 1.25 then gives
                    ' 79 - 20 * 0.5 = 69.
                    Tmp1 = ARInterp2(0) - (ARInterp2(0) - ARInterp3(0)) * Int2
                    Tmp2 = ARInterp2(1) - (ARInterp2(1) - ARInterp3(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(1) - (ARInterp2(1) - ARInterp3(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 26, Tmp1 = 59 and Tmp2 = 47 - 2.25 = 44.75. TOFactor 1.75 gives
                    ' 51.875.
                    Tmp1 = ARInterp2(1) - (ARInterp2(1) - ARInterp3(1)) * Int2
                    Tmp2 = ARInterp2(2) - (ARInterp2(2) - ARInterp3(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(2) - (ARInterp2(2) - ARInterp3(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 26, Tmp1 = 44.75 and Tmp2 = 37 - 2 = 35. TOFactor 2.25 gives
                    ' 39.875.
                    Tmp1 = ARInterp2(2) - (ARInterp2(2) - ARInterp3(2)) * Int2
                    Tmp2 = ARInterp2(3) - (ARInterp2(3) - ARInterp3(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(3) - (ARInterp2(3) - ARInterp3(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 26, Tmp1 = 35 and Tmp2 = 29.5 - 1.25 = 28.25. TOFactor 2.75 gives
                    ' 31.625.
                    Tmp1 = ARInterp2(3) - (ARInterp2(3) - ARInterp3(3)) * Int2
                    Tmp2 = ARInterp2(4) - (ARInterp2(4) - ARInterp3(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(4) - (ARInterp2(4) - ARInterp3(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 26, Tmp1 = 28.25 and Tmp2 = 25 - 1.5 = 23.5. TOFactor 3.25 gives
                    ' 25.875.
                    Tmp1 = ARInterp2(4) - (ARInterp2(4) - ARInterp3(4)) * Int2
                    Tmp2 = ARInterp2(5) - (ARInterp2(5) - ARInterp3(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(5) - (ARInterp2(5) - ARInterp3(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 26, Tmp1 = 23.5 and Tmp2 = 22 - 2 = 20. TOFactor 3.75 gives 21.75.
                    Tmp1 = ARInterp2(5) - (ARInterp2(5) - ARInterp3(5)) * Int2
                    Tmp2 = ARInterp2(6) - (ARInterp2(6) - ARInterp3(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(6) - (ARInterp2(6) - ARInterp3(6)) * Int2
                End If
            ElseIf GrossWt = 28 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 28 exactly, TOFactor 1.25 gives 77 - 20 * 0.5 = 67.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp3(0) - (ARInterp3(0) - ARInterp3(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 57 - 14.5 * 0.5 = 49.75.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp3(1) - (ARInterp3(1) - ARInterp3(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 42.5 - 9.5 * 0.5 = 37.75.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp3(2) - (ARInterp3(2) - ARInterp3(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 33 - 6 * 0.5 = 30.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp3(3) - (ARInterp3(3) - ARInterp3(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 27 - 5 * 0.5 = 24.5.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp3(4) - (ARInterp3(4) - ARInterp3(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 22 - 4 * 0.5 = 20.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp3(5) - (ARInterp3(5) - ARInterp3(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(6)
                End If
            ElseIf GrossWt > 28 And GrossWt < 32 Then
                'Gross Weight Between Interp3 and Interp4
                Int2 = (GrossWt - 28) / 4
                ' Weight 30 gives Int2 = 0.5. At TOFactor 1 the result is 77 - 4 * 0.5 = 75.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(0) - (ARInterp3(0) - ARInterp4(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 30, Tmp1 = 75 and Tmp2 = 57 - 1.5 = 55.5. TOFactor 1.25 gives
                    ' 65.25.
                    Tmp1 = ARInterp3(0) - (ARInterp3(0) - ARInterp4(0)) * Int2
                    Tmp2 = ARInterp3(1) - (ARInterp3(1) - ARInterp4(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(1) - (ARInterp3(1) - ARInterp4(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 30, Tmp1 = 55.5 and Tmp2 = 42.5 - 1.25 = 41.25. TOFactor 1.75
                    ' gives 48.375.
                    Tmp1 = ARInterp3(1) - (ARInterp3(1) - ARInterp4(1)) * Int2
                    Tmp2 = ARInterp3(2) - (ARInterp3(2) - ARInterp4(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(2) - (ARInterp3(2) - ARInterp4(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 30, Tmp1 = 41.25 and Tmp2 = 33 - 1 = 32. TOFactor 2.25 gives
                    ' 36.625.
                    Tmp1 = ARInterp3(2) - (ARInterp3(2) - ARInterp4(2)) * Int2
                    Tmp2 = ARInterp3(3) - (ARInterp3(3) - ARInterp4(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(3) - (ARInterp3(3) - ARInterp4(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 30, Tmp1 = 32 and Tmp2 = 27 - 1.5 = 25.5. TOFactor 2.75 gives
                    ' 28.75.
                    Tmp1 = ARInterp3(3) - (ARInterp3(3) - ARInterp4(3)) * Int2
                    Tmp2 = ARInterp3(4) - (ARInterp3(4) - ARInterp4(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(4) - (ARInterp3(4) - ARInterp4(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 30, Tmp1 = 25.5 and Tmp2 = 22 - 1.25 = 20.75. TOFactor 3.25 gives
                    ' 23.125.
                    Tmp1 = ARInterp3(4) - (ARInterp3(4) - ARInterp4(4)) * Int2
                    Tmp2 = ARInterp3(5) - (ARInterp3(5) - ARInterp4(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(5) - (ARInterp3(5) - ARInterp4(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 30, Tmp1 = 20.75 and Tmp2 = 18 - 1.25 = 16.75. TOFactor 3.75 gives
                    ' 18.75.
                    Tmp1 = ARInterp3(5) - (ARInterp3(5) - ARInterp4(5)) * Int2
                    Tmp2 = ARInterp3(6) - (ARInterp3(6) - ARInterp4(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(6) - (ARInterp3(6) - ARInterp4(6)) * Int2
                End If
            ElseIf GrossWt = 32 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 32 exactly, TOFactor 1.25 gives 73 - 19 * 0.5 = 63.5.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp4(0) - (ARInterp4(0) - ARInterp4(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 54 - 14 * 0.5 = 47.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp4(1) - (ARInterp4(1) - ARInterp4(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 40 - 9 * 0.5 = 35.5.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp4(2) - (ARInterp4(2) - ARInterp4(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 31 - 7 * 0.5 = 27.5.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp4(3) - (ARInterp4(3) - ARInterp4(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 24 - 4.5 * 0.5 = 21.75.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp4(4) - (ARInterp4(4) - ARInterp4(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 19.5 - 4 * 0.5 = 17.5.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp4(5) - (ARInterp4(5) - ARInterp4(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(6)
                End If
            ElseIf GrossWt > 32 And GrossWt < 36 Then
                'Gross Weight Between Interp4 and Interp5
                Int2 = (GrossWt - 32) / 4
                ' Weight 34 gives Int2 = 0.5. At TOFactor 1 the result is 73 - 5 * 0.5 = 70.5.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(0) - (ARInterp4(0) - ARInterp5(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 34, Tmp1 = 70.5 and Tmp2 = 54 - 1.75 = 52.25. TOFactor 1.25 gives
                    ' 61.375.
                    Tmp1 = ARInterp4(0) - (ARInterp4(0) - ARInterp5(0)) * Int2
                    Tmp2 = ARInterp4(1) - (ARInterp4(1) - ARInterp5(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(1) - (ARInterp4(1) - ARInterp5(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 34, Tmp1 = 52.25 and Tmp2 = 40 - 1.5 = 38.5. TOFactor 1.75 gives
                    ' 45.375.
                    Tmp1 = ARInterp4(1) - (ARInterp4(1) - ARInterp5(1)) * Int2
                    Tmp2 = ARInterp4(2) - (ARInterp4(2) - ARInterp5(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(2) - (ARInterp4(2) - ARInterp5(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 34, Tmp1 = 38.5 and Tmp2 = 31 - 1.5 = 29.5. TOFactor 2.25 gives
                    ' 34.
                    Tmp1 = ARInterp4(2) - (ARInterp4(2) - ARInterp5(2)) * Int2
                    Tmp2 = ARInterp4(3) - (ARInterp4(3) - ARInterp5(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(3) - (ARInterp4(3) - ARInterp5(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 34, Tmp1 = 29.5 and Tmp2 = 24 - 1.5 = 22.5. TOFactor 2.75 gives
                    ' 26.
                    Tmp1 = ARInterp4(3) - (ARInterp4(3) - ARInterp5(3)) * Int2
                    Tmp2 = ARInterp4(4) - (ARInterp4(4) - ARInterp5(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(4) - (ARInterp4(4) - ARInterp5(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 34, Tmp1 = 22.5 and Tmp2 = 19.5 - 1.25 = 18.25. TOFactor 3.25
                    ' gives 20.375.
                    Tmp1 = ARInterp4(4) - (ARInterp4(4) - ARInterp5(4)) * Int2
                    Tmp2 = ARInterp4(5) - (ARInterp4(5) - ARInterp5(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(5) - (ARInterp4(5) - ARInterp5(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 34, Tmp1 = 18.25 and Tmp2 = 15.5 - 1.25 = 14.25. TOFactor 3.75
                    ' gives 16.25.
                    Tmp1 = ARInterp4(5) - (ARInterp4(5) - ARInterp5(5)) * Int2
                    Tmp2 = ARInterp4(6) - (ARInterp4(6) - ARInterp5(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(6) - (ARInterp4(6) - ARInterp5(6)) * Int2
                End If
            ElseIf GrossWt = 36 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 36 exactly, TOFactor 1.25 gives 68 - 17.5 * 0.5 = 59.25.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp5(0) - (ARInterp5(0) - ARInterp5(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 50.5 - 13.5 * 0.5 = 43.75.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp5(1) - (ARInterp5(1) - ARInterp5(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 37 - 9 * 0.5 = 32.5.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp5(2) - (ARInterp5(2) - ARInterp5(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3.0 Then
                    ' TOFactor 2.75 gives 28 - 7 * 0.5 = 24.5. The bound written as 3.0 in the
                    ' test above is the same double as 3.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp5(3) - (ARInterp5(3) - ARInterp5(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 21 - 4 * 0.5 = 19.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp5(4) - (ARInterp5(4) - ARInterp5(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 17 - 4 * 0.5 = 15.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp5(5) - (ARInterp5(5) - ARInterp5(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(6)
                End If
            ElseIf GrossWt > 36 And GrossWt < 40 Then
                'Gross Weight Between Interp5 and Interp6
                Int2 = (GrossWt - 36) / 4
                ' Weight 38 gives Int2 = 0.5. At TOFactor 1 the result is 68 - 6 * 0.5 = 65.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(0) - (ARInterp5(0) - ARInterp6(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 38, Tmp1 = 65 and Tmp2 = 50.5 - 2.25 = 48.25. TOFactor 1.25 gives
                    ' 56.625.
                    Tmp1 = ARInterp5(0) - (ARInterp5(0) - ARInterp6(0)) * Int2
                    Tmp2 = ARInterp5(1) - (ARInterp5(1) - ARInterp6(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(1) - (ARInterp5(1) - ARInterp6(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 38, Tmp1 = 48.25 and Tmp2 = 37 - 2 = 35. TOFactor 1.75 gives
                    ' 41.625.
                    Tmp1 = ARInterp5(1) - (ARInterp5(1) - ARInterp6(1)) * Int2
                    Tmp2 = ARInterp5(2) - (ARInterp5(2) - ARInterp6(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(2) - (ARInterp5(2) - ARInterp6(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 38, Tmp1 = 35 and Tmp2 = 28 - 1.75 = 26.25. TOFactor 2.25 gives
                    ' 30.625.
                    Tmp1 = ARInterp5(2) - (ARInterp5(2) - ARInterp6(2)) * Int2
                    Tmp2 = ARInterp5(3) - (ARInterp5(3) - ARInterp6(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(3) - (ARInterp5(3) - ARInterp6(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 38, Tmp1 = 26.25 and Tmp2 = 21 - 1.5 = 19.5. TOFactor 2.75 gives
                    ' 22.875.
                    Tmp1 = ARInterp5(3) - (ARInterp5(3) - ARInterp6(3)) * Int2
                    Tmp2 = ARInterp5(4) - (ARInterp5(4) - ARInterp6(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(4) - (ARInterp5(4) - ARInterp6(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 38, Tmp1 = 19.5 and Tmp2 = 17 - 1.5 = 15.5. TOFactor 3.25 gives
                    ' 17.5.
                    Tmp1 = ARInterp5(4) - (ARInterp5(4) - ARInterp6(4)) * Int2
                    Tmp2 = ARInterp5(5) - (ARInterp5(5) - ARInterp6(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(5) - (ARInterp5(5) - ARInterp6(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 38, Tmp1 = 15.5 and Tmp2 = 13 - 1.5 = 11.5. TOFactor 3.75 gives
                    ' 13.5.
                    Tmp1 = ARInterp5(5) - (ARInterp5(5) - ARInterp6(5)) * Int2
                    Tmp2 = ARInterp5(6) - (ARInterp5(6) - ARInterp6(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(6) - (ARInterp5(6) - ARInterp6(6)) * Int2
                End If
            ElseIf GrossWt = 40 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 40 exactly, TOFactor 1.25 gives 62 - 16 * 0.5 = 54.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp6(0) - (ARInterp6(0) - ARInterp6(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 46 - 13 * 0.5 = 39.5.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp6(1) - (ARInterp6(1) - ARInterp6(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 33 - 8.5 * 0.5 = 28.75.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp6(2) - (ARInterp6(2) - ARInterp6(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 24.5 - 6.5 * 0.5 = 21.25.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp6(3) - (ARInterp6(3) - ARInterp6(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 18 - 4 * 0.5 = 16.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp6(4) - (ARInterp6(4) - ARInterp6(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 14 - 4 * 0.5 = 12.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp6(5) - (ARInterp6(5) - ARInterp6(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(6)
                End If
            ElseIf GrossWt > 40 And GrossWt < 44 Then
                'Gross Weight Between Interp6 and Interp7
                Int2 = (GrossWt - 40) / 4
                ' Weight 42 gives Int2 = 0.5. At TOFactor 1 the result is 62 - 4 * 0.5 = 60.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(0) - (ARInterp6(0) - ARInterp7(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 42, Tmp1 = 60 and Tmp2 = 46 - 2 = 44. TOFactor 1.25 gives 52.
                    Tmp1 = ARInterp6(0) - (ARInterp6(0) - ARInterp7(0)) * Int2
                    Tmp2 = ARInterp6(1) - (ARInterp6(1) - ARInterp7(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(1) - (ARInterp6(1) - ARInterp7(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 42, Tmp1 = 44 and Tmp2 = 33 - 1.75 = 31.25. TOFactor 1.75 gives
                    ' 37.625.
                    Tmp1 = ARInterp6(1) - (ARInterp6(1) - ARInterp7(1)) * Int2
                    Tmp2 = ARInterp6(2) - (ARInterp6(2) - ARInterp7(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(2) - (ARInterp6(2) - ARInterp7(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 42, Tmp1 = 31.25 and Tmp2 = 24.5 - 1.75 = 22.75. TOFactor 2.25
                    ' gives 27.
                    Tmp1 = ARInterp6(2) - (ARInterp6(2) - ARInterp7(2)) * Int2
                    Tmp2 = ARInterp6(3) - (ARInterp6(3) - ARInterp7(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(3) - (ARInterp6(3) - ARInterp7(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 42, Tmp1 = 22.75 and Tmp2 = 18 - 1.5 = 16.5. TOFactor 2.75 gives
                    ' 19.625.
                    Tmp1 = ARInterp6(3) - (ARInterp6(3) - ARInterp7(3)) * Int2
                    Tmp2 = ARInterp6(4) - (ARInterp6(4) - ARInterp7(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(4) - (ARInterp6(4) - ARInterp7(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 42, Tmp1 = 16.5 and Tmp2 = 14 - 1.5 = 12.5. TOFactor 3.25 gives
                    ' 14.5.
                    Tmp1 = ARInterp6(4) - (ARInterp6(4) - ARInterp7(4)) * Int2
                    Tmp2 = ARInterp6(5) - (ARInterp6(5) - ARInterp7(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(5) - (ARInterp6(5) - ARInterp7(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 42, Tmp1 = 12.5 and Tmp2 = 10 - 1.25 = 8.75. TOFactor 3.75 gives
                    ' 10.625.
                    Tmp1 = ARInterp6(5) - (ARInterp6(5) - ARInterp7(5)) * Int2
                    Tmp2 = ARInterp6(6) - (ARInterp6(6) - ARInterp7(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(6) - (ARInterp6(6) - ARInterp7(6)) * Int2
                End If
            ElseIf GrossWt = 44 Then
                'Exact Gross Weight Value
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 44 exactly, TOFactor 1.25 gives 58 - 16 * 0.5 = 50.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp7(0) - (ARInterp7(0) - ARInterp7(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 42 - 12.5 * 0.5 = 35.75.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp7(1) - (ARInterp7(1) - ARInterp7(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 29.5 - 8.5 * 0.5 = 25.25.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp7(2) - (ARInterp7(2) - ARInterp7(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 21 - 6 * 0.5 = 18.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp7(3) - (ARInterp7(3) - ARInterp7(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 15 - 4 * 0.5 = 13.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp7(4) - (ARInterp7(4) - ARInterp7(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 11 - 3.5 * 0.5 = 9.25.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp7(5) - (ARInterp7(5) - ARInterp7(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(6)
                End If
            ElseIf GrossWt > 44 And GrossWt < 48 Then
                'Gross Weight Between Interp7 and Interp8
                Int2 = (GrossWt - 44) / 4
                ' Weight 46 gives Int2 = 0.5. At TOFactor 1 the result is 58 - 6 * 0.5 = 55.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(0) - (ARInterp7(0) - ARInterp8(0)) * Int2
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 46, Tmp1 = 55 and Tmp2 = 42 - 2.25 = 39.75. TOFactor 1.25 gives
                    ' 47.375.
                    Tmp1 = ARInterp7(0) - (ARInterp7(0) - ARInterp8(0)) * Int2
                    Tmp2 = ARInterp7(1) - (ARInterp7(1) - ARInterp8(1)) * Int2
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(1) - (ARInterp7(1) - ARInterp8(1)) * Int2
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' At weight 46, Tmp1 = 39.75 and Tmp2 = 29.5 - 2 = 27.5. TOFactor 1.75 gives
                    ' 33.625.
                    Tmp1 = ARInterp7(1) - (ARInterp7(1) - ARInterp8(1)) * Int2
                    Tmp2 = ARInterp7(2) - (ARInterp7(2) - ARInterp8(2)) * Int2
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(2) - (ARInterp7(2) - ARInterp8(2)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 46, Tmp1 = 27.5 and Tmp2 = 21 - 1.5 = 19.5. TOFactor 2.25 gives
                    ' 23.5.
                    Tmp1 = ARInterp7(2) - (ARInterp7(2) - ARInterp8(2)) * Int2
                    Tmp2 = ARInterp7(3) - (ARInterp7(3) - ARInterp8(3)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(3) - (ARInterp7(3) - ARInterp8(3)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 46, Tmp1 = 19.5 and Tmp2 = 15 - 1.5 = 13.5. TOFactor 2.75 gives
                    ' 16.5.
                    Tmp1 = ARInterp7(3) - (ARInterp7(3) - ARInterp8(3)) * Int2
                    Tmp2 = ARInterp7(4) - (ARInterp7(4) - ARInterp8(4)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(4) - (ARInterp7(4) - ARInterp8(4)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' At weight 46, Tmp1 = 13.5 and Tmp2 = 11 - 1.75 = 9.25. TOFactor 3.25 gives
                    ' 11.375.
                    Tmp1 = ARInterp7(4) - (ARInterp7(4) - ARInterp8(4)) * Int2
                    Tmp2 = ARInterp7(5) - (ARInterp7(5) - ARInterp8(5)) * Int2
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(5) - (ARInterp7(5) - ARInterp8(5)) * Int2
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' At weight 46, Tmp1 = 9.25 and Tmp2 = 7.5 - 1.75 = 5.75. TOFactor 3.75 gives
                    ' 7.5.
                    Tmp1 = ARInterp7(5) - (ARInterp7(5) - ARInterp8(5)) * Int2
                    Tmp2 = ARInterp7(6) - (ARInterp7(6) - ARInterp8(6)) * Int2
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(6) - (ARInterp7(6) - ARInterp8(6)) * Int2
                End If
            ElseIf GrossWt = 48 Then
                ' This is the top weight row. A GrossWt above 48000 matches none of the tests in
                ' this ladder and returns 0, the same as one below 18000.
                If TOFactor = 1 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(0)
                ElseIf TOFactor > 1 And TOFactor < 1.5 Then
                    ' At weight 48, TOFactor 1.25 gives 52 - 14.5 * 0.5 = 44.75.
                    Int1 = (TOFactor - 1) / 0.5
                    AccRefusal = ARInterp8(0) - (ARInterp8(0) - ARInterp8(1)) * Int1
                ElseIf TOFactor = 1.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(1)
                ElseIf TOFactor > 1.5 And TOFactor < 2 Then
                    ' TOFactor 1.75 gives 37.5 - 12 * 0.5 = 31.5.
                    Int1 = (TOFactor - 1.5) / 0.5
                    AccRefusal = ARInterp8(1) - (ARInterp8(1) - ARInterp8(2)) * Int1
                ElseIf TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(2)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' TOFactor 2.25 gives 25.5 - 7.5 * 0.5 = 21.75.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp8(2) - (ARInterp8(2) - ARInterp8(3)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(3)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 18 - 6 * 0.5 = 15.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp8(3) - (ARInterp8(3) - ARInterp8(4)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(4)
                ElseIf TOFactor > 3 And TOFactor < 3.5 Then
                    ' TOFactor 3.25 gives 12 - 4.5 * 0.5 = 9.75.
                    Int1 = (TOFactor - 3) / 0.5
                    AccRefusal = ARInterp8(4) - (ARInterp8(4) - ARInterp8(5)) * Int1
                ElseIf TOFactor = 3.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(5)
                ElseIf TOFactor > 3.5 And TOFactor < 4 Then
                    ' TOFactor 3.75 gives 7.5 - 3.5 * 0.5 = 5.75, close to the table's corner
                    ' value of 4.
                    Int1 = (TOFactor - 3.5) / 0.5
                    AccRefusal = ARInterp8(5) - (ARInterp8(5) - ARInterp8(6)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(6)
                End If
            End If

        ElseIf AB = False Then
            'Interpolation for Maximum, Military, And Zero Power
            If GrossWt = 18 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' In this table the first band runs from TOFactor 2 to 2.5, so the width is
                    ' 0.5. TOFactor 2.25 gives Int1 = 0.5 and 97 - 13 * 0.5 = 90.5. A TOFactor
                    ' below 2 matches nothing and returns 0.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARBase(0) - (ARBase(0) - ARBase(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 84 - 11.5 * 0.5 = 78.25.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARBase(1) - (ARBase(1) - ARBase(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' Columns for TOFactor 3 to 7 are one unit apart, so the offset is already the
                    ' fraction and no division is needed. TOFactor 3.5 gives Int1 = 0.5.
                    Int1 = TOFactor - 3
                    ' With Int1 = 0.5 this yields 72.5 - 16.5 * 0.5 = 64.25.
                    AccRefusal = ARBase(2) - (ARBase(2) - ARBase(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 56 - 11 * 0.5 = 50.5.
                    Int1 = TOFactor - 4
                    AccRefusal = ARBase(3) - (ARBase(3) - ARBase(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 45 - 8 * 0.5 = 41.
                    Int1 = TOFactor - 5
                    AccRefusal = ARBase(4) - (ARBase(4) - ARBase(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 37 - 4.5 * 0.5 = 34.75.
                    Int1 = TOFactor - 6
                    AccRefusal = ARBase(5) - (ARBase(5) - ARBase(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' The last band, 7 to 7.5, is half a unit wide again, so the offset is divided
                    ' by 0.5. TOFactor 7.25 gives 32.5 - 1.5 * 0.5 = 31.75.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARBase(6) - (ARBase(6) - ARBase(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(7)
                End If
            ElseIf GrossWt > 18 And GrossWt < 20 Then
                'Gross Weight Between Base and Interp1
                Int2 = (GrossWt - 18) / 2
                ' Weight 19 gives Int2 = (19 - 18) / 2 = 0.5. At TOFactor 2 the result is 97 - 3 *
                ' 0.5 = 95.5.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(0) - (ARBase(0) - ARInterp1(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 19, Tmp1 = 95.5 and Tmp2 = 84 - 1 = 83. TOFactor 2.25 gives 95.5 -
                    ' 12.5 * 0.5 = 89.25.
                    Tmp1 = ARBase(0) - (ARBase(0) - ARInterp1(0)) * Int2
                    Tmp2 = ARBase(1) - (ARBase(1) - ARInterp1(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(1) - (ARBase(1) - ARInterp1(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 19, Tmp1 = 83 and Tmp2 = 72.5 - 2.25 = 70.25. TOFactor 2.75 gives
                    ' 76.625.
                    Tmp1 = ARBase(1) - (ARBase(1) - ARInterp1(1)) * Int2
                    Tmp2 = ARBase(2) - (ARBase(2) - ARInterp1(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(2) - (ARBase(2) - ARInterp1(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 19, Tmp1 = 70.25 and Tmp2 = 56 - 1.75 = 54.25.
                    Tmp1 = ARBase(2) - (ARBase(2) - ARInterp1(2)) * Int2
                    Tmp2 = ARBase(3) - (ARBase(3) - ARInterp1(3)) * Int2
                    ' This band is one unit wide, so TOFactor 3.5 gives Int1 = 0.5 directly and a
                    ' result of 70.25 - 16 * 0.5 = 62.25.
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(3) - (ARBase(3) - ARInterp1(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 19, Tmp1 = 54.25 and Tmp2 = 45 - 1.5 = 43.5. TOFactor 4.5 gives
                    ' 48.875.
                    Tmp1 = ARBase(3) - (ARBase(3) - ARInterp1(3)) * Int2
                    Tmp2 = ARBase(4) - (ARBase(4) - ARInterp1(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(4) - (ARBase(4) - ARInterp1(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 19, Tmp1 = 43.5 and Tmp2 = 37 - 1.5 = 35.5. TOFactor 5.5 gives
                    ' 39.5.
                    Tmp1 = ARBase(4) - (ARBase(4) - ARInterp1(4)) * Int2
                    Tmp2 = ARBase(5) - (ARBase(5) - ARInterp1(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(5) - (ARBase(5) - ARInterp1(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 19, Tmp1 = 35.5 and Tmp2 = 32.5 - 1.75 = 30.75. TOFactor 6.5 gives
                    ' 33.125.
                    Tmp1 = ARBase(5) - (ARBase(5) - ARInterp1(5)) * Int2
                    Tmp2 = ARBase(6) - (ARBase(6) - ARInterp1(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(6) - (ARBase(6) - ARInterp1(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' Index 7 is read here, so this table needs all eight slots of each row. At
                    ' weight 19, Tmp1 = 30.75 and Tmp2 = 31 - 1.75 = 29.25.
                    Tmp1 = ARBase(6) - (ARBase(6) - ARInterp1(6)) * Int2
                    Tmp2 = ARBase(7) - (ARBase(7) - ARInterp1(7)) * Int2
                    ' The band is half a unit wide again, so TOFactor 7.25 gives Int1 = 0.5 and a
                    ' result of 30.75 - 1.5 * 0.5 = 30.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARBase(7) - (ARBase(7) - ARInterp1(7)) * Int2
                End If
            ElseIf GrossWt = 20 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 20 exactly, TOFactor 2.25 gives 94 - 12 * 0.5 = 88.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp1(0) - (ARInterp1(0) - ARInterp1(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 82 - 14 * 0.5 = 75.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp1(1) - (ARInterp1(1) - ARInterp1(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 68 - 15.5 * 0.5 = 60.25.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp1(2) - (ARInterp1(2) - ARInterp1(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 52.5 - 10.5 * 0.5 = 47.25.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp1(3) - (ARInterp1(3) - ARInterp1(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 42 - 8 * 0.5 = 38.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp1(4) - (ARInterp1(4) - ARInterp1(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 34 - 5 * 0.5 = 31.5.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp1(5) - (ARInterp1(5) - ARInterp1(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 29 - 1.5 * 0.5 = 28.25.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp1(6) - (ARInterp1(6) - ARInterp1(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(7)
                End If
            ElseIf GrossWt > 20 And GrossWt < 24 Then
                'Gross Weight Between Interp1 and Interp2
                Int2 = (GrossWt - 20) / 4
                ' Weight 22 gives Int2 = 0.5. At TOFactor 2 the result is 94 - 7 * 0.5 = 90.5.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(0) - (ARInterp1(0) - ARInterp2(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 22, Tmp1 = 90.5 and Tmp2 = 82 - 4 = 78. TOFactor 2.25 gives 84.25.
                    Tmp1 = ARInterp1(0) - (ARInterp1(0) - ARInterp2(0)) * Int2
                    Tmp2 = ARInterp1(1) - (ARInterp1(1) - ARInterp2(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(1) - (ARInterp1(1) - ARInterp2(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 22, Tmp1 = 78 and Tmp2 = 68 - 3 = 65. TOFactor 2.75 gives 71.5.
                    Tmp1 = ARInterp1(1) - (ARInterp1(1) - ARInterp2(1)) * Int2
                    Tmp2 = ARInterp1(2) - (ARInterp1(2) - ARInterp2(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(2) - (ARInterp1(2) - ARInterp2(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 22, Tmp1 = 65 and Tmp2 = 52.5 - 3.25 = 49.25. TOFactor 3.5 gives
                    ' 57.125.
                    Tmp1 = ARInterp1(2) - (ARInterp1(2) - ARInterp2(2)) * Int2
                    Tmp2 = ARInterp1(3) - (ARInterp1(3) - ARInterp2(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(3) - (ARInterp1(3) - ARInterp2(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 22, Tmp1 = 49.25 and Tmp2 = 42 - 3 = 39. TOFactor 4.5 gives
                    ' 44.125.
                    Tmp1 = ARInterp1(3) - (ARInterp1(3) - ARInterp2(3)) * Int2
                    Tmp2 = ARInterp1(4) - (ARInterp1(4) - ARInterp2(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(4) - (ARInterp1(4) - ARInterp2(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 22, Tmp1 = 39 and Tmp2 = 34 - 3 = 31. TOFactor 5.5 gives 35.
                    Tmp1 = ARInterp1(4) - (ARInterp1(4) - ARInterp2(4)) * Int2
                    Tmp2 = ARInterp1(5) - (ARInterp1(5) - ARInterp2(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(5) - (ARInterp1(5) - ARInterp2(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 22, Tmp1 = 31 and Tmp2 = 29 - 2.5 = 26.5. TOFactor 6.5 gives
                    ' 28.75.
                    Tmp1 = ARInterp1(5) - (ARInterp1(5) - ARInterp2(5)) * Int2
                    Tmp2 = ARInterp1(6) - (ARInterp1(6) - ARInterp2(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(6) - (ARInterp1(6) - ARInterp2(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 22, Tmp1 = 26.5 and Tmp2 = 27.5 - 2.75 = 24.75. TOFactor 7.25
                    ' gives 25.625.
                    Tmp1 = ARInterp1(6) - (ARInterp1(6) - ARInterp2(6)) * Int2
                    Tmp2 = ARInterp1(7) - (ARInterp1(7) - ARInterp2(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp1(7) - (ARInterp1(7) - ARInterp2(7)) * Int2
                End If
            ElseIf GrossWt = 24 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 24 exactly, TOFactor 2.25 gives 87 - 13 * 0.5 = 80.5.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp2(0) - (ARInterp2(0) - ARInterp2(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 74 - 12 * 0.5 = 68.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp2(1) - (ARInterp2(1) - ARInterp2(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 62 - 16 * 0.5 = 54.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp2(2) - (ARInterp2(2) - ARInterp2(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 46 - 10 * 0.5 = 41.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp2(3) - (ARInterp2(3) - ARInterp2(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 36 - 8 * 0.5 = 32.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp2(4) - (ARInterp2(4) - ARInterp2(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 28 - 4 * 0.5 = 26.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp2(5) - (ARInterp2(5) - ARInterp2(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 24 - 2 * 0.5 = 23.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp2(6) - (ARInterp2(6) - ARInterp2(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(7)
                End If
            ElseIf GrossWt > 24 And GrossWt < 28 Then
                'Gross Weight Between Interp2 and Interp3
                Int2 = (GrossWt - 24) / 4
                ' Weight 26 gives Int2 = 0.5. At TOFactor 2 the result is 87 - 8 * 0.5 = 83.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(0) - (ARInterp2(0) - ARInterp3(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 26, Tmp1 = 83 and Tmp2 = 74 - 3.25 = 70.75. TOFactor 2.25 gives
                    ' 76.875.
                    Tmp1 = ARInterp2(0) - (ARInterp2(0) - ARInterp3(0)) * Int2
                    Tmp2 = ARInterp2(1) - (ARInterp2(1) - ARInterp3(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(1) - (ARInterp2(1) - ARInterp3(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 26, Tmp1 = 70.75 and Tmp2 = 62 - 3 = 59. TOFactor 2.75 gives
                    ' 64.875.
                    Tmp1 = ARInterp2(1) - (ARInterp2(1) - ARInterp3(1)) * Int2
                    Tmp2 = ARInterp2(2) - (ARInterp2(2) - ARInterp3(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(2) - (ARInterp2(2) - ARInterp3(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 26, Tmp1 = 59 and Tmp2 = 46 - 2.5 = 43.5. TOFactor 3.5 gives
                    ' 51.25.
                    Tmp1 = ARInterp2(2) - (ARInterp2(2) - ARInterp3(2)) * Int2
                    Tmp2 = ARInterp2(3) - (ARInterp2(3) - ARInterp3(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(3) - (ARInterp2(3) - ARInterp3(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 26, Tmp1 = 43.5 and Tmp2 = 36 - 2 = 34. TOFactor 4.5 gives 38.75.
                    Tmp1 = ARInterp2(3) - (ARInterp2(3) - ARInterp3(3)) * Int2
                    Tmp2 = ARInterp2(4) - (ARInterp2(4) - ARInterp3(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(4) - (ARInterp2(4) - ARInterp3(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 26, Tmp1 = 34 and Tmp2 = 28 - 2 = 26. TOFactor 5.5 gives 30.
                    Tmp1 = ARInterp2(4) - (ARInterp2(4) - ARInterp3(4)) * Int2
                    Tmp2 = ARInterp2(5) - (ARInterp2(5) - ARInterp3(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(5) - (ARInterp2(5) - ARInterp3(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 26, Tmp1 = 26 and Tmp2 = 24 - 2.5 = 21.5. TOFactor 6.5 gives
                    ' 23.75.
                    Tmp1 = ARInterp2(5) - (ARInterp2(5) - ARInterp3(5)) * Int2
                    Tmp2 = ARInterp2(6) - (ARInterp2(6) - ARInterp3(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(6) - (ARInterp2(6) - ARInterp3(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 26, Tmp1 = 21.5 and Tmp2 = 22 - 2 = 20. TOFactor 7.25 gives 20.75.
                    Tmp1 = ARInterp2(6) - (ARInterp2(6) - ARInterp3(6)) * Int2
                    Tmp2 = ARInterp2(7) - (ARInterp2(7) - ARInterp3(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp2(7) - (ARInterp2(7) - ARInterp3(7)) * Int2
                End If
            ElseIf GrossWt = 28 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 28 exactly, TOFactor 2.25 gives 79 - 11.5 * 0.5 = 73.25.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp3(0) - (ARInterp3(0) - ARInterp3(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 67.5 - 11.5 * 0.5 = 61.75.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp3(1) - (ARInterp3(1) - ARInterp3(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 56 - 15 * 0.5 = 48.5.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp3(2) - (ARInterp3(2) - ARInterp3(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 41 - 9 * 0.5 = 36.5.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp3(3) - (ARInterp3(3) - ARInterp3(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 32 - 8 * 0.5 = 28.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp3(4) - (ARInterp3(4) - ARInterp3(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 24 - 5 * 0.5 = 21.5.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp3(5) - (ARInterp3(5) - ARInterp3(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 19 - 1 * 0.5 = 18.5.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp3(6) - (ARInterp3(6) - ARInterp3(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(7)
                End If
            ElseIf GrossWt > 28 And GrossWt < 32 Then
                'Interpolate between Interp3 and Interp4
                Int2 = (GrossWt - 28) / 4
                ' Weight 30 gives Int2 = 0.5. At TOFactor 2 the result is 79 - 5 * 0.5 = 76.5.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(0) - (ARInterp3(0) - ARInterp4(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 30, Tmp1 = 76.5 and Tmp2 = 67.5 - 2.5 = 65. TOFactor 2.25 gives
                    ' 70.75.
                    Tmp1 = ARInterp3(0) - (ARInterp3(0) - ARInterp4(0)) * Int2
                    Tmp2 = ARInterp3(1) - (ARInterp3(1) - ARInterp4(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(1) - (ARInterp3(1) - ARInterp4(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 30, Tmp1 = 65 and Tmp2 = 56 - 2.5 = 53.5. TOFactor 2.75 gives
                    ' 59.25.
                    Tmp1 = ARInterp3(1) - (ARInterp3(1) - ARInterp4(1)) * Int2
                    Tmp2 = ARInterp3(2) - (ARInterp3(2) - ARInterp4(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(2) - (ARInterp3(2) - ARInterp4(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 30, Tmp1 = 53.5 and Tmp2 = 41 - 2 = 39. TOFactor 3.5 gives 46.25.
                    Tmp1 = ARInterp3(2) - (ARInterp3(2) - ARInterp4(2)) * Int2
                    Tmp2 = ARInterp3(3) - (ARInterp3(3) - ARInterp4(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(3) - (ARInterp3(3) - ARInterp4(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 30, Tmp1 = 39 and Tmp2 = 32 - 2.5 = 29.5. TOFactor 4.5 gives
                    ' 34.25.
                    Tmp1 = ARInterp3(3) - (ARInterp3(3) - ARInterp4(3)) * Int2
                    Tmp2 = ARInterp3(4) - (ARInterp3(4) - ARInterp4(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(4) - (ARInterp3(4) - ARInterp4(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 30, Tmp1 = 29.5 and Tmp2 = 24 - 2.25 = 21.75. TOFactor 5.5 gives
                    ' 25.625.
                    Tmp1 = ARInterp3(4) - (ARInterp3(4) - ARInterp4(4)) * Int2
                    Tmp2 = ARInterp3(5) - (ARInterp3(5) - ARInterp4(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(5) - (ARInterp3(5) - ARInterp4(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 30, Tmp1 = 21.75 and Tmp2 = 19 - 1.5 = 17.5. TOFactor 6.5 gives
                    ' 19.625.
                    Tmp1 = ARInterp3(5) - (ARInterp3(5) - ARInterp4(5)) * Int2
                    Tmp2 = ARInterp3(6) - (ARInterp3(6) - ARInterp4(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(6) - (ARInterp3(6) - ARInterp4(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 30, Tmp1 = 17.5 and Tmp2 = 18 - 2 = 16. TOFactor 7.25 gives 16.75.
                    Tmp1 = ARInterp3(6) - (ARInterp3(6) - ARInterp4(6)) * Int2
                    Tmp2 = ARInterp3(7) - (ARInterp3(7) - ARInterp4(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp3(7) - (ARInterp3(7) - ARInterp4(7)) * Int2
                End If
            ElseIf GrossWt = 32 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 32 exactly, TOFactor 2.25 gives 74 - 11.5 * 0.5 = 68.25.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp4(0) - (ARInterp4(0) - ARInterp4(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 62.5 - 11.5 * 0.5 = 56.75.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp4(1) - (ARInterp4(1) - ARInterp4(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 51 - 14 * 0.5 = 44.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp4(2) - (ARInterp4(2) - ARInterp4(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 37 - 10 * 0.5 = 32.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp4(3) - (ARInterp4(3) - ARInterp4(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 27 - 7.5 * 0.5 = 23.25.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp4(4) - (ARInterp4(4) - ARInterp4(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 19.5 - 3.5 * 0.5 = 17.75.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp4(5) - (ARInterp4(5) - ARInterp4(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 16 - 2 * 0.5 = 15.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp4(6) - (ARInterp4(6) - ARInterp4(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(7)
                End If
            ElseIf GrossWt > 32 And GrossWt < 36 Then
                'Interoplate Between Interp4 and Interp5
                Int2 = (GrossWt - 32) / 4
                ' Weight 34 gives Int2 = 0.5. At TOFactor 2 the result is 74 - 6.5 * 0.5 = 70.75.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(0) - (ARInterp4(0) - ARInterp5(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 34, Tmp1 = 70.75 and Tmp2 = 62.5 - 2.5 = 60. TOFactor 2.25 gives
                    ' 65.375.
                    Tmp1 = ARInterp4(0) - (ARInterp4(0) - ARInterp5(0)) * Int2
                    Tmp2 = ARInterp4(1) - (ARInterp4(1) - ARInterp5(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(1) - (ARInterp4(1) - ARInterp5(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 34, Tmp1 = 60 and Tmp2 = 51 - 2.5 = 48.5. TOFactor 2.75 gives
                    ' 54.25.
                    Tmp1 = ARInterp4(1) - (ARInterp4(1) - ARInterp5(1)) * Int2
                    Tmp2 = ARInterp4(2) - (ARInterp4(2) - ARInterp5(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(2) - (ARInterp4(2) - ARInterp5(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 34, Tmp1 = 48.5 and Tmp2 = 37 - 2.25 = 34.75. TOFactor 3.5 gives
                    ' 41.625.
                    Tmp1 = ARInterp4(2) - (ARInterp4(2) - ARInterp5(2)) * Int2
                    Tmp2 = ARInterp4(3) - (ARInterp4(3) - ARInterp5(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(3) - (ARInterp4(3) - ARInterp5(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 34, Tmp1 = 34.75 and Tmp2 = 27 - 2 = 25. TOFactor 4.5 gives
                    ' 29.875.
                    Tmp1 = ARInterp4(3) - (ARInterp4(3) - ARInterp5(3)) * Int2
                    Tmp2 = ARInterp4(4) - (ARInterp4(4) - ARInterp5(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(4) - (ARInterp4(4) - ARInterp5(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 34, Tmp1 = 25 and Tmp2 = 19.5 - 1.75 = 17.75. TOFactor 5.5 gives
                    ' 21.375.
                    Tmp1 = ARInterp4(4) - (ARInterp4(4) - ARInterp5(4)) * Int2
                    Tmp2 = ARInterp4(5) - (ARInterp4(5) - ARInterp5(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(5) - (ARInterp4(5) - ARInterp5(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 34, Tmp1 = 17.75 and Tmp2 = 16 - 2 = 14. TOFactor 6.5 gives
                    ' 15.875.
                    Tmp1 = ARInterp4(5) - (ARInterp4(5) - ARInterp5(5)) * Int2
                    Tmp2 = ARInterp4(6) - (ARInterp4(6) - ARInterp5(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(6) - (ARInterp4(6) - ARInterp5(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 34, Tmp1 = 14 and Tmp2 = 14 - 2 = 12. TOFactor 7.25 gives 13.
                    Tmp1 = ARInterp4(6) - (ARInterp4(6) - ARInterp5(6)) * Int2
                    Tmp2 = ARInterp4(7) - (ARInterp4(7) - ARInterp5(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp4(7) - (ARInterp4(7) - ARInterp5(7)) * Int2
                End If
            ElseIf GrossWt = 36 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 36 exactly, TOFactor 2.25 gives 67.5 - 10 * 0.5 = 62.5.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp5(0) - (ARInterp5(0) - ARInterp5(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 57.5 - 11.5 * 0.5 = 51.75.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp5(1) - (ARInterp5(1) - ARInterp5(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 46 - 13.5 * 0.5 = 39.25.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp5(2) - (ARInterp5(2) - ARInterp5(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 32.5 - 9.5 * 0.5 = 27.75.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp5(3) - (ARInterp5(3) - ARInterp5(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 23 - 7 * 0.5 = 19.5.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp5(4) - (ARInterp5(4) - ARInterp5(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 16 - 4 * 0.5 = 14.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp5(5) - (ARInterp5(5) - ARInterp5(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 12 - 2 * 0.5 = 11.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp5(6) - (ARInterp5(6) - ARInterp5(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(7)
                End If
            ElseIf GrossWt > 36 And GrossWt < 40 Then
                'Gross Weight Between Interp5 and Interp6
                Int2 = (GrossWt - 36) / 4
                ' Weight 38 gives Int2 = 0.5. At TOFactor 2 the result is 67.5 - 5.5 * 0.5 =
                ' 64.75.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(0) - (ARInterp5(0) - ARInterp6(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 38, Tmp1 = 64.75 and Tmp2 = 57.5 - 2.5 = 55. TOFactor 2.25 gives
                    ' 59.875.
                    Tmp1 = ARInterp5(0) - (ARInterp5(0) - ARInterp6(0)) * Int2
                    Tmp2 = ARInterp5(1) - (ARInterp5(1) - ARInterp6(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(1) - (ARInterp5(1) - ARInterp6(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 38, Tmp1 = 55 and Tmp2 = 46 - 2 = 44. TOFactor 2.75 gives 49.5.
                    Tmp1 = ARInterp5(1) - (ARInterp5(1) - ARInterp6(1)) * Int2
                    Tmp2 = ARInterp5(2) - (ARInterp5(2) - ARInterp6(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(2) - (ARInterp5(2) - ARInterp6(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 38, Tmp1 = 44 and Tmp2 = 32.5 - 2.25 = 30.25. TOFactor 3.5 gives
                    ' 37.125.
                    Tmp1 = ARInterp5(2) - (ARInterp5(2) - ARInterp6(2)) * Int2
                    Tmp2 = ARInterp5(3) - (ARInterp5(3) - ARInterp6(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(3) - (ARInterp5(3) - ARInterp6(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 38, Tmp1 = 30.25 and Tmp2 = 23 - 2 = 21. TOFactor 4.5 gives
                    ' 25.625.
                    Tmp1 = ARInterp5(3) - (ARInterp5(3) - ARInterp6(3)) * Int2
                    Tmp2 = ARInterp5(4) - (ARInterp5(4) - ARInterp6(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(4) - (ARInterp5(4) - ARInterp6(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 38, Tmp1 = 21 and Tmp2 = 16 - 1.5 = 14.5. TOFactor 5.5 gives
                    ' 17.75.
                    Tmp1 = ARInterp5(4) - (ARInterp5(4) - ARInterp6(4)) * Int2
                    Tmp2 = ARInterp5(5) - (ARInterp5(5) - ARInterp6(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(5) - (ARInterp5(5) - ARInterp6(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 38, Tmp1 = 14.5 and Tmp2 = 12 - 2 = 10. TOFactor 6.5 gives 12.25.
                    Tmp1 = ARInterp5(5) - (ARInterp5(5) - ARInterp6(5)) * Int2
                    Tmp2 = ARInterp5(6) - (ARInterp5(6) - ARInterp6(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(6) - (ARInterp5(6) - ARInterp6(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 38, Tmp1 = 10 and Tmp2 = 10 - 1.5 = 8.5. TOFactor 7.25 gives 9.25.
                    Tmp1 = ARInterp5(6) - (ARInterp5(6) - ARInterp6(6)) * Int2
                    Tmp2 = ARInterp5(7) - (ARInterp5(7) - ARInterp6(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp5(7) - (ARInterp5(7) - ARInterp6(7)) * Int2
                End If
            ElseIf GrossWt = 40 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 40 exactly, TOFactor 2.25 gives 62 - 9.5 * 0.5 = 57.25.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp6(0) - (ARInterp6(0) - ARInterp6(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 52.5 - 10.5 * 0.5 = 47.25.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp6(1) - (ARInterp6(1) - ARInterp6(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 42 - 14 * 0.5 = 35.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp6(2) - (ARInterp6(2) - ARInterp6(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 28 - 9 * 0.5 = 23.5.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp6(3) - (ARInterp6(3) - ARInterp6(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 19 - 6 * 0.5 = 16.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp6(4) - (ARInterp6(4) - ARInterp6(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 13 - 5 * 0.5 = 10.5.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp6(5) - (ARInterp6(5) - ARInterp6(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 8 - 1 * 0.5 = 7.5.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp6(6) - (ARInterp6(6) - ARInterp6(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(7)
                End If
            ElseIf GrossWt > 40 And GrossWt < 44 Then
                'Gross Weight Between Interp6 and Interp7
                Int2 = (GrossWt - 40) / 4
                ' Weight 42 gives Int2 = 0.5. At TOFactor 2 the result is 62 - 6 * 0.5 = 59.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(0) - (ARInterp6(0) - ARInterp7(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 42, Tmp1 = 59 and Tmp2 = 52.5 - 2.5 = 50. TOFactor 2.25 gives
                    ' 54.5.
                    Tmp1 = ARInterp6(0) - (ARInterp6(0) - ARInterp7(0)) * Int2
                    Tmp2 = ARInterp6(1) - (ARInterp6(1) - ARInterp7(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(1) - (ARInterp6(1) - ARInterp7(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 42, Tmp1 = 50 and Tmp2 = 42 - 2.5 = 39.5. TOFactor 2.75 gives
                    ' 44.75.
                    Tmp1 = ARInterp6(1) - (ARInterp6(1) - ARInterp7(1)) * Int2
                    Tmp2 = ARInterp6(2) - (ARInterp6(2) - ARInterp7(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(2) - (ARInterp6(2) - ARInterp7(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 42, Tmp1 = 39.5 and Tmp2 = 28 - 2 = 26. TOFactor 3.5 gives 32.75.
                    Tmp1 = ARInterp6(2) - (ARInterp6(2) - ARInterp7(2)) * Int2
                    Tmp2 = ARInterp6(3) - (ARInterp6(3) - ARInterp7(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(3) - (ARInterp6(3) - ARInterp7(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 42, Tmp1 = 26 and Tmp2 = 19 - 1.5 = 17.5. TOFactor 4.5 gives
                    ' 21.75.
                    Tmp1 = ARInterp6(3) - (ARInterp6(3) - ARInterp7(3)) * Int2
                    Tmp2 = ARInterp6(4) - (ARInterp6(4) - ARInterp7(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(4) - (ARInterp6(4) - ARInterp7(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 42, Tmp1 = 17.5 and Tmp2 = 13 - 2 = 11. TOFactor 5.5 gives 14.25.
                    Tmp1 = ARInterp6(4) - (ARInterp6(4) - ARInterp7(4)) * Int2
                    Tmp2 = ARInterp6(5) - (ARInterp6(5) - ARInterp7(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(5) - (ARInterp6(5) - ARInterp7(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 42, Tmp1 = 11 and Tmp2 = 8 - 1.25 = 6.75. TOFactor 6.5 gives
                    ' 8.875.
                    Tmp1 = ARInterp6(5) - (ARInterp6(5) - ARInterp7(5)) * Int2
                    Tmp2 = ARInterp6(6) - (ARInterp6(6) - ARInterp7(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(6) - (ARInterp6(6) - ARInterp7(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 42, Tmp1 = 6.75 and Tmp2 = 7 - 1.5 = 5.5. TOFactor 7.25 gives
                    ' 6.125.
                    Tmp1 = ARInterp6(6) - (ARInterp6(6) - ARInterp7(6)) * Int2
                    Tmp2 = ARInterp6(7) - (ARInterp6(7) - ARInterp7(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp6(7) - (ARInterp6(7) - ARInterp7(7)) * Int2
                End If
            ElseIf GrossWt = 44 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 44 exactly, TOFactor 2.25 gives 56 - 8.5 * 0.5 = 51.75.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp7(0) - (ARInterp7(0) - ARInterp7(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 47.5 - 10.5 * 0.5 = 42.25.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp7(1) - (ARInterp7(1) - ARInterp7(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 37 - 13 * 0.5 = 30.5.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp7(2) - (ARInterp7(2) - ARInterp7(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 24 - 8 * 0.5 = 20.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp7(3) - (ARInterp7(3) - ARInterp7(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 16 - 7 * 0.5 = 12.5.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp7(4) - (ARInterp7(4) - ARInterp7(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 9 - 3.5 * 0.5 = 7.25.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp7(5) - (ARInterp7(5) - ARInterp7(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 5.5 - 1.5 * 0.5 = 4.75.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp7(6) - (ARInterp7(6) - ARInterp7(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(7)
                End If
            ElseIf GrossWt > 44 And GrossWt < 48 Then
                'Gross Weight Between Interp7 and Interp8
                Int2 = (GrossWt - 44) / 4
                ' Weight 46 gives Int2 = 0.5. At TOFactor 2 the result is 56 - 5 * 0.5 = 53.5.
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(0) - (ARInterp7(0) - ARInterp8(0)) * Int2
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 46, Tmp1 = 53.5 and Tmp2 = 47.5 - 2.5 = 45. TOFactor 2.25 gives
                    ' 49.25.
                    Tmp1 = ARInterp7(0) - (ARInterp7(0) - ARInterp8(0)) * Int2
                    Tmp2 = ARInterp7(1) - (ARInterp7(1) - ARInterp8(1)) * Int2
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(1) - (ARInterp7(1) - ARInterp8(1)) * Int2
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' At weight 46, Tmp1 = 45 and Tmp2 = 37 - 2.25 = 34.75. TOFactor 2.75 gives
                    ' 39.875.
                    Tmp1 = ARInterp7(1) - (ARInterp7(1) - ARInterp8(1)) * Int2
                    Tmp2 = ARInterp7(2) - (ARInterp7(2) - ARInterp8(2)) * Int2
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(2) - (ARInterp7(2) - ARInterp8(2)) * Int2
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' At weight 46, Tmp1 = 34.75 and Tmp2 = 24 - 2 = 22. TOFactor 3.5 gives
                    ' 28.375.
                    Tmp1 = ARInterp7(2) - (ARInterp7(2) - ARInterp8(2)) * Int2
                    Tmp2 = ARInterp7(3) - (ARInterp7(3) - ARInterp8(3)) * Int2
                    Int1 = TOFactor - 3
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(3) - (ARInterp7(3) - ARInterp8(3)) * Int2
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' At weight 46, Tmp1 = 22 and Tmp2 = 16 - 2 = 14. TOFactor 4.5 gives 18.
                    Tmp1 = ARInterp7(3) - (ARInterp7(3) - ARInterp8(3)) * Int2
                    Tmp2 = ARInterp7(4) - (ARInterp7(4) - ARInterp8(4)) * Int2
                    Int1 = TOFactor - 4
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(4) - (ARInterp7(4) - ARInterp8(4)) * Int2
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' At weight 46, Tmp1 = 14 and Tmp2 = 9 - 1.5 = 7.5. TOFactor 5.5 gives 10.75.
                    Tmp1 = ARInterp7(4) - (ARInterp7(4) - ARInterp8(4)) * Int2
                    Tmp2 = ARInterp7(5) - (ARInterp7(5) - ARInterp8(5)) * Int2
                    Int1 = TOFactor - 5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(5) - (ARInterp7(5) - ARInterp8(5)) * Int2
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' At weight 46, Tmp1 = 7.5 and Tmp2 = 5.5 - 1.5 = 4. TOFactor 6.5 gives 5.75.
                    Tmp1 = ARInterp7(5) - (ARInterp7(5) - ARInterp8(5)) * Int2
                    Tmp2 = ARInterp7(6) - (ARInterp7(6) - ARInterp8(6)) * Int2
                    Int1 = TOFactor - 6
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(6) - (ARInterp7(6) - ARInterp8(6)) * Int2
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' At weight 46, Tmp1 = 4 and Tmp2 = 4 - 1.5 = 2.5. TOFactor 7.25 gives 3.25.
                    Tmp1 = ARInterp7(6) - (ARInterp7(6) - ARInterp8(6)) * Int2
                    Tmp2 = ARInterp7(7) - (ARInterp7(7) - ARInterp8(7)) * Int2
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = Tmp1 - (Tmp1 - Tmp2) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp7(7) - (ARInterp7(7) - ARInterp8(7)) * Int2
                End If
            ElseIf GrossWt = 48 Then
                'Exact Gross Weight Value
                If TOFactor = 2 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(0)
                ElseIf TOFactor > 2 And TOFactor < 2.5 Then
                    ' At weight 48, the top row, TOFactor 2.25 gives 51 - 8.5 * 0.5 = 46.75.
                    ' Heavier weights fall through every test and return 0.
                    Int1 = (TOFactor - 2) / 0.5
                    AccRefusal = ARInterp8(0) - (ARInterp8(0) - ARInterp8(1)) * Int1
                ElseIf TOFactor = 2.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(1)
                ElseIf TOFactor > 2.5 And TOFactor < 3 Then
                    ' TOFactor 2.75 gives 42.5 - 10 * 0.5 = 37.5.
                    Int1 = (TOFactor - 2.5) / 0.5
                    AccRefusal = ARInterp8(1) - (ARInterp8(1) - ARInterp8(2)) * Int1
                ElseIf TOFactor = 3 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(2)
                ElseIf TOFactor > 3 And TOFactor < 4 Then
                    ' TOFactor 3.5 gives 32.5 - 12.5 * 0.5 = 26.25.
                    Int1 = TOFactor - 3
                    AccRefusal = ARInterp8(2) - (ARInterp8(2) - ARInterp8(3)) * Int1
                ElseIf TOFactor = 4 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(3)
                ElseIf TOFactor > 4 And TOFactor < 5 Then
                    ' TOFactor 4.5 gives 20 - 8 * 0.5 = 16.
                    Int1 = TOFactor - 4
                    AccRefusal = ARInterp8(3) - (ARInterp8(3) - ARInterp8(4)) * Int1
                ElseIf TOFactor = 5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(4)
                ElseIf TOFactor > 5 And TOFactor < 6 Then
                    ' TOFactor 5.5 gives 12 - 6 * 0.5 = 9.
                    Int1 = TOFactor - 5
                    AccRefusal = ARInterp8(4) - (ARInterp8(4) - ARInterp8(5)) * Int1
                ElseIf TOFactor = 6 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(5)
                ElseIf TOFactor > 6 And TOFactor < 7 Then
                    ' TOFactor 6.5 gives 6 - 3.5 * 0.5 = 4.25.
                    Int1 = TOFactor - 6
                    AccRefusal = ARInterp8(5) - (ARInterp8(5) - ARInterp8(6)) * Int1
                ElseIf TOFactor = 7 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(6)
                ElseIf TOFactor > 7 And TOFactor < 7.5 Then
                    ' TOFactor 7.25 gives 2.5 - 1.5 * 0.5 = 1.75, which lies between the two
                    ' corner values, the smallest in either table. A TOFactor above 7.5 returns 0.
                    Int1 = (TOFactor - 7) / 0.5
                    AccRefusal = ARInterp8(6) - (ARInterp8(6) - ARInterp8(7)) * Int1
                ElseIf TOFactor = 7.5 Then
                    'Exact TOFactor Value
                    AccRefusal = ARInterp8(7)
                End If

            End If


        End If

    End Function

End Class
