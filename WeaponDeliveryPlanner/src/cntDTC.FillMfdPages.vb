' Copies the stored MFD page layout and the bullseye flag from the main form's campaign data into
' this control's combo boxes and check boxes, and writes one combo's choice back. Each FillMFD_
' method handles one mode array (A_G, A_A, NAV, MSL or DGF). It reads entries 0 to 3, turns each
' Left, Center and Right value into list text with MfdToString, selects that text in the matching
' combo, and maps Csel onto the three page check boxes. Selecting text in a combo raises
' SelectedIndexChanged, so the cboAG1_Left handler can run during a fill. That handler converts
' the text back with MfdToInteger into A_G(0).Left, resets any other A_G combo holding the same
' index to index 0, clears blnCallsignSaved and calls Check_Saved_Status. The order of assignments
' in each fill therefore decides which combos that handler can reset before their own stored value
' is applied.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " Fill Form Data "
#Region " FillData "
#Region " MFD "

    ' Fill the display screen information to the A_G mode MFDs
    Private Sub FillMFD_AG()
        ' Reused for all four MFD blocks in this method; each block assigns all three before
        ' reading them, so nothing carries over from one MFD to the next.
        Dim center, leftItem, rightItem As String
        ' Holds the Csel of the current MFD entry; only 0, 1 and 2 check a box, and any other
        ' value clears all three boxes.
        Dim selected As Integer

        ' Fill the combo boxes and set the show button
        ' MFD 1
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(0).Left)
        ' A_G is read at indexes 0 to 3, one per MFD; each entry supplies a Left, Center and Right
        ' page value plus Csel.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_G(0).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(0).Right)
        ' Csel picks which page's check box shows as active, and the mapping runs right to left: 0
        ' is Right, 1 is Center, 2 is Left.
        selected = My.Forms.fclsMain.CampMFD.A_G(0).Csel

        ' Assigning SelectedItem looks the text up in the combo's list; if the index changes,
        ' SelectedIndexChanged fires and cboAG1_Left_SelectedIndexChanged writes the value back
        ' into A_G(0).Left and may reset any of the other eleven A_G combos to index 0.
        cboAG1_Left.SelectedItem = leftItem
        cboAG1_Center.SelectedItem = center
        cboAG1_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            ' Only the matching box is written on this path; the Center and Left boxes are not
            ' touched, so they keep whatever state they had before this call.
            chbAG_MFD1_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAG_MFD1_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            ' Csel = 2 lands on the Left box, the reverse of the Left, Center, Right order the
            ' combos use.
            chbAG_MFD1_Left.CheckState = CheckState.Checked
        Else
            ' Reached for any Csel outside 0 to 2, for example 3 or a negative value; all three
            ' boxes are cleared so none shows as active.
            chbAG_MFD1_Left.CheckState = CheckState.Unchecked
            chbAG_MFD1_Center.CheckState = CheckState.Unchecked
            chbAG_MFD1_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 2
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(1).Left)
        ' MFD 2 reads A_G(1); before these combos are set, the cboAG1_Left handler may already
        ' have moved any of them to index 0 if they shared its index.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_G(1).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(1).Right)
        selected = My.Forms.fclsMain.CampMFD.A_G(1).Csel

        ' If a stored MFD 2 value matches one of MFD 1's pages, both combos end up on the same
        ' index, because the duplicate reset only runs when cboAG1_Left changes, not when later
        ' combos are filled.
        cboAG2_Left.SelectedItem = leftItem
        cboAG2_Center.SelectedItem = center
        cboAG2_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbAG_MFD2_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAG_MFD2_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAG_MFD2_Left.CheckState = CheckState.Checked
        Else
            chbAG_MFD2_Left.CheckState = CheckState.Unchecked
            chbAG_MFD2_Center.CheckState = CheckState.Unchecked
            chbAG_MFD2_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 3
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(2).Left)
        ' MFD 3 uses A_G(2) with the same Left, Center, Right order and the same reversed Csel
        ' mapping.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_G(2).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(2).Right)
        selected = My.Forms.fclsMain.CampMFD.A_G(2).Csel

        ' These three combos are among the eleven that the cboAG1_Left handler compares, so their
        ' previous state may already have been replaced by index 0 before this point.
        cboAG3_Left.SelectedItem = leftItem
        cboAG3_Center.SelectedItem = center
        cboAG3_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbAG_MFD3_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAG_MFD3_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAG_MFD3_Left.CheckState = CheckState.Checked
        Else
            chbAG_MFD3_Left.CheckState = CheckState.Unchecked
            chbAG_MFD3_Center.CheckState = CheckState.Unchecked
            chbAG_MFD3_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 4
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(3).Left)
        ' MFD 4 is the last entry read; A_G must accept index 3, or this read raises an exception
        ' and the MFD 4 controls keep their old values.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_G(3).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_G(3).Right)
        selected = My.Forms.fclsMain.CampMFD.A_G(3).Csel

        cboAG4_Left.SelectedItem = leftItem
        cboAG4_Center.SelectedItem = center
        cboAG4_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbAG_MFD4_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAG_MFD4_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAG_MFD4_Left.CheckState = CheckState.Checked
        Else
            ' The else branch is decided per MFD, so one MFD can show no active page while another
            ' shows one.
            chbAG_MFD4_Left.CheckState = CheckState.Unchecked
            chbAG_MFD4_Center.CheckState = CheckState.Unchecked
            chbAG_MFD4_Right.CheckState = CheckState.Unchecked
        End If

    End Sub

    ' Fill the display screen information to the A_A mode MFDs
    Private Sub FillMFD_AA()
        Dim center, leftItem, rightItem As String
        Dim selected As Integer

        ' Fill the combo boxes and set the show button
        ' MFD 1
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(0).Left)
        ' Same pattern as the A_G fill but reading CampMFD.A_A; the cboAG1_Left duplicate check
        ' never looks at AA combos, so the same page can sit in an AG combo and an AA combo at
        ' once.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_A(0).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(0).Right)
        ' Csel for A_A(0) uses the same reversed mapping: 0 checks Right, 1 Center, 2 Left.
        selected = My.Forms.fclsMain.CampMFD.A_A(0).Csel

        cboAA1_Left.SelectedItem = leftItem
        cboAA1_Center.SelectedItem = center
        cboAA1_Right.SelectedItem = rightItem

        ' Set the Checkbox
        If selected = 0 Then
            ' As in the A_G fill, only the matching box is written and the other two keep their
            ' earlier state.
            chbAA_MFD1_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAA_MFD1_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAA_MFD1_Left.CheckState = CheckState.Checked
        Else
            ' For example, Csel = 5 lands here and leaves all three AA MFD 1 boxes unchecked.
            chbAA_MFD1_Left.CheckState = CheckState.Unchecked
            chbAA_MFD1_Center.CheckState = CheckState.Unchecked
            chbAA_MFD1_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 2
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(1).Left)
        ' AA MFD 2 reads entry 1; its combos are filled Left, Center, Right like every other
        ' block.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_A(1).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(1).Right)
        selected = My.Forms.fclsMain.CampMFD.A_A(1).Csel

        cboAA2_Left.SelectedItem = leftItem
        cboAA2_Center.SelectedItem = center
        cboAA2_Right.SelectedItem = rightItem

        ' Set the Checkbox
        If selected = 0 Then
            chbAA_MFD2_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAA_MFD2_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAA_MFD2_Left.CheckState = CheckState.Checked
        Else
            chbAA_MFD2_Left.CheckState = CheckState.Unchecked
            chbAA_MFD2_Center.CheckState = CheckState.Unchecked
            chbAA_MFD2_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 3
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(2).Left)
        ' AA MFD 3 reads entry 2 of A_A.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_A(2).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(2).Right)
        selected = My.Forms.fclsMain.CampMFD.A_A(2).Csel

        cboAA3_Left.SelectedItem = leftItem
        cboAA3_Center.SelectedItem = center
        cboAA3_Right.SelectedItem = rightItem

        ' Set the Checkbox
        If selected = 0 Then
            chbAA_MFD3_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAA_MFD3_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAA_MFD3_Left.CheckState = CheckState.Checked
        Else
            chbAA_MFD3_Left.CheckState = CheckState.Unchecked
            chbAA_MFD3_Center.CheckState = CheckState.Unchecked
            chbAA_MFD3_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 4
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(3).Left)
        ' AA MFD 4 reads entry 3, so A_A must also accept indexes 0 to 3.
        center = MfdToString(My.Forms.fclsMain.CampMFD.A_A(3).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.A_A(3).Right)
        selected = My.Forms.fclsMain.CampMFD.A_A(3).Csel

        cboAA4_Left.SelectedItem = leftItem
        cboAA4_Center.SelectedItem = center
        cboAA4_Right.SelectedItem = rightItem

        ' Set the Checkbox
        If selected = 0 Then
            chbAA_MFD4_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbAA_MFD4_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbAA_MFD4_Left.CheckState = CheckState.Checked
        Else
            chbAA_MFD4_Left.CheckState = CheckState.Unchecked
            chbAA_MFD4_Center.CheckState = CheckState.Unchecked
            chbAA_MFD4_Right.CheckState = CheckState.Unchecked
        End If

    End Sub

    ' Fill the display screen information to the NAV mode MFDs
    Private Sub FillMFD_NAV()
        Dim center, leftItem, rightItem As String
        Dim selected As Integer

        ' Fill the combo boxes and set the show button
        ' MFD 1
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(0).Left)
        ' The NAV fill reads CampMFD.NAV into the cboNAV combos; nothing in this method writes
        ' back to NAV, so it only changes what is displayed.
        center = MfdToString(My.Forms.fclsMain.CampMFD.NAV(0).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(0).Right)
        ' Csel from NAV(0) drives the three NAV MFD 1 boxes with the same 0 = Right, 1 = Center, 2
        ' = Left mapping.
        selected = My.Forms.fclsMain.CampMFD.NAV(0).Csel

        cboNAV1_Left.SelectedItem = leftItem
        cboNAV1_Center.SelectedItem = center
        cboNAV1_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            ' Writing Checked here leaves chbNAV_MFD1_Center and chbNAV_MFD1_Left as they were.
            chbNAV_MFD1_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbNAV_MFD1_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbNAV_MFD1_Left.CheckState = CheckState.Checked
        Else
            ' Any Csel other than 0, 1 or 2 clears all three NAV MFD 1 boxes.
            chbNAV_MFD1_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD1_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD1_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 2
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(1).Left)
        center = MfdToString(My.Forms.fclsMain.CampMFD.NAV(1).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(1).Right)
        selected = My.Forms.fclsMain.CampMFD.NAV(1).Csel

        cboNAV2_Left.SelectedItem = leftItem
        cboNAV2_Center.SelectedItem = center
        cboNAV2_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbNAV_MFD2_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbNAV_MFD2_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbNAV_MFD2_Left.CheckState = CheckState.Checked
        Else
            chbNAV_MFD2_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD2_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD2_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 3
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(2).Left)
        ' NAV MFD 3 reads entry 2; its combos are filled in the same Left, Center, Right order.
        center = MfdToString(My.Forms.fclsMain.CampMFD.NAV(2).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(2).Right)
        selected = My.Forms.fclsMain.CampMFD.NAV(2).Csel

        cboNAV3_Left.SelectedItem = leftItem
        cboNAV3_Center.SelectedItem = center
        cboNAV3_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbNAV_MFD3_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbNAV_MFD3_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbNAV_MFD3_Left.CheckState = CheckState.Checked
        Else
            chbNAV_MFD3_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD3_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD3_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 4
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(3).Left)
        ' NAV MFD 4 is read from entry 3, the last one this method uses.
        center = MfdToString(My.Forms.fclsMain.CampMFD.NAV(3).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.NAV(3).Right)
        selected = My.Forms.fclsMain.CampMFD.NAV(3).Csel

        cboNAV4_Left.SelectedItem = leftItem
        cboNAV4_Center.SelectedItem = center
        cboNAV4_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbNAV_MFD4_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbNAV_MFD4_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbNAV_MFD4_Left.CheckState = CheckState.Checked
        Else
            chbNAV_MFD4_Left.CheckState = CheckState.Unchecked
            chbNAV_MFD4_Center.CheckState = CheckState.Unchecked
            chbNAV_MFD4_Right.CheckState = CheckState.Unchecked
        End If

    End Sub

    ' Fill the display screen information to the MISSILE mode MFDs
    Private Sub FillMFD_MSL()
        Dim center, leftItem, rightItem As String
        Dim selected As Integer

        ' Fill the combo boxes and set the show button
        ' MFD 1
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(0).Left)
        ' The missile fill reads CampMFD.MSL into the cboMSL combos, one entry per MFD from 0 to
        ' 3.
        center = MfdToString(My.Forms.fclsMain.CampMFD.MSL(0).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(0).Right)
        selected = My.Forms.fclsMain.CampMFD.MSL(0).Csel

        cboMSL1_Left.SelectedItem = leftItem
        cboMSL1_Center.SelectedItem = center
        cboMSL1_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            ' Csel = 0 checks only the Right box; the other MSL MFD 1 boxes are left as they were.
            chbMSL_MFD1_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbMSL_MFD1_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbMSL_MFD1_Left.CheckState = CheckState.Checked
        Else
            chbMSL_MFD1_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD1_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD1_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 2
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(1).Left)
        ' MSL MFD 2 reads entry 1; each of its combos gets the MfdToString text of the matching
        ' stored value.
        center = MfdToString(My.Forms.fclsMain.CampMFD.MSL(1).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(1).Right)
        selected = My.Forms.fclsMain.CampMFD.MSL(1).Csel

        cboMSL2_Left.SelectedItem = leftItem
        cboMSL2_Center.SelectedItem = center
        cboMSL2_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbMSL_MFD2_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbMSL_MFD2_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbMSL_MFD2_Left.CheckState = CheckState.Checked
        Else
            chbMSL_MFD2_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD2_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD2_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 3
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(2).Left)
        center = MfdToString(My.Forms.fclsMain.CampMFD.MSL(2).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(2).Right)
        selected = My.Forms.fclsMain.CampMFD.MSL(2).Csel

        cboMSL3_Left.SelectedItem = leftItem
        cboMSL3_Center.SelectedItem = center
        cboMSL3_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbMSL_MFD3_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbMSL_MFD3_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbMSL_MFD3_Left.CheckState = CheckState.Checked
        Else
            chbMSL_MFD3_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD3_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD3_Right.CheckState = CheckState.Unchecked
        End If


        ' MFD 4
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(3).Left)
        ' MSL MFD 4 reads entry 3, so MSL must accept indexes 0 to 3 as well.
        center = MfdToString(My.Forms.fclsMain.CampMFD.MSL(3).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.MSL(3).Right)
        selected = My.Forms.fclsMain.CampMFD.MSL(3).Csel

        cboMSL4_Left.SelectedItem = leftItem
        cboMSL4_Center.SelectedItem = center
        cboMSL4_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbMSL_MFD4_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbMSL_MFD4_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbMSL_MFD4_Left.CheckState = CheckState.Checked
        Else
            chbMSL_MFD4_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD4_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD4_Right.CheckState = CheckState.Unchecked
        End If

    End Sub

    ' Fill the display screen information to the DOGFIGHT mode MFDs
    Private Sub FillMFD_DGFT()
        Dim center, leftItem, rightItem As String
        Dim selected As Integer

        ' Fill the combo boxes and set the show button
        ' MFD 1
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(0).Left)
        ' The dogfight fill reads the array named DGF into controls named DGFT; only the names
        ' differ, and the pattern matches the other fills.
        center = MfdToString(My.Forms.fclsMain.CampMFD.DGF(0).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(0).Right)
        selected = My.Forms.fclsMain.CampMFD.DGF(0).Csel

        cboDGFT1_Left.SelectedItem = leftItem
        cboDGFT1_Center.SelectedItem = center
        cboDGFT1_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            ' Same reversed mapping: Csel = 0 checks the DGFT MFD 1 Right box and leaves Center
            ' and Left unchanged.
            chbDGFT_MFD1_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbDGFT_MFD1_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbDGFT_MFD1_Left.CheckState = CheckState.Checked
        Else
            chbDGFT_MFD1_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD1_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD1_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 2
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(1).Left)
        ' DGFT MFD 2 reads DGF(1) and fills its combos in Left, Center, Right order.
        center = MfdToString(My.Forms.fclsMain.CampMFD.DGF(1).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(1).Right)
        selected = My.Forms.fclsMain.CampMFD.DGF(1).Csel

        cboDGFT2_Left.SelectedItem = leftItem
        cboDGFT2_Center.SelectedItem = center
        cboDGFT2_Right.SelectedItem = rightItem


        ' Set the show button
        If selected = 0 Then
            chbDGFT_MFD2_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbDGFT_MFD2_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbDGFT_MFD2_Left.CheckState = CheckState.Checked
        Else
            chbDGFT_MFD2_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD2_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD2_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 3
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(2).Left)
        center = MfdToString(My.Forms.fclsMain.CampMFD.DGF(2).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(2).Right)
        selected = My.Forms.fclsMain.CampMFD.DGF(2).Csel

        cboDGFT3_Left.SelectedItem = leftItem
        cboDGFT3_Center.SelectedItem = center
        cboDGFT3_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbDGFT_MFD3_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbDGFT_MFD3_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbDGFT_MFD3_Left.CheckState = CheckState.Checked
        Else
            chbDGFT_MFD3_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD3_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD3_Right.CheckState = CheckState.Unchecked
        End If

        ' MFD 4
        leftItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(3).Left)
        center = MfdToString(My.Forms.fclsMain.CampMFD.DGF(3).Center)
        rightItem = MfdToString(My.Forms.fclsMain.CampMFD.DGF(3).Right)
        ' DGF(3) supplies the last MFD's Csel, so DGF must accept index 3.
        selected = My.Forms.fclsMain.CampMFD.DGF(3).Csel

        cboDGFT4_Left.SelectedItem = leftItem
        cboDGFT4_Center.SelectedItem = center
        cboDGFT4_Right.SelectedItem = rightItem

        ' Set the show button
        If selected = 0 Then
            chbDGFT_MFD4_Right.CheckState = CheckState.Checked
        ElseIf selected = 1 Then
            chbDGFT_MFD4_Center.CheckState = CheckState.Checked
        ElseIf selected = 2 Then
            chbDGFT_MFD4_Left.CheckState = CheckState.Checked
        Else
            chbDGFT_MFD4_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD4_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD4_Right.CheckState = CheckState.Unchecked
        End If

    End Sub

