' Copies reference values shown for the selected airport into the cartridge's editable radio and
' navigation fields. The VHF button writes the airport VHF frequency into one of twenty preset
' slots chosen in cboCOMM_2. It updates both the on-screen label and comment and the matching
' index of fclsMain.CampRadio.VHF and VHFcomment. The TACAN button splits the airport TACAN text
' into a channel and an X/Y band. The runway buttons copy one runway's ILS frequency and course.
' Every handler ends by clearing blnCallsignSaved and then calling Check_Saved_Status, so any
' copied value leaves the cartridge marked as unsaved.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    Private Sub btnSet_VHF_Click(sender As Object, e As EventArgs) Handles btnSet_VHF.Click
        ' The combo text is compared against numeric cases, so it must read as a whole number; a
        ' number outside 0 to 20 matches no case, and only the calls after End Select run.
        Select Case cboCOMM_2.Text
            ' Slot 0 leaves every preset untouched, but CheckFreq and the unsaved marking below
            ' still run.
            Case 0 'Do Nothing

            Case 1
                lblVHF_Val_1.Text = lblAPT_VHF_Val.Text
                ' The value is read back from the label just written, so it equals the airport
                ' frequency, scaled to an integer. For example "251.000" becomes 251000, and
                ' "127.8125" gives 127812.5, which CInt rounds half-to-even to 127812.
                fclsMain.CampRadio.VHF(1) = CInt(CDbl(lblVHF_Val_1.Text) * 1000)
                ' The slot comment is the airport text plus " tower", stored at the same index as
                ' the frequency, so CampRadio indexes 1 to 20 line up with the slot numbers on
                ' screen. The nineteen cases below repeat this pattern with only the slot number
                ' changed.
                txtVHF_1.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(1) = txtVHF_1.Text
            Case 2
                lblVHF_Val_2.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(2) = CInt(CDbl(lblVHF_Val_2.Text) * 1000)
                txtVHF_2.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(2) = txtVHF_2.Text
            Case 3
                lblVHF_Val_3.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(3) = CInt(CDbl(lblVHF_Val_3.Text) * 1000)
                txtVHF_3.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(3) = txtVHF_3.Text
            Case 4
                lblVHF_Val_4.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(4) = CInt(CDbl(lblVHF_Val_4.Text) * 1000)
                txtVHF_4.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(4) = txtVHF_4.Text
            Case 5
                lblVHF_Val_5.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(5) = CInt(CDbl(lblVHF_Val_5.Text) * 1000)
                txtVHF_5.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(5) = txtVHF_5.Text
            Case 6
                lblVHF_Val_6.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(6) = CInt(CDbl(lblVHF_Val_6.Text) * 1000)
                txtVHF_6.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(6) = txtVHF_6.Text
            Case 7
                lblVHF_Val_7.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(7) = CInt(CDbl(lblVHF_Val_7.Text) * 1000)
                txtVHF_7.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(7) = txtVHF_7.Text
            Case 8
                lblVHF_Val_8.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(8) = CInt(CDbl(lblVHF_Val_8.Text) * 1000)
                txtVHF_8.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(8) = txtVHF_8.Text
            Case 9
                lblVHF_Val_9.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(9) = CInt(CDbl(lblVHF_Val_9.Text) * 1000)
                txtVHF_9.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(9) = txtVHF_9.Text
            Case 10
                lblVHF_Val_10.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(10) = CInt(CDbl(lblVHF_Val_10.Text) * 1000)
                txtVHF_10.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(10) = txtVHF_10.Text
            Case 11
                lblVHF_Val_11.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(11) = CInt(CDbl(lblVHF_Val_11.Text) * 1000)
                txtVHF_11.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(11) = txtVHF_11.Text
            Case 12
                lblVHF_Val_12.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(12) = CInt(CDbl(lblVHF_Val_12.Text) * 1000)
                txtVHF_12.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(12) = txtVHF_12.Text
            Case 13
                lblVHF_Val_13.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(13) = CInt(CDbl(lblVHF_Val_13.Text) * 1000)
                txtVHF_13.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(13) = txtVHF_13.Text
            Case 14
                lblVHF_Val_14.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(14) = CInt(CDbl(lblVHF_Val_14.Text) * 1000)
                txtVHF_14.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(14) = txtVHF_14.Text
            Case 15
                lblVHF_Val_15.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(15) = CInt(CDbl(lblVHF_Val_15.Text) * 1000)
                txtVHF_15.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(15) = txtVHF_15.Text
            Case 16
                lblVHF_Val_16.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(16) = CInt(CDbl(lblVHF_Val_16.Text) * 1000)
                txtVHF_16.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(16) = txtVHF_16.Text
            Case 17
                lblVHF_Val_17.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(17) = CInt(CDbl(lblVHF_Val_17.Text) * 1000)
                txtVHF_17.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(17) = txtVHF_17.Text
            Case 18
                lblVHF_Val_18.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(18) = CInt(CDbl(lblVHF_Val_18.Text) * 1000)
                txtVHF_18.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(18) = txtVHF_18.Text
            Case 19
                lblVHF_Val_19.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(19) = CInt(CDbl(lblVHF_Val_19.Text) * 1000)
                txtVHF_19.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(19) = txtVHF_19.Text
            Case 20
                lblVHF_Val_20.Text = lblAPT_VHF_Val.Text
                fclsMain.CampRadio.VHF(20) = CInt(CDbl(lblVHF_Val_20.Text) * 1000)
                txtVHF_20.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.VHFcomment(20) = txtVHF_20.Text


        End Select

        ' Called for every selection, including 0 and unmatched values.
        CheckFreq()
        ' The flag is cleared before Check_Saved_Status so that the status check sees the pending
        ' change.
        blnCallsignSaved = False
        Check_Saved_Status()

    End Sub

    Private Sub btnTCN_Click(sender As Object, e As EventArgs) Handles btnTCN.Click
        Dim strTemp1 As String
        Dim strTemp2 As String
        Dim varLen As Integer
        Dim intLetter As Integer
        Dim strTCN As String

        ' The label is expected to hold a channel in its first three characters and a band letter
        ' last, for example "073X".
        strTCN = lblTCN_Val.Text
        varLen = strTCN.Length
        ' Only the final character decides the band. Index 0 of cboTACAN is used for X and index 1
        ' for Y.
        strTemp1 = Strings.Right(strTCN, 1)

        If strTemp1 = "X" Then
            cboTACAN.SelectedIndex = 0
        ElseIf strTemp1 = "Y" Then
            cboTACAN.SelectedIndex = 1
        Else
            ' Any other final character, including an empty label, falls back to index 0, the same
            ' as X.
            cboTACAN.SelectedIndex = 0
        End If

        ' Left returns fewer characters if the text is shorter than three, so "7X" yields "7X"
        ' here.
        strTemp2 = Strings.Left(strTCN, 3)
        ' CInt needs the first character to be a digit; otherwise the conversion throws before any
        ' field is changed.
        intLetter = CInt(Strings.Left(strTemp2, 1))
        ' Only one leading zero is removed: "073X" gives "73", "007Y" gives "07", and "112X" stays
        ' "112".
        If intLetter = 0 Then strTemp2 = Strings.Right(strTemp2, 2)

        mxtTACAN.Text = strTemp2
        ' ArrayComms runs after the masked box is filled, so it works with the new channel text.
        ArrayComms()


        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Runway 1 copies both the ILS frequency and the course label as text into the masked boxes
    ''' before ArrayComms runs. The other three runway buttons do the same with their own numbered
    ''' label pair.
    ''' </summary>
    Private Sub btnRWY_1_Click(sender As Object, e As EventArgs) Handles btnRWY_1.Click
        mxtILS_FREQ.Text = lblILS_Val_1.Text
        mxtILS_CRS.Text = lblCRS_Val_1.Text
        ArrayComms()

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnRWY_2_Click(sender As Object, e As EventArgs) Handles btnRWY_2.Click
        mxtILS_FREQ.Text = lblILS_Val_2.Text
        mxtILS_CRS.Text = lblCRS_Val_2.Text
        ArrayComms()

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnRWY_3_Click(sender As Object, e As EventArgs) Handles btnRWY_3.Click
        mxtILS_FREQ.Text = lblILS_Val_3.Text
        mxtILS_CRS.Text = lblCRS_Val_3.Text
        ArrayComms()

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

    Private Sub btnRWY_4_Click(sender As Object, e As EventArgs) Handles btnRWY_4.Click
        mxtILS_FREQ.Text = lblILS_Val_4.Text
        mxtILS_CRS.Text = lblCRS_Val_4.Text
        ArrayComms()

        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

End Class
