Imports Xunit

''' <summary>
''' Each campaign record read by its constructor (or its entry's reader) gives back what
''' CreateByteArray wrote for it: the record is consumed to its last byte, the fields come back,
''' and writing the read record again gives the same bytes.
''' </summary>
Public Class CampaignEntityTests
    ''' <summary>
    ''' Each test uses this writer both to build the bytes it reads and to write the read object
    ''' again, so a round-trip mismatch shows up as different bytes.
    ''' </summary>
    Private ReadOnly w As New CreateByteArray

    <Fact>
    Public Sub Flight_ReadsBackWhatCreateByteArrayWrote()
        Dim f As New NewFlight
        FillUnit(f, 1100, 501)
        f.z = -15000 : f.time_on_target = 7200000 : f.mission = 17 : f.callsign_id = 3 : f.callsign_num = 2
        f.package = Vid(502, 1) : f.squadron = Vid(503, 1) : f.slots = {0, 1, 2, 3} : f.pilots = {5, 6, 7, 8}
        f.plane_stats = {1, 1, 1, 1} : f.player_slots = {255, 255, 255, 255}
        Dim lo As New LoadoutStruct
        ' New Short(15) {} makes 16 entries, indices 0 to 15; only entry 3 is given a weapon.
        lo.WeaponID = New Short(15) {} : lo.WeaponCount = New Byte(15) {}
        lo.WeaponID(3) = 310 : lo.WeaponCount(3) = 2
        f.loadouts = 1 : f.loadout = {lo}

        Dim bytes = w.Flight(f, 73)
        ' offset starts at 0, and the assert below requires the reader to leave it at
        ' bytes.Length, so it must consume the whole record and nothing more.
        Dim offset = 0
        Dim r As New Flight(bytes, offset, 73)

        Assert.Equal(bytes.Length, offset)
        Assert.Equal(-15000.0F, r.z)
        ' Seen through CampaignBase, z is -12000.5 rather than the -15000 set above, so the
        ' base-class z and the flight's z are separate fields and both must survive the round
        ' trip.
        Assert.Equal(-12000.5F, CType(r, CampaignBase).z)
        Assert.Equal(CUInt(40 + 121), r.waypoints(0).TargetID.num_)
        Assert.Equal(CShort(310), r.loadout(0).WeaponID(3))
        Assert.Equal(CByte(3), r.callsign_id)
        ' Writing the read flight with the same 73 must reproduce every byte, so every field the
        ' writer emits must also be restored by the reader.
        Assert.Equal(bytes, w.Flight(r, 73))
    End Sub

    <Fact>
    Public Sub Squadron_ReadsBackWhatCreateByteArrayWrote()
        Dim s As New NewSquadron
        FillUnit(s, 1103, 503)
        s.numWaypoints = 0 : s.waypoints = {}
        s.fuel = 1234.5F : s.specialty = 2
        ' Index 310 is used, so NUM_STORES must be greater than 310 for this line to run.
        s.stores = New Byte(Squadron.NUM_STORES - 1) {} : s.stores(310) = 40
        ' pilots(1) is assigned without New, which only works if PilotInfoClass is a value type
        ' whose array elements already exist.
        s.pilots = New PilotInfoClass(Squadron.NUM_PILOTS_SQUADRON - 1) {} : s.pilots(1).pilot_id = 9 : s.pilots(1).missions_flown = 12
        s.schedule = New UInteger(Squadron.NUM_SCHEDULE - 1) {} : s.schedule(4) = &HF0
        s.rating = New Byte(Squadron.NUM_PILOTS_SQUADRON - 1) {}
        s.airbase_id = Vid(10, 1) : s.mission_score = 30 : s.squadron_patch = 4

        Dim bytes = w.Squadron(s, 73)
        Dim offset = 0
        Dim r As New Squadron(bytes, offset, 73)

        Assert.Equal(bytes.Length, offset)
        Assert.Equal(CByte(40), r.stores(310))
        Assert.Equal(CShort(12), r.pilots(1).missions_flown)
        Assert.Equal(CUInt(10), r.airbase_id.num_)
        Assert.Equal(bytes, w.Squadron(r, 73))
    End Sub

    ''' <summary>A final package that waits no more keeps only part of its mission request.</summary>
    <Theory>
    <InlineData(0, 0)>
    <InlineData(CreateByteArray.U_FINAL, 0)>
    Public Sub Package_ReadsBackWhatCreateByteArrayWrote(unitFlags As Integer, waitCycles As Byte)
        Dim p As New NewPackage
        FillUnit(p, 1101, 502)
        ' The second InlineData row sets U_FINAL with wait_cycles 0; in both rows the record must
        ' be consumed exactly and rewritten to the same bytes.
        p.unit_flags = CUInt(unitFlags) : p.wait_cycles = waitCycles
        p.elements = 2 : p.element = {Vid(501, 1), Vid(504, 1)}
        p.flights = 2 : p.takeoff = 3600000 : p.tp_time = 7000000 : p.package_flags = 4
        ' Each count matches its array: one ingress waypoint and an empty egress array for a count
        ' of 0.
        p.num_ingress_waypoints = 1 : p.ingress_waypoints = {Wp(1, 200, 300, 0)}
        p.num_egress_waypoints = 0 : p.egress_waypoints = {}
        Dim mr As New MissionRequest
        mr.requesterID = Vid(7, 1) : mr.targetID = Vid(20, 1) : mr.tot = 7200000 : mr.mission = 17
        mr.priority = 90 : mr.action_type = 3 : mr.slots = {0, 1, 0, 0}
        p.mis_request = mr

        Dim bytes = w.Package(p, 73)
        Dim offset = 0
        Dim r As New Package(bytes, offset, 73)

        Assert.Equal(bytes.Length, offset)
        Assert.Equal(CUInt(504), r.element(1).num_)
        Assert.Equal(CUInt(20), r.mis_request.targetID.num_)
        ' priority is checked in both rows, so it must be part of what the U_FINAL case still
        ' writes.
        Assert.Equal(CShort(90), r.mis_request.priority)
        Assert.Equal(bytes, w.Package(r, 73))
    End Sub

    <Fact>
    Public Sub GroundUnits_ReadBackWhatCreateByteArrayWrote()
        Dim b As New NewBattalion
        FillUnit(b, 1200, 601)
        b.orders = 2 : b.division = 5 : b.aobj = Vid(20, 1)
        b.parent_id = Vid(602, 1) : b.supply = 80 : b.morale = 90 : b.heading = 3
        Dim br As New NewBrigade
        FillUnit(br, 1201, 602)
        br.elements = 1 : br.element = {Vid(601, 1)}

        ' The two records are joined into one array and read with one shared offset: the Battalion
        ' reader moves offset to the start of the Brigade, and the final assert shows the two
        ' records together fill the array exactly.
        Dim bytes = w.Battalion(b, 73).Concat(w.Brigade(br, 73)).ToArray()
        Dim offset = 0
        Dim rb As New Battalion(bytes, offset, 73)
        Dim rbr As New Brigade(bytes, offset, 73)

        Assert.Equal(bytes.Length, offset)
        Assert.Equal(CUInt(20), rb.aobj.num_)
        Assert.Equal(CByte(90), rb.morale)
        Assert.Equal(CUInt(601), rbr.element(0).num_)
    End Sub

    ''' <summary>
    ''' The planner reads the objective entry through ObjFile and retries the sub-versions 0 to 4
    ''' until one does not throw.
    ''' </summary>
    <Fact>
    Public Sub ObjFile_ReadsObjectivesAndThrowsOnAWrongSubVersion()
        Dim objs(1) As NewObjective
        For i = 0 To 1
            objs(i) = New NewObjective
            ' Ids are 20 and 21, and the link below points to 21 - i, so objective 0 links to 21
            ' and objective 1 links to 20, each naming the other.
            objs(i).entityType = 1050 : objs(i).id = Vid(CUInt(20 + i), 1) : objs(i).x = CShort(100 + i)
            objs(i).obj_flags = 6 : objs(i).numStatuses = 2 : objs(i).fstatus = {1, 2}
            objs(i).nameId = CShort(300 + i) : objs(i).links = 1
            Dim link As New CampObjectiveLinkDataType
            link.costs = {1, 2, 3, 4, 5, 6, 7, 8} : link.id = Vid(CUInt(21 - i), 1)
            objs(i).link_data = {link}
            ' Eight ratios are set, so index 7 holds 0.25, the value checked for objective 1.
            objs(i).hasRadarData = 1 : objs(i).detect_ratio = {0.5F, 1, 1, 1, 1, 1, 1, 0.25F}
        Next
        Dim data = w.Objectives(objs(0), 86, 1).Concat(w.Objectives(objs(1), 86, 1)).ToArray()
        Dim packed = Lzss.Codec.Compress(data)
        ' The contents are built as a 16-bit count of 2, a 32-bit uncompressed length, a 32-bit
        ' compressed length and then the LZSS data, in BitConverter's machine byte order; that
        ' makes a 10-byte header before the packed bytes.
        Dim contents = BitConverter.GetBytes(2S).Concat(BitConverter.GetBytes(data.Length)).Concat(BitConverter.GetBytes(packed.Length)).Concat(packed).ToArray()

        ' The 86 and 1 match the values the objectives were written with.
        Dim r As New ObjFile(contents, 86, 1)

        Assert.Equal(2, r.objectives.Length)
        Assert.Equal(CShort(301), r.objectives(1).nameId)
        Assert.Equal(CUInt(20), r.objectives(1).link_data(0).id.num_)
        Assert.Equal(0.25F, r.objectives(1).detect_ratio(7))
        Assert.Equal(CUInt(6), CType(r.objectives(0), CampaignBase).obj_flags)
        ' The same contents read with 0 instead of 1 must throw; ThrowsAny accepts any exception
        ' type, so the test does not depend on which one is raised.
        Assert.ThrowsAny(Of Exception)(Sub()
                                           Dim wrong As New ObjFile(contents, 86, 0)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub TeaFile_ReadsTeamsWithTheirTaskingManagers()
        Dim t As New NewTeam
        t.id = Vid(1, 1) : t.who = 2 : t.cteam = 2 : t.name = "Blue" : t.teamMotto = "Onward"
        ' stance(3) and member(2) need NUM_TEAMS greater than 3, since both arrays are sized by
        ' it.
        t.member = New Byte(Team.NUM_TEAMS - 1) {} : t.member(2) = 1
        t.stance = New Short(Team.NUM_TEAMS - 1) {} : t.stance(3) = 4
        t.bonusObjs = New VU_ID(Team.MAX_BONUSES - 1) {} : t.bonusTime = New UInteger(Team.MAX_BONUSES - 1) {}
        t.objtype_priority = New Byte(Team.MAXIMUM_OBJTYPES - 1) {} : t.unittype_priority = New Byte(Team.MAXIMUM_UNITTYPES - 1) {}
        t.mission_priority = New Byte(Team.MAXIMUM_MISSIONTYPES - 1) {} : t.max_vehicle = New Byte(Team.MAX_VEHICLE_TYPES - 1) {}
        t.playerRating = 1.5F : t.offensiveAirAction.actionObjective = Vid(20, 1)
        Dim atm As New NewATM
        atm.id = Vid(2, 1) : atm.numAirbases = 1
        Dim ab As New ATMAirbase
        ab.id = Vid(10, 1) : ab.schedule = New Byte(AirTaskingManager.ATM_SCHEDULE - 1) {}
        atm.airbases = {ab} : atm.numMissionRequests = 1
        Dim mr As New MissionRequest
        mr.targetID = Vid(20, 1) : mr.slots = {1, 1, 0, 0}
        atm.missionRequests = {mr}
        Dim gtm As New NewGTM, ntm As New NewNTM
        gtm.flags = 3 : ntm.flags = 4

        ' The writer takes the teams together with one array each of air, ground and naval
        ' managers, and TeaFile gives them back as separate arrays, checked below through
        ' airTaskingManagers and navalTaskingManagers.
        Dim bytes = w.Team({t}, 73, {atm}, {gtm}, {ntm})
        Dim r As New TeaFile(bytes, 73)

        Assert.Equal("Blue", r.teams(0).name)
        Assert.Equal("Onward", r.teams(0).teamMotto)
        Assert.Equal(CShort(4), r.teams(0).stance(3))
        Assert.Equal(CUInt(20), r.teams(0).offensiveAirAction.actionObjective.num_)
        Assert.Equal(CUInt(20), r.airTaskingManagers(0).missionRequests(0).targetID.num_)
        Assert.Equal(CShort(4), r.navalTaskingManagers(0).flags)
    End Sub

    ''' <summary>
    ''' The planner patches the bullseye at bytes 1946 and 1948 of the decompressed campaign entry.
    ''' </summary>
    <Fact>
    Public Sub CmpFile_ReadsTheCampaignEntryWithTheBullseyeAt1946()
        Dim c As New CampaignClassDataType
        ' New Integer(7) {} makes eight entries per array, matching the eight TeamBasicInfo
        ' entries below.
        c.CurrentTime = 86400000 : c.TE_number_aircraft = New Integer(7) {} : c.TE_number_f16s = New Integer(7) {}
        c.TE_team_pts = New Integer(7) {} : c.BullseyeX = 123 : c.BullseyeY = 456 : c.TheaterName = "Stand-in"
        c.Scenario = "" : c.SaveFile = "" : c.UIName = ""
        c.NumRecentEventEntries = 1
        Dim ev As New EventNode
        ' eventTextSize is 8, the length of "Take off".
        ev.time = 5 : ev.eventText = "Take off" : ev.eventTextSize = 8
        c.RecentEventEntries = {ev} : c.PriorityEventEntries = {}
        c.CampMapSize = 3 : c.CampMap = {1, 2, 3}
        c.NumAvailableSquadrons = 1
        Dim sq As New SquadInfo
        ' airbaseName is padded with NULs to 40 chars; the assert trims them off again before
        ' comparing.
        sq.nameId = 12 : sq.airbaseName = "Stand-in AB".PadRight(40, Chr(0)).ToCharArray()
        c.SquadInfo = {sq} : c.Tempo = 50
        Dim tbi(7) As TeamBasicInfo
        For i = 0 To 7
            tbi(i).teamName = "Team " & i : tbi(i).teamMotto = ""
        Next

        Dim bytes = w.Cmp({c}, tbi, 73)
        Dim r As New CmpFile(bytes, 73)

        ' BullseyeX is read straight from byte 1946 of the written bytes as a 16-bit value, fixing
        ' its place in the record, while BullseyeY is checked only through the reader.
        Assert.Equal(123S, BitConverter.ToInt16(bytes, 1946))
        Assert.Equal(456S, r.campaign.BullseyeY)
        Assert.Equal("Stand-in", r.campaign.TheaterName)
        Assert.Equal("Take off", r.campaign.RecentEventEntries(0).eventText)
        Assert.Equal("Stand-in AB", New String(r.campaign.SquadInfo(0).airbaseName).TrimEnd(Chr(0)))
        Assert.Equal("Team 7", r.teamBasicInfo(7).teamName)
        Assert.Equal(CByte(50), r.campaign.Tempo)
    End Sub

    <Fact>
    Public Sub SideEntries_ReadBackWhatCreateByteArrayWrote()
        Dim po As New PrimaryObjective
        po.id = Vid(20, 1) : po.priority = {0, 0, 70, 0, 30, 0, 0, 0}
        ' CByte(4 Or 16) is 20; it is passed to the writer only, and the reader still gets 73.
        Dim pol As New PolFile(w.PoliticalFile({po}, CByte(4 Or 16)), 73)
        ' Pilots(685) makes 686 entries, and only the last one is given values, so the reader must
        ' read the full length of the array.
        Dim pilots(685) As Pilots
        pilots(685).Usage = 2 : pilots(685).Voice = 3
        Dim cs(1) As Callsigns
        cs(1).No = 9
        Dim pil As New PilFile(w.PilotsFile(pilots, cs), 73)
        Dim ce As New CampEvent
        ce.id = 7 : ce.flags = 1
        Dim evt As New EvtFile(w.EventFile({ce}), 73)
        Dim ps As New PersistantObject
        ps.x = 10.5F : ps.unionData.num_ = 20 : ps.visType = 6
        ' "Persistance" is the writer's name as declared.
        Dim pst As New PstFile(w.Persistance({ps}, 73), 73)

        Assert.Equal(CShort(30), pol.political(0).priority(4))
        Assert.Equal(CByte(3), pil.pilots(685).Voice)
        Assert.Equal(CByte(9), pil.callsigns(1).No)
        Assert.Equal(CShort(7), evt.campEvents(0).id)
        Assert.Equal(CUInt(20), pst.persistantObjects(0).unionData.num_)
    End Sub
End Class
