Option Strict Off
Imports System.IO
Imports DorveTo
Imports DorveTo.F4Structs

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region "-- Load Campaign / TE --"

    ''' <summary>
    ''' Empties the campaign tables, the flight selection and the map's package boxes, so nothing
    ''' of the last mission stays behind (no mission is loaded until LoadTE). The tables become
    ''' empty arrays (Length 0), CampaignTable keeps one empty entry.
    ''' </summary>
    Public Sub ClearTables()
        ReDim CampaignTable(0)
        ReDim ObjectiveTable(-1)
        ReDim ObjectiveDeltaTable(-1)
        ReDim TeamBasicInfoTable(-1)
        ReDim SquadInfoTable(-1)
        ReDim PersistantTable(-1)
        ReDim PilotsTable(-1)
        ReDim CallsignTable(-1)
        ReDim PoliticalTable(-1)
        ReDim UnitTable(-1)
        ReDim SquadronTable(-1)
        ReDim FlightTable(-1)
        ReDim PackageTable(-1)
        ReDim BrigadeTable(-1)
        ReDim BattalionTable(-1)
        ReDim TaskForceTable(-1)
        ReDim TeamTable(-1)
        ReDim EmbeddedFileInfoTabel(-1)
        ' The SAM and radar lists SAMs and ReadSearchRadars build from the campaign go with it.
        ReDim tblAF_PPT(-1)
        ReDim tblCheat_PptNoSpot(-1)
        ReDim tblCheat_PptOnMove(-1)
        ReDim tblCheat_PptInActive(-1)
        ReDim tblSamNoRadar(-1)
        ReDim tblSamOwnSide(-1)
        ReDim tblEnemySearchRadar(-1)
        ReDim tblFriendlySearchRadar(-1)
        nmbOfPPT = 0
        nmbOfCheatPPTNoSpot = 0
        nmbOfCheatPPTOnMove = 0
        nmbOfCheatPPTInActive = 0
        nmbOfSamNoRadar = 0
        nmbOfSamOwnSide = 0
        nmbOfEnemySearchRadar = 0
        nmbOfFriendlySearchRadar = 0
        ObjNr = 0
        UnitNR = 0
        FlightNR = 0
        SquadNR = 0
        PackageNR = 0
        BrigadeNR = 0
        BattalionNR = 0
        TaskForceNR = 0
        TeamNr = 0
        numEmbeddedFiles = 0
        NumTeEntries = 0
        NumCmpEntries = 0
        NumObdEntries = 0
        NumUniEntries = 0
        NumTeaEntries = 0
        NumPstEntries = 0
        NumEvtEntries = 0
        NumPltEntries = 0
        NumCallEntries = 0
        NumPolEntries = 0
        SelFlightNr = -1
        SelPackageNr = -1
        ' The map's package boxes draw the selected flight's package: they go with the selection.
        chbElm1.Checked = False
        chbElm2.Checked = False
        chbElm3.Checked = False
        chbElm4.Checked = False
        chbElm5.Checked = False
        Call ClearPackageSelection()
        blnMissionLoaded = False
    End Sub

    ''' <summary>
    ''' Reads TeFile, a packed archive (the layout GetObj reads), into the campaign tables: the
    ''' .ver entry gives the file version, then the .cmp (campaign), .tea (teams), .uni (units),
    ''' .obd (objective deltas), .pst (persistent objects), .evt, .plt (pilots and callsigns) and
    ''' .pol (political) entries are read through DorveTo's readers, and GetObj reads the
    ''' objectives, ReadTexts the objective and callsign names. The per-kind unit tables keep the
    ''' unit file's order.
    ''' </summary>
    Public Sub LoadTE()
        If Not File.Exists(TeFile) Then
            MessageBox.Show("Could not find: " & TeFile)
            Return
        End If
        Dim byCont() As Byte = File.ReadAllBytes(TeFile)
        Dim intPosition As Integer

        'the directory: offset at byte 0, then the entry count and the entries
        DirectorOffset = BitConverter.ToUInt32(byCont, 0)
        intPosition = CInt(DirectorOffset)
        numEmbeddedFiles = BitConverter.ToInt32(byCont, intPosition)
        intPosition += 4
        NumTeEntries = numEmbeddedFiles
        ReDim EmbeddedFileInfoTabel(numEmbeddedFiles - 1)
        For i As Integer = 0 To numEmbeddedFiles - 1
            Dim bytSize As Byte = byCont(intPosition)
            intPosition += 1
            EmbeddedFileInfoTabel(i).FileName = System.Text.Encoding.Default.GetString(byCont, intPosition, bytSize)
            intPosition += bytSize
            EmbeddedFileInfoTabel(i).Offset = BitConverter.ToUInt32(byCont, intPosition)
            intPosition += 4
            EmbeddedFileInfoTabel(i).Length = BitConverter.ToUInt32(byCont, intPosition)
            intPosition += 4
        Next i

        ' The version entry holds the version as text, for example "73". Without one, 73 is used,
        ' as in GetObj.
        intFileVer = 73
        For i As Integer = 0 To numEmbeddedFiles - 1
            If EntryExtension(i) = ".VER" Then
                Dim strVer As String = System.Text.Encoding.Default.GetString(EntryBytes(byCont, i)).Replace(Chr(0), "").Trim
                If IsNumeric(strVer) Then intFileVer = CInt(strVer)
            End If
        Next i
        FileVersion = CShort(intFileVer)

        For i As Integer = 0 To numEmbeddedFiles - 1
            Select Case EntryExtension(i)
                Case ".CMP"
                    ' Int32 compressed size, Int32 uncompressed size, then the LZSS data.
                    Dim entry() As Byte = EntryBytes(byCont, i)
                    Dim cmpSize As Integer = BitConverter.ToInt32(entry, 0)
                    Dim ucmpSize As Integer = BitConverter.ToInt32(entry, 4)
                    Dim CmpBuff(cmpSize - 1) As Byte
                    Array.Copy(entry, 8, CmpBuff, 0, cmpSize)
                    Dim cmp As New CmpFile(Lzss.Codec.Decompress(CmpBuff, ucmpSize), intFileVer)
                    ReDim CampaignTable(0)
                    CampaignTable(0) = cmp.campaign
                    TeamBasicInfoTable = cmp.teamBasicInfo
                    SquadInfoTable = cmp.campaign.SquadInfo
                    NumCmpEntries = 1
                    ' The theater's size in km and feet, as the map draws it: a size below 1024
                    ' counts as 1024, or 2048 on a large theater (DrawAirbase's rule).
                    GameWorldW = If(cmp.campaign.TheaterSizeX < 1024, If(blnLargeThr, 2048, 1024), CInt(cmp.campaign.TheaterSizeX))
                    GameWorldH = If(cmp.campaign.TheaterSizeY < 1024, If(blnLargeThr, 2048, 1024), CInt(cmp.campaign.TheaterSizeY))
                    CampW = GameWorldW * P.KM_TO_FT
                    CampH = GameWorldH * P.KM_TO_FT
                Case ".TEA"
                    Dim tea As New TeaFile(EntryBytes(byCont, i), intFileVer)
                    TeamTable = tea.teams
                    TeamNr = tea.numTeams
                    NumTeaEntries = tea.numTeams
                Case ".UNI"
                    ' The unit records are told apart by the class table, so LoadFalconDatabase
                    ' must have run.
                    Dim uni As New UniFile(EntryBytes(byCont, i), intFileVer, classTableEntries)
                    UnitTable = uni.units
                    UnitNR = uni.numUnits
                    NumUniEntries = uni.numUnits
                    For Each thisUnit As Unit In uni.units
                        If TypeOf thisUnit Is Flight Then
                            ReDim Preserve FlightTable(FlightNR)
                            FlightTable(FlightNR) = CType(thisUnit, Flight)
                            FlightNR += 1
                        ElseIf TypeOf thisUnit Is Package Then
                            ReDim Preserve PackageTable(PackageNR)
                            PackageTable(PackageNR) = CType(thisUnit, Package)
                            PackageNR += 1
                        ElseIf TypeOf thisUnit Is Squadron Then
                            ReDim Preserve SquadronTable(SquadNR)
                            SquadronTable(SquadNR) = CType(thisUnit, Squadron)
                            SquadNR += 1
                        ElseIf TypeOf thisUnit Is Battalion Then
                            ReDim Preserve BattalionTable(BattalionNR)
                            BattalionTable(BattalionNR) = CType(thisUnit, Battalion)
                            BattalionNR += 1
                        ElseIf TypeOf thisUnit Is Brigade Then
                            ReDim Preserve BrigadeTable(BrigadeNR)
                            BrigadeTable(BrigadeNR) = CType(thisUnit, Brigade)
                            BrigadeNR += 1
                        ElseIf TypeOf thisUnit Is TaskForce Then
                            ReDim Preserve TaskForceTable(TaskForceNR)
                            TaskForceTable(TaskForceNR) = CType(thisUnit, TaskForce)
                            TaskForceNR += 1
                        End If
                    Next
                Case ".OBD"
                    Dim obd As New ObdFile(EntryBytes(byCont, i), intFileVer)
                    If Not IsNothing(obd.deltas) Then ObjectiveDeltaTable = obd.deltas
                    NumObdEntries = ObjectiveDeltaTable.Length
                Case ".PST"
                    Dim pst As New PstFile(EntryBytes(byCont, i), intFileVer)
                    If Not IsNothing(pst.persistantObjects) Then PersistantTable = pst.persistantObjects
                    NumPstEntries = PersistantTable.Length
                Case ".EVT"
                    Dim evt As New EvtFile(EntryBytes(byCont, i), intFileVer)
                    NumEvtEntries = evt.numEvents
                Case ".PLT"
                    Dim plt As New PilFile(EntryBytes(byCont, i), intFileVer)
                    PilotsTable = plt.pilots
                    CallsignTable = plt.callsigns
                    NumPltEntries = plt.numPilots
                    NumCallEntries = plt.numCallsigns
                Case ".POL"
                    Dim pol As New PolFile(EntryBytes(byCont, i), intFileVer)
                    PoliticalTable = pol.political
                    NumPolEntries = pol.numObjectives
            End Select
        Next i

        GetObj(TeFile)
        ' The names, from the object folder: objective name id n is objects text n, callsign id n
        ' is strings text n.
        ObjectsIdxFile = objectdir & "objects.idx"
        ObjectsWchFile = objectdir & "objects.wch"
        ReadTexts(ObjectsIdxFile, ObjectsWchFile, ObjectsIndex, ObjectsText)
        StringIdxFile = objectdir & "strings.idx"
        StringWchFile = objectdir & "strings.wch"
        ReadTexts(StringIdxFile, StringWchFile, StringIndex, StringText)
        For i As Integer = 0 To Math.Min(CallsignTable.Length, StringText.Length) - 1
            CallsignTable(i).Name = StringText(i)
        Next i
        ' The navaids are the objectives that stations+ils.dat names, so they follow the new
        ' objective table.
        If Not IsNothing(arrStatIls) Then PopulateNavaids()
        ' The data card, the SAM lists and the map's mission buttons wait for this.
        blnMissionLoaded = True
    End Sub

    ''' <summary>
    ''' The texts of IdxFile (one Int32 per text: where it starts in WchFile) and WchFile (the texts
    ''' one after another, each up to the next one's start) into Index and Text. Missing files give
    ''' no texts.
    ''' </summary>
    Private Sub ReadTexts(ByVal IdxFile As String, ByVal WchFile As String, ByRef Index() As Integer, ByRef Text() As String)
        Index = New Integer() {}
        Text = New String() {}
        If Not (File.Exists(IdxFile) AndAlso File.Exists(WchFile)) Then Return
        Dim byIdx() As Byte = File.ReadAllBytes(IdxFile)
        Dim byWch() As Byte = File.ReadAllBytes(WchFile)
        ReDim Index(byIdx.Length \ 4 - 1)
        ReDim Text(Index.Length - 1)
        For i As Integer = 0 To Index.Length - 1
            Index(i) = BitConverter.ToInt32(byIdx, i * 4)
        Next i
        For i As Integer = 0 To Index.Length - 1
            Dim intEnd As Integer = If(i < Index.Length - 1, Index(i + 1), byWch.Length)
            Text(i) = System.Text.Encoding.Default.GetString(byWch, Index(i), intEnd - Index(i))
        Next i
    End Sub

    ''' <summary>
    ''' Upper-case extension of archive entry i, for example ".CMP".
    ''' </summary>
    Private Function EntryExtension(ByVal i As Integer) As String
        Return Path.GetExtension(EmbeddedFileInfoTabel(i).FileName).ToUpperInvariant
    End Function

    ''' <summary>
    ''' The bytes of archive entry i.
    ''' </summary>
    Private Function EntryBytes(ByVal byCont() As Byte, ByVal i As Integer) As Byte()
        Dim bytes(CInt(EmbeddedFileInfoTabel(i).Length) - 1) As Byte
        Array.Copy(byCont, CLng(EmbeddedFileInfoTabel(i).Offset), bytes, 0, bytes.Length)
        Return bytes
    End Function

