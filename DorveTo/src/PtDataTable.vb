' Converts point-data tables between Falcon's binary layout and XML, in two forms: a 12-byte
' PtDataType record and a 28-byte PtDataTypeExtended record. Each binary file is a 16-bit record
' count followed by the records back to back. The readers walk one running offset through the
' whole file, and the WriteFalcon functions rebuild the same layout by appending the bytes that
' each WritePD or WritePDX call returns. Each XML reader appends a record whenever it meets a
' record element and fills the newest one from the named child elements that follow. No state is
' kept between calls.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Xml
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel.TypeConverter

Public Class PtDataTable
    ''' <summary>
    ''' Rips a falcon ptdata.dat (actually the ResourceFile image stores the data)
    ''' </summary>
    ''' <param name="PtTableFilePath">File path</param>
    ''' <returns>Filled in PtDataType array</returns>
    ''' <remarks></remarks>
    Public Function ReadPtTable(ByVal PtTableFilePath As String) As F4Structs.PtDataType()
        ' A missing file gives Nothing, which callers must tell apart from a zero-length table.
        If File.Exists(PtTableFilePath) = False Then Return Nothing
        Dim x = New FileStream(PtTableFilePath, FileMode.Open, FileAccess.Read)
        Dim ptbytes(x.Length) As Byte
        Dim offset As Integer
        x.Read(ptbytes, 0, x.Length)
        x.Close()
        offset = 0
        ' The count is a signed 16-bit value at offset 0. Three records make a 2 + 3 * 12 = 38
        ' byte file, and a count of 0 gives an empty array.
        Dim ptlength As Int16 = BitConverter.ToInt16(ptbytes, offset)
        offset += 2
        Dim ptTable(ptlength - 1) As F4Structs.PtDataType
        For k As Integer = 0 To ptlength - 1
            Dim ptdata As New F4Structs.PtDataType
            ptdata.xOffset = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.yOffset = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.type = ptbytes(offset)
            offset += 1
            ptdata.flags = ptbytes(offset)
            offset += 1
            ' Skips two pad bytes so each record spans 12 bytes: x at 0 to 3, y at 4 to 7, type at
            ' 8, flags at 9 and padding at 10 to 11.
            offset += 2
            ptTable(k) = ptdata
        Next
        Return ptTable
    End Function
    ''' <summary>
    ''' Writes an exact Falcon copy of the ptdata.dat BIN file (NOT the ResourceFile image)
    ''' </summary>
    ''' <param name="PD">The PtDataType array (table) to write</param>
    ''' <returns>Byte array of complete file</returns>
    ''' <remarks></remarks>
    Function WriteFalconPD(ByVal PD() As F4Structs.PtDataType) As Byte()
        ' Builds the layout that ReadPtTable parses: a 2-byte count, then one 12-byte WritePD
        ' block per entry. Two entries give 2 + 24 = 26 bytes.
        Dim offset As Integer = 0
        Dim binPDHeader(0) As Byte 'Bin File
        Dim temp1(2) As Byte
        Dim tmpBin() As Byte

        ' GetBytes on an Integer returns four bytes in machine order. Copying only the first two
        ' keeps the low 16 bits on a little-endian machine, which matches the Int16 the readers
        ' take, so counts above 32767 cannot be represented.
        temp1 = BitConverter.GetBytes(PD.Length)     'Get the number of ptdata entries and write it to byte() PtDataHeader
        Array.Resize(Of Byte)(binPDHeader, 2)      'Resize byte() PtDataHeader to fit another piece of data
        Array.Copy(temp1, 0, binPDHeader, offset, 2)
        offset += 2

        For i = 0 To PD.Length - 1
            tmpBin = WritePD(PD(i))            'Get the bytes to write to the ptdata.dat file and add them to the byte() PtDataTableBin
            ' The new space begins at the old length, which always equals offset, so each block
            ' lands right after the previous one.
            Array.Resize(Of Byte)(binPDHeader, binPDHeader.Length + tmpBin.Length)      'Resize byte() PtDataTableBin to fit another piece of data
            Array.Copy(tmpBin, 0, binPDHeader, offset, tmpBin.Length)
            offset += tmpBin.Length
        Next

        Return binPDHeader
    End Function
    ''' <summary>
    ''' Serialises one entry in the order ReadPtTable reads it. The array grows one field at a time,
    ''' so offset always equals the number of bytes filled, and the singles use BitConverter's
    ''' machine byte order.
    ''' </summary>
    Function WritePD(ByVal PD As F4Structs.PtDataType) As Byte()
        Dim binPD(0) As Byte 'Bin File
        Dim offset As Integer = 0
        Dim temp1(4) As Byte
        Dim temp2(4) As Byte

        temp1 = BitConverter.GetBytes((PD.xOffset))
        Array.Resize(Of Byte)(binPD, 4)
        Array.Copy(temp1, 0, binPD, offset, 4)
        offset += 4

        temp2 = BitConverter.GetBytes(PD.yOffset)
        Array.Resize(Of Byte)(binPD, binPD.Length + 4)
        Array.Copy(temp2, 0, binPD, offset, 4)
        offset += 4


        Array.Resize(Of Byte)(binPD, binPD.Length + 1)
        binPD(offset) = PD.type
        offset += 1

        Array.Resize(Of Byte)(binPD, binPD.Length + 1)
        binPD(offset) = PD.flags
        offset += 1

        ' Array.Resize fills new slots with zero, so the two trailing pad bytes come out as zeros
        ' with no assignment, completing the 12-byte record.
        Array.Resize(Of Byte)(binPD, binPD.Length + 2)
        offset += 2
        Return binPD
    End Function
    ''' <summary>
    ''' Rips a falcon ptdata.dat (actually the ResourceFile image stores the data)
    ''' </summary>
    ''' <param name="PtTableFilePath">File path</param>
    ''' <returns>Filled in PtDataTypeExtended array</returns>
    ''' <remarks></remarks>
    Public Function ReadPtTableExtended(ByVal PtTableFilePath As String) As F4Structs.PtDataTypeExtended()
        ' The missing-file rule is the same as in ReadPtTable.
        If File.Exists(PtTableFilePath) = False Then Return Nothing
        Dim x = New FileStream(PtTableFilePath, FileMode.Open, FileAccess.Read)
        Dim ptbytes(x.Length) As Byte
        Dim offset As Integer
        x.Read(ptbytes, 0, x.Length)
        x.Close()
        offset = 0
        ' The count is the same 16-bit value, but each record here is 28 bytes: six singles (24
        ' bytes) followed by four single bytes with no padding. Three records need 2 + 84 = 86
        ' bytes.
        Dim ptlength As Int16 = BitConverter.ToInt16(ptbytes, offset)
        offset += 2
        Dim ptTable(ptlength - 1) As F4Structs.PtDataTypeExtended
        For k As Integer = 0 To ptlength - 1
            Dim ptdata As New F4Structs.PtDataTypeExtended
            ptdata.xOffset = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.yOffset = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.zOffset = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.height = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.width = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.length = BitConverter.ToSingle(ptbytes, offset)
            offset += 4
            ptdata.type = ptbytes(offset)
            offset += 1
            ptdata.flags = ptbytes(offset)
            offset += 1
            ptdata.rootIdx = ptbytes(offset)
            offset += 1
            ptdata.branchIdx = ptbytes(offset)
            offset += 1
            ptTable(k) = ptdata
        Next
        Return ptTable
    End Function
    ''' <summary>
    ''' Writes an exact Falcon copy of the ptdata.dat BIN file (NOT the ResourceFile image)
    ''' </summary>
    ''' <param name="PD">The PtDataTypeExtended array (table) to write</param>
    ''' <returns>Byte array of complete file</returns>
    ''' <remarks></remarks>
    Function WriteFalconPDX(ByVal PD() As F4Structs.PtDataTypeExtended) As Byte()
        ' Mirrors WriteFalconPD for the extended form: the 2-byte count, then each 28-byte
        ' WritePDX block, so one entry yields 30 bytes.
        Dim offset As Integer = 0
        Dim binPDHeader(0) As Byte 'Bin File
        Dim temp1(2) As Byte
        Dim tmpBin() As Byte

        temp1 = BitConverter.GetBytes(PD.Length)     'Get the number of ptdata entries and write it to byte() PtDataHeader
        Array.Resize(Of Byte)(binPDHeader, 2)      'Resize byte() PtDataHeader to fit another piece of data
        Array.Copy(temp1, 0, binPDHeader, offset, 2)
        offset += 2

        For i = 0 To PD.Length - 1
            tmpBin = WritePDX(PD(i))            'Get the bytes to write to the ptdata.dat file and add them to the byte() PtDataTableBin
            Array.Resize(Of Byte)(binPDHeader, binPDHeader.Length + tmpBin.Length)      'Resize byte() PtDataTableBin to fit another piece of data
            Array.Copy(tmpBin, 0, binPDHeader, offset, tmpBin.Length)
            offset += tmpBin.Length
        Next

        Return binPDHeader
    End Function
    ''' <summary>
    ''' Writes the six singles in the order ReadPtTableExtended reads them, then the four byte
    ''' fields. Unlike WritePD there is no padding, so the result is exactly 28 bytes.
    ''' </summary>
    Function WritePDX(ByVal PD As F4Structs.PtDataTypeExtended) As Byte()
        Dim binPD(0) As Byte 'Bin File
        Dim offset As Integer = 0
        Dim temp1(4) As Byte
        Dim temp2(4) As Byte
        Dim temp3(4) As Byte
        Dim temp4(4) As Byte
        Dim temp5(4) As Byte
        Dim temp6(4) As Byte

        temp1 = BitConverter.GetBytes((PD.xOffset))
        Array.Resize(Of Byte)(binPD, 4)
        Array.Copy(temp1, 0, binPD, offset, 4)
        offset += 4

        temp2 = BitConverter.GetBytes(PD.yOffset)
        Array.Resize(Of Byte)(binPD, binPD.Length + 4)
        Array.Copy(temp2, 0, binPD, offset, 4)
        offset += 4

        temp3 = BitConverter.GetBytes(PD.zOffset)
        Array.Resize(Of Byte)(binPD, binPD.Length + 4)
        Array.Copy(temp3, 0, binPD, offset, 4)
        offset += 4

        temp4 = BitConverter.GetBytes(PD.height)
        Array.Resize(Of Byte)(binPD, binPD.Length + 4)
        Array.Copy(temp4, 0, binPD, offset, 4)
        offset += 4

        temp5 = BitConverter.GetBytes(PD.width)
        Array.Resize(Of Byte)(binPD, binPD.Length + 4)
        Array.Copy(temp5, 0, binPD, offset, 4)
        offset += 4

        temp6 = BitConverter.GetBytes(PD.length)
        Array.Resize(Of Byte)(binPD, binPD.Length + 4)
        Array.Copy(temp6, 0, binPD, offset, 4)
        offset += 4

        Array.Resize(Of Byte)(binPD, binPD.Length + 1)
        binPD(offset) = PD.type
        offset += 1

        Array.Resize(Of Byte)(binPD, binPD.Length + 1)
        binPD(offset) = PD.flags
        offset += 1

        Array.Resize(Of Byte)(binPD, binPD.Length + 1)
        binPD(offset) = PD.rootIdx
        offset += 1

        Array.Resize(Of Byte)(binPD, binPD.Length + 1)
        binPD(offset) = PD.branchIdx
        offset += 1
        Return binPD
    End Function

    ''' <summary>
    ''' Rebuilds a PtDataType table from XML in the shape WriteXmlPD produces. A missing file gives
    ''' Nothing, and a file with no PD elements gives a zero-length array.
    ''' </summary>
    Public Function ReadXmlPD(ByVal PtTableFilePath As String) As F4Structs.PtDataType()
        If File.Exists(PtTableFilePath) = False Then Return Nothing
        Dim PtDataRecords(-1) As F4Structs.PtDataType

        Dim n As Integer
        Dim cName As String = ""
        Dim cValue As String

        Using reader As XmlReader = XmlReader.Create(PtTableFilePath)
            While reader.Read()
                If reader.IsStartElement Then
                    ' A PD start tag appends a default record and makes it the current one at
                    ' index n - 1. The Num attribute does not decide placement, so records take
                    ' document order.
                    If reader.Name = "PDRecords" Then
                    ElseIf reader.Name = "PD" Then
                        cName = reader.Item("Num")
                        n += 1
                        Array.Resize(PtDataRecords, n)
                    End If
                End If

                ' Every element, including the root and PD, takes this path: its name is kept and
                ' the reader steps to the next node, which for a field element is its text.
                If reader.NodeType = XmlNodeType.Element Then
                    cName = reader.Name

                    reader.Read()

                    ' Indentation whitespace holds a line break and is treated as empty, so the
                    ' root and PD elements match no field name below and change nothing.
                    cValue = If(String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine), "", reader.Value)

                    Dim sv As Single = 0
                    ' A value that fails to parse leaves the field at its default, so an OffsetX
                    ' of "abc" keeps xOffset at 0.
                    If cName = "OffsetX" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).xOffset = sv
                    If cName = "OffsetY" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).yOffset = sv
                    ' IsNumeric only screens out non-numbers. CByte rounds fractions and throws
                    ' OverflowException for values outside 0 to 255.
                    If cName = "Type" AndAlso IsNumeric(cValue) Then PtDataRecords(n - 1).type = CByte(cValue)
                    If cName = "Flags" AndAlso IsNumeric(cValue) Then PtDataRecords(n - 1).flags = CByte(cValue)

                End If
            End While
        End Using
        Return PtDataRecords
    End Function
    ''' <summary>
    ''' Writes one PD element per entry under a PDRecords root, replacing any existing file. It
    ''' returns False only for a Nothing array, and an empty array gives a root with no records.
    ''' </summary>
    Public Function WriteXmlPD(ByVal PtDataEntries() As F4Structs.PtDataType, ByVal fName As String) As Boolean
        If PtDataEntries Is Nothing Then Return False
        ' After a successful delete the check below is true, so the file is always written fresh
        ' rather than merged.
        If File.Exists(fName) Then File.Delete(fName)
        If File.Exists(fName) = False Then

            Dim settings As New XmlWriterSettings
            settings.Indent = True
            settings.IndentChars = "    "
            Dim writer As XmlWriter = XmlWriter.Create(fName, settings)
            With writer
                .WriteStartDocument()
                .WriteStartElement("PDRecords")

                For n As Integer = 0 To PtDataEntries.Length - 1
                    ' Singles below are written in round-trip form with an invariant format.
                    ' ReadXmlPD parses that form first and falls back to the current culture,
                    ' so a file reads back correctly under any culture.
                    Dim nfi As Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
                    ' The number format above comes from en-US with user overrides off, so the
                    ' decimal separator is "." whatever the machine's regional settings are.
                    nfi.NumberDecimalDigits = 9
                    .WriteStartElement("PD")
                    ' The index is converted to text for the attribute. The readers do not use it
                    ' to place records.
                    .WriteAttributeString("Num", n)
                    .WriteElementString("OffsetX", PtDataEntries(n).xOffset.ToString("R", nfi))
                    .WriteElementString("OffsetY", PtDataEntries(n).yOffset.ToString("R", nfi))
                    .WriteElementString("Type", PtDataEntries(n).type.ToString)
                    .WriteElementString("Flags", PtDataEntries(n).flags.ToString)
                    .WriteEndElement()
                Next

                .WriteEndDocument()
                ' Close flushes and releases the file. It must come before File.AppendText below,
                ' which opens the same file again.
                .Close()

            End With

            ' Adds a line break after the closing root tag so the file ends with a newline. XML
            ' allows trailing whitespace, so the readers still accept the file.
            Using sw As StreamWriter = File.AppendText(fName)
                sw.WriteLine("")
            End Using

        End If
        Return True
    End Function

    ''' <summary>
    ''' Same walk as ReadXmlPD, keyed on PDX elements and filling all ten fields of the extended
    ''' record. Element names it does not know are ignored.
    ''' </summary>
    Public Function ReadXmlPDX(ByVal PtTableFilePath As String) As F4Structs.PtDataTypeExtended()
        If File.Exists(PtTableFilePath) = False Then Return Nothing
        Dim PtDataRecords(-1) As F4Structs.PtDataTypeExtended

        Dim n As Integer
        Dim cName As String = ""
        Dim cValue As String

        Using reader As XmlReader = XmlReader.Create(PtTableFilePath)
            While reader.Read()
                If reader.IsStartElement Then
                    If reader.Name = "PDXRecords" Then
                    ElseIf reader.Name = "PDX" Then
                        cName = reader.Item("Num")
                        n += 1
                        Array.Resize(PtDataRecords, n)
                    End If
                End If

                If reader.NodeType = XmlNodeType.Element Then
                    cName = reader.Name

                    reader.Read()

                    cValue = If(String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine), "", reader.Value)

                    Dim sv As Single = 0
                    If cName = "OffsetX" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).xOffset = sv
                    If cName = "OffsetY" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).yOffset = sv
                    If cName = "OffsetZ" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).zOffset = sv
                    If cName = "Height" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).height = sv
                    If cName = "Width" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).width = sv
                    If cName = "Length" AndAlso TryParseSng(cValue, sv) Then PtDataRecords(n - 1).length = sv
                    If cName = "Type" AndAlso IsNumeric(cValue) Then PtDataRecords(n - 1).type = CByte(cValue)
                    If cName = "Flags" AndAlso IsNumeric(cValue) Then PtDataRecords(n - 1).flags = CByte(cValue)
                    ' RootIdx and BranchIdx follow the same IsNumeric and CByte rule as Type and
                    ' Flags.
                    If cName = "RootIdx" AndAlso IsNumeric(cValue) Then PtDataRecords(n - 1).rootIdx = CByte(cValue)
                    If cName = "BranchIdx" AndAlso IsNumeric(cValue) Then PtDataRecords(n - 1).branchIdx = CByte(cValue)

                End If
            End While
        End Using
        Return PtDataRecords
    End Function
    ''' <summary>
    ''' Extended counterpart of WriteXmlPD, using PDXRecords and PDX with ten child elements per
    ''' record. ReadXmlPDX matches each child by name, so their order does not matter to it.
    ''' </summary>
    Public Function WriteXmlPDX(ByVal PtDataEntriesNew() As F4Structs.PtDataTypeExtended, ByVal fName As String) As Boolean
        If PtDataEntriesNew Is Nothing Then Return False
        If File.Exists(fName) Then File.Delete(fName)
        If File.Exists(fName) = False Then

            Dim settings As New XmlWriterSettings
            settings.Indent = True
            settings.IndentChars = "    "

            Dim writer As XmlWriter = XmlWriter.Create(fName, settings)

            With writer
                .WriteStartDocument()
                .WriteStartElement("PDXRecords")

                For n As Integer = 0 To PtDataEntriesNew.Length - 1
                    ' This is the same "."-decimal en-US format as in WriteXmlPD, so the
                    ' round-trip strings pass TryParseSng's invariant attempt.
                    Dim nfi As Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
                    nfi.NumberDecimalDigits = 9
                    .WriteStartElement("PDX")
                    .WriteAttributeString("Num", n)
                    .WriteElementString("OffsetX", PtDataEntriesNew(n).xOffset.ToString("R", nfi))
                    .WriteElementString("OffsetY", PtDataEntriesNew(n).yOffset.ToString("R", nfi))
                    .WriteElementString("OffsetZ", PtDataEntriesNew(n).zOffset.ToString("R", nfi))
                    .WriteElementString("Height", PtDataEntriesNew(n).height.ToString("R", nfi))
                    .WriteElementString("Width", PtDataEntriesNew(n).width.ToString("R", nfi))
                    .WriteElementString("Length", PtDataEntriesNew(n).length.ToString("R", nfi))
                    .WriteElementString("Type", PtDataEntriesNew(n).type.ToString)
                    .WriteElementString("Flags", PtDataEntriesNew(n).flags.ToString)
                    .WriteElementString("RootIdx", PtDataEntriesNew(n).rootIdx.ToString)
                    .WriteElementString("BranchIdx", PtDataEntriesNew(n).branchIdx.ToString)
                    .WriteEndElement()
                Next

                .WriteEndDocument()
                .Close()

            End With

            Using sw As StreamWriter = File.AppendText(fName)
                sw.WriteLine("")
            End Using

        End If
        Return True
    End Function

    ''' <summary>
    ''' Tries the invariant culture first with NumberStyles.Float, which accepts a sign, decimal
    ''' point, exponent and surrounding white space but no group separators, so "1.5E-3" gives
    ''' 0.0015 on any machine. Only if that fails does it fall back to IsNumeric and CSng, which
    ''' follow the current culture. When both fail it returns False with v left at 0 by
    ''' Single.TryParse.
    ''' </summary>
    Private Function TryParseSng(ByVal s As String, ByRef v As Single) As Boolean
        If Single.TryParse(s, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, v) Then Return True
        If IsNumeric(s) Then
            v = CSng(s)
            Return True
        End If
        Return False
    End Function

End Class
