''' <summary>
''' A campaign unit: the CampaignBase fields, then the unit fields and its waypoints, as
''' CreateByteArray.Unit writes them.
''' </summary>
Public Class Unit
    Inherits CampaignBase

    Public last_check As UInteger
    Public roster As UInteger
    Public unit_flags As UInteger
    Public dest_x As Short
    Public dest_y As Short
    Public target_id As F4Structs.VU_ID
    Public cargo_id As F4Structs.VU_ID
    Public moved As Byte
    Public losses As Byte
    Public tactic As Byte
    Public current_wp As Short
    Public name_id As Short
    Public reinforcement As Short
    Public numWaypoints As Short
    Public waypoints() As F4Structs.WayPoint

    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Reads the unit fields from where the CampaignBase constructor left offset, and because
    ''' offset is ByRef it ends just past the last waypoint, which is where UniFile starts the next
    ''' record.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        ' Fields are read strictly in the order they appear in the record, so any reordering here
        ' shifts every later field and every following unit.
        last_check = BitConverter.ToUInt32(bytes, offset) : offset += 4
        roster = BitConverter.ToUInt32(bytes, offset) : offset += 4
        unit_flags = BitConverter.ToUInt32(bytes, offset) : offset += 4
        dest_x = BitConverter.ToInt16(bytes, offset) : offset += 2
        dest_y = BitConverter.ToInt16(bytes, offset) : offset += 2
        target_id = ReadVU_ID(bytes, offset)
        cargo_id = ReadVU_ID(bytes, offset)
        moved = bytes(offset) : offset += 1
        losses = bytes(offset) : offset += 1
        tactic = bytes(offset) : offset += 1
        current_wp = BitConverter.ToInt16(bytes, offset) : offset += 2
        name_id = BitConverter.ToInt16(bytes, offset) : offset += 2
        reinforcement = BitConverter.ToInt16(bytes, offset) : offset += 2
        numWaypoints = BitConverter.ToInt16(bytes, offset) : offset += 2

        ' A count of 0 gives an empty array.
        ReDim waypoints(numWaypoints - 1)
        ' Waypoints vary in length, so each one can only be found by reading the one before it in
        ' full.
        For i = 0 To numWaypoints - 1
            waypoints(i) = ReadWayPoint(bytes, offset, version)
        Next
    End Sub

    ''' <summary>
    ''' Reads one waypoint: haves, GridX/Y/Z, Arrive, Action, RouteAction, Formation, Flags (2 bytes
    ''' before version 73, else 4), TargetID and TargetBuilding when haves has bit 2, Depart when it
    ''' has bit 1, and 4 unread bytes from version 86 on.
    ''' </summary>
    Protected Friend Shared Function ReadWayPoint(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer) As F4Structs.WayPoint
        ' For example, at version 86 with haves 0 a waypoint is 1+2+2+2+4+1+1+1+4+4 = 22 bytes,
        ' and haves 1 adds Depart for 26.
        Dim wp As New F4Structs.WayPoint
        wp.haves = bytes(offset) : offset += 1
        wp.GridX = BitConverter.ToInt16(bytes, offset) : offset += 2
        wp.GridY = BitConverter.ToInt16(bytes, offset) : offset += 2
        wp.GridZ = BitConverter.ToInt16(bytes, offset) : offset += 2
        wp.Arrive = BitConverter.ToUInt32(bytes, offset) : offset += 4
        wp.Action = bytes(offset) : offset += 1
        wp.RouteAction = bytes(offset) : offset += 1
        wp.Formation = bytes(offset) : offset += 1
        ' Version 72 reads a 2-byte Flags and version 73 a 4-byte one, and both land in the same
        ' field.
        If version < 73 Then
            wp.Flags = BitConverter.ToUInt16(bytes, offset) : offset += 2
        Else
            wp.Flags = BitConverter.ToUInt32(bytes, offset) : offset += 4
        End If
        ' The target block comes before Depart in the data, so these two checks must keep this
        ' order.
        If (wp.haves And 2) <> 0 Then
            wp.TargetID = ReadVU_ID(bytes, offset)
            wp.TargetBuilding = bytes(offset) : offset += 1
        End If
        If (wp.haves And 1) <> 0 Then
            wp.Depart = BitConverter.ToUInt32(bytes, offset) : offset += 4
        End If
        ' These 4 bytes are stepped over without being kept, only so offset reaches the next
        ' waypoint.
        If version >= 86 Then
            offset += 4
        End If
        Return wp
    End Function
End Class
