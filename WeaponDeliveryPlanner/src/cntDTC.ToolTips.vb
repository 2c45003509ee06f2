' Attaches hover help text to the controls of the cntDTC user control through one shared tooltip
' component, ttpDtc. SetToolTips goes through the control's sections in a fixed order:
' steerpoints, targets, lines, PPTs, Harpoon steerpoints, expendable burst and salvo settings,
' radio presets, reference points, then symbology and weapon settings. It calls SetToolTip once
' per control with a literal string, and vbCrLf breaks the longer hints into several lines. Most
' texts are constants, but the UHF and VHF comment boxes and the elevation value label get their
' current Text appended, so their hints are snapshots taken when the method runs.
Partial Public Class cntDTC
	Inherits UserControl

	''' <summary>
	''' Each call gives ttpDtc one control and one string; the ToolTip keeps that pairing and shows
	''' it when the pointer rests on the control, and a later SetToolTip on the same control
	''' replaces the earlier text. No control is assigned twice here, so the order of calls only
	''' follows the tab layout. The method reads the Text of txtUHF_1 to txtUHF_20, txtVHF_1 to
	''' txtVHF_20 and lblELV_Val. Those controls must already exist when it runs, and running it
	''' again later is how their hints pick up edited values.
	''' </summary>
	Public Sub SetToolTips()

		'STPT
		'Campaign
		ttpDtc.SetToolTip(Me.lblCamp_TE, _
			"This will indicate if you are looking at the steerpoints" & vbCrLf & _
			"located in your Callsign.ini (Campaign STPT) or your Mission.ini.")
		' The steerpoint header has two switch buttons, btnCampaign for the Callsign.ini view and
		' btnTE for the Mission.ini view, each with a label naming the file in use. The Target,
		' Lines, PPT and Harpoon sections below repeat this arrangement with their own name
		' prefixes, so a wording change here usually needs the same change in those four sections.
		ttpDtc.SetToolTip(Me.btnCampaign, _
			"Switch viewing to Callsign.ini (Campaign STPTs).")
		' This label gets a fixed hint only; the file name it displays is not read here, unlike
		' the UHF and VHF boxes whose current Text goes into their hints.
		ttpDtc.SetToolTip(Me.lblCallsignName, _
			"Indicates which Callsign.ini you are working with.")
		' Both panels of a green and red pair receive the identical two-line text, so the hint
		' reads the same whichever colour the user points at. The same holds for all ten indicator
		' pairs set in this method, two in each of the five file-based sections.
		ttpDtc.SetToolTip(Me.pnlStptCallsignGreen, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlStptCallsignRed, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Target Environment
		ttpDtc.SetToolTip(Me.btnTE, _
			"Switch viewing to Mission.ini.")
		' The Mission.ini half of the header mirrors the Callsign.ini half above it line for line,
		' with the file name swapped in every string.
		ttpDtc.SetToolTip(Me.lblMissionName, _
			"Indicates which Mission.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlStptMissionGreen, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlStptMissionRed, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Misc
		ttpDtc.SetToolTip(Me.btnCopyStptMtoC, _
			"Copies all Mission.ini STPTs to your Callsign.ini.")
		' The reverse copy button gets a hint only here and in the PPT section; the Target, Lines
		' and Harpoon sections set a tooltip for their Mission-to-Callsign copy button alone.
		ttpDtc.SetToolTip(Me.btnCopyStptCtoM, _
			"Copies all Callsign.ini STPTs to your Mission.ini.")
		' The clear hint says its scope follows the file currently in view, which is the view that
		' btnCampaign and btnTE select.
		ttpDtc.SetToolTip(Me.btnClearStpt, _
			"Removes all STPTs from the Callsign.ini or Mission.ini depending on which you are looking at.")
		' This save hint is word for word the same on all five save buttons (steerpoints, targets,
		' lines, PPTs and Harpoon). Each is described as saving both files, not only the section
		' it sits in, so the five strings should be kept in step.
		ttpDtc.SetToolTip(Me.btnSaveDtcStpt, _
			"Saves the complete Callsign.ini and Mission.ini (if loaded).")

		'STPT 01
		ttpDtc.SetToolTip(Me.lblSTPT_1, _
		   "Steerpoint 1 for the flightplan.")
		' Each steerpoint row takes nine controls, and the 24 row blocks differ only in the number
		' written into the names and the text. The action label is named lblAction1, with no
		' underscore, while every other control in the row puts an underscore before the number.
		' Anyone building these names in a loop instead of copying the block has to allow for
		' that.
		ttpDtc.SetToolTip(Me.lblSTPT_N_1, _
			"Steerpoint 1 North coordinates for the flightplan.")
		' lblE_n and lblElvName_n get the same plain row text as lblSTPT_n. Only the value labels
		' lblSTPT_N_n, lblSTPT_E_n and lblElv_n name the north, east or elevation part.
		ttpDtc.SetToolTip(Me.lblE_1, _
			"Steerpoint 1 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_1, _
			"Steerpoint 1 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_1, _
			"Steerpoint 1 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_1, _
			"Steerpoint 1 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction1, _
			"Steerpoint 1 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_1, _
			"Steerpoint 1 Target for the flightplan.")
		' The button hint names its row number. A copied block must have both the control suffix
		' and the number inside the string changed together, or the hint will refer to a different
		' steerpoint than the row it sits in.
		ttpDtc.SetToolTip(Me.btnChange_1, _
			"Change Steerpoint 1")

		'STPT 02
		ttpDtc.SetToolTip(Me.lblSTPT_2, _
		   "Steerpoint 2 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_2, _
			"Steerpoint 2 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_2, _
			"Steerpoint 2 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_2, _
			"Steerpoint 2 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_2, _
			"Steerpoint 2 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_2, _
			"Steerpoint 2 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction2, _
			"Steerpoint 2 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_2, _
			"Steerpoint 2 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_2, _
			"Change Steerpoint 2")

		'STPT 03
		ttpDtc.SetToolTip(Me.lblSTPT_3, _
		   "Steerpoint 3 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_3, _
			"Steerpoint 3 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_3, _
			"Steerpoint 3 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_3, _
			"Steerpoint 3 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_3, _
			"Steerpoint 3 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_3, _
			"Steerpoint 3 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction3, _
			"Steerpoint 3 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_3, _
			"Steerpoint 3 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_3, _
			"Change Steerpoint 3")

		'STPT 04
		ttpDtc.SetToolTip(Me.lblSTPT_4, _
		   "Steerpoint 4 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_4, _
			"Steerpoint 4 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_4, _
			"Steerpoint 4 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_4, _
			"Steerpoint 4 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_4, _
			"Steerpoint 4 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_4, _
			"Steerpoint 4 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction4, _
			"Steerpoint 4 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_4, _
			"Steerpoint 4 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_4, _
			"Change Steerpoint 4")

		'STPT 05
		ttpDtc.SetToolTip(Me.lblSTPT_5, _
		   "Steerpoint 5 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_5, _
			"Steerpoint 5 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_5, _
			"Steerpoint 5 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_5, _
			"Steerpoint 5 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_5, _
			"Steerpoint 5 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_5, _
			"Steerpoint 5 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction5, _
			"Steerpoint 5 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_5, _
			"Steerpoint 5 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_5, _
			"Change Steerpoint 5")

		'STPT 06
		ttpDtc.SetToolTip(Me.lblSTPT_6, _
		   "Steerpoint 6 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_6, _
			"Steerpoint 6 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_6, _
			"Steerpoint 6 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_6, _
			"Steerpoint 6 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_6, _
			"Steerpoint 6 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_6, _
			"Steerpoint 6 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction6, _
			"Steerpoint 6 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_6, _
			"Steerpoint 6 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_6, _
			"Change Steerpoint 6")

		'STPT 07
		ttpDtc.SetToolTip(Me.lblSTPT_7, _
		   "Steerpoint 7 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_7, _
			"Steerpoint 7 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_7, _
			"Steerpoint 7 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_7, _
			"Steerpoint 7 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_7, _
			"Steerpoint 7 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_7, _
			"Steerpoint 7 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction7, _
			"Steerpoint 7 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_7, _
			"Steerpoint 7 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_7, _
			"Change Steerpoint 7")

		'STPT 08
		ttpDtc.SetToolTip(Me.lblSTPT_8, _
		   "Steerpoint 8 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_8, _
			"Steerpoint 8 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_8, _
			"Steerpoint 8 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_8, _
			"Steerpoint 8 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_8, _
			"Steerpoint 8 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_8, _
			"Steerpoint 8 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction8, _
			"Steerpoint 8 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_8, _
			"Steerpoint 8 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_8, _
			"Change Steerpoint 8")

		'STPT 09
		ttpDtc.SetToolTip(Me.lblSTPT_9, _
		   "Steerpoint 9 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_9, _
			"Steerpoint 9 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_9, _
			"Steerpoint 9 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_9, _
			"Steerpoint 9 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_9, _
			"Steerpoint 9 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_9, _
			"Steerpoint 9 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction9, _
			"Steerpoint 9 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_9, _
			"Steerpoint 9 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_9, _
			"Change Steerpoint 9")

		'STPT 10
		ttpDtc.SetToolTip(Me.lblSTPT_10, _
		   "Steerpoint 10 for the flightplan.")
		' From row 10 the suffix has two digits, giving names such as lblSTPT_10 and lblAction10.
		' The strings carry the number without a leading zero, even though the section marker
		' comments write the first nine rows as STPT 01 to STPT 09.
		ttpDtc.SetToolTip(Me.lblSTPT_N_10, _
			"Steerpoint 10 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_10, _
			"Steerpoint 10 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_10, _
			"Steerpoint 10 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_10, _
			"Steerpoint 10 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_10, _
			"Steerpoint 10 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction10, _
			"Steerpoint 10 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_10, _
			"Steerpoint 10 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_10, _
			"Change Steerpoint 10")

		'STPT 11
		ttpDtc.SetToolTip(Me.lblSTPT_11, _
		   "Steerpoint 11 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_11, _
			"Steerpoint 11 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_11, _
			"Steerpoint 11 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_11, _
			"Steerpoint 11 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_11, _
			"Steerpoint 11 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_11, _
			"Steerpoint 11 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction11, _
			"Steerpoint 11 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_11, _
			"Steerpoint 11 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_11, _
			"Change Steerpoint 11")

		'STPT 12
		ttpDtc.SetToolTip(Me.lblSTPT_12, _
		   "Steerpoint 12 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_12, _
			"Steerpoint 12 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_12, _
			"Steerpoint 12 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_12, _
			"Steerpoint 12 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_12, _
			"Steerpoint 12 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_12, _
			"Steerpoint 12 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction12, _
			"Steerpoint 12 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_12, _
			"Steerpoint 12 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_12, _
			"Change Steerpoint 12")

		'STPT 13
		ttpDtc.SetToolTip(Me.lblSTPT_13, _
		   "Steerpoint 13 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_13, _
			"Steerpoint 13 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_13, _
			"Steerpoint 13 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_13, _
			"Steerpoint 13 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_13, _
			"Steerpoint 13 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_13, _
			"Steerpoint 13 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction13, _
			"Steerpoint 13 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_13, _
			"Steerpoint 13 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_13, _
			"Change Steerpoint 13")

		'STPT 14
		ttpDtc.SetToolTip(Me.lblSTPT_14, _
		   "Steerpoint 14 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_14, _
			"Steerpoint 14 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_14, _
			"Steerpoint 14 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_14, _
			"Steerpoint 14 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_14, _
			"Steerpoint 14 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_14, _
			"Steerpoint 14 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction14, _
			"Steerpoint 14 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_14, _
			"Steerpoint 14 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_14, _
			"Change Steerpoint 14")

		'STPT 15
		ttpDtc.SetToolTip(Me.lblSTPT_15, _
		   "Steerpoint 15 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_15, _
			"Steerpoint 15 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_15, _
			"Steerpoint 15 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_15, _
			"Steerpoint 15 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_15, _
			"Steerpoint 15 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_15, _
			"Steerpoint 15 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction15, _
			"Steerpoint 15 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_15, _
			"Steerpoint 15 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_15, _
			"Change Steerpoint 15")

		'STPT 16
		ttpDtc.SetToolTip(Me.lblSTPT_16, _
		   "Steerpoint 16 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_16, _
			"Steerpoint 16 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_16, _
			"Steerpoint 16 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_16, _
			"Steerpoint 16 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_16, _
			"Steerpoint 16 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_16, _
			"Steerpoint 16 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction16, _
			"Steerpoint 16 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_16, _
			"Steerpoint 16 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_16, _
			"Change Steerpoint 16")

		'STPT 17
		ttpDtc.SetToolTip(Me.lblSTPT_17, _
		   "Steerpoint 17 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_17, _
			"Steerpoint 17 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_17, _
			"Steerpoint 17 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_17, _
			"Steerpoint 17 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_17, _
			"Steerpoint 17 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_17, _
			"Steerpoint 17 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction17, _
			"Steerpoint 17 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_17, _
			"Steerpoint 17 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_17, _
			"Change Steerpoint 17")

		'STPT 18
		ttpDtc.SetToolTip(Me.lblSTPT_18, _
		   "Steerpoint 18 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_18, _
			"Steerpoint 18 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_18, _
			"Steerpoint 18 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_18, _
			"Steerpoint 18 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_18, _
			"Steerpoint 18 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_18, _
			"Steerpoint 18 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction18, _
			"Steerpoint 18 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_18, _
			"Steerpoint 18 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_18, _
			"Change Steerpoint 18")

		'STPT 19
		ttpDtc.SetToolTip(Me.lblSTPT_19, _
		   "Steerpoint 19 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_19, _
			"Steerpoint 19 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_19, _
			"Steerpoint 19 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_19, _
			"Steerpoint 19 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_19, _
			"Steerpoint 19 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_19, _
			"Steerpoint 19 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction19, _
			"Steerpoint 19 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_19, _
			"Steerpoint 19 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_19, _
			"Change Steerpoint 19")

		'STPT 20
		ttpDtc.SetToolTip(Me.lblSTPT_20, _
		   "Steerpoint 20 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_20, _
			"Steerpoint 20 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_20, _
			"Steerpoint 20 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_20, _
			"Steerpoint 20 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_20, _
			"Steerpoint 20 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_20, _
			"Steerpoint 20 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction20, _
			"Steerpoint 20 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_20, _
			"Steerpoint 20 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_20, _
			"Change Steerpoint 20")

		'STPT 21
		ttpDtc.SetToolTip(Me.lblSTPT_21, _
		   "Steerpoint 21 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_21, _
			"Steerpoint 21 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_21, _
			"Steerpoint 21 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_21, _
			"Steerpoint 21 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_21, _
			"Steerpoint 21 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_21, _
			"Steerpoint 21 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction21, _
			"Steerpoint 21 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_21, _
			"Steerpoint 21 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_21, _
			"Change Steerpoint 21")

		'STPT 22
		ttpDtc.SetToolTip(Me.lblSTPT_22, _
		   "Steerpoint 22 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_22, _
			"Steerpoint 22 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_22, _
			"Steerpoint 22 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_22, _
			"Steerpoint 22 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_22, _
			"Steerpoint 22 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_22, _
			"Steerpoint 22 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction22, _
			"Steerpoint 22 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_22, _
			"Steerpoint 22 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_22, _
			"Change Steerpoint 22")

		'STPT 23
		ttpDtc.SetToolTip(Me.lblSTPT_23, _
		   "Steerpoint 23 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_N_23, _
			"Steerpoint 23 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_23, _
			"Steerpoint 23 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_23, _
			"Steerpoint 23 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_23, _
			"Steerpoint 23 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_23, _
			"Steerpoint 23 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction23, _
			"Steerpoint 23 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_23, _
			"Steerpoint 23 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_23, _
			"Change Steerpoint 23")

		'STPT 24
		ttpDtc.SetToolTip(Me.lblSTPT_24, _
		   "Steerpoint 24 for the flightplan.")
		' Row 24 is the last steerpoint row set here. The bullseye checkbox hint further down
		' describes the bullseye as STPT 25, which has no row of its own in this list.
		ttpDtc.SetToolTip(Me.lblSTPT_N_24, _
			"Steerpoint 24 North coordinates for the flightplan.")
		ttpDtc.SetToolTip(Me.lblE_24, _
			"Steerpoint 24 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblSTPT_E_24, _
			"Steerpoint 24 East for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElvName_24, _
			"Steerpoint 24 for the flightplan.")
		ttpDtc.SetToolTip(Me.lblElv_24, _
			"Steerpoint 24 Elevation for the flightplan.")
		ttpDtc.SetToolTip(Me.lblAction24, _
			"Steerpoint 24 Action for the flightplan.")
		ttpDtc.SetToolTip(Me.lblStptTarget_24, _
			"Steerpoint 24 Target for the flightplan.")
		ttpDtc.SetToolTip(Me.btnChange_24, _
			"Change Steerpoint 24")

		'Target
		ttpDtc.SetToolTip(Me.lblTGTCamp_TE, _
			"This will indicate if you are looking at the Target list" & vbCrLf & _
			"located in your Callsign.ini (Campaign Targets) or your Mission.ini.")
		' The Target section reuses the steerpoint header pattern with Tgt in the names. Its
		' header label is spelled lblTGTCamp_TE in capitals, unlike the other section headers.
		ttpDtc.SetToolTip(Me.btnTgtCampaign, _
			"Switch viewing to Callsign.ini (Campaign Targets).")
		ttpDtc.SetToolTip(Me.lblTgtCallsignName, _
			"Indicates which Callsign.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlTgtCallsignGreen, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlTgtCallsignRed, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.btnTgtTE, _
			"Switch viewing to Mission.ini.")
		ttpDtc.SetToolTip(Me.lblTgtMissionName, _
			"Indicates which Mission.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlTgtMissionGreen, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlTgtMissionRed, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.btnCopyTgtMtoC, _
			"Copies all Mission.ini Targets to your Callsign.ini.")
		' The target clear text matches the steerpoint clear text apart from the item name, and
		' likewise depends on which file is in view.
		ttpDtc.SetToolTip(Me.btnClearTgt, _
			"Removes all Targets from the Callsign.ini or Mission.ini depending on which you are looking at.")
		ttpDtc.SetToolTip(Me.btnSaveDtcTgt, _
			"Saves the complete Callsign.ini and Mission.ini (if loaded).")

		'Lines
		'Campaign
		ttpDtc.SetToolTip(Me.lblLineCamp_Te, _
			"This will indicate if you are looking at the Lines" & vbCrLf & _
			"located in your Callsign.ini (Campaign Lines) or your Mission.ini.")
		' The Lines header label is lblLineCamp_Te with a lower-case e, the only header whose
		' suffix differs in case. Visual Basic names are not case-sensitive, so the spelling has
		' no effect on which control is referenced.
		ttpDtc.SetToolTip(Me.btnLineCampaign, _
			"Switch viewing to Callsign.ini (Campaign Lines).")
		ttpDtc.SetToolTip(Me.lblLineCallsignName, _
			"Indicates which Callsign.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlLineCallsignGreen, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlLineCallsignRed, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Target Environment
		ttpDtc.SetToolTip(Me.btnLineTE, _
			"Switch viewing to Mission.ini.")
		ttpDtc.SetToolTip(Me.lblLineMissionName, _
			"Indicates which Mission.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlLineMissionGreen, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlLineMissionRed, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Misc
		ttpDtc.SetToolTip(Me.btnCopyLineMtoC, _
			"Copies all Mission.ini Lines to your Callsign.ini.")
		ttpDtc.SetToolTip(Me.btnClearLines, _
			"Removes all Lines from the Callsign.ini or Mission.ini depending on which you are looking at.")
		ttpDtc.SetToolTip(Me.btnSaveDtcLine, _
			"Saves the complete Callsign.ini and Mission.ini (if loaded).")

		'PPT
		'Campaign
		ttpDtc.SetToolTip(Me.lblPptCamp_TE, _
		   "This will indicate if you are looking at the steerpoints" & vbCrLf & _
			"located in your Callsign.ini (Campaign PPT) or your Mission.ini.")
		' PPT is the second of the two sections whose copy buttons get hints for both directions,
		' btnCopyPptMtoC and btnCopyPptCtoM.
		ttpDtc.SetToolTip(Me.btnPPTCampaign, _
			"Switch viewing to Callsign.ini (Campaign PPTs).")
		ttpDtc.SetToolTip(Me.lblPptCallsignName, _
			"Indicates which Callsign.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlPptCallsignGreen, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlPptCallsignRed, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Target Environment
		ttpDtc.SetToolTip(Me.btnPptTE, _
			"Switch viewing to Mission.ini.")
		ttpDtc.SetToolTip(Me.lblPptMissionName, _
			"Indicates which Mission.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlPptMissionGreen, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlPptMissionRed, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Misc
		ttpDtc.SetToolTip(Me.btnCopyPptMtoC, _
			"Copies all Mission.ini PPTs to your Callsign.ini.")
		ttpDtc.SetToolTip(Me.btnCopyPptCtoM, _
			"Copies all Callsign.ini PPTs to your Mission.ini.")
		ttpDtc.SetToolTip(Me.btnClearPPT, _
			"Removes all PPTs from the Callsign.ini or Mission.ini depending on which you are looking at.")
		ttpDtc.SetToolTip(Me.btnSaveDtcPpt, _
			"Saves the complete Callsign.ini and Mission.ini (if loaded).")

		'Harpoon STPT
		'Campaign
		ttpDtc.SetToolTip(Me.lblHpnCamp_TE, _
		   "This will indicate if you are looking at the Harpoon STPT" & vbCrLf & _
			"located in your Callsign.ini (Campaign HPN STPT) or your Mission.ini.")

		' The Harpoon steerpoint section uses Hpn in every control name. It follows the same
		' header, indicator, copy, clear and save layout as the sections above it.
		ttpDtc.SetToolTip(Me.btnHpnCampaign, _
			"Switch viewing to Callsign.ini (Campaign HPN STPT).")
		ttpDtc.SetToolTip(Me.lblHpnCallsignName, _
			"Indicates which Callsign.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlHpnCallsignGreen, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlHpnCallsignRed, _
			"Indicates if you made a change to the Callsign.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Target Environment
		ttpDtc.SetToolTip(Me.btnHpnTE, _
			"Switch viewing to Mission.ini.")
		ttpDtc.SetToolTip(Me.lblHpnMissionName, _
			"Indicates which Mission.ini you are working with.")
		ttpDtc.SetToolTip(Me.pnlHpnMissionGreen, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		ttpDtc.SetToolTip(Me.pnlHpnMissionRed, _
			"Indicates if you made a change to the Mission.ini and did not save yet." & vbCrLf & _
			"Green means saved, Red means you still need to save.")
		'Misc
		ttpDtc.SetToolTip(Me.btnCopyHpnMtoC, _
			"Copies all Mission.ini Lines to your Callsign.ini.")
		ttpDtc.SetToolTip(Me.btnClearHpn, _
			"Removes all Lines from the Callsign.ini or Mission.ini depending on which you are looking at.")
		ttpDtc.SetToolTip(Me.btnSaveDtcHpn, _
			"Saves the complete Callsign.ini and Mission.ini (if loaded).")

		'Weapons
		'C1
		ttpDtc.SetToolTip(Me.lblBQ_C1, _
			"Burst Quantity")
		' Four settings are covered in this grid: burst quantity, burst interval, salvo quantity
		' and salvo interval. Each has twelve labels, suffixes C1 to C6 and then F1 to F6, and all
		' twelve labels of one setting share a single short string. That makes 48 calls in total,
		' with only four distinct texts.
		ttpDtc.SetToolTip(Me.lblBQ_C2, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_C3, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_C4, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_C5, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_C6, _
			"Burst Quantity")
		' The F group starts here and receives exactly the same burst quantity text as the C group
		' above it.
		ttpDtc.SetToolTip(Me.lblBQ_F1, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_F2, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_F3, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_F4, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_F5, _
			"Burst Quantity")
		ttpDtc.SetToolTip(Me.lblBQ_F6, _
			"Burst Quantity")

		'I
		ttpDtc.SetToolTip(Me.lblBI_C1, _
		   "Burst Interval")
		' The burst interval labels follow the same order as the quantity labels above: C1 to C6,
		' then F1 to F6.
		ttpDtc.SetToolTip(Me.lblBI_C2, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_C3, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_C4, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_C5, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_C6, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_F1, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_F2, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_F3, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_F4, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_F5, _
			"Burst Interval")
		ttpDtc.SetToolTip(Me.lblBI_F6, _
			"Burst Interval")

		'Q
		ttpDtc.SetToolTip(Me.lblSQ_C1, _
		   "Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_C2, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_C3, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_C4, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_C5, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_C6, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_F1, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_F2, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_F3, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_F4, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_F5, _
			"Salvo Quantity")
		ttpDtc.SetToolTip(Me.lblSQ_F6, _
			"Salvo Quantity")

		'I
		ttpDtc.SetToolTip(Me.lblSI_C1, _
		   "Salvo Interval")
		' Salvo interval closes the grid. A further column of labels would need one new line in
		' each of the four groups.
		ttpDtc.SetToolTip(Me.lblSI_C2, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_C3, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_C4, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_C5, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_C6, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_F1, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_F2, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_F3, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_F4, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_F5, _
			"Salvo Interval")
		ttpDtc.SetToolTip(Me.lblSI_F6, _
			"Salvo Interval")

		'C2
		ttpDtc.SetToolTip(Me.lblFlare_C, _
		   "Flare bingo value, if you get below this value and bingo is enabled you get a warning.")
		' The chaff bingo text is the flare text with the word swapped. Both describe a warning
		' below the set value that depends on bingo being enabled, which ties these labels to the
		' chbBingo checkbox hint further down.
		ttpDtc.SetToolTip(Me.lblChaff_C, _
			"Chaff bingo value, if you get below this value and bingo is enabled you get a warning.")

		'Misc
		ttpDtc.SetToolTip(Me.chbREQJAM, _
		   "Enables/disables the counter VMU message used to indicate that" & vbCrLf & _
			"the EWS has determined that the jammer should be enabled and manual consent is requested.")
		' chbREQJAM and chbREQCTR share the first line of their text and differ only in the
		' second, jammer versus expendables. The two hints are built from the same opening phrase
		' joined with vbCrLf.
		ttpDtc.SetToolTip(Me.chbREQCTR, _
		   "Enables/disables the counter VMU message used to indicate that" & vbCrLf & _
			"the EWS has determined that expendables should be dispensed and manual consent is requested.")
		ttpDtc.SetToolTip(Me.chbFeedback, _
		   "Enables/disables the CHAFF FLARE VMU message used to indicate that an expendable program has been initiated.")
		' The bingo checkbox hint covers two messages, LOW and OUT; the flare and chaff labels
		' above hold the quantity at which LOW is raised.
		ttpDtc.SetToolTip(Me.chbBingo, _
			"Enables both the LOW VMU message used to indicate that an expendable has reached" & vbCrLf & _
			"the bingo quantity and the OUT VMU message is used to indicate that an expendable is depleted.")
		' The bullseye hint is the only text in this block that refers to a steerpoint number. It
		' points at STPT 25, one past the 24 steerpoint rows set at the top of the method.
		ttpDtc.SetToolTip(Me.chbBullseye, _
			"Enables/disables the bullseye information on the MFD." & vbCrLf & _
			"The bullseye is stored as STPT 25.")

		'Comms
		ttpDtc.SetToolTip(Me.lblPreset_1, _
		   "This channel is active after the DTC has been loaded.")
		' Each preset combo box repeats the text of its label, so the same hint appears whether
		' the pointer is over the caption or over the list itself.
		ttpDtc.SetToolTip(Me.cboPreset_1, _
			"This channel is active after the DTC has been loaded.")
		ttpDtc.SetToolTip(Me.lblPreset_2, _
			"This channel is active after the DTC has been loaded.")
		ttpDtc.SetToolTip(Me.cboPreset_2, _
			"This channel is active after the DTC has been loaded.")
		' The comment boxes get the word Comment followed directly by their current Text. A box
		' holding 255.0 shows Comment255.0, and an empty box shows just Comment. The value is
		' copied into the tooltip when this line runs, so later typing in the box does not change
		' the hint until SetToolTips is called again.
		ttpDtc.SetToolTip(Me.txtUHF_1, _
			"Comment" & txtUHF_1.Text)
		ttpDtc.SetToolTip(Me.txtUHF_2, _
			"Comment" & txtUHF_2.Text)
		ttpDtc.SetToolTip(Me.txtUHF_3, _
			"Comment" & txtUHF_3.Text)
		ttpDtc.SetToolTip(Me.txtUHF_4, _
			"Comment" & txtUHF_4.Text)
		ttpDtc.SetToolTip(Me.txtUHF_5, _
			"Comment" & txtUHF_5.Text)
		ttpDtc.SetToolTip(Me.txtUHF_6, _
			"Comment" & txtUHF_6.Text)
		ttpDtc.SetToolTip(Me.txtUHF_7, _
			"Comment" & txtUHF_7.Text)
		ttpDtc.SetToolTip(Me.txtUHF_8, _
			"Comment" & txtUHF_8.Text)
		ttpDtc.SetToolTip(Me.txtUHF_9, _
			"Comment" & txtUHF_9.Text)
		ttpDtc.SetToolTip(Me.txtUHF_10, _
			"Comment" & txtUHF_10.Text)
		ttpDtc.SetToolTip(Me.txtUHF_11, _
			"Comment" & txtUHF_11.Text)
		ttpDtc.SetToolTip(Me.txtUHF_12, _
			"Comment" & txtUHF_12.Text)
		ttpDtc.SetToolTip(Me.txtUHF_13, _
			"Comment" & txtUHF_13.Text)
		ttpDtc.SetToolTip(Me.txtUHF_14, _
			"Comment" & txtUHF_14.Text)
		ttpDtc.SetToolTip(Me.txtUHF_15, _
			"Comment" & txtUHF_15.Text)
		ttpDtc.SetToolTip(Me.txtUHF_16, _
			"Comment" & txtUHF_16.Text)
		ttpDtc.SetToolTip(Me.txtUHF_17, _
			"Comment" & txtUHF_17.Text)
		ttpDtc.SetToolTip(Me.txtUHF_18, _
			"Comment" & txtUHF_18.Text)
		ttpDtc.SetToolTip(Me.txtUHF_19, _
			"Comment" & txtUHF_19.Text)
		ttpDtc.SetToolTip(Me.txtUHF_20, _
			"Comment" & txtUHF_20.Text)

		' The twenty VHF boxes repeat the UHF pattern exactly and read each box's Text at call
		' time, so the same snapshot rule holds for both banks of twenty.
		ttpDtc.SetToolTip(Me.txtVHF_1, _
			"Comment" & txtVHF_1.Text)
		ttpDtc.SetToolTip(Me.txtVHF_2, _
			"Comment" & txtVHF_2.Text)
		ttpDtc.SetToolTip(Me.txtVHF_3, _
			"Comment" & txtVHF_3.Text)
		ttpDtc.SetToolTip(Me.txtVHF_4, _
			"Comment" & txtVHF_4.Text)
		ttpDtc.SetToolTip(Me.txtVHF_5, _
			"Comment" & txtVHF_5.Text)
		ttpDtc.SetToolTip(Me.txtVHF_6, _
			"Comment" & txtVHF_6.Text)
		ttpDtc.SetToolTip(Me.txtVHF_7, _
			"Comment" & txtVHF_7.Text)
		ttpDtc.SetToolTip(Me.txtVHF_8, _
			"Comment" & txtVHF_8.Text)
		ttpDtc.SetToolTip(Me.txtVHF_9, _
			"Comment" & txtVHF_9.Text)
		ttpDtc.SetToolTip(Me.txtVHF_10, _
			"Comment" & txtVHF_10.Text)
		ttpDtc.SetToolTip(Me.txtVHF_11, _
			"Comment" & txtVHF_11.Text)
		ttpDtc.SetToolTip(Me.txtVHF_12, _
			"Comment" & txtVHF_12.Text)
		ttpDtc.SetToolTip(Me.txtVHF_13, _
			"Comment" & txtVHF_13.Text)
		ttpDtc.SetToolTip(Me.txtVHF_14, _
			"Comment" & txtVHF_14.Text)
		ttpDtc.SetToolTip(Me.txtVHF_15, _
			"Comment" & txtVHF_15.Text)
		ttpDtc.SetToolTip(Me.txtVHF_16, _
			"Comment" & txtVHF_16.Text)
		ttpDtc.SetToolTip(Me.txtVHF_17, _
			"Comment" & txtVHF_17.Text)
		ttpDtc.SetToolTip(Me.txtVHF_18, _
			"Comment" & txtVHF_18.Text)
		ttpDtc.SetToolTip(Me.txtVHF_19, _
			"Comment" & txtVHF_19.Text)
		ttpDtc.SetToolTip(Me.txtVHF_20, _
			"Comment" & txtVHF_20.Text)

		'Target
		ttpDtc.SetToolTip(Me.lblELV_Val, _
		   "Apt Elvation." & vbCrLf & _
		   "Orange color means that there is a difference between terrain elevation and db value." & vbCrLf & _
		   "Terrain elevation is shown in this case." & Me.lblELV_Val.Text)

		'RefPts
		ttpDtc.SetToolTip(Me.grpVIP, _
		   "VIP = Visual Initial Point.")
		' The reference point group boxes get expansions of the abbreviations used in their names.
		' The plain VIP and VRP groups get one line, and each PUP or OA group gets two lines
		' joined with vbCrLf.
		ttpDtc.SetToolTip(Me.grpVIPPUP, _
			"VIP = Visual Initial Point." & vbCrLf & _
		   "PUP = Pull Up Point.")
		ttpDtc.SetToolTip(Me.grpVIPOA1, _
			"VIP = Visual Initial Point." & vbCrLf & _
		   "OA = Offset Aimpoint.")
		ttpDtc.SetToolTip(Me.grpVIPOA2, _
			"VIP = Visual Initial Point." & vbCrLf & _
		   "OA = Offset Aimpoint.")

		' The four VRP groups mirror the four VIP groups above, with the VRP expansion as the
		' first line of each.
		ttpDtc.SetToolTip(Me.grpVRP, _
			"VRP = Visual Reference Point.")
		ttpDtc.SetToolTip(Me.grpVRPPUP, _
			"VRP = Visual Reference Point." & vbCrLf & _
		   "PUP = Pull Up Point.")
		ttpDtc.SetToolTip(Me.grpVRPOA1, _
			"VRP = Visual Reference Point." & vbCrLf & _
		   "OA = Offset Aimpoint.")
		ttpDtc.SetToolTip(Me.grpVRPOA2, _
			"VRP = Visual Reference Point." & vbCrLf & _
		   "OA = Offset Aimpoint.")

		'Selection
		ttpDtc.SetToolTip(Me.pnlRefLeft, _
		   "Selects if VIP, VRP or none is active (Visible on the HUD).")
		' Only the left selection panel's text adds that the active point is visible on the HUD;
		' the centre and right panels get the shorter sentence.
		ttpDtc.SetToolTip(Me.pnlRefCenter, _
			"Selects if VIP, VRP or none is active.")
		ttpDtc.SetToolTip(Me.pnlRefRight, _
			"Selects if VIP, VRP or none is active.")

		'Reset
		ttpDtc.SetToolTip(Me.btnNone, _
		   "Resets all VIP, VRP and OAs to zero.")

		' The three preset buttons share one three-line pattern. It names the delivery, says the
		' values also go to the Datacard, and names the tab with the details. The tab names inside
		' these strings should be kept in step with the tabs if those are renamed.
		ttpDtc.SetToolTip(Me.btnPopUp, _
		   "Sets the calculated VIP, VRP and OAs for a pop-up." & vbCrLf & _
		   "Values are also transferred to the Datacard." & vbCrLf & _
			"See the Pop-Up tab for more info.")
		ttpDtc.SetToolTip(Me.btnHADB, _
			"Sets the calculated VIP, VRP and OAs for a High Alt Dive Bombing (HADB)." & vbCrLf & _
			"Values are also transferred to the Datacard." & vbCrLf & _
			"See the HADB tab for more info.")
		ttpDtc.SetToolTip(Me.btnTOSS, _
		   "Sets the calculated VIP, VRP and OAs for a Dive TOSS." & vbCrLf & _
		   "Values are also transferred to the Datacard." & vbCrLf & _
		   "See the TOSS tab for more info.")

		'Symbology
		' Line 1
		ttpDtc.SetToolTip(Me.lblColor, _
			"Select the color of the HUD text.")
		' The first symbology line explains HUD panel switch positions. Each hint expands its
		' switch's setting abbreviations within one sentence, so it stays on a single tooltip
		' line.
		ttpDtc.SetToolTip(Me.lblSymWheelPos, _
		   "Position of the HUD on/off wheel, left upper wheel on the ICP")
		ttpDtc.SetToolTip(Me.lblScales, _
		 "Scales switch position on the HUD panel, VV = Vertical Velocity, VAH = Velocity Altitude and Heading.")
		ttpDtc.SetToolTip(Me.lblFPM, _
		 "FPM switch position on the HUD panel, ATT = Attitude (horizon lines), FPM = Flight Path Marker.")
		ttpDtc.SetToolTip(Me.lblDED, _
		 "DED switch position on the HUD panel, DED = Data Entry Display, PFL = Pilot Fault List.")
		ttpDtc.SetToolTip(Me.lblVelocity, _
		 "Velocity switch position on the HUD panel, CAS = Calibrated airspeed, TAS = True airspeed, GND SPD = Ground Speed.")
		ttpDtc.SetToolTip(Me.lblAlt, _
		"Altitude switch position on the HUD panel, Radar = Radar Altitude, Baro = Barometric altitude , Auto = switches between Baro and radar.")
		' Line 2
		ttpDtc.SetToolTip(Me.lblMasterMode, _
			"Master mode after DTC has been loaded.")
		' The three altitude low warning labels differ only in their reference: above ground
		' level, above mean sea level, and terrain following.
		ttpDtc.SetToolTip(Me.lblALOW_AGL, _
		   "Altitude Low Warning, above ground level")
		ttpDtc.SetToolTip(Me.lblALOW_MSL, _
			"Altitude Low Warning, above mean sea level")
		ttpDtc.SetToolTip(Me.lblALOW_TFadv, _
		   "Altitude Low Warning, for Terrain Following")
		ttpDtc.SetToolTip(Me.lblWingSpan, _
		   "Width of the gun funnel")
		' This fuel bingo label is separate from the flare and chaff bingo labels and from
		' chbBingo; its hint speaks only of fuel.
		ttpDtc.SetToolTip(Me.lblBingo, _
		   "When reaching this fuel value you get a warning")

		'Weapons
		ttpDtc.SetToolTip(Me.lblMasterArm, _
			"Position of the master arm switch on the Misc panel")
		' Each label in this weapon settings block gets a description of the cockpit function it
		' sets. The two AIM-9 labels get multi-line texts, the second split over four lines with
		' vbCrLf.
		ttpDtc.SetToolTip(Me.lblLaser, _
			"How much time before bomb impact the laser will be active.")
		ttpDtc.SetToolTip(Me.lblAIM9_1, _
		   "Spot mode requires the pilot to place the diamond on the target." & vbCrLf & _
		   "Scan mode provides a larger FOV for the seeker head to detect targets.")
		ttpDtc.SetToolTip(Me.lblAIM9_2, _
		   "Threshold Detection (TD) and By-Pass (BP) modes provide auto-uncage capability." & vbCrLf & _
		   "When the IR signature detected by the seeker head (direction is indicated by the diamond in the HUD" & vbCrLf & _
		   "rises above a preset level (potentially a target or a large heat source), in TD mode," & vbCrLf & _
		   "the seeker head will uncage automatically.")
		ttpDtc.SetToolTip(Me.lblTargetSize, _
			"Selectable AMRAAM Target Size.")
		' The three auto power-up labels describe one feature: an on and off setting, a direction
		' relative to a steerpoint, and the steerpoint itself.
		ttpDtc.SetToolTip(Me.lblAutoPwr, _
			"Enables/disables the auto power-up for A-G missiles.")
		ttpDtc.SetToolTip(Me.lblAutoPwrDir, _
			"Sets the direction of a STPT where the auto power-up should occur.")
		ttpDtc.SetToolTip(Me.lblAutoPwrWpt, _
		   "Sets the STPT where the auto power-up should occur.")

		'Weapons C1

		'Bombs First
		'Submode
		ttpDtc.SetToolTip(Me.lblSubMode_1, _
		   "CCRP = Continuously Computed Release Point." & vbCrLf & _
			"CCIP = Continuously Computed Impact Point." & vbCrLf & _
		   "DTOS = Dive Toss." & vbCrLf & _
		   "LADD = Low Altitude Drogue Delivery.")
		'Fuze
		ttpDtc.SetToolTip(Me.lblFuze_1, _
			"Bomb fuze setting, NSTL = Nose and Tail.")
		'Sngle or Pair
		ttpDtc.SetToolTip(Me.lblSGL_PAIR_1, _
		   "SGL = Single, 1 bomb at the time, Pair 2 bombs at the time.")
		'Spacing
		ttpDtc.SetToolTip(Me.lblSpacing_1, _
		   "How many feet the bombs will be apart when hitting the ground.")
		'Pulse
		ttpDtc.SetToolTip(Me.lblPulse_1, _
		   "How many bombs will be released. With setting pair, this will be double.")

		'Angle
		ttpDtc.SetToolTip(Me.lblAngle_1, _
			"Upwards TOSS angle for CCRP and DTOS. This value is used by the FCC to calculate the bomb loft and bomb release cues.")

		'Arming Dealy
		ttpDtc.SetToolTip(Me.lblC1_AD1_1, _
		   "Arming delay for General Purpose weapons or Laserguided weapons, NOSE fuze.")
		' The first bomb block gives its two C1 arming delay labels separate texts for the NOSE
		' and TAIL fuze. The single C2 delay label and the C2 burst altitude label both refer to
		' weapons that need a burst altitude.
		ttpDtc.SetToolTip(Me.lblC1_AD2_1, _
			"Arming delay for General Purpose weapons or Laserguided weapons, TAIL fuze.")
		ttpDtc.SetToolTip(Me.lblC2_AD_1, _
			"Arming delay for Cluster Bomb Units or any weapon requiring a Burst Altitude (BA).")
		'Burst
		ttpDtc.SetToolTip(Me.lblC2_BA_1, _
			"Burst Altitude for Cluster Bomb Units or any weapon requiring a Burst Altitude (BA)")

		'Bombs Second
		'Submode
		ttpDtc.SetToolTip(Me.lblSubMode_2, _
		   "CCRP = Continuously Computed Release Point." & vbCrLf & _
			"CCIP = Continuously Computed Impact Point." & vbCrLf & _
		   "DTOS = Dive Toss." & vbCrLf & _
		   "LADD = Low Altitude Drogue Delivery.")
		'Fuze
		ttpDtc.SetToolTip(Me.lblFuze_2, _
			"Bomb fuze setting, NSTL = Nose and Tail.")
		'Sngle or Pair
		ttpDtc.SetToolTip(Me.lblSGL_PAIR_2, _
		   "SGL = Single, 1 bomb at the time, Pair 2 bombs at the time.")
		'Spacing
		ttpDtc.SetToolTip(Me.lblSpacing_2, _
		   "How many feet the bombs will be apart when hitting the ground.")
		'Pulse
		ttpDtc.SetToolTip(Me.lblPulse_2, _
		   "How many bombs will be released. With setting pair, this will be double.")

		'Angle
		ttpDtc.SetToolTip(Me.lblAngle_2, _
			"Upwards TOSS angle for CCRP and DTOS. This value is used by the FCC to calculate the bomb loft and bomb release cues.")

		'Arming Dealy
		ttpDtc.SetToolTip(Me.lblC1_AD1_2, _
		   "Arming delay for General Purpose weapons or Laserguided weapons, NOSE fuze.")
		' The second bomb block repeats the first with every name ending in _2 instead of _1, and
		' every string is identical, so wording changes belong in both blocks.
		ttpDtc.SetToolTip(Me.lblC1_AD2_2, _
			"Arming delay for General Purpose weapons or Laserguided weapons, TAIL fuze.")
		ttpDtc.SetToolTip(Me.lblC2_AD_2, _
			"Arming delay for Cluster Bomb Units or any weapon requiring a Burst Altitude (BA).")
		'Burst
		ttpDtc.SetToolTip(Me.lblC2_BA_2, _
			"Burst Altitude for Cluster Bomb Units or any weapon requiring a Burst Altitude (BA)")

	End Sub

End Class
