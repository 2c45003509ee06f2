' Shows twenty line points of the current plan as north, east and elevation text on this user
' control, taken from either the campaign line table or the mission line table held by fclsMain.
' FillLabelsLines is the single entry point. It stops early until both this control and fclsMain
' report loaded, picks the source table from blnCamp_TE, copies entries 0 to 19 into the row
' labels 1 to 20, and then calls LabelVisCheckLine. The state it reads (blnLoaded, blnCamp_TE and
' the two tables) must be set before a call has any effect.
Option Strict On
Option Explicit On

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Easting labels for rows 10 through 20, which FillLabelsLines fills from the East value of
    ''' entries 9 through 19 of the chosen table. WithEvents lets methods bind to their events
    ''' through Handles clauses, and those handlers follow the field if it is assigned a new Label.
    ''' </summary>
    Friend WithEvents lblLine_E_20 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_19 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_18 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_17 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_16 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_15 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_14 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_13 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_12 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_11 As System.Windows.Forms.Label
    Friend WithEvents lblLine_E_10 As System.Windows.Forms.Label

#Region "Fill Labels and lines"

    ''' <summary>
    ''' Refreshes every row label from the active line table. Each call overwrites all sixty Text
    ''' values rather than adding to them, so it can be called repeatedly. Both tables are read by
    ''' fixed index 0 through 19, so whichever table is selected needs at least twenty entries
    ''' before this runs.
    ''' </summary>
    Public Sub FillLabelsLines()

        ' VB Or does not short-circuit, so fclsMain.blnLoaded is evaluated even when this
        ' control's own blnLoaded is False, and fclsMain must be reachable at every call.
        ' Returning here leaves the previous label text in place and skips LabelVisCheckLine too.
        If blnLoaded = False Or fclsMain.blnLoaded = False Then Exit Sub

        ' blnCamp_TE chooses the source: True reads tblCampLine, and anything else reads
        ' tblMissionLine. The two branches fill the same labels in the same order, so a change to
        ' one row's formatting has to be made in both.
        If blnCamp_TE = True Then

            ' Row numbers in the label names are one-based while table indices are zero-based, so
            ' row n shows entry n - 1. North and East are assigned straight to Text, which Option
            ' Strict On permits only without a narrowing conversion, so their display form is
            ' decided where the table is filled.
            Me.lblLine_N_1.Text = fclsMain.tblCampLine(0).North
            Me.lblLine_E_1.Text = fclsMain.tblCampLine(0).East
            ' Elevation shows the magnitude of FalconZ rounded to a whole number. For example,
            ' -1234.6 rounds to -1235, Abs gives 1235, and the label reads 1235. Math.Round
            ' defaults to rounding half to even, so a midpoint such as -2.5 becomes -2, not -3.
            ' Because Abs is applied after rounding, a positive and a negative FalconZ of the same
            ' size display identically.
            Me.lblL_Elv_1.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(0).FalconZ)))

            Me.lblLine_N_2.Text = fclsMain.tblCampLine(1).North
            Me.lblLine_E_2.Text = fclsMain.tblCampLine(1).East
            Me.lblL_Elv_2.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(1).FalconZ)))

            Me.lblLine_N_3.Text = fclsMain.tblCampLine(2).North
            Me.lblLine_E_3.Text = fclsMain.tblCampLine(2).East
            Me.lblL_Elv_3.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(2).FalconZ)))

            Me.lblLine_N_4.Text = fclsMain.tblCampLine(3).North
            Me.lblLine_E_4.Text = fclsMain.tblCampLine(3).East
            Me.lblL_Elv_4.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(3).FalconZ)))

            Me.lblLine_N_5.Text = fclsMain.tblCampLine(4).North
            Me.lblLine_E_5.Text = fclsMain.tblCampLine(4).East
            Me.lblL_Elv_5.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(4).FalconZ)))

            Me.lblLine_N_6.Text = fclsMain.tblCampLine(5).North
            Me.lblLine_E_6.Text = fclsMain.tblCampLine(5).East
            Me.lblL_Elv_6.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(5).FalconZ)))

            Me.lblLine_N_7.Text = fclsMain.tblCampLine(6).North
            Me.lblLine_E_7.Text = fclsMain.tblCampLine(6).East
            Me.lblL_Elv_7.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(6).FalconZ)))

            Me.lblLine_N_8.Text = fclsMain.tblCampLine(7).North
            Me.lblLine_E_8.Text = fclsMain.tblCampLine(7).East
            Me.lblL_Elv_8.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(7).FalconZ)))

            Me.lblLine_N_9.Text = fclsMain.tblCampLine(8).North
            Me.lblLine_E_9.Text = fclsMain.tblCampLine(8).East
            Me.lblL_Elv_9.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(8).FalconZ)))

            Me.lblLine_N_10.Text = fclsMain.tblCampLine(9).North
            Me.lblLine_E_10.Text = fclsMain.tblCampLine(9).East
            Me.lblL_Elv_10.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(9).FalconZ)))

            Me.lblLine_N_11.Text = fclsMain.tblCampLine(10).North
            Me.lblLine_E_11.Text = fclsMain.tblCampLine(10).East
            Me.lblL_Elv_11.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(10).FalconZ)))

            Me.lblLine_N_12.Text = fclsMain.tblCampLine(11).North
            Me.lblLine_E_12.Text = fclsMain.tblCampLine(11).East
            Me.lblL_Elv_12.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(11).FalconZ)))

            Me.lblLine_N_13.Text = fclsMain.tblCampLine(12).North
            Me.lblLine_E_13.Text = fclsMain.tblCampLine(12).East
            Me.lblL_Elv_13.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(12).FalconZ)))

            Me.lblLine_N_14.Text = fclsMain.tblCampLine(13).North
            Me.lblLine_E_14.Text = fclsMain.tblCampLine(13).East
            Me.lblL_Elv_14.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(13).FalconZ)))

            Me.lblLine_N_15.Text = fclsMain.tblCampLine(14).North
            Me.lblLine_E_15.Text = fclsMain.tblCampLine(14).East
            Me.lblL_Elv_15.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(14).FalconZ)))

            Me.lblLine_N_16.Text = fclsMain.tblCampLine(15).North
            Me.lblLine_E_16.Text = fclsMain.tblCampLine(15).East
            Me.lblL_Elv_16.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(15).FalconZ)))

            Me.lblLine_N_17.Text = fclsMain.tblCampLine(16).North
            Me.lblLine_E_17.Text = fclsMain.tblCampLine(16).East
            Me.lblL_Elv_17.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(16).FalconZ)))

            Me.lblLine_N_18.Text = fclsMain.tblCampLine(17).North
            Me.lblLine_E_18.Text = fclsMain.tblCampLine(17).East
            Me.lblL_Elv_18.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(17).FalconZ)))

            Me.lblLine_N_19.Text = fclsMain.tblCampLine(18).North
            Me.lblLine_E_19.Text = fclsMain.tblCampLine(18).East
            Me.lblL_Elv_19.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(18).FalconZ)))

            ' Row 20 takes entry 19, the last index this method reads; no entry past it is ever
            ' shown here.
            Me.lblLine_N_20.Text = fclsMain.tblCampLine(19).North
            Me.lblLine_E_20.Text = fclsMain.tblCampLine(19).East
            Me.lblL_Elv_20.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblCampLine(19).FalconZ)))

        Else

            ' The mission branch mirrors the campaign branch row for row, and tblMissionLine is
            ' the only difference.
            Me.lblLine_N_1.Text = fclsMain.tblMissionLine(0).North
            Me.lblLine_E_1.Text = fclsMain.tblMissionLine(0).East
            ' The same elevation conversion as the campaign rows applies, so the label alone
            ' cannot tell whether the mission FalconZ was above or below zero.
            Me.lblL_Elv_1.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(0).FalconZ)))

            Me.lblLine_N_2.Text = fclsMain.tblMissionLine(1).North
            Me.lblLine_E_2.Text = fclsMain.tblMissionLine(1).East
            Me.lblL_Elv_2.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(1).FalconZ)))

            Me.lblLine_N_3.Text = fclsMain.tblMissionLine(2).North
            Me.lblLine_E_3.Text = fclsMain.tblMissionLine(2).East
            Me.lblL_Elv_3.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(2).FalconZ)))

            Me.lblLine_N_4.Text = fclsMain.tblMissionLine(3).North
            Me.lblLine_E_4.Text = fclsMain.tblMissionLine(3).East
            Me.lblL_Elv_4.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(3).FalconZ)))

            Me.lblLine_N_5.Text = fclsMain.tblMissionLine(4).North
            Me.lblLine_E_5.Text = fclsMain.tblMissionLine(4).East
            Me.lblL_Elv_5.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(4).FalconZ)))

            Me.lblLine_N_6.Text = fclsMain.tblMissionLine(5).North
            Me.lblLine_E_6.Text = fclsMain.tblMissionLine(5).East
            Me.lblL_Elv_6.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(5).FalconZ)))

            Me.lblLine_N_7.Text = fclsMain.tblMissionLine(6).North
            Me.lblLine_E_7.Text = fclsMain.tblMissionLine(6).East
            Me.lblL_Elv_7.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(6).FalconZ)))

            Me.lblLine_N_8.Text = fclsMain.tblMissionLine(7).North
            Me.lblLine_E_8.Text = fclsMain.tblMissionLine(7).East
            Me.lblL_Elv_8.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(7).FalconZ)))

            Me.lblLine_N_9.Text = fclsMain.tblMissionLine(8).North
            Me.lblLine_E_9.Text = fclsMain.tblMissionLine(8).East
            Me.lblL_Elv_9.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(8).FalconZ)))

            Me.lblLine_N_10.Text = fclsMain.tblMissionLine(9).North
            Me.lblLine_E_10.Text = fclsMain.tblMissionLine(9).East
            Me.lblL_Elv_10.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(9).FalconZ)))

            Me.lblLine_N_11.Text = fclsMain.tblMissionLine(10).North
            Me.lblLine_E_11.Text = fclsMain.tblMissionLine(10).East
            Me.lblL_Elv_11.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(10).FalconZ)))

            Me.lblLine_N_12.Text = fclsMain.tblMissionLine(11).North
            Me.lblLine_E_12.Text = fclsMain.tblMissionLine(11).East
            Me.lblL_Elv_12.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(11).FalconZ)))

            Me.lblLine_N_13.Text = fclsMain.tblMissionLine(12).North
            Me.lblLine_E_13.Text = fclsMain.tblMissionLine(12).East
            Me.lblL_Elv_13.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(12).FalconZ)))

            Me.lblLine_N_14.Text = fclsMain.tblMissionLine(13).North
            Me.lblLine_E_14.Text = fclsMain.tblMissionLine(13).East
            Me.lblL_Elv_14.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(13).FalconZ)))

            Me.lblLine_N_15.Text = fclsMain.tblMissionLine(14).North
            Me.lblLine_E_15.Text = fclsMain.tblMissionLine(14).East
            Me.lblL_Elv_15.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(14).FalconZ)))

            Me.lblLine_N_16.Text = fclsMain.tblMissionLine(15).North
            Me.lblLine_E_16.Text = fclsMain.tblMissionLine(15).East
            Me.lblL_Elv_16.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(15).FalconZ)))

            Me.lblLine_N_17.Text = fclsMain.tblMissionLine(16).North
            Me.lblLine_E_17.Text = fclsMain.tblMissionLine(16).East
            Me.lblL_Elv_17.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(16).FalconZ)))

            Me.lblLine_N_18.Text = fclsMain.tblMissionLine(17).North
            Me.lblLine_E_18.Text = fclsMain.tblMissionLine(17).East
            Me.lblL_Elv_18.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(17).FalconZ)))

            Me.lblLine_N_19.Text = fclsMain.tblMissionLine(18).North
            Me.lblLine_E_19.Text = fclsMain.tblMissionLine(18).East
            Me.lblL_Elv_19.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(18).FalconZ)))

            ' The last mission row, which, like row 20 of the campaign branch, reads index 19.
            Me.lblLine_N_20.Text = fclsMain.tblMissionLine(19).North
            Me.lblLine_E_20.Text = fclsMain.tblMissionLine(19).East
            Me.lblL_Elv_20.Text = CStr(System.Math.Abs(Math.Round(fclsMain.tblMissionLine(19).FalconZ)))

        End If

        ' This runs after all sixty labels hold their new values, in both branches, so
        ' LabelVisCheckLine works on a fully refreshed set. Moving it earlier would run it before
        ' the rows are updated.
        LabelVisCheckLine()

    End Sub

#End Region

End Class
