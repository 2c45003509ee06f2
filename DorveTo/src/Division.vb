' Plain data holder for coordinates, identifiers, type and a VU_ID element array.
Imports F4Structs

Public Class Division
    Public x As Short
    Public y As Short
    Public nid As Short
    Public owner As Short
    Public type As Byte
    Public elements As Byte
    Public element() As VU_ID
End Class
