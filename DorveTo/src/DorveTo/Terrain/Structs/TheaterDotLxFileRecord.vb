' Holds one L record: three byte fields, a 32-bit texture ID and an elevation.
Namespace DorveTo.Terrain.Structs
Public Structure TheaterDotLxFileRecord
    Public X1 As Byte
    Public Pallete As Byte
    Public X2 As Byte
    Public TextureId As UInt32

    Public Elevation As UInt16

End Structure
End Namespace
