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
        Dim Weights() As Integer
        Dim MinusFifty() As Integer
        Dim Zeros() As Integer
        Dim Fifty() As Integer
        Dim Hundred() As Integer
        Dim OnehundredFifty() As Integer
        Dim Twohundred() As Integer
        Dim Twohundredfifty() As Integer
        Dim Threehundred() As Integer

        ' Any input that no branch below matches returns this 0. That covers a drag index below 0
        ' or above 400, NaN, and weights that round to under 16 thousand lb.
        CruiseCeiling = 0
        ' This check runs before the division by 1000, so it sees the raw pounds. Exactly 40,000
        ' lb still goes to the chart, and 40,001 lb and up get this fixed value whatever the drag
        ' index.
        If GrossWeight > 40000 Then
            ' 22,500 is also the chart's lowest entry, Threehundred(6) at 40,000 lb and drag index
            ' 400. At lower drag indexes the result drops sharply across 40,000 lb, e.g. from
            ' 35,600 to 22,500 at drag index 0.
            CruiseCeiling = 22500
            Exit Function
        End If

        ' Seven rows, indexes 0 to 6. Every branch below names these indexes directly, so adding
        ' or removing a chart row means changing every branch as well as these arrays.
        ReDim Weights(0 To 6) '16,000 lbs to 40,000 lbs in 4,000 lbs increments in thousands of lbs.
        ReDim MinusFifty(0 To 6) 'Minus 50 drag index
        ReDim Zeros(0 To 6)
        ReDim Fifty(0 To 6)
        ReDim Hundred(0 To 6)
        ReDim OnehundredFifty(0 To 6)
        ReDim Twohundred(0 To 6)
        ReDim Twohundredfifty(0 To 6)
        ReDim Threehundred(0 To 6)
        ' Each array is one drag index column, and index k is the row for 16 + 4k thousand lb. The
        ' code reads Weights for drag index 0, MinusFifty for 50, Zeros for 100, Fifty for 150,
        ' Hundred for 200, OnehundredFifty for 250, Twohundred for 300, Twohundredfifty for 350
        ' and Threehundred for 400. Any edit must keep that pairing with the branches below.
        Weights(0) = 54000
        Weights(1) = 49600
        Weights(2) = 46000
        Weights(3) = 43100
        Weights(4) = 40500
        Weights(5) = 38200
        Weights(6) = 35600
        MinusFifty(0) = 52000
        MinusFifty(1) = 47600
        MinusFifty(2) = 44000
        MinusFifty(3) = 41050
        MinusFifty(4) = 38500
        MinusFifty(5) = 36200
        MinusFifty(6) = 33950
        Zeros(0) = 50000
        Zeros(1) = 45600
        Zeros(2) = 42000
        Zeros(3) = 39100
        Zeros(4) = 36500
        Zeros(5) = 34200
        Zeros(6) = 32300
        Fifty(0) = 48000
        Fifty(1) = 43700
        Fifty(2) = 40050
        Fifty(3) = 37200
        Fifty(4) = 34600
        Fifty(5) = 32250
        Fifty(6) = 30250
        Hundred(0) = 46000
        Hundred(1) = 41800
        Hundred(2) = 38100
        Hundred(3) = 35300
        Hundred(4) = 32700
        Hundred(5) = 30300
        Hundred(6) = 28200
        OnehundredFifty(0) = 44000
        OnehundredFifty(1) = 39950
        OnehundredFifty(2) = 36750
        OnehundredFifty(3) = 33900
        OnehundredFifty(4) = 31300
        OnehundredFifty(5) = 28850
        OnehundredFifty(6) = 26600
        Twohundred(0) = 42000
        Twohundred(1) = 38100
        Twohundred(2) = 35400
        Twohundred(3) = 32500
        Twohundred(4) = 29900
        Twohundred(5) = 27400
        Twohundred(6) = 25000
        Twohundredfifty(0) = 41000
        Twohundredfifty(1) = 37100
        Twohundredfifty(2) = 34250
        Twohundredfifty(3) = 31350
        Twohundredfifty(4) = 28650
        Twohundredfifty(5) = 26150
        Twohundredfifty(6) = 23750
        Threehundred(0) = 40000
        Threehundred(1) = 36100
        Threehundred(2) = 33100
        Threehundred(3) = 30200
        Threehundred(4) = 27400
        Threehundred(5) = 24900
        Threehundred(6) = 22500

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
                CruiseCeiling = Weights(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                ' A - (A - B) * i runs linearly from A at i = 0 to B at i = 1, so the ceiling
                ' falls as weight rises between the two rows.
                CruiseCeiling = Weights(0) - (Weights(0) - Weights(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Weights(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weights(1) - (Weights(1) - Weights(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Weights(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weights(2) - (Weights(2) - Weights(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Weights(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                ' For 30,000 lb, i = (30 - 28) / 4 = 0.5. The result is 43,100 - (43,100 - 40,500)
                ' * 0.5 = 41,800 ft.
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weights(3) - (Weights(3) - Weights(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Weights(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weights(4) - (Weights(4) - Weights(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Weights(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weights(5) - (Weights(5) - Weights(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Weights(6)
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
            If GrossWeight = 16 Then
                ' On an exact weight row only the interpolation across drag is needed. With j =
                ' 0.2 this gives 54,000 - 2,000 * 0.2 = 53,600 ft.
                CruiseCeiling = Weights(0) - (Weights(0) - MinusFifty(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' Order matters. Both bounding weight rows are first interpolated across drag,
                ' then the result is interpolated across weight. For 18,000 lb and drag index 25,
                ' j = 0.5 gives Weight1 = 53,000 and Weight2 = 48,600. Then i = 0.5 gives 53,000 -
                ' 4,400 * 0.5 = 50,800 ft.
                Weight1 = Weights(0) - (Weights(0) - MinusFifty(0)) * j
                Weight2 = Weights(1) - (Weights(1) - MinusFifty(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Weights(1) - (Weights(1) - MinusFifty(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = Weights(1) - (Weights(1) - MinusFifty(1)) * j
                Weight2 = Weights(2) - (Weights(2) - MinusFifty(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Weights(2) - (Weights(2) - MinusFifty(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = Weights(2) - (Weights(2) - MinusFifty(2)) * j
                Weight2 = Weights(3) - (Weights(3) - MinusFifty(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Weights(3) - (Weights(3) - MinusFifty(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = Weights(3) - (Weights(3) - MinusFifty(3)) * j
                Weight2 = Weights(4) - (Weights(4) - MinusFifty(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Weights(4) - (Weights(4) - MinusFifty(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = Weights(4) - (Weights(4) - MinusFifty(4)) * j
                Weight2 = Weights(5) - (Weights(5) - MinusFifty(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Weights(5) - (Weights(5) - MinusFifty(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = Weights(5) - (Weights(5) - MinusFifty(5)) * j
                Weight2 = Weights(6) - (Weights(6) - MinusFifty(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Weights(6) - (Weights(6) - MinusFifty(6)) * j
            End If

        ElseIf DragIndex = 50 Then
            ' Drag index exactly 50 reads the MinusFifty column directly and only interpolates
            ' across weight.
            If GrossWeight = 16 Then
                CruiseCeiling = MinusFifty(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = MinusFifty(0) - (MinusFifty(0) - MinusFifty(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = MinusFifty(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = MinusFifty(1) - (MinusFifty(1) - MinusFifty(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = MinusFifty(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = MinusFifty(2) - (MinusFifty(2) - MinusFifty(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = MinusFifty(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = MinusFifty(3) - (MinusFifty(3) - MinusFifty(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = MinusFifty(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = MinusFifty(4) - (MinusFifty(4) - MinusFifty(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = MinusFifty(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = MinusFifty(5) - (MinusFifty(5) - MinusFifty(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = MinusFifty(6)
            End If

        ElseIf DragIndex > 50 And DragIndex < 100 Then
            ' For drag index 75, j = 0.5, which is halfway between the MinusFifty and Zeros
            ' columns.
            j = (DragIndex - 50) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = MinusFifty(0) - (MinusFifty(0) - Zeros(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = MinusFifty(0) - (MinusFifty(0) - Zeros(0)) * j
                Weight2 = MinusFifty(1) - (MinusFifty(1) - Zeros(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = MinusFifty(1) - (MinusFifty(1) - Zeros(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = MinusFifty(1) - (MinusFifty(1) - Zeros(1)) * j
                Weight2 = MinusFifty(2) - (MinusFifty(2) - Zeros(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = MinusFifty(2) - (MinusFifty(2) - Zeros(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = MinusFifty(2) - (MinusFifty(2) - Zeros(2)) * j
                Weight2 = MinusFifty(3) - (MinusFifty(3) - Zeros(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = MinusFifty(3) - (MinusFifty(3) - Zeros(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = MinusFifty(3) - (MinusFifty(3) - Zeros(3)) * j
                Weight2 = MinusFifty(4) - (MinusFifty(4) - Zeros(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = MinusFifty(4) - (MinusFifty(4) - Zeros(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = MinusFifty(4) - (MinusFifty(4) - Zeros(4)) * j
                Weight2 = MinusFifty(5) - (MinusFifty(5) - Zeros(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = MinusFifty(5) - (MinusFifty(5) - Zeros(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = MinusFifty(5) - (MinusFifty(5) - Zeros(5)) * j
                Weight2 = MinusFifty(6) - (MinusFifty(6) - Zeros(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = MinusFifty(6) - (MinusFifty(6) - Zeros(6)) * j
            End If

        ElseIf DragIndex = 100 Then
            ' Drag index exactly 100 reads the Zeros column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = Zeros(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Zeros(0) - (Zeros(0) - Zeros(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Zeros(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Zeros(1) - (Zeros(1) - Zeros(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Zeros(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Zeros(2) - (Zeros(2) - Zeros(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Zeros(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                ' 30,600 lb has been rounded to 31, so i = 0.75. The result is 39,100 - 2,600 *
                ' 0.75 = 37,150 ft.
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Zeros(3) - (Zeros(3) - Zeros(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Zeros(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Zeros(4) - (Zeros(4) - Zeros(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Zeros(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Zeros(5) - (Zeros(5) - Zeros(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Zeros(6)
            End If

        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' Interpolates between the Zeros and Fifty columns. For 24,000 lb and drag index 120,
            ' j = 0.4 and the result is 42,000 - 1,950 * 0.4 = 41,220 ft.
            j = (DragIndex - 100) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = Zeros(0) - (Zeros(0) - Fifty(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = Zeros(0) - (Zeros(0) - Fifty(0)) * j
                Weight2 = Zeros(1) - (Zeros(1) - Fifty(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Zeros(1) - (Zeros(1) - Fifty(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = Zeros(1) - (Zeros(1) - Fifty(1)) * j
                Weight2 = Zeros(2) - (Zeros(2) - Fifty(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Zeros(2) - (Zeros(2) - Fifty(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = Zeros(2) - (Zeros(2) - Fifty(2)) * j
                Weight2 = Zeros(3) - (Zeros(3) - Fifty(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Zeros(3) - (Zeros(3) - Fifty(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = Zeros(3) - (Zeros(3) - Fifty(3)) * j
                Weight2 = Zeros(4) - (Zeros(4) - Fifty(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Zeros(4) - (Zeros(4) - Fifty(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = Zeros(4) - (Zeros(4) - Fifty(4)) * j
                Weight2 = Zeros(5) - (Zeros(5) - Fifty(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Zeros(5) - (Zeros(5) - Fifty(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = Zeros(5) - (Zeros(5) - Fifty(5)) * j
                Weight2 = Zeros(6) - (Zeros(6) - Fifty(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Zeros(6) - (Zeros(6) - Fifty(6)) * j
            End If

        ElseIf DragIndex = 150 Then
            ' Drag index exactly 150 reads the Fifty column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = Fifty(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Fifty(0) - (Fifty(0) - Fifty(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Fifty(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Fifty(1) - (Fifty(1) - Fifty(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Fifty(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Fifty(2) - (Fifty(2) - Fifty(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Fifty(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Fifty(3) - (Fifty(3) - Fifty(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Fifty(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Fifty(4) - (Fifty(4) - Fifty(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Fifty(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Fifty(5) - (Fifty(5) - Fifty(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Fifty(6)
            End If

        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' Interpolates between the Fifty and Hundred columns, with j measured from drag index
            ' 150.
            j = (DragIndex - 150) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = Fifty(0) - (Fifty(0) - Hundred(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = Fifty(0) - (Fifty(0) - Hundred(0)) * j
                Weight2 = Fifty(1) - (Fifty(1) - Hundred(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Fifty(1) - (Fifty(1) - Hundred(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = Fifty(1) - (Fifty(1) - Hundred(1)) * j
                Weight2 = Fifty(2) - (Fifty(2) - Hundred(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Fifty(2) - (Fifty(2) - Hundred(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = Fifty(2) - (Fifty(2) - Hundred(2)) * j
                Weight2 = Fifty(3) - (Fifty(3) - Hundred(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Fifty(3) - (Fifty(3) - Hundred(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = Fifty(3) - (Fifty(3) - Hundred(3)) * j
                Weight2 = Fifty(4) - (Fifty(4) - Hundred(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Fifty(4) - (Fifty(4) - Hundred(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = Fifty(4) - (Fifty(4) - Hundred(4)) * j
                Weight2 = Fifty(5) - (Fifty(5) - Hundred(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Fifty(5) - (Fifty(5) - Hundred(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = Fifty(5) - (Fifty(5) - Hundred(5)) * j
                Weight2 = Fifty(6) - (Fifty(6) - Hundred(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Fifty(6) - (Fifty(6) - Hundred(6)) * j
            End If

        ElseIf DragIndex = 200 Then
            ' Drag index exactly 200 reads the Hundred column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = Hundred(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Hundred(0) - (Hundred(0) - Hundred(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Hundred(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Hundred(1) - (Hundred(1) - Hundred(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Hundred(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Hundred(2) - (Hundred(2) - Hundred(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Hundred(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Hundred(3) - (Hundred(3) - Hundred(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Hundred(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Hundred(4) - (Hundred(4) - Hundred(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Hundred(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Hundred(5) - (Hundred(5) - Hundred(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Hundred(6)
            End If

        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' Interpolates between the Hundred and OnehundredFifty columns, with j measured from
            ' drag index 200.
            j = (DragIndex - 200) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = Hundred(0) - (Hundred(0) - OnehundredFifty(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = Hundred(0) - (Hundred(0) - OnehundredFifty(0)) * j
                Weight2 = Hundred(1) - (Hundred(1) - OnehundredFifty(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Hundred(1) - (Hundred(1) - OnehundredFifty(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = Hundred(1) - (Hundred(1) - OnehundredFifty(1)) * j
                Weight2 = Hundred(2) - (Hundred(2) - OnehundredFifty(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Hundred(2) - (Hundred(2) - OnehundredFifty(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = Hundred(2) - (Hundred(2) - OnehundredFifty(2)) * j
                Weight2 = Hundred(3) - (Hundred(3) - OnehundredFifty(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Hundred(3) - (Hundred(3) - OnehundredFifty(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = Hundred(3) - (Hundred(3) - OnehundredFifty(3)) * j
                Weight2 = Hundred(4) - (Hundred(4) - OnehundredFifty(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Hundred(4) - (Hundred(4) - OnehundredFifty(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = Hundred(4) - (Hundred(4) - OnehundredFifty(4)) * j
                Weight2 = Hundred(5) - (Hundred(5) - OnehundredFifty(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Hundred(5) - (Hundred(5) - OnehundredFifty(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = Hundred(5) - (Hundred(5) - OnehundredFifty(5)) * j
                Weight2 = Hundred(6) - (Hundred(6) - OnehundredFifty(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Hundred(6) - (Hundred(6) - OnehundredFifty(6)) * j
            End If

        ElseIf DragIndex = 250 Then
            ' Drag index exactly 250 reads the OnehundredFifty column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = OnehundredFifty(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = OnehundredFifty(0) - (OnehundredFifty(0) - OnehundredFifty(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = OnehundredFifty(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = OnehundredFifty(1) - (OnehundredFifty(1) - OnehundredFifty(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = OnehundredFifty(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = OnehundredFifty(2) - (OnehundredFifty(2) - OnehundredFifty(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = OnehundredFifty(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = OnehundredFifty(3) - (OnehundredFifty(3) - OnehundredFifty(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = OnehundredFifty(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = OnehundredFifty(4) - (OnehundredFifty(4) - OnehundredFifty(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = OnehundredFifty(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = OnehundredFifty(5) - (OnehundredFifty(5) - OnehundredFifty(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = OnehundredFifty(6)
            End If

        ElseIf DragIndex > 250 And DragIndex < 300 Then
            ' Interpolates between the OnehundredFifty and Twohundred columns, with j measured
            ' from drag index 250.
            j = (DragIndex - 250) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = OnehundredFifty(0) - (OnehundredFifty(0) - Twohundred(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = OnehundredFifty(0) - (OnehundredFifty(0) - Twohundred(0)) * j
                Weight2 = OnehundredFifty(1) - (OnehundredFifty(1) - Twohundred(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = OnehundredFifty(1) - (OnehundredFifty(1) - Twohundred(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = OnehundredFifty(1) - (OnehundredFifty(1) - Twohundred(1)) * j
                Weight2 = OnehundredFifty(2) - (OnehundredFifty(2) - Twohundred(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = OnehundredFifty(2) - (OnehundredFifty(2) - Twohundred(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = OnehundredFifty(2) - (OnehundredFifty(2) - Twohundred(2)) * j
                Weight2 = OnehundredFifty(3) - (OnehundredFifty(3) - Twohundred(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = OnehundredFifty(3) - (OnehundredFifty(3) - Twohundred(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = OnehundredFifty(3) - (OnehundredFifty(3) - Twohundred(3)) * j
                Weight2 = OnehundredFifty(4) - (OnehundredFifty(4) - Twohundred(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = OnehundredFifty(4) - (OnehundredFifty(4) - Twohundred(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = OnehundredFifty(4) - (OnehundredFifty(4) - Twohundred(4)) * j
                Weight2 = OnehundredFifty(5) - (OnehundredFifty(5) - Twohundred(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = OnehundredFifty(5) - (OnehundredFifty(5) - Twohundred(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = OnehundredFifty(5) - (OnehundredFifty(5) - Twohundred(5)) * j
                Weight2 = OnehundredFifty(6) - (OnehundredFifty(6) - Twohundred(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = OnehundredFifty(6) - (OnehundredFifty(6) - Twohundred(6)) * j
            End If

        ElseIf DragIndex = 300 Then
            ' Drag index exactly 300 reads the Twohundred column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = Twohundred(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Twohundred(0) - (Twohundred(0) - Twohundred(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Twohundred(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Twohundred(1) - (Twohundred(1) - Twohundred(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Twohundred(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Twohundred(2) - (Twohundred(2) - Twohundred(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Twohundred(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Twohundred(3) - (Twohundred(3) - Twohundred(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Twohundred(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Twohundred(4) - (Twohundred(4) - Twohundred(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Twohundred(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Twohundred(5) - (Twohundred(5) - Twohundred(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Twohundred(6)
            End If

        ElseIf DragIndex > 300 And DragIndex < 350 Then
            ' Interpolates between the Twohundred and Twohundredfifty columns, with j measured
            ' from drag index 300.
            j = (DragIndex - 300) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = Twohundred(0) - (Twohundred(0) - Twohundredfifty(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = Twohundred(0) - (Twohundred(0) - Twohundredfifty(0)) * j
                Weight2 = Twohundred(1) - (Twohundred(1) - Twohundredfifty(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Twohundred(1) - (Twohundred(1) - Twohundredfifty(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = Twohundred(1) - (Twohundred(1) - Twohundredfifty(1)) * j
                Weight2 = Twohundred(2) - (Twohundred(2) - Twohundredfifty(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Twohundred(2) - (Twohundred(2) - Twohundredfifty(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = Twohundred(2) - (Twohundred(2) - Twohundredfifty(2)) * j
                Weight2 = Twohundred(3) - (Twohundred(3) - Twohundredfifty(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Twohundred(3) - (Twohundred(3) - Twohundredfifty(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = Twohundred(3) - (Twohundred(3) - Twohundredfifty(3)) * j
                Weight2 = Twohundred(4) - (Twohundred(4) - Twohundredfifty(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Twohundred(4) - (Twohundred(4) - Twohundredfifty(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = Twohundred(4) - (Twohundred(4) - Twohundredfifty(4)) * j
                Weight2 = Twohundred(5) - (Twohundred(5) - Twohundredfifty(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Twohundred(5) - (Twohundred(5) - Twohundredfifty(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = Twohundred(5) - (Twohundred(5) - Twohundredfifty(5)) * j
                Weight2 = Twohundred(6) - (Twohundred(6) - Twohundredfifty(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Twohundred(6) - (Twohundred(6) - Twohundredfifty(6)) * j
            End If

        ElseIf DragIndex = 350 Then
            ' Drag index exactly 350 reads the Twohundredfifty column directly.
            If GrossWeight = 16 Then
                CruiseCeiling = Twohundredfifty(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Twohundredfifty(0) - (Twohundredfifty(0) - Twohundredfifty(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Twohundredfifty(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Twohundredfifty(1) - (Twohundredfifty(1) - Twohundredfifty(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Twohundredfifty(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Twohundredfifty(2) - (Twohundredfifty(2) - Twohundredfifty(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Twohundredfifty(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Twohundredfifty(3) - (Twohundredfifty(3) - Twohundredfifty(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Twohundredfifty(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Twohundredfifty(4) - (Twohundredfifty(4) - Twohundredfifty(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Twohundredfifty(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Twohundredfifty(5) - (Twohundredfifty(5) - Twohundredfifty(6)) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Twohundredfifty(6)
            End If

        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' This is the last interpolating bracket. For 40,000 lb and drag index 375, j = 0.5
            ' and the result is 23,750 - 1,250 * 0.5 = 23,125 ft.
            j = (DragIndex - 350) / 50
            If GrossWeight = 16 Then
                CruiseCeiling = Twohundredfifty(0) - (Twohundredfifty(0) - Threehundred(0)) * j
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                Weight1 = Twohundredfifty(0) - (Twohundredfifty(0) - Threehundred(0)) * j
                Weight2 = Twohundredfifty(1) - (Twohundredfifty(1) - Threehundred(1)) * j
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Twohundredfifty(1) - (Twohundredfifty(1) - Threehundred(1)) * j
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Weight1 = Twohundredfifty(1) - (Twohundredfifty(1) - Threehundred(1)) * j
                Weight2 = Twohundredfifty(2) - (Twohundredfifty(2) - Threehundred(2)) * j
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Twohundredfifty(2) - (Twohundredfifty(2) - Threehundred(2)) * j
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Weight1 = Twohundredfifty(2) - (Twohundredfifty(2) - Threehundred(2)) * j
                Weight2 = Twohundredfifty(3) - (Twohundredfifty(3) - Threehundred(3)) * j
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Twohundredfifty(3) - (Twohundredfifty(3) - Threehundred(3)) * j
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Weight1 = Twohundredfifty(3) - (Twohundredfifty(3) - Threehundred(3)) * j
                Weight2 = Twohundredfifty(4) - (Twohundredfifty(4) - Threehundred(4)) * j
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Twohundredfifty(4) - (Twohundredfifty(4) - Threehundred(4)) * j
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Weight1 = Twohundredfifty(4) - (Twohundredfifty(4) - Threehundred(4)) * j
                Weight2 = Twohundredfifty(5) - (Twohundredfifty(5) - Threehundred(5)) * j
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Twohundredfifty(5) - (Twohundredfifty(5) - Threehundred(5)) * j
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Weight1 = Twohundredfifty(5) - (Twohundredfifty(5) - Threehundred(5)) * j
                Weight2 = Twohundredfifty(6) - (Twohundredfifty(6) - Threehundred(6)) * j
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Weight1 - (Weight1 - Weight2) * i
            ElseIf GrossWeight = 40 Then
                CruiseCeiling = Twohundredfifty(6) - (Twohundredfifty(6) - Threehundred(6)) * j
            End If

        ElseIf DragIndex = 400 Then
            ' Drag index 400 is the last column. Nothing extrapolates beyond it, so any larger
            ' drag index matches no branch and returns 0.
            If GrossWeight = 16 Then
                CruiseCeiling = Threehundred(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                i = (GrossWeight - 16) / 4
                CruiseCeiling = Threehundred(0) - (Threehundred(0) - Threehundred(1)) * i
            ElseIf GrossWeight = 20 Then
                CruiseCeiling = Threehundred(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                i = (GrossWeight - 20) / 4
                CruiseCeiling = Threehundred(1) - (Threehundred(1) - Threehundred(2)) * i
            ElseIf GrossWeight = 24 Then
                CruiseCeiling = Threehundred(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                i = (GrossWeight - 24) / 4
                CruiseCeiling = Threehundred(2) - (Threehundred(2) - Threehundred(3)) * i
            ElseIf GrossWeight = 28 Then
                CruiseCeiling = Threehundred(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                i = (GrossWeight - 28) / 4
                CruiseCeiling = Threehundred(3) - (Threehundred(3) - Threehundred(4)) * i
            ElseIf GrossWeight = 32 Then
                CruiseCeiling = Threehundred(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                i = (GrossWeight - 32) / 4
                CruiseCeiling = Threehundred(4) - (Threehundred(4) - Threehundred(5)) * i
            ElseIf GrossWeight = 36 Then
                CruiseCeiling = Threehundred(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                i = (GrossWeight - 36) / 4
                CruiseCeiling = Threehundred(5) - (Threehundred(5) - Threehundred(6)) * i
            ElseIf GrossWeight = 40 Then
                ' At 40,000 lb and drag index 400 the chart gives 22,500, the same value returned
                ' above 40,000 lb, so the two meet only at this corner of the chart.
                CruiseCeiling = Threehundred(6)
            End If

        End If

    End Function
End Class
