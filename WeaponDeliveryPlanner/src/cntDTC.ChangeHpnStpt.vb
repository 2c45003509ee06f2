' Turns one edited steerpoint into display text and table values. The north/east text is converted
' to feet through objC, the elevation has its sign flipped and is formatted to six decimals, and
' the action text becomes an integer through L.ActionInteger. For the whole call, blnCamp_TE
' decides three things: whether tblCampHpn or tblMissionHpn on fclsMain gets the row, which save
' flag is cleared, and whether the callsign.ini prompt appears. Steerpoint 90 + k always maps to
' label suffix k + 1 and table row k. The popup, HADB and TOSS controls on fclsMain re-read their
' coordinates after the table write, before the method checks whether to continue.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Edits one of the ten special steerpoints numbered 90 to 99 through fclsChangeSTPT. On OK it
    ''' updates that steerpoint's labels and the matching row of the campaign or mission table. The
    ''' dependent controls are then refreshed, the user may copy the point to callsign.ini, and the
    ''' data is marked unsaved. The refreshes run whether or not OK was pressed; the rest needs OK.
    ''' </summary>
    Private Sub ChangeHpnSTPT()

        Dim dblH As Double = 0
        Dim intA As Integer
        ' strN and strE hold the north and east values taken from the feet text in strT. They are
        ' not the degree text kept in the shared fields strSTPT_N and strSTPT_E.
        Dim strN As String
        Dim strE As String
        Dim strEL As String
        Dim strF As String
        Dim strT As String

        ' strEmptyCoords is the all-zero coordinate text in the same "N/E" form that is built from
        ' the dialog fields below, and strZeroFeet is a comma-separated pair of zeros.
        Dim strEmptyCoords As String
        Dim strZeroFeet As String
        strEmptyCoords = "00,00.000/000,00.000"
        strZeroFeet = "0.000000, 0.000000"

        ' When blnVersion is False, the campaign branch is forced for the rest of this call.
        ' Because blnCamp_TE is not a local, the forced value also stays after the method returns.
        ' When blnVersion is True, whatever blnCamp_TE already held is used.
        If blnVersion = False Then
            blnCamp_TE = True
        End If

        ' The dialog is modal, so the code below runs only after it closes. Everything it uses
        ' comes from the shared fields strSTPTnr, strSTPT_N, strSTPT_E, strSTPT_Elv and
        ' strSTPT_Act as they stand at that moment.
        fclsChangeSTPT.ShowDialog()

        ' This reads the form's DialogResult property, which holds the value ShowDialog returned.
        ' The same property is tested again after the refreshes to decide whether to go on.
        If fclsChangeSTPT.DialogResult = DialogResult.OK Then
            ' Each case maps steerpoint 90 + k to label set k + 1 and table row k. For example, 90
            ' goes to the labels ending in _1 and to row 0. A number outside 90 to 99 matches no
            ' case, so no label or row changes, but LabelVisCheckHpn and every later step still
            ' run.
            Select Case strSTPTnr
                Case 90
                    ' The labels get the text exactly as held in the shared fields, before any
                    ' conversion to feet.
                    lblHpn_N_1.Text = strSTPT_N
                    lblHpn_E_1.Text = strSTPT_E
                    ' Only the exact text "0" is normalized. The label shows "0", while the shared
                    ' field strSTPT_Elv is rewritten to "0.000000" and keeps that value after the
                    ' call. Other zero forms such as "0.0" pass to the label unchanged.
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_1.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_1.Text = strSTPT_Elv
                    End If
                    ' The label shows the action as text; the table receives the integer form
                    ' computed further down.
                    lblHpnAction1.Text = strSTPT_Act

                    ' The combined text follows the "N/E" shape of strEmptyCoords, with north and east
                    ' joined by a single slash.
                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    ' CoordsToFeet receives the combined "N/E" text, and its result is passed to
                    ' GetNorthFeet and GetEastFeet to get the two values as text. They become
                    ' Single only when stored in the table row.
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    ' The stored elevation has its sign flipped. An entry of "1500" gives dblH =
                    ' -1500 and strEL = "-1500.000000", so FalconZ becomes -1500. Text that
                    ' IsNumeric rejects, such as "abc", is stored as 0 instead of raising an error
                    ' in CDbl.
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    ' The "#0.000000" pattern always keeps at least one integer digit and six
                    ' decimals, so 250.5 becomes "250.500000" and 0.25 becomes "0.250000". CSng
                    ' later parses this text, so the value is rounded to six places before it is
                    ' stored.
                    strEL = Format$(dblH, "#0.000000")
                    ' Both table branches use this one integer, so the campaign and mission rows
                    ' describe the same action in different types.
                    intA = L.ActionInteger(strSTPT_Act)

                    ' The ElseIf is the exact complement of the If, so exactly one table row is
                    ' written for each accepted edit.
                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(0).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(0).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(0).FalconZ = CSng(strEL)
                        ' The campaign row gets the action as a number.
                        fclsMain.tblCampHpn(0).Action = intA
                        ' Every accepted edit resets Target to "Not Set", which drops any target
                        ' that row held before, even if only the elevation changed.
                        fclsMain.tblCampHpn(0).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(0).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(0).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(0).FalconZ = CSng(strEL)
                        ' The mission row stores the same integer as text, so an action that
                        ' converts to 3 is saved as "3".
                        fclsMain.tblMissionHpn(0).Action = CStr(intA)
                        fclsMain.tblMissionHpn(0).Target = "Not Set"
                    End If

                ' Steerpoint 91 uses the labels ending in _2 and row 1 of whichever table is
                ' active. The steps match those for 90.
                Case 91
                    lblHpn_N_2.Text = strSTPT_N
                    lblHpn_E_2.Text = strSTPT_E
                    ' As for 90, an entry of exactly "0" rewrites the shared strSTPT_Elv, so later
                    ' readers of that field see "0.000000".
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_2.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_2.Text = strSTPT_Elv
                    End If
                    lblHpnAction2.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(1).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(1).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(1).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(1).Action = intA
                        fclsMain.tblCampHpn(1).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(1).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(1).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(1).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(1).Action = CStr(intA)
                        fclsMain.tblMissionHpn(1).Target = "Not Set"
                    End If

                ' Steerpoint 92 writes to the labels ending in _3 and to row 2.
                Case 92
                    lblHpn_N_3.Text = strSTPT_N
                    lblHpn_E_3.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_3.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_3.Text = strSTPT_Elv
                    End If
                    lblHpnAction3.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(2).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(2).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(2).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(2).Action = intA
                        fclsMain.tblCampHpn(2).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(2).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(2).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(2).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(2).Action = CStr(intA)
                        fclsMain.tblMissionHpn(2).Target = "Not Set"
                    End If

                ' Steerpoint 93 writes to the labels ending in _4 and to row 3.
                Case 93
                    lblHpn_N_4.Text = strSTPT_N
                    lblHpn_E_4.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_4.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_4.Text = strSTPT_Elv
                    End If
                    lblHpnAction4.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(3).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(3).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(3).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(3).Action = intA
                        fclsMain.tblCampHpn(3).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(3).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(3).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(3).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(3).Action = CStr(intA)
                        fclsMain.tblMissionHpn(3).Target = "Not Set"
                    End If

                ' Steerpoint 94 writes to the labels ending in _5 and to row 4. An elevation of
                ' "-200" here becomes FalconZ = 200, because the sign is flipped the same way as
                ' in every other case.
                Case 94
                    lblHpn_N_5.Text = strSTPT_N
                    lblHpn_E_5.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_5.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_5.Text = strSTPT_Elv
                    End If
                    lblHpnAction5.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(4).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(4).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(4).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(4).Action = intA
                        fclsMain.tblCampHpn(4).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(4).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(4).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(4).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(4).Action = CStr(intA)
                        fclsMain.tblMissionHpn(4).Target = "Not Set"
                    End If

                ' Steerpoint 95 writes to the labels ending in _6 and to row 5.
                Case 95
                    lblHpn_N_6.Text = strSTPT_N
                    lblHpn_E_6.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_6.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_6.Text = strSTPT_Elv
                    End If
                    lblHpnAction6.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(5).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(5).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(5).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(5).Action = intA
                        fclsMain.tblCampHpn(5).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(5).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(5).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(5).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(5).Action = CStr(intA)
                        fclsMain.tblMissionHpn(5).Target = "Not Set"
                    End If

                ' Steerpoint 96 writes to the labels ending in _7 and to row 6.
                Case 96
                    lblHpn_N_7.Text = strSTPT_N
                    lblHpn_E_7.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_7.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_7.Text = strSTPT_Elv
                    End If
                    lblHpnAction7.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(6).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(6).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(6).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(6).Action = intA
                        fclsMain.tblCampHpn(6).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(6).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(6).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(6).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(6).Action = CStr(intA)
                        fclsMain.tblMissionHpn(6).Target = "Not Set"
                    End If

                ' Steerpoint 97 writes to the labels ending in _8 and to row 7.
                Case 97
                    lblHpn_N_8.Text = strSTPT_N
                    lblHpn_E_8.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_8.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_8.Text = strSTPT_Elv
                    End If
                    lblHpnAction8.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(7).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(7).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(7).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(7).Action = intA
                        fclsMain.tblCampHpn(7).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(7).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(7).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(7).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(7).Action = CStr(intA)
                        fclsMain.tblMissionHpn(7).Target = "Not Set"
                    End If

                ' Steerpoint 98 writes to the labels ending in _9 and to row 8.
                Case 98
                    lblHpn_N_9.Text = strSTPT_N
                    lblHpn_E_9.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_9.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_9.Text = strSTPT_Elv
                    End If
                    lblHpnAction9.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        fclsMain.tblCampHpn(8).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(8).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(8).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(8).Action = intA
                        fclsMain.tblCampHpn(8).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(8).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(8).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(8).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(8).Action = CStr(intA)
                        fclsMain.tblMissionHpn(8).Target = "Not Set"
                    End If

                ' Steerpoint 99 writes to the labels ending in _10 and to row 9.
                Case 99
                    lblHpn_N_10.Text = strSTPT_N
                    lblHpn_E_10.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblHpn_Elv_10.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblHpn_Elv_10.Text = strSTPT_Elv
                    End If
                    lblHpnAction10.Text = strSTPT_Act

                    strF = strSTPT_N & "/" & strSTPT_E
                    If strF = strEmptyCoords Then
                        strT = strZeroFeet
                    End If
                    strT = objC.CoordsToFeet(strF)
                    strN = objC.GetNorthFeet(strT)
                    strE = objC.GetEastFeet(strT)
                    If IsNumeric(strSTPT_Elv) Then
                        dblH = CDbl(strSTPT_Elv) * -1
                    Else
                        dblH = 0
                    End If
                    strEL = Format$(dblH, "#0.000000")
                    intA = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE Then
                        ' Row 9 is the highest index written, so both tables need at least ten
                        ' rows or an index error is raised here.
                        fclsMain.tblCampHpn(9).FalconX = CSng(strN)
                        fclsMain.tblCampHpn(9).FalconY = CSng(strE)
                        fclsMain.tblCampHpn(9).FalconZ = CSng(strEL)
                        fclsMain.tblCampHpn(9).Action = intA
                        fclsMain.tblCampHpn(9).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionHpn(9).FalconX = CSng(strN)
                        fclsMain.tblMissionHpn(9).FalconY = CSng(strE)
                        fclsMain.tblMissionHpn(9).FalconZ = CSng(strEL)
                        fclsMain.tblMissionHpn(9).Action = CStr(intA)
                        fclsMain.tblMissionHpn(9).Target = "Not Set"
                    End If

            End Select

            ' This label check runs only after OK, once the edited point's labels hold their new
            ' text. A cancelled dialog leaves label visibility as it was.
            LabelVisCheckHpn()
        End If

        ' These three refreshes run after both OK and Cancel. After an OK they come after the
        ' table write, so they read the row that was just changed.
        fclsMain.cntPopUp.Get_Coords()
        fclsMain.cntHADB.Get_Coords()
        fclsMain.cntTOSS.Get_Coords()

        ' Any result other than OK leaves here, after the refreshes but before the copy prompt and
        ' any change to the save flags.
        If fclsChangeSTPT.DialogResult <> DialogResult.OK Then
            Exit Sub
        End If

        ' The copy prompt appears only in mission mode, and only after OK.
        If blnCamp_TE = False Then
            Dim copyAnswer As DialogResult
            ' blnCamp_TE may have been forced to True at the top, so when blnVersion is False this
            ' prompt never appears.
            copyAnswer = MessageBox.Show("Do you want to copy the STPT to your callsign.ini?", "Question", MessageBoxButtons.YesNo)
            If copyAnswer = DialogResult.Yes Then
                ' The copy runs only on Yes; No skips the call and goes straight to the save-flag
                ' step.
                Call CopyHpnMtoC()
            End If
        End If

        ' Only one flag is cleared, matching the table that was written. Cancelling the dialog
        ' leaves the flags as they were.
        If blnCamp_TE Then
            ' The campaign flag is cleared even when the campaign branch was chosen only because
            ' blnVersion forced it.
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If

        ' The status check runs after one flag has been cleared, so it sees the data as unsaved.
        ' The early exit on Cancel means it never runs for a cancelled edit.
        Check_Saved_Status()

    End Sub

End Class
