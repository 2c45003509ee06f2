' Holds arrays of L and O records with texture-offset and elevation bounds, the L record byte size
' and a LoD level number.
Namespace DorveTo.Terrain.Structs
Public Structure TheaterDotLxFileInfo
    Public minTexOffset As UInt32
    Public maxTexOffset As UInt32

    Public LRecordSizeBytes As UInt32

    Public MaxElevation As UInt16
    Public MinElevation As UInt16

    Public L() As TheaterDotLxFileRecord
    Public O() As TheaterDotOxFileRecord

    Public LoDLevel As UInt32
End Structure
End Namespace
