' Fills the support-aircraft boxes of the kneeboard data card (tankers, AWACS, J-STAR) and renders
' the map image for the active profile. It also opens a campaign or TE file and rebuilds
' everything derived from it, and reselects a flight. OpenMission hands the chosen file to
' OpenFile, which loads the mission and fills the card. SelectNewFlight rebuilds the flight plan
' and every card section, then forces the lead seat, which opens the loadout dialog and reruns the
' performance calculation. State is shared through fclsMain, whose blnSelectingFlight flag is
' raised during these rebuilds and lowered before the final fills or redraw.
Imports System.IO
Imports System.Math
Imports System.Windows.Forms.ListBox
''' <summary>
''' contains the code to create the kneeboard data card
''' </summary>
''' <remarks></remarks>
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "Tanker Index"
    ''' <summary>
    ''' Fill table
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillTanker()

        ' Both lists are rebuilt from scratch with "No Tanker" at position 0, so a count above 1
        ' later means at least one matching track was added.
        cboTanker1.Items.Clear()
        cboTanker2.Items.Clear()
        cboTanker1.Items.Add("No Tanker")
        cboTanker2.Items.Add("No Tanker")

        ' An empty first track name is treated as having no tanker data: the lists keep only "No
        ' Tanker" and the tanker text boxes are left untouched.
        If fclsMain.tblTankerTrack(0).Name = Nothing Then
            Exit Sub
        End If

        ' The flight's window runs from departure at waypoint 0 to arrival at the arrival
        ' steerpoint, in the same time units as the track Time1/Time2 values compared below.
        Dim totalStart As UInt32 = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).Depart
        Dim totalEnd As UInt32 = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(fclsMain.SelFlightArrStpt).Arrive

        Dim firstIdx As Integer = -1
        Dim secondIdx As Integer = -1
        ' A track is kept when its window overlaps the flight's: it starts no later than the
        ' flight ends and ends no earlier than it starts. Example: for a flight from 1000 to 2000,
        ' a track from 1800 to 2500 is kept and one from 2100 to 3000 is not. Every overlapping
        ' track goes into both lists, but only the first two indices are remembered for the text
        ' boxes.
        For i As Integer = 0 To fclsMain.TankerNR - 1
            If (fclsMain.tblTankerTrack(i).Time1 <= totalEnd AndAlso fclsMain.tblTankerTrack(i).Time2 >= totalStart) Then
                If firstIdx = -1 Then
                    firstIdx = i
                ElseIf secondIdx = -1 Then
                    secondIdx = i
                End If
                cboTanker1.Items.Add(fclsMain.tblTankerTrack(i).Name)
                cboTanker2.Items.Add(fclsMain.tblTankerTrack(i).Name)
            End If
        Next

        ' Only the "No Tanker" entry present means nothing overlapped, so FirstTanker is set to -1
        ' and no tanker details are written.
        If cboTanker1.Items.Count > 1 Then
            FirstTanker = firstIdx
        Else
            FirstTanker = -1
            Exit Sub
        End If

        Dim TCN As String = fclsMain.tblTankerTrack(FirstTanker).Tcn
        Dim TankerN As Integer
        Dim Time1 As String
        Dim Time2 As String

        ' VB compares a string to Nothing as an empty string, so an empty TCN skips the
        ' conversion. Otherwise the last character is dropped, the number is mirrored around 63
        ' and shown with a Y suffix. Example: "10X" gives 10, then 73, then "73Y"; "70X" gives 70,
        ' then 7, then "7Y".
        If TCN <> Nothing Then
            TCN = Mid(TCN, 1, TCN.Length - 1)
            If IsNumeric(TCN) = True Then
                TankerN = CInt(TCN)
            End If

            If TankerN >= 64 Then
                TankerN -= 63
            Else
                TankerN += 63
            End If

            TCN = CStr(TankerN) & "Y"
        End If

        txtTanker1.Text = fclsMain.tblTankerTrack(FirstTanker).Name & " - " &
            fclsMain.tblTankerTrack(FirstTanker).VehType
        ' Each formatted time loses its last three characters before the two are joined into the
        ' "start - end" notes text.
        Time1 = L.GetTime(fclsMain.tblTankerTrack(FirstTanker).Time1)
        Time1 = Mid(Time1, 1, Time1.Length - 3)
        Time2 = L.GetTime(fclsMain.tblTankerTrack(FirstTanker).Time2)
        Time2 = Mid(Time2, 1, Time2.Length - 3)
        txtTanker1_Notes.Text = Time1 & " - " & Time2
        txtTanker1_TCN.Text = TCN
        txtTanker1_Loc.Text = fclsMain.tblTankerTrack(FirstTanker).Loc

        ' A count above 2 means a second overlapping track was added, and secondIdx then holds its
        ' index.
        If cboTanker2.Items.Count > 2 Then
            SecondTanker = secondIdx
        Else
            SecondTanker = -1
            Exit Sub
        End If

        ' Same TCN conversion, time trimming and box filling as for the first tanker, applied to
        ' the second overlapping track.
        If fclsMain.tblTankerTrack(SecondTanker).Name <> Nothing Then


            TCN = fclsMain.tblTankerTrack(SecondTanker).Tcn
            If TCN <> Nothing Then
                TCN = Mid(TCN, 1, TCN.Length - 1)
                If IsNumeric(TCN) = True Then
                    TankerN = CInt(TCN)
                End If

                If TankerN >= 64 Then
                    TankerN -= 63
                Else
                    TankerN += 63
                End If
                TCN = CStr(TankerN) & "Y"
            End If

            txtTanker2.Text = fclsMain.tblTankerTrack(SecondTanker).Name & " - " &
                fclsMain.tblTankerTrack(SecondTanker).VehType
            Time1 = L.GetTime(fclsMain.tblTankerTrack(SecondTanker).Time1)
            Time1 = Mid(Time1, 1, Time1.Length - 3)
            Time2 = L.GetTime(fclsMain.tblTankerTrack(SecondTanker).Time2)
            Time2 = Mid(Time2, 1, Time2.Length - 3)
            txtTanker2_Notes.Text = Time1 & " - " & Time2
            txtTanker2_TCN.Text = TCN
            txtTanker2_Loc.Text = fclsMain.tblTankerTrack(SecondTanker).Loc
        End If

    End Sub
