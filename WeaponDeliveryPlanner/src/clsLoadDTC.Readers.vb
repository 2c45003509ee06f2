Imports System.IO

Partial Public Class clsLoadDTC

    ' --------------------------------------------------------------------------------------------
    ' LOADCALLSIGN FUNCTION()
    ' --------------------------------------------------------------------------------------------
    ' CALLS TO @ Reset_Callsign(),GetCallsign* @ clsLoadDTC
    ' --------------------------------------------------------------------------------------------
    ''' <summary>
    ''' Reads the whole callsign file fName: the coordinate groups of the "STPT" section always, the
    ''' cockpit settings only when Version is True (the tabs that show them exist only then). The
    ''' nav offsets are read by the caller (GetCampFile). Returns False when fName does not exist.
    ''' </summary>
    Public Function LoadCallsign(fName As String, Version As Boolean) As Boolean

        If Not File.Exists(fName) Then
            Return False
        End If

        InitCallsignTables()
        Reset_Callsign()

        ' LOAD STPT, PACKAGE, LINE, TARGETS, OPEN AND HARPOON
        ' --------------------------------------------------------------------------------------------
        GetCallsignSTPT(fName)
        GetCallsignPPT(fName)
        GetCallsignLine(fName)
        GetCallsignWpnTarget(fName)
        GetCallsignOpen(fName)
        GetCallsignHarpoon(fName)

        If Version Then
            ' LOAD COCKPIT SETTINGS
            ' --------------------------------------------------------------------------------------------
            GetCallsignEWS(fName)
            GetCallsignMFD(fName)
            GetCallsignBullseye(fName)
            GetCallsignRadio(fName)
            GetCallsignComm(fName)
            GetCallsignHud(fName)
            GetCallsignIcp(fName)
            GetCallsignView(fName)
            GetCallsignOtw(fName)
            GetCallsignWeapons(fName)
            GetCallsignLaser(fName)
            GetCallsignAIM(fName)
            GetCallsignAGM(fName)
            GetCallsignAGB(fName)
            GetCallsignSnsr(fName)
            GetCallsignLight(fName)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Gives the callsign tables the sizes the DTC pages index: 25 steerpoints, 15 PPTs, 20 line
    ''' points, 100 targets, 9 open and 10 Harpoon steerpoints, six EWS programs and radio presets
    ''' 1 to 20. Entries already there are kept.
    ''' </summary>
    Private Sub InitCallsignTables()
        With fclsMain
            If IsNothing(.tblCampSTPT) OrElse .tblCampSTPT.Length < 25 Then ReDim Preserve .tblCampSTPT(24)
            If IsNothing(.tblCampPPT) OrElse .tblCampPPT.Length < 15 Then ReDim Preserve .tblCampPPT(14)
            If IsNothing(.tblCampLine) OrElse .tblCampLine.Length < 20 Then ReDim Preserve .tblCampLine(19)
            If IsNothing(.tblCampTgt) OrElse .tblCampTgt.Length < 100 Then ReDim Preserve .tblCampTgt(99)
            If IsNothing(.tblCampOpen) OrElse .tblCampOpen.Length < 9 Then ReDim Preserve .tblCampOpen(8)
            If IsNothing(.tblCampHpn) OrElse .tblCampHpn.Length < 10 Then ReDim Preserve .tblCampHpn(9)
            If IsNothing(.CampEWS.Program) OrElse .CampEWS.Program.Length < 6 Then ReDim Preserve .CampEWS.Program(5)
            If IsNothing(.CampRadio.UHF) OrElse .CampRadio.UHF.Length < 21 Then ReDim Preserve .CampRadio.UHF(20)
            If IsNothing(.CampRadio.VHF) OrElse .CampRadio.VHF.Length < 21 Then ReDim Preserve .CampRadio.VHF(20)
            If IsNothing(.CampRadio.UHFcomment) OrElse .CampRadio.UHFcomment.Length < 21 Then ReDim Preserve .CampRadio.UHFcomment(20)
            If IsNothing(.CampRadio.VHFcomment) OrElse .CampRadio.VHFcomment.Length < 21 Then ReDim Preserve .CampRadio.VHFcomment(20)
        End With
    End Sub

    ''' <summary>
    ''' As InitCallsignTables, for the mission tables.
    ''' </summary>
    Private Sub InitMissionTables()
        With fclsMain
            If IsNothing(.tblMissionSTPT) OrElse .tblMissionSTPT.Length < 25 Then ReDim Preserve .tblMissionSTPT(24)
            If IsNothing(.tblMissionPPT) OrElse .tblMissionPPT.Length < 15 Then ReDim Preserve .tblMissionPPT(14)
            If IsNothing(.tblMissionLine) OrElse .tblMissionLine.Length < 20 Then ReDim Preserve .tblMissionLine(19)
            If IsNothing(.tblMissionTgt) OrElse .tblMissionTgt.Length < 100 Then ReDim Preserve .tblMissionTgt(99)
            If IsNothing(.tblMissionOpen) OrElse .tblMissionOpen.Length < 9 Then ReDim Preserve .tblMissionOpen(8)
            If IsNothing(.tblMissionHpn) OrElse .tblMissionHpn.Length < 10 Then ReDim Preserve .tblMissionHpn(9)
        End With
    End Sub

    ''' <summary>
    ''' Splits one "STPT" value, e.g. "1.000000, 2.000000, -300.000000, 7, Not Set", at its commas
    ''' into five fields. Missing fields come back as "".
    ''' </summary>
    Private Function SplitValue(ByVal sa As String) As String()
        Dim sField(4) As String
        For n As Integer = 0 To 4
            sField(n) = fclsMain.FirstWordComma(sa)
            ' The target is the rest of the line, so a name holding a comma stays whole.
            If n = 4 Then sField(n) = Trim(sa)
            sa = fclsMain.CutFirstWordComma(sa)
        Next
        Return sField
    End Function

    ''' <summary>
    ''' A numeric field as Single, else 0.
    ''' </summary>
    Private Function ToSingle(ByVal s As String) As Single
        If IsNumeric(s) Then Return CSng(s)
        Return 0
    End Function

    '+++ STPT +++
    ''' <summary>
    ''' Mirror of SaveCallsign_STPT: target_0..target_23 as "X, Y, Z, action" into tblCampSTPT(0..23).
    ''' A missing key leaves the slot as Reset_Callsign left it.
    ''' </summary>
    Public Sub GetCallsignSTPT(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        Dim sa As String
        Dim sField() As String
        For i As Integer = 0 To 23
            sa = objIni.INIRead(fName, "STPT", "target_" & i)
            If sa = "" Then Continue For
            sField = SplitValue(sa)
            fclsMain.tblCampSTPT(i).FalconX = ToSingle(sField(0))
            fclsMain.tblCampSTPT(i).FalconY = ToSingle(sField(1))
            fclsMain.tblCampSTPT(i).FalconZ = ToSingle(sField(2))
            If IsNumeric(sField(3)) Then fclsMain.tblCampSTPT(i).Action = CInt(sField(3)) Else fclsMain.tblCampSTPT(i).Action = 0
            fclsMain.tblCampSTPT(i).Target = sField(4)
        Next i
    End Sub

    '+++ PPT +++
    ''' <summary>
    ''' Mirror of SaveCallsign_PPT: ppt_0..ppt_14 as "X, Y, Z, range, code". The name is looked up
    ''' from the code in the PPT list.
    ''' </summary>
    Public Sub GetCallsignPPT(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        Dim sa As String
        Dim sField() As String
        For i As Integer = 0 To 14
            sa = objIni.INIRead(fName, "STPT", "ppt_" & i)
            If sa = "" Then Continue For
            sField = SplitValue(sa)
            fclsMain.tblCampPPT(i).FalconX = ToSingle(sField(0))
            fclsMain.tblCampPPT(i).FalconY = ToSingle(sField(1))
            fclsMain.tblCampPPT(i).FalconZ = ToSingle(sField(2))
            fclsMain.tblCampPPT(i).FalconRNG = ToSingle(sField(3))
            fclsMain.tblCampPPT(i).Code = sField(4)
            fclsMain.tblCampPPT(i).Name = fclsMain.GetSAMName(sField(4))
        Next i
    End Sub

    '+++ LINE +++
    ''' <summary>
    ''' Mirror of SaveCallsign_Line: lineSTPT_0..lineSTPT_19 as "X, Y, Z".
    ''' </summary>
    Public Sub GetCallsignLine(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        Dim sField() As String
        For i As Integer = 0 To 19
            sField = SplitValue(objIni.INIRead(fName, "STPT", "lineSTPT_" & i))
            fclsMain.tblCampLine(i).FalconX = ToSingle(sField(0))
            fclsMain.tblCampLine(i).FalconY = ToSingle(sField(1))
            fclsMain.tblCampLine(i).FalconZ = ToSingle(sField(2))
        Next i
    End Sub

    '+++ WPN TARGET +++
    ''' <summary>
    ''' Mirror of SaveCallsign_WpnTarget: wpntarget_0..wpntarget_99 as "X, Y, Z, action, target".
    ''' </summary>
    Public Sub GetCallsignWpnTarget(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        Dim sField() As String
        For i As Integer = 0 To 99
            sField = SplitValue(objIni.INIRead(fName, "STPT", "wpntarget_" & i))
            fclsMain.tblCampTgt(i).FalconX = ToSingle(sField(0))
            fclsMain.tblCampTgt(i).FalconY = ToSingle(sField(1))
            fclsMain.tblCampTgt(i).FalconZ = ToSingle(sField(2))
            If IsNumeric(sField(3)) Then fclsMain.tblCampTgt(i).Action = CInt(sField(3)) Else fclsMain.tblCampTgt(i).Action = 0
            fclsMain.tblCampTgt(i).Target = sField(4)
        Next i
    End Sub

    '+++ OPEN STPT +++
    ''' <summary>
    ''' Mirror of SaveCallsign_OpenSTPT: target_80..target_88 into tblCampOpen(0..8).
    ''' </summary>
    Public Sub GetCallsignOpen(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        ReadCallsignStpts(fName, fclsMain.tblCampOpen, 80, 9)
    End Sub

    '+++ HARPOON STPT +++
    ''' <summary>
    ''' Mirror of SaveCallsign_HarpoonSTPT: target_90..target_99 into tblCampHpn(0..9). The
    ''' mission file numbers them from target_89 (GetMissionHarpoon).
    ''' </summary>
    Public Sub GetCallsignHarpoon(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        ReadCallsignStpts(fName, fclsMain.tblCampHpn, 90, 10)
    End Sub

    '+++ EWS +++
    ''' <summary>
    ''' Mirror of SaveCallsign_EWS: the four flags ("1" = on), the bingo counts, the nine keys of
    ''' programs 0..5 and, when present, the mode and number selection. A non-numeric value reads as
    ''' 0.
    ''' </summary>
    Public Sub GetCallsignEWS(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitCallsignTables()
        Dim sa As String
        Dim vField As String

        fclsMain.CampEWS.Reqjam = (objIni.INIRead(fName, "EWS", "Reqjam") = "1")
        fclsMain.CampEWS.Reqctr = (objIni.INIRead(fName, "EWS", "Reqctr") = "1")
        fclsMain.CampEWS.Bingo = (objIni.INIRead(fName, "EWS", "Bingo") = "1")
        fclsMain.CampEWS.Fdbk = (objIni.INIRead(fName, "EWS", "Fdbk") = "1")

        fclsMain.CampEWS.FlareBingo = CInt(ToSingle(objIni.INIRead(fName, "EWS", "Flare Bingo")))
        fclsMain.CampEWS.ChaffBingo = CInt(ToSingle(objIni.INIRead(fName, "EWS", "Chaff Bingo")))

        For i As Integer = 0 To 5
            vField = "PGM " & i & " Chaff BQ"
            fclsMain.CampEWS.Program(i).ChaffBQ = CInt(ToSingle(objIni.INIRead(fName, "EWS", vField)))
            vField = "PGM " & i & " Chaff BI"
            fclsMain.CampEWS.Program(i).ChaffBI = ToSingle(objIni.INIRead(fName, "EWS", vField))
            vField = "PGM " & i & " Chaff SQ"
            fclsMain.CampEWS.Program(i).ChaffSQ = CInt(ToSingle(objIni.INIRead(fName, "EWS", vField)))
            vField = "PGM " & i & " Chaff SI"
            fclsMain.CampEWS.Program(i).ChaffSI = ToSingle(objIni.INIRead(fName, "EWS", vField))
            vField = "PGM " & i & " Flare BQ"
            fclsMain.CampEWS.Program(i).FlareBQ = CInt(ToSingle(objIni.INIRead(fName, "EWS", vField)))
            vField = "PGM " & i & " Flare BI"
            fclsMain.CampEWS.Program(i).FlareBI = ToSingle(objIni.INIRead(fName, "EWS", vField))
            vField = "PGM " & i & " Flare SQ"
            fclsMain.CampEWS.Program(i).FlareSQ = CInt(ToSingle(objIni.INIRead(fName, "EWS", vField)))
            vField = "PGM " & i & " Flare SI"
            fclsMain.CampEWS.Program(i).FlareSI = ToSingle(objIni.INIRead(fName, "EWS", vField))
            vField = "PGM " & i & " Comment"
            fclsMain.CampEWS.Program(i).Comment = objIni.INIRead(fName, "EWS", vField)
        Next i

        ' Written only with the CMDS include box checked, so an absent key keeps the value.
        sa = objIni.INIRead(fName, "EWS", "Mode Selection")
        If IsNumeric(sa) Then fclsMain.CampEWS.ModeSelection = CInt(sa)
        sa = objIni.INIRead(fName, "EWS", "Number Selection")
        If IsNumeric(sa) Then fclsMain.CampEWS.NumberSelection = CInt(sa)
    End Sub

    'MISSION READERS
    '-----------------------------------------------------------------------------------------------
    'CALLED BY: - LoadMission()
    ''' <summary>
    ''' Mirror of SaveMission_STPT: target_0..target_23 as "X, Y, Z, action, target" into
    ''' tblMissionSTPT(0..23); the action is kept as text.
    ''' </summary>
    Public Sub GetMissionSTPT(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitMissionTables()
        ReadMissionStpts(fName, fclsMain.tblMissionSTPT, 0, 24)
    End Sub

    ''' <summary>
    ''' Mirror of SaveMission_PPT: ppt_0..ppt_14 as "X, Y, Z, range, code".
    ''' </summary>
    Public Sub GetMissionPPT(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitMissionTables()
        Dim sField() As String
        For i As Integer = 0 To 14
            sField = SplitValue(objIni.INIRead(fName, "STPT", "ppt_" & i))
            fclsMain.tblMissionPPT(i).FalconX = ToSingle(sField(0))
            fclsMain.tblMissionPPT(i).FalconY = ToSingle(sField(1))
            fclsMain.tblMissionPPT(i).FalconZ = ToSingle(sField(2))
            fclsMain.tblMissionPPT(i).FalconRNG = ToSingle(sField(3))
            fclsMain.tblMissionPPT(i).Code = sField(4)
            fclsMain.tblMissionPPT(i).Name = fclsMain.GetSAMName(sField(4))
        Next i
    End Sub

    ''' <summary>
    ''' Mirror of SaveMission_Line: lineSTPT_0..lineSTPT_19 as "X, Y, Z".
    ''' </summary>
    Public Sub GetMissionLine(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitMissionTables()
        Dim sField() As String
        For i As Integer = 0 To 19
            sField = SplitValue(objIni.INIRead(fName, "STPT", "lineSTPT_" & i))
            fclsMain.tblMissionLine(i).FalconX = ToSingle(sField(0))
            fclsMain.tblMissionLine(i).FalconY = ToSingle(sField(1))
            fclsMain.tblMissionLine(i).FalconZ = ToSingle(sField(2))
        Next i
    End Sub

    ''' <summary>
    ''' Mirror of SaveMission_WpnTarget: wpntarget_0..wpntarget_99 as "X, Y, Z, action, target".
    ''' </summary>
    Public Sub GetMissionWpnTarget(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitMissionTables()
        Dim sField() As String
        For i As Integer = 0 To 99
            sField = SplitValue(objIni.INIRead(fName, "STPT", "wpntarget_" & i))
            fclsMain.tblMissionTgt(i).FalconX = ToSingle(sField(0))
            fclsMain.tblMissionTgt(i).FalconY = ToSingle(sField(1))
            fclsMain.tblMissionTgt(i).FalconZ = ToSingle(sField(2))
            If IsNumeric(sField(3)) Then fclsMain.tblMissionTgt(i).Action = CInt(sField(3)) Else fclsMain.tblMissionTgt(i).Action = 0
            fclsMain.tblMissionTgt(i).Target = sField(4)
        Next i
    End Sub

    ''' <summary>
    ''' Mirror of SaveMission_OpenSTPT: target_80..target_88 into tblMissionOpen(0..8).
    ''' </summary>
    Public Sub GetMissionOpen(ByVal fName As String)
        If Not File.Exists(fName) Then Exit Sub
        InitMissionTables()
        ReadMissionStpts(fName, fclsMain.tblMissionOpen, 80, 9)
    End Sub

    ''' <summary>
    ''' Mirror of SaveMission_HarpoonSTPT: target_89..target_98 into tblMissionHpn(0..9), one lower
    ''' than the callsign file; from target_First when given (a Harpoon backup file: 90).
    ''' </summary>
    Public Sub GetMissionHarpoon(ByVal fName As String, Optional ByVal First As Integer = 89)
        If Not File.Exists(fName) Then Exit Sub
        InitMissionTables()
        ReadMissionStpts(fName, fclsMain.tblMissionHpn, First, 10)
    End Sub

    ' Reads Count steerpoints "X, Y, Z, action, target" from target_First on into a callsign table.
    Private Sub ReadCallsignStpts(ByVal fName As String, ByVal Table() As Camp_STPT, ByVal First As Integer, ByVal Count As Integer)
        Dim sField() As String
        For i As Integer = 0 To Count - 1
            sField = SplitValue(objIni.INIRead(fName, "STPT", "target_" & i + First))
            Table(i).FalconX = ToSingle(sField(0))
            Table(i).FalconY = ToSingle(sField(1))
            Table(i).FalconZ = ToSingle(sField(2))
            If IsNumeric(sField(3)) Then Table(i).Action = CInt(sField(3)) Else Table(i).Action = 0
            Table(i).Target = sField(4)
        Next i
    End Sub

    ' As ReadCallsignStpts, into a mission table, which keeps the action as text.
    Private Sub ReadMissionStpts(ByVal fName As String, ByVal Table() As TE_STPT, ByVal First As Integer, ByVal Count As Integer)
        Dim sField() As String
        For i As Integer = 0 To Count - 1
            sField = SplitValue(objIni.INIRead(fName, "STPT", "target_" & i + First))
            Table(i).FalconX = ToSingle(sField(0))
            Table(i).FalconY = ToSingle(sField(1))
            Table(i).FalconZ = ToSingle(sField(2))
            If IsNumeric(sField(3)) Then Table(i).Action = sField(3) Else Table(i).Action = "0"
            Table(i).Target = sField(4)
        Next i
    End Sub

End Class
