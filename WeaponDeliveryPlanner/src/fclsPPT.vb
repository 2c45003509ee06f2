''' <summary>
''' A dialog that adds, changes or clears one PPT slot in the shared fclsMain tables tblCampPPT and
''' tblMissionPPT, always writing both tables at the same index. Load reads the public Delete and
''' PptNr fields, so they must be set before the form is shown. Load fills the type list from
''' fclsMain.PPT and preselects a slot number. Both buttons end in CloseForm, which erases or writes
''' the slots, refreshes the cntDTC display, recomputes the Used flags of the other tables through
''' CheckInUse and returns OK.
''' </summary>
Public Class fclsPPT
    Dim C As New clsPhyconst
    Public Delete As Boolean ' True = Delete PPT
    Public PptNr As Integer 'when exsisting PPT is changed, PPTNumber is given

    Private Sub fclsPPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim NewPPT As Integer

        cboType.Items.Clear() 'clean sam list
        For i = 0 To fclsMain.PPT.Length - 1
            cboType.Items.Add(fclsMain.PPT(i).Name) 'SAM List
        Next

        cboType.SelectedItem = fclsMain.PptType
        lblCoordinates.Text = fclsMain.lblCoordinates.Text
        lblRange.Text = ""

        NewPPT = CInt(fclsMain.CheckLastPPT())

        ' Only 0 to 14 is treated as an existing slot, matching the 15 slots scanned in
        ' CheckInUse; any other value, such as -1, falls back to the slot index from CheckLastPPT.
        If PptNr >= 0 And PptNr < 15 Then
            cboNumber.SelectedIndex = PptNr
            cboNumber.Enabled = True

        Else
            cboNumber.SelectedIndex = NewPPT
        End If

        If Delete = True Then
            btnDel.Visible = True

            btnOK.Text = "Change"

        Else

            btnDel.Visible = False
            btnOK.Text = "ADD"
        End If


    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        CloseForm(False)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        DelPPT(PptNr)
        CloseForm(True)
    End Sub

    ''' <summary>
    ''' GetSAMRng returns feet, which FT_TO_NM converts to nautical miles. For example, a converted
    ''' 12.34 shows as "Range: 12.3 nm". A zero range, such as an unknown type, leaves only the
    ''' caption. The button captions are reapplied here the same way as in Load.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim ft As Double
        Dim nm As Decimal

        ft = fclsMain.GetSAMRng(CStr(cboType.SelectedItem))
        nm = CDec(ft * C.FT_TO_NM)

        If nm = 0 Then
            lblRange.Text = "Range: "
        Else
            lblRange.Text = "Range: " + Format(nm, "#.0") + " nm"
        End If

        If Delete = True Then
            btnDel.Visible = True

            btnOK.Text = "Change"
        Else
            btnDel.Visible = False
            btnOK.Text = "ADD"

        End If


    End Sub

    ''' <summary>
    ''' Zeros position, code and range of the slot in both tables but leaves Name as it is. Called
    ''' from btnDel_Click, after which CloseForm(True) clears the same slot again.
    ''' </summary>
    Private Sub DelPPT(ByVal pptIndex As Integer)

        fclsMain.tblCampPPT(pptIndex).FalconX = 0
        fclsMain.tblCampPPT(pptIndex).FalconY = 0
        fclsMain.tblCampPPT(pptIndex).FalconZ = 0
        fclsMain.tblCampPPT(pptIndex).Code = 0
        fclsMain.tblCampPPT(pptIndex).FalconRNG = 0


        fclsMain.tblMissionPPT(pptIndex).FalconX = 0
        fclsMain.tblMissionPPT(pptIndex).FalconY = 0
        fclsMain.tblMissionPPT(pptIndex).FalconZ = 0
        fclsMain.tblMissionPPT(pptIndex).Code = 0
        fclsMain.tblMissionPPT(pptIndex).FalconRNG = 0


    End Sub

    ''' <summary>
    ''' For every entry of tblAF_PPT, tblSamOwnSide and tblSamNoRadar, sets Used to 1 when any of
    ''' the 15 campaign slots has the same X and Y, otherwise 0. Exit For stops at the first match
    ''' so that later non-matching slots cannot reset the flag to 0. Cleared slots hold X = Y = 0,
    ''' so an entry at 0,0 is marked as used.
    ''' </summary>
    Private Sub CheckInUse()
        Dim i, j, k, l, m, n As Integer

        For j = 0 To fclsMain.tblAF_PPT.Length - 1
            For i = 0 To 14
                If fclsMain.tblCampPPT(i).FalconX = fclsMain.tblAF_PPT(j).FalconX Then
                    If fclsMain.tblCampPPT(i).FalconY = fclsMain.tblAF_PPT(j).FalconY Then
                        fclsMain.tblAF_PPT(j).Used = 1
                        Exit For
                    Else
                        fclsMain.tblAF_PPT(j).Used = 0
                    End If
                Else
                    fclsMain.tblAF_PPT(j).Used = 0
                End If
            Next i
        Next j


        For k = 0 To fclsMain.tblSamOwnSide.Length - 1
            For l = 0 To 14
                If fclsMain.tblCampPPT(l).FalconX = fclsMain.tblSamOwnSide(k).FalconX Then
                    If fclsMain.tblCampPPT(l).FalconY = fclsMain.tblSamOwnSide(k).FalconY Then
                        fclsMain.tblSamOwnSide(k).Used = 1
                        Exit For
                    Else
                        fclsMain.tblSamOwnSide(k).Used = 0
                    End If
                Else
                    fclsMain.tblSamOwnSide(k).Used = 0
                End If
            Next l
        Next k

        For m = 0 To fclsMain.tblSamNoRadar.Length - 1
            For n = 0 To 14
                If fclsMain.tblCampPPT(n).FalconX = fclsMain.tblSamNoRadar(m).FalconX Then
                    If fclsMain.tblCampPPT(n).FalconY = fclsMain.tblSamNoRadar(m).FalconY Then
                        fclsMain.tblSamNoRadar(m).Used = 1
                        Exit For
                    Else
                        fclsMain.tblSamNoRadar(m).Used = 0
                    End If
                Else
                    fclsMain.tblSamNoRadar(m).Used = 0
                End If

            Next n
        Next m


    End Sub

    ''' <summary>
    ''' The Delete parameter hides the form's Delete field, so every test inside this method uses
    ''' the caller's argument.
    ''' </summary>
    Private Sub CloseForm(ByVal Delete As Boolean)
        Dim selectedNr As Integer

        ' The slot index is the selected item minus 56, clamped at 0; an item of 60 gives slot 4.
        ' When deleting, the slot the form was opened with is used instead.
        selectedNr = CInt(cboNumber.SelectedItem - 56)
        If selectedNr < 0 Then selectedNr = 0
        If Delete = True Then selectedNr = Me.PptNr


        ' When an existing entry is saved under a different number, its old slot is cleared in
        ' both tables, so the entry moves instead of being copied.
        If selectedNr <> Me.PptNr And Me.PptNr <> -1 Then

            'If User changes the PPTnumber to wherever, Erase old position
            fclsMain.tblCampPPT(Me.PptNr).FalconX = 0
            fclsMain.tblCampPPT(Me.PptNr).FalconY = 0
            fclsMain.tblCampPPT(Me.PptNr).FalconZ = 0
            fclsMain.tblCampPPT(Me.PptNr).Code = 0
            fclsMain.tblCampPPT(Me.PptNr).FalconRNG = 0


            fclsMain.tblMissionPPT(Me.PptNr).FalconX = 0
            fclsMain.tblMissionPPT(Me.PptNr).FalconY = 0
            fclsMain.tblMissionPPT(Me.PptNr).FalconZ = 0
            fclsMain.tblMissionPPT(Me.PptNr).Code = 0
            fclsMain.tblMissionPPT(Me.PptNr).FalconRNG = 0
        End If

        If Delete = True Then
            fclsMain.tblCampPPT(selectedNr).FalconX = 0
            fclsMain.tblCampPPT(selectedNr).FalconY = 0
            fclsMain.tblCampPPT(selectedNr).FalconZ = 0
            fclsMain.tblCampPPT(selectedNr).Code = 0
            fclsMain.tblCampPPT(selectedNr).FalconRNG = 0


            fclsMain.tblMissionPPT(selectedNr).FalconX = 0
            fclsMain.tblMissionPPT(selectedNr).FalconY = 0
            fclsMain.tblMissionPPT(selectedNr).FalconZ = 0
            fclsMain.tblMissionPPT(selectedNr).Code = 0
            fclsMain.tblMissionPPT(selectedNr).FalconRNG = 0
        Else

            ' Position comes from fclsMain.FixFeet with altitude 0. Code and range are looked up
            ' from the selected type name, and the range is stored in feet as Single.
            fclsMain.tblCampPPT(selectedNr).Name = CStr(cboType.SelectedItem)
            fclsMain.tblCampPPT(selectedNr).FalconX = fclsMain.FixFeet.X
            fclsMain.tblCampPPT(selectedNr).FalconY = fclsMain.FixFeet.Y
            fclsMain.tblCampPPT(selectedNr).FalconZ = 0
            fclsMain.tblCampPPT(selectedNr).Code = fclsMain.GetSAMCode(CStr(cboType.SelectedItem))
            fclsMain.tblCampPPT(selectedNr).FalconRNG = CSng(fclsMain.GetSAMRng(CStr(cboType.SelectedItem)))

            fclsMain.tblMissionPPT(selectedNr).Name = CStr(cboType.SelectedItem)
            fclsMain.tblMissionPPT(selectedNr).FalconX = fclsMain.FixFeet.X
            fclsMain.tblMissionPPT(selectedNr).FalconY = fclsMain.FixFeet.Y
            fclsMain.tblMissionPPT(selectedNr).FalconZ = 0
            fclsMain.tblMissionPPT(selectedNr).Code = fclsMain.GetSAMCode(CStr(cboType.SelectedItem))
            fclsMain.tblMissionPPT(selectedNr).FalconRNG = CSng(fclsMain.GetSAMRng(CStr(cboType.SelectedItem)))
        End If

        ' The coordinate lists are refreshed before the labels that display them. CheckInUse runs
        ' last, so it compares against the final slot contents.
        fclsMain.cntDTC.GetCallsignCoords()
        fclsMain.cntDTC.GetMissionCoords()
        fclsMain.cntDTC.FillLabelsPPT()
        CheckInUse()

        ' When the form is shown with ShowDialog, setting DialogResult closes it and returns OK to
        ' the caller, both for saving and for deleting.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
