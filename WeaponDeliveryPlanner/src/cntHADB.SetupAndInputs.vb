' Loads the planner's settings from Setup.ini into trackbars when the control loads, then sends
' every later input change through a Change method that stores the value in a shared field and
' calls ProgramFlow. ProgramFlow is the one recalculation path: it runs the profile, speed, range,
' turn, point and coordinate steps in a fixed order, fills the labels and redraws. While
' blnLoadedFlag is False, every ProgramFlow call returns at once, so the many calls made during
' Setup compute nothing. Only the call made after the flag is set does the first full calculation.
' Panel click handlers switch which input, profile or DED panel is shown and which delivery mode
' is active.
Imports System.Runtime.InteropServices
Imports System.Math
Imports System.Threading

Imports libMILDial.Phyconst
Imports libMILDial.Trigonometry
Imports libMILDial.General
Imports libBMS4U.SimTypes

Partial Public Class cntHADB
    Inherits System.Windows.Forms.UserControl

    Private C As New clsPhyconst
    ''' <summary>
    ''' VB array bounds are inclusive upper indices, so this holds 29 rows by 2 columns.
    ''' </summary>
    Private strHADBPrint(28, 1) As String

    ''' <summary>
    ''' Base folder for Setup.ini, read in Setup, and for the SavedMaps folder offered when saving
    ''' the map.
    ''' </summary>
    Dim ProgramPath As String = My.Application.Info.DirectoryPath

    ''' <summary>
    ''' The designer value is replaced by ChangePullingG, which copies trbG.Value here; 3 matches
    ''' the Setup fallback.
    ''' </summary>
    Public intPullingGs As Integer = 3 'G

    '***
    '* Variables needed for factoring and zooming the plot.
    '**

    'Zoom
    Private intZoomFactor As Integer = 40000 'Zoom, Higher number - less Zoom, Smaller number - More Zoom.
    '**

    Public strDTC As String = "None"

    Private blnGettingCoords As Boolean = False

    Private arrFile(500) As String
    ''' <summary>
    ''' True after a left click and False after a right click on a selections panel; Selections
    ''' reads it as forward or back. Other mouse buttons leave the previous value in place.
    ''' </summary>
    Dim blnMouseClick As Boolean = True
    Dim blnGotTGT As Boolean = False
    Dim blnDoVIP As Boolean = False
    ''' <summary>
    ''' Toggled only by ShowPPTnr, together with the button caption.
    ''' </summary>
    Dim blnShowPPTnr As Boolean = False

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub cntHADB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If fclsMain.blnDebug Then System.Windows.Forms.MessageBox.Show("Start HADB")

        'Update Progressbar
        Dim intTempValue As Integer = fclsStartPicture.pgbProgress.Value + 10
        ' Adds 10 but caps at Maximum - 10, so the second += 10 at the end of load cannot pass
        ' Maximum; with Maximum 100 and Value 95, 105 becomes 90 and later 100.
        If intTempValue > fclsStartPicture.pgbProgress.Maximum - 10 Then
            intTempValue = fclsStartPicture.pgbProgress.Maximum - 10
        End If
        fclsStartPicture.pgbProgress.Value = intTempValue

        'Update culture
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        ' Fixed culture so IsNumeric, CDbl and number-to-text conversions of INI values and labels
        ' always use a point as decimal separator, whatever the system locale.
        Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."

        ' Keeps ProgramFlow inert while Setup, Selections and Bombtype set trackbars and call the
        ' Change methods.
        blnLoadedFlag = False

        'First get stored values from the setup file.
        Setup()
        'Determine if the selections or profile tabs will be visible.
        Selections()
        ' Shows the bomb panel that matches blnBomb as read by Setup; its ProgramFlow call also
        ' returns early here.
        Bombtype()

        decOrig_TGT.X = 1.51E+06
        decOrig_TGT.Y = 1.51E+06

        'set the loadedflag after everything is loaded. 
        blnLoadedFlag = True

        'This sub start the entire process. The Coords MUST be calculated before moved
        'so the OrigCoords variable is already known in the wheelsub
        ProgramFlow(False)

        ' Setting TrackBar.Value in code does not raise Scroll, so ZoomLevel has to be called
        ' explicitly; the same holds for every Change call in Setup.
        trbZoom.Value = 30
        ZoomLevel()

        'Update Progressbar
        fclsStartPicture.pgbProgress.Value += 10

        If fclsMain.blnDebug Then System.Windows.Forms.MessageBox.Show("End HADB")
    End Sub

    ''' <summary>
    ''' If Setup.ini is missing, nothing changes and the designer values stay. All reads share one
    ''' Try, so a single failed read or conversion replaces every setting with the Catch defaults,
    ''' including any values read before the failure.
    ''' </summary>
    Private Sub Setup()
        'This sub loads all the setup information from the setup file
        Dim strSetupFile As String = ProgramPath & "\Setup.ini"
        If IO.File.Exists(strSetupFile) Then
            Dim clsINI As New clsIni
            Dim strDefaultReleaseHeight As String
            Dim strDefaultIngressCAS As String
            Dim strDefaultCAS As String
            Dim strDefaultTrackingTime As String
            Dim strDefaultPullingGs As String
            Dim strDiveAngle As String
            Dim strDefaultTurn As String
            Dim strDefaultVRPtoVRPPUP As String
            Dim strDefaultAngleOff As String
            Dim strDefaultHeading As String
            Dim strDefaultWP As String

            Try
                ' CBool throws on text such as "yes" or an empty value, which sends the whole
                ' section to the defaults below.
                blnBomb = CBool(clsINI.INIRead(strSetupFile, "HADB", "Bomb"))
                strDiveAngle = clsINI.INIRead(strSetupFile, "HADB", "DiveAngle")
                strDefaultCAS = clsINI.INIRead(strSetupFile, "HADB", "CAS")
                strDefaultReleaseHeight = clsINI.INIRead(strSetupFile, "HADB", "ReleaseHeight")
                strDefaultTrackingTime = clsINI.INIRead(strSetupFile, "HADB", "TrackingTime")
                strDefaultIngressCAS = clsINI.INIRead(strSetupFile, "HADB", "IngressCAS")
                strDefaultPullingGs = clsINI.INIRead(strSetupFile, "HADB", "PullingGs")
                strDefaultTurn = clsINI.INIRead(strSetupFile, "HADB", "Turn")
                strDefaultVRPtoVRPPUP = clsINI.INIRead(strSetupFile, "HADB", "VRPtoPUP")
                strDefaultAngleOff = clsINI.INIRead(strSetupFile, "HADB", "AngleOff")
                strDefaultHeading = clsINI.INIRead(strSetupFile, "HADB", "AttackHdg")
                strHighLow = clsINI.INIRead(strSetupFile, "HADB", "HighLow")
                strDefaultWP = clsINI.INIRead(strSetupFile, "HADB", "Waypoint")
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("An error has occurred with reading HADB setup! Error: " & ex.Message, "Setup", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                blnBomb = True
                strDiveAngle = "30"
                strDefaultCAS = "500"
                strDefaultReleaseHeight = "3000"
                strDefaultTrackingTime = "5"
                strDefaultIngressCAS = "300"
                strDefaultPullingGs = "3"
                strDefaultTurn = "Right" '0=Left , 1=Right
                strDefaultVRPtoVRPPUP = "3"
                strDefaultAngleOff = "30"
                strDefaultHeading = "0"
                strHighLow = "Low"
                ' The integer is implicitly converted to the string "4".
                strDefaultWP = 4
            End Try
            ' Each setting follows the same rule: numeric and within the trackbar's
            ' Minimum..Maximum gives that value, anything else gives a fixed fallback. CInt rounds
            ' half to even, so "30.5" becomes 30.
            If IsNumeric(strDiveAngle) Then
                If CDbl(strDiveAngle) >= trbDiveAngle.Minimum And CDbl(strDiveAngle) <= trbDiveAngle.Maximum Then
                    trbDiveAngle.Value = CInt(strDiveAngle)
                Else
                    ' Each fallback must lie inside the trackbar range, since assigning
                    ' TrackBar.Value outside Minimum..Maximum throws.
                    trbDiveAngle.Value = 30
                End If
            Else
                trbDiveAngle.Value = 30
            End If

            ' Needed because the assignment above raises no Scroll event; this copies the value
            ' into the label and intDiveAngleDeg.
            Call ChangeDiveAngle()

            If IsNumeric(strDefaultCAS) Then
                ' The speed trackbar counts tens: "500" gives 50, and ChangeReleaseSpd turns it
                ' back into 500. "505" gives 50.5, which rounds to 50, so 500.
                If CDbl(strDefaultCAS) / 10 >= trbReleaseSpd.Minimum And CDbl(strDefaultCAS) / 10 <= trbReleaseSpd.Maximum Then
                    trbReleaseSpd.Value = CInt(CDbl(strDefaultCAS) / 10)
                Else
                    trbReleaseSpd.Value = 50
                End If
            Else
                trbReleaseSpd.Value = 50
            End If

            ChangeReleaseSpd()

            If IsNumeric(strDefaultReleaseHeight) Then
                ' The height trackbar counts hundreds: "3000" gives 30. "3050" gives 30.5, which
                ' rounds to 30, so 3000.
                If CDbl(strDefaultReleaseHeight) / 100 >= trbReleaseHeight.Minimum And CDbl(strDefaultReleaseHeight) / 100 <= trbReleaseHeight.Maximum Then
                    trbReleaseHeight.Value = CInt(CDbl(strDefaultReleaseHeight) / 100)
                Else
                    trbReleaseHeight.Value = 30
                End If
            Else
                trbReleaseHeight.Value = 30
            End If

            ChangeReleaseHeight()

            If IsNumeric(strDefaultTrackingTime) Then
                If CDbl(strDefaultTrackingTime) >= trbTrackingTime.Minimum And CDbl(strDefaultTrackingTime) <= trbTrackingTime.Maximum Then
                    trbTrackingTime.Value = CInt(strDefaultTrackingTime)
                Else
                    ' This fallback of 3 differs from the Catch default of 5, so a bad value and a
                    ' failed read give different tracking times.
                    trbTrackingTime.Value = 3
                End If
            Else
                trbTrackingTime.Value = 3
            End If

            ChangeTrackingTime()

            If IsNumeric(strDefaultIngressCAS) Then
                If CDbl(strDefaultIngressCAS) / 10 >= trbIngrSpd.Minimum And CDbl(strDefaultIngressCAS) / 10 <= trbIngrSpd.Maximum Then
                    trbIngrSpd.Value = CInt(CDbl(strDefaultIngressCAS) / 10)
                Else
                    trbIngrSpd.Value = 50
                End If
            Else
                trbIngrSpd.Value = 50
            End If

            ChangeIngressSpeed()

            If IsNumeric(strDefaultPullingGs) Then
                If CDbl(strDefaultPullingGs) >= trbG.Minimum And CDbl(strDefaultPullingGs) <= trbG.Maximum Then
                    trbG.Value = CInt(strDefaultPullingGs)
                Else
                    trbG.Value = 3
                End If
            Else
                trbG.Value = 3
            End If

            ChangePullingG()

            ' Exact, case-sensitive match: "right", an empty value or anything else selects Left.
            If strDefaultTurn = "Right" Then
                trbTurn.Value = 1
            Else
                trbTurn.Value = 0
            End If
            ChangeTurn()

            If IsNumeric(strDefaultVRPtoVRPPUP) Then
                If CDbl(strDefaultVRPtoVRPPUP) >= trbVrpToPup.Minimum And CDbl(strDefaultVRPtoVRPPUP) <= trbVrpToPup.Maximum Then
                    trbVrpToPup.Value = CInt(strDefaultVRPtoVRPPUP)
                Else
                    trbVrpToPup.Value = 3
                End If
            Else
                trbVrpToPup.Value = 3
            End If

            ChangeVrpToPup()

            If IsNumeric(strDefaultAngleOff) Then
                If CDbl(strDefaultAngleOff) >= trbAngleOff.Minimum And CDbl(strDefaultAngleOff) <= trbAngleOff.Maximum Then
                    trbAngleOff.Value = CInt(strDefaultAngleOff)
                Else
                    ' Out-of-range or non-numeric text gives 60 here, while a failed read gives 30
                    ' through the Catch.
                    trbAngleOff.Value = 60
                End If
            Else
                trbAngleOff.Value = 60
            End If

            ChangeAngleOff()

            If IsNumeric(strDefaultHeading) Then
                If CDbl(strDefaultHeading) >= trbHeading.Minimum And CDbl(strDefaultHeading) <= trbHeading.Maximum Then
                    trbHeading.Value = CInt(strDefaultHeading)
                Else
                    trbHeading.Value = 0
                End If
            Else
                trbHeading.Value = 0
            End If

            ChangeHeading()

            'Check Defaultsetting for bombtype and set it.
            If strHighLow = "" Then
                ' Only an empty value is replaced; other unrecognised text is kept as read.
                strHighLow = "Low"
            End If

            ' The waypoint must lie within the control's Minimum..Maximum range. If the
            ' waypoint is not numeric or is out of range, the current value is kept. A changed
            ' value raises ValueChanged, which runs STPTChange and Get_Coords.
            If IsNumeric(strDefaultWP) Then
                If CDec(strDefaultWP) >= numWaypoint.Minimum And CDec(strDefaultWP) <= numWaypoint.Maximum Then
                    numWaypoint.Value = strDefaultWP
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' btnCamp and btnTE share CampTE and differ only in blnCampTE, which must be set before the
    ''' call.
    ''' </summary>
    Private Sub btnCamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCamp.Click
        blnCampTE = True
        CampTE()
    End Sub

    Private Sub btnTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTE.Click
        blnCampTE = False
        CampTE()
    End Sub

    ''' <summary>
    ''' Saves the map image currently shown as JPEG through cntDataCard.SaveImage. The dialog is
    ''' disposed whether or not the user confirms.
    ''' </summary>
    Private Sub btnSaveMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMap.Click
        Dim ofdSaveFile As New System.Windows.Forms.SaveFileDialog
        With ofdSaveFile
            .Title = "Save HADB map"
            .DefaultExt = ".jpg"
            .Filter = "JPEG|*.jpg"
            .FileName = "HADB"
            .InitialDirectory = ProgramPath & "\SavedMaps"
        End With
        If ofdSaveFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Dim strFileName As String = ofdSaveFile.FileName
            ' Takes whatever picSatView shows now, so the file matches the last Draw.
            Dim bmpTemp As Bitmap = Me.picSatView.Image
            fclsMain.cntDataCard.SaveImage(bmpTemp, strFileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
        ofdSaveFile.Dispose()
    End Sub

    Private Sub btnSaveDTC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDTC.Click
        ' The profile name is set before Profiles runs, so that call works on the HADB profile.
        fclsMain.cntDTC.strProfile = "HADB"
        fclsMain.cntDTC.Profiles()

        ' The callsign is saved in both branches; TE data is saved with "Both" only when a mission
        ' DTC is loaded.
        If fclsMain.cntDTC.blnMissionDtcLoaded Then
            fclsMain.SaveCallsign_DTC(True)
            fclsMain.SaveTE_DTC("Both")
        Else
            fclsMain.SaveCallsign_DTC(True)
        End If
    End Sub

    Private Sub btnPPTnr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPPTnr.Click
        ' Toggles first, then redraws, so the plot reflects the new blnShowPPTnr at once.
        Call ShowPPTnr()
        Me.Draw(False)
    End Sub

    ''' <summary>
    ''' Scroll fires only on user movement; each handler forwards to the same Change method that
    ''' Setup calls after assigning Value in code.
    ''' </summary>
    Private Sub trbDiveAngle_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbDiveAngle.Scroll
        ChangeDiveAngle()
    End Sub

    Private Sub trbReleaseSpd_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbReleaseSpd.Scroll
        ChangeReleaseSpd()
    End Sub

    Private Sub trbReleaseHeight_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbReleaseHeight.Scroll
        ChangeReleaseHeight()
    End Sub

    Private Sub trbTrackingTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbTrackingTime.Scroll
        ChangeTrackingTime()
    End Sub

    Private Sub trbIngrSpd_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbIngrSpd.Scroll
        ChangeIngressSpeed()
    End Sub

    Private Sub trbG_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbG.Scroll
        ChangePullingG()
    End Sub

    Private Sub trbTurn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbTurn.Scroll
        ChangeTurn()
    End Sub

    Private Sub trbVrpToPup_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbVrpToPup.Scroll
        ChangeVrpToPup()
    End Sub

    Private Sub trbAngleOff_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbAngleOff.Scroll
        ChangeAngleOff()
    End Sub

    Private Sub trbHeading_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbHeading.Scroll
        ChangeHeading()
    End Sub

    ''' <summary>
    ''' ValueChanged, unlike TrackBar.Scroll, also fires when Value is set in code, so the
    ''' assignment in Setup runs STPTChange too.
    ''' </summary>
    Private Sub numWaypoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numWaypoint.ValueChanged
        STPTChange()
    End Sub

    ''' <summary>
    ''' strSelections records which panel was clicked and blnMouseClick the direction; Selections
    ''' decides from both which panel to show.
    ''' </summary>
    Private Sub pnlSelections_Up_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Up.MouseClick
        strSelections = "Selections"
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False
        End Select
        Selections()
    End Sub

    Private Sub pnlSelections_Middle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Middle.MouseClick
        strSelections = "Profile"
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False
        End Select

        Selections()
    End Sub

    Private Sub pnlSelections_Down_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Down.MouseClick
        strSelections = "DED Data"
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False
        End Select
        Selections()
    End Sub

    ''' <summary>
    ''' The Up panel is the one visible while blnBomb is True, so clicking the visible panel
    ''' switches to the other mode.
    ''' </summary>
    Private Sub pnlBomb_Up_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBomb_Up.Click
        blnBomb = False
        Bombtype()
    End Sub

    Private Sub pnlBomb_Down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBomb_Down.Click
        blnBomb = True
        Bombtype()
    End Sub

    ''' <summary>
    ''' The extra info panel and the wheel share space; these two handlers keep exactly one of them
    ''' visible.
    ''' </summary>
    Private Sub pnlExtraInfo_Up_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlExtraInfo_Up.Click
        pnlExtraInfo_Down.Visible = True
        pnlExtraInfo_Up.Visible = False
        pnlExtraInfo.Visible = True
        pnlTheWheel.Visible = False
    End Sub

    Private Sub pnlExtraInfo_Down_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlExtraInfo_Down.Click
        pnlExtraInfo_Up.Visible = True
        pnlExtraInfo_Down.Visible = False
        pnlTheWheel.Visible = True
        pnlExtraInfo.Visible = False
    End Sub

    Public Sub ChangeDiveAngle()
        lblDiveAngleVal.Text = trbDiveAngle.Value
        intDiveAngleDeg = trbDiveAngle.Value
        ' Called before the recalculation, so whatever it changes on the release height trackbar
        ' is in place when ProgramFlow runs.
        TrackBarReleaseHeight()
        ProgramFlow(False)
    End Sub

    Public Sub ChangeReleaseSpd()
        ' Trackbar in tens: a Value of 50 gives 500.
        lblRelCasVal.Text = trbReleaseSpd.Value * 10
        intCAS = trbReleaseSpd.Value * 10
        ProgramFlow(False)
    End Sub

    Public Sub ChangeReleaseHeight()
        ' Trackbar in hundreds: a Value of 30 gives 3000.
        lblReleaseHeightVal.Text = trbReleaseHeight.Value * 100
        intReleaseHeight = trbReleaseHeight.Value * 100
        ProgramFlow(False)
    End Sub

    Public Sub ChangeTrackingTime()
        lblTrackingTimeVal.Text = trbTrackingTime.Value
        intTrackingTime = trbTrackingTime.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeIngressSpeed()
        lblIngrCasVal.Text = trbIngrSpd.Value * 10
        intIngressCAS = trbIngrSpd.Value * 10
        ProgramFlow(False)
    End Sub

    Public Sub ChangePullingG()
        lblGVal.Text = trbG.Value
        intPullingGs = trbG.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeTurn()
        ' 0 means Left and any other value means Right, matching the 0/1 that Setup writes.
        If trbTurn.Value = 0 Then
            lblTurnVal.Text = "Left"
            strTurnDirection = "Left"
        Else
            lblTurnVal.Text = "Right"
            strTurnDirection = "Right"
        End If
        ' ProgramFlow calls ApproachHed again, but it may return early (control hidden or not
        ' loaded); the direct call updates the approach heading in every case.
        ApproachHed()
        ProgramFlow(False)
    End Sub

    Public Sub ChangeVrpToPup()
        lblVrpToPupVal.Text = trbVrpToPup.Value
        intVRPtoVRPPUPnm = trbVrpToPup.Value
        ' The nautical-mile value from the trackbar times dblNMtoFeet gives the same distance in
        ' feet for the calculations.
        intVRPtoVRPPUPfeet = intVRPtoVRPPUPnm * dblNMtoFeet
        ProgramFlow(False)
    End Sub

    Public Sub ChangeAngleOff()
        lblAngleOffVal.Text = trbAngleOff.Value
        intAngleOff = trbAngleOff.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeHeading()
        lblAttackHdgVal.Text = trbHeading.Value
        intAttackHeadingDeg = trbHeading.Value
        ' Reciprocal of the attack heading, wrapped into 0..359: heading 30 gives -150, then 210;
        ' heading 270 gives 90; heading 0 gives 180.
        intAttackBearingDeg = intAttackHeadingDeg - 180
        If intAttackBearingDeg < 0 Then
            intAttackBearingDeg += 360
        End If
        ProgramFlow(False)
    End Sub

    Public Sub STPTChange()
        ' The IP point is always the waypoint before the target: waypoint 4 gives IP 3. Only
        ' Get_Coords runs here, not ProgramFlow.
        strWaypoint = numWaypoint.Value
        strIPpoint = CDbl(strWaypoint) - 1
        Get_Coords()
    End Sub

    Private Sub ShowPPTnr()
        ' The caption is the state, so the caption text here must match the text set below or the
        ' toggle stops switching.
        If btnPPTnr.Text = "Show PPT Nr" Then
            btnPPTnr.Text = "Hide PPT Nr"
            blnShowPPTnr = True
        Else
            btnPPTnr.Text = "Show PPT Nr"
            blnShowPPTnr = False
        End If
    End Sub

    ''' <summary>
    ''' True keeps the Camp and TE buttons; False disposes them and relabels and resizes the DTC
    ''' button. blnVersion later makes ProgramFlow choose FillLabelsBMS or FillLabelsAF.
    ''' </summary>
    Public Sub SetVersion(ByVal Version As Boolean)
        blnVersion = Version
        If blnVersion Then
            'this is BMS
        Else
            'This AF version. Remove Camp and TE buttons
            btnCamp.Dispose()
            btnTE.Dispose()
            btnSaveDTC.Text = "Copy to DataCard"
            btnSaveDTC.Size = New Size(108, 40)
        End If
    End Sub

    ''' <summary>
    ''' Program flow after settings have been changed
    ''' </summary>
    ''' <param name="Force">Force recalculations?</param>
    Public Sub ProgramFlow(ByVal Force As Boolean)
        ' A hidden control skips the work unless Force is True; Force does not bypass the loaded
        ' check below.
        If Not Force And Not Visible Then
            Exit Sub
        End If

        If Not blnLoadedFlag Then
            Exit Sub
        End If

        ' Degrees to radians: 30 deg gives (2π/360) × 30 = π/6 ≈ 0.5236.
        dblDiveAngleRad = (2 * PI / 360) * intDiveAngleDeg

        'These first subs are the ones using the variables that can be changed by the user.
        'In here we calculate all that is affected by the DiveAngle, ReleaseSpeed, Altimeter, Targetslant, Bomblist 
        'and Delivertype for example.
        Call Profile()

        ' These steps pass data through class-level fields rather than arguments, so the order of
        ' the calls decides which values each step reads.
        Call ApproachHed()
        Call GetTAS()

        Call Bombrange()

        Call BasicValues()

        Call GetTurnRadius()

        Call VRPPUPCalculation()
        Call VRPCalculation()
        Call OA1()
        Call OA2()

        Call TheWheel()
        Call CoordFlow()

        If blnVersion Then
            Call FillLabelsBMS()
        Else
            Call FillLabelsAF()
        End If

        Call SightDepression()

        ' Runs after the labels and sight depression are updated and before Draw.
        Call SaveNavOffsets()

        'Draw and update graphics
        Me.Draw(False)

        ' Forces a full garbage collection after each recalculation, so once per trackbar Scroll
        ' event.
        GC.Collect()
    End Sub

    'Sequential Flow of the subs for HADB. 
    Private Sub CoordFlow()
        ' Fix for when started from the menu
        If Not blnLoadedFlag Then Exit Sub

        ' Despite the dec prefix these are strings taken from the coordinate labels; the Catch
        ' values are zero coordinates in the same text format.
        Dim decTargetN As String = ""
        Dim decTargetE As String = ""
        Dim decTargetNMins As String = ""
        Dim decTargetEMins As String = ""

        Dim decSeadN As String = ""
        Dim decSeadE As String = ""
        Dim decSeadNMins As String = ""
        Dim decSeadEMins As String = ""

        Try
            decTargetN = lblTGT_NS.Text
            decTargetE = lblTGT_EW.Text
            decTargetNMins = lblTGT_N.Text
            decTargetEMins = lblTGT_E.Text
        Catch
            decTargetN = "N"
            decTargetE = "E"
            decTargetNMins = "00,00.000"
            decTargetEMins = "000,00.000"
        End Try
        Try
            decSeadN = lblIP_NS.Text
            decSeadE = lblIP_EW.Text
            decSeadNMins = lblIP_N.Text
            decSeadEMins = lblIP_E.Text
        Catch
            decSeadN = "N"
            decSeadE = "E"
            decSeadNMins = "00,00.000"
            decSeadEMins = "000,00.000"
        End Try
        ' Joins the north and east minute texts with "/"; two empty labels give just "/", which is
        ' then replaced by the zero form.
        strTargetCoords = decTargetNMins & "/" & decTargetEMins
        strIPcoords = decSeadNMins & "/" & decSeadEMins

        If strTargetCoords = "/" Then
            strTargetCoords = "00,00.000/000,00.000"
        End If

        If strIPcoords = "/" Then
            strIPcoords = "00,00.000/000,00.000"
        End If

        'Declare coord as class and call from class

        Dim ClassCoord As New clsCoordinates()
        Dim decTargetPointOFF As String = ""
        Dim decHmdExtrapolated As String = ""

        ' The zero form skips CoordsToFeet and uses a fixed zero offset text instead.
        If strTargetCoords = "00,00.000/000,00.000" Then
            decTargetPointOFF = "0.000000, 0.000000"
        Else
            decTargetPointOFF = ClassCoord.CoordsToFeet(strTargetCoords)
        End If
        If strIPcoords = "00,00.000/000,00.000" Then
            decHmdExtrapolated = "0.000000, 0.000000"
        Else
            decHmdExtrapolated = ClassCoord.CoordsToFeet(strIPcoords)
        End If
        ' The stored strings gain hemisphere letters, for example "N 00,00.000/E 000,00.000", read
        ' directly from the labels and not from the Catch fallbacks.
        strTargetCoords = lblTGT_NS.Text & " " & decTargetNMins & "/" & lblTGT_EW.Text & " " & decTargetEMins
        strIPcoords = lblIP_NS.Text & " " & decSeadNMins & "/" & lblIP_EW.Text & " " & decSeadEMins

    End Sub

    ''' <summary>
    ''' Navigates three panels, with left click moving forward and right click moving back:
    ''' Selections to Profile on left; Profile to DED Data on left or to Selections on right; DED
    ''' Data to Profile on right. Left on DED Data and right on Selections change nothing. Any other
    ''' strSelections value shows the Selections panel.
    ''' </summary>
    Private Sub Selections()
        If strSelections = "Selections" Then
            Select Case blnMouseClick
                Case True
                    ' Profile runs before its panel is shown, and blnDraw is True only while that
                    ' panel is visible, which is when Draw is called.
                    Profile()
                    pnlSelections_Up.Visible = False
                    pnlSelections_Middle.Visible = True
                    pnlSelections_Down.Visible = False
                    pnlSelections.Visible = False
                    pnlProfile.Visible = True
                    pnlDEDData.Visible = False
                    ' Moves keyboard focus to the heading trackbar after a panel switch, so arrow
                    ' keys adjust the heading.
                    trbHeading.Select()
                    blnDraw = True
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
            pnlSelections_Up.Visible = True
            pnlSelections_Middle.Visible = False
            pnlSelections_Down.Visible = False
            pnlSelections.Visible = True
            pnlProfile.Visible = False
            pnlDEDData.Visible = False
            trbHeading.Select()
        End If
    End Sub

    'Different profile choices.
    'Changes between different bombtypes and pulls up the corresponding alternative with labels etc.
    Private Sub Bombtype()
        ' The panel shown is the one whose click switches to the other mode: Down (which sets
        ' True) while blnBomb is False, Up (which sets False) while it is True.
        If blnBomb = False Then
            pnlBomb_Down.Visible = True
            pnlBomb_Up.Visible = False
        ElseIf blnBomb = True Then
            pnlBomb_Up.Visible = True
            pnlBomb_Down.Visible = False
        Else
            pnlBomb_Up.Visible = True
            pnlBomb_Down.Visible = False
            blnBomb = True
        End If
        ' Recalculates for the new delivery mode; during load this returns early because
        ' blnLoadedFlag is still False.
        ProgramFlow(False)
    End Sub
End Class
