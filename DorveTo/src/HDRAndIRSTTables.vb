' Reads and writes binary tables by walking a byte array with a running cursor: each field is read
' with BitConverter, and the cursor then moves on by that field's size. HDRTable decodes a header
' file into one HDR value in two passes. The first pass reads the fixed-size records; the second
' reads each parent's variable data, whose counts came from the first pass. IRSTTable converts
' infrared sensor records between a binary table and an XML form in nautical miles, degrees and
' percent, and WriteFalconICD uses WriteICD to produce the layout ReadIRSTTable reads.
' NavalTaskingManager extends CampaignManager's byte decoding with one trailing field.
#Region " Imports "

Imports System.IO
Imports System.Xml

Imports DorveTo.F4Enums
Imports DorveTo.F4Structs

#End Region ' Imports

#Region "HD_ColorTable.data"

Public Class HDRTable
    ''' <summary>
    ''' Returns the default HDR without reading when the path does not exist. The whole file is
    ''' loaded first and fields are then decoded in file order, so b must advance by exactly each
    ''' field's size; a wrong step misaligns every field after it.
    ''' </summary>
    Public Function ReadHDRTable(ByVal HDRTableFilePath As String) As HDR
        If Not File.Exists(HDRTableFilePath) Then Exit Function
        Dim F4HDRfile As New FileStream(HDRTableFilePath, FileMode.Open, FileAccess.Read)
        Dim Bytes(F4HDRfile.Length) As Byte
        F4HDRfile.Read(Bytes, 0, F4HDRfile.Length)
        F4HDRfile.Close()
        Dim b As Integer = 0

        Dim HDRData As HDR
        HDRData.Version = BitConverter.ToUInt32(Bytes, b) : b += 4
        HDRData.nColors = BitConverter.ToInt32(Bytes, b) : b += 4
        HDRData.NoDarkColors = BitConverter.ToInt32(Bytes, b) : b += 4

        Array.Resize(HDRData.Colors, HDRData.nColors)
        ' Each color is four 4-byte floats, 16 bytes, so an nColors of 3 spans 48 bytes.
        For i = 0 To HDRData.nColors - 1
            HDRData.Colors(i).Red = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Colors(i).Green = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Colors(i).Blue = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Colors(i).Alpha = BitConverter.ToSingle(Bytes, b) : b += 4
        Next

        ' Palette blocks are skipped rather than stored: each takes 1024 + 8 = 1032 bytes, so 2
        ' blocks move the cursor 2064 bytes.
        Dim nPaletteBlocks As Integer = BitConverter.ToInt32(Bytes, b) : b += 4
        For p As Integer = 0 To nPaletteBlocks - 1
            b += 1024 'name/pad
            b += 8 'range
        Next

        ' Two 4-byte counts precede the texture records, and only the first sizes the array. Each
        ' record is 40 bytes: offset and size (8), 28 skipped bytes, then two 2-byte values.
        Dim nTextures As Integer = BitConverter.ToInt32(Bytes, b) : b += 4
        Dim nTextureBlocks As Integer = BitConverter.ToInt32(Bytes, b) : b += 4
        Array.Resize(HDRData.Textures, nTextures)
        For i = 0 To nTextures - 1
            HDRData.Textures(i).fileOffset = BitConverter.ToInt32(Bytes, b) : b += 4
            HDRData.Textures(i).fileSize = BitConverter.ToInt32(Bytes, b) : b += 4
            b += 28
            HDRData.Textures(i).palID = BitConverter.ToInt16(Bytes, b) : b += 2
            HDRData.Textures(i).refCount = BitConverter.ToInt16(Bytes, b) : b += 2
        Next

        b += 4 'terrain data

        Dim nLodTables As Integer = BitConverter.ToInt32(Bytes, b) : b += 4
        Array.Resize(HDRData.Lods, nLodTables)
        ' Each LOD table entry is 20 bytes: a 12-byte checksum that is skipped, then offset and
        ' size.
        For i = 0 To nLodTables - 1
            b += 12 'checksum
            HDRData.Lods(i).fileoffset = BitConverter.ToUInt32(Bytes, b) : b += 4
            HDRData.Lods(i).filesize = BitConverter.ToUInt32(Bytes, b) : b += 4
        Next

        Dim nParents As Integer = BitConverter.ToInt32(Bytes, b) : b += 4
        Array.Resize(HDRData.Parents, nParents)
        ' Parent records are fixed at 48 bytes: nine floats (36 bytes), two 2-byte counts, four
        ' 1-byte counts and a 4-byte field. All parent records come before any parent's slot,
        ' dynamic or LOD data.
        For i = 0 To nParents - 1
            HDRData.Parents(i).radius = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).minX = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).maxX = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).minY = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).maxY = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).minZ = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).maxZ = BitConverter.ToSingle(Bytes, b) : b += 4

            HDRData.Parents(i).RadarSign = BitConverter.ToSingle(Bytes, b) : b += 4
            HDRData.Parents(i).IRSign = BitConverter.ToSingle(Bytes, b) : b += 4

            HDRData.Parents(i).nTextureSets = BitConverter.ToInt16(Bytes, b) : b += 2
            HDRData.Parents(i).nDynamicCoords = BitConverter.ToInt16(Bytes, b) : b += 2

            HDRData.Parents(i).nLODs = Buffer.GetByte(Bytes, b) : b += 1
            HDRData.Parents(i).nSwitches = Buffer.GetByte(Bytes, b) : b += 1
            HDRData.Parents(i).nDOFs = Buffer.GetByte(Bytes, b) : b += 1
            HDRData.Parents(i).nSlots = Buffer.GetByte(Bytes, b) : b += 1

            HDRData.Parents(i).Unused = BitConverter.ToInt32(Bytes, b) : b += 4
        Next
        ' The variable data follows in the same parent order, and within each parent as slots,
        ' then dynamic coordinates, then LODs, sized by the counts from the first pass. A parent
        ' with nSlots 2, nDynamicCoords 1 and nLODs 3 uses 24 + 12 + 24 = 60 bytes.
        For i = 0 To nParents - 1
            Array.Resize(HDRData.Parents(i).Slot, HDRData.Parents(i).nSlots)
            For j = 0 To HDRData.Parents(i).nSlots - 1
                HDRData.Parents(i).Slot(j).X = BitConverter.ToSingle(Bytes, b) : b += 4
                HDRData.Parents(i).Slot(j).Y = BitConverter.ToSingle(Bytes, b) : b += 4
                HDRData.Parents(i).Slot(j).Z = BitConverter.ToSingle(Bytes, b) : b += 4
            Next

            Array.Resize(HDRData.Parents(i).Dymanic, HDRData.Parents(i).nDynamicCoords)
            For j = 0 To HDRData.Parents(i).nDynamicCoords - 1
                HDRData.Parents(i).Dymanic(j).X = BitConverter.ToSingle(Bytes, b) : b += 4
                HDRData.Parents(i).Dymanic(j).Y = BitConverter.ToSingle(Bytes, b) : b += 4
                HDRData.Parents(i).Dymanic(j).Z = BitConverter.ToSingle(Bytes, b) : b += 4
            Next

            Array.Resize(HDRData.Parents(i).Lods, HDRData.Parents(i).nLODs)
            For j = 0 To HDRData.Parents(i).nLODs - 1
                ' The stored 4-byte integer is mapped through (value - 1) / 2 before assignment,
                ' so a stored 7 gives 3.
                HDRData.Parents(i).Lods(j).Nr = ((BitConverter.ToInt32(Bytes, b) - 1) / 2) : b += 4
                HDRData.Parents(i).Lods(j).MaxRange = BitConverter.ToSingle(Bytes, b) : b += 4
            Next
        Next

        Return HDRData
    End Function
End Class

#End Region ' hdrs.bil

#Region "IRST.lst, HUD_Irs.rsc"

Public Class IRSTTable
    ''' <summary>
    ''' The layout is a 2-byte record count followed by 20-byte records of five floats, so 3 records
    ''' need 2 + 60 = 62 bytes. A count of 0 yields an empty array, and a missing file returns
    ''' Nothing.
    ''' </summary>
    Public Function ReadIRSTTable(ByVal IRSTTableFilePath As String) As IRDataType()
        If Not File.Exists(IRSTTableFilePath) Then Exit Function
        Dim F4ICDfile As New FileStream(IRSTTableFilePath, FileMode.Open, FileAccess.Read)
        Dim Bytes(F4ICDfile.Length) As Byte
        F4ICDfile.Read(Bytes, 0, F4ICDfile.Length)
        F4ICDfile.Close()
        Dim b As Integer = 0

        Dim nICDs As Integer = BitConverter.ToInt16(Bytes, b) : b += 2

        Dim F4IRST_ICD(nICDs - 1) As IRDataType
        For i = 0 To nICDs - 1
            Dim F4IRST_ICD_Data As New IRDataType

            F4IRST_ICD_Data.NominalRange = BitConverter.ToSingle(Bytes, b) : b += 4
            F4IRST_ICD_Data.FOVHalfAngle = BitConverter.ToSingle(Bytes, b) : b += 4
            F4IRST_ICD_Data.GimbalLimitHalfAngle = BitConverter.ToSingle(Bytes, b) : b += 4
            F4IRST_ICD_Data.GroundFactor = BitConverter.ToSingle(Bytes, b) : b += 4
            F4IRST_ICD_Data.FlareChance = BitConverter.ToSingle(Bytes, b) : b += 4

            F4IRST_ICD(i) = F4IRST_ICD_Data
        Next

        Return F4IRST_ICD
    End Function

    ''' <summary>
    ''' Only the first two bytes of the 4-byte length are kept, which on a little-endian platform
    ''' are its low-order bytes. This matches the 2-byte signed count ReadIRSTTable reads, so the
    ''' round trip holds for up to 32767 records.
    ''' </summary>
    Public Function WriteFalconICD(ByVal ICD As IRDataType()) As Byte()
        Dim X As Integer = 0
        Dim WriteFICD(0) As Byte

        Dim nICDs(2) As Byte
        nICDs = BitConverter.GetBytes(ICD.Length)
        Array.Resize(WriteFICD, 2)
        Array.Copy(nICDs, 0, WriteFICD, X, 2) : X += 2

        ' Each record's bytes are appended by growing the array, so 2 records give 2 + 40 = 42
        ' bytes.
        For i = 0 To ICD.Length - 1
            Dim Temp As Byte() = WriteICD(ICD(i))

            Array.Resize(WriteFICD, WriteFICD.Length + Temp.Length)
            Array.Copy(Temp, 0, WriteFICD, X, Temp.Length)
            X += Temp.Length
        Next

        Return WriteFICD
    End Function

    ''' <summary>
    ''' Writes one record as five 4-byte values, in the order ReadIRSTTable reads them. The buffer
    ''' starts at one byte, is resized to 4 for the first value and grown by 4 before each later
    ''' copy, so X always points at the newly added slot; the result is 20 bytes.
    ''' </summary>
    Public Function WriteICD(ByVal ICD As IRDataType) As Byte()
        Dim ICDBytes(0) As Byte

        Dim X As Integer = 0
        Dim NominalRange(4) As Byte : NominalRange = BitConverter.GetBytes(ICD.NominalRange)
        Array.Resize(ICDBytes, 4) : Const TempByte As Integer = 4

        Array.Copy(NominalRange, 0, ICDBytes, X, TempByte) : X += TempByte

        Dim FOVHalfAngle(4) As Byte : FOVHalfAngle = BitConverter.GetBytes(ICD.FOVHalfAngle)
        Array.Resize(ICDBytes, ICDBytes.Length + 4)
        Array.Copy(FOVHalfAngle, 0, ICDBytes, X, TempByte) : X += TempByte

        Dim GimbalLimitHalfAngle(4) As Byte : GimbalLimitHalfAngle = BitConverter.GetBytes(ICD.GimbalLimitHalfAngle)
        Array.Resize(ICDBytes, ICDBytes.Length + 4)
        Array.Copy(GimbalLimitHalfAngle, 0, ICDBytes, X, TempByte) : X += TempByte

        Dim GroundFactor(4) As Byte : GroundFactor = BitConverter.GetBytes(ICD.GroundFactor)
        Array.Resize(ICDBytes, ICDBytes.Length + 4)
        Array.Copy(GroundFactor, 0, ICDBytes, X, TempByte) : X += TempByte

        Dim FlareChance(4) As Byte : FlareChance = BitConverter.GetBytes(ICD.FlareChance)
        Array.Resize(ICDBytes, ICDBytes.Length + 4)
        Array.Copy(FlareChance, 0, ICDBytes, X, TempByte) : X += TempByte

        Return ICDBytes
    End Function

    ''' <summary>
    ''' Each ICD start element appends a blank record, and the value elements after it fill the most
    ''' recently added record. Units are converted back to the binary ones: DetectionRange 5.5 nm
    ''' becomes about 33419 ft, FOV 120 degrees becomes a 60-degree half angle of about 1.047 rad,
    ''' and FlareChance 30 becomes 0.3. An element whose text does not parse leaves its field at the
    ''' default.
    ''' </summary>
    Public Function ReadXmlIRST(ByVal IRSTTableFilePath As String) As IRDataType()
        If Not File.Exists(IRSTTableFilePath) Then Exit Function
        Dim F4IRST_ICD As IRDataType() = {}

        Dim DEG2RAD As Single = Math.PI / 180
        Dim NM2FT As Single = 6076.211
        Dim nICDs As Integer

        Using X As XmlReader = XmlReader.Create(IRSTTableFilePath)

            While X.Read()
                If X.IsStartElement() Then
                    If X.Name <> "ICDRecords" Then
                        If X.Name = "ICD" Then

                            nICDs += 1
                            Array.Resize(F4IRST_ICD, nICDs)
                        End If
                    End If
                End If

                If X.NodeType = XmlNodeType.Element Then
                    Dim ICDxmlname As String = X.Name

                    ' Moves onto the node inside the element to read its text; the outer Read then
                    ' continues from that node.
                    X.Read()

                    ' The node after an element is its text. Whitespace between child elements
                    ' contains a newline, is treated as empty and so fails to parse.
                    Dim ICDxmlvalue As String = If(String.IsNullOrEmpty(X.Value), "", If(X.Value.Contains(Environment.NewLine), "", X.Value))
                    ' Values are parsed with the invariant culture, matching the en-US
                    ' decimals that WriteXmlICD writes.
                    Dim ICDxmlnumber As Double
                    Dim ICDisNumber As Boolean = Double.TryParse(ICDxmlvalue, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, ICDxmlnumber)
                    If ICDxmlname = "DetectionRange" AndAlso ICDisNumber Then
                        F4IRST_ICD(nICDs - 1).NominalRange = ICDxmlnumber * NM2FT
                    End If

                    If ICDxmlname = "FOV" AndAlso ICDisNumber Then
                        F4IRST_ICD(nICDs - 1).FOVHalfAngle = ICDxmlnumber / 2 * DEG2RAD
                    End If

                    If ICDxmlname = "GimbalLimit" AndAlso ICDisNumber Then
                        F4IRST_ICD(nICDs - 1).GimbalLimitHalfAngle = ICDxmlnumber / 2 * DEG2RAD
                    End If

                    If ICDxmlname = "GroundFactor" AndAlso ICDisNumber Then
                        F4IRST_ICD(nICDs - 1).GroundFactor = ICDxmlnumber
                    End If

                    If ICDxmlname = "FlareChance" AndAlso ICDisNumber Then
                        F4IRST_ICD(nICDs - 1).FlareChance = ICDxmlnumber / 100
                    End If
                End If

            End While
        End Using

        Return F4IRST_ICD
    End Function

    ''' <summary>
    ''' Returns False for a Nothing table; otherwise it replaces the file and returns True. Each
    ''' value is scaled to display units, then rounded to a fixed number of decimals by multiplying,
    ''' applying Math.Round (which rounds halves to even) and dividing. It is printed with the en-US
    ''' format, so the decimal separator is the period that ReadXmlIRST parses.
    ''' </summary>
    Public Function WriteXmlICD(ByVal IRSTDataTable As IRDataType(), ByVal fName As String) As Boolean
        If IRSTDataTable Is Nothing Then Return False

        If File.Exists(fName) Then File.Delete(fName)

        '=========================
        'RAD2DEG

        Dim RAD2DEG As Single = 180 / Math.PI
        ' The inverse of the 6076.211 feet per nautical mile used when reading. For example,
        ' 33419.2 ft gives 5.5.
        Dim FT2NM As Single = 1.0F / 6076.211F

        '=========================
        'ICD processing (rwr.xml)

        If Not File.Exists(fName) Then

            'Create XML file.

            Dim xmlSettings As New XmlWriterSettings()
            xmlSettings.Indent = True
            xmlSettings.IndentChars = "    "

            Dim _xml As XmlWriter = XmlWriter.Create(fName, xmlSettings)

            With _xml

                .WriteStartDocument() '<?xml version="1.0" encoding="utf-8"?>

                .WriteStartElement("ICDRecords") '<ICDRecords>

                For rNum = 0 To IRSTDataTable.Length - 1

                    .WriteStartElement("ICD") '<ICD Num = "0" >
                    .WriteAttributeString("Num", rNum)

                    ' A fresh en-US format is made for each record. NumberDecimalDigits sets both
                    ' the rounding multiplier and the digits the "F" format prints, which is why
                    ' it is reset before each element.
                    Dim nfi As System.Globalization.NumberFormatInfo = New System.Globalization.CultureInfo("en-US", False).NumberFormat
                    nfi.NumberDecimalDigits = 1 : Dim multiplier As Single = 10 ^ nfi.NumberDecimalDigits

                    .WriteElementString("DetectionRange", ((Math.Round(CDbl(IRSTDataTable(rNum).NominalRange * FT2NM * multiplier))) / multiplier).ToString("F", nfi)) '<DetectionRange>5.5</DetectionRange>
                    nfi.NumberDecimalDigits = 1 : multiplier = 10 ^ nfi.NumberDecimalDigits

                    ' The half angle is doubled to the full field of view: 0.5236 rad is 30
                    ' degrees, written as 60.0.
                    .WriteElementString("FOV", ((Math.Round(CDbl(IRSTDataTable(rNum).FOVHalfAngle * RAD2DEG * 2 * multiplier))) / multiplier).ToString("F", nfi)) '<FOV>120</FOV>
                    nfi.NumberDecimalDigits = 1 : multiplier = 10 ^ nfi.NumberDecimalDigits

                    .WriteElementString("GimbalLimit", ((Math.Round(CDbl(IRSTDataTable(rNum).GimbalLimitHalfAngle * RAD2DEG * 2 * multiplier))) / multiplier).ToString("F", nfi)) '<GimbalLimit>0</GimbalLimit>
                    ' GroundFactor alone keeps three decimals, so 0.01 is written as 0.010.
                    nfi.NumberDecimalDigits = 3 : multiplier = 10 ^ nfi.NumberDecimalDigits

                    .WriteElementString("GroundFactor", ((Math.Round(CDbl(IRSTDataTable(rNum).GroundFactor * multiplier))) / multiplier).ToString("F", nfi)) '<GroundFactor>0.01</GroundFactor>
                    nfi.NumberDecimalDigits = 1 : multiplier = 10 ^ nfi.NumberDecimalDigits

                    ' The stored fraction is written as a percent, so 0.3 gives 30.0.
                    .WriteElementString("FlareChance", ((Math.Round(CDbl(IRSTDataTable(rNum).FlareChance * 100 * multiplier))) / multiplier).ToString("F", nfi)) '<FlareChance>30</FlareChance>

                    .WriteEndElement() '</ICD>

                Next

                ' Also closes the still-open ICDRecords element.
                .WriteEndDocument() '</ICDRecords>
                .Close()
            End With

            '=========================
            'Add blank ICD lines to F4 records.

            Using xml As StreamWriter = File.AppendText(fName)

                ' Appends a line break after the closing tag, once the XML writer has closed the
                ' file.
                xml.WriteLine("")

            End Using

        End If

        Return True
    End Function

End Class

#End Region ' F4IRSTICD

#Region "NaltaskCampaignManager"

Public Class NavalTaskingManager
    Inherits CampaignManager

    Public flags As Int16

    Protected Sub New()
    End Sub
    ''' <summary>
    ''' The base constructor reads its own fields first, and then a 2-byte flags value is read.
    ''' Because offset is ByRef, the caller's cursor ends just after flags.
    ''' </summary>
    Public Sub New(ByVal bytes As Byte(), ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        flags = BitConverter.ToInt16(bytes, offset) : offset += 2
    End Sub

End Class

#End Region ' NaltaskCampaignManager
