Option Strict Off
Option Explicit On

Partial Public Class clsPW200

    '**************************************************************
    'UNCLASSIFIED
    'BMS OPTCRUIS.PAS 4.34
    'Determines Optimum cruise altitude
    'Requires inputs of gross weight and drag index
    '**************************************************************
    Public Function OptCruise(ByVal DragIndex As Double, ByVal GrossWeight As Double) As Double

        ' From here on, weight is in thousands. The table breakpoints are 16, 20, 24, 28, 32, 36
        ' and 40, so table index i stands for 16 + 4*i. A weight below 16000 or above 40000
        ' matches no branch and gives 0.
        GrossWeight = GrossWeight / 1000
        'tables of weight to alt for different drag indices
        Dim OPTALT0(6) As Integer
        ' Each array declared with upper bound 6 holds seven Integer entries, one per weight
        ' breakpoint. Every branch below indexes these arrays by fixed positions 0 to 6, so adding
        ' a breakpoint means resizing all five tables and adding branches in every drag case.
        Dim OPTALT25(6) As Integer
        Dim OPTALT75(6) As Integer
        Dim OPTALT150(6) As Integer
        ' OPTALT400 is the last drag row. Nothing lies beyond it to blend toward, which is why the
        ' drag cases stop at exactly 400.
        Dim OPTALT400(6) As Integer

        ' Within this row the altitudes fall as the index rises, so a heavier weight gives a lower
        ' altitude. Index 0 (16 thousand) gives 50000 and index 6 (40 thousand) gives 30500.
        OPTALT0(0) = 50000
        OPTALT0(1) = 45800
        OPTALT0(2) = 42300
        OPTALT0(3) = 38900
        OPTALT0(4) = 35900
        OPTALT0(5) = 33000
        OPTALT0(6) = 30500

        ' Every entry in this row is below the matching drag-0 entry. So at a fixed weight, the
        ' result falls as drag index moves from 0 toward 100.
        OPTALT25(0) = 49000
        OPTALT25(1) = 44600
        OPTALT25(2) = 40900
        OPTALT25(3) = 37500
        OPTALT25(4) = 34500
        OPTALT25(5) = 31500
        OPTALT25(6) = 29000

        ' Every entry here is below the matching OPTALT25 entry. Index 0 is 47000 against 49000,
        ' and index 6 is 26500 against 29000.
        OPTALT75(0) = 47000
        OPTALT75(1) = 42800
        OPTALT75(2) = 38900
        OPTALT75(3) = 35500
        OPTALT75(4) = 32300
        OPTALT75(5) = 29400
        OPTALT75(6) = 26500

        ' Index 0 equals OPTALT75(0) at 47000. So at 16 thousand the result stays at 47000 for
        ' every drag index from 200 to 300.
        OPTALT150(0) = 47000
        OPTALT150(1) = 39400
        OPTALT150(2) = 35600
        OPTALT150(3) = 32400
        OPTALT150(4) = 29500
        OPTALT150(5) = 26600
        OPTALT150(6) = 24000

        ' This row holds the smallest entry of any table, 20500 at index 6. That is the lowest
        ' altitude the function can return apart from the out-of-range 0.
        OPTALT400(0) = 41000
        OPTALT400(1) = 36800
        OPTALT400(2) = 33000
        OPTALT400(3) = 29800
        OPTALT400(4) = 26500
        OPTALT400(5) = 23400
        OPTALT400(6) = 20500

        'perform bilinear(2d) interpolation



        Dim T1, T2, XINTERP, XFACTOR, XDEL As Double

        ' Drag index is matched against the breakpoints 0, 100, 200, 300 and 400, which use
        ' OPTALT0, OPTALT25, OPTALT75, OPTALT150 and OPTALT400 in that order. A drag index below
        ' 0, above 400, or NaN runs no branch, so the result is 0.
        If DragIndex = 0 Then
            ' The scaled weight is compared as an exact Double, so only an input that divides to
            ' exactly 16 takes this branch. An input of 15999.9 becomes 15.9999, falls below every
            ' range, and returns 0.
            If GrossWeight = 16 Then
                XINTERP = OPTALT0(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                ' XINTERP briefly holds the fraction across the 4-thousand weight band before it
                ' is overwritten with the altitude. A weight of 18000 at drag index 0 gives 0.5,
                ' then 50000 - 4200*0.5 = 47900.
                XINTERP = (GrossWeight - 16) / 4
                XINTERP = OPTALT0(0) - (OPTALT0(0) - OPTALT0(1)) * XINTERP
            ElseIf GrossWeight = 20 Then
                XINTERP = OPTALT0(1)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                ' This is the same two-step pattern one band up. A weight of 22000 gives 0.5, then
                ' 45800 - 3500*0.5 = 44050. That is 440.5 hundreds, which rounds to the even 440,
                ' so the result is 44000.
                XINTERP = (GrossWeight - 20) / 4
                XINTERP = OPTALT0(1) - (OPTALT0(1) - OPTALT0(2)) * XINTERP
            ElseIf GrossWeight = 24 Then
                XINTERP = OPTALT0(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XINTERP = (GrossWeight - 24) / 4
                ' A weight of 26000 gives 0.5, then 42300 - 3400*0.5 = 40600. This already sits on
                ' a hundred, so rounding leaves it unchanged.
                XINTERP = OPTALT0(2) - (OPTALT0(2) - OPTALT0(3)) * XINTERP
            ElseIf GrossWeight = 28 Then
                XINTERP = OPTALT0(3)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XINTERP = (GrossWeight - 28) / 4
                XINTERP = OPTALT0(3) - (OPTALT0(3) - OPTALT0(4)) * XINTERP
            ElseIf GrossWeight = 32 Then
                XINTERP = OPTALT0(4)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XINTERP = (GrossWeight - 32) / 4
                ' A weight of 34000 gives 0.5, then 35900 - 2900*0.5 = 34450. That is 344.5
                ' hundreds, which goes to the even 344, giving 34400.
                XINTERP = OPTALT0(4) - (OPTALT0(4) - OPTALT0(5)) * XINTERP
            ElseIf GrossWeight = 36 Then
                XINTERP = OPTALT0(5)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XINTERP = (GrossWeight - 36) / 4
                ' A weight of 38000 gives 0.5, then 33000 - 2500*0.5 = 31750. That is 317.5
                ' hundreds, which goes to the even 318, giving 31800.
                XINTERP = OPTALT0(5) - (OPTALT0(5) - OPTALT0(6)) * XINTERP
            ElseIf GrossWeight = 40 Then
                ' Forty thousand is the last breakpoint. A heavier weight leaves XINTERP at its
                ' starting 0.
                XINTERP = OPTALT0(6)
            End If
        ElseIf (DragIndex > 0 And DragIndex < 100) Then
            ' XDEL is the fraction of the way across the 100-wide drag band, from 0 up to but not
            ' including 1.
            XDEL = (DragIndex - 0) / 100
            ' At an exact weight breakpoint only the drag blend is needed. It yields the same
            ' value the neighbouring band formulas reach at their ends, so the result stays
            ' continuous across weight breakpoints.
            If GrossWeight = 16 Then
                ' At a weight breakpoint, T1 and T2 are the two drag rows at one weight. In the
                ' band branches they are blended values at two weights instead.
                T1 = OPTALT0(0)
                T2 = OPTALT25(0)
                ' With drag index 50 at 16000, XDEL is 0.5, so 50000 - 1000*0.5 = 49500.
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                ' The bilinear order is: first blend the two drag tables at the lower and upper
                ' weight breakpoints (T1 and T2), then blend those two results along weight. With
                ' drag index 50 and gross weight 18000, XDEL is 0.5 and XFACTOR is 0.5. T1 = 50000
                ' - 1000*0.5 = 49500 and T2 = 45800 - 1200*0.5 = 45200. XINTERP = 49500 - 4300*0.5
                ' = 47350, which rounds to 47400.
                XFACTOR = (GrossWeight - 16) / 4
                T1 = OPTALT0(0) - (OPTALT0(0) - OPTALT25(0)) * XDEL
                T2 = OPTALT0(1) - (OPTALT0(1) - OPTALT25(1)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 20 Then
                T1 = OPTALT0(1)
                T2 = OPTALT25(1)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                ' With drag index 50 and weight 22000, T1 = 45800 - 1200*0.5 = 45200 and T2 =
                ' 42300 - 1400*0.5 = 41600. XINTERP = 45200 - 3600*0.5 = 43400.
                XFACTOR = (GrossWeight - 20) / 4
                T1 = OPTALT0(1) - (OPTALT0(1) - OPTALT25(1)) * XDEL
                T2 = OPTALT0(2) - (OPTALT0(2) - OPTALT25(2)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 24 Then
                T1 = OPTALT0(2)
                T2 = OPTALT25(2)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                ' Only the weight base and the table indices change from band to band. The XDEL
                ' computed once above is shared by both T1 and T2.
                XFACTOR = (GrossWeight - 24) / 4
                T1 = OPTALT0(2) - (OPTALT0(2) - OPTALT25(2)) * XDEL
                T2 = OPTALT0(3) - (OPTALT0(3) - OPTALT25(3)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 28 Then
                T1 = OPTALT0(3)
                T2 = OPTALT25(3)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                ' With drag index 25 and weight 30000, XDEL is 0.25 and XFACTOR is 0.5. T1 = 38900
                ' - 1400*0.25 = 38550 and T2 = 35900 - 1400*0.25 = 35550, so XINTERP = 38550 -
                ' 3000*0.5 = 37050, which rounds to the even 370 hundreds, 37000.
                XFACTOR = (GrossWeight - 28) / 4
                T1 = OPTALT0(3) - (OPTALT0(3) - OPTALT25(3)) * XDEL
                T2 = OPTALT0(4) - (OPTALT0(4) - OPTALT25(4)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 32 Then
                T1 = OPTALT0(4)
                T2 = OPTALT25(4)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XFACTOR = (GrossWeight - 32) / 4
                T1 = OPTALT0(4) - (OPTALT0(4) - OPTALT25(4)) * XDEL
                T2 = OPTALT0(5) - (OPTALT0(5) - OPTALT25(5)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 36 Then
                T1 = OPTALT0(5)
                T2 = OPTALT25(5)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                ' The last band pairs index 5 with index 6. T2 always reads the upper weight
                ' breakpoint of the band.
                XFACTOR = (GrossWeight - 36) / 4
                T1 = OPTALT0(5) - (OPTALT0(5) - OPTALT25(5)) * XDEL
                T2 = OPTALT0(6) - (OPTALT0(6) - OPTALT25(6)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 40 Then
                T1 = OPTALT0(6)
                T2 = OPTALT25(6)
                ' At 40000 with drag index 50, 30500 - 1500*0.5 = 29750. That is 297.5 hundreds,
                ' which goes to the even 298, giving 29800.
                XINTERP = T1 - ((T1 - T2) * XDEL)
            End If

        ElseIf DragIndex = 100 Then
            ' A drag index of exactly 100 reads OPTALT25 alone. The bands on either side reach
            ' this same row at XDEL 1 and XDEL 0, so the result stays continuous across drag
            ' breakpoints.
            If GrossWeight = 16 Then
                XINTERP = OPTALT25(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XINTERP = (GrossWeight - 16) / 4
                ' A weight of 18000 at drag index 100 gives 0.5, then 49000 - 4400*0.5 = 46800.
                XINTERP = OPTALT25(0) - (OPTALT25(0) - OPTALT25(1)) * XINTERP
            ElseIf GrossWeight = 20 Then
                XINTERP = OPTALT25(1)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XINTERP = (GrossWeight - 20) / 4
                XINTERP = OPTALT25(1) - (OPTALT25(1) - OPTALT25(2)) * XINTERP
            ElseIf GrossWeight = 24 Then
                XINTERP = OPTALT25(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XINTERP = (GrossWeight - 24) / 4
                XINTERP = OPTALT25(2) - (OPTALT25(2) - OPTALT25(3)) * XINTERP
            ElseIf GrossWeight = 28 Then
                XINTERP = OPTALT25(3)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XINTERP = (GrossWeight - 28) / 4
                XINTERP = OPTALT25(3) - (OPTALT25(3) - OPTALT25(4)) * XINTERP
            ElseIf GrossWeight = 32 Then
                XINTERP = OPTALT25(4)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XINTERP = (GrossWeight - 32) / 4
                XINTERP = OPTALT25(4) - (OPTALT25(4) - OPTALT25(5)) * XINTERP
            ElseIf GrossWeight = 36 Then
                XINTERP = OPTALT25(5)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XINTERP = (GrossWeight - 36) / 4
                XINTERP = OPTALT25(5) - (OPTALT25(5) - OPTALT25(6)) * XINTERP
            ElseIf GrossWeight = 40 Then
                ' At 40000 and drag index 100, the result is 29000 with no blending.
                XINTERP = OPTALT25(6)
            End If
        ElseIf (DragIndex > 100 And DragIndex < 200) Then
            ' For example, drag index 150 gives XDEL 0.5, so each weight row lands halfway between
            ' OPTALT25 and OPTALT75.
            XDEL = (DragIndex - 100) / 100
            ' At 16000 with drag index 150, T1 = 49000 and T2 = 47000, so XINTERP = 49000 -
            ' 2000*0.5 = 48000.
            If GrossWeight = 16 Then
                T1 = OPTALT25(0)
                T2 = OPTALT75(0)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XFACTOR = (GrossWeight - 16) / 4
                ' With drag index 150 and weight 18000, T1 = 49000 - 2000*0.5 = 48000 and T2 =
                ' 44600 - 1800*0.5 = 43700. XINTERP = 48000 - 4300*0.5 = 45850. That is 458.5
                ' hundreds, which rounds to the even 458, giving 45800.
                T1 = OPTALT25(0) - (OPTALT25(0) - OPTALT75(0)) * XDEL
                T2 = OPTALT25(1) - (OPTALT25(1) - OPTALT75(1)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 20 Then
                T1 = OPTALT25(1)
                T2 = OPTALT75(1)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XFACTOR = (GrossWeight - 20) / 4
                T1 = OPTALT25(1) - (OPTALT25(1) - OPTALT75(1)) * XDEL
                T2 = OPTALT25(2) - (OPTALT25(2) - OPTALT75(2)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 24 Then
                T1 = OPTALT25(2)
                T2 = OPTALT75(2)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                ' The bands for drag 100 to 200 reuse the structure of the band for 0 to 100,
                ' shifted one table pair up, from OPTALT0/OPTALT25 to OPTALT25/OPTALT75.
                XFACTOR = (GrossWeight - 24) / 4
                T1 = OPTALT25(2) - (OPTALT25(2) - OPTALT75(2)) * XDEL
                T2 = OPTALT25(3) - (OPTALT25(3) - OPTALT75(3)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 28 Then
                T1 = OPTALT25(3)
                T2 = OPTALT75(3)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XFACTOR = (GrossWeight - 28) / 4
                T1 = OPTALT25(3) - (OPTALT25(3) - OPTALT75(3)) * XDEL
                T2 = OPTALT25(4) - (OPTALT25(4) - OPTALT75(4)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 32 Then
                T1 = OPTALT25(4)
                T2 = OPTALT75(4)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XFACTOR = (GrossWeight - 32) / 4
                T1 = OPTALT25(4) - (OPTALT25(4) - OPTALT75(4)) * XDEL
                T2 = OPTALT25(5) - (OPTALT25(5) - OPTALT75(5)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 36 Then
                T1 = OPTALT25(5)
                T2 = OPTALT75(5)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XFACTOR = (GrossWeight - 36) / 4
                T1 = OPTALT25(5) - (OPTALT25(5) - OPTALT75(5)) * XDEL
                T2 = OPTALT25(6) - (OPTALT25(6) - OPTALT75(6)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 40 Then
                T1 = OPTALT25(6)
                T2 = OPTALT75(6)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            End If
        ElseIf DragIndex = 200 Then
            ' A drag index of exactly 200 reads OPTALT75 alone. The 100 to 200 band reaches it at
            ' XDEL 1, and the 200 to 300 band starts from it at XDEL 0.
            If GrossWeight = 16 Then
                XINTERP = OPTALT75(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XINTERP = (GrossWeight - 16) / 4
                ' A weight of 18000 at drag index 200 gives 0.5, then 47000 - 4200*0.5 = 44900.
                XINTERP = OPTALT75(0) - (OPTALT75(0) - OPTALT75(1)) * XINTERP
            ElseIf GrossWeight = 20 Then
                XINTERP = OPTALT75(1)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XINTERP = (GrossWeight - 20) / 4
                XINTERP = OPTALT75(1) - (OPTALT75(1) - OPTALT75(2)) * XINTERP
            ElseIf GrossWeight = 24 Then
                XINTERP = OPTALT75(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XINTERP = (GrossWeight - 24) / 4
                XINTERP = OPTALT75(2) - (OPTALT75(2) - OPTALT75(3)) * XINTERP
            ElseIf GrossWeight = 28 Then
                XINTERP = OPTALT75(3)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XINTERP = (GrossWeight - 28) / 4
                XINTERP = OPTALT75(3) - (OPTALT75(3) - OPTALT75(4)) * XINTERP
            ElseIf GrossWeight = 32 Then
                XINTERP = OPTALT75(4)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XINTERP = (GrossWeight - 32) / 4
                XINTERP = OPTALT75(4) - (OPTALT75(4) - OPTALT75(5)) * XINTERP
            ElseIf GrossWeight = 36 Then
                XINTERP = OPTALT75(5)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XINTERP = (GrossWeight - 36) / 4
                XINTERP = OPTALT75(5) - (OPTALT75(5) - OPTALT75(6)) * XINTERP
            ElseIf GrossWeight = 40 Then
                XINTERP = OPTALT75(6)
            End If
        ElseIf (DragIndex > 200 And DragIndex < 300) Then
            ' Drag index 250 gives XDEL 0.5, halfway between OPTALT75 and OPTALT150.
            XDEL = (DragIndex - 200) / 100
            If GrossWeight = 16 Then
                ' Because OPTALT75(0) and OPTALT150(0) are both 47000, T1 - T2 is 0 here, and the
                ' result is 47000 whatever XDEL is.
                T1 = OPTALT75(0)
                T2 = OPTALT150(0)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XFACTOR = (GrossWeight - 16) / 4
                ' With drag index 250 and weight 18000, T1 = 47000 - 0*0.5 = 47000 and T2 = 42800
                ' - 3400*0.5 = 41100. XINTERP = 47000 - 5900*0.5 = 44050, which rounds to the even
                ' 440 hundreds, giving 44000.
                T1 = OPTALT75(0) - (OPTALT75(0) - OPTALT150(0)) * XDEL
                T2 = OPTALT75(1) - (OPTALT75(1) - OPTALT150(1)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 20 Then
                T1 = OPTALT75(1)
                T2 = OPTALT150(1)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XFACTOR = (GrossWeight - 20) / 4
                T1 = OPTALT75(1) - (OPTALT75(1) - OPTALT150(1)) * XDEL
                T2 = OPTALT75(2) - (OPTALT75(2) - OPTALT150(2)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 24 Then
                T1 = OPTALT75(2)
                T2 = OPTALT150(2)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XFACTOR = (GrossWeight - 24) / 4
                T1 = OPTALT75(2) - (OPTALT75(2) - OPTALT150(2)) * XDEL
                T2 = OPTALT75(3) - (OPTALT75(3) - OPTALT150(3)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 28 Then
                T1 = OPTALT75(3)
                T2 = OPTALT150(3)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XFACTOR = (GrossWeight - 28) / 4
                T1 = OPTALT75(3) - (OPTALT75(3) - OPTALT150(3)) * XDEL
                T2 = OPTALT75(4) - (OPTALT75(4) - OPTALT150(4)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 32 Then
                T1 = OPTALT75(4)
                T2 = OPTALT150(4)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XFACTOR = (GrossWeight - 32) / 4
                T1 = OPTALT75(4) - (OPTALT75(4) - OPTALT150(4)) * XDEL
                T2 = OPTALT75(5) - (OPTALT75(5) - OPTALT150(5)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 36 Then
                T1 = OPTALT75(5)
                T2 = OPTALT150(5)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XFACTOR = (GrossWeight - 36) / 4
                T1 = OPTALT75(5) - (OPTALT75(5) - OPTALT150(5)) * XDEL
                T2 = OPTALT75(6) - (OPTALT75(6) - OPTALT150(6)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 40 Then
                T1 = OPTALT75(6)
                T2 = OPTALT150(6)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            End If
        ElseIf DragIndex = 300 Then
            ' A drag index of exactly 300 reads OPTALT150 alone. Both neighbouring bands meet it
            ' at their ends.
            If GrossWeight = 16 Then
                XINTERP = OPTALT150(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XINTERP = (GrossWeight - 16) / 4
                ' A weight of 18000 gives 0.5, then 47000 - 7600*0.5 = 43200. This first band
                ' falls 7600 feet, while the next band falls only 3800, from 39400 to 35600.
                XINTERP = OPTALT150(0) - (OPTALT150(0) - OPTALT150(1)) * XINTERP
            ElseIf GrossWeight = 20 Then
                XINTERP = OPTALT150(1)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XINTERP = (GrossWeight - 20) / 4
                XINTERP = OPTALT150(1) - (OPTALT150(1) - OPTALT150(2)) * XINTERP
            ElseIf GrossWeight = 24 Then
                XINTERP = OPTALT150(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XINTERP = (GrossWeight - 24) / 4
                XINTERP = OPTALT150(2) - (OPTALT150(2) - OPTALT150(3)) * XINTERP
            ElseIf GrossWeight = 28 Then
                XINTERP = OPTALT150(3)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XINTERP = (GrossWeight - 28) / 4
                XINTERP = OPTALT150(3) - (OPTALT150(3) - OPTALT150(4)) * XINTERP
            ElseIf GrossWeight = 32 Then
                XINTERP = OPTALT150(4)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XINTERP = (GrossWeight - 32) / 4
                XINTERP = OPTALT150(4) - (OPTALT150(4) - OPTALT150(5)) * XINTERP
            ElseIf GrossWeight = 36 Then
                XINTERP = OPTALT150(5)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XINTERP = (GrossWeight - 36) / 4
                XINTERP = OPTALT150(5) - (OPTALT150(5) - OPTALT150(6)) * XINTERP
            ElseIf GrossWeight = 40 Then
                XINTERP = OPTALT150(6)
            End If
        ElseIf (DragIndex > 300 And DragIndex < 400) Then
            ' Drag index 350 gives XDEL 0.5, halfway between OPTALT150 and OPTALT400.
            XDEL = (DragIndex - 300) / 100
            If GrossWeight = 16 Then
                ' At 16000 with drag index 350, 47000 - 6000*0.5 = 44000.
                T1 = OPTALT150(0)
                T2 = OPTALT400(0)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XFACTOR = (GrossWeight - 16) / 4
                ' With drag index 350 and weight 18000, T1 = 44000 and T2 = 39400 - 2600*0.5 =
                ' 38100. XINTERP = 44000 - 5900*0.5 = 41050. That is 410.5 hundreds, which goes to
                ' the even 410, giving 41000.
                T1 = OPTALT150(0) - (OPTALT150(0) - OPTALT400(0)) * XDEL
                T2 = OPTALT150(1) - (OPTALT150(1) - OPTALT400(1)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 20 Then
                T1 = OPTALT150(1)
                T2 = OPTALT400(1)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XFACTOR = (GrossWeight - 20) / 4
                T1 = OPTALT150(1) - (OPTALT150(1) - OPTALT400(1)) * XDEL
                T2 = OPTALT150(2) - (OPTALT150(2) - OPTALT400(2)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 24 Then
                T1 = OPTALT150(2)
                T2 = OPTALT400(2)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XFACTOR = (GrossWeight - 24) / 4
                T1 = OPTALT150(2) - (OPTALT150(2) - OPTALT400(2)) * XDEL
                T2 = OPTALT150(3) - (OPTALT150(3) - OPTALT400(3)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 28 Then
                T1 = OPTALT150(3)
                T2 = OPTALT400(3)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XFACTOR = (GrossWeight - 28) / 4
                T1 = OPTALT150(3) - (OPTALT150(3) - OPTALT400(3)) * XDEL
                T2 = OPTALT150(4) - (OPTALT150(4) - OPTALT400(4)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 32 Then
                T1 = OPTALT150(4)
                T2 = OPTALT400(4)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XFACTOR = (GrossWeight - 32) / 4
                T1 = OPTALT150(4) - (OPTALT150(4) - OPTALT400(4)) * XDEL
                T2 = OPTALT150(5) - (OPTALT150(5) - OPTALT400(5)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 36 Then
                T1 = OPTALT150(5)
                T2 = OPTALT400(5)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XFACTOR = (GrossWeight - 36) / 4
                T1 = OPTALT150(5) - (OPTALT150(5) - OPTALT400(5)) * XDEL
                T2 = OPTALT150(6) - (OPTALT150(6) - OPTALT400(6)) * XDEL
                XINTERP = T1 - ((T1 - T2) * XFACTOR)
            ElseIf GrossWeight = 40 Then
                T1 = OPTALT150(6)
                T2 = OPTALT400(6)
                XINTERP = T1 - ((T1 - T2) * XDEL)
            End If
        ElseIf DragIndex = 400 Then
            ' A drag index of exactly 400 is the upper edge. It reads OPTALT400 alone, and
            ' anything above it matches no case.
            If GrossWeight = 16 Then
                XINTERP = OPTALT400(0)
            ElseIf (GrossWeight > 16 And GrossWeight < 20) Then
                XINTERP = (GrossWeight - 16) / 4
                ' A weight of 18000 gives 0.5, then 41000 - 4200*0.5 = 38900.
                XINTERP = OPTALT400(0) - (OPTALT400(0) - OPTALT400(1)) * XINTERP
            ElseIf GrossWeight = 20 Then
                XINTERP = OPTALT400(1)
            ElseIf (GrossWeight > 20 And GrossWeight < 24) Then
                XINTERP = (GrossWeight - 20) / 4
                XINTERP = OPTALT400(1) - (OPTALT400(1) - OPTALT400(2)) * XINTERP
            ElseIf GrossWeight = 24 Then
                XINTERP = OPTALT400(2)
            ElseIf (GrossWeight > 24 And GrossWeight < 28) Then
                XINTERP = (GrossWeight - 24) / 4
                XINTERP = OPTALT400(2) - (OPTALT400(2) - OPTALT400(3)) * XINTERP
            ElseIf GrossWeight = 28 Then
                XINTERP = OPTALT400(3)
            ElseIf (GrossWeight > 28 And GrossWeight < 32) Then
                XINTERP = (GrossWeight - 28) / 4
                XINTERP = OPTALT400(3) - (OPTALT400(3) - OPTALT400(4)) * XINTERP
            ElseIf GrossWeight = 32 Then
                XINTERP = OPTALT400(4)
            ElseIf (GrossWeight > 32 And GrossWeight < 36) Then
                XINTERP = (GrossWeight - 32) / 4
                XINTERP = OPTALT400(4) - (OPTALT400(4) - OPTALT400(5)) * XINTERP
            ElseIf GrossWeight = 36 Then
                XINTERP = OPTALT400(5)
            ElseIf (GrossWeight > 36 And GrossWeight < 40) Then
                XINTERP = (GrossWeight - 36) / 4
                XINTERP = OPTALT400(5) - (OPTALT400(5) - OPTALT400(6)) * XINTERP
            ElseIf GrossWeight = 40 Then
                ' Drag index 400 at 40000 gives 20500, the smallest value any branch returns other
                ' than 0.
                XINTERP = OPTALT400(6)
            End If
        End If

        ' The altitude is divided by RoundBy, rounded to a whole number and multiplied back, so a
        ' nonzero result is always a multiple of RoundBy. A RoundBy of 0 would turn the result
        ' into NaN.
        Dim RoundBy As Integer = 100
        ' Math.Round on a Double sends an exact tie to the even integer, so a halfway altitude
        ' goes to the even hundred: 47350 becomes 47400, but 47250 becomes 47200. If no branch
        ' above matched, XINTERP is still 0 and the function returns 0 rather than raising an
        ' error.
        OptCruise = System.Math.Round(XINTERP / RoundBy) * RoundBy
    End Function

    ''' <summary>
    ''' Maps drag index to Mach piecewise. The breakpoints are 0 to 0.88, 100 to 0.85, 150 to 0.82,
    ''' 200 to 0.80, 250 to 0.75, 300 to 0.71 and 350 to 0.68. In every band, Delta is spread over
    ''' the band's width in drag index units. With Option Strict Off, a Double argument is converted to Integer on
    ''' the call with round-half-to-even, so 150.5 arrives as 150.
    ''' </summary>
    Public Function GetOptMach(ByVal DragIndex As Integer) As Double

        ' X starts at 0, but every path assigns it, because the final Else catches whatever the
        ' earlier cases miss.
        Dim X As Double = 0
        ' OptAirSpd holds the Mach drop per drag-index unit within a band, and Delta holds the
        ' total Mach drop across that band.
        Dim OptAirSpd, Delta As Double

        ' Integer comparisons are exact, so no drag index can slip between the cases. The bands
        ' meet at each breakpoint: for example, the 150 to 200 band reaches 0.82 - 0.0004*50 =
        ' 0.80 at 200, matching the next case.
        If DragIndex = 0 Then
            X = 0.88
        ElseIf DragIndex > 0 And DragIndex < 100 Then
            ' The drop is 0.03 over 100 units, a slope of 0.0003. Drag index 40 gives 0.88 - 0.012
            ' = 0.868, returned as 0.87.
            Delta = 0.88 - 0.85
            OptAirSpd = Delta / 100
            X = 0.88 - (OptAirSpd * (DragIndex - 0))
        ElseIf DragIndex >= 100 And DragIndex < 150 Then
            ' This band reuses the 0.88 - 0.85 difference, but over 50 units, so the slope is
            ' 0.0006. It starts at 0.85 at 100 and reaches 0.82 at 150, matching the exact case
            ' that follows. Drag index 120 gives 0.85 - 0.012 = 0.838, returned as 0.84.
            Delta = 0.88 - 0.85
            OptAirSpd = Delta / 50
            X = 0.85 - (OptAirSpd * (DragIndex - 100))
        ElseIf DragIndex = 150 Then
            X = 0.82
        ElseIf DragIndex > 150 And DragIndex < 200 Then
            ' The drop is 0.02 over 50 units, a slope of 0.0004. Drag index 175 gives 0.82 - 0.01
            ' = 0.81.
            Delta = 0.82 - 0.8
            OptAirSpd = Delta / 50
            X = 0.82 - (OptAirSpd * (DragIndex - 150))
        ElseIf DragIndex = 200 Then
            X = 0.8
        ElseIf DragIndex > 200 And DragIndex < 250 Then
            ' The drop is 0.05 over 50 units, a slope of 0.001, the steepest of any band.
            Delta = 0.8 - 0.75
            OptAirSpd = Delta / 50
            ' Example: drag index 210 gives 0.8 - 0.001*10 = 0.79.
            X = 0.8 - (OptAirSpd * (DragIndex - 200))
        ElseIf DragIndex = 250 Then
            X = 0.75
        ElseIf DragIndex > 250 And DragIndex < 300 Then
            ' The drop is 0.04 over 50 units, a slope of 0.0008. Drag index 270 gives 0.75 - 0.016
            ' = 0.734, returned as 0.73.
            Delta = 0.75 - 0.71
            OptAirSpd = Delta / 50
            X = 0.75 - (OptAirSpd * (DragIndex - 250))
        ElseIf DragIndex = 300 Then
            X = 0.71
        ElseIf DragIndex > 300 And DragIndex < 350 Then
            Delta = 0.71 - 0.68
            OptAirSpd = Delta / 50
            ' Example: drag index 320 gives 0.71 - 0.0006*20 = 0.698, which is returned as 0.70.
            X = 0.71 - (OptAirSpd * (DragIndex - 300))
        ElseIf DragIndex = 350 Then
            X = 0.68
        ElseIf DragIndex > 350 And DragIndex < 400 Then
            ' This band falls toward 0.65 at 400, the same value the Else returns, so Mach stays
            ' continuous there. Drag index 380 gives 0.68 - 0.0006*30 = 0.662, returned as 0.66.
            Delta = 0.68 - 0.65
            OptAirSpd = Delta / 50
            X = 0.68 - (OptAirSpd * (DragIndex - 350))
        Else
            ' This branch catches every value not matched above, including negative drag indices
            ' and anything from 400 up, so both ends return 0.65.
            X = 0.65
        End If
        ' Values between breakpoints are snapped to the nearest hundredth of Mach, so callers only
        ' ever see two decimal places.
        GetOptMach = System.Math.Round(X, 2)

    End Function

End Class
