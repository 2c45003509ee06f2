' Keeps the data card's per-flight entry boxes in step with two shared tables, Packages and
' tblFlight, whose rows 0 to 4 hold the five flights of a package. Clicking a callsign button
' stores the chosen flight in SelFltInPack (1 to 5) and fclsMain.SelFlightNr, refreshes the card
' through SelectCallsign and FillAutoFlight, and then opens the loadout dialog modally. Each seat
' field's TextChanged handler copies the box text into the tblFlight row of the selected flight.
' These handlers return early while blnFillFlight is True, so filling the boxes from the tables
' does not write back. The lead TCN box and the five package TCN boxes copy into each other on
' Leave, and VHF and TCN edits call FillCommCard to refresh the comm card.
Partial Public Class cntDataCard
    Inherits UserControl

#Region " Bvr_Info "
    ''' <summary>
    ''' Fills the shared grpBvrInfo panel with the DOR explanation and shows it. Only the shared
    ''' MouseLeave handler below hides it again.
    ''' </summary>
    Private Sub lblDorTT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDorTT.MouseHover

        lblBvrInfo.Text = "DOR - Desired out range (nm)." & vbNewLine & _
        "Range from the closest group where a fighter’s ""out"" maneuver will defeat any weapons in the air" & _
        "or still on the jet and preserve enough distance to recommit with sufficient time to re-engage the same " & _
        "group with launch-and-decide tactics."
        ' The panel position depends on an exact string compare on fclsMain.Screen. Only
        ' "1280x960" gives (448, 340); any other value, including an empty one, falls back to
        ' (810, 510).
        If fclsMain.Screen = "1280x960" Then
            grpBvrInfo.Location = New Point(448, 340)
        Else
            grpBvrInfo.Location = New Point(810, 510)
        End If
        ' The panel size is reset to 448 by 80 on every hover, so the label always ends up 443 by
        ' 57 (448 − 5 and 80 − 23), whatever size it had before.
        grpBvrInfo.Width = 448
        grpBvrInfo.Height = 80
        lblBvrInfo.Width = grpBvrInfo.Width - 5
        lblBvrInfo.Height = grpBvrInfo.Height - 23
        ' BringToFront comes before Visible, so the panel appears above any card controls it
        ' overlaps.
        grpBvrInfo.BringToFront()
        grpBvrInfo.Visible = True

    End Sub
    ''' <summary>
    ''' One handler serves six info labels. Leaving any of them hides the panel, whichever label
    ''' last filled it.
    ''' </summary>
    Private Sub lblClassTT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        lblClassTT.MouseLeave, _
        lblDorTT.MouseLeave, _
        lblDrTT.MouseLeave, _
        lblMarTT.MouseLeave, _
        lblFrTT.MouseLeave, _
        lblMtrTT.MouseLeave

        grpBvrInfo.Visible = False

    End Sub
#End Region

