' Places a chosen weapon on one hardpoint of the loadout form and keeps the form's labels, its
' grid and the shared fclsMain.LoadoutTable in step. FillLoadout clears the slot when the amount
' is zero or less. Otherwise it finds the weapon's store type in fclsMain.StoresList and picks a
' rack for the requested count and a pylon for that rack through FindBestRackIDByPlaneAndWeapon.
' It then applies fixed overrides, chosen by fclsMain.Build, on hardpoints 3, 4, 6 and 7. Both
' paths write the slot first and then run the recalculation calls (TallyStores, WeightsDragsFuel,
' FillLabels).
Partial Public Class fclsLoadout
    Inherits Form

#Region " Public Subroutines "

#Region "FillLoadout()"


    ''' <summary>
    ''' Fill a Hardpoint/pylon with a weapon of a given Amount.
    ''' </summary>
    ''' <param name="WpnID">Weapon ID</param>
    ''' <param name="Amount">How many?</param>
    ''' <param name="Hpt">Hardpoint Index</param>
    ''' <remarks></remarks>
    Private Sub FillLoadout(ByVal WpnID As Int32, ByVal Amount As Int32, ByVal Hpt As Int32)

        Dim tmpStore As Int32
        ' Holds the weapon's own rack group for the first rack lookup, then is overwritten with
        ' the chosen rack's rack group before the pylon lookup.
        Dim RackGroup As Int32

#Region "Sanity Checks"

        ' Any count of zero or less clears the slot and returns early, so everything below this
        ' block runs only with Amount of at least 1.
        If Amount <= 0 Then
            Select Case Hpt
                ' Hardpoints 1 to 9 each have their own set of weapon, amount, pylon and rack
                ' labels, which are blanked along with the tooltip. The table entry is reset with
                ' WeaponID, Pylon, Rack and Type set to 0, and WeaponCount takes the passed Amount
                ' as it is, so a negative input is stored as negative.
                Case 1
                    lblWpn1.Text = ""
                    lblAmount1.Text = ""
                    lblPylon1.Text = ""
                    lblRack1.Text = ""
                    tltWpnID.SetToolTip(lblWpn1, Nothing)
                    fclsMain.LoadoutTable(1).WeaponID = 0
                    fclsMain.LoadoutTable(1).WeaponCount = Amount
                    fclsMain.LoadoutTable(1).Pylon = 0
                    fclsMain.LoadoutTable(1).Rack = 0
                    fclsMain.LoadoutTable(1).Type = 0
                Case 2
                    lblWpn2.Text = ""
                    lblAmount2.Text = ""
                    lblPylon2.Text = ""
                    lblRack2.Text = ""
                    tltWpnID.SetToolTip(lblWpn2, Nothing)
                    fclsMain.LoadoutTable(2).WeaponID = 0
                    fclsMain.LoadoutTable(2).WeaponCount = Amount
                    fclsMain.LoadoutTable(2).Pylon = 0
                    fclsMain.LoadoutTable(2).Rack = 0
                    fclsMain.LoadoutTable(2).Type = 0
                Case 3
                    lblWpn3.Text = ""
                    lblAmount3.Text = ""
                    lblPylon3.Text = ""
                    lblRack3.Text = ""
                    tltWpnID.SetToolTip(lblWpn3, Nothing)
                    fclsMain.LoadoutTable(3).WeaponID = 0
                    fclsMain.LoadoutTable(3).WeaponCount = Amount
                    fclsMain.LoadoutTable(3).Pylon = 0
                    fclsMain.LoadoutTable(3).Rack = 0
                    fclsMain.LoadoutTable(3).Type = 0
                Case 4
                    lblWpn4.Text = ""
                    lblAmount4.Text = ""
                    lblPylon4.Text = ""
                    lblRack4.Text = ""
                    tltWpnID.SetToolTip(lblWpn4, Nothing)
                    fclsMain.LoadoutTable(4).WeaponID = 0
                    fclsMain.LoadoutTable(4).WeaponCount = Amount
                    fclsMain.LoadoutTable(4).Pylon = 0
                    fclsMain.LoadoutTable(4).Rack = 0
                    fclsMain.LoadoutTable(4).Type = 0
                Case 5
                    lblWpn5.Text = ""
                    lblAmount5.Text = ""
                    lblPylon5.Text = ""
                    lblRack5.Text = ""
                    tltWpnID.SetToolTip(lblWpn5, Nothing)
                    fclsMain.LoadoutTable(5).WeaponID = 0
                    fclsMain.LoadoutTable(5).WeaponCount = Amount
                    fclsMain.LoadoutTable(5).Pylon = 0
                    fclsMain.LoadoutTable(5).Rack = 0
                    fclsMain.LoadoutTable(5).Type = 0
                Case 6
                    lblWpn6.Text = ""
                    lblAmount6.Text = ""
                    lblPylon6.Text = ""
                    lblRack6.Text = ""
                    tltWpnID.SetToolTip(lblWpn6, Nothing)
                    fclsMain.LoadoutTable(6).WeaponID = 0
                    fclsMain.LoadoutTable(6).WeaponCount = Amount
                    fclsMain.LoadoutTable(6).Pylon = 0
                    fclsMain.LoadoutTable(6).Rack = 0
                    fclsMain.LoadoutTable(6).Type = 0
                Case 7
                    lblWpn7.Text = ""
                    lblAmount7.Text = ""
                    lblPylon7.Text = ""
                    lblRack7.Text = ""
                    tltWpnID.SetToolTip(lblWpn7, Nothing)
                    fclsMain.LoadoutTable(7).WeaponID = 0
                    fclsMain.LoadoutTable(7).WeaponCount = Amount
                    fclsMain.LoadoutTable(7).Pylon = 0
                    fclsMain.LoadoutTable(7).Rack = 0
                    fclsMain.LoadoutTable(7).Type = 0
                Case 8
                    lblWpn8.Text = ""
                    lblAmount8.Text = ""
                    lblPylon8.Text = ""
                    lblRack8.Text = ""
                    tltWpnID.SetToolTip(lblWpn8, Nothing)
                    fclsMain.LoadoutTable(8).WeaponID = 0
                    fclsMain.LoadoutTable(8).WeaponCount = Amount
                    fclsMain.LoadoutTable(8).Pylon = 0
                    fclsMain.LoadoutTable(8).Rack = 0
                    fclsMain.LoadoutTable(8).Type = 0
                Case 9
                    lblWpn9.Text = ""
                    lblAmount9.Text = ""
                    lblPylon9.Text = ""
                    lblRack9.Text = ""
                    tltWpnID.SetToolTip(lblWpn9, Nothing)
                    fclsMain.LoadoutTable(9).WeaponID = 0
                    fclsMain.LoadoutTable(9).WeaponCount = Amount
                    fclsMain.LoadoutTable(9).Pylon = 0
                    fclsMain.LoadoutTable(9).Rack = 0
                    fclsMain.LoadoutTable(9).Type = 0
                ' Hardpoints 10 to 15 are cleared only in fclsMain.LoadoutTable; this routine
                ' touches no labels for them.
                Case 10
                    fclsMain.LoadoutTable(10).WeaponID = 0
                    fclsMain.LoadoutTable(10).WeaponCount = Amount
                    fclsMain.LoadoutTable(10).Pylon = 0
                    fclsMain.LoadoutTable(10).Rack = 0
                    fclsMain.LoadoutTable(10).Type = 0
                Case 11
                    fclsMain.LoadoutTable(11).WeaponID = 0
                    fclsMain.LoadoutTable(11).WeaponCount = Amount
                    fclsMain.LoadoutTable(11).Pylon = 0
                    fclsMain.LoadoutTable(11).Rack = 0
                    fclsMain.LoadoutTable(11).Type = 0

                Case 12
                    fclsMain.LoadoutTable(12).WeaponID = 0
                    fclsMain.LoadoutTable(12).WeaponCount = Amount
                    fclsMain.LoadoutTable(12).Pylon = 0
                    fclsMain.LoadoutTable(12).Rack = 0
                    fclsMain.LoadoutTable(12).Type = 0

                Case 13
                    fclsMain.LoadoutTable(13).WeaponID = 0
                    fclsMain.LoadoutTable(13).WeaponCount = Amount
                    fclsMain.LoadoutTable(13).Pylon = 0
                    fclsMain.LoadoutTable(13).Rack = 0
                    fclsMain.LoadoutTable(13).Type = 0

                Case 14
                    fclsMain.LoadoutTable(14).WeaponID = 0
                    fclsMain.LoadoutTable(14).WeaponCount = Amount
                    fclsMain.LoadoutTable(14).Pylon = 0
                    fclsMain.LoadoutTable(14).Rack = 0
                    fclsMain.LoadoutTable(14).Type = 0

                Case 15
                    fclsMain.LoadoutTable(15).WeaponID = 0
                    fclsMain.LoadoutTable(15).WeaponCount = Amount
                    fclsMain.LoadoutTable(15).Pylon = 0
                    fclsMain.LoadoutTable(15).Rack = 0
                    fclsMain.LoadoutTable(15).Type = 0
            End Select

            ' The grid cell for the current ActiveHpt and ActiveRow is marked "X", with the column
            ' one past the hardpoint index. Any exception from the indexer, such as an empty grid
            ' or an out-of-range cell, is caught and ignored so the clear still finishes.
            Try
                dgvLoadOut(ActiveHpt + 1, ActiveRow).Value = "X"
            Catch ex As Exception
            End Try
            ' Recalculation runs after the table entry has been reset, so the totals no longer
            ' include the cleared slot.
            TallyStores()
            WeightsDragsFuel()
            FillLabels()
            ' The cursor is reset to the arrow only on this clearing path; the fill path below
            ' leaves it unchanged.
            Me.Cursor = Cursors.Arrow
            Return
        End If

#End Region

        ' The label text is the weapon entry's Name passed through L.FixName. WpnID is used
        ' directly as an index into fclsMain.WeaponDataEntries, so it must lie within that array.
        Dim WpnName As String = L.FixName(fclsMain.WeaponDataEntries(WpnID).Name)

        ' This rack group describes which racks can carry the weapon and feeds the first
        ' FindBestRackIDByPlaneAndWeapon call.
        RackGroup = fclsMain.WeaponDataEntries(WpnID).Rackgroup

        'Get Storage Type and if StoresList....
        Dim xT As Int32 = -1
        ' If the weapon is not found in fclsMain.StoresList, WpnType keeps the Int32 default of 0,
        ' and 0 is what gets stored as the slot's Type.
        Dim WpnType As Int32
        ' Linear search in which the first StoresList entry whose ID equals WpnID wins. xT records
        ' its index, and -1 means no match.
        For a = 0 To fclsMain.StoresList.Length - 1
            If WpnID = fclsMain.StoresList(a).ID Then
                WpnType = fclsMain.StoresList(a).Type
                xT = a
                Exit For
            End If
        Next

        'Get Default Pylon (Store Hardpoint)
        If xT <> -1 Then
            Select Case Hpt
                Case 1
                    tmpStore = fclsMain.StoresList(xT).HardPoint1
                Case 2
                    tmpStore = fclsMain.StoresList(xT).HardPoint2
                Case 3
                    tmpStore = fclsMain.StoresList(xT).HardPoint3
                Case 4
                    tmpStore = fclsMain.StoresList(xT).HardPoint4
                Case 5
                    tmpStore = fclsMain.StoresList(xT).HardPoint5
                Case 6
                    tmpStore = fclsMain.StoresList(xT).HardPoint6
                Case 7
                    tmpStore = fclsMain.StoresList(xT).HardPoint7
                Case 8
                    tmpStore = fclsMain.StoresList(xT).HardPoint8
                Case 9
                    tmpStore = fclsMain.StoresList(xT).HardPoint9
            End Select
        End If

        'Highlight IFn
        If Amount = 0 Then
            dgvLoadOut(ActiveHpt + 1, ActiveRow).Value = "X"
        Else
            ' Writes the requested count into the grid cell for the hardpoint that was active
            ' before this call.
            Try
                ' The RowCount test skips writing into an empty grid; any other indexing exception
                ' is still caught and ignored.
                If dgvLoadOut.RowCount <> 0 Then
                    dgvLoadOut(ActiveHpt + 1, ActiveRow).Value = Amount.ToString
                End If
            Catch ex As Exception
            End Try
        End If

#Region " Get Pylons, Racks and Stories for Weapon and Rack "


        'Set Active Hardpoint
        ActiveHpt = Hpt

        'Get AC RackGroup
        Dim ACRackGroup As Int32 = GetAC_RackGroup(ActiveHpt)

        Dim RackID As Int32

        'Get highest possible amount to get default
        Dim SelID As Int32
        Dim DefaultWeaponName As String
        ' The best rack is chosen for the full requested count, using both the aircraft's rack
        ' group for this hardpoint and the weapon's rack group.
        If Amount >= 1 Then
            'Get Best Rack for highest amount
            RackID = FindBestRackIDByPlaneAndWeapon(ACRackGroup, RackGroup, Amount)

            ' A result of -1 means no rack fits, so the rack stays 0 and its label stays empty.
            If RackID = -1 Then
                SelID = 0
                DefaultWeaponName = ""
            Else
                ' The rack table entry's CTid is converted to a weapon number by
                ' fclsMain.GetWpnNrFromCT, and that weapon number is what is stored and shown as
                ' the rack.
                SelID = fclsMain.GetWpnNrFromCT(fclsMain.RackObjectTable(RackID).CTid)
                DefaultWeaponName = L.FixName(fclsMain.WeaponDataEntries(SelID).Name)
            End If
        Else
            ' This branch only sets the same empty defaults as a failed rack lookup.
            SelID = 0
            DefaultWeaponName = ""
        End If

        'Get Rack for lowest amount
        Dim RackID_Def As Int32
        ' The pylon search uses the chosen rack's own rack group. When no rack was found, SelID is
        ' 0 and the group comes from WeaponDataEntries(0).
        RackGroup = fclsMain.WeaponDataEntries(SelID).Rackgroup

        'Get Pylon for Default Amount
        RackID_Def = FindBestRackIDByPlaneAndWeapon(ACRackGroup, RackGroup, 1)

        Dim PylonID_Def As Int32
        Dim RackID_def_Name As String

        ' Any negative result from the pylon lookup clears the pylon. Otherwise the pylon weapon
        ' number and name are derived the same way as for the rack.
        If RackID_Def < 0 Then
            PylonID_Def = 0
            RackID_def_Name = ""
        Else
            ' The pylon is the best single-count carrier for the chosen rack, found by calling
            ' FindBestRackIDByPlaneAndWeapon with an amount of 1.
            PylonID_Def = fclsMain.GetWpnNrFromCT(fclsMain.RackObjectTable(RackID_Def).CTid)
            RackID_def_Name = L.FixName(fclsMain.WeaponDataEntries(PylonID_Def).Name)
        End If

        'Aim9x
        If fclsMain.Build > 13000 Then
            ' The overrides apply only to hardpoints 3, 4, 6 and 7; every other hardpoint keeps
            ' the racks and pylons computed above.
            If Hpt = 3 Or Hpt = 4 Or Hpt = 6 Or Hpt = 7 Then
                'Get Default
                If WpnID = 312 Then
                    ' Example: with Build above 13000, Hpt 3 and WpnID 312, SelID becomes 464 and
                    ' the rack label takes entry 464's name. The pylon found by the lookup above
                    ' is left as it is.
                    SelID = 464
                    DefaultWeaponName = L.FixName(fclsMain.WeaponDataEntries(SelID).Name)
                ElseIf WpnID = 322 Then
                    SelID = 465
                    DefaultWeaponName = L.FixName(fclsMain.WeaponDataEntries(SelID).Name)
                ElseIf SelID = 477 Then
                    SelID = 0
                    PylonID_Def = 469
                ElseIf WpnType = wpnTypes.pylon Then
                    PylonID_Def = 0
                    RackID_def_Name = ""
                Else
                    ' Every remaining weapon on these hardpoints gets the fixed pylon, and the
                    ' pylon label is rebuilt from that entry's name.
                    PylonID_Def = 469
                    RackID_def_Name = L.FixName(fclsMain.WeaponDataEntries(PylonID_Def).Name)
                End If

                ' This swap runs after the ElseIf chain and only changes the stored rack number.
                ' DefaultWeaponName is not refreshed, so the rack label keeps the earlier name.
                If SelID = 475 Then
                    SelID = 418
                End If
            End If
        Else
            ' Same chain as the newer-build branch, in the same order, with a different set of
            ' fixed numbers.
            If Hpt = 3 Or Hpt = 4 Or Hpt = 6 Or Hpt = 7 Then
                'Get Default
                If WpnID = 29 Then
                    SelID = 573
                    DefaultWeaponName = L.FixName(fclsMain.WeaponDataEntries(SelID).Name)
                ElseIf WpnID = 200 Then
                    SelID = 637
                    DefaultWeaponName = L.FixName(fclsMain.WeaponDataEntries(SelID).Name)
                ElseIf SelID = 146 Then
                    SelID = 0
                    PylonID_Def = 196
                ElseIf WpnType = wpnTypes.pylon Then
                    PylonID_Def = 0
                    RackID_def_Name = ""
                Else
                    PylonID_Def = 196
                    RackID_def_Name = L.FixName(fclsMain.WeaponDataEntries(PylonID_Def).Name)
                End If

                ' Same post-chain rack swap as the newer-build branch. It affects only the stored
                ' rack, not its label.
                If SelID = 183 Then
                    SelID = 409
                End If
            End If
        End If

#End Region

        Dim LoadoutPylon As String
        Dim LoadoutRack As String

        If PylonID_Def = 0 Then LoadoutPylon = "" Else LoadoutPylon = PylonID_Def
        If SelID = 0 Then LoadoutRack = "" Else LoadoutRack = SelID

        ' Only hardpoints 1 to 9 are written here; any other Hpt value leaves the labels and
        ' fclsMain.LoadoutTable untouched on the fill path.
        Select Case Hpt
            Case 1
                If Amount = 0 Then
                    lblWpn1.Text = ""
                    lblAmount1.Text = ""
                    lblPylon1.Text = ""
                    lblRack1.Text = ""
                    tltWpnID.SetToolTip(lblWpn1, Nothing)
                    fclsMain.LoadoutTable(1).WeaponID = 0
                    fclsMain.LoadoutTable(1).WeaponCount = Amount
                    fclsMain.LoadoutTable(1).Pylon = 0
                    fclsMain.LoadoutTable(1).Rack = 0
                    fclsMain.LoadoutTable(1).Type = 0
                Else
                    ' The pylon label shows the pylon name and the rack label shows the rack name,
                    ' so the label names are the reverse of the variables that feed them.
                    lblWpn1.Text = WpnName
                    ' The Int32 count is converted implicitly to label text, and the tooltip
                    ' likewise shows the weapon ID as text.
                    lblAmount1.Text = Amount
                    lblPylon1.Text = RackID_def_Name
                    lblRack1.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn1, WpnID)
                    fclsMain.LoadoutTable(1).WeaponID = WpnID
                    fclsMain.LoadoutTable(1).WeaponCount = Amount
                    fclsMain.LoadoutTable(1).Pylon = PylonID_Def
                    ' The table stores weapon numbers, not rack table indices, for both Pylon and
                    ' Rack. A value of 0 means none.
                    fclsMain.LoadoutTable(1).Rack = SelID
                    ' Type comes from the StoresList match, or 0 if the weapon was not found
                    ' there.
                    fclsMain.LoadoutTable(1).Type = WpnType
                End If

            ' The remaining cases repeat the hardpoint 1 logic for their own labels and table
            ' entries.
            Case 2
                If Amount = 0 Then
                    lblWpn2.Text = ""
                    lblAmount2.Text = ""
                    lblPylon2.Text = ""
                    lblRack2.Text = ""
                    tltWpnID.SetToolTip(lblWpn2, Nothing)
                    fclsMain.LoadoutTable(2).WeaponID = 0
                    fclsMain.LoadoutTable(2).WeaponCount = Amount
                    fclsMain.LoadoutTable(2).Pylon = 0
                    fclsMain.LoadoutTable(2).Rack = 0
                    fclsMain.LoadoutTable(2).Type = 0
                Else
                    lblWpn2.Text = WpnName
                    lblAmount2.Text = Amount
                    lblPylon2.Text = RackID_def_Name
                    lblRack2.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn2, WpnID)
                    fclsMain.LoadoutTable(2).WeaponID = WpnID
                    fclsMain.LoadoutTable(2).WeaponCount = Amount
                    fclsMain.LoadoutTable(2).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(2).Rack = SelID
                    fclsMain.LoadoutTable(2).Type = WpnType
                End If

            Case 3
                If Amount = 0 Then
                    lblWpn3.Text = ""
                    lblAmount3.Text = ""
                    lblPylon3.Text = ""
                    lblRack3.Text = ""
                    tltWpnID.SetToolTip(lblWpn3, Nothing)
                    fclsMain.LoadoutTable(3).WeaponID = 0
                    fclsMain.LoadoutTable(3).WeaponCount = Amount
                    fclsMain.LoadoutTable(3).Pylon = 0
                    fclsMain.LoadoutTable(3).Rack = 0
                    fclsMain.LoadoutTable(3).Type = 0
                Else
                    lblWpn3.Text = WpnName
                    lblAmount3.Text = Amount
                    lblPylon3.Text = RackID_def_Name
                    lblRack3.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn3, WpnID)
                    fclsMain.LoadoutTable(3).WeaponID = WpnID
                    fclsMain.LoadoutTable(3).WeaponCount = Amount
                    fclsMain.LoadoutTable(3).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(3).Rack = SelID
                    fclsMain.LoadoutTable(3).Type = WpnType
                End If

            Case 4
                If Amount = 0 Then
                    lblWpn4.Text = ""
                    lblAmount4.Text = ""
                    lblPylon4.Text = ""
                    lblRack4.Text = ""
                    tltWpnID.SetToolTip(lblWpn4, Nothing)
                    fclsMain.LoadoutTable(4).WeaponID = 0
                    fclsMain.LoadoutTable(4).WeaponCount = Amount
                    fclsMain.LoadoutTable(4).Pylon = 0
                    fclsMain.LoadoutTable(4).Rack = 0
                    fclsMain.LoadoutTable(4).Type = 0
                Else
                    lblWpn4.Text = WpnName
                    lblAmount4.Text = Amount
                    lblPylon4.Text = RackID_def_Name
                    lblRack4.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn4, WpnID)
                    fclsMain.LoadoutTable(4).WeaponID = WpnID
                    fclsMain.LoadoutTable(4).WeaponCount = Amount
                    fclsMain.LoadoutTable(4).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(4).Rack = SelID
                    fclsMain.LoadoutTable(4).Type = WpnType
                End If

            Case 5
                If Amount = 0 Then
                    lblWpn5.Text = ""
                    lblAmount5.Text = ""
                    lblPylon5.Text = ""
                    lblRack5.Text = ""
                    tltWpnID.SetToolTip(lblWpn5, Nothing)
                    fclsMain.LoadoutTable(5).WeaponID = 0
                    fclsMain.LoadoutTable(5).WeaponCount = Amount
                    fclsMain.LoadoutTable(5).Pylon = 0
                    fclsMain.LoadoutTable(5).Rack = 0
                    fclsMain.LoadoutTable(5).Type = 0
                Else
                    lblWpn5.Text = WpnName
                    lblAmount5.Text = Amount
                    lblPylon5.Text = RackID_def_Name
                    lblRack5.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn5, WpnID)
                    fclsMain.LoadoutTable(5).WeaponID = WpnID
                    fclsMain.LoadoutTable(5).WeaponCount = Amount
                    fclsMain.LoadoutTable(5).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(5).Rack = SelID
                    fclsMain.LoadoutTable(5).Type = WpnType
                End If

            Case 6
                If Amount = 0 Then
                    lblWpn6.Text = ""
                    lblAmount6.Text = ""
                    lblPylon6.Text = ""
                    lblRack6.Text = ""
                    tltWpnID.SetToolTip(lblWpn6, Nothing)
                    fclsMain.LoadoutTable(6).WeaponID = 0
                    fclsMain.LoadoutTable(6).WeaponCount = Amount
                    fclsMain.LoadoutTable(6).Pylon = 0
                    fclsMain.LoadoutTable(6).Rack = 0
                    fclsMain.LoadoutTable(6).Type = 0
                Else
                    lblWpn6.Text = WpnName
                    lblAmount6.Text = Amount
                    lblPylon6.Text = RackID_def_Name
                    lblRack6.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn6, WpnID)
                    fclsMain.LoadoutTable(6).WeaponID = WpnID
                    fclsMain.LoadoutTable(6).WeaponCount = Amount
                    fclsMain.LoadoutTable(6).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(6).Rack = SelID
                    fclsMain.LoadoutTable(6).Type = WpnType
                End If

            Case 7
                If Amount = 0 Then
                    lblWpn7.Text = ""
                    lblAmount7.Text = ""
                    lblPylon7.Text = ""
                    lblRack7.Text = ""
                    tltWpnID.SetToolTip(lblWpn7, Nothing)
                    fclsMain.LoadoutTable(7).WeaponID = 0
                    fclsMain.LoadoutTable(7).WeaponCount = Amount
                    fclsMain.LoadoutTable(7).Pylon = 0
                    fclsMain.LoadoutTable(7).Rack = 0
                    fclsMain.LoadoutTable(7).Type = 0
                Else
                    lblWpn7.Text = WpnName
                    lblAmount7.Text = Amount
                    lblPylon7.Text = RackID_def_Name
                    lblRack7.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn7, WpnID)
                    fclsMain.LoadoutTable(7).WeaponID = WpnID
                    fclsMain.LoadoutTable(7).WeaponCount = Amount
                    fclsMain.LoadoutTable(7).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(7).Rack = SelID
                    fclsMain.LoadoutTable(7).Type = WpnType
                End If

            Case 8
                If Amount = 0 Then
                    lblWpn8.Text = ""
                    lblAmount8.Text = ""
                    lblPylon8.Text = ""
                    lblRack8.Text = ""
                    tltWpnID.SetToolTip(lblWpn8, Nothing)
                    fclsMain.LoadoutTable(8).WeaponID = 0
                    fclsMain.LoadoutTable(8).WeaponCount = Amount
                    fclsMain.LoadoutTable(8).Pylon = 0
                    fclsMain.LoadoutTable(8).Rack = 0
                    fclsMain.LoadoutTable(8).Type = 0
                Else
                    lblWpn8.Text = WpnName
                    lblAmount8.Text = Amount
                    lblPylon8.Text = RackID_def_Name
                    lblRack8.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn8, WpnID)
                    fclsMain.LoadoutTable(8).WeaponID = WpnID
                    fclsMain.LoadoutTable(8).WeaponCount = Amount
                    fclsMain.LoadoutTable(8).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(8).Rack = SelID
                    fclsMain.LoadoutTable(8).Type = WpnType
                End If

            ' Hardpoint 9 is the last slot with form labels, matching the nine HardPoint fields
            ' read from StoresList.
            Case 9
                If Amount = 0 Then
                    lblWpn9.Text = ""
                    lblAmount9.Text = ""
                    lblPylon9.Text = ""
                    lblRack9.Text = ""
                    tltWpnID.SetToolTip(lblWpn9, Nothing)
                    fclsMain.LoadoutTable(9).WeaponID = 0
                    fclsMain.LoadoutTable(9).WeaponCount = Amount
                    fclsMain.LoadoutTable(9).Pylon = 0
                    fclsMain.LoadoutTable(9).Rack = 0
                    fclsMain.LoadoutTable(9).Type = 0
                Else
                    lblWpn9.Text = WpnName
                    lblAmount9.Text = Amount
                    lblPylon9.Text = RackID_def_Name
                    lblRack9.Text = DefaultWeaponName
                    tltWpnID.SetToolTip(lblWpn9, WpnID)
                    fclsMain.LoadoutTable(9).WeaponID = WpnID
                    fclsMain.LoadoutTable(9).WeaponCount = Amount
                    fclsMain.LoadoutTable(9).Pylon = PylonID_Def
                    fclsMain.LoadoutTable(9).Rack = SelID
                    fclsMain.LoadoutTable(9).Type = WpnType
                End If
        End Select

        ' The fill path runs the same recalculation as the clear path, with CheckForTgp and
        ' CheckForHts added between TallyStores and WeightsDragsFuel. The table entry has already
        ' been written by this point.
        TallyStores()
        CheckForTgp()
        CheckForHts()
        WeightsDragsFuel()
        FillLabels()

    End Sub

#End Region

#End Region

End Class
