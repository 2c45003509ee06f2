' Computes a takeoff speed from gross weight using a quadratic fit plus a pitch correction, then
' RotationSpeed subtracts a fixed margin from a takeoff speed.
Option Strict Off
Option Explicit On

Partial Public Class clsGE129
	''CALCULATIONS

    Public Function TakeOffSpeed(ByVal GrossWt As Integer, ByVal Pitch As Integer) As Double
        Dim TOSwtCor As Double
        ' Weight is used in thousands: 20000 gives x=20, so -16.88 + 113.028 + 30.927 = 127.075.
        TOSwtCor = -0.0422 * ((GrossWt / 1000) ^ 2) + 5.6514 * (GrossWt / 1000) + 30.927
        ' Pitch 10 adds 6% to that value, pitch 12 leaves it unchanged, and pitch above 12 reduces
        ' it.
        TOSwtCor = TOSwtCor + TOSwtCor * ((12 - Pitch) * 0.03) '3% per degree below recommended
        TakeOffSpeed = System.Math.Round(TOSwtCor, 0)
    End Function

    Public Function RotationSpeed(ByVal TakeoffSpeed As Integer, ByVal MAXAB As Boolean) As Double
        ' The margin is 15 when MAXAB is set and 10 otherwise.
        If MAXAB = True Then
            RotationSpeed = System.Math.Round(TakeoffSpeed - 15, 0)
        Else : RotationSpeed = System.Math.Round(TakeoffSpeed - 10, 0)
        End If
    End Function
End Class
