' Builds the surface-to-air site tables for the loaded campaign by walking every battalion and
' keeping those whose class-info byte marks them as air defence. Opposing battalions pass through
' an inactive flag test, a JSTAR-range test, a spot-age test against ReconLossTime and a moving
' flag test, which together set FoundSam. Found ones with a live radar go to tblAF_PPT, and found
' ones without a live radar, other than SA-13, SA-15 and SA-17, go to tblSamNoRadar; inactive,
' unspotted or moving ones go to the tblCheat_* lists. The player's own battalions skip those
' tests and go to tblSamOwnSide when their radar is alive. Per-type checkboxes on the form decide
' which types reach tblAF_PPT, tblSamOwnSide and the log, and each table is paired with an nmbOf*
' counter that is reset before refilling. Opposing battalions of a ticked type that are not found
' are written one line each to SAMlog.txt in ProgramPath.
#Region " Imports "

Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports DorveTo

#End Region

Partial Public Class fclsMain
	Inherits System.Windows.Forms.Form

#Region " SAMs "

	Public Sub SAMs()
		' Both guards return before the resets below, so an early exit leaves the tables and
		' counters from any earlier run exactly as they were.
		If blnMissionLoaded = False Then Exit Sub
		If BattalionNR = 0 Then Exit Sub

		' ReconLossTime is indexed by the unit's MoveType (classNr below), so it needs one slot
		' for each move type from 0 to 7; a MoveType above 7 would throw IndexOutOfRangeException
		' at the age test. Slot 0 is a full CampaignHours and the rest are multiples of
		' CampaignMinutes. Slot 2 is read, but it never changes the outcome, because every branch
		' of the age tests sends classNr 2 to airblock.
		ReDim ReconLossTime(7)
		ReconLossTime(0) = L.CampaignHours	' Veh
		ReconLossTime(1) = 20 * L.CampaignMinutes	' Soft
		ReconLossTime(2) = 10 * L.CampaignMinutes	' Arty
		ReconLossTime(3) = 10 * L.CampaignMinutes	' Army
		ReconLossTime(4) = 1 * L.CampaignMinutes	' Air
		ReconLossTime(5) = 1 * L.CampaignMinutes	' Sea
		ReconLossTime(6) = 10 * L.CampaignMinutes	' Sub
		ReconLossTime(7) = 10 * L.CampaignMinutes	' Unknow

		Dim pointClass As Integer
		Dim classNr As Integer
		' teStr starts as the existing TeFile text. Each opposing battalion of a ticked type that
		' is not found appends one line, and the whole string becomes SAMlog.txt at the end.
		Dim teStr As String = TeFile
		Dim battalionName As String
		Dim vehicleName As String
		Dim baseID As Integer
		Dim typeID As Integer
		Dim dataType As Integer
		Dim Report As String
		Dim FoundSam As Boolean
		Dim SamRng As Integer
		Dim BatNr As Integer
		Dim FoundVeh As Integer
		Dim unitID As Integer
		' Jrev holds the campaign time compared against CurrentTime in the unspotted branch. It is
		' declared UInteger, so the age subtraction there relies on Jrev never exceeding
		' CurrentTime at that point.
		Dim Jrev As UInteger
		Dim arriveTime As UInteger
		' One clsCoordinates instance is reused for every feet-to-coordinate conversion in the
		' loop, whichever table the entry belongs to.
		Dim myCoordinates As New clsCoordinates
		Dim myDecimalCoordinates As String
		' FoundComma holds the zero-based position of the last '/' in the coordinate string, not
		' of a comma.
		Dim FoundComma As Integer
		Dim SW As System.IO.StreamWriter
		' status is assigned only in the inactive, not-spotted and moving branches. Every path
		' that leaves FoundSam False passes through one of them, so when a log line is written,
		' status describes the current battalion.
		Dim status As String = ""
		Dim vehicleIndex As Integer

		' ReDim to -1 leaves each table as a zero-length array rather than Nothing, so .Length is
		' 0 when no battalion qualifies.
		ReDim tblAF_PPT(-1)
		ReDim tblCheat_PptNoSpot(-1)
		ReDim tblCheat_PptOnMove(-1)
		ReDim tblCheat_PptInActive(-1)
		ReDim tblSamNoRadar(-1)
		ReDim tblSamOwnSide(-1)

		' Each counter is both the number of filled entries and the index of the next one, so it
		' must return to 0 together with its table; the append pattern ReDim Preserve tbl(n),
		' fill, n += 1 depends on that.
		nmbOfPPT = 0
		nmbOfCheatPPTNoSpot = 0
		nmbOfCheatPPTOnMove = 0
		nmbOfCheatPPTInActive = 0
		nmbOfSamNoRadar = 0
		nmbOfSamOwnSide = 0

		' Walks every battalion in table order. Per battalion the lookups chain from entityType -
		' 100 to a class table entry, then to unit data, then to the first vehicle slot, then to
		' that vehicle's class table entry, then to vehicle data. An entityType below 100, or any
		' index past the end of a table, throws IndexOutOfRangeException here.
		For BatNr = 0 To BattalionTable.Length - 1
			' Entity types are offset by 100 from class table indices; for example, entityType 250
			' reads classTableEntries(150), and the same expression is passed later to
			' SamRadarAlive.
			baseID = BattalionTable(BatNr).entityType - 100
			typeID = classTableEntries(baseID).dataType
			' The unit name is stored as a character array. The string built from it goes through
			' L.FixName before it is compared with "Tank" and "SP Guns".
			battalionName = L.FixName(New String(UnitDataEntries(typeID).Name))
			' classNr is the unit's MoveType. It later selects the ReconLossTime slot and the
			' class-2 shortcut to airblock.
			classNr = UnitDataEntries(typeID).MoveType
			' Slot 0 of the unit's vehicle list decides vehicleName for every battalion except the
			' STA, Tank and SP Guns cases below, where a scan of all slots may replace it.
			unitID = UnitDataEntries(typeID).VehicleType(0)
			dataType = classTableEntries(unitID).dataType
			vehicleName = L.FixName(New String(VehicleDataEntries(dataType).Name))

			' The fourth class-info byte classifies the battalion. Only values 1, 3, 6 and 11 are
			' treated as air-defence candidates; any other value skips the battalion without
			' touching a table.
			pointClass = classTableEntries(baseID).vuClassData.classInfo_(3)

			If pointClass = 1 Or pointClass = 6 Or pointClass = 3 Or pointClass = 11 Then
				' Battalion is a Sead Iads or Airdefence Vehicle unit 
				If CheckOwnSideBat(BatNr) = False Then
					' Battalion is not played by the playerside

					'------------------------------------------------------------------------
					'---		Checks if STA, SHORAD, SPG are sam
					'------------------------------------------------------------------------
					If pointClass = 6 Then
						' STA
						FoundVeh = 0
						' Scans every vehicle slot, not just slot 0, for SA-13, SA-15 or SA-8. On
						' a match, Exit For leaves vehicleName set to the matching name, so every
						' later block treats the battalion as that type. If no slot matches, the
						' battalion is skipped, so an STA unit carrying only SA-17 or 2S6 never
						' reaches any table.
						For vehicleIndex = 0 To UnitDataEntries(typeID).VehicleType.Length - 1
							unitID = UnitDataEntries(typeID).VehicleType(vehicleIndex)
							dataType = classTableEntries(unitID).dataType
							vehicleName = L.FixName(New String(VehicleDataEntries(dataType).Name))
							If vehicleName = "SA-13" Or vehicleName = "SA-15" Or vehicleName = "SA-8" Then
								FoundVeh = 1
								Exit For
							End If
						Next
						' The inner loop has already ended at this point, so Continue For applies
						' to the outer BatNr loop and moves on to the next battalion.
						If FoundVeh = 0 Then
							Continue For
						End If
					ElseIf battalionName = "Tank" Then
						' SHORAD Tank
						FoundVeh = 0
						' Tank battalions use the same scan. This branch is reached only when
						' pointClass is 1, 3 or 11, because pointClass 6 is taken by the branch
						' above.
						For vehicleIndex = 0 To UnitDataEntries(typeID).VehicleType.Length - 1
							unitID = UnitDataEntries(typeID).VehicleType(vehicleIndex)
							dataType = classTableEntries(unitID).dataType
							vehicleName = L.FixName(New String(VehicleDataEntries(dataType).Name))
							If vehicleName = "SA-13" Or vehicleName = "SA-15" Or vehicleName = "SA-8" Then
								FoundVeh = 1
								Exit For
							End If
						Next
						If FoundVeh = 0 Then
							Continue For
						End If
					ElseIf battalionName = "SP Guns" Then
						' SHORAD SPG
						FoundVeh = 0
						' SP Guns battalions are filtered the same way. A battalion named neither
						' Tank nor SP Guns with pointClass 1, 3 or 11 keeps the slot-0 vehicleName
						' without any scan.
						For vehicleIndex = 0 To UnitDataEntries(typeID).VehicleType.Length - 1
							unitID = UnitDataEntries(typeID).VehicleType(vehicleIndex)
							dataType = classTableEntries(unitID).dataType
							vehicleName = L.FixName(New String(VehicleDataEntries(dataType).Name))
							If vehicleName = "SA-13" Or vehicleName = "SA-15" Or vehicleName = "SA-8" Then
								FoundVeh = 1
								Exit For
							End If
						Next
						If FoundVeh = 0 Then
							Continue For
						End If
					End If

					'--- found battalion SAM
					blnPPT = True
					' FoundSam starts False for each battalion. It becomes True only through a
					' JSTAR hit, a recent or future sighting for a class other than 2, or a
					' nonzero spotted field. The moving test can turn it back to False, except
					' after a JSTAR hit, which jumps past that test.
					FoundSam = False

					' Only the unspotted branch below compares Jrev with the campaign clock, and
					' that branch reassigns Jrev before using it.
					Jrev = BattalionTable(BatNr).spotTime

					' With no waypoints there is no last entry to index, so arriveTime falls back
					' to 0. Otherwise it is the Arrive time of waypoint numWaypoints - 1.
					If BattalionTable(BatNr).numWaypoints <> 0 Then
						arriveTime = BattalionTable(BatNr).waypoints(BattalionTable(BatNr).numWaypoints - 1).Arrive
					Else
						arriveTime = 0
					End If

					'--------- Battalion remains on PPT list when InActive
					If (BattalionTable(BatNr).unit_flags And 131072) = 131072 Then
						'-- InActive
						FoundSam = False  'remain on PPT if InActive
						' Bit 131072 (0x20000) of unit_flags selects this inactive branch. The
						' battalion stays off tblAF_PPT and tblSamNoRadar whatever its spot state,
						' and control still reaches the moving test, so it can also land on the
						' on-the-move list.
						status = " Battalion is InActive"

						'-- InActive Ppt for PPT Cheat list
						ReDim Preserve tblCheat_PptInActive(nmbOfCheatPPTInActive)

						' Grid x and y are swapped on conversion: FalconX comes from y and FalconY
						' from x, each shifted by 0.5 before multiplying by P.KM_TO_FT. For
						' example, y = 100 gives FalconX = 100.5 * KM_TO_FT. Every table in this
						' method uses this same conversion, so any change must be repeated in all
						' of them.
						tblCheat_PptInActive(nmbOfCheatPPTInActive).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
						tblCheat_PptInActive(nmbOfCheatPPTInActive).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
						tblCheat_PptInActive(nmbOfCheatPPTInActive).FalconZ = BattalionTable(BatNr).z

						' Range and code are looked up by vehicle name. The cheat-list entries
						' receive no Name, NameId, North or East, unlike tblAF_PPT entries.
						tblCheat_PptInActive(nmbOfCheatPPTInActive).FalconRNG = GetSAMRng(vehicleName)
						tblCheat_PptInActive(nmbOfCheatPPTInActive).Code = GetSAMCode(vehicleName)
						' Incrementing only after the fields are filled keeps
						' nmbOfCheatPPTInActive equal to the table length.
						nmbOfCheatPPTInActive += 1

					Else
						'--------- Battalion remains on PPT List When Active
						'-- Not InActive, so Active
						'-- Check if jstar is alive
						If blnJstarActive = True Then
							' The -1 result of DistToJstar is excluded explicitly, since it would
							' otherwise pass the MaxJstarRange comparison. Any other distance up
							' to MaxJstarRange counts as found.
							SamRng = DistToJstar(BatNr)

							If SamRng <= MaxJstarRange And SamRng <> -1 Then
								FoundSam = True  'found one
								' GoTo samCheck skips both the spot-age tests and the moving test.
								' A battalion within JSTAR range therefore stays eligible for
								' tblAF_PPT even while its moving flag is set, and it never
								' reaches the not-spotted or on-the-move cheat lists.
								GoTo samCheck
							End If
						End If

						'--------- Battalion remains on PPT list When Active and Not Spotted
						If BattalionTable(BatNr).spotted = 0 Then
							' -- Not InActive, so Active - Not Spotted
							' -- Checks if battalion is spotted that you pick up spotTime
							' -- Or last combatTime
							' -- Or for playerSide last TE time

							' -- Check if battalion is spotted we check the spottime 
							If BattalionTable(BatNr).spotTime = 0 Then
								'-- use last combat time 
								Jrev = BattalionTable(BatNr).last_combat
							Else
								'-- Use spot time of Battalion 
								Jrev = BattalionTable(BatNr).spotTime
							End If

							'-- Not InActive, so Active - Not Spotted - Check if spot time is outdated
							If Jrev > CampaignTable(0).CurrentTime Then
								'-- Spot Time > CurrentTime 
								If classNr = 2 Then
									' -- Class = Air
									GoTo airblock
								Else
									' Jrev above takes spotTime and falls back to last_combat when
									' spotTime is 0. A time later than CurrentTime counts as fresh
									' for every class except 2, which is always sent to airblock,
									' so an unspotted class-2 battalion can never count as found.
									FoundSam = True  ' not outdated air
									' Jumping to verderko skips airblock, so a freshly seen
									' battalion is not put on the not-spotted cheat list but is
									' still checked for movement.
									GoTo verderko
								End If
							End If

							'-- Spot Time < CurrentTime ( Not Spotted) 
							'-- Not InActive, so Active - Not Spotted -  Not outdated - Check if time since last visiual < ReconLossTime
							If CampaignTable(0).CurrentTime - Jrev < ReconLossTime(classNr) Then
								' The future-time case returned above, so Jrev is at most
								' CurrentTime here and the age is never negative. For example,
								' CurrentTime 5000, Jrev 4600 and classNr 3 give an age of 400,
								' and the battalion is kept when 400 is below ReconLossTime(3),
								' which is ten CampaignMinutes.
								If classNr = 2 Then
									GoTo airblock
								Else
									' A battalion of any class other than 2, seen within its
									' ReconLossTime window, counts as found and skips airblock.
									FoundSam = True  'not okay air
									GoTo verderko
								End If
							End If
