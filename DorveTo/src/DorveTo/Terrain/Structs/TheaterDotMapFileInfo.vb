' Carries what TheaterDotMapFileReader decodes from a theater map file: map sizes, per-LOD
' dimensions, a normal and a green 256-color palette, and optional flags plus base longitude and
' latitude.
Namespace DorveTo.Terrain.Structs
Public Structure TheaterDotMapFileInfo

    Public FeetBetweenL0Posts As Single

    Public MEAMapWidth As UInt32
    Public MEAMapHeight As UInt32
    Public FeetToMeaCellConversionFactor As Single

    Public NumLODs As UInt32
    ''' <summary>
    ''' The reader allocates NumLODs + 1 slots and fills only the first NumLODs.
    ''' </summary>
    Public LODMapWidths() As UInt32
    Public LODMapHeights() As UInt32

    Public LastNearTiledLOD As UInt32
    Public LastFarTiledLOD As UInt32

    Public Pallete() As System.Drawing.Color ' color palette
    Public GreenPallete() As System.Drawing.Color ' green palette

    Public flags As UInt32
    Public baseLong As Single
    Public baseLat As Single

End Structure
End Namespace
