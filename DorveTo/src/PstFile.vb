' Decodes a table of persistent objects from a byte buffer into F4Structs.PersistantObject
' records, using one running offset from the start of the buffer. A leading Int32 gives the count,
' and each record then takes 24 bytes. A version below 69 reads nothing.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Imports System.ComponentModel.TypeConverter

Public Class PstFile
    ''' <summary>
    ''' Reads the table from a Falcon BIN's PST section
    ''' </summary>
    ''' <param name="bytes"></param>
    ''' <param name="version"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal bytes As Byte(), ByVal version As Integer)
        Dim x As Integer = 0
        numPersistantObjects = 0
        ' For these versions the buffer is never touched, so numPersistantObjects stays 0 and
        ' persistantObjects stays Nothing rather than an empty array.
        If version < 69 Then
            Exit Sub
        End If
        numPersistantObjects = BitConverter.ToInt32(bytes, x)
        x += 4
        ReDim persistantObjects(numPersistantObjects - 1)
        For i As Integer = 0 To numPersistantObjects - 1
            Dim stru As New F4Structs.PersistantObject
            stru.x = BitConverter.ToSingle(bytes, x)
            x += 4
            stru.y = BitConverter.ToSingle(bytes, x)
            x += 4
            stru.unionData = New F4Structs.PackedVUID
            stru.unionData.creator_ = BitConverter.ToUInt32(bytes, x)
            x += 4
            stru.unionData.num_ = BitConverter.ToUInt32(bytes, x)
            x += 4
            stru.unionData.index_ = bytes(x)
            x += 1
            ' The three pad bytes keep the 24-byte stride. A record at offset 4 has index_ at 20,
            ' visType at 24 and flags at 26, and the next record starts at 28.
            x += 3 'pad
            stru.visType = BitConverter.ToInt16(bytes, x)
            x += 2
            stru.flags = BitConverter.ToInt16(bytes, x)
            x += 2
            persistantObjects(i) = stru
        Next
    End Sub
    Protected Sub New()
    End Sub
    Public numPersistantObjects As Integer
    Public persistantObjects() As F4Structs.PersistantObject
End Class
