Imports System.IO

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region " Start-up "

    ''' <summary>
    ''' Builds the tray icon's menu (show, reset location, exit) and attaches it to the icon the
    ''' designer creates.
    ''' </summary>
    Private Sub MakeTrayIcon()
        m_TrayMenu = New ContextMenuStrip
        mnuTrayDisplayForm = New ToolStripMenuItem("Show Weapon Delivery Planner")
        mnuTrayLoc = New ToolStripMenuItem("Reset window location")
        mnuTraySep1 = New ToolStripSeparator
        mnuTrayExit = New ToolStripMenuItem("Exit")
        m_TrayMenu.Items.AddRange(New ToolStripItem() {mnuTrayDisplayForm, mnuTrayLoc, mnuTraySep1, mnuTrayExit})
        trayicon.ContextMenuStrip = m_TrayMenu
    End Sub

    Private Sub trayicon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles trayicon.DoubleClick, mnuTrayDisplayForm.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Puts the window back where it opened at start-up (the saved location, or 0,0).
    ''' </summary>
    Private Sub mnuTrayLoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTrayLoc.Click
        Me.WindowState = FormWindowState.Normal
        Me.Location = StartLoc
        Me.Show()
        Me.Activate()
    End Sub

    Private Sub mnuTrayExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTrayExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the area table from the program's database folder; a missing file leaves it as it is.
    ''' </summary>
    Public Sub FillArea()
        Dim tmpAreaTable As New Database.Area
        If File.Exists(DatabasePath & "Area.dat") Then
            AreaTable = tmpAreaTable.ReadArea(DatabasePath & "Area.dat")
        End If
    End Sub

    ''' <summary>
    ''' Lists every theater of the theater table in the toolbar's theater box, in table order.
    ''' </summary>
    Private Sub FillTheater()
        tscTheater.Items.Clear()
        For i As Integer = 0 To TheaterTable.Length - 1
            tscTheater.Items.Add(FixName(TheaterTable(i).name))
        Next
    End Sub

    ''' <summary>
    ''' Tells the pages which simulator version the planner runs for: the Version flag of Setup.ini
    ''' (True selects the current simulator, False the older one). The build is not known yet, so
    ''' the DTC gets it later from FalconVer.
    ''' </summary>
    Private Sub SetVersion()
        Dim ini As New clsIni
        Try
            blnVersion = CBool(ini.INIRead(ProgramPath & "\Setup.ini", "Main", "Version"))
        Catch ex As Exception
            blnVersion = False
        End Try
        cntDataCard.SetVersion(blnVersion)
        cntPopUp.SetVersion(blnVersion)
        cntHADB.SetVersion(blnVersion)
    End Sub

    ''' <summary>
    ''' Takes the planner's own version from the program file and puts it in the window title,
    ''' e.g. "1.2.3.4" gives WdpVerShort "1.2", WdpBuild "4" and Ver "V1.2".
    ''' </summary>
    Private Sub IncreaseVersion()
        Dim AppVersion As Version = GetType(fclsMain).Assembly.GetName().Version
        WdpVersion = AppVersion.ToString()
        WdpVerShort = AppVersion.Major & "." & AppVersion.Minor
        WdpBuild = CStr(AppVersion.Revision)
        Ver = "V" & WdpVerShort
        TITLE = "Weapon Delivery Planner. " & WdpVersion
        Me.Text = TITLE
    End Sub

    ''' <summary>
    ''' Reads Setup.ini in the program folder: the mirror of WriteSetup for the sections Main, Map,
    ''' Datacard and CommCard (the attack planners and the performance page read their own).
    ''' Missing or unreadable values keep the defaults set here.
    ''' </summary>
    Private Sub Setup()
        Dim ini As New clsIni
        Dim strIniFileName As String = ProgramPath & "\Setup.ini"
        Dim strValue As String

        ' No mission is loaded yet: the campaign tables, the theater's stations and the range
        ' database (ppt.ini, read at start from the last mission folder and with a mission) start empty.
        Call ClearTables()
        ReDim arrStatIls(-1)
        ReDim PPT(-1)

        'Main
        Try
            blnVersion = CBool(ini.INIRead(strIniFileName, "Main", "Version"))
        Catch ex As Exception
            blnVersion = False
        End Try
        Screen = ini.INIRead(strIniFileName, "Main", "Screen")
        If Screen = "" Then Screen = "1280x960"
        Try
            blnSaveLoc = CBool(ini.INIRead(strIniFileName, "Main", "SaveLoc"))
        Catch ex As Exception
            blnSaveLoc = False
        End Try
        StartLoc = New Point(0, 0)
        If blnSaveLoc Then
            Dim strX As String = ini.INIRead(strIniFileName, "Main", "StartLocX")
            Dim strY As String = ini.INIRead(strIniFileName, "Main", "StartLocY")
            If IsNumeric(strX) And IsNumeric(strY) Then StartLoc = New Point(CInt(strX), CInt(strY))
        End If
        Me.Location = StartLoc
        strValue = ini.INIRead(strIniFileName, "Main", "Theater")
        If IsNumeric(strValue) Then intTheaterID = CInt(strValue) Else intTheaterID = 0
        strProgram = ini.INIRead(strIniFileName, "Main", "Program")
        DataCardPath = ini.INIRead(strIniFileName, "Main", "DatacardDir")
        If DataCardPath = "" Then DataCardPath = ProgramPath & "\DataCards\"
        strFalconDir = ini.INIRead(strIniFileName, "Main", "FalconDir")
        prevObjectdir = ini.INIRead(strIniFileName, "Main", "PrevObjDir")
        strTdfLoc = ini.INIRead(strIniFileName, "Main", "TdfLoc")
        strMissionFile = ini.INIRead(strIniFileName, "Main", "Mission")
        strLastTeFile = ini.INIRead(strIniFileName, "Main", "TE")
        strUserName = ini.INIRead(strIniFileName, "Main", "Username")
        strValue = ini.INIRead(strIniFileName, "Main", "Country")
        If IsNumeric(strValue) Then intCountryID = CInt(strValue) Else intCountryID = 0
        strValue = ini.INIRead(strIniFileName, "Main", "Airport")
        If IsNumeric(strValue) Then intAirportID = CInt(strValue) Else intAirportID = 0
        cntDataCard.BriefingfName = ini.INIRead(strIniFileName, "Main", "Briefing")
        strLastDataCardFile = ini.INIRead(strIniFileName, "Main", "DataCard")
        ' "Lead,Wing1,Element,Wing4", split by ReadPilotCalligns
        strNames = ini.INIRead(strIniFileName, "Main", "Names")
        Try
            cntDataCard.blnAtis = CBool(ini.INIRead(strIniFileName, "Main", "ATIS"))
        Catch ex As Exception
            cntDataCard.blnAtis = False
        End Try
        Try
            cntDataCard.blnKmSm = CBool(ini.INIRead(strIniFileName, "Main", "KmSm"))
        Catch ex As Exception
            cntDataCard.blnKmSm = False
        End Try
        Try
            blnCloseAfterTimer = CBool(ini.INIRead(strIniFileName, "Main", "Timer"))
        Catch ex As Exception
            blnCloseAfterTimer = False
        End Try
        ' The side is taken over at the end of the start, when the pages are set up.
        strValue = ini.INIRead(strIniFileName, "Main", "Side")
        If IsNumeric(strValue) Then StartupSide = CInt(strValue) Else StartupSide = 0
        Try
            blnSavePicSize = CBool(ini.INIRead(strIniFileName, "Main", "SavePicSize"))
        Catch ex As Exception
            blnSavePicSize = False
        End Try
        Try
            blnToolTips = CBool(ini.INIRead(strIniFileName, "Main", "ShowTooltips"))
        Catch ex As Exception
            blnToolTips = True
        End Try
        ReDim arrRecentList(4)
        For i As Integer = 0 To 4
            arrRecentList(i) = ini.INIRead(strIniFileName, "Main", "Recent" & i)
        Next
        Try
            AtoExp = CBool(ini.INIRead(strIniFileName, "Main", "ATOexp"))
        Catch ex As Exception
            AtoExp = False
        End Try
        Try
            AutoLoadLastMission = CBool(ini.INIRead(strIniFileName, "Main", "AutoLoadLastMission"))
        Catch ex As Exception
            AutoLoadLastMission = False
        End Try
        Try
            blnKneeUpdater = CBool(ini.INIRead(strIniFileName, "Main", "KneeUpdater"))
        Catch ex As Exception
            blnKneeUpdater = False
        End Try

        'Map
        strValue = ini.INIRead(strIniFileName, "Map", "TextColor")
        If IsNumeric(strValue) AndAlso CInt(strValue) >= 0 AndAlso CInt(strValue) < cboTextColor.Items.Count Then
            cboTextColor.SelectedIndex = CInt(strValue)
        Else
            cboTextColor.SelectedIndex = 0
        End If
        ' The check boxes were saved as CheckState numbers ("0" unchecked, "1" checked).
        SetCheckState(chbBullsEye, ini.INIRead(strIniFileName, "Map", "Bullseye"))
        SetCheckState(chbWhiteMap, ini.INIRead(strIniFileName, "Map", "WhiteMap"))
        Try
            blnLargeMap = CBool(ini.INIRead(strIniFileName, "Map", "UseLargeMap"))
        Catch ex As Exception
            blnLargeMap = False
        End Try
        SetCheckState(chbApt, ini.INIRead(strIniFileName, "Map", "Airports"))
        SetCheckState(chbAirstrips, ini.INIRead(strIniFileName, "Map", "Strips"))
        SetCheckState(chbAptName, ini.INIRead(strIniFileName, "Map", "AirportsName"))
        SetCheckState(chbShowVortac, ini.INIRead(strIniFileName, "Map", "Vortac"))
        strValue = ini.INIRead(strIniFileName, "Map", "Opacity")
        If IsNumeric(strValue) AndAlso CInt(strValue) >= trbFill.Minimum AndAlso CInt(strValue) <= trbFill.Maximum Then
            trbFill.Value = CInt(strValue)
        End If
        SetCheckState(chbSA2, ini.INIRead(strIniFileName, "Map", "SA2"))
        SetCheckState(chbSA3, ini.INIRead(strIniFileName, "Map", "SA3"))
        SetCheckState(chbSA4, ini.INIRead(strIniFileName, "Map", "SA4"))
        SetCheckState(chbSA5, ini.INIRead(strIniFileName, "Map", "SA5"))
        SetCheckState(chbSA6, ini.INIRead(strIniFileName, "Map", "SA6"))
        SetCheckState(chbSA8, ini.INIRead(strIniFileName, "Map", "SA8"))
        SetCheckState(chbSA10, ini.INIRead(strIniFileName, "Map", "SA10"))
        SetCheckState(chbSA11, ini.INIRead(strIniFileName, "Map", "SA11"))
        SetCheckState(chbSA13, ini.INIRead(strIniFileName, "Map", "SA13"))
        SetCheckState(chbSA15, ini.INIRead(strIniFileName, "Map", "SA15"))
        SetCheckState(chbSA17, ini.INIRead(strIniFileName, "Map", "SA17"))
        SetCheckState(chb2S6, ini.INIRead(strIniFileName, "Map", "2S6"))
        SetCheckState(chbSkyGuard, ini.INIRead(strIniFileName, "Map", "SkyGuard"))
        SetCheckState(chbNike, ini.INIRead(strIniFileName, "Map", "Nike"))
        SetCheckState(chbHawk, ini.INIRead(strIniFileName, "Map", "Hawk"))
        SetCheckState(chbPatriot, ini.INIRead(strIniFileName, "Map", "Patriot"))
        SetCheckState(chbSearch, ini.INIRead(strIniFileName, "Map", "SearchRadar"))

        'DataCard
        Try
            cntDataCard.blnSwingFlpn = CBool(ini.INIRead(strIniFileName, "Datacard", "Swing"))
        Catch ex As Exception
            cntDataCard.blnSwingFlpn = False
        End Try
        cntDataCard.txtEws1.Text = ini.INIRead(strIniFileName, "Datacard", "Ews1")
        cntDataCard.txtEws2.Text = ini.INIRead(strIniFileName, "Datacard", "Ews2")
        cntDataCard.txtEws3.Text = ini.INIRead(strIniFileName, "Datacard", "Ews3")
        cntDataCard.txtEws4.Text = ini.INIRead(strIniFileName, "Datacard", "Ews4")
        cntDataCard.txtEws5.Text = ini.INIRead(strIniFileName, "Datacard", "Ews5")
        cntDataCard.txtEws6.Text = ini.INIRead(strIniFileName, "Datacard", "Ews6")
        cntDataCard.txtClass1.Text = ini.INIRead(strIniFileName, "Datacard", "Class1")
        cntDataCard.txtClass2.Text = ini.INIRead(strIniFileName, "Datacard", "Class2")
        cntDataCard.txtClass3.Text = ini.INIRead(strIniFileName, "Datacard", "Class3")
        cntDataCard.txtClass4.Text = ini.INIRead(strIniFileName, "Datacard", "Class4")
        cntDataCard.txtMtr1.Text = ini.INIRead(strIniFileName, "Datacard", "Mtr1")
        cntDataCard.txtMtr2.Text = ini.INIRead(strIniFileName, "Datacard", "Mtr2")
        cntDataCard.txtMtr3.Text = ini.INIRead(strIniFileName, "Datacard", "Mtr3")
        cntDataCard.txtMtr4.Text = ini.INIRead(strIniFileName, "Datacard", "Mtr4")
        cntDataCard.txtFr1.Text = ini.INIRead(strIniFileName, "Datacard", "Fr1")
        cntDataCard.txtFr2.Text = ini.INIRead(strIniFileName, "Datacard", "Fr2")
        cntDataCard.txtFr3.Text = ini.INIRead(strIniFileName, "Datacard", "Fr3")
        cntDataCard.txtFr4.Text = ini.INIRead(strIniFileName, "Datacard", "Fr4")
        cntDataCard.txtMar1.Text = ini.INIRead(strIniFileName, "Datacard", "Mar1")
        cntDataCard.txtMar2.Text = ini.INIRead(strIniFileName, "Datacard", "Mar2")
        cntDataCard.txtMar3.Text = ini.INIRead(strIniFileName, "Datacard", "Mar3")
        cntDataCard.txtMar4.Text = ini.INIRead(strIniFileName, "Datacard", "Mar4")
        cntDataCard.txtDr1.Text = ini.INIRead(strIniFileName, "Datacard", "Dr1")
        cntDataCard.txtDr2.Text = ini.INIRead(strIniFileName, "Datacard", "Dr2")
        cntDataCard.txtDr3.Text = ini.INIRead(strIniFileName, "Datacard", "Dr3")
        cntDataCard.txtDr4.Text = ini.INIRead(strIniFileName, "Datacard", "Dr4")
        cntDataCard.txtDor1.Text = ini.INIRead(strIniFileName, "Datacard", "Dor1")
        cntDataCard.txtDor2.Text = ini.INIRead(strIniFileName, "Datacard", "Dor2")
        cntDataCard.txtDor3.Text = ini.INIRead(strIniFileName, "Datacard", "Dor3")
        cntDataCard.txtDor4.Text = ini.INIRead(strIniFileName, "Datacard", "Dor4")

        'CommCard
        Try
            cntDataCard.blnSwing = CBool(ini.INIRead(strIniFileName, "CommCard", "Swing"))
        Catch ex As Exception
            cntDataCard.blnSwing = False
        End Try

        'colors for cntRadio and cntMap: team colour numbers 0 white, 1 green, 2 blue, 3 brown,
        '4 orange, 5 yellow, 6 red, 7 gray (as the icon sets); markers are drawn in black
        ColorTeam0 = Color.White
        ColorTeam1 = Color.Green
        ColorTeam2 = Color.Blue
        ColorTeam3 = Color.Brown
        ColorTeam4 = Color.Orange
        ColorTeam5 = Color.Yellow
        ColorTeam6 = Color.Red
        ColorTeam7 = Color.Gray
        ColorApt = Color.Black
        ColorApt2 = Color.Black
        ColorSam = Color.Red
        ColorArmy = Color.Black
        ColorPowerP = Color.Black
        ColorBridge = Color.Black
        ColorCCC = Color.Black
        ColorTaskF = Color.Black
        BrushTeam0 = New SolidBrush(ColorTeam0)
        BrushTeam1 = New SolidBrush(ColorTeam1)
        BrushTeam2 = New SolidBrush(ColorTeam2)
        BrushTeam3 = New SolidBrush(ColorTeam3)
        BrushTeam4 = New SolidBrush(ColorTeam4)
        BrushTeam5 = New SolidBrush(ColorTeam5)
        BrushTeam6 = New SolidBrush(ColorTeam6)
        BrushTeam7 = New SolidBrush(ColorTeam7)
        BrushApt = New SolidBrush(ColorApt)
        BrushApt2 = New SolidBrush(ColorApt2)
        BrushSam = New SolidBrush(ColorSam)
        BrushArmy = New SolidBrush(ColorArmy)
        BrushPowerP = New SolidBrush(ColorPowerP)
        BrushBridge = New SolidBrush(ColorBridge)
        BrushCCC = New SolidBrush(ColorCCC)
        BrushTaskforce = New SolidBrush(ColorTaskF)
        ' A Font falls back to the system's font where Arial is missing; FontFamily alone would throw.
        FF = New Font("Arial", 8.25!).FontFamily
    End Sub

    'Sets a check box from a saved CheckState number; other text leaves it as it is
    Private Sub SetCheckState(ByVal Box As CheckBox, ByVal Value As String)
        If IsNumeric(Value) AndAlso CInt(Value) >= 0 AndAlso CInt(Value) <= 2 Then
            Box.CheckState = CType(CInt(Value), CheckState)
        End If
    End Sub

    ''' <summary>
    ''' Sizes the window and the pages for Screen ("1280x960", "1600x1200" or "1920x1080") and
    ''' lays out the data card and the comm card for it. Any other value gets the 1280 layout.
    ''' </summary>
    Public Sub SetScreen()
        If Screen = "1920x1080" Or Screen = "1600x1200" Then
            Me.ClientSize = New Size(1454, 1005)
        Else
            Me.ClientSize = New Size(1284, 745)
        End If
        ' The pages fill the window below the toolbar, as in the designer (1270 x 718 in 1284 x 745).
        Dim PageSize As New Size(Me.ClientSize.Width - 14, Me.ClientSize.Height - 27)
        cntDataCard.Size = PageSize
        cntDTC.Size = PageSize
        cntHADB.Size = PageSize
        cntMunition.Size = PageSize
        cntPerformance.Size = PageSize
        cntPopUp.Size = PageSize
        cntThreats.Size = PageSize
        cntTOSS.Size = PageSize
        cntDataCard.SetDatacardScreen()
        cntDataCard.SetCommScreen()
    End Sub

    ''' <summary>
    ''' Looks for the simulator's Launcher.exe in FalconDir of Setup.ini, then where the splash
    ''' found it in the registry, and sets strFalconLoc, strFalconDir, the default campaigndir, sounddir and
    ''' the found flags.
    ''' </summary>
    Private Sub FalconLoc()
        strFalconLoc = strFalconDir & "\Launcher.exe"
        If Not File.Exists(strFalconLoc) AndAlso File.Exists(My.Application.FoundInstall) Then
            strFalconLoc = My.Application.FoundInstall
            strFalconDir = Path.GetDirectoryName(strFalconLoc)
        End If
        blnFalconFound = File.Exists(strFalconLoc)
        blnFalconInstalled = blnFalconFound
        strLastFalconDir = strFalconDir
        ' the installation's campaign folder until SetTheater sets the theater's own (as ReadTdf's default)
        campaigndir = strFalconDir & "\data\campaign\save\"
        ' the simulator's sounds (the threat tones are read from sounddir & "twi\")
        sounddir = strFalconDir & "\data\sounds\"
    End Sub

    ''' <summary>
    ''' Reads the version of the simulator's launcher (Major.Minor.Build, all 0 when none was
    ''' found), sets the folder of the callsign files below strFalconDir and tells the DTC the
    ''' build.
    ''' </summary>
    Public Sub FalconVer()
        If blnVersion Then
            strCallsignLoc = "\User\Config\"
        Else
            strCallsignLoc = "\config\"
        End If
        If blnFalconFound Then
            Dim Info As FileVersionInfo = FileVersionInfo.GetVersionInfo(strFalconLoc)
            MajorPart = CStr(Info.FileMajorPart)
            MinorPart = CStr(Info.FileMinorPart)
            Build = Info.FileBuildPart
        Else
            MajorPart = "0"
            MinorPart = "0"
            Build = 0
        End If
        cntDTC.SetVersion(blnVersion, Build)
    End Sub

    ''' <summary>
    ''' Finds the simulator's theater that holds the folder of the last mission file, so
    ''' CurTheater and ThrNr name the theater the planner last worked in. Empty when none does.
    ''' </summary>
    Private Sub FalconCurTheater()
        CurTheater = ""
        ThrNr = -1
        If arrTheaters Is Nothing Or strLastMissionDir = "" Then Exit Sub
        For i As Integer = 0 To arrTheaters.Length - 1
            If (strLastMissionDir & "\").StartsWith(arrTheaters(i).campaigndir, StringComparison.OrdinalIgnoreCase) Then
                CurTheater = arrTheaters(i).Name
                ThrNr = CShort(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' True when the start cannot go on: the current simulator needs a callsign and none was given.
    ''' </summary>
    Public Function CheckForClose() As Boolean
        If blnVersion And strUserName = "" Then
            MessageBox.Show("No callsign was given; the Weapon Delivery Planner closes.", "Callsign", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Makes the theater chosen in the theater box the current one: its row and ID in the
    ''' theater table, the folders of the same theater in the simulator (named through
    ''' StupidThrNames.txt where the simulator names it differently), the simulator's data, terrain
    ''' and stations of that theater, and its map.
    ''' </summary>
    Public Sub SetTheater()
        If tscTheater.SelectedIndex = -1 Then Exit Sub
        Theater = CStr(tscTheater.SelectedItem)
        For i As Integer = 0 To TheaterTable.Length - 1
            If FixName(TheaterTable(i).name) = Theater Then
                intTheaterRow = i
                Exit For
            End If
        Next
        intTheaterID = TheaterTable(intTheaterRow).id
        intTheaterBase = TheaterTable(intTheaterRow).base

        blnThrFound = False
        If arrTheaters IsNot Nothing Then
            For i As Integer = 0 To arrTheaters.Length - 1
                Dim strName As String = Trim(arrTheaters(i).Name)
                For j As Integer = 0 To StupidCount - 1
                    If String.Equals(arrStupidThr(j).Stupid, strName, StringComparison.OrdinalIgnoreCase) Then
                        strName = arrStupidThr(j).Good
                        Exit For
                    End If
                Next
                If String.Equals(strName, Theater, StringComparison.OrdinalIgnoreCase) Then
                    ThrNr = CShort(i)
                    blnThrFound = True
                    Exit For
                End If
            Next
        End If

        If blnThrFound Then
            CurTheater = arrTheaters(ThrNr).Name
            campaigndir = arrTheaters(ThrNr).campaigndir
            objectdir = arrTheaters(ThrNr).objectdir
            terraindir = arrTheaters(ThrNr).terraindir
            artdir = arrTheaters(ThrNr).artdir
            tileSet = arrTheaters(ThrNr).tileset
            Call LoadFalconDatabase()
            prevObjectdir = objectdir
            terrainLoaded = CreateTerrainDB(terraindir)
            Call ReadStationsIls()
        End If

        Call LoadMap()
        Call Draw(False)
    End Sub

#End Region

End Class
