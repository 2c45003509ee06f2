' Loads the Falcon game database tables from the object directory into the form's shared fields
' and records which ones loaded in per-table flags, then reads rack groups and rack objects from
' rack.dat. LoadFalconDatabase drives the load: for each table file it checks that the file exists
' and can be read, reads it with its table class and sets its flag, and at the end reports every
' missing or blocked file in one message. OpenRackData scans rack.dat line by line and passes
' Group and Rack lines to FillGroup and FillRack. Those two parse the numbers after each line's
' label into RackGroupTable and RackObjectTable. The row and ID lookups are linear scans over the
' theater, country, airport and area tables, which must already be filled; they return 0 when
' nothing matches, while the two airport searches return -1.
Imports System.IO
Imports DorveTo
Imports WeaponDeliveryPlanner.L

Partial Public Class fclsMain
    Inherits Form

#Region "Falcon database"
    ''' <summary>
    ''' Each table goes through the same steps: skip it if the file is absent, open and close a read
    ''' stream to test access, and jump to the table's Skip label on failure; otherwise read the
    ''' file into its shared field and set its flag. Flags are never cleared in this method, so a
    ''' file that is absent or blocked leaves its flag at whatever value it already had.
    ''' </summary>
    Private Sub LoadFalconDatabase()
        Dim CT As New DorveTo.ClassTable
        Dim ACD As New AcDefTable
        Dim DDP As New DirtyDataTable
        Dim FED As New DorveTo.FeatureEntryDataTable
        Dim FCD As New FeatureTable
        Dim strFileName As String
        ' Collects one line for each table whose flag is still False once all files have been
        ' tried, so several failures appear in a single message.
        Dim ErrorLine As String

        Dim wldExt As New WeaponListData

        Dim ICD As New DorveTo.IRSTTable
        Dim OCD As New ObjectTable
        Dim RCD As New RadarTable

        Dim PTD As New PtDataTable
        Dim PHD As New PtHeaderDataTable
        Dim RKT As New DorveTo.RocketDataTable

        Dim RWD As New RwrTable
        Dim SWD As New SimWeaponTable
        Dim SSD As New SquadronStoresTable
        Dim UCD As New UnitTable
        Dim VCD As New VehicleTable
        Dim VSD As New DorveTo.VisualDataTable
        Dim WCD As New WeaponTable

        ' combine all errors
        ErrorLine = ""

        ' open the Falcon4.ct data file
        strFileName = objectdir & "FALCON4.ct"
        ' A missing file gets no message at this point; it shows up only in the combined failure
        ' list further down.
        If File.Exists(strFileName) Then
            ' check read access
            Try
                ' The FileStream constructor with FileAccess.Read allows other processes only to
                ' read, so it throws when another process has the file open for writing or locked;
                ' this catches that case before the table reader runs.
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName & _
                                ControlChars.CrLf & _
                                "It might be blocked by a different program.", _
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' The GoTo jumps past both the read and the flag, so a blocked file counts as not
                ' loaded and the remaining files are still tried.
                GoTo SkipCT
            End Try
            ' The read sits outside the Try, so an exception thrown while parsing the file is not
            ' caught here and leaves LoadFalconDatabase.
            classTableEntries = CT.ReadClassTable(strFileName)
            blnCT = True
        End If
SkipCT:

        ' open the Falcon4.fed data file
        strFileName = objectdir & "FALCON4.fed"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipFED
            End Try

            FeatureEntryDataTable = FED.ReadFeatureEntryDataTable(strFileName)
            blnFED = True
        End If
SkipFED:

        ' open the Falcon4.fcd data file
        strFileName = objectdir & "FALCON4.fcd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipFCD
            End Try

            FeatureDataEntries = FCD.ReadFalconFCD(strFileName)
            blnFCD = True
        End If
SkipFCD:

        ' open the Falcon4.acd data file
        strFileName = objectdir & "FALCON4.acd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipACD
            End Try

            SimACDefEntries = ACD.ReadFalconACD(strFileName)
            blnACD = True
        End If
SkipACD:

        ' open the Falcon4.ddp data file
        strFileName = objectdir & "FALCON4.ddp"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipDDP
            End Try

            DirtyDataEntries = DDP.ReadFalconDDP(strFileName)
            blnDDP = True
        End If
