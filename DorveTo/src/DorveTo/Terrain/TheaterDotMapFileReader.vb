' Reads a whole theater map file into memory and decodes it with BitConverter at fixed offsets
' into a TheaterDotMapFileInfo. Header fields sit at 0 to 27, a 256-entry packed palette at 28,
' and width/height pairs per LOD from 1052, followed by optional flags, longitude and latitude.
' Each palette entry also yields a green-only color. A missing file returns a struct with only the
' two 256-color arrays set.
Imports System.Drawing
Imports DorveTo.DorveTo.Terrain.Structs
Namespace DorveTo.Terrain
Public Class TheaterDotMapFileReader
    Public Overridable Function ReadTheaterDotMapFile(theaterDotMapFilePath As String) As TheaterDotMapFileInfo

        Dim nfi As New TheaterDotMapFileInfo()
        nfi.Pallete = New Color(255) {}
        nfi.GreenPallete = New Color(255) {}

        If System.IO.File.Exists(theaterDotMapFilePath) = True Then

            ' the whole thing at once
            Dim fi As New System.IO.FileInfo(theaterDotMapFilePath)

            ' CInt throws OverflowException for files longer than Int32.MaxValue bytes, before
            ' anything is read.
            Dim FileLen As Integer = CInt(fi.Length)
            ' VB array bounds are inclusive, so the buffer holds FileLen + 1 bytes. The length
            ' checks below compare against FileLen, not the buffer's length.
            Dim buffer(FileLen) As Byte

            Using fs As New System.IO.FileStream(theaterDotMapFilePath, System.IO.FileMode.Open)
                fs.Seek(0, System.IO.SeekOrigin.Begin)
                fs.Read(buffer, 0, buffer.Length)
            End Using


            ' read it all in
            ' first parse the header
            nfi.FeetBetweenL0Posts = BitConverter.ToSingle(buffer, 0)
            nfi.MEAMapWidth = BitConverter.ToUInt32(buffer, 4)
            nfi.MEAMapHeight = BitConverter.ToUInt32(buffer, 8)
            nfi.FeetToMeaCellConversionFactor = BitConverter.ToSingle(buffer, 12)
            nfi.NumLODs = BitConverter.ToUInt32(buffer, 16)
            nfi.LastNearTiledLOD = BitConverter.ToUInt32(buffer, 20)
            nfi.LastFarTiledLOD = BitConverter.ToUInt32(buffer, 24)

            ' next parse the pallete
            Dim CPal(255) As UInt32

            For PalI = 0 To CPal.Length - 1
                CPal(PalI) = BitConverter.ToUInt32(buffer, 28 + (PalI * 4))
            Next

            For PalI = 0 To CPal.Length - 1
                Dim R As Byte
                Dim G As Byte
                Dim B As Byte
                Dim A As Byte

                ' The low byte is red, then green, blue, and alpha in the high byte; &H80FF0010
                ' gives R=&H10, G=0, B=&HFF, A=&H80.
                R = CPal(PalI) And &HFF
                G = CPal(PalI) >> 8 And &HFF
                B = CPal(PalI) >> 16 And &HFF
                A = CPal(PalI) >> 24 And &HFF


                Dim normalColor As Color = Color.FromArgb(A, R, G, B)
                nfi.Pallete(PalI) = normalColor

                A = CPal(PalI) >> 24 And &HFF

                R = 0
                B = 0
                ' The green-only copy weights red, green and blue 1:2:1 and keeps alpha; R=200,
                ' G=100, B=40 gives G=50+50+10=110, never above 255.
                G = CByte(normalColor.R * 0.25F + normalColor.G * 0.5F + normalColor.B * 0.25F)

                Dim greenColor As Color = Color.FromArgb(A, R, G, B)
                nfi.GreenPallete(PalI) = greenColor

            Next

            ' The 256 palette entries end at 1051, and each LOD then takes 8 bytes (width, then
            ' height), so NumLODs=3 needs at least 1076 bytes; Long arithmetic keeps a huge count
            ' from overflowing.
            If 1052L + (CLng(nfi.NumLODs) * 8L) > FileLen Then
                Throw New System.IO.InvalidDataException("The number of LODs in the map file exceeds the file's length.")
            End If

            ' Inclusive bounds give NumLODs + 1 slots; the last one stays zero.
            ReDim nfi.LODMapHeights(nfi.NumLODs)
            ReDim nfi.LODMapWidths(nfi.NumLODs)

            For LODI As Integer = 0 To nfi.NumLODs - 1
                nfi.LODMapWidths(LODI) = BitConverter.ToUInt32(buffer, 1052 + (LODI * 8))
                nfi.LODMapHeights(LODI) = BitConverter.ToUInt32(buffer, 1056 + (LODI * 8))
            Next

            ' These defaults remain when the file ends before the optional trailing fields.
            nfi.flags = 0
            nfi.baseLong = 119.114876F
            nfi.baseLat = 33.775917F

            ' Trailing fields start right after the LOD table, at 1052 + 8 * NumLODs. With
            ' NumLODs=3, flags sit at 1076 and need FileLen >= 1080, longitude at 1080 and
            ' latitude at 1084; with NumLODs=0 the loop above never runs and flags come from 1052.
            If FileLen >= (1056 + ((nfi.NumLODs - 1) * 8) + 8) Then
                nfi.flags = BitConverter.ToUInt32(buffer, (1056 + ((nfi.NumLODs - 1) * 8) + 4))
            End If

            If FileLen >= (1056 + ((nfi.NumLODs - 1) * 8) + 12) Then
                nfi.baseLong = BitConverter.ToSingle(buffer, (1056 + ((nfi.NumLODs - 1) * 8) + 8))
            End If

            If FileLen >= (1056 + ((nfi.NumLODs - 1) * 8) + 16) Then
                nfi.baseLat = BitConverter.ToSingle(buffer, (1056 + ((nfi.NumLODs - 1) * 8) + 12))
            End If

        End If


        Return nfi

    End Function
End Class
End Namespace
