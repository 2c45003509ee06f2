Option Strict Off
Imports DorveTo

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region "-- Campaign Lookups --"

    ''' <summary>
    ''' Index of the flight with this id in FlightTable, or -1.
    ''' </summary>
    Public Function GetFlightNr(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Return IndexOfId(FlightTable, ID)
    End Function

    ''' <summary>
    ''' Index of the package with this id in PackageTable, or -1.
    ''' </summary>
    Public Function GetPackageNr(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Return IndexOfId(PackageTable, ID)
    End Function

    ''' <summary>
    ''' Index of the squadron with this id in SquadronTable, or -1. The campaign file lists the
    ''' squadron infos in the same order as the squadrons, so the index also serves SquadInfoTable.
    ''' </summary>
    Public Function GetSquadNr(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Return IndexOfId(SquadronTable, ID)
    End Function

    ''' <summary>
    ''' Index of the unit with this id in UnitTable (every unit of the unit file), or -1.
    ''' </summary>
    Public Function GetUnitNrinUnitFile(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Return IndexOfId(UnitTable, ID)
    End Function

    ' Index of the entity with this id in one of the campaign tables, or -1 (also when the table is not loaded).
    Private Function IndexOfId(ByVal Table() As DorveTo.CampaignBase, ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        If IsNothing(Table) Then Return -1

        For i As Integer = 0 To Table.Length - 1
            If Table(i).id.num_ = ID.num_ AndAlso Table(i).id.creator_ = ID.creator_ Then Return i
        Next i

        Return -1
    End Function

    ''' <summary>
    ''' UnitDataEntries index of a unit class (class table index = entityType - 100), or -1.
    ''' </summary>
    Public Function GetUnitNr(ByVal CT As Integer) As Integer
        If CT < 0 OrElse CT > classTableEntries.Length - 1 Then Return -1
        Return classTableEntries(CT).dataType
    End Function

    ''' <summary>
    ''' Name of the first vehicle of a UnitDataEntries row, "" for -1.
    ''' </summary>
    Public Function GetUnitVehName(ByVal UnitNr As Integer) As String
        Dim VehNr As Integer = GetUnitVehId(UnitNr)
        If VehNr = -1 Then Return ""
        Return L.FixName(New String(VehicleDataEntries(VehNr).Name))
    End Function

    ''' <summary>
    ''' Same as GetUnitVehName; the briefing asks it for the selected flight's unit class.
    ''' </summary>
    Public Function GetVehName(ByVal UnitNr As Integer) As String
        Return GetUnitVehName(UnitNr)
    End Function

    ''' <summary>
    ''' VehicleDataEntries index of the first vehicle of a UnitDataEntries row, or -1.
    ''' </summary>
    Private Function GetUnitVehId(ByVal UnitNr As Integer) As Integer
        If UnitNr < 0 OrElse UnitNr > UnitDataEntries.Length - 1 Then Return -1
        Dim VehCT As Integer = UnitDataEntries(UnitNr).VehicleType(0)
        Return classTableEntries(VehCT).dataType
    End Function

    ''' <summary>
    ''' VehicleDataEntries index of the aircraft of flight FltNr (a FlightTable index), or -1.
    ''' </summary>
    Public Function GetFlightVehId(ByVal FltNr As Integer) As Integer
        If FltNr < 0 OrElse IsNothing(FlightTable) OrElse FltNr > FlightTable.Length - 1 Then Return -1
        Return GetUnitVehId(GetUnitNr(FlightTable(FltNr).entityType - 100))
    End Function

    ''' <summary>
    ''' Aircraft name of flight FltNr (a FlightTable index), "" when there is none.
    ''' </summary>
    Public Function GetFlightVehName(ByVal FltNr As Integer) As String
        Dim VehNr As Integer = GetFlightVehId(FltNr)
        If VehNr = -1 Then Return ""
        Return L.FixName(New String(VehicleDataEntries(VehNr).Name))
    End Function

    ''' <summary>
    ''' Aircraft name of squadron SqNr (a SquadronTable index).
    ''' </summary>
    Public Function GetSquadVehName(ByVal SqNr As Integer) As String
        Return GetUnitVehName(GetUnitNr(SquadronTable(SqNr).entityType - 100))
    End Function

    ''' <summary>
    ''' Vehicle name of a battalion class (class table index).
    ''' </summary>
    Public Function GetBatVehName(ByVal CT As Integer) As String
        Return GetUnitVehName(GetUnitNr(CT))
    End Function

    ''' <summary>
    ''' Unit class name of the squadron that flight FltNr belongs to, for example "Fighter".
    ''' </summary>
    Public Function GetSquadType(ByVal FltNr As Integer) As String
        Dim SqNr As Integer = GetSquadNr(FlightTable(FltNr).squadron)
        If SqNr = -1 Then Return ""
        Dim UnitNr As Integer = GetUnitNr(SquadronTable(SqNr).entityType - 100)
        If UnitNr = -1 Then Return ""
        Return L.FixName(New String(UnitDataEntries(UnitNr).Name))
    End Function

    ''' <summary>
    ''' Number of aircraft in flight FltNr; the data card keeps the rule.
    ''' </summary>
    Public Function GetNrOfAc(ByVal FltNr As Integer) As Integer
        Return cntDataCard.GetNrOfAc(FltNr)
    End Function

    ''' <summary>
    ''' Name of the target with this id; the data card keeps the rule.
    ''' </summary>
    Public Function GetTgtName(ByVal Tgt As DorveTo.F4Structs.VU_ID) As String
        Return cntDataCard.GetTgtName(Tgt)
    End Function

    ''' <summary>
    ''' Target id number of waypoint Stpt of the selected flight; 0 means none, also when the
    ''' flight has no such waypoint (the alternate after a landing on its last waypoint).
    ''' </summary>
    Public Function GetTargetIdNum(ByVal Stpt As Integer) As Integer
        If Stpt < 0 OrElse Stpt >= FlightTable(SelFlightNr).numWaypoints Then Return 0
        Return CInt(FlightTable(SelFlightNr).waypoints(Stpt).TargetID.num_)
    End Function

    ''' <summary>
    ''' The flight a package is built around: its first element, or the first flight of the
    ''' package when the element list names none. -1 when the package has no flight.
    ''' </summary>
    Public Function GetImportantFlight(ByVal PkgNr As Integer) As Integer
        Dim n As Integer = -1
        If PkgNr < 0 Then Return n

        If Not IsNothing(PackageTable(PkgNr).element) Then
            For i As Integer = 0 To PackageTable(PkgNr).element.Length - 1
                n = GetFlightNr(PackageTable(PkgNr).element(i))
                If n <> -1 Then Return n
            Next i
        End If

        For i As Integer = 0 To FlightTable.Length - 1
            If FlightTable(i).package.num_ = PackageTable(PkgNr).id.num_ AndAlso _
                    FlightTable(i).package.creator_ = PackageTable(PkgNr).id.creator_ Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' Short name of a flight's mission code, as the data card task labels it. Codes without a
    ''' name give "".
    ''' </summary>
    Public Function GetMissionName(ByVal Mission As Integer) As String
        Dim Raw As String = ""

        Select Case Mission
            Case 1 : Raw = "DCA"
            Case 2 : Raw = "BARCAP"
            Case 3 : Raw = "HAVCAP"
            Case 4 : Raw = "TARCAP"
            Case 5 : Raw = "RESCAP"
            Case 6 : Raw = "AMBUSHCAP"
            Case 7 : Raw = "SWEEP"
            Case 8 : Raw = "Alert"
            Case 9 : Raw = "Intercept"
            Case 10 : Raw = "Escort"
            Case 11
                If Build > 13300 Then Raw = "DEAD" Else Raw = "SEAD Strike"
            Case 12 : Raw = "SEAD Escort"
            Case 13 : Raw = "OCA Strike"
            Case 14 : Raw = "Interdiction Strike"
            Case 15 : Raw = "Strike"
            Case 16 : Raw = "Deep Strike"
            Case 17 : Raw = "Stealth Strike"
            Case 18 : Raw = "Bomb"
            Case 19 : Raw = "FAC"
            Case 20 : Raw = "On Call CAS"
            Case 21 : Raw = "Pre-Planned CAS"
            Case 22 : Raw = "CAS"
            Case 23 : Raw = "SAD"
            Case 24 : Raw = "Interdict"
            Case 25 : Raw = "BAI"
            Case 26 : Raw = "AWACS"
            Case 27 : Raw = "JSTAR"
            Case 28 : Raw = "Tanker"
            Case 29 : Raw = "RECON"
            Case 30 : Raw = "BDA"
            Case 31 : Raw = "JAM"
            Case 33 : Raw = "Airlift"
            Case 34 : Raw = "SAR"
            Case 36 : Raw = "TASMO"
            Case 37 : Raw = "Patol"
            Case 38 : Raw = "Recon Patol"
            Case 40 : Raw = "Training"
        End Select

        Return Raw
    End Function

    ''' <summary>
    ''' Name of team Team from the campaign's team infos, "" when there is none.
    ''' </summary>
    Public Function GetTeamName(ByVal Team As Integer) As String
        If IsNothing(TeamBasicInfoTable) OrElse Team < 0 OrElse Team > TeamBasicInfoTable.Length - 1 Then Return ""
        Return TeamBasicInfoTable(Team).teamName
    End Function

#End Region

#Region "-- Carrier Lookups --"

    ''' <summary>
    ''' A carrier is a task force unit; its unit class names (Fuel + 100) the entity type of the
    ''' objective that stands for its deck. Returns that objective's index for the unit with this
    ''' id, or -1.
    ''' </summary>
    Public Function GetCarrierObjNr(ByVal ID As DorveTo.F4Structs.VU_ID) As Integer
        Dim n As Integer = -1
        Dim UnitNr As Integer = GetUnitNrinUnitFile(ID)
        If UnitNr = -1 Then Return n

        Dim CT As Integer = CType(UnitTable(UnitNr), DorveTo.CampaignBase).entityType - 100
        Dim dT As Integer = classTableEntries(CT).dataType
        Dim ObjType As Integer = CInt(UnitDataEntries(dT).Fuel + 100)
        For i As Integer = 0 To ObjectiveTable.Length - 1
            If CType(ObjectiveTable(i), DorveTo.CampaignBase).entityType = ObjType Then
                n = i
                Exit For
            End If
        Next i

        Return n
    End Function

    ''' <summary>
    ''' UnitTable index of the ship (sea domain unit) whose class points at the carrier objective
    ''' class ClassRow (objective entityType - 100), or -1.
    ''' </summary>
    Public Function GetCarrierNr(ByVal ClassRow As Integer) As Integer
        If IsNothing(UnitTable) Then Return -1

        For i As Integer = 0 To UnitTable.Length - 1
            Dim CT As Integer = CType(UnitTable(i), DorveTo.CampaignBase).entityType - 100
            ' Domain 4 is the sea.
            If classTableEntries(CT).vuClassData.classInfo_(0) = 4 Then
                Dim dT As Integer = classTableEntries(CT).dataType
                If CInt(UnitDataEntries(dT).Fuel) = ClassRow Then Return i
            End If
        Next i

        Return -1
    End Function

    ''' <summary>
    ''' True when objective ObjNr is the deck of a ship that is in the unit file.
    ''' </summary>
    Public Function IsCarrierObjective(ByVal ObjNr As Integer) As Boolean
        If ObjNr < 0 OrElse IsNothing(ObjectiveTable) OrElse ObjNr > ObjectiveTable.Length - 1 Then Return False
        Return GetCarrierNr(CType(ObjectiveTable(ObjNr), DorveTo.CampaignBase).entityType - 100) <> -1
    End Function

    ''' <summary>
    ''' Name of the ship UnitTable(CarrierNr), used as the airbase name of a carrier.
    ''' </summary>
    Public Function GetCarrierType(ByVal CarrierNr As Integer) As String
        If CarrierNr = -1 Then Return ""
        Return GetUnitVehName(GetUnitNr(CType(UnitTable(CarrierNr), DorveTo.CampaignBase).entityType - 100))
    End Function

#End Region

#Region "-- Weapon and Vehicle Lookups --"

    ''' <summary>
    ''' WeaponDataEntries index of a weapon class (class table index).
    ''' </summary>
    Public Function GetWpnNrFromCT(ByVal CT As Integer) As Integer
        Return classTableEntries(CT).dataType
    End Function

    ''' <summary>
    ''' WeaponDataEntries index of the weapon named Name, or -1.
    ''' </summary>
    Public Function GetWpnIdName(ByVal Name As String) As Integer
        For i As Integer = 0 To WeaponDataEntries.Length - 1
            If L.FixName(New String(WeaponDataEntries(i).Name)) = Name Then Return i
        Next i
        Return -1
    End Function

    ''' <summary>
    ''' VehicleDataEntries index of the vehicle named Name, or -1.
    ''' </summary>
    Public Function GetVCDIDfromName(ByVal Name As String) As Integer
        For i As Integer = 0 To VehicleDataEntries.Length - 1
            If L.FixName(New String(VehicleDataEntries(i).Name)) = Name Then Return i
        Next i
        Return -1
    End Function

    ''' <summary>
    ''' SimWeaponDataEntries index of a weapon class (class table index).
    ''' </summary>
    Public Function GetAltnOffset(ByVal CT As Integer) As Integer
        Return WeaponDataEntries(classTableEntries(CT).dataType).SimDataIdx
    End Function

#End Region

#Region "-- SAM Lookups --"

    ''' <summary>
    ''' Range in feet of the threat named Name in the ppt list (ranges there are in nm), 0 when
    ''' the name is not listed.
    ''' </summary>
    Public Function GetSAMRng(ByVal Name As String) As Double
        If IsNothing(PPT) Then Return 0
        For i As Integer = 0 To PPT.Length - 1
            If PPT(i).Name = Name Then Return PPT(i).Range * P.NM_TO_FT
        Next i
        Return 0
    End Function

    ''' <summary>
    ''' Code of the threat named Name in the ppt list, "" when the name is not listed.
    ''' </summary>
    Public Function GetSAMCode(ByVal Name As String) As String
        If IsNothing(PPT) Then Return ""
        For i As Integer = 0 To PPT.Length - 1
            If PPT(i).Name = Name Then Return PPT(i).Code
        Next i
        Return ""
    End Function

    ''' <summary>
    ''' Name of the threat with code Code in the ppt list, "" when the code is not listed.
    ''' </summary>
    Public Function GetSAMName(ByVal Code As String) As String
        If IsNothing(PPT) Then Return ""
        For i As Integer = 0 To PPT.Length - 1
            If PPT(i).Code = Code Then Return PPT(i).Name
        Next i
        Return ""
    End Function

    ''' <summary>
    ''' True when objective ObjNr has a radar feature that is not destroyed. Feature status is
    ''' two bits per feature (3 = destroyed), taken from the objective delta when there is one.
    ''' </summary>
    Public Function ObjHasWorkingRadar(ByVal ObjNr As Integer) As Boolean
        Dim CT As Integer = CType(ObjectiveTable(ObjNr), DorveTo.CampaignBase).entityType - 100
        Dim dT As Integer = classTableEntries(CT).dataType
        If dT < 0 OrElse dT > ObjectDataEntries.Length - 1 Then Return False

        Dim Status() As Byte = ObjectiveTable(ObjNr).fstatus
        Dim DeltaNr As Integer = GetObjDeltaNr(ObjectiveTable(ObjNr).id)
        If DeltaNr <> -1 Then Status = ObjectiveDeltaTable(DeltaNr).fStatus

        For f As Integer = 0 To ObjectDataEntries(dT).Features - 1
            Dim FedNr As Integer = ObjectDataEntries(dT).FirstFeature + f
            Dim FtrData As Integer = classTableEntries(FeatureEntryDataTable(FedNr).Index).dataType
            If FeatureDataEntries(FtrData).RadarType <> 0 Then
                Dim FeatureStatus As Integer = 0
                If Not IsNothing(Status) AndAlso f \ 4 < Status.Length Then
                    FeatureStatus = (Status(f \ 4) >> ((f Mod 4) * 2)) And 3
                End If
                If FeatureStatus <> 3 Then Return True
            End If
        Next f

        Return False
    End Function

#End Region

#Region "-- Helpers --"

    ''' <summary>
    ''' Value rounded up to the next multiple of Factor: 1234 with 100 gives 1300.
    ''' </summary>
    Public Function RoundUp(ByVal Value As Double, ByVal Factor As Integer) As Integer
        Return CInt(Math.Ceiling(Value / Factor) * Factor)
    End Function

    Public Function FixName(ByVal uName As String) As String
        Return L.FixName(uName)
    End Function

    Public Function GetNumExt(ByVal Number As Integer) As String
        Return L.GetNumExt(Number)
    End Function

    ''' <summary>
    ''' Draws a highway strip objective like DrawAirbase draws an airbase without icon: a small
    ''' marker in the owner's team colour, and the name when Names is set.
    ''' </summary>
    Public Function DrawHighwayStrip(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap
        Dim px As Integer
        Dim py As Integer
        Dim apColor As Integer
        Dim ImageFactor As Double
        Dim W As Graphics = System.Drawing.Graphics.FromImage(Map)
        Dim ownerID As Integer
        Dim currenttheaterSize As Integer
        Dim TeamBrush As SolidBrush

        If CampaignTable(0).TheaterSizeX < 1024 Then
            If blnLargeThr Then currenttheaterSize = 2048 Else currenttheaterSize = 1024
        Else
            currenttheaterSize = CampaignTable(0).TheaterSizeX
        End If
        ImageFactor = Map.Width / currenttheaterSize
        px = CInt(ObjectiveTable(objNr).x * ImageFactor)
        py = CInt(Map.Height - ObjectiveTable(objNr).y * ImageFactor)
        ownerID = GetObjCurrentOwner(ObjectiveTable(objNr).id)
        If Not IsNothing(TeamTable(ownerID)) Then
            apColor = TeamTable(ownerID).teamColor
        Else
            apColor = 0
        End If
        Select Case apColor
            Case 1 : TeamBrush = BrushTeam1
            Case 2 : TeamBrush = BrushTeam2
            Case 3 : TeamBrush = BrushTeam3
            Case 4 : TeamBrush = BrushTeam4
            Case 5 : TeamBrush = BrushTeam5
            Case 6 : TeamBrush = BrushTeam6
            Case 7 : TeamBrush = BrushTeam7
            Case Else : TeamBrush = BrushTeam0
        End Select
        If IsNothing(TeamBrush) Then TeamBrush = New SolidBrush(Color.White)

        ' A strip is drawn as a 2 by 6 bar with a dark outline, centred on the objective.
        W.FillRectangle(Brushes.Black, px - 2, py - 4, 4, 8)
        W.FillRectangle(TeamBrush, px - 1, py - 3, 2, 6)

        If Names Then
            If MapZoom < 2 Then
                FontSize = 14
            ElseIf MapZoom < 3 Then
                FontSize = 12
            Else : FontSize = 10
            End If
            Dim NameFont As New System.Drawing.Font("GenericSansSerif", FontSize, FontStyle.Regular)
            W.DrawString(GetObjTName(ObjectiveTable(objNr).id), NameFont, Brushes.White, CSng(px), CSng(py))
        End If

        W.Dispose()
        Return Map
    End Function

#End Region

End Class
