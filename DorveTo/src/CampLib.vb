''' <summary>
''' Converts between numeric codes read from campaign data and display text, and between millisecond
''' campaign times and day/hour/minute/second strings. Most lookups come in pairs: a ...ToString
''' method picks a label with Select Case or If chains, and a matching ...ToInteger method maps that
''' label back. When nothing matches, they fall back to the number's own digits, empty text,
''' "Unknown" or -1, depending on the method. The time formatters all divide by CampaignHours and
''' split the fraction into minutes and seconds; TimeToInteger and TimesToInteger rebuild
''' milliseconds from the same CampaignSeconds, CampaignMinutes, CampaignHours and CampaignDay
''' fields, so those fields tie formatting and parsing together. Every field is an instance field
''' initialised in declaration order, and the methods only read fields, never write them, so no call
''' depends on an earlier one.
''' </summary>
Public Class CampLib
    'Constants that relate to time
    Public CampaignSeconds As Integer = 1000 'miliseconds
    ''' <summary>
    ''' Campaign time is counted in milliseconds: one second is 1000, one minute 60000, one hour
    ''' 3600000 and one day 86400000. The time formatters and parsers below divide or multiply by
    ''' these fields, so changing one changes how every stored time is read and written.
    ''' </summary>
    Public CampaignMinutes As Integer = 60000 'miliseconds
    Public CampaignHours As Integer = 3600000 'miliseconds
    Public CampaignDay As Integer = 86400000 'miliseconds
    '  F16_POD    Time of Day constants
    Public TOD_SUNUP As Integer = (5 * 60)
    ''' <summary>
    ''' Sunup and sundown are an hour multiplied by 60, giving 300 and 1260. TOD_NIGHT, TOD_DAWNDUSK
    ''' and TOD_DAY below are separate codes 1 to 3, not times, so they cannot be compared against
    ''' those two values.
    ''' </summary>
    Public TOD_SUNDOWN As Integer = (21 * 60)
    Public TOD_NIGHT As Integer = 1
    Public TOD_DAWNDUSK As Integer = 2
    Public TOD_DAY As Integer = 3
    '   Some general campaign constants
    Public INFINITE_TIME As Long = &HFFFFFFFFL
    ''' <summary>
    ''' vbFalse is the Visual Basic constant 0, so each "vbFalse + n" field here and below simply
    ''' holds n; for example VEHICLES_PER_UNIT is 16 and MAX_NUMBER_OF_OBJECTIVES is 8000.
    ''' </summary>
    Public VEHICLES_PER_UNIT As Integer = vbFalse + 16
    Public FEATURES_PER_OBJ As Integer = vbFalse + 32
    Public MAXIMUM_ROLES As Integer = vbFalse + 16
    Public MAXIMUM_OBJTYPES As Integer = vbFalse + 32
    ' Obsolete.  Use precompiler checks for LOOK_FOR_ALL_WEAPON_TYPES
    Public MAXIMUM_WEAPTYPES As Integer = 600
    ' ** NB:  BEWARE changing this value
    ' ** this actually shows up on the F-16 as a 2 digit decimal number
    ' ** Also, look for the "-50 hack" in F16CAMP.CPP and F16DUMP.CPP before tampering with this
    Public MAX_UNIT_CHILDREN As Integer = vbFalse + 5
    Public MAX_FEAT_DEPEND As Integer = vbFalse + 5
    Public MAX_NUMBER_OF_OBJECTIVES As Integer = vbFalse + 8000
    Public MAX_NUMBER_OF_UNITS As Integer = vbFalse + 4000
    Public MAX_NUMBER_OF_VOLITILE_UNITS As Integer = vbFalse + 16000
    ''' <summary>
    ''' Adds the three limits above: 8000 + 4000 + 16000 = 28000. Instance field initialisers run
    ''' from top to bottom, so this field must stay below the three it reads; declared above them,
    ''' it would add their default zeros and hold 0.
    ''' </summary>
    Public MAX_CAMP_ENTITIES As Integer = ((MAX_NUMBER_OF_OBJECTIVES + MAX_NUMBER_OF_UNITS) + MAX_NUMBER_OF_VOLITILE_UNITS)

    'Avi modes
    Public MONOMODE_OFF As Integer = vbFalse
    ''' <summary>
    ''' TEXT and MAP are offsets from MONOMODE_OFF, which is 0, giving 1 and 2. MONOMODE_OFF has to
    ''' be declared first for the same initialiser-order reason as MAX_CAMP_ENTITIES.
    ''' </summary>
    Public MONOMODE_TEXT As Integer = MONOMODE_OFF + 1
    Public MONOMODE_MAP As Integer = MONOMODE_OFF + 2

    ' ** Data on all weapons that can be carried by the user's plane may be inserted here.
    ' ** Data on the others (AI Planes) may be inserted in the F16CAMP.DB file
    ' ** DODGEM doesn't need to pass raw SFR data yet, so assign stuff arbitrarily
    Public HARDPOINT_MAX As Integer = 16
    Public MAX_WEAPONS_IN_LIST As Integer = 64
    ''' <summary>
    ''' RTD and DTR are the degree–radian factors 180/pi and pi/180: multiply radians by RTD to get
    ''' degrees, and degrees by DTR to get radians; for example 1.5707964 radians times RTD is 90
    ''' degrees.
    ''' </summary>
    Public RTD As Single = 57.29578
    Public DTR As Single = 0.01745329
    Public VIS_RANGE As Single = 50000.0F
    Public BIGGEST_RANDOM_NUMBER As Single = 32767.0F
    Public BOLTZ As Single = 1.38E-23F
    Public PI As Single = 3.1415927
    Public HALF_PI As Single = 1.5707964F
    ''' <summary>
    ''' FOUR_PI_CUBED is (4 * pi) cubed, about 12.566 ^ 3 = 1984.40, stored precomputed as a Single.
    ''' </summary>
    Public FOUR_PI_CUBED As Single = 1984.402F
    Public FT_TO_METERS As Single = 0.30488
    Public FEET_PER_KM As Single = 3279.98
    Public FEET_PER_METER As Single = 3.27998F
    Public FT_TO_NM As Single = 0.0001646
    Public FT_TO_KM As Single = 0.0003048F
    Public NM_TO_FT As Single = 6076.211
    ''' <summary>
    ''' KM_TO_FT is an alias of FEET_PER_KM (3279.98), so it must be declared after that field or it
    ''' would start as 0.
    ''' </summary>
    Public KM_TO_FT As Single = FEET_PER_KM
    Public NM_TO_KM As Single = 1.8522474
    Public KM_TO_NM As Single = 0.5398847
    Public FIVE_G_TURN_RATE As Single = 15.9F
    Public LIGHTSPEED As Single = 983319230.0F
    ''' <summary>
    ''' TASL, PASL, RHOASL, AASL and AASLK hold sea-level standard atmosphere figures in imperial
    ''' units: temperature in degrees Rankine, pressure in pounds per square foot, density in slugs
    ''' per cubic foot, and the speed of sound in feet per second and in knots.
    ''' </summary>
    Public TASL As Single = 518.7
    Public PASL As Single = 2116.22
    Public RHOASL As Single = 0.0023769
    Public AASL As Single = 1116.44
    Public AASLK As Single = 661.48
    Public GRAVITY As Single = 32.177F
    ''' <summary>
    ''' The two speed factors are reciprocals of each other: 1 / 0.592474 is about 1.687836, so one
    ''' knot is about 1.69 feet per second.
    ''' </summary>
    Public FTPSEC_TO_KNOTS As Single = 0.592474
    Public KNOTS_TO_FTPSEC As Single = 1.687836
    Public MILS_TO_DEGREES As Single = 0.057296
    Public DTMR As Single = 17.45
    ''' <summary>
    ''' MRTD copies MILS_TO_DEGREES (0.057296 degrees per milliradian). RTMR must precede MRTR,
    ''' which evaluates to 1 / 1000 = 0.001.
    ''' </summary>
    Public MRTD As Single = MILS_TO_DEGREES
    Public RTMR As Single = 1000.0F
    Public MRTR As Single = (1.0F / RTMR)
    Public KPH_TO_FPS As Single = 0.9111053
    ' earth radius is 3437.7183 nautical miles through the poles and 3429.1212 nautical miles
    '	through the equator; average these values for earth radius; then convert radius
    '	to feet
    Public EARTH_RADIUS_NM As Single = 3443.9224
    Public EARTH_RADIUS_FT As Single = 20925700.0F
    Public NM_PER_MINUTE As Single = 1.00018
    Public MINUTE_PER_NM As Single = 0.9982
    Public FT_PER_MINUTE As Single = 6087.0312
    Public MINUTE_PER_FT As Single = 0.000164283
    ''' <summary>
    ''' Derived from FT_PER_MINUTE declared above: 6087.0312 * 60 = 365221.87 feet per degree of
    ''' arc.
    ''' </summary>
    Public FT_PER_DEGREE As Single = (FT_PER_MINUTE * 60.0F)
    Public DEG_TO_MIN As Single = 60.0F
    Public MIN_TO_DEG As Single = 0.01666666F
    Public MIN_TO_SEC As Single = DEG_TO_MIN
    Public SEC_TO_MIN As Single = MIN_TO_DEG
    ''' <summary>
    ''' Evaluates to 60 * 60 = 3600. MIN_TO_SEC is itself an alias of DEG_TO_MIN, so both must stay
    ''' above this field or the product would use zeros.
    ''' </summary>
    Public DEG_TO_SEC As Single = (DEG_TO_MIN * MIN_TO_SEC)
    Public SEC_TO_DEG As Single = 0.00027777778F
    Public SEC_TO_MSEC As Single = 1000.0F
    ''' <summary>
    ''' The reciprocal of SEC_TO_MSEC just above: 1 / 1000 = 0.001 seconds per millisecond.
    ''' </summary>
    Public MSEC_TO_SEC As Single = (1.0F / SEC_TO_MSEC)

    ''' <summary>
    ''' Maps a domain byte to its label by comparing it with the shared domain enumeration. Any
    ''' value not listed, including that enumeration's Unknown member, falls to Case Else and yields
    ''' the text "Unknown", never an empty string.
    ''' </summary>
    Public Function DomainToString(ByVal Domain As Byte) As String
        Dim tmp As String = ""

        Select Case Domain
            Case DorveTo.F4FileBase.eDomain.Abstract
                tmp = "Abstract"
            Case DorveTo.F4FileBase.eDomain.Air
                tmp = "Air"
            Case DorveTo.F4FileBase.eDomain.Land
                tmp = "Land"
            Case DorveTo.F4FileBase.eDomain.Sea
                tmp = "Sea"
            Case DorveTo.F4FileBase.eDomain.Space
                tmp = "Space"
            Case DorveTo.F4FileBase.eDomain.UnderGround
                tmp = "UnderGround"
            Case DorveTo.F4FileBase.eDomain.UnderSea
                tmp = "UnderSea"
            Case Else
                tmp = "Unknown"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Reverses DomainToString for the same seven labels. The text must match exactly, and anything
    ''' else (including "Unknown" itself or empty text) returns -1 rather than the enumeration's
    ''' Unknown value, so a round trip through "Unknown" does not restore the original byte.
    ''' </summary>
    Public Function DomainToInteger(ByVal Domain As String) As Integer
        Dim tmp As Integer

        Select Case Domain
            Case "Abstract"
                tmp = DorveTo.F4FileBase.eDomain.Abstract
            Case "Air"
                tmp = DorveTo.F4FileBase.eDomain.Air
            Case "Land"
                tmp = DorveTo.F4FileBase.eDomain.Land
            Case "Sea"
                tmp = DorveTo.F4FileBase.eDomain.Sea
            Case "Space"
                tmp = DorveTo.F4FileBase.eDomain.Space
            Case "UnderGround"
                tmp = DorveTo.F4FileBase.eDomain.UnderGround
            Case "UnderSea"
                tmp = DorveTo.F4FileBase.eDomain.UnderSea
            Case Else
                tmp = -1
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Maps a class byte to one of fourteen labels taken from the shared class enumeration. Any
    ''' other value gives "Unknown", so callers can always display the result.
    ''' </summary>
    Public Function ClassToString(ByVal EClass As Byte) As String
        Dim tmp As String = ""

        Select Case EClass
            Case DorveTo.F4FileBase.eClass.Abstract
                tmp = "Abstract"
            Case DorveTo.F4FileBase.eClass.Animal
                tmp = "Animal"
            Case DorveTo.F4FileBase.eClass.Feature
                tmp = "Feature"
            Case DorveTo.F4FileBase.eClass.Manager
                tmp = "Manager"
            Case DorveTo.F4FileBase.eClass.Objective
                tmp = "Objective"
            Case DorveTo.F4FileBase.eClass.SFX
                tmp = "SFX"
            Case DorveTo.F4FileBase.eClass.Unit
                tmp = "Unit"
            Case DorveTo.F4FileBase.eClass.Vehicle
                tmp = "Vehicle"
            Case DorveTo.F4FileBase.eClass.Weapon
                tmp = "Weapon"
            Case DorveTo.F4FileBase.eClass.Weather
                tmp = "Weather"
            Case DorveTo.F4FileBase.eClass.Session
                tmp = "Session"
            Case DorveTo.F4FileBase.eClass.Game
                tmp = "Game"
            Case DorveTo.F4FileBase.eClass.Group
                tmp = "Group"
            Case DorveTo.F4FileBase.eClass.Dialog
                tmp = "Dialog"
            Case Else
                tmp = "Unknown"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Reverses ClassToString: each of the fourteen labels returns its class number, and any other
    ''' text returns -1. ClassToInteger(ClassToString(x)) gives back x only for listed classes; an
    ''' unlisted x comes back as -1.
    ''' </summary>
    Public Function ClassToInteger(ByVal EClass As String) As Integer
        Dim tmp As Integer

        Select Case EClass
            Case "Abstract"
                tmp = DorveTo.F4FileBase.eClass.Abstract
            Case "Animal"
                tmp = DorveTo.F4FileBase.eClass.Animal
            Case "Feature"
                tmp = DorveTo.F4FileBase.eClass.Feature
            Case "Manager"
                tmp = DorveTo.F4FileBase.eClass.Manager
            Case "Objective"
                tmp = DorveTo.F4FileBase.eClass.Objective
            Case "SFX"
                tmp = DorveTo.F4FileBase.eClass.SFX
            Case "Unit"
                tmp = DorveTo.F4FileBase.eClass.Unit
            Case "Vehicle"
                tmp = DorveTo.F4FileBase.eClass.Vehicle
            Case "Weapon"
                tmp = DorveTo.F4FileBase.eClass.Weapon
            Case "Weather"
                tmp = DorveTo.F4FileBase.eClass.Weather
            Case "Session"
                tmp = DorveTo.F4FileBase.eClass.Session
            Case "Game"
                tmp = DorveTo.F4FileBase.eClass.Game
            Case "Group"
                tmp = DorveTo.F4FileBase.eClass.Group
            Case "Dialog"
                tmp = DorveTo.F4FileBase.eClass.Dialog
            Case Else
                tmp = -1
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Turns a type byte into a label by choosing a table by domain first and class second, because
    ''' the same number means different things in each pair: type 1 is "Flight" for an Air unit,
    ''' "Battalion" for a Land unit and "TaskForce" for a Sea unit. Where a pair has no table, Type
    ''' is converted implicitly to its decimal digits. Where a table exists but lacks the number,
    ''' most tables leave empty text, while the Air vehicle, Land feature and Land class-7 tables
    ''' fall back to the digits. TypeToInteger performs the reverse lookup.
    ''' </summary>
    Public Function TypeToString(ByVal Domain As Byte, ByVal EClass As Byte, ByVal Type As Byte) As String
        Dim tmp As String = ""
        ' An Unknown domain is reported as "0" whatever the class and type, and TypeToInteger maps
        ' that domain back to 0.
        If Domain = DorveTo.F4FileBase.eDomain.Unknown Then
            tmp = "0"

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Abstract Then
            If EClass = DorveTo.F4FileBase.eClass.Abstract Then
                Select Case Type
                    Case 1 : tmp = "Flying Eye"
                    Case 2 : tmp = "2"
                    Case 3 : tmp = "3"
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                    tmp = "Team"
                End If

            ElseIf EClass = DorveTo.F4FileBase.eClass.Weapon Then
                Select Case Type
                    Case 1 : tmp = "Nothing"
                    Case 2 : tmp = "MineSweep"
                    Case 3 : tmp = "Gun"
                    Case 4 : tmp = "Rack"
                    Case 5 : tmp = "Launcher"
                End Select

            ElseIf (EClass > DorveTo.F4FileBase.eClass.Weapon And EClass <= DorveTo.F4FileBase.eClass.Dialog) Then
                ' The range test relies on the numeric order of the class enumeration: classes
                ' after Weapon up to and including Dialog get empty text. Any other class not
                ' matched above reaches the Else and echoes the type number.
                tmp = ""

            Else
                tmp = Type

            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Air Then
            If EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                    tmp = "ATM"
                End If

            ElseIf EClass = DorveTo.F4FileBase.eClass.SFX Then
                ' Air SFX entries have no names, so the type byte itself is shown; TypeToInteger
                ' returns -1 for every Air SFX label.
                tmp = Type

            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case 1 : tmp = "Flight"
                    Case 2 : tmp = "Package"
                    Case 3 : tmp = "Squadron"
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Vehicle Then
                Select Case Type
                    Case 1 : tmp = "Airplane"
                    Case 2 : tmp = "Bomb"
                    Case 3 : tmp = "External Pod"
                    Case 4 : tmp = "Fuel Tank"
                    Case 5 : tmp = "Helicopter"
                    Case 6 : tmp = "Missile"
                    Case 7 : tmp = "Recon"
                    Case 8 : tmp = "Rocket"
                    ' Unlisted air vehicle types fall back to their digits, unlike the Air unit
                    ' table above, which leaves empty text for an unknown type.
                    Case Else : tmp = Type.ToString
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Weather Then
                Select Case Type
                    Case 1 : tmp = "Cloud"
                End Select

            Else
                tmp = Type.ToString
            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Land Then
            ' Land abstract types 1 and 2 are shown as their own digits and 3 as "?"; any other
            ' value leaves empty text. TypeToInteger has no Land abstract branch, so these labels
            ' map back to -1.
            If EClass = DorveTo.F4FileBase.eClass.Abstract Then
                Select Case Type
                    Case 1 : tmp = "1"
                    Case 2 : tmp = "2"
                    Case 3 : tmp = "?"
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Feature Then
                ' Feature labels run from 1 to 67 in order. Each must stay spelled exactly as in
                ' TypeToInteger, since the reverse lookup matches whole text; for example
                ' "Barraks" maps back to 35 only with that spelling. Numbers above 67 print as
                ' digits.
                Select Case Type
                    Case 1 : tmp = "Nothing"
                    Case 2 : tmp = "Ctrl Tower"
                    Case 3 : tmp = "Barn"
                    Case 4 : tmp = "Bunker"
                    Case 5 : tmp = "Bush"
                    Case 6 : tmp = "Factorys"
                    Case 7 : tmp = "Church"
                    Case 8 : tmp = "City Hall"
                    Case 9 : tmp = "Dock"
                    Case 10 : tmp = "Depot"
                    Case 11 : tmp = "Runway"
                    Case 12 : tmp = "Warehouse"
                    Case 13 : tmp = "Helipad"
                    Case 14 : tmp = "Fuel Tanks"
                    Case 15 : tmp = "Nuke Plant"
                    Case 16 : tmp = "Bridges"
                    Case 17 : tmp = "Pier"
                    Case 18 : tmp = "Power Pole"
                    Case 19 : tmp = "Shop"
                    Case 20 : tmp = "Power Tower"
                    Case 21 : tmp = "Apartment"
                    Case 22 : tmp = "House"
                    Case 23 : tmp = "Power Plant"
                    Case 24 : tmp = "Taxi Sign"
                    Case 25 : tmp = "Nav Beacon"
                    Case 26 : tmp = "Radar Site"
                    Case 27 : tmp = "Craters"
                    Case 28 : tmp = "Radars"
                    Case 29 : tmp = "Radio Tower"
                    Case 30 : tmp = "Taxiway"
                    Case 31 : tmp = "Rail Terminals"
                    Case 32 : tmp = "Refinery"
                    Case 33 : tmp = "SAM"
                    Case 34 : tmp = "SHED"
                    Case 35 : tmp = "Barraks"
                    Case 36 : tmp = "Tree"
                    Case 37 : tmp = "Water Tower"
                    Case 38 : tmp = "Town Hall"
                    Case 39 : tmp = "Air Terminal"
                    Case 40 : tmp = "Shrine"
                    Case 41 : tmp = "Park"
                    Case 42 : tmp = "Office Block"
                    Case 43 : tmp = "TV Station"
                    Case 44 : tmp = "Hotel"
                    Case 45 : tmp = "Hanger"
                    Case 46 : tmp = "Lights"
                    Case 47 : tmp = "VASI"
                    Case 48 : tmp = "Tank"
                    Case 49 : tmp = "Fence"
                    Case 50 : tmp = "Parking Lot"
                    Case 51 : tmp = "Smoke Stack"
                    Case 52 : tmp = "Building"
                    Case 53 : tmp = "Cool Tower"
                    Case 54 : tmp = "Cont Dome"
                    Case 55 : tmp = "Guard House"
                    Case 56 : tmp = "Transformer"
                    Case 57 : tmp = "Ammo Dump"
                    Case 58 : tmp = "Art Site"
                    Case 59 : tmp = "Office"
                    Case 60 : tmp = "Chem Plant"
                    Case 61 : tmp = "Tower"
                    Case 62 : tmp = "Hospital"
                    Case 63 : tmp = "Shop Block"
                    Case 64 : tmp = "Static"
                    Case 65 : tmp = "Runway Marker"
                    Case 66 : tmp = "Stadium"
                    Case 67 : tmp = "Monument"
                    Case Else
                        tmp = Type

                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                    tmp = "GTM"
                End If

            ElseIf EClass = DorveTo.F4FileBase.eClass.Objective Then
                ' Objective types run from 1 to 31. Unlisted numbers have no Case Else here and so
                ' return empty text rather than digits.
                Select Case Type
                    Case 1 : tmp = "Airbase"
                    Case 2 : tmp = "AirStrip"
                    Case 3 : tmp = "ArmyBase"
                    Case 4 : tmp = "Beach"
                    Case 5 : tmp = "Border"
                    Case 6 : tmp = "Bridge"
                    Case 7 : tmp = "Chemical"
                    Case 8 : tmp = "City"
                    Case 9 : tmp = "Com Control"
                    Case 10 : tmp = "Depot"
                    Case 11 : tmp = "Factory"
                    Case 12 : tmp = "Fort"
                    Case 13 : tmp = "Fortification"
                    Case 14 : tmp = "Hill Top"
                    Case 15 : tmp = "Intersect"
                    Case 16 : tmp = "Nav Beacon"
                    Case 17 : tmp = "Nuclear"
                    Case 18 : tmp = "Pass"
                    Case 19 : tmp = "Port"
                    Case 20 : tmp = "Power Plant"
                    Case 21 : tmp = "Radar"
                    Case 22 : tmp = "Radio Tower"
                    Case 23 : tmp = "Rail Terminal"
                    Case 24 : tmp = "Railroad"
                    Case 25 : tmp = "Refinery"
                    Case 26 : tmp = "Road"
                    Case 27 : tmp = "Sea"
                    Case 28 : tmp = "Town"
                    Case 29 : tmp = "Village"
                    Case 30 : tmp = "Harts"
                    Case 31 : tmp = "SAM Site"
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case 1 : tmp = "Battalion"
                    Case 2 : tmp = "Brigade"
                End Select
            ElseIf EClass = 7 Then
                ' Class value 7 is compared as a bare number rather than through the class
                ' enumeration. TypeToInteger tests the same literal 7 for these four movement
                ' labels, so both places must change together.
                Select Case Type
                    Case 1 : tmp = "Foot"
                    Case 2 : tmp = "Towed"
                    Case 3 : tmp = "Tracked"
                    Case 4 : tmp = "Wheeled"
                    Case Else : tmp = Type
                End Select
            Else
                tmp = Type
            End If
        ElseIf Domain = DorveTo.F4FileBase.eDomain.Sea Then
            ' Sea and UnderSea managers both print "NTM", so the label alone does not identify the
            ' domain; TypeToInteger needs the domain passed back in to recover type 1.
            If EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                    tmp = "NTM"
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case 1 : tmp = "TaskForce"
                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Vehicle Then
                Select Case Type
                    Case 1 : tmp = "Assault"
                    Case 2 : tmp = "Boat"
                    Case 3 : tmp = "Buoy"
                    Case 4 : tmp = "Capital Ship"
                    Case 5 : tmp = "Cargo"
                    Case 6 : tmp = "Cruiser"
                    Case 7 : tmp = "Depth Charge"
                    Case 8 : tmp = "Destroyer"
                    Case 9 : tmp = "Frigate"
                    Case 10 : tmp = "Patrol"
                    Case 11 : tmp = "Raft"
                    Case 12 : tmp = "Ship"
                    Case 13 : tmp = "Tanker"
                    Case 14 : tmp = "Torpedo"
                End Select

            Else
                tmp = Type
            End If
        ElseIf Domain = DorveTo.F4FileBase.eDomain.Space Then
            ' Space and UnderGround have no type tables and always echo the type number.
            tmp = Type
        ElseIf Domain = DorveTo.F4FileBase.eDomain.UnderGround Then
            tmp = Type
        ElseIf Domain = DorveTo.F4FileBase.eDomain.UnderSea Then
            If EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                    tmp = "NTM"
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                ' UnderSea units and vehicles each name only type 1 ("Wolfpack" and "Submarine");
                ' other types in those classes give empty text.
                Select Case Type
                    Case 1 : tmp = "Wolfpack"
                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Vehicle Then
                Select Case Type
                    Case 1 : tmp = "Submarine"
                End Select
            Else
                tmp = Type
            End If
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' Reverse of TypeToString for a given domain and class: returns the type number for a known
    ''' label and -1 otherwise. The initial -1 also covers the Manager and Weather branches, which
    ''' assign only on a match. A few extra spellings are accepted, such as "Electronics" for air
    ''' type 3 and "PowerPlant" for land objective 20. Digit strings that TypeToString prints for
    ''' unnamed types are not parsed, so they yield -1.
    ''' </summary>
    Public Function TypeToInteger(ByVal Domain As Byte, ByVal EClass As Byte, ByVal Type As String) As Integer
        Dim tmp As Integer = -1
        ' Mirrors the "0" that TypeToString prints for the Unknown domain.
        If Domain = DorveTo.F4FileBase.eDomain.Unknown Then
            tmp = 0

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Abstract Then
            If EClass = DorveTo.F4FileBase.eClass.Abstract Then
                If Type = "Flying Eye" Then
                    tmp = 1
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = "Team" Then
                    tmp = 1
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.Weapon Then
                Select Case Type
                    Case "Nothing" : tmp = 1
                    Case "MineSweep" : tmp = 2
                    Case "Gun" : tmp = 3
                    Case "Rack" : tmp = 4
                    Case "Launcher" : tmp = 5
                    Case Else : tmp = -1
                End Select
            Else
                tmp = -1

            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Air Then
            If EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = "ATM" Then
                    tmp = 1
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.SFX Then
                tmp = -1
            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case "Flight" : tmp = 1
                    Case "Package" : tmp = 2
                    Case "Squadron" : tmp = 3
                    Case Else : tmp = -1
                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Vehicle Then
                Select Case Type
                    Case "Airplane" : tmp = 1
                    Case "Bomb" : tmp = 2
                    ' Two labels map to 3, so "Electronics" is accepted alongside the "External
                    ' Pod" label that TypeToString writes.
                    Case "Electronics" : tmp = 3
                    Case "External Pod" : tmp = 3
                    Case "Fuel Tank" : tmp = 4
                    Case "Helicopter" : tmp = 5
                    Case "Missile" : tmp = 6
                    Case "Recon" : tmp = 7
                    Case "Rocket" : tmp = 8
                    Case Else : tmp = -1
                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Weather Then
                Select Case Type
                    Case "Cloud" : tmp = 1
                End Select
            Else
                tmp = -1
            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Land Then
            If EClass = DorveTo.F4FileBase.eClass.Feature Then
                Select Case Type
                    Case "Nothing" : tmp = 1
                    Case "Ctrl Tower" : tmp = 2
                    Case "Barn" : tmp = 3
                    Case "Bunker" : tmp = 4
                    Case "Bush" : tmp = 5
                    Case "Factorys" : tmp = 6
                    Case "Church" : tmp = 7
                    Case "City Hall" : tmp = 8
                    Case "Dock" : tmp = 9
                    Case "Depot" : tmp = 10
                    Case "Runway" : tmp = 11
                    Case "Warehouse" : tmp = 12
                    Case "Helipad" : tmp = 13
                    Case "Fuel Tanks" : tmp = 14
                    Case "Nuke Plant" : tmp = 15
                    Case "Bridges" : tmp = 16
                    Case "Pier" : tmp = 17
                    Case "Power Pole" : tmp = 18
                    Case "Shop" : tmp = 19
                    Case "Power Tower" : tmp = 20
                    Case "Apartment" : tmp = 21
                    Case "House" : tmp = 22
                    Case "Power Plant" : tmp = 23
                    Case "Taxi Sign" : tmp = 24
                    Case "Nav Beacon" : tmp = 25
                    Case "Radar Site" : tmp = 26
                    Case "Craters" : tmp = 27
                    Case "Radars" : tmp = 28
                    Case "Radio Tower" : tmp = 29
                    Case "Taxiway" : tmp = 30
                    Case "Rail Terminals" : tmp = 31
                    Case "Refinery" : tmp = 32
                    Case "SAM" : tmp = 33
                    Case "SHED" : tmp = 34
                    Case "Barraks" : tmp = 35
                    Case "Tree" : tmp = 36
                    Case "Water Tower" : tmp = 37
                    Case "Town Hall" : tmp = 38
                    Case "Air Terminal" : tmp = 39
                    Case "Shrine" : tmp = 40
                    Case "Park" : tmp = 41
                    Case "Office Block" : tmp = 42
                    Case "TV Station" : tmp = 43
                    Case "Hotel" : tmp = 44
                    Case "Hanger" : tmp = 45
                    Case "Lights" : tmp = 46
                    Case "VASI" : tmp = 47
                    Case "Tank" : tmp = 48
                    Case "Fence" : tmp = 49
                    Case "Parking Lot" : tmp = 50
                    Case "Smoke Stack" : tmp = 51
                    Case "Building" : tmp = 52
                    Case "Cool Tower" : tmp = 53
                    Case "Cont Dome" : tmp = 54
                    Case "Guard House" : tmp = 55
                    Case "Transformer" : tmp = 56
                    Case "Ammo Dump" : tmp = 57
                    Case "Art Site" : tmp = 58
                    Case "Office" : tmp = 59
                    Case "Chem Plant" : tmp = 60
                    Case "Tower" : tmp = 61
                    Case "Hospital" : tmp = 62
                    Case "Shop Block" : tmp = 63
                    Case "Static" : tmp = 64
                    Case "Runway Marker" : tmp = 65
                    Case "Stadium" : tmp = 66
                    Case "Monument" : tmp = 67
                    Case Else : tmp = -1
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = "GTM" Then
                    tmp = 1
                End If

            ElseIf EClass = DorveTo.F4FileBase.eClass.Objective Then
                Select Case Type
                    Case "Airbase" : tmp = 1
                    Case "AirStrip" : tmp = 2
                    Case "ArmyBase" : tmp = 3
                    Case "Beach" : tmp = 4
                    Case "Border" : tmp = 5
                    Case "Bridge" : tmp = 6
                    Case "Chemical" : tmp = 7
                    Case "City" : tmp = 8
                    Case "Com Control" : tmp = 9
                    Case "Depot" : tmp = 10
                    Case "Factory" : tmp = 11
                    Case "Fort" : tmp = 12
                    Case "Fortification" : tmp = 13
                    Case "Hill Top" : tmp = 14
                    Case "Intersect" : tmp = 15
                    Case "Nav Beacon" : tmp = 16
                    Case "Nuclear" : tmp = 17
                    Case "Pass" : tmp = 18
                    Case "Port" : tmp = 19
                    Case "Power Plant" : tmp = 20
                    ' Objective type 20 is accepted both with and without the space; TypeToString
                    ' writes the spaced form.
                    Case "PowerPlant" : tmp = 20
                    Case "Radar" : tmp = 21
                    Case "Radio Tower" : tmp = 22
                    Case "Rail Terminal" : tmp = 23
                    Case "Railroad" : tmp = 24
                    Case "Refinery" : tmp = 25
                    Case "Road" : tmp = 26
                    Case "Sea" : tmp = 27
                    Case "Town" : tmp = 28
                    Case "Village" : tmp = 29
                    Case "Harts" : tmp = 30
                    Case "SAM Site" : tmp = 31
                    Case Else : tmp = -1
                End Select

            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case "Battalion" : tmp = 1
                    Case "Brigade" : tmp = 2
                    Case Else : tmp = -1
                End Select
            ElseIf EClass = 7 Then
                Select Case Type
                    Case "Foot" : tmp = 1
                    Case "Towed" : tmp = 2
                    Case "Tracked" : tmp = 3
                    Case "Wheeled" : tmp = 4
                    Case Else : tmp = -1
                End Select
            Else
                tmp = -1
            End If
        ElseIf Domain = DorveTo.F4FileBase.eDomain.Sea Then
            If EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = "NTM" Then
                    tmp = 1
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case "TaskForce" : tmp = 1
                    Case Else : tmp = -1
                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Vehicle Then
                Select Case Type
                    Case "Assault" : tmp = 1
                    Case "Boat" : tmp = 2
                    Case "Buoy" : tmp = 3
                    Case "Capital Ship" : tmp = 4
                    Case "Cargo" : tmp = 5
                    Case "Cruiser" : tmp = 6
                    Case "Depth Charge" : tmp = 7
                    Case "Destroyer" : tmp = 8
                    Case "Frigate" : tmp = 9
                    Case "Patrol" : tmp = 10
                    Case "Raft" : tmp = 11
                    Case "Ship" : tmp = 12
                    Case "Tanker" : tmp = 13
                    Case "Torpedo" : tmp = 14
                    Case Else : tmp = -1
                End Select
            Else
                tmp = -1
            End If
        ElseIf Domain = DorveTo.F4FileBase.eDomain.Space Then
            ' Space accepts only "Flying_Eye", with an underscore, and only under the Unit class;
            ' every other Space entry returns -1.
            If EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case "Flying_Eye" : tmp = 1
                    Case Else : tmp = -1
                End Select
            Else
                tmp = -1
            End If
        ElseIf Domain = DorveTo.F4FileBase.eDomain.UnderGround Then
            ' UnderGround has no named types, so every label returns -1.
            tmp = -1
        ElseIf Domain = DorveTo.F4FileBase.eDomain.UnderSea Then
            If EClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = "NTM" Then
                    tmp = 1
                End If
            ElseIf EClass = DorveTo.F4FileBase.eClass.Unit Then
                Select Case Type
                    Case "Wolfpack" : tmp = 1
                    Case Else : tmp = -1
                End Select
            ElseIf EClass = DorveTo.F4FileBase.eClass.Vehicle Then
                Select Case Type
                    Case "Submarine" : tmp = 1
                    Case Else : tmp = -1
                End Select
            Else
                tmp = -1
            End If
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' Starts from the SubType's digits and overwrites them only where a name is known for the
    ''' exact domain, class and type. The many empty branches leave that default, so an unnamed
    ''' combination comes back as a number, never as empty text.
    ''' </summary>
    Public Function SubTypeToString(ByVal Domain As Integer, ByVal eClass As Integer, _
                                    ByVal Type As Integer, ByVal SubType As Integer) As String
        ' Assigning the Integer to a String stores its decimal text; for example SubType 12
        ' becomes "12". That text is returned when no branch below assigns a name.
        Dim tmp As String = SubType

        If Domain = DorveTo.F4FileBase.eDomain.Abstract Then
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
                ' Within abstract weapons, only subtype 1 of type 2 and subtype 4 of type 3 have
                ' names; every other subtype keeps its digits.
                If Type = 2 Then
                    If SubType = 1 Then ' MineSweep
                        tmp = "MINESWPBLADE"
                    End If
                ElseIf Type = 3 Then
                    If SubType = 4 Then ' Gun
                        tmp = "GUN"
                    End If
                ElseIf Type = 5 Then ' Launcher
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then
            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Air Then
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
                ' Air unit types 1 and 3 use identical sixteen-name subtype lists, so an edit to
                ' one list needs the same edit in the other. Type 2 has no list and keeps the
                ' digits.
                If Type = 1 Then
                    If SubType = 1 Then
                        tmp = "UNIT AIR TRANSPORT"
                    ElseIf SubType = 2 Then
                        tmp = "UNIT ASW"
                    ElseIf SubType = 3 Then
                        tmp = "UNIT ATTACK"
                    ElseIf SubType = 4 Then
                        tmp = "UNIT ATTACK HELO"
                    ElseIf SubType = 5 Then
                        tmp = "UNIT AWACS"
                    ElseIf SubType = 6 Then
                        tmp = "UNIT BOMBER"
                    ElseIf SubType = 7 Then
                        tmp = "UNIT ECM"
                    ElseIf SubType = 8 Then
                        tmp = "UNIT FIGHTER"
                    ElseIf SubType = 9 Then
                        tmp = "FIGHTER BOMBER"
                    ElseIf SubType = 10 Then
                        tmp = "UNIT JSTAR"
                    ElseIf SubType = 11 Then
                        tmp = "UNIT RECON"
                    ElseIf SubType = 12 Then
                        tmp = "UNIT RECON HELO"
                    ElseIf SubType = 13 Then
                        tmp = "UNIT TANKER"
                    ElseIf SubType = 14 Then
                        tmp = "UNIT TRANSPORT HELO"
                    ElseIf SubType = 15 Then
                        tmp = "UNIT ELINT"
                    ElseIf SubType = 16 Then
                        tmp = "UNIT ABCCC"
                    End If
                ElseIf Type = 2 Then
                ElseIf Type = 3 Then
                    If SubType = 1 Then
                        tmp = "UNIT AIR TRANSPORT"
                    ElseIf SubType = 2 Then
                        tmp = "UNIT ASW"
                    ElseIf SubType = 3 Then
                        tmp = "UNIT ATTACK"
                    ElseIf SubType = 4 Then
                        tmp = "UNIT ATTACK HELO"
                    ElseIf SubType = 5 Then
                        tmp = "UNIT AWACS"
                    ElseIf SubType = 6 Then
                        tmp = "UNIT BOMBER"
                    ElseIf SubType = 7 Then
                        tmp = "UNIT ECM"
                    ElseIf SubType = 8 Then
                        tmp = "UNIT FIGHTER"
                    ElseIf SubType = 9 Then
                        tmp = "FIGHTER BOMBER"
                    ElseIf SubType = 10 Then
                        tmp = "UNIT JSTAR"
                    ElseIf SubType = 11 Then
                        tmp = "UNIT RECON"
                    ElseIf SubType = 12 Then
                        tmp = "UNIT RECON HELO"
                    ElseIf SubType = 13 Then
                        tmp = "UNIT TANKER"
                    ElseIf SubType = 14 Then
                        tmp = "UNIT TRANSPORT HELO"
                    ElseIf SubType = 15 Then
                        tmp = "UNIT ELINT"
                    ElseIf SubType = 16 Then
                        tmp = "UNIT ABCCC"
                    End If

                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
                If Type = 1 Then
                    ' Air vehicle type 1 names subtypes 1 to 11, type 5 names 1 to 3, and type 6
                    ' names 1 to 6 except 4. Subtype 4 has an empty Case and so keeps its digits.
                    Select Case SubType
                        Case 1 : tmp = "AIR ASW"
                        Case 2 : tmp = "AIR ATTACK"
                        Case 3 : tmp = "AIR AWACS"
                        Case 4 : tmp = "AIR BOMBER"
                        Case 5 : tmp = "AIR ECM"
                        Case 6 : tmp = "AIR FIGHTER"
                        Case 7 : tmp = "AIR FIGHTER BOMBER"
                        Case 8 : tmp = "AIR JSTAR"
                        Case 9 : tmp = "AIR RECON"
                        Case 10 : tmp = "AIR TANKER"
                        Case 11 : tmp = "AIR TRANSPORT"
                    End Select
                ElseIf Type = 2 Then
                ElseIf Type = 3 Then
                ElseIf Type = 4 Then
                ElseIf Type = 5 Then
                    Select Case SubType
                        Case 1 : tmp = "AIR ATTACK HELO"
                        Case 2 : tmp = "AIR RECON HELO"
                        Case 3 : tmp = "AIR TRANSPORT HELO"
                    End Select

                ElseIf Type = 6 Then
                    Select Case SubType
                        Case 1 : tmp = "MISSILE AIR AIR"
                        Case 2 : tmp = "MISSILE AIR GROUND"
                        Case 3 : tmp = "MISSILE ANTI SHIP"
                        Case 4
                        Case 5 : tmp = "MISSILE SURF AIR"
                        Case 6 : tmp = "MISSILE SURF SURF"
                    End Select
                ElseIf Type = 7 Then
                ElseIf Type = 8 Then
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then

            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Land Then
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
                If Type = 1 Then
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
                If Type = 1 Then
                ElseIf Type = 2 Then
                ElseIf Type = 3 Then
                ElseIf Type = 4 Then
                ElseIf Type = 5 Then
                ElseIf Type = 6 Then
                ElseIf Type = 7 Then
                ElseIf Type = 8 Then
                ElseIf Type = 9 Then
                ElseIf Type = 10 Then
                ElseIf Type = 11 Then
                ElseIf Type = 12 Then
                ElseIf Type = 13 Then
                ElseIf Type = 14 Then
                ElseIf Type = 15 Then
                ElseIf Type = 16 Then
                ElseIf Type = 17 Then
                ElseIf Type = 18 Then
                ElseIf Type = 19 Then
                ElseIf Type = 20 Then
                ElseIf Type = 21 Then
                ElseIf Type = 22 Then
                ElseIf Type = 24 Then
                ElseIf Type = 25 Then
                ElseIf Type = 26 Then
                ElseIf Type = 27 Then
                ElseIf Type = 28 Then
                ElseIf Type = 29 Then
                ElseIf Type = 30 Then
                ElseIf Type = 31 Then
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
                ' Land unit names depend on SubType alone; Type is not tested. The first matching
                ' ElseIf wins, so SubType 2 gives "UNIT AIRMOBILE".
                If SubType = 1 Then
                    tmp = "UNIT AIR DEFENSE"
                ElseIf SubType = 2 Then
                    tmp = "UNIT AIRMOBILE"
                ElseIf SubType = 2 Then
                    tmp = "UNIT AIRBORNE"
                ElseIf SubType = 3 Then
                    tmp = "UNIT ARMOR"
                ElseIf SubType = 4 Then
                    tmp = "UNIT ARMORED CAV"
                ElseIf SubType = 5 Then
                    tmp = "UNIT ENGINEER"
                ElseIf SubType = 6 Then
                    tmp = "UNIT HQ"
                ElseIf SubType = 7 Then
                    tmp = "UNIT INFANTRY"
                ElseIf SubType = 8 Then
                    tmp = "UNIT MARINE"
                ElseIf SubType = 9 Then
                    tmp = "UNIT MECHANIZED"
                ElseIf SubType = 10 Then
                    tmp = "UNIT ROCKET"
                ElseIf SubType = 11 Then
                    tmp = "UNIT SP ARTILLERY"
                ElseIf SubType = 12 Then
                    tmp = "UNIT SS MISSILE"
                ElseIf SubType = 13 Then
                    tmp = "UNIT SUPPLY"
                ElseIf SubType = 14 Then
                    tmp = "UNIT TOWED ARTILLERY"
                ElseIf SubType = 15 Then
                    tmp = "UNIT RESERVE"
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then

            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Sea Then
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
                ' Sea unit names also ignore Type and cover subtypes 1 to 13; higher values keep
                ' their digits.
                If SubType = 1 Then
                    tmp = "UNIT AMPHIBIOUS"
                ElseIf SubType = 2 Then
                    tmp = "UNIT BATTLESHIP"
                ElseIf SubType = 3 Then
                    tmp = "UNIT CARRIER"
                ElseIf SubType = 4 Then
                    tmp = "UNIT CRUISER"
                ElseIf SubType = 5 Then
                    tmp = "UNIT DESTROYER"
                ElseIf SubType = 6 Then
                    tmp = "UNIT FRIGATE"
                ElseIf SubType = 7 Then
                    tmp = "UNIT PATROL"
                ElseIf SubType = 8 Then
                    tmp = "SEA SUPPLY"
                ElseIf SubType = 9 Then
                    tmp = "UNIT SEA TANKER"
                ElseIf SubType = 10 Then
                    tmp = "UNIT SEA TRANSPORT"
                ElseIf SubType = 11 Then
                    tmp = "UNIT SSGN"
                ElseIf SubType = 12 Then
                    tmp = "UNIT SSN"
                ElseIf SubType = 13 Then
                    tmp = "UNIT SSBN"
                End If
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
                ' Sea vehicles are keyed by Type, then SubType, and several types name a single
                ' subtype: type 8 and type 12 name only subtype 2, so their subtype 1 keeps its
                ' digits. Type 3 names nothing, and cargo subtypes 3 and 4 both print "?".
                Select Case Type
                    Case 1
                        If SubType = 1 Then
                            tmp = "AMPHIBIOUS"
                        ElseIf SubType = 2 Then
                            tmp = "WASP"
                        End If
                    Case 2
                        If SubType = 1 Then
                            tmp = "MISSILE BOAT"
                        End If
                    Case 3
                    Case 4
                        If SubType = 1 Then
                            tmp = "BATTLESHIP"
                        ElseIf SubType = 2 Then
                            tmp = "CARRIER"
                        End If
                    Case 5
                        If SubType = 1 Then
                            tmp = "AMMOSHIP"
                        ElseIf SubType = 2 Then
                            tmp = "CSHIP1"
                        ElseIf SubType = 3 Then
                            tmp = "?"
                        ElseIf SubType = 4 Then
                            tmp = "?"
                        ElseIf SubType = 5 Then
                            tmp = "CSHIP2"
                        ElseIf SubType = 6 Then
                            tmp = "CSHIP3"
                        ElseIf SubType = 7 Then
                            tmp = "CSHIP4"
                        End If
                    Case 6
                        If SubType = 1 Then
                            tmp = "CRUISER"
                        End If
                    Case 7
                        If SubType = 1 Then
                            tmp = "DEPTHCHARGE"
                        End If
                    Case 8
                        If SubType = 2 Then
                            tmp = "SPRUANCE"
                        End If
                    Case 9
                        If SubType = 1 Then
                            tmp = "FRIGATE"
                        End If
                    Case 10
                        If SubType = 1 Then
                            tmp = "PATROL BOAT"
                        End If
                    Case 11
                        If SubType = 1 Then
                            tmp = "LIFE_RAFT"
                        End If
                    Case 12
                        If SubType = 2 Then
                            tmp = "SEA_TRANSPORT"
                        End If
                    Case 13
                        If SubType = 1 Then
                            tmp = "TANKER"
                        End If
                    Case 14
                        If SubType = 1 Then
                            tmp = "TORPEDO"
                        End If
                End Select
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then

            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.Space Then
            ' Space, UnderGround and UnderSea list each class but assign no names, so they always
            ' return the SubType digits set at the start.
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then
            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.UnderGround Then
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then
            End If

        ElseIf Domain = DorveTo.F4FileBase.eDomain.UnderSea Then
            If eClass = DorveTo.F4FileBase.eClass.Abstract Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Animal Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Dialog Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Feature Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Game Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Group Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Manager Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Objective Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Session Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.SFX Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Unit Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Vehicle Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weapon Then
            ElseIf eClass = DorveTo.F4FileBase.eClass.Weather Then
            End If

        End If
        Return tmp
    End Function


    ''' <summary>
    ''' Returns the member name for ten listed visual types and the number as text otherwise. The
    ''' function declares no return type, so callers receive an Object holding a String.
    ''' </summary>
    Public Function VisTypeToString(ByVal Nr As Integer)
        Dim tmp As String = ""

        Select Case Nr
            Case F4EntityType.DNTRUK1 : tmp = "DNTRUK1"
            Case F4EntityType.DNTRUK2 : tmp = "DNTRUK2"
            Case F4EntityType.DTRUCK1 : tmp = "DTRUCK1"
            Case F4EntityType.DTANK1 : tmp = "DTANK1"
            Case F4EntityType.DLNCHR : tmp = "DLNCHR"
            Case F4EntityType.CRATER2 : tmp = "CRATER2"
            Case F4EntityType.CRATER3 : tmp = "CRATER3"
            Case F4EntityType.CRATER4 : tmp = "CRATER4"
            Case F4EntityType.FOOT_SQUAD : tmp = "FOOT_SQUAD"
            Case F4EntityType.GUYDIE : tmp = "GUYDIE"
            Case Else : tmp = Nr
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Names the five avionics modes; any other byte is returned as its digits. The function
    ''' declares no return type, so the String comes back typed as Object.
    ''' </summary>
    Public Function ModeToString(ByVal Value As Byte)
        Dim tmp As String

        If Value = DorveTo.F4FileBase.eAvionicsMode.Normal Then
            tmp = "NORMAL"
        ElseIf Value = DorveTo.F4FileBase.eAvionicsMode.Crimson Then
            tmp = "CRIMSON"
        ElseIf Value = DorveTo.F4FileBase.eAvionicsMode.Shark Then
            tmp = "SHARK"
        ElseIf Value = DorveTo.F4FileBase.eAvionicsMode.Viper Then
            tmp = "VIPER"
        ElseIf Value = DorveTo.F4FileBase.eAvionicsMode.Tiger Then
            tmp = "TIGER"
        Else
            tmp = Value
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' Unlisted values have no Case Else and return empty text, unlike DomainToString and
    ''' ClassToString, which return "Unknown".
    ''' </summary>
    Public Function FtypeToString(ByVal Value As Byte) As String
        Dim tmp As String = ""

        Select Case Value
            Case DorveTo.F4FileBase.eType.Unknown
                tmp = "Unknown"
            Case DorveTo.F4FileBase.eType.Feature
                tmp = "Feature"
            Case DorveTo.F4FileBase.eType.SFX
                tmp = "SFX"
            Case DorveTo.F4FileBase.eType.Objective
                tmp = "Objective"
            Case DorveTo.F4FileBase.eType.Unit
                tmp = "Unit"
            Case DorveTo.F4FileBase.eType.Vehicle
                tmp = "Vehicle"
            Case DorveTo.F4FileBase.eType.Weapon
                tmp = "Weapon"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Any byte outside the four weapon domains yields "Unknown".
    ''' </summary>
    Public Function WpndomainToString(ByVal Value As Byte) As String
        Dim tmp As String = ""

        Select Case Value
            Case DorveTo.F4FileBase.eWeaponDomain.Air
                tmp = "Air Weapon"
            Case DorveTo.F4FileBase.eWeaponDomain.Ground
                tmp = "Ground Weapon"
            Case DorveTo.F4FileBase.eWeaponDomain.AirGround
                tmp = "Air/Ground Weapon"
            Case DorveTo.F4FileBase.eWeaponDomain.NotWeapon
                tmp = "Not Weapon"
            Case Else
                tmp = "Unknown"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Several labels are display names that differ from the enumeration member they match; any
    ''' value not listed returns empty text.
    ''' </summary>
    Public Function WpnclassToString(ByVal Value As Byte) As String
        Dim tmp As String = ""

        Select Case Value
            Case DorveTo.F4FileBase.eWeaponClass.AirAir
                tmp = "Air to Air"
            Case DorveTo.F4FileBase.eWeaponClass.Rocket
                tmp = "Rocket"
            Case DorveTo.F4FileBase.eWeaponClass.DumbBomb
                tmp = "Dumb Bomb"
            Case DorveTo.F4FileBase.eWeaponClass.Gun
                tmp = "Gun"
            Case DorveTo.F4FileBase.eWeaponClass.Jammer
                tmp = "ALQ-131"
            Case DorveTo.F4FileBase.eWeaponClass.Tank
                tmp = "Fuel Tank"
            Case DorveTo.F4FileBase.eWeaponClass.AirGround
                tmp = "Air to Ground"
            Case DorveTo.F4FileBase.eWeaponClass.AntiRadiation
                tmp = "HARM"
            Case DorveTo.F4FileBase.eWeaponClass.SAM
                tmp = "SAM"
            Case DorveTo.F4FileBase.eWeaponClass.SmartBomb
                tmp = "GBU"
            Case DorveTo.F4FileBase.eWeaponClass.Recon
                tmp = "Recon"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Enum.GetNames returns names ordered by underlying value, so index Nr picks the Nr-th name in
    ''' that order. This equals the member whose value is Nr only while the values run 0, 1, 2 and
    ''' so on without gaps. An Nr outside the array raises IndexOutOfRangeException to the caller.
    ''' </summary>
    Public Function MoveTypeToString(ByVal Nr As Integer) As String
        Dim enumNames() As String = System.Enum.GetNames(GetType(F4Structs.MoveType))
        Dim tmp As String

        tmp = enumNames(Nr)

        Return tmp
    End Function

    ''' <summary>
    ''' Works like MoveTypeToString on the damage-data enumeration, with the same index rules and
    ''' the same exception for an out-of-range Nr.
    ''' </summary>
    Public Function DamageDataTypeToString(ByVal Nr As Integer) As String
        Dim tmp As String
        Dim enumNames() As String = System.Enum.GetNames(GetType(F4Structs.DamageDataType))

        tmp = enumNames(Nr)

        Return tmp
    End Function

    ''' <summary>
    ''' Starts with Nr's digits and replaces them with a name only when Nr is below the name count.
    ''' A value at or past the end of the enumeration therefore prints as a number instead of
    ''' throwing.
    ''' </summary>
    Public Function PointTypesToString(ByVal Nr As Integer) As String
        Dim tmp As String = Nr
        Dim enumNames() As String = System.Enum.GetNames(GetType(F4Structs.PointTypes))

        ' note that MAX_POINTS_IN_LIST marks the end of the array
        If Nr < enumNames.Length Then
            tmp = enumNames(Nr)
        End If
        Return tmp
    End Function

    ''' <summary>
    ''' Same guarded lookup as PointTypesToString: an Nr at or past the last name returns its own
    ''' digits.
    ''' </summary>
    Public Function PointListTypesToString(ByVal Nr As Integer) As String
        Dim tmp As String = Nr
        Dim enumNames() As String = System.Enum.GetNames(GetType(F4Structs.PointListTypes))

        If Nr < enumNames.Length Then
            tmp = enumNames(Nr)
        End If
        Return tmp
    End Function

    ''' <summary>
    ''' Weapon types not listed have no Case Else and return empty text.
    ''' </summary>
    Public Function WpntypeToString(ByVal Value As Byte) As String
        Dim tmp As String = ""

        Select Case Value
            Case DorveTo.F4FileBase.eWeaponType.GunTank
                tmp = "Gun/Tank"
            Case DorveTo.F4FileBase.eWeaponType.IRAAM
                tmp = "IR AAM"
            Case DorveTo.F4FileBase.eWeaponType.RadarAAM
                tmp = "Radar AAM"
            Case DorveTo.F4FileBase.eWeaponType.HARM
                tmp = "HARM/AGM"
            Case DorveTo.F4FileBase.eWeaponType.Optical
                tmp = "Optical"
            Case DorveTo.F4FileBase.eWeaponType.SamRack
                tmp = "Mk82/Anti Sea?"
            Case DorveTo.F4FileBase.eWeaponType.DumbBomb
                tmp = "Dumb Bomb"
            Case DorveTo.F4FileBase.eWeaponType.Laser
                tmp = "Laser"
            Case DorveTo.F4FileBase.eWeaponType.SAM
                tmp = "SAM"
            Case DorveTo.F4FileBase.eWeaponType.Jammer
                tmp = "ALQ131/Rocket"
            Case DorveTo.F4FileBase.eWeaponType.Recon
                tmp = "Recon Pod"
            Case DorveTo.F4FileBase.eWeaponType.GPS
                tmp = "GPS"
            Case DorveTo.F4FileBase.eWeaponType.WCMD
                tmp = "WCMD"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Cleans a fixed-width name read from file data: each NUL character becomes a space, and Trim
    ''' then strips leading and trailing spaces. An input of "ABC" followed by three NULs becomes
    ''' "ABC", and an all-NUL name becomes empty text. VB's = treats Nothing as equal to an empty
    ''' string, so empty input returns Nothing rather than "".
    ''' </summary>
    Public Function FixName(ByVal uName As String) As String
        If uName = Nothing Then Return Nothing

        Dim tmp As String

        tmp = uName.Replace(Chr(0), Chr(32))
        tmp = Trim(tmp)
        If tmp = Nothing Then tmp = ""

        Return tmp
    End Function

    ''' <summary>
    ''' Maps action codes -1 to 30 to short labels; any other number is returned as its digits.
    ''' ActionInteger reverses these labels.
    ''' </summary>
    Public Function ActionString(ByVal Action As Integer) As String
        Dim tmp As String

        Select Case Action
            Case -1 : tmp = "Precision"
            Case 0 : tmp = "Nav"
            Case 1 : tmp = "TakeOff"
            Case 2 : tmp = "Push"
            Case 3 : tmp = "Split"
            Case 4 : tmp = "Refuel"
            Case 5 : tmp = "Rearm"
            Case 6 : tmp = "PickUp"
            Case 7 : tmp = "Land"
            Case 8 : tmp = "Holding"
            Case 9 : tmp = "CASCAP"
            Case 10 : tmp = "Escort"
            Case 11 : tmp = "Sweep"
            Case 12 : tmp = "CAP"
            Case 13 : tmp = "Intrcpt"
            Case 14 : tmp = "GNDStrk"
            Case 15 : tmp = "NAVStrk"
            Case 16 : tmp = "S&D"
            Case 17 : tmp = "Strike"
            Case 18 : tmp = "Bomb"
            Case 19 : tmp = "SEAD"
            Case 20 : tmp = "ELINT"
            Case 21 : tmp = "RECON"
            Case 22 : tmp = "Rescue"
            Case 23 : tmp = "ASW"
            Case 24 : tmp = "Tanker"
            Case 25 : tmp = "Airdrop"
            Case 26 : tmp = "JAM"
            Case 27 : tmp = "Land 2"
            Case 28 : tmp = "B5"
            Case 29 : tmp = "B6"
            Case 30 : tmp = "FAC"
            Case Else : tmp = Action
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Reverses ActionString and also accepts alternate names that map to the same numbers:
    ''' "Assemble" and "Push" are 2, "Timing" and "Holding" are 8, "CAS" and "Sweep" are 11, and
    ''' "Intercept" and "Intrcpt" are 13. Empty text, "Precision" and any unknown label all give -1,
    ''' so -1 does not distinguish a Precision action from unrecognised input.
    ''' </summary>
    Public Function ActionInteger(ByVal Action As String) As Integer
        Dim tmp As Integer = -1

        Select Case Action
            Case ""
                tmp = CInt("-1")
            Case "Precision"
                tmp = CInt("-1")

            Case "Nav" : tmp = 0
            Case "TakeOff" : tmp = 1
            Case "Assemble" : tmp = 2
            Case "Push" : tmp = 2
            Case "Split" : tmp = 3
            Case "PostAssmble" : tmp = 3
            Case "Refuel" : tmp = 4
            Case "Rearm" : tmp = 5
            Case "PickUp" : tmp = 6
            Case "Land" : tmp = 7
            Case "Holding" : tmp = 8
            Case "Timing" : tmp = 8
            Case "CASCAP" : tmp = 9
            Case "Escort" : tmp = 10
            Case "CAS" : tmp = 11
            Case "Sweep" : tmp = 11
            Case "CAP" : tmp = 12
            Case "Intercept" : tmp = 13
            Case "Intrcpt" : tmp = 13
            Case "GNDStrike" : tmp = 14
            Case "GNDStrk" : tmp = 14
            Case "NAVStrike" : tmp = 15
            Case "NAVStrk" : tmp = 15
            Case "SAD" : tmp = 16
            Case "S&D" : tmp = 16
            Case "Strike" : tmp = 17
            Case "Bomb" : tmp = 18
            Case "SEAD" : tmp = 19
            Case "ELINT" : tmp = 20
            Case "RECON" : tmp = 21
            Case "Rescue" : tmp = 22
            Case "ASW" : tmp = 23
            Case "Tanker" : tmp = 24
            Case "Airdrop" : tmp = 25
            Case "JAM" : tmp = 26
            Case "Land 2" : tmp = 27
            Case "B5" : tmp = 28
            Case "B6" : tmp = 29
            Case "FAC" : tmp = 30

        End Select

        Return tmp
    End Function


    ''' <summary>
    ''' Returns the waypoint-action member name for each listed action; unlisted values return empty
    ''' text. With no declared return type, the result is an Object.
    ''' </summary>
    Public Function WpActionString(ByVal Action As Integer)
        Dim tmp As String = ""

        Select Case Action
            Case F4WpAction.NOTHING : tmp = "NOTHING"
            Case F4WpAction.TAKEOFF : tmp = "TAKEOFF"
            Case F4WpAction.ASSEMBLE : tmp = "ASSEMBLE"
            Case F4WpAction.POSTASSEMBLE : tmp = "POSTASSEMBLE"
            Case F4WpAction.REFUEL : tmp = "REFUEL"
            Case F4WpAction.REARM : tmp = "REARM"
            Case F4WpAction.PICKUP : tmp = "PICKUP"
            Case F4WpAction.LAND : tmp = "LAND"
            Case F4WpAction.HOLDING : tmp = "HOLDING"
            Case F4WpAction.CASCP : tmp = "CASCP"
            Case F4WpAction.ESCORT : tmp = "ESCORT"
            Case F4WpAction.CA : tmp = "CA"
            Case F4WpAction.CAP : tmp = "CAP"
            Case F4WpAction.INTERCEPT : tmp = "INTERCEPT"
            Case F4WpAction.GNDSTRIKE : tmp = "GNDSTRIKE"
            Case F4WpAction.NAVSTRIKE : tmp = "NAVSTRIKE"
            Case F4WpAction.SAD : tmp = "SAD"
            Case F4WpAction.STRIKE : tmp = "STRIKE"
            Case F4WpAction.BOMB : tmp = "BOMB"
            Case F4WpAction.SEAD : tmp = "SEAD"
            Case F4WpAction.ELINT : tmp = "ELINT"
            Case F4WpAction.RECON : tmp = "RECON"
            Case F4WpAction.RESCUE : tmp = "RESCUE"
            Case F4WpAction.ASW : tmp = "ASW"
            Case F4WpAction.TANKER : tmp = "TANKER"
            Case F4WpAction.AIRDROP : tmp = "AIRDROP"
            Case F4WpAction.JAM : tmp = "JAM"
            Case F4WpAction.FAC : tmp = "FAC"
            Case F4WpAction.MOVEOPPOSED : tmp = "MOVEOPPOSED"
            Case F4WpAction.MOVEUNOPPOSED : tmp = "MOVEUNOPPOSED"
            Case F4WpAction.AIRBORNE : tmp = "AIRBORNE"
            Case F4WpAction.AMPHIBIOUS : tmp = "AMPHIBIOUS"
            Case F4WpAction.DEFEND : tmp = "DEFEND"
            Case F4WpAction.REPAIR : tmp = "REPAIR"
            Case F4WpAction.RESERVE : tmp = "RESERVE"
            Case F4WpAction.AIRDEFENSE : tmp = "AIRDEFENSE"
            Case F4WpAction.FIRESUPPORT : tmp = "FIRESUPPORT"
            Case F4WpAction.SECURE : tmp = "SECURE"
            Case F4WpAction.LAST : tmp = "LAST"


        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Formats a millisecond time as "day, hh:mm:ss" with days counted from 1. The total is divided
    ''' by CampaignHours into fractional hours, whole days are removed 24 hours at a time, and the
    ''' remaining fraction becomes minutes, then seconds. For example, 5400000 ms is 1.5 hours and
    ''' prints "1, 01:30:00"; 93600000 ms (26 hours) prints "2, 02:00:00"; and 0 prints "1,
    ''' 00:00:00".
    ''' </summary>
    Public Function GetTimeDay(ByVal intTime As UInt32) As String
        '   Time Converter - Day, Hours, Minutes, Seconds
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim statTime As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        ' Dividing with / produces a Double, so the fraction of the hour survives for the minute
        ' and second steps; for example 5400000 / 3600000 = 1.5.
        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        ' Each pass removes one day and raises the 1-based day counter. The test is >=, so exactly
        ' 24 hours shows as day 2, hour 00.
        Do While tHour >= 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ' Fix truncates toward zero, so 30.9 minutes shows as minute 30; the lost fraction carries
        ' on into the seconds step.
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        ' Floating-point error in the fraction can leave an exact minute as 59.9999... seconds.
        ' This step rolls that into the minute and zeroes the seconds, so 59 is not shown for a
        ' time that is on the minute.
        If sSecond > 59.9999 Then
            ioMinute = ioMinute + 1
            sSecond = 0
        End If
        ioSecond = Fix(sSecond)

        ' Values below 10 get a leading zero so each field is two digits; 5 becomes "05".
        If tHour < 10 Then
            statHour = "0" & tHour
        Else
            statHour = tHour
        End If

        If ioMinute < 10 Then
            statMinute = "0" & ioMinute
        Else
            statMinute = ioMinute
        End If

        If ioSecond < 10 Then
            statSecond = "0" & ioSecond
        Else
            statSecond = ioSecond
        End If

        ' The day number is not padded, so day 12 prints as "12, " followed by the time.
        statTime = i & ", " & statHour & ":" & statMinute & ":" & statSecond

        Return statTime

    End Function

    ''' <summary>
    ''' Same steps as GetTimeDay, followed by milliseconds after a fourth colon. For example,
    ''' 3628125 ms (1 hour, 0 minutes, 28.125 seconds) prints "1, 01:00:28:125".
    ''' </summary>
    Public Function GetTimeDayMilSec(ByVal intTime As UInt32) As String
        '   Time Converter - Day, Hours, Minutes, Seconds, Milliseconds
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double
        Dim smilSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer
        Dim iomilSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim statmilSecond As String
        Dim statTime As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour >= 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        If sSecond > 59.9999 Then
            ioMinute = ioMinute + 1
            sSecond = 0
        End If
        ioSecond = Fix(sSecond)

        '   add the millisecond stuff
        smilSecond = (sSecond - ioSecond) * 1000
        ' The fraction left after whole seconds, times 1000, gives milliseconds. Math.Round rather
        ' than Fix absorbs floating-point error, so a value like 124.9999 reads 125.
        iomilSecond = Math.Round(smilSecond)

        If tHour < 10 Then
            statHour = "0" & tHour
        Else
            statHour = tHour
        End If

        If ioMinute < 10 Then
            statMinute = "0" & ioMinute
        Else
            statMinute = ioMinute
        End If

        If ioSecond < 10 Then
            statSecond = "0" & ioSecond
        Else
            statSecond = ioSecond
        End If

        ' Pads milliseconds to three digits: 7 becomes "007" and 45 becomes "045".
        If iomilSecond < 10 Then
            statmilSecond = "00" & iomilSecond
        ElseIf (iomilSecond < 100) And (iomilSecond >= 10) Then
            statmilSecond = "0" & iomilSecond
        Else
            statmilSecond = iomilSecond
        End If
        statTime = i & ", " & statHour & ":" & statMinute & ":" & statSecond & ":" & statmilSecond

        Return statTime

    End Function

    ''' <summary>
    ''' Formats a time as "hh:mm:ss" with the days dropped. The 24-hour loop keeps only the hour
    ''' within the day, so 93600000 ms (26 hours) gives "02:00:00".
    ''' </summary>
    Public Function GetTime(ByVal intTime As UInt32) As String
        '   Time Converter - Hours, Minutes, Seconds
        '   Time given in F4 is milliseconds.

        '   Calculate Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim statTime As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour >= 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        If sSecond > 59.9999 Then
            ioMinute = ioMinute + 1
            sSecond = 0
        End If
        ioSecond = Fix(sSecond)

        If tHour < 10 Then
            statHour = "0" & tHour
        Else
            statHour = tHour
        End If

        If ioMinute < 10 Then
            statMinute = "0" & ioMinute
        Else
            statMinute = ioMinute
        End If

        If ioSecond < 10 Then
            statSecond = "0" & ioSecond
        Else
            statSecond = ioSecond
        End If

        statTime = statHour & ":" & statMinute & ":" & statSecond
        Return statTime
    End Function

    ''' <summary>
    ''' Returns only the minutes and seconds within the hour, as "mm:ss". Whole hours are discarded,
    ''' so 5400000 ms (1.5 hours) gives "30:00".
    ''' </summary>
    Public Function GetTimeNoHour(ByVal intTime As UInt32) As String
        '   Time Converter - Minutes, Seconds
        '   Time given in F4 is milliseconds.

        '   Calculate Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim statTime As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour > 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        If sSecond > 59.9999 Then
            ioMinute = ioMinute + 1
            sSecond = 0
        End If
        ioSecond = Fix(sSecond)

        If tHour < 10 Then
            statHour = "0" & tHour
        Else
            statHour = tHour
        End If

        If ioMinute < 10 Then
            statMinute = "0" & ioMinute
        Else
            statMinute = ioMinute
        End If

        If ioSecond < 10 Then
            statSecond = "0" & ioSecond
        Else
            statSecond = ioSecond
        End If

        statTime = statMinute & ":" & statSecond
        Return statTime
    End Function

    ''' <summary>
    ''' Returns only the 1-based day number as text; the Integer day is converted to String on
    ''' return. For example, 93600000 ms gives "2", and 0 gives "1".
    ''' </summary>
    Public Function GetDay(ByVal intTime As UInt32) As String
        '   Time Converter - Day
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim statDay As Integer
        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim i As Integer = 1

        If intTime < 0 Then Return CInt("")

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour >= 24
            tHour = tHour - 24
            i = i + 1
        Loop
        statDay = i

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        ioSecond = Fix(sSecond)

        statHour = Format(tHour, "00")
        statMinute = Format(ioMinute, "00")
        statSecond = Format(ioSecond, "00")

        Return statDay

    End Function

    ''' <summary>
    ''' Returns the two-digit hour within the day, padded by Format "00"; 93600000 ms gives "02".
    ''' </summary>
    Public Function GetHour(ByVal intTime As UInt32) As String
        '   Time Converter - Hours
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour >= 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        ioSecond = Fix(sSecond)

        statHour = Format(tHour, "00")
        statMinute = Format(ioMinute, "00")
        statSecond = Format(ioSecond, "00")

        Return statHour

    End Function

    ''' <summary>
    ''' Returns the two-digit minute within the hour; 5400000 ms (1.5 hours) gives "30".
    ''' </summary>
    Public Function GetMin(ByVal intTime As UInt32) As String
        '   Time Converter - Minutes
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour > 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        ioSecond = Fix(sSecond)

        statHour = Format(tHour, "00")
        statMinute = Format(ioMinute, "00")
        statSecond = Format(ioSecond, "00")

        Return statMinute

    End Function

    ''' <summary>
    ''' Returns the two-digit whole second within the minute; 3628125 ms (1 hour and 28.125 seconds)
    ''' gives "28".
    ''' </summary>
    Public Function GetSec(ByVal intTime As UInt32) As String
        '   Time Converter - Seconds
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim ioSecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour > 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        ioSecond = Fix(sSecond)

        statHour = Format(tHour, "00")
        statMinute = Format(ioMinute, "00")
        statSecond = Format(ioSecond, "00")

        Return statSecond

    End Function

    ''' <summary>
    ''' Returns the millisecond part as three digits via Format "000"; 3628125 ms gives "125".
    ''' </summary>
    Public Function GetMilSec(ByVal intTime As UInt32) As String
        '   Time Converter - Milliseconds
        '   Time given in F4 is milliseconds.

        '   Calculate Day, Hours, Minutes, Seconds & Milliseconds from Milliseconds
        Dim StrTime As Double
        Dim iMinute As Double
        Dim sSecond As Double
        Dim smilSecond As Double

        Dim iHour As Integer
        Dim tHour As Integer
        Dim ioMinute As Integer
        Dim iomilsecond As Integer

        Dim statHour As String
        Dim statMinute As String
        Dim statSecond As String
        Dim statmilSecond As String
        Dim i As Integer = 1

        If intTime < 0 Then Return ""

        StrTime = intTime / CampaignHours

        iHour = Fix(StrTime)    'take out the whole number portion.
        tHour = iHour

        Do While tHour > 24
            tHour = tHour - 24
            i = i + 1
        Loop

        '   Convert Fractional portion of the hour string to minutes, seconds.
        iMinute = (StrTime - iHour) * 60
        ioMinute = Fix(iMinute)

        sSecond = (iMinute - ioMinute) * 60
        Dim iosecond As Integer = Fix(sSecond)

        '   convert Fractional portion of the seconds string to milliseconds
        smilSecond = (sSecond - iosecond) * 1000
        ' Rounding to zero decimals rather than truncating keeps a fraction computed as 124.9999
        ' from showing as "124".
        iomilsecond = Math.Round(smilSecond, 0)

        statHour = Format(tHour, "00")
        statMinute = Format(ioMinute, "00")
        statSecond = Format(iosecond, "00")
        statmilSecond = Format(iomilsecond, "000")

        Return statmilSecond

    End Function

    ''' <summary>
    ''' Parses "d, hh:mm:ss" or "hh:mm:ss" back into milliseconds. Seconds are cut off the end, then
    ''' minutes, and the rest is split at the comma into day and hour. Each part is scaled by the
    ''' CampaignSeconds, CampaignMinutes, CampaignHours and CampaignDay fields. For example, "2,
    ''' 01:30:15" gives 86400000 + 3600000 + 1800000 + 15000 = 91815000, and "01:30:15" gives
    ''' 5415000.
    ''' </summary>
    Public Function TimeToInteger(ByVal Time As String) As Integer
        Dim tTime As String
        Dim lPos As Integer
        Dim tMilliSec As Integer
        Dim tSec As Integer
        Dim tMin As Integer
        Dim tDay As Integer

        Dim tmp As Integer = 0

        Try

            ' LastIndexOf is 0-based and Mid is 1-based, so Mid(Time, lPos + 2) starts on the
            ' first character after the colon, and Mid(Time, 1, lPos) keeps everything before it.
            lPos = Time.LastIndexOf(":")
            Dim tSecond As String = Mid(Time, lPos + 2, Time.Length)
            Time = Mid(Time, 1, lPos)
            lPos = Time.LastIndexOf(":")
            Dim tMinute As String = Mid(Time, lPos + 2, Time.Length)
            Time = Mid(Time, 1, lPos)
            lPos = Time.LastIndexOf(",")

            ' Without a comma, the remaining text is the hour and the day offset is zero.
            If lPos = -1 Then
                tTime = Time
                tDay = 0
            Else
                tTime = Mid(Time, lPos + 2, Time.Length)
                Time = Mid(Time, 1, lPos)
                tDay = Time
                ' Displayed days start at 1, so day 1 adds nothing. Day 0 is not decremented, so
                ' "0, ..." and "1, ..." give the same result.
                If tDay > 0 Then
                    tDay = tDay - 1
                End If
            End If

            ' The variable names are shifted by one unit: tMilliSec holds seconds converted to
            ' milliseconds, tSec holds minutes and tMin holds hours. The String parts are
            ' converted implicitly when multiplied. A day count of 25 or more exceeds the Integer
            ' range (25 * 86400000 = 2160000000) and lands in the Catch.
            tMilliSec = CampaignSeconds * tSecond
            tSec = CampaignMinutes * tMinute
            tMin = CampaignHours * tTime
            tDay = CampaignDay * tDay
            tmp = tDay + tMin + tSec + tMilliSec

        Catch ex As Exception
            ' Any failure returns 0: non-numeric text, Nothing, an overflow, or input with a
            ' single colon. For example, "30:15" finds no second colon, so Mid is asked for a
            ' length of -1 and throws.
            tmp = 0
        End Try

        Return tmp
    End Function

    ''' <summary>
    ''' Same parse as the one-argument TimeToInteger, but a failure returns OrigTime. A caller can
    ''' pass the current value and keep it when the edited text does not parse.
    ''' </summary>
    Public Function TimeToInteger(ByVal Time As String, ByVal OrigTime As Integer) As Integer
        Dim tTime As String
        Dim lPos As Integer
        Dim tMilliSec As Integer
        Dim tSec As Integer
        Dim tMin As Integer
        Dim tDay As Integer

        Dim tmp As Integer = 0

        Try
            lPos = Time.LastIndexOf(":")
            Dim tSecond As String = Mid(Time, lPos + 2, Time.Length)
            Time = Mid(Time, 1, lPos)
            lPos = Time.LastIndexOf(":")
            Dim tMinute As String = Mid(Time, lPos + 2, Time.Length)
            Time = Mid(Time, 1, lPos)
            lPos = Time.LastIndexOf(",")

            If lPos = -1 Then
                tTime = Time
                tDay = 0
            Else
                tTime = Mid(Time, lPos + 2, Time.Length)
                Time = Mid(Time, 1, lPos)
                tDay = Time
                If tDay > 0 Then
                    tDay = tDay - 1
                End If
            End If

            tMilliSec = CampaignSeconds * tSecond
            tSec = CampaignMinutes * tMinute
            tMin = CampaignHours * tTime
            tDay = CampaignDay * tDay
            tmp = tDay + tMin + tSec + tMilliSec

        Catch ex As Exception
            tmp = OrigTime
        End Try

        Return tmp
    End Function

    ''' <summary>
    ''' Builds an unsigned millisecond total from separate day, hour, minute and second strings,
    ''' each converted implicitly. For example, "3", "4", "5", "6" gives 172800000 + 14400000 +
    ''' 300000 + 6000 = 187506000. There is no Try block, so non-numeric text raises an exception to
    ''' the caller, and a total past UInt32's 4294967295 (about 49.7 days) raises an overflow.
    ''' </summary>
    Public Function TimesToInteger(ByVal Day As String, ByVal Hour As String, ByVal Min As String, ByVal Sec As String) As UInt32
        Dim tDay As UInt32
        ' Day is 1-based, as in the formatters, so both "0" and "1" add no day offset.
        If Day < 1 Then
            tDay = 0
        Else
            tDay = (Day - 1) * CampaignDay
        End If

        Dim tHour As UInt32 = (Hour) * CampaignHours
        Dim tMin As UInt32 = (Min) * CampaignMinutes
        Dim tSec As UInt32 = (Sec) * CampaignSeconds
        Dim tmp As UInt32 = tDay + tHour + tMin + tSec

        Return tmp
    End Function

    ''' <summary>
    ''' Same as the four-part overload, with the millisecond string added unscaled; "3", "4", "5",
    ''' "6", "250" gives 187506250.
    ''' </summary>
    Public Function TimesToInteger(ByVal Day As String, ByVal Hour As String, ByVal Min As String, _
                                   ByVal Sec As String, ByVal Milsec As String) As UInt32
        Dim tDay As UInt32
        If Day < 1 Then
            tDay = 0
        Else
            tDay = (Day - 1) * CampaignDay
        End If

        Dim tHour As UInt32 = (Hour) * CampaignHours
        Dim tMin As UInt32 = (Min) * CampaignMinutes
        Dim tSec As UInt32 = (Sec) * CampaignSeconds
        Dim tmp As UInt32 = tDay + tHour + tMin + tSec + Milsec


        Return tmp
    End Function

    ''' <summary>
    ''' Maps flight formation codes 0 to 7 to names. -1 and any unknown code both give empty text,
    ''' which FormationInteger maps back to -1.
    ''' </summary>
    Public Function FormationString(ByVal Formation As Integer) As String
        Dim tmp As String
        Select Case Formation
            Case -1
                tmp = ""
            Case 0
                tmp = "Spread"
            Case 1
                tmp = "Wedge"
            Case 2
                tmp = "Ladder"
            Case 3
                tmp = "Stack"
            Case 4
                tmp = "Trail"
            Case 5
                tmp = "ResCell"
            Case 6
                tmp = "Box"
            Case 7
                tmp = "Arrowhead"
            Case Else
                tmp = ""
        End Select

        Return tmp
    End Function


    ''' <summary>
    ''' Reverses FormationString: empty or unknown text returns -1, and each name returns its code 0
    ''' to 7.
    ''' </summary>
    Public Function FormationInteger(ByVal Formation As String) As Integer
        Dim tmp As Integer

        Select Case Formation
            Case ""
                tmp = -1
            Case "Spread"
                tmp = 0
            Case "Wedge"
                tmp = 1
            Case "Ladder"
                tmp = 2
            Case "Stack"
                tmp = 3
            Case "Trail"
                tmp = 4
            Case "ResCell"
                tmp = 5
            Case "Box"
                tmp = 6
            Case "Arrowhead"
                tmp = 7
            Case Else
                tmp = -1
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Names ground formations 0, 1 and 3 to 6. Code 2 has no name and, like any other unlisted
    ''' code, returns empty text.
    ''' </summary>
    Public Function GroundFormationString(ByVal Formation As Integer) As String
        Dim tmp As String = ""
        Select Case Formation
            Case 0
                tmp = "DISPERSED"
            Case 1
                tmp = "COLUMN"
            Case 3
                tmp = "OVERWATCH"
            Case 4
                tmp = "WEDGE"
            Case 5
                tmp = "ECHELON"
            Case 6
                tmp = "LINE"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Reverses GroundFormationString, but the declared return type is String, so the code comes
    ''' back as text: "COLUMN" gives "1", and unknown text gives "-1".
    ''' </summary>
    Public Function GroundFormationInteger(ByVal Formation As String) As String
        Dim tmp As Integer = -1
        Select Case Formation
            Case "DISPERSED"
                tmp = 0
            Case "COLUMN"
                tmp = 1
            Case "OVERWATCH"
                tmp = 3
            Case "WEDGE"
                tmp = 4
            Case "ECHELON"
                tmp = 5
            Case "LINE"
                tmp = 6
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Maps tactic codes 0 to 34 to names; other codes return empty text. With no declared return
    ''' type, the String is returned as Object.
    ''' </summary>
    Public Function Tactics(ByVal num As Integer)
        Dim tmp As String = ""
        Select Case num
            Case 0 : tmp = "Nothing"
            Case 1 : tmp = "ENGAGE_AIR"
            Case 2 : tmp = "SHOOT_AND_RUN"
            Case 3 : tmp = "BEAM"
            Case 4 : tmp = "ENGAGE_STRIKE"
            Case 5 : tmp = "ENGAGE_SURFACE"
            Case 6 : tmp = "ENGAGE_NAVAL"
            Case 7 : tmp = "RETROGRADE"
            Case 8 : tmp = "ENGAGE_DEF"
            Case 9 : tmp = "IGNORE"
            Case 10 : tmp = "AVOID"
            Case 11 : tmp = "REFUEL"
            Case 12 : tmp = "ABORT"
            Case 13 : tmp = "DEFEND"
            Case 14 : tmp = "DELAY_HOLD"
            Case 15 : tmp = "DELAY_FALLBACK"
            Case 16 : tmp = "MOVE_AIRBORNE"
            Case 17 : tmp = "MOVE_MARINE"
            Case 18 : tmp = "MOVE_BRIGADE_COLUMN"
            Case 19 : tmp = "REPAIR"
            Case 20 : tmp = "SUPPORT_UNIT"
            Case 21 : tmp = "SUPPORT"
            Case 22 : tmp = "MOVE_COLUMN"
            Case 23 : tmp = "MOVE_OVERWATCH1"
            Case 24 : tmp = "MOVE_OVERWATCH2"
            Case 25 : tmp = "MOVE_WEDGE"
            Case 26 : tmp = "MOVE_ECHELON"
            Case 27 : tmp = "RESERVE"
            Case 28 : tmp = "MOVE_HOLD"
            Case 29 : tmp = "WAIT_TIL_READY"
            Case 30 : tmp = "WITHDRAW"
            Case 31 : tmp = "BRIG_SECURE"
            Case 32 : tmp = "BRIG_DEFEND"
            Case 33 : tmp = "BRIG_MOVE"
            Case 34 : tmp = "BRIG_WITHDRAW"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Maps order codes 0 to 12 to names; any other code returns empty text.
    ''' </summary>
    Public Function OrdersString(ByVal Order As Integer) As String
        Dim tmp As String = ""
        Select Case Order
            Case 0 : tmp = "RESERVE"
            Case 1 : tmp = "CAPTURE"
            Case 2 : tmp = "SECURE"
            Case 3 : tmp = "ASSAULT"
            Case 4 : tmp = "AIRBORNE"
            Case 5 : tmp = "COMMANDO"
            Case 6 : tmp = "DEFEND"
            Case 7 : tmp = "SUPPORT"
            Case 8 : tmp = "REPAIR"
            Case 9 : tmp = "AIRDEFENSE"
            Case 10 : tmp = "RECON"
            Case 11 : tmp = "RADAR"
            Case 12 : tmp = "LAST"
        End Select

        Return tmp
    End Function

    ''' <summary>
    ''' Reverses OrdersString, but the default is 0, so unrecognised text returns 0, the same value
    ''' as "RESERVE".
    ''' </summary>
    Public Function OrdersInteger(ByVal Order As String) As Integer
        Dim tmp As Integer = 0
        Select Case Order
            Case "RESERVE" : tmp = 0
            Case "CAPTURE" : tmp = 1
            Case "SECURE" : tmp = 2
            Case "ASSAULT" : tmp = 3
            Case "AIRBORNE" : tmp = 4
            Case "COMMANDO" : tmp = 5
            Case "DEFEND" : tmp = 6
            Case "SUPPORT" : tmp = 7
            Case "REPAIR" : tmp = 8
            Case "AIRDEFENSE" : tmp = 9
            Case "RECON" : tmp = 10
            Case "RADAR" : tmp = 11
            Case "LAST" : tmp = 12
        End Select

        Return tmp
    End Function


    ''' <summary>
    ''' Returns whether the bit worth 2 is set in Flag, found by reading the binary text produced by
    ''' Convert.ToString. For example, 6 is "110", which gives True, and 5 is "101", which gives
    ''' False. A negative Flag is written as 32 two's-complement digits.
    ''' </summary>
    Public Function HaveTaget(ByVal Flag As Integer) As Boolean
        'Looking for trying navigation point
        Dim tmpFlags As String = Convert.ToString(Flag, 2) 'base 2
        ' Flags 0 and 1 produce a single binary digit. Padding them to two characters keeps index
        ' lastChar - 1 inside the string, so they read as False.
        If tmpFlags.Length = 1 Then
            tmpFlags = "0" & tmpFlags
        End If

        Dim lastChar As Integer = tmpFlags.Length - 1
        Dim myBits As New Collections.BitArray(tmpFlags.Length)
        Dim X As Integer
        Dim tmp As Boolean

        For X = 0 To myBits.Length - 1
            myBits(X) = tmpFlags(lastChar - 1) = "1"

            'check if Flight current target is 100 (target)
            Try
                If myBits(1) Then
                    tmp = True
                Else
                    tmp = False
                End If
            Catch ex As Exception
                tmp = False
            End Try
        Next

        Return tmp
    End Function

    ''' <summary>
    ''' Returns whether the lowest bit of Flag is set; 5 ("101") gives True and 4 ("100") gives
    ''' False.
    ''' </summary>
    Public Function HaveDepart(ByVal Flag As Integer) As Boolean
        Dim tmp As Boolean

        Dim tmpFlags As String = Convert.ToString(Flag, 2)
        If tmpFlags.Length = 1 Then
            tmpFlags = "0" & tmpFlags
        End If

        Dim myBits As New Collections.BitArray(tmpFlags.Length)
        Dim X As Integer

        For X = 0 To myBits.Length - 1
            ' Reverses the digit order so that myBits(0) holds the lowest bit; for "100" the array
            ' becomes False, False, True.
            myBits(X) = tmpFlags(myBits.Length - 1 - X) = "1"
        Next

        Try
            If myBits(0) Then
                tmp = True
            Else
                tmp = False
            End If
        Catch ex As Exception
            tmp = False
        End Try

        Return tmp
    End Function


    ''' <summary>
    ''' Returns the English ordinal suffix for Number. The last digit chooses "st", "nd" or "rd",
    ''' but a tens digit of 1 forces "th". For example, 1 gives "st", 22 gives "nd", and 113 and 213
    ''' give "th"; every other last digit gives "th".
    ''' </summary>
    Public Function GetNumExt(ByVal Number As Integer) As String
        Dim tmp As String
        Dim str2 As String
        Dim str3 As String

        str2 = Right(Number, 1)
        ' Prefixing "0" gives single-digit numbers a tens digit of "0": 3 becomes "03", so str3 is
        ' "0" and the suffix is "rd".
        str3 = Right("0" & Number, 2)
        str3 = Left(str3, 1)

        If str2 = "1" Then
            If Number = "11" Then
                tmp = "th"
            ElseIf str3 = "1" Then
                tmp = "th"
            Else : tmp = "st"
            End If
        ElseIf str2 = "2" Then
            If Number = "12" Then
                tmp = "th"
            ElseIf str3 = "1" Then
                tmp = "th"
            Else : tmp = "nd"
            End If
        ElseIf str2 = "3" Then
            If Number = "13" Then
                tmp = "th"
            ElseIf str3 = "1" Then
                tmp = "th"
            Else : tmp = "rd"
            End If

        Else : tmp = "th"
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' Packs two flags into a two-bit number with Bit1 as the low bit and Bit2 as the high bit:
    ''' True, False gives 1; False, True gives 2; and both True gives 3. The result is returned as
    ''' Object.
    ''' </summary>
    Public Function BitToInt(ByVal Bit1 As Boolean, ByVal Bit2 As Boolean)
        Dim tmp As Integer
        If Bit1 = False And Bit2 = False Then
            tmp = 0
        ElseIf Bit1 = True And Bit2 = False Then
            tmp = 1
        ElseIf Bit1 = False And Bit2 = True Then
            tmp = 2
        ElseIf Bit1 = True And Bit2 = True Then
            tmp = 3
        End If

        Return tmp
    End Function

    ''' <summary>
    ''' Returns the straight-line distance between two grid points as an unrounded Double, typed as
    ''' Object; (0, 0) to (3, 4) gives 5.
    ''' </summary>
    Public Function GridDistance(ByVal BeginX As Integer, ByVal BeginY As Integer, _
                                 ByVal EndX As Integer, ByVal EndY As Integer)
        'In a loop, you can translate between this page and the WCC AOE page.
        'GD=SQR((E$P12-D$P12)^2+(F$P12-G$P12)^2)

        Dim xx As Integer = System.Math.Abs(EndX - BeginX)
        Dim yy As Integer = System.Math.Abs(EndY - BeginY)
        Dim tmp As Double = System.Math.Sqrt(xx ^ 2 + yy ^ 2)

        Return tmp
    End Function


End Class
