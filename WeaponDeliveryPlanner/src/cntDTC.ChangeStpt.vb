Imports System.Math
Imports System.Drawing.Drawing2D

Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Shows the steerpoint dialog and, when the user confirms, copies the values for steerpoint
    ''' strSTPTnr into its labels and into one row of either the campaign or the mission table. It
    ''' then recalculates the dependent deliveries and clears the matching saved flag.
    ''' </summary>
    Private Sub ChangeSTPT() 'used to copy/change STPT in callsign.ini

        ' strNorth and strEast receive the north and east feet values that are written to FalconX
        ' and FalconY.
        Dim strNorth, strEast, strElev, strAction As String

        'strings used if no STPT is present
        Dim strEmpty_Coord, strZeroFeet As String
        ' The layout is "dd,mm.mmm/ddd,mm.mmm", with north and east separated by "/", and it is
        ' the same layout as strPOS below.
        strEmpty_Coord = "00,00.000/000,00.000" 'empty COORDS in format  "dd,mm.mmm/ddd,mm.mmm"
        ' The zero pair is used in place of a CoordsToFeet result when the position is the empty
        ' one. GetNorthFeet and GetEastFeet then read this literal exactly where they would
        ' otherwise read the converter's output. Editing its text therefore changes the feet
        ' values stored for every empty steerpoint.
        strZeroFeet = "0.000000, 0.000000"

        'if true we can change the TE STPT Menu 102
        'else we change the mission STPT
        If blnVersion = False Then
            ' When blnVersion is False, the edit always goes to the campaign table. Otherwise
            ' blnCamp_TE keeps whatever value it had before this call, and that value picks the
            ' target table.
            blnCamp_TE = True
        End If

        '--- open dialog where to apply STPT
        fclsChangeSTPT.ShowDialog()

        'got new values?

        Dim lngACTION As Int32 'integer value of ACTION
        ' This holds the sign-flipped elevation before it is formatted.
        Dim dblElv As Double
        ' Only strNorth_F is used, and it carries the combined feet result that both Get calls
        ' read.
        Dim strNorth_F, strEast_F, strElev_F As String 'contains position data converted to FEET

        ' strPOS is rebuilt from strSTPT_N and strSTPT_E inside each case, so no value from an
        ' earlier call or case is ever compared. The test against strEmpty_Coord is an exact
        ' string match. For example, "0,00.000/000,00.000", with one leading zero fewer, is not
        ' treated as empty and goes to CoordsToFeet instead.
        Dim strPOS As String

        ' The dialog's DialogResult is read only after ShowDialog has returned. Any result other
        ' than OK leaves the labels and both tables unchanged.
        If fclsChangeSTPT.DialogResult = System.Windows.Forms.DialogResult.OK Then

            'get all STPT data we've got by now
            'Make sure that a null value will be transfered as 0!

            Select Case strSTPTnr


                ' Steerpoint 1 writes the _1 labels, lblAction1 and row 0. Every case follows the
                ' same steps in the same order: labels, position text, feet conversion, elevation,
                ' action code, and then one table write.
                Case 1

                    ' The labels receive the strings exactly as they came from the dialog. Only
                    ' the table values are converted to feet.
                    lblSTPT_N_1.Text = strSTPT_N
                    ' North and east are shown unchanged, so any zero padding or spacing in the
                    ' text also appears on the labels.
                    lblSTPT_E_1.Text = strSTPT_E

                    ' Only the exact string "0" is rewritten. Inputs such as "0.0" or "00" skip
                    ' this branch and go straight to the numeric check below.
                    If strSTPT_Elv = "0" Then
                        ' The literal "0" is written here, so the label matches what was entered
                        ' even though the variable changes on the next line.
                        lblElv_1.Text = "0"
                        ' strSTPT_Elv is not declared in this method, so this rewrite to
                        ' "0.000000" is still in place after the call returns. The label above
                        ' keeps showing the short "0".
                        strSTPT_Elv = "0.000000"
                    Else
                        ' Any other elevation text, including empty or non-numeric text, is shown
                        ' exactly as it is. Only the table value falls back to zero later.
                        lblElv_1.Text = strSTPT_Elv
                    End If

                    ' The label shows the action text itself. The integer form is produced further
                    ' down and is used only for the table.
                    lblAction1.Text = strSTPT_Act

                    ' The position is assembled as "north/east" to match the strEmpty_Coord
                    ' layout, for example "42,30.500" and "041,15.250" become
                    ' "42,30.500/041,15.250".
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        ' With an all-zero position CoordsToFeet is never called. Both feet values
                        ' then come from strZeroFeet, so the empty layout is never passed to the
                        ' converter.
                        strNorth_F = strZeroFeet
                    Else
                        ' CoordsToFeet returns a single string, and both GetNorthFeet and GetEastFeet
                        ' below take that same string. All three calls must therefore stay in this
                        ' order.
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    ' strNorth and strEast are both assigned in every case before the table write,
                    ' so neither If branch below stores a value left over from somewhere else.
                    strNorth = objC.GetNorthFeet(strNorth_F)
                    ' Both results stay strings. No numeric conversion happens between the Get
                    ' calls and the table fields they are written to.
                    strEast = objC.GetEastFeet(strNorth_F)

                    ' IsNumeric runs before CDbl so that an empty or non-numeric elevation is
                    ' stored as 0 instead of throwing. Both functions read the number using the
                    ' current culture.
                    If IsNumeric(strSTPT_Elv) Then
                        ' FalconZ holds the elevation with its sign flipped, so a value entered as
                        ' 1500 is stored as -1500 and then formatted as "-1500.000000". Anything
                        ' that reads FalconZ back into an elevation must negate it again.
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        ' Text such as "n/a" or an empty string lands here. Format then turns the
                        ' zero into "0.000000", so FalconZ is never left empty.
                        dblElv = 0
                    End If
                    'only save as feet, not meters
                    strElev_F = Format(dblElv, "#0.000000")

                    ' The action text is turned into its integer code before it is stored. Only
                    ' this code goes into the table, while the label keeps the text.
                    lngACTION = L.ActionInteger(strSTPT_Act)

                    'save values either to CAMP STPT Menu Option 102 or MISSION STPT
                    'only save ACTION, ELEVATION and N/E coordinates
                    If blnCamp_TE = True Then
                        ' Steerpoint number n is written to row n - 1, so Case 1 writes row 0 and
                        ' Case 24 writes row 23. Only X, Y, Z and Action are set, and every other
                        ' field of the row keeps its old value.
                        fclsMain.tblCampSTPT(0).FalconX = strNorth
                        ' FalconY receives the east result as a string, exactly as GetEastFeet
                        ' returned it.
                        fclsMain.tblCampSTPT(0).FalconY = strEast
                        ' FalconZ gets the formatted string rather than dblElv. For example, 250.5
                        ' entered becomes "-250.500000", with six decimals, and the "#0" part
                        ' keeps at least one digit before the point.
                        fclsMain.tblCampSTPT(0).FalconZ = strElev_F
                        ' Action is the only one of the four fields set from an Int32. X, Y and Z
                        ' are all strings.
                        fclsMain.tblCampSTPT(0).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        ' The mission table uses the same row numbering as the campaign table.
                        ' Exactly one of the two tables is written, chosen by blnCamp_TE.
                        fclsMain.tblMissionSTPT(0).FalconX = strNorth
                        ' The mission branch sets the same four fields in the same order. A row
                        ' written here leaves the matching campaign row untouched, and the reverse
                        ' is also true.
                        fclsMain.tblMissionSTPT(0).FalconY = strEast
                        fclsMain.tblMissionSTPT(0).FalconZ = strElev_F
                        ' After this write the mission row holds the new action code, and
                        ' CopySTPTMtoC may read that row later if the user answers Yes.
                        fclsMain.tblMissionSTPT(0).Action = lngACTION
                    End If


                ' Cases 2 to 24 repeat Case 1 with their own label set and row index n - 1. A
                ' change made to one case has to be made to all of them.
                Case 2

                    ' Steerpoint 2 uses the _2 labels and lblAction2, and it writes row index 1 in
                    ' whichever table is chosen.
                    lblSTPT_N_2.Text = strSTPT_N
                    lblSTPT_E_2.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_2.Text = "0"
                        ' After this rewrite IsNumeric sees "0.000000" and CDbl reads it as zero,
                        ' so the stored elevation is numerically zero. If the variable still holds
                        ' "0.000000" when a later call reaches this test, that call misses the "0"
                        ' branch and its label shows the longer text.
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_2.Text = strSTPT_Elv
                    End If

                    lblAction2.Text = strSTPT_Act

                    ' Example: north "35,10.250" and east "127,05.500" give strPOS =
                    ' "35,10.250/127,05.500". That does not equal strEmpty_Coord, so CoordsToFeet
                    ' is called.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "820" is read as 820, negated to -820 and formatted below as
                        ' "-820.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    ' The code is computed in every case, even when the action text is unchanged,
                    ' and it overwrites the row's Action below.
                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 1 holds steerpoint 2. Its other fields keep the values they had
                        ' before this call.
                        fclsMain.tblCampSTPT(1).FalconX = strNorth
                        fclsMain.tblCampSTPT(1).FalconY = strEast
                        fclsMain.tblCampSTPT(1).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(1).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(1).FalconX = strNorth
                        fclsMain.tblMissionSTPT(1).FalconY = strEast
                        fclsMain.tblMissionSTPT(1).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(1).Action = lngACTION
                    End If


                Case 3

                    ' Steerpoint 3 uses the _3 labels and lblAction3, and it writes row index 2.
                    lblSTPT_N_3.Text = strSTPT_N
                    lblSTPT_E_3.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_3.Text = "0"
                        ' The rewritten text is what IsNumeric and CDbl see below. The label above
                        ' still shows the short form.
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_3.Text = strSTPT_Elv
                    End If

                    lblAction3.Text = strSTPT_Act

                    ' Example: north "00,00.000" and east "000,00.000" give exactly
                    ' "00,00.000/000,00.000". That equals strEmpty_Coord, so the zero pair is used
                    ' without calling CoordsToFeet.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "-45" is read as -45 and negated to 45, so the table receives
                        ' "45.000000". A negative entry therefore gives a positive stored value.
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 2 holds steerpoint 3. Only the four listed fields change.
                        fclsMain.tblCampSTPT(2).FalconX = strNorth
                        fclsMain.tblCampSTPT(2).FalconY = strEast
                        fclsMain.tblCampSTPT(2).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(2).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(2).FalconX = strNorth
                        fclsMain.tblMissionSTPT(2).FalconY = strEast
                        fclsMain.tblMissionSTPT(2).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(2).Action = lngACTION
                    End If


                Case 4

                    ' Steerpoint 4 uses the _4 labels and lblAction4, and it writes row index 3.
                    lblSTPT_N_4.Text = strSTPT_N
                    lblSTPT_E_4.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_4.Text = "0"
                        ' A value entered as "0" only ever reaches the numeric path as "0.000000"
                        ' inside this method.
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_4.Text = strSTPT_Elv
                    End If

                    lblAction4.Text = strSTPT_Act

                    ' The "/" separator matches the one in strEmpty_Coord. If the separator
                    ' changes, the empty test below would never match.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "12.3456789" is negated to -12.3456789, and the six-decimal
                        ' format below rounds it to "-12.345679".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 3 holds steerpoint 4 in the campaign table.
                        fclsMain.tblCampSTPT(3).FalconX = strNorth
                        fclsMain.tblCampSTPT(3).FalconY = strEast
                        fclsMain.tblCampSTPT(3).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(3).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        ' Row 3 holds steerpoint 4 in the mission table.
                        fclsMain.tblMissionSTPT(3).FalconX = strNorth
                        fclsMain.tblMissionSTPT(3).FalconY = strEast
                        fclsMain.tblMissionSTPT(3).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(3).Action = lngACTION
                    End If


                Case 5

                    ' Steerpoint 5 uses the _5 labels and lblAction5, and it writes row index 4.
                    lblSTPT_N_5.Text = strSTPT_N
                    lblSTPT_E_5.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_5.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_5.Text = strSTPT_Elv
                    End If

                    lblAction5.Text = strSTPT_Act

                    ' Only an exact match with the all-zero text counts as empty. A position that
                    ' is zero in north only is still converted.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "0.25" becomes -0.25 and is stored as "-0.250000". The "#0"
                        ' part of the format keeps the leading zero.
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 4 holds steerpoint 5. The table row must already exist, because the
                        ' code only assigns its fields.
                        fclsMain.tblCampSTPT(4).FalconX = strNorth
                        fclsMain.tblCampSTPT(4).FalconY = strEast
                        fclsMain.tblCampSTPT(4).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(4).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(4).FalconX = strNorth
                        fclsMain.tblMissionSTPT(4).FalconY = strEast
                        fclsMain.tblMissionSTPT(4).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(4).Action = lngACTION
                    End If


                Case 6

                    ' Steerpoint 6 uses the _6 labels and lblAction6, and it writes row index 5.
                    lblSTPT_N_6.Text = strSTPT_N
                    lblSTPT_E_6.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_6.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_6.Text = strSTPT_Elv
                    End If

                    lblAction6.Text = strSTPT_Act

                    ' The two label strings are joined exactly as shown on the labels, so the
                    ' converter gets the same text the user sees.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "30000" becomes -30000 and is stored as "-30000.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 5 holds steerpoint 6.
                        fclsMain.tblCampSTPT(5).FalconX = strNorth
                        fclsMain.tblCampSTPT(5).FalconY = strEast
                        fclsMain.tblCampSTPT(5).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(5).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(5).FalconX = strNorth
                        fclsMain.tblMissionSTPT(5).FalconY = strEast
                        fclsMain.tblMissionSTPT(5).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(5).Action = lngACTION
                    End If


                Case 7

                    ' Steerpoint 7 uses the _7 labels and lblAction7, and it writes row index 6.
                    ' As in every Select Case branch, only this case runs; no case falls through
                    ' to the next.
                    lblSTPT_N_7.Text = strSTPT_N
                    lblSTPT_E_7.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_7.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_7.Text = strSTPT_Elv
                    End If

                    lblAction7.Text = strSTPT_Act

                    ' Example: north "00,00.000" with east "010,00.000" differs from
                    ' strEmpty_Coord, so it goes to CoordsToFeet even though north is zero.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' The sign flip happens once, here. Format below does not change the sign
                        ' again.
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 6 holds steerpoint 7.
                        fclsMain.tblCampSTPT(6).FalconX = strNorth
                        fclsMain.tblCampSTPT(6).FalconY = strEast
                        fclsMain.tblCampSTPT(6).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(6).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(6).FalconX = strNorth
                        fclsMain.tblMissionSTPT(6).FalconY = strEast
                        fclsMain.tblMissionSTPT(6).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(6).Action = lngACTION
                    End If


                Case 8

                    ' Steerpoint 8 uses the _8 labels and lblAction8, and it writes row index 7.
                    lblSTPT_N_8.Text = strSTPT_N
                    lblSTPT_E_8.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_8.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_8.Text = strSTPT_Elv
                    End If

                    lblAction8.Text = strSTPT_Act

                    ' strPOS is reassigned in each case, so this case never compares a position
                    ' built for another steerpoint.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "1500.5" becomes -1500.5 and is stored as "-1500.500000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        ' Example: an empty elevation string is not numeric, so the stored text is
                        ' "0.000000".
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 7 holds steerpoint 8.
                        fclsMain.tblCampSTPT(7).FalconX = strNorth
                        fclsMain.tblCampSTPT(7).FalconY = strEast
                        fclsMain.tblCampSTPT(7).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(7).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(7).FalconX = strNorth
                        fclsMain.tblMissionSTPT(7).FalconY = strEast
                        fclsMain.tblMissionSTPT(7).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(7).Action = lngACTION
                    End If


                Case 9

                    ' Steerpoint 9 uses the _9 labels and lblAction9, and it writes row index 8.
                    lblSTPT_N_9.Text = strSTPT_N
                    lblSTPT_E_9.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_9.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_9.Text = strSTPT_Elv
                    End If

                    lblAction9.Text = strSTPT_Act

                    ' The converter gets the position only in the "north/east" form built here,
                    ' not in two separate parts.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "99" becomes -99 and is stored as "-99.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 8 holds steerpoint 9.
                        fclsMain.tblCampSTPT(8).FalconX = strNorth
                        fclsMain.tblCampSTPT(8).FalconY = strEast
                        fclsMain.tblCampSTPT(8).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(8).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(8).FalconX = strNorth
                        fclsMain.tblMissionSTPT(8).FalconY = strEast
                        fclsMain.tblMissionSTPT(8).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(8).Action = lngACTION
                    End If


                Case 10

                    ' Steerpoint 10 uses the _10 labels and lblAction10, and it writes row index
                    ' 9.
                    lblSTPT_N_10.Text = strSTPT_N
                    lblSTPT_E_10.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_10.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_10.Text = strSTPT_Elv
                    End If

                    lblAction10.Text = strSTPT_Act

                    ' For two-digit steerpoint numbers the steps are the same; only the label
                    ' suffix and the row index change.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "7" becomes -7 and is stored as "-7.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 9 holds steerpoint 10.
                        fclsMain.tblCampSTPT(9).FalconX = strNorth
                        fclsMain.tblCampSTPT(9).FalconY = strEast
                        fclsMain.tblCampSTPT(9).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(9).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(9).FalconX = strNorth
                        fclsMain.tblMissionSTPT(9).FalconY = strEast
                        fclsMain.tblMissionSTPT(9).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(9).Action = lngACTION
                    End If


                Case 11

                    ' Steerpoint 11 uses the _11 labels and lblAction11, and it writes row index
                    ' 10.
                    lblSTPT_N_11.Text = strSTPT_N
                    lblSTPT_E_11.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_11.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_11.Text = strSTPT_Elv
                    End If

                    lblAction11.Text = strSTPT_Act

                    ' The empty test compares the joined text, not the two parts separately, so
                    ' both parts must match the zero layout for the zero pair to be used.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "2000" becomes -2000 and is stored as "-2000.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 10 holds steerpoint 11.
                        fclsMain.tblCampSTPT(10).FalconX = strNorth
                        fclsMain.tblCampSTPT(10).FalconY = strEast
                        fclsMain.tblCampSTPT(10).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(10).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(10).FalconX = strNorth
                        fclsMain.tblMissionSTPT(10).FalconY = strEast
                        fclsMain.tblMissionSTPT(10).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(10).Action = lngACTION
                    End If


                Case 12

                    ' Steerpoint 12 uses the _12 labels and lblAction12, and it writes row index
                    ' 11.
                    lblSTPT_N_12.Text = strSTPT_N
                    lblSTPT_E_12.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_12.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_12.Text = strSTPT_Elv
                    End If

                    lblAction12.Text = strSTPT_Act

                    ' Example: north "51,28.600" and east "000,27.400" give
                    ' "51,28.600/000,27.400", which is passed to CoordsToFeet.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "3.5" becomes -3.5 and is stored as "-3.500000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 11 holds steerpoint 12.
                        fclsMain.tblCampSTPT(11).FalconX = strNorth
                        fclsMain.tblCampSTPT(11).FalconY = strEast
                        fclsMain.tblCampSTPT(11).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(11).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(11).FalconX = strNorth
                        fclsMain.tblMissionSTPT(11).FalconY = strEast
                        fclsMain.tblMissionSTPT(11).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(11).Action = lngACTION
                    End If


                Case 13

                    ' Steerpoint 13 uses the _13 labels and lblAction13, and it writes row index
                    ' 12.
                    lblSTPT_N_13.Text = strSTPT_N
                    lblSTPT_E_13.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_13.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_13.Text = strSTPT_Elv
                    End If

                    lblAction13.Text = strSTPT_Act

                    ' Because the coordinate labels were set just above from the same strings,
                    ' label and table always describe the same position after this case.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "640" becomes -640 and is stored as "-640.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 12 holds steerpoint 13.
                        fclsMain.tblCampSTPT(12).FalconX = strNorth
                        fclsMain.tblCampSTPT(12).FalconY = strEast
                        fclsMain.tblCampSTPT(12).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(12).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(12).FalconX = strNorth
                        fclsMain.tblMissionSTPT(12).FalconY = strEast
                        fclsMain.tblMissionSTPT(12).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(12).Action = lngACTION
                    End If


                Case 14

                    ' Steerpoint 14 uses the _14 labels and lblAction14, and it writes row index
                    ' 13.
                    lblSTPT_N_14.Text = strSTPT_N
                    lblSTPT_E_14.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_14.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_14.Text = strSTPT_Elv
                    End If

                    lblAction14.Text = strSTPT_Act

                    ' An all-zero position still replaces the row's X and Y, with the zero-pair
                    ' results rather than leaving the old values.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "1234.5678" becomes -1234.5678 and is stored as "-1234.567800".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 13 holds steerpoint 14.
                        fclsMain.tblCampSTPT(13).FalconX = strNorth
                        fclsMain.tblCampSTPT(13).FalconY = strEast
                        fclsMain.tblCampSTPT(13).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(13).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(13).FalconX = strNorth
                        fclsMain.tblMissionSTPT(13).FalconY = strEast
                        fclsMain.tblMissionSTPT(13).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(13).Action = lngACTION
                    End If


                Case 15

                    ' Steerpoint 15 uses the _15 labels and lblAction15, and it writes row index
                    ' 14.
                    lblSTPT_N_15.Text = strSTPT_N
                    lblSTPT_E_15.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        ' Inside this branch strSTPT_Elv is still "0", so lblElv_15 shows the same
                        ' text as the other cases.
                        lblElv_15.Text = strSTPT_Elv
                        ' The rewrite comes after the label assignment, so the order of these two
                        ' lines decides whether the label shows "0" or "0.000000".
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_15.Text = strSTPT_Elv
                    End If

                    lblAction15.Text = strSTPT_Act

                    ' Example: north "60,00.000" and east "005,30.000" give
                    ' "60,00.000/005,30.000", which is passed to CoordsToFeet.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "10" becomes -10 and is stored as "-10.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 14 holds steerpoint 15.
                        fclsMain.tblCampSTPT(14).FalconX = strNorth
                        fclsMain.tblCampSTPT(14).FalconY = strEast
                        fclsMain.tblCampSTPT(14).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(14).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(14).FalconX = strNorth
                        fclsMain.tblMissionSTPT(14).FalconY = strEast
                        fclsMain.tblMissionSTPT(14).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(14).Action = lngACTION
                    End If


                Case 16

                    ' Steerpoint 16 uses the _16 labels and lblAction16, and it writes row index
                    ' 15.
                    lblSTPT_N_16.Text = strSTPT_N
                    lblSTPT_E_16.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_16.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_16.Text = strSTPT_Elv
                    End If

                    lblAction16.Text = strSTPT_Act

                    ' The position text is built only after the labels are set, but it reads the
                    ' same variables, so the order of these steps does not change the result.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "275" becomes -275 and is stored as "-275.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 15 holds steerpoint 16.
                        fclsMain.tblCampSTPT(15).FalconX = strNorth
                        fclsMain.tblCampSTPT(15).FalconY = strEast
                        fclsMain.tblCampSTPT(15).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(15).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(15).FalconX = strNorth
                        fclsMain.tblMissionSTPT(15).FalconY = strEast
                        fclsMain.tblMissionSTPT(15).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(15).Action = lngACTION
                    End If


                Case 17

                    ' Steerpoint 17 uses the _17 labels and lblAction17, and it writes row index
                    ' 16.
                    lblSTPT_N_17.Text = strSTPT_N
                    lblSTPT_E_17.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_17.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_17.Text = strSTPT_Elv
                    End If

                    lblAction17.Text = strSTPT_Act

                    ' The joined text is compared before conversion, so the zero check costs no
                    ' converter call.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "88.125" becomes -88.125 and is stored as "-88.125000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 16 holds steerpoint 17.
                        fclsMain.tblCampSTPT(16).FalconX = strNorth
                        fclsMain.tblCampSTPT(16).FalconY = strEast
                        fclsMain.tblCampSTPT(16).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(16).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(16).FalconX = strNorth
                        fclsMain.tblMissionSTPT(16).FalconY = strEast
                        fclsMain.tblMissionSTPT(16).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(16).Action = lngACTION
                    End If


                Case 18

                    ' Steerpoint 18 uses the _18 labels and lblAction18, and it writes row index
                    ' 17.
                    lblSTPT_N_18.Text = strSTPT_N
                    lblSTPT_E_18.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_18.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_18.Text = strSTPT_Elv
                    End If

                    lblAction18.Text = strSTPT_Act

                    ' Example: north "33,45.000" and east "044,20.000" give
                    ' "33,45.000/044,20.000", which is passed to CoordsToFeet.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "4100" becomes -4100 and is stored as "-4100.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 17 holds steerpoint 18.
                        fclsMain.tblCampSTPT(17).FalconX = strNorth
                        fclsMain.tblCampSTPT(17).FalconY = strEast
                        fclsMain.tblCampSTPT(17).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(17).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(17).FalconX = strNorth
                        fclsMain.tblMissionSTPT(17).FalconY = strEast
                        fclsMain.tblMissionSTPT(17).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(17).Action = lngACTION
                    End If


                Case 19

                    ' Steerpoint 19 uses the _19 labels and lblAction19, and it writes row index
                    ' 18.
                    lblSTPT_N_19.Text = strSTPT_N
                    lblSTPT_E_19.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_19.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_19.Text = strSTPT_Elv
                    End If


                    lblAction19.Text = strSTPT_Act

                    ' Like every other case, the position text goes through the same empty test
                    ' before conversion.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "15" becomes -15 and is stored as "-15.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 18 holds steerpoint 19.
                        fclsMain.tblCampSTPT(18).FalconX = strNorth
                        fclsMain.tblCampSTPT(18).FalconY = strEast
                        fclsMain.tblCampSTPT(18).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(18).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(18).FalconX = strNorth
                        fclsMain.tblMissionSTPT(18).FalconY = strEast
                        fclsMain.tblMissionSTPT(18).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(18).Action = lngACTION
                    End If


                Case 20

                    ' Steerpoint 20 uses the _20 labels and lblAction20, and it writes row index
                    ' 19.
                    lblSTPT_N_20.Text = strSTPT_N
                    lblSTPT_E_20.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_20.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_20.Text = strSTPT_Elv
                    End If

                    lblAction20.Text = strSTPT_Act

                    ' Only strNorth_F is filled from this position, whichever branch below is
                    ' taken.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "0.5" becomes -0.5 and is stored as "-0.500000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 19 holds steerpoint 20.
                        fclsMain.tblCampSTPT(19).FalconX = strNorth
                        fclsMain.tblCampSTPT(19).FalconY = strEast
                        fclsMain.tblCampSTPT(19).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(19).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(19).FalconX = strNorth
                        fclsMain.tblMissionSTPT(19).FalconY = strEast
                        fclsMain.tblMissionSTPT(19).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(19).Action = lngACTION
                    End If


                Case 21

                    ' Steerpoint 21 uses the _21 labels and lblAction21, and it writes row index
                    ' 20.
                    lblSTPT_N_21.Text = strSTPT_N
                    lblSTPT_E_21.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_21.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_21.Text = strSTPT_Elv
                    End If

                    lblAction21.Text = strSTPT_Act

                    ' Example: an all-zero north with a non-zero east is converted, just as in the
                    ' other cases.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "960" becomes -960 and is stored as "-960.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 20 holds steerpoint 21.
                        fclsMain.tblCampSTPT(20).FalconX = strNorth
                        fclsMain.tblCampSTPT(20).FalconY = strEast
                        fclsMain.tblCampSTPT(20).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(20).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(20).FalconX = strNorth
                        fclsMain.tblMissionSTPT(20).FalconY = strEast
                        fclsMain.tblMissionSTPT(20).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(20).Action = lngACTION
                    End If


                Case 22

                    ' Steerpoint 22 uses the _22 labels and lblAction22, and it writes row index
                    ' 21.
                    lblSTPT_N_22.Text = strSTPT_N
                    lblSTPT_E_22.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_22.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_22.Text = strSTPT_Elv
                    End If

                    lblAction22.Text = strSTPT_Act

                    ' The joined text is used both for the empty test and as the converter's only
                    ' input.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "125.75" becomes -125.75 and is stored as "-125.750000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 21 holds steerpoint 22.
                        fclsMain.tblCampSTPT(21).FalconX = strNorth
                        fclsMain.tblCampSTPT(21).FalconY = strEast
                        fclsMain.tblCampSTPT(21).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(21).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(21).FalconX = strNorth
                        fclsMain.tblMissionSTPT(21).FalconY = strEast
                        fclsMain.tblMissionSTPT(21).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(21).Action = lngACTION
                    End If


                Case 23

                    ' Steerpoint 23 uses the _23 labels and lblAction23, and it writes row index
                    ' 22.
                    lblSTPT_N_23.Text = strSTPT_N
                    lblSTPT_E_23.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_23.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_23.Text = strSTPT_Elv
                    End If

                    lblAction23.Text = strSTPT_Act

                    ' Example: north "40,00.000" and east "020,00.000" give
                    ' "40,00.000/020,00.000", which is passed to CoordsToFeet.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "333" becomes -333 and is stored as "-333.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    If blnCamp_TE = True Then
                        ' Row 22 holds steerpoint 23.
                        fclsMain.tblCampSTPT(22).FalconX = strNorth
                        fclsMain.tblCampSTPT(22).FalconY = strEast
                        fclsMain.tblCampSTPT(22).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(22).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionSTPT(22).FalconX = strNorth
                        fclsMain.tblMissionSTPT(22).FalconY = strEast
                        fclsMain.tblMissionSTPT(22).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(22).Action = lngACTION
                    End If


                ' This is the highest steerpoint handled here. A strSTPTnr outside 1 to 24 matches
                ' no case, so nothing is written, although the status label is still refreshed.
                Case 24

                    ' Steerpoint 24 uses the _24 labels and lblAction24. The table must have at
                    ' least 24 rows for the write below.
                    lblSTPT_N_24.Text = strSTPT_N
                    lblSTPT_E_24.Text = strSTPT_E

                    If strSTPT_Elv = "0" Then
                        lblElv_24.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblElv_24.Text = strSTPT_Elv
                    End If

                    lblAction24.Text = strSTPT_Act

                    ' The position is handled exactly as in the earlier cases, so any change to
                    ' how the position is built has to be made in all 24 cases.
                    strPOS = strSTPT_N & "/" & strSTPT_E

                    'convert new STPT to FEET coordinates
                    If strPOS = strEmpty_Coord Then
                        strNorth_F = strZeroFeet
                    Else
                        strNorth_F = objC.CoordsToFeet(strPOS)
                    End If

                    strNorth = objC.GetNorthFeet(strNorth_F)
                    strEast = objC.GetEastFeet(strNorth_F)

                    If IsNumeric(strSTPT_Elv) Then
                        ' Example: "5000" becomes -5000 and is stored as "-5000.000000".
                        dblElv = CDbl(strSTPT_Elv) * -1
                    Else
                        dblElv = 0
                    End If

                    strElev_F = Format(dblElv, "#0.000000")

                    lngACTION = L.ActionInteger(strSTPT_Act)

                    ' This is the last row written here, row 23 for steerpoint 24.
                    If blnCamp_TE = True Then
                        fclsMain.tblCampSTPT(23).FalconX = strNorth
                        fclsMain.tblCampSTPT(23).FalconY = strEast
                        fclsMain.tblCampSTPT(23).FalconZ = strElev_F
                        fclsMain.tblCampSTPT(23).Action = lngACTION
                    ElseIf blnCamp_TE = False Then
                        ' Row 23 in the mission table is the last mission row this method can
                        ' write.
                        fclsMain.tblMissionSTPT(23).FalconX = strNorth
                        fclsMain.tblMissionSTPT(23).FalconY = strEast
                        fclsMain.tblMissionSTPT(23).FalconZ = strElev_F
                        fclsMain.tblMissionSTPT(23).Action = lngACTION
                    End If


            End Select

            'update STPT status label
            LabelVisCheckSTPT()

        End If 'Session with new values closed

        'get all DropDown Menues to calculate every DTC
        fclsMain.cntPopUp.Get_Coords()
        ' Each delivery calculation reloads its coordinates after the edit so that it picks up the
        ' new steerpoint. These calls run whether the dialog was confirmed or cancelled.
        fclsMain.cntHADB.Get_Coords()
        ' The three Get_Coords calls come before the second DialogResult test. When the user
        ' confirmed, the table write above has already happened by the time each reload runs.
        fclsMain.cntTOSS.Get_Coords()

        ' DialogResult still holds the value tested at the start. A cancel leaves here after the
        ' reloads, without the copy question and without changing any saved flag.
        If fclsChangeSTPT.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            ' Leaving here also skips Check_Saved_Status, so the saved display is not refreshed on
            ' cancel.
            Exit Sub
        End If

        'only if user is working on mission
        If blnCamp_TE = False Then
            ' The copy is offered only for mission edits. For campaign edits the question is never
            ' shown.
            Dim copyAnswer As DialogResult = MessageBox.Show("Do you want to copy the STPT to your callsign.ini?", "Question", System.Windows.Forms.MessageBoxButtons.YesNo)
            ' Only Yes calls CopySTPTMtoC. With No, the copy is skipped, but the mission saved
            ' flag below is still cleared.
            If copyAnswer = System.Windows.Forms.DialogResult.Yes Then
                ' Runs only after the user answers Yes, and only after the mission row has been
                ' updated above.
                CopySTPTMtoC()
            End If
        End If

        ' The campaign and mission targets each have their own saved flag. Only the flag for the
        ' table this call could have written is cleared, and only after confirm; cancel leaves the
        ' flags as they were.
        If blnCamp_TE = True Then
            ' Campaign path: blnCallsignSaved goes False, including when blnVersion forced
            ' blnCamp_TE to True at the start.
            blnCallsignSaved = False
        Else
            ' Mission path: blnMissionSaved goes False whether or not the copy ran.
            ' blnCallsignSaved is not changed by this method on this path.
            blnMissionSaved = False
        End If
        ' Check_Saved_Status is called after the flag changes so that it sees the new state.
        Check_Saved_Status()


    End Sub


End Class
