' Lists, for flights of the own side, the targets they are tasked to attack, in two grids: targets
' that are units and targets that are objectives. On load the form reads the campaign time, then
' FillUnits and FillObjectives each walk the shared flight table in fclsMain, pick each flight's
' first target waypoint and add one row per flight. Each row holds the target name, time on
' target, coordinates, package, callsign, aircraft, mission, squadron, airbase and takeoff time.
' GetTargetName turns a target id into display text for both grids. Both fill methods compare
' times against CurrTime, so it must be set before they run.
Imports DorveTo
Imports MILDial

Public Class fclsAtoTargetList

    Dim L As New DorveTo.CampLib
    Dim P As New clsPhyconst()

    ''' <summary>
    ''' Campaign time, read once on load. It is untyped, so the comparisons with waypoint times in
    ''' the fill methods are resolved at run time.
    ''' </summary>
    Dim CurrTime
    Private Sub fclsAtoTargetList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Füllen der Oberfläche mit Daten
        Dim TeFn As String = IO.Path.GetFileName(fclsMain.TeFile)
        Me.Text = "ATO Target List: " & TeFn
        lblInfoOnly.Text = "This is a list of targets that your side has flights tasked to attack." & vbCrLf & _
                           "It will help you to get a quick overview what targets are being attacked."

        ' Only the first campaign table entry supplies the clock.
        CurrTime = fclsMain.CampaignTable(0).CurrentTime
        lblCurrTime.Text = "Current Time: " & L.GetTimeDay(CUInt(CurrTime))
        ' When FlightNR is false the form closes without filling either grid.
        If fclsMain.FlightNR Then

            FillUnits()
            FillObjectives()
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Fills the unit grid with one row per own-side flight whose first target waypoint points at
    ''' something that is not an objective.
    ''' </summary>
    Private Sub FillUnits()
        ' Without a unit table the grid is left untouched.
        If IsNothing(fclsMain.UnitTable) Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim c As New clsCoordinates
        Dim Lng As String
        Dim Lat As String
        Dim Coords As String
        Dim PointEast As Single
        Dim PointNorth As Single
        Dim PackageNr As Integer
        Dim FltCSName As String
        Dim Mis As String
        Dim VName As String
        Dim AbName As String
        Dim SqNr As Integer
        Dim SqName As String
        Dim CampId As String
        Dim TgtID As String
        Dim TakeOff As String
        Dim TOT As String
        Dim UnitNr As Integer
        Dim TnN As String
        Dim No As Integer
        Dim Id As Integer
        Dim WpNrTgt As Integer
        Dim I As Integer
        Dim J As Integer

        Lat = ""
        Lng = ""

        ' Clearing first means a repeated fill does not duplicate rows.
        dgvTgtListUnits.Rows.Clear()

        For I = 0 To fclsMain.FlightTable.Length - 1
            If fclsMain.CheckOwnSideFltToTeam(I) Then

                WpNrTgt = -1

                ' The scan starts at 1 because waypoint 0 is the takeoff point, whose Depart time
                ' is used for the takeoff column.
                For J = 1 To fclsMain.FlightTable(I).waypoints.Length - 1

                    ' A waypoint qualifies when it has a nonzero target id and its action is
                    ' neither 1 nor 7.
                    If Not fclsMain.FlightTable(I).waypoints(J).TargetID.num_ = 0 And _
                       Not fclsMain.FlightTable(I).waypoints(J).Action = 1 And _
                       Not fclsMain.FlightTable(I).waypoints(J).Action = 7 Then

                        WpNrTgt = J

                        ' Only the first qualifying waypoint decides. If it resolves to an
                        ' objective, the flight is skipped here and later waypoints are not
                        ' examined; that flight belongs in the objective grid instead.
                        If fclsMain.GetObjNr(fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID) = -1 Then

                            Exit For
                        Else
                            WpNrTgt = -1

                            Exit For
                        End If
                    End If

                Next

                If Not WpNrTgt = -1 Then
                    TnN = GetTargetName(fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID)
                    TgtID = fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID.num_
                    TOT = L.GetTimeDay(fclsMain.FlightTable(I).waypoints(WpNrTgt).Arrive)
                    UnitNr = fclsMain.GetUnitNrinUnitFile(fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID)
                    Lat = ""
                    Lng = ""

                    ' If the unit is not found, the row is still added, with -1 in the first
                    ' column and empty coordinates.
                    If UnitNr <> -1 Then

                        ' Half a unit is added before scaling. For example, y = 40 becomes 40.5 *
                        ' KM_TO_FT feet north, which FeetToCoords then converts to degree strings.
                        PointNorth = (CType(fclsMain.UnitTable(UnitNr), DorveTo.CampaignBase).y + 0.5F) * P.KM_TO_FT
                        PointEast = (CType(fclsMain.UnitTable(UnitNr), DorveTo.CampaignBase).x + 0.5F) * P.KM_TO_FT

                        Coords = c.FeetToCoords(CStr(PointNorth), CStr(PointEast))
                        Lat = c.GetNorthDeg(Coords)
                        Lng = c.GetEastDeg(Coords)
                    End If

                    PackageNr = fclsMain.GetPackageNr(fclsMain.FlightTable(I).package)

                    ' A flight without a known package shows an empty package id.
                    If PackageNr = -1 Then
                        CampId = ""
                    Else
                        CampId = CStr(CType(fclsMain.PackageTable(PackageNr), DorveTo.CampaignBase).campId)
                    End If

                    ' The callsign text is the callsign table name followed directly by the flight
                    ' number, so a name "Cobra" with number 2 gives "Cobra2".
                    FltCSName = fclsMain.CallsignTable(CInt(fclsMain.FlightTable(I).callsign_id)).Name & fclsMain.FlightTable(I).callsign_num
                    VName = fclsMain.GetFlightVehName(I)
                    Mis = fclsMain.GetMissionName(fclsMain.FlightTable(I).mission)

                    SqNr = fclsMain.GetSquadNr(fclsMain.FlightTable(I).squadron)
                    SqName = ""
                    AbName = ""
                    ' Squadron and airbase stay empty when the squadron lookup fails; otherwise
                    ' the squadron shows its name id plus the GetNumExt suffix.
                    If SqNr <> -1 Then
                        Id = CType(fclsMain.SquadronTable(SqNr), DorveTo.Unit).name_id
                        SqName = CStr(Id) & L.GetNumExt(Id)
                        AbName = fclsMain.GetAirbaseName(fclsMain.SquadronTable(SqNr).airbase_id)
                    End If

                    TakeOff = L.GetTimeDay(CType(fclsMain.FlightTable(I), DorveTo.Unit).waypoints(0).Depart)

                    dgvTgtListUnits.Rows.Add(UnitNr, TnN, TOT, Lat, Lng, CampId, FltCSName, VName, Mis, SqName, AbName, TakeOff)

                    No = dgvTgtListUnits.Rows.Count - 1
                    ' The whole row is shaded once the campaign time is past the takeoff
                    ' departure.
                    If CurrTime > fclsMain.FlightTable(I).waypoints(0).Depart Then
                        dgvTgtListUnits.Rows(No).DefaultCellStyle.BackColor = Color.LightSteelBlue
                    End If
                    If CurrTime > fclsMain.FlightTable(I).waypoints(WpNrTgt).Arrive Then
                        ' Making this the current cell moves the selection. The selection is reset
                        ' to the first row after sorting.
                        dgvTgtListUnits.CurrentCell = dgvTgtListUnits.Rows(No).Cells(2)
                        dgvTgtListUnits.CurrentCell.Style.BackColor = Color.Red
                    End If
                End If
            End If
        Next
        ' Sorting by target name groups flights that attack the same target.
        dgvTgtListUnits.Sort(dgvTgtListUnits.Columns("clmTarget"), System.ComponentModel.ListSortDirection.Ascending)
        ' With no qualifying flight there is no row 0, and the caught exception lets the form open
        ' with an empty grid.
        Try
            dgvTgtListUnits.Rows(0).Selected = True
            dgvTgtListUnits.CurrentCell = dgvTgtListUnits.Rows(0).Cells(0)
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same procedure as FillUnits, except that a flight is kept only when its first target
    ''' waypoint resolves to an objective, and coordinates come from the objective table.
    ''' </summary>
    Private Sub FillObjectives()

        If IsNothing(fclsMain.UnitTable) Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim c As New clsCoordinates
        Dim Lng As String
        Dim Lat As String
        Dim Coords As String
        Dim PointEast As Single
        Dim PointNorth As Single
        Dim PackageNr As Integer
        Dim FltCSName As String
        Dim Mis As String
        Dim VName As String
        Dim AbName As String
        Dim SqNr As Integer
        Dim SqName As String
        Dim CampId As String
        Dim TgtID As String
        Dim TakeOff As String
        Dim TOT As String
        Dim ObjNr As Integer
        Dim TnN As String
        Dim No As Integer
        Dim Id As Integer
        Dim WpNrTgt As Integer
        Dim I As Integer
        Dim J As Integer

        Lat = ""
        Lng = ""

        dgvTgtListObjectives.Rows.Clear()

        For I = 0 To fclsMain.FlightTable.Length - 1
            If fclsMain.CheckOwnSideFltToTeam(I) Then

                WpNrTgt = -1

                For J = 1 To fclsMain.FlightTable(I).waypoints.Length - 1

                    If Not fclsMain.FlightTable(I).waypoints(J).TargetID.num_ = 0 And _
                       Not fclsMain.FlightTable(I).waypoints(J).Action = 1 And _
                       Not fclsMain.FlightTable(I).waypoints(J).Action = 7 Then

                        WpNrTgt = J

                        ' This test is the inverse of the one in FillUnits, so each flight lands
                        ' in at most one of the two grids.
                        If fclsMain.GetObjNr(fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID) <> -1 Then

                            Exit For
                        Else
                            WpNrTgt = -1

                            Exit For
                        End If
                    End If

                Next

                If Not WpNrTgt = -1 Then
                    TnN = GetTargetName(fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID)
                    TgtID = fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID.num_
                    TOT = L.GetTimeDay(fclsMain.FlightTable(I).waypoints(WpNrTgt).Arrive)
                    ObjNr = fclsMain.GetObjNr(fclsMain.FlightTable(I).waypoints(WpNrTgt).TargetID)

                    ' The scan already required an objective match, so coordinates are normally
                    ' filled here.
                    If ObjNr <> -1 Then

                        PointNorth = (CType(fclsMain.ObjectiveTable(ObjNr), DorveTo.CampaignBase).y + 0.5F) * P.KM_TO_FT
                        PointEast = (CType(fclsMain.ObjectiveTable(ObjNr), DorveTo.CampaignBase).x + 0.5F) * P.KM_TO_FT

                        Coords = c.FeetToCoords(CStr(PointNorth), CStr(PointEast))
                        Lat = c.GetNorthDeg(Coords)
                        Lng = c.GetEastDeg(Coords)
                    End If

                    PackageNr = fclsMain.GetPackageNr(fclsMain.FlightTable(I).package)

                    If PackageNr = -1 Then
                        CampId = ""
                    Else
                        CampId = CStr(CType(fclsMain.PackageTable(PackageNr), DorveTo.CampaignBase).campId)
                    End If

                    FltCSName = fclsMain.CallsignTable(CInt(fclsMain.FlightTable(I).callsign_id)).Name & fclsMain.FlightTable(I).callsign_num
                    VName = fclsMain.GetFlightVehName(I)
                    Mis = fclsMain.GetMissionName(fclsMain.FlightTable(I).mission)

                    SqNr = fclsMain.GetSquadNr(fclsMain.FlightTable(I).squadron)
                    SqName = ""
                    AbName = ""
                    If SqNr <> -1 Then
                        Id = CType(fclsMain.SquadronTable(SqNr), DorveTo.Unit).name_id
                        SqName = CStr(Id) & L.GetNumExt(Id)
                        AbName = fclsMain.GetAirbaseName(fclsMain.SquadronTable(SqNr).airbase_id)
                    End If

                    TakeOff = L.GetTimeDay(CType(fclsMain.FlightTable(I), DorveTo.Unit).waypoints(0).Depart)

                    ' The first column holds the objective index, not the unit index.
                    dgvTgtListObjectives.Rows.Add(ObjNr, TnN, TOT, Lat, Lng, CampId, FltCSName, VName, Mis, SqName, AbName, TakeOff)

                    No = dgvTgtListObjectives.Rows.Count - 1
                    If CurrTime > fclsMain.FlightTable(I).waypoints(0).Depart Then
                        dgvTgtListObjectives.Rows(No).DefaultCellStyle.BackColor = Color.LightSteelBlue
                    End If
                    ' The time-on-target cell turns red once its arrival time has passed, marking
                    ' the strike as already flown.
                    If CurrTime > fclsMain.FlightTable(I).waypoints(WpNrTgt).Arrive Then
                        dgvTgtListObjectives.CurrentCell = dgvTgtListObjectives.Rows(No).Cells(2)
                        dgvTgtListObjectives.CurrentCell.Style.BackColor = Color.Red
                    End If
                End If
            End If
        Next
        dgvTgtListObjectives.Sort(dgvTgtListObjectives.Columns("clmObjTarget"), System.ComponentModel.ListSortDirection.Ascending)
        Try
            dgvTgtListObjectives.Rows(0).Selected = True
            dgvTgtListObjectives.CurrentCell = dgvTgtListObjectives.Rows(0).Cells(0)
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Resolves a target id to display text. Objectives are named through the objective table.
    ''' Units either map to an objective through their unit data or get a composite name built from
    ''' their unit and class data. An id matching neither returns an empty string.
    ''' </summary>
    Private Function GetTargetName(ByVal TgtId As DorveTo.F4Structs.VU_ID) As String
        Dim IsBattalion As Boolean = False
        Dim DataTy As Integer
        Dim FuelTy As Integer
        Dim UnitTy As Integer
        Dim ObjId As Integer
        Dim UnitNr As Integer
        Dim ObjNr As Integer
        Dim ETy As Integer

        ObjNr = fclsMain.GetObjNr(TgtId)
        If ObjNr = -1 Then
            UnitNr = fclsMain.GetUnitNrinUnitFile(TgtId)
            ' Neither an objective nor a unit: the result is an empty name.
            If UnitNr = -1 Then
                GetTargetName = ""
                Exit Function
            End If

            ' Class table entries are indexed by entity type minus 100, so entity type 250 reads
            ' entry 150.
            ETy = CType(fclsMain.UnitTable(UnitNr), DorveTo.CampaignBase).entityType - 100
            DataTy = fclsMain.classTableEntries(ETy).dataType
            UnitTy = fclsMain.classTableEntries(ETy).vuClassData.classInfo_(3)
            FuelTy = fclsMain.classTableEntries(ETy).vuClassData.classInfo_(4)
            ' The unit data Fuel value plus 100 is compared with objective entity types, for
            ' example Fuel 30 matches objectives of entity type 130.
            ObjId = CType(fclsMain.UnitDataEntries(DataTy).Fuel + 100, Integer)

            ' Only when class info values 3 and 4 are both 7 is the unit looked up in the
            ' objective table; any other unit gets the composite name.
            If UnitTy = 7 And FuelTy = 7 Then

                ' The loop does not stop at a match, so the last matching objective wins. With no
                ' match ObjNr stays -1, and the fallback below applies.
                For I As Integer = 0 To fclsMain.ObjectiveTable.Length - 1
                    If ObjId = CType(fclsMain.ObjectiveTable(I), DorveTo.CampaignBase).entityType Then
                        ObjNr = I
                        IsBattalion = True
                    End If
                Next
            Else
                Dim ObjT As String
                Dim UTy As String
                Dim UnitName As String
                Dim UId As Integer
                Dim UnitVehicleName As String

                ' The composite name is the unit's name id with its GetNumExt suffix, then the
                ' vehicle name, then the unit type text, then the type string built from class
                ' info values 0 to 2, separated by spaces.
                ObjT = fclsMain.UnitTable(UnitNr).name_id & L.GetNumExt(CInt(fclsMain.UnitTable(UnitNr).name_id))
                UTy = L.FixName(New String(fclsMain.UnitDataEntries(DataTy).Name))
                ' "Air Defense" is shortened to "AD" to keep the name compact.
                If UTy = "Air Defense" Then
                    UTy = "AD"
                End If

                UId = fclsMain.GetUnitNr(ETy)
                UnitVehicleName = fclsMain.GetUnitVehName(UId)
                UnitName = L.TypeToString(fclsMain.classTableEntries(ETy).vuClassData.classInfo_(0), _
                                          fclsMain.classTableEntries(ETy).vuClassData.classInfo_(1), _
                                          fclsMain.classTableEntries(ETy).vuClassData.classInfo_(2))

                GetTargetName = ObjT & " " & UnitVehicleName & " " & UTy & " " & UnitName
                Exit Function
            End If
        End If

        ' A target without a matching objective is not named through the objective table. It falls
        ' back to GetTgtName followed by the raw id, for example "name (1234)".
        If Not ObjNr = -1 Then
            ' A unit matched through its data is named with GetAirbaseName of the matched
            ' objective; a direct objective target uses GetObjTName.
            If IsBattalion Then
                GetTargetName = fclsMain.GetAirbaseName(fclsMain.ObjectiveTable(ObjNr).id)
            Else
                GetTargetName = fclsMain.GetObjTName(fclsMain.ObjectiveTable(ObjNr).id)
            End If
        Else
            GetTargetName = fclsMain.GetTgtName(TgtId) & " (" & TgtId.num_ & ")"
        End If

    End Function

End Class
