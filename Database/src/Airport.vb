Imports System.IO

''' <summary>
''' Converts airport tables to and from a binary file. The file is an Int16 record count followed by
''' fixed 237-byte records, with numbers in the byte order BitConverter uses on this machine.
''' ReadAirport and WriteAirport must keep the same field order and widths.
''' </summary>
Public Class Airport

    ''' <summary>
    ''' Returns Nothing when the file does not exist, so callers must check the result. A header
    ''' count of zero gives an empty array. Otherwise the file must hold at least 2 + count × 237
    ''' bytes, or a read past the end throws.
    ''' </summary>
    Public Function ReadAirport(ByVal AirportFile As String) As DatabaseStructs.Airport()
        If Not File.Exists(AirportFile) Then
            Return Nothing
        End If

        Dim fs = New FileStream(AirportFile, FileMode.Open, FileAccess.Read)
        Dim bytestring(fs.Length) As Byte
        fs.Read(bytestring, 0, fs.Length)
        fs.Close()
        fs.Dispose()

        Dim index As Integer = 0
        ' The count is a signed 16-bit value, so one file holds at most 32767 airports.
        Dim numAirport As Int16 = BitConverter.ToInt16(bytestring, index)
        index += 2
        Dim databasetable(numAirport - 1) As DatabaseStructs.Airport

        For cnt As Integer = 0 To (numAirport - 1)
            ' Offsets from the record start are id 0, countryId 2, name 4, campId 34, objType 36,
            ' type 37, x 38, y 42, z 46, uhf 48, vhf 52, tcnChnl 56, tcnBand 58, tcnCallsign 59,
            ' tcnRange 61, tcnType 63, layout 65, runways 105, TL 229, Icao 230 and Iata 234.
            Dim temp As New DatabaseStructs.Airport

            'id As Int16
            temp.id = BitConverter.ToInt16(bytestring, index)
            index += 2

            'countryZone As Int16'
            temp.countryId = BitConverter.ToInt16(bytestring, index)
            index += 2

            'name As Char'
            Array.Resize(temp.name, 30)
            ' Text is decoded one byte per char (ISO-8859-1), and all 30 bytes are kept. A shorter
            ' name comes back with its fill characters still attached.
            temp.name = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 30)
            index += 30

            'campId As Int16
            temp.campId = BitConverter.ToInt16(bytestring, index)
            index += 2

            'objType As Byte
            temp.objType = System.Buffer.GetByte(bytestring, index)
            index += 1

            'type As Byte
            temp.type = System.Buffer.GetByte(bytestring, index)
            index += 1

            'x As Single
            temp.x = BitConverter.ToSingle(bytestring, index)
            index += 4

            'y As Single
            temp.y = BitConverter.ToSingle(bytestring, index)
            index += 4

            'z As Int16
            temp.z = BitConverter.ToInt16(bytestring, index)
            index += 2

            'uhf As Int32
            temp.uhf = BitConverter.ToInt32(bytestring, index)
            index += 4

            'vhf As Int32
            temp.vhf = BitConverter.ToInt32(bytestring, index)
            index += 4

            'tcnChnl As Int16
            temp.tcnChnl = BitConverter.ToInt16(bytestring, index)
            index += 2

            'tcnBand As Char
            Array.Resize(temp.tcnBand, 1)
            temp.tcnBand = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 1)
            index += 1

            'tcnCallsign As Int16
            temp.tcnCallsign = BitConverter.ToInt16(bytestring, index)
            index += 2

            'tcnRange As Int16
            temp.tcnRange = BitConverter.ToInt16(bytestring, index)
            index += 2

            'tcnType As Int16
            temp.tcnType = BitConverter.ToInt16(bytestring, index)
            index += 2

            'layout As Char
            Array.Resize(temp.layout, 40)
            temp.layout = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 40)
            index += 40

            'runway() As Runway
            Array.Resize(temp.runway, 4)

            ' Four runway slots of 31 bytes each are always read, whether used or not: 3 for nr, 4
            ' each for the four coordinates and ilsFreq, and 2 each for coarse, toda, lda and
            ' width.
            For arrayCnt As Integer = 0 To 3
                'runway.nr As Char
                temp.runway(arrayCnt).nr = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 3)
                index += 3
                'runway.thressholdX As Single
                temp.runway(arrayCnt).thressholdX = BitConverter.ToSingle(bytestring, index)
                index += 4
                'runway.thressholdY As Single
                temp.runway(arrayCnt).thressholdY = BitConverter.ToSingle(bytestring, index)
                index += 4
                'runway.centerX As Single
                temp.runway(arrayCnt).centerX = BitConverter.ToSingle(bytestring, index)
                index += 4
                'runway.centerY As Single
                temp.runway(arrayCnt).centerY = BitConverter.ToSingle(bytestring, index)
                index += 4
                'runway.ilsFreq As Int32
                temp.runway(arrayCnt).ilsFreq = BitConverter.ToInt32(bytestring, index)
                index += 4
                'runway.coarse As Int16
                temp.runway(arrayCnt).coarse = BitConverter.ToInt16(bytestring, index)
                index += 2
                'runway.toda As Int16
                temp.runway(arrayCnt).toda = BitConverter.ToInt16(bytestring, index)
                index += 2
                'runway.lda As Int16
                temp.runway(arrayCnt).lda = BitConverter.ToInt16(bytestring, index)
                index += 2
                'runway.width As Int16
                temp.runway(arrayCnt).width = BitConverter.ToInt16(bytestring, index)
                index += 2
            Next

            'TL As Byte
            temp.TL = bytestring(index)
            index += 1

            'Icao As Char
            Array.Resize(temp.Icao, 4)
            temp.Icao = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 4)
            index += 4

            'Iata As Char
            Array.Resize(temp.Iata, 3)
            temp.Iata = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bytestring, index, 3)
            index += 3

            databasetable(cnt) = temp
        Next

        Return databasetable
    End Function

    ''' <summary>
    ''' Writes the first numAirport entries of AirportTable and replaces any existing file. Each
    ''' entry needs a name of at least 30 characters, a layout of at least 40, and a runway nr of at
    ''' least 3 in all four slots. Every written character must have a code from 0 to 255 so it fits
    ''' its single byte.
    ''' </summary>
    Public Sub WriteAirport(ByVal AirportTable() As DatabaseStructs.Airport, ByVal numAirport As Int16, ByVal fileName As String)
        'Calculate ByteTable Size
        'Get SizeOf one structure
        Dim sizeSingleStruct As Long
        Dim bytestringSize As Integer = 0
        ' Each record adds a fixed 237 bytes. For example, 3 airports give 711 bytes before the
        ' 2-byte header is added.
        For cnt As Integer = 0 To numAirport - 1
            'Size(Id As Int16)
            bytestringSize += 2
            'Size(countryZone As Int16)
            bytestringSize += 2
            'Size(name As Char)
            bytestringSize += 30
            'Size(campId As Int16)
            bytestringSize += 2
            'Size(objType As Byte)
            bytestringSize += 1
            'Size(type As Byte)
            bytestringSize += 1
            'Size(x As Single)
            bytestringSize += 4
            'Size(y As Single)
            bytestringSize += 4
            'Size(z As Int16)
            bytestringSize += 2
            'Size(uhf As Int32)
            bytestringSize += 4
            'Size(vhf As Int32)
            bytestringSize += 4
            'Size(tcnChnl As Int16)
            bytestringSize += 2
            'Size(tcnBand As Char)
            bytestringSize += 1
            'Size(tcnCallsign As Int16)
            bytestringSize += 2
            'Size(tcnRange As Int16)
            bytestringSize += 2
            'Size(tcnType As Int16)
            bytestringSize += 2
            'Size(layout As Char)
            bytestringSize += 40
            'Size(runway() As Runway)
            bytestringSize += 124
            'Size(TL As Byte)
            bytestringSize += 1
            'Size(Icao As Char)
            bytestringSize += 4
            'Size(Iata As Char)
            bytestringSize += 3
        Next
        'Calculate SingleStructsize
        Try
            ' With 3 airports this gives 711 / 3 = 237. With numAirport zero the division is
            ' skipped, so a file holding only the header is written.
            If numAirport > 0 Then sizeSingleStruct = (bytestringSize / numAirport)
        Catch e As Exception
            Return
        End Try
        bytestringSize += 2

        'Initialize bytestring()
        Dim bytestring(bytestringSize - 1) As Byte
        Dim index As Integer = 0
        Dim nr(2) As Byte
        ' The header is the record count as Int16, the first value ReadAirport reads.
        nr = BitConverter.GetBytes(numAirport)
        Array.Copy(nr, 0, bytestring, 0, 2)
        index += 2

        'Creating all temp vars
        Dim id(2) As Byte, countryZone(2) As Byte, name(30) As Byte
        Dim campId(2) As Byte, objType(1) As Byte, type(1) As Byte
        Dim x(4) As Byte, y(4) As Byte, z(2) As Byte, uhf(4) As Byte
        Dim vhf(4) As Byte, tcnChnl(2) As Byte, tcnBand(1) As Byte
        Dim tcnCallsign(2) As Byte, tcnRange(2) As Byte, tcnType(2) As Byte
        Dim layout(40) As Byte, runwayNr(3) As Byte
        Dim runwayThressholdX(4) As Byte, runwayTHresholdY(4) As Byte
        Dim runwayCenterX(4) As Byte, runwayCenterY(4) As Byte
        Dim runwayIlsFreq(4) As Byte, runwayCoarse(2) As Byte
        Dim runwayToda(2) As Byte, runwayLda(2) As Byte
        Dim runwayWidth(2) As Byte, TL(1) As Byte, Icao(3) As Byte
        Dim Iata(2) As Byte

        'Write all to the Bytestring()
        For cnt As Integer = 0 To numAirport - 1
            'Copy(id As Int16)
            id = BitConverter.GetBytes(AirportTable(cnt).id)
            Array.Copy(id, 0, bytestring, index, 2)
            index += 2
            'Copy(countryZone As Int16)
            countryZone = BitConverter.GetBytes(AirportTable(cnt).countryId)
            Array.Copy(countryZone, 0, bytestring, index, 2)
            index += 2
            'Copy(name As Char)
            For arrayCnt As Integer = 0 To 29
                ' AscW keeps the character code, and text is stored one byte per character.
                ' ReadAirport decodes these bytes back one per character.
                name(arrayCnt) = AscW(AirportTable(cnt).name(arrayCnt))
            Next
            Array.Copy(name, 0, bytestring, index, 30)
            index += 30
            'Copy(campId As Int16)
            campId = BitConverter.GetBytes(AirportTable(cnt).campId)
            Array.Copy(campId, 0, bytestring, index, 2)
            index += 2
            'Copy(objType As Byte)
            objType = BitConverter.GetBytes(AirportTable(cnt).objType)
            Array.Copy(objType, 0, bytestring, index, 1)
            index += 1
            'Copy(type As Byte)
            type = BitConverter.GetBytes(AirportTable(cnt).type)
            Array.Copy(type, 0, bytestring, index, 1)
            index += 1
            'Copy(x As Single)
            x = BitConverter.GetBytes(AirportTable(cnt).x)
            Array.Copy(x, 0, bytestring, index, 4)
            index += 4
            'Copy(y As Single)
            y = BitConverter.GetBytes(AirportTable(cnt).y)
            Array.Copy(y, 0, bytestring, index, 4)
            index += 4
            'Copy(z As Int16)
            z = BitConverter.GetBytes(AirportTable(cnt).z)
            Array.Copy(z, 0, bytestring, index, 2)
            index += 2
            'Copy(uhf As Int32)
            uhf = BitConverter.GetBytes(AirportTable(cnt).uhf)
            Array.Copy(uhf, 0, bytestring, index, 4)
            index += 4
            'Copy(vhf As Int32)
            vhf = BitConverter.GetBytes(AirportTable(cnt).vhf)
            Array.Copy(vhf, 0, bytestring, index, 4)
            index += 4
            'Copy(tcnChnl As Int16)
            tcnChnl = BitConverter.GetBytes(AirportTable(cnt).tcnChnl)
            Array.Copy(tcnChnl, 0, bytestring, index, 2)
            index += 2
            'Copy(tcnBand As Char)
            Try
                ' A band that is missing or empty is written as "Y" instead of stopping the whole
                ' write.
                tcnBand(0) = AscW(AirportTable(cnt).tcnBand(0))
            Catch ex As Exception
                tcnBand(0) = AscW("Y"c)
            End Try

            Array.Copy(tcnBand, 0, bytestring, index, 1)
            index += 1
            'Copy(tcnCallsign As Int16)
            tcnCallsign = BitConverter.GetBytes(AirportTable(cnt).tcnCallsign)
            Array.Copy(tcnCallsign, 0, bytestring, index, 2)
            index += 2
            'Copy(tcnRange As Int16)
            tcnRange = BitConverter.GetBytes(AirportTable(cnt).tcnRange)
            Array.Copy(tcnRange, 0, bytestring, index, 2)
            index += 2
            'Copy(tcnType As Int16)
            tcnType = BitConverter.GetBytes(AirportTable(cnt).tcnType)
            Array.Copy(tcnType, 0, bytestring, index, 2)
            index += 2
            'Copy(layout As Char)
            For arrayCnt As Integer = 0 To 39
                layout(arrayCnt) = AscW(AirportTable(cnt).layout(arrayCnt))
            Next
            Array.Copy(layout, 0, bytestring, index, 40)
            index += 40
            'Copy(runway() As Runway)
            For arrayCnt As Integer = 0 To 3
                'Copy(runway.nr As Char)
                For tempCnt As Integer = 0 To 2
                    runwayNr(tempCnt) = AscW(AirportTable(cnt).runway(arrayCnt).nr(tempCnt))
                Next

                Array.Copy(runwayNr, 0, bytestring, index, 3)
                index += 3
                'Copy(runway.thressholdX As Single)
                runwayThressholdX = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).thressholdX)
                Array.Copy(runwayThressholdX, 0, bytestring, index, 4)
                index += 4
                'Copy(runway.thressholdY As Single)
                runwayTHresholdY = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).thressholdY)
                Array.Copy(runwayTHresholdY, 0, bytestring, index, 4)
                index += 4
                'Copy(runway.centerX As Single)
                runwayCenterX = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).centerX)
                Array.Copy(runwayCenterX, 0, bytestring, index, 4)
                index += 4
                'Copy(runway.centerY As Single)
                runwayCenterY = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).centerY)
                Array.Copy(runwayCenterY, 0, bytestring, index, 4)
                index += 4
                'Copy(runway.ilsFreq As Int32)
                runwayIlsFreq = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).ilsFreq)
                Array.Copy(runwayIlsFreq, 0, bytestring, index, 4)
                index += 4
                'Copy(runway.coarse As Int16)
                runwayCoarse = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).coarse)
                Array.Copy(runwayCoarse, 0, bytestring, index, 2)
                index += 2
                'Copy(runway.toda As Int16)
                runwayToda = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).toda)
                Array.Copy(runwayToda, 0, bytestring, index, 2)
                index += 2
                'Copy(runway.lda As Int16)
                runwayLda = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).lda)
                Array.Copy(runwayLda, 0, bytestring, index, 2)
                index += 2
                'Copy(runway.width As Int16)
                runwayWidth = BitConverter.GetBytes(AirportTable(cnt).runway(arrayCnt).width)
                Array.Copy(runwayWidth, 0, bytestring, index, 2)
                index += 2
            Next
            'Copy(TL As Byte)
            TL = BitConverter.GetBytes(AirportTable(cnt).TL)
            Array.Copy(TL, 0, bytestring, index, 1)
            index += 1
            'Copy(Icao As Char)
            Array.Resize(AirportTable(cnt).Icao, 4)
            For tempCnt As Integer = 0 To 3
                Icao(tempCnt) = AscW(AirportTable(cnt).Icao(tempCnt))
            Next
            Array.Copy(Icao, 0, bytestring, index, 4)
            index += 4
            'Copy(Iata As Char)
            Array.Resize(AirportTable(cnt).Iata, 3)
            For tempCNt As Integer = 0 To 2
                Iata(tempCNt) = AscW(AirportTable(cnt).Iata(tempCNt))
            Next
            Array.Copy(Iata, 0, bytestring, index, 3)
            index += 3
        Next
        'Write Bytestring() to file
        Dim fs = New FileStream(fileName, FileMode.Create, FileAccess.Write)
        ' FileMode.Create replaces any existing file, and the whole buffer is written in one call.
        fs.Write(bytestring, 0, bytestring.Length)
        fs.Close()
        fs.Dispose()
    End Sub
End Class
