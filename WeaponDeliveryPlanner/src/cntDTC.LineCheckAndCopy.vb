' Keeps twenty line-point rows of the control, captioned Line Point 31 to 50, in step with two
' shared line tables on fclsMain: tblCampLine and tblMissionLine. LabelVisCheckLine reads only the
' north text already shown in each row and hides or shows that row's value labels. CopyLinesMtoC
' and CopyLinesCtoM copy the first twenty entries from one table into the other. ClearLines
' empties whichever table blnCamp_TE selects. Each table change clears the unsaved flag of the
' table it wrote (blnCallsignSaved for the campaign table, blnMissionSaved for the mission table)
' before Check_Saved_Status runs, so the flag and the data change together.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'Public variables

    Friend WithEvents lblLelv_20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Twenty elevation value labels, one per row, with lblLelv_1 on row 1 (Line Point 31).
    ''' LabelVisCheckLine shows or hides each one together with the other value labels of the same
    ''' row.
    ''' </summary>
    Friend WithEvents lblLelv_19 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_18 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_17 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_16 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_15 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_14 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_13 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_12 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_11 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_10 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_9 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_8 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_7 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_6 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_5 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_4 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_3 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_2 As System.Windows.Forms.Label
    Friend WithEvents lblLelv_1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Goes row by row, checking rows 1 to 20 the same way; row k is captioned Line Point 30+k. It
    ''' only reads label text, so the labels must already hold the current coordinates before it is
    ''' called, or it will hide rows using stale text. The caption label lblL_k always stays
    ''' visible; only its text changes.
    ''' </summary>
    Private Sub LabelVisCheckLine()
        ' A row counts as empty when its north label reads either "00,00.000" or nothing. The VB
        ' Or evaluates both comparisons, which is harmless here. For example, if lblLine_N_3 is
        ' blank, lblL_3 becomes "Line Point 33:" and the five value labels of row 3 are hidden.
        If lblLine_N_1.Text = "00,00.000" Or lblLine_N_1.Text = "" Then
            lblL_1.Text = "Line Point 31:"
            lblLine_N_1.Visible = False
            lblLine_E_1.Visible = False
            lblL_Elv_1.Visible = False
            lblLe_1.Visible = False
            lblLelv_1.Visible = False

        Else
            ' The trailing " N" is added only when a coordinate is shown, so the caption reads on
            ' into the north value label beside it. An empty row gets a bare caption ending in a
            ' colon.
            lblL_1.Text = "Line Point 31: N"
            lblLine_N_1.Visible = True
            lblLine_E_1.Visible = True
            lblL_Elv_1.Visible = True
            lblLe_1.Visible = True
            lblLelv_1.Visible = True

        End If

        ' Rows 2 to 19 repeat the row 1 pattern with their own suffix number. A new label in a row
        ' must be added to both branches of that row, or it will keep whatever visibility it last
        ' had.
        If lblLine_N_2.Text = "00,00.000" Or lblLine_N_2.Text = "" Then
            lblL_2.Text = "Line Point 32:"
            lblLine_N_2.Visible = False
            lblLine_E_2.Visible = False
            lblL_Elv_2.Visible = False
            lblLe_2.Visible = False
            lblLelv_2.Visible = False

        Else
            lblL_2.Text = "Line Point 32: N"
            lblLine_N_2.Visible = True
            lblLine_E_2.Visible = True
            lblL_Elv_2.Visible = True
            lblLe_2.Visible = True
            lblLelv_2.Visible = True

        End If

        If lblLine_N_3.Text = "00,00.000" Or lblLine_N_3.Text = "" Then
            lblL_3.Text = "Line Point 33:"
            lblLine_N_3.Visible = False
            lblLine_E_3.Visible = False
            lblL_Elv_3.Visible = False
            lblLe_3.Visible = False
            lblLelv_3.Visible = False

        Else
            lblL_3.Text = "Line Point 33: N"
            lblLine_N_3.Visible = True
            lblLine_E_3.Visible = True
            lblL_Elv_3.Visible = True
            lblLe_3.Visible = True
            lblLelv_3.Visible = True

        End If

        If lblLine_N_4.Text = "00,00.000" Or lblLine_N_4.Text = "" Then
            lblL_4.Text = "Line Point 34:"
            lblLine_N_4.Visible = False
            lblLine_E_4.Visible = False
            lblL_Elv_4.Visible = False
            lblLe_4.Visible = False
            lblLelv_4.Visible = False

        Else
            lblL_4.Text = "Line Point 34: N"
            lblLine_N_4.Visible = True
            lblLine_E_4.Visible = True
            lblL_Elv_4.Visible = True
            lblLe_4.Visible = True
            lblLelv_4.Visible = True

        End If

        If lblLine_N_5.Text = "00,00.000" Or lblLine_N_5.Text = "" Then
            lblL_5.Text = "Line Point 35:"
            lblLine_N_5.Visible = False
            lblLine_E_5.Visible = False
            lblL_Elv_5.Visible = False
            lblLe_5.Visible = False
            lblLelv_5.Visible = False

        Else
            lblL_5.Text = "Line Point 35: N"
            lblLine_N_5.Visible = True
            lblLine_E_5.Visible = True
            lblL_Elv_5.Visible = True
            lblLe_5.Visible = True
            lblLelv_5.Visible = True

        End If

        If lblLine_N_6.Text = "00,00.000" Or lblLine_N_6.Text = "" Then
            lblL_6.Text = "Line Point 36:"
            lblLine_N_6.Visible = False
            lblLine_E_6.Visible = False
            lblL_Elv_6.Visible = False
            lblLe_6.Visible = False
            lblLelv_6.Visible = False

        Else
            lblL_6.Text = "Line Point 36: N"
            lblLine_N_6.Visible = True
            lblLine_E_6.Visible = True
            lblL_Elv_6.Visible = True
            lblLe_6.Visible = True
            lblLelv_6.Visible = True

        End If

        If lblLine_N_7.Text = "00,00.000" Or lblLine_N_7.Text = "" Then
            lblL_7.Text = "Line Point 37:"
            lblLine_N_7.Visible = False
            lblLine_E_7.Visible = False
            lblL_Elv_7.Visible = False
            lblLe_7.Visible = False
            lblLelv_7.Visible = False

        Else
            lblL_7.Text = "Line Point 37: N"
            lblLine_N_7.Visible = True
            lblLine_E_7.Visible = True
            lblL_Elv_7.Visible = True
            lblLe_7.Visible = True
            lblLelv_7.Visible = True

        End If

        If lblLine_N_8.Text = "00,00.000" Or lblLine_N_8.Text = "" Then
            lblL_8.Text = "Line Point 38:"
            lblLine_N_8.Visible = False
            lblLine_E_8.Visible = False
            lblL_Elv_8.Visible = False
            lblLe_8.Visible = False
            lblLelv_8.Visible = False

        Else
            lblL_8.Text = "Line Point 38: N"
            lblLine_N_8.Visible = True
            lblLine_E_8.Visible = True
            lblL_Elv_8.Visible = True
            lblLe_8.Visible = True
            lblLelv_8.Visible = True

        End If

        If lblLine_N_9.Text = "00,00.000" Or lblLine_N_9.Text = "" Then
            lblL_9.Text = "Line Point 39:"
            lblLine_N_9.Visible = False
            lblLine_E_9.Visible = False
            lblL_Elv_9.Visible = False
            lblLe_9.Visible = False
            lblLelv_9.Visible = False

        Else
            lblL_9.Text = "Line Point 39: N"
            lblLine_N_9.Visible = True
            lblLine_E_9.Visible = True
            lblL_Elv_9.Visible = True
            lblLe_9.Visible = True
            lblLelv_9.Visible = True

        End If

        If lblLine_N_10.Text = "00,00.000" Or lblLine_N_10.Text = "" Then
            lblL_10.Text = "Line Point 40:"
            lblLine_N_10.Visible = False
            lblLine_E_10.Visible = False
            lblL_Elv_10.Visible = False
            lblLe_10.Visible = False
            lblLelv_10.Visible = False

        Else
            lblL_10.Text = "Line Point 40: N"
            lblLine_N_10.Visible = True
            lblLine_E_10.Visible = True
            lblL_Elv_10.Visible = True
            lblLe_10.Visible = True
            lblLelv_10.Visible = True

        End If

        If lblLine_N_11.Text = "00,00.000" Or lblLine_N_11.Text = "" Then
            lblL_11.Text = "Line Point 41:"
            lblLine_N_11.Visible = False
            lblLine_E_11.Visible = False
            lblL_Elv_11.Visible = False
            lblLe_11.Visible = False
            lblLelv_11.Visible = False

        Else
            lblL_11.Text = "Line Point 41: N"
            lblLine_N_11.Visible = True
            lblLine_E_11.Visible = True
            lblL_Elv_11.Visible = True
            lblLe_11.Visible = True
            lblLelv_11.Visible = True

        End If

        If lblLine_N_12.Text = "00,00.000" Or lblLine_N_12.Text = "" Then
            lblL_12.Text = "Line Point 42:"
            lblLine_N_12.Visible = False
            lblLine_E_12.Visible = False
            lblL_Elv_12.Visible = False
            lblLe_12.Visible = False
            lblLelv_12.Visible = False

        Else
            lblL_12.Text = "Line Point 42: N"
            lblLine_N_12.Visible = True
            lblLine_E_12.Visible = True
            lblL_Elv_12.Visible = True
            lblLe_12.Visible = True
            lblLelv_12.Visible = True

        End If

        If lblLine_N_13.Text = "00,00.000" Or lblLine_N_13.Text = "" Then
            lblL_13.Text = "Line Point 43:"
            lblLine_N_13.Visible = False
            lblLine_E_13.Visible = False
            lblL_Elv_13.Visible = False
            lblLe_13.Visible = False
            lblLelv_13.Visible = False

        Else
            lblL_13.Text = "Line Point 43: N"
            lblLine_N_13.Visible = True
            lblLine_E_13.Visible = True
            lblL_Elv_13.Visible = True
            lblLe_13.Visible = True
            lblLelv_13.Visible = True

        End If

        If lblLine_N_14.Text = "00,00.000" Or lblLine_N_14.Text = "" Then
            lblL_14.Text = "Line Point 44:"
            lblLine_N_14.Visible = False
            lblLine_E_14.Visible = False
            lblL_Elv_14.Visible = False
            lblLe_14.Visible = False
            lblLelv_14.Visible = False

        Else
            lblL_14.Text = "Line Point 44: N"
            lblLine_N_14.Visible = True
            lblLine_E_14.Visible = True
            lblL_Elv_14.Visible = True
            lblLe_14.Visible = True
            lblLelv_14.Visible = True

        End If

        If lblLine_N_15.Text = "00,00.000" Or lblLine_N_15.Text = "" Then
            lblL_15.Text = "Line Point 45:"
            lblLine_N_15.Visible = False
            lblLine_E_15.Visible = False
            lblL_Elv_15.Visible = False
            lblLe_15.Visible = False
            lblLelv_15.Visible = False

        Else
            lblL_15.Text = "Line Point 45: N"
            lblLine_N_15.Visible = True
            lblLine_E_15.Visible = True
            lblL_Elv_15.Visible = True
            lblLe_15.Visible = True
            lblLelv_15.Visible = True

        End If

        If lblLine_N_16.Text = "00,00.000" Or lblLine_N_16.Text = "" Then
            lblL_16.Text = "Line Point 46:"
            lblLine_N_16.Visible = False
            lblLine_E_16.Visible = False
            lblL_Elv_16.Visible = False
            lblLe_16.Visible = False
            lblLelv_16.Visible = False

        Else
            lblL_16.Text = "Line Point 46: N"
            lblLine_N_16.Visible = True
            lblLine_E_16.Visible = True
            lblL_Elv_16.Visible = True
            lblLe_16.Visible = True
            lblLelv_16.Visible = True

        End If

        If lblLine_N_17.Text = "00,00.000" Or lblLine_N_17.Text = "" Then
            lblL_17.Text = "Line Point 47:"
            lblLine_N_17.Visible = False
            lblLine_E_17.Visible = False
            lblL_Elv_17.Visible = False
            lblLe_17.Visible = False
            lblLelv_17.Visible = False

        Else
            lblL_17.Text = "Line Point 47: N"
            lblLine_N_17.Visible = True
            lblLine_E_17.Visible = True
            lblL_Elv_17.Visible = True
            lblLe_17.Visible = True
            lblLelv_17.Visible = True

        End If

        If lblLine_N_18.Text = "00,00.000" Or lblLine_N_18.Text = "" Then
            lblL_18.Text = "Line Point 48:"
            lblLine_N_18.Visible = False
            lblLine_E_18.Visible = False
            lblL_Elv_18.Visible = False
            lblLe_18.Visible = False
            lblLelv_18.Visible = False

        Else
            lblL_18.Text = "Line Point 48: N"
            lblLine_N_18.Visible = True
            lblLine_E_18.Visible = True
            lblL_Elv_18.Visible = True
            lblLe_18.Visible = True
            lblLelv_18.Visible = True

        End If

        If lblLine_N_19.Text = "00,00.000" Or lblLine_N_19.Text = "" Then
            lblL_19.Text = "Line Point 49:"
            lblLine_N_19.Visible = False
            lblLine_E_19.Visible = False
            lblL_Elv_19.Visible = False
            lblLe_19.Visible = False
            lblLelv_19.Visible = False

        Else
            lblL_19.Text = "Line Point 49: N"
            lblLine_N_19.Visible = True
            lblLine_E_19.Visible = True
            lblL_Elv_19.Visible = True
            lblLe_19.Visible = True
            lblLelv_19.Visible = True

        End If

        ' Row 20 is the last row this method handles. Caption numbers run 31 to 50, so the caption
        ' number of row k is 30+k (here 30+20=50).
        If lblLine_N_20.Text = "00,00.000" Or lblLine_N_20.Text = "" Then
            lblL_20.Text = "Line Point 50:"
            lblLine_N_20.Visible = False
            lblLine_E_20.Visible = False
            lblL_Elv_20.Visible = False
            lblLe_20.Visible = False
            lblLelv_20.Visible = False

        Else
            lblL_20.Text = "Line Point 50: N"
            lblLine_N_20.Visible = True
            lblLine_E_20.Visible = True
            lblL_Elv_20.Visible = True
            lblLe_20.Visible = True
            lblLelv_20.Visible = True

        End If

    End Sub


    ''' <summary>
    ''' Overwrites the campaign line table with the mission line table for indices 0 to 19. Only the
    ''' five listed members are assigned, so any other member of a campaign entry keeps its old
    ''' value.
    ''' </summary>
    Public Sub CopyLinesMtoC()

        ' The bound is fixed at 19, not taken from the arrays. Both tables must have at least
        ' twenty entries, and entries from index 20 on are neither copied nor touched.
        For i = 0 To 19
            fclsMain.tblCampLine(i).FalconX = fclsMain.tblMissionLine(i).FalconX
            fclsMain.tblCampLine(i).FalconY = fclsMain.tblMissionLine(i).FalconY
            fclsMain.tblCampLine(i).FalconZ = fclsMain.tblMissionLine(i).FalconZ
            fclsMain.tblCampLine(i).North = fclsMain.tblMissionLine(i).North
            fclsMain.tblCampLine(i).East = fclsMain.tblMissionLine(i).East

        Next

        ' The campaign table has just changed, so its saved flag is cleared first.
        ' Check_Saved_Status then runs with the new flag value, and Camp_TE is called last.
        blnCallsignSaved = False
        Check_Saved_Status()
        Camp_TE()

    End Sub

    ''' <summary>
    ''' Mirror of CopyLinesMtoC: the same five members for indices 0 to 19, copied from the campaign
    ''' table into the mission table.
    ''' </summary>
    Public Sub CopyLinesCtoM()

        ' The same fixed bound of 19 as the other copy. Both arrays need at least twenty elements,
        ' and higher entries in the mission table are left as they were.
        For i = 0 To 19
            fclsMain.tblMissionLine(i).FalconX = fclsMain.tblCampLine(i).FalconX
            fclsMain.tblMissionLine(i).FalconY = fclsMain.tblCampLine(i).FalconY
            fclsMain.tblMissionLine(i).FalconZ = fclsMain.tblCampLine(i).FalconZ
            fclsMain.tblMissionLine(i).North = fclsMain.tblCampLine(i).North
            fclsMain.tblMissionLine(i).East = fclsMain.tblCampLine(i).East

        Next

        ' Here the mission table is the one written, so blnMissionSaved is cleared instead of
        ' blnCallsignSaved. The order of the calls that follow matches CopyLinesMtoC.
        blnMissionSaved = False
        Check_Saved_Status()
        Camp_TE()

    End Sub

    ''' <summary>
    ''' Resets every entry of one line table, chosen by blnCamp_TE. FalconX, FalconY and FalconZ
    ''' become 0 and North and East become empty strings. Then it refreshes the saved state and the
    ''' displayed lines.
    ''' </summary>
    Public Sub ClearLines()

        ' When blnCamp_TE is True the campaign table is cleared; otherwise the mission table is.
        ' The other table is left unchanged in both cases.
        If blnCamp_TE = True Then
            ' Unlike the copy methods, this loop runs to Length - 1, so it clears every entry
            ' whatever the array size. An empty array simply skips the loop.
            For lnCamp = 0 To fclsMain.tblCampLine.Length - 1
                fclsMain.tblCampLine(lnCamp).FalconX = 0.0F
                fclsMain.tblCampLine(lnCamp).FalconY = 0.0F
                fclsMain.tblCampLine(lnCamp).FalconZ = 0.0F
                fclsMain.tblCampLine(lnCamp).North = ""
                fclsMain.tblCampLine(lnCamp).East = ""

            Next
            ' Clearing the campaign table marks it unsaved, the same flag CopyLinesMtoC clears.
            blnCallsignSaved = False

        Else
            ' Mission branch: the same reset values applied to every entry of tblMissionLine.
            For lnMis = 0 To fclsMain.tblMissionLine.Length - 1
                fclsMain.tblMissionLine(lnMis).FalconX = 0.0F
                fclsMain.tblMissionLine(lnMis).FalconY = 0.0F
                fclsMain.tblMissionLine(lnMis).FalconZ = 0.0F
                fclsMain.tblMissionLine(lnMis).North = ""
                fclsMain.tblMissionLine(lnMis).East = ""

            Next
            ' Clearing the mission table marks it unsaved, the same flag CopyLinesCtoM clears.
            blnMissionSaved = False

        End If

        ' Both branches reach this point, so the saved status is always rechecked after the flag
        ' above is set. FillLabelsLines and FillLines then run in that order to redraw the cleared
        ' table.
        Check_Saved_Status()
        FillLabelsLines()
        FillLines()

    End Sub

End Class
