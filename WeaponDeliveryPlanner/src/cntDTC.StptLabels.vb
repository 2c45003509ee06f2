' Copies a steerpoint table from the main form into this control's 24 rows of labels, writing
' north, east, a rounded unsigned elevation and an action text for each row. A flag picks whether
' the rows come from the campaign table or the mission table, and the matching half-points routine
' on the main form is called before that table is read. Both this control and the main form must
' report loaded, or nothing is touched. On every path that gets past the load check,
' LabelVisCheckSTPT is called once all rows are written.
Imports WeaponDeliveryPlanner.Base64
Imports WeaponDeliveryPlanner.Location
Imports WeaponDeliveryPlanner.GeneralTools
Partial Public Class cntDTC
    Inherits UserControl

#Region "Methods"

    ''' <summary>
    ''' Fills row k (1 to 24) from table index k−1, so row 1 reads index 0 and row 24 reads index
    ''' 23. Each row writes its four labels in the same order. Nothing is cleared first, so a label
    ''' keeps the text set here until the next successful call.
    ''' </summary>
    Public Sub FillLabelsSTPT()

        ' Both flags must be True. If either is False, the method returns before calling any
        ' half-points routine or writing any label, so an early call leaves every label as it was.
        If blnLoaded = False Or fclsMain.blnLoaded = False Then Exit Sub

        ' True selects tblCampSTPT with CallsignHalfPoints, and False selects tblMissionSTPT with
        ' MissionHalfPoints. Apart from the CInt on Action, the two branches are row-for-row the
        ' same, so a change to one row's handling must be repeated in both branches and in all 24
        ' rows of each.
        If blnCamp_TE Then

            ' Called before any entry of tblCampSTPT is read, so the labels show the table as it
            ' stands after this call. Moving the call below the reads would show the values from
            ' before it.
            fclsMain.CallsignHalfPoints()

            ' North and East are assigned straight to Text, so their own formatting is what
            ' appears. The indexing needs at least 24 entries. With a shorter array or list, an
            ' out-of-range exception stops the method partway through: earlier rows are already
            ' updated, later rows keep old text, and LabelVisCheckSTPT is not reached.
            lblSTPT_N_1.Text = fclsMain.tblCampSTPT(0).North
            lblSTPT_E_1.Text = fclsMain.tblCampSTPT(0).East
            ' Elevation is rounded to a whole number, then its sign is dropped. Math.Round rounds
            ' halves to even by default: FalconZ −1234.6 gives −1235 and shows 1235, −1234.5 gives
            ' −1234 and shows 1234, and 300.5 gives 300. A positive and a negative value of the
            ' same size therefore look identical in this label.
            lblElv_1.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(0).FalconZ))
            ' The campaign Action is passed to L.ActionString as stored, without the CInt
            ' conversion that the mission branch applies.
            lblAction1.Text = L.ActionString(fclsMain.tblCampSTPT(0).Action)

            ' Every later row repeats row 1, with the label suffix and the table index each moving
            ' up by one. If a suffix and an index fall out of step, one steerpoint's data would
            ' appear under another row's labels.
            lblSTPT_N_2.Text = fclsMain.tblCampSTPT(1).North
            lblSTPT_E_2.Text = fclsMain.tblCampSTPT(1).East
            lblElv_2.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(1).FalconZ))
            lblAction2.Text = L.ActionString(fclsMain.tblCampSTPT(1).Action)

            lblSTPT_N_3.Text = fclsMain.tblCampSTPT(2).North
            lblSTPT_E_3.Text = fclsMain.tblCampSTPT(2).East
            lblElv_3.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(2).FalconZ))
            lblAction3.Text = L.ActionString(fclsMain.tblCampSTPT(2).Action)

            lblSTPT_N_4.Text = fclsMain.tblCampSTPT(3).North
            lblSTPT_E_4.Text = fclsMain.tblCampSTPT(3).East
            lblElv_4.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(3).FalconZ))
            lblAction4.Text = L.ActionString(fclsMain.tblCampSTPT(3).Action)

            lblSTPT_N_5.Text = fclsMain.tblCampSTPT(4).North
            lblSTPT_E_5.Text = fclsMain.tblCampSTPT(4).East
            lblElv_5.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(4).FalconZ))
            lblAction5.Text = L.ActionString(fclsMain.tblCampSTPT(4).Action)

            lblSTPT_N_6.Text = fclsMain.tblCampSTPT(5).North
            lblSTPT_E_6.Text = fclsMain.tblCampSTPT(5).East
            lblElv_6.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(5).FalconZ))
            lblAction6.Text = L.ActionString(fclsMain.tblCampSTPT(5).Action)

            lblSTPT_N_7.Text = fclsMain.tblCampSTPT(6).North
            lblSTPT_E_7.Text = fclsMain.tblCampSTPT(6).East
            lblElv_7.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(6).FalconZ))
            lblAction7.Text = L.ActionString(fclsMain.tblCampSTPT(6).Action)

            lblSTPT_N_8.Text = fclsMain.tblCampSTPT(7).North
            lblSTPT_E_8.Text = fclsMain.tblCampSTPT(7).East
            lblElv_8.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(7).FalconZ))
            lblAction8.Text = L.ActionString(fclsMain.tblCampSTPT(7).Action)

            lblSTPT_N_9.Text = fclsMain.tblCampSTPT(8).North
            lblSTPT_E_9.Text = fclsMain.tblCampSTPT(8).East
            lblElv_9.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(8).FalconZ))
            lblAction9.Text = L.ActionString(fclsMain.tblCampSTPT(8).Action)

            lblSTPT_N_10.Text = fclsMain.tblCampSTPT(9).North
            lblSTPT_E_10.Text = fclsMain.tblCampSTPT(9).East
            lblElv_10.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(9).FalconZ))
            lblAction10.Text = L.ActionString(fclsMain.tblCampSTPT(9).Action)

            lblSTPT_N_11.Text = fclsMain.tblCampSTPT(10).North
            lblSTPT_E_11.Text = fclsMain.tblCampSTPT(10).East
            lblElv_11.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(10).FalconZ))
            lblAction11.Text = L.ActionString(fclsMain.tblCampSTPT(10).Action)

            lblSTPT_N_12.Text = fclsMain.tblCampSTPT(11).North
            lblSTPT_E_12.Text = fclsMain.tblCampSTPT(11).East
            lblElv_12.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(11).FalconZ))
            lblAction12.Text = L.ActionString(fclsMain.tblCampSTPT(11).Action)

            lblSTPT_N_13.Text = fclsMain.tblCampSTPT(12).North
            lblSTPT_E_13.Text = fclsMain.tblCampSTPT(12).East
            lblElv_13.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(12).FalconZ))
            lblAction13.Text = L.ActionString(fclsMain.tblCampSTPT(12).Action)

            lblSTPT_N_14.Text = fclsMain.tblCampSTPT(13).North
            lblSTPT_E_14.Text = fclsMain.tblCampSTPT(13).East
            lblElv_14.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(13).FalconZ))
            lblAction14.Text = L.ActionString(fclsMain.tblCampSTPT(13).Action)

            lblSTPT_N_15.Text = fclsMain.tblCampSTPT(14).North
            lblSTPT_E_15.Text = fclsMain.tblCampSTPT(14).East
            lblElv_15.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(14).FalconZ))
            lblAction15.Text = L.ActionString(fclsMain.tblCampSTPT(14).Action)

            lblSTPT_N_16.Text = fclsMain.tblCampSTPT(15).North
            lblSTPT_E_16.Text = fclsMain.tblCampSTPT(15).East
            lblElv_16.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(15).FalconZ))
            lblAction16.Text = L.ActionString(fclsMain.tblCampSTPT(15).Action)

            lblSTPT_N_17.Text = fclsMain.tblCampSTPT(16).North
            lblSTPT_E_17.Text = fclsMain.tblCampSTPT(16).East
            lblElv_17.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(16).FalconZ))
            lblAction17.Text = L.ActionString(fclsMain.tblCampSTPT(16).Action)

            lblSTPT_N_18.Text = fclsMain.tblCampSTPT(17).North
            lblSTPT_E_18.Text = fclsMain.tblCampSTPT(17).East
            lblElv_18.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(17).FalconZ))
            lblAction18.Text = L.ActionString(fclsMain.tblCampSTPT(17).Action)

            lblSTPT_N_19.Text = fclsMain.tblCampSTPT(18).North
            lblSTPT_E_19.Text = fclsMain.tblCampSTPT(18).East
            lblElv_19.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(18).FalconZ))
            lblAction19.Text = L.ActionString(fclsMain.tblCampSTPT(18).Action)

            lblSTPT_N_20.Text = fclsMain.tblCampSTPT(19).North
            lblSTPT_E_20.Text = fclsMain.tblCampSTPT(19).East
            lblElv_20.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(19).FalconZ))
            lblAction20.Text = L.ActionString(fclsMain.tblCampSTPT(19).Action)

            lblSTPT_N_21.Text = fclsMain.tblCampSTPT(20).North
            lblSTPT_E_21.Text = fclsMain.tblCampSTPT(20).East
            lblElv_21.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(20).FalconZ))
            lblAction21.Text = L.ActionString(fclsMain.tblCampSTPT(20).Action)

            lblSTPT_N_22.Text = fclsMain.tblCampSTPT(21).North
            lblSTPT_E_22.Text = fclsMain.tblCampSTPT(21).East
            lblElv_22.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(21).FalconZ))
            lblAction22.Text = L.ActionString(fclsMain.tblCampSTPT(21).Action)

            lblSTPT_N_23.Text = fclsMain.tblCampSTPT(22).North
            lblSTPT_E_23.Text = fclsMain.tblCampSTPT(22).East
            lblElv_23.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(22).FalconZ))
            lblAction23.Text = L.ActionString(fclsMain.tblCampSTPT(22).Action)

            lblSTPT_N_24.Text = fclsMain.tblCampSTPT(23).North
            lblSTPT_E_24.Text = fclsMain.tblCampSTPT(23).East
            lblElv_24.Text = Math.Abs(Math.Round(fclsMain.tblCampSTPT(23).FalconZ))
            ' Row 24 is the last row. Table entries past index 23 are never shown by this method.
            lblAction24.Text = L.ActionString(fclsMain.tblCampSTPT(23).Action)

        Else

            ' Mission counterpart of CallsignHalfPoints. It is likewise called before any read of
            ' tblMissionSTPT, so the labels reflect the table as it stands after this call.
            fclsMain.MissionHalfPoints()

            ' North and East come from tblMissionSTPT with the same direct Text assignment as in
            ' the campaign branch. The same at-least-24-entries requirement applies, with the same
            ' partial update if it is not met.
            lblSTPT_N_1.Text = fclsMain.tblMissionSTPT(0).North
            lblSTPT_E_1.Text = fclsMain.tblMissionSTPT(0).East
            ' Same elevation rule as the campaign branch: the value is rounded half to even and
            ' then shown without its sign, so −1234.6 shows as 1235.
            lblElv_1.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(0).FalconZ))
            ' Action goes through CInt before L.ActionString. If Action is a floating type, CInt
            ' rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4, and a value outside the
            ' Integer range throws OverflowException before this row's action label is set.
            lblAction1.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(0).Action))

            ' Row 2 onward follows the same suffix-and-index pattern as the campaign branch, with
            ' suffix k reading index k−1.
            lblSTPT_N_2.Text = fclsMain.tblMissionSTPT(1).North
            lblSTPT_E_2.Text = fclsMain.tblMissionSTPT(1).East
            lblElv_2.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(1).FalconZ))
            lblAction2.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(1).Action))

            lblSTPT_N_3.Text = fclsMain.tblMissionSTPT(2).North
            lblSTPT_E_3.Text = fclsMain.tblMissionSTPT(2).East
            lblElv_3.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(2).FalconZ))
            lblAction3.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(2).Action))

            lblSTPT_N_4.Text = fclsMain.tblMissionSTPT(3).North
            lblSTPT_E_4.Text = fclsMain.tblMissionSTPT(3).East
            lblElv_4.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(3).FalconZ))
            lblAction4.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(3).Action))

            lblSTPT_N_5.Text = fclsMain.tblMissionSTPT(4).North
            lblSTPT_E_5.Text = fclsMain.tblMissionSTPT(4).East
            lblElv_5.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(4).FalconZ))
            lblAction5.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(4).Action))

            lblSTPT_N_6.Text = fclsMain.tblMissionSTPT(5).North
            lblSTPT_E_6.Text = fclsMain.tblMissionSTPT(5).East
            lblElv_6.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(5).FalconZ))
            lblAction6.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(5).Action))

            lblSTPT_N_7.Text = fclsMain.tblMissionSTPT(6).North
            lblSTPT_E_7.Text = fclsMain.tblMissionSTPT(6).East
            lblElv_7.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(6).FalconZ))
            lblAction7.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(6).Action))

            lblSTPT_N_8.Text = fclsMain.tblMissionSTPT(7).North
            lblSTPT_E_8.Text = fclsMain.tblMissionSTPT(7).East
            lblElv_8.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(7).FalconZ))
            lblAction8.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(7).Action))

            lblSTPT_N_9.Text = fclsMain.tblMissionSTPT(8).North
            lblSTPT_E_9.Text = fclsMain.tblMissionSTPT(8).East
            lblElv_9.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(8).FalconZ))
            lblAction9.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(8).Action))

            lblSTPT_N_10.Text = fclsMain.tblMissionSTPT(9).North
            lblSTPT_E_10.Text = fclsMain.tblMissionSTPT(9).East
            lblElv_10.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(9).FalconZ))
            lblAction10.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(9).Action))

            lblSTPT_N_11.Text = fclsMain.tblMissionSTPT(10).North
            lblSTPT_E_11.Text = fclsMain.tblMissionSTPT(10).East
            lblElv_11.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(10).FalconZ))
            lblAction11.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(10).Action))

            lblSTPT_N_12.Text = fclsMain.tblMissionSTPT(11).North
            lblSTPT_E_12.Text = fclsMain.tblMissionSTPT(11).East
            lblElv_12.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(11).FalconZ))
            lblAction12.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(11).Action))

            lblSTPT_N_13.Text = fclsMain.tblMissionSTPT(12).North
            lblSTPT_E_13.Text = fclsMain.tblMissionSTPT(12).East
            lblElv_13.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(12).FalconZ))
            lblAction13.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(12).Action))

            lblSTPT_N_14.Text = fclsMain.tblMissionSTPT(13).North
            lblSTPT_E_14.Text = fclsMain.tblMissionSTPT(13).East
            lblElv_14.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(13).FalconZ))
            lblAction14.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(13).Action))

            lblSTPT_N_15.Text = fclsMain.tblMissionSTPT(14).North
            lblSTPT_E_15.Text = fclsMain.tblMissionSTPT(14).East
            lblElv_15.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(14).FalconZ))
            lblAction15.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(14).Action))

            lblSTPT_N_16.Text = fclsMain.tblMissionSTPT(15).North
            lblSTPT_E_16.Text = fclsMain.tblMissionSTPT(15).East
            lblElv_16.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(15).FalconZ))
            lblAction16.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(15).Action))

            lblSTPT_N_17.Text = fclsMain.tblMissionSTPT(16).North
            lblSTPT_E_17.Text = fclsMain.tblMissionSTPT(16).East
            lblElv_17.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(16).FalconZ))
            lblAction17.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(16).Action))

            lblSTPT_N_18.Text = fclsMain.tblMissionSTPT(17).North
            lblSTPT_E_18.Text = fclsMain.tblMissionSTPT(17).East
            lblElv_18.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(17).FalconZ))
            lblAction18.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(17).Action))

            lblSTPT_N_19.Text = fclsMain.tblMissionSTPT(18).North
            lblSTPT_E_19.Text = fclsMain.tblMissionSTPT(18).East
            lblElv_19.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(18).FalconZ))
            lblAction19.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(18).Action))

            lblSTPT_N_20.Text = fclsMain.tblMissionSTPT(19).North
            lblSTPT_E_20.Text = fclsMain.tblMissionSTPT(19).East
            lblElv_20.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(19).FalconZ))
            lblAction20.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(19).Action))

            lblSTPT_N_21.Text = fclsMain.tblMissionSTPT(20).North
            lblSTPT_E_21.Text = fclsMain.tblMissionSTPT(20).East
            lblElv_21.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(20).FalconZ))
            lblAction21.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(20).Action))

            lblSTPT_N_22.Text = fclsMain.tblMissionSTPT(21).North
            lblSTPT_E_22.Text = fclsMain.tblMissionSTPT(21).East
            lblElv_22.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(21).FalconZ))
            lblAction22.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(21).Action))

            lblSTPT_N_23.Text = fclsMain.tblMissionSTPT(22).North
            lblSTPT_E_23.Text = fclsMain.tblMissionSTPT(22).East
            lblElv_23.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(22).FalconZ))
            lblAction23.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(22).Action))

            lblSTPT_N_24.Text = fclsMain.tblMissionSTPT(23).North
            lblSTPT_E_24.Text = fclsMain.tblMissionSTPT(23).East
            lblElv_24.Text = Math.Abs(Math.Round(fclsMain.tblMissionSTPT(23).FalconZ))
            ' Last mission row. Like the campaign branch, nothing beyond index 23 is read.
            lblAction24.Text = L.ActionString(CInt(fclsMain.tblMissionSTPT(23).Action))

        End If

        ' Runs from either branch, only after all 24 rows are written. It is skipped by the early
        ' load-check exit and by any exception raised while filling rows, so visibility is
        ' refreshed only after a complete fill.
        LabelVisCheckSTPT()

    End Sub

#End Region

End Class
