''' <summary>
''' A brigade record: the ground unit fields, then its element battalions.
''' </summary>
Public Class Brigade
    Inherits GroundUnit

    Public elements As Byte
    Public element() As F4Structs.VU_ID

    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        elements = bytes(offset) : offset += 1
        ReDim element(elements - 1)
        For i = 0 To elements - 1
            element(i) = ReadVU_ID(bytes, offset)
        Next
    End Sub
End Class
