' Keeps the radio and navigation fields of the cntDTC control in step with the shared
' fclsMain.CampRadio and fclsMain.CampComm objects. Data goes out through one Leave handler per
' channel comment box. Each handler copies its box's text into the comment slot with the same
' number. Data comes back in through FillRadiodata, which repaints every frequency label, comment
' box, preset list, TACAN field and ILS field from those objects. FillRadiodata runs only when
' this control's and fclsMain's blnLoaded flags are both True, and it calls CheckFreq after every
' field holds the loaded values.
Imports System.Windows.Forms

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each Leave handler copies the box text into CampRadio as it stands, with no trimming, length
    ''' check or loaded-flag test. An edit reaches the shared radio data only when focus moves off
    ''' the box, so code that reads UHFcomment while a box still has focus sees the previous text.
    ''' </summary>
    Private Sub txtUHF_1_Leave(sender As Object, e As EventArgs) Handles txtUHF_1.Leave

        ' Slot numbers match the box suffix (txtUHF_1 goes to UHFcomment(1)), so slot 0 is never
        ' read or written here.
        fclsMain.CampRadio.UHFcomment(1) = txtUHF_1.Text

    End Sub

    Private Sub txtUHF_2_Leave(sender As Object, e As EventArgs) Handles txtUHF_2.Leave

        fclsMain.CampRadio.UHFcomment(2) = txtUHF_2.Text

    End Sub

    Private Sub txtUHF_3_Leave(sender As Object, e As EventArgs) Handles txtUHF_3.Leave

        fclsMain.CampRadio.UHFcomment(3) = txtUHF_3.Text

    End Sub

    Private Sub txtUHF_4_Leave(sender As Object, e As EventArgs) Handles txtUHF_4.Leave

        fclsMain.CampRadio.UHFcomment(4) = txtUHF_4.Text

    End Sub

    Private Sub txtUHF_5_Leave(sender As Object, e As EventArgs) Handles txtUHF_5.Leave

        fclsMain.CampRadio.UHFcomment(5) = txtUHF_5.Text

    End Sub

    Private Sub txtUHF_6_Leave(sender As Object, e As EventArgs) Handles txtUHF_6.Leave

        fclsMain.CampRadio.UHFcomment(6) = txtUHF_6.Text

    End Sub

    Private Sub txtUHF_7_Leave(sender As Object, e As EventArgs) Handles txtUHF_7.Leave

        fclsMain.CampRadio.UHFcomment(7) = txtUHF_7.Text

    End Sub

    Private Sub txtUHF_8_Leave(sender As Object, e As EventArgs) Handles txtUHF_8.Leave

        fclsMain.CampRadio.UHFcomment(8) = txtUHF_8.Text

    End Sub

    Private Sub txtUHF_9_Leave(sender As Object, e As EventArgs) Handles txtUHF_9.Leave

        fclsMain.CampRadio.UHFcomment(9) = txtUHF_9.Text

    End Sub

    Private Sub txtUHF_10_Leave(sender As Object, e As EventArgs) Handles txtUHF_10.Leave

        fclsMain.CampRadio.UHFcomment(10) = txtUHF_10.Text

    End Sub

    Private Sub txtUHF_11_Leave(sender As Object, e As EventArgs) Handles txtUHF_11.Leave

        fclsMain.CampRadio.UHFcomment(11) = txtUHF_11.Text

    End Sub

    Private Sub txtUHF_12_Leave(sender As Object, e As EventArgs) Handles txtUHF_12.Leave

        fclsMain.CampRadio.UHFcomment(12) = txtUHF_12.Text

    End Sub

    Private Sub txtUHF_13_Leave(sender As Object, e As EventArgs) Handles txtUHF_13.Leave

        fclsMain.CampRadio.UHFcomment(13) = txtUHF_13.Text

    End Sub

    Private Sub txtUHF_14_Leave(sender As Object, e As EventArgs) Handles txtUHF_14.Leave

        fclsMain.CampRadio.UHFcomment(14) = txtUHF_14.Text

    End Sub

    Private Sub txtUHF_15_Leave(sender As Object, e As EventArgs) Handles txtUHF_15.Leave

        fclsMain.CampRadio.UHFcomment(15) = txtUHF_15.Text

    End Sub

    Private Sub txtUHF_16_Leave(sender As Object, e As EventArgs) Handles txtUHF_16.Leave

        fclsMain.CampRadio.UHFcomment(16) = txtUHF_16.Text

    End Sub

    Private Sub txtUHF_17_Leave(sender As Object, e As EventArgs) Handles txtUHF_17.Leave

        fclsMain.CampRadio.UHFcomment(17) = txtUHF_17.Text

    End Sub

    Private Sub txtUHF_18_Leave(sender As Object, e As EventArgs) Handles txtUHF_18.Leave

        fclsMain.CampRadio.UHFcomment(18) = txtUHF_18.Text

    End Sub

    Private Sub txtUHF_19_Leave(sender As Object, e As EventArgs) Handles txtUHF_19.Leave

        fclsMain.CampRadio.UHFcomment(19) = txtUHF_19.Text

    End Sub

    ''' <summary>
    ''' Both UHF and VHF have 20 boxes numbered from 1. Adding a channel therefore needs a new box,
    ''' a new handler and matching label and text lines in FillRadiodata, or the new slot will be
    ''' saved but never shown.
    ''' </summary>
    Private Sub txtUHF_20_Leave(sender As Object, e As EventArgs) Handles txtUHF_20.Leave

        fclsMain.CampRadio.UHFcomment(20) = txtUHF_20.Text

    End Sub

    ''' <summary>
    ''' The VHF handlers follow the UHF pattern but write into VHFcomment. UHF channel 1 and VHF
    ''' channel 1 therefore keep separate comments even though their handlers look alike.
    ''' </summary>
    Private Sub txtVHF_1_Leave(sender As Object, e As EventArgs) Handles txtVHF_1.Leave

        fclsMain.CampRadio.VHFcomment(1) = txtVHF_1.Text

    End Sub

    Private Sub txtVHF_2_Leave(sender As Object, e As EventArgs) Handles txtVHF_2.Leave

        fclsMain.CampRadio.VHFcomment(2) = txtVHF_2.Text

    End Sub

    Private Sub txtVHF_3_Leave(sender As Object, e As EventArgs) Handles txtVHF_3.Leave

        fclsMain.CampRadio.VHFcomment(3) = txtVHF_3.Text

    End Sub

    Private Sub txtVHF_4_Leave(sender As Object, e As EventArgs) Handles txtVHF_4.Leave

        fclsMain.CampRadio.VHFcomment(4) = txtVHF_4.Text

    End Sub

    Private Sub txtVHF_5_Leave(sender As Object, e As EventArgs) Handles txtVHF_5.Leave

        fclsMain.CampRadio.VHFcomment(5) = txtVHF_5.Text

    End Sub

    Private Sub txtVHF_6_Leave(sender As Object, e As EventArgs) Handles txtVHF_6.Leave

        fclsMain.CampRadio.VHFcomment(6) = txtVHF_6.Text

    End Sub

    Private Sub txtVHF_7_Leave(sender As Object, e As EventArgs) Handles txtVHF_7.Leave

        fclsMain.CampRadio.VHFcomment(7) = txtVHF_7.Text

    End Sub

    Private Sub txtVHF_8_Leave(sender As Object, e As EventArgs) Handles txtVHF_8.Leave

        fclsMain.CampRadio.VHFcomment(8) = txtVHF_8.Text

    End Sub

    Private Sub txtVHF_9_Leave(sender As Object, e As EventArgs) Handles txtVHF_9.Leave

        fclsMain.CampRadio.VHFcomment(9) = txtVHF_9.Text

    End Sub

    Private Sub txtVHF_10_Leave(sender As Object, e As EventArgs) Handles txtVHF_10.Leave

        fclsMain.CampRadio.VHFcomment(10) = txtVHF_10.Text

    End Sub

    Private Sub txtVHF_11_Leave(sender As Object, e As EventArgs) Handles txtVHF_11.Leave

        fclsMain.CampRadio.VHFcomment(11) = txtVHF_11.Text

    End Sub

    Private Sub txtVHF_12_Leave(sender As Object, e As EventArgs) Handles txtVHF_12.Leave

        fclsMain.CampRadio.VHFcomment(12) = txtVHF_12.Text

    End Sub

    Private Sub txtVHF_13_Leave(sender As Object, e As EventArgs) Handles txtVHF_13.Leave

        fclsMain.CampRadio.VHFcomment(13) = txtVHF_13.Text

    End Sub

    Private Sub txtVHF_14_Leave(sender As Object, e As EventArgs) Handles txtVHF_14.Leave

        fclsMain.CampRadio.VHFcomment(14) = txtVHF_14.Text

    End Sub

    Private Sub txtVHF_15_Leave(sender As Object, e As EventArgs) Handles txtVHF_15.Leave

        fclsMain.CampRadio.VHFcomment(15) = txtVHF_15.Text

    End Sub

    Private Sub txtVHF_16_Leave(sender As Object, e As EventArgs) Handles txtVHF_16.Leave

        fclsMain.CampRadio.VHFcomment(16) = txtVHF_16.Text

    End Sub

    Private Sub txtVHF_17_Leave(sender As Object, e As EventArgs) Handles txtVHF_17.Leave

        fclsMain.CampRadio.VHFcomment(17) = txtVHF_17.Text

    End Sub

    Private Sub txtVHF_18_Leave(sender As Object, e As EventArgs) Handles txtVHF_18.Leave

        fclsMain.CampRadio.VHFcomment(18) = txtVHF_18.Text

    End Sub

    Private Sub txtVHF_19_Leave(sender As Object, e As EventArgs) Handles txtVHF_19.Leave

        fclsMain.CampRadio.VHFcomment(19) = txtVHF_19.Text

    End Sub

    ''' <summary>
    ''' Last VHF handler; together with the UHF handlers above, this gives 40 handlers, one per
    ''' comment box.
    ''' </summary>
    Private Sub txtVHF_20_Leave(sender As Object, e As EventArgs) Handles txtVHF_20.Leave

        fclsMain.CampRadio.VHFcomment(20) = txtVHF_20.Text

    End Sub

