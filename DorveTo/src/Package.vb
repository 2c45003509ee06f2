''' <summary>
''' A package record, as CreateByteArray.Package writes it. A final package that waits no more
''' cycles (U_FINAL set in unit_flags, wait_cycles 0) keeps only part of its mission request;
''' any other holds the planning fields, its ingress and egress waypoints and the whole request.
''' </summary>
Public Class Package
    Inherits AirUnit

    Public elements As Byte
    Public element() As F4Structs.VU_ID
    Public interceptor As F4Structs.VU_ID
    Public awacs As F4Structs.VU_ID
    Public jstar As F4Structs.VU_ID
    Public ecm As F4Structs.VU_ID
    Public tanker As F4Structs.VU_ID
    Public wait_cycles As Byte
    Public requests As Short
    Public threat_stats As Short
    Public responses As Short
    Public flights As Byte
    Public wait_for As Short
    Public iax As Short
    Public iay As Short
    Public eax As Short
    Public eay As Short
    Public bpx As Short
    Public bpy As Short
    Public tpx As Short
    Public tpy As Short
    Public takeoff As UInteger
    Public tp_time As UInteger
    Public package_flags As Integer
    Public caps As Short
    Public num_ingress_waypoints As Byte
    Public ingress_waypoints() As F4Structs.WayPoint
    Public num_egress_waypoints As Byte
    Public egress_waypoints() As F4Structs.WayPoint
    Public mis_request As F4Structs.MissionRequest

    ''' <summary>
    ''' Leaves every field at its default and reads no bytes, so a derived type can build an
    ''' instance without parsing a record.
    ''' </summary>
    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        elements = bytes(offset) : offset += 1
        ' Because elements is a Byte, elements - 1 is computed as an Integer. With 0 elements this
        ' becomes ReDim element(-1), an empty array, and the loop from 0 to -1 never runs.
        ReDim element(elements - 1)
        For i = 0 To elements - 1
            element(i) = ReadVU_ID(bytes, offset)
        Next
        interceptor = ReadVU_ID(bytes, offset)
        awacs = ReadVU_ID(bytes, offset)
        jstar = ReadVU_ID(bytes, offset)
        ecm = ReadVU_ID(bytes, offset)
        tanker = ReadVU_ID(bytes, offset)
        wait_cycles = bytes(offset) : offset += 1

        ' The layout that follows depends on two values. For example, U_FINAL set with wait_cycles
        ' 0 takes the short form, while U_FINAL set with wait_cycles 2, or U_FINAL clear, takes
        ' the full form. VB's And evaluates both sides here, which is harmless because neither
        ' side has side effects.
        If (unit_flags And CreateByteArray.U_FINAL) <> 0 And wait_cycles = 0 Then
            requests = BitConverter.ToInt16(bytes, offset) : offset += 2
            ' threat_stats exists in the stream only before version 35. From version 35 on it is
            ' not read and keeps its default of 0. The full form uses the same rule.
            If version < 35 Then
                threat_stats = BitConverter.ToInt16(bytes, offset) : offset += 2
            End If
            responses = BitConverter.ToInt16(bytes, offset) : offset += 2
            ' The short form fills only these mission request fields, in this order, which differs
            ' from ReadMissionRequest. Every other field of mis_request keeps its default.
            mis_request.mission = bytes(offset) : offset += 1
            mis_request.aircraft = bytes(offset) : offset += 1
            mis_request.context = bytes(offset) : offset += 1
            mis_request.roe_check = bytes(offset) : offset += 1
            mis_request.requesterID = ReadVU_ID(bytes, offset)
            mis_request.targetID = ReadVU_ID(bytes, offset)
            mis_request.tot = BitConverter.ToUInt32(bytes, offset) : offset += 4
            ' The short form's fixed bytes outside the two ids depend on version. Version 34 gives
            ' 2+2+2+4+4 = 14 bytes, versions 35 to 40 give 2+2+4+4+1 = 13, and version 41 or later
            ' gives 13+2 = 15.
            If version >= 35 Then
                mis_request.action_type = bytes(offset) : offset += 1
            End If
            If version >= 41 Then
                mis_request.priority = BitConverter.ToInt16(bytes, offset) : offset += 2
            End If
        Else
            ' Everything in this branch is present only when the package is not final or still has
            ' wait cycles left. In that case the fields from flights through responses are read in
            ' a fixed order.
            flights = bytes(offset) : offset += 1
            wait_for = BitConverter.ToInt16(bytes, offset) : offset += 2
            iax = BitConverter.ToInt16(bytes, offset) : offset += 2
            iay = BitConverter.ToInt16(bytes, offset) : offset += 2
            eax = BitConverter.ToInt16(bytes, offset) : offset += 2
            eay = BitConverter.ToInt16(bytes, offset) : offset += 2
            bpx = BitConverter.ToInt16(bytes, offset) : offset += 2
            bpy = BitConverter.ToInt16(bytes, offset) : offset += 2
            tpx = BitConverter.ToInt16(bytes, offset) : offset += 2
            tpy = BitConverter.ToInt16(bytes, offset) : offset += 2
            takeoff = BitConverter.ToUInt32(bytes, offset) : offset += 4
            tp_time = BitConverter.ToUInt32(bytes, offset) : offset += 4
            package_flags = BitConverter.ToInt32(bytes, offset) : offset += 4
            caps = BitConverter.ToInt16(bytes, offset) : offset += 2
            requests = BitConverter.ToInt16(bytes, offset) : offset += 2
            If version < 35 Then
                threat_stats = BitConverter.ToInt16(bytes, offset) : offset += 2
            End If
            responses = BitConverter.ToInt16(bytes, offset) : offset += 2

            num_ingress_waypoints = bytes(offset) : offset += 1
            ' With a zero count this gives an empty array, as for element above. The egress list
            ' below is handled the same way.
            ReDim ingress_waypoints(num_ingress_waypoints - 1)
            For i = 0 To num_ingress_waypoints - 1
                ingress_waypoints(i) = ReadWayPoint(bytes, offset, version)
            Next
            num_egress_waypoints = bytes(offset) : offset += 1
            ReDim egress_waypoints(num_egress_waypoints - 1)
            For i = 0 To num_egress_waypoints - 1
                egress_waypoints(i) = ReadWayPoint(bytes, offset, version)
            Next

            ' Only the full form stores the whole request, through the shared reader, after the
            ' two waypoint lists.
            mis_request = ReadMissionRequest(bytes, offset, version)
        End If
    End Sub

    ''' <summary>
    ''' Reads a whole mission request: 4 ids, who, vs, 2 unread bytes, tot, tx, ty, flags, caps,
    ''' target_num, speed, match_strength, priority, 6 bytes from tot_type to roe_check, and from
    ''' version 35 delayed, start_block, final_block, 4 slots, min_to, max_to and 3 pad bytes
    ''' (76 bytes in all).
    ''' </summary>
    Friend Shared Function ReadMissionRequest(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer) As F4Structs.MissionRequest
        Dim mr As New F4Structs.MissionRequest
        mr.requesterID = ReadVU_ID(bytes, offset)
        mr.targetID = ReadVU_ID(bytes, offset)
        mr.secondaryID = ReadVU_ID(bytes, offset)
        mr.pakID = ReadVU_ID(bytes, offset)
        mr.who = bytes(offset) : offset += 1
        mr.vs = bytes(offset) : offset += 1
        ' These two bytes are skipped without being stored anywhere.
        offset += 2
        mr.tot = BitConverter.ToUInt32(bytes, offset) : offset += 4
        mr.tx = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.ty = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.flags = BitConverter.ToUInt32(bytes, offset) : offset += 4
        mr.caps = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.target_num = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.speed = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.match_strength = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.priority = BitConverter.ToInt16(bytes, offset) : offset += 2
        mr.tot_type = bytes(offset) : offset += 1
        mr.action_type = bytes(offset) : offset += 1
        mr.mission = bytes(offset) : offset += 1
        mr.aircraft = bytes(offset) : offset += 1
        mr.context = bytes(offset) : offset += 1
        mr.roe_check = bytes(offset) : offset += 1
        ' slots is always given four entries, even before version 35 when none are read, so the
        ' array exists for every version. In that case its entries keep their default values.
        ReDim mr.slots(3)
        If version >= 35 Then
            mr.delayed = bytes(offset) : offset += 1
            mr.start_block = bytes(offset) : offset += 1
            mr.final_block = bytes(offset) : offset += 1
            ' Array.Copy does not move offset, so it is advanced by hand by the 4 bytes copied.
            Array.Copy(bytes, offset, mr.slots, 0, 4) : offset += 4
            mr.min_to = bytes(offset) : offset += 1
            mr.max_to = bytes(offset) : offset += 1
            ' These are the trailing 3 pad bytes. Skipping them keeps offset aligned on the next
            ' record, and nothing is stored from them.
            offset += 3
        End If
        Return mr
    End Function
End Class
