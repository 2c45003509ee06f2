' Keeps the MFD settings held in fclsMain.CampMFD in step with this control's combo boxes and
' check boxes, with one event handler per control. The DGFT4 combo handlers store the converted
' selection into DGF(3), then move any other DGFT combo at the same list position back to position
' 0. Apart from position 0, the new choice is then held by no other DGFT combo. The A-G, A-A, NAV
' and MSL check boxes come in Left/Center/Right triplets per MFD that behave like radio buttons
' and set that entry's Csel to 2, 1 or 0. Each handler that changes the model then clears
' blnCallsignSaved and calls Check_Saved_Status.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " DGF4 "
    ''' <summary>
    ''' Runs whenever the center DGFT4 selection changes, whether the user or code changed it. The
    ''' new value goes into DGF(3).Center first. Only then are the other eleven DGFT combos checked
    ''' for a clash, and each reset below raises that combo's own SelectedIndexChanged event.
    ''' </summary>
    Private Sub cboDGFT4_Center_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDGFT4_Center.SelectedIndexChanged
        ' MfdToInteger converts the selected list item to the integer kept in the model. DGF(3) is
        ' the fourth DGF entry, matching the DGFT4 combos.
        fclsMain.CampMFD.DGF(3).Center = MfdToInteger(cboDGFT4_Center.SelectedItem)
        ' Clashes are found by SelectedIndex, not by item text, so this holds only while every
        ' DGFT combo lists the same items in the same order. Example: if Center is set to position
        ' 3 and Left already sits at 3, Left is moved to position 0, while a Left at 2 is left
        ' alone.
        If cboDGFT4_Left.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT4_Left.SelectedIndex = 0
        ' If this combo has no selection (SelectedIndex -1), any other combo also without one
        ' matches and is set to position 0.
        If cboDGFT4_Right.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT4_Right.SelectedIndex = 0
        ' The same test is repeated for pages 1 to 3, so a choice in DGFT4 can clear a slot on
        ' another page as well as on its own.
        If cboDGFT1_Left.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT1_Left.SelectedIndex = 0
        If cboDGFT1_Center.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT1_Center.SelectedIndex = 0
        If cboDGFT1_Right.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT1_Right.SelectedIndex = 0
        If cboDGFT2_Left.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT2_Left.SelectedIndex = 0
        If cboDGFT2_Center.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT2_Center.SelectedIndex = 0
        If cboDGFT2_Right.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT2_Right.SelectedIndex = 0
        If cboDGFT3_Left.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT3_Left.SelectedIndex = 0
        If cboDGFT3_Center.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT3_Center.SelectedIndex = 0
        ' Position 0 is the reset target, so it is the one position several combos can share. When
        ' Center itself moves to 0, every combo already at 0 matches and is simply assigned 0
        ' again.
        If cboDGFT3_Right.SelectedIndex = cboDGFT4_Center.SelectedIndex Then cboDGFT3_Right.SelectedIndex = 0

        ' Any DGFT4 center change marks the callsign data unsaved, even a change back to a
        ' previously saved value. The flag is set after the model and the other combos are updated
        ' and before Check_Saved_Status is called.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
    ''' <summary>
    ''' Mirror of the center handler for the right DGFT4 slot: the value goes to DGF(3).Right, then
    ''' any of the other eleven combos at the same position is reset to 0. A clash resolves in
    ''' favour of the slot just changed. For example, picking position 5 on Right while Center holds
    ''' 5 moves Center to 0.
    ''' </summary>
    Private Sub cboDGFT4_Right_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDGFT4_Right.SelectedIndexChanged
        fclsMain.CampMFD.DGF(3).Right = MfdToInteger(cboDGFT4_Right.SelectedItem)
        ' Right is not compared with itself. The two same-page checks cover Left and Center, and
        ' the nine after them cover pages 1 to 3.
        If cboDGFT4_Left.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT4_Left.SelectedIndex = 0
        ' Resetting Center here raises cboDGFT4_Center_SelectedIndexChanged. That handler stores
        ' 0's item into DGF(3).Center and then only reassigns 0 to combos already at 0, so it does
        ' not undo this handler's work.
        If cboDGFT4_Center.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT4_Center.SelectedIndex = 0
        If cboDGFT1_Left.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT1_Left.SelectedIndex = 0
        If cboDGFT1_Center.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT1_Center.SelectedIndex = 0
        If cboDGFT1_Right.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT1_Right.SelectedIndex = 0
        If cboDGFT2_Left.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT2_Left.SelectedIndex = 0
        If cboDGFT2_Center.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT2_Center.SelectedIndex = 0
        If cboDGFT2_Right.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT2_Right.SelectedIndex = 0
        If cboDGFT3_Left.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT3_Left.SelectedIndex = 0
        If cboDGFT3_Center.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT3_Center.SelectedIndex = 0
        If cboDGFT3_Right.SelectedIndex = cboDGFT4_Right.SelectedIndex Then cboDGFT3_Right.SelectedIndex = 0

        ' The unsaved mark is set on every call, including calls triggered indirectly when the
        ' center handler resets Right to position 0.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub
#End Region

#Region " A-G "
    ''' <summary>
    ''' First of the Left/Center/Right check box triplets; each triplet acts as a single choice for
    ''' one MFD entry. Checking Left unticks the other two boxes and records Csel = 2 for A_G(0),
    ''' the entry behind MFD1 in the A-G group.
    ''' </summary>
    Private Sub chbAG_MFD1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD1_Left.CheckedChanged
        ' Only a change to Checked does anything. Unticking the box, by the user or by a sibling
        ' handler, leaves Csel and the saved flag as they were, so the model keeps the last ticked
        ' position even when all three boxes end up clear. An Indeterminate state, if the box
        ' allows one, is ignored too.
        If chbAG_MFD1_Left.CheckState = CheckState.Checked Then
            ' Unticking a sibling raises that sibling's CheckedChanged handler, which sees
            ' Unchecked and does nothing. This keeps the three handlers from setting each other's
            ' boxes in a loop.
            chbAG_MFD1_Center.CheckState = CheckState.Unchecked
            chbAG_MFD1_Right.CheckState = CheckState.Unchecked
            ' Csel counts from the right: Left = 2, Center = 1, Right = 0, and the same mapping
            ' holds in every triplet below.
            fclsMain.CampMFD.A_G(0).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    ''' <summary>
    ''' Center box for MFD1. Ticking it clears Left and Right and stores Csel = 1, so switching over
    ''' from Left changes A_G(0).Csel from 2 to 1.
    ''' </summary>
    Private Sub chbAG_MFD1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD1_Center.CheckedChanged
        If chbAG_MFD1_Center.CheckState = CheckState.Checked Then
            chbAG_MFD1_Left.CheckState = CheckState.Unchecked
            chbAG_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(0).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    ''' <summary>
    ''' Right box stores 0, the lowest Csel, so the stored order is the reverse of the on-screen
    ''' Left-to-Right order.
    ''' </summary>
    Private Sub chbAG_MFD1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD1_Right.CheckedChanged
        If chbAG_MFD1_Right.CheckState = CheckState.Checked Then
            chbAG_MFD1_Left.CheckState = CheckState.Unchecked
            chbAG_MFD1_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(0).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' Second A-G triplet, with the same logic, but the MFD2 boxes write A_G(1). The array index is
    ''' the MFD number minus one.
    ''' </summary>
    Private Sub chbAG_MFD2_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD2_Left.CheckedChanged
        If chbAG_MFD2_Left.CheckState = CheckState.Checked Then
            chbAG_MFD2_Center.CheckState = CheckState.Unchecked
            chbAG_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(1).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    ''' <summary>
    ''' Ticking Center on MFD2 clears only MFD2's Left and Right. Boxes of other MFDs are untouched,
    ''' because exclusivity holds within a single triplet.
    ''' </summary>
    Private Sub chbAG_MFD2_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD2_Center.CheckedChanged
        If chbAG_MFD2_Center.CheckState = CheckState.Checked Then
            chbAG_MFD2_Left.CheckState = CheckState.Unchecked
            chbAG_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(1).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAG_MFD2_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD2_Right.CheckedChanged
        If chbAG_MFD2_Right.CheckState = CheckState.Checked Then
            chbAG_MFD2_Left.CheckState = CheckState.Unchecked
            chbAG_MFD2_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(1).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD3 boxes write A_G(2). A tick here does not affect the Csel already stored for MFD1, MFD2
    ''' or MFD4.
    ''' </summary>
    Private Sub chbAG_MFD3_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD3_Left.CheckedChanged
        If chbAG_MFD3_Left.CheckState = CheckState.Checked Then
            chbAG_MFD3_Center.CheckState = CheckState.Unchecked
            chbAG_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(2).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAG_MFD3_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD3_Center.CheckedChanged
        If chbAG_MFD3_Center.CheckState = CheckState.Checked Then
            chbAG_MFD3_Left.CheckState = CheckState.Unchecked
            chbAG_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(2).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    ''' <summary>
    ''' Right on MFD3 sets A_G(2).Csel to 0 after unticking the two boxes to its left.
    ''' </summary>
    Private Sub chbAG_MFD3_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD3_Right.CheckedChanged
        If chbAG_MFD3_Right.CheckState = CheckState.Checked Then
            chbAG_MFD3_Left.CheckState = CheckState.Unchecked
            chbAG_MFD3_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(2).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD4 boxes write A_G(3), the highest A_G index set by these handlers.
    ''' </summary>
    Private Sub chbAG_MFD4_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD4_Left.CheckedChanged
        If chbAG_MFD4_Left.CheckState = CheckState.Checked Then
            chbAG_MFD4_Center.CheckState = CheckState.Unchecked
            chbAG_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(3).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAG_MFD4_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD4_Center.CheckedChanged
        If chbAG_MFD4_Center.CheckState = CheckState.Checked Then
            chbAG_MFD4_Left.CheckState = CheckState.Unchecked
            chbAG_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(3).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAG_MFD4_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAG_MFD4_Right.CheckedChanged
        If chbAG_MFD4_Right.CheckState = CheckState.Checked Then
            chbAG_MFD4_Left.CheckState = CheckState.Unchecked
            chbAG_MFD4_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_G(3).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