#Region " Loading data "

    ''' <summary>
    ''' Public entry point that repaints the whole radio page from fclsMain. It reads values only
    ''' and writes nothing back into CampRadio or CampComm, so calling it again after the shared
    ''' data changes simply refreshes the display.
    ''' </summary>
    Public Sub FillRadiodata()

        ' Or evaluates both flags, and the method exits if either is False. This keeps it from
        ' reading CampRadio or CampComm, or setting combo indexes, before both this control and
        ' fclsMain report that loading has finished.
        If blnLoaded = False Or fclsMain.blnLoaded = False Then Exit Sub

        ' Stored frequencies are divided by 1000 for display with at least one integer digit and
        ' exactly three decimals. The / operator yields a Double, so nothing is truncated: 251125
        ' gives 251.125 and shows "251.125", while 251000 shows "251.000".
        lblUHF_Val_1.Text = Format(fclsMain.CampRadio.UHF(1) / 1000, "#0.000")
        lblUHF_Val_2.Text = Format(fclsMain.CampRadio.UHF(2) / 1000, "#0.000")
        lblUHF_Val_3.Text = Format(fclsMain.CampRadio.UHF(3) / 1000, "#0.000")
        lblUHF_Val_4.Text = Format(fclsMain.CampRadio.UHF(4) / 1000, "#0.000")
        lblUHF_Val_5.Text = Format(fclsMain.CampRadio.UHF(5) / 1000, "#0.000")
        lblUHF_Val_6.Text = Format(fclsMain.CampRadio.UHF(6) / 1000, "#0.000")
        lblUHF_Val_7.Text = Format(fclsMain.CampRadio.UHF(7) / 1000, "#0.000")
        lblUHF_Val_8.Text = Format(fclsMain.CampRadio.UHF(8) / 1000, "#0.000")
        lblUHF_Val_9.Text = Format(fclsMain.CampRadio.UHF(9) / 1000, "#0.000")
        lblUHF_Val_10.Text = Format(fclsMain.CampRadio.UHF(10) / 1000, "#0.000")
        lblUHF_Val_11.Text = Format(fclsMain.CampRadio.UHF(11) / 1000, "#0.000")
        lblUHF_Val_12.Text = Format(fclsMain.CampRadio.UHF(12) / 1000, "#0.000")
        lblUHF_Val_13.Text = Format(fclsMain.CampRadio.UHF(13) / 1000, "#0.000")
        lblUHF_Val_14.Text = Format(fclsMain.CampRadio.UHF(14) / 1000, "#0.000")
        lblUHF_Val_15.Text = Format(fclsMain.CampRadio.UHF(15) / 1000, "#0.000")
        lblUHF_Val_16.Text = Format(fclsMain.CampRadio.UHF(16) / 1000, "#0.000")
        lblUHF_Val_17.Text = Format(fclsMain.CampRadio.UHF(17) / 1000, "#0.000")
        lblUHF_Val_18.Text = Format(fclsMain.CampRadio.UHF(18) / 1000, "#0.000")
        lblUHF_Val_19.Text = Format(fclsMain.CampRadio.UHF(19) / 1000, "#0.000")
        lblUHF_Val_20.Text = Format(fclsMain.CampRadio.UHF(20) / 1000, "#0.000")

        ' The VHF labels use the same divide-by-1000, three-decimal format as the UHF labels, so
        ' both arrays must be stored in the same scaled units.
        lblVHF_Val_1.Text = Format(fclsMain.CampRadio.VHF(1) / 1000, "#0.000")
        lblVHF_Val_2.Text = Format(fclsMain.CampRadio.VHF(2) / 1000, "#0.000")
        lblVHF_Val_3.Text = Format(fclsMain.CampRadio.VHF(3) / 1000, "#0.000")
        lblVHF_Val_4.Text = Format(fclsMain.CampRadio.VHF(4) / 1000, "#0.000")
        lblVHF_Val_5.Text = Format(fclsMain.CampRadio.VHF(5) / 1000, "#0.000")
        lblVHF_Val_6.Text = Format(fclsMain.CampRadio.VHF(6) / 1000, "#0.000")
        lblVHF_Val_7.Text = Format(fclsMain.CampRadio.VHF(7) / 1000, "#0.000")
        lblVHF_Val_8.Text = Format(fclsMain.CampRadio.VHF(8) / 1000, "#0.000")
        lblVHF_Val_9.Text = Format(fclsMain.CampRadio.VHF(9) / 1000, "#0.000")
        lblVHF_Val_10.Text = Format(fclsMain.CampRadio.VHF(10) / 1000, "#0.000")
        lblVHF_Val_11.Text = Format(fclsMain.CampRadio.VHF(11) / 1000, "#0.000")
        lblVHF_Val_12.Text = Format(fclsMain.CampRadio.VHF(12) / 1000, "#0.000")
        lblVHF_Val_13.Text = Format(fclsMain.CampRadio.VHF(13) / 1000, "#0.000")
        lblVHF_Val_14.Text = Format(fclsMain.CampRadio.VHF(14) / 1000, "#0.000")
        lblVHF_Val_15.Text = Format(fclsMain.CampRadio.VHF(15) / 1000, "#0.000")
        lblVHF_Val_16.Text = Format(fclsMain.CampRadio.VHF(16) / 1000, "#0.000")
        lblVHF_Val_17.Text = Format(fclsMain.CampRadio.VHF(17) / 1000, "#0.000")
        lblVHF_Val_18.Text = Format(fclsMain.CampRadio.VHF(18) / 1000, "#0.000")
        lblVHF_Val_19.Text = Format(fclsMain.CampRadio.VHF(19) / 1000, "#0.000")
        lblVHF_Val_20.Text = Format(fclsMain.CampRadio.VHF(20) / 1000, "#0.000")

        ' Assigning Text in code does not raise Leave, which fires only on a focus change. Filling
        ' the boxes here therefore does not echo the values back through the handlers above.
        txtUHF_1.Text = fclsMain.CampRadio.UHFcomment(1)
        txtUHF_2.Text = fclsMain.CampRadio.UHFcomment(2)
        txtUHF_3.Text = fclsMain.CampRadio.UHFcomment(3)
        txtUHF_4.Text = fclsMain.CampRadio.UHFcomment(4)
        txtUHF_5.Text = fclsMain.CampRadio.UHFcomment(5)
        txtUHF_6.Text = fclsMain.CampRadio.UHFcomment(6)
        txtUHF_7.Text = fclsMain.CampRadio.UHFcomment(7)
        txtUHF_8.Text = fclsMain.CampRadio.UHFcomment(8)
        txtUHF_9.Text = fclsMain.CampRadio.UHFcomment(9)
        txtUHF_10.Text = fclsMain.CampRadio.UHFcomment(10)
        txtUHF_11.Text = fclsMain.CampRadio.UHFcomment(11)
        txtUHF_12.Text = fclsMain.CampRadio.UHFcomment(12)
        txtUHF_13.Text = fclsMain.CampRadio.UHFcomment(13)
        txtUHF_14.Text = fclsMain.CampRadio.UHFcomment(14)
        txtUHF_15.Text = fclsMain.CampRadio.UHFcomment(15)
        txtUHF_16.Text = fclsMain.CampRadio.UHFcomment(16)
        txtUHF_17.Text = fclsMain.CampRadio.UHFcomment(17)
        txtUHF_18.Text = fclsMain.CampRadio.UHFcomment(18)
        txtUHF_19.Text = fclsMain.CampRadio.UHFcomment(19)
        txtUHF_20.Text = fclsMain.CampRadio.UHFcomment(20)

        txtVHF_1.Text = fclsMain.CampRadio.VHFcomment(1)
        txtVHF_2.Text = fclsMain.CampRadio.VHFcomment(2)
        txtVHF_3.Text = fclsMain.CampRadio.VHFcomment(3)
        txtVHF_4.Text = fclsMain.CampRadio.VHFcomment(4)
        txtVHF_5.Text = fclsMain.CampRadio.VHFcomment(5)
        txtVHF_6.Text = fclsMain.CampRadio.VHFcomment(6)
        txtVHF_7.Text = fclsMain.CampRadio.VHFcomment(7)
        txtVHF_8.Text = fclsMain.CampRadio.VHFcomment(8)
        txtVHF_9.Text = fclsMain.CampRadio.VHFcomment(9)
        txtVHF_10.Text = fclsMain.CampRadio.VHFcomment(10)
        txtVHF_11.Text = fclsMain.CampRadio.VHFcomment(11)
        txtVHF_12.Text = fclsMain.CampRadio.VHFcomment(12)
        txtVHF_13.Text = fclsMain.CampRadio.VHFcomment(13)
        txtVHF_14.Text = fclsMain.CampRadio.VHFcomment(14)
        txtVHF_15.Text = fclsMain.CampRadio.VHFcomment(15)
        txtVHF_16.Text = fclsMain.CampRadio.VHFcomment(16)
        txtVHF_17.Text = fclsMain.CampRadio.VHFcomment(17)
        txtVHF_18.Text = fclsMain.CampRadio.VHFcomment(18)
        txtVHF_19.Text = fclsMain.CampRadio.VHFcomment(19)
        txtVHF_20.Text = fclsMain.CampRadio.VHFcomment(20)

        ' SelectedIndex must be -1 or a valid index of the combo's items, since WinForms throws on
        ' any other value. Comm1 and Comm2 are used directly as list positions, with no offset.
        cboPreset_1.SelectedIndex = fclsMain.CampComm.Comm1
        cboPreset_2.SelectedIndex = fclsMain.CampComm.Comm2

        ' The two preset comments are plain strings copied straight into the boxes. They have no
        ' Leave handler in this file, so nothing here saves edits to them back.
        txtComm1_Comment.Text = fclsMain.CampComm.Comm1_Comment
        txtComm2_Comment.Text = fclsMain.CampComm.Comm2_Comment

        ' The TACAN channel goes into a masked text box. Whatever the mask does not accept is
        ' dropped when Text is assigned, rather than raising an error.
        mxtTACAN.Text = fclsMain.CampComm.TACANChannel

        ' Only 1 selects the second band entry. Both 0 and any other stored value (for example 2
        ' or -1) fall back to index 0, so an unexpected value never reaches SelectedIndex and
        ' cannot throw.
        If fclsMain.CampComm.TACANBand = 0 Then
            cboTACAN.SelectedIndex = 0
        ElseIf fclsMain.CampComm.TACANBand = 1 Then
            cboTACAN.SelectedIndex = 1
        Else
            cboTACAN.SelectedIndex = 0
        End If

        ' TACANDomain uses the same mapping as TACANBand: 1 gives index 1, and every other value,
        ' including out-of-range ones, shows index 0.
        If fclsMain.CampComm.TACANDomain = 0 Then
            cboTACANFunc.SelectedIndex = 0
        ElseIf fclsMain.CampComm.TACANDomain = 1 Then
            cboTACANFunc.SelectedIndex = 1
        Else
            cboTACANFunc.SelectedIndex = 0
        End If

        ' The ILS frequency is stored scaled by 100 and shown with two decimals. For example,
        ' 10950 / 100 = 109.5, which displays as "109.50", and 10810 displays as "108.10".
        mxtILS_FREQ.Text = Format(fclsMain.CampComm.ILSFrequency / 100, "#0.00")
        ' The ILS course is assigned without scaling or formatting.
        mxtILS_CRS.Text = fclsMain.CampComm.ILSCRS

        ' CheckFreq runs last so that it sees the freshly loaded labels, boxes and combo
        ' selections rather than the values from before this refresh.
        CheckFreq()

    End Sub

#End Region

End Class
