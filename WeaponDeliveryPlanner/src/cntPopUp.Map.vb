' Renders this control's map view by cropping the area around the target out of the main form's
' bitmap (bitThrMap), scaling it into picSatView and drawing the flight plan over it. Draw turns
' feet coordinates into pixels through ScalePointToMap with a pixels-per-foot factor taken from
' intZoomFactor. It then draws the steerpoints and PPT circles from either the campaign or the
' mission tables, and after them either the IP route or the VRP route (blnRef), using the T1 or T2
' point set (blnProfile). ZoomLevel, driven by the trackbar, sets intZoomFactor and then calls
' Draw, so the zoom must be set before Draw gives a usable scale.
Imports WeaponDeliveryPlanner.clsMath
Imports WeaponDeliveryPlanner.Utilities
Imports System.Drawing.Drawing2D

Partial Public Class cntPopUp
    Inherits System.Windows.Forms.UserControl

#Region "Declarations"

    'values in feet

#End Region 'Declarations

    ''' <summary>
    ''' Returns the bitmap it has just put into picSatView, so the caller gets the displayed object
    ''' itself. Exits with Nothing if the main form is not loaded, or if pnlProfile is hidden and
    ''' Force is False.
    ''' </summary>
    Public Function Draw(ByRef Force As Boolean) As Bitmap

        If fclsMain.blnLoaded = False Then Exit Function
        If pnlProfile.Visible = False And Force = False Then Exit Function

        Cursor = Cursors.WaitCursor

        'label

        If blnRef = True Then
            lblWP.Text = "IP"
        ElseIf blnRef = False Then
            lblWP.Text = "STPT"
        End If

        'this calculation assumes that the bitmap is centered on X=0 Y=0 of the small map image
        'scaling factor: 1.0 = normal, 0.5 = twice the map, 2 = half the map, etc. (lesser = zoom)

        Dim intHalfW As Integer = Math.Round(picSatView.Width / 2)

        ' intZoomFactor is the view width in feet, so this gives pixels per foot: a 300 px view at
        ' 50000 ft gives 0.006 px/ft.
        Dim dblScaleFactor As Double = (picSatView.Width / intZoomFactor)

        'feet
        Dim dblOrigX As Double = Convert.ToDouble(decOrig_TGT(0)) + intHalfW / dblScaleFactor
        ' Shifts the origin half a view (150 / 0.006 = 25000 ft in the example) from the target so
        ' that the target lands at pixel (intHalfW, intHalfW). Y is shifted by the width too, so a
        ' non-square view would not centre it vertically.
        Dim dblOrigY As Double = Convert.ToDouble(decOrig_TGT(1)) - intHalfW / dblScaleFactor

        'scalepointtomap uses feet as input
        Dim RefIP As Point
        Dim VIP As Point
        Dim VIPPrePUP As Point 'VIP
        Dim VRP As Point

        'definitions
        Dim TGT As New Point
        TGT.X = CInt(decOrig_TGT(0))
        TGT.Y = CInt(decOrig_TGT(1))
        RefIP.X = CInt(decOrig_IP(0))
        RefIP.Y = CInt(decOrig_IP(1))

        'these points are in pixels
        Dim ScaledTGT As Point
        Dim ScaledRefIP As Point
        Dim ScaledVIP As Point
        Dim ScaledVRP As Point
        Dim ScaledVIPPrePUP As Point

        ' blnProfile picks the T1 or the T2 set of computed points, and blnRef picks the VIP or
        ' the VRP pair. The point that is not chosen stays at (0,0).
        If blnProfile = True Then
            If blnRef = True Then
                VIP.X = dblT1_VIP(0)
                VIP.Y = dblT1_VIP(1)
                VIPPrePUP.X = dblT1_VIPPUP(0)
                VIPPrePUP.Y = dblT1_VIPPUP(1)
            ElseIf blnRef = False Then
                VRP.X = dblT1_VRP(0)
                VRP.Y = dblT1_VRP(1)
                VIPPrePUP.X = dblT1_VRPPUP(0)
                VIPPrePUP.Y = dblT1_VRPPUP(1)

                OA1.X = OA1.X
                OA1.Y = OA1.Y
            End If
        ElseIf blnProfile = False Then
            If blnRef = True Then
                VIP.X = dblT2_VIP(0)
                VIP.Y = dblT2_VIP(1)
                VIPPrePUP.X = dblT2_VIPPUP(0)
                VIPPrePUP.Y = dblT2_VIPPUP(1)
            ElseIf blnRef = False Then
                VRP.X = dblT2_VRP(0)
                VRP.Y = dblT2_VRP(1)
                VIPPrePUP.X = dblT2_VRPPUP(0)
                VIPPrePUP.Y = dblT2_VRPPUP(1)
            End If
        End If

        ' A target or IP with X of 0 is left unscaled, so its pixel point stays at (0,0).
        If Not TGT.X = 0 Then ScaledTGT = ScalePointToMap(dblOrigX, dblOrigY, TGT.X, TGT.Y, dblScaleFactor)
        If Not RefIP.X = 0 Then ScaledRefIP = ScalePointToMap(dblOrigX, dblOrigY, RefIP.X, RefIP.Y, dblScaleFactor)

        ScaledVIP = ScalePointToMap(dblOrigX, dblOrigY, VIP.X, VIP.Y, dblScaleFactor)
        ScaledVRP = ScalePointToMap(dblOrigX, dblOrigY, VRP.X, VRP.Y, dblScaleFactor)
        ScaledVIPPrePUP = ScalePointToMap(dblOrigX, dblOrigY, VIPPrePUP.X, VIPPrePUP.Y, dblScaleFactor)

        Dim ScaledOA1 As Point = ScalePointToMap(dblOrigX, dblOrigY, OA1.X, OA1.Y, dblScaleFactor)
        Dim ScaledOA2 As Point = ScalePointToMap(dblOrigX, dblOrigY, OA2.X, OA2.Y, dblScaleFactor)
        Dim ScaledMap As Point = ScalePointToMap(dblOrigX, dblOrigY, Map.X, Map.Y, dblScaleFactor)
        Dim ScaledApex As Point = ScalePointToMap(dblOrigX, dblOrigY, Apex.X, Apex.Y, dblScaleFactor)

        ' Feet Y becomes the crop's column and feet X, counted down from CampH, becomes its row.
        ' Negative results are clamped to the bitmap's top-left corner.
        Dim tmpOriginN As Integer = Math.Round(dblOrigY / fclsMain.FeetPerPixel)
        Dim tmpOriginE As Integer = Math.Round((fclsMain.CampH - dblOrigX) / fclsMain.FeetPerPixel)

        If tmpOriginN <= 0 Then tmpOriginN = 0
        If tmpOriginE <= 0 Then tmpOriginE = 0

        ' The crop size in source pixels equals the view's feet span divided by FeetPerPixel. For
        ' example, 50000 ft at 100 ft per pixel gives 500 source pixels.
        Dim tmpMMDW As Integer = Math.Round(picSatView.Width / dblScaleFactor / fclsMain.FeetPerPixel)
        Dim tmpMMDH As Integer = Math.Round(picSatView.Height / dblScaleFactor / fclsMain.FeetPerPixel)

        ' The crop is first limited to the bitmap's size and then slid back inside it, so Clone
        ' always gets a rectangle that fits in bitThrMap.
        If tmpMMDW >= fclsMain.bitThrMap.Width Then tmpMMDW = fclsMain.bitThrMap.Width
        If tmpMMDH >= fclsMain.bitThrMap.Height Then tmpMMDH = fclsMain.bitThrMap.Height

        If tmpOriginN + tmpMMDW >= fclsMain.bitThrMap.Width Then
            tmpOriginN = fclsMain.bitThrMap.Width - tmpMMDW
        End If
        If tmpOriginE + tmpMMDH >= fclsMain.bitThrMap.Height Then
            tmpOriginE = fclsMain.bitThrMap.Height - tmpMMDH
        End If

        Dim drwRect As New Rectangle(tmpOriginN, tmpOriginE, tmpMMDW, tmpMMDH)

        Dim pixFrmt As System.Drawing.Imaging.PixelFormat = fclsMain.bitThrMap.PixelFormat
        Dim bitTmp As Bitmap = fclsMain.bitThrMap.Clone(drwRect, pixFrmt)

        ' The cropped part is stretched to the picture box size, which is why the overlay points
        ' use dblScaleFactor and not FeetPerPixel.
        Dim bitDraw As New Bitmap(bitTmp, picSatView.Width, picSatView.Height)
        bitTmp.Dispose()

        Dim g As Graphics = Graphics.FromImage(bitDraw)

        'sets up pens (outlines)
        Dim penThrRed As New Pen(Color.Red)
        Dim penVIPYellow As New Pen(Color.Yellow)
        Dim penTGT As New Pen(Color.White)
        penThrRed.DashStyle = Drawing2D.DashStyle.DashDot
        penVIPYellow.DashStyle = Drawing2D.DashStyle.DashDot
        penTGT.DashStyle = Drawing2D.DashStyle.Dot

        Dim dblDistFrIPtoTGT As Integer 'feet
        dblDistFrIPtoTGT = Distance(decOrig_IP(0), decOrig_IP(1), decOrig_TGT(0), decOrig_TGT(1))
        dblDistFrIPtoTGT = CType(dblDistFrIPtoTGT / C.NM_TO_FT, Single)

        Dim DistFrTgtToVRP As Int32
        DistFrTgtToVRP = Distance(decOrig_TGT(0), decOrig_TGT(1), dblT1_VRP(0), dblT1_VRP(1))
        DistFrTgtToVRP = CType(DistFrTgtToVRP / C.NM_TO_FT, Single)

        'stpts
        Dim intT As Integer = 1 'there is no 0
        Dim blnLROFound As Boolean = False 'used to draw TGT circle only once
        Dim WPCol As New Color

        If fclsMain.chbWhiteMap.CheckState = CheckState.Checked Then
            WPCol = Color.Black
        Else
            WPCol = Color.White
        End If

        Dim myPen As New Pen(WPCol, 1.0F)
        Dim PrevPoint, NextPoint, STPTPoint As Point

        Dim FalconAction As Integer, intPrevAction As Integer

        ' Walks steerpoints 1 to 23 and stops at the first one at (0,0). Each pass also reads
        ' entry intT + 1, so the table must hold index 24.
        While Not intT = 24

            ' Shifts the previous point and action along before the new steerpoint is read, so the
            ' connecting line below joins consecutive steerpoints.
            PrevPoint = NextPoint
            intPrevAction = FalconAction

            Dim STPTX, STPTY As Integer
            Dim NextFalconAction As Integer

            If blnCampTE = True Then
                STPTX = CInt(fclsMain.tblCampSTPT(intT).FalconX)
                STPTY = CInt(fclsMain.tblCampSTPT(intT).FalconY)
                FalconAction = fclsMain.tblCampSTPT(intT).Action
                NextFalconAction = fclsMain.tblCampSTPT(intT + 1).Action
            Else
                STPTX = CInt(fclsMain.tblMissionSTPT(intT).FalconX)
                STPTY = CInt(fclsMain.tblMissionSTPT(intT).FalconY)
                FalconAction = fclsMain.tblMissionSTPT(intT).Action
                NextFalconAction = fclsMain.tblMissionSTPT(intT + 1).Action
            End If

            'stops once there is 0,0
            If STPTX = 0 And STPTY = 0 Then Exit While

            NextPoint = ScalePointToMap(dblOrigX, dblOrigY, STPTX, STPTY, dblScaleFactor)

            ' The first steerpoint gets a double square in the waypoint colour and in blue.
            If intT = 1 Then 'IP/STPT1
                g.DrawRectangle(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
                g.DrawRectangle(Pens.Blue, NextPoint.X - 10, NextPoint.Y - 10, 20, 20)
            Else
                ' Only the first later steerpoint whose following steerpoint has action 14, 15, 17
                ' or 18 gets a square. blnLROFound then turns every later one into a circle.
                If Not blnLROFound Then
                    If NextFalconAction = 14 Or NextFalconAction = 15 Or NextFalconAction = 17 Or NextFalconAction = 18 Then
                        g.DrawRectangle(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
                        blnLROFound = True
                    Else
                        g.DrawEllipse(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
                    End If
                Else
                    g.DrawEllipse(myPen, NextPoint.X - 8, NextPoint.Y - 8, 16, 16)
                End If
            End If

            Dim lblFontSTPT As New Font(FontFamily.GenericSansSerif, 10, FontStyle.Regular)
            If fclsMain.chbWhiteMap.CheckState = CheckState.Checked Then
                ' The label shows intT + 1. It sits below and to the left of points with action 7,
                ' and below and to the right of all others.
                If FalconAction = 7 Then
                    g.DrawString(CStr(intT + 1), lblFontSTPT, Brushes.Black, NextPoint.X - 10, NextPoint.Y + 8)
                Else
                    g.DrawString(CStr(intT + 1), lblFontSTPT, Brushes.Black, NextPoint.X + 5, NextPoint.Y + 5)
                End If
            Else
                If FalconAction = 7 Then
                    g.DrawString(CStr(intT + 1), lblFontSTPT, Brushes.White, NextPoint.X - 10, NextPoint.Y + 8)
                Else
                    g.DrawString(CStr(intT + 1), lblFontSTPT, Brushes.White, NextPoint.X + 5, NextPoint.Y + 5)
                End If
            End If
            lblFontSTPT.Dispose()

            ' A line is drawn only when both previous coordinates are nonzero. On the first pass
            ' PrevPoint is still (0,0), so no line starts from the origin.
            If Not PrevPoint.X = 0 And Not PrevPoint.Y = 0 Then

                ' No line joins two consecutive action-7 steerpoints.
                If FalconAction = 7 And intPrevAction = 7 Then
                Else
                    g.DrawLine(myPen, PrevPoint.X, PrevPoint.Y, NextPoint.X, NextPoint.Y)
                End If
            End If

            intT += 1
        End While

        'PPTs
        intT = 0
        ' Draws PPT entries 0 to 14. Entries at (0,0) are skipped, not ended on, so gaps in the
        ' table are allowed.
        While Not intT = 15

            Dim PPTX, PPTY As Integer
            If blnCampTE = True Then
                PPTX = CInt(fclsMain.tblCampPPT(intT).FalconX)
                PPTY = CInt(fclsMain.tblCampPPT(intT).FalconY)
            Else
                PPTX = CInt(fclsMain.tblMissionPPT(intT).FalconX)
                PPTY = CInt(fclsMain.tblMissionPPT(intT).FalconY)
            End If

            'skips once there is 0,0
            If PPTX = 0 And PPTY = 0 Then GoTo next_stpt

            Dim PPTPoint As Point
            PPTPoint = ScalePointToMap(dblOrigX, dblOrigY, PPTX, PPTY, dblScaleFactor)

            Dim intdiam As Integer
            Dim decPPTRng As Double
            If blnCampTE = True Then
                decPPTRng = fclsMain.tblCampPPT(intT).FalconRNG
            Else
                decPPTRng = fclsMain.tblMissionPPT(intT).FalconRNG
            End If
            ' The range uses the same pixels-per-foot factor as the positions, so it is read as
            ' feet. 30000 ft at 0.006 px/ft gives a 180 px radius.
            intdiam = decPPTRng * dblScaleFactor

            Dim PPTDiamPoint As New Point
            PPTDiamPoint.X = PPTPoint.X - intdiam
            PPTDiamPoint.Y = PPTPoint.Y - intdiam

            'PPT middle point
            g.DrawRectangle(Pens.Red, PPTPoint.X, PPTPoint.Y, 1, 1)
            g.DrawRectangle(Pens.Black, PPTPoint.X - 1, PPTPoint.Y - 1, 2, 2)
            g.DrawEllipse(Pens.Red, PPTDiamPoint.X, PPTDiamPoint.Y, intdiam * 2, intdiam * 2)

            'PPT label
            Dim intSTR As Integer
            Dim intLblSize As Integer
            Dim fntPPTLbl As Font
            intLblSize = 10
            fntPPTLbl = New Font("Arial", intLblSize, FontStyle.Regular)

            Dim strPPT As String
            If blnCampTE Then
                If blnShowPPTnr Then
                    ' The number shown is the table index plus 56.
                    strPPT = fclsMain.tblCampPPT(intT).Code & " / " & CStr(intT + 56)
                    ' Shifts the label left by half its estimated width, taking each character as
                    ' one font size (10 px). For example, "SA6" gives 15 px, and "SA6 / 56" gives
                    ' 8 / 2 * 10 - 8 = 32 px.
                    intSTR = Math.Round(strPPT.Length / 2 * intLblSize - 8, 0)
                Else
                    strPPT = fclsMain.tblCampPPT(intT).Code
                    intSTR = Math.Round(strPPT.Length / 2 * intLblSize, 0)
                End If
            Else
                If blnShowPPTnr Then
                    strPPT = fclsMain.tblMissionPPT(intT).Code & " / " & CStr(intT + 56)
                    intSTR = Math.Round(strPPT.Length / 2 * intLblSize - 8, 0)
                Else
                    strPPT = fclsMain.tblMissionPPT(intT).Code
                    intSTR = Math.Round(strPPT.Length / 2 * intLblSize, 0)
                End If
            End If

            g.DrawString(strPPT, fntPPTLbl, Brushes.Red, PPTPoint.X - intSTR, PPTPoint.Y + 5)
            fntPPTLbl.Dispose()

next_stpt:
            intT += 1
        End While

        ' The IP branch draws the chain fly-from IP, pre-pop point, OA1, apex, MAP, VIP.
        ' ScaledRefIP is (0,0) when the IP X is 0, so the first segment then starts at the corner.
        If blnRef = True Then
            lblVIP.Text = ""
            g.DrawLine(myPen, ScaledRefIP.X, ScaledRefIP.Y, ScaledVIPPrePUP.X, ScaledVIPPrePUP.Y) 'draws Origin to Prepop
            g.DrawLine(myPen, ScaledVIPPrePUP.X, ScaledVIPPrePUP.Y, ScaledOA1.X, ScaledOA1.Y) 'PrePop to OA1
            g.DrawLine(myPen, ScaledOA1.X, ScaledOA1.Y, ScaledApex.X, ScaledApex.Y) 'OA1 to APEX
            g.DrawLine(myPen, ScaledApex.X, ScaledApex.Y, ScaledMap.X, ScaledMap.Y) 'APEX to MAP
            g.DrawLine(myPen, ScaledMap.X, ScaledMap.Y, ScaledVIP.X, ScaledVIP.Y) 'MAP to VIP

            'flyfrom point
            g.DrawRectangle(Pens.LightBlue, ScaledRefIP.X - 7, ScaledRefIP.Y - 7, 14, 14)

            'IP outline
            g.DrawRectangle(Pens.Red, ScaledVIP.X - 8, ScaledVIP.Y - 8, 16, 16)
            g.DrawEllipse(myPen, ScaledVIP.X - 8, ScaledVIP.Y - 8, 16, 16)

            'prepop radius

            g.DrawEllipse(Pens.Magenta, ScaledVIPPrePUP.X - 10, ScaledVIPPrePUP.Y - 10, 20, 20)

            ' A 20 px triangle centred on OA1 marks it.
            Dim pntTriangle(2) As Point
            Dim X As New Point(ScaledOA1.X, ScaledOA1.Y - 10)
            Dim Y As New Point(ScaledOA1.X - 10, ScaledOA1.Y + 10)
            Dim Z As New Point(ScaledOA1.X + 10, ScaledOA1.Y + 10)

            pntTriangle.SetValue(X, 0)
            pntTriangle.SetValue(Y, 1)
            pntTriangle.SetValue(Z, 2)
            g.DrawPolygon(Pens.Lime, pntTriangle) 'APEX
            If chbOA2.CheckState = CheckState.Checked Then
                g.DrawLine(myPen, ScaledOA2.X, ScaledOA2.Y, ScaledVIP.X, ScaledVIP.Y) 'APEX to OA2
                ' The pie's bounding box is centred at (X + 0.5, Y - 15.5) with a 22.5 px radius.
                ' The 67 to 112 degree sweep opens downward, so the wedge's tip is about 15 px
                ' above the point and its arc passes about 7 px below it.
                g.DrawPie(Pens.Lime, ScaledOA2.X - 22, ScaledOA2.Y - 38, 45, 45, 67, 45) 'OA2
            End If
        ElseIf blnRef = False Then
            lblVIP.Text = "VRP"
            lblVIP.ForeColor = Color.DodgerBlue
            ' In the VRP branch the target is not scaled. It is drawn at the view centre
            ' (intHalfW, intHalfW), where the origin offset puts it, and the route ends there from
            ' MAP.
            g.DrawLine(myPen, ScaledMap.X, ScaledMap.Y, intHalfW, intHalfW) 'MAP to Center
            g.DrawLine(myPen, ScaledVRP.X, ScaledVRP.Y, ScaledVIPPrePUP.X, ScaledVIPPrePUP.Y) 'VRP to PrePop
            g.DrawLine(myPen, ScaledVIPPrePUP.X, ScaledVIPPrePUP.Y, ScaledOA1.X, ScaledOA1.Y) 'PrePop to OA1
            g.DrawLine(myPen, ScaledOA1.X, ScaledOA1.Y, ScaledApex.X, ScaledApex.Y) 'OA1 to APEX
            g.DrawLine(myPen, ScaledApex.X, ScaledApex.Y, ScaledMap.X, ScaledMap.Y) 'APEX to MAP

            'tgt outline
            g.DrawRectangle(Pens.LightBlue, intHalfW - 7, intHalfW - 7, 14, 14)
            g.DrawRectangle(Pens.Red, intHalfW - 9, intHalfW - 9, 18, 18)

            'vrp circle
            g.DrawEllipse(Pens.DodgerBlue, ScaledVRP.X - 10, ScaledVRP.Y - 10, 20, 20)

            'prepop radius

            g.DrawEllipse(Pens.Magenta, ScaledVIPPrePUP.X - 10, ScaledVIPPrePUP.Y - 10, 20, 20)

            'cheap triangle.
            g.DrawPie(Pens.Lime, ScaledOA1.X - 22, ScaledOA1.Y - 38, 45, 45, 67, 45) 'APEX
            If chbOA2.CheckState = CheckState.Checked Then
                g.DrawLine(myPen, ScaledOA2.X, ScaledOA2.Y, intHalfW, intHalfW) 'APEX to OA2
                g.DrawPie(Pens.Lime, ScaledOA2.X - 22, ScaledOA2.Y - 38, 45, 45, 67, 45) 'OA2
            End If
        End If

        ' The old image is kept until the new one is assigned and is then disposed, unless it is
        ' the same object. This way each redraw releases the bitmap it replaces.
        Dim oldImage As Image = picSatView.Image
        picSatView.Image = bitDraw
        If oldImage IsNot Nothing AndAlso oldImage IsNot bitDraw Then oldImage.Dispose()

        g.Dispose()
        myPen.Dispose()
        penThrRed.Dispose()
        penVIPYellow.Dispose()
        penTGT.Dispose()
        Cursor = Cursors.Arrow

        Return bitDraw

    End Function

    Private Sub trbZoom_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trbZoom.Scroll
        ZoomLevel()
    End Sub

    Public Sub ZoomLevel()

        Dim dblZF As Double
        ' Trackbar values below 10 all clamp to factor 1, so they give the same zoom and differ
        ' only in the label.
        dblZF = trbZoom.Value / 10
        If dblZF < 1.0 Then
            dblZF = 1.0
        End If

        Dim intI As Integer
        ' The label shows 100 minus the trackbar value, padded with one or two leading spaces so
        ' that two-digit and one-digit values line up under "100%". For example, value 5 shows "
        ' 95%" and value 95 shows "  5%".
        intI = 100 - trbZoom.Value
        If intI = 100 Then
            lblZoom.Text = intI & "%"
        ElseIf intI < 100 And intI > 9 Then
            lblZoom.Text = " " & intI & "%"
        Else
            lblZoom.Text = "  " & intI & "%"
        End If

        Dim intZF As Integer
        ' Sets the view width in feet: trackbar 30 gives 3 * 50000 = 150000 ft, and anything up to
        ' 10 gives 50000 ft.
        intZF = CInt(50000 * dblZF)
        intZoomFactor = intZF

        ' Not forced, so nothing is redrawn while pnlProfile is hidden. The new factor is still
        ' stored for the next Draw.
        Draw(False)

        ' A full garbage collection runs after every zoom change, so each scroll step pays its
        ' cost.
        GC.Collect()

    End Sub
End Class
