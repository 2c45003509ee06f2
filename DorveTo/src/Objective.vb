''' <summary>
''' An objective record, as CreateByteArray.Objectives writes it: the CampaignBase fields, then
''' the objective's own. The bytes skipped from version 83 on depend on the sub-version.
''' </summary>
Public Class Objective
    Inherits CampaignBase

    Public lastRepair As UInteger
    Public supply As Byte
    Public fuel As Byte
    Public losses As Byte
    Public numStatuses As Byte
    Public fstatus() As Byte
    Public priority As Byte
    Public nameId As Short
    Public parent As F4Structs.VU_ID
    Public first_owner As Byte
    Public links As Byte
    Public link_data() As F4Structs.CampObjectiveLinkDataType
    Public hasRadarData As Byte
    Public detect_ratio() As Single

    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' offset is ByRef and is left just past this record, which lets ObjFile read the records back
    ''' to back and then compare the final position with the decompressed length.
    ''' </summary>
    Public Sub New(ByVal bytes() As Byte, ByRef offset As Integer, ByVal version As Integer, ByVal subVer As Integer)
        MyBase.New(bytes, offset, version)

        lastRepair = BitConverter.ToUInt32(bytes, offset) : offset += 4
        obj_flags = BitConverter.ToUInt32(bytes, offset) : offset += 4
        supply = bytes(offset) : offset += 1
        fuel = bytes(offset) : offset += 1
        losses = bytes(offset) : offset += 1
        ' Gap width by version: below 83 nothing is skipped, 83 to 85 skip 8, and 86 on skip 12
        ' for sub-version 0 and 8 otherwise; a wrong choice shifts every later field.
        If version >= 83 And version < 86 Then
            offset += 8
        ElseIf version >= 86 Then
            If subVer = 0 Then
                offset += 12
            Else
                offset += 8
            End If
        End If

        numStatuses = bytes(offset) : offset += 1
        ' A count of 0 gives an empty array and the copy below takes nothing.
        ReDim fstatus(numStatuses - 1)
        Array.Copy(bytes, offset, fstatus, 0, numStatuses) : offset += numStatuses

        priority = bytes(offset) : offset += 1
        nameId = BitConverter.ToInt16(bytes, offset) : offset += 2
        parent = ReadVU_ID(bytes, offset)
        first_owner = bytes(offset) : offset += 1

        ' Each link is 8 cost bytes then the linked objective's id.
        links = bytes(offset) : offset += 1
        ReDim link_data(links - 1)
        For l = 0 To links - 1
            ' Bound 7 gives the eight elements the copy fills.
            ReDim link_data(l).costs(7)
            Array.Copy(bytes, offset, link_data(l).costs, 0, 8) : offset += 8
            link_data(l).id = ReadVU_ID(bytes, offset)
        Next

        hasRadarData = bytes(offset) : offset += 1
        ' Without radar data detect_ratio stays Nothing; with it, eight Singles take 32 bytes.
        If hasRadarData > 0 Then
            ReDim detect_ratio(7)
            For f = 0 To 7
                detect_ratio(f) = BitConverter.ToSingle(bytes, offset) : offset += 4
            Next
        End If
    End Sub
End Class
