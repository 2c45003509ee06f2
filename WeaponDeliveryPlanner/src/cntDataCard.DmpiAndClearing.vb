' Handles the data card's laser-code boxes, the double-click that picks a primary or secondary
' target's DMPI, and resetting every section of the card. The two Leave handlers force a typed
' laser code into 1111..2888. The two double-click handlers take the target either from the
' flight's strike steerpoint or from a target-selection dialog. Only the steerpoint route lets the
' user pick a building, writes it back to the waypoint and moves the target steerpoints to it.
' ClearDatacard calls the eight Clear methods below in a fixed order, then blanks the map and
' mission briefing and repaints; ClearBriefingLabels also resets the DTC control's profile.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports MILDial.Dial_Control

Partial Public Class cntDataCard
	Inherits System.Windows.Forms.UserControl

	Private Sub txtLaserLST2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLaserLST2.Leave
		' Any typed value outside 1..9999, or any non-numeric text, falls back to 1688. Since 1688
		' lies between 1111 and 2888, neither clamp below fires, so the text box is rewritten with
		' 1688 where the fallback is chosen.
		Dim TempCode As Short

        If IsNumeric(txtLaserLST2.Text) Then
            If CDbl(txtLaserLST2.Text) > 0 And CDbl(txtLaserLST2.Text) <= 9999 Then
                ' CShort rounds fractional text, so "1110.6" passes the range test and becomes
                ' 1111, which then clears the minimum check.
                TempCode = CShort(txtLaserLST2.Text)
            Else
                TempCode = 1688
                txtLaserLST2.Text = CStr(TempCode)
            End If
        Else
            TempCode = 1688
            txtLaserLST2.Text = CStr(TempCode)
        End If

		'Set Minimum Code
		If TempCode < 1111 Then
			MessageBox.Show("Laser LST Code minimum: 1111", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			TempCode = 1111
			txtLaserLST2.Text = CStr(TempCode)
		End If

		'Set Maximum Code
		If TempCode > 2888 Then
			MessageBox.Show("Laser LST Code maximum: 2888", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			TempCode = 2888
			txtLaserLST2.Text = CStr(TempCode)
		End If
	End Sub

	''' <summary>
	''' Applies the same rules as the LST box to the TGP code, differing only in the message text:
	''' non-numeric text, zero, negatives or values above 9999 become 1688 with no message, and
	''' 1..1110 or 2889..9999 are clamped with a warning.
	''' </summary>
	Private Sub txtLaserCode2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLaserCode2.Leave
		Dim TempCode As Short

        ' Worked cases: "abc" and "12000" both become 1688 silently, "800" warns and becomes 1111,
        ' "2900" warns and becomes 2888.
        If IsNumeric(txtLaserCode2.Text) Then
            If CDbl(txtLaserCode2.Text) > 0 And CDbl(txtLaserCode2.Text) <= 9999 Then
                TempCode = CShort(txtLaserCode2.Text)
            Else
                TempCode = 1688
                txtLaserCode2.Text = CStr(TempCode)
            End If
        Else
            TempCode = 1688
            txtLaserCode2.Text = CStr(TempCode)
        End If

		'Set Minimum Code
		If TempCode < 1111 Then
			MessageBox.Show("Laser TGP Code minimum: 1111", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			TempCode = 1111
			txtLaserCode2.Text = CStr(TempCode)
		End If

		'Set Maximum Code
		If TempCode > 2888 Then
			MessageBox.Show("Laser TGP Code maximum: 2888", "Message", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			TempCode = 2888
			txtLaserCode2.Text = CStr(TempCode)
		End If
	End Sub

	''' <summary>
	''' Sets the primary target from its strike steerpoint, or from a picker when no primary
	''' steerpoint exists. The picker route only displays the choice. The steerpoint route also
	''' stores the chosen building and recomputes the target steerpoints.
	''' </summary>
	Private Sub txtDMPI_Pri_MouseDoubleClick(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDMPI_Pri.MouseDoubleClick
		Dim TargetNr, ObjType As Integer
		Dim ok As Boolean = True
		Dim uid As DorveTo.F4Structs.VU_ID
		Dim ObjID As Integer = -1
		Dim ObjNr As Integer

		' Needs a selected flight with at least two waypoints; otherwise the double-click does
		' nothing.
		If fclsMain.SelFlightNr = -1 Then
			Exit Sub
		End If
		If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints.Length <= 1 Then
			Exit Sub
		End If

		' PriStrikeStpt of -1 means no waypoint to read or write, so the target comes from the
		' selection dialog instead.
		If PriStrikeStpt = -1 Then
			Dim frmTgt As fclsTargetSelection = New fclsTargetSelection
			Dim retval As DialogResult = frmTgt.ShowDialog()
			If retval = DialogResult.OK Then
				' Both ObjID and ObjNr are taken here, before the With block, because the picker
				' route later fills the card from them rather than from TargetNr.
				uid = fclsMain.ObjectiveTable(frmTgt.SelObjective).id
                ObjID = fclsMain.GetObjNr(uid)
                ObjNr = frmTgt.TgtBld
				' ok False marks the picker route; it decides below whether the building dialog
				' and the waypoint write happen.
				ok = False
				frmTgt.Dispose()
			Else
				frmTgt.Dispose()
				Exit Sub
			End If
		Else
			' ok True marks the steerpoint route, where the waypoint's stored target ID is used.
			uid = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(PriStrikeStpt).TargetID
            ok = True
		End If

		With uid
			' A num_ of zero means no target is set, and the handler ends without touching the
			' card.
			If .num_ <> 0 Then
                Dim ObjCt As Integer
				ObjType = -1
				If .num_ > -1 Then 'a game object
					ObjCt = fclsMain.GetObjCt(uid)
					' A game object whose class lookup fails ends the handler on both routes, so
					' nothing is filled.
					If ObjCt > -1 Then
                        TargetNr = fclsMain.GetObjNr(uid)
                        ObjType = fclsMain.classTableEntries(ObjCt).dataType
					Else
						Exit Sub
					End If
				Else 'it's a unit
					' A unit keeps ObjType at -1, so on the steerpoint route no building dialog
					' opens and nothing is filled.
					ObjType = -1
				End If
				If ok = True Then
					If ObjType <> -1 Then
						Dim frmFed As New fclsFed
                        frmFed.SelectTgt = True
						frmFed.SelObj = ObjType
						frmFed.SelObjective = TargetNr
						' The dialog opens on the building already stored in the waypoint.
						frmFed.TgtBld = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(PriStrikeStpt).TargetBuilding
                        Dim val As DialogResult = frmFed.ShowDialog()
						If val = DialogResult.OK Then
							'save info to waypoint
							fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(PriStrikeStpt).TargetBuilding = CByte(frmFed.TgtBld)

							Dim f_refpt As Integer
                            Dim strDMPI_LatLon, DMPI_Lat, DMPI_Long As String
                            Dim DMPI_Alt, DMPI_Heading As Single
                            Dim DMPI_X, DMPI_Y As Single

							' f_refpt indexes FeatureEntryDataTable as the object type's first
							' feature plus the chosen building number, for example FirstFeature 40
							' and building 3 give entry 43.
							f_refpt = fclsMain.ObjectDataEntries(ObjType).FirstFeature + frmFed.TgtBld
							' The objective's y feeds DMPI_X and its x feeds DMPI_Y, each moved by
							' half a unit before scaling by KM_TO_FT; an objective with y = 100
							' gives 100.5 * KM_TO_FT.
							DMPI_X = (fclsMain.ObjectiveTable(TargetNr).y + 0.5F) * P.KM_TO_FT
							DMPI_Y = (fclsMain.ObjectiveTable(TargetNr).x + 0.5F) * P.KM_TO_FT
							' The feature offsets follow the same swap: offset.y is added to the
							' y-based value and offset.x to the x-based value, giving the two feet
							' values sent to FeetToCoords.
							DMPI_Alt = DMPI_X + fclsMain.FeatureEntryDataTable(f_refpt).Offset.y
							DMPI_Heading = DMPI_Y + fclsMain.FeatureEntryDataTable(f_refpt).Offset.x
							' FeetToCoords takes both values as strings and returns one combined
							' string, which GetNorthDeg and GetEastDeg then split into the north
							' and east parts.
							strDMPI_LatLon = objC.FeetToCoords(
                            CStr(DMPI_Alt),
                            CStr(DMPI_Heading)
                            )
							DMPI_Lat = objC.GetNorthDeg(strDMPI_LatLon)
							DMPI_Long = objC.GetEastDeg(strDMPI_LatLon)

							' SetTargetSTPTs receives both the feet values and the degree strings
							' for the strike steerpoint.
							SetTargetSTPTs(PriStrikeStpt, DMPI_Alt, DMPI_Heading, DMPI_Lat, DMPI_Long)

							' FillPriTarget runs only after OK, so cancelling leaves the card and
							' waypoint unchanged apart from nothing.
							FillPriTarget(ok, TargetNr, frmFed.TgtBld)
						End If
						' The building dialog is disposed whether or not the user confirmed.
						frmFed.Dispose()
					End If
				Else
					' Picker route: the card is filled from the dialog's objective and building,
					' but no waypoint is written since none exists.
					FillPriTarget(ok, ObjID, ObjNr)
				End If
			End If
		End With
	End Sub

	''' <summary>
	''' Same flow as the primary handler, using SecStrikeStpt and FillSecTarget.
	''' </summary>
	Private Sub txtDMPI_Sec_MouseDoubleClick(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtDMPI_Sec.MouseDoubleClick
		Dim TargetNr, ObjType As Integer
		Dim ok As Boolean = True
		Dim uid As DorveTo.F4Structs.VU_ID
		Dim ObjID As Integer = -1
		Dim ObjNr As Integer

		If fclsMain.SelFlightNr = -1 Then
			Exit Sub
		End If
		If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints.Length <= 1 Then
			Exit Sub
		End If


		' With no secondary strike steerpoint, the selection dialog supplies the target and the
		' result is only displayed.
		If SecStrikeStpt = -1 Then
			Dim frmTgt As fclsTargetSelection = New fclsTargetSelection
			Dim retval As DialogResult = frmTgt.ShowDialog()

			If retval = DialogResult.OK Then
				uid = fclsMain.ObjectiveTable(frmTgt.SelObjective).id
                ObjID = fclsMain.GetObjNr(uid)
                ObjNr = frmTgt.TgtBld
				ok = False
				frmTgt.Dispose()
			Else
				frmTgt.Dispose()
				Exit Sub
			End If
		Else
			' The stored target ID of the secondary steerpoint drives the building dialog and the
			' waypoint write.
			uid = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(SecStrikeStpt).TargetID
            ok = True
		End If

		With uid
			If .num_ <> 0 Then
				ObjType = -1
                Dim ObjCt As Integer

				If .num_ > -1 Then 'a game object
					ObjCt = fclsMain.GetObjCt(uid)
					If ObjCt > -1 Then
                        TargetNr = fclsMain.GetObjNr(uid)
                        ObjType = fclsMain.classTableEntries(ObjCt).dataType
					Else
						Exit Sub
					End If
				Else 'it's a unit
					ObjType = -1
				End If

				If ok = True Then
					If ObjType <> -1 Then
						Dim frmFed As New fclsFed
						frmFed.SelectTgt = True
						frmFed.SelObj = ObjType
						frmFed.SelObjective = TargetNr
						frmFed.TgtBld = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(SecStrikeStpt).TargetBuilding
						Dim val As DialogResult = frmFed.ShowDialog()

						If val = DialogResult.OK Then
							'save info to waypoint
							fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(SecStrikeStpt).TargetBuilding = CByte(frmFed.TgtBld)

							Dim f_refpt As Integer
                            Dim strDMPI_LatLon, DMPI_Lat, DMPI_Long As String
                            Dim DMPI_Alt, DMPI_Heading As Single
                            Dim DMPI_X, DMPI_Y As Single

							f_refpt = fclsMain.ObjectDataEntries(ObjType).FirstFeature + frmFed.TgtBld
							DMPI_X = (fclsMain.ObjectiveTable(TargetNr).y + 0.5F) * P.KM_TO_FT
							DMPI_Y = (fclsMain.ObjectiveTable(TargetNr).x + 0.5F) * P.KM_TO_FT
							DMPI_Alt = DMPI_X + fclsMain.FeatureEntryDataTable(f_refpt).Offset.y
							DMPI_Heading = DMPI_Y + fclsMain.FeatureEntryDataTable(f_refpt).Offset.x
							strDMPI_LatLon = objC.FeetToCoords(
                            CStr(DMPI_Alt),
                            CStr(DMPI_Heading)
                            )
							DMPI_Lat = objC.GetNorthDeg(strDMPI_LatLon)
							DMPI_Long = objC.GetEastDeg(strDMPI_LatLon)

							' Moves the secondary strike steerpoint's target data to the chosen
							' building's position.
							SetTargetSTPTs(SecStrikeStpt, DMPI_Alt, DMPI_Heading, DMPI_Lat, DMPI_Long)

							FillSecTarget(ok, TargetNr, frmFed.TgtBld)
						End If
						frmFed.Dispose()
					End If
				Else
					' Fills the secondary target from the picker without writing any waypoint.
					FillSecTarget(ok, ObjID, ObjNr)
				End If
			End If
		End With
	End Sub

	''' <summary>
	''' Clears all data on the datacard and the map
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearDatacard()
		' The tanker combo lists are emptied first; the Clear calls that follow only reset texts
		' and tables.
		cboTanker1.Items.Clear()
		cboTanker2.Items.Clear()

		ClearBriefingLabels()
		ClearAirports()
		ClearFlight()
		ClearPackages()
		ClearFlightplan()
		ClearFuel()
		ClearFormation()
		ClearDTCLabels()

		' Removing the image clears the drawn map along with the card data.
		picMap.Image = Nothing

		ClearMissionBriefing()

		' Refresh repaints the control once after all the resets instead of per field.
		Refresh()

	End Sub


	''' <summary>
	''' Clears the airfield info fields on the datacard
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearAirports()
		Dim i As Integer

		' Loops over tblApt's current length, so an empty table is skipped; every entry gets zero
		' numbers and empty strings.
		For i = 0 To tblApt.Length - 1
			tblApt(i).Elv = 0
			tblApt(i).ILS = 0
			tblApt(i).ILS_Crs = ""
			tblApt(i).Name = ""
			tblApt(i).RWY = ""
			tblApt(i).TCN = ""
			tblApt(i).TCN_Rng = ""
			tblApt(i).UHF = 0
			tblApt(i).VHF = 0
			tblApt(i).X = 0
			tblApt(i).Y = 0
		Next i

		' The departure, arrival and alternate labels are blanked here as well as in
		' ClearDTCLabels, so either call alone leaves them empty.
		lblDepName.Text = ""
		lblDepTCN.Text = ""
		lblDEP_UHF.Text = ""
		lblDEP_VHF.Text = ""
		lblDepElv.Text = ""
		lblDepRWY.Text = ""
		lblDepILS.Text = ""
		lblArrName.Text = ""
		lblArrTCN.Text = ""
		lblARR_UHF.Text = ""
		lblARR_VHF.Text = ""
		lblArrElv.Text = ""
		lblArrRWY.Text = ""
		lblArrILS.Text = ""
		lblAltnName.Text = ""
		lblAltnTCN.Text = ""
		lblALTN_UHF.Text = ""
		lblALTN_VHF.Text = ""
		lblAltnElv.Text = ""
		lblAltnRWY.Text = ""
		lblAltnILS.Text = ""
	End Sub

	''' <summary>
	''' Clears all info out of the datacard table 
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearFlight()
		Dim i As Integer

		' The bound is fixed at five flights, so tblFlight must have at least indices 0..4.
		For i = 0 To 4
			tblFlight(i).Lead_Name = ""
			tblFlight(i).Wing1_Name = ""
			tblFlight(i).Elem_Name = ""
			tblFlight(i).Wing4_Name = ""
			tblFlight(i).Lead_TO = ""
			tblFlight(i).Wing1_TO = ""
			tblFlight(i).Elem_TO = ""
			tblFlight(i).Wing4_TO = ""
			tblFlight(i).Lead_LND = ""
			tblFlight(i).Wing1_LND = ""
			tblFlight(i).Elem_LND = ""
			tblFlight(i).Wing4_LND = ""
			'add default laser codes for laser pod weapons
			tblFlight(i).Lead_Lsr = CType(fclsMain.CampLaser.LSTCode, String)
			tblFlight(i).Wing1_Lsr = CType(fclsMain.CampLaser.LSTCode, String)
			tblFlight(i).Elem_Lsr = CType(fclsMain.CampLaser.LSTCode, String)
			tblFlight(i).Wing4_Lsr = CType(fclsMain.CampLaser.LSTCode, String)
			'add default code for Mode 23 ID
			tblFlight(i).Lead_Mode23 = ""
			tblFlight(i).Wing1_Mode23 = ""
			tblFlight(i).Elem_Mode23 = ""
			tblFlight(i).Wing4_Mode23 = ""
		Next i

		'basic aircraft setup
		tblFlight(0).Lead_IDM = "1-1"
		tblFlight(0).Wing1_IDM = "1-2"
		tblFlight(0).Elem_IDM = "1-3"
		tblFlight(0).Wing4_IDM = "1-4"
		tblFlight(0).Lead_TCN = "12Y"
		tblFlight(0).Wing1_TCN = "22Y"
		tblFlight(0).Elem_TCN = "75Y"
		tblFlight(0).Wing4_TCN = "85Y"

		tblFlight(1).Lead_IDM = "2-1"
		tblFlight(1).Wing1_IDM = "2-2"
		tblFlight(1).Elem_IDM = "2-3"
		tblFlight(1).Wing4_IDM = "2-4"
		tblFlight(1).Lead_TCN = "13Y"
		tblFlight(1).Wing1_TCN = "23Y"
		tblFlight(1).Elem_TCN = "76Y"
		tblFlight(1).Wing4_TCN = "86Y"

		tblFlight(2).Lead_IDM = "3-1"
		tblFlight(2).Wing1_IDM = "3-2"
		tblFlight(2).Elem_IDM = "3-3"
		tblFlight(2).Wing4_IDM = "3-4"
		tblFlight(2).Lead_TCN = "14Y"
		tblFlight(2).Wing1_TCN = "24Y"
		tblFlight(2).Elem_TCN = "77Y"
		tblFlight(2).Wing4_TCN = "87Y"

		tblFlight(3).Lead_IDM = "4-1"
		tblFlight(3).Wing1_IDM = "4-2"
		tblFlight(3).Elem_IDM = "4-3"
		tblFlight(3).Wing4_IDM = "4-4"
		tblFlight(3).Lead_TCN = "15Y"
		tblFlight(3).Wing1_TCN = "25Y"
		tblFlight(3).Elem_TCN = "78Y"
		tblFlight(3).Wing4_TCN = "88Y"

		tblFlight(4).Lead_IDM = "5-1"
		tblFlight(4).Wing1_IDM = "5-2"
		tblFlight(4).Elem_IDM = "5-3"
		tblFlight(4).Wing4_IDM = "5-4"
		tblFlight(4).Lead_TCN = "16Y"
		tblFlight(4).Wing1_TCN = "26Y"
		tblFlight(4).Elem_TCN = "79Y"
		tblFlight(4).Wing4_TCN = "89Y"
	End Sub


	''' <summary>
	''' Resets and clears the array Packages
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearPackages()
		' ReDim without Preserve yields a fresh array of five default elements, indices 0..4.
		Packages = Nothing
		ReDim Packages(4)
	End Sub

	''' <summary>
	''' Clears all labels and fields on the Briefing Tab
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearBriefingLabels()
		' Resetting blnGotBriefing and intAA makes later code treat the card as having no briefing
		' loaded.
		blnGotBriefing = False
		intAA = 0

		lblCallsign1.Text = ""
		lblPackage1.Text = ""
		lblPackage2.Text = ""

		lblLead.Text = ""
		txtLead_IDM.Text = ""
		txtLead_TCN.Text = ""
		txtLead_TO.Text = ""
		txtLead_Lnd.Text = ""
		txtLead_Lsr.Text = ""
		lblWing1.Text = ""
		txtWing1_IDM.Text = ""
		txtWing1_TCN.Text = ""
		txtWing1_TO.Text = ""
		txtWing1_Lnd.Text = ""
		txtWing1_Lsr.Text = ""
		lblElement.Text = ""
		txtElement_IDM.Text = ""
		txtElement_TCN.Text = ""
		txtElement_TO.Text = ""
		txtElement_Lnd.Text = ""
		txtElement_lsr.Text = ""
		lblWing4.Text = ""
		txtWing4_IDM.Text = ""
		txtWing4_TCN.Text = ""
		txtWing4_TO.Text = ""
		txtWing4_Lnd.Text = ""
		txtWing4_Lsr.Text = ""
		rbnCallsign1.Text = ""
		rbnCallsign2.Text = ""
		rbnCallsign3.Text = ""
		rbnCallsign4.Text = ""
		rbnCallsign5.Text = ""
		lblAC1.Text = ""
		lblAC2.Text = ""
		lblAC3.Text = ""
		lblAC4.Text = ""
		lblAC5.Text = ""
		txtIDM_1.Text = ""
		txtIDM_2.Text = ""
		txtIDM_3.Text = ""
		txtIDM_4.Text = ""
		txtIDM_5.Text = ""
        ' When blnKeepNames is True, the callsign UHF, VHF and TACAN boxes keep their entries
        ' across a clear.
        If blnKeepNames = False Then
            txtC1_UHF.Text = ""
            txtC2_UHF.Text = ""
            txtC3_UHF.Text = ""
            txtC4_UHF.Text = ""
            txtC5_UHF.Text = ""
            txtC1_VHF.Text = ""
            txtC2_VHF.Text = ""
            txtC3_VHF.Text = ""
            txtC4_VHF.Text = ""
            txtC5_VHF.Text = ""
            txtTCN_1.Text = ""
            txtTCN_2.Text = ""
            txtTCN_3.Text = ""
            txtTCN_4.Text = ""
            txtTCN_5.Text = ""
        End If
		lblP_Task1.Text = ""
		lblP_Task2.Text = ""
		lblP_Task3.Text = ""
		lblP_Task4.Text = ""
		lblP_Task5.Text = ""
		lblAtis1.Text = ""
		lblAtis2.Text = ""
		lblAA.Text = ""
		lblAG.Text = ""
		lblECM.Text = ""
		lblTanks.Text = ""
		' Passing Nothing removes the ordnance tooltips so stale loadout details are not shown
		' over the empty labels.
		tltOrdnance.SetToolTip(Me.lblAA, Nothing)
		tltOrdnance.SetToolTip(Me.lblAG, Nothing)
		lblGrossWgt.Text = ""
		lblDrag.Text = ""
		lblRotation.Text = ""
		lblRefusal.Text = ""
		lblMilClimb.Text = ""
		lblTOFuel.Text = ""
		lblIntFuel.Text = ""
		lblMilP.Text = ""
		txtTGT_Pri.Text = ""
		txtDMPI_Pri.Text = ""
		txtLatLong_Pri.Text = ""
		txtTGT_Sec.Text = ""
		txtDMPI_Sec.Text = ""
		txtLatLong_Sec.Text = ""
		' The stored coordinate strings are reset with their text boxes so no old target position
		' survives the clear.
		strPriLatLon = ""
		strSecLatLon = ""
		txtWpn_AttackType.Text = ""

        ' This reaches into the DTC control: its profile becomes "None" and Profiles is rerun to
        ' reflect it.
        fclsMain.cntDTC.strProfile = "None"
		fclsMain.cntDTC.Profiles()

        ' Tanker, AWACS, JSTAR and FAC details are also kept when blnKeepNames is True.
        If blnKeepNames = False Then
            txtTanker1.Text = ""
            txtTanker2.Text = ""
            txtTanker1_TCN.Text = ""
            txtTanker2_TCN.Text = ""
            txtTanker1_UHF.Text = ""
            txtTanker2_UHF.Text = ""
            txtTanker1_Loc.Text = ""
            txtTanker2_Loc.Text = ""
            txtTanker1_Notes.Text = ""
            txtTanker2_Notes.Text = ""
            txtAWACS.Text = ""
            txtAWACS_TCN.Text = ""
            txtAWACS_UHF.Text = ""
            txtAWACS_Loc.Text = ""
            txtAWACS_Notes.Text = ""
            txtJSTAR.Text = ""
            txtJSTAR_TCN.Text = ""
            txtJSTAR_UHF.Text = ""
            txtJSTAR_Loc.Text = ""
            txtJSTAR_Notes.Text = ""
            txtFAC.Text = ""
            txtFAC_TCN.Text = ""
            txtFAC_UHF.Text = ""
            txtFAC_Loc.Text = ""
            txtFAC_Notes.Text = ""
        End If
    End Sub

	''' <summary>
	''' Clears all info in the Flightplan-section of the datacard.
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearFlightplan()
		' The flight plan has 24 rows, and each column below is blanked for all of them.
		lblAction1.Text = ""
		lblAction2.Text = ""
		lblAction3.Text = ""
		lblAction4.Text = ""
		lblAction5.Text = ""
		lblAction6.Text = ""
		lblAction7.Text = ""
		lblAction8.Text = ""
		lblAction9.Text = ""
		lblAction10.Text = ""
		lblAction11.Text = ""
		lblAction12.Text = ""
		lblAction13.Text = ""
		lblAction14.Text = ""
		lblAction15.Text = ""
		lblAction16.Text = ""
		lblAction17.Text = ""
		lblAction18.Text = ""
		lblAction19.Text = ""
		lblAction20.Text = ""
		lblAction21.Text = ""
		lblAction22.Text = ""
		lblAction23.Text = ""
		lblAction24.Text = ""

		lblHdg1.Text = ""
		lblHdg2.Text = ""
		lblHdg3.Text = ""
		lblHdg4.Text = ""
		lblHdg5.Text = ""
		lblHdg6.Text = ""
		lblHdg7.Text = ""
		lblHdg8.Text = ""
		lblHdg9.Text = ""
		lblHdg10.Text = ""
		lblHdg11.Text = ""
		lblHdg12.Text = ""
		lblHdg13.Text = ""
		lblHdg14.Text = ""
		lblHdg15.Text = ""
		lblHdg16.Text = ""
		lblHdg17.Text = ""
		lblHdg18.Text = ""
		lblHdg19.Text = ""
		lblHdg20.Text = ""
		lblHdg21.Text = ""
		lblHdg22.Text = ""
		lblHdg23.Text = ""
		lblHdg24.Text = ""

		lblTOS1.Text = ""
		lblTOS2.Text = ""
		lblTOS3.Text = ""
		lblTOS4.Text = ""
		lblTOS5.Text = ""
		lblTOS6.Text = ""
		lblTOS7.Text = ""
		lblTOS8.Text = ""
		lblTOS9.Text = ""
		lblTOS10.Text = ""
		lblTOS11.Text = ""
		lblTOS12.Text = ""
		lblTOS13.Text = ""
		lblTOS14.Text = ""
		lblTOS15.Text = ""
		lblTOS16.Text = ""
		lblTOS17.Text = ""
		lblTOS18.Text = ""
		lblTOS19.Text = ""
		lblTOS20.Text = ""
		lblTOS21.Text = ""
		lblTOS22.Text = ""
		lblTOS23.Text = ""
		lblTOS24.Text = ""

		lblAlt1.Text = ""
		lblAlt2.Text = ""
		lblAlt3.Text = ""
		lblAlt4.Text = ""
		lblAlt5.Text = ""
		lblAlt6.Text = ""
		lblAlt7.Text = ""
		lblAlt8.Text = ""
		lblAlt9.Text = ""
		lblAlt10.Text = ""
		lblAlt11.Text = ""
		lblAlt12.Text = ""
		lblAlt13.Text = ""
		lblAlt14.Text = ""
		lblAlt15.Text = ""
		lblAlt16.Text = ""
		lblAlt17.Text = ""
		lblAlt18.Text = ""
		lblAlt19.Text = ""
		lblAlt20.Text = ""
		lblAlt21.Text = ""
		lblAlt22.Text = ""
		lblAlt23.Text = ""
		lblAlt24.Text = ""

		lblDist1.Text = ""
		lblDist2.Text = ""
		lblDist3.Text = ""
		lblDist4.Text = ""
		lblDist5.Text = ""
		lblDist6.Text = ""
		lblDist7.Text = ""
		lblDist8.Text = ""
		lblDist9.Text = ""
		lblDist10.Text = ""
		lblDist11.Text = ""
		lblDist12.Text = ""
		lblDist13.Text = ""
		lblDist14.Text = ""
		lblDist15.Text = ""
		lblDist16.Text = ""
		lblDist17.Text = ""
		lblDist18.Text = ""
		lblDist19.Text = ""
		lblDist20.Text = ""
		lblDist21.Text = ""
		lblDist22.Text = ""
		lblDist23.Text = ""
		lblDist24.Text = ""

		txtKias1.Text = ""
		txtKias2.Text = ""
		txtKias3.Text = ""
		txtKias4.Text = ""
		txtKias5.Text = ""
		txtKias6.Text = ""
		txtKias7.Text = ""
		txtKias8.Text = ""
		txtKias9.Text = ""
		txtKias10.Text = ""
		txtKias11.Text = ""
		txtKias12.Text = ""
		txtKias13.Text = ""
		txtKias14.Text = ""
		txtKias15.Text = ""
		txtKias16.Text = ""
		txtKias17.Text = ""
		txtKias18.Text = ""
		txtKias19.Text = ""
		txtKias20.Text = ""
		txtKias21.Text = ""
		txtKias22.Text = ""
		txtKias23.Text = ""
		txtKias24.Text = ""

	End Sub

	''' <summary>
	''' Clears the fuel info on the Datacard.
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearFuel()
		' Fuel is blanked for the same 24 flight-plan rows.
		txtFuel1.Text = ""
		txtFuel2.Text = ""
		txtFuel3.Text = ""
		txtFuel4.Text = ""
		txtFuel5.Text = ""
		txtFuel6.Text = ""
		txtFuel7.Text = ""
		txtFuel8.Text = ""
		txtFuel9.Text = ""
		txtFuel10.Text = ""
		txtFuel11.Text = ""
		txtFuel12.Text = ""
		txtFuel13.Text = ""
		txtFuel14.Text = ""
		txtFuel15.Text = ""
		txtFuel16.Text = ""
		txtFuel17.Text = ""
		txtFuel18.Text = ""
		txtFuel19.Text = ""
		txtFuel20.Text = ""
		txtFuel21.Text = ""
		txtFuel22.Text = ""
		txtFuel23.Text = ""
		txtFuel24.Text = ""

	End Sub

	''' <summary>
	''' Clears the formation info on the Datacard.
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearFormation()
		' Formation is blanked for the same 24 rows.
		txtFormation1.Text = ""
		txtFormation2.Text = ""
		txtFormation3.Text = ""
		txtFormation4.Text = ""
		txtFormation5.Text = ""
		txtFormation6.Text = ""
		txtFormation7.Text = ""
		txtFormation8.Text = ""
		txtFormation9.Text = ""
		txtFormation10.Text = ""
		txtFormation11.Text = ""
		txtFormation12.Text = ""
		txtFormation13.Text = ""
		txtFormation14.Text = ""
		txtFormation15.Text = ""
		txtFormation16.Text = ""
		txtFormation17.Text = ""
		txtFormation18.Text = ""
		txtFormation19.Text = ""
		txtFormation20.Text = ""
		txtFormation21.Text = ""
		txtFormation22.Text = ""
		txtFormation23.Text = ""
		txtFormation24.Text = ""
	End Sub

	''' <summary>
	''' Clears all labels in the TOT.DTC Tab
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearDTCLabels()
		' Blanks the mission label and the same airport labels that ClearAirports clears, but
		' leaves tblApt untouched.
		lblMission.Text = ""
		lblDepName.Text = ""
		lblArrName.Text = ""
		lblAltnName.Text = ""
		lblDepTCN.Text = ""
		lblArrTCN.Text = ""
		lblAltnTCN.Text = ""
		lblDepElv.Text = ""
		lblArrElv.Text = ""
		lblAltnElv.Text = ""
		lblDEP_UHF.Text = ""
		lblARR_UHF.Text = ""
		lblALTN_UHF.Text = ""
		lblDEP_VHF.Text = ""
		lblARR_VHF.Text = ""
		lblALTN_VHF.Text = ""
		lblDepRWY.Text = ""
		lblArrRWY.Text = ""
		lblAltnRWY.Text = ""
		lblDepILS.Text = ""
		lblArrILS.Text = ""
		lblAltnILS.Text = ""

		' The attack, target HUD and VIP/offset-aimpoint/pull-up labels are blanked after the
		' ingress and release values.
		lblIngrHgt.Text = ""
		lblIngrSpd.Text = ""
		lblRelHgt.Text = ""
		lblRelSpd.Text = ""

		lblAttHed.Text = ""
		lblDA.Text = ""
		lblPullHdg.Text = ""
		lblClimb.Text = ""
		lblTurn.Text = ""

		lblTGTHUD.Text = ""
		lblVIPbrg.Text = ""
		lblVIPrng.Text = ""
		lblVIPelv.Text = ""
		lblOA1brg.Text = ""
		lblOA1rng.Text = ""
		lblOA1elv.Text = ""
		lblOA2brg.Text = ""
		lblOA2rng.Text = ""
		lblOA2elv.Text = ""
		lblPUPbrg.Text = ""
		lblPUPrng.Text = ""
		lblPUPelv.Text = ""
	End Sub

End Class
