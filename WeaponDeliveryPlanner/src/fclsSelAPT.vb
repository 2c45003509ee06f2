''' <summary>
''' Dialog form that lets the user pick a country and then one of its airports, and writes the
''' choice back into shared fields on fclsMain. Load fills the country list, keeping only countries
''' whose theater has the current theater base, and preselects the current country. FillAPT then
''' lists that country's airports and preselects the last chosen one. Changing the country refills
''' the airports. SelectApt, run by the Select button or when the form is entered, stores the
''' airport ID and name (or -1 and an empty name when nothing is chosen) and closes the dialog with
''' OK.
''' </summary>
Public Class fclsSelAPT
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
    End Sub

    Public CountryId As Integer
    ''' <summary>
    ''' Holds the airport ID most recently resolved from the airport combo box.
    ''' </summary>
    Public AptId As Integer

    ' Form Variables
    Private blnLoaded As Boolean = False
    ''' <summary>
    ''' Its FixName turns the raw character-array names from the tables into display strings.
    ''' </summary>
    Dim L As New DorveTo.CampLib

    Private Sub fclsSelAPT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        fclsMain.Cursor = Cursors.WaitCursor
        blnLoaded = True
        cboCountry.Items.Clear()
        cboAirports.Items.Clear()
        cboAirports.Text = ""

        FillCountry()
        ' Shifts the dialog 150 pixels left of where it would otherwise open.
        Me.Location = New Point(Me.Location.X - 150, Me.Location.Y)
        Me.Cursor = Cursors.Arrow
        fclsMain.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectApt()
    End Sub

    Private Sub cboCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCountry.SelectedIndexChanged
        If cboCountry.Items.Count = 0 Then
            fclsMain.intCountryID = 0
        Else
            ' Turns the chosen country name into an ID and table row on fclsMain, which FillAPT
            ' uses to filter airports.
            fclsMain.intCountryID = fclsMain.GetCountryID(cboCountry.SelectedItem)
            fclsMain.intCountryRow = fclsMain.GetCountryRow(fclsMain.intCountryID)
            FillAPT()
            Try
                ' Picks the first airport; the empty Try swallows the error raised when the list
                ' has no items.
                cboAirports.SelectedIndex = 0
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub cboAirports_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAirports.SelectedIndexChanged
        ' The airport ID is looked up by name together with the theater currently selected on the
        ' main form.
        AptId = fclsMain.GetAirportID(cboAirports.SelectedItem, fclsMain.tscTheater.SelectedItem)
        fclsMain.cntDTC.Database(AptId)
    End Sub

    Private Sub FillCountry()
        Dim CountryId As Integer
        Dim n As Integer
        Dim count As String
        If blnLoaded = False Then Exit Sub
        cboCountry.Text = ""

        Try
            For n = 0 To fclsMain.numCountries - 1
                ' A country is listed only if the base of its theater row equals
                ' fclsMain.intTheaterBase; the local CountryId holds that base, not a country ID.
                CountryId = fclsMain.TheaterTable(fclsMain.GetTheaterRow(fclsMain.CountryTable(n).theaterId)).base
                If CountryId = fclsMain.intTheaterBase Then
                    count = L.FixName(New String(fclsMain.CountryTable(n).name))
                    ' Names that come back empty from FixName are skipped.
                    If count = vbNullString Then
                    Else
                        cboCountry.Items.Add(count)
                    End If
                End If
            Next n

            Name = L.FixName(New String(fclsMain.CountryTable(fclsMain.intCountryRow).name))
            ' Preselects the main form's current country by name; setting the selection also
            ' raises cboCountry_SelectedIndexChanged.
            If Name = vbNullString Then
                cboCountry.SelectedIndex = 0
            Else
                cboCountry.SelectedItem = Name
            End If

            ' If the name matched no item, the first country is selected instead.
            If cboCountry.SelectedIndex = -1 Then cboCountry.SelectedIndex = 0

            FillAPT()
        Catch e As Exception
            MessageBox.Show("An error has occurred! (Country) Error: " & e.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    Private Sub FillAPT()
        Dim CountryId As Integer
        Dim n As Integer
        Dim selAptRow As Integer
        Dim count2 As String

        If blnLoaded = False Then Exit Sub
        If cboCountry.Items.Count = 0 Then
            cboAirports.Items.Clear()
            cboAirports.Text = ""
            Exit Sub
        End If

        cboAirports.Text = ""

        Try
            cboAirports.Items.Clear()
            For n = 0 To fclsMain.numAirports - 1
                ' The wait cursor is set here and restored after the Try, so it resets even when
                ' an error is reported.
                Me.Cursor = Cursors.WaitCursor
                CountryId = fclsMain.AirportTable(n).countryId
                If CountryId = fclsMain.intCountryID Then
                    count2 = L.FixName(New String(fclsMain.AirportTable(n).name))
                    Try
                        cboAirports.Items.Add(count2)
                    Catch e As Exception
                    End Try
                End If
            Next n
            ' Sorting makes index 0 the alphabetically first airport, which is the fallback below.
            cboAirports.Sorted = True

            ' Tries to reselect the airport held in fclsMain.intSelApt.
            selAptRow = fclsMain.GetAirportRow(fclsMain.intSelApt)
            Name = L.FixName(New String(fclsMain.AirportTable(selAptRow).name))
            cboAirports.SelectedItem = Name
            ' A failed match leaves SelectedItem as Nothing, which compares equal to "" here, so
            ' the first airport is chosen.
            If cboAirports.SelectedItem = "" And cboAirports.Items.Count > 0 Then cboAirports.SelectedIndex = 0
        Catch e As Exception
            MessageBox.Show("An error has occurred! (Airports) Error: " & e.Message, "Database", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub fclsSelAPT_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        SelectApt()
    End Sub

    Private Sub SelectApt()
        ' With no country or no airport chosen, the selection is cleared with -1 and empty names,
        ' and the dialog still returns OK.
        If cboCountry.SelectedItem = "" Then
            fclsMain.cntDTC.intSelApt = -1
            fclsMain.strAptName = ""
            fclsMain.cntDataCard.AptName = ""
            fclsMain.intAirportID = -1
            Me.DialogResult = DialogResult.OK
            Exit Sub
        End If
        If cboAirports.SelectedItem = "" Then
            fclsMain.cntDTC.intSelApt = -1
            fclsMain.strAptName = ""
            fclsMain.cntDataCard.AptName = ""
            fclsMain.intAirportID = -1
            Me.DialogResult = DialogResult.OK
            Exit Sub
        End If

        AptId = fclsMain.GetAirportID(cboAirports.SelectedItem, fclsMain.tscTheater.SelectedItem)
        ' The ID and the combo box text are copied into all four main-form fields, so they stay
        ' consistent.
        Dim tmpName As String = cboAirports.Text
        fclsMain.cntDTC.intSelApt = AptId
        fclsMain.strAptName = tmpName
        fclsMain.cntDataCard.AptName = tmpName
        fclsMain.intAirportID = AptId
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
