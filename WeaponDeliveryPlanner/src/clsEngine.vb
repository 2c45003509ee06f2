Option Strict Off
Option Explicit On

''' <summary>
''' What the five engine classes (clsGE100, clsGE129, clsPW200, clsPW220, clsPW229) share: the
''' two-way chart interpolation their tables call, and the runway and wind corrections that turn
''' the acceleration check/refusal chart value into a refusal speed. Each engine class inherits
''' it in its own piece.
''' </summary>
Public MustInherit Class clsEngine

    ''' <summary>
    ''' Blends two table rows at two breakpoints. At the lower breakpoint x0 the value is lo0
    ''' blended towards hi0 by t, at the upper breakpoint x0 + dx it is lo1 blended towards hi1 by
    ''' t. The result lies on the line between those two values at x. For example, x0 0, dx 0.5,
    ''' x 0.25, rows 0/10 and 50/60, t 0.5 gives 5 + (55 - 5) * 0.5 = 30.
    ''' </summary>
    Protected Function Interpolate(ByVal x0 As Double, ByVal dx As Double, ByVal x As Double, _
                                   ByVal lo0 As Double, ByVal hi0 As Double, _
                                   ByVal lo1 As Double, ByVal hi1 As Double, _
                                   ByVal t As Double) As Double
        Dim A As Double = lo0 + (hi0 - lo0) * t          'blend at the lower breakpoint
        Dim B As Double = lo1 + (hi1 - lo1) * t          'blend at the upper breakpoint
        Return A + (B - A) * (x - x0) / dx
    End Function

    ''' <summary>
    ''' Runway length correction. No engine carries the runway part of the refusal chart, so the
    ''' chart value from AccRefusal is taken as the refusal speed in knots on a reference runway,
    ''' 2000 ft with AB and 2500 ft with Mil power, and scaled with the square root of the runway
    ''' length, since the distance to reach a speed and stop again grows with the square of that
    ''' speed. For example, 80 on 8000 ft with AB gives 80 * 2 = 160 kts. A chart value of 0 (off
    ''' the chart) stays 0.
    ''' </summary>
    Protected Function RwyRefusal(ByVal AB As Boolean, ByVal Refusal As Double, ByVal RunwayLenght As Integer) As Double
        Dim RefRunway As Double
        If AB = True Then RefRunway = 2000 Else RefRunway = 2500
        ' No runway selected reaches here as 0 - 150; it has no refusal speed.
        If RunwayLenght <= 0 Then Return 0
        RwyRefusal = Refusal * Math.Sqrt(RunwayLenght / RefRunway)
    End Function

    ''' <summary>
    ''' Wind correction. The runway figures are ground distances, so a head wind adds its
    ''' component to the airspeed reached at the refusal point and a tail wind (negative HWC)
    ''' takes it off. The result is rounded to whole knots. A refusal of 0 (off the chart) stays
    ''' 0.
    ''' </summary>
    Protected Function RefusalWindCorrection(ByVal Refusal As Double, ByVal HWC As Double) As Double
        If Refusal = 0 Then Return 0
        RefusalWindCorrection = Math.Round(Refusal + HWC, 0)
    End Function

End Class
