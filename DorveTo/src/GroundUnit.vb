''' <summary>
''' Extends Unit by reading after the base data: a 1-byte orders value, a 2-byte division and an
''' 8-byte VU_ID made of two 32-bit values, advancing the caller's offset by 11.
''' </summary>
Public Class GroundUnit 'As A Unit
    Inherits Unit

    Public orders As Byte
    Public division As Short
    Public aobj As F4Structs.VU_ID '8

    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        orders = bytes(offset) : offset += 1 '1
        division = BitConverter.ToInt16(bytes, offset) : offset += 2  '2

        aobj = New F4Structs.VU_ID
        aobj.num_ = BitConverter.ToUInt32(bytes, offset) : offset += 4 '4
        aobj.creator_ = BitConverter.ToUInt32(bytes, offset) : offset += 4 '4
    End Sub
End Class
