' Runs a three-minute countdown on a background worker and fills the mission briefing page from
' the flight, package, squadron and team tables held by fclsMain. The countdown shows the time
' left on the timer button and triggers call-sign saves. DoTimer runs from bgwTimer's DoWork and
' packs the minute and seconds digits into one progress integer. bgwTimer_ProgressChanged unpacks
' that integer with GetDecimal to write the button text, and RunWorkerCompleted restores the
' button. FillMissionBriefing reads the selected flight and team, turns mission codes into text,
' and wraps the team motto and threat lists over fixed text boxes. ShowTarget lets the user pick a
' target building for a steerpoint and then recomputes that steerpoint's target position.
Imports System.Threading
Imports System.Globalization

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Scans the flight's waypoints in order and returns the index of the first one whose Action is
    ''' 2. When none has that action the result stays at the default of 2, so a caller cannot tell
    ''' that case from a real match at index 2.
    ''' </summary>
    Private Function GetFlightHoldStpt(ByVal FltNr As Integer)

        Dim i As Integer, HoldStpt As Byte

        HoldStpt = 2

        For i = 0 To fclsMain.FlightTable(FltNr).waypoints.Length - 1
            If fclsMain.FlightTable(FltNr).waypoints(i).Action = 2 Then
                HoldStpt = i
                Exit For
            End If
        Next i

        Return HoldStpt

    End Function

    ''' <summary>
    ''' Counts down three 60-second cycles with CountDown at 2, then 1, then 0, so the display runs
    ''' from about 2:59 to 0:00. Cancellation is checked only inside the inner per-second loop,
    ''' after each sleep.
    ''' </summary>
    Public Sub DoTimer()
        'to add some smooth feedback to the use we call the timer every sec
        'so the calculation is based on the full minutes and a downward count

        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' The culture change applies only to the thread running this method, which is the worker
        ' thread when called from bgwTimer_DoWork. It fixes how the CStr and CInt conversions
        ' below format and parse numbers.
        Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = "."

        ' Only the minute and second of the hour are used, so elapsed time is measured modulo one
        ' hour and the hour itself is ignored.
        Dim BeginTime As Integer = DateAndTime.TimeOfDay.Minute
        Dim BeginSecond As Integer = DateAndTime.TimeOfDay.Second
        Dim BeginTotalSeconds As Double = (BeginTime * 60 + BeginSecond)

        Dim TotalSeconds As Integer
        Dim CurrentMinute As Integer = BeginTime
        Dim CurrentSeconds As Integer = BeginSecond
        Dim CurrentTotalSeconds As Integer
        Dim ReportSec As String
        ' CountDown is the minutes digit shown; the outer loop ends when it drops to -1.
        Dim CountDown As Integer = 2
        Dim ReportThis As String = ""

        Do
            CurrentMinute = DateAndTime.TimeOfDay.Minute
            CurrentSeconds = DateAndTime.TimeOfDay.Second
            CurrentTotalSeconds = CurrentMinute * 60 + CurrentSeconds
            TotalSeconds = CurrentTotalSeconds - BeginTotalSeconds
            If TotalSeconds < 0 Then TotalSeconds += 3600
            ' A cycle ends after 60 seconds. When the minute of the hour wraps, a negative total is
            ' moved up by an hour: started at 59:30, the reading at 00:10 gives 10 - 3570 + 3600.
            Do Until TotalSeconds >= 60 Or TotalSeconds < 0
                CurrentMinute = DateAndTime.TimeOfDay.Minute
                CurrentSeconds = DateAndTime.TimeOfDay.Second
                CurrentTotalSeconds = CurrentMinute * 60 + CurrentSeconds
                TotalSeconds = CurrentTotalSeconds - BeginTotalSeconds
                If TotalSeconds < 0 Then TotalSeconds += 3600
                ' ReportSec holds the seconds left: at 55 seconds elapsed it is "0" & 5 = "05",
                ' and at 10 seconds elapsed it is 59 - 10 = 49.
                If TotalSeconds >= 51 Then
                    ReportSec = "0" & 60 - TotalSeconds
                Else
                    ReportSec = 59 - TotalSeconds
                End If
                ' Concatenating the digits packs minutes and seconds into one integer: CountDown 2
                ' and "49" give "249", which bgwTimer_ProgressChanged reads back as 2:49.
                ReportThis = CStr(CountDown) & ReportSec
                bgwTimer.ReportProgress(CInt(ReportThis))

                ' Polling slightly faster than once a second means a displayed second is rarely
                ' skipped; a repeated reading just reports the same value again.
                System.Threading.Thread.Sleep(900)
                ' Leaving the sub ends DoWork, after which the worker raises RunWorkerCompleted.
                If bgwTimer.CancellationPending = True Then
                    Exit Sub
                End If
            Loop
            ' The next cycle's start is read from the clock again, so each cycle measures its own
            ' 60 seconds from the moment the previous one ended.
            BeginTime = DateAndTime.TimeOfDay.Minute
            BeginSecond = DateAndTime.TimeOfDay.Second
            BeginTotalSeconds = (BeginTime * 60 + BeginSecond)
            CountDown -= 1
            If CountDown = -1 Then
                Exit Do
            End If
            System.Threading.Thread.Sleep(900)
        Loop

    End Sub

    ''' <summary>
    ''' Opens the fclsFed dialog for the target of waypoint STPT of the selected flight. On OK it
    ''' stores the chosen building and recomputes the target position from the objective's location
    ''' plus that building's feature offset. It returns without doing anything when the flight has
    ''' one waypoint or none, when the target ID number is 0 or negative, or when the campaign table
    ''' lookup gives -1 or less.
    ''' </summary>
    Private Sub ShowTarget(ByVal STPT As Integer)

        Dim TgtColType As Integer
        Dim CtNr As Integer
        Dim ObjNr As Integer
        Dim FeatureNr As Integer

        If fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints.Length <= 1 Then Exit Sub

        Dim tmpTgtID As DorveTo.F4Structs.VU_ID = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(STPT).TargetID

        If tmpTgtID.num_ = 0 Then Exit Sub

        TgtColType = -1

        If tmpTgtID.num_ > -1 Then
            CtNr = fclsMain.GetObjCt(tmpTgtID)          'retrieve CampaignTable Nr of the object
            If CtNr <= -1 Then Exit Sub
            ObjNr = fclsMain.GetObjNr(tmpTgtID)         'retrieve ObjectiveTable Nr of the object
            ' The class entry's dataType is used below both as the dialog's object type and as the
            ' index into ObjectDataEntries.
            TgtColType = fclsMain.classTableEntries(CtNr).dataType
        Else
            TgtColType = -1
        End If

        If TgtColType = -1 Then Exit Sub

        Dim tmpAction As Integer
        Dim objCoordinates As New clsCoordinates
        Dim TgtFeet As Double
        Dim TgtEast As Double
        Dim TgtCoord As String
        Dim tmpNorth As String
        Dim tmpEast As String
        Dim fFed As New fclsFed

        tmpAction = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(STPT).Action
        ' Actions 14, 17 and 18 open the dialog with SelectTgt set; any other action clears it.
        If tmpAction = 14 Or tmpAction = 17 Or tmpAction = 18 Then
            fFed.SelectTgt = True
        Else
            fFed.SelectTgt = False
        End If
        fFed.SelObj = TgtColType             'Object
        fFed.SelObjective = ObjNr         'Objective table nr
        fFed.TgtBld = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(STPT).TargetBuilding
        If fFed.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen building index is narrowed to a Byte to match TargetBuilding.
            fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(STPT).TargetBuilding = CByte(fFed.TgtBld)
            'uitzoeken wat tgtnorth en tgteast waren
            FeatureNr = fclsMain.ObjectDataEntries(TgtColType).FirstFeature + fFed.TgtBld
            ' The feature is the object type's FirstFeature plus the chosen building index, for
            ' example 40 + 3 = 43. The objective's y and x are each raised by 0.5 before being
            ' scaled to feet, and then the feature's own offset is added, giving the building's
            ' north and east position.
            TgtFeet = (fclsMain.ObjectiveTable(ObjNr).y + 0.5F) * P.KM_TO_FT
            TgtEast = (fclsMain.ObjectiveTable(ObjNr).x + 0.5F) * P.KM_TO_FT
            TgtFeet = TgtFeet + fclsMain.FeatureEntryDataTable(FeatureNr).Offset.y
            TgtEast = TgtEast + fclsMain.FeatureEntryDataTable(FeatureNr).Offset.x
            ' FeetToCoords turns the feet pair into one coordinate string. The north and east
            ' degree texts are extracted from that string and passed to SetTargetSTPTs along with
            ' the raw feet values.
            TgtCoord = objCoordinates.FeetToCoords(TgtFeet, TgtEast)
            tmpNorth = objCoordinates.GetNorthDeg(TgtCoord)
            tmpEast = objCoordinates.GetEastDeg(TgtCoord)

            SetTargetSTPTs(STPT, TgtFeet, TgtEast, tmpNorth, tmpEast)
            ' The target summaries are refreshed only when this steerpoint is the primary or
            ' secondary strike steerpoint. Both checks run, so a steerpoint that matches both
            ' refreshes both.
            Dim TgtObjNr As Integer = fclsMain.GetObjNr(fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(STPT).TargetID)
            Dim TgtBld As Integer = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(STPT).TargetBuilding
            If STPT = Me.PriStrikeStpt Then FillPriTarget(True, TgtObjNr, TgtBld)
            If STPT = Me.SecStrikeStpt Then FillSecTarget(True, TgtObjNr, TgtBld)
        End If
        ' The dialog is disposed whether or not the user confirmed, because a form shown with
        ' ShowDialog is not disposed when it closes.
        fFed.Dispose()

    End Sub

    ''' <summary>
    ''' The countdown runs on the worker thread; the button is touched only by the ProgressChanged
    ''' and RunWorkerCompleted handlers.
    ''' </summary>
    Private Sub bgwTimer_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwTimer.DoWork

        DoTimer()

    End Sub

    ''' <summary>
    ''' Decodes the packed value from DoTimer: 249 becomes 2.49, which gives Min 2 and Sec 49, shown
    ''' as "2:49". Seconds under 10 get a leading zero, so 205 shows as "2:05".
    ''' </summary>
    Private Sub bgwTimer_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwTimer.ProgressChanged

        Dim ProgVar As Single
        Dim Min As Integer
        Dim Sec As Integer
        Dim MinText As String
        Dim TextOut As String

        ProgVar = e.ProgressPercentage / 100
        Min = Math.Floor(ProgVar)
        Sec = GetDecimal(ProgVar)
        If Sec < 10 Then
            MinText = "0" & Sec
        Else
            MinText = CStr(Sec)
        End If

        TextOut = Min & ":" & MinText
        'Next lines will save the call sign: call and write to disk
        'while the thread to detect is running.
        If Sec = 30 Then
            ' At 30 and 0 seconds left the call sign is saved and the button text is not updated
            ' for that tick. The five seconds before each save show "Saving" instead of "Time to
            ' go".
            fclsMain.SaveCallsign_DTC(False)
        ElseIf Sec = 0 Then
            fclsMain.SaveCallsign_DTC(False)
        ElseIf Sec >= 25 And Sec < 30 Then
            btnTimer.Text = "Saving " & TextOut
        ElseIf Sec >= 55 And Sec < 60 Then
            btnTimer.Text = "Saving " & TextOut
        Else
            btnTimer.Text = "Time to go " & TextOut
        End If
        btnTimer.Refresh()

    End Sub

    Private Sub bgwTimer_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTimer.RunWorkerCompleted

        ' If a program close was requested while the countdown ran, the main form is closed once
        ' the worker has finished. The button is relabelled and re-enabled in either case.
        If blnCloseProgram Then fclsMain.Close()
        btnTimer.Text = "Start Timer"
        btnTimer.Enabled = True                            'BugFix 330c
    End Sub

    ''' <summary>
    ''' Returns the hundredths digits of a positive number as an integer, for example 2.49 gives 49.
    ''' Single arithmetic leaves a small binary error, since 2.49 - 2 is not exactly 0.49. Assigning
    ''' the product to an Integer rounds it to the nearest value, which brings it back to 49.
    ''' </summary>
    Private Function GetDecimal(ByVal Number As Single)

        Dim WholePart As Integer
        Dim Decimals As Integer
        WholePart = CInt(Int(Number))
        Decimals = (Number - WholePart) * 100
        Return Decimals

    End Function

    ''' <summary>
    ''' Hovering over pnlPage_2 hides the route steerpoint and taxi displays.
    ''' </summary>
    Private Sub pnlPage_2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlPage_2.MouseHover

        HideRouteStpts()
        HideTaxi()

    End Sub

    ''' <summary>
    ''' Blanks the briefing labels and the situation, intel, objective and notes text boxes so no
    ''' text from a previously shown flight remains.
    ''' </summary>
    Private Sub ClearMissionBriefing()

        lblBrfMission.Text = ""
        lblBrfPackage.Text = ""
        lblBrfCallsign.Text = ""
        lblBrfAirbase.Text = ""
        lblBrfAircraft.Text = ""
        lblBrfSquad.Text = ""

        txtBrfDescription.Text = ""
        txtBrfYourTask.Text = ""

        lblBrfTakeOff.Text = ""
        lblBrfTot.Text = ""

        txtBrfYourDescription.Text = ""
        txtBrfSituation1.Text = ""
        txtBrfSituation2.Text = ""
        txtBrfSituation3.Text = ""
        txtBrfSituation4.Text = ""
        txtBrfSituation5.Text = ""
        txtBrfIntel1.Text = ""
        txtBrfIntel2.Text = ""
        txtBrfIntel3.Text = ""
        txtBrfIntel4.Text = ""
        txtBrfIntel5.Text = ""
        txtBrfIntel6.Text = ""
        txtBrfIntel7.Text = ""
        txtBrfIntel8.Text = ""
        txtBrfIntel9.Text = ""
        txtBrfObjective1.Text = ""
        txtBrfObjective2.Text = ""
        txtBrfObjective3.Text = ""
        txtBrfObjective4.Text = ""
        txtBrfObjective5.Text = ""
        txtBrfObjective6.Text = ""
        txtBrfObjective7.Text = ""
        txtBrfObjective8.Text = ""
        txtBrfObjective9.Text = ""
        txtBrfObjective10.Text = ""
        txtBrfNotes1.Text = ""
        txtBrfNotes2.Text = ""
        txtBrfNotes3.Text = ""
        txtBrfNotes4.Text = ""
        txtBrfNotes5.Text = ""
        txtBrfNotes6.Text = ""
        txtBrfNotes7.Text = ""
        txtBrfNotes8.Text = ""
        txtBrfNotes9.Text = ""

    End Sub

    ''' <summary>
    ''' The mission description comes from the package's important flight and that flight's target.
    ''' The task, takeoff time, time on target and own description come from the selected flight
    ''' itself.
    ''' </summary>
    Private Sub FillMissionBriefing()

        Dim sAirBombThreat As String = ""
        Dim sGndThreat As String = ""
        Dim sAirThreat As String = ""
        Dim sAirThreat1 As String = ""
        Dim sAirThreat2 As String = ""
        Dim sBomberThreat As String = ""
        Dim sSupportThreat As String = ""
        Dim sHeloThreat As String = ""

        Dim tmpSituation As String = ""
        Dim Situation1 As String = ""
        Dim Situation2 As String = ""
        Dim Situation3 As String = ""
        Dim Situation4 As String = ""
        Dim Situation5 As String = ""

        Dim AtSign As Integer
        Dim Advance As Integer

        Dim PkgNr As Integer
        Dim sTgtId As DorveTo.F4Structs.VU_ID
        Dim FltNr As Integer = -1

        PkgNr = fclsMain.GetPackageNr(fclsMain.FlightTable(fclsMain.SelFlightNr).package)
        FltNr = fclsMain.GetImportantFlight(PkgNr)
        'FltNr is used to get the mission description for the package if it is detected.
        sTgtId = GetTgtId(FltNr)

        Dim tmpWpTgt As DorveTo.F4Structs.VU_ID = fclsMain.FlightTable(fclsMain.SelFlightNr).waypoints(0).TargetID
        ' The aircraft type index is the flight's entityType minus 100; it is mapped to a unit
        ' number to look up the aircraft name.
        Dim CtArt As Integer = CInt(fclsMain.FlightTable(fclsMain.SelFlightNr).entityType) - 100
        Dim VhNr As Integer = fclsMain.GetUnitNr(CtArt)
        Dim SqNr As Integer = fclsMain.GetSquadNr(fclsMain.FlightTable(fclsMain.SelFlightNr).squadron)
        Dim tmpSquadName As String

        ' The squadron's nameId number is shown followed by the suffix that GetNumExt returns for
        ' it.
        Advance = CInt(fclsMain.SquadInfoTable(SqNr).nameId)
        tmpSquadName = CStr(Advance) & fclsMain.GetNumExt(Advance)

        lblBrfAirbase.Text = fclsMain.GetObjTName(tmpWpTgt)
        lblBrfAircraft.Text = fclsMain.GetVehName(VhNr)
        lblBrfSquad.Text = tmpSquadName
        txtBrfDescription.Text = MissionDescription(FltNr, sTgtId)
        txtBrfYourTask.Text = MissionTask(fclsMain.SelFlightNr)
        lblBrfTakeOff.Text = TakeoffTime(fclsMain.SelFlightNr)
        lblBrfTot.Text = TimeOnTarget(fclsMain.SelFlightNr)
        txtBrfYourDescription.Text = MissionYourDescp(fclsMain.SelFlightNr)

        'Filling the threat list
        'First the situation, that can be 5 lines of 55 characters long, our line has no spaces,
        'so we look for a space after the 55 characters to break the line
        tmpSituation = Trim(fclsMain.TeamTable(fclsMain.SelTeam).teamMotto)
        ' When the team table's motto is blank after trimming, the motto from the basic info table
        ' is used instead.
        If tmpSituation = "" Then tmpSituation = Trim(fclsMain.TeamBasicInfoTable(fclsMain.SelTeam).teamMotto)

        ' Each step asks CutSituation for a cut position, takes that many characters as one line
        ' and keeps the trimmed rest for the next step. A result of 0 or less leaves that line
        ' empty and the remaining text unchanged.
        AtSign = CutSituation(tmpSituation)
        If AtSign > 0 Then
            Situation1 = Mid(tmpSituation, 1, AtSign)
            tmpSituation = Mid(tmpSituation, AtSign + 1, tmpSituation.Length)
            tmpSituation = Trim(tmpSituation)
        End If

        AtSign = CutSituation(tmpSituation)
        If AtSign > 0 Then
            Situation2 = Mid(tmpSituation, 1, AtSign)
            tmpSituation = Mid(tmpSituation, AtSign + 1, tmpSituation.Length)
            tmpSituation = Trim(tmpSituation)
        End If

        AtSign = CutSituation(tmpSituation)
        If AtSign > 0 Then
            Situation3 = Mid(tmpSituation, 1, AtSign)
            tmpSituation = Mid(tmpSituation, AtSign + 1, tmpSituation.Length)
            tmpSituation = Trim(tmpSituation)
        End If

        AtSign = CutSituation(tmpSituation)
        If AtSign > 0 Then
            Situation4 = Mid(tmpSituation, 1, AtSign)
            tmpSituation = Mid(tmpSituation, AtSign + 1, tmpSituation.Length)
            tmpSituation = Trim(tmpSituation)
        End If

        AtSign = CutSituation(tmpSituation)
        ' The fifth line takes only the text up to the cut; anything after it is not shown.
        If AtSign > 0 Then Situation5 = Mid(tmpSituation, 1, AtSign)
        Situation1 = Trim(Situation1)
        Situation2 = Trim(Situation2)
        Situation3 = Trim(Situation3)
        Situation4 = Trim(Situation4)
        Situation5 = Trim(Situation5)

        txtBrfSituation1.Text = Situation1
        txtBrfSituation2.Text = Situation2
        txtBrfSituation3.Text = Situation3
        txtBrfSituation4.Text = Situation4
        txtBrfSituation5.Text = Situation5

        'Now the known intel
        txtBrfIntel1.Text = ""
        txtBrfIntel2.Text = ""
        txtBrfIntel3.Text = ""
        txtBrfIntel4.Text = ""
        txtBrfIntel5.Text = ""
        txtBrfIntel6.Text = ""
        txtBrfIntel7.Text = ""
        txtBrfIntel8.Text = ""
        txtBrfIntel9.Text = ""

        ' Ground threats, when present, always take the first intel line.
        sGndThreat = GndThreats(fclsMain.SelTeam)
        If sGndThreat <> "" Then
            txtBrfIntel1.Text = "Ground threats: " & sGndThreat
        Else
            txtBrfIntel1.Text = ""
        End If
        'sAirThreat is a long string too, we split this in a field of max 7 entries per line
        sAirThreat = AirThreats(fclsMain.SelTeam)
        Dim sArray() As String

        ' More than seven comma-separated entries are split into two halves on two lines: with 9
        ' entries, indices 0 to 3 go on the first line and 4 to 8 on the second. Each entry is
        ' followed by ", ", so both lines end with a comma. An empty string falls to the normal
        ' branch and is skipped.
        sArray = Split(sAirThreat, ",")
        If sArray.Length > 7 Then       'it's a long string
            For i As Integer = 0 To sArray.Length \ 2 - 1
                sAirThreat1 = sAirThreat1 & sArray(i) & ", "
            Next
            For i As Integer = sArray.Length \ 2 To sArray.Length - 1
                sAirThreat2 = sAirThreat2 & sArray(i) & ", "
            Next

            If sAirThreat1 <> "" Then
                If txtBrfIntel1.Text = "" Then
                    txtBrfIntel1.Text = "Air threats: " & sAirThreat1
                    txtBrfIntel2.Text = "Air threats: " & sAirThreat2
                Else
                    txtBrfIntel2.Text = "Air threats: " & sAirThreat1
                    txtBrfIntel3.Text = "Air threats: " & sAirThreat2
                End If
            End If
        Else                            'normal string
            If sAirThreat <> "" Then
                If txtBrfIntel1.Text = "" Then
                    txtBrfIntel1.Text = "Air threats: " & sAirThreat
                Else
                    txtBrfIntel2.Text = "Air threats: " & sAirThreat
                End If
            End If
        End If

        sAirBombThreat = AirFighterBomberThreats(fclsMain.SelTeam)
        If sAirBombThreat <> "" Then
            If txtBrfIntel1.Text = "" Then
                txtBrfIntel1.Text = "Fighter Bomber: " & sAirBombThreat
            ElseIf txtBrfIntel2.Text = "" Then
                txtBrfIntel2.Text = "Fighter Bomber: " & sAirBombThreat
            ElseIf txtBrfIntel3.Text = "" Then
                txtBrfIntel3.Text = "Fighter Bomber: " & sAirBombThreat
            Else
                txtBrfIntel4.Text = "Fighter Bomber: " & sAirBombThreat
            End If
        End If

        sBomberThreat = AirBomberThreats(fclsMain.SelTeam)
        If sBomberThreat <> "" Then
            If txtBrfIntel1.Text = "" Then
                txtBrfIntel1.Text = "Bombers: " & sBomberThreat
            ElseIf txtBrfIntel2.Text = "" Then
                txtBrfIntel2.Text = "Bombers: " & sBomberThreat
            ElseIf txtBrfIntel3.Text = "" Then
                txtBrfIntel3.Text = "Bombers: " & sBomberThreat
            ElseIf txtBrfIntel4.Text = "" Then
                txtBrfIntel4.Text = "Bombers: " & sBomberThreat
            Else
                txtBrfIntel5.Text = "Bombers: " & sBomberThreat
            End If
        End If

        sSupportThreat = AirSupportThreats(fclsMain.SelTeam)
        If sSupportThreat <> "" Then
            If txtBrfIntel1.Text = "" Then
                txtBrfIntel1.Text = "Support: " & sSupportThreat
            ElseIf txtBrfIntel2.Text = "" Then
                txtBrfIntel2.Text = "Support: " & sSupportThreat
            ElseIf txtBrfIntel3.Text = "" Then
                txtBrfIntel3.Text = "Support: " & sSupportThreat
            ElseIf txtBrfIntel4.Text = "" Then
                txtBrfIntel4.Text = "Support: " & sSupportThreat
            ElseIf txtBrfIntel5.Text = "" Then
                txtBrfIntel5.Text = "Support: " & sSupportThreat
            Else
                txtBrfIntel6.Text = "Support: " & sSupportThreat
            End If
        End If

        sHeloThreat = AirHeloThreats(fclsMain.SelTeam)
        If sHeloThreat <> "" Then
            If txtBrfIntel1.Text = "" Then
                txtBrfIntel1.Text = "Heli: " & sHeloThreat
            ElseIf txtBrfIntel2.Text = "" Then
                txtBrfIntel2.Text = "Heli: " & sHeloThreat
            ElseIf txtBrfIntel3.Text = "" Then
                txtBrfIntel3.Text = "Heli: " & sHeloThreat
            ElseIf txtBrfIntel4.Text = "" Then
                txtBrfIntel4.Text = "Heli: " & sHeloThreat
            ElseIf txtBrfIntel5.Text = "" Then
                txtBrfIntel5.Text = "Heli: " & sHeloThreat
            ElseIf txtBrfIntel6.Text = "" Then
                txtBrfIntel6.Text = "Heli: " & sHeloThreat
            Else
                txtBrfIntel7.Text = "Heli: " & sHeloThreat
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps the flight's mission code to a one-line description. Only codes 1, 2, 11, 13 to 18 and
    ''' 26 to 28 produce text; every other listed code, and any value outside 0 to 41, returns an
    ''' empty string. For codes 13 to 18 the target name is resolved from Tgt, not from the flight.
    ''' </summary>
    Private Function MissionDescription(ByVal FltNr As Integer, ByVal Tgt As DorveTo.F4Structs.VU_ID) As String

        Dim Raw As String = ""
        Dim MissTyp As Integer
        Dim TargetName As String

        MissTyp = fclsMain.FlightTable(FltNr).mission
        Select Case MissTyp
            Case 0
            Case 1, 2
                Raw = "Prevent hostile aircraft from entering your station area"
            Case 3
            Case 4
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case 10
            Case 11
                Raw = "Strike enemy air defence assets"
            Case 12
            Case 13, 14, 15, 16, 17, 18
                TargetName = GetTgtName(Tgt)
                Raw = "Strike " & TargetName
            Case 19
            Case 20
            Case 21
            Case 22
            Case 23
            Case 24
            Case 25
            Case 26, 27
                Raw = "Perform airborne command and control functions"
            Case 28
                Raw = "Refuel friendly aircraft"
            Case 29
            Case 30
            Case 31
            Case 32
            Case 33
            Case 34
            Case 35
            Case 36
            Case 37
            Case 38
            Case 39
            Case 40
            Case 41
        End Select

        Return Raw

    End Function

    ''' <summary>
    ''' Maps the flight's mission code to its short task name. Codes 0, 32, 35, 39 and 41, and any
    ''' value outside the listed cases, return an empty string.
    ''' </summary>
    Private Function MissionTask(ByVal FltNr As Integer) As String

        Dim Raw As String = ""
        Dim MissTyp As Integer

        MissTyp = fclsMain.FlightTable(FltNr).mission
        Select Case MissTyp
            Case 0
            Case 1
                Raw = "DCA"
            Case 2
                Raw = "BARCAP"
            Case 3
                Raw = "HAVCAP"
            Case 4
                Raw = "TARCAP"
            Case 5
                Raw = "RESCAP"
            Case 6
                Raw = "AMBUSHCAP"
            Case 7
                Raw = "SWEEP"
            Case 8
                Raw = "Alert"
            Case 9
                Raw = "Intercept"
            Case 10
                Raw = "Escort"
            Case 11
                ' Code 11 depends on the build number: above 13300 it reads "DEAD", while 13300 or
                ' lower reads "SEAD Strike".
                If fclsMain.Build > 13300 Then Raw = "DEAD" Else Raw = "SEAD Strike"
            Case 12
                Raw = "SEAD Escort"
            Case 13
                Raw = "OCA Strike"
            Case 14
                Raw = "Interdiction Strike"
            Case 15
                Raw = "Strike"
            Case 16
                Raw = "Deep Strike"
            Case 17
                Raw = "Stealth Strike"
            Case 18
                Raw = "Bomb"
            Case 19
                Raw = "FAC"
            Case 20
                Raw = "On Call CAS"
            Case 21
                Raw = "Pre-Planned CAS"
            Case 22
                Raw = "CAS"
            Case 23
                Raw = "SAD"
            Case 24
                Raw = "Interdict"
            Case 25
                Raw = "BAI"
            Case 26
                Raw = "AWACS"
            Case 27
                Raw = "JSTAR"
            Case 28
                Raw = "Tanker"
            Case 29
                Raw = "RECON"
            Case 30
                Raw = "BDA"
            Case 31
                Raw = "JAM"
            Case 32
            Case 33
                Raw = "Airlift"
            Case 34
                Raw = "SAR"
            Case 35
            Case 36
                Raw = "TASMO"
            Case 37
                Raw = "Patol"
            Case 38
                Raw = "Recon Patol"
            Case 39
            Case 40
                Raw = "Training"
            Case 41
        End Select

        Return Raw

    End Function

End Class
