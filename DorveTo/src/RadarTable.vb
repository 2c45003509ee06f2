' Converts a table of radar records between a packed binary form and an XML form, in both
' directions. ReadRadarTable decodes the binary file into RadarDataType entries, and
' WriteFalconRCD with WriteRCD rebuilds the same layout: a two-byte count, then one 58-byte record
' per entry. The field order in ReadRadarTable and WriteRCD must therefore stay identical.
' ReadXmlRCD and WriteXmlRCD map the same entries to an RCDRecords document, turning stored feet,
' radians, milliseconds, feet per second and fractions into the XML's nautical miles, degrees,
' seconds, knots and percent, and back. The class keeps no state between calls, so the methods can
' be used in any order.
Imports System.IO
Imports System.BitConverter
Imports System.Globalization
Imports System.Xml

Public Class RadarTable

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Returns Nothing when the file is missing; otherwise loads the whole file into memory and
    ''' decodes a count followed by that many records, advancing offset by each field's width. A
    ''' file of 2 + 58 × n bytes yields n entries, at record offsets 2, 60, 118 and so on.
    ''' </summary>
    Public Function ReadRadarTable(ByVal RadarTableFilePath As String) As F4Structs.RadarDataType()

        If Not File.Exists(RadarTableFilePath) Then
            Return Nothing
        End If

        Dim FI As New FileStream(RadarTableFilePath, FileMode.Open, FileAccess.Read)
        Dim databuffer(FI.Length) As Byte

        FI.Read(databuffer, 0, FI.Length)
        FI.Close()

        Dim offset As Int32 = 0

        ' The count is a signed 16-bit value in BitConverter's machine byte order; it both sizes
        ' the array and bounds the loop.
        Dim number As Int16 = ToInt16(databuffer, offset)
        offset += 2

        ' The upper bound is number - 1, so the array holds number entries; a count of 0 gives an
        ' empty array and the loop below does not run.
        Dim _RadarDataTable(number - 1) As F4Structs.RadarDataType

        For i As Int16 = 0 To (number - 1)
            Dim Radar As New F4Structs.RadarDataType

            Radar.RWRsound = ToInt32(databuffer, offset)
            offset += 4
            Radar.RWRsymbol = ToInt16(databuffer, offset)
            offset += 2
            Radar.RDRDataInd = ToInt16(databuffer, offset)
            offset += 2
            ' Lethality is sized here to two floats, read in file order; the XML methods treat
            ' index 0 as high-altitude and index 1 as low-altitude lethality.
            Array.Resize(Radar.Lethality, 2)
            For z As Int16 = 0 To 1
                Radar.Lethality(z) = ToSingle(databuffer, offset)
                offset += 4
            Next
            Radar.NominalRange = ToSingle(databuffer, offset)
            offset += 4
            Radar.BeamHalfAngle = ToSingle(databuffer, offset)
            offset += 4
            Radar.ScanHalfAngle = ToSingle(databuffer, offset)
            offset += 4
            Radar.SweepRate = ToSingle(databuffer, offset)
            offset += 4
            ' CoastTime is the only unsigned field; the XML methods treat it as milliseconds.
            Radar.CoastTime = ToUInt32(databuffer, offset)
            offset += 4
            Radar.LookDownPenalty = ToSingle(databuffer, offset)
            offset += 4
            Radar.JammingPenalty = ToSingle(databuffer, offset)
            offset += 4
            Radar.NotchPenalty = ToSingle(databuffer, offset)
            offset += 4
            Radar.NotchSpeed = ToSingle(databuffer, offset)
            offset += 4
            Radar.ChaffChance = ToSingle(databuffer, offset)
            offset += 4
            ' The two flag bytes end the record at relative offset 58, which is where the next
            ' record starts.
            Radar.flag = ToInt16(databuffer, offset)
            offset += 2

            _RadarDataTable(i) = Radar
        Next
        Return _RadarDataTable

    End Function

    ''' <summary>
    ''' Builds the complete binary table in memory: a two-byte count, then each entry's bytes from
    ''' WriteRCD in array order, the inverse of ReadRadarTable. For 3 entries the result is 2 + 3 ×
    ''' 58 = 176 bytes; writing them to disk is left to the caller.
    ''' </summary>
    Public Function WriteFalconRCD(ByVal RCD() As F4Structs.RadarDataType) As Byte()
        Dim Writer(0) As Byte
        Dim RCDWriter As Byte()

        Dim index As Int32 = 0

        'Insert the ushort for the amount of entries
        Dim TempBuf(2) As Byte
        ' GetBytes on the Int32 length yields four bytes; only the first two are copied, forming
        ' the two-byte count that ReadRadarTable reads.
        TempBuf = BitConverter.GetBytes(RCD.Length)
        ' Writer starts with one element and is resized to exactly the count's two bytes before
        ' any record is appended.
        Array.Resize(Writer, 2)
        Array.Copy(TempBuf, 0, Writer, index, 2)
        index += 2

        For i As Int32 = 0 To RCD.Length - 1
            RCDWriter = WriteRCD(RCD(i))
            ' The buffer grows by one record and the record is copied at index, which always
            ' equals the number of bytes written so far.
            Array.Resize(Writer, Writer.Length + RCDWriter.Length)
            Array.Copy(RCDWriter, 0, Writer, index, RCDWriter.Length)
            index += RCDWriter.Length
        Next

        Return Writer
    End Function

    ''' <summary>
    ''' Serialises one entry into 58 bytes in exactly the order and widths ReadRadarTable decodes.
    ''' TempBuf grows by each field's width, and index marks where that field is copied, so the two
    ''' must advance together.
    ''' </summary>
    Public Function WriteRCD(ByVal RCD As F4Structs.RadarDataType) As Byte()
        Dim index As Int32 = 0

        ' The sized arrays declared below are each replaced by a GetBytes result, so their
        ' declared sizes do not matter.
        Dim TempBuf(0) As Byte
        Dim RWRsound(4) As Byte
        Dim RWRsymbol(2) As Byte
        Dim RDRDataInd(2) As Byte
        Dim Lethality0(4) As Byte
        Dim Lethality1(4) As Byte
        Dim NominalRange(4) As Byte
        Dim BeamHalfAngle(4) As Byte
        Dim ScanHalfAngle(4) As Byte
        Dim SweepRate(4) As Byte
        Dim CoastTime(4) As Byte
        Dim LookDownPenalty(4) As Byte
        Dim JammingPenalty(4) As Byte
        Dim NotchPenalty(4) As Byte
        Dim NotchSpeed(4) As Byte
        Dim ChaffChance(4) As Byte
        Dim flag(2) As Byte

        RWRsound = BitConverter.GetBytes(RCD.RWRsound)
        Array.Resize(TempBuf, 4)
        Array.Copy(RWRsound, 0, TempBuf, index, 4)
        index += 4
        RWRsymbol = BitConverter.GetBytes(RCD.RWRsymbol)
        Array.Resize(TempBuf, TempBuf.Length + 2)
        Array.Copy(RWRsymbol, 0, TempBuf, index, 2)
        index += 2
        RDRDataInd = BitConverter.GetBytes(RCD.RDRDataInd)
        Array.Resize(TempBuf, TempBuf.Length + 2)
        Array.Copy(RDRDataInd, 0, TempBuf, index, 2)
        index += 2
        ' Both Lethality(0) and Lethality(1) are read, so an entry needs a Lethality array of at
        ' least two elements.
        Lethality0 = BitConverter.GetBytes(RCD.Lethality(0))
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(Lethality0, 0, TempBuf, index, 4)
        index += 4
        Lethality1 = BitConverter.GetBytes(RCD.Lethality(1))
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(Lethality1, 0, TempBuf, index, 4)
        index += 4
        NominalRange = BitConverter.GetBytes(RCD.NominalRange)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(NominalRange, 0, TempBuf, index, 4)
        index += 4
        BeamHalfAngle = BitConverter.GetBytes(RCD.BeamHalfAngle)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(BeamHalfAngle, 0, TempBuf, index, 4)
        index += 4
        ScanHalfAngle = BitConverter.GetBytes(RCD.ScanHalfAngle)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(ScanHalfAngle, 0, TempBuf, index, 4)
        index += 4
        SweepRate = BitConverter.GetBytes(RCD.SweepRate)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(SweepRate, 0, TempBuf, index, 4)
        index += 4
        CoastTime = BitConverter.GetBytes(RCD.CoastTime)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(CoastTime, 0, TempBuf, index, 4)
        index += 4
        LookDownPenalty = BitConverter.GetBytes(RCD.LookDownPenalty)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(LookDownPenalty, 0, TempBuf, index, 4)
        index += 4
        JammingPenalty = BitConverter.GetBytes(RCD.JammingPenalty)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(JammingPenalty, 0, TempBuf, index, 4)
        index += 4
        NotchPenalty = BitConverter.GetBytes(RCD.NotchPenalty)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(NotchPenalty, 0, TempBuf, index, 4)
        index += 4
        NotchSpeed = BitConverter.GetBytes(RCD.NotchSpeed)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(NotchSpeed, 0, TempBuf, index, 4)
        index += 4
        ChaffChance = BitConverter.GetBytes(RCD.ChaffChance)
        Array.Resize(TempBuf, TempBuf.Length + 4)
        Array.Copy(ChaffChance, 0, TempBuf, index, 4)
        index += 4
        ' Adding flag's two bytes brings TempBuf to 58 bytes.
        flag = BitConverter.GetBytes(RCD.flag)
        Array.Resize(TempBuf, TempBuf.Length + 2)
        Array.Copy(flag, 0, TempBuf, index, 2)
        index += 2

        Return TempBuf

    End Function

    ''' <summary>
    ''' Parses an RCDRecords document into entries in document order; the Num attribute is not read.
    ''' Each RCD start element appends an entry with a two-element Lethality, and every later
    ''' element whose name matches a field fills that field of the newest entry. A field missing
    ''' from the XML, or with non-numeric text, keeps its default, and unknown element names are
    ''' ignored. Returns Nothing when the file is missing.
    ''' </summary>
    Public Function ReadXmlRCD(ByVal RadarTableFilePath As String) As F4Structs.RadarDataType()

        If Not File.Exists(RadarTableFilePath) Then
            Return Nothing
        End If

        Dim count As Integer
        Dim _RadarDataTable(-1) As F4Structs.RadarDataType
        ' DEG_TO_RAD and the units.h factors below convert the XML's degrees, nautical miles and
        ' knots to the stored radians, feet and feet per second.
        Dim DEG_TO_RAD As Single = Math.PI / 180

        ' from units.h
        Dim FTPSEC_TO_KNOTS As Single = 0.592474F
        Dim NM_TO_FT As Single = 6076.211F


        Using reader As XmlReader = XmlReader.Create(RadarTableFilePath)

            While reader.Read()
                If (reader.IsStartElement()) Then
                    If reader.Name = "RCDRecords" Then
                        'do nothing
                    ElseIf reader.Name = "RCD" Then
                        count += 1
                        Array.Resize(_RadarDataTable, count)
                        Array.Resize(_RadarDataTable(count - 1).Lethality, 2)
                    End If
                End If
                ' For every element, the next node is read as its text. For a leaf such as
                ' RwrSound this is its text node; for a container such as RCD it is whitespace or
                ' a child element, which yields no value.
                If reader.NodeType = XmlNodeType.Element Then
                    Dim field As String = reader.Name
                    reader.Read()
                    Dim value As String

                    ' Empty text, or text holding a line break such as the indentation between
                    ' child elements, becomes "", which fails IsNumeric, so no field is set.
                    If String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine) Then
                        value = ""
                    Else
                        value = reader.Value
                    End If
                    Dim parsed As Double
                    ' For example, in a culture whose decimal separator is a comma, "0.25" becomes
                    ' "0,25" here.
                    If Double.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, parsed) Then value = parsed.ToString(CultureInfo.CurrentCulture)

                    ' IsNumeric and CType parse with the current culture, so an invariant value,
                    ' such as the en-US decimals WriteXmlRCD writes, is first rewritten in that
                    ' culture. A numeric value outside a field's range, such
                    ' as 40000 for an Int16, passes IsNumeric and then throws on CType.
                    If field = "RwrSound" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).RWRsound = CType(value, Integer)
                    End If

                    If field = "RwrSymbol" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).RWRsymbol = CType(value, Int16)
                    End If

                    If field = "RadarDatIdx" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).RDRDataInd = CType(value, Int16)
                    End If

                    If field = "HighAltLethality" AndAlso IsNumeric(value) Then
                        ' The high-altitude value goes to Lethality(0) and the low-altitude one
                        ' below goes to Lethality(1), matching the order WriteXmlRCD writes them.
                        _RadarDataTable(count - 1).Lethality(0) = CType(value, Single)
                    End If

                    If field = "LowAltLethality" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).Lethality(1) = CType(value, Single)
                    End If

                    If field = "DetectionRange" AndAlso IsNumeric(value) Then
                        ' Nautical miles to feet, passed through a current-culture string before
                        ' the Single conversion; 20 becomes 121524.22.
                        value = CType((CType(value, Double)) * (NM_TO_FT), String)
                        _RadarDataTable(count - 1).NominalRange = CType(value, Single)
                    End If

                    If field = "BeamWidth" AndAlso IsNumeric(value) Then
                        ' The XML holds the full width in degrees, but the stored value is the
                        ' half-angle in radians; 10 becomes 5°, about 0.0873.
                        _RadarDataTable(count - 1).BeamHalfAngle = CSng((CType(value, Double)) / 2 * (DEG_TO_RAD))
                    End If

                    If field = "ScanWidth" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).ScanHalfAngle = CSng((CType(value, Double)) / 2 * (DEG_TO_RAD))
                    End If

                    If field = "SweepRate" AndAlso IsNumeric(value) Then
                        ' Degrees to radians with no halving; 60 becomes about 1.047.
                        _RadarDataTable(count - 1).SweepRate = CSng((CType(value, Double)) * (DEG_TO_RAD))
                    End If

                    If field = "CoastTime" AndAlso IsNumeric(value) Then
                        ' Seconds to milliseconds via a string; 2.5 becomes 2500.
                        value = CType((CType(value, Double)) * (1000), String)
                        _RadarDataTable(count - 1).CoastTime = CType(value, UInteger)
                    End If

                    If field = "LookDownPenalty" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).LookDownPenalty = CType(value, Single)
                    End If

                    If field = "JammingPenalty" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).JammingPenalty = CType(value, Single)
                    End If

                    If field = "NotchPenalty" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).NotchPenalty = CType(value, Single)
                    End If

                    If field = "NotchSpeed" AndAlso IsNumeric(value) Then
                        ' Knots to feet per second; 300 becomes about 506.35.
                        _RadarDataTable(count - 1).NotchSpeed = CSng((CType(value, Double)) / (FTPSEC_TO_KNOTS))
                    End If

                    If field = "ChaffChance" AndAlso IsNumeric(value) Then
                        ' Percent to fraction; 25 becomes 0.25.
                        _RadarDataTable(count - 1).ChaffChance = CSng((CType(value, Double)) / 100)
                    End If

                    If field = "Flags" AndAlso IsNumeric(value) Then
                        _RadarDataTable(count - 1).flag = CType(value, Int16)
                    End If
                End If
            End While
        End Using
        ' If the document has no RCD elements, this is an empty array.
        Return _RadarDataTable

    End Function

    ''' <summary>
    ''' Writes the entries as an indented RCDRecords document, replacing any existing file, and
    ''' returns True. It returns False without touching the file when the table is Nothing. Each RCD
    ''' gets a zero-based Num attribute and one child per field, with stored units converted back to
    ''' the names and units that ReadXmlRCD expects.
    ''' </summary>
    Public Function WriteXmlRCD(ByVal RadarDataTable() As F4Structs.RadarDataType, ByVal fName As String) As Boolean

        If RadarDataTable Is Nothing Then
            Return False
        End If

        If File.Exists(fName) Then
            System.IO.File.Delete(fName)
        End If

        ' from units.h
        Dim RAD_TO_DEG As Single = 180 / Math.PI
        ' The inverse of the 6076.211 feet per nautical mile used by ReadXmlRCD. Example:
        ' 121524.22 / 6076.211 ≈ 20.0, which is written as 20.0.
        Dim ARBITRARY_INV As Single = 1.0F / 6076.211F
        Dim FTPSEC_TO_KNOTS As Single = 0.592474F

        If Not File.Exists(fName) Then
            Dim settings As New XmlWriterSettings
            settings.Indent = True
            settings.IndentChars = ("    ")
            Dim writer As XmlWriter = XmlWriter.Create(fName, settings)

            With writer
                .WriteStartDocument()
                .WriteStartElement("RCDRecords")
                Dim nfi As NumberFormatInfo
                ' en-US with useUserOverride False keeps "." as the decimal separator whatever the
                ' machine's settings. nfi is reused, and its NumberDecimalDigits is set again
                ' before each field.
                nfi = New CultureInfo("en-US", False).NumberFormat
                For i As Integer = 0 To RadarDataTable.Length - 1
                    .WriteStartElement("RCD")

                    ' Num is the zero-based array index; ReadXmlRCD ignores it and relies on
                    ' element order.
                    .WriteAttributeString("Num", CType(i, String))

                    .WriteElementString("RwrSound", RadarDataTable(i).RWRsound.ToString())
                    .WriteElementString("RwrSymbol", RadarDataTable(i).RWRsymbol.ToString())
                    .WriteElementString("RadarDatIdx", RadarDataTable(i).RDRDataInd.ToString())
                    ' Each float is scaled by 10 to the power of the digits, rounded away from
                    ' zero, divided back, then formatted "F" with the same digits. For example,
                    ' 0.125 becomes 12.5, then 13, then "0.13".
                    nfi.NumberDecimalDigits = 2
                    Dim scale As Double = Math.Pow(10, nfi.NumberDecimalDigits)
                    Dim temp As Double = (RadarDataTable(i).Lethality(0))
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("HighAltLethality", temp.ToString("F", nfi))
                    nfi.NumberDecimalDigits = 2
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).Lethality(1))
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("LowAltLethality", temp.ToString("F", nfi))
                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).NominalRange)
                    ' Feet back to nautical miles at one decimal.
                    temp *= ARBITRARY_INV
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("DetectionRange", temp.ToString("F", nfi))
                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).BeamHalfAngle)
                    ' The half-angle in radians is doubled into full-width degrees; 0.0873 ×
                    ' 57.2958 × 2 writes "10.0".
                    temp *= RAD_TO_DEG * 2
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("BeamWidth", temp.ToString("F", nfi))
                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).ScanHalfAngle)
                    temp *= RAD_TO_DEG * 2
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("ScanWidth", temp.ToString("F", nfi))
                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).SweepRate)
                    ' Radians to degrees, not doubled, unlike the two widths above.
                    temp *= RAD_TO_DEG
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("SweepRate", temp.ToString("F", nfi))
                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (CType(RadarDataTable(i).CoastTime, Double))
                    ' Milliseconds to seconds; 2500 writes "2.5".
                    temp *= 0.001
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("CoastTime", temp.ToString("F", nfi))


                    ' The three penalties are written unconverted at three decimals; 0.5 writes
                    ' "0.500".
                    nfi.NumberDecimalDigits = 3
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).LookDownPenalty)
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("LookDownPenalty", temp.ToString("F", nfi))


                    nfi.NumberDecimalDigits = 3
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).JammingPenalty)
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("JammingPenalty", temp.ToString("F", nfi))

                    nfi.NumberDecimalDigits = 3
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).NotchPenalty)
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("NotchPenalty", temp.ToString("F", nfi))

                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).NotchSpeed)
                    ' Feet per second to knots; 506.35 × 0.592474 writes "300.0".
                    temp *= FTPSEC_TO_KNOTS
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("NotchSpeed", temp.ToString("F", nfi))

                    nfi.NumberDecimalDigits = 1
                    scale = Math.Pow(10, nfi.NumberDecimalDigits)
                    temp = (RadarDataTable(i).ChaffChance)
                    ' Fraction to percent; 0.25 writes "25.0".
                    temp *= 100
                    temp *= scale
                    temp = Math.Round(temp, MidpointRounding.AwayFromZero)
                    temp /= scale
                    .WriteElementString("ChaffChance", temp.ToString("F", nfi))

                    .WriteElementString("Flags", RadarDataTable(i).flag.ToString())
                    .WriteEndElement()
                Next

                .WriteEndDocument()
                ' Close flushes the document and releases the file before AppendText reopens it
                ' below.
                .Close()
            End With

            'blank line at end of falconRDC.xml
            Using objSWfFile As System.IO.StreamWriter = System.IO.File.AppendText(fName)
                ' Write to the file.
                objSWfFile.WriteLine("")
            End Using
        End If
        Return True

    End Function

End Class
