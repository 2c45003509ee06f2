' Stand-in for the game's installation: the records of a small installation (one theater, two
' airbases, a SAM site, a bridge, two teams, one package of two flights, a tanker) and the code that writes
' them in the files and folders the planner reads, through the project's own writers where they
' exist (001's CreateByteArray, Lzss and table writers, 002's Write* methods).
Imports System.Text
Imports System.Text.RegularExpressions
Imports Database

''' <summary>
''' The stand-in installation. The game-specific file names (the object tables' prefix, the config
''' file, the default campaign file) are taken from the planner's own source, so that the stand-in
''' is named exactly as the planner reads it.
''' </summary>
Public Class StandInInstall

    ''' <summary>Campaign file version the stand-in is written in.</summary>
    Public Const Version As Integer = 73
    ''' <summary>Callsign (user name) whose .ini the stand-in holds.</summary>
    Public Const CallsignName As String = "StandIn"
    Public Const TheaterName As String = "Stand-in"
    ''' <summary>File version of the launcher: the DTC writes Open and Harpoon steerpoints above build 14300.</summary>
    Public Const LauncherVersion As String = "1.0.14400.0"

    ' Folders below the installation, all lower case: the planner lower-cases the terrain path.
    Public Const TdfFile As String = "terrdata/theaterdefinition/standin.tdf"
    Public Const CampaignDir As String = "campaign/save"
    Public Const ObjectDir As String = "terrdata/objects"
    Public Const TerrainDir As String = "terrdata/standin/terrain"
    ''' <summary>The sound folder, below the installation (the planner's fclsMain.sounddir points at it).</summary>
    Public Const SoundDir As String = "data/sounds"
    ''' <summary>The Threats page's tone files (the File and File Acq names of its database, as .ogg).</summary>
    Public Shared ReadOnly ThreatTones() As String = {"sa2", "SA2acq", "sa6", "zsu23"}
    Public Const FeetPerKm As Single = 3279.98F

    ' Terrain: posts 4 km apart at level 0, 3 levels, 16 x 16 posts per block, 256 posts a side:
    ' a theater of 1024 x 1024 km, the size the planner's map draws.
    Public Const FeetBetweenL0Posts As Single = 4 * FeetPerKm
    Public Const NumLODs As Integer = 3
    Public Const PostsPerSide As Integer = 256

    Public ReadOnly TablePrefix As String
    Public ReadOnly ConfigFileName As String
    Public ReadOnly TeFileName As String
    ''' <summary>The aircraft types the Performance page lists (cntPerformance.AtmosphereAndAirport.vb), each once.</summary>
    Public ReadOnly AircraftTypes As String()

    ' Object database.
    Public ClassEntries() As Falcon4EntityClassType
    Public ObjectClasses() As ObjClassDataType
    Public FeatureEntries() As FeatureEntry
    Public FeatureClasses() As FeatureClassDataType
    Public UnitClasses() As UnitClassDataType
    Public Vehicles() As VehicleClassDataType
    Public Weapons() As WeaponClassDataType
    Public WeaponLists() As WeaponListDataType
    Public SimWeapons() As SimWeaponDataType
    Public SquadStores() As SquadronStoresDataType
    Public Radars() As RadarDataType
    Public Rwrs() As RwrDataType
    Public Rockets() As RocketClassDataType
    Public Visuals() As VisualDataType
    Public IRData() As IRDataType
    Public DirtyData() As DirtyDataClassType
    Public AcDefs() As SimACDefType
    Public PtHeaders() As PtHeaderDataType

    ' Campaign.
    Public Campaign As CampaignClassDataType
    Public TeamInfo() As TeamBasicInfo
    Public Objectives() As Objective
    Public Units() As Unit
    Public Teams() As Team
    Public AirTaskingManagers() As AirTaskingManager
    Public GroundTaskingManagers() As GroundTaskingManager
    Public NavalTaskingManagers() As NavalTaskingManager
    Public Politics() As PrimaryObjective
    Public TeamMask As Byte = 6
    Public PilotEntries() As Pilots
    Public CallsignEntries() As Callsigns
    ''' <summary>The objectives' names, by name id (0: no name).</summary>
    Public ObjectiveNames() As String = {"", "Blue Airbase", "Red Airbase", "Hill SAM Site", "River Bridge"}
    Public ObjectiveDeltas() As ObjectiveDeltas
    Public Persistents() As PersistantObject
    Public Events() As CampEvent

    ' Class table indexes (entity type = index + 100).
    Public Const CT_AIRBASE As Short = 0, CT_SAMSITE As Short = 1, CT_BRIDGE_OBJ As Short = 2
    Public Const CT_RUNWAY As Short = 3, CT_HANGAR As Short = 4, CT_BRIDGE As Short = 5, CT_SAM_FEATURE As Short = 6
    Public Const CT_FLIGHT As Short = 7, CT_PACKAGE As Short = 8, CT_SQUADRON As Short = 9, CT_SAM_BATTALION As Short = 10
    Public Const CT_FIGHTER As Short = 11, CT_SAM_LAUNCHER As Short = 12, CT_SAM_RADAR As Short = 13, CT_FIGHTER_B As Short = 14
    Public Const CT_FIRST_TRUCK As Short = 15 ' 15 to 20: six trucks, vehicle table rows 4 to 9
    ' The fighters are named as the Performance page's aircraft types (looked up by name from
    ' vehicle 1 on): F-16C-52 is the type its list selects by default, F-16C-50 CCIP the entry at
    ' index 9 (Setup.ini [Performance] Type=9, the program's default) of its list below build 14127;
    ' each other type its lists hold (AircraftTypes) follows the trucks with the fighter's data.
    Public Const FighterName As String = "F-16C-52", FighterBName As String = "F-16C-50 CCIP"
    ' Vehicle table rows (a class entry's dataType): the fighters from row 1 on.
    Public Const VCD_SAM_RADAR As Short = 0, VCD_FIGHTER As Short = 1, VCD_FIGHTER_B As Short = 2, VCD_SAM_LAUNCHER As Short = 3
    Public Const CT_BOMB As Short = 21, CT_AAM As Short = 22, CT_FUEL_TANK As Short = 23, CT_SAM_MISSILE As Short = 24

    Public Sub New(repoRoot As String)
        Dim src As String = Path.Combine(repoRoot, "WeaponDeliveryPlanner", "src")
        TablePrefix = FindInSource(Path.Combine(src, "fclsMain.GameDatabase.vb"), "objectdir & ""(\w+)\.ct""")
        ConfigFileName = FindInSource(Path.Combine(src, "fclsMain.TheaterFiles.vb"), "\\User\\Config\\([^""\\]+\.cfg)""")
        TeFileName = FindInSource(Path.Combine(src, "fclsMain.LoadAndClose.vb"), "campaigndir & ""([^""]+\.tac)""")
        AircraftTypes = Regex.Matches(IO.File.ReadAllText(Path.Combine(src, "cntPerformance.AtmosphereAndAirport.vb")), "cboType\.Items\.Add\(""([^""]+)""\)") _
            .Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Distinct().ToArray()
        MakeDatabase()
        MakeCampaign()
    End Sub

    ''' <summary>The folder holding WeaponDeliveryPlanner.slnx, searched upwards from dir.</summary>
    Public Shared Function FindRepoRoot(dir As String) As String
        Dim d As New DirectoryInfo(dir)
        While d IsNot Nothing AndAlso Not File.Exists(Path.Combine(d.FullName, "WeaponDeliveryPlanner.slnx"))
            d = d.Parent
        End While
        If d Is Nothing Then Throw New DirectoryNotFoundException("No WeaponDeliveryPlanner.slnx above " & dir)
        Return d.FullName
    End Function

    Private Shared Function FindInSource(file As String, pattern As String) As String
        Dim m As Match = Regex.Match(IO.File.ReadAllText(file), pattern)
        If Not m.Success Then Throw New InvalidDataException("The planner's file name (" & pattern & ") is not in " & file)
        Return m.Groups(1).Value
    End Function

    ''' <summary>The object table file of an extension, e.g. "ct".</summary>
    Public Function TableFile(ext As String) As String
        Return ObjectDir & "/" & TablePrefix & "." & ext
    End Function

    ''' <summary>Terrain elevation in feet at a point (feet north and east of the south-west corner): a hill in the middle.</summary>
    Public Shared Function Elevation(feetNorth As Double, feetEast As Double) As Integer
        Dim half As Double = PostsPerSide * FeetBetweenL0Posts / 2
        Dim dn As Double = (feetNorth - half) / (half / 3.2)
        Dim de As Double = (feetEast - half) / (half / 3.2)
        Return CInt(200 + 2800 * Math.Exp(-(dn * dn + de * de)))
    End Function

#Region "Records"

    Private Shared Function Chars(text As String, length As Integer) As Char()
        Return text.PadRight(length, ChrW(0)).Substring(0, length).ToCharArray()
    End Function

    Private Shared Function Vid(num As UInteger) As VU_ID
        Dim v As New VU_ID
        v.num_ = num : v.creator_ = 1
        Return v
    End Function

    Private Shared Function ClassEntry(domain As Byte, cls As Byte, type As Byte, stype As Byte, dataType As Short) As Falcon4EntityClassType
        Dim e As New Falcon4EntityClassType
        e.vuClassData.classInfo_ = {domain, cls, type, stype, 0, 0}
        e.dataType = dataType
        Return e
    End Function

    Private Sub MakeDatabase()
        Const Air As Byte = 2, Land As Byte = 3
        Const Feature As Byte = 2, Objective As Byte = 4, UnitCls As Byte = 6, Vehicle As Byte = 7
        ClassEntries = {
            ClassEntry(Land, Objective, 1, 0, 0), ClassEntry(Land, Objective, 31, 0, 1), ClassEntry(Land, Objective, 6, 0, 2),
            ClassEntry(Land, Feature, 11, 0, 0), ClassEntry(Land, Feature, 45, 0, 1), ClassEntry(Land, Feature, 16, 0, 2), ClassEntry(Land, Feature, 33, 0, 3),
            ClassEntry(Air, UnitCls, 1, 0, 0), ClassEntry(Air, UnitCls, 2, 0, 1), ClassEntry(Air, UnitCls, 3, 0, 2), ClassEntry(Land, UnitCls, 1, 1, 3),
            ClassEntry(Air, Vehicle, 1, 0, VCD_FIGHTER), ClassEntry(Land, Vehicle, 3, 0, VCD_SAM_LAUNCHER), ClassEntry(Land, Vehicle, 4, 0, VCD_SAM_RADAR),
            ClassEntry(Air, Vehicle, 1, 0, VCD_FIGHTER_B), ClassEntry(Land, Vehicle, 4, 0, 4), ClassEntry(Land, Vehicle, 4, 0, 5), ClassEntry(Land, Vehicle, 4, 0, 6),
            ClassEntry(Land, Vehicle, 4, 0, 7), ClassEntry(Land, Vehicle, 4, 0, 8), ClassEntry(Land, Vehicle, 4, 0, 9),
            ClassEntry(Air, Vehicle, 2, 0, 0), ClassEntry(Air, Vehicle, 6, 0, 1), ClassEntry(Air, Vehicle, 4, 0, 2), ClassEntry(Air, Vehicle, 6, 0, 3)}

        ' Objective classes and their features: an airbase (runway, hangar), a SAM site, a bridge.
        ObjectClasses = {ObjClass(0, "Airbase", 2, 0, 10001), ObjClass(1, "SAM Site", 1, 2, 10031), ObjClass(2, "Bridge", 1, 3, 10006)}
        FeatureEntries = {Fed(CT_RUNWAY, 2, 0, 0, 0), Fed(CT_HANGAR, 0, 1500, 800, 90), Fed(CT_SAM_FEATURE, 0, 0, 0, 0), Fed(CT_BRIDGE, 2, 0, 0, 45)}
        FeatureClasses = {Fcd(CT_RUNWAY, "Runway", 11), Fcd(CT_HANGAR, "Hangar", 45), Fcd(CT_BRIDGE, "Bridge span", 16), Fcd(CT_SAM_FEATURE, "SAM revetment", 33)}

        UnitClasses = {Ucd(CT_FLIGHT, "Fighter Flight", {CT_FIGHTER}, 5, 0),
                       Ucd(CT_PACKAGE, "Package", {}, 5, 0),
                       Ucd(CT_SQUADRON, "Fighter Squadron", {CT_FIGHTER}, 5, 0),
                       Ucd(CT_SAM_BATTALION, "SAM Battalion", {CT_SAM_RADAR, CT_SAM_LAUNCHER, CT_SAM_LAUNCHER}, 2, 1)}

        ReDim Vehicles(9)
        Vehicles(VCD_SAM_RADAR) = Vcd(CT_SAM_RADAR, "SA-6", "SAMR", 0, 0)
        Vehicles(VCD_FIGHTER) = Vcd(CT_FIGHTER, FighterName, "F16", 0, 0)
        Vehicles(VCD_FIGHTER_B) = Vcd(CT_FIGHTER_B, FighterBName, "F16", 0, 0)
        Vehicles(VCD_SAM_LAUNCHER) = Vcd(CT_SAM_LAUNCHER, "SAM Launcher", "SAML", 0, CT_SAM_MISSILE)
        For i = 4 To 9
            Vehicles(i) = Vcd(CShort(CT_FIRST_TRUCK + i - 4), "Truck " & (i - 3), "TRK", 0, 0)
        Next
        For Each f In {VCD_FIGHTER, VCD_FIGHTER_B}
            Vehicles(f).MaxSpeed = 1200 : Vehicles(f).CruiseAlt = 25000 : Vehicles(f).CallsignIndex = 0 : Vehicles(f).CallsignSlots = 2
            Vehicles(f).MaxWt = 42300 : Vehicles(f).EmptyWt = 19000 : Vehicles(f).FuelWt = 7000 : Vehicles(f).NumberOfPilots = 1
        Next
        Vehicles(VCD_SAM_LAUNCHER).RadarType = 0 : Vehicles(VCD_SAM_RADAR).RadarType = 0
        For Each t In AircraftTypes.Except({FighterName, FighterBName})
            Dim v As VehicleClassDataType = Vehicles(VCD_FIGHTER)
            v.Index = CShort(ClassEntries.Length) : v.Name = Chars(t, 15)
            ClassEntries = ClassEntries.Concat({ClassEntry(Air, Vehicle, 1, 0, CShort(Vehicles.Length))}).ToArray()
            Vehicles = Vehicles.Concat({v}).ToArray()
        Next

        Weapons = {Wcd(CT_BOMB, "Bomb 500", 500, 0), Wcd(CT_AAM, "AAM Radar", 90, 30), Wcd(CT_FUEL_TANK, "Fuel Tank 370", 2800, 0), Wcd(CT_SAM_MISSILE, "SAM Missile", 200, 25)}

        For si = 0 To Weapons.Length - 1 : Weapons(si).SimDataIdx = CShort(si) : Next

        Dim wl As New WeaponListDataType
        wl.Name = Chars("Fighter stores", 16) : wl.WeaponID = New Short(63) {} : wl.Quantity = New Byte(63) {}
        wl.WeaponID(0) = 0 : wl.Quantity(0) = 4 : wl.WeaponID(1) = 1 : wl.Quantity(1) = 2 : wl.WeaponID(2) = 2 : wl.Quantity(2) = 2
        WeaponLists = {wl}

        SimWeapons = {Swd("MK500", 500), Swd("AAM", 350), Swd("TANK", 2800), Swd("SAM", 1500)}

        Dim ssd As New SquadronStoresDataType
        ssd.Stores = New Byte(599) {} : ssd.Stores(0) = 40 : ssd.Stores(1) = 20 : ssd.Stores(2) = 10
        SquadStores = {ssd}

        Dim rd As New RadarDataType
        rd.RWRsound = 1 : rd.RWRsymbol = 6 : rd.Lethality = {0.5F, 0.1F} : rd.NominalRange = 150000 : rd.BeamHalfAngle = 0.05F
        rd.ScanHalfAngle = 1.0F : rd.SweepRate = 1.5F : rd.CoastTime = 3000
        Radars = {rd}
        Dim rw As New RwrDataType
        rw.nominalRange = 200000 : rw.top = 1 : rw.bottom = -1 : rw.left = -1 : rw.right = 1
        Rwrs = {rw}
        Dim rk As New RocketClassDataType
        rk.weaponId = 0 : rk.nweaponId = 0 : rk.weaponCount = 0
        Rockets = {rk}
        Dim vs As New VisualDataType
        vs.nominalRange = 30000 : vs.top = 0.5F : vs.bottom = -0.5F : vs.left = -1 : vs.right = 1
        Visuals = {vs}
        Dim ir As New IRDataType
        ir.NominalRange = 30000 : ir.FOVHalfAngle = 0.5F : ir.GimbalLimitHalfAngle = 1 : ir.GroundFactor = 0.01F : ir.FlareChance = 0.3F
        IRData = {ir}
        Dim dd As New DirtyDataClassType
        dd.Priority = 1
        DirtyData = {dd}
        Dim ac As New SimACDefType
        ac.combatClass = 1 : ac.airframeIdx = 0 : ac.signatureIdx = 0
        AcDefs = {ac}
        Dim ph As New PtHeaderDataType
        ph.objID = CT_AIRBASE : ph.type = 1 : ph.count = 2 : ph.first = 0 : ph.nextHeader = -1
        PtHeaders = {ph}
    End Sub

    Private Shared Function ObjClass(index As Short, name As String, features As Short, first As Short, icon As Short) As ObjClassDataType
        Dim o As New ObjClassDataType
        o.Index = index : o.Name = Chars(name, 20) : o.Features = features : o.FirstFeature = first : o.IconIndex = icon
        Return o
    End Function

    Private Shared Function Fed(index As Short, flags As Short, x As Single, y As Single, facing As Short) As FeatureEntry
        Dim f As New FeatureEntry
        f.Index = index : f.Flags = flags : f.Offset.x = x : f.Offset.y = y : f.Value = 1 : f.Facing = facing
        Return f
    End Function

    Private Shared Function Fcd(index As Short, name As String, priority As Byte) As FeatureClassDataType
        Dim f As New FeatureClassDataType
        f.Index = index : f.Name = Chars(name, 20) : f.Priority = priority : f.HitPoints = 100 : f.Height = 20
        f.Detection = New Byte(7) {} : f.DamageMod = New Byte(10) {}
        Return f
    End Function

    Private Shared Function Ucd(index As Short, name As String, vehicles As Short(), detectAir As Byte, radarVehicle As Byte) As UnitClassDataType
        Dim u As New UnitClassDataType
        u.Index = index : u.Name = Chars(name, 20) : u.VehicleType = New Short(15) {}
        Array.Copy(vehicles, u.VehicleType, vehicles.Length)
        u.Detection = New Byte(7) {} : u.Detection(5) = detectAir * 4
        u.Fuel = -100 : u.MoveType = If(index = CT_SAM_BATTALION, CByte(3), CByte(5)) : u.RadarVehicle = radarVehicle
        Return u
    End Function

    Private Shared Function Vcd(index As Short, name As String, nctr As String, flags As UInteger, weapon As Short) As VehicleClassDataType
        Dim v As New VehicleClassDataType
        v.Index = index : v.HitPoints = 50 : v.Flags = flags : v.Name = Chars(name, 15) : v.NCTR = Chars(nctr, 5) : v.RCSfactor = 1
        v.HitChance = New Byte(7) {} : v.Strength = New Byte(7) {} : v.Range = New Byte(7) {} : v.Detection = New Byte(7) {}
        v.Weapon = New Short(15) {} : v.Weapons = New Byte(15) {} : v.DamageMod = New Byte(10) {}
        v.Weapon(1) = weapon : v.Weapons(1) = If(weapon <> 0, CByte(2), CByte(0))
        Return v
    End Function

    Private Shared Function Wcd(index As Short, name As String, weight As UShort, range As Short) As WeaponClassDataType
        Dim w As New WeaponClassDataType
        w.Index = index : w.Name = Chars(name, 18) : w.Weight = weight : w.Range = range : w.Strength = 100
        w.HitChance = New Byte(7) {} : w.DragIndex = 10 : w.BlastRadius = 100 : w.MaxAlt = 40 : w.SimDataIdx = -1
        Return w
    End Function

    Private Shared Function Swd(mnemonic As String, weight As Single) As SimWeaponDataType
        Dim s As New SimWeaponDataType
        s.mnemonic = Chars(mnemonic, 8) : s.weight = weight : s.cd = 0.1F : s.area = 1
        Return s
    End Function

#End Region ' Records

#Region "Campaign"

    Private Class NewObjective : Inherits Objective
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewSquadron : Inherits Squadron
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewFlight : Inherits Flight
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewPackage : Inherits Package
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewBattalion : Inherits Battalion
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewTeam : Inherits Team
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewObjDelta : Inherits ObjectiveDeltas
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewATM : Inherits AirTaskingManager
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewGTM : Inherits GroundTaskingManager
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    Private Class NewNTM : Inherits NavalTaskingManager
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ' Positions in km from the south-west corner (the campaign grid).
    Private Shared Sub Place(c As CampaignBase, classIndex As Short, num As UInteger, x As Short, y As Short, owner As Byte)
        c.entityType = classIndex + 100S : c.id = Vid(num) : c.x = x : c.y = y : c.owner = owner : c.campId = CShort(num)
    End Sub

    Private Shared Function Obj(classIndex As Short, num As UInteger, x As Short, y As Short, owner As Byte, nameId As Short, statuses As Integer) As Objective
        Dim o As New NewObjective
        Place(o, classIndex, num, x, y, owner)
        o.numStatuses = CByte(statuses) : o.fstatus = New Byte(statuses - 1) {}
        o.supply = 100 : o.fuel = 100 : o.priority = 50 : o.nameId = nameId : o.first_owner = owner
        o.links = 0 : o.link_data = {} : o.hasRadarData = 0
        Return o
    End Function

    Private Shared Function Wp(x As Short, y As Short, z As Short, arrive As UInteger, action As Byte, target As UInteger) As WayPoint
        Dim w As New WayPoint
        w.GridX = x : w.GridY = y : w.GridZ = z : w.Arrive = arrive : w.Depart = arrive : w.Action = action : w.Formation = 1
        w.haves = 1
        If target <> 0 Then
            w.haves = 3 : w.TargetID = Vid(target) : w.TargetBuilding = 0
        End If
        Return w
    End Function

    Private Sub MakeCampaign()
        Const Hour As UInteger = 3600000UI
        ' Objectives: two airbases of team 1 and 2, a SAM site and a bridge of team 2.
        Objectives = {Obj(CT_AIRBASE, 1, 200, 200, 1, 1, 2), Obj(CT_AIRBASE, 2, 600, 580, 2, 2, 2),
                      Obj(CT_SAMSITE, 3, 450, 440, 2, 3, 1), Obj(CT_BRIDGE_OBJ, 4, 380, 520, 2, 4, 1)}

        Dim sq As New NewSquadron
        Place(sq, CT_SQUADRON, 101, 200, 200, 1)
        sq.name_id = 1 : sq.numWaypoints = 0 : sq.waypoints = {}
        sq.fuel = 50000 : sq.specialty = 1 : sq.stores = New Byte(Squadron.NUM_STORES - 1) {}
        sq.stores(0) = 40 : sq.stores(1) = 20 : sq.stores(2) = 10
        sq.pilots = New PilotInfoClass(Squadron.NUM_PILOTS_SQUADRON - 1) {}
        For i = 0 To sq.pilots.Length - 1
            sq.pilots(i).pilot_id = CShort(i) : sq.pilots(i).pilot_skill_and_rating = 2
        Next
        sq.schedule = New UInteger(Squadron.NUM_SCHEDULE - 1) {} : sq.rating = New Byte(Squadron.NUM_PILOTS_SQUADRON - 1) {}
        sq.airbase_id = Vid(1) : sq.hot_spot = Vid(3)

        Dim flights(1) As Flight
        For f = 0 To 1
            Dim fl As New NewFlight
            Place(fl, CT_FLIGHT, CUInt(103 + f), 200, 200, 1)
            fl.z = 0 : fl.name_id = CShort(f + 1)
            Dim target As UInteger = If(f = 0, 3UI, 4UI)
            Dim tx As Short = If(f = 0, 450S, 380S), ty As Short = If(f = 0, 440S, 520S)
            fl.numWaypoints = 5
            fl.waypoints = {Wp(200, 200, 0, 8 * Hour, 1, 1), Wp(300, 300, 2000, 8 * Hour + 600000UI, 0, 0),
                            Wp(tx, ty, 1500, 8 * Hour + 1500000UI, If(f = 0, CByte(19), CByte(17)), target),
                            Wp(200, 200, 0, 9 * Hour, 7, 1), Wp(600, 580, 0, 9 * Hour + 1800000UI, 7, 2)}
            fl.time_on_target = 8 * Hour + 1500000UI : fl.mission_over_time = 9 * Hour
            fl.mission = If(f = 0, CByte(19), CByte(17)) : fl.priority = 80 : fl.mission_target = CShort(target)
            Dim lo As New LoadoutStruct
            lo.WeaponID = New Short(15) {} : lo.WeaponCount = New Byte(15) {}
            lo.WeaponID(0) = 1 : lo.WeaponCount(0) = 2 : lo.WeaponID(1) = If(f = 0, 3S, 0S) : lo.WeaponCount(1) = 2
            lo.WeaponID(2) = 2 : lo.WeaponCount(2) = 1
            fl.loadouts = 1 : fl.loadout = {lo}
            fl.package = Vid(102) : fl.squadron = Vid(101) : fl.requester = Vid(0)
            fl.slots = {0, 1, 255, 255} : fl.pilots = {CByte(2 * f), CByte(2 * f + 1), 255, 255}
            fl.plane_stats = {1, 1, 0, 0} : fl.player_slots = {255, 255, 255, 255}
            fl.last_player_slot = 255 : fl.callsign_id = CByte(f) : fl.callsign_num = 1
            flights(f) = fl
        Next

        Dim pk As New NewPackage
        Place(pk, CT_PACKAGE, 102, 200, 200, 1)
        pk.elements = 2 : pk.element = {Vid(103), Vid(104)} : pk.flights = 2
        pk.takeoff = 8 * Hour : pk.tp_time = 8 * Hour + 1500000UI : pk.wait_for = 0
        pk.num_ingress_waypoints = 1 : pk.ingress_waypoints = {Wp(300, 300, 2000, 8 * Hour + 600000UI, 0, 0)}
        pk.num_egress_waypoints = 1 : pk.egress_waypoints = {Wp(250, 250, 2000, 8 * Hour + 2400000UI, 0, 0)}
        Dim mr As New MissionRequest
        mr.requesterID = Vid(1) : mr.targetID = Vid(3) : mr.who = 1 : mr.vs = 2 : mr.tot = 8 * Hour + 1500000UI
        mr.tx = 450 : mr.ty = 440 : mr.mission = 19 : mr.priority = 80 : mr.slots = {0, 1, 0, 0}
        pk.mis_request = mr

        ' A tanker of team 1 in its own package: mission 28 (refuelling), its track from the orbit
        ' waypoint (action 24) to the next one, as the map's tanker list reads it.
        Dim tk As New NewFlight
        Place(tk, CT_FLIGHT, 107, 200, 200, 1)
        tk.z = 0 : tk.name_id = 3 : tk.numWaypoints = 5
        tk.waypoints = {Wp(200, 200, 0, 7 * Hour, 1, 1), Wp(300, 150, 2500, 7 * Hour + 900000UI, 24, 0),
                        Wp(400, 150, 2500, 10 * Hour, 0, 0), Wp(200, 200, 0, 11 * Hour, 7, 1), Wp(600, 580, 0, 11 * Hour + 1800000UI, 7, 2)}
        tk.time_on_target = 7 * Hour + 900000UI : tk.mission_over_time = 10 * Hour
        tk.mission = 28 : tk.priority = 50 : tk.mission_target = 0
        Dim tlo As New LoadoutStruct
        tlo.WeaponID = New Short(15) {} : tlo.WeaponCount = New Byte(15) {}
        tk.loadouts = 1 : tk.loadout = {tlo}
        tk.package = Vid(106) : tk.squadron = Vid(101) : tk.requester = Vid(0)
        tk.slots = {0, 255, 255, 255} : tk.pilots = {4, 255, 255, 255}
        tk.plane_stats = {1, 0, 0, 0} : tk.player_slots = {255, 255, 255, 255}
        tk.last_player_slot = 255 : tk.callsign_id = 2 : tk.callsign_num = 1
        Dim tpk As New NewPackage
        Place(tpk, CT_PACKAGE, 106, 200, 200, 1)
        tpk.elements = 1 : tpk.element = {Vid(107)} : tpk.flights = 1
        tpk.takeoff = 7 * Hour : tpk.tp_time = 7 * Hour + 900000UI : tpk.wait_for = 0
        tpk.num_ingress_waypoints = 0 : tpk.ingress_waypoints = {} : tpk.num_egress_waypoints = 0 : tpk.egress_waypoints = {}
        Dim tmr As New MissionRequest
        tmr.requesterID = Vid(1) : tmr.targetID = Vid(0) : tmr.who = 1 : tmr.vs = 2 : tmr.tot = 7 * Hour + 900000UI
        tmr.tx = 300 : tmr.ty = 150 : tmr.mission = 28 : tmr.priority = 50 : tmr.slots = {0, 0, 0, 0}
        tpk.mis_request = tmr

        Dim bn As New NewBattalion
        Place(bn, CT_SAM_BATTALION, 105, 450, 440, 2)
        bn.name_id = 1 : bn.numWaypoints = 0 : bn.waypoints = {} : bn.roster = &HFFF : bn.spotted = 2 : bn.spotTime = 7 * Hour
        bn.orders = 1 : bn.aobj = Vid(3) : bn.parent_id = Vid(0) : bn.last_obj = Vid(3) : bn.supply = 100 : bn.morale = 100

        Units = {sq, pk, flights(0), flights(1), bn, tpk, tk}

        ' Teams 1 (blue) and 2 (red); team 0 is the neutral slot the team indexes start with.
        ReDim Teams(2), AirTaskingManagers(2), GroundTaskingManagers(2), NavalTaskingManagers(2)
        Dim names() As String = {"Neutral", "Blue", "Red"}
        For k = 0 To 2
            Dim t As New NewTeam
            t.id = Vid(CUInt(200 + k)) : t.who = CByte(k) : t.cteam = CByte(k) : t.name = names(k) : t.teamMotto = ""
            t.teamFlag = CByte(k) : t.teamColor = CByte(k)
            t.member = New Byte(Team.NUM_TEAMS - 1) {} : t.member(k) = 1
            t.stance = New Short(Team.NUM_TEAMS - 1) {}
            If k = 1 Then t.stance(2) = 4
            If k = 2 Then t.stance(1) = 4
            t.bonusObjs = New VU_ID(Team.MAX_BONUSES - 1) {} : t.bonusTime = New UInteger(Team.MAX_BONUSES - 1) {}
            t.objtype_priority = New Byte(Team.MAXIMUM_OBJTYPES - 1) {} : t.unittype_priority = New Byte(Team.MAXIMUM_UNITTYPES - 1) {}
            t.mission_priority = New Byte(Team.MAXIMUM_MISSIONTYPES - 1) {} : t.max_vehicle = New Byte(Team.MAX_VEHICLE_TYPES - 1) {}
            Teams(k) = t

            Dim atm As New NewATM
            atm.id = Vid(CUInt(210 + k)) : atm.owner = CByte(k)
            If k = 0 Then
                atm.numAirbases = 0 : atm.airbases = {}
            Else
                Dim ab As New ATMAirbase
                ab.id = Vid(CUInt(k)) : ab.schedule = New Byte(AirTaskingManager.ATM_SCHEDULE - 1) {}
                atm.numAirbases = 1 : atm.airbases = {ab}
            End If
            atm.numMissionRequests = 0 : atm.missionRequests = {}
            AirTaskingManagers(k) = atm
            Dim gtm As New NewGTM
            gtm.id = Vid(CUInt(220 + k)) : gtm.owner = CByte(k)
            GroundTaskingManagers(k) = gtm
            Dim ntm As New NewNTM
            ntm.id = Vid(CUInt(230 + k)) : ntm.owner = CByte(k)
            NavalTaskingManagers(k) = ntm
        Next

        ReDim TeamInfo(7)
        For i = 0 To 7
            TeamInfo(i).teamName = If(i < 3, names(i), "") : TeamInfo(i).teamMotto = "" : TeamInfo(i).teamFlag = CByte(i) : TeamInfo(i).teamColor = CByte(i)
        Next

        Dim c As New CampaignClassDataType
        c.CurrentTime = 7 * Hour : c.StartTime = 6 * Hour : c.TE_number_teams = 2
        c.TE_number_aircraft = New Integer(7) {} : c.TE_number_f16s = New Integer(7) {} : c.TE_team_pts = New Integer(7) {}
        c.TheaterSizeX = CShort(PostsPerSide * FeetBetweenL0Posts / FeetPerKm) : c.TheaterSizeY = c.TheaterSizeX
        c.CurrentDay = 1 : c.ActiveTeam = 1 : c.BullseyeX = 400 : c.BullseyeY = 400
        c.TheaterName = TheaterName : c.Scenario = "Stand-in strike" : c.SaveFile = Path.GetFileNameWithoutExtension(TeFileName) : c.UIName = "Stand-in"
        c.PlayerSquadronID = Vid(101)
        c.NumRecentEventEntries = 0 : c.RecentEventEntries = {} : c.NumPriorityEventEntries = 0 : c.PriorityEventEntries = {}
        c.CampMapSize = 0 : c.CampMap = {}
        Dim si As New SquadInfo
        si.X = 200 : si.Y = 200 : si.id = Vid(101) : si.nameId = 1 : si.specialty = 1 : si.currentStrength = 12 : si.country = 1
        si.airbaseName = Chars("Blue Airbase", 40)
        c.NumAvailableSquadrons = 1 : c.SquadInfo = {si} : c.Tempo = 50
        Campaign = c

        Dim po1 As New PrimaryObjective
        po1.id = Vid(3) : po1.priority = {0, 0, 90, 0, 0, 0, 0, 0}
        Dim po2 As New PrimaryObjective
        po2.id = Vid(1) : po2.priority = {0, 0, 0, 0, 0, 0, 0, 0}
        po2.priority(2) = 70 : po1.priority(1) = 20
        Politics = {po1, po2}

        ReDim PilotEntries(685)
        For i = 0 To 685
            PilotEntries(i).Usage = 0 : PilotEntries(i).Voice = CByte(i Mod 12) : PilotEntries(i).Photo = CByte(i Mod 30)
        Next
        ReDim CallsignEntries(2)
        CallsignEntries(0).No = 1 : CallsignEntries(0).Name = "Cobra"
        CallsignEntries(1).No = 1 : CallsignEntries(1).Name = "Viper"
        CallsignEntries(2).No = 1 : CallsignEntries(2).Name = "Texaco"

        ' The bridge, hit: half its supply and fuel, one loss, its span at 50 %.
        Dim od As New NewObjDelta
        od.id = Vid(4) : od.owner = 2 : od.supply = 50 : od.fuel = 50 : od.losses = 1 : od.numFstatus = 1 : od.fStatus = {50}
        ObjectiveDeltas = {od}

        Dim crater As New PersistantObject
        crater.x = 380.2F : crater.y = 520.1F : crater.unionData.num_ = 4 : crater.unionData.creator_ = 1 : crater.visType = 7
        Persistents = {crater}
        Dim ev As New CampEvent
        ev.id = 1 : ev.flags = 0
        Events = {ev}
    End Sub

#End Region ' Campaign

#Region "Writing"

    ''' <summary>
    ''' Writes the whole installation below installDir (made when missing) and returns the files
    ''' written, relative to it.
    ''' </summary>
    Public Function Write(installDir As String) As List(Of String)
        Dim written As New List(Of String)
        Dim put = Sub(rel As String, bytes As Byte())
                      Dim full As String = Path.Combine(installDir, rel)
                      Directory.CreateDirectory(Path.GetDirectoryName(full))
                      File.WriteAllBytes(full, bytes)
                      written.Add(rel)
                  End Sub
        Dim putText = Sub(rel As String, lines As String())
                          put(rel, Encoding.ASCII.GetBytes(String.Join(vbCrLf, lines) & vbCrLf))
                      End Sub

        ' Start: the notes and the launcher the planner looks for, an empty assembly whose version resource gives the build.
        putText("README.txt", ReadMe())
        Dim launcher = AppDomain.CurrentDomain.DefineDynamicAssembly(New Reflection.AssemblyName("Launcher") With {.Version = New Version(LauncherVersion)},
                                                                      Reflection.Emit.AssemblyBuilderAccess.Save, installDir)
        launcher.DefineVersionInfoResource() : launcher.DefineDynamicModule("Launcher", "Launcher.exe") : launcher.Save("Launcher.exe") : written.Add("Launcher.exe")

        ' Theater list (at the root and where newer installations keep it) and the theater definition.
        Dim lst() As String = {"stand-in theater list: one theater definition file per line, relative to data/", TdfFile}
        putText("theater.lst", lst)
        putText("Data/Terrdata/theaterdefinition/theater.lst", lst)
        putText("data/" & TdfFile, {
            "# stand-in theater definition: the folders are relative to data/",
            "name " & TheaterName,
            "campaigndir " & CampaignDir,
            "objectdir " & ObjectDir,
            "terraindir " & TerrainDir.Substring(0, TerrainDir.Length - "/terrain".Length),
            "artdir art"})
        ' The art folder's resource index: only looked for (a marker), so the art folder is taken as written.
        putText("data/art/resource/campmap.idx", {"stand-in art resource index (no content): the planner only checks that it exists"})

        ' Object database: the project's writers where it has them, the readers' layouts elsewhere.
        put("data/" & TableFile("ct"), Table(ClassEntries, 8, Sub(b, e)
                                                                   b.AddRange(e.vuClassData.classInfo_) : b.AddRange(BitConverter.GetBytes(e.dataType))
                                                               End Sub))
        put("data/" & TableFile("ocd"), Table(ObjectClasses, 28, Sub(b, e)
                                                                       b.AddRange(BitConverter.GetBytes(e.Index)) : b.AddRange(Encoding.Default.GetBytes(e.Name))
                                                                       b.AddRange(BitConverter.GetBytes(e.Features)) : b.AddRange(BitConverter.GetBytes(e.FirstFeature)) : b.AddRange(BitConverter.GetBytes(e.IconIndex))
                                                                   End Sub))
        put("data/" & TableFile("fed"), Table(FeatureEntries, 19, Sub(b, e)
                                                                       b.AddRange(BitConverter.GetBytes(e.Index)) : b.AddRange(BitConverter.GetBytes(e.Flags))
                                                                       b.AddRange(BitConverter.GetBytes(e.Offset.x)) : b.AddRange(BitConverter.GetBytes(e.Offset.y)) : b.AddRange(BitConverter.GetBytes(e.Offset.z))
                                                                       b.Add(e.Value) : b.AddRange(BitConverter.GetBytes(e.Facing))
                                                                   End Sub))
        put("data/" & TableFile("ucd"), Table(UnitClasses, 66, Sub(b, e)
                                                                    b.AddRange(BitConverter.GetBytes(e.Index)) : b.AddRange(Encoding.Default.GetBytes(e.Name))
                                                                    For Each v In e.VehicleType
                                                                        b.AddRange(BitConverter.GetBytes(v))
                                                                    Next
                                                                    b.AddRange(e.Detection) : b.AddRange(BitConverter.GetBytes(e.Fuel)) : b.Add(e.MoveType) : b.Add(e.RadarVehicle)
                                                                End Sub))
        put("data/" & TableFile("acd"), Table(AcDefs, 12, Sub(b, e)
                                                              b.AddRange(BitConverter.GetBytes(e.combatClass)) : b.AddRange(BitConverter.GetBytes(e.airframeIdx)) : b.AddRange(BitConverter.GetBytes(e.signatureIdx))
                                                          End Sub))
        put("data/" & TableFile("phd"), Table(PtHeaders, 8, Sub(b, e)
                                                                 b.AddRange(BitConverter.GetBytes(e.objID)) : b.Add(e.type) : b.Add(e.count)
                                                                 b.AddRange(BitConverter.GetBytes(e.first)) : b.AddRange(BitConverter.GetBytes(e.nextHeader))
                                                             End Sub))
        put("data/" & TableFile("fcd"), New FeatureTable().WriteFalconFCD(FeatureClasses))
        put("data/" & TableFile("vcd"), New VehicleTable().WriteFalconVCD(Vehicles))
        put("data/" & TableFile("wcd"), New WeaponTable().WriteFalconWCD(Weapons))
        put("data/" & TableFile("wld"), New WeaponListData().WriteFalconWLD(WeaponLists))
        put("data/" & TableFile("swd"), New SimWeaponTable().WriteFalconSWD(SimWeapons))
        put("data/" & TableFile("ssd"), New SquadronStoresTable().WriteFalconSSD(SquadStores))
        put("data/" & TableFile("rcd"), New RadarTable().WriteFalconRCD(Radars))
        put("data/" & TableFile("rwd"), New RwrTable().WriteFalconRWD(Rwrs))
        put("data/" & TableFile("rkt"), New RocketDataTable().WriteFalconRKT(Rockets))
        put("data/" & TableFile("vsd"), New VisualDataTable().WriteFalconVSD(Visuals))
        put("data/" & TableFile("icd"), New IRSTTable().WriteFalconICD(IRData))
        put("data/" & TableFile("ddp"), New DirtyDataTable().WriteFalconDDP(DirtyData))
        putText("data/" & ObjectDir & "/rack.dat", {
            "# stand-in rack table: NumGroups/NumRacks, then GroupN count members..., RackN class-table-id max-occupancy",
            "NumGroups 2", "NumRacks 2", "Group0 1 0", "Group1 2 0 1", "Rack0 " & CT_BOMB & " 3", "Rack1 " & CT_AAM & " 1"})
        ' The names (the planner's ReadTexts): objective name id n is objects text n, callsign id n strings text n.
        Dim callsignNames() As String = CallsignEntries.Select(Function(c) c.Name).ToArray()
        put("data/" & ObjectDir & "/objects.idx", TextIndex(ObjectiveNames)) : put("data/" & ObjectDir & "/objects.wch", Encoding.ASCII.GetBytes(String.Concat(ObjectiveNames)))
        put("data/" & ObjectDir & "/strings.idx", TextIndex(callsignNames)) : put("data/" & ObjectDir & "/strings.wch", Encoding.ASCII.GetBytes(String.Concat(callsignNames)))

        ' Terrain.
        For Each f In TerrainFiles()
            put("data/" & TerrainDir & "/" & f.Key, f.Value)
        Next

        ' Campaign folder: navaids and the campaign archive.
        putText("data/" & CampaignDir & "/stations+ils.dat", {
            "# stand-in stations and ILS: campaign id, TACAN channel, band, frequency, range, TACAN type, UHF, VHF",
            "1 30 X 108300 100 1 292300 126200",
            "2 45 X 109500 100 1 275800 124600"})
        put("data/" & CampaignDir & "/" & TeFileName, CampaignArchive())
        ' The mission's weather beside it (fclsMain.ReadWeather / GetFmap): weather model 3 with its map.
        Dim missionBase As String = "data/" & CampaignDir & "/" & Path.GetFileNameWithoutExtension(TeFileName)
        putText(missionBase & ".twx", WeatherIni())
        putText(missionBase & ".fmap", WeatherMapIni())
        ' The range list (code, range in nm, name) the planner reads beside a mission file; SA-6 is the
        ' name of the SAM battalion's radar vehicle, which the map's SA-6 box looks up.
        putText("data/" & CampaignDir & "/ppt.ini", {"SAM 25 SAM site", "6 24 SA-6"})

        ' User: the config file and the callsign's file (where older and newer installations keep them).
        putText("User/Config/" & ConfigFileName, {"// stand-in config file: only the tile set is read", "set g_sTileSet """""})
        putText("User/Config/" & CallsignName & ".ini", CallsignIni())
        putText("config/" & CallsignName & ".ini", CallsignIni())

        ' Sound: the threat warning tones the Threats page hands to the sound library.
        For Each tone In ThreatTones
            putText(SoundDir & "/twi/" & tone & ".ogg", {"stand-in threat tone " & tone & ": no audio, only named as the Threats page's tone files"})
        Next

        ' The planner's own database files (its Database folder), through 002's writers.
        WriteProgramDatabase(Path.Combine(installDir, "Database"))
        written.AddRange({"Database/Theater.dat", "Database/Country.dat", "Database/Airport.dat", "Database/Area.dat", "Database/FedInfo.dat"})

        Return written
    End Function

    ''' <summary>
    ''' The callsign's file, in the layout the DTC page saves it (clsSaveDTC): flight 1's steerpoints
    ''' in feet, the SAM site as pre-planned threat, the airbases' radios and navaid, and a few
    ''' cockpit settings.
    ''' </summary>
    Public Function CallsignIni() As String()
        Dim fmt = Function(v As Double) v.ToString("0.000000", Globalization.CultureInfo.InvariantCulture)
        Dim lines As New List(Of String) From {"; stand-in callsign file: the data cartridge of " & CallsignName, "[STPT]"}
        Dim wps() As WayPoint = Units(2).waypoints
        For i = 0 To wps.Length - 1
            lines.Add("target_" & i & "=" & fmt(wps(i).GridX * FeetPerKm) & ", " & fmt(wps(i).GridY * FeetPerKm) & ", " & fmt(-Math.Abs(wps(i).GridZ) * 10) & ", " & wps(i).Action)
        Next
        lines.Add("ppt_0=" & fmt(Objectives(2).x * FeetPerKm) & ", " & fmt(Objectives(2).y * FeetPerKm) & ", " & fmt(0) & ", 25, SAM")
        lines.AddRange({"[EWS]", "Reqjam=1", "Reqctr=1", "Bingo=1", "Fdbk=1", "Flare Bingo=10", "Chaff Bingo=10",
                        "PGM 0 Chaff BQ=2", "PGM 0 Chaff BI=500", "PGM 0 Flare BQ=2", "PGM 0 Flare BI=500", "PGM 0 Comment=Stand-in",
                        "[Bullseye]", "BullseyeInfoOnMFD=1",
                        "[Radio]", "UHF_1=292300", "UHF_2=275800", "VHF_1=126200", "VHF_2=124600", "UHF_COMMENT_1=Blue Airbase", "UHF_COMMENT_2=Red Airbase",
                        "[COMMS]", "Comm1=1", "Comm2=1", "TACAN Channel=30", "TACAN Band=0", "TACAN Domain=0", "ILS Frequency=10830", "ILS CRS=90",
                        "[Hud]", "Scales=1", "Brightness=1", "Velocity=1", "Alt=1",
                        "[ICP]", "MasterMode=1", "Alow AGL=300", "Alow MSL=10000", "Alow TFAdv=400", "Bingo_Fuel=1500"})
        Return lines.ToArray()
    End Function

    ''' <summary>
    ''' The mission's weather file (.twx) in the layout the planner's ReadWeather reads: [Basic] with
    ''' the model, five weather shifts and the 128 x 128 weather cells, [Weather0] (the current type,
    ''' fair) and one section per weather type 1 (sunny) to 4 (inclement).
    ''' </summary>
    Public Function WeatherIni() As String()
        Const Hour As Long = 3600000
        Dim cells As String = String.Join(",", Enumerable.Repeat("2", 128 * 128))
        Dim bases As String = String.Join(",", Enumerable.Repeat("70", 128 * 128))
        Dim lines As New List(Of String) From {"; stand-in weather of the mission (the planner's ReadWeather layout)", "[Basic]", "Model=3",
            "ShiftTime=" & String.Join(",", {6 * Hour, 9 * Hour, 12 * Hour, 15 * Hour, 18 * Hour}.Select(Function(t) t.ToString())),
            "ShiftType=2,2,3,2,1", "CellType=" & cells, "CellBase=" & bases}
        Dim visibility() As Integer = {30000, 60000, 30000, 12000, 3000}
        For t = 0 To 4
            lines.AddRange({"[Weather" & t & "]", "Type=" & If(t = 0, 2, t), "WindDir=270", "WindMaxSpdNight=8", "WindMaxSpdDawn=10", "WindMaxSpdDay=15",
                            "FogStart=0", "FogEnd=" & visibility(t), "StratusLayer=20000", "CumulusLayer=7000", "TempNight=8", "TempDawn=10", "TempDay=16",
                            "QnhNight=1013", "QnhDawn=1013", "QnhDay=1012", "CloudBase=70", "CloudType=" & If(t = 0, 2, t), "HumidityNight=60"})
        Next
        Return lines.ToArray()
    End Function

    ''' <summary>The weather map of model 3 (.fmap): 32 x 32 cells of fair weather, 1013 hPa, 15 C, wind 270 at 10 kt.</summary>
    Public Function WeatherMapIni() As String()
        Dim grid = Function(v As String) String.Join(",", Enumerable.Repeat(v, 32 * 32))
        Return {"; stand-in weather map (the planner's GetFmap layout)", "[Map]", "XCells=32", "YCells=32", "WeatherType=" & grid("2"),
                "Pressure=" & grid("1013"), "Temperature=" & grid("15"), "WindSpeed=" & grid("10"), "WindHeading=" & grid("270")}
    End Function

    ''' <summary>Int16 count, then each record as fill adds it (recordSize bytes each).</summary>
    Private Shared Function Table(Of T)(records As T(), recordSize As Integer, fill As Action(Of List(Of Byte), T)) As Byte()
        Dim b As New List(Of Byte)
        b.AddRange(BitConverter.GetBytes(CShort(records.Length)))
        For Each r In records
            Dim before As Integer = b.Count
            fill(b, r)
            If b.Count - before <> recordSize Then Throw New InvalidDataException(GetType(T).Name & " record is " & (b.Count - before) & " bytes, not " & recordSize)
        Next
        Return b.ToArray()
    End Function

    ''' <summary>Each text's Int32 start in the texts written one after another (an .idx of ReadTexts).</summary>
    Private Shared Function TextIndex(texts As String()) As Byte()
        Dim b As New List(Of Byte), start As Integer = 0
        For Each t In texts
            b.AddRange(BitConverter.GetBytes(start)) : start += t.Length
        Next
        Return b.ToArray()
    End Function

    ''' <summary>theater.map and the L/O files of each level, in the readers' layouts.</summary>
    Public Function TerrainFiles() As Dictionary(Of String, Byte())
        Dim files As New Dictionary(Of String, Byte())
        Const ppb As Integer = DorveTo.DorveTo.Terrain.TheaterDotLxFileReader.POSTS_PER_BLOCK

        Dim map As New List(Of Byte)
        map.AddRange(BitConverter.GetBytes(FeetBetweenL0Posts))
        map.AddRange(BitConverter.GetBytes(CUInt(PostsPerSide))) : map.AddRange(BitConverter.GetBytes(CUInt(PostsPerSide)))
        map.AddRange(BitConverter.GetBytes(1.0F / 32000))
        map.AddRange(BitConverter.GetBytes(CUInt(NumLODs))) : map.AddRange(BitConverter.GetBytes(0UI)) : map.AddRange(BitConverter.GetBytes(CUInt(NumLODs - 1)))
        For i = 0 To 255 ' palette: a grey ramp, alpha 255
            map.AddRange({CByte(i), CByte(i), CByte(i), CByte(255)})
        Next
        For lod = 0 To NumLODs - 1
            Dim blocks As UInteger = CUInt(PostsPerSide \ ppb \ (1 << lod))
            map.AddRange(BitConverter.GetBytes(blocks)) : map.AddRange(BitConverter.GetBytes(blocks))
        Next
        map.AddRange(BitConverter.GetBytes(0UI)) ' flags
        map.AddRange(BitConverter.GetBytes(127.0F)) : map.AddRange(BitConverter.GetBytes(37.0F)) ' base longitude, latitude
        files("theater.map") = map.ToArray()

        For lod = 0 To NumLODs - 1
            Dim blocks As Integer = PostsPerSide \ ppb \ (1 << lod)
            Dim feetPerPost As Double = FeetBetweenL0Posts * (1 << lod)
            Dim l As New List(Of Byte)
            Dim o As New List(Of Byte)
            For br = 0 To blocks - 1
                For bc = 0 To blocks - 1
                    o.AddRange(BitConverter.GetBytes(CUInt(l.Count)))
                    For r = 0 To ppb - 1
                        For c = 0 To ppb - 1
                            Dim h As Integer = Elevation((br * ppb + r) * feetPerPost, (bc * ppb + c) * feetPerPost)
                            l.AddRange({CByte(0), CByte(Math.Min(255, h \ 12)), CByte(0)})
                            l.AddRange(BitConverter.GetBytes(CUInt(h \ 500)))
                            l.AddRange(BitConverter.GetBytes(CUShort(h)))
                        Next
                    Next
                Next
            Next
            files("theater.L" & lod) = l.ToArray()
            files("theater.O" & lod) = o.ToArray()
        Next
        Return files
    End Function

    ''' <summary>
    ''' The campaign archive: Int32 directory offset, the entries' bodies, then the directory
    ''' (Int32 count; per entry Byte name length, name, UInt32 offset, UInt32 length).
    ''' </summary>
    Public Function CampaignArchive() As Byte()
        Dim w As New CreateByteArray
        Dim entries As New List(Of KeyValuePair(Of String, Byte()))
        entries.Add(New KeyValuePair(Of String, Byte())("standin.ver", w.Version(Version)))

        Dim cmp As Byte() = w.Cmp({Campaign}, TeamInfo, Version)
        Dim cmpPacked As Byte() = Lzss.Codec.Compress(cmp)
        entries.Add(New KeyValuePair(Of String, Byte())("standin.cmp", BitConverter.GetBytes(cmpPacked.Length).Concat(BitConverter.GetBytes(cmp.Length)).Concat(cmpPacked) _
            .Concat(New Byte(63) {}).ToArray())) ' 64 spare bytes: Save Bullseye recompresses the block in place, within this slot

        Dim objData As New List(Of Byte)
        For Each o In Objectives
            objData.AddRange(w.Objectives(o, Version, 0))
        Next
        entries.Add(New KeyValuePair(Of String, Byte())("standin.obj", Packed(CShort(Objectives.Length), objData.ToArray())))

        Dim uniData As New List(Of Byte)
        For Each u In Units
            If TypeOf u Is Squadron Then
                uniData.AddRange(w.Squadron(u, Version))
            ElseIf TypeOf u Is Package Then
                uniData.AddRange(w.Package(u, Version))
            ElseIf TypeOf u Is Flight Then
                uniData.AddRange(w.Flight(u, Version))
            ElseIf TypeOf u Is Battalion Then
                uniData.AddRange(w.Battalion(u, Version))
            End If
        Next
        entries.Add(New KeyValuePair(Of String, Byte())("standin.uni", Packed(CShort(Units.Length), uniData.ToArray())))

        ' .obd: Int32 compressed size, Int16 count, Int32 uncompressed size, LZSS data (ObdFile's header).
        Dim obdData As New List(Of Byte)
        For Each d In ObjectiveDeltas
            obdData.AddRange(w.ObjDeltas(d, Version))
        Next
        Dim obdPacked As Byte() = Lzss.Codec.Compress(obdData.ToArray())
        entries.Add(New KeyValuePair(Of String, Byte())("standin.obd", BitConverter.GetBytes(obdPacked.Length).Concat(BitConverter.GetBytes(CShort(ObjectiveDeltas.Length))) _
            .Concat(BitConverter.GetBytes(obdData.Count)).Concat(obdPacked).ToArray()))

        entries.Add(New KeyValuePair(Of String, Byte())("standin.tea", w.Team(Teams, Version, AirTaskingManagers, GroundTaskingManagers, NavalTaskingManagers)))
        entries.Add(New KeyValuePair(Of String, Byte())("standin.pol", w.PoliticalFile(Politics, TeamMask)))
        entries.Add(New KeyValuePair(Of String, Byte())("standin.plt", w.PilotsFile(PilotEntries, CallsignEntries)))
        entries.Add(New KeyValuePair(Of String, Byte())("standin.pst", w.Persistance(Persistents, Version)))
        entries.Add(New KeyValuePair(Of String, Byte())("standin.evt", w.EventFile(Events)))

        Dim body As New List(Of Byte)
        body.AddRange(New Byte(3) {})
        Dim dir As New List(Of Byte)
        dir.AddRange(BitConverter.GetBytes(entries.Count))
        For Each e In entries
            Dim name As Byte() = Encoding.ASCII.GetBytes(e.Key)
            dir.Add(CByte(name.Length)) : dir.AddRange(name)
            dir.AddRange(BitConverter.GetBytes(CUInt(body.Count))) : dir.AddRange(BitConverter.GetBytes(CUInt(e.Value.Length)))
            body.AddRange(e.Value)
        Next
        Dim dirOffset As Byte() = BitConverter.GetBytes(body.Count)
        body.AddRange(dir)
        For i = 0 To 3
            body(i) = dirOffset(i)
        Next
        Return body.ToArray()
    End Function

    ''' <summary>Int16 record count, Int32 uncompressed size, Int32 compressed size, LZSS data (.obj, .uni).</summary>
    Private Shared Function Packed(count As Short, data As Byte()) As Byte()
        Dim lz As Byte() = Lzss.Codec.Compress(data)
        Return BitConverter.GetBytes(count).Concat(BitConverter.GetBytes(data.Length)).Concat(BitConverter.GetBytes(lz.Length)).Concat(lz).ToArray()
    End Function

    ''' <summary>The planner's Database files for the stand-in theater, written by 002's Write* methods.</summary>
    Public Sub WriteProgramDatabase(dir As String)
        Directory.CreateDirectory(dir)
        Dim thr As New DatabaseStructs.Theater With {.id = 1, .base = 1, .name = Chars(TheaterName, 20), .NameIdx = Chars("STANDIN", 20),
            .Map = Chars("StandIn", 20), .location = Chars("Stand-in theater", 60), .defLat = 41.6F, .defLong = 133.1F,
            .height = PostsPerSide * FeetBetweenL0Posts, .ThrSize = CShort(Campaign.TheaterSizeX), .width = PostsPerSide * FeetBetweenL0Posts,
            .north = 46.2F, .south = 37.0F, .west = 127.0F, .east = 139.2F}
        Call New Theater().WriteTheater({thr}, 1, 1, Path.Combine(dir, "Theater.dat"))
        Call New Country().WriteCountry({New DatabaseStructs.Country With {.id = 1, .name = Chars("Blue", 20), .theaterId = 1},
                                         New DatabaseStructs.Country With {.id = 2, .name = Chars("Red", 20), .theaterId = 1}}, 2, Path.Combine(dir, "Country.dat"))
        Dim airports(1) As DatabaseStructs.Airport
        For a = 0 To 1
            Dim ob As Objective = Objectives(a)
            Dim rws(3) As DatabaseStructs.Runway
            For r = 0 To 3
                rws(r) = New DatabaseStructs.Runway With {.nr = Chars(If(r = 0, "09", If(r = 1, "27", "")), 3), .coarse = If(r = 1, 270S, 90S),
                    .thressholdX = ob.x * FeetPerKm, .thressholdY = ob.y * FeetPerKm, .centerX = ob.x * FeetPerKm, .centerY = ob.y * FeetPerKm,
                    .toda = 9000, .lda = 9000, .width = 150, .ilsFreq = If(r < 2, 10830 + 120 * a, 0)}
            Next
            airports(a) = New DatabaseStructs.Airport With {.id = CShort(a + 1), .countryId = CShort(a + 1), .name = Chars(If(a = 0, "Blue Airbase", "Red Airbase"), 30),
                .campId = ob.campId, .objType = 1, .type = 1, .x = ob.x * FeetPerKm, .y = ob.y * FeetPerKm, .z = CShort(Elevation(ob.x * FeetPerKm, ob.y * FeetPerKm)),
                .uhf = 292300 - 16500 * a, .vhf = 126200 - 1600 * a, .tcnChnl = CShort(30 + 15 * a), .tcnBand = Chars("X", 10), .tcnCallsign = 1,
                .tcnRange = 100, .tcnType = 1, .layout = Chars("StandIn", 255), .runway = rws, .TL = 18, .Icao = Chars(If(a = 0, "ZZBA", "ZZRA"), 4),
                .Iata = Chars(If(a = 0, "ZBA", "ZRA"), 3)}
        Next
        Call New Airport().WriteAirport(airports, 2, Path.Combine(dir, "Airport.dat"))
        Call New Area().WriteArea({New DatabaseStructs.Area With {.id = 1, .TheaterId = 1, .name = Chars("Strike box", 20),
            .Point1_X = 1400000, .Point1_Y = 1400000, .Point2_X = 1600000, .Point2_Y = 1400000, .Point3_X = 1600000, .Point3_Y = 1600000,
            .Point4_X = 1400000, .Point4_Y = 1600000, .Point5_X = 1400000, .Point5_Y = 1400000}}, 1, Path.Combine(dir, "Area.dat"))
        Call New FeatureInfo().WriteFeatureInfo({
            New DatabaseStructs.FedInfo With {.Ignore = 0, .Name = Chars("Runway", 30), .Shape = 2, .Size = 4, .Lenght = 9000, .Width = 150, .Color = Chars("Gray", 11)},
            New DatabaseStructs.FedInfo With {.Ignore = 0, .Name = Chars("Hangar", 30), .Shape = 2, .Size = 2, .Lenght = 200, .Width = 150, .Color = Chars("Gray", 11)},
            New DatabaseStructs.FedInfo With {.Ignore = 0, .Name = Chars("Bridge span", 30), .Shape = 1, .Size = 2, .Lenght = 600, .Width = 60, .Color = Chars("Gray", 11)},
            New DatabaseStructs.FedInfo With {.Ignore = 0, .Name = Chars("SAM revetment", 30), .Shape = 2, .Size = 1, .Lenght = 60, .Width = 60, .Color = Chars("Gray", 11)}},
            4, Path.Combine(dir, "FedInfo.dat"))
    End Sub

    Private Function ReadMe() As String()
        Return {
            "Stand-in game installation for the Weapon Delivery Planner (generated by stubs/GameInstall.Builder; do not edit).",
            "It stands in for the simulator's installation, which cannot be had here: one theater (" & TheaterName & ", 1024 x 1024 km),",
            "two airbases with runways, a SAM site, a bridge, two teams and one package of two flights, in the layouts the",
            "planner's readers read. Files:",
            "  Launcher.exe                      empty program whose file version (" & LauncherVersion & ") the planner reads as the build",
            "  theater.lst, Data/Terrdata/theaterdefinition/theater.lst   the theater list",
            "  data/" & TdfFile & "   the theater definition (folders below data/)",
            "  data/art/resource/campmap.idx     text marker: the planner checks that the art folder holds it",
            "  data/" & ObjectDir & "/" & TablePrefix & ".*    the object database tables (Int16 count + fixed records), rack.dat",
            "  data/" & ObjectDir & "/objects.idx, .wch, strings.idx, .wch   the objective and callsign names",
            "    aircraft: " & FighterName & " (the squadron's), " & FighterBName & " and each other type the Performance page lists",
            "  data/" & TerrainDir & "/theater.map, theater.L0-2, .O0-2   terrain (elevation from level 2)",
            "  data/" & CampaignDir & "/stations+ils.dat   navaids",
            "  data/" & CampaignDir & "/ppt.ini   pre-planned threat ranges (code, range nm, name)",
            "  data/" & CampaignDir & "/<campaign file name>.twx, .fmap   the mission's weather and weather map (ini files)",
            "  data/" & CampaignDir & "/" & TeFileName & "   campaign archive (.ver .cmp .obj .uni .obd .tea .pol .plt .pst .evt)",
            "  " & SoundDir & "/twi/*.ogg              threat tones (text placeholders, no audio)",
            "  User/Config/" & ConfigFileName & "   config (tile set)",
            "  User/Config/" & CallsignName & ".ini, config/" & CallsignName & ".ini   the callsign's data cartridge",
            "  Database/*.dat                    the planner's own Database files for this theater (the program ships the same)",
            "The planner lower-cases the terrain path, so the installation must be reached through an all-lower-case path",
            "(stubs/start.sh makes it in /tmp/wdp-gameinstall-<uid>)."}
    End Function

#End Region ' Writing

End Class
