Option Strict Off
Option Explicit On

Partial Public Class clsGE129
    ''' <summary>
    ''' Looks up a table of five drag index rows (0, 100, 200, 300, 400) by eight gross weight
    ''' columns (20 to 48 thousand in steps of 4). Between rows and columns it blends linearly in
    ''' both directions, then rounds to the nearest 100. A drag index outside 0..400 or a weight
    ''' outside 20000..48000 matches no branch, so the result is 0.
    ''' </summary>
    Public Function OptCruise(ByVal DragIndex As Double, ByVal GrossWeight As Double) As Double
        ' Holds the blended value before rounding. None of the branches round, so all rounding
        ' happens once at the end. A NaN drag index or weight fails every comparison, so it gets
        ' the same 0 result as an out-of-range input.
        Dim OptSpeed As Double
        ' Fraction of the way from the lighter weight column to the heavier one. The in-between
        ' branches use strict bounds, so it always lies strictly between 0 and 1 when it is used.
        ' For example, 25000 gives (25 - 24) / 4 = 0.25.
        Dim Factor As Double
        ' The rounding step. The value is divided by it before Math.Round and multiplied by it
        ' after, so the result lands on whole hundreds rather than whole units.
        Dim iRounder As Integer

        ' Each array is one drag index row. Element i holds the value for a gross weight of 20 +
        ' 4*i thousand.
        Dim OptCruiseArrayDI00() As Integer
        ' All five rows share the same column layout. The bilinear branches below depend on this,
        ' because they pair element i of one row with element i of the next row and treat both as
        ' the same weight.
        Dim OptCruiseArrayDI100() As Integer
        Dim OptCruiseArrayDI200() As Integer
        Dim OptCruiseArrayDI300() As Integer
        Dim OptCruiseArrayDI400() As Integer
        ' F1 is the fraction of the way between two drag rows. T2 is the drag-blended value at the
        ' lighter weight column and T1 the value at the heavier column.
        Dim T1, T2, F1 As Double

        ' From here on, weight is in thousands so that the branch limits 20..48 line up with the
        ' table columns. A caller who already passes thousands lands below 20 and gets 0.
        GrossWeight /= 1000

        ' ReDim with a bound of 7 gives eight elements, 0 through 7, one per weight column. Adding
        ' a column means changing this bound and adding a branch pair to every drag band below.
        ReDim OptCruiseArrayDI00(7)
        ' The arrays are locals, so every call allocates and fills them again. Nothing carries
        ' over between calls, and two calls never share a table.
        ReDim OptCruiseArrayDI100(7)
        ReDim OptCruiseArrayDI200(7)
        ReDim OptCruiseArrayDI300(7)
        ReDim OptCruiseArrayDI400(7)

        ' Each row falls from left to right: here from 46000 at 20 thousand to 27500 at 48
        ' thousand. Blending two falling rows gives a falling row, so at a fixed drag index a
        ' heavier weight never gives a larger result than a lighter one.
        OptCruiseArrayDI00(0) = 46000
        OptCruiseArrayDI00(1) = 42400
        OptCruiseArrayDI00(2) = 39300
        OptCruiseArrayDI00(3) = 35300
        OptCruiseArrayDI00(4) = 34000
        OptCruiseArrayDI00(5) = 31500
        OptCruiseArrayDI00(6) = 29500
        OptCruiseArrayDI00(7) = 27500

        ' Each entry in this row is exactly 1500 below the 0 row at the same weight. So in the 0
        ' to 100 band the drag blend subtracts 1500 * F1 whatever the weight. A drag index of 25
        ' at 20000 gives 46000 - 375 = 45625, which rounds to 45600.
        OptCruiseArrayDI100(0) = 44500
        OptCruiseArrayDI100(1) = 40900
        OptCruiseArrayDI100(2) = 37800
        OptCruiseArrayDI100(3) = 33800
        OptCruiseArrayDI100(4) = 32500
        OptCruiseArrayDI100(5) = 30000
        OptCruiseArrayDI100(6) = 28000
        OptCruiseArrayDI100(7) = 26000

        ' At some weights the 200 row is above the 100 row, for example 38000 against 37800 at 28
        ' thousand. The blending formulas are signed, so they still give a value between the two
        ' rows whichever way the row changes.
        OptCruiseArrayDI200(0) = 44500
        OptCruiseArrayDI200(1) = 41000
        OptCruiseArrayDI200(2) = 38000
        OptCruiseArrayDI200(3) = 35200
        OptCruiseArrayDI200(4) = 32200
        OptCruiseArrayDI200(5) = 30200
        OptCruiseArrayDI200(6) = 28200
        OptCruiseArrayDI200(7) = 26200

        ' Going from the 200 row to this one, the values drop by between 2800 and 3500, for
        ' example 44500 to 41000 at 20 thousand. Between the 100 and 200 rows the gap is never
        ' more than 1400. So each drag unit moves the result much further in the 200 to 300 band.
        OptCruiseArrayDI300(0) = 41000
        OptCruiseArrayDI300(1) = 37800
        OptCruiseArrayDI300(2) = 34600
        OptCruiseArrayDI300(3) = 31900
        OptCruiseArrayDI300(4) = 29400
        OptCruiseArrayDI300(5) = 27000
        OptCruiseArrayDI300(6) = 24900
        OptCruiseArrayDI300(7) = 22900

        ' Going from the 300 row to this one, the values drop by between 2300 and 3000. The last
        ' entry, 20100, is the smallest in the whole table. Blends never go below their inputs, so
        ' no in-range input returns less than 20100.
        OptCruiseArrayDI400(0) = 38000
        OptCruiseArrayDI400(1) = 35200
        OptCruiseArrayDI400(2) = 32300
        OptCruiseArrayDI400(3) = 29500
        OptCruiseArrayDI400(4) = 26900
        OptCruiseArrayDI400(5) = 24500
        OptCruiseArrayDI400(6) = 22200
        OptCruiseArrayDI400(7) = 20100

        ' Exact drag rows skip drag blending and only blend across weight. The tests are exact
        ' equality on a Double, so a drag index such as 100.0000001 goes to the neighbouring band
        ' instead. That band gives almost the same value.
        If DragIndex = 0 Then
            ' A weight that sits exactly on a column returns the table entry. The in-between
            ' formula would give the same value with a Factor of 0 or 1.
            If GrossWeight = 20 Then
                ' A weight of exactly 20000 divides to exactly 20, so this equality test matches.
                ' A weight such as 20000.5 goes to the next branch instead, with a Factor close to
                ' 0.
                OptSpeed = OptCruiseArrayDI00(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Factor is the fraction across the 4 thousand span. For example, 22000 gives (22
                ' - 20) / 4 = 0.5 and 46000 - (46000 - 42400) * 0.5 = 44200.
                Factor = (GrossWeight - 20) / 4
                OptSpeed = OptCruiseArrayDI00(0) - (OptCruiseArrayDI00(0) - OptCruiseArrayDI00(1)) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI00(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Factor = (GrossWeight - 24) / 4
                ' For 26000 at drag index 0, Factor is 0.5 and the blend gives 42400 - 3100 * 0.5
                ' = 40850. That is 408.5 hundreds, which goes to the even 408, so the function
                ' returns 40800.
                OptSpeed = OptCruiseArrayDI00(1) - (OptCruiseArrayDI00(1) - OptCruiseArrayDI00(2)) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI00(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Factor = (GrossWeight - 28) / 4
                OptSpeed = OptCruiseArrayDI00(2) - (OptCruiseArrayDI00(2) - OptCruiseArrayDI00(3)) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI00(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Factor = (GrossWeight - 32) / 4
                OptSpeed = OptCruiseArrayDI00(3) - (OptCruiseArrayDI00(3) - OptCruiseArrayDI00(4)) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI00(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Factor = (GrossWeight - 36) / 4
                OptSpeed = OptCruiseArrayDI00(4) - (OptCruiseArrayDI00(4) - OptCruiseArrayDI00(5)) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI00(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Factor = (GrossWeight - 40) / 4
                OptSpeed = OptCruiseArrayDI00(5) - (OptCruiseArrayDI00(5) - OptCruiseArrayDI00(6)) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI00(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Factor = (GrossWeight - 44) / 4
                OptSpeed = OptCruiseArrayDI00(6) - (OptCruiseArrayDI00(6) - OptCruiseArrayDI00(7)) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI00(7)
            End If
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' The "- 0" keeps this band in the same form as the others. A drag index of 50 gives
            ' F1 = 0.5.
            F1 = (DragIndex - 0) / 100
            ' F1 is worked out once per band and shared by every weight branch below. T1 and T2
            ' are written only in the between-column branches, so the exact-column branches never
            ' read them.
            If GrossWeight = 20 Then
                ' On an exact weight column only the drag blend is needed.
                OptSpeed = OptCruiseArrayDI00(0) - (OptCruiseArrayDI00(0) - OptCruiseArrayDI100(0)) * F1
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Both weight columns are blended across drag first, then the two results are
                ' blended across weight. This is bilinear interpolation, so doing weight first
                ' would give the same result.
                T2 = OptCruiseArrayDI00(0) - (OptCruiseArrayDI00(0) - OptCruiseArrayDI100(0)) * F1
                T1 = OptCruiseArrayDI00(1) - (OptCruiseArrayDI00(1) - OptCruiseArrayDI100(1)) * F1
                Factor = (GrossWeight - 20) / 4
                ' For drag index 50 and 22000, T2 = 46000 - 1500 * 0.5 = 45250 and T1 = 42400 -
                ' 1500 * 0.5 = 41650. Factor 0.5 then gives 45250 - 3600 * 0.5 = 43450.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 24 Then
                ' On the 24 thousand column the drag blend alone gives 42400 - 1500 * F1. A drag
                ' index of 50 gives 41650, which is 416.5 hundreds; 416 is even, so the function
                ' returns 41600.
                OptSpeed = OptCruiseArrayDI00(1) - (OptCruiseArrayDI00(1) - OptCruiseArrayDI100(1)) * F1
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                T2 = OptCruiseArrayDI00(1) - (OptCruiseArrayDI00(1) - OptCruiseArrayDI100(1)) * F1
                T1 = OptCruiseArrayDI00(2) - (OptCruiseArrayDI00(2) - OptCruiseArrayDI100(2)) * F1
                Factor = (GrossWeight - 24) / 4
                ' For drag index 40 at 26000, T2 = 42400 - 600 = 41800 and T1 = 39300 - 600 =
                ' 38700. Factor 0.5 then gives 41800 - 3100 * 0.5 = 40250, which rounds to the
                ' even 402 hundreds, so the function returns 40200.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI00(2) - (OptCruiseArrayDI00(2) - OptCruiseArrayDI100(2)) * F1
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                T2 = OptCruiseArrayDI00(2) - (OptCruiseArrayDI00(2) - OptCruiseArrayDI100(2)) * F1
                T1 = OptCruiseArrayDI00(3) - (OptCruiseArrayDI00(3) - OptCruiseArrayDI100(3)) * F1
                Factor = (GrossWeight - 28) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI00(3) - (OptCruiseArrayDI00(3) - OptCruiseArrayDI100(3)) * F1
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                T2 = OptCruiseArrayDI00(3) - (OptCruiseArrayDI00(3) - OptCruiseArrayDI100(3)) * F1
                T1 = OptCruiseArrayDI00(4) - (OptCruiseArrayDI00(4) - OptCruiseArrayDI100(4)) * F1
                Factor = (GrossWeight - 32) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI00(4) - (OptCruiseArrayDI00(4) - OptCruiseArrayDI100(4)) * F1
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                T2 = OptCruiseArrayDI00(4) - (OptCruiseArrayDI00(4) - OptCruiseArrayDI100(4)) * F1
                T1 = OptCruiseArrayDI00(5) - (OptCruiseArrayDI00(5) - OptCruiseArrayDI100(5)) * F1
                Factor = (GrossWeight - 36) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI00(5) - (OptCruiseArrayDI00(5) - OptCruiseArrayDI100(5)) * F1
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                T2 = OptCruiseArrayDI00(5) - (OptCruiseArrayDI00(5) - OptCruiseArrayDI100(5)) * F1
                T1 = OptCruiseArrayDI00(6) - (OptCruiseArrayDI00(6) - OptCruiseArrayDI100(6)) * F1
                Factor = (GrossWeight - 40) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI00(6) - (OptCruiseArrayDI00(6) - OptCruiseArrayDI100(6)) * F1
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                T2 = OptCruiseArrayDI00(6) - (OptCruiseArrayDI00(6) - OptCruiseArrayDI100(6)) * F1
                T1 = OptCruiseArrayDI00(7) - (OptCruiseArrayDI00(7) - OptCruiseArrayDI100(7)) * F1
                Factor = (GrossWeight - 44) / 4
                ' For drag index 60 at 46000, T2 = 29500 - 900 = 28600 and T1 = 27500 - 900 =
                ' 26600, so the result is 27600. Because the two rows differ by a constant 1500,
                ' this equals the 0-row weight blend of 28500 less 1500 * 0.6.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI00(7) - (OptCruiseArrayDI00(7) - OptCruiseArrayDI100(7)) * F1
            End If
        ElseIf DragIndex = 100 Then
            ' The 100 row is read here and by both neighbouring bands. Changing one of its entries
            ' therefore moves results for every drag index from just above 0 to just below 200 at
            ' that weight.
            If GrossWeight = 20 Then
                OptSpeed = OptCruiseArrayDI100(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Factor = (GrossWeight - 20) / 4
                OptSpeed = OptCruiseArrayDI100(0) - (OptCruiseArrayDI100(0) - OptCruiseArrayDI100(1)) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI100(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Factor = (GrossWeight - 24) / 4
                ' For 26000 at drag index 100, the blend gives 40900 - 3100 * 0.5 = 39350, which
                ' is 393.5 hundreds. Half-way values go to the even integer, so this one rounds up
                ' to 394 and the function returns 39400.
                OptSpeed = OptCruiseArrayDI100(1) - (OptCruiseArrayDI100(1) - OptCruiseArrayDI100(2)) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI100(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Factor = (GrossWeight - 28) / 4
                OptSpeed = OptCruiseArrayDI100(2) - (OptCruiseArrayDI100(2) - OptCruiseArrayDI100(3)) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI100(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Factor = (GrossWeight - 32) / 4
                OptSpeed = OptCruiseArrayDI100(3) - (OptCruiseArrayDI100(3) - OptCruiseArrayDI100(4)) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI100(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Factor = (GrossWeight - 36) / 4
                OptSpeed = OptCruiseArrayDI100(4) - (OptCruiseArrayDI100(4) - OptCruiseArrayDI100(5)) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI100(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Factor = (GrossWeight - 40) / 4
                OptSpeed = OptCruiseArrayDI100(5) - (OptCruiseArrayDI100(5) - OptCruiseArrayDI100(6)) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI100(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Factor = (GrossWeight - 44) / 4
                OptSpeed = OptCruiseArrayDI100(6) - (OptCruiseArrayDI100(6) - OptCruiseArrayDI100(7)) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI100(7)
            End If
        ElseIf DragIndex > 100 And DragIndex < 200 Then
            ' For drag index 150 and 30000, F1 = 0.5 and Factor = 0.5. T2 = 37800 - (37800 -
            ' 38000) * 0.5 = 37900 and T1 = 33800 - (33800 - 35200) * 0.5 = 34500, so the result
            ' is 37900 - 3400 * 0.5 = 36200.
            F1 = (DragIndex - 100) / 100
            If GrossWeight = 20 Then
                ' At 20000 the 100 and 200 rows both hold 44500. The difference is 0, so every
                ' drag index from 100 to 200 gives 44500 at this weight.
                OptSpeed = OptCruiseArrayDI100(0) - (OptCruiseArrayDI100(0) - OptCruiseArrayDI200(0)) * F1
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                T2 = OptCruiseArrayDI100(0) - (OptCruiseArrayDI100(0) - OptCruiseArrayDI200(0)) * F1
                T1 = OptCruiseArrayDI100(1) - (OptCruiseArrayDI100(1) - OptCruiseArrayDI200(1)) * F1
                Factor = (GrossWeight - 20) / 4
                ' For drag index 120 at 22000, F1 is 0.2. T2 stays 44500 because the two rows
                ' match. T1 = 40900 - (-100) * 0.2 = 40920, and the result is 44500 - 3580 * 0.5 =
                ' 42710, which rounds to 42700.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI100(1) - (OptCruiseArrayDI100(1) - OptCruiseArrayDI200(1)) * F1
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                T2 = OptCruiseArrayDI100(1) - (OptCruiseArrayDI100(1) - OptCruiseArrayDI200(1)) * F1
                T1 = OptCruiseArrayDI100(2) - (OptCruiseArrayDI100(2) - OptCruiseArrayDI200(2)) * F1
                Factor = (GrossWeight - 24) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI100(2) - (OptCruiseArrayDI100(2) - OptCruiseArrayDI200(2)) * F1
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                T2 = OptCruiseArrayDI100(2) - (OptCruiseArrayDI100(2) - OptCruiseArrayDI200(2)) * F1
                T1 = OptCruiseArrayDI100(3) - (OptCruiseArrayDI100(3) - OptCruiseArrayDI200(3)) * F1
                Factor = (GrossWeight - 28) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI100(3) - (OptCruiseArrayDI100(3) - OptCruiseArrayDI200(3)) * F1
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                T2 = OptCruiseArrayDI100(3) - (OptCruiseArrayDI100(3) - OptCruiseArrayDI200(3)) * F1
                T1 = OptCruiseArrayDI100(4) - (OptCruiseArrayDI100(4) - OptCruiseArrayDI200(4)) * F1
                Factor = (GrossWeight - 32) / 4
                ' For drag index 150 at 34000, T2 = 33800 + 700 = 34500 and T1 = 32500 - 300 * 0.5
                ' = 32350. The result is 34500 - 2150 * 0.5 = 33425, which rounds to 33400.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI100(4) - (OptCruiseArrayDI100(4) - OptCruiseArrayDI200(4)) * F1
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                T2 = OptCruiseArrayDI100(4) - (OptCruiseArrayDI100(4) - OptCruiseArrayDI200(4)) * F1
                T1 = OptCruiseArrayDI100(5) - (OptCruiseArrayDI100(5) - OptCruiseArrayDI200(5)) * F1
                Factor = (GrossWeight - 36) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI100(5) - (OptCruiseArrayDI100(5) - OptCruiseArrayDI200(5)) * F1
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                T2 = OptCruiseArrayDI100(5) - (OptCruiseArrayDI100(5) - OptCruiseArrayDI200(5)) * F1
                T1 = OptCruiseArrayDI100(6) - (OptCruiseArrayDI100(6) - OptCruiseArrayDI200(6)) * F1
                Factor = (GrossWeight - 40) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI100(6) - (OptCruiseArrayDI100(6) - OptCruiseArrayDI200(6)) * F1
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                T2 = OptCruiseArrayDI100(6) - (OptCruiseArrayDI100(6) - OptCruiseArrayDI200(6)) * F1
                T1 = OptCruiseArrayDI100(7) - (OptCruiseArrayDI100(7) - OptCruiseArrayDI200(7)) * F1
                Factor = (GrossWeight - 44) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI100(7) - (OptCruiseArrayDI100(7) - OptCruiseArrayDI200(7)) * F1
            End If
        ElseIf DragIndex = 200 Then
            ' The 200 row is the upper row of the 100..200 band and the lower row of the 200..300
            ' band. Editing it changes results for drag indexes from just above 100 to just below
            ' 300.
            If GrossWeight = 20 Then
                OptSpeed = OptCruiseArrayDI200(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Factor = (GrossWeight - 20) / 4
                ' For 22000 at drag index 200, the blend gives 44500 - 3500 * 0.5 = 42750, which
                ' is 427.5 hundreds. It rounds to the even 428, so the function returns 42800.
                OptSpeed = OptCruiseArrayDI200(0) - (OptCruiseArrayDI200(0) - OptCruiseArrayDI200(1)) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI200(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Factor = (GrossWeight - 24) / 4
                OptSpeed = OptCruiseArrayDI200(1) - (OptCruiseArrayDI200(1) - OptCruiseArrayDI200(2)) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI200(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Factor = (GrossWeight - 28) / 4
                OptSpeed = OptCruiseArrayDI200(2) - (OptCruiseArrayDI200(2) - OptCruiseArrayDI200(3)) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI200(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Factor = (GrossWeight - 32) / 4
                ' For 34000 at drag index 200, the blend gives 35200 - 3000 * 0.5 = 33700, which
                ' is already a whole hundred and comes back unchanged.
                OptSpeed = OptCruiseArrayDI200(3) - (OptCruiseArrayDI200(3) - OptCruiseArrayDI200(4)) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI200(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Factor = (GrossWeight - 36) / 4
                OptSpeed = OptCruiseArrayDI200(4) - (OptCruiseArrayDI200(4) - OptCruiseArrayDI200(5)) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI200(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Factor = (GrossWeight - 40) / 4
                OptSpeed = OptCruiseArrayDI200(5) - (OptCruiseArrayDI200(5) - OptCruiseArrayDI200(6)) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI200(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Factor = (GrossWeight - 44) / 4
                OptSpeed = OptCruiseArrayDI200(6) - (OptCruiseArrayDI200(6) - OptCruiseArrayDI200(7)) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI200(7)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            F1 = (DragIndex - 200) / 100
            If GrossWeight = 20 Then
                ' For drag index 220 at 20000, F1 is 0.2, and 44500 - 3500 * 0.2 gives 43800.
                OptSpeed = OptCruiseArrayDI200(0) - (OptCruiseArrayDI200(0) - OptCruiseArrayDI300(0)) * F1
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                T2 = OptCruiseArrayDI200(0) - (OptCruiseArrayDI200(0) - OptCruiseArrayDI300(0)) * F1
                T1 = OptCruiseArrayDI200(1) - (OptCruiseArrayDI200(1) - OptCruiseArrayDI300(1)) * F1
                Factor = (GrossWeight - 20) / 4
                ' For drag index 250 at 22000, T2 = 44500 - 1750 = 42750 and T1 = 41000 - 1600 =
                ' 39400. The result is 42750 - 3350 * 0.5 = 41075, which rounds to 41100.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI200(1) - (OptCruiseArrayDI200(1) - OptCruiseArrayDI300(1)) * F1
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                T2 = OptCruiseArrayDI200(1) - (OptCruiseArrayDI200(1) - OptCruiseArrayDI300(1)) * F1
                T1 = OptCruiseArrayDI200(2) - (OptCruiseArrayDI200(2) - OptCruiseArrayDI300(2)) * F1
                Factor = (GrossWeight - 24) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI200(2) - (OptCruiseArrayDI200(2) - OptCruiseArrayDI300(2)) * F1
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                T2 = OptCruiseArrayDI200(2) - (OptCruiseArrayDI200(2) - OptCruiseArrayDI300(2)) * F1
                T1 = OptCruiseArrayDI200(3) - (OptCruiseArrayDI200(3) - OptCruiseArrayDI300(3)) * F1
                Factor = (GrossWeight - 28) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI200(3) - (OptCruiseArrayDI200(3) - OptCruiseArrayDI300(3)) * F1
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                T2 = OptCruiseArrayDI200(3) - (OptCruiseArrayDI200(3) - OptCruiseArrayDI300(3)) * F1
                T1 = OptCruiseArrayDI200(4) - (OptCruiseArrayDI200(4) - OptCruiseArrayDI300(4)) * F1
                Factor = (GrossWeight - 32) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI200(4) - (OptCruiseArrayDI200(4) - OptCruiseArrayDI300(4)) * F1
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                T2 = OptCruiseArrayDI200(4) - (OptCruiseArrayDI200(4) - OptCruiseArrayDI300(4)) * F1
                T1 = OptCruiseArrayDI200(5) - (OptCruiseArrayDI200(5) - OptCruiseArrayDI300(5)) * F1
                Factor = (GrossWeight - 36) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI200(5) - (OptCruiseArrayDI200(5) - OptCruiseArrayDI300(5)) * F1
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                T2 = OptCruiseArrayDI200(5) - (OptCruiseArrayDI200(5) - OptCruiseArrayDI300(5)) * F1
                T1 = OptCruiseArrayDI200(6) - (OptCruiseArrayDI200(6) - OptCruiseArrayDI300(6)) * F1
                Factor = (GrossWeight - 40) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI200(6) - (OptCruiseArrayDI200(6) - OptCruiseArrayDI300(6)) * F1
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                T2 = OptCruiseArrayDI200(6) - (OptCruiseArrayDI200(6) - OptCruiseArrayDI300(6)) * F1
                T1 = OptCruiseArrayDI200(7) - (OptCruiseArrayDI200(7) - OptCruiseArrayDI300(7)) * F1
                Factor = (GrossWeight - 44) / 4
                ' For drag index 275 at 46000, F1 is 0.75. T2 = 28200 - 3300 * 0.75 = 25725 and T1
                ' = 26200 - 2475 = 23725. The result is 25725 - 2000 * 0.5 = 24725, which rounds
                ' to 24700.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI200(7) - (OptCruiseArrayDI200(7) - OptCruiseArrayDI300(7)) * F1
            End If
        ElseIf DragIndex = 300 Then
            If GrossWeight = 20 Then
                OptSpeed = OptCruiseArrayDI300(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Factor = (GrossWeight - 20) / 4
                OptSpeed = OptCruiseArrayDI300(0) - (OptCruiseArrayDI300(0) - OptCruiseArrayDI300(1)) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI300(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Factor = (GrossWeight - 24) / 4
                OptSpeed = OptCruiseArrayDI300(1) - (OptCruiseArrayDI300(1) - OptCruiseArrayDI300(2)) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI300(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Factor = (GrossWeight - 28) / 4
                ' For 30000 at drag index 300, the blend gives 34600 - 2700 * 0.5 = 33250, which
                ' is 332.5 hundreds. It rounds to the even 332, so the function returns 33200.
                OptSpeed = OptCruiseArrayDI300(2) - (OptCruiseArrayDI300(2) - OptCruiseArrayDI300(3)) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI300(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Factor = (GrossWeight - 32) / 4
                OptSpeed = OptCruiseArrayDI300(3) - (OptCruiseArrayDI300(3) - OptCruiseArrayDI300(4)) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI300(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Factor = (GrossWeight - 36) / 4
                OptSpeed = OptCruiseArrayDI300(4) - (OptCruiseArrayDI300(4) - OptCruiseArrayDI300(5)) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI300(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Factor = (GrossWeight - 40) / 4
                OptSpeed = OptCruiseArrayDI300(5) - (OptCruiseArrayDI300(5) - OptCruiseArrayDI300(6)) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI300(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Factor = (GrossWeight - 44) / 4
                OptSpeed = OptCruiseArrayDI300(6) - (OptCruiseArrayDI300(6) - OptCruiseArrayDI300(7)) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI300(7)
            End If
        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' A drag index of 330 gives F1 = 0.3. That value is not exact in binary, but the error
            ' is many orders of magnitude smaller than the final rounding to hundreds.
            F1 = (DragIndex - 300) / 100
            If GrossWeight = 20 Then
                ' For drag index 390 at 20000, the blend gives 41000 - 3000 * 0.9 = 38300.
                OptSpeed = OptCruiseArrayDI300(0) - (OptCruiseArrayDI300(0) - OptCruiseArrayDI400(0)) * F1
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                T2 = OptCruiseArrayDI300(0) - (OptCruiseArrayDI300(0) - OptCruiseArrayDI400(0)) * F1
                T1 = OptCruiseArrayDI300(1) - (OptCruiseArrayDI300(1) - OptCruiseArrayDI400(1)) * F1
                Factor = (GrossWeight - 20) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI300(1) - (OptCruiseArrayDI300(1) - OptCruiseArrayDI400(1)) * F1
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                T2 = OptCruiseArrayDI300(1) - (OptCruiseArrayDI300(1) - OptCruiseArrayDI400(1)) * F1
                T1 = OptCruiseArrayDI300(2) - (OptCruiseArrayDI300(2) - OptCruiseArrayDI400(2)) * F1
                Factor = (GrossWeight - 24) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 28 Then
                ' For drag index 350 at 28000, the blend gives 34600 - 2300 * 0.5 = 33450, which
                ' is 334.5 hundreds. It rounds to the even 334, so the function returns 33400.
                OptSpeed = OptCruiseArrayDI300(2) - (OptCruiseArrayDI300(2) - OptCruiseArrayDI400(2)) * F1
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                T2 = OptCruiseArrayDI300(2) - (OptCruiseArrayDI300(2) - OptCruiseArrayDI400(2)) * F1
                T1 = OptCruiseArrayDI300(3) - (OptCruiseArrayDI300(3) - OptCruiseArrayDI400(3)) * F1
                Factor = (GrossWeight - 28) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI300(3) - (OptCruiseArrayDI300(3) - OptCruiseArrayDI400(3)) * F1
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                T2 = OptCruiseArrayDI300(3) - (OptCruiseArrayDI300(3) - OptCruiseArrayDI400(3)) * F1
                T1 = OptCruiseArrayDI300(4) - (OptCruiseArrayDI300(4) - OptCruiseArrayDI400(4)) * F1
                Factor = (GrossWeight - 32) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI300(4) - (OptCruiseArrayDI300(4) - OptCruiseArrayDI400(4)) * F1
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                T2 = OptCruiseArrayDI300(4) - (OptCruiseArrayDI300(4) - OptCruiseArrayDI400(4)) * F1
                T1 = OptCruiseArrayDI300(5) - (OptCruiseArrayDI300(5) - OptCruiseArrayDI400(5)) * F1
                Factor = (GrossWeight - 36) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI300(5) - (OptCruiseArrayDI300(5) - OptCruiseArrayDI400(5)) * F1
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                T2 = OptCruiseArrayDI300(5) - (OptCruiseArrayDI300(5) - OptCruiseArrayDI400(5)) * F1
                T1 = OptCruiseArrayDI300(6) - (OptCruiseArrayDI300(6) - OptCruiseArrayDI400(6)) * F1
                Factor = (GrossWeight - 40) / 4
                ' For drag index 330 at 42000, T2 = 27000 - 2500 * 0.3 = 26250 and T1 = 24900 -
                ' 2700 * 0.3 = 24090. The result is 26250 - 2160 * 0.5 = 25170, which rounds to
                ' 25200.
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI300(6) - (OptCruiseArrayDI300(6) - OptCruiseArrayDI400(6)) * F1
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                T2 = OptCruiseArrayDI300(6) - (OptCruiseArrayDI300(6) - OptCruiseArrayDI400(6)) * F1
                T1 = OptCruiseArrayDI300(7) - (OptCruiseArrayDI300(7) - OptCruiseArrayDI400(7)) * F1
                Factor = (GrossWeight - 44) / 4
                OptSpeed = T2 - (T2 - T1) * Factor
            ElseIf GrossWeight = 48 Then
                ' For drag index 350 at 48000, the blend gives 22900 - 2800 * 0.5 = 21500.
                OptSpeed = OptCruiseArrayDI300(7) - (OptCruiseArrayDI300(7) - OptCruiseArrayDI400(7)) * F1
            End If
        ElseIf DragIndex = 400 Then
            ' The 400 row is read only by this block and by the 300..400 band. No band blends past
            ' it, so it is the last row any input can reach.
            If GrossWeight = 20 Then
                OptSpeed = OptCruiseArrayDI400(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Factor = (GrossWeight - 20) / 4
                OptSpeed = OptCruiseArrayDI400(0) - (OptCruiseArrayDI400(0) - OptCruiseArrayDI400(1)) * Factor
            ElseIf GrossWeight = 24 Then
                OptSpeed = OptCruiseArrayDI400(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Factor = (GrossWeight - 24) / 4
                OptSpeed = OptCruiseArrayDI400(1) - (OptCruiseArrayDI400(1) - OptCruiseArrayDI400(2)) * Factor
            ElseIf GrossWeight = 28 Then
                OptSpeed = OptCruiseArrayDI400(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Factor = (GrossWeight - 28) / 4
                OptSpeed = OptCruiseArrayDI400(2) - (OptCruiseArrayDI400(2) - OptCruiseArrayDI400(3)) * Factor
            ElseIf GrossWeight = 32 Then
                OptSpeed = OptCruiseArrayDI400(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Factor = (GrossWeight - 32) / 4
                OptSpeed = OptCruiseArrayDI400(3) - (OptCruiseArrayDI400(3) - OptCruiseArrayDI400(4)) * Factor
            ElseIf GrossWeight = 36 Then
                OptSpeed = OptCruiseArrayDI400(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Factor = (GrossWeight - 36) / 4
                OptSpeed = OptCruiseArrayDI400(4) - (OptCruiseArrayDI400(4) - OptCruiseArrayDI400(5)) * Factor
            ElseIf GrossWeight = 40 Then
                OptSpeed = OptCruiseArrayDI400(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Factor = (GrossWeight - 40) / 4
                OptSpeed = OptCruiseArrayDI400(5) - (OptCruiseArrayDI400(5) - OptCruiseArrayDI400(6)) * Factor
            ElseIf GrossWeight = 44 Then
                OptSpeed = OptCruiseArrayDI400(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Factor = (GrossWeight - 44) / 4
                ' For 46000 at drag index 400, the blend gives 22200 - 2100 * 0.5 = 21150, which
                ' is 211.5 hundreds. It rounds to the even 212, so the function returns 21200.
                OptSpeed = OptCruiseArrayDI400(6) - (OptCruiseArrayDI400(6) - OptCruiseArrayDI400(7)) * Factor
            ElseIf GrossWeight = 48 Then
                OptSpeed = OptCruiseArrayDI400(7)
            End If
        End If

        ' OptSpeed starts at 0 and keeps it when no branch matched, so out-of-range inputs round
        ' to 0. Math.Round without a mode rounds a midpoint to the even integer. So 43450 gives
        ' 434.5, which rounds to 434, and the function returns 43400, not 43500.
        iRounder = 100

        'rounded to nearest 100
        OptCruise = System.Math.Round(OptSpeed / iRounder) * iRounder
    End Function

    ''' <summary>
    ''' Maps a drag index to a Mach number along straight segments between breakpoints every 50. It
    ''' is flat at 0.9 below 50, flat at 0.82 from 150 to 200, and flat at 0.67 from 400 up. The
    ''' result is rounded to two decimals. Unlike OptCruise, the drag index is an Integer, so every
    ''' step is a whole unit.
    ''' </summary>
    Public Function GetOptMach(ByVal DragIndex As Integer) As Double
        ' Holds the unrounded Mach number. The branches below cover every Integer value in turn,
        ' and the final Else takes everything else, so one branch always sets it.
        Dim OptMach As Double
        ' Slope of the current segment in Mach per drag unit. It is the drop across the segment
        ' divided by the segment's width of 50.
        Dim C1 As Double

        ' Negative drag indexes also fall here and give 0.9.
        If DragIndex < 50 Then
            OptMach = 0.9
        ElseIf DragIndex >= 50 And DragIndex <= 100 Then
            ' The slope is 0.05 / 50 = 0.001 Mach per unit. Because this branch includes 100, drag
            ' index 100 gives 0.9 - 0.001 * 50 = 0.85 here. Drag index 80 gives 0.87.
            C1 = 0.9 - 0.85
            C1 /= 50
            ' DragIndex - 50 is Integer arithmetic, and the result is widened when it meets the
            ' Double slope. At 50 the offset is 0, so this segment starts at exactly 0.9 and joins
            ' the flat part below it.
            OptMach = 0.9 - (C1 * (DragIndex - 50))
        ElseIf DragIndex = 100 Then
            OptMach = 0.85
        ElseIf DragIndex > 100 And DragIndex < 150 Then
            ' The slope is 0.03 / 50 = 0.0006 per unit. Drag index 120 gives 0.838, which rounds
            ' to 0.84. Drag index 149 gives 0.8206, which rounds to 0.82 and meets the flat
            ' 150..200 segment.
            C1 = 0.85 - 0.82
            C1 /= 50
            ' At 101 the result is 0.85 - 0.0006 = 0.8494, which rounds to 0.85. So this segment
            ' starts from the same 0.85 that the previous segment reaches at 100.
            OptMach = 0.85 - (C1 * (DragIndex - 100))
        ElseIf DragIndex >= 150 And DragIndex <= 200 Then
            ' Both ends are inclusive. The next segment starts strictly above 200, so 200 itself
            ' gives 0.82.
            OptMach = 0.82
        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' The slope is 0.05 / 50 = 0.001 per unit. Drag index 230 gives 0.79.
            C1 = 0.82 - 0.77
            C1 /= 50
            ' At 201 this gives 0.819, which rounds to 0.82. At 249 it gives 0.771, which rounds
            ' to 0.77. Both ends therefore meet the neighbouring values: the flat 0.82 and the
            ' 0.77 at 250.
            OptMach = 0.82 - (C1 * (DragIndex - 200))
        ElseIf DragIndex = 250 Then
            ' This breakpoint, and the ones at 300 and 350, hold the value the neighbouring
            ' segments approach. So the rounded result changes by at most a hundredth across them.
            OptMach = 0.77
        ElseIf DragIndex > 250 And DragIndex < 300 Then
            ' The slope is 0.04 / 50 = 0.0008 per unit. Drag index 275 gives 0.75.
            C1 = 0.77 - 0.73
            C1 /= 50
            ' At 299 the result is 0.77 - 0.0008 * 49 = 0.7308, which rounds to 0.73 and matches
            ' the value at 300.
            OptMach = 0.77 - (C1 * (DragIndex - 250))
        ElseIf DragIndex = 300 Then
            OptMach = 0.73
        ElseIf DragIndex > 300 And DragIndex < 350 Then
            ' The slope is 0.03 / 50 = 0.0006 per unit. Drag index 320 gives 0.718, which rounds
            ' to 0.72.
            C1 = 0.73 - 0.7
            C1 /= 50
            ' At 349 the result is 0.73 - 0.0006 * 49 = 0.7006, which rounds to 0.70, next to the
            ' 0.7 at 350.
            OptMach = 0.73 - (C1 * (DragIndex - 300))
        ElseIf DragIndex = 350 Then
            OptMach = 0.7
        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' The slope is 0.03 / 50 = 0.0006 per unit. Drag index 380 gives 0.682, which rounds
            ' to 0.68.
            C1 = 0.7 - 0.67
            C1 /= 50
            ' At 399 the result is 0.7 - 0.0006 * 49 = 0.6706, which rounds to 0.67. That is the
            ' same value the final Else gives for 400 and above.
            OptMach = 0.7 - (C1 * (DragIndex - 350))
        Else
            ' Every drag index of 400 or more reaches this branch, so the Mach number never drops
            ' below 0.67.
            OptMach = 0.67
        End If

        ' Differences such as 0.9 - 0.85 are not exact in binary, so a result meant to land on a
        ' half-hundredth can round either way. Math.Round with two digits also sends exact
        ' midpoints to the even digit.
        OptMach = System.Math.Round(OptMach, 2)
        ' Assigning to the function name sets the return value. Because this is the last
        ' statement, the function returns here with the rounded Mach number.
        GetOptMach = OptMach
    End Function
End Class
