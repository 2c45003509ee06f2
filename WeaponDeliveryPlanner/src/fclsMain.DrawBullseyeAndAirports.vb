' Draws the bullseye reference grid and the airport markers straight onto a map bitmap for the
' main form. Both functions draw in place on the bitmap they receive and return it. Positions
' arrive in feet from CampH, the campaign tables and tblABCoords; they are flipped so north is up,
' then divided by FeetPerPixel to give pixels. Each call sets the shared FontSize field from
' blnLargeMap and MapZoom before building its fonts. Check boxes and the text-colour combo box
' choose the colours and the optional lines and labels, and when blnThrFound is set the airport
' pass hands airbase drawing to DrawAirbase.
Imports System.Runtime.InteropServices
Imports MILDial
Imports DorveTo
Imports System.Drawing.Drawing2D
Imports WeaponDeliveryPlanner.clsMapObjects
Imports WeaponDeliveryPlanner.common
Imports WeaponDeliveryPlanner.fclsWR21Parameters
Imports WeaponDeliveryPlanner.clsMath

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " globale Variablen "

    'Campaign -----------------------------------------------------------------
    '--------------------------------------------------------------------------
    'DorveTo------------------------------------------------------------------
    '--------------------------------------------------------------------------
#End Region

#Region "Drawing Map Functions"

