Imports System.Threading

Partial Public Class cntTOSS
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets defaults before Load runs. No calculation happens here, because blnLoadedFlag is still
    ''' False.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Painting everything in WM_PAINT into a back buffer keeps the map and panels from
        ' flickering on redraw.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)

        C = New clsPhyconst 'Physical constants
        ProgramPath = My.Application.Info.DirectoryPath 'Saves the program directory
        ' With "None", Get_Coords returns without reading any table and CampTE leaves both buttons
        ' enabled until strDTC is changed.
        strDTC = "None" 'Saves which DTC can be used
        strBombType = "Low"
        ' This width holds only until Load sets the slider to 30 and ZoomLevel replaces it with
        ' 150000.
        intZoomFactor = 40000
        blnMouseClick = True

        ' The point arrays hold North, East (and elevation for the steerpoints).
        ReDim dblMAP(1), dblAOD(1), dblApex(1), dblVIP(1), dblVRP(1), dblPUP(1), dblOA1(1), dblOA2(1)
        ' The indexes run 0 to 2, filled by Get_Coords as north feet, east feet and elevation.
        ' strTGT_NE and strIP_NE hold the matching label texts in the same order.
        ReDim decOrig_IP(2), decOrig_TGT(2), strTGT_NE(2), strIP_NE(2)
    End Sub

    Private Sub cntTOSS_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Cleared so the ProgramFlow calls made by every Change* routine during Setup return at
        ' once; one full calculation runs after the flag is set again.
        blnLoadedFlag = False
        ' Debug message boxes bracket the whole load when fclsMain.blnDebug is set.
        If fclsMain.blnDebug = True Then
            MessageBox.Show("Start TOSS")
        End If

        'Update Bootscreen
        Dim l As Integer = fclsStartPicture.pgbProgress.Value + 10
        If l > fclsStartPicture.pgbProgress.Maximum - 10 Then
            l = fclsStartPicture.pgbProgress.Maximum - 10
        End If
        fclsStartPicture.pgbProgress.Value = l

        'Change CultureInfo (Language)
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        ' From here on, CDbl, CStr and IsNumeric on this thread use a dot as the decimal
        ' separator. The Setup.ini values and label texts are read and written in that form.
        Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."

        Setup() 'Loads the [TOSS] values
        Delivery() 'LAT or MAT
        Ref() 'Which attitude reference
        Selections() 'Which selection panel should be used
        blnLoadedFlag = True
        ProgramFlow(False)

        ' Assigning Value in code does not raise Scroll, so ZoomLevel is called directly.
        trbZoom.Value = 30
        ' This assignment happens after blnLoadedFlag is set, so the Draw inside ZoomLevel can
        ' run.
        ZoomLevel()

        'Update Bootscreen
        With fclsStartPicture.pgbProgress
            ' The second progress step after setup; the earlier cap keeps this within Maximum.
            .Value += 10
        End With

        If fclsMain.blnDebug = True Then
            MessageBox.Show("Done TOSS")
        End If
    End Sub

    Private Sub Setup()
        'Loads the setup.ini file and sets the variable's
        Dim File As String = ProgramPath & "\Setup.ini"
        ' Every value is read as text, checked against its control's range, replaced by a fixed
        ' default when invalid, and then pushed through its Change* routine. That routine sets the
        ' label and the field, and its ProgramFlow call returns at once because blnLoadedFlag is
        ' still False.
        Dim strRef As String, strDelivery As String, strLAT As String, strDiveAngle As String, strIngressCAS As String, strIngressHeight As String, strPullingGs As String, strTurnSetup As String, strOA2toPUP As String, strReleaseAngle As String, strReleaseCAS As String, strReleaseHeight As String, strAngleOff As String, strAttackHdg As String, strWaypointNr As String
        If IO.File.Exists(File) Then
            Dim load As New clsIni
            'Load Setup to variables
            strRef = load.INIRead(File, "TOSS", "Ref")
            ' Each INIRead reads a key from the [TOSS] section of Setup.ini.
            strDelivery = load.INIRead(File, "TOSS", "Delivery")
            strLAT = load.INIRead(File, "TOSS", "LAT")
            strDiveAngle = load.INIRead(File, "TOSS", "DiveAngle")
            strIngressCAS = load.INIRead(File, "TOSS", "IngressCAS")
            strIngressHeight = load.INIRead(File, "TOSS", "IngressHeight")
            strPullingGs = load.INIRead(File, "TOSS", "PullingGs")
            strTurnSetup = load.INIRead(File, "TOSS", "Turn")
            strOA2toPUP = load.INIRead(File, "TOSS", "OA2toPUP")
            strReleaseAngle = load.INIRead(File, "TOSS", "ReleaseAngle")
            strReleaseCAS = load.INIRead(File, "TOSS", "ReleaseCAS")
            strReleaseHeight = load.INIRead(File, "TOSS", "ReleaseHeight")
            strAngleOff = load.INIRead(File, "TOSS", "AngleOff")
            strAttackHdg = load.INIRead(File, "TOSS", "AttackHdg")
            strWaypointNr = load.INIRead(File, "TOSS", "Waypoint")
        Else
            ' Without Setup.ini an error is shown and the defaults of the [TOSS] section are used.
            MsgBox("File does not exists: " + File, MsgBoxStyle.Critical)
            strRef = "False"
            strDelivery = "False"
            strLAT = "True"
            strDiveAngle = "0"
            strIngressCAS = "500"
            strIngressHeight = "9"
            strPullingGs = "3"
            strTurnSetup = "Right"
            strOA2toPUP = "3"
            strReleaseAngle = "30"
            strReleaseCAS = "450"
            strReleaseHeight = "3"
            strAngleOff = "30"
            strAttackHdg = "0"
            strWaypointNr = "5"
        End If

        'Reference
        Try
            ' CBool accepts "True"/"False" in any case and numeric text, where zero is False. Any
            ' other text throws and falls back to the default.
            blnRef = CBool(strRef)
        Catch ex As Exception
            blnRef = False
        End Try
        'Delivery (False = LAT, True = MAT)
        Try
            blnDelivery = CBool(strDelivery)
        Catch ex As Exception
            blnDelivery = False
        End Try
        Try
            blnLAT = CBool(strLAT)
        Catch ex As Exception
            blnLAT = True
        End Try
        'DiveAngle (no slider on this page, kept for the setup file)
        If IsNumeric(strDiveAngle) Then
            ' CInt rounds half to even, so "2.5" gives 2.
            intDiveAngleDeg = CInt(strDiveAngle)
        Else
            intDiveAngleDeg = 0
        End If
        'IngressCAS: the trackbar holds tens of knots
        If IsNumeric(strIngressCAS) Then
            ' Worked example: "500" gives 50 on the trackbar and 500 kts. "455" gives 45.5, which
            ' CInt rounds to 46.
            If CDbl(strIngressCAS) / 10 >= trbIngrSpd.Minimum And CDbl(strIngressCAS) / 10 <= trbIngrSpd.Maximum Then
                trbIngrSpd.Value = CInt(CDbl(strIngressCAS) / 10)
            Else
                trbIngrSpd.Value = 50
            End If
        Else
            trbIngrSpd.Value = 50
        End If
        ChangeIngressSpeed()
        'IngressHeight: the trackbar holds hundreds of feet
        If IsNumeric(strIngressHeight) Then
            ' Worked example: "900" gives 9 on the trackbar and 900 ft. An out-of-range value
            ' falls back to 5, which is 500 ft.
            If CDbl(strIngressHeight) / 100 >= trbIngrHeight.Minimum And CDbl(strIngressHeight) / 100 <= trbIngrHeight.Maximum Then
                trbIngrHeight.Value = CInt(CDbl(strIngressHeight) / 100)
            Else
                trbIngrHeight.Value = 5
            End If
        Else
            trbIngrHeight.Value = 5
        End If
        ChangeIngressHeight()
        'PullingGs
        If IsNumeric(strPullingGs) Then
            ' The range check uses the raw value, and the assignment then rounds it with CInt.
            If CDbl(strPullingGs) >= trbG.Minimum And CDbl(strPullingGs) <= trbG.Maximum Then
                trbG.Value = CInt(strPullingGs)
            Else
                trbG.Value = 3
            End If
        Else
            trbG.Value = 3
        End If
        ChangePullingG()
        'Turn: 0 = Left, 1 = Right; the text "Right" of the default section gives 1
        If IsNumeric(strTurnSetup) Then
            ' Only numeric text is checked here; there is no range test before the assignment.
            trbTurn.Value = CInt(strTurnSetup)
        Else
            trbTurn.Value = 1
        End If
        ChangeTurn()
        'OA2toPUP in nm
        If IsNumeric(strOA2toPUP) Then
            ' The distance is in whole nautical miles on the trackbar.
            If CDbl(strOA2toPUP) >= trbOa2ToPup.Minimum And CDbl(strOA2toPUP) <= trbOa2ToPup.Maximum Then
                trbOa2ToPup.Value = CInt(strOA2toPUP)
            Else
                trbOa2ToPup.Value = 3
            End If
        Else
            trbOa2ToPup.Value = 3
        End If
        ChangeOa2ToPup()
        'ReleaseAngle
        If IsNumeric(strReleaseAngle) Then
            If CDbl(strReleaseAngle) >= trbReleaseAngle.Minimum And CDbl(strReleaseAngle) <= trbReleaseAngle.Maximum Then
                trbReleaseAngle.Value = CInt(strReleaseAngle)
            Else
                trbReleaseAngle.Value = 30
            End If
        Else
            trbReleaseAngle.Value = 30
        End If
        ChangeReleaseAngle()
        'ReleaseCAS: tens of knots
        If IsNumeric(strReleaseCAS) Then
            If CDbl(strReleaseCAS) / 10 >= trbReleaseSpd.Minimum And CDbl(strReleaseCAS) / 10 <= trbReleaseSpd.Maximum Then
                trbReleaseSpd.Value = CInt(CDbl(strReleaseCAS) / 10)
            Else
                trbReleaseSpd.Value = 45
            End If
        Else
            trbReleaseSpd.Value = 45
        End If
        ChangeReleaseSpd()
        'ReleaseHeight: hundreds of feet
        If IsNumeric(strReleaseHeight) Then
            If CDbl(strReleaseHeight) / 100 >= trbReleaseHeight.Minimum And CDbl(strReleaseHeight) / 100 <= trbReleaseHeight.Maximum Then
                trbReleaseHeight.Value = CInt(CDbl(strReleaseHeight) / 100)
            Else
                trbReleaseHeight.Value = 15
            End If
        Else
            trbReleaseHeight.Value = 15
        End If
        ChangeReleaseHeight()
        'AngleOff
        If IsNumeric(strAngleOff) Then
            If CDbl(strAngleOff) >= trbAngleOff.Minimum And CDbl(strAngleOff) <= trbAngleOff.Maximum Then
                trbAngleOff.Value = CInt(strAngleOff)
            Else
                trbAngleOff.Value = 30
            End If
        Else
            trbAngleOff.Value = 30
        End If
        ChangeAngleOff()
        'AttackHdg
        If IsNumeric(strAttackHdg) Then
            If CDbl(strAttackHdg) >= trbHeading.Minimum And CDbl(strAttackHdg) <= trbHeading.Maximum Then
                trbHeading.Value = CInt(strAttackHdg)
            Else
                trbHeading.Value = 0
            End If
        Else
            trbHeading.Value = 0
        End If
        ChangeHeading()
        'Waypoint Nr: a different Value raises ValueChanged and so STPTChange
        Try
            ' CDbl throws on non-numeric text, and the Catch then sets 5. The resulting STPTChange
            ' reaches Get_Coords, which returns at once during Setup.
            If CDbl(strWaypointNr) >= numWaypoint.Minimum And CDbl(strWaypointNr) <= numWaypoint.Maximum Then
                numWaypoint.Value = CDec(strWaypointNr)
            Else
                numWaypoint.Value = 5
            End If
        Catch ex As Exception
            numWaypoint.Value = 5
        End Try
    End Sub

    Private Sub btnCamp_Click(sender As Object, e As EventArgs) Handles btnCamp.Click
        ' The flag is set before CampTE, so the "Both" button colours and the following Get_Coords
        ' both use the campaign table.
        blnCampTE = True
        CampTE()
    End Sub

    Private Sub btnTE_Click(sender As Object, e As EventArgs) Handles btnTE.Click
        blnCampTE = False
        CampTE()
    End Sub

    Private Sub btnSaveDTC_Click(sender As Object, e As EventArgs) Handles btnSaveDTC.Click
        ' The profile name is set before Profiles rebuilds the cartridge. Saving then depends on
        ' whether a mission cartridge is loaded: callsign (False) and TE ("Both") when one is,
        ' callsign (True) alone when not.
        fclsMain.cntDTC.strProfile = "TOSS"
        fclsMain.cntDTC.Profiles()
        If fclsMain.cntDTC.blnMissionDtcLoaded = True Then
            fclsMain.SaveCallsign_DTC(False)
            fclsMain.SaveTE_DTC("Both")
        Else
            fclsMain.SaveCallsign_DTC(True)
        End If
    End Sub

    Private Sub btnSaveMap_Click(sender As Object, e As EventArgs) Handles btnSaveMap.Click
        Dim SaveMap As New SaveFileDialog
        With SaveMap
            .Title = "Save TOSS map"
            .DefaultExt = ".jpg"
            .Filter = "JPEG|*.jpg"
            .FileName = "TOSS"
            .InitialDirectory = ProgramPath & "\SavedMaps"
        End With
        If SaveMap.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Saves whatever bitmap Draw last placed in picSatView as JPEG, through
            ' fclsMain.cntDataCard.
            Dim bmpMap As Bitmap = picSatView.Image
            fclsMain.cntDataCard.SaveImage(bmpMap, SaveMap.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
        SaveMap.Dispose()
    End Sub

    Private Sub btnPPTnr_Click(sender As Object, e As EventArgs) Handles btnPPTnr.Click
        ' The flag is toggled first so the redraw shows or hides the PPT numbers at once.
        ShowPPTnr()
        Draw(False)
    End Sub

    Private Sub numWaypoint_ValueChanged(sender As Object, e As EventArgs) Handles numWaypoint.ValueChanged
        ' Also raised by Setup's assignment of numWaypoint.Value, not only by user input.
        STPTChange()
    End Sub

    Private Sub trbIngrSpd_Scroll(sender As Object, e As EventArgs) Handles trbIngrSpd.Scroll
        ' Scroll fires only on user input, which is why Setup calls each Change* routine itself
        ' after setting a trackbar.
        ChangeIngressSpeed()
    End Sub

    Private Sub trbIngrHeight_Scroll(sender As Object, e As EventArgs) Handles trbIngrHeight.Scroll
        ChangeIngressHeight()
    End Sub

    Private Sub trbG_Scroll(sender As Object, e As EventArgs) Handles trbG.Scroll
        ChangePullingG()
    End Sub

    Private Sub trbTurn_Scroll(sender As Object, e As EventArgs) Handles trbTurn.Scroll
        ChangeTurn()
    End Sub

    Private Sub trbOa2ToPup_Scroll(sender As Object, e As EventArgs) Handles trbOa2ToPup.Scroll
        ChangeOa2ToPup()
    End Sub

    Private Sub trbReleaseAngle_Scroll(sender As Object, e As EventArgs) Handles trbReleaseAngle.Scroll
        ChangeReleaseAngle()
    End Sub

    Private Sub trbReleaseSpd_Scroll(sender As Object, e As EventArgs) Handles trbReleaseSpd.Scroll
        ChangeReleaseSpd()
    End Sub

    Private Sub trbReleaseHeight_Scroll(sender As Object, e As EventArgs) Handles trbReleaseHeight.Scroll
        ChangeReleaseHeight()
    End Sub

    Private Sub trbAngleOff_Scroll(sender As Object, e As EventArgs) Handles trbAngleOff.Scroll
        ChangeAngleOff()
    End Sub

    Private Sub trbHeading_Scroll(sender As Object, e As EventArgs) Handles trbHeading.Scroll
        ChangeHeading()
    End Sub

    Private Sub pnlSelections_Up_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Up.MouseClick
        ' Each of the three tab headers names its own state. A left click then moves forward and a
        ' right click moves back; other buttons leave blnMouseClick as it was.
        strSelections = "Selections"
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False
        End Select
        Selections()
    End Sub

    Private Sub pnlSelections_Middle_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Middle.MouseClick
        strSelections = "Profile"
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False
        End Select
        Selections()
    End Sub

    Private Sub pnlSelections_Down_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Down.MouseClick
        strSelections = "DED Data"
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False
        End Select
        Selections()
    End Sub

    Private Sub pnlRefUp_Click(sender As Object, e As EventArgs) Handles pnlRefUp.Click
        ' Each tab has its own pair of reference panels. In every pair, the Up panel selects VRP
        ' (False) and the Down panel selects VIP (True). Ref may still force False when there is
        ' no IP.
        blnRef = False
        Ref()
    End Sub

    Private Sub pnlRefDown_Click(sender As Object, e As EventArgs) Handles pnlRefDown.Click
        blnRef = True
        Ref()
    End Sub

    Private Sub pnlRef_Up_Click(sender As Object, e As EventArgs) Handles pnlRef_Up.Click
        blnRef = False
        Ref()
    End Sub

    Private Sub pnlRef_Down_Click(sender As Object, e As EventArgs) Handles pnlRef_Down.Click
        blnRef = True
        Ref()
    End Sub

    Private Sub pnlDED_Ref_Up_Click(sender As Object, e As EventArgs) Handles pnlDED_Ref_Up.Click
        blnRef = False
        Ref()
    End Sub

    Private Sub pnlDED_Ref_Down_Click(sender As Object, e As EventArgs) Handles pnlDED_Ref_Down.Click
        blnRef = True
        Ref()
    End Sub

    Private Sub pnlDelivery_Up_Click(sender As Object, e As EventArgs) Handles pnlDelivery_Up.Click
        ' Up selects LAT (False) and Down selects MAT (True). Delivery then shows the opposite
        ' panel.
        blnDelivery = False
        Delivery()
    End Sub

    Private Sub pnlDelivery_Down_Click(sender As Object, e As EventArgs) Handles pnlDelivery_Down.Click
        blnDelivery = True
        Delivery()
    End Sub

    Public Sub ChangeIngressSpeed()
        ' The trackbar is in tens, so a value of 45 gives 450 kts.
        lblIngrCasVal.Text = trbIngrSpd.Value * 10
        ' Each Change* routine ends with ProgramFlow, so every slider move recalculates, saves the
        ' offsets and redraws.
        intIngressCAS = trbIngrSpd.Value * 10
        ProgramFlow(False)
    End Sub

    Public Sub ChangeIngressHeight()
        ' The trackbar is in hundreds, so a value of 5 gives 500 ft.
        lblIngrHeightVal.Text = trbIngrHeight.Value * 100
        intIngressHeight = trbIngrHeight.Value * 100
        ProgramFlow(False)
    End Sub

    Public Sub ChangePullingG()
        lblGVal.Text = trbG.Value
        intPullingGs = trbG.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeTurn()
        If trbTurn.Value = 0 Then
            lblTurnVal.Text = "Left"
            strTurnDirection = "Left"
        Else
            lblTurnVal.Text = "Right"
            strTurnDirection = "Right"
        End If
        ' strTurn is kept equal to strTurnDirection on every change.
        strTurn = strTurnDirection
        ProgramFlow(False)
    End Sub

    Public Sub ChangeOa2ToPup()
        lblOa2ToPupVal.Text = trbOa2ToPup.Value
        intOA2toVRPPUPnm = trbOa2ToPup.Value
        ' VRP reads the distance in feet.
        intOA2toVRPPUPfeet = CInt(intOA2toVRPPUPnm * C.NM_TO_FT)
        ' Worked example: the trackbar value 3 gives 3 times C.NM_TO_FT feet.
        ProgramFlow(False)
    End Sub

    Public Sub ChangeReleaseAngle()
        lblRelAngleVal.Text = trbReleaseAngle.Value
        intReleaseAngleDeg = trbReleaseAngle.Value
        ' ProgramFlow recomputes this same value at its start, so both paths stay in step.
        dblReleaseAngleRad = intReleaseAngleDeg * C.DTR
        ProgramFlow(False)
    End Sub

    Public Sub ChangeReleaseSpd()
        lblRelCasVal.Text = trbReleaseSpd.Value * 10
        intReleaseCAS = trbReleaseSpd.Value * 10
        ProgramFlow(False)
    End Sub

    Public Sub ChangeReleaseHeight()
        lblReleaseHeightVal.Text = trbReleaseHeight.Value * 100
        intReleaseHeight = trbReleaseHeight.Value * 100
        ProgramFlow(False)
    End Sub

    Public Sub ChangeAngleOff()
        lblAngleOff.Text = trbAngleOff.Value
        intAngleOff = trbAngleOff.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeHeading()
        lblAttackHdgVal.Text = trbHeading.Value
        intAttackHeadingDeg = trbHeading.Value
        ' The attack bearing is the reciprocal of the heading, wrapped into 0..359.
        intAttackBearingDeg = intAttackHeadingDeg - 180
        ' Worked examples: heading 90 gives -90, which wraps to 270; heading 200 gives 20.
        If intAttackBearingDeg < 0 Then
            intAttackBearingDeg += 360
        End If
        ProgramFlow(False)
    End Sub

    Public Sub STPTChange()
        ' The numeric value is stored as text. Worked example: waypoint 5 gives strIPpoint "4".
        strWaypoint = numWaypoint.Value
        ' The IP is the steerpoint just before the target.
        strIPpoint = CStr(CDbl(strWaypoint) - 1)
        ' Get_Coords returns at once until Load has finished.
        Get_Coords()
    End Sub

    Private Sub ShowPPTnr()
        ' The button text itself holds the toggle state, so the text and blnShowPPTnr always
        ' change together.
        If btnPPTnr.Text = "Show PPT Nr" Then
            btnPPTnr.Text = "Hide PPT Nr"
            blnShowPPTnr = True
        Else
            btnPPTnr.Text = "Show PPT Nr"
            blnShowPPTnr = False
        End If
    End Sub

    ''' <summary>
    ''' Three-state tab cycle as in the other planners: a left click moves forward (Selections,
    ''' Profile, DED Data) and a right click moves back.
    ''' </summary>
    Private Sub Selections()
        If strSelections = "Selections" Then
            ' A right click on the first tab does nothing, because there is no earlier tab.
            Select Case blnMouseClick
                Case True
                    Profile()
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = True
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = False
                    pnlProfile.Visible = True
                    pnlDEDData.Visible = False
                    trbHeading.Select()
                    blnDraw = True
                    ' The map is drawn only after pnlProfile is visible, because Draw returns
                    ' Nothing while that panel is hidden.
                    Me.Draw(False)
                Case False
            End Select
        ElseIf strSelections = "Profile" Then
            Select Case blnMouseClick
                Case True
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = False
                    pnlSelections_Down.Visible = True
                    pnlSelections.Visible = False
                    pnlProfile.Visible = False
                    pnlDEDData.Visible = True
                    trbHeading.Select()
                    blnDraw = False
                Case False
                    pnlSelections_Up.Visible = True
                    pnlSelections_Middle.Visible = False
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = True
                    pnlProfile.Visible = False
                    pnlDEDData.Visible = False
                    trbHeading.Select()
                    blnDraw = False
            End Select
        ElseIf strSelections = "DED Data" Then
            Select Case blnMouseClick
                ' A left click on the last tab does nothing, because there is no later tab.
                Case True
                Case False
                    Profile()
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = True
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = False
                    pnlProfile.Visible = True
                    pnlDEDData.Visible = False
                    trbHeading.Select()
                    blnDraw = True
                    Me.Draw(False)
            End Select
        Else
            ' Any other strSelections value shows the Selections tab.
            pnlSelections_Up.Visible = True
            pnlSelections_Middle.Visible = False
            pnlSelections_Down.Visible = False
            pnlSelections.Visible = True
            pnlProfile.Visible = False
            pnlDEDData.Visible = False
            trbHeading.Select()
        End If
    End Sub

    Public Sub Ref()
        ' Without an IP there is no VIP, so blnRef is forced to False and the VRP layout is shown.
        If blnDoVIP = False Then
            ' This overrides any click or Setup value, so blnRef can be True only while blnDoVIP
            ' is True.
            blnRef = False
            pnlBlocked_1.Visible = True
            pnlBlocked_2.Visible = True
            pnlBlocked_3.Visible = True
        Else
            pnlBlocked_1.Visible = False
            pnlBlocked_2.Visible = False
            pnlBlocked_3.Visible = False
        End If

        ' In each of the three panel pairs, one member is shown. The DED captions switch between
        ' the VIP and the VRP wording.
        If blnRef = True Then
            pnlRefUp.Visible = True
            pnlRefDown.Visible = False
            pnlRef_Up.Visible = True
            pnlRef_Down.Visible = False
            pnlDED_Ref_Up.Visible = True
            pnlDED_Ref_Down.Visible = False

            lblDEDvip_1.Text = "VIP-TO-TGT"
            lblDEDvip_2.Text = "VIP"
            lblDEDpup_1.Text = "VIP-TO-PUP"
            lblDEDpup_2.Text = "VIP"
        Else
            pnlRefDown.Visible = True
            pnlRefUp.Visible = False
            pnlRef_Down.Visible = True
            pnlRef_Up.Visible = False
            pnlDED_Ref_Down.Visible = True
            pnlDED_Ref_Up.Visible = False

            lblDEDvip_1.Text = "TGT-TO-VRP"
            lblDEDvip_2.Text = "VRP"
            lblDEDpup_1.Text = "TGT-TO-PUP"
            lblDEDpup_2.Text = "VRP"
        End If

        ' Recalculates so the drawn path and the saved Modesel follow the new reference.
        ProgramFlow(False)
    End Sub

    ''' <summary>
    ''' blnDelivery False is LAT (low altitude toss, CCRP), True is MAT (medium altitude toss,
    ''' DTOS). The visible panel is the one that switches to the other delivery.
    ''' </summary>
    Private Sub Delivery()
        ' blnLAT and blnMAT are always set as opposites here, whatever Setup read for LAT.
        If blnDelivery = True Then
            pnlDelivery_Up.Visible = True
            pnlDelivery_Down.Visible = False
            blnLAT = False
            blnMAT = True
        Else
            pnlDelivery_Down.Visible = True
            pnlDelivery_Up.Visible = False
            blnLAT = True
            blnMAT = False
        End If
        ' The inactive mode's labels are greyed out rather than hidden.
        lblLAT.Enabled = blnLAT
        lblDeliveryMode.Enabled = blnLAT
        lblMAT.Enabled = blnMAT
        lblDeliveryMode2.Enabled = blnMAT

        ProgramFlow(False)
    End Sub

    Private Sub Profile()
        ' Pictures\TOSS_LAT_Left.jpg, TOSS_LAT_Right.jpg, TOSS_MAT_Left.jpg or TOSS_MAT_Right.jpg
        Dim strMode As String = "LAT"
        ' MAT is chosen only when blnMAT is set, and Right is used for any turn direction other
        ' than "Left".
        If blnMAT Then strMode = "MAT"
        If strTurnDirection = "Left" Then
            PicturePath = ProgramPath & "\Pictures\TOSS_" & strMode & "_Left.jpg"
        Else
            PicturePath = ProgramPath & "\Pictures\TOSS_" & strMode & "_Right.jpg"
        End If

        Try
            ' Reading the bytes into a MemoryStream first means the JPEG file is not kept open by
            ' the Image. A missing file raises the message box on every ProgramFlow, because this
            ' runs there each time.
            picProfile.BackgroundImage = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(PicturePath)))
        Catch A As Exception
            MessageBox.Show("An error has occurred with loading the correct picture! Error: " & A.Message, "TOSS", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The heading flown before the turn onto the attack heading: Left adds the angle off and
    ''' Right subtracts it.
    ''' </summary>
    Private Sub ApproachHed()
        ' Worked examples: attack 350 with 30 off to the Left gives 380, which wraps to 20. Attack
        ' 10 to the Right gives -20, which wraps to 340.
        If strTurnDirection = "Left" Then
            intApproachHeadingDeg = intAttackHeadingDeg + intAngleOff
        Else
            intApproachHeadingDeg = intAttackHeadingDeg - intAngleOff
        End If
        If intApproachHeadingDeg >= 360 Then
            intApproachHeadingDeg = intApproachHeadingDeg - 360
        ElseIf intApproachHeadingDeg < 0 Then
            intApproachHeadingDeg = intApproachHeadingDeg + 360
        End If
        lblApproachHedVal.Text = intApproachHeadingDeg
    End Sub

    ''' <summary>
    ''' Program flow after settings have been changed. Hidden controls skip the work unless Force
    ''' is True, and nothing runs before Load has set blnLoadedFlag.
    ''' </summary>
    Public Sub ProgramFlow(ByVal Force As Boolean)
        ' Force is only checked against visibility. The loaded check below always applies.
        If (Force = False And Me.Visible = False) Then Return
        If blnLoadedFlag = False Then Return

        ' The derived angles are recomputed here so they are current even when no Change* routine
        ' ran.
        dblReleaseAngleRad = intReleaseAngleDeg * C.DTR
        intAttackBearingDeg = intAttackHeadingDeg - 180
        If intAttackBearingDeg < 0 Then intAttackBearingDeg += 360

        Profile() 'Picture of the profile
        ApproachHed() 'Heading before the turn
        GetTAS() 'Ingress and release TAS
        GetTurnRadius() 'Turn and pull-up radius
        Bombrange() 'Range of the lofted bomb
        BasicValues() 'Pull-up and MAP
        PUP() 'Pull-up point
        OA1()
        OA2()
        VRP() 'Visual reference point
        ' The VIP offsets need the IP before the target; without it they are zeroed.
        If blnDoVIP = True Then
            ' With blnDoVIP False, Ref has already forced blnRef to False, so the VRP layout
            ' matches the zeroed VIP values.
            VIP()
            VIPfromIP()
        Else
            None()
        End If
        ' blnVersion chooses the label filler. When it is False, Get_Coords also always uses the
        ' campaign table.
        If blnVersion = True Then
            FillLabelsBMS()
        Else
            FillLabelsAF()
        End If
        SightDepression()
        ' Writes the offsets to fclsMain.TOSSNavOffsets and rebuilds the cartridge profiles on
        ' every recalculation.
        SaveNavOffsets()
        ' Draw returns without drawing unless the profile panel is visible.
        Draw(False)
        GC.Collect()
    End Sub

End Class
