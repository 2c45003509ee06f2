' Lays out the data-card user control in one fixed arrangement by giving its child controls
' hard-coded pixel positions, sizes and an 8-point regular font. A single private method does all
' the work. It reads nothing except each control's current font family, so calling it again
' produces the same placement. The controls form horizontal bands from top to bottom: callsign and
' mission labels, four columns of figures, target rows, six EWS boxes, two weapon blocks, an
' attack grid, support-asset rows, a small table, free-text lines and a square map. Most bands end
' at a shared right edge near x = 899, which keeps the columns aligned.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

#Region "Screen Dimensions"

    ''' <summary>
    ''' Each control gets a Location first, then a Font, Width and Height. Coordinates are pixels
    ''' relative to the control's container client area. Nothing here is computed from the
    ''' container's size, so resizing the container moves nothing until new values are assigned.
    ''' </summary>
    Private Sub SetScreen1280Right()
        ' In the top band at y = 16, the three labels span x 556–616, 668–708 and 760–898. The
        ' mission label ends at the right edge that later bands share.
        lblCallsign1.Location = New Point(556, 16)
        ' Font(FontFamily, Single, FontStyle) measures the size in points, so 8 means 8 pt. Only
        ' the family is kept from the existing font, so any bold, italic or other size set earlier
        ' is discarded.
        lblCallsign1.Font = New Font(lblCallsign1.Font.FontFamily, 8, FontStyle.Regular)
        lblCallsign1.Width = 60
        lblCallsign1.Height = 12
        lblPackage1.Location = New Point(668, 16)
        ' The family is read from lblCallsign1, which was just re-fonted with its own family. The
        ' package label therefore takes the callsign label's family, not its own.
        lblPackage1.Font = New Font(lblCallsign1.Font.FontFamily, 8, FontStyle.Regular)
        lblPackage1.Width = 40
        lblPackage1.Height = 12
        lblMission.Location = New Point(760, 16)
        ' This also borrows lblCallsign1's family, so a different font family on that label
        ' carries over to the mission label the next time this runs.
        lblMission.Font = New Font(lblCallsign1.Font.FontFamily, 8, FontStyle.Regular)
        lblMission.Width = 138
        lblMission.Height = 12

        ' lblTOSpec at 758,31 and numPitch at 757,27 overlap: the 38-px numeric box starts one
        ' pixel left and four higher, covering most of the 45-px label. Which one shows depends on
        ' their z-order and visibility.
        lblTOSpec.Location = New Point(758, 31)
        lblTOSpec.Font = New Font(lblTOSpec.Font.FontFamily, 8, FontStyle.Regular)
        lblTOSpec.Width = 45
        lblTOSpec.Height = 13
        ' numPitch, cboAB and btnToSpecSel sit nearly edge to edge. 757 + 38 = 795 is where cboAB
        ' starts, and 795 + 60 = 855 is one pixel past the button's start at 854, so the combo and
        ' button share one pixel.
        numPitch.Location = New Point(757, 27)
        numPitch.Font = New Font(numPitch.Font.FontFamily, 8, FontStyle.Regular)
        numPitch.Width = 38
        numPitch.Height = 22
        cboAB.Location = New Point(795, 27)
        cboAB.Font = New Font(cboAB.Font.FontFamily, 8, FontStyle.Regular)
        cboAB.Width = 60
        cboAB.Height = 22
        btnToSpecSel.Location = New Point(854, 27)
        ' The button's font family is taken from cboAB, not from the button itself.
        btnToSpecSel.Font = New Font(cboAB.Font.FontFamily, 8, FontStyle.Regular)
        btnToSpecSel.Width = 46
        btnToSpecSel.Height = 22
        ' lblIntFuel spans 852–898 in the same band as btnToSpecSel at 854–900, so the two occupy
        ' almost the same rectangle.
        lblIntFuel.Location = New Point(852, 31)
        lblIntFuel.Font = New Font(lblIntFuel.Font.FontFamily, 8, FontStyle.Regular)
        lblIntFuel.Width = 46
        lblIntFuel.Height = 12

        ' From here the rows step 15–16 px (47, 63, 79, 94) with 12-px-high controls, leaving 3–4
        ' px between rows. The four columns start near x = 500, 668, 758 and 852.
        lblAA.Location = New Point(500, 47)
        lblAA.Font = New Font(lblAA.Font.FontFamily, 8, FontStyle.Regular)
        lblAA.Width = 160
        lblAA.Height = 12
        lblGrossWgt.Location = New Point(669, 47)
        lblGrossWgt.Font = New Font(lblGrossWgt.Font.FontFamily, 8, FontStyle.Regular)
        lblGrossWgt.Width = 40
        lblGrossWgt.Height = 12
        lblRotation.Location = New Point(758, 47)
        lblRotation.Font = New Font(lblRotation.Font.FontFamily, 8, FontStyle.Regular)
        lblRotation.Width = 44
        lblRotation.Height = 12
        lblTOFuel.Location = New Point(852, 47)
        lblTOFuel.Font = New Font(lblTOFuel.Font.FontFamily, 8, FontStyle.Regular)
        lblTOFuel.Width = 46
        lblTOFuel.Height = 12

        lblAG.Location = New Point(500, 63)
        lblAG.Font = New Font(lblAG.Font.FontFamily, 8, FontStyle.Regular)
        lblAG.Width = 160
        lblAG.Height = 12
        ' Second-column items start at 668 or 669 and are 40–41 wide, so they all end at 709, the
        ' same right edge as the primary target boxes further down.
        lblDrag.Location = New Point(669, 63)
        lblDrag.Font = New Font(lblDrag.Font.FontFamily, 8, FontStyle.Regular)
        lblDrag.Width = 40
        lblDrag.Height = 12
        lblRefusal.Location = New Point(758, 63)
        lblRefusal.Font = New Font(lblRefusal.Font.FontFamily, 8, FontStyle.Regular)
        lblRefusal.Width = 44
        lblRefusal.Height = 12
        ' txtSetFuel takes the fourth-column slot that labels fill in the rows above. It lines up
        ' under lblTOFuel at x = 852 with the same 46-px width.
        txtSetFuel.Location = New Point(852, 63)
        txtSetFuel.Font = New Font(txtSetFuel.Font.FontFamily, 8, FontStyle.Regular)
        txtSetFuel.Width = 46
        txtSetFuel.Height = 12

        ' lblECM and lblTanks start at 501 instead of 500 and are 116 px wide, ending at 617. That
        ' is shorter than the 160-px lblAA and lblAG above them, which end at 660.
        lblECM.Location = New Point(501, 79)
        lblECM.Font = New Font(lblECM.Font.FontFamily, 8, FontStyle.Regular)
        lblECM.Width = 116
        lblECM.Height = 12
        txtALOW.Location = New Point(668, 79)
        txtALOW.Font = New Font(txtALOW.Font.FontFamily, 8, FontStyle.Regular)
        txtALOW.Width = 41
        txtALOW.Height = 12
        lblMilP.Location = New Point(758, 79)
        lblMilP.Font = New Font(lblMilP.Font.FontFamily, 8, FontStyle.Regular)
        lblMilP.Width = 44
        lblMilP.Height = 12
        txtJoker.Location = New Point(852, 79)
        ' The family comes from txtBingo, which is re-fonted only further down. That later step
        ' keeps txtBingo's own family, so the order of the two statements does not change the
        ' family used here.
        txtJoker.Font = New Font(txtBingo.Font.FontFamily, 8, FontStyle.Regular)
        txtJoker.Width = 46
        txtJoker.Height = 12

        lblTanks.Location = New Point(501, 94)
        lblTanks.Font = New Font(lblTanks.Font.FontFamily, 8, FontStyle.Regular)
        lblTanks.Width = 116
        lblTanks.Height = 12
        txtMSL.Location = New Point(668, 94)
        txtMSL.Font = New Font(txtMSL.Font.FontFamily, 8, FontStyle.Regular)
        txtMSL.Width = 41
        txtMSL.Height = 12
        ' lblMilClimb is placed at 756 with a width of 50, two pixels left of and six wider than
        ' the other third-column labels, so it spans 756–806.
        lblMilClimb.Location = New Point(756, 94)
        lblMilClimb.Font = New Font(lblMilClimb.Font.FontFamily, 8, FontStyle.Regular)
        lblMilClimb.Width = 50
        lblMilClimb.Height = 12
        txtBingo.Location = New Point(852, 94)
        txtBingo.Font = New Font(txtBingo.Font.FontFamily, 8, FontStyle.Regular)
        txtBingo.Width = 46
        txtBingo.Height = 12

        ' The primary/secondary pairs in this and the next two rows start at 519 and 758. Primary
        ' boxes are 190 wide and end at 709; secondary boxes are 141 wide and end at 899, matching
        ' the mission label's right edge.
        txtTGT_Pri.Location = New Point(519, 110)
        txtTGT_Pri.Font = New Font(txtTGT_Pri.Font.FontFamily, 8, FontStyle.Regular)
        txtTGT_Pri.Width = 190
        txtTGT_Pri.Height = 12
        txtTGT_Sec.Location = New Point(758, 110)
        txtTGT_Sec.Font = New Font(txtTGT_Sec.Font.FontFamily, 8, FontStyle.Regular)
        txtTGT_Sec.Width = 141
        txtTGT_Sec.Height = 12

        txtDMPI_Pri.Location = New Point(519, 126)
        txtDMPI_Pri.Font = New Font(txtDMPI_Pri.Font.FontFamily, 8, FontStyle.Regular)
        txtDMPI_Pri.Width = 190
        txtDMPI_Pri.Height = 12
        txtDMPI_Sec.Location = New Point(758, 126)
        txtDMPI_Sec.Font = New Font(txtDMPI_Sec.Font.FontFamily, 8, FontStyle.Regular)
        txtDMPI_Sec.Width = 141
        txtDMPI_Sec.Height = 12

        txtLatLong_Pri.Location = New Point(519, 142)
        txtLatLong_Pri.Font = New Font(txtLatLong_Pri.Font.FontFamily, 8, FontStyle.Regular)
        txtLatLong_Pri.Width = 190
        txtLatLong_Pri.Height = 12
        txtLatLong_Sec.Location = New Point(758, 142)
        txtLatLong_Sec.Font = New Font(txtLatLong_Sec.Font.FontFamily, 8, FontStyle.Regular)
        txtLatLong_Sec.Width = 141
        txtLatLong_Sec.Height = 12

        ' The six EWS boxes sit at y = 157 with a 13-px height. Starts of 534, 593, 652, 713, 773
        ' and 846 give steps of 59, 59, 61, 60 and 73; the last gap is wider because txtEws5 is 56
        ' px wide (773 + 56 = 829).
        txtEws1.Location = New Point(534, 157)
        txtEws1.Font = New Font(txtEws1.Font.FontFamily, 8, FontStyle.Regular)
        txtEws1.Width = 40
        txtEws1.Height = 13
        txtEws2.Location = New Point(593, 157)
        txtEws2.Font = New Font(txtEws2.Font.FontFamily, 8, FontStyle.Regular)
        txtEws2.Width = 43
        txtEws2.Height = 13
        txtEws3.Location = New Point(652, 157)
        txtEws3.Font = New Font(txtEws3.Font.FontFamily, 8, FontStyle.Regular)
        txtEws3.Width = 43
        txtEws3.Height = 13
        txtEws4.Location = New Point(713, 157)
        txtEws4.Font = New Font(txtEws4.Font.FontFamily, 8, FontStyle.Regular)
        txtEws4.Width = 43
        txtEws4.Height = 13
        txtEws5.Location = New Point(773, 157)
        txtEws5.Font = New Font(txtEws5.Font.FontFamily, 8, FontStyle.Regular)
        txtEws5.Width = 56
        txtEws5.Height = 13
        txtEws6.Location = New Point(846, 157)
        txtEws6.Font = New Font(txtEws6.Font.FontFamily, 8, FontStyle.Regular)
        txtEws6.Width = 52
        txtEws6.Height = 13

        ' txtWpn_SubMode1 and cboSubMode1 share the origin 529,180, so the 52-px combo spans the
        ' whole 30-px text box horizontally. Only their z-order and visibility decide which one is
        ' seen.
        txtWpn_SubMode1.Location = New Point(529, 180)
        txtWpn_SubMode1.Font = New Font(txtWpn_SubMode1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_SubMode1.Width = 30
        txtWpn_SubMode1.Height = 12
        cboSubMode1.Location = New Point(529, 180)
        cboSubMode1.Font = New Font(cboSubMode1.Font.FontFamily, 8, FontStyle.Regular)
        cboSubMode1.Width = 52
        cboSubMode1.Height = 22
        ' btnSubMode1 at 580 starts one pixel inside the combo, which ends at 529 + 52 = 581. Its
        ' font family is read from btnFuse1, whose font is replaced later with that same family.
        btnSubMode1.Location = New Point(580, 180)
        btnSubMode1.Font = New Font(btnFuse1.Font.FontFamily, 8, FontStyle.Regular)
        btnSubMode1.Width = 46
        btnSubMode1.Height = 22
        ' The fuse entry puts the text box at y = 173 and the combo and button four pixels higher
        ' at 169. The combo spans 593–665 and the button 663–709, so they overlap by two pixels.
        txtWpn_Fuse1.Location = New Point(593, 173)
        txtWpn_Fuse1.Font = New Font(txtWpn_Fuse1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_Fuse1.Width = 29
        txtWpn_Fuse1.Height = 12
        cboFuze1.Location = New Point(593, 169)
        cboFuze1.Font = New Font(cboFuze1.Font.FontFamily, 8, FontStyle.Regular)
        cboFuze1.Width = 72
        cboFuze1.Height = 22
        btnFuse1.Location = New Point(663, 169)
        btnFuse1.Font = New Font(btnFuse1.Font.FontFamily, 8, FontStyle.Regular)
        btnFuse1.Width = 46
        btnFuse1.Height = 22
        ' The arm-delay, BA and release-angle boxes stack under the fuse entry at y = 189, 204 and
        ' 220, all 29 wide at x = 593, so they share a left edge with the fuse text box.
        txtWpn_ArmDly1.Location = New Point(593, 189)
        txtWpn_ArmDly1.Font = New Font(txtWpn_ArmDly1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_ArmDly1.Width = 29
        txtWpn_ArmDly1.Height = 12
        txtWpn_BA1.Location = New Point(593, 204)
        txtWpn_BA1.Font = New Font(txtWpn_BA1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_BA1.Width = 29
        txtWpn_BA1.Height = 12
        txtWpn_RelAngle1.Location = New Point(593, 220)
        txtWpn_RelAngle1.Font = New Font(txtWpn_RelAngle1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_RelAngle1.Width = 29
        txtWpn_RelAngle1.Height = 12
        ' The SGL/PAIR column at x = 667 repeats the fuse layout: text box at 173, combo and
        ' button at 169. btnSGL_PAIR1 spans 713–759, past the 733 start of the second block's
        ' sub-mode controls.
        txtWpn_SGLPAIR1.Location = New Point(667, 173)
        txtWpn_SGLPAIR1.Font = New Font(txtWpn_SGLPAIR1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_SGLPAIR1.Width = 27
        txtWpn_SGLPAIR1.Height = 12
        cboSGL_PAIR1.Location = New Point(667, 169)
        cboSGL_PAIR1.Font = New Font(cboSGL_PAIR1.Font.FontFamily, 8, FontStyle.Regular)
        cboSGL_PAIR1.Width = 46
        cboSGL_PAIR1.Height = 22
        btnSGL_PAIR1.Location = New Point(713, 169)
        btnSGL_PAIR1.Font = New Font(btnSGL_PAIR1.Font.FontFamily, 8, FontStyle.Regular)
        btnSGL_PAIR1.Width = 46
        btnSGL_PAIR1.Height = 22
        txtWpn_Ripple1.Location = New Point(667, 189)
        txtWpn_Ripple1.Font = New Font(txtWpn_Ripple1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_Ripple1.Width = 27
        txtWpn_Ripple1.Height = 12
        txtWpn_Space1.Location = New Point(667, 204)
        txtWpn_Space1.Font = New Font(txtWpn_Space1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_Space1.Width = 27
        txtWpn_Space1.Height = 12
        txtLaserLST1.Location = New Point(667, 220)
        txtLaserLST1.Font = New Font(txtLaserLST1.Font.FontFamily, 8, FontStyle.Regular)
        txtLaserLST1.Width = 27
        txtLaserLST1.Height = 13

        ' The second weapon block mirrors the first, shifted right. The sub-mode offset (529 to
        ' 733) and fuse offset (593 to 797) are both +204, the SGL/PAIR text box moves +201 (667
        ' to 868), and the text-box widths grow from 27–29 to 30–32.
        txtWpn_SubMode2.Location = New Point(733, 180)
        ' The font family is borrowed from txtWpn_SubMode1, not from this box.
        txtWpn_SubMode2.Font = New Font(txtWpn_SubMode1.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_SubMode2.Width = 30
        txtWpn_SubMode2.Height = 12
        ' Unlike the first block, cboSubMode2 sits at y = 176, four pixels above its text box at
        ' 180. btnSubMode2 follows at 784 and borrows cboSubMode2's family.
        cboSubMode2.Location = New Point(733, 176)
        cboSubMode2.Font = New Font(cboSubMode2.Font.FontFamily, 8, FontStyle.Regular)
        cboSubMode2.Width = 52
        cboSubMode2.Height = 22
        btnSubMode2.Location = New Point(784, 176)
        btnSubMode2.Font = New Font(cboSubMode2.Font.FontFamily, 8, FontStyle.Regular)
        btnSubMode2.Width = 46
        btnSubMode2.Height = 22
        txtWpn_Fuse2.Location = New Point(797, 173)
        txtWpn_Fuse2.Font = New Font(txtWpn_Fuse2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_Fuse2.Width = 32
        txtWpn_Fuse2.Height = 12
        cboFuze2.Location = New Point(797, 169)
        cboFuze2.Font = New Font(cboFuze2.Font.FontFamily, 8, FontStyle.Regular)
        cboFuze2.Width = 72
        cboFuze2.Height = 22
        btnFuse2.Location = New Point(867, 169)
        btnFuse2.Font = New Font(btnFuse2.Font.FontFamily, 8, FontStyle.Regular)
        btnFuse2.Width = 46
        btnFuse2.Height = 22
        txtWpn_ArmDly2.Location = New Point(797, 189)
        txtWpn_ArmDly2.Font = New Font(txtWpn_ArmDly2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_ArmDly2.Width = 32
        txtWpn_ArmDly2.Height = 12
        txtWpn_BA2.Location = New Point(797, 204)
        txtWpn_BA2.Font = New Font(txtWpn_BA2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_BA2.Width = 32
        txtWpn_BA2.Height = 12
        txtWpn_RelAngle2.Location = New Point(797, 220)
        txtWpn_RelAngle2.Font = New Font(txtWpn_RelAngle2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_RelAngle2.Width = 32
        txtWpn_RelAngle2.Height = 12
        txtWpn_SGLPAIR2.Location = New Point(868, 173)
        txtWpn_SGLPAIR2.Font = New Font(txtWpn_SGLPAIR2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_SGLPAIR2.Width = 30
        txtWpn_SGLPAIR2.Height = 12
        ' cboSGL_PAIR2 starts at 853, left of its text box at 868, so 853 + 46 = 899 keeps it
        ' within the shared right edge. btnSGL_PAIR2 sits below it at y = 191, not to its right as
        ' in the first block.
        cboSGL_PAIR2.Location = New Point(853, 170)
        cboSGL_PAIR2.Font = New Font(cboSGL_PAIR2.Font.FontFamily, 8, FontStyle.Regular)
        cboSGL_PAIR2.Width = 46
        cboSGL_PAIR2.Height = 22
        btnSGL_PAIR2.Location = New Point(854, 191)
        btnSGL_PAIR2.Font = New Font(btnSGL_PAIR2.Font.FontFamily, 8, FontStyle.Regular)
        btnSGL_PAIR2.Width = 46
        btnSGL_PAIR2.Height = 22
        txtWpn_Ripple2.Location = New Point(868, 189)
        txtWpn_Ripple2.Font = New Font(txtWpn_Ripple2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_Ripple2.Width = 30
        txtWpn_Ripple2.Height = 12
        txtWpn_Space2.Location = New Point(868, 204)
        txtWpn_Space2.Font = New Font(txtWpn_Space2.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_Space2.Width = 30
        txtWpn_Space2.Height = 12
        txtLaserLST2.Location = New Point(868, 220)
        txtLaserLST2.Font = New Font(txtLaserLST2.Font.FontFamily, 8, FontStyle.Regular)
        txtLaserLST2.Width = 30
        txtLaserLST2.Height = 13

        ' The laser-code boxes sit on the release-angle row (y = 220), left of each block's
        ' fields. Their starts, 509 and 724, are 215 apart, not the 204 used for the other
        ' second-block offsets.
        txtLaserCode1.Location = New Point(509, 220)
        txtLaserCode1.Font = New Font(txtLaserCode1.Font.FontFamily, 8, FontStyle.Regular)
        txtLaserCode1.Width = 30
        txtLaserCode1.Height = 13
        txtLaserCode2.Location = New Point(724, 220)
        txtLaserCode2.Font = New Font(txtLaserCode2.Font.FontFamily, 8, FontStyle.Regular)
        txtLaserCode2.Width = 30
        txtLaserCode2.Height = 13

        ' txtWpn_AttackType at 474,236 lies under btnPopUp at 473,236. The four buttons stack at
        ' 21-px intervals (236, 257, 278, 299). Only Location and Width are set on the buttons, so
        ' their fonts and heights keep whatever they had.
        txtWpn_AttackType.Location = New Point(474, 236)
        txtWpn_AttackType.Font = New Font(txtWpn_AttackType.Font.FontFamily, 8, FontStyle.Regular)
        txtWpn_AttackType.Width = 43
        txtWpn_AttackType.Height = 12
        btnPopUp.Location = New Point(473, 236)
        btnPopUp.Width = 46
        btnHADB.Location = New Point(473, 257)
        btnHADB.Width = 46
        btnTOSS.Location = New Point(473, 278)
        btnTOSS.Width = 46
        btnNone.Location = New Point(473, 299)
        btnNone.Width = 46

        ' The attack grid has rows at 236, 252, 268, 283, 299 and 315. Its left column starts at
        ' 519 with width 98 (ending 617), 40-px columns follow at 625, 668 and 713, and the right
        ' column at 808–809 with width 88 ends near 897.
        lblVipVrp.Location = New Point(519, 236)
        lblVipVrp.Font = New Font(lblVipVrp.Font.FontFamily, 8, FontStyle.Regular)
        lblVipVrp.Width = 88
        lblVipVrp.Height = 12
        ' lblPullHdg starts at 808, one pixel left of the 809 used by the rest of the right
        ' column.
        lblPullHdg.Location = New Point(808, 236)
        lblPullHdg.Font = New Font(lblPullHdg.Font.FontFamily, 8, FontStyle.Regular)
        lblPullHdg.Width = 88
        lblPullHdg.Height = 12

        lblVIPbrg.Location = New Point(519, 252)
        lblVIPbrg.Font = New Font(lblVIPbrg.Font.FontFamily, 8, FontStyle.Regular)
        lblVIPbrg.Width = 98
        lblVIPbrg.Height = 12
        lblOA1brg.Location = New Point(625, 252)
        lblOA1brg.Font = New Font(lblOA1brg.Font.FontFamily, 8, FontStyle.Regular)
        lblOA1brg.Width = 40
        lblOA1brg.Height = 12
        lblOA2brg.Location = New Point(668, 252)
        lblOA2brg.Font = New Font(lblOA2brg.Font.FontFamily, 8, FontStyle.Regular)
        lblOA2brg.Width = 40
        lblOA2brg.Height = 12
        lblPUPbrg.Location = New Point(713, 252)
        lblPUPbrg.Font = New Font(lblPUPbrg.Font.FontFamily, 8, FontStyle.Regular)
        lblPUPbrg.Width = 40
        lblPUPbrg.Height = 12
        lblClimb.Location = New Point(809, 252)
        lblClimb.Font = New Font(lblClimb.Font.FontFamily, 8, FontStyle.Regular)
        lblClimb.Width = 88
        lblClimb.Height = 12

        lblVIPrng.Location = New Point(519, 268)
        lblVIPrng.Font = New Font(lblVIPrng.Font.FontFamily, 8, FontStyle.Regular)
        lblVIPrng.Width = 98
        lblVIPrng.Height = 12
        lblOA1rng.Location = New Point(625, 268)
        lblOA1rng.Font = New Font(lblOA1rng.Font.FontFamily, 8, FontStyle.Regular)
        lblOA1rng.Width = 40
        lblOA1rng.Height = 12
        lblOA2rng.Location = New Point(668, 268)
        lblOA2rng.Font = New Font(lblOA2rng.Font.FontFamily, 8, FontStyle.Regular)
        lblOA2rng.Width = 40
        lblOA2rng.Height = 12
        lblPUPrng.Location = New Point(713, 268)
        lblPUPrng.Font = New Font(lblPUPrng.Font.FontFamily, 8, FontStyle.Regular)
        lblPUPrng.Width = 40
        lblPUPrng.Height = 12
        lblDA.Location = New Point(809, 268)
        lblDA.Font = New Font(lblDA.Font.FontFamily, 8, FontStyle.Regular)
        lblDA.Width = 88
        lblDA.Height = 12

        lblVIPelv.Location = New Point(519, 283)
        lblVIPelv.Font = New Font(lblVIPelv.Font.FontFamily, 8, FontStyle.Regular)
        lblVIPelv.Width = 98
        lblVIPelv.Height = 12
        lblOA1elv.Location = New Point(625, 283)
        lblOA1elv.Font = New Font(lblOA1elv.Font.FontFamily, 8, FontStyle.Regular)
        lblOA1elv.Width = 40
        lblOA1elv.Height = 12
        lblOA2elv.Location = New Point(668, 283)
        lblOA2elv.Font = New Font(lblOA2elv.Font.FontFamily, 8, FontStyle.Regular)
        lblOA2elv.Width = 40
        lblOA2elv.Height = 12
        lblPUPelv.Location = New Point(713, 283)
        lblPUPelv.Font = New Font(lblPUPelv.Font.FontFamily, 8, FontStyle.Regular)
        lblPUPelv.Width = 40
        lblPUPelv.Height = 12
        lblTurn.Location = New Point(809, 283)
        lblTurn.Font = New Font(lblTurn.Font.FontFamily, 8, FontStyle.Regular)
        lblTurn.Width = 88
        lblTurn.Height = 12

        lblIngrHgt.Location = New Point(519, 299)
        lblIngrHgt.Font = New Font(lblIngrHgt.Font.FontFamily, 8, FontStyle.Regular)
        lblIngrHgt.Width = 98
        lblIngrHgt.Height = 12
        ' These rows hold three items: lblRelHgt and lblRelSpd start at 668 with width 86,
        ' spanning 668–754 across the space that the narrow columns use above.
        lblRelHgt.Location = New Point(668, 299)
        lblRelHgt.Font = New Font(lblRelHgt.Font.FontFamily, 8, FontStyle.Regular)
        lblRelHgt.Width = 86
        lblRelHgt.Height = 12
        lblAttHed.Location = New Point(809, 299)
        lblAttHed.Font = New Font(lblAttHed.Font.FontFamily, 8, FontStyle.Regular)
        lblAttHed.Width = 88
        lblAttHed.Height = 12

        lblIngrSpd.Location = New Point(519, 315)
        lblIngrSpd.Font = New Font(lblIngrSpd.Font.FontFamily, 8, FontStyle.Regular)
        lblIngrSpd.Width = 98
        lblIngrSpd.Height = 12
        lblRelSpd.Location = New Point(668, 315)
        lblRelSpd.Font = New Font(lblRelSpd.Font.FontFamily, 8, FontStyle.Regular)
        lblRelSpd.Width = 86
        lblRelSpd.Height = 12
        lblTGTHUD.Location = New Point(809, 315)
        lblTGTHUD.Font = New Font(lblTGTHUD.Font.FontFamily, 8, FontStyle.Regular)
        lblTGTHUD.Width = 88
        lblTGTHUD.Height = 12

        ' btnSetTanker1 sits at 505, left of the name fields. cboTanker1 spans 519–623 and
        ' btnTanker1 starts exactly at 623. txtTanker1 at 520,346 lies inside the combo's area,
        ' one pixel right and four lower.
        btnSetTanker1.Location = New Point(505, 344)
        cboTanker1.Location = New Point(519, 342)
        ' The family is read from cboTanker2, which is re-fonted only later. That later step keeps
        ' cboTanker2's own family, so the result is the same either way.
        cboTanker1.Font = New Font(cboTanker2.Font.FontFamily, 8, FontStyle.Regular)
        cboTanker1.Width = 104
        btnTanker1.Location = New Point(623, 342)
        btnTanker1.Width = 45
        btnTanker1.Height = 22
        ' Each support row uses these columns: name at 520 (102 wide), TCN at 625 (40), UHF at 668
        ' (41), location at 712 (43) and notes at 757 (142, ending at 899). No Height is set on
        ' these text boxes, so they keep their existing heights.
        txtTanker1.Location = New Point(520, 346)
        txtTanker1.Font = New Font(txtTanker1.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker1.Width = 102
        txtTanker1_TCN.Location = New Point(625, 346)
        txtTanker1_TCN.Font = New Font(txtTanker1_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker1_TCN.Width = 40
        txtTanker1_UHF.Location = New Point(668, 346)
        txtTanker1_UHF.Font = New Font(txtTanker1_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker1_UHF.Width = 41
        txtTanker1_Loc.Location = New Point(712, 346)
        txtTanker1_Loc.Font = New Font(txtTanker1_Loc.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker1_Loc.Width = 43
        txtTanker1_Notes.Location = New Point(757, 346)
        txtTanker1_Notes.Font = New Font(txtTanker1_Notes.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker1_Notes.Width = 142

        ' The second tanker row repeats the first 16 px lower (342 to 358 and 346 to 362), except
        ' txtTanker2_Notes at 361, one pixel above the other fields in its row.
        btnSetTanker2.Location = New Point(505, 361)
        cboTanker2.Location = New Point(519, 358)
        cboTanker2.Font = New Font(cboTanker2.Font.FontFamily, 8, FontStyle.Regular)
        cboTanker2.Width = 104
        btnTanker2.Location = New Point(623, 358)
        btnTanker2.Width = 45
        btnTanker2.Height = 22
        txtTanker2.Location = New Point(520, 362)
        txtTanker2.Font = New Font(txtTanker2.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker2.Width = 102
        txtTanker2_TCN.Location = New Point(625, 362)
        txtTanker2_TCN.Font = New Font(txtTanker2_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker2_TCN.Width = 40
        txtTanker2_UHF.Location = New Point(668, 362)
        txtTanker2_UHF.Font = New Font(txtTanker2_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker2_UHF.Width = 41
        txtTanker2_Loc.Location = New Point(712, 362)
        txtTanker2_Loc.Font = New Font(txtTanker2_Loc.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker2_Loc.Width = 43
        txtTanker2_Notes.Location = New Point(757, 361)
        txtTanker2_Notes.Font = New Font(txtTanker2_Notes.Font.FontFamily, 8, FontStyle.Regular)
        txtTanker2_Notes.Width = 142

        ' The AWACS, JSTAR and FAC rows reuse the same five columns at y = 377, 393 and 408, with
        ' no combo or button in front of them.
        txtAWACS.Location = New Point(520, 377)
        txtAWACS.Font = New Font(txtAWACS.Font.FontFamily, 8, FontStyle.Regular)
        txtAWACS.Width = 102
        txtAWACS_TCN.Location = New Point(625, 377)
        txtAWACS_TCN.Font = New Font(txtAWACS_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtAWACS_TCN.Width = 40
        txtAWACS_UHF.Location = New Point(668, 377)
        txtAWACS_UHF.Font = New Font(txtAWACS_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtAWACS_UHF.Width = 41
        txtAWACS_Loc.Location = New Point(712, 377)
        txtAWACS_Loc.Font = New Font(txtAWACS_Loc.Font.FontFamily, 8, FontStyle.Regular)
        txtAWACS_Loc.Width = 43
        txtAWACS_Notes.Location = New Point(757, 377)
        txtAWACS_Notes.Font = New Font(txtAWACS_Notes.Font.FontFamily, 8, FontStyle.Regular)
        txtAWACS_Notes.Width = 142

        txtJSTAR.Location = New Point(520, 393)
        txtJSTAR.Font = New Font(txtJSTAR.Font.FontFamily, 8, FontStyle.Regular)
        txtJSTAR.Width = 102
        txtJSTAR_TCN.Location = New Point(625, 393)
        txtJSTAR_TCN.Font = New Font(txtJSTAR_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtJSTAR_TCN.Width = 40
        txtJSTAR_UHF.Location = New Point(668, 393)
        txtJSTAR_UHF.Font = New Font(txtJSTAR_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtJSTAR_UHF.Width = 41
        txtJSTAR_Loc.Location = New Point(712, 393)
        txtJSTAR_Loc.Font = New Font(txtJSTAR_Loc.Font.FontFamily, 8, FontStyle.Regular)
        txtJSTAR_Loc.Width = 43
        txtJSTAR_Notes.Location = New Point(757, 393)
        txtJSTAR_Notes.Font = New Font(txtJSTAR_Notes.Font.FontFamily, 8, FontStyle.Regular)
        txtJSTAR_Notes.Width = 142

        txtFAC.Location = New Point(520, 408)
        txtFAC.Font = New Font(txtFAC.Font.FontFamily, 8, FontStyle.Regular)
        txtFAC.Width = 102
        txtFAC_TCN.Location = New Point(625, 408)
        txtFAC_TCN.Font = New Font(txtFAC_TCN.Font.FontFamily, 8, FontStyle.Regular)
        txtFAC_TCN.Width = 40
        txtFAC_UHF.Location = New Point(668, 408)
        txtFAC_UHF.Font = New Font(txtFAC_UHF.Font.FontFamily, 8, FontStyle.Regular)
        txtFAC_UHF.Width = 41
        txtFAC_Loc.Location = New Point(712, 408)
        txtFAC_Loc.Font = New Font(txtFAC_Loc.Font.FontFamily, 8, FontStyle.Regular)
        txtFAC_Loc.Width = 43
        txtFAC_Notes.Location = New Point(757, 408)
        txtFAC_Notes.Font = New Font(txtFAC_Notes.Font.FontFamily, 8, FontStyle.Regular)
        txtFAC_Notes.Width = 142

        ' Header labels for the table below sit at y = 424–425. The five 14-px labels at 785, 809,
        ' 833, 855 and 880 each fall inside the column beneath them.
        lblClassTT.Location = New Point(722, 424)
        lblClassTT.Width = 50
        lblClassTT.Height = 13
        lblMtrTT.Location = New Point(785, 425)
        lblMtrTT.Width = 14
        lblFrTT.Location = New Point(809, 425)
        lblFrTT.Width = 14
        lblMarTT.Location = New Point(833, 425)
        lblMarTT.Width = 14
        lblDrTT.Location = New Point(855, 425)
        lblDrTT.Width = 14
        lblDorTT.Location = New Point(880, 425)
        lblDorTT.Width = 14

        ' The table has four rows at y = 440, 456, 472 and 488. The class column spans 712–780,
        ' three pixels right of the map's right edge at 459 + 250 = 709.
        txtClass1.Location = New Point(712, 440)
        txtClass1.Font = New Font(txtClass1.Font.FontFamily, 8, FontStyle.Regular)
        txtClass1.Width = 68
        txtClass2.Location = New Point(712, 456)
        txtClass2.Font = New Font(txtClass2.Font.FontFamily, 8, FontStyle.Regular)
        txtClass2.Width = 68
        txtClass3.Location = New Point(712, 472)
        txtClass3.Font = New Font(txtClass3.Font.FontFamily, 8, FontStyle.Regular)
        txtClass3.Width = 68
        txtClass4.Location = New Point(712, 488)
        txtClass4.Font = New Font(txtClass4.Font.FontFamily, 8, FontStyle.Regular)
        txtClass4.Width = 68

        ' The narrow columns start at 781 (22 wide), 805 (23), 830 (20), 852 (22) and 876 (22), so
        ' the last ends at 898. Every column uses the same four y values as the class column so
        ' that each table row reads straight across.
        txtMtr1.Location = New Point(781, 440)
        txtMtr1.Font = New Font(txtMtr1.Font.FontFamily, 8, FontStyle.Regular)
        txtMtr1.Width = 22
        txtMtr2.Location = New Point(781, 456)
        txtMtr2.Font = New Font(txtMtr2.Font.FontFamily, 8, FontStyle.Regular)
        txtMtr2.Width = 22
        txtMtr3.Location = New Point(781, 472)
        txtMtr3.Font = New Font(txtMtr3.Font.FontFamily, 8, FontStyle.Regular)
        txtMtr3.Width = 22
        txtMtr4.Location = New Point(781, 488)
        txtMtr4.Font = New Font(txtMtr4.Font.FontFamily, 8, FontStyle.Regular)
        txtMtr4.Width = 22

        txtFr1.Location = New Point(805, 440)
        txtFr1.Font = New Font(txtFr1.Font.FontFamily, 8, FontStyle.Regular)
        txtFr1.Width = 23
        txtFr2.Location = New Point(805, 456)
        txtFr2.Font = New Font(txtFr2.Font.FontFamily, 8, FontStyle.Regular)
        txtFr2.Width = 23
        txtFr3.Location = New Point(805, 472)
        txtFr3.Font = New Font(txtFr3.Font.FontFamily, 8, FontStyle.Regular)
        txtFr3.Width = 23
        txtFr4.Location = New Point(805, 488)
        txtFr4.Font = New Font(txtFr4.Font.FontFamily, 8, FontStyle.Regular)
        txtFr4.Width = 23

        txtMar1.Location = New Point(830, 440)
        txtMar1.Font = New Font(txtMar1.Font.FontFamily, 8, FontStyle.Regular)
        txtMar1.Width = 20
        txtMar2.Location = New Point(830, 456)
        txtMar2.Font = New Font(txtMar2.Font.FontFamily, 8, FontStyle.Regular)
        txtMar2.Width = 20
        txtMar3.Location = New Point(830, 472)
        txtMar3.Font = New Font(txtMar3.Font.FontFamily, 8, FontStyle.Regular)
        txtMar3.Width = 20
        txtMar4.Location = New Point(830, 488)
        txtMar4.Font = New Font(txtMar4.Font.FontFamily, 8, FontStyle.Regular)
        txtMar4.Width = 20

        txtDr1.Location = New Point(852, 440)
        txtDr1.Font = New Font(txtDr1.Font.FontFamily, 8, FontStyle.Regular)
        txtDr1.Width = 22
        txtDr2.Location = New Point(852, 456)
        txtDr2.Font = New Font(txtDr2.Font.FontFamily, 8, FontStyle.Regular)
        txtDr2.Width = 22
        txtDr3.Location = New Point(852, 472)
        txtDr3.Font = New Font(txtDr3.Font.FontFamily, 8, FontStyle.Regular)
        txtDr3.Width = 22
        txtDr4.Location = New Point(852, 488)
        txtDr4.Font = New Font(txtDr4.Font.FontFamily, 8, FontStyle.Regular)
        txtDr4.Width = 22

        txtDor1.Location = New Point(876, 440)
        txtDor1.Font = New Font(txtDor1.Font.FontFamily, 8, FontStyle.Regular)
        txtDor1.Width = 22
        txtDor2.Location = New Point(876, 456)
        txtDor2.Font = New Font(txtDor2.Font.FontFamily, 8, FontStyle.Regular)
        txtDor2.Width = 22
        txtDor3.Location = New Point(876, 472)
        txtDor3.Font = New Font(txtDor3.Font.FontFamily, 8, FontStyle.Regular)
        txtDor3.Width = 22
        txtDor4.Location = New Point(876, 488)
        txtDor4.Font = New Font(txtDor4.Font.FontFamily, 8, FontStyle.Regular)
        txtDor4.Width = 22

        ' Five ROE lines then five extra lines fill the 713–899 column at 15–16-px steps, from 519
        ' to 582 and then 598 to 661. All of them start within the map's vertical span of 424–674.
        txtRoe1.Location = New Point(713, 519)
        txtRoe1.Font = New Font(txtRoe1.Font.FontFamily, 8, FontStyle.Regular)
        txtRoe1.Width = 186
        txtRoe2.Location = New Point(713, 535)
        txtRoe2.Font = New Font(txtRoe2.Font.FontFamily, 8, FontStyle.Regular)
        txtRoe2.Width = 186
        txtRoe3.Location = New Point(713, 551)
        txtRoe3.Font = New Font(txtRoe3.Font.FontFamily, 8, FontStyle.Regular)
        txtRoe3.Width = 186
        txtRoe4.Location = New Point(713, 567)
        txtRoe4.Font = New Font(txtRoe4.Font.FontFamily, 8, FontStyle.Regular)
        txtRoe4.Width = 186
        txtRoe5.Location = New Point(713, 582)
        txtRoe5.Font = New Font(txtRoe5.Font.FontFamily, 8, FontStyle.Regular)
        txtRoe5.Width = 186

        ' The extra lines continue the ROE spacing directly (582 + 16 = 598), so moving the ROE
        ' lines requires moving these too to keep the gap.
        txtExtra1.Location = New Point(713, 598)
        txtExtra1.Font = New Font(txtExtra1.Font.FontFamily, 8, FontStyle.Regular)
        txtExtra1.Width = 186
        txtExtra2.Location = New Point(713, 614)
        txtExtra2.Font = New Font(txtExtra2.Font.FontFamily, 8, FontStyle.Regular)
        txtExtra2.Width = 186
        txtExtra3.Location = New Point(713, 630)
        txtExtra3.Font = New Font(txtExtra3.Font.FontFamily, 8, FontStyle.Regular)
        txtExtra3.Width = 186
        txtExtra4.Location = New Point(713, 645)
        txtExtra4.Font = New Font(txtExtra4.Font.FontFamily, 8, FontStyle.Regular)
        txtExtra4.Width = 186
        txtExtra5.Location = New Point(713, 661)
        txtExtra5.Font = New Font(txtExtra5.Font.FontFamily, 8, FontStyle.Regular)
        txtExtra5.Width = 186

        ' picMap is a 250 × 250 square from (459,424) to (709,674), the leftmost item in this
        ' arrangement. The table and text lines to its right start at 712 or 713, so they clear
        ' its right edge.
        picMap.Location = New Point(459, 424)
        picMap.Width = 250
        picMap.Height = 250

    End Sub
#End Region

End Class
