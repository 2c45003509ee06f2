Imports System.IO

''' <summary>
''' Reads the point header table (.phd): an Int16 count, then 8-byte records: objID Int16 (the
''' objective's class), type Byte (PointListTypes), count Byte, first Int16 (index of the first
''' point in the point data table), nextHeader Int16 (-1 for none).
''' </summary>
Public Class PtHeaderDataTable
    Public Const RECORD_SIZE As Integer = 8

    Public Function ReadPtHeaderTable(ByVal PtHeaderFilePath As String) As F4Structs.PtHeaderDataType()
        If Not File.Exists(PtHeaderFilePath) Then Return Nothing
        Dim bytes() As Byte = File.ReadAllBytes(PtHeaderFilePath)

        Dim offset As Integer = 0
        Dim number As Int16 = BitConverter.ToInt16(bytes, offset) : offset += 2
        Dim entries(number - 1) As F4Structs.PtHeaderDataType
        For i = 0 To number - 1
            entries(i).objID = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).type = bytes(offset) : offset += 1
            entries(i).count = bytes(offset) : offset += 1
            entries(i).first = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).nextHeader = BitConverter.ToInt16(bytes, offset) : offset += 2
        Next
        Return entries
    End Function
End Class
