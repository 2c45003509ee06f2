' Holds the data card control's shared planning state (briefing lines, flights, packages,
' airports, steerpoint, ordnance and weather tables) and prepares the control when it loads. The
' load handler keeps the control hidden while it advances the start-up progress bar, hides the
' selection controls and buttons, runs the Hide and Clear helpers, and sets tooltips. It then
' loads four plan pictures, each taken from the data card path or, if absent there, from the
' program's DataCards folder. The control is shown again only at the end of the handler.
Imports DorveTo
Imports System.IO

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    Dim L As New CampLib
    Dim P As New clsPhyconst
    Dim objC As New clsCoordinates

    Dim arrBriefing(500) As String
    Dim blnCloseProgram As Boolean = False
    Dim strPart As String = ""
    Dim arrApt(2, 9)
    Dim tblFlight(5) As Flight
    Public strPackage(4, 6)
    Public tblApt(3) As Airport
    Public Packages(5) As Package
    Public strNames(4) As String
    Public arrSTPT1(10), arrSTPT2(10), arrSTPT3(10), arrSTPT4(10), arrSTPT5(10), arrSTPT6(10), arrSTPT7(10), arrSTPT8(10), arrSTPT9(10), arrSTPT10(10), arrSTPT11(10), arrSTPT12(10), arrSTPT13(10), arrSTPT14(10), arrSTPT15(10), arrSTPT16(10), arrSTPT17(10), arrSTPT18(10), arrSTPT19(10), arrSTPT20(10), arrSTPT21(10), arrSTPT22(10), arrSTPT23(10), arrSTPT24(10) As String
    Dim FlightPlan(24) As F4Structs.Flightplan
    Dim AltnFuel As Single = 1000
    Dim arrOrdLines(100) As String
    Public strOrdnanceNr1(6, 4), strOrdnanceNr2(6, 4), strOrdnanceNr3(6, 4), strOrdnanceNr4(6, 4) As String
    Public strWeather(6) As String
    Friend tblWeather(4) As Weather
    Dim blnWth As Boolean = False
    Dim FirstTanker As Integer = -1
    Dim SecondTanker As Integer = -1
    Dim TaxiTime As Double = 360000

    Public Sub New()
        InitializeComponent()
        ' Painting into a back buffer during WM_PAINT only reduces flicker; UpdateStyles applies
        ' both style bits at once.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
    End Sub

    Private Sub cntDataCard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        If My.Forms.fclsMain.blnDebug Then
            MessageBox.Show("Start Datacard")
        End If
        Dim strDir, strFile As String
        Dim intProgress As Integer = My.Forms.fclsStartPicture.pgbProgress.Value + 10
        If intProgress > My.Forms.fclsStartPicture.pgbProgress.Maximum - 10 Then
            intProgress = My.Forms.fclsStartPicture.pgbProgress.Maximum - 10
        End If
        My.Forms.fclsStartPicture.pgbProgress.Value = intProgress
        cboDepRWY.Visible = False
        cboArrRWY.Visible = False
        cboAltnRWY.Visible = False
        cboSubMode1.Visible = False
        cboFuze1.Visible = False
        cboSGL_PAIR1.Visible = False
        cboSubMode2.Visible = False
        cboFuze2.Visible = False
        cboSGL_PAIR2.Visible = False
        btnPopUp.Visible = False
        btnHADB.Visible = False
        btnTOSS.Visible = False
        btnNone.Visible = False
        btnSubMode1.Visible = False
        btnFuse1.Visible = False
        btnSGL_PAIR1.Visible = False
        btnSubMode2.Visible = False
        btnFuse2.Visible = False
        btnSGL_PAIR2.Visible = False
        numPitch.Visible = False
        cboAB.Visible = False
        btnToSpecSel.Visible = False
        ' The taxi labels start out showing the current numeric taxi values.
        lblRwyTaxiTime1.Text = CStr(numTaxi1.Value)
        lblRwyTaxiTime2.Text = CStr(numTaxi2.Value)
        HideRouteStpts()
        HideTaxi()
        ClearBriefingLabels()
        ClearFlightplan()
        ClearFuel()
        ClearFormation()
        ClearDTCLabels()
        ClearPackage()
        setToolTips()
        tltOrdnance.Active = True
        ' DataCardPath is joined to "PlanPic\" directly, so it must already end with a separator,
        ' whereas ProgramPath gets a leading "\".
        strDir = My.Forms.fclsMain.DataCardPath & "PlanPic\"
        strFile = strDir & "ReformPlan.jpg"
        If Not File.Exists(strFile) Then
            strDir = My.Forms.fclsMain.ProgramPath & "\DataCards\PlanPic\"
            strFile = strDir & "ReformPlan.jpg"
        End If
        ' The fallback path is not checked, so the load helper receives it even if that file is
        ' also missing.
        LoadReformPlan(strFile)
        ' strDir is rebuilt for every picture because the previous fallback may have replaced it.
        strDir = My.Forms.fclsMain.DataCardPath & "PlanPic\"
        strFile = strDir & "HoldingPlan.jpg"
        If Not File.Exists(strFile) Then
            strDir = My.Forms.fclsMain.ProgramPath & "\DataCards\PlanPic\"
            strFile = strDir & "HoldingPlan.jpg"
        End If
        LoadHoldingPlan(strFile)
        strDir = My.Forms.fclsMain.DataCardPath & "PlanPic\"
        strFile = strDir & "IngressPlan.jpg"
        If Not File.Exists(strFile) Then
            strDir = My.Forms.fclsMain.ProgramPath & "\DataCards\PlanPic\"
            strFile = strDir & "IngressPlan.jpg"
        End If
        LoadIngressPlan(strFile)
        strDir = My.Forms.fclsMain.DataCardPath & "PlanPic\"
        strFile = strDir & "TargetPlan.jpg"
        If Not File.Exists(strFile) Then
            strDir = My.Forms.fclsMain.ProgramPath & "\DataCards\PlanPic\"
            strFile = strDir & "TargetPlan.jpg"
        End If
        LoadTargetPlan(strFile)
        With My.Forms.fclsStartPicture.pgbProgress
            .Value = .Value + 10
        End With
        If My.Forms.fclsMain.blnDebug Then
            MessageBox.Show("End Datacard")
        End If
        Me.Visible = True
    End Sub
End Class