#Region "Bullseye"
    ''' <summary>
    ''' Draws five solid range rings, the north–south and east–west axes and eight 30° radials
    ''' around the bullseye, then labels the rings. With chbExtraLines checked it also adds ten
    ''' dashed rings and 24 dashed ticks at the remaining 10° bearings. Every ring and line is
    ''' centred on the same XCenter/YCenter pixel point. Radii are fixed distances in feet divided
    ''' by FeetPerPixel, so the grid scales with the map. When the bullseye or theater size in
    ''' CampaignTable(0) is zero, defaults are written into that record.
    ''' </summary>
    Private Function DrawMapBullseye(ByVal Map As Bitmap) As Bitmap
        'Draws bullseye
        'X,Y calculated to map to Screen
        Dim newXCenter As Int32  'Bullseye position in ft
        Dim newYCenter As Int32
        Dim XCenter As Int32  'Bullseye center in pixels
        Dim YCenter As Int32
        Dim pC As Point  'Upper left corner of a range circle
        'Inner tick points
        Dim p10NM As Point
        Dim p20NM As Point
        Dim p40NM As Point
        Dim p50NM As Point
        Dim p70NM As Point
        Dim p80NM As Point
        Dim p100NM As Point
        Dim p110NM As Point
        Dim p130NM As Point
        Dim p140NM As Point
        Dim p160NM As Point
        Dim p170NM As Point
        Dim p190NM As Point
        Dim p200NM As Point
        Dim p220NM As Point
        Dim p230NM As Point
        Dim p250NM As Point
        Dim p260NM As Point
        Dim p280NM As Point
        Dim p290NM As Point
        Dim p310NM As Point
        Dim p320NM As Point
        Dim p340NM As Point
        Dim p350NM As Point
        'Outer points
        Dim p10 As Point
        Dim p20 As Point
        Dim p30 As Point
        Dim p40 As Point
        Dim p50 As Point
        Dim p60 As Point
        Dim p70 As Point
        Dim p80 As Point
        Dim p100 As Point
        Dim p110 As Point
        Dim p120 As Point
        Dim p130 As Point
        Dim p140 As Point
        Dim p150 As Point
        Dim p160 As Point
        Dim p170 As Point
        Dim p190 As Point
        Dim p200 As Point
        Dim p210 As Point
        Dim p220 As Point
        Dim p230 As Point
        Dim p240 As Point
        Dim p250 As Point
        Dim p260 As Point
        Dim p280 As Point
        Dim p290 As Point
        Dim p300 As Point
        Dim p310 As Point
        Dim p320 As Point
        Dim p330 As Point
        Dim p340 As Point
        Dim p350 As Point
        Dim Xcos10NM As Int32
        Dim Xcos20NM As Int32
        Dim Xcos40NM As Int32
        Dim Xcos50NM As Int32
        Dim Xcos70NM As Int32
        Dim Xcos80NM As Int32
        Dim Ysin10NM As Int32
        Dim Ysin20NM As Int32
        Dim Ysin40NM As Int32
        Dim Ysin50NM As Int32
        Dim Ysin70NM As Int32
        Dim Ysin80NM As Int32
        Dim pext As Point  'Vertical line start point
        Dim pend As Point  'Vertical line end point
        Dim pWest As Point  'Horizontal line start point
        Dim pEast As Point  'Horizontal line end point
        Dim Xcos30 As Int32
        Dim Xcos60 As Int32
        Dim Xcos10 As Int32
        Dim Xcos20 As Int32
        Dim Xcos40 As Int32
        Dim Xcos50 As Int32
        Dim Xcos70 As Int32
        Dim Xcos80 As Int32
        Dim Ysin10 As Int32
        Dim Ysin20 As Int32
        Dim Ysin30 As Int32
        Dim Ysin40 As Int32
        Dim Ysin50 As Int32
        Dim Ysin60 As Int32
        Dim Ysin70 As Int32
        Dim Ysin80 As Int32
        Dim Xsin45 As Int32
        Dim pCircle45NE As Point
        Dim pCircle45SE As Point
        Dim pCircle45SW As Point
        Dim pCircle45NW As Point
        '
        '   Create and initialize a Graphics object.
        '
        Dim gp As Graphics = Graphics.FromImage(Map)
        ' The If below always replaces this value: light blue on the white map, black otherwise.
        Dim color As Color = color.LightBlue  'LightBlue
        If chbWhiteMap.Checked Then
            color = color.LightBlue  'LightBlue
        Else
            color = color.Black
        End If
        ' One colour serves the ring labels (brush), the solid 2-pixel grid and the optional
        ' dashed 1-pixel grid.
        Dim BrushGreen As New SolidBrush(color)
        Dim SecondPen As New Pen(color, 2)
        Dim ThirdPen As New Pen(color, 1)
        ' Dashes with triangle caps keep the optional grid apart from the solid lines drawn in the
        ' same colour.
        ThirdPen.DashStyle = Drawing2D.DashStyle.Dash
        ThirdPen.DashCap = Drawing2D.DashCap.Triangle
        ' FontSize is a form field, not a local, so this choice stays set after the call. Larger
        ' maps and lower zoom values get larger text; for example, a small map at MapZoom 2.5 gets
        ' 12.
        If blnLargeMap Then
            If MapZoom < 2 Then
                FontSize = 28
            ElseIf MapZoom < 3 Then
                FontSize = 24
            Else
                FontSize = 20
            End If
        Else
            If MapZoom < 2 Then
                FontSize = 14
            ElseIf MapZoom < 3 Then
                FontSize = 12
            Else
                FontSize = 10
            End If
        End If
        ' FF1 is built from the FontSize just chosen, so label size follows map size and zoom.
        Dim FF1 As New Font(FF, FontSize, FontStyle.Regular)  'Font
        Dim BF As New Font(FF, FontSize, FontStyle.Bold)
        ' A bullseye at exactly 0,0 counts as unset and is moved to 512,512. The default is
        ' written back into the shared campaign record, so later readers see it too.
        If CampaignTable(0).BullseyeX = 0 And CampaignTable(0).BullseyeY = 0 Then
            CampaignTable(0).BullseyeX = 512
            CampaignTable(0).BullseyeY = 512
        End If
        ' Only TheaterSizeX is tested, but both sizes are set to 1024. This also keeps the
        ' division by TheaterSizeX below from dividing by zero.
        If CampaignTable(0).TheaterSizeX = 0 Then
            CampaignTable(0).TheaterSizeX = 1024
            CampaignTable(0).TheaterSizeY = 1024
        End If
        ' Each radius is a distance in feet divided by FeetPerPixel and rounded to whole pixels on
        ' assignment to Int32. The suffix in a name is not the labelled range: RB75NM is the ring
        ' labelled 30nm, RB150NM 60nm, RB250NM 90nm, RB400NM 120nm and RB550NM 150nm. Example:
        ' with FeetPerPixel 1000, RB75NM = 182288 / 1000 = 182.288, stored as 182 pixels.
        Dim RB30NM As Int32 = 60762 / FeetPerPixel
        Dim RB50NM As Int32 = 91143 / FeetPerPixel
        Dim RB60NM As Int32 = 121524 / FeetPerPixel
        Dim RB75NM As Int32 = 182288 / FeetPerPixel
        Dim RB100NM As Int32 = 243048 / FeetPerPixel
        Dim RB105NM As Int32 = 273429 / FeetPerPixel
        Dim RB120NM As Int32 = 303810 / FeetPerPixel
        Dim RB150NM As Int32 = 364576 / FeetPerPixel
        Dim RB175NM As Int32 = 425334 / FeetPerPixel
        Dim RB180NM As Int32 = 455715 / FeetPerPixel
        Dim RB200NM As Int32 = 486096 / FeetPerPixel
        Dim RB250NM As Int32 = 546864 / FeetPerPixel
        Dim RB300NM As Int32 = 607621 / FeetPerPixel
        Dim RB330NM As Int32 = 638002 / FeetPerPixel
        Dim RB350NM As Int32 = 668383 / FeetPerPixel
        Dim RB400NM As Int32 = 729152 / FeetPerPixel
        Dim RB450NM As Int32 = 789907 / FeetPerPixel
        Dim RB480NM As Int32 = 820288 / FeetPerPixel
        Dim RB500NM As Int32 = 850669 / FeetPerPixel
        Dim RB550NM As Int32 = 911431 / FeetPerPixel
        Dim RB600NM As Int32 = 972193 / FeetPerPixel
        Dim RB630NM As Int32 = 1002574 / FeetPerPixel
        Dim RB650NM As Int32 = 1032955 / FeetPerPixel
        Dim RB700NM As Int32 = 1093717 / FeetPerPixel

        ' Bullseye cells are scaled to feet by CampH / TheaterSizeX, and the same factor is used
        ' for both coordinates. Example: with the defaults of 512 out of 1024, newXCenter becomes
        ' CampH / 2.
        newXCenter = ((CampH / CampaignTable(0).TheaterSizeX) * CampaignTable(0).BullseyeX)
        newYCenter = ((CampH / CampaignTable(0).TheaterSizeX) * CampaignTable(0).BullseyeY)
        ' Image rows grow downward while campaign Y grows northward, so the offset is measured
        ' from the top edge (CampH) before converting to pixels.
        YCenter = CampH - newYCenter
        XCenter = newXCenter / FeetPerPixel
        YCenter = YCenter / FeetPerPixel
        ' Each ellipse's bounding box starts at the centre minus the radius and is twice the
        ' radius wide and high, which draws a circle of that radius around the bullseye.
        If chbExtraLines.Checked Then
            pC.X = XCenter - RB30NM
            pC.Y = YCenter - RB30NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB30NM * 2), (RB30NM * 2))
            pC.X = XCenter - RB60NM
            pC.Y = YCenter - RB60NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB60NM * 2), (RB60NM * 2))
            pC.X = XCenter - RB100NM
            pC.Y = YCenter - RB100NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB100NM * 2), (RB100NM * 2))
            pC.X = XCenter - RB120NM
            pC.Y = YCenter - RB120NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB120NM * 2), (RB120NM * 2))
            pC.X = XCenter - RB175NM
            pC.Y = YCenter - RB175NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB175NM * 2), (RB175NM * 2))
            pC.X = XCenter - RB200NM
            pC.Y = YCenter - RB200NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB200NM * 2), (RB200NM * 2))
            pC.X = XCenter - RB300NM
            pC.Y = YCenter - RB300NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB300NM * 2), (RB300NM * 2))
            pC.X = XCenter - RB350NM
            pC.Y = YCenter - RB350NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB350NM * 2), (RB350NM * 2))
            pC.X = XCenter - RB450NM
            pC.Y = YCenter - RB450NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB450NM * 2), (RB450NM * 2))
            pC.X = XCenter - RB500NM
            pC.Y = YCenter - RB500NM
            gp.DrawEllipse(ThirdPen, pC.X, pC.Y, (RB500NM * 2), (RB500NM * 2))
        End If

        ' The five solid rings are drawn whatever the check box says, and the labels drawn at the
        ' end sit on these same radii.
        pC.X = XCenter - RB75NM
        pC.Y = YCenter - RB75NM
        gp.DrawEllipse(SecondPen, pC.X, pC.Y, (RB75NM * 2), (RB75NM * 2))
        pC.X = XCenter - RB150NM
        pC.Y = YCenter - RB150NM
        gp.DrawEllipse(SecondPen, pC.X, pC.Y, (RB150NM * 2), (RB150NM * 2))
        pC.X = XCenter - RB250NM
        pC.Y = YCenter - RB250NM
        gp.DrawEllipse(SecondPen, pC.X, pC.Y, (RB250NM * 2), (RB250NM * 2))
        pC.X = XCenter - RB400NM
        pC.Y = YCenter - RB400NM
        gp.DrawEllipse(SecondPen, pC.X, pC.Y, (RB400NM * 2), (RB400NM * 2))
        pC.X = XCenter - RB550NM
        pC.Y = YCenter - RB550NM
        gp.DrawEllipse(SecondPen, pC.X, pC.Y, (RB550NM * 2), (RB550NM * 2))
        'Inner tick radius
        Xcos10NM = System.Math.Abs(System.Math.Cos(10 * P.DTR) * RB30NM)  '10°
        ' Inner tick ends lie on the RB30NM circle and outer ends on RB700NM, so each dashed tick
        ' runs between those two radii. Only the angles 10–80° are computed; the other quadrants
        ' reuse them with components swapped and signs flipped. Abs keeps every component
        ' positive, so signs are applied only where the points are built.
        Xcos20NM = System.Math.Abs(System.Math.Cos(20 * P.DTR) * RB30NM)
        Xcos40NM = System.Math.Abs(System.Math.Cos(40 * P.DTR) * RB30NM)
        Xcos50NM = System.Math.Abs(System.Math.Cos(50 * P.DTR) * RB30NM)
        Xcos70NM = System.Math.Abs(System.Math.Cos(70 * P.DTR) * RB30NM)
        Xcos80NM = System.Math.Abs(System.Math.Cos(80 * P.DTR) * RB30NM)
        Ysin10NM = System.Math.Abs(System.Math.Sin(10 * P.DTR) * RB30NM)
        Ysin20NM = System.Math.Abs(System.Math.Sin(20 * P.DTR) * RB30NM)
        Ysin40NM = System.Math.Abs(System.Math.Sin(40 * P.DTR) * RB30NM)
        Ysin50NM = System.Math.Abs(System.Math.Sin(50 * P.DTR) * RB30NM)
        Ysin70NM = System.Math.Abs(System.Math.Sin(70 * P.DTR) * RB30NM)
        Ysin80NM = System.Math.Abs(System.Math.Sin(80 * P.DTR) * RB30NM)
        'Outer radius
        Xcos10 = System.Math.Abs(System.Math.Cos(10 * P.DTR) * RB700NM)  '10°
        ' The outer radius RB700NM also bounds the two axes and the solid radials.
        Xcos20 = System.Math.Abs(System.Math.Cos(20 * P.DTR) * RB700NM)
        Xcos30 = System.Math.Abs(System.Math.Cos(30 * P.DTR) * RB700NM)
        Xcos40 = System.Math.Abs(System.Math.Cos(40 * P.DTR) * RB700NM)
        Xcos50 = System.Math.Abs(System.Math.Cos(50 * P.DTR) * RB700NM)
        Xcos60 = System.Math.Abs(System.Math.Cos(60 * P.DTR) * RB700NM)
        Xcos70 = System.Math.Abs(System.Math.Cos(70 * P.DTR) * RB700NM)
        Xcos80 = System.Math.Abs(System.Math.Cos(80 * P.DTR) * RB700NM)
        Ysin10 = System.Math.Abs(System.Math.Sin(10 * P.DTR) * RB700NM)
        Ysin20 = System.Math.Abs(System.Math.Sin(20 * P.DTR) * RB700NM)
        Ysin30 = System.Math.Abs(System.Math.Sin(30 * P.DTR) * RB700NM)
        Ysin40 = System.Math.Abs(System.Math.Sin(40 * P.DTR) * RB700NM)
        Ysin50 = System.Math.Abs(System.Math.Sin(50 * P.DTR) * RB700NM)
        Ysin60 = System.Math.Abs(System.Math.Sin(60 * P.DTR) * RB700NM)
        Ysin70 = System.Math.Abs(System.Math.Sin(70 * P.DTR) * RB700NM)
        Ysin80 = System.Math.Abs(System.Math.Sin(80 * P.DTR) * RB700NM)
        Xsin45 = System.Math.Abs(System.Math.Sin(45 * P.DTR) * RB700NM)
        'Setting-up centers
        pext.X = XCenter
        ' The axes span the full diameter of the RB700NM circle through the centre: pext to pend
        ' vertically, pWest to pEast horizontally.
        pext.Y = YCenter - RB700NM
        pend.X = XCenter
        pend.Y = YCenter + RB700NM
        pWest.X = XCenter - RB700NM
        pWest.Y = YCenter
        pEast.X = XCenter + RB700NM
        pEast.Y = YCenter
        'Inner tick points
        p10NM.X = XCenter + Ysin10NM
        ' Each point's number is a bearing measured clockwise from north. X adds radius ×
        ' sin(bearing), and Y subtracts radius × cos(bearing) because screen Y grows downward. For
        ' 10° that is +sin10 on X and −cos10 on Y.
        p10NM.Y = YCenter - Xcos10NM
        p20NM.X = XCenter + Ysin20NM
        p20NM.Y = YCenter - Xcos20NM
        p40NM.X = XCenter + Ysin40NM
        p40NM.Y = YCenter - Xcos40NM
        p50NM.X = XCenter + Ysin50NM
        p50NM.Y = YCenter - Xcos50NM
        p70NM.X = XCenter + Ysin70NM
        p70NM.Y = YCenter - Xcos70NM
        p80NM.X = XCenter + Ysin80NM
        p80NM.Y = YCenter - Xcos80NM
        ' Past 90° the roles swap. Since sin100 = cos10 and −cos100 = sin10, the 100 point adds
        ' Xcos10NM to X and Ysin10NM to Y.
        p100NM.X = XCenter + Xcos10NM
        p100NM.Y = YCenter + Ysin10NM
        p110NM.X = XCenter + Xcos20NM
        p110NM.Y = YCenter + Ysin20NM
        p130NM.X = XCenter + Xcos40NM
        p130NM.Y = YCenter + Ysin40NM
        p140NM.X = XCenter + Xcos50NM
        p140NM.Y = YCenter + Ysin50NM
        p160NM.X = XCenter + Xcos70NM
        p160NM.Y = YCenter + Ysin70NM
        p170NM.X = XCenter + Xcos80NM
        p170NM.Y = YCenter + Ysin80NM
        p190NM.X = XCenter - Ysin10NM
        p190NM.Y = YCenter + Xcos10NM
        p200NM.X = XCenter - Ysin20NM
        p200NM.Y = YCenter + Xcos20NM
        p220NM.X = XCenter - Ysin40NM
        p220NM.Y = YCenter + Xcos40NM
        p230NM.X = XCenter - Ysin50NM
        p230NM.Y = YCenter + Xcos50NM
        p250NM.X = XCenter - Xcos20NM
        p250NM.Y = YCenter + Ysin20NM
        p260NM.X = XCenter - Xcos10NM
        p260NM.Y = YCenter + Ysin10NM
        p280NM.X = XCenter - Xcos10NM
        p280NM.Y = YCenter - Ysin10NM
        p290NM.X = XCenter - Xcos20NM
        p290NM.Y = YCenter - Ysin20NM
        p310NM.X = XCenter - Ysin40NM
        p310NM.Y = YCenter - Xcos40NM
        p320NM.X = XCenter - Ysin50NM
        p320NM.Y = YCenter - Xcos50NM
        p340NM.X = XCenter - Ysin20NM
        p340NM.Y = YCenter - Xcos20NM
        p350NM.X = XCenter - Ysin10NM
        p350NM.Y = YCenter - Xcos10NM
        'Outer points
        p10.X = XCenter + Ysin10
        ' The same bearing rule applies at the outer radius, with 30, 60, 120, 150, 210, 240, 300
        ' and 330 added for the solid radials. For example, p150 uses +sin30 on X and +cos30 on Y,
        ' because sin150 = sin30 and −cos150 = cos30.
        p10.Y = YCenter - Xcos10
        p20.X = XCenter + Ysin20
        p20.Y = YCenter - Xcos20
        p30.X = XCenter + Ysin30
        p30.Y = YCenter - Xcos30
        p40.X = XCenter + Ysin40
        p40.Y = YCenter - Xcos40
        p50.X = XCenter + Ysin50
        p50.Y = YCenter - Xcos50
        p60.X = XCenter + Ysin60
        p60.Y = YCenter - Xcos60
        p70.X = XCenter + Ysin70
        p70.Y = YCenter - Xcos70
        p80.X = XCenter + Ysin80
        p80.Y = YCenter - Xcos80
        p100.X = XCenter + Xcos10
        p100.Y = YCenter + Ysin10
        p110.X = XCenter + Xcos20
        p110.Y = YCenter + Ysin20
        p120.X = XCenter + Xcos30
        p120.Y = YCenter + Ysin30
        p130.X = XCenter + Xcos40
        p130.Y = YCenter + Ysin40
        p140.X = XCenter + Xcos50
        p140.Y = YCenter + Ysin50
        p150.X = XCenter + Ysin30
        p150.Y = YCenter + Xcos30
        p160.X = XCenter + Xcos70
        p160.Y = YCenter + Ysin70
        p170.X = XCenter + Xcos80
        p170.Y = YCenter + Ysin80
        p190.X = XCenter - Ysin10
        p190.Y = YCenter + Xcos10
        p200.X = XCenter - Ysin20
        p200.Y = YCenter + Xcos20
        p210.X = XCenter - Ysin30
        p210.Y = YCenter + Xcos30
        p220.X = XCenter - Ysin40
        p220.Y = YCenter + Xcos40
        p230.X = XCenter - Ysin50
        p230.Y = YCenter + Xcos50
        p240.X = XCenter - Xcos30
        p240.Y = YCenter + Ysin30
        p250.X = XCenter - Xcos20
        p250.Y = YCenter + Ysin20
        p260.X = XCenter - Xcos10
        p260.Y = YCenter + Ysin10
        p280.X = XCenter - Xcos10
        p280.Y = YCenter - Ysin10
        p290.X = XCenter - Xcos20
        p290.Y = YCenter - Ysin20
        p300.X = XCenter - Xcos30
        p300.Y = YCenter - Ysin30
        p310.X = XCenter - Ysin40
        p310.Y = YCenter - Xcos40
        p320.X = XCenter - Ysin50
        p320.Y = YCenter - Xcos50
        p330.X = XCenter - Ysin30
        p330.Y = YCenter - Xcos30
        p340.X = XCenter - Ysin20
        p340.Y = YCenter - Xcos20
        p350.X = XCenter - Ysin10
        p350.Y = YCenter - Xcos10
        'pCircle45NE
        pCircle45NE.X = XCenter + Xsin45
        pCircle45NE.Y = YCenter - Xsin45
        pCircle45SE.X = XCenter + Xsin45
        pCircle45SE.Y = YCenter + Xsin45
        pCircle45SW.X = XCenter - Xsin45
        pCircle45SW.Y = YCenter + Xsin45
        pCircle45NW.X = XCenter - Xsin45
        pCircle45NW.Y = YCenter - Xsin45

        'Draw Bullseye lines
        gp.DrawLine(SecondPen, pext.X, pext.Y, pend.X, pend.Y)  'vertikal Center
        gp.DrawLine(SecondPen, pWest.X, pWest.Y, pEast.X, pEast.Y)  'horizontal Center
        ' Solid radials run from the centre to the outer circle at every 30° bearing that is not
        ' on an axis. Together with the two axes they split the circle into twelve sectors.
        gp.DrawLine(SecondPen, XCenter, YCenter, p30.X, p30.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p60.X, p60.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p120.X, p120.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p150.X, p150.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p210.X, p210.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p240.X, p240.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p300.X, p300.Y)
        gp.DrawLine(SecondPen, XCenter, YCenter, p330.X, p330.Y)
        ' Dashed ticks start at the inner circle, leaving the centre clear, and cover the 24
        ' multiples of 10° that the solid lines miss.
        If chbExtraLines.Checked Then
            gp.DrawLine(ThirdPen, p10NM.X, p10NM.Y, p10.X, p10.Y)
            gp.DrawLine(ThirdPen, p20NM.X, p20NM.Y, p20.X, p20.Y)
            gp.DrawLine(ThirdPen, p40NM.X, p40NM.Y, p40.X, p40.Y)
            gp.DrawLine(ThirdPen, p50NM.X, p50NM.Y, p50.X, p50.Y)
            gp.DrawLine(ThirdPen, p70NM.X, p70NM.Y, p70.X, p70.Y)
            gp.DrawLine(ThirdPen, p80NM.X, p80NM.Y, p80.X, p80.Y)
            gp.DrawLine(ThirdPen, p100NM.X, p100NM.Y, p100.X, p100.Y)
            gp.DrawLine(ThirdPen, p110NM.X, p110NM.Y, p110.X, p110.Y)
            gp.DrawLine(ThirdPen, p130NM.X, p130NM.Y, p130.X, p130.Y)
            gp.DrawLine(ThirdPen, p140NM.X, p140NM.Y, p140.X, p140.Y)
            gp.DrawLine(ThirdPen, p160NM.X, p160NM.Y, p160.X, p160.Y)
            gp.DrawLine(ThirdPen, p170NM.X, p170NM.Y, p170.X, p170.Y)
            gp.DrawLine(ThirdPen, p190NM.X, p190NM.Y, p190.X, p190.Y)
            gp.DrawLine(ThirdPen, p200NM.X, p200NM.Y, p200.X, p200.Y)
            gp.DrawLine(ThirdPen, p220NM.X, p220NM.Y, p220.X, p220.Y)
            gp.DrawLine(ThirdPen, p230NM.X, p230NM.Y, p230.X, p230.Y)
            gp.DrawLine(ThirdPen, p250NM.X, p250NM.Y, p250.X, p250.Y)
            gp.DrawLine(ThirdPen, p260NM.X, p260NM.Y, p260.X, p260.Y)
            gp.DrawLine(ThirdPen, p280NM.X, p280NM.Y, p280.X, p280.Y)
            gp.DrawLine(ThirdPen, p290NM.X, p290NM.Y, p290.X, p290.Y)
            gp.DrawLine(ThirdPen, p310NM.X, p310NM.Y, p310.X, p310.Y)
            gp.DrawLine(ThirdPen, p320NM.X, p320NM.Y, p320.X, p320.Y)
            gp.DrawLine(ThirdPen, p340NM.X, p340NM.Y, p340.X, p340.Y)
            gp.DrawLine(ThirdPen, p350NM.X, p350NM.Y, p350.X, p350.Y)
        End If
        'Text Draw
        gp.DrawString("30nm", FF1, BrushGreen, XCenter, YCenter - RB75NM)
        ' Each label's upper-left corner sits exactly where a solid ring crosses an axis, so the
        ' north, south, east and west copies read 30nm to 150nm going outward.
        gp.DrawString("60nm", FF1, BrushGreen, XCenter, YCenter - RB150NM)
        gp.DrawString("90nm", FF1, BrushGreen, XCenter, YCenter - RB250NM)
        gp.DrawString("120nm", FF1, BrushGreen, XCenter, YCenter - RB400NM)
        gp.DrawString("150nm", FF1, BrushGreen, XCenter, YCenter - RB550NM)
        gp.DrawString("30nm", FF1, BrushGreen, XCenter, YCenter + RB75NM)
        gp.DrawString("60nm", FF1, BrushGreen, XCenter, YCenter + RB150NM)
        gp.DrawString("90nm", FF1, BrushGreen, XCenter, YCenter + RB250NM)
        gp.DrawString("120nm", FF1, BrushGreen, XCenter, YCenter + RB400NM)
        gp.DrawString("150nm", FF1, BrushGreen, XCenter, YCenter + RB550NM)
        gp.DrawString("30nm", FF1, BrushGreen, XCenter + RB75NM, YCenter)
        gp.DrawString("60nm", FF1, BrushGreen, XCenter + RB150NM, YCenter)
        gp.DrawString("90nm", FF1, BrushGreen, XCenter + RB250NM, YCenter)
        gp.DrawString("120nm", FF1, BrushGreen, XCenter + RB400NM, YCenter)
        gp.DrawString("150nm", FF1, BrushGreen, XCenter + RB550NM, YCenter)
        gp.DrawString("30nm", FF1, BrushGreen, XCenter - RB75NM, YCenter)
        gp.DrawString("60nm", FF1, BrushGreen, XCenter - RB150NM, YCenter)
        gp.DrawString("90nm", FF1, BrushGreen, XCenter - RB250NM, YCenter)
        gp.DrawString("120nm", FF1, BrushGreen, XCenter - RB400NM, YCenter)
        gp.DrawString("150nm", FF1, BrushGreen, XCenter - RB550NM, YCenter)
        ' The fonts, pens, brush and Graphics made here are released. Map stays open because it
        ' goes back to the caller.
        BF.Dispose()
        FF1.Dispose()
        ThirdPen.Dispose()
        SecondPen.Dispose()
        BrushGreen.Dispose()
        gp.Dispose()
        ' The same bitmap that was passed in is returned, now carrying the grid.
        Return Map
    End Function
