Imports DorveTo.DorveTo.Terrain.Structs
Namespace DorveTo.Terrain
''' <summary>
''' Reads one level of detail of the terrain: theater.O&lt;lod&gt; and theater.L&lt;lod&gt; (or
''' theater_&lt;tileSet&gt;.O/.L) in the terrain folder.
''' The O file is one UInt32 per block of the level (blocks row by row from the south-west,
''' TheaterDotMapFileInfo.LODMapWidths/Heights blocks), the byte offset of the block's first post
''' in the L file. The L file is a run of 9-byte post records: X1, Pallete, X2 Byte, TextureId
''' UInt32, Elevation UInt16 (feet); a block holds POSTS_PER_BLOCK x POSTS_PER_BLOCK posts, row by
''' row from its south-west corner.
''' </summary>
Public Class TheaterDotLxFileReader
    Public Const L_RECORD_SIZE As UInteger = 9
    Public Const POSTS_PER_BLOCK As Integer = 16

    ''' <summary>
    ''' Throws when either file is missing or the O file points past the L file.
    ''' </summary>
    Public Overridable Function LoadTheaterDotLxFile(lod As UInteger, terrainDir As String, tileSet As String) As TheaterDotLxFileInfo
        Dim baseName As String = "theater"
        If tileSet <> "" Then baseName = "theater_" & tileSet

        Dim oBytes() As Byte = System.IO.File.ReadAllBytes(terrainDir & baseName & ".O" & lod)
        Dim lBytes() As Byte = System.IO.File.ReadAllBytes(terrainDir & baseName & ".L" & lod)

        Dim info As New TheaterDotLxFileInfo()
        info.LoDLevel = lod
        info.LRecordSizeBytes = L_RECORD_SIZE

        Dim numBlocks As Integer = oBytes.Length \ 4
        ReDim info.O(numBlocks - 1)
        For i = 0 To numBlocks - 1
            info.O(i).LRecordStartingOffset = BitConverter.ToUInt32(oBytes, i * 4)
            If info.O(i).LRecordStartingOffset + CLng(POSTS_PER_BLOCK * POSTS_PER_BLOCK) * L_RECORD_SIZE > lBytes.Length Then
                Throw New System.IO.InvalidDataException("Block " & i & " of " & baseName & ".O" & lod & " points past the L file.")
            End If
        Next

        Dim numPosts As Integer = CInt(lBytes.Length \ L_RECORD_SIZE)
        ReDim info.L(numPosts - 1)
        info.MinElevation = UInt16.MaxValue
        info.minTexOffset = UInt32.MaxValue
        For i = 0 To numPosts - 1
            Dim p As Integer = CInt(i * L_RECORD_SIZE)
            info.L(i).X1 = lBytes(p)
            info.L(i).Pallete = lBytes(p + 1)
            info.L(i).X2 = lBytes(p + 2)
            info.L(i).TextureId = BitConverter.ToUInt32(lBytes, p + 3)
            info.L(i).Elevation = BitConverter.ToUInt16(lBytes, p + 7)
            If info.L(i).Elevation > info.MaxElevation Then info.MaxElevation = info.L(i).Elevation
            If info.L(i).Elevation < info.MinElevation Then info.MinElevation = info.L(i).Elevation
            If info.L(i).TextureId > info.maxTexOffset Then info.maxTexOffset = info.L(i).TextureId
            If info.L(i).TextureId < info.minTexOffset Then info.minTexOffset = info.L(i).TextureId
        Next
        If numPosts = 0 Then
            info.MinElevation = 0
            info.minTexOffset = 0
        End If

        Return info
    End Function
End Class
End Namespace
