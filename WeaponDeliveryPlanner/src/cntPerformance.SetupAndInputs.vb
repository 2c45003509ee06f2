Imports System.Math

Partial Public Class cntPerformance
    Inherits System.Windows.Forms.UserControl

#Region "Vom Designer erstellter Code"

#End Region

    '--- GENERAL VARIABLES -----------------------------------------------------------------------------------------------------
    Private L As New DorveTo.CampLib                       'Delcare General functions routine
    Private C As New clsPhyconst                            'Declare clsPhysconst
    '--- PARAMTERERS -----------------------------------------------------------------------------------------------------------
    ''' <summary>
    ''' This is the folder Setup.ini is read from.
    ''' </summary>
    Private ProgramPath As String = My.Application.Info.DirectoryPath
    Private Meteo As New clsMeteo
    Public intEmpty As Integer = 0                                'Empty weight
    Public intIntFuel As Integer = 0                              'Internal fuel
    Public intExtFuel As Integer = 0                              'Loadout weight
    Private intBlockFuel As Integer = 0                           'Block fuel
    Public intTotalFuel As Integer = 0                            'Total fuel
    Public intLoadout As Integer = 0                              'Loadout weight
    Public intDrag As Integer = 0                                 'Loadout Drag
    Private intGrossWt As Integer = 0                             'Gross weight
    Public intMax As Integer = 0                                  'Aircraft maximum takeoff weight (MTOW)
    Private dblTOFactor As Double = 0                             'Takeoff safety factor
    Private CurrentEngine As Integer = 0                          'Current Engine selected
    Private intEngDry As Integer = 0                              'Engine Dry engine thrust
    Private intEngMax As Integer = 0                              'Engine Maximum engine thrust
    '--- WEAPONS ---------------------------------------------------------------------------------------------------------------
    Private intHardpoint(9) As Integer                            'Amount of Hardpoints
    ''' <summary>
    ''' Each table is 40 rows by 2 columns, because VB array bounds are inclusive (0..39, 0..1).
    ''' </summary>
    Private intWeaponHpt1(39, 1) As Integer                       'Use to store weapons on hardpoint HPT1
    Private intWeaponHpt2(39, 1) As Integer                       'Use to store weapons on hardpoint HPT2
    Private intWeaponHpt3(39, 1) As Integer                       'Use to store weapons on hardpoint HPT3
    Private intWeaponHpt4(39, 1) As Integer                       'Use to store weapons on hardpoint HPT4
    Private intWeaponHpt5(39, 1) As Integer                       'Use to store weapons on hardpoint HPT5
    Private intWeaponHpt6(39, 1) As Integer                       'Use to store weapons on hardpoint HPT6
    Private intWeaponHpt7(39, 1) As Integer                       'Use to store weapons on hardpoint HPT7
    Private intWeaponHpt8(39, 1) As Integer                       'Use to store weapons on hardpoint HPT8
    Private intWeaponHpt9(39, 1) As Integer                       'Use to store weapons on hardpoint HPT9

    '--- CONSTRUCTOR -----------------------------------------------------------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        ' Double buffering and painting only in WM_PAINT keep the many labels from flickering when
        ' ProgramFlow rewrites them.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    '--- INITIALISATION --------------------------------------------------------------------------------------------------------
    Private Sub cntPerformance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--- LOADING Performance Calculator ---------------------------------------------------------------------------------
        Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US") 'for OpenCtrl.ocx
        If fclsMain.blnDebug = True Then MessageBox.Show("Start Performance")
        ' The bar is held 10 below Maximum so the +10 near the end of Load lands on Maximum at
        ' most. ProgressBar.Value throws ArgumentOutOfRangeException above Maximum. Example:
        ' Maximum 100, Value 95 gives 105, capped to 90, then 100.
        Dim Val As Integer = fclsStartPicture.pgbProgress.Value + 10
        If Val > fclsStartPicture.pgbProgress.Maximum - 10 Then Val = fclsStartPicture.pgbProgress.Maximum - 10
        fclsStartPicture.pgbProgress.Value = Val          'Load Progress
        ' blnLoaded stays False while the combo boxes are filled and the saved settings are
        ' applied. It turns True only at the end of Load.
        blnLoaded = False
        FillCombobox()
        numTaxiFuel.Value = 200
        Setup()
        '--- Initialise the Aircraft -----------------------------------------------------------------------------------------
        intIntFuel = 7162
        ' The three indexes must be set before the SelectedItem reads below, which depend on them.
        cboCAS.SelectedIndex = 3                                'Watch for trans-cased Mach
        cboAltitude.SelectedIndex = 21                          'Altitude
        cboGs.SelectedIndex = 2                                 'Pulling Gs
        ' The selected items and cboActualTemp.Text are converted to Integer implicitly. They must
        ' hold numbers: text that is not numeric throws InvalidCastException.
        intCAS = cboCAS.SelectedItem
        intAltitude = cboAltitude.SelectedItem
        intOAT = cboActualTemp.Text
        intPullingGs = cboGs.SelectedItem
        intISAdev = cboActualTemp.SelectedItem
        ' Both fields start at standard sea-level pressure, the same pressure in hPa and inHg.
        ' Setting the text raises no Leave event, so neither QnhHpa nor QnhInch runs here.
        dblQNH_Hpa = 1013.2
        dblQNH_In = 29.92
        txtQNH_Hpa.Text = dblQNH_Hpa
        txtQNH_In.Text = dblQNH_In
        fclsStartPicture.pgbProgress.Value += 10                    'Start Setup
        blnLoaded = True                                            'Load only once
        If (fclsMain.blnDebug = True) Then MessageBox.Show("End Performance")
    End Sub

    '--- SETUP -----------------------------------------------------------------------------------------------------------------
    Public Sub Setup()
        Dim Ini As New clsIni                   'Define as new object (Ini)
        Dim SetupFile As String                 'Storage for Setup File Name
        Dim Apt As String                       'Storage for Aiport SetupFile
        Dim Rwy As String                       'Storage for Runway SetupFile
        Dim Pitch As String                     'Storage for Pitch SetupFile
        Dim Thrust As String                    'Storage for Thrust SetupFile
        Dim Temp As String                      'Storage for Temp SetupFile
        Dim AcIndex As String                   'Storage for Aircarft, in which combobox
        Dim TaxiFuel As String                  'Storage for Taxi Fuel
        Dim CruiseAlt As String                 'Storage for Cruise Altitude
        ' Chr(92) is the backslash. Setup.ini is read from the directory of the executable.
        SetupFile = ProgramPath & Chr(92) & "Setup.ini"
        If IO.File.Exists(SetupFile) Then
            Try                                                                                 'Try conversion
                ' CBool throws on text that is not Boolean, including a missing key. That case is
                ' treated as False.
                blnVersion = CBool(Ini.INIRead(SetupFile, "Main", "Version"))                   'Get Version flag
            Catch ex As Exception                                                               'Catch error
                blnVersion = False                                                              'Couldn't convert, so make false
            End Try
            Apt = Ini.INIRead(SetupFile, "Performance", "Apt")                                  'Get Airport
            Rwy = Ini.INIRead(SetupFile, "Performance", "Rwy")                                  'Get Runway'
            Temp = Ini.INIRead(SetupFile, "Performance", "Temp")                                'Get Temperature
            AcIndex = Ini.INIRead(SetupFile, "Performance", "Type")                             'Get Index Aircraft
            Pitch = Ini.INIRead(SetupFile, "Performance", "Pitch")                              'Get Pitch Slider
            Thrust = Ini.INIRead(SetupFile, "Performance", "Power")                             'Get Thrust percent
            TaxiFuel = Ini.INIRead(SetupFile, "Performance", "TaxiFuel")                             'Get Taxi Fuel
            CruiseAlt = Ini.INIRead(SetupFile, "Performance", "CruiseAlt")                             'Get Cruise Altitude
        Else
            MsgBox("File does not exists: " & SetupFile, MsgBoxStyle.Critical)                  'Give file not found message
            ' In this branch the String variables get numbers by implicit conversion, so the
            ' IsNumeric checks below still pass.
            Temp = 25                                                                           'Use default 25
            AcIndex = 9                                                                         'Use default F-16C block 25Fa
            ' The loadout and drag labels are set only when Setup.ini is missing; otherwise they
            ' keep their current text.
            lblLoadout_val.Text = "0"
            lblDrag_Val.Text = "1.0"
            Pitch = 13                                                                          'Use as default 13, which is 0 for Vtol
            Thrust = 0                                                                          'Use power default 0
            TaxiFuel = 200                                                                      'Taxi fuel default
            CruiseAlt = 25000                                                                   'Cruise Altitude default
        End If
        ' A missing or non-numeric stored temperature falls back to 25.
        If IsNumeric(Temp) Then                                                                 'if is numeric, make it a value
            txtTemp.Text = Temp                                                                 'was temp, set the textbox to the value for temp
        Else
            txtTemp.Text = 25
        End If
        If IsNumeric(AcIndex) Then                                                              'was a Aircraft index index
            ' A stored -1 is treated as index 1.
            If CDbl(AcIndex) = -1 Then AcIndex = 1                                              'Was -1 (oldver 1)
            Try                                                                                 'try comboBox index
                ' This test lets an index equal to Count through. That value, or a negative one
                ' other than -1, makes the SelectedIndex setter throw, and the Catch below falls
                ' back to index 1 or 0.
                If cboType.Items.Count >= CDbl(AcIndex) Then                                    'Ok combobox has that amount of items
                    ' Setting SelectedIndex raises SelectedIndexChanged, so TypeChange runs here
                    ' during Load. It does not run if the index is unchanged.
                    cboType.SelectedIndex = AcIndex                                             'Was index so make it one
                Else
                    If cboType.Items.Count > 1 Then                                             'Combobox has at least 2 items
                        cboType.SelectedIndex = 1                                               'Make the 1 the selected one
                    Else
                        cboType.SelectedIndex = 0                                               'Only 1 item
                    End If
                End If
            Catch Ex As Exception                                                               'Other error, maybe Ok?
                If cboType.Items.Count > 1 Then                                                 'Combobox has at least 2 items
                    cboType.SelectedIndex = 1                                                   'Make the 1 the selected one
                Else
                    cboType.SelectedIndex = 0                                                   'Only 1 item
                End If
            End Try
        Else
            If cboType.Items.Count > 1 Then                                                     'Combobox has at least 2 items
                cboType.SelectedIndex = 1                                                       'Make the 1 the selected one
            Else
                cboType.SelectedIndex = 0                                                       'Only 1 item
            End If
        End If
        If IsNumeric(Pitch) Then
            ' Only 8 to 13 inclusive is accepted. Anything else selects index 5.
            If CDbl(Pitch) < 8 Or CDbl(Pitch) > 13 Then                                     'Not possible angle
                cboPitch.SelectedIndex = 5                                                      'Go to default value
            Else                                                                                'Was an possible angle
                ' SelectedItem is matched against the list items, so the stored text has to equal
                ' one of them.
                cboPitch.SelectedItem = Pitch                                                   'Set pitch angle
            End If
        Else
            cboPitch.SelectedIndex = 5                                                          'Use default value
        End If
        If IsNumeric(Thrust) Then
            ' Only power settings 0 and 1 are accepted; index 0 is the fallback.
            If CDbl(Thrust) < 0 Or CDbl(Thrust) > 1 Then                                     'Not possible power setting
                cboPower.SelectedIndex = 0                                                      'Go to default value
            Else                                                                                'Was an possible power setting
                cboPower.SelectedIndex = Thrust                                                 'Set power setting
            End If
        Else
            cboPower.SelectedIndex = 0                                                          'Use default value
        End If
        If IsNumeric(TaxiFuel) Then
            ' NumericUpDown.Value throws ArgumentOutOfRangeException outside Minimum..Maximum, so
            ' the saved value is checked first. The default 200 must itself lie inside that range.
            If CDbl(TaxiFuel) < numTaxiFuel.Minimum Or CDbl(TaxiFuel) > numTaxiFuel.Maximum Then     'Not in min/max range
                numTaxiFuel.Value = 200                                                         'Set default
            Else
                numTaxiFuel.Value = CDec(TaxiFuel)                                               'Set it
            End If
        Else
            numTaxiFuel.Value = 200                                                             'Set default
        End If
        If IsNumeric(CruiseAlt) Then
            ' Only a numeric check is made here. Setting the text fires txtCruiseAlt_TextChanged,
            ' which caps it at the service ceiling once that label has text.
            txtCruiseAlt.Text = CruiseAlt                                                       'Set Cruise altitude
        Else
            txtCruiseAlt.Text = "25000"                                                         'Set default
        End If
    End Sub

    '--- CLICK -----------------------------------------------------------------------------------------------------------------
    Private Sub btnLoadout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadout.Click
        '--- PLANE LOADOUT FORM ---------------------------------------------------------------------------------------------
        Dim fclsLoadout As New fclsLoadout
        fclsLoadout.Version = blnVersion                                            'Set the version flag
        fclsLoadout.DoClose = False                                                 'Needs not to be closed
        ' ShowDialog blocks until the loadout form closes.
        fclsLoadout.ShowDialog()                                                    'Show dialog
        fclsLoadout.Dispose()                                                       'dispose it
        ' ProgramFlow runs after every close of the dialog, whatever its result, so a new loadout
        ' is always taken into the figures.
        ProgramFlow()                                                               'Update everything
    End Sub

    Private Sub btnChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChart.Click
        '--- OPEN FORMCHART -------------------------------------------------------------------------------------------------
        fclsMain.blnChart = False                             'after return from form chart active airport/runway have to be loaded 
        Dim fclsChart As New fclsChart                        'definieren von fclsChart as new ... 
        fclsChart.StartPosition = FormStartPosition.CenterParent       'set Position of Chartform in Window
        fclsChart.ShowDialog()                                'Showdialog
        fclsChart.Dispose()

    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        '--- SELECT BUTTON --------------------------------------------------------------------------------------------------
        fclsMain.intSelApt = fclsMain.GetAirportID(lblAPT_VAL.Text, fclsMain.ThrDatabaseName)         'save for select apt Button
        Dim frmSelApt As New fclsSelAPT                                                     'definieren von fclsSelAPT as new ... 
        frmSelApt.StartPosition = FormStartPosition.CenterParent       'set Position of Departure in Window
        frmSelApt.ShowDialog()                                      'show select airport
        ' Wenn der Status der DialogBox OK ist, werden die Namen von Flugplatz und Bahn gesetzt und die MainForm Labels gesetzt
        If frmSelApt.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The ID is looked up from fclsMain.strAptName, not from lblAPT_VAL, after the dialog
            ' returns.
            Dim intAirport As Integer = fclsMain.GetAirportID(fclsMain.strAptName, fclsMain.ThrDatabaseName)  'get ID for airport
            ' The performance data and then the DTC data and its departure are initialised from
            ' the same airport ID, each with runway index 0.
            Database(intAirport, 0)                           'Initialise data for Performance Form
            fclsMain.cntDTC.Database(intAirport)              'Initialise data for DTC Form
            fclsMain.cntDTC.Departure(intAirport, 0)          'Initialise data for DTC Departure
        End If
        ' DialogResult has been read above, so disposing the dialog here loses nothing.
        frmSelApt.Dispose()                                 'dispos it
    End Sub


    ''' <summary>
    ''' These handlers also fire when Setup sets an index in code, so ProgramFlow, RunwayChange and
    ''' TypeChange can run during Load.
    ''' </summary>
    Private Sub cboPitch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPitch.SelectedIndexChanged
        '--- PITCH PICKED ---------------------------------------------------------------------------------------------------
        ProgramFlow()
    End Sub

    Private Sub cboPower_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPower.SelectedIndexChanged
        '--- POWER PICKED ---------------------------------------------------------------------------------------------------
        ProgramFlow()
    End Sub

    Private Sub cboRWY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRWY.SelectedIndexChanged
        '--- RUNWAY PICKED --------------------------------------------------------------------------------------------------
        RunwayChange()
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        '--- TYPE PICKED ----------------------------------------------------------------------------------------------------
        TypeChange()
    End Sub

    '--- WIND FACTOR -----------------------------------------------------------------------------------------------------------
    Private Sub txtWindDir_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWindDir.TextChanged
        ' Every keystroke recalculates, so partial entries such as "1" on the way to "180" are
        ' computed too.
        ProgramFlow()
    End Sub

    Private Sub txtWindSpd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWindSpd.TextChanged
        ProgramFlow()
    End Sub

    '--- Cruise altitude Factor ------------------------------------------------------------------------------------------------
    Private Sub txtCruiseAlt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCruiseAlt.TextChanged
        ' Val reads the leading number and gives 0 for empty text. Without the empty-label test,
        ' any positive altitude would be replaced by an empty string before a ceiling is known.
        ' Example: ceiling "42000", typed "45000" becomes "42000". The reassignment fires this
        ' handler again, but the values are then equal, so it stops.
        If Val(txtCruiseAlt.Text) > Val(lblServiceCeiling_Val.Text) And lblServiceCeiling_Val.Text <> "" Then
            txtCruiseAlt.Text = lblServiceCeiling_Val.Text
        End If
    End Sub

    Private Sub txtCruiseAlt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCruiseAlt.Leave
        ' Cruise altitude is recalculated only on Leave or Enter; TextChanged only clamps it.
        ' Pressing Enter and then leaving the box runs ProgramFlow twice.
        ProgramFlow()
    End Sub

    Private Sub txtCruiseAlt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCruiseAlt.KeyDown
        If e.KeyCode = Keys.Enter Then
            ProgramFlow()
        End If
    End Sub

    Private Sub txtTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTemp.TextChanged
        '--- TEMPERATURE FACTOR ---------------------------------------------------------------------------------------------
        If IsNumeric(txtTemp.Text) Then dblTempC = CDbl(txtTemp.Text) 'check temp  and update
        ProgramFlow()                                                   'update

    End Sub

    Private Sub txtQNH_Hpa_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQNH_Hpa.Leave
        '--- check QNH Hpa -------------------------------------------------------------------------------------------------------
        QnhHpa()                                                       'update
        ProgramFlow()                                                  'update
    End Sub

    Private Sub txtQNH_Hpa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQNH_Hpa.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter applies the pressure without leaving the box, in the same order as on Leave.
            QnhHpa()                                                   'update
            ProgramFlow()                                              'update
        End If
    End Sub
    Private Sub txtQNH_In_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQNH_In.Leave
        '--- check QNH Inch-------------------------------------------------------------------------------------------------------
        QnhInch()                                                       'update
        ProgramFlow()                                                  'update
    End Sub

End Class
