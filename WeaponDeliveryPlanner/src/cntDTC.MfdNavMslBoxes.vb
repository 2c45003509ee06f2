' Keeps the NAV and MSL display choices held in fclsMain.CampMFD in step with a grid of combo
' boxes, one per left, center and right position in each numbered set. Each SelectedIndexChanged
' handler converts its box's chosen item with MfdToInteger and stores it in the matching
' zero-based slot, so cboNAV3 maps to NAV(2) and cboMSL1 to MSL(0). It then moves every other box
' in the same group that holds the same index back to index 0, and each such reset raises that
' box's own SelectedIndexChanged event. Each handler ends by clearing blnCallsignSaved and calling
' Check_Saved_Status.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region "Form Controls"

    ' Begin user controls code

#Region "NAV Controls"

    ''' <summary>
    ''' Runs whenever cboNAV3_Left changes, whether the user picked an item or another handler reset
    ''' this box to 0. NAV(2).Left is written before the duplicate sweep, so the stored value always
    ''' matches this box's current item. The sweep compares list positions, not item values, so it
    ''' only catches equal choices when every NAV box lists the same items in the same order.
    ''' </summary>
    Private Sub cboNAV3_Left_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNAV3_Left.SelectedIndexChanged
        ' Update Current NAV MFD array
        fclsMain.CampMFD.NAV(2).Left = MfdToInteger(cboNAV3_Left.SelectedItem)

        ' Check other controls for duplicate selections
        If cboNAV3_Center.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            ' Giving SelectedIndex a new value raises this box's SelectedIndexChanged event, so
            ' its handler runs nested inside this one and rewrites its own CampMFD slot from item
            ' 0 before this sweep resumes. Assigning 0 to a box already at 0 raises nothing, which
            ' is why many boxes can share index 0 without the handlers looping.
            cboNAV3_Center.SelectedIndex = 0
        End If

        If cboNAV3_Right.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV3_Right.SelectedIndex = 0
        End If

        ' The sweep crosses set boundaries, so a choice made in set 3 also clears the same index
        ' from sets 1, 2 and 4. When the sweep ends, no other NAV box shares this box's index
        ' unless that index is 0.
        If cboNAV1_Left.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV1_Left.SelectedIndex = 0
        End If

        If cboNAV1_Center.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV1_Center.SelectedIndex = 0
        End If

        If cboNAV1_Right.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV1_Right.SelectedIndex = 0
        End If

        If cboNAV2_Left.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV2_Left.SelectedIndex = 0
        End If

        If cboNAV2_Center.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV2_Center.SelectedIndex = 0
        End If

        If cboNAV2_Right.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV2_Right.SelectedIndex = 0
        End If

        If cboNAV4_Left.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV4_Left.SelectedIndex = 0
        End If

        If cboNAV4_Center.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV4_Center.SelectedIndex = 0
        End If

        If cboNAV4_Right.SelectedIndex = cboNAV3_Left.SelectedIndex Then
            cboNAV4_Right.SelectedIndex = 0
        End If

        ' The flag is cleared after the sweep and before Check_Saved_Status, so that call sees the
        ' unsaved state. A cascaded reset clears the flag and makes the call once more from inside
        ' the nested handler, so one user choice can trigger several calls.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboNAV3_Center fills NAV(2).Center, the middle field of the same record that the left and
    ''' right boxes of set 3 fill. The sweep visits its two set 3 neighbours first and then sets 1,
    ''' 2 and 4, in the same order as the left handler.
    ''' </summary>
    Private Sub cboNAV3_Center_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNAV3_Center.SelectedIndexChanged
        ' Update Current NAV MFD array
        fclsMain.CampMFD.NAV(2).Center = MfdToInteger(cboNAV3_Center.SelectedItem)

        ' Check other controls for duplicate selections
        If cboNAV3_Left.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            ' Worked case: if set 3 center picks index 5 while set 3 left already holds 5, left
            ' drops to 0. Its handler then stores MfdToInteger of item 0 in NAV(2).Left, so left
            ' and center of NAV(2) do not both keep item 5's value.
            cboNAV3_Left.SelectedIndex = 0
        End If

        If cboNAV3_Right.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV3_Right.SelectedIndex = 0
        End If

        If cboNAV1_Left.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV1_Left.SelectedIndex = 0
        End If

        If cboNAV1_Center.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV1_Center.SelectedIndex = 0
        End If

        If cboNAV1_Right.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV1_Right.SelectedIndex = 0
        End If

        If cboNAV2_Left.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV2_Left.SelectedIndex = 0
        End If

        If cboNAV2_Center.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV2_Center.SelectedIndex = 0
        End If

        If cboNAV2_Right.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV2_Right.SelectedIndex = 0
        End If

        If cboNAV4_Left.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV4_Left.SelectedIndex = 0
        End If

        If cboNAV4_Center.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV4_Center.SelectedIndex = 0
        End If

        If cboNAV4_Right.SelectedIndex = cboNAV3_Center.SelectedIndex Then
            cboNAV4_Right.SelectedIndex = 0
        End If

        ' Runs after every sweep, even when nothing was reset. Choosing the same item again does
        ' not raise the event at all, so it does not clear the flag.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboNAV3_Right completes the set 3 record through NAV(2).Right. What is stored is the integer
    ''' that MfdToInteger returns for the selected item, not the box's index.
    ''' </summary>
    Private Sub cboNAV3_Right_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNAV3_Right.SelectedIndexChanged
        ' Update Current NAV MFD array
        fclsMain.CampMFD.NAV(2).Right = MfdToInteger(cboNAV3_Right.SelectedItem)

        ' Check other controls for duplicate selections
        If cboNAV3_Left.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            ' If this box has no selection, its SelectedIndex is -1, so any other box that also
            ' has no selection matches and is moved to index 0.
            cboNAV3_Left.SelectedIndex = 0
        End If

        If cboNAV3_Center.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV3_Center.SelectedIndex = 0
        End If

        If cboNAV1_Left.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV1_Left.SelectedIndex = 0
        End If

        If cboNAV1_Center.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV1_Center.SelectedIndex = 0
        End If

        If cboNAV1_Right.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            ' The reset box's nested handler checks the others against index 0 only, and every
            ' match is already at 0. The cascade therefore stops one level deep.
            cboNAV1_Right.SelectedIndex = 0
        End If

        If cboNAV2_Left.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV2_Left.SelectedIndex = 0
        End If

        If cboNAV2_Center.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV2_Center.SelectedIndex = 0
        End If

        If cboNAV2_Right.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV2_Right.SelectedIndex = 0
        End If

        If cboNAV4_Left.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV4_Left.SelectedIndex = 0
        End If

        If cboNAV4_Center.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV4_Center.SelectedIndex = 0
        End If

        If cboNAV4_Right.SelectedIndex = cboNAV3_Right.SelectedIndex Then
            cboNAV4_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboNAV4_Left maps to NAV(3), one less than the number in the box name, just as set 3 maps to
    ''' NAV(2). The sweep covers its own set first and then sets 1, 2 and 3.
    ''' </summary>
    Private Sub cboNAV4_Left_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNAV4_Left.SelectedIndexChanged
        ' Update Current NAV MFD array
        fclsMain.CampMFD.NAV(3).Left = MfdToInteger(cboNAV4_Left.SelectedItem)

        ' Check other controls for duplicate selections
        If cboNAV4_Center.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV4_Center.SelectedIndex = 0
        End If

        If cboNAV4_Right.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV4_Right.SelectedIndex = 0
        End If

        If cboNAV1_Left.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV1_Left.SelectedIndex = 0
        End If

        If cboNAV1_Center.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV1_Center.SelectedIndex = 0
        End If

        If cboNAV1_Right.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV1_Right.SelectedIndex = 0
        End If

        If cboNAV2_Left.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV2_Left.SelectedIndex = 0
        End If

        If cboNAV2_Center.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV2_Center.SelectedIndex = 0
        End If

        If cboNAV2_Right.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV2_Right.SelectedIndex = 0
        End If

        ' Set 3 comes last because each sweep visits the handler's own set first and then the
        ' other sets in ascending order. The order has no effect on the result, because each
        ' comparison uses this box's index, which the nested resets do not change.
        If cboNAV3_Left.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV3_Left.SelectedIndex = 0
        End If

        If cboNAV3_Center.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV3_Center.SelectedIndex = 0
        End If

        If cboNAV3_Right.SelectedIndex = cboNAV4_Left.SelectedIndex Then
            cboNAV3_Right.SelectedIndex = 0
        End If

        ' This flag and the call below are the only effects outside CampMFD. If more state comes
        ' to depend on these boxes, it belongs before this point so that Check_Saved_Status sees
        ' it.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboNAV4_Center fills NAV(3).Center. It applies the same eleven-box sweep as the other NAV
    ''' handlers, and the compared box is the one this handler names.
    ''' </summary>
    Private Sub cboNAV4_Center_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNAV4_Center.SelectedIndexChanged
        ' Update Current NAV MFD array
        fclsMain.CampMFD.NAV(3).Center = MfdToInteger(cboNAV4_Center.SelectedItem)

        ' Check other controls for duplicate selections
        If cboNAV4_Left.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV4_Left.SelectedIndex = 0
        End If

        If cboNAV4_Right.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV4_Right.SelectedIndex = 0
        End If

        If cboNAV1_Left.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV1_Left.SelectedIndex = 0
        End If

        If cboNAV1_Center.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV1_Center.SelectedIndex = 0
        End If

        If cboNAV1_Right.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV1_Right.SelectedIndex = 0
        End If

        If cboNAV2_Left.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV2_Left.SelectedIndex = 0
        End If

        If cboNAV2_Center.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV2_Center.SelectedIndex = 0
        End If

        If cboNAV2_Right.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV2_Right.SelectedIndex = 0
        End If

        ' A box in set 3 that was holding this index is taken back to 0, even though the user's
        ' current choice is in set 4. Only the box changed most recently keeps a contested item.
        If cboNAV3_Left.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV3_Left.SelectedIndex = 0
        End If

        If cboNAV3_Center.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV3_Center.SelectedIndex = 0
        End If

        If cboNAV3_Right.SelectedIndex = cboNAV4_Center.SelectedIndex Then
            cboNAV3_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboNAV4_Right fills NAV(3).Right and is the last NAV handler. Copying this handler for
    ''' another position means changing three names: the box in the Handles clause, the CampMFD
    ''' field, and the box compared in every If.
    ''' </summary>
    Private Sub cboNAV4_Right_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboNAV4_Right.SelectedIndexChanged
        ' Update Current NAV MFD array
        fclsMain.CampMFD.NAV(3).Right = MfdToInteger(cboNAV4_Right.SelectedItem)

        ' Check other controls for duplicate selections
        If cboNAV4_Left.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV4_Left.SelectedIndex = 0
        End If

        If cboNAV4_Center.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV4_Center.SelectedIndex = 0
        End If

        If cboNAV1_Left.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV1_Left.SelectedIndex = 0
        End If

        If cboNAV1_Center.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV1_Center.SelectedIndex = 0
        End If

        If cboNAV1_Right.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV1_Right.SelectedIndex = 0
        End If

        If cboNAV2_Left.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV2_Left.SelectedIndex = 0
        End If

        If cboNAV2_Center.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV2_Center.SelectedIndex = 0
        End If

        If cboNAV2_Right.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV2_Right.SelectedIndex = 0
        End If

        If cboNAV3_Left.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV3_Left.SelectedIndex = 0
        End If

        If cboNAV3_Center.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV3_Center.SelectedIndex = 0
        End If

        If cboNAV3_Right.SelectedIndex = cboNAV4_Right.SelectedIndex Then
            cboNAV3_Right.SelectedIndex = 0
        End If

        ' Each nested reset also clears this flag and makes this call, so the call can repeat
        ' several times for one choice.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

