' Handles the control's radio and airport buttons, with each handler writing shared state before
' calling the routine that uses it. VHF preset buttons 11 to 20 copy their label text into strVHF
' and set intCommNr to 30 plus the button number, then call ChangeCOMM. Because ChangeCOMM is
' called with no arguments, both fields must be set before the call. The airport button resolves
' the displayed airport to an ID and opens a selection dialog. It then reloads the database,
' departure and performance views for either the new or the previous airport. The UHF button
' copies the airport's UHF value into the slot picked in cboCOMM_1, then rechecks frequencies and
' marks the data unsaved.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Frequency text taken from the clicked VHF preset's label; ChangeCOMM is called right after
    ''' it is set.
    ''' </summary>
    Public strVHF As String
    ''' <summary>
    ''' Channel number paired with strVHF: buttons btnVHF_11 to btnVHF_20 map to 41 to 50, so
    ''' btnVHF_15 gives 45.
    ''' </summary>
    Public intCommNr As Integer
    Public intSelApt As Integer

    ''' <summary>
    ''' Each VHF handler follows the same pattern: read the label with the same suffix, set the
    ''' channel to suffix plus 30, then call ChangeCOMM.
    ''' </summary>
    Private Sub btnVHF_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_11.Click
        strVHF = lblVHF_Val_11.Text
        intCommNr = 41
        ' ChangeCOMM gets no arguments, so the two assignments above must come first.
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_12.Click
        strVHF = lblVHF_Val_12.Text
        intCommNr = 42
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_13.Click
        strVHF = lblVHF_Val_13.Text
        intCommNr = 43
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_14.Click
        strVHF = lblVHF_Val_14.Text
        intCommNr = 44
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_15.Click
        strVHF = lblVHF_Val_15.Text
        intCommNr = 45
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_16.Click
        strVHF = lblVHF_Val_16.Text
        intCommNr = 46
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_17.Click
        strVHF = lblVHF_Val_17.Text
        intCommNr = 47
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_18.Click
        strVHF = lblVHF_Val_18.Text
        intCommNr = 48
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_19.Click
        strVHF = lblVHF_Val_19.Text
        intCommNr = 49
        ChangeCOMM()
    End Sub

    Private Sub btnVHF_20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVHF_20.Click
        strVHF = lblVHF_Val_20.Text
        intCommNr = 50
        ChangeCOMM()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Dim intIndex As Integer
        ' Turns the airport name shown in lblAPT_VAL into an ID from the database named by
        ' fclsMain.ThrDatabaseName, and stores it on the main form.
        fclsMain.intSelApt = fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName)
        intIndex = fclsMain.GetAirportRow(fclsMain.intSelApt)

        Dim intOldAirport As Integer
        ' Keeps the ID from before the dialog opens, so a cancelled selection can reload the same
        ' airport.
        intOldAirport = fclsMain.intSelApt

        Dim selapt As New fclsSelAPT
        ' Opens the picker with country 1 and the current airport already selected.
        selapt.CountryId = 1
        selapt.AptId = fclsMain.intSelApt

        'A new airport is to be selected
        selapt.ShowDialog()
        ' Both branches make the same three calls in the same order, with departure "0", and
        ' differ only in the airport ID. A cancelled dialog still reloads the views for the
        ' previous airport.
        If selapt.DialogResult = DialogResult.OK Then
            Database(selapt.AptId)
            Departure(selapt.AptId, CStr(0))
            fclsMain.cntPerformance.Database(selapt.AptId, CStr(0))
        Else
            Database(intOldAirport)
            Departure(intOldAirport, CStr(0))
            fclsMain.cntPerformance.Database(intOldAirport, CStr(0))
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        selapt.Dispose()
    End Sub

    Private Sub btnChart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChart.Click
        ' The flag is set before LayoutLoc runs, so LayoutLoc sees the chart mode.
        fclsMain.blnChart = True
        LayoutLoc()
        Dim frmForm As New fclsChart

        frmForm.StartPosition = FormStartPosition.CenterParent
        ' The chart opens modally, centred on its parent, and is disposed once it closes.
        frmForm.ShowDialog()
        frmForm.Dispose()
    End Sub

    Private Sub btnSet_UHF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet_UHF.Click
        Dim strIndex As String
        ' The combo text is compared with integer cases, so the string is converted to a number
        ' for the match. A value outside 1 to 20 matches no case, leaves every slot unchanged and
        ' falls through to the calls after End Select.
        strIndex = cboCOMM_1.Text
        Select Case strIndex
            ' Every case n does the same four steps for slot n: show the airport UHF value, store
            ' it scaled into CampRadio.UHF(n), build the comment and store it in
            ' CampRadio.UHFcomment(n).
            Case 1
                lblUHF_Val_1.Text = lblAPT_UHF_Val.Text
                ' The label text is converted implicitly and multiplied by 1000. For example,
                ' "251.5" becomes 251500, parsed with the current culture's decimal separator.
                fclsMain.CampRadio.UHF(1) = lblUHF_Val_1.Text * 1000
                ' The comment is the airport name followed by " tower". For example, an airport
                ' labelled ABC gives "ABC tower".
                txtUHF_1.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(1) = txtUHF_1.Text
            Case 2
                lblUHF_Val_2.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(2) = lblUHF_Val_2.Text * 1000
                txtUHF_2.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(2) = txtUHF_2.Text
            Case 3
                lblUHF_Val_3.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(3) = lblUHF_Val_3.Text * 1000
                txtUHF_3.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(3) = txtUHF_3.Text
            Case 4
                lblUHF_Val_4.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(4) = lblUHF_Val_4.Text * 1000
                txtUHF_4.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(4) = txtUHF_4.Text
            Case 5
                lblUHF_Val_5.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(5) = lblUHF_Val_5.Text * 1000
                txtUHF_5.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(5) = txtUHF_5.Text
            Case 6
                lblUHF_Val_6.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(6) = lblUHF_Val_6.Text * 1000
                txtUHF_6.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(6) = txtUHF_6.Text
            Case 7
                lblUHF_Val_7.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(7) = lblUHF_Val_7.Text * 1000
                txtUHF_7.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(7) = txtUHF_7.Text
            Case 8
                lblUHF_Val_8.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(8) = lblUHF_Val_8.Text * 1000
                txtUHF_8.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(8) = txtUHF_8.Text
            Case 9
                lblUHF_Val_9.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(9) = lblUHF_Val_9.Text * 1000
                txtUHF_9.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(9) = txtUHF_9.Text
            Case 10
                lblUHF_Val_10.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(10) = lblUHF_Val_10.Text * 1000
                txtUHF_10.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(10) = txtUHF_10.Text
            Case 11
                lblUHF_Val_11.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(11) = lblUHF_Val_11.Text * 1000
                txtUHF_11.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(11) = txtUHF_11.Text
            Case 12
                lblUHF_Val_12.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(12) = lblUHF_Val_12.Text * 1000
                txtUHF_12.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(12) = txtUHF_12.Text
            Case 13
                lblUHF_Val_13.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(13) = lblUHF_Val_13.Text * 1000
                txtUHF_13.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(13) = txtUHF_13.Text
            Case 14
                lblUHF_Val_14.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(14) = lblUHF_Val_14.Text * 1000
                txtUHF_14.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(14) = txtUHF_14.Text
            Case 15
                lblUHF_Val_15.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(15) = lblUHF_Val_15.Text * 1000
                txtUHF_15.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(15) = txtUHF_15.Text
            Case 16
                lblUHF_Val_16.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(16) = lblUHF_Val_16.Text * 1000
                txtUHF_16.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(16) = txtUHF_16.Text
            Case 17
                lblUHF_Val_17.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(17) = lblUHF_Val_17.Text * 1000
                txtUHF_17.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(17) = txtUHF_17.Text
            Case 18
                lblUHF_Val_18.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(18) = lblUHF_Val_18.Text * 1000
                txtUHF_18.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(18) = txtUHF_18.Text
            Case 19
                lblUHF_Val_19.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(19) = lblUHF_Val_19.Text * 1000
                txtUHF_19.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(19) = txtUHF_19.Text
            Case 20
                lblUHF_Val_20.Text = lblAPT_UHF_Val.Text
                fclsMain.CampRadio.UHF(20) = lblUHF_Val_20.Text * 1000
                txtUHF_20.Text = lblAPT_VAL.Text & " tower"
                fclsMain.CampRadio.UHFcomment(20) = txtUHF_20.Text
        End Select
        ' These three steps run whatever slot was chosen, including when no case matched.
        CheckFreq()
        ' The flag is cleared before Check_Saved_Status runs, so that call sees the data as
        ' unsaved.
        blnCallsignSaved = False
        Check_Saved_Status()
    End Sub

End Class
