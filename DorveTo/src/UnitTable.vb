Imports System.IO

''' <summary>
''' Reads the unit class table (.ucd): an Int16 count, then 66-byte records: Index Int16, Name
''' 20 bytes (null-padded), VehicleType 16 Int16 (class table indexes of the unit's vehicles),
''' Detection 8 bytes (range per move type), Fuel Int16, MoveType Byte, RadarVehicle Byte.
''' </summary>
Public Class UnitTable
    Public Const RECORD_SIZE As Integer = 66
    ''' <summary>Vehicle slots per unit (CampLib.VEHICLES_PER_UNIT).</summary>
    Public Const VEHICLES_PER_UNIT As Integer = 16

    Public Function ReadUnitTable(ByVal UnitTableFilePath As String) As F4Structs.UnitClassDataType()
        If Not File.Exists(UnitTableFilePath) Then Return Nothing
        Dim bytes() As Byte = File.ReadAllBytes(UnitTableFilePath)

        Dim offset As Integer = 0
        Dim number As Int16 = BitConverter.ToInt16(bytes, offset) : offset += 2
        Dim entries(number - 1) As F4Structs.UnitClassDataType
        For i = 0 To number - 1
            entries(i).Index = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).Name = System.Text.Encoding.Default.GetString(bytes, offset, 20).ToCharArray() : offset += 20
            ReDim entries(i).VehicleType(VEHICLES_PER_UNIT - 1)
            For v = 0 To VEHICLES_PER_UNIT - 1
                entries(i).VehicleType(v) = BitConverter.ToInt16(bytes, offset) : offset += 2
            Next
            ReDim entries(i).Detection(7)
            Array.Copy(bytes, offset, entries(i).Detection, 0, 8) : offset += 8
            entries(i).Fuel = BitConverter.ToInt16(bytes, offset) : offset += 2
            entries(i).MoveType = bytes(offset) : offset += 1
            entries(i).RadarVehicle = bytes(offset) : offset += 1
        Next
        Return entries
    End Function
End Class