#End Region

#Region "AWACS"
    ''' <summary>
    ''' Fill table
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillAwacs()

        ' Only the first AWACS track entry is shown. SelectNewFlight calls this only when
        ' fclsMain.Awacs has reported a nonzero AwacsNR.
        txtAWACS.Text = fclsMain.tblAwacsTrack(0).Name & " - " &
            fclsMain.tblAwacsTrack(0).VehType
        Dim Time1 As String = L.GetTime(fclsMain.tblAwacsTrack(0).Time1)
        Time1 = Mid(Time1, 1, Time1.Length - 3)
        Dim Time2 As String = L.GetTime(fclsMain.tblAwacsTrack(0).Time2)
        Time2 = Mid(Time2, 1, Time2.Length - 3)
        txtAWACS_Notes.Text = Time1 & " - " & Time2
        txtAWACS_Loc.Text = fclsMain.tblAwacsTrack(0).Loc

    End Sub
#End Region

#Region "J-STAR"
    ''' <summary>
    ''' Fill J-STAR data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillJSTAR()

        ' Only the first J-STAR track entry is shown. SelectNewFlight calls this only when
        ' fclsMain.JSTAR has reported a nonzero JstarNR.
        txtJSTAR.Text = fclsMain.tblJSTARTrack(0).Name & " - " &
            fclsMain.tblJSTARTrack(0).VehType
        Dim Time1 As String = L.GetTime(fclsMain.tblJSTARTrack(0).Time1)
        Time1 = Mid(Time1, 1, Time1.Length - 3)
        Dim Time2 As String = L.GetTime(fclsMain.tblJSTARTrack(0).Time2)
        Time2 = Mid(Time2, 1, Time2.Length - 3)
        txtJSTAR_Notes.Text = Time1 & " - " & Time2
        txtJSTAR_Loc.Text = fclsMain.tblJSTARTrack(0).Loc

    End Sub
