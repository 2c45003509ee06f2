Namespace DorveTo

    ''' <summary>
    ''' The class-info codes of the game's class table (domain, class, type) and the weapon codes
    ''' that CampLib turns into text. Declared inside Namespace DorveTo, where CampLib looks them up.
    ''' </summary>
    Public Class F4FileBase

        ''' <summary>
        ''' Each enum's numbers are the codes stored in the data, so renumbering a member changes
        ''' how every stored code is named; eDomain reads the first class-info byte.
        ''' </summary>
        Public Enum eDomain
            Unknown = 0
            Abstract = 1
            Air = 2
            Land = 3
            Sea = 4
            Space = 5
            UnderGround = 6
            UnderSea = 7
        End Enum

        ''' <summary>
        ''' eClass reads the second class-info byte. A code above 13 has no member and shows as a
        ''' plain number when converted to text.
        ''' </summary>
        Public Enum eClass
            Abstract = 0
            Animal = 1
            Feature = 2
            Manager = 3
            Objective = 4
            SFX = 5
            Unit = 6
            Vehicle = 7
            Weapon = 8
            Weather = 9
            Session = 10
            Game = 11
            Group = 12
            Dialog = 13
        End Enum

        ''' <summary>
        ''' eType reads the third class-info byte, with codes 0 to 6.
        ''' </summary>
        Public Enum eType
            Unknown = 0
            Feature = 1
            SFX = 2
            Objective = 3
            Unit = 4
            Vehicle = 5
            Weapon = 6
        End Enum

        Public Enum eAvionicsMode
            Normal = 0
            Crimson = 1
            Shark = 2
            Viper = 3
            Tiger = 4
        End Enum

        ''' <summary>
        ''' The weapon enums name the codes that CampLib turns into text, and each starts at 0 with
        ''' no gaps.
        ''' </summary>
        Public Enum eWeaponClass
            AirAir = 0
            AirGround = 1
            AntiRadiation = 2
            DumbBomb = 3
            Gun = 4
            Jammer = 5
            Recon = 6
            Rocket = 7
            SAM = 8
            SmartBomb = 9
            Tank = 10
        End Enum

        Public Enum eWeaponDomain
            Air = 0
            AirGround = 1
            Ground = 2
            NotWeapon = 3
        End Enum

        ''' <summary>
        ''' Code 8 is RadarAAM and 3 is HARM; 12, WCMD, is the highest.
        ''' </summary>
        Public Enum eWeaponType
            DumbBomb = 0
            GPS = 1
            GunTank = 2
            HARM = 3
            IRAAM = 4
            Jammer = 5
            Laser = 6
            Optical = 7
            RadarAAM = 8
            Recon = 9
            SAM = 10
            SamRack = 11
            WCMD = 12
        End Enum

    End Class

End Namespace
