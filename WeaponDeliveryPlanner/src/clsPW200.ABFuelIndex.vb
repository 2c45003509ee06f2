Partial Public Class clsPW200

    ''' <summary>
    ''' Returns the interpolated index for a gross weight in pounds and a cruise altitude in feet.
    ''' Altitudes on a 5000 ft grid use the row directly. Altitudes between grid points blend the
    ''' row below and the row above. Odd thousands of pounds are blended between the neighbouring
    ''' 2000 lb columns. Negative altitudes, altitudes above 50,000 ft and out-of-range weights all
    ''' return 0.
    ''' </summary>
    Public Function ABFuelIndex(ByVal GrossWeight As Integer, ByVal CruiseAlt As Integer) As Double
        'This function computes the A/B fuel index
        'using tables from NAVAIR 01-F14AAA-1
        Dim a As Double 'temp variable
        ' FI keeps this 0 whenever no weight branch matches. So an altitude inside the table still
        ' returns 0 if the rounded weight lies outside 16 to 36.
        Dim FI As Double = 0.0#

        ' Each array holds one altitude row of the table, and the suffix gives the altitude in
        ' thousands of feet. Index i stands for 16 + 2*i thousand pounds, so index 0 is 16,000 lb
        ' and index 10 is 36,000 lb. Every branch reads these rows by fixed position, so all
        ' eleven rows must keep eleven entries in ascending weight order.
        Dim FI_A0 As Double() = New Double(0 To 10) {}
        Dim FI_A5 As Double() = New Double(0 To 10) {}
        Dim FI_A10 As Double() = New Double(0 To 10) {}
        Dim FI_A15 As Double() = New Double(0 To 10) {}
        Dim FI_A20 As Double() = New Double(0 To 10) {}
        Dim FI_A25 As Double() = New Double(0 To 10) {}
        Dim FI_A30 As Double() = New Double(0 To 10) {}
        Dim FI_A35 As Double() = New Double(0 To 10) {}
        Dim FI_A40 As Double() = New Double(0 To 10) {}
        Dim FI_A45 As Double() = New Double(0 To 10) {}
        Dim FI_A50 As Double() = New Double(0 To 10) {}

        ' start with the assumption that all entries are zero - that is _
        'we specify the cruise altitude of 0 as the default, so the fuel index _
        'would be zero if someone specifies altitude zero
        FI_A0(0) = 0
        FI_A0(1) = 0
        FI_A0(2) = 0
        FI_A0(3) = 0
        FI_A0(4) = 0
        FI_A0(5) = 0
        FI_A0(6) = 0
        FI_A0(7) = 0
        FI_A0(8) = 0
        FI_A0(9) = 0
        FI_A0(10) = 0

        ' FI_A5 is the first nonzero row. With FI_A0 all zeros, the band below 5000 ft rises
        ' linearly from 0 toward these values.
        FI_A5(0) = 0.36
        FI_A5(1) = 0.48
        FI_A5(2) = 0.52
        FI_A5(3) = 0.6
        FI_A5(4) = 0.7
        FI_A5(5) = 0.76
        FI_A5(6) = 0.9
        FI_A5(7) = 1
        FI_A5(8) = 1.1
        FI_A5(9) = 1.19
        FI_A5(10) = 1.27

        FI_A10(0) = 0.9
        FI_A10(1) = 1.13
        FI_A10(2) = 1.27
        FI_A10(3) = 1.45
        FI_A10(4) = 1.6
        FI_A10(5) = 1.75
        FI_A10(6) = 1.9
        FI_A10(7) = 2.05
        FI_A10(8) = 2.2
        FI_A10(9) = 2.3
        FI_A10(10) = 2.48

        FI_A15(0) = 1.3
        FI_A15(1) = 1.55
        FI_A15(2) = 1.78
        FI_A15(3) = 2.0
        FI_A15(4) = 2.25
        FI_A15(5) = 2.48
        FI_A15(6) = 2.7
        FI_A15(7) = 2.9
        FI_A15(8) = 3.12
        FI_A15(9) = 3.3
        FI_A15(10) = 3.55

        FI_A20(0) = 1.8
        FI_A20(1) = 2.13
        FI_A20(2) = 2.33
        FI_A20(3) = 2.68
        FI_A20(4) = 2.9
        FI_A20(5) = 3.2
        FI_A20(6) = 3.5
        FI_A20(7) = 3.75
        FI_A20(8) = 4.0
        FI_A20(9) = 4.26
        FI_A20(10) = 4.6

        FI_A25(0) = 2.25
        FI_A25(1) = 2.6
        FI_A25(2) = 2.9
        FI_A25(3) = 3.25
        FI_A25(4) = 3.6
        FI_A25(5) = 3.9
        FI_A25(6) = 4.25
        FI_A25(7) = 4.6
        FI_A25(8) = 4.95
        FI_A25(9) = 5.3
        FI_A25(10) = 5.7

        FI_A30(0) = 2.75
        FI_A30(1) = 3.11
        FI_A30(2) = 3.5
        FI_A30(3) = 3.83
        FI_A30(4) = 4.28
        FI_A30(5) = 4.7
        FI_A30(6) = 5.1
        FI_A30(7) = 5.5
        FI_A30(8) = 5.9
        FI_A30(9) = 6.3
        FI_A30(10) = 6.8

        FI_A35(0) = 3.1
        FI_A35(1) = 3.55
        FI_A35(2) = 4.05
        FI_A35(3) = 4.55
        FI_A35(4) = 5.0
        FI_A35(5) = 5.5
        FI_A35(6) = 6.0
        FI_A35(7) = 6.5
        FI_A35(8) = 7.0
        FI_A35(9) = 7.5
        FI_A35(10) = 8.0

        FI_A40(0) = 3.7
        FI_A40(1) = 4.2
        FI_A40(2) = 4.73
        FI_A40(3) = 5.3
        FI_A40(4) = 5.8
        FI_A40(5) = 6.45
        FI_A40(6) = 7.02
        FI_A40(7) = 7.6
        FI_A40(8) = 8.25
        FI_A40(9) = 8.87
        FI_A40(10) = 9.6

        FI_A45(0) = 4.15
        FI_A45(1) = 4.73
        FI_A45(2) = 5.3
        FI_A45(3) = 6.0
        FI_A45(4) = 6.7
        FI_A45(5) = 7.38
        FI_A45(6) = 8.13
        FI_A45(7) = 8.88
        FI_A45(8) = 9.75
        FI_A45(9) = 10.72
        FI_A45(10) = 11.6

        ' The last three entries of FI_A50 are equal. At 50,000 ft every weight from 32,000 lb
        ' upward therefore gives 13.4, and in the 45,000 to 50,000 ft band the upper row stops
        ' growing with weight beyond 32,000 lb.
        FI_A50(0) = 4.65
        FI_A50(1) = 5.3
        FI_A50(2) = 6.1
        FI_A50(3) = 6.9
        FI_A50(4) = 7.8
        FI_A50(5) = 8.8
        FI_A50(6) = 10.05
        FI_A50(7) = 11.55
        FI_A50(8) = 13.4
        FI_A50(9) = 13.4
        FI_A50(10) = 13.4

        ' The division gives a Double, and storing it back into the Integer rounds to the nearest
        ' whole number, with halves going to the even one. So 23,400 becomes 23, 16,500 becomes 16
        ' and 17,500 becomes 18. From here on GrossWeight is a whole number of thousands of
        ' pounds. Each "between" test below can therefore match only the single odd value inside
        ' it, such as 17 between 16 and 18.
        GrossWeight = GrossWeight / 1000
        ' first deal with the special cases if cruise altitude is 0 or 5000 _
        'because the table provides data for those values of cruise altitude, _
        'the equation for interpolating data in other cells will not work for _
        'computing the fuel index for these special cases
        If CruiseAlt = 0 Then
            ' Sea level returns 0 before the weight is checked, so here even a weight outside the
            ' table gives 0. This matches FI_A0, which is all zeros.
            FI = 0.0#
        ElseIf CruiseAlt > 0 And CruiseAlt < 5000 Then
            ' t is the fraction of the way through the 5000 ft band. In VB "/" on two Integers
            ' gives a Double, so t keeps its fraction; "\" would truncate it to 0 for every
            ' altitude in the band. Example: 2,500 ft gives t = 0.5.
            Dim t As Double = (CruiseAlt - 0) / 5000
            If GrossWeight = 16 Then
                ' A weight that sits exactly on a column blends only by altitude, at the same
                ' index in both rows. Because FI_A0 is all zeros, 16,000 lb at 2,500 ft gives
                ' (0.36 - 0) * 0.5 + 0 = 0.18.
                FI = (FI_A5(0) - FI_A0(0)) * t + FI_A0(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' The arguments are the lower column weight, the 2,000 lb column step and the
                ' weight. Then come the lower and upper altitude values at the lower weight, the
                ' lower and upper altitude values at the upper weight, and t. Every Interpolate
                ' call below passes them in this same order. Here the weight can only be 17,
                ' halfway between the two columns.
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A0(0), _
               FI_A5(0), FI_A0(1), FI_A5(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A5(1) - FI_A0(1)) * t + FI_A0(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A0(1), _
               FI_A5(1), FI_A0(2), FI_A5(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A5(2) - FI_A0(2)) * t + FI_A0(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A0(2), _
               FI_A5(2), FI_A0(3), FI_A5(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A5(3) - FI_A0(3)) * t + FI_A0(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A0(3), _
               FI_A5(3), FI_A0(4), FI_A5(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A5(4) - FI_A0(4)) * t + FI_A0(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A0(4), _
               FI_A5(4), FI_A0(5), FI_A5(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A5(5) - FI_A0(5)) * t + FI_A0(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A0(5), _
               FI_A5(5), FI_A0(6), FI_A5(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A5(6) - FI_A0(6)) * t + FI_A0(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A0(6), _
               FI_A5(6), FI_A0(7), FI_A5(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A5(7) - FI_A0(7)) * t + FI_A0(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A0(7), _
               FI_A5(7), FI_A0(8), FI_A5(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A5(8) - FI_A0(8)) * t + FI_A0(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A0(8), _
               FI_A5(8), FI_A0(9), FI_A5(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A5(9) - FI_A0(9)) * t + FI_A0(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A0(9), _
               FI_A5(9), FI_A0(10), FI_A5(10), t)
            ElseIf GrossWeight = 36 Then
                ' This is the last weight branch. Any weight above 36 leaves FI unchanged, as it
                ' does in every band below.
                FI = (FI_A5(10) - FI_A0(10)) * t + FI_A0(10)
            End If

        ElseIf CruiseAlt = 5000 Then
            ' The exact-altitude branches are required because every band test uses strict > and
            ' <. Without this branch an altitude of exactly 5000 would match no band, fall through
            ' to the final Else and return 0.
            If GrossWeight = 16 Then
                ' For gross weight 16 rather than interpolating for an in-between value
                ' we just use the 16,000 lb. weight value from the table.
                FI = FI_A5(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' a is the fraction of the 2,000 lb step above the lower column. Since the weight
                ' here can only be 17, a is always 0.5.
                a = (GrossWeight - 16) / 2.0#
                ' Subtracting the difference times a is ordinary linear interpolation from the
                ' lower column. Example: 0.36 - (0.36 - 0.48) * 0.5 = 0.42 for 17,000 lb at 5000
                ' ft.
                FI = FI_A5(0) - (FI_A5(0) - FI_A5(1)) * a
            ElseIf GrossWeight = 18 Then
                ' For gross weight 18 rather than interpolating for an in-between value
                ' we just use the 18,000 lb. weight value from the table.
                FI = FI_A5(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A5(1) - (FI_A5(1) - FI_A5(2)) * a
            ElseIf GrossWeight = 20 Then
                ' For gross weight 20 rather than interpolating for an in-between value
                ' we just use the 20,000 lb. weight value from the table.
                FI = FI_A5(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A5(2) - (FI_A5(2) - FI_A5(3)) * a
            ElseIf GrossWeight = 22 Then
                ' For gross weight 22 rather than interpolating for an in-between value
                ' we just use the 22,000 lb. weight value from the table.
                FI = FI_A5(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A5(3) - (FI_A5(3) - FI_A5(4)) * a
            ElseIf GrossWeight = 24 Then
                ' For gross weight 24 rather than interpolating for an in-between value
                ' we just use the 24,000 lb. weight value from the table.
                FI = FI_A5(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A5(4) - (FI_A5(4) - FI_A5(5)) * a
            ElseIf GrossWeight = 26 Then
                ' For gross weight 26 rather than interpolating for an in-between value
                ' we just use the 26,000 lb. weight value from the table.
                FI = FI_A5(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A5(5) - (FI_A5(5) - FI_A5(6)) * a
            ElseIf GrossWeight = 28 Then
                ' For gross weight 28 rather than interpolating for an in-between value
                ' we just use the 28,000 lb. weight value from the table.
                FI = FI_A5(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A5(6) - (FI_A5(6) - FI_A5(7)) * a
            ElseIf GrossWeight = 30 Then
                ' For gross weight 30 rather than interpolating for an in-between value
                ' we just use the 30,000 lb. weight value from the table.
                FI = FI_A5(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A5(7) - (FI_A5(7) - FI_A5(8)) * a
            ElseIf GrossWeight = 32 Then
                ' For gross weight 32 rather than interpolating for an in-between value
                ' we just use the 32,000 lb. weight value from the table.
                FI = FI_A5(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A5(8) - (FI_A5(8) - FI_A5(9)) * a
            ElseIf GrossWeight = 34 Then
                ' For gross weight 34 rather than interpolating for an in-between value
                ' we just use the 34,000 lb. weight value from the table.
                FI = FI_A5(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A5(9) - (FI_A5(9) - FI_A5(10)) * a
            ElseIf GrossWeight = 36 Then
                ' For gross weight 36 rather than interpolating for an in-between value
                ' we just use the 36,000 lb. weight value from the table.
                FI = FI_A5(10)
            End If

        ElseIf CruiseAlt > 5000 And CruiseAlt < 10000 Then
            ' The Double literals make this a fractional division. Example: 7,500 ft gives t =
            ' 0.5, and 20,000 lb there gives (1.27 - 0.52) * 0.5 + 0.52 = 0.895.
            Dim t As Double = (CruiseAlt - 5000.0#) / 5000.0#
            If GrossWeight = 16 Then
                FI = (FI_A10(0) - FI_A5(0)) * t + FI_A5(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                ' The corner values pair FI_A5 and FI_A10 for each weight column, lower altitude
                ' first, in the same order as in the band below 5000 ft.
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A5(0), _
               FI_A10(0), FI_A5(1), FI_A10(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A10(1) - FI_A5(1)) * t + FI_A5(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A5(1), _
               FI_A10(1), FI_A5(2), FI_A10(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A10(2) - FI_A5(2)) * t + FI_A5(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A5(2), _
               FI_A10(2), FI_A5(3), FI_A10(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A10(3) - FI_A5(3)) * t + FI_A5(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A5(3), _
               FI_A10(3), FI_A5(4), FI_A10(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A10(4) - FI_A5(4)) * t + FI_A5(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A5(4), _
               FI_A10(4), FI_A5(5), FI_A10(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A10(5) - FI_A5(5)) * t + FI_A5(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A5(5), _
               FI_A10(5), FI_A5(6), FI_A10(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A10(6) - FI_A5(6)) * t + FI_A5(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A5(6), _
               FI_A10(6), FI_A5(7), FI_A10(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A10(7) - FI_A5(7)) * t + FI_A5(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A5(7), _
               FI_A10(7), FI_A5(8), FI_A10(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A10(8) - FI_A5(8)) * t + FI_A5(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A5(8), _
               FI_A10(8), FI_A5(9), FI_A10(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A10(9) - FI_A5(9)) * t + FI_A5(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A5(9), _
               FI_A10(9), FI_A5(10), FI_A10(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A10(10) - FI_A5(10)) * t + FI_A5(10)
            End If

        ElseIf CruiseAlt = 10000 Then
            ' Exact 10,000 ft blends only across weight within FI_A10. Example: 25,000 lb gives a
            ' = 0.5 and 1.6 - (1.6 - 1.75) * 0.5 = 1.675.
            If GrossWeight = 16 Then
                ' For gross weight 16 rather than interpolating for an in-between value
                ' we just use the 16,000 lb. weight value from the table.
                FI = FI_A10(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A10(0) - (FI_A10(0) - FI_A10(1)) * a
            ElseIf GrossWeight = 18 Then
                ' For gross weight 18 rather than interpolating for an in-between value
                ' we just use the 18,000 lb. weight value from the table.
                FI = FI_A10(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A10(1) - (FI_A10(1) - FI_A10(2)) * a
            ElseIf GrossWeight = 20 Then
                ' For gross weight 20 rather than interpolating for an in-between value
                ' we just use the 20,000 lb. weight value from the table.
                FI = FI_A10(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A10(2) - (FI_A10(2) - FI_A10(3)) * a
            ElseIf GrossWeight = 22 Then
                ' For gross weight 22 rather than interpolating for an in-between value
                ' we just use the 22,000 lb. weight value from the table.
                FI = FI_A10(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A10(3) - (FI_A10(3) - FI_A10(4)) * a
            ElseIf GrossWeight = 24 Then
                ' For gross weight 24 rather than interpolating for an in-between value
                ' we just use the 24,000 lb. weight value from the table.
                FI = FI_A10(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A10(4) - (FI_A10(4) - FI_A10(5)) * a
            ElseIf GrossWeight = 26 Then
                ' For gross weight 26 rather than interpolating for an in-between value
                ' we just use the 26,000 lb. weight value from the table.
                FI = FI_A10(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A10(5) - (FI_A10(5) - FI_A10(6)) * a
            ElseIf GrossWeight = 28 Then
                ' For gross weight 28 rather than interpolating for an in-between value
                ' we just use the 28,000 lb. weight value from the table.
                FI = FI_A10(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A10(6) - (FI_A10(6) - FI_A10(7)) * a
            ElseIf GrossWeight = 30 Then
                ' For gross weight 30 rather than interpolating for an in-between value
                ' we just use the 30,000 lb. weight value from the table.
                FI = FI_A10(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A10(7) - (FI_A10(7) - FI_A10(8)) * a
            ElseIf GrossWeight = 32 Then
                ' For gross weight 32 rather than interpolating for an in-between value
                ' we just use the 32,000 lb. weight value from the table.
                FI = FI_A10(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A10(8) - (FI_A10(8) - FI_A10(9)) * a
            ElseIf GrossWeight = 34 Then
                ' For gross weight 34 rather than interpolating for an in-between value
                ' we just use the 34,000 lb. weight value from the table.
                FI = FI_A10(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A10(9) - (FI_A10(9) - FI_A10(10)) * a
            ElseIf GrossWeight = 36 Then
                ' For gross weight 36 rather than interpolating for an in-between value
                ' we just use the 36,000 lb. weight value from the table.
                FI = FI_A10(10)
            End If

        ElseIf CruiseAlt > 10000 And CruiseAlt < 15000 Then
            ' Example: 12,000 ft gives t = 0.4, and 30,000 lb there gives (2.9 - 2.05) * 0.4 +
            ' 2.05 = 2.39.
            Dim t As Double = (CruiseAlt - 10000.0#) / 5000.0#
            If GrossWeight = 16 Then
                FI = (FI_A15(0) - FI_A10(0)) * t + FI_A10(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A10(0), _
               FI_A15(0), FI_A10(1), FI_A15(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A15(1) - FI_A10(1)) * t + FI_A10(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A10(1), _
               FI_A15(1), FI_A10(2), FI_A15(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A15(2) - FI_A10(2)) * t + FI_A10(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A10(2), _
               FI_A15(2), FI_A10(3), FI_A15(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A15(3) - FI_A10(3)) * t + FI_A10(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A10(3), _
               FI_A15(3), FI_A10(4), FI_A15(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A15(4) - FI_A10(4)) * t + FI_A10(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A10(4), _
               FI_A15(4), FI_A10(5), FI_A15(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A15(5) - FI_A10(5)) * t + FI_A10(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A10(5), _
               FI_A15(5), FI_A10(6), FI_A15(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A15(6) - FI_A10(6)) * t + FI_A10(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A10(6), _
               FI_A15(6), FI_A10(7), FI_A15(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A15(7) - FI_A10(7)) * t + FI_A10(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A10(7), _
               FI_A15(7), FI_A10(8), FI_A15(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A15(8) - FI_A10(8)) * t + FI_A10(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A10(8), _
               FI_A15(8), FI_A10(9), FI_A15(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A15(9) - FI_A10(9)) * t + FI_A10(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A10(9), _
               FI_A15(9), FI_A10(10), FI_A15(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A15(10) - FI_A10(10)) * t + FI_A10(10)
            End If

        ElseIf CruiseAlt = 15000 Then
            ' Exact 15,000 ft blends only across weight within FI_A15. Example: 33,000 lb gives
            ' 3.12 - (3.12 - 3.3) * 0.5 = 3.21.
            If GrossWeight = 16 Then
                ' For gross weight 16 rather than interpolating for an in-between value
                ' we just use the 16,000 lb. weight value from the table.
                FI = FI_A15(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A15(0) - (FI_A15(0) - FI_A15(1)) * a
            ElseIf GrossWeight = 18 Then
                ' For gross weight 18 rather than interpolating for an in-between value
                ' we just use the 18,000 lb. weight value from the table.
                FI = FI_A15(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A15(1) - (FI_A15(1) - FI_A15(2)) * a
            ElseIf GrossWeight = 20 Then
                ' For gross weight 20 rather than interpolating for an in-between value
                ' we just use the 20,000 lb. weight value from the table.
                FI = FI_A15(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A15(2) - (FI_A15(2) - FI_A15(3)) * a
            ElseIf GrossWeight = 22 Then
                ' For gross weight 22 rather than interpolating for an in-between value
                ' we just use the 22,000 lb. weight value from the table.
                FI = FI_A15(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A15(3) - (FI_A15(3) - FI_A15(4)) * a
            ElseIf GrossWeight = 24 Then
                ' For gross weight 24 rather than interpolating for an in-between value
                ' we just use the 24,000 lb. weight value from the table.
                FI = FI_A15(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A15(4) - (FI_A15(4) - FI_A15(5)) * a
            ElseIf GrossWeight = 26 Then
                ' For gross weight 26 rather than interpolating for an in-between value
                ' we just use the 26,000 lb. weight value from the table.
                FI = FI_A15(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A15(5) - (FI_A15(5) - FI_A15(6)) * a
            ElseIf GrossWeight = 28 Then
                ' For gross weight 28 rather than interpolating for an in-between value
                ' we just use the 28,000 lb. weight value from the table.
                FI = FI_A15(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A15(6) - (FI_A15(6) - FI_A15(7)) * a
            ElseIf GrossWeight = 30 Then
                ' For gross weight 30 rather than interpolating for an in-between value
                ' we just use the 30,000 lb. weight value from the table.
                FI = FI_A15(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A15(7) - (FI_A15(7) - FI_A15(8)) * a
            ElseIf GrossWeight = 32 Then
                ' For gross weight 32 rather than interpolating for an in-between value
                ' we just use the 32,000 lb. weight value from the table.
                FI = FI_A15(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A15(8) - (FI_A15(8) - FI_A15(9)) * a
            ElseIf GrossWeight = 34 Then
                ' For gross weight 34 rather than interpolating for an in-between value
                ' we just use the 34,000 lb. weight value from the table.
                FI = FI_A15(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A15(9) - (FI_A15(9) - FI_A15(10)) * a
            ElseIf GrossWeight = 36 Then
                ' For gross weight 36 rather than interpolating for an in-between value
                ' we just use the 36,000 lb. weight value from the table.
                FI = FI_A15(10)
            End If


        ElseIf CruiseAlt > 15000 And CruiseAlt < 20000 Then
            ' Both operands are Integers, and "/" still returns a Double. Example: 16,000 ft gives
            ' t = 0.2, and 36,000 lb there gives (4.6 - 3.55) * 0.2 + 3.55 = 3.76.
            Dim t As Double = (CruiseAlt - 15000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A20(0) - FI_A15(0)) * t + FI_A15(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A15(0), _
               FI_A20(0), FI_A15(1), FI_A20(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A20(1) - FI_A15(1)) * t + FI_A15(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A15(1), _
               FI_A20(1), FI_A15(2), FI_A20(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A20(2) - FI_A15(2)) * t + FI_A15(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A15(2), _
               FI_A20(2), FI_A15(3), FI_A20(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A20(3) - FI_A15(3)) * t + FI_A15(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A15(3), _
               FI_A20(3), FI_A15(4), FI_A20(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A20(4) - FI_A15(4)) * t + FI_A15(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A15(4), _
               FI_A20(4), FI_A15(5), FI_A20(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A20(5) - FI_A15(5)) * t + FI_A15(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A15(5), _
               FI_A20(5), FI_A15(6), FI_A20(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A20(6) - FI_A15(6)) * t + FI_A15(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A15(6), _
               FI_A20(6), FI_A15(7), FI_A20(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A20(7) - FI_A15(7)) * t + FI_A15(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A15(7), _
               FI_A20(7), FI_A15(8), FI_A20(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A20(8) - FI_A15(8)) * t + FI_A15(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A15(8), _
               FI_A20(8), FI_A15(9), FI_A20(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A20(9) - FI_A15(9)) * t + FI_A15(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A15(9), _
               FI_A20(9), FI_A15(10), FI_A20(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A20(10) - FI_A15(10)) * t + FI_A15(10)
            End If

        ElseIf CruiseAlt = 20000 Then
            ' Exact 20,000 ft blends only across weight within FI_A20. Example: 19,000 lb gives
            ' 2.13 - (2.13 - 2.33) * 0.5 = 2.23.
            If GrossWeight = 16 Then
                ' For gross weight 16 rather than interpolating for an in-between value
                ' we just use the 16,000 lb. weight value from the table.
                FI = FI_A20(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A20(0) - (FI_A20(0) - FI_A20(1)) * a
            ElseIf GrossWeight = 18 Then
                ' For gross weight 18 rather than interpolating for an in-between value
                ' we just use the 18,000 lb. weight value from the table.
                FI = FI_A20(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A20(1) - (FI_A20(1) - FI_A20(2)) * a
            ElseIf GrossWeight = 20 Then
                ' For gross weight 20 rather than interpolating for an in-between value
                ' we just use the 20,000 lb. weight value from the table.
                FI = FI_A20(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A20(2) - (FI_A20(2) - FI_A20(3)) * a
            ElseIf GrossWeight = 22 Then
                ' For gross weight 22 rather than interpolating for an in-between value
                ' we just use the 22,000 lb. weight value from the table.
                FI = FI_A20(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A20(3) - (FI_A20(3) - FI_A20(4)) * a
            ElseIf GrossWeight = 24 Then
                ' For gross weight 24 rather than interpolating for an in-between value
                ' we just use the 24,000 lb. weight value from the table.
                FI = FI_A20(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A20(4) - (FI_A20(4) - FI_A20(5)) * a
            ElseIf GrossWeight = 26 Then
                ' For gross weight 26 rather than interpolating for an in-between value
                ' we just use the 26,000 lb. weight value from the table.
                FI = FI_A20(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A20(5) - (FI_A20(5) - FI_A20(6)) * a
            ElseIf GrossWeight = 28 Then
                ' For gross weight 28 rather than interpolating for an in-between value
                ' we just use the 28,000 lb. weight value from the table.
                FI = FI_A20(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A20(6) - (FI_A20(6) - FI_A20(7)) * a
            ElseIf GrossWeight = 30 Then
                ' For gross weight 30 rather than interpolating for an in-between value
                ' we just use the 30,000 lb. weight value from the table.
                FI = FI_A20(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A20(7) - (FI_A20(7) - FI_A20(8)) * a
            ElseIf GrossWeight = 32 Then
                ' For gross weight 32 rather than interpolating for an in-between value
                ' we just use the 32,000 lb. weight value from the table.
                FI = FI_A20(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A20(8) - (FI_A20(8) - FI_A20(9)) * a
            ElseIf GrossWeight = 34 Then
                ' For gross weight 34 rather than interpolating for an in-between value
                ' we just use the 34,000 lb. weight value from the table.
                FI = FI_A20(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A20(9) - (FI_A20(9) - FI_A20(10)) * a
            ElseIf GrossWeight = 36 Then
                ' For gross weight 36 rather than interpolating for an in-between value
                ' we just use the 36,000 lb. weight value from the table.
                FI = FI_A20(10)
            End If


        ElseIf CruiseAlt > 20000 And CruiseAlt < 25000 Then
            ' Example: 22,500 ft gives t = 0.5, and 24,000 lb there gives (3.6 - 2.9) * 0.5 + 2.9
            ' = 3.25.
            Dim t As Double = (CruiseAlt - 20000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A25(0) - FI_A20(0)) * t + FI_A20(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A20(0), _
               FI_A25(0), FI_A20(1), FI_A25(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A25(1) - FI_A20(1)) * t + FI_A20(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A20(1), _
               FI_A25(1), FI_A20(2), FI_A25(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A25(2) - FI_A20(2)) * t + FI_A20(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A20(2), _
               FI_A25(2), FI_A20(3), FI_A25(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A25(3) - FI_A20(3)) * t + FI_A20(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A20(3), _
               FI_A25(3), FI_A20(4), FI_A25(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A25(4) - FI_A20(4)) * t + FI_A20(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A20(4), _
               FI_A25(4), FI_A20(5), FI_A25(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A25(5) - FI_A20(5)) * t + FI_A20(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A20(5), _
               FI_A25(5), FI_A20(6), FI_A25(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A25(6) - FI_A20(6)) * t + FI_A20(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A20(6), _
               FI_A25(6), FI_A20(7), FI_A25(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A25(7) - FI_A20(7)) * t + FI_A20(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A20(7), _
               FI_A25(7), FI_A20(8), FI_A25(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A25(8) - FI_A20(8)) * t + FI_A20(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A20(8), _
               FI_A25(8), FI_A20(9), FI_A25(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A25(9) - FI_A20(9)) * t + FI_A20(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A20(9), _
               FI_A25(9), FI_A20(10), FI_A25(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A25(10) - FI_A20(10)) * t + FI_A20(10)
            End If

        ElseIf CruiseAlt = 25000 Then
            ' Exact 25,000 ft blends only across weight within FI_A25. Example: 35,000 lb gives
            ' 5.3 - (5.3 - 5.7) * 0.5 = 5.5.
            If GrossWeight = 16 Then
                ' For gross weight 16 rather than interpolating for an in-between value
                ' we just use the 16,000 lb. weight value from the table.
                FI = FI_A25(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A25(0) - (FI_A25(0) - FI_A25(1)) * a
            ElseIf GrossWeight = 18 Then
                ' For gross weight 18 rather than interpolating for an in-between value
                ' we just use the 18,000 lb. weight value from the table.
                FI = FI_A25(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A25(1) - (FI_A25(1) - FI_A25(2)) * a
            ElseIf GrossWeight = 20 Then
                ' For gross weight 20 rather than interpolating for an in-between value
                ' we just use the 20,000 lb. weight value from the table.
                FI = FI_A25(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A25(2) - (FI_A25(2) - FI_A25(3)) * a
            ElseIf GrossWeight = 22 Then
                ' For gross weight 22 rather than interpolating for an in-between value
                ' we just use the 22,000 lb. weight value from the table.
                FI = FI_A25(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A25(3) - (FI_A25(3) - FI_A25(4)) * a
            ElseIf GrossWeight = 24 Then
                ' For gross weight 24 rather than interpolating for an in-between value
                ' we just use the 24,000 lb. weight value from the table.
                FI = FI_A25(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A25(4) - (FI_A25(4) - FI_A25(5)) * a
            ElseIf GrossWeight = 26 Then
                ' For gross weight 26 rather than interpolating for an in-between value
                ' we just use the 26,000 lb. weight value from the table.
                FI = FI_A25(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A25(5) - (FI_A25(5) - FI_A25(6)) * a
            ElseIf GrossWeight = 28 Then
                ' For gross weight 28 rather than interpolating for an in-between value
                ' we just use the 28,000 lb. weight value from the table.
                FI = FI_A25(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A25(6) - (FI_A25(6) - FI_A25(7)) * a
            ElseIf GrossWeight = 30 Then
                ' For gross weight 30 rather than interpolating for an in-between value
                ' we just use the 30,000 lb. weight value from the table.
                FI = FI_A25(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A25(7) - (FI_A25(7) - FI_A25(8)) * a
            ElseIf GrossWeight = 32 Then
                ' For gross weight 32 rather than interpolating for an in-between value
                ' we just use the 32,000 lb. weight value from the table.
                FI = FI_A25(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A25(8) - (FI_A25(8) - FI_A25(9)) * a
            ElseIf GrossWeight = 34 Then
                ' For gross weight 34 rather than interpolating for an in-between value
                ' we just use the 34,000 lb. weight value from the table.
                FI = FI_A25(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A25(9) - (FI_A25(9) - FI_A25(10)) * a
            ElseIf GrossWeight = 36 Then
                ' For gross weight 36 rather than interpolating for an in-between value
                ' we just use the 36,000 lb. weight value from the table.
                FI = FI_A25(10)
            End If


        ElseIf CruiseAlt > 25000 And CruiseAlt < 30000 Then
            ' Example: 26,000 ft gives t = 0.2, and 16,000 lb there gives (2.75 - 2.25) * 0.2 +
            ' 2.25 = 2.35.
            Dim t As Double = (CruiseAlt - 25000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A30(0) - FI_A25(0)) * t + FI_A25(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A25(0), _
               FI_A30(0), FI_A25(1), FI_A30(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A30(1) - FI_A25(1)) * t + FI_A25(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A25(1), _
               FI_A30(1), FI_A25(2), FI_A30(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A30(2) - FI_A25(2)) * t + FI_A25(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A25(2), _
               FI_A30(2), FI_A25(3), FI_A30(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A30(3) - FI_A25(3)) * t + FI_A25(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A25(3), _
               FI_A30(3), FI_A25(4), FI_A30(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A30(4) - FI_A25(4)) * t + FI_A25(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A25(4), _
               FI_A30(4), FI_A25(5), FI_A30(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A30(5) - FI_A25(5)) * t + FI_A25(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A25(5), _
               FI_A30(5), FI_A25(6), FI_A30(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A30(6) - FI_A25(6)) * t + FI_A25(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A25(6), _
               FI_A30(6), FI_A25(7), FI_A30(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A30(7) - FI_A25(7)) * t + FI_A25(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A25(7), _
               FI_A30(7), FI_A25(8), FI_A30(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A30(8) - FI_A25(8)) * t + FI_A25(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A25(8), _
               FI_A30(8), FI_A25(9), FI_A30(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A30(9) - FI_A25(9)) * t + FI_A25(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A25(9), _
               FI_A30(9), FI_A25(10), FI_A30(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A30(10) - FI_A25(10)) * t + FI_A25(10)
            End If

        ElseIf CruiseAlt = 30000 Then
            ' Exact 30,000 ft blends only across weight within FI_A30. Example: 29,000 lb gives
            ' 5.1 - (5.1 - 5.5) * 0.5 = 5.3.
            If GrossWeight = 16 Then
                ' For gross weight 16 rather than interpolating for an in-between value
                ' we just use the 16,000 lb. weight value from the table.
                FI = FI_A30(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A30(0) - (FI_A30(0) - FI_A30(1)) * a
            ElseIf GrossWeight = 18 Then
                ' For gross weight 18 rather than interpolating for an in-between value
                ' we just use the 18,000 lb. weight value from the table.
                FI = FI_A30(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A30(1) - (FI_A30(1) - FI_A30(2)) * a
            ElseIf GrossWeight = 20 Then
                ' For gross weight 20 rather than interpolating for an in-between value
                ' we just use the 20,000 lb. weight value from the table.
                FI = FI_A30(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A30(2) - (FI_A30(2) - FI_A30(3)) * a
            ElseIf GrossWeight = 22 Then
                ' For gross weight 22 rather than interpolating for an in-between value
                ' we just use the 22,000 lb. weight value from the table.
                FI = FI_A30(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A30(3) - (FI_A30(3) - FI_A30(4)) * a
            ElseIf GrossWeight = 24 Then
                ' For gross weight 24 rather than interpolating for an in-between value
                ' we just use the 24,000 lb. weight value from the table.
                FI = FI_A30(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A30(4) - (FI_A30(4) - FI_A30(5)) * a
            ElseIf GrossWeight = 26 Then
                ' For gross weight 26 rather than interpolating for an in-between value
                ' we just use the 26,000 lb. weight value from the table.
                FI = FI_A30(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A30(5) - (FI_A30(5) - FI_A30(6)) * a
            ElseIf GrossWeight = 28 Then
                ' For gross weight 28 rather than interpolating for an in-between value
                ' we just use the 28,000 lb. weight value from the table.
                FI = FI_A30(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A30(6) - (FI_A30(6) - FI_A30(7)) * a
            ElseIf GrossWeight = 30 Then
                ' For gross weight 30 rather than interpolating for an in-between value
                ' we just use the 30,000 lb. weight value from the table.
                FI = FI_A30(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A30(7) - (FI_A30(7) - FI_A30(8)) * a
            ElseIf GrossWeight = 32 Then
                ' For gross weight 32 rather than interpolating for an in-between value
                ' we just use the 32,000 lb. weight value from the table.
                FI = FI_A30(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A30(8) - (FI_A30(8) - FI_A30(9)) * a
            ElseIf GrossWeight = 34 Then
                ' For gross weight 34 rather than interpolating for an in-between value
                ' we just use the 34,000 lb. weight value from the table.
                FI = FI_A30(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A30(9) - (FI_A30(9) - FI_A30(10)) * a
            ElseIf GrossWeight = 36 Then
                ' For gross weight 36 rather than interpolating for an in-between value
                ' we just use the 36,000 lb. weight value from the table.
                FI = FI_A30(10)
            End If


        ElseIf CruiseAlt > 30000 And CruiseAlt < 35000 Then
            ' Example: 33,000 ft gives t = 0.6, and 22,000 lb there gives (4.55 - 3.83) * 0.6 +
            ' 3.83 = 4.262.
            Dim t As Double = (CruiseAlt - 30000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A35(0) - FI_A30(0)) * t + FI_A30(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A30(0), _
               FI_A35(0), FI_A30(1), FI_A35(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A35(1) - FI_A30(1)) * t + FI_A30(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A30(1), _
               FI_A35(1), FI_A30(2), FI_A35(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A35(2) - FI_A30(2)) * t + FI_A30(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A30(2), _
               FI_A35(2), FI_A30(3), FI_A35(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A35(3) - FI_A30(3)) * t + FI_A30(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A30(3), _
               FI_A35(3), FI_A30(4), FI_A35(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A35(4) - FI_A30(4)) * t + FI_A30(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A30(4), _
               FI_A35(4), FI_A30(5), FI_A35(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A35(5) - FI_A30(5)) * t + FI_A30(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A30(5), _
               FI_A35(5), FI_A30(6), FI_A35(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A35(6) - FI_A30(6)) * t + FI_A30(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A30(6), _
               FI_A35(6), FI_A30(7), FI_A35(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A35(7) - FI_A30(7)) * t + FI_A30(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A30(7), _
               FI_A35(7), FI_A30(8), FI_A35(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A35(8) - FI_A30(8)) * t + FI_A30(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A30(8), _
               FI_A35(8), FI_A30(9), FI_A35(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A35(9) - FI_A30(9)) * t + FI_A30(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A30(9), _
               FI_A35(9), FI_A30(10), FI_A35(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A35(10) - FI_A30(10)) * t + FI_A30(10)
            End If


        ElseIf CruiseAlt = 35000 Then
            ' Exact 35,000 ft returns the FI_A35 entry at even weights and blends across weight at
            ' odd ones. Example: 21,000 lb gives 4.05 - (4.05 - 4.55) * 0.5 = 4.3.
            If GrossWeight = 16 Then
                FI = FI_A35(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A35(0) - (FI_A35(0) - FI_A35(1)) * a
            ElseIf GrossWeight = 18 Then
                FI = FI_A35(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A35(1) - (FI_A35(1) - FI_A35(2)) * a
            ElseIf GrossWeight = 20 Then
                FI = FI_A35(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A35(2) - (FI_A35(2) - FI_A35(3)) * a
            ElseIf GrossWeight = 22 Then
                FI = FI_A35(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A35(3) - (FI_A35(3) - FI_A35(4)) * a
            ElseIf GrossWeight = 24 Then
                FI = FI_A35(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A35(4) - (FI_A35(4) - FI_A35(5)) * a
            ElseIf GrossWeight = 26 Then
                FI = FI_A35(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A35(5) - (FI_A35(5) - FI_A35(6)) * a
            ElseIf GrossWeight = 28 Then
                FI = FI_A35(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A35(6) - (FI_A35(6) - FI_A35(7)) * a
            ElseIf GrossWeight = 30 Then
                FI = FI_A35(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A35(7) - (FI_A35(7) - FI_A35(8)) * a
            ElseIf GrossWeight = 32 Then
                FI = FI_A35(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A35(8) - (FI_A35(8) - FI_A35(9)) * a
            ElseIf GrossWeight = 34 Then
                FI = FI_A35(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A35(9) - (FI_A35(9) - FI_A35(10)) * a
            ElseIf GrossWeight = 36 Then
                FI = FI_A35(10)
            End If

        ElseIf CruiseAlt > 35000 And CruiseAlt < 40000 Then
            ' Example: 37,500 ft gives t = 0.5, and 26,000 lb there gives (6.45 - 5.5) * 0.5 + 5.5
            ' = 5.975.
            Dim t As Double = (CruiseAlt - 35000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A40(0) - FI_A35(0)) * t + FI_A35(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A35(0), _
               FI_A40(0), FI_A35(1), FI_A40(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A40(1) - FI_A35(1)) * t + FI_A35(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A35(1), _
               FI_A40(1), FI_A35(2), FI_A40(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A40(2) - FI_A35(2)) * t + FI_A35(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A35(2), _
               FI_A40(2), FI_A35(3), FI_A40(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A40(3) - FI_A35(3)) * t + FI_A35(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A35(3), _
               FI_A40(3), FI_A35(4), FI_A40(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A40(4) - FI_A35(4)) * t + FI_A35(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A35(4), _
               FI_A40(4), FI_A35(5), FI_A40(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A40(5) - FI_A35(5)) * t + FI_A35(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A35(5), _
               FI_A40(5), FI_A35(6), FI_A40(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A40(6) - FI_A35(6)) * t + FI_A35(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A35(6), _
               FI_A40(6), FI_A35(7), FI_A40(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A40(7) - FI_A35(7)) * t + FI_A35(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A35(7), _
               FI_A40(7), FI_A35(8), FI_A40(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A40(8) - FI_A35(8)) * t + FI_A35(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A35(8), _
               FI_A40(8), FI_A35(9), FI_A40(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A40(9) - FI_A35(9)) * t + FI_A35(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A35(9), _
               FI_A40(9), FI_A35(10), FI_A40(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A40(10) - FI_A35(10)) * t + FI_A35(10)
            End If


        ElseIf CruiseAlt = 40000 Then
            ' Exact 40,000 ft blends only across weight within FI_A40. Example: 27,000 lb gives
            ' 6.45 - (6.45 - 7.02) * 0.5 = 6.735.
            If GrossWeight = 16 Then
                FI = FI_A40(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A40(0) - (FI_A40(0) - FI_A40(1)) * a
            ElseIf GrossWeight = 18 Then
                FI = FI_A40(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A40(1) - (FI_A40(1) - FI_A40(2)) * a
            ElseIf GrossWeight = 20 Then
                FI = FI_A40(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A40(2) - (FI_A40(2) - FI_A40(3)) * a
            ElseIf GrossWeight = 22 Then
                FI = FI_A40(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A40(3) - (FI_A40(3) - FI_A40(4)) * a
            ElseIf GrossWeight = 24 Then
                FI = FI_A40(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A40(4) - (FI_A40(4) - FI_A40(5)) * a
            ElseIf GrossWeight = 26 Then
                FI = FI_A40(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A40(5) - (FI_A40(5) - FI_A40(6)) * a
            ElseIf GrossWeight = 28 Then
                FI = FI_A40(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A40(6) - (FI_A40(6) - FI_A40(7)) * a
            ElseIf GrossWeight = 30 Then
                FI = FI_A40(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A40(7) - (FI_A40(7) - FI_A40(8)) * a
            ElseIf GrossWeight = 32 Then
                FI = FI_A40(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A40(8) - (FI_A40(8) - FI_A40(9)) * a
            ElseIf GrossWeight = 34 Then
                FI = FI_A40(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A40(9) - (FI_A40(9) - FI_A40(10)) * a
            ElseIf GrossWeight = 36 Then
                FI = FI_A40(10)
            End If

        ElseIf CruiseAlt > 40000 And CruiseAlt < 45000 Then
            ' Example: 41,000 ft gives t = 0.2, and 34,000 lb there gives (10.72 - 8.87) * 0.2 +
            ' 8.87 = 9.24.
            Dim t As Double = (CruiseAlt - 40000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A45(0) - FI_A40(0)) * t + FI_A40(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A40(0), _
               FI_A45(0), FI_A40(1), FI_A45(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A45(1) - FI_A40(1)) * t + FI_A40(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A40(1), _
               FI_A45(1), FI_A40(2), FI_A45(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A45(2) - FI_A40(2)) * t + FI_A40(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A40(2), _
               FI_A45(2), FI_A40(3), FI_A45(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A45(3) - FI_A40(3)) * t + FI_A40(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A40(3), _
               FI_A45(3), FI_A40(4), FI_A45(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A45(4) - FI_A40(4)) * t + FI_A40(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A40(4), _
               FI_A45(4), FI_A40(5), FI_A45(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A45(5) - FI_A40(5)) * t + FI_A40(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A40(5), _
               FI_A45(5), FI_A40(6), FI_A45(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A45(6) - FI_A40(6)) * t + FI_A40(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A40(6), _
               FI_A45(6), FI_A40(7), FI_A45(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A45(7) - FI_A40(7)) * t + FI_A40(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A40(7), _
               FI_A45(7), FI_A40(8), FI_A45(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A45(8) - FI_A40(8)) * t + FI_A40(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A40(8), _
               FI_A45(8), FI_A40(9), FI_A45(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A45(9) - FI_A40(9)) * t + FI_A40(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A40(9), _
               FI_A45(9), FI_A40(10), FI_A45(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A45(10) - FI_A40(10)) * t + FI_A40(10)
            End If

        ElseIf CruiseAlt = 45000 Then
            ' Exact 45,000 ft blends only across weight within FI_A45. Example: 31,000 lb gives
            ' 8.88 - (8.88 - 9.75) * 0.5 = 9.315.
            If GrossWeight = 16 Then
                FI = FI_A45(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A45(0) - (FI_A45(0) - FI_A45(1)) * a
            ElseIf GrossWeight = 18 Then
                FI = FI_A45(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A45(1) - (FI_A45(1) - FI_A45(2)) * a
            ElseIf GrossWeight = 20 Then
                FI = FI_A45(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A45(2) - (FI_A45(2) - FI_A45(3)) * a
            ElseIf GrossWeight = 22 Then
                FI = FI_A45(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A45(3) - (FI_A45(3) - FI_A45(4)) * a
            ElseIf GrossWeight = 24 Then
                FI = FI_A45(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A45(4) - (FI_A45(4) - FI_A45(5)) * a
            ElseIf GrossWeight = 26 Then
                FI = FI_A45(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A45(5) - (FI_A45(5) - FI_A45(6)) * a
            ElseIf GrossWeight = 28 Then
                FI = FI_A45(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A45(6) - (FI_A45(6) - FI_A45(7)) * a
            ElseIf GrossWeight = 30 Then
                FI = FI_A45(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A45(7) - (FI_A45(7) - FI_A45(8)) * a
            ElseIf GrossWeight = 32 Then
                FI = FI_A45(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A45(8) - (FI_A45(8) - FI_A45(9)) * a
            ElseIf GrossWeight = 34 Then
                FI = FI_A45(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A45(9) - (FI_A45(9) - FI_A45(10)) * a
            ElseIf GrossWeight = 36 Then
                FI = FI_A45(10)
            End If


        ElseIf CruiseAlt > 45000 And CruiseAlt < 50000 Then
            ' Example: 47,500 ft gives t = 0.5, and 36,000 lb there gives (13.4 - 11.6) * 0.5 +
            ' 11.6 = 12.5. Altitudes just under 50,000 ft approach the FI_A50 values, which the
            ' next branch returns exactly.
            Dim t As Double = (CruiseAlt - 45000) / 5000
            If GrossWeight = 16 Then
                FI = (FI_A50(0) - FI_A45(0)) * t + FI_A45(0)

            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                FI = Interpolate(16.0#, 2.0#, CDbl(GrossWeight), FI_A45(0), _
               FI_A50(0), FI_A45(1), FI_A50(1), t)
            ElseIf GrossWeight = 18 Then
                FI = (FI_A50(1) - FI_A45(1)) * t + FI_A45(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                FI = Interpolate(18.0#, 2.0#, CDbl(GrossWeight), FI_A45(1), _
               FI_A50(1), FI_A45(2), FI_A50(2), t)
            ElseIf GrossWeight = 20 Then
                FI = (FI_A50(2) - FI_A45(2)) * t + FI_A45(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                FI = Interpolate(20.0#, 2.0#, CDbl(GrossWeight), FI_A45(2), _
               FI_A50(2), FI_A45(3), FI_A50(3), t)
            ElseIf GrossWeight = 22 Then
                FI = (FI_A50(3) - FI_A45(3)) * t + FI_A45(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                FI = Interpolate(22.0#, 2.0#, CDbl(GrossWeight), FI_A45(3), _
               FI_A50(3), FI_A45(4), FI_A50(4), t)
            ElseIf GrossWeight = 24 Then
                FI = (FI_A50(4) - FI_A45(4)) * t + FI_A45(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                FI = Interpolate(24.0#, 2.0#, CDbl(GrossWeight), FI_A45(4), _
               FI_A50(4), FI_A45(5), FI_A50(5), t)
            ElseIf GrossWeight = 26 Then
                FI = (FI_A50(5) - FI_A45(5)) * t + FI_A45(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                FI = Interpolate(26.0#, 2.0#, CDbl(GrossWeight), FI_A45(5), _
               FI_A50(5), FI_A45(6), FI_A50(6), t)
            ElseIf GrossWeight = 28 Then
                FI = (FI_A50(6) - FI_A45(6)) * t + FI_A45(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                FI = Interpolate(28.0#, 2.0#, CDbl(GrossWeight), FI_A45(6), _
               FI_A50(6), FI_A45(7), FI_A50(7), t)
            ElseIf GrossWeight = 30 Then
                FI = (FI_A50(7) - FI_A45(7)) * t + FI_A45(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                FI = Interpolate(30.0#, 2.0#, CDbl(GrossWeight), FI_A45(7), _
               FI_A50(7), FI_A45(8), FI_A50(8), t)
            ElseIf GrossWeight = 32 Then
                FI = (FI_A50(8) - FI_A45(8)) * t + FI_A45(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                FI = Interpolate(32.0#, 2.0#, CDbl(GrossWeight), FI_A45(8), _
               FI_A50(8), FI_A45(9), FI_A50(9), t)
            ElseIf GrossWeight = 34 Then
                FI = (FI_A50(9) - FI_A45(9)) * t + FI_A45(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                FI = Interpolate(34.0#, 2.0#, CDbl(GrossWeight), FI_A45(9), _
               FI_A50(9), FI_A45(10), FI_A50(10), t)
            ElseIf GrossWeight = 36 Then
                FI = (FI_A50(10) - FI_A45(10)) * t + FI_A45(10)
            End If


        ElseIf CruiseAlt = 50000 Then
            ' 50,000 ft is the highest altitude handled; anything above it goes to the Else.
            ' Example: 31,000 lb gives 11.55 - (11.55 - 13.4) * 0.5 = 12.475, while 33,000 lb
            ' gives 13.4 because its two columns are equal.
            If GrossWeight = 16 Then
                FI = FI_A50(0)
            ElseIf GrossWeight > 16 And GrossWeight < 18 Then
                a = (GrossWeight - 16) / 2.0#
                FI = FI_A50(0) - (FI_A50(0) - FI_A50(1)) * a
            ElseIf GrossWeight = 18 Then
                FI = FI_A50(1)
            ElseIf GrossWeight > 18 And GrossWeight < 20 Then
                a = (GrossWeight - 18) / 2.0#
                FI = FI_A50(1) - (FI_A50(1) - FI_A50(2)) * a
            ElseIf GrossWeight = 20 Then
                FI = FI_A50(2)
            ElseIf GrossWeight > 20 And GrossWeight < 22 Then
                a = (GrossWeight - 20) / 2.0#
                FI = FI_A50(2) - (FI_A50(2) - FI_A50(3)) * a
            ElseIf GrossWeight = 22 Then
                FI = FI_A50(3)
            ElseIf GrossWeight > 22 And GrossWeight < 24 Then
                a = (GrossWeight - 22) / 2.0#
                FI = FI_A50(3) - (FI_A50(3) - FI_A50(4)) * a
            ElseIf GrossWeight = 24 Then
                FI = FI_A50(4)
            ElseIf GrossWeight > 24 And GrossWeight < 26 Then
                a = (GrossWeight - 24) / 2.0#
                FI = FI_A50(4) - (FI_A50(4) - FI_A50(5)) * a
            ElseIf GrossWeight = 26 Then
                FI = FI_A50(5)
            ElseIf GrossWeight > 26 And GrossWeight < 28 Then
                a = (GrossWeight - 26) / 2.0#
                FI = FI_A50(5) - (FI_A50(5) - FI_A50(6)) * a
            ElseIf GrossWeight = 28 Then
                FI = FI_A50(6)
            ElseIf GrossWeight > 28 And GrossWeight < 30 Then
                a = (GrossWeight - 28) / 2.0#
                FI = FI_A50(6) - (FI_A50(6) - FI_A50(7)) * a
            ElseIf GrossWeight = 30 Then
                FI = FI_A50(7)
            ElseIf GrossWeight > 30 And GrossWeight < 32 Then
                a = (GrossWeight - 30) / 2.0#
                FI = FI_A50(7) - (FI_A50(7) - FI_A50(8)) * a
            ElseIf GrossWeight = 32 Then
                FI = FI_A50(8)
            ElseIf GrossWeight > 32 And GrossWeight < 34 Then
                a = (GrossWeight - 32) / 2.0#
                FI = FI_A50(8) - (FI_A50(8) - FI_A50(9)) * a
            ElseIf GrossWeight = 34 Then
                FI = FI_A50(9)
            ElseIf GrossWeight > 34 And GrossWeight < 36 Then
                a = (GrossWeight - 34) / 2.0#
                FI = FI_A50(9) - (FI_A50(9) - FI_A50(10)) * a
            ElseIf GrossWeight = 36 Then
                FI = FI_A50(10)
            End If


        Else
            ' Negative altitudes and altitudes above 50,000 ft arrive here and return 0 without
            ' raising an error. A 0 result therefore looks the same as sea level or an
            ' out-of-range weight.
            FI = 0.0#
        End If

        ' The result stays at 0 unless exactly one altitude branch and one weight branch both
        ' matched.
        Return FI

    End Function

End Class
