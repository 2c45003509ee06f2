Imports DorveTo

Partial Public Class cntDataCard
	Inherits UserControl


#Region "METAR Fmap"
	''' <summary>
	''' Builds the "SA" observation line for a front-line cell (objNr = -1, GridLoc as given) or for
	''' an objective's airfield (GridLoc replaced by the objective position). Returns "" when the
	''' objective has no airport or when any step inside the Try throws.
	''' </summary>
	Private Function CreateMetarFmap(ByVal GridLoc As Point, ByVal objNr As Integer, ByVal Time As UInt32) As String
		Dim Loc As PointF
		Dim Cell As Point
		Dim Result As String = ""
		Dim Day As Integer
		Dim Cloud As String
		Dim Visib As String
		Dim icao As String
		Dim airdrome As Integer
		Dim Height As Integer
		Dim WindHead As Integer
		Dim WindSpd As Integer
		Dim Temp As Integer
		Dim Dp As Integer
		Dim Press As Integer
		Dim Precip As String
		Dim TempDp As String
		Dim MilColor As String
		Dim WthType As Integer
		Dim atis As String
		Dim ShTime0 As Long, ShTime1 As Long, ShTime2 As Long, ShTime3 As Long, ShTime4 As Long
		Dim QhStr As String
		Dim TrendToday As String
		Dim TrendTom As String

		WthType = 3 : Day = 0 : Height = 7000
		Result = "" : icao = "" : atis = "09:00LT "
		Dim Wind As String = ""

		Cloud = "" : Visib = "" : Precip = "" : TempDp = ""
		QhStr = "" : TrendToday = "" : TrendTom = ""
		' First get the source and position of the datacard
		If objNr = -1 Then
			'Source frontline cell
			icao = ""
			' Adding 0.5 takes the cell centre; grid units are converted to feet for
			' GetCumulusHeight.
			Loc.X = (GridLoc.X + 0.5F) * P.KM_TO_FT
			Loc.Y = (GridLoc.Y + 0.5F) * P.KM_TO_FT

		Else
			' It is a target
			airdrome = fclsMain.GetAptFromObjId(fclsMain.ObjectiveTable(objNr).id)
			If airdrome = -1 Then Return ""	' There is no airdrome
			icao = L.FixName(New String(fclsMain.AirportTable(airdrome).Icao)) & " "
			'Now get the data of the target
			GridLoc.X = fclsMain.ObjectiveTable(objNr).x
			GridLoc.Y = fclsMain.ObjectiveTable(objNr).y
			Loc.X = (GridLoc.X + 0.5F) * P.KM_TO_FT
			Loc.Y = (GridLoc.Y + 0.5F) * P.KM_TO_FT
		End If

		' combine the weather data to get the cell of the weather blocks
		Cell = GetCell(GridLoc)
		Try
			WthType = fclsMain.WeatherType(Cell.X, Cell.Y)
			WindHead = fclsMain.WindHeading(Cell.X, Cell.Y)
			' A north wind is reported as 360, never 000.
			If WindHead = 0 Then WindHead = 360
			WindSpd = fclsMain.WindSpeed(Cell.X, Cell.Y)
			Temp = fclsMain.Temperature(Cell.X, Cell.Y)
			Dp = GetDP(fclsMain.WeatherType(Cell.X, Cell.Y), Temp)
			TempDp = Temp & "/" & Dp & " "
			Press = fclsMain.Pressure(Cell.X, Cell.Y)
			ShTime0 = BasicWeather.ShiftTime(0)
			ShTime1 = BasicWeather.ShiftTime(1)
			ShTime2 = BasicWeather.ShiftTime(2)
			ShTime3 = BasicWeather.ShiftTime(3)
			ShTime4 = BasicWeather.ShiftTime(4)
			' Get the data card time
			Dim AtisTime As UInt32
			' The report time is 31 campaign minutes before Time. AtisTime then snaps it to :25 or
			' :55, so the observation never looks newer than the card time.
			AtisTime = Time - (31 * L.CampaignMinutes)	'cut 31 minutes
			atis = Me.AtisTime(AtisTime)
			Day = TimeOfDayGeneral(AtisTime)	'Now get the time of day
			Height = GetCumulusHeight(WthType, Loc)
			' Transform the cumulus height in 100'
			If Height < 3000 Then
				' CInt rounds half to even, so 2450 ft becomes 2400 and 2550 ft becomes 2600. From
				' 3000 ft upward it rounds to whole thousands: 3499 gives 3000, 3500 gives 4000
				' and 4500 gives 4000.
				Height = CInt(Height / 100)
				Height = Height * 100		' get 100' accuracy
			ElseIf Height >= 3000 Then
				Height = CInt(Height / 1000)
				Height = Height * 1000		' Get 1000' accuracy
			End If

			' Below 4 kt the heading is ignored and the wind is always reported as variable at 3
			' kt.
			If WindSpd < 4 Then
				Wind = "VRB03KT "
			Else
				Wind = WindHead & "/" & WindSpd & "KT "
			End If
			' Only the blnVersion path sets Precip; on the AF path it stays empty.
			If blnVersion = True Then
				'Create the string Cloud
				Cloud = CreateCloud(WthType, Height)
				'Create Precipitation
				Precip = Precipitation(WthType, Height, Temp)
			Else
				Cloud = CreateCloudAF(tblWeather(WthType).FogEnd)
			End If
			'Generate Horizontal Visibility
			If Cloud = "CAVOK " Then
				Visib = ""
			Else
				Visib = Visibility(WthType)
			End If
			'Get Qnh
			Dim QnhInMm As Single = 0.02953
			If blnKmSm Then
				QhStr = "Q" & Press & " "
				' Every METAR call overwrites txtForceQnh, so the box shows the pressure of the
				' last report built, in the unit chosen by blnKmSm.
				Me.txtForceQnh.Text = Press
			Else
				' Converts hPa to inHg, rounds to two decimals, then drops the point. For example,
				' 1013 hPa is 29.91 inHg, written as A2991.
				QhStr = "A" & CStr(System.Math.Round(Press * QnhInMm, 2) * 100) & " "
				Me.txtForceQnh.Text = CStr(System.Math.Round(Press * QnhInMm, 2) * 100)
			End If
			'Create the report for milcolorcode
			MilColor = MilColCode(tblWeather(WthType).FogEnd, Height)

			'Check Top of Trend variations
			TrendToday = GetTrend(WthType, Time, Day, WthType, Loc)

			' The ATIS form carries visibility and cloud. The main form replaces both with the
			' military colour code.
			If blnAtis = True Then
				Result = "  SA" & vbTab & icao & atis & Wind & Visib & Precip & Cloud & TempDp & QhStr & vbCrLf & vbTab & TrendToday & "="
			Else
				Result = "  SA" & vbTab & icao & atis & Wind & MilColor & Precip & TempDp & QhStr & vbCrLf & vbTab & TrendToday & "="
			End If
		Catch ex As Exception
		End Try
		CreateMetarFmap = Result
	End Function
#End Region

	' Create a TAF text according to source
	Private Function CreateTaf(ByVal GridLoc As Point, ByVal objNr As Integer, ByVal Time As UInt32) As String
		' Unlike CreateTafFmap, the weather type comes from tblWeather(0) through CurrentWthType.
		' Wind and temperature come from the table's time-of-day values rather than the grid cell.
		' Position is used only for cumulus height.
		Dim Loc As PointF
		Dim Result As String
		Dim Day As Integer
		Dim Cloud As String
		Dim Visib As String
		Dim Icao As String
		Dim Airdrome As Integer
		Dim Height As Integer
		Dim HeadAntMin As Integer
		Dim Precip As String
		Dim MilColor As String
		Dim WthType As Integer, AntGustSpd As Integer
		Dim atis As String
		Dim DayIn1, DayIn2, DayIn3, DayIn4, DayIn5 As Long
		Dim TrendIn1, TrendIn2, TrendIn3, TrendIn4, TrendIn5, TafMain As String
		Dim TafHeadStr As String
		Dim Temp As Integer

		WthType = 3 : Day = 0 : Height = 7000
		Result = "" : Icao = "" : atis = "09:00LT "
		Dim Wind As String = ""
		Cloud = "" : Visib = "" : Precip = "" : TafHeadStr = ""
		TrendIn1 = "" : TrendIn2 = "" : TrendIn3 = "" : TrendIn4 = "" : TrendIn5 = ""

		Try
			' First get the source and position of the datacard
			'Now get position data to the datacards position

			If objNr = -1 Then	'Source frontline cell
				Icao = ""
				Loc.X = (GridLoc.X + 0.5F) * P.KM_TO_FT
				Loc.Y = (GridLoc.Y + 0.5F) * P.KM_TO_FT
			Else	'it is a target
				Airdrome = fclsMain.GetAptFromObjId(fclsMain.ObjectiveTable(objNr).id)
				If Airdrome = -1 Then Return ""	' There is no airdrome
				Icao = L.FixName(New String(fclsMain.AirportTable(Airdrome).Icao)) & " "
				'Now get the data of the target
				Loc.X = (fclsMain.ObjectiveTable(objNr).x + 0.5F) * P.KM_TO_FT
				Loc.Y = (fclsMain.ObjectiveTable(objNr).y + 0.5F) * P.KM_TO_FT
			End If

			' First get the current Cumulustype
			WthType = CurrentWthType()
			DayIn1 = BasicWeather.ShiftTime(0)
			DayIn2 = BasicWeather.ShiftTime(1)
			DayIn3 = BasicWeather.ShiftTime(2)
			DayIn4 = BasicWeather.ShiftTime(3)
			DayIn5 = BasicWeather.ShiftTime(4)

			Dim AtisTime As UInt32
			AtisTime = Time - (31 * L.CampaignMinutes)
			atis = Me.AtisTime(AtisTime)
			Day = TimeOfDayGeneral(AtisTime)		'Now get the time of day

			HeadAntMin = CurrentWindDir(WthType)

			Height = GetCumulusHeight(WthType, Loc)
			' Transform the cumulus height in 100'
			If Height < 3000 Then
				Height = CInt(Height / 100)
				Height = Height * 100
			ElseIf Height >= 3000 Then
				Height = CInt(Height / 1000)
				Height = Height * 1000
			End If

			' Get the values for AntGust
			If Day = 1 Then
				AntGustSpd = tblWeather(WthType).WindMaxSpdNight
				Temp = tblWeather(WthType).TempNight
			ElseIf Day = 2 Then
				AntGustSpd = tblWeather(WthType).WindMaxSpdDawn
				Temp = tblWeather(WthType).TempDawn
			ElseIf Day = 3 Then
				AntGustSpd = tblWeather(WthType).WindMaxSpdDay
				Temp = tblWeather(WthType).TempDay
			End If

			If AntGustSpd < 4 Then
				Wind = "VRB03KT "
			Else
				Wind = HeadAntMin & "/" & AntGustSpd & "KT "
			End If
			'Create the string Cloud
			If blnVersion = True Then
				Cloud = CreateCloud(WthType, Height)
				Precip = Precipitation(WthType, Height, Temp)
			Else
				Cloud = CreateCloudAF(tblWeather(WthType).FogEnd)
			End If
			'Generate Horizontal Visibility

			If Cloud = "CAVOK " Then
				Visib = ""
			Else
				Visib = Visibility(WthType)
			End If

			'Create the report for milcolorcode
			MilColor = MilColCode(tblWeather(WthType).FogEnd, Height)

			' The validity window uses the unshifted Time, while the header time uses Time minus
			' 31 minutes.
			TafMain = TafMainTime(Time)

			If blnAtis = True Then
				TafHeadStr = TafMain & Wind & Visib & Precip & Cloud
			Else
				TafHeadStr = TafMain & Wind & MilColor & Precip
			End If

			' Now we make the calculation of the forecast weather
			' We take the buffer weather for first and only reference
			' Following line added to avoid change in weather.cumulustype by Falcon
			Dim buffweather As Integer = WthType

			' To make the loops leaner, I predefine in the loops, only the kind of weather changes
			' at backup of only to show the duration in output
			TrendIn1 = GetTrend(WthType, Time, Day, buffweather, Loc)
			' NOSIG steps are dropped, so only steps with a change get their own line.
			If TrendIn1 = "NOSIG " Then TrendIn1 = ""

			' Each forecast step moves 30 campaign minutes, so the five trends cover the report
			' time to 120 minutes later. Day is not recomputed for the later steps.
			Time = Time + (30 * L.CampaignMinutes)
			TrendIn2 = GetTrend(WthType, Time, Day, buffweather, Loc)
			If TrendIn2 = "NOSIG " Then TrendIn2 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn3 = GetTrend(WthType, Time, Day, buffweather, Loc)
			If TrendIn3 = "NOSIG " Then TrendIn3 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn4 = GetTrend(WthType, Time, Day, buffweather, Loc)
			If TrendIn4 = "NOSIG " Then TrendIn4 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn5 = GetTrend(WthType, Time, Day, buffweather, Loc)
			If TrendIn5 = "NOSIG " Then TrendIn5 = ""

			' Put the trends together
			Result = "  FC" & vbTab & Icao & atis & TafHeadStr

			' @@@ generate TAF reports @@@
			' Now generate the page with the different information
			If TrendIn1 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn1
			If TrendIn2 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn2
			If TrendIn3 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn3
			If TrendIn4 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn4
			If TrendIn5 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn5
		Catch ex As Exception
		End Try

		Return Result
	End Function
#Region "TAF Fmap"
	''' <summary>
	''' Same sources as CreateMetarFmap, with wind from the grid cell, plus a validity window and
	''' five trend steps.
	''' </summary>
	Private Function CreateTafFmap(ByVal GridLoc As Point, ByVal objNr As Integer, ByVal Time As UInt32) As String
		Dim Cell As Point, Loc As PointF
		Dim Result As String
		Dim Cloud As String
		Dim Visib As String
		Dim icao As String
		Dim Airdrome As Integer
		Dim Height As Integer
		Dim Temp As Integer
		Dim Precip As String
		Dim AtisTime As UInt32
		Dim TrendIn1, TrendIn2, TrendIn3, TrendIn4, TrendIn5, TafMain As String
		Dim AtisDay, AtisTime1 As String
		Dim Hour As Integer
		Dim WthType As Integer

		WthType = 3 : Hour = 0 : Height = 7000
		Result = "" : icao = "" : AtisDay = "09:00LT "
		Dim Wind As String = ""

		Cloud = "" : Visib = "" : Precip = "" : AtisTime1 = ""
		TrendIn1 = "" : TrendIn2 = "" : TrendIn3 = "" : TrendIn4 = "" : TrendIn5 = ""
		Dim WindHead As Integer, WindSpd As Integer

		' First get the source and position of the datacard
		If objNr = -1 Then  'Source frontline cell
			icao = ""
			Loc.X = (GridLoc.X + 0.5F) * P.KM_TO_FT
			Loc.Y = (GridLoc.Y + 0.5F) * P.KM_TO_FT

		Else	' It is a target
			Airdrome = fclsMain.GetAptFromObjId(fclsMain.ObjectiveTable(objNr).id)
			If Airdrome = -1 Then Return ""	' There is no airdrome
			icao = L.FixName(New String(fclsMain.AirportTable(Airdrome).Icao)) & " "
			' Now get the data of the target
			GridLoc.X = fclsMain.ObjectiveTable(objNr).x
			GridLoc.Y = fclsMain.ObjectiveTable(objNr).y
			Loc.X = (GridLoc.X + 0.5F) * P.KM_TO_FT
			Loc.Y = (GridLoc.Y + 0.5F) * P.KM_TO_FT
		End If
		' get the kind of the weather
		Cell = GetCell(GridLoc)
		Try
			WthType = fclsMain.WeatherType(Cell.X, Cell.Y)
			WindHead = fclsMain.WindHeading(Cell.X, Cell.Y)
			If WindHead = 0 Then WindHead = 360
			WindSpd = fclsMain.WindSpeed(Cell.X, Cell.Y)
			Temp = fclsMain.Temperature(Cell.X, Cell.Y)
			Dim ShTime0, ShTime1, ShTime2, ShTime3, ShTime4 As Long
			ShTime0 = BasicWeather.ShiftTime(0)
			ShTime1 = BasicWeather.ShiftTime(1)
			ShTime2 = BasicWeather.ShiftTime(2)
			ShTime3 = BasicWeather.ShiftTime(3)
			ShTime4 = BasicWeather.ShiftTime(4)
			AtisTime = Time - (31 * L.CampaignMinutes)
			' 31 min subtracted for ATIS
			AtisDay = Me.AtisTime(AtisTime)
			Hour = TimeOfDayGeneral(AtisTime)
			' Transform the cumulus height in 100'
			Height = GetCumulusHeight(WthType, Loc)
			If Height < 3000 Then
				Height = CInt(Height / 100)
				Height = Height * 100
			ElseIf Height >= 3000 Then
				Height = CInt(Height / 1000)
				Height = Height * 1000
			End If

			If WindSpd < 4 Then
				Wind = "VRB03KT "
			Else
				Wind = WindHead & "/" & WindSpd & "KT "
			End If
			If blnVersion = True Then
				Cloud = CreateCloud(WthType, Height)
				Precip = Precipitation(WthType, Height, Temp)
			Else
				Cloud = CreateCloudAF(tblWeather(WthType).FogEnd)
			End If
			If Cloud = "CAVOK " Then
				Visib = ""
			Else
				Visib = Visibility(WthType)
			End If
			Dim MilColor As String = MilColCode(tblWeather(WthType).FogEnd, Height)
			TafMain = TafMainTime(Time)

			If blnAtis = True Then
				AtisTime1 = TafMain & Wind & Visib & Precip & Cloud
			Else
				AtisTime1 = TafMain & Wind & MilColor & Precip
			End If

			' Now we make the calculation of the forecast weather
			' We take the buffer weather for first and only reference
			Dim buffweather As Integer = WthType

			' To make the loops leaner, I predefine in the loops, only the kind of weather changes
			' at backup of only to show the duration in output
			TrendIn1 = GetTrend(WthType, Time, Hour, buffweather, Loc)
			If TrendIn1 = "NOSIG " Then TrendIn1 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn2 = GetTrend(WthType, Time, Hour, buffweather, Loc)
			If TrendIn2 = "NOSIG " Then TrendIn2 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn3 = GetTrend(WthType, Time, Hour, buffweather, Loc)
			If TrendIn3 = "NOSIG " Then TrendIn3 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn4 = GetTrend(WthType, Time, Hour, buffweather, Loc)
			If TrendIn4 = "NOSIG " Then TrendIn4 = ""

			Time = Time + (30 * L.CampaignMinutes)
			TrendIn5 = GetTrend(WthType, Time, Hour, buffweather, Loc)
			If TrendIn5 = "NOSIG " Then TrendIn5 = ""

			' Put the trends together
			Result = "  FC" & vbTab & icao & AtisDay & AtisTime1

			If TrendIn1 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn1
			If TrendIn2 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn2
			If TrendIn3 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn3
			If TrendIn4 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn4
			If TrendIn5 <> "" Then Result = Result & vbCrLf & vbTab & TrendIn5

		Catch ex As Exception
		End Try
		CreateTafFmap = Result
	End Function
#End Region
#Region "TimeOfDay"
	Private Function TimeOfDayGeneral(ByVal time As UInt64) As Integer
		' Only the time within the campaign day counts. The 120 minutes after sunup and the 120
		' before sundown are dawn/dusk. Anything before sunup or from sundown on is night.
		time = time Mod L.CampaignDay
		If time < L.TOD_SUNUP * L.CampaignMinutes Then
			Return L.TOD_NIGHT
		ElseIf time < L.TOD_SUNUP * L.CampaignMinutes + 120 * L.CampaignMinutes Then
			Return L.TOD_DAWNDUSK
		ElseIf time < L.TOD_SUNDOWN * L.CampaignMinutes - 120 * L.CampaignMinutes Then
			Return L.TOD_DAY
		ElseIf time < L.TOD_SUNDOWN * L.CampaignMinutes Then
			Return L.TOD_DAWNDUSK
		Else
			Return L.TOD_NIGHT
		End If
	End Function
#End Region
#Region "AtisTime"
	Private Function AtisTime(ByVal Time As UInt32) As String
		Dim NewAtis As String
		Dim DayPart As String, TimeHourPart As String, TimeMinutesPart As String
		Dim TimeHourNr As Integer
		Dim CurrentAtisTime As String

		' The text after the first comma must hold the hour in characters 1-2 and the minutes in
		' characters 4-5.
		CurrentAtisTime = L.GetTimeDay(Time)

		DayPart = fclsMain.FirstWordComma(CurrentAtisTime)			' get the day
		CurrentAtisTime = fclsMain.CutFirstWordComma(CurrentAtisTime)
		TimeHourPart = Mid(CurrentAtisTime, 1, 2)		' get the Time
		TimeMinutesPart = Mid(CurrentAtisTime, 4, 2)

		If IsNumeric(DayPart) Then				' Is the first part a number
			TimeHourNr = CInt(DayPart)				' If it is, get it
		Else
			TimeHourNr = 1						' if not, get the name and give the number
		End If
		If TimeHourNr < 10 Then						' Rescale the number so it is displayed
			DayPart = "0" & CStr(TimeHourNr)				' in that case with two digits
		Else
			DayPart = CStr(TimeHourNr)
		End If
		' Minutes under 25 give the previous hour at :55; otherwise the current hour at :25. For
		' example, day 3 at 14:10 gives "031355LT " and at 14:40 gives "031425LT ".
		If CDbl(TimeMinutesPart) < 25 Then				' Take the first Time number
			' Cut the minutes to the last possible time
			TimeMinutesPart = "55"
			TimeHourPart = CDbl(TimeHourPart) - 1
			If CDbl(TimeHourPart) < 0 Then
				TimeHourPart = "23"
				TimeHourNr = TimeHourNr - 1
				DayPart = TimeHourNr.ToString("00")
			End If
			If CDbl(TimeHourPart) < 10 Then
				TimeHourPart = "0" & TimeHourPart
			End If
		Else
			TimeMinutesPart = "25"						' If not, take the actual hour
		End If
		' Result is Day + Time + "LT"
		NewAtis = DayPart & TimeHourPart & TimeMinutesPart & "LT "
		Return NewAtis
	End Function
#End Region
#Region "TafTime"
	Private Function TafTime(ByVal Time As UInt32) As String
		Dim DayPart As String, TimeHourPart As String, TimeMinutesPart As String
		Dim TimeHourNr As Integer
		Dim CurrentAtisTime As String

		CurrentAtisTime = L.GetTimeDay(Time)

		DayPart = fclsMain.FirstWordComma(CurrentAtisTime)			' get the day
		CurrentAtisTime = fclsMain.CutFirstWordComma(CurrentAtisTime)
		TimeHourPart = Mid(CurrentAtisTime, 1, 2)		' get the Time
		TimeMinutesPart = Mid(CurrentAtisTime, 4, 2)

		If IsNumeric(DayPart) Then				' Is the first part a number
			TimeHourNr = CInt(DayPart)				' If it is, get it
		Else
			TimeHourNr = 1						' if not, get the name and give the number 1
		End If
		If TimeHourNr < 10 Then						' Rescale the number so it is displayed
			DayPart = "0" & CStr(TimeHourNr)				' in that case with two digits
		Else
			DayPart = CStr(TimeHourNr)
		End If
		If CDbl(TimeMinutesPart) < 25 Then				' Take the first Time number
			' Cut the minutes to the last possible time
			TimeMinutesPart = "55"
			TimeHourPart = CDbl(TimeHourPart) - 1
			If CDbl(TimeHourPart) < 0 Then
				TimeHourPart = "23"
				TimeHourNr = TimeHourNr - 1
				DayPart = TimeHourNr.ToString("00")
			End If
			If CDbl(TimeHourPart) < 10 Then
				TimeHourPart = "0" & TimeHourPart
			End If
		Else
			TimeMinutesPart = "25"						' If not, take the actual hour
		End If
		' Result is Day + Hour
		TafTime = DayPart & TimeHourPart
	End Function
#End Region
#Region "TafMainTime"
	Private Function TafMainTime(ByVal Time As UInt32) As String
		Dim TafTime As String = ""
		Dim DayPart As Integer, TimeHourPart As Integer
		Dim CurrentAtisTime As String, ShTMainCurrent As String, ShTMainNext As String

		CurrentAtisTime = L.GetTimeDay(Time)
		' Assigning the day text to an Integer throws on non-numeric text. The callers' Catch then
		' returns an empty report.
		DayPart = fclsMain.FirstWordComma(CurrentAtisTime)
		CurrentAtisTime = fclsMain.CutFirstWordComma(CurrentAtisTime)
		TimeHourPart = CInt(Mid(CurrentAtisTime, 1, 2))
		ShTMainCurrent = CStr(DayPart)
		If DayPart < 10 Then
			ShTMainCurrent = "0" & CStr(DayPart)
		End If
		DayPart = DayPart + 1
		ShTMainNext = CStr(DayPart)
		If DayPart < 10 Then
			ShTMainNext = "0" & CStr(DayPart)
		End If

		' Builds a six-hour-step validity window. Hours 0-6 give 00/12, 7-12 give 06/18, 13-18
		' give 12/24, and 19-23 give 18 to 06 of the next day.
		If TimeHourPart >= 0 And TimeHourPart < 7 Then
			TafTime = ShTMainCurrent & "00/" & ShTMainCurrent & "12 "
		ElseIf TimeHourPart > 6 And TimeHourPart < 13 Then
			TafTime = ShTMainCurrent & "06/" & ShTMainCurrent & "18 "
		ElseIf TimeHourPart > 12 And TimeHourPart < 19 Then
			TafTime = ShTMainCurrent & "12/" & ShTMainCurrent & "24 "
		ElseIf TimeHourPart > 18 And TimeHourPart < 24 Then
			TafTime = ShTMainCurrent & "18/" & ShTMainNext & "06 "
		End If
		Return TafTime
	End Function
#End Region
#Region "Info"
	Private Function AtisNr(ByVal AtisTime As String) As String
		Dim Hour, Min As String
		Dim temp As Integer
		Dim Letter As String

		Hour = Mid(AtisTime, 1, 2)
		Min = Mid(AtisTime, 4, 2)
		' Assigning to an Integer rounds half to even. For example, hour "13" gives 6, plus 1 for
		' minute "25", which is 7 and gives "G ". Case 24 wraps back to "A ".
		temp = CDbl(Hour) / 2
		Letter = ""
		If Min = "25" Then
			temp = temp + 1
		Else
			temp = temp + 2
		End If
		Select Case temp
			Case 1
				Letter = "A "
			Case 2
				Letter = "B "
			Case 3
				Letter = "C "
			Case 4
				Letter = "D "
			Case 5
				Letter = "E "
			Case 6
				Letter = "F "
			Case 7
				Letter = "G "
			Case 8
				Letter = "H "
			Case 9
				Letter = "I "
			Case 10
				Letter = "M "
			Case 11
				Letter = "N "
			Case 12
				Letter = "O "
			Case 13
				Letter = "P "
			Case 14
				Letter = "Q "
			Case 15
				Letter = "R "
			Case 16
				Letter = "S "
			Case 17
				Letter = "T "
			Case 18
				Letter = "U "
			Case 19
				Letter = "V "
			Case 20
				Letter = "W "
			Case 21
				Letter = "X "
			Case 22
				Letter = "Y "
			Case 23
				Letter = "Z "
			Case 24
				Letter = "A "
		End Select
		AtisNr = "INFO: " & Letter
	End Function
#End Region
#Region "CurrentWthType, Vis"
	Private Function CurrentWthType() As Integer
		Dim T As Integer
		' Outside the AF mode the type is tblWeather(0).Type, with negatives raised to 0.
		T = tblWeather(0).Type
		If T < 0 Then T = 0
		If Not blnVersion Then
			' AF Part
			T = tblWeather(0).CloudType
			If T < 0 Then
				T = 0
			ElseIf T = 0 Then
				If CheckCavokAF() Then
					T = 0
				Else
					T = 1
				End If
			ElseIf T > 4 Then
				T = 4
			End If
		End If
		Return T
	End Function
	Private Function Visibility(ByVal Type As Integer) As String
		Dim Vis As Integer
		Dim VisStr As String
		' Calculate visibility
		' Take the maximum of the foggiest datacard
		Vis = CInt((tblWeather(Type).FogEnd - tblWeather(Type).FogStart) _
			+ tblWeather(Type).FogStart)
		' Transform feet in meters (100 accuracy)
		Vis = CInt(Vis / P.FEET_PER_METER)
		Vis = CInt(Vis / 100)
		Vis = Vis * 100
		' Visibility is never reported below 100 m.
		If Vis < 100 Then Vis = 100

		If Vis >= 3000 Then
			' Values from 3000 to 9999 m are cut down to whole kilometres, so 4700 becomes 4000.
			' Anything from 10000 up is capped at 9999.
			If Vis >= 3000 And Vis <= 9999 Then
				Dim dblNr, Rest As Single
				dblNr = Vis / 1000
				Rest = dblNr Mod 1
				Vis = CInt(dblNr - Rest)
				Vis = Vis * 1000
			ElseIf Vis >= 10000 Then
				Vis = 9999
			End If
		End If
		If Type = 0 Then
			' there is no fog
			If Vis < 10000 Then
				' There is no higher visibility than 9999m
				If blnKmSm Then
					VisStr = CStr(Vis) & " "
				Else
					VisStr = MeterToSm(Vis) & "SM "
				End If
			Else
				VisStr = ""
			End If
		Else
			' There is fog
			If Vis < 1000 Then
				' There is a thick fog
				If blnKmSm Then
					VisStr = CStr(Vis) & " FG "
				Else
					VisStr = MeterToSm(Vis) & "SM FG "
				End If
			ElseIf Vis >= 1000 And Vis < 5000 Then
				' Haze or mist is chosen from the type's night humidity, whatever the time of day.
				If tblWeather(Type).HumidityNight < 80 Then
					If blnKmSm Then
						VisStr = CStr(Vis) & " HZ "
					Else
						VisStr = MeterToSm(Vis) & "SM HZ "
					End If
				Else
					If blnKmSm Then
						VisStr = CStr(Vis) & " BR "
					Else
						VisStr = MeterToSm(Vis) & "SM BR "
					End If
				End If
			Else
				If blnKmSm Then
					VisStr = CStr(Vis) & " "
				Else
					VisStr = MeterToSm(Vis) & "SM "
				End If
			End If
		End If
		Return VisStr
	End Function
#End Region
End Class
