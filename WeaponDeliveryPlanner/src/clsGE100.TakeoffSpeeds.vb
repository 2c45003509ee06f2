Partial Public Class clsGE100
    ''' <summary>
    '''     Returns the take off speed in KIAS.
    ''' </summary>
    ''' <param name="GrossWt">Gross weight in Kg.</param>
    ''' <param name="Pitch">Pitch norm.</param>
    ''' <returns>Take off speed.</returns>
    Public Function TakeOffSpeed(ByVal GrossWt As Integer, ByVal Pitch As Integer) As Double
        ' Quadratic in tonnes; / is floating division, so 20000 kg gives 127.075.
        TakeOffSpeed = (-0.0422 * ((GrossWt / 1000) ^ 2)) + (5.6514 * (GrossWt / 1000)) + 30.927
        ' Each pitch step below 12 adds 3%, each above removes 3%; pitch 10 makes 127.075 about
        ' 134.7.
        TakeOffSpeed += (TakeOffSpeed * ((12 - Pitch) * 0.03))
        ' Halves round to the nearest even number.
        TakeOffSpeed = Math.Round(TakeOffSpeed, 0)
        Return TakeOffSpeed
    End Function

    ''' <summary>
    '''     Returns the rotation speed.
    ''' </summary>
    ''' <param name="TakeoffSpeed">Takeoff speed.</param>
    ''' <param name="MAXAB">Boolean indicating if the AB is on or off.</param>
    ''' <returns>Rotation speed.</returns>
    Public Function RotationSpeed(ByVal TakeoffSpeed As Integer, ByVal MAXAB As Boolean) As Double
        If MAXAB Then
            Return CDbl(Math.Round(CDec(TakeoffSpeed - 15), 0))
        Else
            Return CDbl(Math.Round(CDec(TakeoffSpeed - 10), 0))
        End If
    End Function
End Class
