' Converts priority tables between a binary layout and an XML layout. The binary layout is a
' 2-byte entry count followed by one 4-byte integer per entry. The XML layout is a DDPRecords root
' holding one DDP element per entry, each with a Priority child. ReadFalconDDP and ReadXmlDDP
' build DirtyDataClassType arrays. WriteFalconDDP builds the binary bytes by chaining WriteDDP
' output, and WriteXmlDDP writes the XML file.
Imports System.IO
Imports System.Xml
Imports F4Structs

Public Class DirtyDataTable
    Public Function ReadFalconDDP(DDPFilePath As String) As DirtyDataClassType()
        ' A missing file yields Nothing rather than an empty array, so callers must check for it.
        If File.Exists(DDPFilePath) = False Then Return Nothing
        Dim fStream As FileStream
        Dim F4DDPBin() As Byte
        Dim cPointer As Integer

        fStream = New FileStream(DDPFilePath, FileMode.Open, FileAccess.Read)
        F4DDPBin = New Byte(fStream.Length) {}
        fStream.Read(F4DDPBin, 0, fStream.Length)
        fStream.Close()

        cPointer = 0

        ' BitConverter reads in the machine's byte order, and every later read and write in this
        ' class does the same.
        Dim numEntries = BitConverter.ToInt16(F4DDPBin, 0)
        cPointer += 2

        Dim DDP(numEntries - 1) As DirtyDataClassType

        ' Each record is 4 bytes after the 2-byte header, so entry a starts at byte 2 + 4*a; for
        ' example, entry 3 starts at byte 14.
        For a = 0 To numEntries - 1
            Dim DirtyDataClass As New DirtyDataClassType

            DirtyDataClass.Priority = BitConverter.ToInt32(F4DDPBin, cPointer)
            cPointer += 4

            DDP(a) = DirtyDataClass
        Next

        Return DDP
    End Function

    Public Function WriteFalconDDP(DDP() As DirtyDataClassType) As Byte()
        Dim temp As Byte()
        Dim bPointer As Integer
        Dim bin() As Byte = New Byte(0) {}
        Dim numEntries() As Byte = New Byte(2) {}

        bPointer = 0
        numEntries = BitConverter.GetBytes(DDP.Length)

        Array.Resize(bin, 2)
        ' Only the first two bytes of the count are copied, which matches the 2-byte header that
        ' ReadFalconDDP reads.
        Array.Copy(numEntries, 0, bin, bPointer, 2)
        bPointer += 2

        For a = 0 To DDP.Length - 1
            temp = WriteDDP(DDP(a))

            ' The buffer grows by each record's length, so three entries give 2 + 3*4 = 14 bytes.
            Array.Resize(bin, bin.Length + temp.Length)
            Array.Copy(temp, 0, bin, bPointer, temp.Length)
            bPointer += temp.Length
        Next

        Return bin
    End Function

    Public Function WriteDDP(DDP As DirtyDataClassType) As Byte()
        Dim bPointer As Integer
        Dim bin() As Byte = New Byte(0) {}
        Dim priority() As Byte = New Byte(4) {}

        bPointer = 0
        ' WriteDDP returns exactly the 4 bytes of Priority, the record size ReadFalconDDP steps
        ' by.
        priority = BitConverter.GetBytes(DDP.Priority)

        Array.Resize(bin, 4)
        Array.Copy(priority, 0, bin, bPointer, 4)
        bPointer += 4

        Return bin
    End Function

    Public Function ReadXmlDDP(DDPFilePath As String) As DirtyDataClassType()
        If File.Exists(DDPFilePath) = False Then Return Nothing

        Dim numEntries As Integer

        Dim DDPEntries As DirtyDataClassType() = {}
        Using reader As XmlReader = XmlReader.Create(DDPFilePath)
            While reader.Read()
                ' Each DDP start tag adds a slot, and later Priority values fill the newest slot,
                ' so Priority must sit inside a DDP element.
                If reader.IsStartElement Then
                    If reader.Name <> "DDPRecords" Then
                        If reader.Name = "DDP" Then
                            numEntries += 1
                            Array.Resize(DDPEntries, numEntries)
                        End If
                    End If
                End If

                If reader.NodeType = XmlNodeType.Element Then
                    Dim sName As String = reader.Name
                    ' This moves onto the element's content; a value containing a newline means
                    ' nested markup, so it is treated as empty.
                    reader.Read()
                    Dim sData As String = If(String.IsNullOrEmpty(reader.Value) OrElse reader.Value.Contains(Environment.NewLine), "", reader.Value)

                    Select Case sName
                        Case "Priority"
                            ' Non-numeric text is ignored, leaving that entry's Priority at its
                            ' default.
                            If IsNumeric(sData) Then DDPEntries(numEntries - 1).Priority = sData
                    End Select
                End If
            End While
        End Using

        Return DDPEntries
    End Function

    Public Function WriteXmlDDP(DirtyDataEntries() As DirtyDataClassType, fName As String) As Boolean
        If DirtyDataEntries Is Nothing Then Return False
        ' Any existing file is deleted so the output fully replaces it.
        If File.Exists(fName) Then File.Delete(fName)
        If File.Exists(fName) = False Then
            Dim xmlSet = New XmlWriterSettings()
            xmlSet.Indent = True
            xmlSet.IndentChars = ("    ")
            Dim writer As XmlWriter = XmlWriter.Create(fName, xmlSet)
            With writer
                .WriteStartDocument()
                .WriteStartElement("DDPRecords")

                For a = 0 To DirtyDataEntries.Length - 1
                    .WriteStartElement("DDP")
                    ' Num records the array index, but ReadXmlDDP does not read it; entry order
                    ' alone decides position.
                    .WriteAttributeString("Num", a)

                    .WriteElementString("Priority", DirtyDataEntries(a).Priority.ToString())
                    .WriteEndElement()
                Next
                .WriteEndDocument()
                .Close()
            End With

            ' After the writer closes, a trailing newline is appended to the file.
            Using objWriter As StreamWriter = File.AppendText(fName)
                objWriter.WriteLine("")
            End Using
        End If
        Return True
    End Function
End Class