#End Region

    ''' <summary>
    ''' Create the map for the selected profile and place it
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FillMap()

        ' Nothing is drawn until the main form reports loaded data.
        If Not fclsMain.blnLoaded Then Exit Sub

        Dim b As Bitmap

        Dim s As String = fclsMain.cntDTC.strProfile
        ' "Else" and "None" redraw the main map with the selecting flag cleared before taking its
        ' bitmap. PopUp, HADB and TOSS take the bitmap from their own control's Draw(True). Any
        ' other profile takes CreateSaveMap without a redraw.
        If s = "Else" Then

            fclsMain.blnSelectingFlight = False
            fclsMain.Draw(True)
            b = fclsMain.CreateSaveMap

        ElseIf s = "None" Then

            fclsMain.blnSelectingFlight = False
            fclsMain.Draw(True)
            b = fclsMain.CreateSaveMap

        Else

            If s = "PopUp" Then
                b = fclsMain.cntPopUp.Draw(True)
            ElseIf s = "HADB" Then
                b = fclsMain.cntHADB.Draw(True)
            ElseIf s = "TOSS" Then
                b = fclsMain.cntTOSS.Draw(True)

            Else
                b = fclsMain.CreateSaveMap
            End If

        End If

        ' PlaceMap receives whichever bitmap the profile branch produced.
        PlaceMap(b)
    End Sub

#Region "Create Flight Plan"
    ''' <summary>
    ''' Toggle between formation and swing flight plan
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetSwingFltpln()

        ' Flips between formation and swing layouts and rebuilds the flight plan table so it
        ' matches the new label.
        If blnSwingFlpn Then
            lblFormation.Text = "Form"
            blnSwingFlpn = False
        Else
            lblFormation.Text = "Swing"
            blnSwingFlpn = True
        End If

        FillFlightplan()

    End Sub
#End Region

