''' <summary>
''' Waypoint action codes; 0 to 26 and FAC are the codes CampLib.ActionString names.
''' </summary>
Public Enum F4WpAction
    [NOTHING] = 0
    TAKEOFF = 1
    ASSEMBLE = 2
    POSTASSEMBLE = 3
    REFUEL = 4
    REARM = 5
    PICKUP = 6
    LAND = 7
    HOLDING = 8
    CASCP = 9
    ESCORT = 10
    CA = 11
    CAP = 12
    INTERCEPT = 13
    GNDSTRIKE = 14
    NAVSTRIKE = 15
    SAD = 16
    STRIKE = 17
    BOMB = 18
    SEAD = 19
    ELINT = 20
    RECON = 21
    RESCUE = 22
    ASW = 23
    TANKER = 24
    AIRDROP = 25
    JAM = 26
    FAC = 30
    MOVEOPPOSED = 31
    MOVEUNOPPOSED = 32
    AIRBORNE = 33
    AMPHIBIOUS = 34
    DEFEND = 35
    REPAIR = 36
    RESERVE = 37
    AIRDEFENSE = 38
    FIRESUPPORT = 39
    SECURE = 40
    LAST = 41
End Enum

''' <summary>
''' Steerpoint actions the planner tests for; the same codes as F4WpAction.
''' </summary>
Public Enum STPT_ACTION
    STPT_ACTION_REFUEL = 4
    STPT_ACTION_LAND = 7
End Enum

''' <summary>
''' Class types of the class table's type byte that the planner tests for (CampLib: vehicle type 4 is "Fuel Tank").
''' </summary>
Public Enum CLSTYPE
    CLASSTYPE_FUEL = 4
End Enum

''' <summary>
''' Index names of the class table's six class-info bytes.
''' </summary>
Public Class VU_CLASS
    Public Enum classInfoFields
        Domain = 0
        [Class] = 1
        [Type] = 2
        SType = 3
        SPType = 4
        Owner = 5
    End Enum
End Class
