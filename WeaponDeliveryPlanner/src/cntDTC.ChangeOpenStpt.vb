' Edits one open steerpoint through a modal dialog, then copies the result into that slot's labels
' and into one row of either the campaign or the mission open table on fclsMain. Data moves
' through shared fields. strSTPTnr picks the slot, and strSTPT_N, strSTPT_E, strSTPT_Elv and
' strSTPT_Act supply text. That text is shown as typed, while the coordinates are converted to
' feet through objC and stored as Single values. blnCamp_TE picks the target table and is forced
' to True before the dialog opens when blnVersion is False. An accepted dialog then leads to a
' label visibility check, an optional copy prompt and an update of the saved-state flags.
Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Lets the user edit one of the nine open steerpoints in fclsChangeSTPT. On OK it updates that
    ''' steerpoint's labels and writes feet, negated elevation and action into row 0-8 of the
    ''' campaign or mission open table. The refresh at the end runs whether or not the dialog
    ''' returned OK; the copy prompt and unsaved marking need OK.
    ''' </summary>
    Private Sub ChangeOpenSTPT()
        ' strCoord holds the text returned by objC.CoordsToFeet, and strNorth and strEast are the
        ' two values split back out of it.
        Dim strCoord As String
        Dim strNorth As String
        Dim strEast As String
        Dim strElevation As String
        ' dblElv starts at 0, so an elevation that fails the IsNumeric test is stored as 0 feet.
        Dim dblElv As Double = 0
        ' intAction is computed once per edit and stored in the campaign row as a number and in
        ' the mission row as text.
        Dim intAction As Integer
        Dim strData As String

        ' strDefault is a zero coordinate pair in the same north/east layout that strData is built
        ' in below, so the two can be compared as plain text.
        Dim strDefault As String = "00,00.000/000,00.000"
        Dim strZeroFeet As String = "0.000000, 0.000000"

        ' blnCamp_TE is not local, so forcing it to True here also affects every later use of the
        ' flag. When blnVersion is True the flag keeps whatever value it already had.
        If blnVersion = False Then
            blnCamp_TE = True

        End If

        ' ShowDialog blocks until the dialog closes. Every shared strSTPT field and strSTPTnr is
        ' read only after that point, and DialogResult is read from the closed form.
        fclsChangeSTPT.ShowDialog()
        If fclsChangeSTPT.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The values 81 to 89 select slots 1 to 9 and table rows 0 to 8, so the row is the
            ' value minus 81 (for example, 84 writes row 3). Any other value matches no case, so
            ' no label or row changes, but LabelVisCheckOpen still runs.
            Select Case strSTPTnr
                Case 81
                    ' The labels get the dialog text as typed. Only the table values below pass
                    ' through the feet and elevation conversions.
                    lblOpen_N_1.Text = strSTPT_N
                    lblOpen_E_1.Text = strSTPT_E
                    ' For a bare "0", the label shows "0" but the shared strSTPT_Elv is rewritten
                    ' to "0.000000". Anything that reads that field later sees the padded form.
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_1.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_1.Text = strSTPT_Elv
                    End If
                    lblOpenAction1.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    ' The north and east text is joined with a slash before conversion.
                    ' GetNorthFeet and GetEastFeet then split the value returned here.
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    ' The elevation is negated before it is stored. For example, "1500" gives
                    ' -1500, which is formatted as "-1500.000000" and then becomes -1500 through
                    ' CSng. Text such as "abc" fails IsNumeric and ends as 0.
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    ' The campaign row stores the returned number as is, while the mission row
                    ' stores it through CStr. A result of 3 is therefore written as 3 in
                    ' tblCampOpen and as "3" in tblMissionOpen.
                    intAction = L.ActionInteger(strSTPT_Act)
                    ' Because blnCamp_TE is Boolean, exactly one of these two branches runs.
                    ' Whichever row is written also has its Target reset to "Not Set" on every
                    ' accepted edit.
                    If blnCamp_TE = True Then
                        ' CSng raises InvalidCastException when strNorth, strEast or strElevation
                        ' cannot be read as a number. That ends the method here, before the
                        ' Get_Coords refreshes and the saved-flag updates below.
                        fclsMain.tblCampOpen(0).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(0).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(0).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(0).Action = intAction
                        fclsMain.tblCampOpen(0).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(0).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(0).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(0).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(0).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(0).Target = "Not Set"
                    End If
                ' Slot 2 repeats the slot 1 steps with the _2 labels and row 1. Any change to one
                ' case has to be copied into all nine to keep them in step.
                Case 82
                    lblOpen_N_2.Text = strSTPT_N
                    lblOpen_E_2.Text = strSTPT_E
                    ' As in slot 1, a bare "0" also rewrites the shared strSTPT_Elv to its
                    ' six-decimal form.
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_2.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_2.Text = strSTPT_Elv
                    End If
                    lblOpenAction2.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)
                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    ' The negated elevation, for example "250" stored as -250, goes into FalconZ
                    ' of row 1.
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        ' The row index must stay equal to the Case value minus 81, here 82 minus
                        ' 81.
                        fclsMain.tblCampOpen(1).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(1).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(1).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(1).Action = intAction
                        fclsMain.tblCampOpen(1).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(1).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(1).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(1).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(1).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(1).Target = "Not Set"
                    End If
                ' Slot 3 writes row 2, with the same label, conversion and Target reset steps as
                ' the other slots.
                Case 83
                    lblOpen_N_3.Text = strSTPT_N
                    lblOpen_E_3.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_3.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_3.Text = strSTPT_Elv
                    End If
                    lblOpenAction3.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        ' The campaign row keeps the action as an Integer, and the mission branch
                        ' below converts the same number to text.
                        fclsMain.tblCampOpen(2).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(2).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(2).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(2).Action = intAction
                        fclsMain.tblCampOpen(2).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(2).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(2).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(2).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(2).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(2).Target = "Not Set"
                    End If
                ' Slot 4 writes row 3 and updates the _4 labels and lblOpenAction4.
                Case 84
                    lblOpen_N_4.Text = strSTPT_N
                    lblOpen_E_4.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_4.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_4.Text = strSTPT_Elv
                    End If
                    lblOpenAction4.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        ' Row 3, which is 84 minus 81, receives north feet in FalconX, east feet
                        ' in FalconY and the negated elevation in FalconZ.
                        fclsMain.tblCampOpen(3).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(3).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(3).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(3).Action = intAction
                        fclsMain.tblCampOpen(3).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(3).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(3).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(3).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(3).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(3).Target = "Not Set"
                    End If
                ' Slot 5 writes row 4. The coordinate text goes through the same CoordsToFeet,
                ' GetNorthFeet and GetEastFeet path as the other slots.
                Case 85
                    lblOpen_N_5.Text = strSTPT_N
                    lblOpen_E_5.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_5.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_5.Text = strSTPT_Elv
                    End If
                    lblOpenAction5.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        fclsMain.tblCampOpen(4).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(4).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(4).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(4).Action = intAction
                        fclsMain.tblCampOpen(4).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(4).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(4).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(4).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(4).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(4).Target = "Not Set"
                    End If
                ' Slot 6 writes row 5 and updates lblOpen_N_6, lblOpen_E_6, lblOpen_Elv_6 and
                ' lblOpenAction6.
                Case 86
                    lblOpen_N_6.Text = strSTPT_N
                    lblOpen_E_6.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_6.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_6.Text = strSTPT_Elv
                    End If
                    lblOpenAction6.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        fclsMain.tblCampOpen(5).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(5).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(5).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(5).Action = intAction
                        fclsMain.tblCampOpen(5).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(5).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(5).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(5).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(5).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(5).Target = "Not Set"
                    End If
                ' Slot 7 writes row 6. A non-numeric elevation is stored there as 0, but the label
                ' still shows the text that was typed.
                Case 87
                    lblOpen_N_7.Text = strSTPT_N
                    lblOpen_E_7.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_7.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_7.Text = strSTPT_Elv
                    End If
                    lblOpenAction7.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        fclsMain.tblCampOpen(6).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(6).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(6).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(6).Action = intAction
                        fclsMain.tblCampOpen(6).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(6).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(6).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(6).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(6).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(6).Target = "Not Set"
                    End If
                ' Slot 8 writes row 7 of whichever table blnCamp_TE selects.
                Case 88
                    lblOpen_N_8.Text = strSTPT_N
                    lblOpen_E_8.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_8.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_8.Text = strSTPT_Elv
                    End If
                    lblOpenAction8.Text = strSTPT_Act
                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        fclsMain.tblCampOpen(7).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(7).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(7).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(7).Action = intAction
                        fclsMain.tblCampOpen(7).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(7).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(7).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(7).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(7).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(7).Target = "Not Set"
                    End If
                ' Slot 9 is the last slot and writes row 8, the highest row any case touches.
                Case 89
                    lblOpen_N_9.Text = strSTPT_N
                    lblOpen_E_9.Text = strSTPT_E
                    If strSTPT_Elv = "0" Then
                        lblOpen_Elv_9.Text = "0"
                        strSTPT_Elv = "0.000000"
                    Else
                        lblOpen_Elv_9.Text = strSTPT_Elv
                    End If

                    lblOpenAction9.Text = strSTPT_Act

                    'CONVERTING COORDINATES
                    strData = (strSTPT_N & "/" & strSTPT_E)
                    If strData = strDefault Then
                        strCoord = strZeroFeet
                    End If
                    strCoord = objC.CoordsToFeet(strData)

                    strNorth = objC.GetNorthFeet(strCoord)
                    strEast = objC.GetEastFeet(strCoord)
                    If IsNumeric(strSTPT_Elv) Then
                        dblElv = CDbl(strSTPT_Elv) * -1 'elevation is always the opposite number
                    Else
                        dblElv = 0
                    End If
                    strElevation = Format(dblElv, "#0.000000")
                    intAction = L.ActionInteger(strSTPT_Act)
                    If blnCamp_TE = True Then
                        fclsMain.tblCampOpen(8).FalconX = CSng(strNorth)
                        fclsMain.tblCampOpen(8).FalconY = CSng(strEast)
                        fclsMain.tblCampOpen(8).FalconZ = CSng(strElevation)
                        fclsMain.tblCampOpen(8).Action = intAction
                        fclsMain.tblCampOpen(8).Target = "Not Set"
                    ElseIf blnCamp_TE = False Then
                        fclsMain.tblMissionOpen(8).FalconX = CSng(strNorth)
                        fclsMain.tblMissionOpen(8).FalconY = CSng(strEast)
                        fclsMain.tblMissionOpen(8).FalconZ = CSng(strElevation)
                        fclsMain.tblMissionOpen(8).Action = CStr(intAction)
                        fclsMain.tblMissionOpen(8).Target = "Not Set"
                    End If
            End Select
            ' This runs only after an accepted dialog, and only after the labels have been
            ' updated, so it sees the new label text.
            Call LabelVisCheckOpen()
        End If


        ' These three rereads run whether or not the dialog was accepted, because they come before
        ' the early exit below. Moving them after that exit would skip them on cancel.
        fclsMain.cntPopUp.Get_Coords()
        fclsMain.cntHADB.Get_Coords()
        fclsMain.cntTOSS.Get_Coords()

        ' Any result other than OK leaves here, so a cancelled dialog never reaches the copy
        ' prompt or the saved-flag changes.
        If fclsChangeSTPT.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' The copy offer appears only when the edit went to the mission table. Answering No skips
        ' CopyOpenMtoC and goes straight to the saved-flag update.
        If blnCamp_TE = False Then
            Dim copyAnswer As DialogResult
            copyAnswer = MessageBox.Show("Do you want to copy the STPT to your callsign.ini?", "Question", MessageBoxButtons.YesNo)

            If copyAnswer = DialogResult.Yes Then
                Call CopyOpenMtoC()
            End If
        End If

        ' The unsaved flag is cleared for whichever data set the edit targeted; a cancelled dialog
        ' leaves the flags as they were.
        If blnCamp_TE Then
            blnCallsignSaved = False
        Else
            blnMissionSaved = False
        End If
        ' Check_Saved_Status is called after the flag assignment above, so it reads the value just
        ' set for the edited data set.
        Call Check_Saved_Status()

    End Sub

End Class
