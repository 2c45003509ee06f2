' Parses an event table from a byte array: a 2-byte count, then one 4-byte record per event
' holding an Int16 id and an Int16 flags. Records are read sequentially from offset 2.
Imports F4Structs

Public Class EvtFile
    Public campEvents() As CampEvent  'Events
    Public numEvents As Short 'number of Event entries
    Protected Sub New()
    	MyBase.New()
    End Sub
    Public Sub New(ByVal bytes() As Byte, version As Integer)
        Dim dp As Integer
        dp = 0

        numEvents = BitConverter.ToInt16(bytes, dp)
        dp += 2

        ' With a count of zero, this gives an empty array and the loop does not run.
        ReDim campEvents(numEvents - 1)

        For i = 0 To numEvents - 1
            Dim a As CampEvent = New CampEvent
            a.id = BitConverter.ToInt16(bytes, dp)
            dp += 2
            a.flags = BitConverter.ToInt16(bytes, dp)
            dp += 2
            campEvents(i) = a
        Next
    End Sub

End Class