#Region "Open Mission"
    ''' <summary>
    ''' Open a new campaign or TE
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub OpenMission()
        Dim ofdOpen As OpenFileDialog = New OpenFileDialog
        ' The extension is read before the defaults below are applied, so it reflects whatever
        ' strLastTeFile held on entry.
        Dim Ext As String = Path.GetExtension(fclsMain.strLastTeFile)
        ' On first use the dialog is pointed at the campaign directory with a default .tac file
        ' name.
        If fclsMain.strLastMissionDir = "" Then
            fclsMain.strLastMissionDir = fclsMain.campaigndir
            fclsMain.strLastTeFile = fclsMain.campaigndir & "-BMS5-001 Multinational War.tac"
        End If

        With ofdOpen
            .Title = "Open Campaign or TE"
            .InitialDirectory = Path.GetDirectoryName(fclsMain.strLastTeFile)
            .FileName = Path.GetFileName(fclsMain.strLastTeFile)
            .DefaultExt = Ext
            .Filter = "all|*.cam;*.tac;*.trn|(*.cam)|*.cam|(*.tac)|*.tac|(*.trn)|*.trn"

            ' FilterIndex is 1-based and follows the order of the filter pairs: 1 all, 2 .cam, 3
            ' .tac, 4 .trn.
            If Ext = ".cam" Then
                .FilterIndex = 2
            ElseIf Ext = ".tac" Then
                .FilterIndex = 3
            ElseIf Ext = ".trn" Then
                .FilterIndex = 4
            Else
                .FilterIndex = 1
            End If

        End With

        If ofdOpen.ShowDialog() = DialogResult.OK Then
            OpenFile(ofdOpen.FileName)
        End If

        ' The dialog is disposed whether or not a file was chosen.
        ofdOpen.Dispose()
    End Sub

    ''' <summary>
    ''' Open file
    ''' </summary>
    ''' <param name="fName"></param>
    ''' <remarks></remarks>
    Public Sub OpenFile(ByVal fName As String)
        ' A missing file only shows a message; no mission state is changed.
        If Not File.Exists(fName) Then
            MessageBox.Show("File not found.", "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            fclsMain.blnSelectingFlight = True
            Dim temp As String
            Dim DirName As String
            Dim Extension As String = Path.GetExtension(fclsMain.strLastTeFile)
            Dim FileName As String = LCase(Path.GetFileNameWithoutExtension(fName))

            Dim Extension2 As String = LCase(Path.GetExtension(fName))
            ' The file name is lower-cased, so save0, save1, save2 and te_new are rejected in any
            ' letter case before any fclsMain path is set.
            If FileName = "save0" Or FileName = "save1" Or FileName = "save2" Or FileName = "te_new" Then
                MessageBox.Show("You can't open a " & FileName & Extension2 & " file", "Warning", MessageBoxButtons.OK)
                Exit Sub
            End If
            fclsMain.TeFile = fName
            DirName = Path.GetDirectoryName(fName)
            ' The weather and fmap files are expected next to the mission file with the same base
            ' name and the extensions .twx and .fmap.
            fclsMain.WeatherFile = DirName & "\" & Path.GetFileNameWithoutExtension(fName) & ".twx"
            fclsMain.WxFmapFile = DirName & "\" & Path.GetFileNameWithoutExtension(fName) & ".fmap"

            fclsMain.strLastTeFile = fclsMain.TeFile
            fclsMain.strLastMissionDir = Path.GetDirectoryName(fName)
            Dim InList As Boolean = False
            ' The first theater entry whose lower-cased name appears anywhere in the mission
            ' directory path is selected.
            For i As Integer = 0 To fclsMain.tscTheater.Items.Count - 1
                temp = LCase(fclsMain.tscTheater.Items(i).ToString)
                If InStr(LCase(fclsMain.strLastMissionDir), temp) > 0 Then
                    fclsMain.tscTheater.SelectedIndex = i
                    InList = True
                    Exit For
                End If
            Next

            ' If no theater name matches the path, Korea is selected, provided it is in the list
            ' and not already current.
            If InList = False Then
                If fclsMain.tscTheater.Text <> "Korea" And fclsMain.tscTheater.Items.Contains("Korea") Then fclsMain.tscTheater.SelectedItem = "Korea"
            End If

            '----------------------------------------------------
            ' load ppt for this theater
            '-----------------------------------------------------
            Dim tmppath As String = LCase(Path.GetDirectoryName(fclsMain.TeFile))
            ' Both paths are lower-cased, so the PPT file is reread only when the mission
            ' directory differs from the loaded PptPath, ignoring case.
            If tmppath <> LCase(fclsMain.PptPath) Then
                fclsMain.ReadPPT(tmppath & "\ppt.ini", False)
            End If

            strMission = Path.GetFileNameWithoutExtension(fclsMain.TeFile)
            Extension = LCase(Path.GetExtension(fclsMain.TeFile))
            ' Only .cam counts as a campaign; .tac and .trn files are both handled as TE.
            If Extension = ".cam" Then
                blnCampaign = True
                fclsMain.cntDTC.blnCamp_TE = True
            Else
                blnCampaign = False
                fclsMain.cntDTC.blnCamp_TE = False
            End If
            fclsMain.cntDTC.Camp_TE()

            Dim campfile As Integer
            ' This assumes a four-character extension including the dot, leaving the directory
            ' with its trailing separator. Example: "C:\x\foo.tac" has length 12 and mission name
            ' "foo", so 12 - 3 - 4 = 5 and campaigndir becomes "C:\x\".
            campfile = fclsMain.TeFile.Length - strMission.Length - 4

            fclsMain.campaigndir = fclsMain.TeFile.Substring(0, campfile)

            fclsMain.strMissionFile = fclsMain.campaigndir & strMission & ".ini"

            ' A companion .ini with the mission's name is loaded into the DTC control when
            ' present. Without it, the mission-to-DTC copy buttons are hidden.
            If File.Exists(fclsMain.strMissionFile) Then
                fclsMain.cntDTC.GetTEFile(fclsMain.strMissionFile, False)
            Else
                fclsMain.cntDTC.btnCopyStptMtoC.Visible = False
                fclsMain.cntDTC.btnCopyLineMtoC.Visible = False
                fclsMain.cntDTC.btnCopyPptMtoC.Visible = False
            End If

            ' The card and tables are cleared before LoadTE, so no data from the previous mission
            ' mixes with the new one.
            ClearDatacard()

            fclsMain.ClearTables()
            fclsMain.LoadTE()
            fclsMain.FillArea()

            fclsMain.ReadSearchRadars()

            ' Weather is read only when blnVersion is set and a flight is selected. The fmap file
            ' is read only when the weather model is 3.
            If blnVersion Then
                If (fclsMain.SelFlightNr <> -1) Then
                    blnWth = fclsMain.ReadWeather(fclsMain.WeatherFile)
                    If blnWth Then
                        If BasicWeather.Model = 3 Then
                            fclsMain.GetFmap()
                        End If
                    End If
                End If
            End If

            ' ATIS text and the weather list are built only from successfully read weather with a
            ' flight selected. Otherwise both ATIS strings are cleared and the label is refreshed
            ' empty.
            If blnWth Then
                If fclsMain.SelFlightNr <> -1 Then
                    CreateAtis()
                    CreateWeatherList()
                End If
            Else
                Atis1 = ""
                Atis2 = ""
                FillAtisLabel()
            End If

            CheckForBackUpDatacard()
            ' The selecting flag is lowered before the card fills and the redraw below.
            fclsMain.blnSelectingFlight = False
            FillDataCard()
            FillCommCardPackages()
            FillCommCard()

            fclsMain.Draw(True)
            fclsMain.UpdateRecent()
        End If

    End Sub
#End Region

#Region "Select Flight"
    ''' <summary>
    ''' Select flight
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SelectNewFlight(ByVal ByButton As Boolean)


        Dim mycallsign As String
        Dim blnDtcLoaded As Boolean = False
        fclsMain.blnSelectingFlight = True

        ClearDatacard()

        ' The callsign is the callsign-table name for the flight's callsign_id followed by its
        ' callsign number.
        mycallsign = fclsMain.CallsignTable(fclsMain.FlightTable(fclsMain.SelFlightNr).callsign_id).Name & fclsMain.FlightTable(fclsMain.SelFlightNr).callsign_num

        strCallsign = mycallsign
        Dim iRes As DialogResult
        ' The question is asked for campaigns, or for TEs with a mission DTC loaded. Only a Yes
        ' answer makes CreateFlightplan use the DTC steerpoints; No, or no prompt at all, uses the
        ' mission file.
        If blnCampaign = True Then
            iRes = MessageBox.Show("Did you save the DTC for THIS flight in BMS?" & Chr(13) & Chr(10) _
               & "(flight callsign: " & mycallsign & ")" &
               Chr(13) & Chr(10) & Chr(13) & Chr(10) _
               & "If you are not sure, choose NO." &
               Chr(13) & Chr(10) & Chr(13) & Chr(10) _
               & "If you answer YES, the STPT data from the DTC is used." & Chr(13) & Chr(10) _
               & "If you answer NO, the STPT data from the mission file (.tac/.cam) is used." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
               & fclsMain.TeFile, "Question",
               MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If iRes = DialogResult.Yes Then
                blnDtcLoaded = True
            End If
        ElseIf fclsMain.cntDTC.blnMissionDtcLoaded = True Then
            iRes = MessageBox.Show("Did you save the DTC for THIS flight in BMS?" & Chr(13) & Chr(10) _
               & "(flight callsign: " & mycallsign & ")" &
               Chr(13) & Chr(10) & Chr(13) & Chr(10) _
               & "If you are not sure, choose NO." &
               Chr(13) & Chr(10) & Chr(13) & Chr(10) _
               & "If you answer YES, the STPT data from the DTC is used." & Chr(13) & Chr(10) _
               & "If you answer NO, the STPT data from the mission file (.tac/.cam) is used." & Chr(13) & Chr(10) & Chr(13) & Chr(10) _
               & fclsMain.TeFile, "Question",
               MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If iRes = DialogResult.Yes Then
                blnDtcLoaded = True
            End If

        End If
        ' Repaints the control after the dialog closes, before the lengthy rebuild.
        Refresh()

        ' A flight plan failure is only reported; the remaining fills still run.
        Try
            CreateFlightplan(blnDtcLoaded)
        Catch ex As Exception
            MessageBox.Show("Failed to create flightplan.")
        End Try
        fclsMain.cntDTC.FillLabelsSTPT()

        FillPackages()

        FillAutoPackages()
        FillAutoFlight()
        FillDataCard()
        FillCommCardPackages()
        FillCommCard()
        FillBullseye()
        DepAirport()
        ArrAirport()
        AltnAirport()
        FillAptLabels()
        FillFlightplan()
        FillMissionBriefing()

        fclsMain.setPackageSelection()

        SetMapLocation()

        lblTime.Text = L.GetTimeDay(fclsMain.CampaignTable(0).CurrentTime)

        ' Each support table is built first, and its card section is filled only when that table's
        ' count is nonzero.
        fclsMain.Tankers()
        If fclsMain.TankerNR <> 0 Then FillTanker()

        fclsMain.Awacs()
        If fclsMain.AwacsNR <> 0 Then FillAwacs()


        fclsMain.JSTAR()
        If fclsMain.JstarNR <> 0 Then

            FillJSTAR()
        End If

        fclsMain.SAMs()

        ' Resets the seat choice to lead. SelectPilotSeat then opens the loadout dialog for that
        ' seat.
        rbnLead.Checked = True

        SelectPilotSeat()
        fclsMain.blnSelectingFlight = False

        ' The map is redrawn here only when the selection did not come from a button.
        If ByButton = False Then
            fclsMain.Draw(False)
        End If


    End Sub

#End Region

    ''' <summary>
    ''' Shows the loadout dialog modally for the current pilot seat. For non-F16 aircraft, it then
    ''' copies the empty, internal fuel and maximum weights from the vehicle data entry into the
    ''' performance control before FuelNonF16 runs.
    ''' </summary>
    Private Sub SetLoadout()
        Dim frmLoadout As New fclsLoadout
        frmLoadout.Version = blnVersion
        frmLoadout.DoClose = True
        frmLoadout.Visible = False

        frmLoadout.PilotSeat = SelPilotSeat

        frmLoadout.ShowDialog()
        frmLoadout.Dispose()

        ' The aircraft type comes from the selected flight's vehicle, and its name is used to look
        ' up the vehicle data index.
        If IsF16(fclsMain.GetFlightVehId(fclsMain.SelFlightNr)) = False Then
            Dim vehicle As String = fclsMain.GetFlightVehName(fclsMain.GetFlightNr(fclsMain.FlightTable(fclsMain.SelFlightNr).id))
            Dim VCD_ID As Integer = fclsMain.GetVCDIDfromName(vehicle)
            fclsMain.cntPerformance.intEmpty = CInt(fclsMain.VehicleDataEntries(VCD_ID).EmptyWt)
            fclsMain.cntPerformance.intIntFuel = CInt(fclsMain.VehicleDataEntries(VCD_ID).FuelWt)
            fclsMain.cntPerformance.intMax = CInt(fclsMain.VehicleDataEntries(VCD_ID).MaxWt)
            FuelNonF16()
        End If

    End Sub

    Private Sub SelectPilotSeat()

        ' Seats map to 1–4 in the order lead, wing, element lead, element wing. If no radio button
        ' is checked, SelPilotSeat keeps its previous value.
        If rbnLead.Checked = True Then
            SelPilotSeat = 1
        ElseIf rbnWing.Checked = True Then
            SelPilotSeat = 2
        ElseIf rbnElmLead.Checked = True Then
            SelPilotSeat = 3
        ElseIf rbnElmWing.Checked = True Then
            SelPilotSeat = 4
        End If

        ' The loadout must run before ProgramFlow so the performance calculation sees the weights
        ' it sets.
        SetLoadout()

        fclsMain.cntPerformance.ProgramFlow()

    End Sub

End Class
