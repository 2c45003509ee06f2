Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " Public Storage "
    ''' <summary>
    ''' True while a callsign file is being opened or saved, False for a mission file. Set by the
    ''' file buttons only.
    ''' </summary>
    Public blnLoadCampOrTE As Boolean
    ''' <summary>
    ''' Attack values of the pop-up planner (cntPopUp), shown on the data card.
    ''' </summary>
    Public strAttHed, strDA, strIngrHgt, strIngrSpd, strPullingG, strRelHgt, strRelSpd, strTurn As String
#End Region

#Region " Callsign / Mission view "
    ''' <summary>
    ''' Switches every coordinate tab to the callsign set (blnCamp_TE True) or the mission set
    ''' (False): a disabled Callsign button stands for the callsign view. The coordinates of the
    ''' shown set are then recalculated and all labels repainted, and the cockpit tabs are refilled.
    ''' </summary>
    Public Sub Camp_TE()
        Dim strView As String

        If blnCamp_TE Then
            strView = "Campaign coordinates"
        Else
            strView = "Mission coordinates"
        End If

        SetViewButtons(btnCampaign, btnTE, lblCamp_TE, strView)
        SetViewButtons(btnTgtCampaign, btnTgtTE, lblTGTCamp_TE, strView)
        SetViewButtons(btnLineCampaign, btnLineTE, lblLineCamp_Te, strView)
        SetViewButtons(btnPPTCampaign, btnPptTE, lblPptCamp_TE, strView)
        SetViewButtons(btnOpenCampaign, btnOpenTE, lblOpenCamp_TE, strView)
        SetViewButtons(btnHpnCampaign, btnHpnTE, lblHpnCamp_TE, strView)

        ' GetCallsignCoords and GetMissionCoords end with FillLabelsSTPT, FillLabelsPPT,
        ' FillLabelsLines, FillLines, FillTargets, FillLabelsOpen and FillLabelsHpn. A callsign set
        ' that was never loaded has no tables to show; the mission tables are edited (and seeded from
        ' the flight) before a mission file is saved, so they are shown whether one was loaded or not.
        If blnCamp_TE Then
            If blnCallsignDtcLoaded Then GetCallsignCoords()
        Else
            GetMissionCoords()
        End If

        ' The cockpit tabs hold callsign data only, and exist only with the DTC version (SetVersion).
        If blnCallsignDtcLoaded And blnVersion Then
            FillEWS()
            FillMFD()
            FillRadiodata()
            FillSystemdata()
        End If

        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' One tab's pair of view buttons and its view label. Tabs that SetVersion removed are skipped.
    ''' </summary>
    Private Sub SetViewButtons(ByVal btnCamp As Button, ByVal btnMission As Button, ByVal lblView As Label, ByVal strView As String)
        If Not btnCamp.IsDisposed Then btnCamp.Enabled = Not blnCamp_TE
        If Not btnMission.IsDisposed Then btnMission.Enabled = blnCamp_TE
        If Not lblView.IsDisposed Then lblView.Text = strView
    End Sub

    ''' <summary>
    ''' Shows the green (saved) or the red (unsaved) panel of every tab for the callsign and the
    ''' mission set, from blnCallsignSaved and blnMissionSaved. A set that is not loaded shows
    ''' neither. The data card shows the same state.
    ''' </summary>
    Public Sub Check_Saved_Status()
        'Callsign
        SetSavedPanels(pnlStptCallsignGreen, pnlStptCallsignRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlTgtCallsignGreen, pnlTgtCallsignRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlLineCallsignGreen, pnlLineCallsignRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlPptCallsignGreen, pnlPptCallsignRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlOpenCallsignGreen, pnlOpenCallsignRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlHpnCallsignGreen, pnlHpnCallsignRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlEwsGreen, pnlEwsRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlMfdGreen, pnlMfdRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlRadGreen, pnlRadRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlOffsetGreen, pnlOffsetRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlSystemGreen, pnlSystemRed, blnCallsignSaved, blnCallsignDtcLoaded)
        SetSavedPanels(pnlWeaponGreen, pnlWeaponRed, blnCallsignSaved, blnCallsignDtcLoaded)
        'Mission
        SetSavedPanels(pnlStptMissionGreen, pnlStptMissionRed, blnMissionSaved, blnMissionDtcLoaded)
        SetSavedPanels(pnlTgtMissionGreen, pnlTgtMissionRed, blnMissionSaved, blnMissionDtcLoaded)
        SetSavedPanels(pnlLineMissionGreen, pnlLineMissionRed, blnMissionSaved, blnMissionDtcLoaded)
        SetSavedPanels(pnlPptMissionGreen, pnlPptMissionRed, blnMissionSaved, blnMissionDtcLoaded)
        SetSavedPanels(pnlOpenMissionGreen, pnlOpenMissionRed, blnMissionSaved, blnMissionDtcLoaded)
        SetSavedPanels(pnlHpnMissionGreen, pnlHpnMissionRed, blnMissionSaved, blnMissionDtcLoaded)

        ' Handlers call this while InitializeComponent sets the combos, before fclsMain exists;
        ' the card follows once the start has finished (blnLoaded).
        If blnLoaded Then
            fclsMain.cntDataCard.CheckCallsignSaved(blnCallsignSaved, blnCallsignDtcLoaded)
            fclsMain.cntDataCard.CheckMissionSaved(blnMissionSaved, blnMissionDtcLoaded)
        End If
    End Sub

    ''' <summary>
    ''' Same rule as cntDataCard.CheckCallsignSaved for one pair of panels. Panels that SetVersion
    ''' removed are skipped.
    ''' </summary>
    Private Sub SetSavedPanels(ByVal pnlGreen As Panel, ByVal pnlRed As Panel, ByVal blnSaved As Boolean, ByVal OnOff As Boolean)
        If pnlGreen.IsDisposed Or pnlRed.IsDisposed Then Exit Sub
        If OnOff = False Then
            pnlGreen.Visible = False
            pnlRed.Visible = False
        Else
            pnlGreen.Visible = blnSaved
            pnlRed.Visible = Not blnSaved
        End If
    End Sub

    ''' <summary>
    ''' Greys the groups whose "Include in DTC" box is clear: their settings are not written to the
    ''' callsign file (clsSaveDTC deletes those sections).
    ''' </summary>
    Private Sub CheckLabelColor()
        SetGroupColor(grpCMDS, chbCmdsIncl)
        SetGroupColor(grpHUD, chbHudIncl)
        SetGroupColor(grpViews, chbViewsIncl)
        SetGroupColor(grpMiscPanel, chbMasterArmIncl)
        SetGroupColor(grpSnsrPwr, chbSnsrPowerIncl)
        SetGroupColor(grpDed, chbIntLghtIncl)
    End Sub

    Private Sub SetGroupColor(ByVal grp As GroupBox, ByVal chb As CheckBox)
        If grp.IsDisposed Or chb.IsDisposed Then Exit Sub
        If chb.CheckState = CheckState.Checked Then
            grp.ForeColor = SystemColors.ControlText
        Else
            grp.ForeColor = Color.Gray
        End If
        ' The box itself keeps its colour so it stays readable.
        chb.ForeColor = SystemColors.ControlText
    End Sub

    ''' <summary>
    ''' Every masked box under parent draws its text in WindowText.
    ''' </summary>
    Private Sub SetMaskedForeColor(ByVal parent As Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is MaskedTextBox Then c.ForeColor = SystemColors.WindowText
            SetMaskedForeColor(c)
        Next
    End Sub

    ''' <summary>
    ''' Passes the DTC data to the data card: EWS programs, attack type and weapon profile, as
    ''' the end of cntDataCard.FillDataCard does.
    ''' </summary>
    Private Sub DoDataCard()
        fclsMain.cntDataCard.FillEws()
        fclsMain.cntDataCard.FillAttackType()
        fclsMain.cntDataCard.FillWeaponProfile()
    End Sub
#End Region

End Class
