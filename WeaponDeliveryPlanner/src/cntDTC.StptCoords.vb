' Rebuilds the steerpoint data for the DTC control, either from the campaign callsign tables or
' from the mission tables on fclsMain. A takeoff or landing steerpoint is matched to the nearest
' listed airbase, and its Z is replaced with that airbase's negated elevation. The matches drive
' the departure, arrival and alternate fills on the data card, while waypoint, ingress and egress
' steerpoints fill its primary and secondary lat/lon text. Each fixed-size coordinate table then
' gets its North and East strings recomputed from Falcon X/Y before every label and line is
' repainted. The buttons pick the source, clear, save, copy or explain steerpoints.
Option Strict Off
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Drawing.Font

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

#Region " Save Callsign Coordinates "
    ''' <summary>
    ''' Cleared by the clear-steerpoints button, which picks this flag or blnMissionSaved by whether
    ''' btnCampaign is enabled, before Check_Saved_Status runs.
    ''' </summary>
    Public blnCallsignSaved As Boolean
    Public blnMissionSaved As Boolean
    ''' <summary>
    ''' Set True by the campaign button and False by the TE button, always before Camp_TE is called,
    ''' so Camp_TE can read which source was chosen.
    ''' </summary>
    Public blnCamp_TE As Boolean
    ''' <summary>
    ''' Works on the tblCamp* tables: it corrects takeoff and landing altitudes and drives the
    ''' departure, arrival, alternate and lat/lon fills. It then refreshes North/East on all
    ''' campaign coordinate tables and repaints them, in that order, because the Fill routines run
    ''' only after the tables are updated.
    ''' </summary>
    Sub GetCallsignCoords()
        Dim blnPri As Boolean
        Dim intAirportTable, AptRow As Integer
        Dim decZ As Decimal
        Dim intStpt As Integer = 1
        Dim intPpt As Integer = 1
        Dim strLineCoords As String
        Dim X1, Y1 As Double
        Dim intAB As Integer
        Dim blnAlternate As Boolean = False
        Dim strNorth, strEast, strCoords As String
        ' Stays at -1 unless a takeoff steerpoint matches an airbase. If several takeoff
        ' steerpoints match, the last one's ID is kept.
        Dim intArriveAB As Integer = -1

        ' Because intStpt starts at 1, this pass visits indices 1 through 24 and never inspects
        ' index 0, unlike the North/East loops below, which start at 0.
        Do Until intStpt = 25
            With fclsMain
                If .tblCampSTPT(intStpt).Action = 1 Then  'Take off
                    ' Only a steerpoint whose Z is zero or positive is looked up and corrected. A
                    ' negative Z leaves the steerpoint untouched, with no departure fill.
                    If .tblCampSTPT(intStpt).FalconZ >= 0 Then
                        ' An airbase matches when both the X and Y differences are under 50, which
                        ' is a square box and not a radius. For example, a steerpoint at (1000,
                        ' 2000) and an airbase at (1030, 1960) differ by 30 and 40, so it matches.
                        ' The first match in tblABCoords order wins.
                        For intAB = 0 To .AptInTheater - 1
                            X1 = Math.Abs(.tblABCoords(intAB).FalconX - .tblCampSTPT(intStpt).FalconX)
                            Y1 = Math.Abs(.tblABCoords(intAB).FalconY - .tblCampSTPT(intStpt).FalconY)
                            If (X1 < 50 And Y1 < 50) Then
                                intAirportTable = .tblABCoords(intAB).ID
                                GoTo Found
                            End If
                        Next
                        ' No airbase inside the box means this steerpoint gets no departure fill
                        ' and keeps its Z.
                        GoTo NextLoop
