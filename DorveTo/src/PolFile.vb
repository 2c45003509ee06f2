''' <summary>
''' Reads a campaign's political entry (.pol), as CreateByteArray.PoliticalFile writes it: a
''' team mask byte, an Int16 count, then per primary objective its id and, for each team whose
''' mask bit is set, an Int16 priority. The per-team flag bytes the writer adds when it is given
''' flags are not read: the file does not tell where they stand.
''' </summary>
Public Class PolFile

    Public teamMask As Byte
    Public numObjectives As Short
    Public political() As F4Structs.Political

    Protected Sub New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByVal version As Integer)
        Dim x As Integer = 0
        teamMask = bytes(x) : x += 1
        numObjectives = BitConverter.ToInt16(bytes, x) : x += 2
        ReDim political(numObjectives - 1)
        For k = 0 To numObjectives - 1
            political(k).id = CampaignBase.ReadVU_ID(bytes, x)
            ReDim political(k).priority(7)
            For i = 0 To 7
                If (teamMask And (1 << i)) > 0 Then
                    political(k).priority(i) = BitConverter.ToInt16(bytes, x) : x += 2
                End If
            Next
        Next
    End Sub

End Class
