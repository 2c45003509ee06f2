''' <summary>
''' The records of the game's data tables and campaign files, as the readers and
''' CreateByteArray read and write them (little-endian, fields in file order).
''' </summary>
Public Class F4Structs

#Region "Ids"

    ''' <summary>8 bytes: num_ then creator_.</summary>
    Public Structure VU_ID
        ''' <summary>
        ''' CampaignBase.ReadVU_ID fills num_ from the first 4 bytes and creator_ from the next 4,
        ''' matching this order.
        ''' </summary>
        Public num_ As UInteger
        Public creator_ As UInteger
    End Structure

    ''' <summary>creator_ first, then num_ and one index byte (PstFile).</summary>
    Public Structure PackedVUID
        ''' <summary>
        ''' The two words are in the opposite order from VU_ID, so converting between the two means
        ''' copying field by field. index_ makes the record 9 bytes of data.
        ''' </summary>
        Public creator_ As UInteger
        Public num_ As UInteger
        Public index_ As Byte
    End Structure

#End Region ' Ids

#Region "Enums"

    ''' <summary>Movement kinds; the names are the suffixes of the Det_, Hit_, Str_ and Rng_ XML tags.</summary>
    Public Enum MoveType
        ''' <summary>
        ''' Values 0 to 7 give the tag suffixes in order, so Tracked (3) gives Det_Tracked,
        ''' Hit_Tracked, Str_Tracked and Rng_Tracked.
        ''' </summary>
        NoMove = 0
        Foot = 1
        Wheeled = 2
        Tracked = 3
        LowAir = 4
        Air = 5
        Naval = 6
        Rail = 7
    End Enum

    ''' <summary>Damage kinds; for 1 to 10 the name minus "Dam" is the Dam_ XML tag suffix, 0 is written "None".</summary>
    Public Enum DamageDataType
        ''' <summary>
        ''' HeaveDam (3) loses "Dam" and gives the tag Dam_Heave, while NoDamage (0) is written None
        ''' instead.
        ''' </summary>
        NoDamage = 0
        PenetrationDam = 1
        HighExplosiveDam = 2
        HeaveDam = 3
        IncendiaryDam = 4
        ProximityDam = 5
        KineticDam = 6
        HydrostaticDam = 7
        ChemicalDam = 8
        NuclearDam = 9
        OtherDam = 10
    End Enum

    ''' <summary>Point types of the point data (ptdata) lists.</summary>
    Public Enum PointTypes
        NoPt = 0
        RunwayPt = 1
        TakeoffPt = 2
        LandPt = 3
        TaxiPt = 4
        CritTaxiPt = 5
        SmallParkPt = 6
        LargeParkPt = 7
        TakeRunwayPt = 8
        HelipadPt = 9
        ''' <summary>
        ''' MAX_POINTS_IN_LIST equals 10, the count of the point types 0 to 9 above it.
        ''' </summary>
        MAX_POINTS_IN_LIST = 10
    End Enum

    ''' <summary>Point list types of the point header (phd) records.</summary>
    Public Enum PointListTypes
        NoList = 0
        RunwayListType = 1
        TaxiListType = 2
        ParkListType = 3
        HelipadListType = 4
        ''' <summary>
        ''' Here MAX_POINTS_IN_LIST is 5, the count of list types 0 to 4. It shares its name with
        ''' the PointTypes member but not its value, so it must always be qualified with its enum.
        ''' </summary>
        MAX_POINTS_IN_LIST = 5
    End Enum

#End Region ' Enums

#Region "Data tables"

    Public Structure PtDataType
        Public xOffset As Single
        Public yOffset As Single
        Public type As Byte
        Public flags As Byte
    End Structure

    ''' <summary>
    ''' The extended point repeats the basic point's offsets, type and flags and adds zOffset,
    ''' height, width, length, rootIdx and branchIdx. The two structures share no base, so code must
    ''' copy fields between them one by one.
    ''' </summary>
    Public Structure PtDataTypeExtended
        Public xOffset As Single
        Public yOffset As Single
        Public zOffset As Single
        Public height As Single
        Public width As Single
        Public length As Single
        Public type As Byte
        Public flags As Byte
        Public rootIdx As Byte
        Public branchIdx As Byte
    End Structure

    Public Structure RadarDataType
        Public RWRsound As Integer
        Public RWRsymbol As Short
        Public RDRDataInd As Short
        ''' <summary>
        ''' Lethality is Nothing until a reader sizes it with ReDim. Copying a RadarDataType copies
        ''' the scalars, but both copies then share the one Lethality array.
        ''' </summary>
        Public Lethality() As Single
        Public NominalRange As Single
        Public BeamHalfAngle As Single
        Public ScanHalfAngle As Single
        Public SweepRate As Single
        Public CoastTime As UInteger
        Public LookDownPenalty As Single
        Public JammingPenalty As Single
        Public NotchPenalty As Single
        Public NotchSpeed As Single
        Public ChaffChance As Single
        Public flag As Short
    End Structure

    Public Structure RocketClassDataType
        Public weaponId As Short
        Public nweaponId As Short
        Public weaponCount As Short
    End Structure

    ''' <summary>
    ''' RwrDataType has VisualDataType's five Singles in the same order plus flag, yet the two are
    ''' separate types with no conversion between them.
    ''' </summary>
    Public Structure RwrDataType
        Public nominalRange As Single
        Public top As Single
        Public bottom As Single
        Public left As Single
        Public right As Single
        Public flag As Short
    End Structure

    Public Structure VisualDataType
        Public nominalRange As Single
        Public top As Single
        Public bottom As Single
        Public left As Single
        Public right As Single
    End Structure

    ''' <summary>
    ''' The three arrays start as Nothing and are sized separately; nothing in the structure keeps
    ''' their lengths equal.
    ''' </summary>
    Public Structure WeaponListDataType
        Public Name() As Char
        Public WeaponID() As Short
        Public Quantity() As Byte
    End Structure

    Public Structure SimWeaponDataType
        Public flags As Integer
        Public cd As Single
        Public weight As Single
        Public area As Single
        Public xEjection As Single
        Public yEjection As Single
        Public zEjection As Single
        Public mnemonic() As Char
        Public weaponClass As Integer
        Public domain As Integer
        Public weaponType As Integer
        Public dataIdx As Integer
    End Structure

    Public Structure SquadronStoresDataType
        Public Stores() As Byte
        Public infiniteAG As Byte
        Public infiniteAA As Byte
        Public infiniteGun As Byte
    End Structure

    Public Structure FeatureClassDataType
        Public Index As Short
        Public RepairTime As Short
        Public Priority As Byte
        Public Flags As UShort
        Public Name() As Char
        Public HitPoints As Short
        Public Height As Short
        Public Angle As Single
        Public RadarType As Short
        Public Detection() As Byte
        Public DamageMod() As Byte
    End Structure

    ''' <summary>
    ''' All nine array members, from Name to DamageMod, are Nothing until a reader sizes each one,
    ''' and copying the structure shares all of them.
    ''' </summary>
    Public Structure VehicleClassDataType
        Public Index As Short
        Public HitPoints As Short
        Public Flags As UInteger
        Public Name() As Char
        Public NCTR() As Char
        Public RCSfactor As Single
        Public MaxWt As Integer
        Public EmptyWt As Integer
        Public FuelWt As Integer
        Public FuelEcon As Short
        Public EngineSound As Short
        Public HighAlt As Short
        Public LowAlt As Short
        Public CruiseAlt As Short
        Public MaxSpeed As Short
        Public RadarType As Short
        Public NumberOfPilots As Short
        Public RackFlags As UShort
        Public VisibleFlags As UShort
        Public CallsignIndex As Byte
        Public CallsignSlots As Byte
        Public HitChance() As Byte
        Public Strength() As Byte
        Public Range() As Byte
        Public Detection() As Byte
        Public Weapon() As Short
        Public Weapons() As Byte
        Public DamageMod() As Byte
    End Structure

    Public Structure WeaponClassDataType
        Public Index As Short
        Public Strength As UShort
        Public FuelCapacity As UShort
        Public NumChaffs As UShort
        Public EcmStrength As UShort
        Public DamageType As UShort
        Public Range As Short
        Public Flags As UShort
        Public Name() As Char
        Public MinAlt As Byte
        Public BulletDispersion As Byte
        Public HitChance() As Byte
        Public FireRate As Byte
        Public Rariety As Byte
        Public GuidanceFlags As UShort
        Public Collective As Byte
        Public BulletBits As Byte
        Public BulletTTL As Byte
        Public BulletVelocity As Short
        Public Rackgroup As Short
        Public Weight As UShort
        Public DragIndex As Short
        Public BlastRadius As UShort
        Public numFlares As UShort
        Public RadarType As Short
        Public SimDataIdx As Short
        Public MaxAlt As Byte
        Public BulletRoundsPerSec As Byte
    End Structure

    Public Structure DirtyDataClassType
        Public Priority As Integer
    End Structure

    Public Structure IRDataType
        Public NominalRange As Single
        Public FOVHalfAngle As Single
        Public GimbalLimitHalfAngle As Single
        Public GroundFactor As Single
        Public FlareChance As Single
    End Structure