' airblock is reached by the class-2 jumps and by falling through when the last sighting is older
' than ReconLossTime(classNr). FoundSam is forced to False in both cases.
airblock:
							FoundSam = False  'remain on PPT 
							status = " Battalion Not spotted"
							' Only battalions with a live radar go on the not-spotted cheat list.
							' An unspotted battalion with a dead radar gets no entry here,
							' although the moving test can still add it to the on-the-move list.
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								'-- Not Spotted Ppt for PPT Cheat list
								ReDim Preserve tblCheat_PptNoSpot(nmbOfCheatPPTNoSpot)

								tblCheat_PptNoSpot(nmbOfCheatPPTNoSpot).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblCheat_PptNoSpot(nmbOfCheatPPTNoSpot).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblCheat_PptNoSpot(nmbOfCheatPPTNoSpot).FalconZ = BattalionTable(BatNr).z

								tblCheat_PptNoSpot(nmbOfCheatPPTNoSpot).FalconRNG = GetSAMRng(vehicleName)
								tblCheat_PptNoSpot(nmbOfCheatPPTNoSpot).Code = GetSAMCode(vehicleName)
								nmbOfCheatPPTNoSpot += 1
							End If
						Else
							' Any nonzero spotted field counts as found, however old the stored
							' spot time is.
							FoundSam = True  'found one
						End If
					End If

