' Converts a table of vehicle class records between a packed binary layout and an indented XML
' file, and both directions build or consume arrays of F4Structs.VehicleClassDataType.
' ReadVehicleTable parses the binary table into records. WriteFalconVCD rebuilds that table by
' putting a two-byte count in front of the per-record bytes from WriteVCD. ReadXmlVCD and
' WriteXmlVCD make the same round trip through XML. The binary reader and writer must agree on
' field order and widths, and the XML pair must agree on element names, several of which come from
' lookups and the hardpoint count on the shared L instance.
Imports System.Xml
Imports System.IO

Public Class VehicleTable

    ''' <summary>
    ''' Shared CampLib instance. Its HARDPOINT_MAX sets the length of both weapon arrays and the
    ''' number of weapon fields in every format, so the readers and writers stay in step only while
    ''' it returns the same value.
    ''' </summary>
    Private L As New CampLib

    ''' <summary>
    ''' Parses the whole binary table into records, or returns Nothing when the path does not exist.
    ''' The file is read into memory once, and a running byte offset walks it field by field in the
    ''' same order WriteVCD emits. A table shorter than the count claims makes a BitConverter call
    ''' throw rather than return a partial array.
    ''' </summary>
    Public Function ReadVehicleTable(VehicleTableFilePath As String) As F4Structs.VehicleClassDataType()
        If Not File.Exists(VehicleTableFilePath) Then Return Nothing
        Dim flsFileStream As IO.FileStream = New IO.FileStream(VehicleTableFilePath, FileMode.Open, FileAccess.Read)
        Dim arrayBuffer() As Byte
        ' ReDim takes an upper bound, so the buffer holds one byte more than the file, and that
        ' last byte stays zero.
        ReDim arrayBuffer(flsFileStream.Length)
        flsFileStream.Read(arrayBuffer, 0, flsFileStream.Length)
        flsFileStream.Close()
        Dim file_pointer As Integer

        Dim Vers302 As Boolean = False
        ' The header count is a 16-bit value at offset 0. A value below 10 is taken as the 3.02
        ' layout, where the real count sits at offset 4. For example, a leading short of 3 moves
        ' the pointer to 4 and reads the count there, and after the two additions below the first
        ' record starts at offset 8 instead of 2.
        Dim num_items As Integer = BitConverter.ToInt16(arrayBuffer, file_pointer)
        If num_items < 10 Then
            file_pointer += 4
            num_items = BitConverter.ToInt16(arrayBuffer, file_pointer)   ' Only for 3.02 bad dfCat 
            file_pointer += 2
            Vers302 = True
        End If
        ' Skips the count itself, so in the normal layout records begin at offset 2, matching the
        ' two-byte count that WriteFalconVCD writes.
        file_pointer += 2
        ' num_items - 1 is the upper bound, so the array holds exactly num_items records.
        Dim arrRead(num_items - 1) As F4Structs.VehicleClassDataType
        For counter As Integer = 0 To num_items - 1
            Dim tmpVh As New F4Structs.VehicleClassDataType
            Dim x As Integer
            ' Each record is fixed width: 66 bytes of scalars and strings through CallsignSlots,
            ' 32 bytes of per-movement-type tables, 3 × HARDPOINT_MAX bytes of weapon data, 11
            ' damage bytes, and a trailing gap of 3 bytes (19 in the 3.02 layout).
            tmpVh.Index = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.HitPoints = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.Flags = BitConverter.ToUInt32(arrayBuffer, file_pointer)
            file_pointer += 4
            Array.Resize(tmpVh.Name, 15)
            ' Name keeps all 15 raw bytes, one char per byte (ISO-8859-1) as WriteVCD writes them,
            ' including any null padding; WriteXmlVCD later turns nulls into spaces and trims them.
            tmpVh.Name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(arrayBuffer, file_pointer, 15)
            file_pointer += 15
            Array.Resize(tmpVh.NCTR, 5)
            ' NCTR is likewise kept as its 5 raw bytes, one char per byte, including any null
            ' padding.
            tmpVh.NCTR = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(arrayBuffer, file_pointer, 5)
            file_pointer += 5
            ' A 4-byte Single in the same byte order BitConverter.GetBytes produces in WriteVCD.
            tmpVh.RCSfactor = BitConverter.ToSingle(arrayBuffer, file_pointer)
            file_pointer += 4
            tmpVh.MaxWt = BitConverter.ToInt32(arrayBuffer, file_pointer)
            file_pointer += 4
            tmpVh.EmptyWt = BitConverter.ToInt32(arrayBuffer, file_pointer)
            file_pointer += 4
            tmpVh.FuelWt = BitConverter.ToInt32(arrayBuffer, file_pointer)
            file_pointer += 4
            tmpVh.FuelEcon = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.EngineSound = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.HighAlt = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.LowAlt = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.CruiseAlt = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.MaxSpeed = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.RadarType = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.NumberOfPilots = BitConverter.ToInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.RackFlags = BitConverter.ToUInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            tmpVh.VisibleFlags = BitConverter.ToUInt16(arrayBuffer, file_pointer)
            file_pointer += 2
            ' F4V1.3 fix
            tmpVh.CallsignIndex = Buffer.GetByte(arrayBuffer, file_pointer)
            file_pointer += 1
            tmpVh.CallsignSlots = Buffer.GetByte(arrayBuffer, file_pointer)
            file_pointer += 1
            Array.Resize(tmpVh.HitChance, 8)
            ' HitChance, Strength, Range and Detection each take 8 consecutive bytes indexed 0 to
            ' 7, and the XML form names those same slots through L.MoveTypeToString.
            For x = 0 To 7
                tmpVh.HitChance(x) = Buffer.GetByte(arrayBuffer, file_pointer)
                file_pointer += 1
            Next x
            Array.Resize(tmpVh.Strength, 8)
            For x = 0 To 7
                tmpVh.Strength(x) = Buffer.GetByte(arrayBuffer, file_pointer)
                file_pointer += 1
            Next x
            Array.Resize(tmpVh.Range, 8)
            For x = 0 To 7
                tmpVh.Range(x) = Buffer.GetByte(arrayBuffer, file_pointer)
                file_pointer += 1
            Next x
            Array.Resize(tmpVh.Detection, 8)
            For x = 0 To 7
                tmpVh.Detection(x) = Buffer.GetByte(arrayBuffer, file_pointer)
                file_pointer += 1
            Next x
            ' Weapon is HARDPOINT_MAX 16-bit entries and Weapons is HARDPOINT_MAX single bytes,
            ' stored as two consecutive blocks rather than as interleaved pairs.
            Array.Resize(tmpVh.Weapon, L.HARDPOINT_MAX)
            For x = 0 To L.HARDPOINT_MAX - 1
                tmpVh.Weapon(x) = BitConverter.ToInt16(arrayBuffer, file_pointer)
                file_pointer += 2
            Next x
            Array.Resize(tmpVh.Weapons, L.HARDPOINT_MAX)
            For x = 0 To L.HARDPOINT_MAX - 1
                tmpVh.Weapons(x) = Buffer.GetByte(arrayBuffer, file_pointer)
                file_pointer += 1
            Next x
            ' DamageMod has 11 one-byte entries, and index 0 is the slot the XML calls Dam_None.
            Array.Resize(tmpVh.DamageMod, 11)
            For x = 0 To 10
                tmpVh.DamageMod(x) = Buffer.GetByte(arrayBuffer, file_pointer)
                file_pointer += 1
            Next x
            ' Skips the record's trailing gap without reading it: 2 + 1 = 3 bytes normally,
            ' matching the three zero bytes WriteVCD appends, or 2 + 17 = 19 bytes in the 3.02
            ' layout. A wrong gap would shift every later record.
            file_pointer += 2
            If Vers302 = True Then
                file_pointer += 17
            Else
                file_pointer += 1
            End If
            ' tmpVh is created fresh each pass, so the per-record arrays are allocated anew and
            ' not shared between entries.
            arrRead(counter) = tmpVh
        Next counter

        Return arrRead
    End Function

    ''' <summary>
    ''' Builds a complete binary table: a two-byte count followed by each record's bytes from
    ''' WriteVCD, in array order. Only the first two bytes of the Int32 length are kept, so on a
    ''' little-endian machine 300 records give the prefix 2C 01.
    ''' </summary>
    Public Function WriteFalconVCD(VCD() As F4Structs.VehicleClassDataType) As Byte()
        Dim file_pointer As Integer
        Dim bResult() As Byte, bItem() As Byte, CountInBytes As Byte() = New Byte(2) {}
        ReDim bResult(0)

        CountInBytes = BitConverter.GetBytes(VCD.Length)
        Array.Resize(bResult, 2)
        Array.Copy(CountInBytes, 0, bResult, file_pointer, 2)
        file_pointer += 2
        For counter As Integer = 0 To VCD.Length - 1
            bItem = WriteVCD(VCD(counter))
            ' bResult grows by each record's size, and file_pointer always equals the bytes filled
            ' so far, so each record lands directly after the previous one.
            Array.Resize(bResult, bResult.Length + bItem.Length)
            Array.Copy(bItem, 0, bResult, file_pointer, bItem.Length)
            file_pointer += bItem.Length
        Next counter
        Return bResult
    End Function

    ''' <summary>
    ''' Serialises one record into the fixed-width layout that ReadVehicleTable expects, appending
    ''' each field at file_pointer and growing bItem to fit. Numeric fields go through
    ''' BitConverter.GetBytes, and only as many leading bytes as the field's width are copied.
    ''' </summary>
    Public Function WriteVCD(VCD As F4Structs.VehicleClassDataType) As Byte()
        Dim bItem(0) As Byte
        Dim file_pointer As Integer = 0
        Dim bINDEX(2) As Byte, bHITPOINTS(2) As Byte, bFLAGS(2) As Byte, bRCSfactor(4) As Byte, _
            bMaxWt(4) As Byte, bEmptyWt(4) As Byte, bFuelWt(4) As Byte, bFuelEcon(2) As Byte, bEngineSound(2) As Byte, _
            bHighAlt(2) As Byte, bLowAlt(2) As Byte, bCruiseAlt(2) As Byte, bMaxSpeed(2) As Byte, bRadarType(2) As Byte, _
            bNumberOfPilots(2) As Byte, bRackFlags(2) As Byte, bVisibleFlags(2) As Byte, bWeapon(2) As Byte


        ' bItem starts with one slot, so this first resize sets it to exactly 2 rather than adding
        ' to it.
        bINDEX = BitConverter.GetBytes(VCD.Index)
        Array.Resize(bItem, 2)
        Array.Copy(bINDEX, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bHITPOINTS = BitConverter.GetBytes(VCD.HitPoints)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bHITPOINTS, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bFLAGS = BitConverter.GetBytes(VCD.Flags)
        Array.Resize(bItem, bItem.Length + 4)
        Array.Copy(bFLAGS, 0, bItem, file_pointer, 4)
        file_pointer += 4

        ' Padding or cutting Name to 15 characters fixes the field width. Resizing fills new slots
        ' with null characters, so a name such as "ABC" becomes 3 letters plus 12 zero bytes.
        ' Convert.ToByte throws OverflowException for any character above U+00FF.
        Array.Resize(VCD.Name, 15)
        For counter As Integer = 0 To VCD.Name.Length - 1
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.Name(counter))
            file_pointer += 1
        Next counter

        ' The same fixed-width rule applies to NCTR at 5 characters.
        Array.Resize(VCD.NCTR, 5)
        For counter As Integer = 0 To VCD.NCTR.Length - 1
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.NCTR(counter))
            file_pointer += 1
        Next counter

        bRCSfactor = BitConverter.GetBytes(VCD.RCSfactor)
        Array.Resize(bItem, bItem.Length + 4)
        Array.Copy(bRCSfactor, 0, bItem, file_pointer, 4)
        file_pointer += 4

        bMaxWt = BitConverter.GetBytes(VCD.MaxWt)
        Array.Resize(bItem, bItem.Length + 4)
        Array.Copy(bMaxWt, 0, bItem, file_pointer, 4)
        file_pointer += 4

        bEmptyWt = BitConverter.GetBytes(VCD.EmptyWt)
        Array.Resize(bItem, bItem.Length + 4)
        Array.Copy(bEmptyWt, 0, bItem, file_pointer, 4)
        file_pointer += 4

        bFuelWt = BitConverter.GetBytes(VCD.FuelWt)
        Array.Resize(bItem, bItem.Length + 4)
        Array.Copy(bFuelWt, 0, bItem, file_pointer, 4)
        file_pointer += 4

        bFuelEcon = BitConverter.GetBytes(VCD.FuelEcon)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bFuelEcon, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bEngineSound = BitConverter.GetBytes(VCD.EngineSound)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bEngineSound, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bHighAlt = BitConverter.GetBytes(VCD.HighAlt)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bHighAlt, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bLowAlt = BitConverter.GetBytes(VCD.LowAlt)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bLowAlt, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bCruiseAlt = BitConverter.GetBytes(VCD.CruiseAlt)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bCruiseAlt, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bMaxSpeed = BitConverter.GetBytes(VCD.MaxSpeed)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bMaxSpeed, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bRadarType = BitConverter.GetBytes(VCD.RadarType)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bRadarType, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bNumberOfPilots = BitConverter.GetBytes(VCD.NumberOfPilots)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bNumberOfPilots, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bRackFlags = BitConverter.GetBytes(VCD.RackFlags)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bRackFlags, 0, bItem, file_pointer, 2)
        file_pointer += 2

        bVisibleFlags = BitConverter.GetBytes(VCD.VisibleFlags)
        Array.Resize(bItem, bItem.Length + 2)
        Array.Copy(bVisibleFlags, 0, bItem, file_pointer, 2)
        file_pointer += 2

        ' F4V1.3 fix
        Array.Resize(bItem, bItem.Length + 1)
        ' The callsign index and slots follow VisibleFlags as one byte each, in the position where
        ' ReadVehicleTable reads them.
        bItem(file_pointer) = Convert.ToByte(VCD.CallsignIndex)
        file_pointer += 1
        Array.Resize(bItem, bItem.Length + 1)
        bItem(file_pointer) = Convert.ToByte(VCD.CallsignSlots)
        file_pointer += 1
        For x As Integer = 0 To 7
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.HitChance(x))
            file_pointer += 1
        Next x
        For x As Integer = 0 To 7
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.Strength(x))
            file_pointer += 1
        Next x
        For x As Integer = 0 To 7
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.Range(x))
            file_pointer += 1
        Next x
        For x As Integer = 0 To 7
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.Detection(x))
            file_pointer += 1
        Next x
        ' All HARDPOINT_MAX 16-bit weapon entries are written before the HARDPOINT_MAX count
        ' bytes, in the same two-block order the reader uses. Both arrays must hold at least
        ' HARDPOINT_MAX entries, or the indexing throws.
        For x As Integer = 0 To L.HARDPOINT_MAX - 1
            bWeapon = BitConverter.GetBytes(VCD.Weapon(x))
            Array.Resize(bItem, bItem.Length + 2)
            Array.Copy(bWeapon, 0, bItem, file_pointer, 2)
            file_pointer += 2
        Next x
        For x As Integer = 0 To L.HARDPOINT_MAX - 1
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.Weapons(x))
            file_pointer += 1
        Next x
        ' Writes the 11 damage bytes, slot 0 first, to match the reader's DamageMod loop.
        For x As Integer = 0 To 10
            Array.Resize(bItem, bItem.Length + 1)
            bItem(file_pointer) = Convert.ToByte(VCD.DamageMod(x))
            file_pointer += 1
        Next x
        ' F4V1.3 fix
        Array.Resize(bItem, bItem.Length + 3)
        ' The three bytes added above stay zero and form the trailing gap that ReadVehicleTable
        ' skips in its normal layout. This writer always produces that gap and never the 19-byte
        ' gap of the 3.02 layout.
        file_pointer += 3
        Return bItem
    End Function

    ''' <summary>
    ''' Builds the record array from an XML file in the form WriteXmlVCD writes, or returns Nothing
    ''' when the path does not exist. Each VCD start element appends one zeroed record, and every
    ''' later element whose name matches a known field sets that field on the newest record. Unknown
    ''' elements and the Num attribute are ignored, fields missing from the XML stay zero, and
    ''' records come back in document order.
    ''' </summary>
    Public Function ReadXmlVCD(VehicleTableFilePath As String) As F4Structs.VehicleClassDataType()
        If Not File.Exists(VehicleTableFilePath) Then Return Nothing
        Dim vehicleRecords(-1) As F4Structs.VehicleClassDataType
        Dim Iterator As Integer
        Dim damageName As String, Node As String, txB As String, txBStr As String
        Dim xmlReader As XmlReader = XmlReader.Create(VehicleTableFilePath)
        Try
            While xmlReader.Read()

                If xmlReader.IsStartElement() Then
                    If xmlReader.Name = "VCDRecords" Then
                    ElseIf xmlReader.Name = "VCD" Then
                        Iterator += 1
                        ' Growing by one and indexing Iterator - 1 means fields always go to the
                        ' last VCD opened. A field element placed before the first VCD would index
                        ' -1 and throw.
                        Array.Resize(vehicleRecords, Iterator)
                        ' The fixed-size tables are allocated here because the loops below write
                        ' into them by index.
                        Array.Resize(vehicleRecords(Iterator - 1).HitChance, 8)
                        Array.Resize(vehicleRecords(Iterator - 1).Strength, 8)
                        Array.Resize(vehicleRecords(Iterator - 1).Range, 8)
                        Array.Resize(vehicleRecords(Iterator - 1).Detection, 8)
                        Array.Resize(vehicleRecords(Iterator - 1).Weapon, L.HARDPOINT_MAX)
                        Array.Resize(vehicleRecords(Iterator - 1).Weapons, L.HARDPOINT_MAX)
                        Array.Resize(vehicleRecords(Iterator - 1).DamageMod, 11)
                    End If
                End If

                ' return child element only
                If (xmlReader.NodeType = XmlNodeType.Element) Then

                    Node = xmlReader.Name

                    ' Steps onto the element's content so its text can be read. For a leaf element
                    ' this is the text node, and the outer Read then moves past the end tag.
                    xmlReader.Read()

                    ' Missing text becomes an empty string, as does any value that holds
                    ' Environment.NewLine. An empty string fails every IsNumeric test below, so
                    ' the numeric fields keep their values.
                    txB = If(String.IsNullOrEmpty(xmlReader.Value), "", If(xmlReader.Value.Contains(System.Environment.NewLine), "", xmlReader.Value))
                    ' Numeric fields are set only when IsNumeric accepts the text. CShort, CUInt,
                    ' CByte and the like then convert it, and a number outside the field's range
                    ' raises OverflowException instead of being clipped.
                    If Node = "CtIdx" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).Index = CShort(txB)
                    End If
                    If Node = "HitPoints" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).HitPoints = CShort(txB)
                    End If
                    If Node = "Flags" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).Flags = CUInt(txB)
                    End If
                    ' Name is trimmed and then cut to its 15-character binary width, so a
                    ' 20-character name keeps its first 15. Shorter names are padded with nulls
                    ' later by WriteVCD.
                    If Node = "Name" Then
                        txBStr = Trim(txB)
                        If txBStr.Length <= 15 Then
                            vehicleRecords(Iterator - 1).Name = txBStr
                        Else
                            vehicleRecords(Iterator - 1).Name = Mid(txBStr, 1, 15)
                        End If
                    End If
                    ' NCTR is trimmed and then cut to its 5-character binary width.
                    If Node = "NCTR" Then
                        txBStr = Trim(txB)
                        If txBStr.Length <= 5 Then
                            vehicleRecords(Iterator - 1).NCTR = txBStr
                        Else
                            vehicleRecords(Iterator - 1).NCTR = Mid(txBStr, 1, 5)
                        End If
                    End If
                    Dim RadarCsValue As Single
                    ' RadarCs alone is parsed with the invariant culture, which matches the dot
                    ' decimal that WriteXmlVCD emits whatever the machine's culture.
                    If Node = "RadarCs" AndAlso Single.TryParse(txB, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, RadarCsValue) Then
                        vehicleRecords(Iterator - 1).RCSfactor = RadarCsValue
                    End If
                    If Node = "MaxWeight" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).MaxWt = CLng(txB)
                    End If
                    If Node = "EmptyWeight" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).EmptyWt = CLng(txB)
                    End If
                    If Node = "FuelWeight" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).FuelWt = CLng(txB)
                    End If
                    If Node = "FuelRate" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).FuelEcon = CShort(txB)
                    End If
                    If Node = "EngineSound" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).EngineSound = CShort(txB)
                    End If
                    If Node = "MaxAlt" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).HighAlt = CShort(txB)
                    End If
                    If Node = "MinAlt" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).LowAlt = CShort(txB)
                    End If
                    If Node = "CruiseAlt" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).CruiseAlt = CShort(txB)
                    End If
                    If Node = "MaxSpeed" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).MaxSpeed = CShort(txB)
                    End If
                    If Node = "RadarIdx" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).RadarType = CShort(txB)
                    End If
                    If Node = "NumberOfCrew" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).NumberOfPilots = CShort(txB)
                    End If
                    If Node = "RackFlags" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).RackFlags = CUShort(txB)
                    End If
                    If Node = "VisibleFlags" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).VisibleFlags = CUShort(txB)
                    End If
                    'F4V1.3 fix
                    If Node = "CallsignIdx" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).CallsignIndex = CByte(txB)
                    End If
                    If Node = "CallsignSlots" AndAlso IsNumeric(txB) Then
                        vehicleRecords(Iterator - 1).CallsignSlots = CByte(txB)
                    End If
                    ' Element names for the 8-entry tables are a prefix plus
                    ' L.MoveTypeToString(x). They match only while that lookup returns the same
                    ' names WriteXmlVCD used.
                    For x As Integer = 0 To 7
                        If Node = ("Hit_" + L.MoveTypeToString(x)) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).HitChance(x) = CByte(txB)
                        End If
                    Next x
                    For x As Integer = 0 To 7
                        If Node = ("Str_" + L.MoveTypeToString(x)) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).Strength(x) = CByte(txB)
                        End If
                    Next x
                    For x As Integer = 0 To 7
                        If Node = ("Rng_" + L.MoveTypeToString(x)) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).Range(x) = CByte(txB)
                        End If
                    Next x
                    For x As Integer = 0 To 7
                        If Node = ("Det_" + L.MoveTypeToString(x)) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).Detection(x) = CByte(txB)
                        End If
                    Next x
                    For x As Integer = 0 To L.HARDPOINT_MAX - 1
                        ' Weapon slots are named by index, so the first hardpoint uses
                        ' WpnOrHpIdx_0 and WpnCount_0.
                        If Node = ("WpnOrHpIdx_" & x) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).Weapon(x) = CShort(txB)
                        End If
                    Next x
                    For x As Integer = 0 To L.HARDPOINT_MAX - 1
                        If Node = ("WpnCount_" & x) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).Weapons(x) = CByte(txB)
                        End If
                    Next x
                    ' Damage names are built exactly as in WriteXmlVCD: index 0 is fixed as None,
                    ' and every other index drops each occurrence of "Dam" from
                    ' L.DamageDataTypeToString(x) before the Dam_ prefix is added.
                    For x As Integer = 0 To 10
                        If x = 0 Then
                            damageName = "None"
                        Else
                            damageName = L.DamageDataTypeToString(x)
                            damageName = damageName.Replace("Dam", "")
                        End If
                        If Node = ("Dam_" & damageName) AndAlso IsNumeric(txB) Then
                            vehicleRecords(Iterator - 1).DamageMod(x) = CByte(txB)
                        End If
                    Next x
                End If 'NodeType = Element
            End While
        Finally
            ' Disposing in Finally closes the file even when a conversion throws partway through
            ' the parse.
            If Not xmlReader Is Nothing Then
                CType(xmlReader, IDisposable).Dispose()
            End If
        End Try

        Return vehicleRecords
    End Function

    ''' <summary>
    ''' Writes the records as indented XML to fName, replacing any existing file, and returns True.
    ''' A Nothing array writes nothing and returns False. Each record becomes a VCD element whose
    ''' Num attribute is its array index, with one child per field, using the element names that
    ''' ReadXmlVCD matches.
    ''' </summary>
    Public Function WriteXmlVCD(VehicleDataEntries() As F4Structs.VehicleClassDataType, fName As String) As Boolean

        If VehicleDataEntries Is Nothing Then Return False
        If File.Exists(fName) Then
            File.Delete(fName)
        End If
        ' After the delete above the file is absent, so this block runs unless Delete threw.
        If Not File.Exists(fName) Then

            Dim settings As New XmlWriterSettings()
            settings.Indent = True
            settings.IndentChars = ("    ")

            Using VCDWriter As XmlWriter = XmlWriter.Create(fName, settings)
            ' A CultureInfo with useUserOverride False gives en-US formatting that user settings
            ' cannot alter, so RadarCs always uses a dot as the decimal separator.
            Dim NumFormat As System.Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
            Dim damageName As String, nctrText As String, vehicleName As String
            With VCDWriter
                .WriteStartDocument()
                .WriteStartElement("VCDRecords")
                For row As Integer = 0 To VehicleDataEntries.Length - 1

                    ' Nulls in the fixed-width name become spaces and are trimmed. An all-blank
                    ' name is written as a single space for row 0 and as "Empty slot" for other
                    ' rows, and ReadXmlVCD reads that literal text back as the name.
                    vehicleName = New String(VehicleDataEntries(row).Name)
                    vehicleName = vehicleName.Replace(CChar(vbNullChar), CChar(" "))
                    vehicleName = Trim(vehicleName)
                    If vehicleName = Nothing Then
                        If Not row = 0 Then
                            vehicleName = "Empty slot"
                        Else
                            vehicleName = " "
                        End If
                    End If

                    nctrText = New String(VehicleDataEntries(row).NCTR)
                    nctrText = nctrText.Replace(CChar(vbNullChar), CChar(" "))
                    nctrText = Trim(nctrText)
                    ' An empty NCTR is written as a single space, which the reader trims back to
                    ' an empty string.
                    If nctrText = Nothing Then nctrText = " "

                    .WriteStartElement("VCD")
                    .WriteAttributeString("Num", CStr(row))
                    .WriteElementString("CtIdx", (VehicleDataEntries(row).Index).ToString())
                    .WriteElementString("HitPoints", (VehicleDataEntries(row).HitPoints).ToString())
                    .WriteElementString("Flags", (VehicleDataEntries(row).Flags).ToString())
                    .WriteElementString("Name", vehicleName)
                    .WriteElementString("NCTR", nctrText)

                    ' The RCS factor is rounded to 6 decimals, half away from zero, and printed
                    ' with exactly 6 places. A Single 0.1 widens to about 0.100000001490116,
                    ' becomes about 100000.0015 after multiplying by 10^6, rounds to 100000, and
                    ' prints as 0.100000, which keeps widening noise out of the XML.
                    NumFormat.NumberDecimalDigits = 6
                    Dim factor As Double = 10 ^ NumFormat.NumberDecimalDigits, RCSFac As Double
                    RCSFac = VehicleDataEntries(row).RCSfactor
                    RCSFac *= factor
                    RCSFac = Math.Round(RCSFac, MidpointRounding.AwayFromZero)
                    RCSFac /= factor
                    .WriteElementString("RadarCs", RCSFac.ToString("F", NumFormat))

                    .WriteElementString("MaxWeight", (VehicleDataEntries(row).MaxWt).ToString())
                    .WriteElementString("EmptyWeight", (VehicleDataEntries(row).EmptyWt).ToString())
                    .WriteElementString("FuelWeight", (VehicleDataEntries(row).FuelWt).ToString())
                    .WriteElementString("FuelRate", (VehicleDataEntries(row).FuelEcon).ToString())
                    .WriteElementString("EngineSound", (VehicleDataEntries(row).EngineSound).ToString())
                    .WriteElementString("MaxAlt", (VehicleDataEntries(row).HighAlt).ToString())
                    .WriteElementString("MinAlt", (VehicleDataEntries(row).LowAlt).ToString())
                    .WriteElementString("CruiseAlt", (VehicleDataEntries(row).CruiseAlt).ToString())
                    .WriteElementString("MaxSpeed", (VehicleDataEntries(row).MaxSpeed).ToString())
                    .WriteElementString("RadarIdx", (VehicleDataEntries(row).RadarType).ToString())
                    .WriteElementString("NumberOfCrew", (VehicleDataEntries(row).NumberOfPilots).ToString())
                    .WriteElementString("RackFlags", (VehicleDataEntries(row).RackFlags).ToString())
                    .WriteElementString("VisibleFlags", (VehicleDataEntries(row).VisibleFlags).ToString())
                    'F4V1.3 fix
                    .WriteElementString("CallsignIdx", (VehicleDataEntries(row).CallsignIndex).ToString())
                    .WriteElementString("CallsignSlots", (VehicleDataEntries(row).CallsignSlots).ToString())
                    ' These loops build element names the same way ReadXmlVCD does. Changing a
                    ' prefix or a lookup on one side stops the other side from matching that
                    ' field.
                    For x As Integer = 0 To 7
                        .WriteElementString(("Hit_" + L.MoveTypeToString(x)), (VehicleDataEntries(row).HitChance(x)).ToString())
                    Next x
                    For x As Integer = 0 To 7
                        .WriteElementString(("Str_" + L.MoveTypeToString(x)), (VehicleDataEntries(row).Strength(x)).ToString())
                    Next x
                    For x As Integer = 0 To 7
                        .WriteElementString(("Rng_" + L.MoveTypeToString(x)), (VehicleDataEntries(row).Range(x)).ToString())
                    Next x
                    For x As Integer = 0 To 7
                        .WriteElementString(("Det_" + L.MoveTypeToString(x)), (VehicleDataEntries(row).Detection(x)).ToString())
                    Next x
                    For x As Integer = 0 To L.HARDPOINT_MAX - 1
                        .WriteElementString(("WpnOrHpIdx_" & x), (VehicleDataEntries(row).Weapon(x)).ToString())
                    Next x
                    For x As Integer = 0 To L.HARDPOINT_MAX - 1
                        .WriteElementString(("WpnCount_" & x), (VehicleDataEntries(row).Weapons(x)).ToString())
                    Next x
                    ' Writes all 11 damage slots, with Dam_None for index 0 and names from
                    ' DamageDataTypeToString with "Dam" removed for the rest.
                    For x As Integer = 0 To 10
                        If x = 0 Then
                            damageName = "None"
                        Else
                            damageName = L.DamageDataTypeToString(x).Replace("Dam", "")
                        End If
                        .WriteElementString(("Dam_" & damageName), (VehicleDataEntries(row).DamageMod(x)).ToString())
                    Next x
                    .WriteEndElement()

                Next row
                .WriteEndDocument()
                ' The writer is closed here and again disposed by Using, and the file must be
                ' closed before File.AppendText reopens it below.
                .Close()
            End With
            End Using
            ' Appends a single line break after the closing tag, so the file ends with a newline.
            Dim oWrite As StreamWriter = File.AppendText(fName)
            Using (oWrite)
                oWrite.WriteLine("")
            End Using

        End If

        Return True
    End Function

End Class
