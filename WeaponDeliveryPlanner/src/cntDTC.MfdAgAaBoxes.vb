' Each handler copies the item just chosen in one Left, Center or Right combo box into the
' matching slot of fclsMain.CampMFD, after converting it with MfdToInteger and narrowing it to a
' Byte. AG boxes 1 to 4 feed A_G(0) to A_G(3), and AA boxes feed A_A. The handler then keeps list
' positions unique within its group by sending any other box at the same position back to index 0.
' That raises the other box's own SelectedIndexChanged, so its handler rewrites its slot too. A-G
' handlers never touch A-A boxes, and the reverse holds. Every handler ends by clearing
' blnCallsignSaved and calling Check_Saved_Status.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Example: the user picks position 3 here while cboAG2_Left also sits at 3. A_G(0).Center
    ''' takes the converted item and cboAG2_Left is forced to 0. Its handler runs at once and stores
    ''' item 0's value in A_G(1).Left, before this method continues with the AG3 and AG4 checks.
    ''' </summary>
    Private Sub cboAG1_Center_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG1_Center.SelectedIndexChanged

        'Set the Center Mode to the selected value
        With fclsMain.CampMFD
            ' CByte throws OverflowException when MfdToInteger returns a value outside 0 to 255.
            ' That ends the handler here, so no duplicates are cleared and the data is not marked
            ' unsaved for that change.
            .A_G(0).Center = CByte(MfdToInteger(cboAG1_Center.SelectedItem))
        End With

        ' The changed box is left out of its own comparisons, since comparing it with itself would
        ' always match and push it straight back to index 0.
        If cboAG1_Left.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        ' Resetting to 0 rather than to an earlier value means a displaced box does not get its
        ' old choice back; it shows position 0 until another pick is made for it.
        If cboAG2_Left.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG1_Center.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        ' The flag is cleared before Check_Saved_Status runs, so that call already sees the edit
        ' as unsaved. Every handler in a reset chain repeats this pair, so one pick can reach
        ' Check_Saved_Status several times.
        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Stores the Right slot of the first A-G entry, then frees its position in the other A-G
    ''' boxes. Any handler triggered by a reset runs nested inside this one, before the remaining
    ''' comparisons.
    ''' </summary>
    Private Sub cboAG1_Right_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG1_Right.SelectedIndexChanged

        'Set the Right Mode to the selected value
        With fclsMain.CampMFD
            .A_G(0).Right = CByte(MfdToInteger(cboAG1_Right.SelectedItem))
        End With

        ' Matches are found by SelectedIndex, not by the Byte written to CampMFD. Two boxes count
        ' as duplicates when they sit at the same list position, whatever items their lists hold
        ' there.
        If cboAG1_Left.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG1_Center.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG1_Right.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Position 0 is where every cleared box lands, and it is never cleared itself. If this box is
    ''' set to 0, boxes already at 0 are assigned 0 again, which changes nothing and raises no
    ''' event, so several boxes can share position 0.
    ''' </summary>
    Private Sub cboAG2_Left_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG2_Left.SelectedIndexChanged

        'Assign Left Mode to Left Mode
        With fclsMain.CampMFD
            .A_G(1).Left = CByte(MfdToInteger(cboAG2_Left.SelectedItem))
        End With

        ' Within entry 2, Left is compared with Center and Right first. After this run, the three
        ' slots of A_G(1) hold different positions unless some of them share 0.
        If cboAG2_Center.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG2_Left.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' When this handler runs because another one forced this box to 0, its checks compare
    ''' everything against 0 and only reassign 0 to boxes already there. That raises no event, so a
    ''' reset chain goes just one nested level deep.
    ''' </summary>
    Private Sub cboAG2_Center_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG2_Center.SelectedIndexChanged

        'Set the Center Mode to the selected value
        With fclsMain.CampMFD
            .A_G(1).Center = CByte(MfdToInteger(cboAG2_Center.SelectedItem))
        End With

        If cboAG2_Left.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        ' Entry 1 is checked after entry 2's siblings. The order only decides when nested handlers
        ' run, since each check uses this box's own unchanged index.
        If cboAG1_Left.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG2_Center.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' If this box has no selection when the checks run, SelectedIndex is -1 and any other A-G box
    ''' that is also unselected matches. Each such box is moved to position 0 and its handler fires.
    ''' </summary>
    Private Sub cboAG2_Right_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG2_Right.SelectedIndexChanged

        'Set the Right Mode to the selected value
        With fclsMain.CampMFD
            .A_G(1).Right = CByte(MfdToInteger(cboAG2_Right.SelectedItem))
        End With

        If cboAG2_Left.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG2_Center.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG2_Right.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Writes the Left slot of A_G(2), the third entry. Its Center and Right boxes are compared
    ''' first, then entries 1, 2 and 4.
    ''' </summary>
    Private Sub cboAG3_Left_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG3_Left.SelectedIndexChanged

        'Set the Left Mode to the selected value
        With fclsMain.CampMFD
            .A_G(2).Left = CByte(MfdToInteger(cboAG3_Left.SelectedItem))
        End With

        If cboAG3_Center.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        ' Entry 4 is checked last. A match there is sent to 0, and its handler updates A_G(3)
        ' before this method marks the change unsaved.
        If cboAG4_Left.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG3_Left.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Checking all four A-G entries, not just this one, makes this box's new nonzero position
    ''' unique across the whole A-G group once the handler returns.
    ''' </summary>
    Private Sub cboAG3_Center_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG3_Center.SelectedIndexChanged

        'Set the Center Mode to the selected value
        With fclsMain.CampMFD
            .A_G(2).Center = CByte(MfdToInteger(cboAG3_Center.SelectedItem))
        End With

        If cboAG3_Left.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG3_Center.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Example: entry 3 has Left at 2 and Center at 5, and the user moves Right to 5. Center
    ''' matches and drops to 0, while Left stays at 2. A_G(2) ends with Right from item 5 and,
    ''' through Center's own handler, Center from item 0.
    ''' </summary>
    Private Sub cboAG3_Right_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG3_Right.SelectedIndexChanged

        'Set the Right Mode to the selected value
        With fclsMain.CampMFD
            .A_G(2).Right = CByte(MfdToInteger(cboAG3_Right.SelectedItem))
        End With

        If cboAG3_Left.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG3_Center.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG4_Left.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG3_Right.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' The slot is written before the checks, so a box reset below reaches CampMFD only through its
    ''' own SelectedIndexChanged handler. The stored value of a reset box follows its display
    ''' because that event fires on the index change.
    ''' </summary>
    Private Sub cboAG4_Left_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG4_Left.SelectedIndexChanged

        'Set the Left Mode to the selected value
        With fclsMain.CampMFD
            ' The converted item is stored here even if another box holds the same position. The
            ' clearing below removes the other box's copy, not this one.
            .A_G(3).Left = CByte(MfdToInteger(cboAG4_Left.SelectedItem))
        End With

        If cboAG4_Center.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG4_Left.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Same pattern for the Center slot of A_G(3): the two sibling boxes of entry 4 are compared
    ''' first, then entries 1 to 3.
    ''' </summary>
    Private Sub cboAG4_Center_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG4_Center.SelectedIndexChanged

        'Set the Center Mode to the selected value
        With fclsMain.CampMFD
            .A_G(3).Center = CByte(MfdToInteger(cboAG4_Center.SelectedItem))
        End With

        If cboAG4_Left.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Right.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        If cboAG1_Left.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG4_Center.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Example: AG4 Right moves to position 6 while AG1 Center is at 6. AG1 Center is forced to 0
    ''' and its handler writes A_G(0).Center from item 0. The AG2 and AG3 boxes, being at other
    ''' positions, are left alone.
    ''' </summary>
    Private Sub cboAG4_Right_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAG4_Right.SelectedIndexChanged

        'Set the Right Mode to the selected value
        With fclsMain.CampMFD
            .A_G(3).Right = CByte(MfdToInteger(cboAG4_Right.SelectedItem))
        End With

        If cboAG4_Left.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG4_Center.SelectedIndex = 0

        ' Only boxes at exactly this index are touched, so boxes at other positions keep both
        ' their display and their stored CampMFD values.
        If cboAG1_Left.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG1_Left.SelectedIndex = 0
        If cboAG1_Center.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG1_Right.SelectedIndex = 0

        If cboAG2_Left.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG2_Right.SelectedIndex = 0

        If cboAG3_Left.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG4_Right.SelectedIndex Then cboAG3_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' A-A boxes are compared only with other A-A boxes and write only to A_A, so a position
    ''' already used in the A-G group may be chosen again here.
    ''' </summary>
    Private Sub cboAA1_Left_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAA1_Left.SelectedIndexChanged

        'Assign Left Mode to Left Mode
        With fclsMain.CampMFD
            .A_A(0).Left = CByte(MfdToInteger(cboAA1_Left.SelectedItem))
        End With

        If cboAA1_Center.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA1_Right.SelectedIndex = 0

        If cboAA2_Left.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA2_Right.SelectedIndex = 0


        If cboAA3_Left.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        If cboAA4_Left.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA1_Left.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Stores the Center slot of A_A(0), then sends any other A-A box at the same position to 0. As
    ''' in the A-G group, each box forced to 0 stores its new item through its own handler.
    ''' </summary>
    Private Sub cboAA1_Center_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAA1_Center.SelectedIndexChanged

        'Set the Center Mode to the selected value
        With fclsMain.CampMFD
            .A_A(0).Center = CByte(MfdToInteger(cboAA1_Center.SelectedItem))
        End With

        If cboAA1_Left.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA1_Right.SelectedIndex = 0

        ' After these checks, no box in A-A entries 2 to 4 shares this box's position, except when
        ' that position is 0.
        If cboAA2_Left.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA2_Right.SelectedIndex = 0

        If cboAA3_Left.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        If cboAA4_Left.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA1_Center.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Example: AA1 Left is at 1 and AA2 Right is at 4, and the user sets AA1 Right to 1. AA1 Left
    ''' drops to 0, and A_A(0) ends with Left from item 0 and Right from item 1, while AA2 Right
    ''' keeps 4.
    ''' </summary>
    Private Sub cboAA1_Right_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAA1_Right.SelectedIndexChanged

        'Set the Right Mode to the selected value
        With fclsMain.CampMFD
            .A_A(0).Right = CByte(MfdToInteger(cboAA1_Right.SelectedItem))
        End With

        If cboAA1_Left.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA1_Center.SelectedIndex = 0

        If cboAA2_Left.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA2_Left.SelectedIndex = 0
        If cboAA2_Center.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA2_Right.SelectedIndex = 0

        If cboAA3_Left.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        If cboAA4_Left.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA1_Right.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        ' Every run, nested ones included, leaves blnCallsignSaved False; nothing in these
        ' handlers sets it back to True.
        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

    ''' <summary>
    ''' Stores the Left slot of the second A-A entry. Its two siblings in entry 2 are checked first,
    ''' then entries 1, 3 and 4.
    ''' </summary>
    Private Sub cboAA2_Left_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboAA2_Left.SelectedIndexChanged

        'Assign Left Mode to Left Mode
        With fclsMain.CampMFD
            .A_A(1).Left = CByte(MfdToInteger(cboAA2_Left.SelectedItem))
        End With

        If cboAA2_Center.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA2_Center.SelectedIndex = 0
        If cboAA2_Right.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA2_Right.SelectedIndex = 0

        If cboAA1_Left.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA1_Left.SelectedIndex = 0
        If cboAA1_Center.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA1_Center.SelectedIndex = 0
        If cboAA1_Right.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA1_Right.SelectedIndex = 0

        ' Entries 3 and 4 of the A-A group are cleared the same way, through the cboAA3 and cboAA4
        ' boxes.
        If cboAA3_Left.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA3_Left.SelectedIndex = 0
        If cboAA3_Center.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA3_Center.SelectedIndex = 0
        If cboAA3_Right.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA3_Right.SelectedIndex = 0

        If cboAA4_Left.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA4_Left.SelectedIndex = 0
        If cboAA4_Center.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA4_Center.SelectedIndex = 0
        If cboAA4_Right.SelectedIndex = cboAA2_Left.SelectedIndex Then cboAA4_Right.SelectedIndex = 0

        ' Nested handlers have all returned by this point, so the Check_Saved_Status call below
        ' runs after every CampMFD slot touched by this change is already updated.
        blnCallsignSaved = False

        Check_Saved_Status()

    End Sub

End Class
