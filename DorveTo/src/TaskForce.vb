''' <summary>
''' Builds a task force from a byte stream: the Unit constructor consumes its part, then orders and
''' supply are read, and nine bytes are skipped from version 83 onward.
''' </summary>
Public Class TaskForce
    Inherits Unit
    Public orders As Byte
    Public supply As Byte
    Protected Sub New()

    End Sub
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)
        orders = bytes(offset) : offset = offset + 1
        supply = bytes(offset) : offset = offset + 1
        If version >= 83 And version < 85 Then
            offset = offset + 9
        ElseIf version >= 85 Then
            offset = offset + 9
        End If
    End Sub
End Class
