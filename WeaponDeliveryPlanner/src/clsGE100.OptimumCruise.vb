' Looks up optimum-cruise figures from hard-coded performance tables. OptCruise interpolates
' bilinearly over a grid of five drag-index columns (0 to 400 in steps of 100) by eight gross
' weights (20,000 to 48,000 pounds in steps of 4,000). GetOptMach interpolates a Mach number
' linearly from drag index alone. The two methods read and write no class state and do not call
' each other, so callers may use them in any order. Their results are rounded: OptCruise to the
' nearest 100 and GetOptMach to two decimal places. Inputs outside the tables are not clamped:
' OptCruise returns 0 for them, while GetOptMach holds its end values.
Partial Public Class clsGE100

    ''' <summary>
    ''' Returns the table value for a drag index from 0 to 400 and a gross weight in pounds from
    ''' 20,000 to 48,000, rounded to the nearest 100. A drag index of 150 with 26,000 pounds gives
    ''' 39,400, as traced in the 100 to 200 band below. Any input outside those ranges matches no
    ''' branch, so Result keeps its Double default of 0 and the method returns 0.
    ''' </summary>
    Public Function OptCruise(ByVal DragIndex As Double, ByVal GrossWeight As Double) As Double
        'thousands of pounds

        Dim Result As Double

        ' Wt holds the rounded result that is returned to the caller.
        Dim Wt As Double
        ' D is the fraction of the way from the lower drag column to the next one up. For drag
        ' index 250 it is (250 - 200) / 100 = 0.5.
        Dim D As Double
        ' P and R hold the drag-blended values at the lower and upper weight breakpoints of the
        ' current 4,000-pound band. They are only set when the drag index lies strictly between
        ' two columns.
        Dim P As Double
        ' Q is the fraction of the way across a 4,000-pound weight band. It runs from just above 0
        ' near the lower breakpoint to just below 1 near the upper one.
        Dim Q As Double
        Dim R As Double

        ' Converts pounds to thousands of pounds so the branches below can compare against the
        ' breakpoints 20, 24 and so on up to 48. A caller that already passes thousands, such as
        ' 26, gets 0.026, which falls below 20, so the method returns 0.
        GrossWeight = GrossWeight / 1000
        ' Declares five Integer arrays, one per drag column (0, 100, 200, 300 and 400), each with
        ' indexes 0 to 7. Index k holds the value for a weight of 20 + 4k thousand pounds.
        ' Multiplying these entries by the Double fractions D and Q promotes the arithmetic to
        ' Double, so interpolated results are not truncated.
        Dim del0(7), del100(7), del200(7), del300(7), del400(7) As Integer

        ' Drag index 0 column. Within each column the values fall as weight rises, and at each
        ' weight they fall as the drag column rises. Every interpolated result therefore lies
        ' between its neighbouring table entries.
        del0(0) = 46000
        del0(1) = 41800
        del0(2) = 39000
        del0(3) = 36400
        del0(4) = 33900
        del0(5) = 31600
        del0(6) = 29500
        del0(7) = 27500

        del100(0) = 45500
        del100(1) = 41300
        del100(2) = 38500
        del100(3) = 35900
        del100(4) = 33400
        del100(5) = 31100
        del100(6) = 29000
        del100(7) = 27000

        del200(0) = 43500
        del200(1) = 40300
        del200(2) = 37500
        del200(3) = 34900
        del200(4) = 32400
        del200(5) = 30100
        del200(6) = 28000
        del200(7) = 26000

        del300(0) = 41000
        del300(1) = 37800
        del300(2) = 34500
        del300(3) = 31900
        del300(4) = 29400
        del300(5) = 27000
        del300(6) = 24900
        del300(7) = 22900

        ' Drag index 400 column, the last one tabulated; larger drag indices match no branch.
        del400(0) = 38000
        del400(1) = 35200
        del400(2) = 32300
        del400(3) = 29500
        del400(4) = 27000
        del400(5) = 24800
        del400(6) = 22300
        del400(7) = 20500

        ' An exact column hit interpolates over weight only, while the strict-inequality bands
        ' between columns blend two columns. These are exact equality tests on a Double, so
        ' 99.9999 takes the blended path; that path gives almost the same answer as the column
        ' itself.
        If DragIndex = 0 Then
            ' Each breakpoint weight needs its own equality branch because the band tests beside
            ' it use strict inequalities. Without it, exactly that weight would return 0. The
            ' equality branch returns the same value the bands approach from both sides, so the
            ' result stays continuous in weight.
            If GrossWeight = 20 Then
                Result = del0(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Linear interpolation inside the 20 to 24 band. At 22 thousand pounds, Q = 0.5
                ' and the result is 46000 - (46000 - 41800) * 0.5 = 43,900.
                Q = (GrossWeight - 20) / 4
                Result = del0(0) - (del0(0) - del0(1)) * Q
            ElseIf GrossWeight = 24 Then
                Result = del0(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Q = (GrossWeight - 24) / 4
                Result = del0(1) - (del0(1) - del0(2)) * Q
            ElseIf GrossWeight = 28 Then
                Result = del0(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Q = (GrossWeight - 28) / 4
                Result = del0(2) - (del0(2) - del0(3)) * Q
            ElseIf GrossWeight = 32 Then
                Result = del0(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Q = (GrossWeight - 32) / 4
                Result = del0(3) - (del0(3) - del0(4)) * Q
            ElseIf GrossWeight = 36 Then
                Result = del0(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Q = (GrossWeight - 36) / 4
                Result = del0(4) - (del0(4) - del0(5)) * Q
            ElseIf GrossWeight = 40 Then
                Result = del0(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Q = (GrossWeight - 40) / 4
                Result = del0(5) - (del0(5) - del0(6)) * Q
            ElseIf GrossWeight = 44 Then
                Result = del0(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Q = (GrossWeight - 44) / 4
                Result = del0(6) - (del0(6) - del0(7)) * Q
            ElseIf GrossWeight = 48 Then
                ' 48 thousand pounds is the heaviest weight tabulated. Heavier weights, like those
                ' below 20 thousand, leave Result at 0.
                Result = del0(7)

            End If
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' D measures how far the drag index lies from the 0 column toward the 100 column.
            ' Subtracting 0 keeps the same form as the later bands, which subtract their lower
            ' column's drag index.
            D = (DragIndex - 0) / 100
            ' At a breakpoint weight only the drag blend is needed. For drag index 50 at 20
            ' thousand pounds, the result is 46000 - (46000 - 45500) * 0.5 = 45,750 before
            ' rounding.
            If GrossWeight = 20 Then
                Result = del0(0) - (del0(0) - del100(0)) * D
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                ' Bilinear step: P is the blended value at the band's lower weight and R the one
                ' at its upper weight, both using the same D. Q then interpolates between P and R.
                ' Blending weight first and drag second would give the same number.
                P = del0(0) - (del0(0) - del100(0)) * D
                R = del0(1) - (del0(1) - del100(1)) * D
                Q = (GrossWeight - 20) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 24 Then
                Result = del0(1) - (del0(1) - del100(1)) * D
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                P = del0(1) - (del0(1) - del100(1)) * D
                R = del0(2) - (del0(2) - del100(2)) * D
                Q = (GrossWeight - 24) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 28 Then
                Result = del0(2) - (del0(2) - del100(2)) * D
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                P = del0(2) - (del0(2) - del100(2)) * D
                R = del0(3) - (del0(3) - del100(3)) * D
                Q = (GrossWeight - 28) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 32 Then
                Result = del0(3) - (del0(3) - del100(3)) * D
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                P = del0(3) - (del0(3) - del100(3)) * D
                R = del0(4) - (del0(4) - del100(4)) * D
                Q = (GrossWeight - 32) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 36 Then
                Result = del0(4) - (del0(4) - del100(4)) * D
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                P = del0(4) - (del0(4) - del100(4)) * D
                R = del0(5) - (del0(5) - del100(5)) * D
                Q = (GrossWeight - 36) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 40 Then
                Result = del0(5) - (del0(5) - del100(5)) * D
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                P = del0(5) - (del0(5) - del100(5)) * D
                R = del0(6) - (del0(6) - del100(6)) * D
                Q = (GrossWeight - 40) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 44 Then
                Result = del0(6) - (del0(6) - del100(6)) * D
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                P = del0(6) - (del0(6) - del100(6)) * D
                R = del0(7) - (del0(7) - del100(7)) * D
                Q = (GrossWeight - 44) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 48 Then
                Result = del0(7) - (del0(7) - del100(7)) * D
            End If

        ElseIf DragIndex = 100 Then
            If GrossWeight = 20 Then
                Result = del100(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Q = (GrossWeight - 20) / 4
                Result = del100(0) - (del100(0) - del100(1)) * Q
            ElseIf GrossWeight = 24 Then
                Result = del100(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Q = (GrossWeight - 24) / 4
                Result = del100(1) - (del100(1) - del100(2)) * Q
            ElseIf GrossWeight = 28 Then
                Result = del100(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Q = (GrossWeight - 28) / 4
                Result = del100(2) - (del100(2) - del100(3)) * Q
            ElseIf GrossWeight = 32 Then
                Result = del100(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Q = (GrossWeight - 32) / 4
                Result = del100(3) - (del100(3) - del100(4)) * Q
            ElseIf GrossWeight = 36 Then
                Result = del100(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Q = (GrossWeight - 36) / 4
                Result = del100(4) - (del100(4) - del100(5)) * Q
            ElseIf GrossWeight = 40 Then
                Result = del100(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Q = (GrossWeight - 40) / 4
                Result = del100(5) - (del100(5) - del100(6)) * Q
            ElseIf GrossWeight = 44 Then
                Result = del100(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Q = (GrossWeight - 44) / 4
                Result = del100(6) - (del100(6) - del100(7)) * Q
            ElseIf GrossWeight = 48 Then
                Result = del100(7)

            End If
        ElseIf DragIndex > 100 And DragIndex < 200 Then
            D = (DragIndex - 100) / 100
            If GrossWeight = 20 Then
                Result = del100(0) - (del100(0) - del200(0)) * D
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                P = del100(0) - (del100(0) - del200(0)) * D
                R = del100(1) - (del100(1) - del200(1)) * D
                Q = (GrossWeight - 20) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 24 Then
                Result = del100(1) - (del100(1) - del200(1)) * D
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                ' Worked case for drag index 150 at 26,000 pounds. D = 0.5 and the 24 to 28 band
                ' applies, so P = 41300 - 1000 * 0.5 = 40,800 and R = 38500 - 1000 * 0.5 = 38,000.
                ' With Q = 0.5, Result = 40800 - 2800 * 0.5 = 39,400.
                P = del100(1) - (del100(1) - del200(1)) * D
                R = del100(2) - (del100(2) - del200(2)) * D
                Q = (GrossWeight - 24) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 28 Then
                Result = del100(2) - (del100(2) - del200(2)) * D
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                P = del100(2) - (del100(2) - del200(2)) * D
                R = del100(3) - (del100(3) - del200(3)) * D
                Q = (GrossWeight - 28) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 32 Then
                Result = del100(3) - (del100(3) - del200(3)) * D
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                P = del100(3) - (del100(3) - del200(3)) * D
                R = del100(4) - (del100(4) - del200(4)) * D
                Q = (GrossWeight - 32) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 36 Then
                Result = del100(4) - (del100(4) - del200(4)) * D
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                P = del100(4) - (del100(4) - del200(4)) * D
                R = del100(5) - (del100(5) - del200(5)) * D
                Q = (GrossWeight - 36) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 40 Then
                Result = del100(5) - (del100(5) - del200(5)) * D
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                P = del100(5) - (del100(5) - del200(5)) * D
                R = del100(6) - (del100(6) - del200(6)) * D
                Q = (GrossWeight - 40) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 44 Then
                Result = del100(6) - (del100(6) - del200(6)) * D
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                P = del100(6) - (del100(6) - del200(6)) * D
                R = del100(7) - (del100(7) - del200(7)) * D
                Q = (GrossWeight - 44) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 48 Then
                Result = del100(7) - (del100(7) - del200(7)) * D
            End If
        ElseIf DragIndex = 200 Then
            If GrossWeight = 20 Then
                Result = del200(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Q = (GrossWeight - 20) / 4
                Result = del200(0) - (del200(0) - del200(1)) * Q
            ElseIf GrossWeight = 24 Then
                Result = del200(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Q = (GrossWeight - 24) / 4
                Result = del200(1) - (del200(1) - del200(2)) * Q
            ElseIf GrossWeight = 28 Then
                Result = del200(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Q = (GrossWeight - 28) / 4
                Result = del200(2) - (del200(2) - del200(3)) * Q
            ElseIf GrossWeight = 32 Then
                Result = del200(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Q = (GrossWeight - 32) / 4
                Result = del200(3) - (del200(3) - del200(4)) * Q
            ElseIf GrossWeight = 36 Then
                Result = del200(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Q = (GrossWeight - 36) / 4
                Result = del200(4) - (del200(4) - del200(5)) * Q
            ElseIf GrossWeight = 40 Then
                Result = del200(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Q = (GrossWeight - 40) / 4
                Result = del200(5) - (del200(5) - del200(6)) * Q
            ElseIf GrossWeight = 44 Then
                Result = del200(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Q = (GrossWeight - 44) / 4
                Result = del200(6) - (del200(6) - del200(7)) * Q
            ElseIf GrossWeight = 48 Then
                Result = del200(7)
            End If
        ElseIf DragIndex > 200 And DragIndex < 300 Then
            ' For drag index 250 at 20 thousand pounds, D = 0.5 and the result is 43500 - (43500 -
            ' 41000) * 0.5 = 42,250. The half-to-even rounding at the end turns this into 42,200.
            D = (DragIndex - 200) / 100
            If GrossWeight = 20 Then
                Result = del200(0) - (del200(0) - del300(0)) * D
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                P = del200(0) - (del200(0) - del300(0)) * D
                R = del200(1) - (del200(1) - del300(1)) * D
                Q = (GrossWeight - 20) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 24 Then
                Result = del200(1) - (del200(1) - del300(1)) * D
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                P = del200(1) - (del200(1) - del300(1)) * D
                R = del200(2) - (del200(2) - del300(2)) * D
                Q = (GrossWeight - 24) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 28 Then
                Result = del200(2) - (del200(2) - del300(2)) * D
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                P = del200(2) - (del200(2) - del300(2)) * D
                R = del200(3) - (del200(3) - del300(3)) * D
                Q = (GrossWeight - 28) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 32 Then
                Result = del200(3) - (del200(3) - del300(3)) * D
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                P = del200(3) - (del200(3) - del300(3)) * D
                R = del200(4) - (del200(4) - del300(4)) * D
                Q = (GrossWeight - 32) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 36 Then
                Result = del200(4) - (del200(4) - del300(4)) * D
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                P = del200(4) - (del200(4) - del300(4)) * D
                R = del200(5) - (del200(5) - del300(5)) * D
                Q = (GrossWeight - 36) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 40 Then
                Result = del200(5) - (del200(5) - del300(5)) * D
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                P = del200(5) - (del200(5) - del300(5)) * D
                R = del200(6) - (del200(6) - del300(6)) * D
                Q = (GrossWeight - 40) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 44 Then
                Result = del200(6) - (del200(6) - del300(6)) * D
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                P = del200(6) - (del200(6) - del300(6)) * D
                R = del200(7) - (del200(7) - del300(7)) * D
                Q = (GrossWeight - 44) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 48 Then
                Result = del200(7) - (del200(7) - del300(7)) * D
            End If
        ElseIf DragIndex = 300 Then
            If GrossWeight = 20 Then
                Result = del300(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Q = (GrossWeight - 20) / 4
                Result = del300(0) - (del300(0) - del300(1)) * Q
            ElseIf GrossWeight = 24 Then
                Result = del300(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Q = (GrossWeight - 24) / 4
                Result = del300(1) - (del300(1) - del300(2)) * Q
            ElseIf GrossWeight = 28 Then
                Result = del300(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Q = (GrossWeight - 28) / 4
                Result = del300(2) - (del300(2) - del300(3)) * Q
            ElseIf GrossWeight = 32 Then
                Result = del300(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Q = (GrossWeight - 32) / 4
                Result = del300(3) - (del300(3) - del300(4)) * Q
            ElseIf GrossWeight = 36 Then
                Result = del300(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Q = (GrossWeight - 36) / 4
                Result = del300(4) - (del300(4) - del300(5)) * Q
            ElseIf GrossWeight = 40 Then
                Result = del300(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Q = (GrossWeight - 40) / 4
                Result = del300(5) - (del300(5) - del300(6)) * Q
            ElseIf GrossWeight = 44 Then
                Result = del300(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Q = (GrossWeight - 44) / 4
                Result = del300(6) - (del300(6) - del300(7)) * Q
            ElseIf GrossWeight = 48 Then
                Result = del300(7)

            End If

        ElseIf DragIndex > 300 And DragIndex < 400 Then
            ' Last blended band. Drag indices below 0 or above 400 skip every branch of this
            ' chain.
            D = (DragIndex - 300) / 100
            If GrossWeight = 20 Then
                Result = del300(0) - (del300(0) - del400(0)) * D
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                P = del300(0) - (del300(0) - del400(0)) * D
                R = del300(1) - (del300(1) - del400(1)) * D
                Q = (GrossWeight - 20) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 24 Then
                Result = del300(1) - (del300(1) - del400(1)) * D
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                P = del300(1) - (del300(1) - del400(1)) * D
                R = del300(2) - (del300(2) - del400(2)) * D
                Q = (GrossWeight - 24) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 28 Then
                Result = del300(2) - (del300(2) - del400(2)) * D
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                P = del300(2) - (del300(2) - del400(2)) * D
                R = del300(3) - (del300(3) - del400(3)) * D
                Q = (GrossWeight - 28) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 32 Then
                Result = del300(3) - (del300(3) - del400(3)) * D
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                P = del300(3) - (del300(3) - del400(3)) * D
                R = del300(4) - (del300(4) - del400(4)) * D
                Q = (GrossWeight - 32) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 36 Then
                Result = del300(4) - (del300(4) - del400(4)) * D
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                P = del300(4) - (del300(4) - del400(4)) * D
                R = del300(5) - (del300(5) - del400(5)) * D
                Q = (GrossWeight - 36) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 40 Then
                Result = del300(5) - (del300(5) - del400(5)) * D
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                P = del300(5) - (del300(5) - del400(5)) * D
                R = del300(6) - (del300(6) - del400(6)) * D
                Q = (GrossWeight - 40) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 44 Then
                Result = del300(6) - (del300(6) - del400(6)) * D
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                P = del300(6) - (del300(6) - del400(6)) * D
                R = del300(7) - (del300(7) - del400(7)) * D
                Q = (GrossWeight - 44) / 4
                Result = P - (P - R) * Q
            ElseIf GrossWeight = 48 Then
                Result = del300(7) - (del300(7) - del400(7)) * D
            End If

        ElseIf DragIndex = 400 Then
            If GrossWeight = 20 Then
                Result = del400(0)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                Q = (GrossWeight - 20) / 4
                Result = del400(0) - (del400(0) - del400(1)) * Q
            ElseIf GrossWeight = 24 Then
                Result = del400(1)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                Q = (GrossWeight - 24) / 4
                Result = del400(1) - (del400(1) - del400(2)) * Q
            ElseIf GrossWeight = 28 Then
                Result = del400(2)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                Q = (GrossWeight - 28) / 4
                Result = del400(2) - (del400(2) - del400(3)) * Q
            ElseIf GrossWeight = 32 Then
                Result = del400(3)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                Q = (GrossWeight - 32) / 4
                Result = del400(3) - (del400(3) - del400(4)) * Q
            ElseIf GrossWeight = 36 Then
                Result = del400(4)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                Q = (GrossWeight - 36) / 4
                Result = del400(4) - (del400(4) - del400(5)) * Q
            ElseIf GrossWeight = 40 Then
                Result = del400(5)
            ElseIf GrossWeight > 40 And GrossWeight < 44 Then
                Q = (GrossWeight - 40) / 4
                Result = del400(5) - (del400(5) - del400(6)) * Q
            ElseIf GrossWeight = 44 Then
                Result = del400(6)
            ElseIf GrossWeight > 44 And GrossWeight < 48 Then
                Q = (GrossWeight - 44) / 4
                Result = del400(6) - (del400(6) - del400(7)) * Q
            ElseIf GrossWeight = 48 Then
                Result = del400(7)
            End If
        End If

        ' Rounds to the nearest 100 by dividing, rounding and multiplying back. Math.Round without
        ' a mode rounds halves to even, so 45,750 (457.5 hundreds) becomes 45,800, while 45,650
        ' (456.5 hundreds) becomes 45,600.
        Dim Round As Integer = 100
        Wt = Math.Round(Result / Round) * Round

        ' The smallest in-range value is 20,500, so a returned 0 can only come from inputs that
        ' matched no branch.
        Return Wt

    End Function


    ''' <summary>
    ''' Returns a Mach number by piecewise-linear interpolation over drag index. The fixed points
    ''' are 0.9 up to 50, 0.85 at 100, 0.82 from 150 to 200, 0.77 at 250, 0.73 at 300, 0.70 at 350
    ''' and 0.67 from 400 up. Unlike OptCruise, the drag index here is an Integer, and gross weight
    ''' plays no part.
    ''' </summary>
    Public Function GetOptMach(ByVal DragIndex As Integer) As Double

        Dim OptCruMach As Double = 0

        ' Every drag index below 50, including negative ones, gets the top value of 0.9. Because
        ' the ElseIf chain is ordered, each later test only sees values not caught above it.
        If DragIndex < 50 Then
            OptCruMach = 0.9
        ElseIf DragIndex >= 50 And DragIndex <= 100 Then
            ' The slope is 0.05 over 50 drag units, or 0.001 per unit, so drag index 60 gives 0.9
            ' - 0.001 * 10 = 0.89. Both bounds are inclusive, so 50 gives 0.9 and 100 gives 0.85,
            ' matching the neighbouring bands.
            OptCruMach = (0.9 - 0.85)
            OptCruMach = OptCruMach / (100.0 - 50.0)
            OptCruMach = 0.9 - OptCruMach * (DragIndex - 50)
        ElseIf DragIndex = 100 Then
            OptCruMach = 0.85
        ElseIf DragIndex > 100 And DragIndex < 150 Then

            ' The slope is 0.03 / 50 = 0.0006 per unit. Drag index 120 gives 0.85 - 0.0006 * 20 =
            ' 0.838, which the final rounding turns into 0.84.
            OptCruMach = (0.85 - 0.82)
            OptCruMach = OptCruMach / (150.0 - 100.0)
            OptCruMach = 0.85 - OptCruMach * (DragIndex - 100)
        ElseIf DragIndex >= 150 And DragIndex <= 200 Then
            ' Flat stretch: the value stays at 0.82 across the whole inclusive range from 150 to
            ' 200.
            OptCruMach = 0.82
        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' The slope is 0.001 per unit, so drag index 220 gives 0.82 - 0.02 = 0.80.
            OptCruMach = (0.82 - 0.77)
            OptCruMach = OptCruMach / (250.0 - 200.0)
            OptCruMach = 0.82 - OptCruMach * (DragIndex - 200)
        ElseIf DragIndex = 250 Then
            OptCruMach = 0.77
        ElseIf DragIndex > 250 And DragIndex < 300 Then
            OptCruMach = (0.77 - 0.73)
            ' The / operator always divides in floating point, so the Integer difference here
            ' still gives 0.04 / 50 = 0.0008 per unit. The Double literals used in the earlier
            ' bands behave the same way.
            OptCruMach = OptCruMach / (300 - 250)
            OptCruMach = 0.77 - OptCruMach * (DragIndex - 250)
        ElseIf DragIndex = 300 Then
            OptCruMach = 0.73
        ElseIf DragIndex > 300 And DragIndex < 350 Then
            ' The last two bands both fall 0.03 over 50 units, or 0.0006 per unit. They end at
            ' 0.70 for 350 and 0.67 for 400.
            OptCruMach = (0.73 - 0.7)
            OptCruMach = OptCruMach / (350 - 300)
            OptCruMach = 0.73 - OptCruMach * (DragIndex - 300)
        ElseIf DragIndex = 350 Then
            OptCruMach = 0.7
        ElseIf DragIndex > 350 And DragIndex < 400 Then
            OptCruMach = (0.7 - 0.67)
            OptCruMach = OptCruMach / (400 - 350)
            OptCruMach = 0.7 - OptCruMach * (DragIndex - 350)
        Else
            ' Any drag index of 400 or more arrives here and is held at 0.67, rather than
            ' returning 0 as OptCruise does beyond its table.
            OptCruMach = 0.67
        End If

        ' Rounds to two decimals with the default half-to-even mode. Slopes are at most 0.001 per
        ' unit, so neighbouring drag indices can share a value: 120 gives 0.838 and 121 gives
        ' 0.8374, and both become 0.84.
        OptCruMach = Math.Round(OptCruMach, 2)

        Return OptCruMach

    End Function


End Class
