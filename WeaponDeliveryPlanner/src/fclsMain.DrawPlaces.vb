' Draws one campaign objective at a time (a port, city, town, village or road intersection) onto a
' map bitmap at its theater position, coloured by the team that currently owns it. Each function
' follows the same path: it scales the objective's coordinates from ObjectiveTable to pixels using
' CampaignTable(0).TheaterSizeX, resolves the owner through GetObjCurrentOwner, and reads that
' team's colour index from TeamTable. It then draws a coloured icon, or a small fallback marker
' when that icon is not loaded, and optionally writes the objective's name. The tables, icons,
' brushes and FF are shared form state that must be filled before any of these functions is
' called. Each function returns the bitmap it was given, so one map can be passed through many
' calls in turn.
#Region "Imports"
Imports MapLib.MapLib
Imports WeaponDeliveryPlanner.MapFrm
Imports System.Threading.Thread
Imports WeaponDeliveryPlanner.My
Imports WeaponDeliveryPlanner.Dialogs
Imports dBASE
Imports DorveTo
#End Region

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region "Map-Routines"

    ''' <summary>
    ''' Marks a port. objNr is an index into ObjectiveTable, not the objective id; the id read from
    ''' that row is what GetObjCurrentOwner and GetObjTName receive. Drawing goes straight onto the
    ''' passed bitmap, so the returned value is the caller's own object, and that image is changed
    ''' even if the result is ignored.
    ''' </summary>
    Public Function DrawPort(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap

        ' Zeichnet die Basis in die Karte

        Dim g As Graphics = Graphics.FromImage(Map)
        ' Koordinaten von Pixel (X/Y) zu Meter-Koordinaten umrechnen
        Dim Faktor As Double = CDbl(Map.Width) / CDbl(CampaignTable(0).TheaterSizeX)
        ' Eine BMS-Karte ist 512.000m x 512.000m und enspricht einer Pixel-Kart von 1024x1024Pkt
        ' Das ergibt einen Faktor von 2
        Dim X As Integer = CInt(ObjectiveTable(objNr).x * Faktor)
        ' Image rows grow downward, so the scaled y is subtracted from the bitmap height; a larger
        ' objective y therefore lands higher on the picture. Example: a 2048-pixel-wide map over a
        ' TheaterSizeX of 1024 gives Faktor 2, and an objective at x 100, y 300 lands at X 200, Y
        ' 2048 - 600 = 1448. Faktor comes from the width only, so the vertical axis uses the same
        ' scale. CInt rounds halves to the nearest even integer.
        Dim Y As Integer = CInt(Map.Height - (ObjectiveTable(objNr).y * Faktor))
        ' The owner is resolved from the objective id, and the result is used below as a direct
        ' index into TeamTable.
        Dim TeamID As Integer = GetObjCurrentOwner(ObjectiveTable(objNr).id)
        Dim ColorNr As Integer
        ' Any exception while reading TeamTable, such as a TeamID outside the table's bounds, sets
        ' the colour index to 0. An unresolved owner is then drawn with the white icon or
        ' BrushTeam0 instead of stopping the whole drawing.
        Try
            ColorNr = TeamTable(TeamID).teamColor
        Catch ex As Exception
            ColorNr = 0
        End Try

        ' The colour index picks one of eight variants: 0 white, 1 green, 2 blue, 3 brown, 4
        ' orange, 5 yellow, 6 red and 7 gray. Each is paired with BrushTeam0 to BrushTeam7. A
        ' value outside 0 to 7 matches no branch, so no marker appears, but the name below is
        ' still written.
        If ColorNr = 0 Then
            ' Each branch checks its own icon for Nothing, so a single missing image falls back to
            ' the pixel marker without affecting the other colours.
            If IsNothing(IconPortWhite) Then
                ' The fallback square covers X to X+2 and Y-3 to Y-1, so it sits just above and to
                ' the right of the point rather than centred on it.
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                ' A single team-coloured pixel at X+1, Y-2 is the exact centre of that 3 by 3
                ' square. The brush fill around it still shows as a frame.
                g.FillRectangle(BrushTeam0, X + 1, Y - 2, 1, 1)
            Else
                ' The 15 by 25 port icon is shifted left by 7 and up by 12, about half its width
                ' and height, so the point falls near the centre of the image.
                g.DrawImage(IconPortWhite, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 1 Then
            If IsNothing(IconPortGreen) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam1, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortGreen, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 2 Then
            If IsNothing(IconPortBlue) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam2, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortBlue, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 3 Then
            If IsNothing(IconPortBrown) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam3, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortBrown, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 4 Then
            If IsNothing(IconPortOrange) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam4, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortOrange, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 5 Then
            If IsNothing(IconPortYellow) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam5, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortYellow, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 6 Then
            If IsNothing(IconPortRed) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam6, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortRed, X - 7, Y - 12, 15, 25)
            End If
        ElseIf ColorNr = 7 Then
            If IsNothing(IconPortGray) Then
                g.FillRectangle(BrushArmy, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam7, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconPortGray, X - 7, Y - 12, 15, 25)
            End If
        End If

        ' Namen setzen
        If Names = True Then
            ' GetObjTName is given the id from the same ObjectiveTable row; Id and id refer to the
            ' same member because Visual Basic ignores case.
            Dim Text As String = GetObjTName(ObjectiveTable(objNr).Id)
            Dim FontSize As Integer = 10
            ' A new size 10 font is built from FF on every call and disposed right after use, so
            ' no font object is kept between calls.
            Dim fontTitle As New Font(FF, FontSize, FontStyle.Regular)
            ' The label's top-left corner is placed on the objective's pixel, so the text starts
            ' at the marker and runs to the right and downward.
            g.DrawString(Text, fontTitle, Brushes.White, X, Y)
            fontTitle.Dispose()
        End If

        ' Disposing the Graphics frees only the drawing surface; Map itself stays usable for the
        ' caller and for further Draw calls.
        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    ''' Marks a city using the same steps as DrawPort, with two differences: the city icon set,
    ''' drawn at 8 by 8 pixels, and BrushCCC instead of BrushArmy for the fallback square.
    ''' </summary>
    Public Function DrawCity(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap

        ' Zeichnet die Stadt in die Karte

        Dim g As Graphics = Graphics.FromImage(Map)
        ' Koordinaten von Pixel (X/Y) zu Meter-Koordinaten umrechnen
        Dim Faktor As Double = CDbl(Map.Width) / CDbl(CampaignTable(0).TheaterSizeX)
        ' Eine BMS-Karte ist 512.000m x 512.000m und enspricht einer Pixel-Kart von 1024x1024Pkt
        ' Das ergibt einen Faktor von 2
        Dim X As Integer = CInt(ObjectiveTable(objNr).x * Faktor)
        ' If TheaterSizeX is 0, Faktor becomes infinite, or NaN when the map width is also 0. CInt
        ' then throws an OverflowException before anything is drawn.
        Dim Y As Integer = CInt(Map.Height - (ObjectiveTable(objNr).y * Faktor))
        Dim TeamID As Integer = GetObjCurrentOwner(ObjectiveTable(objNr).id)

        Dim ColorNr As Integer
        Try
            ' The same fallback to colour 0 applies here, so a city with an unresolved owner is
            ' drawn exactly like a white-team city.
            ColorNr = TeamTable(TeamID).teamColor
        Catch ex As Exception
            ColorNr = 0
        End Try

        If ColorNr = 0 Then
            If IsNothing(IconCityWhite) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam0, X + 1, Y - 2, 1, 1)
            Else
                ' The 8 by 8 icon starts 4 pixels left of and above the point, which centres it
                ' exactly on X, Y, unlike the fallback square.
                g.DrawImage(IconCityWhite, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 1 Then
            If IsNothing(IconCityGreen) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam1, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityGreen, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 2 Then
            If IsNothing(IconCityBlue) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam2, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityBlue, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 3 Then
            If IsNothing(IconCityBrown) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam3, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityBrown, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 4 Then
            If IsNothing(IconCityOrange) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam4, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityOrange, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 5 Then
            If IsNothing(IconCityYellow) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam5, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityYellow, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 6 Then
            If IsNothing(IconCityRed) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam6, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityRed, X - 4, Y - 4, 8, 8)
            End If
        ElseIf ColorNr = 7 Then
            If IsNothing(IconCityGray) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam7, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconCityGray, X - 4, Y - 4, 8, 8)
            End If
        End If

        ' Namen setzen
        If Names = True Then
            Dim Text As String = GetObjTName(ObjectiveTable(objNr).id)
            Dim FontSize As Integer = 10
            Dim fontTitle As New Font(FF, FontSize, FontStyle.Regular)
            ' The label is drawn after the marker, so where they overlap the white text covers the
            ' icon.
            g.DrawString(Text, fontTitle, Brushes.White, X, Y)
            fontTitle.Dispose()
        End If

        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    ''' Marks a town with the same flow as DrawCity, using the town icons at 6 by 6. The fallback
    ''' square and team pixel match the city version exactly, so towns and cities look the same when
    ''' their icons are missing.
    ''' </summary>
    Public Function DrawTown(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap

        ' Zeichnet die Stadt in die Karte

        Dim g As Graphics = Graphics.FromImage(Map)
        ' Koordinaten von Pixel (X/Y) zu Meter-Koordinaten umrechnen
        Dim Faktor As Double = CDbl(Map.Width) / CDbl(CampaignTable(0).TheaterSizeX)
        ' Eine BMS-Karte ist 512.000m x 512.000m und enspricht einer Pixel-Kart von 1024x1024Pkt
        ' Das ergibt einen Faktor von 2
        Dim X As Integer = CInt(ObjectiveTable(objNr).x * Faktor)
        ' Objectives outside the theater, or past the bitmap edges after scaling, produce pixel
        ' positions off the image; GDI+ clips such drawing instead of failing.
        Dim Y As Integer = CInt(Map.Height - (ObjectiveTable(objNr).y * Faktor))
        Dim TeamID As Integer = GetObjCurrentOwner(ObjectiveTable(objNr).id)

        Dim ColorNr As Integer
        Try
            ' TeamID comes straight from GetObjCurrentOwner without a range check; the surrounding
            ' Try is the only guard against a bad index.
            ColorNr = TeamTable(TeamID).teamColor
        Catch ex As Exception
            ColorNr = 0
        End Try

        If ColorNr = 0 Then
            If IsNothing(IconTownWhite) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam0, X + 1, Y - 2, 1, 1)
            Else
                ' The 6 by 6 icon is offset by 3 in both directions, half its size, so it is
                ' centred on the point.
                g.DrawImage(IconTownWhite, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 1 Then
            If IsNothing(IconTownGreen) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam1, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownGreen, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 2 Then
            If IsNothing(IconTownBlue) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam2, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownBlue, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 3 Then
            If IsNothing(IconTownBrown) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam3, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownBrown, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 4 Then
            If IsNothing(IconTownOrange) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam4, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownOrange, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 5 Then
            If IsNothing(IconTownYellow) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam5, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownYellow, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 6 Then
            If IsNothing(IconTownRed) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam6, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownRed, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 7 Then
            If IsNothing(IconTownGray) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam7, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconTownGray, X - 3, Y - 3, 6, 6)
            End If
        End If

        ' Namen setzen
        If Names = True Then
            Dim Text As String = GetObjTName(ObjectiveTable(objNr).id)
            Dim FontSize As Integer = 10
            Dim fontTitle As New Font(FF, FontSize, FontStyle.Regular)
            ' The label uses the same size and anchor as for the larger objectives, so a town's
            ' name takes as much space as a port's.
            g.DrawString(Text, fontTitle, Brushes.White, X, Y)
            fontTitle.Dispose()
        End If

        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    ''' Marks a village with the same flow as DrawTown, using the village icon set. Village and town
    ''' icons share the 6 by 6 size and offset, so the images alone tell the two apart.
    ''' </summary>
    Public Function DrawVillage(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap

        ' Zeichnet die Stadt in die Karte

        Dim g As Graphics = Graphics.FromImage(Map)
        ' Koordinaten von Pixel (X/Y) zu Meter-Koordinaten umrechnen
        Dim Faktor As Double = CDbl(Map.Width) / CDbl(CampaignTable(0).TheaterSizeX)
        ' Eine BMS-Karte ist 512.000m x 512.000m und enspricht einer Pixel-Kart von 1024x1024Pkt
        ' Das ergibt einen Faktor von 2
        Dim X As Integer = CInt(ObjectiveTable(objNr).x * Faktor)
        Dim Y As Integer = CInt(Map.Height - (ObjectiveTable(objNr).y * Faktor))
        Dim TeamID As Integer = GetObjCurrentOwner(ObjectiveTable(objNr).id)

        Dim ColorNr As Integer
        Try
            ' As in the other functions, the index value is read once per call and decides both
            ' the icon and the fallback brush.
            ColorNr = TeamTable(TeamID).teamColor
        Catch ex As Exception
            ColorNr = 0
        End Try

        If ColorNr = 0 Then
            If IsNothing(IconVillageWhite) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam0, X + 1, Y - 2, 1, 1)
            Else
                ' Centring matches the town icon: a 3-pixel offset for a 6-pixel image.
                g.DrawImage(IconVillageWhite, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 1 Then
            If IsNothing(IconVillageGreen) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam1, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageGreen, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 2 Then
            If IsNothing(IconVillageBlue) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam2, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageBlue, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 3 Then
            If IsNothing(IconVillageBrown) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam3, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageBrown, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 4 Then
            If IsNothing(IconVillageOrange) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam4, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageOrange, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 5 Then
            If IsNothing(IconVillageYellow) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam5, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageYellow, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 6 Then
            If IsNothing(IconVillageRed) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam6, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageRed, X - 3, Y - 3, 6, 6)
            End If
        ElseIf ColorNr = 7 Then
            If IsNothing(IconVillageGray) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam7, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconVillageGray, X - 3, Y - 3, 6, 6)
            End If
        End If

        ' Namen setzen
        If Names = True Then
            Dim Text As String = GetObjTName(ObjectiveTable(objNr).id)
            Dim FontSize As Integer = 10
            Dim fontTitle As New Font(FF, FontSize, FontStyle.Regular)
            ' Brushes.White is a shared system brush, so it is used here without being created or
            ' disposed, unlike the font.
            g.DrawString(Text, fontTitle, Brushes.White, X, Y)
            fontTitle.Dispose()
        End If

        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    ''' Marks a road intersection with the same flow again, using the intersection icons at 12 by
    ''' 12. The fallback uses BrushCCC, as cities, towns and villages do; among these five functions
    ''' only ports use BrushArmy.
    ''' </summary>
    Public Function DrawIntersection(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap

        ' Zeichnet die Kreuzung in die Karte

        Dim g As Graphics = Graphics.FromImage(Map)
        ' Koordinaten von Pixel (X/Y) zu Meter-Koordinaten umrechnen
        Dim Faktor As Double = CDbl(Map.Width) / CDbl(CampaignTable(0).TheaterSizeX)
        ' Eine BMS-Karte ist 512.000m x 512.000m und enspricht einer Pixel-Kart von 1024x1024Pkt
        ' Das ergibt einen Faktor von 2
        Dim X As Integer = CInt(ObjectiveTable(objNr).x * Faktor)
        ' A negative objective coordinate or one beyond TheaterSizeX gives a pixel outside the
        ' bitmap; the call still completes, and any part that falls off the image is simply not
        ' shown.
        Dim Y As Integer = CInt(Map.Height - (ObjectiveTable(objNr).y * Faktor))
        Dim TeamID As Integer = GetObjCurrentOwner(ObjectiveTable(objNr).id)

        Dim ColorNr As Integer
        Try
            ' Reading the colour index may throw for an unknown owner; the Catch below turns that
            ' into colour 0 so the intersection is still drawn.
            ColorNr = TeamTable(TeamID).teamColor
        Catch ex As Exception
            ColorNr = 0
        End Try

        If ColorNr = 0 Then
            If IsNothing(IconIntersectionWhite) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam0, X + 1, Y - 2, 1, 1)
            Else
                ' The 12 by 12 icon is shifted by 6, half its size, which centres it on the point
                ' like the city, town and village icons.
                g.DrawImage(IconIntersectionWhite, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 1 Then
            If IsNothing(IconIntersectionGreen) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam1, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionGreen, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 2 Then
            If IsNothing(IconIntersectionBlue) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam2, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionBlue, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 3 Then
            If IsNothing(IconIntersectionBrown) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam3, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionBrown, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 4 Then
            If IsNothing(IconIntersectionOrange) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam4, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionOrange, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 5 Then
            If IsNothing(IconIntersectionYellow) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam5, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionYellow, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 6 Then
            If IsNothing(IconIntersectionRed) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam6, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionRed, X - 6, Y - 6, 12, 12)
            End If
        ElseIf ColorNr = 7 Then
            If IsNothing(IconIntersectionGray) Then
                g.FillRectangle(BrushCCC, X, Y - 3, 3, 3)
                g.FillRectangle(BrushTeam7, X + 1, Y - 2, 1, 1)
            Else
                g.DrawImage(IconIntersectionGray, X - 6, Y - 6, 12, 12)
            End If
        End If

        ' Namen setzen
        If Names = True Then
            Dim Text As String = GetObjTName(ObjectiveTable(objNr).id)
            Dim FontSize As Integer = 10
            Dim fontTitle As New Font(FF, FontSize, FontStyle.Regular)
            ' As in every function here, the label is drawn only when Names is True, so one call
            ' can place markers without text.
            g.DrawString(Text, fontTitle, Brushes.White, X, Y)
            fontTitle.Dispose()
        End If

        ' Once the Graphics is released, the same Map can be passed straight into the next Draw
        ' function to add more objectives.
        g.Dispose()
        Return Map

    End Function

#End Region

End Class
