Imports System.IO
Imports Xunit
Imports DorveTo.DorveTo.Terrain
Imports GameInstall.Builder

''' <summary>
''' Each file of the stand-in installation (stubs/GameInstall.Builder), read by the project's own
''' reader, gives back the records the builder wrote.
''' </summary>
Public Class StandInInstallTests
    Implements IDisposable

    ' All lower case, as the planner reaches the installation (it lower-cases the terrain path).
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "wdp-standin-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The same instance writes the installation and supplies the expected values, so each
    ''' assertion compares the builder's records with what the project's readers make of its files.
    ''' </summary>
    Private ReadOnly standIn As New StandInInstall(StandInInstall.FindRepoRoot(AppDomain.CurrentDomain.BaseDirectory))

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own freshly written
    ''' installation in a new directory, and Dispose removes it with all its contents.
    ''' </summary>
    Public Sub New()
        standIn.Write(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Object tables, terrain and the campaign archive sit under the data folder, while the
    ''' Database folder is at the installation root.
    ''' </summary>
    Private Function InData(rel As String) As String
        Return Path.Combine(dir, "data", rel)
    End Function

    <Fact>
    Public Sub ObjectTablesAndTerrain_ReadBack()
        ' Maps a table extension to its full path through the builder's file name for that table.
        Dim t = Function(ext As String) InData(standIn.TableFile(ext))
        Assert.Equal(standIn.ClassEntries.Length, New ClassTable().ReadClassTable(t("ct")).Length)
        ' Names are fixed-width character arrays padded with NUL characters, so they are trimmed
        ' before comparing.
        Assert.Equal("SAM Battalion", New String(New UnitTable().ReadUnitTable(t("ucd"))(3).Name).TrimEnd(Chr(0)))
        Assert.Equal(standIn.FeatureEntries(1).Offset.x, New FeatureEntryDataTable().ReadFeatureEntryDataTable(t("fed"))(1).Offset.x)
        Assert.Equal(CShort(10031), New ObjectTable().ReadObjectTable(t("ocd"))(1).IconIndex)
        Assert.Single(New AcDefTable().ReadFalconACD(t("acd")))
        Assert.Single(New PtHeaderDataTable().ReadPtHeaderTable(t("phd")))
        Assert.Equal(StandInInstall.FighterName, New String(New VehicleTable().ReadVehicleTable(t("vcd"))(StandInInstall.VCD_FIGHTER).Name).TrimEnd(Chr(0)))
        Assert.Equal(CUShort(2800), New WeaponTable().ReadWeaponTable(t("wcd"))(2).Weight)
        Assert.Equal(CByte(2), New WeaponListData().ReadWLDTable(t("wld"))(0).Quantity(1))
        Assert.Equal(4, New SimWeaponTable().ReadSimWpnTable(t("swd")).Length)
        Assert.Equal(CByte(40), New SquadronStoresTable().ReadSquadStoresTable(t("ssd"))(0).Stores(0))
        Assert.Equal(150000.0F, New RadarTable().ReadRadarTable(t("rcd"))(0).NominalRange)
        Assert.Single(New RwrTable().ReadRwrTable(t("rwd")))
        Assert.Single(New RocketDataTable().ReadRocketTable(t("rkt")))
        Assert.Single(New VisualDataTable().ReadVisualTable(t("vsd")))
        Assert.Single(New IRSTTable().ReadIRSTTable(t("icd")))
        Assert.Single(New DirtyDataTable().ReadFalconDDP(t("ddp")))
        Assert.Equal("Runway", New String(New FeatureTable().ReadFalconFCD(t("fcd"))(0).Name).TrimEnd(Chr(0)))

        ' The map path is built by plain concatenation and the level reader gets the same folder,
        ' so the string must end with a separator.
        Dim terrainDir = InData(StandInInstall.TerrainDir) & Path.DirectorySeparatorChar
        Dim db As New TerrainDB
        db.TheaterDotMap = New TheaterDotMapFileReader().ReadTheaterDotMapFile(terrainDir & "theater.map")
        ' Only level 2 is loaded and slots 0 and 1 stay Nothing, so the height calculation is
        ' expected to work from level 2 alone.
        ReDim db.TheaterDotLxFiles(2)
        db.TheaterDotLxFiles(2) = New TheaterDotLxFileReader().LoadTheaterDotLxFile(2, terrainDir, "")
        ' A level 2 post spacing is four L0 spacings, so the point at 32 and 33 such spacings lies
        ' exactly on a post, and the height must match the builder's elevation at precision 0.
        Dim l2Post As Single = StandInInstall.FeetBetweenL0Posts * 4
        Assert.Equal(StandInInstall.Elevation(32 * l2Post, 33 * l2Post), New TerrainHeightCalculator().CalculateTerrainHeight(32 * l2Post, 33 * l2Post, db), 0)
    End Sub

    <Fact>
    Public Sub CampaignArchiveEntries_ReadBack()
        ' The TE file is an archive. Its first Int32 is the offset of a directory: an Int32 count,
        ' then for each entry a one-byte name length, the ASCII name, an Int32 data offset and an
        ' Int32 data length.
        Dim bytes = File.ReadAllBytes(InData(StandInInstall.CampaignDir & "/" & standIn.TeFileName))
        Dim entries As New Dictionary(Of String, Byte())
        Dim p = BitConverter.ToInt32(bytes, 0)
        Dim count = BitConverter.ToInt32(bytes, p) : p += 4
        For i = 0 To count - 1
            Dim nameLen = bytes(p) : p += 1
            Dim name = System.Text.Encoding.ASCII.GetString(bytes, p, nameLen) : p += nameLen
            Dim offset = BitConverter.ToInt32(bytes, p) : p += 4
            Dim length = BitConverter.ToInt32(bytes, p) : p += 4
            ' Entries are keyed by extension only, so a later entry with the same extension
            ' replaces the earlier one.
            entries(Path.GetExtension(name)) = bytes.Skip(offset).Take(length).ToArray()
        Next
        ' The version entry is decimal ASCII text, and every campaign reader below takes it.
        Dim v = CInt(System.Text.Encoding.ASCII.GetString(entries(".ver")))
        Dim classes = New ClassTable().ReadClassTable(InData(standIn.TableFile("ct")))

        Dim cmpBlock = entries(".cmp")
        ' The campaign block holds its uncompressed size at bytes 4 to 7 and the LZSS data from
        ' byte 8 on; its first four bytes are not read here.
        Dim cmp As New CmpFile(Lzss.Codec.Decompress(cmpBlock.Skip(8).ToArray(), BitConverter.ToInt32(cmpBlock, 4)), v)
        Dim objs = New ObjFile(entries(".obj"), v, 0).objectives
        ' The unit reader gets the class table, and the asserts below expect Package, Flight and
        ' Battalion objects at indices 1, 2 and 4.
        Dim units = New UniFile(entries(".uni"), v, classes).units
        Dim tea As New TeaFile(entries(".tea"), v)

        Assert.Equal(StandInInstall.Version, v)
        Assert.Equal(standIn.Campaign.BullseyeX, cmp.campaign.BullseyeX)
        Assert.Equal(StandInInstall.TheaterName, cmp.campaign.TheaterName)
        Assert.Equal(standIn.Objectives.Length, objs.Length)
        Assert.Equal(standIn.Objectives(2).x, objs(2).x)
        Assert.IsType(Of Package)(units(1))
        ' DirectCast throws if unit 2 is not a Flight, which fails the test before the waypoint
        ' check.
        Dim flight = DirectCast(units(2), Flight)
        Assert.Equal(standIn.Units(2).waypoints(2).TargetID.num_, flight.waypoints(2).TargetID.num_)
        Assert.Equal(CByte(1), flight.callsign_num)
        Assert.IsType(Of Battalion)(units(4))
        Assert.Equal("Red", tea.teams(2).name)
        Assert.Equal(CShort(4), tea.teams(1).stance(2))
        Assert.Equal(CShort(90), New PolFile(entries(".pol"), v).political(0).priority(2))
        Assert.Equal(standIn.CallsignEntries.Length, New PilFile(entries(".plt"), v).callsigns.Length)
        Assert.Equal(CByte(50), New ObdFile(entries(".obd"), v).deltas(0).fStatus(0))
        Assert.Single(New PstFile(entries(".pst"), v).persistantObjects)
        Assert.Single(New EvtFile(entries(".evt"), v).campEvents)
    End Sub

    <Fact>
    Public Sub ProgramDatabaseFiles_ReadBack()
        ' The program database files are read from the Database folder at the installation root,
        ' not from under data.
        Dim db = Path.Combine(dir, "Database")
        Assert.Equal(StandInInstall.TheaterName, New String(New Database.Theater().ReadTheater(Path.Combine(db, "Theater.dat"))(0).name).TrimEnd(Chr(0)))
        Dim airports = New Database.Airport().ReadAirport(Path.Combine(db, "Airport.dat"))
        Assert.Equal(2, airports.Length)
        Assert.Equal(standIn.Objectives(1).campId, airports(1).campId)
        Assert.Equal(2, New Database.Country().ReadCountry(Path.Combine(db, "Country.dat")).Length)
        Assert.Equal("Strike box", New String(New Database.Area().ReadArea(Path.Combine(db, "Area.dat"))(0).name).TrimEnd(Chr(0)))
        Assert.Equal(standIn.FeatureClasses.Length, New Database.FeatureInfo().ReadFeature(Path.Combine(db, "FedInfo.dat")).Length)
    End Sub
End Class
