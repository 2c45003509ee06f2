' Turns clicks, double-clicks and hovers on the data card control into calls on the main form
' (fclsMain) and its sibling controls cntDTC and cntPerformance. Choosing another flight rebuilds
' the card in a fixed order, then refreshes area, radars, weather, map and the saved-state flags.
' Several handlers come in pairs: one shows an editor (combo box or numeric box) with its confirm
' button, and the other copies the choice into the matching control on cntDTC or cntPerformance
' and hides the editor again. Airport name labels open a modal airport dialog and, on OK, pass the
' chosen airport's ID to the departure, arrival or alternate setup, with blnAskForPPT raised only
' around that call. Hover handlers share one info box, grpBvrInfo, and size and place it to fit
' each text.
Imports DorveTo
Imports System.Windows
Imports WeaponDeliveryPlanner.clsMILDial
Imports WDP.clsDatabase
Imports WDP.clsAcmi
Imports WDP.clsWeather
Imports WDP


Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl


#Region "Events - Clicks - Selections"

    ''' <summary>
    ''' Lets the user choose another flight through fclsSelection. It stops with a warning when no
    ''' mission is loaded, and when blnFalconFound is False it switches to the first tab of tabDTC
    ''' instead. Area, radars, weather, backup check and map are refreshed after the dialog closes,
    ''' whether it returned OK or was cancelled. Only on OK are the card sections refilled and the
    ''' saved flags set.
    ''' </summary>
    Private Sub btnSelDiffFlight_Click(sender As Object, e As System.EventArgs) Handles btnSelDiffFlight.Click

        If fclsMain.blnMissionLoaded = False Then
            MessageBox.Show("First load a mission.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If fclsMain.blnFalconFound = True Then

            'CHANGE FORM TITLE
            fclsMain.TITLE = "Weapon Delivery Planner. " & fclsMain.WdpVersion & " created by Lorvalia... File: " & fclsMain.TeFile
            fclsMain.Text = fclsMain.TITLE
            fclsMain.Refresh()

            'OPEN SELECTION FORM
            Dim frm As fclsSelection = New fclsSelection
            Dim rst As DialogResult
            ' rst is kept because it is tested again further down, after the weather and map
            ' steps.
            rst = frm.ShowDialog()

            If rst = Windows.Forms.DialogResult.OK Then
                ' The form is disposed in both branches, because closing a form shown with
                ' ShowDialog does not dispose it.
                frm.Dispose()
                Me.Refresh()
                ' The order matters here: the new flight is selected before any section is filled.
                ' Departure, arrival and alternate setup also run before FillAptLabels,
                ' FillFlightplan and FillMissionBriefing.
                SelectNewFlight(True)
                FillDataCard()
                FillCommCardPackages()
                FillCommCard()
                FillBullseye()
                DepAirport()
                ArrAirport()
                AltnAirport()
                FillAptLabels()
                FillFlightplan()
                FillMissionBriefing()
            Else
                frm.Dispose()
            End If

            'GET NEW WEATHER AND AREA FROM ACMI FILE
            fclsMain.FillArea()
            fclsMain.ReadSearchRadars()

            ' Weather is read again only when blnVersion is True. Otherwise blnWth keeps its
            ' earlier value, and that value still decides below whether the Atis text and weather
            ' list are built or cleared.
            If blnVersion = True Then
                blnWth = fclsMain.ReadWeather(fclsMain.WeatherFile)
            End If


            If blnWth = True Then
                CreateAtis()
                CreateWeatherList()
            Else
                ' Both Atis strings are emptied before FillAtisLabel runs.
                Atis1 = ""
                Atis2 = ""
                FillAtisLabel()
            End If

            CheckForBackUpDatacard()

            FillMap()

            ' A cancelled dialog leaves blnCallsignSaved and blnMissionSaved as they were, but
            ' Check_Saved_Status runs in both cases.
            If rst = Windows.Forms.DialogResult.OK Then
                fclsMain.cntDTC.blnCallsignSaved = True
                fclsMain.cntDTC.blnMissionSaved = True
            End If
            fclsMain.cntDTC.Check_Saved_Status()

        Else

            MessageBox.Show("No Falcon install found by WDP, show WDP where Falcon is installed", "Caution")
            ' PerformClick switches views the same way a user click on the toolbar button would.
            ' Index 0 then selects the first tab of tabDTC.
            fclsMain.tsbDTC.PerformClick()
            fclsMain.cntDTC.tabDTC.SelectedIndex = 0

        End If

    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As System.EventArgs) Handles btnPrintPreview.Click
        fclsMain.PrintPreview()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.Click
        fclsMain.PrintDialog()
    End Sub

    ''' <summary>
    ''' Opens fclsAptSchedule with the mission name, the selected package name and the text of
    ''' lblCallsign1, and needs a loaded mission first. The form is disposed once its modal dialog
    ''' closes.
    ''' </summary>
    Private Sub btnAirportSchedule_Click(sender As Object, e As System.EventArgs) Handles btnAirportSchedule.Click

        If fclsMain.blnMissionLoaded = False Then
            MessageBox.Show("First load a mission, than you can use this function.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim frm As New fclsAptSchedule
        frm.MissionName = strMission
        frm.Package = fclsMain.SelPackageName
        frm.Callsign = lblCallsign1.Text
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Each runway confirm handler applies the choice through its Set...Apt routine, hides the
    ''' runway selector, and then puts focus back on the matching runway label.
    ''' </summary>
    Private Sub btnDepRWY_Click(sender As Object, e As System.EventArgs)
        SetDepApt()
        HideRwySel()
        lblDepRWY.Select()
    End Sub

    Private Sub btnArrRWY_Click(sender As Object, e As System.EventArgs)
        SetArrApt()
        HideRwySel()
        lblArrRWY.Focus()
    End Sub

    Private Sub btnAltnRWY_Click(sender As Object, e As System.EventArgs)
        SetAltnApt()
        HideRwySel()
        lblAltnRWY.Focus()
    End Sub

    ''' <summary>
    ''' Commits the takeoff pitch and power edits to cntPerformance and then calls ProgramFlow.
    ''' numPitch.Value is a Decimal, and assigning it to an Integer rounds half to even, so 7.5
    ''' becomes 8 and 8.5 becomes 8. cboPitch is then matched by the text of that integer. Power is
    ''' copied by index, so cboAB and cboPower must list their items in the same order.
    ''' </summary>
    Private Sub btnToSpecSel_Click(sender As System.Object, e As System.EventArgs) Handles btnToSpecSel.Click

        numPitch.Visible = False
        cboAB.Visible = False
        btnToSpecSel.Visible = False

        Dim intPitch As Integer = numPitch.Value
        fclsMain.cntPerformance.cboPitch.SelectedItem = intPitch.ToString
        fclsMain.cntPerformance.cboPower.SelectedIndex = cboAB.SelectedIndex
        fclsMain.cntPerformance.ProgramFlow()

    End Sub

    ''' <summary>
    ''' Each of the four profile buttons stores its own keyword ("PopUp", "HADB", "TOSS" or "None")
    ''' in cntDTC.strProfile before calling Profiles. It then hides all four choice buttons and
    ''' redraws the map.
    ''' </summary>
    Private Sub btnPopUp_Click(sender As System.Object, e As System.EventArgs) Handles btnPopUp.Click
        fclsMain.cntDTC.strProfile = "PopUp"
        fclsMain.cntDTC.Profiles()
        btnPopUp.Visible = False
        btnHADB.Visible = False
        btnTOSS.Visible = False
        btnNone.Visible = False

        FillMap()
    End Sub

    Private Sub btnHADB_Click(sender As System.Object, e As System.EventArgs) Handles btnHADB.Click
        fclsMain.cntDTC.strProfile = "HADB"
        fclsMain.cntDTC.Profiles()
        btnPopUp.Visible = False
        btnHADB.Visible = False
        btnTOSS.Visible = False
        btnNone.Visible = False

        FillMap()
    End Sub

    Private Sub btnTOSS_Click(sender As System.Object, e As System.EventArgs) Handles btnTOSS.Click
        fclsMain.cntDTC.strProfile = "TOSS"
        fclsMain.cntDTC.Profiles()
        btnPopUp.Visible = False
        btnHADB.Visible = False
        btnTOSS.Visible = False
        btnNone.Visible = False

        FillMap()
    End Sub

    Private Sub btnNone_Click(sender As System.Object, e As System.EventArgs) Handles btnNone.Click
        fclsMain.cntDTC.strProfile = "None"
        fclsMain.cntDTC.Profiles()
        btnPopUp.Visible = False
        btnHADB.Visible = False
        btnTOSS.Visible = False
        btnNone.Visible = False

        FillMap()
    End Sub

    ''' <summary>
    ''' The sub-mode, fuze and SGL/PAIR confirm buttons copy the selected index into the matching
    ''' combo on cntDTC, so each pair of lists must share the same item order. The shown text gets a
    ''' leading space, so item "CCRP" appears as " CCRP".
    ''' </summary>
    Private Sub btnMode1_Click(sender As Object, e As EventArgs) Handles btnSubMode1.Click
        fclsMain.cntDTC.cboP1_SubMode.SelectedIndex = cboSubMode1.SelectedIndex
        strMode = " " & cboSubMode1.SelectedItem
        txtWpn_SubMode1.Text = strMode
        cboSubMode1.Visible = False
        btnSubMode1.Visible = False
    End Sub

    Private Sub btnFuse1_Click(sender As Object, e As EventArgs) Handles btnFuse1.Click
        fclsMain.cntDTC.cboP1_Fuze.SelectedIndex = cboFuze1.SelectedIndex
        strFuse1 = " " & cboFuze1.SelectedItem
        txtWpn_Fuse1.Text = strFuse1
        cboFuze1.Visible = False
        btnFuse1.Visible = False
    End Sub

    Private Sub btnSGL_PAIR1_Click(sender As Object, e As EventArgs) Handles btnSGL_PAIR1.Click
        fclsMain.cntDTC.cboP1_SGL_PAIR.SelectedIndex = cboSGL_PAIR1.SelectedIndex
        strSglPair1 = " " & cboSGL_PAIR1.SelectedItem
        txtWpn_SGLPAIR1.Text = strSglPair1
        cboSGL_PAIR1.Visible = False
        btnSGL_PAIR1.Visible = False
    End Sub

    ''' <summary>
    ''' strMode is shared with btnMode1_Click, so it holds whichever weapon's sub-mode was confirmed
    ''' last. Fuze and SGL/PAIR keep separate fields for each weapon.
    ''' </summary>
    Private Sub btnMode2_Click(sender As Object, e As EventArgs) Handles btnSubMode2.Click
        fclsMain.cntDTC.cboP2_SubMode.SelectedIndex = cboSubMode2.SelectedIndex
        strMode = " " & cboSubMode2.SelectedItem
        txtWpn_SubMode2.Text = strMode
        cboSubMode2.Visible = False
        btnSubMode2.Visible = False
    End Sub

    Private Sub btnFuse2_Click(sender As Object, e As EventArgs) Handles btnFuse2.Click
        fclsMain.cntDTC.cboP2_Fuze.SelectedIndex = cboFuze2.SelectedIndex
        strFuse2 = " " & cboFuze2.SelectedItem
        txtWpn_Fuse2.Text = strFuse2
        cboFuze2.Visible = False
        btnFuse2.Visible = False
    End Sub

    Private Sub btnSGL_PAIR2_Click(sender As Object, e As EventArgs) Handles btnSGL_PAIR2.Click
        fclsMain.cntDTC.cboP2_SGL_PAIR.SelectedIndex = cboSGL_PAIR2.SelectedIndex
        strSglPair2 = " " & cboSGL_PAIR2.SelectedItem
        txtWpn_SGLPAIR2.Text = strSglPair2
        cboSGL_PAIR2.Visible = False
        btnSGL_PAIR2.Visible = False
    End Sub

    ''' <summary>
    ''' Toggles the tanker 1 picker and closes the tanker 2 picker first, so at most one of them is
    ''' open. An empty list gets "No Tanker" as its only item. A FirstTanker value of -1 selects
    ''' index 0. Any other value selects the tblTankerTrack entry with that index by name, but only
    ''' when TankerNR is above 0. A second click on the button closes the picker without committing
    ''' anything.
    ''' </summary>
    Private Sub btnSetTanker1_Click(sender As Object, e As EventArgs) Handles btnSetTanker1.Click
        cboTanker2.Visible = False
        btnTanker2.Visible = False

        If cboTanker1.Items.Count = 0 Then
            cboTanker1.Items.Add("No Tanker")
            cboTanker1.SelectedIndex = 0
        End If

        If FirstTanker = -1 Then
            cboTanker1.SelectedIndex = 0
        Else
            If fclsMain.TankerNR > 0 Then
                cboTanker1.SelectedItem = fclsMain.tblTankerTrack(FirstTanker).Name
            End If
        End If

        If cboTanker1.Visible = True Then
            cboTanker1.Visible = False
            btnTanker1.Visible = False
        Else
            cboTanker1.Visible = True
            btnTanker1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' TankerNmbr turns the selected item back into a number. That number is what
    ''' btnSetTanker1_Click later compares with -1 and uses as an index into tblTankerTrack.
    ''' TankerText runs only after FirstTanker is updated.
    ''' </summary>
    Private Sub btnTanker1_Click(sender As Object, e As EventArgs) Handles btnTanker1.Click
        FirstTanker = TankerNmbr(cboTanker1.SelectedItem)
        cboTanker1.Visible = False
        btnTanker1.Visible = False
        TankerText()
    End Sub

    ''' <summary>
    ''' Same toggle as for tanker 1, using SecondTanker. This handler does not set SelectedIndex
    ''' right after adding "No Tanker"; it relies on the -1 branch below to select it.
    ''' </summary>
    Private Sub btnSetTanker2_Click(sender As Object, e As EventArgs) Handles btnSetTanker2.Click
        cboTanker1.Visible = False
        btnTanker1.Visible = False

        If cboTanker2.Items.Count = 0 Then
            cboTanker2.Items.Add("No Tanker")
        End If

        If SecondTanker = -1 Then
            cboTanker2.SelectedIndex = 0
        Else
            If fclsMain.TankerNR > 0 Then
                cboTanker2.SelectedItem = fclsMain.tblTankerTrack(SecondTanker).Name
            End If
        End If

        If cboTanker2.Visible = True Then
            cboTanker2.Visible = False
            btnTanker2.Visible = False
        Else
            cboTanker2.Visible = True
            btnTanker2.Visible = True
        End If
    End Sub

    Private Sub btnTanker2_Click(sender As Object, e As EventArgs) Handles btnTanker2.Click
        SecondTanker = TankerNmbr(cboTanker2.SelectedItem)
        cboTanker2.Visible = False
        btnTanker2.Visible = False
        TankerText()
    End Sub

    ''' <summary>
    ''' Stores the ID of the departure name currently shown in fclsMain.intSelApt, then opens the
    ''' default instance of fclsSelAPT and reads its DialogResult afterwards. On OK, the name in
    ''' AptName is looked up again, and the ID goes to cntDTC.Departure, cntDTC.Database and
    ''' cntPerformance.Database, with "0" as the second argument. blnAskForPPT is True only during
    ''' those calls and is reset even after a cancel.
    ''' </summary>
    Private Sub lblDepName_Click(sender As System.Object, e As System.EventArgs) Handles lblDepName.Click
        fclsMain.intSelApt = fclsMain.GetAirportID(lblDepName.Text, fclsMain.ThrDatabaseName)
        fclsSelAPT.ShowDialog()

        If fclsSelAPT.DialogResult = Windows.Forms.DialogResult.OK Then
            fclsMain.cntDTC.blnAskForPPT = True
            Dim aptID As Integer = fclsMain.GetAirportID(AptName, fclsMain.ThrDatabaseName)
            fclsMain.cntDTC.Departure(aptID, CStr(0))
            fclsMain.cntDTC.Database(aptID)
            fclsMain.cntPerformance.Database(aptID, CStr(0))
        End If

        fclsMain.cntDTC.blnAskForPPT = False

    End Sub

    ''' <summary>
    ''' Follows the departure pattern but calls cntDTC.Arrival and then this control's FillArrRWY
    ''' instead of the two Database calls.
    ''' </summary>
    Private Sub lblArrName_Click(sender As System.Object, e As System.EventArgs) Handles lblArrName.Click
        fclsMain.intSelApt = fclsMain.GetAirportID(lblArrName.Text, fclsMain.ThrDatabaseName)
        fclsSelAPT.ShowDialog()

        If fclsSelAPT.DialogResult = Windows.Forms.DialogResult.OK Then

            fclsMain.cntDTC.blnAskForPPT = True
            Dim aptID As Integer = fclsMain.GetAirportID(AptName, fclsMain.ThrDatabaseName)
            fclsMain.cntDTC.Arrival(aptID, CStr(0))
            FillArrRWY(aptID, CStr(0))
        End If

        fclsMain.cntDTC.blnAskForPPT = False

    End Sub

    ''' <summary>
    ''' Follows the arrival pattern, using cntDTC.Alternate and FillAltnRWY.
    ''' </summary>
    Private Sub lblAltnName_Click(sender As System.Object, e As System.EventArgs) Handles lblAltnName.Click
        fclsMain.intSelApt = fclsMain.GetAirportID(lblAltnName.Text, fclsMain.ThrDatabaseName)
        fclsSelAPT.ShowDialog()

        If fclsSelAPT.DialogResult = Windows.Forms.DialogResult.OK Then
            fclsMain.cntDTC.blnAskForPPT = True
            Dim aptID As Integer = fclsMain.GetAirportID(AptName, fclsMain.ThrDatabaseName)
            fclsMain.cntDTC.Alternate(aptID, CStr(0))
            FillAltnRWY(aptID, CStr(0))
        End If

        fclsMain.cntDTC.blnAskForPPT = False

    End Sub

    ''' <summary>
    ''' The runway labels open their selectors through DepRWY, ArrRWY and AltnRWY, and the matching
    ''' runway buttons commit and close them.
    ''' </summary>
    Private Sub lblDepRWY_Click(sender As System.Object, e As System.EventArgs) Handles lblDepRWY.Click
        DepRWY()
    End Sub

    Private Sub lblArrRWY_Click(sender As System.Object, e As System.EventArgs) Handles lblArrRWY.Click
        ArrRWY()
    End Sub

    Private Sub lblAltnRWY_Click(sender As System.Object, e As System.EventArgs) Handles lblAltnRWY.Click
        AltnRWY()
    End Sub

    ''' <summary>
    ''' The lead, wing 1, element and wing 4 labels all call the same Names routine.
    ''' </summary>
    Private Sub lblLead_Click(sender As System.Object, e As System.EventArgs) Handles lblLead.Click
        Names()
    End Sub

    Private Sub lblWing1_Click(sender As System.Object, e As System.EventArgs) Handles lblWing1.Click
        Names()
    End Sub

    Private Sub lblElement_Click(sender As System.Object, e As System.EventArgs) Handles lblElement.Click
        Names()
    End Sub

    Private Sub lblWing4_Click(sender As System.Object, e As System.EventArgs) Handles lblWing4.Click
        Names()
    End Sub

    ''' <summary>
    ''' Clicking the formation label calls SetSwingFltpln.
    ''' </summary>
    Private Sub lblFormation_Click(sender As System.Object, e As System.EventArgs) Handles lblFormation.Click
        SetSwingFltpln()
    End Sub

    ''' <summary>
    ''' A double-click on action label N calls ShowTarget(N - 1), so lblAction1 maps to 0 and
    ''' lblAction24 maps to 23. An empty label is ignored. Any new action label must follow the same
    ''' offset.
    ''' </summary>
    Private Sub lblAction1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction1.DoubleClick
        If lblAction1.Text <> "" Then
            ShowTarget(0)
        End If
    End Sub

    Private Sub lblAction2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction2.DoubleClick
        If lblAction2.Text <> "" Then
            ShowTarget(1)
        End If
    End Sub

    Private Sub lblAction3_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction3.DoubleClick
        If lblAction3.Text <> "" Then
            ShowTarget(2)
        End If
    End Sub

    Private Sub lblAction4_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction4.DoubleClick
        If lblAction4.Text <> "" Then
            ShowTarget(3)
        End If
    End Sub

    Private Sub lblAction5_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction5.DoubleClick
        If lblAction5.Text <> "" Then
            ShowTarget(4)
        End If
    End Sub

    Private Sub lblAction6_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction6.DoubleClick
        If lblAction6.Text <> "" Then
            ShowTarget(5)
        End If
    End Sub

    Private Sub lblAction7_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction7.DoubleClick
        If lblAction7.Text <> "" Then
            ShowTarget(6)
        End If
    End Sub

    Private Sub lblAction8_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction8.DoubleClick
        If lblAction8.Text <> "" Then
            ShowTarget(7)
        End If
    End Sub

    Private Sub lblAction9_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction9.DoubleClick
        If lblAction9.Text <> "" Then
            ShowTarget(8)
        End If
    End Sub

    Private Sub lblAction10_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction10.DoubleClick
        If lblAction10.Text <> "" Then
            ShowTarget(9)
        End If
    End Sub

    Private Sub lblAction11_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction11.DoubleClick
        If lblAction11.Text <> "" Then
            ShowTarget(10)
        End If
    End Sub

    Private Sub lblAction12_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction12.DoubleClick
        If lblAction12.Text <> "" Then
            ShowTarget(11)
        End If
    End Sub

    Private Sub lblAction13_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction13.DoubleClick
        If lblAction13.Text <> "" Then
            ShowTarget(12)
        End If
    End Sub

    Private Sub lblAction14_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction14.DoubleClick
        If lblAction14.Text <> "" Then
            ShowTarget(13)
        End If
    End Sub

    Private Sub lblAction15_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction15.DoubleClick
        If lblAction15.Text <> "" Then
            ShowTarget(14)
        End If
    End Sub

    Private Sub lblAction16_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction16.DoubleClick
        If lblAction16.Text <> "" Then
            ShowTarget(15)
        End If
    End Sub

    Private Sub lblAction17_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction17.DoubleClick
        If lblAction17.Text <> "" Then
            ShowTarget(16)
        End If
    End Sub

    Private Sub lblAction18_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction18.DoubleClick
        If lblAction18.Text <> "" Then
            ShowTarget(17)
        End If
    End Sub

    Private Sub lblAction19_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction19.DoubleClick
        If lblAction19.Text <> "" Then
            ShowTarget(18)
        End If
    End Sub

    Private Sub lblAction20_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction20.DoubleClick
        If lblAction20.Text <> "" Then
            ShowTarget(19)
        End If
    End Sub
    
    Private Sub lblAction21_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction21.DoubleClick
        If lblAction21.Text <> "" Then
            ShowTarget(20)
        End If
    End Sub

    Private Sub lblAction22_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction22.DoubleClick
        If lblAction22.Text <> "" Then
            ShowTarget(21)
        End If
    End Sub

    Private Sub lblAction23_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction23.DoubleClick
        If lblAction23.Text <> "" Then
            ShowTarget(22)
        End If
    End Sub

    Private Sub lblAction24_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblAction24.DoubleClick
        If lblAction24.Text <> "" Then
            ShowTarget(23)
        End If
    End Sub

    ''' <summary>
    ''' Opens the takeoff pitch and power editor loaded with cntPerformance's current choices. The
    ''' selected pitch item is converted implicitly to the Decimal that numPitch.Value needs, so it
    ''' must be numeric text inside numPitch's range. btnToSpecSel_Click writes the values back.
    ''' </summary>
    Private Sub lblTOSpec_Click(sender As System.Object, e As System.EventArgs) Handles lblTOSpec.Click
        numPitch.Value = fclsMain.cntPerformance.cboPitch.SelectedItem
        cboAB.SelectedItem = fclsMain.cntPerformance.cboPower.SelectedItem

        numPitch.Visible = True
        cboAB.Visible = True
        btnToSpecSel.Visible = True
    End Sub

    ''' <summary>
    ''' Each info hover puts the same grpBvrInfo box at a fixed point. The point depends on whether
    ''' fclsMain.Screen equals "1280x960". The box is 448 wide, and its height is set to fit the
    ''' text. The label is kept 5 narrower and 23 shorter than the box, so a height of 50 gives a
    ''' label 27 high.
    ''' </summary>
    Private Sub lblClassTT_MouseHover(sender As Object, e As EventArgs) Handles lblClassTT.MouseHover
        lblBvrInfo.Text = "Threat class with deviation in nm / 10.000' compared to base alt (25.000')." & vbNewLine & "Example: Mig23 (+/-3)"

        If fclsMain.Screen = "1280x960" Then
            grpBvrInfo.Location = New Point(448, 370)
        Else
            grpBvrInfo.Location = New Point(810, 540)
        End If

        grpBvrInfo.Width = 448
        grpBvrInfo.Height = 50

        lblBvrInfo.Width = grpBvrInfo.Width - 5
        lblBvrInfo.Height = grpBvrInfo.Height - 23
        grpBvrInfo.BringToFront()
        grpBvrInfo.Visible = True

    End Sub

    ''' <summary>
    ''' The top edge moves up by exactly as much as the box grows. For 1280x960, 310 + 110 = 420,
    ''' the same as 370 + 50, and for other screens, 480 + 110 = 590 = 540 + 50. This keeps the
    ''' bottom edge of every hover box at one line.
    ''' </summary>
    Private Sub lblMtrTT_MouseHover(sender As Object, e As EventArgs) Handles lblMtrTT.MouseHover
        lblBvrInfo.Text = "MTR - Minimum Targeting Range (nm)." & vbNewLine & "The range that the element lead needs to target or share a group to ensure group elimination " & _
            vbNewLine & "or support planned intercept flow in cases where the wingman has targeted first. " & _
            vbNewLine & "MTR is also where flight members may auto target any unassigned group in their AOR coverage in accordance with the targeting plan."

        If fclsMain.Screen = "1280x960" Then
            grpBvrInfo.Location = New Point(448, 310)
        Else
            grpBvrInfo.Location = New Point(810, 480)
        End If

        grpBvrInfo.Width = 448
        grpBvrInfo.Height = 110

        lblBvrInfo.Width = grpBvrInfo.Width - 5
        lblBvrInfo.Height = grpBvrInfo.Height - 23
        grpBvrInfo.BringToFront()
        grpBvrInfo.Visible = True
    End Sub

    ''' <summary>
    ''' The height is 140 and the top is 280 or 450, so the bottom edge again lands at 420 or 590.
    ''' </summary>
    Private Sub lblFrTT_MouseHover(sender As Object, e As EventArgs) Handles lblFrTT.MouseHover
        lblBvrInfo.Text = "FR - Factor Range (nm)." & vbNewLine & "During merge tactics, the minimum acceptable distance between the group being merged with and the next nearest group." & vbNewLine & _
            "Groups outside of this range are unlikely to affect the merge with the targeted group." & vbNewLine & "FR should allow engaging and killing the targeted group, egressing tail aspect to the second group," & _
            "and remaining outside that group’s maximum stern WEZ." & vbNewLine & "FR is driven by threat weapons capability, fighter weapons capability, closure, and proficiency."

        If fclsMain.Screen = "1280x960" Then
            grpBvrInfo.Location = New Point(448, 280)
        Else
            grpBvrInfo.Location = New Point(810, 450)
        End If

        grpBvrInfo.Width = 448
        grpBvrInfo.Height = 140

        lblBvrInfo.Width = grpBvrInfo.Width - 5
        lblBvrInfo.Height = grpBvrInfo.Height - 23
        grpBvrInfo.BringToFront()
        grpBvrInfo.Visible = True
    End Sub

    ''' <summary>
    ''' The height is 70 and the top is 350 or 520. Any change to this height must move the top by
    ''' the same amount to keep the bottom edge at 420 or 590.
    ''' </summary>
    Private Sub lblMarTT_MouseHover(sender As Object, e As EventArgs) Handles lblMarTT.MouseHover
        lblBvrInfo.Text = "MAR - Minimum Abort Range (nm)." & vbNewLine & "The range at which an aircraft can execute an MDS-specific standard abort maneuver," & vbNewLine & _
            "kinematically defeat any missiles and momentarily remain outside an adversary's WEZ."

        If fclsMain.Screen = "1280x960" Then
            grpBvrInfo.Location = New Point(448, 350)
        Else
            grpBvrInfo.Location = New Point(810, 520)
        End If

        grpBvrInfo.Width = 448
        grpBvrInfo.Height = 70

        lblBvrInfo.Width = grpBvrInfo.Width - 5
        lblBvrInfo.Height = grpBvrInfo.Height - 23
        grpBvrInfo.BringToFront()
        grpBvrInfo.Visible = True
    End Sub

    ''' <summary>
    ''' This is the tallest box at 150, which gives a label 127 high. Its top is 270 or 440, so the
    ''' bottom edge again matches the other hover boxes.
    ''' </summary>
    Private Sub lblDrTT_MouseHover(sender As Object, e As EventArgs) Handles lblDrTT.MouseHover
        lblBvrInfo.Text = "DR - Decision Range (nm)." & vbNewLine & "The minimum range at which a fighter can execute the briefed notch maneuver," & vbNewLine _
            & "remain there for a pre-briefed period of time in an attempt to defeat spikes, and then execute an abort maneuver." _
            & vbNewLine & "This maneuver will kinematically defeat any missiles shot at the fighter andmomentarily keep the fighter " _
            & "outside the threat's maximum stern weapons employment zone (WEZ) once the abort maneuver is completed." _
            & vbNewLine & "This definition does not address an adversary’s capability to eventually enter a stern WEZ by continuing to run down the fighter."

        If fclsMain.Screen = "1280x960" Then
            grpBvrInfo.Location = New Point(448, 270)
        Else
            grpBvrInfo.Location = New Point(810, 440)
        End If

        
        grpBvrInfo.Width = 448
        grpBvrInfo.Height = 150

        lblBvrInfo.Width = grpBvrInfo.Width - 5
        lblBvrInfo.Height = grpBvrInfo.Height - 23
        grpBvrInfo.BringToFront()
        grpBvrInfo.Visible = True
    End Sub
    
#End Region

End Class