#End Region ' Data tables

#Region "HD_ColorTable.data"

    Public Structure HDRColor
        Public Red As Single
        Public Green As Single
        Public Blue As Single
        Public Alpha As Single
    End Structure

    Public Structure HDRTexture
        ''' <summary>
        ''' fileOffset and fileSize are signed Integers here, while HDRLodTable uses unsigned
        ''' UInteger for its offset and size pair.
        ''' </summary>
        Public fileOffset As Integer
        Public fileSize As Integer
        Public palID As Short
        Public refCount As Short
    End Structure

    Public Structure HDRLodTable
        Public fileoffset As UInteger
        Public filesize As UInteger
    End Structure

    Public Structure HDRCoord
        Public X As Single
        Public Y As Single
        Public Z As Single
    End Structure

    Public Structure HDRParentLod
        Public Nr As Integer
        Public MaxRange As Single
    End Structure

    Public Structure HDRParent
        Public radius As Single
        Public minX As Single
        Public maxX As Single
        Public minY As Single
        Public maxY As Single
        Public minZ As Single
        Public maxZ As Single
        Public RadarSign As Single
        Public IRSign As Single
        ''' <summary>
        ''' nTextureSets and nDynamicCoords are Shorts, while nLODs, nSwitches, nDOFs and nSlots are
        ''' single bytes that cannot exceed 255.
        ''' </summary>
        Public nTextureSets As Short
        Public nDynamicCoords As Short
        Public nLODs As Byte
        Public nSwitches As Byte
        Public nDOFs As Byte
        Public nSlots As Byte
        Public Unused As Integer
        Public Slot() As HDRCoord
        Public Dymanic() As HDRCoord
        Public Lods() As HDRParentLod
    End Structure

    Public Structure HDR
        ''' <summary>
        ''' Counts and arrays are separate members. The structure does not tie nColors or nTextures
        ''' to Colors.Length or Textures.Length, and the arrays are Nothing until sized.
        ''' </summary>
        Public Version As UInteger
        Public nColors As Integer
        Public NoDarkColors As Integer
        Public Colors() As HDRColor
        Public nTextures As Integer
        Public nTextureBlocks As Integer
        Public Textures() As HDRTexture
        Public Lods() As HDRLodTable
        Public Parents() As HDRParent
    End Structure

