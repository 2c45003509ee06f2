''' <summary>
''' Reads a campaign's unit entry (.uni), laid out like the objective entry: an Int16 unit count,
''' an Int32 uncompressed size and an Int32 compressed size, then the LZSS data from byte 10
''' holding the unit records one after the other. Each record starts with its entityType; the
''' class table entry entityType - 100 tells by its domain and type which record follows:
''' Air 1 Flight, 2 Package, 3 Squadron; Land 1 Battalion, 2 Brigade; Sea 1 TaskForce.
''' </summary>
Public Class UniFile

    Public units() As Unit
    Public numUnits As Short

    Protected Sub New()
    End Sub

    Public Sub New(ByVal contents() As Byte, ByVal version As Integer, ByVal classTable() As F4Structs.Falcon4EntityClassType)
        Dim offset As Integer = 0
        numUnits = BitConverter.ToInt16(contents, offset) : offset += 2
        Dim uncompressedSize As Integer = BitConverter.ToInt32(contents, offset) : offset += 4
        Dim compressedSize As Integer = BitConverter.ToInt32(contents, offset) : offset += 4

        Dim packed(compressedSize - 1) As Byte
        Array.Copy(contents, 10, packed, 0, compressedSize)
        Dim bytes As Byte() = Lzss.Codec.Decompress(packed, uncompressedSize)

        ReDim units(numUnits - 1)
        Dim dp As Integer = 0
        For i = 0 To numUnits - 1
            ' The type is looked at without moving dp; the constructor reads it again.
            Dim entityType As Short = BitConverter.ToInt16(bytes, dp)
            Dim classInfo() As Byte = classTable(entityType - 100).vuClassData.classInfo_
            Dim domain As Byte = classInfo(VU_CLASS.classInfoFields.Domain)
            Dim unitType As Byte = classInfo(VU_CLASS.classInfoFields.Type)

            If domain = DorveTo.F4FileBase.eDomain.Air And unitType = 1 Then
                units(i) = New Flight(bytes, dp, version)
            ElseIf domain = DorveTo.F4FileBase.eDomain.Air And unitType = 2 Then
                units(i) = New Package(bytes, dp, version)
            ElseIf domain = DorveTo.F4FileBase.eDomain.Air And unitType = 3 Then
                units(i) = New Squadron(bytes, dp, version)
            ElseIf domain = DorveTo.F4FileBase.eDomain.Land And unitType = 1 Then
                units(i) = New Battalion(bytes, dp, version)
            ElseIf domain = DorveTo.F4FileBase.eDomain.Land And unitType = 2 Then
                units(i) = New Brigade(bytes, dp, version)
            ElseIf domain = DorveTo.F4FileBase.eDomain.Sea And unitType = 1 Then
                units(i) = New TaskForce(bytes, dp, version)
            Else
                Throw New System.IO.InvalidDataException("Unit " & i & " has entity type " & entityType & ", which is no unit class.")
            End If
        Next
    End Sub

End Class
