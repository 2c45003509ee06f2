Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports GameInstall.Builder
Imports WeaponDeliveryPlanner

''' <summary>
''' The data card page (cntDataCard) as fclsMain holds it, and clsSortData, which sorts a briefing
''' text into the card.
''' </summary>
Public Class DataCardTests

    ' fclsMain's default instance, the one the program's own code reaches as fclsMain.
    Private Shared Function MainForm() As fclsMain
        Dim myProject As Type = GetType(fclsMain).Assembly.GetType("WeaponDeliveryPlanner.My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty("fclsMain").GetValue(forms), fclsMain)
    End Function

    Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub BriefingText_SortsIntoTheCard()
        Dim card As cntDataCard = Find(Of cntDataCard)(MainForm(), "cntDataCard")
        Dim fName As String = Path.Combine(Path.GetTempPath(), "Strike_Viper1.txt")
        File.WriteAllLines(fName, {
            "Mission: Strike",
            "Your Task: Strike (Diverted)",
            "Time on Target: 12:30:00",
            "",
            "Package 1234",
            "Viper1 (4) Viper F-16C-52 Strike Bridge",
            "Eagle2 (2) Eagle F-15C Escort",
            "",
            "Steerpoints",
            "STPT Takeoff 1 08:00:00 350 090 45M 0.0",
            "STPT Push Pt 2 08:10:00 420 045 150M 42.5",
            "",
            "Weather",
            "Wind: 270 deg @ 10kts.",
            "Temp: 15 deg C.",
            "Visibility: 10 km"})

        card.ReadBriefing(fName)

        Assert.Equal({"Strike", "12:30:00"}, {card.strTask(0), card.strTask(1)})
        ' Package row: first word, aircraft, callsign, type, slot, rest, F-16 flag.
        Assert.Equal({"Viper1", "4", "Viper", "F-16C-52", "1", "Bridge", "1"},
                     Enumerable.Range(0, 7).Select(Function(c) CStr(card.strPackage(0, c))).ToArray())
        Assert.Equal("Eagle2", CStr(card.strPackage(1, 0)))
        Assert.Null(card.strPackage(1, 6))
        Assert.Equal("Viper1", Find(Of RadioButton)(card, "rbnCallsign1").Text)
        ' Steerpoint rows: descriptor, number, ETA, speed, heading, altitude (45M = 4500), distance.
        Assert.Equal({"Takeoff", "1", "08:00:00", "350", "090", "4500", "0.0"}, card.arrSTPT1.Take(7).ToArray())
        Assert.Equal({"Push Pt", "2", "15000", "42.5"}, {card.arrSTPT2(0), card.arrSTPT2(1), card.arrSTPT2(5), card.arrSTPT2(6)})
        ' Wind and temperature go to the card and to the performance page; the visibility line is
        ' one Weather does not know, and nothing takes it.
        Assert.Equal({"270", "10", "15"}, {card.strWeather(1), card.strWeather(2), card.strWeather(3)})
        Assert.Equal("270", Find(Of TextBox)(MainForm(), "txtWindDir").Text)
        Assert.Null(card.strWeather(0))
        File.Delete(fName)
    End Sub

    <Fact>
    Public Sub BackupCard_SaveThenLoad_RoundTrips()
        Dim card As cntDataCard = Find(Of cntDataCard)(MainForm(), "cntDataCard")
        Dim fName As String = Path.Combine(Path.GetTempPath(), "Viper1.bdc")
        If File.Exists(fName) Then File.Delete(fName)
        Dim fields As String() = {"txtBrfSituation1", "lblBrfMission", "txtBrfNotes12", "txtBfuel", "txtRwy1", "lblRwyTaxiTime1", "lblCommFunc3"}
        For Each f As String In fields
            Find(Of Control)(card, f).Text = f & " value"
        Next
        Find(Of NumericUpDown)(card, "numRouteStpt3").Value = 7

        card.GetType().GetMethod("SaveDataCard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {fName})
        For Each f As String In fields
            Find(Of Control)(card, f).Text = ""
        Next
        Find(Of NumericUpDown)(card, "numRouteStpt3").Value = 1
        ' Package 1's transition altitude is a flight level, package 2's hold altitude a lowercase one:
        ' neither stops package 2 from taking the card's values.
        Dim ini As New clsIni
        ini.INIWrite(fName, "CommPackage", "HoldAlt2", "fl250")
        ini.INIWrite(fName, "CommPackage", "TransAlt1", "FL60")
        ini.INIWrite(fName, "CommPackage", "TransAlt2", "5000'")
        card.Packages(1).HoldAlt = 1 : card.Packages(1).TransAlt = 1
        card.LoadBriefingCard(fName)
        card.LoadCommCard(fName)

        For Each f As String In fields
            Assert.Equal(f & " value", Find(Of Control)(card, f).Text)
        Next
        Assert.Equal(7D, Find(Of NumericUpDown)(card, "numRouteStpt3").Value)
        Assert.Equal({25000, 5000}, {card.Packages(1).HoldAlt, card.Packages(1).TransAlt})
        File.Delete(fName)
    End Sub

    ' Runs action while the modal windows it opens are answered: the flight list picks flight 104
    ' (the package's second flight) as its tree does on a click; message boxes and the loadout
    ' window are closed.
    Private Shared Sub AnsweringDialogs(ByVal main As fclsMain, ByVal action As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If frm.Modal AndAlso TypeOf frm Is fclsSelection Then
                                           main.SelFlightID = main.FlightTable(1).id
                                           main.SelFlightNr = main.GetFlightNr(main.SelFlightID)
                                           frm.DialogResult = DialogResult.OK
                                       ElseIf frm.Modal Then
                                           frm.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ' Runs check on the card of the program started on the stand-in installation (its TE holds one package of two
    ' flights), after Open Mission on the TE and the card's Select Flight (unless openMission is False).
    Private Shared Sub OnTheMission(ByVal check As Action(Of fclsMain, cntDataCard), Optional ByVal openMission As Boolean = True)
        Dim install As String = Path.Combine(Path.GetTempPath(), "wdp-card-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        Dim main As fclsMain = StartTests.NewMainForm()
        Dim setupFile As String = Path.Combine(main.ProgramPath, "Setup.ini")
        File.WriteAllText(setupFile, String.Join(vbCrLf, {
            "[Main]", "Version=True", "Screen=1280x960", "Theater=1", "FalconDir=" & install, "UserName=StandIn", "Airport=1", "Recent0=last.tac",
            "[HADB]", "Input=False", "Version=True", "Bomb=True", "Turn=Right",
            "[TOSS]", "Ref=False", "Delivery=False", "LAT=True", "Turn=Right",
            "[PopUp]", "Ref=False", "Profile=True", "Bomb=True", "Turn=True",
            "[Performance]", "Type=9", "Fuel=No Tank", "Drag =1.0"}))
        Try
            AnsweringDialogs(main, Sub() main.Show())
            Dim card As cntDataCard = Find(Of cntDataCard)(main, "cntDataCard")
            ' Open Mission on the TE, then the card's Select Flight button
            If openMission Then
                AnsweringDialogs(main, Sub() card.OpenFile(main.campaigndir & standIn.TeFileName))
                AnsweringDialogs(main, Sub() Find(Of Button)(card, "btnSelDiffFlight").PerformClick())
            End If
            check(main, card)
        Finally
            main.Dispose()
            File.Delete(setupFile)
            Directory.Delete(install, True)
        End Try
    End Sub

    <Fact>
    Public Sub FeatureView_LoadsForEachFeatureClassOfTheStandIn()
        OnTheMission(Sub(main, card)
                         ' Each objective (airbase: runway and hangar, SAM site, bridge) as the card's DMPI opens it.
                         For i = 0 To main.ObjectiveTable.Length - 1
                             Dim fed As New fclsFed With {.SelObjective = i, .TgtBld = 0,
                                 .SelObj = main.classTableEntries(main.ObjectiveTable(i).entityType - 100).dataType}
                             fed.Show()
                             Assert.Equal(main.ObjectDataEntries(fed.SelObj).Features, Find(Of DataGridView)(fed, "dgvFed").Rows.Count)
                             Assert.NotNull(Find(Of cntImageControl)(fed, "cntImageControl").BackgroundImage)
                             ' Apply, with a crater entry of this objective on each feature and no delta row (status
                             ' 0), ends: each runway crater is passed once.
                             main.PersistantTable = Enumerable.Range(0, main.ObjectDataEntries(fed.SelObj).Features).Select(
                                 Function(s) New DorveTo.F4Structs.PersistantObject With {
                                     .x = fed.ObjX + main.FeatureEntryDataTable(main.ObjectDataEntries(fed.SelObj).FirstFeature + s).Offset.y,
                                     .y = fed.ObjY + main.FeatureEntryDataTable(main.ObjectDataEntries(fed.SelObj).FirstFeature + s).Offset.x,
                                     .unionData = New DorveTo.F4Structs.PackedVUID With {.num_ = main.ObjectiveTable(fed.SelObjective).id.num_,
                                                                                       .creator_ = main.ObjectiveTable(fed.SelObjective).id.creator_}}).ToArray()
                             ' A search that never ends is stopped after 10 s by emptying the table.
                             Dim hung As Boolean = False
                             Using watchdog As New Threading.Timer(Sub(state)
                                                                       hung = True
                                                                       main.PersistantTable = {}
                                                                   End Sub, Nothing, 10000, Threading.Timeout.Infinite)
                                 Find(Of Button)(fed, "btnApply").PerformClick()
                             End Using
                             Assert.False(hung)
                             fed.Close()
                         Next
                     End Sub)
    End Sub

    <Fact>
    Public Sub CardFromTheMission_ShowsTheFlightsSteerpointsCallsignsAndLoadout()
        OnTheMission(Sub(main, card)
                         ' The flight plan rows: actions and the strike's time over the steerpoint.
                         Assert.Equal({"TakeOff", "Nav", "Strike", "Land"}, {1, 2, 3, 4}.Select(Function(i) Find(Of Label)(card, "lblAction" & i).Text).ToArray())
                         Assert.Equal("08:25:00", Find(Of Label)(card, "lblTOS3").Text.Trim())
                         ' Callsigns: the selected flight is the package's second, its callsign heads the card; the
                         ' coordination card lists both flights with their tasks.
                         Assert.True(Find(Of RadioButton)(card, "rbnCallsign2").Checked)
                         Assert.Equal(Find(Of RadioButton)(card, "rbnCallsign2").Text, Find(Of Label)(card, "lblCallsign1").Text)
                         Assert.Equal({"FAC", "Stealth Strike"}, {Find(Of Label)(card, "lblCommTask1").Text, Find(Of Label)(card, "lblCommTask2").Text})
                         ' Loadout: the flight's fuel tank, as the loadout window hands it to the card.
                         Assert.Equal("1x TANK", Find(Of Label)(card, "lblTanks").Text)
                         ' Bearing and range with route row 1 empty: row 2, on the first waypoint, is 0 nm from it.
                         card.SetSwing()
                         Find(Of NumericUpDown)(card, "numRouteStpt1").Value = 0
                         Find(Of NumericUpDown)(card, "numRouteStpt2").Value = 1
                         Assert.Equal("0.0 nm", Find(Of Label)(card, "lblCommLon2").Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub SaveThenLoadDataCard_KeepsTheLaserAndMode3Codes()
        OnTheMission(Sub(main, card)
                         Dim boxes As String() = {"txtLead_Lsr", "txtWing1_Lsr", "txtLead_Mode23", "txtWing1_Mode23"}
                         Dim codes As String() = {"1511", "1522", "4001", "4002"}
                         Dim fName As String = Path.Combine(Path.GetTempPath(), "card.bdc")
                         For i As Integer = 0 To 3
                             Find(Of TextBox)(card, boxes(i)).Text = codes(i)
                         Next
                         card.GetType().GetMethod("SaveDataCard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {fName})
                         For Each b As String In boxes
                             Find(Of TextBox)(card, b).Text = ""
                         Next
                         AnsweringDialogs(main, Sub() card.LoadDataCard(fName))
                         Assert.Equal(codes, boxes.Select(Function(b) Find(Of TextBox)(card, b).Text).ToArray())
                         File.Delete(fName)
                     End Sub)
    End Sub

    <Fact>
    Public Sub LoadDataCardBeforeOpenMission_KeepsTheAircraftTypeAndOpensTheLoadout()
        OnTheMission(Sub(main, card)
                         ' The package labels hold no listed type yet: the Performance page keeps its type, and the
                         ' loadout window (closed by AnsweringDialogs) opens on it.
                         Dim type As ComboBox = Find(Of ComboBox)(main, "cboType")
                         Dim shown As Object = type.SelectedItem
                         Dim fName As String = Path.Combine(Path.GetTempPath(), "card.bdc")
                         card.GetType().GetMethod("SaveDataCard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {fName})
                         AnsweringDialogs(main, Sub() card.LoadDataCard(fName))
                         Assert.Equal(shown, type.SelectedItem)
                         File.Delete(fName)
                     End Sub, False)
    End Sub

    <Fact>
    Public Sub SaveThenLoadDataCard_KeepsTheRunwaysILSAndPitch()
        OnTheMission(Sub(main, card)
                         Dim labels As String() = {"lblDepRWY", "lblDepILS", "lblArrRWY", "lblArrILS", "lblAltnRWY", "lblAltnILS"}
                         ' The Performance page's pitch: 12 on the saved card, 13 when the card is loaded.
                         Dim pitch As ComboBox = Find(Of ComboBox)(main, "cboPitch")
                         pitch.SelectedItem = "12"
                         ' The flight's departure is runway 27 with its ILS, its alternate (another airbase) runway 09; the arrival is
                         ' set to its second runway, 27 (the NULs that pad a runway name don't show).
                         Find(Of ComboBox)(card, "cboArrRWY").SelectedIndex = 1
                         Dim shown As String() = {"27", "108.30", "27", "108.30", "09", "109.50"}
                         Dim fName As String = Path.Combine(Path.GetTempPath(), "card.bdc")
                         ' Twice: a card saved from a loaded one keeps them too.
                         For i As Integer = 1 To 2
                             card.GetType().GetMethod("SaveDataCard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {fName})
                             pitch.SelectedItem = "13"
                             AnsweringDialogs(main, Sub() card.LoadDataCard(fName))
                             Assert.Equal(shown, labels.Select(Function(l) Find(Of Label)(card, l).Text.TrimEnd(ChrW(0))).ToArray())
                             Assert.Equal("12", CStr(pitch.SelectedItem))
                         Next
                         File.Delete(fName)
                     End Sub)
    End Sub

    <Fact>
    Public Sub LoadDataCard_PopUpTurnWithoutSlash_ReadsTheRestOfTheCard()
        OnTheMission(Sub(main, card)
                         ' A PopUp card whose turn holds no slash; the support section is read after the attack block.
                         Dim fName As String = Path.Combine(Path.GetTempPath(), "card.bdc")
                         card.GetType().GetMethod("SaveDataCard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {fName})
                         Dim ini As New clsIni
                         ini.INIWrite(fName, "Weapon", "Attack", "PopUp / VRP")
                         ini.INIWrite(fName, "Attack", "IngAlt", "300")
                         ini.INIWrite(fName, "Attack", "DA", "20")
                         ini.INIWrite(fName, "Attack", "G", "4")
                         ini.INIWrite(fName, "Attack", "Turn", "Right")
                         ini.INIWrite(fName, "Support", "Tanker1", "Shell 1")
                         AnsweringDialogs(main, Sub() card.LoadDataCard(fName))
                         Assert.Equal("Shell 1", Find(Of TextBox)(card, "txtTanker1").Text)
                         File.Delete(fName)
                     End Sub)
    End Sub

    <Fact>
    Public Sub LoadDataCard_TheaterWhoseBaseDiffersFromItsID_FillsTheAirports()
        OnTheMission(Sub(main, card)
                         ' The theater (ID 1) on base 2: its countries name theater 1, not the base.
                         main.TheaterTable(main.intTheaterRow).base = 2
                         Dim fName As String = Path.Combine(Path.GetTempPath(), "card.bdc")
                         card.GetType().GetMethod("SaveDataCard", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {fName})
                         Dim shown As String() = {0, 1, 2}.Select(Function(r) card.tblApt(r).Name).ToArray()
                         For r As Integer = 0 To 2
                             card.tblApt(r).Name = ""
                         Next
                         AnsweringDialogs(main, Sub() card.LoadDataCard(fName))
                         Assert.Equal({"Blue Airbase", "Blue Airbase", "Red Airbase"}, shown)
                         Assert.Equal(shown, {0, 1, 2}.Select(Function(r) card.tblApt(r).Name).ToArray())
                         File.Delete(fName)
                     End Sub, False)
    End Sub

    <Fact>
    Public Sub SelectFlightCancelled_KeepsTheDtcUnsaved()
        OnTheMission(Sub(main, card)
                         Dim dtc As cntDTC = Find(Of cntDTC)(main, "cntDTC")
                         dtc.blnCallsignSaved = False
                         ' Every window Select Flight opens is closed, the flight list too: its selection is cancelled.
                         MapTests.ClosingDialogs(Sub() Find(Of Button)(card, "btnSelDiffFlight").PerformClick())
                         Assert.False(dtc.blnCallsignSaved)
                     End Sub)
    End Sub

    <Fact>
    Public Sub RippleBoxLeftWithText_KeepsTheDtcCount()
        Dim main As fclsMain = MainForm()
        Dim card As cntDataCard = Find(Of cntDataCard)(main, "cntDataCard")
        Find(Of MaskedTextBox)(main, "mxtP1_Pulse").Text = "4"
        Find(Of TextBox)(card, "txtWpn_Ripple1").Text = "x"
        card.GetType().GetMethod("txtWpn_Ripple1_Leave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(card, {card, EventArgs.Empty})
        Assert.Equal("4", Find(Of TextBox)(card, "txtWpn_Ripple1").Text)
        Assert.Equal(4, main.CampAGB.Profile1.Release_Pulse)
    End Sub

    ' Right after the start: a take-off steerpoint of the callsign plan on the theater's last airbase gives the card
    ' that airbase as departure, since every airbase of the theater is searched.
    <Fact>
    Public Sub CallsignTakeoffOnTheLastAirbase_GivesTheCardsDeparture()
        OnTheMission(Sub(main, card)
                         Dim last = main.tblABCoords(main.tblABCoords.Length - 1)
                         For i = 0 To main.tblCampSTPT.Length - 1
                             main.tblCampSTPT(i).Action = 0
                         Next
                         With main.tblCampSTPT(1)
                             .FalconX = last.FalconX : .FalconY = last.FalconY : .FalconZ = 0 : .Action = 1
                         End With
                         Find(Of cntDTC)(main, "cntDTC").GetCallsignCoords()
                         Assert.Equal(last.Name, card.tblApt(0).Name)
                     End Sub, False)
    End Sub

End Class
