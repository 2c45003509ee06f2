' Converts squadron stores tables between a packed binary layout and an indented XML layout. The
' binary layout is a 16-bit record count followed by fixed-size records: one byte per weapon type,
' then the AG, AA and Gun infinite-supply bytes. ReadSquadStoresTable parses that layout, and
' WriteFalconSSD rebuilds it by appending WriteSSD's output for each record. ReadXmlSSD and
' WriteXmlSSD do the same for XML, and their element names must match. Both readers size Stores to
' MAXIMUM_WEAPTYPES, so a record round-trips only when its Stores array has that length.
Imports System.IO, System.BitConverter
Imports System.Xml
Public Class SquadronStoresTable
    Private L As New CampLib
    Public Function ReadSquadStoresTable(ByVal SquadStoresTableFilePath As String) As F4Structs.SquadronStoresDataType()

        Dim FData As FileStream, n As Integer
        Dim i, j As Integer
        Dim SquadStoresTable() As Byte
        Dim SquadronStoresDataTable() As F4Structs.SquadronStoresDataType

        ' A missing file yields Nothing rather than an empty array, so callers must check for
        ' Nothing.
        If File.Exists(SquadStoresTableFilePath) = False Then Return Nothing

        FData = New FileStream(SquadStoresTableFilePath, FileMode.Open, FileAccess.Read)
        ReDim SquadStoresTable(FData.Length)
        FData.Read(SquadStoresTable, 0, FData.Length)
        FData.Close()

        n = 0
        ' Records start right after this 2-byte count at offset 2, and n is the single running
        ' read position for everything below.
        Dim SquadronCount As Integer = ToInt16(SquadStoresTable, n)
        n = n + 2

        ' A count of zero gives an empty array, and the loop is skipped.
        ReDim SquadronStoresDataTable(SquadronCount - 1)
        For i = 0 To SquadronCount - 1
            Dim SSD As New F4Structs.SquadronStoresDataType
            ' Each record takes MAXIMUM_WEAPTYPES + 3 bytes, so record i starts at 2 + i *
            ' (MAXIMUM_WEAPTYPES + 3); if MAXIMUM_WEAPTYPES were 4, record 1 would start at byte
            ' 9.
            ReDim Preserve SSD.Stores(L.MAXIMUM_WEAPTYPES - 1)
            For j = 0 To L.MAXIMUM_WEAPTYPES - 1
                SSD.Stores(j) = SquadStoresTable(n)
                n = n + 1
            Next
            ' The three flag bytes follow the stores in the order AG, AA, Gun, which is the order
            ' WriteSSD emits them in.
            SSD.infiniteAG = SquadStoresTable(n) : n = n + 1
            SSD.infiniteAA = SquadStoresTable(n) : n = n + 1
            SSD.infiniteGun = SquadStoresTable(n) : n = n + 1
            SquadronStoresDataTable(i) = SSD
        Next
        Return SquadronStoresDataTable

    End Function

    Public Function WriteFalconSSD(ByVal SSD() As F4Structs.SquadronStoresDataType) As Byte()
        Dim b() As Byte
        Dim n As Integer
        Dim temp() As Byte
        Dim buffer() As Byte
        ReDim buffer(0)
        n = 0
        ReDim temp(2)
        ' GetBytes on an Integer returns four bytes, and only the first two are copied, so the
        ' header matches the Int16 that ReadSquadStoresTable reads.
        temp = GetBytes(SSD.Length)
        ReDim Preserve buffer(1)
        Array.Copy(temp, 0, buffer, n, 2)
        n = n + 2
        For i As Integer = 0 To SSD.Length - 1
            b = WriteSSD(SSD(i))
            ' The buffer grows by exactly each record's length, so n always equals the bytes
            ' written so far.
            ReDim Preserve buffer(buffer.Length + b.Length - 1)
            Array.Copy(b, 0, buffer, n, b.Length)
            n = n + b.Length
        Next
        Return buffer
    End Function

    Public Function WriteSSD(ByVal SSD As F4Structs.SquadronStoresDataType) As Byte()
        Dim n As Integer
        Dim buffer() As Byte
        n = 0
        ReDim buffer(0)
        ' This leaves an empty array that grows one slot before each byte is stored, so a record
        ' with 5 stores becomes 8 bytes.
        ReDim Preserve buffer(-1)
        For i As Integer = 0 To SSD.Stores.Length - 1
            ReDim Preserve buffer(buffer.Length)
            buffer(n) = SSD.Stores(i)
            n = n + 1
        Next
        ReDim Preserve buffer(buffer.Length)
        buffer(n) = SSD.infiniteAG : n = n + 1
        ReDim Preserve buffer(buffer.Length)
        buffer(n) = SSD.infiniteAA : n = n + 1
        ReDim Preserve buffer(buffer.Length)
        buffer(n) = SSD.infiniteGun : n = n + 1
        Return buffer
    End Function

    Public Function ReadXmlSSD(ByVal SquadStoresTableFilePath As String) As F4Structs.SquadronStoresDataType()
        If Not File.Exists(SquadStoresTableFilePath) Then Return Nothing

        Dim i As Integer
        Dim key As String, val As String


        ' The table starts empty, and each SSD start tag extends it by one record.
        Dim SquadronStoresDataTable(-1) As F4Structs.SquadronStoresDataType
        Dim Reader As XmlReader = XmlReader.Create(SquadStoresTableFilePath)

        Using (Reader)
            Do While (Reader.Read())
                ' find an element node
                If (Reader.IsStartElement()) Then
                    If Reader.Name = "SSD" Then

                        ' i counts the records seen, so the current record is at i - 1, and any
                        ' field element before the first SSD would index -1.
                        i = i + 1
                        ReDim Preserve SquadronStoresDataTable(i - 1)
                        ' Stores is sized here, so WpnStores_j names outside 0 to
                        ' MAXIMUM_WEAPTYPES - 1 match nothing, and absent ones stay 0.
                        ReDim Preserve SquadronStoresDataTable(i - 1).Stores(L.MAXIMUM_WEAPTYPES - 1)

                    End If
                End If


                If (Reader.NodeType = XmlNodeType.Element) Then
                    key = Reader.Name
                    ' This moves to the element's child to take its text. For container elements
                    ' the child is whitespace with a newline, which becomes "" and matches no
                    ' field.
                    Reader.Read()
                    val = If(String.IsNullOrEmpty(Reader.Value) OrElse Reader.Value.Contains(Environment.NewLine), "", Reader.Value)

                    For j As Integer = 0 To L.MAXIMUM_WEAPTYPES - 1
                        If key = "WpnStores_" & j Then
                            ' Non-numeric text leaves the default value, while numeric text
                            ' outside 0 to 255 makes CByte throw.
                            If IsNumeric(val) Then SquadronStoresDataTable(i - 1).Stores(j) = CByte(val)
                        End If
                    Next
                    If key = "InfiniteAG" Then
                        If IsNumeric(val) Then SquadronStoresDataTable(i - 1).infiniteAG = val
                    End If
                    If key = "InfiniteAA" Then
                        If IsNumeric(val) Then SquadronStoresDataTable(i - 1).infiniteAA = val
                    End If
                    If key = "InfiniteGun" Then
                        If IsNumeric(val) Then SquadronStoresDataTable(i - 1).infiniteGun = val
                    End If

                End If

            Loop
        End Using
        ' Records come out in document order, and the Num attribute is never read back.
        Return SquadronStoresDataTable
    End Function

    Public Function WriteXmlSSD(ByVal SquadronStoresDataTable() As F4Structs.SquadronStoresDataType, ByVal fName As String) As Boolean
        If SquadronStoresDataTable Is Nothing Then Return False
        ' Any existing file is replaced rather than appended to.
        If File.Exists(fName) Then File.Delete(fName)

        If Not File.Exists(fName) Then
            Dim xmlSettings As New XmlWriterSettings()
            xmlSettings.Indent = True
            xmlSettings.IndentChars = ("    ")

            Dim xw As XmlWriter = XmlWriter.Create(fName, xmlSettings)
            With xw
                .WriteStartDocument()
                .WriteStartElement("SSDRecords")

                For i As Integer = 0 To SquadronStoresDataTable.Length - 1
                    .WriteStartElement("SSD")
                    ' Num is just the zero-based position.
                    .WriteAttributeString("Num", i)

                    For j As Integer = 0 To SquadronStoresDataTable(i).Stores.Length - 1
                        .WriteElementString("WpnStores_" & j, SquadronStoresDataTable(i).Stores(j).ToString)
                    Next
                    .WriteElementString("InfiniteAG", SquadronStoresDataTable(i).infiniteAG.ToString)
                    .WriteElementString("InfiniteAA", SquadronStoresDataTable(i).infiniteAA.ToString)
                    .WriteElementString("InfiniteGun", SquadronStoresDataTable(i).infiniteGun.ToString)

                    .WriteEndElement()  'SSD
                Next

                ' WriteEndDocument also closes the still-open SSDRecords root.
                .WriteEndDocument()

                .Close()
            End With

            ' After the writer closes, the file is reopened only to append a trailing line break.
            Using sw As StreamWriter = File.AppendText(fName)
                sw.WriteLine("")
            End Using
        End If
        Return True
    End Function
End Class
