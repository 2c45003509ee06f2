Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "1920 screen layout"

    ''' <summary>
    ''' Places, sizes and sets the font of every field on the card for a 1920-pixel-wide screen.
    ''' Every value is an absolute pixel figure, and none depends on the control's current size or
    ''' on an earlier call, so calling this twice gives the same layout. Text, visibility and data
    ''' are never changed here, only geometry and fonts. Each font keeps its control's current
    ''' family and gets a new size and style, so the family itself has to be set elsewhere.
    ''' </summary>
    Private Sub SetScreen1920Left()
        ' The ATIS line runs from 83 to 83 + 540 = 623. 623 is the right edge shared by the last
        ' column of the airfield, member and route rows, for example 563 + 60 and 562 + 61. If you
        ' widen the card, keep these edges together.
        lblAtis1.Location = New System.Drawing.Point(83, 22)
        ' 12.0! is a Single literal, which is what the Font constructor takes as its em size, and
        ' the default unit for that constructor is points. At 96 DPI, 12 points is 16 pixels,
        ' which is why the labels here are 18 or 19 pixels high. FontStyle.Regular is passed every
        ' time, so any bold, italic or underline set earlier is dropped.
        lblAtis1.Font = New System.Drawing.Font(lblAtis1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The line is 18 high for 12-point text, which is about 16 pixels at 96 DPI. That leaves
        ' about 2 pixels of slack. At a higher DPI the same 12 points take more pixels, while this
        ' height stays fixed.
        lblAtis1.Width = 540
        lblAtis1.Height = 18

        ' The second ATIS line sits 23 pixels below the first (22 to 45). The first line ends at
        ' 22 + 18 = 40, which leaves 5 pixels between the two lines.
        lblAtis2.Location = New System.Drawing.Point(83, 45)
        ' Each font here is built from the control's own current family, so that family carries
        ' through this call unchanged. If the family has no Regular style, the Font constructor
        ' throws ArgumentException, and the method stops with only the controls above this line
        ' laid out.
        lblAtis2.Font = New System.Drawing.Font(lblAtis2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAtis2.Width = 540
        lblAtis2.Height = 18

        ' lblAtisType shares row 45 with lblAtis2 and ends at 14 + 60 = 74, which leaves 9 pixels
        ' before the ATIS text starts at 83.
        lblAtisType.Location = New System.Drawing.Point(14, 45)
        ' Throughout the method the font is set before Width and Height. Any resize a control
        ' makes when its font changes therefore happens first, and the explicit size set just
        ' after it is what remains.
        lblAtisType.Font = New System.Drawing.Font(lblAtisType.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAtisType.Width = 60
        lblAtisType.Height = 18

        ' The departure, arrival and alternate rows are 22 pixels apart (88, 110, 132). Their
        ' columns start at 82, 251, 313, 376, 438, 500 and 563. The member rows and the route rows
        ' use these same starting points.
        lblDepName.Location = New System.Drawing.Point(82, 88)
        lblDepName.Font = New System.Drawing.Font(lblDepName.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The name column runs from 82 to 82 + 166 = 248, which leaves a 3-pixel gap before the
        ' next column at 251.
        lblDepName.Width = 166
        ' The name labels are 19 high, one more than most fields, and so are the runway labels. On
        ' row 88 this label ends at 107, 3 pixels above the arrival row at 110.
        lblDepName.Height = 19

        ' The columns step by about 62 pixels with widths of 59 to 61, which leaves a 2- or
        ' 3-pixel gap, for example 251 + 60 = 311 before 313. A column moved here needs the same
        ' move in every other block that uses this grid.
        lblDepTCN.Location = New System.Drawing.Point(251, 88)
        lblDepTCN.Font = New System.Drawing.Font(lblDepTCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The TCN column runs from 251 to 311. Across this row the gaps between neighbouring
        ' fields are 3, 2, 3, 3, 3 and 4 pixels, from the name column through to ILS.
        lblDepTCN.Width = 60
        lblDepTCN.Height = 18

        ' The UHF column runs from 313 to 373, and VHF starts at 376, 3 pixels later. The same x
        ' positions serve the member, package and route blocks, although each block puts a
        ' different kind of field in them.
        lblDEP_UHF.Location = New System.Drawing.Point(313, 88)
        lblDEP_UHF.Font = New System.Drawing.Font(lblDEP_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDEP_UHF.Width = 60
        lblDEP_UHF.Height = 18

        lblDEP_VHF.Location = New System.Drawing.Point(376, 88)
        lblDEP_VHF.Font = New System.Drawing.Font(lblDEP_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' From VHF onward the width drops to 59, while the start points keep stepping by about 62.
        ' So 376 + 59 = 435 leaves 3 pixels before the elevation column at 438.
        lblDEP_VHF.Width = 59
        lblDEP_VHF.Height = 18

        lblDepElv.Location = New System.Drawing.Point(438, 88)
        lblDepElv.Font = New System.Drawing.Font(lblDepElv.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' Elevation runs from 438 to 497, which leaves 3 pixels before the runway column at 500.
        lblDepElv.Width = 59
        lblDepElv.Height = 18

        lblDepRWY.Location = New System.Drawing.Point(500, 88)
        ' The font family comes from lblDepElv, not from lblDepRWY. lblDepElv's font is replaced
        ' just above, so this line must stay after it. Changing lblDepElv's family also changes
        ' this label's family.
        lblDepRWY.Font = New System.Drawing.Font(lblDepElv.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The runway label is 59 wide and ends at 559. The combo in the same cell is 60 wide and
        ' ends at 560. Which of the two shows on top depends on z-order and visibility, and
        ' neither is set here.
        lblDepRWY.Width = 59
        lblDepRWY.Height = 19

        ' The runway combo shares column x 500 with lblDepRWY, so the two overlap in the same
        ' cell. Each combo sits a few pixels above its label row: 83 against 88 here, 105 against
        ' 110 for arrival, and 128 against 132 for alternate. If you move a row, move its combo by
        ' the same amount.
        cboDepRWY.Location = New System.Drawing.Point(500, 83)
        cboDepRWY.Font = New System.Drawing.Font(cboDepRWY.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' At 60 wide the combo ends at 560, which leaves 3 pixels before the ILS column at 563.
        cboDepRWY.Width = 60
        ' Unless the combo's DropDownStyle is Simple, a Windows Forms ComboBox takes its closed
        ' height from its font and does not keep this 48. Under the Simple style the box would run
        ' from 83 to 131, across the arrival row at 110.
        cboDepRWY.Height = 48

        ' ILS is the last airfield column and closes the shared right edge: 563 + 60 = 623. A
        ' wider ILS column moves the edge that the member, package and route rows line up with.
        lblDepILS.Location = New System.Drawing.Point(563, 88)
        lblDepILS.Font = New System.Drawing.Font(lblDepILS.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDepILS.Width = 60
        lblDepILS.Height = 18

        ' The arrival row is 22 below departure (88 to 110). Every field in this block repeats the
        ' departure x and width, so moving a column means changing all three airfield rows by the
        ' same amount.
        lblArrName.Location = New System.Drawing.Point(82, 110)
        lblArrName.Font = New System.Drawing.Font(lblArrName.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblArrName.Width = 166
        ' At 19 high the arrival name ends at 129, 3 pixels above the alternate row at 132. The
        ' same 3-pixel margin holds between the departure and arrival rows.
        lblArrName.Height = 19

        lblArrTCN.Location = New System.Drawing.Point(251, 110)
        lblArrTCN.Font = New System.Drawing.Font(lblArrTCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The arrival TCN label covers 251 to 311, the same span as the departure TCN label, so
        ' the columns line up vertically.
        lblArrTCN.Width = 60
        lblArrTCN.Height = 18

        lblARR_UHF.Location = New System.Drawing.Point(313, 110)
        lblARR_UHF.Font = New System.Drawing.Font(lblARR_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblARR_UHF.Width = 60
        lblARR_UHF.Height = 18

        lblARR_VHF.Location = New System.Drawing.Point(376, 110)
        lblARR_VHF.Font = New System.Drawing.Font(lblARR_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblARR_VHF.Width = 59
        lblARR_VHF.Height = 18

        lblArrElv.Location = New System.Drawing.Point(438, 110)
        lblArrElv.Font = New System.Drawing.Font(lblArrElv.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblArrElv.Width = 59
        lblArrElv.Height = 18

        lblArrRWY.Location = New System.Drawing.Point(500, 110)
        ' The family is read from lblArrElv, which is set just above. Keep this line after that
        ' one, and note that a change to lblArrElv's family carries over to this label.
        lblArrRWY.Font = New System.Drawing.Font(lblArrElv.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblArrRWY.Width = 59
        lblArrRWY.Height = 19

        ' The arrival combo shares the 500 column with lblArrRWY and sits 5 pixels above row 110.
        ' It moves with that row.
        cboArrRWY.Location = New System.Drawing.Point(500, 105)
        cboArrRWY.Font = New System.Drawing.Font(cboArrRWY.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        cboArrRWY.Width = 60
        ' As with the departure combo, 48 only holds if the style lets the height be set.
        ' Otherwise the 12-point font decides the height.
        cboArrRWY.Height = 48

        lblArrILS.Location = New System.Drawing.Point(563, 110)
        lblArrILS.Font = New System.Drawing.Font(lblArrILS.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblArrILS.Width = 60
        ' The arrival ILS label ends at 623, in line with the departure ILS above it.
        lblArrILS.Height = 18

        ' The alternate row is 22 below arrival (110 to 132). Its name label is 19 high and ends
        ' at 151, which leaves 23 pixels before the flight panel at 174.
        lblAltnName.Location = New System.Drawing.Point(82, 132)
        lblAltnName.Font = New System.Drawing.Font(lblAltnName.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAltnName.Width = 166
        lblAltnName.Height = 19

        lblAltnTCN.Location = New System.Drawing.Point(251, 132)
        lblAltnTCN.Font = New System.Drawing.Font(lblAltnTCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAltnTCN.Width = 60
        lblAltnTCN.Height = 18

        lblALTN_UHF.Location = New System.Drawing.Point(313, 132)
        lblALTN_UHF.Font = New System.Drawing.Font(lblALTN_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblALTN_UHF.Width = 60
        lblALTN_UHF.Height = 18

        lblALTN_VHF.Location = New System.Drawing.Point(376, 132)
        lblALTN_VHF.Font = New System.Drawing.Font(lblALTN_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblALTN_VHF.Width = 59
        lblALTN_VHF.Height = 18

        lblAltnElv.Location = New System.Drawing.Point(438, 132)
        lblAltnElv.Font = New System.Drawing.Font(lblAltnElv.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAltnElv.Width = 59
        lblAltnElv.Height = 18

        lblAltnRWY.Location = New System.Drawing.Point(500, 132)
        ' The family is read from lblAltnElv, which is set just above. Keep the order, and note
        ' that lblAltnElv's family decides this label's family too.
        lblAltnRWY.Font = New System.Drawing.Font(lblAltnElv.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAltnRWY.Width = 59
        lblAltnRWY.Height = 19

        ' The alternate combo shares the 500 column with lblAltnRWY and sits at 128 for row 132.
        ' It moves with that row.
        cboAltnRWY.Location = New System.Drawing.Point(500, 128)
        cboAltnRWY.Font = New System.Drawing.Font(cboAltnRWY.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        cboAltnRWY.Width = 60
        ' If this 48 were applied, the combo would run from 128 to 176 and touch the first member
        ' row at 176. With a height taken from the font, it stays within the alternate row.
        cboAltnRWY.Height = 48

        lblAltnILS.Location = New System.Drawing.Point(563, 132)
        lblAltnILS.Font = New System.Drawing.Font(lblAltnILS.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAltnILS.Width = 60
        ' The alternate ILS label ends at 623, in line with the two ILS labels above it.
        lblAltnILS.Height = 18

        ' The height of 90 has to hold all four radio buttons. The last one starts at 3 + 3 × 22 =
        ' 69 and ends at 69 + 18 = 87, which is inside 90. If you add a fifth button or raise the
        ' step, this height must grow too.
        pnlFlightSel.Location = New System.Drawing.Point(64, 174)
        ' The panel starts at x 64 and is 17 wide, so it ends at 81, one pixel before the member
        ' names at 82. Its top of 174 plus each button's y gives on-card tops of 177, 199, 221 and
        ' 243.
        pnlFlightSel.Width = 17
        pnlFlightSel.Height = 90

        ' Location is measured from the parent control's top-left corner, not from the card's. The
        ' four radio buttons step down by 22 (3, 25, 47, 69), which keeps them in line with the
        ' member rows at 176, 198, 221 and 243.
        rbnLead.Location = New System.Drawing.Point(3, 3)
        ' The radio buttons next to the member rows use 8 points and a width of 18. That leaves
        ' room for little more than the round button itself, with no caption.
        rbnLead.Font = New System.Drawing.Font(rbnLead.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        ' Each button is 18 wide and starts at x 3, so it reaches x 21 inside a panel only 17
        ' wide. Windows Forms draws a child only within its parent's area, so the rightmost 4
        ' pixels of each button fall outside what the panel shows.
        rbnLead.Width = 18
        ' An 18-pixel button in a 22-pixel step leaves 4 pixels between buttons. 8-point text is
        ' about 10.7 pixels at 96 DPI, which fits within the 18.
        rbnLead.Height = 18

        ' The member rows start at 176 and then follow at 198, 221 and 243. The step is 22, except
        ' 23 between the second and third rows, and the radio buttons in pnlFlightSel line up with
        ' these rows.
        lblLead.Location = New System.Drawing.Point(82, 176)
        lblLead.Font = New System.Drawing.Font(lblLead.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The member names use the same 82 to 248 span as the airfield names above. Changing the
        ' name column width there needs the same change here, or the two blocks stop lining up.
        lblLead.Width = 166
        ' At 19 high the Lead name ends at 195, 3 pixels above Wing1 at 198. Lead's button is at
        ' 174 + 3 = 177, one pixel lower than this label.
        lblLead.Height = 19

        ' The member columns reuse the airfield grid, except that the last column starts at 562
        ' with width 61. It still ends at 623.
        txtLead_IDM.Location = New System.Drawing.Point(251, 176)
        txtLead_IDM.Font = New System.Drawing.Font(txtLead_IDM.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtLead_IDM.Width = 60
        ' The member boxes get an explicit Height of 18, unlike the package and route boxes. For a
        ' single-line TextBox the font sets the height anyway, so this 18 only governs boxes that
        ' are multiline or have AutoSize turned off.
        txtLead_IDM.Height = 18

        ' Member TCN sits at 313, the airfield UHF column. The blocks share x positions only, so a
        ' label above a column does not name the field below it.
        txtLead_TCN.Location = New System.Drawing.Point(313, 176)
        txtLead_TCN.Font = New System.Drawing.Font(txtLead_TCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtLead_TCN.Width = 60
        txtLead_TCN.Height = 18

        ' The takeoff box starts at 376 and is 59 wide, ending at 435, the same span as the
        ' airfield VHF labels.
        txtLead_TO.Location = New System.Drawing.Point(376, 176)
        txtLead_TO.Font = New System.Drawing.Font(txtLead_TO.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtLead_TO.Width = 59
        txtLead_TO.Height = 18

        ' The Lnd box's font line has to stay ahead of the Lsr and Mode23 font lines below, since
        ' both read this box's family once it is set.
        txtLead_Lnd.Location = New System.Drawing.Point(438, 176)
        txtLead_Lnd.Font = New System.Drawing.Font(txtLead_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtLead_Lnd.Width = 59
        txtLead_Lnd.Height = 18

        txtLead_Lsr.Location = New System.Drawing.Point(500, 176)
        ' The family is read from txtLead_Lnd rather than from this box, so it follows whatever
        ' family txtLead_Lnd has. txtLead_Lnd is set just above.
        txtLead_Lsr.Font = New System.Drawing.Font(txtLead_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The Lsr box covers 500 to 559, which leaves 3 pixels before Mode23 at 562.
        txtLead_Lsr.Width = 59
        txtLead_Lsr.Height = 18

        txtLead_Mode23.Location = New System.Drawing.Point(562, 176)
        ' This also takes its family from txtLead_Lnd, so the last three boxes of the Lead row
        ' share one family source.
        txtLead_Mode23.Font = New System.Drawing.Font(txtLead_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtLead_Mode23.Width = 61
        txtLead_Mode23.Height = 18

        ' The Wing button's panel y of 25 places it at 174 + 25 = 199 on the card, one pixel below
        ' the Wing1 row at 198.
        rbnWing.Location = New System.Drawing.Point(3, 25)
        rbnWing.Font = New System.Drawing.Font(rbnWing.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        rbnWing.Width = 18
        rbnWing.Height = 18

        ' The Wing1 row is 22 below Lead (176 to 198). Its 19-pixel name ends at 217, 4 pixels
        ' above the Element row at 221.
        lblWing1.Location = New System.Drawing.Point(82, 198)
        lblWing1.Font = New System.Drawing.Font(lblWing1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblWing1.Width = 166
        lblWing1.Height = 19

        ' The Wing1 boxes repeat the Lead row's x positions and widths exactly: 251, 313, 376,
        ' 438, 500 and 562.
        txtWing1_IDM.Location = New System.Drawing.Point(251, 198)
        txtWing1_IDM.Font = New System.Drawing.Font(txtWing1_IDM.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing1_IDM.Width = 60
        txtWing1_IDM.Height = 18

        txtWing1_TCN.Location = New System.Drawing.Point(313, 198)
        txtWing1_TCN.Font = New System.Drawing.Font(txtWing1_TCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing1_TCN.Width = 60
        txtWing1_TCN.Height = 18

        txtWing1_TO.Location = New System.Drawing.Point(376, 198)
        txtWing1_TO.Font = New System.Drawing.Font(txtWing1_TO.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing1_TO.Width = 59
        txtWing1_TO.Height = 18

        ' As on the Lead row, this Lnd font is set before the Lsr and Mode23 lines that read its
        ' family.
        txtWing1_Lnd.Location = New System.Drawing.Point(438, 198)
        txtWing1_Lnd.Font = New System.Drawing.Font(txtWing1_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing1_Lnd.Width = 59
        txtWing1_Lnd.Height = 18

        txtWing1_Lsr.Location = New System.Drawing.Point(500, 198)
        ' The family comes from txtWing1_Lnd, set just above. The same pattern holds for the
        ' Mode23 box on this row.
        txtWing1_Lsr.Font = New System.Drawing.Font(txtWing1_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing1_Lsr.Width = 59
        txtWing1_Lsr.Height = 18

        txtWing1_Mode23.Location = New System.Drawing.Point(562, 198)
        txtWing1_Mode23.Font = New System.Drawing.Font(txtWing1_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing1_Mode23.Width = 61
        ' Mode23 on Wing1 ends at 562 + 61 = 623, like every other row's last field.
        txtWing1_Mode23.Height = 18

        ' The panel y of 47 gives 174 + 47 = 221, which matches the Element row at 221 exactly.
        ' This is the only member button whose top equals its row's top.
        rbnElmLead.Location = New System.Drawing.Point(3, 47)
        rbnElmLead.Font = New System.Drawing.Font(rbnElmLead.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        rbnElmLead.Width = 18
        rbnElmLead.Height = 18

        ' The Element row is 23 below Wing1 (198 to 221). It is the only 23-pixel step among the
        ' member rows, and the button step inside the panel stays 22 while the rows step 23.
        lblElement.Location = New System.Drawing.Point(82, 221)
        lblElement.Font = New System.Drawing.Font(lblElement.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblElement.Width = 166
        ' At 19 high the Element name ends at 240, 3 pixels above the last member row at 243.
        lblElement.Height = 19

        txtElement_IDM.Location = New System.Drawing.Point(251, 221)
        txtElement_IDM.Font = New System.Drawing.Font(txtElement_IDM.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtElement_IDM.Width = 60
        txtElement_IDM.Height = 18

        txtElement_TCN.Location = New System.Drawing.Point(313, 221)
        txtElement_TCN.Font = New System.Drawing.Font(txtElement_TCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtElement_TCN.Width = 60
        txtElement_TCN.Height = 18

        txtElement_TO.Location = New System.Drawing.Point(376, 221)
        txtElement_TO.Font = New System.Drawing.Font(txtElement_TO.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtElement_TO.Width = 59
        txtElement_TO.Height = 18

        ' The Element Lnd font is set here before txtElement_lsr and txtElement_Mode23 read its
        ' family. Moving this block below them would give those two boxes a family taken from the
        ' previous font.
        txtElement_Lnd.Location = New System.Drawing.Point(438, 221)
        txtElement_Lnd.Font = New System.Drawing.Font(txtElement_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtElement_Lnd.Width = 59
        txtElement_Lnd.Height = 18

        txtElement_lsr.Location = New System.Drawing.Point(500, 221)
        ' The family comes from txtElement_Lnd, set just above, in the same way as on the other
        ' member rows.
        txtElement_lsr.Font = New System.Drawing.Font(txtElement_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtElement_lsr.Width = 59
        txtElement_lsr.Height = 18

        txtElement_Mode23.Location = New System.Drawing.Point(562, 221)
        txtElement_Mode23.Font = New System.Drawing.Font(txtElement_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtElement_Mode23.Width = 61
        txtElement_Mode23.Height = 18

        ' The panel y of 69 gives 174 + 69 = 243, in line with the Wing4 row.
        rbnElmWing.Location = New System.Drawing.Point(3, 69)
        rbnElmWing.Font = New System.Drawing.Font(rbnElmWing.Font.FontFamily, 8.0!, System.Drawing.FontStyle.Regular)
        rbnElmWing.Width = 18
        rbnElmWing.Height = 18

        ' The Wing4 row is 22 below Element (221 to 243). Its name label ends at 262, 4 pixels
        ' above the package header at 266.
        lblWing4.Location = New System.Drawing.Point(82, 243)
        lblWing4.Font = New System.Drawing.Font(lblWing4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblWing4.Width = 166
        lblWing4.Height = 19

        txtWing4_IDM.Location = New System.Drawing.Point(251, 243)
        txtWing4_IDM.Font = New System.Drawing.Font(txtWing4_IDM.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing4_IDM.Width = 60
        txtWing4_IDM.Height = 18

        txtWing4_TCN.Location = New System.Drawing.Point(313, 243)
        txtWing4_TCN.Font = New System.Drawing.Font(txtWing4_TCN.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing4_TCN.Width = 60
        txtWing4_TCN.Height = 18

        txtWing4_TO.Location = New System.Drawing.Point(376, 243)
        txtWing4_TO.Font = New System.Drawing.Font(txtWing4_TO.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing4_TO.Width = 59
        txtWing4_TO.Height = 18

        ' The Wing4 Lnd box's family is read by both Wing4 Lsr and Wing4 Mode23, so a font change
        ' here reaches three boxes on this row.
        txtWing4_Lnd.Location = New System.Drawing.Point(438, 243)
        txtWing4_Lnd.Font = New System.Drawing.Font(txtWing4_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing4_Lnd.Width = 59
        txtWing4_Lnd.Height = 18

        txtWing4_Lsr.Location = New System.Drawing.Point(500, 243)
        ' The family comes from txtWing4_Lnd, set just above. Mode23 on this row reads the same
        ' source.
        txtWing4_Lsr.Font = New System.Drawing.Font(txtWing4_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing4_Lsr.Width = 59
        txtWing4_Lsr.Height = 18

        txtWing4_Mode23.Location = New System.Drawing.Point(562, 243)
        txtWing4_Mode23.Font = New System.Drawing.Font(txtWing4_Lnd.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtWing4_Mode23.Width = 61
        ' The Wing4 Mode23 box is the last member field and ends at 623, the same edge as the rows
        ' above.
        txtWing4_Mode23.Height = 18

        ' This header sits above the package rows, which start at 284 for the callsign buttons and
        ' at 287 for the other fields.
        lblPackage2.Location = New System.Drawing.Point(93, 266)
        ' The header runs from x 93 to 153 and from y 266 to 284. It ends exactly where
        ' rbnCallsign1 starts, with no gap between them.
        lblPackage2.Font = New System.Drawing.Font(lblPackage2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblPackage2.Width = 60
        lblPackage2.Height = 18

        ' The callsign radio buttons keep their 12-point caption in a box 120 wide and 24 high.
        ' They step down by 22 or 23 pixels (284, 307, 329, 351, 372), a few pixels above the text
        ' boxes on the same row.
        rbnCallsign1.Location = New System.Drawing.Point(23, 284)
        rbnCallsign1.Font = New System.Drawing.Font(rbnCallsign1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The 120-pixel width runs from 23 to 143, which leaves 2 pixels before the aircraft label
        ' at 145. A 12-point caption is about 16 pixels high at 96 DPI, which fits in the 24.
        rbnCallsign1.Width = 120
        ' The buttons step down the package rows by 23, 22, 22 and then 21 pixels, from 284 to
        ' 372. The last button ends at 372 + 24 = 396.
        rbnCallsign1.Height = 24

        ' The aircraft labels use 9 points, smaller than the 12 points used for most fields here.
        lblAC1.Location = New System.Drawing.Point(145, 287)
        ' 9 points is 12 pixels at 96 DPI, which leaves 6 pixels of slack in the 18-pixel label.
        lblAC1.Font = New System.Drawing.Font(lblAC1.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Regular)
        ' 145 + 114 = 259, which is 8 pixels past the UHF box at 251 on the same row. The two
        ' rectangles overlap there, and what shows in that strip depends on z-order and on how
        ' long the label's text is.
        lblAC1.Width = 114
        lblAC1.Height = 18

        ' No Height is set for the text boxes in these rows. A single-line TextBox takes its
        ' height from its font, so setting the font is what decides their height.
        txtC1_UHF.Location = New System.Drawing.Point(251, 287)
        txtC1_UHF.Font = New System.Drawing.Font(txtC1_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC1_UHF.Width = 60

        ' The package fields reuse the airfield x positions: UHF at 251, VHF at 313, IDM at 376
        ' and TCN at 438. Each keeps its width of 60 or 59.
        txtC1_VHF.Location = New System.Drawing.Point(313, 287)
        txtC1_VHF.Font = New System.Drawing.Font(txtC1_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC1_VHF.Width = 60

        txtIDM_1.Location = New System.Drawing.Point(376, 287)
        txtIDM_1.Font = New System.Drawing.Font(txtIDM_1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtIDM_1.Width = 59

        ' The package TCN box ends at 438 + 59 = 497, which leaves 3 pixels before the task label
        ' at 500.
        txtTCN_1.Location = New System.Drawing.Point(438, 287)
        txtTCN_1.Font = New System.Drawing.Font(txtTCN_1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtTCN_1.Width = 59

        ' The task label is 140 wide and so runs from 500 to 640. That is past the 623 edge of the
        ' other rows, because no Fuel or Formation column follows it on the package rows.
        lblP_Task1.Location = New System.Drawing.Point(500, 287)
        lblP_Task1.Font = New System.Drawing.Font(lblP_Task1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The task labels set both Width and Height, so unlike the boxes to their left, their
        ' 18-pixel height comes from this code and not from the font.
        lblP_Task1.Width = 140
        lblP_Task1.Height = 18

        ' The second package button is at 307, 23 below the first. On this row the label sits at
        ' 311 and the boxes at 310, while on the first row label and boxes share 287.
        rbnCallsign2.Location = New System.Drawing.Point(23, 307)
        rbnCallsign2.Font = New System.Drawing.Font(rbnCallsign2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        rbnCallsign2.Width = 120
        rbnCallsign2.Height = 24

        lblAC2.Location = New System.Drawing.Point(145, 311)
        lblAC2.Font = New System.Drawing.Font(lblAC2.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Regular)
        lblAC2.Width = 114
        lblAC2.Height = 18

        ' The second-row boxes are at 310, 23 below 287, the same step as the button column.
        txtC2_UHF.Location = New System.Drawing.Point(251, 310)
        txtC2_UHF.Font = New System.Drawing.Font(txtC2_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC2_UHF.Width = 60

        txtC2_VHF.Location = New System.Drawing.Point(313, 310)
        txtC2_VHF.Font = New System.Drawing.Font(txtC2_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC2_VHF.Width = 60

        txtIDM_2.Location = New System.Drawing.Point(376, 310)
        txtIDM_2.Font = New System.Drawing.Font(txtIDM_2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtIDM_2.Width = 59

        txtTCN_2.Location = New System.Drawing.Point(438, 310)
        txtTCN_2.Font = New System.Drawing.Font(txtTCN_2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtTCN_2.Width = 59

        lblP_Task2.Location = New System.Drawing.Point(500, 310)
        lblP_Task2.Font = New System.Drawing.Font(lblP_Task2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblP_Task2.Width = 140
        lblP_Task2.Height = 18

        ' The third button is at 329, 22 below 307. Its label is at 331 and its boxes are at 332,
        ' so here the label sits one pixel above the boxes.
        rbnCallsign3.Location = New System.Drawing.Point(23, 329)
        rbnCallsign3.Font = New System.Drawing.Font(rbnCallsign3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        rbnCallsign3.Width = 120
        rbnCallsign3.Height = 24

        lblAC3.Location = New System.Drawing.Point(145, 331)
        lblAC3.Font = New System.Drawing.Font(lblAC3.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Regular)
        lblAC3.Width = 114
        lblAC3.Height = 18

        ' The third-row boxes are at 332, 22 below 310.
        txtC3_UHF.Location = New System.Drawing.Point(251, 332)
        txtC3_UHF.Font = New System.Drawing.Font(txtC3_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC3_UHF.Width = 60

        txtC3_VHF.Location = New System.Drawing.Point(313, 332)
        txtC3_VHF.Font = New System.Drawing.Font(txtC3_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC3_VHF.Width = 60

        txtIDM_3.Location = New System.Drawing.Point(376, 332)
        txtIDM_3.Font = New System.Drawing.Font(txtIDM_3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtIDM_3.Width = 59

        txtTCN_3.Location = New System.Drawing.Point(438, 332)
        txtTCN_3.Font = New System.Drawing.Font(txtTCN_3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtTCN_3.Width = 59

        lblP_Task3.Location = New System.Drawing.Point(500, 332)
        lblP_Task3.Font = New System.Drawing.Font(lblP_Task3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblP_Task3.Width = 140
        lblP_Task3.Height = 18

        ' The fourth button is at 351, 22 below 329. Label and boxes share 354, which is 22 below
        ' 332 for the boxes.
        rbnCallsign4.Location = New System.Drawing.Point(23, 351)
        rbnCallsign4.Font = New System.Drawing.Font(rbnCallsign4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        rbnCallsign4.Width = 120
        rbnCallsign4.Height = 24

        lblAC4.Location = New System.Drawing.Point(145, 354)
        lblAC4.Font = New System.Drawing.Font(lblAC4.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Regular)
        lblAC4.Width = 114
        lblAC4.Height = 18

        txtC4_UHF.Location = New System.Drawing.Point(251, 354)
        txtC4_UHF.Font = New System.Drawing.Font(txtC4_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC4_UHF.Width = 60

        txtC4_VHF.Location = New System.Drawing.Point(313, 354)
        txtC4_VHF.Font = New System.Drawing.Font(txtC4_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC4_VHF.Width = 60

        txtIDM_4.Location = New System.Drawing.Point(376, 354)
        txtIDM_4.Font = New System.Drawing.Font(txtIDM_4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtIDM_4.Width = 59

        txtTCN_4.Location = New System.Drawing.Point(438, 354)
        txtTCN_4.Font = New System.Drawing.Font(txtTCN_4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtTCN_4.Width = 59

        lblP_Task4.Location = New System.Drawing.Point(500, 354)
        lblP_Task4.Font = New System.Drawing.Font(lblP_Task4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblP_Task4.Width = 140
        lblP_Task4.Height = 18

        ' The fifth button is at 372, only 21 below 351. Label and boxes share 375, also 21 below
        ' 354.
        rbnCallsign5.Location = New System.Drawing.Point(23, 372)
        rbnCallsign5.Font = New System.Drawing.Font(rbnCallsign5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        rbnCallsign5.Width = 120
        rbnCallsign5.Height = 24

        lblAC5.Location = New System.Drawing.Point(145, 375)
        lblAC5.Font = New System.Drawing.Font(lblAC5.Font.FontFamily, 9.0!, System.Drawing.FontStyle.Regular)
        lblAC5.Width = 114
        lblAC5.Height = 18

        txtC5_UHF.Location = New System.Drawing.Point(251, 375)
        txtC5_UHF.Font = New System.Drawing.Font(txtC5_UHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC5_UHF.Width = 60

        txtC5_VHF.Location = New System.Drawing.Point(313, 375)
        txtC5_VHF.Font = New System.Drawing.Font(txtC5_VHF.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtC5_VHF.Width = 60

        txtIDM_5.Location = New System.Drawing.Point(376, 375)
        txtIDM_5.Font = New System.Drawing.Font(txtIDM_5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtIDM_5.Width = 59

        txtTCN_5.Location = New System.Drawing.Point(438, 375)
        txtTCN_5.Font = New System.Drawing.Font(txtTCN_5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtTCN_5.Width = 59

        lblP_Task5.Location = New System.Drawing.Point(500, 375)
        lblP_Task5.Font = New System.Drawing.Font(lblP_Task5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblP_Task5.Width = 140
        ' The last task label ends at 375 + 18 = 393, which leaves 6 pixels before the Formation
        ' header at 399.
        lblP_Task5.Height = 18

        ' This header sits over the Formation column at x 562, 21 pixels above the first route row
        ' at 420.
        lblFormation.Location = New System.Drawing.Point(562, 399)
        lblFormation.Font = New System.Drawing.Font(lblFormation.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The header is 60 wide and ends at 622, one pixel short of the 623 edge of the boxes
        ' below. It ends at 399 + 18 = 417, 3 pixels above the first route row.
        lblFormation.Width = 60
        lblFormation.Height = 18

        ' The 24 route rows start at 420 and step by 22 pixels, with some steps of 23. For
        ' example: 420, 442, 464, 486, then 509. Later steps of 23 are 530 to 553, 574 to 597 and
        ' 663 to 686. Each row has the same eight fields at x 61, 144, 251, 313, 376, 438, 500 and
        ' 562.
        lblAction1.Location = New System.Drawing.Point(61, 420)
        lblAction1.Font = New System.Drawing.Font(lblAction1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The action label runs from 61 to 141, which leaves 3 pixels before the TOS column at
        ' 144.
        lblAction1.Width = 80
        ' At 18 high the first route row's labels end at 438, 4 pixels above row 2 at 442.
        lblAction1.Height = 18

        ' TOS uses 11 points rather than 12 and is 106 wide, so it ends at 144 + 106 = 250, one
        ' pixel before the heading column at 251.
        lblTOS1.Location = New System.Drawing.Point(144, 420)
        lblTOS1.Font = New System.Drawing.Font(lblTOS1.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        ' An 11-point font is about 14.7 pixels at 96 DPI, so it fits the 18-pixel TOS label with
        ' room to spare.
        lblTOS1.Width = 106
        lblTOS1.Height = 18

        ' The heading label covers 251 to 310, which leaves 3 pixels before distance at 313. It is
        ' 59 wide here, while the airfield TCN column at the same x is 60.
        lblHdg1.Location = New System.Drawing.Point(251, 420)
        lblHdg1.Font = New System.Drawing.Font(lblHdg1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg1.Width = 59
        lblHdg1.Height = 18

        ' The distance label runs from 313 to 372, which leaves a 4-pixel gap before the airspeed
        ' box at 376, one more than most gaps in the route grid.
        lblDist1.Location = New System.Drawing.Point(313, 420)
        lblDist1.Font = New System.Drawing.Font(lblDist1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist1.Width = 59
        lblDist1.Height = 18

        ' As with the package rows, the route text boxes get only a width. Their height follows
        ' the 12-point font.
        txtKias1.Location = New System.Drawing.Point(376, 420)
        txtKias1.Font = New System.Drawing.Font(txtKias1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias1.Width = 59

        ' The altitude label sits between two boxes whose heights follow the font. Its fixed 18
        ' can differ from their height, while all three share the top at the row's y.
        lblAlt1.Location = New System.Drawing.Point(438, 420)
        lblAlt1.Font = New System.Drawing.Font(lblAlt1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt1.Width = 59
        lblAlt1.Height = 18

        ' The fuel box runs from 500 to 559, which leaves 3 pixels before the Formation box at
        ' 562.
        txtFuel1.Location = New System.Drawing.Point(500, 420)
        txtFuel1.Font = New System.Drawing.Font(txtFuel1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel1.Width = 59

        ' The Formation box ends at 562 + 61 = 623, the same right edge as the rest of the card.
        txtFormation1.Location = New System.Drawing.Point(562, 420)
        txtFormation1.Font = New System.Drawing.Font(txtFormation1.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation1.Width = 61

        ' Every route row is laid out by hand. The numeric suffix 1 to 24 in each control name is
        ' the row index, so an extra row needs eight more blocks here with a new y and the same x
        ' positions and widths.
        lblAction2.Location = New System.Drawing.Point(61, 442)
        lblAction2.Font = New System.Drawing.Font(lblAction2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction2.Width = 80
        lblAction2.Height = 18

        lblTOS2.Location = New System.Drawing.Point(144, 442)
        lblTOS2.Font = New System.Drawing.Font(lblTOS2.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS2.Width = 106
        lblTOS2.Height = 18

        lblHdg2.Location = New System.Drawing.Point(251, 442)
        lblHdg2.Font = New System.Drawing.Font(lblHdg2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg2.Width = 59
        lblHdg2.Height = 18

        lblDist2.Location = New System.Drawing.Point(313, 442)
        lblDist2.Font = New System.Drawing.Font(lblDist2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist2.Width = 59
        lblDist2.Height = 18

        txtKias2.Location = New System.Drawing.Point(376, 442)
        txtKias2.Font = New System.Drawing.Font(txtKias2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias2.Width = 59

        lblAlt2.Location = New System.Drawing.Point(438, 442)
        lblAlt2.Font = New System.Drawing.Font(lblAlt2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt2.Width = 59
        lblAlt2.Height = 18

        txtFuel2.Location = New System.Drawing.Point(500, 442)
        txtFuel2.Font = New System.Drawing.Font(txtFuel2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel2.Width = 59

        txtFormation2.Location = New System.Drawing.Point(562, 442)
        txtFormation2.Font = New System.Drawing.Font(txtFormation2.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation2.Width = 61

        ' Row 3 is 22 below row 2 (442 to 464). Its labels end at 482, 4 pixels above row 4.
        lblAction3.Location = New System.Drawing.Point(61, 464)
        lblAction3.Font = New System.Drawing.Font(lblAction3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction3.Width = 80
        lblAction3.Height = 18

        lblTOS3.Location = New System.Drawing.Point(144, 464)
        lblTOS3.Font = New System.Drawing.Font(lblTOS3.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS3.Width = 106
        lblTOS3.Height = 18

        lblHdg3.Location = New System.Drawing.Point(251, 464)
        lblHdg3.Font = New System.Drawing.Font(lblHdg3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg3.Width = 59
        lblHdg3.Height = 18

        lblDist3.Location = New System.Drawing.Point(313, 464)
        lblDist3.Font = New System.Drawing.Font(lblDist3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist3.Width = 59
        lblDist3.Height = 18

        txtKias3.Location = New System.Drawing.Point(376, 464)
        txtKias3.Font = New System.Drawing.Font(txtKias3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias3.Width = 59

        lblAlt3.Location = New System.Drawing.Point(438, 464)
        lblAlt3.Font = New System.Drawing.Font(lblAlt3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt3.Width = 59
        lblAlt3.Height = 18

        txtFuel3.Location = New System.Drawing.Point(500, 464)
        txtFuel3.Font = New System.Drawing.Font(txtFuel3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel3.Width = 59

        txtFormation3.Location = New System.Drawing.Point(562, 464)
        txtFormation3.Font = New System.Drawing.Font(txtFormation3.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation3.Width = 61

        ' Row 4 is 22 below row 3 (464 to 486). Its labels end at 504, 5 pixels above row 5 at
        ' 509.
        lblAction4.Location = New System.Drawing.Point(61, 486)
        lblAction4.Font = New System.Drawing.Font(lblAction4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction4.Width = 80
        lblAction4.Height = 18

        lblTOS4.Location = New System.Drawing.Point(144, 486)
        lblTOS4.Font = New System.Drawing.Font(lblTOS4.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS4.Width = 106
        lblTOS4.Height = 18

        lblHdg4.Location = New System.Drawing.Point(251, 486)
        lblHdg4.Font = New System.Drawing.Font(lblHdg4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg4.Width = 59
        lblHdg4.Height = 18

        lblDist4.Location = New System.Drawing.Point(313, 486)
        lblDist4.Font = New System.Drawing.Font(lblDist4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist4.Width = 59
        lblDist4.Height = 18

        txtKias4.Location = New System.Drawing.Point(376, 486)
        txtKias4.Font = New System.Drawing.Font(txtKias4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias4.Width = 59

        lblAlt4.Location = New System.Drawing.Point(438, 486)
        lblAlt4.Font = New System.Drawing.Font(lblAlt4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt4.Width = 59
        lblAlt4.Height = 18

        txtFuel4.Location = New System.Drawing.Point(500, 486)
        txtFuel4.Font = New System.Drawing.Font(txtFuel4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel4.Width = 59

        txtFormation4.Location = New System.Drawing.Point(562, 486)
        txtFormation4.Font = New System.Drawing.Font(txtFormation4.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation4.Width = 61

        ' Row 5 is 23 below row 4 (486 to 509). Its labels end at 527, only 3 pixels above row 6
        ' at 530.
        lblAction5.Location = New System.Drawing.Point(61, 509)
        lblAction5.Font = New System.Drawing.Font(lblAction5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction5.Width = 80
        lblAction5.Height = 18

        lblTOS5.Location = New System.Drawing.Point(144, 509)
        lblTOS5.Font = New System.Drawing.Font(lblTOS5.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS5.Width = 106
        lblTOS5.Height = 18

        lblHdg5.Location = New System.Drawing.Point(251, 509)
        lblHdg5.Font = New System.Drawing.Font(lblHdg5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg5.Width = 59
        lblHdg5.Height = 18

        lblDist5.Location = New System.Drawing.Point(313, 509)
        lblDist5.Font = New System.Drawing.Font(lblDist5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist5.Width = 59
        lblDist5.Height = 18

        txtKias5.Location = New System.Drawing.Point(376, 509)
        txtKias5.Font = New System.Drawing.Font(txtKias5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias5.Width = 59

        lblAlt5.Location = New System.Drawing.Point(438, 509)
        lblAlt5.Font = New System.Drawing.Font(lblAlt5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt5.Width = 59
        lblAlt5.Height = 18

        txtFuel5.Location = New System.Drawing.Point(500, 509)
        txtFuel5.Font = New System.Drawing.Font(txtFuel5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel5.Width = 59

        txtFormation5.Location = New System.Drawing.Point(562, 509)
        txtFormation5.Font = New System.Drawing.Font(txtFormation5.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation5.Width = 61

        ' Row 6 is 21 below row 5 (509 to 530). Its labels end at 548, 5 pixels above row 7.
        lblAction6.Location = New System.Drawing.Point(61, 530)
        lblAction6.Font = New System.Drawing.Font(lblAction6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction6.Width = 80
        lblAction6.Height = 18

        lblTOS6.Location = New System.Drawing.Point(144, 530)
        lblTOS6.Font = New System.Drawing.Font(lblTOS6.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS6.Width = 106
        lblTOS6.Height = 18

        lblHdg6.Location = New System.Drawing.Point(251, 530)
        lblHdg6.Font = New System.Drawing.Font(lblHdg6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg6.Width = 59
        lblHdg6.Height = 18

        lblDist6.Location = New System.Drawing.Point(313, 530)
        lblDist6.Font = New System.Drawing.Font(lblDist6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist6.Width = 59
        lblDist6.Height = 18

        txtKias6.Location = New System.Drawing.Point(376, 530)
        txtKias6.Font = New System.Drawing.Font(txtKias6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias6.Width = 59

        lblAlt6.Location = New System.Drawing.Point(438, 530)
        lblAlt6.Font = New System.Drawing.Font(lblAlt6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt6.Width = 59
        lblAlt6.Height = 18

        txtFuel6.Location = New System.Drawing.Point(500, 530)
        txtFuel6.Font = New System.Drawing.Font(txtFuel6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel6.Width = 59

        txtFormation6.Location = New System.Drawing.Point(562, 530)
        txtFormation6.Font = New System.Drawing.Font(txtFormation6.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation6.Width = 61

        ' Row 7 is 23 below row 6 (530 to 553). Its labels end at 571, 3 pixels above row 8 at
        ' 574.
        lblAction7.Location = New System.Drawing.Point(61, 553)
        lblAction7.Font = New System.Drawing.Font(lblAction7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction7.Width = 80
        lblAction7.Height = 18

        lblTOS7.Location = New System.Drawing.Point(144, 553)
        lblTOS7.Font = New System.Drawing.Font(lblTOS7.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS7.Width = 106
        lblTOS7.Height = 18

        lblHdg7.Location = New System.Drawing.Point(251, 553)
        lblHdg7.Font = New System.Drawing.Font(lblHdg7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg7.Width = 59
        lblHdg7.Height = 18

        lblDist7.Location = New System.Drawing.Point(313, 553)
        lblDist7.Font = New System.Drawing.Font(lblDist7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist7.Width = 59
        lblDist7.Height = 18

        txtKias7.Location = New System.Drawing.Point(376, 553)
        txtKias7.Font = New System.Drawing.Font(txtKias7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias7.Width = 59

        lblAlt7.Location = New System.Drawing.Point(438, 553)
        lblAlt7.Font = New System.Drawing.Font(lblAlt7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt7.Width = 59
        lblAlt7.Height = 18

        txtFuel7.Location = New System.Drawing.Point(500, 553)
        txtFuel7.Font = New System.Drawing.Font(txtFuel7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel7.Width = 59

        txtFormation7.Location = New System.Drawing.Point(562, 553)
        txtFormation7.Font = New System.Drawing.Font(txtFormation7.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation7.Width = 61

        ' Row 8 is 21 below row 7 (553 to 574). Its labels end at 592, 5 pixels above row 9 at
        ' 597.
        lblAction8.Location = New System.Drawing.Point(61, 574)
        lblAction8.Font = New System.Drawing.Font(lblAction8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction8.Width = 80
        lblAction8.Height = 18

        lblTOS8.Location = New System.Drawing.Point(144, 574)
        lblTOS8.Font = New System.Drawing.Font(lblTOS8.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS8.Width = 106
        lblTOS8.Height = 18

        lblHdg8.Location = New System.Drawing.Point(251, 574)
        lblHdg8.Font = New System.Drawing.Font(lblHdg8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg8.Width = 59
        lblHdg8.Height = 18

        lblDist8.Location = New System.Drawing.Point(313, 574)
        lblDist8.Font = New System.Drawing.Font(lblDist8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist8.Width = 59
        lblDist8.Height = 18

        txtKias8.Location = New System.Drawing.Point(376, 574)
        txtKias8.Font = New System.Drawing.Font(txtKias8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias8.Width = 59

        lblAlt8.Location = New System.Drawing.Point(438, 574)
        lblAlt8.Font = New System.Drawing.Font(lblAlt8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt8.Width = 59
        lblAlt8.Height = 18

        txtFuel8.Location = New System.Drawing.Point(500, 574)
        txtFuel8.Font = New System.Drawing.Font(txtFuel8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel8.Width = 59

        txtFormation8.Location = New System.Drawing.Point(562, 574)
        txtFormation8.Font = New System.Drawing.Font(txtFormation8.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation8.Width = 61

        ' Row 9 is 23 below row 8 (574 to 597). Its labels end at 615, 4 pixels above row 10 at
        ' 619.
        lblAction9.Location = New System.Drawing.Point(61, 597)
        lblAction9.Font = New System.Drawing.Font(lblAction9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction9.Width = 80
        lblAction9.Height = 18

        lblTOS9.Location = New System.Drawing.Point(144, 597)
        lblTOS9.Font = New System.Drawing.Font(lblTOS9.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS9.Width = 106
        lblTOS9.Height = 18

        lblHdg9.Location = New System.Drawing.Point(251, 597)
        lblHdg9.Font = New System.Drawing.Font(lblHdg9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg9.Width = 59
        lblHdg9.Height = 18

        lblDist9.Location = New System.Drawing.Point(313, 597)
        lblDist9.Font = New System.Drawing.Font(lblDist9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist9.Width = 59
        lblDist9.Height = 18

        txtKias9.Location = New System.Drawing.Point(376, 597)
        txtKias9.Font = New System.Drawing.Font(txtKias9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias9.Width = 59

        lblAlt9.Location = New System.Drawing.Point(438, 597)
        lblAlt9.Font = New System.Drawing.Font(lblAlt9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt9.Width = 59
        lblAlt9.Height = 18

        txtFuel9.Location = New System.Drawing.Point(500, 597)
        txtFuel9.Font = New System.Drawing.Font(txtFuel9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel9.Width = 59

        txtFormation9.Location = New System.Drawing.Point(562, 597)
        txtFormation9.Font = New System.Drawing.Font(txtFormation9.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation9.Width = 61

        ' Row 10 is 22 below row 9 (597 to 619). From here through row 18 the step stays at 22.
        lblAction10.Location = New System.Drawing.Point(61, 619)
        lblAction10.Font = New System.Drawing.Font(lblAction10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction10.Width = 80
        lblAction10.Height = 18

        lblTOS10.Location = New System.Drawing.Point(144, 619)
        lblTOS10.Font = New System.Drawing.Font(lblTOS10.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS10.Width = 106
        lblTOS10.Height = 18

        lblHdg10.Location = New System.Drawing.Point(251, 619)
        lblHdg10.Font = New System.Drawing.Font(lblHdg10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg10.Width = 59
        lblHdg10.Height = 18

        lblDist10.Location = New System.Drawing.Point(313, 619)
        lblDist10.Font = New System.Drawing.Font(lblDist10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist10.Width = 59
        lblDist10.Height = 18

        txtKias10.Location = New System.Drawing.Point(376, 619)
        txtKias10.Font = New System.Drawing.Font(txtKias10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias10.Width = 59

        lblAlt10.Location = New System.Drawing.Point(438, 619)
        lblAlt10.Font = New System.Drawing.Font(lblAlt10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt10.Width = 59
        lblAlt10.Height = 18

        txtFuel10.Location = New System.Drawing.Point(500, 619)
        txtFuel10.Font = New System.Drawing.Font(txtFuel10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel10.Width = 59

        txtFormation10.Location = New System.Drawing.Point(562, 619)
        txtFormation10.Font = New System.Drawing.Font(txtFormation10.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation10.Width = 61

        ' Row 11 is at 641, 22 below row 10. Its labels end at 659, 4 pixels above row 12.
        lblAction11.Location = New System.Drawing.Point(61, 641)
        lblAction11.Font = New System.Drawing.Font(lblAction11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction11.Width = 80
        lblAction11.Height = 18

        lblTOS11.Location = New System.Drawing.Point(144, 641)
        lblTOS11.Font = New System.Drawing.Font(lblTOS11.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS11.Width = 106
        lblTOS11.Height = 18

        lblHdg11.Location = New System.Drawing.Point(251, 641)
        lblHdg11.Font = New System.Drawing.Font(lblHdg11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg11.Width = 59
        lblHdg11.Height = 18

        lblDist11.Location = New System.Drawing.Point(313, 641)
        lblDist11.Font = New System.Drawing.Font(lblDist11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist11.Width = 59
        lblDist11.Height = 18

        txtKias11.Location = New System.Drawing.Point(376, 641)
        txtKias11.Font = New System.Drawing.Font(txtKias11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias11.Width = 59

        lblAlt11.Location = New System.Drawing.Point(438, 641)
        lblAlt11.Font = New System.Drawing.Font(lblAlt11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt11.Width = 59
        lblAlt11.Height = 18

        txtFuel11.Location = New System.Drawing.Point(500, 641)
        txtFuel11.Font = New System.Drawing.Font(txtFuel11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel11.Width = 59

        txtFormation11.Location = New System.Drawing.Point(562, 641)
        txtFormation11.Font = New System.Drawing.Font(txtFormation11.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation11.Width = 61

        ' Row 12 is at 663, 22 below row 11. Its labels end at 681, 5 pixels above row 13 at 686.
        lblAction12.Location = New System.Drawing.Point(61, 663)
        lblAction12.Font = New System.Drawing.Font(lblAction12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction12.Width = 80
        lblAction12.Height = 18

        lblTOS12.Location = New System.Drawing.Point(144, 663)
        lblTOS12.Font = New System.Drawing.Font(lblTOS12.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS12.Width = 106
        lblTOS12.Height = 18

        lblHdg12.Location = New System.Drawing.Point(251, 663)
        lblHdg12.Font = New System.Drawing.Font(lblHdg12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg12.Width = 59
        lblHdg12.Height = 18

        lblDist12.Location = New System.Drawing.Point(313, 663)
        lblDist12.Font = New System.Drawing.Font(lblDist12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist12.Width = 59
        lblDist12.Height = 18

        txtKias12.Location = New System.Drawing.Point(376, 663)
        txtKias12.Font = New System.Drawing.Font(txtKias12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias12.Width = 59

        lblAlt12.Location = New System.Drawing.Point(438, 663)
        lblAlt12.Font = New System.Drawing.Font(lblAlt12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt12.Width = 59
        lblAlt12.Height = 18

        txtFuel12.Location = New System.Drawing.Point(500, 663)
        txtFuel12.Font = New System.Drawing.Font(txtFuel12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel12.Width = 59

        txtFormation12.Location = New System.Drawing.Point(562, 663)
        txtFormation12.Font = New System.Drawing.Font(txtFormation12.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation12.Width = 61

        ' Row 13 is 23 below row 12 (663 to 686). Its labels end at 704, 4 pixels above row 14 at
        ' 708.
        lblAction13.Location = New System.Drawing.Point(61, 686)
        lblAction13.Font = New System.Drawing.Font(lblAction13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction13.Width = 80
        lblAction13.Height = 18

        lblTOS13.Location = New System.Drawing.Point(144, 686)
        lblTOS13.Font = New System.Drawing.Font(lblTOS13.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS13.Width = 106
        lblTOS13.Height = 18

        lblHdg13.Location = New System.Drawing.Point(251, 686)
        lblHdg13.Font = New System.Drawing.Font(lblHdg13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg13.Width = 59
        lblHdg13.Height = 18

        lblDist13.Location = New System.Drawing.Point(313, 686)
        lblDist13.Font = New System.Drawing.Font(lblDist13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist13.Width = 59
        lblDist13.Height = 18

        txtKias13.Location = New System.Drawing.Point(376, 686)
        txtKias13.Font = New System.Drawing.Font(txtKias13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias13.Width = 59

        lblAlt13.Location = New System.Drawing.Point(438, 686)
        lblAlt13.Font = New System.Drawing.Font(lblAlt13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt13.Width = 59
        lblAlt13.Height = 18

        txtFuel13.Location = New System.Drawing.Point(500, 686)
        txtFuel13.Font = New System.Drawing.Font(txtFuel13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel13.Width = 59

        txtFormation13.Location = New System.Drawing.Point(562, 686)
        txtFormation13.Font = New System.Drawing.Font(txtFormation13.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation13.Width = 61

        ' Row 14 is at 708, 22 below row 13. Its labels end at 726.
        lblAction14.Location = New System.Drawing.Point(61, 708)
        lblAction14.Font = New System.Drawing.Font(lblAction14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction14.Width = 80
        lblAction14.Height = 18

        lblTOS14.Location = New System.Drawing.Point(144, 708)
        lblTOS14.Font = New System.Drawing.Font(lblTOS14.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS14.Width = 106
        lblTOS14.Height = 18

        lblHdg14.Location = New System.Drawing.Point(251, 708)
        lblHdg14.Font = New System.Drawing.Font(lblHdg14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg14.Width = 59
        lblHdg14.Height = 18

        lblDist14.Location = New System.Drawing.Point(313, 708)
        lblDist14.Font = New System.Drawing.Font(lblDist14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist14.Width = 59
        lblDist14.Height = 18

        txtKias14.Location = New System.Drawing.Point(376, 708)
        txtKias14.Font = New System.Drawing.Font(txtKias14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias14.Width = 59

        lblAlt14.Location = New System.Drawing.Point(438, 708)
        lblAlt14.Font = New System.Drawing.Font(lblAlt14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt14.Width = 59
        lblAlt14.Height = 18

        txtFuel14.Location = New System.Drawing.Point(500, 708)
        txtFuel14.Font = New System.Drawing.Font(txtFuel14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel14.Width = 59

        txtFormation14.Location = New System.Drawing.Point(562, 708)
        txtFormation14.Font = New System.Drawing.Font(txtFormation14.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation14.Width = 61

        ' Row 15 is at 730, 22 below row 14. Its labels end at 748, 4 pixels above row 16.
        lblAction15.Location = New System.Drawing.Point(61, 730)
        lblAction15.Font = New System.Drawing.Font(lblAction15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction15.Width = 80
        lblAction15.Height = 18

        lblTOS15.Location = New System.Drawing.Point(144, 730)
        lblTOS15.Font = New System.Drawing.Font(lblTOS15.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS15.Width = 106
        lblTOS15.Height = 18

        lblHdg15.Location = New System.Drawing.Point(251, 730)
        lblHdg15.Font = New System.Drawing.Font(lblHdg15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg15.Width = 59
        lblHdg15.Height = 18

        lblDist15.Location = New System.Drawing.Point(313, 730)
        lblDist15.Font = New System.Drawing.Font(lblDist15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist15.Width = 59
        lblDist15.Height = 18

        txtKias15.Location = New System.Drawing.Point(376, 730)
        txtKias15.Font = New System.Drawing.Font(txtKias15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias15.Width = 59

        lblAlt15.Location = New System.Drawing.Point(438, 730)
        lblAlt15.Font = New System.Drawing.Font(lblAlt15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt15.Width = 59
        lblAlt15.Height = 18

        txtFuel15.Location = New System.Drawing.Point(500, 730)
        txtFuel15.Font = New System.Drawing.Font(txtFuel15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel15.Width = 59

        txtFormation15.Location = New System.Drawing.Point(562, 730)
        txtFormation15.Font = New System.Drawing.Font(txtFormation15.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation15.Width = 61

        ' Row 16 is at 752, 22 below row 15. Its labels end at 770.
        lblAction16.Location = New System.Drawing.Point(61, 752)
        lblAction16.Font = New System.Drawing.Font(lblAction16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction16.Width = 80
        lblAction16.Height = 18

        lblTOS16.Location = New System.Drawing.Point(144, 752)
        lblTOS16.Font = New System.Drawing.Font(lblTOS16.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS16.Width = 106
        lblTOS16.Height = 18

        lblHdg16.Location = New System.Drawing.Point(251, 752)
        lblHdg16.Font = New System.Drawing.Font(lblHdg16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg16.Width = 59
        lblHdg16.Height = 18

        lblDist16.Location = New System.Drawing.Point(313, 752)
        lblDist16.Font = New System.Drawing.Font(lblDist16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist16.Width = 59
        lblDist16.Height = 18

        txtKias16.Location = New System.Drawing.Point(376, 752)
        txtKias16.Font = New System.Drawing.Font(txtKias16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias16.Width = 59

        lblAlt16.Location = New System.Drawing.Point(438, 752)
        lblAlt16.Font = New System.Drawing.Font(lblAlt16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt16.Width = 59
        lblAlt16.Height = 18

        txtFuel16.Location = New System.Drawing.Point(500, 752)
        txtFuel16.Font = New System.Drawing.Font(txtFuel16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel16.Width = 59

        txtFormation16.Location = New System.Drawing.Point(562, 752)
        txtFormation16.Font = New System.Drawing.Font(txtFormation16.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation16.Width = 61

        ' Row 17 is at 774, 22 below row 16. Its labels end at 792, 4 pixels above row 18.
        lblAction17.Location = New System.Drawing.Point(61, 774)
        lblAction17.Font = New System.Drawing.Font(lblAction17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction17.Width = 80
        lblAction17.Height = 18

        lblTOS17.Location = New System.Drawing.Point(144, 774)
        lblTOS17.Font = New System.Drawing.Font(lblTOS17.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS17.Width = 106
        lblTOS17.Height = 18

        lblHdg17.Location = New System.Drawing.Point(251, 774)
        lblHdg17.Font = New System.Drawing.Font(lblHdg17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg17.Width = 59
        lblHdg17.Height = 18

        lblDist17.Location = New System.Drawing.Point(313, 774)
        lblDist17.Font = New System.Drawing.Font(lblDist17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist17.Width = 59
        lblDist17.Height = 18

        txtKias17.Location = New System.Drawing.Point(376, 774)
        txtKias17.Font = New System.Drawing.Font(txtKias17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias17.Width = 59

        lblAlt17.Location = New System.Drawing.Point(438, 774)
        lblAlt17.Font = New System.Drawing.Font(lblAlt17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt17.Width = 59
        lblAlt17.Height = 18

        txtFuel17.Location = New System.Drawing.Point(500, 774)
        txtFuel17.Font = New System.Drawing.Font(txtFuel17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel17.Width = 59

        txtFormation17.Location = New System.Drawing.Point(562, 774)
        txtFormation17.Font = New System.Drawing.Font(txtFormation17.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation17.Width = 61

        ' Row 18 is at 796, 22 below row 17. Its labels end at 814, 5 pixels above row 19 at 819.
        lblAction18.Location = New System.Drawing.Point(61, 796)
        lblAction18.Font = New System.Drawing.Font(lblAction18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction18.Width = 80
        lblAction18.Height = 18

        lblTOS18.Location = New System.Drawing.Point(144, 796)
        lblTOS18.Font = New System.Drawing.Font(lblTOS18.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS18.Width = 106
        lblTOS18.Height = 18

        lblHdg18.Location = New System.Drawing.Point(251, 796)
        lblHdg18.Font = New System.Drawing.Font(lblHdg18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg18.Width = 59
        lblHdg18.Height = 18

        lblDist18.Location = New System.Drawing.Point(313, 796)
        lblDist18.Font = New System.Drawing.Font(lblDist18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist18.Width = 59
        lblDist18.Height = 18

        txtKias18.Location = New System.Drawing.Point(376, 796)
        txtKias18.Font = New System.Drawing.Font(txtKias18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias18.Width = 59

        lblAlt18.Location = New System.Drawing.Point(438, 796)
        lblAlt18.Font = New System.Drawing.Font(lblAlt18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt18.Width = 59
        lblAlt18.Height = 18

        txtFuel18.Location = New System.Drawing.Point(500, 796)
        txtFuel18.Font = New System.Drawing.Font(txtFuel18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel18.Width = 59

        txtFormation18.Location = New System.Drawing.Point(562, 796)
        txtFormation18.Font = New System.Drawing.Font(txtFormation18.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation18.Width = 61

        ' Row 19 is 23 below row 18 (796 to 819). This step is not in the list in the comment
        ' above lblAction1, which names 530 to 553, 574 to 597 and 663 to 686.
        lblAction19.Location = New System.Drawing.Point(61, 819)
        lblAction19.Font = New System.Drawing.Font(lblAction19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction19.Width = 80
        lblAction19.Height = 18

        lblTOS19.Location = New System.Drawing.Point(144, 819)
        lblTOS19.Font = New System.Drawing.Font(lblTOS19.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS19.Width = 106
        lblTOS19.Height = 18

        lblHdg19.Location = New System.Drawing.Point(251, 819)
        lblHdg19.Font = New System.Drawing.Font(lblHdg19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg19.Width = 59
        lblHdg19.Height = 18

        lblDist19.Location = New System.Drawing.Point(313, 819)
        lblDist19.Font = New System.Drawing.Font(lblDist19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist19.Width = 59
        lblDist19.Height = 18

        txtKias19.Location = New System.Drawing.Point(376, 819)
        txtKias19.Font = New System.Drawing.Font(txtKias19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias19.Width = 59

        lblAlt19.Location = New System.Drawing.Point(438, 819)
        lblAlt19.Font = New System.Drawing.Font(lblAlt19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt19.Width = 59
        lblAlt19.Height = 18

        txtFuel19.Location = New System.Drawing.Point(500, 819)
        txtFuel19.Font = New System.Drawing.Font(txtFuel19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel19.Width = 59

        txtFormation19.Location = New System.Drawing.Point(562, 819)
        txtFormation19.Font = New System.Drawing.Font(txtFormation19.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation19.Width = 61

        ' Row 20 is at 841, 22 below row 19. Its labels end at 859.
        lblAction20.Location = New System.Drawing.Point(61, 841)
        lblAction20.Font = New System.Drawing.Font(lblAction20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction20.Width = 80
        lblAction20.Height = 18

        lblTOS20.Location = New System.Drawing.Point(144, 841)
        lblTOS20.Font = New System.Drawing.Font(lblTOS20.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS20.Width = 106
        lblTOS20.Height = 18

        lblHdg20.Location = New System.Drawing.Point(251, 841)
        lblHdg20.Font = New System.Drawing.Font(lblHdg20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg20.Width = 59
        lblHdg20.Height = 18

        lblDist20.Location = New System.Drawing.Point(313, 841)
        lblDist20.Font = New System.Drawing.Font(lblDist20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist20.Width = 59
        lblDist20.Height = 18

        txtKias20.Location = New System.Drawing.Point(376, 841)
        txtKias20.Font = New System.Drawing.Font(txtKias20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias20.Width = 59

        lblAlt20.Location = New System.Drawing.Point(438, 841)
        lblAlt20.Font = New System.Drawing.Font(lblAlt20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt20.Width = 59
        lblAlt20.Height = 18

        txtFuel20.Location = New System.Drawing.Point(500, 841)
        txtFuel20.Font = New System.Drawing.Font(txtFuel20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel20.Width = 59

        txtFormation20.Location = New System.Drawing.Point(562, 841)
        txtFormation20.Font = New System.Drawing.Font(txtFormation20.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation20.Width = 61

        ' Row 21 is at 863, 22 below row 20. Its labels end at 881, 4 pixels above row 22.
        lblAction21.Location = New System.Drawing.Point(61, 863)
        lblAction21.Font = New System.Drawing.Font(lblAction21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction21.Width = 80
        lblAction21.Height = 18

        lblTOS21.Location = New System.Drawing.Point(144, 863)
        lblTOS21.Font = New System.Drawing.Font(lblTOS21.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS21.Width = 106
        lblTOS21.Height = 18

        lblHdg21.Location = New System.Drawing.Point(251, 863)
        lblHdg21.Font = New System.Drawing.Font(lblHdg21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg21.Width = 59
        lblHdg21.Height = 18

        lblDist21.Location = New System.Drawing.Point(313, 863)
        lblDist21.Font = New System.Drawing.Font(lblDist21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist21.Width = 59
        lblDist21.Height = 18

        txtKias21.Location = New System.Drawing.Point(376, 863)
        txtKias21.Font = New System.Drawing.Font(txtKias21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias21.Width = 59

        lblAlt21.Location = New System.Drawing.Point(438, 863)
        lblAlt21.Font = New System.Drawing.Font(lblAlt21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt21.Width = 59
        lblAlt21.Height = 18

        txtFuel21.Location = New System.Drawing.Point(500, 863)
        txtFuel21.Font = New System.Drawing.Font(txtFuel21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel21.Width = 59

        txtFormation21.Location = New System.Drawing.Point(562, 863)
        txtFormation21.Font = New System.Drawing.Font(txtFormation21.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation21.Width = 61

        ' Row 22 is at 885, 22 below row 21. Its labels end at 903.
        lblAction22.Location = New System.Drawing.Point(61, 885)
        lblAction22.Font = New System.Drawing.Font(lblAction22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction22.Width = 80
        lblAction22.Height = 18

        lblTOS22.Location = New System.Drawing.Point(144, 885)
        lblTOS22.Font = New System.Drawing.Font(lblTOS22.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS22.Width = 106
        lblTOS22.Height = 18

        lblHdg22.Location = New System.Drawing.Point(251, 885)
        lblHdg22.Font = New System.Drawing.Font(lblHdg22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg22.Width = 59
        lblHdg22.Height = 18

        lblDist22.Location = New System.Drawing.Point(313, 885)
        lblDist22.Font = New System.Drawing.Font(lblDist22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist22.Width = 59
        lblDist22.Height = 18

        txtKias22.Location = New System.Drawing.Point(376, 885)
        txtKias22.Font = New System.Drawing.Font(txtKias22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias22.Width = 59

        lblAlt22.Location = New System.Drawing.Point(438, 885)
        lblAlt22.Font = New System.Drawing.Font(lblAlt22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt22.Width = 59
        lblAlt22.Height = 18

        txtFuel22.Location = New System.Drawing.Point(500, 885)
        txtFuel22.Font = New System.Drawing.Font(txtFuel22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel22.Width = 59

        txtFormation22.Location = New System.Drawing.Point(562, 885)
        txtFormation22.Font = New System.Drawing.Font(txtFormation22.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation22.Width = 61

        ' Row 23 is at 907, 22 below row 22. Its labels end at 925, 4 pixels above the last row at
        ' 929.
        lblAction23.Location = New System.Drawing.Point(61, 907)
        lblAction23.Font = New System.Drawing.Font(lblAction23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction23.Width = 80
        lblAction23.Height = 18

        lblTOS23.Location = New System.Drawing.Point(144, 907)
        lblTOS23.Font = New System.Drawing.Font(lblTOS23.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS23.Width = 106
        lblTOS23.Height = 18

        lblHdg23.Location = New System.Drawing.Point(251, 907)
        lblHdg23.Font = New System.Drawing.Font(lblHdg23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg23.Width = 59
        lblHdg23.Height = 18

        lblDist23.Location = New System.Drawing.Point(313, 907)
        lblDist23.Font = New System.Drawing.Font(lblDist23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist23.Width = 59
        lblDist23.Height = 18

        txtKias23.Location = New System.Drawing.Point(376, 907)
        txtKias23.Font = New System.Drawing.Font(txtKias23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias23.Width = 59

        lblAlt23.Location = New System.Drawing.Point(438, 907)
        lblAlt23.Font = New System.Drawing.Font(lblAlt23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt23.Width = 59
        lblAlt23.Height = 18

        txtFuel23.Location = New System.Drawing.Point(500, 907)
        txtFuel23.Font = New System.Drawing.Font(txtFuel23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFuel23.Width = 59

        txtFormation23.Location = New System.Drawing.Point(562, 907)
        txtFormation23.Font = New System.Drawing.Font(txtFormation23.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation23.Width = 61

        ' The last route row starts at 929. With an 18-pixel label it ends at 947, the bottom of
        ' the laid-out area.
        lblAction24.Location = New System.Drawing.Point(61, 929)
        lblAction24.Font = New System.Drawing.Font(lblAction24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAction24.Width = 80
        lblAction24.Height = 18

        ' Because the steps vary, no row's y can be computed as 420 + 22 × (n − 1). For row 24
        ' that gives 926, while the code uses 929. Any loop that replaces these blocks has to
        ' carry the actual list of y values.
        lblTOS24.Location = New System.Drawing.Point(144, 929)
        ' The last TOS label keeps the same 11-point font and 106-pixel width as every TOS label
        ' above it, ending at x 250.
        lblTOS24.Font = New System.Drawing.Font(lblTOS24.Font.FontFamily, 11.0!, System.Drawing.FontStyle.Regular)
        lblTOS24.Width = 106
        lblTOS24.Height = 18

        lblHdg24.Location = New System.Drawing.Point(251, 929)
        lblHdg24.Font = New System.Drawing.Font(lblHdg24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblHdg24.Width = 59
        lblHdg24.Height = 18

        lblDist24.Location = New System.Drawing.Point(313, 929)
        lblDist24.Font = New System.Drawing.Font(lblDist24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblDist24.Width = 59
        lblDist24.Height = 18

        txtKias24.Location = New System.Drawing.Point(376, 929)
        txtKias24.Font = New System.Drawing.Font(txtKias24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtKias24.Width = 59

        lblAlt24.Location = New System.Drawing.Point(438, 929)
        lblAlt24.Font = New System.Drawing.Font(lblAlt24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        lblAlt24.Width = 59
        lblAlt24.Height = 18

        txtFuel24.Location = New System.Drawing.Point(500, 929)
        txtFuel24.Font = New System.Drawing.Font(txtFuel24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        ' The last fuel box, like every fuel box, gets only a width. Its bottom edge follows the
        ' 12-point font.
        txtFuel24.Width = 59

        ' The last Formation box closes the grid at 562 + 61 = 623. Since its height comes from
        ' the font, its bottom can fall below the 947 where the 18-pixel labels on this row end.
        txtFormation24.Location = New System.Drawing.Point(562, 929)
        txtFormation24.Font = New System.Drawing.Font(txtFormation24.Font.FontFamily, 12.0!, System.Drawing.FontStyle.Regular)
        txtFormation24.Width = 61

    End Sub


#End Region

End Class
