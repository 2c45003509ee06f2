' Selects which of four aircraft in the flight the loadout form shows, then rebuilds the form and
' shared data in fclsMain for it. SetSeat drives this: it sets SelAcft, loads the aircraft name
' and loadout, fills weapon names, copies the vehicle's hardpoint weapons, then refreshes stores,
' grid, weights and labels in that order. Two helpers map a hardpoint to an aircraft rack group
' and find a rack object that the aircraft and the weapon both allow.
Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If no radio button is checked, SelAcft keeps its previous value.
    ''' </summary>
    Private Sub SetSeat()
        If rbnLead.Checked = True Then
            SelAcft = 1
        ElseIf rbnWingman.Checked = True Then
            SelAcft = 2
        ElseIf rbnElemLead.Checked = True Then
            SelAcft = 3
        ElseIf rbnElemWingman.Checked = True Then
            SelAcft = 4
        End If

        ' When the flight lookup throws, the label falls back to the performance type text and
        ' FillLoadout is skipped.
        Try
            lblAC.Text = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(fclsMain.SelFlightNr).id))
            FillLoadout()
        Catch ex As Exception
            lblAC.Text = fclsMain.cntPerformance.cboType.Text
        End Try
        Dim count As Integer
        ' Loadout entries start at index 1.
        For count = 1 To fclsMain.LoadoutTable.Length - 1
            FillNames(fclsMain.LoadoutTable(count).WeaponID, fclsMain.LoadoutTable(count).WeaponCount, count)
        Next

        ' The first type is selected only when some entry carries weapons; otherwise the cboType
        ' selection is left unchanged.
        For count = 1 To fclsMain.LoadoutTable.Length - 1
            If fclsMain.LoadoutTable(count).WeaponCount <> 0 Then
                cboType.SelectedIndex = 0
                Exit For
            End If
        Next
        GetHptData()

        FillStores()
        FillDataGridView()
        WeightsDragsFUel()


        FillLabels()


    End Sub
    ''' <summary>
    ''' The mapping mirrors around hardpoint 5, e.g. 3 and 7 both give group 3, while 5 gives 29;
    ''' hardpoints 10 to 16 and any unlisted value give 0.
    ''' </summary>
    Function GetAC_RackGroup(ByVal Hpt As Integer) As Integer
        Select Case Hpt
            Case 0
                Return 0
            Case 1
                Return 1
            Case 2
                Return 2
            Case 3
                Return 3
            Case 4
                Return 4
            Case 5
                Return 29
            Case 6
                Return 4
            Case 7
                Return 3
            Case 8
                Return 2
            Case 9
                Return 1
            Case 10
                Return 0
            Case 11
                Return 0
            Case 12
                Return 0
            Case 13
                Return 0
            Case 14
                Return 0
            Case 15
                Return 0
            Case 16
                Return 0

        End Select
        Return 0
    End Function

    Private Sub GetHptData()
        Dim VehID As Integer
        ' A loaded mission takes the vehicle from the selected flight's vehicle name; otherwise
        ' the selected vehicle is used.
        If fclsMain.blnMissionLoaded = True Then
            Dim myname As String
            myname = fclsMain.GetFlightVehName(fclsMain.SelFlightNr)
            VehID = fclsMain.GetVCDIDfromName(myname)
        Else
            VehID = fclsMain.SelVeh
        End If
        fclsMain.Hardpoint.Hpt_1 = fclsMain.VehicleDataEntries(VehID).Weapon(1)
        fclsMain.Hardpoint.Hpt_2 = fclsMain.VehicleDataEntries(VehID).Weapon(2)
        fclsMain.Hardpoint.Hpt_3 = fclsMain.VehicleDataEntries(VehID).Weapon(3)
        fclsMain.Hardpoint.Hpt_4 = fclsMain.VehicleDataEntries(VehID).Weapon(4)
        fclsMain.Hardpoint.Hpt_5 = fclsMain.VehicleDataEntries(VehID).Weapon(5)
        fclsMain.Hardpoint.Hpt_6 = fclsMain.VehicleDataEntries(VehID).Weapon(6)
        fclsMain.Hardpoint.Hpt_7 = fclsMain.VehicleDataEntries(VehID).Weapon(7)
        fclsMain.Hardpoint.Hpt_8 = fclsMain.VehicleDataEntries(VehID).Weapon(8)
        fclsMain.Hardpoint.Hpt_9 = fclsMain.VehicleDataEntries(VehID).Weapon(9)
    End Sub

    ' this function tries to find a RackObject ID that is in both the aircraft's and the weapon's rackgroup
    ' and can hold at least the given count.
    Function FindBestRackIDByPlaneAndWeapon(ByVal planerg As Integer, ByVal weaponrg As Integer, ByVal count As Integer) As Integer
        ' Out-of-range groups give -1, the same as finding no rack.
        If planerg < 0 Or planerg >= fclsMain.MaxRackGroups Or weaponrg < 0 Or weaponrg >= fclsMain.MaxRackGroups Then Return -1
        Dim plane_counter, weapon_counter, RackObjID As Integer
        ' Column 0 of each group row holds its entry count. The first match in the aircraft
        ' group's order wins, e.g. aircraft group {7, 4} and weapon group {4, 7} return 7 if it
        ' holds enough.
        For plane_counter = 1 To fclsMain.RackGroupTable(planerg, 0)
            For weapon_counter = 1 To fclsMain.RackGroupTable(weaponrg, 0)
                RackObjID = fclsMain.RackGroupTable(planerg, plane_counter)
                ' IDs of 0 or outside the rack object table are skipped.
                If RackObjID = fclsMain.RackGroupTable(weaponrg, weapon_counter) And RackObjID > 0 And RackObjID < fclsMain.MaxRackObjects And fclsMain.RackObjectTable(RackObjID).maxoccupancy >= count Then
                    Return RackObjID
                End If
            Next
        Next
        Return -1
    End Function


End Class
