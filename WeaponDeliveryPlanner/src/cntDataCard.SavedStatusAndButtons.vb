' Reflects save state on the card's panels and handles the card's buttons and runway boxes, mostly
' by delegating to shared state and methods on fclsMain and its cntDTC control. Weather, ATIS and
' unit buttons flip flags and then rebuild the ATIS text and weather list, but only once weather
' has been read (blnWth). The two data card buttons build a Mission, Package and Flight folder
' chain from strMission, fclsMain.SelPackageName and lblCallsign1.Text, keeping it in the
' MissionDir, PackageDir and FlightDir fields. The card directory button later reads those same
' fields, so it opens the folder left by the last load or save.
Imports System.IO
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Drives a pair of indicator panels: OnOff False hides both, otherwise exactly one shows,
    ''' green when blnCallsignSaved is True and red when it is False. Each branch sets both panels,
    ''' so neither state can leave green and red showing together.
    ''' </summary>
    Sub CheckCallsignSaved(ByVal blnCallsignSaved As Boolean, ByVal OnOff As Boolean)
        If OnOff = False Then
            pnlCallsignGreen.Visible = False
            pnlCallsignRed.Visible = False
        Else
            If blnCallsignSaved = True Then
                pnlCallsignGreen.Visible = True
                pnlCallsignRed.Visible = False
            Else
                pnlCallsignRed.Visible = True
                pnlCallsignGreen.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same two-panel pattern as CheckCallsignSaved, applied to the mission panels: OnOff False
    ''' blanks both, otherwise blnMissionSaved picks green or red.
    ''' </summary>
    Sub CheckMissionSaved(ByVal blnMissionSaved As Boolean, ByVal OnOff As Boolean)
        If OnOff = False Then
            pnlMissionGreen.Visible = False
            pnlMissionRed.Visible = False
        Else
            If blnMissionSaved = True Then
                pnlMissionGreen.Visible = True
                pnlMissionRed.Visible = False
            Else
                pnlMissionRed.Visible = True
                pnlMissionGreen.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when fName does not exist. Otherwise it loads the file through cntDTC, marks
    ''' the mission as unsaved, and then refreshes the indicators; the flag has to be set before
    ''' Check_Saved_Status so the refresh shows the new state.
    ''' </summary>
    Private Sub GetIni(ByVal fName As String)
        If File.Exists(fName) Then
            fclsMain.cntDTC.GetTEFile(fName, True)
            fclsMain.cntDTC.blnMissionSaved = False
            fclsMain.cntDTC.Check_Saved_Status()
        End If
    End Sub

#Region "ComboBox Events"

    ''' <summary>
    ''' Each runway box refreshes only its own airport block, whether departure, arrival or
    ''' alternate.
    ''' </summary>
    Private Sub cboDepRWY_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboDepRWY.SelectedIndexChanged
        SetDepApt()
    End Sub

    Private Sub cboArrRWY_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboArrRWY.SelectedIndexChanged
        SetArrApt()
    End Sub

    Private Sub cboAltnRWY_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAltnRWY.SelectedIndexChanged
        SetAltnApt()
    End Sub

    ''' <summary>
    ''' One handler serves the MouseLeave event of all three runway boxes, so leaving any of them
    ''' hides the runway selection.
    ''' </summary>
    Private Sub cboDepRWY_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles cboAltnRWY.MouseLeave, cboArrRWY.MouseLeave, cboDepRWY.MouseLeave
        HideRwySel()
    End Sub
