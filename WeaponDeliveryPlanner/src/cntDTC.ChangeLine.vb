Option Strict Off
Option Explicit On

Imports MILDial

Partial Public Class cntDTC
	Inherits System.Windows.Forms.UserControl
	
	''' <summary>
	''' Opens the edit dialog for one line steerpoint and, if the user confirms, writes the new
	''' coordinates to the data-cartridge labels and to one row of the campaign or mission line
	''' table. LineNr is expected in 31 to 50, which maps to label suffix 1 to 20 and table row 0 to
	''' 19.
	''' </summary>
	Private Sub ChangeLine(ByVal LineNr As Integer)
		
		Dim objCLine As New fclsChangeLineSTPT
		Dim strCoords As String 'variable for the degrees position of the point
		Dim EastFeet As String 'variable for feet based East position
		Dim NorthFeet As String 'variable for feet based North position
		Dim strEmptyCoords As String 'variable for handling 0.00000 degrees position
		Dim strZeroFeet As String 'variable for handling feet output of 0.000000 degrees position
		
		'enter initial values if no point has been set
		strEmptyCoords = "00,00.000/000,00.000"
		strZeroFeet = "0.000000, 0.000000"
		
		'for working with CCIP version don't check TE limits
		If Not blnVersion Then
			' When blnVersion is False, the campaign line table is always used and the campaign
			' saved flag is cleared. blnCamp_TE is not local, so this value stays set after the
			' call returns.
			blnCamp_TE = True
		End If
		
		'assign values from list to be changed
		Select Case LineNr
			' Copies the current label text into the shared fields so the dialog opens with the
			' existing point. A LineNr outside 31 to 50 matches no case and leaves strSTPT_N and
			' strSTPT_E holding whatever they held before.
			Case 31
				strSTPT_N = lblLine_N_1.Text
				strSTPT_E = lblLine_E_1.Text
			Case 32
				strSTPT_N = lblLine_N_2.Text
				strSTPT_E = lblLine_E_2.Text
			Case 33
				strSTPT_N = lblLine_N_3.Text
				strSTPT_E = lblLine_E_3.Text
			Case 34
				strSTPT_N = lblLine_N_4.Text
				strSTPT_E = lblLine_E_4.Text
			Case 35
				strSTPT_N = lblLine_N_5.Text
				strSTPT_E = lblLine_E_5.Text
			Case 36
				strSTPT_N = lblLine_N_6.Text
				strSTPT_E = lblLine_E_6.Text
			Case 37
				strSTPT_N = lblLine_N_7.Text
				strSTPT_E = lblLine_E_7.Text
			Case 38
				strSTPT_N = lblLine_N_8.Text
				strSTPT_E = lblLine_E_8.Text
			Case 39
				strSTPT_N = lblLine_N_9.Text
				strSTPT_E = lblLine_E_9.Text
			Case 40
				strSTPT_N = lblLine_N_10.Text
				strSTPT_E = lblLine_E_10.Text
			Case 41
				strSTPT_N = lblLine_N_11.Text
				strSTPT_E = lblLine_E_11.Text
			Case 42
				strSTPT_N = lblLine_N_12.Text
				strSTPT_E = lblLine_E_12.Text
			Case 43
				strSTPT_N = lblLine_N_13.Text
				strSTPT_E = lblLine_E_13.Text
			Case 44
				strSTPT_N = lblLine_N_14.Text
				strSTPT_E = lblLine_E_14.Text
			Case 45
				strSTPT_N = lblLine_N_15.Text
				strSTPT_E = lblLine_E_15.Text
			Case 46
				strSTPT_N = lblLine_N_16.Text
				strSTPT_E = lblLine_E_16.Text
			Case 47
				strSTPT_N = lblLine_N_17.Text
				strSTPT_E = lblLine_E_17.Text
			Case 48
				strSTPT_N = lblLine_N_18.Text
				strSTPT_E = lblLine_E_18.Text
			Case 49
				strSTPT_N = lblLine_N_19.Text
				strSTPT_E = lblLine_E_19.Text
			Case 50
				strSTPT_N = lblLine_N_20.Text
				strSTPT_E = lblLine_E_20.Text
		End Select
		
		'set the point for battle space display
		objCLine.LineNr = LineNr
		' The dialog is pre-filled from these fields and later read back through the same fields,
		' so they carry both the input and the result.
		objCLine.strSTPT_N = strSTPT_N
		objCLine.strSTPT_E = strSTPT_E
		' ShowDialog is modal, so the code below runs only after the dialog closes and
		' DialogResult is set.
		objCLine.ShowDialog()
		
		'save information from according dialog sheet
		If objCLine.DialogResult = Windows.Forms.DialogResult.OK Then
			
			strSTPT_N = objCLine.strSTPT_N
			strSTPT_E = objCLine.strSTPT_E
			' Builds the combined "north/east" string, for example "00,00.000/000,00.000", in the
			' same layout as strEmptyCoords.
			strCoords = strSTPT_N & "/" & strSTPT_E
			
			Dim strFeet As String
			If strCoords = strEmptyCoords Then
				strFeet = strZeroFeet
			Else
				strFeet = objC.CoordsToFeet(strCoords)
			End If
			
			' The feet values stay strings here and are turned into Single only when they are
			' stored in a table row.
			NorthFeet = objC.GetNorthFeet(strFeet)
			EastFeet = objC.GetEastFeet(strFeet)
			
			'change DTC output
			'assign strSTPT_N to cntDTC.lblLine_N_1.text for DTC output
			'assign strSTPT_E to cntDTC.lblLine_E_1.text for DTC output
			Select Case LineNr
				' The table row index is always LineNr minus 31. For example, LineNr 37 updates
				' lblLine_N_7 and lblLine_E_7 and writes row 6. A LineNr outside 31 to 50 writes
				' no label and no row.
				Case 31
					' The labels are set before CSng runs. If NorthFeet or EastFeet cannot be
					' converted to Single, the labels already show the new point but the table row
					' is not changed.
					lblLine_N_1.Text = strSTPT_N
					lblLine_E_1.Text = strSTPT_E
					If blnCamp_TE = True Then
						' North feet always go into FalconX and east feet into FalconY. The same
						' pairing is used in every case and in both tables.
						fclsMain.tblCampLine(0).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(0).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(0).North = strSTPT_N
						fclsMain.tblCampLine(0).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(0).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(0).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(0).North = strSTPT_N
						fclsMain.tblMissionLine(0).East = strSTPT_E
					End If
				' Every remaining case follows the same pattern as LineNr 31, with the label
				' suffix and row index both moving up by one.
				Case 32
					lblLine_N_2.Text = strSTPT_N
					lblLine_E_2.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(1).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(1).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(1).North = strSTPT_N
						fclsMain.tblCampLine(1).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(1).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(1).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(1).North = strSTPT_N
						fclsMain.tblMissionLine(1).East = strSTPT_E
					End If
				Case 33
					lblLine_N_3.Text = strSTPT_N
					lblLine_E_3.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(2).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(2).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(2).North = strSTPT_N
						fclsMain.tblCampLine(2).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(2).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(2).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(2).North = strSTPT_N
						fclsMain.tblMissionLine(2).East = strSTPT_E
					End If
				Case 34
					lblLine_N_4.Text = strSTPT_N
					lblLine_E_4.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(3).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(3).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(3).North = strSTPT_N
						fclsMain.tblCampLine(3).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(3).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(3).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(3).North = strSTPT_N
						fclsMain.tblMissionLine(3).East = strSTPT_E
					End If
				Case 35
					lblLine_N_5.Text = strSTPT_N
					lblLine_E_5.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(4).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(4).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(4).North = strSTPT_N
						fclsMain.tblCampLine(4).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(4).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(4).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(4).North = strSTPT_N
						fclsMain.tblMissionLine(4).East = strSTPT_E
					End If
				Case 36
					lblLine_N_6.Text = strSTPT_N
					lblLine_E_6.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(5).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(5).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(5).North = strSTPT_N
						fclsMain.tblCampLine(5).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(5).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(5).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(5).North = strSTPT_N
						fclsMain.tblMissionLine(5).East = strSTPT_E
					End If
				Case 37
					lblLine_N_7.Text = strSTPT_N
					lblLine_E_7.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(6).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(6).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(6).North = strSTPT_N
						fclsMain.tblCampLine(6).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(6).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(6).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(6).North = strSTPT_N
						fclsMain.tblMissionLine(6).East = strSTPT_E
					End If
				Case 38
					lblLine_N_8.Text = strSTPT_N
					lblLine_E_8.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(7).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(7).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(7).North = strSTPT_N
						fclsMain.tblCampLine(7).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(7).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(7).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(7).North = strSTPT_N
						fclsMain.tblMissionLine(7).East = strSTPT_E
					End If
				Case 39
					lblLine_N_9.Text = strSTPT_N
					lblLine_E_9.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(8).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(8).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(8).North = strSTPT_N
						fclsMain.tblCampLine(8).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(8).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(8).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(8).North = strSTPT_N
						fclsMain.tblMissionLine(8).East = strSTPT_E
					End If
				Case 40
					lblLine_N_10.Text = strSTPT_N
					lblLine_E_10.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(9).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(9).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(9).North = strSTPT_N
						fclsMain.tblCampLine(9).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(9).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(9).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(9).North = strSTPT_N
						fclsMain.tblMissionLine(9).East = strSTPT_E
					End If
				Case 41
					lblLine_N_11.Text = strSTPT_N
					lblLine_E_11.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(10).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(10).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(10).North = strSTPT_N
						fclsMain.tblCampLine(10).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(10).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(10).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(10).North = strSTPT_N
						fclsMain.tblMissionLine(10).East = strSTPT_E
					End If
				Case 42
					lblLine_N_12.Text = strSTPT_N
					lblLine_E_12.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(11).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(11).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(11).North = strSTPT_N
						fclsMain.tblCampLine(11).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(11).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(11).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(11).North = strSTPT_N
						fclsMain.tblMissionLine(11).East = strSTPT_E
					End If
				Case 43
					lblLine_N_13.Text = strSTPT_N
					lblLine_E_13.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(12).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(12).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(12).North = strSTPT_N
						fclsMain.tblCampLine(12).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(12).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(12).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(12).North = strSTPT_N
						fclsMain.tblMissionLine(12).East = strSTPT_E
					End If
				Case 44
					lblLine_N_14.Text = strSTPT_N
					lblLine_E_14.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(13).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(13).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(13).North = strSTPT_N
						fclsMain.tblCampLine(13).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(13).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(13).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(13).North = strSTPT_N
						fclsMain.tblMissionLine(13).East = strSTPT_E
					End If
				Case 45
					lblLine_N_15.Text = strSTPT_N
					lblLine_E_15.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(14).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(14).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(14).North = strSTPT_N
						fclsMain.tblCampLine(14).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(14).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(14).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(14).North = strSTPT_N
						fclsMain.tblMissionLine(14).East = strSTPT_E
					End If
				Case 46
					lblLine_N_16.Text = strSTPT_N
					lblLine_E_16.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(15).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(15).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(15).North = strSTPT_N
						fclsMain.tblCampLine(15).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(15).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(15).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(15).North = strSTPT_N
						fclsMain.tblMissionLine(15).East = strSTPT_E
					End If
				Case 47
					lblLine_N_17.Text = strSTPT_N
					lblLine_E_17.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(16).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(16).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(16).North = strSTPT_N
						fclsMain.tblCampLine(16).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(16).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(16).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(16).North = strSTPT_N
						fclsMain.tblMissionLine(16).East = strSTPT_E
					End If
				Case 48
					lblLine_N_18.Text = strSTPT_N
					lblLine_E_18.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(17).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(17).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(17).North = strSTPT_N
						fclsMain.tblCampLine(17).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(17).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(17).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(17).North = strSTPT_N
						fclsMain.tblMissionLine(17).East = strSTPT_E
					End If
				Case 49
					lblLine_N_19.Text = strSTPT_N
					lblLine_E_19.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(18).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(18).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(18).North = strSTPT_N
						fclsMain.tblCampLine(18).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(18).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(18).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(18).North = strSTPT_N
						fclsMain.tblMissionLine(18).East = strSTPT_E
					End If
				Case 50
					lblLine_N_20.Text = strSTPT_N
					lblLine_E_20.Text = strSTPT_E
					If blnCamp_TE = True Then
						fclsMain.tblCampLine(19).FalconX = CSng(NorthFeet)
						fclsMain.tblCampLine(19).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblCampLine(19).North = strSTPT_N
						fclsMain.tblCampLine(19).East = strSTPT_E
					ElseIf blnCamp_TE = False Then
						fclsMain.tblMissionLine(19).FalconX = CSng(NorthFeet)
						fclsMain.tblMissionLine(19).FalconY = CSng(EastFeet)
						'only for SD export in target elevation
						fclsMain.tblMissionLine(19).North = strSTPT_N
						fclsMain.tblMissionLine(19).East = strSTPT_E
					End If
			End Select
			
			'set label visibility
			LabelVisCheckLine()
			
		End If
		
		' This uses the same flag that picked the table, so the saved flag that is cleared belongs
		' to the table that was written. A cancelled edit leaves the flags as they were.
		If objCLine.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
		If blnCamp_TE = True Then
			blnCallsignSaved = False
		Else
			blnMissionSaved = False
		End If
		
		'check if config is saved or not
		Check_Saved_Status()
		
	End Sub
End Class
