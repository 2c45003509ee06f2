' Paints planning overlays onto a map bitmap the caller passes in, and returns that same bitmap so
' the calls can be chained over one image. Every world position is in feet and becomes a pixel the
' same way: pixel X is the world Y divided by FeetPerPixel, and pixel Y is CampH minus the world
' X, divided by FeetPerPixel, so world X grows up the image. The drawing reads shared form state
' rather than parameters: MapZoom and blnLargeMap pick sizes, checkboxes pick layers, the point
' and line tables supply positions, and blnMapBuilding shrinks point and line markers to tiny
' dots. Each method opens its own Graphics on the bitmap and hands it, with its pens, brushes and
' fonts, to DisposeDrawingObjects once drawing ends. DrawMapPpt and DrawMapLine also write the
' shared FontSize as a side effect.
Imports DorveTo.DorveTo

Partial Public Class fclsMain
    Inherits Form

#Region " Private functions "

#Region " Drawing "

    ''' <summary>
    ''' Draws the nav-offset construction chosen by CampNavOffsets.Modesel. Modesel 0 draws nothing.
    ''' Any other value draws lines from steerpoint tblCampSTPT(NavOffsetStpt) and from pntPUP to
    ''' pntOA1, a magenta circle on pntPUP, and lime triangles on pntOA1 and pntOA2. Modesel 1 adds
    ''' a line and lime circle at pntVIP, Modesel 2 a line and blue circle at pntVRP, and values
    ''' above 2 get only the shared parts.
    ''' </summary>
    Private Function DrawMapNavOffsets(ByVal Map As Bitmap) As Bitmap

        Dim g As Graphics = Graphics.FromImage(Map)
        Dim objPen_NavOff As Pen
        Dim intPenSize As Integer
        ' Both branches give width 1, so the line width does not depend on blnLargeMap.
        If blnLargeMap = True Then intPenSize = 1 Else intPenSize = 1
        Dim objPenColor_NavOff As Color = Color.Black
        objPen_NavOff = New Pen(objPenColor_NavOff, intPenSize)

        Dim ptaOffsetAnchor, ptaOffsetBullseye, ptaOffsetVip, ptaOffsetVrp, ptaOffsetAnchorPrime As PointF

        ' SetNavOffsets runs before Modesel and the pnt* points are read, so what is drawn
        ' reflects the state after that call.
        SetNavOffsets()

        If CampNavOffsets.Modesel = 0 Then
            ' nothing
        Else
            ' Shared feet-to-pixel mapping: with CampH 1,000,000, FalconX 400,000, FalconY 300,000
            ' and FeetPerPixel 500, the pixel is (600, 1200).
            ptaOffsetAnchor.X = tblCampSTPT(NavOffsetStpt).FalconY / FeetPerPixel
            ptaOffsetAnchor.Y = ((CampH - tblCampSTPT(NavOffsetStpt).FalconX) / FeetPerPixel)

            ' The pnt* values use the same world feet as the steerpoint table, with .X the world
            ' X, so .Y feeds the pixel X and .X the flipped pixel Y.
            ptaOffsetVip.X = (pntVIP.Y / FeetPerPixel)
            ptaOffsetVip.Y = ((CampH - pntVIP.X) / FeetPerPixel)
            ptaOffsetVrp.X = (pntVRP.Y / FeetPerPixel)
            ptaOffsetVrp.Y = ((CampH - pntVRP.X) / FeetPerPixel)

            ptaOffsetBullseye.X = (pntPUP.Y / FeetPerPixel)
            ptaOffsetBullseye.Y = ((CampH - pntPUP.X) / FeetPerPixel)

            ptaOffsetAnchorPrime.X = (pntOA1.Y / FeetPerPixel)
            ptaOffsetAnchorPrime.Y = ((CampH - pntOA1.X) / FeetPerPixel)

            Dim ptaOffsetAnchorPrime2 As PointF
            ptaOffsetAnchorPrime2.X = (pntOA2.Y / FeetPerPixel)
            ptaOffsetAnchorPrime2.Y = ((CampH - pntOA2.X) / FeetPerPixel)

            ' Both construction lines end at pntOA1's pixel, which makes it the shared vertex of
            ' the figure.
            g.DrawLine(objPen_NavOff, ptaOffsetAnchor.X, ptaOffsetAnchor.Y, ptaOffsetAnchorPrime.X, ptaOffsetAnchorPrime.Y)
            g.DrawLine(objPen_NavOff, ptaOffsetBullseye.X, ptaOffsetBullseye.Y, ptaOffsetAnchorPrime.X, ptaOffsetAnchorPrime.Y)

            If CampNavOffsets.Modesel = 1 Then
                g.DrawLine(objPen_NavOff, ptaOffsetVip.X, ptaOffsetVip.Y, ptaOffsetBullseye.X, ptaOffsetBullseye.Y)
                ' The 8 by 8 ellipse box starts 4 px up and left of the point, so the circle is
                ' centred on it.
                g.DrawEllipse(Pens.Lime, ptaOffsetVip.X - 4, ptaOffsetVip.Y - 4, 8, 8)
            ElseIf CampNavOffsets.Modesel = 2 Then
                g.DrawLine(objPen_NavOff, ptaOffsetVrp.X, ptaOffsetVrp.Y, ptaOffsetBullseye.X, ptaOffsetBullseye.Y)
                g.DrawEllipse(Pens.DodgerBlue, ptaOffsetVrp.X - 4, ptaOffsetVrp.Y - 4, 8, 8)
            End If

            g.DrawEllipse(Pens.Magenta, ptaOffsetBullseye.X - 4, ptaOffsetBullseye.Y - 4, 8, 8)

            ' A triangle with its apex 4 px above the point and an 8 px wide base 4 px below it.
            ' The Single coordinates are implicitly converted for the Integer Point constructor,
            ' so they are rounded to whole pixels.
            g.DrawPolygon(Pens.Lime, New Point() {New Point(ptaOffsetAnchorPrime.X, ptaOffsetAnchorPrime.Y - 4),
                                                 New Point(ptaOffsetAnchorPrime.X - 4, ptaOffsetAnchorPrime.Y + 4),
                                                 New Point(ptaOffsetAnchorPrime.X + 4, ptaOffsetAnchorPrime.Y + 4)})

            ' The same marker for pntOA2, which takes part in no line here.
            g.DrawPolygon(Pens.Lime, New Point() {New Point(ptaOffsetAnchorPrime2.X, ptaOffsetAnchorPrime2.Y - 4),
                                                 New Point(ptaOffsetAnchorPrime2.X - 4, ptaOffsetAnchorPrime2.Y + 4),
                                                 New Point(ptaOffsetAnchorPrime2.X + 4, ptaOffsetAnchorPrime2.Y + 4)})

        End If

        ' Pen and Graphics are released after the last draw; the bitmap stays with the caller.
        DisposeDrawingObjects(objPen_NavOff, g)

        Return Map

    End Function

    ''' <summary>
    ''' Draws the site layers and the PPT slots. For each enabled layer it walks a table, skips rows
    ''' with Used = 1, converts position and range to pixels, and draws a range disk with an
    ''' outline, a small centre marker and a label. When blnMapBuilding is True it draws only a tiny
    ''' outline square instead. Layers are painted in a fixed order, so later ones cover earlier
    ''' ones, and the 15 PPT slots are painted last, on top.
    ''' </summary>
    Private Function DrawMapPpt(ByVal Map As Bitmap) As Bitmap

        Dim g As Graphics = Graphics.FromImage(Map)
        Dim objPenLineSam, objPenLineSamLarge, objPenLineCheatLaunch, objPenLineCheatOnMove, objPenLineCheatInactive As Pen
        Dim objPenLineOwnSamNoRadar, objPenLineOwnSamOwnSide, objPenLineOwnSearch As Pen
        Dim intSamRngPix As Integer
        Dim dblSamRng As Double
        Dim objFont, objFontSam As Font
        Dim intTextLengthPix As Integer
        Dim cnt As Integer
        ' Fill alpha for the translucent colours below. Color.FromArgb throws ArgumentException
        ' unless the value lies in 0 to 255, so the track bar range must stay inside that.
        Dim intFillAlpha As Integer = trbFill.Value

        Dim objPenColorSam As Color = Color.Yellow
        Dim objPenColorSamSearch As Color = Color.FromArgb(intFillAlpha, 255, 255, 0)
        Dim objPenColorLaunch As Color = Color.Red
        Dim objPenColorLaunchSearch As Color = Color.FromArgb(intFillAlpha, 255, 0, 0)
        Dim objPenColorAdv As Color = Color.Magenta
        Dim objPenColorCheatOnMove As Color = Color.LightGreen
        Dim objPenColorInactive As Color = Color.LightGray
        Dim objPenColorOwnside As Color = Color.Green
        Dim objPenColorOwnSearch As Color = Color.FromArgb(intFillAlpha, 0, 128, 0)
        ' FromArgb(alpha, baseColor) keeps light gray's RGB and replaces only its alpha.
        Dim objPenColorOwnSamNoRadar As Color = Color.FromArgb(intFillAlpha, objPenColorInactive)
        Dim objPenColorOwnSamOwnSide As Color = Color.Blue
        Dim objPenColorOwnSamOwnSearch As Color = Color.FromArgb(intFillAlpha, 0, 0, 255)
        Dim objPenColorWarn As Color = Color.Purple
        Dim objPenColorWarnSearch As Color = Color.FromArgb(intFillAlpha, 170, 0, 255)

        ' The layer colours follow the colour variables rather than the brush names. For example,
        ' objBrushOwnside is built from the opaque magenta objPenColorAdv, and objBrushOwnSearch
        ' is translucent green.
        Dim objBrushSam As New SolidBrush(objPenColorSam)
        Dim objBrushSamSearch As New SolidBrush(objPenColorSamSearch)
        Dim objBrushLaunch As New SolidBrush(objPenColorLaunch)
        Dim objBrushLaunchSearch As New SolidBrush(objPenColorLaunchSearch)
        Dim objBrushOwnside As New SolidBrush(objPenColorAdv)
        Dim objBrushOnMove As New SolidBrush(objPenColorCheatOnMove)
        Dim objBrushOwnSearch As New SolidBrush(objPenColorOwnSearch)
        Dim objBrushOwnSamNoRadar As New SolidBrush(objPenColorOwnSamNoRadar)
        Dim objBrushOwnSamOwnSides As New SolidBrush(objPenColorOwnSamOwnSide)
        Dim objBrushOwnSamOwnSearch As New SolidBrush(objPenColorOwnSamOwnSearch)
        Dim objBrushWarn As New SolidBrush(objPenColorWarn)
        Dim objBrushWarnSearch As New SolidBrush(objPenColorWarnSearch)

        ' Pens work the same way: objPenLineSam is red, objPenLineSamLarge yellow,
        ' objPenLineOwnSamNoRadar green and objPenLineOwnSearch purple.
        objPenLineSamLarge = New Pen(objPenColorSam, 2)
        objPenLineSam = New Pen(objPenColorLaunch, 2)

        objPenLineCheatInactive = New Pen(objPenColorInactive, 2)
        objPenLineCheatLaunch = New Pen(objPenColorAdv, 2)
        objPenLineCheatOnMove = New Pen(objPenColorCheatOnMove, 2)
        objPenLineOwnSamNoRadar = New Pen(objPenColorOwnside, 2)
        objPenLineOwnSamOwnSide = New Pen(objPenColorOwnSamOwnSide, 2)
        objPenLineOwnSearch = New Pen(objPenColorWarn, 2)

        ' Widths and FontSize come in three zoom tiers: below 2, below 3, and 3 or more. A large
        ' map at MapZoom 2.5 gets width 4 and FontSize 12, and a small map at 1.5 gets width 3 and
        ' FontSize 14. objPenLineCheatInactive is not in these lists and keeps width 2 at every
        ' zoom.
        If blnLargeMap = True Then
            If MapZoom < 2.0 Then
                FontSize = 28
                objPenLineCheatLaunch.Width = 6
                objPenLineSam.Width = 6
                objPenLineSamLarge.Width = 6
                objPenLineCheatOnMove.Width = 6
                objPenLineOwnSamNoRadar.Width = 6
                objPenLineOwnSamOwnSide.Width = 6
                objPenLineOwnSearch.Width = 6
            ElseIf MapZoom < 3.0 Then
                FontSize = 12
                objPenLineCheatLaunch.Width = 4
                objPenLineSam.Width = 4
                objPenLineSamLarge.Width = 4
                objPenLineCheatOnMove.Width = 4
                objPenLineOwnSamNoRadar.Width = 4
                objPenLineOwnSamOwnSide.Width = 4
                objPenLineOwnSearch.Width = 4
            Else
                FontSize = 10
                objPenLineCheatLaunch.Width = 2
                objPenLineSam.Width = 2
                objPenLineSamLarge.Width = 2
                objPenLineCheatOnMove.Width = 2
                objPenLineOwnSamNoRadar.Width = 2
                objPenLineOwnSamOwnSide.Width = 2
                objPenLineOwnSearch.Width = 2
            End If
        Else
            If MapZoom < 2.0 Then
                FontSize = 14
                objPenLineCheatLaunch.Width = 3
                objPenLineSam.Width = 3
                objPenLineSamLarge.Width = 3
                objPenLineCheatOnMove.Width = 3
                objPenLineOwnSamNoRadar.Width = 3
                objPenLineOwnSamOwnSide.Width = 3
                objPenLineOwnSearch.Width = 3
            ElseIf MapZoom < 3.0 Then
                FontSize = 12
                objPenLineCheatLaunch.Width = 2
                objPenLineSam.Width = 2
                objPenLineSamLarge.Width = 2
                objPenLineCheatOnMove.Width = 2
                objPenLineOwnSamNoRadar.Width = 2
                objPenLineOwnSamOwnSide.Width = 2
                objPenLineOwnSearch.Width = 2
            Else
                FontSize = 10
                objPenLineCheatLaunch.Width = 1
                objPenLineSam.Width = 1
                objPenLineSamLarge.Width = 1
                objPenLineCheatOnMove.Width = 1
                objPenLineOwnSamNoRadar.Width = 1
                objPenLineOwnSamOwnSide.Width = 1
                objPenLineOwnSearch.Width = 1
            End If

        End If

        ' FontSize is the shared field just set, and it stays changed after this method returns.
        objFontSam = New Font("GenericSansSerif", FontSize, FontStyle.Regular)
        objFont = New Font("GenericSansSerif", FontSize, FontStyle.Bold)

        ' This Font constructor measures size in points by default, so this equals FontSize
        ' rounded to an integer; it scales every label offset below.
        Dim intFontSize As Integer = CInt(objFontSam.SizeInPoints)

        ' The recon layer reads tblAF_PPT up to the separate count nmbOfPPT rather than the array
        ' length. A count of 0 draws nothing.
        If blnRecon = True Then
            cnt = 0
            Do Until cnt = nmbOfPPT
                ' Rows flagged Used = 1 are skipped, here and in every table loop below.
                If tblAF_PPT(cnt).Used <> 1 Then
                    Dim intPixPosX As Integer = CInt(tblAF_PPT(cnt).FalconX)
                    Dim intPixPosY As Integer = CInt(tblAF_PPT(cnt).FalconY)
                    Dim strName As String = tblAF_PPT(cnt).Code
                    ' The range comes from GetSAMRng applied to the type name GetSAMName returns
                    ' for the code. It is divided by FeetPerPixel like the position, so it is
                    ' taken as feet.
                    Dim strType As String = GetSAMName(strName)
                    dblSamRng = GetSAMRng(strType)
                    ' In VB, comparing a String with Nothing treats Nothing as empty, so a missing
                    ' code and an empty code both give offset 0. Otherwise the label shifts left
                    ' by half its length times the point size: a 6-character code at size 10 moves
                    ' 30 px.
                    If strName <> Nothing Then
                        intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                    Else
                        intTextLengthPix = 0
                    End If
                    ' intPixPosX and intPixPosY start as world X and Y and swap meaning here.
                    ' intPixPosY becomes the pixel X and intPixPosX the flipped pixel Y, which is
                    ' why the drawing calls pass intPixPosY first. CInt has already rounded the
                    ' world values, to even on halves.
                    intPixPosY = CInt(intPixPosY / FeetPerPixel)
                    intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                    ' A 30,000 ft range at 500 ft per pixel gives a 60 px radius.
                    intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                    If blnMapBuilding = False Then
                        Dim pntPos As Point
                        ' The box starts one radius up and left of the centre and is two radii
                        ' wide, so the disk is centred on the site. Centre (600, 1200) with radius
                        ' 60 gives box (540, 1140, 120, 120).
                        pntPos.X = intPixPosY - intSamRngPix
                        pntPos.Y = intPixPosX - intSamRngPix
                        Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                        ' Recon sites get a translucent yellow disk, a yellow outline, and an
                        ' opaque yellow marker and label.
                        g.FillEllipse(objBrushSamSearch, objREllips)
                        g.DrawEllipse(objPenLineSamLarge, objREllips)
                        ' A black 2 by 2 box around a one-pixel fill marks the exact site, and the
                        ' label sits 5 px below it.
                        g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                        g.FillRectangle(objBrushSam, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        g.DrawString(strName, objFontSam, objBrushSam, intPixPosY - intTextLengthPix, intPixPosX + 5)
                    Else
                        ' While the map is being built, only a small outline in the layer's pen is
                        ' drawn, with no disk or label.
                        g.DrawRectangle(objPenLineSam, intPixPosY - 1, intPixPosX - 1, 1, 1)
                    End If

                End If
                cnt = cnt + 1
            Loop
        End If

        ' Enemy search radars, bounded by the count nmbOfEnemySearchRadar and drawn in translucent
        ' purple with purple outline, marker and label.
        If chbSearch.Checked = True Then
            cnt = 0
            If nmbOfEnemySearchRadar <> 0 Then

                Do Until cnt = nmbOfEnemySearchRadar
                    If tblEnemySearchRadar(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblEnemySearchRadar(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblEnemySearchRadar(cnt).FalconY)
                        Dim strName As String = tblEnemySearchRadar(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        ' The large option triples the range before conversion: 20,000 ft becomes
                        ' 60,000 ft, which is 120 px at 500 ft per pixel.
                        If chbSearchLarge.Checked = True Then dblSamRng = dblSamRng * 3
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                        If blnMapBuilding = False Then
                            Dim pntPos As Point
                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix
                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            g.FillEllipse(objBrushWarnSearch, objREllips)
                            g.DrawEllipse(objPenLineOwnSearch, objREllips)
                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushWarn, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushWarn, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineOwnSearch, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If
                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If

        ' This layer and the next four loop over the full array length and skip a zero-length
        ' array, so each table must be an allocated array, possibly empty.
        If chbCheatSamNoSpot.Checked = True Then
            cnt = 0
            Dim cntMax As Integer
            cntMax = tblCheat_PptNoSpot.Length
            If cntMax <> 0 Then

                Do Until cnt = cntMax
                    If tblCheat_PptNoSpot(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblCheat_PptNoSpot(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblCheat_PptNoSpot(cnt).FalconY)
                        Dim strName As String = tblCheat_PptNoSpot(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                        If blnMapBuilding = False Then
                            Dim pntPos As Point
                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix
                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            ' The fill here is fully opaque magenta, so these disks hide the map
                            ' and any earlier layer beneath them.
                            g.FillEllipse(objBrushOwnside, objREllips)
                            g.DrawEllipse(objPenLineCheatLaunch, objREllips)
                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushOwnside, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushOwnside, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineCheatLaunch, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If
                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If

        ' On-move sites use opaque light green for the fill, outline, marker and label.
        If chbCheatSamOnMove.Checked = True Then
            cnt = 0
            Dim cntMax As Integer
            cntMax = tblCheat_PptOnMove.Length
            If cntMax <> 0 Then

                Do Until cnt = cntMax
                    If tblCheat_PptOnMove(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblCheat_PptOnMove(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblCheat_PptOnMove(cnt).FalconY)
                        Dim strName As String = tblCheat_PptOnMove(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)


                        If blnMapBuilding = False Then
                            Dim pntPos As Point
                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix
                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            g.FillEllipse(objBrushOnMove, objREllips)
                            g.DrawEllipse(objPenLineCheatOnMove, objREllips)
                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushOnMove, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushOnMove, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineCheatOnMove, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If

                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If

        ' Inactive sites are drawn in light gray.
        If chbCheatSamInActive.Checked = True Then
            cnt = 0
            Dim cntMax As Integer
            cntMax = tblCheat_PptInActive.Length
            If cntMax <> 0 Then

                Do Until cnt = cntMax
                    If tblCheat_PptInActive(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblCheat_PptInActive(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblCheat_PptInActive(cnt).FalconY)
                        Dim strName As String = tblCheat_PptInActive(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                        If blnMapBuilding = False Then
                            Dim pntPos As Point

                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix

                            If blnVersion = True Then
                                g.DrawEllipse(objPenLineCheatInactive, pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            Else
                                g.DrawEllipse(objPenLineCheatInactive, pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            End If

                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            ' The fill is translucent light gray and the outline is redrawn over
                            ' it. The marker and label use the same translucent brush, so they
                            ' fade with the fill setting.
                            g.FillEllipse(objBrushOwnSamNoRadar, objREllips)
                            g.DrawEllipse(objPenLineCheatInactive, objREllips)

                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushOwnSamNoRadar, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushOwnSamNoRadar, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineCheatInactive, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If
                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If


        ' Sites without radar get a translucent green disk with a green outline; marker and label
        ' use the translucent fill brush.
        If chbShowSamNoRadar.Checked = True Then
            cnt = 0
            Dim cntMax As Integer
            cntMax = tblSamNoRadar.Length
            If cntMax <> 0 Then

                Do Until cnt = cntMax
                    If tblSamNoRadar(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblSamNoRadar(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblSamNoRadar(cnt).FalconY)
                        Dim strName As String = tblSamNoRadar(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        ' A row at world 0,0 counts as empty and is skipped. cnt must be advanced
                        ' before Continue Do because the increment at the loop's end is jumped
                        ' over; without it the loop would revisit the same row forever.
                        If intPixPosY = 0 And intPixPosX = 0 Then
                            cnt = cnt + 1
                            Continue Do
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                        If blnMapBuilding = False Then
                            Dim pntPos As Point
                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix
                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            g.FillEllipse(objBrushOwnSearch, objREllips)
                            g.DrawEllipse(objPenLineOwnSamNoRadar, objREllips)
                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushOwnSearch, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushOwnSearch, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineOwnSamNoRadar, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If
                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If

        ' Own-side SAMs get a translucent blue disk, a blue outline, and an opaque blue marker and
        ' label. Rows at 0,0 are skipped as above.
        If chbShowSamOwnside.Checked = True Then
            cnt = 0
            Dim cntMax As Integer
            cntMax = tblSamOwnSide.Length
            If cntMax <> 0 Then

                Do Until cnt = cntMax
                    If tblSamOwnSide(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblSamOwnSide(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblSamOwnSide(cnt).FalconY)
                        Dim strName As String = tblSamOwnSide(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        If intPixPosY = 0 And intPixPosX = 0 Then
                            cnt = cnt + 1
                            Continue Do
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                        If blnMapBuilding = False Then
                            Dim pntPos As Point
                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix
                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            g.FillEllipse(objBrushOwnSamOwnSearch, objREllips)
                            g.DrawEllipse(objPenLineOwnSamOwnSide, objREllips)
                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushOwnSamOwnSides, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushOwnSamOwnSides, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineOwnSamOwnSide, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If
                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If

        ' Friendly search radars use the same purple look as the enemy ones, but with no range
        ' tripling.
        If chbShowSearchOwnside.Checked = True Then
            cnt = 0
            If nmbOfFriendlySearchRadar <> 0 Then

                Do Until cnt = nmbOfFriendlySearchRadar
                    If tblFriendlySearchRadar(cnt).Used <> 1 Then
                        Dim intPixPosX As Integer = CInt(tblFriendlySearchRadar(cnt).FalconX)
                        Dim intPixPosY As Integer = CInt(tblFriendlySearchRadar(cnt).FalconY)
                        Dim strName As String = tblFriendlySearchRadar(cnt).Code
                        Dim strType As String = GetSAMName(strName)
                        dblSamRng = GetSAMRng(strType)
                        If strName <> Nothing Then
                            intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                        Else
                            intTextLengthPix = 0
                        End If
                        intPixPosY = CInt(intPixPosY / FeetPerPixel)
                        intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
                        intSamRngPix = CInt(dblSamRng / FeetPerPixel)

                        If blnMapBuilding = False Then
                            Dim pntPos As Point
                            pntPos.X = intPixPosY - intSamRngPix
                            pntPos.Y = intPixPosX - intSamRngPix
                            Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                            g.FillEllipse(objBrushWarnSearch, objREllips)
                            g.DrawEllipse(objPenLineOwnSearch, objREllips)
                            g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                            g.FillRectangle(objBrushWarn, intPixPosY - 1, intPixPosX - 1, 1, 1)
                            g.DrawString(strName, objFontSam, objBrushWarn, intPixPosY - intTextLengthPix, intPixPosX + 5)
                        Else
                            g.DrawRectangle(objPenLineOwnSearch, intPixPosY - 1, intPixPosX - 1, 1, 1)
                        End If
                    End If
                    cnt = cnt + 1
                Loop
            End If
        End If

        ' The 15 PPT slots are drawn whatever the checkboxes say. They come from the campaign
        ' table when cntDTC.blnCamp_TE is True and from the mission table otherwise.
        cnt = 0
        Do Until cnt = 15
            Dim intPixPosX As Integer
            Dim intPixPosY As Integer
            Dim strName As String
            If cntDTC.blnCamp_TE = True Then
                intPixPosX = CInt(tblCampPPT(cnt).FalconX)
                intPixPosY = CInt(tblCampPPT(cnt).FalconY)
                ' Unlike the layers above, the range here is looked up from the row's Name
                ' directly, not through GetSAMName on the code.
                dblSamRng = GetSAMRng(tblCampPPT(cnt).Name)
                If blnPPTnr = True Then
                    ' Because + binds tighter than &, this is (Code + "/") & (cnt + 56): slot 0
                    ' ends in /56 and slot 14 in /70. The longer label is shifted 8 px less to the
                    ' left.
                    strName = tblCampPPT(cnt).Code + "/" & cnt + 56
                    If strName <> Nothing Then
                        intTextLengthPix = CInt(strName.Length / 2 * intFontSize - 8)
                    Else
                        intTextLengthPix = 0
                    End If
                Else
                    strName = tblCampPPT(cnt).Code
                    If strName <> Nothing Then
                        intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                    Else
                        intTextLengthPix = 0
                    End If
                End If
            Else
                ' Mission slots are read exactly as the campaign ones above, including the
                ' numbered-label option.
                intPixPosX = CInt(tblMissionPPT(cnt).FalconX)
                intPixPosY = CInt(tblMissionPPT(cnt).FalconY)
                dblSamRng = GetSAMRng(tblMissionPPT(cnt).Name)
                If blnPPTnr = True Then
                    strName = tblMissionPPT(cnt).Code + "/" & cnt + 56
                    If strName <> Nothing Then
                        intTextLengthPix = CInt(strName.Length / 2 * intFontSize - 8)
                    Else
                        intTextLengthPix = 0
                    End If
                Else
                    strName = tblMissionPPT(cnt).Code
                    If strName <> Nothing Then
                        intTextLengthPix = CInt(strName.Length / 2 * intFontSize)
                    Else
                        intTextLengthPix = 0
                    End If
                End If

            End If

            ' Empty 0,0 slots are skipped, with cnt advanced by hand as in the layer loops.
            If intPixPosY = 0 And intPixPosX = 0 Then
                cnt = cnt + 1
                Continue Do
            End If

            intPixPosY = CInt(intPixPosY / FeetPerPixel)
            intPixPosX = CInt((CampH - intPixPosX) / FeetPerPixel)
            intSamRngPix = CInt(dblSamRng / FeetPerPixel)

            If blnMapBuilding = False Then
                Dim pntPos As Point
                pntPos.X = intPixPosY - intSamRngPix
                pntPos.Y = intPixPosX - intSamRngPix
                Dim objREllips As New Rectangle(pntPos.X, pntPos.Y, intSamRngPix * 2, intSamRngPix * 2)
                ' A translucent red disk with a red outline, marker and label; it is painted after
                ' all layers, so it lies on top.
                g.FillEllipse(objBrushLaunchSearch, objREllips)
                g.DrawEllipse(objPenLineSam, objREllips)
                g.DrawRectangle(Pens.Black, intPixPosY - 2, intPixPosX - 2, 2, 2)
                g.FillRectangle(objBrushLaunch, intPixPosY - 1, intPixPosX - 1, 1, 1)
                g.DrawString(strName, objFontSam, System.Drawing.Brushes.Red, intPixPosY - intTextLengthPix, intPixPosX + 5)
            Else
                g.DrawRectangle(objPenLineSam, intPixPosY - 1, intPixPosX - 1, 1, 1)
            End If
            cnt = cnt + 1
        Loop

        ' All pens, brushes, fonts and the Graphics are released together, so any drawing object
        ' added to this method needs adding to this call too.
        DisposeDrawingObjects(objBrushSam, objBrushSamSearch, objBrushLaunch, objBrushLaunchSearch,
                              objBrushOwnside, objBrushOnMove, objBrushOwnSearch, objBrushOwnSamNoRadar,
                              objBrushOwnSamOwnSides, objBrushOwnSamOwnSearch, objBrushWarn,
                              objBrushWarnSearch, objPenLineSam, objPenLineSamLarge, objPenLineCheatLaunch,
                              objPenLineCheatOnMove, objPenLineCheatInactive, objPenLineOwnSamNoRadar,
                              objPenLineOwnSamOwnSide, objPenLineOwnSearch, objFont, objFontSam, g)

        Return Map

    End Function

    ''' <summary>
    ''' Draws the nav line from 20 slots in four groups of five (0–4, 5–9, 10–14, 15–19). Each
    ''' non-empty point gets a circle, and consecutive non-empty points within a group are joined by
    ''' segments. The first slot of each group, and any point that follows an empty slot, start a
    ''' new run with no incoming segment.
    ''' </summary>
    Private Function DrawMapLine(ByVal Map As Bitmap) As Bitmap

        Dim g As Graphics = Graphics.FromImage(Map)
        Dim objPenColorNav As Color = Color.LightGray
        Dim objPen_Line As Pen = New Pen(objPenColorNav, 2)
        Dim objPen_LineBorder As Pen = New Pen(Brushes.Black, 1)

        ' The same zoom tiers as DrawMapPpt but with different sizes. FontSize is written to the
        ' shared field again although no text is drawn here. On the small map at zoom 2 or more,
        ' the border pen keeps its initial width 1.
        If blnLargeMap = True Then
            If MapZoom < 2.0 Then
                FontSize = 28
                objPen_Line.Width = 6
                objPen_LineBorder.Width = 2
            ElseIf MapZoom < 3.0 Then
                FontSize = 24
                objPen_Line.Width = 3
                objPen_LineBorder.Width = 1
            Else
                FontSize = 20
                objPen_Line.Width = 2
                objPen_LineBorder.Width = 1
            End If
        Else
            If MapZoom < 2.0 Then
                FontSize = 14
                objPen_Line.Width = 3
                objPen_LineBorder.Width = 1
            ElseIf MapZoom < 3.0 Then
                FontSize = 12
                objPen_Line.Width = 2
            Else
                FontSize = 10
                objPen_Line.Width = 1
            End If
        End If


        ' These persist across iterations so that each segment can start at the previous point's
        ' pixel.
        Dim intLinePixPosXLast, intLinePixPosYLast As Integer
        Dim intLinePixPosX, intLinePixPosY As Integer
        Dim blnLastEmpty As Boolean
        ' drawing nav line
        For cnt As Integer = 0 To 19
            ' The previous point is taken before the current one is loaded. After a 0,0 slot is
            ' skipped, it still holds the raw unconverted values of that slot, so the next point
            ' gets no segment from it.
            intLinePixPosXLast = intLinePixPosX
            intLinePixPosYLast = intLinePixPosY
            ' Callsign takes priority over mission when both are checked; with neither checked,
            ' the campaign line is used.
            If chbCallsign.Checked = True Then
                intLinePixPosX = CInt(tblCampLine(cnt).FalconX)
                intLinePixPosY = CInt(tblCampLine(cnt).FalconY)
            ElseIf chbMission.Checked = True Then
                intLinePixPosX = CInt(tblMissionLine(cnt).FalconX)
                intLinePixPosY = CInt(tblMissionLine(cnt).FalconY)
            Else
                intLinePixPosX = CInt(tblCampLine(cnt).FalconX)
                intLinePixPosY = CInt(tblCampLine(cnt).FalconY)
            End If

            ' A 0,0 entry marks an unused slot.
            If intLinePixPosY = 0 And intLinePixPosX = 0 Then
                blnLastEmpty = True
                Continue For
            End If
            Dim blnFromEmpty As Boolean = blnLastEmpty
            blnLastEmpty = False
            ' The same swap as in the PPT layers: the Y variable becomes the pixel X and the X
            ' variable the flipped pixel Y.
            intLinePixPosY = CInt(intLinePixPosY / FeetPerPixel)
            intLinePixPosX = CInt((CampH - intLinePixPosX) / FeetPerPixel)

            If blnMapBuilding = True Then
                ' While building the map, each point is only a white dot and no segments are
                ' drawn, though the previous-point tracking above still runs.
                g.FillRectangle(Brushes.White, intLinePixPosY - 1, intLinePixPosX - 1, 1, 1)
            Else
                ' The 8 px circle's box starts 5 px up and left, so its centre is 1 px up and left
                ' of the point. That matches the -1 offset both segment ends use, so the lines
                ' meet the circle centres.
                g.DrawEllipse(objPen_Line, intLinePixPosY - 5, intLinePixPosX - 5, 8, 8)
                ' Group starts and points after a gap draw no segment. With slots 1 and 3 filled
                ' and slot 2 empty, slot 3 is not joined to slot 1, and slot 5 is never joined to
                ' slot 4.
                If cnt = 0 Or cnt = 5 Or cnt = 10 Or cnt = 15 Or blnFromEmpty Then Continue For
                g.DrawLine(objPen_Line, intLinePixPosYLast - 1, intLinePixPosXLast - 1, intLinePixPosY - 1, intLinePixPosX - 1)

                If objPen_Line.Width >= 2 Then
                End If

            End If
        Next

        DisposeDrawingObjects(objPen_Line, objPen_LineBorder, g)

        Return Map

    End Function

#End Region

#End Region

End Class
