Imports System.Windows.Forms
Imports Xunit
Imports DorveTo
Imports DorveTo.F4Structs
Imports WeaponDeliveryPlanner

''' <summary>
''' The main window's campaign side: Open Mission's ClearTables + LoadTE on a test-made TE
''' archive (written by 001's CreateByteArray and Lzss, laid out as GetObj reads it), the map's
''' Save Bullseye button patching the .cmp entry, and the threat lookups the map's rings use.
''' </summary>
Public Class MapTests
    Private ReadOnly w As New CreateByteArray

    <Fact>
    Public Sub LoadTE_FillsFlightPackageAndObjectiveTables()
        Dim file As String = WriteTE(100, 200)
        Try
            Using f As New fclsMain
                Load(f, file)

                Assert.Equal(1, f.FlightTable.Length)
                Assert.Equal(CUInt(501), f.FlightTable(0).id.num_)
                Assert.Equal(CByte(17), f.FlightTable(0).mission)
                Assert.Equal(1, f.PackageTable.Length)
                Assert.Equal(CUInt(501), f.PackageTable(0).element(0).num_)
                Assert.Equal(2, f.UnitTable.Length)
                Assert.Equal(2, f.ObjectiveTable.Length)
                Assert.Equal(CShort(301), f.ObjectiveTable(1).nameId)
                Assert.Equal(CShort(100), f.CampaignTable(0).BullseyeX)
                ' The flight's package is found through the lookup the data card and map use.
                Assert.Equal(0, f.GetPackageNr(f.FlightTable(0).package))
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub LoadTE_NamesTheObjectivesAndCallsignsFromTheInstallation()
        Dim install = IO.Path.Combine(IO.Path.GetTempPath(), "wdp-names-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New GameInstall.Builder.StandInInstall(GameInstall.Builder.StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        Try
            Using f As fclsMain = MainFormWithTheTE(install, standIn)
                ' Flight 1 strikes the SAM site; its callsign is the first.
                Assert.Equal("Hill SAM Site", f.GetObjTName(f.FlightTable(0).waypoints(2).TargetID))
                Assert.Equal("Cobra", f.CallsignTable(f.FlightTable(0).callsign_id).Name)
            End Using
        Finally
            IO.Directory.Delete(install, True)
        End Try
    End Sub

    <Fact>
    Public Sub SaveBullseye_PatchesTheCampaignEntry()
        Dim file As String = WriteTE(100, 200)
        Try
            Using f As New fclsMain
                Load(f, file)
                f.CampaignTable(0).BullseyeX = 123
                f.CampaignTable(0).BullseyeY = 456
                ' The button's Click runs SaveTE, which ends with a message box.
                ClosingDialogs(Sub() Click(f, "btnSaveBullseye"))

                Load(f, file)
                Assert.Equal(CShort(123), f.CampaignTable(0).BullseyeX)
                Assert.Equal(CShort(456), f.CampaignTable(0).BullseyeY)
                Assert.Equal(1, f.FlightTable.Length)
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub ThreatLookups_FindListedThreatsOnly()
        Dim ppt As String = IO.Path.GetTempFileName()
        Try
            IO.File.WriteAllText(ppt, "6 24 SA-6" & vbCrLf & "S 60 Search" & vbCrLf)
            Using f As New fclsMain
                f.ClearTables()
                ClosingDialogs(Sub() f.ReadPPT(ppt, True))
                Assert.Equal(24 * clsPhyconst.NM_TO_FT, f.GetSAMRng(f.GetSAMName("6")), 1)
                Assert.Equal("S", f.GetSAMCode("Search"))
                Assert.Equal(0.0, f.GetSAMRng("SA-99"))
                Assert.Equal("", f.GetSAMName("99"))
            End Using
        Finally
            IO.File.Delete(ppt)
        End Try
    End Sub

    <Fact>
    Public Sub ReadWeather_ReadsTheMissionWeatherAndItsMap()
        Dim twx As String = IO.Path.GetTempFileName(), fmap As String = IO.Path.GetTempFileName()
        Try
            IO.File.WriteAllLines(twx, {"[Basic]", "Model=3", "ShiftTime=1,2,3,4,5", "ShiftType=2,2,3,2,1", "CellType=1,4", "CellBase=70,30",
                                        "[Weather0]", "Type=2", "[Weather4]", "Type=4", "FogEnd=3000", "QnhDay=1009"})
            IO.File.WriteAllLines(fmap, {"[Map]", "XCells=2", "YCells=1", "WeatherType=1,4", "Pressure=1013,1009",
                                         "Temperature=15,9", "WindSpeed=10,25", "WindHeading=270,180"})
            Using f As New fclsMain
                f.WxFmapFile = fmap
                Assert.True(f.ReadWeather(twx))
                Dim card As cntDataCard = CType(f.Controls.Find("cntDataCard", True)(0), cntDataCard)
                Assert.Equal(3L, card.BasicWeather.Model)
                Assert.Equal(3L, card.BasicWeather.ShiftType(2))
                Assert.Equal(30, f.CellState(1).BaseAltitude)
                Assert.Equal(2, f.WeatherTable(0).Type)
                Assert.Equal(3000.0F, f.WeatherTable(4).FogEnd)
                Assert.Equal(1009L, f.WeatherTable(4).QnhDay)
                ' Model 3: the weather map is read too, cell (X, Y) from row Y.
                Assert.Equal(1009, f.Pressure(1, 0))
                Assert.Equal(180.0F, f.WindHeading(1, 0))
                Assert.False(f.ReadWeather(twx & ".missing"))
            End Using
        Finally
            IO.File.Delete(twx)
            IO.File.Delete(fmap)
        End Try
    End Sub

    <Fact>
    Public Sub JSTAR_PutsTheTrackCornersBesideTheLeg()
        Dim install = IO.Path.Combine(IO.Path.GetTempPath(), "wdp-jstar-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New GameInstall.Builder.StandInInstall(GameInstall.Builder.StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        Try
            Using f As fclsMain = MainFormWithTheTE(install, standIn)
                ' Flight 1 flown as a JSTAR (mission 326 - 299) with its CP (action 20) at steerpoint 1.
                f.FlightTable(0).mission = 27
                f.FlightTable(0).waypoints(1).Action = 20
                f.SelFlightNr = 0
                f.JSTAR()

                Dim cp = f.FlightTable(0).waypoints(1), nxt = f.FlightTable(0).waypoints(2)
                Dim dx As Double = (nxt.GridX - cp.GridX) * clsPhyconst.KM_TO_FT, dy As Double = (nxt.GridY - cp.GridY) * clsPhyconst.KM_TO_FT
                Dim ox As Double = f.tblJSTARTrack(0).FalconX_1 - cp.GridX * clsPhyconst.KM_TO_FT
                Dim oy As Double = f.tblJSTARTrack(0).FalconY_1 - cp.GridY * clsPhyconst.KM_TO_FT
                ' Corner 1 lies 30000 ft from the CP, square to the leg CP -> next steerpoint.
                Assert.Equal(30000, Math.Sqrt(ox * ox + oy * oy), 0)
                Assert.Equal(0, (ox * dx + oy * dy) / (30000 * Math.Sqrt(dx * dx + dy * dy)), 2)
            End Using
        Finally
            IO.Directory.Delete(install, True)
        End Try
    End Sub

    ' The map's redraw after Open Mission on the stand-in installation, with two points 100 px apart in the middle of the
    ' map (pixel = (FalconY, CampH - FalconX) / the scale Draw takes).
    <Fact>
    Public Sub Draw_ShowsTheTwentyFifthSteerpointAndItsLeg()
        Dim install As String = IO.Path.Combine(IO.Path.GetTempPath(), "wdp-map-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = OpenedOnStandIn(install)
            Dim fpp As Double = m.CampH / m.bitThrMap.Height, row As Integer = m.bitThrMap.Height \ 2, col As Integer = m.bitThrMap.Width \ 2
            m.tblCampSTPT(23).FalconX = CSng(m.CampH - row * fpp) : m.tblCampSTPT(23).FalconY = CSng(col * fpp)
            m.tblCampSTPT(24).FalconX = CSng(m.CampH - row * fpp) : m.tblCampSTPT(24).FalconY = CSng((col + 100) * fpp)
            ' the leg from steerpoint 24 to 25, white on the dark map
            Assert.Equal(Drawing.Color.White.ToArgb(), Drawn(m).GetPixel(col + 50, row).ToArgb())
        End Using
        IO.Directory.Delete(install, True)
    End Sub

    ' A route line with its second slot empty: no segment from the map's top-left corner to the third point.
    <Fact>
    Public Sub Draw_RouteLineWithAnEmptySlot_DrawsNoSegmentFromTheCorner()
        Dim install As String = IO.Path.Combine(IO.Path.GetTempPath(), "wdp-map-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = OpenedOnStandIn(install)
            Dim fpp As Double = m.CampH / m.bitThrMap.Height, row As Integer = m.bitThrMap.Height \ 2, col As Integer = m.bitThrMap.Width \ 2
            ' halfway between the corner (-1, -1) and the third point's segment end (col + 99, row - 1)
            Dim x As Integer = (col + 98) \ 2, y As Integer = (row - 2) \ 2
            Dim plain As Integer = Drawn(m).GetPixel(x, y).ToArgb()
            m.tblCampLine(0).FalconX = CSng(m.CampH - row * fpp) : m.tblCampLine(0).FalconY = CSng(col * fpp)
            m.tblCampLine(2).FalconX = CSng(m.CampH - row * fpp) : m.tblCampLine(2).FalconY = CSng((col + 100) * fpp)
            Assert.Equal(plain, Drawn(m).GetPixel(x, y).ToArgb())
        End Using
        IO.Directory.Delete(install, True)
    End Sub

    ' Checking one SAM box, SA-11 alone, turns recon mode on.
    <Fact>
    Public Sub SA11BoxAlone_TurnsReconOn()
        Dim install As String = IO.Path.Combine(IO.Path.GetTempPath(), "wdp-map-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = OpenedOnStandIn(install)
            Click(m, "chbSA11")
            Assert.True(m.blnRecon)
        End Using
        IO.Directory.Delete(install, True)
    End Sub

    ''' <summary>The program started on the stand-in installation with its campaign opened (Open Mission's ClearTables and LoadTE).</summary>
    Private Shared Function OpenedOnStandIn(ByVal install As String) As fclsMain
        Dim m As fclsMain = DtcTests.StartedOnStandIn(install)
        m.TeFile = m.strLastTeFile
        m.ClearTables()
        m.LoadTE()
        Return m
    End Function

    ''' <summary>The map as the redraw leaves it on the screen.</summary>
    Private Shared Function Drawn(ByVal m As fclsMain) As Drawing.Bitmap
        m.Draw(True)
        Return CType(CType(m.Controls.Find("cntMap", True)(0), cntImageControl).Image, Drawing.Bitmap)
    End Function

    <Fact>
    Public Sub AutoPPT_UnitOnAMiddleSteerpoint_IsLoadedFirst()
        Dim install = IO.Path.Combine(IO.Path.GetTempPath(), "wdp-autoppt-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New GameInstall.Builder.StandInInstall(GameInstall.Builder.StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        Try
            Using f As fclsMain = MainFormWithTheTE(install, standIn)
                ' Two threats of flight 1: one on its target (steerpoint 2), one a km beside its last steerpoint.
                f.SelFlightNr = 0
                Dim tgt = f.FlightTable(0).waypoints(2), last = f.FlightTable(0).waypoints(4)
                Dim onTarget As New Camp_PPT With {.Name = "On", .FalconX = tgt.GridY * clsPhyconst.KM_TO_FT, .FalconY = tgt.GridX * clsPhyconst.KM_TO_FT}
                Dim beside As New Camp_PPT With {.Name = "Beside", .FalconX = (last.GridY + 1) * clsPhyconst.KM_TO_FT, .FalconY = last.GridX * clsPhyconst.KM_TO_FT}
                f.tblAF_PPT = {beside, onTarget}
                f.nmbOfPPT = 2
                Click(f, "btnAutoPPT")
                Assert.Equal({"On", "Beside"}, {f.tblCampPPT(0).Name, f.tblCampPPT(1).Name})
            End Using
        Finally
            IO.Directory.Delete(install, True)
        End Try
    End Sub

    ''' <summary>
    ''' Open Mission's order: ClearTables, then LoadTE. The class table marks entity types 1100
    ''' and 1101 as an air unit flight and package, as LoadFalconDatabase would read them.
    ''' </summary>
    Private Sub Load(ByVal f As fclsMain, ByVal file As String)
        Dim ct(1001) As Falcon4EntityClassType
        For i As Integer = 0 To ct.Length - 1
            ct(i).vuClassData.classInfo_ = New Byte(7) {}
        Next
        ct(1000).vuClassData.classInfo_ = New Byte() {2, 6, 1, 0, 0, 0, 0, 0}
        ct(1001).vuClassData.classInfo_ = New Byte() {2, 6, 2, 0, 0, 0, 0, 0}
        f.classTableEntries = ct
        f.TeFile = file
        f.ClearTables()
        f.LoadTE()
    End Sub

    ''' <summary>
    ''' A TE archive: Int32 directory offset, the directory (Int32 count, then name length, name,
    ''' UInt32 offset, UInt32 length per entry) and the entries; the .cmp slot has room behind
    ''' its data for the recompressed data to grow.
    ''' </summary>
    Private Function WriteTE(ByVal bullsX As Short, ByVal bullsY As Short) As String
        Dim entries As New List(Of KeyValuePair(Of String, Byte()))
        entries.Add(New KeyValuePair(Of String, Byte())("test.ver", w.Version(73)))
        entries.Add(New KeyValuePair(Of String, Byte())("test.obj", ObjEntry()))
        entries.Add(New KeyValuePair(Of String, Byte())("test.uni", UniEntry()))
        entries.Add(New KeyValuePair(Of String, Byte())("test.cmp", CmpEntry(bullsX, bullsY)))

        Dim dirSize As Integer = 4
        For Each e In entries
            dirSize += 1 + e.Key.Length + 8
        Next
        Dim dir As New List(Of Byte)(BitConverter.GetBytes(entries.Count))
        Dim data As New List(Of Byte)
        Dim offset As Integer = 4 + dirSize
        For Each e In entries
            dir.Add(CByte(e.Key.Length))
            dir.AddRange(Text.Encoding.ASCII.GetBytes(e.Key))
            dir.AddRange(BitConverter.GetBytes(CUInt(offset + data.Count)))
            dir.AddRange(BitConverter.GetBytes(CUInt(e.Value.Length)))
            data.AddRange(e.Value)
        Next

        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllBytes(file, BitConverter.GetBytes(4).Concat(dir).Concat(data).ToArray())
        Return file
    End Function

    Private Function CmpEntry(ByVal bullsX As Short, ByVal bullsY As Short) As Byte()
        Dim c As New CampaignClassDataType
        c.CurrentTime = 86400000 : c.TheaterSizeX = 1024 : c.TheaterSizeY = 1024
        c.TE_number_aircraft = New Integer(7) {} : c.TE_number_f16s = New Integer(7) {} : c.TE_team_pts = New Integer(7) {}
        c.BullseyeX = bullsX : c.BullseyeY = bullsY
        c.TheaterName = "Stand-in" : c.Scenario = "" : c.SaveFile = "test" : c.UIName = ""
        c.RecentEventEntries = {} : c.PriorityEventEntries = {} : c.CampMap = {} : c.SquadInfo = {}
        Dim tbi(7) As TeamBasicInfo
        For i As Integer = 0 To 7
            tbi(i).teamName = "Team " & i : tbi(i).teamMotto = ""
        Next
        Dim raw As Byte() = w.Cmp({c}, tbi, 73)
        Dim packed As Byte() = Lzss.Codec.Compress(raw)
        Return BitConverter.GetBytes(packed.Length).Concat(BitConverter.GetBytes(raw.Length)).Concat(packed).Concat(New Byte(63) {}).ToArray()
    End Function

    ''' <summary>Int16 count, Int32 uncompressed size, Int32 compressed size, LZSS data.</summary>
    Private Function Packed(ByVal count As Short, ByVal raw As Byte()) As Byte()
        Dim p As Byte() = Lzss.Codec.Compress(raw)
        Return BitConverter.GetBytes(count).Concat(BitConverter.GetBytes(raw.Length)).Concat(BitConverter.GetBytes(p.Length)).Concat(p).ToArray()
    End Function

    Private Function ObjEntry() As Byte()
        Dim raw As New List(Of Byte)
        For i As Integer = 0 To 1
            Dim o As New NewObjective
            o.entityType = 1050 : o.id = Vid(CUInt(20 + i), 1) : o.x = CShort(100 + i) : o.y = 200
            o.numStatuses = 1 : o.fstatus = {0} : o.nameId = CShort(300 + i) : o.links = 0 : o.link_data = {}
            o.detect_ratio = {}
            raw.AddRange(w.Objectives(o, 73, 0))
        Next
        Return Packed(2, raw.ToArray())
    End Function

    Private Function UniEntry() As Byte()
        Dim fl As New NewFlight
        FillUnit(fl, 1100, 501)
        fl.mission = 17 : fl.callsign_id = 3 : fl.callsign_num = 2
        fl.package = Vid(502, 1) : fl.squadron = Vid(503, 1) : fl.slots = {0, 1, 2, 3} : fl.pilots = {5, 6, 7, 8}
        fl.plane_stats = {1, 1, 1, 1} : fl.player_slots = {255, 255, 255, 255}
        Dim lo As New LoadoutStruct
        lo.WeaponID = New Short(15) {} : lo.WeaponCount = New Byte(15) {}
        fl.loadouts = 1 : fl.loadout = {lo}

        Dim pk As New NewPackage
        FillUnit(pk, 1101, 502)
        pk.elements = 1 : pk.element = {Vid(501, 1)} : pk.flights = 1
        pk.num_ingress_waypoints = 0 : pk.ingress_waypoints = {} : pk.num_egress_waypoints = 0 : pk.egress_waypoints = {}
        Dim mr As New MissionRequest
        mr.mission = 17 : mr.slots = {0, 0, 0, 0}
        pk.mis_request = mr

        Return Packed(2, w.Flight(fl, 73).Concat(w.Package(pk, 73)).ToArray())
    End Function

    Private Shared Function Vid(ByVal num As UInteger, ByVal creator As UInteger) As VU_ID
        Dim v As New VU_ID
        v.num_ = num : v.creator_ = creator
        Return v
    End Function

    Private Shared Sub FillUnit(ByVal u As Unit, ByVal entityType As Short, ByVal num As UInteger)
        u.entityType = entityType : u.id = Vid(num, 1) : u.x = 120 : u.y = 340 : u.owner = 2 : u.campId = CShort(num)
        u.numWaypoints = 1
        Dim wp As New WayPoint
        wp.haves = 3 : wp.GridX = 121 : wp.GridY = 341 : wp.TargetID = Vid(20, 1)
        u.waypoints = {wp}
    End Sub

    ''' <summary>Raises a button's Click as a user's click does (the form is never shown).</summary>
    Private Shared Sub Click(ByVal f As Form, ByVal name As String)
        Dim btn As Control = f.Controls.Find(name, True)(0)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(btn, {EventArgs.Empty})
    End Sub

    ''' <summary>A main form with the stand-in installation's database and TE loaded.</summary>
    Private Shared Function MainFormWithTheTE(ByVal install As String, ByVal standIn As GameInstall.Builder.StandInInstall) As fclsMain
        Dim f As fclsMain = StartTests.NewMainForm()
        f.strFalconDir = install
        f.blnFalconFound = True
        f.blnVersion = True
        f.ReadTdf(install & "\Data\Terrdata\theaterdefinition\theater.lst")
        f.objectdir = f.arrTheaters(0).objectdir
        f.GetType().GetMethod("LoadFalconDatabase", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {})
        f.TeFile = f.arrTheaters(0).campaigndir & standIn.TeFileName
        f.ClearTables()
        f.LoadTE()
        Return f
    End Function

    ''' <summary>Runs action and closes the modal message boxes it opens.</summary>
    Friend Shared Sub ClosingDialogs(ByVal action As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If frm.Modal Then frm.Close()
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' The library's parameterless constructors are Protected: these open them to build records.
    Private Class NewFlight
        Inherits Flight
    End Class
    Private Class NewPackage
        Inherits Package
    End Class
    Private Class NewObjective
        Inherits Objective
    End Class

End Class
