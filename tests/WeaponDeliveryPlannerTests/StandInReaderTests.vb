Imports System.Reflection
Imports GameInstall.Builder
Imports WeaponDeliveryPlanner

''' <summary>
''' Each file of the stand-in installation (stubs/GameInstall.Builder) that the planner reads with its own code, read
''' by that code on the main window, gives back the records the builder wrote: the theater list and definition, the
''' object tables with rack.dat, the campaign archive, stations+ils.dat, the terrain and the callsign's file.
''' </summary>
Public Class StandInReaderTests

    ''' <summary>
    ''' Calls a private instance method of the main window by name through reflection, so readers
    ''' that are not public can be driven directly; a misspelt name makes GetMethod return Nothing
    ''' and the Invoke then throws.
    ''' </summary>
    Private Shared Function Run(frm As fclsMain, name As String, ParamArray args As Object()) As Object
        Return GetType(fclsMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, args)
    End Function

    <Fact>
    Public Sub StandInFiles_ReadBackThroughThePlannersReaders()
        ' All lower case: the planner lower-cases the terrain path.
        Dim install = Path.Combine(Path.GetTempPath(), "wdp-readers-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        Dim frm = StartTests.NewMainForm()
        Try
            ' The form is never shown here, so the found-installation flags and folder are set by
            ' hand before any reader runs.
            frm.strFalconDir = install
            frm.blnFalconFound = True
            frm.blnVersion = True
            frm.ReadTdf(install & "\Data\Terrdata\theaterdefinition\theater.lst")
            ' The first theater's folders and tile set are copied into the form's fields, which
            ' the database, campaign and terrain readers below take their paths from.
            Dim thr = frm.arrTheaters(0)
            Assert.Equal(StandInInstall.TheaterName, thr.Name)
            frm.campaigndir = thr.campaigndir
            frm.objectdir = thr.objectdir
            frm.terraindir = thr.terraindir
            frm.tileSet = thr.tileset

            Run(frm, "LoadFalconDatabase")
            Assert.True(frm.blnFalconDb)
            ' The vehicle name is a fixed-length Char array padded with Chr(0), hence the TrimEnd
            ' before comparing with the builder's name.
            Assert.Equal(StandInInstall.FighterName, New String(frm.VehicleDataEntries(StandInInstall.VCD_FIGHTER).Name).TrimEnd(Chr(0)))
            Assert.Equal(CInt(StandInInstall.CT_AAM), frm.RackObjectTable(1).CTid)

            ' The campaign file path is the theater's campaign folder joined with the builder's
            ' file name; the tables are cleared before LoadTE fills them.
            frm.TeFile = frm.campaigndir & standIn.TeFileName
            frm.ClearTables()
            frm.LoadTE()
            Assert.Equal(standIn.Objectives.Length, frm.ObjectiveTable.Length)
            ' Unit 2 of the builder is expected to come back as the first flight, its third
            ' waypoint keeping the same target number.
            Assert.Equal(standIn.Units(2).waypoints(2).TargetID.num_, frm.FlightTable(0).waypoints(2).TargetID.num_)

            Run(frm, "ReadStationsIls")
            Assert.Equal(30, frm.arrStatIls(0).TcnChl)

            ' CreateTerrainDB returns its Boolean boxed as Object, hence CBool.
            Assert.True(CBool(Run(frm, "CreateTerrainDB", frm.terraindir)))
            frm.terrainLoaded = True
            ' One spacing is four L0 post spacings; the point (32, 33) in that spacing is compared
            ' with the builder's own Elevation, rounded to zero decimals.
            Dim l2Post As Single = StandInInstall.FeetBetweenL0Posts * 4
            Assert.Equal(StandInInstall.Elevation(32 * l2Post, 33 * l2Post), frm.GetTerrainHeight(32 * l2Post, 33 * l2Post), 0)

            ' The new clsLoadDTC fills the default main window, which NewMainForm made frm; a
            ' waypoint's GridX times FeetPerKm must equal the steerpoint's FalconX.
            Assert.True(New clsLoadDTC().LoadCallsign(install & "\User\Config\" & StandInInstall.CallsignName & ".ini", True))
            Assert.Equal(standIn.Units(2).waypoints(2).GridX * StandInInstall.FeetPerKm, frm.tblCampSTPT(2).FalconX, 0)
        Finally
            ' The form is disposed before the folder is deleted recursively.
            frm.Dispose()
            Directory.Delete(install, True)
        End Try
    End Sub

    <Fact>
    Public Sub TheaterList_OpenForReadingElsewhere_IsReadAtOnce()
        Dim install = Path.Combine(Path.GetTempPath(), "wdp-readers-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        Dim frm = StartTests.NewMainForm()
        Try
            frm.strFalconDir = install
            frm.blnFalconFound = True
            Dim lst = install & "\Data\Terrdata\theaterdefinition\theater.lst"
            ' another program (the game) has the list open for reading
            Using other As New FileStream(lst, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' ReadTdf runs on a background thread, so a reader that blocks on the shared file
                ' fails the five-second Join instead of hanging the run, and a stuck thread cannot
                ' keep the process alive.
                Dim reader As New Threading.Thread(Sub() frm.ReadTdf(lst)) With {.IsBackground = True}
                reader.Start()
                Assert.True(reader.Join(5000))
            End Using
            ' Checked after the other stream is closed; the Join above already proved the read
            ' finished while it was open.
            Assert.Equal(StandInInstall.TheaterName, frm.arrTheaters(0).Name)
        Finally
            frm.Dispose()
            Directory.Delete(install, True)
        End Try
    End Sub

    <Fact>
    Public Sub TileSetWithoutQuotes_TerrainLoadsFromThePlainFiles()
        Dim install = Path.Combine(Path.GetTempPath(), "wdp-readers-" & Guid.NewGuid().ToString("N"))
        Dim standIn As New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))
        standIn.Write(install)
        ' Replaces the config file with a single line whose tile set value has no quotes; the test
        ' then asks only that CreateTerrainDB succeeds with the theater's tile set.
        File.WriteAllLines(Path.Combine(install, "User", "Config", standIn.ConfigFileName), {"set g_sTileSet standin"})
        Dim frm = StartTests.NewMainForm()
        Try
            frm.strFalconDir = install
            frm.blnFalconFound = True
            frm.ReadTdf(install & "\Data\Terrdata\theaterdefinition\theater.lst")
            frm.tileSet = frm.arrTheaters(0).tileset
            Assert.True(CBool(Run(frm, "CreateTerrainDB", frm.arrTheaters(0).terraindir)))
        Finally
            frm.Dispose()
            Directory.Delete(install, True)
        End Try
    End Sub
End Class
