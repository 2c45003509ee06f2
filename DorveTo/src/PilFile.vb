''' <summary>
''' Reads a campaign's pilots entry (.plt), as CreateByteArray.PilotsFile writes it: an Int16
''' pilot count and 4 bytes per pilot (usage, voice, photo), then an Int16 callsign count and one
''' byte per callsign. The callsigns' names are not in the file.
''' </summary>
Public Class PilFile

    Public numPilots As Short
    Public pilots() As F4Structs.Pilots
    Public numCallsigns As Short
    Public callsigns() As F4Structs.Callsigns

    Protected Sub New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByVal version As Integer)
        Dim x As Integer = 0
        numPilots = BitConverter.ToInt16(bytes, x) : x += 2
        ReDim pilots(numPilots - 1)
        For i = 0 To numPilots - 1
            pilots(i).Usage = BitConverter.ToInt16(bytes, x) : x += 2
            pilots(i).Voice = bytes(x) : x += 1
            pilots(i).Photo = bytes(x) : x += 1
        Next
        numCallsigns = BitConverter.ToInt16(bytes, x) : x += 2
        ReDim callsigns(numCallsigns - 1)
        For i = 0 To numCallsigns - 1
            callsigns(i).No = bytes(x) : x += 1
        Next
    End Sub

End Class
