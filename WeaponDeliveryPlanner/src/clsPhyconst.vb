''' <summary>
''' Physical constants and plane geometry in the game's feet. The constants hold the values of
''' DorveTo.CampLib. Every member is Shared (Const), so a field of this class that was never
''' created still serves them, and files that import the class use them by name.
''' </summary>
Public Class clsPhyconst
    Public Const RTD As Single = 57.29578
    Public Const DTR As Single = 0.01745329
    Public Const FT_TO_METERS As Single = 0.30488
    Public Const FEET_PER_KM As Single = 3279.98
    Public Const FEET_PER_METER As Single = 3.27998F
    Public Const FT_TO_NM As Single = 0.0001646
    Public Const NM_TO_FT As Single = 6076.211
    Public Const KM_TO_FT As Single = FEET_PER_KM
    Public Const EARTH_RADIUS_FT As Single = 20925700.0F
    Public Const FT_PER_MINUTE As Single = 6087.0312
    Public Const FT_PER_DEGREE As Single = (FT_PER_MINUTE * 60.0F)

    ''' <summary>
    ''' Straight-line distance in feet between two points in feet.
    ''' </summary>
    Public Shared Function Distance(ByVal StartPoint As PointF, ByVal EndPoint As PointF) As Double
        Dim dX As Double = EndPoint.X - StartPoint.X
        Dim dY As Double = EndPoint.Y - StartPoint.Y
        Return Math.Sqrt(dX * dX + dY * dY)
    End Function

    ''' <summary>
    ''' Distance in grid units (km) between two grid points.
    ''' </summary>
    Public Shared Function DistanceGrid(ByVal StartPoint As Point, ByVal EndPoint As Point) As Double
        Dim dX As Double = EndPoint.X - StartPoint.X
        Dim dY As Double = EndPoint.Y - StartPoint.Y
        Return Math.Sqrt(dX * dX + dY * dY)
    End Function

    ''' <summary>
    ''' Course in degrees (0 to 360, clockwise from north) from StartPoint to EndPoint, with X the
    ''' north and Y the east coordinate in feet.
    ''' </summary>
    Public Shared Function Track(ByVal StartPoint As PointF, ByVal EndPoint As PointF) As Double
        Dim Trk As Double = Math.Atan2(EndPoint.Y - StartPoint.Y, EndPoint.X - StartPoint.X) * RTD
        If Trk < 0 Then Trk += 360
        Return Trk
    End Function

    ''' <summary>
    ''' The point halfway between two points.
    ''' </summary>
    Public Shared Function HalfWay(ByVal StartPoint As PointF, ByVal EndPoint As PointF) As PointF
        Return New PointF((StartPoint.X + EndPoint.X) / 2, (StartPoint.Y + EndPoint.Y) / 2)
    End Function
End Class
