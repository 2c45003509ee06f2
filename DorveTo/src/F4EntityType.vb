''' <summary>
''' Visual types of persistent objects (craters, wrecks) that CampLib names.
''' </summary>
Public Enum F4EntityType
    DNTRUK1 = 1
    DNTRUK2 = 2
    DTRUCK1 = 3
    DTANK1 = 4
    DLNCHR = 5
    CRATER2 = 6
    CRATER3 = 7
    CRATER4 = 8
    FOOT_SQUAD = 9
    GUYDIE = 10
End Enum