SkipDDP:

        ' open the Falcon4.wld data file
        strFileName = objectdir & "FALCON4.wld"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipWLD
            End Try

            WeaponListDataTable = wldExt.ReadWLDTable(strFileName)
            blnWLD = True
        End If
SkipWLD:

        ' open the Falcon4.phd data file
        strFileName = objectdir & "FALCON4.phd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipPHD
            End Try

            ' The .phd header table sets blnPT, not a flag named after .phd.
            PtHeaderDataEntries = PHD.ReadPtHeaderTable(strFileName)
            blnPT = True
        End If
SkipPHD:

        ' open the Falcon4.icd data file
        strFileName = objectdir & "FALCON4.icd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName & _
                                ControlChars.CrLf & _
                                "It might be blocked by a different program.", _
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipICD
            End Try

            IRSTDataTable = ICD.ReadIRSTTable(strFileName)
            blnICD = True
        End If
SkipICD:

        ' open the Falcon4.ocd data file
        strFileName = objectdir & "FALCON4.ocd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipOCD
            End Try

            ObjectDataEntries = OCD.ReadObjectTable(strFileName)
            blnOCD = True
        End If
SkipOCD:

        ' open the Falcon4.rcd data file
        strFileName = objectdir & "FALCON4.rcd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipRCD
            End Try

            RadarDataTable = RCD.ReadRadarTable(strFileName)
            blnRCD = True
        End If
SkipRCD:

        ' open the Falcon4.rkt data file
        strFileName = objectdir & "FALCON4.rkt"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipRKT
            End Try

            RocketDataTable = RKT.ReadRocketTable(strFileName)
            blnRKT = True
        End If
SkipRKT:

        ' open the Falcon4.rwd data file
        strFileName = objectdir & "FALCON4.rwd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipRWD
            End Try

            RwrDataTable = RWD.ReadRwrTable(strFileName)
            blnRWD = True
        End If
SkipRWD:

        ' open the Falcon4.swd data file
        strFileName = objectdir & "FALCON4.swd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipSWD
            End Try

            SimWeaponDataEntries = SWD.ReadSimWpnTable(strFileName)
            blnSWD = True
        End If
SkipSWD:

        ' open the Falcon4.ssd data file
        strFileName = objectdir & "FALCON4.ssd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipSSD
            End Try

            SquadronStoresDataTable = SSD.ReadSquadStoresTable(strFileName)
            blnSSD = True
        End If
SkipSSD:

        ' open the Falcon4.vcd data file
        strFileName = objectdir & "FALCON4.vcd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipVCD
            End Try

            VehicleDataEntries = VCD.ReadVehicleTable(strFileName)
            blnVCD = True
        End If
SkipVCD:

        ' open the Falcon4.ucd data file
        strFileName = objectdir & "FALCON4.ucd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipUCD
            End Try

            UnitDataEntries = UCD.ReadUnitTable(strFileName)
            blnUCD = True
        End If
SkipUCD:

        ' open the Falcon4.vsd data file
        strFileName = objectdir & "FALCON4.vsd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName &
                                ControlChars.CrLf &
                                "It might be blocked by a different program.",
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipVSD
            End Try

            VisualDataTable = VSD.ReadVisualTable(strFileName)
            blnVSD = True
        End If
