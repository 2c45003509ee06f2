Imports System.Reflection
Imports System.Windows.Forms
Imports WeaponDeliveryPlanner

''' <summary>
''' The attack planners (Pop Up, HADB, TOSS), each shown on a form as fclsMain shows it: its Load reads Setup.ini, and
''' CampTE, as the DTC page calls it, takes the target steerpoint (5) and the IP before it from fclsMain.tblCampSTPT.
''' </summary>
Public Class PlannerTests

    ' fclsMain's default instance, the one the program's own code reaches as fclsMain.
    Private Shared Function MainForm() As fclsMain
        Dim myProject As Type = GetType(fclsMain).Assembly.GetType("WeaponDeliveryPlanner.My.MyProject")
        Dim forms As Object = myProject.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty("fclsMain").GetValue(forms), fclsMain)
    End Function

    Private Shared Function Lbl(ByVal page As Control, ByVal name As String) As Label
        Return CType(page.Controls.Find(name, True)(0), Label)
    End Function

    ' Setup.ini as the program's first run writes it; the IP (index 3) lies 100000 ft west of the target (index 4).
    Private Shared Function Shown(ByVal page As UserControl, ByVal withIP As Boolean) As Form
        Dim main As fclsMain = MainForm()
        Dim setupFile As String = Path.Combine(main.ProgramPath, "Setup.ini")
        File.WriteAllText(setupFile, String.Join(vbCrLf, {
            "[PopUp]", "Ref=False", "Profile=True", "Bomb=True", "IngressAlt=100", "DiveAngle=30", "Cas=500", "ReleaseHeight=5000",
            "TrackingTime=5", "PullingGs=3", "Turn=True", "AttackHdg=0", "VIPtoPUP=3", "OA2toAO=0", "Waypoint=5",
            "[HADB]", "Bomb=True", "CAS=450", "ReleaseHeight=12000", "TrackingTime=5", "DiveAngle=30", "IngressCAS=350",
            "PullingGs=3", "Turn=Right", "VRPtoPUP=3", "AngleOff=60", "AttackHdg=0", "HighLow=60", "Waypoint=5",
            "[TOSS]", "Ref=False", "Delivery=False", "LAT=True", "DiveAngle=0", "IngressCAS=500", "IngressHeight=500", "PullingGs=3",
            "Turn=Right", "OA2toPUP=3", "ReleaseAngle=30", "ReleaseCAS=450", "ReleaseHeight=1500", "AngleOff=30", "AttackHdg=0", "Waypoint=5"}))
        Dim stpts(24) As Camp_STPT
        If withIP Then
            stpts(3).FalconX = 1000000 : stpts(3).FalconY = 1000000
        End If
        stpts(4).FalconX = 1000000 : stpts(4).FalconY = 1100000
        main.tblCampSTPT = stpts

        Dim frm As New Form With {.Size = New Drawing.Size(1300, 800)}
        frm.Controls.Add(page)
        Try
            frm.Show()
            Application.DoEvents()
        Finally
            File.Delete(setupFile)
        End Try
        Dim p As Object = page
        p.strDTC = "Camp"
        p.CampTE()
        Return frm
    End Function

    Private Shared Function Rng(ByVal page As Control, ByVal name As String) As Integer
        Return CInt(Lbl(page, name).Text)
    End Function

    <Fact>
    Public Sub PopUp_ReleaseRangeAndAimOffFromBallistics()
        Dim page As New cntPopUp
        Using frm = Shown(page, True)
            Dim tas As Integer = CInt(New cntPerformance().TAS(page.intCAS, page.intReleaseHeight))
            Dim b As New clsBallistics
            Dim range As Integer = CInt(b.Bombrange(-page.intDiveAngleDeg, tas, page.intReleaseHeight, "Low"))
            Assert.Equal(b.TOF, CDbl(Lbl(page, "lblBombTime").Text))
            ' aim-off: where the dive line meets the ground, less the bomb range
            Assert.Equal(CInt(page.intReleaseHeight / Math.Tan(page.intDiveAngleDeg * clsPhyconst.DTR) - range), Rng(page, "lblAODval"))
        End Using
    End Sub

    <Fact>
    Public Sub HADB_ReleaseRangeAndOffsetAimpointsFromBallistics()
        Dim page As New cntHADB
        Using frm = Shown(page, True)
            Dim tas As Integer = CInt(New cntPerformance().TAS(page.intCAS, page.intReleaseHeight))
            Dim range As Integer = CInt(New clsBallistics().Bombrange(-page.intDiveAngleDeg, tas, page.intReleaseHeight, "Low"))
            Assert.Equal(range, Rng(page, "lblBombrangeVal"))
            ' OA1 at the bomb range short of the target, OA2 at the aim-off distance beyond it
            Assert.Equal(range, Rng(page, "lblOA1rng"))
            Assert.Equal(CInt(page.intReleaseHeight / Math.Tan(2 * Math.PI / 360 * page.intDiveAngleDeg) - range), Rng(page, "lblOA2rng"))
        End Using
    End Sub

    <Fact>
    Public Sub TOSS_ReleaseRangeAndPullUpFromBallistics()
        Dim page As New cntTOSS
        Using frm = Shown(page, True)
            Dim tas As Integer = CInt(New cntPerformance().TAS(page.intReleaseCAS, page.intReleaseHeight))
            ' tossed: the release angle goes in climbing
            Dim range As Integer = CInt(New clsBallistics().Bombrange(page.intReleaseAngleDeg, tas, page.intReleaseHeight, "Low"))
            Assert.Equal(range, Rng(page, "lblBombrangeVal"))
            ' the pull-up lies beyond the release range, OA2 the OA2-to-PUP distance before it
            Assert.True(Rng(page, "lblPUPrng") > range)
            Assert.Equal(CInt(page.intOA2toVRPPUPnm * clsPhyconst.NM_TO_FT), Rng(page, "lblOA2rng") - Rng(page, "lblPUPrng"))
        End Using
    End Sub

    ' Right turn off attack heading 0: the pull-up lies off the attack bearing (180) by the angle whose tangent is the
    ' turn radius over the pull-up's range, times the sine of the angle off (HADB's labels as the program's BMS layout).
    <Fact>
    Public Sub HADB_TOSS_PullUpBearingOffTheAttackBearing()
        Dim hadb As New cntHADB
        hadb.SetVersion(True)
        Using frm = Shown(hadb, True)
            Dim range As Integer = Rng(hadb, "lblVRPPUPrng")
            Dim radius As Integer = range - Rng(hadb, "lblMAPVal")
            Dim off As Double = Math.Atan(radius / range) * Math.Sin(Math.PI / 180 * hadb.intAngleOff) * 180 / Math.PI
            Assert.Equal(Format(180 - off, "##0.0"), Lbl(hadb, "lblVRPPUPbrg").Text)
        End Using
        Dim toss As New cntTOSS
        Using frm = Shown(toss, True)
            Dim perf As New cntPerformance
            Dim radius As Integer = CInt(perf.TurnRadius(toss.intPullingGs, CInt(perf.IngressTAS(toss.intIngressCAS, toss.intIngressHeight))))
            Dim range As Integer = Rng(toss, "lblPUPrng")
            Dim off As Double = Math.Atan(radius / range) * Math.Sin(Math.PI / 180 * toss.intAngleOff) * 180 / Math.PI
            Assert.Equal(Format(180 - off, "##0.0"), Lbl(toss, "lblPUPbrg").Text)
        End Using
    End Sub

    ' Dive 10: the PUP range grows with the release height, from 1100 ft to 1200 ft as at every other step.
    <Fact>
    Public Sub PopUp_PullUpRangeGrowsWithReleaseHeightAtDive10()
        Dim page As New cntPopUp
        Using frm = Shown(page, True)
            Dim dive As TrackBar = CType(page.Controls.Find("trbDiveAngle", True)(0), TrackBar)
            Dim height As TrackBar = CType(page.Controls.Find("trbReleaseHeight", True)(0), TrackBar)
            dive.Value = 10 : page.ChangeDiveAngle()
            height.Value = 11 : page.ChangeReleaseHeight()
            Dim below As Integer = Rng(page, "lblPUPrng")
            height.Value = 12 : page.ChangeReleaseHeight()
            Assert.True(Rng(page, "lblPUPrng") > below)
        End Using
    End Sub

    ' The apex lies midway between the attack bearing and OA1's bearing. Dive 45, right turn: OA1 lies about 30 degrees
    ' short of the attack bearing, across north for attack headings 180 to 210.
    <Fact>
    Public Sub PopUp_ApexMidwayAcrossNorth()
        Dim page As New cntPopUp
        Using frm = Shown(page, True)
            CType(page.Controls.Find("trbDiveAngle", True)(0), TrackBar).Value = 45 : page.ChangeDiveAngle()
            Dim heading As TrackBar = CType(page.Controls.Find("trbHeading", True)(0), TrackBar)
            ' OA1 bearing under 340, then 340 or more
            For Each hdg As Integer In {190, 200}
                heading.Value = hdg : page.ChangeHeading()
                Dim oa1 As Double = CDbl(Lbl(page, "lblOA1brg").Text)
                Dim apex As Double = CDbl(GetType(cntPopUp).GetField("dblApexbrgDeg", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(page))
                Assert.Equal((hdg - 180 + oa1 + 360) / 2 Mod 360, apex, 0.1)
            Next
        End Using
    End Sub

    ' The offsets a planner saves are the ones the DTC page takes for its profile (VRP mode: steerpoint 5).
    <Theory>
    <InlineData("PopUp", "lblVIPrng")>
    <InlineData("HADB", "lblVRPrng")>
    <InlineData("TOSS", "lblVIPrng")>
    Public Sub SavedNavOffsets_AreTheOnesTheDtcReads(ByVal profile As String, ByVal vrpLabel As String)
        Dim page As UserControl = CType(Activator.CreateInstance(GetType(fclsMain).Assembly.GetType("WeaponDeliveryPlanner.cnt" & profile)), UserControl)
        Using frm = Shown(page, True)
            Dim main As fclsMain = MainForm()
            Dim dtc As Object = main.Controls.Find("cntDTC", True)(0)
            dtc.strProfile = profile
            dtc.Profiles()
            Assert.Equal(2, main.CampNavOffsets.Modesel)
            Assert.Equal(5, main.CampNavOffsets.VRP.Stpt)
            Assert.Equal(Rng(page, vrpLabel), main.CampNavOffsets.VRP.Range)
            Assert.True(main.CampNavOffsets.VRP.Range > 0)
        End Using
    End Sub

    <Fact>
    Public Sub TOSS_SteerpointWithoutIP_FallsBackToVRP()
        Dim page As New cntTOSS
        Using frm = Shown(page, True)
            Dim main As fclsMain = MainForm()
            ' VIP reference while the IP is there
            Dim pnl As Control = page.Controls.Find("pnlRefDown", True)(0)
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pnl, {EventArgs.Empty})
            Assert.True(page.blnRef)
            Assert.Equal(1, main.TOSSNavOffsets.Modesel)
            Assert.Equal(100000, main.TOSSNavOffsets.VIP.Range)

            ' the steerpoint before the target is empty: no VIP, the reference goes back to VRP and the IP's aimpoints are 0
            main.tblCampSTPT(3).FalconX = 0 : main.tblCampSTPT(3).FalconY = 0
            page.CampTE()
            Assert.False(page.blnRef)
            Assert.False(Lbl(page, "lblIP_N").Visible)
            Assert.Equal(2, main.TOSSNavOffsets.Modesel)
            Assert.Equal(0, main.TOSSNavOffsets.OA1_1.Range)
            Assert.Equal(0, main.TOSSNavOffsets.OA2_1.Range)
            Assert.True(main.TOSSNavOffsets.VRP.Range > 0)
        End Using
    End Sub

    ' The profile at the program's start on the stand-in installation, no campaign opened yet (CampH 0): the map around
    ' the callsign file's target steerpoint.
    <Fact>
    Public Sub HADB_ProfileDrawsAtTheProgramsStart()
        Dim install As String = Path.Combine(Path.GetTempPath(), "wdp-hadb-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = DtcTests.StartedOnStandIn(install)
            Assert.NotNull(CType(m.Controls.Find("cntHADB", True)(0), cntHADB).Draw(True))
        End Using
        Directory.Delete(install, True)
    End Sub

    ' The target steerpoint near the map's east edge, within half the zoom span: no map is drawn, and no crash.
    <Fact>
    Public Sub HADB_TargetNearTheMapEdge_DoesNotCrash()
        Dim install As String = Path.Combine(Path.GetTempPath(), "wdp-hadb-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = DtcTests.StartedOnStandIn(install)
            Dim page As cntHADB = CType(m.Controls.Find("cntHADB", True)(0), cntHADB)
            Dim n As Integer = CInt(CType(page.Controls.Find("numWaypoint", True)(0), NumericUpDown).Value) - 1
            m.tblCampSTPT(n).FalconX = m.FeetPerPixel * m.bitThrMap.Height / 2
            m.tblCampSTPT(n).FalconY = m.FeetPerPixel * m.bitThrMap.Width - 5000
            page.strDTC = "Camp"
            page.CampTE()
            Assert.Null(page.Draw(True))
        End Using
        Directory.Delete(install, True)
    End Sub

    ' The toolbar's TOSS, then its DTC: the DTC page shows, the TOSS page is hidden.
    <Fact>
    Public Sub TOSS_ThenDTC_HidesTheTOSSPage()
        Dim install As String = Path.Combine(Path.GetTempPath(), "wdp-toss-" & Guid.NewGuid().ToString("N"))
        Using m As fclsMain = DtcTests.StartedOnStandIn(install)
            For Each name As String In {"tsbTOSS", "tsbDTC"}
                CType(GetType(fclsMain).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m), ToolStripButton).PerformClick()
            Next
            Assert.True(m.Controls.Find("cntDTC", True)(0).Visible)
            Assert.False(m.Controls.Find("cntTOSS", True)(0).Visible)
        End Using
        Directory.Delete(install, True)
    End Sub

End Class