#End Region
#Region " Bullseye "

    ''' <summary>
    ''' Mirrors the BullseyeInfoOnMFD flag onto one check box, with True giving Checked and False
    ''' giving Unchecked. Unlike the MFD fills, both states are written explicitly, so the box never
    ''' keeps a state from before the call.
    ''' </summary>
    Private Sub FillBullseye()

        If My.Forms.fclsMain.CampBullsEye.BullseyeInfoOnMFD = True Then
            chbBullseye.CheckState = CheckState.Checked
        Else
            chbBullseye.CheckState = CheckState.Unchecked
        End If

    End Sub

#End Region
#End Region
#End Region
#Region " Controls fill data "
#Region " MFD Combos "
#Region " Left "

    ''' <summary>
    ''' Runs whenever this combo's index changes, including when FillMFD_AG assigns SelectedItem and
    ''' the index actually moves. The selected text is turned back into a number with MfdToInteger
    ''' and stored in A_G(0).Left through CByte, which raises an OverflowException unless the number
    ''' lies from 0 to 255.
    ''' </summary>
    Private Sub cboAG1_Left_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAG1_Left.SelectedIndexChanged

        ' MFD AG1 screen LEFT
        My.Forms.fclsMain.CampMFD.A_G(0).Left = CByte(MfdToInteger(CType(Me.cboAG1_Left.SelectedItem, String)))
        ' Keeps page choices unique across the twelve A_G combos by comparing SelectedIndex, not
        ' text: any other combo on the same index is sent to index 0. For example, if this combo
        ' moves to 4 and cboAG3_Center holds 4, cboAG3_Center becomes 0. When this combo is itself
        ' at 0, matching combos are set to 0 again, so index 0 may repeat. If this combo has no
        ' selection, its index is -1 and every other A_G combo without a selection is moved to 0.
        If cboAG1_Center.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG1_Center.SelectedIndex = 0
        If cboAG1_Right.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG1_Right.SelectedIndex = 0
        If cboAG2_Left.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG2_Left.SelectedIndex = 0
        If cboAG2_Center.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG2_Center.SelectedIndex = 0
        If cboAG2_Right.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG2_Right.SelectedIndex = 0
        If cboAG3_Left.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG3_Left.SelectedIndex = 0
        If cboAG3_Center.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG3_Center.SelectedIndex = 0
        If cboAG3_Right.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG3_Right.SelectedIndex = 0
        If cboAG4_Left.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG4_Left.SelectedIndex = 0
        If cboAG4_Center.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG4_Center.SelectedIndex = 0
        ' This is the last of eleven comparisons. cboAG1_Left is never compared with itself, and
        ' combos of other modes are never checked. The resets change only the combos; this handler
        ' updates no stored value except A_G(0).Left.
        If cboAG4_Right.SelectedIndex = cboAG1_Left.SelectedIndex Then cboAG4_Right.SelectedIndex = 0

        ' Cleared on every index change of this combo, whether made by the user or by a fill, so a
        ' fill that moves this combo also counts as an unsaved change.
        blnCallsignSaved = False

        ' Called after the flag is cleared and after all eleven comparisons, so it runs once per
        ' event and sees the unsaved state.
        Call Check_Saved_Status()
    End Sub

#End Region
#End Region
#End Region
End Class
