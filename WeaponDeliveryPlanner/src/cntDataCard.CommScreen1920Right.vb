' Lays out the right-hand part of the data card for a 1920-pixel-wide screen by giving each
' control a fixed location, size and font; no control's text or data is touched.
' SetCommScreen1920Right works down the card in blocks: five comm rows, the ramrod and B-value
' boxes, the strike-data grid, the event matrix and the two plan pictures. Each block hard-codes
' pixel coordinates in the client space of the control's parent container. Each font is rebuilt
' from the control's own current family, so the family chosen elsewhere is kept while size and
' style are replaced. The method reads every control's Font, so it can only run once those
' controls exist; a control that is still Nothing raises NullReferenceException at its first line.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each call assigns the same absolute values, so calling it again gives the same layout. It
    ''' uses fixed pixels rather than anchoring or docking, so moving one control means checking its
    ''' neighbours' numbers by hand. The left edge of this area sits near x=659/660 and the right
    ''' edge near x=1264/1265.
    ''' </summary>
    Private Sub SetCommScreen1920Right()
        'setcommfont should be 10
        ''------------------------------------------------------------------
        ''Comm1 Row (1)
        ''------------------------------------------------------------------
        lblCommCalls1.Location = New Point(660, 48)
        ' The Font constructor used here defaults to points as its unit, so 10 means 10 pt. Only
        ' the family survives from the old font; any bold or italic set in the designer is
        ' replaced by Regular.
        lblCommCalls1.Font = New Font(lblCommCalls1.Font.FontFamily, 10, FontStyle.Regular)
        ' Column widths are chosen so each column ends just before the next begins: calls
        ' 660+85=745, then freq starts at 748.
        lblCommCalls1.Width = 85
        ' Labels get an explicit height of 19, a little under the 23-pixel pitch between comm
        ' rows, which leaves a small gap between rows.
        lblCommCalls1.Height = 19

        ' The frequency column ends at 748+48=796, two pixels before the next column starts at
        ' 798.
        lblCommFreq1.Location = New Point(748, 48)
        lblCommFreq1.Font = New Font(lblCommFreq1.Font.FontFamily, 10, FontStyle.Regular)
        lblCommFreq1.Width = 48
        lblCommFreq1.Height = 19

        ' The next column starts at 798, so its width of 34 takes its right edge to 832.
        lblCommTcn1.Location = New Point(798, 48)
        lblCommTcn1.Font = New Font(lblCommTcn1.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTcn1.Width = 34
        lblCommTcn1.Height = 19

        ' This text box sits a few pixels lower than the labels in its row (51 against 48). Only
        ' its width is set here, so its height is left as it was.
        txtCommTransAlt1.Location = New Point(829, 51)
        txtCommTransAlt1.Font = New Font(txtCommTransAlt1.Font.FontFamily, 10, FontStyle.Regular)
        ' This column ends at 829+60=889, four pixels before the push-time column at 893.
        txtCommTransAlt1.Width = 60

        ' Row 1 puts push time and push altitude at y=49, one pixel below the row's other labels
        ' at 48. Rows 2 to 5 keep all their labels on one y value.
        lblCommPushTime1.Location = New Point(893, 49)
        lblCommPushTime1.Font = New Font(lblCommPushTime1.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushTime1.Width = 64
        lblCommPushTime1.Height = 19

        lblCommPushAlt1.Location = New Point(962, 49)
        lblCommPushAlt1.Font = New Font(lblCommPushAlt1.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushAlt1.Width = 64
        lblCommPushAlt1.Height = 19

        ' The last comm column ends at 1030+66=1096.
        lblCommTot1.Location = New Point(1030, 48)
        lblCommTot1.Font = New Font(lblCommTot1.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTot1.Width = 66
        lblCommTot1.Height = 19

        ''------------------------------------------------------------------
        'Comm1 Row (2)
        ''------------------------------------------------------------------

        lblCommCalls2.Location = New Point(660, 71)
        ' Row 2 copies row 1's x positions and sizes and shifts every y by 23 (48 to 71). Text
        ' boxes still get a small downward offset (74).
        lblCommCalls2.Font = New Font(lblCommCalls2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommCalls2.Width = 85
        lblCommCalls2.Height = 19

        lblCommFreq2.Location = New Point(748, 71)
        lblCommFreq2.Font = New Font(lblCommFreq2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommFreq2.Width = 48
        lblCommFreq2.Height = 19

        lblCommTcn2.Location = New Point(798, 71)
        lblCommTcn2.Font = New Font(lblCommTcn2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTcn2.Width = 34
        lblCommTcn2.Height = 19

        txtCommTransAlt2.Location = New Point(829, 74)
        txtCommTransAlt2.Font = New Font(txtCommTransAlt2.Font.FontFamily, 10, FontStyle.Regular)
        txtCommTransAlt2.Width = 60

        ' Row 2 and later rows put push time at the same y as the row's other labels, not one
        ' pixel lower as in row 1.
        lblCommPushTime2.Location = New Point(893, 71)
        lblCommPushTime2.Font = New Font(lblCommPushTime2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushTime2.Width = 64
        lblCommPushTime2.Height = 19

        lblCommPushAlt2.Location = New Point(962, 71)
        lblCommPushAlt2.Font = New Font(lblCommPushAlt2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushAlt2.Width = 64
        lblCommPushAlt2.Height = 19

        lblCommTot2.Location = New Point(1030, 71)
        lblCommTot2.Font = New Font(lblCommTot2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTot2.Width = 66
        lblCommTot2.Height = 19

        ''------------------------------------------------------------------
        'Comm1 Row (3)
        ''------------------------------------------------------------------
        lblCommCalls3.Location = New Point(660, 94)
        ' Row 3 is 23 pixels below row 2 (71 to 94), with the same column x positions.
        lblCommCalls3.Font = New Font(lblCommCalls3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommCalls3.Width = 85
        lblCommCalls3.Height = 19

        lblCommFreq3.Location = New Point(748, 94)
        lblCommFreq3.Font = New Font(lblCommFreq3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommFreq3.Width = 48
        lblCommFreq3.Height = 19

        lblCommTcn3.Location = New Point(798, 94)
        lblCommTcn3.Font = New Font(lblCommTcn3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTcn3.Width = 34
        lblCommTcn3.Height = 19

        txtCommTransAlt3.Location = New Point(829, 97)
        txtCommTransAlt3.Font = New Font(txtCommTransAlt3.Font.FontFamily, 10, FontStyle.Regular)
        txtCommTransAlt3.Width = 60

        lblCommPushTime3.Location = New Point(893, 94)
        lblCommPushTime3.Font = New Font(lblCommPushTime3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushTime3.Width = 64
        lblCommPushTime3.Height = 19

        lblCommPushAlt3.Location = New Point(962, 94)
        lblCommPushAlt3.Font = New Font(lblCommPushAlt3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushAlt3.Width = 64
        lblCommPushAlt3.Height = 19

        lblCommTot3.Location = New Point(1030, 94)
        lblCommTot3.Font = New Font(lblCommTot3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTot3.Width = 66
        lblCommTot3.Height = 19

        ''------------------------------------------------------------------
        'Comm1 Row (4)
        ''------------------------------------------------------------------

        lblCommCalls4.Location = New Point(660, 118)
        ' Row 4 moves down 24 pixels instead of 23 (94 to 118), so later rows are one pixel
        ' further down than an even pitch would give.
        lblCommCalls4.Font = New Font(lblCommCalls4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommCalls4.Width = 85
        lblCommCalls4.Height = 19

        lblCommFreq4.Location = New Point(748, 118)
        lblCommFreq4.Font = New Font(lblCommFreq4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommFreq4.Width = 48
        lblCommFreq4.Height = 19

        lblCommTcn4.Location = New Point(798, 118)
        lblCommTcn4.Font = New Font(lblCommTcn4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTcn4.Width = 34
        lblCommTcn4.Height = 19

        ' This text box is only 2 pixels below its labels (120 against 118), while rows 1 to 3 use
        ' 3.
        txtCommTransAlt4.Location = New Point(829, 120)
        txtCommTransAlt4.Font = New Font(txtCommTransAlt4.Font.FontFamily, 10, FontStyle.Regular)
        txtCommTransAlt4.Width = 60

        lblCommPushTime4.Location = New Point(893, 118)
        lblCommPushTime4.Font = New Font(lblCommPushTime4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushTime4.Width = 64
        lblCommPushTime4.Height = 19

        lblCommPushAlt4.Location = New Point(962, 118)
        lblCommPushAlt4.Font = New Font(lblCommPushAlt4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushAlt4.Width = 64
        lblCommPushAlt4.Height = 19

        lblCommTot4.Location = New Point(1030, 118)
        lblCommTot4.Font = New Font(lblCommTot4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTot4.Width = 66
        lblCommTot4.Height = 19

        ''------------------------------------------------------------------
        'Comm1 Row (5)
        ''------------------------------------------------------------------

        lblCommCalls5.Location = New Point(660, 141)
        ' Row 5 goes back to a 23-pixel step (118 to 141), giving comm-row y values of 48, 71, 94,
        ' 118 and 141.
        lblCommCalls5.Font = New Font(lblCommCalls5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommCalls5.Width = 85
        lblCommCalls5.Height = 19

        lblCommFreq5.Location = New Point(748, 141)
        lblCommFreq5.Font = New Font(lblCommFreq5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommFreq5.Width = 48
        lblCommFreq5.Height = 19

        lblCommTcn5.Location = New Point(798, 141)
        lblCommTcn5.Font = New Font(lblCommTcn5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTcn5.Width = 34
        lblCommTcn5.Height = 19

        ' Same 2-pixel text-box offset as row 4 (143 against 141).
        txtCommTransAlt5.Location = New Point(829, 143)
        txtCommTransAlt5.Font = New Font(txtCommTransAlt5.Font.FontFamily, 10, FontStyle.Regular)
        txtCommTransAlt5.Width = 60

        lblCommPushTime5.Location = New Point(893, 141)
        lblCommPushTime5.Font = New Font(lblCommPushTime5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushTime5.Width = 64
        lblCommPushTime5.Height = 19

        lblCommPushAlt5.Location = New Point(962, 141)
        lblCommPushAlt5.Font = New Font(lblCommPushAlt5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommPushAlt5.Width = 64
        lblCommPushAlt5.Height = 19

        lblCommTot5.Location = New Point(1030, 141)
        lblCommTot5.Font = New Font(lblCommTot5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommTot5.Width = 66
        lblCommTot5.Height = 19

        ''------------------------------------------------------------------
        'Elem Cards Fragged for Strike Mission
        ''------------------------------------------------------------------

        ' Update the screen box locations and change the font to size 12

        ' Start the ramrod at position (816, 187)
        txtRamrod_0.Location = New Point(816, 187)
        ' From here on fonts are 12 pt instead of the 10 pt of the comm block, each still built
        ' from the control's own family.
        txtRamrod_0.Font = New Font(txtRamrod_0.Font.FontFamily, 12, FontStyle.Regular)
        ' Each of the ten ramrod boxes is 22 pixels wide. They are spaced 25 or 26 pixels apart,
        ' so there are 3 or 4 pixels between boxes.
        txtRamrod_0.Width = 22

        ' The step from 816 to 842 is 26; later steps alternate 25 and 26, so the boxes line up
        ' with a slightly uneven grid.
        txtRamrod_1.Location = New Point(842, 187)
        txtRamrod_1.Font = New Font(txtRamrod_1.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_1.Width = 22

        txtRamrod_2.Location = New Point(867, 187)
        txtRamrod_2.Font = New Font(txtRamrod_2.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_2.Width = 22

        txtRamrod_3.Location = New Point(892, 187)
        txtRamrod_3.Font = New Font(txtRamrod_3.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_3.Width = 22

        txtRamrod_4.Location = New Point(917, 187)
        txtRamrod_4.Font = New Font(txtRamrod_4.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_4.Width = 22

        txtRamrod_5.Location = New Point(943, 187)
        txtRamrod_5.Font = New Font(txtRamrod_5.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_5.Width = 22

        txtRamrod_6.Location = New Point(968, 187)
        txtRamrod_6.Font = New Font(txtRamrod_6.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_6.Width = 22

        txtRamrod_7.Location = New Point(993, 187)
        txtRamrod_7.Font = New Font(txtRamrod_7.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_7.Width = 22

        txtRamrod_8.Location = New Point(1018, 187)
        txtRamrod_8.Font = New Font(txtRamrod_8.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_8.Width = 22

        ' The last step is 24 (1018 to 1042), so the tenth box ends at 1064, four pixels before
        ' txtBalt at 1068.
        txtRamrod_9.Location = New Point(1042, 187)
        txtRamrod_9.Font = New Font(txtRamrod_9.Font.FontFamily, 12, FontStyle.Regular)
        txtRamrod_9.Width = 22

        ' The four B boxes are 46 wide at a 50-pixel pitch: 1068, 1118, 1168, 1218.
        txtBalt.Location = New Point(1068, 187)
        txtBalt.Font = New Font(txtBalt.Font.FontFamily, 12, FontStyle.Regular)
        txtBalt.Width = 46


        ' Same 46 width and 4-pixel gap as txtBalt, so the B columns stay evenly spaced.
        txtBhead.Location = New Point(1118, 187)
        txtBhead.Font = New Font(txtBhead.Font.FontFamily, 12, FontStyle.Regular)
        txtBhead.Width = 46


        txtBnum.Location = New Point(1168, 187)
        txtBnum.Font = New Font(txtBnum.Font.FontFamily, 12, FontStyle.Regular)
        txtBnum.Width = 46

        ' txtBfuel ends at 1218+46=1264. That matches the right edge of the Hq column below
        ' (1206+58=1264), so the block has one straight right edge.
        txtBfuel.Location = New Point(1218, 187)
        txtBfuel.Font = New Font(txtBfuel.Font.FontFamily, 12, FontStyle.Regular)
        txtBfuel.Width = 46

        'All Strike Data Fields in the FRAG Module (time & Time Zone values)
        txtRollCall.Location = New Point(766, 187)
        ' The time column sits at x=766 and is 46 wide, ending at 812 just before the first ramrod
        ' box at 816. This box is on the same y as the ramrod row.
        txtRollCall.Font = New Font(txtRollCall.Font.FontFamily, 12, FontStyle.Regular)
        txtRollCall.Width = 46

        ' The time boxes step down by 23 or 24 pixels: 187, 211, 234, 257, 280, 303.
        txtEobUpdate.Location = New Point(766, 211)
        txtEobUpdate.Font = New Font(txtEobUpdate.Font.FontFamily, 12, FontStyle.Regular)
        txtEobUpdate.Width = 46

        ' Only the last four time rows (234 to 303) have callsign, Pri, Sec, Ter and Hq boxes
        ' beside them. Roll call and EOB update have just the time box.
        txtTakeOffToPush.Location = New Point(766, 234)
        txtTakeOffToPush.Font = New Font(txtTakeOffToPush.Font.FontFamily, 12, FontStyle.Regular)
        txtTakeOffToPush.Width = 46

        txtTotWindow.Location = New Point(766, 257)
        txtTotWindow.Font = New Font(txtTotWindow.Font.FontFamily, 12, FontStyle.Regular)
        txtTotWindow.Width = 46

        txtReAttackWindow.Location = New Point(766, 280)
        txtReAttackWindow.Font = New Font(txtReAttackWindow.Font.FontFamily, 12, FontStyle.Regular)
        txtReAttackWindow.Width = 46

        txtLastOut.Location = New Point(766, 303)
        txtLastOut.Font = New Font(txtLastOut.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOut.Width = 46

        'All Strike Data Fields in the FRAG Module (Call Sign Values)
        txtTakeOffToPushCallsign.Location = New Point(816, 234)
        ' The callsign column starts at 816, lining up with the first ramrod box above it, and is
        ' 180 wide, ending at 996.
        txtTakeOffToPushCallsign.Font = New Font(txtTakeOffToPushCallsign.Font.FontFamily, 12, FontStyle.Regular)
        ' Changing this width needs matching changes to the Pri, Sec, Ter and Hq x positions to
        ' the right, which are hard-coded separately.
        txtTakeOffToPushCallsign.Width = 180

        txtTotWindowCallsign.Location = New Point(816, 257)
        txtTotWindowCallsign.Font = New Font(txtTotWindowCallsign.Font.FontFamily, 12, FontStyle.Regular)
        txtTotWindowCallsign.Width = 180

        txtReAttackWindowCallsign.Location = New Point(816, 280)
        txtReAttackWindowCallsign.Font = New Font(txtReAttackWindowCallsign.Font.FontFamily, 12, FontStyle.Regular)
        txtReAttackWindowCallsign.Width = 180

        txtLastOutCallsign.Location = New Point(816, 303)
        txtLastOutCallsign.Font = New Font(txtLastOutCallsign.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOutCallsign.Width = 180

        'All Strike Data Fields in the FRAG Module (Priority Values)
        txtTakeOffToPushPri.Location = New Point(999, 234)
        ' The Pri column starts at 999, three pixels after the callsign column ends, and is 66
        ' wide, ending at 1065.
        txtTakeOffToPushPri.Font = New Font(txtTakeOffToPushPri.Font.FontFamily, 12, FontStyle.Regular)
        txtTakeOffToPushPri.Width = 66

        txtTotWindowPri.Location = New Point(999, 257)
        txtTotWindowPri.Font = New Font(txtTotWindowPri.Font.FontFamily, 12, FontStyle.Regular)
        txtTotWindowPri.Width = 66

        txtReAttackWindowPri.Location = New Point(999, 280)
        txtReAttackWindowPri.Font = New Font(txtReAttackWindowPri.Font.FontFamily, 12, FontStyle.Regular)
        txtReAttackWindowPri.Width = 66

        txtLastOutPri.Location = New Point(999, 303)
        txtLastOutPri.Font = New Font(txtLastOutPri.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOutPri.Width = 66

        'All Strike Data Fields in the FRAG Module (SEC Values)
        txtTakeOffToPushSec.Location = New Point(1068, 234)
        ' The Sec column starts at 1068, lining up with txtBalt above, and ends at 1134.
        txtTakeOffToPushSec.Font = New Font(txtTakeOffToPushSec.Font.FontFamily, 12, FontStyle.Regular)
        txtTakeOffToPushSec.Width = 66

        txtTotWindowSec.Location = New Point(1068, 257)
        txtTotWindowSec.Font = New Font(txtTotWindowSec.Font.FontFamily, 12, FontStyle.Regular)
        txtTotWindowSec.Width = 66

        txtReAttackWindowSec.Location = New Point(1068, 280)
        txtReAttackWindowSec.Font = New Font(txtReAttackWindowSec.Font.FontFamily, 12, FontStyle.Regular)
        txtReAttackWindowSec.Width = 66

        txtLastOutSec.Location = New Point(1068, 303)
        txtLastOutSec.Font = New Font(txtLastOutSec.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOutSec.Width = 66

        'All Strike Data Fields in the FRAG Module (TER Values)
        txtTakeOffToPushTer.Location = New Point(1136, 234)
        ' The Ter column starts at 1136 and ends at 1202.
        txtTakeOffToPushTer.Font = New Font(txtTakeOffToPushTer.Font.FontFamily, 12, FontStyle.Regular)
        txtTakeOffToPushTer.Width = 66

        txtTotWindowTer.Location = New Point(1136, 257)
        txtTotWindowTer.Font = New Font(txtTotWindowTer.Font.FontFamily, 12, FontStyle.Regular)
        txtTotWindowTer.Width = 66

        txtReAttackWindowTer.Location = New Point(1136, 280)
        txtReAttackWindowTer.Font = New Font(txtReAttackWindowTer.Font.FontFamily, 12, FontStyle.Regular)
        txtReAttackWindowTer.Width = 66

        txtLastOutTer.Location = New Point(1136, 303)
        txtLastOutTer.Font = New Font(txtLastOutTer.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOutTer.Width = 66

        'All Strike Data Fields in the FRAG Module (HQ Values)
        txtTakeOffToPushHq.Location = New Point(1206, 234)
        ' The Hq column is narrower (58 instead of 66), so it still ends at 1264 and lines up with
        ' the right edge of txtBfuel.
        txtTakeOffToPushHq.Font = New Font(txtTakeOffToPushHq.Font.FontFamily, 12, FontStyle.Regular)
        txtTakeOffToPushHq.Width = 58

        txtTotWindowHq.Location = New Point(1206, 257)
        txtTotWindowHq.Font = New Font(txtTotWindowHq.Font.FontFamily, 12, FontStyle.Regular)
        txtTotWindowHq.Width = 58

        txtReAttackWindowHq.Location = New Point(1206, 280)
        txtReAttackWindowHq.Font = New Font(txtReAttackWindowHq.Font.FontFamily, 12, FontStyle.Regular)
        txtReAttackWindowHq.Width = 58

        txtLastOutHq.Location = New Point(1206, 303)
        txtLastOutHq.Font = New Font(txtLastOutHq.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOutHq.Width = 58

        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (A) [Row 1] Frag Data
        '--------------------------------------------------------------------

        txtAsFragged.Location = New Point(767, 697)  ' Fragged relative to artboard
        ' The event matrix uses three main columns at x=767, 967 and 1167, 200 pixels apart. The
        ' first two are 90 wide and the third is 98 wide.
        txtAsFragged.Font = New Font(txtAsFragged.Font.FontFamily, 12, FontStyle.Regular)
        ' Unlike the comm text boxes, the matrix boxes also get an explicit height of 21, two less
        ' than the 23-pixel row pitch.
        txtAsFragged.Width = 90
        txtAsFragged.Height = 21

        txtAMR.Location = New Point(967, 697)  ' AMR relative to artboard
        txtAMR.Font = New Font(txtAMR.Font.FontFamily, 12, FontStyle.Regular)
        txtAMR.Width = 90
        txtAMR.Height = 21

        ' This box is at y=696, one pixel above the other two in its row at 697. Its width of 98
        ' takes it to x=1265, the same right edge as the plan pictures.
        txtSpoofing.Location = New Point(1167, 696)  ' Spoofing relative to artboard
        txtSpoofing.Font = New Font(txtSpoofing.Font.FontFamily, 12, FontStyle.Regular)
        txtSpoofing.Width = 98
        txtSpoofing.Height = 21


        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (B) [Row 2] Off / On Station Threat
        '--------------------------------------------------------------------

        txtOnStation.Location = New Point(767, 720)  ' On Station relative to artboard
        ' Rows step by 23 from 697, with one 24 step, giving 697, 720, 743, 767, 790, 813, 836,
        ' 859, 882, 905 and 927.
        txtOnStation.Font = New Font(txtOnStation.Font.FontFamily, 12, FontStyle.Regular)
        txtOnStation.Width = 90
        txtOnStation.Height = 21

        txtWfZoneActive.Location = New Point(967, 720)  ' WF Zone Active relative to artboard
        txtWfZoneActive.Font = New Font(txtWfZoneActive.Font.FontFamily, 12, FontStyle.Regular)
        txtWfZoneActive.Width = 90
        txtWfZoneActive.Height = 21

        ' The third-column boxes, 98 wide, all end at 1167+98=1265.
        txtChatterMarkPri.Location = New Point(1167, 720)  ' WF-A Chatter Mark relative to artboard
        txtChatterMarkPri.Font = New Font(txtChatterMarkPri.Font.FontFamily, 12, FontStyle.Regular)
        txtChatterMarkPri.Width = 98
        txtChatterMarkPri.Height = 21
        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (C) [Row 3] Off Target Threat
        '--------------------------------------------------------------------

        txtOffStation.Location = New Point(767, 743)  ' Off Station relative to artboard
        txtOffStation.Font = New Font(txtOffStation.Font.FontFamily, 12, FontStyle.Regular)
        txtOffStation.Width = 90
        txtOffStation.Height = 21

        txtWfZoneCancelled.Location = New Point(967, 743)  ' WF Zone Cancelled relative to artboard
        txtWfZoneCancelled.Font = New Font(txtWfZoneCancelled.Font.FontFamily, 12, FontStyle.Regular)
        txtWfZoneCancelled.Width = 90
        txtWfZoneCancelled.Height = 21

        txtChatterMarkSec.Location = New Point(1167, 743)  ' S WF-A Chatter Mark relative to artboard
        txtChatterMarkSec.Font = New Font(txtChatterMarkSec.Font.FontFamily, 12, FontStyle.Regular)
        txtChatterMarkSec.Width = 98
        txtChatterMarkSec.Height = 21
        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (D) [Row 4] Pushing - Attack Sequence
        '--------------------------------------------------------------------
        ' Update pushing control (positions relative to artboard)
        txtPushing.Location = New Point(767, 767)
        ' The step from 743 to 767 is 24, and later rows keep that extra pixel.
        txtPushing.Font = New Font(txtPushing.Font.FontFamily, 12, FontStyle.Regular)
        txtPushing.Width = 90
        txtPushing.Height = 21

        ' Update att_pri_tgt control (positions relative to artboard)
        txtAttPriTgt.Location = New Point(967, 767)
        txtAttPriTgt.Font = New Font(txtAttPriTgt.Font.FontFamily, 12, FontStyle.Regular)
        txtAttPriTgt.Width = 90
        txtAttPriTgt.Height = 21

        ' Update chatter_mark_ter control (positions relative to artboard)
        txtChatterMarkTer.Location = New Point(1167, 767)
        txtChatterMarkTer.Font = New Font(txtChatterMarkTer.Font.FontFamily, 12, FontStyle.Regular)
        txtChatterMarkTer.Width = 98
        txtChatterMarkTer.Height = 21
        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (E) [Row 5] Attack Request
        '--------------------------------------------------------------------
        ' Update req_rolex control (positions relative to artboard)
        txtReqRolex.Location = New Point(767, 790)
        ' Row 5 of the matrix is 23 pixels below row 4.
        txtReqRolex.Font = New Font(txtReqRolex.Font.FontFamily, 12, FontStyle.Regular)
        txtReqRolex.Width = 90
        txtReqRolex.Height = 21

        ' Update att_sec_tgt control (positions relative to artboard)
        txtAttSecTgt.Location = New Point(967, 790)
        txtAttSecTgt.Font = New Font(txtAttSecTgt.Font.FontFamily, 12, FontStyle.Regular)
        txtAttSecTgt.Width = 90
        txtAttSecTgt.Height = 21

        ' Update chatter_mark_hq control (positions relative to artboard)
        txtChatterMarkHq.Location = New Point(1167, 790)
        txtChatterMarkHq.Font = New Font(txtChatterMarkHq.Font.FontFamily, 12, FontStyle.Regular)
        txtChatterMarkHq.Width = 98
        txtChatterMarkHq.Height = 21


        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (F1) [Row 6] Attack Executed
        '--------------------------------------------------------------------
        ' Update rolex control (positions relative to artboard)
        txtRolex.Location = New Point(767, 813)
        ' Row 6, same three-column x positions and sizes as the rows above.
        txtRolex.Font = New Font(txtRolex.Font.FontFamily, 12, FontStyle.Regular)
        txtRolex.Width = 90
        txtRolex.Height = 21

        ' Update att_succ control (positions relative to artboard)
        txtAttSucc.Location = New Point(967, 813)
        txtAttSucc.Font = New Font(txtAttSucc.Font.FontFamily, 12, FontStyle.Regular)
        txtAttSucc.Width = 90
        txtAttSucc.Height = 21

        ' Update lame_duck control (positions relative to artboard)
        txtLameDuck.Location = New Point(1167, 813)
        txtLameDuck.Font = New Font(txtLameDuck.Font.FontFamily, 12, FontStyle.Regular)
        txtLameDuck.Width = 98
        txtLameDuck.Height = 21

        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (F2) [Row 7] Attack Executed (Not Successful)
        '--------------------------------------------------------------------
        ' Update mission_abort control (positions relative to artboard)
        txtMissionAbort.Location = New Point(767, 836)
        ' Row 7 repeats the 767/967/1167 columns at y=836.
        txtMissionAbort.Font = New Font(txtMissionAbort.Font.FontFamily, 12, FontStyle.Regular)
        txtMissionAbort.Width = 90
        txtMissionAbort.Height = 21

        ' Update att_un_succ control (positions relative to artboard)
        txtAttUnSucc.Location = New Point(967, 836)
        txtAttUnSucc.Font = New Font(txtAttUnSucc.Font.FontFamily, 12, FontStyle.Regular)
        txtAttUnSucc.Width = 90
        txtAttUnSucc.Height = 21

        ' Update wounded_bird control (positions relative to artboard)
        txtWoundedBird.Location = New Point(1167, 836)
        txtWoundedBird.Font = New Font(txtWoundedBird.Font.FontFamily, 12, FontStyle.Regular)
        txtWoundedBird.Width = 98
        txtWoundedBird.Height = 21

        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (G1) [Row 8] Second Thoughts
        '--------------------------------------------------------------------
        ' Update package_abort control (positions relative to artboard)
        txtPackageAbort.Location = New Point(767, 859)
        ' Row 8 at y=859, 23 pixels below row 7.
        txtPackageAbort.Font = New Font(txtPackageAbort.Font.FontFamily, 12, FontStyle.Regular)
        txtPackageAbort.Width = 90
        txtPackageAbort.Height = 21

        ' Update tgt_obs control (positions relative to artboard)
        txtTgtObs.Location = New Point(967, 859)
        txtTgtObs.Font = New Font(txtTgtObs.Font.FontFamily, 12, FontStyle.Regular)
        txtTgtObs.Width = 90
        txtTgtObs.Height = 21

        txtBailout.Location = New Point(1167, 859)
        txtBailout.Font = New Font(txtBailout.Font.FontFamily, 12, FontStyle.Regular)
        txtBailout.Width = 98
        txtBailout.Height = 21

        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (G2) [Row 9] 2nd Thoughts 
        '--------------------------------------------------------------------
        txtMissionSucc.Location = New Point(767, 882)
        ' Row 9 at y=882.
        txtMissionSucc.Font = New Font(txtMissionSucc.Font.FontFamily, 12, FontStyle.Regular)
        txtMissionSucc.Width = 90
        txtMissionSucc.Height = 21

        txtReattack.Location = New Point(967, 882)
        txtReattack.Font = New Font(txtReattack.Font.FontFamily, 12, FontStyle.Regular)
        txtReattack.Width = 90
        txtReattack.Height = 21

        txtEscortRoll.Location = New Point(1167, 882)
        txtEscortRoll.Font = New Font(txtEscortRoll.Font.FontFamily, 12, FontStyle.Regular)
        txtEscortRoll.Width = 98
        txtEscortRoll.Height = 21
        '--------------------------------------------------------------------

        'Elem Cards - Screen event matrix (H1) [Row 10] Succ Complete Tgt
        '--------------------------------------------------------------------
        txtMissionUnSucc.Location = New Point(767, 905)
        ' Row 10 at y=905. From here a fourth box is placed between the second and third columns.
        txtMissionUnSucc.Font = New Font(txtMissionUnSucc.Font.FontFamily, 12, FontStyle.Regular)
        txtMissionUnSucc.Width = 90
        txtMissionUnSucc.Height = 21

        txtLastOfTgt.Location = New Point(967, 905)
        txtLastOfTgt.Font = New Font(txtLastOfTgt.Font.FontFamily, 12, FontStyle.Regular)
        txtLastOfTgt.Width = 90
        txtLastOfTgt.Height = 21

        ' This extra box fills the space between the second and third columns: it starts at 1060,
        ' just after 967+90=1057, and its width of 104 ends it at 1164, three pixels before 1167.
        txtExtra1_1.Location = New Point(1060, 905)
        txtExtra1_1.Font = New Font(txtExtra1_1.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra1_1.Width = 104
        txtExtra1_1.Height = 21

        ' Same position and size as the other third-column boxes, so it ends at 1265 like them.
        txtExtra1_2.Location = New Point(1167, 905)
        txtExtra1_2.Font = New Font(txtExtra1_2.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra1_2.Width = 98
        txtExtra1_2.Height = 21
        '--------------------------------------------------------------------
        'Elem Cards - Screen event matrix (H2) [Row 11] Un-Succ Complete Tgt
        '--------------------------------------------------------------------
        txtBombJett.Location = New Point(767, 927)
        ' The last matrix row sits at y=927, 22 pixels below row 10 rather than 23.
        txtBombJett.Font = New Font(txtBombJett.Font.FontFamily, 12, FontStyle.Regular)
        txtBombJett.Width = 90
        txtBombJett.Height = 21

        txtRtb.Location = New Point(967, 927)
        txtRtb.Font = New Font(txtRtb.Font.FontFamily, 12, FontStyle.Regular)
        txtRtb.Width = 90
        txtRtb.Height = 21

        ' Uses the same 1060 start and 104 width as txtExtra1_1, so the extra boxes line up across
        ' the two rows.
        txtExtra2_1.Location = New Point(1060, 927)
        txtExtra2_1.Font = New Font(txtBombJett.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra2_1.Width = 104
        txtExtra2_1.Height = 21

        txtExtra2_2.Location = New Point(1167, 927)
        txtExtra2_2.Font = New Font(txtBombJett.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra2_2.Width = 98
        txtExtra2_2.Height = 21

        '-------------------------------------------------------
        'Ingress / BullsEye Plan (Backdrop)
        '-------------------------------------------------------

        picIngressPlan.Location = New Point(659, 349)  ' Starting point relative to artboard
        ' The picture runs from x=659 to 659+606=1265, matching the right edge of the third matrix
        ' column and of txtSpoofing.
        picIngressPlan.Width = 606  ' Total width relative to artboard
        ' The ingress picture covers y=349 to 509, below the strike-data grid, whose last row
        ' starts at 303.
        picIngressPlan.Height = 160  ' Total height relative to artboard

        ' The target picture starts 25 pixels below the bottom of the ingress picture (509 to
        ' 534).
        picTargetPlan.Location = New Point(659, 534)  ' Starting point relative to artboard
        picTargetPlan.Width = 606  ' Total width relative to artboard
        ' The target picture ends at 534+160=694, just above the first event-matrix row at
        ' 696/697. Changing this height or top means moving the whole matrix as well.
        picTargetPlan.Height = 160  ' Total height relative to artboard

    End Sub

End Class
