' Turns chart data into performance values. CruiseCeiling finds a ceiling altitude by
' interpolating between five fixed tables, one per drag index step of 100, each with seven weight
' rows. ClimbScheduleMIL and ClimbScheduleAB map a drag index band to a fixed schedule string. The
' three functions share no state and rebuild or return their data on each call, so they can be
' called in any order. CruiseCeiling depends on Option Strict Off: it stores Double results into
' Integer variables, which rounds them silently.
Option Strict Off
Option Explicit On

Partial Public Class clsPW200
    '===============================================================================================
    ' Flight Performance Data Calculations For Cruise
    '===============================================================================================

    '   ######     ###     ########  ########  ##     ## ########  ########   ######
    '  ##    ##   ## ##       ##     ##     ## ##     ## ##     ## ##        ##    ##
    '  ##        ##   ##      ##     ##     ## ##     ## ##     ## ##        ##
    '  ##       ##     ##     ##     ########  ##     ## ########  ######     ######
    '  ##       #########     ##     ##   ##   ##     ## ##   ##   ##              ##
    '  ##    ## ##     ##     ##     ##    ##  ##     ## ##    ##  ##        ##    ##
    '   ######  ##     ##     ##     ##     ##  #######  ##     ## ########   ######
    '-----------------------------------------------------------------------------------------------
    ' Cruise Ceiling is determined by a chart.
    ' The higher the drag index, the harder it is to maintain a climb rate; thus
    '-----------------------------------------------------------------------------------------------
    Public Function CruiseCeiling(ByVal GrossWeight As Integer, ByVal DragIndex As Double) As Integer
        ' Fraction of the way from the lower to the upper weight row. GrossWeight is a whole
        ' number of thousands by the time this is set, so it only takes the values 0.25, 0.5 or
        ' 0.75.
        Dim interp As Double
        ' Ceilings at drag index 0. Element i belongs to gross weight 16 + 4*i thousand, so the
        ' seven elements cover 16, 20, 24, 28, 32, 36 and 40 thousand, and the values fall as
        ' weight rises.
        Dim ArrayDI0() As Integer : ReDim ArrayDI0(6) : ArrayDI0(0) = 54000 : ArrayDI0(1) = 49900 : ArrayDI0(2) = 46400 : ArrayDI0(3) = 43500 : ArrayDI0(4) = 40900 : ArrayDI0(5) = 38200 : ArrayDI0(6) = 36000
        ' This table and the three below use the same seven weight rows for drag indexes 100, 200,
        ' 300 and 400. At every weight, each table is lower than the one before it, so the ceiling
        ' falls as drag index rises.
        Dim arrayDI100() As Integer : ReDim arrayDI100(6) : arrayDI100(0) = 51000 : arrayDI100(1) = 46300 : arrayDI100(2) = 42700 : arrayDI100(3) = 39600 : arrayDI100(4) = 36900 : arrayDI100(5) = 34200 : arrayDI100(6) = 32300
        Dim arrayDI200() As Integer : ReDim arrayDI200(6) : arrayDI200(0) = 47000 : arrayDI200(1) = 42300 : arrayDI200(2) = 38400 : arrayDI200(3) = 35100 : arrayDI200(4) = 32100 : arrayDI200(5) = 29200 : arrayDI200(6) = 27000
        Dim arrayDI300() As Integer : ReDim arrayDI300(6) : arrayDI300(0) = 44000 : arrayDI300(1) = 38900 : arrayDI300(2) = 35000 : arrayDI300(3) = 31900 : arrayDI300(4) = 29000 : arrayDI300(5) = 26400 : arrayDI300(6) = 24000
        Dim arrayDI400() As Integer : ReDim arrayDI400(6) : arrayDI400(0) = 41000 : arrayDI400(1) = 36100 : arrayDI400(2) = 32400 : arrayDI400(3) = 29300 : arrayDI400(4) = 26500 : arrayDI400(5) = 23800 : arrayDI400(6) = 22000
        ' Altitude keeps this 0 unless a branch below matches. A weight that rounds below 16
        ' thousand, or a drag index that is negative or above 400, therefore returns 0.
        Dim Altitude As Integer = 0

        ' Weights above 40000 skip the tables and return a fixed 22000, which equals
        ' arrayDI400(6), the lowest value in any table. Exactly 40000 still goes through the
        ' lookup.
        If GrossWeight > 40000 Then
            CruiseCeiling = 22000
            Exit Function
        End If

        ' The / operator gives a Double, and with Option Strict Off it is converted back to
        ' Integer by rounding to the nearest whole number, with halves going to the even number.
        ' So 18400 becomes 18, 18500 becomes 18, 19500 becomes 20, and 15400 becomes 15, which
        ' matches no branch. The change only affects this local copy, because the parameter is
        ' passed ByVal.
        GrossWeight = GrossWeight / 1000

        ' The drag index is compared exactly. Only the values 0, 100, 200, 300 and 400 read a
        ' single table. Any value in between, including a fraction such as 37.5, blends the two
        ' tables on either side.
        If DragIndex = 0 Then
            ' Each weight either hits a row exactly, taking the stored value, or falls strictly
            ' between two rows four thousand apart, taking a straight-line blend of those two
            ' rows.
            If GrossWeight = 16 Then
                Altitude = ArrayDI0(0)
            ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                ' Integer minus Integer divided with / yields a Double in VB, so nothing is cut
                ' off. For example, GrossWeight 18 gives (18 - 16) / 4 = 0.5.
                interp = (GrossWeight - 16) / 4
                ' Worked case at weight 18000 and drag index 0: 54000 - (54000 - 49900) * 0.5 =
                ' 54000 - 2050 = 51950.
                Altitude = ArrayDI0(0) - (ArrayDI0(0) - ArrayDI0(1)) * interp
            ElseIf GrossWeight = 20 Then
                Altitude = ArrayDI0(1)
            ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                interp = (GrossWeight - 20) / 4
                Altitude = ArrayDI0(1) - (ArrayDI0(1) - ArrayDI0(2)) * interp
            ElseIf GrossWeight = 24 Then
                Altitude = ArrayDI0(2)
            ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                interp = (GrossWeight - 24) / 4
                Altitude = ArrayDI0(2) - (ArrayDI0(2) - ArrayDI0(3)) * interp
            ElseIf GrossWeight = 28 Then
                Altitude = ArrayDI0(3)
            ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                interp = (GrossWeight - 28) / 4
                ' Worked case at weight 30000: interp = 0.5, so 43500 - (43500 - 40900) * 0.5 =
                ' 42200.
                Altitude = ArrayDI0(3) - (ArrayDI0(3) - ArrayDI0(4)) * interp
            ElseIf GrossWeight = 32 Then
                Altitude = ArrayDI0(4)
            ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                interp = (GrossWeight - 32) / 4
                Altitude = ArrayDI0(4) - (ArrayDI0(4) - ArrayDI0(5)) * interp
            ElseIf GrossWeight = 36 Then
                Altitude = ArrayDI0(5)
            ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                interp = (GrossWeight - 36) / 4
                Altitude = ArrayDI0(5) - (ArrayDI0(5) - ArrayDI0(6)) * interp
            ElseIf GrossWeight = 40 Then
                Altitude = ArrayDI0(6)
            End If
        Else
            ' The drag index lies strictly between 0 and 100, so the result blends ArrayDI0 and
            ' arrayDI100. The same pattern repeats for each band up to 400.
            If DragIndex > 0 And DragIndex < 100 Then
                Dim DIinterp As Double
                ' Fraction of the way from the drag index 0 table to the drag index 100 table. For
                ' example, DragIndex 50 gives 0.5 and DragIndex 25 gives 0.25.
                DIinterp = (DragIndex - 0) / 100
                If GrossWeight = 16 Then
                    ' On an exact weight row only the drag index needs blending. For example,
                    ' weight 16000 and DragIndex 50 gives 54000 - (54000 - 51000) * 0.5 = 52500.
                    Altitude = ArrayDI0(0) - (ArrayDI0(0) - arrayDI100(0)) * DIinterp
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ' Two-step (bilinear) interpolation. First blend each bracketing weight row
                    ' across drag index into ai0 and ai1, then blend those two results across
                    ' weight. Weight 18000 and DragIndex 50 give ai0 = 54000 - 3000 * 0.5 = 52500
                    ' and ai1 = 49900 - 3600 * 0.5 = 48100.
                    ai0 = ArrayDI0(0) - (ArrayDI0(0) - arrayDI100(0)) * DIinterp
                    ai1 = ArrayDI0(1) - (ArrayDI0(1) - arrayDI100(1)) * DIinterp
                    interp = (GrossWeight - 16) / 4
                    ' Continuing the example: interp = 0.5, so Altitude = 52500 - (52500 - 48100)
                    ' * 0.5 = 50300. Any fractional result is rounded into the Integer Altitude,
                    ' with halves going to the even number.
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = ArrayDI0(1) - (ArrayDI0(1) - arrayDI100(1)) * DIinterp
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = ArrayDI0(1) - (ArrayDI0(1) - arrayDI100(1)) * DIinterp
                    ai1 = ArrayDI0(2) - (ArrayDI0(2) - arrayDI100(2)) * DIinterp
                    interp = (GrossWeight - 20) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = ArrayDI0(2) - (ArrayDI0(2) - arrayDI100(2)) * DIinterp
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = ArrayDI0(2) - (ArrayDI0(2) - arrayDI100(2)) * DIinterp
                    ai1 = ArrayDI0(3) - (ArrayDI0(3) - arrayDI100(3)) * DIinterp
                    interp = (GrossWeight - 24) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = ArrayDI0(3) - (ArrayDI0(3) - arrayDI100(3)) * DIinterp
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = ArrayDI0(3) - (ArrayDI0(3) - arrayDI100(3)) * DIinterp
                    ai1 = ArrayDI0(4) - (ArrayDI0(4) - arrayDI100(4)) * DIinterp
                    interp = (GrossWeight - 28) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = ArrayDI0(4) - (ArrayDI0(4) - arrayDI100(4)) * DIinterp
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = ArrayDI0(4) - (ArrayDI0(4) - arrayDI100(4)) * DIinterp
                    ai1 = ArrayDI0(5) - (ArrayDI0(5) - arrayDI100(5)) * DIinterp
                    interp = (GrossWeight - 32) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = ArrayDI0(5) - (ArrayDI0(5) - arrayDI100(5)) * DIinterp
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = ArrayDI0(5) - (ArrayDI0(5) - arrayDI100(5)) * DIinterp
                    ai1 = ArrayDI0(6) - (ArrayDI0(6) - arrayDI100(6)) * DIinterp
                    interp = (GrossWeight - 36) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = ArrayDI0(6) - (ArrayDI0(6) - arrayDI100(6)) * DIinterp
                End If
            ElseIf DragIndex = 100 Then
                If GrossWeight = 16 Then
                    Altitude = arrayDI100(0)
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    interp = (GrossWeight - 16) / 4
                    Altitude = arrayDI100(0) - (arrayDI100(0) - arrayDI100(1)) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI100(1)
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    interp = (GrossWeight - 20) / 4
                    Altitude = arrayDI100(1) - (arrayDI100(1) - arrayDI100(2)) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = arrayDI100(2)
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    interp = (GrossWeight - 24) / 4
                    ' Worked case at weight 26000: interp = 0.5, so 42700 - (42700 - 39600) * 0.5
                    ' = 41150.
                    Altitude = arrayDI100(2) - (arrayDI100(2) - arrayDI100(3)) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI100(3)
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    interp = (GrossWeight - 28) / 4
                    Altitude = arrayDI100(3) - (arrayDI100(3) - arrayDI100(4)) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI100(4)
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    interp = (GrossWeight - 32) / 4
                    Altitude = arrayDI100(4) - (arrayDI100(4) - arrayDI100(5)) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI100(5)
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    interp = (GrossWeight - 36) / 4
                    Altitude = arrayDI100(5) - (arrayDI100(5) - arrayDI100(6)) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = arrayDI100(6)
                End If
            ElseIf DragIndex > 100 And DragIndex < 200 Then
                Dim DIinterp As Double
                ' Measured from 100, so DragIndex 150 gives 0.5 of the way from arrayDI100 to
                ' arrayDI200.
                DIinterp = (DragIndex - 100) / 100
                If GrossWeight = 16 Then
                    Altitude = arrayDI100(0) - (arrayDI100(0) - arrayDI200(0)) * DIinterp
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ' Weight 18000 and DragIndex 150: ai0 = 51000 - (51000 - 47000) * 0.5 = 49000
                    ' and ai1 = 46300 - (46300 - 42300) * 0.5 = 44300. With interp = 0.5 the
                    ' ceiling is 49000 - 4700 * 0.5 = 46650.
                    ai0 = arrayDI100(0) - (arrayDI100(0) - arrayDI200(0)) * DIinterp
                    ai1 = arrayDI100(1) - (arrayDI100(1) - arrayDI200(1)) * DIinterp
                    interp = (GrossWeight - 16) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI100(1) - (arrayDI100(1) - arrayDI200(1)) * DIinterp
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI100(1) - (arrayDI100(1) - arrayDI200(1)) * DIinterp
                    ai1 = arrayDI100(2) - (arrayDI100(2) - arrayDI200(2)) * DIinterp
                    interp = (GrossWeight - 20) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = arrayDI100(2) - (arrayDI100(2) - arrayDI200(2)) * DIinterp
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI100(2) - (arrayDI100(2) - arrayDI200(2)) * DIinterp
                    ai1 = arrayDI100(3) - (arrayDI100(3) - arrayDI200(3)) * DIinterp
                    interp = (GrossWeight - 24) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI100(3) - (arrayDI100(3) - arrayDI200(3)) * DIinterp
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ' Weight 30000 and DragIndex 150: ai0 = 39600 - (39600 - 35100) * 0.5 = 37350
                    ' and ai1 = 36900 - (36900 - 32100) * 0.5 = 34500, giving 37350 - 2850 * 0.5 =
                    ' 35925.
                    ai0 = arrayDI100(3) - (arrayDI100(3) - arrayDI200(3)) * DIinterp
                    ai1 = arrayDI100(4) - (arrayDI100(4) - arrayDI200(4)) * DIinterp
                    interp = (GrossWeight - 28) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI100(4) - (arrayDI100(4) - arrayDI200(4)) * DIinterp
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI100(4) - (arrayDI100(4) - arrayDI200(4)) * DIinterp
                    ai1 = arrayDI100(5) - (arrayDI100(5) - arrayDI200(5)) * DIinterp
                    interp = (GrossWeight - 32) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI100(5) - (arrayDI100(5) - arrayDI200(5)) * DIinterp
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI100(5) - (arrayDI100(5) - arrayDI200(5)) * DIinterp
                    ai1 = arrayDI100(6) - (arrayDI100(6) - arrayDI200(6)) * DIinterp
                    interp = (GrossWeight - 36) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = arrayDI100(6) - (arrayDI100(6) - arrayDI200(6)) * DIinterp
                End If
            ElseIf DragIndex = 200 Then
                If GrossWeight = 16 Then
                    Altitude = arrayDI200(0)
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    interp = (GrossWeight - 16) / 4
                    Altitude = arrayDI200(0) - (arrayDI200(0) - arrayDI200(1)) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI200(1)
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    interp = (GrossWeight - 20) / 4
                    ' Weight 21000 gives interp = (21 - 20) / 4 = 0.25, so 42300 - (42300 - 38400)
                    ' * 0.25 = 42300 - 975 = 41325.
                    Altitude = arrayDI200(1) - (arrayDI200(1) - arrayDI200(2)) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = arrayDI200(2)
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    interp = (GrossWeight - 24) / 4
                    Altitude = arrayDI200(2) - (arrayDI200(2) - arrayDI200(3)) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI200(3)
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    interp = (GrossWeight - 28) / 4
                    Altitude = arrayDI200(3) - (arrayDI200(3) - arrayDI200(4)) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI200(4)
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    interp = (GrossWeight - 32) / 4
                    Altitude = arrayDI200(4) - (arrayDI200(4) - arrayDI200(5)) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI200(5)
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    interp = (GrossWeight - 36) / 4
                    Altitude = arrayDI200(5) - (arrayDI200(5) - arrayDI200(6)) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = arrayDI200(6)
                End If
            ElseIf DragIndex > 200 And DragIndex < 300 Then
                Dim DIinterp As Double
                ' Measured from 200, so DragIndex 250 gives 0.5 of the way from arrayDI200 to
                ' arrayDI300.
                DIinterp = (DragIndex - 200) / 100
                If GrossWeight = 16 Then
                    Altitude = arrayDI200(0) - (arrayDI200(0) - arrayDI300(0)) * DIinterp
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI200(0) - (arrayDI200(0) - arrayDI300(0)) * DIinterp
                    ai1 = arrayDI200(1) - (arrayDI200(1) - arrayDI300(1)) * DIinterp
                    interp = (GrossWeight - 16) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI200(1) - (arrayDI200(1) - arrayDI300(1)) * DIinterp
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI200(1) - (arrayDI200(1) - arrayDI300(1)) * DIinterp
                    ai1 = arrayDI200(2) - (arrayDI200(2) - arrayDI300(2)) * DIinterp
                    interp = (GrossWeight - 20) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 24 Then
                    ' Weight 24000 and DragIndex 250: 38400 - (38400 - 35000) * 0.5 = 36700.
                    Altitude = arrayDI200(2) - (arrayDI200(2) - arrayDI300(2)) * DIinterp
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI200(2) - (arrayDI200(2) - arrayDI300(2)) * DIinterp
                    ai1 = arrayDI200(3) - (arrayDI200(3) - arrayDI300(3)) * DIinterp
                    interp = (GrossWeight - 24) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI200(3) - (arrayDI200(3) - arrayDI300(3)) * DIinterp
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI200(3) - (arrayDI200(3) - arrayDI300(3)) * DIinterp
                    ai1 = arrayDI200(4) - (arrayDI200(4) - arrayDI300(4)) * DIinterp
                    interp = (GrossWeight - 28) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI200(4) - (arrayDI200(4) - arrayDI300(4)) * DIinterp
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI200(4) - (arrayDI200(4) - arrayDI300(4)) * DIinterp
                    ai1 = arrayDI200(5) - (arrayDI200(5) - arrayDI300(5)) * DIinterp
                    interp = (GrossWeight - 32) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI200(5) - (arrayDI200(5) - arrayDI300(5)) * DIinterp
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI200(5) - (arrayDI200(5) - arrayDI300(5)) * DIinterp
                    ai1 = arrayDI200(6) - (arrayDI200(6) - arrayDI300(6)) * DIinterp
                    interp = (GrossWeight - 36) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = arrayDI200(6) - (arrayDI200(6) - arrayDI300(6)) * DIinterp
                End If
            ElseIf DragIndex = 300 Then
                If GrossWeight = 16 Then
                    Altitude = arrayDI300(0)
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    interp = (GrossWeight - 16) / 4
                    Altitude = arrayDI300(0) - (arrayDI300(0) - arrayDI300(1)) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI300(1)
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    interp = (GrossWeight - 20) / 4
                    Altitude = arrayDI300(1) - (arrayDI300(1) - arrayDI300(2)) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = arrayDI300(2)
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    interp = (GrossWeight - 24) / 4
                    Altitude = arrayDI300(2) - (arrayDI300(2) - arrayDI300(3)) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI300(3)
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    interp = (GrossWeight - 28) / 4
                    Altitude = arrayDI300(3) - (arrayDI300(3) - arrayDI300(4)) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI300(4)
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    interp = (GrossWeight - 32) / 4
                    ' Weight 34000 gives interp = 0.5, so 29000 - (29000 - 26400) * 0.5 = 27700.
                    Altitude = arrayDI300(4) - (arrayDI300(4) - arrayDI300(5)) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI300(5)
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    interp = (GrossWeight - 36) / 4
                    Altitude = arrayDI300(5) - (arrayDI300(5) - arrayDI300(6)) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = arrayDI300(6)
                End If
            ElseIf DragIndex > 300 And DragIndex < 400 Then
                Dim DIinterp As Double
                ' Measured from 300, so DragIndex 350 gives 0.5 of the way from arrayDI300 to
                ' arrayDI400. No band is measured beyond 400, so larger drag indexes match nothing
                ' and leave Altitude at 0.
                DIinterp = (DragIndex - 300) / 100
                If GrossWeight = 16 Then
                    Altitude = arrayDI300(0) - (arrayDI300(0) - arrayDI400(0)) * DIinterp
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI300(0) - (arrayDI300(0) - arrayDI400(0)) * DIinterp
                    ai1 = arrayDI300(1) - (arrayDI300(1) - arrayDI400(1)) * DIinterp
                    interp = (GrossWeight - 16) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI300(1) - (arrayDI300(1) - arrayDI400(1)) * DIinterp
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI300(1) - (arrayDI300(1) - arrayDI400(1)) * DIinterp
                    ai1 = arrayDI300(2) - (arrayDI300(2) - arrayDI400(2)) * DIinterp
                    interp = (GrossWeight - 20) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = arrayDI300(2) - (arrayDI300(2) - arrayDI400(2)) * DIinterp
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI300(2) - (arrayDI300(2) - arrayDI400(2)) * DIinterp
                    ai1 = arrayDI300(3) - (arrayDI300(3) - arrayDI400(3)) * DIinterp
                    interp = (GrossWeight - 24) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI300(3) - (arrayDI300(3) - arrayDI400(3)) * DIinterp
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI300(3) - (arrayDI300(3) - arrayDI400(3)) * DIinterp
                    ai1 = arrayDI300(4) - (arrayDI300(4) - arrayDI400(4)) * DIinterp
                    interp = (GrossWeight - 28) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI300(4) - (arrayDI300(4) - arrayDI400(4)) * DIinterp
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI300(4) - (arrayDI300(4) - arrayDI400(4)) * DIinterp
                    ai1 = arrayDI300(5) - (arrayDI300(5) - arrayDI400(5)) * DIinterp
                    interp = (GrossWeight - 32) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI300(5) - (arrayDI300(5) - arrayDI400(5)) * DIinterp
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    Dim ai0 As Double
                    Dim ai1 As Double
                    ai0 = arrayDI300(5) - (arrayDI300(5) - arrayDI400(5)) * DIinterp
                    ai1 = arrayDI300(6) - (arrayDI300(6) - arrayDI400(6)) * DIinterp
                    interp = (GrossWeight - 36) / 4
                    Altitude = ai0 - (ai0 - ai1) * interp
                ElseIf GrossWeight = 40 Then
                    ' Weight 40000 and DragIndex 350: 24000 - (24000 - 22000) * 0.5 = 23000.
                    Altitude = arrayDI300(6) - (arrayDI300(6) - arrayDI400(6)) * DIinterp
                End If
            ElseIf DragIndex = 400 Then
                If GrossWeight = 16 Then
                    Altitude = arrayDI400(0)
                ElseIf GrossWeight > 16 And GrossWeight < 20 Then
                    interp = (GrossWeight - 16) / 4
                    Altitude = arrayDI400(0) - (arrayDI400(0) - arrayDI400(1)) * interp
                ElseIf GrossWeight = 20 Then
                    Altitude = arrayDI400(1)
                ElseIf GrossWeight > 20 And GrossWeight < 24 Then
                    interp = (GrossWeight - 20) / 4
                    Altitude = arrayDI400(1) - (arrayDI400(1) - arrayDI400(2)) * interp
                ElseIf GrossWeight = 24 Then
                    Altitude = arrayDI400(2)
                ElseIf GrossWeight > 24 And GrossWeight < 28 Then
                    interp = (GrossWeight - 24) / 4
                    Altitude = arrayDI400(2) - (arrayDI400(2) - arrayDI400(3)) * interp
                ElseIf GrossWeight = 28 Then
                    Altitude = arrayDI400(3)
                ElseIf GrossWeight > 28 And GrossWeight < 32 Then
                    interp = (GrossWeight - 28) / 4
                    Altitude = arrayDI400(3) - (arrayDI400(3) - arrayDI400(4)) * interp
                ElseIf GrossWeight = 32 Then
                    Altitude = arrayDI400(4)
                ElseIf GrossWeight > 32 And GrossWeight < 36 Then
                    interp = (GrossWeight - 32) / 4
                    Altitude = arrayDI400(4) - (arrayDI400(4) - arrayDI400(5)) * interp
                ElseIf GrossWeight = 36 Then
                    Altitude = arrayDI400(5)
                ElseIf GrossWeight > 36 And GrossWeight < 40 Then
                    interp = (GrossWeight - 36) / 4
                    ' Weight 38000 gives interp = 0.5, so 23800 - (23800 - 22000) * 0.5 = 22900.
                    Altitude = arrayDI400(5) - (arrayDI400(5) - arrayDI400(6)) * interp
                ElseIf GrossWeight = 40 Then
                    Altitude = arrayDI400(6)
                End If
            End If
        End If

        ' Assigning to the function name sets the return value. Altitude is already an Integer, so
        ' no further rounding happens here.
        CruiseCeiling = Altitude
    End Function
    '   ######  ##          ####     ##      ##  ######   ######  ##      ## #### ####
    '  ##    ## ##           ##      ###  ###  ##    ## ##    ## ###  ###  ##  ####
    '  ##       ##           ##      #### ####  ##       ##    ## #### ####  ##  ####
    '  ##       ##           ##      ## ### ##  ##       ##    ## ## ### ##  ##  ####
    '  ##       ##           ##      ##     ##  ##       ##    ## ##     ##        ##
    '  ##    ## ##           ##      ##     ##  ##    ## ##    ## ##     ##  ##  ####
    '   ######  ########  ########  ##     ##   ######   ######  ##     ## #### ####
    Public Function ClimbScheduleMIL(ByVal DragIndex As Integer) As String
        ' Chooses a fixed schedule string from bands of drag index, each closed at its upper end:
        ' 0 to 50, 51 to 150, 151 to 250, 251 to 350, and 351 to 450. The parameter is an Integer,
        ' so with Option Strict Off a fractional drag index from a caller is rounded before
        ' banding. For example, 150 returns "400/0.85" and 151 returns "350/0.80".
        If DragIndex = 0 Then
            ' Zero gets its own test but returns the same string as the 1 to 50 band. The band
            ' below would also catch it if its lower bound were made inclusive.
            ClimbScheduleMIL = "450/0.88"
        ElseIf DragIndex > 0 And DragIndex <= 50 Then
            ClimbScheduleMIL = "450/0.88"
        ElseIf DragIndex > 50 And DragIndex <= 150 Then
            ' Centered on drag index 100, covering 51 through 150. A caller holding 50.6 in a
            ' Double would have it rounded to 51 and land here.
            ClimbScheduleMIL = "400/0.85"
        ElseIf DragIndex > 150 And DragIndex <= 250 Then
            ClimbScheduleMIL = "350/0.80"
        ElseIf DragIndex > 250 And DragIndex <= 350 Then
            ClimbScheduleMIL = "300/0.72"
        ElseIf DragIndex > 350 And DragIndex <= 450 Then
            ' Covers 351 through 450. The branch after it returns the same string, so every drag
            ' index from 351 upward gives one schedule.
            ClimbScheduleMIL = "325/0.65"
        ElseIf DragIndex > 450 Then
            ' A drag index above 450 takes the schedule of the highest band.
            ClimbScheduleMIL = "325/0.65"
        Else
            ' A negative drag index falls through to the same schedule as the 51 to 150 band.
            ClimbScheduleMIL = "400/0.85"
        End If
    End Function
    ''' <summary>
    ''' Uses the same band edges as ClimbScheduleMIL but returns its own strings. Both functions
    ''' split their result at the same drag index values, so a caller can pair the two results for
    ''' the same input. For example, 250 returns "525/0.90" here and 251 returns "500/0.85".
    ''' </summary>
    Public Function ClimbScheduleAB(ByVal DragIndex As Integer) As String
        ' Zero and the 1 to 50 band return the same string, just as in ClimbScheduleMIL.
        If DragIndex = 0 Then
            ClimbScheduleAB = "575/0.90"
        ElseIf DragIndex > 0 And DragIndex <= 50 Then
            ClimbScheduleAB = "575/0.90"
        ElseIf DragIndex > 50 And DragIndex <= 150 Then
            ' Covers 51 through 150. A negative drag index also ends with this same string through
            ' the final Else branch.
            ClimbScheduleAB = "550/0.90"
        ElseIf DragIndex > 150 And DragIndex <= 250 Then
            ClimbScheduleAB = "525/0.90"
        ElseIf DragIndex > 250 And DragIndex <= 350 Then
            ClimbScheduleAB = "500/0.85"
        ElseIf DragIndex > 350 And DragIndex <= 450 Then
            ' Covers 351 through 450. The following branch repeats this string for every larger
            ' drag index, so the result stops changing above 350.
            ClimbScheduleAB = "475/0.82"
        ElseIf DragIndex > 450 Then
            ' A drag index above 450 takes the schedule of the highest band.
            ClimbScheduleAB = "475/0.82"
        Else
            ' A negative drag index falls through to the same schedule as the 51 to 150 band.
            ClimbScheduleAB = "550/0.90"
        End If
    End Function
End Class
