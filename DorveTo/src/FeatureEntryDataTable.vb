Imports System.IO

''' <summary>
''' Reads the feature entry table (.fed), the features each objective is made of: an Int16
''' count, then 19-byte records: Index (class table index of the feature) Int16, Flags Int16,
''' Offset x, y, z Single (feet from the objective), Value Byte, Facing Int16.
''' </summary>
Public Class FeatureEntryDataTable
    Public Const RECORD_SIZE As Integer = 19

    Public Function ReadFeatureEntryDataTable(ByVal FeatureEntryFilePath As String) As F4Structs.FeatureEntry()
        If Not File.Exists(FeatureEntryFilePath) Then Return Nothing
        Dim bytes() As Byte = File.ReadAllBytes(FeatureEntryFilePath)

        Dim offset As Integer = 0
        Dim number As Int16 = BitConverter.ToInt16(bytes, offset) : offset += 2
        Dim entries(number - 1) As F4Structs.FeatureEntry
        For i = 0 To number - 1
            entries(i).Index = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).Flags = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).Offset.x = BitConverter.ToSingle(bytes, offset) : offset += 4
            entries(i).Offset.y = BitConverter.ToSingle(bytes, offset) : offset += 4
            entries(i).Offset.z = BitConverter.ToSingle(bytes, offset) : offset += 4
            entries(i).Value = bytes(offset) : offset += 1
            entries(i).Facing = BitConverter.ToInt16(bytes, offset) : offset += 2
        Next
        Return entries
    End Function
End Class
