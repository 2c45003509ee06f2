Imports System.Runtime.InteropServices

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

#Region "Navigation Beacons"

    ''' <summary>
    '''     SUB: DRAW NAV BEACON ON MAP
    ''' </summary>
    ''' <param name="Map"></param>
    ''' <param name="tcnNr"></param>
    ''' <param name="Names"></param>
    ''' <remarks></remarks>
    Public Function DrawNavBeacon(ByVal Map As Bitmap, ByVal tcnNr As Integer, ByVal Names As Boolean) As Bitmap
        Dim g As Graphics = Graphics.FromImage(Map)

        ' Map Scaler
        Dim vMapsize As Integer
        ' Theatres narrower than 1024 are drawn on a fixed 1024 grid, or on a 2048 grid when
        ' blnLargeThr is set. Wider theatres use their own TheaterSizeX.
        If (CampaignTable(0).TheaterSizeX < 1024) Then
            If (blnLargeThr = True) Then
                vMapsize = 2048
            Else
                vMapsize = 1024
            End If
        Else
            vMapsize = CampaignTable(0).TheaterSizeX
        End If

        ' f converts theatre grid units to map pixels. For example, a 4096 pixel wide map over a
        ' 1024 grid gives f = 4.0, so a beacon at grid X 100 lands on pixel 400.
        Dim f As Double = Map.Width / vMapsize

        Dim BeaconPosX As Integer ' X Position of Unit on Map
        Dim BeaconPosY As Integer ' Y Position of Unit on Map
        Dim TeamColor As Integer ' Color of Unit    
        Dim ObjectPointer As Integer ' Pointer to Object
        Dim GroupSize As Integer ' Unit strength
        Dim DataRef As Integer ' Pointer to data for MOVER
        Dim IconIndex As Integer

        ' Beacon Position

        BeaconPosX = CInt(tblNavaids(tcnNr).TcnGridX * f)
        ' Grid Y counts up from the bottom edge while bitmap rows count down from the top, so Y is
        ' flipped. With height 4096, grid Y 100 and f 4.0, the row is 4096 - 400 = 3696.
        BeaconPosY = CInt(Map.Height - (tblNavaids(tcnNr).TcnGridY * f))

        ' Beacon Color
        If tblNavaids(tcnNr).TcnOwner < TeamTable.Length Then
            ' An owner slot that holds Nothing falls back to colour 0, the white symbol.
            If Not IsNothing(TeamTable(tblNavaids(tcnNr).TcnOwner)) Then
                TeamColor = TeamTable(tblNavaids(tcnNr).TcnOwner).teamColor
            Else
                TeamColor = 0
            End If
        Else
            ' Owners beyond the checked range also fall back to colour 0.
            TeamColor = 0
        End If

        ' Beacon Icon Index
        ObjectPointer = tblNavaids(tcnNr).TcnObjCt
        ' The class lookup runs only for an index inside classTableEntries. Otherwise GroupSize,
        ' DataRef and IconIndex keep their default of 0.
        If ObjectPointer >= 0 AndAlso ObjectPointer < classTableEntries.Length Then
            GroupSize = classTableEntries(ObjectPointer).vuClassData.classInfo_(3) ' Unit Strength
            DataRef = classTableEntries(ObjectPointer).dataType ' Pointer to data in FALCON4 ClassData
            IconIndex = ObjectDataEntries(DataRef).IconIndex
        End If

        ' Color for White Beacons
        If TeamColor = 0 Then
            ' Each colour branch centres its icon on the beacon point. If that icon is not loaded,
            ' it draws a 3x3 BrushCCC square from X to X+2 and Y-3 to Y-1, with one team-coloured
            ' pixel at its centre (X+1, Y-2). A colour outside 0 to 7 matches no branch, so no
            ' symbol is drawn but the label still is.
            If IsNothing(IconNavBeaconWhite) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam0, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconWhite, CInt(BeaconPosX - (IconNavBeaconWhite.Width / 2)), CInt(BeaconPosY - (IconNavBeaconWhite.Height / 2)), IconNavBeaconWhite.Width, IconNavBeaconWhite.Height)
            End If
        ElseIf TeamColor = 1 Then
            ' Color for Green Beacons
            If IsNothing(IconNavBeaconGreen) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam1, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconGreen, CInt(BeaconPosX - (IconNavBeaconGreen.Width / 2)), CInt(BeaconPosY - (IconNavBeaconGreen.Height / 2)), IconNavBeaconGreen.Width, IconNavBeaconGreen.Height)
            End If
            ' Color for Blue Beacons
        ElseIf TeamColor = 2 Then
            If IsNothing(IconNavBeaconBlue) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam2, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconBlue, CInt(BeaconPosX - (IconNavBeaconBlue.Width / 2)), CInt(BeaconPosY - (IconNavBeaconBlue.Height / 2)), IconNavBeaconBlue.Width, IconNavBeaconBlue.Height)
            End If
            ' Color for Brown Beacons
        ElseIf TeamColor = 3 Then
            If IsNothing(IconNavBeaconBrown) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam3, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconBrown, CInt(BeaconPosX - (IconNavBeaconBrown.Width / 2)), CInt(BeaconPosY - (IconNavBeaconBrown.Height / 2)), IconNavBeaconBrown.Width, IconNavBeaconBrown.Height)
            End If
            ' Color for Orange Beacons
        ElseIf TeamColor = 4 Then
            If IsNothing(IconNavBeaconOrange) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam4, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconOrange, CInt(BeaconPosX - (IconNavBeaconOrange.Width / 2)), CInt(BeaconPosY - (IconNavBeaconOrange.Height / 2)), IconNavBeaconOrange.Width, IconNavBeaconOrange.Height)
            End If
            ' Color for Yellow Beacons
        ElseIf TeamColor = 5 Then
            If IsNothing(IconNavBeaconYellow) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam5, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconYellow, CInt(BeaconPosX - (IconNavBeaconYellow.Width / 2)), CInt(BeaconPosY - (IconNavBeaconYellow.Height / 2)), IconNavBeaconYellow.Width, IconNavBeaconYellow.Height)
            End If
            ' Color for Red Beacons
        ElseIf TeamColor = 6 Then
            If IsNothing(IconNavBeaconRed) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam6, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconRed, CInt(BeaconPosX - (IconNavBeaconRed.Width / 2)), CInt(BeaconPosY - (IconNavBeaconRed.Height / 2)), IconNavBeaconRed.Width, IconNavBeaconRed.Height)
            End If
            ' Color for Gray Beacons
        ElseIf TeamColor = 7 Then
            If IsNothing(IconNavBeaconGray) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushCCC, BeaconPosX, BeaconPosY - 3, 3, 3)
                ' Draw the Nav Beacon Symbol
                g.FillRectangle(BrushTeam7, BeaconPosX + 1, BeaconPosY - 2, 1, 1)
            Else
                ' Draw the Nav Beacon Symbol
                g.DrawImage(IconNavBeaconGray, CInt(BeaconPosX - (IconNavBeaconGray.Width / 2)), CInt(BeaconPosY - (IconNavBeaconGray.Height / 2)), IconNavBeaconGray.Width, IconNavBeaconGray.Height)
            End If
        End If

        ' Draw Unit Name if Enabled
        If Names Then
            ' The label has two lines: the name, then the channel and band joined with no
            ' separator.
            Dim tstr As String = tblNavaids(tcnNr).TcnName & vbNewLine & tblNavaids(tcnNr).TcnChnl & tblNavaids(tcnNr).TcnBand
            Dim tsize As Integer
            tsize = 10
            ' Size 10 is in points, the default Font unit, so label size does not follow f.
            Dim fmyFont As New Font(FF, tsize, FontStyle.Regular)

            ' Text colour follows chbWhiteMap so the label stays readable on a white map. The unit
            ' labels always use white.
            If chbWhiteMap.Checked Then
                g.DrawString(tstr, fmyFont, Brushes.Black, CSng(BeaconPosX), CSng(BeaconPosY))
            Else
                g.DrawString(tstr, fmyFont, Brushes.White, CSng(BeaconPosX), CSng(BeaconPosY))
            End If
            fmyFont.Dispose()
        End If

        ' The bitmap passed in is drawn on in place and returned, so the argument and the result
        ' are the same object.
        g.Dispose()
        Return Map

    End Function

#End Region

#Region "Draw Units"

    ''' <summary>
    '''     DRAW SQUADRON PROC
    ''' </summary>
    ''' <param name="Map"></param>
    ''' <param name="UnitNr"></param>
    ''' <param name="Names"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DrawSquadron(ByVal Map As Bitmap, ByVal UnitNr As Integer, ByVal Names As Boolean) As Bitmap
        Dim g As Graphics = Graphics.FromImage(Map)

        ' This scale has no 1024 floor, unlike the beacon scaler, so units and beacons line up
        ' only when TheaterSizeX is at least 1024. For example, a 512 wide theatre on a 1024 pixel
        ' map gives f = 2.0 here but 1.0 for beacons when blnLargeThr is off. A TheaterSizeX of 0
        ' makes f infinite, and the CInt conversions below then throw.
        Dim f As Double = Map.Width / CampaignTable(0).TheaterSizeX

        Dim UnitPosX As Integer ' X Position of Unit on Map
        Dim UnitPosY As Integer ' Y Position of Unit on Map
        Dim TeamColor As Integer ' Color of Unit    
        Dim ObjectPointer As Integer ' Pointer to Object
        Dim DataRef As Integer ' Pointer to data for MOVER

        ' Unit Postion
        UnitPosX = CInt(UnitTable(UnitNr).x * f)
        ' Y is flipped as for beacons, because grid Y grows upward and bitmap rows grow downward.
        UnitPosY = CInt(Map.Height - (UnitTable(UnitNr).y * f))

        ' Unit Color
        TeamColor = TeamTable(UnitTable(UnitNr).owner).teamColor

        ' Unit Iconindex
        ObjectPointer = UnitTable(UnitNr).entityType - 100
        ' Unit entity types sit 100 above their classTableEntries index, so entityType 130 reads
        ' entry 30. entityType must be at least 100 and inside the table. The owner must also
        ' index a populated TeamTable entry, since neither has a fallback here.
        DataRef = classTableEntries(ObjectPointer).dataType

        ' Draw the Icon
        ' Color for White Settings
        If TeamColor = 0 Then
            ' Each colour branch stretches its icon to 23x16 and centres it on the unit point. For
            ' a point at (200, 300), the image covers X 189 to 211 and Y 292 to 307. If the icon
            ' is not loaded, a 3x3 BrushTaskforce square with a team-coloured centre pixel is
            ' drawn instead. A colour outside 0 to 7 draws no symbol, only the label.
            If IsNothing(IconSquadronWhite) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam0, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronWhite, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GREEN UNIT
        ElseIf TeamColor = 1 Then
            If IsNothing(IconSquadronGreen) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam1, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronGreen, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a BLUE UNIT
        ElseIf TeamColor = 2 Then
            If IsNothing(IconSquadronBlue) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam2, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronBlue, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' DRAW A BROWN UNIT
        ElseIf TeamColor = 3 Then
            If IsNothing(IconSquadronBrown) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam3, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronBrown, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a Orange Unit
        ElseIf TeamColor = 4 Then
            If IsNothing(IconSquadronOrange) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam4, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronOrange, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a YELLOW UNIT
        ElseIf TeamColor = 5 Then
            If IsNothing(IconSquadronYellow) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam5, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronYellow, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a RED UNIT
        ElseIf TeamColor = 6 Then
            If IsNothing(IconSquadronRed) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam6, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronRed, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GRAY UNIT
        ElseIf TeamColor = 7 Then
            If IsNothing(IconSquadronGray) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam7, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconSquadronGray, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
        End If

        ' DRAW THE UNIT NAME
        If Names Then
            Dim tstr As String
            ' The label is name_id, then the L.GetNumExt text for that number, a space, and the
            ' unit data name passed through L.FixName. DataRef from the class entry selects that
            ' name, so the entityType rule above also applies to labels.
            tstr = CStr(UnitTable(UnitNr).name_id) & L.GetNumExt(UnitTable(UnitNr).name_id) & " " & L.FixName(UnitDataEntries(DataRef).Name)
            Dim tsize As Integer
            tsize = 10
            Dim fmyFont As New Font(FF, tsize, FontStyle.Regular)
            ' The text's top left corner sits on the unit point, over the lower right part of the
            ' icon. It is white whatever chbWhiteMap says.
            g.DrawString(tstr, fmyFont, Brushes.White, CSng(UnitPosX), CSng(UnitPosY))
            fmyFont.Dispose()
        End If

        ' The same bitmap that was passed in is returned after drawing.
        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    '''     DRAW AIR DEFENCE
    ''' </summary>
    ''' <param name="Map"></param>
    ''' <param name="UnitNr"></param>
    ''' <param name="Names"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DrawAirDefence(ByVal Map As Bitmap, ByVal UnitNr As Integer, ByVal Names As Boolean) As Bitmap
        Dim g As Graphics = Graphics.FromImage(Map)

        ' Air defence uses the same unfloored scale as squadrons, so it shares their position with
        ' beacons only for theatres at least 1024 wide. A zero width makes the CInt calls below
        ' throw.
        Dim f As Double = Map.Width / CampaignTable(0).TheaterSizeX

        Dim UnitPosX As Integer ' X Position of Unit on Map
        Dim UnitPosY As Integer ' Y Position of Unit on Map
        Dim TeamColor As Integer ' Color of Unit    
        Dim ObjectPointer As Integer ' Pointer to Object
        Dim DataRef As Integer ' Pointer to data for MOVER

        ' Unit Postion
        UnitPosX = CInt(UnitTable(UnitNr).x * f)
        ' Grid Y grows upward, so it is subtracted from the bitmap height to get the row.
        UnitPosY = CInt(Map.Height - (UnitTable(UnitNr).y * f))

        ' Unit Color
        TeamColor = TeamTable(UnitTable(UnitNr).owner).teamColor

        ' Unit Iconindex
        ObjectPointer = UnitTable(UnitNr).entityType - 100
        ' This uses the same 100 offset into classTableEntries, so entityType 100 reads entry 0.
        ' Lower values give a negative index.
        DataRef = classTableEntries(ObjectPointer).dataType

        ' Draw the Icon
        ' Color for White Settings
        If TeamColor = 0 Then
            ' Each colour branch draws a 23x16 icon centred on the point, or the 3x3
            ' BrushTaskforce square with a team-coloured centre pixel when that icon is missing. A
            ' colour outside 0 to 7 draws only the label.
            If IsNothing(IconAirDefenceWhite) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam0, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceWhite, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GREEN UNIT
        ElseIf TeamColor = 1 Then
            If IsNothing(IconAirDefenceGreen) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam1, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceGreen, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a BLUE UNIT
        ElseIf TeamColor = 2 Then
            If IsNothing(IconAirDefenceBlue) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam2, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceBlue, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' DRAW A BROWN UNIT
        ElseIf TeamColor = 3 Then
            If IsNothing(IconAirDefenceBrown) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam3, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceBrown, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a Orange Unit
        ElseIf TeamColor = 4 Then
            If IsNothing(IconAirDefenceOrange) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam4, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceOrange, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a YELLOW UNIT
        ElseIf TeamColor = 5 Then
            If IsNothing(IconAirDefenceYellow) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam5, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceYellow, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a RED UNIT
        ElseIf TeamColor = 6 Then
            If IsNothing(IconAirDefenceRed) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam6, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceRed, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GRAY UNIT
        ElseIf TeamColor = 7 Then
            If IsNothing(IconAirDefenceGray) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam7, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirDefenceGray, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
        End If

        ' DRAW THE UNIT NAME
        If Names = True Then
            Dim tstr As String
            ' The label format matches squadrons: number, L.GetNumExt text, a space, then the name
            ' through L.FixName.
            tstr = CStr(UnitTable(UnitNr).name_id) & L.GetNumExt(UnitTable(UnitNr).name_id) & " " & L.FixName(UnitDataEntries(DataRef).Name)
            Dim tsize As Integer
            tsize = 10
            Dim fmyFont As New Font(FF, tsize, FontStyle.Regular)
            ' The label is always drawn in white, with its top left corner on the unit point.
            g.DrawString(tstr, fmyFont, Brushes.White, CSng(UnitPosX), CSng(UnitPosY))
            fmyFont.Dispose()
        End If

        ' The bitmap is modified in place and handed back.
        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    '''     DRAW AIR MOBILE PROC
    ''' </summary>
    ''' <param name="Map"></param>
    ''' <param name="UnitNr"></param>
    ''' <param name="Names"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DrawAirMobile(ByVal Map As Bitmap, ByVal UnitNr As Integer, ByVal Names As Boolean) As Bitmap
        Dim g As Graphics = Graphics.FromImage(Map)

        ' Air mobile units use TheaterSizeX directly as well. A theatre narrower than 1024 puts
        ' them at a different scale from beacons.
        Dim f As Double = Map.Width / CampaignTable(0).TheaterSizeX

        Dim UnitPosX As Integer ' X Position of Unit on Map
        Dim UnitPosY As Integer ' Y Position of Unit on Map
        Dim TeamColor As Integer ' Color of Unit    
        Dim ObjectPointer As Integer ' Pointer to Object
        Dim DataRef As Integer ' Pointer to data for MOVER

        ' Unit Postion
        UnitPosX = CInt(UnitTable(UnitNr).x * f)
        ' The flip maps grid Y 0 to the bottom row of the bitmap.
        UnitPosY = CInt(Map.Height - (UnitTable(UnitNr).y * f))

        ' Unit Color
        TeamColor = TeamTable(UnitTable(UnitNr).owner).teamColor

        ' Unit Iconindex
        ObjectPointer = UnitTable(UnitNr).entityType - 100
        ' The class index is entityType minus 100. It must fall inside classTableEntries, and the
        ' DataRef it yields must index UnitDataEntries for the label.
        DataRef = classTableEntries(ObjectPointer).dataType

        ' Draw the Icon
        ' Color for White Settings
        If TeamColor = 0 Then
            ' Each colour branch draws the icon scaled to 23x16 with its centre on the unit point.
            ' A missing icon falls back to the 3x3 square with a single team-coloured pixel at
            ' (X+1, Y-2).
            If IsNothing(IconAirMobileWhite) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam0, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileWhite, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GREEN UNIT
        ElseIf TeamColor = 1 Then
            If IsNothing(IconAirMobileGreen) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam1, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileGreen, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a BLUE UNIT
        ElseIf TeamColor = 2 Then
            If IsNothing(IconAirMobileBlue) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam2, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileBlue, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' DRAW A BROWN UNIT
        ElseIf TeamColor = 3 Then
            If IsNothing(IconAirMobileBrown) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam3, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileBrown, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a Orange Unit
        ElseIf TeamColor = 4 Then
            If IsNothing(IconAirMobileOrange) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam4, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileOrange, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a YELLOW UNIT
        ElseIf TeamColor = 5 Then
            If IsNothing(IconAirMobileYellow) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam5, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileYellow, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a RED UNIT
        ElseIf TeamColor = 6 Then
            If IsNothing(IconAirMobileRed) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam6, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileRed, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GRAY UNIT
        ElseIf TeamColor = 7 Then
            If IsNothing(IconAirMobileGray) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam7, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconAirMobileGray, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
        End If

        ' DRAW THE UNIT NAME
        If Names Then
            Dim tstr As String
            ' The label is built the same way as for the other unit kinds.
            tstr = CStr(UnitTable(UnitNr).name_id) & L.GetNumExt(UnitTable(UnitNr).name_id) & " " & L.FixName(UnitDataEntries(DataRef).Name)
            Dim tsize As Integer
            tsize = 10
            Dim fmyFont As New Font(FF, tsize, FontStyle.Regular)
            ' White text is drawn whatever the map background.
            g.DrawString(tstr, fmyFont, Brushes.White, CSng(UnitPosX), CSng(UnitPosY))
            fmyFont.Dispose()
        End If

        ' The caller receives the same bitmap object it passed in.
        g.Dispose()
        Return Map

    End Function

    ''' <summary>
    '''     DRAW ARMOR PROC
    ''' </summary>
    ''' <param name="Map"></param>
    ''' <param name="UnitNr"></param>
    ''' <param name="Names"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DrawArmor(ByVal Map As Bitmap, ByVal UnitNr As Integer, ByVal Names As Boolean) As Bitmap
        Dim g As Graphics = Graphics.FromImage(Map)

        ' Armour shares the squadron scale, taken straight from TheaterSizeX with no minimum. A
        ' zero width throws on the conversions below.
        Dim f As Double = Map.Width / CampaignTable(0).TheaterSizeX

        Dim UnitPosX As Integer ' X Position of Unit on Map
        Dim UnitPosY As Integer ' Y Position of Unit on Map
        Dim TeamColor As Integer ' Color of Unit    
        Dim ObjectPointer As Integer ' Pointer to Object
        Dim DataRef As Integer ' Pointer to data for MOVER

        ' Unit Postion
        UnitPosX = CInt(UnitTable(UnitNr).x * f)
        ' Grid Y is flipped against the bitmap height. For example, height 1024, y 100 and f 2.0
        ' give row 824.
        UnitPosY = CInt(Map.Height - (UnitTable(UnitNr).y * f))

        ' Unit Color
        TeamColor = TeamTable(UnitTable(UnitNr).owner).teamColor

        ' Unit Iconindex
        ObjectPointer = UnitTable(UnitNr).entityType - 100
        ' entityType 100 maps to classTableEntries entry 0. Smaller values or values past the
        ' table have no fallback.
        DataRef = classTableEntries(ObjectPointer).dataType

        ' Draw the Icon
        ' Color for White Settings
        If TeamColor = 0 Then
            ' Each colour branch uses a 23x16 icon centred on the point, or the 3x3 BrushTaskforce
            ' square when that icon is not loaded. Colours outside 0 to 7 leave only the label.
            If IsNothing(IconArmorWhite) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam0, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorWhite, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GREEN UNIT
        ElseIf TeamColor = 1 Then
            If IsNothing(IconArmorGreen) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam1, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorGreen, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a BLUE UNIT
        ElseIf TeamColor = 2 Then
            If IsNothing(IconArmorBlue) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam2, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorBlue, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' DRAW A BROWN UNIT
        ElseIf TeamColor = 3 Then
            If IsNothing(IconArmorBrown) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam3, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorBrown, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a Orange Unit
        ElseIf TeamColor = 4 Then
            If IsNothing(IconArmorOrange) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam4, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorOrange, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a YELLOW UNIT
        ElseIf TeamColor = 5 Then
            If IsNothing(IconArmorYellow) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam5, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorYellow, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a RED UNIT
        ElseIf TeamColor = 6 Then
            If IsNothing(IconArmorRed) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam6, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorRed, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
            ' Draw a GRAY UNIT
        ElseIf TeamColor = 7 Then
            If IsNothing(IconArmorGray) Then
                ' Draw the Taskforce Symbol
                g.FillRectangle(BrushTaskforce, UnitPosX, UnitPosY - 3, 3, 3)
                ' Draw the Unit Symbol
                g.FillRectangle(BrushTeam7, UnitPosX + 1, UnitPosY - 2, 1, 1)
            Else
                ' Draw the Unit Symbol
                g.DrawImage(IconArmorGray, UnitPosX - 11, UnitPosY - 8, 23, 16)
            End If
        End If

        ' DRAW THE UNIT NAME
        If Names Then
            Dim tstr As String
            ' The label is the number, its L.GetNumExt text, a space, and the unit data name
            ' through L.FixName.
            tstr = CStr(UnitTable(UnitNr).name_id) & L.GetNumExt(UnitTable(UnitNr).name_id) & " " & L.FixName(UnitDataEntries(DataRef).Name)
            Dim tsize As Integer
            tsize = 10
            Dim fmyFont As New Font(FF, tsize, FontStyle.Regular)
            ' The text starts at the unit point in white and overlaps the icon's lower right part.
            g.DrawString(tstr, fmyFont, Brushes.White, CSng(UnitPosX), CSng(UnitPosY))
            fmyFont.Dispose()
        End If

        ' The bitmap is drawn on in place and returned unchanged as an object.
        g.Dispose()
        Return Map

    End Function

#End Region

End Class