#End Region

#Region " A-A "
    ''' <summary>
    ''' The A-A triplets repeat the A-G pattern against the separate A_A array. Ticking MFD1 Left
    ''' here sets A_A(0).Csel = 2 without changing A_G(0).
    ''' </summary>
    Private Sub chbAA_MFD1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD1_Left.CheckedChanged
        If chbAA_MFD1_Left.CheckState = CheckState.Checked Then
            chbAA_MFD1_Center.CheckState = CheckState.Unchecked
            chbAA_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(0).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD1_Center.CheckedChanged
        If chbAA_MFD1_Center.CheckState = CheckState.Checked Then
            chbAA_MFD1_Left.CheckState = CheckState.Unchecked
            chbAA_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(0).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD1_Right.CheckedChanged
        If chbAA_MFD1_Right.CheckState = CheckState.Checked Then
            chbAA_MFD1_Left.CheckState = CheckState.Unchecked
            chbAA_MFD1_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(0).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD2 in A-A maps to A_A(1). Ticking Center and then Right moves A_A(1).Csel from 1 to 0, and
    ''' each step clears blnCallsignSaved.
    ''' </summary>
    Private Sub chbAA_MFD2_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD2_Left.CheckedChanged
        If chbAA_MFD2_Left.CheckState = CheckState.Checked Then
            chbAA_MFD2_Center.CheckState = CheckState.Unchecked
            chbAA_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(1).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD2_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD2_Center.CheckedChanged
        If chbAA_MFD2_Center.CheckState = CheckState.Checked Then
            chbAA_MFD2_Left.CheckState = CheckState.Unchecked
            chbAA_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(1).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD2_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD2_Right.CheckedChanged
        If chbAA_MFD2_Right.CheckState = CheckState.Checked Then
            chbAA_MFD2_Left.CheckState = CheckState.Unchecked
            chbAA_MFD2_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(1).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD3 A-A boxes write A_A(2). The sibling unticks keep at most one of the three MFD3 boxes
    ''' ticked after any click.
    ''' </summary>
    Private Sub chbAA_MFD3_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD3_Left.CheckedChanged
        If chbAA_MFD3_Left.CheckState = CheckState.Checked Then
            chbAA_MFD3_Center.CheckState = CheckState.Unchecked
            chbAA_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(2).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD3_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD3_Center.CheckedChanged
        If chbAA_MFD3_Center.CheckState = CheckState.Checked Then
            chbAA_MFD3_Left.CheckState = CheckState.Unchecked
            chbAA_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(2).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD3_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD3_Right.CheckedChanged
        If chbAA_MFD3_Right.CheckState = CheckState.Checked Then
            chbAA_MFD3_Left.CheckState = CheckState.Unchecked
            chbAA_MFD3_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(2).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD4 A-A boxes write A_A(3) using the same Left = 2 mapping.
    ''' </summary>
    Private Sub chbAA_MFD4_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD4_Left.CheckedChanged
        If chbAA_MFD4_Left.CheckState = CheckState.Checked Then
            chbAA_MFD4_Center.CheckState = CheckState.Unchecked
            chbAA_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(3).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD4_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD4_Center.CheckedChanged
        If chbAA_MFD4_Center.CheckState = CheckState.Checked Then
            chbAA_MFD4_Left.CheckState = CheckState.Unchecked
            chbAA_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(3).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbAA_MFD4_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbAA_MFD4_Right.CheckedChanged
        If chbAA_MFD4_Right.CheckState = CheckState.Checked Then
            chbAA_MFD4_Left.CheckState = CheckState.Unchecked
            chbAA_MFD4_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.A_A(3).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
#End Region

#Region " NAV "
    ''' <summary>
    ''' NAV triplets follow the same Left = 2, Center = 1, Right = 0 mapping against the NAV array,
    ''' with MFD1 using NAV(0).
    ''' </summary>
    Private Sub chbNAV_MFD1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD1_Left.CheckedChanged
        If chbNAV_MFD1_Left.CheckState = CheckState.Checked Then
            chbNAV_MFD1_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(0).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD1_Center.CheckedChanged
        If chbNAV_MFD1_Center.CheckState = CheckState.Checked Then
            chbNAV_MFD1_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(0).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD1_Right.CheckedChanged
        If chbNAV_MFD1_Right.CheckState = CheckState.Checked Then
            chbNAV_MFD1_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD1_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(0).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD2 NAV boxes write NAV(1). Unticking the ticked box by hand leaves NAV(1).Csel at its last
    ''' value.
    ''' </summary>
    Private Sub chbNAV_MFD2_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD2_Left.CheckedChanged
        If chbNAV_MFD2_Left.CheckState = CheckState.Checked Then
            chbNAV_MFD2_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(1).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD2_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD2_Center.CheckedChanged
        If chbNAV_MFD2_Center.CheckState = CheckState.Checked Then
            chbNAV_MFD2_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(1).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD2_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD2_Right.CheckedChanged
        If chbNAV_MFD2_Right.CheckState = CheckState.Checked Then
            chbNAV_MFD2_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD2_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(1).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD3 NAV boxes write NAV(2).
    ''' </summary>
    Private Sub chbNAV_MFD3_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD3_Left.CheckedChanged
        If chbNAV_MFD3_Left.CheckState = CheckState.Checked Then
            chbNAV_MFD3_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(2).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD3_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD3_Center.CheckedChanged
        If chbNAV_MFD3_Center.CheckState = CheckState.Checked Then
            chbNAV_MFD3_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(2).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD3_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD3_Right.CheckedChanged
        If chbNAV_MFD3_Right.CheckState = CheckState.Checked Then
            chbNAV_MFD3_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD3_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(2).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD4 NAV boxes write NAV(3), following the MFD-number-minus-one indexing.
    ''' </summary>
    Private Sub chbNAV_MFD4_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD4_Left.CheckedChanged
        If chbNAV_MFD4_Left.CheckState = CheckState.Checked Then
            chbNAV_MFD4_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(3).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD4_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD4_Center.CheckedChanged
        If chbNAV_MFD4_Center.CheckState = CheckState.Checked Then
            chbNAV_MFD4_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(3).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbNAV_MFD4_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbNAV_MFD4_Right.CheckedChanged
        If chbNAV_MFD4_Right.CheckState = CheckState.Checked Then
            chbNAV_MFD4_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD4_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.NAV(3).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
#End Region

#Region " MSL "
    ''' <summary>
    ''' MSL triplets use the MSL array with the same mapping, so ticking MFD1 Left stores
    ''' MSL(0).Csel = 2.
    ''' </summary>
    Private Sub chbMSL_MFD1_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD1_Left.CheckedChanged
        If chbMSL_MFD1_Left.CheckState = CheckState.Checked Then
            chbMSL_MFD1_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(0).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD1_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD1_Center.CheckedChanged
        If chbMSL_MFD1_Center.CheckState = CheckState.Checked Then
            chbMSL_MFD1_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(0).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD1_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD1_Right.CheckedChanged
        If chbMSL_MFD1_Right.CheckState = CheckState.Checked Then
            chbMSL_MFD1_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD1_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(0).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD2 MSL boxes write MSL(1).
    ''' </summary>
    Private Sub chbMSL_MFD2_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD2_Left.CheckedChanged
        If chbMSL_MFD2_Left.CheckState = CheckState.Checked Then
            chbMSL_MFD2_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(1).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD2_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD2_Center.CheckedChanged
        If chbMSL_MFD2_Center.CheckState = CheckState.Checked Then
            chbMSL_MFD2_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(1).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD2_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD2_Right.CheckedChanged
        If chbMSL_MFD2_Right.CheckState = CheckState.Checked Then
            chbMSL_MFD2_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD2_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(1).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' MFD3 MSL boxes write MSL(2).
    ''' </summary>
    Private Sub chbMSL_MFD3_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD3_Left.CheckedChanged
        If chbMSL_MFD3_Left.CheckState = CheckState.Checked Then
            chbMSL_MFD3_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(2).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD3_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD3_Center.CheckedChanged
        If chbMSL_MFD3_Center.CheckState = CheckState.Checked Then
            chbMSL_MFD3_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(2).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    ''' <summary>
    ''' Ticking Right on MFD3 clears Left and Center and stores Csel = 0 into MSL(2). It then marks
    ''' the data unsaved, the same way the other check box handlers do.
    ''' </summary>
    Private Sub chbMSL_MFD3_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD3_Right.CheckedChanged
        If chbMSL_MFD3_Right.CheckState = CheckState.Checked Then
            chbMSL_MFD3_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD3_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(2).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
#End Region

End Class
