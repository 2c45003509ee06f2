' Holds one O record: the starting offset of an L record.
Namespace DorveTo.Terrain.Structs
Public Structure TheaterDotOxFileRecord
    Public LRecordStartingOffset As UInt32
End Structure
End Namespace
