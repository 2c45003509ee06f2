''' <summary>
''' Edits one COMM radio preset frequency held on fclsMain.cntDTC. intCommNr selects the band: above
''' 25 is VHF and below 25 is UHF. Load shows the stored frequency, and Apply writes the masked box
''' back to strUHF or strVHF.
''' </summary>
Public Class fclsChangeCOMM


    Private Sub fclsChangeCOMM_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Windows draws the masked box in WindowText; Mono gives it the form's White ForeColor.
        mxtFreq.ForeColor = SystemColors.WindowText
        If fclsMain.cntDTC.intCommNr > 25 Then
            lblType.Text = "VHF"
            ' VHF numbers are shown offset by 30, e.g. intCommNr 31 displays "Preset 1".
            lblComm.Text = "Preset " & CType(fclsMain.cntDTC.intCommNr - 30, String)
            mxtFreq.Text = fclsMain.cntDTC.strVHF
        ElseIf fclsMain.cntDTC.intCommNr < 25 Then
            lblType.Text = "UHF"
            lblComm.Text = "Preset " & CType(fclsMain.cntDTC.intCommNr, String)
            mxtFreq.Text = fclsMain.cntDTC.strUHF
        Else
            ' Exactly 25 matches neither band, so the type label is blank and no frequency is
            ' loaded.
            lblType.Text = ""
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing only empties the box; the stored frequency changes only when Apply runs.
        mxtFreq.Text = ""
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        Apply()
    End Sub

    Private Sub Apply()
        ' At intCommNr 25 neither branch runs, so nothing is saved.
        If fclsMain.cntDTC.intCommNr < 25 Then
            fclsMain.cntDTC.strUHF = mxtFreq.Text
        ElseIf fclsMain.cntDTC.intCommNr > 25 Then
            fclsMain.cntDTC.strVHF = mxtFreq.Text
        End If
    End Sub
End Class
