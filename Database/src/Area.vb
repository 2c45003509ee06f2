Imports System.IO

''' <summary>
''' Converts map areas to and from a binary file. The file is an Int16 count followed by fixed
''' 84-byte records: id, TheaterId, a 20-byte name, then five corner points of X, Y and Z as
''' Singles. ReadArea and WriteArea must keep the same field order and widths.
''' </summary>
Public Class Area

    ''' <summary>
    ''' Returns Nothing when the file does not exist, so callers must check the result. Otherwise
    ''' the file must hold 2 + count × 84 bytes, or a read past the end throws. For example, 10
    ''' areas need 842 bytes.
    ''' </summary>
    Public Function ReadArea(ByVal AreaFile As String) As DatabaseStructs.Area()
        If Not File.Exists(AreaFile) Then
            Return Nothing
        End If

        Dim fs = New FileStream(AreaFile, FileMode.Open, FileAccess.Read)
        Dim bytestring(fs.Length) As Byte
        fs.Read(bytestring, 0, fs.Length)
        fs.Close()
        fs.Dispose()

        Dim index As Integer = 0
        ' The count is a signed 16-bit value, so one file holds at most 32767 areas.
        Dim numAreas As Int16 = BitConverter.ToInt16(bytestring, index)
        index += 2
        Dim databasetable(numAreas) As DatabaseStructs.Area
        For cnt As Integer = 0 To numAreas - 1
            ' Offsets from the record start are id 0, TheaterId 2, name 4 and Point1_X 24. Each
            ' further coordinate sits 4 bytes after the previous one, which puts Point5_Z at 80.
            Dim temp As New DatabaseStructs.Area

            'id As Int16
            temp.id = BitConverter.ToInt16(bytestring, index)
            index += 2

            'TheaterId As Int16
            temp.TheaterId = BitConverter.ToInt16(bytestring, index)
            index += 2

            'name As Char
            Array.Resize(temp.name, 20)
            ' Names are decoded one byte per char (ISO-8859-1), and all 20 bytes are kept,
            ' including any fill characters.
            temp.name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 20)
            index += 20

            'Point1_X As Single
            temp.Point1_X = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point1_Y As Single
            temp.Point1_Y = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point1_Z As Single
            temp.Point1_Z = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point2_X As Single
            temp.Point2_X = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point2_Y As Single
            temp.Point2_Y = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point2_Z As Single
            temp.Point2_Z = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point3_X As Single
            temp.Point3_X = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point3_Y As Single
            temp.Point3_Y = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point3_Z As Single
            temp.Point3_Z = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point4_X As Single
            temp.Point4_X = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point4_Y As Single
            temp.Point4_Y = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point4_Z As Single
            temp.Point4_Z = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point5_X As Single
            temp.Point5_X = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point5_Y As Single
            temp.Point5_Y = BitConverter.ToSingle(bytestring, index)
            index += 4

            'Point5_Z As Single
            temp.Point5_Z = BitConverter.ToSingle(bytestring, index)
            index += 4

            databasetable(cnt) = temp
        Next

        Return databasetable
    End Function

    ''' <summary>
    ''' Writes the first numAreas entries of AreaTable and replaces any existing file. Each entry
    ''' needs a name of at least 20 characters, and every name character must have a code from 0 to
    ''' 255 so it fits its single byte.
    ''' </summary>
    Public Sub WriteArea(ByVal AreaTable() As DatabaseStructs.Area, ByVal numAreas As Int16, ByVal fileName As String)
        'Calculate ByteTable Size
        Dim bytestringSize As Integer = 0
        For cnt As Integer = 0 To numAreas - 1
            'Size(Id As Int16)
            bytestringSize += 2
            'Size(TheaterId As Int16)
            bytestringSize += 2
            'Size(name As Char)
            bytestringSize += 20
            'Size(Point1_X As Single)
            bytestringSize += 4
            'Size(Point1_Y As Single)
            bytestringSize += 4
            'Size(Point1_Z As Single)
            bytestringSize += 4
            'Size(Point2_X As Single)
            bytestringSize += 4
            'Size(Point2_Y As Single)
            bytestringSize += 4
            'Size(Point2_Z As Single)
            bytestringSize += 4
            'Size(Point3_X As Single)
            bytestringSize += 4
            'Size(Point3_Y As Single)
            bytestringSize += 4
            'Size(Point3_Z As Single)
            bytestringSize += 4
            'Size(Point4_X As Single)
            bytestringSize += 4
            'Size(Point4_Y As Single)
            bytestringSize += 4
            'Size(Point4_Z As Single)
            bytestringSize += 4
            'Size(Point5_X As Single)
            bytestringSize += 4
            'Size(Point5_Y As Single)
            bytestringSize += 4
            'Size(Point5_Z As Single)
            bytestringSize += 4
        Next

        'Initialize bytestring()
        Dim bytestring(bytestringSize + 1) As Byte
        Dim index As Integer = 0
        Dim nr(2) As Byte
        ' The header holds the count as Int16, the first value ReadArea reads.
        nr = BitConverter.GetBytes(numAreas)
        Array.Copy(nr, 0, bytestring, 0, 2)
        index += 2

        'Creating all temp vars
        Dim id(2) As Byte, TheaterId(2) As Byte, name(20) As Byte
        Dim Point1_X(4) As Byte, Point1_Y(4) As Byte, Point1_Z(4) As Byte, Point2_X(4) As Byte, Point2_Y(4) As Byte, Point2_Z(4) As Byte, Point3_X(4) As Byte, Point3_Y(4) As Byte, Point3_Z(4) As Byte, Point4_X(4) As Byte, Point4_Y(4) As Byte, Point4_Z(4) As Byte, Point5_X(4) As Byte, Point5_Y(4) As Byte, Point5_Z(4) As Byte

        For cnt As Integer = 0 To numAreas - 1
            'Copy(id As Int16)
            id = BitConverter.GetBytes(AreaTable(cnt).id)
            Array.Copy(id, 0, bytestring, index, 2)
            index += 2

            'Copy(TheaterId As Int16)
            TheaterId = BitConverter.GetBytes(AreaTable(cnt).TheaterId)
            Array.Copy(TheaterId, 0, bytestring, index, 2)
            index += 2

            'Copy(name As Char)
            For tempCnt As Integer = 0 To 19
                ' AscW keeps the character code, and each character is stored as one byte.
                ' ReadArea decodes these bytes back one per character.
                name(tempCnt) = AscW(AreaTable(cnt).name(tempCnt))
            Next
            Array.Copy(name, 0, bytestring, index, 20)
            index += 20

            'Copy(Point1_X As Single)
            Point1_X = BitConverter.GetBytes(AreaTable(cnt).Point1_X)
            Array.Copy(Point1_X, 0, bytestring, index, 4)
            index += 4

            'Copy(Point1_Y As Single)
            Point1_Y = BitConverter.GetBytes(AreaTable(cnt).Point1_Y)
            Array.Copy(Point1_Y, 0, bytestring, index, 4)
            index += 4

            'Copy(Point1_Z As Single)
            Point1_Z = BitConverter.GetBytes(AreaTable(cnt).Point1_Z)
            Array.Copy(Point1_Z, 0, bytestring, index, 4)
            index += 4

            'Copy(Point2_X As Single)
            Point2_X = BitConverter.GetBytes(AreaTable(cnt).Point2_X)
            Array.Copy(Point2_X, 0, bytestring, index, 4)
            index += 4

            'Copy(Point2_Y As Single)
            Point2_Y = BitConverter.GetBytes(AreaTable(cnt).Point2_Y)
            Array.Copy(Point2_Y, 0, bytestring, index, 4)
            index += 4

            'Copy(Point2_Z As Single)
            Point2_Z = BitConverter.GetBytes(AreaTable(cnt).Point2_Z)
            Array.Copy(Point2_Z, 0, bytestring, index, 4)
            index += 4

            'Copy(Point3_X As Single)
            Point3_X = BitConverter.GetBytes(AreaTable(cnt).Point3_X)
            Array.Copy(Point3_X, 0, bytestring, index, 4)
            index += 4

            'Copy(Point3_Y As Single)
            Point3_Y = BitConverter.GetBytes(AreaTable(cnt).Point3_Y)
            Array.Copy(Point3_Y, 0, bytestring, index, 4)
            index += 4

            'Copy(Point3_Z As Single)
            Point3_Z = BitConverter.GetBytes(AreaTable(cnt).Point3_Z)
            Array.Copy(Point3_Z, 0, bytestring, index, 4)
            index += 4

            'Copy(Point4_X As Single)
            Point4_X = BitConverter.GetBytes(AreaTable(cnt).Point4_X)
            Array.Copy(Point4_X, 0, bytestring, index, 4)
            index += 4

            'Copy(Point4_Y As Single)
            Point4_Y = BitConverter.GetBytes(AreaTable(cnt).Point4_Y)
            Array.Copy(Point4_Y, 0, bytestring, index, 4)
            index += 4

            'Copy(Point4_Z As Single)
            Point4_Z = BitConverter.GetBytes(AreaTable(cnt).Point4_Z)
            Array.Copy(Point4_Z, 0, bytestring, index, 4)
            index += 4

            'Copy(Point5_X As Single)
            Point5_X = BitConverter.GetBytes(AreaTable(cnt).Point5_X)
            Array.Copy(Point5_X, 0, bytestring, index, 4)
            index += 4

            'Copy(Point5_Y As Single)
            Point5_Y = BitConverter.GetBytes(AreaTable(cnt).Point5_Y)
            Array.Copy(Point5_Y, 0, bytestring, index, 4)
            index += 4

            'Copy(Point5_Z As Single)
            Point5_Z = BitConverter.GetBytes(AreaTable(cnt).Point5_Z)
            Array.Copy(Point5_Z, 0, bytestring, index, 4)
            index += 4
        Next

        'Write Bytestring() to file
        Dim fs = New FileStream(fileName, FileMode.Create, FileAccess.Write)
        ' FileMode.Create replaces any existing file, and the whole buffer is written in one call.
        fs.Write(bytestring, 0, bytestring.Length)
        fs.Close()
        fs.Dispose()
    End Sub
End Class
