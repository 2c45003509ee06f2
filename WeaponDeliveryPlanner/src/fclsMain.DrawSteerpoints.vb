' Draws the map overlays onto a bitmap: airstrips with their labels, navaid beacons and range
' circles, the routes of the other flights in a package, the selected steerpoint route, and
' track/distance labels on each leg. Each drawing function takes the bitmap, opens a Graphics on
' it, picks font sizes and pen widths from blnLargeMap and MapZoom, and returns the bitmap. Each
' one converts world feet to pixels by dividing by FeetPerPixel and flipping the vertical axis
' against CampH, because image rows grow downward. FontSize is form-level state that the first
' four functions set and DrawMapTrkDist reads for its label offsets. Each function hands its pens,
' brushes, fonts and Graphics to DisposeDrawingObjects before returning.
Option Compare Binary
Option Explicit On 


Imports System.Math
Imports DorveTo
Imports DorveTo.F4Structs

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

    '**************************************************************************************************
    ' Form variables


    Private Function DrawMapAirstrips(ByVal Map As Bitmap) As Bitmap
        '**************************************************************************************************
        ' Draws the Airstrips in the core areas on the map
        Dim M_X, M_Y As Integer

        Dim LineBrush, AirstripBrush As SolidBrush
        Dim ObjNr As Integer
        Dim CpIcon As Integer
        Dim Slot_class, sub_class, Sp_class As Integer
        Dim Color1, Color2 As Color
        Dim TcnX, TcnY, UHF As String
        Dim Fnt_STPT As Integer


        ' Text sizes step down as MapZoom grows, with a larger set for the large map. For example,
        ' a small map at MapZoom 2.5 gets FontSize 12 for names and 6 for the frequency lines.
        ' FontSize is shared form state, so this assignment also changes what later routines read.
        If blnLargeMap = True Then
            If MapZoom < 2 Then
                FontSize = 28
                Fnt_STPT = 14
            ElseIf MapZoom < 3 Then
                FontSize = 24
                Fnt_STPT = 12
            Else
                FontSize = 16
                Fnt_STPT = 10
            End If
        Else
            If MapZoom < 2 Then
                FontSize = 14
                Fnt_STPT = 8
            ElseIf MapZoom < 3 Then
                FontSize = 12
                Fnt_STPT = 6
            Else
                FontSize = 10
                Fnt_STPT = 6
            End If
        End If

        Dim objgraphics As Graphics

        Dim sp As Integer
        Dim tcn As String
        Dim NamebFont, WypFont As Font

        ' SmallFont is used for the frequency and TACAN lines and WypFont for the name, ICAO and
        ' IATA labels.
        Dim SmallFont As Font = New Font(FF, Fnt_STPT, FontStyle.Regular)
        WypFont = New Font(FF, FontSize, FontStyle.Regular)
        NamebFont = New Font(FF, FontSize, FontStyle.Bold)

        Color1 = Color.Lime
        Color2 = Color.Lime

        ' LineBrush starts as Lime on a white map or LightYellow otherwise. The text-colour combo
        ' below can override that.
        If chbWhiteMap.Checked = True Then
            Color1 = Color.Lime
            Color2 = Color.Blue
        Else
            Color1 = Color.LightYellow
            Color2 = Color.Blue
        End If
        LineBrush = New SolidBrush(Color1)
        AirstripBrush = New SolidBrush(Color2)

        objgraphics = Graphics.FromImage(Map)

        ' Any combo text other than White, Black or ONC keeps the map-dependent colour chosen
        ' above.
        If cboTextColor.Text = "White" Then
            LineBrush.Color = Color.White
        ElseIf cboTextColor.Text = "Black" Then
            LineBrush.Color = Color.Black
        ElseIf cboTextColor.Text = "ONC" Then
            LineBrush.Color = Color.FromArgb(255, 77, 54, 126)
        End If

        ' Only entries whose objType is 2 are drawn. Every other entry in tblABCoords is passed
        ' over.
        For ObjNr = 0 To tblABCoords.Length - 1
            sp = tblABCoords(ObjNr).objType
            ' Find Airstrips
            If sp = 2 Then
                ' Get the telecon frequencies to display if in namemode 
                TcnY = CStr(tblABCoords(ObjNr).FalconX)
                ' The horizontal pixel comes from FalconY and the vertical one from FalconX. This
                ' is the same axis pairing that the steerpoint routines use with their Y and X
                ' variables.
                TcnX = CStr(tblABCoords(ObjNr).FalconY)
                ' The frequency label uses UHF unless it reads "0.000", then VHF unless that also
                ' reads "0.000", and otherwise it is left blank. Because these are string
                ' comparisons, a value written as "0" would not count as empty.
                If tblABCoords(ObjNr).UHF = "0.000" Then
                    If tblABCoords(ObjNr).VHF = "0.000" Then
                        UHF = ""
                    Else
                        UHF = tblABCoords(ObjNr).VHF
                    End If
                Else
                    UHF = tblABCoords(ObjNr).UHF
                End If
                tcn = tblABCoords(ObjNr).TCN
                ' Worked example: with CampH 1,000,000 ft, FeetPerPixel 500 and a FalconX of
                ' 200,000, M_Y = (1,000,000 − 200,000) / 500 = 1600. The Integer assignment rounds
                ' any fractional pixel.
                M_X = TcnX / FeetPerPixel
                M_Y = (CampH - TcnY) / FeetPerPixel
                ' The marker is a 3×3 black square with a 1-pixel dot of the text colour in its
                ' centre. It is drawn when debugging is on or when blnThrFound is False, so both
                ' conditions together draw it twice on the same spot.
                If blnDebug = True Then
                    objgraphics.FillRectangle(Brushes.Black, M_X - 1, M_Y - 1, 3, 3)
                    objgraphics.FillRectangle(LineBrush, M_X, M_Y, 1, 1)
                End If
                If blnThrFound = False Then
                    objgraphics.FillRectangle(Brushes.Black, M_X - 1, M_Y - 1, 3, 3)
                    objgraphics.FillRectangle(LineBrush, M_X, M_Y, 1, 1)
                End If
                ' The name sits just right of and below the point. The frequency line goes one
                ' name line plus one small line plus 6 px further down, and the TACAN line one
                ' more small line plus 4 px below that. For example, at FontSize 12 and Fnt_STPT
                ' 6, the lines sit 24 and 34 px below M_Y.
                If blnName = True Then
                    objgraphics.DrawString(tblABCoords(ObjNr).Name, WypFont, LineBrush, M_X + 2, M_Y + 2)
                    objgraphics.DrawString(UHF, SmallFont, LineBrush, M_X + 8, M_Y + FontSize + Fnt_STPT + 6)
                    objgraphics.DrawString(tcn, SmallFont, LineBrush, M_X + 8, M_Y + FontSize + (Fnt_STPT * 2 + 10))
                End If
                ' ICAO and IATA labels use the same position as the name, so enabling more than
                ' one label mode draws them on top of each other.
                If blnICAO = True Then objgraphics.DrawString(tblABCoords(ObjNr).ICAO, WypFont, LineBrush, M_X + 2, M_Y + 2)
                If blnIATA = True Then objgraphics.DrawString(tblABCoords(ObjNr).IATA, WypFont, LineBrush, M_X + 2, M_Y + 2)
            End If
        Next
        '**************************************************************************************************
        ' Now after the airstrips also draw the HWY-strips and mark them as bew=ing Air OK
        If blnThrFound = True Then
            ' Highway strips are searched only when blnThrFound is True. Empty ObjectiveTable
            ' slots are skipped.
            For ObjNr = 0 To ObjectiveTable.Length - 1
                If IsNothing(ObjectiveTable(ObjNr)) Then
                    Continue For
                End If
                ' The entity type is offset by 100 to index classTableEntries, and the first three
                ' classInfo_ bytes form the class triple that is tested below.
                CpIcon = ObjectiveTable(ObjNr).entityType - 100
                Slot_class = classTableEntries(CpIcon).vuClassData.classInfo_(0)
                sub_class = classTableEntries(CpIcon).vuClassData.classInfo_(1)
                Sp_class = classTableEntries(CpIcon).vuClassData.classInfo_(2)

                ' Only objectives whose class triple is exactly 3, 4, 2 are handed to
                ' DrawHighwayStrip, which returns the bitmap that later drawing continues on.
                If Slot_class = 3 Then
                    If sub_class = 4 Then
                        If Sp_class = 2 Then
                            Map = DrawHighwayStrip(Map, ObjNr, False)
                        End If
                    End If
                End If
            Next
        End If
        ' NamebFont and AirstripBrush are created above and are disposed here together with the
        ' objects that are actually drawn with.
        DisposeDrawingObjects(objgraphics, SmallFont, WypFont, NamebFont, LineBrush, AirstripBrush)
        Return Map
    End Function


    Private Function DrawMapVortac(ByVal Map As Bitmap) As Bitmap
        '**************************************************************************************************
        ' Draws the Navaids in the core areas on the map
        Dim River, Border As Color
        Dim LineBrush As SolidBrush
        Dim FontThickness As Integer
        Dim objgraphics As Graphics
        Dim teken As Pen
        Dim RangeNM, RangeFt, RangePixls As Double

        Dim M_X, M_Y As Integer

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Get the color of the vortac beams and the slider value for them

        Dim vorVal As Integer = trbFill.Value
        ' The slider value becomes the alpha of the blue fill, so it must lie within 0–255, or
        ' Color.FromArgb throws. The outline pen uses a fixed opaque colour.
        River = Color.FromArgb(vorVal, 0, 0, 255)
        Border = Color.FromArgb(77, 54, 126)
        Dim Copied As Color = Color.Black
        LineBrush = New SolidBrush(River)
        teken = New Pen(Border, 1)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ' Measure, draw and color a vortac beam
        Dim ContVor As Integer
        ' Pen width scales with zoom in the same three steps as the fonts: 4 px below zoom 2, 3 px
        ' below zoom 3, and 2 px otherwise.
        If blnLargeMap = True Then
            If MapZoom < 2 Then
                FontSize = 28
                FontThickness = 14
                teken.Width = 4
            ElseIf MapZoom < 3 Then
                FontSize = 24
                FontThickness = 12
                teken.Width = 3
            Else
                FontSize = 20
                FontThickness = 10
                teken.Width = 2
            End If
        Else
            If MapZoom < 2 Then
                FontSize = 14
                FontThickness = 8
                teken.Width = 4
            ElseIf MapZoom < 3 Then
                FontSize = 12
                FontThickness = 6
                teken.Width = 3
            Else
                FontSize = 10
                FontThickness = 6
                teken.Width = 2
            End If
        End If

        Dim NavNr As Integer
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'First draw the Beacons
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        For NavNr = 0 To tblNavaids.Length - 1
            ' A navaid with either grid coordinate equal to zero is treated as unplaced and gets
            ' no beacon.
            If tblNavaids(NavNr).TcnGridX = 0 Or tblNavaids(NavNr).TcnGridY = 0 Then
                Continue For
            Else
                ' Beacons are drawn before the Graphics below is created, so the circles are
                ' painted on whatever bitmap DrawNavBeacon returns.
                Map = DrawNavBeacon(Map, NavNr, True)
            End If
        Next
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Now draw the coverage area and the LOS envelope
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        objgraphics = Graphics.FromImage(Map)

        ' This second pass repeats the zero-coordinate filter, so circles appear only for navaids
        ' that also received a beacon.
        For NavNr = 0 To tblNavaids.Length - 1
            'Don't draw when a coordinate is equal to zero
            If tblNavaids(NavNr).TcnGridX = 0 Or tblNavaids(NavNr).TcnGridY = 0 Then
                Continue For
            Else
                ' Grid values are converted to feet and stored in Integer variables, then rescaled
                ' to pixels with the same vertical flip as the airstrips.
                M_X = (tblNavaids(NavNr).TcnGridX * P.KM_TO_FT)
                M_Y = (tblNavaids(NavNr).TcnGridY * P.KM_TO_FT)
                RangeNM = (tblNavaids(NavNr).TcnRange)
                RangeFt = RangeNM * P.NM_TO_FT
                M_X = M_X / FeetPerPixel
                M_Y = (CampH - M_Y) / FeetPerPixel
                ' The range in nautical miles is converted to feet and then to pixels. If that
                ' comes to 120 px, the bounding square starts 120 px up and left of the navaid and
                ' is 240 px wide, so the ellipse is a circle of that radius.
                RangePixls = (RangeFt / FeetPerPixel)
                ContVor = RangePixls
                Dim p1 As Point
                Dim rect As Rectangle
                ' Range circles are skipped while the map is being built, and are drawn only when
                ' the max-range checkbox is ticked.
                If blnMapBuilding = False Then
                    If chbTcnMaxRange.Checked = True Then
                        p1.X = M_X - ContVor
                        p1.Y = M_Y - ContVor
                        rect = New Rectangle(p1.X, p1.Y, ContVor * 2, ContVor * 2)
                        ' Only the navaid whose index equals TcnMouseCont gets the translucent
                        ' fill. Every other navaid gets just the outline.
                        If NavNr = TcnMouseCont Then
                            objgraphics.FillEllipse(LineBrush, rect)
                        End If
                        objgraphics.DrawEllipse(teken, rect)
                    End If
                End If
            End If
        Next
        DisposeDrawingObjects(objgraphics, teken, LineBrush)
        Return Map

    End Function

    ''' <summary>
    ''' Draws the routes of every other flight in the package of the selected flight (SelFlightNr),
    ''' using the same symbol rules as DrawMapStpt but reading FlightTable waypoints directly.
    ''' Returns the bitmap unchanged when there is no flight table or no matching package.
    ''' </summary>
    Private Function DrawMapStptPackage(ByVal Map As Bitmap) As Bitmap
        '*********************************************************************************
        'This routines draws the flightplans of all the element in a package fro whcih the mission has been selected
        If IsNothing(FlightTable) = True Then Return Map

        Dim lpdone As Boolean
        Dim WayPointBrush, TextBrush As SolidBrush
        Dim color1, color2 As Color
        Dim flnr As Integer


        Dim objgraphics As Graphics
        objgraphics = Graphics.FromImage(Map)
        color2 = Color.Black
        color1 = Color.Magenta
        If chbWhiteMap.Checked = True Then color2 = Color.Black Else color2 = Color.Black

        TextBrush = New SolidBrush(color2)
        WayPointBrush = New SolidBrush(color1)
        Dim wypTeken As Pen = New Pen(color2, 2)
        Dim wypLine As Pen = New Pen(color2, 2)

        Dim Wayact As Integer

        Dim rStpt, nrStpt As Integer
        Dim X, Y, Xprev As Integer


        Dim BoldFont As Font
        Dim StptFont As Font

        Dim CurAct, i As Integer

        ' Six equal dash and gap lengths give an even dashed line, which is used only for legs
        ' between two action-7 steerpoints.
        Dim dashValues() As Single = {6, 6, 6, 6, 6, 6}
        wypLine.DashPattern = dashValues

        ' The large map has five zoom bands, with pen width falling from 4 to 1 as zoom rises.
        ' wypLine then copies that width so dashed and solid legs match.
        If blnLargeMap = True Then
            If MapZoom < 1.5 Then
                FontSize = 28
                wypTeken.Width = 4
            ElseIf MapZoom < 2.5 Then
                FontSize = 28
                wypTeken.Width = 3
            ElseIf MapZoom < 3.5 Then
                FontSize = 24
                wypTeken.Width = 2
            ElseIf MapZoom < 4 Then
                FontSize = 24
                wypTeken.Width = 1
            Else
                FontSize = 20
                wypTeken.Width = 1
            End If
        Else
            If MapZoom < 2 Then
                FontSize = 14
                wypTeken.Width = 3
            ElseIf MapZoom < 3 Then
                FontSize = 12
                wypTeken.Width = 2
            Else
                FontSize = 10
                wypTeken.Width = 1
            End If
        End If
        wypLine.Width = wypTeken.Width
        StptFont = New Font(FF, FontSize, FontStyle.Regular)
        BoldFont = New Font(FF, FontSize, FontStyle.Bold)
        lpdone = False
        '**************************************************************************************************
        'Determine how many elements are in the package
        Dim PckNr As Integer = GetPackageNr(FlightTable(SelFlightNr).package)
        ' GetPackageNr returns -1 when the package is not found. The early return still disposes
        ' everything created so far.
        If PckNr = -1 Then
            DisposeDrawingObjects(objgraphics, TextBrush, WayPointBrush, wypTeken, wypLine, StptFont, BoldFont)
            Return Map
        End If
        ' Each element of the package is mapped to its FlightTable index, and the flight currently
        ' selected is skipped because DrawMapStpt draws it.
        For ElmNr As Integer = 0 To PackageTable(PckNr).element.Length - 1
            flnr = GetFlightNr(PackageTable(PckNr).element(ElmNr))
            If flnr = SelFlightNr Then
                Continue For
            Else
                ' The five checkboxes hide elements 0–4 individually. Elements past the fifth have
                ' no checkbox and are always drawn.
                If chbElm1.Checked = False And ElmNr = 0 Then Continue For
                If chbElm2.Checked = False And ElmNr = 1 Then Continue For
                If chbElm3.Checked = False And ElmNr = 2 Then Continue For
                If chbElm4.Checked = False And ElmNr = 3 Then Continue For
                If chbElm5.Checked = False And ElmNr = 4 Then Continue For

                ' lpdone is cleared for each element, so each route gets its own first square
                ' marker.
                lpdone = False
                For Wayact = 0 To FlightTable(flnr).waypoints.Length - 1
                    ' Before the new waypoint is read, rStpt and nrStpt keep the previous
                    ' waypoint's horizontal and vertical pixel position for the leg line. Values
                    ' left from another flight are harmless, because no leg is drawn at waypoint
                    ' 0.
                    rStpt = Y
                    nrStpt = X
                    ' The grid axes are swapped here, so Y ends up as the horizontal pixel and X
                    ' as the vertical one, and every draw call passes (Y, X).
                    X = (FlightTable(flnr).waypoints(Wayact).GridY * P.KM_TO_FT)
                    Y = (FlightTable(flnr).waypoints(Wayact).GridX * P.KM_TO_FT)
                    CurAct = FlightTable(flnr).waypoints(Wayact).Action
                    ' i holds the next waypoint's action, or -1 on the last waypoint so the
                    ' lookahead never indexes past the end.
                    If Wayact <> FlightTable(flnr).waypoints.Length - 1 Then
                        i = FlightTable(flnr).waypoints(Wayact + 1).Action
                    Else
                        i = -1
                    End If
                    If Wayact > 0 Then Xprev = FlightTable(flnr).waypoints(Wayact - 1).Action

                    ' A waypoint at grid 0,0 is skipped. Because Y and X stay 0, the next waypoint
                    ' sees a zero previous position and draws no leg into it.
                    If Y = 0 And X = 0 Then Continue For
                    Y = Y / FeetPerPixel
                    X = (CampH - X) / FeetPerPixel

                    ' While the map is being built, each waypoint gets only a dot and an optional
                    ' number in the waypoint brush colour.
                    If blnMapBuilding = True Then
                        objgraphics.FillRectangle(TextBrush, Y - 1, X - 1, 1, 1)

                        If blnSTPTnr = True Then
                            objgraphics.DrawString(CStr(Wayact + 1), StptFont, WayPointBrush, Y, X - StptFont.Height - 2)
                        End If
                    Else
                        ' The first waypoint always gets an 8 px square inside a 10 px blue
                        ' square, whatever its action.
                        If Wayact = 0 Then
                            ' If it's the startingpoint (steerpoint 1) make a zero in a box (Start Nothing)
                            objgraphics.DrawRectangle(wypTeken, Y - 4, X - 4, 8, 8)
                            objgraphics.DrawRectangle(Pens.Blue, Y - 5, X - 5, 10, 10)  ' Give it a blue outline
                            If blnSTPTnr = True Then objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y, X - StptFont.Height - 2)

                        Else
                            If lpdone = False Then
                                ' Until the first square is placed, a waypoint whose next action
                                ' is 9–25 gets a square and sets lpdone. From then on, the test
                                ' switches to the waypoint's own action.
                                If i = 9 Or i = 10 Or i = 11 Or i = 12 Or i = 13 Or i = 14 Or i = 15 Or i = 16 Or i = 17 Or i = 18 Or i = 19 Or i = 20 Or i = 21 Or i = 22 Or i = 23 Or i = 24 Or i = 25 Then
                                    objgraphics.DrawRectangle(wypTeken, Y - 5, X - 5, 8, 8)
                                    If blnSTPTnr = True Then objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y, X - StptFont.Height - 2)
                                    lpdone = True
                                Else
                                    objgraphics.DrawEllipse(wypTeken, Y - 4, X - 4, 8, 8)
                                    If blnSTPTnr = True Then objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y, X - StptFont.Height - 2)
                                End If
                            Else
                                ' Once lpdone is set, a waypoint whose own action is 9–25 gets the
                                ' V symbol below. Any other action gets a plain circle.
                                If CurAct = 9 Or CurAct = 10 Or CurAct = 11 Or CurAct = 12 Or CurAct = 13 Or CurAct = 14 Or CurAct = 15 Or CurAct = 16 Or CurAct = 17 Or CurAct = 18 Or CurAct = 19 Or CurAct = 20 Or CurAct = 21 Or CurAct = 22 Or CurAct = 23 Or CurAct = 24 Or CurAct = 25 Then
                                    Dim offset As Integer = 6
                                    ' Draw a V-symbool at bullseye
                                    objgraphics.DrawLine(wypTeken, Y, X - offset - 1, Y + offset, X + offset)
                                    objgraphics.DrawLine(wypTeken, Y - offset, X + offset, Y + offset, X + offset)
                                    objgraphics.DrawLine(wypTeken, Y, X - offset, Y - offset, X + offset)
                                    offset = 8

                                    objgraphics.DrawLine(Pens.Blue, Y, X - offset - 1, Y + offset, X + offset)
                                    objgraphics.DrawLine(Pens.Blue, Y - offset, X + offset, Y + offset, X + offset)
                                    objgraphics.DrawLine(Pens.Blue, Y, X - offset, Y - offset, X + offset)
                                Else
                                    objgraphics.DrawEllipse(wypTeken, Y - 4, X - 4, 8, 8)
                                End If
                                If blnSTPTnr = True Then objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y, X - StptFont.Height - 2)
                            End If
                            ' A leg is drawn only when both ends are away from pixel zero.
                            If Y <> 0 And X <> 0 Then
                                If rStpt <> 0 And nrStpt <> 0 Then

                                    ' A leg between two action-7 waypoints is dashed. When a 4 and
                                    ' a 7 meet in either order, no leg is drawn, and every other
                                    ' pair gets a solid line.
                                    If CurAct = 7 And Xprev = 7 Then
                                        objgraphics.DrawLine(wypLine, rStpt, nrStpt, Y, X)
                                    ElseIf CurAct = 4 And Xprev = 7 Then
                                    ElseIf CurAct = 7 And Xprev = 4 Then
                                    Else
                                        objgraphics.DrawLine(wypTeken, rStpt, nrStpt, Y, X)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
        Next
        DisposeDrawingObjects(objgraphics, TextBrush, WayPointBrush, wypTeken, wypLine, StptFont, BoldFont)
        Return Map
    End Function
    ' Draws the steerpoints of the campaign or the mission on the map
    Private Function DrawMapStpt(ByVal Map As Bitmap) As Bitmap

        ' Its steerpoint colour follows the map: black on a white map and white otherwise. Magenta
        ' is only used for the unused waypoint brush.
        Dim lpdone As Boolean
        Dim WayPointBrush, TextBrush As SolidBrush
        Dim color1, color2 As Color



        Dim objgraphics As Graphics
        objgraphics = Graphics.FromImage(Map)
        color2 = Color.White
        color1 = Color.Magenta
        If chbWhiteMap.Checked = True Then
            color2 = Color.Black
        Else
            color2 = Color.White
        End If

        TextBrush = New SolidBrush(color2)
        WayPointBrush = New SolidBrush(color1)
        Dim wypTeken As Pen = New Pen(color2, 2)
        Dim wypLine As Pen = New Pen(color2, 2)

        Dim Wayact As Integer

        Dim rStpt, nrStpt As Integer
        Dim X, Y, Xprev As Integer
        Dim PrevY, PrevX As Integer


        Dim BoldFont As Font
        Dim StptFont As Font

        Dim PrevTrk, i As Integer

        Dim dashValues() As Single = {6, 6, 6, 6, 6, 6}
        wypLine.DashPattern = dashValues

        ' The widths are one step heavier than the package routes on the large map, so the
        ' selected flight stands out.
        If blnLargeMap = True Then
            If MapZoom < 1.5 Then
                FontSize = 28
                wypTeken.Width = 5
            ElseIf MapZoom < 2.5 Then
                FontSize = 28
                wypTeken.Width = 4
            ElseIf MapZoom < 3.5 Then
                FontSize = 24
                wypTeken.Width = 3
            ElseIf MapZoom < 4 Then
                FontSize = 24
                wypTeken.Width = 2
            Else
                FontSize = 20
                wypTeken.Width = 1
            End If
        Else
            If MapZoom < 2 Then
                FontSize = 14
                wypTeken.Width = 3
            ElseIf MapZoom < 3 Then
                FontSize = 12
                wypTeken.Width = 2
            Else
                FontSize = 10
                wypTeken.Width = 1
            End If
        End If
        wypLine.Width = wypTeken.Width
        StptFont = New Font(FF, FontSize, FontStyle.Regular)
        BoldFont = New Font(FF, FontSize, FontStyle.Bold)
        lpdone = False


        ' The loop runs to 24 and reads entry Wayact + 1 below that, so both steerpoint tables must
        ' hold at least 25 entries. The Wayact <> 24 test guards the last entry.
        For Wayact = 0 To 24
            ' PrevY and PrevX hold the previous pass's pixel position. When that steerpoint was
            ' skipped at 0,0 they are zero, so no leg is drawn into the current one.
            PrevY = Y
            PrevX = X

            ' cntDTC.blnCamp_TE selects the campaign table or the mission table. Both branches
            ' read the same fields.
            If cntDTC.blnCamp_TE = True Then
                X = tblCampSTPT(Wayact).FalconX
                Y = tblCampSTPT(Wayact).FalconY
                If Wayact = 0 Then
                    PrevTrk = 0
                    i = Convert.ToInt32(tblCampSTPT(Wayact).Track)
                Else
                    ' PrevTrk is the previous steerpoint's track and i is the current one, both
                    ' rounded to whole degrees. They are used only to position the number label.
                    PrevTrk = Convert.ToInt32(tblCampSTPT(Wayact - 1).Track)
                    i = Convert.ToInt32(tblCampSTPT(Wayact).Track)
                End If
                ' Unlike the package routine, rStpt holds this steerpoint's action and nrStpt
                ' holds the next one's, or -1 at the last index.
                rStpt = tblCampSTPT(Wayact).Action
                If Wayact <> 24 Then
                    nrStpt = tblCampSTPT(Wayact + 1).Action
                Else
                    nrStpt = -1
                End If

            Else
                X = tblMissionSTPT(Wayact).FalconX
                Y = tblMissionSTPT(Wayact).FalconY
                If Wayact = 0 Then
                    PrevTrk = 0
                    i = Convert.ToInt32(tblMissionSTPT(Wayact).Track)
                Else
                    PrevTrk = Convert.ToInt32(tblMissionSTPT(Wayact - 1).Track)
                    i = Convert.ToInt32(tblMissionSTPT(Wayact).Track)
                End If
                rStpt = tblMissionSTPT(Wayact).Action
                If Wayact <> 24 Then
                    nrStpt = tblMissionSTPT(Wayact + 1).Action
                Else
                    nrStpt = -1
                End If

            End If
            If Wayact > 0 Then
                If cntDTC.blnCamp_TE = True Then
                    Xprev = tblCampSTPT(Wayact - 1).Action
                Else
                    Xprev = tblMissionSTPT(Wayact - 1).Action

                End If
            End If

            ' A steerpoint at 0,0 is unused and skipped before scaling, which keeps Y and X at
            ' zero for the next pass's PrevY and PrevX.
            If Y = 0 And X = 0 Then Continue For
            Y = Y / FeetPerPixel
            X = (CampH - X) / FeetPerPixel

            ' In map-building mode only a dot is drawn, with no number and no leg.
            If blnMapBuilding = True Then
                objgraphics.FillRectangle(TextBrush, Y - 1, X - 1, 1, 1)
            Else

                If Wayact = 0 Then
                    ' If it's the startingpoint (steerpoint 1) make a zero in a box (Start Nothing)
                    objgraphics.DrawRectangle(wypTeken, Y - 4, X - 4, 8, 8)
                    objgraphics.DrawRectangle(Pens.Blue, Y - 5, X - 5, 10, 10)  ' Give it a blue outline
                Else
                    ' The square, V and circle choice follows the same lpdone rule as the package
                    ' routes, using nrStpt for the lookahead and rStpt for the current action.
                    If lpdone = False Then
                        If nrStpt = 9 Or nrStpt = 10 Or nrStpt = 11 Or nrStpt = 12 Or nrStpt = 13 Or nrStpt = 14 Or nrStpt = 15 Or nrStpt = 16 Or nrStpt = 17 Or nrStpt = 18 Or nrStpt = 19 Or nrStpt = 20 Or nrStpt = 21 Or nrStpt = 22 Or nrStpt = 23 Or nrStpt = 24 Or nrStpt = 25 Then

                            objgraphics.DrawRectangle(wypTeken, Y - 5, X - 5, 8, 8)
                            lpdone = True
                        Else
                            objgraphics.DrawEllipse(wypTeken, Y - 4, X - 4, 8, 8)
                        End If
                    Else
                        If rStpt = 9 Or rStpt = 10 Or rStpt = 11 Or rStpt = 12 Or rStpt = 13 Or rStpt = 14 Or rStpt = 15 Or rStpt = 16 Or rStpt = 17 Or rStpt = 18 Or rStpt = 19 Or rStpt = 20 Or rStpt = 21 Or rStpt = 22 Or rStpt = 23 Or rStpt = 24 Or rStpt = 25 Then
                            Dim offset As Integer = 6
                            ' Draw a V-symbool at bullseye
                            objgraphics.DrawLine(wypTeken, Y, X - offset - 1, Y + offset, X + offset)
                            objgraphics.DrawLine(wypTeken, Y - offset, X + offset, Y + offset, X + offset)
                            objgraphics.DrawLine(wypTeken, Y, X - offset, Y - offset, X + offset)
                            offset = 8

                            objgraphics.DrawLine(Pens.Blue, Y, X - offset - 1, Y + offset, X + offset)
                            objgraphics.DrawLine(Pens.Blue, Y - offset, X + offset, Y + offset, X + offset)
                            objgraphics.DrawLine(Pens.Blue, Y, X - offset, Y - offset, X + offset)
                        Else
                            objgraphics.DrawEllipse(wypTeken, Y - 4, X - 4, 8, 8)
                        End If
                    End If

                    If blnSTPTnr = True Then
                        ' In Visual Basic, And binds tighter than Or, so this reads as "previous
                        ' track 190–249, or current track 10–59". In those cases the number moves
                        ' left, by one font size for single digits and 1.5 for steerpoints 10 and
                        ' up, so the label clears the leg line.
                        If PrevTrk >= 190 And PrevTrk < 250 Or i >= 10 And i < 60 Then
                            If Wayact <= 8 Then
                                objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y - StptFont.Size, X - StptFont.Height - 2)
                            Else
                                objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y - 1.5 * StptFont.Size, X - StptFont.Height - 2)
                            End If
                        Else
                            objgraphics.DrawString(CStr(Wayact + 1), StptFont, TextBrush, Y, X - StptFont.Height - 2)
                        End If
                    End If
                    If Y <> 0 And X <> 0 Then
                        If PrevY <> 0 And PrevX <> 0 Then

                            ' rStpt is the current action and Xprev the previous one. Two action-7
                            ' ends give a dashed leg, a 4 and 7 pair in either order gives none,
                            ' and anything else gives a solid line.
                            If rStpt = 7 And Xprev = 7 Then
                                objgraphics.DrawLine(wypLine, PrevY, PrevX, Y, X)
                            ElseIf rStpt = 4 And Xprev = 7 Then
                            ElseIf rStpt = 7 And Xprev = 4 Then
                            Else
                                objgraphics.DrawLine(wypTeken, PrevY, PrevX, Y, X)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        DisposeDrawingObjects(objgraphics, TextBrush, WayPointBrush, wypTeken, wypLine, StptFont, BoldFont)
        Return Map
    End Function
    ''' <summary>
    ''' Writes each leg's track (three digits) and distance (nautical miles, one decimal) near the
    ''' leg midpoint. Labels are skipped for short legs and for legs near action-7 steerpoints.
    ''' </summary>
    Private Function DrawMapTrkDist(ByVal Map As Bitmap) As Bitmap

        Dim TrkBrush As SolidBrush
        Dim Color1 As Color
        Dim Dist As Single
        Dim Y, X As Double
        Dim myFont As Font

        Dim g As Graphics = Graphics.FromImage(Map)

        Dim SpnLeng As Integer
        ' SpnLeng is the label font size, 10 on the large map and 8 otherwise, independent of
        ' zoom.
        If blnLargeMap = True Then
            SpnLeng = 10
        Else
            SpnLeng = 8
        End If

        Dim wp As Integer
        Dim Trak As Integer
        Dim Tekst As String
        Dim prevA, prevP As Integer

        myFont = New Font(FF, SpnLeng)
        Color1 = Color.White
        If chbWhiteMap.Checked = True Then
            Color1 = Color.Black
        Else
            Color1 = Color.White
        End If
        TrkBrush = New SolidBrush(Color1)

        For wp = 0 To 24
            If cntDTC.blnCamp_TE = True Then
                ' Track is rounded to whole degrees and distance to a tenth of a nautical mile.
                Trak = Convert.ToInt32(Round(tblCampSTPT(wp).Track, 0))
                Dist = Round(Convert.ToSingle(tblCampSTPT(wp).Distance) / P.NM_TO_FT, 1)
                ' The track is zero-padded to three digits: 7 becomes "007" and 45 becomes "045".
                ' The distance goes on a second line.
                If Trak < 100 Then
                    If Trak < 10 Then
                        Tekst = "00" & Trak & vbCrLf & Dist
                    Else
                        Tekst = "0" & Trak & vbCrLf & Dist
                    End If
                Else
                    Tekst = Trak & vbCrLf & Dist
                End If
                ' The label is anchored at the stored halfway point of the leg, with the same axis
                ' swap and vertical flip as the steerpoints.
                Y = Convert.ToDouble(tblCampSTPT(wp).HalfWayY) / FeetPerPixel
                X = (CampH - Convert.ToDouble(tblCampSTPT(wp).HalfWayX)) / FeetPerPixel
                ' For indexes 0–2 both previous actions are taken as 0, so those labels are never
                ' suppressed by the action-7 test.
                If wp >= 3 Then
                    prevA = tblCampSTPT(wp - 2).Action
                    prevP = tblCampSTPT(wp - 1).Action
                Else
                    prevA = 0
                    prevP = 0
                End If

            Else
                Trak = Convert.ToInt32(Round(tblMissionSTPT(wp).Track, 0))
                Dist = Round(Convert.ToSingle(tblMissionSTPT(wp).Distance) / P.NM_TO_FT, 1)
                If Trak < 100 Then
                    If Trak < 10 Then
                        Tekst = "00" & Trak & vbCrLf & Dist
                    Else
                        Tekst = "0" & Trak & vbCrLf & Dist
                    End If
                Else
                    Tekst = Trak & vbCrLf & Dist
                End If
                Y = Convert.ToDouble(tblMissionSTPT(wp).HalfWayY) / FeetPerPixel
                X = (CampH - Convert.ToDouble(tblMissionSTPT(wp).HalfWayX)) / FeetPerPixel
                If wp >= 3 Then
                    prevA = tblMissionSTPT(wp - 2).Action
                    prevP = tblMissionSTPT(wp - 1).Action
                Else
                    prevA = 0
                    prevP = 0
                End If

            End If
            ' A label is dropped when either of the two preceding steerpoints has action 7.
            If prevA = 7 Or prevP = 7 Then Continue For


            ' Only legs longer than the numTrkDist threshold are labelled. For example, with a
            ' threshold of 5, a 4.8 nm leg shows nothing.
            If Not (Dist <= Convert.ToSingle(numTrkDist.Value)) Then
                ' The offset depends on the track band and is measured in the shared FontSize, not
                ' SpnLeng. A track of exactly 0 or above 360 matches no band and draws no label.
                If Trak > 0 And Trak <= 30 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y + 0.5 * FontSize, X - 0.5 * FontSize)
                ElseIf Trak > 30 And Trak <= 60 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X)
                ElseIf Trak > 60 And Trak <= 80 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X)
                ElseIf Trak > 80 And Trak <= 100 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y - FontSize, X)
                ElseIf Trak > 100 And Trak <= 120 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X)
                ElseIf Trak > 120 And Trak <= 150 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X - 2 * FontSize)
                ElseIf Trak > 150 And Trak <= 180 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X - FontSize)
                ElseIf Trak > 180 And Trak <= 210 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y + 0.5 * FontSize, X - FontSize)
                ElseIf Trak > 210 And Trak <= 240 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X - 2 * FontSize)
                ElseIf Trak > 240 And Trak <= 260 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X)
                ElseIf Trak > 260 And Trak <= 280 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y - FontSize, X)
                ElseIf Trak > 280 And Trak <= 300 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X)
                ElseIf Trak > 300 And Trak <= 330 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X - 2 * FontSize)
                ElseIf Trak > 330 And Trak <= 360 Then
                    g.DrawString(Tekst, myFont, TrkBrush, Y, X - FontSize)
                End If
            End If

        Next

        DisposeDrawingObjects(g, myFont, TrkBrush)
        Return Map

    End Function

    ''' <summary>
    ''' Disposes each non-Nothing argument in order, so callers can pass every pen, brush, font and
    ''' Graphics they created in one call.
    ''' </summary>
    Private Sub DisposeDrawingObjects(ByVal ParamArray items() As IDisposable)
        For Each item As IDisposable In items
            If item IsNot Nothing Then item.Dispose()
        Next
    End Sub
End Class
