' Derives takeoff, rotation and refusal speeds; rotation builds on a takeoff speed, and refusal
' speed passes through three chained corrections.
Partial Public Class clsPW220

    Public Function TakeOffSpeed(ByVal GrossWt As Integer, ByVal Pitch As Integer) As Double
        ' Quadratic in weight per thousand: a weight of 20000 gives 127.075.
        TakeOffSpeed = -0.0422 * (GrossWt / 1000) ^ 2 + 5.6514 * (GrossWt / 1000) + 30.927
        ' Each pitch unit below 12 adds 3%, so pitch 10 turns 127.075 into about 134.7, rounded to
        ' 135; pitch above 12 lowers it.
        TakeOffSpeed = TakeOffSpeed + TakeOffSpeed * ((12 - Pitch) * 0.03)
        ' Round to integer values
        TakeOffSpeed = Math.Round(TakeOffSpeed, 0)
    End Function

    Public Function RotationSpeed(ByVal TakeoffSpeed As Integer, ByVal MAXAB As Boolean) As Double
        ' MAXAB takes 15 off the takeoff speed, otherwise 10.
        If MAXAB Then RotationSpeed = Math.Round(TakeoffSpeed - 15, 0) Else RotationSpeed = Math.Round(TakeoffSpeed - 10, 0)
    End Function

    ''' <summary>
    ''' Each correction works on the previous stage's result.
    ''' </summary>
    Public Function RefusalSpeed(ByVal AB As Boolean, ByVal TOFactor As Double, ByVal GrossWt As Double, ByVal RunwayLenght As Integer, ByVal HWC As Double) As Double
        Dim Refusal As Double
        'Airspeed for Specific Aircraft Weight and Pitch Alternate
        Refusal = AccRefusal(AB, TOFactor, GrossWt)
        'Runway length correction
        RefusalSpeed = RwyRefusal(AB, Refusal, RunwayLenght)
        'Wind Correction
        RefusalSpeed = RefusalWindCorrection(RefusalSpeed, HWC)
    End Function

End Class
