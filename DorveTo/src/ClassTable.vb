Imports System.IO

''' <summary>
''' Reads the class table (.ct): an Int16 count, then 8-byte records: the six class-info bytes
''' (domain, class, type, subtype, specific, owner) and an Int16 index into the table of that
''' class (objective, unit, vehicle, feature or weapon data). Entry i is entity type i + 100.
''' </summary>
Public Class ClassTable
    Public Const RECORD_SIZE As Integer = 8

    Public Function ReadClassTable(ByVal ClassTableFilePath As String) As F4Structs.Falcon4EntityClassType()
        If Not File.Exists(ClassTableFilePath) Then Return Nothing
        Dim bytes() As Byte = File.ReadAllBytes(ClassTableFilePath)

        Dim offset As Integer = 0
        Dim number As Int16 = BitConverter.ToInt16(bytes, offset) : offset += 2
        ' A count of zero gives an empty array.
        Dim entries(number - 1) As F4Structs.Falcon4EntityClassType
        For i = 0 To number - 1
            ReDim entries(i).vuClassData.classInfo_(5)
            Array.Copy(bytes, offset, entries(i).vuClassData.classInfo_, 0, 6) : offset += 6
            entries(i).dataType = BitConverter.ToInt16(bytes, offset) : offset += 2
        Next
        Return entries
    End Function
End Class
