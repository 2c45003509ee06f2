Imports System.IO
Imports Xunit

''' <summary>
''' The object database readers the planner calls at start: each reads its file in the
''' documented layout (Int16 count, fixed records), and gives Nothing for a missing file.
''' </summary>
Public Class TableReaderTests
    Implements IDisposable

    ''' <summary>
    ''' A unique folder for each test instance keeps repeated or parallel runs apart; Dispose
    ''' deletes it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "DorveToTests_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' Writes the parts back to back, in argument order, as one file and returns its path.
    ''' </summary>
    Private Function WriteFile(name As String, ParamArray parts As Byte()()) As String
        Dim p = Path.Combine(dir, name)
        File.WriteAllBytes(p, parts.SelectMany(Function(b) b).ToArray())
        Return p
    End Function

    ''' <summary>
    ''' BitConverter uses the machine's byte order, which is little-endian on the usual x86 and x64
    ''' platforms.
    ''' </summary>
    Private Shared Function I16(v As Short) As Byte()
        Return BitConverter.GetBytes(v)
    End Function

    ''' <summary>
    ''' Pads the string to width with NUL characters; a longer string is not cut and would shift
    ''' every later field.
    ''' </summary>
    Private Shared Function Txt(s As String, width As Integer) As Byte()
        Return System.Text.Encoding.Default.GetBytes(s.PadRight(width, Chr(0)))
    End Function

    ''' <summary>An objective class leads to its features and the class table entries they name.</summary>
    <Fact>
    Public Sub ObjectiveClassFeaturesAndClassTable_ReadTheirLayouts()
        ' An Int16 count of 2, then for each record six class info bytes and an Int16 dataType.
        ' The third info byte, 11 in record 1, is read as the Type field.
        Dim ct = WriteFile("table.ct", I16(2), {4, 4, 1, 0, 0, 0}, I16(0), {3, 2, 11, 0, 0, 0}, I16(1))
        ' One record: an Int16, the 20-byte name, two Int16s and the icon index. FirstFeature must
        ' read 0, since the test reaches feature 1 through it.
        Dim ocd = WriteFile("table.ocd", I16(1), I16(0), Txt("Airbase", 20), I16(2), I16(0), I16(10005))
        ' Two 21-byte records: an Int16, an Int16 for flags, three Single offsets, a value byte
        ' and an Int16 facing. Both records hold 101 in their first field.
        Dim fed = WriteFile("table.fed", I16(2),
                            I16(101), I16(2), BitConverter.GetBytes(100.0F), BitConverter.GetBytes(-50.0F), BitConverter.GetBytes(0.0F), {1}, I16(90),
                            I16(101), I16(0), BitConverter.GetBytes(300.0F), BitConverter.GetBytes(-50.0F), BitConverter.GetBytes(0.0F), {2}, I16(270))

        Dim classes = New ClassTable().ReadClassTable(ct)
        Dim objs = New ObjectTable().ReadObjectTable(ocd)
        Dim feats = New FeatureEntryDataTable().ReadFeatureEntryDataTable(fed)

        Assert.Equal(CByte(11), classes(1).vuClassData.classInfo_(VU_CLASS.classInfoFields.Type))
        Assert.Equal(CShort(1), classes(1).dataType)
        Assert.Equal("Airbase", New String(objs(0).Name).TrimEnd(Chr(0)))
        Assert.Equal(CShort(10005), objs(0).IconIndex)
        ' FirstFeature is 0, so this is record 1: offset x 300, facing 270, value 2.
        Dim second = feats(objs(0).FirstFeature + 1)
        Assert.Equal(300.0F, second.Offset.x)
        Assert.Equal(CShort(270), second.Facing)
        Assert.Equal(CByte(2), second.Value)
        Assert.Equal(CShort(2), feats(0).Flags)
    End Sub

    <Fact>
    Public Sub UnitTable_ReadsItsLayout()
        ' Sixteen Int16 vehicle types: 40 and 41, then fourteen zeros.
        Dim vehicles = Enumerable.Range(0, 16).SelectMany(Function(v) I16(CShort(If(v < 2, 40 + v, 0)))).ToArray()
        ' After the vehicles come eight detection bytes (index 5 is 20), a signed Int16 fuel of
        ' -50, then two bytes; RadarVehicle is the last of them.
        Dim ucd = WriteFile("table.ucd", I16(1), I16(0), Txt("SAM Battalion", 20), vehicles, {0, 0, 0, 0, 0, 20, 0, 0}, I16(-50), {3}, {1})

        Dim units = New UnitTable().ReadUnitTable(ucd)

        Assert.Equal("SAM Battalion", New String(units(0).Name).TrimEnd(Chr(0)))
        Assert.Equal(16, units(0).VehicleType.Length)
        Assert.Equal(CShort(41), units(0).VehicleType(1))
        Assert.Equal(CByte(20), units(0).Detection(5))
        Assert.Equal(CShort(-50), units(0).Fuel)
        Assert.Equal(CByte(1), units(0).RadarVehicle)
    End Sub

    <Fact>
    Public Sub PointHeaderAndAircraftDefinition_ReadTheirLayouts()
        ' The count, an Int16, bytes 1 and 4, then the Int16 values 0 and -1. The header's count
        ' is the second byte and nextHeader is the last Int16.
        Dim phd = WriteFile("table.phd", I16(1), I16(0), {1}, {4}, I16(0), I16(-1))
        ' An Int16 count, then three Int32 values; signatureIdx is the third one, 7.
        Dim acd = WriteFile("table.acd", I16(1), BitConverter.GetBytes(2), BitConverter.GetBytes(5), BitConverter.GetBytes(7))

        Dim headers = New PtHeaderDataTable().ReadPtHeaderTable(phd)
        Dim acdefs = New AcDefTable().ReadFalconACD(acd)

        Assert.Equal(CByte(4), headers(0).count)
        Assert.Equal(CShort(-1), headers(0).nextHeader)
        Assert.Equal(7, acdefs(0).signatureIdx)
    End Sub

    ''' <summary>
    ''' Each reader returns Nothing for a missing path instead of throwing; this path names no file
    ''' in the freshly created folder.
    ''' </summary>
    <Fact>
    Public Sub MissingFiles_GiveNothing()
        Dim missing = Path.Combine(dir, "none")
        Assert.Null(New ClassTable().ReadClassTable(missing))
        Assert.Null(New FeatureEntryDataTable().ReadFeatureEntryDataTable(missing))
        Assert.Null(New ObjectTable().ReadObjectTable(missing))
        Assert.Null(New UnitTable().ReadUnitTable(missing))
        Assert.Null(New AcDefTable().ReadFalconACD(missing))
        Assert.Null(New PtHeaderDataTable().ReadPtHeaderTable(missing))
    End Sub
End Class
