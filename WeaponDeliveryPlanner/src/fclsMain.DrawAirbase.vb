Option Strict Off
Option Explicit On

Imports System.IO.Path
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Runtime.InteropServices
Imports System.Math

Imports DorveTo
Imports MILDial
Imports Database

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws one objective from ObjectiveTable onto Map as a runway icon, or as a small marker when
    ''' no icon applies. The Bitmap is changed in place and that same object is returned. Names
    ''' controls only the text label, and the icon or marker is attempted in every case. The colour
    ''' is never passed in; it comes from the objective's current owner through TeamTable.
    ''' </summary>
    Public Function DrawAirbase(ByVal Map As Bitmap, ByVal objNr As Integer, ByVal Names As Boolean) As Bitmap
        ' px is the objective's horizontal pixel in Map. The marker's left column starts here and
        ' every icon is centred on it, so all shapes share this one anchor.
        Dim px As Integer
        ' py is the row after the flip, so it grows downward. A larger objective y gives a smaller
        ' py, closer to the top of the bitmap.
        Dim py As Integer
        ' apColor selects one of the eight colour blocks by its value alone. It is assigned on
        ' both paths of the owner check, before any block reads it.
        Dim apColor As Integer
        ' ImageFactor is bitmap pixels per theatre unit and serves both axes. It stays a Double
        ' until CInt rounds each final coordinate, so rounding happens only once per axis.
        Dim ImageFactor As Double
        ' The Graphics draws straight into the caller's Bitmap, so everything below lands on the
        ' image that was passed in.
        Dim W As Graphics = System.Drawing.Graphics.FromImage(Map)
        ' NameFont is built after the icon is drawn and disposed before the method returns, so no
        ' Font object survives from one call to the next.
        Dim NameFont As Font
        Dim classID As Integer
        ' ownerID is used unchanged as the TeamTable index. GetObjCurrentOwner must therefore
        ' return a number within TeamTable's bounds for the lookup below to succeed.
        Dim ownerID As Integer
        ' iconIndex chooses the shape and apColor chooses the colour. Because the two are
        ' independent, each colour block carries its own full chain of shape tests.
        Dim iconIndex As Integer
        ' dataType holds a class table index (entityType minus 100) and is used for both class
        ' table reads that follow.
        Dim dataType As Integer
        ' objDataIndex is the middle step of a three-step lookup. The objective leads to a class
        ' table entry, that entry leads to ObjectDataEntries, and the object data entry finally
        ' gives IconIndex.
        Dim objDataIndex As Integer
        ' currenttheaterSize is the divisor that maps the theatre's width onto the bitmap's width.
        ' Objective x and y must therefore be in the same units as TheaterSizeX.
        Dim currenttheaterSize As Integer

        ' A TheaterSizeX below 1024, including 0, is never used as the divisor. In that case
        ' blnLargeThr chooses 2048 or 1024. Any TheaterSizeX of 1024 or more is used as given, so
        ' the divisor is always at least 1024.
        If CampaignTable(0).TheaterSizeX < 1024 Then
            ' Example: with a 2048 divisor, a 4096-pixel map gets ImageFactor 2.0 instead of 4.0,
            ' so the same objective lands half as far from the origin.
            If blnLargeThr Then currenttheaterSize = 2048 Else currenttheaterSize = 1024
        Else
            ' Example: TheaterSizeX 1280 on a 2560-pixel map gives ImageFactor 2.0. On this path
            ' blnLargeThr is not consulted, so it only affects theatres whose recorded size is
            ' below 1024.
            currenttheaterSize = CampaignTable(0).TheaterSizeX
        End If
        ' VB's / is floating-point division, so the scale keeps its fraction. Example: a
        ' 4096-pixel-wide map over a 1024 theatre gives ImageFactor 4.0, and a 3000-pixel map
        ' gives about 2.93. Integer division with \ would truncate 2.93 to 2 and pull every
        ' airbase towards the origin.
        ImageFactor = Map.Width / currenttheaterSize
        ' x is scaled without flipping. Example: x 250 at factor 4.0 gives px 1000. CInt rounds
        ' halves to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4. A position outside the
        ' theatre gives a pixel outside the bitmap, and GDI+ clips that drawing without raising an
        ' error.
        px = CInt(ObjectiveTable(objNr).x * ImageFactor)
        ' Bitmap rows count downward from the top while objective y counts upward, so y is flipped
        ' against Map.Height. Example: Height 4096, factor 4.0, y 300 gives py = 4096 - 1200 =
        ' 2896. The vertical scale reuses the width-based ImageFactor, so the map is assumed to be
        ' square.
        py = CInt(Map.Height - ObjectiveTable(objNr).y * ImageFactor)
        ' The owner is looked up by the objective's id, not by objNr. The colour therefore follows
        ' GetObjCurrentOwner each time the map is redrawn.
        ownerID = GetObjCurrentOwner(ObjectiveTable(objNr).id)
        ' A team slot that is Nothing falls back to colour 0, which selects the white icon set
        ' below. An apColor outside 0 to 7 matches no branch. For such an airbase neither an icon
        ' nor the marker is drawn, but the name label is still drawn.
        If Not IsNothing(TeamTable(ownerID)) Then
            ' The colour comes from teamColor, not from the team number. Two teams that share a
            ' teamColor draw with the same icon set and look the same on the map.
            apColor = TeamTable(ownerID).teamColor
        Else
            ' With colour 0 set here, an owner that has no team record draws exactly like a team
            ' whose teamColor is 0.
            apColor = 0
        End If
        ' The class table index is entityType minus 100. Example: entityType 137 reads
        ' classTableEntries(37). An entityType below 100 gives a negative index.
        dataType = ObjectiveTable(objNr).entityType - 100
        ' Both class table reads use dataType, so entityType must lie between 100 and 100 plus the
        ' table's last index. Outside that range this line throws before anything is drawn, and no
        ' label appears either.
        classID = classTableEntries(dataType).vuClassData.classInfo_(3)
        ' The dataType field of the class entry is an index into ObjectDataEntries. The local
        ' dataType above is a class table index, a different number that happens to share the
        ' name.
        objDataIndex = classTableEntries(dataType).dataType
        ' The icon number decides the shape. There are seventeen recognised values, 10000 to 10007
        ' and 10108 to 10116. Every other value, including 10008 to 10107, gets the fallback
        ' marker in every colour block.
        iconIndex = ObjectDataEntries(objDataIndex).IconIndex
        'Draw white airbase
        If apColor = 0 Then
            ' White icon set, used for team colour 0 and for any owner with no TeamTable entry.
            ' The same seventeen iconIndex branches appear, in the same order, in each of the
            ' eight colour blocks. A new icon number must be added to all eight, or the colours
            ' that lack it will show the marker instead.
            If iconIndex = 10000 Then
                ' Every icon Bitmap is tested for Nothing before use. An icon that was never
                ' loaded is replaced by the 3 by 3 marker instead of raising an error in
                ' DrawImage.
                If IsNothing(IconAstripHorzWhite) Then
                    ' The marker square covers px to px+2 and py-3 to py-1. It therefore sits
                    ' above and to the right of the airbase point rather than being centred on it,
                    ' unlike the icons.
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    ' The centre pixel of the square is drawn after the square. Reversing these
                    ' two calls would hide the dot under the square. The marker's brushes do not
                    ' change with apColor, so teams can only be told apart when the icon image is
                    ' loaded.
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The icon is centred on (px, py) by subtracting half its size. CInt rounds
                    ' halves to even, so odd sizes do not centre the same way. Width 5 gives
                    ' offset 2 and a span of px-2 to px+2. Width 7 gives offset 4 and a span of
                    ' px-4 to px+2. The image is drawn at its own Width and Height, so it keeps
                    ' its pixel size at every MapZoom.
                    W.DrawImage(IconAstripHorzWhite, px - CInt(IconAstripHorzWhite.Width / 2), _
                                           py - CInt(IconAstripHorzWhite.Height / 2), IconAstripHorzWhite.Width, IconAstripHorzWhite.Height)
                End If
            ElseIf iconIndex = 10001 Then
                ' Each branch tests only its own Bitmap field, so a colour set can be partly
                ' loaded. Shapes whose image exists show it, the others show the marker, and no
                ' branch borrows another shape's image.
                If IsNothing(IconAstripVertWhite) Then
                    ' Marker example: px 500 and py 800 fill columns 500 to 502 and rows 797 to
                    ' 799, so the bottom row of the square sits just above row 800.
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    ' In the same example the dot falls on (501, 798), the middle cell, because it
                    ' is offset by one from the square's top-left corner in each direction.
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' A width and height are passed, so the icon is drawn at its pixel size. The
                    ' overload that takes only a position scales by the image's stored resolution,
                    ' which would change the size of an icon saved at an unusual DPI.
                    W.DrawImage(IconAstripVertWhite, px - CInt(IconAstripVertWhite.Width / 2), _
                                           py - CInt(IconAstripVertWhite.Height / 2), IconAstripVertWhite.Width, IconAstripVertWhite.Height)
                End If
            ElseIf iconIndex = 10002 Then
                ' iconIndex 10002 is paired with IconAstrip135White. The pairing of numbers to
                ' shapes is fixed only by this chain, so it must read the same in every colour
                ' block.
                If IsNothing(IconAstrip135White) Then
                    ' Near the top edge the marker is cut off. Example: py 1 gives rows -2 to 0,
                    ' and only row 0 of the square appears.
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    ' The marker's brushes are neither created nor disposed here. They must exist
                    ' before the first call and stay valid for all later ones.
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Centring example: a 16 by 16 icon at (1000, 2896) gets offset 8 on both axes
                    ' and covers x 992 to 1007 and y 2888 to 2903. With an even size, px lands on
                    ' the right-hand one of the two middle columns.
                    W.DrawImage(IconAstrip135White, px - CInt(IconAstrip135White.Width / 2), _
                                           py - CInt(IconAstrip135White.Height / 2), IconAstrip135White.Width, IconAstrip135White.Height)
                End If
            ElseIf iconIndex = 10003 Then
                ' The Nothing test runs again on every call. An image assigned to this field later
                ' is used on the next redraw without any other change.
                If IsNothing(IconAstrip45White) Then
                    ' Near the left edge, a px of -1 fills columns -1 to 1. After GDI+ clips the
                    ' rest, only columns 0 and 1 appear.
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    ' The dot is drawn as a one-pixel rectangle through the same Graphics. It is
                    ' therefore clipped and composited exactly like the square rather than written
                    ' to Map directly.
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Odd width example: 9 pixels give 4.5, CInt rounds that to 4, and the icon
                    ' spans px - 4 to px + 4, exactly centred.
                    W.DrawImage(IconAstrip45White, px - CInt(IconAstrip45White.Width / 2), _
                                           py - CInt(IconAstrip45White.Height / 2), IconAstrip45White.Width, IconAstrip45White.Height)
                End If
            ElseIf iconIndex = 10004 Then
                ' 10004 starts the second group of four shapes, 10004 to 10007. They follow the
                ' same test-then-draw pattern as 10000 to 10003, with different fields.
                If IsNothing(IconLngHorzWhite) Then
                    ' Example: an objective at x 256, y 512 on a 2048-square map over a 1024
                    ' theatre gives factor 2.0, px 512 and py 1024. This square then fills columns
                    ' 512 to 514 and rows 1021 to 1023.
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    ' For that objective the dot lands on (513, 1022), inside the rows the square
                    ' covers.
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Width 11 gives 5.5, which CInt rounds to 6, the even neighbour. The icon
                    ' spans px - 6 to px + 4 and so leans one pixel to the left.
                    W.DrawImage(IconLngHorzWhite, px - CInt(IconLngHorzWhite.Width / 2), _
                                           py - CInt(IconLngHorzWhite.Height / 2), IconLngHorzWhite.Width, IconLngHorzWhite.Height)
                End If
            ElseIf iconIndex = 10005 Then
                ' The test is plain Integer equality, so iconIndex must match exactly. No range
                ' test catches neighbouring numbers; they go on down the chain.
                If IsNothing(IconLngVertWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Transparent pixels in the icon leave the map beneath visible, because
                    ' DrawImage blends the image over the existing pixels by its alpha.
                    W.DrawImage(IconLngVertWhite, px - CInt(IconLngVertWhite.Width / 2), _
                                           py - CInt(IconLngVertWhite.Height / 2), IconLngVertWhite.Width, IconLngVertWhite.Height)
                End If
            ElseIf iconIndex = 10006 Then
                ' The ElseIf tests compare against distinct constants. Their order therefore
                ' changes only how many tests run, never which branch is chosen.
                If IsNothing(IconLng45White) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Horizontal and vertical offsets are computed separately. Example: a 16-wide,
                    ' 9-high icon gets offsets 8 and 4 and covers px - 8 to px + 7 and py - 4 to
                    ' py + 4.
                    W.DrawImage(IconLng45White, px - CInt(IconLng45White.Width / 2), _
                                           py - CInt(IconLng45White.Height / 2), IconLng45White.Width, IconLng45White.Height)
                End If
            ElseIf iconIndex = 10007 Then
                ' 10007 ends the first run of consecutive numbers. The next test jumps straight to
                ' 10108.
                If IsNothing(IconLng135White) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Width 13 gives 6.5, rounded to 6, so the icon spans px - 6 to px + 6 and is
                    ' centred. Width 15 gives 7.5, rounded to 8, so it leans one pixel left.
                    W.DrawImage(IconLng135White, px - CInt(IconLng135White.Width / 2), _
                                           py - CInt(IconLng135White.Height / 2), IconLng135White.Width, IconLng135White.Height)
                End If
            ElseIf iconIndex = 10108 Then
                ' The recognised numbers jump from 10007 to 10108. Values in that gap are never
                ' matched and fall through to the final Else.
                If IsNothing(IconSeoulWhite) Then
                    ' Bottom edge example: on a 2048-high map an objective at y 0 gets py 2048.
                    ' The square fills rows 2045 to 2047, the last three rows, so it still shows
                    ' in full.
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    ' For that objective the dot lands on row 2046, still inside the bitmap.
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' An icon at the bottom edge is half cut off. With py 2048 and height 16, rows
                    ' 2040 to 2055 are requested and only 2040 to 2047 appear.
                    W.DrawImage(IconSeoulWhite, px - CInt(IconSeoulWhite.Width / 2), _
                                           py - CInt(IconSeoulWhite.Height / 2), IconSeoulWhite.Width, IconSeoulWhite.Height)
                End If
            ElseIf iconIndex = 10109 Then
                ' 10109 is the second of the nine numbers from 10108 to 10116, each of which has
                ' one dedicated image per colour.
                If IsNothing(IconVertDblWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Each call draws straight onto the shared Map. Where two airbases' icons
                    ' overlap, the one drawn by the later call covers the earlier one.
                    W.DrawImage(IconVertDblWhite, px - CInt(IconVertDblWhite.Width / 2), _
                                           py - CInt(IconVertDblWhite.Height / 2), IconVertDblWhite.Width, IconVertDblWhite.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Width 1 gives 0.5, which CInt rounds to 0, so a one-pixel icon sits exactly
                    ' on (px, py). Width 3 gives 1.5, rounded to 2, so the icon covers px - 2 to
                    ' px.
                    W.DrawImage(IconSunchonWhite, px - CInt(IconSunchonWhite.Width / 2), _
                                           py - CInt(IconSunchonWhite.Height / 2), IconSunchonWhite.Width, IconSunchonWhite.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The offset is subtracted from px after rounding, so icons move in whole
                    ' pixels only and no sub-pixel placement takes place.
                    W.DrawImage(IconPanghyonWhite, px - CInt(IconPanghyonWhite.Width / 2), _
                                           py - CInt(IconPanghyonWhite.Height / 2), IconPanghyonWhite.Width, IconPanghyonWhite.Height)
                End If
            ElseIf iconIndex = 10112 Then
                If IsNothing(IconKunsanWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Fractional scale example: a 3000-pixel map over a 1024 theatre gives about
                    ' 2.93. x 100 then gives about 292.97, which rounds to px 293, and a 12-wide
                    ' icon spans 287 to 298.
                    W.DrawImage(IconKunsanWhite, px - CInt(IconKunsanWhite.Width / 2), _
                                           py - CInt(IconKunsanWhite.Height / 2), IconKunsanWhite.Width, IconKunsanWhite.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' On the same 3000-high map, y 100 gives 3000 - 292.97 = 2707.03, so py is
                    ' 2707.
                    W.DrawImage(IconKimpoWhite, px - CInt(IconKimpoWhite.Width / 2), _
                                           py - CInt(IconKimpoWhite.Height / 2), IconKimpoWhite.Width, IconKimpoWhite.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    ' A loaded image keeps its size whatever MapZoom or ImageFactor is. On a
                    ' smaller map the same icon covers a larger share of the theatre, and icons of
                    ' nearby airbases can overlap.
                    W.DrawImage(IconOnchonWhite, px - CInt(IconOnchonWhite.Width / 2), _
                                           py - CInt(IconOnchonWhite.Height / 2), IconOnchonWhite.Width, IconOnchonWhite.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' 10115 and 10116 close the chain. A new shape number needs a new ElseIf here
                    ' and a matching Bitmap field for each colour.
                    W.DrawImage(IconToksanWhite, px - CInt(IconToksanWhite.Width / 2), _
                                           py - CInt(IconToksanWhite.Height / 2), IconToksanWhite.Width, IconToksanWhite.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanWhite) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconWonsanWhite, px - CInt(IconWonsanWhite.Width / 2), _
                                           py - CInt(IconWonsanWhite.Height / 2), IconWonsanWhite.Width, IconWonsanWhite.Height)
                End If
            Else
                ' This is the path for an iconIndex with no dedicated image. The marker drawn here
                ' is identical to the one used when a known icon's Bitmap is Nothing, so the two
                ' cases cannot be told apart on the map.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the colour 0 block. For colour 0 the other seven blocks are skipped
                ' and control goes straight to the label code.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If

            'Draw Green Airbase
        ElseIf apColor = 1 Then
            ' Green icon set, team colour 1. The branches, the marker fallback and the centring
            ' are the same as in the white block; only the Bitmap fields differ.
            If iconIndex = 10000 Then
                ' Colour 1 reads the Green fields. A team whose teamColor is 1 and whose
                ' IconAstripHorzGreen is loaded shows that image; otherwise it shows the same
                ' marker as colour 0.
                If IsNothing(IconAstripHorzGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The colour lives in the icon's own pixels, since the code applies no tint.
                    ' The Green bitmaps are therefore drawn in their team's colour as they are.
                    W.DrawImage(IconAstripHorzGreen, px - CInt(IconAstripHorzGreen.Width / 2), _
                                           py - CInt(IconAstripHorzGreen.Height / 2), IconAstripHorzGreen.Width, IconAstripHorzGreen.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: px 200, py 150 and a 10 by 10 icon give offset 5 on both axes, so
                    ' the image covers x 195 to 204 and y 145 to 154.
                    W.DrawImage(IconAstripVertGreen, px - CInt(IconAstripVertGreen.Width / 2), _
                                           py - CInt(IconAstripVertGreen.Height / 2), IconAstripVertGreen.Width, IconAstripVertGreen.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Green) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Green, px - CInt(IconAstrip135Green.Width / 2), _
                                           py - CInt(IconAstrip135Green.Height / 2), IconAstrip135Green.Width, IconAstrip135Green.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Green) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip45Green, px - CInt(IconAstrip45Green.Width / 2), _
                                           py - CInt(IconAstrip45Green.Height / 2), IconAstrip45Green.Width, IconAstrip45Green.Height)
                End If
            ElseIf iconIndex = 10004 Then
                If IsNothing(IconLngHorzGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Tall icon example: a 7 by 20 image gets horizontal offset 4 (3.5 rounds to
                    ' the even 4) and vertical offset 10. It spans x px - 4 to px + 2 and y py -
                    ' 10 to py + 9.
                    W.DrawImage(IconLngHorzGreen, px - CInt(IconLngHorzGreen.Width / 2), _
                                           py - CInt(IconLngHorzGreen.Height / 2), IconLngHorzGreen.Width, IconLngHorzGreen.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertGreen, px - CInt(IconLngVertGreen.Width / 2), _
                                           py - CInt(IconLngVertGreen.Height / 2), IconLngVertGreen.Width, IconLngVertGreen.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Green) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng45Green, px - CInt(IconLng45Green.Width / 2), _
                                           py - CInt(IconLng45Green.Height / 2), IconLng45Green.Width, IconLng45Green.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Green) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng135Green, px - CInt(IconLng135Green.Width / 2), _
                                           py - CInt(IconLng135Green.Height / 2), IconLng135Green.Width, IconLng135Green.Height)
                End If
            ElseIf iconIndex = 10108 Then
                ' For colour 1 the jump from 10007 to 10108 is the same as in the white block.
                ' Numbers between them reach this block's final Else and draw the marker.
                If IsNothing(IconSeoulGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSeoulGreen, px - CInt(IconSeoulGreen.Width / 2), _
                                           py - CInt(IconSeoulGreen.Height / 2), IconSeoulGreen.Width, IconSeoulGreen.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblGreen, px - CInt(IconVertDblGreen.Width / 2), _
                                           py - CInt(IconVertDblGreen.Height / 2), IconVertDblGreen.Width, IconVertDblGreen.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonGreen, px - CInt(IconSunchonGreen.Width / 2), _
                                           py - CInt(IconSunchonGreen.Height / 2), IconSunchonGreen.Width, IconSunchonGreen.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonGreen, px - CInt(IconPanghyonGreen.Width / 2), _
                                           py - CInt(IconPanghyonGreen.Height / 2), IconPanghyonGreen.Width, IconPanghyonGreen.Height)
                End If
            ElseIf iconIndex = 10112 Then
                ' Only the field name changes from the colour 0 block. The iconIndex constant and
                ' the Nothing test are identical, so editing one block's numbers without the
                ' others splits the shapes by colour.
                If IsNothing(IconKunsanGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKunsanGreen, px - CInt(IconKunsanGreen.Width / 2), _
                                           py - CInt(IconKunsanGreen.Height / 2), IconKunsanGreen.Width, IconKunsanGreen.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoGreen, px - CInt(IconKimpoGreen.Width / 2), _
                                           py - CInt(IconKimpoGreen.Height / 2), IconKimpoGreen.Width, IconKimpoGreen.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    ' The image is drawn with the Graphics' default settings. This method sets no
                    ' interpolation or compositing mode, so the icon's pixels are copied at
                    ' one-to-one size.
                    W.DrawImage(IconOnchonGreen, px - CInt(IconOnchonGreen.Width / 2), _
                                           py - CInt(IconOnchonGreen.Height / 2), IconOnchonGreen.Width, IconOnchonGreen.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconToksanGreen, px - CInt(IconToksanGreen.Width / 2), _
                                           py - CInt(IconToksanGreen.Height / 2), IconToksanGreen.Width, IconToksanGreen.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanGreen) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconWonsanGreen, px - CInt(IconWonsanGreen.Width / 2), _
                                           py - CInt(IconWonsanGreen.Height / 2), IconWonsanGreen.Width, IconWonsanGreen.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 1 gets the same colourless marker as
                ' every other colour.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the green block. Control goes straight to the font selection and the
                ' optional label.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
            'Draw Blue Airbase
        ElseIf apColor = 2 Then
            ' Blue icon set, team colour 2. It follows the white block's layout one for one. A
            ' change to the centring or to the marker must be repeated here.
            If iconIndex = 10000 Then
                ' Colour 2 reads the Blue fields. Example: an objective at x 1000 on a 4096-pixel
                ' map over a 1024 theatre gives px 4000, and the marker's square ends at column
                ' 4002.
                If IsNothing(IconAstripHorzBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' At that px, an 8-wide Blue icon gets offset 4 and spans columns 3996 to
                    ' 4003.
                    W.DrawImage(IconAstripHorzBlue, px - CInt(IconAstripHorzBlue.Width / 2), _
                                           py - CInt(IconAstripHorzBlue.Height / 2), IconAstripHorzBlue.Width, IconAstripHorzBlue.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstripVertBlue, px - CInt(IconAstripVertBlue.Width / 2), _
                                           py - CInt(IconAstripVertBlue.Height / 2), IconAstripVertBlue.Width, IconAstripVertBlue.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Blue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Blue, px - CInt(IconAstrip135Blue.Width / 2), _
                                           py - CInt(IconAstrip135Blue.Height / 2), IconAstrip135Blue.Width, IconAstrip135Blue.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Blue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip45Blue, px - CInt(IconAstrip45Blue.Width / 2), _
                                           py - CInt(IconAstrip45Blue.Height / 2), IconAstrip45Blue.Width, IconAstrip45Blue.Height)
                End If
            ElseIf iconIndex = 10004 Then
                If IsNothing(IconLngHorzBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Right edge example: px 4095 with a 16-wide image requests columns 4087 to
                    ' 4102. Everything past column 4095 is clipped on a 4096-wide map.
                    W.DrawImage(IconLngHorzBlue, px - CInt(IconLngHorzBlue.Width / 2), _
                                           py - CInt(IconLngHorzBlue.Height / 2), IconLngHorzBlue.Width, IconLngHorzBlue.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertBlue, px - CInt(IconLngVertBlue.Width / 2), _
                                           py - CInt(IconLngVertBlue.Height / 2), IconLngVertBlue.Width, IconLngVertBlue.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Blue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng45Blue, px - CInt(IconLng45Blue.Width / 2), _
                                           py - CInt(IconLng45Blue.Height / 2), IconLng45Blue.Width, IconLng45Blue.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Blue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng135Blue, px - CInt(IconLng135Blue.Width / 2), _
                                           py - CInt(IconLng135Blue.Height / 2), IconLng135Blue.Width, IconLng135Blue.Height)
                End If
            ElseIf iconIndex = 10108 Then
                If IsNothing(IconSeoulBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Rounding on x with ImageFactor 0.5 (a 512-pixel map over 1024): x 301 gives
                    ' 150.5, which CInt rounds to px 150, and x 303 gives 151.5, which rounds to
                    ' 152.
                    W.DrawImage(IconSeoulBlue, px - CInt(IconSeoulBlue.Width / 2), _
                                           py - CInt(IconSeoulBlue.Height / 2), IconSeoulBlue.Width, IconSeoulBlue.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblBlue, px - CInt(IconVertDblBlue.Width / 2), _
                                           py - CInt(IconVertDblBlue.Height / 2), IconVertDblBlue.Width, IconVertDblBlue.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonBlue, px - CInt(IconSunchonBlue.Width / 2), _
                                           py - CInt(IconSunchonBlue.Height / 2), IconSunchonBlue.Width, IconSunchonBlue.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonBlue, px - CInt(IconPanghyonBlue.Width / 2), _
                                           py - CInt(IconPanghyonBlue.Height / 2), IconPanghyonBlue.Width, IconPanghyonBlue.Height)
                End If
            ElseIf iconIndex = 10112 Then
                ' The blue chain tests the same seventeen constants as white and green. An
                ' iconIndex of 10108 here reaches IconSeoulBlue only after the seven
                ' straight-shape tests above have failed.
                If IsNothing(IconKunsanBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKunsanBlue, px - CInt(IconKunsanBlue.Width / 2), _
                                           py - CInt(IconKunsanBlue.Height / 2), IconKunsanBlue.Width, IconKunsanBlue.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoBlue, px - CInt(IconKimpoBlue.Width / 2), _
                                           py - CInt(IconKimpoBlue.Height / 2), IconKimpoBlue.Width, IconKimpoBlue.Height)
                End If
            ElseIf iconIndex = 10114 Then
                ' Onchon's marker square is placed at (px, py - 3) like every other branch, so its
                ' position matches what a loaded icon would mark.
                If IsNothing(IconOnchonBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconOnchonBlue, px - CInt(IconOnchonBlue.Width / 2), _
                                           py - CInt(IconOnchonBlue.Height / 2), IconOnchonBlue.Width, IconOnchonBlue.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconToksanBlue, px - CInt(IconToksanBlue.Width / 2), _
                                           py - CInt(IconToksanBlue.Height / 2), IconToksanBlue.Width, IconToksanBlue.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanBlue) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' This is the last image branch of colour 2. A Nothing IconWonsanBlue draws
                    ' the marker instead.
                    W.DrawImage(IconWonsanBlue, px - CInt(IconWonsanBlue.Width / 2), _
                                           py - CInt(IconWonsanBlue.Height / 2), IconWonsanBlue.Width, IconWonsanBlue.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 2 falls back to the marker.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the blue block; the label code follows.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
            'Draw Brown Airbase
        ElseIf apColor = 3 Then
            ' Brown icon set, team colour 3, with the same seventeen branches as the other
            ' colours.
            If iconIndex = 10000 Then
                ' Colour 3 selects the Brown fields. Each colour has its own seventeen Bitmap
                ' fields, so the eight blocks use 136 fields in all.
                If IsNothing(IconAstripHorzBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: objective x 64 with ImageFactor 4.0 gives px 256. A 6-wide icon
                    ' gets offset 3 and spans 253 to 258, with px on the right-hand middle column.
                    W.DrawImage(IconAstripHorzBrown, px - CInt(IconAstripHorzBrown.Width / 2), _
                                           py - CInt(IconAstripHorzBrown.Height / 2), IconAstripHorzBrown.Width, IconAstripHorzBrown.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstripVertBrown, px - CInt(IconAstripVertBrown.Width / 2), _
                                           py - CInt(IconAstripVertBrown.Height / 2), IconAstripVertBrown.Width, IconAstripVertBrown.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Brown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Brown, px - CInt(IconAstrip135Brown.Width / 2), _
                                           py - CInt(IconAstrip135Brown.Height / 2), IconAstrip135Brown.Width, IconAstrip135Brown.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Brown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip45Brown, px - CInt(IconAstrip45Brown.Width / 2), _
                                           py - CInt(IconAstrip45Brown.Height / 2), IconAstrip45Brown.Width, IconAstrip45Brown.Height)
                End If
            ElseIf iconIndex = 10004 Then
                ' 10004 in the brown block, as in every block, tests IconLngHorz for its own
                ' colour. Loading only the Astrip images of a colour leaves the Lng shapes as
                ' markers.
                If IsNothing(IconLngHorzBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngHorzBrown, px - CInt(IconLngHorzBrown.Width / 2), _
                                           py - CInt(IconLngHorzBrown.Height / 2), IconLngHorzBrown.Width, IconLngHorzBrown.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertBrown, px - CInt(IconLngVertBrown.Width / 2), _
                                           py - CInt(IconLngVertBrown.Height / 2), IconLngVertBrown.Width, IconLngVertBrown.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Brown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng45Brown, px - CInt(IconLng45Brown.Width / 2), _
                                           py - CInt(IconLng45Brown.Height / 2), IconLng45Brown.Width, IconLng45Brown.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Brown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng135Brown, px - CInt(IconLng135Brown.Width / 2), _
                                           py - CInt(IconLng135Brown.Height / 2), IconLng135Brown.Width, IconLng135Brown.Height)
                End If
            ElseIf iconIndex = 10108 Then
                ' The Seoul image for colour 3 is checked just like the straight shapes; there is
                ' no shared image across colours for the named shapes.
                If IsNothing(IconSeoulBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSeoulBrown, px - CInt(IconSeoulBrown.Width / 2), _
                                           py - CInt(IconSeoulBrown.Height / 2), IconSeoulBrown.Width, IconSeoulBrown.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblBrown, px - CInt(IconVertDblBrown.Width / 2), _
                                           py - CInt(IconVertDblBrown.Height / 2), IconVertDblBrown.Width, IconVertDblBrown.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonBrown, px - CInt(IconSunchonBrown.Width / 2), _
                                           py - CInt(IconSunchonBrown.Height / 2), IconSunchonBrown.Width, IconSunchonBrown.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonBrown, px - CInt(IconPanghyonBrown.Width / 2), _
                                           py - CInt(IconPanghyonBrown.Height / 2), IconPanghyonBrown.Width, IconPanghyonBrown.Height)
                End If
            ElseIf iconIndex = 10112 Then
                ' Example at factor 2.0 on a 2048 map: y 1023.5 gives 2048 - 2047 = 1, so py is 1,
                ' and a 16-high icon spans rows -7 to 8, showing only rows 0 to 8.
                If IsNothing(IconKunsanBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKunsanBrown, px - CInt(IconKunsanBrown.Width / 2), _
                                           py - CInt(IconKunsanBrown.Height / 2), IconKunsanBrown.Width, IconKunsanBrown.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoBrown, px - CInt(IconKimpoBrown.Width / 2), _
                                           py - CInt(IconKimpoBrown.Height / 2), IconKimpoBrown.Width, IconKimpoBrown.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconOnchonBrown, px - CInt(IconOnchonBrown.Width / 2), _
                                           py - CInt(IconOnchonBrown.Height / 2), IconOnchonBrown.Width, IconOnchonBrown.Height)
                End If
            ElseIf iconIndex = 10115 Then
                ' Like the others, this test is repeated for each colour. Toksan has eight
                ' separate fields, one per block, that are all tested the same way.
                If IsNothing(IconToksanBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconToksanBrown, px - CInt(IconToksanBrown.Width / 2), _
                                           py - CInt(IconToksanBrown.Height / 2), IconToksanBrown.Width, IconToksanBrown.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanBrown) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' This is the last dedicated brown branch. Beyond it only the marker fallback
                    ' remains for colour 3.
                    W.DrawImage(IconWonsanBrown, px - CInt(IconWonsanBrown.Width / 2), _
                                           py - CInt(IconWonsanBrown.Height / 2), IconWonsanBrown.Width, IconWonsanBrown.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 3 falls back to the marker.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the brown block.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
            'Draw Orange Airbase
        ElseIf apColor = 4 Then
            ' Orange icon set, team colour 4, with the same branch layout as the white block.
            If iconIndex = 10000 Then
                ' Colour 4 reads the Orange fields. As in the other blocks, the first test handles
                ' 10000, the lowest recognised number.
                If IsNothing(IconAstripHorzOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: px 700, py 300 and a 12 by 8 icon give offsets 6 and 4, so the
                    ' image covers x 694 to 705 and y 296 to 303.
                    W.DrawImage(IconAstripHorzOrange, px - CInt(IconAstripHorzOrange.Width / 2), _
                                           py - CInt(IconAstripHorzOrange.Height / 2), IconAstripHorzOrange.Width, IconAstripHorzOrange.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstripVertOrange, px - CInt(IconAstripVertOrange.Width / 2), _
                                           py - CInt(IconAstripVertOrange.Height / 2), IconAstripVertOrange.Width, IconAstripVertOrange.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Orange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Orange, px - CInt(IconAstrip135Orange.Width / 2), _
                                           py - CInt(IconAstrip135Orange.Height / 2), IconAstrip135Orange.Width, IconAstrip135Orange.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Orange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Width 5 gives 2.5, which CInt rounds down to the even 2, so the icon spans
                    ' px - 2 to px + 2 and is exactly centred.
                    W.DrawImage(IconAstrip45Orange, px - CInt(IconAstrip45Orange.Width / 2), _
                                           py - CInt(IconAstrip45Orange.Height / 2), IconAstrip45Orange.Width, IconAstrip45Orange.Height)
                End If
            ElseIf iconIndex = 10004 Then
                If IsNothing(IconLngHorzOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngHorzOrange, px - CInt(IconLngHorzOrange.Width / 2), _
                                           py - CInt(IconLngHorzOrange.Height / 2), IconLngHorzOrange.Width, IconLngHorzOrange.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertOrange, px - CInt(IconLngVertOrange.Width / 2), _
                                           py - CInt(IconLngVertOrange.Height / 2), IconLngVertOrange.Width, IconLngVertOrange.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Orange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng45Orange, px - CInt(IconLng45Orange.Width / 2), _
                                           py - CInt(IconLng45Orange.Height / 2), IconLng45Orange.Width, IconLng45Orange.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Orange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The order of the tests within the block matches the white block one for one.
                    ' A maintainer comparing blocks can line them up branch by branch.
                    W.DrawImage(IconLng135Orange, px - CInt(IconLng135Orange.Width / 2), _
                                           py - CInt(IconLng135Orange.Height / 2), IconLng135Orange.Width, IconLng135Orange.Height)
                End If
            ElseIf iconIndex = 10108 Then
                ' 10108 is the first of the numbers above the gap. In the orange block it is
                ' checked only after 10000 to 10007 have all failed.
                If IsNothing(IconSeoulOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSeoulOrange, px - CInt(IconSeoulOrange.Width / 2), _
                                           py - CInt(IconSeoulOrange.Height / 2), IconSeoulOrange.Width, IconSeoulOrange.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblOrange, px - CInt(IconVertDblOrange.Width / 2), _
                                           py - CInt(IconVertDblOrange.Height / 2), IconVertDblOrange.Width, IconVertDblOrange.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonOrange, px - CInt(IconSunchonOrange.Width / 2), _
                                           py - CInt(IconSunchonOrange.Height / 2), IconSunchonOrange.Width, IconSunchonOrange.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonOrange, px - CInt(IconPanghyonOrange.Width / 2), _
                                           py - CInt(IconPanghyonOrange.Height / 2), IconPanghyonOrange.Width, IconPanghyonOrange.Height)
                End If
            ElseIf iconIndex = 10112 Then
                If IsNothing(IconKunsanOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The image keeps its own aspect ratio because its own Width and Height are
                    ' passed. A non-square icon is never stretched to a square.
                    W.DrawImage(IconKunsanOrange, px - CInt(IconKunsanOrange.Width / 2), _
                                           py - CInt(IconKunsanOrange.Height / 2), IconKunsanOrange.Width, IconKunsanOrange.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoOrange, px - CInt(IconKimpoOrange.Width / 2), _
                                           py - CInt(IconKimpoOrange.Height / 2), IconKimpoOrange.Width, IconKimpoOrange.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    ' A loaded IconOnchonOrange is centred exactly like the other shapes, using
                    ' its own Width and Height for the offsets.
                    W.DrawImage(IconOnchonOrange, px - CInt(IconOnchonOrange.Width / 2), _
                                           py - CInt(IconOnchonOrange.Height / 2), IconOnchonOrange.Width, IconOnchonOrange.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconToksanOrange, px - CInt(IconToksanOrange.Width / 2), _
                                           py - CInt(IconToksanOrange.Height / 2), IconToksanOrange.Width, IconToksanOrange.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanOrange) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' This is the last image branch for colour 4.
                    W.DrawImage(IconWonsanOrange, px - CInt(IconWonsanOrange.Width / 2), _
                                           py - CInt(IconWonsanOrange.Height / 2), IconWonsanOrange.Width, IconWonsanOrange.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 4 falls back to the marker.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the orange block.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
            'Draw Yellow Airbase
        ElseIf apColor = 5 Then
            ' Yellow icon set, team colour 5, with the same branch layout as the white block.
            If iconIndex = 10000 Then
                ' Colour 5 reads the Yellow fields. Any team whose teamColor is 5 lands here
                ' regardless of which team number it has.
                If IsNothing(IconAstripHorzYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: an 18 by 18 icon gets offset 9 and covers px - 9 to px + 8, with px
                    ' again on the right-hand middle column of an even size.
                    W.DrawImage(IconAstripHorzYellow, px - CInt(IconAstripHorzYellow.Width / 2), _
                                           py - CInt(IconAstripHorzYellow.Height / 2), IconAstripHorzYellow.Width, IconAstripHorzYellow.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstripVertYellow, px - CInt(IconAstripVertYellow.Width / 2), _
                                           py - CInt(IconAstripVertYellow.Height / 2), IconAstripVertYellow.Width, IconAstripVertYellow.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Yellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Yellow, px - CInt(IconAstrip135Yellow.Width / 2), _
                                           py - CInt(IconAstrip135Yellow.Height / 2), IconAstrip135Yellow.Width, IconAstrip135Yellow.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Yellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Every image branch passes four integer coordinates, so DrawImage uses its
                    ' integer overload and no float rounding happens inside GDI+.
                    W.DrawImage(IconAstrip45Yellow, px - CInt(IconAstrip45Yellow.Width / 2), _
                                           py - CInt(IconAstrip45Yellow.Height / 2), IconAstrip45Yellow.Width, IconAstrip45Yellow.Height)
                End If
            ElseIf iconIndex = 10004 Then
                If IsNothing(IconLngHorzYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngHorzYellow, px - CInt(IconLngHorzYellow.Width / 2), _
                                           py - CInt(IconLngHorzYellow.Height / 2), IconLngHorzYellow.Width, IconLngHorzYellow.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertYellow, px - CInt(IconLngVertYellow.Width / 2), _
                                           py - CInt(IconLngVertYellow.Height / 2), IconLngVertYellow.Width, IconLngVertYellow.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Yellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The Lng shapes 10004 to 10007 in yellow mirror those in white. A yellow team
                    ' whose Lng images are missing shows markers for those runways only.
                    W.DrawImage(IconLng45Yellow, px - CInt(IconLng45Yellow.Width / 2), _
                                           py - CInt(IconLng45Yellow.Height / 2), IconLng45Yellow.Width, IconLng45Yellow.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Yellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng135Yellow, px - CInt(IconLng135Yellow.Width / 2), _
                                           py - CInt(IconLng135Yellow.Height / 2), IconLng135Yellow.Width, IconLng135Yellow.Height)
                End If
            ElseIf iconIndex = 10108 Then
                If IsNothing(IconSeoulYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The named shapes from 10108 on follow the same rule in yellow: the yellow
                    ' field alone decides between image and marker.
                    W.DrawImage(IconSeoulYellow, px - CInt(IconSeoulYellow.Width / 2), _
                                           py - CInt(IconSeoulYellow.Height / 2), IconSeoulYellow.Width, IconSeoulYellow.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblYellow, px - CInt(IconVertDblYellow.Width / 2), _
                                           py - CInt(IconVertDblYellow.Height / 2), IconVertDblYellow.Width, IconVertDblYellow.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonYellow, px - CInt(IconSunchonYellow.Width / 2), _
                                           py - CInt(IconSunchonYellow.Height / 2), IconSunchonYellow.Width, IconSunchonYellow.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonYellow, px - CInt(IconPanghyonYellow.Width / 2), _
                                           py - CInt(IconPanghyonYellow.Height / 2), IconPanghyonYellow.Width, IconPanghyonYellow.Height)
                End If
            ElseIf iconIndex = 10112 Then
                If IsNothing(IconKunsanYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: on a 1024-pixel map over a 1024 theatre, ImageFactor is 1.0, so px
                    ' and py are x and 1024 - y rounded, one pixel per theatre unit.
                    W.DrawImage(IconKunsanYellow, px - CInt(IconKunsanYellow.Width / 2), _
                                           py - CInt(IconKunsanYellow.Height / 2), IconKunsanYellow.Width, IconKunsanYellow.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoYellow, px - CInt(IconKimpoYellow.Width / 2), _
                                           py - CInt(IconKimpoYellow.Height / 2), IconKimpoYellow.Width, IconKimpoYellow.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconOnchonYellow, px - CInt(IconOnchonYellow.Width / 2), _
                                           py - CInt(IconOnchonYellow.Height / 2), IconOnchonYellow.Width, IconOnchonYellow.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' 10115 in yellow behaves exactly like 10115 in every other colour; only the
                    ' Bitmap read differs.
                    W.DrawImage(IconToksanYellow, px - CInt(IconToksanYellow.Width / 2), _
                                           py - CInt(IconToksanYellow.Height / 2), IconToksanYellow.Width, IconToksanYellow.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanYellow) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconWonsanYellow, px - CInt(IconWonsanYellow.Width / 2), _
                                           py - CInt(IconWonsanYellow.Height / 2), IconWonsanYellow.Width, IconWonsanYellow.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 5 falls back to the marker.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the yellow block.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
            'Draw Red Airbase
        ElseIf apColor = 6 Then
            ' Red icon set, team colour 6, with the same branch layout as the white block.
            If iconIndex = 10000 Then
                ' Colour 6 reads the Red fields. A team with teamColor 6 reaches this block only
                ' after the colour tests for 0 to 5 have failed.
                If IsNothing(IconAstripHorzRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: px 1500, py 620 and a 14 by 14 icon give offset 7 and cover x 1493
                    ' to 1506 and y 613 to 626, exactly centred because 7 is a whole number.
                    W.DrawImage(IconAstripHorzRed, px - CInt(IconAstripHorzRed.Width / 2), _
                                           py - CInt(IconAstripHorzRed.Height / 2), IconAstripHorzRed.Width, IconAstripHorzRed.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstripVertRed, px - CInt(IconAstripVertRed.Width / 2), _
                                           py - CInt(IconAstripVertRed.Height / 2), IconAstripVertRed.Width, IconAstripVertRed.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Red) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Red, px - CInt(IconAstrip135Red.Width / 2), _
                                           py - CInt(IconAstrip135Red.Height / 2), IconAstrip135Red.Width, IconAstrip135Red.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Red) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Like every Astrip branch, 10003 in red is independent of the Lng branches,
                    ' so partial loading affects each shape separately.
                    W.DrawImage(IconAstrip45Red, px - CInt(IconAstrip45Red.Width / 2), _
                                           py - CInt(IconAstrip45Red.Height / 2), IconAstrip45Red.Width, IconAstrip45Red.Height)
                End If
            ElseIf iconIndex = 10004 Then
                If IsNothing(IconLngHorzRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngHorzRed, px - CInt(IconLngHorzRed.Width / 2), _
                                           py - CInt(IconLngHorzRed.Height / 2), IconLngHorzRed.Width, IconLngHorzRed.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertRed, px - CInt(IconLngVertRed.Width / 2), _
                                           py - CInt(IconLngVertRed.Height / 2), IconLngVertRed.Width, IconLngVertRed.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Red) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng45Red, px - CInt(IconLng45Red.Width / 2), _
                                           py - CInt(IconLng45Red.Height / 2), IconLng45Red.Width, IconLng45Red.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Red) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' 10007 in red ends the straight shapes. Values 10008 to 10107 skip the rest
                    ' of this chain and land on the final Else.
                    W.DrawImage(IconLng135Red, px - CInt(IconLng135Red.Width / 2), _
                                           py - CInt(IconLng135Red.Height / 2), IconLng135Red.Width, IconLng135Red.Height)
                End If
            ElseIf iconIndex = 10108 Then
                If IsNothing(IconSeoulRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The named shapes start again at 10108 for colour 6, with their own Red
                    ' fields.
                    W.DrawImage(IconSeoulRed, px - CInt(IconSeoulRed.Width / 2), _
                                           py - CInt(IconSeoulRed.Height / 2), IconSeoulRed.Width, IconSeoulRed.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblRed, px - CInt(IconVertDblRed.Width / 2), _
                                           py - CInt(IconVertDblRed.Height / 2), IconVertDblRed.Width, IconVertDblRed.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonRed, px - CInt(IconSunchonRed.Width / 2), _
                                           py - CInt(IconSunchonRed.Height / 2), IconSunchonRed.Width, IconSunchonRed.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonRed, px - CInt(IconPanghyonRed.Width / 2), _
                                           py - CInt(IconPanghyonRed.Height / 2), IconPanghyonRed.Width, IconPanghyonRed.Height)
                End If
            ElseIf iconIndex = 10112 Then
                If IsNothing(IconKunsanRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example with a larger scale: ImageFactor 8.0 (an 8192 map over 1024) puts x
                    ' 512.3 at 4098.4, so px is 4098.
                    W.DrawImage(IconKunsanRed, px - CInt(IconKunsanRed.Width / 2), _
                                           py - CInt(IconKunsanRed.Height / 2), IconKunsanRed.Width, IconKunsanRed.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoRed, px - CInt(IconKimpoRed.Width / 2), _
                                           py - CInt(IconKimpoRed.Height / 2), IconKimpoRed.Width, IconKimpoRed.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconOnchonRed, px - CInt(IconOnchonRed.Width / 2), _
                                           py - CInt(IconOnchonRed.Height / 2), IconOnchonRed.Width, IconOnchonRed.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconToksanRed, px - CInt(IconToksanRed.Width / 2), _
                                           py - CInt(IconToksanRed.Height / 2), IconToksanRed.Width, IconToksanRed.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanRed) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' This is the last image branch of colour 6.
                    W.DrawImage(IconWonsanRed, px - CInt(IconWonsanRed.Width / 2), _
                                           py - CInt(IconWonsanRed.Height / 2), IconWonsanRed.Width, IconWonsanRed.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 6 falls back to the marker.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the red block.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
            'Draw Grey Airbase
        ElseIf apColor = 7 Then
            ' Grey icon set, team colour 7. This is the highest colour handled, and its fields are
            ' spelled Gray.
            If iconIndex = 10000 Then
                ' Colour 7 reads the Gray fields; it is the highest value tested. A teamColor of 8
                ' or more falls past this block, and only the label is drawn.
                If IsNothing(IconAstripHorzGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: a 20 by 20 Gray icon at (50, 50) gets offset 10 and covers 40 to 59
                    ' on both axes.
                    W.DrawImage(IconAstripHorzGray, px - CInt(IconAstripHorzGray.Width / 2), _
                                           py - CInt(IconAstripHorzGray.Height / 2), IconAstripHorzGray.Width, IconAstripHorzGray.Height)
                End If
            ElseIf iconIndex = 10001 Then
                If IsNothing(IconAstripVertGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstripVertGray, px - CInt(IconAstripVertGray.Width / 2), _
                                           py - CInt(IconAstripVertGray.Height / 2), IconAstripVertGray.Width, IconAstripVertGray.Height)
                End If
            ElseIf iconIndex = 10002 Then
                If IsNothing(IconAstrip135Gray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconAstrip135Gray, px - CInt(IconAstrip135Gray.Width / 2), _
                                           py - CInt(IconAstrip135Gray.Height / 2), IconAstrip135Gray.Width, IconAstrip135Gray.Height)
                End If
            ElseIf iconIndex = 10003 Then
                If IsNothing(IconAstrip45Gray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The shape constants here are the same as in the other seven blocks, so a
                    ' number accepted for one colour is accepted for every colour.
                    W.DrawImage(IconAstrip45Gray, px - CInt(IconAstrip45Gray.Width / 2), _
                                           py - CInt(IconAstrip45Gray.Height / 2), IconAstrip45Gray.Width, IconAstrip45Gray.Height)
                End If
            ElseIf iconIndex = 10004 Then
                If IsNothing(IconLngHorzGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngHorzGray, px - CInt(IconLngHorzGray.Width / 2), _
                                           py - CInt(IconLngHorzGray.Height / 2), IconLngHorzGray.Width, IconLngHorzGray.Height)
                End If
            ElseIf iconIndex = 10005 Then
                If IsNothing(IconLngVertGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLngVertGray, px - CInt(IconLngVertGray.Width / 2), _
                                           py - CInt(IconLngVertGray.Height / 2), IconLngVertGray.Width, IconLngVertGray.Height)
                End If
            ElseIf iconIndex = 10006 Then
                If IsNothing(IconLng45Gray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconLng45Gray, px - CInt(IconLng45Gray.Width / 2), _
                                           py - CInt(IconLng45Gray.Height / 2), IconLng45Gray.Width, IconLng45Gray.Height)
                End If
            ElseIf iconIndex = 10007 Then
                If IsNothing(IconLng135Gray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' 10007 in gray behaves like 10007 elsewhere; only the Gray field is tested.
                    W.DrawImage(IconLng135Gray, px - CInt(IconLng135Gray.Width / 2), _
                                           py - CInt(IconLng135Gray.Height / 2), IconLng135Gray.Width, IconLng135Gray.Height)
                End If
            ElseIf iconIndex = 10108 Then
                If IsNothing(IconSeoulGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' The named shapes from 10108 follow for colour 7 as they do for the other
                    ' colours.
                    W.DrawImage(IconSeoulGray, px - CInt(IconSeoulGray.Width / 2), _
                                           py - CInt(IconSeoulGray.Height / 2), IconSeoulGray.Width, IconSeoulGray.Height)
                End If
            ElseIf iconIndex = 10109 Then
                If IsNothing(IconVertDblGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconVertDblGray, px - CInt(IconVertDblGray.Width / 2), _
                                           py - CInt(IconVertDblGray.Height / 2), IconVertDblGray.Width, IconVertDblGray.Height)
                End If
            ElseIf iconIndex = 10110 Then
                If IsNothing(IconSunchonGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconSunchonGray, px - CInt(IconSunchonGray.Width / 2), _
                                           py - CInt(IconSunchonGray.Height / 2), IconSunchonGray.Width, IconSunchonGray.Height)
                End If
            ElseIf iconIndex = 10111 Then
                If IsNothing(IconPanghyonGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconPanghyonGray, px - CInt(IconPanghyonGray.Width / 2), _
                                           py - CInt(IconPanghyonGray.Height / 2), IconPanghyonGray.Width, IconPanghyonGray.Height)
                End If
            ElseIf iconIndex = 10112 Then
                If IsNothing(IconKunsanGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' Example: ImageFactor 2.0 on a 2048 map puts y 0.25 at 2048 - 0.5 = 2047.5,
                    ' which CInt rounds to the even 2048, so py is 2048 and a marker fills rows
                    ' 2045 to 2047.
                    W.DrawImage(IconKunsanGray, px - CInt(IconKunsanGray.Width / 2), _
                                           py - CInt(IconKunsanGray.Height / 2), IconKunsanGray.Width, IconKunsanGray.Height)
                End If
            ElseIf iconIndex = 10113 Then
                If IsNothing(IconKimpoGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconKimpoGray, px - CInt(IconKimpoGray.Width / 2), _
                                           py - CInt(IconKimpoGray.Height / 2), IconKimpoGray.Width, IconKimpoGray.Height)
                End If
            ElseIf iconIndex = 10114 Then
                If IsNothing(IconOnchonGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam1, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconOnchonGray, px - CInt(IconOnchonGray.Width / 2), _
                                           py - CInt(IconOnchonGray.Height / 2), IconOnchonGray.Width, IconOnchonGray.Height)
                End If
            ElseIf iconIndex = 10115 Then
                If IsNothing(IconToksanGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    W.DrawImage(IconToksanGray, px - CInt(IconToksanGray.Width / 2), _
                                           py - CInt(IconToksanGray.Height / 2), IconToksanGray.Width, IconToksanGray.Height)
                End If
            ElseIf iconIndex = 10116 Then
                If IsNothing(IconWonsanGray) Then
                    W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                    W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
                Else
                    ' This is the last image branch of the whole method. After it only the marker
                    ' fallback and the label code remain.
                    W.DrawImage(IconWonsanGray, px - CInt(IconWonsanGray.Width / 2), _
                                           py - CInt(IconWonsanGray.Height / 2), IconWonsanGray.Width, IconWonsanGray.Height)
                End If
            Else
                ' Unrecognised iconIndex under team colour 7 falls back to the marker. Past this
                ' block, any apColor above 7 has drawn nothing.
                W.FillRectangle(BrushApt2, px, py - 3, 3, 3)
                ' This closes the gray block and the whole colour selection. Every path, drawn or
                ' not, continues to the font and label code below.
                W.FillRectangle(BrushTeam0, px + 1, py - 2, 1, 1)
            End If
        End If

        ' The label size shrinks as MapZoom grows. Below 2 it is 14, from 2 up to but not
        ' including 3 it is 12, and from 3 upward it is 10. FontSize is not declared in this
        ' method, so the value set here stays in place after the call.
        If MapZoom < 2 Then
            ' FontSize is written on every call and replaces whatever value it held. Other code
            ' that reads it afterwards sees the size chosen for the current MapZoom.
            FontSize = 14
        ElseIf MapZoom < 3 Then
            ' The tests run in ascending order, so each one only checks an upper bound. A MapZoom
            ' of exactly 2 fails the first test and lands here.
            FontSize = 12
        Else : FontSize = 10
        End If
        ' A new Font is built on every call, even when Names is False, and its size follows the
        ' zoom chosen just above.
        NameFont = New System.Drawing.Font("GenericSansSerif", FontSize, FontStyle.Regular)
        ' Only the label depends on Names. The icon or marker has already been drawn by this
        ' point.
        If Names Then
            ' TName takes whatever GetObjTName returns for the id. An empty name draws no visible
            ' text, though the font is still built and disposed.
            Dim TName As String
            Dim newpy As Integer
            ' The name is looked up by the objective's id, the same key used for the owner lookup.
            TName = GetObjTName(ObjectiveTable(objNr).id)
            newpy = 10
            ' The point passed to DrawString is the top-left corner of the text. The label
            ' therefore starts at the airbase point and runs right and down across the icon. It is
            ' drawn after the icon so it sits on top, and it is white for every team colour.
            W.DrawString(TName, NameFont, Brushes.White, CSng(px), CSng(py))
        End If
        ' The font is disposed right after the text is drawn. The glyphs are already in Map, so
        ' the bitmap is unaffected.
        NameFont.Dispose()
        ' Disposing the Graphics frees its handle but not Map, because Graphics.FromImage does not
        ' take ownership of the image. Map is therefore still valid for the Return and for the
        ' next call on the same bitmap.
        W.Dispose()


        ' The returned Bitmap is the same object that was passed in, now with the icon and the
        ' optional label drawn onto it.
        Return Map
    End Function

End Class
