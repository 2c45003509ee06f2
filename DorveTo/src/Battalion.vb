''' <summary>
''' A battalion record, as CreateByteArray.Battalion writes it.
''' </summary>
Public Class Battalion
    Inherits GroundUnit

    ''' <summary>
    ''' The timestamps start right where the GroundUnit constructor left offset, each an unsigned
    ''' 4-byte value.
    ''' </summary>
    Public last_move As UInteger
    Public last_combat As UInteger
    Public parent_id As F4Structs.VU_ID
    Public last_obj As F4Structs.VU_ID
    Public supply As Byte
    Public fatigue As Byte
    Public morale As Byte
    Public heading As Byte
    Public final_heading As Byte
    Public dummy As Byte
    Public position As Byte
    Public extraAF As Byte

    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' From version 83 an extraAF byte follows when position is above 0.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        last_move = BitConverter.ToUInt32(bytes, offset) : offset += 4
        last_combat = BitConverter.ToUInt32(bytes, offset) : offset += 4
        parent_id = ReadVU_ID(bytes, offset)
        last_obj = ReadVU_ID(bytes, offset)
        supply = bytes(offset) : offset += 1
        fatigue = bytes(offset) : offset += 1
        morale = bytes(offset) : offset += 1
        heading = bytes(offset) : offset += 1
        final_heading = bytes(offset) : offset += 1
        ' Files before version 15 hold one extra byte here; reading it into dummy keeps position
        ' aligned, and for later files dummy stays 0.
        If version < 15 Then
            dummy = bytes(offset) : offset += 1
        End If
        position = bytes(offset) : offset += 1
        ' Both conditions must hold: a version 83 record with position 0 has no extraAF byte, so
        ' offset stops after position and extraAF stays 0.
        If version >= 83 AndAlso position > 0 Then
            extraAF = bytes(offset) : offset += 1
        End If
    End Sub
End Class
