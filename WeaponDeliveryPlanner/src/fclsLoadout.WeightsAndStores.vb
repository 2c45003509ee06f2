' Works out loadout weight, drag and fuel for the loadout form from fclsMain's loadout table and
' its weapon and vehicle data. It also totals the store counts in the loadout grid and builds the
' grouped AA, AG, ECM and fuel text for this form and the data card. CheckForTgp and CheckForHts
' only tick checkboxes, and WeightsDragsFuel reads those boxes to add fixed pod weight and drag,
' so they must run first for the pods to count. The form fields LoadWeight, LoadDrag, IntFuel,
' ExtFuel, TotalFuel, GrossWeight and TotalDrag carry results from WeightsDragsFuel to
' DatacardLabels and CloseForm.
Imports DorveTo

Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

    Private Enum Seat
        Lead = 1
        Wing = 2
        ElemLead = 3
        ElemWing = 4
    End Enum

    ''' <summary>
    ''' Follows each loadout entry from weapon ID to class table index to dataType, then reads
    ''' GuidanceFlags of the weapon entry at that dataType. The box is ticked only when the value is
    ''' exactly 8, not when bit 8 is set, and it is never cleared here, so an earlier tick stays.
    ''' </summary>
    Private Sub CheckForTgp()
        Dim i As Integer
        Dim wpnIdx As Integer
        Dim DataType As Integer
        Dim GuidanceFlags As Integer

        For i = 0 To fclsMain.LoadoutTable.Length - 1
            wpnIdx = fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).WeaponID).Index
            DataType = fclsMain.classTableEntries(wpnIdx).dataType
            GuidanceFlags = fclsMain.WeaponDataEntries(DataType).GuidanceFlags

            If GuidanceFlags = 8 Then
                chbTgp.CheckState = System.Windows.Forms.CheckState.Checked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same lookup chain as CheckForTgp, but ticks chbHTS when GuidanceFlags equals exactly 1.
    ''' </summary>
    Private Sub CheckForHts()
        Dim i As Integer
        Dim wpnIdx As Integer
        Dim DataType As Integer
        Dim GuidanceFlags As Integer

        For i = 0 To fclsMain.LoadoutTable.Length - 1
            wpnIdx = fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).WeaponID).Index
            DataType = fclsMain.classTableEntries(wpnIdx).dataType
            GuidanceFlags = fclsMain.WeaponDataEntries(DataType).GuidanceFlags

            If GuidanceFlags = 1 Then
                chbHTS.CheckState = System.Windows.Forms.CheckState.Checked
            End If
        Next
    End Sub

    Private Sub WeightsDragsFuel()
        Dim Count As Integer
        Dim wpnId As Integer
        Dim drag As Integer
        Dim weight As Integer
        Dim wName As String
        Dim pName As String
        Dim rName As String
        Dim flightVehId As Integer
        Dim i As Integer

        EmptyWeight = fclsMain.VehicleDataEntries(fclsMain.SelVeh).EmptyWt
        MaxWeight = fclsMain.VehicleDataEntries(fclsMain.SelVeh).MaxWt
        IntFuel = fclsMain.VehicleDataEntries(fclsMain.SelVeh).FuelWt
        LoadWeight = 0
        LoadDrag = 0

        ' Stations 1 to 15 are summed and entry 0 is skipped. Example: 2 stores of weight 500 and
        ' drag 3, on a pylon of 100/2 and a rack of 50/1, add 2*500+100+50 = 1150 weight and
        ' 2*3+2+1 = 9 drag.
        For i = 1 To 15
            Count = fclsMain.LoadoutTable(i).WeaponCount
            wpnId = fclsMain.LoadoutTable(i).WeaponID
            weight = fclsMain.WeaponDataEntries(wpnId).Weight
            drag = fclsMain.WeaponDataEntries(wpnId).DragIndex
            LoadWeight = LoadWeight + (Count * weight)
            LoadDrag = LoadDrag + (Count * drag)
            ' Pylon and rack are counted once per station, whatever the store count, including
            ' stations with no store.
            LoadWeight = LoadWeight + fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).Pylon).Weight
            LoadDrag = LoadDrag + fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).Pylon).DragIndex
            LoadWeight = LoadWeight + fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).Rack).Weight
            LoadDrag = LoadDrag + fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).Rack).DragIndex
            wName = L.FixName(New String(fclsMain.WeaponDataEntries(wpnId).Name))
            pName = L.FixName(New String(fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).Pylon).Name))
            rName = L.FixName(New String(fclsMain.WeaponDataEntries(fclsMain.LoadoutTable(i).Rack).Name))
        Next

        ' Fixed increments for the pods ticked by CheckForTgp and CheckForHts or by the user.
        If chbTgp.Checked Then
            LoadWeight = LoadWeight + 440
            LoadDrag = LoadDrag + 6
        End If

        If chbHTS.Checked Then
            LoadWeight = LoadWeight + 85
            LoadDrag = LoadDrag + 4
        End If

        ' External fuel comes only from stations 4, 5 and 6; tanks on other stations add weight
        ' and drag but no fuel.
        ExtFuel = 0
        ExtFuel = ExtFuel + GetExtFuel(fclsMain.LoadoutTable(4).WeaponID)
        ExtFuel = ExtFuel + GetExtFuel(fclsMain.LoadoutTable(5).WeaponID)
        ExtFuel = ExtFuel + GetExtFuel(fclsMain.LoadoutTable(6).WeaponID)
        TotalFuel = IntFuel + ExtFuel

        ' Burnt fuel is subtracted only when flights exist and the performance control shows the
        ' same vehicle as the selected flight.
        If fclsMain.FlightNR > 0 Then
            flightVehId = fclsMain.GetFlightVehId(fclsMain.SelFlightNr)
            If fclsMain.cntPerformance.intAC = flightVehId Then
                TotalFuel = TotalFuel - fclsMain.FlightTable(fclsMain.SelFlightNr).fuel_burnt
            End If
        End If

        ' TotalFuel is already net of any burnt fuel, so gross weight reflects the current fuel
        ' state.
        GrossWeight = EmptyWeight + LoadWeight + TotalFuel
        TotalDrag = PlaneDrag + LoadDrag
    End Sub

    ''' <summary>
    ''' Returns the weapon's Strength as fuel only when its class entry has classInfo_(1) = 7 and
    ''' classInfo_(2) = 4. Otherwise fuel keeps its Integer default of 0.
    ''' </summary>
    Private Function GetExtFuel(ByVal WpnID As Integer) As Integer
        Dim wpnIdx As Integer
        Dim classen As Integer
        Dim Simindex As Integer
        Dim fuel As Integer

        wpnIdx = fclsMain.WeaponDataEntries(WpnID).Index
        ' The range check comes before the classTableEntries access, so index 0 or an out-of-range
        ' index returns 0 instead of reading the table.
        If (wpnIdx > 0 And wpnIdx < fclsMain.classTableEntries.Length) Then
            classen = fclsMain.classTableEntries(wpnIdx).vuClassData.classInfo_(1)
            Simindex = fclsMain.classTableEntries(wpnIdx).vuClassData.classInfo_(2)
            If (classen = 7 And Simindex = 4) Then
                fuel = fclsMain.WeaponDataEntries(WpnID).Strength
            End If
        End If
        Return fuel
    End Function

    ''' <summary>
    ''' For each grid row, numeric cells in columns 2 to 10 are summed left to right. The running
    ''' total goes into Tally(col-1,row) and column 1, so column 1 ends with the row total. Example:
    ''' cells 2, blank, 2 give 4.
    ''' </summary>
    Private Sub TallyStores()
        Array.Clear(Tally, 0, 64)
        Dim row As Integer
        Dim col As Integer
        Dim count As Integer
        Dim wpnCount As String
        For row = 0 To dgvLoadOut.Rows.Count - 1
            count = 0
            For col = 2 To 10
                wpnCount = dgvLoadOut.Item(col, row).Value.ToString
                If IsNumeric(wpnCount) Then
                    count = count + CDbl(wpnCount)
                    Tally(col - 1, row) = count
                    dgvLoadOut.Item(1, row).Value = Tally(col - 1, row)
                End If
            Next col
            ' Rows that total zero show a blank instead of 0.
            If count = 0 Then
                dgvLoadOut.Item(1, row).Value = ""
            End If
        Next row

        DatacardLabels()
    End Sub

    Private Sub DatacardLabels()
        Dim Load(,) As Integer
        Dim fltWeap As Boolean
        Dim wpCount As Integer
        Dim Index As Integer
        Dim Dummy As Integer
        Dim j As Integer

        ' Load(j,0) holds a weapon ID and Load(j,1) its summed count across stations. Only slots 1
        ' to 16 are used, and 0 marks an empty slot.
        ReDim Load(20, 1)
        For Dummy = 0 To 20
            Load(Dummy, 0) = 0
            Load(Dummy, 1) = 0
        Next

        Dim AA As String
        Dim AG As String
        Dim ECM As String
        Dim TNK As String
        Dim typ As Integer

        ' Merges stations that carry the same weapon ID into one slot, so two stations with 2 of
        ' the same store become a single count of 4.
        For Dummy = 1 To fclsMain.LoadoutTable.Length - 1
            For j = 1 To 16
                If Load(j, 0) = fclsMain.LoadoutTable(Dummy).WeaponID Then
                    fltWeap = True
                    wpCount = j
                    Exit For
                Else
                    fltWeap = False
                End If
            Next
            If fltWeap Then
                Load(wpCount, 1) += fclsMain.LoadoutTable(Dummy).WeaponCount
            ElseIf Not (fltWeap) Then
                ' New IDs take the first empty slot, so filled slots stay contiguous from 1.
                For j = 1 To 16
                    If Load(j, 0) = 0 Then
                        Index = j
                        Exit For
                    End If
                Next
                Load(Index, 0) = fclsMain.LoadoutTable(Dummy).WeaponID
                Load(Index, 1) = fclsMain.LoadoutTable(Dummy).WeaponCount
            End If
        Next

        AA = ""
        AG = ""
        ECM = ""
        TNK = ""

        ' Because slots are filled in order, the first empty slot ends the list. Slots with a zero
        ' count are left out of the text.
        For j = 1 To 16
            If Load(j, 0) = 0 Then
                Exit For
            End If
            If Load(j, 1) = 0 Then
                'Do Nothing
            Else
                Dim wpnIdx As Integer
                Dim SimIdx As Integer
                Dim Name As String

                ' The mnemonic and weapon type come from the sim weapon entry reached through the
                ' class index and GetAltnOffset.
                wpnIdx = fclsMain.WeaponDataEntries(Load(j, 0)).Index
                SimIdx = fclsMain.GetAltnOffset(wpnIdx)
                Name = L.FixName(New String(fclsMain.SimWeaponDataEntries(SimIdx).mnemonic))
                typ = fclsMain.SimWeaponDataEntries(SimIdx).weaponType

                If m_Version = False Then
                    If Name = "A-9LM" Then
                        Name = "A-9M"
                    End If
                End If

                ' Type 0 goes to fuel, 1–2 to AA, 3–8 and 11 to AG, and 9 to ECM. Other types
                ' appear on no label. Trim removes the leading space added before the first item,
                ' giving text such as "4x X 2x Y".
                If typ = 0 Then
                    TNK = TNK & " " & Load(j, 1) & "x " & Name
                    TNK = Trim(TNK)
                ElseIf (typ = 1 Or typ = 2) Then
                    AA = AA & " " & Load(j, 1) & "x " & Name
                    AA = Trim(AA)
                ElseIf (typ = 3 Or typ = 4 Or typ = 5 Or typ = 6 Or typ = 7 Or typ = 8 Or typ = 11) Then
                    AG = AG & " " & Load(j, 1) & "x " & Name
                    AG = Trim(AG)
                ElseIf (typ = 9) Then
                    ECM = ECM & " " & Load(j, 1) & "x " & Name
                    ECM = Trim(ECM)
                End If
            End If
        Next j

        lblAA.Text = ("AA: " & AA)
        lblAG.Text = ("AG: " & AG)
        lblECM.Text = ("ECM: " & ECM)
        lblFLL.Text = ("FUEL: " & TNK)
        ' The data card gets the text without the "AA:"-style prefixes. AA and AG also set
        ' tooltips, since that text can be long.
        fclsMain.cntDataCard.lblAA.Text = AA
        fclsMain.cntDataCard.tltOrdnance.SetToolTip(fclsMain.cntDataCard.lblAA, AA)
        fclsMain.cntDataCard.lblAG.Text = AG
        fclsMain.cntDataCard.tltOrdnance.SetToolTip(fclsMain.cntDataCard.lblAG, AG)
        fclsMain.cntDataCard.lblECM.Text = ECM
        fclsMain.cntDataCard.lblTanks.Text = TNK
        fclsMain.cntDataCard.lblDrag.Text = TotalDrag

    End Sub

    ''' <summary>
    ''' Passes the totals from the last WeightsDragsFuel run to the performance control before its
    ''' SetFuel and FillLoadoutDrag use them, then refreshes the data card and closes.
    ''' </summary>
    Private Sub CloseForm()
        ' Load Weapons on Plane
        fclsMain.cntPerformance.intLoadout = LoadWeight
        fclsMain.cntPerformance.intDrag = TotalDrag
        fclsMain.cntPerformance.intIntFuel = IntFuel
        fclsMain.cntPerformance.intExtFuel = ExtFuel
        fclsMain.cntPerformance.SetFuel()
        fclsMain.cntPerformance.FillLoadoutDrag()
        DatacardLabels()

        Me.Close()
    End Sub

End Class
