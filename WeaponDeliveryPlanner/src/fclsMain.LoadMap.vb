' Loads the selected theater's normal and white base maps into the form-level bitmaps bitThrMap
' and bitThrMapWhite, then rebuilds the list of airports the map shows, and renders the map by
' painting overlays onto a copy of one of those bitmaps. LoadMap must run before Draw, because
' Draw reads the size of the chosen base bitmap and clones it. Draw derives picMapW, picMapH and
' FeetPerPixel from that base before any overlay routine runs. Each overlay routine receives the
' working bitmap and returns the one used next. ResizeImage doubles 2048-pixel maps when large
' maps are enabled.
Imports DorveTo
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Database
Imports System.IO

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

    'Theather Variables

    Public Sub LoadMap()

        Dim blnEn As Boolean = True
        Dim MapNameU As String = ""
        Dim MapNameW As String = ""

        'Load Theater 
        Dim theater As String = tscTheater.SelectedItem
        theater = theater.Replace(" ", "")
        theater = StrConv(theater, VbStrConv.ProperCase, 0)

        ' Both Balkans entries share one pair of Balkans images, and both Korea entries share one
        ' pair of Korea images. Any other selection builds the file names from the theater row's
        ' Map field after L.FixName and after removing spaces, so a fixed name "Some Land" gives
        ' SomeLandMap.png and SomeLandWhite.png.
        If tscTheater.SelectedItem = "Balkans2005" Then
            MapName = ProgramPath & "\Map\" & "BalkansMap.png"
            MapNameW = ProgramPath & "\Map\" & "BalkansWhite.png"
        ElseIf tscTheater.SelectedItem = "Balkans2010" Then
            MapName = ProgramPath & "\Map\" & "BalkansMap.png"
            MapNameW = ProgramPath & "\Map\" & "BalkansWhite.png"
        ElseIf tscTheater.SelectedItem = "Korea2005" Then
            MapName = ProgramPath & "\Map\" & "KoreaMap.png"
            MapNameW = ProgramPath & "\Map\" & "KoreaWhite.png"
        ElseIf tscTheater.SelectedItem = "Korea2010" Then
            MapName = ProgramPath & "\Map\" & "KoreaMap.png"
            MapNameW = ProgramPath & "\Map\" & "KoreaWhite.png"
        Else
            Dim mapFileName As String = L.FixName(TheaterTable(intTheaterRow).Map)
            mapFileName = mapFileName.Replace(" ", "")

            MapName = ProgramPath & "\Map\" & mapFileName & "Map.png"
            MapNameW = ProgramPath & "\Map\" & mapFileName & "White.png"
        End If

        ' Missing files are redirected to Empty.png at this point, so the message below appears
        ' only when Empty.png is also absent.
        If Not File.Exists(MapName) Then MapName = ProgramPath & "\Map\Empty.png"
        If Not File.Exists(MapNameW) Then MapNameW = ProgramPath & "\Map\Empty.png"

        'Load the map or empty if there is no map
        If blnEn Then
            If Not File.Exists(MapName) Then
                MessageBox.Show("No Map found for this theather..." & vbNewLine & MapName)
                MapNameU = ProgramPath & "\Map\" & "Empty.png"
                If Not File.Exists(MapNameU) Then
                    Dim bitMap = New Bitmap(picMapW, picMapH, PixelFormat.Format32bppRgb)
                    Dim g As Graphics = Graphics.FromImage(bitMap)
                    g.FillRectangle(New SolidBrush(Color.Black), New Rectangle(0, 0, picMapW, picMapH))
                    bitMap.Save(MapNameU)
                    bitMap.Dispose()
                End If
            Else
                MapNameU = MapName
            End If
        Else
            MapNameU = ProgramPath & "\Map\" & "Empty.png"
            If Not File.Exists(MapNameU) Then
                Dim bitMap = New Bitmap(picMapW, picMapH, PixelFormat.Format32bppRgb)
                Dim g As Graphics = Graphics.FromImage(bitMap)
                g.FillRectangle(New SolidBrush(Color.White), New Rectangle(0, 0, picMapW, picMapH))
                bitMap.Save(MapNameU)
                bitMap.Dispose()
            End If
        End If

        ' Building the bitmap from an in-memory copy of the file bytes keeps GDI+ from holding the
        ' file open for the lifetime of the bitmap.
        bitThrMap = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(MapNameU)))
        ' Only an image exactly 2048 wide is enlarged, and only when chbPreventEnlarge is
        ' unchecked. With the aspect ratio preserved, 2048x2048 becomes 4096x4096. Other widths
        ' stay as loaded.
        If blnLargeMap AndAlso bitThrMap.Width = 2048 Then
            Dim NewSize As System.Drawing.Size
            NewSize.Width = 4096
            NewSize.Height = 4096

            If Not chbPreventEnlarge.Checked Then
                bitThrMap = ResizeImage(bitThrMap, NewSize)
            End If
        End If

        If blnEn Then
            If Not File.Exists(MapNameW) Then
                MessageBox.Show("No Map found for this theather..." & vbNewLine & MapNameW)
                MapNameU = ProgramPath & "\Map\" & "Empty.png"
                If Not File.Exists(MapNameU) Then
                    Dim bitMap = New Bitmap(picMapW, picMapH, PixelFormat.Format32bppRgb)
                    Dim g As Graphics = Graphics.FromImage(bitMap)
                    g.FillRectangle(New SolidBrush(Color.Black), New Rectangle(0, 0, picMapW, picMapH))
                    bitMap.Save(MapNameU)
                    bitMap.Dispose()
                End If
            Else
                MapNameU = MapNameW
            End If
        Else
            MapNameU = ProgramPath & "\Map\" & "Empty.png"
            If Not File.Exists(MapNameU) Then
                Dim bitMap = New Bitmap(picMapW, picMapH, PixelFormat.Format32bppRgb)
                Dim g As Graphics = Graphics.FromImage(bitMap)
                g.FillRectangle(New SolidBrush(Color.White), New Rectangle(0, 0, picMapW, picMapH))
                bitMap.Save(MapNameU)
                bitMap.Dispose()
            End If
        End If

        bitThrMapWhite = New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(MapNameU)))
        ' The white map follows the same enlarge rule, so both bases reach 4096 under the same
        ' conditions when they start at the same width.
        If blnLargeMap Then
            If bitThrMapWhite.Width = 2048 Then
                Dim NewSize As System.Drawing.Size
                NewSize.Width = 4096
                NewSize.Height = 4096

                If Not chbPreventEnlarge.Checked Then
                    bitThrMapWhite = ResizeImage(bitThrMapWhite, NewSize)
                End If
            End If
        End If

        ' The airport list is rebuilt on every map load, so it always follows the current
        ' intTheaterBase.
        FillABCoords()

    End Sub

    ''' <summary>
    ''' Fills tblABCoords, the airbases (objType 1) and airstrips (objType 2) the map draws, from
    ''' the theater's rows of the airport database: position in feet (x north, y east), name,
    ''' ICAO/IATA, TACAN ("75X", empty when the airport has none or a Y band, as the DTC shows it)
    ''' and UHF/VHF in MHz ("0.000" when absent); AptInTheater holds their count.
    ''' </summary>
    Private Sub FillABCoords()
        ' Starting from an empty array lets each matching airport be appended at index Length.
        ReDim tblABCoords(-1)
        If IsNothing(AirportTable) Then Exit Sub

        For i As Integer = 0 To numAirports - 1
            ' The airport belongs to the theater when its country's theater has the current base,
            ' the test the data card makes.
            Dim CountryRow As Integer = GetCountryRow(AirportTable(i).countryId)
            Dim TheaterRow As Integer = GetTheaterRow(CountryTable(CountryRow).theaterID)
            If TheaterTable(TheaterRow).base <> intTheaterBase Then Continue For

            ' ReDim Preserve to n raises the upper bound to n, so the new slot is element n and
            ' the earlier entries are kept. The array grows by one per match.
            Dim n As Integer = tblABCoords.Length
            ReDim Preserve tblABCoords(n)
            With tblABCoords(n)
                .ID = AirportTable(i).id
                .objType = AirportTable(i).objType
                .FalconX = AirportTable(i).x
                .FalconY = AirportTable(i).y
                .Name = L.FixName(New String(AirportTable(i).name))
                .ICAO = L.FixName(New String(AirportTable(i).Icao))
                .IATA = L.FixName(New String(AirportTable(i).Iata))
                ' The stored value is divided by 1000 and shown with three decimals, so 251000
                ' becomes "251.000" and 0 becomes "0.000".
                .UHF = Format(AirportTable(i).uhf / 1000, "0.000")
                .VHF = Format(AirportTable(i).vhf / 1000, "0.000")
                If AirportTable(i).tcnRange <= 0 OrElse L.FixName(New String(AirportTable(i).tcnBand)) = "Y" Then
                    .TCN = ""
                Else
                    .TCN = AirportTable(i).tcnChnl & L.FixName(New String(AirportTable(i).tcnBand))
                End If
            End With
        Next i
        AptInTheater = tblABCoords.Length
    End Sub

    ''' <summary>
    ''' With preserveAspectRatio, the smaller of the two scale ratios is used so the result fits
    ''' inside size. For example, 2048x1024 toward 4096x4096 gives ratios 2 and 4, so 2 is used and
    ''' the result is 4096x2048. Without it, the image is stretched to size exactly. The input is
    ''' left untouched and a new bitmap is returned.
    ''' </summary>
    Private Function ResizeImage(image As Image, size As Size, Optional preserveAspectRatio As Boolean = True) As Image
        Dim newWidth As Integer
        Dim newHeight As Integer

        If preserveAspectRatio Then
            Dim originalWidth = image.Width
            Dim originalHeight = image.Height
            Dim percentWidth = CSng(size.Width) / CSng(originalWidth)
            Dim percentHeight = CSng(size.Height) / CSng(originalHeight)
            Dim percent = If(percentHeight < percentWidth, percentHeight, percentWidth)
            newWidth = CInt(originalWidth * percent)
            newHeight = CInt(originalHeight * percent)
        Else
            newWidth = size.Width
            newHeight = size.Height
        End If

        ' A Bitmap created from width and height alone uses the 32bppArgb format.
        Dim newImage As Image = New Bitmap(newWidth, newHeight)

        Using graphicsHandle = Graphics.FromImage(newImage)
            graphicsHandle.InterpolationMode = InterpolationMode.HighQualityBicubic
            graphicsHandle.DrawImage(image, 0, 0, newWidth, newHeight)
        End Using

        Return newImage
    End Function

    ''' <summary>
    ''' Drawing is skipped until the form is loaded and theaters exist, and while a flight is being
    ''' selected. Unless DrawAnyway is set, it also happens only when strSelectionFlag is "MAP".
    ''' </summary>
    Public Sub Draw(DrawAnyway As Boolean)

        If Not blnLoaded Then Exit Sub
        If Not blnTheaters Then Exit Sub
        If blnSelectingFlight Then Exit Sub

        If strSelectionFlag <> "MAP" AndAlso Not DrawAnyway Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim theMap As Bitmap
        Dim rect As Rectangle
        Dim format As PixelFormat
        Dim bitTest As Bitmap

        Dim xyLocation As New clsCoordinates

        ' The dimensions come from whichever base is displayed, so switching chbWhiteMap can
        ' change picMapW and picMapH when the two images differ in size.
        If chbWhiteMap.Checked Then
            picMapH = bitThrMapWhite.Height
            picMapW = bitThrMapWhite.Width
        Else
            picMapH = bitThrMap.Height
            picMapW = bitThrMap.Width
        End If

        ' Large theaters force CampH to twice the default height used below.
        If blnLargeThr Then
            CampH = 6717399
        End If

        ' As a worked example, on a 4096-pixel-high map the default gives 3358699.5 / 4096 ≈ 820
        ' feet per pixel, and the large-theater value gives ≈ 1640.
        If CampH = 0 Then
            FeetPerPixel = 3358699.5 / picMapH
        Else
            FeetPerPixel = CampH / picMapH
        End If

        rect = New Rectangle(0, 0, picMapW, picMapH)
        format = PixelFormat.Format32bppRgb

        'New Bitmap By clone old bitmap
        If chbWhiteMap.Checked Then theMap = bitThrMapWhite.Clone(rect, format) Else theMap = bitThrMap.Clone(rect, format)

        ' A further same-size Bitmap is made from the clone, and this one receives all the overlay
        ' drawing.
        bitTest = New Bitmap(theMap, picMapW, picMapH)

        'Draw all the elements
        Dim g As Graphics = Graphics.FromImage(bitTest)
        g.InterpolationMode = InterpolationMode.HighQualityBicubic

        ' The legend label colors are reassigned on every draw.
        lblColorSearch.BackColor = Color.Purple
        lblColorThread.BackColor = Color.Yellow
        lblColorDtc.BackColor = Color.Red
        lblColorNoRad.BackColor = Color.Green
        lblColorOwnSide.BackColor = Color.Blue
        lblColorJstar.BackColor = Color.Magenta

        ' Order matters, because later layers paint over earlier ones. The grid is drawn first and
        ' navigation offsets last. Recon runs after the line layer and before the PPT and
        ' steerpoint layers.
        If blnGrid Then bitTest = DrawMapGrid(bitTest)
        If chbBullsEye.Checked Then bitTest = DrawMapBullseye(bitTest)
        If chbApt.Checked Then bitTest = DrawMapAirports(bitTest)
        If chbAirstrips.Checked Then bitTest = DrawMapAirstrips(bitTest)
        If chbShowVortac.Checked Then bitTest = DrawMapVortac(bitTest)
        If chbTankers.Checked Then bitTest = DrawMapTankerTracks(bitTest)
        If blnJstarActive Then bitTest = DrawMapJstarTracks(bitTest)
        If chbLine.Checked Then bitTest = DrawMapLine(bitTest)

        Recon()

        If chbPPT.Checked Then bitTest = DrawMapPpt(bitTest)
        ' The package steerpoint layer is drawn when any of the five element boxes is checked.
        If chbElm1.Checked Or chbElm2.Checked Or chbElm3.Checked Or chbElm4.Checked Or chbElm5.Checked Then bitTest = DrawMapStptPackage(bitTest)
        If blnSTPT Then
            bitTest = DrawMapStpt(bitTest)
            If chbTrkDist.Checked Then bitTest = DrawMapTrkDist(bitTest)
        End If
        If chbNavOffsets.Checked Then bitTest = DrawMapNavOffsets(bitTest)

        ' ZoomLimit is the container width over the bitmap width. A 1024-wide container with a
        ' 4096 map gives 0.25, while MapZoom itself is kept at 1 or more.
        ZoomLimit = cntMap.Width / bitTest.Width

        If MapZoom < 1 Then MapZoom = 1

        cntMap.Image = bitTest
        cntMap.ZoomFactor = MapZoom
        cntMap.Origin = MapPoint

        theMap.Dispose()
        bitTest.Dispose()

        GC.Collect()

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
