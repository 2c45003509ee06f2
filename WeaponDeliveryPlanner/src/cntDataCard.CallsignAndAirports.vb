' SelectCallsign rebuilds the data card for the currently selected flight. It clears the airport,
' flightplan, fuel and formation panels, then resolves the departure, arrival and alternate
' airports and restores each saved runway choice from tblFlight. Next it builds the flightplan,
' loading a saved DTC first when the user confirms one in campaign mode, and then refills the
' cards, map and support-asset panels before redrawing. The runway setters write the chosen index
' back into tblFlight(SelFltInPack - 1), so selecting the same flight again restores it.
' SetMapLocation derives a zoom from the span between the flight's first and last points and
' places the map around FltplanCenter.
Imports DorveTo
Imports MILDial
Imports System.IO
Imports System.Data.OleDb
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'SelectMission finds the DTC etc and leaves us with tblFlight() and selFlight and  SelfltNr
    Public Sub SelectCallsign()
        ' Does nothing until fclsMain.blnLoaded is True, so any call made before then leaves the
        ' card unchanged.
        If (fclsMain.blnLoaded = False) Then
            Exit Sub
        End If
        Dim blnLoadMRF As Boolean
        Cursor = Cursors.WaitCursor
        ' Clearing all four panels first keeps data from the previously selected flight out of the
        ' new one.
        ClearAirports()
        ClearFlightplan()
        ClearFuel()
        ClearFormation()
        'Optional Import Mission Run File
        If blnCampaign = True Then 'Always ask on Launching BMS
            Dim response As DialogResult = MessageBox.Show("Did you save the DTC for this flight in BMS?", "Question", MessageBoxButtons.YesNo)
            If response = DialogResult.Yes Then blnLoadMRF = True
        End If
        DepAirport()
        ArrAirport()
        AltnAirport()
        ' Saved runway indices are applied only when the combo has items, because setting
        ' SelectedIndex on an empty combo, or to an index past the item count, throws.
        If cboDepRWY.Items.Count > 0 Then
            cboDepRWY.SelectedIndex = tblFlight(SelFltInPack - 1).DepRwy
        End If
        If cboArrRWY.Items.Count > 0 Then
            cboArrRWY.SelectedIndex = tblFlight(SelFltInPack - 1).ArrRwy
        End If
        If cboAltnRWY.Items.Count > 0 Then
            cboAltnRWY.SelectedIndex = tblFlight(SelFltInPack - 1).AltnRwy
        End If
        ' These setters push each runway choice into tblApt and the performance control, and store
        ' it back into tblFlight.
        SetDepApt()
        SetArrApt()
        SetAltnApt()
        HideRwySel()
        FillAptLabels()
        ' A flightplan failure only shows a message; the fill steps below still run with whatever
        ' plan state exists.
        Try
            CreateFlightplan(blnLoadMRF)
        Catch ex As Exception
            MessageBox.Show("Failed to create flightplan.")
        End Try
        fclsMain.cntDTC.FillLabelsSTPT()
        fclsMain.cntPerformance.TypeChange()
        ' For non-F16 flights, the empty, internal-fuel and max weights come from the vehicle data
        ' entry of the lead's vehicle name, and FuelNonF16 then totals the fuel.
        If IsF16(fclsMain.GetFlightVehId(fclsMain.SelFlightNr)) = False Then
            Dim strLead As String = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(fclsMain.SelFlightNr).id))
            Dim VCDPos As Integer = fclsMain.GetVCDIDfromName(strLead)
            fclsMain.cntPerformance.intEmpty = fclsMain.VehicleDataEntries(VCDPos).EmptyWt
            fclsMain.cntPerformance.intIntFuel = fclsMain.VehicleDataEntries(VCDPos).FuelWt
            fclsMain.cntPerformance.intMax = fclsMain.VehicleDataEntries(VCDPos).MaxWt
            FuelNonF16()
        End If
        FillPackages()
        FillDataCard()
        FillCommCard()
        FillFlightplan()
        SetMapLocation()
        Cursor = Cursors.Arrow
        CheckForBackUpDatacard()
        fclsMain.setPackageSelection()
        ' The map is positioned again after setPackageSelection has run.
        SetMapLocation()
        lblTime.Text = L.GetTimeDay(fclsMain.CampaignTable(0).CurrentTime)
        fclsMain.Tankers()
        ' Each support-asset panel is filled only when its lookup leaves a nonzero count.
        If fclsMain.TankerNR <> 0 Then
            FillTanker()
        End If

        fclsMain.Awacs()
        If fclsMain.AwacsNR <> 0 Then
            FillAwacs()
        End If

        fclsMain.JSTAR()
        If fclsMain.JstarNR <> 0 Then
            FillJSTAR()
        End If

        fclsMain.SAMs()
        fclsMain.Draw(False)
    End Sub
    ''' <summary>
    ''' Counts aircraft by the highest set slot in plane_stats: slot 3 gives 4, slot 2 gives 3, slot
    ''' 1 gives 2, otherwise 1. Slot 0 is never checked, so a gap such as (True, False, False, True)
    ''' still gives 4. FltNr -1 returns 4 without reading the table.
    ''' </summary>
    Public Function GetNrOfAc(ByVal FltNr As Integer) As Integer
        Dim i As Integer
        If FltNr = -1 Then Return 4
        If fclsMain.FlightTable(FltNr).plane_stats(3) <> False Then i = 4 : Return i
        If fclsMain.FlightTable(FltNr).plane_stats(2) <> False Then i = 3 : Return i
        If fclsMain.FlightTable(FltNr).plane_stats(1) <> False Then i = 2 : Return i
        i = 1
        Return i
    End Function
    Private Sub FuelNonF16()
        Dim i As Integer
        Dim j As Integer
        Dim intExtFuel As Integer = 0
        Dim intIntFuel As Integer
        Dim intTotalFuel As Integer = 0
        ' Total fuel is internal plus external. For example, two tanks of Strength 2000 give 4000
        ' external, and with 5000 internal the total is 9000.
        intIntFuel = fclsMain.cntPerformance.intIntFuel
        ' **** Calculate 3d Party Aircrft Fuel ****
        If fclsMain.FlightTable.Length > 0 Then
            ' Only the first aircraft's loadout is summed. Each fuel-class entry adds its Strength
            ' times its count.
            For j = 0 To fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(0).WeaponID.Length - 1
                Dim LoadoutWepID As Integer = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(0).WeaponID(j)
                Dim intCount As Integer = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(0).WeaponCount(j)
                ' The weapon's Index selects its class table entry, and only entries of fuel class
                ' type add to external fuel.
                Dim idx As Integer = fclsMain.WeaponDataEntries(LoadoutWepID).Index
                Dim intType As Integer = fclsMain.classTableEntries(idx).vuClassData.classInfo_(VU_CLASS.classInfoFields.Type)
                If intType = CLSTYPE.CLASSTYPE_FUEL Then intExtFuel = intExtFuel + fclsMain.WeaponDataEntries(LoadoutWepID).Strength * intCount
            Next j
        End If
        ' An empty FlightTable or an empty loadout leaves external fuel at 0, so the total equals
        ' internal fuel.
        intTotalFuel = intIntFuel + intExtFuel
        fclsMain.cntPerformance.intTotalFuel = intTotalFuel
        fclsMain.cntPerformance.intExtFuel = intExtFuel
        FillFuel()
    End Sub
    ' **** Sets center of map *****
    Public Sub SetMapLocation()
        ' Computes MapZoom and the top-left map point (MapPoint) so the flight's route fits the
        ' view, then redraws through FillMap.
        Dim intXDiff As Integer
        Dim intYDiff As Integer
        Dim FlightWidth As Integer
        Dim FlightWidthF As Single
        Dim FlightWidthY As Single
        Dim L As New clsPhyconst
        Dim Factor As Integer
        Dim MapCentre As PointF
        Dim MapWidth As Integer
        Dim BullsEye As Point
        MapWidth = fclsMain.bitThrMap.Width
        MapCentre = fclsMain.FltplanCenter
        ' The small theater map uses a factor of 2 when scaling FltplanCenter, and the large
        ' theater uses 1.
        If fclsMain.blnLargeThr = True Then
            Factor = 1
        Else
            Factor = 2
        End If
        'This is how to convert FALCON Coordinates in Tiles to FALCON Coordinates in feet
        FlightWidthY = fclsMain.GameWorldH - ((MapCentre.X * Factor) / L.KM_TO_FT)
        ' Map X comes from the centre's Y, and map Y from GameWorldH minus the centre's X, so the
        ' axes are swapped and Y is flipped.
        FlightWidthF = (MapCentre.Y * Factor) / L.KM_TO_FT

        'Find getpoints for first flightpoint
        Dim start As New Point
        Dim EndPoint As New Point
        start = fclsMain.FindFlightPoints(fclsMain.SelFlightNr, True)
        EndPoint = fclsMain.FindFlightPoints(fclsMain.SelFlightNr, False)
        Dim X As Double
        Dim Y As Double
        ' Zoom is driven by the larger of the horizontal and vertical spans between the first and
        ' last flight points. For example, with a world dimension of 8192, a span of 2048 gives 4,
        ' and a span of 512 gives 15.2, which is later clamped to 6.
        intXDiff = Math.Abs(start.X - EndPoint.X)
        intYDiff = Math.Abs(start.Y - EndPoint.Y)
        If intXDiff > intYDiff Then
            If intXDiff > 1024 Then
                X = fclsMain.GameWorldW / intXDiff
            Else
                X = fclsMain.GameWorldW / intXDiff - 0.8F
            End If
        Else
            If intYDiff > 1024 Then
                X = fclsMain.GameWorldH / intYDiff
            Else
                X = fclsMain.GameWorldH / intYDiff - 0.8F
            End If
        End If
        ' Zoom is clamped to 1..6, and values above 4 up to 6 drop by one, so 5.5 becomes 4.5.
        If X < 1 Then
            X = 1
        ElseIf X > 4 And X <= 6 Then
            X = X - 1
        ElseIf X > 6 Then
            X = 6
        End If
        ' MapZoom keeps the clamped value; the extra 0.2 reduction below 2 only widens the visible
        ' half-width computed next.
        fclsMain.MapZoom = X
        If X < 2 Then
            X = X - 0.2F
        End If
        ' On the large map the centre coordinates are doubled to match its scale.
        If fclsMain.blnLargeMap = True Then
            FlightWidthF = FlightWidthF * 2
            FlightWidthY = FlightWidthY * 2
        End If
        ' Half the visible width is MapWidth / X / 2, subtracted from the centre and floored at 0.
        ' For example, MapWidth 1024 at zoom 2 gives 256, and a centre of 600 yields 344.
        Dim Xwidth As Double = (MapWidth / X) / 2
        Dim Ywidth As Double = (MapWidth / X) / 2
        BullsEye.X = Math.Max(0, (FlightWidthF - Xwidth))
        BullsEye.Y = Math.Max(0, (FlightWidthY - Ywidth))

        fclsMain.MapPoint = BullsEye
        FillMap()
    End Sub
    Private Sub CheckForBackUpDatacard()
        ' **** Check if there is a previous Datacard to recover STPTS from ****
        MissionDir = fclsMain.ProgramPath & "\DataCards\" & strMission
        PackageDir = MissionDir & "\" & fclsMain.SelPackageName
        FlightDir = PackageDir & "\" & lblCallsign1.Text
        Dim dir As String = FlightDir & "\" & lblCallsign1.Text & ".bdc"
        dir = FlightDir & "\" & strMission & ".ini"
        ' An existing ini file named after the mission in the flight folder counts as a saved
        ' datacard, and nothing is changed in that case.
        If File.Exists(dir) Then
        Else
            ' Otherwise all 25 steerpoints (0 to 24) are copied from the campaign table into the
            ' mission table, with Action converted to String.
            For i As Integer = 0 To 24
                fclsMain.tblMissionSTPT(i).FalconX = fclsMain.tblCampSTPT(i).FalconX
                fclsMain.tblMissionSTPT(i).FalconY = fclsMain.tblCampSTPT(i).FalconY
                fclsMain.tblMissionSTPT(i).FalconZ = fclsMain.tblCampSTPT(i).FalconZ
                fclsMain.tblMissionSTPT(i).Action = CStr(fclsMain.tblCampSTPT(i).Action)
            Next
            fclsMain.cntDTC.FillLabelsSTPT()
            ' **** Step Two : Change Saved Status in DTC ****
            fclsMain.cntDTC.blnMissionSaved = False
            fclsMain.cntDTC.Check_Saved_Status()
        End If
    End Sub
    Private Sub SetDepApt()
        ' SelectedIndexChanged is not raised when the index already matches, so the labels are
        ' refreshed directly in that case.
        If fclsMain.cntPerformance.cboRWY.SelectedIndex = cboDepRWY.SelectedIndex Then
            FillAptLabels()
        Else
            'FillAptLabels() called in cntPerformance.cboRWY_SelectedIndexChanged() event
            fclsMain.cntPerformance.cboRWY.SelectedIndex = cboDepRWY.SelectedIndex
        End If
        ' The runway is written back only when tblFlight exists and strSelFlight is positive.
        If IsNothing(tblFlight) Then Exit Sub
        If strSelFlight <= 0 Then Exit Sub
        tblFlight(SelFltInPack - 1).DepRwy = cboDepRWY.SelectedIndex
    End Sub
    Private Sub SetArrApt()
        ' tblApt(1) holds the arrival airport; only runway indices 0 to 3 map to an ILS, so -1 or
        ' any higher index keeps the previous ILS value.
        tblApt(1).RWY = cboArrRWY.Text
        Select Case cboArrRWY.SelectedIndex
            Case 0
                tblApt(1).ILS = ArrILS1
            Case 1
                tblApt(1).ILS = ArrILS2
            Case 2
                tblApt(1).ILS = ArrILS3
            Case 3
                tblApt(1).ILS = ArrILS4
        End Select
        If Not IsNothing(tblFlight) AndAlso Not (strSelFlight <= 0) Then
            tblFlight(SelFltInPack - 1).ArrRwy = cboArrRWY.SelectedIndex
        End If
        FillAptLabels()
    End Sub
    Private Sub SetAltnApt()
        ' tblApt(2) holds the alternate airport and follows the same index-to-ILS rule as the
        ' arrival airport.
        tblApt(2).RWY = cboAltnRWY.Text
        Select Case cboAltnRWY.SelectedIndex
            Case 0
                tblApt(2).ILS = AltnILS1
            Case 1
                tblApt(2).ILS = AltnILS2
            Case 2
                tblApt(2).ILS = AltnILS3
            Case 3
                tblApt(2).ILS = AltnILS4
        End Select
        If Not IsNothing(tblFlight) AndAlso Not (strSelFlight <= 0) Then
            tblFlight(SelFltInPack - 1).AltnRwy = cboAltnRWY.SelectedIndex
        End If
        FillAptLabels()
    End Sub
    ''' <summary>
    ''' The runway combos are hidden once their choices have been applied.
    ''' </summary>
    Private Sub HideRwySel()
        cboDepRWY.Visible = False
        cboArrRWY.Visible = False
        cboAltnRWY.Visible = False
    End Sub
    ''' <summary>
    ''' On OK, copies strNames(1) to strNames(4) into the lead, wing, element and fourth-ship names
    ''' of flight SelFltInPack - 1 for values 1 to 5; any other value writes flight 0. The labels
    ''' show the new names in every case.
    ''' </summary>
    Private Sub Names()
        Dim Dialog As New fclsNames
        Dialog.ShowDialog()
        If Dialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If SelFltInPack = 1 Then
                tblFlight(0).Lead_Name = strNames(1)
                tblFlight(0).Wing1_Name = strNames(2)
                tblFlight(0).Elem_Name = strNames(3)
                tblFlight(0).Wing4_Name = strNames(4)
            ElseIf SelFltInPack = 2 Then
                tblFlight(1).Lead_Name = strNames(1)
                tblFlight(1).Wing1_Name = strNames(2)
                tblFlight(1).Elem_Name = strNames(3)
                tblFlight(1).Wing4_Name = strNames(4)
            ElseIf SelFltInPack = 3 Then
                tblFlight(2).Lead_Name = strNames(1)
                tblFlight(2).Wing1_Name = strNames(2)
                tblFlight(2).Elem_Name = strNames(3)
                tblFlight(2).Wing4_Name = strNames(4)
            ElseIf SelFltInPack = 4 Then
                tblFlight(3).Lead_Name = strNames(1)
                tblFlight(3).Wing1_Name = strNames(2)
                tblFlight(3).Elem_Name = strNames(3)
                tblFlight(3).Wing4_Name = strNames(4)
            ElseIf SelFltInPack = 5 Then
                tblFlight(4).Lead_Name = strNames(1)
                tblFlight(4).Wing1_Name = strNames(2)
                tblFlight(4).Elem_Name = strNames(3)
                tblFlight(4).Wing4_Name = strNames(4)
            Else
                tblFlight(0).Lead_Name = strNames(1)
                tblFlight(0).Wing1_Name = strNames(2)
                tblFlight(0).Elem_Name = strNames(3)
                tblFlight(0).Wing4_Name = strNames(4)
            End If
            lblLead.Text = strNames(1)
            lblWing1.Text = strNames(2)
            lblElement.Text = strNames(3)
            lblWing4.Text = strNames(4)
        End If
    End Sub
End Class