SkipVSD:

        ' open the Falcon4.wcd data file
        strFileName = objectdir & "FALCON4.wcd"
        If File.Exists(strFileName) Then
            ' check read access
            Try
                Dim TestAccess = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
                TestAccess.Close()
                TestAccess.Dispose()
            Catch Ex As Exception
                MessageBox.Show(" Can not read: " & strFileName & _
                                ControlChars.CrLf & _
                                "It might be blocked by a different program.", _
                                "Caution", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GoTo SkipWCD
            End Try

            WeaponDataEntries = WCD.ReadWeaponTable(strFileName)
            blnWCD = True
        End If
SkipWCD:

        ' Plain assignment for the first check; every later check appends its text after a line
        ' break.
        If Not blnCT Then ErrorLine = "Failed to load Falcon4.ct"
        If Not blnACD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.acd"
        If Not blnDDP Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.ddp"
        If Not blnFED Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.fed"
        If Not blnFCD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.fcd"
        If Not blnWLD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.wld"
        ' blnPT comes from the FALCON4.phd read, so a missing or blocked .phd file is reported
        ' under the .pt name.
        If Not blnPT Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.pt"
        If Not blnICD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.icd"
        If Not blnOCD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.ocd"
        If Not blnRCD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.rcd"
        If Not blnRKT Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.rkt"
        If Not blnRWD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.rwd"
        If Not blnSWD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.swd"
        If Not blnSSD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.ssd"
        If Not blnVCD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.vcd"
        If Not blnUCD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.ucd"
        If Not blnVSD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.vsd"
        If Not blnWCD Then ErrorLine &= ControlChars.CrLf & "Failed to load Falcon4.wcd"

        If Not ErrorLine = "" Then
            ' The directory goes first so the message shows where the files were looked for.
            ErrorLine = objectdir & ControlChars.CrLf & ErrorLine
            MessageBox.Show(ErrorLine, "Load error", MessageBoxButtons.OK)
        End If

        ' blnFalconFound is not changed in this method; this notice is shown regardless of which
        ' tables loaded.
        If Not blnFalconFound Then
            MessageBox.Show("No Falcon install found, reverted to default Falcon database")
        End If

        ' now get the browsecats from the rack.dat file
        OpenRackData()

        ' set some general flag that will enable/disable stuff here based on stuff
        If blnCT And _
            blnACD And _
            blnSWD And _
            blnSSD And _
            blnUCD And _
            blnVCD And _
            blnWCD And _
            blnWLD Then
            ' Only these eight tables gate the mission, weather and loadout controls, so the other
            ' tables can fail without disabling them. If any of the eight failed, blnFalconDb and
            ' the controls are left as they were rather than set to False.
            blnFalconDb = True
            ' allow mission loading
            mnuOpenMission.Enabled = True
            ' allow load of a weather profile
            cntDataCard.btnWeather.Enabled = True
            ' allow the loadout setting
            cntPerformance.btnLoadout.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Reads rack.dat from objectdir; when the file is absent nothing is read and the rack tables
    ''' keep their earlier contents. The NumGroups and NumRacks lines size the tables and must come
    ''' before the Group and Rack lines, because ReDim without Preserve clears any rows already
    ''' filled.
    ''' </summary>
    Private Sub OpenRackData()
        Dim readline As String
        Dim parsedline As String, word As String
        ' N and N2 keep the last group and rack numbers across lines, so an entry with no readable
        ' number takes the index one past the previous one.
        Dim A As Integer, N As Integer, N2 As Integer
        Dim stremalfilename As String

        stremalfilename = objectdir & "rack.dat"
        If File.Exists(stremalfilename) Then

            ' some variables to open the file
            Dim P3DFileAccess As FileStream
            Dim P3DFileStream As StreamReader

            ' The stream is opened outside the Try, so a blocked rack.dat throws from here out of
            ' the method.
            P3DFileAccess = New FileStream(stremalfilename, FileMode.Open, FileAccess.Read)
            P3DFileStream = New StreamReader(P3DFileAccess)
            ' Any exception in the loop, such as a rack number beyond the size set by NumRacks,
            ' stops reading at that line. Entries filled before it stay, and the stream is still
            ' closed below.
            Try
                While Not (P3DFileStream.EndOfStream)
                    ' read each line of text into a variable
                    readline = P3DFileStream.ReadLine
                    ' ---- check if it is a line of interest?
                    If (readline = vbNullString) Then
                        ' skip empty lines
                    Else
                        ' The first word decides the line type, but the whole line is passed on so
                        ' the parsers can read the numbers that follow it.
                        parsedline = FirstWordSpace(readline)

                        Select Case parsedline
                            Case "NumGroups"
                                ' NumGroups is nine characters, so the count is read from columns
                                ' 10 to 15. "NumGroups 42" gives " 42", which is trimmed to 42.
                                Dim tempword As String = Mid(readline, 10, 6)
                                tempword = Trim(tempword)
                                If IsNumeric(tempword) Then
                                    ' MaxRackGroups becomes the upper bound of the first
                                    ' dimension, so group numbers 0 through the count are valid
                                    ' rows.
                                    MaxRackGroups = CInt(tempword)
                                    ' FillGroup widens the second dimension to each group's count.
                                    ReDim RackGroupTable(MaxRackGroups, 0)
                                End If
                            Case "NumRacks"
                                ' NumRacks is eight characters, so columns 9 onward hold the
                                ' separator and the count. "NumRacks 120" gives "120".
                                Dim tempword As String = Mid(readline, 10, 6)
                                tempword = Trim(tempword)
                                If IsNumeric(tempword) Then
                                    MaxRackObjects = CInt(tempword)
                                    ' MaxRackObjects is the upper bound, so rack numbers 0 through
                                    ' the count fit.
                                    ReDim RackObjectTable(MaxRackObjects)
                                End If
                        End Select

                        ' NumGroups and NumRacks lines begin with "Num", so they never reach the
                        ' Group or Rack branches. A first word of four characters or fewer is
                        ' ignored.
                        A = parsedline.Length
                        If A > 4 Then
                            word = Mid(parsedline, 1, 4)
                            If word = "Grou" Then
                                ' read in Group vars
                                Dim tempword As String = Mid(parsedline, 6, 3)
                                tempword = Trim(tempword)
                                If IsNumeric(tempword) Then
                                    N = CInt(tempword)
                                Else
                                    ' When the first word has no number after Group, the line
                                    ' falls back to one past the previous group.
                                    N = N + 1
                                End If
                                Call FillGroup(N, readline)
                            ElseIf word = "Rack" Then
                                ' Rack is four letters, so the number starts at column 5. "Rack7"
                                ' gives 7.
                                Dim tempword As String = Mid(parsedline, 5, 3)
                                tempword = Trim(tempword)
                                If IsNumeric(tempword) Then
                                    N2 = CInt(tempword)
                                Else
                                    N2 = N2 + 1
                                End If
                                Call FillRack(N2, readline)
                            End If
                        End If
                    End If
                End While
            Catch
            End Try
            P3DFileStream.Close()
            P3DFileAccess.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns the array index of the first theater with the given id, scanning rows 0 to
    ''' numTheaters - 1. An id that is not found also returns 0, which cannot be told apart from a
    ''' match in the first row.
    ''' </summary>
    Public Function GetTheaterRow(ID As Integer) As Integer
        Dim i, j As Integer
        j = 0
        For i = 0 To numTheaters - 1
            If TheaterTable(i).id = ID Then
                j = i
                Exit For
            End If
        Next
        Return j
    End Function
    ''' <summary>
    ''' Compares tName against names passed through FixName, so tName must be in that cleaned form.
    ''' No match returns id 0.
    ''' </summary>
    Public Function GetTheaterID(tName As String) As Integer
        Dim i, j As Integer
        j = 0
        For i = 0 To numTheaters - 1
            If tName = FixName(TheaterTable(i).name) Then
                j = TheaterTable(i).id
                Exit For
            End If
        Next
        Return j
    End Function

    ''' <summary>
    ''' Same scan as GetTheaterRow over the first numCountries rows. An unknown id returns row 0.
    ''' </summary>
    Public Function GetCountryRow(ID As Integer) As Integer
        Dim i, j As Integer
        j = 0
        For i = 0 To numCountries - 1
            If CountryTable(i).id = ID Then
                j = i
                Exit For
            End If
        Next
        Return j
    End Function
    ''' <summary>
    ''' Matches the FixName form of each country name and returns that country's id, or 0 when no
    ''' name matches.
    ''' </summary>
    Public Function GetCountryID(cName As String) As Integer
        Dim i, j As Integer
        j = 0
        For i = 0 To numCountries - 1
            If cName = FixName(CountryTable(i).name) Then
                j = CountryTable(i).id
                Exit For
            End If
        Next
        Return j
    End Function

    ''' <summary>
    ''' Row is a string converted with CInt, so it must hold a whole-number index within
    ''' CountryTable. The cleaned name "Israel ITO" is returned as "Israel"; any other name is
    ''' returned as FixName gives it.
    ''' </summary>
    Public Function GetCountryName(Row As String) As String
        Dim s As String = FixName(CountryTable(CInt(Row)).name)
        If s = "Israel ITO" Then
            s = "Israel"
        End If
        Return s
    End Function


    ''' <summary>
    ''' Same first-match scan over the first numAirports rows. An unknown id returns row 0.
    ''' </summary>
    Public Function GetAirportRow(ID As Integer) As Integer
        Dim i, j As Integer
        j = 0
        For i = 0 To numAirports - 1
            If AirportTable(i).id = ID Then
                j = i
                Exit For
            End If
        Next
        Return j
    End Function


    ''' <summary>
    ''' Returns the id of the first airport whose cleaned name equals AName, among airports whose
    ''' country belongs to a theater with the same base as the named theater. Each airport is tied
    ''' to a theater through country and theater lookups, so an unknown country or theater id falls
    ''' back to row 0 through those lookups' 0 default. Returns -1 when no airport matches.
    ''' </summary>
    Public Function GetAirportID(AName As String, Theater As String) As Integer
        Dim AirId As Integer = -1
        Dim ii, jj, TheaterId, CRow, theaterbase As Integer
        Dim cName As String
        Dim [lib] As New DorveTo.CampLib
        Dim DisplName As String, blnNoMatch As Boolean

        blnNoMatch = False

        ' An unknown theater name gives id 0. GetTheaterRow then picks the row whose id is 0, or
        ' row 0 if there is none.
        TheaterId = GetTheaterID(Theater)
        ii = GetTheaterRow(TheaterId)
        theaterbase = TheaterTable(ii).base
        ' Scans the full array length rather than numAirports, and the first name match ends the
        ' search.
        For i = 0 To AirportTable.Length - 1
            CRow = GetCountryRow(AirportTable(i).countryId)
            cName = [lib].FixName(CountryTable(CRow).name)
            jj = GetTheaterRow(CountryTable(CRow).theaterId)
            ' An airport counts as in the theater when the base of its country's theater equals
            ' the theater's base value.
            If TheaterTable(jj).base = theaterbase Then
                DisplName = [lib].FixName(AirportTable(i).name)
                If AName = DisplName Then
                    AirId = AirportTable(i).id
                    blnNoMatch = True
                    Exit For
                End If
            End If
        Next
        Return AirId
    End Function
    ''' <summary>
    ''' Returns the row index in AirportTable, not the airport id. The match is the airport whose
    ''' campaign id equals that of the objective ObjId resolves to through GetObjNr, limited to
    ''' airports whose country's theater has base intTheaterBase. Returns -1 when none matches.
    ''' </summary>
    Public Function GetAptFromObjId(ByVal ObjId As DorveTo.F4Structs.VU_ID) As Integer
        Dim ISOcntryId, CRow, ii, jj, objnr As Integer
        Dim AptId As Integer = -1

        objnr = GetObjNr(ObjId)
        For ii = 0 To AirportTable.Length - 1
            ' CType to DorveTo.CampaignBase throws an InvalidCastException if the objective entry
            ' is of an unrelated type.
            If CType(ObjectiveTable(objnr), DorveTo.CampaignBase).campId = AirportTable(ii).campId Then
                ISOcntryId = AirportTable(ii).countryId
                CRow = GetCountryRow(ISOcntryId)
                jj = GetTheaterRow(CountryTable(CRow).theaterId)
                ' An airport whose campaign id matches but whose country lies in a theater with a
                ' different base is skipped, and the scan continues.
                If intTheaterBase = TheaterTable(jj).base Then
                    AptId = ii
                    Exit For
                End If
            End If
        Next
        Return AptId
    End Function

    ''' <summary>
    ''' Same first-match scan over the first numAreas rows. An unknown id returns row 0.
    ''' </summary>
    Public Function GetAreaRow(ID As Integer) As Integer
        Dim i, j As Integer
        j = 0
        For i = 0 To numAreas - 1
            If AreaTable(i).id = ID Then
                j = i
                Exit For
            End If
        Next
        Return j
    End Function

    ''' <summary>
    ''' Parses one Group line into row grp of RackGroupTable: the first number after the label is
    ''' the entry count and the numbers after it are the entries. The label's length is worked out
    ''' from grp, so the digits in the line must match grp. "Group3 3 10 11 12" is read from column
    ''' 7 and gives count 3 with entries 10, 11 and 12.
    ''' </summary>
    Private Sub FillGroup(grp As Integer, Line As String)
        Dim A As Integer, B As Integer
        Dim tempword As Integer
        Dim N As Integer
        Dim parsedline As String = "", word As String
        ' start to parse the line
        If grp < 10 Then
            ' Skips the five letters of Group plus one digit; two- and three-digit group numbers
            ' skip one or two more columns.
            parsedline = Mid(Line, 7, Line.Length)
        ElseIf grp > 9 And grp < 100 Then
            parsedline = Mid(Line, 8, Line.Length)
        ElseIf grp > 99 Then
            parsedline = Mid(Line, 9, Line.Length)
        End If
        parsedline = Trim(parsedline)
        A = 1
        A = FirstSpace(parsedline)
        word = Mid(parsedline, 1, A)
        word = Trim(word)
        ' N is a local variable reset to 0 on each call, so a count that is not a number gives the
        ' row a count of 0 and no entries.
        If IsNumeric(word) Then
            N = CInt(word)
        End If
        ' Column 0 holds the entry count and columns 1 to the count hold the entries, so a count
        ' of 3 fills columns 0 through 3. The table is widened here to the largest count so far;
        ' a group past NumGroups still ends rack parsing in the caller's empty catch.
        If N > UBound(RackGroupTable, 2) Then ReDim Preserve RackGroupTable(UBound(RackGroupTable, 1), N)
        RackGroupTable(grp, 0) = N
        parsedline = Mid(parsedline, A, parsedline.Length)
        parsedline = Trim(parsedline)

        B = 1
        ' Reads exactly N more words and stores each in the next column, starting from 1.
        While B <> N + 1
            A = FirstSpace(parsedline)
            word = Mid(parsedline, 1, A)
            word = Trim(word)
            ' A word that is not a number repeats the last numeric entry read in this call, or 0
            ' if none has been read yet.
            If IsNumeric(word) Then
                tempword = CInt(word)
            End If
            RackGroupTable(grp, B) = tempword
            parsedline = Mid(parsedline, A, parsedline.Length)
            parsedline = Trim(parsedline)
            B = B + 1
        End While
    End Sub
    ''' <summary>
    ''' Parses one Rack line into RackObjectTable(Nr): the first number after the label is the CTid
    ''' and the second is the maxoccupancy. As in FillGroup, the label length follows from Nr, so
    ''' "Rack12 345 4" is read from column 7 and gives CTid 345 and maxoccupancy 4. A value that is
    ''' not a number is stored as 0.
    ''' </summary>
    Private Sub FillRack(Nr As Integer, Line As String)
        Dim A, N1, N2 As Integer
        Dim tempword As String, word As String
        Dim parsedline As String = ""

        ' start to parse the line
        If Nr < 10 Then
            ' Skips Rack plus one digit; two- and three-digit rack numbers skip one or two more
            ' columns.
            parsedline = Mid(Line, 6, Line.Length)
        ElseIf Nr > 9 And Nr < 100 Then
            parsedline = Mid(Line, 7, Line.Length)
        ElseIf Nr > 99 Then
            parsedline = Mid(Line, 8, Line.Length)
        End If
        parsedline = Trim(parsedline)
        A = 1
        A = FirstSpace(parsedline)
        tempword = Mid(parsedline, 1, A)
        tempword = Trim(tempword)
        If IsNumeric(tempword) Then N1 = CInt(tempword)
        ' An Nr beyond the bound set by NumRacks throws here, which ends reading in OpenRackData's
        ' catch.
        RackObjectTable(Nr).CTid = N1
        parsedline = Mid(parsedline, A, parsedline.Length)
        parsedline = Trim(parsedline)
        A = FirstSpace(parsedline)
        word = Mid(parsedline, 1, A)
        word = Trim(word)
        If IsNumeric(word) Then N2 = CInt(word)
        RackObjectTable(Nr).maxoccupancy = N2
    End Sub
#End Region
End Class
