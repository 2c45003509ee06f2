Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " Open and Harpoon STPT labels "
    ''' <summary>
    ''' Fills the nine open steerpoint rows (STPT 81 to 89) from tblCampOpen or tblMissionOpen, as
    ''' FillLabelsSTPT does for the flight plan, then refreshes which rows are visible.
    ''' </summary>
    Public Sub FillLabelsOpen()
        ' Both load flags are checked, and Or evaluates both sides. A call made before the control
        ' or fclsMain has finished loading therefore leaves every label as it is.
        If blnLoaded = False Or fclsMain.blnLoaded = False Then Exit Sub
        ' The labels are not written once tabOpen has been disposed.
        If tabOpen.IsDisposed Then Exit Sub

        ' These five arrays are parallel. Index i in each one is the same row, STPT 81 + i, and
        ' reads element i of the table. The order must match the arrays in LabelVisCheckOpen and
        ' btnOpenChange_Click.
        Dim lblN() As Label = {lblOpen_N_1, lblOpen_N_2, lblOpen_N_3, lblOpen_N_4, lblOpen_N_5, lblOpen_N_6, lblOpen_N_7, lblOpen_N_8, lblOpen_N_9}
        Dim lblE() As Label = {lblOpen_E_1, lblOpen_E_2, lblOpen_E_3, lblOpen_E_4, lblOpen_E_5, lblOpen_E_6, lblOpen_E_7, lblOpen_E_8, lblOpen_E_9}
        Dim lblElv() As Label = {lblOpen_Elv_1, lblOpen_Elv_2, lblOpen_Elv_3, lblOpen_Elv_4, lblOpen_Elv_5, lblOpen_Elv_6, lblOpen_Elv_7, lblOpen_Elv_8, lblOpen_Elv_9}
        Dim lblAct() As Label = {lblOpenAction1, lblOpenAction2, lblOpenAction3, lblOpenAction4, lblOpenAction5, lblOpenAction6, lblOpenAction7, lblOpenAction8, lblOpenAction9}
        Dim lblTgt() As Label = {lblOpenTarget_1, lblOpenTarget_2, lblOpenTarget_3, lblOpenTarget_4, lblOpenTarget_5, lblOpenTarget_6, lblOpenTarget_7, lblOpenTarget_8, lblOpenTarget_9}

        ' The bound is fixed at nine rows, not taken from the table length, so both open tables
        ' must hold at least nine elements.
        For i As Integer = 0 To 8
            ' blnCamp_TE chooses which set is shown: True reads the campaign (callsign) table,
            ' False reads the mission table. Both branches fill the same labels from the same
            ' fields.
            If blnCamp_TE Then
                lblN(i).Text = fclsMain.tblCampOpen(i).North
                lblE(i).Text = fclsMain.tblCampOpen(i).East
                ' FalconZ holds elevation as the opposite number, as ChangePPT writes it, so the
                ' label shows the rounded absolute value. For example, -1234.6 rounds to -1235 and
                ' shows as 1235. Math.Round rounds a .5 to the even neighbour, so -2.5 gives 2.
                lblElv(i).Text = Math.Abs(Math.Round(fclsMain.tblCampOpen(i).FalconZ))
                ' The campaign Action is passed as it stands. The mission Action is text (CopyCtoM
                ' writes it with CStr), so that branch converts it with CInt first.
                lblAct(i).Text = L.ActionString(fclsMain.tblCampOpen(i).Action)
                lblTgt(i).Text = fclsMain.tblCampOpen(i).Target
            Else
                lblN(i).Text = fclsMain.tblMissionOpen(i).North
                lblE(i).Text = fclsMain.tblMissionOpen(i).East
                lblElv(i).Text = Math.Abs(Math.Round(fclsMain.tblMissionOpen(i).FalconZ))
                lblAct(i).Text = L.ActionString(CInt(fclsMain.tblMissionOpen(i).Action))
                lblTgt(i).Text = fclsMain.tblMissionOpen(i).Target
            End If
        Next i

        ' This must run after the loop, because it decides visibility from the North texts just
        ' written.
        LabelVisCheckOpen()
    End Sub

    ''' <summary>
    ''' As FillLabelsOpen, for the ten Harpoon steerpoint rows (STPT 90 to 99).
    ''' </summary>
    Public Sub FillLabelsHpn()
        ' The same load and disposal guards as FillLabelsOpen, checked against the Harpoon tab.
        If blnLoaded = False Or fclsMain.blnLoaded = False Then Exit Sub
        If tabHarpoon.IsDisposed Then Exit Sub

        ' These arrays are parallel as in FillLabelsOpen. Index i is STPT 90 + i and reads element
        ' i of the Harpoon table.
        Dim lblN() As Label = {lblHpn_N_1, lblHpn_N_2, lblHpn_N_3, lblHpn_N_4, lblHpn_N_5, lblHpn_N_6, lblHpn_N_7, lblHpn_N_8, lblHpn_N_9, lblHpn_N_10}
        Dim lblE() As Label = {lblHpn_E_1, lblHpn_E_2, lblHpn_E_3, lblHpn_E_4, lblHpn_E_5, lblHpn_E_6, lblHpn_E_7, lblHpn_E_8, lblHpn_E_9, lblHpn_E_10}
        Dim lblElv() As Label = {lblHpn_Elv_1, lblHpn_Elv_2, lblHpn_Elv_3, lblHpn_Elv_4, lblHpn_Elv_5, lblHpn_Elv_6, lblHpn_Elv_7, lblHpn_Elv_8, lblHpn_Elv_9, lblHpn_Elv_10}
        Dim lblAct() As Label = {lblHpnAction1, lblHpnAction2, lblHpnAction3, lblHpnAction4, lblHpnAction5, lblHpnAction6, lblHpnAction7, lblHpnAction8, lblHpnAction9, lblHpnAction10}
        Dim lblTgt() As Label = {lblHpnTarget_1, lblHpnTarget_2, lblHpnTarget_3, lblHpnTarget_4, lblHpnTarget_5, lblHpnTarget_6, lblHpnTarget_7, lblHpnTarget_8, lblHpnTarget_9, lblHpnTarget_10}

        ' Ten fixed rows, so both Harpoon tables need at least ten elements.
        For i As Integer = 0 To 9
            If blnCamp_TE Then
                lblN(i).Text = fclsMain.tblCampHpn(i).North
                lblE(i).Text = fclsMain.tblCampHpn(i).East
                ' The same absolute, rounded elevation as the open rows.
                lblElv(i).Text = Math.Abs(Math.Round(fclsMain.tblCampHpn(i).FalconZ))
                lblAct(i).Text = L.ActionString(fclsMain.tblCampHpn(i).Action)
                lblTgt(i).Text = fclsMain.tblCampHpn(i).Target
            Else
                lblN(i).Text = fclsMain.tblMissionHpn(i).North
                lblE(i).Text = fclsMain.tblMissionHpn(i).East
                lblElv(i).Text = Math.Abs(Math.Round(fclsMain.tblMissionHpn(i).FalconZ))
                ' The mission Action is text here too and goes through CInt.
                lblAct(i).Text = L.ActionString(CInt(fclsMain.tblMissionHpn(i).Action))
                lblTgt(i).Text = fclsMain.tblMissionHpn(i).Target
            End If
        Next i

        ' Runs after the fill for the same reason as LabelVisCheckOpen.
        LabelVisCheckHpn()
    End Sub

    ''' <summary>
    ''' As LabelVisCheckSTPT: a row whose North label reads "00,00.000" or "" hides its detail
    ''' labels, and its header loses the trailing "N".
    ''' </summary>
    Private Sub LabelVisCheckOpen()
        ' lblHead holds the row captions. lblEName and lblElvName are the caption labels beside
        ' the East and elevation values, and they hide with their row.
        Dim lblHead() As Label = {lblOpen_1, lblOpen_2, lblOpen_3, lblOpen_4, lblOpen_5, lblOpen_6, lblOpen_7, lblOpen_8, lblOpen_9}
        Dim lblN() As Label = {lblOpen_N_1, lblOpen_N_2, lblOpen_N_3, lblOpen_N_4, lblOpen_N_5, lblOpen_N_6, lblOpen_N_7, lblOpen_N_8, lblOpen_N_9}
        Dim lblEName() As Label = {lblOe_1, lblOe_2, lblOe_3, lblOe_4, lblOe_5, lblOe_6, lblOe_7, lblOe_8, lblOe_9}
        Dim lblE() As Label = {lblOpen_E_1, lblOpen_E_2, lblOpen_E_3, lblOpen_E_4, lblOpen_E_5, lblOpen_E_6, lblOpen_E_7, lblOpen_E_8, lblOpen_E_9}
        Dim lblElv() As Label = {lblOpen_Elv_1, lblOpen_Elv_2, lblOpen_Elv_3, lblOpen_Elv_4, lblOpen_Elv_5, lblOpen_Elv_6, lblOpen_Elv_7, lblOpen_Elv_8, lblOpen_Elv_9}
        Dim lblElvName() As Label = {lblOpenElvName_1, lblOpenElvName_2, lblOpenElvName_3, lblOpenElvName_4, lblOpenElvName_5, lblOpenElvName_6, lblOpenElvName_7, lblOpenElvName_8, lblOpenElvName_9}
        Dim lblAct() As Label = {lblOpenAction1, lblOpenAction2, lblOpenAction3, lblOpenAction4, lblOpenAction5, lblOpenAction6, lblOpenAction7, lblOpenAction8, lblOpenAction9}
        Dim lblTgt() As Label = {lblOpenTarget_1, lblOpenTarget_2, lblOpenTarget_3, lblOpenTarget_4, lblOpenTarget_5, lblOpenTarget_6, lblOpenTarget_7, lblOpenTarget_8, lblOpenTarget_9}
        Dim blnShow As Boolean

        ' Only label text and visibility change here. The tables are not touched.
        For i As Integer = 0 To 8
            ' A row counts as empty only when its North text is exactly "00,00.000" or "".
            ' ClearOpen writes "" to North, so cleared rows hide. Any other text, even spaces,
            ' keeps the row shown.
            blnShow = Not (lblN(i).Text = "00,00.000" Or lblN(i).Text = "")
            ' For i = 2 the header reads "STPT 83: N" when the row is shown and "STPT 83: " when
            ' it is hidden.
            lblHead(i).Text = "STPT " & CStr(81 + i) & ": " & IIf(blnShow, "N", "")
            lblN(i).Visible = blnShow
            lblEName(i).Visible = blnShow
            lblE(i).Visible = blnShow
            lblElv(i).Visible = blnShow
            lblElvName(i).Visible = blnShow
            lblAct(i).Visible = blnShow
            ' The change button of the row is not part of these arrays, so it stays visible either
            ' way.
            lblTgt(i).Visible = blnShow
        Next i
    End Sub

    ''' <summary>
    ''' As LabelVisCheckOpen, for the Harpoon rows STPT 90 to 99.
    ''' </summary>
    Private Sub LabelVisCheckHpn()
        ' Parallel arrays for the ten Harpoon rows, in the same order as FillLabelsHpn and
        ' btnHpnChange_Click.
        Dim lblHead() As Label = {lblHpn_1, lblHpn_2, lblHpn_3, lblHpn_4, lblHpn_5, lblHpn_6, lblHpn_7, lblHpn_8, lblHpn_9, lblHpn_10}
        Dim lblN() As Label = {lblHpn_N_1, lblHpn_N_2, lblHpn_N_3, lblHpn_N_4, lblHpn_N_5, lblHpn_N_6, lblHpn_N_7, lblHpn_N_8, lblHpn_N_9, lblHpn_N_10}
        Dim lblEName() As Label = {lblHe_1, lblHe_2, lblHe_3, lblHe_4, lblHe_5, lblHe_6, lblHe_7, lblHe_8, lblHe_9, lblHe_10}
        Dim lblE() As Label = {lblHpn_E_1, lblHpn_E_2, lblHpn_E_3, lblHpn_E_4, lblHpn_E_5, lblHpn_E_6, lblHpn_E_7, lblHpn_E_8, lblHpn_E_9, lblHpn_E_10}
        Dim lblElv() As Label = {lblHpn_Elv_1, lblHpn_Elv_2, lblHpn_Elv_3, lblHpn_Elv_4, lblHpn_Elv_5, lblHpn_Elv_6, lblHpn_Elv_7, lblHpn_Elv_8, lblHpn_Elv_9, lblHpn_Elv_10}
        Dim lblElvName() As Label = {lblHpnElvName_1, lblHpnElvName_2, lblHpnElvName_3, lblHpnElvName_4, lblHpnElvName_5, lblHpnElvName_6, lblHpnElvName_7, lblHpnElvName_8, lblHpnElvName_9, lblHpnElvName_10}
        Dim lblAct() As Label = {lblHpnAction1, lblHpnAction2, lblHpnAction3, lblHpnAction4, lblHpnAction5, lblHpnAction6, lblHpnAction7, lblHpnAction8, lblHpnAction9, lblHpnAction10}
        Dim lblTgt() As Label = {lblHpnTarget_1, lblHpnTarget_2, lblHpnTarget_3, lblHpnTarget_4, lblHpnTarget_5, lblHpnTarget_6, lblHpnTarget_7, lblHpnTarget_8, lblHpnTarget_9, lblHpnTarget_10}
        Dim blnShow As Boolean

        For i As Integer = 0 To 9
            ' Uses the same emptiness rule as the open rows.
            blnShow = Not (lblN(i).Text = "00,00.000" Or lblN(i).Text = "")
            ' For i = 9 the header reads "STPT 99: N", the last Harpoon steerpoint.
            lblHead(i).Text = "STPT " & CStr(90 + i) & ": " & IIf(blnShow, "N", "")
            lblN(i).Visible = blnShow
            lblEName(i).Visible = blnShow
            lblE(i).Visible = blnShow
            lblElv(i).Visible = blnShow
            lblElvName(i).Visible = blnShow
            lblAct(i).Visible = blnShow
            lblTgt(i).Visible = blnShow
        Next i
    End Sub
