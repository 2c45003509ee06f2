''' <summary>
''' Reads a campaign's team entry (.tea): an Int16 team count, then per team its Team record
''' followed by its air, ground and naval tasking managers, as CreateByteArray.Team writes them.
''' </summary>
Public Class TeaFile
    Public numTeams As Short
    Public teams() As Team
    Public airTaskingManagers() As AirTaskingManager
    Public groundTaskingManagers() As GroundTaskingManager
    Public navalTaskingManagers() As NavalTaskingManager

    Protected Sub New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByVal version As Integer)
        Dim offset As Integer = 0
        numTeams = BitConverter.ToInt16(bytes, offset) : offset += 2
        ReDim teams(numTeams - 1), airTaskingManagers(numTeams - 1), groundTaskingManagers(numTeams - 1), navalTaskingManagers(numTeams - 1)
        For k = 0 To numTeams - 1
            teams(k) = New Team(bytes, offset, version)
            airTaskingManagers(k) = New AirTaskingManager(bytes, offset, version)
            groundTaskingManagers(k) = New GroundTaskingManager(bytes, offset, version)
            navalTaskingManagers(k) = New NavalTaskingManager(bytes, offset, version)
        Next
    End Sub
End Class
