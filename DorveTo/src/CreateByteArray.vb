''' <summary>
''' Serializes campaign records into flat byte arrays. Numbers go through BitConverter in the
''' machine's byte order (little-endian on x86 and x64), and text goes through Encoding.Default, cut
''' or zero-padded to fixed widths. Each method converts a field, grows the array by the field's
''' width with Array.Resize, copies the leading bytes at a running offset that equals the array
''' length, then advances the offset; resizing without copying leaves zero gaps. Shared prefixes
''' come from calling the prefix builder first: Unit extends CampaignBase, the air and ground kinds
''' extend Unit, and the tasking managers extend CampaignManager. Team appends those managers after
''' each team. Version arguments switch fields and reserve blocks on or off, so lengths change with
''' them.
''' </summary>
Public Class CreateByteArray
    ''' <summary>
    ''' 1048576 is 2 to the 20th power, a mask with only bit 20 set. Final tests a package's
    ''' unit_flags against it to choose between the short and the full package layout.
    ''' </summary>
    Public Const U_FINAL As Integer = 1048576 '20th bit
    Private Position As Integer

    ''' <summary>
    ''' Builds the campaign header record. It reads only index 0 of CampaignTable and exactly the
    ''' first eight TeamBasicInfoTable entries, so both arrays must be at least that long or
    ''' indexing throws IndexOutOfRangeException. Up to and including the recent-event count the
    ''' output is always 2120 bytes. After that come variable parts: recent and priority events at
    ''' 22 bytes plus text each, the campaign map bytes, 68 bytes per squadron entry and a 13-byte
    ''' tail. This layout does not depend on the Version argument.
    ''' </summary>
    Public Function Cmp(ByVal CampaignTable() As F4Structs.CampaignClassDataType, ByVal TeamBasicInfoTable() As F4Structs.TeamBasicInfo, ByVal Version As Integer) As Byte()
        ' The array starts with one element. The first field resizes it to exactly 4 instead of
        ' adding 4, so from then on CmpTable.Length and Tempcount stay equal and Tempcount is
        ' always the next write offset.
        Dim CmpTable(0) As Byte
        Dim Tempcount As Integer = 0
        ' The sizes in these declarations have no effect. Each buffer is replaced by the array
        ' returned from BitConverter.GetBytes or Encoding.GetBytes before it is read, so the real
        ' width of each field comes from the copy counts below.
        Dim CurrentTime(4), StartTime(4), timeLimit(4), TE_VictoryPoints(4), TE_Type(4), TE_number_teams(4), TE_number_aircraft(4) As Byte
        Dim TE_number_f16s(4), TE_team(4), TE_team_pts(4), TE_flags(4), teamName(20), teamMotto(200) As Byte
        Dim lastMajorEvent(4), lastResupply(4), lastRepair(4), lastReinforcement(4) As Byte
        Dim TimeStamp(2), Group(2), groundRatio(2), airRatio(2), airDefenseRatio(2), NavalRatio(2), Brief(2), theaterSizeX(2), theaterSizeY(2), bullseyeX(2), bullseyeY(2) As Byte
        Dim TheaterName(40), Scenario(40), SaveFile(40), UIName(40) As Byte
        Dim playerSquadronIDnum(4), playerSquadronIDcreator(4), numRecentEventEntries(2) As Byte
        Dim recentEventX(2), recentEventY(2), recentEventTime(4), recentEventEventTextSkip(4), recentEventeventTextSize(2), recentEventeventText() As Byte
        Dim recentEventUIEventNode(4), numPrioritytEventEntries(2) As Byte
        Dim prioritytEventX(2), prioritytEventY(2), prioritytEventTime(4), prioritytEventEventTextSkip(4), prioritytEventeventTextSize(2) As Byte
        Dim prioritytEventUIEventNode(4) As Byte
        Dim campMapSize(2) As Byte
        Dim LastIndexNum(2), numAvailableSquadrons(2), x(4), y(4), idNum(4), idCreator(4), descriptionIndex(2), namelId(2), airbaseIcon(2), squadronPath(2) As Byte
        Dim creatorIP(4), creationTime(4), creationRand(4) As Byte
        Dim airbaseName(40) As Byte
        Dim i, j As Integer

        ' Every numeric field follows the same four steps: convert, grow by the field width, copy
        ' that many leading bytes at Tempcount, advance Tempcount. Array.Copy throws
        ' ArgumentException if GetBytes returned fewer bytes than the width, so each source field
        ' must be at least that wide. A wider field keeps only its leading bytes, which are the
        ' low-order ones on little-endian machines.
        CurrentTime = BitConverter.GetBytes(CampaignTable(0).CurrentTime)
        ' Resizing to 4 here replaces the single placeholder element, so CurrentTime fills offsets
        ' 0 to 3 and nothing sits in front of it.
        Array.Resize(CmpTable, 4)
        Array.Copy(CurrentTime, 0, CmpTable, Tempcount, 4) 'time_t CurrentTime
        Tempcount += 4

        ' StartTime takes offsets 4 to 7, timeLimit 8 to 11, TE_VictoryPoints 12 to 15, TE_Type 16
        ' to 19 and TE_number_teams 20 to 23.
        StartTime = BitConverter.GetBytes(CampaignTable(0).StartTime)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(StartTime, 0, CmpTable, Tempcount, 4) 'time_t StartTime;
        Tempcount += 4

        timeLimit = BitConverter.GetBytes(CampaignTable(0).TimeLimit)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(timeLimit, 0, CmpTable, Tempcount, 4) 'time_t timeLimit	
        Tempcount += 4

        TE_VictoryPoints = BitConverter.GetBytes(CampaignTable(0).TE_VictoryPoints)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(TE_VictoryPoints, 0, CmpTable, Tempcount, 4) 'long TE_VictoryPoints	
        Tempcount += 4

        TE_Type = BitConverter.GetBytes(CampaignTable(0).TE_Type)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(TE_Type, 0, CmpTable, Tempcount, 4) 'long TE_Type	
        Tempcount += 4

        TE_number_teams = BitConverter.GetBytes(CampaignTable(0).TE_number_teams)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(TE_number_teams, 0, CmpTable, Tempcount, 4) 'long TE_number_teams	
        Tempcount += 4

        ' Always writes eight values, whatever the array length, so TE_number_aircraft needs at
        ' least eight elements. The eight 4-byte values fill offsets 24 to 55.
        For i = 0 To 7
            TE_number_aircraft = BitConverter.GetBytes(CampaignTable(0).TE_number_aircraft(i))
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(TE_number_aircraft, 0, CmpTable, Tempcount, 4) 'long TE_number_aircraft(8)	
            Tempcount += 4
        Next i

        ' Eight more 4-byte values fill offsets 56 to 87. TE_number_f16s needs at least eight
        ' elements for the same reason as above.
        For i = 0 To 7
            TE_number_f16s = BitConverter.GetBytes(CampaignTable(0).TE_number_f16s(i))
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(TE_number_f16s, 0, CmpTable, Tempcount, 4) 'long TE_number_f16s(8)	
            Tempcount += 4
        Next i

        ' TE_team is a single 4-byte value at offsets 88 to 91, between the two eight-entry
        ' arrays.
        TE_team = BitConverter.GetBytes(CampaignTable(0).TE_team)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(TE_team, 0, CmpTable, Tempcount, 4) 'long TE_team	
        Tempcount += 4

        ' The eight team point values fill offsets 92 to 123. TE_flags then takes 124 to 127, so
        ' the team blocks start at offset 128.
        For i = 0 To 7
            TE_team_pts = BitConverter.GetBytes(CampaignTable(0).TE_team_pts(i))
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(TE_team_pts, 0, CmpTable, Tempcount, 4) 'long TE_team_pts(8)	
            Tempcount += 4
        Next i

        TE_flags = BitConverter.GetBytes(CampaignTable(0).TE_flags)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(TE_flags, 0, CmpTable, Tempcount, 4) 'long TE_flags	
        Tempcount += 4

        ' Eight team blocks of 222 bytes each: flag, colour, a 20-byte name and a 200-byte motto.
        ' Together they fill offsets 128 to 1903. The flag and colour are stored straight into
        ' single Byte elements, so their values must fit in 0 to 255.
        For i = 0 To 7
            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = TeamBasicInfoTable(i).teamFlag
            Tempcount += 1
            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = TeamBasicInfoTable(i).teamColor
            Tempcount += 1

            ' Encoding.Default turns the name into bytes, and resizing to 20 either cuts a longer
            ' result or pads a shorter one with zeros, so the field is always exactly 20 bytes. A
            ' 5-byte encoded name gives 5 text bytes and 15 zero bytes. A Nothing string makes
            ' GetBytes throw ArgumentNullException.
            teamName = System.Text.Encoding.Default.GetBytes(TeamBasicInfoTable(i).teamName)
            Array.Resize(teamName, 20)
            Array.Resize(CmpTable, CmpTable.Length + 20)
            Array.Copy(teamName, 0, CmpTable, Tempcount, 20)
            Tempcount += 20

            ' The motto is handled like the name but widened to 200 bytes. Its encoding is cut at
            ' 200 or zero-padded up to 200 before the last byte is overwritten below.
            teamMotto = System.Text.Encoding.Default.GetBytes(TeamBasicInfoTable(i).teamMotto)
            Array.Resize(teamMotto, 200)
            ' The last motto byte is forced to 13 whatever the text holds. A short motto therefore
            ' ends in zeros followed by 13, and a motto whose encoding is 200 bytes or longer
            ' keeps only 199 text bytes.
            teamMotto(199) = CByte(13)
            Array.Resize(CmpTable, CmpTable.Length + 200)
            Array.Copy(teamMotto, 0, CmpTable, Tempcount, 200)
            Tempcount += 200
        Next i

        ' Four 4-byte time and event counters follow at offsets 1904 to 1919, in the order
        ' LastMajorEvent, LastResupply, LastRepair, LastReinforcement.
        lastMajorEvent = BitConverter.GetBytes(CampaignTable(0).LastMajorEvent)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(lastMajorEvent, 0, CmpTable, Tempcount, 4) 'long LastMajorEvent	
        Tempcount += 4

        lastResupply = BitConverter.GetBytes(CampaignTable(0).LastResupply)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(lastResupply, 0, CmpTable, Tempcount, 4) 'long LastResupply	
        Tempcount += 4

        lastRepair = BitConverter.GetBytes(CampaignTable(0).LastRepair)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(lastRepair, 0, CmpTable, Tempcount, 4) 'long LastRepair	
        Tempcount += 4

        lastReinforcement = BitConverter.GetBytes(CampaignTable(0).LastReinforcement)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(lastReinforcement, 0, CmpTable, Tempcount, 4) 'long LastReinforcement	
        Tempcount += 4

        ' Nine 2-byte fields follow at offsets 1920 to 1937, from TimeStamp through TheaterSizeY.
        ' Each keeps only the two leading bytes of its converted value.
        TimeStamp = BitConverter.GetBytes(CampaignTable(0).TimeStamp)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(TimeStamp, 0, CmpTable, Tempcount, 2) 'short TimeStamp	
        Tempcount += 2

        Group = BitConverter.GetBytes(CampaignTable(0).Group)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(Group, 0, CmpTable, Tempcount, 2) 'short Group	
        Tempcount += 2

        groundRatio = BitConverter.GetBytes(CampaignTable(0).GroundRatio)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(groundRatio, 0, CmpTable, Tempcount, 2) 'short GroundRatio	
        Tempcount += 2

        airRatio = BitConverter.GetBytes(CampaignTable(0).AirRatio)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(airRatio, 0, CmpTable, Tempcount, 2) 'short AirRatio	
        Tempcount += 2

        airDefenseRatio = BitConverter.GetBytes(CampaignTable(0).AirDefenseRatio)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(airDefenseRatio, 0, CmpTable, Tempcount, 2) 'short AirDefenseRatio	
        Tempcount += 2

        NavalRatio = BitConverter.GetBytes(CampaignTable(0).NavalRatio)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(NavalRatio, 0, CmpTable, Tempcount, 2) 'short NavalRatio	
        Tempcount += 2

        Brief = BitConverter.GetBytes(CampaignTable(0).Brief)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(Brief, 0, CmpTable, Tempcount, 2) 'short Brief	
        Tempcount += 2

        theaterSizeX = BitConverter.GetBytes(CampaignTable(0).TheaterSizeX)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(theaterSizeX, 0, CmpTable, Tempcount, 2) 'short TheaterSizeX	
        Tempcount += 2

        theaterSizeY = BitConverter.GetBytes(CampaignTable(0).TheaterSizeY)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(theaterSizeY, 0, CmpTable, Tempcount, 2) 'short TheaterSizeY	
        Tempcount += 2

        ' Eight single bytes fill offsets 1938 to 1945. Each is assigned directly into a Byte
        ' element, so a source value outside 0 to 255 cannot be stored.
        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).CurrentDay 'unsigned char CurrentDay	
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).ActiveTeam 'unsigned char ActiveTeam	
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).DayZero 'unsigned char DayZero
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).EndgameResult 'unsigned char EndgameResult	
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).Situation 'unsigned char Situation	
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).EnemyAirExp 'unsigned char EnemyAirExp	
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).EnemyADExp 'unsigned char EnemyADExp	
        Tempcount += 1

        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).BullseyeName 'unsigned char BullseyeName	
        Tempcount += 1

        ' The two bullseye coordinates take offsets 1946 to 1949 as 2-byte values.
        bullseyeX = BitConverter.GetBytes(CampaignTable(0).BullseyeX)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(bullseyeX, 0, CmpTable, Tempcount, 2) 'short bullseyeX	
        Tempcount += 2

        bullseyeY = BitConverter.GetBytes(CampaignTable(0).BullseyeY)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(bullseyeY, 0, CmpTable, Tempcount, 2) 'short bullseyeY	
        Tempcount += 2

        ' Four 40-byte text fields, TheaterName, Scenario, SaveFile and UIName, fill offsets 1950
        ' to 2109. Each is cut or zero-padded to 40 like the team names, but unlike the mottos no
        ' terminator byte is forced, so a text of 40 or more bytes fills its field with no
        ' trailing zero.
        TheaterName = System.Text.Encoding.Default.GetBytes(CampaignTable(0).TheaterName)
        Array.Resize(TheaterName, 40)
        Array.Resize(CmpTable, CmpTable.Length + 40)
        Array.Copy(TheaterName, 0, CmpTable, Tempcount, 40) 'unsigned char TheaterName[40]
        Tempcount += 40

        Scenario = System.Text.Encoding.Default.GetBytes(CampaignTable(0).Scenario)
        Array.Resize(Scenario, 40)
        Array.Resize(CmpTable, CmpTable.Length + 40)
        Array.Copy(Scenario, 0, CmpTable, Tempcount, 40) 'unsigned char Scenario[40]
        Tempcount += 40

        SaveFile = System.Text.Encoding.Default.GetBytes(CampaignTable(0).SaveFile)
        Array.Resize(SaveFile, 40)
        Array.Resize(CmpTable, CmpTable.Length + 40)
        Array.Copy(SaveFile, 0, CmpTable, Tempcount, 40) 'unsigned char SaveFile[40]
        Tempcount += 40

        UIName = System.Text.Encoding.Default.GetBytes(CampaignTable(0).UIName)
        Array.Resize(UIName, 40)
        Array.Resize(CmpTable, CmpTable.Length + 40)
        Array.Copy(UIName, 0, CmpTable, Tempcount, 40) 'unsigned char UIName[40]
        Tempcount += 40

        ' The player squadron ID is split into two 4-byte halves, num_ at offset 2110 and creator_
        ' at 2114.
        playerSquadronIDnum = BitConverter.GetBytes(CampaignTable(0).PlayerSquadronID.num_)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(playerSquadronIDnum, 0, CmpTable, Tempcount, 4) 'ulong PlayerSquadronID.num_
        Tempcount += 4

        playerSquadronIDcreator = BitConverter.GetBytes(CampaignTable(0).PlayerSquadronID.creator_)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(playerSquadronIDcreator, 0, CmpTable, Tempcount, 4) 'ulong PlayerSquadronID.creator_
        Tempcount += 4

        ' The count goes to offsets 2118 and 2119, and the loop below uses the same
        ' NumRecentEventEntries value as its bound. A count of zero or less writes no entries and
        ' leaves the array at 2120 bytes. RecentEventEntries must hold at least that many entries.
        numRecentEventEntries = BitConverter.GetBytes(CampaignTable(0).NumRecentEventEntries)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(numRecentEventEntries, 0, CmpTable, Tempcount, 2) 'short numRecentEventEntries	
        Tempcount += 2

        ' Each recent event takes 22 fixed bytes plus eventTextSize text bytes: x and y at 2 each,
        ' time 4, flags and team 1 each, 2 zero bytes, EventTextSkip 4, UiEventNode 4 and
        ' eventTextSize 2. An entry with eventTextSize 10 takes 32 bytes.
        For counter As Integer = 0 To CampaignTable(0).NumRecentEventEntries - 1
            recentEventX = BitConverter.GetBytes(CampaignTable(0).RecentEventEntries(counter).x)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(recentEventX, 0, CmpTable, Tempcount, 2) 'short RecentEventEntries[x]
            Tempcount += 2

            recentEventY = BitConverter.GetBytes(CampaignTable(0).RecentEventEntries(counter).y)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(recentEventY, 0, CmpTable, Tempcount, 2) 'short RecentEventEntries[y]
            Tempcount += 2

            recentEventTime = BitConverter.GetBytes(CampaignTable(0).RecentEventEntries(counter).time)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(recentEventTime, 0, CmpTable, Tempcount, 4) 'time_t RecentEventEntries[x].Time	
            Tempcount += 4

            ' flags and team are single bytes. They sit directly after the 4-byte time, so they
            ' start at offset 8 within the entry.
            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).RecentEventEntries(counter).flags 'unsigned char RecentEventEntries[x].flags	
            Tempcount += 1

            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).RecentEventEntries(counter).Team 'unsigned char RecentEventEntries[x].team
            Tempcount += 1

            ' Reserves two zero bytes between team and EventTextSkip. Array.Resize zero-fills the
            ' new elements and only Tempcount moves. Removing this step would shift every later
            ' byte of the entry, and of the whole record, by two.
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Tempcount += 2

            ' EventTextSkip and UiEventNode are 4-byte values at offsets 12 and 16 within the
            ' entry.
            recentEventEventTextSkip = BitConverter.GetBytes(CampaignTable(0).RecentEventEntries(counter).EventTextSkip)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(recentEventEventTextSkip, 0, CmpTable, Tempcount, 4) 'long RecentEventEntries[x].eventTextSkip	
            Tempcount += 4

            recentEventUIEventNode = BitConverter.GetBytes(CampaignTable(0).RecentEventEntries(counter).UiEventNode)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(recentEventUIEventNode, 0, CmpTable, Tempcount, 4) 'long RecentEventEntries[x].uiEventNode
            Tempcount += 4

            ' The text length is stored as 2 bytes at offset 20 of the entry. The same value then
            ' decides how many text bytes follow, so what is stored and what is written always
            ' agree.
            recentEventeventTextSize = BitConverter.GetBytes(CampaignTable(0).RecentEventEntries(counter).eventTextSize)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(recentEventeventTextSize, 0, CmpTable, Tempcount, 2) 'RecentEventEntries[x].eventTextSize	
            Tempcount += 2

            ReDim recentEventeventText(CampaignTable(0).RecentEventEntries(counter).eventTextSize)
            ' The whole text is encoded; the buffer sized on the previous line is replaced by this
            ' result.
            recentEventeventText = System.Text.Encoding.Default.GetBytes(CampaignTable(0).RecentEventEntries(counter).eventText)
            ' Grows the array by eventTextSize and advances Tempcount by the same amount, so
            ' length and offset stay equal. A size of zero adds no text bytes.
            Array.Resize(CmpTable, CmpTable.Length + CampaignTable(0).RecentEventEntries(counter).eventTextSize)
            ' Copies exactly eventTextSize bytes. A longer encoding is cut at that length, while a
            ' shorter one makes Array.Copy throw ArgumentException, so eventTextSize must not
            ' exceed the encoded text length.
            Array.Copy(recentEventeventText, 0, CmpTable, Tempcount, CInt(CampaignTable(0).RecentEventEntries(counter).eventTextSize)) 'RecentEventEntries[x].eventText
            Tempcount += CampaignTable(0).RecentEventEntries(counter).eventTextSize
        Next counter

        ' The priority event count comes right after the last recent event. Its offset therefore
        ' depends on how many recent events there were and how long their texts are.
        numPrioritytEventEntries = BitConverter.GetBytes(CampaignTable(0).NumPriorityEventEntries)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(numPrioritytEventEntries, 0, CmpTable, Tempcount, 2) 'short numPrioritytEventEntries	
        Tempcount += 2

        ' Priority events use the same 22-bytes-plus-text layout as recent events, read from
        ' PriorityEventEntries for NumPriorityEventEntries entries. That array needs at least that
        ' many elements.
        For counter As Integer = 0 To CampaignTable(0).NumPriorityEventEntries - 1
            prioritytEventX = BitConverter.GetBytes(CampaignTable(0).PriorityEventEntries(counter).x)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(prioritytEventX, 0, CmpTable, Tempcount, 2) 'short PriorityEventEntries[x]
            Tempcount += 2

            prioritytEventY = BitConverter.GetBytes(CampaignTable(0).PriorityEventEntries(counter).y)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(prioritytEventY, 0, CmpTable, Tempcount, 2) 'short PriorityEventEntries[y]
            Tempcount += 2

            prioritytEventTime = BitConverter.GetBytes(CampaignTable(0).PriorityEventEntries(counter).time)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(prioritytEventTime, 0, CmpTable, Tempcount, 4) 'time_t PriorityEventEntries[x].Time	
            Tempcount += 4

            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).PriorityEventEntries(counter).flags 'unsigned char PriorityEventEntries[x].flags	
            Tempcount += 1

            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).PriorityEventEntries(counter).Team 'unsigned char PriorityEventEntries[x].team
            Tempcount += 1

            ' Two zero bytes again separate team from EventTextSkip, matching the recent-event
            ' layout byte for byte.
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Tempcount += 2

            prioritytEventEventTextSkip = BitConverter.GetBytes(CampaignTable(0).PriorityEventEntries(counter).EventTextSkip)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(prioritytEventEventTextSkip, 0, CmpTable, Tempcount, 4) 'long PriorityEventEntries[x].eventTextSkip	
            Tempcount += 4

            prioritytEventUIEventNode = BitConverter.GetBytes(CampaignTable(0).PriorityEventEntries(counter).UiEventNode)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(prioritytEventUIEventNode, 0, CmpTable, Tempcount, 4) 'long PriorityEventEntries[x].uiEventNode
            Tempcount += 4

            prioritytEventeventTextSize = BitConverter.GetBytes(CampaignTable(0).PriorityEventEntries(counter).eventTextSize)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(prioritytEventeventTextSize, 0, CmpTable, Tempcount, 2) 'PriorityEventEntries[x].eventTextSize	
            Tempcount += 2

            ' This buffer is declared inside the loop but replaced by the encoded text on the next
            ' line, as with the recent events.
            Dim prioritytEventeventText(CampaignTable(0).PriorityEventEntries(counter).eventTextSize) As Byte
            prioritytEventeventText = System.Text.Encoding.Default.GetBytes(CampaignTable(0).PriorityEventEntries(counter).eventText)
            Array.Resize(CmpTable, CmpTable.Length + CampaignTable(0).PriorityEventEntries(counter).eventTextSize)
            ' Has the same rule as the recent events: the encoded text must be at least
            ' eventTextSize bytes, or Array.Copy throws ArgumentException.
            Array.Copy(prioritytEventeventText, 0, CmpTable, Tempcount, CInt(CampaignTable(0).PriorityEventEntries(counter).eventTextSize))
            Tempcount += CampaignTable(0).PriorityEventEntries(counter).eventTextSize
        Next counter

        ' The 2-byte map size is written first, and then exactly that many map bytes follow.
        campMapSize = BitConverter.GetBytes(CampaignTable(0).CampMapSize)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(campMapSize, 0, CmpTable, Tempcount, 2) 'short CampMapSize	
        Tempcount += 2

        ' Copies CampMapSize bytes one at a time, so CampMap must hold at least that many. A size
        ' of zero or less writes no map bytes and leaves only the 2-byte size.
        For j = 0 To CampaignTable(0).CampMapSize - 1
            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).CampMap(j) 'unsigned char *CampMap	
            Tempcount += 1
        Next j

        ' LastIndexNum and NumAvailableSquadrons are 2-byte values placed right after the map.
        LastIndexNum = BitConverter.GetBytes(CampaignTable(0).LastIndexNum)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(LastIndexNum, 0, CmpTable, Tempcount, 2) 'unsigned short LastIndexNum	
        Tempcount += 2

        ' NumAvailableSquadrons is stored as a count, but the loop below walks SquadInfo.Length
        ' entries, so the two must match for the count to describe what follows. SquadInfo must
        ' not be Nothing, since its Length is read.
        numAvailableSquadrons = BitConverter.GetBytes(CampaignTable(0).NumAvailableSquadrons)
        Array.Resize(CmpTable, CmpTable.Length + 2)
        Array.Copy(numAvailableSquadrons, 0, CmpTable, Tempcount, 2) 'short numAvailableSquadrons	
        Tempcount += 2

        ' Each squadron entry is 68 bytes: X, Y, and the ID num_ and creator_ at 4 bytes each;
        ' descriptionIndex, nameId, airbaseIcon and squadronPath at 2 each; specialty,
        ' currentStrength and country at 1 each; a 40-byte airbase name; and one padding byte.
        ' Three squadrons add 204 bytes.
        For i = 0 To CampaignTable(0).SquadInfo.Length - 1 'SquadronInfoClassDataType *SquadInfo
            x = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).X)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(x, 0, CmpTable, Tempcount, 4) 'int x	
            Tempcount += 4

            y = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).Y)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(y, 0, CmpTable, Tempcount, 4) 'int y	
            Tempcount += 4

            idNum = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).id.num_)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(idNum, 0, CmpTable, Tempcount, 4) 'unsigned long num_	
            Tempcount += 4

            idCreator = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).id.creator_)
            Array.Resize(CmpTable, CmpTable.Length + 4)
            Array.Copy(idCreator, 0, CmpTable, Tempcount, 4) 'unsigned long creator_	
            Tempcount += 4

            ' Four 2-byte squadron fields follow the 16 bytes of coordinates and ID, at offsets 16
            ' to 23 of the entry.
            descriptionIndex = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).descriptionIndex)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(descriptionIndex, 0, CmpTable, Tempcount, 2) 'short descriptionIndex	
            Tempcount += 2

            namelId = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).nameId)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(namelId, 0, CmpTable, Tempcount, 2) 'short nameId	
            Tempcount += 2

            airbaseIcon = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).airbaseIcon)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(airbaseIcon, 0, CmpTable, Tempcount, 2) 'short airbaseIcon	
            Tempcount += 2

            squadronPath = BitConverter.GetBytes(CampaignTable(0).SquadInfo(i).squadronPath)
            Array.Resize(CmpTable, CmpTable.Length + 2)
            Array.Copy(squadronPath, 0, CmpTable, Tempcount, 2) 'short squadronPath	
            Tempcount += 2

            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).SquadInfo(i).specialty 'unsigned char specialty	
            Tempcount += 1

            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).SquadInfo(i).currentStrength 'unsigned char currentStrength	
            Tempcount += 1

            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).SquadInfo(i).country 'unsigned char country	
            Tempcount += 1

            ' The airbase name is cut or zero-padded to 40 bytes at offsets 27 to 66 of the entry,
            ' with no forced terminator.
            airbaseName = System.Text.Encoding.Default.GetBytes(CampaignTable(0).SquadInfo(i).airbaseName)
            Array.Resize(airbaseName, 40)
            Array.Resize(CmpTable, CmpTable.Length + 40)
            Array.Copy(airbaseName, 0, CmpTable, Tempcount, 40) 'unsigned char airbaseName[40]
            Tempcount += 40

            ' The entry's padding value is copied from the source rather than written as zero, so
            ' whatever SquadInfo holds is preserved.
            Array.Resize(CmpTable, CmpTable.Length + 1)
            CmpTable(Tempcount) = CampaignTable(0).SquadInfo(i).padding 'unsigned char padding	
            Tempcount += 1
        Next i

        ' Closes the record with 13 bytes: Tempo as one byte, then CreatorIP, CreationTime and
        ' CreationRand at 4 bytes each.
        Array.Resize(CmpTable, CmpTable.Length + 1)
        CmpTable(Tempcount) = CampaignTable(0).Tempo 'unsigned char Tempo	
        Tempcount += 1

        ' CreatorIP is stored as its leading 4 converted bytes, like every other 4-byte field
        ' here.
        creatorIP = BitConverter.GetBytes(CampaignTable(0).CreatorIP)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(creatorIP, 0, CmpTable, Tempcount, 4) 'creatorIP	
        Tempcount += 4

        creationTime = BitConverter.GetBytes(CampaignTable(0).CreationTime)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(creationTime, 0, CmpTable, Tempcount, 4) 'creationTime	
        Tempcount += 4

        creationRand = BitConverter.GetBytes(CampaignTable(0).CreationRand)
        Array.Resize(CmpTable, CmpTable.Length + 4)
        Array.Copy(creationRand, 0, CmpTable, Tempcount, 4) 'creationRand	
        Tempcount += 4

        Return CmpTable
    End Function

    ''' <summary>
    ''' Writes the 31-byte header that every unit shares. Unit calls this first and appends to the
    ''' returned array, so this header's length fixes the starting offset of every unit, squadron,
    ''' package, flight and ground record field. The Version argument does not change this layout.
    ''' </summary>
    Private Function CampaignBase(ByVal thisCampBase As CampaignBase, ByVal Version As Integer) As Byte()
        ' As in Cmp, the first field resizes to exactly 2, replacing the placeholder element, so
        ' length and Tempcount match from the start.
        Dim CampaignBaseTable(0) As Byte
        Dim Tempcount As Integer = 0
        Dim entityType(2), idNum(4), idCreator(4), EntityTypebis(2), x(2), y(2), z(4), spotTime(4), spotted(2), baseFlags(2) As Byte
        Dim campId(2) As Byte

        ' entityType takes offsets 0 and 1, and the ID takes num_ at 2 to 5 and creator_ at 6 to
        ' 9.
        entityType = BitConverter.GetBytes(thisCampBase.entityType) 'short			entityType;
        Array.Resize(CampaignBaseTable, 2)
        Array.Copy(entityType, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        idNum = BitConverter.GetBytes(thisCampBase.id.num_) 'unsigned long	num_;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 4)
        Array.Copy(idNum, 0, CampaignBaseTable, Tempcount, 4)
        Tempcount += 4

        idCreator = BitConverter.GetBytes(thisCampBase.id.creator_) 'unsigned long	creator_;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 4)
        Array.Copy(idCreator, 0, CampaignBaseTable, Tempcount, 4)
        Tempcount += 4

        ' The entity type is written a second time at offsets 10 and 11. Both copies come from the
        ' same field, so they always hold the same value.
        EntityTypebis = BitConverter.GetBytes(thisCampBase.entityType) 'short			entityType;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 2)
        Array.Copy(EntityTypebis, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        x = BitConverter.GetBytes(thisCampBase.x) 'short			x;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 2)
        Array.Copy(x, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        y = BitConverter.GetBytes(thisCampBase.y) 'short			y;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 2)
        Array.Copy(y, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        ' x and y are 2 bytes at offsets 12 and 14, but z takes 4 bytes at offsets 16 to 19.
        ' spotTime follows at 20 to 23.
        z = BitConverter.GetBytes(thisCampBase.z) 'z
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 4)
        Array.Copy(z, 0, CampaignBaseTable, Tempcount, 4)
        Tempcount += 4

        spotTime = BitConverter.GetBytes(thisCampBase.spotTime) 'spotTime
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 4)
        Array.Copy(spotTime, 0, CampaignBaseTable, Tempcount, 4)
        Tempcount += 4

        ' spotted and baseFlags take offsets 24 to 27. owner is the single byte at 28, and campId
        ' fills 29 and 30, ending the header at 31 bytes.
        spotted = BitConverter.GetBytes(thisCampBase.spotted) 'short			spotted;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 2)
        Array.Copy(spotted, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        baseFlags = BitConverter.GetBytes(thisCampBase.baseFlags) 'short			baseFlags;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 2)
        Array.Copy(baseFlags, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 1)
        CampaignBaseTable(Tempcount) = thisCampBase.owner 'unsigned char owner
        Tempcount += 1

        campId = BitConverter.GetBytes(thisCampBase.campId) 'short			campId;
        Array.Resize(CampaignBaseTable, CampaignBaseTable.Length + 2)
        Array.Copy(campId, 0, CampaignBaseTable, Tempcount, 2)
        Tempcount += 2

        Return CampaignBaseTable
    End Function


    ''' <summary>
    ''' Serializes one objective. It first writes the same 31-byte opening as CampaignBase, built
    ''' inline here, then repair time, flags, supply, fuel and losses. A reserve block that depends
    ''' on Version and SubVer follows, then the statuses, priority, name, parent ID, first owner,
    ''' links and optional radar data. For Version 86, SubVer 0, three statuses, two links and radar
    ''' data the length is 31+11+12+1+3+1+2+8+1+1+32+1+32 = 136 bytes.
    ''' </summary>
    Public Function Objectives(ByVal thisObj As Objective, ByVal Version As Integer, ByVal SubVer As Integer) As Byte()
        ' Declaring with -1 gives an empty array. Every field, the first included, grows it by
        ' Length plus its width.
        Dim ObjectivesTable(-1) As Byte
        Dim Tempcount As Integer = 0
        Dim entityType(2), idNum(4), idCreator(4), x(2), y(2), z(4), spotTime(4), spotted(2), baseFlags(2) As Byte
        Dim campId(2), lastRepair(4), objflags(4), nameID(2), parentNum(4), parentCreator(4) As Byte

        ' The opening 31 bytes match CampaignBase field for field, with entityType written both at
        ' offset 0 and again at offset 10.
        entityType = BitConverter.GetBytes(thisObj.entityType) 'short			entityType;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(entityType, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        idNum = BitConverter.GetBytes(thisObj.id.num_) 'unsigned long	num_;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(idNum, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        idCreator = BitConverter.GetBytes(thisObj.id.creator_) 'unsigned long	creator_;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(idCreator, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        entityType = BitConverter.GetBytes(thisObj.entityType) 'short			entityType;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(entityType, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        x = BitConverter.GetBytes(thisObj.x) 'short			x;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(x, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        y = BitConverter.GetBytes(thisObj.y) 'short			y;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(y, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        z = BitConverter.GetBytes(thisObj.z) 'z
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(z, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        spotTime = BitConverter.GetBytes(thisObj.spotTime) 'spotTime
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(spotTime, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        spotted = BitConverter.GetBytes(thisObj.spotted) 'short			spotted;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(spotted, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        baseFlags = BitConverter.GetBytes(thisObj.baseFlags) 'short			baseFlags;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(baseFlags, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.owner 'unsigned char owner
        Tempcount += 1

        campId = BitConverter.GetBytes(thisObj.campId) 'short			campId;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(campId, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        ' lastRepair takes offsets 31 to 34 and obj_flags 35 to 38. supply, fuel and losses then
        ' occupy 39, 40 and 41, so 42 bytes precede the reserve block.
        lastRepair = BitConverter.GetBytes(thisObj.lastRepair) 'unsigned long	lastRepair;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(lastRepair, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        objflags = BitConverter.GetBytes(thisObj.obj_flags) 'unsigned long				obj_flags;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(objflags, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.supply 'unsigned char supply;
        Tempcount += 1
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.fuel 'unsigned char fuel;
        Tempcount += 1
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.losses 'unsigned char losses;
        Tempcount += 1

        'dummy
        If Version >= 83 And Version < 86 Then
            ' Versions 83 to 85 move Tempcount by 8. Version 86 and later move it by 12 when
            ' SubVer is 0 and by 8 for any other SubVer. Below 83 nothing moves. Only the offset
            ' changes here; the array catches up in the Resize below.
            Tempcount += 8
        ElseIf Version >= 86 Then
            If SubVer = 0 Then
                Tempcount += 12
            ElseIf SubVer = 1 Then
                Tempcount += 8
            Else
                Tempcount += 8
            End If
        End If
        ' Resizes to Tempcount, which turns the skipped reserve into zero bytes and makes the
        ' length equal Tempcount again. Below Version 83 the size does not change. Example: the
        ' length is 42 after losses; at Version 84 Tempcount becomes 50 and the array grows to 50.
        Array.Resize(ObjectivesTable, Tempcount)

        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ' numStatuses is written as a count and also bounds the loop. fstatus needs at least that
        ' many entries, and a count of 0 writes only this byte.
        ObjectivesTable(Tempcount) = thisObj.numStatuses 'unsigned char numStatuses;
        Tempcount += 1

        ' One byte per status, in fstatus order, placed directly after the count.
        For i = 0 To thisObj.numStatuses - 1
            Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
            ObjectivesTable(Tempcount) = thisObj.fstatus(i) 'unsigned char fstatus[OBJ_FSTATUS_SIZE];
            Tempcount += 1
        Next i

        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.priority 'unsigned char priority;
        Tempcount += 1

        ' nameId takes 2 bytes and the parent ID 8, num_ first and creator_ second.
        nameID = BitConverter.GetBytes(thisObj.nameId) 'short	  			nameId;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 2)
        Array.Copy(nameID, 0, ObjectivesTable, Tempcount, 2)
        Tempcount += 2

        parentNum = BitConverter.GetBytes(thisObj.parent.num_) 'unsigned long	          num_;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(parentNum, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        parentCreator = BitConverter.GetBytes(thisObj.parent.creator_) 'unsigned long	          creator_;
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
        Array.Copy(parentCreator, 0, ObjectivesTable, Tempcount, 4)
        Tempcount += 4

        ' first_owner and links are single bytes. links is both stored and used as the gate for
        ' the link data below.
        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.first_owner 'unsigned char firstOwner
        Tempcount += 1

        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ObjectivesTable(Tempcount) = thisObj.links 'unsigned char links;
        Tempcount += 1

        ' Link data is written only when links is non-zero. With links at 0 nothing follows, even
        ' if link_data holds entries.
        If thisObj.links <> 0 Then
            Dim linkIDNum(4), linkIDCreator(4) As Byte
            ' The number of links written comes from link_data.Length, not from the links byte, so
            ' the two must agree for the stored count to describe what follows. link_data must not
            ' be Nothing when links is non-zero.
            For l = 0 To thisObj.link_data.Length() - 1
                ' Each link is 16 bytes: eight cost bytes from costs(0) to costs(7), followed by
                ' the linked ID. costs needs at least eight entries.
                For f = 0 To 7
                    Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
                    ObjectivesTable(Tempcount) = thisObj.link_data(l).costs(f) 'unsigned char costs
                    Tempcount += 1
                Next f

                ' The linked ID is written num_ first, then creator_, 4 bytes each.
                linkIDNum = BitConverter.GetBytes(thisObj.link_data(l).id.num_) 'unsigned long	num_;
                Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
                Array.Copy(linkIDNum, 0, ObjectivesTable, Tempcount, 4)
                Tempcount += 4

                linkIDCreator = BitConverter.GetBytes(thisObj.link_data(l).id.creator_) 'unsigned long	creator_;
                Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
                Array.Copy(linkIDCreator, 0, ObjectivesTable, Tempcount, 4)
                Tempcount += 4
            Next l
        End If


        Array.Resize(ObjectivesTable, ObjectivesTable.Length + 1)
        ' hasRadarData is written as a byte and also decides whether the radar block follows, so a
        ' reader checks this byte before reading any detect ratios.
        ObjectivesTable(Tempcount) = thisObj.hasRadarData 'unsigned char hasRadarData;
        Tempcount += 1

        ' Any value above zero adds eight 4-byte detect ratios, 32 bytes, so detect_ratio needs at
        ' least eight entries. A value of 0 ends the record right after the flag byte.
        If thisObj.hasRadarData > 0 Then
            ' Each element of this jagged array keeps its own GetBytes result. Only the first four
            ' bytes of each are copied.
            Dim detectRatio(7)() As Byte
            For f = 0 To 7
                detectRatio(f) = BitConverter.GetBytes(thisObj.detect_ratio(f))
                Array.Resize(ObjectivesTable, ObjectivesTable.Length + 4)
                Array.Copy(detectRatio(f), 0, ObjectivesTable, Tempcount, 4)
                Tempcount += 4
            Next f
        End If

        Return ObjectivesTable
    End Function

    ''' <summary>
    ''' Writes an objective's change record: the ID (num_, then creator_), the 4-byte last repair,
    ''' single bytes for owner, supply, fuel and losses, the status count and the status bytes. The
    ''' fixed part is 4+4+4+1+1+1+1+1 = 17 bytes, so three statuses make 20 in all. The Version
    ''' argument does not change the layout.
    ''' </summary>
    Public Function ObjDeltas(ByVal thisObjDelta As ObjectiveDeltas, ByVal Version As Integer) As Byte()
        ' Starts empty, so every field grows the array from its current length.
        Dim ObjDeltasTable(-1) As Byte
        Dim Tempcount As Integer = 0
        Dim idNum(4), idCreator(4), lastRepair(4) As Byte

        idNum = BitConverter.GetBytes(thisObjDelta.id.num_) 'unsigned long	num_;
        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 4)
        Array.Copy(idNum, 0, ObjDeltasTable, Tempcount, 4)
        Tempcount += 4

        idCreator = BitConverter.GetBytes(thisObjDelta.id.creator_) 'unsigned long	creator_;
        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 4)
        Array.Copy(idCreator, 0, ObjDeltasTable, Tempcount, 4)
        Tempcount += 4

        lastRepair = BitConverter.GetBytes(thisObjDelta.last_repair) 'unsigned long	lastRepair;
        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 4)
        Array.Copy(lastRepair, 0, ObjDeltasTable, Tempcount, 4)
        Tempcount += 4

        ' owner, supply, fuel and losses take offsets 12 to 15, in that fixed order.
        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 1)
        ObjDeltasTable(Tempcount) = thisObjDelta.owner 'unsigned char owner
        Tempcount += 1

        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 1)
        ObjDeltasTable(Tempcount) = thisObjDelta.supply 'unsigned char supply
        Tempcount += 1

        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 1)
        ObjDeltasTable(Tempcount) = thisObjDelta.fuel 'unsigned char fuel
        Tempcount += 1

        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 1)
        ObjDeltasTable(Tempcount) = thisObjDelta.losses 'unsigned char losses
        Tempcount += 1

        Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 1)
        ' numFstatus at offset 16 is both the stored count and the loop bound, so fStatus needs at
        ' least that many entries.
        ObjDeltasTable(Tempcount) = thisObjDelta.numFstatus 'unsigned char numfstatus
        Tempcount += 1

        ' A count of zero or less writes no status bytes, leaving the 17-byte fixed part.
        For l = 0 To thisObjDelta.numFstatus - 1
            Array.Resize(ObjDeltasTable, ObjDeltasTable.Length + 1)
            ObjDeltasTable(Tempcount) = thisObjDelta.fStatus(l) 'unsigned char fstatus[OBJ_FSTATUS_SIZE];
            Tempcount += 1
        Next l

        Return ObjDeltasTable
    End Function

    ''' <summary>
    ''' Extends the 31-byte CampaignBase header with 43 bytes of common unit fields, then
    ''' numWaypoints waypoint records. A unit with no waypoints is therefore 74 bytes. Each waypoint
    ''' holds a haves byte, three 2-byte grid coordinates, a 4-byte arrival time, three single bytes
    ''' and the flags, then optional target and departure data chosen by bits of haves. Version
    ''' controls the flags width and a trailing reserve.
    ''' </summary>
    Private Function Unit(ByVal thisUnit As Unit, ByVal Version As Integer) As Byte()
        ' The unit is passed where a CampaignBase is expected, so its type must be usable as one.
        ' The header array returned is the one this method keeps growing.
        Dim UnitTable() As Byte = CampaignBase(thisUnit, Version)
        ' Tempcount starts at the header length (31), so the first unit field lands right after
        ' campId.
        Dim Tempcount As Integer = UnitTable.Length
        Dim lastCheck(4), roster(4), unitFlags(4), name_id(2), reinforcement(2), numWaypoints(2), destx(2), destY(2) As Byte
        Dim targetIDNum(4), targetIDCreator(4), cargoNum(4), cargoCreator(4) As Byte

        ' last_check, roster and unit_flags take offsets 31 to 42 at 4 bytes each.
        lastCheck = BitConverter.GetBytes(thisUnit.last_check)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(lastCheck, 0, UnitTable, Tempcount, 4) 'unsigned long	last_check;
        Tempcount += 4

        roster = BitConverter.GetBytes(thisUnit.roster)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(roster, 0, UnitTable, Tempcount, 4) 'unsigned long	roster;
        Tempcount += 4

        ' dest_x and dest_y follow as 2-byte values at 43 and 45.
        unitFlags = BitConverter.GetBytes(thisUnit.unit_flags)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(unitFlags, 0, UnitTable, Tempcount, 4) '    unsigned long	unit_flags;
        Tempcount += 4

        destx = BitConverter.GetBytes(thisUnit.dest_x)
        Array.Resize(UnitTable, UnitTable.Length + 2)
        Array.Copy(destx, 0, UnitTable, Tempcount, 2) 'short		dest_x;
        Tempcount += 2

        destY = BitConverter.GetBytes(thisUnit.dest_y)
        Array.Resize(UnitTable, UnitTable.Length + 2)
        Array.Copy(destY, 0, UnitTable, Tempcount, 2) 'short		dest_y;
        Tempcount += 2

        ' The target ID fills 47 to 54 and the cargo ID 55 to 62, each num_ first and creator_
        ' second.
        targetIDNum = BitConverter.GetBytes(thisUnit.target_id.num_)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(targetIDNum, 0, UnitTable, Tempcount, 4) 'ULong num_
        Tempcount += 4

        targetIDCreator = BitConverter.GetBytes(thisUnit.target_id.creator_)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(targetIDCreator, 0, UnitTable, Tempcount, 4) 'ULong creator_
        Tempcount += 4

        cargoNum = BitConverter.GetBytes(thisUnit.cargo_id.num_)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(cargoNum, 0, UnitTable, Tempcount, 4) 'unsigned long, num			
        Tempcount += 4

        cargoCreator = BitConverter.GetBytes(thisUnit.cargo_id.creator_)
        Array.Resize(UnitTable, UnitTable.Length + 4)
        Array.Copy(cargoCreator, 0, UnitTable, Tempcount, 4) 'unsigned long, cargo
        Tempcount += 4

        ' moved, losses and tactic are single bytes at offsets 63, 64 and 65.
        Array.Resize(UnitTable, UnitTable.Length + 1)
        UnitTable(Tempcount) = thisUnit.moved 'unsigned char	moved;
        Tempcount += 1

        Array.Resize(UnitTable, UnitTable.Length + 1)
        UnitTable(Tempcount) = thisUnit.losses ' unsigned char	losses;		
        Tempcount += 1

        Array.Resize(UnitTable, UnitTable.Length + 1)
        UnitTable(Tempcount) = thisUnit.tactic 'unsigned char	tactic;		
        Tempcount += 1

        Dim CurrentWP(2) As Byte
        ' current_wp, name_id, reinforcement and numWaypoints are 2-byte values at offsets 66, 68,
        ' 70 and 72, which brings the fixed part to 74 bytes.
        CurrentWP = BitConverter.GetBytes(thisUnit.current_wp)
        Array.Resize(UnitTable, UnitTable.Length + 2)
        Array.Copy(CurrentWP, 0, UnitTable, Tempcount, 2) 'short	current_wp;
        Tempcount += 2

        name_id = BitConverter.GetBytes(thisUnit.name_id)
        Array.Resize(UnitTable, UnitTable.Length + 2)
        Array.Copy(name_id, 0, UnitTable, Tempcount, 2) 'short	name_id;
        Tempcount += 2

        reinforcement = BitConverter.GetBytes(thisUnit.reinforcement)
        Array.Resize(UnitTable, UnitTable.Length + 2)
        Array.Copy(reinforcement, 0, UnitTable, Tempcount, 2) 'short	reinforcement;
        Tempcount += 2

        ' numWaypoints is stored here and also bounds the waypoint loop, so the stored count
        ' always equals the number of waypoint records written.
        numWaypoints = BitConverter.GetBytes(thisUnit.numWaypoints)
        Array.Resize(UnitTable, UnitTable.Length + 2)
        Array.Copy(numWaypoints, 0, UnitTable, Tempcount, 2) 'short	numWaypoints;
        Tempcount += 2

        'waypoints
        Dim GridX(2), GridY(2), GridZ(2) As Byte
        ' The declared sizes do not matter: each buffer is replaced by a GetBytes result inside
        ' the loop. TargetIDnum and TargetIDcreator are the same variables as targetIDNum and
        ' targetIDCreator, because Visual Basic names ignore case.
        Dim Arrive, Flags, Depart As Byte()
        ReDim Arrive(4), Flags(4), TargetIDnum(4), TargetIDcreator(4), Depart(4)
        ' Writes numWaypoints records, so waypoints needs at least that many entries. A count of
        ' zero or less writes none.
        For i = 0 To thisUnit.numWaypoints - 1
            Array.Resize(UnitTable, UnitTable.Length + 1)
            ' haves comes first in each waypoint because its bits, tested below, decide which
            ' optional blocks follow.
            UnitTable(Tempcount) = thisUnit.waypoints(i).haves 'unsigned char haves;
            Tempcount += 1

            ' GridX, GridY and GridZ keep the leading two bytes of their converted values.
            GridX = BitConverter.GetBytes(thisUnit.waypoints(i).GridX)
            Array.Resize(UnitTable, UnitTable.Length + 2)
            Array.Copy(GridX, 0, UnitTable, Tempcount, 2) 'short x
            Tempcount += 2

            GridY = BitConverter.GetBytes(thisUnit.waypoints(i).GridY)
            Array.Resize(UnitTable, UnitTable.Length + 2)
            Array.Copy(GridY, 0, UnitTable, Tempcount, 2) 'short y
            Tempcount += 2

            GridZ = BitConverter.GetBytes(thisUnit.waypoints(i).GridZ)
            Array.Resize(UnitTable, UnitTable.Length + 2)
            Array.Copy(GridZ, 0, UnitTable, Tempcount, 2) 'short z
            Tempcount += 2

            ' The arrival time takes 4 bytes, then Action, RouteAction and Formation follow as
            ' single bytes.
            Arrive = BitConverter.GetBytes(thisUnit.waypoints(i).Arrive)
            Array.Resize(UnitTable, UnitTable.Length + 4)
            Array.Copy(Arrive, 0, UnitTable, Tempcount, 4) 'unsigned long arrive
            Tempcount += 4

            Array.Resize(UnitTable, UnitTable.Length + 1)
            UnitTable(Tempcount) = thisUnit.waypoints(i).Action  'unsigned char Action
            Tempcount += 1

            Array.Resize(UnitTable, UnitTable.Length + 1)
            UnitTable(Tempcount) = thisUnit.waypoints(i).RouteAction 'unsigned char RouteAction
            Tempcount += 1

            Array.Resize(UnitTable, UnitTable.Length + 1)
            UnitTable(Tempcount) = thisUnit.waypoints(i).Formation  'unsigned char Formation
            Tempcount += 1

            ' The flags width depends on Version: 2 bytes below 73, 4 bytes from 73 on. The 2-byte
            ' path keeps only the leading two bytes of the converted value.
            If Version < 73 Then
                Flags = BitConverter.GetBytes(thisUnit.waypoints(i).Flags)
                Array.Resize(UnitTable, UnitTable.Length + 2)
                Array.Copy(Flags, 0, UnitTable, Tempcount, 2) 'short	flags;
                Tempcount += 2
            Else
                ' The 4-byte copy needs GetBytes to return at least four bytes, so from Version 73
                ' on the Flags field must be 32-bit or wider, or Array.Copy throws
                ' ArgumentException.
                Flags = BitConverter.GetBytes(thisUnit.waypoints(i).Flags)
                Array.Resize(UnitTable, UnitTable.Length + 4)
                Array.Copy(Flags, 0, UnitTable, Tempcount, 4) 'flags;
                Tempcount += 4
            End If

            'target id
            If (thisUnit.waypoints(i).haves And 2) <> 0 Then
                ' The haves bit with value 2 adds 9 bytes: the target ID num_ and creator_
                ' followed by the target building byte. With haves = 3 both this block and the
                ' departure block are written, target first.
                TargetIDnum = BitConverter.GetBytes(thisUnit.waypoints(i).TargetID.num_)
                Array.Resize(UnitTable, UnitTable.Length + 4)
                Array.Copy(TargetIDnum, 0, UnitTable, Tempcount, 4) 'unsigned long TargetID num_
                Tempcount += 4

                TargetIDcreator = BitConverter.GetBytes(thisUnit.waypoints(i).TargetID.creator_)
                Array.Resize(UnitTable, UnitTable.Length + 4)
                Array.Copy(TargetIDcreator, 0, UnitTable, Tempcount, 4) 'unsigned long TargetID creator 	
                Tempcount += 4

                ' TargetBuilding is one byte and ends the target block.
                Array.Resize(UnitTable, UnitTable.Length + 1)
                UnitTable(Tempcount) = thisUnit.waypoints(i).TargetBuilding 'unsigned char Targetbuilding	
                Tempcount += 1
            End If

            ' The haves bit with value 1 adds the 4-byte departure time after any target block.
            If (thisUnit.waypoints(i).haves And 1) <> 0 Then
                Depart = BitConverter.GetBytes(thisUnit.waypoints(i).Depart)
                Array.Resize(UnitTable, UnitTable.Length + 4)
                Array.Copy(Depart, 0, UnitTable, Tempcount, 4) 'unsigned long Departtime	
                Tempcount += 4
            End If
            ' From Version 86 on every waypoint ends with 4 zero bytes. Version 86 with haves = 3
            ' gives 1+6+4+3+4+9+4+4 = 35 bytes; Version 72 with haves = 0 gives 1+6+4+3+2 = 16.
            If Version >= 86 Then
                Array.Resize(UnitTable, UnitTable.Length + 4)
                Tempcount += 4
            End If
        Next i
        Return UnitTable
    End Function

    ''' <summary>
    ''' Adds no bytes of its own. The air-unit layout is exactly the Unit layout, which Squadron,
    ''' Package and Flight then extend.
    ''' </summary>
    Private Function AirUnit(ByVal thisAirUnit As AirUnit, ByVal Version As Integer) As Byte()
        ' The air unit is passed where a Unit is expected, so the returned array is the full unit
        ' record including waypoints.
        Dim AirUnitTable() As Byte = Unit(thisAirUnit, Version)
        Return AirUnitTable
    End Function

    ''' <summary>
    ''' Appends squadron data after the unit bytes: fuel, specialty, one byte per stores entry, 10
    ''' bytes per pilot, 4 bytes per schedule entry, the airbase and hot-spot IDs, an extra ID only
    ''' for Versions 6 to 15, one byte per rating entry, six 2-byte totals and three closing bytes.
    ''' The lengths of stores, pilots, schedule and rating come from the arrays themselves, and no
    ''' count is written for any of them.
    ''' </summary>
    Public Function Squadron(ByVal thisSquadron As Squadron, ByVal Version As Integer) As Byte()
        ' Tempcount below starts at this unit record's length, so squadron fields follow the last
        ' waypoint byte.
        Dim SquadronTable() As Byte = AirUnit(thisSquadron, Version)
        Dim Tempcount As Integer = SquadronTable.Length
        Dim fuel(4) As Byte
        ' fuel takes 4 bytes and specialty one, directly after the unit record.
        fuel = BitConverter.GetBytes(thisSquadron.fuel)
        Array.Resize(SquadronTable, SquadronTable.Length + 4)

        Array.Copy(fuel, 0, SquadronTable, Tempcount, 4) 'float	fuel;
        Tempcount += 4

        Array.Resize(SquadronTable, SquadronTable.Length + 1)
        SquadronTable(Tempcount) = thisSquadron.specialty 'unsigned char		specialty;
        Tempcount += 1

        ' One byte per stores entry. An empty stores array writes nothing, and a Nothing array
        ' throws when its Length is read.
        For i = 0 To thisSquadron.stores.Length - 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.stores(i) 'unsigned char	stores
            Tempcount += 1
        Next i

        ' Each pilot record is 10 bytes: pilot_id (2), skill-and-rating, status, the four kill
        ' counts (1 each) and missions_flown (2). Twelve pilots add 120 bytes.
        For i = 0 To thisSquadron.pilots.Length - 1
            Dim pilotID(2) As Byte
            pilotID = BitConverter.GetBytes(thisSquadron.pilots(i).pilot_id)
            Array.Resize(SquadronTable, SquadronTable.Length + 2)
            Array.Copy(pilotID, 0, SquadronTable, Tempcount, 2) 'short pilot_id
            Tempcount += 2
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.pilots(i).pilot_skill_and_rating ' unsigned char	pilot_skill_and_rating;
            Tempcount += 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.pilots(i).pilot_status 'unsigned char    pilot_status;
            Tempcount += 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.pilots(i).aa_kills 'unsigned char	aa_kills;
            Tempcount += 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.pilots(i).ag_kills 'unsigned char	ag_kills;
            Tempcount += 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.pilots(i).as_kills 'unsigned char	as_kills;
            Tempcount += 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.pilots(i).an_kills 'unsigned char	an_kills;
            Tempcount += 1
            Dim missionsFlown(2) As Byte
            missionsFlown = BitConverter.GetBytes(thisSquadron.pilots(i).missions_flown)
            Array.Resize(SquadronTable, SquadronTable.Length + 2)
            Array.Copy(missionsFlown, 0, SquadronTable, Tempcount, 2) 'short missions_flown
            Tempcount += 2
        Next i

        ' Each schedule entry keeps the leading 4 bytes of its converted value.
        For i = 0 To thisSquadron.schedule.Length - 1
            Dim schedule(4) As Byte
            schedule = BitConverter.GetBytes(thisSquadron.schedule(i))
            Array.Resize(SquadronTable, SquadronTable.Length + 4)
            Array.Copy(schedule, 0, SquadronTable, Tempcount, 4) ' unsigned long schedule
            Tempcount += 4
        Next i

        ' The airbase ID and hot-spot ID follow as 8 bytes each, num_ first and creator_ second.
        Dim airbaseIDNum(4), airbaseIDCreator(4), hot_spotNum(4), hot_spotCreator(4), junkNum(4), junkCreator(4) As Byte
        airbaseIDNum = BitConverter.GetBytes(thisSquadron.airbase_id.num_)
        Array.Resize(SquadronTable, SquadronTable.Length + 4)
        Array.Copy(airbaseIDNum, 0, SquadronTable, Tempcount, 4) 'ULong num_
        Tempcount += 4

        airbaseIDCreator = BitConverter.GetBytes(thisSquadron.airbase_id.creator_)
        Array.Resize(SquadronTable, SquadronTable.Length + 4)
        Array.Copy(airbaseIDCreator, 0, SquadronTable, Tempcount, 4) 'ULong creator_
        Tempcount += 4

        hot_spotNum = BitConverter.GetBytes(thisSquadron.hot_spot.num_)
        Array.Resize(SquadronTable, SquadronTable.Length + 4)
        Array.Copy(hot_spotNum, 0, SquadronTable, Tempcount, 4) 'unsigned
        Tempcount += 4

        hot_spotCreator = BitConverter.GetBytes(thisSquadron.hot_spot.creator_)
        Array.Resize(SquadronTable, SquadronTable.Length + 4)
        Array.Copy(hot_spotCreator, 0, SquadronTable, Tempcount, 4) 'unsigned
        Tempcount += 4

        ' The junk ID pair is written only when Version is between 6 and 15 inclusive. Outside
        ' that range these 8 bytes are left out entirely, not zero-filled, so everything after
        ' them moves up by 8.
        If Version >= 6 AndAlso Version < 16 Then
            junkNum = BitConverter.GetBytes(thisSquadron.junk.num_)
            Array.Resize(SquadronTable, SquadronTable.Length + 4)
            Array.Copy(junkNum, 0, SquadronTable, Tempcount, 4) 'unsigned
            Tempcount += 4

            junkCreator = BitConverter.GetBytes(thisSquadron.junk.creator_)
            Array.Resize(SquadronTable, SquadronTable.Length + 4)
            Array.Copy(junkCreator, 0, SquadronTable, Tempcount, 4) 'unsigned
            Tempcount += 4
        End If

        ' One byte per rating entry, in array order.
        For i = 0 To thisSquadron.rating.Length - 1
            Array.Resize(SquadronTable, SquadronTable.Length + 1)
            SquadronTable(Tempcount) = thisSquadron.rating(i) ' char rating[NUM_PILOTS_SQUADRON];
            Tempcount += 1
        Next i

        ' Six 2-byte totals (12 bytes) follow: aa_kills, ag_kills, as_kills, an_kills,
        ' missions_flown and mission_score.
        Dim aaKIlls(2), agKIlls(2), asKIlls(2), anKIlls(2), misionsFlown(2), missionScore(2) As Byte
        aaKIlls = BitConverter.GetBytes(thisSquadron.aa_kills)
        Array.Resize(SquadronTable, SquadronTable.Length + 2)
        Array.Copy(aaKIlls, 0, SquadronTable, Tempcount, 2) 'aa_kills
        Tempcount += 2

        agKIlls = BitConverter.GetBytes(thisSquadron.ag_kills)
        Array.Resize(SquadronTable, SquadronTable.Length + 2)
        Array.Copy(agKIlls, 0, SquadronTable, Tempcount, 2) 'ag_kills
        Tempcount += 2

        asKIlls = BitConverter.GetBytes(thisSquadron.as_kills)
        Array.Resize(SquadronTable, SquadronTable.Length + 2)
        Array.Copy(asKIlls, 0, SquadronTable, Tempcount, 2) 'as_kills
        Tempcount += 2

        anKIlls = BitConverter.GetBytes(thisSquadron.an_kills)
        Array.Resize(SquadronTable, SquadronTable.Length + 2)
        Array.Copy(anKIlls, 0, SquadronTable, Tempcount, 2) 'an_kills
        Tempcount += 2

        misionsFlown = BitConverter.GetBytes(thisSquadron.missions_flown)
        Array.Resize(SquadronTable, SquadronTable.Length + 2)
        Array.Copy(misionsFlown, 0, SquadronTable, Tempcount, 2) 'missions_flown
        Tempcount += 2

        missionScore = BitConverter.GetBytes(thisSquadron.mission_score)
        Array.Resize(SquadronTable, SquadronTable.Length + 2)
        Array.Copy(missionScore, 0, SquadronTable, Tempcount, 2) 'mission_score
        Tempcount += 2

        ' total_losses, pilot_losses and squadron_patch close the record as single bytes.
        Array.Resize(SquadronTable, SquadronTable.Length + 1)
        SquadronTable(Tempcount) = thisSquadron.total_losses  ' unsigned char	total_losses;
        Tempcount += 1

        Array.Resize(SquadronTable, SquadronTable.Length + 1)
        SquadronTable(Tempcount) = thisSquadron.pilot_losses 'unsigned char	pilot_losses;
        Tempcount += 1

        Array.Resize(SquadronTable, SquadronTable.Length + 1)
        SquadronTable(Tempcount) = thisSquadron.squadron_patch  'unsigned char	squadron_patch;
        Tempcount += 1

        Return SquadronTable
    End Function

    ''' <summary>
    ''' Appends package data after the unit bytes: the element count and element IDs, five support
    ''' IDs and wait_cycles, followed by one of two layouts. A package whose unit_flags has the
    ''' U_FINAL bit set and whose wait_cycles is 0 gets the short form, with only request counters
    ''' and a compact mission request. Every other package gets the full form, with route points,
    ''' times, flags, ingress and egress waypoints and the complete mission request.
    ''' </summary>
    Public Function Package(ByVal thisPackage As Package, ByVal Version As Integer) As Byte()
        Dim PackageTable() As Byte = AirUnit(thisPackage, Version)
        Dim Tempcount As Integer = PackageTable.Length
        Dim id_Num(4), id_Creator(4) As Byte

        ' elements is stored as one byte and also bounds the loop below, so the stored count
        ' always matches the IDs written.
        Array.Resize(PackageTable, PackageTable.Length + 1)
        PackageTable(Tempcount) = thisPackage.elements 'uiChar	elements;
        Tempcount += 1

        ' Each element ID takes 8 bytes, num_ then creator_. element needs at least elements
        ' entries, and three elements add 24 bytes after the count.
        For i = 0 To thisPackage.elements - 1
            id_Num = BitConverter.GetBytes(thisPackage.element(i).num_) 'VU_ID_NUMBER	    id_;
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(id_Num, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            id_Creator = BitConverter.GetBytes(thisPackage.element(i).creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(id_Creator, 0, PackageTable, Tempcount, 4)
            Tempcount += 4
        Next i

        ' Five support IDs follow in fixed order (interceptor, awacs, jstar, ecm, tanker), 40
        ' bytes in all, whether or not each one is set.
        Dim idInterceptorNum(4), idInterceptorCreator(4), idAwacsNum(4), idAwacsCreator(4), idJstarNum(4), idJstarCreator(4) As Byte
        Dim idEcmNum(4), idEcmCreator(4), idTankerNum(4), idTankerCreator(4) As Byte
        idInterceptorNum = BitConverter.GetBytes(thisPackage.interceptor.num_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idInterceptorNum, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idInterceptorCreator = BitConverter.GetBytes(thisPackage.interceptor.creator_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idInterceptorCreator, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idAwacsNum = BitConverter.GetBytes(thisPackage.awacs.num_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idAwacsNum, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idAwacsCreator = BitConverter.GetBytes(thisPackage.awacs.creator_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idAwacsCreator, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idJstarNum = BitConverter.GetBytes(thisPackage.jstar.num_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idJstarNum, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idJstarCreator = BitConverter.GetBytes(thisPackage.jstar.creator_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idJstarCreator, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idEcmNum = BitConverter.GetBytes(thisPackage.ecm.num_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idEcmNum, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idEcmCreator = BitConverter.GetBytes(thisPackage.ecm.creator_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idEcmCreator, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idTankerNum = BitConverter.GetBytes(thisPackage.tanker.num_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idTankerNum, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        idTankerCreator = BitConverter.GetBytes(thisPackage.tanker.creator_)
        Array.Resize(PackageTable, PackageTable.Length + 4)
        Array.Copy(idTankerCreator, 0, PackageTable, Tempcount, 4)
        Tempcount += 4

        ' wait_cycles is always written. Whether it is zero, together with the U_FINAL bit,
        ' decides which layout follows, so a reader checks both.
        Array.Resize(PackageTable, PackageTable.Length + 1)
        PackageTable(Tempcount) = thisPackage.wait_cycles 'unsigned char	wait_cycles;
        Tempcount += 1

        ' And evaluates both operands here, and neither has side effects. Example: unit_flags =
        ' 1048576 with wait_cycles = 0 takes the short form; the same flags with wait_cycles = 2,
        ' or flags without bit 20, take the full form.
        If Final(thisPackage) And thisPackage.wait_cycles = 0 Then
            Dim requests(1), threatStats(1) As Byte
            ' The short form from Version 41 on is 31 bytes: requests 2, responses 2, four request
            ' bytes, requester and target IDs 16, tot 4, action_type 1 and priority 2. Versions 35
            ' to 40 drop priority, giving 29 bytes. Below 35 threat_stats adds 2 bytes while
            ' action_type and priority are left out, giving 30.
            requests = BitConverter.GetBytes(thisPackage.requests)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(requests, 0, PackageTable, Tempcount, 2) 'short requests
            Tempcount += 2

            ' threat_stats exists only below Version 35, in the short form and the full form
            ' alike.
            If Version < 35 Then
                threatStats = BitConverter.GetBytes(thisPackage.threat_stats)
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(threatStats, 0, PackageTable, Tempcount, 2) 'threat_stats
                Tempcount += 2
            End If

            Dim responses(1) As Byte
            ' responses always follows requests, or threat_stats when that is present.
            responses = BitConverter.GetBytes(thisPackage.responses)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(responses, 0, PackageTable, Tempcount, 2) 'responses
            Tempcount += 2

            ' The four request bytes come in the order mission, aircraft, context, roe_check. This
            ' differs from the full form, where they come after the numeric request fields.
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.mission 'unsigned char mission
            Tempcount += 1
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.aircraft 'unsigned char aircraft 
            Tempcount += 1
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.context 'unsigned char context 
            Tempcount += 1
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.roe_check 'unsigned char	roe_check
            Tempcount += 1

            ' The requester and target IDs are written num_ first, then tot as 4 bytes. The short
            ' form carries no secondary or package ID.
            Dim requesterIDNum(4), requesterIDCreator(4), targetIDNum(4), targetIDCreator(4), tot(4) As Byte
            requesterIDNum = BitConverter.GetBytes(thisPackage.mis_request.requesterID.num_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(requesterIDNum, 0, PackageTable, Tempcount, 4) 'VU_ID requesterID
            Tempcount += 4

            requesterIDCreator = BitConverter.GetBytes(thisPackage.mis_request.requesterID.creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(requesterIDCreator, 0, PackageTable, Tempcount, 4) 'VU_ID
            Tempcount += 4

            targetIDNum = BitConverter.GetBytes(thisPackage.mis_request.targetID.num_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(targetIDNum, 0, PackageTable, Tempcount, 4) 'VU_ID
            Tempcount += 4

            targetIDCreator = BitConverter.GetBytes(thisPackage.mis_request.targetID.creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(targetIDCreator, 0, PackageTable, Tempcount, 4) 'VU_ID
            Tempcount += 4

            tot = BitConverter.GetBytes(thisPackage.mis_request.tot)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(tot, 0, PackageTable, Tempcount, 4) 'long tot
            Tempcount += 4

            ' action_type is added only from Version 35, right after tot.
            If Version >= 35 Then
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.mis_request.action_type '  unsigned char	action_type
                Tempcount += 1
            End If

            ' priority is added only from Version 41 and ends the short form.
            If Version >= 41 Then
                Dim priority(1) As Byte
                priority = BitConverter.GetBytes(thisPackage.mis_request.priority)
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(priority, 0, PackageTable, Tempcount, 2) 'unsigned short priority
                Tempcount += 2
            End If
        Else
            ' The full form starts with flights, then wait_for and eight 2-byte route values (iax,
            ' iay, eax, eay, bpx, bpy, tpx, tpy), 16 bytes in total.
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.flights 'unsigned char	flights;
            Tempcount += 1

            ' None of these declared sizes takes effect; each name is reassigned to a GetBytes
            ' result before use.
            Dim waitFor(1), iax(1), iay(1), eax(1), eay(1), bpx(1), bpy(1), tpx(1), tpy(1), takeoff(1), tpTime(1), packageFlags(1), caps(1), requests(1), threatStats(1), responses(1) As Byte
            waitFor = BitConverter.GetBytes(thisPackage.wait_for)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(waitFor, 0, PackageTable, Tempcount, 2) 'short wait_for
            Tempcount += 2

            iax = BitConverter.GetBytes(thisPackage.iax)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(iax, 0, PackageTable, Tempcount, 2) 'short iax
            Tempcount += 2

            iay = BitConverter.GetBytes(thisPackage.iay)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(iay, 0, PackageTable, Tempcount, 2) 'short iay
            Tempcount += 2

            eax = BitConverter.GetBytes(thisPackage.eax)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(eax, 0, PackageTable, Tempcount, 2) 'short eax
            Tempcount += 2

            eay = BitConverter.GetBytes(thisPackage.eay)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(eay, 0, PackageTable, Tempcount, 2) 'short eay
            Tempcount += 2

            bpx = BitConverter.GetBytes(thisPackage.bpx)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(bpx, 0, PackageTable, Tempcount, 2) 'short bpx
            Tempcount += 2

            bpy = BitConverter.GetBytes(thisPackage.bpy)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(bpy, 0, PackageTable, Tempcount, 2) ' short bpy
            Tempcount += 2

            tpx = BitConverter.GetBytes(thisPackage.tpx)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(tpx, 0, PackageTable, Tempcount, 2) ' short tpx
            Tempcount += 2

            tpy = BitConverter.GetBytes(thisPackage.tpy)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(tpy, 0, PackageTable, Tempcount, 2) ' short tpy
            Tempcount += 2

            ' takeoff, tp_time and package_flags take 4 bytes each, then caps and requests take 2
            ' each.
            takeoff = BitConverter.GetBytes(thisPackage.takeoff)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(takeoff, 0, PackageTable, Tempcount, 4) ' long	takeoff
            Tempcount += 4

            tpTime = BitConverter.GetBytes(thisPackage.tp_time)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(tpTime, 0, PackageTable, Tempcount, 4) '	long	tp_time;
            Tempcount += 4

            packageFlags = BitConverter.GetBytes(thisPackage.package_flags)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(packageFlags, 0, PackageTable, Tempcount, 4) '	unsigned long package_flags;
            Tempcount += 4

            ' caps is reused below for the mission request's caps, after this value has been
            ' written.
            caps = BitConverter.GetBytes(thisPackage.caps)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(caps, 0, PackageTable, Tempcount, 2) 'short caps
            Tempcount += 2

            ' requests, the optional threat_stats (below 35) and responses follow in the same
            ' order as in the short form.
            requests = BitConverter.GetBytes(thisPackage.requests)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(requests, 0, PackageTable, Tempcount, 2) 'short requests
            Tempcount += 2

            If Version < 35 Then
                threatStats = BitConverter.GetBytes(thisPackage.threat_stats)
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(threatStats, 0, PackageTable, Tempcount, 2) ' threat_stats
                Tempcount += 2
            End If

            responses = BitConverter.GetBytes(thisPackage.responses)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(responses, 0, PackageTable, Tempcount, 2) ' responses
            Tempcount += 2

            ' The ingress count is stored as a byte and also bounds the ingress loop, so
            ' ingress_waypoints needs at least that many entries.
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.num_ingress_waypoints ' unsigned char	num_ingress_waypoints;
            Tempcount += 1

            'Waypoints
            Dim GridX(2), GridY(2), GridZ(2) As Byte
            Dim Arrive, Flags, TargetIDnum, TargetIDcreator, Depart As Byte()
            ReDim Arrive(4), Flags(4), TargetIDnum(4), TargetIDcreator(4), Depart(4)
            ' Ingress waypoints use the same layout as Unit waypoints, including the haves bits
            ' and the Version 73 and 86 rules. CInt keeps the bound an Integer, so a count of 0
            ' gives 0 To -1 and no iterations.
            For i = 0 To CInt(thisPackage.num_ingress_waypoints) - 1
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.ingress_waypoints(i).haves 'unsigned char haves;
                Tempcount += 1

                ' The grid values go through CInt first, so GetBytes returns 4 bytes and the
                ' leading two (the low half on little-endian machines) are kept. A coordinate
                ' outside -32768 to 32767 is stored as those two bytes only.
                GridX = BitConverter.GetBytes(CInt(thisPackage.ingress_waypoints(i).GridX))
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(GridX, 0, PackageTable, Tempcount, 2) 'short x
                Tempcount += 2

                GridY = BitConverter.GetBytes(CInt(thisPackage.ingress_waypoints(i).GridY))
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(GridY, 0, PackageTable, Tempcount, 2) 'short y
                Tempcount += 2

                GridZ = BitConverter.GetBytes(CInt(thisPackage.ingress_waypoints(i).GridZ))
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(GridZ, 0, PackageTable, Tempcount, 2) 'short z
                Tempcount += 2

                ' Arrive through CInt always converts to 4 bytes. CInt throws OverflowException
                ' for a value outside the Integer range.
                Arrive = BitConverter.GetBytes(CInt(thisPackage.ingress_waypoints(i).Arrive))
                Array.Resize(PackageTable, PackageTable.Length + 4)
                Array.Copy(Arrive, 0, PackageTable, Tempcount, 4) 'unsigned long arrive
                Tempcount += 4

                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.ingress_waypoints(i).Action  'unsigned char Action
                Tempcount += 1

                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.ingress_waypoints(i).RouteAction  'unsigned char RouteAction
                Tempcount += 1

                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.ingress_waypoints(i).Formation  'unsigned char Formation
                Tempcount += 1

                ' Below Version 73 the flags go through CInt and keep 2 bytes. From 73 on the raw
                ' field is converted and must yield at least 4 bytes for the 4-byte copy.
                If Version < 73 Then
                    Flags = BitConverter.GetBytes(CInt(thisPackage.ingress_waypoints(i).Flags))
                    Array.Resize(PackageTable, PackageTable.Length + 2)
                    Array.Copy(Flags, 0, PackageTable, Tempcount, 2) 'short	flags;
                    Tempcount += 2
                Else
                    Flags = BitConverter.GetBytes(thisPackage.ingress_waypoints(i).Flags)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(Flags, 0, PackageTable, Tempcount, 4) 'flags;
                    Tempcount += 4
                End If

                'target id
                If (thisPackage.ingress_waypoints(i).haves And 2) <> 0 Then
                    ' The haves bit with value 2 adds the 9-byte target block, exactly as in Unit.
                    TargetIDnum = BitConverter.GetBytes(thisPackage.ingress_waypoints(i).TargetID.num_)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(TargetIDnum, 0, PackageTable, Tempcount, 4) 'unsigned long TargetID num_
                    Tempcount += 4

                    TargetIDcreator = BitConverter.GetBytes(thisPackage.ingress_waypoints(i).TargetID.creator_)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(TargetIDcreator, 0, PackageTable, Tempcount, 4) 'unsigned long TargetID creator 	
                    Tempcount += 4

                    Array.Resize(PackageTable, PackageTable.Length + 1)
                    PackageTable(Tempcount) = thisPackage.ingress_waypoints(i).TargetBuilding 'unsigned char Targetbuilding	
                    Tempcount += 1
                End If

                ' The haves bit with value 1 adds the 4-byte departure time.
                If (thisPackage.ingress_waypoints(i).haves And 1) <> 0 Then
                    Depart = BitConverter.GetBytes(thisPackage.ingress_waypoints(i).Depart)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(Depart, 0, PackageTable, Tempcount, 4) 'unsigned long Departtime	
                    Tempcount += 4
                End If

                ' From Version 86 on, 4 zero bytes end each ingress waypoint, matching Unit
                ' waypoints.
                If Version >= 86 Then
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Tempcount += 4
                End If

            Next i

            ' The egress count follows the last ingress waypoint, so its offset depends on every
            ' ingress record's optional blocks.
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.num_egress_waypoints ' unsigned char	num_egress_waypoints;
            Tempcount += 1

            ' Egress waypoints repeat the ingress layout and rules exactly, read from
            ' egress_waypoints, which needs num_egress_waypoints entries.
            For i = 0 To CInt(thisPackage.num_egress_waypoints) - 1
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.egress_waypoints(i).haves 'unsigned char haves;
                Tempcount += 1

                GridX = BitConverter.GetBytes(CInt(thisPackage.egress_waypoints(i).GridX))
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(GridX, 0, PackageTable, Tempcount, 2) 'short x
                Tempcount += 2

                GridY = BitConverter.GetBytes(CInt(thisPackage.egress_waypoints(i).GridY))
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(GridY, 0, PackageTable, Tempcount, 2) 'short y
                Tempcount += 2

                GridZ = BitConverter.GetBytes(CInt(thisPackage.egress_waypoints(i).GridZ))
                Array.Resize(PackageTable, PackageTable.Length + 2)
                Array.Copy(GridZ, 0, PackageTable, Tempcount, 2) 'short z
                Tempcount += 2

                Arrive = BitConverter.GetBytes(CInt(thisPackage.egress_waypoints(i).Arrive))
                Array.Resize(PackageTable, PackageTable.Length + 4)
                Array.Copy(Arrive, 0, PackageTable, Tempcount, 4) 'unsigned long arrive
                Tempcount += 4

                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.egress_waypoints(i).Action  'unsigned char Action
                Tempcount += 1

                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.egress_waypoints(i).RouteAction  'unsigned char RouteAction
                Tempcount += 1

                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.egress_waypoints(i).Formation  'unsigned char Formation
                Tempcount += 1

                If Version < 73 Then
                    Flags = BitConverter.GetBytes(CInt(thisPackage.egress_waypoints(i).Flags))
                    Array.Resize(PackageTable, PackageTable.Length + 2)
                    Array.Copy(Flags, 0, PackageTable, Tempcount, 2) 'short	flags;
                    Tempcount += 2
                Else
                    Flags = BitConverter.GetBytes(thisPackage.egress_waypoints(i).Flags)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(Flags, 0, PackageTable, Tempcount, 4) 'flags;
                    Tempcount += 4
                End If

                'target id
                If (thisPackage.egress_waypoints(i).haves And 2) <> 0 Then
                    TargetIDnum = BitConverter.GetBytes(thisPackage.egress_waypoints(i).TargetID.num_)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(TargetIDnum, 0, PackageTable, Tempcount, 4) 'unsigned long TargetID num_
                    Tempcount += 4

                    TargetIDcreator = BitConverter.GetBytes(thisPackage.egress_waypoints(i).TargetID.creator_)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(TargetIDcreator, 0, PackageTable, Tempcount, 4) 'unsigned long TargetID creator 	
                    Tempcount += 4

                    Array.Resize(PackageTable, PackageTable.Length + 1)
                    PackageTable(Tempcount) = thisPackage.egress_waypoints(i).TargetBuilding 'unsigned char Targetbuilding	
                    Tempcount += 1
                End If

                If (thisPackage.egress_waypoints(i).haves And 1) <> 0 Then
                    Depart = BitConverter.GetBytes(thisPackage.egress_waypoints(i).Depart)
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Array.Copy(Depart, 0, PackageTable, Tempcount, 4) 'unsigned long Departtime	
                    Tempcount += 4
                End If

                If Version >= 86 Then
                    Array.Resize(PackageTable, PackageTable.Length + 4)
                    Tempcount += 4
                End If
            Next i

            ' The full mission request is 64 bytes below Version 35 and 76 from 35 on. It holds
            ' four IDs (requester, target, secondary, package; 32 bytes), who and vs, 2 zero
            ' bytes, tot, tx and ty, flags, caps, target_num, speed, match_strength and priority,
            ' then six single bytes, plus a 12-byte tail from 35. The field order matches the one
            ' AirTaskingMananger writes for each stored request.
            Dim missionRequestIDNum(4), missionRequestIDCreator(4), missionRequestTargetIDNum(4), missionRequestTargetIDCreator(4), missionRequestsecondaryIDNum(4), missionRequestsecondaryIDCreator(4) As Byte
            Dim missionRequestpakIDNum(4), missionRequestpakIDCreator(4), tX(2), tY(2), missionRequestFlags(4), target_num(2), speed(2), match_strength(2) As Byte
            Dim tot(4), priority(2) As Byte
            missionRequestIDNum = BitConverter.GetBytes(thisPackage.mis_request.requesterID.num_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestIDNum, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestIDCreator = BitConverter.GetBytes(thisPackage.mis_request.requesterID.creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestIDCreator, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestTargetIDNum = BitConverter.GetBytes(thisPackage.mis_request.targetID.num_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestTargetIDNum, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestTargetIDCreator = BitConverter.GetBytes(thisPackage.mis_request.targetID.creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestTargetIDCreator, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestsecondaryIDNum = BitConverter.GetBytes(thisPackage.mis_request.secondaryID.num_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestsecondaryIDNum, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestsecondaryIDCreator = BitConverter.GetBytes(thisPackage.mis_request.secondaryID.creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestsecondaryIDCreator, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestpakIDNum = BitConverter.GetBytes(thisPackage.mis_request.pakID.num_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestpakIDNum, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            missionRequestpakIDCreator = BitConverter.GetBytes(thisPackage.mis_request.pakID.creator_)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestpakIDCreator, 0, PackageTable, Tempcount, 4)
            Tempcount += 4

            ' who and vs are single bytes at offsets 32 and 33 of the request.
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.who 'team 
            Tempcount += 1

            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.vs 'team 
            Tempcount += 1

            ' Two zero bytes between vs and tot; only Tempcount moves, so tot starts at offset 36
            ' of the request.
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Tempcount += 2 '2 Bytes Dummy
            ' tot is 4 bytes, tx and ty 2 each, and flags 4, filling request offsets 36 to 47.
            tot = BitConverter.GetBytes(thisPackage.mis_request.tot)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(tot, 0, PackageTable, Tempcount, 4)
            Tempcount += 4
            tX = BitConverter.GetBytes(thisPackage.mis_request.tx)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(tX, 0, PackageTable, Tempcount, 2)
            Tempcount += 2
            tY = BitConverter.GetBytes(thisPackage.mis_request.ty)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(tY, 0, PackageTable, Tempcount, 2)
            Tempcount += 2
            missionRequestFlags = BitConverter.GetBytes(thisPackage.mis_request.flags)
            Array.Resize(PackageTable, PackageTable.Length + 4)
            Array.Copy(missionRequestFlags, 0, PackageTable, Tempcount, 4)
            Tempcount += 4
            ' caps here comes from the mission request, written into the same buffer used earlier
            ' for the package's caps.
            caps = BitConverter.GetBytes(thisPackage.mis_request.caps)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(caps, 0, PackageTable, Tempcount, 2)
            Tempcount += 2
            ' target_num goes through CInt, so GetBytes returns 4 bytes and only the leading two
            ' are kept.
            target_num = BitConverter.GetBytes(CInt(thisPackage.mis_request.target_num))
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(target_num, 0, PackageTable, Tempcount, 2)
            Tempcount += 2
            speed = BitConverter.GetBytes(thisPackage.mis_request.speed)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(speed, 0, PackageTable, Tempcount, 2)
            Tempcount += 2
            match_strength = BitConverter.GetBytes(thisPackage.mis_request.match_strength)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(match_strength, 0, PackageTable, Tempcount, 2)
            Tempcount += 2
            priority = BitConverter.GetBytes(thisPackage.mis_request.priority)
            Array.Resize(PackageTable, PackageTable.Length + 2)
            Array.Copy(priority, 0, PackageTable, Tempcount, 2)
            Tempcount += 2

            ' Six single bytes follow priority: tot_type, action_type, mission, aircraft, context
            ' and roe_check. Below Version 35 the request ends here at 64 bytes.
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.tot_type 'unsigned char tot_type
            Tempcount += 1

            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.action_type 'unsigned char action_type
            Tempcount += 1

            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.mission 'unsigned char mission
            Tempcount += 1
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.aircraft 'unsigned char aircraft 
            Tempcount += 1
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.context 'unsigned char context 
            Tempcount += 1
            Array.Resize(PackageTable, PackageTable.Length + 1)
            PackageTable(Tempcount) = thisPackage.mis_request.roe_check 'unsigned char	roe_check
            Tempcount += 1

            ' From Version 35 a 12-byte tail follows: delayed, start_block, final_block, four slot
            ' bytes, min_to, max_to and 3 zero padding bytes.
            If Version >= 35 Then
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.mis_request.delayed 'unsigned char delayed 
                Tempcount += 1
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.mis_request.start_block 'unsigned char start_block
                Tempcount += 1
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.mis_request.final_block 'unsigned char final_block 
                Tempcount += 1
                ' Always four slots, so slots needs at least four entries.
                For i = 0 To 3
                    Array.Resize(PackageTable, PackageTable.Length + 1)
                    PackageTable(Tempcount) = thisPackage.mis_request.slots(i) 'unsigned char slots[NUM_AC_SLOTS];
                    Tempcount += 1
                Next i
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.mis_request.min_to 'unsigned char min_to 
                Tempcount += 1
                Array.Resize(PackageTable, PackageTable.Length + 1)
                PackageTable(Tempcount) = thisPackage.mis_request.max_to 'unsigned char max_to 
                Tempcount += 1
                ' Three zero padding bytes end the request at 76 bytes; only Tempcount moves.
                Array.Resize(PackageTable, PackageTable.Length + 3)
                Tempcount += 3 '3 Bytes Padding
            End If
        End If
        Return PackageTable
    End Function

    ''' <summary>
    ''' Default property taking a package. It returns True when bit 20 (U_FINAL) of unit_flags is
    ''' set. Package uses it to pick the short layout.
    ''' </summary>
    Protected Default ReadOnly Property Final(ByVal thisPackage As Package) As Boolean
        Get
            ' The masked value is either 0 or 1048576, which is never negative, so the comparison
            ' with 0 works as a plain bit test.
            Return (thisPackage.unit_flags And U_FINAL) > 0
        End Get
    End Property

    ''' <summary>
    ''' Appends flight data after the unit bytes: six 4-byte values and mission_target, an optional
    ''' 6-byte reserve, the loadouts, mission bytes, package, squadron and requester IDs, four
    ''' 4-entry arrays, callsign bytes and version-gated reserves. Gates at Version above 65, below
    ''' 14, 73 and up, and 83 and up change the length. For Version 86 with one loadout the flight
    ''' part is 26+6+1+48+7+24+16+3+4+244 = 379 bytes.
    ''' </summary>
    Public Function Flight(ByVal thisFlight As Flight, ByVal Version As Integer) As Byte()
        Dim FlightTable() As Byte = AirUnit(thisFlight, Version)
        Dim Tempcount As Integer = FlightTable.Length
        ' These buffer sizes are replaced by GetBytes results; only the copy counts fix the field
        ' widths.
        Dim z(4), fuelBurnt(4), lastMove(4), lastCombat(4), targetTime(4), missionOverTime(4), missionTarget(2) As Byte
        Dim packageNum(4), packageCreator(4) As Byte
        Dim squadronNum(4), squadronCreator(4), requesterNum(4), requesterCreator(4) As Byte

        Dim tempload16() As Byte
        Dim i, j As Integer

        z = BitConverter.GetBytes(thisFlight.z)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(z, 0, FlightTable, Tempcount, 4) ' float			z;
        Tempcount += 4

        fuelBurnt = BitConverter.GetBytes(thisFlight.fuel_burnt)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(fuelBurnt, 0, FlightTable, Tempcount, 4) ' float			fuel_burnt;
        Tempcount += 4

        lastMove = BitConverter.GetBytes(thisFlight.last_move)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(lastMove, 0, FlightTable, Tempcount, 4) ' float			last_move;
        Tempcount += 4

        lastCombat = BitConverter.GetBytes(thisFlight.last_combat)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(lastCombat, 0, FlightTable, Tempcount, 4) ' float			last_combat;
        Tempcount += 4

        targetTime = BitConverter.GetBytes(thisFlight.time_on_target)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(targetTime, 0, FlightTable, Tempcount, 4) ' long			time_on_target
        Tempcount += 4

        missionOverTime = BitConverter.GetBytes(thisFlight.mission_over_time)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(missionOverTime, 0, FlightTable, Tempcount, 4) ' long				mission_over_time;
        Tempcount += 4

        missionTarget = BitConverter.GetBytes(thisFlight.mission_target)
        Array.Resize(FlightTable, FlightTable.Length + 2)
        Array.Copy(missionTarget, 0, FlightTable, Tempcount, 2) ' short				mission_target;
        Tempcount += 2

        ' From Version 83 on, 6 zero bytes follow mission_target. Earlier versions go straight on
        ' to the loadout count.
        If Version >= 83 Then
            Array.Resize(FlightTable, FlightTable.Length + 6)
            Tempcount += 6
        End If

        ' loadouts is stored as a byte and bounds the loop below, so loadout needs at least that
        ' many entries.
        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.loadouts 'unsigned char			loadouts;
        Tempcount += 1

        ' Each loadout holds 16 weapon IDs then 16 counts. That is 48 bytes from Version 73 on,
        ' with 2-byte IDs, and 32 bytes before, with 1-byte IDs. Version 86 with 2 loadouts adds
        ' 96 bytes after the count byte. WeaponID and WeaponCount each need at least 16 entries.
        For i = 0 To CInt(thisFlight.loadouts) - 1
            For j = 0 To 15
                If Version >= 73 Then
                    ReDim tempload16(2)
                    ' From Version 73 each weapon ID keeps the leading 2 bytes of its converted
                    ' value.
                    tempload16 = BitConverter.GetBytes(thisFlight.loadout(i).WeaponID(j))
                    Array.Resize(FlightTable, FlightTable.Length + 2)
                    Array.Copy(tempload16, 0, FlightTable, Tempcount, 2) '[MAX_WEAPCAT] 								
                    Tempcount += 2
                Else
                    Array.Resize(FlightTable, FlightTable.Length + 1)
                    ' Before Version 73 each ID is narrowed with CByte, which throws
                    ' OverflowException for a value outside 0 to 255.
                    FlightTable(Tempcount) = CByte(thisFlight.loadout(i).WeaponID(j)) '[MAX_WEAPCAT] 								
                    Tempcount += 1
                End If
            Next j
            For j = 0 To 15
                Array.Resize(FlightTable, FlightTable.Length + 1)
                FlightTable(Tempcount) = thisFlight.loadout(i).WeaponCount(j) '[MAX_WEAPCAT] 								
                Tempcount += 1
            Next j
        Next i

        ' mission is always present. old_mission is added only above Version 65, between mission
        ' and last_direction.
        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.mission 'unsigned char	mission;	
        Tempcount += 1

        ' The condition is strictly greater than 65, so Version 65 itself leaves old_mission out.
        If Version > 65 Then
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.old_mission 'unsigned char	old_mission;	
            Tempcount += 1
        End If

        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.last_direction 'unsigned char	last_direction;	
        Tempcount += 1

        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.priority 'unsigned char				priority;
        Tempcount += 1

        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.mission_id 'unsigned char				mission_id
        Tempcount += 1

        ' The dummy byte exists only below Version 14, between mission_id and eval_flags.
        If Version < 14 Then
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.dummy 'unsigned char				dummy, for BMS 4.0 TestRelease 1
            Tempcount += 1
        End If

        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.eval_flags 'unsigned char				eval_flags
        Tempcount += 1

        ' mission_context, like old_mission and the requester ID, appears only above Version 65.
        If Version > 65 Then
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.mission_context 'unsigned char				mission_context
            Tempcount += 1
        End If

        ' The package ID and squadron ID are always written, 8 bytes each, num_ first.
        packageNum = BitConverter.GetBytes(thisFlight.package.num_)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(packageNum, 0, FlightTable, Tempcount, 4) ' VU_ID
        Tempcount += 4

        packageCreator = BitConverter.GetBytes(thisFlight.package.creator_)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(packageCreator, 0, FlightTable, Tempcount, 4) ' VU_ID						
        Tempcount += 4

        squadronNum = BitConverter.GetBytes(thisFlight.squadron.num_)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(squadronNum, 0, FlightTable, Tempcount, 4) ' VU_ID
        Tempcount += 4
        squadronCreator = BitConverter.GetBytes(thisFlight.squadron.creator_)
        Array.Resize(FlightTable, FlightTable.Length + 4)
        Array.Copy(squadronCreator, 0, FlightTable, Tempcount, 4) ' VU_ID						
        Tempcount += 4

        ' The requester ID adds 8 bytes only above Version 65, so Versions 65 and below lose 10
        ' bytes in total from the three gated fields.
        If Version > 65 Then
            requesterNum = BitConverter.GetBytes(thisFlight.requester.num_)
            Array.Resize(FlightTable, FlightTable.Length + 4)
            Array.Copy(requesterNum, 0, FlightTable, Tempcount, 4) 'VU_ID	
            Tempcount += 4

            requesterCreator = BitConverter.GetBytes(thisFlight.requester.creator_)
            Array.Resize(FlightTable, FlightTable.Length + 4)
            Array.Copy(requesterCreator, 0, FlightTable, Tempcount, 4) 'VU_ID						
            Tempcount += 4
        End If

        ' Four entries each from slots, pilots, plane_stats and player_slots, 16 bytes in all.
        ' Each array needs at least four elements.
        For j = 0 To 3
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.slots(j) 'unsigned char			slots[SLOTS_PER_FLIGHT];
            Tempcount += 1
        Next j

        For i = 0 To 3
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.pilots(i) 'unsigned char	pilots[SLOTS_PER_FLIGHT];
            Tempcount += 1
        Next i

        For j = 0 To 3
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.plane_stats(j) 'PlaneStatus			plane_stats[SLOTS_PER_FLIGHT];
            Tempcount += 1
        Next j
        For j = 0 To 3
            Array.Resize(FlightTable, FlightTable.Length + 1)
            FlightTable(Tempcount) = thisFlight.player_slots(j) 'unsigned char			player_slots[SLOTS_PER_FLIGHT];
            Tempcount += 1
        Next j

        ' last_player_slot, callsign_id and callsign_num are single bytes that follow the
        ' four-slot arrays.
        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.last_player_slot 'unsigned char			last_player_slot;	
        Tempcount += 1

        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.callsign_id 'unsigned char			callsign_id;	
        Tempcount += 1

        Array.Resize(FlightTable, FlightTable.Length + 1)
        FlightTable(Tempcount) = thisFlight.callsign_num 'unsigned char			callsign_num;	
        Tempcount += 1

        ' From Version 73 on, 4 zero bytes follow callsign_num.
        If Version >= 73 Then
            Array.Resize(FlightTable, FlightTable.Length + 4)
            Tempcount += 4
        End If

        ' From Version 83 on, another 244 zero bytes follow, so flights at 83 and later end with
        ' 248 zero bytes.
        If Version >= 83 Then
            Array.Resize(FlightTable, FlightTable.Length + 244)
            Tempcount += 244
        End If

        Return FlightTable
    End Function

    ''' <summary>
    ''' Adds 11 bytes after the unit bytes: orders (1), division (2) and the aobj ID (8, num_ then
    ''' creator_). Battalion and Brigade build on this result.
    ''' </summary>
    Private Function GroundUnit(ByVal thisGoundUnit As GroundUnit, ByVal Version As Integer) As Byte()
        Dim GroundUnitTable() As Byte = Unit(thisGoundUnit, Version)
        Dim TempCount As Integer = GroundUnitTable.Length
        Dim Division(2) As Byte


        ' orders is the first byte after the last waypoint of the unit record.
        Array.Resize(GroundUnitTable, GroundUnitTable.Length + 1)
        GroundUnitTable(TempCount) = thisGoundUnit.orders 'unsigned char				orders;
        TempCount += 1

        Division = BitConverter.GetBytes(thisGoundUnit.division)
        Array.Resize(GroundUnitTable, GroundUnitTable.Length + 2)
        Array.Copy(Division, 0, GroundUnitTable, TempCount, 2) 'short		division;
        TempCount += 2

        ' The aobj ID closes the ground-unit part, so subclass data starts 11 bytes after the unit
        ' record.
        Dim aobjNum(4), aobjCreator(4) As Byte
        aobjNum = BitConverter.GetBytes(thisGoundUnit.aobj.num_)
        Array.Resize(GroundUnitTable, GroundUnitTable.Length + 4)
        Array.Copy(aobjNum, 0, GroundUnitTable, TempCount, 4) 'VU_ID aobj;
        TempCount += 4

        aobjCreator = BitConverter.GetBytes(thisGoundUnit.aobj.creator_)
        Array.Resize(GroundUnitTable, GroundUnitTable.Length + 4)
        Array.Copy(aobjCreator, 0, GroundUnitTable, TempCount, 4) 'VU_ID aobj;
        TempCount += 4

        Return GroundUnitTable
    End Function

    ''' <summary>
    ''' Appends battalion data after the ground-unit bytes: 30 bytes for Versions 15 to 82, one more
    ''' below 15 for the dummy byte, and from Version 83 an extraAF byte only when position is above
    ''' 0. Version 86 with position 2 therefore gives 31 bytes.
    ''' </summary>
    Public Function Battalion(ByVal thisBattalion As Battalion, ByVal Version As Integer) As Byte()
        Dim BattalionTable() As Byte = GroundUnit(thisBattalion, Version)
        Dim TempCount As Integer = BattalionTable.Length
        Dim lastMove(4), lastCombat(4), parent_idNum(4), parent_idCreator(4), lastObjNum(4), lastObjCreator(4) As Byte

        ' last_move and last_combat take 4 bytes each, then the parent ID and last objective ID
        ' take 8 bytes each, num_ first.
        lastMove = BitConverter.GetBytes(thisBattalion.last_move)
        Array.Resize(BattalionTable, BattalionTable.Length + 4)
        Array.Copy(lastMove, 0, BattalionTable, TempCount, 4) 'long			last_move;	
        TempCount += 4

        lastCombat = BitConverter.GetBytes(thisBattalion.last_combat)
        Array.Resize(BattalionTable, BattalionTable.Length + 4)
        Array.Copy(lastCombat, 0, BattalionTable, TempCount, 4) 'long			last_combat;	
        TempCount += 4

        ' The parent ID comes before the last objective ID; both follow the two timers.
        parent_idNum = BitConverter.GetBytes(thisBattalion.parent_id.num_)
        Array.Resize(BattalionTable, BattalionTable.Length + 4)
        Array.Copy(parent_idNum, 0, BattalionTable, TempCount, 4) 'unsigned long num_
        TempCount += 4

        parent_idCreator = BitConverter.GetBytes(thisBattalion.parent_id.creator_)
        Array.Resize(BattalionTable, BattalionTable.Length + 4)
        Array.Copy(parent_idCreator, 0, BattalionTable, TempCount, 4) 'unsigned long creator_
        TempCount += 4

        lastObjNum = BitConverter.GetBytes(thisBattalion.last_obj.num_)
        Array.Resize(BattalionTable, BattalionTable.Length + 4)
        Array.Copy(lastObjNum, 0, BattalionTable, TempCount, 4) 'unsigned long num_
        TempCount += 4

        lastObjCreator = BitConverter.GetBytes(thisBattalion.last_obj.creator_)
        Array.Resize(BattalionTable, BattalionTable.Length + 4)
        Array.Copy(lastObjCreator, 0, BattalionTable, TempCount, 4) 'unsigned long creator_
        TempCount += 4

        ' supply, fatigue, morale, heading and final_heading are five single bytes in this order.
        Array.Resize(BattalionTable, BattalionTable.Length + 1)
        BattalionTable(TempCount) = thisBattalion.supply 'unsigned char		supply;
        TempCount += 1

        Array.Resize(BattalionTable, BattalionTable.Length + 1)
        BattalionTable(TempCount) = thisBattalion.fatigue 'unsigned char	fatigue
        TempCount += 1

        Array.Resize(BattalionTable, BattalionTable.Length + 1)
        BattalionTable(TempCount) = thisBattalion.morale 'unsigned char		morale ;
        TempCount += 1

        Array.Resize(BattalionTable, BattalionTable.Length + 1)
        BattalionTable(TempCount) = thisBattalion.heading 'unsigned char		heading;	// 0-7 heading (gun pointing direction, or heading
        TempCount += 1

        Array.Resize(BattalionTable, BattalionTable.Length + 1)
        BattalionTable(TempCount) = thisBattalion.final_heading 'unsigned char		final_heading;
        TempCount += 1

        ' The dummy byte is present only below Version 15, between final_heading and position.
        If Version < 15 Then
            Array.Resize(BattalionTable, BattalionTable.Length + 1)
            BattalionTable(TempCount) = thisBattalion.dummy 'unsigned char		dummy;		// Currently for BMS 4.0 TestRelease 1
            TempCount += 1
        End If

        ' position is always written, and from Version 83 its value also decides whether one more
        ' byte follows.
        Array.Resize(BattalionTable, BattalionTable.Length + 1)
        BattalionTable(TempCount) = thisBattalion.position 'unsigned char		position;	// index to knob in column knobPositions[] (see below)
        TempCount += 1

        ' From Version 83 extraAF is written only when position is above 0. With position 0 the
        ' record ends here, so a reader has to check the position value just written.
        If Version >= 83 Then
            If thisBattalion.position > 0 Then
                Array.Resize(BattalionTable, BattalionTable.Length + 1)
                BattalionTable(TempCount) = thisBattalion.extraAF
                TempCount += 1
            End If
        End If

        Return BattalionTable
    End Function

    ''' <summary>
    ''' Appends the element count and then 8 bytes per element ID, num_ then creator_. Three
    ''' elements add 1 + 24 = 25 bytes after the ground-unit part.
    ''' </summary>
    Public Function Brigade(ByVal thisBrigade As Brigade, ByVal Version As Integer) As Byte()
        Dim BrigadeTable() As Byte = GroundUnit(thisBrigade, Version)
        Dim TempCount As Integer = BrigadeTable.Length
        Dim elementIDNum(4), elementIDCreator(4) As Byte

        ' elements is stored as a byte and bounds the loop, so element needs at least that many
        ' entries.
        Array.Resize(BrigadeTable, BrigadeTable.Length + 1)
        BrigadeTable(TempCount) = thisBrigade.elements 'uiChar	elements;
        TempCount += 1

        ' A count of 0 writes only the count byte.
        For j = 0 To thisBrigade.elements - 1
            elementIDNum = BitConverter.GetBytes(thisBrigade.element(j).num_) 'VU_ID	num_;
            Array.Resize(BrigadeTable, BrigadeTable.Length + 4)
            Array.Copy(elementIDNum, 0, BrigadeTable, TempCount, 4)
            TempCount += 4

            elementIDCreator = BitConverter.GetBytes(thisBrigade.element(j).creator_) 'unsigned long	creator_;
            Array.Resize(BrigadeTable, BrigadeTable.Length + 4)
            Array.Copy(elementIDCreator, 0, BrigadeTable, TempCount, 4)
            TempCount += 4
        Next j

        Return BrigadeTable
    End Function


    ''' <summary>
    ''' Builds on Unit directly rather than GroundUnit, so there are no division or aobj bytes. It
    ''' then adds orders and supply and a zero-filled reserve: 8 bytes for Versions 83 and 84, 9
    ''' bytes from 85 on, none below 83.
    ''' </summary>
    Public Function TaskForce(ByVal thisTaskforce As TaskForce, ByVal Version As Integer) As Byte()
        Dim TaskforceTable() As Byte = Unit(thisTaskforce, Version)
        Dim TempCount As Integer = TaskforceTable.Length

        ' orders and supply are single bytes right after the unit record.
        Array.Resize(TaskforceTable, TaskforceTable.Length + 1)
        TaskforceTable(TempCount) = thisTaskforce.orders 'unsigned char				orders;
        TempCount += 1

        Array.Resize(TaskforceTable, TaskforceTable.Length + 1)
        TaskforceTable(TempCount) = thisTaskforce.supply 'unsigned char				supply;
        TempCount += 1
        ' The reserve only moves Tempcount, so its bytes stay zero. Version 85 yields 2 + 9 = 11
        ' bytes after the unit record.
        If Version >= 83 And Version < 85 Then
            Array.Resize(TaskforceTable, TaskforceTable.Length + 8)
            TempCount += 8
        ElseIf Version >= 85 Then
            Array.Resize(TaskforceTable, TaskforceTable.Length + 9)
            TempCount += 9
        End If
        Return TaskforceTable
    End Function

    ''' <summary>
    ''' Serializes every team: a 2-byte team count, then for each team its own fields followed by
    ''' the bytes of AirTaskMan(k), GroundTaskMan(k) and NavalTaskMan(k). The three manager arrays
    ''' are indexed by the team's position, so each needs at least TeamTable.Length entries. Many
    ''' fields below are gated on Version, so each team's length varies with it.
    ''' </summary>
    Public Function Team(ByVal TeamTable() As Team, ByVal Version As Integer, ByVal AirTaskMan() As AirTaskingManager, ByVal GroundTaskMan() As GroundTaskingManager, ByVal NavalTaskMan() As NavalTaskingManager) As Byte()
        Dim TeamCmpTable(-1) As Byte
        Dim TempCount As Integer = 0
        Dim NumTeams(2) As Byte
        Dim NumTeamsShort As Short
        ' CType to Short throws OverflowException above 32767 teams. The count goes at offsets 0
        ' and 1, and team data starts at offset 2.
        NumTeamsShort = CType(TeamTable.Length, Short)
        NumTeams = BitConverter.GetBytes(NumTeamsShort)
        Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
        Array.Copy(NumTeams, 0, TeamCmpTable, TempCount, 2) 'short numTeams	
        TempCount += 2
        ' One block per team, each followed by its three tasking managers before the next team
        ' begins.
        For k = 0 To TeamTable.Length - 1
            'Team Table
            Dim id_Num(4), id_Creator(4), entityType(2), flags(2) As Byte
            Dim stance() As Byte
            Dim firstColonel(2), firstCommander(2), firstWingman(2), lastWingman(2), initiative(2), supplyAvail(2), fuelAvail(2), replacementsAvail(2), playerRating(4), lastPlayerMission(4) As Byte
            Dim airDefenseVehs(2), aircraft(2), groundVehs(2), ships(2), supply1(2), fuel1(2), airbases(2) As Byte
            Dim airDefenseVehs1(2), aircraft1(2), groundVehs1(2), ships1(2), supply2(2), fuel2(2), airbases1(2) As Byte
            Dim reinforcement(2) As Byte
            Dim bonusObjectID(4) As Byte
            Dim bonusObjectCreator(4) As Byte
            Dim bonusTime(4) As Byte
            Dim myName(20), myMotto(200) As Byte

            ' The team ID is written as num_ then creator_, 8 bytes at the start of each team
            ' block.
            id_Num = BitConverter.GetBytes(TeamTable(k).id.num_)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
            Array.Copy(id_Num, 0, TeamCmpTable, TempCount, 4) 'ulong	num_;
            TempCount += 4

            id_Creator = BitConverter.GetBytes(TeamTable(k).id.creator_)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
            Array.Copy(id_Creator, 0, TeamCmpTable, TempCount, 4) 'ulong	creator_;
            TempCount += 4


            ' entityType takes 2 bytes, then who and cteam one byte each, then flags 2 bytes.
            entityType = BitConverter.GetBytes(TeamTable(k).entityType)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(entityType, 0, TeamCmpTable, TempCount, 2) 'short	entityType;
            TempCount += 2

            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
            TeamCmpTable(TempCount) = TeamTable(k).who 'unsigned char who;
            TempCount += 1

            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
            TeamCmpTable(TempCount) = TeamTable(k).cteam 'unsigned char cteam;
            TempCount += 1

            ' Only the leading two bytes of flags are kept.
            flags = BitConverter.GetBytes(TeamTable(k).flags)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(flags, 0, TeamCmpTable, TempCount, 2) 'unsigned short	flags;
            TempCount += 2

            ' Member bytes and 2-byte stance values are written only above Version 2. Their counts
            ' come from the array lengths and are not stored.
            ReDim stance(2)
            If Version > 2 Then
                ' One byte per member, in array order.
                For i = 0 To TeamTable(k).member.Length - 1
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                    TeamCmpTable(TempCount) = TeamTable(k).member(i)
                    TempCount += 1
                Next i

                ' Each stance value keeps its leading 2 bytes, so four stances add 8 bytes.
                For i = 0 To TeamTable(k).stance.Length - 1
                    stance = BitConverter.GetBytes(TeamTable(k).stance(i))
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
                    Array.Copy(stance, 0, TeamCmpTable, TempCount, 2)
                    TempCount += 2
                Next i
            End If

            ' firstColonel, firstCommander, firstWingman and lastWingman take 2 bytes each, 8 in
            ' total.
            firstColonel = BitConverter.GetBytes(TeamTable(k).firstColonel)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(firstColonel, 0, TeamCmpTable, TempCount, 2) 'short firstColonel;
            TempCount += 2

            firstCommander = BitConverter.GetBytes(TeamTable(k).firstCommander)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(firstCommander, 0, TeamCmpTable, TempCount, 2) 'short firstCommander;
            TempCount += 2

            firstWingman = BitConverter.GetBytes(TeamTable(k).firstWingman)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(firstWingman, 0, TeamCmpTable, TempCount, 2) 'short firstWingman;
            TempCount += 2

            lastWingman = BitConverter.GetBytes(TeamTable(k).lastWingman)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(lastWingman, 0, TeamCmpTable, TempCount, 2) 'short lastWingman;
            TempCount += 2
            ' Above Version 11 the four experience bytes come from the team.
            If Version > 11 Then
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).airExperience 'unsigned char airExperience;
                TempCount += 1
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).airDefenseExperience 'unsigned char airDefenseExperience;
                TempCount += 1
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).groundExperience 'unsigned char groundExperience;
                TempCount += 1
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).navalExperience 'unsigned char navalExperience;
                TempCount += 1
            Else
                ' At Version 11 and below, four zero bytes take the place of the experience bytes,
                ' so later offsets stay the same across the version boundary.
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                TempCount += 4 '4 BYTES DUMMY
            End If

            ' initiative, supplyAvail and fuelAvail take 2 bytes each.
            initiative = BitConverter.GetBytes(TeamTable(k).initiative)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(initiative, 0, TeamCmpTable, TempCount, 2) 'short initiative;
            TempCount += 2

            supplyAvail = BitConverter.GetBytes(TeamTable(k).supplyAvail)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(supplyAvail, 0, TeamCmpTable, TempCount, 2) 'short supplyAvail;
            TempCount += 2

            fuelAvail = BitConverter.GetBytes(TeamTable(k).fuelAvail)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(fuelAvail, 0, TeamCmpTable, TempCount, 2) 'short fuelAvail;
            TempCount += 2

            ' Above Version 53, replacementsAvail (2), playerRating (4) and lastPlayerMission (4)
            ' add 10 bytes. Below that they are left out entirely.
            If Version > 53 Then
                replacementsAvail = BitConverter.GetBytes(TeamTable(k).replacementsAvail)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
                Array.Copy(replacementsAvail, 0, TeamCmpTable, TempCount, 2) 'short replacementsAvail;
                TempCount += 2

                playerRating = BitConverter.GetBytes(TeamTable(k).playerRating)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(playerRating, 0, TeamCmpTable, TempCount, 4) 'playerRating;
                TempCount += 4

                lastPlayerMission = BitConverter.GetBytes(TeamTable(k).lastPlayerMission)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(lastPlayerMission, 0, TeamCmpTable, TempCount, 4) 'lastPlayerMission;
                TempCount += 4
            End If
            'AvailStats currentStats;
            airDefenseVehs = BitConverter.GetBytes(TeamTable(k).currentStats.airDefenseVehs)
            ' currentStats and startStats each take 16 bytes: seven 2-byte counts (airDefenseVehs,
            ' aircraft, groundVehs, ships, supply, fuel, airbases), then supplyLevel and fuelLevel
            ' as single bytes.
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(airDefenseVehs, 0, TeamCmpTable, TempCount, 2) 'short airDefenseVehs;
            TempCount += 2

            aircraft = BitConverter.GetBytes(TeamTable(k).currentStats.aircraft)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(aircraft, 0, TeamCmpTable, TempCount, 2) 'short aircraft;
            TempCount += 2

            groundVehs = BitConverter.GetBytes(TeamTable(k).currentStats.groundVehs)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(groundVehs, 0, TeamCmpTable, TempCount, 2) 'short groundVehs;
            TempCount += 2

            ships = BitConverter.GetBytes(TeamTable(k).currentStats.ships)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(ships, 0, TeamCmpTable, TempCount, 2) 'short ships;
            TempCount += 2

            supply1 = BitConverter.GetBytes(TeamTable(k).currentStats.supply)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(supply1, 0, TeamCmpTable, TempCount, 2) 'short supply;
            TempCount += 2

            fuel1 = BitConverter.GetBytes(TeamTable(k).currentStats.fuel)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(fuel1, 0, TeamCmpTable, TempCount, 2) 'short fuel;
            TempCount += 2

            airbases = BitConverter.GetBytes(TeamTable(k).currentStats.airbases)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(airbases, 0, TeamCmpTable, TempCount, 2) 'short airbases;
            TempCount += 2

            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
            TeamCmpTable(TempCount) = TeamTable(k).currentStats.supplyLevel 'unsigned char supplyLevel;
            TempCount += 1

            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
            TeamCmpTable(TempCount) = TeamTable(k).currentStats.fuelLevel 'unsigned char fuelLevel;
            TempCount += 1

            'AvailStats startStats;
            airDefenseVehs1 = BitConverter.GetBytes(TeamTable(k).startStats.airDefenseVehs)
            ' startStats repeats the currentStats layout exactly, field for field.
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(airDefenseVehs1, 0, TeamCmpTable, TempCount, 2) 'short airDefenseVehs;
            TempCount += 2

            aircraft1 = BitConverter.GetBytes(TeamTable(k).startStats.aircraft)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(aircraft1, 0, TeamCmpTable, TempCount, 2) 'short aircraft;
            TempCount += 2

            groundVehs1 = BitConverter.GetBytes(TeamTable(k).startStats.groundVehs)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(groundVehs1, 0, TeamCmpTable, TempCount, 2) 'short groundVehs;
            TempCount += 2

            ships1 = BitConverter.GetBytes(TeamTable(k).startStats.ships)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(ships1, 0, TeamCmpTable, TempCount, 2) 'short ships;
            TempCount += 2

            supply2 = BitConverter.GetBytes(TeamTable(k).startStats.supply)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(supply2, 0, TeamCmpTable, TempCount, 2) 'short supply;
            TempCount += 2

            fuel2 = BitConverter.GetBytes(TeamTable(k).startStats.fuel)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(fuel2, 0, TeamCmpTable, TempCount, 2) 'short fuel;
            TempCount += 2

            airbases1 = BitConverter.GetBytes(TeamTable(k).startStats.airbases)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(airbases1, 0, TeamCmpTable, TempCount, 2) 'short airbases;
            TempCount += 2

            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
            TeamCmpTable(TempCount) = TeamTable(k).startStats.supplyLevel 'unsigned char supplyLevel;
            TempCount += 1

            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
            TeamCmpTable(TempCount) = TeamTable(k).startStats.fuelLevel 'unsigned char fuelLevel;
            TempCount += 1

            ' reinforcement takes 2 bytes and comes before the bonus objective lists.
            reinforcement = BitConverter.GetBytes(TeamTable(k).reinforcement)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + 2)
            Array.Copy(reinforcement, 0, TeamCmpTable, TempCount, 2) 'short reinforcement;
            TempCount += 2

            ' Each bonus objective ID takes 8 bytes and each bonus time 4 bytes. Both counts come
            ' from the array lengths and are not stored.
            For i = 0 To TeamTable(k).bonusObjs.Length - 1
                bonusObjectID = BitConverter.GetBytes(TeamTable(k).bonusObjs(i).num_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(bonusObjectID, 0, TeamCmpTable, TempCount, 4) 'unsigned long	num_ [BONUS_OBJS_PER_TEAM]
                TempCount += 4

                bonusObjectCreator = BitConverter.GetBytes(TeamTable(k).bonusObjs(i).creator_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(bonusObjectCreator, 0, TeamCmpTable, TempCount, 4) ' unsigned long creator_
                TempCount += 4
            Next i

            ' Each bonus time keeps the leading 4 bytes of its converted value.
            For i = 0 To TeamTable(k).bonusTime.Length - 1
                bonusTime = BitConverter.GetBytes(TeamTable(k).bonusTime(i))
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(bonusTime, 0, TeamCmpTable, TempCount, 4) 'bonusTime
                TempCount += 4
            Next i

            ' The objective-type and unit-type priorities are one byte per entry, with lengths
            ' taken from their arrays.
            For i = 0 To TeamTable(k).objtype_priority.Length - 1
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).objtype_priority(i)
                TempCount += 1
            Next i

            For i = 0 To TeamTable(k).unittype_priority.Length - 1
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).unittype_priority(i)
                TempCount += 1
            Next i

            ' mission_priority bytes appear only from Version 30.
            If Version >= 30 Then
                For i = 0 To TeamTable(k).mission_priority.Length - 1
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                    TeamCmpTable(TempCount) = TeamTable(k).mission_priority(i)
                    TempCount += 1
                Next i
            End If

            ' max_vehicle is always written, one byte per entry.
            For i = 0 To TeamTable(k).max_vehicle.Length - 1
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).max_vehicle(i)
                TempCount += 1
            Next i

            'Begin variable version upgrades
            If Version > 4 Then
                ' From Version 5: teamFlag, then color above 32, then equipment and a 20-byte
                ' name. Version 20 writes 1+1+20 = 22 bytes here, and Version 40 writes 23.
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).teamFlag 'unsigned char				teamFlag;
                TempCount += 1
                If Version > 32 Then
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                    TeamCmpTable(TempCount) = TeamTable(k).teamColor 'unsigned char				color;
                    TempCount += 1
                End If

                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).equipment 'unsigned char				equipment;
                TempCount += 1

                ' The name is cut or zero-padded to 20 bytes like the names in Cmp. A Nothing name
                ' makes GetBytes throw ArgumentNullException.
                myName = System.Text.Encoding.Default.GetBytes(TeamTable(k).name)
                Array.Resize(myName, 20)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 20)
                Array.Copy(myName, 0, TeamCmpTable, TempCount, 20) 'unsigned char				name[TEAM_NAME_LEN];
                TempCount += 20
            End If

            ' Above Version 32 a 200-byte motto follows, cut or zero-padded like the one in Cmp.
            If Version > 32 Then
                myMotto = System.Text.Encoding.Default.GetBytes(TeamTable(k).teamMotto)
                Array.Resize(myMotto, 200)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 200)
                ' The last motto byte is forced to 13 before copying, so at most 199 bytes of
                ' motto text survive.
                myMotto(199) = 13
                Array.Copy(myMotto, 0, TeamCmpTable, TempCount, 200) 'unsigned char				motto
                TempCount += 200
            End If

            ' Above Version 33, action data follows. From Version 51 it starts with a 19-byte
            ' ground action; two 28-byte air actions always follow, each ending with its type byte
            ' and 3 zero bytes. Version 40 adds 56 bytes here and Version 60 adds 75.
            If Version > 33 Then
                Dim actionStart(4), actionTimeout(4), actionObjIDnum(4), actionObjIDCreator(4) As Byte

                ' The ground action block is 4+4+8+1+1+1 = 19 bytes and exists only above Version
                ' 50.
                If Version > 50 Then
                    actionStart = BitConverter.GetBytes(TeamTable(k).groundAction.actionTime)
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                    Array.Copy(actionStart, 0, TeamCmpTable, TempCount, 4) ' long			actionTime
                    TempCount += 4

                    actionTimeout = BitConverter.GetBytes(TeamTable(k).groundAction.actionTimeout)
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                    Array.Copy(actionTimeout, 0, TeamCmpTable, TempCount, 4) ' long			actionTimeOut
                    TempCount += 4

                    actionObjIDnum = BitConverter.GetBytes(TeamTable(k).groundAction.actionObjective.num_)
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                    Array.Copy(actionObjIDnum, 0, TeamCmpTable, TempCount, 4) 'num_			
                    TempCount += 4

                    actionObjIDCreator = BitConverter.GetBytes(TeamTable(k).groundAction.actionObjective.creator_)
                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                    Array.Copy(actionObjIDCreator, 0, TeamCmpTable, TempCount, 4) 'creator_			
                    TempCount += 4

                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                    TeamCmpTable(TempCount) = TeamTable(k).groundAction.actionType 'unsigned char			actionType;
                    TempCount += 1

                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                    TeamCmpTable(TempCount) = TeamTable(k).groundAction.actionTempo 'unsigned char			actionTempo;
                    TempCount += 1

                    Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                    TeamCmpTable(TempCount) = TeamTable(k).groundAction.actionPoints 'unsigned char			actionPoints;
                    TempCount += 1
                End If

                Dim actionStartdaa(4), actionTimeoutdaa(4), actionObjIDnumdaa(4), actionObjIDCreatordaa(4), lastactionObjIDnumdaaa(4), lastactionObjIDCreatordaa(4) As Byte
                ' The defensive air action holds the start and stop times, the objective ID and
                ' the last objective ID, then actionType, 25 bytes before padding.
                actionStartdaa = BitConverter.GetBytes(TeamTable(k).defensiveAirAction.actionStartTime)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionStartdaa, 0, TeamCmpTable, TempCount, 4) 'long 				actionStartTime;
                TempCount += 4

                actionTimeoutdaa = BitConverter.GetBytes(TeamTable(k).defensiveAirAction.actionStopTime)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionTimeoutdaa, 0, TeamCmpTable, TempCount, 4) 'long				actionStopTime;
                TempCount += 4

                actionObjIDnumdaa = BitConverter.GetBytes(TeamTable(k).defensiveAirAction.actionObjective.num_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionObjIDnumdaa, 0, TeamCmpTable, TempCount, 4) 'VU_ID				actionObjective;
                TempCount += 4

                actionObjIDCreatordaa = BitConverter.GetBytes(TeamTable(k).defensiveAirAction.actionObjective.creator_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionObjIDCreatordaa, 0, TeamCmpTable, TempCount, 4) 'VU_ID				actionObjective;
                TempCount += 4

                lastactionObjIDnumdaaa = BitConverter.GetBytes(TeamTable(k).defensiveAirAction.lastActionObjective.num_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(lastactionObjIDnumdaaa, 0, TeamCmpTable, TempCount, 4) ' num_
                TempCount += 4

                lastactionObjIDCreatordaa = BitConverter.GetBytes(TeamTable(k).defensiveAirAction.lastActionObjective.creator_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(lastactionObjIDCreatordaa, 0, TeamCmpTable, TempCount, 4) ' creator_
                TempCount += 4

                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).defensiveAirAction.actionType ' actionType;
                TempCount += 1

                ' Three zero bytes after actionType bring the defensive block to 28 bytes; only
                ' Tempcount moves.
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 3)
                TempCount += 3

                Dim actionStartoaa(4), actionTimeoutoaa(4), actionObjIDnumoaa(4), actionObjIDCreatoroaa(4), lastactionObjIDnumoaa(4), lastactionObjIDCreatoroaa(4) As Byte
                ' The offensive air action has the same 28-byte layout as the defensive one.
                actionStartoaa = BitConverter.GetBytes(TeamTable(k).offensiveAirAction.actionStartTime)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionStartoaa, 0, TeamCmpTable, TempCount, 4) 'long 				actionStartTime;
                TempCount += 4

                actionTimeoutoaa = BitConverter.GetBytes(TeamTable(k).offensiveAirAction.actionStopTime)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionTimeoutoaa, 0, TeamCmpTable, TempCount, 4) 'long				actionStopTime;
                TempCount += 4

                actionObjIDnumoaa = BitConverter.GetBytes(TeamTable(k).offensiveAirAction.actionObjective.num_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionObjIDnumoaa, 0, TeamCmpTable, TempCount, 4) 'VU_ID				actionObjective;
                TempCount += 4

                actionObjIDCreatoroaa = BitConverter.GetBytes(TeamTable(k).offensiveAirAction.actionObjective.creator_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(actionObjIDCreatoroaa, 0, TeamCmpTable, TempCount, 4) 'VU_ID				actionObjective;
                TempCount += 4

                lastactionObjIDnumoaa = BitConverter.GetBytes(TeamTable(k).offensiveAirAction.lastActionObjective.num_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(lastactionObjIDnumoaa, 0, TeamCmpTable, TempCount, 4) ' num_
                TempCount += 4

                lastactionObjIDCreatoroaa = BitConverter.GetBytes(TeamTable(k).offensiveAirAction.lastActionObjective.creator_)
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 4)
                Array.Copy(lastactionObjIDCreatoroaa, 0, TeamCmpTable, TempCount, 4) ' creator_
                TempCount += 4

                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 1)
                TeamCmpTable(TempCount) = TeamTable(k).offensiveAirAction.actionType ' actionType;
                TempCount += 1

                ' Three zero padding bytes also close the offensive block.
                Array.Resize(TeamCmpTable, TeamCmpTable.Length + 3)
                TempCount += 3 'byte padding
            End If

            ' Team k's air tasking manager is serialized and appended in one piece. Its layout is
            ' the only one of the three managers that depends on Version.
            Dim AirTaskManCmpTable() As Byte = AirTaskingMananger(AirTaskMan(k), Version)
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + AirTaskManCmpTable.Length)
            Array.Copy(AirTaskManCmpTable, 0, TeamCmpTable, TempCount, AirTaskManCmpTable.Length)
            TempCount += AirTaskManCmpTable.Length

            ' The ground manager adds a fixed 15 bytes.
            Dim GroundTaskManCmpTable() As Byte = GroundTaskingManager(GroundTaskMan(k))
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + GroundTaskManCmpTable.Length)
            Array.Copy(GroundTaskManCmpTable, 0, TeamCmpTable, TempCount, GroundTaskManCmpTable.Length)
            TempCount += GroundTaskManCmpTable.Length

            ' The naval manager also adds a fixed 15 bytes and ends this team's block.
            Dim NavalTaskManCmpTable() As Byte = NavalTaskingManager(NavalTaskMan(k))
            Array.Resize(TeamCmpTable, TeamCmpTable.Length + NavalTaskManCmpTable.Length)
            Array.Copy(NavalTaskManCmpTable, 0, TeamCmpTable, TempCount, NavalTaskManCmpTable.Length)
            TempCount += NavalTaskManCmpTable.Length
        Next k

        Return TeamCmpTable
    End Function

    ''' <summary>
    ''' Builds the 13-byte header shared by the three tasking managers: ID (num_, then creator_),
    ''' entityType (2), managerFlags (2) and owner (1).
    ''' </summary>
    Private Function CampaignManager(ByVal ThisCampaignManager As CampaignManager) As Byte()
        Dim TempCount As Integer = 0
        Dim CampaignManagerCmpTable(-1) As Byte
        Dim id_Num(4), id_Creator(4), entityType(2), managerFlags(2) As Byte

        ' The ID takes offsets 0 to 7. entityType follows at 8 and managerFlags at 10.
        id_Num = BitConverter.GetBytes(ThisCampaignManager.id.num_)
        Array.Resize(CampaignManagerCmpTable, CampaignManagerCmpTable.Length + 4)
        Array.Copy(id_Num, 0, CampaignManagerCmpTable, TempCount, 4) 'ulong	num_;
        TempCount += 4

        id_Creator = BitConverter.GetBytes(ThisCampaignManager.id.creator_)
        Array.Resize(CampaignManagerCmpTable, CampaignManagerCmpTable.Length + 4)
        Array.Copy(id_Creator, 0, CampaignManagerCmpTable, TempCount, 4) 'ulong	creator_;
        TempCount += 4

        entityType = BitConverter.GetBytes(ThisCampaignManager.entityType)
        Array.Resize(CampaignManagerCmpTable, CampaignManagerCmpTable.Length + 2)
        Array.Copy(entityType, 0, CampaignManagerCmpTable, TempCount, 2) 'Short entityType;
        TempCount += 2

        managerFlags = BitConverter.GetBytes(ThisCampaignManager.managerFlags)
        Array.Resize(CampaignManagerCmpTable, CampaignManagerCmpTable.Length + 2)
        Array.Copy(managerFlags, 0, CampaignManagerCmpTable, TempCount, 2) 'ushort managerFlags;
        TempCount += 2

        ' owner at offset 12 ends the header, so each manager's own fields start at offset 13.
        Array.Resize(CampaignManagerCmpTable, CampaignManagerCmpTable.Length + 1)
        CampaignManagerCmpTable(TempCount) = ThisCampaignManager.owner 'unsigned char owner;
        TempCount += 1

        Return CampaignManagerCmpTable
    End Function

    ''' <summary>
    ''' Appends air tasking data after the 13-byte header. It writes 2-byte flags, then from Version
    ''' 28 the averages and sample cycles, with averageCAStrength only from 63. The airbase count
    ''' and entries, the cycle byte and the request count follow, and from Version 35 the requests
    ''' at 76 bytes each. Below Version 35 the request count is still written, but no requests
    ''' follow it.
    ''' </summary>
    Private Function AirTaskingMananger(ByVal ThisAirTaskManager As AirTaskingManager, ByVal Version As Integer) As Byte()
        ' The air manager is passed as a CampaignManager, so its header comes from the shared
        ' builder.
        Dim AirTaskManCmpTable() As Byte = CampaignManager(ThisAirTaskManager)
        Dim TempCount As Integer = AirTaskManCmpTable.Length
        Dim flags(4), averageCAStrength(4), averageCAMissions(2) As Byte

        ' Only the leading two bytes of flags are kept.
        flags = BitConverter.GetBytes(ThisAirTaskManager.flags)
        Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
        Array.Copy(flags, 0, AirTaskManCmpTable, TempCount, 2) 'flags
        TempCount += 2

        ' Versions 28 to 62 add averageCAMissions and sampleCycles, 3 bytes. Version 63 and later
        ' add averageCAStrength first, 5 bytes in all.
        If Version >= 28 Then
            ' averageCAStrength, when present, comes before averageCAMissions.
            If Version >= 63 Then
                averageCAStrength = BitConverter.GetBytes(ThisAirTaskManager.averageCAStrength)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(averageCAStrength, 0, AirTaskManCmpTable, TempCount, 2) 'short averageCAStrength;
                TempCount += 2
            End If

            averageCAMissions = BitConverter.GetBytes(ThisAirTaskManager.averageCAMissions)
            Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
            Array.Copy(averageCAMissions, 0, AirTaskManCmpTable, TempCount, 2) 'short averageCAMissions;
            TempCount += 2

            Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
            AirTaskManCmpTable(TempCount) = ThisAirTaskManager.sampleCycles 'unsigned char sampleCycles;
            TempCount += 1
        End If

        ' numAirbases is stored as a count, but the loop walks airbases.Length entries, so the two
        ' must agree for the count to describe what follows.
        Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
        AirTaskManCmpTable(TempCount) = ThisAirTaskManager.numAirbases 'unsigned char numAirbases;
        TempCount += 1

        ' Each airbase entry is the 8-byte ID followed by one byte per schedule entry. The
        ' schedule length is not stored.
        For j = 0 To ThisAirTaskManager.airbases.Length - 1
            Dim airbaseIDNum(4), airbaseIDCreator(4) As Byte
            airbaseIDNum = BitConverter.GetBytes(ThisAirTaskManager.airbases(j).id.num_)
            Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
            Array.Copy(airbaseIDNum, 0, AirTaskManCmpTable, TempCount, 4)
            TempCount += 4

            airbaseIDCreator = BitConverter.GetBytes(ThisAirTaskManager.airbases(j).id.creator_)
            Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
            Array.Copy(airbaseIDCreator, 0, AirTaskManCmpTable, TempCount, 4)
            TempCount += 4

            ' One byte per schedule slot, in array order.
            For k = 0 To ThisAirTaskManager.airbases(j).schedule.Length - 1
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.airbases(j).schedule(k)
                TempCount += 1
            Next k
        Next j

        ' The cycle byte follows the last airbase entry.
        Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
        AirTaskManCmpTable(TempCount) = ThisAirTaskManager.cycle 'unsigned char cycle;
        TempCount += 1

        Dim numMissionRequests(2) As Byte
        ' The request count keeps the leading two bytes of numMissionRequests. It also bounds the
        ' request loop.
        numMissionRequests = BitConverter.GetBytes(ThisAirTaskManager.numMissionRequests)
        Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
        Array.Copy(numMissionRequests, 0, AirTaskManCmpTable, TempCount, 2) 'short numMissionRequests;
        TempCount += 2

        ' Requests are written only from Version 35, even when the stored count is non-zero.
        If Version >= 35 Then
            ' Loops numMissionRequests times, so missionRequests needs that many entries. Each
            ' request is 76 bytes, so three requests add 228 bytes.
            For a = 0 To ThisAirTaskManager.numMissionRequests - 1
                Dim requesterIDNum(4), requesterIDCreator(4), targetIDNum(4), targetIDCreator(4), secondaryIDNum(4), secondaryIDCreator(4) As Byte
                requesterIDNum = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).requesterID.num_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(requesterIDNum, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                requesterIDCreator = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).requesterID.creator_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(requesterIDCreator, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                targetIDNum = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).targetID.num_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(targetIDNum, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                targetIDCreator = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).targetID.creator_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(targetIDCreator, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                secondaryIDNum = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).secondaryID.num_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(secondaryIDNum, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                secondaryIDCreator = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).secondaryID.creator_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(secondaryIDCreator, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                ' These buffers are declared fresh for each request but are replaced by GetBytes
                ' results before use.
                Dim pakIDNum(4), pakIDCreator(4), tot(4), tX(2), tY(2), flags1(4), caps(2), targetNum(2), speed(2), matchStrength(2), priority1(2) As Byte
                pakIDNum = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).pakID.num_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(pakIDNum, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                pakIDCreator = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).pakID.creator_)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(pakIDCreator, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).who
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).vs
                TempCount += 1

                ' Two zero bytes between vs and tot, as in the package's full mission request.
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                TempCount += 2

                tot = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).tot)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(tot, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                tX = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).tx)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(tX, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                tY = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).ty)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(tY, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                flags1 = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).flags)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 4)
                Array.Copy(flags1, 0, AirTaskManCmpTable, TempCount, 4)
                TempCount += 4

                caps = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).caps)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(caps, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                targetNum = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).target_num)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(targetNum, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                speed = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).speed)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(speed, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                matchStrength = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).match_strength)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(matchStrength, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                priority1 = BitConverter.GetBytes(ThisAirTaskManager.missionRequests(a).priority)
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 2)
                Array.Copy(priority1, 0, AirTaskManCmpTable, TempCount, 2)
                TempCount += 2

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).tot_type
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).action_type
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).mission
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).aircraft
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).context
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).roe_check
                TempCount += 1

                ' delayed, start_block and final_block are written here with no Version check,
                ' since this whole loop runs only from Version 35.
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).delayed
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).start_block
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).final_block
                TempCount += 1
                Dim b As Integer
                ' Always four slots, so slots needs at least four entries.
                For b = 0 To 3
                    Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                    AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).slots(b)
                    TempCount += 1
                Next b

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).min_to
                TempCount += 1

                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 1)
                AirTaskManCmpTable(TempCount) = ThisAirTaskManager.missionRequests(a).max_to
                TempCount += 1

                ' Three zero padding bytes end each request at 76 bytes.
                Array.Resize(AirTaskManCmpTable, AirTaskManCmpTable.Length + 3)
                TempCount += 3

            Next a
        End If

        Return AirTaskManCmpTable
    End Function

    ''' <summary>
    ''' Builds the ground manager record: the 13-byte header plus the leading 2 bytes of flags, 15
    ''' bytes in all, whatever the version.
    ''' </summary>
    Private Function GroundTaskingManager(ByVal ThisGroundTaskManager As GroundTaskingManager) As Byte()
        Dim GroundTaskManCmpTable() As Byte = CampaignManager(ThisGroundTaskManager)
        Dim TempCount As Integer = GroundTaskManCmpTable.Length

        Dim flags(4) As Byte
        ' The flags buffer is replaced by the GetBytes result; only two bytes are copied.
        flags = BitConverter.GetBytes(ThisGroundTaskManager.flags)
        Array.Resize(GroundTaskManCmpTable, GroundTaskManCmpTable.Length + 2)
        Array.Copy(flags, 0, GroundTaskManCmpTable, TempCount, 2) 'flags
        TempCount += 2

        Return GroundTaskManCmpTable
    End Function

    ''' <summary>
    ''' Builds the naval manager record with the same 15-byte layout as the ground manager: header
    ''' plus 2 flag bytes.
    ''' </summary>
    Private Function NavalTaskingManager(ByVal ThisNavalTaskingManager As NavalTaskingManager) As Byte()
        Dim NavalTaskManCmpTable() As Byte = CampaignManager(ThisNavalTaskingManager)
        Dim TempCount As Integer = NavalTaskManCmpTable.Length

        Dim flags(4) As Byte
        flags = BitConverter.GetBytes(ThisNavalTaskingManager.flags)
        Array.Resize(NavalTaskManCmpTable, NavalTaskManCmpTable.Length + 2)
        Array.Copy(flags, 0, NavalTaskManCmpTable, TempCount, 2) 'flags
        TempCount += 2

        Return NavalTaskManCmpTable
    End Function

    ''' <summary>
    ''' Writes the TeamMask byte and a 2-byte objective count, then for each objective its 8-byte
    ''' ID. For every team bit set in TeamMask it adds a 2-byte priority and, optionally, a flag
    ''' byte. Example: TeamMask 5 (bits 0 and 2) with Flags(0) = 1 and Flags(2) = -1 gives 8 + (2+1)
    ''' + 2 = 13 bytes per objective.
    ''' </summary>
    Public Function PoliticalFile(ByVal Political() As F4Structs.PrimaryObjective, ByVal TeamMask As Byte) As Byte()
        Dim PoliticalTable(0) As Byte
        Dim TempCount As Integer = 0
        Dim AverallSize(2), idNum(4), idCreator(4), priority(2) As Byte

        ' The single starting element holds the mask, so the array begins at length 1 with
        ' Tempcount at 1.
        PoliticalTable(0) = TeamMask
        TempCount += 1
        ' Political.Length is an Integer, so GetBytes returns 4 bytes and the leading two are
        ' kept. They are copied at fixed index 1, right after the mask byte.
        AverallSize = BitConverter.GetBytes(Political.Length)
        Array.Resize(PoliticalTable, PoliticalTable.Length + 2)
        Array.Copy(AverallSize, 0, PoliticalTable, 1, 2)
        TempCount += 2

        ' Each objective starts with its ID, num_ then creator_.
        For k = 0 To Political.Length - 1
            idNum = BitConverter.GetBytes(Political(k).id.num_)
            Array.Resize(PoliticalTable, PoliticalTable.Length + 4)
            Array.Copy(idNum, 0, PoliticalTable, TempCount, 4) 'VU_ID	poid_id;
            TempCount += 4

            idCreator = BitConverter.GetBytes(Political(k).id.creator_)
            Array.Resize(PoliticalTable, PoliticalTable.Length + 4)
            Array.Copy(idCreator, 0, PoliticalTable, TempCount, 4) 'VU_ID	poid_id;
            TempCount += 4

            ' Loops over bits 0 to 7 of the mask. A mask of 0 writes only the IDs, with no
            ' priority or flag bytes.
            For i = 0 To 7
                ' 1 << i selects team bit i, so priority(i) is written only for teams present in
                ' the mask. priority needs entries up to the highest set bit.
                If ((TeamMask) And (1 << i)) > 0 Then
                    priority = BitConverter.GetBytes(Political(k).priority(i))
                    Array.Resize(PoliticalTable, PoliticalTable.Length + 2)
                    Array.Copy(priority, 0, PoliticalTable, TempCount, 2)
                    TempCount += 2

                    ' A Nothing Flags array writes no flag bytes at all. Otherwise a value of -1
                    ' means no byte for that team, and any other value is stored as one byte, so
                    ' it must fit in 0 to 255.
                    If Not IsNothing(Political(k).Flags) Then
                        ' Because a flag byte may or may not follow each priority, a reader cannot
                        ' find later objectives by fixed offsets.
                        If Political(k).Flags(i) <> -1 Then
                            Array.Resize(PoliticalTable, PoliticalTable.Length + 1)
                            PoliticalTable(TempCount) = Political(k).Flags(i)
                            TempCount += 1
                        End If
                    End If
                End If
            Next i
        Next k
        Return PoliticalTable
    End Function

    ''' <summary>
    ''' Writes a 2-byte event count and then 4 bytes per event: a 2-byte id and 2-byte flags. Three
    ''' events give 2 + 12 = 14 bytes.
    ''' </summary>
    Public Function EventFile(ByVal Events() As F4Structs.CampEvent) As Byte()
        Dim EventTable(-1) As Byte
        Dim TempCount As Integer = 0
        Dim AverallSize(2), ID(2), flags(2) As Byte

        ' Events.Length converts to 4 bytes, and only the leading two are kept.
        AverallSize = BitConverter.GetBytes(Events.Length)
        Array.Resize(EventTable, EventTable.Length + 2)
        Array.Copy(AverallSize, 0, EventTable, TempCount, 2)
        TempCount += 2

        ' Events are written in array order, with no gaps between them.
        For k = 0 To Events.Length - 1
            ID = BitConverter.GetBytes(Events(k).id)
            Array.Resize(EventTable, EventTable.Length + 2)
            Array.Copy(ID, 0, EventTable, TempCount, 2) 'id
            TempCount += 2

            flags = BitConverter.GetBytes(Events(k).flags)
            Array.Resize(EventTable, EventTable.Length + 2)
            Array.Copy(flags, 0, EventTable, TempCount, 2) 'flags
            TempCount += 2
        Next k
        Return EventTable
    End Function

    ''' <summary>
    ''' Joins the pilot table bytes and the callsign table bytes into one array, pilots first.
    ''' </summary>
    Public Function PilotsFile(ByVal PilotsTable() As F4Structs.Pilots, ByVal CallsignTable() As F4Structs.Callsigns) As Byte()
        Dim CmpTablePilots() As Byte = Pilots(PilotsTable)
        Dim CmpTableCallsigns() As Byte = Callsigns(CallsignTable)
        ' This starts as the same array object as CmpTablePilots. Array.Resize then allocates a
        ' new, longer array for CmpTablePilotsFile only, so CmpTablePilots keeps its old length
        ' and serves as the offset where the callsigns begin.
        Dim CmpTablePilotsFile() As Byte = CmpTablePilots
        ' The new array's extra tail is zero until the callsign bytes are copied in on the next
        ' line.
        Array.Resize(CmpTablePilotsFile, CmpTablePilotsFile.Length + CmpTableCallsigns.Length)
        Array.Copy(CmpTableCallsigns, 0, CmpTablePilotsFile, CmpTablePilots.Length, CmpTableCallsigns.Length)
        Return CmpTablePilotsFile
    End Function

    ''' <summary>
    ''' Writes a 2-byte count of 686 and then exactly 686 entries of 4 bytes each: Usage (2), Voice
    ''' and Photo. That is 2 + 2744 = 2746 bytes in all. PilotsTable must have at least 686 entries.
    ''' </summary>
    Private Function Pilots(ByVal PilotsTable() As F4Structs.Pilots) As Byte()
        ' The array starts as Nothing. Array.Resize on a Nothing array creates a new array of the
        ' requested size.
        Dim CmpPilotsTable() As Byte = Nothing
        Dim Tempcount As Integer
        Dim TempValue_short(2), Usage(2) As Byte


        ' 686 is an Integer, so GetBytes returns 4 bytes and the leading two are copied. The value
        ' matches the loop bound 0 To 685 below, so changing one requires changing the other.
        TempValue_short = BitConverter.GetBytes(686)
        Array.Resize(CmpPilotsTable, 2)
        Array.Copy(TempValue_short, 0, CmpPilotsTable, 0, 2)
        Tempcount += 2

        Dim i As Integer
        ' Each pilot entry keeps the leading 2 bytes of Usage, then the Voice and Photo bytes.
        For i = 0 To 685

            Usage = BitConverter.GetBytes(PilotsTable(i).Usage)
            Array.Resize(CmpPilotsTable, CmpPilotsTable.Length + 2)
            Array.Copy(Usage, 0, CmpPilotsTable, Tempcount, 2)
            Tempcount += 2

            Array.Resize(CmpPilotsTable, CmpPilotsTable.Length + 1)
            CmpPilotsTable(Tempcount) = PilotsTable(i).Voice
            Tempcount += 1

            Array.Resize(CmpPilotsTable, CmpPilotsTable.Length + 1)
            CmpPilotsTable(Tempcount) = PilotsTable(i).Photo
            Tempcount += 1

        Next i
        Return CmpPilotsTable

    End Function

    ''' <summary>
    ''' Writes a 4-byte object count and then 24 bytes per persistent object: x and y (4 each), the
    ''' union data's creator_ and num_ (4 each), index_, 3 zero bytes, visType and flags (2 each).
    ''' Two objects give 4 + 48 = 52 bytes. The Version argument does not change the layout.
    ''' </summary>
    Public Function Persistance(ByVal PstTable() As F4Structs.PersistantObject, ByVal Version As Integer) As Byte()
        Dim PersistanceTable(-1) As Byte
        Dim Tempcount As Integer = 0
        Dim NumObjs As Integer
        Dim ObjIDNum(4), idNum(4), idCreator(4), visType(2), flags(2) As Byte
        ' Unlike the other counts in this class, this one keeps all 4 bytes of the Integer length.
        NumObjs = PstTable.Length
        ObjIDNum = BitConverter.GetBytes(NumObjs)
        Array.Resize(PersistanceTable, PersistanceTable.Length + 4)
        Array.Copy(ObjIDNum, 0, PersistanceTable, Tempcount, 4)
        Tempcount += 4
        ' Objects are written in array order, 24 bytes apart, starting at offset 4.
        For j = 0 To PstTable.Length - 1
            Dim x(4), y(4) As Byte
            x = BitConverter.GetBytes(PstTable(j).x)
            Array.Resize(PersistanceTable, PersistanceTable.Length + 4)
            Array.Copy(x, 0, PersistanceTable, Tempcount, 4)
            Tempcount += 4

            y = BitConverter.GetBytes(PstTable(j).y)
            Array.Resize(PersistanceTable, PersistanceTable.Length + 4)
            Array.Copy(y, 0, PersistanceTable, Tempcount, 4)
            Tempcount += 4

            ' creator_ comes first, at offset 8 of the object, even though its buffer is named
            ' idNum; a reader must take these 4 bytes as creator_.
            idNum = BitConverter.GetBytes(PstTable(j).unionData.creator_)
            Array.Resize(PersistanceTable, PersistanceTable.Length + 4)
            Array.Copy(idNum, 0, PersistanceTable, Tempcount, 4)
            Tempcount += 4

            ' num_ follows at offset 12 of the object, stored in the buffer named idCreator.
            idCreator = BitConverter.GetBytes(PstTable(j).unionData.num_)
            Array.Resize(PersistanceTable, PersistanceTable.Length + 4)
            Array.Copy(idCreator, 0, PersistanceTable, Tempcount, 4)
            Tempcount += 4

            ' index_ is the single byte at offset 16 of the object.
            Array.Resize(PersistanceTable, PersistanceTable.Length + 1)
            PersistanceTable(Tempcount) = PstTable(j).unionData.index_

            Tempcount += 1

            ' Three zero bytes at offsets 17 to 19 bring visType to offset 20; only Tempcount
            ' moves.
            Array.Resize(PersistanceTable, PersistanceTable.Length + 3)
            Tempcount += 3

            ' visType and flags keep their leading two bytes each and end the object at 24 bytes.
            visType = BitConverter.GetBytes(PstTable(j).visType)
            Array.Resize(PersistanceTable, PersistanceTable.Length + 2)
            Array.Copy(visType, 0, PersistanceTable, Tempcount, 2)
            Tempcount += 2

            flags = BitConverter.GetBytes(PstTable(j).flags)
            Array.Resize(PersistanceTable, PersistanceTable.Length + 2)
            Array.Copy(flags, 0, PersistanceTable, Tempcount, 2)
            Tempcount += 2

        Next j
        Return PersistanceTable
    End Function

    ''' <summary>
    ''' Writes a 2-byte count (the leading two bytes of CallsignTable.Length) then one No byte per
    ''' entry, so 10 callsigns give 12 bytes.
    ''' </summary>
    Private Function Callsigns(ByVal CallsignTable() As F4Structs.Callsigns) As Byte()
        Dim CmpCallsignsTable() As Byte = Nothing
        Dim Tempcount As Integer
        Dim TempValue_short(2) As Byte

        ' As in Pilots, the array starts as Nothing and Array.Resize creates it at 2 bytes.
        TempValue_short = BitConverter.GetBytes(CallsignTable.Length)
        Array.Resize(CmpCallsignsTable, 2)
        Array.Copy(TempValue_short, 0, CmpCallsignsTable, 0, 2)
        Tempcount += 2

        Dim i As Integer
        ' An empty table writes only the 2-byte count of zero.
        For i = 0 To CallsignTable.Length - 1

            Array.Resize(CmpCallsignsTable, CmpCallsignsTable.Length + 1)
            CmpCallsignsTable(Tempcount) = CallsignTable(i).No
            Tempcount += 1

        Next i
        Return CmpCallsignsTable

    End Function

    ''' <summary>
    ''' Encodes the version number as decimal text and keeps exactly two bytes. Ver 86 gives the two
    ''' digit characters of "86". Ver 7 gives the digit 7 followed by a zero byte. Ver 123 keeps
    ''' only the bytes for "12".
    ''' </summary>
    Public Function Version(ByVal Ver As Integer) As Byte()
        Dim verBytes(2) As Byte
        ' CStr gives the decimal digits, which encode as one byte each, so the byte count equals
        ' the number of characters.
        verBytes = System.Text.Encoding.Default.GetBytes(CStr(Ver))
        ' Resizing to 2 pads a one-digit result with a zero byte and cuts anything longer than two
        ' digits.
        Array.Resize(verBytes, 2)
        Return verBytes
    End Function

End Class
