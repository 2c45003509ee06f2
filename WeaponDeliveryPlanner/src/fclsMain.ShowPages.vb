' Switches the main form between its pages and copies a chosen tanker track into the drawn lines.
' Each page routine hides the other page containers and re-enables the toolbar buttons. It then
' checks the shared strSelectionFlag, which skips the rest when that page is already showing;
' otherwise it disables its own button and brings its container forward. DataCard handles three
' card views picked by its Type argument and records the one shown in CurrentCard. The tanker list
' handler copies a track's four corners into matching slots of tblCampLine and tblMissionLine,
' converts all twenty points to north and east degrees through clsCoordinates, marks the DTC data
' unsaved and redraws.
Option Strict Off
Option Explicit On

Imports DorveTo

Partial Public Class fclsMain
    Inherits System.Windows.Forms.Form

    Private Sub lsbTanker_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbTanker.Click

        ' The list closes on every click, including the early exits below.
        lsbTanker.Visible = False 'Make it invisible again

        'Get the objects & check if selected
        Dim objBE As clsCoordinates
        Dim strCoordinates As String
        Dim i As Integer
        ' The list must hold at least one item when clicked, because item 0 is read without a
        ' check; the items after it are the action choices tested below.
        Dim strRx As String = CStr(lsbTanker.Items.Item(0))

        Dim intBE As Integer = -1
        ' A linear search by name; if names repeat, the first match wins.
        For i = 0 To tblTankerTrack.Length - 1
            If strRx = tblTankerTrack(i).Name Then
                intBE = i
                Exit For
            End If
        Next i

        ' intBE stays -1 when no track matched, and this exit keeps the tblTankerTrack(intBE)
        ' reads below from running with that index.
        If intBE = -1 Then Exit Sub
        ' Clicking the header row is not an action. With Option Strict Off, the Object
        ' SelectedItem is compared to the string late-bound.
        If lsbTanker.SelectedItem = strRx Then Exit Sub

        'Add to the selected one
        If lsbTanker.SelectedItem = "Add to line 1" Then
            ' Corner k is stored with its axes swapped: FalconX takes FalconY_k and FalconY takes
            ' FalconX_k, and Z is zeroed. Both tables receive the same values, so the camp and
            ' mission copies of the line stay in step.
            tblCampLine(0).FalconX = tblTankerTrack(intBE).FalconY_1
            tblCampLine(0).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(0).FalconZ = 0.0!
            tblMissionLine(0).FalconX = tblTankerTrack(intBE).FalconY_1
            tblMissionLine(0).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(0).FalconZ = 0.0!

            tblCampLine(1).FalconX = tblTankerTrack(intBE).FalconY_2
            tblCampLine(1).FalconY = tblTankerTrack(intBE).FalconX_2
            tblCampLine(1).FalconZ = 0.0!
            tblMissionLine(1).FalconX = tblTankerTrack(intBE).FalconY_2
            tblMissionLine(1).FalconY = tblTankerTrack(intBE).FalconX_2
            tblMissionLine(1).FalconZ = 0.0!

            tblCampLine(2).FalconX = tblTankerTrack(intBE).FalconY_3
            tblCampLine(2).FalconY = tblTankerTrack(intBE).FalconX_3
            tblCampLine(2).FalconZ = 0.0!
            tblMissionLine(2).FalconX = tblTankerTrack(intBE).FalconY_3
            tblMissionLine(2).FalconY = tblTankerTrack(intBE).FalconX_3
            tblMissionLine(2).FalconZ = 0.0!

            tblCampLine(3).FalconX = tblTankerTrack(intBE).FalconY_4
            tblCampLine(3).FalconY = tblTankerTrack(intBE).FalconX_4
            tblCampLine(3).FalconZ = 0.0!
            tblMissionLine(3).FalconX = tblTankerTrack(intBE).FalconY_4
            tblMissionLine(3).FalconY = tblTankerTrack(intBE).FalconX_4
            tblMissionLine(3).FalconZ = 0.0!

            tblCampLine(4).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblCampLine(4).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(4).FalconZ = 0.0!
            tblMissionLine(4).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblMissionLine(4).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(4).FalconZ = 0.0!
        ElseIf lsbTanker.SelectedItem = "Add to line 2" Then
            tblCampLine(5).FalconX = tblTankerTrack(intBE).FalconY_1
            tblCampLine(5).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(5).FalconZ = 0.0!
            tblMissionLine(5).FalconX = tblTankerTrack(intBE).FalconY_1
            tblMissionLine(5).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(5).FalconZ = 0.0!

            tblCampLine(6).FalconX = tblTankerTrack(intBE).FalconY_2
            tblCampLine(6).FalconY = tblTankerTrack(intBE).FalconX_2
            tblCampLine(6).FalconZ = 0.0!
            tblMissionLine(6).FalconX = tblTankerTrack(intBE).FalconY_2
            tblMissionLine(6).FalconY = tblTankerTrack(intBE).FalconX_2
            tblMissionLine(6).FalconZ = 0.0!

            tblCampLine(7).FalconX = tblTankerTrack(intBE).FalconY_3
            tblCampLine(7).FalconY = tblTankerTrack(intBE).FalconX_3
            tblCampLine(7).FalconZ = 0.0!
            tblMissionLine(7).FalconX = tblTankerTrack(intBE).FalconY_3
            tblMissionLine(7).FalconY = tblTankerTrack(intBE).FalconX_3
            tblMissionLine(7).FalconZ = 0.0!

            tblCampLine(8).FalconX = tblTankerTrack(intBE).FalconY_4
            tblCampLine(8).FalconY = tblTankerTrack(intBE).FalconX_4
            tblCampLine(8).FalconZ = 0.0!
            tblMissionLine(8).FalconX = tblTankerTrack(intBE).FalconY_4
            tblMissionLine(8).FalconY = tblTankerTrack(intBE).FalconX_4
            tblMissionLine(8).FalconZ = 0.0!

            tblCampLine(9).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblCampLine(9).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(9).FalconZ = 0.0!
            tblMissionLine(9).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblMissionLine(9).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(9).FalconZ = 0.0!
        ElseIf lsbTanker.SelectedItem = "Add to line 3" Then
            tblCampLine(10).FalconX = tblTankerTrack(intBE).FalconY_1
            tblCampLine(10).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(10).FalconZ = 0.0!
            tblMissionLine(10).FalconX = tblTankerTrack(intBE).FalconY_1
            tblMissionLine(10).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(10).FalconZ = 0.0!

            tblCampLine(11).FalconX = tblTankerTrack(intBE).FalconY_2
            tblCampLine(11).FalconY = tblTankerTrack(intBE).FalconX_2
            tblCampLine(11).FalconZ = 0.0!
            tblMissionLine(11).FalconX = tblTankerTrack(intBE).FalconY_2
            tblMissionLine(11).FalconY = tblTankerTrack(intBE).FalconX_2
            tblMissionLine(11).FalconZ = 0.0!

            tblCampLine(12).FalconX = tblTankerTrack(intBE).FalconY_3
            tblCampLine(12).FalconY = tblTankerTrack(intBE).FalconX_3
            tblCampLine(12).FalconZ = 0.0!
            tblMissionLine(12).FalconX = tblTankerTrack(intBE).FalconY_3
            tblMissionLine(12).FalconY = tblTankerTrack(intBE).FalconX_3
            tblMissionLine(12).FalconZ = 0.0!

            tblCampLine(13).FalconX = tblTankerTrack(intBE).FalconY_4
            tblCampLine(13).FalconY = tblTankerTrack(intBE).FalconX_4
            tblCampLine(13).FalconZ = 0.0!
            tblMissionLine(13).FalconX = tblTankerTrack(intBE).FalconY_4
            tblMissionLine(13).FalconY = tblTankerTrack(intBE).FalconX_4
            tblMissionLine(13).FalconZ = 0.0!

            tblCampLine(14).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblCampLine(14).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(14).FalconZ = 0.0!
            tblMissionLine(14).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblMissionLine(14).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(14).FalconZ = 0.0!
        ElseIf lsbTanker.SelectedItem = "Add to line 4" Then
            tblCampLine(15).FalconX = tblTankerTrack(intBE).FalconY_1
            tblCampLine(15).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(15).FalconZ = 0.0!
            tblMissionLine(15).FalconX = tblTankerTrack(intBE).FalconY_1
            tblMissionLine(15).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(15).FalconZ = 0.0!

            tblCampLine(16).FalconX = tblTankerTrack(intBE).FalconY_2
            tblCampLine(16).FalconY = tblTankerTrack(intBE).FalconX_2
            tblCampLine(16).FalconZ = 0.0!
            tblMissionLine(16).FalconX = tblTankerTrack(intBE).FalconY_2
            tblMissionLine(16).FalconY = tblTankerTrack(intBE).FalconX_2
            tblMissionLine(16).FalconZ = 0.0!

            tblCampLine(17).FalconX = tblTankerTrack(intBE).FalconY_3
            tblCampLine(17).FalconY = tblTankerTrack(intBE).FalconX_3
            tblCampLine(17).FalconZ = 0.0!
            tblMissionLine(17).FalconX = tblTankerTrack(intBE).FalconY_3
            tblMissionLine(17).FalconY = tblTankerTrack(intBE).FalconX_3
            tblMissionLine(17).FalconZ = 0.0!

            tblCampLine(18).FalconX = tblTankerTrack(intBE).FalconY_4
            tblCampLine(18).FalconY = tblTankerTrack(intBE).FalconX_4
            tblCampLine(18).FalconZ = 0.0!
            tblMissionLine(18).FalconX = tblTankerTrack(intBE).FalconY_4
            tblMissionLine(18).FalconY = tblTankerTrack(intBE).FalconX_4
            tblMissionLine(18).FalconZ = 0.0!

            tblCampLine(19).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblCampLine(19).FalconY = tblTankerTrack(intBE).FalconX_1
            tblCampLine(19).FalconZ = 0.0!
            tblMissionLine(19).FalconX = tblTankerTrack(intBE).FalconY_1 'we need to close the shape
            tblMissionLine(19).FalconY = tblTankerTrack(intBE).FalconX_1
            tblMissionLine(19).FalconZ = 0.0!
        End If

        'Prepare the coordinates
        objBE = New clsCoordinates
        ' All twenty slots are converted again, not only the five just written. This also happens
        ' when no "Add to line" text matched. The bound of 19 ties this loop to four lines of five
        ' points each.
        For i = 0 To 19
            ' The feet values are passed as strings. The returned coordinate string is then read
            ' back by GetNorthDeg and GetEastDeg. Because it comes from tblCampLine,
            ' tblMissionLine ends with the same North and East as the camp table.
            strCoordinates = objBE.FeetToCoords(CStr(tblCampLine(i).FalconX), CStr(tblCampLine(i).FalconY))
            tblCampLine(i).North = objBE.GetNorthDeg(strCoordinates)
            tblMissionLine(i).North = objBE.GetNorthDeg(strCoordinates)
            tblCampLine(i).East = objBE.GetEastDeg(strCoordinates)
            tblMissionLine(i).East = objBE.GetEastDeg(strCoordinates)
        Next i

        ' The change counts as unsaved callsign data when blnCamp_TE is set and as unsaved mission
        ' data otherwise. The flag is cleared before Check_Saved_Status runs, so that call sees
        ' the new state.
        If cntDTC.blnCamp_TE Then
            cntDTC.blnCallsignSaved = False
        Else
            cntDTC.blnMissionSaved = False
        End If
        cntDTC.Check_Saved_Status()
        cntDTC.FillLabelsLines()
        cntDTC.FillLines()
        Draw(False)

    End Sub

    ''' <summary>
    ''' The map is redrawn only when the slider is released. While the user drags, ValueChanged just
    ''' updates the percentage label.
    ''' </summary>
    Private Sub trbFill_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trbFill.MouseUp
        Draw(True)
    End Sub

    Private Sub trbFill_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbFill.ValueChanged
        ' Shows the raw slider value with a percent sign; for example, a value of 40 becomes
        ' "40%".
        lblFillPerc.Text = CStr(trbFill.Value) & "%"
    End Sub

    ''' <summary>
    ''' Shows one of the three card views inside cntDataCard, chosen by Type: "Brief" sets
    ''' CurrentCard to 3, "DataCard" to 1 and "CoordinationCard" to 2. All three set
    ''' strSelectionFlag to "DataCard", so the other page routines treat them as one page. This
    ''' routine has no already-selected check, so it redoes its work on every call. Any other Type
    ''' string runs only the common hiding and enabling steps.
    ''' </summary>
    Private Sub DataCard(ByVal Type As String)

        ' The wait cursor stays on until after the Try, and it is reset there whether or not an
        ' error was shown.
        Me.Cursor = Cursors.WaitCursor

        grpMap.Visible = False
        ' cntDataCard is shown before the branches, so it is visible even when Type matches none
        ' of them.
        cntDataCard.Visible = True

        cntDTC.Visible = False
        cntHADB.Visible = False
        cntMunition.Visible = False
        cntPerformance.Visible = False
        cntPopUp.Visible = False
        cntTOSS.Visible = False
        cntThreats.Visible = False

        'Enable all the buttons
        tsbDTC.Enabled = True
        ' The three card buttons are not reset here. Each branch below sets them itself, disabling
        ' only the button for the card being shown.
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        cntDataCard.picMap.Visible = False 'Makes it a race between showing the map, but has to be after the "Enbale all the buttons"

        Try
            'Make the right one disabled
            If Type = "Brief" Then
                ' Brief calls HideRouteStpts and HideTaxi and hides the package timing and
                ' codeword buttons, like the DataCard branch.
                CurrentCard = 3
                strSelectionFlag = "DataCard"
                tsbMissionBrief.Enabled = False
                tsbDataCard.Enabled = True
                tsbCoordinationCard.Enabled = True
                cntDataCard.pnlPage_1.Visible = False
                cntDataCard.pnlPage_2.Visible = False
                cntDataCard.pnlBrief.Visible = False
                cntDataCard.Visible = True
                cntDataCard.BringToFront()
                cntDataCard.HideRouteStpts()
                cntDataCard.HideTaxi()
                cntDataCard.btnSavePackageTiming.Visible = False
                cntDataCard.btnLoadPackageTiming.Visible = False
                cntDataCard.btnSaveCodewords.Visible = False
                cntDataCard.btnLoadCodewords.Visible = False
                ' Repaints with every card panel hidden before the brief panels are turned on.
                Refresh()
                cntDataCard.pnlBrief.Visible = True
                ' pnlWx is hidden only by the other two branches, so it is visible only in the
                ' Brief view.
                cntDataCard.pnlWx.Visible = True
            ElseIf Type = "DataCard" Then
                CurrentCard = 1
                strSelectionFlag = "DataCard"
                tsbMissionBrief.Enabled = True
                tsbDataCard.Enabled = False
                tsbCoordinationCard.Enabled = True
                cntDataCard.pnlPage_1.Visible = False
                cntDataCard.pnlPage_2.Visible = False
                cntDataCard.pnlBrief.Visible = False
                cntDataCard.pnlWx.Visible = False
                cntDataCard.Visible = True
                cntDataCard.BringToFront()
                cntDataCard.HideRouteStpts()
                cntDataCard.HideTaxi()
                cntDataCard.btnSavePackageTiming.Visible = False
                cntDataCard.btnLoadPackageTiming.Visible = False
                cntDataCard.btnSaveCodewords.Visible = False
                cntDataCard.btnLoadCodewords.Visible = False
                ' FillMap runs only once blnLoaded is set; before that, page 1 shows without
                ' refilling the map.
                If blnLoaded Then cntDataCard.FillMap()
                Refresh()

                cntDataCard.pnlPage_1.Visible = True
                Refresh()
                ' picMap was hidden at the top and is shown again only here, after page 1 has been
                ' painted. The Brief and CoordinationCard views therefore leave it hidden.
                cntDataCard.picMap.Visible = True
            ElseIf Type = "CoordinationCard" Then
                CurrentCard = 2
                strSelectionFlag = "DataCard"
                tsbMissionBrief.Enabled = True
                tsbDataCard.Enabled = True
                tsbCoordinationCard.Enabled = False
                cntDataCard.pnlPage_1.Visible = False
                cntDataCard.pnlPage_2.Visible = False
                cntDataCard.pnlBrief.Visible = False
                cntDataCard.pnlWx.Visible = False
                cntDataCard.Visible = True
                cntDataCard.BringToFront()
                ' Only the coordination card shows the package timing and codeword save/load
                ' buttons; the other two branches hide them.
                cntDataCard.btnSavePackageTiming.Visible = True
                cntDataCard.btnLoadPackageTiming.Visible = True
                cntDataCard.btnSaveCodewords.Visible = True
                cntDataCard.btnLoadCodewords.Visible = True
                'Allow people to see the changes
                Refresh()
                cntDataCard.pnlPage_2.Visible = True
            End If
        Catch ex As Exception
            ' The cursor is restored before the modal message box blocks.
            Me.Cursor = Cursors.Arrow
            MessageBox.Show("An error with showing the ! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

        'Backup so it won't interfere
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Follows the common page pattern. Everything else is hidden and the buttons re-enabled before
    ''' the guard, so picking the page again still leaves a consistent screen. cntPerformance is not
    ''' in its own hide list, so on an early exit it simply stays visible.
    ''' </summary>
    Private Sub Performance()

        grpMap.Visible = False

        'Make the other invisible
        cntPopUp.Visible = False
        cntHADB.Visible = False
        cntTOSS.Visible = False
        cntDTC.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all visible
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "Performance" Then Exit Sub

        Try
            ' The flag is set before the container is shown. If showing it throws, the next call
            ' for this page still exits at the guard.
            strSelectionFlag = "Performance"
            tsbPerformance.Enabled = False
            cntPerformance.Visible = True
            cntPerformance.BringToFront()
        Catch ex As Exception
            MessageBox.Show("An error with showing the Performance! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

    ''' <summary>
    ''' Shows cntDTC with the same hide, enable, guard and show sequence. tsbDTC is the one button
    ''' left out of the enable list, and it is disabled below.
    ''' </summary>
    Private Sub DTC()

        grpMap.Visible = False

        'Make the other invisible
        cntPopUp.Visible = False
        cntTOSS.Visible = False
        cntHADB.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all visible
        tsbCoordinationCard.Enabled = True
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "DTC" Then Exit Sub

        Try
            strSelectionFlag = "DTC"
            tsbDTC.Enabled = False
            cntDTC.Visible = True
            cntDTC.BringToFront()
        Catch ex As Exception
            MessageBox.Show("An error with showing the DTC! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other page routines, Map hides every container, including cntDTC. It runs its
    ''' sizing and drawing steps after the guard block rather than exiting, so a repeat call while
    ''' the map is shown still recomputes ScreenWidth, redraws and repositions the labels.
    ''' </summary>
    Private Sub Map()
        Me.Cursor = Cursors.WaitCursor

        'Make the other invisible
        cntDTC.Visible = False
        cntPopUp.Visible = False
        cntHADB.Visible = False
        cntTOSS.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all visible
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'Remove the TCN
        TcnMouseCont = -1

        'if already selected don't switch again
        If strSelectionFlag <> "MAP" Then
            Try
                strSelectionFlag = "MAP"
                tsbMap.Enabled = False
                cntMap.Visible = False
                grpMap.Visible = True 'it is initial invisible (This line mayhem the cntMap focus!?)
                grpMap.BringToFront() 'should be behind cntDTC
            Catch ex As Exception
                Me.Cursor = Cursors.Arrow
                MessageBox.Show("An error with showing the MAP! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
            End Try
        End If

        ' ScreenWidth is read after grpMap is made visible and before Draw, so the drawing uses
        ' the current width of cntMap.
        ScreenWidth = cntMap.Width

        'THE ONLY PROBLEM OF THE PROGRAM IS : THIS BLOODY MAP, position it GRRRRR
        Refresh()
        ' Draw runs while cntMap is still hidden, and SetPosLabels follows it. The map control is
        ' only made visible after both have run.
        Draw(False)

        SetPosLabels()
        cntMap.Visible = True

        'Setting the cursor
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Weather has no container of its own here: it only sets the flag and disables tsbWeather. Its
    ''' hide list leaves out cntDTC and cntTOSS, so whichever of those was showing stays on screen.
    ''' </summary>
    Private Sub Weather()

        grpMap.Visible = False

        'Make the other invisible
        cntPopUp.Visible = False
        cntHADB.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all visible
        tsbCoordinationCard.Enabled = True
        tsbMap.Enabled = True
        tsbDTC.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "Weather" Then Exit Sub

        Try
            strSelectionFlag = "Weather"
            tsbWeather.Enabled = False
        Catch ex As Exception
            MessageBox.Show("An error with showing the Weather! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

    ''' <summary>
    ''' Shows cntPopUp with the common sequence; tsbPopUp is the button left out of the enable list
    ''' and disabled after the guard.
    ''' </summary>
    Private Sub PopUp()

        grpMap.Visible = False

        'Make the other invisible
        cntHADB.Visible = False
        cntTOSS.Visible = False
        cntDTC.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all visible
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "PopUp" Then Exit Sub

        Try
            strSelectionFlag = "PopUp"
            tsbPopUp.Enabled = False
            cntPopUp.Visible = True
            cntPopUp.BringToFront()
        Catch ex As Exception
            MessageBox.Show("An error with showing the Pop-Up! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

    ''' <summary>
    ''' Shows cntHADB with the common sequence; tsbHADB is the button left out of the enable list
    ''' and disabled after the guard.
    ''' </summary>
    Private Sub HADB()

        grpMap.Visible = False

        'Make the other invisible
        cntPopUp.Visible = False
        cntTOSS.Visible = False
        cntDTC.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all enablde
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "HADB" Then Exit Sub

        Try
            strSelectionFlag = "HADB"
            tsbHADB.Enabled = False
            cntHADB.Visible = True
            cntHADB.BringToFront()
        Catch ex As Exception
            MessageBox.Show("An error with showing the HADB! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

    ''' <summary>
    ''' Shows cntTOSS with the common sequence; tsbTOSS is the button left out of the enable list
    ''' and disabled after the guard.
    ''' </summary>
    Private Sub TOSS()

        grpMap.Visible = False

        'Make the other invisible
        cntPopUp.Visible = False
        cntHADB.Visible = False
        cntDTC.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntThreats.Visible = False
        cntMunition.Visible = False

        'Make them all enablde
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbThreats.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "TOSS" Then Exit Sub

        Try
            strSelectionFlag = "TOSS"
            tsbTOSS.Enabled = False
            cntTOSS.Visible = True
            cntTOSS.BringToFront()
        Catch ex As Exception
            MessageBox.Show("An error with showing the TOSS! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

    ''' <summary>
    ''' Shows cntThreats with the common sequence; tsbThreats is the button left out of the enable
    ''' list and disabled after the guard.
    ''' </summary>
    Private Sub Threats()

        grpMap.Visible = False

        'Make the other invisible
        cntPopUp.Visible = False
        cntHADB.Visible = False
        cntTOSS.Visible = False
        cntDTC.Visible = False
        cntPerformance.Visible = False
        cntDataCard.Visible = False
        cntMunition.Visible = False

        'Make them all visible
        tsbCoordinationCard.Enabled = True
        tsbDTC.Enabled = True
        tsbMap.Enabled = True
        tsbWeather.Enabled = True
        tsbPopUp.Enabled = True
        tsbHADB.Enabled = True
        tsbTOSS.Enabled = True
        tsbPerformance.Enabled = True
        tsbDataCard.Enabled = True
        tsbMunition.Enabled = True

        'if already selected don't do anything
        If strSelectionFlag = "Threats" Then Exit Sub

        Try
            strSelectionFlag = "Threats"
            tsbThreats.Enabled = False
            cntThreats.Visible = True
            cntThreats.BringToFront()
        Catch ex As Exception
            MessageBox.Show("An error with showing the Threats! Error: " & ex.Message, "Switching to", MessageBoxButtons.OK, MessageBoxIcon.Error) 'One error message should be enough
        End Try

    End Sub

End Class