' verderko is reached from the inactive branch, from the fresh-sighting jumps and by plain
' fall-through; only the JSTAR jump bypasses it.
verderko:
					' Bit 1024 (0x400) of unit_flags selects this moving branch. It overrides any
					' earlier FoundSam = True and replaces status, so a battalion that is also
					' inactive or unspotted is logged as on the move.
					If (BattalionTable(BatNr).unit_flags And 1024) = 1024 Then
						'-- Moving
						FoundSam = False  'remain on PPT if battalion is moving
						status = " Battalion is on the move"

						'-- OnTheMove Ppt for PPT Cheat list
						ReDim Preserve tblCheat_PptOnMove(nmbOfCheatPPTOnMove)

						tblCheat_PptOnMove(nmbOfCheatPPTOnMove).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
						tblCheat_PptOnMove(nmbOfCheatPPTOnMove).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
						tblCheat_PptOnMove(nmbOfCheatPPTOnMove).FalconZ = BattalionTable(BatNr).z

						tblCheat_PptOnMove(nmbOfCheatPPTOnMove).FalconRNG = GetSAMRng(vehicleName)
						tblCheat_PptOnMove(nmbOfCheatPPTOnMove).Code = GetSAMCode(vehicleName)
						' Each moving battalion is appended here whatever its radar state or
						' checkbox, unlike tblAF_PPT, which needs both.
						nmbOfCheatPPTOnMove += 1
					End If

