' Fills this control's airport panel from the airport tables shared on fclsMain, and lets the user
' add the shown airport as a new PPT entry. Database maps the airport ID to a table row and takes
' radio and TACAN values from a matching arrStatIls entry when one exists. It writes elevation,
' coordinates and up to four runway blocks into labels, sets the shared chart directory, and
' enables the create button only when no PPT already has the shown IATA code. CreatePpt reads its
' values back from those labels, so Database must have run for the current airport first.
' Throughout, a numeric field of zero is shown as empty or as its caption alone.
Imports DorveTo
Imports System.Math

Partial Public Class cntDTC
	Inherits System.Windows.Forms.UserControl

	''' <summary>
	''' Rebuilds every airport label for AptID, which is an airport ID rather than a table index,
	''' and updates fclsMain.strAPTLayout, fclsMain.strChartDir and the create-PPT button state.
	''' </summary>
	Public Sub Database(ByVal AptID As Integer)

		' When airports are not loaded the method returns at once, so the labels keep whatever the
		' previous airport left in them.
		If fclsMain.blnAirports = False Then Exit Sub
		Dim Fullname, CountryDirName, Lat, [Long], TCN_Cha, TCN_Range As String
		Dim intAPT_NR, intArrSat As Integer
		Dim blnAdd As Boolean

		' GetAirportRow turns the ID into the index used for every AirportTable access below, and
		' that index is used without a range check.
		intAPT_NR = fclsMain.GetAirportRow(AptID)
		' A value of -1 means no station override; the loop does not exit early, so if several
		' arrStatIls entries share the campId, the last one wins.
		intArrSat = -1
		For I As Integer = 0 To fclsMain.arrStatIls.Length - 1

			If fclsMain.AirportTable(intAPT_NR).campId = fclsMain.arrStatIls(I).ID Then
				intArrSat = I
			End If

		Next I

		Fullname = L.FixName(fclsMain.AirportTable(intAPT_NR).name)
		lblAPT_VAL.Text = Fullname
		lblIcao_Val.Text = L.FixName(fclsMain.AirportTable(intAPT_NR).Icao)
		lblIata_Val.Text = L.FixName(fclsMain.AirportTable(intAPT_NR).Iata)

		fclsMain.strAPTLayout = L.FixName(fclsMain.AirportTable(intAPT_NR).layout)

		Lat = fclsMain.AirportTable(intAPT_NR).x
		[Long] = fclsMain.AirportTable(intAPT_NR).y
		' CInt rounds half to even, so an elevation of 12.5 is shown as "12'".
		lblELV_Val.Text = CInt(fclsMain.AirportTable(intAPT_NR).z) & "'"

		lblTrl_Val.Text = fclsMain.AirportTable(intAPT_NR).TL

		' Both branches apply the same display rules; the override only changes the source of UHF,
		' VHF and TACAN, while names, coordinates and runways always come from the airport row.
		If intArrSat = -1 Then
			If fclsMain.AirportTable(intAPT_NR).uhf = 0 Then
				lblAPT_UHF_Val.Text = ""
			Else
				' Frequencies are stored in thousandths, so 251000 is shown as "251.000"; the "#"
				' pattern prints no leading zero for values below 1.
				lblAPT_UHF_Val.Text = Format(fclsMain.AirportTable(intAPT_NR).uhf / 1000, "#.000")
			End If

			If fclsMain.AirportTable(intAPT_NR).vhf = 0 Then
				lblAPT_VHF_Val.Text = ""
			Else
				lblAPT_VHF_Val.Text = Format(fclsMain.AirportTable(intAPT_NR).vhf / 1000, "#.000")
			End If

			' A TACAN range of zero or less blanks both the channel and range labels.
			If fclsMain.AirportTable(intAPT_NR).tcnRange <= 0 Then
				lblTCN_Val.Text = ""
				lblTCN_RNG_Val.Text = ""
			Else
				' Band "Y" is never shown; otherwise channel and band are joined with a space, so
				' channel 77 in band X reads "77 X".
				If New String(fclsMain.AirportTable(intAPT_NR).tcnBand) <> "Y" Then
					TCN_Cha = fclsMain.AirportTable(intAPT_NR).tcnChnl & " " & New String(fclsMain.AirportTable(intAPT_NR).tcnBand)
					TCN_Range = fclsMain.AirportTable(intAPT_NR).tcnRange
					lblTCN_Val.Text = TCN_Cha
					lblTCN_RNG_Val.Text = TCN_Range
				Else
					lblTCN_Val.Text = ""
					lblTCN_RNG_Val.Text = ""
				End If
			End If
		Else
			If fclsMain.arrStatIls(intArrSat).Uhf = 0 Then
				lblAPT_UHF_Val.Text = ""
			Else
				lblAPT_UHF_Val.Text = Format(fclsMain.arrStatIls(intArrSat).Uhf / 1000, "#.000")
			End If

			If fclsMain.arrStatIls(intArrSat).Vhf = 0 Then
				lblAPT_VHF_Val.Text = ""
			Else
				lblAPT_VHF_Val.Text = Format(fclsMain.arrStatIls(intArrSat).Vhf / 1000, "#.000")
			End If

			If fclsMain.arrStatIls(intArrSat).Range <= 0 Then
				lblTCN_Val.Text = ""
				lblTCN_RNG_Val.Text = ""
			Else
				If fclsMain.arrStatIls(intArrSat).TcnBand <> "Y" Then
					TCN_Cha = fclsMain.arrStatIls(intArrSat).TcnChl & " " & fclsMain.arrStatIls(intArrSat).TcnBand
					TCN_Range = fclsMain.arrStatIls(intArrSat).Range
					lblTCN_Val.Text = TCN_Cha
					lblTCN_RNG_Val.Text = TCN_Range
				Else
					lblTCN_Val.Text = ""
					lblTCN_RNG_Val.Text = ""
				End If
			End If
		End If

		' Empty coordinate strings are replaced with 0 before conversion.
		If Lat = "" Then Lat = 0
		If [Long] = "" Then [Long] = 0
		Dim strCoords As String
		' strCoords is reused as scratch for each coordinate pair; GetNorthDeg and GetEastDeg both
		' read the string that FeetToCoords returns.
		strCoords = objC.FeetToCoords(Lat, [Long])

		lblLAT_Val.Text = "N   " & objC.GetNorthDeg(strCoords)
		lblLON_Val.Text = "E " & objC.GetEastDeg(strCoords)

		' All four runway blocks follow this pattern; a runway number of "0" after L.FixName
		' counts as no runway and blanks the number and course labels.
		If L.FixName(fclsMain.AirportTable(intAPT_NR).runway(0).nr) = "0" Then
			lblRWY_Val_1.Text = ""
			lblCRS_Val_1.Text = ""
		Else
			lblRWY_Val_1.Text = New String(fclsMain.AirportTable(intAPT_NR).runway(0).nr)
			lblCRS_Val_1.Text = fclsMain.AirportTable(intAPT_NR).runway(0).coarse
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(0).ilsFreq = 0 Then
			lblILS_Val_1.Text = ""
		Else
			' ILS frequencies are stored in hundredths, so 10990 is shown as "109.90".
			lblILS_Val_1.Text = Format(fclsMain.AirportTable(intAPT_NR).runway(0).ilsFreq / 100, "#.00")
		End If
		' Only the X value decides whether a threshold exists; Y is passed first and X second, the
		' same order as Lat and Long above.
		If fclsMain.AirportTable(intAPT_NR).runway(0).thressholdX = 0 Then
			lblN_CoordsRwy1.Text = "N"
			lblE_CoordsRwy1.Text = "E"
		Else
			strCoords = objC.FeetToCoords(fclsMain.AirportTable(intAPT_NR).runway(0).thressholdY, fclsMain.AirportTable(intAPT_NR).runway(0).thressholdX)
			lblN_CoordsRwy1.Text = "N   " & objC.GetNorthDeg(strCoords)
			lblE_CoordsRwy1.Text = "E " & objC.GetEastDeg(strCoords)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(0).toda = 0 Then
			lblTodaRwy1.Text = "TODA:"
		Else
			' Lengths are divided by P.FEET_PER_METER and rounded to a whole number with
			' Math.Round, which rounds halves to even.
			lblTodaRwy1.Text = "TODA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(0).toda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(0).lda = 0 Then
			lblLdaRwy1.Text = "LDA:"
		Else
			lblLdaRwy1.Text = "LDA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(0).lda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(0).width = 0 Then
			lblWidthRwy1.Text = "width:"
		Else
			lblWidthRwy1.Text = "width: " & Round(fclsMain.AirportTable(intAPT_NR).runway(0).width / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(0).centerX = 0 Then
			lblCntNorthRwy1.Text = "N"
			lblCntEastRwy1.Text = "E"
		Else
			strCoords = objC.FeetToCoords(fclsMain.AirportTable(intAPT_NR).runway(0).centerY, fclsMain.AirportTable(intAPT_NR).runway(0).centerX)
			lblCntNorthRwy1.Text = "N   " & objC.GetNorthDeg(strCoords)
			lblCntEastRwy1.Text = "E " & objC.GetEastDeg(strCoords)
		End If

		' The second runway block has no centre-point labels, so only number, course, ILS,
		' threshold and distances are filled.
		If L.FixName(fclsMain.AirportTable(intAPT_NR).runway(1).nr) = "0" Then
			lblRWY_Val_2.Text = ""
			lblCRS_Val_2.Text = ""
		Else
			lblRWY_Val_2.Text = New String(fclsMain.AirportTable(intAPT_NR).runway(1).nr)
			lblCRS_Val_2.Text = fclsMain.AirportTable(intAPT_NR).runway(1).coarse
		End If

		If fclsMain.AirportTable(intAPT_NR).runway(1).ilsFreq = 0 Then
			lblILS_Val_2.Text = ""
		Else
			lblILS_Val_2.Text = Format(fclsMain.AirportTable(intAPT_NR).runway(1).ilsFreq / 100, "#.00")
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(1).thressholdX = 0 Then
			lblN_CoordsRwy2.Text = "N"
			lblE_CoordsRwy2.Text = "E"
		Else
			strCoords = objC.FeetToCoords(fclsMain.AirportTable(intAPT_NR).runway(1).thressholdY, fclsMain.AirportTable(intAPT_NR).runway(1).thressholdX)
			lblN_CoordsRwy2.Text = "N   " & objC.GetNorthDeg(strCoords)
			lblE_CoordsRwy2.Text = "E " & objC.GetEastDeg(strCoords)
		End If

		If fclsMain.AirportTable(intAPT_NR).runway(1).toda = 0 Then
			lblTodaRwy2.Text = "TODA:"
		Else
			lblTodaRwy2.Text = "TODA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(1).toda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(1).lda = 0 Then
			lblLdaRwy2.Text = "LDA:"
		Else
			lblLdaRwy2.Text = "LDA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(1).lda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(1).width = 0 Then
			lblWidthRwy2.Text = "width:"
		Else
			lblWidthRwy2.Text = "width: " & Round(fclsMain.AirportTable(intAPT_NR).runway(1).width / P.FEET_PER_METER, 0)
		End If

		If L.FixName(fclsMain.AirportTable(intAPT_NR).runway(2).nr) = "0" Then
			lblRWY_Val_3.Text = ""
			lblCRS_Val_3.Text = ""
		Else
			lblRWY_Val_3.Text = New String(fclsMain.AirportTable(intAPT_NR).runway(2).nr)
			lblCRS_Val_3.Text = fclsMain.AirportTable(intAPT_NR).runway(2).coarse
		End If

		If fclsMain.AirportTable(intAPT_NR).runway(2).ilsFreq = 0 Then
			lblILS_Val_3.Text = ""
		Else
			lblILS_Val_3.Text = Format(fclsMain.AirportTable(intAPT_NR).runway(2).ilsFreq / 100, "#.00")
		End If

		If fclsMain.AirportTable(intAPT_NR).runway(2).thressholdX = 0 Then
			lblN_CoordsRwy3.Text = "N"
			lblE_CoordsRwy3.Text = "E"
		Else
			strCoords = objC.FeetToCoords(fclsMain.AirportTable(intAPT_NR).runway(2).thressholdY, fclsMain.AirportTable(intAPT_NR).runway(2).thressholdX)
			lblN_CoordsRwy3.Text = "N   " & objC.GetNorthDeg(strCoords)
			lblE_CoordsRwy3.Text = "E " & objC.GetEastDeg(strCoords)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(2).toda = 0 Then
			lblTodaRwy3.Text = "TODA:"
		Else
			lblTodaRwy3.Text = "TODA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(2).toda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(2).lda = 0 Then
			lblLdaRwy3.Text = "LDA:"
		Else
			lblLdaRwy3.Text = "LDA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(2).lda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(2).width = 0 Then
			lblWidthRwy3.Text = "width:"
		Else
			lblWidthRwy3.Text = "width: " & Round(fclsMain.AirportTable(intAPT_NR).runway(2).width / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(2).centerX = 0 Then
			lblCntNorthRwy2.Text = "N"
			lblCntEastRwy2.Text = "E"
		Else
			strCoords = objC.FeetToCoords(fclsMain.AirportTable(intAPT_NR).runway(2).centerY, fclsMain.AirportTable(intAPT_NR).runway(2).centerX)
			lblCntNorthRwy2.Text = "N   " & objC.GetNorthDeg(strCoords)
			lblCntEastRwy2.Text = "E " & objC.GetEastDeg(strCoords)
		End If

		If L.FixName(fclsMain.AirportTable(intAPT_NR).runway(3).nr) = "0" Then
			lblRWY_Val_4.Text = ""
			lblCRS_Val_4.Text = ""
		Else
			lblRWY_Val_4.Text = New String(fclsMain.AirportTable(intAPT_NR).runway(3).nr)
			lblCRS_Val_4.Text = fclsMain.AirportTable(intAPT_NR).runway(3).coarse
		End If

		If fclsMain.AirportTable(intAPT_NR).runway(3).ilsFreq = 0 Then
			lblILS_Val_4.Text = ""
		Else
			lblILS_Val_4.Text = Format(fclsMain.AirportTable(intAPT_NR).runway(3).ilsFreq / 100, "#.00")
		End If

		If fclsMain.AirportTable(intAPT_NR).runway(3).thressholdX = 0 Then
			lblN_CoordsRwy4.Text = "N"
			lblE_CoordsRwy4.Text = "E"
		Else
			strCoords = objC.FeetToCoords(fclsMain.AirportTable(intAPT_NR).runway(3).thressholdY, fclsMain.AirportTable(intAPT_NR).runway(3).thressholdX)
			lblN_CoordsRwy4.Text = "N   " & objC.GetNorthDeg(strCoords)
			lblE_CoordsRwy4.Text = "E " & objC.GetEastDeg(strCoords)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(3).toda = 0 Then
			lblTodaRwy4.Text = "TODA:"
		Else
			lblTodaRwy4.Text = "TODA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(3).toda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(3).lda = 0 Then
			lblLdaRwy4.Text = "LDA:"
		Else
			lblLdaRwy4.Text = "LDA: " & Round(fclsMain.AirportTable(intAPT_NR).runway(3).lda / P.FEET_PER_METER, 0)
		End If
		If fclsMain.AirportTable(intAPT_NR).runway(3).width = 0 Then
			lblWidthRwy4.Text = "width:"
		Else
			lblWidthRwy4.Text = "width: " & Round(fclsMain.AirportTable(intAPT_NR).runway(3).width / P.FEET_PER_METER, 0)
		End If

		' The country comes from fclsMain.intCountryRow, not from the airport row, so it depends
		' on the country selection already held there.
		Dim strCountryName As String = fclsMain.GetCountryName(fclsMain.intCountryRow)
		CountryDirName = strCountryName
		' The path is built from the label text, so a country "X" and an airport named "Y" give
		' "\Charts\X\Y\".
		fclsMain.strChartDir = "\Charts\" & CountryDirName & "\" & lblAPT_VAL.Text & "\"

		blnAdd = False


		' The button is disabled first and re-enabled only if no PPT entry's Code equals the shown
		' IATA code exactly, which prevents a duplicate entry per code.
		btnCreatePPT.Enabled = False

		For I As Integer = 0 To fclsMain.PPT.Length - 1
			If fclsMain.PPT(I).Code = lblIata_Val.Text Then
				blnAdd = True
			End If
		Next I
		If blnAdd = False Then
			btnCreatePPT.Enabled = True
		End If

		' Both checks run after all labels are filled, so they see the new airport's values.
		Call CheckAptLabel()
		Call CheckAptElv(AptID)

	End Sub

	''' <summary>
	''' Appends the displayed airport as a new PPT after confirmation, using the name and IATA code
	''' from the labels that Database filled.
	''' </summary>
	Private Sub CreatePpt()

		Dim f As String
		Dim Response As DialogResult

		Response = MessageBox.Show("Are you sure you want to create a new PPT with: " & vbNewLine & _
		"Name: " & lblAPT_VAL.Text & vbNewLine & _
		"Code: " & lblIata_Val.Text, "Question", MessageBoxButtons.YesNo)

		If Response = System.Windows.Forms.DialogResult.Yes Then

			' ReDim Preserve to the current Length grows the array by one, so the new entry sits
			' at the last index and existing entries are kept.
			ReDim Preserve fclsMain.PPT(fclsMain.PPT.Length)

			fclsMain.PPT(fclsMain.PPT.Length - 1).Name = lblAPT_VAL.Text
			' Every new entry starts with a fixed range of 0.1.
			fclsMain.PPT(fclsMain.PPT.Length - 1).Range = 0.1
			fclsMain.PPT(fclsMain.PPT.Length - 1).Code = lblIata_Val.Text

			' FillPPTdata runs before saving, so the file written by SavePPT reflects the
			' refreshed PPT data.
			Call FillPPTdata()

			f = fclsMain.campaigndir & "ppt.ini"
			Call SavePPT(f)

			' Disabling the button matches the duplicate check in Database, so the same airport
			' cannot be added twice in a row.
			btnCreatePPT.Enabled = False

		End If

	End Sub

End Class
