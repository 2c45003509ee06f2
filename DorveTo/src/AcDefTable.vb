Imports System.IO

''' <summary>
''' Reads the aircraft definition table (.acd): an Int16 count, then 12-byte records of three
''' Int32: combat class, airframe index and signature index.
''' </summary>
Public Class AcDefTable
    Public Const RECORD_SIZE As Integer = 12

    Public Function ReadFalconACD(ByVal AcDefFilePath As String) As F4Structs.SimACDefType()
        If Not File.Exists(AcDefFilePath) Then Return Nothing
        Dim bytes() As Byte = File.ReadAllBytes(AcDefFilePath)

        Dim offset As Integer = 0
        Dim number As Int16 = BitConverter.ToInt16(bytes, offset) : offset += 2
        Dim entries(number - 1) As F4Structs.SimACDefType
        For i = 0 To number - 1
            entries(i).combatClass = BitConverter.ToInt32(bytes, offset) : offset += 4
            entries(i).airframeIdx = BitConverter.ToInt32(bytes, offset) : offset += 4
            entries(i).signatureIdx = BitConverter.ToInt32(bytes, offset) : offset += 4
        Next
        Return entries
    End Function
End Class