' samCheck is the common landing point for every path. From here on, FoundSam together with
' SamRadarAlive decides between tblAF_PPT, tblSamNoRadar and a log line.
samCheck:
					'-- SAM's without radars in Safe list
					If FoundSam = True AndAlso (vehicleName <> "SA-13" And vehicleName <> "SA-15" And vehicleName <> "SA-17") Then
						' SA-13, SA-15 and SA-17 never enter the no-radar list, even with a dead
						' radar. Every other found battalion whose radar is not alive is listed
						' here regardless of its type checkbox.
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = False Then
							ReDim Preserve tblSamNoRadar(nmbOfSamNoRadar)

							tblSamNoRadar(nmbOfSamNoRadar).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamNoRadar(nmbOfSamNoRadar).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamNoRadar(nmbOfSamNoRadar).FalconZ = BattalionTable(BatNr).z

							tblSamNoRadar(nmbOfSamNoRadar).FalconRNG = GetSAMRng(vehicleName)
							tblSamNoRadar(nmbOfSamNoRadar).Code = GetSAMCode(vehicleName)
							' Name is looked up from the code stored on the previous line, so
							' GetSAMCode must run before GetSAMName.
							tblSamNoRadar(nmbOfSamNoRadar).Name = GetSAMName(tblSamNoRadar(nmbOfSamNoRadar).Code)

							' FeetToCoords returns a single string whose two halves are separated
							' by '/'. LastIndexOf is zero-based while Mid is one-based, so Mid(s,
							' 1, i) is the text before the slash and Mid(s, i + 2, ...) the text
							' after it. For "AB/CD", i is 2, giving "AB" and "CD".
							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamNoRadar(nmbOfSamNoRadar).FalconX, tblSamNoRadar(nmbOfSamNoRadar).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							' Without a slash, i is -1 and Mid throws ArgumentException for the
							' negative length. The Catch then leaves both halves empty instead of
							' stopping the whole scan.
							Try
								tblSamNoRadar(nmbOfSamNoRadar).North = Mid(myDecimalCoordinates, 1, FoundComma)
								' The length argument is the full string length, which is more
								' than the text left after the slash; Mid then returns everything
								' to the end.
								tblSamNoRadar(nmbOfSamNoRadar).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamNoRadar(nmbOfSamNoRadar).North = ""
								tblSamNoRadar(nmbOfSamNoRadar).East = ""
							End Try

							nmbOfSamNoRadar += 1
						End If
					End If

					' Each per-type block fires only when its checkbox is ticked and vehicleName
					' matches exactly. A found battalion with a live radar goes to tblAF_PPT, a
					' found one with a dead radar is covered only by samCheck above, and one that
					' is not found becomes a log line.
					If chbSA2.Checked = True And vehicleName = "SA-2" Then
						' Sa-2
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								' NameId is copied for tblAF_PPT entries, which the cheat lists do
								' not carry.
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								' nmbOfPPT is shared by every SAM type, so tblAF_PPT holds all
								' types mixed in BatNr order rather than grouped by type.
								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-2 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							' Each line is appended to the current teStr, so the log follows BatNr
							' order. x and y are rounded with CInt, GetNumExt(name_id) follows the
							' number directly, and status gives the reason recorded for this
							' battalion.
							teStr = Report
						End If
					End If

					' SA-3 follows the SA-2 pattern exactly; only the checkbox and the name
					' written to the log differ.
					If chbSA3.Checked = True And vehicleName = "SA-3" Then
						'SA-3
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-3 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							teStr = Report
						End If
					End If

					If chbSA4.Checked = True And vehicleName = "SA-4" Then
						'SA-4
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								' SA-4 is the only type whose tblAF_PPT entry also receives the
								' battalion's campId; entries for other types keep the default
								' CampId.
								tblAF_PPT(nmbOfPPT).CampId = BattalionTable(BatNr).campId
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1

							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-4 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							teStr = Report
						End If
					End If

					' SA-5 follows the common pattern. A found SA-5 with a dead radar is recorded
					' only through tblSamNoRadar at samCheck.
					If chbSA5.Checked = True And vehicleName = "SA-5" Then
						'SA-5
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-5 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							teStr = Report
						End If
					End If

					' For SA-6 and for the later types other than Skyguard, Nike and Hawk, the log
					' line ends with " Y= No JSTAR" in place of the y coordinate and status text,
					' so those lines carry no reason for the omission.
					If chbSA6.Checked = True And vehicleName = "SA-6" Then
						'SA-6
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-6 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' SA-8 can arrive here from slot 0 or from the STA, Tank and SP Guns scans,
					' because those scans leave vehicleName on the matching SA-8 slot.
					If chbSA8.Checked = True And vehicleName = "SA-8" Then
						'SA-8
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-8 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' SA-10 uses the common pattern. As for every type here, a tblAF_PPT entry
					' needs FoundSam and a live radar together.
					If chbSA10.Checked = True And vehicleName = "SA-10" Then
						'SA-10
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-10 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' SA-11 is not among the names excluded at samCheck, so a found SA-11 with a
					' dead radar is in tblSamNoRadar but not in tblAF_PPT.
					If chbSA11.Checked = True And vehicleName = "SA-11" Then
						'SA-11
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-11 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' A found SA-13 with a dead radar ends up in no table: samCheck excludes it
					' from tblSamNoRadar, and the radar test here keeps it off tblAF_PPT.
					If chbSA13.Checked = True And vehicleName = "SA-13" Then
						'SA-13
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-13 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' SA-15 behaves the same way. Like SA-13, it can be picked from any vehicle
					' slot of an STA, Tank or SP Guns battalion.
					If chbSA15.Checked = True And vehicleName = "SA-15" Then
						' SA-15
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-15 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' SA-17 is also excluded from tblSamNoRadar. Because the STA, Tank and SP Guns
					' scans do not accept it, it appears here only through slot 0 of a battalion
					' with pointClass 1, 3 or 11 that is neither Tank nor SP Guns.
					If chbSA17.Checked = True And vehicleName = "SA-17" Then
						'SA-17
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1

							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " SA-17 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' 2S6 is matched only through slot 0, for the same reason as SA-17.
					If chb2S6.Checked = True And vehicleName = "2S6" Then
						' 2s6
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " 2S6 " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' Skyguard, Nike and Hawk log lines keep the y coordinate and the status text,
					' like the SA-2 to SA-5 lines.
					If chbSkyGuard.Checked = True And vehicleName = "Skyguard" Then
						' Skyguard
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " Skyguard " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							teStr = Report
						End If
					End If

					' Nike compares against the full vehicle name, including " ADS", and passes
					' that same full name to GetSAMRng and GetSAMCode.
					If chbNike.Checked = True And vehicleName = "Nike ADS" Then
						' Nike ADS
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " Nike ADS " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							teStr = Report
						End If
					End If

					' Hawk matches on "Hawk ADS" but looks up range and code under "Hawk" first
					' and "I-Hawk" second.
					If chbHawk.Checked = True And vehicleName = "Hawk ADS" Then
						' Hawk ADS
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng("Hawk")
								' A range of 0 is treated as no entry for "Hawk", and an empty
								' code likewise. Each falls back to "I-Hawk" on its own, so range
								' and code can come from different names.
								If tblAF_PPT(nmbOfPPT).FalconRNG = 0 Then
									tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng("I-Hawk")
								End If
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode("Hawk")
								If tblAF_PPT(nmbOfPPT).Code = "" Then
									tblAF_PPT(nmbOfPPT).Code = GetSAMCode("I-Hawk")
								End If
								' Name follows whichever code was kept above.
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "BatNr: " & BatNr & " Hawk ADS " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y=" & CInt(BattalionTable(BatNr).y) & status
							teStr = Report
						End If
					End If

					' The Patriot log line has no "BatNr:" prefix, unlike the other types. A found
					' battalion whose vehicleName matches none of these blocks is neither logged
					' nor added to tblAF_PPT; at most it reaches tblSamNoRadar.
					If chbPatriot.Checked = True And vehicleName = "Patriot ADS" Then
						'Patriot ADS 
						If FoundSam = True Then
							If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
								ReDim Preserve tblAF_PPT(nmbOfPPT)

								tblAF_PPT(nmbOfPPT).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
								tblAF_PPT(nmbOfPPT).FalconZ = BattalionTable(BatNr).z

								tblAF_PPT(nmbOfPPT).FalconRNG = GetSAMRng(vehicleName)
								tblAF_PPT(nmbOfPPT).Code = GetSAMCode(vehicleName)
								tblAF_PPT(nmbOfPPT).Name = GetSAMName(tblAF_PPT(nmbOfPPT).Code)
								tblAF_PPT(nmbOfPPT).NameId = BattalionTable(BatNr).name_id

								myDecimalCoordinates = myCoordinates.FeetToCoords(tblAF_PPT(nmbOfPPT).FalconX, tblAF_PPT(nmbOfPPT).FalconY)
								FoundComma = myDecimalCoordinates.LastIndexOf("/")
								Try
									tblAF_PPT(nmbOfPPT).North = Mid(myDecimalCoordinates, 1, FoundComma)
									tblAF_PPT(nmbOfPPT).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
								Catch e As Exception
									tblAF_PPT(nmbOfPPT).North = ""
									tblAF_PPT(nmbOfPPT).East = ""
								End Try

								nmbOfPPT += 1
							End If
						Else
							'-- declare safe spot
							Report = teStr & vbCrLf & "Patriot " & CInt(BattalionTable(BatNr).name_id) & GetNumExt(BattalionTable(BatNr).name_id) & " X=" & CInt(BattalionTable(BatNr).x) & " Y= No JSTAR"
							teStr = Report
						End If
					End If

					' OWN-SIDE 
				Else
					' BatNr is played by the playerside. Must be friendly unit. 
					' Check these units and display them in there own table so they are not replaced by red airdefence units 

					' SA-15 is analog no Sa-13 on the map. so we need only one column. no need to check for firedot 

					If chbSA2.Checked = True And vehicleName = "SA-2" Then
						' Sa-2
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							' On the player's own side, no activity, JSTAR, spot or movement test
							' applies, and nothing is written to the log. A ticked type with a
							' live radar is simply added to tblSamOwnSide, whose own counter keeps
							' these entries apart from tblAF_PPT. vehicleName here always comes
							' from slot 0, because the vehicle scans run only for the opposing
							' side.
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							' Own-side entries use the same feet conversion and the same '/' split
							' as the opposing tables, so the North and East fields line up.
							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' Every own-side block repeats this pattern. Unticked types and battalions
					' with a dead radar are left out, with no record anywhere.
					If chbSA3.Checked = True And vehicleName = "SA-3" Then
						'SA-3
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' The own-side SA-4 entry does not copy campId, unlike the opposing-side SA-4
					' entry.
					If chbSA4.Checked = True And vehicleName = "SA-4" Then
						'SA-4
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					If chbSA5.Checked = True And vehicleName = "SA-5" Then
						'SA-5
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' No FoundSam test applies here, so an own-side battalion that is inactive or
					' moving is still listed when its radar is alive.
					If chbSA6.Checked = True And vehicleName = "SA-6" Then
						'SA-6
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' Here SA-8 can come only from slot 0, because the scans that pick SA-8 from
					' other slots run only for opposing battalions.
					If chbSA8.Checked = True And vehicleName = "SA-8" Then
						'SA-8
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' The radar test passes the battalion's roster and its class-table index
					' (entityType - 100), the same arguments used on the opposing side.
					If chbSA10.Checked = True And vehicleName = "SA-10" Then
						'SA-10
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' An own-side SA-11 with a dead radar gets no tblSamNoRadar entry, since that
					' list is filled only on the opposing side.
					If chbSA11.Checked = True And vehicleName = "SA-11" Then
						'SA-11
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					If chbSA13.Checked = True And vehicleName = "SA-13" Then
						'SA-13
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					If chbSA15.Checked = True And vehicleName = "SA-15" Then
						' SA-15
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					If chbSA17.Checked = True And vehicleName = "SA-17" Then
						'SA-17
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					If chb2S6.Checked = True And vehicleName = "2S6" Then
						' 2S6
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' The same checkboxes gate both sides, so unticking a type removes it from
					' tblAF_PPT and tblSamOwnSide in the same run.
					If chbSkyGuard.Checked = True And vehicleName = "Skyguard" Then
						' Skyguard
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)

							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					If chbNike.Checked = True And vehicleName = "Nike ADS" Then
						' Nike ADS
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)
							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' The own-side Hawk block passes vehicleName straight to GetSAMRng and
					' GetSAMCode, without the "Hawk" and "I-Hawk" lookups used on the opposing
					' side.
					If chbHawk.Checked = True And vehicleName = "Hawk ADS" Then
						' Hawk ADS
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)
							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

					' This is the last own-side check. A vehicle name matching none of the blocks
					' above leaves the battalion out of every list on this side.
					If chbPatriot.Checked = True And vehicleName = "Patriot ADS" Then
						' Patriot 
						If SamRadarAlive(BattalionTable(BatNr).roster, BattalionTable(BatNr).entityType - 100) = True Then
							ReDim Preserve tblSamOwnSide(nmbOfSamOwnSide)

							tblSamOwnSide(nmbOfSamOwnSide).FalconX = (BattalionTable(BatNr).y + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconY = (BattalionTable(BatNr).x + 0.5F) * P.KM_TO_FT
							tblSamOwnSide(nmbOfSamOwnSide).FalconZ = BattalionTable(BatNr).z

							tblSamOwnSide(nmbOfSamOwnSide).FalconRNG = GetSAMRng(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Code = GetSAMCode(vehicleName)
							tblSamOwnSide(nmbOfSamOwnSide).Name = GetSAMName(tblSamOwnSide(nmbOfSamOwnSide).Code)
							tblSamOwnSide(nmbOfSamOwnSide).NameId = BattalionTable(BatNr).name_id

							myDecimalCoordinates = myCoordinates.FeetToCoords(tblSamOwnSide(nmbOfSamOwnSide).FalconX, tblSamOwnSide(nmbOfSamOwnSide).FalconY)
							FoundComma = myDecimalCoordinates.LastIndexOf("/")
							Try
								tblSamOwnSide(nmbOfSamOwnSide).North = Mid(myDecimalCoordinates, 1, FoundComma)
								tblSamOwnSide(nmbOfSamOwnSide).East = Mid(myDecimalCoordinates, FoundComma + 2, myDecimalCoordinates.Length)
							Catch e As Exception
								tblSamOwnSide(nmbOfSamOwnSide).North = ""
								tblSamOwnSide(nmbOfSamOwnSide).East = ""
							End Try

							nmbOfSamOwnSide += 1
						End If
					End If

				End If

			End If
			' Get next baseID
		Next BatNr

		' The "End" line closes the log, so SAMlog.txt ends with that marker even when no
		' battalion was reported.
		teStr = teStr & vbCrLf & "End"

		'----- Write SAMlog.txt file 
		Try
			' CreateText replaces any existing SAMlog.txt in ProgramPath. Any I/O failure is
			' swallowed, so the tables built above remain usable when the log cannot be written.
			SW = System.IO.File.CreateText(ProgramPath & "\SAMlog.txt")
			SW.Write(teStr)
			SW.Flush()
			SW.Dispose()
		Catch ex As Exception
			'do nothing
		End Try

	End Sub

#End Region

End Class
