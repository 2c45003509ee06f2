' Handles fuel entry and formation selection for the waypoint rows of a data-card user control.
' The fuel boxes for waypoints 2 to 24 recalculate on each key release by passing the box text and
' waypoint number to CalculateFuel. The box whose number equals the selected flight's waypoint
' count also copies its text into AltnFuel. Boxes 23 and 24 also validate on leaving focus before
' recalculating. The formation boxes 1 to 20 each open a modal fclsFormation dialog, write the
' choice back on OK, and can apply it to every row through SetAllFormationsSame. All fuel handlers
' read fclsMain's mission flag, FlightTable and SelFlightNr.
Imports System.Convert

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region " Fuel Calculations "

    ''' <summary>
    ''' Validates the waypoint 23 fuel box when focus leaves it. Empty text is left alone and
    ''' non-numeric text is reset to "0" without recalculating. A numeric value is recalculated only
    ''' when the flight has a waypoint 23 whose checked action is not 7.
    ''' </summary>
    Private Sub txtFuel23_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel23.Leave
        ' FlightTable is only indexed after a mission is loaded, so this guard must stay ahead of
        ' the waypoint reads below.
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel23.Text = "" Then Exit Sub
        If IsNumeric(txtFuel23.Text) = False Then
            ' Assigning the Integer 0 to Text relies on implicit conversion and displays "0". The
            ' handler then exits, so the rejected text never reaches CalculateFuel.
            txtFuel23.Text = 0
            Exit Sub
        End If

        ' A flight with fewer than 23 waypoints has no row for this box. For example, with 20
        ' waypoints any value typed here is wiped by the Else branch.
        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 23 Then
            ' The action tested sits at index 21, two below the box number, so box 23 is checked
            ' against waypoints(21). An action of 7 skips the calculation but keeps the typed
            ' text.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(21).Action <> 7 Then
                ' The raw text is passed along with the waypoint number; by this point it has
                ' passed IsNumeric.
                CalculateFuel(txtFuel23.Text, 23)
            End If
        Else
            txtFuel23.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Applies the same validation as the waypoint 23 box to waypoint 24, reading the action from
    ''' waypoints(22).
    ''' </summary>
    Private Sub txtFuel24_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel24.Leave
        ' The value stored here is never used afterwards; the read only probes whether
        ' FlightTable(0) is reachable.
        Dim do_not_delete_this_line As Integer
        ' This handler tests readiness by letting the access throw, not by checking
        ' blnMissionLoaded. Any exception clears the box and exits before FlightTable is indexed
        ' by SelFlightNr.
        Try
            do_not_delete_this_line = fclsMain.FlightTable(0).entityType
        Catch ex As Exception
            txtFuel24.Text = ""
            Exit Sub
        End Try
        If txtFuel24.Text = "" Then Exit Sub
        If IsNumeric(txtFuel24.Text) = False Then
            ' As with box 23, non-numeric text becomes "0" and no calculation follows.
            txtFuel24.Text = 0
            Exit Sub
        End If

        ' Example: with 24 waypoints the test passes and waypoints(22).Action decides. With 23
        ' waypoints the box is cleared instead.
        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 24 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(22).Action <> 7 Then
                CalculateFuel(txtFuel24.Text, 24)
            End If
        Else
            txtFuel24.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Recalculates on every key release in the waypoint 2 box. Unlike the Leave handlers, there is
    ''' no IsNumeric or waypoint-count check here, so whatever non-empty text is present reaches
    ''' CalculateFuel.
    ''' </summary>
    Private Sub txtFuel2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel2.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        ' An empty box, for example after the last digit is deleted, skips both the AltnFuel
        ' update and the calculation.
        If txtFuel2.Text <> "" Then
            ' Only the box whose number equals the flight's waypoint count writes AltnFuel. With
            ' exactly 2 waypoints, this box's text becomes AltnFuel.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 2 Then
                ' AltnFuel is updated before CalculateFuel is called, so it already holds the new
                ' text when the calculation starts.
                AltnFuel = txtFuel2.Text
            End If
            CalculateFuel(txtFuel2.Text, 2)
        End If
    End Sub

    ''' <summary>
    ''' A 3-waypoint flight copies this box into AltnFuel; a 4-waypoint flight does not.
    ''' CalculateFuel runs in both cases.
    ''' </summary>
    Private Sub txtFuel3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel3.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel3.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 3 Then
                AltnFuel = txtFuel3.Text
            End If
            CalculateFuel(txtFuel3.Text, 3)
        End If
    End Sub

    ''' <summary>
    ''' For waypoint 4, AltnFuel changes only when numWaypoints is exactly 4, not when it is 4 or
    ''' more.
    ''' </summary>
    Private Sub txtFuel4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel4.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel4.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 4 Then
                AltnFuel = txtFuel4.Text
            End If
            CalculateFuel(txtFuel4.Text, 4)
        End If
    End Sub

    ''' <summary>
    ''' Same key-release pattern for waypoint 5, passing 5 as the waypoint number.
    ''' </summary>
    Private Sub txtFuel5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel5.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel5.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 5 Then
                AltnFuel = txtFuel5.Text
            End If
            CalculateFuel(txtFuel5.Text, 5)
        End If
    End Sub

    ''' <summary>
    ''' With 6 waypoints this box holds the final entry, so its text also feeds AltnFuel.
    ''' </summary>
    Private Sub txtFuel6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel6.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel6.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 6 Then
                AltnFuel = txtFuel6.Text
            End If
            CalculateFuel(txtFuel6.Text, 6)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 7 box. If the flight has 10 waypoints, typing here recalculates fuel but leaves
    ''' AltnFuel untouched.
    ''' </summary>
    Private Sub txtFuel7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel7.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel7.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 7 Then
                AltnFuel = txtFuel7.Text
            End If
            CalculateFuel(txtFuel7.Text, 7)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 8 box. The number passed to CalculateFuel must match the box, or the wrong waypoint
    ''' is recalculated.
    ''' </summary>
    Private Sub txtFuel8_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel8.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel8.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 8 Then
                AltnFuel = txtFuel8.Text
            End If
            CalculateFuel(txtFuel8.Text, 8)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 9 box. It follows the same empty-text and last-waypoint rules as the boxes above.
    ''' </summary>
    Private Sub txtFuel9_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel9.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel9.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 9 Then
                AltnFuel = txtFuel9.Text
            End If
            CalculateFuel(txtFuel9.Text, 9)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 10 box. It updates AltnFuel only for a 10-waypoint flight.
    ''' </summary>
    Private Sub txtFuel10_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel10.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel10.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 10 Then
                AltnFuel = txtFuel10.Text
            End If
            CalculateFuel(txtFuel10.Text, 10)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 11 box. Text is passed without numeric validation on each key release.
    ''' </summary>
    Private Sub txtFuel11_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel11.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel11.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 11 Then
                AltnFuel = txtFuel11.Text
            End If
            CalculateFuel(txtFuel11.Text, 11)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 12 box. It does not check whether the flight actually has 12 waypoints before
    ''' recalculating.
    ''' </summary>
    Private Sub txtFuel12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel12.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel12.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 12 Then
                AltnFuel = txtFuel12.Text
            End If
            CalculateFuel(txtFuel12.Text, 12)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 13 box. It uses the same mission-loaded guard before reading FlightTable.
    ''' </summary>
    Private Sub txtFuel13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel13.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel13.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 13 Then
                AltnFuel = txtFuel13.Text
            End If
            CalculateFuel(txtFuel13.Text, 13)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 14 box. A 14-waypoint flight takes AltnFuel from here.
    ''' </summary>
    Private Sub txtFuel14_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel14.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel14.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 14 Then
                AltnFuel = txtFuel14.Text
            End If
            CalculateFuel(txtFuel14.Text, 14)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 15 box. It uses the same last-waypoint test against numWaypoints.
    ''' </summary>
    Private Sub txtFuel15_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel15.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel15.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 15 Then
                AltnFuel = txtFuel15.Text
            End If
            CalculateFuel(txtFuel15.Text, 15)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 16 box. The empty-text check keeps a cleared box from being recalculated.
    ''' </summary>
    Private Sub txtFuel16_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel16.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel16.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 16 Then
                AltnFuel = txtFuel16.Text
            End If
            CalculateFuel(txtFuel16.Text, 16)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 17 box. AltnFuel is set only when the count equals 17.
    ''' </summary>
    Private Sub txtFuel17_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel17.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel17.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 17 Then
                AltnFuel = txtFuel17.Text
            End If
            CalculateFuel(txtFuel17.Text, 17)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 18 box. It recalculates with waypoint number 18.
    ''' </summary>
    Private Sub txtFuel18_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel18.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel18.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 18 Then
                AltnFuel = txtFuel18.Text
            End If
            CalculateFuel(txtFuel18.Text, 18)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 19 box. It follows the same pattern as the boxes above.
    ''' </summary>
    Private Sub txtFuel19_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel19.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel19.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 19 Then
                AltnFuel = txtFuel19.Text
            End If
            CalculateFuel(txtFuel19.Text, 19)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 20 box. A 20-waypoint flight takes AltnFuel from here.
    ''' </summary>
    Private Sub txtFuel20_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel20.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel20.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 20 Then
                AltnFuel = txtFuel20.Text
            End If
            CalculateFuel(txtFuel20.Text, 20)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 21 box. Its text is forwarded unchanged to CalculateFuel.
    ''' </summary>
    Private Sub txtFuel21_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel21.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel21.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 21 Then
                AltnFuel = txtFuel21.Text
            End If
            CalculateFuel(txtFuel21.Text, 21)
        End If
    End Sub

    ''' <summary>
    ''' Waypoint 22 box. It is the last box handled only on key release.
    ''' </summary>
    Private Sub txtFuel22_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel22.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel22.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 22 Then
                AltnFuel = txtFuel22.Text
            End If
            CalculateFuel(txtFuel22.Text, 22)
        End If
    End Sub

    ''' <summary>
    ''' Box 23 is handled both here and on Leave. Key release recalculates without the
    ''' waypoint-count or action 7 checks, while Leave validates afterwards and may clear or reset
    ''' the text.
    ''' </summary>
    Private Sub txtFuel23_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel23.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel23.Text <> "" Then
            ' With exactly 23 waypoints, this box supplies AltnFuel on each key release.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 23 Then
                AltnFuel = txtFuel23.Text
            End If
            CalculateFuel(txtFuel23.Text, 23)
        End If
    End Sub

    ''' <summary>
    ''' Box 24 pairs with its Leave handler in the same way. This handler relies on
    ''' blnMissionLoaded, whereas the Leave handler relies on the FlightTable probe.
    ''' </summary>
    Private Sub txtFuel24_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFuel24.KeyUp
        If fclsMain.blnMissionLoaded = False Then Exit Sub
        If txtFuel24.Text <> "" Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints = 24 Then
                AltnFuel = txtFuel24.Text
            End If
            CalculateFuel(txtFuel24.Text, 24)
        End If
    End Sub