#End Region

#Region "-- Weather --"

    ''' <summary>
    ''' The mission's weather file (fName, the .twx beside the TE file) into WeatherTable (the data
    ''' card's tblWeather), the card's BasicWeather and CellState. The file is an ini file:
    ''' [Basic] Model, ShiftTime and ShiftType (five comma-separated values each), CellType and
    ''' CellBase (one value per weather cell, 128 a row as the card reads them: Y * 128 + X); [Weather0]
    ''' (Type = the current weather type) and [Weather1] to [Weather4] (one per weather type) with
    ''' the Weather fields the card reads. Answers False when the file is missing.
    ''' </summary>
    Public Function ReadWeather(ByVal fName As String) As Boolean
        If Not File.Exists(fName) Then Return False
        Dim ini As New clsIni
        Dim Num = Function(sec As String, key As String) Val(ini.INIRead(fName, sec, key))
        Dim List = Function(key As String) ini.INIRead(fName, "Basic", key).Split(","c)

        cntDataCard.BasicWeather.Model = CLng(Num("Basic", "Model"))
        ReDim cntDataCard.BasicWeather.ShiftTime(4)
        ReDim cntDataCard.BasicWeather.ShiftType(4)
        For i As Integer = 0 To 4
            cntDataCard.BasicWeather.ShiftTime(i) = CLng(Val(List("ShiftTime")(i)))
            cntDataCard.BasicWeather.ShiftType(i) = CLng(Val(List("ShiftType")(i)))
        Next

        Dim CellType() As String = List("CellType")
        Dim CellBase() As String = List("CellBase")
        ReDim CellState(CellType.Length - 1)
        For i As Integer = 0 To CellState.Length - 1
            CellState(i).Type = CInt(Val(CellType(i)))
            CellState(i).BaseAltitude = CInt(Val(CellBase(i)))
        Next

        ReDim WeatherTable(4)
        For i As Integer = 0 To 4
            Dim sec As String = "Weather" & i
            WeatherTable(i).Type = CInt(Num(sec, "Type"))
            WeatherTable(i).WindDir = CLng(Num(sec, "WindDir"))
            WeatherTable(i).WindMaxSpdNight = CLng(Num(sec, "WindMaxSpdNight"))
            WeatherTable(i).WindMaxSpdDawn = CLng(Num(sec, "WindMaxSpdDawn"))
            WeatherTable(i).WindMaxSpdDay = CLng(Num(sec, "WindMaxSpdDay"))
            WeatherTable(i).FogStart = CSng(Num(sec, "FogStart"))
            WeatherTable(i).FogEnd = CSng(Num(sec, "FogEnd"))
            WeatherTable(i).StratusLayer = CInt(Num(sec, "StratusLayer"))
            WeatherTable(i).CumulusLayer = CInt(Num(sec, "CumulusLayer"))
            WeatherTable(i).TempNight = CLng(Num(sec, "TempNight"))
            WeatherTable(i).TempDawn = CLng(Num(sec, "TempDawn"))
            WeatherTable(i).TempDay = CLng(Num(sec, "TempDay"))
            WeatherTable(i).QnhNight = CLng(Num(sec, "QnhNight"))
            WeatherTable(i).QnhDawn = CLng(Num(sec, "QnhDawn"))
            WeatherTable(i).QnhDay = CLng(Num(sec, "QnhDay"))
            WeatherTable(i).CloudBase = CInt(Num(sec, "CloudBase"))
            WeatherTable(i).CloudType = CInt(Num(sec, "CloudType"))
            WeatherTable(i).HumidityNight = CLng(Num(sec, "HumidityNight"))
        Next
        cntDataCard.tblWeather = WeatherTable
        ' Model 3 also reads its weather map: the flight selection (cntDataCard.FlightButtonsAndLabels) reads the grids
        ' after ReadWeather alone.
        If cntDataCard.BasicWeather.Model = 3 Then GetFmap()
        Return True
    End Function

    ''' <summary>
    ''' The weather map of weather model 3 (WxFmapFile, the .fmap beside the TE file, an ini file
    ''' like the .twx) into the WeatherType, Pressure, Temperature, WindSpeed and WindHeading grids:
    ''' [Map] XCells, YCells and one key per grid (one value per cell, row by row: cell = Y * XCells
    ''' + X). The grids are sized 0 to XCells and 0 to YCells, the range the data card's GetCell
    ''' gives. ReadWeather calls it for model 3, and so do the data card's callers after it.
    ''' </summary>
    Public Sub GetFmap()
        If Not File.Exists(WxFmapFile) Then Exit Sub
        Dim ini As New clsIni
        Dim XCells As Integer = CInt(Val(ini.INIRead(WxFmapFile, "Map", "XCells")))
        Dim YCells As Integer = CInt(Val(ini.INIRead(WxFmapFile, "Map", "YCells")))
        Dim Types() As String = ini.INIRead(WxFmapFile, "Map", "WeatherType").Split(","c)
        Dim Pressures() As String = ini.INIRead(WxFmapFile, "Map", "Pressure").Split(","c)
        Dim Temperatures() As String = ini.INIRead(WxFmapFile, "Map", "Temperature").Split(","c)
        Dim Speeds() As String = ini.INIRead(WxFmapFile, "Map", "WindSpeed").Split(","c)
        Dim Headings() As String = ini.INIRead(WxFmapFile, "Map", "WindHeading").Split(","c)
        ReDim WeatherType(XCells, YCells)
        ReDim Pressure(XCells, YCells)
        ReDim Temperature(XCells, YCells)
        ReDim WindSpeed(XCells, YCells)
        ReDim WindHeading(XCells, YCells)
        For Y As Integer = 0 To YCells - 1
            For X As Integer = 0 To XCells - 1
                Dim n As Integer = Y * XCells + X
                WeatherType(X, Y) = CInt(Val(Types(n)))
                Pressure(X, Y) = CInt(Val(Pressures(n)))
                Temperature(X, Y) = CSng(Val(Temperatures(n)))
                WindSpeed(X, Y) = CSng(Val(Speeds(n)))
                WindHeading(X, Y) = CSng(Val(Headings(n)))
            Next
        Next
        TheaterXCells = XCells
        TheaterYCells = YCells
    End Sub

#End Region


End Class
