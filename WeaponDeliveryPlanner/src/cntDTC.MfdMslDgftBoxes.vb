' Keeps the MSL and DGFT button-assignment combo boxes in step with fclsMain.CampMFD and with each
' other. Each SelectedIndexChanged handler passes its box's selected item through CStr and
' MfdToInteger, then stores the result in the Left, Center or Right field of one MSL or DGF entry,
' where box number n maps to array index n - 1. It then moves to index 0 every other box of the
' same family (the twelve MSL boxes, or the twelve DGFT boxes) whose SelectedIndex equals its own.
' Each reset raises that box's SelectedIndexChanged event in turn, so any handler on it runs as
' well. Every handler ends by clearing blnCallsignSaved and calling Check_Saved_Status.
Partial Public Class cntDTC
    Inherits UserControl

#Region "MFD"

    ''' <summary>
    ''' Stores the pick for the right slot of the third MSL entry, MSL(2), then clears duplicates
    ''' across all four MSL rows. The comparison is by SelectedIndex, not by text, so it relies on
    ''' every MSL box listing the same items in the same order. Example: if cboMSL3_Right moves to
    ''' index 4 while cboMSL1_Left sits at 4, cboMSL1_Left is set to 0, and any handler on it then
    ''' runs for item 0.
    ''' </summary>
    Private Sub cboMSL3_Right_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMSL3_Right.SelectedIndexChanged

        ' The model is written before any duplicates are cleared, so MSL(2).Right already holds
        ' the new value while the handlers of the reset boxes run.
        fclsMain.CampMFD.MSL(2).Right = MfdToInteger(CStr(cboMSL3_Right.SelectedItem))
        ' This row's Left and Center are checked first, then rows one, two and four. The order
        ' does not change the outcome, because each check only moves a box to 0 and so cannot
        ' alter the index being compared against.
        If cboMSL3_Left.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If
        If cboMSL3_Center.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If
        ' If cboMSL3_Right is itself at index 0, every other MSL box already at 0 matches here and
        ' is assigned 0 again, which leaves it where it was. Index 0 is therefore the one position
        ' several boxes may share.
        If cboMSL1_Left.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If
        If cboMSL1_Center.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If
        If cboMSL1_Right.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If
        If cboMSL2_Left.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If
        ' A box with no selection has SelectedIndex -1. An unselected cboMSL3_Right therefore
        ' matches any other unselected MSL box and moves it to 0.
        If cboMSL2_Center.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If
        If cboMSL2_Right.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If
        If cboMSL4_Left.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If
        If cboMSL4_Center.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If
        If cboMSL4_Right.SelectedIndex = cboMSL3_Right.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        ' WinForms raises SelectedIndexChanged for changes made by code as well as by the user.
        ' This flag clear and status call therefore also happen whenever other code sets this box.
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Same pattern for the left slot of the fourth MSL entry, MSL(3). Example: cboMSL4_Left goes
    ''' to 2 while cboMSL4_Right is at 2 and cboMSL2_Center is at 5. Only cboMSL4_Right is reset.
    ''' Its handler below then rewrites MSL(3).Right from item 0, and its own checks compare against
    ''' 0, so they only reassign boxes already at 0.
    ''' </summary>
    Private Sub cboMSL4_Left_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMSL4_Left.SelectedIndexChanged

        ' The stored number is whatever MfdToInteger returns for the item's text, not the list
        ' position. This is why the model and the duplicate checks use different values.
        fclsMain.CampMFD.MSL(3).Left = MfdToInteger(CStr(cboMSL4_Left.SelectedItem))
        If cboMSL4_Center.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If
        If cboMSL4_Right.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If
        If cboMSL1_Left.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If
        If cboMSL1_Center.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If
        If cboMSL1_Right.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If
        If cboMSL2_Left.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If
        If cboMSL2_Center.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If
        If cboMSL2_Right.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If
        ' Rows one to three are cleared as well, so a position chosen here is removed from every
        ' other MSL box, not only from row four.
        If cboMSL3_Left.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If
        If cboMSL3_Center.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If
        If cboMSL3_Right.SelectedIndex = cboMSL4_Left.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        ' When a reset above reaches a handler that ends the same way, the flag is cleared and
        ' Check_Saved_Status is called again. One user pick can therefore cause several status
        ' refreshes.
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Center slot of MSL(3). Trace: cboMSL4_Center picks 3 while cboMSL4_Left holds 3.
    ''' cboMSL4_Left is set to 0, and the cboMSL4_Left handler runs and stores item 0's value in
    ''' MSL(3).Left. Its checks look for boxes at 0 and find none to move, since boxes at 0 are only
    ''' reassigned 0. Control then returns here, and the remaining checks continue with index 3.
    ''' </summary>
    Private Sub cboMSL4_Center_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMSL4_Center.SelectedIndexChanged

        fclsMain.CampMFD.MSL(3).Center = MfdToInteger(CStr(cboMSL4_Center.SelectedItem))
        ' The nested handler run caused by this assignment finishes before the next If is
        ' evaluated, because event handlers run synchronously on the UI thread.
        If cboMSL4_Left.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If
        If cboMSL4_Right.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If
        If cboMSL1_Left.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If
        If cboMSL1_Center.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If
        If cboMSL1_Right.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If
        If cboMSL2_Left.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If
        If cboMSL2_Center.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If
        If cboMSL2_Right.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If
        If cboMSL3_Left.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If
        If cboMSL3_Center.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If
        If cboMSL3_Right.SelectedIndex = cboMSL4_Center.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Right slot of MSL(3). It mirrors cboMSL3_Right but checks row four's Left and Center first.
    ''' Example: picking index 1 here while cboMSL4_Left and cboMSL1_Center both sit at 1 resets
    ''' cboMSL4_Left first, then cboMSL1_Center, and each reset runs that box's handler before the
    ''' next check.
    ''' </summary>
    Private Sub cboMSL4_Right_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMSL4_Right.SelectedIndexChanged

        ' The handlers in this file index MSL up to 3, so CampMFD.MSL must hold at least four
        ' entries. No range check is made here.
        fclsMain.CampMFD.MSL(3).Right = MfdToInteger(CStr(cboMSL4_Right.SelectedItem))
        If cboMSL4_Left.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If
        If cboMSL4_Center.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If
        If cboMSL1_Left.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If
        If cboMSL1_Center.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If
        If cboMSL1_Right.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If
        If cboMSL2_Left.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If
        If cboMSL2_Center.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If
        If cboMSL2_Right.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If
        If cboMSL3_Left.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If
        If cboMSL3_Center.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If
        If cboMSL3_Right.SelectedIndex = cboMSL4_Right.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' First DGFT handler. DGFT box n writes DGF(n - 1), and the duplicate checks cover only the
    ''' twelve DGFT boxes. An index used in an MSL box can therefore also be used in a DGFT box.
    ''' </summary>
    Private Sub cboDGFT1_Left_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT1_Left.SelectedIndexChanged
        ' The DGFT handlers here index DGF up to 3, so CampMFD.DGF must hold at least four
        ' entries. No range check is made.
        fclsMain.CampMFD.DGF(0).Left = MfdToInteger(CStr(cboDGFT1_Left.SelectedItem))
        If cboDGFT1_Center.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        ' cboDGFT1_Left.SelectedIndex is re-read in every If but cannot change during the cascade.
        ' The reset handlers only assign 0, and a box already at 0 stays at 0.
        If cboDGFT2_Left.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT1_Left.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Center slot of DGF(0). Example: cboDGFT1_Center moves to 2 while cboDGFT3_Right holds 2.
    ''' cboDGFT3_Right drops to 0, and its handler stores item 0's value in DGF(2).Right. The
    ''' earlier DGF(2).Right value is lost, not moved here.
    ''' </summary>
    Private Sub cboDGFT1_Center_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT1_Center.SelectedIndexChanged
        fclsMain.CampMFD.DGF(0).Center = MfdToInteger(CStr(cboDGFT1_Center.SelectedItem))
        ' Row one's Left and Right are checked before rows two to four, matching the pattern of
        ' the other DGFT handlers.
        If cboDGFT1_Left.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT2_Left.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT1_Center.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right slot of DGF(0). Displaced boxes go to 0 instead of taking this box's old value, so
    ''' picking a position used elsewhere is not a swap. Example: cboDGFT1_Right is at 3 and
    ''' cboDGFT2_Left at 5. Picking 5 here leaves position 3 unused and cboDGFT2_Left at 0.
    ''' </summary>
    Private Sub cboDGFT1_Right_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT1_Right.SelectedIndexChanged
        fclsMain.CampMFD.DGF(0).Right = MfdToInteger(CStr(cboDGFT1_Right.SelectedItem))
        If cboDGFT1_Left.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Left.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT1_Right.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Left slot of DGF(1). Row two's Center and Right are checked first, then rows one, three and
    ''' four.
    ''' </summary>
    Private Sub cboDGFT2_Left_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT2_Left.SelectedIndexChanged
        fclsMain.CampMFD.DGF(1).Left = MfdToInteger(CStr(cboDGFT2_Left.SelectedItem))
        If cboDGFT2_Center.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        ' If this box has no selection, its SelectedIndex is -1. Any other DGFT box with no
        ' selection then matches and is moved to 0.
        If cboDGFT1_Left.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT2_Left.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Center slot of DGF(1). If cboDGFT2_Center is set to 0, each DGFT box already at 0 matches
    ''' and is reassigned 0, so none of them moves. Only the model value and the saved flag change.
    ''' </summary>
    Private Sub cboDGFT2_Center_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT2_Center.SelectedIndexChanged
        fclsMain.CampMFD.DGF(1).Center = MfdToInteger(CStr(cboDGFT2_Center.SelectedItem))
        If cboDGFT2_Left.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT1_Left.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT2_Center.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right slot of DGF(1). Example: the pick is 7 and both cboDGFT3_Center and cboDGFT4_Left hold
    ''' 7. cboDGFT3_Center's handler runs first and finishes, then cboDGFT4_Left is reset and its
    ''' handler writes DGF(3).Left from item 0.
    ''' </summary>
    Private Sub cboDGFT2_Right_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT2_Right.SelectedIndexChanged
        fclsMain.CampMFD.DGF(1).Right = MfdToInteger(CStr(cboDGFT2_Right.SelectedItem))
        If cboDGFT2_Left.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Left.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT2_Right.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Left slot of DGF(2). Because of the cascade, one change here can rewrite up to eleven other
    ''' DGF fields, one for each DGFT box that matched and was moved to 0.
    ''' </summary>
    Private Sub cboDGFT3_Left_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT3_Left.SelectedIndexChanged
        fclsMain.CampMFD.DGF(2).Left = MfdToInteger(CStr(cboDGFT3_Left.SelectedItem))
        If cboDGFT3_Center.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        ' Rows one and two come before row four here. Each If still compares against the unchanged
        ' index of cboDGFT3_Left.
        If cboDGFT1_Left.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT2_Left.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT3_Left.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Center slot of DGF(2). It is reached both from user picks and from other DGFT handlers that
    ''' reset it to 0; in the second case its checks only touch boxes already at 0.
    ''' </summary>
    Private Sub cboDGFT3_Center_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT3_Center.SelectedIndexChanged
        fclsMain.CampMFD.DGF(2).Center = MfdToInteger(CStr(cboDGFT3_Center.SelectedItem))
        ' Row three's Left and Right are checked first. Example: with cboDGFT3_Left at 4 and a new
        ' pick of 4 here, DGF(2).Left is rewritten from item 0 and DGF(2).Center gets the value
        ' for item 4.
        If cboDGFT3_Left.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If
        If cboDGFT1_Left.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT2_Left.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT3_Center.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Right slot of DGF(2). Example: cboDGFT1_Left and cboDGFT3_Right both choose index 1 in turn.
    ''' The later pick wins, and cboDGFT1_Left ends at 0 with DGF(0).Left rewritten from item 0.
    ''' </summary>
    Private Sub cboDGFT3_Right_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT3_Right.SelectedIndexChanged
        fclsMain.CampMFD.DGF(2).Right = MfdToInteger(CStr(cboDGFT3_Right.SelectedItem))
        ' A reset is skipped when indices differ, so boxes holding other positions keep both their
        ' selection and their stored DGF value.
        If cboDGFT3_Left.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Left.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT2_Left.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT4_Left.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT4_Left.SelectedIndex = 0
        End If
        If cboDGFT4_Center.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT3_Right.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Left slot of DGF(3), the highest DGF entry written in this file. Row four's Center and Right
    ''' are checked first, then rows one to three.
    ''' </summary>
    Private Sub cboDGFT4_Left_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDGFT4_Left.SelectedIndexChanged
        fclsMain.CampMFD.DGF(3).Left = MfdToInteger(CStr(cboDGFT4_Left.SelectedItem))
        ' If cboDGFT4_Left has just been moved to 0, the checks below match only boxes also at 0,
        ' and reassigning 0 leaves them unchanged.
        If cboDGFT4_Center.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT4_Center.SelectedIndex = 0
        End If
        If cboDGFT4_Right.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT4_Right.SelectedIndex = 0
        End If
        If cboDGFT1_Left.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT1_Left.SelectedIndex = 0
        End If
        If cboDGFT1_Center.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT1_Center.SelectedIndex = 0
        End If
        If cboDGFT1_Right.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT1_Right.SelectedIndex = 0
        End If
        If cboDGFT2_Left.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT2_Left.SelectedIndex = 0
        End If
        If cboDGFT2_Center.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT2_Center.SelectedIndex = 0
        End If
        If cboDGFT2_Right.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT2_Right.SelectedIndex = 0
        End If
        If cboDGFT3_Left.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT3_Left.SelectedIndex = 0
        End If
        If cboDGFT3_Center.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT3_Center.SelectedIndex = 0
        End If
        If cboDGFT3_Right.SelectedIndex = cboDGFT4_Left.SelectedIndex Then
            cboDGFT3_Right.SelectedIndex = 0
        End If

        'mark callsign as unsaved and update labels
        blnCallsignSaved = False
        ' Called only after all eleven checks, so it runs once the other DGFT boxes have settled
        ' for this pick.
        Check_Saved_Status()
    End Sub

#End Region

End Class
