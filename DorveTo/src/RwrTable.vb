' Converts a table of RWR records between a packed binary layout and an indented XML file, and the
' F4Structs.RwrDataType array is the only thing passed between the two sides. ReadRwrTable parses
' a 2-byte entry count followed by 22-byte records. WriteFalconRWD rebuilds that layout by joining
' the bytes that WriteRWD gives for each record. ReadXmlRWD and WriteXmlRWD hold the same fields
' as named elements, and they convert the four scan angles between radians in the records and
' degrees in the XML. The class keeps no fields, so the methods can be called in any order.
Imports System.Xml
Imports System.IO
Imports System.Globalization

Public Class RwrTable

    ''' <summary>
    ''' Reads the whole file into memory and then walks it with a running offset. A missing file
    ''' gives Nothing rather than an exception. BitConverter reads in the machine's byte order,
    ''' which is the same order WriteFalconRWD writes.
    ''' </summary>
    Public Function ReadRwrTable(ByVal RwrTableFilePath As String) As F4Structs.RwrDataType()

        If Not File.Exists(RwrTableFilePath) Then Return Nothing

        Dim inStream As New IO.FileStream(RwrTableFilePath, IO.FileMode.Open, IO.FileAccess.Read)
        Dim buffer(inStream.Length) As Byte
        inStream.Read(buffer, 0, inStream.Length)
        inStream.Close()

        Dim offset As Integer = 0
        ' The count is a signed 16-bit value, and 0 gives an empty array and skips the loop. Three
        ' entries need 2 + 3 × 22 = 68 bytes, and a shorter file makes BitConverter throw.
        Dim count As Integer = BitConverter.ToInt16(buffer, offset) : offset += 2
        Dim tempRwrTable(count - 1) As F4Structs.RwrDataType

        For index As Integer = 0 To count - 1
            Dim rwrEntry As New F4Structs.RwrDataType
            ' Each record is five 4-byte singles and then a 2-byte flag, 22 bytes in all, read in
            ' the order WriteRWD writes them.
            rwrEntry.nominalRange = BitConverter.ToSingle(buffer, offset) : offset += 4
            rwrEntry.top = BitConverter.ToSingle(buffer, offset) : offset += 4
            rwrEntry.bottom = BitConverter.ToSingle(buffer, offset) : offset += 4
            rwrEntry.left = BitConverter.ToSingle(buffer, offset) : offset += 4
            rwrEntry.right = BitConverter.ToSingle(buffer, offset) : offset += 4
            rwrEntry.flag = BitConverter.ToInt16(buffer, offset) : offset += 2
            tempRwrTable(index) = rwrEntry
        Next

        Return tempRwrTable

    End Function

    ''' <summary>
    ''' Builds the whole binary table: a 2-byte count, then each record's bytes from WriteRWD in
    ''' array order, with the buffer grown by Array.Resize as it goes. The bytes are returned to the
    ''' caller, not written to disk.
    ''' </summary>
    Public Function WriteFalconRWD(ByVal RWD As F4Structs.RwrDataType()) As Byte()

        Dim buffer(0) As Byte
        Dim offset As Integer = 0

        Dim numRwrEntries(2) As Byte
        ' GetBytes on an Integer gives four bytes, and only the first two are copied. On a
        ' little-endian machine these are the low bytes, so more than 32767 records would not read
        ' back as the same count.
        numRwrEntries = BitConverter.GetBytes(RWD.Length)
        Array.Resize(buffer, 2)
        Array.Copy(numRwrEntries, 0, buffer, offset, 2) : offset += 2

        For index As Integer = 0 To RWD.Length - 1
            Dim tBuff() As Byte = WriteRWD(RWD(index))
            Array.Resize(buffer, buffer.Length + tBuff.Length)
            Array.Copy(tBuff, 0, buffer, offset, tBuff.Length) : offset += tBuff.Length
        Next

        Return buffer

    End Function

    ''' <summary>
    ''' Serialises one record as 22 bytes in the field order ReadRwrTable expects: range, top,
    ''' bottom, left and right as singles, then two bytes of the flag.
    ''' </summary>
    Public Function WriteRWD(ByVal RWD As F4Structs.RwrDataType) As Byte()

        Dim buffer(0) As Byte
        Dim offset As Integer = 0

        Dim tempFromRange(4) As Byte
        Dim tempTop(4) As Byte
        Dim tempBottom(4) As Byte
        Dim tempLeft(4) As Byte
        Dim tempRight(4) As Byte
        Dim tempFlag(2) As Byte

        tempFromRange = BitConverter.GetBytes(RWD.nominalRange)
        Array.Resize(buffer, 4)
        Array.Copy(tempFromRange, 0, buffer, offset, 4) : offset += 4

        tempTop = BitConverter.GetBytes(RWD.top)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempTop, 0, buffer, offset, 4) : offset += 4

        tempBottom = BitConverter.GetBytes(RWD.bottom)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempBottom, 0, buffer, offset, 4) : offset += 4

        tempLeft = BitConverter.GetBytes(RWD.left)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempLeft, 0, buffer, offset, 4) : offset += 4

        tempRight = BitConverter.GetBytes(RWD.right)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempRight, 0, buffer, offset, 4) : offset += 4

        tempFlag = BitConverter.GetBytes(RWD.flag)
        Array.Resize(buffer, buffer.Length + 2)
        Array.Copy(tempFlag, 0, buffer, offset, 2) : offset += 2

        Return buffer

    End Function

    ''' <summary>
    ''' Streams the XML and adds one record at each RWD start tag, then fills that newest record
    ''' from the field elements that follow. A missing file gives Nothing, and a file with no RWD
    ''' elements gives an empty array. Records take their place from document order, and the Num
    ''' attribute is not read.
    ''' </summary>
    Public Function ReadXmlRWD(ByVal RwrTableFilePath As String) As F4Structs.RwrDataType()

        If Not File.Exists(RwrTableFilePath) Then Return Nothing

        Dim RwrEntryCount As Integer
        Dim RwrTableEntries(-1) As F4Structs.RwrDataType
        ' Degrees to radians (π/180), the inverse of rad2deg in WriteXmlRWD.
        Dim deg2rad As Single = 0.01745329
        Dim elementName As String
        Dim elementValue As String
        Dim parsedValue As Double

        Using reader As XmlReader = XmlReader.Create(RwrTableFilePath)

            While reader.Read()

                If reader.IsStartElement() Then

                    If reader.Name = "RWDRecords" Then
                    ElseIf reader.Name = "RWD" Then
                        RwrEntryCount += 1
                        Array.Resize(RwrTableEntries, RwrEntryCount)
                    End If

                End If

                If reader.NodeType = XmlNodeType.Element Then
                    elementName = reader.Name
                    ' Steps onto the element's first child so its text can be read. This consumes
                    ' a node, so the outer Read carries on from after it. A value containing a
                    ' line break is taken as empty.
                    reader.Read()
                    If String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine) Then
                        elementValue = ""
                    Else
                        elementValue = reader.Value
                    End If

                    ' Every assignment targets the last record added, so a field element must come
                    ' after an RWD start tag; before one, the index is -1 and the assignment
                    ' throws. Text that does not parse leaves the field unchanged.
                    If elementName = "DetectionRange" AndAlso TryParseInvariant(elementValue, parsedValue) Then
                        RwrTableEntries(RwrEntryCount - 1).nominalRange = CSng(parsedValue)
                    End If

                    If elementName = "ScanAngleTop" AndAlso TryParseInvariant(elementValue, parsedValue) Then
                        ' Degrees in the file become radians in the record, so 30 becomes 30 ×
                        ' 0.01745329 ≈ 0.5236.
                        RwrTableEntries(RwrEntryCount - 1).top = parsedValue * deg2rad
                    End If

                    If elementName = "ScanAngleBottom" AndAlso TryParseInvariant(elementValue, parsedValue) Then
                        RwrTableEntries(RwrEntryCount - 1).bottom = parsedValue * deg2rad
                    End If

                    If elementName = "ScanAngleLeft" AndAlso TryParseInvariant(elementValue, parsedValue) Then
                        RwrTableEntries(RwrEntryCount - 1).left = parsedValue * deg2rad
                    End If

                    If elementName = "ScanAngleRight" AndAlso TryParseInvariant(elementValue, parsedValue) Then
                        RwrTableEntries(RwrEntryCount - 1).right = parsedValue * deg2rad
                    End If

                    ' CShort converts with the current culture and throws OverflowException for
                    ' values outside -32768 to 32767.
                    If elementName = "Flags" AndAlso IsNumeric(elementValue) Then
                        RwrTableEntries(RwrEntryCount - 1).flag = CShort(elementValue)
                    End If

                End If

            End While

        End Using

        Return RwrTableEntries

    End Function

    ''' <summary>
    ''' Writes the records as RWD elements under RWDRecords, replacing any existing file. It returns
    ''' False only when the array is Nothing. Range is kept to two decimals and angles to one
    ''' decimal in degrees, so ReadXmlRWD gets values back within that rounding.
    ''' </summary>
    Public Function WriteXmlRWD(ByVal RwrDataTable As F4Structs.RwrDataType(), ByVal fName As String) As Boolean

        If RwrDataTable Is Nothing Then Return False

        If File.Exists(fName) Then File.Delete(fName)
        Dim rad2deg As Single = 57.29578

        If Not File.Exists(fName) Then

            Dim settings As New XmlWriterSettings()
            Dim RoundedFValue As Double
            Dim ExpFactor As Double
            settings.Indent = True
            settings.IndentChars = New String(CChar(" "), 4)

            Dim writer As XmlWriter = XmlWriter.Create(fName, settings)
            ' A new en-US NumberFormatInfo is writable, and its NumberDecimalDigits is set before
            ' each field to choose how many decimals the "F" format prints.
            Dim usEnglishNumberFormatInfo As NumberFormatInfo = New CultureInfo("en-US", False).NumberFormat
            With writer
                .WriteStartDocument()
                .WriteStartElement("RWDRecords")
                For Rec As Integer = 0 To RwrDataTable.Length - 1
                    .WriteStartElement("RWD")
                    .WriteAttributeString("Num", Rec)

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 2 ' xxx.xx
                    ' Scales, rounds half away from zero, then scales back, so a range of 40.125
                    ' becomes 4012.5, then 4013, then 40.13, written as "40.13".
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = RwrDataTable(Rec).nominalRange
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("DetectionRange", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 1 ' xxx.x
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = RwrDataTable(Rec).top
                    ' Radians become degrees, so 0.5235987 × 57.29578 ≈ 29.99999, which rounds to
                    ' 30.0.
                    RoundedFValue = RoundedFValue * rad2deg
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("ScanAngleTop", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 1 ' xxx.x
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = RwrDataTable(Rec).bottom
                    RoundedFValue = RoundedFValue * rad2deg
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("ScanAngleBottom", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 1 ' xxx.x
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = RwrDataTable(Rec).left
                    RoundedFValue = RoundedFValue * rad2deg
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("ScanAngleLeft", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 1 ' xxx.x
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = RwrDataTable(Rec).right
                    RoundedFValue = RoundedFValue * rad2deg
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("ScanAngleRight", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    .WriteElementString("Flags", RwrDataTable(Rec).flag.ToString)
                    .WriteEndElement()
                Next
                .WriteEndDocument()
                ' Close ends the document and flushes it before the file is reopened below for
                ' appending.
                .Close()
            End With

            ' Adds a line break after the closing root tag, so the file ends with a newline.
            Using sw As StreamWriter = File.AppendText(fName)
                sw.WriteLine("")
            End Using

        End If

        Return True

    End Function

    ''' <summary>
    ''' Parses with the invariant culture and allows a sign, a decimal point, an exponent,
    ''' surrounding spaces and thousands separators, so "1,200.5" gives 1200.5. It returns False for
    ''' empty or malformed text, and the callers then leave the field as it was.
    ''' </summary>
    Private Shared Function TryParseInvariant(ByVal text As String, ByRef value As Double) As Boolean
        Return Double.TryParse(text, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, value)
    End Function

End Class
