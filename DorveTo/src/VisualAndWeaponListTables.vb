' Converts two record tables between a packed binary layout and indented XML: visual records, each
' made of five Singles, and weapon lists, each made of a name plus weapon ID and quantity slots.
' Each binary form is a 2-byte record count followed by fixed-size records. The binary readers
' take a file path, while the Falcon writers return the bytes and leave writing them to the
' caller. The XML readers convert units into the stored form (nautical miles to feet, degrees to
' radians), and the XML writers convert back, rounding to one decimal, so a round trip through XML
' can lose precision. In every weapon-list reader and writer, the slot count comes from
' L.MAX_WEAPONS_IN_LIST.
Imports System
Imports System.IO
Imports LzssManaged
Imports System.Text
Imports System.Xml

Public Class VisualDataTable
    ''' <summary>
    ''' Returns Nothing for a missing file. Otherwise it reads a signed 16-bit count at offset 0,
    ''' then count records of 20 bytes each: five Singles in the order nominalRange, top, bottom,
    ''' left, right, the same order WriteVSD emits. For example, 3 records occupy bytes 2 through
    ''' 61, and a count of 0 yields an empty array.
    ''' </summary>
    Public Function ReadVisualTable(VisualTableFilePath As String) As F4Structs.VisualDataType()
        If System.IO.File.Exists((VisualTableFilePath)) = False Then
            Return Nothing
        End If
        Dim buff As Byte()
        Dim pos As Integer

        Dim file As New System.IO.FileStream(VisualTableFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' An upper bound of Length makes the buffer one byte longer than the file; the loop only
        ' reads 2 + 20 × count bytes of it.
        ReDim buff(CInt(file.Length))
        file.Read(buff, 0, CInt(file.Length))
        file.Close()
        pos = 0
        Dim recCnt As Integer = BitConverter.ToInt16(buff, pos)
        pos += 2
        Dim VSD(recCnt - 1) As F4Structs.VisualDataType
        Dim i As Integer
        For i = 0 To recCnt - 1
            Dim VSDTmp As New F4Structs.VisualDataType
            VSDTmp.nominalRange = BitConverter.ToSingle(buff, pos)
            pos += 4
            VSDTmp.top = BitConverter.ToSingle(buff, pos)
            pos += 4
            VSDTmp.bottom = BitConverter.ToSingle(buff, pos)
            pos += 4
            VSDTmp.left = BitConverter.ToSingle(buff, pos)
            pos += 4
            VSDTmp.right = BitConverter.ToSingle(buff, pos)
            pos += 4
            VSD(i) = VSDTmp
        Next i
        Return VSD
    End Function
    ''' <summary>
    ''' Builds the byte image that ReadVisualTable parses, so the header and field order here must
    ''' stay in step with it.
    ''' </summary>
    Public Function WriteFalconVSD(VSD() As F4Structs.VisualDataType) As Byte()
        Dim tmpBytes(), falBits(), tmpint32() As Byte
        Dim pos As Integer
        ReDim falBits(0)
        pos = 0
        ReDim tmpint32(2)
        tmpint32 = BitConverter.GetBytes(VSD.Length)
        ReDim Preserve falBits(1)
        ' GetBytes on an Integer yields four bytes; only the first two go into the 2-byte header
        ' that ReadVisualTable reads back with ToInt16.
        Array.Copy(tmpint32, 0, falBits, pos, 2)
        pos += 2
        Dim i As Integer
        For i = 0 To VSD.Length - 1
            tmpBytes = WriteVSD(VSD(i))
            ' An upper bound of Length + n - 1 grows the array by exactly n bytes; for example,
            ' the 2-byte header becomes 22 bytes after the first 20-byte record.
            ReDim Preserve falBits(falBits.Length + tmpBytes.Length - 1)
            Array.Copy(tmpBytes, 0, falBits, pos, tmpBytes.Length)
            pos += tmpBytes.Length
        Next
        Return falBits
    End Function
    ''' <summary>
    ''' Emits one 20-byte record whose field order must match the reads in ReadVisualTable.
    ''' </summary>
    Private Function WriteVSD(VSD As F4Structs.VisualDataType) As Byte()
        ' Return the value as an array of bytes in little-endian order.
        Dim falBits(), nominalRangeBytes(), topBytes(), bottomBytes(), leftBytes(), rightBytes() As Byte
        Dim pos As Integer
        ReDim falBits(0)
        pos = 0

        ReDim nominalRangeBytes(4)
        ReDim topBytes(4)
        ReDim bottomBytes(4)
        ReDim leftBytes(4)
        ReDim rightBytes(4)

        nominalRangeBytes = BitConverter.GetBytes(VSD.nominalRange)
        ' The array starts with one element, and an upper bound of 3 makes it four bytes; each
        ' later Length + 3 bound adds four more, giving 4, 8, 12, 16 and then 20 bytes.
        ReDim Preserve falBits(3)
        Array.Copy(nominalRangeBytes, 0, falBits, pos, 4)
        pos += 4

        topBytes = BitConverter.GetBytes(VSD.top)
        ReDim Preserve falBits(falBits.Length + 3)
        Array.Copy(topBytes, 0, falBits, pos, 4)
        pos += 4

        bottomBytes = BitConverter.GetBytes(VSD.bottom)
        ReDim Preserve falBits(falBits.Length + 3)
        Array.Copy(bottomBytes, 0, falBits, pos, 4)
        pos += 4

        leftBytes = BitConverter.GetBytes(VSD.left)
        ReDim Preserve falBits(falBits.Length + 3)
        Array.Copy(leftBytes, 0, falBits, pos, 4)
        pos += 4

        rightBytes = BitConverter.GetBytes(VSD.right)
        ReDim Preserve falBits(falBits.Length + 3)
        Array.Copy(rightBytes, 0, falBits, pos, 4)
        pos += 4
        Return falBits

    End Function

    'XML stuff
    Public Function ReadXmlVSD(VisualTableFilePath As String) As F4Structs.VisualDataType()

        If System.IO.File.Exists(VisualTableFilePath) = False Then
            Return Nothing
        End If
        Dim record As Integer

        ' record starts at 0, so the table begins empty; each VSD start tag appends one slot, and
        ' field elements are written into slot record - 1, so they are only valid after a VSD tag.
        Dim VSD(record - 1) As F4Structs.VisualDataType
        ' Degrees to radians; for example, a stored 45 becomes 0.7854.
        Dim DegRad As Single = System.Math.PI / 180
        ' Feet per nautical mile; a DetectionRange of 2.0 is stored as 12152.422.
        Dim RangeToNMconv As Single = 6076.211F

        Using reader As XmlReader = XmlReader.Create(VisualTableFilePath)
            While reader.Read()
                ' Only detect start elements.
                If (reader.IsStartElement()) Then
                    ' Get element name and switch on it.
                    Select Case reader.Name
                        Case "VSDRecords"
                        Case "VSD"
                            ' Detect this element.
                            'Resize table
                            record += 1
                            ' Records are placed in document order. The Num attribute does
                            ' not choose the slot. New entries start zeroed, so a
                            ' missing or non-numeric field stays 0.
                            ReDim Preserve VSD(record - 1)
                    End Select
                End If
                'Text
                If reader.NodeType = XmlNodeType.Element Then
                    Dim tmpStr As String, tmpValue As String
                    tmpStr = reader.Name
                    ' Moves onto the element's content, so for <ScanAngleTop>30.0</ScanAngleTop>
                    ' reader.Value is "30.0".
                    reader.Read() 'Read the start tag. 
                    ' Content holding a line break, such as the indentation after a container tag,
                    ' becomes an empty value, which fails TryParse and leaves the record
                    ' unchanged.
                    If String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine) Then
                        tmpValue = ""
                    Else
                        tmpValue = reader.Value
                    End If
                    ' Values are parsed with the invariant culture, matching the en-US decimals
                    ' that WriteXmlVSD writes.
                    Dim tmpNumber As Double
                    Dim tmpIsNumber As Boolean = Double.TryParse(tmpValue, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, tmpNumber)
                    ' Unknown element names match no test and are skipped; a repeated field in the
                    ' same record overwrites the earlier value.
                    If tmpStr = "DetectionRange" AndAlso tmpIsNumber Then
                        VSD(record - 1).nominalRange = tmpNumber * RangeToNMconv
                    End If
                    If tmpStr = "ScanAngleTop" AndAlso tmpIsNumber Then
                        VSD(record - 1).top = tmpNumber * DegRad
                    End If
                    If tmpStr = "ScanAngleBottom" AndAlso tmpIsNumber Then
                        VSD(record - 1).bottom = tmpNumber * DegRad
                    End If
                    If tmpStr = "ScanAngleLeft" AndAlso tmpIsNumber Then
                        VSD(record - 1).left = tmpNumber * DegRad
                    End If
                    If tmpStr = "ScanAngleRight" AndAlso tmpIsNumber Then
                        VSD(record - 1).right = tmpNumber * DegRad
                    End If
                End If
            End While
        End Using
        ' A file with no VSD elements gives an empty array rather than Nothing.
        Return VSD
    End Function
    ''' <summary>
    ''' Returns False only for a Nothing table; otherwise it replaces fName and returns True, and
    ''' file errors propagate as exceptions.
    ''' </summary>
    Public Function WriteXmlVSD(VisualDataTable() As F4Structs.VisualDataType, fName As String) As Boolean
        If VisualDataTable Is Nothing Then Return False
        If System.IO.File.Exists(fName) = True Then System.IO.File.Delete(fName)
        Dim RadDeg As Single = 180.0F / Math.PI
        ' The inverse of the 6076.211 feet per nautical mile used by ReadXmlVSD. For example,
        ' 30381.055 / 6076.211 = 5.0.
        Dim RangeToNMconv As Single = 1.0F / 6076.211F
        ' True after the delete above, so the whole document is written fresh.
        If System.IO.File.Exists(fName) = False Then
            Dim settings As XmlWriterSettings = New XmlWriterSettings() With {
                .Indent = True,
                .IndentChars = "    "
            }
            Dim writer As XmlWriter = XmlWriter.Create(fName, settings)
            ' With user overrides off, en-US fixes '.' as the decimal separator on any machine,
            ' which matches the invariant-culture parse in ReadXmlVSD; NumberDecimalDigits, set
            ' before each field, decides how many decimals "F" prints.
            Dim numFmt As System.Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
            With writer
                Dim iRecord As Integer, tmp As Double, curVal As Double
                .WriteStartDocument()
                .WriteStartElement("VSDRecords")
                For iRecord = 0 To VisualDataTable.Length - 1
                    .WriteStartElement("VSD")
                    ' The attribute is just the array index; ReadXmlVSD ignores it and relies on
                    ' document order.
                    .WriteAttributeString("Num", iRecord)
                    'Range
                    numFmt.NumberDecimalDigits = 1
                    ' tmp is 10 for one decimal, so multiplying, rounding and dividing keeps one
                    ' decimal place.
                    tmp = Math.Pow(10.0#, numFmt.NumberDecimalDigits)
                    curVal = VisualDataTable(iRecord).nominalRange
                    curVal *= RangeToNMconv
                    curVal *= tmp
                    ' Midpoints round away from zero: 0.25 NM becomes 2.5, rounds to 3, and is
                    ' written as 0.3, where the default to-even rounding would give 0.2.
                    curVal = Math.Round(curVal, MidpointRounding.AwayFromZero)
                    curVal /= tmp
                    ' "F" with one decimal digit always prints a decimal, so a range of 5 is
                    ' written as "5.0".
                    .WriteElementString("DetectionRange", curVal.ToString("F", numFmt))
                    'Top
                    numFmt.NumberDecimalDigits = 1
                    tmp = Math.Pow(10.0#, numFmt.NumberDecimalDigits)
                    curVal = VisualDataTable(iRecord).top
                    ' For example, 0.5235988 radians becomes 30.0000 degrees and is written as
                    ' "30.0".
                    curVal *= RadDeg
                    curVal *= tmp
                    curVal = Math.Round(curVal, MidpointRounding.AwayFromZero)
                    curVal /= tmp
                    .WriteElementString("ScanAngleTop", curVal.ToString("F", numFmt))
                    'Bottom
                    numFmt.NumberDecimalDigits = 1
                    tmp = Math.Pow(10.0#, numFmt.NumberDecimalDigits)
                    curVal = VisualDataTable(iRecord).bottom
                    curVal *= RadDeg
                    curVal *= tmp
                    curVal = Math.Round(curVal, MidpointRounding.AwayFromZero)
                    curVal /= tmp
                    .WriteElementString("ScanAngleBottom", curVal.ToString("F", numFmt))
                    'Left
                    numFmt.NumberDecimalDigits = 1
                    tmp = Math.Pow(10.0#, numFmt.NumberDecimalDigits)
                    curVal = VisualDataTable(iRecord).left
                    curVal *= RadDeg
                    curVal *= tmp
                    curVal = Math.Round(curVal, MidpointRounding.AwayFromZero)
                    curVal /= tmp
                    .WriteElementString("ScanAngleLeft", curVal.ToString("F", numFmt))
                    'Right
                    numFmt.NumberDecimalDigits = 1
                    tmp = Math.Pow(10.0#, numFmt.NumberDecimalDigits)
                    curVal = VisualDataTable(iRecord).right
                    curVal *= RadDeg
                    curVal *= tmp
                    curVal = Math.Round(curVal, MidpointRounding.AwayFromZero)
                    curVal /= tmp
                    .WriteElementString("ScanAngleRight", curVal.ToString("F", numFmt))

                    .WriteEndElement()
                Next
                .WriteEndDocument()
                ' Close flushes and releases the file before AppendText reopens it; the appended
                ' line break ends the file after the root end tag.
                .Close()
            End With
            Using W As StreamWriter = File.AppendText(fName)
                W.WriteLine("")
            End Using
        End If

        Return True
    End Function
End Class

Public Class WeaponListData
    ''' <summary>
    ''' MAX_WEAPONS_IN_LIST from L sets the number of ID and quantity slots per record in every
    ''' method below, and with it the binary record size.
    ''' </summary>
    Private L As New CampLib
    ''' <summary>
    ''' Returns Nothing for a missing file. Each record is a 16-byte name, then N Int16 weapon IDs,
    ''' then N one-byte quantities, where N is MAX_WEAPONS_IN_LIST, so a record takes 16 + 3N bytes;
    ''' with N = 4 that is 28 bytes.
    ''' </summary>
    Public Function ReadWLDTable(WLDTableFilePath As String) As F4Structs.WeaponListDataType()

        If System.IO.File.Exists((WLDTableFilePath)) = False Then
            Return Nothing
        End If
        Dim buff As Byte()
        Dim pos As Integer

        Dim file As New System.IO.FileStream(WLDTableFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ReDim buff(CInt(file.Length))
        file.Read(buff, 0, CInt(file.Length))
        file.Close()
        pos = 0
        Dim recCnt As Integer = BitConverter.ToInt16(buff, pos)
        pos += 2
        Dim WLD(recCnt - 1) As F4Structs.WeaponListDataType
        Dim i As Integer
        For i = 0 To recCnt - 1
            Dim WLDTmp As New F4Structs.WeaponListDataType
            ReDim Preserve WLDTmp.Name(15)
            ' ISO-8859-1 maps each byte to one character, so the name always has 16 characters,
            ' trailing NUL padding included; WriteWLD's Convert.ToByte reverses the mapping.
            WLDTmp.Name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(buff, pos, 16)
            pos += 16
            ReDim Preserve WLDTmp.WeaponID(L.MAX_WEAPONS_IN_LIST - 1)
            Dim j As Integer
            For j = 0 To L.MAX_WEAPONS_IN_LIST - 1
                WLDTmp.WeaponID(j) = BitConverter.ToInt16(buff, pos)
                pos += 2
            Next j
            ReDim Preserve WLDTmp.Quantity(L.MAX_WEAPONS_IN_LIST - 1)
            For j = 0 To L.MAX_WEAPONS_IN_LIST - 1
                ' Quantities are unsigned single bytes, 0 to 255.
                WLDTmp.Quantity(j) = buff(pos)
                pos += 1
            Next j
            WLD(i) = WLDTmp
        Next i

        Return WLD
    End Function
    ''' <summary>
    ''' Same scheme as WriteFalconVSD: a 2-byte count taken from the low bytes of the Integer
    ''' length, then each record appended from WriteWLD.
    ''' </summary>
    Public Function WriteFalconWLD(WLD() As F4Structs.WeaponListDataType) As Byte()
        Dim tmpBytes(), falBits(), tmpint32() As Byte
        Dim pos As Integer
        ReDim falBits(0)
        pos = 0
        ReDim tmpint32(2)
        tmpint32 = BitConverter.GetBytes(WLD.Length)
        ReDim Preserve falBits(1)
        Array.Copy(tmpint32, 0, falBits, pos, 2)
        pos += 2
        Dim i As Integer
        For i = 0 To WLD.Length - 1
            tmpBytes = WriteWLD(WLD(i))
            ReDim Preserve falBits(falBits.Length + tmpBytes.Length - 1)
            Array.Copy(tmpBytes, 0, falBits, pos, tmpBytes.Length)
            pos += tmpBytes.Length
        Next
        Return falBits
    End Function

    ''' <summary>
    ''' Emits one record in the ReadWLDTable layout; WeaponID and Quantity must each hold at least
    ''' MAX_WEAPONS_IN_LIST entries or indexing throws.
    ''' </summary>
    Public Function WriteWLD(WLD As F4Structs.WeaponListDataType) As Byte()
        Dim falBits(), tmp16(16), tmp8(2) As Byte
        Dim pos As Integer
        ReDim falBits(0)
        'Name string
        pos = 0
        ' An upper bound of -1 leaves a zero-length array, so the name bytes are appended from
        ' offset 0.
        ReDim Preserve falBits(-1)
        Dim i As Integer
        ' Forces exactly 16 name characters by padding short names with NUL characters and cutting
        ' long ones; for example, "ABC" becomes A, B, C and 13 zero bytes.
        ReDim Preserve WLD.Name(15)
        For i = 0 To WLD.Name.Length - 1
            ReDim Preserve falBits(falBits.Length + 1 - 1)
            ' Convert.ToByte throws OverflowException for any character above U+00FF, so names
            ' must stay within Latin-1.
            falBits(pos) = Convert.ToByte(WLD.Name(i))
            pos += 1
        Next
        'Weapon data
        For i = 0 To L.MAX_WEAPONS_IN_LIST - 1
            ' Only the first two bytes of each ID are copied, matching the ToInt16 read in
            ' ReadWLDTable.
            tmp8 = BitConverter.GetBytes(WLD.WeaponID(i))
            ' An upper bound of Length + 1 grows the array by two bytes for each ID.
            ReDim Preserve falBits(falBits.Length + 1)
            Array.Copy(tmp8, 0, falBits, pos, 2)
            pos += 2
        Next
        For i = 0 To L.MAX_WEAPONS_IN_LIST - 1
            ReDim Preserve falBits(falBits.Length + 1 - 1)
            ' Convert.ToByte throws OverflowException for a quantity outside 0 to 255.
            falBits(pos) = Convert.ToByte(WLD.Quantity(i))
            pos += 1
        Next
        Return falBits

    End Function
    'XML stuff
    Public Function ReadXmlWLD(WLDTableFilePath As String) As F4Structs.WeaponListDataType()
        If System.IO.File.Exists(WLDTableFilePath) = False Then
            Return Nothing
        End If
        Dim record As Integer
        ' Same growth rule as ReadXmlVSD: the table starts empty, and field elements fill slot
        ' record - 1, so they must follow a WLD tag.
        Dim WLD(record - 1) As F4Structs.WeaponListDataType
        Using reader As XmlReader = XmlReader.Create(WLDTableFilePath)
            While reader.Read()
                ' Only detect start elements.
                If (reader.IsStartElement()) Then
                    ' Get element name and switch on it.
                    Select Case reader.Name
                        Case "WLDRecords"
                        Case "WLD"
                            ' Detect this element.
                            'Resize table
                            record += 1
                            ' Appends a zeroed record; the two ReDims below give it N ID and
                            ' quantity slots, so each WpnIdx_i and WpnCount_i has a place, and
                            ' slots absent from the XML stay 0.
                            ReDim Preserve WLD(record - 1)
                            'Weapons stuff here
                            'Resize tables
                            ReDim Preserve WLD(record - 1).WeaponID(L.MAX_WEAPONS_IN_LIST - 1)
                            ReDim Preserve WLD(record - 1).Quantity(L.MAX_WEAPONS_IN_LIST - 1)
                    End Select
                End If
                'Text
                If reader.NodeType = XmlNodeType.Element Then
                    Dim tmpStr As String, tmpValue As String
                    tmpStr = reader.Name
                    reader.Read() 'Read the start tag. 
                    If String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine) Then
                        tmpValue = ""
                    Else
                        tmpValue = reader.Value
                    End If
                    If tmpStr = "Name" Then
                        Dim tStr As String
                        tStr = Trim(tmpValue)
                        ' Names are trimmed and cut to 16 characters, so a 20-character name keeps
                        ' its first 16; shorter names stay short here, and WriteWLD pads them to
                        ' 16.
                        If tStr.Length <= 16 Then
                            WLD(record - 1).Name = tStr
                        Else
                            WLD(record - 1).Name = Mid(tStr, 1, 16)
                        End If
                    End If
                    'Weapons
                    Dim i As Integer
                    ' Matches element names WpnIdx_0 through WpnIdx_{N-1}, so an index of N or
                    ' more is ignored; for example, <WpnIdx_2>57</WpnIdx_2> sets WeaponID(2) to
                    ' 57.
                    For i = 0 To L.MAX_WEAPONS_IN_LIST - 1
                        Dim curTestIndex As String = "WpnIdx_" & i
                        If tmpStr = curTestIndex AndAlso IsNumeric(tmpValue) = True Then
                            ' After the IsNumeric test, the text is converted implicitly to the
                            ' slot's numeric type.
                            WLD(record - 1).WeaponID(i) = tmpValue
                        End If
                    Next
                    For i = 0 To L.MAX_WEAPONS_IN_LIST - 1
                        Dim curTestIndex As String = "WpnCount_" & i
                        If tmpStr = curTestIndex AndAlso IsNumeric(tmpValue) = True Then
                            WLD(record - 1).Quantity(i) = tmpValue
                        End If
                    Next
                End If
            End While
        End Using
        Return WLD
    End Function
    ''' <summary>
    ''' Returns False only for a Nothing table; otherwise it replaces fName with one WLD element per
    ''' record and returns True.
    ''' </summary>
    Public Function WriteXmlWLD(WeaponListDataTable() As F4Structs.WeaponListDataType, fName As String) As Boolean
        If WeaponListDataTable Is Nothing Then Return False
        If System.IO.File.Exists(fName) = True Then System.IO.File.Delete(fName)

        If System.IO.File.Exists(fName) = False Then
            Dim settings As XmlWriterSettings = New XmlWriterSettings() With {
                .Indent = True,
                .IndentChars = "    "
            }
            Using writer As XmlWriter = XmlWriter.Create(fName, settings)
            Dim strTmp As String
            With writer
                Dim iRecord As Integer, iWpn As Integer, y As Integer
                .WriteStartDocument()
                .WriteStartElement("WLDRecords")
                For iRecord = 0 To WeaponListDataTable.Length - 1
                    'is a null terminated string
                    strTmp = New String(WeaponListDataTable(iRecord).Name)
                    ' NUL padding from the binary form becomes spaces and is then trimmed, so
                    ' "ABC" followed by 13 NULs is written as "ABC".
                    strTmp = strTmp.Replace(ControlChars.NullChar, " "c)
                    strTmp = Trim(strTmp)
                    ' A blank name is written as a single space, which ReadXmlWLD trims back to an
                    ' empty name.
                    If strTmp = vbNullString Then strTmp = " "
                    .WriteStartElement("WLD")
                    .WriteAttributeString("Num", iRecord)
                    .WriteElementString("Name", strTmp)
                    ' Writes N WpnIdx elements and then N WpnCount elements, using the same names
                    ' that the matching loops in ReadXmlWLD test for.
                    For iWpn = 0 To L.MAX_WEAPONS_IN_LIST - 1
                        .WriteElementString("WpnIdx_" & iWpn, WeaponListDataTable(iRecord).WeaponID(iWpn).ToString)
                    Next
                    For y = 0 To L.MAX_WEAPONS_IN_LIST - 1
                        .WriteElementString("WpnCount_" & y, WeaponListDataTable(iRecord).Quantity(y).ToString)
                    Next
                    .WriteEndElement()

                Next
                .WriteEndDocument()
                .Close()
            End With
            End Using
            ' Runs after the Using block has closed the writer, so the file can be reopened to
            ' append the trailing line break.
            Using W As StreamWriter = File.AppendText(fName)
                W.WriteLine("")
            End Using
        End If

        Return True
    End Function
End Class