#End Region

#Region " Formation Buttons "

    ''' <summary>
    ''' Opens the formation dialog seeded with this box's current text. The box is rewritten only
    ''' when the dialog returns OK, so Cancel leaves it unchanged.
    ''' </summary>
    Private Sub txtFormation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation1.Click
        ' A new dialog is created on every click and disposed at the end, so no state carries over
        ' between clicks.
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation1.Text
        ' ShowDialog is modal, so DialogResult and Formation are read only after the dialog has
        ' closed.
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation1.Text = dlg.Formation
            ' This box is updated first. SetAllFormationsSame then receives the same value when
            ' the dialog's set-all flag is on.
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so this call releases it.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 2 follows the same open, check OK, write back and optional set-all sequence.
    ''' </summary>
    Private Sub txtFormation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation2.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation2.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation2.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 3. It is seeded from and written back to its own text box.
    ''' </summary>
    Private Sub txtFormation3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation3.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation3.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation3.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 4. A cancelled dialog keeps the previous text.
    ''' </summary>
    Private Sub txtFormation4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation4.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation4.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation4.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 5. It uses the same dialog-and-dispose sequence.
    ''' </summary>
    Private Sub txtFormation5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation5.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation5.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation5.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 6. Choosing set-all applies its value through SetAllFormationsSame.
    ''' </summary>
    Private Sub txtFormation6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation6.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation6.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation6.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 7. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation7.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation7.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation7.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 8. The dialog starts from the box's current value.
    ''' </summary>
    Private Sub txtFormation8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation8.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation8.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation8.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 9. It is written back only on OK.
    ''' </summary>
    Private Sub txtFormation9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation9.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation9.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation9.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 10. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation10.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation10.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation10.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 11. The dialog is disposed after the result is read.
    ''' </summary>
    Private Sub txtFormation11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation11.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation11.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation11.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 12. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation12.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation12.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation12.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 13. Set-all is honoured only after OK.
    ''' </summary>
    Private Sub txtFormation13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation13.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation13.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation13.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 14. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation14.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation14.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation14.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 15. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation15.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation15.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation15.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 16. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation16.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation16.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation16.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 17. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation17.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation17.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation17.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 18. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation18.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation18.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation18.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 19. It follows the same pattern.
    ''' </summary>
    Private Sub txtFormation19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation19.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation19.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation19.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Formation box 20 is the last formation handler. Like the others, it can push its choice to
    ''' every row.
    ''' </summary>
    Private Sub txtFormation20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFormation20.Click
        Dim dlg As New fclsFormation

        dlg.Formation = txtFormation20.Text
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            txtFormation20.Text = dlg.Formation
            If dlg.blnSetAll Then
                SetAllFormationsSame(dlg.Formation)
            End If
        End If
        dlg.Dispose()
    End Sub

#End Region

End Class
