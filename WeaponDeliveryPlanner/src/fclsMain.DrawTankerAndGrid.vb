' Draws onto campaign map bitmaps in place. DrawTanker places one unit's tanker icon at the unit's
' scaled theater position, or a small colored marker when that team's icon is not loaded.
' DrawMapGrid overlays the degree grid, with optional degree labels and fine tick marks. Both
' methods turn world positions into pixels with the vertical axis flipped, so positions further
' north land nearer the top of the image. They read shared form state (unit, team, class and
' theater tables, the Grid array, scale fields and checkboxes), which must be loaded before either
' is called, and each returns the bitmap it was given.
Option Strict Off

Imports Database
Imports DorveTo
Imports DorveTo.F4Structs

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form


    Public Function DrawTanker(ByVal Map As Bitmap, ByVal UnitNr As Integer, ByVal Names As Boolean) As Bitmap

        Dim g As System.Drawing.Graphics
        g = System.Drawing.Graphics.FromImage(Map)
        Dim h As Double
        Dim x As Integer
        Dim y As Integer

        ' Pixels per world unit, from bitmap width over theater width; e.g. a 1024-pixel map over
        ' a theater width of 4096 gives 0.25, and the same factor serves both axes.
        h = Map.Width / CampaignTable(0).TheaterSizeX

        x = (UnitTable(UnitNr).X) * h
        ' Y is subtracted from the bitmap height because world Y grows northward while image rows
        ' grow downward; with height 1024, h 0.25 and Y 400 the marker row is 924. Option Strict
        ' Off lets the Double results round into Integer.
        y = Map.Height - (UnitTable(UnitNr).Y * h)

        Dim TeamColor As Integer
        TeamColor = TeamTable(UnitTable(UnitNr).owner).teamColor
        Dim ClassIndex As Integer
        ' Entity types are offset by 100 from class table indices, so entityType 105 reads class
        ' entry 5; its dataType picks the unit data entry whose name feeds the label.
        ClassIndex = UnitTable(UnitNr).entityType - 100
        Dim UnitDataIndex As Integer
        UnitDataIndex = classTableEntries(ClassIndex).dataType

        ' One branch per team color 0 to 7; any other color draws no marker, though the name label
        ' is still drawn when requested.
        If TeamColor = 0 Then       'Weiß
            If IsNothing(IconTankerWhite) = True Then
                ' Fallback when the icon is not loaded: a 3x3 square in the task-force brush with
                ' the team brush on its center pixel.
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam0, x + 1, y - 2, 1, 1)
            Else
                ' The icon is stretched to 34 by 12 pixels and shifted 16 left and 6 up, so it
                ' sits roughly centered over the unit point.
                g.DrawImage(IconTankerWhite, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 1 Then 'Grün
            If IsNothing(IconTankerGreen) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam1, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerGreen, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 2 Then 'Blau
            If IsNothing(IconTankerBlue) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam2, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerBlue, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 3 Then 'Braun
            If IsNothing(IconTankerBrown) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam3, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerBrown, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 4 Then 'Orange
            If IsNothing(IconTankerOrange) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam4, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerOrange, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 5 Then 'Gelb
            If IsNothing(IconTankerYellow) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam5, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerYellow, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 6 Then 'Rot
            If IsNothing(IconTankerRed) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam6, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerRed, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        ElseIf TeamColor = 7 Then 'Grau
            If IsNothing(IconTankerGray) = True Then
                g.FillRectangle(BrushTaskforce, x, y - 3, 3, 3)
                g.FillRectangle(BrushTeam7, x + 1, y - 2, 1, 1)
            Else
                g.DrawImage(IconTankerGray, x - 16, y - 6, 16 * 2 + 2, 6 * 2)
            End If
        End If

        If Names = True Then
            ' Label is the name number plus its suffix from L.GetNumExt, then the unit data name
            ' passed through L.FixName, drawn with its top-left corner at the marker point.
            Dim Name As String = UnitTable(UnitNr).name_id & L.GetNumExt(UnitTable(UnitNr).name_id) & " " & L.FixName(UnitDataEntries(UnitDataIndex).Name)
            Dim labelFontSize As Integer = 10
            Dim f_Times_New_Roman_10 As New Font(FF, labelFontSize, FontStyle.Regular)
            g.DrawString(Name, f_Times_New_Roman_10, Brushes.White, x, y)
            f_Times_New_Roman_10.Dispose()
        End If

        g.Dispose()

        Return Map

    End Function

    ''' <summary>
    ''' Two passes over Grid: the first joins Grid(i, j) to Grid(i, j + 1), the second joins Grid(i,
    ''' j) to Grid(i + 1, j), so Grid needs an entry one past each count in both directions.
    ''' </summary>
    Private Function DrawMapGrid(ByVal Map As Bitmap) As Bitmap

        If chbTranspartent.Checked = True Then
            ' Runs before any drawing, so only the existing background is affected and the grid
            ' lines stay opaque.
            Map.MakeTransparent()
        End If

        Dim g As System.Drawing.Graphics
        g = System.Drawing.Graphics.FromImage(Map)
        Dim g1 As New clsCoordinates

        Dim PenWidth As Integer
        If blnLargeMap = True Then
            PenWidth = 2
        Else
            PenWidth = 1
        End If

        Dim pencol_Line As Color
        pencol_Line = Color.FromArgb(255, 77, 54, 126)
        Dim BorderColor As Color
        BorderColor = Color.Lime

        Dim GridPen1 As New Pen(pencol_Line, PenWidth)
        Dim GridPen2 As New Pen(pencol_Line, PenWidth)

        Dim FontBrush As New SolidBrush(pencol_Line)


        Dim f_TimesNewRoman_8 As Font

        'Large VERY CLOSE -> YES
        If MapZoom < 2 Then
            ' Font size falls as MapZoom rises: below 2 gives 14, below 3 gives 12, otherwise 10.
            ' The value goes into the FontSize field, not a local.
            FontSize = 14
        ElseIf MapZoom < 3 Then
            FontSize = 12
        Else
            FontSize = 10
        End If

        Dim Longitude As String
        f_TimesNewRoman_8 = New Font(FF, FontSize, FontStyle.Regular)
        Dim f_TimesNewRoman_8B As New Font(FF, FontSize, FontStyle.Bold)

        Dim CountEastToWest As Short
        ' Each count is the degree span minus one, used as an inclusive loop bound; e.g. north 40
        ' and south 30 give 9, so i takes ten values labeled 30° to 39°.
        CountEastToWest = TheaterTable(intTheaterRow).north - TheaterTable(intTheaterRow).south - 1
        Dim CountNorthToSouth As Short
        CountNorthToSouth = TheaterTable(intTheaterRow).east - TheaterTable(intTheaterRow).west - 1

        Dim x1 As Integer
        Dim y1 As Integer
        Dim x1B As Integer
        Dim y1B As Integer
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        Dim GridPos As String
        For i = 0 To CountEastToWest

            Longitude = TheaterTable(intTheaterRow).south + i
            Longitude = Longitude & "°"

            ' In Visual Basic a string compared with Nothing also matches an empty string, so the
            ' first pass stops at the first row whose leading entry is absent or empty.
            If Grid(i, 0) = Nothing Then Exit For

            For j = 0 To CountNorthToSouth

                GridPos = Grid(i, j)
                If GridPos = "" Then Exit For


                a = g1.GetEastFeet(GridPos)
                b = g1.GetNorthFeet(GridPos)

                ' Feet become pixels by dividing by FeetPerPixel; northing is first subtracted
                ' from CampH so that north is up, the same flip DrawTanker uses.
                a = a / FeetPerPixel
                b = (CampH - b) / FeetPerPixel


                GridPos = Grid(i, j + 1)
                c = g1.GetEastFeet(GridPos)
                d = g1.GetNorthFeet(GridPos)

                c = c / FeetPerPixel
                d = (CampH - d) / FeetPerPixel
                g.DrawLine(GridPen1, a, b, c, d)

                'LONGITUDES 1st COLUMN
                If chbNumbers.Checked = True Then
                    If j = 0 Then
                        ' The row label is drawn at the left edge on the first segment and, on the
                        ' last segment, inset from picMapW by the font height plus 5 pixels.
                        g.DrawString(Longitude, f_TimesNewRoman_8, FontBrush, 5, b)
                    End If
                    If j = CountNorthToSouth Then

                        g.DrawString(Longitude, f_TimesNewRoman_8, FontBrush, picMapW - f_TimesNewRoman_8.Height - 5, b)

                    End If
                End If

                'small lines
                If chbFineGrid.Checked = True Then
                    ' Ticks split the segment's horizontal span into sixths at height d; e.g. a
                    ' 100 and c 160 give x 110, 120, 130 (the ±5 half-way mark), 140 and 150, the
                    ' others ±3 pixels tall.
                    x1 = ((c - a) / 6) + a
                    y1 = d
                    x1B = ((c - a) / 6) + a
                    y1B = d
                    g.DrawLine(GridPen2, x1, y1 - 3, x1B, y1B + 3)
                    x1 = ((c - a) / 6) * 2 + a
                    y1 = d
                    x1B = ((c - a) / 6) * 2 + a
                    y1B = d
                    g.DrawLine(GridPen2, x1, y1 - 3, x1B, y1B + 3)
                    '50%
                    x1 = ((c - a) / 2) + a
                    y1 = d
                    x1B = ((c - a) / 2) + a
                    y1B = d
                    g.DrawLine(GridPen2, x1, y1 - 5, x1B, y1B + 5)


                    x1 = ((c - a) / 6) * 4 + a
                    y1 = d
                    x1B = ((c - a) / 6) * 4 + a
                    y1B = d
                    g.DrawLine(GridPen2, x1, y1 - 3, x1B, y1B + 3)
                    x1 = ((c - a) / 6) * 5 + a
                    y1 = d
                    x1B = ((c - a) / 6) * 5 + a
                    y1B = d
                    g.DrawLine(GridPen2, x1, y1 - 3, x1B, y1B + 3)
                End If

            Next

        Next

        'LATITUDES 1st ROW

        For j = 1 To CountNorthToSouth


            ' This pass starts at j = 1 and labels each column with west plus j.
            Longitude = TheaterTable(intTheaterRow).west + j
            Longitude = Longitude & "°"
            ' Unlike the first pass, no empty entry ends this loop, so every Grid(i, j) up to
            ' Grid(CountEastToWest + 1, j) must hold a position.
            For i = 0 To CountEastToWest

                GridPos = Grid(i, j)

                a = g1.GetEastFeet(GridPos)
                b = g1.GetNorthFeet(GridPos)

                a = a / FeetPerPixel
                b = (CampH - b) / FeetPerPixel


                GridPos = Grid(i + 1, j)
                c = g1.GetEastFeet(GridPos)
                d = g1.GetNorthFeet(GridPos)

                c = c / FeetPerPixel
                d = (CampH - d) / FeetPerPixel
                g.DrawLine(GridPen1, a, b, c, d)

                'LONGITUDES 1st ROW
                If chbNumbers.Checked = True Then
                    If i = 0 Then
                        ' The first point's label uses picMapW as its vertical offset, placing it
                        ' near the far edge, and the last point's label sits 5 pixels from the
                        ' top.
                        g.DrawString(Longitude, f_TimesNewRoman_8, FontBrush, a, picMapW - f_TimesNewRoman_8.Height - 5)
                    End If
                    If i = CountEastToWest Then
                        g.DrawString(Longitude, f_TimesNewRoman_8, FontBrush, a, 5)
                    End If
                End If

                If chbFineGrid.Checked = True Then
                    ' Both x and y are interpolated so the ticks follow a slanted segment; a + (c
                    ' - a) / 3 and c - (c - a) / 3 are the 2/6 and 4/6 positions.
                    x1 = a + ((c - a) / 6)
                    y1 = ((d - b) / 6) + b
                    x1B = a + ((c - a) / 6)
                    y1B = ((d - b) / 6) + b
                    g.DrawLine(GridPen2, x1 - 3, y1, x1B + 3, y1B)

                    x1 = a + ((c - a) / 3)
                    y1 = ((d - b) / 6) * 2 + b
                    x1B = a + ((c - a) / 3)
                    y1B = ((d - b) / 6) * 2 + b
                    g.DrawLine(GridPen2, x1 - 3, y1, x1B + 3, y1B)

                    '50%
                    x1 = a + ((c - a) / 2)
                    y1 = ((d - b) / 2) + b
                    x1B = a + ((c - a) / 2)
                    y1B = ((d - b) / 2) + b
                    g.DrawLine(GridPen2, x1 - 5, y1, x1B + 5, y1B)

                    x1 = c - ((c - a) / 3)
                    y1 = ((d - b) / 6) * 4 + b
                    x1B = c - ((c - a) / 3)
                    y1B = ((d - b) / 6) * 4 + b
                    g.DrawLine(GridPen2, x1 - 3, y1, x1B + 3, y1B)

                    x1 = c - ((c - a) / 6)
                    y1 = ((d - b) / 6) * 5 + b
                    x1B = c - ((c - a) / 6)
                    y1B = ((d - b) / 6) * 5 + b
                    g.DrawLine(GridPen2, x1 - 3, y1, x1B + 3, y1B)
                End If

            Next

        Next

        ' Every font, brush, pen and the Graphics object made here is released before Map is
        ' returned.
        f_TimesNewRoman_8B.Dispose()
        f_TimesNewRoman_8.Dispose()
        FontBrush.Dispose()
        GridPen2.Dispose()
        GridPen1.Dispose()
        g.Dispose()

        Return Map

    End Function

End Class