#End Region

#Region " Open and Harpoon STPT tables "
    ''' <summary>
    ''' As CopySTPTMtoC, for the nine open steerpoints.
    ''' </summary>
    Public Sub CopyOpenMtoC()
        ' The mission table is the source and the campaign table the target. Only the campaign set
        ' is marked unsaved.
        CopyMtoC(fclsMain.tblMissionOpen, fclsMain.tblCampOpen)
    End Sub

    ''' <summary>
    ''' As CopySTPTCtoM, for the nine open steerpoints.
    ''' </summary>
    Public Sub CopyOpenCtoM()
        ' The campaign table is the source and the mission table the target. Only the mission set
        ' is marked unsaved.
        CopyCtoM(fclsMain.tblCampOpen, fclsMain.tblMissionOpen)
    End Sub

    ''' <summary>
    ''' As CopySTPTMtoC, for the ten Harpoon steerpoints.
    ''' </summary>
    Public Sub CopyHpnMtoC()
        ' Same direction as CopyOpenMtoC, on the Harpoon tables.
        CopyMtoC(fclsMain.tblMissionHpn, fclsMain.tblCampHpn)
    End Sub

    ''' <summary>
    ''' As CopySTPTCtoM, for the ten Harpoon steerpoints.
    ''' </summary>
    Public Sub CopyHpnCtoM()
        ' Same direction as CopyOpenCtoM, on the Harpoon tables.
        CopyCtoM(fclsMain.tblCampHpn, fclsMain.tblMissionHpn)
    End Sub

    ' Copies a mission table into the callsign table element by element (the two element types can't be assigned to
    ' each other), then marks the callsign file unsaved.
    Private Sub CopyMtoC(ByVal Mission() As TE_STPT, ByVal Camp() As Camp_STPT)
        ' The loop length comes from the mission table, so Camp must be at least as long. Elements
        ' are written in place in fclsMain's array, because the array reference is what is passed.
        For i As Integer = 0 To Mission.Length - 1
            ' Action is numeric in the campaign type and text in the mission type. CInt turns "3"
            ' into 3.
            Camp(i).Action = CInt(Mission(i).Action)
            Camp(i).Distance = Mission(i).Distance
            Camp(i).FalconX = Mission(i).FalconX
            Camp(i).FalconY = Mission(i).FalconY
            Camp(i).FalconZ = Mission(i).FalconZ
            Camp(i).North = Mission(i).North
            Camp(i).East = Mission(i).East
            Camp(i).HalfWayX = Mission(i).HalfWayX
            Camp(i).HalfWayY = Mission(i).HalfWayY
            Camp(i).Track = Mission(i).Track
            Camp(i).Target = Mission(i).Target
        Next i
        ' The flag is set before Check_Saved_Status runs so that it reads the new state. Camp_TE
        ' comes last, after the data and flag are final.
        blnCallsignSaved = False
        Check_Saved_Status()
        Camp_TE()
    End Sub

    ' The reverse of CopyMtoC; marks the mission file unsaved.
    Private Sub CopyCtoM(ByVal Camp() As Camp_STPT, ByVal Mission() As TE_STPT)
        ' The bound is again the mission table length, so here too the campaign table must be at
        ' least as long.
        For i As Integer = 0 To Mission.Length - 1
            ' The reverse conversion of CopyMtoC, so 3 becomes "3".
            Mission(i).Action = CStr(Camp(i).Action)
            Mission(i).Distance = Camp(i).Distance
            Mission(i).FalconX = Camp(i).FalconX
            Mission(i).FalconY = Camp(i).FalconY
            Mission(i).FalconZ = Camp(i).FalconZ
            Mission(i).North = Camp(i).North
            Mission(i).East = Camp(i).East
            Mission(i).HalfWayX = Camp(i).HalfWayX
            Mission(i).HalfWayY = Camp(i).HalfWayY
            Mission(i).Track = Camp(i).Track
            Mission(i).Target = Camp(i).Target
        Next i
        ' This direction marks only the mission file as unsaved.
        blnMissionSaved = False
        Check_Saved_Status()
        Camp_TE()
    End Sub

    ''' <summary>
    ''' As ClearSTPT, for the open steerpoints of the shown set.
    ''' </summary>
    Public Sub ClearOpen()
        ' Only the coordinate fields and the North and East texts are reset. Action, Target,
        ' Distance, Track and the HalfWay values are kept. These loops run over the whole table
        ' length, not just the nine shown rows.
        If blnCamp_TE = True Then
            For i As Integer = 0 To fclsMain.tblCampOpen.Length - 1
                fclsMain.tblCampOpen(i).FalconX = 0
                fclsMain.tblCampOpen(i).FalconY = 0
                fclsMain.tblCampOpen(i).FalconZ = 0
                fclsMain.tblCampOpen(i).North = ""
                fclsMain.tblCampOpen(i).East = ""
            Next i
        Else
            For i As Integer = 0 To fclsMain.tblMissionOpen.Length - 1
                fclsMain.tblMissionOpen(i).FalconX = 0
                fclsMain.tblMissionOpen(i).FalconY = 0
                fclsMain.tblMissionOpen(i).FalconZ = 0
                fclsMain.tblMissionOpen(i).North = ""
                fclsMain.tblMissionOpen(i).East = ""
            Next i
        End If
        ' The refill hides every cleared row, because North is now "". No saved flag is changed
        ' here. btnClearOpen_Click does that.
        FillLabelsOpen()
    End Sub

    ''' <summary>
    ''' As ClearSTPT, for the Harpoon steerpoints of the shown set.
    ''' </summary>
    Public Sub ClearHpn()
        ' Clears the Harpoon tables with the same field choice as ClearOpen.
        If blnCamp_TE = True Then
            For i As Integer = 0 To fclsMain.tblCampHpn.Length - 1
                fclsMain.tblCampHpn(i).FalconX = 0
                fclsMain.tblCampHpn(i).FalconY = 0
                fclsMain.tblCampHpn(i).FalconZ = 0
                fclsMain.tblCampHpn(i).North = ""
                fclsMain.tblCampHpn(i).East = ""
            Next i
        Else
            For i As Integer = 0 To fclsMain.tblMissionHpn.Length - 1
                fclsMain.tblMissionHpn(i).FalconX = 0
                fclsMain.tblMissionHpn(i).FalconY = 0
                fclsMain.tblMissionHpn(i).FalconZ = 0
                fclsMain.tblMissionHpn(i).North = ""
                fclsMain.tblMissionHpn(i).East = ""
            Next i
        End If
        ' Refilling hides the cleared Harpoon rows.
        FillLabelsHpn()
    End Sub

    ''' <summary>
    ''' A new clsSaveDTC is made per call, and the writer is chosen by the shown set.
    ''' </summary>
    Private Sub SaveOpen(ByVal fName As String)
        Dim f As New clsSaveDTC
        If blnCamp_TE Then
            f.SaveCallsign_OpenSTPT(fName)
        Else
            f.SaveMission_OpenSTPT(fName)
        End If
    End Sub

    ''' <summary>
    ''' A file that fails the header check returns before any table is read, and Camp_TE is not
    ''' called.
    ''' </summary>
    Private Sub LoadOpen(ByVal fName As String)
        ' Same [STPT] header check as the line files.
        If Not CheckLineHeader(fName) Then Exit Sub
        Dim f As New clsLoadDTC
        If blnCamp_TE Then
            f.GetCallsignOpen(fName)
        Else
            f.GetMissionOpen(fName)
        End If
        ' Called only after a load.
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Only the mission writer receives 90, the first Harpoon steerpoint number. The callsign
    ''' writer takes only the file name.
    ''' </summary>
    Private Sub SaveHpn(ByVal fName As String)
        Dim f As New clsSaveDTC
        If blnCamp_TE Then
            f.SaveCallsign_HarpoonSTPT(fName)
        Else
            f.SaveMission_HarpoonSTPT(fName, 90)
        End If
    End Sub

    Private Sub LoadHpn(ByVal fName As String)
        ' The same header check as LoadOpen. A rejected file changes nothing.
        If Not CheckLineHeader(fName) Then Exit Sub
        Dim f As New clsLoadDTC
        If blnCamp_TE Then
            f.GetCallsignHarpoon(fName)
        Else
            ' The same 90 is passed to the mission reader as SaveHpn passes to the mission writer.
            f.GetMissionHarpoon(fName, 90)
        End If
        Camp_TE()
    End Sub
#End Region

#Region " Open and Harpoon STPT buttons "
    ''' <summary>
    ''' As btnChange_n: row n of the open steerpoints is STPT 80 + n, which ChangeOpenSTPT edits.
    ''' </summary>
    Private Sub btnOpenChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenChange_1.Click, btnOpenChange_2.Click, btnOpenChange_3.Click, btnOpenChange_4.Click, btnOpenChange_5.Click, btnOpenChange_6.Click, btnOpenChange_7.Click, btnOpenChange_8.Click, btnOpenChange_9.Click
        ' The button order gives the row index. btnOpenChange_4 gives n = 3, so the steerpoint is
        ' "84".
        Dim btn() As Button = {btnOpenChange_1, btnOpenChange_2, btnOpenChange_3, btnOpenChange_4, btnOpenChange_5, btnOpenChange_6, btnOpenChange_7, btnOpenChange_8, btnOpenChange_9}
        Dim lblN() As Label = {lblOpen_N_1, lblOpen_N_2, lblOpen_N_3, lblOpen_N_4, lblOpen_N_5, lblOpen_N_6, lblOpen_N_7, lblOpen_N_8, lblOpen_N_9}
        Dim lblE() As Label = {lblOpen_E_1, lblOpen_E_2, lblOpen_E_3, lblOpen_E_4, lblOpen_E_5, lblOpen_E_6, lblOpen_E_7, lblOpen_E_8, lblOpen_E_9}
        Dim lblElv() As Label = {lblOpen_Elv_1, lblOpen_Elv_2, lblOpen_Elv_3, lblOpen_Elv_4, lblOpen_Elv_5, lblOpen_Elv_6, lblOpen_Elv_7, lblOpen_Elv_8, lblOpen_Elv_9}
        Dim lblAct() As Label = {lblOpenAction1, lblOpenAction2, lblOpenAction3, lblOpenAction4, lblOpenAction5, lblOpenAction6, lblOpenAction7, lblOpenAction8, lblOpenAction9}
        Dim n As Integer = Array.IndexOf(btn, sender)
        ' These shared fields are what ChangeOpenSTPT reads, so they must all be set before the
        ' call. They come from the label texts, so the elevation is the shown absolute value and
        ' the action is its display string.
        strSTPTnr = CStr(81 + n)
        strSTPT_N = lblN(n).Text
        strSTPT_E = lblE(n).Text
        strSTPT_Elv = lblElv(n).Text
        strSTPT_Act = lblAct(n).Text
        ChangeOpenSTPT()
    End Sub

    ''' <summary>
    ''' As btnChange_n: row n of the Harpoon steerpoints is STPT 89 + n, which ChangeHpnSTPT edits.
    ''' </summary>
    Private Sub btnHpnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHpnChange_1.Click, btnHpnChange_2.Click, btnHpnChange_3.Click, btnHpnChange_4.Click, btnHpnChange_5.Click, btnHpnChange_6.Click, btnHpnChange_7.Click, btnHpnChange_8.Click, btnHpnChange_9.Click, btnHpnChange_10.Click
        ' btnHpnChange_1 gives n = 0 and steerpoint "90". btnHpnChange_10 gives "99".
        Dim btn() As Button = {btnHpnChange_1, btnHpnChange_2, btnHpnChange_3, btnHpnChange_4, btnHpnChange_5, btnHpnChange_6, btnHpnChange_7, btnHpnChange_8, btnHpnChange_9, btnHpnChange_10}
        Dim lblN() As Label = {lblHpn_N_1, lblHpn_N_2, lblHpn_N_3, lblHpn_N_4, lblHpn_N_5, lblHpn_N_6, lblHpn_N_7, lblHpn_N_8, lblHpn_N_9, lblHpn_N_10}
        Dim lblE() As Label = {lblHpn_E_1, lblHpn_E_2, lblHpn_E_3, lblHpn_E_4, lblHpn_E_5, lblHpn_E_6, lblHpn_E_7, lblHpn_E_8, lblHpn_E_9, lblHpn_E_10}
        Dim lblElv() As Label = {lblHpn_Elv_1, lblHpn_Elv_2, lblHpn_Elv_3, lblHpn_Elv_4, lblHpn_Elv_5, lblHpn_Elv_6, lblHpn_Elv_7, lblHpn_Elv_8, lblHpn_Elv_9, lblHpn_Elv_10}
        Dim lblAct() As Label = {lblHpnAction1, lblHpnAction2, lblHpnAction3, lblHpnAction4, lblHpnAction5, lblHpnAction6, lblHpnAction7, lblHpnAction8, lblHpnAction9, lblHpnAction10}
        Dim n As Integer = Array.IndexOf(btn, sender)
        ' As for the open rows, the shared fields are filled from the labels before ChangeHpnSTPT
        ' reads them.
        strSTPTnr = CStr(90 + n)
        strSTPT_N = lblN(n).Text
        strSTPT_E = lblE(n).Text
        strSTPT_Elv = lblElv(n).Text
        strSTPT_Act = lblAct(n).Text
        ChangeHpnSTPT()
    End Sub

    ''' <summary>
    ''' One handler serves the open and Harpoon tabs. The flag is set first, then Camp_TE is called.
    ''' </summary>
    Private Sub btnOpenCampaign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenCampaign.Click, btnHpnCampaign.Click
        blnCamp_TE = True
        Camp_TE()
    End Sub

    Private Sub btnOpenTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenTE.Click, btnHpnTE.Click
        ' Selects the mission set for both tabs, in the same order as btnOpenCampaign_Click.
        blnCamp_TE = False
        Camp_TE()
    End Sub

    Private Sub btnCopyOpenMtoC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyOpenMtoC.Click
        CopyOpenMtoC()
    End Sub

    Private Sub btnCopyOpenCtoM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyOpenCtoM.Click
        CopyOpenCtoM()
    End Sub

    Private Sub btnCopyHpnMtoC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyHpnMtoC.Click
        CopyHpnMtoC()
    End Sub

    Private Sub btnCopyHpnCtoM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyHpnCtoM.Click
        CopyHpnCtoM()
    End Sub

    Private Sub btnClearOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearOpen.Click
        ' ClearOpen does not touch the saved flags, so this handler sets them afterwards.
        ClearOpen()
        ' Same flag choice as btnClearStpt_Click.
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    Private Sub btnClearHpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearHpn.Click
        ClearHpn()
        ' The shown set is judged from btnCampaign.Enabled here, not from blnCamp_TE.
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    Private Sub btnLoad_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad_Open.Click
        ' "open" selects this tab's file type in Open_File. The Harpoon tab passes "hpn".
        Open_File("open")
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    Private Sub btnSave_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave_Open.Click
        ' The same "open" key, passed to Save_File.
        Save_File("open")
    End Sub

    Private Sub btnLoad_Hpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad_Hpn.Click
        ' Same flag handling as btnLoad_Open_Click, with the "hpn" key.
        Open_File("hpn")
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    Private Sub btnSave_Hpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave_Hpn.Click
        Save_File("hpn")
    End Sub

    Private Sub btnSaveDtcOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDtcOpen.Click, btnSaveDtcHpn.Click
        ' Shared by both tabs. The callsign DTC is written first, then the TE DTC with "Both".
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub

    Private Sub btnOpenInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenInfo.Click
        ' A new fclsInfo is made per click. Its text is set before the modal ShowDialog.
        Dim frmInfo As New fclsInfo
        frmInfo.infoText = "Open steerpoints (STPT 81-89) are extra steerpoints outside the flightplan." & vbNewLine & _
            "They are not linked to the route and can be used for any point you want to find in the cockpit."
        frmInfo.ShowDialog()
    End Sub

    Private Sub btnHpnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHpnInfo.Click
        ' Same pattern as btnOpenInfo_Click, with the Harpoon text.
        Dim frmInfo As New fclsInfo
        frmInfo.infoText = "Harpoon steerpoints (STPT 90-99) are the points used by the anti-ship missile." & vbNewLine & _
            "They are not part of the flightplan."
        frmInfo.ShowDialog()
    End Sub
#End Region

End Class
