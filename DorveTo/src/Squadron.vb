''' <summary>
''' A squadron record, as CreateByteArray.Squadron writes it. The lengths of stores, pilots,
''' schedule and rating are not in the file: the reader uses the constants below and the writer
''' each array's Length, so arrays built for writing must have these lengths.
''' </summary>
Public Class Squadron
    Inherits AirUnit

    ''' <summary>Stores slots, one per weapon type (CampLib.MAXIMUM_WEAPTYPES).</summary>
    Public Const NUM_STORES As Integer = 600
    ''' <summary>Pilots and their ratings per squadron.</summary>
    Public Const NUM_PILOTS_SQUADRON As Integer = 48
    ''' <summary>Schedule entries (bit masks of the aircraft in use per time block).</summary>
    Public Const NUM_SCHEDULE As Integer = 16

    Public fuel As Single
    Public specialty As Byte
    Public stores() As Byte
    Public pilots() As F4Structs.PilotInfoClass
    Public schedule() As UInteger
    Public airbase_id As F4Structs.VU_ID
    Public hot_spot As F4Structs.VU_ID
    Public junk As F4Structs.VU_ID
    Public rating() As Byte
    Public aa_kills As Short
    Public ag_kills As Short
    Public as_kills As Short
    Public an_kills As Short
    Public missions_flown As Short
    Public mission_score As Short
    Public total_losses As Byte
    Public pilot_losses As Byte
    Public squadron_patch As Byte

    Protected Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer)
        MyBase.New(bytes, offset, version)

        fuel = BitConverter.ToSingle(bytes, offset) : offset += 4
        specialty = bytes(offset) : offset += 1

        ReDim stores(NUM_STORES - 1)
        Array.Copy(bytes, offset, stores, 0, NUM_STORES) : offset += NUM_STORES

        ReDim pilots(NUM_PILOTS_SQUADRON - 1)
        For i = 0 To NUM_PILOTS_SQUADRON - 1
            pilots(i).pilot_id = BitConverter.ToInt16(bytes, offset) : offset += 2
            pilots(i).pilot_skill_and_rating = bytes(offset) : offset += 1
            pilots(i).pilot_status = bytes(offset) : offset += 1
            pilots(i).aa_kills = bytes(offset) : offset += 1
            pilots(i).ag_kills = bytes(offset) : offset += 1
            pilots(i).as_kills = bytes(offset) : offset += 1
            pilots(i).an_kills = bytes(offset) : offset += 1
            pilots(i).missions_flown = BitConverter.ToInt16(bytes, offset) : offset += 2
        Next

        ReDim schedule(NUM_SCHEDULE - 1)
        For i = 0 To NUM_SCHEDULE - 1
            schedule(i) = BitConverter.ToUInt32(bytes, offset) : offset += 4
        Next

        airbase_id = ReadVU_ID(bytes, offset)
        hot_spot = ReadVU_ID(bytes, offset)
        If version >= 6 AndAlso version < 16 Then
            junk = ReadVU_ID(bytes, offset)
        End If

        ReDim rating(NUM_PILOTS_SQUADRON - 1)
        Array.Copy(bytes, offset, rating, 0, NUM_PILOTS_SQUADRON) : offset += NUM_PILOTS_SQUADRON

        aa_kills = BitConverter.ToInt16(bytes, offset) : offset += 2
        ag_kills = BitConverter.ToInt16(bytes, offset) : offset += 2
        as_kills = BitConverter.ToInt16(bytes, offset) : offset += 2
        an_kills = BitConverter.ToInt16(bytes, offset) : offset += 2
        missions_flown = BitConverter.ToInt16(bytes, offset) : offset += 2
        mission_score = BitConverter.ToInt16(bytes, offset) : offset += 2
        total_losses = bytes(offset) : offset += 1
        pilot_losses = bytes(offset) : offset += 1
        squadron_patch = bytes(offset) : offset += 1
    End Sub
End Class
