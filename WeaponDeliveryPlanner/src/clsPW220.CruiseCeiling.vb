Partial Public Class clsPW220
    ''' <summary>
    ''' Returns the cruise ceiling for a gross weight in pounds and a drag index by bilinear
    ''' interpolation over a chart. The chart has seven weight rows from 16,000 to 40,000 lb in
    ''' 4,000 lb steps and nine drag index columns from 0 to 400 in steps of 50. The result is
    ''' rounded to whole feet when it is stored in the Integer return value.
    ''' </summary>
    Public Function CruiseCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Double) As Integer
        'Determines the cruise ceiling in ft MSL
        Dim i As Double
        ' DI0 and the eight arrays declared after it are local. Only the ReDim statements below
        ' size them, so every call that passes the weight check allocates nine new seven-element
        ' arrays and refills all 63 chart values, and nothing is kept between calls.
        Dim DI0() As Integer
        ' DI50 is the upper column of the 0 to 50 bracket and the lower column of the 50 to 100
        ' bracket. Changing one of its values therefore moves results on both sides of drag index
        ' 50, as well as the exact-50 branch.
        Dim DI50() As Integer
        Dim DI100() As Integer
        ' DI150, like every column from DI50 to DI350, feeds three branches: its own exact branch,
        ' the bracket below it and the bracket above it.
        Dim DI150() As Integer
        Dim DI200() As Integer
        ' DI250 values are read by the 200 to 250 bracket, the exact-250 branch and the 250 to 300
        ' bracket.
        Dim DI250() As Integer
        Dim DI300() As Integer
        Dim DI350() As Integer
        ' DI400 is read only by the 350 to 400 bracket and the exact-400 branch, because no
        ' bracket lies above it.
        Dim DI400() As Integer

        ' Any input that no branch below matches returns this 0. That covers a drag index below 0
        ' or above 400, NaN, and weights that round to under 16 thousand lb.
        CruiseCeiling = 0
        ' This check runs before the division by 1000, so it sees the raw pounds. Exactly 40,000
        ' lb still goes to the chart, and 40,001 lb and up get this fixed value whatever the drag
        ' index.
        If GrossWeight > 40000 Then
            ' 22,500 is also the chart's lowest entry, DI400(6) at 40,000 lb and drag index
            ' 400. At lower drag indexes the result drops sharply across 40,000 lb, e.g. from
            ' 35,600 to 22,500 at drag index 0.
            CruiseCeiling = 22500
            ' Leaving here skips the allocation and filling of the chart arrays, so weights above
            ' 40,000 lb never touch them, and the caller receives the 22,500 assigned just above.
            Exit Function
        End If

        ' Seven rows, indexes 0 to 6. Every branch below names these indexes directly, so adding
        ' or removing a chart row means changing every branch as well as these arrays.
        ReDim DI0(0 To 6) '16,000 lbs to 40,000 lbs in 4,000 lbs increments in thousands of lbs.
        ' VB.NET allows only a zero lower bound, so "0 To 6" is the same as ReDim DI50(6) and
        ' gives seven elements.
        ReDim DI50(0 To 6) 'Drag index 50
        ReDim DI100(0 To 6)
        ReDim DI150(0 To 6)
        ReDim DI200(0 To 6)
        ReDim DI250(0 To 6)
        ReDim DI300(0 To 6)
        ReDim DI350(0 To 6)
        ' Each branch below indexes up to 6. An array resized shorter would throw
        ' IndexOutOfRangeException once a weight near 40,000 lb reaches its last row.
        ReDim DI400(0 To 6)
        ' Each array is one drag index column, and index k is the row for 16 + 4k thousand lb. The
        ' code reads DI0 for drag index 0, DI50 for 50, DI100 for 100, DI150 for 150,
        ' DI200 for 200, DI250 for 250, DI300 for 300, DI350 for 350
        ' and DI400 for 400. Any edit must keep that pairing with the branches below.
        DI0(0) = 54000
        ' Down this column each 4,000 lb step loses 4,400, 3,600, 2,900, 2,600, 2,300 and 2,600
        ' ft, so the slope of the weight interpolation differs from one row pair to the next.
        DI0(1) = 49600
        DI0(2) = 46000
        DI0(3) = 43100
        DI0(4) = 40500
        DI0(5) = 38200
        DI0(6) = 35600
        ' In the 16,000 lb row the ceiling drops 2,000 ft per 50 drag index from DI0 through
        ' DI300, then only 1,000 ft for DI350 and for DI400, so the drag slope of that row halves
        ' above drag index 300.
        DI50(0) = 52000
        DI50(1) = 47600
        DI50(2) = 44000
        DI50(3) = 41050
        DI50(4) = 38500
        DI50(5) = 36200
        DI50(6) = 33950
        ' With the DI100 column, 22,000 lb at drag index 100 gives i = 0.5 between 45,600 and
        ' 42,000, so the result is 45,600 - 3,600 * 0.5 = 43,800 ft.
        DI100(0) = 50000
        DI100(1) = 45600
        DI100(2) = 42000
        DI100(3) = 39100
        DI100(4) = 36500
        DI100(5) = 34200
        DI100(6) = 32300
        ' With the DI150 column, 26,000 lb at drag index 150 gives i = 0.5 between 40,050 and
        ' 37,200, so the result is 40,050 - 2,850 * 0.5 = 38,625 ft.
        DI150(0) = 48000
        DI150(1) = 43700
        DI150(2) = 40050
        DI150(3) = 37200
        DI150(4) = 34600
        DI150(5) = 32250
        DI150(6) = 30250
        ' The DI200 column is read directly at exact rows, so 32,000 lb at drag index 200 returns
        ' DI200(4) = 32,700 with no arithmetic.
        DI200(0) = 46000
        DI200(1) = 41800
        DI200(2) = 38100
        DI200(3) = 35300
        DI200(4) = 32700
        DI200(5) = 30300
        DI200(6) = 28200
        ' With the DI250 column, 18,000 lb at drag index 250 gives 44,000 - (44,000 - 39,950) *
        ' 0.5 = 41,975 ft.
        DI250(0) = 44000
        DI250(1) = 39950
        DI250(2) = 36750
        DI250(3) = 33900
        DI250(4) = 31300
        DI250(5) = 28850
        DI250(6) = 26600
        ' With the DI300 column, 34,000 lb falls between rows 4 and 5, so the result is 29,900 -
        ' 2,500 * 0.5 = 28,650 ft.
        DI300(0) = 42000
        DI300(1) = 38100
        DI300(2) = 35400
        DI300(3) = 32500
        DI300(4) = 29900
        DI300(5) = 27400
        DI300(6) = 25000
        ' With the DI350 column, 38,000 lb at drag index 350 gives 26,150 - 2,400 * 0.5 = 24,950
        ' ft.
        DI350(0) = 41000
        DI350(1) = 37100
        DI350(2) = 34250
        DI350(3) = 31350
        DI350(4) = 28650
        DI350(5) = 26150
        DI350(6) = 23750
        ' Every column falls down the rows and every row falls across the columns, so DI0(0) is
        ' the chart's largest value and DI400(6) its smallest. A bilinear result lies between its
        ' four corners, so any matched input returns 22,500 to 54,000 ft, and unmatched input
        ' returns 0.
        DI400(0) = 40000
        DI400(1) = 36100
        DI400(2) = 33100
        DI400(3) = 30200
        DI400(4) = 27400
        DI400(5) = 24900
        DI400(6) = 22500

        ' GrossWeight is ByVal, so this changes only the local copy. The Double quotient is
        ' rounded back to Integer with round-half-to-even. 18,500 lb becomes 18 and 19,500 lb
        ' becomes 20. 15,500 lb becomes 16 and reaches the first row, while 15,499 lb becomes 15
        ' and returns 0. Weight is therefore resolved only to the nearest thousand pounds.
        GrossWeight = GrossWeight / 1000

        ' Drag index is compared exactly as a Double. Only a value of exactly 0 takes this path,
        ' and none of the brackets below match 0.
        If DragIndex = 0 Then
            ' Exact chart rows are tested on their own because the between-row tests are open
            ' intervals. Removing an equality test would make that weight fall through and return
            ' 0.
            If GrossWeight = 16 Then
                ' GrossWeight now holds whole thousands, so these are exact Integer comparisons,
                ' and the between-row tests only ever see values such as 17, 18 and 19.
                CruiseCeiling = DI0(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' GrossWeight is an Integer here, so in any between-row branch i can only be 0.25,
                ' 0.5 or 0.75. For 17,000 lb, i = 0.25 gives 54,000 - 4,400 * 0.25 = 52,900 ft.
                i = (GrossWeight - 16) / 4
                ' A - (A - B) * i runs linearly from A at i = 0 to B at i = 1, so the ceiling
                ' falls as weight rises between the two rows.
                CruiseCeiling = DI0(0) - (DI0(0) - DI0(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI0(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                ' For 22,000 lb at drag index 0, i = 0.5 gives 49,600 - 3,600 * 0.5 = 47,800 ft.
                CruiseCeiling = DI0(1) - (DI0(1) - DI0(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI0(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                ' For 27,000 lb, i = 0.75 gives 46,000 - 2,900 * 0.75 = 43,825 ft.
                CruiseCeiling = DI0(2) - (DI0(2) - DI0(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI0(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                ' For 30,000 lb, i = (30 - 28) / 4 = 0.5. The result is 43,100 - (43,100 - 40,500)
                ' * 0.5 = 41,800 ft.
                i = (GrossWeight - 28) / 4
                CruiseCeiling = DI0(3) - (DI0(3) - DI0(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI0(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                ' For 35,000 lb, i = 0.75 gives 40,500 - 2,300 * 0.75 = 38,775 ft.
                CruiseCeiling = DI0(4) - (DI0(4) - DI0(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI0(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                ' For 37,000 lb, i = 0.25 gives 38,200 - 2,600 * 0.25 = 37,550 ft. A weight of
                ' 39,600 lb never reaches this branch, because it rounds to 40.
                CruiseCeiling = DI0(5) - (DI0(5) - DI0(6)) * i
            ElseIf GrossWeight = 40 Then
                ' Every weight from 39,500 to 40,000 lb lands here. 39,500 rounds to 40 because
                ' 39.5 goes to the even integer.
                CruiseCeiling = DI0(6)
            End If
            ' Drag index 0 needs no interpolation across drag, so the answer is final here.
            Exit Function
        End If
        ' j is the fraction of the way from the lower drag column to the upper one. Weight1 and
        ' Weight2 hold ceilings in feet, not weights, for the lower and upper weight rows after
        ' interpolating across drag. They are Double so that rounding to whole feet happens only
        ' once, on the final assignment.
        Dim j As Double
        Dim Weight1 As Double
        Dim Weight2 As Double
        ' Each bracket is an open interval between two chart columns 50 apart. The exact column
        ' values are handled by the equality branches that follow, so dropping one of those would
        ' make that exact drag index return 0.
        If DragIndex > 0 And DragIndex < 50 Then
            ' The column spacing is 50, so j runs from 0 to 1 across the bracket; drag index 10
            ' gives 0.2.
            j = (DragIndex - 0) / 50
            ' Unlike i, j stays a continuous Double, so drag index is resolved exactly inside the
            ' bracket. On an exact weight row only that row's two column values are used.
            If GrossWeight = 16 Then
                ' On an exact weight row only the interpolation across drag is needed. With j =
                ' 0.2 this gives 54,000 - 2,000 * 0.2 = 53,600 ft.
                CruiseCeiling = DI0(0) - (DI0(0) - DI50(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' Order matters. Both bounding weight rows are first interpolated across drag,
                ' then the result is interpolated across weight. For 18,000 lb and drag index 25,
                ' j = 0.5 gives Weight1 = 53,000 and Weight2 = 48,600. Then i = 0.5 gives 53,000 -
                ' 4,400 * 0.5 = 50,800 ft.
                Weight1 = DI0(0) - (DI0(0) - DI50(0)) * j
                ' Weight1 always comes from the lighter row and Weight2 from the heavier one.
                ' Swapping them would make i measure from the wrong end and mirror the result
                ' within the row pair.
                Weight2 = DI0(1) - (DI0(1) - DI50(1)) * j
                i = (GrossWeight - 16) / 4
                ' The Double result is rounded to whole feet with round-half-to-even when it is
                ' stored in the Integer return value, so 50,812.5 would become 50,812.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                ' For 20,000 lb at drag index 10, j = 0.2 gives 49,600 - 2,000 * 0.2 = 49,200 ft.
                CruiseCeiling = DI0(1) - (DI0(1) - DI50(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI0(1) - (DI0(1) - DI50(1)) * j
                Weight2 = DI0(2) - (DI0(2) - DI50(2)) * j
                i = (GrossWeight - 20) / 4
                ' For 22,000 lb at drag index 25, Weight1 = 48,600 and Weight2 = 45,000. Then i =
                ' 0.5 gives 48,600 - 3,600 * 0.5 = 46,800 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI0(2) - (DI0(2) - DI50(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI0(2) - (DI0(2) - DI50(2)) * j
                Weight2 = DI0(3) - (DI0(3) - DI50(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI0(3) - (DI0(3) - DI50(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI0(3) - (DI0(3) - DI50(3)) * j
                Weight2 = DI0(4) - (DI0(4) - DI50(4)) * j
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 40, j = 0.8 gives Weight1 = 43,100 - 2,050 * 0.8 =
                ' 41,460 and Weight2 = 40,500 - 2,000 * 0.8 = 38,900. Then i = 0.5 gives 40,180
                ' ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI0(4) - (DI0(4) - DI50(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI0(4) - (DI0(4) - DI50(4)) * j
                Weight2 = DI0(5) - (DI0(5) - DI50(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI0(5) - (DI0(5) - DI50(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI0(5) - (DI0(5) - DI50(5)) * j
                Weight2 = DI0(6) - (DI0(6) - DI50(6)) * j
                i = (GrossWeight - 36) / 4
                ' For 38,000 lb at drag index 25, Weight1 = 37,200 and Weight2 = 34,775, so the
                ' result is 37,200 - 2,425 * 0.5 = 35,987.5. That rounds to the even neighbour,
                ' 35,988 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                ' For 40,000 lb at drag index 10, the result is 35,600 - 1,650 * 0.2 = 35,270 ft.
                CruiseCeiling = DI0(6) - (DI0(6) - DI50(6)) * j
            End If

        ElseIf DragIndex = 50 Then
            ' Drag index exactly 50 reads the DI50 column directly and only interpolates
            ' across weight.
            If GrossWeight = 16 Then
                ' Equality is exact, so a drag index such as 50.0000001 takes the 50 to 100
                ' bracket instead, with j near 0, and gives almost the same result as this branch.
                CruiseCeiling = DI50(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 50, the result is 52,000 - 4,400 * 0.5 = 49,800 ft.
                CruiseCeiling = DI50(0) - (DI50(0) - DI50(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI50(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI50(1) - (DI50(1) - DI50(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI50(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI50(2) - (DI50(2) - DI50(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI50(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 50, the result is 41,050 - 2,550 * 0.5 = 39,775 ft.
                CruiseCeiling = DI50(3) - (DI50(3) - DI50(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI50(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI50(4) - (DI50(4) - DI50(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI50(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = DI50(5) - (DI50(5) - DI50(6)) * i
            ElseIf GrossWeight = 40 Then
                ' Every weight from 39,500 to 40,000 lb at drag index 50 returns 33,950 ft.
                CruiseCeiling = DI50(6)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' For drag index 75, j = 0.5, which is halfway between the DI50 and DI100
            ' columns.
            j = (DragIndex - 50) / 50
            ' j is measured from the lower column of the bracket, so drag index 60 gives j = 0.2.
            If GrossWeight = 16 Then
                ' For 16,000 lb at drag index 60, the result is 52,000 - 2,000 * 0.2 = 51,600 ft.
                CruiseCeiling = DI50(0) - (DI50(0) - DI100(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI50(0) - (DI50(0) - DI100(0)) * j
                Weight2 = DI50(1) - (DI50(1) - DI100(1)) * j
                i = (GrossWeight - 16) / 4
                ' The steps are in the same order as in the 0 to 50 bracket, and only the column
                ' pair changes, here to DI50 and DI100.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI50(1) - (DI50(1) - DI100(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI50(1) - (DI50(1) - DI100(1)) * j
                Weight2 = DI50(2) - (DI50(2) - DI100(2)) * j
                i = (GrossWeight - 20) / 4
                ' For 22,000 lb at drag index 75, Weight1 = 46,600 and Weight2 = 43,000, so the
                ' result is 46,600 - 3,600 * 0.5 = 44,800 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI50(2) - (DI50(2) - DI100(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI50(2) - (DI50(2) - DI100(2)) * j
                Weight2 = DI50(3) - (DI50(3) - DI100(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI50(3) - (DI50(3) - DI100(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI50(3) - (DI50(3) - DI100(3)) * j
                Weight2 = DI50(4) - (DI50(4) - DI100(4)) * j
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 75, Weight1 = 40,075 and Weight2 = 37,500. The
                ' result, 38,787.5, rounds to the even neighbour, 38,788 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI50(4) - (DI50(4) - DI100(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI50(4) - (DI50(4) - DI100(4)) * j
                Weight2 = DI50(5) - (DI50(5) - DI100(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI50(5) - (DI50(5) - DI100(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI50(5) - (DI50(5) - DI100(5)) * j
                Weight2 = DI50(6) - (DI50(6) - DI100(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                ' For 40,000 lb at drag index 75, the result is 33,950 - 1,650 * 0.5 = 33,125 ft.
                CruiseCeiling = DI50(6) - (DI50(6) - DI100(6)) * j
            End If

        ElseIf DragIndex = 100 Then
            ' Drag index exactly 100 reads the DI100 column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = DI100(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 100, the result is 50,000 - 4,400 * 0.5 = 47,800 ft.
                CruiseCeiling = DI100(0) - (DI100(0) - DI100(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI100(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI100(1) - (DI100(1) - DI100(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI100(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI100(2) - (DI100(2) - DI100(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI100(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                ' 30,600 lb has been rounded to 31, so i = 0.75. The result is 39,100 - 2,600 *
                ' 0.75 = 37,150 ft.
                i = (GrossWeight - 28) / 4
                CruiseCeiling = DI100(3) - (DI100(3) - DI100(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI100(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI100(4) - (DI100(4) - DI100(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI100(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                ' For 38,000 lb at drag index 100, the result is 34,200 - 1,900 * 0.5 = 33,250 ft.
                CruiseCeiling = DI100(5) - (DI100(5) - DI100(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI100(6)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Interpolates between the DI100 and DI150 columns. For 24,000 lb and drag index 120,
            ' j = 0.4 and the result is 42,000 - 1,950 * 0.4 = 41,220 ft.
            j = (DragIndex - 100) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = DI100(0) - (DI100(0) - DI150(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI100(0) - (DI100(0) - DI150(0)) * j
                Weight2 = DI100(1) - (DI100(1) - DI150(1)) * j
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 125, Weight1 = 49,000 and Weight2 = 44,650, so the
                ' result is 49,000 - 4,350 * 0.5 = 46,825 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI100(1) - (DI100(1) - DI150(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI100(1) - (DI100(1) - DI150(1)) * j
                Weight2 = DI100(2) - (DI100(2) - DI150(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI100(2) - (DI100(2) - DI150(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI100(2) - (DI100(2) - DI150(2)) * j
                Weight2 = DI100(3) - (DI100(3) - DI150(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI100(3) - (DI100(3) - DI150(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI100(3) - (DI100(3) - DI150(3)) * j
                Weight2 = DI100(4) - (DI100(4) - DI150(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI100(4) - (DI100(4) - DI150(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI100(4) - (DI100(4) - DI150(4)) * j
                Weight2 = DI100(5) - (DI100(5) - DI150(5)) * j
                i = (GrossWeight - 32) / 4
                ' For 34,000 lb at drag index 110, j = 0.2 gives Weight1 = 36,120 and Weight2 =
                ' 33,810. Then i = 0.5 gives 34,965 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI100(5) - (DI100(5) - DI150(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI100(5) - (DI100(5) - DI150(5)) * j
                Weight2 = DI100(6) - (DI100(6) - DI150(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI100(6) - (DI100(6) - DI150(6)) * j
            End If

        ElseIf DragIndex = 150 Then
            ' Drag index exactly 150 reads the DI150 column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = DI150(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = DI150(0) - (DI150(0) - DI150(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI150(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI150(1) - (DI150(1) - DI150(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI150(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI150(2) - (DI150(2) - DI150(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI150(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 150, the result is 37,200 - 2,600 * 0.5 = 35,900 ft.
                CruiseCeiling = DI150(3) - (DI150(3) - DI150(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI150(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI150(4) - (DI150(4) - DI150(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI150(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = DI150(5) - (DI150(5) - DI150(6)) * i
            ElseIf GrossWeight = 40 Then
                ' Every weight from 39,500 to 40,000 lb at drag index 150 returns 30,250 ft.
                CruiseCeiling = DI150(6)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Interpolates between the DI150 and DI200 columns, with j measured from drag index
            ' 150.
            j = (DragIndex - 150) / 50
            ' Drag index 175 gives j = 0.5, halfway between the DI150 and DI200 columns.
            If GrossWeight = 16 Then
                CruiseCeiling = DI150(0) - (DI150(0) - DI200(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI150(0) - (DI150(0) - DI200(0)) * j
                Weight2 = DI150(1) - (DI150(1) - DI200(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI150(1) - (DI150(1) - DI200(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI150(1) - (DI150(1) - DI200(1)) * j
                Weight2 = DI150(2) - (DI150(2) - DI200(2)) * j
                i = (GrossWeight - 20) / 4
                ' For 22,000 lb at drag index 175, Weight1 = 42,750 and Weight2 = 39,075. The
                ' result, 40,912.5, rounds to the even neighbour, 40,912 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI150(2) - (DI150(2) - DI200(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI150(2) - (DI150(2) - DI200(2)) * j
                Weight2 = DI150(3) - (DI150(3) - DI200(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI150(3) - (DI150(3) - DI200(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI150(3) - (DI150(3) - DI200(3)) * j
                Weight2 = DI150(4) - (DI150(4) - DI200(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI150(4) - (DI150(4) - DI200(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI150(4) - (DI150(4) - DI200(4)) * j
                Weight2 = DI150(5) - (DI150(5) - DI200(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI150(5) - (DI150(5) - DI200(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI150(5) - (DI150(5) - DI200(5)) * j
                Weight2 = DI150(6) - (DI150(6) - DI200(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                ' For 40,000 lb at drag index 160, the result is 30,250 - 2,050 * 0.2 = 29,840 ft.
                CruiseCeiling = DI150(6) - (DI150(6) - DI200(6)) * j
            End If

        ElseIf DragIndex = 200 Then
            ' Drag index exactly 200 reads the DI200 column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = DI200(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 200, the result is 46,000 - 4,200 * 0.5 = 43,900 ft.
                CruiseCeiling = DI200(0) - (DI200(0) - DI200(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI200(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI200(1) - (DI200(1) - DI200(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI200(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI200(2) - (DI200(2) - DI200(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI200(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = DI200(3) - (DI200(3) - DI200(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI200(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI200(4) - (DI200(4) - DI200(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI200(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                ' For 38,000 lb at drag index 200, the result is 30,300 - 2,100 * 0.5 = 29,250 ft.
                CruiseCeiling = DI200(5) - (DI200(5) - DI200(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI200(6)
            End If

        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' Interpolates between the DI200 and DI250 columns, with j measured from
            ' drag index 200.
            j = (DragIndex - 200) / 50
            ' Drag index 230 gives j = 0.6.
            If GrossWeight = 16 Then
                CruiseCeiling = DI200(0) - (DI200(0) - DI250(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI200(0) - (DI200(0) - DI250(0)) * j
                Weight2 = DI200(1) - (DI200(1) - DI250(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI200(1) - (DI200(1) - DI250(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI200(1) - (DI200(1) - DI250(1)) * j
                Weight2 = DI200(2) - (DI200(2) - DI250(2)) * j
                i = (GrossWeight - 20) / 4
                ' For 22,000 lb at drag index 230, Weight1 = 41,800 - 1,850 * 0.6 = 40,690 and
                ' Weight2 = 38,100 - 1,350 * 0.6 = 37,290. Then i = 0.5 gives 38,990 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI200(2) - (DI200(2) - DI250(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI200(2) - (DI200(2) - DI250(2)) * j
                Weight2 = DI200(3) - (DI200(3) - DI250(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI200(3) - (DI200(3) - DI250(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI200(3) - (DI200(3) - DI250(3)) * j
                Weight2 = DI200(4) - (DI200(4) - DI250(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI200(4) - (DI200(4) - DI250(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI200(4) - (DI200(4) - DI250(4)) * j
                Weight2 = DI200(5) - (DI200(5) - DI250(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI200(5) - (DI200(5) - DI250(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI200(5) - (DI200(5) - DI250(5)) * j
                Weight2 = DI200(6) - (DI200(6) - DI250(6)) * j
                i = (GrossWeight - 36) / 4
                ' For 38,000 lb at drag index 225, Weight1 = 29,575 and Weight2 = 27,400. The
                ' result, 28,487.5, rounds to the even neighbour, 28,488 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI200(6) - (DI200(6) - DI250(6)) * j
            End If

        ElseIf DragIndex = 250 Then
            ' Drag index exactly 250 reads the DI250 column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = DI250(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = DI250(0) - (DI250(0) - DI250(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI250(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI250(1) - (DI250(1) - DI250(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI250(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI250(2) - (DI250(2) - DI250(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI250(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 250, the result is 33,900 - 2,600 * 0.5 = 32,600 ft.
                CruiseCeiling = DI250(3) - (DI250(3) - DI250(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI250(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI250(4) - (DI250(4) - DI250(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI250(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = DI250(5) - (DI250(5) - DI250(6)) * i
            ElseIf GrossWeight = 40 Then
                ' Every weight from 39,500 to 40,000 lb at drag index 250 returns 26,600 ft.
                CruiseCeiling = DI250(6)
            End If

        ElseIf DragIndex > 250 And DragIndex < 300 Then
            ' Interpolates between the DI250 and DI300 columns, with j measured
            ' from drag index 250.
            j = (DragIndex - 250) / 50
            ' For 16,000 lb at drag index 270, j = 0.4 gives 44,000 - 2,000 * 0.4 = 43,200 ft.
            If GrossWeight = 16 Then
                CruiseCeiling = DI250(0) - (DI250(0) - DI300(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI250(0) - (DI250(0) - DI300(0)) * j
                Weight2 = DI250(1) - (DI250(1) - DI300(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI250(1) - (DI250(1) - DI300(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI250(1) - (DI250(1) - DI300(1)) * j
                Weight2 = DI250(2) - (DI250(2) - DI300(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI250(2) - (DI250(2) - DI300(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI250(2) - (DI250(2) - DI300(2)) * j
                Weight2 = DI250(3) - (DI250(3) - DI300(3)) * j
                i = (GrossWeight - 24) / 4
                ' For 26,000 lb at drag index 275, Weight1 = 36,075 and Weight2 = 33,200. The
                ' result, 34,637.5, rounds to the even neighbour, 34,638 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI250(3) - (DI250(3) - DI300(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI250(3) - (DI250(3) - DI300(3)) * j
                Weight2 = DI250(4) - (DI250(4) - DI300(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI250(4) - (DI250(4) - DI300(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI250(4) - (DI250(4) - DI300(4)) * j
                Weight2 = DI250(5) - (DI250(5) - DI300(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI250(5) - (DI250(5) - DI300(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI250(5) - (DI250(5) - DI300(5)) * j
                Weight2 = DI250(6) - (DI250(6) - DI300(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI250(6) - (DI250(6) - DI300(6)) * j
            End If

        ElseIf DragIndex = 300 Then
            ' Drag index exactly 300 reads the DI300 column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = DI300(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 300, the result is 42,000 - 3,900 * 0.5 = 40,050 ft.
                CruiseCeiling = DI300(0) - (DI300(0) - DI300(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI300(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI300(1) - (DI300(1) - DI300(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI300(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI300(2) - (DI300(2) - DI300(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI300(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = DI300(3) - (DI300(3) - DI300(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI300(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI300(4) - (DI300(4) - DI300(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI300(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                ' For 38,000 lb at drag index 300, the result is 27,400 - 2,400 * 0.5 = 26,200 ft.
                CruiseCeiling = DI300(5) - (DI300(5) - DI300(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI300(6)
            End If

        ElseIf DragIndex > 300 And DragIndex < 350 Then
            ' Interpolates between the DI300 and DI350 columns, with j measured
            ' from drag index 300.
            j = (DragIndex - 300) / 50
            If GrossWeight = 16 Then
                ' In this row the columns differ by only 1,000 ft, so 16,000 lb at drag index 320
                ' gives 42,000 - 1,000 * 0.4 = 41,600 ft.
                CruiseCeiling = DI300(0) - (DI300(0) - DI350(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI300(0) - (DI300(0) - DI350(0)) * j
                Weight2 = DI300(1) - (DI300(1) - DI350(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI300(1) - (DI300(1) - DI350(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI300(1) - (DI300(1) - DI350(1)) * j
                Weight2 = DI300(2) - (DI300(2) - DI350(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI300(2) - (DI300(2) - DI350(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI300(2) - (DI300(2) - DI350(2)) * j
                Weight2 = DI300(3) - (DI300(3) - DI350(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI300(3) - (DI300(3) - DI350(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI300(3) - (DI300(3) - DI350(3)) * j
                Weight2 = DI300(4) - (DI300(4) - DI350(4)) * j
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 325, Weight1 = 31,925 and Weight2 = 29,275, so the
                ' result is 31,925 - 2,650 * 0.5 = 30,600 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI300(4) - (DI300(4) - DI350(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI300(4) - (DI300(4) - DI350(4)) * j
                Weight2 = DI300(5) - (DI300(5) - DI350(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI300(5) - (DI300(5) - DI350(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI300(5) - (DI300(5) - DI350(5)) * j
                Weight2 = DI300(6) - (DI300(6) - DI350(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI300(6) - (DI300(6) - DI350(6)) * j
            End If

        ElseIf DragIndex = 350 Then
            ' Drag index exactly 350 reads the DI350 column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = DI350(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 350, the result is 41,000 - 3,900 * 0.5 = 39,050 ft.
                CruiseCeiling = DI350(0) - (DI350(0) - DI350(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI350(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI350(1) - (DI350(1) - DI350(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI350(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI350(2) - (DI350(2) - DI350(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI350(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = DI350(3) - (DI350(3) - DI350(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI350(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI350(4) - (DI350(4) - DI350(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI350(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = DI350(5) - (DI350(5) - DI350(6)) * i
            ElseIf GrossWeight = 40 Then
                ' Every weight from 39,500 to 40,000 lb at drag index 350 returns 23,750 ft.
                CruiseCeiling = DI350(6)
            End If

        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' This is the last interpolating bracket. For 40,000 lb and drag index 375, j = 0.5
            ' and the result is 23,750 - 1,250 * 0.5 = 23,125 ft.
            j = (DragIndex - 350) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = DI350(0) - (DI350(0) - DI400(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = DI350(0) - (DI350(0) - DI400(0)) * j
                Weight2 = DI350(1) - (DI350(1) - DI400(1)) * j
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 375, Weight1 = 40,500 and Weight2 = 36,600, so the
                ' result is 40,500 - 3,900 * 0.5 = 38,550 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI350(1) - (DI350(1) - DI400(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = DI350(1) - (DI350(1) - DI400(1)) * j
                Weight2 = DI350(2) - (DI350(2) - DI400(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI350(2) - (DI350(2) - DI400(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = DI350(2) - (DI350(2) - DI400(2)) * j
                Weight2 = DI350(3) - (DI350(3) - DI400(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI350(3) - (DI350(3) - DI400(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = DI350(3) - (DI350(3) - DI400(3)) * j
                Weight2 = DI350(4) - (DI350(4) - DI400(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI350(4) - (DI350(4) - DI400(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = DI350(4) - (DI350(4) - DI400(4)) * j
                Weight2 = DI350(5) - (DI350(5) - DI400(5)) * j
                i = (GrossWeight - 32) / 4
                ' For 34,000 lb at drag index 360, j = 0.2 gives Weight1 = 28,400 and Weight2 =
                ' 25,900. Then i = 0.5 gives 27,150 ft.
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI350(5) - (DI350(5) - DI400(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = DI350(5) - (DI350(5) - DI400(5)) * j
                Weight2 = DI350(6) - (DI350(6) - DI400(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = DI350(6) - (DI350(6) - DI400(6)) * j
            End If

        ElseIf DragIndex = 400 Then
            ' Drag index 400 is the last column. Nothing extrapolates beyond it, so any larger
            ' drag index matches no branch and returns 0.
            If GrossWeight = 16 Then
                ' At 16,000 lb and drag index 400 the result is 40,000 ft, the lowest value in the
                ' 16,000 lb row.
                CruiseCeiling = DI400(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' For 18,000 lb at drag index 400, the result is 40,000 - 3,900 * 0.5 = 38,050 ft.
                CruiseCeiling = DI400(0) - (DI400(0) - DI400(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = DI400(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = DI400(1) - (DI400(1) - DI400(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = DI400(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = DI400(2) - (DI400(2) - DI400(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = DI400(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                ' For 30,000 lb at drag index 400, the result is 30,200 - 2,800 * 0.5 = 28,800 ft.
                CruiseCeiling = DI400(3) - (DI400(3) - DI400(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = DI400(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = DI400(4) - (DI400(4) - DI400(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = DI400(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                ' For 38,000 lb at drag index 400, the result is 24,900 - 2,400 * 0.5 = 23,700 ft.
                ' That is the lowest between-row result the chart can give.
                CruiseCeiling = DI400(5) - (DI400(5) - DI400(6)) * i
            ElseIf GrossWeight = 40 Then
                ' At 40,000 lb and drag index 400 the chart gives 22,500, the same value returned
                ' above 40,000 lb, so the two meet only at this corner of the chart.
                CruiseCeiling = DI400(6)
            End If

        End If

    End Function
End Class
