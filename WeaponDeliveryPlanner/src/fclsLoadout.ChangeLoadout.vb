' Handles clicks on the loadout grid. A click on a hardpoint cell looks up the weapon and mission
' index for that row and picks a quantity for the hardpoint. FillLoadout writes that quantity, and
' other rows' filled cells in that column are marked "X". The grid is then recolored and the
' tallies, weights and labels refreshed. Form-level fields ActiveRow, ActiveHpt, ActiveCell,
' DispRow and OldRow carry the selection between clicks, and OldRow is what lets repeated clicks
' on the same row cycle the quantity.
Imports DorveTo

Partial Public Class fclsLoadout
    Inherits System.Windows.Forms.Form

#Region "Variable declarations"

#End Region

#Region "Loadout"
    ''' <summary>
    ''' Scans the first L.MAX_WEAPONS_IN_LIST entries of the hardpoint's weapon list and returns the
    ''' Quantity paired with the first matching WeaponID. It returns 0 when WpnID is 0 or no entry
    ''' matches.
    ''' </summary>
    Private Function GetMaxOcc(ByRef HptID As Integer, ByVal WpnID As Integer) As Integer
        If WpnID = 0 Then Return 0
        Dim I As Integer
        Dim TestWpnID As Integer

        For I = 0 To L.MAX_WEAPONS_IN_LIST - 1
            TestWpnID = fclsMain.WeaponListDataTable(HptID).WeaponID(I)
            If WpnID = TestWpnID Then Return fclsMain.WeaponListDataTable(HptID).Quantity(I)
        Next I
        Return 0
    End Function

    Private Sub dgvLoadOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvLoadOut.Click
        Dim ColumnIndex As Integer
        Dim RowIndex As Integer

        ' Saves the scroll position so ChangeLoadout can restore it after the grid is repainted.
        DispRow = dgvLoadOut.FirstDisplayedScrollingRowIndex
        RowIndex = dgvLoadOut.CurrentCell.RowIndex
        ' Subtracting one turns a grid column into a hardpoint number; clicking column 3 gives
        ' hardpoint 2. Clicks on column 0 or 1 give zero or less and are ignored.
        ColumnIndex = dgvLoadOut.CurrentCell.ColumnIndex - 1
        If ColumnIndex <= 0 Then Exit Sub

        ActiveRow = RowIndex
        ActiveHpt = ColumnIndex
        With ActiveCell
            ' ActiveCell keeps the grid column, not the hardpoint number.
            .X = ColumnIndex + 1
            .Y = RowIndex
        End With

        If Not dgvLoadOut.CurrentCell.Value = Nothing Then
            'Needed this statement in VS2005 but not in VS2010.  In VSS 2005 clicking
            'on some empty cells that should not be active would call ChangeLoadout
            ChangeLoadout(RowIndex, ColumnIndex)
        End If
        dgvLoadOut.Focus()
    End Sub

    Private Sub ChangeLoadout(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer)
        Dim Quantity As Integer
        Dim WpnCount As Integer
        Dim Occ As Integer
        Dim MsnID As Integer
        Dim WpnID As Integer
        Dim StrWpnName As String


        StrWpnName = dgvLoadOut.Item(0, RowIndex).Value
        WpnID = fclsMain.GetWpnIdName(StrWpnName)
        ' Column 12 holds the index into fclsMain.StoresList, where this row's per-hardpoint
        ' capacity is read.
        MsnID = dgvLoadOut.Item(12, RowIndex).Value
        'Make a check here to see if the user wants to overwrite a selection
        Select Case ActiveHpt
            ' Occ is the capacity of the active hardpoint for this stores entry; an ActiveHpt
            ' outside 1 to 9 leaves Occ at 0.
            Case 1
                Occ = fclsMain.StoresList(MsnID).HardPoint1
            Case 2
                Occ = fclsMain.StoresList(MsnID).HardPoint2
            Case 3
                Occ = fclsMain.StoresList(MsnID).HardPoint3
            Case 4
                Occ = fclsMain.StoresList(MsnID).HardPoint4
            Case 5
                Occ = fclsMain.StoresList(MsnID).HardPoint5
            Case 6
                Occ = fclsMain.StoresList(MsnID).HardPoint6
            Case 7
                Occ = fclsMain.StoresList(MsnID).HardPoint7
            Case 8
                Occ = fclsMain.StoresList(MsnID).HardPoint8
            Case 9
                Occ = fclsMain.StoresList(MsnID).HardPoint9
        End Select
        WpnCount = fclsMain.LoadoutTable(ActiveHpt).WeaponCount
        ' Repeated clicks on the same row cycle the count 1, 2, 3 and wrap to 0 once the count
        ' equals Occ or after 3. For example, with Occ 2 a count of 1 becomes 2, and the next
        ' click becomes 0. A click on a different row always starts at 1, and a count above 3
        ' gives 0.
        If OldRow = ActiveRow Then
            Select Case WpnCount
                Case 0
                    Quantity = 1
                Case 1
                    If Occ = WpnCount Then
                        Quantity = 0
                    Else
                        Quantity = 2
                    End If
                Case 2
                    If Occ = WpnCount Then
                        Quantity = 0
                    Else
                        Quantity = 3
                    End If
                Case 3
                    Quantity = 0
            End Select
        Else
            Quantity = 1
        End If
        ' A quantity above capacity falls back to 1, so with Occ 0 the result is still 1.
        If Quantity > Occ Then
            Quantity = 1
        End If

        FillLoadout(WpnID, Quantity, ColumnIndex)

        ' MsnID is reused here as a row index. Every other row with a non-empty cell in this
        ' hardpoint's column is set to "X", which SetColor then paints blue.
        For MsnID = 0 To dgvLoadOut.Rows.Count - 1
            If MsnID <> RowIndex Then
                If dgvLoadOut.Item(ColumnIndex + 1, MsnID).Value = "" Then Continue For
                dgvLoadOut.Item(ColumnIndex + 1, MsnID).Value = "X"
            End If
        Next

        ' SetColor runs first so the grid shows the new markings; the tally, weight and label
        ' updates follow in that order.
        SetColor(RowIndex, ColumnIndex)
        TallyStores()
        WeightsDragsFuel()
        FillLabels()

        ' Assigning the saved scroll row can throw, for example when no row was visible; the error
        ' is ignored.
        Try
            dgvLoadOut.FirstDisplayedScrollingRowIndex = DispRow
        Catch ex As Exception
            'Oops, no row was visible.
        End Try
        ' Recorded last so the next click can tell whether it hit the same row.
        OldRow = ActiveRow
    End Sub

    Private Sub SetColor(ByVal SelRow As Integer, ByVal SelColumn As Integer)
        Dim BlueStyle As DataGridViewCellStyle
        Dim GreenStyle As DataGridViewCellStyle
        Dim WhiteStyle As DataGridViewCellStyle
        Dim strTestValue As String
        Dim NumCol As Integer
        Dim NumRow As Integer
        Dim I As Integer
        Dim J As Integer

        'To prevent slow, jerky paint of highlighted cells in loadout
        'control we turn off the visible property.  We turn it back on later.
        dgvLoadOut.Visible = False
        NumCol = dgvLoadOut.Columns.Count
        NumRow = dgvLoadOut.Rows.Count
        WhiteStyle = New DataGridViewCellStyle
        With WhiteStyle
            .BackColor = Color.White
        End With

        BlueStyle = New DataGridViewCellStyle
        With BlueStyle
            .BackColor = Color.LightBlue
        End With

        GreenStyle = New DataGridViewCellStyle
        With GreenStyle
            .BackColor = Color.LightGreen
        End With

        ' Columns 2 through NumCol-3 are colored by their text: "X" gives blue, a number gives
        ' green, anything else gives white.
        For I = 2 To NumCol - 3
            For J = 0 To NumRow - 1
                dgvLoadOut.Rows(J).Cells(I).Selected = True   'This turns the third click off
                'Col 0 = Weapon name
                'Col 1 = Tot Cnt
                'Last 2 columns = Tot Wt, Wt to 9900ET
                'Last column, 12, is the mission index.
                strTestValue = dgvLoadOut.Rows(J).Cells(I).Value
                If strTestValue = "X" Then
                    dgvLoadOut.Rows(J).Cells(I).Style = BlueStyle
                ElseIf IsNumeric(strTestValue) Then
                    dgvLoadOut.Rows(J).Cells(I).Style = GreenStyle
                Else
                    dgvLoadOut.Rows(J).Cells(I).Style = WhiteStyle
                End If
            Next
        Next

        ' Zero coordinates are raised to 1.
        If ActiveCell.X = 0 Then ActiveCell.X = 1
        If ActiveCell.Y = 0 Then ActiveCell.Y = 1
        If dgvLoadOut.Rows.Count >= 1 Then
            Try
                ' Moving the current cell back to the clicked cell scrolls it into view. The
                ' selection color is then matched to the cell's category, and any error is
                ' ignored.
                dgvLoadOut.CurrentCell = dgvLoadOut.Item(SelColumn + 1, SelRow)
                'The line above shows the current cell top of display stuff
                strTestValue = dgvLoadOut.CurrentCell.Value
                If strTestValue = "X" Then
                    Me.dgvLoadOut.DefaultCellStyle.SelectionBackColor = Color.LightBlue
                ElseIf IsNumeric(strTestValue) Then
                    Me.dgvLoadOut.DefaultCellStyle.SelectionBackColor = Color.LightGreen
                Else
                    Me.dgvLoadOut.DefaultCellStyle.SelectionBackColor = Color.White
                End If
            Catch ex As Exception
            End Try
        End If

        'Resume paint with turning Visible back on
        dgvLoadOut.Visible = True

    End Sub

#End Region

End Class
