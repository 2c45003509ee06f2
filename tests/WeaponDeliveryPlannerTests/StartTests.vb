Imports System.Reflection
Imports System.Windows.Forms
Imports WeaponDeliveryPlanner

''' <summary>
''' The program's start as My.Application runs it: the main window's default instance is shown, so its Load reads
''' Setup.ini from the program folder and loads the program's theater (Database\*.dat, Map\), and closing it writes
''' Setup.ini back.
''' </summary>
Public Class StartTests

    ' The default instance (My.Forms.fclsMain), which the pages reach by the class name.
    Private Shared Function MainForm() As fclsMain
        Dim asm = GetType(fclsMain).Assembly
        Dim forms = asm.GetType("WeaponDeliveryPlanner.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty("fclsMain").GetValue(forms), fclsMain)
    End Function

    <Fact>
    Public Sub StartReadsSetupLoadsTheTheaterAndClosingWritesSetup()
        Dim frm = MainForm()
        Dim setupFile = Path.Combine(frm.ProgramPath, "Setup.ini")
        ' Keys as the program's first-run file spells them ("UserName", "Drag =1.0"): read without regard to case and spaces.
        File.WriteAllText(setupFile, String.Join(vbCrLf, {
            "[Main]", "Version=True", "Screen=1280x960", "Theater=1", "UserName=Tester", "FalconDir=", "Country=1", "Airport=1",
            "Names=1,2,0,0", "Recent0=" & Path.Combine(frm.ProgramPath, "last.tac"),
            "[Map]", "TextColor=1", "Airports=1",
            "[PopUp]", "Ref=False", "Profile=True", "Bomb=True", "IngressAlt=100", "DiveAngle=30", "Cas=500", "ReleaseHeight=5000",
            "TrackingTime=5", "PullingGs=3", "Turn=True", "AttackHdg=0", "VIPtoPUP=3", "OA2toAO=0", "Waypoint=5",
            "[HADB]", "Bomb=True", "CAS=450", "ReleaseHeight=12000", "TrackingTime=5", "DiveAngle=30", "IngressCAS=350",
            "PullingGs=3", "Turn=Right", "VRPtoPUP=3", "AngleOff=60", "AttackHdg=0", "HighLow=60", "Waypoint=5",
            "[TOSS]", "Ref=False", "Delivery=False", "LAT=True", "DiveAngle=0", "IngressCAS=500", "IngressHeight=9", "PullingGs=3",
            "Turn=Right", "OA2toPUP=3", "ReleaseAngle=30", "ReleaseCAS=450", "ReleaseHeight=3", "AngleOff=30", "AttackHdg=0", "Waypoint=5",
            "[Performance]", "Apt=", "Rwy=", "Temp=25", "Type=9", "Fuel=No Tank", "Loadout=0", "Drag =1.0", "Pitch=5", "Power=0",
            "CruiseAlt=25000"}))
        Try
            frm.Show()
            Application.DoEvents()

            ' Setup read
            Assert.Equal("Tester", frm.strUserName)
            Assert.True(frm.blnVersion)
            Assert.Equal(1, frm.intAirportID)
            Assert.Equal(2, frm.intWing1)
            ' the theater loaded: the table, the toolbar's choice and its map; no simulator installation was given
            Assert.Equal("Korea", frm.Theater)
            Assert.Equal(1, frm.intTheaterID)
            Assert.NotNull(frm.bitThrMap)
            Assert.False(frm.blnFalconFound)
            Assert.True(frm.Visible)

            frm.Close()
            Dim ini As New clsIni
            Assert.Equal("Tester", ini.INIRead(setupFile, "Main", "Username"))
            Assert.Equal("1", ini.INIRead(setupFile, "Main", "Theater"))
            Assert.Equal("1", ini.INIRead(setupFile, "Map", "TextColor"))
            Assert.Equal(Path.Combine(frm.ProgramPath, "last.tac"), ini.INIRead(setupFile, "Main", "Recent0"))
        Finally
            File.Delete(setupFile)
        End Try
    End Sub

End Class