#End Region ' HD_ColorTable.data

#Region "Object database tables read by the planner"

    ''' <summary>The six class-info bytes: domain, class, type, subtype, specific, owner.</summary>
    Public Structure VuEntityType
        ''' <summary>
        ''' classInfo_ holds six bytes once ClassTable sizes it with ReDim classInfo_(5). Indices 0,
        ''' 1 and 2 carry the eDomain, eClass and eType codes of F4FileBase.
        ''' </summary>
        Public classInfo_() As Byte
    End Structure

    ''' <summary>One class table (.ct) record: the class info and the index into its per-class table.</summary>
    Public Structure Falcon4EntityClassType
        ''' <summary>
        ''' Each record is 8 bytes in the .ct file: the 6 class-info bytes, then the Int16 dataType.
        ''' </summary>
        Public vuClassData As VuEntityType
        Public dataType As Short
    End Structure

    Public Structure FeatureOffset
        Public x As Single
        Public y As Single
        Public z As Single
    End Structure

    ''' <summary>One feature entry (.fed) record: a feature of an objective and where it stands.</summary>
    Public Structure FeatureEntry
        Public Index As Short
        Public Flags As Short
        Public Offset As FeatureOffset
        Public Value As Byte
        Public Facing As Short
    End Structure

    ''' <summary>One objective class (.ocd) record.</summary>
    Public Structure ObjClassDataType
        Public Index As Short
        Public Name() As Char
        Public Features As Short
        Public FirstFeature As Short
        Public IconIndex As Short
    End Structure

    ''' <summary>One unit class (.ucd) record.</summary>
    Public Structure UnitClassDataType
        Public Index As Short
        Public Name() As Char
        Public VehicleType() As Short
        Public Detection() As Byte
        Public Fuel As Short
        Public MoveType As Byte
        Public RadarVehicle As Byte
    End Structure

    ''' <summary>One aircraft definition (.acd) record.</summary>
    Public Structure SimACDefType
        ''' <summary>
        ''' Three Int32 fields make the 12 bytes of AcDefTable.RECORD_SIZE.
        ''' </summary>
        Public combatClass As Integer
        Public airframeIdx As Integer
        Public signatureIdx As Integer
    End Structure

    ''' <summary>One point header (.phd) record: a list of points in the point data (ptdata) table.</summary>
    Public Structure PtHeaderDataType
        Public objID As Short
        Public type As Byte
        ''' <summary>
        ''' count is a Byte, so one header lists at most 255 points.
        ''' </summary>
        Public count As Byte
        Public first As Short
        Public nextHeader As Short
    End Structure

