' Sets the position, size and usually a 12-point regular font for each of the data card's child
' controls, laying them out as a column from about x = 647 to x = 1265 on a 1920 x 1080 panel.
' SetScreen1920Right runs straight through with no inputs, branches or return value. It overwrites
' the Location, Width, Height and Font each control had before, so calling it again gives the same
' layout. Controls are placed block by block from top to bottom, and within each block on shared x
' columns with rows about 22 pixels apart. The only dependency between statements is that several
' fonts take their family from another control on the card.
Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every coordinate is a fixed pixel offset from the top-left of the control's parent, and
    ''' nothing here scales it. Font sizes are in points, so a DPI other than the one noted below
    ''' changes text size but not these boxes. Many rows end on the same right edge, x = 1265: 1199
    ''' + 66 for lblIntFuel, 1067 + 198 for txtTGT_Sec, 1138 + 127 for lblPullHdg and 1233 + 32 for
    ''' txtDor1. Widening any one of them pushes it past the others.
    ''' </summary>
    Private Sub SetScreen1920Right()

        'Standard WINDOWS Form screen resolution is 96 dpi
        'Wing Low Obs Panel is 1920 x 1080

        ''#1 Mission Information Block'''''''''''''''''''''''''''''
        lblCallsign1.Location = New Point(781, 22)
        ' The new Font keeps the control's current family and changes only size and style. Size 12
        ' is in points, which at 96 dpi is 12 x 96 / 72 = 16 pixels, leaving 2 of the 18-pixel
        ' Height set below. FontStyle.Regular also drops any bold or italic the control had.
        lblCallsign1.Font = New Font(lblCallsign1.Font.FontFamily, 12, FontStyle.Regular)
        lblCallsign1.Width = 88
        lblCallsign1.Height = 18

        lblPackage1.Location = New Point(940, 22)
        ' The family is read from lblCallsign1, whose font was replaced just above. Only size and
        ' style changed there, so the family is the same either way. A different family on
        ' lblCallsign1 would carry over to lblPackage1 and lblMission.
        lblPackage1.Font = New Font(lblCallsign1.Font.FontFamily, 12, FontStyle.Regular)
        lblPackage1.Width = 58
        lblPackage1.Height = 18

        lblMission.Location = New Point(1070, 22)
        lblMission.Font = New Font(lblCallsign1.Font.FontFamily, 12, FontStyle.Regular)
        lblMission.Width = 194
        lblMission.Height = 18

        lblTOSpec.Location = New Point(1067, 45)
        lblTOSpec.Font = New Font(lblTOSpec.Font.FontFamily, 12, FontStyle.Regular)
        lblTOSpec.Width = 63
        lblTOSpec.Height = 18

        ' These controls share the band at y = 40 to 45 with lblTOSpec, and their rectangles
        ' overlap it and each other. lblTOSpec spans x 1067 to 1130, numPitch 1035 to 1073, cboAB
        ' 1072 to 1152 and btnToSpecSel 1150 to 1214. Check all four before moving one.
        numPitch.Location = New Point(1035, 41)
        numPitch.Font = New Font(numPitch.Font.FontFamily, 12, FontStyle.Regular)
        numPitch.Width = 38
        numPitch.Height = 20

        cboAB.Location = New Point(1072, 41)
        cboAB.Font = New Font(cboAB.Font.FontFamily, 12, FontStyle.Regular)
        cboAB.Width = 80
        cboAB.Height = 22

        btnToSpecSel.Location = New Point(1150, 40)
        ' btnToSpecSel takes its font family from cboAB rather than from itself.
        btnToSpecSel.Font = New Font(cboAB.Font.FontFamily, 12, FontStyle.Regular)
        btnToSpecSel.Width = 64
        btnToSpecSel.Height = 28

        lblIntFuel.Location = New Point(1199, 45)
        lblIntFuel.Font = New Font(lblIntFuel.Font.FontFamily, 12, FontStyle.Regular)
        lblIntFuel.Width = 66
        lblIntFuel.Height = 18

        ''#2 Aircraft Info Block''''''''''''''''''''''''''''''''''
        lblAA.Location = New Point(703, 66)
        ' Block 2 uses columns at x = 703, 940, 1067 and 1199 on rows 66, 88, 110 and 132. That
        ' 22-pixel pitch fits the 18-pixel heights with 4 pixels between rows, and lblAA ends at
        ' 703 + 230 = 933, 7 pixels before the 940 column.
        lblAA.Font = New Font(lblAA.Font.FontFamily, 12, FontStyle.Regular)
        lblAA.Width = 230
        lblAA.Height = 18

        lblGrossWgt.Location = New Point(940, 66)
        lblGrossWgt.Font = New Font(lblGrossWgt.Font.FontFamily, 12, FontStyle.Regular)
        lblGrossWgt.Width = 58
        lblGrossWgt.Height = 18

        lblRotation.Location = New Point(1067, 66)
        lblRotation.Font = New Font(lblRotation.Font.FontFamily, 12, FontStyle.Regular)
        lblRotation.Width = 63
        lblRotation.Height = 18

        lblTOFuel.Location = New Point(1199, 66)
        lblTOFuel.Font = New Font(lblTOFuel.Font.FontFamily, 12, FontStyle.Regular)
        lblTOFuel.Width = 66
        lblTOFuel.Height = 18

        lblAG.Location = New Point(703, 88)
        lblAG.Font = New Font(lblAG.Font.FontFamily, 12, FontStyle.Regular)
        lblAG.Width = 230
        lblAG.Height = 18

        lblDrag.Location = New Point(940, 88)
        lblDrag.Font = New Font(lblDrag.Font.FontFamily, 12, FontStyle.Regular)
        lblDrag.Width = 58
        lblDrag.Height = 18

        lblRefusal.Location = New Point(1067, 88)
        lblRefusal.Font = New Font(lblRefusal.Font.FontFamily, 12, FontStyle.Regular)
        lblRefusal.Width = 63
        lblRefusal.Height = 18

        txtSetFuel.Location = New Point(1199, 88)
        ' txtSetFuel is a text box; with AutoSize on, WinForms sets a single-line TextBox's height
        ' from its font, so the 18 below may not take effect.
        txtSetFuel.Font = New Font(txtSetFuel.Font.FontFamily, 12, FontStyle.Regular)
        txtSetFuel.Width = 66
        txtSetFuel.Height = 18

        lblECM.Location = New Point(703, 110)
        ' lblECM and lblTanks are 166 wide rather than 230, so they end at 703 + 166 = 869.
        lblECM.Font = New Font(lblECM.Font.FontFamily, 12, FontStyle.Regular)
        lblECM.Width = 166
        lblECM.Height = 18

        txtALOW.Location = New Point(940, 110)
        txtALOW.Font = New Font(txtALOW.Font.FontFamily, 12, FontStyle.Regular)
        txtALOW.Width = 59
        txtALOW.Height = 18

        lblMilP.Location = New Point(1067, 110)
        lblMilP.Font = New Font(lblMilP.Font.FontFamily, 12, FontStyle.Regular)
        lblMilP.Width = 63
        lblMilP.Height = 18

        txtJoker.Location = New Point(1199, 110)
        ' txtJoker's font family is read from txtBingo, which gets its new font further down. Only
        ' size and style change there, so the order does not alter the family.
        txtJoker.Font = New Font(txtBingo.Font.FontFamily, 12, FontStyle.Regular)
        txtJoker.Width = 66
        txtJoker.Height = 18

        lblTanks.Location = New Point(703, 132)
        lblTanks.Font = New Font(lblTanks.Font.FontFamily, 12, FontStyle.Regular)
        lblTanks.Width = 166
        lblTanks.Height = 18

        txtMSL.Location = New Point(940, 132)
        txtMSL.Font = New Font(txtMSL.Font.FontFamily, 12, FontStyle.Regular)
        txtMSL.Width = 59
        txtMSL.Height = 18

        lblMilClimb.Location = New Point(1064, 132)
        ' lblMilClimb starts 3 pixels left of the 1067 column and is 9 pixels wider than its
        ' neighbours above. It ends at 1064 + 72 = 1136 instead of 1130.
        lblMilClimb.Font = New Font(lblMilClimb.Font.FontFamily, 12, FontStyle.Regular)
        lblMilClimb.Width = 72
        lblMilClimb.Height = 18

        txtBingo.Location = New Point(1199, 132)
        txtBingo.Font = New Font(txtBingo.Font.FontFamily, 12, FontStyle.Regular)
        txtBingo.Width = 66
        txtBingo.Height = 18

        ''#3 Target Information Block''''''''''''''''''''''''''''''
        txtTGT_Pri.Location = New Point(730, 155)
        ' Block 3 splits each row into a primary field at x = 730, ending at 730 + 269 = 999, and
        ' a secondary field at x = 1067, ending at 1265. Its rows are 155, 176 and 198.
        txtTGT_Pri.Font = New Font(txtTGT_Pri.Font.FontFamily, 12, FontStyle.Regular)
        txtTGT_Pri.Width = 269
        txtTGT_Pri.Height = 18

        txtTGT_Sec.Location = New Point(1067, 155)
        txtTGT_Sec.Font = New Font(txtTGT_Sec.Font.FontFamily, 12, FontStyle.Regular)
        txtTGT_Sec.Width = 198
        txtTGT_Sec.Height = 18

        txtDMPI_Pri.Location = New Point(730, 176)
        txtDMPI_Pri.Font = New Font(txtDMPI_Pri.Font.FontFamily, 12, FontStyle.Regular)
        txtDMPI_Pri.Width = 269
        txtDMPI_Pri.Height = 18

        txtDMPI_Sec.Location = New Point(1067, 176)
        txtDMPI_Sec.Font = New Font(txtDMPI_Sec.Font.FontFamily, 12, FontStyle.Regular)
        txtDMPI_Sec.Width = 198
        txtDMPI_Sec.Height = 18

        txtLatLong_Pri.Location = New Point(730, 198)
        txtLatLong_Pri.Font = New Font(txtLatLong_Pri.Font.FontFamily, 12, FontStyle.Regular)
        txtLatLong_Pri.Width = 269
        txtLatLong_Pri.Height = 18

        txtLatLong_Sec.Location = New Point(1067, 198)
        txtLatLong_Sec.Font = New Font(txtLatLong_Sec.Font.FontFamily, 12, FontStyle.Regular)
        txtLatLong_Sec.Width = 198
        txtLatLong_Sec.Height = 18

        txtEws1.Location = New Point(749, 221)
        ' The six Ews boxes share row y = 221 at 13 pixels high. From left to right they end at
        ' 809, 894, 978, 1063, 1166 and 1265, with gaps of 20 to 23 pixels, so resizing one means
        ' checking the gap to its neighbour.
        txtEws1.Font = New Font(txtEws1.Font.FontFamily, 12, FontStyle.Regular)
        txtEws1.Width = 60
        txtEws1.Height = 13

        txtEws2.Location = New Point(830, 221)
        txtEws2.Font = New Font(txtEws2.Font.FontFamily, 12, FontStyle.Regular)
        txtEws2.Width = 64
        txtEws2.Height = 13

        txtEws3.Location = New Point(914, 221)
        txtEws3.Font = New Font(txtEws3.Font.FontFamily, 12, FontStyle.Regular)
        txtEws3.Width = 64
        txtEws3.Height = 13

        txtEws4.Location = New Point(999, 221)
        txtEws4.Font = New Font(txtEws4.Font.FontFamily, 12, FontStyle.Regular)
        txtEws4.Width = 64
        txtEws4.Height = 13

        txtEws5.Location = New Point(1086, 221)
        txtEws5.Font = New Font(txtEws5.Font.FontFamily, 12, FontStyle.Regular)
        txtEws5.Width = 80
        txtEws5.Height = 13

        txtEws6.Location = New Point(1188, 221)
        txtEws6.Font = New Font(txtEws6.Font.FontFamily, 12, FontStyle.Regular)
        txtEws6.Width = 77
        txtEws6.Height = 13

        ''#4 Weapon Package''''''''''''''''''''''''''''''''''''''''''''''''''
        txtWpn_SubMode1.Location = New Point(738, 253)
        ' In block 4, sub mode, fuze and SGL_PAIR each have a text box plus a combo box and a
        ' button placed on almost the same spot. For example, txtWpn_SubMode1 at (738, 253) lies
        ' under cboSubMode1 at (738, 248). Moving one of a set without the others misaligns them.
        txtWpn_SubMode1.Font = New Font(txtWpn_SubMode1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_SubMode1.Width = 50
        txtWpn_SubMode1.Height = 18

        cboSubMode1.Location = New Point(738, 248)
        cboSubMode1.Font = New Font(cboSubMode1.Font.FontFamily, 12, FontStyle.Regular)
        cboSubMode1.Width = 70
        cboSubMode1.Height = 22

        btnSubMode1.Location = New Point(807, 247)
        ' btnSubMode1 takes its font family from btnFuse1, which is reassigned further down
        ' without changing family. Its right edge, 807 + 64 = 871, reaches past cboFuze1's left
        ' edge at 834.
        btnSubMode1.Font = New Font(btnFuse1.Font.FontFamily, 12, FontStyle.Regular)
        btnSubMode1.Width = 64
        btnSubMode1.Height = 28

        txtWpn_Fuse1.Location = New Point(833, 243)
        txtWpn_Fuse1.Font = New Font(txtWpn_Fuse1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_Fuse1.Width = 42
        txtWpn_Fuse1.Height = 18

        cboFuze1.Location = New Point(834, 238)
        cboFuze1.Font = New Font(cboFuze1.Font.FontFamily, 12, FontStyle.Regular)
        cboFuze1.Width = 70
        cboFuze1.Height = 22

        btnFuse1.Location = New Point(903, 237)
        btnFuse1.Font = New Font(btnFuse1.Font.FontFamily, 12, FontStyle.Regular)
        btnFuse1.Width = 64
        btnFuse1.Height = 28

        txtWpn_ArmDly1.Location = New Point(833, 266)
        ' Station 1's fuze column stacks ArmDly, BA and RelAngle at x = 833 on rows 266, 288 and
        ' 309, below the fuze field at 243.
        txtWpn_ArmDly1.Font = New Font(txtWpn_ArmDly1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_ArmDly1.Width = 42
        txtWpn_ArmDly1.Height = 18

        txtWpn_BA1.Location = New Point(833, 288)
        txtWpn_BA1.Font = New Font(txtWpn_BA1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_BA1.Width = 42
        txtWpn_BA1.Height = 18

        txtWpn_RelAngle1.Location = New Point(833, 309)
        txtWpn_RelAngle1.Font = New Font(txtWpn_RelAngle1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_RelAngle1.Width = 42
        txtWpn_RelAngle1.Height = 18

        txtWpn_SGLPAIR1.Location = New Point(939, 243)
        ' The SGL_PAIR column at x = 939 holds the text box, combo and button on top, then Ripple,
        ' Space and LaserLST on rows 266, 288 and 309.
        txtWpn_SGLPAIR1.Font = New Font(txtWpn_SGLPAIR1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_SGLPAIR1.Width = 39
        txtWpn_SGLPAIR1.Height = 18

        cboSGL_PAIR1.Location = New Point(939, 238)
        cboSGL_PAIR1.Font = New Font(cboSGL_PAIR1.Font.FontFamily, 12, FontStyle.Regular)
        cboSGL_PAIR1.Width = 70
        cboSGL_PAIR1.Height = 22

        btnSGL_PAIR1.Location = New Point(1008, 237)
        btnSGL_PAIR1.Font = New Font(btnSGL_PAIR1.Font.FontFamily, 12, FontStyle.Regular)
        btnSGL_PAIR1.Width = 64
        btnSGL_PAIR1.Height = 28

        txtWpn_Ripple1.Location = New Point(939, 266)
        txtWpn_Ripple1.Font = New Font(txtWpn_Ripple1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_Ripple1.Width = 39
        txtWpn_Ripple1.Height = 18

        txtWpn_Space1.Location = New Point(939, 288)
        txtWpn_Space1.Font = New Font(txtWpn_Space1.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_Space1.Width = 39
        txtWpn_Space1.Height = 18

        txtLaserLST1.Location = New Point(939, 309)
        txtLaserLST1.Font = New Font(txtLaserLST1.Font.FontFamily, 12, FontStyle.Regular)
        txtLaserLST1.Width = 39
        ' txtLaserLST1, txtLaserLST2 and both laser code boxes are 22 pixels high, against 18 for
        ' the other fields of this block, so the row at y = 309 reaches down to 331.
        txtLaserLST1.Height = 22

        txtWpn_SubMode2.Location = New Point(1024, 253)
        ' Station 2 repeats station 1's layout further right, but not by one fixed shift. Sub mode
        ' moves from 738 to 1024 (+286), fuze from 833 to 1123 (+290) and SGL_PAIR from 939 to
        ' 1221 (+282), so each position must be edited on its own.
        txtWpn_SubMode2.Font = New Font(txtWpn_SubMode2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_SubMode2.Width = 50
        txtWpn_SubMode2.Height = 18

        cboSubMode2.Location = New Point(1024, 248)
        cboSubMode2.Font = New Font(cboSubMode2.Font.FontFamily, 12, FontStyle.Regular)
        cboSubMode2.Width = 70
        cboSubMode2.Height = 22

        btnSubMode2.Location = New Point(1093, 247)
        ' Unlike btnSubMode1, btnSubMode2 reads its font family from itself.
        btnSubMode2.Font = New Font(btnSubMode2.Font.FontFamily, 12, FontStyle.Regular)
        btnSubMode2.Width = 64
        btnSubMode2.Height = 28

        txtWpn_Fuse2.Location = New Point(1123, 243)
        txtWpn_Fuse2.Font = New Font(txtWpn_Fuse2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_Fuse2.Width = 43
        txtWpn_Fuse2.Height = 18

        cboFuze2.Location = New Point(1123, 238)
        cboFuze2.Font = New Font(cboFuze2.Font.FontFamily, 12, FontStyle.Regular)
        cboFuze2.Width = 70
        cboFuze2.Height = 22

        btnFuse2.Location = New Point(1189, 237)
        btnFuse2.Font = New Font(btnFuse2.Font.FontFamily, 12, FontStyle.Regular)
        btnFuse2.Width = 64
        btnFuse2.Height = 28

        txtWpn_ArmDly2.Location = New Point(1123, 266)
        txtWpn_ArmDly2.Font = New Font(txtWpn_ArmDly2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_ArmDly2.Width = 43
        txtWpn_ArmDly2.Height = 18

        txtWpn_BA2.Location = New Point(1123, 288)
        txtWpn_BA2.Font = New Font(txtWpn_BA2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_BA2.Width = 43
        txtWpn_BA2.Height = 18

        txtWpn_RelAngle2.Location = New Point(1123, 309)
        txtWpn_RelAngle2.Font = New Font(txtWpn_RelAngle2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_RelAngle2.Width = 43
        txtWpn_RelAngle2.Height = 18

        txtWpn_SGLPAIR2.Location = New Point(1221, 243)
        txtWpn_SGLPAIR2.Font = New Font(txtWpn_SGLPAIR2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_SGLPAIR2.Width = 44
        txtWpn_SGLPAIR2.Height = 18

        cboSGL_PAIR2.Location = New Point(1196, 238)
        cboSGL_PAIR2.Font = New Font(cboSGL_PAIR2.Font.FontFamily, 12, FontStyle.Regular)
        cboSGL_PAIR2.Width = 70
        cboSGL_PAIR2.Height = 22

        ' Station 1 puts its button 69 pixels right of its combo (939 to 1008). The same offset
        ' here, 1196 + 69, would start the button at 1265, the edge the other rows end on. So
        ' btnSGL_PAIR2 sits under cboSGL_PAIR2 at y = 260, matching its 70-pixel width instead.
        btnSGL_PAIR2.Location = New Point(1196, 260)
        btnSGL_PAIR2.Font = New Font(btnSGL_PAIR2.Font.FontFamily, 12, FontStyle.Regular)
        btnSGL_PAIR2.Width = 70
        btnSGL_PAIR2.Height = 28

        txtWpn_Ripple2.Location = New Point(1221, 266)
        txtWpn_Ripple2.Font = New Font(txtWpn_Ripple2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_Ripple2.Width = 44
        txtWpn_Ripple2.Height = 18

        txtWpn_Space2.Location = New Point(1221, 288)
        txtWpn_Space2.Font = New Font(txtWpn_Space2.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_Space2.Width = 44
        txtWpn_Space2.Height = 18

        txtLaserLST2.Location = New Point(1221, 309)
        txtLaserLST2.Font = New Font(txtLaserLST2.Font.FontFamily, 12, FontStyle.Regular)
        txtLaserLST2.Width = 44
        txtLaserLST2.Height = 22

        txtLaserCode1.Location = New Point(720, 309)
        ' The laser code boxes sit on row 309 to the left of each station's columns: 720 + 40 =
        ' 760 and 1020 + 40 = 1060.
        txtLaserCode1.Font = New Font(txtLaserCode1.Font.FontFamily, 12, FontStyle.Regular)
        txtLaserCode1.Width = 40
        txtLaserCode1.Height = 22

        txtLaserCode2.Location = New Point(1020, 309)
        txtLaserCode2.Font = New Font(txtLaserCode2.Font.FontFamily, 12, FontStyle.Regular)
        txtLaserCode2.Width = 40
        txtLaserCode2.Height = 22

        'Tactic Block
        txtWpn_AttackType.Location = New Point(667, 332)
        ' txtWpn_AttackType and btnPopUp share the point (667, 332). The four buttons stack at x =
        ' 667 every 21 pixels (332, 353, 374, 395), and because only Location and Width are set
        ' they keep their existing font and height.
        txtWpn_AttackType.Font = New Font(txtWpn_AttackType.Font.FontFamily, 12, FontStyle.Regular)
        txtWpn_AttackType.Width = 60
        txtWpn_AttackType.Height = 18

        btnPopUp.Location = New Point(667, 332)
        btnPopUp.Width = 60

        btnHADB.Location = New Point(667, 353)
        btnHADB.Width = 60

        btnTOSS.Location = New Point(667, 374)
        btnTOSS.Width = 60

        btnNone.Location = New Point(667, 395)
        btnNone.Width = 60

        lblVipVrp.Location = New Point(730, 332)
        ' The tactic grid uses columns 730 (width 145, or 127 on this top row, ending at 875), 878
        ' and 940 (58 each), 1002 (61, ending at 1063) and 1138 (127, ending at 1265). Its rows
        ' run from 332 to 442 every 22 pixels.
        lblVipVrp.Font = New Font(lblVipVrp.Font.FontFamily, 12, FontStyle.Regular)
        lblVipVrp.Width = 127
        lblVipVrp.Height = 18

        lblPullHdg.Location = New Point(1138, 332)
        lblPullHdg.Font = New Font(lblPullHdg.Font.FontFamily, 12, FontStyle.Regular)
        lblPullHdg.Width = 127
        lblPullHdg.Height = 18

        lblVIPbrg.Location = New Point(730, 354)
        lblVIPbrg.Font = New Font(lblVIPbrg.Font.FontFamily, 12, FontStyle.Regular)
        lblVIPbrg.Width = 145
        lblVIPbrg.Height = 18

        lblOA1brg.Location = New Point(878, 354)
        lblOA1brg.Font = New Font(lblOA1brg.Font.FontFamily, 12, FontStyle.Regular)
        lblOA1brg.Width = 58
        lblOA1brg.Height = 18

        lblOA2brg.Location = New Point(940, 354)
        lblOA2brg.Font = New Font(lblOA2brg.Font.FontFamily, 12, FontStyle.Regular)
        lblOA2brg.Width = 58
        lblOA2brg.Height = 18

        lblPUPbrg.Location = New Point(1002, 354)
        lblPUPbrg.Font = New Font(lblPUPbrg.Font.FontFamily, 12, FontStyle.Regular)
        lblPUPbrg.Width = 61
        lblPUPbrg.Height = 18

        ' The right-hand column at x = 1138 continues one label per row down to lblTGTHUD, each
        ' 127 wide.
        lblClimb.Location = New Point(1138, 354)
        lblClimb.Font = New Font(lblClimb.Font.FontFamily, 12, FontStyle.Regular)
        lblClimb.Width = 127
        lblClimb.Height = 18

        lblVIPrng.Location = New Point(730, 376)
        lblVIPrng.Font = New Font(lblVIPrng.Font.FontFamily, 12, FontStyle.Regular)
        lblVIPrng.Width = 145
        lblVIPrng.Height = 18

        lblOA1rng.Location = New Point(878, 376)
        lblOA1rng.Font = New Font(lblOA1rng.Font.FontFamily, 12, FontStyle.Regular)
        lblOA1rng.Width = 58
        lblOA1rng.Height = 18

        lblOA2rng.Location = New Point(940, 376)
        lblOA2rng.Font = New Font(lblOA2rng.Font.FontFamily, 12, FontStyle.Regular)
        lblOA2rng.Width = 58
        lblOA2rng.Height = 18

        lblPUPrng.Location = New Point(1002, 376)
        lblPUPrng.Font = New Font(lblPUPrng.Font.FontFamily, 12, FontStyle.Regular)
        lblPUPrng.Width = 61
        lblPUPrng.Height = 18

        lblDA.Location = New Point(1138, 376)
        lblDA.Font = New Font(lblDA.Font.FontFamily, 12, FontStyle.Regular)
        lblDA.Width = 127
        lblDA.Height = 18

        lblVIPelv.Location = New Point(730, 398)
        lblVIPelv.Font = New Font(lblVIPelv.Font.FontFamily, 12, FontStyle.Regular)
        lblVIPelv.Width = 145
        lblVIPelv.Height = 18

        lblOA1elv.Location = New Point(878, 398)
        lblOA1elv.Font = New Font(lblOA1elv.Font.FontFamily, 12, FontStyle.Regular)
        lblOA1elv.Width = 58
        lblOA1elv.Height = 18

        lblOA2elv.Location = New Point(940, 398)
        lblOA2elv.Font = New Font(lblOA2elv.Font.FontFamily, 12, FontStyle.Regular)
        lblOA2elv.Width = 58
        lblOA2elv.Height = 18

        lblPUPelv.Location = New Point(1002, 398)
        lblPUPelv.Font = New Font(lblPUPelv.Font.FontFamily, 12, FontStyle.Regular)
        lblPUPelv.Width = 61
        lblPUPelv.Height = 18

        lblTurn.Location = New Point(1138, 398)
        lblTurn.Font = New Font(lblTurn.Font.FontFamily, 12, FontStyle.Regular)
        lblTurn.Width = 127
        lblTurn.Height = 18

        lblIngrHgt.Location = New Point(730, 420)
        ' The last two rows leave x = 878 empty. lblRelHgt and lblRelSpd span 940 + 123 = 1063,
        ' covering the 940 and 1002 columns together.
        lblIngrHgt.Font = New Font(lblIngrHgt.Font.FontFamily, 12, FontStyle.Regular)
        lblIngrHgt.Width = 145
        lblIngrHgt.Height = 18

        lblRelHgt.Location = New Point(940, 420)
        ' lblRelHgt's font family is read from lblRelSpd, which is laid out one row further down
        ' and also keeps its family.
        lblRelHgt.Font = New Font(lblRelSpd.Font.FontFamily, 12, FontStyle.Regular)
        lblRelHgt.Width = 123
        lblRelHgt.Height = 18

        lblAttHed.Location = New Point(1138, 420)
        lblAttHed.Font = New Font(lblAttHed.Font.FontFamily, 12, FontStyle.Regular)
        lblAttHed.Width = 127
        lblAttHed.Height = 18

        lblIngrSpd.Location = New Point(730, 442)
        lblIngrSpd.Font = New Font(lblIngrSpd.Font.FontFamily, 12, FontStyle.Regular)
        lblIngrSpd.Width = 145
        lblIngrSpd.Height = 18

        lblRelSpd.Location = New Point(940, 442)
        lblRelSpd.Font = New Font(lblRelSpd.Font.FontFamily, 12, FontStyle.Regular)
        lblRelSpd.Width = 123
        lblRelSpd.Height = 18

        lblTGTHUD.Location = New Point(1138, 442)
        lblTGTHUD.Font = New Font(lblTGTHUD.Font.FontFamily, 12, FontStyle.Regular)
        lblTGTHUD.Width = 127
        lblTGTHUD.Height = 18

        ''#5 Master Elint Panel'''''''''''''''''''''''''''''''''''''''''''''
        'Tanker 1 Row'''''''''''''''''''''''''''
        btnSetTanker1.Location = New Point(715, 488)

        ' btnSetTanker1 above is only moved, keeping its designer size and font. cboTanker1 at
        ' (730, 484) and txtTanker1 at (730, 486) fill the same strip, and btnTanker1 at 876
        ' overlaps txtTanker1_TCN at 878, so each tanker row stacks two sets of controls in one
        ' place. cboTanker1's family comes from cboTanker2, which keeps its family when it is
        ' reassigned in the next row.
        cboTanker1.Location = New Point(730, 484)
        cboTanker1.Font = New Font(cboTanker2.Font.FontFamily, 12, FontStyle.Regular)
        cboTanker1.Width = 146

        btnTanker1.Location = New Point(876, 485)
        btnTanker1.Width = 62
        btnTanker1.Height = 22

        txtTanker1.Location = New Point(730, 486)
        ' Each of the five rows in this block uses columns 730, 878, 940, 1002 and 1066 with
        ' widths 145, 58, 58, 61 and 199. The first four columns match the tactic grid, and the
        ' notes box ends at 1066 + 199 = 1265. Rows fall at 486, 509, 531, 553 and 575, and no
        ' Height is set for them.
        txtTanker1.Font = New Font(txtTanker1.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker1.Width = 145

        txtTanker1_TCN.Location = New Point(878, 486)
        txtTanker1_TCN.Font = New Font(txtTanker1_TCN.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker1_TCN.Width = 58

        txtTanker1_UHF.Location = New Point(940, 486)
        txtTanker1_UHF.Font = New Font(txtTanker1_UHF.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker1_UHF.Width = 58

        txtTanker1_Loc.Location = New Point(1002, 486)
        txtTanker1_Loc.Font = New Font(txtTanker1_Loc.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker1_Loc.Width = 61

        txtTanker1_Notes.Location = New Point(1066, 486)
        txtTanker1_Notes.Font = New Font(txtTanker1_Notes.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker1_Notes.Width = 199
        'Tanker 2 Row'''''''''''''''''''''''''''
        btnSetTanker2.Location = New Point(715, 510)

        ' The second tanker row keeps the 4-pixel offset between combo (505) and text box (509)
        ' and the 2-pixel offset of btnTanker2 at 507.
        cboTanker2.Location = New Point(730, 505)
        cboTanker2.Font = New Font(cboTanker2.Font.FontFamily, 12, FontStyle.Regular)
        cboTanker2.Width = 146

        btnTanker2.Location = New Point(876, 507)
        btnTanker2.Width = 62
        btnTanker2.Height = 22

        txtTanker2.Location = New Point(730, 509)
        txtTanker2.Font = New Font(txtTanker2.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker2.Width = 145

        txtTanker2_TCN.Location = New Point(878, 509)
        txtTanker2_TCN.Font = New Font(txtTanker2_TCN.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker2_TCN.Width = 58

        txtTanker2_UHF.Location = New Point(940, 509)
        txtTanker2_UHF.Font = New Font(txtTanker2_UHF.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker2_UHF.Width = 58

        txtTanker2_Loc.Location = New Point(1002, 509)
        txtTanker2_Loc.Font = New Font(txtTanker2_Loc.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker2_Loc.Width = 61

        txtTanker2_Notes.Location = New Point(1066, 509)
        txtTanker2_Notes.Font = New Font(txtTanker2_Notes.Font.FontFamily, 12, FontStyle.Regular)
        txtTanker2_Notes.Width = 199
        'Awacs 1 Row''''''''''''''''''''''''''''
        txtAWACS.Location = New Point(730, 531)
        ' The AWACS, JSTAR and FAC rows have no combo box or button, only the five text fields.
        txtAWACS.Font = New Font(txtAWACS.Font.FontFamily, 12, FontStyle.Regular)
        txtAWACS.Width = 145

        txtAWACS_TCN.Location = New Point(878, 531)
        txtAWACS_TCN.Font = New Font(txtAWACS_TCN.Font.FontFamily, 12, FontStyle.Regular)
        txtAWACS_TCN.Width = 58

        txtAWACS_UHF.Location = New Point(940, 531)
        txtAWACS_UHF.Font = New Font(txtAWACS_UHF.Font.FontFamily, 12, FontStyle.Regular)
        txtAWACS_UHF.Width = 58

        txtAWACS_Loc.Location = New Point(1002, 531)
        txtAWACS_Loc.Font = New Font(txtAWACS_Loc.Font.FontFamily, 12, FontStyle.Regular)
        txtAWACS_Loc.Width = 61

        txtAWACS_Notes.Location = New Point(1066, 531)
        txtAWACS_Notes.Font = New Font(txtAWACS_Notes.Font.FontFamily, 12, FontStyle.Regular)
        txtAWACS_Notes.Width = 199

        'JSTAR 1 Row''''''''''''''''''''''''''''
        txtJSTAR.Location = New Point(730, 553)
        ' Every JSTAR and FAC field takes its font family from txtFAC. txtFAC is itself given a
        ' new font two rows later, again without a change of family.
        txtJSTAR.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtJSTAR.Width = 145

        txtJSTAR_TCN.Location = New Point(878, 553)
        txtJSTAR_TCN.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtJSTAR_TCN.Width = 58

        txtJSTAR_UHF.Location = New Point(940, 553)
        txtJSTAR_UHF.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtJSTAR_UHF.Width = 58

        txtJSTAR_Loc.Location = New Point(1002, 553)
        txtJSTAR_Loc.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtJSTAR_Loc.Width = 61

        txtJSTAR_Notes.Location = New Point(1066, 553)
        txtJSTAR_Notes.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtJSTAR_Notes.Width = 199

        'FAC Row '''''''''''''''''''''''''''''''
        txtFAC.Location = New Point(730, 575)
        txtFAC.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtFAC.Width = 145

        txtFAC_TCN.Location = New Point(878, 575)
        txtFAC_TCN.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtFAC_TCN.Width = 58

        txtFAC_UHF.Location = New Point(940, 575)
        txtFAC_UHF.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtFAC_UHF.Width = 58

        txtFAC_Loc.Location = New Point(1002, 575)
        txtFAC_Loc.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtFAC_Loc.Width = 61

        txtFAC_Notes.Location = New Point(1066, 575)
        txtFAC_Notes.Font = New Font(txtFAC.Font.FontFamily, 12, FontStyle.Regular)
        txtFAC_Notes.Width = 199

        ''#6 TT D/T Labels'''''''''''''''''''''''''''''''''''''''''''''''''
        lblClassTT.Location = New Point(1006, 598)
        ' The block 6 labels get no font and keep their designer font. Each starts 2 pixels right
        ' of its block 7 column (4 for lblClassTT) and is narrower. For example, lblMtrTT spans
        ' 1102 to 1128 inside txtMtr1's 1100 to 1130.
        lblClassTT.Width = 85
        lblClassTT.Height = 18

        lblMtrTT.Location = New Point(1102, 598)
        lblMtrTT.Width = 26
        lblMtrTT.Height = 18

        lblFrTT.Location = New Point(1135, 598)
        lblFrTT.Width = 29
        lblFrTT.Height = 18

        lblMarTT.Location = New Point(1171, 598)
        lblMarTT.Width = 24
        lblMarTT.Height = 18

        lblDrTT.Location = New Point(1201, 598)
        lblDrTT.Width = 28
        lblDrTT.Height = 18

        lblDorTT.Location = New Point(1235, 598)
        lblDorTT.Width = 28
        lblDorTT.Height = 18

        ''#7 Targetting Pod D/T'''''''''''''''''''''''''''''''''''''''''
        'Tgt 1
        txtClass1.Location = New Point(1002, 619)
        ' Block 7 packs six boxes per row with 3-pixel gaps. They end at 1002 + 95 = 1097, 1100 +
        ' 30 = 1130, 1133 + 33 = 1166, 1169 + 27 = 1196, 1199 + 31 = 1230 and 1233 + 32 = 1265. No
        ' Height is set here.
        txtClass1.Font = New Font(txtClass1.Font.FontFamily, 12, FontStyle.Regular)
        txtClass1.Width = 95

        txtMtr1.Location = New Point(1100, 619)
        txtMtr1.Font = New Font(txtMtr1.Font.FontFamily, 12, FontStyle.Regular)
        txtMtr1.Width = 30

        txtFr1.Location = New Point(1133, 619)
        txtFr1.Font = New Font(txtFr1.Font.FontFamily, 12, FontStyle.Regular)
        txtFr1.Width = 33

        txtMar1.Location = New Point(1169, 619)
        txtMar1.Font = New Font(txtMar1.Font.FontFamily, 12, FontStyle.Regular)
        txtMar1.Width = 27

        txtDr1.Location = New Point(1199, 619)
        txtDr1.Font = New Font(txtDr1.Font.FontFamily, 12, FontStyle.Regular)
        txtDr1.Width = 31

        txtDor1.Location = New Point(1233, 619)
        txtDor1.Font = New Font(txtDor1.Font.FontFamily, 12, FontStyle.Regular)
        txtDor1.Width = 32

        'Tgt 2
        txtClass2.Location = New Point(1002, 641)
        ' Tgt 2 repeats the Tgt 1 columns and widths 22 pixels lower.
        txtClass2.Font = New Font(txtClass2.Font.FontFamily, 12, FontStyle.Regular)
        txtClass2.Width = 95

        txtMtr2.Location = New Point(1100, 641)
        txtMtr2.Font = New Font(txtMtr2.Font.FontFamily, 12, FontStyle.Regular)
        txtMtr2.Width = 30

        txtFr2.Location = New Point(1133, 641)
        txtFr2.Font = New Font(txtFr2.Font.FontFamily, 12, FontStyle.Regular)
        txtFr2.Width = 33

        txtMar2.Location = New Point(1169, 641)
        txtMar2.Font = New Font(txtMar2.Font.FontFamily, 12, FontStyle.Regular)
        txtMar2.Width = 27

        txtDr2.Location = New Point(1199, 641)
        txtDr2.Font = New Font(txtDr2.Font.FontFamily, 12, FontStyle.Regular)
        txtDr2.Width = 31

        txtDor2.Location = New Point(1233, 641)
        txtDor2.Font = New Font(txtDor2.Font.FontFamily, 12, FontStyle.Regular)
        txtDor2.Width = 32

        'Tgt 3
        txtClass3.Location = New Point(1002, 663)
        ' Tgt 3 repeats the same columns 22 pixels below Tgt 2.
        txtClass3.Font = New Font(txtClass3.Font.FontFamily, 12, FontStyle.Regular)
        txtClass3.Width = 95

        txtMtr3.Location = New Point(1100, 663)
        txtMtr3.Font = New Font(txtMtr3.Font.FontFamily, 12, FontStyle.Regular)
        txtMtr3.Width = 30

        txtFr3.Location = New Point(1133, 663)
        txtFr3.Font = New Font(txtFr3.Font.FontFamily, 12, FontStyle.Regular)
        txtFr3.Width = 33

        txtMar3.Location = New Point(1169, 663)
        txtMar3.Font = New Font(txtMar3.Font.FontFamily, 12, FontStyle.Regular)
        txtMar3.Width = 27

        txtDr3.Location = New Point(1199, 663)
        txtDr3.Font = New Font(txtDr3.Font.FontFamily, 12, FontStyle.Regular)
        txtDr3.Width = 31

        txtDor3.Location = New Point(1233, 663)
        txtDor3.Font = New Font(txtDor3.Font.FontFamily, 12, FontStyle.Regular)
        txtDor3.Width = 32

        'Tgt 4
        txtClass4.Location = New Point(1002, 686)
        ' Tgt 4 steps 23 pixels instead of 22, to 686, keeping the same columns and widths.
        txtClass4.Font = New Font(txtClass4.Font.FontFamily, 12, FontStyle.Regular)
        txtClass4.Width = 95

        txtMtr4.Location = New Point(1100, 686)
        txtMtr4.Font = New Font(txtMtr4.Font.FontFamily, 12, FontStyle.Regular)
        txtMtr4.Width = 30

        txtFr4.Location = New Point(1133, 686)
        txtFr4.Font = New Font(txtFr4.Font.FontFamily, 12, FontStyle.Regular)
        txtFr4.Width = 33

        txtMar4.Location = New Point(1169, 686)
        txtMar4.Font = New Font(txtMar4.Font.FontFamily, 12, FontStyle.Regular)
        txtMar4.Width = 27

        txtDr4.Location = New Point(1199, 686)
        txtDr4.Font = New Font(txtDr4.Font.FontFamily, 12, FontStyle.Regular)
        txtDr4.Width = 31

        txtDor4.Location = New Point(1233, 686)
        txtDor4.Font = New Font(txtDor4.Font.FontFamily, 12, FontStyle.Regular)
        txtDor4.Width = 32

        ''#8 Rules of Engagement/Weapons Envelope Info'''''''''''''''''''

        txtRoe1.Location = New Point(1002, 730)
        ' Block 8 is one column of ten equal boxes at x = 1002, each ending at 1002 + 262 = 1264,
        ' one pixel short of the 1265 edge. Rows step by 22 from 730, except 796 to 819, which
        ' steps 23.
        txtRoe1.Font = New Font(txtRoe1.Font.FontFamily, 12, FontStyle.Regular)
        txtRoe1.Width = 262

        txtRoe2.Location = New Point(1002, 752)
        txtRoe2.Font = New Font(txtRoe2.Font.FontFamily, 12, FontStyle.Regular)
        txtRoe2.Width = 262

        txtRoe3.Location = New Point(1002, 774)
        txtRoe3.Font = New Font(txtRoe3.Font.FontFamily, 12, FontStyle.Regular)
        txtRoe3.Width = 262

        txtRoe4.Location = New Point(1002, 796)
        txtRoe4.Font = New Font(txtRoe4.Font.FontFamily, 12, FontStyle.Regular)
        txtRoe4.Width = 262

        txtRoe5.Location = New Point(1002, 819)
        txtRoe5.Font = New Font(txtRoe5.Font.FontFamily, 12, FontStyle.Regular)
        txtRoe5.Width = 262

        txtExtra1.Location = New Point(1002, 841)
        ' txtExtra1 to txtExtra5 continue the txtRoe column directly below txtRoe5, on rows 841 to
        ' 929.
        txtExtra1.Font = New Font(txtExtra1.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra1.Width = 262

        txtExtra2.Location = New Point(1002, 863)
        txtExtra2.Font = New Font(txtExtra2.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra2.Width = 262

        txtExtra3.Location = New Point(1002, 885)
        txtExtra3.Font = New Font(txtExtra3.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra3.Width = 262

        txtExtra4.Location = New Point(1002, 907)
        txtExtra4.Font = New Font(txtExtra4.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra4.Width = 262

        txtExtra5.Location = New Point(1002, 929)
        txtExtra5.Font = New Font(txtExtra5.Font.FontFamily, 12, FontStyle.Regular)
        txtExtra5.Width = 262

        picMap.Location = New Point(647, 598)
        ' picMap fills the space to the left of blocks 7 and 8. It ends at 647 + 351 = 998, 4
        ' pixels before their 1002 column, and its top at 598 matches the block 6 label row.
        picMap.Width = 351
        ' Width and Height are both 351, so a change to one should be matched in the other to keep
        ' the square.
        picMap.Height = 351 'Map is a square

    End Sub

End Class
