''' <summary>
''' Reads a campaign's campaign entry (.cmp) once it is decompressed, as CreateByteArray.Cmp
''' writes it: the campaign fields and the eight teams' basic info.
''' </summary>
Public Class CmpFile

    ''' <summary>
    ''' Both fields stay empty until the constructor fills them; afterwards teamBasicInfo always has
    ''' exactly eight entries.
    ''' </summary>
    Public campaign As F4Structs.CampaignClassDataType
    Public teamBasicInfo() As F4Structs.TeamBasicInfo

    Protected Sub New()
    End Sub

    ''' <summary>
    ''' Decodes the entry from byte 0 with one cursor, x, in strict file order. Every later position
    ''' depends on the counts read earlier, so adding, dropping or reordering a read shifts all that
    ''' follows. Input shorter than the counts imply makes BitConverter or Array.Copy throw.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByVal version As Integer)
        Dim x As Integer = 0
        ' With on the field works on campaign's own storage, so each assignment below changes the
        ' stored structure rather than a copy.
        With campaign
            .CurrentTime = BitConverter.ToUInt32(bytes, x) : x += 4
            .StartTime = BitConverter.ToUInt32(bytes, x) : x += 4
            .TimeLimit = BitConverter.ToUInt32(bytes, x) : x += 4
            .TE_VictoryPoints = BitConverter.ToInt32(bytes, x) : x += 4
            .TE_Type = BitConverter.ToInt32(bytes, x) : x += 4
            .TE_number_teams = BitConverter.ToInt32(bytes, x) : x += 4
            ' The per-team arrays are sized to indices 0 to 7. The three blocks of eight plus the
            ' eight single 4-byte fields put x at 32 + 96 = 128 when the teams start.
            ReDim .TE_number_aircraft(7), .TE_number_f16s(7), .TE_team_pts(7)
            For i = 0 To 7
                .TE_number_aircraft(i) = BitConverter.ToInt32(bytes, x) : x += 4
            Next
            For i = 0 To 7
                .TE_number_f16s(i) = BitConverter.ToInt32(bytes, x) : x += 4
            Next
            .TE_team = BitConverter.ToInt32(bytes, x) : x += 4
            For i = 0 To 7
                .TE_team_pts(i) = BitConverter.ToInt32(bytes, x) : x += 4
            Next
            .TE_flags = BitConverter.ToInt32(bytes, x) : x += 4

            ' Name 20 bytes, motto 200 bytes (its last byte is always 13), null-padded.
            ReDim teamBasicInfo(7)
            For i = 0 To 7
                ' Each team takes 1 + 1 + 20 + 200 = 222 bytes, so the eight teams end at 128 +
                ' 1776 = 1904.
                teamBasicInfo(i).teamFlag = bytes(x) : x += 1
                teamBasicInfo(i).teamColor = bytes(x) : x += 1
                teamBasicInfo(i).teamName = Team.ReadString(bytes, x, 20)
                ' Only 199 bytes are decoded while x advances 200, so the field's last byte never
                ' reaches the text. The text is then cut at its first NUL, so "Fight" followed by
                ' zeros becomes "Fight".
                Dim motto As String = System.Text.Encoding.Default.GetString(bytes, x, 199)
                x += 200
                Dim nul As Integer = motto.IndexOf(Chr(0))
                If nul >= 0 Then motto = motto.Substring(0, nul)
                teamBasicInfo(i).teamMotto = motto
            Next

            .LastMajorEvent = BitConverter.ToInt32(bytes, x) : x += 4
            .LastResupply = BitConverter.ToInt32(bytes, x) : x += 4
            .LastRepair = BitConverter.ToInt32(bytes, x) : x += 4
            .LastReinforcement = BitConverter.ToInt32(bytes, x) : x += 4
            .TimeStamp = BitConverter.ToInt16(bytes, x) : x += 2
            .Group = BitConverter.ToInt16(bytes, x) : x += 2
            .GroundRatio = BitConverter.ToInt16(bytes, x) : x += 2
            .AirRatio = BitConverter.ToInt16(bytes, x) : x += 2
            .AirDefenseRatio = BitConverter.ToInt16(bytes, x) : x += 2
            .NavalRatio = BitConverter.ToInt16(bytes, x) : x += 2
            .Brief = BitConverter.ToInt16(bytes, x) : x += 2
            .TheaterSizeX = BitConverter.ToInt16(bytes, x) : x += 2
            .TheaterSizeY = BitConverter.ToInt16(bytes, x) : x += 2
            ' The four Int32 fields ran from 1904 to 1920 and the nine Int16 fields to 1938, so
            ' these eight single bytes end at 1946.
            .CurrentDay = bytes(x) : x += 1
            .ActiveTeam = bytes(x) : x += 1
            .DayZero = bytes(x) : x += 1
            .EndgameResult = bytes(x) : x += 1
            .Situation = bytes(x) : x += 1
            .EnemyAirExp = bytes(x) : x += 1
            .EnemyADExp = bytes(x) : x += 1
            .BullseyeName = bytes(x) : x += 1
            .BullseyeX = BitConverter.ToInt16(bytes, x) : x += 2 ' offset 1946
            .BullseyeY = BitConverter.ToInt16(bytes, x) : x += 2 ' offset 1948
            ' Four 40-byte strings take x from 1950 to 2110, and the squadron id's 8 bytes bring
            ' it to 2118.
            .TheaterName = Team.ReadString(bytes, x, 40)
            .Scenario = Team.ReadString(bytes, x, 40)
            .SaveFile = Team.ReadString(bytes, x, 40)
            .UIName = Team.ReadString(bytes, x, 40)
            .PlayerSquadronID = CampaignBase.ReadVU_ID(bytes, x)

            .NumRecentEventEntries = BitConverter.ToInt16(bytes, x) : x += 2
            ' A count of 0 gives an empty array, since ReDim to -1 makes zero elements, and the
            ' loop does not run. Each node after that has its own variable length.
            ReDim .RecentEventEntries(.NumRecentEventEntries - 1)
            For i = 0 To .NumRecentEventEntries - 1
                .RecentEventEntries(i) = ReadEventNode(bytes, x)
            Next
            .NumPriorityEventEntries = BitConverter.ToInt16(bytes, x) : x += 2
            ReDim .PriorityEventEntries(.NumPriorityEventEntries - 1)
            For i = 0 To .NumPriorityEventEntries - 1
                .PriorityEventEntries(i) = ReadEventNode(bytes, x)
            Next

            .CampMapSize = BitConverter.ToInt16(bytes, x) : x += 2
            ' CampMapSize counts bytes, and the map is copied raw with no decoding.
            ReDim .CampMap(.CampMapSize - 1)
            Array.Copy(bytes, x, .CampMap, 0, .CampMapSize) : x += .CampMapSize
            .LastIndexNum = BitConverter.ToUInt16(bytes, x) : x += 2

            ' Each squadron entry is 68 bytes.
            .NumAvailableSquadrons = BitConverter.ToInt16(bytes, x) : x += 2
            ReDim .SquadInfo(.NumAvailableSquadrons - 1)
            For i = 0 To .NumAvailableSquadrons - 1
                .SquadInfo(i).X = BitConverter.ToInt32(bytes, x) : x += 4
                .SquadInfo(i).Y = BitConverter.ToInt32(bytes, x) : x += 4
                .SquadInfo(i).id = CampaignBase.ReadVU_ID(bytes, x)
                .SquadInfo(i).descriptionIndex = BitConverter.ToInt16(bytes, x) : x += 2
                .SquadInfo(i).nameId = BitConverter.ToInt16(bytes, x) : x += 2
                .SquadInfo(i).airbaseIcon = BitConverter.ToInt16(bytes, x) : x += 2
                .SquadInfo(i).squadronPath = BitConverter.ToInt16(bytes, x) : x += 2
                .SquadInfo(i).specialty = bytes(x) : x += 1
                .SquadInfo(i).currentStrength = bytes(x) : x += 1
                .SquadInfo(i).country = bytes(x) : x += 1
                ' The name keeps every decoded character, trailing NULs included, unlike the team
                ' motto. With a multi-byte default encoding the array need not hold 40 chars, but
                ' x always moves 40.
                .SquadInfo(i).airbaseName = System.Text.Encoding.Default.GetString(bytes, x, 40).ToCharArray() : x += 40
                .SquadInfo(i).padding = bytes(x) : x += 1
            Next

            ' The closing Tempo byte and three Int32 fields make the last 13 bytes.
            .Tempo = bytes(x) : x += 1
            .CreatorIP = BitConverter.ToInt32(bytes, x) : x += 4
            .CreationTime = BitConverter.ToInt32(bytes, x) : x += 4
            .CreationRand = BitConverter.ToInt32(bytes, x) : x += 4
        End With
    End Sub

    ''' <summary>
    ''' x, y, time, flags, team, 2 pad bytes, eventTextSkip, uiEventNode, the text's size and the
    ''' text.
    ''' </summary>
    Private Shared Function ReadEventNode(ByVal bytes() As Byte, ByRef x As Integer) As F4Structs.EventNode
        ' A node takes 22 fixed bytes plus eventTextSize, so a text size of 10 moves x by 32.
        Dim ev As New F4Structs.EventNode
        ev.x = BitConverter.ToInt16(bytes, x) : x += 2
        ev.y = BitConverter.ToInt16(bytes, x) : x += 2
        ev.time = BitConverter.ToUInt32(bytes, x) : x += 4
        ev.flags = bytes(x) : x += 1
        ev.Team = bytes(x) : x += 1
        ' The two pad bytes between Team and EventTextSkip are skipped and not stored.
        x += 2
        ev.EventTextSkip = BitConverter.ToInt32(bytes, x) : x += 4
        ev.UiEventNode = BitConverter.ToInt32(bytes, x) : x += 4
        ev.eventTextSize = BitConverter.ToInt16(bytes, x) : x += 2
        ' A size of 0 gives an empty string. The text is decoded with the default encoding, and x
        ' moves by the byte count, not the string length.
        ev.eventText = System.Text.Encoding.Default.GetString(bytes, x, ev.eventTextSize) : x += ev.eventTextSize
        Return ev
    End Function

End Class
