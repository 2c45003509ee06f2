Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " EWS "
    ''' <summary>
    ''' Every EWS control copies the whole page into CampEWS when it is left or clicked
    ''' (EWS_Change); a blank or non-numeric quantity or interval is stored as 0 there.
    ''' </summary>
    Private Sub EWS_Controls_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboMode.Leave, cboProgram.Leave, chbBingo.Click, chbFeedback.Click, chbREQCTR.Click, chbREQJAM.Click, _
        mxtBingo_Chaff.Leave, mxtBingo_Flare.Leave, mxtBI_C1.Leave, mxtBI_C2.Leave, mxtBI_C3.Leave, mxtBI_C4.Leave, _
        mxtBI_C5.Leave, mxtBI_C6.Leave, mxtBI_F1.Leave, mxtBI_F2.Leave, mxtBI_F3.Leave, mxtBI_F4.Leave, _
        mxtBI_F5.Leave, mxtBI_F6.Leave, mxtBQ_C1.Leave, mxtBQ_C2.Leave, mxtBQ_C3.Leave, mxtBQ_C4.Leave, _
        mxtBQ_C5.Leave, mxtBQ_C6.Leave, mxtBQ_F1.Leave, mxtBQ_F2.Leave, mxtBQ_F3.Leave, mxtBQ_F4.Leave, _
        mxtBQ_F5.Leave, mxtBQ_F6.Leave, mxtSI_C1.Leave, mxtSI_C2.Leave, mxtSI_C3.Leave, mxtSI_C4.Leave, _
        mxtSI_C5.Leave, mxtSI_C6.Leave, mxtSI_F1.Leave, mxtSI_F2.Leave, mxtSI_F3.Leave, mxtSI_F4.Leave, _
        mxtSI_F5.Leave, mxtSI_F6.Leave, mxtSQ_C1.Leave, mxtSQ_C2.Leave, mxtSQ_C3.Leave, mxtSQ_C4.Leave, _
        mxtSQ_C5.Leave, mxtSQ_C6.Leave, mxtSQ_F1.Leave, mxtSQ_F2.Leave, mxtSQ_F3.Leave, mxtSQ_F4.Leave, _
        mxtSQ_F5.Leave, mxtSQ_F6.Leave
        ' The sender is never looked at, so leaving any one of these controls rewrites every
        ' program row and setting from the page at once. The check boxes use Click rather than
        ' CheckedChanged, and setting CheckState in code does not raise Click, so FillEWS can set
        ' them without starting another write-back.
        EWS_Change()
    End Sub

    ''' <summary>
    ''' EWS_Change skips the comments; each comment box writes its own program.
    ''' </summary>
    Private Sub txtComment_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtComment1.Leave, txtComment2.Leave, txtComment3.Leave, txtComment4.Leave, txtComment5.Leave, txtComment6.Leave
        ' This array must keep the order comment 1 to 6. The sender's position in it is the
        ' program index, so txtComment3 gives n = 2 and writes Program(2). Only these six boxes
        ' are wired to this handler, so n is always 0 to 5.
        Dim txt() As TextBox = {txtComment1, txtComment2, txtComment3, txtComment4, txtComment5, txtComment6}
        Dim n As Integer = Array.IndexOf(txt, sender)
        ' The array has to have six entries before Program(n) is indexed. Otherwise a Nothing or
        ' short array would throw here, because this handler has no Try block.
        If IsNothing(fclsMain.CampEWS.Program) OrElse fclsMain.CampEWS.Program.Length < 6 Then
            Array.Resize(fclsMain.CampEWS.Program, 6)
        End If
        ' Only the comment of this one program is written. Its counts and intervals stay as they
        ' are until the next EWS_Change.
        fclsMain.CampEWS.Program(n).Comment = txt(n).Text
        ' The flag is cleared before Check_Saved_Status runs, so that call sees the change as
        ' unsaved. Every edit handler below uses this same two-step order.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' As chbHudIncl_Click: the CMDS mode and number are written only while this box is checked.
    ''' </summary>
    Private Sub chbCmdsIncl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbCmdsIncl.CheckedChanged
        ' CheckedChanged fires on both checking and unchecking, and also when code sets Checked. A
        ' change made from code therefore marks the data unsaved too.
        CheckLabelColor()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Sets every program back to 0, then shows the cleared page.
    ''' </summary>
    Private Sub btnClear_EWS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear_EWS.Click
        ' The loop writes indexes 0 to 5, so it needs at least six entries first. An array longer
        ' than six keeps its extra entries, and they are not cleared.
        If IsNothing(fclsMain.CampEWS.Program) OrElse fclsMain.CampEWS.Program.Length < 6 Then
            Array.Resize(fclsMain.CampEWS.Program, 6)
        End If
        ' Only the six program rows are cleared. The mode and program selections, the bingo values
        ' and the four flags keep their stored values.
        For i As Integer = 0 To 5
            fclsMain.CampEWS.Program(i).ChaffBQ = 0
            fclsMain.CampEWS.Program(i).ChaffBI = 0
            fclsMain.CampEWS.Program(i).ChaffSQ = 0
            fclsMain.CampEWS.Program(i).ChaffSI = 0
            fclsMain.CampEWS.Program(i).FlareBQ = 0
            fclsMain.CampEWS.Program(i).FlareBI = 0
            fclsMain.CampEWS.Program(i).FlareSQ = 0
            fclsMain.CampEWS.Program(i).FlareSI = 0
            fclsMain.CampEWS.Program(i).Comment = ""
        Next
        ' FillEWS exits early if either form is not loaded yet. In that case the data is cleared
        ' but the controls keep showing their old values.
        FillEWS()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnLoad_EWS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad_EWS.Click
        ' Open_File reports nothing back, so the data is marked unsaved even when the dialog is
        ' cancelled or the chosen file does not exist.
        Open_File("ews")
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnSave_EWS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave_EWS.Click
        ' This writes only the partial EWS file. blnCallsignSaved is not changed, so the main
        ' saved status stays as it was.
        Save_File("ews")
    End Sub

    ''' <summary>
    ''' One handler serves both the EWS and the MFD buttons, so both write the full callsign DTC
    ''' first and then the TE DTC with "Both".
    ''' </summary>
    Private Sub btnSaveDtcEws_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveDtcEws.Click, btnSaveDtcMfd.Click
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub
#End Region

#Region " MFD "
    ''' <summary>
    ''' The MFD pages in combo order; the position in this list is the page code stored in the
    ''' [MFD] section (0 = no page).
    ''' </summary>
    Private ReadOnly MfdPages() As String = {" ", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"}

    ''' <summary>
    ''' Page code of a combo item; no selection or an unknown item gives 0.
    ''' </summary>
    Private Function MfdToInteger(ByVal item As Object) As Integer
        ' A combo with nothing selected passes Nothing here, and that maps to page code 0.
        If IsNothing(item) Then Return 0
        ' IndexOf compares the strings exactly, so "HSD" gives 8 but "hsd" is not found and gives
        ' 0. The blank item is a single space and also gives 0.
        Dim n As Integer = Array.IndexOf(MfdPages, CStr(item))
        If n < 0 Then Return 0
        Return n
    End Function

    ''' <summary>
    ''' Combo item of a page code; a code outside the list gives the blank item.
    ''' </summary>
    Private Function MfdToString(ByVal code As Byte) As String
        ' A Byte can never be negative, so only the upper bound needs a check. For example, 13
        ' gives "HAD", while 14 or 255 gives the blank item.
        If code >= MfdPages.Length Then Return MfdPages(0)
        Return MfdPages(code)
    End Function

    Private Sub chbBullseye_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbBullseye.CheckedChanged
        ' This has no loaded check, so the value FillMFD sets on the box is written back and also
        ' marks the data unsaved.
        fclsMain.CampBullsEye.BullseyeInfoOnMFD = chbBullseye.Checked
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Sets all pages back to blank, then shows the cleared page.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Array.Resize makes a four-element array from Nothing and cuts a longer array down to
        ' four. Each mode then has exactly MFD1 to MFD4.
        Array.Resize(fclsMain.CampMFD.A_G, 4)
        Array.Resize(fclsMain.CampMFD.A_A, 4)
        Array.Resize(fclsMain.CampMFD.NAV, 4)
        Array.Resize(fclsMain.CampMFD.MSL, 4)
        Array.Resize(fclsMain.CampMFD.DGF, 4)
        For i As Integer = 0 To 3
            ' Every slot gets a fresh Camp_MFD_Page, so no earlier page survives whatever the
            ' array held before. The cleared state is whatever that type's defaults are.
            fclsMain.CampMFD.A_G(i) = New Camp_MFD_Page
            fclsMain.CampMFD.A_A(i) = New Camp_MFD_Page
            fclsMain.CampMFD.NAV(i) = New Camp_MFD_Page
            fclsMain.CampMFD.MSL(i) = New Camp_MFD_Page
            fclsMain.CampMFD.DGF(i) = New Camp_MFD_Page
        Next
        ' FillMFD redraws the tab from the new pages. The bullseye setting is not part of CampMFD
        ' and is left unchanged.
        FillMFD()
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnLoad_MFD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad_MFD.Click
        ' As with the EWS load, the data is marked unsaved even if the dialog is cancelled.
        Open_File("mfd")
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnSave_MFD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave_MFD.Click
        Save_File("mfd")
    End Sub

    ''' <summary>
    ''' As the MSL handlers for MFD1 to MFD3 (cntDTC.MfdCheckBoxes): MFD4 of MSL and MFD1 to MFD4 of DGFT.
    ''' Left writes 2, Center 1, Right 0.
    ''' </summary>
    Private Sub chbMSL_MFD4_Left_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD4_Left.CheckedChanged
        ' Left, Center and Right behave like radio buttons. Checking one unchecks the other two,
        ' and those changes raise their own handlers, which the Checked test then skips.
        ' Unchecking the only checked box therefore leaves Csel at its old value.
        If chbMSL_MFD4_Left.CheckState = CheckState.Checked Then
            chbMSL_MFD4_Center.CheckState = CheckState.Unchecked
            chbMSL_MFD4_Right.CheckState = CheckState.Unchecked
            ' The array index is the MFD number minus one, so MFD4 is MSL(3).
            fclsMain.CampMFD.MSL(3).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD4_Center_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD4_Center.CheckedChanged
        If chbMSL_MFD4_Center.CheckState = CheckState.Checked Then
            chbMSL_MFD4_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(3).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbMSL_MFD4_Right_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbMSL_MFD4_Right.CheckedChanged
        If chbMSL_MFD4_Right.CheckState = CheckState.Checked Then
            chbMSL_MFD4_Left.CheckState = CheckState.Unchecked
            chbMSL_MFD4_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.MSL(3).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD1_Left_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD1_Left.CheckedChanged
        If chbDGFT_MFD1_Left.CheckState = CheckState.Checked Then
            chbDGFT_MFD1_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD1_Right.CheckState = CheckState.Unchecked
            ' DGF(0) is MFD1. This block of handlers follows the same pattern through DGF(3) for
            ' MFD4.
            fclsMain.CampMFD.DGF(0).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD1_Center_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD1_Center.CheckedChanged
        If chbDGFT_MFD1_Center.CheckState = CheckState.Checked Then
            chbDGFT_MFD1_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD1_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(0).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD1_Right_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD1_Right.CheckedChanged
        If chbDGFT_MFD1_Right.CheckState = CheckState.Checked Then
            chbDGFT_MFD1_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD1_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(0).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD2_Left_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD2_Left.CheckedChanged
        If chbDGFT_MFD2_Left.CheckState = CheckState.Checked Then
            chbDGFT_MFD2_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD2_Right.CheckState = CheckState.Unchecked
            ' The Left box writes 2 here as well, because Csel counts from Right = 0 up to Left =
            ' 2.
            fclsMain.CampMFD.DGF(1).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD2_Center_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD2_Center.CheckedChanged
        If chbDGFT_MFD2_Center.CheckState = CheckState.Checked Then
            chbDGFT_MFD2_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD2_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(1).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD2_Right_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD2_Right.CheckedChanged
        If chbDGFT_MFD2_Right.CheckState = CheckState.Checked Then
            chbDGFT_MFD2_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD2_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(1).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD3_Left_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD3_Left.CheckedChanged
        If chbDGFT_MFD3_Left.CheckState = CheckState.Checked Then
            chbDGFT_MFD3_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(2).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD3_Center_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD3_Center.CheckedChanged
        If chbDGFT_MFD3_Center.CheckState = CheckState.Checked Then
            chbDGFT_MFD3_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD3_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(2).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD3_Right_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD3_Right.CheckedChanged
        If chbDGFT_MFD3_Right.CheckState = CheckState.Checked Then
            chbDGFT_MFD3_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD3_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(2).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD4_Left_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD4_Left.CheckedChanged
        If chbDGFT_MFD4_Left.CheckState = CheckState.Checked Then
            chbDGFT_MFD4_Center.CheckState = CheckState.Unchecked
            chbDGFT_MFD4_Right.CheckState = CheckState.Unchecked
            ' The last DGFT display follows the same mapping. A mismatched index would edit a
            ' different MFD than the box shown.
            fclsMain.CampMFD.DGF(3).Csel = 2
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD4_Center_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD4_Center.CheckedChanged
        If chbDGFT_MFD4_Center.CheckState = CheckState.Checked Then
            chbDGFT_MFD4_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD4_Right.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(3).Csel = 1
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
    Private Sub chbDGFT_MFD4_Right_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbDGFT_MFD4_Right.CheckedChanged
        If chbDGFT_MFD4_Right.CheckState = CheckState.Checked Then
            chbDGFT_MFD4_Left.CheckState = CheckState.Unchecked
            chbDGFT_MFD4_Center.CheckState = CheckState.Unchecked
            fclsMain.CampMFD.DGF(3).Csel = 0
            blnCallsignSaved = False
            Check_Saved_Status()
        End If
    End Sub
#End Region

#Region " Radio "
    ''' <summary>
    ''' As btnVHF_11..20: UHF button n edits preset n (ChangeCOMM codes 1 to 20), VHF button n
    ''' edits preset n (codes 31 to 40).
    ''' </summary>
    Private Sub btnUHF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        btnUHF_1.Click, btnUHF_2.Click, btnUHF_3.Click, btnUHF_4.Click, btnUHF_5.Click, _
        btnUHF_6.Click, btnUHF_7.Click, btnUHF_8.Click, btnUHF_9.Click, btnUHF_10.Click, _
        btnUHF_11.Click, btnUHF_12.Click, btnUHF_13.Click, btnUHF_14.Click, btnUHF_15.Click, _
        btnUHF_16.Click, btnUHF_17.Click, btnUHF_18.Click, btnUHF_19.Click, btnUHF_20.Click
        ' The button and label arrays run in parallel, so position n in one matches position n in
        ' the other. Both must keep presets 1 to 20 in order.
        Dim btn() As Button = {btnUHF_1, btnUHF_2, btnUHF_3, btnUHF_4, btnUHF_5, btnUHF_6, btnUHF_7, btnUHF_8, btnUHF_9, btnUHF_10, btnUHF_11, btnUHF_12, btnUHF_13, btnUHF_14, btnUHF_15, btnUHF_16, btnUHF_17, btnUHF_18, btnUHF_19, btnUHF_20}
        Dim lbl() As Label = {lblUHF_Val_1, lblUHF_Val_2, lblUHF_Val_3, lblUHF_Val_4, lblUHF_Val_5, lblUHF_Val_6, lblUHF_Val_7, lblUHF_Val_8, lblUHF_Val_9, lblUHF_Val_10, lblUHF_Val_11, lblUHF_Val_12, lblUHF_Val_13, lblUHF_Val_14, lblUHF_Val_15, lblUHF_Val_16, lblUHF_Val_17, lblUHF_Val_18, lblUHF_Val_19, lblUHF_Val_20}
        ' IndexOf is zero-based, so btnUHF_7 gives n = 6 and intCommNr = 7.
        Dim n As Integer = Array.IndexOf(btn, sender)
        ' The value offered for editing is the text shown on the label, not a value read back from
        ' the stored data.
        strUHF = lbl(n).Text
        intCommNr = n + 1
        ' ChangeCOMM takes no arguments and works from the shared strUHF or strVHF and intCommNr,
        ' so both must be set before this call.
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        btnVHF_1.Click, btnVHF_2.Click, btnVHF_3.Click, btnVHF_4.Click, btnVHF_5.Click, _
        btnVHF_6.Click, btnVHF_7.Click, btnVHF_8.Click, btnVHF_9.Click, btnVHF_10.Click
        Dim btn() As Button = {btnVHF_1, btnVHF_2, btnVHF_3, btnVHF_4, btnVHF_5, btnVHF_6, btnVHF_7, btnVHF_8, btnVHF_9, btnVHF_10}
        Dim lbl() As Label = {lblVHF_Val_1, lblVHF_Val_2, lblVHF_Val_3, lblVHF_Val_4, lblVHF_Val_5, lblVHF_Val_6, lblVHF_Val_7, lblVHF_Val_8, lblVHF_Val_9, lblVHF_Val_10}
        Dim n As Integer = Array.IndexOf(btn, sender)
        strVHF = lbl(n).Text
        ' The offset of 31 keeps VHF codes apart from the UHF codes 1 to 20. For example, btnVHF_3
        ' gives n = 2 and code 33, and codes 21 to 30 are never produced here.
        intCommNr = n + 31
        ' Only strVHF is set here. strUHF keeps whatever value the last UHF click left in it.
        ChangeCOMM()
    End Sub
#End Region

End Class
