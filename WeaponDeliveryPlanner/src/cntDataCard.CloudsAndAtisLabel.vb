' Produces the weather text on the data card: visibility fractions, wind direction, cloud and
' precipitation groups, dew point, a colour code and the BCMG trend group, and fills the ATIS
' labels. GetTrend is the main caller here. It picks a coming weather shift, gets a cloud base
' from GetCumulusHeight, and builds groups with CreateCloud or CreateCloudAF, Precipitation,
' Visibility and MilColCode. blnVersion chooses between the two cloud builders, and blnAtis
' chooses between the civil and military formats. Shared state is read from tblWeather,
' BasicWeather and fclsMain. CreateCloudAF also writes into row 0 of tblWeather and may reset
' fclsMain.SelFlightNr.
Option Strict Off
Option Explicit On

Imports System.Math
Imports DorveTo

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'Panel für die Datenkarte


    Private Function MeterToSm(ByVal Meter As Integer) As String
        ' Maps a distance in metres to a fraction string through fixed bands, each band covering
        ' everything from its lower bound up to just below its upper bound. For example, 1250
        ' falls in the 1200–1399 band and gives "7/8".
        Dim Ergebnis As String = "" : Dim Buchstaben As String = ""
        ' Zero and negative inputs both land here.
        If Meter < 100 Then
            Ergebnis = "0"
        ElseIf Meter >= 100 And Meter < 200 Then
            Ergebnis = "1/16"
        ElseIf Meter >= 200 And Meter < 300 Then
            Ergebnis = "1/8"
        ElseIf Meter >= 300 And Meter < 400 Then
            Ergebnis = "3/16"
        ElseIf Meter >= 400 And Meter < 500 Then
            Ergebnis = "1/4"
        ElseIf Meter >= 500 And Meter < 600 Then
            Ergebnis = "5/16"
        ElseIf Meter >= 600 And Meter < 800 Then
            Ergebnis = "1/2"
        ElseIf Meter >= 800 And Meter < 1000 Then
            Ergebnis = "5/8"
        ElseIf Meter >= 1000 And Meter < 1200 Then
            Ergebnis = "3/4"
        ElseIf Meter >= 1200 And Meter < 1400 Then
            Ergebnis = "7/8"
        ElseIf Meter >= 1400 And Meter < 1600 Then
            Ergebnis = "1"
        ElseIf Meter >= 1600 And Meter < 1800 Then
            Ergebnis = "1-1/8"
        ElseIf Meter >= 1800 And Meter < 2000 Then
            Ergebnis = "1-1/4"
        ElseIf Meter >= 2000 And Meter < 2200 Then
            Ergebnis = "1-3/8"
        ElseIf Meter >= 2200 And Meter < 2400 Then
            Ergebnis = "1-1/2"
        ElseIf Meter >= 2400 And Meter < 2600 Then
            Ergebnis = "1-5/8"
        ElseIf Meter >= 2600 And Meter < 2800 Then
            Ergebnis = "1-3/4"
        ElseIf Meter >= 2800 And Meter < 3000 Then
            Ergebnis = "1-7/8"
        ElseIf Meter >= 3000 And Meter < 3200 Then
            Ergebnis = "2"
        ElseIf Meter >= 3200 And Meter < 3600 Then
            Ergebnis = "2-1/4"
        ElseIf Meter >= 3600 And Meter < 4000 Then
            Ergebnis = "2-1/2"
        ElseIf Meter >= 4000 And Meter < 4400 Then
            Ergebnis = "2-3/4"
        ElseIf Meter >= 4400 And Meter < 4800 Then
            Ergebnis = "3"
        ElseIf Meter >= 4800 And Meter < 6000 Then
            Ergebnis = "4"
        ElseIf Meter >= 6000 And Meter < 8000 Then
            Ergebnis = "5"
        ElseIf Meter >= 8000 And Meter < 9000 Then
            Ergebnis = "6"
        ElseIf Meter >= 9000 And Meter < 10000 Then
            Ergebnis = "7"
        ElseIf Meter >= 10000 Then
            ' Above the table, the result is the whole number of 1600 m units, converted
            ' implicitly from Double to String. For example, 12000 / 1600 = 7.5 floors to "7".
            Ergebnis = Floor(Meter / 1600)
        End If
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Only weather type 3 yields a precipitation group: "SN " below zero degrees, otherwise "RA ".
    ''' The trailing space lets callers concatenate groups directly.
    ''' </summary>
    Private Function Precipitation(ByVal Type As Integer, ByVal CloudHeight As Integer, ByVal Temp As Long) As String
        If Type = 3 Then
            If Temp < 0 Then
                Precipitation = "SN "
            Else
                Precipitation = "RA "
            End If
        Else
            Precipitation = ""
        End If
    End Function

    ''' <summary>
    ''' Formats the wind direction stored for a weather type as three digits. For example, 5 becomes
    ''' "005" and 45 becomes "045". Values of 100 and above pass through unchanged.
    ''' </summary>
    Private Function CurrentWindDir(ByVal Type As Integer) As String
        Dim WindDir As String
        WindDir = tblWeather(Type).WindDir
        If CDbl(WindDir) < 100 Then
            ' A direction of 0 is reported as 360.
            If CDbl(WindDir) = 0 Then
                WindDir = 360
            ElseIf CDbl(WindDir) < 10 Then
                WindDir = "00" & WindDir
            Else
                WindDir = "0" & WindDir
            End If
        End If
        CurrentWindDir = WindDir
    End Function

    ''' <summary>
    ''' Returns cloud height above the terrain at Loc rather than above sea level. For example, type
    ''' 1 with terrain at 500 gives 8000 - 500 = 7500. A type outside 0–3 starts from 0, so the
    ''' result goes negative over raised terrain.
    ''' </summary>
    Private Function GetCumulusHeight(ByVal Type As Integer, ByVal Loc As PointF) As Integer
        Dim MsnHeight As Integer : Dim TempHeight As Integer
        If Type = 0 Then
            TempHeight = 10000
        ElseIf Type = 1 Then
            TempHeight = 8000
        ElseIf Type = 2 Then
            TempHeight = 7000
        ElseIf Type = 3 Then
            TempHeight = 1000
        End If

        ' Above build 13000, the fixed defaults are replaced by the CumulusLayer value from the
        ' weather table.
        If fclsMain.Build > 13000 Then TempHeight = tblWeather(Type).CumulusLayer
        ' Loc.Y is passed before Loc.X.
        MsnHeight = fclsMain.GetTerrainHeight(Loc.Y, Loc.X)
        TempHeight = TempHeight - MsnHeight
        Return CInt(TempHeight)
    End Function


    ''' <summary>
    ''' Performs the same computation as GetCumulusHeight, including reading CumulusLayer when the
    ''' build is above 13000.
    ''' </summary>
    Private Function GetStratusHeight(ByVal Type As Integer, ByVal Loc As PointF) As Integer
        Dim MsnHeight As Integer : Dim TempHeight As Integer
        If Type = 0 Then
            TempHeight = 10000
        ElseIf Type = 1 Then
            TempHeight = 8000
        ElseIf Type = 2 Then
            TempHeight = 7000
        ElseIf Type = 3 Then
            TempHeight = 1000
        End If
        If fclsMain.Build > 13000 Then TempHeight = tblWeather(Type).CumulusLayer
        MsnHeight = fclsMain.GetTerrainHeight(Loc.Y, Loc.X)
        TempHeight = TempHeight - MsnHeight
        Return CInt(TempHeight)
    End Function


    ''' <summary>
    ''' Derives a dew point from the temperature by subtracting a spread that grows with the
    ''' visibility of the given weather type.
    ''' </summary>
    Public Function GetDP(ByVal Type As Integer, ByVal Temp As Integer) As Integer
        Dim TmpVis As Integer : Dim TmpVisMeter As Integer
        ' The FogStart terms cancel, so this value equals FogEnd, in feet.
        TmpVis = tblWeather(Type).FogEnd - tblWeather(Type).FogStart + tblWeather(Type).FogStart
        ' Dividing by feet per metre gives metres. Assigning the Double to an Integer rounds it.
        ' For example, 11500 m then lands in the Temp - 6 band.
        TmpVisMeter = TmpVis / P.FEET_PER_METER
        ' The spread below temperature grows with visibility, from 0 up to 10 degrees; e.g. 2500 m
        ' gives Temp - 1. Values exactly on a boundary such as 500, 1000 or 15000 fall into the
        ' higher band.
        If TmpVisMeter < 500 Then
            GetDP = Temp + 0
        ElseIf TmpVisMeter >= 500 And TmpVisMeter < 1000 Then
            GetDP = Temp - 0
        ElseIf TmpVisMeter >= 1000 And TmpVisMeter < 2000 Then
            GetDP = Temp - 1
        ElseIf TmpVisMeter >= 2000 And TmpVisMeter < 3000 Then
            GetDP = Temp - 1
        ElseIf TmpVisMeter >= 3000 And TmpVisMeter < 4000 Then
            GetDP = Temp - 2
        ElseIf TmpVisMeter >= 4000 And TmpVisMeter < 5000 Then
            GetDP = Temp - 2
        ElseIf TmpVisMeter >= 5000 And TmpVisMeter < 6000 Then
            GetDP = Temp - 3
        ElseIf TmpVisMeter >= 6000 And TmpVisMeter < 7000 Then
            GetDP = Temp - 3
        ElseIf TmpVisMeter >= 7000 And TmpVisMeter < 8000 Then
            GetDP = Temp - 4
        ElseIf TmpVisMeter >= 8000 And TmpVisMeter < 9000 Then
            GetDP = Temp - 4
        ElseIf TmpVisMeter >= 9000 And TmpVisMeter < 10000 Then
            GetDP = Temp - 5
        ElseIf TmpVisMeter >= 10000 And TmpVisMeter < 11000 Then
            GetDP = Temp - 5
        ElseIf TmpVisMeter >= 11000 And TmpVisMeter < 12000 Then
            GetDP = Temp - 6
        ElseIf TmpVisMeter >= 12000 And TmpVisMeter < 13000 Then
            GetDP = Temp - 7
        ElseIf TmpVisMeter >= 13000 And TmpVisMeter < 14000 Then
            GetDP = Temp - 8
        ElseIf TmpVisMeter >= 14000 And TmpVisMeter < 15000 Then
            GetDP = Temp - 9
        ElseIf TmpVisMeter >= 15000 Then
            GetDP = Temp - 10
        End If
    End Function


    ''' <summary>
    ''' Builds a cloud group whose height is given in hundreds and padded to three digits.
    ''' </summary>
    Private Function CreateCloud(ByVal Type As Integer, ByVal Height As Integer) As String
        Dim TmpCloud As String = "" : Dim TmpCloudHeight As Integer : Dim TmpCloudHeightString As String = ""
        ' Type 0 with a height above 5000 returns "CAVOK " at once. Type 0 with a lower height
        ' falls through and returns an empty string, since no later branch handles type 0.
        If Type = 0 And Height > 5000 Then
            TmpCloud = "CAVOK "
            CreateCloud = TmpCloud
            Exit Function
        End If

        If Height > 35000 Then Height = 35000

        ' CInt rounds half to even. For example, 4250 gives 42.5, which becomes 42 and then "042".
        ' A height of 35000 gives "350", and 900 gives "009".
        TmpCloudHeight = CInt(Height / 100)
        If TmpCloudHeight >= 100 Then TmpCloudHeightString = TmpCloudHeight
        If TmpCloudHeight < 100 And TmpCloudHeight >= 10 Then TmpCloudHeightString = "0" & CStr(TmpCloudHeight)
        If TmpCloudHeight < 10 Then TmpCloudHeightString = "00" & CStr(TmpCloudHeight)

        If Type = 1 Then
            TmpCloud = "FEW" & TmpCloudHeightString & " "
        ElseIf Type = 2 Then
            TmpCloud = "OVC" & TmpCloudHeightString & " "
        ElseIf Type = 3 Then
            ' Type 3 ignores the computed height and always reports OVC010.
            TmpCloudHeightString = "010"
            TmpCloud = "OVC" & TmpCloudHeightString & " "
        End If

        CreateCloud = TmpCloud
    End Function

    ''' <summary>
    ''' Reads the cloud type and base from the map cell under the first waypoint of the selected
    ''' flight, copies them into tblWeather(0), and returns a cloud group. Vis only decides between
    ''' SKC and CAVOK when the cell is clear.
    ''' </summary>
    Private Function CreateCloudAF(ByVal Vis As Single) As String
        Dim TmpCloud As String = "" : Dim TmpCloudHeight As Integer : Dim TmpCloudHeightString As String = ""
        ' An out-of-range flight index is reset to 0 before the table is indexed, and this reset
        ' persists in fclsMain.
        If fclsMain.FlightTable.Length <= fclsMain.SelFlightNr Then fclsMain.SelFlightNr = 0
        ' Grid coordinates are scaled from a 1024 range to 128 cells. For example, GridX 512
        ' becomes cell column 64.
        Dim X As Integer = CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX / 1024 * 128)
        Dim Y As Integer = CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY / 1024 * 128)
        ' The cell index is row-major across 128 columns. For example, X 64 and Y 10 give 10 * 128
        ' + 64 = 1344.
        Dim TmpCell As Integer = Y * 128 + X

        ' Overwrites row 0 of the weather table, so later readers of tblWeather(0) see this cell's
        ' values.
        tblWeather(0).CloudType = fclsMain.CellState(TmpCell).Type
        tblWeather(0).CloudBase = fclsMain.CellState(TmpCell).BaseAltitude

        Dim tmpCloudBase As Object = tblWeather(0).CloudBase

        ' Visibility comes in feet and is turned into metres rounded to 100 m, then capped at
        ' 10000.
        TmpCloudHeight = CInt(Round(CInt(Vis / P.FEET_PER_METER) / 100)) * 100

        If TmpCloudHeight > 10000 Then TmpCloudHeight = 10000

        ' A clear cell reports CAVOK only when the rounded visibility reaches the 10000 cap, and
        ' SKC otherwise.
        If tblWeather(0).CloudType = 0 Then
            If TmpCloudHeight < 10000 Then
                TmpCloud = "SKC "
            Else
                TmpCloud = "CAVOK "
            End If
        ElseIf tblWeather(0).CloudType = 1 Then
            ' The base is multiplied by 100 and written without zero padding, after a space. For
            ' example, a base of 45 gives "FEW 4500 ".
            TmpCloud = "FEW " & tmpCloudBase * 100 & " "
        ElseIf tblWeather(0).CloudType = 2 Then
            TmpCloud = "SCT " & tmpCloudBase * 100 & " "
        ElseIf tblWeather(0).CloudType = 3 Then
            TmpCloud = "BKN " & tmpCloudBase * 100 & " "
        ElseIf tblWeather(0).CloudType = 4 Then
            TmpCloud = "BKN " & tmpCloudBase * 100 & " "
        ElseIf tblWeather(0).CloudType >= 5 And tblWeather(0).CloudType < 13 Then
            TmpCloud = "OVC " & tmpCloudBase * 100 & " "
        ElseIf tblWeather(0).CloudType >= 13 Then
            ' Types 13 and above add a rain group in front of the overcast group. This string
            ' starts with a space. Negative types return an empty string.
            TmpCloud = " RA OVC " & tmpCloudBase * 100 & " "
        End If
        Return TmpCloud
    End Function

    ''' <summary>
    ''' Returns True only when the cell under the first waypoint of the selected flight has cloud
    ''' type 0 and tblWeather(0).FogEnd is at least 10000. FogEnd is compared as stored, without
    ''' conversion to metres.
    ''' </summary>
    Private Function CheckCavokAF() As Boolean
        Dim TmpCavok As Boolean = False
        If fclsMain.FlightTable.Length <= fclsMain.SelFlightNr Then fclsMain.SelFlightNr = 0
        Dim X As Integer = CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridX / 1024 * 128)
        Dim Y As Integer = CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).GridY / 1024 * 128)
        Dim TmpCell As Integer = Y * 128 + X

        Dim Type As Integer = fclsMain.CellState(TmpCell).Type
        ' In this single-line form the Else belongs to the inner If, so a non-zero cell type
        ' leaves the result False.
        If Type = 0 Then If tblWeather(0).FogEnd >= 10000 Then TmpCavok = True Else TmpCavok = False
        Return TmpCavok
    End Function

    ''' <summary>
    ''' Builds a BCMG trend group for the first weather shift that falls inside the window from Time
    ''' to Time plus two campaign-hour units. Tr is read to choose between "NOSIG " and an empty
    ''' result. On the full path, Tr is overwritten with the new weather type.
    ''' </summary>
    Private Function GetTrend(ByVal W_Type As Integer, ByVal Time As Long, ByVal Day As Integer, ByRef Tr As Integer, ByVal Loc As PointF) As String
        Dim W_StartTime As Integer : Dim W_EndTime As Integer : Dim WettersetzungsTyp As Integer = 3 : Dim CloudBase As Integer = 7000
        Dim WetterTab As Integer = 0 : Dim TrendBegin As String = "" : Dim CloudGroup As String = "" : Dim Rain As String = ""
        Dim TmpMilCol As String = "" : Dim TmpVis As String = "" : Dim TrendEnd As String = "" : Dim TrendStart As String = ""
        Dim TmpString As String
        'Wettersetzung auf was?
        'wettertab 1-5
        If BasicWeather.ShiftTime(0) > Time And BasicWeather.ShiftTime(0) < (Time + CLng(L.CampaignHours * 2)) Then         'WetterTab 1
            WetterTab = 1
            WettersetzungsTyp = BasicWeather.ShiftType(0)
        ElseIf BasicWeather.ShiftTime(1) > Time And BasicWeather.ShiftTime(1) < (Time + CLng(L.CampaignHours * 2)) Then    'WetterTab 2
            WetterTab = 2
            WettersetzungsTyp = BasicWeather.ShiftType(1)
        ElseIf BasicWeather.ShiftTime(2) > Time And BasicWeather.ShiftTime(2) < (Time + CLng(L.CampaignHours * 2)) Then     'WetterTab 3
            WetterTab = 3
            WettersetzungsTyp = BasicWeather.ShiftType(2)
        ElseIf BasicWeather.ShiftTime(3) > Time And BasicWeather.ShiftTime(3) < (Time + CLng(L.CampaignHours * 2)) Then     'WetterTab 4
            WetterTab = 4
            WettersetzungsTyp = BasicWeather.ShiftType(3)
        ElseIf BasicWeather.ShiftTime(4) > Time And BasicWeather.ShiftTime(4) < (Time + CLng(L.CampaignHours * 2)) Then     'WetterTab 5
            WetterTab = 5
            WettersetzungsTyp = BasicWeather.ShiftType(4)
        End If
        ' No trend is built when the shift keeps the current type W_Type or when no shift falls
        ' inside the window. In both cases the result is "NOSIG " when Tr is 1 and empty
        ' otherwise.
        If WettersetzungsTyp = W_Type Then 'Tabelle 0-3
            If Tr = 1 Then
                GetTrend = "NOSIG "
            Else
                GetTrend = ""
            End If
            Exit Function
        ElseIf WetterTab = 0 Then
            If Tr = 1 Then
                GetTrend = "NOSIG "
            Else
                GetTrend = ""
            End If
            Exit Function
        End If

        ' Recovers the shift time of the slot chosen above. The line continuations make this one
        ' single-line If chain.
        If WetterTab = 1 Then W_StartTime = CInt(BasicWeather.ShiftTime(0)) _
        Else If WetterTab = 2 Then W_StartTime = CInt(BasicWeather.ShiftTime(1)) _
        Else If WetterTab = 3 Then W_StartTime = CInt(BasicWeather.ShiftTime(2)) _
        Else If WetterTab = 4 Then W_StartTime = CInt(BasicWeather.ShiftTime(3)) _
        Else If WetterTab = 5 Then W_StartTime = CInt(BasicWeather.ShiftTime(4))

        TrendBegin = TafTime(CUInt(W_StartTime))                         'Zeit
        ' The end of the trend period lies one campaign-hour unit after the shift time. W_EndTime
        ' copies the shifted start.
        W_StartTime = W_StartTime + 1 * L.CampaignHours             'Zeitrechnung
        W_EndTime = W_StartTime
        TrendEnd = TafTime(CUInt(W_EndTime))                     'Zeit

        ' The cloud base comes from the new weather type at Loc, so it is measured above terrain.
        CloudBase = GetCumulusHeight(WettersetzungsTyp, Loc)

        ' Below 3000 the base is rounded to hundreds, and from 3000 up to thousands. For example,
        ' 2460 becomes 2500 and 7600 becomes 8000.
        If CloudBase < 3000 Then
            CloudBase = CInt(CloudBase / 100) * 100
        ElseIf CloudBase >= 3000 Then
            CloudBase = CInt(CloudBase / 1000) * 1000
        End If


        ' Day 1, 2 and 3 select the night, dawn and day temperature for the rain or snow decision.
        ' Any other value leaves the visibility, rain and cloud groups empty.
        If Day = 1 Then
            If blnVersion Then
                CloudGroup = CreateCloud(WettersetzungsTyp, CloudBase)
                Rain = Precipitation(WettersetzungsTyp, CloudBase, tblWeather(WettersetzungsTyp).TempNight)
            Else
                CloudGroup = CreateCloudAF(tblWeather(WettersetzungsTyp).FogEnd)
            End If
            ' A CAVOK group replaces the visibility group, so Visibility is skipped.
            If CloudGroup = "CAVOK " Then TmpVis = "" Else TmpVis = Visibility(WettersetzungsTyp)
        ElseIf Day = 2 Then
            If blnVersion Then
                CloudGroup = CreateCloud(WettersetzungsTyp, CloudBase)
                Rain = Precipitation(WettersetzungsTyp, CloudBase, tblWeather(WettersetzungsTyp).TempDawn)
            Else
                CloudGroup = CreateCloudAF(tblWeather(WettersetzungsTyp).FogEnd)
            End If
            If CloudGroup = "CAVOK " Then TmpVis = "" Else TmpVis = Visibility(WettersetzungsTyp)
        ElseIf Day = 3 Then
            If blnVersion Then
                CloudGroup = CreateCloud(WettersetzungsTyp, CloudBase)
                Rain = Precipitation(WettersetzungsTyp, CloudBase, tblWeather(WettersetzungsTyp).TempDay)
            Else
                CloudGroup = CreateCloudAF(tblWeather(WettersetzungsTyp).FogEnd)
            End If
            If CloudGroup = "CAVOK " Then TmpVis = "" Else TmpVis = Visibility(WettersetzungsTyp)
        End If
        Tr = WettersetzungsTyp
        TmpMilCol = MilColCode(tblWeather(WettersetzungsTyp).FogEnd, CloudBase)

        ' The civil format lists visibility, precipitation and cloud. The military format replaces
        ' visibility and cloud with the colour code but keeps precipitation.
        If blnAtis Then
            TmpString = String.Concat("BCMG ", TrendBegin, "/", TrendEnd, " ", TmpVis, Rain, CloudGroup)
        Else
            TmpString = String.Concat("BCMG ", TrendBegin, "/", TrendEnd, " ", TmpMilCol, Rain)
        End If
        GetTrend = TmpString
    End Function

    ''' <summary>
    ''' Rates visibility (given in feet and converted to metres) and cloud height separately on a
    ''' scale from 1 to 6. The worse of the two ratings picks the colour.
    ''' </summary>
    Private Function MilColCode(ByVal Vis As Single, ByVal CloudHeight As Integer) As String
        Dim MilCode As String = "" : Dim CloudMilCode As Integer : Dim VisMilCode As Integer : Dim VisMeter As Integer : Dim LowCode As Integer
        VisMeter = CInt(Vis / P.FEET_PER_METER)
        If VisMeter >= 8000 Then
            VisMilCode = 6
        ElseIf VisMeter < 8000 And VisMeter >= 5000 Then
            VisMilCode = 5
        ElseIf VisMeter < 5000 And VisMeter >= 3700 Then
            VisMilCode = 4
        ElseIf VisMeter < 3700 And VisMeter >= 1600 Then
            VisMilCode = 3
        ElseIf VisMeter < 1600 And VisMeter >= 800 Then
            VisMilCode = 2
        ElseIf VisMeter < 800 Then
            VisMilCode = 1
        End If

        ' The height bands use the same units as the CloudHeight passed in. From GetTrend, that is
        ' the rounded cloud base above terrain.
        If CloudHeight >= 2500 Then
            CloudMilCode = 6
        ElseIf CloudHeight < 2500 And CloudHeight >= 1500 Then
            CloudMilCode = 5
        ElseIf CloudHeight < 1500 And CloudHeight >= 700 Then
            CloudMilCode = 4
        ElseIf CloudHeight < 700 And CloudHeight >= 300 Then
            CloudMilCode = 3
        ElseIf CloudHeight < 300 And CloudHeight >= 200 Then
            CloudMilCode = 2
        ElseIf CloudHeight < 200 Then
            CloudMilCode = 1
        End If
        ' The lower code wins. For example, 9000 m visibility rates 6 and a 250 cloud height rates
        ' 2, so the result is "AMB ". Likewise, 4000 m and 1000 both rate 4, giving "GRN ".
        If VisMilCode < CloudMilCode Then LowCode = VisMilCode Else LowCode = CloudMilCode
        Select Case LowCode
            Case 1
                MilCode = "RED "
            Case 2
                MilCode = "AMB "
            Case 3
                MilCode = "YLO "
            Case 4
                MilCode = "GRN "
            Case 5
                MilCode = "WHT "
            Case 6
                MilCode = "BLU "
        End Select
        Return MilCode
    End Function

    ''' <summary>
    ''' Shows the prepared ATIS texts. The type label follows the same blnAtis flag that GetTrend
    ''' uses to choose the civil or military format.
    ''' </summary>
    Public Sub FillAtisLabel()
        lblAtis1.Text = Atis1
        lblAtis2.Text = Atis2
        If blnAtis Then lblAtisType.Text = "Civil" Else lblAtisType.Text = "Military"
    End Sub

End Class
