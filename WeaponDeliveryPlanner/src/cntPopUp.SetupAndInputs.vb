' Loads pop-up attack settings from Setup.ini into the control's trackbars and switches, then
' recalculates the whole attack profile whenever an input changes. Each trackbar scroll handler
' calls a matching Change method, which scales the trackbar value into a field and a label and
' then calls ProgramFlow. ProgramFlow derives radians and the attack bearing, then runs the
' calculation, label, save and draw steps in a fixed order. During Load, blnLoadedFlag stays False
' until Setup, Profile, Ref and Selections have run, so the many ProgramFlow calls made while the
' controls are being filled return early. One real pass then runs after the flag is set.
Imports System.IO
Imports System.Threading

Partial Public Class cntPopUp
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Supplies C.DTR, the degree-to-radian factor that ProgramFlow applies to the dive angle and
    ''' the attack heading.
    ''' </summary>
    Private C As New clsPhyconst 'Physical constants

    Private ProgramPath As String = My.Application.Info.DirectoryPath 'Saves the program directory

    ''' <summary>
    ''' Declared with bounds (26, 1), so it holds 27 rows of two strings each.
    ''' </summary>
    Private strPopUpPrint(26, 1) As String 'PopUp Print Strings; needed for checking if labels are switched

    ''' <summary>
    ''' In VB an upper bound of 2 gives three elements (indices 0 to 2); this holds for the next
    ''' three arrays too.
    ''' </summary>
    Private strTGTdeg_NE(2) As String 'Saves the Target Nord and East
    Private strIPdeg_NE(2) As String 'Saves the IP Nord and East
    Private decOrig_TGT(2) As Decimal 'Saves the original Target Nord and East
    Private decOrig_IP(2) As Decimal 'Saves the original IP Nord and East

    Private strTGT_STPT_deg As String = "" 'Saves the Target STPT Nord and East
    Private strIP_STPT_deg As String = "" 'Saves the IP STPT Nord and East


    ''' <summary>
    ''' Overwritten by ChangeIngressHeight as trbIngressHeight.Value * 100, so this initial 100 only
    ''' lasts until Setup runs.
    ''' </summary>
    Public intIngressAlt As Integer = 100 'Saves the selected IngressAlt

    Public intDiveAngleDeg As Integer = 30 'Saves the selected DiveAngle

    Public intCAS As Integer = 500 'Saves the selected CAS
    Private intTAS As Integer = 550 'Speed in TAS Kts

    Public intReleaseHeight As Integer = 3000 'Saves the selected ReleaseHeight

    Public intTrackingTime As Integer = 5 'Saves the selected TrackingTime

    ''' <summary>
    ''' Set by ChangeG as trbG.Value / 10, so trackbar value 35 gives 3.5 G.
    ''' </summary>
    Public dblPullingGs As Double = 3.0 'Saves the selected PullG

    Public intAttackHeadingDeg As Integer = 0 'Saves the selected AttackHdg
    Private dblAttackHeadingRad As Double = 0.0 'Degree to Rad
    ''' <summary>
    ''' ProgramFlow sets this as intAttackHeadingDeg - 180, adding 360 when negative: heading 45
    ''' gives -135, then 225; heading 200 gives 20.
    ''' </summary>
    Private intAttackBrgDeg As Integer = 0 'Opposite to AttackHdg
    Private dblAttackBrgRad As Double = 0.0 'Degree to Rad
    Private intApproachHeadingDeg As Integer = 0 'The heading to the Ingress Steerpoint; Opposite to AttackBrg

    Private intGroundSpeed As Integer = 500 'Speed in GndSpeed Kts

    Private intZoomFactor As Integer = 40000 'Saves the ZoomFactor

    Private blnGettingCoords As Boolean = False 'Sets True when GetCoordsNE is executing
    Private arrFile(500) As String
    ''' <summary>
    ''' The selection panels set this True on a left click and False on a right click before they
    ''' call Selections.
    ''' </summary>
    Private blnMouseClick As Boolean = True
    Private dblVIP(2) As Double 'Saves VIP position X,Y
    Private dblVRP(2) As Double 'Saves VRP position X,Y
    Private dblPUP(2) As Double 'Saves PUP position X,Y
    Private dblT1_VIP(1) As Double 'Saves Turn1VIP position X,Y
    Private dblT1_VIPPUP(1) As Double 'Saves Turn1VIPPUP position X,Y
    Private dblT1_VRP(1) As Double 'Saves Turn1VRP position X,Y
    Private dblT1_VRPPUP(1) As Double 'Saves Turn1VRPPUP position X,Y
    Private dblT2_VIP(1) As Double 'Saves Turn2VIP position X,Y
    Private dblT2_VIPPUP(1) As Double 'Saves Turn2VIPPUP position X,Y
    Private dblT2_VRP(1) As Double 'Saves Turn2VRP position X,Y
    Private dblT2_VRPPUP(1) As Double 'Saves Turn2VRPPUP position X,Y
    Public strDTC As String = "None" 'Saves which DTC can be used
    Private blnMouseHold As Boolean

    Private blnGotTGT As Boolean = False
    ''' <summary>
    ''' ProgramFlow runs VIP_Type1 or VIP_Type2 only while this is True.
    ''' </summary>
    Private blnDoVIP As Boolean = False 'Does the Program the VIP?
    ''' <summary>
    ''' Toggled by ShowPPTnr together with the text of btnPPTnr.
    ''' </summary>
    Private blnShowPPTnr As Boolean = False 'Show the Nr of the DT Point

    Public Sub New()
        InitializeComponent()
        ' Together with DoubleBuffer, all painting happens in WM_PAINT into an off-screen buffer,
        ' which avoids flicker while the map redraws after each input change.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub cntPopUp_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Keeps ProgramFlow returning early while Setup moves trackbars and calls the Change
        ' methods.
        blnLoadedFlag = False
        If fclsMain.blnDebug = True Then
            MessageBox.Show("Start PopUp")
        End If

        'Update Bootscreen
        Dim l As Integer = fclsStartPicture.pgbProgress.Value + 10
        ' Caps the bar at Maximum - 10, which leaves room for the += 10 at the end of Load; a
        ' ProgressBar throws if Value exceeds Maximum. Example: with Maximum 100 and Value 95, l
        ' is 105, capped to 90, and the final step brings it to 100.
        If l > fclsStartPicture.pgbProgress.Maximum - 10 Then
            l = fclsStartPicture.pgbProgress.Maximum - 10
        End If
        fclsStartPicture.pgbProgress.Value = l

        'Change CultureInfo (Language)
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
        ' Forces "." as the decimal separator, so CDbl, IsNumeric and Format read and write
        ' settings such as "3.5" the same way on any system locale.
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."

        Setup() 'Change the colors of the text and background to black as default
        Profile() 'Check which profile should be used
        Ref() 'Which attitude reference
        Selections() 'Which selection listbox should be used
        ' The flag is set only after every selector has been applied, so ProgramFlow below is the
        ' first call that computes. It still returns if the control is not visible.
        blnLoadedFlag = True
        ProgramFlow(False)

        trbZoom.Value = 30
        ZoomLevel()

        'Update Bootscreen
        With fclsStartPicture.pgbProgress
            .Value += 10
        End With

        If fclsMain.blnDebug = True Then
            MessageBox.Show("Done PopUp")
        End If
    End Sub

    ''' <summary>
    ''' Each setting is read as a string and validated against its control's range, with a
    ''' per-setting fallback. Its Change method then copies it into the working field. Files store
    ''' altitudes in feet and Gs as decimals; these are scaled into trackbar units (feet / 100, G *
    ''' 10) before checking.
    ''' </summary>
    Private Sub Setup()
        'Loads the setup.ini file and sets the variable's
        Dim File As String = ProgramPath & "\Setup.ini"
        Dim strRef As String, strProfile As String, strBomb As String, strIngressAlt As String, strDiveAngle As String, strCAS As String, strReleaseHeight As String, strTrackingTime As String, strPullingGs As String, strTurn As String, strAttackHdg As String, strVIPtoPUP As String, strOA2atAO As String, strWaypoint As String
        If IO.File.Exists(File) Then
            Dim load As New clsIni
            'Load Setup to variables
            strRef = load.INIRead(File, "PopUp", "Ref")
            strProfile = load.INIRead(File, "PopUp", "Profile")
            strBomb = load.INIRead(File, "PopUp", "Bomb")
            strIngressAlt = load.INIRead(File, "PopUp", "IngressAlt")
            strDiveAngle = load.INIRead(File, "PopUp", "DiveAngle")
            strCAS = load.INIRead(File, "PopUp", "CAS")
            strReleaseHeight = load.INIRead(File, "PopUp", "ReleaseHeight")
            strTrackingTime = load.INIRead(File, "PopUp", "TrackingTime")
            strPullingGs = load.INIRead(File, "PopUp", "PullingGs")
            strTurn = load.INIRead(File, "PopUp", "Turn")
            strAttackHdg = load.INIRead(File, "PopUp", "AttackHdg")
            strVIPtoPUP = load.INIRead(File, "PopUp", "VIPtoPUP")
            strOA2atAO = load.INIRead(File, "PopUp", "OA2atAO")
            strWaypoint = load.INIRead(File, "PopUp", "Waypoint")
        Else
            MsgBox("File does not exists: " + File, MsgBoxStyle.Critical)
            strRef = "False"
            strProfile = "True"
            strBomb = "True"
            strIngressAlt = "100"
            strDiveAngle = "30"
            strCAS = "500"
            strReleaseHeight = "5000"
            strTrackingTime = "5"
            strPullingGs = "3"
            strTurn = "True"
            strAttackHdg = "0"
            strVIPtoPUP = "3"
            strOA2atAO = "0"
            strWaypoint = "5"
        End If

        'TE Camp
        Try
            ' CBool throws on text it cannot read as a Boolean, such as "abc", and the Catch turns
            ' that into False.
            blnRef = CBool(strRef)
        Catch ex As Exception
            blnRef = False
        End Try
        'Profile
        Try
            blnProfile = CBool(strProfile)
        Catch ex As Exception
            blnProfile = False
        End Try
        'Bomb
        Try
            blnBomb = CBool(strBomb)
        Catch ex As Exception
            blnBomb = False
        End Try
        Bombtype()
        'IngressAlt
        If IsNumeric(strIngressAlt) Then
            ' Example: "12000" becomes 120 and is used if it lies within the trackbar range. A
            ' non-numeric or out-of-range value selects the highest ingress setting instead.
            If CDbl(strIngressAlt) / 100 >= trbIngressHeight.Minimum And CDbl(strIngressAlt) / 100 <= trbIngressHeight.Maximum Then
                trbIngressHeight.Value = CDbl(strIngressAlt) / 100
            Else
                trbIngressHeight.Value = trbIngressHeight.Maximum
            End If
        Else
            trbIngressHeight.Value = trbIngressHeight.Maximum
        End If
        ChangeIngressHeight()
        'DiveAngle
        If IsNumeric(strDiveAngle) Then
            If CDbl(strDiveAngle) >= trbDiveAngle.Minimum And CDbl(strDiveAngle) <= trbDiveAngle.Maximum Then
                trbDiveAngle.Value = CInt(strDiveAngle)
            Else
                ' An out-of-range dive angle falls back to 30 degrees, not to a trackbar limit.
                trbDiveAngle.Value = 30
            End If
        Else
            trbDiveAngle.Value = 30
        End If
        ChangeDiveAngle()
        ' Runs after the dive angle is set and before the release height is checked against
        ' trbReleaseHeight's Minimum and Maximum below.
        TrackBarReleaseHeight()
        'CAS
        If IsNumeric(strCAS) Then
            If CDbl(strCAS) >= trbSpeed.Minimum And CDbl(strCAS) <= trbSpeed.Maximum Then
                trbSpeed.Value = CInt(strCAS)
            Else
                ' CAS falls back to 450 here, although the missing-file default string is "500".
                trbSpeed.Value = 450
            End If
        Else
            trbSpeed.Value = 450
        End If
        ChangeSpeed()
        'ReleaseHeight
        If IsNumeric(strReleaseHeight) Then
            If CDbl(strReleaseHeight) / 100 >= trbReleaseHeight.Minimum And CDbl(strReleaseHeight) / 100 <= trbReleaseHeight.Maximum Then
                trbReleaseHeight.Value = CDbl(strReleaseHeight) / 100
            Else
                ' Unlike the ingress altitude, an invalid release height falls back to the
                ' trackbar's lowest value.
                trbReleaseHeight.Value = trbReleaseHeight.Minimum
            End If
        Else
            trbReleaseHeight.Value = trbReleaseHeight.Minimum
        End If
        ChangeReleaseHeight()
        'TrackingTime
        If IsNumeric(strTrackingTime) Then
            If CDbl(strTrackingTime) >= trbTrackingTime.Minimum And CDbl(strTrackingTime) <= trbTrackingTime.Maximum Then
                trbTrackingTime.Value = CInt(strTrackingTime)
            Else
                trbTrackingTime.Value = 5
            End If
        Else
            trbTrackingTime.Value = 5
        End If
        ChangeTrackingTime()
        'PullingGs
        If IsNumeric(strPullingGs) Then
            ' Example: "3.5" is checked as 35. The fallback 30 means 3.0 G.
            If CDbl(strPullingGs) * 10 >= trbG.Minimum And CDbl(strPullingGs) * 10 <= trbG.Maximum Then
                trbG.Value = CDbl(strPullingGs) * 10
            Else
                trbG.Value = 30
            End If
        Else
            trbG.Value = 30
        End If
        ChangeG()
        'Turn
        If IsNumeric(strTurn) Then
            ' A numeric Turn value is assigned without a range check. Text such as the fallback
            ' "True" is not numeric, so it takes the else branch: value 1, a right turn.
            trbTurn.Value = CInt(strTurn)
        Else
            trbTurn.Value = 1
            blnTurn = True
        End If
        ChangeTurn()
        'AttackHdg
        If IsNumeric(strAttackHdg) Then
            If CDbl(strAttackHdg) >= trbHeading.Minimum And CDbl(strAttackHdg) <= trbHeading.Maximum Then
                trbHeading.Value = CInt(strAttackHdg)
            Else
                ' An invalid attack heading falls back to 1 rather than 0.
                trbHeading.Value = 1
            End If
        Else
            trbHeading.Value = 1
        End If
        ChangeHeading()
        'VIPtoPUP
        If IsNumeric(strVIPtoPUP) Then
            If CDbl(strVIPtoPUP) >= trbVrpToPup.Minimum And CDbl(strVIPtoPUP) <= trbVrpToPup.Maximum Then
                trbVrpToPup.Value = CInt(strVIPtoPUP)
            Else
                trbVrpToPup.Value = 3
            End If
        Else
            trbVrpToPup.Value = 3
        End If
        ChangeVrpToPup()
        'OA2atAO
        Try
            ' The integer maps to CheckState: 0 is Unchecked, 1 Checked, 2 Indeterminate. A failed
            ' conversion or an invalid enum value is caught and gives Unchecked. Setting it raises
            ' CheckedChanged, which calls ProgramFlow.
            chbOA2.CheckState = CInt(strOA2atAO)
        Catch ex As Exception
            chbOA2.CheckState = CheckState.Unchecked
        End Try
        'Waypoint Nr
        Try
            ' Only values strictly between 0 and 24 are taken. Anything else, or text that CDbl
            ' cannot parse, gives steerpoint 3. The assignment raises ValueChanged and so
            ' STPTChange.
            If CDbl(strWaypoint) > 0 And CDbl(strWaypoint) < 24 Then
                numWaypoint.Value = CDec(strWaypoint)
            Else
                numWaypoint.Value = 3
            End If
        Catch ex As Exception
            numWaypoint.Value = 3
        End Try
    End Sub

    ''' <summary>
    ''' Both buttons set blnCampTE first, because CampTE acts on that flag.
    ''' </summary>
    Private Sub btnCamp_Click(sender As Object, e As EventArgs) Handles btnCamp.Click
        blnCampTE = True
        CampTE()
    End Sub
    Private Sub btnTE_Click(sender As Object, e As EventArgs) Handles btnTE.Click
        blnCampTE = False
        CampTE()
    End Sub

    ''' <summary>
    ''' The DTC control's profile is switched to "PopUp" before saving. Whether a mission DTC is
    ''' already loaded decides between the two-step save and the single SaveCallsign_DTC(True) call.
    ''' </summary>
    Private Sub btnSaveDTC_Click(sender As Object, e As EventArgs) Handles btnSaveDTC.Click
        fclsMain.cntDTC.strProfile = "PopUp"
        fclsMain.cntDTC.Profiles()
        If fclsMain.cntDTC.blnMissionDtcLoaded = True Then
            fclsMain.SaveCallsign_DTC(False)
            fclsMain.SaveTE_DTC("Both")
        Else
            fclsMain.SaveCallsign_DTC(True)
        End If
    End Sub

    ''' <summary>
    ''' Writes the current picSatView image as a JPEG through cntDataCard.SaveImage. Cancelling the
    ''' dialog saves nothing, and the dialog is disposed on both paths.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSaveMap.Click
        Dim SaveMap As New SaveFileDialog
        With SaveMap
            .Title = "Save PopUp map"
            .DefaultExt = ".jpg"
            .Filter = "JPEG|*.jpg"
            .FileName = "PopUp"
            .InitialDirectory = ProgramPath & "\SavedMaps"
        End With
        If SaveMap.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim LoadFile2 As Bitmap 'Definiert die Variabel
            Dim path2 As String = SaveMap.FileName
            LoadFile2 = picSatView.Image
            fclsMain.cntDataCard.SaveImage(LoadFile2, path2, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
        SaveMap.Dispose()
    End Sub

    ''' <summary>
    ''' Only the map is redrawn here; no recalculation is needed, because the toggle affects only
    ''' the drawing.
    ''' </summary>
    Private Sub btnPPTnr_Click(sender As Object, e As EventArgs) Handles btnPPTnr.Click
        ShowPPTnr()
        Draw(False)
    End Sub

    ''' <summary>
    ''' Every scroll handler below just forwards to its Change method, so the same code runs for
    ''' user input and for Setup.
    ''' </summary>
    Private Sub trbIngressHeight_Scroll(sender As Object, e As EventArgs) Handles trbIngressHeight.Scroll
        ChangeIngressHeight()
    End Sub

    Private Sub trbDiveAngle_Scroll(sender As Object, e As EventArgs) Handles trbDiveAngle.Scroll
        ChangeDiveAngle()
    End Sub

    Private Sub trbSpeed_Scroll(sender As Object, e As EventArgs) Handles trbSpeed.Scroll
        ChangeSpeed()
    End Sub

    Private Sub trbReleaseHeight_Scroll(sender As Object, e As EventArgs) Handles trbReleaseHeight.Scroll
        ChangeReleaseHeight()
    End Sub

    Private Sub trbTrackingTime_Scroll(sender As Object, e As EventArgs) Handles trbTrackingTime.Scroll
        ChangeTrackingTime()
    End Sub

    Private Sub trbG_Scroll(sender As Object, e As EventArgs) Handles trbG.Scroll
        ChangeG()
    End Sub

    Private Sub trbTurn_Scroll(sender As Object, e As EventArgs) Handles trbTurn.Scroll
        ChangeTurn()
    End Sub

    Private Sub tbrHeading_Scroll(sender As Object, e As EventArgs) Handles trbHeading.Scroll
        ChangeHeading()
    End Sub

    Private Sub trbVrpToPup_Scroll(sender As Object, e As EventArgs) Handles trbVrpToPup.Scroll
        ChangeVrpToPup()
    End Sub

    ''' <summary>
    ''' The three selection panels differ only in the strSelections name they set. Buttons other
    ''' than left and right leave blnMouseClick as it was.
    ''' </summary>
    Private Sub pnlSelections_Up_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Up.MouseClick
        strSelections = "Selections"

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False 'don’t select anything
            Case Else
        End Select

        Selections()
    End Sub

    Private Sub pnlSelections_Middle_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Middle.MouseClick
        strSelections = "Profile"

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False 'don’t select anything
            Case Else
        End Select

        Selections()
    End Sub

    Private Sub pnlSelections_Down_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles pnlSelections_Down.MouseClick
        strSelections = "DED Data"

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                blnMouseClick = True
            Case Windows.Forms.MouseButtons.Right
                blnMouseClick = False 'don’t select anything
            Case Else
        End Select

        Selections()
    End Sub

    ''' <summary>
    ''' Up panels set False and Down panels set True. The DED panels duplicate the main ones, so
    ''' both sets of panels drive the same blnRef flag.
    ''' </summary>
    Private Sub pnlRefUp_Click(sender As Object, e As EventArgs) Handles pnlRefUp.Click
        blnRef = False
        Ref()
    End Sub

    Private Sub pnlRefDown_Click(sender As Object, e As EventArgs) Handles pnlRefDown.Click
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

    ''' <summary>
    ''' Both profile panel pairs write the same blnProfile flag, which picks the VRP and VIP
    ''' variants in ProgramFlow.
    ''' </summary>
    Private Sub pnlProfile_Up_Click(sender As Object, e As EventArgs) Handles pnlProfile_Up.Click
        blnProfile = False
        Profile()
    End Sub

    Private Sub pnlProfile_Down_Click(sender As Object, e As EventArgs) Handles pnlProfile_Down.Click
        blnProfile = True
        Profile()
    End Sub

    Private Sub pnlProfile2_Up_Click(sender As Object, e As EventArgs) Handles pnlProfile2_Up.Click
        blnProfile = False
        Profile()
    End Sub

    Private Sub pnlProfile2_Down_Click(sender As Object, e As EventArgs) Handles pnlProfile2_Down.Click
        blnProfile = True
        Profile()
    End Sub

    Private Sub pnlBomb_Up_Click(sender As Object, e As EventArgs) Handles pnlBomb_Up.Click
        blnBomb = False
        Bombtype()
    End Sub

    Private Sub pnlBomb_Down_Click(sender As Object, e As EventArgs) Handles pnlBomb_Down.Click
        blnBomb = True
        Bombtype()
    End Sub

    Private Sub numWaypoint_ValueChanged(sender As Object, e As EventArgs) Handles numWaypoint.ValueChanged
        STPTChange()
    End Sub

    ''' <summary>
    ''' The OA2 choice affects the calculation, so a change reruns the full ProgramFlow.
    ''' </summary>
    Private Sub chbOA2_CheckedChanged(sender As Object, e As EventArgs) Handles chbOA2.CheckedChanged
        ProgramFlow(False)
    End Sub


    ''' <summary>
    ''' The trackbar counts hundreds of feet, so value 150 becomes 15000.
    ''' </summary>
    Public Sub ChangeIngressHeight()
        lblIngressHeightVal.Text = trbIngressHeight.Value * 100
        intIngressAlt = trbIngressHeight.Value * 100
        ProgramFlow(False)
    End Sub

    Public Sub ChangeDiveAngle()
        lblDiveAngleVal.Text = trbDiveAngle.Value
        intDiveAngleDeg = trbDiveAngle.Value
        ' The release height trackbar is updated before recalculating, so the dive angle change is
        ' reflected there first.
        TrackBarReleaseHeight()
        ProgramFlow(False)
    End Sub

    Public Sub ChangeSpeed()
        ' A value ending in 0 or 5 is kept; any other is raised by one. Example: 454 becomes 455,
        ' while 452 becomes 453.
        Select Case trbSpeed.Value Mod 10
            Case 0
            Case 5
            Case Else
                trbSpeed.Value += 1
        End Select
        intCAS = trbSpeed.Value
        lblCasVal.Text = trbSpeed.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeReleaseHeight()
        lblReleaseHeightVal.Text = trbReleaseHeight.Value * 100
        intReleaseHeight = trbReleaseHeight.Value * 100
        ' Runs before ProgramFlow, so the tracking time control is updated from the new release
        ' height first.
        TrackingTimeBox()
        ProgramFlow(False)
    End Sub

    Public Sub ChangeTrackingTime()
        lblTrackingTimeVal.Text = trbTrackingTime.Value
        intTrackingTime = trbTrackingTime.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeG()
        ' With the "#.0" pattern, 35 shows "3.5". A value below 1 G, such as 5, shows ".5",
        ' because # suppresses the leading zero.
        lblGVal.Text = Format(trbG.Value / 10, "#.0")
        dblPullingGs = trbG.Value / 10
        ProgramFlow(False)
    End Sub

    Public Sub ChangeTurn()
        ' Only trackbar value 1 means Right; every other value means Left.
        If trbTurn.Value = 1 Then
            lblTurnVal.Text = "Right"
            blnTurn = True
        Else
            lblTurnVal.Text = "Left"
            blnTurn = False
        End If
        ProgramFlow(False)
    End Sub

    Public Sub ChangeHeading()
        lblAttackHdgVal.Text = trbHeading.Value
        intAttackHeadingDeg = trbHeading.Value
        ProgramFlow(False)
    End Sub

    Public Sub ChangeVrpToPup()
        lblVrpToPupVal.Text = trbVrpToPup.Value
        intVIPtoPUPswitch = trbVrpToPup.Value
        lblVrpToPupVal.Visible = True
        lblVIPtoPUPnm.Visible = True
        ProgramFlow(False)
    End Sub

    ''' <summary>
    ''' With False, the Camp and TE buttons are disposed and the save button is relabelled and
    ''' resized. blnVersion also picks FillLabelsBMS or FillLabelsAF in every ProgramFlow pass.
    ''' </summary>
    Public Sub SetVersion(ByVal Version As Boolean)
        blnVersion = Version
        If blnVersion = False Then
            btnCamp.Dispose()
            btnTE.Dispose()
            btnSaveDTC.Text = "Copy to DataCard"
            btnSaveDTC.Size = New System.Drawing.Size(108, 40)
        End If
    End Sub

    Private Sub ShowPPTnr()
        ' The button's own text serves as the toggle state, so changing that text elsewhere would
        ' break the switch.
        If btnPPTnr.Text = "Show PPT Nr" Then
            btnPPTnr.Text = "Hide PPT Nr"
            blnShowPPTnr = True
        Else
            btnPPTnr.Text = "Show PPT Nr"
            blnShowPPTnr = False
        End If
    End Sub

    ''' <summary>
    ''' Force bypasses only the visibility check; nothing runs before Load has set blnLoadedFlag.
    ''' Each call recomputes everything from the current fields, from the radian values to the
    ''' labels, the saved nav offsets, the DTC data and the map.
    ''' </summary>
    Public Sub ProgramFlow(ByVal Force As Boolean)
        If (Force = False And Me.Visible = False) Then Return
        If blnLoadedFlag = False Then Return
        dblDiveAngleRad = intDiveAngleDeg * C.DTR
        dblAttackHeadingRad = intAttackHeadingDeg * C.DTR
        ' Example: heading 90 gives -90, wrapped to a bearing of 270; heading 180 gives 0.
        intAttackBrgDeg = intAttackHeadingDeg - 180
        If intAttackBrgDeg < 0 Then intAttackBrgDeg = intAttackBrgDeg + 360
        dblAttackBrgRad = intAttackBrgDeg * C.DTR

        ' These steps always run in this order. Only the VRP and VIP variants depend on
        ' blnProfile, and the VIP step is skipped unless blnDoVIP is True.
        ProfileSwitch() 'Is this Profile 1 or 2
        GetTAS() 'Calcs Groundspeed Values
        Bombrange() 'Calculates the Bombrange
        BasicValues() 'Gets needed Basic Values
        SightDepression() 'Calculates SightDepression
        Extrapoint() 'Calculates the ExtraPoint
        OA_Points()
        If blnProfile = True Then
            VRP_Type1()
        ElseIf blnProfile = False Then
            VRP_Type2()
        End If
        FixedPoints() 'Calculate Fixed points
        If blnDoVIP = True Then
            If blnProfile = True Then
                VIP_Type1()
            ElseIf blnProfile = False Then
                VIP_Type2()
            End If
        End If
        If blnVersion = True Then
            FillLabelsBMS() 'Put the Values in the right Lables
        Else
            FillLabelsAF()
        End If
        SaveNavOffsets() 'Saves Nav Pt
        DTC()
        Draw(False) 'Draws the Profile and lines on Map
        ' Forces a full garbage collection after every pass, which happens on every trackbar
        ' scroll.
        GC.Collect()
    End Sub

End Class
