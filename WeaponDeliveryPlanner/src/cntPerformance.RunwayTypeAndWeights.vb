' Shows the selected runway's distances and heading, and keeps the aircraft type, loadout and
' gross weight in step with the data card. RunwayChange formats the chosen runway's lengths in
' feet and metres and records its ILS frequency. It also derives intRwyHed from the runway
' designator. TypeChange looks up the chosen aircraft's engine and weight limits and clears the
' previous loadout. Weights sums empty weight, fuel and loadout against the maximum. All three
' methods do nothing until blnLoaded is set, and RunwayChange and TypeChange both finish by
' calling ProgramFlow.
Partial Public Class cntPerformance
    Inherits System.Windows.Forms.UserControl

#Region "Variables Declarations"

#End Region

#Region " Combobox - selection changed events"

    Private Sub RunwayChange()

        If blnLoaded = False Then Return

        Dim tblApt_Id As Int32
        Dim strTODA_val As String = ""
        Dim strLDA_Val As String = ""
        Dim strWID_Val As String = ""
        Dim strTODA2_val As String = ""
        Dim strLDA2_Val As String = ""
        Dim strWID2_Val As String = ""
        Dim strTODA3_val As String = ""
        Dim strLDA3_Val As String = ""
        Dim strWID3_Val As String = ""
        Dim strTODA4_val As String = ""
        Dim strLDA4_Val As String = ""
        Dim strWID4_Val As String = ""
        Dim lenTemp As Int32

        ' Check for empty values
		If strTODA1 = "" Then strTODA1 = 0
		If strLDA1 = "" Then strLDA1 = 0
		If strWID1 = "" Then strWID1 = 0
		If strTODA2 = "" Then strTODA2 = 0
		If strLDA2 = "" Then strLDA2 = 0
		If strWID2 = "" Then strWID2 = 0
		If strTODA3 = "" Then strTODA3 = 0
		If strLDA3 = "" Then strLDA3 = 0
		If strWID3 = "" Then strWID3 = 0
		If strTODA4 = "" Then strTODA4 = 0
		If strLDA4 = "" Then strLDA4 = 0
		If strWID4 = "" Then strWID4 = 0


        ' Blank values were replaced by "0" above so CDbl cannot fail, and a blank runway shows as
        ' "0 f / 0 m". Each value keeps its feet text and adds the converted length rounded to
        ' whole metres.
        strTODA_val = strTODA1 & " f / " & Math.Round(CDbl(strTODA1) * C.FT_TO_METERS, 0) & " m"
		strLDA_Val = strLDA1 & " f / " & Math.Round(CDbl(strLDA1) * C.FT_TO_METERS, 0) & " m"
		strWID_Val = strWID1 & " f / " & Math.Round(CDbl(strWID1) * C.FT_TO_METERS, 0) & " m"

		strTODA2_val = strTODA2 & " f / " & Math.Round(CDbl(strTODA2) * C.FT_TO_METERS, 0) & " m"
		strLDA2_Val = strLDA2 & " f / " & Math.Round(CDbl(strLDA2) * C.FT_TO_METERS, 0) & " m"
		strWID2_Val = strWID2 & " f / " & Math.Round(CDbl(strWID2) * C.FT_TO_METERS, 0) & " m"

		strTODA3_val = strTODA3 & " f / " & Math.Round(CDbl(strTODA3) * C.FT_TO_METERS, 0) & " m"
		strLDA3_Val = strLDA3 & " f / " & Math.Round(CDbl(strLDA3) * C.FT_TO_METERS, 0) & " m"
		strWID3_Val = strWID3 & " f / " & Math.Round(CDbl(strWID3) * C.FT_TO_METERS, 0) & " m"

		strTODA4_val = strTODA4 & " f / " & Math.Round(CDbl(strTODA4) * C.FT_TO_METERS, 0) & " m"
		strLDA4_Val = strLDA4 & " f / " & Math.Round(CDbl(strLDA4) * C.FT_TO_METERS, 0) & " m"
		strWID4_Val = strWID4 & " f / " & Math.Round(CDbl(strWID4) * C.FT_TO_METERS, 0) & " m"

		' Find selected airport and runway data rows
		tblApt_Id = fclsMain.GetAirportRow(fclsMain.intSelApt)

		' Combo indexes 0 to 3 map to the four runway slots. No selection (-1) or any higher index
		' blanks the labels and zeroes the ILS, while intTODA keeps its previous value.
		Select Case cboRWY.SelectedIndex
			Case 0
				lblTODA_Val.Text = strTODA_val
				lblLDA_Val.Text = strLDA_Val
				lblWidth_Val.Text = strWID_Val
				intTODA = CInt(strTODA1)
				' The stored frequency is divided by 100, so a stored 11030 becomes 110.3 on the
				' data card.
				fclsMain.cntDataCard.tblApt(0).ILS = fclsMain.AirportTable(tblApt_Id).runway(0).ilsFreq / 100
			Case 1
				lblTODA_Val.Text = strTODA2_val
				lblLDA_Val.Text = strLDA2_Val
				lblWidth_Val.Text = strWID2_Val
				intTODA = CInt(strTODA2)
				fclsMain.cntDataCard.tblApt(0).ILS = fclsMain.AirportTable(tblApt_Id).runway(1).ilsFreq / 100
			Case 2
				lblTODA_Val.Text = strTODA3_val
				lblLDA_Val.Text = strLDA3_Val
				lblWidth_Val.Text = strWID3_Val
				intTODA = CInt(strTODA3)
				fclsMain.cntDataCard.tblApt(0).ILS = fclsMain.AirportTable(tblApt_Id).runway(2).ilsFreq / 100
			Case 3
				lblTODA_Val.Text = strTODA4_val
				lblLDA_Val.Text = strLDA4_Val
				lblWidth_Val.Text = strWID4_Val
				intTODA = CInt(strTODA4)
				fclsMain.cntDataCard.tblApt(0).ILS = fclsMain.AirportTable(tblApt_Id).runway(3).ilsFreq / 100
			Case Else
                lblTODA_Val.Text = ""
                lblLDA_Val.Text = ""
                lblWidth_Val.Text = ""
				fclsMain.cntDataCard.tblApt(0).ILS = 0
		End Select

		' Only the Case Else branch leaves these blank, because every formatted value contains " f
		' / ", so captions grey out only when no runway is chosen.
		If lblTODA_Val.Text = "" Then
			lblTODA.ForeColor = Color.Gray
		Else
			lblTODA.ForeColor = Color.White
		End If

		If lblLDA_Val.Text = "" Then
			lblLDA.ForeColor = Color.Gray
		Else
			lblLDA.ForeColor = Color.White
		End If

		If lblWidth_Val.Text = "" Then
			lblWidth.ForeColor = Color.Gray
		Else
			lblWidth.ForeColor = Color.White
		End If

		' Process runway direction
		lenTemp = 0

		' With nothing selected, t is Nothing, and Len returns 0, which falls to the zero-heading
		' case below.
		Dim t As String = cboRWY.SelectedItem

		fclsMain.cntDataCard.tblApt(0).RWY = t
		lenTemp = Len(t)

		' The heading comes from the first two characters of the designator times ten: "27" and
		' "27L" both give 270. A one-character designator such as "9", or a non-numeric prefix,
		' gives 0.
		Select Case lenTemp
			Case 2
				If IsNumeric(t) Then
					intRwyHed = CDbl(t) * 10
				Else
					intRwyHed = 0
				End If
			Case 3
				t = Mid(t, 1, 2)
				If IsNumeric(t) Then
					intRwyHed = CDbl(t) * 10
				Else
					intRwyHed = 0
				End If
			Case Else
				intRwyHed = 0
		End Select

		' ProgramFlow runs after intTODA and intRwyHed are set, so it sees the new runway.
		ProgramFlow()

		' Fill runway labels on data card
		fclsMain.cntDataCard.FillAptLabels()

	End Sub

	Public Sub TypeChange()
		If blnLoaded = False Then Return

		Dim A As New clsAircraftData
		' A zero result means the type was not found, so SelVeh is forced to the fixed entry 394
		' before the weights are read.
		If A.Aircraft(cboType.Text) = 0 Then
			fclsMain.SelVeh = 394
			MessageBox.Show("Aircraft not found, Check loadout!")
		End If

		' The type's engine picks the performance charts; its vehicle gives the weights.
		CurrentEngine = A.Engine(cboType.Text)
		intAC = fclsMain.SelVeh
		' The bounds check leaves intEmpty and intMax at their previous values when the vehicle
		' index has no entry.
		If fclsMain.VehicleDataEntries IsNot Nothing AndAlso fclsMain.SelVeh < fclsMain.VehicleDataEntries.Length Then
			intEmpty = fclsMain.VehicleDataEntries(fclsMain.SelVeh).EmptyWt
			intMax = fclsMain.VehicleDataEntries(fclsMain.SelVeh).MaxWt
		End If

		' Initialize loadout
		Array.Clear(fclsMain.LoadoutTable, 0, 10)
		' These totals are reset together with the first ten loadout entries, so stores from the
		' previous type do not carry over.
		blnOverweight = False
		intLoadout = 0
		intDrag = 0
		intExtFuel = 0

		' With flights present, the self-closing loadout form opens only when the flight's vehicle
		' matches the selected one; otherwise the data card's store labels are cleared and drag is
		' shown as "0".
		If fclsMain.FlightNR > 0 Then
			Dim fltvehid As Integer = fclsMain.GetFlightVehId(fclsMain.SelFlightNr)
            If intAC = fltvehid Then
                Dim l As New fclsLoadout
                l.DoClose = True 'this form will be closed automatically
                l.Show()
            End If
		Else
			fclsMain.cntDataCard.lblAA.Text = ""
			fclsMain.cntDataCard.lblAG.Text = ""
			fclsMain.cntDataCard.lblECM.Text = ""
			fclsMain.cntDataCard.lblTanks.Text = ""
			fclsMain.cntDataCard.lblDrag.Text = "0"
		End If

		' Fuel is set, then the loadout and drag list is filled, and only then does ProgramFlow
		' run.
		SetFuel()

		'fill drag and loadout information list
		FillLoadoutDrag()

		ProgramFlow()
    End Sub

    Public Sub Weights()
        If blnLoaded = False Then Return

		' Calculate total gross weight
		intGrossWt = intEmpty + intTotalFuel + intLoadout

		' A weight equal to the maximum is not overweight. For example, 20000 empty, 7000 fuel and
		' 3000 loadout give 30000, which flags red against a 29000 maximum.
		If intGrossWt > intMax Then
			blnOverweight = True
			lblGross_Val.ForeColor = Color.Red
			fclsMain.cntDataCard.lblGrossWgt.ForeColor = Color.Red
		Else
			blnOverweight = False
            lblGross_Val.ForeColor = Color.White
            ' The data card uses black, not white, for a normal weight.
            fclsMain.cntDataCard.lblGrossWgt.ForeColor = Color.Black
		End If


        ' Display information

        lblLoadout_val.Text = CStr(intLoadout)
		lblGross_Val.Text = CStr(intGrossWt)

		' The data card copies the panel's text, so both show the same rounded figure.
		fclsMain.cntDataCard.lblGrossWgt.Text = lblGross_Val.Text
    End Sub

#End Region

End Class
