''' <summary>
''' Records and enums shared by fclsMain, the DTC, the data card and the loadout. A Module's types
''' stand in the root namespace, so callers name them without the module.
''' </summary>
Public Module SharedDeclarations

    'Theater names of old installations and the names that replace them (StupidThrNames.txt)
    Public Structure StupidThrs
        ''' <summary>
        ''' Both fields start as Nothing in a new instance, and VB's = operator treats Nothing as
        ''' equal to "", so an unset pair compares equal to an empty name.
        ''' </summary>
        Public Stupid As String
        Public Good As String
    End Structure

    'One line of campaigndir\stations+ils.dat
    Public Structure StationsIls
        ''' <summary>
        ''' The channel, range and radio fields here are whole numbers, while ABCoords holds TCN,
        ''' UHF and VHF as text, so moving values between the two types needs a conversion.
        ''' </summary>
        Public ID As Integer
        Public TcnChl As Integer
        ''' <summary>
        ''' TcnBand is text beside the numeric channel, while Navaid keeps both its channel and its
        ''' band as text.
        ''' </summary>
        Public TcnBand As String
        Public Callsign As String
        Public Range As Integer
        Public TcnType As Integer
        Public Uhf As Integer
        Public Vhf As Integer
    End Structure

    'One theater of theater.lst with the folders its .tdf names
    Public Structure Theaters
        ''' <summary>
        ''' Each folder is a separate string, and the structure does not join it to any base path.
        ''' </summary>
        Public Name As String
        Public campaigndir As String
        Public objectdir As String
        Public terraindir As String
        Public artdir As String
        Public tileset As String
    End Structure

    'Airbase coordinates on the map
    Public Structure ABCoords
        Public ID As Integer
        ''' <summary>
        ''' FalconX and FalconY are Single, so positions keep about seven significant digits.
        ''' </summary>
        Public FalconX As Single
        Public FalconY As Single
        Public IATA As String
        Public ICAO As String
        Public Name As String
        Public TCN As String
        Public UHF As String
        Public VHF As String
        Public objType As Integer
    End Structure

    'TACAN stations of the theater
    Public Structure Navaid
        Public TcnCampId As Integer
        Public TcnChnl As String
        Public TcnBand As String
        Public TcnRange As Integer
        Public TcnName As String
        Public TcnOwner As Integer
        Public TcnObjCt As Integer
        ''' <summary>
        ''' The grid pair holds whole numbers only, and TcnX and TcnY hold fractional values, so a
        ''' station carries two forms of its position.
        ''' </summary>
        Public TcnGridX As Integer
        Public TcnGridY As Integer
        Public TcnX As Single
        Public TcnY As Single
    End Structure

    'Pre-planned threat (PPT)
    Public Structure Camp_PPT
        Public Code As String
        Public Name As String
        Public NameId As Integer
        Public CampId As Integer
        ''' <summary>
        ''' North and East are text next to the numeric FalconX, FalconY and FalconZ, so the two
        ''' forms can disagree unless whoever sets one also sets the other.
        ''' </summary>
        Public North As String
        Public East As String
        Public FalconX As Single
        Public FalconY As Single
        Public FalconZ As Single
        Public FalconRNG As Single
        Public DistToStpt As Single
        ''' <summary>
        ''' Used is an Integer, not a Boolean, and a new instance starts at 0.
        ''' </summary>
        Public Used As Integer
    End Structure

    'Tanker, AWACS and JSTAR tracks
    Public Structure Tanker
        Public Name As String
        Public VehType As String
        Public Loc As String
        Public Tcn As String
        ''' <summary>
        ''' The four times are UInteger. With VB's default overflow checking, subtracting a later
        ''' time from an earlier one throws OverflowException instead of giving a negative result;
        ''' for example, Arrive 100 minus Depart 200 throws rather than giving -100.
        ''' </summary>
        Public Time1 As UInteger
        Public Time2 As UInteger
        Public Arrive As UInteger
        Public Depart As UInteger
        Public OnStation As Boolean
        Public CenterX As Single
        Public CenterY As Single
        ''' <summary>
        ''' The four numbered corner pairs and CenterX and CenterY make five points. Each is a
        ''' separate field, so code that loops over the corners has to name each one.
        ''' </summary>
        Public FalconX_1 As Single
        Public FalconY_1 As Single
        Public FalconX_2 As Single
        Public FalconY_2 As Single
        Public FalconX_3 As Single
        Public FalconY_3 As Single
        Public FalconX_4 As Single
        Public FalconY_4 As Single
    End Structure

    'Steerpoint of the callsign file (Action as number)
    Public Structure Camp_STPT
        ''' <summary>
        ''' Action is an Integer here and a String in TE_STPT. The two steerpoint types otherwise
        ''' have the same fields, but VB will not assign one to the other, so conversion goes field
        ''' by field.
        ''' </summary>
        Public Action As Integer
        Public Target As String
        Public North As String
        Public East As String
        Public FalconX As Single
        Public FalconY As Single
        Public FalconZ As Single
        ''' <summary>
        ''' Distance, Track and the halfway point are stored values, and nothing in the structure
        ''' recomputes them when the coordinates change.
        ''' </summary>
        Public Distance As Single
        Public Track As Single
        Public HalfWayX As Single
        Public HalfWayY As Single
    End Structure

    'Steerpoint of the mission (TE) file (Action as text)
    Public Structure TE_STPT
        ''' <summary>
        ''' As text, Action compares as a string, so "1" and "01" differ where the Integer form in
        ''' Camp_STPT would match.
        ''' </summary>
        Public Action As String
        Public Target As String
        Public North As String
        Public East As String
        Public FalconX As Single
        Public FalconY As Single
        Public FalconZ As Single
        Public Distance As Single
        Public Track As Single
        Public HalfWayX As Single
        Public HalfWayY As Single
    End Structure

    ''' <summary>
    ''' Camp_Line and TE_Line have the same five fields but are distinct types, so a value of one
    ''' cannot be assigned to the other.
    ''' </summary>
    Public Structure Camp_Line
        Public North As String
        Public East As String
        Public FalconX As Single
        Public FalconY As Single
        Public FalconZ As Single
    End Structure

    Public Structure TE_Line
        Public North As String
        Public East As String
        Public FalconX As Single
        Public FalconY As Single
        Public FalconZ As Single
    End Structure

    ''' <summary>
    ''' Camp_TGT has Camp_STPT's first seven fields, without the distance, track and halfway values.
    ''' </summary>
    Public Structure Camp_TGT
        Public Action As Integer
        Public Target As String
        Public North As String
        Public East As String
        Public FalconX As Single
        Public FalconY As Single
        Public FalconZ As Single
    End Structure

    'One offset point: steerpoint, bearing, range and elevation
    Public Structure Camp_NavOffset
        ''' <summary>
        ''' Range and Elv are Integer while Bearing is Single. Converting a fractional value into
        ''' Range or Elv rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Public Stpt As Integer
        Public Bearing As Single
        Public Range As Integer
        Public Elv As Integer
    End Structure

    Public Structure Camp_NavOffsets
        ''' <summary>
        ''' The eight offsets are structures held by value, so copying a Camp_NavOffsets copies
        ''' every offset, and changing the copy leaves the original alone.
        ''' </summary>
        Public Modesel As Integer
        Public VIP As Camp_NavOffset
        Public VIPPUP As Camp_NavOffset
        Public VRP As Camp_NavOffset
        Public VRPPUP As Camp_NavOffset
        Public OA1_1 As Camp_NavOffset
        Public OA1_2 As Camp_NavOffset
        Public OA2_1 As Camp_NavOffset
        Public OA2_2 As Camp_NavOffset
    End Structure

    'One countermeasure program of the EWS
    Public Structure Camp_EWSProgram
        ''' <summary>
        ''' The quantity fields are Integer and the interval fields are Double, so only the
        ''' intervals can hold fractions.
        ''' </summary>
        Public ChaffBQ As Integer
        Public ChaffBI As Double
        Public ChaffSQ As Integer
        Public ChaffSI As Double
        Public FlareBQ As Integer
        Public FlareBI As Double
        Public FlareSQ As Integer
        Public FlareSI As Double
        Public Comment As String
    End Structure

    Public Structure Camp_EWS
        Public Reqjam As Boolean
        Public Reqctr As Boolean
        Public Bingo As Boolean
        Public Fdbk As Boolean
        Public FlareBingo As Integer
        Public ChaffBingo As Integer
        Public ModeSelection As Integer
        Public NumberSelection As Integer
        ''' <summary>
        ''' Program is Nothing in a new Camp_EWS and must be sized before any element is read.
        ''' Copying a Camp_EWS copies only the array reference, so both copies share the same
        ''' programs.
        ''' </summary>
        Public Program() As Camp_EWSProgram
    End Structure

    'The three MFD pages of one master mode and the selected one
    Public Structure Camp_MFD_Page
        ''' <summary>
        ''' The Byte fields hold 0 to 255, and assigning a value outside that range throws
        ''' OverflowException.
        ''' </summary>
        Public Left As Byte
        Public Center As Byte
        Public Right As Byte
        Public Csel As Byte
    End Structure

    Public Structure Camp_MFD_Mode
        ''' <summary>
        ''' Each master mode's array starts as Nothing and is sized on its own, so the five arrays
        ''' need not have the same length.
        ''' </summary>
        Public A_G() As Camp_MFD_Page
        Public A_A() As Camp_MFD_Page
        Public NAV() As Camp_MFD_Page
        Public MSL() As Camp_MFD_Page
        Public DGF() As Camp_MFD_Page
    End Structure

    Public Structure Camp_Bullseye
        Public BullseyeInfoOnMFD As Boolean
    End Structure

    'Radio presets 1 to 20 in kHz
    Public Structure Camp_Radio
        ''' <summary>
        ''' The four arrays are sized separately, and nothing here keeps a comment array as long as
        ''' its frequency array.
        ''' </summary>
        Public UHF() As Integer
        Public VHF() As Integer
        Public UHFcomment() As String
        Public VHFcomment() As String
    End Structure

    Public Structure Camp_Comm
        Public Comm1 As Integer
        Public Comm2 As Integer
        Public Comm1_Comment As String
        Public Comm2_Comment As String
        Public TACANChannel As Integer
        ''' <summary>
        ''' TACANBand and TACANDomain are plain Integers rather than enums, so their valid values
        ''' are not named here.
        ''' </summary>
        Public TACANBand As Integer
        Public TACANDomain As Integer
        Public ILSFrequency As Integer
        Public ILSCRS As Integer
    End Structure

    Public Structure Camp_HUD
        Public Color As Integer
        Public Scales As Integer
        Public FPM As Integer
        Public DED As Integer
        Public Velocity As Integer
        Public Alt As Integer
        Public Brightness As Integer
        Public SymWheelPos As Integer
    End Structure

    Public Structure Camp_ICP
        Public MasterMode As Integer
        ''' <summary>
        ''' AlowAGL and BingoFuel are Single, while AlowMSL and AlowTFAdv are Integer, so only the
        ''' first two keep fractions.
        ''' </summary>
        Public AlowAGL As Single
        Public AlowMSL As Integer
        Public AlowTFAdv As Integer
        Public ManualWingspan As Integer
        Public BingoFuel As Single
    End Structure

    Public Structure Camp_Laser
        Public LaserCode As Integer
        Public LaserST As Integer
        Public LSTCode As Integer
    End Structure

    Public Structure Camp_CockpitView
        Public WideView As Integer
    End Structure

    Public Structure Camp_OTW
        Public Mode As Integer
    End Structure

    Public Structure Camp_Weapons
        Public MasterArm As Integer
    End Structure

    Public Structure Camp_FccAIM
        Public SpotScan As Integer
        Public TD_BP As Integer
        Public TargetSize As Integer
    End Structure

    Public Structure Camp_FccAGM
        Public Mav_AutoPwr As Integer
        Public Mav_AutoPwrDir As Integer
        Public Mav_AutoPwrWpt As Integer
    End Structure

    'One bombing profile of the FCC
    Public Structure Camp_AGB_Profile
        Public Submode As Integer
        Public Fuze As Integer
        Public SGL_PAIR As Integer
        Public Release_Spacing As Integer
        Public Release_Pulse As Integer
        Public Release_Angle As Integer
        ''' <summary>
        ''' C1_AD1, C1_AD2 and C2_AD are Double, and every other profile field is a whole number.
        ''' </summary>
        Public C1_AD1 As Double
        Public C1_AD2 As Double
        Public C2_AD As Double
        Public C2_BA As Integer
    End Structure

    Public Structure Camp_FccAGB
        ''' <summary>
        ''' The two profiles are held by value, so changing Profile1 on a copy of Camp_FccAGB leaves
        ''' the original untouched.
        ''' </summary>
        Public Profile1 As Camp_AGB_Profile
        Public Profile2 As Camp_AGB_Profile
    End Structure

    Public Structure Camp_SnsrPwr
        Public Ralt As Integer
    End Structure

    Public Structure Camp_intLightning
        Public DED As Integer
    End Structure

    'Range database (ppt.ini): code, name and range in nm
    Public Structure PPTini
        Public Code As String
        Public Name As String
        ''' <summary>
        ''' Range is a Double here but an Integer in StationsIls and Navaid.
        ''' </summary>
        Public Range As Double
    End Structure

    'Hardpoint class IDs of the selected vehicle
    Public Structure Hardpoints
        ''' <summary>
        ''' These nine numbered fields match the nine HardPoint fields of StoresStr, and code that
        ''' walks either set by number has to name each field.
        ''' </summary>
        Public Hpt_1 As Integer
        Public Hpt_2 As Integer
        Public Hpt_3 As Integer
        Public Hpt_4 As Integer
        Public Hpt_5 As Integer
        Public Hpt_6 As Integer
        Public Hpt_7 As Integer
        Public Hpt_8 As Integer
        Public Hpt_9 As Integer
    End Structure

    'A store the selected vehicle can carry, with its maximum count per hardpoint
    Public Structure StoresStr
        Public ID As Integer
        Public Name As String
        Public Type As Integer
        Public Weight As Integer
        Public DragFactor As Single
        Public HardPoint1 As Integer
        Public HardPoint2 As Integer
        Public HardPoint3 As Integer
        Public HardPoint4 As Integer
        Public HardPoint5 As Integer
        Public HardPoint6 As Integer
        Public HardPoint7 As Integer
        Public HardPoint8 As Integer
        Public HardPoint9 As Integer
    End Structure

    'One hardpoint of the loadout form
    Public Structure Loadout
        Public WeaponID As Integer
        Public WeaponCount As Integer
        Public Pylon As Integer
        Public Rack As Integer
        Public Type As Integer
    End Structure

    'One weapon line of the lead's loadout
    Public Structure Lead
        Public WpnID As Integer
        Public Amount As Integer
        Public Type As Integer
    End Structure

    'Weather cell of the weather map
    Public Structure CellState
        Public Type As Integer
        Public BaseAltitude As Integer
    End Structure

    'A point in feet (HADB)
    Public Structure STPT
        ''' <summary>
        ''' X, Y and Z are Double, unlike the Single Falcon coordinates of the campaign types, so
        ''' converting from those widens without loss, while the reverse can drop digits.
        ''' </summary>
        Public X As Double
        Public Y As Double
        Public Z As Double
    End Structure

    'A point as text (HADB)
    Public Structure Coords
        ''' <summary>
        ''' Elv is text here, unlike the Integer Elv of Camp_NavOffset.
        ''' </summary>
        Public North As String
        Public East As String
        Public Elv As String
    End Structure

    Public Enum eCurrentCard
        ''' <summary>
        ''' With no explicit values, the members number from 0: DataCard is 0, CoordinationCard is 1
        ''' and Munition is 2. A new variable of this type therefore starts as DataCard.
        ''' </summary>
        DataCard
        CoordinationCard
        Munition
    End Enum

    'Team stances that make a side's objects foreign (values as fclsMain.TankersAwacsJstar tests them: 3, 4, 5)
    Public Enum eStances
        ''' <summary>
        ''' Values 0 to 2 have no name here. Converting any Integer to eStances succeeds, so a value
        ''' outside 3 to 5 passes through as an unnamed stance.
        ''' </summary>
        Hostile = 3
        Enemy = 4
        Excluded = 5
    End Enum

    'Store kinds by the weapon's damage type; a pylon does no damage
    Public Enum wpnTypes
        ''' <summary>
        ''' pylon is the only member, and its value 0 is the default of every Integer field, so an
        ''' unset Type in Loadout, StoresStr or Lead reads as pylon.
        ''' </summary>
        pylon = 0
    End Enum

End Module
