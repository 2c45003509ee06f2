''' <summary>
''' The fields every campaign entity (unit or objective) starts with: 33 bytes in the file,
''' written by CreateByteArray.CampaignBase.
''' </summary>
Public Class CampaignBase
    Public entityType As Short
    Public id As F4Structs.VU_ID
    Public x As Short
    Public y As Short
    Public z As Single
    Public spotTime As UInteger
    Public spotted As Short
    Public baseFlags As Short
    Public owner As Byte
    Public campId As Short
    ''' <summary>Objective flags; read by the Objective record.</summary>
    Public obj_flags As UInteger

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Reads the 33 bytes: entityType, id (num_, creator_), entityType again, x, y, z, spotTime,
    ''' spotted, baseFlags, owner, campId. Offset ends past them.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        entityType = BitConverter.ToInt16(bytes, offset) : offset += 2
        id = ReadVU_ID(bytes, offset)
        entityType = BitConverter.ToInt16(bytes, offset) : offset += 2 ' written twice
        x = BitConverter.ToInt16(bytes, offset) : offset += 2
        y = BitConverter.ToInt16(bytes, offset) : offset += 2
        z = BitConverter.ToSingle(bytes, offset) : offset += 4
        spotTime = BitConverter.ToUInt32(bytes, offset) : offset += 4
        spotted = BitConverter.ToInt16(bytes, offset) : offset += 2
        baseFlags = BitConverter.ToInt16(bytes, offset) : offset += 2
        owner = bytes(offset) : offset += 1
        campId = BitConverter.ToInt16(bytes, offset) : offset += 2
    End Sub

    ''' <summary>
    ''' Reads a VU_ID as num_ then creator_ (8 bytes).
    ''' </summary>
    Protected Friend Shared Function ReadVU_ID(ByVal bytes() As Byte, ByRef offset As Integer) As F4Structs.VU_ID
        Dim vid As New F4Structs.VU_ID
        vid.num_ = BitConverter.ToUInt32(bytes, offset) : offset += 4
        vid.creator_ = BitConverter.ToUInt32(bytes, offset) : offset += 4
        Return vid
    End Function
End Class
