' Reads and writes a binary country table: a 16-bit record count followed by fixed 24-byte records
' of id, a 20-byte name and a theater id. ReadCountry walks the bytes with a running offset and
' builds one structure per record. WriteCountry sizes a buffer from the count, fills it in the
' same field order and replaces the target file, so the two methods must keep that order and those
' widths in step.
Imports Database.DatabaseStructs

Public Class Country
    ''' <summary>
    ''' Returns Nothing when the file is missing and an empty array when the stored count is zero.
    ''' The whole file is loaded before any decoding starts.
    ''' </summary>
    Public Function ReadCountry(ByVal CountryFile As String) As DatabaseStructs.Country()
        If Not System.IO.File.Exists(CountryFile) Then
            Return Nothing
        End If
        Dim CountryStream As New System.IO.FileStream(CountryFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim CountryBytes(CountryStream.Length) As Byte
        CountryStream.Read(CountryBytes, 0, CountryStream.Length)
        CountryStream.Close()
        CountryStream.Dispose()

        Dim pointer As Integer = 0
        ' Shorts are decoded with BitConverter in the machine's byte order, which matches how
        ' WriteCountry encodes them.
        Dim numCountry As Integer = System.BitConverter.ToInt16(CountryBytes, pointer)
        pointer += 2

        ' The array is sized from the header count, so a file with a count of 3 must hold at least
        ' 2 + 3 × 24 = 74 bytes.
        Dim CountryRet(numCountry - 1) As DatabaseStructs.Country
        For i = 0 To numCountry - 1
            Dim Country As New DatabaseStructs.Country()

            Country.id = System.BitConverter.ToInt16(CountryBytes, pointer)
            pointer += 2

            Array.Resize(Country.name, 20)
            ' The 20 bytes are decoded one byte per char (ISO-8859-1), as WriteCountry writes
            ' them, and any NUL padding stays in the Char array.
            Country.name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(CountryBytes, pointer, 20)
            pointer += 20

            Country.theaterId = System.BitConverter.ToInt16(CountryBytes, pointer)
            pointer += 2

            CountryRet(i) = Country
        Next

        Return CountryRet
    End Function

    ''' <summary>
    ''' Writes only the first numCountry entries. Each of those names needs at least 20 chars, and
    ''' every char code must fit in a byte, because CByte throws otherwise.
    ''' </summary>
    Public Sub WriteCountry(ByVal CountryTable() As DatabaseStructs.Country, ByVal numCountry As Int16, ByVal fileName As String)
        Dim wholeByteLength As Integer = 2  'short       count;

        ' For example, two records give 2 + 2 × 24 = 50 bytes.
        For i = 0 To numCountry - 1
            wholeByteLength += 2            'short       countryId;
            wholeByteLength += 20           'char          name[20];
            wholeByteLength += 2            'short       theaterId;
        Next

        Dim CountryByt(wholeByteLength - 1) As Byte
        Dim pointer As Integer = 0

        Dim bNumCount(2) As Byte
        Dim shortCountNumShortBytes As Int16 = numCountry
        bNumCount = System.BitConverter.GetBytes(shortCountNumShortBytes)
        System.Array.Copy(bNumCount, 0, CountryByt, 0, 2)
        pointer += 2

        Dim shortCountryCountryIdShortBytes(2) As Byte
        Dim shortCountryTheaterIdShortBytes(2) As Byte
        For i = 0 To numCountry - 1
                shortCountryCountryIdShortBytes = System.BitConverter.GetBytes(CountryTable(i).id)
                System.Array.Copy(shortCountryCountryIdShortBytes, 0, CountryByt, pointer, 2)
                pointer += 2

                Dim charNameBytes() As Byte = Nothing
                Array.Resize(charNameBytes, 20)
                For j As Integer = 0 To 19
                    charNameBytes(j) = CByte(AscW(CountryTable(i).name(j)))
                Next
                System.Array.Copy(charNameBytes, 0, CountryByt, pointer, 20)
                pointer += 20

                shortCountryTheaterIdShortBytes = System.BitConverter.GetBytes(CountryTable(i).theaterId)
                System.Array.Copy(shortCountryTheaterIdShortBytes, 0, CountryByt, pointer, 2)
                pointer += 2
        Next

        ' FileMode.Create replaces any existing file.
        Dim CountryStream As New System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        CountryStream.Write(CountryByt, 0, CountryByt.Length)
        CountryStream.Close()
        CountryStream.Dispose()
    End Sub
End Class
