' Paints map overlays onto bitmaps and keeps the map option flags in step with the form's
' checkboxes and buttons. DrawMapTankerTracks and DrawMapJstarTracks each take a bitmap, draw on
' it and hand the same bitmap back. DrawRuler and DrawSelTcn put their finished bitmap into cntMap
' along with MapZoom and MapPoint. All drawing maps campaign feet to pixels as X / FeetPerPixel
' and (CampH - Y) / FeetPerPixel, because campaign Y grows upward while bitmap Y grows downward.
' DrawRuler is one place that sets FeetPerPixel. Most option handlers set a bln flag, copy
' cntMap.Origin into MapPoint and call Draw(False), so the map is rebuilt at its current pan
' position.
Option Strict Off
Option Explicit On
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class fclsMain
    Inherits Form

#Region "Draw Map"
    ''' <summary>
    ''' Draws a labelled dash-dot quadrilateral on the given bitmap for each tanker track. Only the
    ''' first TankerNR entries of tblTankerTrack are visited, and entries that are off station are
    ''' skipped. Nothing is drawn when FlightNR is 0.
    ''' </summary>
    Private Function DrawMapTankerTracks(ByVal Map As Bitmap) As Bitmap
        Dim g As Graphics = Graphics.FromImage(Map)
        Dim p As Pen
        Dim X1 As Integer
        Dim X2 As Integer
        Dim X3 As Integer
        Dim X4 As Integer
        Dim Y1 As Integer
        Dim Y2 As Integer
        Dim Y3 As Integer
        Dim Y4 As Integer
        Dim NumberFont As Font
        Dim NumberFontBold As Font
        Dim sb1 As SolidBrush
        Dim sb2 As SolidBrush
        Dim TrkColor As Color
        Dim TrkFill As Color
        Dim Alpha As Integer
        Dim Call2 As String
        Dim TrkTime1 As String
        Dim TrkTime2 As String
        Dim i As Integer
        Dim t1 As Integer
        Dim t2 As Integer

        ' The trbFill slider sets only the fill's alpha, so outlines and labels stay opaque. The
        ' defaults on the next two lines are always replaced by one of the If branches below.
        Alpha = Me.trbFill.Value
        TrkColor = Color.DarkGreen
        TrkFill = Color.FromArgb(Alpha, 0, 100, 0)
        If chbWhiteMap.Checked = True Then
            TrkColor = Color.Blue
            TrkFill = Color.FromArgb(Alpha, 0, 0, 255)
        Else
            TrkColor = Color.DarkGreen
            TrkFill = Color.FromArgb(Alpha, 0, 100, 0)
        End If
        sb1 = New SolidBrush(TrkColor)
        sb2 = New SolidBrush(TrkFill)
        p = New Pen(TrkColor, CSng(2))
        ' There are three zoom tiers: below 2, below 3, and 3 or more. A large map doubles the
        ' font size (28/24/20 against 14/12/10) and uses pen widths 6/3/2 against 3/2/1. FontSize
        ' is not declared in this function, so this writes the form-level value.
        If blnLargeMap = True Then
            If MapZoom < 2 Then
                FontSize = 28
                p.Width = 6
            ElseIf MapZoom < 3 Then
                FontSize = 24
                p.Width = 3
            Else
                FontSize = 20
                p.Width = 2
            End If
        Else
            If MapZoom < 2 Then
                FontSize = 14
                p.Width = 3
            ElseIf MapZoom < 3 Then
                FontSize = 12
                p.Width = 2
            Else
                FontSize = 10
                p.Width = 1
            End If
        End If
        p.DashStyle = DashStyle.DashDot
        NumberFont = New Font(FF, FontSize, FontStyle.Regular)
        NumberFontBold = New Font(FF, FontSize, FontStyle.Bold)
        If FlightNR <> 0 Then

            ' Reads the selected flight's first-waypoint departure time and its arrival time at
            ' SelFlightArrStpt. Any exception, such as an index out of range, is swallowed so the
            ' tracks still draw. The loop below reuses t1 for each tanker's number.
            Try
                t1 = CType(FlightTable(SelFlightNr), DorveTo.Unit).waypoints(0).Depart
                t2 = CType(FlightTable(SelFlightNr), DorveTo.Unit).waypoints(SelFlightArrStpt).Arrive
            Catch ex As Exception
            End Try

            For i = 0 To TankerNR - 1
                ' An off-station tanker jumps to NextStep, so it gets neither a polygon nor a
                ' label.
                If tblTankerTrack(i).OnStation = False Then
                    GoTo NextStep
                End If
                ' Example: with CampH = 3,000,000 ft and FeetPerPixel = 1000, a corner at
                ' FalconX_1 = 400,000 and FalconY_1 = 1,000,000 lands at pixel (400, 2000).
                X1 = CInt(Convert.ToDouble(tblTankerTrack(i).FalconX_1) / Me.FeetPerPixel)
                Y1 = CInt((CampH - Convert.ToDouble(tblTankerTrack(i).FalconY_1)) / Me.FeetPerPixel)
                X2 = CInt(Convert.ToDouble(tblTankerTrack(i).FalconX_2) / Me.FeetPerPixel)
                Y2 = CInt((CampH - Convert.ToDouble(tblTankerTrack(i).FalconY_2)) / Me.FeetPerPixel)
                X3 = CInt(Convert.ToDouble(tblTankerTrack(i).FalconX_3) / Me.FeetPerPixel)
                Y3 = CInt((CampH - Convert.ToDouble(tblTankerTrack(i).FalconY_3)) / Me.FeetPerPixel)
                X4 = CInt(Convert.ToDouble(tblTankerTrack(i).FalconX_4) / Me.FeetPerPixel)
                Y4 = CInt((CampH - Convert.ToDouble(tblTankerTrack(i).FalconY_4)) / Me.FeetPerPixel)
                ' FillPolygon and DrawPolygon join the points in array order, so corners 1 to 4
                ' must run around the track's edge. Any other order makes a crossed shape.
                Dim points() As Point = {New Point(X1, Y1), New Point(X2, Y2), New Point(X3, Y3), New Point(X4, Y4)}
                ' In map-building mode the track shape is left out, but the label is still drawn.
                If blnMapBuilding = False Then
                    g.FillPolygon(sb2, points)
                    g.DrawPolygon(p, points)
                End If
                Dim X As Integer
                Dim Y As Integer
                Dim Trk As String
                Dim ScreenColor As String
                X = CInt(Convert.ToDouble(tblTankerTrack(i).CenterX) / Me.FeetPerPixel)
                Y = CInt((CampH - Convert.ToDouble(tblTankerTrack(i).CenterY)) / Me.FeetPerPixel)
                ' Drops the last three characters of the time text returned by L.GetTime. That
                ' text must be at least three characters long, or Mid raises an exception because
                ' the length is negative.
                TrkTime1 = L.GetTime(tblTankerTrack(i).Time1)
                TrkTime1 = Mid(TrkTime1, 1, TrkTime1.Length - 3)
                TrkTime2 = L.GetTime(tblTankerTrack(i).Time2)
                TrkTime2 = Mid(TrkTime2, 1, TrkTime2.Length - 3)
                ScreenColor = tblTankerTrack(i).Tcn
                ' Removes the last character of Tcn, so Tcn must not be empty. The digits that
                ' remain are shifted by 63 below and then given a "Y" suffix.
                ScreenColor = Mid(ScreenColor, 1, ScreenColor.Length - 1)
                ' Text that is not numeric falls back to 29, which the shift below turns into
                ' "92Y".
                If IsNumeric(ScreenColor) Then
                    t1 = CType(ScreenColor, Integer)
                Else
                    t1 = 29
                End If
                ' Examples: "20X" gives 20, which is below 64 and becomes 20 + 63 = 83, shown as
                ' "83Y". "100X" gives 100, which becomes 100 - 63 = 37, shown as "37Y".
                If t1 >= 64 Then
                    t1 = t1 - 63
                Else
                    t1 = t1 + 63
                End If
                ScreenColor = CStr(t1) & "Y"
                Call2 = (tblTankerTrack(i).Name & "/" & ScreenColor)
                ' The label has two lines, name/number and then the time window. It is drawn with
                ' its top-left corner 10 pixels up and left of the track centre.
                Trk = (Call2 & vbCrLf & TrkTime1 & " - " & TrkTime2)
                g.DrawString(Trk, NumberFont, sb1, X - 10, Y - 10)
NextStep:
            Next i
        End If
        ' The Graphics object, pen, brushes and both fonts are handed to DisposeDrawingObjects.
        ' The bitmap itself goes back to the caller.
        DisposeDrawingObjects(g, p, sb1, sb2, NumberFont, NumberFontBold)
        Return Map
    End Function
    ''' <summary>
    ''' Marks each on-station JSTAR track centre with a small magenta dot. When chbJstars is
    ''' checked, it also draws a translucent coverage circle of radius MaxJstarRange around the
    ''' centre. Every element of tblJSTARTrack is visited.
    ''' </summary>
    Private Function DrawMapJstarTracks(ByVal Map As Bitmap) As Bitmap
        Dim Xpixel As Integer
        Dim Ypixel As Integer
        Dim g As Graphics = Graphics.FromImage(Map)
        Dim TrkPen As Pen
        Dim sb1 As SolidBrush
        Dim sb2 As SolidBrush
        Dim TrkColor As Color
        Dim TrkFill As Color
        Dim Alpha As Integer
        Dim i As Integer

        ' Uses half the slider value, so coverage circles look fainter than tanker tracks at the
        ' same setting. Example: a slider value of 101 gives CInt(50.5) = 50, because CInt rounds
        ' halves to even.
        Alpha = CInt(Me.trbFill.Value / 2)
        TrkColor = Color.Magenta
        TrkFill = Color.FromArgb(Alpha, 255, 0, 255)
        sb1 = New SolidBrush(TrkColor)
        sb2 = New SolidBrush(TrkFill)
        TrkPen = New Pen(TrkColor, CSng(2))
        For i = 0 To tblJSTARTrack.Length - 1
            If tblJSTARTrack(i).OnStation = True Then
                ' The centre is converted to whole feet before scaling. A centre of exactly (0, 0)
                ' counts as having no position and is skipped.
                Ypixel = Convert.ToInt32(tblJSTARTrack(i).CenterY)
                Xpixel = Convert.ToInt32(tblJSTARTrack(i).CenterX)
                If ((Xpixel = 0) And (Ypixel = 0)) Then GoTo NextStep
                Xpixel = CInt(Xpixel / Me.FeetPerPixel)
                Ypixel = CInt((CampH - Ypixel) / Me.FeetPerPixel)
                ' The marker is a black 2x2 outline at (x-2, y-2) with a single magenta pixel set
                ' inside it.
                g.DrawRectangle(Pens.Black, Xpixel - 2, Ypixel - 2, 2, 2)
                g.FillRectangle(sb1, Xpixel - 1, Ypixel - 1, 1, 1)
                If chbJstars.Checked = True Then
                    Dim sigma As Single
                    ' The radius in pixels is MaxJstarRange scaled by P.NM_TO_FT and divided by
                    ' FeetPerPixel. Example: a range of 600,000 ft at 1000 ft/pixel gives sigma =
                    ' 600, so the bounding square starts at (X-600, Y-600) and is 1200 pixels on a
                    ' side.
                    sigma = CSng(MaxJstarRange * P.NM_TO_FT / Me.FeetPerPixel)
                    Dim Pnt As New Point
                    Pnt.X = CInt(CSng(Xpixel - sigma))
                    Pnt.Y = CInt(CSng(Ypixel - sigma))
                    Dim rect As Rectangle = New Rectangle(Pnt.X, Pnt.Y, CInt(CSng(sigma * 2)), CInt(CSng(sigma * 2)))
                    g.FillEllipse(sb2, rect)
                    g.DrawEllipse(TrkPen, rect)
                End If
