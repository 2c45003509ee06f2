' Decodes a compressed block of objective delta records into ObjectiveDeltas objects. ObdFile
' reads a 10-byte header, passes the rest to Lzss.Codec.Decompress, and reads the records one
' after another from a single cursor that each ObjectiveDeltas constructor advances. The version
' decides which fields a record holds.
#Region " Imports "


#End Region ' Imports

#Region "ObdFile"

Public Class ObdFile

    Public deltas As ObjectiveDeltas()
    Protected _version As Integer

    Protected Sub New()
        _version = 0
    End Sub

    ''' <summary>
    ''' deltas stays Nothing when the header reports a compressed length of zero.
    ''' </summary>
    Public Sub New(ByVal compressed As Byte(), ByVal version As Integer)
        Me.New()
        Me._version = version
        Dim numObjectiveDeltas As Int16 = 0
        Dim bytes As Byte() = Expand(compressed, numObjectiveDeltas)
        If bytes IsNot Nothing Then Decode(bytes, version, numObjectiveDeltas)
    End Sub

    Protected Sub Decode(ByVal bytes As Byte(), ByVal version As Integer, ByVal numObjectiveDeltas As Int16)
        ' A count of 0 gives an empty array. Records share one offset, so each starts where the
        ' previous one ended.
        ReDim deltas(numObjectiveDeltas - 1)
        Dim offset As Integer = 0
        For i = 0 To numObjectiveDeltas - 1
            Dim deltaBuf As New ObjectiveDeltas(bytes, offset, version)
            deltas(i) = deltaBuf
        Next
    End Sub
    ''' <summary>
    ''' The header is a 4-byte size, a 2-byte record count returned through the ByRef argument, and
    ''' a 4-byte compressed length. Everything after byte 10 is passed on, so a 110-byte input hands
    ''' 100 bytes to the codec.
    ''' </summary>
    Protected Shared Function Expand(ByVal compressed As Byte(), ByRef numObjectiveDeltas As Int16) As Byte()
        Dim offset = 0
        Dim uncompressedDataSize As Integer = BitConverter.ToInt32(compressed, offset) : offset += 4 ' ?
        numObjectiveDeltas = BitConverter.ToInt16(compressed, offset) : offset += 2
        Dim compressedLength As Integer = BitConverter.ToInt32(compressed, offset) : offset += 4

        If compressedLength = 0 Then Return Nothing

        Dim newbuf(compressed.Length - 11) As Byte
        Array.Copy(compressed, 10, newbuf, 0, newbuf.Length)
        Dim bytes As Byte() = Nothing

        bytes = Lzss.Codec.Decompress(newbuf, compressedLength)

        Return bytes
    End Function

End Class

#End Region ' ObdFile

#Region "ObjectiveDeltas"

Public Class ObjectiveDeltas

    Public id As F4Structs.VU_ID
    Public last_repair As UInt64
    Public owner As Byte
    Public supply As Byte
    Public fuel As Byte
    Public losses As Byte
    Public numFstatus As Byte
    Public fStatus As Byte()

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Reads one record at offset and leaves offset just after it. The stored repair value is 4
    ''' bytes, widened into the UInt64 field. Before version 64 a single status byte is read into
    ''' fStatus(0).
    ''' </summary>
    Public Sub New(ByVal bytes As Byte(), ByRef offset As Integer, ByVal version As Integer)
        id.num_ = BitConverter.ToUInt32(bytes, offset) : offset += 4
        id.creator_ = BitConverter.ToUInt32(bytes, offset) : offset += 4
        last_repair = BitConverter.ToUInt32(bytes, offset) : offset += 4
        owner = bytes(offset) : offset += 1
        supply = bytes(offset) : offset += 1
        fuel = bytes(offset) : offset += 1
        losses = bytes(offset) : offset += 1
        numFstatus = bytes(offset) : offset += 1
        Array.Resize(fStatus, numFstatus)

        If version < 64 Then
            fStatus(0) = bytes(offset) : offset += 1
        Else
            For i = 0 To numFstatus - 1
                fStatus(i) = bytes(offset) : offset += 1
            Next
        End If

        If version >= 83 Then
            offset += 3 ' rng, rng, ??
            ' This owner value replaces the one read earlier in the record.
            owner = bytes(offset) : offset += 1 ' owner
            offset += 3 ' rng, rng, ??
            ' Reads a length byte, then skips that byte plus that many more: a length of 5 moves
            ' offset by 6. A version-83 record with two status bytes and length 0 spans 27 bytes.
            Dim strLen As Integer = bytes(offset) : offset += strLen ' 00 pad
            offset += 1
        End If
    End Sub
End Class

#End Region ' ObjectiveDeltas
