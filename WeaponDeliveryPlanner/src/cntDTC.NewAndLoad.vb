' Sets up the DTC user control: the constructor turns on buffered painting, and the Load handler
' prepares the controls and picks the starting mode. Load moves the splash progress bar forward,
' pins number formatting to en-US with "." as the decimal separator, fills and defaults the combo
' boxes, then calls Camp_TE with blnCamp_TE chosen from blnMissionDtcLoaded. SetVersion cuts the
' layout down by disposing tabs, groups and controls, based on its Version flag,
' fclsMain.FalconVersion and the build number. The public flags and paths below are state shared
' with code outside this file.
Imports DorveTo
Imports Database

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Designer-declared labels, in numbered sets: the name labels run 1 to 4, and each other set
    ''' runs 1 to 9. WithEvents lets handlers attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents lblOpenElvName_4 As System.Windows.Forms.Label
    Friend WithEvents lblOpenElvName_3 As System.Windows.Forms.Label
    Friend WithEvents lblOpenElvName_2 As System.Windows.Forms.Label
    Friend WithEvents lblOpenElvName_1 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_9 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_8 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_7 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_6 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_5 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_4 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_3 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_2 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_E_1 As System.Windows.Forms.Label
    Friend WithEvents lblOe_9 As System.Windows.Forms.Label
    Friend WithEvents lblOe_8 As System.Windows.Forms.Label
    Friend WithEvents lblOe_7 As System.Windows.Forms.Label
    Friend WithEvents lblOe_6 As System.Windows.Forms.Label
    Friend WithEvents lblOe_5 As System.Windows.Forms.Label
    Friend WithEvents lblOe_4 As System.Windows.Forms.Label
    Friend WithEvents lblOe_3 As System.Windows.Forms.Label
    Friend WithEvents lblOe_2 As System.Windows.Forms.Label
    Friend WithEvents lblOe_1 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_9 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_8 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_7 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_6 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_5 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_4 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_3 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_2 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_N_1 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_9 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_8 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_7 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_6 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_5 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_4 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_3 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_2 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_Elv_1 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_9 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_8 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_7 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_6 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_5 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_4 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_3 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_2 As System.Windows.Forms.Label
    Friend WithEvents lblOpen_1 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_1 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_9 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_8 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_7 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_6 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_5 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_4 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_3 As System.Windows.Forms.Label
    Friend WithEvents lblOpenTarget_2 As System.Windows.Forms.Label

#Region "Public Variable Definitions"

    Public L As New CampLib
    Public P As New clsPhyconst
    Public objC As New clsCoordinates
    ''' <summary>
    ''' The folder the running executable was started from, read once when the control is
    ''' constructed.
    ''' </summary>
    Public ProgramPath As String = My.Application.Info.DirectoryPath
    Public blnLoaded As Boolean = False
    Public strFalconExe As String = ""
    Public blnCallsignDtcLoaded As Boolean = False
    Public blnMissionDtcLoaded As Boolean = False
    Public blnAskForPPT As Boolean = False
    ''' <summary>
    ''' CStr(True) gives the string "True", so the side starts as that text rather than as a
    ''' Boolean.
    ''' </summary>
    Public strSide As String = CStr(True)
    Public strProfile As String = "None"
    Public strTGTHUD As String = ""

#End Region

#Region " Component Initialization Code "

    ''' <summary>
    ''' Setting AllPaintingInWmPaint together with DoubleBuffer makes WinForms draw the control
    ''' off-screen inside WM_PAINT and then copy it, which cuts flicker on this control's many
    ''' fields.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.DoubleBuffer, True)

    End Sub

#End Region

#Region "Form Controls"

    Private blnReset As Boolean = False

    Private Sub cntDTC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In debug mode these message boxes block Load until they are dismissed.
        If fclsMain.blnDebug Then MessageBox.Show("Start DTC")

        With fclsStartPicture.pgbProgress
            ' Moves the bar 10 but caps it at Maximum minus 10, so the closing +10 at the end of
            ' Load still fits. For example, with Maximum 100 and Value 85, the sum 95 is capped to
            ' 90, and the end of Load brings it to 100.
            Dim intValue As Integer = (.Value) + 10
            If intValue > (.Maximum - 10) Then intValue = .Maximum - 10
            .Value = intValue
        End With

        ' Pins the thread to en-US so numbers parse and print the same on every machine. The
        ' separator is set again because CultureInfo built from a name can carry the user's own
        ' overrides when that name matches their locale.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."

        ' A MaskedTextBox takes its decimal and group placeholders from its Culture, so each
        ' numeric box is pinned the same way as the thread.
        mxtBI_C1.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_C1.Culture = New Globalization.CultureInfo("en-US")
        mxtBI_F1.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_F1.Culture = New Globalization.CultureInfo("en-US")

        mxtBI_C2.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_C2.Culture = New Globalization.CultureInfo("en-US")
        mxtBI_F2.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_F2.Culture = New Globalization.CultureInfo("en-US")

        mxtBI_C3.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_C3.Culture = New Globalization.CultureInfo("en-US")
        mxtBI_F3.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_F3.Culture = New Globalization.CultureInfo("en-US")

        mxtBI_C4.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_C4.Culture = New Globalization.CultureInfo("en-US")
        mxtBI_F4.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_F4.Culture = New Globalization.CultureInfo("en-US")

        mxtBI_C5.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_C5.Culture = New Globalization.CultureInfo("en-US")
        mxtBI_F5.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_F5.Culture = New Globalization.CultureInfo("en-US")

        mxtBI_C6.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_C6.Culture = New Globalization.CultureInfo("en-US")
        mxtBI_F6.Culture = New Globalization.CultureInfo("en-US")
        mxtSI_F6.Culture = New Globalization.CultureInfo("en-US")

        ' Mono's MaskedTextBox drops its text when Culture changes, and ArrayComms (run by the
        ' cboTACAN default below) reads this box as a number, so its text is put back.
        Dim strIlsFreq As String = mxtILS_FREQ.Text
        mxtILS_FREQ.Culture = New Globalization.CultureInfo("en-US")
        mxtILS_FREQ.Text = strIlsFreq
        ' Windows draws masked boxes in WindowText; Mono gives them their group's White ForeColor,
        ' white on the white box, so they get WindowText as on Windows.
        SetMaskedForeColor(Me)


        mxtP1_C1_AD1.Culture = New Globalization.CultureInfo("en-US")
        mxtP1_C1_AD2.Culture = New Globalization.CultureInfo("en-US")
        mxtP1_C2_AD.Culture = New Globalization.CultureInfo("en-US")

        mxtP2_C1_AD1.Culture = New Globalization.CultureInfo("en-US")
        mxtP2_C1_AD2.Culture = New Globalization.CultureInfo("en-US")
        mxtP2_C2_AD.Culture = New Globalization.CultureInfo("en-US")


        ' All eight copy buttons start disabled on every load.
        btnCopyStptMtoC.Enabled = False
        btnCopyStptCtoM.Enabled = False
        btnCopyTgtMtoC.Enabled = False
        btnCopyTgtCtoM.Enabled = False
        btnCopyLineMtoC.Enabled = False
        btnCopyLineCtoM.Enabled = False
        btnCopyPptMtoC.Enabled = False
        btnCopyPptCtoM.Enabled = False

        ' The MFD lists are filled before the defaults below pick their indexes, because setting
        ' SelectedIndex past the item count throws ArgumentOutOfRangeException.
        FillMfdBoxes()

        cboMode.SelectedIndex = 0
        cboProgram.SelectedIndex = 0
        ' Index 14 is a position in that combo's item list, so changing the item order changes
        ' this default.
        cboCOMM_1.SelectedIndex = 14
        cboCOMM_2.SelectedIndex = 14

        ' This default runs only after mxtILS_FREQ's text has been put back above.
        cboTACAN.SelectedIndex = 0
        cboTACANFunc.SelectedIndex = 0

        ' Runs before cboColor gets index 0, which needs the list to have at least one item by
        ' then.
        FillHudColor()

        cboColor.SelectedIndex = 0
        cboSymWheelPos.SelectedIndex = 0
        cboScales.SelectedIndex = 1
        cboFPM.SelectedIndex = 1
        cboDED.SelectedIndex = 2
        cboVelocity.SelectedIndex = 0
        cboAlt.SelectedIndex = 2
        cboMasterMode.SelectedIndex = 0
        cboWideView.SelectedIndex = 0
        cboStartView.SelectedIndex = 1
        cboMasterArm.SelectedIndex = 1
        cboAIM9_Spot_Scan.SelectedIndex = 0
        cboAIM9_TD_BP.SelectedIndex = 0
        cboAIM120.SelectedIndex = 0

        cboPower.SelectedIndex = 0
        cboPowerDir.SelectedIndex = 0
        cboPowerWpt.SelectedIndex = 0

        cboP1_SubMode.SelectedIndex = 0
        cboP1_Fuze.SelectedIndex = 0
        cboP1_SGL_PAIR.SelectedIndex = 0
        cboP2_SubMode.SelectedIndex = 0
        cboP2_Fuze.SelectedIndex = 0
        cboP2_SGL_PAIR.SelectedIndex = 0

        Setup()

        ' The outcome depends only on blnMissionDtcLoaded: a loaded mission DTC gives blnCamp_TE
        ' False, and anything else gives True, whatever blnCallsignDtcLoaded holds.
        If blnCallsignDtcLoaded Then
            If blnMissionDtcLoaded Then
                blnCamp_TE = False
                Camp_TE()
            Else
                blnCamp_TE = True
                Camp_TE()
            End If
        Else
            If blnMissionDtcLoaded Then
                blnCamp_TE = False
                Camp_TE()
            Else
                blnCamp_TE = True
                Camp_TE()
            End If
        End If
        ' These label checks run after Camp_TE has been called with the chosen mode.
        CheckLabelColor()
        CheckAptLabel()

        With fclsStartPicture.pgbProgress
            ' This step has no cap; it relies on the headroom left by the first step.
            .Value = (.Value + 10)
        End With

        If fclsMain.blnDebug Then MessageBox.Show("Done DTC")

    End Sub

    Private Sub Setup()


    End Sub

    Public Sub SetVersion(ByVal Version As Boolean, ByVal Build As Integer)
        ' The flag is stored before any controls are disposed.
        blnVersion = Version
        If blnVersion Then
            ' This is an exact, case-sensitive match on "BMS".
            If fclsMain.FalconVersion = "BMS" Then
                ' Build 0 is left alone, and so is any build of 14300 or above. Any other build
                ' below 14300 loses the Open and Harpoon tabs; for example, 14250 loses them,
                ' while 0 and 14300 keep them.
                If (Build < 14300) And Build <> 0 Then
                    tabOpen.Dispose()
                    tabHarpoon.Dispose()
                End If
            Else
                ' For a non-BMS version, the weapons tab, the ILS and TACAN function inputs, the
                ' runway buttons, the wing-span group and the ALOW and bingo fields are disposed.
                ' Disposing a control removes it from its parent's Controls collection.
                tabWeapons.Dispose()
                ' The radio-nav and ICP groups shrink, and the database, misc and laser groups
                ' move into the space the removed inputs leave.
                grpRadioNav.Size = New System.Drawing.Size(255, 58)
                lblTACANFunc.Dispose()
                cboTACANFunc.Dispose()
                lblILS_FREQ.Dispose()
                mxtILS_FREQ.Dispose()
                lblILS_CRS.Dispose()
                mxtILS_CRS.Dispose()
                grpDatabase.Location = New Point(690, 118)
                btnRWY_1.Dispose()
                btnRWY_2.Dispose()
                btnRWY_3.Dispose()
                btnRWY_4.Dispose()
                grpWingSpans.Dispose()
                grpICP.Size = New System.Drawing.Size(280, 80)
                grpMiscPanel.Location = New Point(387, 159)
                grpLaser.Location = New Point(387, 270)
                lblALOW_AGL.Dispose()
                lblALOW_MSL.Dispose()
                lblALOW_TFadv.Dispose()
                lblWingSpan.Dispose()
                lblBingo.Dispose()
                mxtALOW_AGL.Dispose()
                mxtALOW_MSL.Dispose()
                mxtALOW_TF.Dispose()
                mxtWingSpan.Dispose()
                mxtBingo.Dispose()
            End If
        ElseIf Not blnVersion Then
            tabEWS.Dispose()
            tabMFD.Dispose()
            tabRadio.Dispose()
            tabNavOffsets.Dispose()
            tabSystems.Dispose()
            tabWeapons.Dispose()
            lblDTC_ID.Dispose()
            lblDTC_ID_Val.Dispose()
            grpCampaign.Dispose()
            grpTE.Dispose()
            grpLine.Dispose()
            grpBackupLine.Dispose()
            grpBackupPPT.Dispose()
            btnCampaign.Dispose()
            btnTE.Dispose()
            lblCamp_TE.Dispose()
            lblCallsignName.Dispose()
            lblMissionName.Dispose()
            pnlStptCallsignGreen.Dispose()
            pnlStptCallsignRed.Dispose()
            pnlStptMissionGreen.Dispose()
            pnlStptMissionRed.Dispose()
        End If
    End Sub
#End Region

End Class
