Imports System.Reflection
Imports System.Windows.Forms
Imports GameInstall.Builder
Imports WeaponDeliveryPlanner

''' <summary>
''' The DTC page's files: what clsSaveDTC writes into the callsign and mission .ini, clsLoadDTC
''' reads back into fclsMain (the default instance both reach as fclsMain), and the EWS page's
''' boxes as their Leave event stores them.
''' </summary>
Public Class DtcTests

    ' fclsMain's default instance, the one the program's own code reaches as fclsMain.
    Friend Shared Function MainForm() As fclsMain
        ' Reflection reaches the project's non-public My.MyProject.Forms object, whose fclsMain
        ' property returns the VB default instance and creates it on first access. Every test
        ' using MainForm therefore shares one form and its tables, so each test resets them before
        ' it relies on them.
        Dim myProject As Type = GetType(fclsMain).Assembly.GetType("WeaponDeliveryPlanner.My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty("fclsMain").GetValue(forms), fclsMain)
    End Function

    ''' <summary>
    ''' The search descends into nested controls and takes the first match; a missing name gives an
    ''' empty array, and indexing it throws.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ' A callsign file holding only its [STPT] header; loading it gives every table its size and
    ' the reset values.
    Private Shared Function EmptyDtc() As String
        ' GetTempFileName creates an empty file on disk, which the next line overwrites with the
        ' header alone.
        Dim f As String = Path.GetTempFileName()
        File.WriteAllText(f, "[STPT]" & vbNewLine)
        ' Loading this file puts the shared default form's tables back to their reset values,
        ' clearing whatever an earlier test left behind.
        Assert.True(New clsLoadDTC().LoadCallsign(f, True))
        Return f
    End Function

    <Fact>
    Public Sub CallsignFile_CoordinatesRoundTrip()
        Dim m As fclsMain = MainForm()
        Dim empty As String = EmptyDtc()
        Dim f As String = Path.GetTempFileName()
        Try
            ' Non-zero rows are used in every table, so a load that read a line into the wrong row
            ' would fail the asserts below.
            m.tblCampSTPT(3).FalconX = 1234.5 : m.tblCampSTPT(3).FalconY = 6789.25 : m.tblCampSTPT(3).FalconZ = 1500 : m.tblCampSTPT(3).Action = 7
            m.tblCampPPT(2).FalconX = 100 : m.tblCampPPT(2).FalconY = 200 : m.tblCampPPT(2).FalconRNG = 30000 : m.tblCampPPT(2).Code = "SA6"
            m.tblCampLine(5).FalconX = 11 : m.tblCampLine(5).FalconY = 22 : m.tblCampLine(5).FalconZ = -33
            m.tblCampTgt(7).FalconX = 44 : m.tblCampTgt(7).FalconY = 55 : m.tblCampTgt(7).Action = 2 : m.tblCampTgt(7).Target = "Bridge"
            m.tblCampOpen(1).FalconX = 66 : m.tblCampOpen(1).Action = 3
            Dim s As New clsSaveDTC
            ' All the sections go into the same temp file, which starts empty.
            s.SaveCallsign_STPT(f) : s.SaveCallsign_PPT(f) : s.SaveCallsign_Line(f)
            s.SaveCallsign_WpnTarget(f) : s.SaveCallsign_OpenSTPT(f) : s.SaveCallsign_HarpoonSTPT(f)

            ' Loading the empty file first wipes the values set above; the following assert
            ' confirms the wipe. The later asserts can therefore pass only if the values come back
            ' from f.
            Assert.True(New clsLoadDTC().LoadCallsign(empty, True))
            Assert.Equal(0.0!, m.tblCampSTPT(3).FalconX)
            Assert.True(New clsLoadDTC().LoadCallsign(f, True))

            ' Steerpoint Z is written negative whatever its sign.
            Assert.Equal({1234.5!, 6789.25!, -1500.0!}, {m.tblCampSTPT(3).FalconX, m.tblCampSTPT(3).FalconY, m.tblCampSTPT(3).FalconZ})
            Assert.Equal(7, m.tblCampSTPT(3).Action)
            Assert.Equal({100.0!, 200.0!, 30000.0!}, {m.tblCampPPT(2).FalconX, m.tblCampPPT(2).FalconY, m.tblCampPPT(2).FalconRNG})
            Assert.Equal("SA6", m.tblCampPPT(2).Code)
            ' Unlike the steerpoint, the route line's Z keeps its sign: -33 written, -33 read.
            Assert.Equal({11.0!, 22.0!, -33.0!}, {m.tblCampLine(5).FalconX, m.tblCampLine(5).FalconY, m.tblCampLine(5).FalconZ})
            Assert.Equal({"2", "Bridge"}, {CStr(m.tblCampTgt(7).Action), m.tblCampTgt(7).Target})
            Assert.Equal({66.0!, 3.0!}, {m.tblCampOpen(1).FalconX, CSng(m.tblCampOpen(1).Action)})
        Finally
            ' Runs even when an assert fails, so neither temp file is left behind.
            File.Delete(empty) : File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub CallsignFile_CockpitSettingsRoundTrip()
        Dim m As fclsMain = MainForm()
        Dim empty As String = EmptyDtc()
        Dim f As String = Path.GetTempFileName()
        Try
            ' All six include boxes are checked before anything is saved. Each setting below is
            ' expected to survive the save and reload.
            For Each box As String In {"chbCmdsIncl", "chbHudIncl", "chbViewsIncl", "chbMasterArmIncl", "chbSnsrPowerIncl", "chbIntLghtIncl"}
                Find(Of CheckBox)(m, box).CheckState = CheckState.Checked
            Next
            m.CampEWS.Reqjam = True : m.CampEWS.FlareBingo = 4 : m.CampEWS.ModeSelection = 2
            m.CampEWS.Program(2).ChaffBQ = 3 : m.CampEWS.Program(2).FlareSI = 1500 : m.CampEWS.Program(2).Comment = "Low"
            m.CampMFD.A_G(1).Left = 8 : m.CampMFD.DGF(3).Csel = 2
            m.CampBullsEye.BullseyeInfoOnMFD = True
            m.CampRadio.UHF(4) = 251500 : m.CampRadio.VHFcomment(9) = "Tower"
            m.CampComm.Comm1 = 5 : m.CampComm.TACANChannel = 77
            m.CampNavOffsets.VIP.Stpt = 6 : m.CampNavOffsets.VIP.Bearing = 45.3 : m.CampNavOffsets.VIP.Range = 147 : m.CampNavOffsets.VIP.Elv = 500
            m.CampHud.Color = -16744704 : m.CampICP.BingoFuel = 2500 : m.CampView.WideView = 1 : m.CampWeapons.MasterArm = 2
            m.CampAIM.TargetSize = 2 : m.CampAGM.Mav_AutoPwrWpt = 9 : m.CampAGB.Profile2.Release_Pulse = 3 : m.CampAGB.Profile1.C1_AD1 = 450
            Dim s As New clsSaveDTC
            s.SaveCallsign_EWS(f) : s.SaveCallsign_MFD(f) : s.SaveCallsign_Bullseye(f)
            s.SaveCallsign_Radio(f) : s.SaveCallsign_Comm(f) : s.SaveCallsign_NavOffsets(f)
            s.SaveCallsign_HUD(f) : s.SaveCallsign_ICP(f) : s.SaveCallsign_View(f) : s.SaveCallsign_Weapons(f)
            s.SaveCallsign_AIM(f) : s.SaveCallsign_AGM(f) : s.SaveCallsign_AGB(f)

            Dim load As New clsLoadDTC
            ' The same clsLoadDTC instance reads both files. Nav offsets come from a separate call
            ' made after each LoadCallsign.
            Assert.True(load.LoadCallsign(empty, True))
            load.GetCallsignNavOffsets(empty)
            ' Reqjam false after the empty load shows the reset happened. A true value after the
            ' second load must then come from f.
            Assert.False(m.CampEWS.Reqjam)
            Assert.True(load.LoadCallsign(f, True))
            load.GetCallsignNavOffsets(f)

            Assert.True(m.CampEWS.Reqjam)
            Assert.Equal({4, 2, 3}, {m.CampEWS.FlareBingo, m.CampEWS.ModeSelection, m.CampEWS.Program(2).ChaffBQ})
            Assert.Equal(1500.0, m.CampEWS.Program(2).FlareSI)
            Assert.Equal("Low", m.CampEWS.Program(2).Comment)
            ' The expected values are Bytes, so the array compares element by element against the
            ' MFD fields.
            Assert.Equal({CByte(8), CByte(2)}, {m.CampMFD.A_G(1).Left, m.CampMFD.DGF(3).Csel})
            Assert.True(m.CampBullsEye.BullseyeInfoOnMFD)
            Assert.Equal({251500, 5, 77}, {m.CampRadio.UHF(4), m.CampComm.Comm1, m.CampComm.TACANChannel})
            Assert.Equal("Tower", m.CampRadio.VHFcomment(9))
            Assert.Equal({6, 147, 500}, {m.CampNavOffsets.VIP.Stpt, m.CampNavOffsets.VIP.Range, m.CampNavOffsets.VIP.Elv})
            Assert.Equal(45.3!, m.CampNavOffsets.VIP.Bearing)
            Assert.Equal({-16744704, 1, 2}, {m.CampHud.Color, m.CampView.WideView, m.CampWeapons.MasterArm})
            Assert.Equal(2500.0!, CSng(m.CampICP.BingoFuel))
            ' The release pulse is written one less and read one more.
            Assert.Equal({2, 9, 3}, {m.CampAIM.TargetSize, m.CampAGM.Mav_AutoPwrWpt, m.CampAGB.Profile2.Release_Pulse})
            Assert.Equal(450.0!, CSng(m.CampAGB.Profile1.C1_AD1))
        Finally
            File.Delete(empty) : File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub CallsignFile_GetFromThePage_ShowsItLoaded()
        Dim m As fclsMain = MainForm()
        Dim f As String = EmptyDtc()
        Try
            Dim dtc As cntDTC = Find(Of cntDTC)(m, "cntDTC")
            ' GetCampFile is pointed at the file through strLastCallsignFile. Here that is the
            ' header-only file, which LoadCallsign accepts.
            m.strLastCallsignFile = f
            dtc.GetCampFile()
            Assert.Equal("Data Loaded", Find(Of Label)(dtc, "lblCampLoaded").Text)
        Finally
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub MissionFile_RoundTripsAndNumbersHarpoonFrom89()
        Dim m As fclsMain = MainForm()
        Dim empty As String = EmptyDtc()
        Dim callsign As String = Path.GetTempFileName()
        ' A fixed name rather than a temp name, because the loaded mission title is taken from the
        ' file name: DtcTestMission.ini gives "DtcTestMission".
        Dim mission As String = Path.Combine(Path.GetTempPath(), "DtcTestMission.ini")
        Try
            Dim load As New clsLoadDTC
            ' Loading the header-only file clears the six mission tables before the chosen rows
            ' are filled.
            load.GetMissionSTPT(empty) : load.GetMissionHarpoon(empty) : load.GetMissionLine(empty)
            load.GetMissionPPT(empty) : load.GetMissionWpnTarget(empty) : load.GetMissionOpen(empty)
            m.tblCampHpn(0).FalconX = 900 : m.tblCampHpn(9).FalconX = 999
            m.tblMissionHpn(0).FalconX = 800 : m.tblMissionHpn(0).Action = "25" : m.tblMissionHpn(0).Target = "Ship"
            m.tblMissionSTPT(0).FalconY = 321 : m.tblMissionSTPT(0).Action = "1" : m.tblMissionSTPT(0).Target = "Not Set"
            m.tblMissionLine(19).FalconZ = 50
            ' An empty title before saving. Later the title is set to "old", so the load must
            ' replace it with the file name.
            m.MissionTitle = ""
            Dim s As New clsSaveDTC
            ' The campaign harpoons go to a separate callsign file, so their numbering can be
            ' compared with the mission file's.
            s.SaveCallsign_HarpoonSTPT(callsign)
            s.SaveMission_Title(mission) : s.SaveMission_STPT(mission) : s.SaveMission_PPT(mission) : s.SaveMission_Line(mission)
            s.SaveMission_WpnTarget(mission) : s.SaveMission_OpenSTPT(mission) : s.SaveMission_HarpoonSTPT(mission)

            Dim ini As New clsIni
            ' Coordinates are written with six decimals followed by a comma. Campaign harpoon slot
            ' 0 becomes target_90 and slot 9 becomes target_99.
            Assert.StartsWith("900.000000, ", ini.INIRead(callsign, "STPT", "target_90"))
            Assert.StartsWith("999.000000, ", ini.INIRead(callsign, "STPT", "target_99"))
            ' Mission harpoon slot 0 becomes target_89, one below the callsign file's numbering,
            ' and the mission file has no target_99 entry.
            Assert.StartsWith("800.000000, ", ini.INIRead(mission, "STPT", "target_89"))
            Assert.Equal("", ini.INIRead(mission, "STPT", "target_99"))

            ' The saved values are zeroed so that the asserts after LoadMission can only be
            ' satisfied from the file.
            m.tblMissionHpn(0).FalconX = 0 : m.tblMissionSTPT(0).FalconY = 0 : m.tblMissionLine(19).FalconZ = 0
            m.MissionTitle = "old"
            Assert.True(load.LoadMission(mission, False, True))
            Assert.Equal("DtcTestMission", m.MissionTitle)
            Assert.Equal({800.0!, 321.0!, 50.0!}, {m.tblMissionHpn(0).FalconX, m.tblMissionSTPT(0).FalconY, m.tblMissionLine(19).FalconZ})
            Assert.Equal({"25", "Ship", "1", "Not Set"}, {m.tblMissionHpn(0).Action, m.tblMissionHpn(0).Target, m.tblMissionSTPT(0).Action, m.tblMissionSTPT(0).Target})
            ' Without the DTC version nothing is read.
            Assert.False(load.LoadMission(mission, False, False))
        Finally
            File.Delete(empty) : File.Delete(callsign) : File.Delete(mission)
        End Try
    End Sub

    <Fact>
    Public Sub EwsBox_EmptyQuantityStoresZero_IntervalStoresMilliseconds()
        Dim m As fclsMain = MainForm()
        Dim empty As String = EmptyDtc()
        Try
            Dim dtc As Control = Find(Of Control)(m, "cntDTC")
            ' Both bingo boxes are filled so the Leave handler's store of the whole page can be
            ' checked on fields other than the box that was left.
            Find(Of MaskedTextBox)(dtc, "mxtBingo_Chaff").Text = "10"
            Find(Of MaskedTextBox)(dtc, "mxtBingo_Flare").Text = "12"
            ' An empty quantity box. Because Program(0).ChaffBQ is preset to 7, a stored zero is
            ' visible.
            Find(Of MaskedTextBox)(dtc, "mxtBQ_C1").Text = ""
            ' The interval is typed in seconds and stored in milliseconds: 0.125 × 1000 = 125.
            Find(Of MaskedTextBox)(dtc, "mxtBI_C1").Text = "0.125"
            m.CampEWS.Program(0).ChaffBQ = 7

            ' Leaving any EWS box stores the whole page (EWS_Change).
            Dim box As MaskedTextBox = Find(Of MaskedTextBox)(dtc, "mxtBQ_C1")
            ' OnLeave is protected, so reflection raises the Leave event as losing focus would,
            ' without showing the form.
            GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})

            Assert.Equal(0, m.CampEWS.Program(0).ChaffBQ)
            Assert.Equal(125.0, m.CampEWS.Program(0).ChaffBI)
            Assert.Equal({10, 12}, {m.CampEWS.ChaffBingo, m.CampEWS.FlareBingo})
        Finally
            File.Delete(empty)
        End Try
    End Sub

    ' The program started on a new stand-in installation (as StartTests starts it), Setup.ini gone again once read.
    Friend Shared Function StartedOnStandIn(ByVal install As String) As fclsMain
        Call New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory)).Write(install)
        Dim m As fclsMain = StartTests.NewMainForm()
        Dim setupFile As String = Path.Combine(m.ProgramPath, "Setup.ini")
        File.WriteAllLines(setupFile, {"[Main]", "Version=True", "Theater=1", "FalconDir=" & install, "UserName=StandIn", "[HADB]", "Bomb=True"})
        Try
            ' Show runs the form's load code, and DoEvents lets its queued messages run before
            ' Setup.ini is removed.
            m.Show()
            Application.DoEvents()
        Finally
            ' In Finally, so the file is removed even when Show throws, and later starts do not
            ' read this installation.
            File.Delete(setupFile)
        End Try
        Return m
    End Function

    ' Save DTC with the installation's campaign opened (Open Mission's ClearTables and LoadTE): the Open and Harpoon
    ' steerpoints (81, 90) reach the callsign file, as they do only for a launcher build above 14300.
    <Fact>
    Public Sub SaveDtc_WritesOpenAndHarpoonSteerpointsToTheCallsignFile()
        ' A GUID in "N" format, 32 hex digits without hyphens, keeps each run's installation
        ' folder apart.
        Dim install As String = Path.Combine(Path.GetTempPath(), "wdp-dtc-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = StartedOnStandIn(install)
            ' Open Mission's order: point TeFile at the campaign, clear the tables, then load the
            ' TE.
            m.TeFile = m.strLastTeFile
            m.ClearTables()
            m.LoadTE()
            ' Open slot 0 is expected as target_80 and harpoon slot 0 as target_90 in the written
            ' callsign file.
            m.tblCampOpen(0).FalconX = 913073.6 : m.tblCampHpn(0).FalconX = 1190034
            m.SaveCallsign_DTC(False)

            Dim ini As New clsIni
            Assert.StartsWith("913073.600000, ", ini.INIRead(m.strCallsignFile, "STPT", "target_80"))
            Assert.StartsWith("1190034.000000, ", ini.INIRead(m.strCallsignFile, "STPT", "target_90"))
        End Using
        ' Runs after the Using block has disposed the form.
        Directory.Delete(install, True)
    End Sub

    ' The second offset aimpoint pair (OA1-4 and OA2-4 after OA1-3 and OA2-3) is read back, each into its own entry.
    <Fact>
    Public Sub CallsignFile_SecondOffsetAimpointsRoundTrip()
        Dim m As fclsMain = MainForm()
        Dim f As String = Path.GetTempFileName()
        Try
            ' Stpt 3 for the first pair and 4 for the second pair.
            m.CampNavOffsets.OA1_1.Stpt = 3 : m.CampNavOffsets.OA2_1.Stpt = 3 : m.CampNavOffsets.OA1_2.Stpt = 4 : m.CampNavOffsets.OA2_2.Stpt = 4
            m.CampNavOffsets.OA1_2.Bearing = 90 : m.CampNavOffsets.OA1_2.Range = 1200 : m.CampNavOffsets.OA1_2.Elv = 50
            m.CampNavOffsets.OA2_2.Bearing = 180 : m.CampNavOffsets.OA2_2.Range = 2400 : m.CampNavOffsets.OA2_2.Elv = 75
            Dim s As New clsSaveDTC
            s.SaveCallsign_NavOffsets(f)
            ' Only OA2_2 is cleared. If the reader put the OA2-4 line into OA1_2, OA2_2 would stay
            ' empty and its asserts below would fail.
            m.CampNavOffsets.OA2_2 = Nothing
            Call New clsLoadDTC().GetCallsignNavOffsets(f)

            Assert.Equal({4, 1200, 50}, {m.CampNavOffsets.OA1_2.Stpt, m.CampNavOffsets.OA1_2.Range, m.CampNavOffsets.OA1_2.Elv})
            Assert.Equal(90.0!, m.CampNavOffsets.OA1_2.Bearing)
            Assert.Equal({4, 2400, 75}, {m.CampNavOffsets.OA2_2.Stpt, m.CampNavOffsets.OA2_2.Range, m.CampNavOffsets.OA2_2.Elv})
            Assert.Equal(180.0!, m.CampNavOffsets.OA2_2.Bearing)
        Finally
            File.Delete(f)
        End Try
    End Sub

    ' Two waypoints of the callsign flight plan: the first gives the card's primary position, the second its secondary.
    <Fact>
    Public Sub CallsignCoords_TwoWaypoints_FillPrimaryAndSecondary()
        Dim m As fclsMain = MainForm()
        ' Resets the tables, so no earlier test's steerpoints remain.
        Dim f As String = EmptyDtc()
        Try
            ' Rows 2 and 3 both get action 14, and the card is expected to take row 2 as primary
            ' and row 3 as secondary.
            m.tblCampSTPT(2).FalconX = 100000 : m.tblCampSTPT(2).FalconY = 200000 : m.tblCampSTPT(2).Action = 14
            m.tblCampSTPT(3).FalconX = 300000 : m.tblCampSTPT(3).FalconY = 400000 : m.tblCampSTPT(3).Action = 14
            Dim card As cntDataCard = Find(Of cntDataCard)(m, "cntDataCard")
            Find(Of cntDTC)(m, "cntDTC").GetCallsignCoords()
            ' The expected text is built from the same rows' North and East values, so the test
            ' checks which row fills which field, not the coordinate conversion itself.
            Assert.Equal("N" & m.tblCampSTPT(2).North & " E" & m.tblCampSTPT(2).East, card.strPriLatLon)
            Assert.Equal("N" & m.tblCampSTPT(3).North & " E" & m.tblCampSTPT(3).East, card.strSecLatLon)
        Finally
            File.Delete(f)
        End Try
    End Sub

End Class
