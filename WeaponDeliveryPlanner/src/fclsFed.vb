' Shows the features of one objective's object both as a grid sorted by value and as a 2048-pixel
' recon map drawn around the objective's centre, and lets the user pick a target feature and edit
' each feature's damage status. Load finds the objective's row in the delta table, fills the grid
' and draws the map. Later grid, checkbox, context-menu and map-click events change TgtBld or the
' status bits, then refill and redraw. All data lives in shared tables on fclsMain, which this
' form reads and writes in place, along with MousePos, MapPoint, MapZoom and SelectObj, which
' carry the map view and click state between redraws. Map pixels and feet convert at ScaleFact
' feet per pixel, with the objective at pixel 1024,1024 and north up.
Imports DorveTo

Public Class fclsFed
    Private L As New CampLib
    Private P As New clsPhyconst
    Private objC As New clsCoordinates
    ''' <summary>
    ''' Only set at its declaration in the shown code; when True, MouseContact puts the feature's
    ''' data type number in front of the hover label.
    ''' </summary>
    Private blnDatabaseWork As Boolean = False

    Public ProgramPath As String = My.Application.Info.DirectoryPath
    Public ObjX As Single
    Public ObjY As Single
    ''' <summary>
    ''' Row of fclsMain.ObjectiveDeltaTable whose id matches the selected objective, or -1 when
    ''' FindObjDeltaRow finds none; GetFeatureStatus and SetFeatureStatus read and write through it.
    ''' </summary>
    Private ObjDeltaRow As Int32
    ''' <summary>
    ''' Row index that FillDataGrid reselects after each sort; the right-click handler sets it to
    ''' the grid's top visible row.
    ''' </summary>
    Private SelRow As Int32
    ''' <summary>
    ''' Target feature as an index within the object's features (0 to Features - 1), not a
    ''' FeatureEntryDataTable row; -1 means none. Grid column 0 holds the table row, so handlers
    ''' subtract FirstFeature or match FirstFeature + j to get back to this index.
    ''' </summary>
    Public TgtBld As Int32 = -1
    Public SelObjective As Int32
    Public SelObj As Int32
    ''' <summary>
    ''' Feet per map pixel on both axes: DrawRecon divides offsets by it and SetPosLabels multiplies
    ''' by it, so the 2048-pixel map spans 14 × 2048 = 28672 feet.
    ''' </summary>
    Private ScaleFact As Int32 = 14
    ''' <summary>
    ''' CurFeet is the mouse position in feet relative to the objective centre, x east and y north,
    ''' as SetPosLabels computes it and MouseContact tests it.
    ''' </summary>
    Public CurPos, CurFeet As System.Drawing.PointF
    Public SelectTgt As Boolean
    ''' <summary>
    ''' FeatureEntryDataTable row under the mouse from the last MouseContact, or -1;
    ''' lsbSelect_MouseClick turns it into TgtBld.
    ''' </summary>
    Private CurContact As Int32

    Public Sub New()
        InitializeComponent()
        ' Load runs after construction, so values the caller sets on SelObj, SelObjective and
        ' TgtBld before showing the form are in place when fclsFed_Load reads them.
        AddHandler Me.Load, AddressOf fclsFed_Load
    End Sub

    ''' <summary>
    ''' The caller sets SelObj (object data row), SelObjective (objective row) and TgtBld. The
    ''' objective's centre in feet (north in ObjX, east in ObjY, the half kilometre added as for
    ''' the map's objectives) anchors the grid and the recon map, which opens on the whole
    ''' picture.
    ''' </summary>
    Private Sub fclsFed_Load(ByVal sender As Object, ByVal e As EventArgs)
        ObjX = (fclsMain.ObjectiveTable(SelObjective).y + 0.5F) * P.KM_TO_FT
        ObjY = (fclsMain.ObjectiveTable(SelObjective).x + 0.5F) * P.KM_TO_FT
        ' FindObjDeltaRow must run before FillDataGrid, because the status column is read through
        ' ObjDeltaRow.
        FindObjDeltaRow()
        FillDataGrid()
        ' The control's starting zoom and origin are stored first because DrawRecon ends by
        ' restoring the view from MapZoom and MapPoint.
        fclsMain.MapZoom = cntImageControl.ZoomFactor
        fclsMain.MapPoint = cntImageControl.DrawingBoard1.Origin
        DrawRecon()
    End Sub

    ''' <summary>
    ''' Moving over the recon map updates the position labels and the feature under the mouse,
    ''' through the main form's MousePos, MapPoint and MapZoom as SetPosLabels reads them.
    ''' </summary>
    Private Sub cntImageControl_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cntImageControl.MouseMove
        fclsMain.MousePos = e.Location
        fclsMain.MapPoint = cntImageControl.DrawingBoard1.Origin
        fclsMain.MapZoom = cntImageControl.ZoomFactor
        SetPosLabels()
    End Sub

    ''' <summary>
    ''' A click on a feature opens the select list there (MouseContact shows it while SelectObj
    ''' is set).
    ''' </summary>
    Private Sub cntImageControl_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles cntImageControl.MouseClick
        fclsMain.SelectObj = True
        ' SetPosLabels then runs MouseContact, which clears SelectObj again when no feature is
        ' under the pointer.
        SetPosLabels()
    End Sub

    Private Sub chbShowAll_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbShowAll.CheckedChanged
        ' Refilling applies the new filter; the current origin is stored so that DrawRecon puts
        ' the view back where it was.
        FillDataGrid()
        fclsMain.MapPoint = cntImageControl.DrawingBoard1.Origin
        DrawRecon()
    End Sub

    Private Sub chbNr_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbNr.CheckedChanged
        fclsMain.MapPoint = cntImageControl.DrawingBoard1.Origin
        DrawRecon()
    End Sub

    Private Sub chbFill_CheckedChanged(sender As Object, e As EventArgs) Handles chbFill.CheckedChanged
        ' No origin is stored here, so DrawRecon restores the MapPoint last stored by a mouse move
        ' or another handler.
        DrawRecon()
    End Sub

    ''' <summary>
    ''' Scans the whole delta table for the entry whose num_ and creator_ both equal the objective's
    ''' id. With no Exit For, a later duplicate overrides an earlier one, and no match leaves -1.
    ''' </summary>
    Private Sub FindObjDeltaRow()
        Dim c As Int32
        ObjDeltaRow = -1

        For c = 0 To fclsMain.ObjectiveDeltaTable.Length - 1
            If fclsMain.ObjectiveTable(SelObjective).id.num_ = fclsMain.ObjectiveDeltaTable(c).id.num_ Then
                If fclsMain.ObjectiveTable(SelObjective).id.creator_ = fclsMain.ObjectiveDeltaTable(c).id.creator_ Then
                    ObjDeltaRow = c
                End If
            End If
        Next c
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the object's run of FeatureEntryDataTable rows, FirstFeature to
    ''' FirstFeature + Features - 1, with one grid row per shown feature. Column 0 keeps the table
    ''' row c, which the grid handlers read back to find the feature.
    ''' </summary>
    Private Sub FillDataGrid()
        Dim k, c, i, dRow As Int32
        Dim lOffx As Int32
        Dim lOffy As Int32
        Dim Coordinates As String
        Dim Status As String

        Dim FedName, NorthDeg, EastDeg As String
        Dim iDomain As Int32
        Dim TypeDesc As String
        Dim Comx, Rtype As String
        Dim Rstatus As String
        Dim iStatus As Int32

        dgvFed.Rows.Clear()

        For k = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
            c = fclsMain.ObjectDataEntries(SelObj).FirstFeature + k
            ' Any check state other than Unchecked lists every feature; Unchecked lists only those
            ' with a Value above 0.
            If Not chbShowAll.CheckState = CheckState.Unchecked Or fclsMain.FeatureEntryDataTable(c).Value > 0 Then
                i = fclsMain.FeatureEntryDataTable(c).Index
                Comx = L.DomainToString(fclsMain.classTableEntries(i).vuClassData.classInfo_(0)) & " (" & fclsMain.classTableEntries(i).vuClassData.classInfo_(0) & ")"
                Rtype = L.ClassToString(fclsMain.classTableEntries(i).vuClassData.classInfo_(1)) & " (" & fclsMain.classTableEntries(i).vuClassData.classInfo_(1) & ")"
                TypeDesc = L.TypeToString(fclsMain.classTableEntries(i).vuClassData.classInfo_(0), fclsMain.classTableEntries(i).vuClassData.classInfo_(1), fclsMain.classTableEntries(i).vuClassData.classInfo_(2))
                Rstatus = CStr(L.ModeToString(fclsMain.classTableEntries(i).vuClassData.classInfo_(5)))

                ' Offsets are added to the objective centre, y to the north value and x to the
                ' east value, giving absolute feet for FeetToCoords; for example, ObjX 10000 and
                ' Offset.y 250 give 10250 north.
                lOffy = CInt(ObjX + fclsMain.FeatureEntryDataTable(c).Offset.y)
                lOffx = CInt(ObjY + fclsMain.FeatureEntryDataTable(c).Offset.x)

                Coordinates = objC.FeetToCoords(CStr(lOffy), CStr(lOffx))
                NorthDeg = objC.GetNorthDeg(Coordinates)
                EastDeg = objC.GetEastDeg(Coordinates)

                Status = ""

                ' Status stays blank when the objective has no delta row or reading the status
                ' bits throws.
                Try
                    If ObjDeltaRow <> -1 Then
                        iStatus = GetFeatureStatus(k)
                        Status = StatusText(iStatus)
                    End If
                Catch ex As Exception
                    Status = ""
                End Try

                iDomain = fclsMain.classTableEntries(i).dataType
                FedName = L.FixName(fclsMain.FeatureDataEntries(iDomain).Name)

                dgvFed.Rows.Add(New [Object]() {c, FedName, NorthDeg, EastDeg, fclsMain.FeatureEntryDataTable(c).Facing, fclsMain.FeatureEntryDataTable(c).Value, ValueText(fclsMain.FeatureEntryDataTable(c).Value), Status})
                ' dRow counts only the rows added, so it is the new row's index before the sort.
                If TgtBld = k Then
                    dgvFed.Rows(dRow).DefaultCellStyle.BackColor = Color.LightGreen
                End If
                dRow += 1
            End If
        Next k

        ' The sort runs after the target row is coloured, and the row style moves with the row.
        ' SelRow indexes the sorted display order.
        dgvFed.Sort(dgvFed.Columns(5), System.ComponentModel.ListSortDirection.Descending)
        If dgvFed.Rows.Count > SelRow Then
            dgvFed.Rows(SelRow).Selected = True
            dgvFed.CurrentCell = dgvFed.Rows(SelRow).Cells(0)
        End If

        ' When the target's row was filtered out, checking chbShowAll fires its CheckedChanged
        ' handler, which runs FillDataGrid again with every feature listed; otherwise the grid
        ' scrolls the target row to the top.
        If TgtBld > 0 And Not TgtBld = 255 Then
            Dim tRow As Int32 = -1
            For Each r As DataGridViewRow In dgvFed.Rows
                ' Column 0 holds FirstFeature plus the local index, so the target row is found by
                ' that sum.
                If CInt(r.Cells(0).Value) = fclsMain.ObjectDataEntries(SelObj).FirstFeature + TgtBld Then tRow = r.Index
            Next r
            If tRow = -1 Then
                If chbShowAll.CheckState = CheckState.Unchecked Then
                    chbShowAll.CheckState = CheckState.Checked
                End If
            Else
                dgvFed.FirstDisplayedScrollingRowIndex = tRow
            End If
        End If

    End Sub

    ''' <summary>
    ''' Paints every feature whose type is not ignored onto a new 2048 × 2048 bitmap and makes it
    ''' the control's background. The objective centre sits at pixel 1024,1024, offsets are divided
    ''' by ScaleFact and y is flipped so north is up; for Offset.x 1400 and Offset.y 700 the feature
    ''' lands at 1124, 2048 − 1074 = 974.
    ''' </summary>
    Private Sub DrawRecon()
        ' With numFed 0 nothing is drawn, the hover label and select list are hidden, and the
        ' current background stays.
        If fclsMain.numFed = 0 Then
            lblInfo.Visible = False
            lsbSelect.Visible = False
            Exit Sub
        End If

        Dim HitMe, HitSize, RectSize, Dtyp, iSize, jUnit, hdg, i, iType As Int32
        Dim FedName As String
        Dim TgtPoint As Drawing.Point
        Dim TgtX, TgtY As Single
        Dim biFed As New Bitmap(2048, 2048)
        Dim cFed As Integer
        Dim FedGrp As Graphics
        Dim Font1 As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim Font2 As New System.Drawing.Font("Arial", 10, FontStyle.Regular)
        Dim HitMeBrush As SolidBrush
        Dim ReplBrush As SolidBrush
        Dim BlackColor As Color = Color.Black
        Dim RedColor As Color = Color.Red
        Dim WhiteColor As Color = Color.White

        HitMeBrush = New SolidBrush(BlackColor)
        ReplBrush = New SolidBrush(RedColor)
        Dim HitPen As New Pen(BlackColor, 4)
        Dim SelPen As New Pen(RedColor, 4)

        Dim cp(3) As Point
        Dim EndPoints(1) As System.Drawing.Point
        FedGrp = Graphics.FromImage(biFed)

        For cFed = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
            i = fclsMain.ObjectDataEntries(SelObj).FirstFeature + cFed

            iType = fclsMain.FeatureEntryDataTable(i).Index
            jUnit = fclsMain.classTableEntries(iType).dataType
            FedName = L.FixName(fclsMain.FeatureDataEntries(jUnit).Name)

            ' Features of an ignored type are left off the map, though they still appear in the
            ' grid.
            If fclsMain.FeatureInfoTable(jUnit).Ignore = 1 Then Continue For

            TgtX = fclsMain.FeatureEntryDataTable(i).Offset.x / ScaleFact
            TgtY = fclsMain.FeatureEntryDataTable(i).Offset.y / ScaleFact
            TgtX += 1024
            TgtY += 1024
            TgtY = 2048 - TgtY
            TgtPoint.X = CInt(TgtX)
            TgtPoint.Y = CInt(TgtY)

            hdg = fclsMain.FeatureEntryDataTable(i).Facing
            ' Width and length in feet become pixels, and the result of / is rounded into Int32,
            ' so a 40 ft width gives 3 pixels.
            iSize = fclsMain.FeatureInfoTable(jUnit).Width / ScaleFact
            HitMe = fclsMain.FeatureInfoTable(jUnit).Lenght / ScaleFact
            Dtyp = fclsMain.FeatureInfoTable(jUnit).Shape

            ' Shape 1 is a rectangle turned by the facing; cp is refilled only for this shape and
            ' read only for it.
            If Dtyp = 1 Then
                cp(0) = GetCorner(1, TgtPoint, hdg, HitMe, iSize)
                cp(1) = GetCorner(2, TgtPoint, hdg, HitMe, iSize)
                cp(2) = GetCorner(3, TgtPoint, hdg, HitMe, iSize)
                cp(3) = GetCorner(4, TgtPoint, hdg, HitMe, iSize)
            End If

            Dim icolor As String = L.FixName(fclsMain.FeatureInfoTable(jUnit).Color)
            Dim clrRed As Byte
            Dim clrGreen As Byte
            Dim clrBlue As Byte

            ' A missing colour falls back to white.
            If icolor = Nothing Then
                icolor = "255,255,255"
            End If

            If chbFill.Checked Then
                Try
                    ' The colour is parsed as "r,g,b" from the two comma positions: for "10,20,30"
                    ' the commas sit at 2 and 5, giving Mid from 1 for 2 = 10, Mid from 4 for 2 =
                    ' 20 and Mid from 7 = 30. A missing comma, text that is not a number, or a
                    ' part outside 0–255 throws, and the catch uses white.
                    Dim comp1 As Int32 = icolor.IndexOf(","c)
                    Dim comp2 As Int32 = icolor.IndexOf(","c, comp1 + 1)

                    Dim strRed As String = Mid(icolor, 1, comp1)
                    Dim strGreen As String = Mid(icolor, comp1 + 2, comp2 - comp1 - 1)
                    Dim strBlue As String = Mid(icolor, comp2 + 2, icolor.Length)

                    clrRed = CByte(strRed)
                    clrGreen = CByte(strGreen)
                    clrBlue = CByte(strBlue)
                Catch ex As Exception
                    clrRed = CByte(255)
                    clrGreen = CByte(255)
                    clrBlue = CByte(255)
                End Try
            Else
                ' With Fill unchecked, every shape is filled white.
                clrRed = CByte(255)
                clrGreen = CByte(255)
                clrBlue = CByte(255)
            End If
            Dim st2 As System.Drawing.Color
            Dim Filler As SolidBrush
            st2 = Color.FromArgb(clrRed, clrGreen, clrBlue)
            Filler = New SolidBrush(st2)

            ' Size codes 0–4 set the ellipse radius in pixels (2, 3, 6, 8, 10); any other code
            ' keeps the values an earlier feature in this loop set, since both variables are
            ' declared outside it.
            If fclsMain.FeatureInfoTable(jUnit).Size = 0 Then
                HitSize = 2
                RectSize = 2
            ElseIf fclsMain.FeatureInfoTable(jUnit).Size = 1 Then
                HitSize = 3
                RectSize = 3
            ElseIf fclsMain.FeatureInfoTable(jUnit).Size = 2 Then
                HitSize = 6
                RectSize = 6
            ElseIf fclsMain.FeatureInfoTable(jUnit).Size = 3 Then
                HitSize = 8
                RectSize = 8
            ElseIf fclsMain.FeatureInfoTable(jUnit).Size = 4 Then
                HitSize = 10
                RectSize = 10
            End If

            ' Shape 0 forces a radius of 1 whatever the size code.
            If fclsMain.FeatureInfoTable(jUnit).Shape = 0 Then
                HitSize = 1
                RectSize = 1
            End If

            ' The target feature is outlined with the red pen and labelled in red; its ellipse is
            ' outlined but not filled.
            If TgtBld = cFed Then
                If Dtyp = 0 Then
                    FedGrp.DrawRectangle(SelPen, TgtX - 1, TgtY - 1, 1, 1)
                ElseIf Dtyp = 1 Then
                    ' The outline is drawn first and the fill painted over it, so only the outer
                    ' half of the 4-pixel border shows.
                    FedGrp.DrawPolygon(SelPen, cp)
                    FedGrp.FillPolygon(Filler, cp)
                ElseIf Dtyp = 2 Then
                    FedGrp.DrawEllipse(SelPen, TgtX - HitSize, TgtY - RectSize, HitSize * 2, RectSize * 2)
                ElseIf Dtyp = 3 Then
                    ' Shape 3 is a fixed 12 × 12 pixel cross that ignores size and facing.
                    FedGrp.DrawLine(SelPen, TgtX - 6, TgtY - 6, TgtX + 6, TgtY + 6)
                    FedGrp.DrawLine(SelPen, TgtX - 6, TgtY + 6, TgtX + 6, TgtY - 6)
                End If

                If chbNr.Checked Then
                    FedGrp.DrawString(FedName, Font1, ReplBrush, TgtX + 4, TgtY - 6)
                End If
            Else
                If Dtyp = 0 Then
                    FedGrp.DrawRectangle(HitPen, TgtX - 1, TgtY - 1, 1, 1)
                ElseIf Dtyp = 1 Then
                    FedGrp.DrawPolygon(HitPen, cp)
                    FedGrp.FillPolygon(Filler, cp)
                ElseIf Dtyp = 2 Then
                    FedGrp.DrawEllipse(HitPen, TgtX - HitSize, TgtY - RectSize, HitSize * 2, RectSize * 2)
                    FedGrp.FillEllipse(Filler, TgtX - HitSize, TgtY - RectSize, HitSize * 2, RectSize * 2)
                ElseIf Dtyp = 3 Then
                    FedGrp.DrawLine(HitPen, TgtX - 6, TgtY - 6, TgtX + 6, TgtY + 6)
                    FedGrp.DrawLine(HitPen, TgtX - 6, TgtY + 6, TgtX + 6, TgtY - 6)
                End If

                If chbNr.Checked Then
                    FedGrp.DrawString(FedName, Font1, HitMeBrush, TgtX + 4, TgtY - 6)
                End If
            End If
            ' Each feature's brush is disposed inside the loop; the shared pens, brushes and fonts
            ' are disposed after it.
            Filler.Dispose()
        Next cFed

        FedGrp.Dispose()
        Font1.Dispose()
        Font2.Dispose()
        HitMeBrush.Dispose()
        ReplBrush.Dispose()
        HitPen.Dispose()
        SelPen.Dispose()
        ' The new bitmap is assigned before the old one is disposed, so the control is not left
        ' holding a disposed image.
        Dim oldImage As Image = cntImageControl.BackgroundImage
        cntImageControl.BackgroundImage = biFed
        If oldImage IsNot Nothing Then oldImage.Dispose()
        ' Zoom and origin are put back from MapZoom and MapPoint, which is why handlers store the
        ' current origin before calling here.
        cntImageControl.ZoomFactor = fclsMain.MapZoom
        cntImageControl.DrawingBoard1.Origin = fclsMain.MapPoint

    End Sub

    ''' <summary>
    ''' Returns one corner of a Width × Lenght rectangle centred on Center and turned by hdg; Ang,
    ''' hdg times P.DTR, goes to Math.Cos and Math.Sin, which take radians. Corners 1 to 4 run round
    ''' the rectangle in order, so DrawPolygon gets an outline that does not cross itself; at hdg 0,
    ''' with Width 4 and Lenght 10 about (0,0), they are (2,5), (−2,5), (−2,−5) and (2,−5). Any
    ''' other corner number returns (0,0).
    ''' </summary>
    Private Function GetCorner(Corner As Int32, Center As Point, hdg As Int32, Lenght As Int32, Width As Int32) As Point
        Dim Ang As Single
        Ang = P.DTR * hdg
        Dim pt As New Point
        If Corner = 1 Then
            pt.X = CInt(Center.X + Width / 2 * Math.Cos(Ang) - Lenght / 2 * Math.Sin(Ang))
            pt.Y = CInt(Center.Y + Lenght / 2 * Math.Cos(Ang) + Width / 2 * Math.Sin(Ang))
        ElseIf Corner = 2 Then
            pt.X = CInt(Center.X - Width / 2 * Math.Cos(Ang) - Lenght / 2 * Math.Sin(Ang))
            pt.Y = CInt(Center.Y + Lenght / 2 * Math.Cos(Ang) - Width / 2 * Math.Sin(Ang))
        ElseIf Corner = 3 Then
            pt.X = CInt(Center.X - Width / 2 * Math.Cos(Ang) + Lenght / 2 * Math.Sin(Ang))
            pt.Y = CInt(Center.Y - Lenght / 2 * Math.Cos(Ang) - Width / 2 * Math.Sin(Ang))
        ElseIf Corner = 4 Then
            pt.X = CInt(Center.X + Width / 2 * Math.Cos(Ang) + Lenght / 2 * Math.Sin(Ang))
            pt.Y = CInt(Center.Y - Lenght / 2 * Math.Cos(Ang) + Width / 2 * Math.Sin(Ang))
        End If
        Return pt
    End Function

    ''' <summary>
    ''' Returns Size(width, length) for the listed type numbers and 4 × 4 for any other number; 174
    ''' and 175 share one entry.
    ''' </summary>
    Private Function BuildingSize(ByVal Fed As Int32) As Drawing.Size
        Dim Bwidth, Blength As Int32
        Bwidth = 4 : Blength = 4
        Select Case Fed
            Case 3
                Bwidth = 8 : Blength = 8
            Case 64
                ' SAM/AAA
                Bwidth = 30 : Blength = 60
            Case 94
                ' Building
                Bwidth = 40 : Blength = 80
            Case 170
                ' Command bunker
                Bwidth = 20 : Blength = 240
            Case 171
                ' Command bunker
                Bwidth = 20 : Blength = 290
            Case 172
                ' Command bunker
                Bwidth = 20 : Blength = 240
            Case 174 To 175
                ' Command bunker
                Bwidth = 30 : Blength = 300
            Case 205
                ' Bomb Crater
                Bwidth = 10 : Blength = 16
            Case 244
                ' Command bunker
                Bwidth = 20 : Blength = 30
            Case 317
                ' Bomb Crater
                Bwidth = 10 : Blength = 16
            Case 332
                ' Chute
                Bwidth = 30 : Blength = 20
            Case 340
                ' Battery Ammo 1
                Bwidth = 30 : Blength = 30
            Case 341
                ' Battery Ammo 2
                Bwidth = 20 : Blength = 30
            Case 344
                ' Radar
                Bwidth = 20 : Blength = 25
            Case 365
                ' Special Reaction Team
                Bwidth = 20 : Blength = 20
            Case 367
                ' Airfield Hangar +
                Bwidth = 20 : Blength = 460
            Case 368
                ' Airfield Hangar
                Bwidth = 20 : Blength = 160
            Case 406
                ' Marshall Planes
                Bwidth = 20 : Blength = 20
            Case 619
                ' Bomb Crater
                Bwidth = 12 : Blength = 25
            Case 653
                ' Bomb Crater
                Bwidth = 10 : Blength = 10
            Case 654
                ' Bomb Crater
                Bwidth = 10 : Blength = 10
        End Select
        Dim p1 As New System.Drawing.Size(Bwidth, Blength)
        Return p1
    End Function

    ''' <summary>
    ''' Bands the feature value: below 10 is Very Low, 10–24 Low, 25–39 Medium, 40–49 High, and 50
    ''' and up Very High, so 30 gives Medium and any negative value Very Low.
    ''' </summary>
    Private Function ValueText(Value As Int32) As String
        Dim rVal As String
        If Value < 10 Then
            rVal = "Very Low"
        ElseIf Value < 25 Then
            rVal = "Low"
        ElseIf Value < 40 Then
            rVal = "Medium"
        ElseIf Value < 50 Then
            rVal = "High"
        Else
            rVal = "Very High"
        End If
        Return rVal
    End Function

    ''' <summary>
    ''' Reads the 2-bit status of local feature F from the objective's fStatus bytes, four features
    ''' per byte with the lowest-numbered feature in the lowest bits. For F = 6, iByte is 1 and the
    ''' remainder 2, so bits 4 and 5 of byte 1 come back as 0 to 3. ObjDeltaRow must not be -1.
    ''' </summary>
    Private Function GetFeatureStatus(ByVal F As Int32) As Int32
        Dim iByte As Int32
        iByte = CInt(Fix(F / 4))
        F = F - (iByte * 4)
        Return (fclsMain.ObjectiveDeltaTable(ObjDeltaRow).fStatus(iByte) >> (F * 2) And 3)
    End Function

    ''' <summary>
    ''' Writes status N (0 to 3) for local feature F, and changes nothing if the value is already N.
    ''' For N 3 or 1, the change first spreads to neighbours F − 1 and F + 1 through
    ''' ObjectiveClass_SetFeatureStatus, when F itself has flag bit 2 set.
    ''' </summary>
    Private Sub SetFeatureStatus(ByVal F As Int32, ByVal N As Int32)
        Dim iByte As Int32
        iByte = CInt(Fix(F / 4))
        If ObjDeltaRow = -1 Then
            MessageBox.Show("Objective not found in the ObjetiveDelta list, can't change the status for now")
            Exit Sub
        End If

        If GetFeatureStatus(F) = N Then
            Exit Sub
        End If

        If N = 3 Or N = 1 Then
            If F > 0 AndAlso (fclsMain.FeatureEntryDataTable(fclsMain.ObjectDataEntries(SelObj).FirstFeature + F).Flags And 2) <> 0 Then
                ObjectiveClass_SetFeatureStatus(F - 1, N, F)
            End If
            If F + 1 < fclsMain.ObjectDataEntries(SelObj).Features AndAlso (fclsMain.FeatureEntryDataTable(fclsMain.ObjectDataEntries(SelObj).FirstFeature + F).Flags And 2) <> 0 Then
                ObjectiveClass_SetFeatureStatus(F + 1, N, F)
            End If
        End If

        ' The feature's two bits are cleared and N is shifted into place; for F = 6 and N = 3,
        ' byte 1 becomes (b And Not &H30) Or &H30.
        F = F - (iByte * 4)
        fclsMain.ObjectiveDeltaTable(ObjDeltaRow).fStatus(iByte) = CByte(fclsMain.ObjectiveDeltaTable(ObjDeltaRow).fStatus(iByte) And Not (3 << (F * 2))) Or CByte(N << (F * 2))
    End Sub

    ''' <summary>
    ''' Spreads status N recursively along a run of features. Each feature reached passes N on to
    ''' its other neighbour when its own flag bit 2 is set, and from stops it going back to the
    ''' feature it came from. The run ends at the object's first or last feature, at a feature
    ''' without the flag, or at one already holding N. Neighbours are written before this feature's
    ''' own bits.
    ''' </summary>
    Private Sub ObjectiveClass_SetFeatureStatus(ByVal F As Int32, ByVal N As Int32, from As Int32)
        Dim iByte As Int32
        iByte = CInt(Fix(F / 4))
        If GetFeatureStatus(F) = N Then
            Exit Sub
        End If

        If N = 3 Or N = 1 Then
            If from <> F - 1 And F > 0 Then
                ' Flags And 2 is used as a Boolean, true for any nonzero result.
                If fclsMain.FeatureEntryDataTable(fclsMain.ObjectDataEntries(SelObj).FirstFeature + F).Flags And 2 Then
                    ObjectiveClass_SetFeatureStatus(F - 1, N, F)
                End If
            End If

            If from <> F + 1 And F + 1 < fclsMain.ObjectDataEntries(SelObj).Features Then
                If fclsMain.FeatureEntryDataTable(fclsMain.ObjectDataEntries(SelObj).FirstFeature + F).Flags And 2 Then
                    ObjectiveClass_SetFeatureStatus(F + 1, N, F)
                End If
            End If
        End If

        F = F - (iByte * 4)
        fclsMain.ObjectiveDeltaTable(ObjDeltaRow).fStatus(iByte) = CByte(fclsMain.ObjectiveDeltaTable(ObjDeltaRow).fStatus(iByte) And Not (3 << (F * 2))) Or CByte(N << (F * 2))
    End Sub

    ''' <summary>
    ''' Names the 2-bit status, and 0 shows as blank in the grid. GetFeatureStatus masks its result
    ''' to 0–3, so Case Else is not reached from FillDataGrid.
    ''' </summary>
    Private Function StatusText(Status As Int32) As String
        Dim rVal As String = ""
        Select Case Status
            Case 0
                rVal = ""
            Case 1
                rVal = "REPAIRED"
            Case 2
                rVal = "DAMAGED"
            Case 3
                rVal = "DESTROYED"
            Case Else
                rVal = "NO_DAMAGE"
        End Select
        Return rVal
    End Function

    ''' <summary>
    ''' A left double-click makes the clicked feature the target: the row under the pointer is
    ''' selected, column 0 of the selected row is read, and that value is matched against
    ''' FirstFeature + j to get the local index. Grid and map are then rebuilt for the new
    ''' highlight, with the origin stored so the view stays put.
    ''' </summary>
    Private Sub dgvFed_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles dgvFed.MouseDoubleClick
        Dim HT As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
        Dim SelBuilding As String = ""
        Dim SelType As String = ""
        Dim SelFeature As Int32 = -1

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If HT.Type = DataGridViewHitTestType.Cell Then
                If dgvFed.Rows(HT.RowIndex).Selected = False Then
                    dgvFed.ClearSelection()
                    dgvFed.Rows(HT.RowIndex).Selected = True
                End If
            End If
            Try
                Dim i As Int32

                ' If several rows are selected, the last one in grid order wins and CurrentCell
                ' moves to it; an exception leaves SelBuilding blank.
                For i = 0 To dgvFed.Rows.Count - 1
                    If dgvFed.Rows(i).Selected Then
                        dgvFed.CurrentCell = dgvFed.Item(0, i)
                        SelBuilding = CStr(dgvFed.CurrentCell.Value)
                    End If
                Next i

            Catch ex As Exception
            End Try
            Dim j As Int32
            For j = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
                ' The string from column 0 is converted for the comparison with the numeric sum.
                If SelBuilding = fclsMain.ObjectDataEntries(SelObj).FirstFeature + j Then
                    TgtBld = j
                    Exit For
                End If
            Next j
        End If

        FillDataGrid()
        fclsMain.MapPoint = cntImageControl.DrawingBoard1.Origin
        DrawRecon()

    End Sub

    ''' <summary>
    ''' A right click selects the row under the pointer and opens cmsFed at the screen cursor;
    ''' cmsFed_ItemClicked then acts on the selected row.
    ''' </summary>
    Private Sub dgvFed_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvFed.MouseClick
        Dim HT As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The top visible row index is kept so that FillDataGrid reselects the row at that
            ' position after the menu's refill.
            SelRow = dgvFed.FirstDisplayedScrollingRowIndex
            If HT.Type = DataGridViewHitTestType.Cell Then
                If dgvFed.Rows(HT.RowIndex).Selected = False Then
                    dgvFed.ClearSelection()
                    dgvFed.Rows(HT.RowIndex).Selected = True
                End If
            End If
            cmsFed.Show(Control.MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' Acts on the selected grid row according to the menu item text, which must match these
    ''' strings exactly. Column 0 minus FirstFeature gives the local index SelFeature; for
    ''' FirstFeature 120 and a column value of 125, it is 5. The status items pass codes 0 for no
    ''' damage, 1 repaired, 2 damaged and 3 destroyed.
    ''' </summary>
    Private Sub cmsFed_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsFed.ItemClicked
        Dim SelBuilding As String = ""
        Dim SelType As String = ""
        Dim SelFeature As Int32 = -1
        Dim FStart As Int32

        Dim i As Int32
        For i = 0 To dgvFed.Rows.Count - 1
            If dgvFed.Rows(i).Selected Then
                dgvFed.CurrentCell = dgvFed.Item(0, i)
                SelBuilding = CStr(dgvFed.CurrentCell.Value)
            End If
        Next i

        ' With no row selected, nothing happens.
        If SelBuilding = "" Then Exit Sub
        FStart = fclsMain.ObjectDataEntries(SelObj).FirstFeature
        SelFeature = CInt(SelBuilding - FStart)

        SelType = e.ClickedItem.Text
        If SelType = "Set as Target" Then
            Dim j As Int32
            For j = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
                If SelBuilding = fclsMain.ObjectDataEntries(SelObj).FirstFeature + j Then
                    TgtBld = j
                    Exit For
                End If
            Next j
        ElseIf SelType = "Set No Damage" Then
            SetFeatureStatus(SelFeature, 0)
        ElseIf SelType = "Set Destroyed" Then
            SetFeatureStatus(SelFeature, 3)
        ElseIf SelType = "Set Damaged" Then
            SetFeatureStatus(SelFeature, 2)
        ElseIf SelType = "Set Repaired" Then
            SetFeatureStatus(SelFeature, 1)
        End If
        ' Only the grid is refilled here; the map keeps its current target highlight until the
        ' next DrawRecon.
        FillDataGrid()

    End Sub

    ''' <summary>
    ''' For each feature whose class info is 3, 2, 11, looks in PersistantTable for entries owned by
    ''' this objective within a 200 ft box around the feature's absolute position. EX holds the
    ''' north value and EY the east value, built the same way as FillDataGrid's coordinates.
    ''' </summary>
    Private Sub CheckRwyCrater()
        Dim s As Int32
        Dim Status As Int32
        For s = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
            Dim ifID As Int32 = fclsMain.ObjectDataEntries(SelObj).FirstFeature + s
            Dim iType As Int32 = fclsMain.FeatureEntryDataTable(ifID).Index
            If fclsMain.classTableEntries(iType).vuClassData.classInfo_(0) = 3 Then
                If fclsMain.classTableEntries(iType).vuClassData.classInfo_(1) = 2 Then
                    If fclsMain.classTableEntries(iType).vuClassData.classInfo_(2) = 11 Then
                        ' ObjDeltaRow does not change during the loop, so with no delta row Status
                        ' is never read and stays 0.
                        If ObjDeltaRow <> -1 Then
                            Status = GetFeatureStatus(s)
                        End If
                        Dim blnFoundEffect As Boolean = False
                        Dim blnIsRepaired As Boolean = False
                        Dim EX As Single = ObjX + fclsMain.FeatureEntryDataTable(ifID).Offset.y
                        Dim EY As Single = ObjY + fclsMain.FeatureEntryDataTable(ifID).Offset.x
                        ' Each pass searches on from the entry after the last one found.
                        Dim uNext As Int32 = 0
FNDCraterEffect:
                        blnIsRepaired = False
                        Dim u As Int32
                        For u = uNext To fclsMain.PersistantTable.Length - 1
                            If fclsMain.ObjectiveTable(SelObjective).id.num_ = fclsMain.PersistantTable(u).unionData.num_ Then
                                If fclsMain.ObjectiveTable(SelObjective).id.creator_ = fclsMain.PersistantTable(u).unionData.creator_ Then
                                    If (fclsMain.PersistantTable(u).x >= EX - 200 And fclsMain.PersistantTable(u).x <= EX + 200) And (fclsMain.PersistantTable(u).y >= EY - 200 And fclsMain.PersistantTable(u).y <= EY + 200) Then
                                        blnFoundEffect = True
                                        ' Only a status of 0 or 1 keeps the search going: uNext
                                        ' moves past the match and the GoTo starts a new pass, so
                                        ' each pass starts further on and the search ends when a
                                        ' pass finds no further match. With status 2 or 3, a
                                        ' single pass runs to the end.
                                        If Status = 0 Or Status = 1 Then
                                            blnIsRepaired = True
                                            uNext = u + 1
                                            Exit For
                                        End If
                                    End If
                                End If
                            End If
                        Next u

                        If blnIsRepaired Then GoTo FNDCraterEffect
                    End If
                End If
            End If

        Next s
    End Sub

    Private Sub btnApply_Click(sender As Object, e As System.EventArgs) Handles btnApply.Click
        CheckRwyCrater()
    End Sub

    Private Sub btnReloadFedInfo_Click(sender As Object, e As System.EventArgs) Handles btnReloadFedInfo.Click
        ' After fclsMain.ReadFedInfo the map is repainted; the grid is not refilled.
        fclsMain.ReadFedInfo()
        DrawRecon()
    End Sub

    ''' <summary>
    ''' Converts the mouse position on the recon map back to feet, undoing DrawRecon's mapping,
    ''' shows those feet and the matching coordinates, then checks for a feature under the pointer.
    ''' For MousePos (200,100), zoom 2 and origin (1000,1000): Xs is 100, Ys 50, fX 76 and fY 26, so
    ''' CurFeet is (1064, −364), with y negated so north is up.
    ''' </summary>
    Public Sub SetPosLabels()
        Dim Lng, Lat As Double
        Dim fX, fY As Int32
        Dim Xs, Ys As Integer
        Dim ZoomTop As Double
        Dim StrString As String
        Dim CoordStr As String
        ' The recon map's ZoomFactor is screen pixels per map pixel.
        ZoomTop = cntImageControl.ZoomFactor

        Xs = CInt(fclsMain.MousePos.X / ZoomTop)
        Ys = CInt(fclsMain.MousePos.Y / ZoomTop)
        fX = fclsMain.MapPoint.X + Xs - 1024
        fY = fclsMain.MapPoint.Y + Ys - 1024

        CurFeet.X = CSng(fX * ScaleFact)
        CurFeet.Y = CSng(fY * ScaleFact * -1)

        lblFeet.Text = "X: " & CStr(CurFeet.X) + " Y: " & CStr(CurFeet.Y)
        ' Lat and Lng add those feet to the objective centre, north to ObjX and east to ObjY.
        Lat = ObjX + CurFeet.Y
        Lng = ObjY + CurFeet.X
        CoordStr = objC.FeetToCoords(CStr(Lat), CStr(Lng))
        StrString = objC.GetNorthDeg(CoordStr)
        CoordStr = objC.GetEastDeg(CoordStr)
        lblCurCoord.Text = "N " & StrString & " - E " & CoordStr
        MouseContact()
    End Sub

    ''' <summary>
    ''' Finds the first feature within 100 ft on both axes of CurFeet, about 7 map pixels, and shows
    ''' its name in lblInfo beside the pointer. Offsets are compared directly because CurFeet is
    ''' relative to the objective centre. With no hit, SelectObj is cleared and the label hidden.
    ''' </summary>
    Private Sub MouseContact()
        lblIgnore.Text = ""
        Dim s As Integer
        Dim ST As String
        Dim FType, Ftyp, XC, YC, ifID As Int32
        For s = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
            ifID = fclsMain.ObjectDataEntries(SelObj).FirstFeature + s
            ' CurContact is reset for every feature, so after a full pass with no hit it is -1.
            CurContact = -1
            If CurFeet.X >= fclsMain.FeatureEntryDataTable(ifID).Offset.x - 100 And CurFeet.X <= fclsMain.FeatureEntryDataTable(ifID).Offset.x + 100 Then
                If CurFeet.Y >= fclsMain.FeatureEntryDataTable(ifID).Offset.y - 100 And CurFeet.Y <= fclsMain.FeatureEntryDataTable(ifID).Offset.y + 100 Then
                    FType = fclsMain.FeatureEntryDataTable(ifID).Index
                    Ftyp = fclsMain.classTableEntries(FType).dataType
                    If blnDatabaseWork Then
                        ST = CStr(Ftyp) & " " & L.FixName(fclsMain.FeatureDataEntries(Ftyp).Name)
                    Else
                        ST = L.FixName(fclsMain.FeatureDataEntries(Ftyp).Name)
                    End If
                    CurContact = ifID
                    ' The select list opens only when a click set SelectObj and the caller set
                    ' SelectTgt.
                    If fclsMain.SelectObj Then
                        If SelectTgt Then
                            ShowSelectList()
                        End If
                    End If
                    ' With chbIgnore checked, a feature of an ignored type is passed over for the
                    ' next one, though the select list may already be open for it; CurContact is
                    ' reset on the next pass of the loop.
                    If chbIgnore.Checked Then
                        If fclsMain.FeatureInfoTable(Ftyp).Ignore = 1 Then Continue For
                    End If
                    Cursor = Cursors.Hand
                    XC = fclsMain.MousePos.X - 10
                    YC = fclsMain.MousePos.Y - 10
                    lblInfo.Location = New Point(XC, YC)
                    lblInfo.Text = ST
                    lblInfo.Visible = True
                    If lsbSelect.Visible Then
                        lblInfo.Visible = False
                        Exit Sub
                    Else
                        lblInfo.Visible = True
                        Exit Sub
                    End If
                End If
            End If
        Next s
        fclsMain.SelectObj = False
        lblInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Places the list at the stored mouse position, shifted 10 pixels right.
    ''' </summary>
    Private Sub ShowSelectList()
        Dim pt As New Point(fclsMain.MousePos.X + 10, fclsMain.MousePos.Y)
        lsbSelect.Location = New Point(pt)
        lsbSelect.Visible = True
    End Sub

    Private Sub lsbSelect_MouseLeave(sender As Object, e As System.EventArgs) Handles lsbSelect.MouseLeave
        lsbSelect.Visible = False
    End Sub

    Private Sub lsbSelect_MouseHover(sender As Object, e As EventArgs) Handles lsbSelect.MouseHover
        ' Focus is called here, and the list is hidden when it cannot take focus.
        If lsbSelect.Focus = False Then
            lsbSelect.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Turns CurContact, a FeatureEntryDataTable row, into the local target index; when CurContact
    ''' is -1, no row matches and TgtBld keeps its value. The list is then hidden and the grid and
    ''' map are rebuilt.
    ''' </summary>
    Private Sub lsbSelect_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lsbSelect.MouseClick
        Dim j As Int32
        For j = 0 To fclsMain.ObjectDataEntries(SelObj).Features - 1
            If CurContact = fclsMain.ObjectDataEntries(SelObj).FirstFeature + j Then
                TgtBld = j
                Exit For
            End If
        Next j
        lsbSelect.Visible = False
        FillDataGrid()
        fclsMain.MapPoint = cntImageControl.DrawingBoard1.Origin
        DrawRecon()

    End Sub


End Class
