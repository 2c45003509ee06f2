Imports DorveTo.DorveTo.Terrain.Structs
Namespace DorveTo.Terrain
''' <summary>
''' Gives the terrain elevation in feet at a point of the theater, from the posts of level of
''' detail ELEVATION_LOD (read by TheaterDotLxFileReader), interpolated between the four posts
''' around the point.
''' </summary>
Public Class TerrainHeightCalculator
    ''' <summary>The level whose posts give the elevation (the planner reports a failed L2/O2 as "no elevation").</summary>
    Public Const ELEVATION_LOD As Integer = 2

    ''' <summary>
    ''' feetNorth and feetEast are measured from the theater's south-west corner. Throws when the
    ''' level is not loaded or the point lies outside the map.
    ''' </summary>
    Public Overridable Function CalculateTerrainHeight(feetNorth As Single, feetEast As Single, db As TerrainDB) As Single
        Dim lx As TheaterDotLxFileInfo = db.TheaterDotLxFiles(ELEVATION_LOD)
        Dim feetPerPost As Double = db.TheaterDotMap.FeetBetweenL0Posts * (2 ^ ELEVATION_LOD)

        Dim postRow As Double = feetNorth / feetPerPost
        Dim postCol As Double = feetEast / feetPerPost
        Dim r0 As Integer = CInt(Math.Floor(postRow))
        Dim c0 As Integer = CInt(Math.Floor(postCol))
        Dim fr As Double = postRow - r0
        Dim fc As Double = postCol - c0

        Dim h00 As Double = PostElevation(lx, db.TheaterDotMap, r0, c0)
        Dim h01 As Double = PostElevation(lx, db.TheaterDotMap, r0, c0 + 1)
        Dim h10 As Double = PostElevation(lx, db.TheaterDotMap, r0 + 1, c0)
        Dim h11 As Double = PostElevation(lx, db.TheaterDotMap, r0 + 1, c0 + 1)

        Dim south As Double = h00 + (h01 - h00) * fc
        Dim north As Double = h10 + (h11 - h10) * fc
        Return CSng(south + (north - south) * fr)
    End Function

    ''' <summary>
    ''' The elevation of one post; a post on the map's north or east edge takes its inner
    ''' neighbour's.
    ''' </summary>
    Private Function PostElevation(lx As TheaterDotLxFileInfo, map As TheaterDotMapFileInfo, row As Integer, col As Integer) As Double
        Const ppb As Integer = TheaterDotLxFileReader.POSTS_PER_BLOCK
        Dim blocksWide As Integer = CInt(map.LODMapWidths(ELEVATION_LOD))
        Dim blocksHigh As Integer = CInt(map.LODMapHeights(ELEVATION_LOD))
        If row = blocksHigh * ppb Then row -= 1
        If col = blocksWide * ppb Then col -= 1
        If row < 0 Or col < 0 Or row >= blocksHigh * ppb Or col >= blocksWide * ppb Then
            Throw New ArgumentOutOfRangeException("feetNorth/feetEast", "The point lies outside the terrain map.")
        End If

        Dim block As Integer = (row \ ppb) * blocksWide + (col \ ppb)
        Dim first As Long = lx.O(block).LRecordStartingOffset \ lx.LRecordSizeBytes
        Return lx.L(CInt(first + (row Mod ppb) * ppb + (col Mod ppb))).Elevation
    End Function
End Class
End Namespace
