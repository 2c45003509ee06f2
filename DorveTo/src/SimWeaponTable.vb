' Converts simulation weapon records between a packed binary layout and an indented XML file, and
' the F4Structs.SimWeaponDataType array is the only thing passed between the two sides.
' ReadSimWpnTable parses a 2-byte count followed by 52-byte records. WriteFalconSWD rebuilds that
' layout from the per-record bytes that WriteSWD returns. ReadXmlSWD and WriteXmlSWD hold the same
' fields as named elements, with the floating fields rounded to three decimals. The name is a
' fixed 8 bytes in binary: ReadXmlSWD cuts longer XML names, WriteSWD pads or truncates to exactly
' 8, and WriteXmlSWD turns the Chr(0) padding back into trimmed text.
Imports System.Xml
Imports System.IO
Imports System.Globalization
Imports System.Text

Public Class SimWeaponTable

    ''' <summary>
    ''' Reads the file into memory and walks it with a running offset, and a missing file gives
    ''' Nothing. A record holds seven 4-byte fields, 8 name bytes and four 4-byte integers, 52 bytes
    ''' in all. Two entries therefore need 2 + 2 × 52 = 106 bytes, and a shorter file makes
    ''' BitConverter throw.
    ''' </summary>
    Public Function ReadSimWpnTable(ByVal SimWpnTableFilePath As String) As F4Structs.SimWeaponDataType()

        If Not File.Exists(SimWpnTableFilePath) Then Return Nothing

        Dim inStream As New IO.FileStream(SimWpnTableFilePath, IO.FileMode.Open, IO.FileAccess.Read)
        Dim buffer(inStream.Length) As Byte
        inStream.Read(buffer, 0, inStream.Length)
        inStream.Close()

        Dim offset As Integer = 0

        ' The count is signed 16-bit in the machine's byte order, and 0 gives an empty array and
        ' skips the loop.
        Dim weaponCount As Integer = BitConverter.ToInt16(buffer, offset) : offset += 2

        Dim temp(weaponCount - 1) As F4Structs.SimWeaponDataType

        For index As Integer = 0 To weaponCount - 1

            Dim weapon As New F4Structs.SimWeaponDataType

            ' Fields are read in the order WriteSWD writes them: flags, cd, weight, area, then the
            ' three ejection values.
            weapon.flags = BitConverter.ToInt32(buffer, offset) : offset += 4
            weapon.cd = BitConverter.ToSingle(buffer, offset) : offset += 4
            weapon.weight = BitConverter.ToSingle(buffer, offset) : offset += 4
            weapon.area = BitConverter.ToSingle(buffer, offset) : offset += 4
            weapon.xEjection = BitConverter.ToSingle(buffer, offset) : offset += 4
            weapon.yEjection = BitConverter.ToSingle(buffer, offset) : offset += 4
            weapon.zEjection = BitConverter.ToSingle(buffer, offset) : offset += 4

            Array.Resize(weapon.mnemonic, 8)
            ' Name bytes are decoded one per char (ISO-8859-1), as WriteSWD writes them. Unused
            ' trailing bytes come through as Chr(0) characters, which WriteXmlSWD turns into spaces
            ' and trims.
            weapon.mnemonic = Encoding.GetEncoding("iso-8859-1").GetString(buffer, offset, 8) : offset += 8

            ' Four integers follow the name and close the record, again in WriteSWD's order.
            weapon.weaponClass = BitConverter.ToInt32(buffer, offset) : offset += 4
            weapon.domain = BitConverter.ToInt32(buffer, offset) : offset += 4
            weapon.weaponType = BitConverter.ToInt32(buffer, offset) : offset += 4
            weapon.dataIdx = BitConverter.ToInt32(buffer, offset) : offset += 4

            temp(index) = weapon

        Next

        Return temp

    End Function

    ''' <summary>
    ''' Builds the whole binary table: a 2-byte count, then each record's 52 bytes from WriteSWD in
    ''' array order. The bytes are returned to the caller.
    ''' </summary>
    Public Function WriteFalconSWD(ByVal SWD As F4Structs.SimWeaponDataType()) As Byte()

        Dim buffer(0) As Byte
        Dim offset As Integer = 0

        Dim numWpns(2) As Byte

        ' Only the first two of the four bytes that GetBytes returns are copied. On a
        ' little-endian machine these are the low bytes, so more than 32767 records would not read
        ' back as the same count.
        numWpns = BitConverter.GetBytes(SWD.Length)
        Array.Resize(buffer, 2)
        Array.Copy(numWpns, 0, buffer, offset, 2) : offset += 2

        For index As Integer = 0 To SWD.Length - 1
            Dim tBuff() As Byte = WriteSWD(SWD(index))
            Array.Resize(buffer, buffer.Length + tBuff.Length)
            Array.Copy(tBuff, 0, buffer, offset, tBuff.Length) : offset += tBuff.Length
        Next

        Return buffer

    End Function

    ''' <summary>
    ''' Serialises one record to 52 bytes in the order ReadSimWpnTable reads them, growing the
    ''' buffer with Array.Resize field by field.
    ''' </summary>
    Public Function WriteSWD(ByVal SWD As F4Structs.SimWeaponDataType) As Byte()

        Dim buffer(0) As Byte
        Dim offset As Integer

        Dim tempFlags(4) As Byte
        Dim tempCd(4) As Byte
        Dim tempWeight(4) As Byte
        Dim tempArea(4) As Byte
        Dim tempX(4) As Byte
        Dim tempY(4) As Byte
        Dim tempZ(4) As Byte
        Dim tempClass(4) As Byte
        Dim tempDomain(4) As Byte
        Dim tempType(4) As Byte
        Dim tempIdx(4) As Byte


        tempFlags = BitConverter.GetBytes(SWD.flags)
        Array.Resize(buffer, 4)
        Array.Copy(tempFlags, 0, buffer, offset, 4) : offset += 4

        tempCd = BitConverter.GetBytes(SWD.cd)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempCd, 0, buffer, offset, 4) : offset += 4

        tempWeight = BitConverter.GetBytes(SWD.weight)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempWeight, 0, buffer, offset, 4) : offset += 4

        tempArea = BitConverter.GetBytes(SWD.area)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempArea, 0, buffer, offset, 4) : offset += 4

        tempX = BitConverter.GetBytes(SWD.xEjection)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempX, 0, buffer, offset, 4) : offset += 4

        tempY = BitConverter.GetBytes(SWD.yEjection)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempY, 0, buffer, offset, 4) : offset += 4

        tempZ = BitConverter.GetBytes(SWD.zEjection)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempZ, 0, buffer, offset, 4) : offset += 4

        ' Forces the name to exactly 8 characters: shorter names are padded with Chr(0) and longer
        ' ones truncated. A name of Nothing becomes eight Chr(0), so every record keeps its fixed
        ' size.
        Array.Resize(SWD.mnemonic, 8)

        For index = 0 To 7
            Array.Resize(buffer, buffer.Length + 1)
            ' Writes one byte per character. Convert.ToByte throws OverflowException for a
            ' character above U+00FF, so only ISO-8859-1 characters can be written, which matches
            ' the decoding in ReadSimWpnTable.
            buffer(offset) = Convert.ToByte(SWD.mnemonic(index)) : offset += 1
        Next index

        ' The class, domain, type and data index follow the name as four 4-byte integers.
        tempClass = BitConverter.GetBytes(SWD.weaponClass)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempClass, 0, buffer, offset, 4) : offset += 4

        tempDomain = BitConverter.GetBytes(SWD.domain)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempDomain, 0, buffer, offset, 4) : offset += 4

        tempType = BitConverter.GetBytes(SWD.weaponType)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempType, 0, buffer, offset, 4) : offset += 4

        tempIdx = BitConverter.GetBytes(SWD.dataIdx)
        Array.Resize(buffer, buffer.Length + 4)
        Array.Copy(tempIdx, 0, buffer, offset, 4) : offset += 4

        Return buffer

    End Function

    ''' <summary>
    ''' Streams the XML and adds one record at each SWD start tag, then fills that newest record
    ''' from the elements that follow. A missing file gives Nothing. Records take their place from
    ''' document order, and the Num attribute is not read. A field element must follow an SWD start
    ''' tag, because before one the index is -1 and the assignment throws.
    ''' </summary>
    Public Function ReadXmlSWD(ByVal SimWpnTableFilePath As String) As F4Structs.SimWeaponDataType()

        If Not File.Exists(SimWpnTableFilePath) Then Return Nothing

        Dim SimWpnCount As Integer

        Dim SimWeaponDataEntries(-1) As F4Structs.SimWeaponDataType

        Dim elementName As String
        Dim elementValue As String

        Using reader As XmlReader = XmlReader.Create(SimWpnTableFilePath)

            While reader.Read()

                If reader.IsStartElement() Then

                    If reader.Name = "SWDRecords" Then
                    ElseIf reader.Name = "SWD" Then
                        SimWpnCount += 1
                        Array.Resize(SimWeaponDataEntries, SimWpnCount)
                    End If

                End If

                If reader.NodeType = XmlNodeType.Element Then
                    elementName = reader.Name
                    ' Moves onto the element's first child to read its text. This consumes a node,
                    ' so the outer Read continues from after it. A value containing a line break,
                    ' as between nested elements, is taken as empty.
                    reader.Read()
                    If String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine) Then
                        elementValue = ""
                    Else
                        elementValue = reader.Value
                    End If

                    ' IsNumeric rejects empty or non-numeric text, which leaves the field as it
                    ' was. CInt converts with the current culture and throws for values outside
                    ' the Int32 range.
                    If elementName = "Flags" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).flags = CInt(elementValue)
                    End If

                    If elementName = "Drag" AndAlso IsNumeric(elementValue) Then
                        ' Single.Parse with the invariant culture reads a dot as the decimal
                        ' separator, whatever the current culture.
                        SimWeaponDataEntries(SimWpnCount - 1).cd = Single.Parse(elementValue, CultureInfo.InvariantCulture)
                    End If

                    If elementName = "Weight" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).weight = Single.Parse(elementValue, CultureInfo.InvariantCulture)
                    End If

                    If elementName = "Area" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).area = Single.Parse(elementValue, CultureInfo.InvariantCulture)
                    End If

                    If elementName = "EjectX" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).xEjection = Single.Parse(elementValue, CultureInfo.InvariantCulture)
                    End If

                    If elementName = "EjectY" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).yEjection = Single.Parse(elementValue, CultureInfo.InvariantCulture)
                    End If

                    If elementName = "EjectZ" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).zEjection = Single.Parse(elementValue, CultureInfo.InvariantCulture)
                    End If

                    ' Names longer than 8 characters keep only their first 8, so "ABCDEFGHIJ"
                    ' becomes "ABCDEFGH". Shorter names stay short here and are padded later by
                    ' WriteSWD, and an empty value gives an empty array.
                    If elementName = "WpnName" Then
                        If elementValue.Length <= 8 Then
                            SimWeaponDataEntries(SimWpnCount - 1).mnemonic = elementValue.ToCharArray
                        Else
                            SimWeaponDataEntries(SimWpnCount - 1).mnemonic = Mid$(elementValue, 1, 8).ToCharArray
                        End If
                    End If

                    If elementName = "WpnClass" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).weaponClass = CInt(elementValue)
                    End If

                    If elementName = "Domain" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).domain = CInt(elementValue)
                    End If

                    If elementName = "WpnType" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).weaponType = CInt(elementValue)
                    End If

                    If elementName = "WpnDatIdx" AndAlso IsNumeric(elementValue) Then
                        SimWeaponDataEntries(SimWpnCount - 1).dataIdx = CInt(elementValue)
                    End If

                End If

            End While

        End Using

        Return SimWeaponDataEntries

    End Function

    ''' <summary>
    ''' Writes the records as SWD elements under SWDRecords, replacing any existing file. It returns
    ''' False only when the array is Nothing. The floating fields are rounded to three decimals, so
    ''' ReadXmlSWD gets them back within that rounding.
    ''' </summary>
    Public Function WriteXmlSWD(ByVal SimWeaponDataEntries As F4Structs.SimWeaponDataType(), ByVal fName As String) As Boolean

        If SimWeaponDataEntries Is Nothing Then Return False
        If File.Exists(fName) Then File.Delete(fName)

        If Not File.Exists(fName) Then

            Dim SWD As String

            Dim settings As New XmlWriterSettings()
            Dim RoundedFValue As Double
            Dim ExpFactor As Double
            settings.Indent = True
            settings.IndentChars = New String(CChar(" "), 4)

            Using writer As XmlWriter = XmlWriter.Create(fName, settings)
            ' A new en-US NumberFormatInfo is writable, and its NumberDecimalDigits is set before
            ' each field to choose how many decimals the "F" format prints.
            Dim usEnglishNumberFormatInfo As NumberFormatInfo = New CultureInfo("en-US", False).NumberFormat
            With writer
                .WriteStartDocument()
                .WriteStartElement("SWDRecords")
                For Rec As Integer = 0 To SimWeaponDataEntries.Length - 1
                    ' Builds the name from its character array, turns Chr(0) padding into spaces
                    ' and trims, so "ABC" followed by five Chr(0) becomes "ABC".
                    SWD = New String(SimWeaponDataEntries(Rec).mnemonic)
                    SWD = SWD.Replace(Chr(0), Chr(32))
                    SWD = Trim(SWD)
                    ' In Visual Basic, comparing a String with = Nothing is also true for "", so a
                    ' name that trims to nothing is written as a single space.
                    If SWD = Nothing Then
                        SWD = Chr(32)
                    End If
                    .WriteStartElement("SWD")
                    .WriteAttributeString("Num", Rec)
                    .WriteElementString("Flags", SimWeaponDataEntries(Rec).flags.ToString)

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 3 ' 0.xxx
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = SimWeaponDataEntries(Rec).cd
                    RoundedFValue = RoundedFValue * ExpFactor
                    ' Scales by 1000, rounds half away from zero, then scales back, so a drag of
                    ' 0.0625 becomes 62.5, then 63, then 0.063, written as "0.063".
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("Drag", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 3 ' 0.xxx
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = SimWeaponDataEntries(Rec).weight
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("Weight", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 3 ' 0.xxx
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = SimWeaponDataEntries(Rec).area
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("Area", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 3 ' 0.xxx
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = SimWeaponDataEntries(Rec).xEjection
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("EjectX", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 3 ' 0.xxx
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = SimWeaponDataEntries(Rec).yEjection
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("EjectY", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    usEnglishNumberFormatInfo.NumberDecimalDigits = 3 ' 0.xxx
                    ExpFactor = (10.0 ^ usEnglishNumberFormatInfo.NumberDecimalDigits)
                    RoundedFValue = SimWeaponDataEntries(Rec).zEjection
                    RoundedFValue = RoundedFValue * ExpFactor
                    RoundedFValue = Math.Round(RoundedFValue, MidpointRounding.AwayFromZero)
                    RoundedFValue = RoundedFValue / ExpFactor
                    .WriteElementString("EjectZ", RoundedFValue.ToString("F", usEnglishNumberFormatInfo))

                    ' This is the trimmed name, or the single space chosen above.
                    .WriteElementString("WpnName", SWD)
                    .WriteElementString("WpnClass", SimWeaponDataEntries(Rec).weaponClass.ToString)
                    .WriteElementString("Domain", SimWeaponDataEntries(Rec).domain.ToString)
                    .WriteElementString("WpnType", SimWeaponDataEntries(Rec).weaponType.ToString)
                    .WriteElementString("WpnDatIdx", SimWeaponDataEntries(Rec).dataIdx.ToString)
                    .WriteEndElement()
                Next
                .WriteEndDocument()
                ' Close ends and flushes the document, and the Using block disposes the writer
                ' before the file is reopened for appending.
                .Close()
            End With
            End Using

            ' Adds a line break after the closing root tag, so the file ends with a newline.
            Using sw As StreamWriter = File.AppendText(fName)
                sw.WriteLine("")
            End Using

        End If

        Return True

    End Function

End Class
