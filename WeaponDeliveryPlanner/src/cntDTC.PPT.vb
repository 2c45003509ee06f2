Imports System.IO

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " DTC PPT "
    ''' <summary>
    ''' Shows the PPT dialog for PPT strPPTnr (56 to 70) and, on OK, writes the returned position,
    ''' name, code and range into row strPPTnr - 56 of the campaign or the mission PPT table, as
    ''' ChangeSTPT does for steerpoints. The shown set is then marked unsaved.
    ''' </summary>
    Private Sub ChangePPT()
        Dim strPOS, strFeet As String
        Dim dblElv As Double
        Dim n As Integer

        ' As ChangeSTPT: without the DTC version only the campaign set exists.
        If blnVersion = False Then
            blnCamp_TE = True
        End If

        fclsChangePPT.ShowDialog()

        If fclsChangePPT.DialogResult = System.Windows.Forms.DialogResult.OK Then
            n = CInt(strPPTnr) - 56

            ' "north/east" in degrees and minutes, converted to feet as in ChangeSTPT.
            strPOS = strPPT_N & "/" & strPPT_E
            strFeet = objC.CoordsToFeet(strPOS)
            If IsNumeric(strPPT_Elv) Then
                dblElv = CDbl(strPPT_Elv) * -1 'elevation is always the opposite number
            Else
                dblElv = 0
            End If
            If strPPT_Code = "" Then strPPT_Code = fclsMain.GetSAMCode(strPPT_Name)

            If blnCamp_TE = True Then
                fclsMain.tblCampPPT(n).FalconX = CSng(objC.GetNorthFeet(strFeet))
                fclsMain.tblCampPPT(n).FalconY = CSng(objC.GetEastFeet(strFeet))
                fclsMain.tblCampPPT(n).FalconZ = CSng(dblElv)
                If IsNumeric(strPPT_Rng) Then fclsMain.tblCampPPT(n).FalconRNG = CSng(strPPT_Rng)
                fclsMain.tblCampPPT(n).Name = strPPT_Name
                fclsMain.tblCampPPT(n).Code = strPPT_Code
                fclsMain.tblCampPPT(n).North = strPPT_N
                fclsMain.tblCampPPT(n).East = strPPT_E
            Else
                fclsMain.tblMissionPPT(n).FalconX = CSng(objC.GetNorthFeet(strFeet))
                fclsMain.tblMissionPPT(n).FalconY = CSng(objC.GetEastFeet(strFeet))
                fclsMain.tblMissionPPT(n).FalconZ = CSng(dblElv)
                If IsNumeric(strPPT_Rng) Then fclsMain.tblMissionPPT(n).FalconRNG = CSng(strPPT_Rng)
                fclsMain.tblMissionPPT(n).Name = strPPT_Name
                fclsMain.tblMissionPPT(n).Code = strPPT_Code
                fclsMain.tblMissionPPT(n).North = strPPT_N
                fclsMain.tblMissionPPT(n).East = strPPT_E
            End If

            FillLabelsPPT()
        End If

        If fclsChangePPT.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        If blnCamp_TE = False Then
            Dim answer As DialogResult = MessageBox.Show("Do you want to copy the PPT to your callsign.ini?", "Question", MessageBoxButtons.YesNo)
            If answer = System.Windows.Forms.DialogResult.Yes Then
                CopyPPTMtoC()
            End If
        End If

        If blnCamp_TE = True Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' As ClearSTPT, for the fifteen PPTs of the shown set; the threat name and code go too.
    ''' </summary>
    Public Sub ClearPPT()
        If blnCamp_TE = True Then
            For i As Integer = 0 To fclsMain.tblCampPPT.Length - 1
                fclsMain.tblCampPPT(i).FalconX = 0
                fclsMain.tblCampPPT(i).FalconY = 0
                fclsMain.tblCampPPT(i).FalconZ = 0
                fclsMain.tblCampPPT(i).FalconRNG = 0
                fclsMain.tblCampPPT(i).North = ""
                fclsMain.tblCampPPT(i).East = ""
                fclsMain.tblCampPPT(i).Name = ""
                fclsMain.tblCampPPT(i).Code = ""
            Next i
        Else
            For i As Integer = 0 To fclsMain.tblMissionPPT.Length - 1
                fclsMain.tblMissionPPT(i).FalconX = 0
                fclsMain.tblMissionPPT(i).FalconY = 0
                fclsMain.tblMissionPPT(i).FalconZ = 0
                fclsMain.tblMissionPPT(i).FalconRNG = 0
                fclsMain.tblMissionPPT(i).North = ""
                fclsMain.tblMissionPPT(i).East = ""
                fclsMain.tblMissionPPT(i).Name = ""
                fclsMain.tblMissionPPT(i).Code = ""
            Next i
        End If
        FillLabelsPPT()
    End Sub

    ''' <summary>
    ''' As LabelVisCheckSTPT, for PPT 56 to 70: a row whose North label reads "00,00.000" or ""
    ''' hides its labels and its header loses the trailing "N".
    ''' </summary>
    Private Sub LabelVisCheckPpt()
        Dim lblHead() As Label = {lblPPT_1, lblPPT_2, lblPPT_3, lblPPT_4, lblPPT_5, lblPPT_6, lblPPT_7, lblPPT_8, lblPPT_9, lblPPT_10, lblPPT_11, lblPPT_12, lblPPT_13, lblPPT_14, lblPPT_15}
        Dim lblN() As Label = {lblPPT_N_1, lblPPT_N_2, lblPPT_N_3, lblPPT_N_4, lblPPT_N_5, lblPPT_N_6, lblPPT_N_7, lblPPT_N_8, lblPPT_N_9, lblPPT_N_10, lblPPT_N_11, lblPPT_N_12, lblPPT_N_13, lblPPT_N_14, lblPPT_N_15}
        Dim lblEName() As Label = {lblP_E_1, lblP_E_2, lblP_E_3, lblP_E_4, lblP_E_5, lblP_E_6, lblP_E_7, lblP_E_8, lblP_E_9, lblP_E_10, lblP_E_11, lblP_E_12, lblP_E_13, lblP_E_14, lblP_E_15}
        Dim lblE() As Label = {lblPPT_E_1, lblPPT_E_2, lblPPT_E_3, lblPPT_E_4, lblPPT_E_5, lblPPT_E_6, lblPPT_E_7, lblPPT_E_8, lblPPT_E_9, lblPPT_E_10, lblPPT_E_11, lblPPT_E_12, lblPPT_E_13, lblPPT_E_14, lblPPT_E_15}
        Dim lblRng() As Label = {lblPPT_RNG_1, lblPPT_RNG_2, lblPPT_RNG_3, lblPPT_RNG_4, lblPPT_RNG_5, lblPPT_RNG_6, lblPPT_RNG_7, lblPPT_RNG_8, lblPPT_RNG_9, lblPPT_RNG_10, lblPPT_RNG_11, lblPPT_RNG_12, lblPPT_RNG_13, lblPPT_RNG_14, lblPPT_RNG_15}
        Dim lblName() As Label = {lblPPT_Name_1, lblPPT_Name_2, lblPPT_Name_3, lblPPT_Name_4, lblPPT_Name_5, lblPPT_Name_6, lblPPT_Name_7, lblPPT_Name_8, lblPPT_Name_9, lblPPT_Name_10, lblPPT_Name_11, lblPPT_Name_12, lblPPT_Name_13, lblPPT_Name_14, lblPPT_Name_15}
        Dim blnShow As Boolean

        For i As Integer = 0 To 14
            blnShow = Not (lblN(i).Text = "00,00.000" Or lblN(i).Text = "")
            lblHead(i).Text = "PPT " & CStr(56 + i) & ": " & IIf(blnShow, "N", "")
            lblN(i).Visible = blnShow
            lblEName(i).Visible = blnShow
            lblE(i).Visible = blnShow
            lblRng(i).Visible = blnShow
            lblName(i).Visible = blnShow
        Next i
    End Sub