#End Region ' Object database tables read by the planner

#Region "Campaign"

    ''' <summary>
    ''' In the file the node is 22 fixed bytes, including two pad bytes after Team that have no
    ''' field here. eventTextSize says how many text bytes follow.
    ''' </summary>
    Public Structure EventNode
        Public x As Short
        Public y As Short
        Public time As UInteger
        Public flags As Byte
        Public Team As Byte
        Public EventTextSkip As Integer
        Public UiEventNode As Integer
        Public eventTextSize As Short
        Public eventText As String
    End Structure

    ''' <summary>68 bytes in the campaign file.</summary>
    Public Structure SquadInfo
        ''' <summary>
        ''' The fields add up to 4 + 4 + 8 + 4 × 2 + 3 + 40 + 1 = 68 bytes, in the order CmpFile
        ''' reads them.
        ''' </summary>
        Public X As Integer
        Public Y As Integer
        Public id As VU_ID
        Public descriptionIndex As Short
        Public nameId As Short
        Public airbaseIcon As Short
        Public squadronPath As Short
        Public specialty As Byte
        Public currentStrength As Byte
        Public country As Byte
        ''' <summary>
        ''' airbaseName is a Char array, not a String, and keeps any NUL padding read from its
        ''' 40-byte field.
        ''' </summary>
        Public airbaseName() As Char
        Public padding As Byte
    End Structure

    ''' <summary>222 bytes in the campaign file.</summary>
    Public Structure TeamBasicInfo
        ''' <summary>
        ''' 1 + 1 + 20 + 200 = 222 bytes: a flag, a colour, a 20-byte name and a 200-byte motto.
        ''' teamMotto holds only the text before its first NUL, taken from 199 of the 200 bytes.
        ''' </summary>
        Public teamFlag As Byte
        Public teamColor As Byte
        Public teamName As String
        Public teamMotto As String
    End Structure

    Public Structure CampaignClassDataType
        Public CurrentTime As UInteger
        Public StartTime As UInteger
        Public TimeLimit As UInteger
        Public TE_VictoryPoints As Integer
        Public TE_Type As Integer
        Public TE_number_teams As Integer
        ''' <summary>
        ''' The three per-team arrays hold eight Integers each once CmpFile sizes them; they are
        ''' Nothing on a fresh structure.
        ''' </summary>
        Public TE_number_aircraft() As Integer
        Public TE_number_f16s() As Integer
        Public TE_team As Integer
        Public TE_team_pts() As Integer
        Public TE_flags As Integer
        Public LastMajorEvent As Integer
        Public LastResupply As Integer
        Public LastRepair As Integer
        Public LastReinforcement As Integer
        Public TimeStamp As Short
        Public Group As Short
        Public GroundRatio As Short
        Public AirRatio As Short
        Public AirDefenseRatio As Short
        Public NavalRatio As Short
        Public Brief As Short
        Public TheaterSizeX As Short
        Public TheaterSizeY As Short
        Public CurrentDay As Byte
        Public ActiveTeam As Byte
        Public DayZero As Byte
        Public EndgameResult As Byte
        Public Situation As Byte
        Public EnemyAirExp As Byte
        Public EnemyADExp As Byte
        ''' <summary>
        ''' BullseyeName is a single Byte, not a String.
        ''' </summary>
        Public BullseyeName As Byte
        Public BullseyeX As Short
        Public BullseyeY As Short
        ''' <summary>
        ''' Each of the four names is read from a 40-byte field.
        ''' </summary>
        Public TheaterName As String
        Public Scenario As String
        Public SaveFile As String
        Public UIName As String
        Public PlayerSquadronID As VU_ID
        ''' <summary>
        ''' Each Num count comes before its array in the file and sets that array's length. A count
        ''' of 0 leaves an empty array, and nothing later checks that count and array stay equal.
        ''' </summary>
        Public NumRecentEventEntries As Short
        Public RecentEventEntries() As EventNode
        Public NumPriorityEventEntries As Short
        Public PriorityEventEntries() As EventNode
        ''' <summary>
        ''' CampMapSize is a Short byte count, so the map holds at most 32767 bytes.
        ''' </summary>
        Public CampMapSize As Short
        Public CampMap() As Byte
        Public LastIndexNum As UShort
        Public NumAvailableSquadrons As Short
        Public SquadInfo() As SquadInfo
        Public Tempo As Byte
        Public CreatorIP As Integer
        Public CreationTime As Integer
        Public CreationRand As Integer
    End Structure

    Public Structure PrimaryObjective
        Public id As VU_ID
        Public priority() As Short
        Public Flags() As Short
    End Structure

    ''' <summary>The planner's name for a primary objective record of the political file.</summary>
    Public Structure Political
        ''' <summary>
        ''' Political has the same fields as PrimaryObjective in the same order, but VB will not
        ''' convert one structure type to the other. Values pass between them only field by field,
        ''' and the two arrays stay shared unless copied.
        ''' </summary>
        Public id As VU_ID
        Public priority() As Short
        Public Flags() As Short
    End Structure

    Public Structure CampEvent
        ''' <summary>
        ''' Two Int16 fields, 4 bytes of data.
        ''' </summary>
        Public id As Short
        Public flags As Short
    End Structure

    Public Structure Pilots
        ''' <summary>
        ''' Usage is an Int16 and Voice and Photo are single bytes, 4 bytes in all.
        ''' </summary>
        Public Usage As Short
        Public Voice As Byte
        Public Photo As Byte
    End Structure

    Public Structure Callsigns
        ''' <summary>
        ''' No is one Byte, so callsign numbers run 0 to 255.
        ''' </summary>
        Public No As Byte
        ''' <summary>The callsign's text; not in the pilots file.</summary>
        Public Name As String
    End Structure

    Public Structure PersistantObject
        Public x As Single
        Public y As Single
        ''' <summary>
        ''' unionData uses the 9-byte PackedVUID layout, with creator_ first, unlike the VU_ID
        ''' fields elsewhere.
        ''' </summary>
        Public unionData As PackedVUID
        ''' <summary>
        ''' F4EntityType names the persistent-object visual types 1 to 10; a visType outside that
        ''' range has no member name.
        ''' </summary>
        Public visType As Short
        Public flags As Short
    End Structure

    Public Structure WayPoint
        Public haves As Byte
        Public GridX As Short
        Public GridY As Short
        Public GridZ As Short
        Public Arrive As UInteger
        Public Action As Byte
        Public RouteAction As Byte
        Public Formation As Byte
        Public Flags As UInteger
        Public TargetID As VU_ID
        Public TargetBuilding As Byte
        Public Depart As UInteger
        ''' <summary>Not in the file; filled by the planner.</summary>
        Public Speed As Single
    End Structure

    ''' <summary>76 bytes in the file (version 35 on).</summary>
    Public Structure MissionRequest
        ''' <summary>
        ''' Four 8-byte ids open the request, 32 bytes before who.
        ''' </summary>
        Public requesterID As VU_ID
        Public targetID As VU_ID
        Public secondaryID As VU_ID
        Public pakID As VU_ID
        Public who As Byte
        Public vs As Byte
        Public tot As UInteger
        Public tx As Short
        Public ty As Short
        Public flags As UInteger
        Public caps As Short
        Public target_num As Short
        Public speed As Short
        Public match_strength As Short
        Public priority As Short
        Public tot_type As Byte
        Public action_type As Byte
        Public mission As Byte
        Public aircraft As Byte
        Public context As Byte
        Public roe_check As Byte
        Public delayed As Byte
        Public start_block As Byte
        Public final_block As Byte
        ''' <summary>
        ''' slots is Nothing until the reader sizes it; it sits between final_block and min_to.
        ''' </summary>
        Public slots() As Byte
        Public min_to As Byte
        Public max_to As Byte
    End Structure

    Public Structure LoadoutStruct
        ''' <summary>
        ''' Both arrays are Nothing until sized, and nothing ties their lengths together.
        ''' </summary>
        Public WeaponID() As Short
        Public WeaponCount() As Byte
    End Structure

    ''' <summary>10 bytes in the squadron record.</summary>
    Public Structure PilotInfoClass
        ''' <summary>
        ''' 2 + 1 + 1 + 4 + 2 = 10 bytes: an Int16 id, two single bytes, four kill counters and an
        ''' Int16 mission count.
        ''' </summary>
        Public pilot_id As Short
        Public pilot_skill_and_rating As Byte
        Public pilot_status As Byte
        Public aa_kills As Byte
        Public ag_kills As Byte
        Public as_kills As Byte
        Public an_kills As Byte
        Public missions_flown As Short
    End Structure

    ''' <summary>16 bytes: a cost per move type, then the linked objective.</summary>
    Public Structure CampObjectiveLinkDataType
        ''' <summary>
        ''' costs is 8 bytes, one per MoveType value 0 to 7; with the 8-byte id it makes the 16.
        ''' </summary>
        Public costs() As Byte
        Public id As VU_ID
    End Structure

    ''' <summary>16 bytes in the team record.</summary>
    Public Structure AvailStats
        ''' <summary>
        ''' Seven Int16 counts (14 bytes) and two level bytes give the 16.
        ''' </summary>
        Public airDefenseVehs As Short
        Public aircraft As Short
        Public groundVehs As Short
        Public ships As Short
        Public supply As Short
        Public fuel As Short
        Public airbases As Short
        Public supplyLevel As Byte
        Public fuelLevel As Byte
    End Structure

    Public Structure TeamGndActionType
        ''' <summary>
        ''' The ground and air action records each hold one objective id and one action type byte,
        ''' but the air record also keeps the previous objective.
        ''' </summary>
        Public actionTime As UInteger
        Public actionTimeout As UInteger
        Public actionObjective As VU_ID
        Public actionType As Byte
        Public actionTempo As Byte
        Public actionPoints As Byte
    End Structure

    Public Structure TeamAirActionType
        Public actionStartTime As UInteger
        Public actionStopTime As UInteger
        Public actionObjective As VU_ID
        Public lastActionObjective As VU_ID
        Public actionType As Byte
    End Structure

    Public Structure ATMAirbase
        ''' <summary>
        ''' AirTaskingManager gives schedule ATM_SCHEDULE = 32 bytes, so one airbase takes 8 + 32 =
        ''' 40 bytes in the file. Elements are changed in place as airbases(j).schedule, and a
        ''' copied element would share the same schedule array.
        ''' </summary>
        Public id As VU_ID
        Public schedule() As Byte
    End Structure

#End Region ' Campaign

#Region "Planner"

    ''' <summary>One steerpoint of the planner's flight plan (not read from a file).</summary>
    Public Structure Flightplan
        ''' <summary>
        ''' Arrive and Depart have the same unsigned type as WayPoint's, so a waypoint's times copy
        ''' across without conversion.
        ''' </summary>
        Public Action As Integer
        Public Formation As Integer
        Public Arrive As UInteger
        Public Depart As UInteger
        Public Alt As Integer
        Public Speed As Integer
        Public Fuel As Integer
        Public Distance As Single
        Public Heading As Single
        Public Latitude As String
        Public Longtitude As String
    End Structure

    ''' <summary>One rack.dat entry: the rack's class table id and how many stores it holds.</summary>
    Public Structure RackObject
        Public CTid As Integer
        Public maxoccupancy As Integer
    End Structure

    ''' <summary>One entry of a campaign archive's directory.</summary>
    Public Structure EmbeddedFileInfo
        Public FileName As String
        ''' <summary>
        ''' Both are UInteger, so neither can be negative and each tops out at 4294967295.
        ''' </summary>
        Public Offset As UInteger
        Public Length As UInteger
    End Structure

#End Region ' Planner

End Class
