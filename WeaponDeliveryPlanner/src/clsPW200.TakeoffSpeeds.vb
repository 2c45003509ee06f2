' Estimates a takeoff speed from gross weight, scaled by pitch, and derives rotation speed by
' subtracting a fixed margin chosen by the MAXAB flag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class clsPW200
    Public Function TakeOffSpeed(GrossWt As Integer, Pitch As Integer) As Double

        Dim CalcGrossWt As Double
        CalcGrossWt = System.Math.Round(3.1875 * GrossWt / 1000.0# + 64.25, 0)
        ' Each pitch unit below 12 adds 3% and each unit above subtracts 3%; for example, 20000
        ' gives 128, and pitch 10 gives 135.68, which rounds to 136.
        CalcGrossWt = CalcGrossWt + CalcGrossWt * ((12 - Pitch) * 0.03)
        'Pitch correction
        CalcGrossWt = System.Math.Round(CalcGrossWt, 0)
        Return CalcGrossWt

    End Function

    Public Function RotationSpeed(TakeoffSpeed As Integer, MAXAB As Boolean) As Double

        If MAXAB = True Then
            RotationSpeed = System.Math.Round(CDec(TakeoffSpeed - 15), 0)

        Else
            RotationSpeed = System.Math.Round(CDec(TakeoffSpeed - 10), 0)
        End If

    End Function

End Class