Found:
                        intArriveAB = intAirportTable
                        Departure(intAirportTable, CInt(0))
                        AptRow = .GetAirportRow(intAirportTable)
                        ' The airbase elevation is negated to become Falcon Z. A non-numeric value
                        ' falls back to 0. For example, z = 120.5 gives decZ = -120.5.
                        If IsNumeric(.AirportTable(AptRow).z) Then
                            decZ = .AirportTable(AptRow).z * -1
                        Else
                            decZ = 0
                        End If
                        ' Formatting with six decimals before converting to Single rounds the
                        ' value, so -120.5 is stored as "-120.500000" and then as -120.5.
                        .tblCampSTPT(intStpt).FalconZ = CSng(Format(decZ, "#0.000000"))
                    End If
                ElseIf .tblCampSTPT(intStpt).Action = 14 Or _
                .tblCampSTPT(intStpt).Action = 15 Or _
                .tblCampSTPT(intStpt).Action = 17 Or _
                .tblCampSTPT(intStpt).Action = 18 Then   'Wpt,ingress,egress
                    strLineCoords = objC.FeetToCoords(CStr(.tblCampSTPT(intStpt).FalconX), CStr(.tblCampSTPT(intStpt).FalconY))
                    strNorth = objC.GetNorthDeg(strLineCoords)
                    strEast = objC.GetEastDeg(strLineCoords)
                    ' The first waypoint, ingress or egress steerpoint fills the primary field and
                    ' later ones the secondary, so the last one in order is the one kept there.
                    If blnPri = False Then
                        .cntDataCard.strPriLatLon = "N" & strNorth & " E" & strEast
                        blnPri = True
                    Else
                        .cntDataCard.strSecLatLon = "N" & strNorth & " E" & strEast
                    End If
                ElseIf .tblCampSTPT(intStpt).Action = 7 Then  'Land
                    ' This uses the same Z guard and 50-unit box as takeoff, so a landing
                    ' steerpoint with a negative Z or no nearby airbase is skipped entirely.
                    If .tblCampSTPT(intStpt).FalconZ >= 0 Then
                        For intAB = 0 To .AptInTheater - 1
                            X1 = Math.Abs(.tblABCoords(intAB).FalconX - .tblCampSTPT(intStpt).FalconX)
                            Y1 = Math.Abs(.tblABCoords(intAB).FalconY - .tblCampSTPT(intStpt).FalconY)
                            If (X1 < 50 And Y1 < 50) Then
                                intAirportTable = .tblABCoords(intAB).ID
                                GoTo Found2
                            End If
                        Next
                        GoTo NextLoop
Found2:
                        AptRow = .GetAirportRow(intAirportTable)
                        If IsNumeric(.AirportTable(AptRow).z) Then
                            decZ = .AirportTable(AptRow).z * -1
                        Else
                            decZ = 0
                        End If
                        .tblCampSTPT(intStpt).FalconZ = CSng(Format(decZ, "#0.000000"))
                        ' The first matched landing steerpoint becomes the arrival, with its
                        ' runway filled too. Every later match goes to the alternate fields, so
                        ' the last one in order is what remains there.
                        If blnAlternate = False Then
                            Arrival(intAirportTable, CInt(0))
                            .cntDataCard.FillArrRWY(intAirportTable, CInt(0))
                            blnAlternate = True
                        Else
                            Alternate(intAirportTable, CInt(0))
                            .cntDataCard.FillAltnRWY(intAirportTable, CInt(0))
                        End If
                    End If
                End If
            End With
