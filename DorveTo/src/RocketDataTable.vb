' Converts a table of rocket entries, each made of three 16-bit values (launcher weapon index,
' rocket weapon index and rocket count), between a packed binary form and an XML form.
' ReadRocketTable decodes a two-byte count followed by 6-byte records, and WriteFalconRKT with
' WriteRKT produces the same layout, so the field order in both must match. ReadXmlRKT and
' WriteXmlRKT map the entries to an RKTRecords document with no unit conversion. The class keeps
' no state.
Imports System.IO
Imports System.BitConverter
Imports System.Xml

Public Class RocketDataTable

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Returns Nothing for a missing file; otherwise decodes the count and that many 6-byte
    ''' records, so a file of 2 + 6 × n bytes gives n entries and a count of 0 gives an empty array.
    ''' </summary>
    Public Function ReadRocketTable(ByVal RocketTableFilePath As String) As F4Structs.RocketClassDataType()

        If Not File.Exists(RocketTableFilePath) Then
            Return Nothing
        End If

        Dim FI As New FileStream(RocketTableFilePath, FileMode.Open, FileAccess.Read)
        Dim databuffer(FI.Length) As Byte
        FI.Read(databuffer, 0, FI.Length)
        FI.Close()

        Dim offset As Int32 = 0
        ' The signed 16-bit count, in BitConverter's machine byte order, sizes the array and
        ' bounds the loop.
        Dim number As Int16 = ToInt16(databuffer, offset)
        offset += 2

        Dim _RocketDataTable(number - 1) As F4Structs.RocketClassDataType

        For i As Int16 = 0 To (number - 1)
            Dim Rocket As New F4Structs.RocketClassDataType

            Rocket.weaponId = ToInt16(databuffer, offset)
            offset += 2
            Rocket.nweaponId = ToInt16(databuffer, offset)
            offset += 2
            Rocket.weaponCount = ToInt16(databuffer, offset)
            offset += 2

            _RocketDataTable(i) = Rocket
        Next
        Return _RocketDataTable

    End Function

    ''' <summary>
    ''' Builds the whole binary table in memory, as a two-byte count followed by each entry's six
    ''' bytes in array order; 4 entries give 26 bytes. The caller writes the bytes out.
    ''' </summary>
    Public Function WriteFalconRKT(ByVal RKT() As F4Structs.RocketClassDataType) As Byte()
        Dim Writer(0) As Byte
        Dim RKTWriter As Byte()

        Dim index As Int32 = 0

        'Insert the ushort for the amount of entries
        Dim TempBuf(2) As Byte
        ' Only the first two of the Int32 length's four bytes are copied, forming the count
        ' ReadRocketTable reads.
        TempBuf = BitConverter.GetBytes(RKT.Length)
        Array.Resize(Writer, 2)
        Array.Copy(TempBuf, 0, Writer, index, 2)
        index += 2

        For i As Int32 = 0 To RKT.Length - 1
            RKTWriter = WriteRKT(RKT(i))
            Array.Resize(Writer, Writer.Length + RKTWriter.Length)
            Array.Copy(RKTWriter, 0, Writer, index, RKTWriter.Length)
            index += RKTWriter.Length
        Next

        Return Writer
    End Function

    ''' <summary>
    ''' Serialises one entry as weaponId, nweaponId and weaponCount, two bytes each, in the order
    ''' ReadRocketTable reads them; TempBuf and index grow together.
    ''' </summary>
    Public Function WriteRKT(ByVal RKT As F4Structs.RocketClassDataType) As Byte()
        Dim TempBuf(0) As Byte
        Dim index As Int32 = 0

        Dim weaponId(2) As Byte
        Dim nweaponId(2) As Byte
        Dim weaponCount(2) As Byte

        weaponId = BitConverter.GetBytes(RKT.weaponId)
        Array.Resize(TempBuf, 2)
        Array.Copy(weaponId, 0, TempBuf, index, 2)
        index += 2
        nweaponId = BitConverter.GetBytes(RKT.nweaponId)
        Array.Resize(TempBuf, TempBuf.Length + 2)
        Array.Copy(nweaponId, 0, TempBuf, index, 2)
        index += 2
        weaponCount = BitConverter.GetBytes(RKT.weaponCount)
        Array.Resize(TempBuf, TempBuf.Length + 2)
        Array.Copy(weaponCount, 0, TempBuf, index, 2)
        index += 2

        Return TempBuf

    End Function

    ''' <summary>
    ''' Parses an RKTRecords document in element order, ignoring Num. Each RKT start element appends
    ''' an entry, and later matching elements fill the newest one. Missing or non-numeric fields
    ''' keep their defaults. Values are converted with the current culture, which suffices for the
    ''' whole numbers WriteXmlRKT writes.
    ''' </summary>
    Public Function ReadXmlRKT(ByVal RocketTableFilePath As String) As F4Structs.RocketClassDataType()

        If Not File.Exists(RocketTableFilePath) Then
            Return Nothing
        End If

        Dim count As Integer
        Dim _RocketDataTable(-1) As F4Structs.RocketClassDataType
        Dim DEG_TO_RAD As Single = Math.PI / 180


        Using reader As XmlReader = XmlReader.Create(RocketTableFilePath)

            While reader.Read()
                If (reader.IsStartElement()) Then
                    If reader.Name = "RKTRecords" Then
                        'do nothing
                    ElseIf reader.Name = "RKT" Then
                        count += 1
                        Array.Resize(_RocketDataTable, count)
                    End If
                End If
                If reader.NodeType = XmlNodeType.Element Then
                    Dim field As String = reader.Name
                    reader.Read()
                    Dim value As String

                    ' Empty text, or whitespace holding a line break between child elements,
                    ' becomes "" and sets nothing.
                    If String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine) Then
                        value = ""
                    Else
                        value = reader.Value
                    End If

                    ' The XML names map to fields as LauncherWpnIdx to weaponId, RocketWpnIdx to
                    ' nweaponId and RocketCount to weaponCount, mirroring WriteXmlRKT.
                    If field = "LauncherWpnIdx" AndAlso IsNumeric(value) Then
                        _RocketDataTable(count - 1).weaponId = CType(value, Int16)
                    End If

                    If field = "RocketWpnIdx" AndAlso IsNumeric(value) Then
                        _RocketDataTable(count - 1).nweaponId = CType(value, Int16)
                    End If

                    If field = "RocketCount" AndAlso IsNumeric(value) Then
                        _RocketDataTable(count - 1).weaponCount = CType(value, Int16)
                    End If
                End If
            End While
        End Using
        Return _RocketDataTable

    End Function

    ''' <summary>
    ''' Returns False for a Nothing table; otherwise replaces fName with an indented RKTRecords
    ''' document holding one RKT per entry, then returns True.
    ''' </summary>
    Public Function WriteXmlRKT(ByVal RocketDataTable() As F4Structs.RocketClassDataType, ByVal fName As String) As Boolean

        If RocketDataTable Is Nothing Then
            Return False
        End If

        If File.Exists(fName) Then
            System.IO.File.Delete(fName)
        End If


        If Not File.Exists(fName) Then
            Dim settings As New XmlWriterSettings
            settings.Indent = True
            settings.IndentChars = ("    ")
            Dim writer As XmlWriter = XmlWriter.Create(fName, settings)

            With writer
                .WriteStartDocument()
                .WriteStartElement("RKTRecords")
                For i As Integer = 0 To RocketDataTable.Length - 1
                    .WriteStartElement("RKT")
                    ' Num is the zero-based index; ReadXmlRKT relies on element order instead.
                    .WriteAttributeString("Num", CType(i, String))

                    .WriteElementString("LauncherWpnIdx", RocketDataTable(i).weaponId.ToString())
                    .WriteElementString("RocketWpnIdx", RocketDataTable(i).nweaponId.ToString())
                    .WriteElementString("RocketCount", RocketDataTable(i).weaponCount.ToString())
                    .WriteEndElement()
                Next

                .WriteEndDocument()
                ' Close must release the file before AppendText reopens it to add the trailing
                ' blank line.
                .Close()
            End With

            'blank line at end of file
            Using objSWfFile As System.IO.StreamWriter = System.IO.File.AppendText(fName)
                ' Write to the file.
                objSWfFile.WriteLine("")
            End Using
        End If
        Return True

    End Function

End Class
