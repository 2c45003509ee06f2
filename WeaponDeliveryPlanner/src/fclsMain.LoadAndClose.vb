' Loads the main form's data and settings at startup and saves them to Setup.ini when it closes.
' The Load handler runs a fixed sequence: it resets state flags and display options, reads the
' theater, country and airport tables, and locates the Falcon files and theater list. It then
' picks the starting tool panel and initialises the child controls while blnSelectingFlight is
' held True, before showing the form and closing the splash. Shown can reopen the last TE file,
' and FormClosing removes the tray icon and calls WriteSetup to write each setting through clsIni.
#Region " Imports "

Imports DorveTo.LzssDecompressor
Imports System.Threading
Imports System.IO
Imports Microsoft.Win32

#End Region

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region " Main Procedures "

    ''' <summary>
    ''' The order of steps matters. The tables must be loaded before FillTheater and the theater row
    ''' lookup, the Falcon and theater list paths must be set before ReadTdf, and blnLoaded stays
    ''' False until the starting panel has been chosen.
    ''' </summary>
    Private Sub fclsMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim tmpTheaterTable As Database.Theater
        Dim tmpAirportTable As Database.Airport
        Dim tmpCountryTable As Database.Country
        Dim tmpAreaTable As Database.Area

        If blnDebug = True Then
            MessageBox.Show("Start Main")
        End If

        Call MakeTrayIcon()

        ' The splash form's progress bar is bumped by 10 here and set outright to 180 at the end,
        ' so the value between those points does not depend on how many steps ran.
        fclsStartPicture.pgbProgress.Value += 10
        ' The form stays hidden for the whole load and is made visible only after every control
        ' has been initialised, just before the splash is closed.
        Me.Visible = False
        ' These flags are all reset to False. blnLoaded is set True only after the starting panel
        ' is selected, so any code that reads it during the steps below sees False.
        blnLoaded = False
        blnFalconDb = False
        blnMissionLoaded = False
        blnBackupIniLoaded = False
        ' The weather menu item, toolbar button and their separators are disposed, which removes
        ' them from their menu and tool strip for the life of the form.
        Call Me.mnuWeather.Dispose()
        Call Me.mnuSeperator2.Dispose()
        Call Me.tsbWeather.Dispose()
        Call Me.tsbSeperator3.Dispose()
        blnMapBuilding = False
        btnMapBuilding.Visible = False
        ' This first call runs right after blnMapBuilding is cleared and the button is hidden, and
        ' it is made again after GridSelection.
        Call MapBuildingSelection()
        Call TextColors()
        Call GridSelection()
        Call MapBuildingSelection()
        Call STPTSelection()
        Call showSTPTnr()
        Call ShowTrkDist()
        Call PPTSelection()
        Call ShowPPTnr()
        Call LineSelection()
        Call TankerSelection()
        Call MapAtStartup()
        blnPopUpFlag = False
        blnHADBFlag = False

        'Import Command Settings
        strPPT_file = ProgramPath & "\Files\PPT\PPT.pth"
        ' The command file paths are fixed under ProgramPath\Files and are rebuilt on every start;
        ' they are not read from or written to Setup.ini.
        strLine_file = ProgramPath & "\Files\LINE\LINE.lns"
        strBoth_file = ProgramPath & "\Files\Both.plf"
        strEWS_file = ProgramPath & "\Files\EWS\EWS.ews"
        strMFD_file = ProgramPath & "\Files\MFD\MFD.mfd"
        strRadio_file = ProgramPath & "\Files\Radio\Radio.rad"
        strSystems_file = ProgramPath & "\Files\System\SYS.sts"
        strWeapons_file = ProgramPath & "\Files\Weapons\WPN.wpn"

        ' These instances are only used to call their Read methods; the tables they return are
        ' stored in the shared table fields.
        tmpTheaterTable = New Database.Theater
        tmpCountryTable = New Database.Country
        tmpAirportTable = New Database.Airport
        tmpAreaTable = New Database.Area

        'First lets load all tables
        If File.Exists(DatabasePath & "Theater.dat") Then
            ' The reads are nested. Country.dat is read only if Theater.dat exists, and
            ' Airport.dat only if Country.dat also exists, so a missing Theater.dat leaves none of
            ' the three read here.
            TheaterTable = tmpTheaterTable.ReadTheater(DatabasePath & "Theater.dat")
            blnTheaters = True
            If File.Exists(DatabasePath & "Country.dat") Then
                CountryTable = tmpCountryTable.ReadCountry(DatabasePath & "Country.dat")
                blnCountry = True
                If File.Exists(DatabasePath & "Airport.dat") Then
                    AirportTable = tmpAirportTable.ReadAirport(DatabasePath & "Airport.dat")
                End If
            End If
        End If
        ' FillArea is called whether or not any file above was found; AreaTable is tested for
        ' Nothing further down.
        Call FillArea()

        ' The checks follow the same nesting as the reads. A missing theater table gives only the
        ' theater warning, and a missing country table gives the country warning without touching
        ' blnAirports. FillTheater runs only when the theater table is present.
        If TheaterTable IsNot Nothing Then
            numTheaters = TheaterTable.Length
            blnTheaters = True
            If CountryTable IsNot Nothing Then
                numCountries = CountryTable.Length
                If AirportTable IsNot Nothing Then
                    numAirports = AirportTable.Length
                    blnAirports = True
                Else
                    MessageBox.Show("Airport.dat file did not load correctly", "Caution")
                    blnAirports = False
                End If
            Else
                MessageBox.Show("Country.dat file did not load correctly", "Caution")
                blnCountry = False
            End If

            Call FillTheater()
        Else
            MessageBox.Show("Theater.dat file did not load correctly", "Caution")
            blnTheaters = False
        End If
        If AreaTable IsNot Nothing Then
            ' numAreas holds the highest index, not the count, unlike the other totals above; for
            ' example, an AreaTable of 12 entries gives numAreas = 11.
            numAreas = AreaTable.Length - 1
        End If

        Call ReadFedInfo()
        ' FalconVersion is fixed to "BMS" before SetVersion and IncreaseVersion run.
        FalconVersion = "BMS"
        Call SetVersion()
        Call IncreaseVersion()
        Call Setup()
        Call AptSelection()
        ' The airport label mode passed on follows the checkbox: "Name" when it is checked and
        ' "empty" otherwise.
        If chbAptName.Checked = True Then
            Call AptNameSelection("Name")
        Else
            Call AptNameSelection("empty")
        End If

        ' The width of 5000 asked for by SetBounds is clamped by the form to the 1980 maximum set
        ' just before, with a height of 500, and then SetScreen runs.
        Me.MaximumSize = New Size(1980, 1200)
        Me.SetBounds(Me.Left, Me.Top, 5000, 500)
        Call SetScreen()
        blnAllowThrChange = True

        ' The row is looked up from intTheaterID only when the theater table loaded; otherwise
        ' indexing TheaterTable would fail on Nothing. The combo is selected by the fixed-up name,
        ' not by index.
        If blnTheaters = True Then
            intTheaterRow = GetTheaterRow(intTheaterID)
            tscTheater.SelectedItem = FixName(TheaterTable(intTheaterRow).name)
        End If

        If blnCountry = True Then
            intCountryRow = GetCountryRow(intCountryID)
        End If

        Call FalconLoc()
        Call FalconVer()
        ' When no TE file has been remembered, a default campaign .tac under campaigndir is used.
        ' Its folder becomes strLastMissionDir, which is later searched for ppt.ini.
        If strLastTeFile = "" Then
            strLastTeFile = campaigndir & "-BMS5-001 Multinational War.tac"
        End If
        strLastMissionDir = Path.GetDirectoryName(strLastTeFile)

        ' If the stored theater.lst path does not exist, blnVersion chooses between the
        ' Data\Terrdata\theaterdefinition location and the Falcon root. ReadTdf is then called
        ' with that path even if the fallback is missing too.
        If Not File.Exists(strTdfLoc) Then
            If blnVersion = True Then
                strTdfLoc = strFalconDir & "\Data\Terrdata\theaterdefinition\theater.lst"
            Else
                strTdfLoc = strFalconDir & "\theater.lst"
            End If
        End If
        Call ReadTdf(strTdfLoc)

        Call FalconCurTheater()
        Call SetRecentFile()

        Call ReadPilotCalligns()

        ' When CheckForClose returns True, the form is closed and the rest of the load is skipped,
        ' including the panel selection, control initialisation and the splash close.
        If CheckForClose() = True Then
            Me.Close()
            Exit Sub
        End If

        strLastMissionFile = strMissionFile
        ' Because strProgram is assigned "DataCard" just above, the DataCard branch is the one
        ' taken. The DTC case would choose between DataCard and DTC on blnVersion, DataCard when
        ' it is False.
        strProgram = "DataCard"
        Select Case strProgram
            Case "PopUp"
                Call PopUp()
                Call tsbPopUp.Select()
            Case "HADB"
                Call HADB()
                Call tsbHADB.Select()
            Case "TOSS"
                Call TOSS()
                Call tsbTOSS.Select()
            Case "DTC"
                If blnVersion = False Then
                    Call DataCard("DataCard")
                    Call tsbDataCard.Select()
                Else
                    Call DTC()
                    Call tsbDTC.Select()
                End If
            Case "Performance"
                Call Performance()
                Call tsbPerformance.Select()
            Case "DataCard"
                Call DataCard("DataCard")
                Call tsbDataCard.Select()
            Case "Threats"
                Call Threats()
                Call tsbThreats.Select()
            Case "Munition"
                Call Munition()
                Call tsbMunition.Select()
            Case Else
                Call DataCard("DataCard")
                Call tsbDataCard.Select()
        End Select
        ' blnSelectingFlight is held True while the DTC, performance and bombing-profile controls
        ' are initialised below, and cleared before the aircraft type is applied (so its figures
        ' are computed) and the map and weapon profile are filled.
        blnLoaded = True
        ' The DTC control has its own loaded flag, and it is raised together with the form's flag.
        cntDTC.blnLoaded = True
        blnSelectingFlight = True
        ' This runs before SetTheater so that the theater names are in place when the current
        ' theater is applied.
        Call getStupidTheaterNames()

        Call SetTheater()
        ' The callsign file's PPTs are named from the PPT list, so the last mission folder's
        ' ppt.ini is read first, as Open Mission does, when that folder holds one.
        If File.Exists(LCase(strLastMissionDir) & "\ppt.ini") Then Call ReadPPT(LCase(strLastMissionDir) & "\ppt.ini", False)
        ' The DTC control reads the campaign file first, then is filled for the saved airport, and
        ' its departure is then set to that same airport.
        Call cntDTC.GetCampFile()
        Call cntDTC.Database(intAirportID)
        Call cntDTC.Departure(intAirportID, 0)
        Call cntPerformance.Database(intAirportID, 0)
        Call cntPerformance.ProgramflowTurn()
        Call cntDataCard.FillAtisLabel()
        ' Each bombing-profile control runs its program flow with True while flight selection is
        ' still flagged, before the aircraft type and map are applied.
        Call cntPopUp.ProgramFlow(True)
        Call cntHADB.ProgramFlow(True)
        Call cntTOSS.ProgramFlow(True)
        blnSelectingFlight = False
        Call cntPerformance.TypeChange()
        Call cntDataCard.FillMap()
        Call cntDataCard.FillWeaponProfile()
        ' Setting 180 directly marks the load as complete on the splash, whatever the earlier
        ' increments added up to.
        fclsStartPicture.pgbProgress.Value = 180
        ' The active side starts from StartupSide on every launch.
        Side = StartupSide
        Me.Visible = True
        ' The splash is closed only after the main form is visible, so there is no moment with no
        ' window on screen.
        Call fclsStartPicture.Close()
        Cursor = Cursors.Arrow

        If blnDebug = True Then
            MessageBox.Show("Done Main")
        End If

    End Sub
    ''' <summary>
    ''' Shown fires after the form is first displayed, so the last TE file opens with every control
    ''' initialised by Load. strLastTeFile falls back to the default campaign file when nothing was
    ''' stored.
    ''' </summary>
    Private Sub fclsMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        'This code Automatically loads last ATO
        If AutoLoadLastMission Then
            Call cntDataCard.OpenFile(strLastTeFile)
        End If

    End Sub
    Private Sub fclsMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The tray icon is hidden before it is disposed so that its icon is taken out of the
        ' notification area, and only then are the settings written.
        trayicon.Visible = False
        trayicon.Dispose()
        Call WriteSetup()

    End Sub

    ''' <summary>
    ''' Every key is written on each close, one INIWrite per value, to Setup.ini beside the program.
    ''' Booleans go through CStr as "True" or "False", and CheckState enums as their numbers:
    ''' Unchecked 0, Checked 1, Indeterminate 2.
    ''' </summary>
    Private Sub WriteSetup()

        Dim ini As New clsIni
        Dim strIniFileName As String

        strIniFileName = ProgramPath & "\Setup.ini"

        'Main
        ini.INIWrite(strIniFileName, "Main", "Version", CStr(blnVersion))
        ini.INIWrite(strIniFileName, "Main", "Screen", Screen)
        ini.INIWrite(strIniFileName, "Main", "SaveLoc", CStr(blnSaveLoc))
        ' The window position is written only when saving the location is enabled.
        If blnSaveLoc = True Then
            ini.INIWrite(strIniFileName, "Main", "StartLocX", CStr(Me.Location.X))
            ini.INIWrite(strIniFileName, "Main", "StartLocY", CStr(Me.Location.Y))
        End If
        ini.INIWrite(strIniFileName, "Main", "Theater", CStr(intTheaterID))
        ' The Program key takes strSelectionFlag, not the strProgram value that Load used to
        ' choose the starting panel.
        ini.INIWrite(strIniFileName, "Main", "Program", strSelectionFlag)
        ini.INIWrite(strIniFileName, "Main", "DatacardDir", DataCardPath)
        ini.INIWrite(strIniFileName, "Main", "FalconDir", strFalconDir)
        ini.INIWrite(strIniFileName, "Main", "PrevObjDir", prevObjectdir)
        ini.INIWrite(strIniFileName, "Main", "TdfLoc", strTdfLoc)
        ini.INIWrite(strIniFileName, "Main", "Mission", strMissionFile)
        ini.INIWrite(strIniFileName, "Main", "TE", strLastTeFile)
        ini.INIWrite(strIniFileName, "Main", "Username", strUserName)
        ini.INIWrite(strIniFileName, "Main", "Country", CStr(intCountryID))
        ini.INIWrite(strIniFileName, "Main", "Airport", CStr(intAirportID))
        ini.INIWrite(strIniFileName, "Main", "Briefing", cntDataCard.BriefingfName)
        ini.INIWrite(strIniFileName, "Main", "DataCard", strLastDataCardFile)
        ' The four flight member indices are joined with commas in the order lead, wing 1,
        ' element, wing 4; for example 3, 0, 7 and 12 are stored as "3,0,7,12".
        ini.INIWrite(strIniFileName, "Main", "Names", CStr(intLead) & "," & CStr(intWing1) & "," & CStr(intElement) & "," & CStr(intWing4))
        ini.INIWrite(strIniFileName, "Main", "ATIS", CStr(cntDataCard.blnAtis))
        ini.INIWrite(strIniFileName, "Main", "KmSm", CStr(cntDataCard.blnKmSm))
        ini.INIWrite(strIniFileName, "Main", "Timer", CStr(blnCloseAfterTimer))
        ini.INIWrite(strIniFileName, "Main", "Side", CStr(Side))
        ini.INIWrite(strIniFileName, "Main", "SavePicSize", CStr(blnSavePicSize))
        ini.INIWrite(strIniFileName, "Main", "ShowTooltips", CStr(blnToolTips))
        ' Five recent-file slots are written, so arrRecentList must hold at least five entries or
        ' indexing throws before the rest of the file is saved.
        ini.INIWrite(strIniFileName, "Main", "Recent0", arrRecentList(0))
        ini.INIWrite(strIniFileName, "Main", "Recent1", arrRecentList(1))
        ini.INIWrite(strIniFileName, "Main", "Recent2", arrRecentList(2))
        ini.INIWrite(strIniFileName, "Main", "Recent3", arrRecentList(3))
        ini.INIWrite(strIniFileName, "Main", "Recent4", arrRecentList(4))
        ini.INIWrite(strIniFileName, "Main", "ATOexp", CStr(AtoExp))
        ini.INIWrite(strIniFileName, "Main", "AutoLoadLastMission", CStr(AutoLoadLastMission))
        ini.INIWrite(strIniFileName, "Main", "KneeUpdater", CStr(blnKneeUpdater))

        'Map
        ini.INIWrite(strIniFileName, "Map", "TextColor", CStr(cboTextColor.SelectedIndex))
        ' The map layer and SAM checkboxes are stored as CheckState numbers, so a checked box is
        ' saved as "1".
        ini.INIWrite(strIniFileName, "Map", "Bullseye", CStr(chbBullsEye.CheckState))
        ini.INIWrite(strIniFileName, "Map", "WhiteMap", CStr(chbWhiteMap.CheckState))
        ini.INIWrite(strIniFileName, "Map", "UseLargeMap", CStr(blnLargeMap))
        ini.INIWrite(strIniFileName, "Map", "Airports", CStr(chbApt.CheckState))
        ini.INIWrite(strIniFileName, "Map", "Strips", CStr(chbAirstrips.CheckState))
        ini.INIWrite(strIniFileName, "Map", "AirportsName", CStr(chbAptName.CheckState))
        ini.INIWrite(strIniFileName, "Map", "Vortac", CStr(chbShowVortac.CheckState))
        ini.INIWrite(strIniFileName, "Map", "Opacity", CStr(trbFill.Value))
        ini.INIWrite(strIniFileName, "Map", "SA2", CStr(chbSA2.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA3", CStr(chbSA3.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA4", CStr(chbSA4.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA5", CStr(chbSA5.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA6", CStr(chbSA6.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA8", CStr(chbSA8.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA10", CStr(chbSA10.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA11", CStr(chbSA11.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA13", CStr(chbSA13.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA15", CStr(chbSA15.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SA17", CStr(chbSA17.CheckState))
        ini.INIWrite(strIniFileName, "Map", "2S6", CStr(chb2S6.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SkyGuard", CStr(chbSkyGuard.CheckState))
        ini.INIWrite(strIniFileName, "Map", "Nike", CStr(chbNike.CheckState))
        ini.INIWrite(strIniFileName, "Map", "Hawk", CStr(chbHawk.CheckState))
        ini.INIWrite(strIniFileName, "Map", "Patriot", CStr(chbPatriot.CheckState))
        ini.INIWrite(strIniFileName, "Map", "SearchRadar", CStr(chbSearch.CheckState))

        'DataCard
        ini.INIWrite(strIniFileName, "Datacard", "Swing", CStr(cntDataCard.blnSwingFlpn))
        ' The EWS, class, MTR, FR, MAR, DR and DOR text boxes are saved as their raw text, with no
        ' checks, including empty strings.
        ini.INIWrite(strIniFileName, "Datacard", "Ews1", cntDataCard.txtEws1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Ews2", cntDataCard.txtEws2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Ews3", cntDataCard.txtEws3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Ews4", cntDataCard.txtEws4.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Ews5", cntDataCard.txtEws5.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Ews6", cntDataCard.txtEws6.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Class1", cntDataCard.txtClass1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Class2", cntDataCard.txtClass2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Class3", cntDataCard.txtClass3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Class4", cntDataCard.txtClass4.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mtr1", cntDataCard.txtMtr1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mtr2", cntDataCard.txtMtr2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mtr3", cntDataCard.txtMtr3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mtr4", cntDataCard.txtMtr4.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Fr1", cntDataCard.txtFr1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Fr2", cntDataCard.txtFr2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Fr3", cntDataCard.txtFr3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Fr4", cntDataCard.txtFr4.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mar1", cntDataCard.txtMar1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mar2", cntDataCard.txtMar2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mar3", cntDataCard.txtMar3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Mar4", cntDataCard.txtMar4.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dr1", cntDataCard.txtDr1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dr2", cntDataCard.txtDr2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dr3", cntDataCard.txtDr3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dr4", cntDataCard.txtDr4.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dor1", cntDataCard.txtDor1.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dor2", cntDataCard.txtDor2.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dor3", cntDataCard.txtDor3.Text)
        ini.INIWrite(strIniFileName, "Datacard", "Dor4", cntDataCard.txtDor4.Text)

        'CommCard
        ini.INIWrite(strIniFileName, "CommCard", "Swing", CStr(cntDataCard.blnSwing))

        'PopUp
        ini.INIWrite(strIniFileName, "PopUp", "Ref", CStr(cntPopUp.blnRef))
        ' The PopUp profile values are read from the control's public fields, which hold the
        ' profile figures at the moment of closing.
        ini.INIWrite(strIniFileName, "PopUp", "Profile", CStr(cntPopUp.blnProfile))
        ini.INIWrite(strIniFileName, "PopUp", "Bomb", CStr(cntPopUp.blnBomb))
        ini.INIWrite(strIniFileName, "PopUp", "IngressAlt", CStr(cntPopUp.intIngressAlt))
        ini.INIWrite(strIniFileName, "PopUp", "DiveAngle", CStr(cntPopUp.intDiveAngleDeg))
        ini.INIWrite(strIniFileName, "PopUp", "CAS", CStr(cntPopUp.intCAS))
        ini.INIWrite(strIniFileName, "PopUp", "ReleaseHeight", CStr(cntPopUp.intReleaseHeight))
        ini.INIWrite(strIniFileName, "PopUp", "TrackingTime", CStr(cntPopUp.intTrackingTime))
        ini.INIWrite(strIniFileName, "PopUp", "PullingGs", CStr(cntPopUp.dblPullingGs))
        ' The turn setting comes straight from the trackbar position, and the waypoint from the
        ' numeric control's Decimal value, so 5 is saved as "5".
        ini.INIWrite(strIniFileName, "PopUp", "Turn", CStr(cntPopUp.trbTurn.Value))
        ini.INIWrite(strIniFileName, "PopUp", "AttackHdg", CStr(cntPopUp.intAttackHeadingDeg))
        ini.INIWrite(strIniFileName, "PopUp", "VIPtoPUP", CStr(cntPopUp.intVIPtoPUPswitch))
        ini.INIWrite(strIniFileName, "PopUp", "OA2atAO", CStr(cntPopUp.chbOA2.CheckState))
        ini.INIWrite(strIniFileName, "PopUp", "Waypoint", CStr(cntPopUp.numWaypoint.Value))

        'HADB
        ini.INIWrite(strIniFileName, "HADB", "Bomb", CStr(cntHADB.blnBomb))
        ini.INIWrite(strIniFileName, "HADB", "DiveAngle", CStr(cntHADB.intDiveAngleDeg))
        ini.INIWrite(strIniFileName, "HADB", "CAS", CStr(cntHADB.intCAS))
        ini.INIWrite(strIniFileName, "HADB", "ReleaseHeight", CStr(cntHADB.intReleaseHeight))
        ini.INIWrite(strIniFileName, "HADB", "TrackingTime", CStr(cntHADB.intTrackingTime))
        ini.INIWrite(strIniFileName, "HADB", "IngressCAS", CStr(cntHADB.intIngressCAS))
        ini.INIWrite(strIniFileName, "HADB", "PullingGs", CStr(cntHADB.intPullingGs))
        ' The turn direction and the high/low choice are already strings, so they are written
        ' without conversion.
        ini.INIWrite(strIniFileName, "HADB", "Turn", cntHADB.strTurnDirection)
        ini.INIWrite(strIniFileName, "HADB", "VRPtoPUP", CStr(cntHADB.intVRPtoVRPPUPnm))
        ini.INIWrite(strIniFileName, "HADB", "AngleOff", CStr(cntHADB.intAngleOff))
        ini.INIWrite(strIniFileName, "HADB", "AttackHdg", CStr(cntHADB.intAttackHeadingDeg))
        ini.INIWrite(strIniFileName, "HADB", "HighLow", cntHADB.strHighLow)
        ini.INIWrite(strIniFileName, "HADB", "Waypoint", CStr(cntHADB.numWaypoint.Value))

        'TOSS
        ini.INIWrite(strIniFileName, "TOSS", "Ref", CStr(cntTOSS.blnRef))
        ' The TOSS section saves three boolean flags followed by the integer profile figures and
        ' the trackbar and waypoint positions, in the same style as PopUp.
        ini.INIWrite(strIniFileName, "TOSS", "Delivery", CStr(cntTOSS.blnDelivery))
        ini.INIWrite(strIniFileName, "TOSS", "LAT", CStr(cntTOSS.blnLAT))
        ini.INIWrite(strIniFileName, "TOSS", "DiveAngle", CStr(cntTOSS.intDiveAngleDeg))
        ini.INIWrite(strIniFileName, "TOSS", "IngressCAS", CStr(cntTOSS.intIngressCAS))
        ini.INIWrite(strIniFileName, "TOSS", "IngressHeight", CStr(cntTOSS.intIngressHeight))
        ini.INIWrite(strIniFileName, "TOSS", "PullingGs", CStr(cntTOSS.intPullingGs))
        ini.INIWrite(strIniFileName, "TOSS", "Turn", CStr(cntTOSS.trbTurn.Value))
        ini.INIWrite(strIniFileName, "TOSS", "OA2toPUP", CStr(cntTOSS.intOA2toVRPPUPnm))
        ini.INIWrite(strIniFileName, "TOSS", "ReleaseAngle", CStr(cntTOSS.intReleaseAngleDeg))
        ini.INIWrite(strIniFileName, "TOSS", "ReleaseCAS", CStr(cntTOSS.intReleaseCAS))
        ini.INIWrite(strIniFileName, "TOSS", "ReleaseHeight", CStr(cntTOSS.intReleaseHeight))
        ini.INIWrite(strIniFileName, "TOSS", "AngleOff", CStr(cntTOSS.intAngleOff))
        ini.INIWrite(strIniFileName, "TOSS", "AttackHdg", CStr(cntTOSS.intAttackHeadingDeg))
        ini.INIWrite(strIniFileName, "TOSS", "Waypoint", CStr(cntTOSS.numWaypoint.Value))

        'TakeOff performance
        ini.INIWrite(strIniFileName, "Performance", "Apt", cntPerformance.lblAPT_VAL.Text)
        ' The runway and temperature are saved as the typed text, Type and Power as combo indices,
        ' and Pitch as its selected item through CStr, which gives an empty string when nothing is
        ' selected.
        ini.INIWrite(strIniFileName, "Performance", "Rwy", cntPerformance.cboRWY.Text)
        ini.INIWrite(strIniFileName, "Performance", "Temp", cntPerformance.txtTemp.Text)
        ini.INIWrite(strIniFileName, "Performance", "Type", CStr(cntPerformance.cboType.SelectedIndex))
        ini.INIWrite(strIniFileName, "Performance", "Pitch", CStr(cntPerformance.cboPitch.SelectedItem))
        ini.INIWrite(strIniFileName, "Performance", "Power", CStr(cntPerformance.cboPower.SelectedIndex))
        ' The taxi fuel is saved as the numeric control's Decimal value and the cruise altitude as
        ' raw text.
        ini.INIWrite(strIniFileName, "Performance", "TaxiFuel", CStr(cntPerformance.numTaxiFuel.Value))
        ini.INIWrite(strIniFileName, "Performance", "CruiseAlt", cntPerformance.txtCruiseAlt.Text)

    End Sub

#End Region

End Class