#End Region

    ''' <summary>
    ''' Loads the mission and redraws the map, then marks both callsign and mission as saved before
    ''' refreshing the indicators. When the install path is unknown, it instead opens the DTC view
    ''' on its first tab so the user can set that path.
    ''' </summary>
    Private Sub btnOpenTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If fclsMain.blnFalconFound = True Then
            OpenMission()
            FillMap()
            fclsMain.cntDTC.blnCallsignSaved = True
            fclsMain.cntDTC.blnMissionSaved = True
            fclsMain.cntDTC.Check_Saved_Status()
        Else
            MessageBox.Show("No Falcon install found by WDP, show WDP where Falcon is installed", "Caution")
            fclsMain.tsbDTC.PerformClick()
            fclsMain.cntDTC.tabDTC.SelectedIndex = 0
        End If
    End Sub

#Region "Buttons"

    ''' <summary>
    ''' blnWth is re-read from the weather file only when blnVersion is True; otherwise the value
    ''' from an earlier read stands. Weather model 3 also triggers fclsMain.GetFmap. Nothing is
    ''' rebuilt while blnWth is False.
    ''' </summary>
    Private Sub btnWeather_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWeather.Click
        If blnVersion = True Then
            blnWth = fclsMain.ReadWeather(fclsMain.WeatherFile)
            If blnWth = True Then
                If BasicWeather.Model = 3 Then fclsMain.GetFmap()
            End If
        End If
        If blnWth = True Then
            CreateAtis()
            CreateWeatherList()
        End If
    End Sub

    ''' <summary>
    ''' Flips blnAtis before rebuilding, so CreateAtis sees the new setting. With no weather read,
    ''' both ATIS lines are set to empty and the label is refilled, which blanks the displayed ATIS.
    ''' </summary>
    Private Sub btnATIS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnATIS.Click

        If blnAtis = True Then
            blnAtis = False
        Else
            blnAtis = True
        End If
        If blnWth = True Then
            CreateAtis()
            CreateWeatherList()
        Else
            Atis1 = ""
            Atis2 = ""
            FillAtisLabel()
        End If
    End Sub

    ''' <summary>
    ''' Flips the distance unit flag and then rebuilds the weather texts if weather is loaded.
    ''' FillCommCard runs in every case, so the comm card picks up the unit change even when no
    ''' weather has been read.
    ''' </summary>
    Private Sub btnKmSm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKmSm.Click
        If blnKmSm = True Then
            blnKmSm = False
        Else
            blnKmSm = True
        End If
        If blnWth = True Then
            CreateAtis()
            CreateWeatherList()
        End If
        FillCommCard()
    End Sub

    ''' <summary>
    ''' The dialog is modal and is disposed right after it closes; it is created fresh on each
    ''' click.
    ''' </summary>
    Private Sub btnViewMilCodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnViewMilCodes.Click
        Dim frm As New fclsMilCodes
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The same button both starts and stops the background timer, chosen by bgwTimer.IsBusy.
    ''' Stopping also clears blnCloseProgram, so a cancelled countdown cannot later close the
    ''' program.
    ''' </summary>
    Private Sub btnTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimer.Click
        If bgwTimer.IsBusy Then
            btnTimer.Text = "Start Timer"
            blnCloseProgram = False
            bgwTimer.CancelAsync()
        Else                    'Display Start Timer Form to enter Time or Shutdown entries
            Dim frm As New fclsTimer
            Dim Result As DialogResult = frm.ShowDialog()
            If Result = DialogResult.Yes Then
                blnCloseProgram = frm.blnClose
                btnTimer.Text = "Time to go 3:00"
                Refresh()
                fclsMain.SaveCallsign_DTC(False)        'Update Callsigns: - closer to 3 min, could have more Sequence# from IDM
                ' This has to be set before RunWorkerAsync, since CancelAsync throws on a worker
                ' that does not support cancellation.
                bgwTimer.WorkerSupportsCancellation = True 'Allow for a cancel
                bgwTimer.RunWorkerAsync()                  'Start the BackgroundWorker
            End If
            frm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' When CamTeTrn is 0, callsigns are saved with True, and the TE file is written as "Backup"
    ''' only when a backup ini was loaded. Any other CamTeTrn value saves callsigns with False and
    ''' writes the TE as "Both". Both paths set blnCamp_TE.
    ''' </summary>
    Private Sub btnSaveDTC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveDTC.Click
        If fclsMain.CamTeTrn = 0 Then
            fclsMain.SaveCallsign_DTC(True)
            fclsMain.cntDTC.blnCamp_TE = True
            If fclsMain.blnBackupIniLoaded = True Then fclsMain.SaveTE_DTC("Backup")
        Else
            fclsMain.SaveCallsign_DTC(False)
            fclsMain.SaveTE_DTC("Both")
            fclsMain.cntDTC.blnCamp_TE = True
        End If
    End Sub

    Private Sub btnGetDTC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetDTC.Click
        fclsMain.cntDTC.OpenTEFile()
    End Sub

    ''' <summary>
    ''' Yes is the only answer that acts; No and Cancel leave everything as it was. Each of the five
    ''' package rows whose column 6 holds "1" re-enables its callsign radio button. No button is
    ''' disabled here.
    ''' </summary>
    Private Sub btnChangeToFlight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeToFlight.Click
        If MessageBox.Show("Selecting a different Flight, flightplan might not match!" & Chr(13) & Chr(10) & "Do you want to continue?",
                           "Caution",
                           MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
            If fclsMain.cntDataCard.strPackage(0, 6) = "1" Then rbnCallsign1.Enabled = True
            If fclsMain.cntDataCard.strPackage(1, 6) = "1" Then rbnCallsign2.Enabled = True
            If fclsMain.cntDataCard.strPackage(2, 6) = "1" Then rbnCallsign3.Enabled = True
            If fclsMain.cntDataCard.strPackage(3, 6) = "1" Then rbnCallsign4.Enabled = True
            If fclsMain.cntDataCard.strPackage(4, 6) = "1" Then rbnCallsign5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works out the dialog's start folder from the mission, package and first callsign, dropping
    ''' each empty part. For example, mission "M1", no package and callsign "TQR61" give FlightDir =
    ''' ProgramPath\DataCards\M1\TQR61. These values are stored in the shared fields that
    ''' btnDatacardLocation reads.
    ''' </summary>
    Private Sub btnLoadDataCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadDataCard.Click
        Dim StartDir As String  'Starting Directory
        Dim FilePath As String  'Starting file, Mission / Package directory can be empty also
        Dim dlg As New OpenFileDialog

        If strMission = "" Then
            MissionDir = fclsMain.ProgramPath & "\DataCards"
        Else
            MissionDir = fclsMain.ProgramPath & "\DataCards\" & strMission
        End If
        If fclsMain.SelPackageName = "" Then
            PackageDir = MissionDir
        Else
            PackageDir = MissionDir & "\" & fclsMain.SelPackageName  'from Load/Save frame title
        End If
        If lblCallsign1.Text = "" Then
            FlightDir = PackageDir
        Else
            FlightDir = PackageDir & "\" & lblCallsign1.Text
        End If
        ' When the flight folder exists the dialog starts there; otherwise both the folder and the
        ' pattern fall back to DataCards. In either case Path.GetFileName reduces FilePath to
        ' "*.bdc", which the dialog uses as its initial name filter.
        If Directory.Exists(FlightDir) Then
            FilePath = PackageDir & "\*.bdc"
            StartDir = FlightDir
        Else
            FilePath = fclsMain.ProgramPath & "\DataCards\*.bdc"
            StartDir = fclsMain.ProgramPath & "\DataCards"
        End If
        With dlg
            .Title = "Load backup DataCard File"
            .InitialDirectory = StartDir
            .FileName = Path.GetFileName(FilePath)
            .DefaultExt = ".bdc"
            .Filter = "Backup DataCard (*.bdc)|*.bdc"
        End With
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            FilePath = dlg.FileName  'Selected Filename and Path updated
            DatacardFile = FilePath
            ' fclsMain.CurrentCard picks which part is loaded: 3 briefing, 1 data card, 2 comm
            ' card. Any other value loads nothing, but the path is still stored in DatacardFile
            ' and the map is still redrawn.
            If fclsMain.CurrentCard = 3 Then            'Briefing card
                LoadBriefingCard(FilePath)
            ElseIf fclsMain.CurrentCard = 1 Then        'Datacard
                LoadDataCard(FilePath)
                FillDataCard()
            ElseIf fclsMain.CurrentCard = 2 Then        'Commcard
                LoadCommCard(FilePath)
                FillCommCard()
            End If
            FillMap()
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Asks for the mission and package, creates the Mission, Package and Flight folders one level
    ''' at a time, and then saves the .bdc file plus a JPG set through the save dialog. A folder
    ''' that cannot be created stops everything with a message, before any file is written.
    ''' </summary>
    Private Sub btnSaveDataCard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveDataCard.Click
        Dim CardFile As String  'par to end like: \Datacards\Missions\MissionName\Packages\Package_2\TQR61.bdc
        Dim frm As New fclsPackageNr
        Dim dlg As New SaveFileDialog

        frm.MissionName = strMission
        frm.Package = fclsMain.SelPackageName   'from Load/Save frame title
        frm.ShowDialog()
        ' A dialog shown with ShowDialog is not disposed when it closes: it is disposed here (its
        ' results stay readable), on this thread, not later by Mono's finalizer thread.
        frm.Dispose()

        If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then
            dlg.Dispose()
            Exit Sub
        End If
        ' From here on the dialog's results replace strMission and SelPackageName, so every later
        ' path uses the names the user confirmed.
        strMission = frm.MissionName        'Needed for paths - directorys, can be updated in frmPackageNr
        fclsMain.SelPackageName = frm.Package  'Save to package for DataCard path

        ' The fallback ends in "\", and MissionDir is built by plain appending, so DataCardPath
        ' has to end with a separator. When the callsign is empty, FlightDir is PackageDir
        ' followed by "\".
        If Directory.Exists(fclsMain.DataCardPath) = False Then fclsMain.DataCardPath = fclsMain.ProgramPath & "\DataCards\"
        MissionDir = fclsMain.DataCardPath & strMission
        PackageDir = MissionDir & "\" & fclsMain.SelPackageName
        FlightDir = PackageDir & "\" & lblCallsign1.Text

        If Directory.Exists(MissionDir) = False Then
            Try
                Directory.CreateDirectory(MissionDir)
            Catch ex As Exception
                MessageBox.Show("Could not create directory: " & ex.Message, "Caution")
                dlg.Dispose()
                Exit Sub
            End Try
        End If

        If Directory.Exists(PackageDir) = False Then
            Try
                Directory.CreateDirectory(PackageDir)
            Catch ex As Exception
                MessageBox.Show("Could not create directory: " & ex.Message, "Caution")
                dlg.Dispose()
                Exit Sub
            End Try
        End If

        If Directory.Exists(FlightDir) = False Then
            Try
                Directory.CreateDirectory(FlightDir)
            Catch ex As Exception
                MessageBox.Show("Could not create directory: " & ex.Message, "Caution")
                dlg.Dispose()
                Exit Sub
            End Try
        End If

        ' A callsign label that is empty or a single space gives PackageDir\DataCard.bdc; any
        ' other callsign gives FlightDir\<callsign>.bdc.
        If lblCallsign1.Text = "" Then
            CardFile = PackageDir & "\DataCard.bdc"
        ElseIf lblCallsign1.Text = " " Then
            CardFile = PackageDir & "\DataCard.bdc"
        Else
            CardFile = FlightDir & "\" & lblCallsign1.Text & ".bdc"
        End If
        With dlg
            .Title = "Backup DataCard"
            .DefaultExt = ".bdc"
            .Filter = "Backup DataCard (*.bdc)|*.bdc"
            .InitialDirectory = FlightDir
            .FileName = lblCallsign1.Text
        End With
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim OutMsg As String
            Dim DepLay As String, ArrLay As String, AltLay As String   'Path, imagefiles layouts
            Dim FileID As Integer, RowID As Integer, CountryRow As Integer, CountryName As String    'Get ImageFile data
            Dim BriefPic As String, WxPic As String, DatacardPic As String, DatacardLeft As String, DatacardRight As String, CommcardPic As String
            Dim CommcardLeft As String, CommcardRight As String, MapPic As String, L1A2PicLeft As String, L1A2PicRight As String
            Dim AltName As String   'Layout file name
            Dim PicOK As Boolean, PicLeftOK As Boolean, PicRightOK As Boolean
            Dim BriefExt As String, CurBriefFile As String, NewBriefFile As String
            Dim CurIniFile As String
            Dim KneePath As String, lneeDCName As String
            Dim DepChartFile As String, ArrChartFile As String, AltChartFile As String

            ' Each image path is based on the folder and name the user chose in the dialog, not on
            ' FlightDir. For example, C:\X\TQR61.bdc gives KneePath C:\X and
            ' C:\X\TQR61_A_Briefing.jpg, or C:\X\TQR61_Briefing.jpg with the knee updater.
            Dim FileName As String = dlg.FileName    'DataCard save Full Path & name
            SaveDataCard(FileName)                                                                                 'Save .bdc DataCard file
            OutMsg = "Directory: " & Path.GetDirectoryName(FileName)                            'Message string for saving sucess
            OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(FileName) & " Saved"
            ' Without the knee updater, names carry letter tags A to I, so the images list by name
            ' as briefing, weather, datacard, comm, map, then target lists.
            FileName = Path.ChangeExtension(FileName, "jpg")  'Briefing, Radar, DataCard, Map, CommCard has no extension, need .jpg
            KneePath = Path.GetDirectoryName(FileName)
            If fclsMain.blnKneeUpdater = True Then
                BriefPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Briefing.jpg"
            Else
                BriefPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_A_Briefing.jpg"
            End If
            PicOK = SaveBriefing(BriefPic)                                          'Save Briefing Picture
            If PicOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(BriefPic) & " Saved"
            If fclsMain.blnKneeUpdater = True Then
                WxPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Weather.jpg"
            Else
                WxPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_B_Weather.jpg"
            End If
            PicOK = SaveWx(WxPic)                                              'Save Weather Picture
            If PicOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(WxPic) & " Saved"
            DatacardLeft = ""
            DatacardRight = ""
            DatacardPic = ""
            ' With blnSavePicSize the card is written as a left and a right image, and only the
            ' flags for that branch are reported. Otherwise it is one image reported through
            ' PicOK.
            If fclsMain.blnSavePicSize = True Then      '1 pic per page
                If fclsMain.blnKneeUpdater = True Then
                    DatacardLeft = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Left.jpg"
                    DatacardRight = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Right.jpg"
                Else
                    DatacardLeft = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_C_Datacard_Left.jpg"
                    DatacardRight = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_D_Datacard_Right.jpg"
                End If
                PicLeftOK = SaveDataA5Left(DatacardLeft)          'Save DataCard Left Picture
                PicRightOK = SaveDataA5Right(DatacardRight)       'Save DataCard Right Picture
            Else
                If fclsMain.blnKneeUpdater = True Then
                    DatacardPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & ".jpg"
                Else
                    DatacardPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_C_Datacard.jpg"
                End If
                PicOK = SaveData(DatacardPic)                              'Save one DataCard Picture
            End If
            If fclsMain.blnSavePicSize = True Then
                If PicLeftOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(DatacardLeft) & " Saved"
                If PicRightOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(DatacardRight) & " Saved"
            Else
                If PicOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(DatacardPic) & " Saved"
            End If
            ' The comm card follows the same split or single choice as the data card, reusing
            ' PicLeftOK, PicRightOK and PicOK, which are overwritten before they are reported.
            CommcardLeft = ""
            CommcardRight = ""
            CommcardPic = ""
            If fclsMain.blnSavePicSize = True Then      'Split DataCard pic to 2 Pics,Left and Right,to print 2 pics separately 
                If fclsMain.blnKneeUpdater = True Then
                    CommcardLeft = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Comm_Left.jpg"
                    CommcardRight = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Comm_Right.jpg"
                Else
                    CommcardLeft = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_E_Comm_Left.jpg"
                    CommcardRight = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_F_Comm_Right.jpg"
                End If
                PicLeftOK = SaveCommA5Left(CommcardLeft)
                PicRightOK = SaveCommA5Right(CommcardRight)
            Else
                If fclsMain.blnKneeUpdater = True Then
                    CommcardPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Comm.jpg"
                Else
                    CommcardPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_E_Comm.jpg"
                End If
                PicOK = SaveComm(CommcardPic)
            End If
            If fclsMain.blnSavePicSize = True Then
                If PicLeftOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(CommcardLeft) & " Saved"
                If PicRightOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(CommcardRight) & " Saved"
            Else
                If PicOK = True Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(CommcardPic) & " Saved"
            End If
            If fclsMain.blnKneeUpdater = True Then
                MapPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_Map.jpg"
            Else
                MapPic = KneePath & "\" & Path.GetFileNameWithoutExtension(FileName) & "_G_Map.jpg"
            End If
            ' SaveMap returns the path it wrote, and that result replaces MapPic. An empty return
            ' is treated as nothing saved and leaves the map out of the message.
            MapPic = fclsMain.SaveMap(MapPic)  'Save Map Picture overview
            If MapPic <> "" Then OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(MapPic) & " Saved"

            If fclsMain.blnKneeUpdater = True Then
                L1A2PicLeft = Path.GetDirectoryName(FileName) & "\" & Path.GetFileNameWithoutExtension(FileName) & "_TargetList_1.jpg"
                L1A2PicRight = Path.GetDirectoryName(FileName) & "\" & Path.GetFileNameWithoutExtension(FileName) & "_TargetList_2.jpg"
            Else
                L1A2PicLeft = Path.GetDirectoryName(FileName) & "\" & Path.GetFileNameWithoutExtension(FileName) & "_H_TargetList_1.jpg"
                L1A2PicRight = Path.GetDirectoryName(FileName) & "\" & Path.GetFileNameWithoutExtension(FileName) & "_I_TargetList_2.jpg"
            End If
            PicOK = fclsMain.cntDTC.SaveTgtListLeft(L1A2PicLeft)     'Save Left L1A2 Left TargetList
            PicOK = fclsMain.cntDTC.SaveTgtListRight(L1A2PicRight)   'Save Right L1A2 Right TargetList

            If PicOK = True Then
                OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(L1A2PicLeft) & " Saved"
                OutMsg &= Chr(13) & Chr(10) & Path.GetFileName(L1A2PicRight) & " Saved"
            End If
            ' The briefing document keeps its own extension. The copy goes through FlightDir\Temp
            ' so that it still works when BriefingfName already equals NewBriefFile: deleting the
            ' target first would otherwise delete the source too.
            BriefExt = Path.GetExtension(BriefingfName)
            CurBriefFile = FlightDir & "\Temp" & BriefExt

            NewBriefFile = FlightDir & "\" & strMission & "_" & lblCallsign1.Text & BriefExt  'save current .bfg, .txt, .rtf, .doc, .docx
            If File.Exists(BriefingfName) Then
                If File.Exists(CurBriefFile) Then File.Delete(CurBriefFile)
                File.Copy(BriefingfName, CurBriefFile)
                If File.Exists(NewBriefFile) Then File.Delete(NewBriefFile)
                File.Copy(CurBriefFile, NewBriefFile)       'Temp copy of BriefingfName to keep one still opened
                ' From here on BriefingfName points to the copy in the flight folder, so later
                ' saves copy from that file.
                BriefingfName = NewBriefFile
                If File.Exists(CurBriefFile) Then File.Delete(CurBriefFile)         'delete temp file
                OutMsg &= vbCrLf & BriefingfName & " Saved"
            End If
            ' The mission ini is named after the mission and written into FlightDir, even when the
            ' card itself was saved elsewhere through the dialog.
            CurIniFile = FlightDir & "\" & strMission & ".ini"  'get wanted name for temp ini file to save and set path to save file
            fclsMain.CreateMissionIni(CurIniFile)  'Get Mission.Ini saved in \DataCards\Missions\Package\FlightDir\
            OutMsg &= vbCrLf & Path.GetFileName(CurIniFile) & " Saved"
            dlg.Dispose()

            'Copy Departure layout to FlightDir
            DepChartFile = "" : ArrChartFile = "" : AltChartFile = "" : DepLay = ""
            ' GetAirportID returns -1 for an unknown airport name, and then no layout is copied.
            ' Otherwise the airport row yields a country and a layout name, and the GIF is looked
            ' up first under Charts\<country>\<airport>\ and then directly under Charts\. Copies
            ' overwrite any file of the same name.
            FileID = fclsMain.GetAirportID(lblDepName.Text, fclsMain.ThrDatabaseName)
            If FileID <> -1 Then
                RowID = fclsMain.GetAirportRow(FileID)                                      'get Airlayout, same in DepFreq file
                CountryRow = fclsMain.GetCountryRow(fclsMain.AirportTable(RowID).countryId) 'ID for Country of DepName
                CountryName = fclsMain.GetCountryName(CountryRow)                           'Name of Country of DepName
                lneeDCName = "\Charts\" & CountryName & "\" & lblDepName.Text & "\"         'Path for the DepName DataCard
                AltName = L.FixName(fclsMain.AirportTable(RowID).layout)                    'remove illegal char and fix space
                DepChartFile = fclsMain.ProgramPath & lneeDCName & AltName & ".gif"         'DepartureLayout GIF file name
                If System.IO.File.Exists(DepChartFile) Then
                    DepLay = FlightDir & "\" & AltName & ".gif"                             'copy DepartureLayout GIF to FlightPlans dir
                    System.IO.File.Copy(DepChartFile, DepLay, True)                         'can be in No missionPath selected in ChartCreator SelectCkb
                    OutMsg &= vbCrLf & "Departure layout Saved"
                Else
                    lneeDCName = "\Charts\"
                    DepChartFile = fclsMain.ProgramPath & lneeDCName & AltName & ".gif"     'try one more time at \Charts\
                    If System.IO.File.Exists(DepChartFile) Then
                        DepLay = FlightDir & "\" & AltName & ".gif"                         'copy DepartureLayout GIF to FlightPlans dir
                        System.IO.File.Copy(DepChartFile, DepLay, True)                     'can be in No missionPath selected in ChartCreator SelectCkb
                        OutMsg &= vbCrLf & "Departure layout Saved"
                    End If
                End If
            End If
            'Copy Arrival layout to FlightDir
            If lblDepName.Text <> lblArrName.Text Then  'different from DepName - layout already copied
                FileID = fclsMain.GetAirportID(lblArrName.Text, fclsMain.ThrDatabaseName)
                If FileID <> -1 Then
                    RowID = fclsMain.GetAirportRow(FileID)                                      'get Airlayout, same in DepFreq file
                    CountryRow = fclsMain.GetCountryRow(fclsMain.AirportTable(RowID).countryId) 'ID for Country of ArrName
                    CountryName = fclsMain.GetCountryName(CountryRow)                           'Name of Country of ArrName
                    lneeDCName = "\Charts\" & CountryName & "\" & lblArrName.Text & "\"         'Path for the ArrName DataCard
                    AltName = L.FixName(fclsMain.AirportTable(RowID).layout)                    'remove illegal char and fix space
                    ArrChartFile = fclsMain.ProgramPath & lneeDCName & AltName & ".gif"         'ArrivalLayout GIF file name
                    If System.IO.File.Exists(ArrChartFile) Then
                        ArrLay = FlightDir & "\" & AltName & ".gif"                             'copy ArrivalLayout GIF to FlightPlans dir
                        System.IO.File.Copy(ArrChartFile, ArrLay, True)                         'can be in No missionPath selected in ChartCreator SelectCkb
                        OutMsg &= vbCrLf & "Arrival layout Saved"
                    Else
                        lneeDCName = "\Charts\"
                        ArrChartFile = fclsMain.ProgramPath & lneeDCName & AltName & ".gif"     'try one more time at \Charts\
                        If System.IO.File.Exists(ArrChartFile) Then
                            ArrLay = FlightDir & "\" & AltName & ".gif"                         'copy ArrivalLayout GIF to FlightPlans dir
                            System.IO.File.Copy(ArrChartFile, ArrLay, True)                     'can be in No missionPath selected in ChartCreator SelectCkb
                            OutMsg &= vbCrLf & "Arrival layout Saved"
                        End If
                    End If
                End If
            End If
            'Copy Alternate layout to FlightDir
            If (lblDepName.Text <> lblAltnName.Text) And (lblArrName.Text <> lblAltnName.Text) Then    'different from DepName and ArrName - layout already copied
                FileID = fclsMain.GetAirportID(lblAltnName.Text, fclsMain.ThrDatabaseName)
                If FileID <> -1 Then
                    RowID = fclsMain.GetAirportRow(FileID)                                      'get Airlayout, same in DepFreq file
                    CountryRow = fclsMain.GetCountryRow(fclsMain.AirportTable(RowID).countryId) 'ID for Country of AltnName
                    CountryName = fclsMain.GetCountryName(CountryRow)                           'Name of Country of AltnName
                    lneeDCName = "\Charts\" & CountryName & "\" & lblAltnName.Text & "\"          'Path for the AltName DataCard
                    AltName = L.FixName(fclsMain.AirportTable(RowID).layout)                    'remove illegal char and fix space
                    AltChartFile = fclsMain.ProgramPath & lneeDCName & AltName & ".gif"         'Arrival/AlternateLayout GIF file name
                    If System.IO.File.Exists(AltChartFile) Then
                        AltLay = FlightDir & "\" & AltName & ".gif"                             'copy Arrival/AlternateLayout GIF to FlightPlans dir
                        System.IO.File.Copy(AltChartFile, AltLay, True)                         'can be in No missionPath selected in ChartCreator SelectCkb
                        OutMsg &= vbCrLf & "Alternate layout Saved"
                    Else
                        lneeDCName = "\Charts\"
                        AltChartFile = fclsMain.ProgramPath & lneeDCName & AltName & ".gif"     'try one more time at \Charts\
                        If System.IO.File.Exists(AltChartFile) Then
                            AltLay = FlightDir & "\" & AltName & ".gif"                         'copy Arrival/AlternateLayout GIF to FlightPlans dir
                            System.IO.File.Copy(AltChartFile, AltLay, True)                     'can be in No missionPath selected in ChartCreator SelectCkb
                            OutMsg &= vbCrLf & "Alternate layout Saved"
                        End If
                    End If
                End If
            End If
            ' The message collects one line per file that was actually written, so a failed image
            ' save simply has no line.
            OutMsg &= vbCrLf & vbCrLf & "Click on the ""Card Directory"" button to navigate to the saved files"
            MessageBox.Show(OutMsg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            dlg.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the deepest folder that exists, in the order Flight, Package, Mission, DataCardPath,
    ''' Datacards under the program path. MissionDir, PackageDir and FlightDir are the values set by
    ''' the last data card load or save; with no mission loaded they are not checked at all. Inside
    ''' this method, Path names the local string, not System.IO.Path.
    ''' </summary>
    Private Sub btnDatacardLocation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDatacardLocation.Click
        Dim Path As String
        If fclsMain.blnMissionLoaded = True Then
            If Directory.Exists(FlightDir) Then
                Path = FlightDir
            ElseIf Directory.Exists(PackageDir) Then
                Path = PackageDir
            ElseIf Directory.Exists(MissionDir) Then
                Path = MissionDir
            ElseIf Directory.Exists(fclsMain.DataCardPath) Then
                Path = fclsMain.DataCardPath
            Else
                Path = fclsMain.ProgramPath & "\Datacards\"
            End If
        ElseIf Directory.Exists(fclsMain.DataCardPath) Then  'not Mission loaded
            Path = fclsMain.DataCardPath
        Else
            Path = fclsMain.ProgramPath & "\Datacards\"
        End If
        ' Mono's Process.Start reads a "\" that ends the argument as an unfinished escape and throws: the folder is
        ' handed on without it.
        System.Diagnostics.Process.Start("Explorer.exe", Path.TrimEnd("\"c))
    End Sub

#End Region

End Class