#End Region

#Region "Airports"
    ''' <summary>
    ''' Marks each airfield of objType 1 in tblABCoords with a small square and optional name,
    ''' frequency, TCN, ICAO or IATA text. Then, when blnThrFound is set, it calls DrawAirbase for
    ''' each objective whose class info reads 3, 4, 1. The bitmap returned by the last of those
    ''' calls, or the original one, is what this method returns.
    ''' </summary>
    Private Function DrawMapAirports(ByVal Map As Bitmap) As Bitmap
        'Draws Airports
        'X,Y calculated to map to Screen
        Dim Background As SolidBrush
        Dim BrushGreen As SolidBrush
        Dim color As Color, color1 As Color
        Dim objtypenbr As Int32
        Dim cnt As Int32
        Dim TextFont As Int32                                         'Font for frequency and TACAN text
        '
        If blnLargeMap = True Then
            ' FontSize, the shared form field, sizes the airfield name and codes, while TextFont
            ' sizes the smaller frequency and TCN lines. For example, a small map below zoom 2
            ' gets 14 and 8.
            If MapZoom < 2.0 Then
                FontSize = 28
                TextFont = 14
            ElseIf MapZoom < 3.0 Then
                FontSize = 24
                TextFont = 12
            Else
                FontSize = 16
                TextFont = 10
            End If
        Else
            If MapZoom < 2.0 Then
                FontSize = 14
                TextFont = 8
            ElseIf MapZoom < 3.0 Then
                FontSize = 12
                TextFont = 6
            Else
                FontSize = 10
                TextFont = 6
            End If
        End If
        Dim gp As Graphics
        ' The local FF shadows the form's FF field, so Me.FF is needed here to reach the form's
        ' font family.
        Dim FF As New Font(Me.FF, TextFont, FontStyle.Regular)
        Dim FF1 As New Font(Me.FF, FontSize, FontStyle.Regular)  'Font
        Dim BF As New Font(Me.FF, FontSize, FontStyle.Bold)
        ' Background is the brush for the marker centre and all airfield text: lime on the white
        ' map, light yellow otherwise, unless the combo box below overrides it. BrushGreen always
        ' gets blue.
        color = color.Lime
        color1 = color.Lime
        If chbWhiteMap.Checked Then
            color = color.Lime
            color1 = color.Blue
        Else
            color = color.LightYellow
            color1 = color.Blue
        End If
        Background = New SolidBrush(color)
        BrushGreen = New SolidBrush(color1)
        '
        '   Create and initialize a Graphics object.
        '
        gp = Graphics.FromImage(Map)
        'Setting by Combobox
        If cboTextColor.Text = "White" Then
            ' A cboTextColor value of White, Black or ONC replaces the text colour; any other text
            ' keeps the colour chosen from chbWhiteMap. ONC uses a fixed opaque ARGB colour.
            Background.Color = color.White
        ElseIf cboTextColor.Text = "Black" Then
            Background.Color = color.Black
        ElseIf cboTextColor.Text = "ONC" Then
            Background.Color = color.FromArgb(255, 77, 54, 126)
        End If
        ' Every entry in tblABCoords is visited, but only objType 1 is handled; all other types
        ' fall through the Select Case without drawing anything.
        For cnt = 0 To tblABCoords.Length - 1
            objtypenbr = tblABCoords(cnt).objType

            Select Case objtypenbr
                Case 1
                    Dim XValue As Single
                    Dim YValue As Single
                    Dim StrFrequency As String
                    Dim StrText As String
                    Dim X_Trans As Int32
                    Dim Y_Trans As Int32
                    XValue = tblABCoords(cnt).FalconX
                    YValue = tblABCoords(cnt).FalconY
                    ' The label frequency prefers UHF. VHF is used only when UHF reads exactly
                    ' "0.000", and the line is blank when both do; any other spelling of zero,
                    ' such as "0", is printed as a frequency.
                    If tblABCoords(cnt).UHF = "0.000" Then
                        If tblABCoords(cnt).vhf = "0.000" Then
                            StrFrequency = ""
                        Else
                            StrFrequency = tblABCoords(cnt).vhf
                        End If
                    Else
                        StrFrequency = tblABCoords(cnt).UHF
                    End If
                    StrText = tblABCoords(cnt).TCN
                    ' FalconX runs along the vertical axis growing upward and FalconY along the
                    ' horizontal. FalconY therefore becomes the pixel column, and FalconX is
                    ' flipped against CampH to become the row. Example: with FeetPerPixel 1000,
                    ' FalconY 250000 gives column 250, and FalconX equal to CampH gives row 0, the
                    ' top edge.
                    X_Trans = YValue / FeetPerPixel
                    Y_Trans = ((CampH) - XValue) / FeetPerPixel
                    'draws Airfield
                    If blnDebug = True Then
                        ' The marker is a 3×3 black square centred on the airfield with one pixel
                        ' of the text colour in its middle.
                        gp.FillRectangle(Brushes.Black, X_Trans - 1, Y_Trans - 1, 3, 3)
                        gp.FillRectangle(Background, X_Trans + 0, Y_Trans + 0, 1, 1)
                    End If
                    ' When blnThrFound is set, the square is drawn only in debug mode, and
                    ' airbases are drawn later by DrawAirbase instead. With blnDebug set and
                    ' blnThrFound false, the same square is painted twice, with identical output.
                    If blnThrFound = False Then
                        gp.FillRectangle(Brushes.Black, X_Trans - 1, Y_Trans - 1, 3, 3)
                        gp.FillRectangle(Background, X_Trans + 0, Y_Trans + 0, 1, 1)
                    End If
                    'draws Info Window For Airfield
                    If blnName = True Then
                        gp.DrawString(tblABCoords(cnt).Name, FF1, Background, X_Trans + 2, Y_Trans + 2)
                        gp.DrawString(StrFrequency, FF, Background, X_Trans + 8, Y_Trans + FontSize + TextFont + 6)
                        gp.DrawString(StrText, FF, Background, X_Trans + 8, Y_Trans + (FontSize + TextFont * 2 + 10))
                    End If
                    ' ICAO and IATA codes are drawn at the same spot as the name, so enabling more
                    ' than one of blnName, blnICAO and blnIATA prints them on top of each other.
                    If blnICAO = True Then
                        gp.DrawString(tblABCoords(cnt).ICAO, FF1, Background, X_Trans + 2, Y_Trans + 2)
                    End If
                    If blnIATA = True Then
                        gp.DrawString(tblABCoords(cnt).IATA, FF1, Background, X_Trans + 2, Y_Trans + 2)
                    End If
            End Select
        Next
        ' All drawing objects from the marker pass are released before the airbase pass, which
        ' passes Map to DrawAirbase rather than using this gp.
        BF.Dispose()
        FF1.Dispose()
        FF.Dispose()
        BrushGreen.Dispose()
        Background.Dispose()
        gp.Dispose()
        If blnThrFound = True Then
            Dim elemCntr0 As Int32
            Dim RunwayCnt As Int32
            Dim dom As Int32, cat As Int32, tp As Int32
            '
            'draw Airbase
            '
            For RunwayCnt = 0 To ObjectiveTable.Length - 1
                ' Empty slots in ObjectiveTable are skipped, so the table may contain Nothing
                ' entries.
                If IsNothing(ObjectiveTable(RunwayCnt)) Then
                    Continue For
                End If
                ' The class table is indexed by entityType minus 100, so each objective reached
                ' here needs an entityType of at least 100 that still falls within
                ' classTableEntries. For example, entityType 105 reads entry 5.
                elemCntr0 = ObjectiveTable(RunwayCnt).entityType - 100
                dom = classTableEntries(elemCntr0).vuClassData.classInfo_(0)
                cat = classTableEntries(elemCntr0).vuClassData.classInfo_(1)
                tp = classTableEntries(elemCntr0).vuClassData.classInfo_(2)
                ' Only objectives whose first three class-info values are 3, 4 and 1 are passed
                ' on. The objective's index goes to DrawAirbase as RunwayCnt, and Map is replaced
                ' by the bitmap it returns.
                If (dom = 3 AndAlso cat = 4 AndAlso tp = 1) Then
                    Map = DrawAirbase(Map, RunwayCnt, False)     'draws Airbase
                End If
            Next
        End If
        '
        Return Map
    End Function
#End Region

#End Region

End Class
