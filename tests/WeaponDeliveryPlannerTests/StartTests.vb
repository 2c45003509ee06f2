Imports System.Reflection
Imports System.Windows.Forms
Imports GameInstall.Builder
Imports WeaponDeliveryPlanner

''' <summary>
''' The program's start as My.Application runs it: the main window's default instance is shown, so its Load reads
''' Setup.ini from the program folder, finds the simulator's installation (the stand-in, written by the test) and loads
''' the program's theater and the simulator's data of it; the tray menu puts the window back where it started and its Exit closes it, writing Setup.ini back.
''' </summary>
Public Class StartTests

    ' A new default instance (My.Forms.fclsMain), which the pages reach by the class name, not yet shown.
    Friend Shared Function NewMainForm() As fclsMain
        Dim forms = GetType(fclsMain).Assembly.GetType("WeaponDeliveryPlanner.My.MyProject") _
            .GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        forms.GetType().GetProperty("fclsMain").SetValue(forms, Nothing)
        ' and a new start picture: the pages' Loads in earlier tests have filled its progress bar, which the start steps on
        forms.GetType().GetProperty("fclsStartPicture").SetValue(forms, Nothing)
        Return CType(forms.GetType().GetProperty("fclsMain").GetValue(forms), fclsMain)
    End Function

    Private Shared Function TrayItem(ByVal frm As fclsMain, ByVal name As String) As ToolStripMenuItem
        Return CType(GetType(fclsMain).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), ToolStripMenuItem)
    End Function

    <Fact>
    Public Sub StartReadsSetupFindsTheInstallationLoadsTheTheaterAndExitWritesSetup()
        ' All lower case: the planner lower-cases the terrain path.
        Dim install = Path.Combine(Path.GetTempPath(), "wdp-start-" & Guid.NewGuid().ToString("N"))
        Call New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory)).Write(install)
        Dim frm = NewMainForm()
        Dim setupFile = Path.Combine(frm.ProgramPath, "Setup.ini")
        ' Keys as the program's first-run file spells them ("UserName", "Drag =1.0"): read without regard to case and spaces.
        File.WriteAllText(setupFile, String.Join(vbCrLf, {
            "[Main]", "Version=True", "Screen=1280x960", "SaveLoc=True", "StartLocX=40", "StartLocY=30", "Theater=1", "FalconDir=" & install, "UserName=StandIn", "Airport=1",
            "Names=1,2,0,0", "Recent0=last.tac",
            "[Map]", "TextColor=1", "Airports=1",
            "[PopUp]", "Ref=False", "Profile=True", "Bomb=True", "IngressAlt=100", "DiveAngle=30", "Cas=500", "ReleaseHeight=5000",
            "TrackingTime=5", "PullingGs=3", "Turn=True", "AttackHdg=0", "VIPtoPUP=3", "OA2toAO=0", "Waypoint=5",
            "[HADB]", "Input=False", "Version=True", "Bomb=True", "CAS=450", "ReleaseHeight=12000", "TrackingTime=5", "DiveAngle=30",
            "IngressCAS=350", "PullingGs=3", "Turn=Right", "VRPtoPUP=3", "AngleOff=60", "AttackHdg=0", "HighLow=60", "Waypoint=5",
            "[TOSS]", "Ref=False", "Delivery=False", "LAT=True", "DiveAngle=0", "IngressCAS=500", "IngressHeight=9", "PullingGs=3",
            "Turn=Right", "OA2toPUP=3", "ReleaseAngle=30", "ReleaseCAS=450", "ReleaseHeight=3", "AngleOff=30", "AttackHdg=0", "Waypoint=5",
            "[Performance]", "Apt=", "Rwy=", "Temp=25", "Type=9", "Fuel=No Tank", "Loadout=0", "Drag =1.0", "Pitch=5", "Power=0",
            "CruiseAlt=25000"}))
        Try
            frm.Show()
            Application.DoEvents()

            ' Setup read
            Assert.Equal("StandIn", frm.strUserName)
            Assert.Equal("StandIn", frm.Controls.Find("lblPilotName", True)(0).Text)
            Assert.Equal(1, frm.intAirportID)
            Assert.Equal(2, frm.intWing1)
            ' the installation found, the theater loaded: the program's table and map, the simulator's folders and data
            Assert.True(frm.blnFalconFound)
            Assert.Equal("Stand-in", frm.Theater)
            Assert.Equal(1, frm.intTheaterID)
            Assert.NotNull(frm.bitThrMap)
            Assert.EndsWith("\data\campaign\save\", frm.campaigndir)
            Assert.True(frm.blnFalconDb)
            Assert.True(frm.terrainLoaded)
            Assert.NotEmpty(frm.arrStatIls)
            Assert.True(frm.Visible)

            ' the tray menu: back to the start location, then exit
            Assert.Equal(New Drawing.Point(40, 30), frm.Location)
            frm.Location = New Drawing.Point(300, 200)
            TrayItem(frm, "mnuTrayLoc").PerformClick()
            Assert.Equal(New Drawing.Point(40, 30), frm.Location)
            TrayItem(frm, "mnuTrayExit").PerformClick()
            Assert.True(frm.IsDisposed)
            Dim ini As New clsIni
            Assert.Equal("StandIn", ini.INIRead(setupFile, "Main", "Username"))
            Assert.Equal("1", ini.INIRead(setupFile, "Main", "Theater"))
            Assert.Equal(install, ini.INIRead(setupFile, "Main", "FalconDir"))
            Assert.Equal("1", ini.INIRead(setupFile, "Map", "TextColor"))
            Assert.Equal("last.tac", ini.INIRead(setupFile, "Main", "Recent0"))
        Finally
            File.Delete(setupFile)
            Directory.Delete(install, True)
        End Try
    End Sub

End Class
