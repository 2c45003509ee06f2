Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Public so code outside this control can set it; ChangeCOMM reads it only after the dialog
    ''' closes with OK, so it must hold the new UHF text by then.
    ''' </summary>
    Public strUHF As String


    ''' <summary>
    ''' Lets the user edit one radio preset through a modal dialog, then writes the result both to
    ''' the matching label and to the campaign radio table in fclsMain.CampRadio. The slot comes
    ''' from intCommNr: values 1 to 20 pick UHF presets 1 to 20, and values 31 to 50 pick VHF
    ''' presets 1 to 20, with VHF slot = intCommNr − 30. For any other value, no label or table
    ''' entry changes.
    ''' </summary>
    Private Sub ChangeCOMM()
        ' ShowDialog blocks until the dialog closes, so the result check below sees the final
        ' state.
        fclsChangeCOMM.ShowDialog()
        ' On Cancel or any result other than OK, nothing is written. The frequency check and
        ' saved-status refresh at the end still run.
        If fclsChangeCOMM.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Select Case intCommNr
                Case 1
                    ' The label is filled first and the stored value is then parsed from that
                    ' label, so the integer always matches the text shown. Frequencies are stored
                    ' as whole thousandths: "251.725" gives 251.725 × 1000 = 251725. CInt rounds
                    ' any finer digits to the nearest integer.
                    lblUHF_Val_1.Text = strUHF
                    fclsMain.CampRadio.UHF(1) = CInt(CDbl(lblUHF_Val_1.Text) * 1000)
                Case 2
                    lblUHF_Val_2.Text = strUHF
                    fclsMain.CampRadio.UHF(2) = CInt(CDbl(lblUHF_Val_2.Text) * 1000)
                Case 3
                    lblUHF_Val_3.Text = strUHF
                    fclsMain.CampRadio.UHF(3) = CInt(CDbl(lblUHF_Val_3.Text) * 1000)
                Case 4
                    lblUHF_Val_4.Text = strUHF
                    fclsMain.CampRadio.UHF(4) = CInt(CDbl(lblUHF_Val_4.Text) * 1000)
                Case 5
                    lblUHF_Val_5.Text = strUHF
                    fclsMain.CampRadio.UHF(5) = CInt(CDbl(lblUHF_Val_5.Text) * 1000)
                Case 6
                    lblUHF_Val_6.Text = strUHF
                    fclsMain.CampRadio.UHF(6) = CInt(CDbl(lblUHF_Val_6.Text) * 1000)
                Case 7
                    lblUHF_Val_7.Text = strUHF
                    fclsMain.CampRadio.UHF(7) = CInt(CDbl(lblUHF_Val_7.Text) * 1000)
                Case 8
                    lblUHF_Val_8.Text = strUHF
                    fclsMain.CampRadio.UHF(8) = CInt(CDbl(lblUHF_Val_8.Text) * 1000)
                Case 9
                    lblUHF_Val_9.Text = strUHF
                    fclsMain.CampRadio.UHF(9) = CInt(CDbl(lblUHF_Val_9.Text) * 1000)
                Case 10
                    lblUHF_Val_10.Text = strUHF
                    fclsMain.CampRadio.UHF(10) = CInt(CDbl(lblUHF_Val_10.Text) * 1000)
                Case 11
                    lblUHF_Val_11.Text = strUHF
                    fclsMain.CampRadio.UHF(11) = CInt(CDbl(lblUHF_Val_11.Text) * 1000)
                Case 12
                    lblUHF_Val_12.Text = strUHF
                    fclsMain.CampRadio.UHF(12) = CInt(CDbl(lblUHF_Val_12.Text) * 1000)
                Case 13
                    lblUHF_Val_13.Text = strUHF
                    fclsMain.CampRadio.UHF(13) = CInt(CDbl(lblUHF_Val_13.Text) * 1000)
                Case 14
                    lblUHF_Val_14.Text = strUHF
                    fclsMain.CampRadio.UHF(14) = CInt(CDbl(lblUHF_Val_14.Text) * 1000)
                Case 15
                    lblUHF_Val_15.Text = strUHF
                    fclsMain.CampRadio.UHF(15) = CInt(CDbl(lblUHF_Val_15.Text) * 1000)
                Case 16
                    lblUHF_Val_16.Text = strUHF
                    fclsMain.CampRadio.UHF(16) = CInt(CDbl(lblUHF_Val_16.Text) * 1000)
                Case 17
                    lblUHF_Val_17.Text = strUHF
                    fclsMain.CampRadio.UHF(17) = CInt(CDbl(lblUHF_Val_17.Text) * 1000)
                Case 18
                    lblUHF_Val_18.Text = strUHF
                    fclsMain.CampRadio.UHF(18) = CInt(CDbl(lblUHF_Val_18.Text) * 1000)
                Case 19
                    lblUHF_Val_19.Text = strUHF
                    fclsMain.CampRadio.UHF(19) = CInt(CDbl(lblUHF_Val_19.Text) * 1000)
                Case 20
                    lblUHF_Val_20.Text = strUHF
                    fclsMain.CampRadio.UHF(20) = CInt(CDbl(lblUHF_Val_20.Text) * 1000)

                ' The VHF branch mirrors the UHF one, but reads strVHF and writes CampRadio.VHF.
                ' Case 31 maps to slot 1, and so on up to case 50 mapping to slot 20.
                Case 31
                    lblVHF_Val_1.Text = strVHF
                    fclsMain.CampRadio.VHF(1) = CInt(CDbl(lblVHF_Val_1.Text) * 1000)
                Case 32
                    lblVHF_Val_2.Text = strVHF
                    fclsMain.CampRadio.VHF(2) = CInt(CDbl(lblVHF_Val_2.Text) * 1000)
                Case 33
                    lblVHF_Val_3.Text = strVHF
                    fclsMain.CampRadio.VHF(3) = CInt(CDbl(lblVHF_Val_3.Text) * 1000)
                Case 34
                    lblVHF_Val_4.Text = strVHF
                    fclsMain.CampRadio.VHF(4) = CInt(CDbl(lblVHF_Val_4.Text) * 1000)
                Case 35
                    lblVHF_Val_5.Text = strVHF
                    fclsMain.CampRadio.VHF(5) = CInt(CDbl(lblVHF_Val_5.Text) * 1000)
                Case 36
                    lblVHF_Val_6.Text = strVHF
                    fclsMain.CampRadio.VHF(6) = CInt(CDbl(lblVHF_Val_6.Text) * 1000)
                Case 37
                    lblVHF_Val_7.Text = strVHF
                    fclsMain.CampRadio.VHF(7) = CInt(CDbl(lblVHF_Val_7.Text) * 1000)
                Case 38
                    lblVHF_Val_8.Text = strVHF
                    fclsMain.CampRadio.VHF(8) = CInt(CDbl(lblVHF_Val_8.Text) * 1000)
                Case 39
                    lblVHF_Val_9.Text = strVHF
                    fclsMain.CampRadio.VHF(9) = CInt(CDbl(lblVHF_Val_9.Text) * 1000)
                Case 40
                    lblVHF_Val_10.Text = strVHF
                    fclsMain.CampRadio.VHF(10) = CInt(CDbl(lblVHF_Val_10.Text) * 1000)
                Case 41
                    lblVHF_Val_11.Text = strVHF
                    fclsMain.CampRadio.VHF(11) = CInt(CDbl(lblVHF_Val_11.Text) * 1000)
                Case 42
                    lblVHF_Val_12.Text = strVHF
                    fclsMain.CampRadio.VHF(12) = CInt(CDbl(lblVHF_Val_12.Text) * 1000)
                Case 43
                    lblVHF_Val_13.Text = strVHF
                    fclsMain.CampRadio.VHF(13) = CInt(CDbl(lblVHF_Val_13.Text) * 1000)
                Case 44
                    lblVHF_Val_14.Text = strVHF
                    fclsMain.CampRadio.VHF(14) = CInt(CDbl(lblVHF_Val_14.Text) * 1000)
                Case 45
                    lblVHF_Val_15.Text = strVHF
                    fclsMain.CampRadio.VHF(15) = CInt(CDbl(lblVHF_Val_15.Text) * 1000)
                Case 46
                    lblVHF_Val_16.Text = strVHF
                    fclsMain.CampRadio.VHF(16) = CInt(CDbl(lblVHF_Val_16.Text) * 1000)
                Case 47
                    lblVHF_Val_17.Text = strVHF
                    fclsMain.CampRadio.VHF(17) = CInt(CDbl(lblVHF_Val_17.Text) * 1000)
                Case 48
                    lblVHF_Val_18.Text = strVHF
                    fclsMain.CampRadio.VHF(18) = CInt(CDbl(lblVHF_Val_18.Text) * 1000)
                Case 49
                    lblVHF_Val_19.Text = strVHF
                    fclsMain.CampRadio.VHF(19) = CInt(CDbl(lblVHF_Val_19.Text) * 1000)
                Case 50
                    lblVHF_Val_20.Text = strVHF
                    fclsMain.CampRadio.VHF(20) = CInt(CDbl(lblVHF_Val_20.Text) * 1000)

            End Select
            ' Cleared for every OK result, even when intCommNr matched no case, so the control
            ' counts as having unsaved changes.
            blnCallsignSaved = False
        End If
        ' Both checks run whether or not the dialog was accepted. Check_Saved_Status runs after
        ' the flag above is cleared, so it sees the new state.
        CheckFreq()
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Copies the control's comm inputs into fclsMain.CampComm. Any text box that does not hold a
    ''' number is first reset to "0" on screen, so the box and the stored value agree.
    ''' </summary>
    Private Sub ArrayComms()

        ' SelectedIndex is stored as is. With no item selected it is −1.
        fclsMain.CampComm.Comm1 = Me.cboPreset_1.SelectedIndex
        fclsMain.CampComm.Comm2 = Me.cboPreset_2.SelectedIndex

        If Not IsNumeric(Me.mxtTACAN.Text) Then
            Me.mxtTACAN.Text = "0"
        End If
        ' This runs only after the IsNumeric guard has replaced non-numeric text, so the box holds
        ' either a number or "0" here.
        fclsMain.CampComm.TACANChannel = CInt(mxtTACAN.Text)

        If Not IsNumeric(Me.mxtILS_FREQ.Text) Then
            Me.mxtILS_FREQ.Text = "0"
        End If
        ' Spaces are stripped before Val, since Val only reads the leading numeric part of a
        ' string. The result is scaled to hundredths: "110.30" gives 110.3 × 100 = 11030.
        fclsMain.CampComm.ILSFrequency = CInt(Val(Replace(Me.mxtILS_FREQ.Text, " ", "")) * 100)

        If Not IsNumeric(Me.mxtILS_CRS.Text) Then
            Me.mxtILS_CRS.Text = "0"
        End If
        ' The course is converted straight from the text with CInt, after the same reset-to-"0"
        ' guard.
        fclsMain.CampComm.ILSCRS = CInt(Me.mxtILS_CRS.Text)

        ' Marks the data as changed after the comm values are copied. Unlike ChangeCOMM, this
        ' method does not call Check_Saved_Status itself.
        blnCallsignSaved = False
    End Sub

End Class
