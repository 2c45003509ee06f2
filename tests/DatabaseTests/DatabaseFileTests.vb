Imports Database

''' <summary>
''' Each of 002's files is written by the project's own Write* method and read back by its Read* method;
''' a missing file gives Nothing (or -1 for the theater version).
''' </summary>
Public Class DatabaseFileTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "dbtests_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    Private Shared Function Chars(ByVal text As String, ByVal length As Integer) As Char()
        Return text.PadRight(length, ChrW(0)).ToCharArray()
    End Function

    Private Shared Function Text(ByVal value() As Char) As String
        Return New String(value).TrimEnd(ChrW(0))
    End Function

    <Fact>
    Public Sub TheaterRoundTrips()
        ' The Single values here, such as 38.5, 127.25 and 132.0, are exact in binary, so the
        ' Assert.Equal checks below can compare them exactly after the round trip.
        Dim t As New DatabaseStructs.Theater With {.id = 3, .base = 2, .name = Chars("Korea", 20), .NameIdx = Chars("KOR", 20),
            .Map = Chars("Korea", 20), .location = Chars("North East Asia", 60), .defLat = 38.5F, .defLong = 127.25F,
            .height = 1024.0, .ThrSize = 1024, .width = 1024.0, .north = 43.0F, .south = 33.0F, .west = 123.0F, .east = 132.0F}
        Dim file = Path.Combine(dir, "Theater.dat")
        Dim io As New Theater()
        ' The 7 passed here is the value ReadTheaterVer must report below; the following 1 is not
        ' checked by this test.
        io.WriteTheater({t}, 7, 1, file)

        ' The version is read by a separate call from the records, so a file must give back both
        ' its version and its records.
        Assert.Equal(7S, io.ReadTheaterVer(file))
        Dim back = io.ReadTheater(file)
        ' One record was written, so anything other than exactly one record read back fails here.
        Assert.Single(back)
        Assert.Equal("Korea", Text(back(0).name))
        Assert.Equal("North East Asia", Text(back(0).location))
        Assert.Equal(1024S, back(0).ThrSize)
        Assert.Equal(127.25F, back(0).defLong)
        Assert.Equal(132.0F, back(0).east)
    End Sub

    <Fact>
    Public Sub CountryRoundTrips()
        Dim file = Path.Combine(dir, "Country.dat")
        Dim io As New Country()
        ' Two records are written, with 2 passed alongside them; reading back back(1) as "North
        ' Korea" shows the records keep their order.
        io.WriteCountry({New DatabaseStructs.Country With {.id = 1, .name = Chars("South Korea", 20), .theaterId = 3},
                         New DatabaseStructs.Country With {.id = 2, .name = Chars("North Korea", 20), .theaterId = 3}}, 2, file)

        Dim back = io.ReadCountry(file)
        Assert.Equal(2, back.Length)
        Assert.Equal("North Korea", Text(back(1).name))
        Assert.Equal(3S, back(1).theaterId)
    End Sub

    <Fact>
    Public Sub CountryNameWithAnAccentWritesBackUnchanged()
        ' Two files are needed so that the file written from the read-back records can be compared
        ' byte for byte with the first one.
        Dim file = Path.Combine(dir, "Country.dat"), again = Path.Combine(dir, "Country2.dat")
        Dim io As New Country()
        ' "ç" is outside ASCII, so this only passes if the write and read paths map the character
        ' to the same bytes in both directions.
        io.WriteCountry({New DatabaseStructs.Country With {.id = 1, .name = Chars("Curaçao", 20), .theaterId = 3}}, 1, file)

        Dim back = io.ReadCountry(file)
        Assert.Equal("Curaçao", Text(back(0).name))
        io.WriteCountry(back, 1, again)
        ' The names came from ReadCountry rather than from Chars, so the files are identical only
        ' if reading leaves the NUL padding and the accented byte exactly as written.
        Assert.Equal(System.IO.File.ReadAllBytes(file), System.IO.File.ReadAllBytes(again))
    End Sub

    <Fact>
    Public Sub AirportRoundTripsWithItsRunways()
        ' runways(3) declares four elements, indices 0 to 3.
        Dim runways(3) As DatabaseStructs.Runway
        For i = 0 To 3
            ' For i = 2 this gives nr "3L" padded to 3 chars, thressholdX 200 and coarse 90 * 2 =
            ' 180, the values checked on back.runway(2) below.
            runways(i) = New DatabaseStructs.Runway With {.nr = Chars(CStr(i + 1) & "L", 3), .thressholdX = 100.0F * i,
                .thressholdY = 50.0F, .centerX = 10.0F, .centerY = 20.0F, .ilsFreq = 10930, .coarse = 90S * i, .toda = 9000, .lda = 8500, .width = 150}
        Next
        Dim a As New DatabaseStructs.Airport With {.id = 5, .countryId = 1, .name = Chars("Kunsan", 30), .campId = 42,
            .objType = 1, .type = 2, .x = 1234.5F, .y = 6789.5F, .z = 12, .uhf = 292300, .vhf = 126200, .tcnChnl = 75,
            .tcnBand = Chars("X", 10), .tcnCallsign = 1, .tcnRange = 150, .tcnType = 1, .layout = Chars("Kunsan", 255),
            .runway = runways, .TL = 3, .Icao = Chars("RKJK", 4), .Iata = Chars("KUV", 3)}
        Dim file = Path.Combine(dir, "Airport.dat")
        Dim io As New Airport()
        io.WriteAirport({a}, 1, file)

        ' ReadAirport returns an array; (0) takes the single airport written above.
        Dim back = io.ReadAirport(file)(0)
        Assert.Equal("Kunsan", Text(back.name))
        Assert.Equal(42S, back.campId)
        Assert.Equal(292300, back.uhf)
        ' tcnBand is compared by its first character only, so the NUL padding after "X" is not
        ' involved.
        Assert.Equal("X"c, back.tcnBand(0))
        Assert.Equal("Kunsan", Text(back.layout))
        Assert.Equal("3L", Text(back.runway(2).nr))
        Assert.Equal(180S, back.runway(2).coarse)
        Assert.Equal("RKJK", Text(back.Icao))
        Assert.Equal("KUV", Text(back.Iata))
    End Sub

    <Fact>
    Public Sub AreaRoundTrips()
        ' Only some point coordinates are set; the others stay at 0 and are not checked.
        Dim area As New DatabaseStructs.Area With {.id = 1, .TheaterId = 3, .name = Chars("Kill box", 20),
            .Point1_X = 1.0F, .Point2_Y = 2.0F, .Point3_Z = 3.0F, .Point4_X = 4.0F, .Point5_Z = 5.5F}
        Dim file = Path.Combine(dir, "Area.dat")
        Dim io As New Area()
        io.WriteArea({area}, 1, file)

        Dim back = io.ReadArea(file)(0)
        Assert.Equal("Kill box", Text(back.name))
        Assert.Equal(2.0F, back.Point2_Y)
        ' 5.5 is exact in Single, so it survives the round trip unchanged.
        Assert.Equal(5.5F, back.Point5_Z)
    End Sub

    <Fact>
    Public Sub FeatureInfoRoundTrips()
        ' "Lenght" is the field's name as declared, and the test uses it as it stands.
        Dim fed As New DatabaseStructs.FedInfo With {.Ignore = 1, .Name = Chars("Runway", 30), .Shape = 2, .Size = 4,
            .Lenght = 9000.0F, .Width = 150.0F, .Color = Chars("Gray", 11)}
        Dim file = Path.Combine(dir, "FedInfo.dat")
        Dim io As New FeatureInfo()
        io.WriteFeatureInfo({fed}, 1, file)

        ' The reader is ReadFeature, while the writer is WriteFeatureInfo.
        Dim back = io.ReadFeature(file)(0)
        Assert.Equal("Runway", Text(back.Name))
        Assert.Equal(CByte(2), back.Shape)
        Assert.Equal(9000.0F, back.Lenght)
        Assert.Equal("Gray", Text(back.Color))
    End Sub

    <Fact>
    Public Sub MissingFilesReadAsNothing()
        ' This name is never written to the fresh directory, so every reader below meets a missing
        ' file.
        Dim file = Path.Combine(dir, "absent.dat")
        ' The version reader is the only one here that reports a missing file as -1S; the record
        ' readers all give Nothing.
        Assert.Equal(-1S, New Theater().ReadTheaterVer(file))
        Assert.Null(New Theater().ReadTheater(file))
        Assert.Null(New Country().ReadCountry(file))
        Assert.Null(New Airport().ReadAirport(file))
        Assert.Null(New Area().ReadArea(file))
        Assert.Null(New FeatureInfo().ReadFeature(file))
    End Sub
End Class
