Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region " Resizing / Repositioning code "

    ''' <summary>
    ''' Gives every field on the card a fixed position, size and font for the 1280-pixel layout.
    ''' Nothing is computed: each point is an absolute pixel offset inside the field's parent, so
    ''' moving one field never moves its neighbours. A change to one row has to be copied by hand to
    ''' every row that shares its column. Every value is a literal, so running this more than once
    ''' gives the same layout each time.
    ''' </summary>
    Private Sub SetScreen1280Left()
        ' Both ATIS lines start at x 59, the same as the name column, and are 382 wide. They end
        ' at 59 + 382 = 441, the right edge of the ILS column, so widening one means widening the
        ' other.
        lblAtis1.Location = New System.Drawing.Point(59, 16)
        ' New Font(family, size, style) measures the size in points. At 96 DPI, 8 pt is 8 × 96 /
        ' 72 ≈ 10.7 px, which fits a 12 or 13-pixel field; at 120 DPI the same 8 pt is about 13.3
        ' px. Only the family of the field's current font is kept, so any bold, italic or other
        ' size it had before is replaced by 8 pt regular. Once a field's own Font is set, it stops
        ' following its parent's font.
        lblAtis1.Font = New Font(lblAtis1.Font.FontFamily, 8, FontStyle.Regular)
        ' CInt on an integer literal leaves the value as it is; Width and Height are Integer
        ' either way.
        lblAtis1.Width = CInt(382)
        lblAtis1.Height = CInt(12)

        ' The second ATIS line sits 15 px below the first (31 against 16), the same line step used
        ' in the rows below.
        lblAtis2.Location = New System.Drawing.Point(59, 31)
        ' The new Font is built from the family this field already has, so each field keeps its
        ' own typeface while size and style are forced. If that family has no Regular style, the
        ' Font constructor throws ArgumentException. Nothing here catches it, so every field after
        ' the failing one keeps the position, size and font it had before the call.
        lblAtis2.Font = New Font(lblAtis2.Font.FontFamily, 8, FontStyle.Regular)
        ' Same 382 width as lblAtis1. The two lines read as one left-aligned block only while both
        ' widths and both x values match.
        lblAtis2.Width = CInt(382)
        ' lblAtis2 covers y 31 to 31 + 12 = 43, and lblAtisType beside it covers 30 to 30 + 13 =
        ' 43. The two boxes end on the same pixel row even though they start one pixel apart.
        lblAtis2.Height = CInt(12)

        ' lblAtisType sits beside the second ATIS line rather than the first. Its centre at 30 +
        ' 13 / 2 = 36.5 lines up with lblAtis2's centre at 31 + 6 = 37.
        lblAtisType.Location = New System.Drawing.Point(9, 30)
        lblAtisType.Font = New Font(lblAtisType.Font.FontFamily, 8, FontStyle.Regular)
        ' Width 40 from x 9 ends the tag at 49, 10 px before the ATIS text at 59. The two boxes
        ' therefore do not overlap, even if an ATIS line is given its full 382 px.
        lblAtisType.Width = CInt(40)
        lblAtisType.Height = CInt(13)

        ' The three airfield rows are departure at y 63, arrival at 79 and alternate at 94, with
        ' the same columns in each. The name field runs from 59 to 176, leaving 4 px before the
        ' column at 180.
        lblDepName.Location = New System.Drawing.Point(59, 63)
        ' Name fields in every airfield row are 13 high, while most fields beside them are 12. The
        ' departure name ends at 63 + 13 = 76 against 63 + 12 = 75 for lblDepTCN, so the name
        ' column's bottom edge sits 1 px lower than the radio columns in the same row.
        lblDepName.Font = New Font(lblDepName.Font.FontFamily, 8, FontStyle.Regular)
        ' 117 is the widest airfield field, about 2.85 times the 41 used by each column to its
        ' right. All three airfield names and all four member names use this same 117.
        lblDepName.Width = CInt(117)
        lblDepName.Height = CInt(13)

        ' The x value 180 is reused as a left edge by the member IDM fields, the package UHF
        ' fields and the route Hdg labels. Moving this column alone would leave it out of line
        ' with all three blocks below.
        lblDepTCN.Location = New System.Drawing.Point(180, 63)
        lblDepTCN.Font = New Font(lblDepTCN.Font.FontFamily, 8, FontStyle.Regular)
        ' 41 wide, so the TCN field spans 180 to 221. The columns to its right start at 224, 268,
        ' 311, 356 and 400. That is a pitch of 44, 44, 43, 45 and 44 px, not a single fixed step,
        ' so a new column cannot be placed by adding a constant.
        lblDepTCN.Width = CInt(41)
        lblDepTCN.Height = CInt(12)

        ' UHF starts at 224, 3 px after the TCN field's right edge at 221.
        lblDEP_UHF.Location = New System.Drawing.Point(224, 63)
        lblDEP_UHF.Font = New Font(lblDEP_UHF.Font.FontFamily, 8, FontStyle.Regular)
        lblDEP_UHF.Width = CInt(41)
        lblDEP_UHF.Height = CInt(12)

        ' VHF at 268 keeps the 44-pixel step (224 + 44), and 268 + 41 = 309 leaves 2 px before Elv
        ' at 311.
        lblDEP_VHF.Location = New System.Drawing.Point(268, 63)
        lblDEP_VHF.Font = New Font(lblDEP_VHF.Font.FontFamily, 8, FontStyle.Regular)
        lblDEP_VHF.Width = CInt(41)
        lblDEP_VHF.Height = CInt(12)

        ' Elv breaks the 44-pixel step: 268 + 43 = 311. The member Lnd fields and package TCN
        ' fields use the same 311, while the route Alt column sits one pixel further right.
        lblDepElv.Location = New System.Drawing.Point(311, 63)
        lblDepElv.Font = New Font(lblDepElv.Font.FontFamily, 8, FontStyle.Regular)
        lblDepElv.Width = CInt(41)
        ' lblDepElv is 13 high, while lblArrElv and lblAltnElv below are 12. The three Elv fields
        ' end at 76, 91 and 106, so the departure row's Elv cell is one pixel taller than the
        ' other two.
        lblDepElv.Height = CInt(13)

        lblDepRWY.Location = New System.Drawing.Point(356, 63)
        ' The typeface here is read from lblDepElv rather than from this label. A family change on
        ' lblDepElv therefore carries over to lblDepRWY the next time this runs.
        lblDepRWY.Font = New Font(lblDepElv.Font.FontFamily, 8, FontStyle.Regular)
        ' The runway label spans 356 to 397 and sits wholly inside the combo box's 355 to 399. The
        ' box is drawn over the same cell as the label.
        lblDepRWY.Width = CInt(41)
        lblDepRWY.Height = CInt(13)

        ' cboDepRWY covers the same cell as lblDepRWY. The box spans x 355 to 399 and the label
        ' spans 356 to 397, and the box starts 5 px higher (58 against 63). Moving one without the
        ' other splits the runway column for the departure row. A ComboBox takes its height from
        ' its font unless its DropDownStyle is Simple, so the 42 set here may not change what is
        ' drawn.
        cboDepRWY.Location = New System.Drawing.Point(355, 58)
        ' The combo box takes 8 pt regular from its own family, not from lblDepElv. If the two
        ' families differ, the label underneath and the box on top show the runway cell in two
        ' typefaces.
        cboDepRWY.Font = New Font(cboDepRWY.Font.FontFamily, 8, FontStyle.Regular)
        ' 44 wide from 355 gives a right edge at 399. That leaves 1 px of box to the left of the
        ' label and 2 px to its right.
        cboDepRWY.Width = CInt(44)
        cboDepRWY.Height = CInt(42)

        ' ILS at 400 starts 1 px after the combo box's right edge at 399. 400 + 41 = 441 is the
        ' right edge that both ATIS lines are sized to reach.
        lblDepILS.Location = New System.Drawing.Point(400, 63)
        lblDepILS.Font = New Font(lblDepILS.Font.FontFamily, 8, FontStyle.Regular)
        lblDepILS.Width = CInt(41)
        lblDepILS.Height = CInt(12)

        ' The arrival row is 16 px below the departure row. Every field in it takes y 79 except
        ' the runway combo box, which sits 5 px higher.
        lblArrName.Location = New System.Drawing.Point(59, 79)
        ' Each arrival field's Font is built from the arrival field itself, so changing a
        ' departure field's family has no effect here. The runway label is the exception, as noted
        ' further down.
        lblArrName.Font = New Font(lblArrName.Font.FontFamily, 8, FontStyle.Regular)
        ' Same 117 width as the departure name, so all three airfield names end at x 176.
        lblArrName.Width = CInt(117)
        lblArrName.Height = CInt(13)

        ' From here the arrival row repeats the departure row's x values and widths field for
        ' field. Only y changes, from 63 to 79.
        lblArrTCN.Location = New System.Drawing.Point(180, 79)
        lblArrTCN.Font = New Font(lblArrTCN.Font.FontFamily, 8, FontStyle.Regular)
        lblArrTCN.Width = CInt(41)
        lblArrTCN.Height = CInt(12)

        lblARR_UHF.Location = New System.Drawing.Point(224, 79)
        lblARR_UHF.Font = New Font(lblARR_UHF.Font.FontFamily, 8, FontStyle.Regular)
        lblARR_UHF.Width = CInt(41)
        lblARR_UHF.Height = CInt(12)

        lblARR_VHF.Location = New System.Drawing.Point(268, 79)
        lblARR_VHF.Font = New Font(lblARR_VHF.Font.FontFamily, 8, FontStyle.Regular)
        lblARR_VHF.Width = CInt(41)
        lblARR_VHF.Height = CInt(12)

        lblArrElv.Location = New System.Drawing.Point(311, 79)
        lblArrElv.Font = New Font(lblArrElv.Font.FontFamily, 8, FontStyle.Regular)
        lblArrElv.Width = CInt(41)
        ' lblArrElv is 12 high, one less than lblDepElv. Its family, which is unchanged by this
        ' line, is the one lblArrRWY reads below.
        lblArrElv.Height = CInt(12)

        lblArrRWY.Location = New System.Drawing.Point(356, 79)
        ' The family is read from lblArrElv, in the same way as the departure runway label.
        lblArrRWY.Font = New Font(lblArrElv.Font.FontFamily, 8, FontStyle.Regular)
        lblArrRWY.Width = CInt(41)
        lblArrRWY.Height = CInt(13)

        ' Same pairing as the departure row: cboArrRWY sits at 355,74, 1 px left of and 5 px above
        ' lblArrRWY at 356,79. The two must move together.
        cboArrRWY.Location = New System.Drawing.Point(355, 74)
        ' Like the departure box, this box's font comes from its own family and not from the label
        ' it covers.
        cboArrRWY.Font = New Font(cboArrRWY.Font.FontFamily, 8, FontStyle.Regular)
        cboArrRWY.Width = CInt(44)
        cboArrRWY.Height = CInt(42)

        ' 400 + 41 = 441, the same right edge as the departure ILS field and the ATIS lines.
        lblArrILS.Location = New System.Drawing.Point(400, 79)
        lblArrILS.Font = New Font(lblArrILS.Font.FontFamily, 8, FontStyle.Regular)
        lblArrILS.Width = CInt(41)
        lblArrILS.Height = CInt(12)

        ' The alternate row is 15 px below arrival. Every field in it takes y 94 except
        ' cboAltnRWY, which sits at 89.
        lblAltnName.Location = New System.Drawing.Point(59, 94)
        ' The gap below each 13-pixel name field depends on the row step. 63 + 13 = 76 leaves 3 px
        ' before the arrival row at 79, and 79 + 13 = 92 leaves only 2 px before the alternate row
        ' at 94.
        lblAltnName.Font = New Font(lblAltnName.Font.FontFamily, 8, FontStyle.Regular)
        lblAltnName.Width = CInt(117)
        lblAltnName.Height = CInt(13)

        ' The alternate row repeats the departure and arrival x values (180, 224, 268, 311, 356,
        ' 400) with y 94.
        lblAltnTCN.Location = New System.Drawing.Point(180, 94)
        lblAltnTCN.Font = New Font(lblAltnTCN.Font.FontFamily, 8, FontStyle.Regular)
        lblAltnTCN.Width = CInt(41)
        lblAltnTCN.Height = CInt(12)

        lblALTN_UHF.Location = New System.Drawing.Point(224, 94)
        lblALTN_UHF.Font = New Font(lblALTN_UHF.Font.FontFamily, 8, FontStyle.Regular)
        lblALTN_UHF.Width = CInt(41)
        lblALTN_UHF.Height = CInt(12)

        lblALTN_VHF.Location = New System.Drawing.Point(268, 94)
        lblALTN_VHF.Font = New Font(lblALTN_VHF.Font.FontFamily, 8, FontStyle.Regular)
        lblALTN_VHF.Width = CInt(41)
        lblALTN_VHF.Height = CInt(12)

        lblAltnElv.Location = New System.Drawing.Point(311, 94)
        lblAltnElv.Font = New Font(lblAltnElv.Font.FontFamily, 8, FontStyle.Regular)
        lblAltnElv.Width = CInt(41)
        lblAltnElv.Height = CInt(12)

        lblAltnRWY.Location = New System.Drawing.Point(356, 94)
        ' The family is read from lblAltnElv, in the same way as the other runway labels.
        lblAltnRWY.Font = New Font(lblAltnElv.Font.FontFamily, 8, FontStyle.Regular)
        lblAltnRWY.Width = CInt(41)
        lblAltnRWY.Height = CInt(13)

        ' Same pairing again: cboAltnRWY at 355,89 overlays lblAltnRWY at 356,94. Keep the 1 px
        ' left and 5 px up offset if either one moves.
        cboAltnRWY.Location = New System.Drawing.Point(355, 89)
        ' Font from cboAltnRWY's own family, the same pattern as the other two runway boxes.
        cboAltnRWY.Font = New Font(cboAltnRWY.Font.FontFamily, 8, FontStyle.Regular)
        cboAltnRWY.Width = CInt(44)
        cboAltnRWY.Height = CInt(42)

        ' The last airfield field ends at 94 + 12 = 106, which leaves 15 px before the
        ' flight-selection panel at 121.
        lblAltnILS.Location = New System.Drawing.Point(400, 94)
        lblAltnILS.Font = New Font(lblAltnILS.Font.FontFamily, 8, FontStyle.Regular)
        lblAltnILS.Width = CInt(41)
        lblAltnILS.Height = CInt(12)

        ' Moving pnlFlightSel moves all four radio buttons with it, and their own points stay as
        ' they are. The buttons are placed on a 16-pixel step from y 3 (3, 19, 35, 51), which on
        ' the card gives 124, 140, 156 and 172. Those match the member rows at 126, 141, 157 and
        ' 172 to within 2 px. A change to the row spacing below therefore needs the panel and the
        ' button steps changed as well.
        pnlFlightSel.Location = New System.Drawing.Point(41, 121)
        ' 17 wide from x 41 puts the panel's right edge at 58, 1 px before the member name column
        ' at 59.
        pnlFlightSel.Width = CInt(17)
        ' 66 high, so the panel covers y 121 to 187 on the card and stops 2 px above lblPackage2
        ' at 189.
        pnlFlightSel.Height = CInt(66)

        ' The four flight radio buttons are children of pnlFlightSel, so their points are relative
        ' to the panel's corner at 41,121. Here 3,3 lands at 44,124 on the card. A 16-pixel button
        ' starting at 124 centres at 132, in line with lblLead's centre at 126 + 13 / 2 = 132.5.
        rbnLead.Location = New System.Drawing.Point(3, 3)
        ' The radio button's font is rebuilt like any label's. Its own family is kept and it is
        ' set to 8 pt regular.
        rbnLead.Font = New Font(rbnLead.Font.FontFamily, 8, FontStyle.Regular)
        ' 16 px square, equal to the 16-pixel step between the button offsets. The four buttons
        ' therefore sit edge to edge inside the panel: 3 to 19, 19 to 35, 35 to 51 and 51 to 67.
        rbnLead.Width = CInt(16)
        rbnLead.Height = CInt(16)

        ' The member name fields use the same 59 to 176 span as the airfield name fields. The
        ' member rows are at 126, 141, 157 and 172.
        lblLead.Location = New System.Drawing.Point(59, 126)
        lblLead.Font = New Font(lblLead.Font.FontFamily, 8, FontStyle.Regular)
        ' 117 wide like the airfield names, so member names also end at 176 and the column lines
        ' up through both blocks.
        lblLead.Width = CInt(117)
        lblLead.Height = CInt(13)

        ' The member rows use the same column x values as the airfield rows above: 180, 224, 268,
        ' 311, 356 and 399. A column moved in one block must move in the other. Fields are 41 wide
        ' on a pitch of about 44, so 180 + 41 = 221 leaves 3 px before the next field at 224.
        txtLead_IDM.Location = New System.Drawing.Point(180, 126)
        ' The font family comes from the field itself here. Only the Lsr and Mode23 fields borrow
        ' another field's family.
        txtLead_IDM.Font = New Font(txtLead_IDM.Font.FontFamily, 8, FontStyle.Regular)
        txtLead_IDM.Width = CInt(41)
        txtLead_IDM.Height = CInt(12)

        ' The field at x 224 is a TCN field in the member rows but a UHF label in the airfield
        ' rows. The x grid is shared between the blocks; the kinds of field in each column are
        ' not.
        txtLead_TCN.Location = New System.Drawing.Point(224, 126)
        txtLead_TCN.Font = New Font(txtLead_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtLead_TCN.Width = CInt(41)
        txtLead_TCN.Height = CInt(12)

        ' TO at 268 keeps the 44-pixel step from 224.
        txtLead_TO.Location = New System.Drawing.Point(268, 126)
        txtLead_TO.Font = New Font(txtLead_TO.Font.FontFamily, 8, FontStyle.Regular)
        txtLead_TO.Width = CInt(41)
        txtLead_TO.Height = CInt(12)

        ' Lnd at 311 ends at 352, leaving 4 px before Lsr at 356.
        txtLead_Lnd.Location = New System.Drawing.Point(311, 126)
        txtLead_Lnd.Font = New Font(txtLead_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtLead_Lnd.Width = CInt(41)
        txtLead_Lnd.Height = CInt(12)

        txtLead_Lsr.Location = New System.Drawing.Point(356, 126)
        ' The typeface is read from txtLead_Lnd. Any change to that field's font family also
        ' reaches the Lsr and Mode23 fields in the lead row.
        txtLead_Lsr.Font = New Font(txtLead_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtLead_Lsr.Width = CInt(41)
        ' The Lsr and Mode23 fields are 13 high, against 12 for the other member fields. In every
        ' member row the two rightmost cells end 1 px lower than the rest.
        txtLead_Lsr.Height = CInt(13)

        ' The Mode23 column starts at 399 and is 44 wide, so it ends at 443. The ILS column in the
        ' airfield rows ends at 441 (400 + 41). The same 399/44 pair is used for every Mode23
        ' field and every txtFormation field.
        txtLead_Mode23.Location = New System.Drawing.Point(399, 126)
        txtLead_Mode23.Font = New Font(txtLead_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        ' 44 wide, 3 px more than the standard 41, so this column reaches 443 where the airfield
        ' ILS column stops at 441.
        txtLead_Mode23.Width = CInt(44)
        txtLead_Mode23.Height = CInt(13)

        ' 3,19 inside the panel is 44,140 on the card, so the button's centre at 148 lines up with
        ' lblWing1's centre at 141 + 6.5 = 147.5.
        rbnWing.Location = New System.Drawing.Point(3, 19)
        rbnWing.Font = New Font(rbnWing.Font.FontFamily, 8, FontStyle.Regular)
        rbnWing.Width = CInt(16)
        rbnWing.Height = CInt(16)

        ' The wing row is 15 px below the lead row (141 against 126). Its radio button sits at
        ' card y 140, 1 px higher than the row.
        lblWing1.Location = New System.Drawing.Point(59, 141)
        lblWing1.Font = New Font(lblWing1.Font.FontFamily, 8, FontStyle.Regular)
        ' 117 wide, ending at 176 like every other name field in the member block.
        lblWing1.Width = CInt(117)
        lblWing1.Height = CInt(13)

        ' Each member row after the lead row repeats the lead row's x values and widths exactly;
        ' only y changes.
        txtWing1_IDM.Location = New System.Drawing.Point(180, 141)
        txtWing1_IDM.Font = New Font(txtWing1_IDM.Font.FontFamily, 8, FontStyle.Regular)
        txtWing1_IDM.Width = CInt(41)
        txtWing1_IDM.Height = CInt(12)

        txtWing1_TCN.Location = New System.Drawing.Point(224, 141)
        txtWing1_TCN.Font = New Font(txtWing1_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtWing1_TCN.Width = CInt(41)
        txtWing1_TCN.Height = CInt(12)

        txtWing1_TO.Location = New System.Drawing.Point(268, 141)
        txtWing1_TO.Font = New Font(txtWing1_TO.Font.FontFamily, 8, FontStyle.Regular)
        txtWing1_TO.Width = CInt(41)
        txtWing1_TO.Height = CInt(12)

        ' Lnd at 311, the field whose family the wing row's Lsr and Mode23 fields read below.
        txtWing1_Lnd.Location = New System.Drawing.Point(311, 141)
        txtWing1_Lnd.Font = New Font(txtWing1_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtWing1_Lnd.Width = CInt(41)
        txtWing1_Lnd.Height = CInt(12)

        txtWing1_Lsr.Location = New System.Drawing.Point(356, 141)
        ' The family is read from txtWing1_Lnd, which is shared with txtWing1_Mode23.
        txtWing1_Lsr.Font = New Font(txtWing1_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtWing1_Lsr.Width = CInt(41)
        txtWing1_Lsr.Height = CInt(13)

        txtWing1_Mode23.Location = New System.Drawing.Point(399, 141)
        ' Mode23 reads txtWing1_Lnd's family like the Lsr field above, so these three fields
        ' always share one typeface after this runs.
        txtWing1_Mode23.Font = New Font(txtWing1_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtWing1_Mode23.Width = CInt(44)
        txtWing1_Mode23.Height = CInt(13)

        ' 3,35 inside the panel is 44,156 on the card, in line with lblElement's row at 157.
        rbnElmLead.Location = New System.Drawing.Point(3, 35)
        rbnElmLead.Font = New Font(rbnElmLead.Font.FontFamily, 8, FontStyle.Regular)
        rbnElmLead.Width = CInt(16)
        rbnElmLead.Height = CInt(16)

        ' The element row at 157 is 16 px below the wing row. The four member rows step 15, 16 and
        ' 15 px, so the steps are not uniform.
        lblElement.Location = New System.Drawing.Point(59, 157)
        lblElement.Font = New Font(lblElement.Font.FontFamily, 8, FontStyle.Regular)
        lblElement.Width = CInt(117)
        lblElement.Height = CInt(13)

        ' The element row uses the same x values and widths as the lead row, with y 157.
        txtElement_IDM.Location = New System.Drawing.Point(180, 157)
        txtElement_IDM.Font = New Font(txtElement_IDM.Font.FontFamily, 8, FontStyle.Regular)
        txtElement_IDM.Width = CInt(41)
        txtElement_IDM.Height = CInt(12)

        txtElement_TCN.Location = New System.Drawing.Point(224, 157)
        txtElement_TCN.Font = New Font(txtElement_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtElement_TCN.Width = CInt(41)
        txtElement_TCN.Height = CInt(12)

        txtElement_TO.Location = New System.Drawing.Point(268, 157)
        txtElement_TO.Font = New Font(txtElement_TO.Font.FontFamily, 8, FontStyle.Regular)
        txtElement_TO.Width = CInt(41)
        txtElement_TO.Height = CInt(12)

        ' The element row's Lnd field, whose family the element Lsr and Mode23 fields read below.
        txtElement_Lnd.Location = New System.Drawing.Point(311, 157)
        txtElement_Lnd.Font = New Font(txtElement_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtElement_Lnd.Width = CInt(41)
        txtElement_Lnd.Height = CInt(12)

        txtElement_lsr.Location = New System.Drawing.Point(356, 157)
        ' The family is read from txtElement_Lnd, which is shared with txtElement_Mode23.
        txtElement_lsr.Font = New Font(txtElement_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtElement_lsr.Width = CInt(41)
        txtElement_lsr.Height = CInt(13)

        txtElement_Mode23.Location = New System.Drawing.Point(399, 157)
        ' Mode23 borrows txtElement_Lnd's family as well, matching the pattern of the rows above.
        txtElement_Mode23.Font = New Font(txtElement_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtElement_Mode23.Width = CInt(44)
        txtElement_Mode23.Height = CInt(13)

        ' 3,51 inside the panel is 44,172 on the card, the same y as lblWing4's row.
        rbnElmWing.Location = New System.Drawing.Point(3, 51)
        rbnElmWing.Font = New Font(rbnElmWing.Font.FontFamily, 8, FontStyle.Regular)
        rbnElmWing.Width = CInt(16)
        rbnElmWing.Height = CInt(16)

        ' This is the last member row. Its 13-pixel fields end at 172 + 13 = 185, 4 px above
        ' lblPackage2 at 189.
        lblWing4.Location = New System.Drawing.Point(59, 172)
        lblWing4.Font = New Font(lblWing4.Font.FontFamily, 8, FontStyle.Regular)
        lblWing4.Width = CInt(117)
        lblWing4.Height = CInt(13)

        ' The row repeats the member x values once more, with y 172.
        txtWing4_IDM.Location = New System.Drawing.Point(180, 172)
        txtWing4_IDM.Font = New Font(txtWing4_IDM.Font.FontFamily, 8, FontStyle.Regular)
        txtWing4_IDM.Width = CInt(41)
        txtWing4_IDM.Height = CInt(12)

        txtWing4_TCN.Location = New System.Drawing.Point(224, 172)
        txtWing4_TCN.Font = New Font(txtWing4_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtWing4_TCN.Width = CInt(41)
        txtWing4_TCN.Height = CInt(12)

        txtWing4_TO.Location = New System.Drawing.Point(268, 172)
        txtWing4_TO.Font = New Font(txtWing4_TO.Font.FontFamily, 8, FontStyle.Regular)
        txtWing4_TO.Width = CInt(41)
        txtWing4_TO.Height = CInt(12)

        txtWing4_Lnd.Location = New System.Drawing.Point(311, 172)
        txtWing4_Lnd.Font = New Font(txtWing4_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtWing4_Lnd.Width = CInt(41)
        txtWing4_Lnd.Height = CInt(12)

        txtWing4_Lsr.Location = New System.Drawing.Point(356, 172)
        ' The family is read from txtWing4_Lnd, which is shared with txtWing4_Mode23.
        txtWing4_Lsr.Font = New Font(txtWing4_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtWing4_Lsr.Width = CInt(41)
        txtWing4_Lsr.Height = CInt(13)

        txtWing4_Mode23.Location = New System.Drawing.Point(399, 172)
        ' The Mode23 font again comes from the row's Lnd field, so changing txtWing4_Lnd's family
        ' changes three fields in this row.
        txtWing4_Mode23.Font = New Font(txtWing4_Lnd.Font.FontFamily, 8, FontStyle.Regular)
        txtWing4_Mode23.Width = CInt(44)
        txtWing4_Mode23.Height = CInt(13)

        ' lblPackage2 sits at x 60, 1 px right of the name column, and 13 px above the first
        ' call-sign row at 202.
        lblPackage2.Location = New System.Drawing.Point(60, 189)
        ' lblPackage2 is set to 8 pt, while the five lblAC fields below it are 6.75 pt.
        lblPackage2.Font = New Font(lblPackage2.Font.FontFamily, 8, FontStyle.Regular)
        ' 40 wide, spanning 60 to 100. That is the same right edge as the call-sign buttons below
        ' (16 + 84 = 100).
        lblPackage2.Width = CInt(40)
        lblPackage2.Height = CInt(12)

        ' rbnCallsign1 starts 3 px above its row's fields and is 18 high, so its centre at 202 + 9
        ' = 211 matches the centre of the 12-pixel fields at 205 + 6 = 211. Keep that 3 px offset
        ' if the row moves. The five call-sign rows sit at 202, 218, 233, 249 and 265, steps of 15
        ' or 16 px.
        rbnCallsign1.Location = New System.Drawing.Point(16, 202)
        rbnCallsign1.Font = New Font(rbnCallsign1.Font.FontFamily, 8, FontStyle.Regular)
        ' 84 wide, from 16 to 100, leaving 3 px before lblAC1 at 103. Only lblAtisType, at x 9,
        ' sits further left on the card.
        rbnCallsign1.Width = CInt(84)
        ' 18 high, the tallest height set in this method. It is 2 px more than the flight buttons
        ' and 5 to 6 px more than the fields in its row.
        rbnCallsign1.Height = CInt(18)

        ' lblAC1 to lblAC5 are the only fields in this method at 6.75 pt; every other field is 8
        ' pt. At 96 DPI, 6.75 pt is exactly 9 px. Keep all five at the same size so the package
        ' rows match one another.
        lblAC1.Location = New System.Drawing.Point(103, 205)
        lblAC1.Font = New Font(lblAC1.Font.FontFamily, 6.75, FontStyle.Regular)
        lblAC1.Width = CInt(78)
        ' At 6.75 pt the text is 9 px tall at 96 DPI, so a 12-pixel field leaves about 3 px. At
        ' 120 DPI the same text grows to about 11.25 px and fills almost the whole field.
        lblAC1.Height = CInt(12)

        ' Only the position, font and width change for this field; no height is set. If it is a
        ' single-line TextBox with AutoSize on, Windows Forms sets its height from the new font.
        ' Otherwise it keeps whatever height it had before this call. The same holds for the other
        ' UHF, VHF, IDM and TCN fields in the package rows.
        txtC1_UHF.Location = New System.Drawing.Point(180, 205)
        ' The package UHF field takes the same 8 pt regular as the airfield and member fields, not
        ' the 6.75 pt of the aircraft label to its left.
        txtC1_UHF.Font = New Font(txtC1_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC1_UHF.Width = CInt(41)

        ' The package columns use x 180, 224, 268 and 311, the same left edges as the TCN, UHF,
        ' VHF and Elv columns in the airfield rows above.
        txtC1_VHF.Location = New System.Drawing.Point(224, 205)
        txtC1_VHF.Font = New Font(txtC1_VHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC1_VHF.Width = CInt(41)

        ' IDM at 268, on the same x as the member TO fields and the airfield VHF labels.
        txtIDM_1.Location = New System.Drawing.Point(268, 205)
        txtIDM_1.Font = New Font(txtIDM_1.Font.FontFamily, 8, FontStyle.Regular)
        txtIDM_1.Width = CInt(41)

        ' TCN at 311, the last of the four 41-pixel package columns. It ends at 352, 4 px before
        ' the task field at 356.
        txtTCN_1.Location = New System.Drawing.Point(311, 205)
        txtTCN_1.Font = New Font(txtTCN_1.Font.FontFamily, 8, FontStyle.Regular)
        txtTCN_1.Width = CInt(41)

        ' The task field takes the Fuel column's x (356) but is 84 wide, so it reaches 440, close
        ' to the 441 to 443 right edge used everywhere else.
        lblP_Task1.Location = New System.Drawing.Point(356, 205)
        lblP_Task1.Font = New Font(lblP_Task1.Font.FontFamily, 8, FontStyle.Regular)
        ' 84 is the same width as the call-sign buttons, so the first and last fields of each
        ' package row have equal widths.
        lblP_Task1.Width = CInt(84)
        lblP_Task1.Height = CInt(12)

        ' The second call-sign row is at 218, 16 below the first. Its fields again sit 3 px lower,
        ' at 221.
        rbnCallsign2.Location = New System.Drawing.Point(16, 218)
        rbnCallsign2.Font = New Font(rbnCallsign2.Font.FontFamily, 8, FontStyle.Regular)
        rbnCallsign2.Width = CInt(84)
        rbnCallsign2.Height = CInt(18)

        lblAC2.Location = New System.Drawing.Point(103, 221)
        ' lblAC2 keeps the 6.75 pt size shared by all five aircraft labels.
        lblAC2.Font = New Font(lblAC2.Font.FontFamily, 6.75, FontStyle.Regular)
        lblAC2.Width = CInt(78)
        lblAC2.Height = CInt(12)

        ' Row 2's fields repeat row 1's x values and widths at y 221.
        txtC2_UHF.Location = New System.Drawing.Point(180, 221)
        txtC2_UHF.Font = New Font(txtC2_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC2_UHF.Width = CInt(41)

        txtC2_VHF.Location = New System.Drawing.Point(224, 221)
        txtC2_VHF.Font = New Font(txtC2_VHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC2_VHF.Width = CInt(41)

        txtIDM_2.Location = New System.Drawing.Point(268, 221)
        txtIDM_2.Font = New Font(txtIDM_2.Font.FontFamily, 8, FontStyle.Regular)
        txtIDM_2.Width = CInt(41)

        txtTCN_2.Location = New System.Drawing.Point(311, 221)
        txtTCN_2.Font = New Font(txtTCN_2.Font.FontFamily, 8, FontStyle.Regular)
        txtTCN_2.Width = CInt(41)

        lblP_Task2.Location = New System.Drawing.Point(356, 221)
        lblP_Task2.Font = New Font(lblP_Task2.Font.FontFamily, 8, FontStyle.Regular)
        lblP_Task2.Width = CInt(84)
        lblP_Task2.Height = CInt(12)

        ' The third row is at 233, only 15 below the second, so rows 2 and 3 are the closest pair
        ' of call-sign rows. The fields follow at 236.
        rbnCallsign3.Location = New System.Drawing.Point(16, 233)
        rbnCallsign3.Font = New Font(rbnCallsign3.Font.FontFamily, 8, FontStyle.Regular)
        rbnCallsign3.Width = CInt(84)
        rbnCallsign3.Height = CInt(18)

        lblAC3.Location = New System.Drawing.Point(103, 236)
        lblAC3.Font = New Font(lblAC3.Font.FontFamily, 6.75, FontStyle.Regular)
        lblAC3.Width = CInt(78)
        lblAC3.Height = CInt(12)

        ' Row 3's fields repeat the same four x values at y 236.
        txtC3_UHF.Location = New System.Drawing.Point(180, 236)
        txtC3_UHF.Font = New Font(txtC3_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC3_UHF.Width = CInt(41)

        txtC3_VHF.Location = New System.Drawing.Point(224, 236)
        txtC3_VHF.Font = New Font(txtC3_VHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC3_VHF.Width = CInt(41)

        txtIDM_3.Location = New System.Drawing.Point(268, 236)
        txtIDM_3.Font = New Font(txtIDM_3.Font.FontFamily, 8, FontStyle.Regular)
        txtIDM_3.Width = CInt(41)

        txtTCN_3.Location = New System.Drawing.Point(311, 236)
        txtTCN_3.Font = New Font(txtTCN_3.Font.FontFamily, 8, FontStyle.Regular)
        txtTCN_3.Width = CInt(41)

        lblP_Task3.Location = New System.Drawing.Point(356, 236)
        lblP_Task3.Font = New Font(lblP_Task3.Font.FontFamily, 8, FontStyle.Regular)
        lblP_Task3.Width = CInt(84)
        lblP_Task3.Height = CInt(12)

        ' The fourth row is at 249, 16 below the third. Its fields are at 252.
        rbnCallsign4.Location = New System.Drawing.Point(16, 249)
        rbnCallsign4.Font = New Font(rbnCallsign4.Font.FontFamily, 8, FontStyle.Regular)
        rbnCallsign4.Width = CInt(84)
        rbnCallsign4.Height = CInt(18)

        lblAC4.Location = New System.Drawing.Point(103, 252)
        lblAC4.Font = New Font(lblAC4.Font.FontFamily, 6.75, FontStyle.Regular)
        lblAC4.Width = CInt(78)
        lblAC4.Height = CInt(12)

        ' Row 4's fields at 252, again 3 px below their button.
        txtC4_UHF.Location = New System.Drawing.Point(180, 252)
        txtC4_UHF.Font = New Font(txtC4_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC4_UHF.Width = CInt(41)

        txtC4_VHF.Location = New System.Drawing.Point(224, 252)
        txtC4_VHF.Font = New Font(txtC4_VHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC4_VHF.Width = CInt(41)

        txtIDM_4.Location = New System.Drawing.Point(268, 252)
        txtIDM_4.Font = New Font(txtIDM_4.Font.FontFamily, 8, FontStyle.Regular)
        txtIDM_4.Width = CInt(41)

        txtTCN_4.Location = New System.Drawing.Point(311, 252)
        txtTCN_4.Font = New Font(txtTCN_4.Font.FontFamily, 8, FontStyle.Regular)
        txtTCN_4.Width = CInt(41)

        lblP_Task4.Location = New System.Drawing.Point(356, 252)
        lblP_Task4.Font = New Font(lblP_Task4.Font.FontFamily, 8, FontStyle.Regular)
        lblP_Task4.Width = CInt(84)
        lblP_Task4.Height = CInt(12)

        ' This is the fifth and last call-sign row, at 265. lblAC5 and lblP_Task5 in this row end
        ' at 268 + 12 = 280, 3 px above lblFormation at 283.
        rbnCallsign5.Location = New System.Drawing.Point(16, 265)
        rbnCallsign5.Font = New Font(rbnCallsign5.Font.FontFamily, 8, FontStyle.Regular)
        rbnCallsign5.Width = CInt(84)
        rbnCallsign5.Height = CInt(18)

        lblAC5.Location = New System.Drawing.Point(103, 268)
        lblAC5.Font = New Font(lblAC5.Font.FontFamily, 6.75, FontStyle.Regular)
        lblAC5.Width = CInt(78)
        lblAC5.Height = CInt(12)

        txtC5_UHF.Location = New System.Drawing.Point(180, 268)
        txtC5_UHF.Font = New Font(txtC5_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC5_UHF.Width = CInt(41)

        txtC5_VHF.Location = New System.Drawing.Point(224, 268)
        txtC5_VHF.Font = New Font(txtC5_VHF.Font.FontFamily, 8, FontStyle.Regular)
        txtC5_VHF.Width = CInt(41)

        txtIDM_5.Location = New System.Drawing.Point(268, 268)
        txtIDM_5.Font = New Font(txtIDM_5.Font.FontFamily, 8, FontStyle.Regular)
        txtIDM_5.Width = CInt(41)

        txtTCN_5.Location = New System.Drawing.Point(311, 268)
        txtTCN_5.Font = New Font(txtTCN_5.Font.FontFamily, 8, FontStyle.Regular)
        txtTCN_5.Width = CInt(41)

        lblP_Task5.Location = New System.Drawing.Point(356, 268)
        ' The last task field, which also ends at 440 like the four above it.
        lblP_Task5.Font = New Font(lblP_Task5.Font.FontFamily, 8, FontStyle.Regular)
        lblP_Task5.Width = CInt(84)
        lblP_Task5.Height = CInt(12)

        ' lblFormation shares x 399 with the txtFormation column and sits 16 px above the first
        ' route row (283 against 299). It is the one column heading this method places, so moving
        ' the Formation column means moving this label too.
        lblFormation.Location = New System.Drawing.Point(399, 283)
        lblFormation.Font = New Font(lblFormation.Font.FontFamily, 8, FontStyle.Regular)
        ' 43 wide, spanning 399 to 442, one pixel short of the 443 right edge of the txtFormation
        ' fields below it.
        lblFormation.Width = CInt(43)
        ' A 13-pixel heading from 283 ends at 296, 3 px above the first route row at 299.
        lblFormation.Height = CInt(13)

        ' The route table has 24 rows, from y 299 down to 661. The steps between rows are 15 or 16
        ' px, and one step (613 to 630) is 17, for an average of (661 − 299) / 23 ≈ 15.7 px.
        ' Adding or removing a row means shifting the y of every row after it by hand. Columns:
        ' Action 44 to 100, TOS 101 to 181, Hdg 180 to 220, Dist 223 to 263, Kias 267 to 309, Alt
        ' 312 to 352, Fuel 356 to 397, Formation 399 to 443. Only the lbl fields in a row get a
        ' height; the Kias, Fuel and Formation fields keep the height they already have.
        lblAction1.Location = New System.Drawing.Point(44, 299)
        lblAction1.Font = New Font(lblAction1.Font.FontFamily, 8, FontStyle.Regular)
        ' Action is 56 wide, from 44 to 100. 44 is also the card x of the flight radio buttons (41
        ' + 3), so the route table and the flight buttons share a left edge.
        lblAction1.Width = CInt(56)
        lblAction1.Height = CInt(12)

        ' TOS at 101 starts 1 px after the Action field ends at 100.
        lblTOS1.Location = New System.Drawing.Point(101, 299)
        lblTOS1.Font = New Font(lblTOS1.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS1.Width = CInt(80)
        lblTOS1.Height = CInt(12)

        lblHdg1.Location = New System.Drawing.Point(180, 299)
        lblHdg1.Font = New Font(lblHdg1.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg1.Width = CInt(40)
        lblHdg1.Height = CInt(12)

        ' Dist at 223 starts 3 px after Hdg ends at 220, and itself ends at 263.
        lblDist1.Location = New System.Drawing.Point(223, 299)
        lblDist1.Font = New Font(lblDist1.Font.FontFamily, 8, FontStyle.Regular)
        lblDist1.Width = CInt(40)
        lblDist1.Height = CInt(12)

        ' The Kias fields are 42 wide, one more than the other route columns. 267 + 42 = 309
        ' leaves 3 px before Alt at 312.
        txtKias1.Location = New System.Drawing.Point(267, 299)
        txtKias1.Font = New Font(txtKias1.Font.FontFamily, 8, FontStyle.Regular)
        ' Kias is the only 42-wide route column; Hdg, Dist and Alt are 40 and Fuel is 41.
        txtKias1.Width = CInt(42)

        ' The Alt column starts at 312, 1 px right of the 311 used for the Elv and Lnd columns
        ' above it.
        lblAlt1.Location = New System.Drawing.Point(312, 299)
        lblAlt1.Font = New Font(lblAlt1.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt1.Width = CInt(40)
        lblAlt1.Height = CInt(12)

        ' Fuel shares x 356 with the runway, Lsr and task columns above, so that x is a common
        ' left edge from the departure row down to the last route row.
        txtFuel1.Location = New System.Drawing.Point(356, 299)
        txtFuel1.Font = New Font(txtFuel1.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel1.Width = CInt(41)

        ' Formation at 399 and 44 wide matches the Mode23 column exactly, ending at 443.
        txtFormation1.Location = New System.Drawing.Point(399, 299)
        txtFormation1.Font = New Font(txtFormation1.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation1.Width = CInt(44)

        ' Row 2 is 15 px below row 1 (299 to 314). Every route row repeats row 1's eight x values
        ' and widths; only y differs.
        lblAction2.Location = New System.Drawing.Point(44, 314)
        lblAction2.Font = New Font(lblAction2.Font.FontFamily, 8, FontStyle.Regular)
        lblAction2.Width = CInt(56)
        lblAction2.Height = CInt(12)

        lblTOS2.Location = New System.Drawing.Point(101, 314)
        lblTOS2.Font = New Font(lblTOS2.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS2.Width = CInt(80)
        lblTOS2.Height = CInt(12)

        lblHdg2.Location = New System.Drawing.Point(180, 314)
        lblHdg2.Font = New Font(lblHdg2.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg2.Width = CInt(40)
        lblHdg2.Height = CInt(12)

        lblDist2.Location = New System.Drawing.Point(223, 314)
        lblDist2.Font = New Font(lblDist2.Font.FontFamily, 8, FontStyle.Regular)
        lblDist2.Width = CInt(40)
        lblDist2.Height = CInt(12)

        txtKias2.Location = New System.Drawing.Point(267, 314)
        txtKias2.Font = New Font(txtKias2.Font.FontFamily, 8, FontStyle.Regular)
        txtKias2.Width = CInt(42)

        lblAlt2.Location = New System.Drawing.Point(312, 314)
        lblAlt2.Font = New Font(lblAlt2.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt2.Width = CInt(40)
        lblAlt2.Height = CInt(12)

        txtFuel2.Location = New System.Drawing.Point(356, 314)
        txtFuel2.Font = New Font(txtFuel2.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel2.Width = CInt(41)

        txtFormation2.Location = New System.Drawing.Point(399, 314)
        txtFormation2.Font = New Font(txtFormation2.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation2.Width = CInt(44)

        ' Row 3 is at 330, a 16-pixel step. Steps of 15 and 16 mix with no fixed pattern, so no
        ' row's y can be worked out as 299 plus a multiple of a single step. Each row's literal
        ' has to be read as it stands.
        lblAction3.Location = New System.Drawing.Point(44, 330)
        lblAction3.Font = New Font(lblAction3.Font.FontFamily, 8, FontStyle.Regular)
        lblAction3.Width = CInt(56)
        lblAction3.Height = CInt(12)

        lblTOS3.Location = New System.Drawing.Point(101, 330)
        lblTOS3.Font = New Font(lblTOS3.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS3.Width = CInt(80)
        lblTOS3.Height = CInt(12)

        lblHdg3.Location = New System.Drawing.Point(180, 330)
        lblHdg3.Font = New Font(lblHdg3.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg3.Width = CInt(40)
        lblHdg3.Height = CInt(12)

        lblDist3.Location = New System.Drawing.Point(223, 330)
        lblDist3.Font = New Font(lblDist3.Font.FontFamily, 8, FontStyle.Regular)
        lblDist3.Width = CInt(40)
        lblDist3.Height = CInt(12)

        txtKias3.Location = New System.Drawing.Point(267, 330)
        txtKias3.Font = New Font(txtKias3.Font.FontFamily, 8, FontStyle.Regular)
        txtKias3.Width = CInt(42)

        lblAlt3.Location = New System.Drawing.Point(312, 330)
        lblAlt3.Font = New Font(lblAlt3.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt3.Width = CInt(40)
        lblAlt3.Height = CInt(12)

        txtFuel3.Location = New System.Drawing.Point(356, 330)
        txtFuel3.Font = New Font(txtFuel3.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel3.Width = CInt(41)

        txtFormation3.Location = New System.Drawing.Point(399, 330)
        txtFormation3.Font = New Font(txtFormation3.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation3.Width = CInt(44)

        ' Row 4 is at 345, 15 below row 3.
        lblAction4.Location = New System.Drawing.Point(44, 345)
        lblAction4.Font = New Font(lblAction4.Font.FontFamily, 8, FontStyle.Regular)
        lblAction4.Width = CInt(56)
        lblAction4.Height = CInt(12)

        lblTOS4.Location = New System.Drawing.Point(101, 345)
        lblTOS4.Font = New Font(lblTOS4.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS4.Width = CInt(80)
        lblTOS4.Height = CInt(12)

        lblHdg4.Location = New System.Drawing.Point(180, 345)
        lblHdg4.Font = New Font(lblHdg4.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg4.Width = CInt(40)
        lblHdg4.Height = CInt(12)

        lblDist4.Location = New System.Drawing.Point(223, 345)
        lblDist4.Font = New Font(lblDist4.Font.FontFamily, 8, FontStyle.Regular)
        lblDist4.Width = CInt(40)
        lblDist4.Height = CInt(12)

        txtKias4.Location = New System.Drawing.Point(267, 345)
        txtKias4.Font = New Font(txtKias4.Font.FontFamily, 8, FontStyle.Regular)
        txtKias4.Width = CInt(42)

        lblAlt4.Location = New System.Drawing.Point(312, 345)
        lblAlt4.Font = New Font(lblAlt4.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt4.Width = CInt(40)
        lblAlt4.Height = CInt(12)

        txtFuel4.Location = New System.Drawing.Point(356, 345)
        txtFuel4.Font = New Font(txtFuel4.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel4.Width = CInt(41)

        txtFormation4.Location = New System.Drawing.Point(399, 345)
        txtFormation4.Font = New Font(txtFormation4.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation4.Width = CInt(44)

        ' Row 5 is at 361, 16 below row 4.
        lblAction5.Location = New System.Drawing.Point(44, 361)
        lblAction5.Font = New Font(lblAction5.Font.FontFamily, 8, FontStyle.Regular)
        lblAction5.Width = CInt(56)
        lblAction5.Height = CInt(12)

        lblTOS5.Location = New System.Drawing.Point(101, 361)
        lblTOS5.Font = New Font(lblTOS5.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS5.Width = CInt(80)
        lblTOS5.Height = CInt(12)

        lblHdg5.Location = New System.Drawing.Point(180, 361)
        lblHdg5.Font = New Font(lblHdg5.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg5.Width = CInt(40)
        lblHdg5.Height = CInt(12)

        lblDist5.Location = New System.Drawing.Point(223, 361)
        lblDist5.Font = New Font(lblDist5.Font.FontFamily, 8, FontStyle.Regular)
        lblDist5.Width = CInt(40)
        lblDist5.Height = CInt(12)

        txtKias5.Location = New System.Drawing.Point(267, 361)
        txtKias5.Font = New Font(txtKias5.Font.FontFamily, 8, FontStyle.Regular)
        txtKias5.Width = CInt(42)

        lblAlt5.Location = New System.Drawing.Point(312, 361)
        lblAlt5.Font = New Font(lblAlt5.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt5.Width = CInt(40)
        lblAlt5.Height = CInt(12)

        txtFuel5.Location = New System.Drawing.Point(356, 361)
        txtFuel5.Font = New Font(txtFuel5.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel5.Width = CInt(41)

        txtFormation5.Location = New System.Drawing.Point(399, 361)
        txtFormation5.Font = New Font(txtFormation5.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation5.Width = CInt(44)

        ' Row 6 is at 377. Rows 5, 6 and 7 (361, 377, 393) run on an even 16-pixel step.
        lblAction6.Location = New System.Drawing.Point(44, 377)
        lblAction6.Font = New Font(lblAction6.Font.FontFamily, 8, FontStyle.Regular)
        lblAction6.Width = CInt(56)
        lblAction6.Height = CInt(12)

        lblTOS6.Location = New System.Drawing.Point(101, 377)
        lblTOS6.Font = New Font(lblTOS6.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS6.Width = CInt(80)
        lblTOS6.Height = CInt(12)

        lblHdg6.Location = New System.Drawing.Point(180, 377)
        lblHdg6.Font = New Font(lblHdg6.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg6.Width = CInt(40)
        lblHdg6.Height = CInt(12)

        lblDist6.Location = New System.Drawing.Point(223, 377)
        lblDist6.Font = New Font(lblDist6.Font.FontFamily, 8, FontStyle.Regular)
        lblDist6.Width = CInt(40)
        lblDist6.Height = CInt(12)

        txtKias6.Location = New System.Drawing.Point(267, 377)
        txtKias6.Font = New Font(txtKias6.Font.FontFamily, 8, FontStyle.Regular)
        txtKias6.Width = CInt(42)

        lblAlt6.Location = New System.Drawing.Point(312, 377)
        lblAlt6.Font = New Font(lblAlt6.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt6.Width = CInt(40)
        lblAlt6.Height = CInt(12)

        txtFuel6.Location = New System.Drawing.Point(356, 377)
        txtFuel6.Font = New Font(txtFuel6.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel6.Width = CInt(41)

        txtFormation6.Location = New System.Drawing.Point(399, 377)
        txtFormation6.Font = New Font(txtFormation6.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation6.Width = CInt(44)

        ' Row 7 is at 393. Its labels end at 393 + 12 = 405, 3 px above row 8.
        lblAction7.Location = New System.Drawing.Point(44, 393)
        lblAction7.Font = New Font(lblAction7.Font.FontFamily, 8, FontStyle.Regular)
        lblAction7.Width = CInt(56)
        lblAction7.Height = CInt(12)


        lblTOS7.Location = New System.Drawing.Point(101, 393)
        lblTOS7.Font = New Font(lblTOS7.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS7.Width = CInt(80)
        lblTOS7.Height = CInt(12)

        lblHdg7.Location = New System.Drawing.Point(180, 393)
        lblHdg7.Font = New Font(lblHdg7.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg7.Width = CInt(40)
        lblHdg7.Height = CInt(12)

        lblDist7.Location = New System.Drawing.Point(223, 393)
        lblDist7.Font = New Font(lblDist7.Font.FontFamily, 8, FontStyle.Regular)
        lblDist7.Width = CInt(40)
        lblDist7.Height = CInt(12)

        txtKias7.Location = New System.Drawing.Point(267, 393)
        txtKias7.Font = New Font(txtKias7.Font.FontFamily, 8, FontStyle.Regular)
        txtKias7.Width = CInt(42)

        lblAlt7.Location = New System.Drawing.Point(312, 393)
        lblAlt7.Font = New Font(lblAlt7.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt7.Width = CInt(40)
        lblAlt7.Height = CInt(12)

        txtFuel7.Location = New System.Drawing.Point(356, 393)
        txtFuel7.Font = New Font(txtFuel7.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel7.Width = CInt(41)

        txtFormation7.Location = New System.Drawing.Point(399, 393)
        txtFormation7.Font = New Font(txtFormation7.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation7.Width = CInt(44)


        ' Row 8 is at 408, 15 below row 7.
        lblAction8.Location = New System.Drawing.Point(44, 408)
        lblAction8.Font = New Font(lblAction8.Font.FontFamily, 8, FontStyle.Regular)
        lblAction8.Width = CInt(56)
        lblAction8.Height = CInt(12)

        lblTOS8.Location = New System.Drawing.Point(101, 408)
        lblTOS8.Font = New Font(lblTOS8.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS8.Width = CInt(80)
        lblTOS8.Height = CInt(12)

        lblHdg8.Location = New System.Drawing.Point(180, 408)
        lblHdg8.Font = New Font(lblHdg8.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg8.Width = CInt(40)
        lblHdg8.Height = CInt(12)

        lblDist8.Location = New System.Drawing.Point(223, 408)
        lblDist8.Font = New Font(lblDist8.Font.FontFamily, 8, FontStyle.Regular)
        lblDist8.Width = CInt(40)
        lblDist8.Height = CInt(12)

        txtKias8.Location = New System.Drawing.Point(267, 408)
        txtKias8.Font = New Font(txtKias8.Font.FontFamily, 8, FontStyle.Regular)
        txtKias8.Width = CInt(42)

        lblAlt8.Location = New System.Drawing.Point(312, 408)
        lblAlt8.Font = New Font(lblAlt8.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt8.Width = CInt(40)
        lblAlt8.Height = CInt(12)

        txtFuel8.Location = New System.Drawing.Point(356, 408)
        txtFuel8.Font = New Font(txtFuel8.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel8.Width = CInt(41)

        txtFormation8.Location = New System.Drawing.Point(399, 408)
        txtFormation8.Font = New Font(txtFormation8.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation8.Width = CInt(44)

        ' Row 9 is at 424, 16 below row 8.
        lblAction9.Location = New System.Drawing.Point(44, 424)
        lblAction9.Font = New Font(lblAction9.Font.FontFamily, 8, FontStyle.Regular)
        lblAction9.Width = CInt(56)
        lblAction9.Height = CInt(12)

        lblTOS9.Location = New System.Drawing.Point(101, 424)
        lblTOS9.Font = New Font(lblTOS9.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS9.Width = CInt(80)
        lblTOS9.Height = CInt(12)

        lblHdg9.Location = New System.Drawing.Point(180, 424)
        lblHdg9.Font = New Font(lblHdg9.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg9.Width = CInt(40)
        lblHdg9.Height = CInt(12)

        lblDist9.Location = New System.Drawing.Point(223, 424)
        lblDist9.Font = New Font(lblDist9.Font.FontFamily, 8, FontStyle.Regular)
        lblDist9.Width = CInt(40)
        lblDist9.Height = CInt(12)

        txtKias9.Location = New System.Drawing.Point(267, 424)
        txtKias9.Font = New Font(txtKias9.Font.FontFamily, 8, FontStyle.Regular)
        txtKias9.Width = CInt(42)

        lblAlt9.Location = New System.Drawing.Point(312, 424)
        lblAlt9.Font = New Font(lblAlt9.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt9.Width = CInt(40)
        lblAlt9.Height = CInt(12)

        txtFuel9.Location = New System.Drawing.Point(356, 424)
        txtFuel9.Font = New Font(txtFuel9.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel9.Width = CInt(41)

        txtFormation9.Location = New System.Drawing.Point(399, 424)
        txtFormation9.Font = New Font(txtFormation9.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation9.Width = CInt(44)

        ' Row 10 is at 440, 141 px below row 1: nine steps averaging about 15.7 px.
        lblAction10.Location = New System.Drawing.Point(44, 440)
        lblAction10.Font = New Font(lblAction10.Font.FontFamily, 8, FontStyle.Regular)
        lblAction10.Width = CInt(56)
        lblAction10.Height = CInt(12)

        lblTOS10.Location = New System.Drawing.Point(101, 440)
        lblTOS10.Font = New Font(lblTOS10.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS10.Width = CInt(80)
        lblTOS10.Height = CInt(12)

        lblHdg10.Location = New System.Drawing.Point(180, 440)
        lblHdg10.Font = New Font(lblHdg10.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg10.Width = CInt(40)
        lblHdg10.Height = CInt(12)

        lblDist10.Location = New System.Drawing.Point(223, 440)
        lblDist10.Font = New Font(lblDist10.Font.FontFamily, 8, FontStyle.Regular)
        lblDist10.Width = CInt(40)
        lblDist10.Height = CInt(12)

        txtKias10.Location = New System.Drawing.Point(267, 440)
        txtKias10.Font = New Font(txtKias10.Font.FontFamily, 8, FontStyle.Regular)
        txtKias10.Width = CInt(42)

        lblAlt10.Location = New System.Drawing.Point(312, 440)
        lblAlt10.Font = New Font(lblAlt10.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt10.Width = CInt(40)
        lblAlt10.Height = CInt(12)

        txtFuel10.Location = New System.Drawing.Point(356, 440)
        txtFuel10.Font = New Font(txtFuel10.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel10.Width = CInt(41)

        txtFormation10.Location = New System.Drawing.Point(399, 440)
        txtFormation10.Font = New Font(txtFormation10.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation10.Width = CInt(44)

        ' Row 11 is at 456, 16 below row 10.
        lblAction11.Location = New System.Drawing.Point(44, 456)
        lblAction11.Font = New Font(lblAction11.Font.FontFamily, 8, FontStyle.Regular)
        lblAction11.Width = CInt(56)
        lblAction11.Height = CInt(12)

        lblTOS11.Location = New System.Drawing.Point(101, 456)
        lblTOS11.Font = New Font(lblTOS11.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS11.Width = CInt(80)
        lblTOS11.Height = CInt(12)

        lblHdg11.Location = New System.Drawing.Point(180, 456)
        lblHdg11.Font = New Font(lblHdg11.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg11.Width = CInt(40)
        lblHdg11.Height = CInt(12)

        lblDist11.Location = New System.Drawing.Point(223, 456)
        lblDist11.Font = New Font(lblDist11.Font.FontFamily, 8, FontStyle.Regular)
        lblDist11.Width = CInt(40)
        lblDist11.Height = CInt(12)

        txtKias11.Location = New System.Drawing.Point(267, 456)
        txtKias11.Font = New Font(txtKias11.Font.FontFamily, 8, FontStyle.Regular)
        txtKias11.Width = CInt(42)

        lblAlt11.Location = New System.Drawing.Point(312, 456)
        lblAlt11.Font = New Font(lblAlt11.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt11.Width = CInt(40)
        lblAlt11.Height = CInt(12)

        txtFuel11.Location = New System.Drawing.Point(356, 456)
        txtFuel11.Font = New Font(txtFuel11.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel11.Width = CInt(41)

        txtFormation11.Location = New System.Drawing.Point(399, 456)
        txtFormation11.Font = New Font(txtFormation11.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation11.Width = CInt(44)

        ' Row 12 is at 471, 15 below row 11.
        lblAction12.Location = New System.Drawing.Point(44, 471)
        lblAction12.Font = New Font(lblAction12.Font.FontFamily, 8, FontStyle.Regular)
        lblAction12.Width = CInt(56)
        lblAction12.Height = CInt(12)

        lblTOS12.Location = New System.Drawing.Point(101, 471)
        lblTOS12.Font = New Font(lblTOS12.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS12.Width = CInt(80)
        lblTOS12.Height = CInt(12)

        lblHdg12.Location = New System.Drawing.Point(180, 471)
        lblHdg12.Font = New Font(lblHdg12.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg12.Width = CInt(40)
        lblHdg12.Height = CInt(12)

        lblDist12.Location = New System.Drawing.Point(223, 471)
        lblDist12.Font = New Font(lblDist12.Font.FontFamily, 8, FontStyle.Regular)
        lblDist12.Width = CInt(40)
        lblDist12.Height = CInt(12)

        txtKias12.Location = New System.Drawing.Point(267, 471)
        txtKias12.Font = New Font(txtKias12.Font.FontFamily, 8, FontStyle.Regular)
        txtKias12.Width = CInt(42)

        lblAlt12.Location = New System.Drawing.Point(312, 471)
        lblAlt12.Font = New Font(lblAlt12.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt12.Width = CInt(40)
        lblAlt12.Height = CInt(12)

        txtFuel12.Location = New System.Drawing.Point(356, 471)
        txtFuel12.Font = New Font(txtFuel12.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel12.Width = CInt(41)

        txtFormation12.Location = New System.Drawing.Point(399, 471)
        txtFormation12.Font = New Font(txtFormation12.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation12.Width = CInt(44)

        ' Row 13 is at 487, 188 px below row 1 and 174 px above the last row at 661.
        lblAction13.Location = New System.Drawing.Point(44, 487)
        lblAction13.Font = New Font(lblAction13.Font.FontFamily, 8, FontStyle.Regular)
        lblAction13.Width = CInt(56)
        lblAction13.Height = CInt(12)

        lblTOS13.Location = New System.Drawing.Point(101, 487)
        lblTOS13.Font = New Font(lblTOS13.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS13.Width = CInt(80)
        lblTOS13.Height = CInt(12)

        lblHdg13.Location = New System.Drawing.Point(180, 487)
        lblHdg13.Font = New Font(lblHdg13.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg13.Width = CInt(40)
        lblHdg13.Height = CInt(12)

        lblDist13.Location = New System.Drawing.Point(223, 487)
        lblDist13.Font = New Font(lblDist13.Font.FontFamily, 8, FontStyle.Regular)
        lblDist13.Width = CInt(40)
        lblDist13.Height = CInt(12)

        txtKias13.Location = New System.Drawing.Point(267, 487)
        txtKias13.Font = New Font(txtKias13.Font.FontFamily, 8, FontStyle.Regular)
        txtKias13.Width = CInt(42)

        lblAlt13.Location = New System.Drawing.Point(312, 487)
        lblAlt13.Font = New Font(lblAlt13.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt13.Width = CInt(40)
        lblAlt13.Height = CInt(12)

        txtFuel13.Location = New System.Drawing.Point(356, 487)
        txtFuel13.Font = New Font(txtFuel13.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel13.Width = CInt(41)

        txtFormation13.Location = New System.Drawing.Point(399, 487)
        txtFormation13.Font = New Font(txtFormation13.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation13.Width = CInt(44)

        ' Row 14 is at 503. From row 13 to row 18 the table runs on five straight 16-pixel steps
        ' (487, 503, 519, 535, 551, 567).
        lblAction14.Location = New System.Drawing.Point(44, 503)
        lblAction14.Font = New Font(lblAction14.Font.FontFamily, 8, FontStyle.Regular)
        lblAction14.Width = CInt(56)
        lblAction14.Height = CInt(12)

        lblTOS14.Location = New System.Drawing.Point(101, 503)
        lblTOS14.Font = New Font(lblTOS14.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS14.Width = CInt(80)
        lblTOS14.Height = CInt(12)

        lblHdg14.Location = New System.Drawing.Point(180, 503)
        lblHdg14.Font = New Font(lblHdg14.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg14.Width = CInt(40)
        lblHdg14.Height = CInt(12)

        lblDist14.Location = New System.Drawing.Point(223, 503)
        lblDist14.Font = New Font(lblDist14.Font.FontFamily, 8, FontStyle.Regular)
        lblDist14.Width = CInt(40)
        lblDist14.Height = CInt(12)

        txtKias14.Location = New System.Drawing.Point(267, 503)
        txtKias14.Font = New Font(txtKias14.Font.FontFamily, 8, FontStyle.Regular)
        txtKias14.Width = CInt(42)

        lblAlt14.Location = New System.Drawing.Point(312, 503)
        lblAlt14.Font = New Font(lblAlt14.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt14.Width = CInt(40)
        lblAlt14.Height = CInt(12)

        txtFuel14.Location = New System.Drawing.Point(356, 503)
        txtFuel14.Font = New Font(txtFuel14.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel14.Width = CInt(41)

        txtFormation14.Location = New System.Drawing.Point(399, 503)
        txtFormation14.Font = New Font(txtFormation14.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation14.Width = CInt(44)

        ' Row 15 is at 519.
        lblAction15.Location = New System.Drawing.Point(44, 519)
        lblAction15.Font = New Font(lblAction15.Font.FontFamily, 8, FontStyle.Regular)
        lblAction15.Width = CInt(56)
        lblAction15.Height = CInt(12)

        lblTOS15.Location = New System.Drawing.Point(101, 519)
        lblTOS15.Font = New Font(lblTOS15.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS15.Width = CInt(80)
        lblTOS15.Height = CInt(12)

        lblHdg15.Location = New System.Drawing.Point(180, 519)
        lblHdg15.Font = New Font(lblHdg15.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg15.Width = CInt(40)
        lblHdg15.Height = CInt(12)

        lblDist15.Location = New System.Drawing.Point(223, 519)
        lblDist15.Font = New Font(lblDist15.Font.FontFamily, 8, FontStyle.Regular)
        lblDist15.Width = CInt(40)
        lblDist15.Height = CInt(12)

        txtKias15.Location = New System.Drawing.Point(267, 519)
        txtKias15.Font = New Font(txtKias15.Font.FontFamily, 8, FontStyle.Regular)
        txtKias15.Width = CInt(42)

        lblAlt15.Location = New System.Drawing.Point(312, 519)
        lblAlt15.Font = New Font(lblAlt15.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt15.Width = CInt(40)
        lblAlt15.Height = CInt(12)

        txtFuel15.Location = New System.Drawing.Point(356, 519)
        txtFuel15.Font = New Font(txtFuel15.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel15.Width = CInt(41)

        txtFormation15.Location = New System.Drawing.Point(399, 519)
        txtFormation15.Font = New Font(txtFormation15.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation15.Width = CInt(44)

        ' Row 16 is at 535.
        lblAction16.Location = New System.Drawing.Point(44, 535)
        lblAction16.Font = New Font(lblAction16.Font.FontFamily, 8, FontStyle.Regular)
        lblAction16.Width = CInt(56)
        lblAction16.Height = CInt(12)

        lblTOS16.Location = New System.Drawing.Point(101, 535)
        lblTOS16.Font = New Font(lblTOS16.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS16.Width = CInt(80)
        lblTOS16.Height = CInt(12)

        lblHdg16.Location = New System.Drawing.Point(180, 535)
        lblHdg16.Font = New Font(lblHdg16.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg16.Width = CInt(40)
        lblHdg16.Height = CInt(12)

        lblDist16.Location = New System.Drawing.Point(223, 535)
        lblDist16.Font = New Font(lblDist16.Font.FontFamily, 8, FontStyle.Regular)
        lblDist16.Width = CInt(40)
        lblDist16.Height = CInt(12)

        txtKias16.Location = New System.Drawing.Point(267, 535)
        txtKias16.Font = New Font(txtKias16.Font.FontFamily, 8, FontStyle.Regular)
        txtKias16.Width = CInt(42)

        lblAlt16.Location = New System.Drawing.Point(312, 535)
        lblAlt16.Font = New Font(lblAlt16.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt16.Width = CInt(40)
        lblAlt16.Height = CInt(12)

        txtFuel16.Location = New System.Drawing.Point(356, 535)
        txtFuel16.Font = New Font(txtFuel16.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel16.Width = CInt(41)

        txtFormation16.Location = New System.Drawing.Point(399, 535)
        txtFormation16.Font = New Font(txtFormation16.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation16.Width = CInt(44)

        ' Row 17 is at 551.
        lblAction17.Location = New System.Drawing.Point(44, 551)
        lblAction17.Font = New Font(lblAction17.Font.FontFamily, 8, FontStyle.Regular)
        lblAction17.Width = CInt(56)
        lblAction17.Height = CInt(12)

        lblTOS17.Location = New System.Drawing.Point(101, 551)
        lblTOS17.Font = New Font(lblTOS17.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS17.Width = CInt(80)
        lblTOS17.Height = CInt(12)

        lblHdg17.Location = New System.Drawing.Point(180, 551)
        lblHdg17.Font = New Font(lblHdg17.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg17.Width = CInt(40)
        lblHdg17.Height = CInt(12)

        lblDist17.Location = New System.Drawing.Point(223, 551)
        lblDist17.Font = New Font(lblDist17.Font.FontFamily, 8, FontStyle.Regular)
        lblDist17.Width = CInt(40)
        lblDist17.Height = CInt(12)

        txtKias17.Location = New System.Drawing.Point(267, 551)
        txtKias17.Font = New Font(txtKias17.Font.FontFamily, 8, FontStyle.Regular)
        txtKias17.Width = CInt(42)

        lblAlt17.Location = New System.Drawing.Point(312, 551)
        lblAlt17.Font = New Font(lblAlt17.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt17.Width = CInt(40)
        lblAlt17.Height = CInt(12)

        txtFuel17.Location = New System.Drawing.Point(356, 551)
        txtFuel17.Font = New Font(txtFuel17.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel17.Width = CInt(41)

        txtFormation17.Location = New System.Drawing.Point(399, 551)
        txtFormation17.Font = New Font(txtFormation17.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation17.Width = CInt(44)


        ' Row 18 is at 567, the end of the run of even 16-pixel steps.
        lblAction18.Location = New System.Drawing.Point(44, 567)
        lblAction18.Font = New Font(lblAction18.Font.FontFamily, 8, FontStyle.Regular)
        lblAction18.Width = CInt(56)
        lblAction18.Height = CInt(12)

        lblTOS18.Location = New System.Drawing.Point(101, 567)
        lblTOS18.Font = New Font(lblTOS18.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS18.Width = CInt(80)
        lblTOS18.Height = CInt(12)

        lblHdg18.Location = New System.Drawing.Point(180, 567)
        lblHdg18.Font = New Font(lblHdg18.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg18.Width = CInt(40)
        lblHdg18.Height = CInt(12)

        lblDist18.Location = New System.Drawing.Point(223, 567)
        lblDist18.Font = New Font(lblDist18.Font.FontFamily, 8, FontStyle.Regular)
        lblDist18.Width = CInt(40)
        lblDist18.Height = CInt(12)

        txtKias18.Location = New System.Drawing.Point(267, 567)
        txtKias18.Font = New Font(txtKias18.Font.FontFamily, 8, FontStyle.Regular)
        txtKias18.Width = CInt(42)

        lblAlt18.Location = New System.Drawing.Point(312, 567)
        lblAlt18.Font = New Font(lblAlt18.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt18.Width = CInt(40)
        lblAlt18.Height = CInt(12)

        txtFuel18.Location = New System.Drawing.Point(356, 567)
        txtFuel18.Font = New Font(txtFuel18.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel18.Width = CInt(41)

        txtFormation18.Location = New System.Drawing.Point(399, 567)
        txtFormation18.Font = New Font(txtFormation18.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation18.Width = CInt(44)

        ' Row 19 is at 582, 15 below row 18.
        lblAction19.Location = New System.Drawing.Point(44, 582)
        lblAction19.Font = New Font(lblAction19.Font.FontFamily, 8, FontStyle.Regular)
        lblAction19.Width = CInt(56)
        lblAction19.Height = CInt(12)

        lblTOS19.Location = New System.Drawing.Point(101, 582)
        lblTOS19.Font = New Font(lblTOS19.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS19.Width = CInt(80)
        lblTOS19.Height = CInt(12)

        lblHdg19.Location = New System.Drawing.Point(180, 582)
        lblHdg19.Font = New Font(lblHdg19.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg19.Width = CInt(40)
        lblHdg19.Height = CInt(12)

        lblDist19.Location = New System.Drawing.Point(223, 582)
        lblDist19.Font = New Font(lblDist19.Font.FontFamily, 8, FontStyle.Regular)
        lblDist19.Width = CInt(40)
        lblDist19.Height = CInt(12)

        txtKias19.Location = New System.Drawing.Point(267, 582)
        txtKias19.Font = New Font(txtKias19.Font.FontFamily, 8, FontStyle.Regular)
        txtKias19.Width = CInt(42)

        lblAlt19.Location = New System.Drawing.Point(312, 582)
        lblAlt19.Font = New Font(lblAlt19.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt19.Width = CInt(40)
        lblAlt19.Height = CInt(12)

        txtFuel19.Location = New System.Drawing.Point(356, 582)
        txtFuel19.Font = New Font(txtFuel19.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel19.Width = CInt(41)

        txtFormation19.Location = New System.Drawing.Point(399, 582)
        txtFormation19.Font = New Font(txtFormation19.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation19.Width = CInt(44)

        ' Row 20 is at 598, 16 below row 19.
        lblAction20.Location = New System.Drawing.Point(44, 598)
        lblAction20.Font = New Font(lblAction20.Font.FontFamily, 8, FontStyle.Regular)
        lblAction20.Width = CInt(56)
        lblAction20.Height = CInt(12)

        lblTOS20.Location = New System.Drawing.Point(101, 598)
        lblTOS20.Font = New Font(lblTOS20.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS20.Width = CInt(80)
        lblTOS20.Height = CInt(12)

        lblHdg20.Location = New System.Drawing.Point(180, 598)
        lblHdg20.Font = New Font(lblHdg20.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg20.Width = CInt(40)
        lblHdg20.Height = CInt(12)

        lblDist20.Location = New System.Drawing.Point(223, 598)
        lblDist20.Font = New Font(lblDist20.Font.FontFamily, 8, FontStyle.Regular)
        lblDist20.Width = CInt(40)
        lblDist20.Height = CInt(12)

        txtKias20.Location = New System.Drawing.Point(267, 598)
        txtKias20.Font = New Font(txtKias20.Font.FontFamily, 8, FontStyle.Regular)
        txtKias20.Width = CInt(42)

        lblAlt20.Location = New System.Drawing.Point(312, 598)
        lblAlt20.Font = New Font(lblAlt20.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt20.Width = CInt(40)
        lblAlt20.Height = CInt(12)

        txtFuel20.Location = New System.Drawing.Point(356, 598)
        txtFuel20.Font = New Font(txtFuel20.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel20.Width = CInt(41)

        txtFormation20.Location = New System.Drawing.Point(399, 598)
        txtFormation20.Font = New Font(txtFormation20.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation20.Width = CInt(44)

        ' Row 21 is at 613, 15 below row 20. The single 17-pixel step follows it.
        lblAction21.Location = New System.Drawing.Point(44, 613)
        lblAction21.Font = New Font(lblAction21.Font.FontFamily, 8, FontStyle.Regular)
        lblAction21.Width = CInt(56)
        lblAction21.Height = CInt(12)

        lblTOS21.Location = New System.Drawing.Point(101, 613)
        lblTOS21.Font = New Font(lblTOS21.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS21.Width = CInt(80)
        lblTOS21.Height = CInt(12)

        lblHdg21.Location = New System.Drawing.Point(180, 613)
        lblHdg21.Font = New Font(lblHdg21.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg21.Width = CInt(40)
        lblHdg21.Height = CInt(12)

        lblDist21.Location = New System.Drawing.Point(223, 613)
        lblDist21.Font = New Font(lblDist21.Font.FontFamily, 8, FontStyle.Regular)
        lblDist21.Width = CInt(40)
        lblDist21.Height = CInt(12)

        txtKias21.Location = New System.Drawing.Point(267, 613)
        txtKias21.Font = New Font(txtKias21.Font.FontFamily, 8, FontStyle.Regular)
        txtKias21.Width = CInt(42)

        lblAlt21.Location = New System.Drawing.Point(312, 613)
        lblAlt21.Font = New Font(lblAlt21.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt21.Width = CInt(40)
        lblAlt21.Height = CInt(12)

        txtFuel21.Location = New System.Drawing.Point(356, 613)
        txtFuel21.Font = New Font(txtFuel21.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel21.Width = CInt(41)

        txtFormation21.Location = New System.Drawing.Point(399, 613)
        txtFormation21.Font = New Font(txtFormation21.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation21.Width = CInt(44)

        ' This row is 17 px below the previous one, the only 17-pixel step in the table. It shifts
        ' every row after it by one more pixel than the usual 15 or 16.
        lblAction22.Location = New System.Drawing.Point(44, 630)
        lblAction22.Font = New Font(lblAction22.Font.FontFamily, 8, FontStyle.Regular)
        lblAction22.Width = CInt(56)
        lblAction22.Height = CInt(12)

        lblTOS22.Location = New System.Drawing.Point(101, 630)
        lblTOS22.Font = New Font(lblTOS22.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS22.Width = CInt(80)
        lblTOS22.Height = CInt(12)

        lblHdg22.Location = New System.Drawing.Point(180, 630)
        lblHdg22.Font = New Font(lblHdg22.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg22.Width = CInt(40)
        lblHdg22.Height = CInt(12)

        lblDist22.Location = New System.Drawing.Point(223, 630)
        lblDist22.Font = New Font(lblDist22.Font.FontFamily, 8, FontStyle.Regular)
        lblDist22.Width = CInt(40)
        lblDist22.Height = CInt(12)

        txtKias22.Location = New System.Drawing.Point(267, 630)
        txtKias22.Font = New Font(txtKias22.Font.FontFamily, 8, FontStyle.Regular)
        txtKias22.Width = CInt(42)

        lblAlt22.Location = New System.Drawing.Point(312, 630)
        lblAlt22.Font = New Font(lblAlt22.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt22.Width = CInt(40)
        lblAlt22.Height = CInt(12)

        txtFuel22.Location = New System.Drawing.Point(356, 630)
        txtFuel22.Font = New Font(txtFuel22.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel22.Width = CInt(41)

        txtFormation22.Location = New System.Drawing.Point(399, 630)
        txtFormation22.Font = New Font(txtFormation22.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation22.Width = CInt(44)

        ' Row 23 is at 645, 15 below row 22.
        lblAction23.Location = New System.Drawing.Point(44, 645)
        lblAction23.Font = New Font(lblAction23.Font.FontFamily, 8, FontStyle.Regular)
        lblAction23.Width = CInt(56)
        lblAction23.Height = CInt(12)

        lblTOS23.Location = New System.Drawing.Point(101, 645)
        lblTOS23.Font = New Font(lblTOS23.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS23.Width = CInt(80)
        lblTOS23.Height = CInt(12)

        lblHdg23.Location = New System.Drawing.Point(180, 645)
        lblHdg23.Font = New Font(lblHdg23.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg23.Width = CInt(40)
        lblHdg23.Height = CInt(12)

        lblDist23.Location = New System.Drawing.Point(223, 645)
        lblDist23.Font = New Font(lblDist23.Font.FontFamily, 8, FontStyle.Regular)
        lblDist23.Width = CInt(40)
        lblDist23.Height = CInt(12)

        txtKias23.Location = New System.Drawing.Point(267, 645)
        txtKias23.Font = New Font(txtKias23.Font.FontFamily, 8, FontStyle.Regular)
        txtKias23.Width = CInt(42)

        lblAlt23.Location = New System.Drawing.Point(312, 645)
        lblAlt23.Font = New Font(lblAlt23.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt23.Width = CInt(40)
        lblAlt23.Height = CInt(12)

        txtFuel23.Location = New System.Drawing.Point(356, 645)
        txtFuel23.Font = New Font(txtFuel23.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel23.Width = CInt(41)

        txtFormation23.Location = New System.Drawing.Point(399, 645)
        txtFormation23.Font = New Font(txtFormation23.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation23.Width = CInt(44)

        ' Row 24 at 661 is the last route row. Its labels end at 661 + 12 = 673, the lowest bottom
        ' edge this method sets.
        lblAction24.Location = New System.Drawing.Point(44, 661)
        lblAction24.Font = New Font(lblAction24.Font.FontFamily, 8, FontStyle.Regular)
        lblAction24.Width = CInt(56)
        lblAction24.Height = CInt(12)

        lblTOS24.Location = New System.Drawing.Point(101, 661)
        lblTOS24.Font = New Font(lblTOS24.Font.FontFamily, 8, FontStyle.Regular)
        lblTOS24.Width = CInt(80)
        lblTOS24.Height = CInt(12)

        lblHdg24.Location = New System.Drawing.Point(180, 661)
        lblHdg24.Font = New Font(lblHdg24.Font.FontFamily, 8, FontStyle.Regular)
        lblHdg24.Width = CInt(40)
        lblHdg24.Height = CInt(12)

        lblDist24.Location = New System.Drawing.Point(223, 661)
        lblDist24.Font = New Font(lblDist24.Font.FontFamily, 8, FontStyle.Regular)
        lblDist24.Width = CInt(40)
        lblDist24.Height = CInt(12)

        txtKias24.Location = New System.Drawing.Point(267, 661)
        txtKias24.Font = New Font(txtKias24.Font.FontFamily, 8, FontStyle.Regular)
        txtKias24.Width = CInt(42)

        lblAlt24.Location = New System.Drawing.Point(312, 661)
        lblAlt24.Font = New Font(lblAlt24.Font.FontFamily, 8, FontStyle.Regular)
        lblAlt24.Width = CInt(40)
        lblAlt24.Height = CInt(12)

        txtFuel24.Location = New System.Drawing.Point(356, 661)
        txtFuel24.Font = New Font(txtFuel24.Font.FontFamily, 8, FontStyle.Regular)
        txtFuel24.Width = CInt(41)

        ' This is the last field placed. The card's own size is not set here, so it has to be tall
        ' enough for the table's 673-pixel bottom wherever this layout is used.
        txtFormation24.Location = New System.Drawing.Point(399, 661)
        txtFormation24.Font = New Font(txtFormation24.Font.FontFamily, 8, FontStyle.Regular)
        txtFormation24.Width = CInt(44)

    End Sub

#End Region
End Class
