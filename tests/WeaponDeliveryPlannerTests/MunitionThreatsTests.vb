Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports WeaponDeliveryPlanner

''' <summary>
''' The Munition and Threats pages, each shown on a form as fclsMain shows it: the page's Load reads the shipped
''' database (Database\Munition.mdb, Database\Threats.mdb) through the OleDb stand-in.
''' </summary>
Public Class MunitionThreatsTests

    Private Shared Function Shown(ByVal page As UserControl) As Form
        Dim frm As New Form With {.Size = New Drawing.Size(1100, 800)}
        frm.Controls.Add(page)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Function Find(Of T As Control)(ByVal page As Control, ByVal name As String) As T
        Return CType(page.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub MunitionPageListsTheDatabaseAndShowsTheSelectedRow()
        Dim page As New cntMunition
        Using frm = Shown(page)
            Dim lst = Find(Of ListBox)(page, "lstName")
            Assert.Equal({"Mk-82", "Mk-83", "Mk-84"}, lst.Items.Cast(Of String)().ToArray())

            lst.SelectedIndex = 2
            Assert.Equal("Mk-84", Find(Of Label)(page, "lblNameVal").Text)
            Assert.Equal("1000", Find(Of Label)(page, "lblBlastRadiusVal").Text)
            Assert.Equal("Bunkers, Buildings, underground Factory", Find(Of Label)(page, "lblTargetsVal").Text)

            ' The OPFOR side also shows the translations.
            Click(Find(Of Panel)(page, "pnlLeft"))
            Assert.Equal({"FAB-250", "FAB-500"}, lst.Items.Cast(Of String)().ToArray())
            Assert.Equal("Fugasnaya Aviatsionnaya Bomba", Find(Of Label)(page, "lblTranslationVal").Text)
        End Using
    End Sub

    <Fact>
    Public Sub MinimumReleaseAltitudeClearsTheBlastRadius()
        Dim page As New cntMunition
        Using frm = Shown(page)
            Dim lst = Find(Of ListBox)(page, "lstName")
            Dim mra = Find(Of Label)(page, "lblMRAval")
            ' Level release at 500 kts CAS: the lowest 50 ft step at which the line from the aircraft to the burst is
            ' longer than the blast radius (Mk-82: 293 ft, Mk-84: 1000 ft).
            lst.SelectedIndex = 0
            Assert.Equal("300", mra.Text)
            lst.SelectedIndex = 2
            Assert.Equal("900", mra.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThreatsPageListsTheDatabaseAndShowsTheSelectedRow()
        Dim page As New cntThreats
        Using frm = Shown(page)
            Dim lst = Find(Of ListBox)(page, "lstName")
            ' OPFOR AAA comes first.
            Assert.Equal({"S-60", "ZSU-23-4"}, lst.Items.Cast(Of String)().ToArray())
            Assert.Equal("S-60 / AAA-2", Find(Of Label)(page, "lblCodeVal").Text)

            ' Right click on the type switch steps to the SAM systems.
            page.GetType().GetMethod("pnlTypeLeft_MouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(page,
                {Nothing, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
            lst.SelectedIndex = 0
            Assert.Equal("SA-2 / S-75", Find(Of Label)(page, "lblCodeVal").Text)
            Assert.Equal("Fan Song", Find(Of Label)(page, "lblLineVal15").Text)
            Assert.True(Find(Of Button)(page, "btnPlayAcq").Visible)

            ' Both tones play through to their end: the .wav from TWI\ when the simulator is not found, else the .ogg
            ' from its sound folder through Audio (bass.dll).
            Find(Of Button)(page, "btnPlay").PerformClick()
            Find(Of Button)(page, "btnPlayAcq").PerformClick()
            Dim forms = GetType(cntThreats).Assembly.GetType("WeaponDeliveryPlanner.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
            Dim main As Object = forms.GetType().GetProperty("fclsMain").GetValue(forms)
            Dim dir = Path.Combine(Path.GetTempPath(), "sounds_" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(Path.Combine(dir, "twi"))
            File.WriteAllBytes(Path.Combine(dir, "twi", "sa2.ogg"), New Byte(99) {})
            main.sounddir = dir & "\"
            main.blnFalconFound = True
            Try
                Find(Of Button)(page, "btnPlay").PerformClick()
            Finally
                main.blnFalconFound = False
                Directory.Delete(dir, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ThreatsTableWithoutRowsListsNothingAndKeepsTheDetails()
        Dim dir = Path.Combine(Path.GetTempPath(), "threats_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim script = Path.Combine(dir, "Threats.mdb")
        Dim shipped = Path.Combine(Path.GetDirectoryName(GetType(cntThreats).Assembly.Location), "Database", "Threats.mdb")
        File.WriteAllLines(script, File.ReadAllLines(shipped).Where(Function(l) Not l.StartsWith("INSERT INTO [OPFOR AAA]")))
        Try
            Dim page As New cntThreats
            GetType(cntThreats).GetField("fName", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(page, script)
            Using frm = Shown(page)
                Assert.Empty(Find(Of ListBox)(page, "lstName").Items)
                Assert.Equal("Name / Code", Find(Of Label)(page, "lblCodeVal").Text)
                Assert.False(Find(Of Button)(page, "btnPlay").Visible)
            End Using
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class
