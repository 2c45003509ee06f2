' Turns a gross weight and a pitch setting into a takeoff speed in knots, and derives a rotation
' speed from a takeoff speed. TakeOffSpeed interpolates in a weight table, holds the end values
' outside 18 to 48 thousand, scales by pitch and rounds to whole knots.
Partial Public Class clsPW229

    'PW229Data
    Public Function TakeOffSpeed(GrossWt As Integer, Pitch As Integer) As Double
        'Answer in Knots and decimal fractions.

        Dim speeds(16) As Double 'TakeOff Speed
        ' Index 0 is 18 thousand and index 1 is 20 thousand. Each later index adds 4 thousand, up
        ' to 48 thousand at index 8.
        speeds(0) = 120.0 : speeds(1) = 127.55 : speeds(2) = 141.8 : speeds(3) = 154.55 : speeds(4) = 167 : speeds(5) = 179 : speeds(6) = 189 : speeds(7) = 199 : speeds(8) = 208
        ' The Double quotient is rounded back into the Integer, so 21400 becomes 21 and
        ' interpolation only sees whole thousands.
        GrossWt = GrossWt / 1000
        Dim fraction, total As Double
        If GrossWt < 18 Then total = speeds(0)
        If GrossWt = 18 Then total = speeds(0)
        If GrossWt > 18 And GrossWt < 20 Then
            fraction = (GrossWt - 18) / 2
            total = speeds(0) + (speeds(1) - speeds(0)) * fraction
        End If
        If GrossWt = 20 Then total = speeds(1)
        If GrossWt > 20 And GrossWt < 24 Then
            fraction = (GrossWt - 20) / 4
            ' For 21000, fraction is 0.25, so total is 127.55 + 14.25 * 0.25 = 131.11, which
            ' rounds to 131.
            total = speeds(1) + (speeds(2) - speeds(1)) * fraction
        End If
        If GrossWt = 24 Then total = speeds(2)
        If GrossWt > 24 And GrossWt < 28 Then
            fraction = (GrossWt - 24) / 4
            total = speeds(2) + (speeds(3) - speeds(2)) * fraction
        End If
        If GrossWt = 28 Then total = speeds(3)
        If GrossWt > 28 And GrossWt < 32 Then
            fraction = (GrossWt - 28) / 4
            total = speeds(3) + (speeds(4) - speeds(3)) * fraction
        End If
        If GrossWt = 32 Then total = speeds(4)
        If GrossWt > 32 And GrossWt < 36 Then
            fraction = (GrossWt - 32) / 4
            total = speeds(4) + (speeds(5) - speeds(4)) * fraction
        End If
        If GrossWt = 36 Then total = speeds(5)
        If GrossWt > 36 And GrossWt < 40 Then
            fraction = (GrossWt - 36) / 4
            total = speeds(5) + (speeds(6) - speeds(5)) * fraction
        End If
        If GrossWt = 40 Then total = speeds(6)
        If GrossWt > 40 And GrossWt < 44 Then
            fraction = (GrossWt - 40) / 4
            total = speeds(6) + (speeds(7) - speeds(6)) * fraction
        End If
        If GrossWt = 44 Then total = speeds(7)
        If GrossWt > 44 And GrossWt < 48 Then
            fraction = (GrossWt - 44) / 4
            total = speeds(7) + (speeds(8) - speeds(7)) * fraction
        End If
        If GrossWt >= 48 Then total = speeds(8)
        ' Pitch 8 and 9 add 8 and 4 percent, 11 to 13 subtract 4, 8 and 12 percent, and 10 or any
        ' other value leaves the speed unchanged.
        If Pitch = 8 Then total = total + (0.08 * total)
        If Pitch = 9 Then total = total + (0.04 * total)
        If Pitch = 10 Then
        ElseIf Pitch = 11 Then
            total = total - (0.04 * total)
        ElseIf Pitch = 12 Then
            total = total - (0.08 * total)
        ElseIf Pitch = 13 Then
            total = total - (0.12 * total)
        End If
        total = System.Math.Round(total, 0)

        TakeOffSpeed = total
    End Function

    Public Function RotationSpeed(TakeoffSpeed As Integer, MAXAB As Boolean) As Double


        If MAXAB = True Then

            ' A set MAXAB takes 15 knots off rather than 10, so 131 gives 116 instead of 121.
            RotationSpeed = Math.Round(TakeoffSpeed - 15, 0)
        Else
            RotationSpeed = Math.Round(TakeoffSpeed - 10, 0)
        End If


    End Function
End Class
