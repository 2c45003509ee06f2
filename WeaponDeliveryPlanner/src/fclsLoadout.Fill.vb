' Keeps the loadout form's shared tables and its controls in step. FillLoadout copies the selected
' aircraft's weapons from the selected flight into fclsMain.LoadoutTable, and FillStores builds
' fclsMain.StoresList from each weapon entry that CanBeLoaded accepts, with a capacity for each of
' hardpoints 1 to 9. FillDataGridView then merges both into grid rows filtered by cboType, so
' FillStores has to run before it for the grid to show current stores. User actions such as
' toggling a check box or clearing the loadout call WeightsDragsFuel before FillLabels, and
' clearing also rebuilds the grid. Both tables are reached through fclsMain rather than held by
' this form, and LoadoutTable entries 1 to 9 line up with hardpoints 1 to 9.
Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FillLabels computes nothing itself and only copies the stored weight, fuel and drag totals,
    ''' so the recalculation runs first and the labels then pick up its results.
    ''' </summary>
    Private Sub chbTgp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTgp.CheckedChanged

        'rebuild loadout with or without targeting pod
        Call WeightsDragsFuel()
        Call FillLabels()

    End Sub

    ''' <summary>
    ''' Same recalculation and label refresh as the targeting pod box. The grid is not rebuilt here
    ''' because LoadoutTable is left unchanged.
    ''' </summary>
    Private Sub chbHTS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbHTS.CheckedChanged

        Call WeightsDragsFuel()
        Call FillLabels()

    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'empty loadout
        Dim Index As Integer

        ' Walks every slot, entry 0 included, and zeroes weapon, count, pylon and rack.
        For Index = 0 To fclsMain.LoadoutTable.Length - 1
            fclsMain.LoadoutTable(Index).WeaponID = 0
            fclsMain.LoadoutTable(Index).WeaponCount = 0
            fclsMain.LoadoutTable(Index).Pylon = 0
            fclsMain.LoadoutTable(Index).Rack = 0
            ' The three-argument FillLoadout overload gets the slot's new zero values, so each
            ' slot is passed on individually as it is emptied.
            Call FillLoadout(fclsMain.LoadoutTable(Index).WeaponID, fclsMain.LoadoutTable(Index).WeaponCount, Index)
        Next Index

        ' Refreshing after the loop, once all slots are empty, matters for the grid. Every
        ' WeaponID is now 0, so each capacity cell shows "X" or "" and the mounted-only filter
        ' finds no store.
        Call WeightsDragsFuel()
        Call FillLabels()
        Call FillDataGridView()

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Call CloseForm()

    End Sub

    ''' <summary>
    ''' The four seat buttons all call SetSeat without an argument.
    ''' </summary>
    Private Sub rbnLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnLead.Click

        Call SetSeat()

    End Sub

    Private Sub rbnWingman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnWingman.Click

        Call SetSeat()

    End Sub

    Private Sub rbnElemLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnElemLead.Click

        Call SetSeat()

    End Sub

    Private Sub rbnElemWingman_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnElemWingman.Click

        Call SetSeat()

    End Sub

    ''' <summary>
    ''' Copies one aircraft's weapon IDs and counts, slot by slot, from the selected flight into
    ''' LoadoutTable. It reads one slot per LoadoutTable entry, so each flight loadout must hold at
    ''' least that many entries.
    ''' </summary>
    Private Sub FillLoadout()

        'this routine transfers the loadout data from the selected flight into the loadout array
        Dim WpnCount As Integer
        Dim WpnID As Integer
        Dim Index As Integer

        For Index = 0 To fclsMain.LoadoutTable.Length - 1
            ' SelAcft counts from 1 while the flight's loadout array counts from 0. For example,
            ' SelAcft = 3 reads loadout(2).
            If SelAcft = 1 Then
                WpnID = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(0).WeaponID(Index)
                WpnCount = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(0).WeaponCount(Index)
            ElseIf SelAcft = 2 Then
                WpnID = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(1).WeaponID(Index)
                WpnCount = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(1).WeaponCount(Index)
            ElseIf SelAcft = 3 Then
                WpnID = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(2).WeaponID(Index)
                WpnCount = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(2).WeaponCount(Index)
            ElseIf SelAcft = 4 Then
                WpnID = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(3).WeaponID(Index)
                WpnCount = fclsMain.FlightTable(fclsMain.SelFlightNr).loadout(3).WeaponCount(Index)
            End If
            ' If SelAcft is not 1 to 4, no branch runs. WpnID and WpnCount then keep the previous
            ' pass's values, or zero on the first pass, and those values are written into the
            ' slot.
            fclsMain.LoadoutTable(Index).WeaponID = WpnID
            fclsMain.LoadoutTable(Index).WeaponCount = WpnCount
            ' Entry 0 is stored in the table but not handed to the three-argument FillLoadout.
            ' Only entries 1 and up, which match the hardpoint columns, are passed on.
            If Index > 0 Then
                Call FillLoadout(WpnID, WpnCount, Index)
            End If
        Next Index

    End Sub

    ' HardPoint1-9 = how many munitions of a specific type fit in the selected hardpoint

    Private Sub FillStores()

        ' Rebuilds StoresList in two passes: first the IDs of loadable weapons are gathered, then
        ' their data and per-hardpoint capacities are copied in.
        Dim WCanBeLoaded As Boolean
        Dim Index As Integer
        ' Holds up to 501 loadable IDs, indexes 0 to 500.
        Dim WList(500) As Integer
        Dim AC5Index As Integer

        'fill stores list with all loadable items
        Index = 1
        AC5Index = 0

        'wipe stores list
        Array.Clear(fclsMain.StoresList, 0, L.MAX_WEAPONS_IN_LIST)

        ' Scans entries 1 up to Length - 2. Entry 0 and the last entry are never tested, because
        ' the loop stops as soon as Index reaches Length - 1.
        Do Until Index = fclsMain.WeaponDataEntries.Length - 1
            WCanBeLoaded = CanBeLoaded(Index)
            If WCanBeLoaded = True Then
                ' Packs the accepted IDs to the front. For example, if only entries 3 and 7 pass,
                ' WList becomes {3, 7} and AC5Index ends at 2.
                WList(AC5Index) = Index
                AC5Index = AC5Index + 1
            End If
            Index = Index + 1
        Loop
        Index = 0
        ' Fills StoresList(0) to StoresList(AC5Index - 1) in scan order. Entries past that stay as
        ' Array.Clear left them.
        Do Until Index = AC5Index
            fclsMain.StoresList(Index).ID = WList(Index)
            fclsMain.StoresList(Index).Name = fclsMain.WeaponDataEntries(WList(Index)).Name
            fclsMain.StoresList(Index).Type = fclsMain.WeaponDataEntries(WList(Index)).DamageType
            fclsMain.StoresList(Index).Weight = fclsMain.WeaponDataEntries(WList(Index)).Weight
            fclsMain.StoresList(Index).DragFactor = fclsMain.WeaponDataEntries(WList(Index)).DragIndex
            ' FillDataGridView treats a capacity of 0 as "cannot be mounted on this hardpoint" and
            ' shows any other value as mountable.
            fclsMain.StoresList(Index).HardPoint1 = GetMaxOcc(fclsMain.Hardpoint.Hpt_1, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint2 = GetMaxOcc(fclsMain.Hardpoint.Hpt_2, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint3 = GetMaxOcc(fclsMain.Hardpoint.Hpt_3, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint4 = GetMaxOcc(fclsMain.Hardpoint.Hpt_4, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint5 = GetMaxOcc(fclsMain.Hardpoint.Hpt_5, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint6 = GetMaxOcc(fclsMain.Hardpoint.Hpt_6, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint7 = GetMaxOcc(fclsMain.Hardpoint.Hpt_7, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint8 = GetMaxOcc(fclsMain.Hardpoint.Hpt_8, (WList(Index)))
            fclsMain.StoresList(Index).HardPoint9 = GetMaxOcc(fclsMain.Hardpoint.Hpt_9, (WList(Index)))
            Index = Index + 1
        Loop

    End Sub

    ''' <summary>
    ''' Rebuilds the loadout grid with one row per store. Columns 2 to 10 describe hardpoints 1 to 9
    ''' against the current LoadoutTable, and the cboType selection decides which stores become
    ''' rows.
    ''' </summary>
    Private Sub FillDataGridView()

        Dim WpnAmount1 As String
        Dim WpnAmount2 As String
        Dim WpnAmount3 As String
        Dim WpnAmount4 As String
        Dim WpnAmount5 As String
        Dim WpnAmount6 As String
        Dim WpnAmount7 As String
        Dim WpnAmount8 As String
        Dim WpnAmount9 As String
        Dim WpnName As String
        Dim Index As Integer

        ' The wait cursor stays up for the whole rebuild, since GetMaxOcc capacities are read for
        ' every store and the mounted-only mode rescans the grid for every row.
        Me.Cursor = Cursors.WaitCursor

        'empty the datagridview
        dgvLoadOut.Rows.Clear()

        ' Walks the whole StoresList, including the cleared slots past the last loadable weapon.
        For Index = 0 To fclsMain.StoresList.Length() - 1

            WpnName = L.FixName(New String(fclsMain.StoresList(Index).Name))
            ' Stores whose fixed-up name is empty produce no row.
            If WpnName = "" Then Continue For

            ' Each hardpoint cell is "" if the store cannot go there, the loaded count if that
            ' hardpoint already carries this store, and "X" otherwise. For example, with
            ' HardPoint1 = 2 and LoadoutTable(1) holding this ID with count 2, the cell reads "2";
            ' with another ID loaded there, it reads "X".
            If fclsMain.StoresList(Index).HardPoint1 = 0 Then
                WpnAmount1 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(1).WeaponID Then
                WpnAmount1 = fclsMain.LoadoutTable(1).WeaponCount
            Else
                WpnAmount1 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint2 = 0 Then
                WpnAmount2 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(2).WeaponID Then
                WpnAmount2 = fclsMain.LoadoutTable(2).WeaponCount
            Else
                WpnAmount2 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint3 = 0 Then
                WpnAmount3 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(3).WeaponID Then
                WpnAmount3 = fclsMain.LoadoutTable(3).WeaponCount
            Else
                WpnAmount3 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint4 = 0 Then
                WpnAmount4 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(4).WeaponID Then
                WpnAmount4 = fclsMain.LoadoutTable(4).WeaponCount
            Else
                WpnAmount4 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint5 = 0 Then
                WpnAmount5 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(5).WeaponID Then
                WpnAmount5 = fclsMain.LoadoutTable(5).WeaponCount
            Else
                WpnAmount5 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint6 = 0 Then
                WpnAmount6 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(6).WeaponID Then
                WpnAmount6 = fclsMain.LoadoutTable(6).WeaponCount
            Else
                WpnAmount6 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint7 = 0 Then
                WpnAmount7 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(7).WeaponID Then
                WpnAmount7 = fclsMain.LoadoutTable(7).WeaponCount
            Else
                WpnAmount7 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint8 = 0 Then
                WpnAmount8 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(8).WeaponID Then
                WpnAmount8 = fclsMain.LoadoutTable(8).WeaponCount
            Else
                WpnAmount8 = "X"
            End If

            If fclsMain.StoresList(Index).HardPoint9 = 0 Then
                WpnAmount9 = ""
            ElseIf fclsMain.StoresList(Index).ID = fclsMain.LoadoutTable(9).WeaponID Then
                WpnAmount9 = fclsMain.LoadoutTable(9).WeaponCount
            Else
                WpnAmount9 = "X"
            End If

            ' Filter modes: 0 shows mounted stores only, 1 shows type 5 only, 2 shows types 0 to
            ' 10 except type 5, 3 shows types 0 and 10, and 4 shows everything. Any other
            ' SelectedIndex adds no rows.
            If cboType.SelectedIndex = 0 Then

                'show only weapons that are mounted
                Dim MatchFound As Boolean
                Dim Index3 As Integer

                MatchFound = False

                ' The search covers entries 0 to 9, so a weapon held only in entry 0 also counts
                ' as mounted, even though entry 0 has no hardpoint column.
                For Index3 = 0 To 9
                    Dim WpnID As Integer
                    Dim LoadoutID As Integer

                    WpnID = fclsMain.StoresList(Index).ID
                    LoadoutID = fclsMain.LoadoutTable(Index3).WeaponID
                    If WpnID = LoadoutID Then
                        MatchFound = True
                        Exit For
                    End If
                Next Index3

                If MatchFound = False Then Continue For

                'if this weapon is already listed, don't add it twice
                Dim RowFound As Boolean

                RowFound = False

                ' Duplicates are detected by the ID in column 11. The empty-grid branch adds the
                ' first row without scanning.
                If dgvLoadOut.Rows.Count > 0 Then
                    Dim Index2 As Integer
                    Dim WpnID As Integer

                    For Index2 = 0 To dgvLoadOut.Rows.Count - 1

                        ' The cell holds the ID as a string, and assigning it to an Integer
                        ' converts it back for the comparison.
                        WpnID = dgvLoadOut.Item(11, Index2).Value
                        If fclsMain.StoresList(Index).ID = WpnID Then
                            RowFound = True
                            Exit For
                        End If

                    Next Index2

                    If RowFound = False Then
                        ' Row layout: column 0 holds the name, column 1 stays blank, columns 2 to
                        ' 10 hold hardpoints 1 to 9, column 11 holds the weapon ID and column 12
                        ' holds the StoresList index.
                        Dim row As String() = New String() {WpnName, "", WpnAmount1, WpnAmount2, WpnAmount3, WpnAmount4, WpnAmount5, WpnAmount6, WpnAmount7, WpnAmount8, WpnAmount9, CStr(fclsMain.StoresList(Index).ID), CStr(Index)}
                        dgvLoadOut.Rows.Add(row)
                    End If

                Else
                    Dim row As String() = New String() {WpnName, "", WpnAmount1, WpnAmount2, WpnAmount3, WpnAmount4, WpnAmount5, WpnAmount6, WpnAmount7, WpnAmount8, WpnAmount9, CStr(fclsMain.StoresList(Index).ID), CStr(Index)}
                    dgvLoadOut.Rows.Add(row)
                End If

            ElseIf cboType.SelectedIndex = 1 Then
                If fclsMain.StoresList(Index).Type = 5 Then
                    Dim row As String() = New String() {WpnName, "", WpnAmount1, WpnAmount2, WpnAmount3, WpnAmount4, WpnAmount5, WpnAmount6, WpnAmount7, WpnAmount8, WpnAmount9, CStr(fclsMain.StoresList(Index).ID), CStr(Index)}
                    dgvLoadOut.Rows.Add(row)
                End If
            ElseIf cboType.SelectedIndex = 2 Then
                ' This list is every type from 0 to 10 except 5, so it is the complement of mode 1
                ' within that range.
                If fclsMain.StoresList(Index).Type = 0 Or fclsMain.StoresList(Index).Type = 1 Or fclsMain.StoresList(Index).Type = 2 Or fclsMain.StoresList(Index).Type = 3 Or fclsMain.StoresList(Index).Type = 4 _
                        Or fclsMain.StoresList(Index).Type = 6 Or fclsMain.StoresList(Index).Type = 7 Or fclsMain.StoresList(Index).Type = 8 Or fclsMain.StoresList(Index).Type = 9 Or fclsMain.StoresList(Index).Type = 10 Then
                    'exclude drop tanks,then exclude wing tanks and CFT
                    If fclsMain.StoresList(Index).ID = 29 Or fclsMain.StoresList(Index).ID = 72 Or fclsMain.StoresList(Index).ID = 84 Or fclsMain.StoresList(Index).ID = 200 Then Continue For
                    Dim row As String() = New String() {WpnName, "", WpnAmount1, WpnAmount2, WpnAmount3, WpnAmount4, WpnAmount5, WpnAmount6, WpnAmount7, WpnAmount8, WpnAmount9, CStr(fclsMain.StoresList(Index).ID), CStr(Index)}
                    dgvLoadOut.Rows.Add(row)
                End If
            ElseIf cboType.SelectedIndex = 3 Then
                ' Only types 0 and 10 pass here, and two further IDs are dropped below.
                If fclsMain.StoresList(Index).Type = 0 Or fclsMain.StoresList(Index).Type = 10 Then
                    'exclude wing tanks and CFT
                    If fclsMain.StoresList(Index).ID = 70 Or fclsMain.StoresList(Index).ID = 228 Then Continue For
                    Dim row As String() = New String() {WpnName, "", WpnAmount1, WpnAmount2, WpnAmount3, WpnAmount4, WpnAmount5, WpnAmount6, WpnAmount7, WpnAmount8, WpnAmount9, CStr(fclsMain.StoresList(Index).ID), CStr(Index)}
                    dgvLoadOut.Rows.Add(row)
                End If
            ElseIf cboType.SelectedIndex = 4 Then
                ' No type filter is applied in this mode, so every named store gets a row.
                Dim row As String() = New String() {WpnName, "", WpnAmount1, WpnAmount2, WpnAmount3, WpnAmount4, WpnAmount5, WpnAmount6, WpnAmount7, WpnAmount8, WpnAmount9, CStr(fclsMain.StoresList(Index).ID), CStr(Index)}
                dgvLoadOut.Rows.Add(row)
            End If

        Next Index

        'use Column0 to sort them
        dgvLoadOut.Columns("Column0").SortMode = DataGridViewColumnSortMode.Programmatic
        ' The column's sort mode is switched to Programmatic before the call so that Sort can
        ' order the rows by name, ascending.
        Dim NewColumn As DataGridViewColumn = dgvLoadOut.Columns("Column0")
        dgvLoadOut.Sort(NewColumn, System.ComponentModel.ListSortDirection.Ascending)

        'indicate that no ammo type is selected for unloading
        ActiveRow = 0

        'color pylon background
        Call SetColor(1, 1)

        'check for duplicates
        Call TallyStores()

        ' The cursor is restored only after the sort, SetColor and TallyStores have all finished.
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Copies the form's current weight, fuel and drag figures into their labels without computing
    ''' any of them.
    ''' </summary>
    Private Sub FillLabels()

        lblEmptyW.Text = EmptyWeight
        lblMaxW.Text = MaxWeight
        lblFuelW.Text = TotalFuel
        lblLoadW.Text = LoadWeight
        lblGrossW.Text = GrossWeight
        lblDragVal.Text = TotalDrag

        ' Gross weight turns red only when it is strictly above the maximum. A gross weight equal
        ' to the maximum stays black.
        If GrossWeight > MaxWeight Then
            lblGrossW.ForeColor = Color.Red
        Else
            lblGrossW.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Shows one hardpoint's weapon name, count and ID tooltip. An Amount of 0 blanks that
    ''' hardpoint's name, count and tooltip instead.
    ''' </summary>
    Private Sub FillNames(ByVal WpnID As Integer, ByVal Amount As Integer, ByVal Hpt As Integer)

        Dim AcName As String

        ' The name is looked up before Amount is checked, so WpnID must be a valid
        ' WeaponDataEntries index even when the hardpoint is being cleared.
        AcName = L.FixName(New String(fclsMain.WeaponDataEntries(WpnID).Name))

        ' Only hardpoints 1 to 9 have labels. Any other Hpt value changes nothing.
        Select Case Hpt
            Case 1
                If Amount = 0 Then
                    lblWpn1.Text = ""
                    lblAmount1.Text = ""
                    tltWpnID.SetToolTip(lblWpn1, Nothing)
                Else
                    lblWpn1.Text = AcName
                    lblAmount1.Text = Amount
                    tltWpnID.SetToolTip(lblWpn1, WpnID)
                End If
            Case 2
                If Amount = 0 Then
                    lblWpn2.Text = ""
                    lblAmount2.Text = ""
                    tltWpnID.SetToolTip(lblWpn2, Nothing)
                Else
                    lblWpn2.Text = AcName
                    lblAmount2.Text = Amount
                    tltWpnID.SetToolTip(lblWpn2, WpnID)
                End If
            Case 3
                If Amount = 0 Then
                    lblWpn3.Text = ""
                    lblAmount3.Text = ""
                    tltWpnID.SetToolTip(lblWpn3, Nothing)
                Else
                    lblWpn3.Text = AcName
                    lblAmount3.Text = Amount
                    tltWpnID.SetToolTip(lblWpn3, WpnID)
                End If
            Case 4
                If Amount = 0 Then
                    lblWpn4.Text = ""
                    lblAmount4.Text = ""
                    tltWpnID.SetToolTip(lblWpn4, Nothing)
                Else
                    lblWpn4.Text = AcName
                    lblAmount4.Text = Amount
                    tltWpnID.SetToolTip(lblWpn4, WpnID)
                End If
            Case 5
                If Amount = 0 Then
                    lblWpn5.Text = ""
                    lblAmount5.Text = ""
                    tltWpnID.SetToolTip(lblWpn5, Nothing)
                Else
                    lblWpn5.Text = AcName
                    lblAmount5.Text = Amount
                    tltWpnID.SetToolTip(lblWpn5, WpnID)
                End If
            Case 6
                If Amount = 0 Then
                    lblWpn6.Text = ""
                    lblAmount6.Text = ""
                    tltWpnID.SetToolTip(lblWpn6, Nothing)
                Else
                    lblWpn6.Text = AcName
                    lblAmount6.Text = Amount
                    tltWpnID.SetToolTip(lblWpn6, WpnID)
                End If
            Case 7
                If Amount = 0 Then
                    lblWpn7.Text = ""
                    lblAmount7.Text = ""
                    tltWpnID.SetToolTip(lblWpn7, Nothing)
                Else
                    lblWpn7.Text = AcName
                    lblAmount7.Text = Amount
                    tltWpnID.SetToolTip(lblWpn7, WpnID)
                End If
            Case 8
                If Amount = 0 Then
                    lblWpn8.Text = ""
                    lblAmount8.Text = ""
                    tltWpnID.SetToolTip(lblWpn8, Nothing)
                Else
                    lblWpn8.Text = AcName
                    lblAmount8.Text = Amount
                    tltWpnID.SetToolTip(lblWpn8, WpnID)
                End If
            Case 9
                If Amount = 0 Then
                    lblWpn9.Text = ""
                    lblAmount9.Text = ""
                    tltWpnID.SetToolTip(lblWpn9, Nothing)
                Else
                    lblWpn9.Text = AcName
                    lblAmount9.Text = Amount
                    tltWpnID.SetToolTip(lblWpn9, WpnID)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Blanks all nine hardpoints at once. Unlike FillNames, it also clears the pylon and rack
    ''' labels and every weapon tooltip.
    ''' </summary>
    Private Sub ClearLabels()

        lblWpn1.Text = ""
        lblWpn2.Text = ""
        lblWpn3.Text = ""
        lblWpn4.Text = ""
        lblWpn5.Text = ""
        lblWpn6.Text = ""
        lblWpn7.Text = ""
        lblWpn8.Text = ""
        lblWpn9.Text = ""

        lblAmount1.Text = ""
        lblAmount2.Text = ""
        lblAmount3.Text = ""
        lblAmount4.Text = ""
        lblAmount5.Text = ""
        lblAmount6.Text = ""
        lblAmount7.Text = ""
        lblAmount8.Text = ""
        lblAmount9.Text = ""

        lblPylon1.Text = ""
        lblPylon2.Text = ""
        lblPylon3.Text = ""
        lblPylon4.Text = ""
        lblPylon5.Text = ""
        lblPylon6.Text = ""
        lblPylon7.Text = ""
        lblPylon8.Text = ""
        lblPylon9.Text = ""

        lblRack1.Text = ""
        lblRack2.Text = ""
        lblRack3.Text = ""
        lblRack4.Text = ""
        lblRack5.Text = ""
        lblRack6.Text = ""
        lblRack7.Text = ""
        lblRack8.Text = ""
        lblRack9.Text = ""

        tltWpnID.SetToolTip(lblWpn1, Nothing)
        tltWpnID.SetToolTip(lblWpn2, Nothing)
        tltWpnID.SetToolTip(lblWpn3, Nothing)
        tltWpnID.SetToolTip(lblWpn4, Nothing)
        tltWpnID.SetToolTip(lblWpn5, Nothing)
        tltWpnID.SetToolTip(lblWpn6, Nothing)
        tltWpnID.SetToolTip(lblWpn7, Nothing)
        tltWpnID.SetToolTip(lblWpn8, Nothing)
        tltWpnID.SetToolTip(lblWpn9, Nothing)

    End Sub

End Class
