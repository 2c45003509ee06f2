''' <summary>
''' Extends CampaignManager: once the base constructor has read its data, it reads a 16-bit flags
''' value and advances the caller's offset by 2.
''' </summary>
Public Class GroundTaskingManager 'As A CampaignManager
    Inherits CampaignManager


    Public flags As Short

    Protected Sub New()
        MyBase.New()
    End Sub


    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        flags = BitConverter.ToInt16(bytes, offset) : offset += 2  '2
    End Sub
  
End Class