#End Region

#Region "MSL Controls"

    ''' <summary>
    ''' The MSL group follows the NAV pattern but writes to fclsMain.CampMFD.MSL, and cboMSL1_Left
    ''' maps to MSL(0). The sweep only compares MSL boxes with each other, so one item may sit in a
    ''' NAV box and an MSL box at the same time.
    ''' </summary>
    Private Sub cboMSL1_Left_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL1_Left.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(0).Left = MfdToInteger(cboMSL1_Left.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL1_Center.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            ' Worked case: cboMSL1_Left picks index 3 while cboMSL1_Center holds 3. This line sets
            ' center to 0, and cboMSL1_Center_SelectedIndexChanged runs at once, storing
            ' MfdToInteger of item 0 in MSL(0).Center. That handler then finds only boxes already
            ' at 0 before this sweep goes on to cboMSL1_Right.
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL2_Left.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Center.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        If cboMSL3_Left.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Center.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL4_Left.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL1_Left.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        ' Runs after MSL(0).Left and any reset boxes' slots have been updated, so the unsaved
        ' state covers all of them.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL1_Center fills MSL(0).Center. Its sweep checks the two set 1 neighbours first and then
    ''' every box in sets 2, 3 and 4.
    ''' </summary>
    Private Sub cboMSL1_Center_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL1_Center.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(0).Center = MfdToInteger(cboMSL1_Center.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL1_Left.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            ' Resetting cboMSL1_Left re-enters cboMSL1_Left_SelectedIndexChanged, which stores
            ' item 0's value in MSL(0).Left and compares the others against 0. No further box
            ' changes, so the nesting ends there.
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL2_Left.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Center.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        If cboMSL3_Left.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Center.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL4_Left.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL1_Center.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        ' Called once here and once more for each box this sweep moved to 0.
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL1_Right fills MSL(0).Right, completing the set 1 record. If the item at index 0 is
    ''' chosen here, the sweep only reassigns 0 to boxes already at 0, so no nested handler runs.
    ''' </summary>
    Private Sub cboMSL1_Right_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL1_Right.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(0).Right = MfdToInteger(cboMSL1_Right.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL1_Left.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Center.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL2_Left.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Center.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        If cboMSL3_Left.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Center.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        ' Sets 3 and 4 are checked against this box just as set 2 is, so a choice here clears the
        ' same index anywhere else in the MSL grid.
        If cboMSL4_Left.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL1_Right.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL2_Left maps to MSL(1). Its sweep visits its own set first and then sets 1, 3 and 4.
    ''' </summary>
    Private Sub cboMSL2_Left_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL2_Left.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(1).Left = MfdToInteger(cboMSL2_Left.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL2_Center.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        ' Worked case: if cboMSL2_Left picks index 2 while cboMSL1_Left holds 2, cboMSL1_Left
        ' drops to 0. Its handler overwrites MSL(0).Left with item 0's value, so the two slots no
        ' longer hold item 2 twice.
        If cboMSL1_Left.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Center.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL3_Left.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Center.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL4_Left.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL2_Left.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        ' This handler does no saving itself. It marks the change and leaves what happens next to
        ' Check_Saved_Status.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL2_Center fills MSL(1).Center. Because the comparison is by index, adding, removing or
    ''' reordering items in just one MSL box breaks the duplicate check for the whole group.
    ''' </summary>
    Private Sub cboMSL2_Center_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL2_Center.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(1).Center = MfdToInteger(cboMSL2_Center.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL2_Left.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        If cboMSL1_Left.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Center.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL3_Left.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Center.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL4_Left.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL2_Center.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL2_Right fills MSL(1).Right. The value is read through SelectedItem, so what is stored
    ''' depends on MfdToInteger and not on where the item sits in the list.
    ''' </summary>
    Private Sub cboMSL2_Right_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL2_Right.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(1).Right = MfdToInteger(cboMSL2_Right.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL2_Left.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Center.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL1_Left.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Center.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL3_Left.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Center.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            ' The box in set 3 right is cleared here just as a box in this handler's own set would
            ' be. Position within a set gives no priority, and the box changed most recently
            ' always wins.
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL4_Left.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL2_Right.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL3_Left maps to MSL(2). Its sweep checks set 3 center and right, then sets 1, 2 and 4.
    ''' </summary>
    Private Sub cboMSL3_Left_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL3_Left.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(2).Left = MfdToInteger(cboMSL3_Left.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL3_Center.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL3_Center.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL1_Left.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Center.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL2_Left.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Center.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        ' A box in set 4 that holds this index is also taken back to 0. Its SelectedIndexChanged
        ' event is raised by that change like that of any other reset box.
        If cboMSL4_Left.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL3_Left.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        ' The flag is cleared only after every slot touched by this choice, including nested
        ' resets, has been written.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' cboMSL3_Center fills MSL(2).Center and is the last handler here. Like the others, it writes
    ''' first, sweeps the rest of its group, then marks the change as unsaved.
    ''' </summary>
    Private Sub cboMSL3_Center_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMSL3_Center.SelectedIndexChanged
        ' Update Current MFD Value
        fclsMain.CampMFD.MSL(2).Center = MfdToInteger(cboMSL3_Center.SelectedItem)

        ' Check other controls for duplicate selections
        If cboMSL3_Left.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL3_Left.SelectedIndex = 0
        End If

        If cboMSL3_Right.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL3_Right.SelectedIndex = 0
        End If

        If cboMSL1_Left.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL1_Left.SelectedIndex = 0
        End If

        If cboMSL1_Center.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL1_Center.SelectedIndex = 0
        End If

        If cboMSL1_Right.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL1_Right.SelectedIndex = 0
        End If

        If cboMSL2_Left.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL2_Left.SelectedIndex = 0
        End If

        If cboMSL2_Center.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL2_Center.SelectedIndex = 0
        End If

        If cboMSL2_Right.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL2_Right.SelectedIndex = 0
        End If

        ' When every comparison fails, no box moves and no nested handler runs, so only
        ' MSL(2).Center changes before the flag is cleared.
        If cboMSL4_Left.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL4_Left.SelectedIndex = 0
        End If

        If cboMSL4_Center.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL4_Center.SelectedIndex = 0
        End If

        If cboMSL4_Right.SelectedIndex = cboMSL3_Center.SelectedIndex Then
            cboMSL4_Right.SelectedIndex = 0
        End If

        blnCallsignSaved = False
        ' Runs even when nothing was reset, because writing MSL(2).Center is itself an unsaved
        ' change.
        Check_Saved_Status()
    End Sub

#End Region

    ' End user controls code
#End Region

End Class
