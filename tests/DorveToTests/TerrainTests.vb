Imports System.IO
Imports Xunit
Imports DorveTo.DorveTo.Terrain

''' <summary>
''' The terrain elevation lookup: theater.map gives the post spacing and block counts, the L/O
''' files of level 2 the posts.
''' </summary>
Public Class TerrainTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "DorveToTerrain_" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar

    Public Sub New()
        Directory.CreateDirectory(dir)
        ' theater.map: header, 256 palette entries, then width and height in blocks per level.
        Dim map As New List(Of Byte)
        map.AddRange(BitConverter.GetBytes(100.0F))
        map.AddRange(BitConverter.GetBytes(1UI)) : map.AddRange(BitConverter.GetBytes(1UI))
        map.AddRange(BitConverter.GetBytes(1.0F))
        map.AddRange(BitConverter.GetBytes(3UI)) : map.AddRange(BitConverter.GetBytes(0UI)) : map.AddRange(BitConverter.GetBytes(0UI))
        map.AddRange(New Byte(1023) {})
        For lod = 0 To 2
            map.AddRange(BitConverter.GetBytes(1UI)) : map.AddRange(BitConverter.GetBytes(1UI))
        Next
        File.WriteAllBytes(dir & "theater.map", map.ToArray())
        ' Level 2: one block of 16 x 16 posts 400 ft apart; the elevation is 10 ft per post east
        ' and 100 ft per post north.
        Dim l As New List(Of Byte)
        For row = 0 To 15
            For col = 0 To 15
                l.AddRange({CByte(0), CByte(7), CByte(0)})
                l.AddRange(BitConverter.GetBytes(CUInt(row)))
                l.AddRange(BitConverter.GetBytes(CUShort(row * 100 + col * 10)))
            Next
        Next
        File.WriteAllBytes(dir & "theater.L2", l.ToArray())
        File.WriteAllBytes(dir & "theater.O2", BitConverter.GetBytes(0UI))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub CalculateTerrainHeight_InterpolatesBetweenThePostsOfLevel2()
        Dim db As New TerrainDB
        db.TheaterDotMap = New TheaterDotMapFileReader().ReadTheaterDotMapFile(dir & "theater.map")
        ReDim db.TheaterDotLxFiles(2)
        db.TheaterDotLxFiles(2) = New TheaterDotLxFileReader().LoadTheaterDotLxFile(2, dir, "")

        Dim calc As New TerrainHeightCalculator
        Assert.Equal(CUShort(1650), db.TheaterDotLxFiles(2).MaxElevation)
        Assert.Equal(220.0F, calc.CalculateTerrainHeight(800, 800, db))
        Assert.Equal(275.0F, calc.CalculateTerrainHeight(1000, 1000, db))
    End Sub

    <Fact>
    Public Sub LoadTheaterDotLxFile_ThrowsForAMissingLevel()
        Assert.ThrowsAny(Of Exception)(Function() New TheaterDotLxFileReader().LoadTheaterDotLxFile(1, dir, ""))
    End Sub
End Class
