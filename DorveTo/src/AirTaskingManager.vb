''' <summary>
''' A team's air tasking manager, as CreateByteArray.AirTaskingMananger writes it. The schedule
''' length of an airbase is not in the file: the reader uses ATM_SCHEDULE and the writer the
''' array's Length.
''' </summary>
Public Class AirTaskingManager
    Inherits CampaignManager

    ''' <summary>Schedule bytes per airbase.</summary>
    Public Const ATM_SCHEDULE As Integer = 32

    Public flags As Short
    Public averageCAStrength As Short
    Public averageCAMissions As Short
    Public sampleCycles As Byte
    Public numAirbases As Byte
    Public airbases() As F4Structs.ATMAirbase
    Public cycle As Byte
    Public numMissionRequests As Short
    Public missionRequests() As F4Structs.MissionRequest

    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        flags = BitConverter.ToInt16(bytes, offset) : offset += 2
        If version >= 28 Then
            If version >= 63 Then
                averageCAStrength = BitConverter.ToInt16(bytes, offset) : offset += 2
            End If
            averageCAMissions = BitConverter.ToInt16(bytes, offset) : offset += 2
            sampleCycles = bytes(offset) : offset += 1
        End If

        numAirbases = bytes(offset) : offset += 1
        ReDim airbases(numAirbases - 1)
        For j = 0 To numAirbases - 1
            airbases(j).id = CampaignBase.ReadVU_ID(bytes, offset)
            ReDim airbases(j).schedule(ATM_SCHEDULE - 1)
            Array.Copy(bytes, offset, airbases(j).schedule, 0, ATM_SCHEDULE) : offset += ATM_SCHEDULE
        Next
        cycle = bytes(offset) : offset += 1

        ' Before version 35 the requests are counted but not stored.
        numMissionRequests = BitConverter.ToInt16(bytes, offset) : offset += 2
        If version >= 35 Then
            ReDim missionRequests(numMissionRequests - 1)
            For a = 0 To numMissionRequests - 1
                missionRequests(a) = Package.ReadMissionRequest(bytes, offset, version)
            Next
        End If
    End Sub
End Class
