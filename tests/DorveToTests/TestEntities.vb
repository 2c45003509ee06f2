' Campaign entities made by the tests: the library's parameterless constructors are Protected,
' so these subclasses open them for building records to write.
Friend Class NewSquadron
    Inherits Squadron
    ''' <summary>
    ''' Only exposes the Protected base constructor, and the same pattern repeats for each entity
    ''' and tasking manager class below.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewFlight
    Inherits Flight
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewPackage
    Inherits Package
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewBattalion
    Inherits Battalion
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewBrigade
    Inherits Brigade
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewObjective
    Inherits Objective
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewTeam
    Inherits Team
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewATM
    Inherits AirTaskingManager
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewGTM
    Inherits GroundTaskingManager
    Public Sub New()
        MyBase.New()
    End Sub
End Class
Friend Class NewNTM
    Inherits NavalTaskingManager
    Public Sub New()
        MyBase.New()
    End Sub
End Class

Friend Module TestData
    Friend Function Vid(num As UInteger, creator As UInteger) As VU_ID
        Dim v As New VU_ID
        v.num_ = num : v.creator_ = creator
        Return v
    End Function

    ''' <summary>
    ''' Times and target come from x. For x = 121, Arrive is 3,600,000 × 121 = 435,600,000, Depart
    ''' is 60,000 later, and the target ID number is 161. TargetBuilding copies haves. An x below
    ''' -40 fails the CUInt conversion.
    ''' </summary>
    Friend Function Wp(haves As Byte, x As Short, y As Short, action As Byte) As WayPoint
        Dim w As New WayPoint
        w.haves = haves : w.GridX = x : w.GridY = y : w.GridZ = -2000 : w.Arrive = 3600000UI * x
        w.Action = action : w.Formation = 1 : w.Flags = 5
        w.TargetID = Vid(CUInt(40 + x), 1) : w.TargetBuilding = CByte(haves)
        w.Depart = w.Arrive + 60000UI
        Return w
    End Function

    ''' <summary>Fills the CampaignBase and Unit fields of a unit with two waypoints.</summary>
    Friend Sub FillUnit(u As Unit, entityType As Short, num As UInteger)
        ' numWaypoints is set to 2 to match the array below. campId converts num to Short, so a
        ' num above 32767 overflows.
        u.entityType = entityType : u.id = Vid(num, 1) : u.x = 120 : u.y = 340 : u.z = -12000.5F
        u.spotTime = 77 : u.spotted = 3 : u.baseFlags = 8 : u.owner = 2 : u.campId = CShort(num)
        u.unit_flags = 1 : u.roster = 15 : u.dest_x = 130 : u.dest_y = 350
        u.target_id = Vid(900, 1) : u.moved = 1 : u.tactic = 4 : u.name_id = 77
        u.numWaypoints = 2
        ' The first waypoint (haves 3, action 1) sits one grid step from the unit's position of
        ' 120, 340; the second has haves 0 and action 17.
        u.waypoints = {Wp(3, 121, 341, 1), Wp(0, 140, 360, 17)}
    End Sub
End Module
