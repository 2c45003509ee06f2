''' <summary>
''' Writes the planner's in-memory settings from fclsMain into an INI-style file, with one public
''' method for each section or point table. The caller passes the target file name to each method
''' and chooses which ones to run. SaveCallsign_ methods read the Camp* tables and SaveMission_
''' methods read the tblMission* tables, but both write the same keys in the STPT section, so
''' whichever runs last on a file decides those values. Coordinates become six-decimal fixed-point
''' strings joined with ", ", and boolean flags become "1" or "0". Several sections depend on
''' include checkboxes on fclsMain.cntDTC: when a box is unchecked, the method deletes those keys or
''' that section, so re-saving over an older file drops values saved earlier.
''' </summary>
Public Class clsSaveDTC
    ''' <summary>
    ''' Every read, write and delete in this class goes through this one helper instance, always
    ''' with the file name the caller passed in.
    ''' </summary>
    Private objIni As New clsIni

    '+++ STPT +++
    Public Sub SaveCallsign_STPT(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Writes 24 steerpoints as target_0 to target_23 in the STPT section, each value being "x,
        ' y, z, action"; SaveMission_STPT adds the target text as a fifth field, this method does
        ' not.
        For i = 0 To 23
            'create correct waypoint name
            vField = "target_" & i

            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblCampSTPT(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblCampSTPT(i).FalconY, "#0.000000")
            ' Altitude is forced to zero or below whatever sign it is stored with: FalconZ of 1500
            ' or -1500 both become "-1500.000000".
            vZ = Format(Math.Abs(fclsMain.tblCampSTPT(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblCampSTPT(i).Action
            vTgt = fclsMain.tblCampSTPT(i).Target
            ' A zero coordinate is written as "0.000000", the same six-decimal form every other
            ' coordinate gets from the Format pattern.
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            ' An empty action is replaced by 0, which the String variable holds as "0", so the
            ' fourth field is never blank.
            If vPtDes = "" Then vPtDes = 0

            ' Example: X 1000, Y 2000, Z 500 and an empty action give "1000.000000, 2000.000000,
            ' -500.000000, 0".
            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes
            ' The key is written in the shared STPT section, so the mission steerpoint method
            ' writing target_0 to target_23 on the same file replaces these entries.
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub
    '++++++++ PPT +++++++++++
    Public Sub SaveCallsign_PPT(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vCode As String
        Dim vRng As String
        Dim vSectionValue As String
        Dim vField As String

        ' Writes 15 pre-planned points as ppt_0 to ppt_14, also in the STPT section.
        For i = 0 To 14
            'create correct waypoint name
            vField = "ppt_" & i
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblCampPPT(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblCampPPT(i).FalconY, "#0.000000")
            ' Unlike steerpoints, Z keeps the sign it is stored with; nothing forces it negative.
            vZ = Format(fclsMain.tblCampPPT(i).FalconZ, "#0.000000")
            ' Range is copied as text without the six-decimal pattern; only an exact "0" is
            ' widened to "0.000000", and any other value keeps the text the implicit conversion
            ' produced.
            vRng = fclsMain.tblCampPPT(i).FalconRNG
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vRng = "0" Then vRng = "0.000000"

            vCode = fclsMain.tblCampPPT(i).Code
            ' Trimming first means a code made only of spaces counts as empty in the check below.
            vCode = Trim(vCode)
            ' With no code the value still ends in a comma, "x, y, z, rng,", so the entry keeps
            ' the same number of comma-separated slots as one with a code.
            If vCode.Length = 0 Then
                vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vRng & ","
            Else
                vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vRng & ", " & vCode
            End If

            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub
    '++++++++ LinSTPT +++++++++++
    Public Sub SaveCallsign_Line(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vSectionValue As String
        Dim vField As String

        ' Writes 20 line points as lineSTPT_0 to lineSTPT_19 with only x, y and z; Z keeps its
        ' stored sign here.
        For i = 0 To 19
            'create correct waypoint name
            vField = "lineSTPT_" & i
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblCampLine(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblCampLine(i).FalconY, "#0.000000")
            vZ = Format(fclsMain.tblCampLine(i).FalconZ, "#0.000000")
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"

            ' Example: X 10, Y 20, Z 0 gives "10.000000, 20.000000, 0.000000".
            vSectionValue = vX & ", " & vY & ", " & vZ
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)
        Next i

    End Sub

    '++++++++ WpnTarget STPT +++++++++++

    Public Sub SaveCallsign_WpnTarget(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Writes 100 weapon target points as wpntarget_0 to wpntarget_99, each "x, y, z, action,
        ' target", with Z forced to zero or below as for steerpoints.
        For i = 0 To 99
            'create correct waypoint name
            vField = "wpntarget_" & i
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblCampTgt(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblCampTgt(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblCampTgt(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblCampTgt(i).Action
            vTgt = fclsMain.tblCampTgt(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vPtDes = "" Then vPtDes = 0

            ' The target text goes in unchanged, so an empty target leaves the value ending in ",
            ' ".
            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub

    '++++++++ Open STPT +++++++++++

    Public Sub SaveCallsign_OpenSTPT(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Nine points fill target_80 to target_88, the same key family as the steerpoints but
        ' offset by 80; addition binds tighter than &, so "target_" & i + 80 gives target_83 for i
        ' = 3, not target_380.
        For i = 0 To 8
            'create correct waypoint name
            vField = "target_" & i + 80
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblCampOpen(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblCampOpen(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblCampOpen(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblCampOpen(i).Action
            vTgt = fclsMain.tblCampOpen(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            ' Same empty-action rule as the steerpoints: a blank action is saved as "0".
            If vPtDes = "" Then vPtDes = 0

            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub
    '+++ Harpoon STPT+++
    Public Sub SaveCallsign_HarpoonSTPT(ByVal fName As String)
        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Ten points fill target_90 to target_99; for i = 0 the key is target_90, and target_89 is
        ' not written by this method.
        For i = 0 To 9
            'create correct waypoint name
            vField = "target_" & i + 90
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblCampHpn(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblCampHpn(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblCampHpn(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblCampHpn(i).Action
            vTgt = fclsMain.tblCampHpn(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vPtDes = "" Then vPtDes = 0

            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i
    End Sub

    ' Electronic Warfare
    Public Sub SaveCallsign_EWS(ByVal fName As String)
        Dim vField As String
        Dim vValue As String

        ' Each of the four flags is written as "1" when True and "0" otherwise.
        If fclsMain.CampEWS.Reqjam = True Then
            vValue = "1"
        Else
            vValue = "0"
        End If
        objIni.INIWrite(fName, "EWS", "Reqjam", vValue)

        If fclsMain.CampEWS.Reqctr = True Then
            vValue = "1"
        Else
            vValue = "0"
        End If
        objIni.INIWrite(fName, "EWS", "Reqctr", vValue)

        If fclsMain.CampEWS.Bingo = True Then
            vValue = "1"
        Else
            vValue = "0"
        End If
        objIni.INIWrite(fName, "EWS", "Bingo", vValue)

        If fclsMain.CampEWS.Fdbk = True Then
            vValue = "1"
        Else
            vValue = "0"
        End If
        objIni.INIWrite(fName, "EWS", "Fdbk", vValue)

        ' The two bingo counts are passed to INIWrite directly, without CStr.
        objIni.INIWrite(fName, "EWS", "Flare Bingo", fclsMain.CampEWS.FlareBingo)
        objIni.INIWrite(fName, "EWS", "Chaff Bingo", fclsMain.CampEWS.ChaffBingo)

        ' Six countermeasure programs, numbered 0 to 5, get nine keys each: burst and salvo
        ' quantity and interval for chaff and for flare, plus a comment. That makes 54 keys; for
        ' example, program 2's chaff burst quantity goes under "PGM 2 Chaff BQ".
        For i As Integer = 0 To 5
            vField = "PGM " & i & " Chaff BQ"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).ChaffBQ)
            vField = "PGM " & i & " Chaff BI"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).ChaffBI)
            vField = "PGM " & i & " Chaff SQ"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).ChaffSQ)
            vField = "PGM " & i & " Chaff SI"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).ChaffSI)
            vField = "PGM " & i & " Flare BQ"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).FlareBQ)
            vField = "PGM " & i & " Flare BI"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).FlareBI)
            vField = "PGM " & i & " Flare SQ"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).FlareSQ)
            vField = "PGM " & i & " Flare SI"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).FlareSI)
            vField = "PGM " & i & " Comment"
            objIni.INIWrite(fName, "EWS", vField, fclsMain.CampEWS.Program(i).Comment)
        Next i

        ' Mode and number selection are written only when the CMDS include box is checked;
        ' otherwise both keys are deleted, so a file saved earlier with them does not keep those
        ' values.
        If fclsMain.cntDTC.chbCmdsIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "EWS", "Mode Selection", fclsMain.CampEWS.ModeSelection)
            objIni.INIWrite(fName, "EWS", "Number Selection", fclsMain.CampEWS.NumberSelection)
        Else
            objIni.INIDelete(fName, "EWS", "Mode Selection")
            objIni.INIDelete(fName, "EWS", "Number Selection")
        End If
    End Sub
    '+++ MFD +++
    Public Sub SaveCallsign_MFD(ByVal fName As String)
        Dim vField As String
        Dim vValue As String

        ' Jump target for repeated clearing passes; it sits above the Dim, so bClear is reset to
        ' False at the start of each pass.
        ClearedNextSave:
        ' This clears the INI file if there is any information there

        Dim bClear As Boolean = False

        ' Each pass walks 80 key names (4 x 5 x 4), reads and deletes each Display i1-i2-i3 key,
        ' and deletes the matching csel key; the csel delete repeats four times per i1-i2 pair,
        ' once for each i3.
        For i1 As Integer = 0 To 3
            For i2 As Integer = 0 To 4
                For i3 As Integer = 0 To 3
                    vField = "Display" & CStr(i1) & "-" & CStr(i2) & "-" & CStr(i3)
                    vValue = objIni.INIRead(fName, "MFD", vField)
                    ' Any non-empty read marks the pass as having found data, which forces one
                    ' more full pass.
                    If vValue <> "" Then bClear = True
                    vField = "Display" & CStr(i1) & "-" & CStr(i2) & "-" & CStr(i3)
                    objIni.INIDelete(fName, "MFD", vField)
                    vField = "Display" & CStr(i1) & "-" & CStr(i2) & "-csel"
                    objIni.INIDelete(fName, "MFD", vField)
                Next
            Next
        Next

        ' Passes repeat until one finds every Display key empty; a file that already held MFD data
        ' therefore takes at least two passes before writing starts.
        If bClear = True Then
            GoTo ClearedNextSave
        End If

        Dim i, j, k As Integer

        vField = "Display0-0-0"     ' The section value MUST at least have ONE setting or the whole section will get deleted
        objIni.INIWrite(fName, "MFD", vField, "0")

        ' Keys follow Display{i}-{j}-{k}: i (0 to 3) indexes the per-mode arrays, j picks the mode
        ' array (0 A_G, 1 A_A, 2 NAV, 3 MSL, 4 DGF), and k picks Right, Center or Left for 0 to 2,
        ' or the csel key for 3. Example: i = 2, j = 3, k = 1 writes MSL(2).Center under
        ' Display2-3-1.
        For i = 0 To 3

            For j = 0 To 4

                For k = 0 To 3
                    ' The five j branches differ only in which array they read; one call writes 60
                    ' position keys and 20 csel keys, and the first iteration replaces the
                    ' placeholder Display0-0-0 with A_G(0).Right.
                    Select Case j
                        Case 0
                            Select Case k
                                ' k = 0 maps to Right and k = 2 to Left, so the key index runs
                                ' from right to left across the display.
                                Case 0
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.A_G(i).Right)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 1
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.A_G(i).Center)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 2
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.A_G(i).Left)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 3
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-csel"
                                    vValue = CStr(fclsMain.CampMFD.A_G(i).Csel)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                            End Select
                        Case 1
                            Select Case k
                                Case 0
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.A_A(i).Right)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 1
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.A_A(i).Center)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 2
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.A_A(i).Left)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 3
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-csel"
                                    vValue = CStr(fclsMain.CampMFD.A_A(i).Csel)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                            End Select
                        Case 2
                            Select Case k
                                Case 0
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.NAV(i).Right)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 1
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.NAV(i).Center)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 2
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.NAV(i).Left)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 3
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-csel"
                                    vValue = CStr(fclsMain.CampMFD.NAV(i).Csel)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                            End Select
                        Case 3
                            Select Case k
                                Case 0
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.MSL(i).Right)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 1
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.MSL(i).Center)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 2
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.MSL(i).Left)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 3
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-csel"
                                    vValue = CStr(fclsMain.CampMFD.MSL(i).Csel)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                            End Select
                        Case 4
                            Select Case k
                                Case 0
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.DGF(i).Right)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 1
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.DGF(i).Center)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 2
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-" & CStr(k)
                                    vValue = CStr(fclsMain.CampMFD.DGF(i).Left)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                                Case 3
                                    vField = "Display" & CStr(i) & "-" & CStr(j) & "-csel"
                                    vValue = CStr(fclsMain.CampMFD.DGF(i).Csel)
                                    objIni.INIWrite(fName, "MFD", vField, vValue)
                            End Select
                    End Select
                Next k
            Next j
        Next i
    End Sub

    '+++ Bullseye +++
    Public Sub SaveCallsign_Bullseye(ByVal fName As String)

        Dim sSectionValue As String

        ' The flag is written as "1" or "0", like the EWS flags.
        If fclsMain.CampBullsEye.BullseyeInfoOnMFD = True Then
            sSectionValue = "1"
        Else
            sSectionValue = "0"
        End If
        objIni.INIWrite(fName, "Bullseye", "BullseyeInfoOnMFD", sSectionValue)

    End Sub

    '+++ RADIO +++
    Public Sub SaveCallsign_Radio(ByVal fName As String)

        Dim i As Integer
        Dim sField As String

        ' Presets 1 to 20 are written in four groups (UHF, VHF and a comment for each), 80 keys in
        ' all; index 0 of these arrays is not read.
        For i = 1 To 20
            sField = "UHF_" & i
            objIni.INIWrite(fName, "Radio", sField, CStr(fclsMain.CampRadio.UHF(i)))
        Next i

        For i = 1 To 20
            sField = "VHF_" & i
            objIni.INIWrite(fName, "Radio", sField, CStr(fclsMain.CampRadio.VHF(i)))
        Next i

        For i = 1 To 20
            sField = "UHF_COMMENT_" & i
            objIni.INIWrite(fName, "Radio", sField, fclsMain.CampRadio.UHFcomment(i))
        Next i

        For i = 1 To 20
            sField = "VHF_COMMENT_" & i
            objIni.INIWrite(fName, "Radio", sField, fclsMain.CampRadio.VHFcomment(i))
        Next i

    End Sub
    '++++ COMMS +++++
    Public Sub SaveCallsign_Comm(ByVal fName As String)
        ' Numeric settings go through CStr, while the two comment strings are written exactly as
        ' held.
        objIni.INIWrite(fName, "COMMS", "Comm1", CStr(fclsMain.CampComm.Comm1))
        objIni.INIWrite(fName, "COMMS", "Comm2", CStr(fclsMain.CampComm.Comm2))
        objIni.INIWrite(fName, "COMMS", "Comm1_Comment", fclsMain.CampComm.Comm1_Comment)
        objIni.INIWrite(fName, "COMMS", "Comm2_Comment", fclsMain.CampComm.Comm2_Comment)
        objIni.INIWrite(fName, "COMMS", "TACAN Channel", CStr(fclsMain.CampComm.TACANChannel))
        objIni.INIWrite(fName, "COMMS", "TACAN Band", CStr(fclsMain.CampComm.TACANBand))
        objIni.INIWrite(fName, "COMMS", "TACAN Domain", CStr(fclsMain.CampComm.TACANDomain))
        objIni.INIWrite(fName, "COMMS", "ILS Frequency", CStr(fclsMain.CampComm.ILSFrequency))
        objIni.INIWrite(fName, "COMMS", "ILS CRS", CStr(fclsMain.CampComm.ILSCRS))
    End Sub

    '++++++ NAV OFFSETS +++++
    Public Sub SaveCallsign_NavOffsets(ByVal fName As String)

        ' Nav offsets, two types: DCS and OT/PT objective points
        ' DCS: VIP, VIPPickup, VRP, VRPPickup
        ' Objective points: OA1-x and OA2-x
        Dim BRAstring As String
        Dim sField As String
        Dim sSectionValue As String

        ' The mode selector is written first and on its own, separate from the offset points
        ' below.
        objIni.INIWrite(fName, "NAV OFFSETS", "Modesel", CStr(fclsMain.CampNavOffsets.Modesel))

        ' ++++++++++ VIP ++++++++++++
        BRAstring = Format(fclsMain.CampNavOffsets.VIP.Bearing, "#0.0")
        ' Bearing is rounded to one decimal, and an exact "0.0" is shortened to "0": 45 gives
        ' "45.0", while 0 and 0.04 both give "0".
        If BRAstring = "0.0" Then BRAstring = "0"
        ' DCS points store "stpt,bearing,range,elv" with no space after the commas, unlike the
        ' STPT section. Example: Stpt 3, Bearing 90, Range 5, Elv 0 gives "3,90.0,5,0".
        sSectionValue = CStr(fclsMain.CampNavOffsets.VIP.Stpt) & "," & BRAstring & "," & CStr(fclsMain.CampNavOffsets.VIP.Range) & "," & CStr(fclsMain.CampNavOffsets.VIP.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", "VIP", sSectionValue)

        ' ++++++++++ VIP PP ++++++++++++
        BRAstring = Format(fclsMain.CampNavOffsets.VIPPUP.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        sSectionValue = CStr(fclsMain.CampNavOffsets.VIPPUP.Stpt) & "," & BRAstring & "," & CStr(fclsMain.CampNavOffsets.VIPPUP.Range) & "," & CStr(fclsMain.CampNavOffsets.VIPPUP.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", "VIPPUP", sSectionValue)

        ' ++++++++++ VRP ++++++++++++
        BRAstring = Format(fclsMain.CampNavOffsets.VRP.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        sSectionValue = CStr(fclsMain.CampNavOffsets.VRP.Stpt) & "," & BRAstring & "," & CStr(fclsMain.CampNavOffsets.VRP.Range) & "," & CStr(fclsMain.CampNavOffsets.VRP.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", "VRP", sSectionValue)

        ' ++++++++++ VRP PP ++++++++++++
        BRAstring = Format(fclsMain.CampNavOffsets.VRPPUP.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        sSectionValue = CStr(fclsMain.CampNavOffsets.VRPPUP.Stpt) & "," & BRAstring & "," & CStr(fclsMain.CampNavOffsets.VRPPUP.Range) & "," & CStr(fclsMain.CampNavOffsets.VRPPUP.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", "VRPPUP", sSectionValue)

        ' ++++++++++ OAx-1 ++++++++++++
        BRAstring = Format(fclsMain.CampNavOffsets.OA1_1.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        ' Objective points carry the steerpoint number in the key instead of the value, so OA1_1
        ' on steerpoint 7 becomes key OA1-7 with value "bearing,range,elv".
        sField = "OA1-" & CStr(fclsMain.CampNavOffsets.OA1_1.Stpt)
        sSectionValue = BRAstring & "," & CStr(fclsMain.CampNavOffsets.OA1_1.Range) & "," & CStr(fclsMain.CampNavOffsets.OA1_1.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", sField, sSectionValue)

        BRAstring = Format(fclsMain.CampNavOffsets.OA2_1.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        ' OA2_1 builds its key from its own Stpt, not from OA1_1's.
        sField = "OA2-" & CStr(fclsMain.CampNavOffsets.OA2_1.Stpt)
        sSectionValue = BRAstring & "," & CStr(fclsMain.CampNavOffsets.OA2_1.Range) & "," & CStr(fclsMain.CampNavOffsets.OA2_1.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", sField, sSectionValue)

        ' ++++++++++ OAx-2 ++++++++++++
        BRAstring = Format(fclsMain.CampNavOffsets.OA1_2.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        ' If OA1_2 uses the same steerpoint as OA1_1, this write lands on the same key and
        ' replaces the OA1_1 entry.
        sField = "OA1-" & CStr(fclsMain.CampNavOffsets.OA1_2.Stpt)
        sSectionValue = BRAstring & "," & CStr(fclsMain.CampNavOffsets.OA1_2.Range) & "," & CStr(fclsMain.CampNavOffsets.OA1_2.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", sField, sSectionValue)

        BRAstring = Format(fclsMain.CampNavOffsets.OA2_2.Bearing, "#0.0")
        If BRAstring = "0.0" Then BRAstring = "0"
        sField = "OA2-" & CStr(fclsMain.CampNavOffsets.OA2_2.Stpt)
        sSectionValue = BRAstring & "," & CStr(fclsMain.CampNavOffsets.OA2_2.Range) & "," & CStr(fclsMain.CampNavOffsets.OA2_2.Elv)
        objIni.INIWrite(fName, "NAV OFFSETS", sField, sSectionValue)

        'Clean up
        For i As Integer = 0 To 23
            ' Cleanup covers steerpoints 0 to 23. Numbers equal to OA1_1.Stpt or OA1_2.Stpt fall
            ' into the empty Then branch and are kept, and every other number has both its OA1 and
            ' OA2 keys deleted by that same OA1 test. With OA1 steerpoints 4 and 9, the keys
            ' OA1-4, OA2-4, OA1-9 and OA2-9 survive and the other 44 are deleted.
            sField = "OA1-" & CStr(i)
            If i = fclsMain.CampNavOffsets.OA1_1.Stpt Or i = fclsMain.CampNavOffsets.OA1_2.Stpt Then
            Else
                objIni.INIDelete(fName, "NAV OFFSETS", sField)
                sField = "OA2-" & CStr(i)
                objIni.INIDelete(fName, "NAV OFFSETS", sField)
            End If
        Next i

    End Sub '+++ HUD +++
    Public Sub SaveCallsign_HUD(ByVal fName As String)

        ' HUD keys are written only when the HUD include box is checked; otherwise INIDelete is
        ' called with just the section name.
        If fclsMain.cntDTC.chbHudIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "Hud", "Color", CStr(fclsMain.CampHud.Color))
            objIni.INIWrite(fName, "Hud", "Scales", CStr(fclsMain.CampHud.Scales))
            objIni.INIWrite(fName, "Hud", "Brightness", CStr(fclsMain.CampHud.Brightness))
            objIni.INIWrite(fName, "Hud", "FPM", CStr(fclsMain.CampHud.FPM))
            objIni.INIWrite(fName, "Hud", "Velocity", CStr(fclsMain.CampHud.Velocity))
            objIni.INIWrite(fName, "Hud", "Alt", CStr(fclsMain.CampHud.Alt))
            objIni.INIWrite(fName, "Hud", "SymWheelPos", CStr(fclsMain.CampHud.SymWheelPos))
        Else
            objIni.INIDelete(fName, "Hud")
        End If

        ' DED in the Hud section follows the interior-lighting box that SaveCallsign_IntLight also
        ' checks. Because it runs after the HUD step, an unchecked HUD box with a checked lighting
        ' box first clears Hud and then writes DED back into it.
        If fclsMain.cntDTC.chbIntLghtIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "Hud", "DED", CStr(fclsMain.CampHud.DED))
        Else
            objIni.INIDelete(fName, "Hud", "DED")
        End If
    End Sub
    'ICP
    Public Sub SaveCallsign_ICP(ByVal fName As String)
        objIni.INIWrite(fName, "ICP", "MasterMode", CStr(fclsMain.CampICP.MasterMode))
        ' AGL altitude, manual wingspan and bingo fuel use the six-decimal pattern; MSL altitude
        ' and TF advisory go through CStr with no fixed precision.
        Dim sSectionValue As String

        'ALOW SETUP
        sSectionValue = Format$((fclsMain.CampICP.AlowAGL), "#0.000000")
        objIni.INIWrite(fName, "ICP", "Alow AGL", sSectionValue)
        objIni.INIWrite(fName, "ICP", "Alow MSL", CStr(fclsMain.CampICP.AlowMSL))
        objIni.INIWrite(fName, "ICP", "Alow TFAdv", CStr(fclsMain.CampICP.AlowTFAdv))

        'PHY WINGSPAN
        sSectionValue = Format$((fclsMain.CampICP.ManualWingspan), "#0.000000")
        objIni.INIWrite(fName, "ICP", "Manual Wingspan", sSectionValue)

        'FUEL
        sSectionValue = Format$((fclsMain.CampICP.BingoFuel), "#0.000000")
        objIni.INIWrite(fName, "ICP", "Bingo_Fuel", sSectionValue)

    End Sub

    '+++ View +++
    Public Sub SaveCallsign_View(ByVal fName As String)
        ' The Cockpit View section is kept only when the views box is checked; otherwise the whole
        ' section is deleted.
        If fclsMain.cntDTC.chbViewsIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "Cockpit View", "WideView", CStr(fclsMain.CampView.WideView))
        Else
            objIni.INIDelete(fName, "Cockpit View")
        End If
    End Sub

    '+++ OTW +++
    Public Sub SaveCallsign_OTW(ByVal fName As String)
        ' Uses the same views checkbox as SaveCallsign_View, so the OTW and Cockpit View sections
        ' are kept or removed together.
        If fclsMain.cntDTC.chbViewsIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "OTW", "Mode", CStr(fclsMain.CampOTW.Mode))
        Else
            objIni.INIDelete(fName, "OTW")
        End If
    End Sub

    '+++ WEAPONS +++
    Public Sub SaveCallsign_Weapons(ByVal fName As String)
        ' Master arm is saved only when its include box is checked; otherwise the Weapons section
        ' is deleted.
        If fclsMain.cntDTC.chbMasterArmIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "Weapons", "MasterArm", CStr(fclsMain.CampWeapons.MasterArm))
        Else
            objIni.INIDelete(fName, "Weapons")
        End If
    End Sub

    '+++ LASER +++
    Public Sub SaveCallsign_Laser(ByVal fName As String)
        objIni.INIWrite(fName, "Laser", "LaserST", CStr(fclsMain.CampLaser.LaserST))
        ' CInt turns both codes into whole numbers before writing, rounding a fraction to the
        ' nearest integer and a half to the even one, so 1688.5 is saved as "1688".
        objIni.INIWrite(fName, "Laser", "LaserTGP", CStr(CInt(fclsMain.CampLaser.LaserCode)))
        objIni.INIWrite(fName, "Laser", "LaserLST", CStr(CInt(fclsMain.CampLaser.LSTCode)))
    End Sub

    '+++ AIM +++
    Public Sub SaveCallsign_AIM(ByVal fName As String)
        ' Each AIM setting is converted with CStr and written under its own key in FCC_AIM.
        objIni.INIWrite(fName, "FCC_AIM", "AIM-9_Spot/Scan", CStr(fclsMain.CampAIM.SpotScan))
        objIni.INIWrite(fName, "FCC_AIM", "AIM-9_TD/BP", CStr(fclsMain.CampAIM.TD_BP))
        objIni.INIWrite(fName, "FCC_AIM", "AIM120_TargetSize", CStr(fclsMain.CampAIM.TargetSize))
    End Sub

    '+++ AGM +++
    Public Sub SaveCallsign_AGM(ByVal fName As String)
        ' The three Maverick auto-power settings are converted with CStr, with no range check.
        objIni.INIWrite(fName, "FCC_AGM", "Maverick_AutoPwr", CStr(fclsMain.CampAGM.Mav_AutoPwr))
        objIni.INIWrite(fName, "FCC_AGM", "Maverick_AutoPwrDir", CStr(fclsMain.CampAGM.Mav_AutoPwrDir))
        objIni.INIWrite(fName, "FCC_AGM", "Maverick_AutoPwrWpt", CStr(fclsMain.CampAGM.Mav_AutoPwrWpt))
    End Sub

    '+++ AGB +++
    Public Sub SaveCallsign_AGB(ByVal fName As String)

        Dim sSectionValue As String

        'Profile 1
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_Submode", CStr(fclsMain.CampAGB.Profile1.Submode))
        ' Profile 1 writes ten keys in FCC_AGB, each named with the Profile1_ prefix.
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_Fuze", CStr(fclsMain.CampAGB.Profile1.Fuze))
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_SGL/PAIR", CStr(fclsMain.CampAGB.Profile1.SGL_PAIR))
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_Release_Spacing", CStr(fclsMain.CampAGB.Profile1.Release_Spacing))
        ' Pulse is written one lower than it is held in memory: a stored 3 is saved as "2".
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_Release_Pulse", CStr(fclsMain.CampAGB.Profile1.Release_Pulse - 1))
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_Release_Angle", CStr(fclsMain.CampAGB.Profile1.Release_Angle))
        ' The three AD values use six decimals, and the remaining profile fields use CStr.
        sSectionValue = Format$((fclsMain.CampAGB.Profile1.C1_AD1), "#0.000000")
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_C1_AD1", sSectionValue)
        sSectionValue = Format$((fclsMain.CampAGB.Profile1.C1_AD2), "#0.000000")
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_C1_AD2", sSectionValue)
        sSectionValue = Format$((fclsMain.CampAGB.Profile1.C2_AD), "#0.000000")
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_C2_AD", sSectionValue)
        objIni.INIWrite(fName, "FCC_AGB", "Profile1_C2_BA", CStr(fclsMain.CampAGB.Profile1.C2_BA))

        'Profile 2
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_Submode", CStr(fclsMain.CampAGB.Profile2.Submode))
        ' Profile 2 repeats the same ten keys with the Profile2_ prefix, including the minus one
        ' on Release_Pulse.
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_Fuze", CStr(fclsMain.CampAGB.Profile2.Fuze))
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_SGL/PAIR", CStr(fclsMain.CampAGB.Profile2.SGL_PAIR))
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_Release_Spacing", CStr(fclsMain.CampAGB.Profile2.Release_Spacing))
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_Release_Pulse", CStr(fclsMain.CampAGB.Profile2.Release_Pulse - 1))
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_Release_Angle", CStr(fclsMain.CampAGB.Profile2.Release_Angle))
        sSectionValue = Format$((fclsMain.CampAGB.Profile2.C1_AD1), "#0.000000")
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_C1_AD1", sSectionValue)
        sSectionValue = Format$((fclsMain.CampAGB.Profile2.C1_AD2), "#0.000000")
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_C1_AD2", sSectionValue)
        sSectionValue = Format$((fclsMain.CampAGB.Profile2.C2_AD), "#0.000000")
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_C2_AD", sSectionValue)
        objIni.INIWrite(fName, "FCC_AGB", "Profile2_C2_BA", CStr(fclsMain.CampAGB.Profile2.C2_BA))

    End Sub

    Public Sub SaveCallsign_SnsrPwr(ByVal fName As String)
        ' RALT is kept only when the sensor power box is checked; otherwise the whole SNSR_PWR
        ' section is deleted.
        If fclsMain.cntDTC.chbSnsrPowerIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "SNSR_PWR", "RALT", CStr(fclsMain.CampSnsr.Ralt))
        Else
            objIni.INIDelete(fName, "SNSR_PWR")
        End If
    End Sub

    '+++ INT_LIGHTING +++
    Public Sub SaveCallsign_IntLight(ByVal fName As String)
        ' Writes DED under INT_LIGHTING; SaveCallsign_HUD writes a second DED copy into the Hud
        ' section under the same checkbox.
        If fclsMain.cntDTC.chbIntLghtIncl.CheckState = CheckState.Checked Then
            objIni.INIWrite(fName, "INT_LIGHTING", "DED", CStr(fclsMain.CampLightning.DED))
        Else
            objIni.INIDelete(fName, "INT_LIGHTING")
        End If
    End Sub

    Public Sub SaveMission_Title(ByVal fName As String)
        ' An empty title is filled from the file name without its extension and stored back on
        ' fclsMain, so later calls see it: "Strike.ini" gives "Strike".
        If fclsMain.MissionTitle = "" Then
            fclsMain.MissionTitle = System.IO.Path.GetFileNameWithoutExtension(fName)
        End If

        objIni.INIWrite(fName, "MISSION", "title", fclsMain.MissionTitle)
    End Sub

    Public Sub SaveMission_STPT(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Same keys target_0 to target_23 and the same Z and action rules as SaveCallsign_STPT,
        ' but reading tblMissionSTPT and adding the target as a fifth field: "x, y, z, action,
        ' target".
        For i = 0 To 23
            'create correct waypoint name
            vField = "target_" & i

            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblMissionSTPT(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblMissionSTPT(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblMissionSTPT(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblMissionSTPT(i).Action
            vTgt = fclsMain.tblMissionSTPT(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vPtDes = "" Then vPtDes = 0

            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub
    '++++++++ PPT +++++++++++
    Public Sub SaveMission_PPT(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vCode As String
        Dim vRng As String
        Dim vSectionValue As String
        Dim vField As String

        For i = 0 To 14
            'create correct waypoint name
            vField = "ppt_" & i
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblMissionPPT(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblMissionPPT(i).FalconY, "#0.000000")
            vZ = Format(fclsMain.tblMissionPPT(i).FalconZ, "#0.000000")
            vRng = fclsMain.tblMissionPPT(i).FalconRNG
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vRng = "0" Then vRng = "0.000000"

            vCode = fclsMain.tblMissionPPT(i).Code
            ' There is no Trim or empty check here, so an empty code still gives a trailing ", "
            ' and a code padded with spaces keeps them.
            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vRng & ", " & vCode

            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i
    End Sub

    '++++++++ LinSTPT +++++++++++
    Public Sub SaveMission_Line(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vSectionValue As String
        Dim vField As String

        ' Same layout as SaveCallsign_Line: 20 lineSTPT keys with x, y and z only, and Z keeps its
        ' stored sign.
        For i = 0 To 19
            'create correct waypoint name
            vField = "lineSTPT_" & i
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblMissionLine(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblMissionLine(i).FalconY, "#0.000000")
            vZ = Format(fclsMain.tblMissionLine(i).FalconZ, "#0.000000")
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"

            vSectionValue = vX & ", " & vY & ", " & vZ
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)
        Next i
    End Sub
    '++++++++ WpnTarget STPT +++++++++++

    Public Sub SaveMission_WpnTarget(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Same layout as SaveCallsign_WpnTarget, reading tblMissionTgt into wpntarget_0 to
        ' wpntarget_99.
        For i = 0 To 99
            'create correct waypoint name
            vField = "wpntarget_" & i
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblMissionTgt(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblMissionTgt(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblMissionTgt(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblMissionTgt(i).Action
            vTgt = fclsMain.tblMissionTgt(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vPtDes = "" Then vPtDes = 0

            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub

    '++++++++ Open STPT +++++++++++

    Public Sub SaveMission_OpenSTPT(ByVal fName As String)

        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Writes target_80 to target_88 from tblMissionOpen, using the same key offset as
        ' SaveCallsign_OpenSTPT.
        For i = 0 To 8
            'create correct waypoint name
            vField = "target_" & i + 80
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblMissionOpen(i).FalconX, "#0.000000")
            vY = Format(fclsMain.tblMissionOpen(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblMissionOpen(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblMissionOpen(i).Action
            vTgt = fclsMain.tblMissionOpen(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vPtDes = "" Then vPtDes = 0

            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i

    End Sub
    '+++ Harpoon STPT+++
    Public Sub SaveMission_HarpoonSTPT(ByVal fName As String, Optional ByVal First As Integer = 89)
        Dim i As Integer
        Dim vX As String
        Dim vY As String
        Dim vZ As String
        Dim vPtDes As String
        Dim vTgt As String
        Dim vSectionValue As String
        Dim vField As String

        ' Keys here run target_89..target_98, one lower than in SaveCallsign_HarpoonSTPT (SaveHpn's backup file: First = 90).
        For i = 0 To 9
            'create correct waypoint name
            vField = "target_" & i + First
            ''correct ini if value '0' is found

            vX = Format(fclsMain.tblMissionHpn(i).FalconX, "#0.000000")
            ' First shifts the whole block, so the keys always run from target_First to
            ' target_First + 9; a First of 80 would share keys with SaveMission_OpenSTPT and
            ' replace its values.
            vY = Format(fclsMain.tblMissionHpn(i).FalconY, "#0.000000")
            vZ = Format(Math.Abs(fclsMain.tblMissionHpn(i).FalconZ) * -1.0!, "#0.000000")
            vPtDes = fclsMain.tblMissionHpn(i).Action
            vTgt = fclsMain.tblMissionHpn(i).Target
            If vX = "0" Then vX = "0.000000"
            If vY = "0" Then vY = "0.000000"
            If vZ = "0" Then vZ = "0.000000"
            If vPtDes = "" Then vPtDes = 0

            ' Five fields as in the other target methods; an empty action becomes "0" and the
            ' target text is written unchanged.
            vSectionValue = vX & ", " & vY & ", " & vZ & ", " & vPtDes & ", " & vTgt
            objIni.INIWrite(fName, "STPT", vField, vSectionValue)

        Next i
    End Sub

End Class
