Imports DorveTo.DorveTo.Terrain.Structs
Namespace DorveTo.Terrain
''' <summary>
''' The loaded terrain: the theater.map header and one L/O pair per level of detail (a level
''' that failed to load stays empty).
''' </summary>
Public Class TerrainDB
    Public TheaterDotMap As TheaterDotMapFileInfo
    Public TheaterDotLxFiles() As TheaterDotLxFileInfo
End Class
End Namespace