#End Region

#Region " PPT list (ppt.ini) "
    ''' <summary>
    ''' Shows the PPT list fclsMain.PPT in dgvPPT: HSD code, range (nm) and name per row.
    ''' </summary>
    Public Sub FillPPTdata()
        dgvPPT.Rows.Clear()
        If IsNothing(fclsMain.PPT) Then Exit Sub
        For n As Integer = 0 To fclsMain.PPT.Length - 1
            dgvPPT.Rows.Add(fclsMain.PPT(n).Code, CStr(fclsMain.PPT(n).Range), fclsMain.PPT(n).Name)
        Next
    End Sub

    ''' <summary>
    ''' Writes fclsMain.PPT to fName, one "Code Range Name" line per entry, the format ReadPPT reads.
    ''' </summary>
    Public Sub SavePPT(ByVal fName As String)
        Dim W As StreamWriter
        Try
            W = File.CreateText(fName)
            For n As Integer = 0 To fclsMain.PPT.Length - 1
                W.WriteLine(fclsMain.PPT(n).Code & " " & CStr(fclsMain.PPT(n).Range) & " " & fclsMain.PPT(n).Name)
            Next
            W.Flush()
            W.Dispose()
        Catch ex As Exception
            MessageBox.Show("Unable to write the file: " & fName, "Error", MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' The personal copy of the PPT list kept beside the program.
    ''' </summary>
    Private Function PersonalPptFile() As String
        Return ProgramPath & "\Files\PPT\ppt.ini"
    End Function

    Private Sub btnBrowsePPT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePPT.Click
        Dim ofd As New OpenFileDialog
        With ofd
            .Title = "Open PPT.ini File"
            If fclsMain.PptPath <> "" Then .InitialDirectory = fclsMain.PptPath
            .FileName = "ppt.ini"
            .Filter = "PPT File|*.ini"
        End With
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            fclsMain.ReadPPT(ofd.FileName, False)
        End If
        ofd.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the list to the campaign's ppt.ini, as CreatePpt and fclsChangePPT do.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SavePPT(fclsMain.campaigndir & "ppt.ini")
    End Sub

    Private Sub btnSavePersonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavePersonal.Click
        SavePPT(PersonalPptFile())
    End Sub

    Private Sub btnLoadPersonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadPersonal.Click
        ' A backup load keeps the campaign's PptPath.
        fclsMain.ReadPPT(PersonalPptFile(), True)
    End Sub

    ''' <summary>
    ''' Adds an entry from the code, name and range boxes to the end of the PPT list.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If IsNothing(fclsMain.PPT) Then ReDim fclsMain.PPT(-1)
        ReDim Preserve fclsMain.PPT(fclsMain.PPT.Length)
        SetPptEntry(fclsMain.PPT.Length - 1)
        FillPPTdata()
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the PPT list.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgvPPT.CurrentRow Is Nothing Then Exit Sub
        Dim intRow As Integer = dgvPPT.CurrentRow.Index
        If intRow < 0 Or intRow >= fclsMain.PPT.Length Then Exit Sub
        For n As Integer = intRow To fclsMain.PPT.Length - 2
            fclsMain.PPT(n) = fclsMain.PPT(n + 1)
        Next
        ReDim Preserve fclsMain.PPT(fclsMain.PPT.Length - 2)
        FillPPTdata()
    End Sub

    ''' <summary>
    ''' Overwrites the selected entry with the code, name and range boxes.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If dgvPPT.CurrentRow Is Nothing Then Exit Sub
        Dim intRow As Integer = dgvPPT.CurrentRow.Index
        If intRow < 0 Or intRow >= fclsMain.PPT.Length Then Exit Sub
        SetPptEntry(intRow)
        FillPPTdata()
    End Sub

    Private Sub SetPptEntry(ByVal n As Integer)
        fclsMain.PPT(n).Code = Trim(txtCode.Text)
        fclsMain.PPT(n).Name = Trim(txtName.Text)
        ' As ReadPPT: a non-numeric range becomes 0.1 nm.
        If IsNumeric(txtRange.Text) Then
            fclsMain.PPT(n).Range = CDbl(txtRange.Text)
        Else
            fclsMain.PPT(n).Range = 0.1
        End If
    End Sub

    ''' <summary>
    ''' The two zone buttons name the entry in the edit boxes after the zone it marks.
    ''' </summary>
    Private Sub btnPptDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPptDefault.Click, btnEngageZone.Click
        txtName.Text = CType(sender, Button).Text
    End Sub

    ''' <summary>
    ''' Shows the range typed in nm also in km and in feet.
    ''' </summary>
    Private Sub txtRange_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRange.TextChanged
        If IsNumeric(txtRange.Text) Then
            lblRangeKm.Text = Format(CDbl(txtRange.Text) * P.NM_TO_FT / P.KM_TO_FT, "#0.0") & " km"
            lblRangeFeet.Text = Format(CDbl(txtRange.Text) * P.NM_TO_FT, "#0") & " ft"
        Else
            lblRangeKm.Text = ""
            lblRangeFeet.Text = ""
        End If
    End Sub
#End Region

End Class
