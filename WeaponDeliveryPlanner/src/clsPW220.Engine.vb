Option Strict Off
Option Explicit On

Partial Public Class clsPW220
    Inherits clsEngine

    ''' <summary>
    ''' This engine has no acceleration check/refusal chart of its own; it reads the chart of the
    ''' F100-PW-229 (clsPW229), the charted engine of the same family. Off the chart it returns
    ''' 0.
    ''' </summary>
    Public Function AccRefusal(ByVal AB As Boolean, ByVal TOFactor As Double, ByVal GrossWt As Double) As Double
        Dim Chart As New clsPW229
        AccRefusal = Chart.AccRefusal(AB, TOFactor, GrossWt)
    End Function

End Class
