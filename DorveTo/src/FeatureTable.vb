' Converts feature class records between a packed binary layout and an XML layout, in both
' directions. ReadFalconFCD parses a whole file into an array of FeatureClassDataType.
' WriteFalconFCD rebuilds the byte image by putting a record count in front of the output of
' WriteFCD for each record, and hands the bytes back for the caller to store. ReadXmlFCD and
' WriteXmlFCD carry the same fields as named elements. Both build the detection and damage element
' names through the CampLib held in L, so an XML file only reads back fully when both sides see
' the same names.
Imports System.IO
Imports System.Globalization
Imports System.Xml

Imports DorveTo.F4Structs

Public Class FeatureTable
    ''' <summary>
    ''' Used by both XML methods to turn detection and damage indices into element name suffixes.
    ''' </summary>
    Private L As CampLib 'localized strings container

    Public Sub New()
        L = New CampLib
    End Sub

    ''' <summary>
    ''' Returns Nothing when the file is missing; otherwise it loads the whole file and walks it
    ''' with a running offset in BitConverter's native byte order. Per record: index 2, repair time
    ''' 2, priority 1 plus 1 skipped, flags 2, name 20, hit points 2, height 2, angle 4, radar type
    ''' 2, detection 8, damage 11 and padding 3, which is 60 bytes, so 3 records take 2 + 3 × 60 =
    ''' 182 bytes.
    ''' </summary>
    Public Function ReadFalconFCD(ByVal FeatureDataFilePath As String) As FeatureClassDataType()
        If IO.File.Exists(FeatureDataFilePath) = False Then Return Nothing
        Dim bytes() As Byte
        Dim fs As New IO.FileStream(FeatureDataFilePath, IO.FileMode.Open, IO.FileAccess.Read)
        ReDim bytes(fs.Length)
        Dim size As Integer = fs.Length
        fs.Read(bytes, 0, size)
        fs.Close()
        Dim Offset As Integer = 0

        ' The record count is a signed 16-bit value; a count of 0 gives an empty array and the
        ' loop does not run.
        Dim NumFCDs As Int16 = BitConverter.ToInt16(bytes, Offset) : Offset += 2 '2

        Dim aFeatureClassData(NumFCDs - 1) As FeatureClassDataType

        For fcdcounter As Integer = 0 To (NumFCDs - 1)
            Dim fcd As FeatureClassDataType
            fcd = New FeatureClassDataType
            fcd.Index = BitConverter.ToInt16(bytes, Offset) : Offset += 2
            fcd.RepairTime = BitConverter.ToInt16(bytes, Offset) : Offset += 2
            ' Priority is one byte but takes two bytes of the record; the second byte is skipped,
            ' and WriteFCD writes the field back as a 16-bit value whose high byte is zero.
            fcd.Priority = Buffer.GetByte(bytes, Offset) : Offset += 2
            fcd.Flags = BitConverter.ToUInt16(bytes, Offset) : Offset += 2
            Array.Resize(fcd.Name, 20)
            ' The 20 name bytes are decoded one byte per char (Latin-1) and keep any
            ' trailing nulls.
            fcd.Name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytes, Offset, 20) : Offset += 20
            fcd.HitPoints = BitConverter.ToInt16(bytes, Offset) : Offset += 2
            fcd.Height = BitConverter.ToInt16(bytes, Offset) : Offset += 2
            fcd.Angle = BitConverter.ToSingle(bytes, Offset) : Offset += 4
            fcd.RadarType = BitConverter.ToInt16(bytes, Offset) : Offset += 2
            ' Detection and DamageMod are sized to 8 and 11 so that WriteFCD later emits exactly
            ' 19 bytes for them.
            Array.Resize(fcd.Detection, 8)
            For detectloop As Integer = 0 To 7
                fcd.Detection(detectloop) = Buffer.GetByte(bytes, Offset) : Offset += 1
            Next

            Array.Resize(fcd.DamageMod, 11)
            For damageloop As Integer = 0 To 10
                fcd.DamageMod(damageloop) = Buffer.GetByte(bytes, Offset) : Offset += 1
            Next
            ' Skips the 3 padding bytes that close each record; without this, every following
            ' record would be read misaligned.
            Offset += 3

            aFeatureClassData(fcdcounter) = fcd
        Next

        Return aFeatureClassData
    End Function

    ''' <summary>
    ''' Builds the full binary image: a 2-byte count, then each record from WriteFCD in array order,
    ''' with the buffer grown by Array.Resize for each record.
    ''' </summary>
    Public Function WriteFalconFCD(ByVal FCD As FeatureClassDataType()) As Byte()
        Dim Fcdata As Byte() = New Byte(0) {}
        Dim OffsetF As Integer = 0
        Dim NumFCDsBytes(2) As Byte
        ' GetBytes on an Integer yields 4 bytes, but only the first two (the low half on a
        ' little-endian host) are kept, so the count must fit the reader's Int16.
        NumFCDsBytes = BitConverter.GetBytes(FCD.Length)
        Array.Resize(Fcdata, 2)
        Array.Copy(NumFCDsBytes, 0, Fcdata, OffsetF, 2) : OffsetF += 2
        For fcdcounter As Integer = 0 To (FCD.Length - 1)
            Dim singleFCD As Byte() = WriteFCD(FCD(fcdcounter))
            Array.Resize(Fcdata, Fcdata.Length + singleFCD.Length)
            Array.Copy(singleFCD, 0, Fcdata, OffsetF, singleFCD.Length)
            OffsetF += singleFCD.Length
        Next

        Return Fcdata
    End Function

    ''' <summary>
    ''' Serialises one record using the field order and widths that ReadFalconFCD consumes,
    ''' enlarging the buffer by each field's size before copying that field in at OffsetF.
    ''' </summary>
    Public Function WriteFCD(ByVal FCD As FeatureClassDataType) As Byte()
        Dim Fcdata As Byte() = New Byte(0) {}
        Dim OffsetF As Integer = 0

        Dim itemIdx(2) As Byte
        itemIdx = BitConverter.GetBytes(FCD.Index)
        ' Resizing to 2 extends the initial one-byte array rather than appending to it, so the
        ' first field starts at offset 0.
        Array.Resize(Fcdata, 2)
        Array.Copy(itemIdx, 0, Fcdata, OffsetF, 2) : OffsetF += 2

        Dim itemRepairTime(2) As Byte
        itemRepairTime = BitConverter.GetBytes(FCD.RepairTime)
        Array.Resize(Fcdata, Fcdata.Length + 2)
        Array.Copy(itemRepairTime, 0, Fcdata, OffsetF, 2) : OffsetF += 2

        Dim itemDamageLevel(2) As Byte
        itemDamageLevel = BitConverter.GetBytes(CShort(FCD.Priority))
        Array.Resize(Fcdata, Fcdata.Length + 2)
        Array.Copy(itemDamageLevel, 0, Fcdata, OffsetF, 2) : OffsetF += 2

        Dim itemFlags(2) As Byte
        itemFlags = BitConverter.GetBytes(FCD.Flags)
        Array.Resize(Fcdata, Fcdata.Length + 2)
        Array.Copy(itemFlags, 0, Fcdata, OffsetF, 2) : OffsetF += 2


        ' Pads the name with null characters or cuts it to 20, so the field is always 20 bytes; a
        ' Nothing name becomes 20 nulls. Convert.ToByte throws OverflowException for any character
        ' above code 255, which matches the reader's one-byte-per-char decoding.
        Array.Resize(FCD.Name, 20)
        For idx = 0 To 19
            Array.Resize(Fcdata, Fcdata.Length + 1)
            Fcdata(OffsetF) = Convert.ToByte(FCD.Name(idx)) : OffsetF += 1
        Next

        Dim itemHitPoints(2) As Byte
        itemHitPoints = BitConverter.GetBytes(FCD.HitPoints)
        Array.Resize(Fcdata, Fcdata.Length + 2)
        Array.Copy(itemHitPoints, 0, Fcdata, OffsetF, 2) : OffsetF += 2

        Dim itemHeight(2) As Byte
        itemHeight = BitConverter.GetBytes(FCD.Height)
        Array.Resize(Fcdata, Fcdata.Length + 2)
        Array.Copy(itemHeight, 0, Fcdata, OffsetF, 2) : OffsetF += 2

        Dim itemAngle(4) As Byte
        itemAngle = BitConverter.GetBytes(FCD.Angle)
        Array.Resize(Fcdata, Fcdata.Length + 4)
        Array.Copy(itemAngle, 0, Fcdata, OffsetF, 4) : OffsetF += 4

        Dim itemRadarNum(2) As Byte
        itemRadarNum = BitConverter.GetBytes(FCD.RadarType)
        Array.Resize(Fcdata, Fcdata.Length + 2)
        Array.Copy(itemRadarNum, 0, Fcdata, OffsetF, 2) : OffsetF += 2


        ' Detection and DamageMod are written at whatever length they hold; the record is 60 bytes
        ' only when they hold 8 and 11 entries, as both read methods arrange.
        For detectCounter As Integer = 0 To (FCD.Detection.Length - 1)
            Array.Resize(Fcdata, Fcdata.Length + 1)
            Fcdata(OffsetF) = FCD.Detection(detectCounter) : OffsetF += 1
        Next

        For dmgCounter As Integer = 0 To (FCD.DamageMod.Length - 1)
            Array.Resize(Fcdata, Fcdata.Length + 1)
            Fcdata(OffsetF) = FCD.DamageMod(dmgCounter) : OffsetF += 1
        Next
        ' Three zero bytes close the record, matching the Offset += 3 in ReadFalconFCD.
        Array.Resize(Fcdata, Fcdata.Length + 3) 'padding
        OffsetF += 3

        Return Fcdata
    End Function

    ''' <summary>
    ''' Returns Nothing when the file is missing. The XML is streamed once: each FCD start tag
    ''' appends a zeroed record, and the text of each later element is stored into the newest record
    ''' by element name. Unknown names and non-numeric values leave the field at its default.
    ''' </summary>
    Public Function ReadXmlFCD(ByVal FeatureDataFilePath As String) As FeatureClassDataType()
        'SanityCheck
        If IO.File.Exists(FeatureDataFilePath) = False Then Return Nothing
        'Init vars
        Dim damagemodName As String 'temp string for output of DamageDataTypeToString.
        Dim aFeatureClassData() As FeatureClassDataType
        Dim Fcdcount As Integer
        ' Starts as an empty array, so a file with no FCD elements returns an empty array rather
        ' than Nothing.
        ReDim aFeatureClassData(-1)
        Dim nodename As String
        Dim nodevalue As String
        'start parsing xml file
        Using reader As XmlReader = XmlReader.Create(FeatureDataFilePath)
            While reader.Read()
                If reader.IsStartElement() Then

                    If reader.Name = "FCDRecords" Then
                        ' Start of Fcd file
                    ElseIf reader.Name = "FCD" Then
                        'increase our globalcounter as we read an new record
                        Fcdcount += 1
                        'resize our classdata array
                        Array.Resize(aFeatureClassData, (Fcdcount))
                        ' Sizing the arrays here lets the indexed stores below work, and any Det_
                        ' or Dam_ element that is absent stays at 0.
                        Array.Resize(aFeatureClassData(Fcdcount - 1).Detection, 8)
                        Array.Resize(aFeatureClassData(Fcdcount - 1).DamageMod, 11)
                    End If
                End If
                If reader.NodeType = XmlNodeType.Element Then
                    nodename = reader.Name
                    ' Steps onto the element's content to read its text. The value counts as empty
                    ' when there is no text or when the node is indentation containing a newline,
                    ' which is how the FCDRecords and FCD tags come through. This relies on each
                    ' element being followed by a content node, as in WriteXmlFCD's indented
                    ' output.
                    reader.Read()
                    nodevalue = If(String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine), "", reader.Value)
                    'Does this look Ugly enough? frown, there MUST be a smarter way
                    'Well we can use SELECT CASE also ;-)
                    If nodename = "CtIdx" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).Index = CShort(nodevalue)
                    If nodename = "RepairTime" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).RepairTime = CShort(nodevalue)
                    ' CByte throws outside 0 to 255 and CShort throws outside the Int16 range,
                    ' even when IsNumeric accepts the text.
                    If nodename = "DisplayPriority" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).Priority = CByte(nodevalue)
                    If nodename = "Flags" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).Flags = CUShort(nodevalue)
                    ' The name is trimmed and cut to its first 20 characters; shorter names stay
                    ' short here and are padded to 20 by WriteFCD. A single-space name from
                    ' WriteXmlFCD trims to an empty array.
                    If nodename = "Name" Then
                        Dim tempname As String = Trim(nodevalue)
                        If tempname.Length <= 20 Then
                            aFeatureClassData(Fcdcount - 1).Name = CType(tempname, Char())
                        Else
                            aFeatureClassData(Fcdcount - 1).Name = CType(Mid(tempname, 1, 20), Char())
                        End If
                    End If
                    If nodename = "HitPoints" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).HitPoints = CShort(nodevalue)
                    If nodename = "RampHeight" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).Height = CShort(nodevalue)
                    ' Parsed with the invariant culture so the '.' decimal separator written by
                    ' WriteXmlFCD reads back on any machine culture.
                    If nodename = "RampAngle" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).Angle = Single.Parse(nodevalue, NumberStyles.Float, CultureInfo.InvariantCulture)
                    If nodename = "RadarIdx" AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).RadarType = CShort(nodevalue)
                    ' Tests the current element against each of the 8 detection names; these must
                    ' match what WriteXmlFCD emits through the same L.MoveTypeToString.
                    For idx = 0 To 7
                        If nodename = "Det_" & L.MoveTypeToString(idx) AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).Detection(idx) = CByte(nodevalue)
                    Next
                    For idx2 = 0 To 10
                        ' Index 0 maps to Dam_None; the other indices use DamageDataTypeToString
                        ' with every occurrence of "Dam" removed, mirroring the names WriteXmlFCD
                        ' writes.
                        If idx2 = 0 Then
                            damagemodName = "None"
                        Else
                            damagemodName = L.DamageDataTypeToString(idx2).Replace("Dam", "").ToString
                        End If
                        If nodename = "Dam_" & damagemodName AndAlso IsNumeric(nodevalue) Then aFeatureClassData(Fcdcount - 1).DamageMod(idx2) = CByte(nodevalue)
                    Next
                End If
            End While
        End Using
        'Are we done yet?. Ok exit and return our Array.
        Return aFeatureClassData
    End Function

    ''' <summary>
    ''' Writes the records as indented XML to fName, replacing any existing file, and returns True.
    ''' It returns False only when the array is Nothing.
    ''' </summary>
    Public Function WriteXmlFCD(ByVal FeatureDataEntries() As FeatureClassDataType, ByVal fName As String) As Boolean
        'sanitycheck
        If FeatureDataEntries Is Nothing Then Return False
        'Overwrite file if it already exists
        If File.Exists(fName) Then File.Delete(fName)
        If File.Exists(fName) = False Then
            'Define tempvar
            Dim xmlwritername As String
            'XmlWriter Settings (needed for res ;-))
            Dim xmlsettings As New XmlWriterSettings
            xmlsettings.Indent = True
            xmlsettings.IndentChars = ("    ")
            'Create xmlwriter vars
            Dim XmlFeature As XmlWriter = XmlWriter.Create(fName, xmlsettings)
            Try
            With XmlFeature
                .WriteStartDocument()
                'Start with FCDRecords
                .WriteStartElement("FCDRecords")
                Dim Nfi As System.Globalization.NumberFormatInfo
                Nfi = New CultureInfo("en-US", False).NumberFormat
                For idx = 0 To FeatureDataEntries.Length - 1
                    ' Turns the name's null padding into spaces and trims, so "ABC" followed by 17
                    ' nulls becomes "ABC". An all-null name ends up empty, and the check below
                    ' replaces it with one space.
                    xmlwritername = New String(FeatureDataEntries(idx).Name)
                    'Enumerating a charraye yields nulls. Don't copy them!
                    xmlwritername = xmlwritername.Replace(ChrW(&H0), " ")
                    xmlwritername = Trim(xmlwritername)
                    'Get rid of effing nulls
                    If xmlwritername = Nothing Then xmlwritername = (" ")
                    .WriteStartElement("FCD")
                    ' Num is the zero-based position; ReadXmlFCD ignores it and takes record order
                    ' from document order.
                    .WriteAttributeString("Num", CType(idx, String))
                    .WriteElementString("CtIdx", (FeatureDataEntries(idx).Index.ToString))
                    .WriteElementString("RepairTime", (FeatureDataEntries(idx).RepairTime.ToString))
                    .WriteElementString("DisplayPriority", (FeatureDataEntries(idx).Priority.ToString))
                    .WriteElementString("Flags", (FeatureDataEntries(idx).Flags.ToString))
                    .WriteElementString("Name", (xmlwritername.ToString))
                    .WriteElementString("HitPoints", (FeatureDataEntries(idx).HitPoints.ToString))
                    .WriteElementString("RampHeight", (FeatureDataEntries(idx).Height.ToString))
                    'Round Angle to 3 decimals (needed for res)
                    Nfi.NumberDecimalDigits = 3
                    ' Rounds half away from zero to 3 decimals and prints 3 fixed decimals in
                    ' en-US format: an angle of 0.0625 becomes 62.5, then 63, then "0.063".
                    Dim mult As Double = Math.Pow(10, Nfi.NumberDecimalDigits)
                    Dim d As Double = FeatureDataEntries(idx).Angle
                    d *= mult
                    d = Math.Round(d, MidpointRounding.AwayFromZero)
                    d /= mult
                    .WriteElementString("RampAngle", d.ToString("F", Nfi))
                    .WriteElementString("RadarIdx", (FeatureDataEntries(idx).RadarType.ToString))
                    ' Detection must hold at least 8 entries and DamageMod at least 11, since both
                    ' loops index them directly.
                    For MoveTLoop = 0 To 7
                        .WriteElementString("Det_" & L.MoveTypeToString(MoveTLoop), (FeatureDataEntries(idx).Detection(MoveTLoop).ToString))
                    Next
                    For DmgTLoop = 0 To 10
                        If DmgTLoop = 0 Then
                            xmlwritername = "None"
                        Else
                            xmlwritername = L.DamageDataTypeToString(DmgTLoop).Replace("Dam", "").ToString
                        End If
                        .WriteElementString("Dam_" & xmlwritername, (FeatureDataEntries(idx).DamageMod(DmgTLoop).ToString))
                    Next
                    .WriteEndElement()
                Next
                'End FCDRecords
                .WriteEndDocument()
                .Close()
            End With
            Finally
                ' Closing in Finally releases the file even when a write throws; the append below
                ' needs the writer closed before it opens the file again.
                XmlFeature.Close()
            End Try
            'Officially close this file
            XmlFeature = Nothing
            'Append popup killer CR
            Using sw As StreamWriter = File.AppendText(fName)
                sw.WriteLine()
            End Using
        End If
        Return True
    End Function
End Class
