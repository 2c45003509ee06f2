''' <summary>
''' A flight record, as CreateByteArray.Flight writes it. The flight's own z follows the unit
''' fields and is kept apart from CampaignBase.z, which the file also holds.
''' </summary>
Public Class Flight
    Inherits AirUnit

    Public Shadows z As Single
    Public fuel_burnt As Single
    Public last_move As UInteger
    Public last_combat As UInteger
    Public time_on_target As UInteger
    Public mission_over_time As UInteger
    Public mission_target As Short
    Public loadouts As Byte
    Public loadout() As F4Structs.LoadoutStruct
    Public mission As Byte
    Public old_mission As Byte
    Public last_direction As Byte
    Public priority As Byte
    Public mission_id As Byte
    Public dummy As Byte
    Public eval_flags As Byte
    Public mission_context As Byte
    Public package As F4Structs.VU_ID
    Public squadron As F4Structs.VU_ID
    Public requester As F4Structs.VU_ID
    Public slots() As Byte
    Public pilots() As Byte
    Public plane_stats() As Byte
    Public player_slots() As Byte
    Public last_player_slot As Byte
    Public callsign_id As Byte
    Public callsign_num As Byte

    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base AirUnit fields are read first and leave offset at this record's own fields. Each
    ''' read then advances the shared ByRef offset, so on return it points just past the flight and
    ''' the caller can read the next record from there. Every version check below changes how many
    ''' bytes are consumed, so the reads must stay in file order.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        z = BitConverter.ToSingle(bytes, offset) : offset += 4
        fuel_burnt = BitConverter.ToSingle(bytes, offset) : offset += 4
        last_move = BitConverter.ToUInt32(bytes, offset) : offset += 4
        last_combat = BitConverter.ToUInt32(bytes, offset) : offset += 4
        time_on_target = BitConverter.ToUInt32(bytes, offset) : offset += 4
        mission_over_time = BitConverter.ToUInt32(bytes, offset) : offset += 4
        mission_target = BitConverter.ToInt16(bytes, offset) : offset += 2
        ' From version 83, six bytes follow mission_target and are passed over without being
        ' stored.
        If version >= 83 Then
            offset += 6
        End If

        ' Each loadout holds 16 weapon ids (2 bytes each from version 73, 1 byte before) and 16
        ' counts.
        loadouts = bytes(offset) : offset += 1
        ' A count of 0 gives ReDim loadout(-1), an empty array, and the loop then does nothing.
        ' Each loadout takes 48 bytes from version 73 (16 × 2 + 16) and 32 bytes before it (16 +
        ' 16).
        ReDim loadout(loadouts - 1)
        For i = 0 To loadouts - 1
            ReDim loadout(i).WeaponID(15)
            ReDim loadout(i).WeaponCount(15)
            For j = 0 To 15
                If version >= 73 Then
                    loadout(i).WeaponID(j) = BitConverter.ToInt16(bytes, offset) : offset += 2
                Else
                    loadout(i).WeaponID(j) = bytes(offset) : offset += 1
                End If
            Next
            For j = 0 To 15
                loadout(i).WeaponCount(j) = bytes(offset) : offset += 1
            Next
        Next

        mission = bytes(offset) : offset += 1
        ' Files of version 65 or below have no old_mission, mission_context or requester, so those
        ' fields keep their default values.
        If version > 65 Then
            old_mission = bytes(offset) : offset += 1
        End If
        last_direction = bytes(offset) : offset += 1
        priority = bytes(offset) : offset += 1
        mission_id = bytes(offset) : offset += 1
        ' Only files before version 14 carry this extra byte ahead of eval_flags.
        If version < 14 Then
            dummy = bytes(offset) : offset += 1
        End If
        eval_flags = bytes(offset) : offset += 1
        If version > 65 Then
            mission_context = bytes(offset) : offset += 1
        End If
        package = ReadVU_ID(bytes, offset)
        squadron = ReadVU_ID(bytes, offset)
        If version > 65 Then
            requester = ReadVU_ID(bytes, offset)
        End If

        ' Each of the four arrays holds one byte per slot, so these reads take 16 bytes in all.
        ReDim slots(3), pilots(3), plane_stats(3), player_slots(3)
        Array.Copy(bytes, offset, slots, 0, 4) : offset += 4
        Array.Copy(bytes, offset, pilots, 0, 4) : offset += 4
        Array.Copy(bytes, offset, plane_stats, 0, 4) : offset += 4
        Array.Copy(bytes, offset, player_slots, 0, 4) : offset += 4
        last_player_slot = bytes(offset) : offset += 1
        callsign_id = bytes(offset) : offset += 1
        callsign_num = bytes(offset) : offset += 1
        ' These trailing skips add up. A version 83 record passes over 4 + 244 = 248 bytes after
        ' callsign_num, and a record of version 73 to 82 passes over 4.
        If version >= 73 Then
            offset += 4
        End If
        If version >= 83 Then
            offset += 244
        End If
    End Sub
End Class
