Imports System.IO

''' <summary>
''' Reads the objective class table (.ocd): an Int16 count, then 28-byte records: Index Int16,
''' Name 20 bytes (null-padded), Features Int16 (how many), FirstFeature Int16 (index of the
''' first in the feature entry table), IconIndex Int16.
''' </summary>
Public Class ObjectTable
    Public Const RECORD_SIZE As Integer = 28

    Public Function ReadObjectTable(ByVal ObjectTableFilePath As String) As F4Structs.ObjClassDataType()
        If Not File.Exists(ObjectTableFilePath) Then Return Nothing
        Dim bytes() As Byte = File.ReadAllBytes(ObjectTableFilePath)

        Dim offset As Integer = 0
        Dim number As Int16 = BitConverter.ToInt16(bytes, offset) : offset += 2
        Dim entries(number - 1) As F4Structs.ObjClassDataType
        For i = 0 To number - 1
            entries(i).Index = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).Name = System.Text.Encoding.Default.GetString(bytes, offset, 20).ToCharArray() : offset += 20
            entries(i).Features = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).FirstFeature = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).IconIndex = BitConverter.ToInt16(bytes, offset) : offset += 2
        Next
        Return entries
    End Function
End Class
