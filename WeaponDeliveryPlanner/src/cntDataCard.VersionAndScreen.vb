' Adapts the data card control to a Boolean version flag and to the main form's screen size.
' SetVersion stores the flag in blnVersion and, when it is False, disposes btnWeather, btnATIS,
' btnKmSm, the DTC buttons, the two initials labels and all IDM and TCN text boxes.
' SetDatacardScreen hides pnlPage_1 and applies one of two hard-coded sets of positions, sizes and
' fonts, chosen by the Screen string of My.Forms.fclsMain. It then passes the rest of that layout
' to the matching Left and Right helpers, and shows the panel again only if it was visible before.
' setToolTips attaches the one tooltip text to btnAirportSchedule.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The flag is stored in blnVersion before anything else, so it is set even when no controls
    ''' are disposed. Passing True only sets the flag: nothing here recreates controls disposed by
    ''' an earlier call with False.
    ''' </summary>
    Public Sub SetVersion(ByVal Version As Boolean)
        blnVersion = Version

        ' Only the False case changes the form; True leaves every control in place.
        If Not blnVersion Then
            ' Disposing a WinForms control removes it from its parent's Controls collection and
            ' frees its window handle, so the button disappears from the card. The field still
            ' holds the disposed object.
            btnWeather.Dispose()
            btnATIS.Dispose()
            btnKmSm.Dispose()
            btnGetDTC.Dispose()
            btnSaveDTC.Dispose()
            lblCallsignIni.Dispose()
            lblMissionIni.Dispose()
            ' The IDM and TCN boxes for the four positions named Lead, Wing1, Element and Wing4 go
            ' together with the two initials labels above.
            txtLead_IDM.Dispose()
            txtWing1_IDM.Dispose()
            txtElement_IDM.Dispose()
            txtWing4_IDM.Dispose()
            txtLead_TCN.Dispose()
            txtWing1_TCN.Dispose()
            txtElement_TCN.Dispose()
            txtWing4_TCN.Dispose()
            ' The numbered IDM_1 to IDM_5 and TCN_1 to TCN_5 boxes are removed as one block after
            ' the per-position boxes.
            txtIDM_1.Dispose()
            txtIDM_2.Dispose()
            txtIDM_3.Dispose()
            txtIDM_4.Dispose()
            txtIDM_5.Dispose()
            txtTCN_1.Dispose()
            txtTCN_2.Dispose()
            txtTCN_3.Dispose()
            txtTCN_4.Dispose()
            txtTCN_5.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Sets a single tooltip, on btnAirportSchedule through ttpInfo; no other control gets tooltip
    ''' text here.
    ''' </summary>
    Private Sub setToolTips()
        ttpInfo.SetToolTip(btnAirportSchedule, "Have a quick peak at who is departing before and after you.")
    End Sub

    ''' <summary>
    ''' Lays out the card for the current screen setting. Only the exact strings "1280x960",
    ''' "1920x1080" and "1600x1200" change anything. Any other value leaves every position, size and
    ''' font as it was, but still hides pnlPage_1 and restores it afterwards.
    ''' </summary>
    Public Sub SetDatacardScreen()
        ' Records whether pnlPage_1 is showing now, so the last line can put it back in the same
        ' state.
        Dim blnVisible As Boolean = False
        If pnlPage_1.Visible Then blnVisible = True
        ' Hiding the page panel while its bounds change means it is not redrawn at intermediate
        ' sizes during the relayout.
        pnlPage_1.Visible = False
        ' The Screen value must match the string exactly; a value with different spacing or
        ' separators falls through both branches.
        If My.Forms.fclsMain.Screen = "1280x960" Then
            'Panel 
            pnlPage_1.Location = New Point(113, 7)
            ' The page is 900 by 675, a 4:3 shape. It starts at x=113, just right of the 96-wide
            ' button column that runs from x=8 to 104.
            pnlPage_1.Width = 900
            pnlPage_1.Height = 675
            'Panel 
            pnlWx.Location = New Point(572, 7)
            ' pnlWx is 450 wide, half of 900, and the same 675 tall. It starts at x=572, inside
            ' the page's span of 113 to 1013, so the two panels share the area from 572 to 1013.
            pnlWx.Width = 450
            pnlWx.Height = 675
            'Button 
            btnWeather.Location = New Point(8, 7)
            ' Each new Font keeps the control's current family but fixes the size and a regular
            ' style, so bold or italic set in the designer is dropped.
            btnWeather.Font = New Font(btnWeather.Font.FontFamily, 8, FontStyle.Regular)
            btnWeather.Width = 96
            btnWeather.Height = 23
            'Button 
            btnATIS.Location = New Point(8, 30)
            btnATIS.Font = New Font(btnATIS.Font.FontFamily, 8, FontStyle.Regular)
            ' btnATIS and btnKmSm share one row: 8+48 = 56, where btnKmSm starts, and 56+48 = 104,
            ' the same right edge as the 96-wide buttons starting at x=8.
            btnATIS.Width = 48
            btnATIS.Height = 23
            'Button 
            btnKmSm.Location = New Point(56, 30)
            btnKmSm.Font = New Font(btnKmSm.Font.FontFamily, 8, FontStyle.Regular)
            btnKmSm.Width = 48
            btnKmSm.Height = 23
            'Button btnViewMilCodes
            btnViewMilCodes.Location = New Point(8, 53)
            btnViewMilCodes.Font = New Font(btnKmSm.Font.FontFamily, 8, FontStyle.Regular)
            btnViewMilCodes.Width = 96
            btnViewMilCodes.Height = 23
            'Button 
            btnTimer.Location = New Point(8, 88)
            btnTimer.Font = New Font(btnTimer.Font.FontFamily, 8, FontStyle.Regular)
            btnTimer.Width = 96
            btnTimer.Height = 23
            'Button 
            btnGetDTC.Location = New Point(8, 112)
            btnGetDTC.Font = New Font(btnGetDTC.Font.FontFamily, 8, FontStyle.Regular)
            btnGetDTC.Width = 96
            btnGetDTC.Height = 23
            'Button 
            btnSaveDTC.Location = New Point(8, 135)
            btnSaveDTC.Font = New Font(btnSaveDTC.Font.FontFamily, 8, FontStyle.Regular)
            btnSaveDTC.Width = 96
            btnSaveDTC.Height = 23
            'Panel 
            pnlCallsignRed.Location = New Point(7, 159)
            ' The red and green markers occupy the identical 16 by 16 square at (7,159), so where
            ' both are shown only the one in front is seen.
            pnlCallsignRed.Width = 16
            pnlCallsignRed.Height = 16
            'Panel 
            pnlCallsignGreen.Location = New Point(7, 159)
            pnlCallsignGreen.Width = 16
            pnlCallsignGreen.Height = 16
            'Label 
            lblCallsignIni.Location = New Point(23, 161)
            lblCallsignIni.Font = New Font(lblCallsignIni.Font.FontFamily, 8.25, FontStyle.Regular)
            lblCallsignIni.Width = 90
            lblCallsignIni.Height = 14
            'Panel pnlMissionRed
            pnlMissionRed.Location = New Point(7, 182)
            pnlMissionRed.Width = 16
            pnlMissionRed.Height = 16
            'Panel 
            pnlMissionGreen.Location = New Point(7, 182)
            pnlMissionGreen.Width = 16
            pnlMissionGreen.Height = 16
            'Label 
            lblMissionIni.Location = New Point(23, 183)
            lblMissionIni.Font = New Font(lblMissionIni.Font.FontFamily, 8.25, FontStyle.Regular)
            lblMissionIni.Width = 90
            lblMissionIni.Height = 14
            'Button btnSelDiffFlight
            btnSelDiffFlight.Location = New Point(8, 204)
            btnSelDiffFlight.Font = New Font(btnSelDiffFlight.Font.FontFamily, 8, FontStyle.Regular)
            btnSelDiffFlight.Width = 96
            btnSelDiffFlight.Height = 23
            'Button 
            btnPrintPreview.Location = New Point(8, 232)
            btnPrintPreview.Font = New Font(btnPrintPreview.Font.FontFamily, 8, FontStyle.Regular)
            btnPrintPreview.Width = 96
            btnPrintPreview.Height = 23
            'Button 
            btnPrint.Location = New Point(8, 254)
            btnPrint.Font = New Font(btnPrint.Font.FontFamily, 8, FontStyle.Regular)
            btnPrint.Width = 96
            btnPrint.Height = 23
            'Button btnChangeToFlight
            btnChangeToFlight.Location = New Point(8, 258)
            btnChangeToFlight.Font = New Font(btnChangeToFlight.Font.FontFamily, 8, FontStyle.Regular)
            btnChangeToFlight.Width = 96
            btnChangeToFlight.Height = 23
            'Button 
            btnLoadDataCard.Location = New Point(8, 306)
            btnLoadDataCard.Font = New Font(btnLoadDataCard.Font.FontFamily, 8, FontStyle.Regular)
            btnLoadDataCard.Width = 96
            btnLoadDataCard.Height = 23
            'Label lblFlightplan
            lblFlightplan.Location = New Point(7, 332)
            lblFlightplan.Font = New Font(lblFlightplan.Font.FontFamily, 8.25, FontStyle.Regular)
            ' In both layouts lblFlightplan keeps 99 by 58 pixels and an 8.25 point font; other
            ' controls grow in the larger layout.
            lblFlightplan.Width = 99
            lblFlightplan.Height = 58
            'CheckBox 
            chbAction.Location = New Point(10, 390)
            chbAction.Font = New Font(chbAction.Font.FontFamily, 8, FontStyle.Regular)
            chbAction.Width = 101
            chbAction.Height = 18
            'CheckBox 
            chbTos.Location = New Point(10, 407)
            chbTos.Font = New Font(chbTos.Font.FontFamily, 8, FontStyle.Regular)
            chbTos.Width = 101
            chbTos.Height = 18
            'CheckBox 
            chbHdg.Location = New Point(10, 424)
            chbHdg.Font = New Font(chbHdg.Font.FontFamily, 8, FontStyle.Regular)
            chbHdg.Width = 101
            chbHdg.Height = 18
            'CheckBox 
            chbDist.Location = New Point(10, 441)
            chbDist.Font = New Font(chbDist.Font.FontFamily, 8, FontStyle.Regular)
            chbDist.Width = 101
            chbDist.Height = 18
            'CheckBox 
            chbKias.Location = New Point(10, 458)
            chbKias.Font = New Font(chbKias.Font.FontFamily, 8, FontStyle.Regular)
            chbKias.Width = 101
            chbKias.Height = 18
            'CheckBox chbAlt
            chbAlt.Location = New Point(10, 475)
            chbAlt.Font = New Font(chbAlt.Font.FontFamily, 8, FontStyle.Regular)
            chbAlt.Width = 101
            chbAlt.Height = 18
            'CheckBox chbFuel
            chbFuel.Location = New Point(10, 492)
            chbFuel.Font = New Font(chbFuel.Font.FontFamily, 8, FontStyle.Regular)
            chbFuel.Width = 101
            chbFuel.Height = 18
            'CheckBox chbFormation
            chbFormation.Location = New Point(10, 509)
            chbFormation.Font = New Font(chbFormation.Font.FontFamily, 8, FontStyle.Regular)
            chbFormation.Width = 101
            chbFormation.Height = 18
            'Button btnSaveDataCard
            btnSaveDataCard.Location = New Point(8, 530)
            btnSaveDataCard.Font = New Font(btnSaveDataCard.Font.FontFamily, 8, FontStyle.Regular)
            btnSaveDataCard.Width = 96
            btnSaveDataCard.Height = 23
            'Button 
            btnDatacardLocation.Location = New Point(8, 559)
            btnDatacardLocation.Font = New Font(btnDatacardLocation.Font.FontFamily, 8, FontStyle.Regular)
            btnDatacardLocation.Width = 96
            btnDatacardLocation.Height = 23
            'GroupBox 
            grpTime.Location = New Point(10, 600)
            ' grpTime runs from y=600 to 640, and the schedule button starts 10 pixels below it at
            ' 650.
            grpTime.Font = New Font(grpTime.Font.FontFamily, 8, FontStyle.Regular)
            grpTime.Width = 96
            grpTime.Height = 40
            'Button btnAirportSchedule
            btnAirportSchedule.Location = New Point(10, 650)
            btnAirportSchedule.Font = New Font(grpTime.Font.FontFamily, 8, FontStyle.Regular)
            btnAirportSchedule.Width = 96
            btnAirportSchedule.Height = 23

            ' The remaining controls for this size are laid out by SetScreen1280Left and then
            ' SetScreen1280Right, in that order, after the shared controls above.
            SetScreen1280Left()
            SetScreen1280Right()
        ElseIf My.Forms.fclsMain.Screen = "1920x1080" Or My.Forms.fclsMain.Screen = "1600x1200" Then
            'Panel 
            pnlPage_1.Location = New Point(160, 7)
            ' Both 1920x1080 and 1600x1200 use this one layout. The page grows from 900x675 to
            ' 1267x950, about 1.41 times in each direction, which keeps 4:3 (1267/950 ≈ 1.333). At
            ' 950 tall it fits within both screen heights.
            pnlPage_1.Width = 1267
            pnlPage_1.Height = 950
            'Panel 
            pnlWx.Location = New Point(820, 7)
            ' pnlWx again takes half the page width: 1267/2 ≈ 634. It starts at x=820, inside the
            ' page's span of 160 to 1427.
            pnlWx.Width = 634
            pnlWx.Height = 950
            'Button 
            btnWeather.Location = New Point(8, 7)
            ' Buttons in this layout use 12 points and are 142 by 28, against 8 points and 96 by
            ' 23 in the smaller one.
            btnWeather.Font = New Font(btnWeather.Font.FontFamily, 12, FontStyle.Regular)
            btnWeather.Width = 142
            btnWeather.Height = 28
            'Button 
            btnATIS.Location = New Point(8, 35)
            btnATIS.Font = New Font(btnATIS.Font.FontFamily, 12, FontStyle.Regular)
            ' 8+70 = 78, then a 2-pixel gap to btnKmSm at 80, and 80+70 = 150 = 8+142, matching
            ' the right edge of the full-width buttons.
            btnATIS.Width = 70
            btnATIS.Height = 28
            'Button 
            btnKmSm.Location = New Point(80, 35)
            btnKmSm.Font = New Font(btnKmSm.Font.FontFamily, 12, FontStyle.Regular)
            btnKmSm.Width = 70
            btnKmSm.Height = 28
            'Button btnViewMilCodes
            btnViewMilCodes.Location = New Point(8, 63)
            btnViewMilCodes.Font = New Font(btnKmSm.Font.FontFamily, 12, FontStyle.Regular)
            btnViewMilCodes.Width = 142
            btnViewMilCodes.Height = 28
            'Button 
            btnTimer.Location = New Point(8, 119)
            btnTimer.Font = New Font(btnTimer.Font.FontFamily, 12, FontStyle.Regular)
            btnTimer.Width = 142
            btnTimer.Height = 28
            'Button 
            btnGetDTC.Location = New Point(8, 147)
            btnGetDTC.Font = New Font(btnGetDTC.Font.FontFamily, 12, FontStyle.Regular)
            btnGetDTC.Width = 142
            btnGetDTC.Height = 28
            'Button 
            btnSaveDTC.Location = New Point(8, 175)
            btnSaveDTC.Font = New Font(btnSaveDTC.Font.FontFamily, 12, FontStyle.Regular)
            btnSaveDTC.Width = 142
            btnSaveDTC.Height = 28
            'Panel 
            pnlCallsignRed.Location = New Point(7, 213)
            ' The markers stay 16 by 16 and the labels stay 90 by 14 here. Only the label font
            ' rises, from 8.25 to 10 points.
            pnlCallsignRed.Width = 16
            pnlCallsignRed.Height = 16
            'Panel 
            pnlCallsignGreen.Location = New Point(7, 213)
            pnlCallsignGreen.Width = 16
            pnlCallsignGreen.Height = 16
            'Label 
            lblCallsignIni.Location = New Point(23, 214)
            lblCallsignIni.Font = New Font(lblCallsignIni.Font.FontFamily, 10, FontStyle.Regular)
            lblCallsignIni.Width = 90
            lblCallsignIni.Height = 14
            'Panel pnlMissionRed
            pnlMissionRed.Location = New Point(7, 241)
            pnlMissionRed.Width = 16
            pnlMissionRed.Height = 16
            'Panel 
            pnlMissionGreen.Location = New Point(7, 241)
            pnlMissionGreen.Width = 16
            pnlMissionGreen.Height = 16
            'Label 
            lblMissionIni.Location = New Point(23, 242)
            lblMissionIni.Font = New Font(lblMissionIni.Font.FontFamily, 10, FontStyle.Regular)
            lblMissionIni.Width = 90
            lblMissionIni.Height = 14
            'Button btnSelDiffFlight
            btnSelDiffFlight.Location = New Point(8, 269)
            btnSelDiffFlight.Font = New Font(btnSelDiffFlight.Font.FontFamily, 12, FontStyle.Regular)
            btnSelDiffFlight.Width = 142
            btnSelDiffFlight.Height = 28
            'Button 
            btnPrintPreview.Location = New Point(8, 310)
            btnPrintPreview.Font = New Font(btnPrintPreview.Font.FontFamily, 12, FontStyle.Regular)
            btnPrintPreview.Width = 142
            btnPrintPreview.Height = 28
            'Button 
            btnPrint.Location = New Point(8, 338)
            btnPrint.Font = New Font(btnPrint.Font.FontFamily, 12, FontStyle.Regular)
            btnPrint.Width = 142
            btnPrint.Height = 28
            'Button btnChangeToFlight
            btnChangeToFlight.Location = New Point(8, 325)
            btnChangeToFlight.Font = New Font(btnChangeToFlight.Font.FontFamily, 12, FontStyle.Regular)
            btnChangeToFlight.Width = 142
            btnChangeToFlight.Height = 28
            'Button 
            btnLoadDataCard.Location = New Point(8, 415)
            btnLoadDataCard.Font = New Font(btnLoadDataCard.Font.FontFamily, 12, FontStyle.Regular)
            btnLoadDataCard.Width = 142
            btnLoadDataCard.Height = 28
            'Label lblFlightplan
            lblFlightplan.Location = New Point(7, 450)
            lblFlightplan.Font = New Font(lblFlightplan.Font.FontFamily, 8.25, FontStyle.Regular)
            lblFlightplan.Width = 99
            lblFlightplan.Height = 58
            'CheckBox 
            chbAction.Location = New Point(10, 510)
            ' The checkboxes here are 24 high but step only 20 pixels, from 510 to 650, so
            ' neighbours overlap by four pixels.
            chbAction.Font = New Font(chbAction.Font.FontFamily, 12, FontStyle.Regular)
            chbAction.Width = 101
            chbAction.Height = 24
            'CheckBox 
            chbTos.Location = New Point(10, 530)
            chbTos.Font = New Font(chbTos.Font.FontFamily, 12, FontStyle.Regular)
            chbTos.Width = 101
            chbTos.Height = 24
            'CheckBox 
            chbHdg.Location = New Point(10, 550)
            chbHdg.Font = New Font(chbHdg.Font.FontFamily, 12, FontStyle.Regular)
            chbHdg.Width = 101
            chbHdg.Height = 24
            'CheckBox 
            chbDist.Location = New Point(10, 570)
            chbDist.Font = New Font(chbDist.Font.FontFamily, 12, FontStyle.Regular)
            chbDist.Width = 101
            chbDist.Height = 24
            'CheckBox 
            chbKias.Location = New Point(10, 590)
            chbKias.Font = New Font(chbKias.Font.FontFamily, 12, FontStyle.Regular)
            chbKias.Width = 101
            chbKias.Height = 24
            'CheckBox chbAlt
            chbAlt.Location = New Point(10, 610)
            chbAlt.Font = New Font(chbAlt.Font.FontFamily, 12, FontStyle.Regular)
            chbAlt.Width = 101
            chbAlt.Height = 24
            'CheckBox chbFuel
            chbFuel.Location = New Point(10, 630)
            chbFuel.Font = New Font(chbFuel.Font.FontFamily, 12, FontStyle.Regular)
            chbFuel.Width = 101
            chbFuel.Height = 24
            'CheckBox chbFormation
            chbFormation.Location = New Point(10, 650)
            chbFormation.Font = New Font(chbFormation.Font.FontFamily, 12, FontStyle.Regular)
            chbFormation.Width = 101
            chbFormation.Height = 24
            'Button btnSaveDataCard
            btnSaveDataCard.Location = New Point(8, 680)
            btnSaveDataCard.Font = New Font(btnSaveDataCard.Font.FontFamily, 12, FontStyle.Regular)
            btnSaveDataCard.Width = 142
            btnSaveDataCard.Height = 28
            'Button 
            btnDatacardLocation.Location = New Point(8, 708)
            btnDatacardLocation.Font = New Font(btnDatacardLocation.Font.FontFamily, 12, FontStyle.Regular)
            btnDatacardLocation.Width = 142
            btnDatacardLocation.Height = 28
            'GroupBox 
            grpTime.Location = New Point(10, 746)
            ' grpTime widens to 142 to match the button column but keeps its 40-pixel height,
            ' ending at 786, above the schedule button at 800.
            grpTime.Font = New Font(grpTime.Font.FontFamily, 12, FontStyle.Regular)
            grpTime.Width = 142
            grpTime.Height = 40
            'Button btnAirportSchedule
            btnAirportSchedule.Location = New Point(10, 800)
            btnAirportSchedule.Font = New Font(grpTime.Font.FontFamily, 12, FontStyle.Regular)
            btnAirportSchedule.Width = 142
            btnAirportSchedule.Height = 28

            ' As in the smaller layout, the rest is passed to the Left helper first and then the
            ' Right helper for this size.
            SetScreen1920Left()
            SetScreen1920Right()
        End If
        ' The panel is shown again only if it was visible on entry; a panel that was hidden before
        ' the call stays hidden.
        If blnVisible Then pnlPage_1.Visible = True
    End Sub

End Class
