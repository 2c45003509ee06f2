' Loads the threat database into eight tables when the control loads, then decides which side
' (OPFOR or NATO) and which category (AAA, SAM system, SAM missile, radar) is on screen. Load sets
' the Access connection, fills each table on its own, sets the default flags and calls
' Programflow. Programflow sets the row captions for the chosen category, then calls the matching
' Load_ routine for the chosen side. The side panels, the In Falcon checkbox and the four category
' panels each change the shared flags blnNATO, blnAAA, blnSAMSys, blnSAMMsl and blnRadar, reset
' ListPos to zero and run Programflow again.
Option Strict On
Imports System.Media
Imports System.Runtime.InteropServices
Imports DorveTo
Partial Public Class cntThreats
    Inherits System.Windows.Forms.UserControl

    Dim MM As New clsMusicModule
    ''' <summary>
    ''' Field initializers run in declaration order, so DatabasePath and fName can use ProgramPath.
    ''' Moving these three lines out of order would build the path from an empty string.
    ''' </summary>
    Dim ProgramPath As String = My.Application.Info.DirectoryPath
    Dim DatabasePath As String = ProgramPath & "\Database\"
    ''' <summary>
    ''' Resolves to &lt;program folder&gt;\Database\Threats.mdb. Load checks that this file exists
    ''' before any table is filled.
    ''' </summary>
    Dim fName As String = DatabasePath & "Threats.mdb"
    Dim strWavName As String = ""
    Dim strWavAcqName As String = ""
    Dim blnSearchAcq As Boolean = True
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 101 entries, indexes 0 to 100.
    ''' </summary>
    Dim arrlist(100) As Integer
    Public blnMissionThreats As Boolean
    'gets AAA stuff from database
    Dim AAA_List_Pos As Integer
    'gets SAM SYS stuff from database
    Dim SAM_SYS_List_Pos As Integer

    Dim Radar_List_Pos As Integer
    ''' <summary>
    ''' One table per side and category, eight in all. Each is filled once in Load and kept for the
    ''' life of the control.
    ''' </summary>
    Dim m_dtOPFOR_AAA As New DataTable
    Dim m_dtOPFOR_SAM_SYS As New DataTable
    Dim m_dtOPFOR_SAM_MSL As New DataTable
    Dim m_dtOPFOR_Radar As New DataTable

    Dim m_dtNATO_AAA As New DataTable
    Dim m_dtNATO_SAM_SYS As New DataTable
    Dim m_dtNATO_SAM_MSL As New DataTable
    Dim m_dtNATO_Radar As New DataTable

    ''' <summary>
    ''' True means the last click on a category panel was a left click, False a right click. Type
    ''' reads it to choose the direction of the step.
    ''' </summary>
    Dim blnMouseClick As Boolean = True


    ''' <summary>
    ''' Setting AllPaintingInWmPaint together with DoubleBuffer draws the control off-screen in one
    ''' pass. This cuts flicker when many labels change at once.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    Private Sub cntThreats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If fclsMain.blnDebug = True Then

            MessageBox.Show("Start Threats")

        End If

        '********************* set the percent ************************* 
        Dim MinPercent As Integer
        ' Adds 10 to the splash progress bar, but caps it at Maximum - 10 so the second bump after
        ' Programflow cannot pass Maximum. For example, with Maximum 100 and Value 95 the sum is
        ' 105, which is capped to 90. The later += 10 then brings it to exactly 100.
        MinPercent = fclsStartPicture.pgbProgress.Value + 10
        If MinPercent > (fclsStartPicture.pgbProgress.Maximum - 10) Then
            MinPercent = fclsStartPicture.pgbProgress.Maximum - 10
        End If
        fclsStartPicture.pgbProgress.Value = MinPercent

        ' The connection string is assigned before the file check, so it is set even when the
        ' database is missing. The Jet 4.0 OLE DB provider is available only to 32-bit processes.
        dcThreats.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fName

        '** Checking if Database exist
        If IO.File.Exists(fName) = False Then
            MessageBox.Show("Threats Database is missing!", "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Each Fill has its own Try, so one table that fails to load only shows its own message.
        ' The remaining tables are still filled.
        Try
            daOPFOR_AAA.Fill(m_dtOPFOR_AAA)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR AAA Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daOPFOR_SAM_System.Fill(m_dtOPFOR_SAM_SYS)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR SAM SYS Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daOPFOR_SAM_Missile.Fill(m_dtOPFOR_SAM_MSL)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR SAM MSL Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daOPFOR_Radar.Fill(m_dtOPFOR_Radar)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "OPFOR Radar Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daNATO_AAA.Fill(m_dtNATO_AAA)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO AAA Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daNATO_SAM_System.Fill(m_dtNATO_SAM_SYS)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO SAM SYS Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daNATO_SAM_Missile.Fill(m_dtNATO_SAM_MSL)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO SAM MSL Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            daNATO_Radar.Fill(m_dtNATO_Radar)
        Catch ex As Exception
            MessageBox.Show("An error has occurred! Error: " & ex.Message, "NATO Radar Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' When the control is hidden, loading stops after the data is filled. The defaults and
        ' captions are set the first time Load runs while visible.
        If Me.Visible = False Then Exit Sub

        ' The two play buttons and their captions start hidden on every visible load.
        btnPlay.Visible = False
        lblSearch.Visible = False
        btnPlayAcq.Visible = False
        lblAcq.Visible = False

        '****** Defaults
        blnNATO = False
        blnAAA = True
        blnSAMSys = False
        blnSAMMsl = False
        blnRadar = False

        Programflow()

        '********************* set the percent ************************* 

        fclsStartPicture.pgbProgress.Value += +10
        If fclsMain.blnDebug = True Then

            MessageBox.Show("Done Threats")

        End If

    End Sub

#Region "*** Load "
    ''' <summary>
    ''' The category flags are tested in a fixed order: AAA, then SAM SYS, then SAM MSL, then Radar.
    ''' If none is set, AAA is used. The caption routine runs before the Load_ routine, so the row
    ''' titles match the category being shown. Callers set ListPos before calling.
    ''' </summary>
    Private Sub Programflow()

        Dim n As Boolean = True

        'Load OPFOR AAA
        Select Case blnNATO
            Case Is = False

                If blnAAA = True Then
                    AAA()
                    Load_OPFOR_AAA()
                ElseIf blnSAMSys = True Then
                    SAM_SYS()
                    Load_OPFOR_SAM_SYS()
                ElseIf blnSAMMsl = True Then
                    SAM_MSL()
                    Load_OPFOR_SAM_MSL()
                ElseIf blnRadar = True Then
                    Radar()
                    Load_OPFOR_Radar()
                Else
                    AAA()
                    Load_OPFOR_AAA()
                End If

            Case Is = True

                If blnAAA = True Then
                    AAA()
                    Load_NATO_AAA()
                ElseIf blnSAMSys = True Then
                    SAM_SYS()
                    Load_NATO_SAM_SYS()
                ElseIf blnSAMMsl = True Then
                    SAM_MSL()
                    Load_NATO_SAM_MSL()
                ElseIf blnRadar = True Then
                    Radar()
                    Load_NATO_Radar()
                Else
                    AAA()
                    Load_NATO_AAA()
                End If

            Case Else
        End Select
    End Sub
    '******* click with pnlInFalcon and programflow
    Private Sub chkInFalcon_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkInFalcon.CheckedChanged
        ' Runs Programflow again for the current side and category, starting from position zero.
        ListPos = 0
        Programflow()
    End Sub
    '******* Click on pnlLeft OPFOR
    Private Sub pnlLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pnlLeft.Click
        ' Clicking the visible side panel selects that side and shows the other panel, which can
        ' then switch back. Both side flags are set so they never agree. ListPos is reset so the
        ' new side starts at its first entry.
        pnlRight.Visible = True
        pnlLeft.Visible = False
        blnOPFOR = True
        blnNATO = False
        ListPos = 0
        Programflow()
    End Sub
    '******* Click on pnlRight NATO
    Private Sub pnlRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pnlRight.Click
        pnlLeft.Visible = True
        pnlRight.Visible = False
        blnNATO = True
        blnOPFOR = False
        ListPos = 0
        Programflow()
    End Sub
#End Region

#Region "*** Type AAA, SAM SYS, SAM Msl, Radar "
    '**** Click on pnlTypeLeft AAA
    Private Sub pnlTypeLeft_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeLeft.MouseClick

        strType = "AAA"
        ' Only the left and right buttons change blnMouseClick. A middle or extra button leaves
        ' the last value in place, so it repeats the previous direction. The same holds in the
        ' three handlers below.
        Select Case e.Button

            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False

        End Select
        Type()
    End Sub
    '**** Click on pnlTypeLeftUp SAM SYS
    Private Sub pnlTypeLeftUp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeLeftUp.MouseClick

        strType = "SAM SYS"
        Select Case e.Button

            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False

        End Select
        Type()
    End Sub
    '**** Click on pnlTypeRightUp SAM MSL
    Private Sub pnlTypeRightUp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeRightUp.MouseClick
        strType = "SAM MSL"
        Select Case e.Button

            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False

        End Select
        Type()
    End Sub
    '**** Click on pnlTypeRight Radar
    Private Sub pnlTypeRight_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlTypeRight.MouseClick
        strType = "Radar"
        Select Case e.Button

            Case MouseButtons.Left
                blnMouseClick = True
            Case MouseButtons.Right
                blnMouseClick = False

        End Select
        Type()
    End Sub
    ''' <summary>
    ''' Category panels step through the order AAA, SAM SYS, SAM MSL, Radar. A left click moves one
    ''' step back and a right click one step forward. The order does not wrap, so a left click on
    ''' AAA and a right click on Radar change nothing. Each step calls a _Setting routine, which
    ''' reloads the view.
    ''' </summary>
    Private Sub Type()
        Select Case strType

            Case "AAA"
                If blnMouseClick = True Then
                    '!!!! OPFOR
                ElseIf blnMouseClick = False Then
                    'SAM SYS
                    SAM_SYS_Setting()
                End If

            Case "SAM SYS"
                If blnMouseClick = True Then
                    '!!! OPFOR
                    'AAA
                    AAA_Setting()
                ElseIf blnMouseClick = False Then
                    'SAM MSL
                    SAM_MSL_Setting()
                End If

            Case "SAM MSL"
                If blnMouseClick = True Then
                    '!!! OPFOR
                    'SAM SYS
                    SAM_SYS_Setting()
                ElseIf blnMouseClick = False Then
                    '!!! OPFOR
                    'Radar
                    Radar_Setting()
                End If

            Case "Radar"
                If blnMouseClick = True Then
                    '!!! OPFOR
                    SAM_MSL_Setting()
                ElseIf blnMouseClick = False Then
                    '!!! OPFOR
                End If

        End Select
    End Sub

#End Region

#Region "*** Setting AAA, SAM SYS, SAM MSL, Radar"
    ''' <summary>
    ''' Shows only the panel for the new category and sets exactly one category flag, so
    ''' Programflow's order of tests never has to break a tie. ListPos is reset to zero and the view
    ''' is rebuilt. The other three _Setting routines follow the same pattern for their own
    ''' category.
    ''' </summary>
    Private Sub AAA_Setting()

        pnlTypeLeft.Visible = True
        pnlTypeLeftUp.Visible = False
        pnlTypeRightUp.Visible = False
        pnlTypeRight.Visible = False

        blnAAA = True
        blnSAMSys = False
        blnSAMMsl = False
        blnRadar = False
        ListPos = 0
        Programflow()
    End Sub
    Private Sub SAM_SYS_Setting()
        pnlTypeLeft.Visible = False
        pnlTypeLeftUp.Visible = True
        pnlTypeRightUp.Visible = False
        pnlTypeRight.Visible = False

        blnAAA = False
        blnSAMSys = True
        blnSAMMsl = False
        blnRadar = False
        ListPos = 0
        Programflow()
    End Sub

    Private Sub SAM_MSL_Setting()
        pnlTypeLeft.Visible = False
        pnlTypeLeftUp.Visible = False
        pnlTypeRightUp.Visible = True
        pnlTypeRight.Visible = False

        blnAAA = False
        blnSAMSys = False
        blnSAMMsl = True
        blnRadar = False
        ListPos = 0
        Programflow()
    End Sub

    Private Sub Radar_Setting()
        pnlTypeLeft.Visible = False
        pnlTypeLeftUp.Visible = False
        pnlTypeRightUp.Visible = False
        pnlTypeRight.Visible = True

        blnAAA = False
        blnSAMSys = False
        blnSAMMsl = False
        blnRadar = True
        ListPos = 0
        Programflow()
    End Sub
#End Region

#Region "*** Labels AAA, SAM SYS, SAM Msl, Radar"
    ''' <summary>
    ''' AAA uses caption rows 1 to 17. Rows 18 to 25 and the four description labels are hidden, so
    ''' no captions left over from another category stay visible.
    ''' </summary>
    Private Sub AAA()

        lblLine1.Text = "Name"
        lblLine2.Text = "Code"
        lblLine3.Text = "Country"
        lblLine4.Text = "Operational"
        lblLine5.Text = "NATO Name"
        lblLine6.Text = "In Falcon"
        lblLine7.Text = "Type"
        lblLine8.Text = "Missile"
        lblLine9.Text = "Guidance"
        lblLine10.Text = "Radar Name"
        lblLine11.Text = "Min Alt"
        lblLine12.Text = "Max Alt"
        lblLine13.Text = "Min Range"
        lblLine14.Text = "Max Range"
        lblLine15.Text = "Rate of Fire"
        lblLine16.Text = "Barrels"
        lblLine17.Text = "Caliber"
        lblLine18.Text = "Note"
        '********
        lblLine18.Visible = False
        lblLineVal18.Visible = False
        lblLine19.Visible = False
        lblLineVal19.Visible = False
        lblLine20.Visible = False
        lblLineVal20.Visible = False
        lblLine21.Visible = False
        lblLineVal21.Visible = False
        lblLine22.Visible = False
        lblLineVal22.Visible = False
        lblLine23.Visible = False
        lblLineVal23.Visible = False
        lblLine24.Visible = False
        lblLineVal24.Visible = False
        lblLine25.Visible = False
        lblLineVal25.Visible = False
        '********
        lblDescript_1.Visible = False
        lblDescript_2.Visible = False
        lblDescript_3.Visible = False
        lblDescript_4.Visible = False

    End Sub
    '**** SAM SYS Labels
    Private Sub SAM_SYS()

        ' The SAM SYS layout fills all 25 rows, so every row from 18 to 25 is made visible below.
        lblLine1.Text = "Name"
        lblLine2.Text = "Code"
        lblLine3.Text = "Country"
        lblLine4.Text = "Operational"
        lblLine5.Text = "NATO Name"
        lblLine6.Text = "In Falcon"
        lblLine7.Text = "Type"
        lblLine8.Text = "Missile"
        lblLine9.Text = "Launcher"          '18
        lblLine10.Text = "Guidance"         '17
        lblLine11.Text = "Surveillance"     '16
        lblLine12.Text = "Height"           '15
        lblLine13.Text = "IFF"              '14
        lblLine14.Text = "Acquisition"      '13
        lblLine15.Text = "Fire Control"     '12
        lblLine16.Text = "Fire on move"     '11
        lblLine17.Text = "Min Alt"          '10
        lblLine18.Text = "Max Alt"          '9
        lblLine19.Text = "Min range"        '8
        lblLine20.Text = "Max range"        '7
        lblLine21.Text = "Ready to fire"    '6
        lblLine22.Text = "Reload Time"      '5
        lblLine23.Text = "Engage targets"   '4
        lblLine24.Text = "MSL per target"   '3
        lblLine25.Text = "Note"             '2
        '********
        lblLine18.Visible = True
        lblLineVal18.Visible = True
        lblLine19.Visible = True
        lblLineVal19.Visible = True
        lblLine20.Visible = True
        lblLineVal20.Visible = True
        lblLine21.Visible = True
        lblLineVal21.Visible = True
        lblLine22.Visible = True
        lblLineVal22.Visible = True
        lblLine23.Visible = True
        lblLineVal23.Visible = True
        lblLine24.Visible = True
        lblLineVal24.Visible = True
        lblLine25.Visible = True
        lblLineVal25.Visible = True
        '********
        lblDescript_1.Visible = False
        lblDescript_2.Visible = False
        lblDescript_3.Visible = False
        lblDescript_4.Visible = False

    End Sub
    '**** SAM MSL Labels
    Private Sub SAM_MSL()

        ' The SAM MSL layout uses 24 caption rows.
        lblLine1.Text = "Name"
        lblLine2.Text = "Code"
        lblLine3.Text = "Country"
        lblLine4.Text = "Operational"
        lblLine5.Text = "NATO Name"
        lblLine6.Text = "In Falcon"
        lblLine7.Text = "Type"
        lblLine8.Text = "Guidance"      '18
        lblLine9.Text = "Radar Name"    '17
        lblLine10.Text = "Stages"       '16
        lblLine11.Text = "Boost Time"   '15
        lblLine12.Text = "Lenght"       '14
        lblLine13.Text = "Weight"       '13
        lblLine14.Text = "Min Alt"      '12
        lblLine15.Text = "Max Alt"      '11
        lblLine16.Text = "Min Range"    '10
        lblLine17.Text = "Max Range"    '9
        lblLine18.Text = "Max TGT Spd"  '8
        lblLine19.Text = "MSL Speed"    '7
        lblLine20.Text = "Max Gs"       '6
        lblLine21.Text = "Warhead"      '5
        lblLine22.Text = "Lethal Radius" '4
        lblLine23.Text = "Fuse"         '3
        lblLine24.Text = "Note"         '2
        '********
        lblLine18.Visible = True
        lblLineVal18.Visible = True
        lblLine19.Visible = True
        lblLineVal19.Visible = True
        lblLine20.Visible = True
        lblLineVal20.Visible = True
        lblLine21.Visible = True
        lblLineVal21.Visible = True
        lblLine22.Visible = True
        lblLineVal22.Visible = True
        lblLine23.Visible = True
        lblLineVal23.Visible = True
        lblLine24.Visible = True
        lblLineVal24.Visible = True
        ' Row 25 has no SAM MSL caption, so it is hidden. Otherwise the SAM SYS Note caption would
        ' stay on screen.
        lblLine25.Visible = False
        lblLineVal25.Visible = False
        '********
        lblDescript_1.Visible = False
        lblDescript_2.Visible = False
        lblDescript_3.Visible = False
        lblDescript_4.Visible = False

    End Sub
    '**** Radar Labels
    Private Sub Radar()

        ' The radar layout sets captions for rows 1 to 22. Only rows 1 to 21 are left visible, and
        ' the four description labels are shown.
        lblLine1.Text = "Name"
        lblLine2.Text = "Code"
        lblLine3.Text = "Country"
        lblLine4.Text = "Operational"
        lblLine5.Text = "NATO Name"
        lblLine6.Text = "In Falcon"
        lblLine7.Text = "Type"
        lblLine8.Text = "Mounted"              '22
        lblLine9.Text = "Radar"                 '21
        lblLine10.Text = "Power"                '20
        lblLine11.Text = "Band"                 '19
        lblLine12.Text = "Frequency"            '18
        lblLine13.Text = "Used By"              '17
        lblLine14.Text = "Track Targets"        '16
        lblLine15.Text = "IFF"                  '15
        lblLine16.Text = "Min Alt"              '14
        lblLine17.Text = "Max Alt"              '13
        lblLine18.Text = "Min Range"            '12
        lblLine19.Text = "Max Detection Rng"    '11
        lblLine20.Text = "Max Tracking Rng"     '10
        lblLine21.Text = "Rotation"             '9
        lblLine22.Text = "Note"                 '8
        '********
        lblLine18.Visible = True
        lblLineVal18.Visible = True
        lblLine19.Visible = True
        lblLineVal19.Visible = True
        lblLine20.Visible = True
        lblLineVal20.Visible = True
        lblLine21.Visible = True
        lblLineVal21.Visible = True
        ' Rows 22 to 25 are hidden, which includes the Note caption just assigned to row 22.
        lblLine22.Visible = False
        lblLineVal22.Visible = False
        lblLine23.Visible = False
        lblLineVal23.Visible = False
        lblLine24.Visible = False
        lblLineVal24.Visible = False
        lblLine25.Visible = False
        lblLineVal25.Visible = False
        '********
        lblDescript_1.Visible = True
        lblDescript_2.Visible = True
        lblDescript_3.Visible = True
        lblDescript_4.Visible = True

    End Sub
#End Region

End Class
