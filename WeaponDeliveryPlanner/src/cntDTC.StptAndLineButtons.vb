' Handles the steerpoint and line buttons of the cntDTC user control by passing work to shared
' routines. Each of the 24 steerpoint Change buttons copies its row's label texts into the public
' strSTPT fields and then calls ChangeSTPT, so those fields hold the selected row while that call
' runs. The line buttons either set blnCamp_TE before Camp_TE, pass a fixed line number from 31 to
' 50 to ChangeLine, or hand save, load, copy, clear and area edits to other routines. After a line
' load or an accepted area edit, one of blnCallsignSaved or blnMissionSaved is set to False and
' then Check_Saved_Status is called.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Number of the steerpoint row last chosen, kept as text ("1" to "24") rather than as an
    ''' integer. Every Change click overwrites it, and it keeps its last value between clicks.
    ''' </summary>
    Public strSTPTnr As String
    ''' <summary>
    ''' North, east, elevation and action texts of the chosen row, copied as they are with no
    ''' parsing or checks. Whatever the labels show, including empty text, is what these fields hold
    ''' when ChangeSTPT runs.
    ''' </summary>
    Public strSTPT_N, strSTPT_E, strSTPT_Elv, strSTPT_Act As String

    ''' <summary>
    ''' Handler for row 1. All 24 handlers follow the same order: set the number, copy that row's
    ''' four labels, then call ChangeSTPT. The fields must be filled before the call, or they would
    ''' still hold the previous row's values. A new row would need its own button, four labels and a
    ''' handler of this shape.
    ''' </summary>
    Private Sub btnChange_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_1.Click
        strSTPTnr = "1"
        strSTPT_N = lblSTPT_N_1.Text
        strSTPT_E = lblSTPT_E_1.Text
        strSTPT_Elv = lblElv_1.Text
        strSTPT_Act = lblAction1.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_2.Click
        strSTPTnr = "2"
        strSTPT_N = lblSTPT_N_2.Text
        strSTPT_E = lblSTPT_E_2.Text
        strSTPT_Elv = lblElv_2.Text
        strSTPT_Act = lblAction2.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_3.Click
        strSTPTnr = "3"
        strSTPT_N = lblSTPT_N_3.Text
        strSTPT_E = lblSTPT_E_3.Text
        strSTPT_Elv = lblElv_3.Text
        strSTPT_Act = lblAction3.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_4.Click
        strSTPTnr = "4"
        strSTPT_N = lblSTPT_N_4.Text
        strSTPT_E = lblSTPT_E_4.Text
        strSTPT_Elv = lblElv_4.Text
        strSTPT_Act = lblAction4.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_5.Click
        strSTPTnr = "5"
        strSTPT_N = lblSTPT_N_5.Text
        strSTPT_E = lblSTPT_E_5.Text
        strSTPT_Elv = lblElv_5.Text
        strSTPT_Act = lblAction5.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_6.Click
        strSTPTnr = "6"
        strSTPT_N = lblSTPT_N_6.Text
        strSTPT_E = lblSTPT_E_6.Text
        strSTPT_Elv = lblElv_6.Text
        strSTPT_Act = lblAction6.Text
        ChangeSTPT()
    End Sub

    ''' <summary>
    ''' Example: a click here sets strSTPTnr to "7" and copies lblSTPT_N_7, lblSTPT_E_7, lblElv_7
    ''' and lblAction7, so ChangeSTPT runs with row 7's texts in the shared fields.
    ''' </summary>
    Private Sub btnChange_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_7.Click
        strSTPTnr = "7"
        strSTPT_N = lblSTPT_N_7.Text
        strSTPT_E = lblSTPT_E_7.Text
        strSTPT_Elv = lblElv_7.Text
        strSTPT_Act = lblAction7.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_8.Click
        strSTPTnr = "8"
        strSTPT_N = lblSTPT_N_8.Text
        strSTPT_E = lblSTPT_E_8.Text
        strSTPT_Elv = lblElv_8.Text
        strSTPT_Act = lblAction8.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_9.Click
        strSTPTnr = "9"
        strSTPT_N = lblSTPT_N_9.Text
        strSTPT_E = lblSTPT_E_9.Text
        strSTPT_Elv = lblElv_9.Text
        strSTPT_Act = lblAction9.Text
        ChangeSTPT()
    End Sub

    ''' <summary>
    ''' From row 10 on the number text has two characters. Because strSTPTnr stays a string, any
    ''' numeric comparison or arithmetic on it needs a conversion first.
    ''' </summary>
    Private Sub btnChange_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_10.Click
        strSTPTnr = "10"
        strSTPT_N = lblSTPT_N_10.Text
        strSTPT_E = lblSTPT_E_10.Text
        strSTPT_Elv = lblElv_10.Text
        strSTPT_Act = lblAction10.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_11.Click
        strSTPTnr = "11"
        strSTPT_N = lblSTPT_N_11.Text
        strSTPT_E = lblSTPT_E_11.Text
        strSTPT_Elv = lblElv_11.Text
        strSTPT_Act = lblAction11.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_12.Click
        strSTPTnr = "12"
        strSTPT_N = lblSTPT_N_12.Text
        strSTPT_E = lblSTPT_E_12.Text
        strSTPT_Elv = lblElv_12.Text
        strSTPT_Act = lblAction12.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_13.Click
        strSTPTnr = "13"
        strSTPT_N = lblSTPT_N_13.Text
        strSTPT_E = lblSTPT_E_13.Text
        strSTPT_Elv = lblElv_13.Text
        strSTPT_Act = lblAction13.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_14.Click
        strSTPTnr = "14"
        strSTPT_N = lblSTPT_N_14.Text
        strSTPT_E = lblSTPT_E_14.Text
        strSTPT_Elv = lblElv_14.Text
        strSTPT_Act = lblAction14.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_15.Click
        strSTPTnr = "15"
        strSTPT_N = lblSTPT_N_15.Text
        strSTPT_E = lblSTPT_E_15.Text
        strSTPT_Elv = lblElv_15.Text
        strSTPT_Act = lblAction15.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_16.Click
        strSTPTnr = "16"
        strSTPT_N = lblSTPT_N_16.Text
        strSTPT_E = lblSTPT_E_16.Text
        strSTPT_Elv = lblElv_16.Text
        strSTPT_Act = lblAction16.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_17.Click
        strSTPTnr = "17"
        strSTPT_N = lblSTPT_N_17.Text
        strSTPT_E = lblSTPT_E_17.Text
        strSTPT_Elv = lblElv_17.Text
        strSTPT_Act = lblAction17.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_18.Click
        strSTPTnr = "18"
        strSTPT_N = lblSTPT_N_18.Text
        strSTPT_E = lblSTPT_E_18.Text
        strSTPT_Elv = lblElv_18.Text
        strSTPT_Act = lblAction18.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_19.Click
        strSTPTnr = "19"
        strSTPT_N = lblSTPT_N_19.Text
        strSTPT_E = lblSTPT_E_19.Text
        strSTPT_Elv = lblElv_19.Text
        strSTPT_Act = lblAction19.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_20.Click
        strSTPTnr = "20"
        strSTPT_N = lblSTPT_N_20.Text
        strSTPT_E = lblSTPT_E_20.Text
        strSTPT_Elv = lblElv_20.Text
        strSTPT_Act = lblAction20.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_21.Click
        strSTPTnr = "21"
        strSTPT_N = lblSTPT_N_21.Text
        strSTPT_E = lblSTPT_E_21.Text
        strSTPT_Elv = lblElv_21.Text
        strSTPT_Act = lblAction21.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_22.Click
        strSTPTnr = "22"
        strSTPT_N = lblSTPT_N_22.Text
        strSTPT_E = lblSTPT_E_22.Text
        strSTPT_Elv = lblElv_22.Text
        strSTPT_Act = lblAction22.Text
        ChangeSTPT()
    End Sub

    Private Sub btnChange_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_23.Click
        strSTPTnr = "23"
        strSTPT_N = lblSTPT_N_23.Text
        strSTPT_E = lblSTPT_E_23.Text
        strSTPT_Elv = lblElv_23.Text
        strSTPT_Act = lblAction23.Text
        ChangeSTPT()
    End Sub

    ''' <summary>
    ''' Last steerpoint row with a handler, so the label sets end at lblSTPT_N_24, lblSTPT_E_24,
    ''' lblElv_24 and lblAction24.
    ''' </summary>
    Private Sub btnChange_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange_24.Click
        strSTPTnr = "24"
        strSTPT_N = lblSTPT_N_24.Text
        strSTPT_E = lblSTPT_E_24.Text
        strSTPT_Elv = lblElv_24.Text
        strSTPT_Act = lblAction24.Text
        ChangeSTPT()
    End Sub

    ''' <summary>
    ''' blnCamp_TE is set before Camp_TE is called. It stays set afterwards, and btnChangeArea_Click
    ''' uses it later to choose which saved flag to clear.
    ''' </summary>
    Private Sub btnLineCampaign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineCampaign.Click
        blnCamp_TE = True
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Same as the campaign button but with False, so the next area edit clears blnMissionSaved
    ''' instead of blnCallsignSaved.
    ''' </summary>
    Private Sub btnLineTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineTE.Click
        blnCamp_TE = False
        Camp_TE()
    End Sub

    ''' <summary>
    ''' Passes straight to ClearLines. No saved flag is cleared here and Check_Saved_Status is not
    ''' called.
    ''' </summary>
    Private Sub btnClearLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearLines.Click
        ClearLines()
    End Sub

    ''' <summary>
    ''' The two saves run in a fixed order: SaveCallsign_DTC with True first, then SaveTE_DTC with
    ''' "Both". This handler does not touch the saved flags itself.
    ''' </summary>
    Private Sub btnSaveDtcLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDtcLine.Click
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub

    ''' <summary>
    ''' Passes the text key "line", the same key the load handler below gives to Open_File.
    ''' </summary>
    Private Sub btnSave_Line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave_Line.Click
        Save_File("line")
    End Sub

    Private Sub btnLoad_Line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad_Line.Click
        Open_File("line")
        ' The flag cleared depends on btnCampaign.Enabled: when it is disabled blnCallsignSaved is
        ' cleared, and when it is enabled blnMissionSaved is cleared. btnChangeArea_Click decides
        ' by blnCamp_TE instead, so changing how the button is enabled or how the flag is set
        ' changes which state a load marks unsaved.
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        ' Called after the flag is changed so the refresh sees it. A flag is cleared every time
        ' Open_File returns, whatever it loaded.
        Check_Saved_Status()
    End Sub

    Private Sub btnChangeArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeArea.Click
        ' A new dialog is created for each click. ShowDialog blocks until the dialog closes, and
        ' its DialogResult is read afterwards.
        Dim fclsForm As New fclsChangeLine
        fclsForm.StartPosition = FormStartPosition.CenterParent
        fclsForm.ShowDialog()
        ' Only an OK result inserts the area and marks state unsaved. Any other result leaves the
        ' lines and both flags unchanged.
        If fclsForm.DialogResult = Windows.Forms.DialogResult.OK Then
            InsertArea()
            ' True, as set by btnLineCampaign_Click, clears blnCallsignSaved. False, as set by
            ' btnLineTE_Click, clears blnMissionSaved.
            If blnCamp_TE = True Then
                blnCallsignSaved = False
            Else
                blnMissionSaved = False
            End If
            ' Runs only on the OK path, after InsertArea and the flag change, so the refresh
            ' reflects both.
            Check_Saved_Status()
        End If
    End Sub

    ''' <summary>
    ''' Each button has a fixed copy direction: MtoC here, CtoM below. Neither handler changes the
    ''' saved flags or calls Check_Saved_Status.
    ''' </summary>
    Private Sub btnCopyLineMtoC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyLineMtoC.Click
        CopyLinesMtoC()
    End Sub

    Private Sub btnCopyLineCtoM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyLineCtoM.Click
        CopyLinesCtoM()
    End Sub

    Private Sub btnLineInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineInfo.Click
        Dim fclsForm As New fclsInfo
        ' Four lines of text joined with vbNewLine. The dialog only shows them, and nothing is
        ' read back after it closes.
        fclsForm.infoText = "Lines can be place anywhere you like." + vbNewLine + "They are shown in the MFD as white dotted lines." + vbNewLine + "The lines are used for many different functions, like" + vbNewLine + "Areas, Kill boxes, Tanker tracks, Save entry/exit routings, ect."
        fclsForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each line button passes its own number to ChangeLine. The numbers run from 31 to 50 rather
    ''' than starting at 1, so a new button's handler has to pass its own number explicitly.
    ''' </summary>
    Private Sub btnChangeLine31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine31.Click
        ChangeLine(31)
    End Sub

    Private Sub btnChangeLine32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine32.Click
        ChangeLine(32)
    End Sub

    Private Sub btnChangeLine33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine33.Click
        ChangeLine(33)
    End Sub

    Private Sub btnChangeLine34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine34.Click
        ChangeLine(34)
    End Sub

    Private Sub btnChangeLine35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine35.Click
        ChangeLine(35)
    End Sub

    Private Sub btnChangeLine36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine36.Click
        ChangeLine(36)
    End Sub

    Private Sub btnChangeLine37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine37.Click
        ChangeLine(37)
    End Sub

    Private Sub btnChangeLine38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine38.Click
        ChangeLine(38)
    End Sub

    Private Sub btnChangeLine39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine39.Click
        ChangeLine(39)
    End Sub

    Private Sub btnChangeLine40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine40.Click
        ChangeLine(40)
    End Sub

    Private Sub btnChangeLine41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine41.Click
        ChangeLine(41)
    End Sub

    Private Sub btnChangeLine42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine42.Click
        ChangeLine(42)
    End Sub

    Private Sub btnChangeLine43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine43.Click
        ChangeLine(43)
    End Sub

    Private Sub btnChangeLine44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine44.Click
        ChangeLine(44)
    End Sub

    Private Sub btnChangeLine45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine45.Click
        ChangeLine(45)
    End Sub

    Private Sub btnChangeLine46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine46.Click
        ChangeLine(46)
    End Sub

    Private Sub btnChangeLine47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine47.Click
        ChangeLine(47)
    End Sub

    Private Sub btnChangeLine48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine48.Click
        ChangeLine(48)
    End Sub

    Private Sub btnChangeLine49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine49.Click
        ChangeLine(49)
    End Sub

    ''' <summary>
    ''' Highest line number these handlers pass, so ChangeLine only receives values from 31 to 50
    ''' through the buttons here.
    ''' </summary>
    Private Sub btnChangeLine50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLine50.Click
        ChangeLine(50)
    End Sub

End Class