#Region " cntCallsigns / Select Flight and Pilot Seat on Datacard "
    ''' <summary>
    ''' All four seat buttons route to SelectPilotSeat without passing the sender, so the seat
    ''' choice is worked out inside that method.
    ''' </summary>
    Private Sub rbnLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnLead.Click

        SelectPilotSeat()

    End Sub
    ''' <summary>
    ''' Same route as the lead button. The wing seat is resolved in SelectPilotSeat.
    ''' </summary>
    Private Sub rbnWing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnWing.Click

        SelectPilotSeat()

    End Sub
    ''' <summary>
    ''' Same route for the element lead seat.
    ''' </summary>
    Private Sub rbnElmLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnElmLead.Click

        SelectPilotSeat()

    End Sub
    ''' <summary>
    ''' Same route for the element wing seat.
    ''' </summary>
    Private Sub rbnElmWing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnElmWing.Click

        SelectPilotSeat()

    End Sub
    ''' <summary>
    ''' Callsign button 1 maps to Packages(0) and SelFltInPack 1. Buttons 2 to 5 repeat this flow
    ''' with row N − 1 and value N.
    ''' </summary>
    Private Sub rbnCallsign1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCallsign1.Click

        ' Empty button text leaves the selection unchanged. SelectCallsign, FillAutoFlight and the
        ' loadout dialog then run for whichever flight was selected before.
        If rbnCallsign1.Text <> "" Then
            fclsMain.SelFlightNr = Packages(0).FltNr
            SelFltInPack = 1
        End If
        ' The refresh calls come after the selection is stored, so they run with the new
        ' SelFltInPack and SelFlightNr values.
        SelectCallsign()
        FillAutoFlight()
        ' A new loadout form is created on every click and shown modally, so this handler waits
        ' until the dialog closes. Dispose is needed because a form shown with ShowDialog is not
        ' disposed when it closes.
        Dim fclsLoadout As New fclsLoadout
        ' Version is copied from blnVersion before the dialog is shown, so the form has it from
        ' the start.
        fclsLoadout.Version = blnVersion
        fclsLoadout.ShowDialog()
        fclsLoadout.Dispose()

    End Sub
    ''' <summary>
    ''' Slot 2 uses Packages(1) and SelFltInPack 2; otherwise it follows the same flow as slot 1.
    ''' </summary>
    Private Sub rbnCallsign2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCallsign2.Click

        If rbnCallsign2.Text <> "" Then
            fclsMain.SelFlightNr = Packages(1).FltNr
            SelFltInPack = 2
        End If
        SelectCallsign()
        FillAutoFlight()
        Dim fclsLoadout As New fclsLoadout
        fclsLoadout.Version = blnVersion
        fclsLoadout.ShowDialog()
        fclsLoadout.Dispose()

    End Sub
    ''' <summary>
    ''' Slot 3 uses Packages(2) and SelFltInPack 3; otherwise it follows the same flow as slot 1.
    ''' </summary>
    Private Sub rbnCallsign3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCallsign3.Click

        If rbnCallsign3.Text <> "" Then
            fclsMain.SelFlightNr = Packages(2).FltNr
            SelFltInPack = 3
        End If
        SelectCallsign()
        FillAutoFlight()
        Dim fclsLoadout As New fclsLoadout
        fclsLoadout.Version = blnVersion
        fclsLoadout.ShowDialog()
        fclsLoadout.Dispose()

    End Sub
    ''' <summary>
    ''' Slot 4 uses Packages(3) and SelFltInPack 4; otherwise it follows the same flow as slot 1.
    ''' </summary>
    Private Sub rbnCallsign4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCallsign4.Click

        If rbnCallsign4.Text <> "" Then
            fclsMain.SelFlightNr = Packages(3).FltNr
            SelFltInPack = 4
        End If
        SelectCallsign()
        FillAutoFlight()
        Dim fclsLoadout As New fclsLoadout
        fclsLoadout.Version = blnVersion
        fclsLoadout.ShowDialog()
        fclsLoadout.Dispose()

    End Sub
    ''' <summary>
    ''' Slot 5 uses Packages(4) and SelFltInPack 5; otherwise it follows the same flow as slot 1.
    ''' </summary>
    Private Sub rbnCallsign5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnCallsign5.Click

        If rbnCallsign5.Text <> "" Then
            fclsMain.SelFlightNr = Packages(4).FltNr
            SelFltInPack = 5
        End If
        SelectCallsign()
        FillAutoFlight()
        Dim fclsLoadout As New fclsLoadout
        fclsLoadout.Version = blnVersion
        fclsLoadout.ShowDialog()
        fclsLoadout.Dispose()

    End Sub
    ''' <summary>
    ''' Copies the lead IDM box into the tblFlight row of the selected flight. Every seat field
    ''' handler below uses this same guard-then-branch shape.
    ''' </summary>
    Private Sub txtLead_IDM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_IDM.TextChanged

        ' While blnFillFlight is True the boxes are being filled from tblFlight. Returning here
        ' stops each programmatic assignment from writing straight back into the table it came
        ' from.
        If blnFillFlight = True Then Exit Sub
        ' SelFltInPack 1 to 5 maps to rows 0 to 4. For example, with flight 3 selected, typed text
        ' goes to tblFlight(2).Lead_IDM.
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Lead_IDM = txtLead_IDM.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Lead_IDM = txtLead_IDM.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Lead_IDM = txtLead_IDM.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Lead_IDM = txtLead_IDM.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Lead_IDM = txtLead_IDM.Text
        Else
            tblFlight(0).Lead_IDM = txtLead_IDM.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing1_IDM field.
    ''' </summary>
    Private Sub txtWing1_IDM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing1_IDM.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing1_IDM = txtWing1_IDM.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing1_IDM = txtWing1_IDM.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing1_IDM = txtWing1_IDM.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing1_IDM = txtWing1_IDM.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing1_IDM = txtWing1_IDM.Text
        Else
            tblFlight(0).Wing1_IDM = txtWing1_IDM.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Elem_IDM field; the box name says Element but the field is Elem.
    ''' </summary>
    Private Sub txtElement_IDM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElement_IDM.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Elem_IDM = txtElement_IDM.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Elem_IDM = txtElement_IDM.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Elem_IDM = txtElement_IDM.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Elem_IDM = txtElement_IDM.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Elem_IDM = txtElement_IDM.Text
        Else
            tblFlight(0).Elem_IDM = txtElement_IDM.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing4_IDM field.
    ''' </summary>
    Private Sub txtWing4_IDM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing4_IDM.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing4_IDM = txtWing4_IDM.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing4_IDM = txtWing4_IDM.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing4_IDM = txtWing4_IDM.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing4_IDM = txtWing4_IDM.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing4_IDM = txtWing4_IDM.Text
        Else
            tblFlight(0).Wing4_IDM = txtWing4_IDM.Text
        End If

    End Sub
    ''' <summary>
    ''' The lead TCN is also stored as the package TCN. After any non-fill edit,
    ''' tblFlight(i).Lead_TCN and Packages(i).TCN hold the same text for the selected flight.
    ''' </summary>
    Private Sub txtLead_TCN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_TCN.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Lead_TCN = txtLead_TCN.Text
            Packages(0).TCN = txtLead_TCN.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Lead_TCN = txtLead_TCN.Text
            Packages(1).TCN = txtLead_TCN.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Lead_TCN = txtLead_TCN.Text
            Packages(2).TCN = txtLead_TCN.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Lead_TCN = txtLead_TCN.Text
            Packages(3).TCN = txtLead_TCN.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Lead_TCN = txtLead_TCN.Text
            Packages(4).TCN = txtLead_TCN.Text
        Else
            tblFlight(0).Lead_TCN = txtLead_TCN.Text
            Packages(0).TCN = txtLead_TCN.Text
        End If

    End Sub
    ''' <summary>
    ''' Unlike TextChanged, this runs without the blnFillFlight check. It rewrites both tables and
    ''' then pushes the value into the matching package TCN box, so the two boxes agree once focus
    ''' moves away.
    ''' </summary>
    Private Sub txtLead_TCN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_TCN.Leave

        If SelFltInPack = 1 Then 'Flight 1

            tblFlight(0).Lead_TCN = txtLead_TCN.Text
            Packages(0).TCN = txtLead_TCN.Text
            ' Setting txtTCN_1.Text raises txtTCN_1_TextChanged. When blnFillFlight is False, that
            ' handler writes the same text back into Packages(0) and tblFlight(0) and calls
            ' FillCommCard, so the comm card refresh happens through it.
            txtTCN_1.Text = Packages(0).TCN

        ElseIf SelFltInPack = 2 Then 'Flight 2

            tblFlight(1).Lead_TCN = txtLead_TCN.Text
            Packages(1).TCN = txtLead_TCN.Text
            ' Flight 2 mirrors into txtTCN_2, whose TextChanged handler then refreshes the comm
            ' card in the same way.
            txtTCN_2.Text = Packages(1).TCN

        ElseIf SelFltInPack = 3 Then 'Flight 3

            tblFlight(2).Lead_TCN = txtLead_TCN.Text
            Packages(2).TCN = txtLead_TCN.Text
            ' Flight 3 mirrors into txtTCN_3.
            txtTCN_3.Text = Packages(2).TCN

        ElseIf SelFltInPack = 4 Then 'Flight 4

            tblFlight(3).Lead_TCN = txtLead_TCN.Text
            Packages(3).TCN = txtLead_TCN.Text
            ' Flight 4 mirrors into txtTCN_4.
            txtTCN_4.Text = Packages(3).TCN

        ElseIf SelFltInPack = 5 Then 'Flight 5

            tblFlight(4).Lead_TCN = txtLead_TCN.Text
            Packages(4).TCN = txtLead_TCN.Text
            ' Flight 5 mirrors into txtTCN_5.
            txtTCN_5.Text = Packages(4).TCN

        Else

            ' The fallback for an out-of-range SelFltInPack writes row 0 and mirrors into
            ' txtTCN_1, matching the row it chose.
            tblFlight(0).Lead_TCN = txtLead_TCN.Text
            Packages(0).TCN = txtLead_TCN.Text
            txtTCN_1.Text = Packages(0).TCN

        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing1_TCN field. Only the lead TCN is also copied into Packages.
    ''' </summary>
    Private Sub txtWing1_TCN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing1_TCN.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing1_TCN = txtWing1_TCN.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing1_TCN = txtWing1_TCN.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing1_TCN = txtWing1_TCN.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing1_TCN = txtWing1_TCN.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing1_TCN = txtWing1_TCN.Text
        Else
            tblFlight(0).Wing1_TCN = txtWing1_TCN.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Elem_TCN field.
    ''' </summary>
    Private Sub txtElement_TCN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElement_TCN.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Elem_TCN = txtElement_TCN.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Elem_TCN = txtElement_TCN.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Elem_TCN = txtElement_TCN.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Elem_TCN = txtElement_TCN.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Elem_TCN = txtElement_TCN.Text
        Else
            tblFlight(0).Elem_TCN = txtElement_TCN.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing4_TCN field.
    ''' </summary>
    Private Sub txtWing4_TCN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing4_TCN.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing4_TCN = txtWing4_TCN.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing4_TCN = txtWing4_TCN.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing4_TCN = txtWing4_TCN.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing4_TCN = txtWing4_TCN.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing4_TCN = txtWing4_TCN.Text
        Else
            tblFlight(0).Wing4_TCN = txtWing4_TCN.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Lead_TO field.
    ''' </summary>
    Private Sub txtLead_TO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_TO.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Lead_TO = txtLead_TO.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Lead_TO = txtLead_TO.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Lead_TO = txtLead_TO.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Lead_TO = txtLead_TO.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Lead_TO = txtLead_TO.Text
        Else
            tblFlight(0).Lead_TO = txtLead_TO.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing1_TO field.
    ''' </summary>
    Private Sub txtWing1_TO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing1_TO.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing1_TO = txtWing1_TO.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing1_TO = txtWing1_TO.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing1_TO = txtWing1_TO.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing1_TO = txtWing1_TO.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing1_TO = txtWing1_TO.Text
        Else
            tblFlight(0).Wing1_TO = txtWing1_TO.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Elem_TO field.
    ''' </summary>
    Private Sub txtElement_TO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElement_TO.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Elem_TO = txtElement_TO.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Elem_TO = txtElement_TO.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Elem_TO = txtElement_TO.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Elem_TO = txtElement_TO.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Elem_TO = txtElement_TO.Text
        Else
            tblFlight(0).Elem_TO = txtElement_TO.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing4_TO field.
    ''' </summary>
    Private Sub txtWing4_TO_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing4_TO.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing4_TO = txtWing4_TO.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing4_TO = txtWing4_TO.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing4_TO = txtWing4_TO.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing4_TO = txtWing4_TO.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing4_TO = txtWing4_TO.Text
        Else
            tblFlight(0).Wing4_TO = txtWing4_TO.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Lead_LND field.
    ''' </summary>
    Private Sub txtLead_Lnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_Lnd.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Lead_LND = txtLead_Lnd.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Lead_LND = txtLead_Lnd.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Lead_LND = txtLead_Lnd.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Lead_LND = txtLead_Lnd.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Lead_LND = txtLead_Lnd.Text
        Else
            tblFlight(0).Lead_LND = txtLead_Lnd.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing1_LND field.
    ''' </summary>
    Private Sub txtWing1_Lnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing1_Lnd.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing1_LND = txtWing1_Lnd.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing1_LND = txtWing1_Lnd.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing1_LND = txtWing1_Lnd.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing1_LND = txtWing1_Lnd.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing1_LND = txtWing1_Lnd.Text
        Else
            tblFlight(0).Wing1_LND = txtWing1_Lnd.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Elem_LND field.
    ''' </summary>
    Private Sub txtElement_Lnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElement_Lnd.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Elem_LND = txtElement_Lnd.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Elem_LND = txtElement_Lnd.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Elem_LND = txtElement_Lnd.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Elem_LND = txtElement_Lnd.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Elem_LND = txtElement_Lnd.Text
        Else
            tblFlight(0).Elem_LND = txtElement_Lnd.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing4_LND field.
    ''' </summary>
    Private Sub txtWing4_Lnd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing4_Lnd.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing4_LND = txtWing4_Lnd.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing4_LND = txtWing4_Lnd.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing4_LND = txtWing4_Lnd.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing4_LND = txtWing4_Lnd.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing4_LND = txtWing4_Lnd.Text
        Else
            tblFlight(0).Wing4_LND = txtWing4_Lnd.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Lead_Lsr field.
    ''' </summary>
    Private Sub txtLead_Lsr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_Lsr.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Lead_Lsr = txtLead_Lsr.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Lead_Lsr = txtLead_Lsr.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Lead_Lsr = txtLead_Lsr.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Lead_Lsr = txtLead_Lsr.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Lead_Lsr = txtLead_Lsr.Text
        Else
            tblFlight(0).Lead_Lsr = txtLead_Lsr.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing1_Lsr field.
    ''' </summary>
    Private Sub txtWing1_Lsr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing1_Lsr.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing1_Lsr = txtWing1_Lsr.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing1_Lsr = txtWing1_Lsr.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing1_Lsr = txtWing1_Lsr.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing1_Lsr = txtWing1_Lsr.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing1_Lsr = txtWing1_Lsr.Text
        Else
            tblFlight(0).Wing1_Lsr = txtWing1_Lsr.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Elem_Lsr field. The control it reads is txtElement_lsr, with a
    ''' lower-case l.
    ''' </summary>
    Private Sub txtElement_Lsr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElement_lsr.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Elem_Lsr = txtElement_lsr.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Elem_Lsr = txtElement_lsr.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Elem_Lsr = txtElement_lsr.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Elem_Lsr = txtElement_lsr.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Elem_Lsr = txtElement_lsr.Text
        Else
            tblFlight(0).Elem_Lsr = txtElement_lsr.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing4_Lsr field.
    ''' </summary>
    Private Sub txtWing4_Lsr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing4_Lsr.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing4_Lsr = txtWing4_Lsr.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing4_Lsr = txtWing4_Lsr.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing4_Lsr = txtWing4_Lsr.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing4_Lsr = txtWing4_Lsr.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing4_Lsr = txtWing4_Lsr.Text
        Else
            tblFlight(0).Wing4_Lsr = txtWing4_Lsr.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Lead_Mode23 field.
    ''' </summary>
    Private Sub txtLead_Mode23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLead_Mode23.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Lead_Mode23 = txtLead_Mode23.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Lead_Mode23 = txtLead_Mode23.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Lead_Mode23 = txtLead_Mode23.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Lead_Mode23 = txtLead_Mode23.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Lead_Mode23 = txtLead_Mode23.Text
        Else
            tblFlight(0).Lead_Mode23 = txtLead_Mode23.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing1_Mode23 field.
    ''' </summary>
    Private Sub txtWing1_Mode23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing1_Mode23.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing1_Mode23 = txtWing1_Mode23.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing1_Mode23 = txtWing1_Mode23.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing1_Mode23 = txtWing1_Mode23.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing1_Mode23 = txtWing1_Mode23.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing1_Mode23 = txtWing1_Mode23.Text
        Else
            tblFlight(0).Wing1_Mode23 = txtWing1_Mode23.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Elem_Mode23 field.
    ''' </summary>
    Private Sub txtElement_Mode23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtElement_Mode23.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Elem_Mode23 = txtElement_Mode23.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Elem_Mode23 = txtElement_Mode23.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Elem_Mode23 = txtElement_Mode23.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Elem_Mode23 = txtElement_Mode23.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Elem_Mode23 = txtElement_Mode23.Text
        Else
            tblFlight(0).Elem_Mode23 = txtElement_Mode23.Text
        End If

    End Sub
    ''' <summary>
    ''' Same guarded write, for the Wing4_Mode23 field; this ends the per-seat handlers.
    ''' </summary>
    Private Sub txtWing4_Mode23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWing4_Mode23.TextChanged

        If blnFillFlight = True Then Exit Sub
        If SelFltInPack = 1 Then 'Flight 1
            tblFlight(0).Wing4_Mode23 = txtWing4_Mode23.Text
        ElseIf SelFltInPack = 2 Then 'Flight 2
            tblFlight(1).Wing4_Mode23 = txtWing4_Mode23.Text
        ElseIf SelFltInPack = 3 Then 'Flight 3
            tblFlight(2).Wing4_Mode23 = txtWing4_Mode23.Text
        ElseIf SelFltInPack = 4 Then 'Flight 4
            tblFlight(3).Wing4_Mode23 = txtWing4_Mode23.Text
        ElseIf SelFltInPack = 5 Then 'Flight 5
            tblFlight(4).Wing4_Mode23 = txtWing4_Mode23.Text
        Else
            tblFlight(0).Wing4_Mode23 = txtWing4_Mode23.Text
        End If

    End Sub
    ''' <summary>
    ''' The UHF boxes are tied to fixed package slots, not to the selected flight: box C1 always
    ''' writes Packages(0). They have no blnFillFlight check, so filling them from Packages writes
    ''' the same value straight back. They do not call FillCommCard.
    ''' </summary>
    Private Sub txtC1_UHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC1_UHF.TextChanged

        Packages(0).UHF = txtC1_UHF.Text

    End Sub
    ''' <summary>
    ''' Box C2 writes slot 1, whatever SelFltInPack holds.
    ''' </summary>
    Private Sub txtC2_UHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC2_UHF.TextChanged

        Packages(1).UHF = txtC2_UHF.Text

    End Sub
    ''' <summary>
    ''' Box C3 writes slot 2.
    ''' </summary>
    Private Sub txtC3_UHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC3_UHF.TextChanged

        Packages(2).UHF = txtC3_UHF.Text

    End Sub
    ''' <summary>
    ''' Box C4 writes slot 3.
    ''' </summary>
    Private Sub txtC4_UHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC4_UHF.TextChanged

        Packages(3).UHF = txtC4_UHF.Text

    End Sub
    ''' <summary>
    ''' Box C5 writes slot 4.
    ''' </summary>
    Private Sub txtC5_UHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC5_UHF.TextChanged

        Packages(4).UHF = txtC5_UHF.Text

    End Sub
    ''' <summary>
    ''' The VHF boxes write by fixed slot like UHF but also call FillCommCard. With no blnFillFlight
    ''' check, the comm card is rebuilt on every keystroke and on every programmatic fill of these
    ''' boxes.
    ''' </summary>
    Private Sub txtC1_VHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC1_VHF.TextChanged

        Packages(0).VHF = txtC1_VHF.Text
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Slot 1 VHF, followed by the same comm card refresh.
    ''' </summary>
    Private Sub txtC2_VHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC2_VHF.TextChanged

        Packages(1).VHF = txtC2_VHF.Text
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Slot 2 VHF, followed by the same comm card refresh.
    ''' </summary>
    Private Sub txtC3_VHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC3_VHF.TextChanged

        Packages(2).VHF = txtC3_VHF.Text
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Slot 3 VHF, followed by the same comm card refresh.
    ''' </summary>
    Private Sub txtC4_VHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC4_VHF.TextChanged

        Packages(3).VHF = txtC4_VHF.Text
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Slot 4 VHF, followed by the same comm card refresh.
    ''' </summary>
    Private Sub txtC5_VHF_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC5_VHF.TextChanged

        Packages(4).VHF = txtC5_VHF.Text
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Package TCN box 1 always targets row 0, whatever SelFltInPack holds. It writes both the
    ''' package TCN and flight 1's lead TCN, so the pairing set up by txtLead_TCN holds from this
    ''' side too.
    ''' </summary>
    Private Sub txtTCN_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_1.TextChanged

        ' The guard skips the write and the comm card refresh while boxes are being filled,
        ' including when txtLead_TCN_Leave sets this box during a fill.
        If blnFillFlight = False Then
            Packages(0).TCN = txtTCN_1.Text
            tblFlight(0).Lead_TCN = txtTCN_1.Text
            FillCommCard()
        End If

    End Sub
    ''' <summary>
    ''' On Leave the tables are rewritten without the guard. The lead TCN box is updated only when
    ''' flight 1 is the selected flight, because that box shows whichever flight is selected.
    ''' </summary>
    Private Sub txtTCN_1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_1.Leave

        Packages(0).TCN = txtTCN_1.Text
        tblFlight(0).Lead_TCN = txtTCN_1.Text
        ' Setting txtLead_TCN.Text raises txtLead_TCN_TextChanged, which, outside a fill, writes
        ' the same text into tblFlight(0) and Packages(0) again. Both tables therefore end with
        ' one value.
        If SelFltInPack = 1 Then txtLead_TCN.Text = tblFlight(0).Lead_TCN
        ' FillCommCard runs on every Leave, even when the text did not change.
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Box 2 follows box 1's pattern with row 1.
    ''' </summary>
    Private Sub txtTCN_2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_2.TextChanged

        If blnFillFlight = False Then
            Packages(1).TCN = txtTCN_2.Text
            tblFlight(1).Lead_TCN = txtTCN_2.Text
            FillCommCard()
        End If

    End Sub
    ''' <summary>
    ''' Row 1 is mirrored into the lead TCN box only when SelFltInPack is 2.
    ''' </summary>
    Private Sub txtTCN_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_2.Leave

        Packages(1).TCN = txtTCN_2.Text
        tblFlight(1).Lead_TCN = txtTCN_2.Text
        If SelFltInPack = 2 Then txtLead_TCN.Text = tblFlight(1).Lead_TCN
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Box 3 follows box 1's pattern with row 2.
    ''' </summary>
    Private Sub txtTCN_3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_3.TextChanged

        If blnFillFlight = False Then
            Packages(2).TCN = txtTCN_3.Text
            tblFlight(2).Lead_TCN = txtTCN_3.Text
            FillCommCard()
        End If

    End Sub
    ''' <summary>
    ''' Row 2 is mirrored into the lead TCN box only when SelFltInPack is 3.
    ''' </summary>
    Private Sub txtTCN_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_3.Leave

        Packages(2).TCN = txtTCN_3.Text
        tblFlight(2).Lead_TCN = txtTCN_3.Text
        If SelFltInPack = 3 Then txtLead_TCN.Text = tblFlight(2).Lead_TCN
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Box 4 follows box 1's pattern with row 3.
    ''' </summary>
    Private Sub txtTCN_4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_4.TextChanged

        If blnFillFlight = False Then
            Packages(3).TCN = txtTCN_4.Text
            tblFlight(3).Lead_TCN = txtTCN_4.Text
            FillCommCard()
        End If

    End Sub
    ''' <summary>
    ''' Row 3 is mirrored into the lead TCN box only when SelFltInPack is 4.
    ''' </summary>
    Private Sub txtTCN_4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_4.Leave

        Packages(3).TCN = txtTCN_4.Text
        tblFlight(3).Lead_TCN = txtTCN_4.Text
        If SelFltInPack = 4 Then txtLead_TCN.Text = tblFlight(3).Lead_TCN
        FillCommCard()

    End Sub
    ''' <summary>
    ''' Box 5 follows box 1's pattern with row 4.
    ''' </summary>
    Private Sub txtTCN_5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_5.TextChanged

        If blnFillFlight = False Then
            Packages(4).TCN = txtTCN_5.Text
            tblFlight(4).Lead_TCN = txtTCN_5.Text
            FillCommCard()
        End If

    End Sub
    ''' <summary>
    ''' Row 4 is mirrored into the lead TCN box only when SelFltInPack is 5. With any other
    ''' selection the lead box keeps showing its own flight.
    ''' </summary>
    Private Sub txtTCN_5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTCN_5.Leave

        Packages(4).TCN = txtTCN_5.Text
        tblFlight(4).Lead_TCN = txtTCN_5.Text
        If SelFltInPack = 5 Then txtLead_TCN.Text = tblFlight(4).Lead_TCN
        FillCommCard()

    End Sub
#End Region

End Class
