' Reads and writes a binary feature table: a 16-bit count followed by fixed 52-byte records. Each
' record holds a byte, a 30-char name, shape and size bytes, length and width floats and an
' 11-char color. Unlike the theater file, there is no version word before the count. ReadFeature
' advances a byte offset through one record at a time. WriteFeatureInfo first totals the record
' bytes, then adds the count header and fills the buffer in the same field order, so both methods
' must change together.
Imports Database.DatabaseStructs

Public Class FeatureInfo
    ''' <summary>
    ''' Returns Nothing when the file is missing; a stored count of zero yields an empty array.
    ''' </summary>
    Public Function ReadFeature(ByVal FedInfoFile As String) As DatabaseStructs.FedInfo()
        If Not System.IO.File.Exists(FedInfoFile) Then
            Return Nothing
        End If
        Dim FedInfoStream As New System.IO.FileStream(FedInfoFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim FedInfoBytes(FedInfoStream.Length) As Byte
        FedInfoStream.Read(FedInfoBytes, 0, FedInfoStream.Length)
        FedInfoStream.Close()
        FedInfoStream.Dispose()

        Dim pointer As Integer = 0
        ' The count sets the record total, so two records make the file at least 2 + 2 × 52 = 106
        ' bytes.
        Dim numFedInfo As Integer = System.BitConverter.ToInt16(FedInfoBytes, pointer)
        pointer += 2
        Dim FedInfoRet(numFedInfo - 1) As FedInfo
        For i = 0 To numFedInfo - 1
            Dim FedInfoTmp As New FedInfo()

            ' Single-byte fields are copied as they are, with no conversion.
            FedInfoTmp.Ignore = Buffer.GetByte(FedInfoBytes, pointer)
            pointer += 1

            Array.Resize(FedInfoTmp.Name, 30)
            ' Name (30 bytes) and Color (11 bytes) are decoded one byte per char (ISO-8859-1),
            ' padding included.
            FedInfoTmp.Name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(FedInfoBytes, pointer, 30)
            pointer += 30

            FedInfoTmp.Shape = Buffer.GetByte(FedInfoBytes, pointer)
            pointer += 1

            FedInfoTmp.Size = Buffer.GetByte(FedInfoBytes, pointer)
            pointer += 1

            FedInfoTmp.Lenght = System.BitConverter.ToSingle(FedInfoBytes, pointer)
            pointer += 4

            FedInfoTmp.Width = System.BitConverter.ToSingle(FedInfoBytes, pointer)
            pointer += 4

            Array.Resize(FedInfoTmp.Color, 11)
            FedInfoTmp.Color = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(FedInfoBytes, pointer, 11)
            pointer += 11

            FedInfoRet(i) = FedInfoTmp
        Next
        Return FedInfoRet
    End Function

    ''' <summary>
    ''' Each of the first numFedInfo entries needs a Name of at least 30 chars and a Color of at
    ''' least 11, with every char code below 256, or the loop throws.
    ''' </summary>
    Public Sub WriteFeatureInfo(ByVal FedInfoTable() As DatabaseStructs.FedInfo, ByVal numFedInfo As Int16, ByVal fileName As String)
        Dim wholeByteLength As Integer = 0
        For i = 0 To numFedInfo - 1
            wholeByteLength += 1
            wholeByteLength += 30           '		Name[30];							//+1
            wholeByteLength += 1            '		Shape;								//0=Circle, 2=Square, 1=Triangle, 3=Diamond
            wholeByteLength += 1            '		Size;								//+1?
            wholeByteLength += 4            '		Lenght;
            wholeByteLength += 4            '		Width;
            wholeByteLength += 11           '		Color
        Next

        Try
            ' The / operator gives a Double. With a zero count this is 0/0, which is NaN, and CLng
            ' cannot convert it, so the Sub leaves before creating any file.
            Dim averageFedLength As Long = CLng(wholeByteLength / numFedInfo)
        Catch ex As Exception
            Exit Sub
        End Try

        ' The 2-byte count header is added after the per-record total, so 3 records give 3 × 52 +
        ' 2 = 158 bytes.
        wholeByteLength += 2
        Dim FedInfoByt(wholeByteLength - 1) As Byte
        Dim pointer As Integer = 0

        Dim bNumFedInfos(2) As Byte
        Dim shortFedInfoNumShortBytes As Int16 = numFedInfo
        bNumFedInfos = System.BitConverter.GetBytes(shortFedInfoNumShortBytes)
        System.Array.Copy(bNumFedInfos, 0, FedInfoByt, 0, 2)
        pointer += 2

        Dim ignoreBytes(1) As Byte
        Dim charFedInfoNameBytes(30) As Byte
        Dim shapeBytes(1) As Byte
        Dim sizeBytes(1) As Byte
        Dim lengthBytes(4) As Byte
        Dim widthBytes(4) As Byte
        Dim colorBytes(11) As Byte
        For i = 0 To numFedInfo - 1
            ' GetBytes on the widened Short yields two bytes and only the first is copied. On
            ' little-endian machines that first byte is the value itself. Shape and Size are
            ' written the same way.
            ignoreBytes = System.BitConverter.GetBytes(CShort(FedInfoTable(i).Ignore))
            System.Array.Copy(ignoreBytes, 0, FedInfoByt, pointer, 1)
            pointer += 1

            '		Name[30];							//+1
            'unused in alliedforces (or maybe i don't see)
            For j As Integer = 0 To 29
                charFedInfoNameBytes(j) = CByte(AscW(FedInfoTable(i).Name(j)))
            Next
            System.Array.Copy(charFedInfoNameBytes, 0, FedInfoByt, pointer, 30)
            pointer += 30

            '		Shape;								//0=Circle, 2=Square, 1=Triangle, 3=Diamond
            shapeBytes = System.BitConverter.GetBytes(CShort(FedInfoTable(i).Shape))
            System.Array.Copy(shapeBytes, 0, FedInfoByt, pointer, 1)
            pointer += 1

            '		Size;								//+1?
            sizeBytes = System.BitConverter.GetBytes(CShort(FedInfoTable(i).Size))
            System.Array.Copy(sizeBytes, 0, FedInfoByt, pointer, 1)
            pointer += 1

            '		Lenght;
            lengthBytes = System.BitConverter.GetBytes(FedInfoTable(i).Lenght)
            System.Array.Copy(lengthBytes, 0, FedInfoByt, pointer, 4)
            pointer += 4

            '		Width;
            widthBytes = System.BitConverter.GetBytes(FedInfoTable(i).Width)
            System.Array.Copy(widthBytes, 0, FedInfoByt, pointer, 4)
            pointer += 4

            '		Color
            For j As Integer = 0 To 10
                colorBytes(j) = CByte(AscW(FedInfoTable(i).Color(j)))
            Next
            System.Array.Copy(colorBytes, 0, FedInfoByt, pointer, 11)
            pointer += 11
        Next

        ' FileMode.Create replaces any existing file.
        Dim FedInfoStream As New System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        FedInfoStream.Write(FedInfoByt, 0, FedInfoByt.Length)
        FedInfoStream.Close()
        FedInfoStream.Dispose()
    End Sub
End Class