NextStep:
            End If
        Next i
        DisposeDrawingObjects(g, TrkPen, sb1, sb2)
        Return Map
    End Function
    ''' <summary>
    ''' Puts a same-size copy of bitRuler into cntMap. It runs only after loading, with theaters
    ''' available and with strSelectionFlag set to "MAP". Along the way it sets the map scale, the
    ''' legend swatch colours and the zoom-dependent font and pen sizes.
    ''' </summary>
    Private Sub DrawRuler()
        If blnLoaded = False Then
            Exit Sub
        End If
        If blnTheaters = False Then
            Exit Sub
        End If
        If strSelectionFlag <> "MAP" Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim myMap As New clsCoordinates
        Dim Map As Bitmap
        Dim f1 As Font
        Dim f1b As Font
        Dim f2 As Font
        Dim sb1 As SolidBrush
        Dim sb2 As SolidBrush
        Dim sb3 As SolidBrush
        Dim sb4 As SolidBrush
        Dim sb5 As SolidBrush
        Dim sb6 As SolidBrush
        Dim sb7 As SolidBrush
        Dim sb8 As SolidBrush
        Dim sb9 As SolidBrush
        Dim sb10 As SolidBrush
        Dim sb11 As SolidBrush
        Dim sb12 As SolidBrush
        Dim sb13 As SolidBrush
        Dim sb14 As SolidBrush
        Dim sb15 As SolidBrush
        Dim p1 As Pen
        Dim p2 As Pen
        Dim p3 As Pen
        Dim p4 As Pen
        Dim p5 As Pen
        Dim p6 As Pen
        Dim p7 As Pen
        Dim p8 As Pen
        Dim p9 As Pen
        Dim p10 As Pen
        Dim p11 As Pen
        Dim p12 As Pen
        Dim p13 As Pen
        Dim p14 As Pen
        Dim p15 As Pen
        Dim p16 As Pen
        Dim p17 As Pen
        Dim TrkColor As Color
        Dim TrkFill As Color
        Dim RwyColor As Color
        Dim TxtColor As Color
        Dim AptPolyColor As Color
        Dim aptBorder1Color As Color
        Dim aptBorder2Color As Color
        Dim cbarColor As Color
        Dim GRDtxtColor As Color
        Dim GRDline As Color
        Dim GRDborder As Color
        Dim ThreadLine As Color
        Dim DtcLine As Color
        Dim DtcFill As Color
        Dim OwnSideLine As Color
        Dim OwnSideLine1 As Color
        Dim JstarColor As Color
        Dim FontSize As Integer

        ' FeetPerPixel comes from the bitmap height. Example: CampH = 3,000,000 ft on a bitmap
        ' 3000 pixels high gives 1000 ft per pixel. When CampH is 0, the fixed campaign height on
        ' the next line is used instead, so the division never uses a zero height.
        picMapH = bitRuler.Height
        picMapW = bitRuler.Width
        If CampH = 0 Then
            FeetPerPixel = 3358699.5 / picMapH
        Else
            FeetPerPixel = CampH / picMapH
        End If
        ' Copies bitRuler at its own size, so later drawing never changes bitRuler itself.
        Map = New Bitmap(bitRuler, picMapW, picMapH)
        Dim g1 As Graphics = Graphics.FromImage(Map)
        g1.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

        TrkColor = Color.FromArgb(77, 54, 126)
        TrkFill = Color.Lime
        RwyColor = Color.Lime
        TxtColor = Color.Lime
        GRDline = Color.Magenta
        GRDtxtColor = Color.Red
        GRDborder = Color.Magenta
        cbarColor = Color.LightGreen
        AptPolyColor = Color.Green
        OwnSideLine = Color.Blue
        OwnSideLine1 = Color.White
        ThreadLine = Color.White
        DtcLine = Color.LightBlue
        JstarColor = Color.Magenta
        ' blnVersion picks the DtcFill colour, and that colour also feeds pen p8, brush sb13 and
        ' the lblColorThread swatch.
        If blnVersion = True Then
            DtcFill = Color.Yellow
        Else
            DtcFill = Color.Red
        End If

        ' The white-map and normal palettes differ in runway, border, DTC line and own-side
        ' colours. Text is blue in both.
        If chbWhiteMap.Checked = True Then
            RwyColor = Color.Lime
            TxtColor = Color.Blue
            OwnSideLine1 = Color.Gray
            ThreadLine = Color.LightGray
            DtcLine = Color.LightBlue
            aptBorder1Color = Color.Blue
            aptBorder2Color = Color.Gray
        Else
            RwyColor = Color.LightYellow
            TxtColor = Color.Blue
            OwnSideLine1 = Color.White
            ThreadLine = Color.LightGray
            DtcLine = Color.Black
            aptBorder1Color = Color.DarkGreen
            aptBorder2Color = Color.Black
        End If
        sb1 = New SolidBrush(TrkColor)
        sb2 = New SolidBrush(RwyColor)
        sb3 = New SolidBrush(TxtColor)
        sb4 = New SolidBrush(OwnSideLine1)
        sb5 = New SolidBrush(OwnSideLine1)
        sb6 = New SolidBrush(GRDtxtColor)
        sb7 = New SolidBrush(GRDborder)
        sb8 = New SolidBrush(cbarColor)
        sb9 = New SolidBrush(AptPolyColor)
        sb10 = New SolidBrush(OwnSideLine)
        sb11 = New SolidBrush(GRDline)
        sb12 = New SolidBrush(DtcLine)
        sb13 = New SolidBrush(DtcFill)
        sb14 = New SolidBrush(aptBorder1Color)
        sb15 = New SolidBrush(JstarColor)

        p1 = New Pen(GRDline, CSng(2))
        p2 = New Pen(GRDtxtColor, CSng(2))
        p3 = New Pen(GRDborder, CSng(2))
        p4 = New Pen(cbarColor, CSng(2))
        p5 = New Pen(AptPolyColor, CSng(2))
        p6 = New Pen(OwnSideLine, CSng(2))
        p7 = New Pen(ThreadLine, CSng(2))
        p8 = New Pen(DtcFill, CSng(2))
        p9 = New Pen(aptBorder1Color, CSng(2))
        p10 = New Pen(JstarColor, CSng(2))
        p11 = New Pen(aptBorder2Color, 1)

        ' The legend swatches take their colours from this palette, so changing a colour above
        ' also changes the legend.
        lblColorThread.BackColor = DtcFill
        lblColorDtc.BackColor = GRDtxtColor
        lblColorNoRad.BackColor = AptPolyColor
        lblColorOwnSide.BackColor = OwnSideLine
        lblColorJstar.BackColor = JstarColor
        FontSize = 10
        ' Both branches use the same tiers: width 3 and font 14 below zoom 2, width 2 and font 12
        ' below zoom 3, and width 1 and font 10 otherwise. Pens p10 to p17 keep the widths they
        ' were built with.
        If blnLargeMap Then
            If MapZoom < 2.0R Then
                FontSize = 14
                p1.Width = 3
                p2.Width = 3
                p7.Width = 3
                p8.Width = 3
                p9.Width = 3
                p3.Width = 3
                p4.Width = 3
                p5.Width = 3
                p6.Width = 3
            ElseIf MapZoom < 3.0R Then
                FontSize = 12
                p1.Width = 2
                p2.Width = 2
                p7.Width = 2
                p8.Width = 2
                p9.Width = 2
                p3.Width = 2
                p4.Width = 2
                p5.Width = 2
                p6.Width = 2
            Else
                FontSize = 10
                p1.Width = 1
                p2.Width = 1
                p7.Width = 1
                p8.Width = 1
                p9.Width = 1
                p3.Width = 1
                p4.Width = 1
                p5.Width = 1
                p6.Width = 1
            End If
        Else
            If MapZoom < 2.0R Then
                FontSize = 14
                p1.Width = 3
                p2.Width = 3
                p7.Width = 3
                p8.Width = 3
                p9.Width = 3
                p3.Width = 3
                p4.Width = 3
                p5.Width = 3
                p6.Width = 3
            ElseIf MapZoom < 3.0R Then
                FontSize = 12
                p1.Width = 2
                p2.Width = 2
                p7.Width = 2
                p8.Width = 2
                p9.Width = 2
                p3.Width = 2
                p4.Width = 2
                p5.Width = 2
                p6.Width = 2
            Else
                FontSize = 10
                p1.Width = 1
                p2.Width = 1
                p7.Width = 1
                p8.Width = 1
                p9.Width = 1
                p3.Width = 1
                p4.Width = 1
                p5.Width = 1
                p6.Width = 1
            End If
        End If

        p12 = New Pen(TrkColor, 1)
        p13 = New Pen(TrkColor, 1)

        p14 = New Pen(RwyColor, 1)
        p15 = New Pen(ThreadLine, 1)
        p16 = New Pen(DtcLine, 2)
        p17 = New Pen(DtcLine, 1)

        p15.DashStyle = Drawing2D.DashStyle.Dash
        p17.DashStyle = Drawing2D.DashStyle.Dash
        p17.DashCap = Drawing2D.DashCap.Triangle
        p9.DashStyle = DashStyle.DashDot

        f1 = New Font(FF, CSng(FontSize), FontStyle.Regular)
        f1b = New Font(FF, CSng(FontSize), FontStyle.Bold)
        f2 = New Font(FF, 8, FontStyle.Regular)
        ' Between building these objects and this call nothing draws on g1. What reaches cntMap is
        ' therefore the copy of bitRuler.
        DisposeDrawingObjects(g1, f1, f1b, f2, sb1, sb2, sb3, sb4, sb5, sb6, sb7, sb8, sb9, sb10, sb11, sb12, sb13, sb14, sb15, p1, p2, p3, p4, p5, p6, p7, p8, p9, p10, p11, p12, p13, p14, p15, p16, p17)

        ' Zoom is clamped to at least 1 before it goes to the control.
        If (MapZoom < 1.0R) Then MapZoom = 1.0R
        ' The image is set before the zoom and origin, and MapPoint brings back the pan position
        ' saved by the option handlers.
        cntMap.Image = Map
        cntMap.ZoomFactor = MapZoom
        cntMap.Origin = MapPoint
        Map.Dispose()
        GC.Collect()
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Fills a translucent blue circle of radius TcnRange around the navaid at index TcnMouseCont,
    ''' on a copy of the current map image. It does nothing in map-building mode.
    ''' </summary>
    Private Sub DrawSelTcn()
        If blnMapBuilding = True Then Exit Sub
        Dim Alpha As Integer
        Dim Fill As Color
        Dim TcnBorder As Color
        Dim TxtColor As Color
        Dim BmpFile1 As Bitmap
        Dim BmpFile2 As Bitmap
        Dim BmpFile3 As Bitmap
        Dim sb3 As SolidBrush
        Dim p2 As Pen
        Dim r As Rectangle
        Dim pxl As PixelFormat
        Dim ZoomXY As Point
        Dim Radius As Double
        Dim X As Integer
        Dim Y As Integer
        Dim Ra As Integer

        Alpha = Me.trbFill.Value
        Fill = Color.FromArgb(Alpha, 0, 0, 255)
        TcnBorder = Color.FromArgb(77, 54, 126)
        TxtColor = Color.Black

        sb3 = New SolidBrush(Fill)
        p2 = New Pen(TcnBorder, 1)

        ' Works on a copy. The current image is cloned as 32bpp RGB, and a new bitmap is made from
        ' that clone, which is then released because only BmpFile3 is drawn on.
        BmpFile1 = CType(Me.cntMap.Image, Bitmap)
        r = New Rectangle(0, 0, BmpFile1.Width, BmpFile1.Height)
        pxl = Imaging.PixelFormat.Format32bppRgb
        BmpFile2 = BmpFile1.Clone(r, pxl)
        BmpFile3 = New Bitmap(BmpFile2, BmpFile1.Width, BmpFile1.Height)
        Dim g As Graphics = Graphics.FromImage(BmpFile3)
        BmpFile2.Dispose()

        ' Both grid coordinates must be non-zero. A navaid with either coordinate at 0 draws
        ' nothing, and the copy is discarded so cntMap keeps its current image.
        If Not (tblNavaids(TcnMouseCont).TcnGridX = 0) And Not (tblNavaids(TcnMouseCont).TcnGridY = 0) Then

            ' TcnGridX and TcnGridY are scaled by P.KM_TO_FT into feet, and TcnRange is scaled by
            ' P.NM_TO_FT. All three are then divided by FeetPerPixel, and Y is flipped against
            ' CampH.
            X = CInt(CSng(tblNavaids(TcnMouseCont).TcnGridX * P.KM_TO_FT))
            Y = CInt(CSng(tblNavaids(TcnMouseCont).TcnGridY * P.KM_TO_FT))
            Radius = tblNavaids(TcnMouseCont).TcnRange * P.NM_TO_FT
            X = CInt(X / Me.FeetPerPixel)
            Y = CInt((CampH - Y) / Me.FeetPerPixel)
            Ra = CInt(Radius / Me.FeetPerPixel)
            ' Example: a centre at pixel (500, 700) with Ra = 50 gives a bounding box at (450,
            ' 650) that is 100 x 100 pixels.
            ZoomXY.X = X - Ra
            ZoomXY.Y = Y - Ra

            Dim Rectang As Rectangle
            Rectang = New Rectangle(ZoomXY.X, ZoomXY.Y, Ra * 2, Ra * 2)
            g.FillEllipse(sb3, Rectang)
            g.Dispose()

            ' ZoomLimit is the control width over the bitmap width. Example: an 800-pixel control
            ' showing a 4000-pixel map gives 0.2.
            ZoomLimit = CDbl(cntMap.Width) / CDbl(BmpFile3.Width)
            If (MapZoom < 1.0R) Then MapZoom = 1.0R
            cntMap.Image = CType(BmpFile3, Image)
            cntMap.ZoomFactor = Me.MapZoom
            cntMap.Origin = Me.MapPoint
            BmpFile1.Dispose()
            BmpFile3.Dispose()
        Else
            g.Dispose()
            BmpFile3.Dispose()
        End If
    End Sub
#End Region
#Region "Map details"
    ''' <summary>
    ''' Sets the options for a fresh form. The steerpoint, tanker, line and PPT layers start
    ''' checked, while their sub-option boxes and the airport label boxes start hidden. Auto PPT and
    ''' Save Bullseye stay disabled.
    ''' </summary>
    Private Sub MapAtStartup()
        btnAutoPPT.Enabled = False
        btnSaveBullseye.Enabled = False
        blnName = True
        blnSTPT = True
        blnSTPTnr = True
        blnTrkDist = True
        blnPPT = True
        blnPPTnr = True
        chbAptName.Visible = False
        chbIcao.Visible = False
        chbIata.Visible = False
        chbExtraLines.Visible = False
        chbShowBullsEyeCursor.Visible = False
        chbSTPT_Nr.Visible = False
        chbTrkDist.Visible = False
        numTrkDist.Visible = False
        chbPPT_Nr.Visible = False
        chbNavOffsets.Checked = True
        chbLine.CheckState = CheckState.Checked
        chbTankers.CheckState = CheckState.Checked
        chbSTPT.CheckState = CheckState.Checked
        chbSTPT_Nr.CheckState = CheckState.Checked
        chbTrkDist.CheckState = CheckState.Unchecked
        numTrkDist.Value = 3
        chbPPT.CheckState = CheckState.Checked
        chbTankers.CheckState = CheckState.Checked
        Recon()
        ' The three CheatSam filters are shown only when blnCheatSam is set. The no-radar and
        ' own-side SAM filters are always shown.
        If blnCheatSam = True Then
            chbCheatSamNoSpot.Visible = True
            chbCheatSamOnMove.Visible = True
            chbCheatSamInActive.Visible = True
        Else
            chbCheatSamNoSpot.Visible = False
            chbCheatSamOnMove.Visible = False
            chbCheatSamInActive.Visible = False
        End If
        chbShowSamNoRadar.Visible = True
        chbShowSamOwnside.Visible = True
        ' Ends with the package boxes blank and disabled until setPackageSelection runs.
        Call ClearPackageSelection()
    End Sub
    ''' <summary>
    ''' Package checkboxes start blank and disabled until setPackageSelection fills them, and are
    ''' so again when a mission is opened again (ClearTables).
    ''' </summary>
    Private Sub ClearPackageSelection()
        chbElm1.Text = ""
        chbElm2.Text = ""
        chbElm3.Text = ""
        chbElm4.Text = ""
        chbElm5.Text = ""
        chbElm1.Enabled = False
        chbElm2.Enabled = False
        chbElm3.Enabled = False
        chbElm4.Enabled = False
        chbElm5.Enabled = False
    End Sub
    ''' <summary>
    ''' Toggles map-building mode. The button text always names the mode the next click switches to.
    ''' Entering the mode shows the grid options and checks Prevent Enlarge and Transparent. Leaving
    ''' it unchecks and hides them and turns the grid off.
    ''' </summary>
    Private Sub MapBuildingSelection()
        If blnMapBuilding Then
            btnMapBuilding.Text = "  Switch to  Map Building"
            btnSavePng.Visible = False
            blnMapBuilding = False

            chbGrid.CheckState = CheckState.Unchecked
            chbGrid.Visible = False
            chbFineGrid.Visible = False
            chbNumbers.Visible = False
            chbPreventEnlarge.Checked = False
            chbPreventEnlarge.Visible = False
            chbTranspartent.Checked = False
            chbTranspartent.Visible = False
        Else
            btnMapBuilding.Text = "  Switch to  Normal Mode"
            btnSavePng.Visible = True
            blnMapBuilding = True
            chbGrid.Visible = True
            chbFineGrid.Visible = True
            chbNumbers.Visible = True
            chbPreventEnlarge.Checked = True
            chbPreventEnlarge.Visible = True
            chbTranspartent.Checked = True
            chbTranspartent.Visible = True
        End If
        ' The current pan position is saved before redrawing, so the rebuilt map does not jump
        ' back to its old origin.
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    ''' <summary>
    ''' The list is cleared first, so repeated calls never add duplicate entries.
    ''' </summary>
    Private Sub TextColors()
        cboTextColor.Items.Clear()
        cboTextColor.Items.Add("White")
        cboTextColor.Items.Add("Black")
        cboTextColor.Items.Add("ONC")
    End Sub
    ''' <summary>
    ''' Only the Checked state turns the grid on; Indeterminate counts as off.
    ''' </summary>
    Private Sub GridSelection()
        If chbGrid.CheckState = CheckState.Checked Then
            blnGrid = True
        Else
            blnGrid = False
        End If
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    ''' <summary>
    ''' Either airports or airstrips turns on blnApt and offers the label choices. When neither is
    ''' checked, the label boxes are hidden and disabled.
    ''' </summary>
    Private Sub AptSelection()
        If chbApt.Checked = True Or chbAirstrips.Checked Then
            blnApt = True
            chbAptName.Visible = True
            chbIcao.Visible = True
            chbIata.Visible = True
            chbAptName.Enabled = True
            chbIcao.Enabled = True
            chbIata.Enabled = True
        Else
            blnApt = False
            chbAptName.Visible = False
            chbIcao.Visible = False
            chbIata.Visible = False
            chbAptName.Enabled = False
            chbIcao.Enabled = False
            chbIata.Enabled = False
        End If
        ' Repaints the form so the label boxes that were shown or hidden update before the slower
        ' map redraw.
        Me.Refresh()
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    ''' <summary>
    ''' Makes Name, ICAO and IATA act like radio buttons. Checking one clears the other two flags
    ''' and boxes, and unchecking it leaves no label type active. Any other Choice string clears all
    ''' three.
    ''' </summary>
    Private Sub AptNameSelection(ByVal Choice As String)
        If Choice = "Name" Then
            If chbAptName.Checked = True Then
                blnName = True
                blnICAO = False
                blnIATA = False
                chbIcao.Checked = False
                chbIata.Checked = False
            Else
                blnName = False
            End If
        ElseIf Choice = "ICAO" Then
            If chbIcao.Checked = True Then
                blnName = False
                blnICAO = True
                blnIATA = False
                chbAptName.Checked = False
                chbIata.Checked = False
            Else
                blnICAO = False
            End If
        ElseIf Choice = "IATA" Then
            If chbIata.Checked = True Then
                blnName = False
                blnICAO = False
                blnIATA = True
                chbAptName.Checked = False
                chbIcao.Checked = False
            Else
                blnIATA = False
            End If
        Else
            chbAptName.Checked = False
            chbIcao.Checked = False
            chbIata.Checked = False
            blnName = False
            blnICAO = False
            blnIATA = False
        End If
        ' Label changes only matter while airports are drawn, so the map is redrawn only then.
        If blnApt = True Then
            MapPoint = cntMap.Origin
            Draw(False)
        End If
    End Sub
    ''' <summary>
    ''' The STPT number, track-distance and distance-value controls are shown only while STPT
    ''' display is on.
    ''' </summary>
    Private Sub STPTSelection()
        If chbSTPT.CheckState = CheckState.Checked Then
            blnSTPT = True
            chbSTPT_Nr.Visible = True
            chbTrkDist.Visible = True
            numTrkDist.Visible = True
        Else
            blnSTPT = False
            chbSTPT_Nr.Visible = False
            chbTrkDist.Visible = False
            numTrkDist.Visible = False
        End If
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    Private Sub showSTPTnr()

        ' The flag is always updated, but the map is redrawn only while STPTs are shown, because
        ' numbers without STPTs would not change the map.
        If chbSTPT_Nr.CheckState = CheckState.Checked Then
            blnSTPTnr = True
        Else
            blnSTPTnr = False
        End If
        If blnSTPT = True Then
            MapPoint = cntMap.Origin
            Draw(False)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the STPT number toggle, this always redraws, even with STPT display off.
    ''' </summary>
    Private Sub ShowTrkDist()
        If chbTrkDist.CheckState = CheckState.Checked Then
            blnTrkDist = True
        Else
            blnTrkDist = False
        End If
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    ''' <summary>
    ''' The PPT number box is shown only while PPT display is on.
    ''' </summary>
    Private Sub PPTSelection()
        If chbPPT.CheckState = CheckState.Checked Then
            blnPPT = True
            chbPPT_Nr.Visible = True
        Else
            blnPPT = False
            chbPPT_Nr.Visible = False
        End If
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    Private Sub ShowPPTnr()
        If chbPPT_Nr.CheckState = CheckState.Checked Then
            blnPPTnr = True
        Else
            blnPPTnr = False
        End If
        ' As with STPT numbers, a redraw happens only while PPTs are shown.
        If blnPPT = True Then
            MapPoint = cntMap.Origin
            Draw(False)
        End If
    End Sub
    ''' <summary>
    ''' No flag is kept here. The handler only saves the origin and redraws.
    ''' </summary>
    Private Sub LineSelection()
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    Private Sub TankerSelection()
        MapPoint = cntMap.Origin
        Draw(False)
    End Sub
    ''' <summary>
    ''' Toggles measuring by comparing the button text, which shows the current state. Any text
    ''' other than exactly "Measure Off" turns measuring off. Turning it off hides the point and
    ''' distance labels and resets both point flags, so the next measurement starts again from the
    ''' first point.
    ''' </summary>
    Private Sub Measure()
        If btnMeasure.Text = "Measure Off" Then
            btnMeasure.Text = "Measure On"
            blnMeasure = True
        Else
            btnMeasure.Text = "Measure Off"
            blnMeasure = False
            lblPoint1.Visible = False
            lblPoint2.Visible = False
            lblCoords1.Visible = False
            lblCoords2.Visible = False
            lblTrackDist.Visible = False
            blnPoint1 = False
            blnPoint2 = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the five package checkboxes from cntDataCard.Packages for the flight at SelFlightNr.
    ''' FlightTable(SelFlightNr) must convert to DorveTo.CampaignBase.
    ''' </summary>
    Public Sub setPackageSelection()
        ' All five boxes are disabled and unchecked first, so no state carries over from the
        ' previously selected flight.
        chbElm1.Enabled = False
        chbElm2.Enabled = False
        chbElm3.Enabled = False
        chbElm4.Enabled = False
        chbElm5.Enabled = False
        chbElm1.Checked = False
        chbElm2.Checked = False
        chbElm3.Checked = False
        chbElm4.Checked = False
        chbElm5.Checked = False

        ' There are always five package slots, indexes 0 to 4. A slot with AC_Nr 0 stays disabled
        ' and keeps whatever text it already had. Only ClearPackageSelection blanks these texts.
        If cntDataCard.Packages(0).AC_Nr <> 0 Then
            chbElm1.Text = cntDataCard.Packages(0).Callsign & " - " & cntDataCard.Packages(0).AC_Type & " - " & cntDataCard.Packages(0).Task
            ' The selected flight's own package entry is listed but left disabled. Example: if the
            ' selected flight's id.num_ is 12 and slot 0 has Flt_Id_Num 12, slot 0 shows its text
            ' but cannot be ticked.
            If CType(FlightTable(SelFlightNr), DorveTo.CampaignBase).id.num_ <> cntDataCard.Packages(0).Flt_Id_Num Then
                chbElm1.Enabled = True
            End If
        End If
        If cntDataCard.Packages(1).AC_Nr <> 0 Then
            chbElm2.Text = cntDataCard.Packages(1).Callsign & " - " & cntDataCard.Packages(1).AC_Type & " - " & cntDataCard.Packages(1).Task
            If CType(FlightTable(SelFlightNr), DorveTo.CampaignBase).id.num_ <> cntDataCard.Packages(1).Flt_Id_Num Then
                chbElm2.Enabled = True
            End If
        End If
        If cntDataCard.Packages(2).AC_Nr <> 0 Then
            chbElm3.Text = cntDataCard.Packages(2).Callsign & " - " & cntDataCard.Packages(2).AC_Type & " - " & cntDataCard.Packages(2).Task
            If CType(FlightTable(SelFlightNr), DorveTo.CampaignBase).id.num_ <> cntDataCard.Packages(2).Flt_Id_Num Then
                chbElm3.Enabled = True
            End If
        End If
        If cntDataCard.Packages(3).AC_Nr <> 0 Then
            chbElm4.Text = cntDataCard.Packages(3).Callsign & " - " & cntDataCard.Packages(3).AC_Type & " - " & cntDataCard.Packages(3).Task
            If CType(FlightTable(SelFlightNr), DorveTo.CampaignBase).id.num_ <> cntDataCard.Packages(3).Flt_Id_Num Then
                chbElm4.Enabled = True
            End If
        End If
        If cntDataCard.Packages(4).AC_Nr <> 0 Then
            chbElm5.Text = cntDataCard.Packages(4).Callsign & " - " & cntDataCard.Packages(4).AC_Type & " - " & cntDataCard.Packages(4).Task
            If CType(FlightTable(SelFlightNr), DorveTo.CampaignBase).id.num_ <> cntDataCard.Packages(4).Flt_Id_Num Then
                chbElm5.Enabled = True
            End If
        End If
        ' A flight is selected now, so Auto PPT (disabled by MapAtStartup) has its route.
        btnAutoPPT.Enabled = True
    End Sub
#End Region
    ''' <summary>
    ''' One handler serves all five package boxes. Unlike the option handlers, it calls Draw(True)
    ''' and does not copy cntMap.Origin into MapPoint first.
    ''' </summary>
    Private Sub chbElm1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbElm5.Click, chbElm4.Click, chbElm3.Click, chbElm2.Click, chbElm1.Click
        Draw(True)

    End Sub

End Class
