''' <summary>
''' A team record, as CreateByteArray.Team writes it (the team only; its tasking managers follow
''' it in the file and are read by TeaFile). The lengths of the arrays are not in the file: the
''' reader uses the constants below and the writer each array's Length, so arrays built for
''' writing must have these lengths.
''' </summary>
Public Class Team

    ''' <summary>Teams in a campaign: member and stance hold one entry per team.</summary>
    Public Const NUM_TEAMS As Integer = 8
    ''' <summary>Bonus objectives (and their times) per team.</summary>
    Public Const MAX_BONUSES As Integer = 20
    ''' <summary>Objective types (CampLib.MAXIMUM_OBJTYPES).</summary>
    Public Const MAXIMUM_OBJTYPES As Integer = 32
    ''' <summary>Unit types.</summary>
    Public Const MAXIMUM_UNITTYPES As Integer = 20
    ''' <summary>Mission types.</summary>
    Public Const MAXIMUM_MISSIONTYPES As Integer = 41
    ''' <summary>Vehicle limits, one per domain group.</summary>
    Public Const MAX_VEHICLE_TYPES As Integer = 4

    ''' <summary>
    ''' Fields are declared in the order the constructor reads them from the file. A field read only
    ''' for newer versions keeps its default (zero or Nothing) when the version is older, so a
    ''' caller cannot tell an absent field from a stored zero.
    ''' </summary>
    Public id As F4Structs.VU_ID
    Public entityType As Short
    Public who As Byte
    Public cteam As Byte
    Public flags As UShort
    Public member() As Byte
    Public stance() As Short
    Public firstColonel As Short
    Public firstCommander As Short
    Public firstWingman As Short
    Public lastWingman As Short
    Public airExperience As Byte
    Public airDefenseExperience As Byte
    Public groundExperience As Byte
    Public navalExperience As Byte
    Public initiative As Short
    Public supplyAvail As Short
    Public fuelAvail As Short
    Public replacementsAvail As Short
    Public playerRating As Single
    Public lastPlayerMission As UInteger
    Public currentStats As F4Structs.AvailStats
    Public startStats As F4Structs.AvailStats
    Public reinforcement As Short
    Public bonusObjs() As F4Structs.VU_ID
    Public bonusTime() As UInteger
    Public objtype_priority() As Byte
    Public unittype_priority() As Byte
    Public mission_priority() As Byte
    Public max_vehicle() As Byte
    Public teamFlag As Byte
    Public teamColor As Byte
    Public equipment As Byte
    Public name As String
    Public teamMotto As String
    Public groundAction As F4Structs.TeamGndActionType
    Public defensiveAirAction As F4Structs.TeamAirActionType
    Public offensiveAirAction As F4Structs.TeamAirActionType

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' offset is passed ByRef and left just past this record, so TeaFile can construct the tasking
    ''' managers from the same position. Each version test either reads, skips or leaves out bytes,
    ''' so passing the wrong version misaligns every field after the first test.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        id = CampaignBase.ReadVU_ID(bytes, offset)
        entityType = BitConverter.ToInt16(bytes, offset) : offset += 2
        who = bytes(offset) : offset += 1
        cteam = bytes(offset) : offset += 1
        flags = BitConverter.ToUInt16(bytes, offset) : offset += 2

        ' The arrays are allocated before the version test, so for version 2 or below they exist
        ' but stay all zero.
        ReDim member(NUM_TEAMS - 1), stance(NUM_TEAMS - 1)
        ' From version 3 the record holds 8 member bytes and then 8 Int16 stances, 24 bytes in
        ' all.
        If version > 2 Then
            Array.Copy(bytes, offset, member, 0, NUM_TEAMS) : offset += NUM_TEAMS
            For i = 0 To NUM_TEAMS - 1
                stance(i) = BitConverter.ToInt16(bytes, offset) : offset += 2
            Next
        End If

        firstColonel = BitConverter.ToInt16(bytes, offset) : offset += 2
        firstCommander = BitConverter.ToInt16(bytes, offset) : offset += 2
        firstWingman = BitConverter.ToInt16(bytes, offset) : offset += 2
        lastWingman = BitConverter.ToInt16(bytes, offset) : offset += 2
        ' Up to version 11 the four bytes are still present but are stepped over, so the
        ' experience fields stay zero while later fields stay aligned.
        If version > 11 Then
            airExperience = bytes(offset) : offset += 1
            airDefenseExperience = bytes(offset) : offset += 1
            groundExperience = bytes(offset) : offset += 1
            navalExperience = bytes(offset) : offset += 1
        Else
            offset += 4
        End If
        initiative = BitConverter.ToInt16(bytes, offset) : offset += 2
        supplyAvail = BitConverter.ToInt16(bytes, offset) : offset += 2
        fuelAvail = BitConverter.ToInt16(bytes, offset) : offset += 2
        ' These 10 bytes (2 + 4 + 4) exist only from version 54. Earlier files go straight from
        ' fuelAvail to the stats.
        If version > 53 Then
            replacementsAvail = BitConverter.ToInt16(bytes, offset) : offset += 2
            playerRating = BitConverter.ToSingle(bytes, offset) : offset += 4
            lastPlayerMission = BitConverter.ToUInt32(bytes, offset) : offset += 4
        End If
        ' The current stats come first and the start stats second, each 16 bytes, as
        ' ReadAvailStats consumes them.
        currentStats = ReadAvailStats(bytes, offset)
        startStats = ReadAvailStats(bytes, offset)
        reinforcement = BitConverter.ToInt16(bytes, offset) : offset += 2

        ' All 20 bonus IDs are stored first and then all 20 times. They are not interleaved, so
        ' bonusTime(i) belongs to bonusObjs(i) only by index.
        ReDim bonusObjs(MAX_BONUSES - 1), bonusTime(MAX_BONUSES - 1)
        For i = 0 To MAX_BONUSES - 1
            bonusObjs(i) = CampaignBase.ReadVU_ID(bytes, offset)
        Next
        For i = 0 To MAX_BONUSES - 1
            bonusTime(i) = BitConverter.ToUInt32(bytes, offset) : offset += 4
        Next
        ReDim objtype_priority(MAXIMUM_OBJTYPES - 1), unittype_priority(MAXIMUM_UNITTYPES - 1)
        Array.Copy(bytes, offset, objtype_priority, 0, MAXIMUM_OBJTYPES) : offset += MAXIMUM_OBJTYPES
        Array.Copy(bytes, offset, unittype_priority, 0, MAXIMUM_UNITTYPES) : offset += MAXIMUM_UNITTYPES
        ReDim mission_priority(MAXIMUM_MISSIONTYPES - 1)
        ' Before version 30 no mission priority bytes are in the record, and the array stays all
        ' zero.
        If version >= 30 Then
            Array.Copy(bytes, offset, mission_priority, 0, MAXIMUM_MISSIONTYPES) : offset += MAXIMUM_MISSIONTYPES
        End If
        ReDim max_vehicle(MAX_VEHICLE_TYPES - 1)
        Array.Copy(bytes, offset, max_vehicle, 0, MAX_VEHICLE_TYPES) : offset += MAX_VEHICLE_TYPES

        ' Name (20 bytes) and motto (200 bytes) are null-padded; the text ends at the first null.
        If version > 4 Then
            ' In the layout, teamColor sits between the flag and the equipment bytes. For versions
            ' 5 to 32 that byte is absent, so equipment follows the flag directly.
            teamFlag = bytes(offset) : offset += 1
            If version > 32 Then
                teamColor = bytes(offset) : offset += 1
            End If
            equipment = bytes(offset) : offset += 1
            name = ReadString(bytes, offset, 20)
        End If
        ' The motto follows the name only from version 33. From that version the name and motto
        ' together take 220 bytes.
        If version > 32 Then
            teamMotto = ReadString(bytes, offset, 200)
        End If
        If version > 33 Then
            ' The ground action exists only from version 51. Versions 34 to 50 go straight to the
            ' two air actions, which begin at version 34.
            If version > 50 Then
                groundAction.actionTime = BitConverter.ToUInt32(bytes, offset) : offset += 4
                groundAction.actionTimeout = BitConverter.ToUInt32(bytes, offset) : offset += 4
                groundAction.actionObjective = CampaignBase.ReadVU_ID(bytes, offset)
                groundAction.actionType = bytes(offset) : offset += 1
                groundAction.actionTempo = bytes(offset) : offset += 1
                groundAction.actionPoints = bytes(offset) : offset += 1
            End If
            defensiveAirAction = ReadAirAction(bytes, offset)
            offensiveAirAction = ReadAirAction(bytes, offset)
        End If
    End Sub

    ''' <summary>
    ''' The record holds seven Int16 counts and then two single-byte levels, 16 bytes. For example,
    ''' a call starting at offset 100 leaves offset at 116.
    ''' </summary>
    Private Shared Function ReadAvailStats(ByVal bytes() As Byte, ByRef offset As Integer) As F4Structs.AvailStats
        Dim st As New F4Structs.AvailStats
        st.airDefenseVehs = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.aircraft = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.groundVehs = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.ships = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.supply = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.fuel = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.airbases = BitConverter.ToInt16(bytes, offset) : offset += 2
        st.supplyLevel = bytes(offset) : offset += 1
        st.fuelLevel = bytes(offset) : offset += 1
        Return st
    End Function

    ''' <summary>
    ''' Start and stop time, objective, last objective, action type and 3 pad bytes (25 bytes).
    ''' </summary>
    Private Shared Function ReadAirAction(ByVal bytes() As Byte, ByRef offset As Integer) As F4Structs.TeamAirActionType
        ' The fields are read in stored order, and ReadVU_ID advances offset by its own width for
        ' each of the two IDs.
        Dim aa As New F4Structs.TeamAirActionType
        aa.actionStartTime = BitConverter.ToUInt32(bytes, offset) : offset += 4
        aa.actionStopTime = BitConverter.ToUInt32(bytes, offset) : offset += 4
        aa.actionObjective = CampaignBase.ReadVU_ID(bytes, offset)
        aa.lastActionObjective = CampaignBase.ReadVU_ID(bytes, offset)
        aa.actionType = bytes(offset) : offset += 1
        ' The pad bytes are skipped, so the next field is read from the correct position.
        offset += 3
        Return aa
    End Function

    ''' <summary>
    ''' Reads a fixed-width text field and cuts it at its first null.
    ''' </summary>
    Friend Shared Function ReadString(ByVal bytes() As Byte, ByRef offset As Integer, ByVal width As Integer) As String
        ' offset always advances by the full width, wherever the null falls. For a 20-byte name
        ' holding three letters and 17 nulls, the result is those three letters and offset moves
        ' by 20.
        Dim s As String = System.Text.Encoding.Default.GetString(bytes, offset, width)
        offset += width
        ' If the field has no null, all width characters are kept, including any trailing spaces.
        Dim nul As Integer = s.IndexOf(Chr(0))
        If nul >= 0 Then s = s.Substring(0, nul)
        Return s
    End Function
End Class
