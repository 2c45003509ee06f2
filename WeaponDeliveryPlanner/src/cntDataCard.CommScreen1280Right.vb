' Lays out the right-hand half of the data card by giving each named control a fixed location,
' width, sometimes a height, and a new font, with every coordinate written as a literal pixel
' value. Controls are set in blocks from top to bottom: a five-row COMM table in 6.75 point, then
' the ramrod, bullseye and timing grid, a three-column grid of brevity code boxes, and finally the
' two plan picture boxes. No position is computed from another, so moving one control means
' checking its neighbours' edges by hand. The method reads each control's current font family and
' replaces its font, but it sets no text or data. Because it is Private, only code inside
' cntDataCard can call it.
Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'User interface layout for 1280 pixel wide screen resolution
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub SetCommScreen1280Right()
        'COMM table: radio 1
        lblCommCalls1.Location = New System.Drawing.Point(469, 36)
        ' Rebuilds the font from the label's current family at 6.75 points in Regular style, so
        ' only size and style change and any bold or italic set elsewhere is dropped; every cell
        ' in the COMM table gets this same size and style.
        lblCommCalls1.Font = New System.Drawing.Font(lblCommCalls1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        ' The COMM columns start at x 469, 532, 567, 589, 634, 684 and 733. With width 58 the
        ' callsign cell spans 469 to 527, leaving a 5 pixel gap before the frequency column.
        lblCommCalls1.Width = 58
        ' Height 13 fits one 6.75 point line. Rows sit at y 36, 53, 69, 85 and 101, which is 16 or
        ' 17 apart, so any height above 16 would overlap the next row.
        lblCommCalls1.Height = 13
        ' Frequency starts 5 pixels after the callsign cell's right edge (527) and runs to 564,
        ' three pixels short of the TCN column at 567.
        lblCommFreq1.Location = New System.Drawing.Point(532, 36)
        lblCommFreq1.Font = New System.Drawing.Font(lblCommFreq1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommFreq1.Width = 32
        lblCommFreq1.Height = 13
        lblCommTcn1.Location = New System.Drawing.Point(567, 36)
        lblCommTcn1.Font = New System.Drawing.Font(lblCommTcn1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        ' 567 plus 22 ends at 589, exactly where the transition altitude box begins, so widening
        ' this cell makes it run under that box.
        lblCommTcn1.Width = 22
        lblCommTcn1.Height = 13
        ' The transition altitude box is placed in the same row as the labels but is the one
        ' control in the row with no Height set.
        txtCommTransAlt1.Location = New System.Drawing.Point(589, 36)
        txtCommTransAlt1.Font = New System.Drawing.Font(txtCommTransAlt1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        ' With no Height assigned here the box keeps whatever height it already has. Width 43 ends
        ' it at 632, two pixels before push time at 634.
        txtCommTransAlt1.Width = 43
        lblCommPushTime1.Location = New System.Drawing.Point(634, 36)
        lblCommPushTime1.Font = New System.Drawing.Font(lblCommPushTime1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        ' Push time and push altitude share width 46: 634 to 680 and 684 to 730, leaving a 4 pixel
        ' gap between them.
        lblCommPushTime1.Width = 46
        lblCommPushTime1.Height = 13
        ' Push altitude ends at 730, three pixels before the TOT column at 733.
        lblCommPushAlt1.Location = New System.Drawing.Point(684, 36)
        lblCommPushAlt1.Font = New System.Drawing.Font(lblCommPushAlt1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushAlt1.Width = 46
        lblCommPushAlt1.Height = 13
        lblCommTot1.Location = New System.Drawing.Point(733, 36)
        lblCommTot1.Font = New System.Drawing.Font(lblCommTot1.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        ' TOT ends at 733 plus 44, or 777. That is the right edge of the whole COMM table, well
        ' short of the 898 edge used by the blocks further down.
        lblCommTot1.Width = 44
        lblCommTot1.Height = 13

        'COMM table: radio 2
        lblCommCalls2.Location = New System.Drawing.Point(469, 53)
        ' Row 2 repeats row 1's x positions, widths and font exactly, moved down to y 53. Any
        ' column change therefore has to be made in all five rows.
        lblCommCalls2.Font = New System.Drawing.Font(lblCommCalls2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommCalls2.Width = 58
        lblCommCalls2.Height = 13
        lblCommFreq2.Location = New System.Drawing.Point(532, 53)
        lblCommFreq2.Font = New System.Drawing.Font(lblCommFreq2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommFreq2.Width = 32
        lblCommFreq2.Height = 13
        lblCommTcn2.Location = New System.Drawing.Point(567, 53)
        lblCommTcn2.Font = New System.Drawing.Font(lblCommTcn2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTcn2.Width = 22
        lblCommTcn2.Height = 13
        txtCommTransAlt2.Location = New System.Drawing.Point(589, 53)
        txtCommTransAlt2.Font = New System.Drawing.Font(txtCommTransAlt2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        txtCommTransAlt2.Width = 43
        lblCommPushTime2.Location = New System.Drawing.Point(634, 53)
        lblCommPushTime2.Font = New System.Drawing.Font(lblCommPushTime2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushTime2.Width = 46
        lblCommPushTime2.Height = 13
        lblCommPushAlt2.Location = New System.Drawing.Point(684, 53)
        lblCommPushAlt2.Font = New System.Drawing.Font(lblCommPushAlt2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushAlt2.Width = 46
        lblCommPushAlt2.Height = 13
        lblCommTot2.Location = New System.Drawing.Point(733, 53)
        lblCommTot2.Font = New System.Drawing.Font(lblCommTot2.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTot2.Width = 44
        lblCommTot2.Height = 13

        'COMM table: radio 3
        lblCommCalls3.Location = New System.Drawing.Point(469, 69)
        ' Row 3 sits at y 69, 16 below row 2; from here on the rows step 16 pixels, against 17
        ' between rows 1 and 2.
        lblCommCalls3.Font = New System.Drawing.Font(lblCommCalls3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommCalls3.Width = 58
        lblCommCalls3.Height = 13
        lblCommFreq3.Location = New System.Drawing.Point(532, 69)
        lblCommFreq3.Font = New System.Drawing.Font(lblCommFreq3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommFreq3.Width = 32
        lblCommFreq3.Height = 13
        lblCommTcn3.Location = New System.Drawing.Point(567, 69)
        lblCommTcn3.Font = New System.Drawing.Font(lblCommTcn3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTcn3.Width = 22
        lblCommTcn3.Height = 13
        txtCommTransAlt3.Location = New System.Drawing.Point(589, 69)
        txtCommTransAlt3.Font = New System.Drawing.Font(txtCommTransAlt3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        txtCommTransAlt3.Width = 43
        lblCommPushTime3.Location = New System.Drawing.Point(634, 69)
        lblCommPushTime3.Font = New System.Drawing.Font(lblCommPushTime3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushTime3.Width = 46
        lblCommPushTime3.Height = 13
        lblCommPushAlt3.Location = New System.Drawing.Point(684, 69)
        lblCommPushAlt3.Font = New System.Drawing.Font(lblCommPushAlt3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushAlt3.Width = 46
        lblCommPushAlt3.Height = 13
        lblCommTot3.Location = New System.Drawing.Point(733, 69)
        lblCommTot3.Font = New System.Drawing.Font(lblCommTot3.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTot3.Width = 44
        lblCommTot3.Height = 13

        'COMM table: radio 4
        lblCommCalls4.Location = New System.Drawing.Point(469, 85)
        ' Row 4 sits at y 85, keeping the 16 pixel step.
        lblCommCalls4.Font = New System.Drawing.Font(lblCommCalls4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommCalls4.Width = 58
        lblCommCalls4.Height = 13
        lblCommFreq4.Location = New System.Drawing.Point(532, 85)
        lblCommFreq4.Font = New System.Drawing.Font(lblCommFreq4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommFreq4.Width = 32
        lblCommFreq4.Height = 13
        lblCommTcn4.Location = New System.Drawing.Point(567, 85)
        lblCommTcn4.Font = New System.Drawing.Font(lblCommTcn4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTcn4.Width = 22
        lblCommTcn4.Height = 13
        ' This text box is placed at y 86, one pixel lower than the rest of row 4 at 85. Row 5's
        ' text box has the same one-pixel offset (102 against 101).
        txtCommTransAlt4.Location = New System.Drawing.Point(589, 86)
        txtCommTransAlt4.Font = New System.Drawing.Font(txtCommTransAlt4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        txtCommTransAlt4.Width = 43
        lblCommPushTime4.Location = New System.Drawing.Point(634, 85)
        lblCommPushTime4.Font = New System.Drawing.Font(lblCommPushTime4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushTime4.Width = 46
        lblCommPushTime4.Height = 13
        lblCommPushAlt4.Location = New System.Drawing.Point(684, 85)
        lblCommPushAlt4.Font = New System.Drawing.Font(lblCommPushAlt4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushAlt4.Width = 46
        lblCommPushAlt4.Height = 13
        lblCommTot4.Location = New System.Drawing.Point(733, 85)
        lblCommTot4.Font = New System.Drawing.Font(lblCommTot4.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTot4.Width = 44
        lblCommTot4.Height = 13

        'COMM table: radio 5
        lblCommCalls5.Location = New System.Drawing.Point(469, 101)
        ' This is the last COMM row. Its labels end at 101 plus 13, or y 114, which leaves a gap
        ' before the ramrod line that starts at y 133.
        lblCommCalls5.Font = New System.Drawing.Font(lblCommCalls5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommCalls5.Width = 58
        lblCommCalls5.Height = 13
        lblCommFreq5.Location = New System.Drawing.Point(532, 101)
        lblCommFreq5.Font = New System.Drawing.Font(lblCommFreq5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommFreq5.Width = 32
        lblCommFreq5.Height = 13
        lblCommTcn5.Location = New System.Drawing.Point(567, 101)
        lblCommTcn5.Font = New System.Drawing.Font(lblCommTcn5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTcn5.Width = 22
        lblCommTcn5.Height = 13
        txtCommTransAlt5.Location = New System.Drawing.Point(589, 102)
        txtCommTransAlt5.Font = New System.Drawing.Font(txtCommTransAlt5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        txtCommTransAlt5.Width = 43
        lblCommPushTime5.Location = New System.Drawing.Point(634, 101)
        lblCommPushTime5.Font = New System.Drawing.Font(lblCommPushTime5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushTime5.Width = 46
        lblCommPushTime5.Height = 13
        lblCommPushAlt5.Location = New System.Drawing.Point(684, 101)
        lblCommPushAlt5.Font = New System.Drawing.Font(lblCommPushAlt5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommPushAlt5.Width = 46
        lblCommPushAlt5.Height = 13
        lblCommTot5.Location = New System.Drawing.Point(733, 101)
        lblCommTot5.Font = New System.Drawing.Font(lblCommTot5.Font.FontFamily, 6.75!, System.Drawing.FontStyle.Regular)
        lblCommTot5.Width = 44
        lblCommTot5.Height = 13

        'Ramrod, timing and callsign data
        txtRamrod_0.Location = New System.Drawing.Point(581, 134)
        ' Each font assignment from here to the end of the method uses 8 points, larger than the
        ' COMM table's 6.75, and still Regular style.
        txtRamrod_0.Font = New System.Drawing.Font(txtRamrod_0.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        ' The ten ramrod boxes, indexed 0 to 9, are each 15 wide. They step 17 or 18 pixels apart
        ' (581, 599, 617, 635, 652, ...), which leaves 2 or 3 pixels between boxes.
        txtRamrod_0.Width = 15
        txtRamrod_1.Location = New System.Drawing.Point(599, 134)
        txtRamrod_1.Font = New System.Drawing.Font(txtRamrod_1.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_1.Width = 15
        txtRamrod_2.Location = New System.Drawing.Point(617, 134)
        txtRamrod_2.Font = New System.Drawing.Font(txtRamrod_2.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_2.Width = 15
        txtRamrod_3.Location = New System.Drawing.Point(635, 134)
        txtRamrod_3.Font = New System.Drawing.Font(txtRamrod_3.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_3.Width = 15
        ' The stride drops from 18 to 17 here (635 to 652) and changes again later, so a box's x
        ' cannot be derived from its index with one fixed step.
        txtRamrod_4.Location = New System.Drawing.Point(652, 134)
        txtRamrod_4.Font = New System.Drawing.Font(txtRamrod_4.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_4.Width = 15
        txtRamrod_5.Location = New System.Drawing.Point(670, 134)
        txtRamrod_5.Font = New System.Drawing.Font(txtRamrod_5.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_5.Width = 15
        txtRamrod_6.Location = New System.Drawing.Point(687, 134)
        txtRamrod_6.Font = New System.Drawing.Font(txtRamrod_6.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_6.Width = 15
        txtRamrod_7.Location = New System.Drawing.Point(705, 134)
        txtRamrod_7.Font = New System.Drawing.Font(txtRamrod_7.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_7.Width = 15
        txtRamrod_8.Location = New System.Drawing.Point(723, 134)
        txtRamrod_8.Font = New System.Drawing.Font(txtRamrod_8.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_8.Width = 15
        ' The last ramrod box spans 741 to 756, and txtBalt starts 3 pixels later at 759.
        txtRamrod_9.Location = New System.Drawing.Point(741, 134)
        txtRamrod_9.Font = New System.Drawing.Font(txtRamrod_9.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRamrod_9.Width = 15
        ' txtBalt and the three boxes after it sit at y 133, one pixel above the ramrod boxes at
        ' 134.
        txtBalt.Location = New System.Drawing.Point(759, 133)
        txtBalt.Font = New System.Drawing.Font(txtBalt.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        ' Balt, Bhead, Bnum and Bfuel are each 32 wide at x 759, 795, 830 and 866. The last ends
        ' at 898, the same right edge as the brevity grid and the picture boxes.
        txtBalt.Width = 32
        txtBhead.Location = New System.Drawing.Point(795, 133)
        txtBhead.Font = New System.Drawing.Font(txtBhead.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtBhead.Width = 32
        ' Bnum starts 3 pixels after Bhead's right edge (795 plus 32 is 827), while Bfuel starts 4
        ' pixels after Bnum's (862).
        txtBnum.Location = New System.Drawing.Point(830, 133)
        txtBnum.Font = New System.Drawing.Font(txtBnum.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtBnum.Width = 32
        txtBfuel.Location = New System.Drawing.Point(866, 133)
        txtBfuel.Font = New System.Drawing.Font(txtBfuel.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtBfuel.Width = 32
        ' Roll call sits left of the ramrod boxes at x 545 and spans to 577, four pixels before
        ' the first ramrod box at 581.
        txtRollCall.Location = New System.Drawing.Point(545, 134)
        txtRollCall.Font = New System.Drawing.Font(txtRollCall.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRollCall.Width = 32
        ' x 545 is the left column shared by the timing rows and by the brevity grid. Timing rows
        ' go down at y 151, 167, 184, 200 and 216, 16 or 17 apart.
        txtEobUpdate.Location = New System.Drawing.Point(545, 151)
        txtEobUpdate.Font = New System.Drawing.Font(txtEobUpdate.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtEobUpdate.Width = 32
        ' Take-off-to-push is the first of four timing rows that also carry a callsign box and
        ' Pri, Sec, Ter and Hq boxes at the same y.
        txtTakeOffToPush.Location = New System.Drawing.Point(545, 167)
        txtTakeOffToPush.Font = New System.Drawing.Font(txtTakeOffToPush.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTakeOffToPush.Width = 32
        txtTotWindow.Location = New System.Drawing.Point(545, 184)
        txtTotWindow.Font = New System.Drawing.Font(txtTotWindow.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTotWindow.Width = 32
        txtReAttackWindow.Location = New System.Drawing.Point(545, 200)
        txtReAttackWindow.Font = New System.Drawing.Font(txtReAttackWindow.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReAttackWindow.Width = 32
        txtLastOut.Location = New System.Drawing.Point(545, 216)
        txtLastOut.Font = New System.Drawing.Font(txtLastOut.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOut.Width = 32
        ' The four timing rows are set column by column: all callsign boxes, then all Pri, Sec,
        ' Ter and Hq boxes. Each box's y must match its row's time box in the 545 column.
        txtTakeOffToPushCallsign.Location = New System.Drawing.Point(581, 167)
        txtTakeOffToPushCallsign.Font = New System.Drawing.Font(txtTakeOffToPushCallsign.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        ' Width 126 runs from 581 to 707, three pixels before the Pri column at 710.
        txtTakeOffToPushCallsign.Width = 126
        txtTotWindowCallsign.Location = New System.Drawing.Point(581, 184)
        txtTotWindowCallsign.Font = New System.Drawing.Font(txtTotWindowCallsign.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTotWindowCallsign.Width = 126
        txtReAttackWindowCallsign.Location = New System.Drawing.Point(581, 200)
        txtReAttackWindowCallsign.Font = New System.Drawing.Font(txtReAttackWindowCallsign.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReAttackWindowCallsign.Width = 126
        txtLastOutCallsign.Location = New System.Drawing.Point(581, 216)
        txtLastOutCallsign.Font = New System.Drawing.Font(txtLastOutCallsign.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOutCallsign.Width = 126
        ' The Pri, Sec and Ter columns are each 46 wide and step 49 apart: 710, 759 and 808, so
        ' each ends 3 pixels before the next starts.
        txtTakeOffToPushPri.Location = New System.Drawing.Point(710, 167)
        txtTakeOffToPushPri.Font = New System.Drawing.Font(txtTakeOffToPushPri.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTakeOffToPushPri.Width = 46
        txtTotWindowPri.Location = New System.Drawing.Point(710, 184)
        txtTotWindowPri.Font = New System.Drawing.Font(txtTotWindowPri.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTotWindowPri.Width = 46
        txtReAttackWindowPri.Location = New System.Drawing.Point(710, 200)
        txtReAttackWindowPri.Font = New System.Drawing.Font(txtReAttackWindowPri.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReAttackWindowPri.Width = 46
        txtLastOutPri.Location = New System.Drawing.Point(710, 216)
        txtLastOutPri.Font = New System.Drawing.Font(txtLastOutPri.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOutPri.Width = 46
        ' The Sec column shares x 759 with txtBalt on the ramrod line above, so the two stay
        ' vertically aligned.
        txtTakeOffToPushSec.Location = New System.Drawing.Point(759, 167)
        txtTakeOffToPushSec.Font = New System.Drawing.Font(txtTakeOffToPushSec.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTakeOffToPushSec.Width = 46
        txtTotWindowSec.Location = New System.Drawing.Point(759, 184)
        txtTotWindowSec.Font = New System.Drawing.Font(txtTotWindowSec.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTotWindowSec.Width = 46
        txtReAttackWindowSec.Location = New System.Drawing.Point(759, 200)
        txtReAttackWindowSec.Font = New System.Drawing.Font(txtReAttackWindowSec.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReAttackWindowSec.Width = 46
        txtLastOutSec.Location = New System.Drawing.Point(759, 216)
        txtLastOutSec.Font = New System.Drawing.Font(txtLastOutSec.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOutSec.Width = 46
        ' The Ter column at 808 ends at 854, three pixels before the Hq column.
        txtTakeOffToPushTer.Location = New System.Drawing.Point(808, 167)
        txtTakeOffToPushTer.Font = New System.Drawing.Font(txtTakeOffToPushTer.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTakeOffToPushTer.Width = 46
        txtTotWindowTer.Location = New System.Drawing.Point(808, 184)
        txtTotWindowTer.Font = New System.Drawing.Font(txtTotWindowTer.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTotWindowTer.Width = 46
        txtReAttackWindowTer.Location = New System.Drawing.Point(808, 200)
        txtReAttackWindowTer.Font = New System.Drawing.Font(txtReAttackWindowTer.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReAttackWindowTer.Width = 46
        txtLastOutTer.Location = New System.Drawing.Point(808, 216)
        txtLastOutTer.Font = New System.Drawing.Font(txtLastOutTer.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOutTer.Width = 46
        ' Hq boxes are 40 wide rather than 46, so 857 plus 40 ends at 897, one pixel inside the
        ' 898 edge reached by txtBfuel above.
        txtTakeOffToPushHq.Location = New System.Drawing.Point(857, 167)
        txtTakeOffToPushHq.Font = New System.Drawing.Font(txtTakeOffToPushHq.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTakeOffToPushHq.Width = 40
        txtTotWindowHq.Location = New System.Drawing.Point(857, 184)
        txtTotWindowHq.Font = New System.Drawing.Font(txtTotWindowHq.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTotWindowHq.Width = 40
        txtReAttackWindowHq.Location = New System.Drawing.Point(857, 200)
        txtReAttackWindowHq.Font = New System.Drawing.Font(txtReAttackWindowHq.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReAttackWindowHq.Width = 40
        txtLastOutHq.Location = New System.Drawing.Point(857, 216)
        txtLastOutHq.Font = New System.Drawing.Font(txtLastOutHq.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOutHq.Width = 40

        'brevity code fields
        txtAsFragged.Location = New System.Drawing.Point(545, 495)
        ' The brevity grid has three columns at x 545, 687 and 830. The first two are 63 wide,
        ' ending at 608 and 750, and the third is 68 wide, ending at 898.
        txtAsFragged.Font = New System.Drawing.Font(txtAsFragged.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtAsFragged.Width = 63
        ' Height 13, with rows 16 or 17 apart (495, 512, 528, 545, ...), leaves 3 or 4 pixels
        ' between rows.
        txtAsFragged.Height = 13
        txtAMR.Location = New System.Drawing.Point(687, 495)
        txtAMR.Font = New System.Drawing.Font(txtAMR.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtAMR.Width = 63
        txtAMR.Height = 13
        txtSpoofing.Location = New System.Drawing.Point(830, 495)
        txtSpoofing.Font = New System.Drawing.Font(txtSpoofing.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtSpoofing.Width = 68
        txtSpoofing.Height = 13

        'a bunch more txt fields
        txtOnStation.Location = New System.Drawing.Point(545, 512)
        ' The rows continue the same three-column pattern down to y 659. Entries are listed row by
        ' row, from left column to middle to right.
        txtOnStation.Font = New System.Drawing.Font(txtOnStation.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtOnStation.Width = 63
        txtOnStation.Height = 13
        txtWfZoneActive.Location = New System.Drawing.Point(687, 512)
        txtWfZoneActive.Font = New System.Drawing.Font(txtWfZoneActive.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtWfZoneActive.Width = 63
        txtWfZoneActive.Height = 13
        ' ChatterMark Pri, Sec, Ter and Hq fill the right column on four consecutive rows at y
        ' 512, 528, 545 and 561.
        txtChatterMarkPri.Location = New System.Drawing.Point(830, 512)
        txtChatterMarkPri.Font = New System.Drawing.Font(txtChatterMarkPri.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtChatterMarkPri.Width = 68
        txtChatterMarkPri.Height = 13
        txtOffStation.Location = New System.Drawing.Point(545, 528)
        txtOffStation.Font = New System.Drawing.Font(txtOffStation.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtOffStation.Width = 63
        txtOffStation.Height = 13
        txtWfZoneCancelled.Location = New System.Drawing.Point(687, 528)
        txtWfZoneCancelled.Font = New System.Drawing.Font(txtWfZoneCancelled.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtWfZoneCancelled.Width = 63
        txtWfZoneCancelled.Height = 13
        txtChatterMarkSec.Location = New System.Drawing.Point(830, 528)
        txtChatterMarkSec.Font = New System.Drawing.Font(txtChatterMarkSec.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtChatterMarkSec.Width = 68
        txtChatterMarkSec.Height = 13
        txtPushing.Location = New System.Drawing.Point(545, 545)
        txtPushing.Font = New System.Drawing.Font(txtPushing.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtPushing.Width = 63
        txtPushing.Height = 13
        txtAttPriTgt.Location = New System.Drawing.Point(687, 545)
        txtAttPriTgt.Font = New System.Drawing.Font(txtAttPriTgt.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtAttPriTgt.Width = 63
        txtAttPriTgt.Height = 13
        txtChatterMarkTer.Location = New System.Drawing.Point(830, 545)
        txtChatterMarkTer.Font = New System.Drawing.Font(txtChatterMarkTer.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtChatterMarkTer.Width = 68
        txtChatterMarkTer.Height = 13
        txtReqRolex.Location = New System.Drawing.Point(545, 561)
        txtReqRolex.Font = New System.Drawing.Font(txtReqRolex.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReqRolex.Width = 63
        txtReqRolex.Height = 13
        txtAttSecTgt.Location = New System.Drawing.Point(687, 561)
        txtAttSecTgt.Font = New System.Drawing.Font(txtAttSecTgt.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtAttSecTgt.Width = 63
        txtAttSecTgt.Height = 13
        txtChatterMarkHq.Location = New System.Drawing.Point(830, 561)
        txtChatterMarkHq.Font = New System.Drawing.Font(txtChatterMarkHq.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtChatterMarkHq.Width = 68
        txtChatterMarkHq.Height = 13
        txtRolex.Location = New System.Drawing.Point(545, 577)
        txtRolex.Font = New System.Drawing.Font(txtRolex.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRolex.Width = 63
        txtRolex.Height = 13
        ' The middle column keeps x 687 and width 63 on every row, from txtAMR at the top down to
        ' txtRtb at the bottom.
        txtAttSucc.Location = New System.Drawing.Point(687, 577)
        txtAttSucc.Font = New System.Drawing.Font(txtAttSucc.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtAttSucc.Width = 63
        txtAttSucc.Height = 13
        txtLameDuck.Location = New System.Drawing.Point(830, 577)
        txtLameDuck.Font = New System.Drawing.Font(txtLameDuck.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLameDuck.Width = 68
        txtLameDuck.Height = 13
        txtMissionAbort.Location = New System.Drawing.Point(545, 594)
        txtMissionAbort.Font = New System.Drawing.Font(txtMissionAbort.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtMissionAbort.Width = 63
        txtMissionAbort.Height = 13
        txtAttUnSucc.Location = New System.Drawing.Point(687, 594)
        txtAttUnSucc.Font = New System.Drawing.Font(txtAttUnSucc.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtAttUnSucc.Width = 63
        txtAttUnSucc.Height = 13
        txtWoundedBird.Location = New System.Drawing.Point(830, 594)
        txtWoundedBird.Font = New System.Drawing.Font(txtWoundedBird.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtWoundedBird.Width = 68
        txtWoundedBird.Height = 13
        txtPackageAbort.Location = New System.Drawing.Point(545, 610)
        txtPackageAbort.Font = New System.Drawing.Font(txtPackageAbort.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtPackageAbort.Width = 63
        txtPackageAbort.Height = 13
        txtTgtObs.Location = New System.Drawing.Point(687, 610)
        txtTgtObs.Font = New System.Drawing.Font(txtTgtObs.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtTgtObs.Width = 63
        txtTgtObs.Height = 13
        txtBailout.Location = New System.Drawing.Point(830, 610)
        txtBailout.Font = New System.Drawing.Font(txtBailout.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtBailout.Width = 68
        txtBailout.Height = 13
        ' Rows continue at 627, 643 and 659, back to a 16 pixel step after the 17 pixel step
        ' above.
        txtMissionSucc.Location = New System.Drawing.Point(545, 627)
        txtMissionSucc.Font = New System.Drawing.Font(txtMissionSucc.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtMissionSucc.Width = 63
        txtMissionSucc.Height = 13
        txtReattack.Location = New System.Drawing.Point(687, 627)
        txtReattack.Font = New System.Drawing.Font(txtReattack.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtReattack.Width = 63
        txtReattack.Height = 13
        txtEscortRoll.Location = New System.Drawing.Point(830, 627)
        txtEscortRoll.Font = New System.Drawing.Font(txtEscortRoll.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtEscortRoll.Width = 68
        txtEscortRoll.Height = 13
        ' On this row and the next, the grid holds four boxes instead of three, because extra
        ' boxes are added between the middle and right columns.
        txtMissionUnSucc.Location = New System.Drawing.Point(545, 643)
        txtMissionUnSucc.Font = New System.Drawing.Font(txtMissionUnSucc.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtMissionUnSucc.Width = 63
        txtMissionUnSucc.Height = 13
        txtLastOfTgt.Location = New System.Drawing.Point(687, 643)
        txtLastOfTgt.Font = New System.Drawing.Font(txtLastOfTgt.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtLastOfTgt.Width = 63
        txtLastOfTgt.Height = 13
        ' txtExtra1_1 spans 755 to 827, filling the gap between the middle column's 750 edge and
        ' the right column at 830.
        txtExtra1_1.Location = New System.Drawing.Point(755, 643)
        txtExtra1_1.Font = New System.Drawing.Font(txtExtra1_1.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtExtra1_1.Width = 72
        txtExtra1_1.Height = 13
        ' txtExtra1_2 takes the right column's x 830 and width 68, so it lines up with the
        ' ChatterMark and other right-column boxes above.
        txtExtra1_2.Location = New System.Drawing.Point(830, 643)
        txtExtra1_2.Font = New System.Drawing.Font(txtExtra1_2.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtExtra1_2.Width = 68
        txtExtra1_2.Height = 13
        ' This is the bottom row at y 659. Its boxes end at 672, the lowest edge laid out in this
        ' method.
        txtBombJett.Location = New System.Drawing.Point(545, 659)
        txtBombJett.Font = New System.Drawing.Font(txtBombJett.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtBombJett.Width = 63
        txtBombJett.Height = 13
        txtRtb.Location = New System.Drawing.Point(687, 659)
        txtRtb.Font = New System.Drawing.Font(txtRtb.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtRtb.Width = 63
        txtRtb.Height = 13
        txtExtra2_1.Location = New System.Drawing.Point(755, 659)
        ' Builds the font from txtBombJett's family rather than txtExtra2_1's own, so this box
        ' follows whatever family txtBombJett has. txtExtra2_2 does the same.
        txtExtra2_1.Font = New System.Drawing.Font(txtBombJett.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtExtra2_1.Width = 72
        txtExtra2_1.Height = 13
        ' txtExtra2_2 mirrors txtExtra1_2 one row lower, at x 830 with width 68.
        txtExtra2_2.Location = New System.Drawing.Point(830, 659)
        txtExtra2_2.Font = New System.Drawing.Font(txtBombJett.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        txtExtra2_2.Width = 68
        txtExtra2_2.Height = 13

        'picture boxes holding ingress and target plans
        picIngressPlan.Location = New System.Drawing.Point(468, 248)
        ' Both picture boxes start at x 468, one pixel left of the COMM table's 469 column. At 430
        ' wide their right edge falls at 898, lining up with the brevity grid and txtBfuel.
        picIngressPlan.Width = 430
        ' The ingress plan spans y 248 to 362 and starts below the timing rows, whose last top
        ' edge is at 216. No font is set, since these are picture boxes.
        picIngressPlan.Height = 114
        ' The target plan starts at y 380, 18 pixels below the ingress plan's bottom edge of 362.
        picTargetPlan.Location = New System.Drawing.Point(468, 380)
        picTargetPlan.Width = 430
        ' Height 96 ends the target plan at 476, leaving 19 pixels before the brevity grid's first
        ' row at 495.
        picTargetPlan.Height = 96

    End Sub
End Class
