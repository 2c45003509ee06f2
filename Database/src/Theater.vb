' Reads and writes a binary theater table with a 4-byte header (a 16-bit format version, then a
' 16-bit record count) followed by fixed 166-byte records. ReadTheaterVer looks only at the
' version word. ReadTheater skips past it and decodes each record field by field with a running
' offset. WriteTheater takes the version and count as arguments, totals the record bytes, adds the
' header and lays out fields in the order ReadTheater expects. That file order puts ThrSize before
' height, unlike the declaration order of the Theater structure, so the methods rather than the
' structure define the layout.
Imports Database.DatabaseStructs

Public Class Theater
    ''' <summary>
    ''' Returns -1 when the file does not exist; otherwise it returns the first Int16 of the file,
    ''' which WriteTheater takes from ThrVer.
    ''' </summary>
    Public Function ReadTheaterVer(ByVal TheaterFile As String) As Short
        ReadTheaterVer = -1
        If System.IO.File.Exists(TheaterFile) Then
            Dim TheaterStream As New System.IO.FileStream(TheaterFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim TheaterBytes(TheaterStream.Length) As Byte
            TheaterStream.Read(TheaterBytes, 0, TheaterStream.Length)
            TheaterStream.Close()
            TheaterStream.Dispose()

            ReadTheaterVer = System.BitConverter.ToInt16(TheaterBytes, 0)
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when the file is missing and an empty array when the stored count is zero.
    ''' The whole file is loaded before decoding.
    ''' </summary>
    Public Function ReadTheater(ByVal TheaterFile As String) As DatabaseStructs.Theater()
        If Not System.IO.File.Exists(TheaterFile) Then
            Return Nothing
        End If
        Dim TheaterStream As New System.IO.FileStream(TheaterFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim TheaterBytes(TheaterStream.Length) As Byte
        TheaterStream.Read(TheaterBytes, 0, TheaterStream.Length)
        TheaterStream.Close()
        TheaterStream.Dispose()

        Dim pointer As Integer = 0
        ' The version is read only to step over it; the record count follows at offset 2.
        Dim formatVer As Integer = System.BitConverter.ToInt16(TheaterBytes, pointer)
        pointer += 2
        Dim numTheater As Integer = System.BitConverter.ToInt16(TheaterBytes, pointer)
        pointer += 2

        ' Records start at offset 4, so two theaters need 4 + 2 × 166 = 336 bytes.
        Dim TheaterRet(numTheater - 1) As DatabaseStructs.Theater
        For i = 0 To numTheater - 1
            Dim Theater As New DatabaseStructs.Theater()

            Theater.id = System.BitConverter.ToInt16(TheaterBytes, pointer)
            pointer += 2

            Theater.base = System.BitConverter.ToInt16(TheaterBytes, pointer)
            pointer += 2

            Array.Resize(Theater.name, 20)
            ' Name, NameIdx, Map (20 bytes each) and location (60 bytes) are decoded one byte
            ' per char (ISO-8859-1), keeping any NUL padding.
            Theater.name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(TheaterBytes, pointer, 20)
            pointer += 20

            Array.Resize(Theater.NameIdx, 20)
            Theater.NameIdx = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(TheaterBytes, pointer, 20)
            pointer += 20

            Array.Resize(Theater.Map, 20)
            Theater.Map = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(TheaterBytes, pointer, 20)
            pointer += 20

            Array.Resize(Theater.location, 60)
            Theater.location = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(TheaterBytes, pointer, 60)
            pointer += 60

            ' defLat and defLong are singles taken straight from their 4 raw bytes.
            Theater.defLat = System.BitConverter.ToSingle(TheaterBytes, pointer)
            pointer += 4

            Theater.defLong = System.BitConverter.ToSingle(TheaterBytes, pointer)
            pointer += 4

            ' ThrSize sits between defLong and height in the file, not after height as in the
            ' structure.
            Theater.ThrSize = System.BitConverter.ToInt16(TheaterBytes, pointer)
            pointer += 2

            ' height and width are 8-byte doubles, while the other coordinates are 4-byte singles.
            Theater.height = System.BitConverter.ToDouble(TheaterBytes, pointer)
            pointer += 8

            Theater.width = System.BitConverter.ToDouble(TheaterBytes, pointer)
            pointer += 8

            Theater.north = System.BitConverter.ToSingle(TheaterBytes, pointer)
            pointer += 4

            Theater.south = System.BitConverter.ToSingle(TheaterBytes, pointer)
            pointer += 4

            Theater.west = System.BitConverter.ToSingle(TheaterBytes, pointer)
            pointer += 4

            Theater.east = System.BitConverter.ToSingle(TheaterBytes, pointer)
            pointer += 4

            TheaterRet(i) = Theater
        Next

        Return TheaterRet
    End Function

    ''' <summary>
    ''' ThrVer goes into the header unchanged. numTheater sets both the stored count and how many
    ''' table entries are written, so the table must hold at least that many.
    ''' </summary>
    Public Sub WriteTheater(ByVal TheaterTable() As DatabaseStructs.Theater, ByVal ThrVer As Int16, ByVal numTheater As Int16, ByVal fileName As String)
        Dim wholeByteLength As Integer = 0
        ' Each iteration adds 166 bytes: 4 for id and base, 120 for the four char fields, 8 for
        ' defLat and defLong, 2 for ThrSize, 16 for height and width and 16 for the four bounds.
        For i = 0 To numTheater - 1
            wholeByteLength += 2        'short    id;
            wholeByteLength += 2        'short    base;						//base country
            wholeByteLength += 20       'char	 name[20];					//theater name
            wholeByteLength += 20       'char	 NameIdx[20];
            wholeByteLength += 20       'char     map[20];
            wholeByteLength += 60       'char     location[60];
            wholeByteLength += 4        'float	  defLat;
            wholeByteLength += 4        'float    defLong;
            wholeByteLength += 2        'short 	  ThrSize;
            wholeByteLength += 8        'double   height;
            wholeByteLength += 8        'double   width;
            wholeByteLength += 4        'float	  north;
            wholeByteLength += 4        'float	  south;
            wholeByteLength += 4        'float	  west;
            wholeByteLength += 4        'float	  east;
        Next

        ' The extra 4 bytes hold the version and count header written next.
        Dim TheaterByt(wholeByteLength + 4 - 1) As Byte
        Dim pointer As Integer = 0

        Dim bThrVers(2) As Byte
        Dim shortThrVersShortBytes As Int16 = ThrVer
        bThrVers = System.BitConverter.GetBytes(shortThrVersShortBytes)
        System.Array.Copy(bThrVers, 0, TheaterByt, pointer, 2)
        pointer += 2

        Dim bNumTheaters(2) As Byte
        Dim shortTheaterNumShortBytes As Int16 = numTheater
        bNumTheaters = System.BitConverter.GetBytes(shortTheaterNumShortBytes)
        System.Array.Copy(bNumTheaters, 0, TheaterByt, pointer, 2)
        pointer += 2

        Dim shortTheaterTheaterIdBytes(2) As Byte
        Dim shortTheaterBaseBytes(2) As Byte
        Dim floatTheaterDefLatBytes(4) As Byte
        Dim floatTheaterDefLongBytes(4) As Byte
        Dim shortTheaterThrSizeBytes(2) As Byte
        Dim doubleTheaterHeightBytes(8) As Byte
        Dim doubleTheaterWidthBytes(8) As Byte
        Dim floatTheaterNorthBytes(4) As Byte
        Dim floatTheaterSouthBytes(4) As Byte
        Dim floatTheaterWestBytes(4) As Byte
        Dim floatTheaterEastBytes(4) As Byte

        For i = 0 To numTheater - 1
            shortTheaterTheaterIdBytes = System.BitConverter.GetBytes(TheaterTable(i).id)
            System.Array.Copy(shortTheaterTheaterIdBytes, 0, TheaterByt, pointer, 2)
            pointer += 2

            shortTheaterBaseBytes = System.BitConverter.GetBytes(TheaterTable(i).base)
            System.Array.Copy(shortTheaterBaseBytes, 0, TheaterByt, pointer, 2)
            pointer += 2

            ' name, NameIdx and Map are not padded here, so each needs at least 20 chars with
            ' codes below 256, or indexing or CByte throws.
            Dim charTheaterNameBytes() As Byte = Nothing
            Array.Resize(charTheaterNameBytes, 20)
            For j As Integer = 0 To 19
                charTheaterNameBytes(j) = CByte(AscW(TheaterTable(i).name(j)))
            Next
            System.Array.Copy(charTheaterNameBytes, 0, TheaterByt, pointer, 20)
            pointer += 20

            Dim charTheaterNameIdxBytes() As Byte = Nothing
            Array.Resize(charTheaterNameIdxBytes, 20)
            For j As Integer = 0 To 19
                charTheaterNameIdxBytes(j) = CByte(AscW(TheaterTable(i).NameIdx(j)))
            Next
            System.Array.Copy(charTheaterNameIdxBytes, 0, TheaterByt, pointer, 20)
            pointer += 20

            Dim charTheaterMapBytes() As Byte = Nothing
            Array.Resize(charTheaterMapBytes, 20)
            For j As Integer = 0 To 19
                charTheaterMapBytes(j) = CByte(AscW(TheaterTable(i).Map(j)))
            Next
            System.Array.Copy(charTheaterMapBytes, 0, TheaterByt, pointer, 20)
            pointer += 20

            Dim charTheaterLocationBytes() As Byte = Nothing
            Array.Resize(charTheaterLocationBytes, 60)
            ' New String on a null array gives an empty string, so a location that is Nothing or
            ' zero-length is resized to 60 NUL chars and written as zero bytes. Because the table
            ' array is shared with the caller, the padded field stays in the caller's entry. A
            ' non-empty location must already hold at least 60 chars.
            If New String(TheaterTable(i).location) = New String(CType(Nothing, Char())) Then
                Array.Resize(TheaterTable(i).location, 60)
            End If
            For j As Integer = 0 To 59
                charTheaterLocationBytes(j) = CByte(AscW(TheaterTable(i).location(j)))
            Next
            System.Array.Copy(charTheaterLocationBytes, 0, TheaterByt, pointer, 60)
            pointer += 60

            floatTheaterDefLatBytes = System.BitConverter.GetBytes(TheaterTable(i).defLat)
            System.Array.Copy(floatTheaterDefLatBytes, 0, TheaterByt, pointer, 4)
            pointer += 4

            floatTheaterDefLongBytes = System.BitConverter.GetBytes(TheaterTable(i).defLong)
            System.Array.Copy(floatTheaterDefLongBytes, 0, TheaterByt, pointer, 4)
            pointer += 4

            shortTheaterThrSizeBytes = System.BitConverter.GetBytes(TheaterTable(i).ThrSize)
            System.Array.Copy(shortTheaterThrSizeBytes, 0, TheaterByt, pointer, 2)
            pointer += 2

            ' Doubles take 8 bytes each. The fixed pointer steps must match the widths ReadTheater
            ' reads.
            doubleTheaterHeightBytes = System.BitConverter.GetBytes(TheaterTable(i).height)
            System.Array.Copy(doubleTheaterHeightBytes, 0, TheaterByt, pointer, 8)
            pointer += 8

            doubleTheaterWidthBytes = System.BitConverter.GetBytes(TheaterTable(i).width)
            System.Array.Copy(doubleTheaterWidthBytes, 0, TheaterByt, pointer, 8)
            pointer += 8

            floatTheaterNorthBytes = System.BitConverter.GetBytes(TheaterTable(i).north)
            System.Array.Copy(floatTheaterNorthBytes, 0, TheaterByt, pointer, 4)
            pointer += 4

            floatTheaterSouthBytes = System.BitConverter.GetBytes(TheaterTable(i).south)
            System.Array.Copy(floatTheaterSouthBytes, 0, TheaterByt, pointer, 4)
            pointer += 4

            floatTheaterWestBytes = System.BitConverter.GetBytes(TheaterTable(i).west)
            System.Array.Copy(floatTheaterWestBytes, 0, TheaterByt, pointer, 4)
            pointer += 4

            floatTheaterEastBytes = System.BitConverter.GetBytes(TheaterTable(i).east)
            System.Array.Copy(floatTheaterEastBytes, 0, TheaterByt, pointer, 4)
            pointer += 4
        Next

        ' FileMode.Create replaces any existing file with the new buffer.
        Dim TheaterStream As New System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        TheaterStream.Write(TheaterByt, 0, TheaterByt.Length)
        TheaterStream.Close()
        TheaterStream.Dispose()
    End Sub
End Class
