''' <summary>
''' The fields every tasking manager starts with: 13 bytes, written by
''' CreateByteArray.CampaignManager.
''' </summary>
Public Class CampaignManager
    Public id As F4Structs.VU_ID
    Public entityType As Short
    Public managerFlags As UShort
    Public owner As Byte

    Protected Sub New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        id = CampaignBase.ReadVU_ID(bytes, offset)
        entityType = BitConverter.ToInt16(bytes, offset) : offset += 2
        managerFlags = BitConverter.ToUInt16(bytes, offset) : offset += 2
        owner = bytes(offset) : offset += 1
    End Sub
End Class