NextLoop:
            ' The matched ID is discarded at the end of each steerpoint so the next one starts
            ' with no match.
            intAirportTable = -1
            intStpt += 1
        Loop

        'Set the departure filters
        With fclsMain
            ' The departure-side databases on this control and on cntPerformance are loaded only
            ' when a takeoff airbase was matched above.
            If intArriveAB >= 0 Then
                Database(intArriveAB)
                .cntPerformance.Database(intArriveAB, CInt(0))
            End If
        End With

        'CALCULATE NORTH AND EAST FROM FALCON X,Y
        intStpt = 0
        ' Each table is walked over its full fixed size (25, 15, 20, 100, 9 and 10 entries). Every
        ' entry's Falcon X/Y is converted to a coordinate string and split into North and East
        ' degree strings, including empty entries.
        Do Until intStpt = 25
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblCampSTPT(intStpt).FalconX), CStr(fclsMain.tblCampSTPT(intStpt).FalconY))
            fclsMain.tblCampSTPT(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblCampSTPT(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 15
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblCampPPT(intStpt).FalconX), CStr(fclsMain.tblCampPPT(intStpt).FalconY))
            fclsMain.tblCampPPT(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblCampPPT(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 20
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblCampLine(intStpt).FalconX), CStr(fclsMain.tblCampLine(intStpt).FalconY))
            fclsMain.tblCampLine(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblCampLine(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 100
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblCampTgt(intStpt).FalconX), CStr(fclsMain.tblCampTgt(intStpt).FalconY))
            fclsMain.tblCampTgt(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblCampTgt(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 9
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblCampOpen(intStpt).FalconX), CStr(fclsMain.tblCampOpen(intStpt).FalconY))
            fclsMain.tblCampOpen(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblCampOpen(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop


        intStpt = 0
        Do Until intStpt = 10
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblCampHpn(intStpt).FalconX), CStr(fclsMain.tblCampHpn(intStpt).FalconY))
            fclsMain.tblCampHpn(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblCampHpn(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop

        'PAINT ALL COORDINATE OBJECTS
        FillLabelsSTPT()
        ' These repaints come after all North/East refreshes, so labels, lines and targets show
        ' the values just computed.
        FillLabelsPPT()
        FillLabelsLines()
        FillLines()
        FillTargets()
        FillLabelsOpen()
        FillLabelsHpn()
    End Sub
#End Region

#Region " Restore Mission Coordinates "
    ''' <summary>
    ''' Mirrors GetCallsignCoords on the tblMission* tables, but it makes no departure, arrival or
    ''' alternate calls and fills no runways. Instead it checks elevations and fills the data and
    ''' comm cards once the Z pass finishes, then refreshes coordinates and repaints.
    ''' </summary>
    Sub GetMissionCoords()
        Dim intStpt, intAirportTable, AptRow As Integer
        Dim blnLineOnce, blnAlternate As Boolean
        Dim X1, Y1 As Double
        Dim decZ As Decimal
        Dim intAB As Integer
        Dim strNorth, strEast, strCoords, strLineCoords As String

        blnAlternate = False
        blnLineOnce = False
        ' intStpt starts at its default 0, so this pass covers indices 0 through 24.
        Do Until intStpt = 25
            With fclsMain
                If .tblMissionSTPT(intStpt).Action = 1 Then  'Take off
                    For intAB = 0 To .AptInTheater - 1
                        X1 = Math.Abs(.tblABCoords(intAB).FalconX - .tblMissionSTPT(intStpt).FalconX)
                        Y1 = Math.Abs(.tblABCoords(intAB).FalconY - .tblMissionSTPT(intStpt).FalconY)
                        If (X1 < 50 And Y1 < 50) Then
                            intAirportTable = .tblABCoords(intAB).ID
                            GoTo Found
                        End If
                    Next
                    GoTo NextLoop
Found:
                    AptRow = .GetAirportRow(intAirportTable)
                    ' Here the airbase search runs whatever the Z, and only the overwrite is
                    ' guarded. A negative Z is kept even when an airbase matches.
                    If .tblMissionSTPT(intStpt).FalconZ >= 0 Then
                        If IsNumeric(.AirportTable(AptRow).z) Then
                            decZ = .AirportTable(AptRow).z * -1
                        Else
                            decZ = 0
                        End If
                        .tblMissionSTPT(intStpt).FalconZ = CSng(Format(decZ, "#0.000000"))
                    End If
                ElseIf .tblMissionSTPT(intStpt).Action = 14 Or _
                .tblMissionSTPT(intStpt).Action = 15 Or _
                .tblMissionSTPT(intStpt).Action = 17 Or _
                .tblMissionSTPT(intStpt).Action = 18 Then   'Wpt,ingress,egress
                    ' The primary field is filled by the first matching steerpoint. Each later
                    ' match overwrites the secondary field, so it ends holding the last one in
                    ' order.
                    strLineCoords = objC.FeetToCoords(CStr(.tblMissionSTPT(intStpt).FalconX), CStr(.tblMissionSTPT(intStpt).FalconY))
                    strNorth = objC.GetNorthDeg(strLineCoords)
                    strEast = objC.GetEastDeg(strLineCoords)
                    ' The first matching steerpoint fills the primary field and later matching
                    ' steerpoints overwrite the secondary.
                    If blnLineOnce = False Then
                        .cntDataCard.strPriLatLon = "N" & strNorth & " E" & strEast
                        blnLineOnce = True
                    Else
                        .cntDataCard.strSecLatLon = "N" & strNorth & " E" & strEast
                    End If
                ElseIf .tblMissionSTPT(intStpt).Action = 7 Then  'Land
                    For intAB = 0 To .AptInTheater - 1
                        X1 = Math.Abs(.tblABCoords(intAB).FalconX - .tblMissionSTPT(intStpt).FalconX)
                        Y1 = Math.Abs(.tblABCoords(intAB).FalconY - .tblMissionSTPT(intStpt).FalconY)
                        If (X1 < 50 And Y1 < 50) Then
                            intAirportTable = .tblABCoords(intAB).ID
                            GoTo Found2
                        End If
                    Next
                    GoTo NextLoop
Found2:
                    If blnAlternate = False Then
                        blnAlternate = True
                    End If

                    AptRow = .GetAirportRow(intAirportTable)
                    ' Landing Z follows the same rule as takeoff: it is replaced by the negated
                    ' airbase elevation, or 0 if that is not numeric, only when the stored Z is
                    ' not negative.
                    If .tblMissionSTPT(intStpt).FalconZ >= 0 Then
                        If IsNumeric(.AirportTable(AptRow).z) Then
                            decZ = .AirportTable(AptRow).z * -1
                        Else
                            decZ = 0
                        End If
                        .tblMissionSTPT(intStpt).FalconZ = CSng(Format(decZ, "#0.000000"))
                    End If
                End If
            End With

NextLoop:
            ' The match is reset to 0 before the next steerpoint, and every use is preceded by a
            ' fresh match.
            intAirportTable = 0
            intStpt += 1
        Loop

        'Check Elevations!
        fclsMain.cntDataCard.CheckElevation()

        'Fill DataCard
        fclsMain.cntDataCard.FillDataCard()
        ' The elevation check and both card fills run after the Z correction loop but before the
        ' North/East fields below are refreshed.
        fclsMain.cntDataCard.FillCommCard()


        'CALCULATE NORTH AND EAST FROM FALCON X,Y
        intStpt = 0
        ' These are the same fixed table sizes and conversion as the campaign pass, applied to the
        ' mission tables.
        Do Until intStpt = 25
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblMissionSTPT(intStpt).FalconX), CStr(fclsMain.tblMissionSTPT(intStpt).FalconY))
            fclsMain.tblMissionSTPT(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblMissionSTPT(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 15
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblMissionPPT(intStpt).FalconX), CStr(fclsMain.tblMissionPPT(intStpt).FalconY))
            fclsMain.tblMissionPPT(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblMissionPPT(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 20
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblMissionLine(intStpt).FalconX), CStr(fclsMain.tblMissionLine(intStpt).FalconY))
            fclsMain.tblMissionLine(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblMissionLine(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 100
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblMissionTgt(intStpt).FalconX), CStr(fclsMain.tblMissionTgt(intStpt).FalconY))
            fclsMain.tblMissionTgt(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblMissionTgt(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 9
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblMissionOpen(intStpt).FalconX), CStr(fclsMain.tblMissionOpen(intStpt).FalconY))
            fclsMain.tblMissionOpen(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblMissionOpen(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop
        intStpt = 0
        Do Until intStpt = 10
            strCoords = objC.FeetToCoords(CStr(fclsMain.tblMissionHpn(intStpt).FalconX), CStr(fclsMain.tblMissionHpn(intStpt).FalconY))
            fclsMain.tblMissionHpn(intStpt).North = objC.GetNorthDeg(strCoords)
            fclsMain.tblMissionHpn(intStpt).East = objC.GetEastDeg(strCoords)
            intStpt += 1
        Loop

        'PAINT ALL COORDINATE OBJECTS
        FillLabelsSTPT()
        ' Repainting again follows the North/East refresh so the drawn objects match the updated
        ' mission tables.
        FillLabelsPPT()
        FillLabelsLines()
        FillLines()
        FillTargets()
        FillLabelsOpen()
        FillLabelsHpn()
    End Sub
#End Region

#Region " LOADS "

#Region " Buttons "
    ''' <summary>
    ''' The source flag must be set before Camp_TE runs, since this handler and btnTE_Click share
    ''' that routine and differ only in this flag.
    ''' </summary>
    Private Sub btnCampaign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCampaign.Click
        blnCamp_TE = True
        Camp_TE()
    End Sub

    Private Sub btnTE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTE.Click
        blnCamp_TE = False
        Camp_TE()
    End Sub

    ''' <summary>
    ''' A disabled btnCampaign decides that the callsign data was cleared. Otherwise the mission
    ''' data was, and the matching saved flag is reset before the status is rechecked.
    ''' </summary>
    Private Sub btnClearStpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearStpt.Click
        ClearSTPT()
        If btnCampaign.Enabled = False Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        Check_Saved_Status()
    End Sub

    ''' <summary>
    ''' Saves the callsign DTC first, then the TE DTC with the "Both" option, in that order.
    ''' </summary>
    Private Sub btnSaveDtcStpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveDtcStpt.Click
        fclsMain.SaveCallsign_DTC(True)
        fclsMain.SaveTE_DTC("Both")
    End Sub


    ''' <summary>
    ''' Copies steerpoints from the mission set to the campaign set. The button below does the
    ''' reverse.
    ''' </summary>
    Private Sub btnCopyStptMtoC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyStptMtoC.Click
        CopySTPTMtoC()
    End Sub

    Private Sub btnCopyStptCtoM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyStptCtoM.Click
        CopySTPTCtoM()
    End Sub

    ''' <summary>
    ''' Shows a modal information dialog about steerpoint limits and precision, and returns when it
    ''' closes.
    ''' </summary>
    Private Sub btnStptInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStptInfo.Click
        Dim frmInfo As New fclsInfo
        frmInfo.infoText = "A flightplan is build up by steerpoints (STPT)." & vbNewLine & _
            "The flightplan can contain a maximum of 24 STPTs." & vbNewLine & _
            "STPTs are the turning or timing point of your flightplan." & vbNewLine & _
            "In Falcon these STPTs have a precision of 1km." & vbNewLine & _
            "This can be improved by making precision STPTs of them." & vbNewLine & _
            "The precision will than be less than 1 feet."
        frmInfo.ShowDialog()
    End Sub

#End Region


#End Region

End Class
