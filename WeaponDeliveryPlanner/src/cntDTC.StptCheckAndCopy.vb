' Manages the steerpoint rows of two parallel tables on fclsMain, tblMissionSTPT and tblCampSTPT,
' and the 24 label rows that show them. ClearSTPT blanks the coordinates in whichever table
' blnCamp_TE selects, then calls FillLabelsSTPT. LabelVisCheckSTPT shows or hides each label row
' based only on that row's north-coordinate text. CopySTPTMtoC and CopySTPTCtoM copy rows field by
' field between the tables, converting Action with CInt into the campaign table and CStr into the
' mission table. Each copy then clears one saved flag and calls Check_Saved_Status, then Camp_TE.
' Both copies index the other table by the mission table's length, so it must be at least that
' long.
Partial Public Class cntDTC
    Inherits UserControl

    ''' <summary>
    ''' Blanks only the table selected by blnCamp_TE; the other table keeps its values, so clearing
    ''' the mission steerpoints leaves the campaign steerpoints intact and vice versa.
    ''' </summary>
    Public Sub ClearSTPT()
        Dim i As Integer
        ' True selects the campaign table and False the mission table; an empty table skips its
        ' loop, because the upper bound Length - 1 is then -1.
        If blnCamp_TE = True Then
            For i = 0 To fclsMain.tblCampSTPT.Length - 1
                ' Only FalconX, FalconY, FalconZ and the North and East text are reset; Action,
                ' Distance, HalfWayX, HalfWayY, Track and Target keep their values, so a cleared
                ' row still carries them into a later copy.
                fclsMain.tblCampSTPT(i).FalconX = 0
                fclsMain.tblCampSTPT(i).FalconY = 0
                fclsMain.tblCampSTPT(i).FalconZ = 0
                ' North and East become empty strings rather than a zero-formatted coordinate.
                fclsMain.tblCampSTPT(i).North = ""
                fclsMain.tblCampSTPT(i).East = ""
            Next i
        Else
            ' Same five resets as the campaign branch, applied to each mission row.
            For i = 0 To fclsMain.tblMissionSTPT.Length - 1
                fclsMain.tblMissionSTPT(i).FalconX = 0
                fclsMain.tblMissionSTPT(i).FalconY = 0
                fclsMain.tblMissionSTPT(i).FalconZ = 0
                fclsMain.tblMissionSTPT(i).North = ""
                fclsMain.tblMissionSTPT(i).East = ""
            Next i
        End If
        ' Called once after either branch, so the refresh runs only after every row of the chosen
        ' table has been reset.
        FillLabelsSTPT()
    End Sub

    ''' <summary>
    ''' Decides visibility for the 24 fixed steerpoint rows purely from the text already in each
    ''' lblSTPT_N_n label, so it must run after those labels are filled. A row counts as empty only
    ''' when its north text is exactly "00,00.000" or blank; any other text, including a zero
    ''' written in another format, shows the row.
    ''' </summary>
    Private Sub LabelVisCheckSTPT()
        ' Example: north text "00,00.000" hides row 1's north, east, elevation, action and name
        ' labels and sets the header to "STPT   1: " with no trailing N; text "12,34.500" shows
        ' them all and adds the N. Or evaluates both comparisons, which has no effect here because
        ' neither has side effects.
        If lblSTPT_N_1.Text = "00,00.000" Or lblSTPT_N_1.Text = "" Then
            lblSTPT_1.Text = "STPT   1: "
            lblSTPT_N_1.Visible = False
            lblSTPT_E_1.Visible = False
            lblElv_1.Visible = False
            lblAction1.Visible = False
            lblE_1.Visible = False
            lblElvName_1.Visible = False
        Else
            ' The header gains its trailing N only when the row is shown.
            lblSTPT_1.Text = "STPT   1: N"
            lblSTPT_N_1.Visible = True
            lblSTPT_E_1.Visible = True
            lblElv_1.Visible = True
            lblAction1.Visible = True
            lblE_1.Visible = True
            lblElvName_1.Visible = True
        End If
        ' Rows 2 to 24 repeat the same test on the same set of labels. A change to the emptiness
        ' rule or to which labels toggle must be made in every block, or the rows will behave
        ' differently from one another.
        If lblSTPT_N_2.Text = "00,00.000" Or lblSTPT_N_2.Text = "" Then
            lblSTPT_2.Text = "STPT   2: "
            lblSTPT_N_2.Visible = False
            lblSTPT_E_2.Visible = False
            lblElv_2.Visible = False
            lblAction2.Visible = False
            lblE_2.Visible = False
            lblElvName_2.Visible = False
        Else
            lblSTPT_2.Text = "STPT   2: N"
            lblSTPT_N_2.Visible = True
            lblSTPT_E_2.Visible = True
            lblElv_2.Visible = True
            lblAction2.Visible = True
            lblE_2.Visible = True
            lblElvName_2.Visible = True
        End If
        If lblSTPT_N_3.Text = "00,00.000" Or lblSTPT_N_3.Text = "" Then
            lblSTPT_3.Text = "STPT   3: "
            lblSTPT_N_3.Visible = False
            lblSTPT_E_3.Visible = False
            lblElv_3.Visible = False
            lblAction3.Visible = False
            lblE_3.Visible = False
            lblElvName_3.Visible = False
        Else
            lblSTPT_3.Text = "STPT   3: N"
            lblSTPT_N_3.Visible = True
            lblSTPT_E_3.Visible = True
            lblElv_3.Visible = True
            lblAction3.Visible = True
            lblE_3.Visible = True
            lblElvName_3.Visible = True
        End If
        If lblSTPT_N_4.Text = "00,00.000" Or lblSTPT_N_4.Text = "" Then
            lblSTPT_4.Text = "STPT   4: "
            lblSTPT_N_4.Visible = False
            lblSTPT_E_4.Visible = False
            lblElv_4.Visible = False
            lblAction4.Visible = False
            lblE_4.Visible = False
            lblElvName_4.Visible = False
        Else
            lblSTPT_4.Text = "STPT   4: N"
            lblSTPT_N_4.Visible = True
            lblSTPT_E_4.Visible = True
            lblElv_4.Visible = True
            lblAction4.Visible = True
            lblE_4.Visible = True
            lblElvName_4.Visible = True
        End If
        If lblSTPT_N_5.Text = "00,00.000" Or lblSTPT_N_5.Text = "" Then
            lblSTPT_5.Text = "STPT   5: "
            lblSTPT_N_5.Visible = False
            lblSTPT_E_5.Visible = False
            lblElv_5.Visible = False
            lblAction5.Visible = False
            lblE_5.Visible = False
            lblElvName_5.Visible = False
        Else
            lblSTPT_5.Text = "STPT   5: N"
            lblSTPT_N_5.Visible = True
            lblSTPT_E_5.Visible = True
            lblElv_5.Visible = True
            lblAction5.Visible = True
            lblE_5.Visible = True
            lblElvName_5.Visible = True
        End If
        If lblSTPT_N_6.Text = "00,00.000" Or lblSTPT_N_6.Text = "" Then
            lblSTPT_6.Text = "STPT   6: "
            lblSTPT_N_6.Visible = False
            lblSTPT_E_6.Visible = False
            lblElv_6.Visible = False
            lblAction6.Visible = False
            lblE_6.Visible = False
            lblElvName_6.Visible = False
        Else
            lblSTPT_6.Text = "STPT   6: N"
            lblSTPT_N_6.Visible = True
            lblSTPT_E_6.Visible = True
            lblElv_6.Visible = True
            lblAction6.Visible = True
            lblE_6.Visible = True
            lblElvName_6.Visible = True
        End If
        If lblSTPT_N_7.Text = "00,00.000" Or lblSTPT_N_7.Text = "" Then
            lblSTPT_7.Text = "STPT   7: "
            lblSTPT_N_7.Visible = False
            lblSTPT_E_7.Visible = False
            lblElv_7.Visible = False
            lblAction7.Visible = False
            lblE_7.Visible = False
            lblElvName_7.Visible = False
        Else
            lblSTPT_7.Text = "STPT   7: N"
            lblSTPT_N_7.Visible = True
            lblSTPT_E_7.Visible = True
            lblElv_7.Visible = True
            lblAction7.Visible = True
            lblE_7.Visible = True
            lblElvName_7.Visible = True
        End If
        If lblSTPT_N_8.Text = "00,00.000" Or lblSTPT_N_8.Text = "" Then
            lblSTPT_8.Text = "STPT   8: "
            lblSTPT_N_8.Visible = False
            lblSTPT_E_8.Visible = False
            lblElv_8.Visible = False
            lblAction8.Visible = False
            lblE_8.Visible = False
            lblElvName_8.Visible = False
        Else
            lblSTPT_8.Text = "STPT   8: N"
            lblSTPT_N_8.Visible = True
            lblSTPT_E_8.Visible = True
            lblElv_8.Visible = True
            lblAction8.Visible = True
            lblE_8.Visible = True
            lblElvName_8.Visible = True
        End If
        If lblSTPT_N_9.Text = "00,00.000" Or lblSTPT_N_9.Text = "" Then
            lblSTPT_9.Text = "STPT   9: "
            lblSTPT_N_9.Visible = False
            lblSTPT_E_9.Visible = False
            lblElv_9.Visible = False
            lblAction9.Visible = False
            lblE_9.Visible = False
            lblElvName_9.Visible = False
        Else
            lblSTPT_9.Text = "STPT   9: N"
            lblSTPT_N_9.Visible = True
            lblSTPT_E_9.Visible = True
            lblElv_9.Visible = True
            lblAction9.Visible = True
            lblE_9.Visible = True
            lblElvName_9.Visible = True
        End If
        If lblSTPT_N_10.Text = "00,00.000" Or lblSTPT_N_10.Text = "" Then
            ' From row 10 on, the header puts a single space before the two-digit number, where
            ' the single-digit rows use three.
            lblSTPT_10.Text = "STPT 10: "
            lblSTPT_N_10.Visible = False
            lblSTPT_E_10.Visible = False
            lblElv_10.Visible = False
            lblAction10.Visible = False
            lblE_10.Visible = False
            lblElvName_10.Visible = False
        Else
            lblSTPT_10.Text = "STPT 10: N"
            lblSTPT_N_10.Visible = True
            lblSTPT_E_10.Visible = True
            lblElv_10.Visible = True
            lblAction10.Visible = True
            lblE_10.Visible = True
            lblElvName_10.Visible = True
        End If
        If lblSTPT_N_11.Text = "00,00.000" Or lblSTPT_N_11.Text = "" Then
            lblSTPT_11.Text = "STPT 11: "
            lblSTPT_N_11.Visible = False
            lblSTPT_E_11.Visible = False
            lblElv_11.Visible = False
            lblAction11.Visible = False
            lblE_11.Visible = False
            lblElvName_11.Visible = False
        Else
            lblSTPT_11.Text = "STPT 11: N"
            lblSTPT_N_11.Visible = True
            lblSTPT_E_11.Visible = True
            lblElv_11.Visible = True
            lblAction11.Visible = True
            lblE_11.Visible = True
            lblElvName_11.Visible = True
        End If
        If lblSTPT_N_12.Text = "00,00.000" Or lblSTPT_N_12.Text = "" Then
            lblSTPT_12.Text = "STPT 12: "
            lblSTPT_N_12.Visible = False
            lblSTPT_E_12.Visible = False
            lblElv_12.Visible = False
            lblAction12.Visible = False
            lblE_12.Visible = False
            lblElvName_12.Visible = False
        Else
            lblSTPT_12.Text = "STPT 12: N"
            lblSTPT_N_12.Visible = True
            lblSTPT_E_12.Visible = True
            lblElv_12.Visible = True
            lblAction12.Visible = True
            lblE_12.Visible = True
            lblElvName_12.Visible = True
        End If
        If lblSTPT_N_13.Text = "00,00.000" Or lblSTPT_N_13.Text = "" Then
            lblSTPT_13.Text = "STPT 13: "
            lblSTPT_N_13.Visible = False
            lblSTPT_E_13.Visible = False
            lblElv_13.Visible = False
            lblAction13.Visible = False
            lblE_13.Visible = False
            lblElvName_13.Visible = False
        Else
            lblSTPT_13.Text = "STPT 13: N"
            lblSTPT_N_13.Visible = True
            lblSTPT_E_13.Visible = True
            lblElv_13.Visible = True
            lblAction13.Visible = True
            lblE_13.Visible = True
            lblElvName_13.Visible = True
        End If
        If lblSTPT_N_14.Text = "00,00.000" Or lblSTPT_N_14.Text = "" Then
            lblSTPT_14.Text = "STPT 14: "
            lblSTPT_N_14.Visible = False
            lblSTPT_E_14.Visible = False
            lblElv_14.Visible = False
            lblAction14.Visible = False
            lblE_14.Visible = False
            lblElvName_14.Visible = False
        Else
            lblSTPT_14.Text = "STPT 14: N"
            lblSTPT_N_14.Visible = True
            lblSTPT_E_14.Visible = True
            lblElv_14.Visible = True
            lblAction14.Visible = True
            lblE_14.Visible = True
            lblElvName_14.Visible = True
        End If
        If lblSTPT_N_15.Text = "00,00.000" Or lblSTPT_N_15.Text = "" Then
            lblSTPT_15.Text = "STPT 15: "
            lblSTPT_N_15.Visible = False
            lblSTPT_E_15.Visible = False
            lblElv_15.Visible = False
            lblAction15.Visible = False
            lblE_15.Visible = False
            lblElvName_15.Visible = False
        Else
            lblSTPT_15.Text = "STPT 15: N"
            lblSTPT_N_15.Visible = True
            lblSTPT_E_15.Visible = True
            lblElv_15.Visible = True
            lblAction15.Visible = True
            lblE_15.Visible = True
            lblElvName_15.Visible = True
        End If
        If lblSTPT_N_16.Text = "00,00.000" Or lblSTPT_N_16.Text = "" Then
            lblSTPT_16.Text = "STPT 16: "
            lblSTPT_N_16.Visible = False
            lblSTPT_E_16.Visible = False
            lblElv_16.Visible = False
            lblAction16.Visible = False
            lblE_16.Visible = False
            lblElvName_16.Visible = False
        Else
            lblSTPT_16.Text = "STPT 16: N"
            lblSTPT_N_16.Visible = True
            lblSTPT_E_16.Visible = True
            lblElv_16.Visible = True
            lblAction16.Visible = True
            lblE_16.Visible = True
            lblElvName_16.Visible = True
        End If
        If lblSTPT_N_17.Text = "00,00.000" Or lblSTPT_N_17.Text = "" Then
            lblSTPT_17.Text = "STPT 17: "
            lblSTPT_N_17.Visible = False
            lblSTPT_E_17.Visible = False
            lblElv_17.Visible = False
            lblAction17.Visible = False
            lblE_17.Visible = False
            lblElvName_17.Visible = False
        Else
            lblSTPT_17.Text = "STPT 17: N"
            lblSTPT_N_17.Visible = True
            lblSTPT_E_17.Visible = True
            lblElv_17.Visible = True
            lblAction17.Visible = True
            lblE_17.Visible = True
            lblElvName_17.Visible = True
        End If
        If lblSTPT_N_18.Text = "00,00.000" Or lblSTPT_N_18.Text = "" Then
            lblSTPT_18.Text = "STPT 18: "
            lblSTPT_N_18.Visible = False
            lblSTPT_E_18.Visible = False
            lblElv_18.Visible = False
            lblAction18.Visible = False
            lblE_18.Visible = False
            lblElvName_18.Visible = False
        Else
            lblSTPT_18.Text = "STPT 18: N"
            lblSTPT_N_18.Visible = True
            lblSTPT_E_18.Visible = True
            lblElv_18.Visible = True
            lblAction18.Visible = True
            lblE_18.Visible = True
            lblElvName_18.Visible = True
        End If
        If lblSTPT_N_19.Text = "00,00.000" Or lblSTPT_N_19.Text = "" Then
            lblSTPT_19.Text = "STPT 19: "
            lblSTPT_N_19.Visible = False
            lblSTPT_E_19.Visible = False
            lblElv_19.Visible = False
            lblAction19.Visible = False
            lblE_19.Visible = False
            lblElvName_19.Visible = False
        Else
            lblSTPT_19.Text = "STPT 19: N"
            lblSTPT_N_19.Visible = True
            lblSTPT_E_19.Visible = True
            lblElv_19.Visible = True
            lblAction19.Visible = True
            lblE_19.Visible = True
            lblElvName_19.Visible = True
        End If
        If lblSTPT_N_20.Text = "00,00.000" Or lblSTPT_N_20.Text = "" Then
            lblSTPT_20.Text = "STPT 20: "
            lblSTPT_N_20.Visible = False
            lblSTPT_E_20.Visible = False
            lblElv_20.Visible = False
            lblAction20.Visible = False
            lblE_20.Visible = False
            lblElvName_20.Visible = False
        Else
            lblSTPT_20.Text = "STPT 20: N"
            lblSTPT_N_20.Visible = True
            lblSTPT_E_20.Visible = True
            lblElv_20.Visible = True
            lblAction20.Visible = True
            lblE_20.Visible = True
            lblElvName_20.Visible = True
        End If
        If lblSTPT_N_21.Text = "00,00.000" Or lblSTPT_N_21.Text = "" Then
            lblSTPT_21.Text = "STPT 21: "
            lblSTPT_N_21.Visible = False
            lblSTPT_E_21.Visible = False
            lblElv_21.Visible = False
            lblAction21.Visible = False
            lblE_21.Visible = False
            lblElvName_21.Visible = False
        Else
            lblSTPT_21.Text = "STPT 21: N"
            lblSTPT_N_21.Visible = True
            lblSTPT_E_21.Visible = True
            lblElv_21.Visible = True
            lblAction21.Visible = True
            lblE_21.Visible = True
            lblElvName_21.Visible = True
        End If
        If lblSTPT_N_22.Text = "00,00.000" Or lblSTPT_N_22.Text = "" Then
            lblSTPT_22.Text = "STPT 22: "
            lblSTPT_N_22.Visible = False
            lblSTPT_E_22.Visible = False
            lblElv_22.Visible = False
            lblAction22.Visible = False
            lblE_22.Visible = False
            lblElvName_22.Visible = False
        Else
            lblSTPT_22.Text = "STPT 22: N"
            lblSTPT_N_22.Visible = True
            lblSTPT_E_22.Visible = True
            lblElv_22.Visible = True
            lblAction22.Visible = True
            lblE_22.Visible = True
            lblElvName_22.Visible = True
        End If
        If lblSTPT_N_23.Text = "00,00.000" Or lblSTPT_N_23.Text = "" Then
            lblSTPT_23.Text = "STPT 23: "
            lblSTPT_N_23.Visible = False
            lblSTPT_E_23.Visible = False
            lblElv_23.Visible = False
            lblAction23.Visible = False
            lblE_23.Visible = False
            lblElvName_23.Visible = False
        Else
            lblSTPT_23.Text = "STPT 23: N"
            lblSTPT_N_23.Visible = True
            lblSTPT_E_23.Visible = True
            lblElv_23.Visible = True
            lblAction23.Visible = True
            lblE_23.Visible = True
            lblElvName_23.Visible = True
        End If
        ' Row 24 is the last label set, so any table entries beyond the 24th have no row here and
        ' are never checked.
        If lblSTPT_N_24.Text = "00,00.000" Or lblSTPT_N_24.Text = "" Then
            lblSTPT_24.Text = "STPT 24: "
            lblSTPT_N_24.Visible = False
            lblSTPT_E_24.Visible = False
            lblElv_24.Visible = False
            lblAction24.Visible = False
            lblE_24.Visible = False
            lblElvName_24.Visible = False
        Else
            lblSTPT_24.Text = "STPT 24: N"
            lblSTPT_N_24.Visible = True
            lblSTPT_E_24.Visible = True
            lblElv_24.Visible = True
            lblAction24.Visible = True
            lblE_24.Visible = True
            lblElvName_24.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Overwrites each campaign row that has the same index as a mission row with that mission
    ''' row's fields. If the campaign table is longer, its rows past the mission table's length are
    ''' left untouched.
    ''' </summary>
    Public Sub CopySTPTMtoC()
        Dim i As Integer
        ' The bound comes from the mission table even though the writes go to the campaign table.
        ' A shorter campaign table raises IndexOutOfRangeException partway through, after the
        ' earlier rows have already been overwritten.
        For i = 0 To fclsMain.tblMissionSTPT.Length - 1
            ' CInt turns the mission Action into the campaign's numeric form, so "3" becomes 3. A
            ' blank or non-numeric value throws InvalidCastException, which leaves rows before i
            ' copied and later rows unchanged.
            fclsMain.tblCampSTPT(i).Action = CInt(fclsMain.tblMissionSTPT(i).Action)
            ' The remaining ten fields are assigned directly, without conversion.
            fclsMain.tblCampSTPT(i).Distance = fclsMain.tblMissionSTPT(i).Distance
            fclsMain.tblCampSTPT(i).FalconX = fclsMain.tblMissionSTPT(i).FalconX
            fclsMain.tblCampSTPT(i).FalconY = fclsMain.tblMissionSTPT(i).FalconY
            fclsMain.tblCampSTPT(i).FalconZ = fclsMain.tblMissionSTPT(i).FalconZ
            fclsMain.tblCampSTPT(i).North = fclsMain.tblMissionSTPT(i).North
            fclsMain.tblCampSTPT(i).East = fclsMain.tblMissionSTPT(i).East
            fclsMain.tblCampSTPT(i).HalfWayX = fclsMain.tblMissionSTPT(i).HalfWayX
            fclsMain.tblCampSTPT(i).HalfWayY = fclsMain.tblMissionSTPT(i).HalfWayY
            fclsMain.tblCampSTPT(i).Track = fclsMain.tblMissionSTPT(i).Track
            fclsMain.tblCampSTPT(i).Target = fclsMain.tblMissionSTPT(i).Target
        Next i
        ' Clears blnCallsignSaved before Check_Saved_Status runs, so that call sees the changed
        ' flag. Camp_TE is called last, after the table and the flag are both settled.
        blnCallsignSaved = False
        Check_Saved_Status()
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Works like CopySTPTMtoC in the other direction and also loops over the mission table's
    ''' length. Campaign rows beyond that length are never copied into the mission table, and a
    ''' shorter campaign table raises IndexOutOfRangeException.
    ''' </summary>
    Public Sub CopySTPTCtoM()
        Dim i As Integer
        For i = 0 To fclsMain.tblMissionSTPT.Length - 1
            ' CStr renders the campaign Action as text, so 3 becomes "3". CInt in CopySTPTMtoC
            ' turns that back into 3, so a round trip keeps whole-number actions unchanged.
            fclsMain.tblMissionSTPT(i).Action = CStr(fclsMain.tblCampSTPT(i).Action)
            fclsMain.tblMissionSTPT(i).Distance = fclsMain.tblCampSTPT(i).Distance
            fclsMain.tblMissionSTPT(i).FalconX = fclsMain.tblCampSTPT(i).FalconX
            fclsMain.tblMissionSTPT(i).FalconY = fclsMain.tblCampSTPT(i).FalconY
            fclsMain.tblMissionSTPT(i).FalconZ = fclsMain.tblCampSTPT(i).FalconZ
            fclsMain.tblMissionSTPT(i).North = fclsMain.tblCampSTPT(i).North
            fclsMain.tblMissionSTPT(i).East = fclsMain.tblCampSTPT(i).East
            fclsMain.tblMissionSTPT(i).HalfWayX = fclsMain.tblCampSTPT(i).HalfWayX
            fclsMain.tblMissionSTPT(i).HalfWayY = fclsMain.tblCampSTPT(i).HalfWayY
            fclsMain.tblMissionSTPT(i).Track = fclsMain.tblCampSTPT(i).Track
            fclsMain.tblMissionSTPT(i).Target = fclsMain.tblCampSTPT(i).Target
        Next i
        ' This direction clears blnMissionSaved, then runs the same Check_Saved_Status and Camp_TE
        ' sequence, in the same order, as CopySTPTMtoC.
        blnMissionSaved = False
        Check_Saved_Status()
        Camp_TE()
    End Sub

End Class
