' Converts a table of weapon class records between three forms: a packed binary layout, an
' in-memory array of F4Structs.WeaponClassDataType, and indented XML. ReadWeaponTable parses the
' binary file into records. WriteFalconWCD rebuilds the file bytes by calling WriteWCD once per
' record, so the two sides must agree on the 60-byte record layout. ReadXmlWCD and WriteXmlWCD do
' the same job for XML, sharing element names and using the CampLib instance for the eight Hit_
' element suffixes. In binary, several fields share one stored value, and bullet TTL and velocity
' travel packed into one BulletBits byte; in XML those two appear as separate elements.
Option Explicit On
Option Strict On

Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Xml

''' <summary>
''' Holds no state of its own beyond the CampLib helper; each method takes its input as arguments
''' and either returns a new array or writes a file.
''' </summary>
Public Class WeaponTable

    ''' <summary>
    ''' Used only to name the eight hit-chance slots in XML; reader and writer both call
    ''' MoveTypeToString with slot indexes 0 to 7, so element names match as long as that mapping
    ''' stays fixed.
    ''' </summary>
    Private L As New CampLib

    ''' <summary>
    ''' Returns Nothing when the file is missing. The file is a 2-byte entry count followed by fixed
    ''' 60-byte records, so a table of 3 weapons is 2 + 3 * 60 = 182 bytes. The count is trusted,
    ''' and a file shorter than it implies makes BitConverter throw partway through the loop.
    ''' </summary>
    Public Function ReadWeaponTable(WeaponTableFilePath As String) As F4Structs.WeaponClassDataType()

        If File.Exists(WeaponTableFilePath) = False Then
            Return Nothing
        End If

        Dim aryBytes() As Byte
        Dim Idx As Integer

        Dim fs As New FileStream(WeaponTableFilePath, FileMode.Open, FileAccess.Read)
        ' ReDim takes an upper bound, so the buffer is one byte longer than the file; that extra
        ' byte stays zero.
        ReDim aryBytes(CInt(fs.Length))
        fs.Read(aryBytes, 0, CInt(fs.Length))
        fs.Close()

        Idx = 0
        ' The count is a signed 16-bit value; zero gives an empty array with upper bound -1 and
        ' skips the loop.
        Dim NumWeaponsEntries As Integer = BitConverter.ToInt16(aryBytes, Idx)
        Idx += 2

        Dim CTdata(NumWeaponsEntries - 1) As F4Structs.WeaponClassDataType

        For i As Integer = 0 To NumWeaponsEntries - 1

            Dim WCDdata As New F4Structs.WeaponClassDataType
            WCDdata.Index = BitConverter.ToInt16(aryBytes, Idx) : Idx += 2
            ' These two bytes are exposed as Strength, FuelCapacity, NumChaffs and EcmStrength
            ' alike; WriteWCD writes back only Strength, so editing just one of the other three is
            ' lost on save.
            WCDdata.Strength = BitConverter.ToUInt16(aryBytes, Idx)
            WCDdata.FuelCapacity = WCDdata.Strength
            WCDdata.NumChaffs = WCDdata.Strength
            WCDdata.EcmStrength = WCDdata.Strength
            Idx += 2
            WCDdata.DamageType = BitConverter.ToUInt16(aryBytes, Idx) : Idx += 2
            ' Two bytes after DamageType are skipped; WriteWCD emits zeros there, so their content
            ' does not survive a read and write.
            Idx += 2
            WCDdata.Range = BitConverter.ToInt16(aryBytes, Idx) : Idx += 2
            WCDdata.Flags = BitConverter.ToUInt16(aryBytes, Idx) : Idx += 2
            ' GetString below receives exactly 18 bytes and ISO-8859-1 yields one char per byte,
            ' so Name always ends up 18 chars long.
            Array.Resize(WCDdata.Name, 18)
            ' Decoded one byte per char (ISO-8859-1), as WriteWCD writes it. Trailing NUL padding
            ' stays in the char array; WriteXmlWCD strips it.
            WCDdata.Name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(aryBytes, Idx, 18).ToCharArray() : Idx += 18
            WCDdata.MinAlt = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            WCDdata.BulletDispersion = Buffer.GetByte(aryBytes, Idx) : Idx += 1

            ' Eight one-byte hit chances, one per slot index; the XML side names each slot through
            ' MoveTypeToString.
            Array.Resize(WCDdata.HitChance, 8)
            For j As Integer = 0 To 7
                WCDdata.HitChance(j) = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            Next

            WCDdata.FireRate = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            WCDdata.Rariety = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            WCDdata.GuidanceFlags = BitConverter.ToUInt16(aryBytes, Idx) : Idx += 2
            WCDdata.Collective = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            WCDdata.BulletBits = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            ' BulletBits packs two values: TTL is the low four bits and velocity is the byte
            ' shifted right by three, so bit 3 feeds both. Example: 90 (binary 01011010) gives TTL
            ' 10 and velocity 11, and ReadXmlWCD's repack 11 << 3 Or 10 gives 90 again.
            WCDdata.BulletTTL = CByte(WCDdata.BulletBits And 15)
            WCDdata.BulletVelocity = CByte(WCDdata.BulletBits >> 3)
            WCDdata.Rackgroup = BitConverter.ToInt16(aryBytes, Idx) : Idx += 2
            WCDdata.Weight = BitConverter.ToUInt16(aryBytes, Idx) : Idx += 2
            WCDdata.DragIndex = BitConverter.ToInt16(aryBytes, Idx) : Idx += 2
            WCDdata.BlastRadius = BitConverter.ToUInt16(aryBytes, Idx)
            ' numFlares shares the BlastRadius bytes; only BlastRadius is written back by
            ' WriteWCD.
            WCDdata.numFlares = WCDdata.BlastRadius
            Idx += 2

            WCDdata.RadarType = BitConverter.ToInt16(aryBytes, Idx) : Idx += 2
            WCDdata.SimDataIdx = BitConverter.ToInt16(aryBytes, Idx) : Idx += 2
            WCDdata.MaxAlt = Buffer.GetByte(aryBytes, Idx) : Idx += 1
            WCDdata.BulletRoundsPerSec = Buffer.GetByte(aryBytes, Idx) : Idx += 1

            CTdata(i) = WCDdata
        Next

        Return CTdata

    End Function

    ''' <summary>
    ''' Produces a whole binary table: a 2-byte count, then each record's bytes from WriteWCD in
    ''' array order, which is the layout ReadWeaponTable parses.
    ''' </summary>
    Public Function WriteFalconWCD(WCD() As F4Structs.WeaponClassDataType) As Byte()

        Dim aryBuf() As Byte
        ReDim aryBuf(0)
        Dim Idx As Integer = 0

        'Number of Entries
        Dim tmp2(2) As Byte
        ' GetBytes of an Integer yields four bytes and only the first two are copied. On a
        ' little-endian machine those are the low 16 bits, so a count above 32767 reads back
        ' negative through ReadWeaponTable's ToInt16.
        tmp2 = BitConverter.GetBytes(WCD.Length)
        Array.Resize(aryBuf, 2)
        Array.Copy(tmp2, 0, aryBuf, Idx, 2)
        Idx += 2

        'Write the data
        For i As Integer = 0 To WCD.Length - 1
            Dim buf() As Byte = WriteWCD(WCD(i))
            ' Growing by exactly each record's length keeps Idx equal to the number of bytes
            ' written so far.
            Array.Resize(aryBuf, aryBuf.Length + buf.Length)
            Array.Copy(buf, 0, aryBuf, Idx, buf.Length)
            Idx += buf.Length
        Next

        Return aryBuf

    End Function

    ''' <summary>
    ''' Serializes one record into its 60-byte form in exactly the field order ReadWeaponTable
    ''' reads; any field added or moved must change in both places.
    ''' </summary>
    Public Function WriteWCD(WCD As F4Structs.WeaponClassDataType) As Byte()
        'Given a WCD structure write the byte array

        Dim aryBuf() As Byte
        ' Starts at one byte and is resized to 2 before the first copy. Every later step grows the
        ' array by the field's width before writing at Idx, and Array.Resize zero-fills the new
        ' bytes.
        ReDim aryBuf(0)
        Dim Idx As Integer = 0
        ' These preset sizes do not matter: each array is replaced by GetBytes, whose length
        ' follows the field type, and only its first two bytes are copied.
        Dim tmp2(2) As Byte
        Dim tmp3(2) As Byte
        Dim tmp4(2) As Byte
        Dim tmp9(2) As Byte
        Dim tmp12(2) As Byte
        Dim tmp14(2) As Byte
        Dim tmp16(2) As Byte
        Dim tmp17(2) As Byte
        Dim tmp18(2) As Byte
        Dim tmp19(2) As Byte
        Dim tmp21(2) As Byte
        Dim tmp22(2) As Byte

        tmp2 = BitConverter.GetBytes(WCD.Index)
        Array.Resize(aryBuf, 2)
        Array.Copy(tmp2, 0, aryBuf, Idx, 2)
        Idx += 2
        tmp3 = BitConverter.GetBytes(WCD.Strength)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp3, 0, aryBuf, Idx, 2)
        Idx += 2
        tmp4 = BitConverter.GetBytes(WCD.DamageType)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp4, 0, aryBuf, Idx, 2)
        Idx += 2
        ' Reserves the two unused bytes after DamageType; they stay zero from the resize.
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Idx += 2
        tmp9 = BitConverter.GetBytes(WCD.Range)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp9, 0, aryBuf, Idx, 2)
        Idx += 2
        tmp12 = BitConverter.GetBytes(WCD.Flags)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp12, 0, aryBuf, Idx, 2)
        Idx += 2

        ' Pads or cuts the name to exactly 18 chars, padding with NUL, so a 5-char name ends in 13
        ' zero bytes.
        Array.Resize(WCD.Name, 18)
        For i As Integer = 0 To WCD.Name.Length - 1
            Array.Resize(aryBuf, aryBuf.Length + 1)
            Try
                ' Convert.ToByte throws for a char above U+00FF, and such chars are written as 0.
                ' Chars up to U+00FF keep their code, matching the ISO-8859-1 decode in
                ' ReadWeaponTable.
                aryBuf(Idx) = Convert.ToByte(WCD.Name(i))
            Catch ex As Exception
                aryBuf(Idx) = 0
            End Try
            Idx += 1
        Next
        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.MinAlt) : Idx += 1
        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.BulletDispersion) : Idx += 1

        ' Needs HitChance to hold at least eight entries; ReadWeaponTable and ReadXmlWCD both size
        ' it to 8.
        For i As Integer = 0 To 7
            Array.Resize(aryBuf, aryBuf.Length + 1)
            aryBuf(Idx) = Convert.ToByte(WCD.HitChance(i)) : Idx += 1
        Next

        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.FireRate) : Idx += 1
        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.Rariety) : Idx += 1
        tmp14 = BitConverter.GetBytes(WCD.GuidanceFlags)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp14, 0, aryBuf, Idx, 2)
        Idx += 2

        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.Collective) : Idx += 1
        Array.Resize(aryBuf, aryBuf.Length + 1)
        ' Only the packed byte is written, not BulletTTL or BulletVelocity, so a change to either
        ' must be packed into BulletBits first, as ReadXmlWCD does.
        aryBuf(Idx) = Convert.ToByte(WCD.BulletBits) : Idx += 1
        tmp16 = BitConverter.GetBytes(WCD.Rackgroup)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp16, 0, aryBuf, Idx, 2)
        Idx += 2
        tmp17 = BitConverter.GetBytes(WCD.Weight)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp17, 0, aryBuf, Idx, 2)
        Idx += 2
        tmp18 = BitConverter.GetBytes(WCD.DragIndex)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp18, 0, aryBuf, Idx, 2)
        Idx += 2
        ' This also carries numFlares, which has no bytes of its own.
        tmp19 = BitConverter.GetBytes(WCD.BlastRadius)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp19, 0, aryBuf, Idx, 2)
        Idx += 2

        tmp21 = BitConverter.GetBytes(WCD.RadarType)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp21, 0, aryBuf, Idx, 2)
        Idx += 2
        tmp22 = BitConverter.GetBytes(WCD.SimDataIdx)
        Array.Resize(aryBuf, aryBuf.Length + 2)
        Array.Copy(tmp22, 0, aryBuf, Idx, 2)
        Idx += 2
        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.MaxAlt) : Idx += 1
        Array.Resize(aryBuf, aryBuf.Length + 1)
        aryBuf(Idx) = Convert.ToByte(WCD.BulletRoundsPerSec) : Idx += 1

        ' The result is 60 bytes for every record, the stride ReadWeaponTable walks.
        Return aryBuf

    End Function

    ''' <summary>
    ''' Rebuilds records from XML in the form WriteXmlWCD produces. Returns Nothing if the file is
    ''' missing and an empty array if it holds no WCD element. Records are appended in document
    ''' order, and the Num attribute is not read.
    ''' </summary>
    Public Function ReadXmlWCD(ByVal WeaponTableFilePath As String) As F4Structs.WeaponClassDataType()

        If Not File.Exists(WeaponTableFilePath) Then
            Return Nothing
        End If

        Dim NumWeaponEntries As Integer
        Dim currentFieldName As String
        Dim currentFieldValue As String
        Dim FieldValue As Integer
        ' Starts empty (upper bound -1) and grows by one for each WCD start tag.
        Dim WeaponTable(-1) As F4Structs.WeaponClassDataType

        Using NewReader As XmlReader = XmlReader.Create(WeaponTableFilePath)

            While NewReader.Read()
                If NewReader.IsStartElement() Then
                    If NewReader.Name = "WCDRecords" Then
                    ElseIf NewReader.Name = "WCD" Then
                        NumWeaponEntries += 1

                        ' A new record starts with every field at its default. HitChance must be
                        ' created here because the Hit_ branches index into it.
                        Array.Resize(WeaponTable, NumWeaponEntries)
                        Array.Resize(WeaponTable(NumWeaponEntries - 1).HitChance, 8)

                    End If
                End If

                ' Every element, including WCDRecords and WCD, reaches this block. A field element
                ' met before the first WCD would index -1 and throw, so every field must sit
                ' inside a WCD.
                If NewReader.NodeType = XmlNodeType.Element Then
                    currentFieldName = NewReader.Name
                    ' Steps to the node after the start tag, normally its text, whose value
                    ' becomes the field text.
                    NewReader.Read()

                    If String.IsNullOrEmpty(NewReader.Value) Then
                        currentFieldValue = ""
                    ElseIf NewReader.Value.Contains(Environment.NewLine) Then
                        currentFieldValue = ""
                    Else
                        currentFieldValue = NewReader.Value
                    End If

                    ' Each field is set only when its text passes IsNumeric; otherwise it keeps
                    ' its previous value, which is 0 for a new record. CShort, CUShort and CByte
                    ' round fractions with banker's rounding ("2.5" becomes 2). They throw
                    ' OverflowException on out-of-range text such as "300" for a byte, which
                    ' aborts the whole read. A repeated element overwrites the earlier one.
                    If currentFieldName = "CtIdx" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Index = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Strength" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Strength = CUShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "DamageType" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).DamageType = CUShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Range" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Range = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Flags" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Flags = CUShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Name" Then
                        ' Surrounding spaces are trimmed and names over 18 chars keep their first
                        ' 18. Shorter names stay short here; WriteWCD pads them with NULs.
                        Dim newname As String = Trim(currentFieldValue)
                        If newname.Length <= 18 Then
                            WeaponTable(NumWeaponEntries - 1).Name = newname.ToCharArray()
                        Else
                            WeaponTable(NumWeaponEntries - 1).Name = Mid(newname, 1, 18).ToCharArray()
                        End If
                    End If
                    For i = 0 To 7
                        ' Hit_ plus the slot name sets that slot's HitChance, using the same
                        ' MoveTypeToString call the writer uses.
                        If currentFieldName = "Hit_" & L.MoveTypeToString(i) Then
                            If IsNumeric(currentFieldValue) Then
                                WeaponTable(NumWeaponEntries - 1).HitChance(i) = CByte(currentFieldValue)
                            End If
                        End If
                    Next
                    If currentFieldName = "FireRate" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).FireRate = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Rariety" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Rariety = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Guidance" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).GuidanceFlags = CUShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Collective" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Collective = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Rackgroup" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Rackgroup = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Weight" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).Weight = CUShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "Drag" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).DragIndex = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "BlastRadius" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).BlastRadius = CUShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "RadarIdx" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).RadarType = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "SimWeaponDataIdx" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).SimDataIdx = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "MaxAlt" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).MaxAlt = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "MinAlt" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).MinAlt = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "BulletTTL" Then
                        If IsNumeric(currentFieldValue) Then
                            FieldValue = CInt(CType(currentFieldValue, Double) / 2 - 1)
                            WeaponTable(NumWeaponEntries - 1).BulletTTL = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "BulletVelocity" Then
                        If IsNumeric(currentFieldValue) Then
                            FieldValue = CInt(CType(currentFieldValue, Double) / 256 - 1)
                            WeaponTable(NumWeaponEntries - 1).BulletVelocity = CShort(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "BulletDispersion" Then
                        If IsNumeric(currentFieldValue) Then
                            FieldValue = CInt(CType(currentFieldValue, Double) / 4)
                            WeaponTable(NumWeaponEntries - 1).BulletDispersion = CByte(currentFieldValue)
                        End If
                    End If
                    If currentFieldName = "BulletRoundsPerSec" Then
                        If IsNumeric(currentFieldValue) Then
                            WeaponTable(NumWeaponEntries - 1).BulletRoundsPerSec = CByte(currentFieldValue)
                        End If
                    End If
                    ' BulletBits is repacked after every element, so whatever order the two bullet
                    ' elements come in, the last pass leaves velocity << 3 Or TTL. Example:
                    ' velocity 11 and TTL 10 give 88 Or 10 = 90. The guard skips elements seen
                    ' before the first WCD.
                    If NumWeaponEntries > 0 Then
                        WeaponTable(NumWeaponEntries - 1).BulletBits = CByte(WeaponTable(NumWeaponEntries - 1).BulletVelocity << 3)
                        WeaponTable(NumWeaponEntries - 1).BulletBits = CByte(CUInt(WeaponTable(NumWeaponEntries - 1).BulletBits) Or WeaponTable(NumWeaponEntries - 1).BulletTTL)
                    End If

                End If

            End While
        End Using

        Return WeaponTable

    End Function

    ''' <summary>
    ''' Writes the records as XML indented by four spaces, replacing any existing file. Returns
    ''' False only when the array is Nothing; I/O errors propagate as exceptions.
    ''' </summary>
    Public Function WriteXmlWCD(ByVal WeaponDataEntries() As F4Structs.WeaponClassDataType, ByVal fName As String) As Boolean

        If WeaponDataEntries Is Nothing Then Return False

        ' Deleting first means the check below always passes and the file is written fresh.
        If File.Exists(fName) Then File.Delete(fName)
        Dim FieldValue As String

        If Not File.Exists(fName) Then
            Dim settings As New XmlWriterSettings()
            settings.Indent = True
            settings.IndentChars = ("    ")
            Using NewWriter As XmlWriter = XmlWriter.Create(fName, settings)

            With NewWriter
                .WriteStartDocument()
                .WriteStartElement("WCDRecords")

                For i = 0 To WeaponDataEntries.Length - 1
                    ' NUL padding from the binary read becomes spaces and is trimmed away. An
                    ' empty result is written as a single space, which ReadXmlWCD trims back to an
                    ' empty name.
                    FieldValue = New String(WeaponDataEntries(i).Name)
                    FieldValue = FieldValue.Replace(ChrW(0), " "c)
                    FieldValue = Trim(FieldValue)
                    If FieldValue = Nothing Then FieldValue = " "
                    .WriteStartElement("WCD")
                    ' Num is the record's position; ReadXmlWCD ignores it and relies on element
                    ' order.
                    .WriteAttributeString("Num", CType(i, String))

                    ' Element names here must match the names ReadXmlWCD tests, or that field
                    ' keeps its default on reload without any error.
                    .WriteElementString("CtIdx", WeaponDataEntries(i).Index.ToString)
                    .WriteElementString("Strength", WeaponDataEntries(i).Strength.ToString)
                    .WriteElementString("DamageType", WeaponDataEntries(i).DamageType.ToString)
                    .WriteElementString("Range", WeaponDataEntries(i).Range.ToString)
                    .WriteElementString("Flags", WeaponDataEntries(i).Flags.ToString)
                    .WriteElementString("Name", FieldValue)

                    For j = 0 To 7
                        .WriteElementString("Hit_" & L.MoveTypeToString(j), WeaponDataEntries(i).HitChance(j).ToString)
                    Next

                    .WriteElementString("FireRate", WeaponDataEntries(i).FireRate.ToString)
                    .WriteElementString("Rariety", WeaponDataEntries(i).Rariety.ToString)
                    .WriteElementString("Guidance", WeaponDataEntries(i).GuidanceFlags.ToString)
                    .WriteElementString("Collective", WeaponDataEntries(i).Collective.ToString)
                    .WriteElementString("Rackgroup", WeaponDataEntries(i).Rackgroup.ToString)
                    .WriteElementString("Weight", WeaponDataEntries(i).Weight.ToString)
                    .WriteElementString("Drag", WeaponDataEntries(i).DragIndex.ToString)
                    .WriteElementString("BlastRadius", WeaponDataEntries(i).BlastRadius.ToString)
                    .WriteElementString("RadarIdx", WeaponDataEntries(i).RadarType.ToString)
                    .WriteElementString("SimWeaponDataIdx", WeaponDataEntries(i).SimDataIdx.ToString)
                    .WriteElementString("MaxAlt", WeaponDataEntries(i).MaxAlt.ToString)
                    .WriteElementString("MinAlt", WeaponDataEntries(i).MinAlt.ToString)

                    ' Bullet values go out unpacked and BulletBits itself is not written;
                    ' ReadXmlWCD rebuilds it from these two. Aliases such as FuelCapacity and
                    ' numFlares are not written either, so records read from XML leave them at
                    ' their defaults.
                    .WriteElementString("BulletTTL", WeaponDataEntries(i).BulletTTL.ToString)
                    .WriteElementString("BulletVelocity", WeaponDataEntries(i).BulletVelocity.ToString)
                    .WriteElementString("BulletDispersion", WeaponDataEntries(i).BulletDispersion.ToString)
                    .WriteElementString("BulletRoundsPerSec", WeaponDataEntries(i).BulletRoundsPerSec.ToString)
                    .WriteEndElement()
                Next
                .WriteEndDocument()
                .Close()
            End With
            End Using

            'Add an extra line at end of file to make look better in notepad
            Using sw As StreamWriter = File.AppendText(fName)
                ' Runs after the XmlWriter's Using block has closed the file, so AppendText can
                ' reopen it.
                sw.WriteLine("")
            End Using

        End If

        ' Reached whenever the array is not Nothing.
        Return True

    End Function

End Class
