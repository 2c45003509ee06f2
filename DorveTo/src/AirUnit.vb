''' <summary>
''' An air unit (squadron, flight or package): no fields of its own beyond Unit's.
''' </summary>
Public Class AirUnit
    Inherits Unit

    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)
    End Sub
End Class
