Option Strict Off
Option Explicit On

Partial Public Class clsGE129
    Inherits clsEngine

    ''' <summary>
    ''' This engine has no take-off factor chart of its own. Like its siblings it reads a factor
    ''' chart for PressureAlt and TempCelcius and scales it by MilFactor; the chart is the
    ''' F100-PW-220 one (clsPW220), the stronger of the two charted engines. Off the
    ''' chart (altitude outside -2000..10000, temperature outside -40..50) it returns 0.
    ''' </summary>
    Public Function TakeoffFactor(ByVal PressureAlt As Decimal, ByVal TempCelcius As Decimal, ByVal MilFactor As Double) As Double
        Dim Chart As New clsPW220
        TakeoffFactor = Chart.TakeoffFactor(PressureAlt, TempCelcius, MilFactor)
    End Function

    Public Function RefusalSpeed(ByVal AB As Boolean, ByVal TOFactor As Double, ByVal GrossWt As Double, ByVal RunwayLenght As Integer, ByVal HWC As Double) As Double
        ' Runway correction applies to the weight-based value, then wind to that result.
        Dim Refusal As Double
        'Airspeed for Specific Aircraft Weight and Pitch Alternate
        Refusal = AccRefusal(AB, TOFactor, GrossWt)
        'Runway length correction
        RefusalSpeed = RwyRefusal(AB, Refusal, RunwayLenght)
        'Wind Correction
        RefusalSpeed = RefusalWindCorrection(RefusalSpeed, HWC)
    End Function

End Class
