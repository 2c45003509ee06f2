''' <summary>
''' Converts weather values for planning: pressure altitude from an altitude and an altimeter
''' setting in inHg, inHg to hPa and back, Celsius to Fahrenheit and back, and deviation from a
''' standard temperature. Each public property takes its inputs as parameters, and its getter
''' forwards them to one private function. No state is kept between calls, so they can be made in
''' any order. The default property lets an instance be indexed directly with an altitude and a
''' pressure.
''' </summary>
Public Class clsMeteo
    'Rev. 2008.10.16

    Default Public Property PressAltitude(ByVal Alt As Integer, ByVal PressInch As Double) As Integer
        Get
            Return PressAlt(Alt, PressInch)
        End Get
        Set(ByVal Value As Integer)
        End Set
    End Property

    Public Property Inch(ByVal Hpa As Integer) As Double
        Get
            Return HpaToInch(Hpa)
        End Get
        Set(ByVal Value As Double)

        End Set
    End Property

    Public Property Hpa(ByVal Inch As Double) As Double
        Get
            Return InchToHpa(Inch)
        End Get
        Set(ByVal Value As Double)

        End Set
    End Property

    ''' <summary>
    ''' CtoF, FtoC and IsaDev have no As clause, so they return Object and callers get a boxed
    ''' value.
    ''' </summary>
    Public Property CtoF(ByVal DegC As Double)
        Get
            Return DegCtoDegF(DegC)
        End Get
        Set(ByVal Value)

        End Set
    End Property

    Public Property FtoC(ByVal DegF As Double)
        Get
            Return DegFtoDegC(DegF)
        End Get
        Set(ByVal Value)

        End Set
    End Property

    Public Property IsaDev(ByVal Elv As Integer, ByVal TempC As Double)
        Get
            Return GetISADev(Elv, TempC)
        End Get
        Set(ByVal Value)

        End Set
    End Property


    ''' <summary>
    ''' Each 0.01 inHg away from 29.92 shifts the result by 10 units of Alt, rounded to an integer.
    ''' For example, Alt 1000 with 30.12 gives d of 200 and returns 800, while 29.72 returns 1200.
    ''' </summary>
    Private Function PressAlt(ByVal Alt As Integer, ByVal PressInch As Double) As Integer
        'Rev. 2007.07.26
        Dim d As Integer
        If PressInch > 29.92 Then
            d = CInt((PressInch - 29.92) * 1000)
        Else
            d = CInt((PressInch - 29.92) * 1000)
        End If
        Return Alt - d
    End Function

    Private Function HpaToInch(ByVal Hpa As Integer) As Double
        'Rev. 2008.10.17
        Dim Result As Double = 0.02953 * Hpa
        ' Clamped to 27..31 inHg, so out-of-range input such as 0 returns 27 rather than an error.
        ' For example, 1013 hPa gives about 29.91.
        If Result < 27 Then Result = 27
        If Result > 31 Then Result = 31
        Return Result
    End Function

    Private Function InchToHpa(ByVal Inch As Double) As Double
        'Rev. 2008.10.17
        Dim Result As Double = 33.8639 * Inch
        ' Clamped to 914..1050 hPa. For example, 29.92 inHg gives about 1013.2.
        If Result < 914 Then Result = 914
        If Result > 1050 Then Result = 1050
        Return Result
    End Function

    Private Function DegCtoDegF(ByVal DegC As Double) As Double
        'Rev. 2007.07.26
        Return ((DegC * 1.8) + 32)
    End Function
    Private Function DegFtoDegC(ByVal DegF As Double) As Double
        'Rev. 2007.07.26
        Return ((DegF - 32) * (5 / 9))
    End Function
    ''' <summary>
    ''' The standard temperature is 15°C at Elv 0 and falls 2°C per 1000 of Elv. The deviation is
    ''' the actual temperature minus the standard one, so 20°C at Elv 0 gives +5.
    ''' </summary>
    Private Function GetISADev(ByVal Elv As Integer, ByVal TempC As Double) As Integer
        'Rev. 2008.10.17
        Dim Real As Double = 15.0 - (Elv / 1000.0 * 2.0)
        ' The Double is rounded to an Integer, with halves going to the nearest even number. For
        ' example, 10°C at 5000 gives +5.
        Dim Result As Integer = TempC - Real
        Return Result
    End Function

End Class
