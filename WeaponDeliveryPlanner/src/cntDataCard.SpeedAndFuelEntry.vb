' Controls the speed and fuel entry boxes of the data card, one box per waypoint row. Two routines
' enable or disable the 24 KIAS boxes and the 24 fuel boxes as blocks, based on the shared
' fclsMain.blnMissionLoaded flag. Each routine reads the flag once per call, so the boxes only
' match the flag as of the last call. When focus leaves a fuel box, its handler checks the mission
' flag, the box text and the selected flight, fclsMain.FlightTable(fclsMain.SelFlightNr). It then
' does one of three things: passes the text and the box's row number to CalculateFuel, resets the
' text, or does nothing. The handlers keep no state of their own and read everything from
' fclsMain.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Switches all 24 KIAS boxes together, so they are never left partly enabled. Only Enabled
    ''' changes; the text in each box stays as it is in both branches.
    ''' </summary>
    Private Sub EnableSpeed()

        ' The flag is read once, at call time. The boxes will not follow a later change to the
        ' flag until this routine runs again.
        If fclsMain.blnMissionLoaded Then

            txtKias1.Enabled = True
            txtKias2.Enabled = True
            txtKias3.Enabled = True
            txtKias4.Enabled = True
            txtKias5.Enabled = True
            txtKias6.Enabled = True
            txtKias7.Enabled = True
            txtKias8.Enabled = True
            txtKias9.Enabled = True
            txtKias10.Enabled = True
            txtKias11.Enabled = True
            txtKias12.Enabled = True
            txtKias13.Enabled = True
            txtKias14.Enabled = True
            txtKias15.Enabled = True
            txtKias16.Enabled = True
            txtKias17.Enabled = True
            txtKias18.Enabled = True
            txtKias19.Enabled = True
            txtKias20.Enabled = True
            txtKias21.Enabled = True
            txtKias22.Enabled = True
            txtKias23.Enabled = True
            txtKias24.Enabled = True

        Else
            ' Disabling keeps whatever figures the boxes already show, so they stay visible but
            ' can't be edited.
            txtKias1.Enabled = False
            txtKias2.Enabled = False
            txtKias3.Enabled = False
            txtKias4.Enabled = False
            txtKias5.Enabled = False
            txtKias6.Enabled = False
            txtKias7.Enabled = False
            txtKias8.Enabled = False
            txtKias9.Enabled = False
            txtKias10.Enabled = False
            txtKias11.Enabled = False
            txtKias12.Enabled = False
            txtKias13.Enabled = False
            txtKias14.Enabled = False
            txtKias15.Enabled = False
            txtKias16.Enabled = False
            txtKias17.Enabled = False
            txtKias18.Enabled = False
            txtKias19.Enabled = False
            txtKias20.Enabled = False
            txtKias21.Enabled = False
            txtKias22.Enabled = False
            txtKias23.Enabled = False
            txtKias24.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Works the same way as EnableSpeed, but for the 24 fuel boxes, using the same flag. The speed
    ''' and fuel columns only stay in step if both routines are called after the flag changes.
    ''' </summary>
    Private Sub EnableFuel()

        If fclsMain.blnMissionLoaded Then

            ' Enabling the fuel boxes is what lets their Leave handlers below be reached through
            ' user edits.
            txtFuel1.Enabled = True
            txtFuel2.Enabled = True
            txtFuel3.Enabled = True
            txtFuel4.Enabled = True
            txtFuel5.Enabled = True
            txtFuel6.Enabled = True
            txtFuel7.Enabled = True
            txtFuel8.Enabled = True
            txtFuel9.Enabled = True
            txtFuel10.Enabled = True
            txtFuel11.Enabled = True
            txtFuel12.Enabled = True
            txtFuel13.Enabled = True
            txtFuel14.Enabled = True
            txtFuel15.Enabled = True
            txtFuel16.Enabled = True
            txtFuel17.Enabled = True
            txtFuel18.Enabled = True
            txtFuel19.Enabled = True
            txtFuel20.Enabled = True
            txtFuel21.Enabled = True
            txtFuel22.Enabled = True
            txtFuel23.Enabled = True
            txtFuel24.Enabled = True

        Else
            ' As with the speed boxes, disabling leaves any fuel text in place.
            txtFuel1.Enabled = False
            txtFuel2.Enabled = False
            txtFuel3.Enabled = False
            txtFuel4.Enabled = False
            txtFuel5.Enabled = False
            txtFuel6.Enabled = False
            txtFuel7.Enabled = False
            txtFuel8.Enabled = False
            txtFuel9.Enabled = False
            txtFuel10.Enabled = False
            txtFuel11.Enabled = False
            txtFuel12.Enabled = False
            txtFuel13.Enabled = False
            txtFuel14.Enabled = False
            txtFuel15.Enabled = False
            txtFuel16.Enabled = False
            txtFuel17.Enabled = False
            txtFuel18.Enabled = False
            txtFuel19.Enabled = False
            txtFuel20.Enabled = False
            txtFuel21.Enabled = False
            txtFuel22.Enabled = False
            txtFuel23.Enabled = False
            txtFuel24.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Row 2 tests only the waypoint count and has no Action check on an earlier waypoint. Any
    ''' numeric entry on a flight with two or more waypoints therefore reaches CalculateFuel.
    ''' </summary>
    Private Sub txtFuel2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel2.Leave

        ' This test runs first, so FlightTable is not read at all while no mission is loaded.
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        ' An empty box exits before the waypoint count is read, so it is neither cleared nor
        ' calculated.
        If txtFuel2.Text = "" Then Exit Sub
        ' In a single-line If, both statements after Then belong to the condition, so Exit Sub
        ' runs only for non-numeric text. The integer 0 becomes the string "0" and no calculation
        ' happens. Leaving the box again with "0" would pass this test.
        If Not IsNumeric(txtFuel2.Text) Then txtFuel2.Text = 0 : Exit Sub

        ' The box number is compared with the flight's waypoint count. For example, with a
        ' one-waypoint flight, "500" entered here fails 1 >= 2 and is cleared.
        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 2 Then
            ' The raw Text string and the row number 2 are passed as they are; any conversion of
            ' the text is left to CalculateFuel.
            Call CalculateFuel(txtFuel2.Text, 2)
        Else
            ' Once cleared, a later Leave on this box exits at the empty-text test.
            txtFuel2.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' From row 3 on there is a second test. Box N reads waypoints(N - 2), here waypoints(1), and
    ''' skips CalculateFuel when that waypoint's Action is 7.
    ''' </summary>
    Private Sub txtFuel3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel3.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel3.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel3.Text) Then txtFuel3.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 3 Then
            ' When Action is 7, nothing else happens: the typed text stays in the box. This
            ' differs from the too-few-waypoints branch, which clears it.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(1).Action <> 7 Then
                Call CalculateFuel(txtFuel3.Text, 3)
            End If
        Else
            txtFuel3.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' For box 4, the N - 2 offset selects waypoints(2). The count test passes for flights of 4 or
    ''' more waypoints.
    ''' </summary>
    Private Sub txtFuel4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel4.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel4.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel4.Text) Then txtFuel4.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 4 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(2).Action <> 7 Then
                Call CalculateFuel(txtFuel4.Text, 4)
            End If
        Else
            txtFuel4.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Worked case: leaving this box with "3500" on a 6-waypoint flight passes 6 &gt;= 5, then
    ''' reads waypoints(3).Action. Any value but 7 calls CalculateFuel("3500", 5). On a 4-waypoint
    ''' flight, the same text is cleared instead.
    ''' </summary>
    Private Sub txtFuel5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel5.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel5.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel5.Text) Then txtFuel5.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 5 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(3).Action <> 7 Then
                Call CalculateFuel(txtFuel5.Text, 5)
            End If
        Else
            txtFuel5.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Needs at least 6 waypoints, and the Action test reads waypoints(4), keeping the same offset.
    ''' </summary>
    Private Sub txtFuel6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel6.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel6.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel6.Text) Then txtFuel6.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 6 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(4).Action <> 7 Then
                Call CalculateFuel(txtFuel6.Text, 6)
            End If
        Else
            txtFuel6.Text = ""
        End If

    End Sub

    Private Sub txtFuel7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel7.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel7.Text = "" Then Exit Sub
        ' Non-numeric text is reset to "0" before the waypoint count is read. So even on a flight
        ' with fewer than 7 waypoints, where a numeric entry would be cleared, this box ends up
        ' showing "0".
        If Not IsNumeric(txtFuel7.Text) Then txtFuel7.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 7 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(5).Action <> 7 Then
                Call CalculateFuel(txtFuel7.Text, 7)
            End If
        Else
            txtFuel7.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 8 reads waypoints(6). Both tests look up FlightTable through SelFlightNr separately
    ''' rather than through a held reference.
    ''' </summary>
    Private Sub txtFuel8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel8.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel8.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel8.Text) Then txtFuel8.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 8 Then
            ' An Action of 7 on waypoints(6) leaves box 8's entry in place, unprocessed.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(6).Action <> 7 Then
                Call CalculateFuel(txtFuel8.Text, 8)
            End If
        Else
            txtFuel8.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 9 needs 9 waypoints and tests waypoints(7).
    ''' </summary>
    Private Sub txtFuel9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel9.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel9.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel9.Text) Then txtFuel9.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 9 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(7).Action <> 7 Then
                Call CalculateFuel(txtFuel9.Text, 9)
            End If
        Else
            txtFuel9.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 10 follows the same three-way outcome: calculate, keep the text untouched, or clear it.
    ''' </summary>
    Private Sub txtFuel10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel10.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel10.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel10.Text) Then txtFuel10.Text = 0 : Exit Sub

        ' FlightTable(SelFlightNr) is cast to DorveTo.Unit on each access. The flight is looked
        ' up again rather than held, so a change of selected flight between the two checks would
        ' be seen by the second one.
        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 10 Then
            ' The Action index is two below the box number, here 8 for box 10.
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(8).Action <> 7 Then
                Call CalculateFuel(txtFuel10.Text, 10)
            End If
        Else
            txtFuel10.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Because the count test uses &gt;=, a flight with exactly 11 waypoints still reaches the
    ''' Action test on waypoints(9).
    ''' </summary>
    Private Sub txtFuel11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel11.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel11.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel11.Text) Then txtFuel11.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 11 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(9).Action <> 7 Then
                Call CalculateFuel(txtFuel11.Text, 11)
            End If
        Else
            txtFuel11.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 12 tests waypoints(10) and needs at least 12 waypoints.
    ''' </summary>
    Private Sub txtFuel12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel12.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel12.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel12.Text) Then txtFuel12.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 12 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(10).Action <> 7 Then
                Call CalculateFuel(txtFuel12.Text, 12)
            End If
        Else
            txtFuel12.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' For row 13, a blank box exits early, so clearing the text by hand never triggers a
    ''' recalculation.
    ''' </summary>
    Private Sub txtFuel13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel13.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel13.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel13.Text) Then txtFuel13.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 13 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(11).Action <> 7 Then
                Call CalculateFuel(txtFuel13.Text, 13)
            End If
        Else
            txtFuel13.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 14 tests waypoints(12); on a flight of 13 or fewer waypoints any numeric entry is
    ''' cleared.
    ''' </summary>
    Private Sub txtFuel14_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel14.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel14.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel14.Text) Then txtFuel14.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 14 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(12).Action <> 7 Then
                Call CalculateFuel(txtFuel14.Text, 14)
            End If
        Else
            txtFuel14.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 15 reads waypoints(13) before calling CalculateFuel with row number 15.
    ''' </summary>
    Private Sub txtFuel15_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel15.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel15.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel15.Text) Then txtFuel15.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 15 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(13).Action <> 7 Then
                Call CalculateFuel(txtFuel15.Text, 15)
            End If
        Else
            txtFuel15.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 16 checks waypoints(14).Action; the number passed to CalculateFuel is always the box
    ''' number, not the index tested.
    ''' </summary>
    Private Sub txtFuel16_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel16.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel16.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel16.Text) Then txtFuel16.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 16 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(14).Action <> 7 Then
                Call CalculateFuel(txtFuel16.Text, 16)
            End If
        Else
            txtFuel16.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 17 reads waypoints(15) and needs 17 waypoints.
    ''' </summary>
    Private Sub txtFuel17_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel17.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel17.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel17.Text) Then txtFuel17.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 17 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(15).Action <> 7 Then
                Call CalculateFuel(txtFuel17.Text, 17)
            End If
        Else
            txtFuel17.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Row 18 reads waypoints(16); a flight of 17 waypoints clears this box.
    ''' </summary>
    Private Sub txtFuel18_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel18.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel18.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel18.Text) Then txtFuel18.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 18 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(16).Action <> 7 Then
                Call CalculateFuel(txtFuel18.Text, 18)
            End If
        Else
            txtFuel18.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Row 19 needs 19 waypoints and tests waypoints(17).
    ''' </summary>
    Private Sub txtFuel19_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel19.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel19.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel19.Text) Then txtFuel19.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 19 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(17).Action <> 7 Then
                Call CalculateFuel(txtFuel19.Text, 19)
            End If
        Else
            txtFuel19.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 20 tests waypoints(18). A non-numeric entry here becomes "0" without any calculation, as
    ''' in every row.
    ''' </summary>
    Private Sub txtFuel20_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel20.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel20.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel20.Text) Then txtFuel20.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 20 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(18).Action <> 7 Then
                Call CalculateFuel(txtFuel20.Text, 20)
            End If
        Else
            txtFuel20.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Row 21 checks waypoints(19) against Action 7 before calculating.
    ''' </summary>
    Private Sub txtFuel21_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel21.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel21.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel21.Text) Then txtFuel21.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 21 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(19).Action <> 7 Then
                Call CalculateFuel(txtFuel21.Text, 21)
            End If
        Else
            txtFuel21.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Row 22 needs a flight of at least 22 waypoints and reads waypoints(20), keeping the N - 2
    ''' offset used from row 3 on.
    ''' </summary>
    Private Sub txtFuel22_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFuel22.Leave
        If Not fclsMain.blnMissionLoaded Then Exit Sub

        If txtFuel22.Text = "" Then Exit Sub
        If Not IsNumeric(txtFuel22.Text) Then txtFuel22.Text = 0 : Exit Sub

        If fclsMain.FlightTable(fclsMain.SelFlightNr).numWaypoints >= 22 Then
            If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(20).Action <> 7 Then
                Call CalculateFuel(txtFuel22.Text, 22)
            End If
        Else
            txtFuel22.Text = ""
        End If
    End Sub


End Class
