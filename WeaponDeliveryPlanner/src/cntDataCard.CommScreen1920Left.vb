' Lays out a comms data card on the user control by giving each label, text box and picture box a
' fixed pixel location and size. Every control except the two picture boxes also gets a
' regular-style font of 8, 10 or 12 points. The single method SetCommScreen1920Left holds all the
' numbers: it reads no data, changes no text and calls no other method of the control, so running
' it again just reapplies the same values. Controls fall into bands down the card: a five-row
' flight table, an airfield row with two runway groups, a QNH and level grid, a nine-row point
' table, a bullseye row and a speed row. A reform picture sits beside the lower point rows, and a
' holding picture sits above the blue and red area fields, which end with a hard deck field. The
' rightmost control of several bands ends at x 606 or 607, so those bands share one right edge.
Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'Screen setup functions

#Region "Screen Setup"

    '************************************************************************************************************************
    '************************************************************************************************************************
    '************************************************************************************************************************
    Private Sub SetCommScreen1920Left()
        ' The package label sits alone at the top at 8 point, smaller than every other control
        ' here, spanning x 310 to 462 and y 6 to 19.
        lblCommPackage.Location = New Point(310, 6)
        ' Each New Font keeps the control's current font family and swaps only size and style, so
        ' any bold or italic is dropped in favour of Regular. The same pattern repeats for every
        ' text control below.
        lblCommPackage.Font = New Font(lblCommPackage.Font.FontFamily, 8, FontStyle.Regular)
        lblCommPackage.Width = 152
        lblCommPackage.Height = 13

        ' This is the first of five flight rows. Every row uses the same seven x positions (1, 90,
        ' 196, 290, 363, 448, 534) and height 19; only y changes from row to row.
        lblCommCallsign1.Location = New Point(1, 72)
        lblCommCallsign1.Font = New Font(lblCommCallsign1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommCallsign1.Width = 86
        lblCommCallsign1.Height = 19
        ' The aircraft column is the only one in the flight rows set to 10 point rather than 12,
        ' and at width 110 it is the widest cell in its row.
        lblCommAc1.Location = New Point(90, 72)
        lblCommAc1.Font = New Font(lblCommAc1.Font.FontFamily, 10, FontStyle.Regular)
        lblCommAc1.Width = 110
        lblCommAc1.Height = 19
        ' Columns are packed with gaps of a few pixels: task runs 196 to 287 and taxi starts at
        ' 290, then taxi ends at 362 and the next column starts at 363.
        lblCommTask1.Location = New Point(196, 72)
        lblCommTask1.Font = New Font(lblCommTask1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTask1.Width = 91
        lblCommTask1.Height = 19
        lblCommTaxi1.Location = New Point(290, 72)
        lblCommTaxi1.Font = New Font(lblCommTaxi1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTaxi1.Width = 72
        lblCommTaxi1.Height = 19
        lblCommTO1.Location = New Point(363, 72)
        lblCommTO1.Font = New Font(lblCommTO1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTO1.Width = 81
        lblCommTO1.Height = 19
        ' The two hold columns are the only text boxes in the flight rows. The point column ends
        ' at 531, and the altitude column ends at 534 + 72 = 606, the right edge that several
        ' lower bands match.
        txtCommHoldPt1.Location = New Point(448, 72)
        txtCommHoldPt1.Font = New Font(txtCommHoldPt1.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldPt1.Width = 83
        txtCommHoldPt1.Height = 19
        txtCommHoldAlt1.Location = New Point(534, 72)
        txtCommHoldAlt1.Font = New Font(txtCommHoldAlt1.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldAlt1.Width = 72
        txtCommHoldAlt1.Height = 19
        ' Row 2 sits 23 pixels below row 1 (72 to 95), and row 3 follows at 118 with the same
        ' step.
        lblCommCallsign2.Location = New Point(1, 95)
        lblCommCallsign2.Font = New Font(lblCommCallsign2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommCallsign2.Width = 86
        lblCommCallsign2.Height = 19
        lblCommAc2.Location = New Point(90, 95)
        lblCommAc2.Font = New Font(lblCommAc2.Font.FontFamily, 10, FontStyle.Regular)
        lblCommAc2.Width = 110
        lblCommAc2.Height = 19
        lblCommTask2.Location = New Point(196, 95)
        lblCommTask2.Font = New Font(lblCommTask2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTask2.Width = 91
        lblCommTask2.Height = 19
        lblCommTaxi2.Location = New Point(290, 95)
        lblCommTaxi2.Font = New Font(lblCommTaxi2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTaxi2.Width = 72
        lblCommTaxi2.Height = 19
        lblCommTO2.Location = New Point(363, 95)
        lblCommTO2.Font = New Font(lblCommTO2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTO2.Width = 81
        lblCommTO2.Height = 19
        txtCommHoldPt2.Location = New Point(448, 95)
        txtCommHoldPt2.Font = New Font(txtCommHoldPt2.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldPt2.Width = 83
        txtCommHoldPt2.Height = 19
        txtCommHoldAlt2.Location = New Point(534, 95)
        txtCommHoldAlt2.Font = New Font(txtCommHoldAlt2.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldAlt2.Width = 72
        txtCommHoldAlt2.Height = 19
        lblCommCallsign3.Location = New Point(1, 118)
        lblCommCallsign3.Font = New Font(lblCommCallsign3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommCallsign3.Width = 86
        lblCommCallsign3.Height = 19
        lblCommAc3.Location = New Point(90, 118)
        lblCommAc3.Font = New Font(lblCommAc3.Font.FontFamily, 10, FontStyle.Regular)
        lblCommAc3.Width = 110
        lblCommAc3.Height = 19
        lblCommTask3.Location = New Point(196, 118)
        lblCommTask3.Font = New Font(lblCommTask3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTask3.Width = 91
        lblCommTask3.Height = 19
        lblCommTaxi3.Location = New Point(290, 118)
        lblCommTaxi3.Font = New Font(lblCommTaxi3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTaxi3.Width = 72
        lblCommTaxi3.Height = 19
        lblCommTO3.Location = New Point(363, 118)
        lblCommTO3.Font = New Font(lblCommTO3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTO3.Width = 81
        lblCommTO3.Height = 19
        txtCommHoldPt3.Location = New Point(448, 118)
        txtCommHoldPt3.Font = New Font(txtCommHoldPt3.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldPt3.Width = 83
        txtCommHoldPt3.Height = 19
        txtCommHoldAlt3.Location = New Point(534, 118)
        txtCommHoldAlt3.Font = New Font(txtCommHoldAlt3.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldAlt3.Width = 72
        txtCommHoldAlt3.Height = 19
        ' Row 4 steps by 24 (118 to 142) instead of 23, then row 5 returns to a 23 step at 165. No
        ' y value is computed, so changing the spacing means editing each row's numbers by hand.
        lblCommCallsign4.Location = New Point(1, 142)
        lblCommCallsign4.Font = New Font(lblCommCallsign4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommCallsign4.Width = 86
        lblCommCallsign4.Height = 19
        lblCommAc4.Location = New Point(90, 142)
        lblCommAc4.Font = New Font(lblCommAc4.Font.FontFamily, 10, FontStyle.Regular)
        lblCommAc4.Width = 110
        lblCommAc4.Height = 19
        lblCommTask4.Location = New Point(196, 142)
        lblCommTask4.Font = New Font(lblCommTask4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTask4.Width = 91
        lblCommTask4.Height = 19
        lblCommTaxi4.Location = New Point(290, 142)
        lblCommTaxi4.Font = New Font(lblCommTaxi4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTaxi4.Width = 72
        lblCommTaxi4.Height = 19
        lblCommTO4.Location = New Point(363, 142)
        lblCommTO4.Font = New Font(lblCommTO4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTO4.Width = 81
        lblCommTO4.Height = 19
        txtCommHoldPt4.Location = New Point(448, 142)
        txtCommHoldPt4.Font = New Font(txtCommHoldPt4.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldPt4.Width = 83
        txtCommHoldPt4.Height = 19
        txtCommHoldAlt4.Location = New Point(534, 142)
        txtCommHoldAlt4.Font = New Font(txtCommHoldAlt4.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldAlt4.Width = 72
        txtCommHoldAlt4.Height = 19
        ' Row 5 is the last flight row; its bottom edge at 165 + 19 = 184 leaves a gap before the
        ' airfield band at 211.
        lblCommCallsign5.Location = New Point(1, 165)
        lblCommCallsign5.Font = New Font(lblCommCallsign5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommCallsign5.Width = 86
        lblCommCallsign5.Height = 19
        lblCommAc5.Location = New Point(90, 165)
        lblCommAc5.Font = New Font(lblCommAc5.Font.FontFamily, 10, FontStyle.Regular)
        lblCommAc5.Width = 110
        lblCommAc5.Height = 19
        lblCommTask5.Location = New Point(196, 165)
        lblCommTask5.Font = New Font(lblCommTask5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTask5.Width = 91
        lblCommTask5.Height = 19
        lblCommTaxi5.Location = New Point(290, 165)
        lblCommTaxi5.Font = New Font(lblCommTaxi5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTaxi5.Width = 72
        lblCommTaxi5.Height = 19
        lblCommTO5.Location = New Point(363, 165)
        lblCommTO5.Font = New Font(lblCommTO5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommTO5.Width = 81
        lblCommTO5.Height = 19
        txtCommHoldPt5.Location = New Point(448, 165)
        txtCommHoldPt5.Font = New Font(txtCommHoldPt5.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldPt5.Width = 83
        txtCommHoldPt5.Height = 19
        txtCommHoldAlt5.Location = New Point(534, 165)
        txtCommHoldAlt5.Font = New Font(txtCommHoldAlt5.Font.FontFamily, 12, FontStyle.Regular)
        txtCommHoldAlt5.Width = 72
        txtCommHoldAlt5.Height = 19
        ' The airfield row at y 211 holds the lat/lon pair at x 152 and 234, each 20 high, one
        ' pixel taller than most cells here.
        lblLat.Location = New Point(152, 211)
        lblLat.Font = New Font(lblLat.Font.FontFamily, 12, FontStyle.Regular)
        lblLat.Width = 78
        lblLat.Height = 20
        lblLon.Location = New Point(234, 211)
        lblLon.Font = New Font(lblLon.Font.FontFamily, 12, FontStyle.Regular)
        lblLon.Width = 78
        lblLon.Height = 20
        ' Each runway is a group of a text box, a time label and a num control. The second group
        ' repeats the first shifted right by 150 (358 to 508, 391 to 541, 420 to 570).
        txtRwy1.Location = New Point(358, 211)
        txtRwy1.Font = New Font(txtRwy1.Font.FontFamily, 12, FontStyle.Regular)
        txtRwy1.Width = 30
        txtRwy1.Height = 19
        lblRwyTaxiTime1.Location = New Point(391, 211)
        lblRwyTaxiTime1.Font = New Font(lblRwyTaxiTime1.Font.FontFamily, 12, FontStyle.Regular)
        lblRwyTaxiTime1.Width = 30
        lblRwyTaxiTime1.Height = 19
        ' The num controls sit at y 207, four pixels above the row, and are 20 high, so they span
        ' 207 to 227 while the row's other cells span 211 to 230. At width 18 they are the
        ' narrowest controls here.
        numTaxi1.Location = New Point(420, 207)
        numTaxi1.Font = New Font(numTaxi1.Font.FontFamily, 12, FontStyle.Regular)
        numTaxi1.Width = 18
        numTaxi1.Height = 20
        txtRwy2.Location = New Point(508, 211)
        txtRwy2.Font = New Font(txtRwy2.Font.FontFamily, 12, FontStyle.Regular)
        txtRwy2.Width = 30
        txtRwy2.Height = 19
        lblRwyTaxiTime2.Location = New Point(541, 211)
        lblRwyTaxiTime2.Font = New Font(lblRwyTaxiTime2.Font.FontFamily, 12, FontStyle.Regular)
        lblRwyTaxiTime2.Width = 30
        lblRwyTaxiTime2.Height = 19
        numTaxi2.Location = New Point(570, 207)
        numTaxi2.Font = New Font(numTaxi2.Font.FontFamily, 12, FontStyle.Regular)
        numTaxi2.Width = 18
        numTaxi2.Height = 20
        ' The QNH and level fields form a 2 by 2 grid. The left column uses x 391, the first
        ' runway time label's x, and the right column uses x 541, the second's x, with rows at 257
        ' and 280, 23 apart. The left column, at width 71, ends at 462; the right, at width 66,
        ' ends at 607.
        txtStdQnh.Location = New Point(391, 257)
        txtStdQnh.Font = New Font(txtStdQnh.Font.FontFamily, 12, FontStyle.Regular)
        txtStdQnh.Width = 71
        txtStdQnh.Height = 19
        txtForceQnh.Location = New Point(541, 257)
        txtForceQnh.Font = New Font(txtForceQnh.Font.FontFamily, 12, FontStyle.Regular)
        txtForceQnh.Width = 66
        txtForceQnh.Height = 19
        txtTransitLvl.Location = New Point(391, 280)
        txtTransitLvl.Font = New Font(txtTransitLvl.Font.FontFamily, 12, FontStyle.Regular)
        txtTransitLvl.Width = 71
        txtTransitLvl.Height = 19
        txtMSAA.Location = New Point(541, 280)
        txtMSAA.Font = New Font(txtMSAA.Font.FontFamily, 12, FontStyle.Regular)
        txtMSAA.Width = 66
        txtMSAA.Height = 19
        ' The nine point rows start at y 234, each with function, name, lat and lon cells at x 1,
        ' 71, 152 and 225. The lat column shares x 152 with the airfield lat label above it.
        lblCommFunc1.Location = New Point(1, 234)
        lblCommFunc1.Font = New Font(lblCommFunc1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc1.Width = 67
        lblCommFunc1.Height = 19
        lblCommName1.Location = New Point(71, 234)
        lblCommName1.Font = New Font(lblCommName1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName1.Width = 78
        lblCommName1.Height = 19
        lblCommLat1.Location = New Point(152, 234)
        lblCommLat1.Font = New Font(lblCommLat1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat1.Width = 78
        lblCommLat1.Height = 19
        lblCommLon1.Location = New Point(225, 234)
        lblCommLon1.Font = New Font(lblCommLon1.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon1.Width = 86
        lblCommLon1.Height = 19
        lblCommFunc2.Location = New Point(1, 257)
        lblCommFunc2.Font = New Font(lblCommFunc2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc2.Width = 67
        lblCommFunc2.Height = 19
        lblCommName2.Location = New Point(71, 257)
        lblCommName2.Font = New Font(lblCommName2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName2.Width = 78
        lblCommName2.Height = 19
        lblCommLat2.Location = New Point(152, 257)
        lblCommLat2.Font = New Font(lblCommLat2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat2.Width = 78
        lblCommLat2.Height = 19
        lblCommLon2.Location = New Point(225, 257)
        lblCommLon2.Font = New Font(lblCommLon2.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon2.Width = 86
        lblCommLon2.Height = 19
        lblCommFunc3.Location = New Point(1, 280)
        lblCommFunc3.Font = New Font(lblCommFunc3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc3.Width = 67
        lblCommFunc3.Height = 19
        lblCommName3.Location = New Point(71, 280)
        lblCommName3.Font = New Font(lblCommName3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName3.Width = 78
        lblCommName3.Height = 19
        lblCommLat3.Location = New Point(152, 280)
        lblCommLat3.Font = New Font(lblCommLat3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat3.Width = 78
        lblCommLat3.Height = 19
        lblCommLon3.Location = New Point(225, 280)
        lblCommLon3.Font = New Font(lblCommLon3.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon3.Width = 86
        lblCommLon3.Height = 19
        ' Row 4 of this table steps by 24 (280 to 304), as in the flight rows, while the other
        ' steps are 23, so rows 5 to 9 sit at 327, 350, 373, 396 and 419.
        lblCommFunc4.Location = New Point(1, 304)
        lblCommFunc4.Font = New Font(lblCommFunc4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc4.Width = 67
        lblCommFunc4.Height = 19
        lblCommName4.Location = New Point(71, 304)
        lblCommName4.Font = New Font(lblCommName4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName4.Width = 78
        lblCommName4.Height = 19
        lblCommLat4.Location = New Point(152, 304)
        lblCommLat4.Font = New Font(lblCommLat4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat4.Width = 78
        lblCommLat4.Height = 19
        lblCommLon4.Location = New Point(225, 304)
        lblCommLon4.Font = New Font(lblCommLon4.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon4.Width = 86
        lblCommLon4.Height = 19
        lblCommFunc5.Location = New Point(1, 327)
        lblCommFunc5.Font = New Font(lblCommFunc5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc5.Width = 67
        lblCommFunc5.Height = 19
        lblCommName5.Location = New Point(71, 327)
        lblCommName5.Font = New Font(lblCommName5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName5.Width = 78
        lblCommName5.Height = 19
        lblCommLat5.Location = New Point(152, 327)
        lblCommLat5.Font = New Font(lblCommLat5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat5.Width = 78
        lblCommLat5.Height = 19
        lblCommLon5.Location = New Point(225, 327)
        lblCommLon5.Font = New Font(lblCommLon5.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon5.Width = 86
        lblCommLon5.Height = 19
        lblCommFunc6.Location = New Point(1, 350)
        lblCommFunc6.Font = New Font(lblCommFunc6.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc6.Width = 67
        lblCommFunc6.Height = 19
        lblCommName6.Location = New Point(71, 350)
        lblCommName6.Font = New Font(lblCommName6.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName6.Width = 78
        lblCommName6.Height = 19
        lblCommLat6.Location = New Point(152, 350)
        lblCommLat6.Font = New Font(lblCommLat6.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat6.Width = 78
        lblCommLat6.Height = 19
        lblCommLon6.Location = New Point(225, 350)
        lblCommLon6.Font = New Font(lblCommLon6.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon6.Width = 86
        lblCommLon6.Height = 19
        lblCommFunc7.Location = New Point(1, 373)
        lblCommFunc7.Font = New Font(lblCommFunc7.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc7.Width = 67
        lblCommFunc7.Height = 19
        lblCommName7.Location = New Point(71, 373)
        lblCommName7.Font = New Font(lblCommName7.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName7.Width = 78
        lblCommName7.Height = 19
        lblCommLat7.Location = New Point(152, 373)
        lblCommLat7.Font = New Font(lblCommLat7.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat7.Width = 78
        lblCommLat7.Height = 19
        lblCommLon7.Location = New Point(225, 373)
        lblCommLon7.Font = New Font(lblCommLon7.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon7.Width = 86
        lblCommLon7.Height = 19
        lblCommFunc8.Location = New Point(1, 396)
        lblCommFunc8.Font = New Font(lblCommFunc8.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc8.Width = 67
        lblCommFunc8.Height = 19
        lblCommName8.Location = New Point(71, 396)
        lblCommName8.Font = New Font(lblCommName8.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName8.Width = 78
        lblCommName8.Height = 19
        lblCommLat8.Location = New Point(152, 396)
        lblCommLat8.Font = New Font(lblCommLat8.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat8.Width = 78
        lblCommLat8.Height = 19
        lblCommLon8.Location = New Point(225, 396)
        lblCommLon8.Font = New Font(lblCommLon8.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon8.Width = 86
        lblCommLon8.Height = 19
        lblCommFunc9.Location = New Point(1, 419)
        lblCommFunc9.Font = New Font(lblCommFunc9.Font.FontFamily, 12, FontStyle.Regular)
        lblCommFunc9.Width = 67
        lblCommFunc9.Height = 19
        lblCommName9.Location = New Point(71, 419)
        lblCommName9.Font = New Font(lblCommName9.Font.FontFamily, 12, FontStyle.Regular)
        lblCommName9.Width = 78
        lblCommName9.Height = 19
        lblCommLat9.Location = New Point(152, 419)
        lblCommLat9.Font = New Font(lblCommLat9.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLat9.Width = 78
        lblCommLat9.Height = 19
        lblCommLon9.Location = New Point(225, 419)
        lblCommLon9.Font = New Font(lblCommLon9.Font.FontFamily, 12, FontStyle.Regular)
        lblCommLon9.Width = 86
        lblCommLon9.Height = 19
        ' The bullseye text box spans the point table's function and name columns (x 1 to 149),
        ' and its lat and lon labels follow at 152 and 230. This lon label starts at 230 with
        ' width 80, while the table's lon cells start at 225 with width 86.
        txtBullseye.Location = New Point(1, 465)
        txtBullseye.Font = New Font(txtBullseye.Font.FontFamily, 12, FontStyle.Regular)
        txtBullseye.Width = 148
        txtBullseye.Height = 19
        lblCommBullLat.Location = New Point(152, 465)
        lblCommBullLat.Font = New Font(lblCommBullLat.Font.FontFamily, 12, FontStyle.Regular)
        lblCommBullLat.Width = 78
        lblCommBullLat.Height = 19
        lblCommBullLon.Location = New Point(230, 465)
        lblCommBullLon.Font = New Font(lblCommBullLon.Font.FontFamily, 12, FontStyle.Regular)
        lblCommBullLon.Width = 80
        lblCommBullLon.Height = 19
        ' The two speed fields at y 511 end at 156 and 312; the second lines up within a pixel
        ' with the point table's lon column, which ends at 225 + 86 = 311.
        txtSpdMedLvl.Location = New Point(96, 511)
        txtSpdMedLvl.Font = New Font(txtSpdMedLvl.Font.FontFamily, 12, FontStyle.Regular)
        txtSpdMedLvl.Width = 60
        txtSpdMedLvl.Height = 19
        txtSpdLowLvl.Location = New Point(253, 511)
        txtSpdLowLvl.Font = New Font(txtSpdLowLvl.Font.FontFamily, 12, FontStyle.Regular)
        txtSpdLowLvl.Width = 59
        txtSpdLowLvl.Height = 19
        ' The blue and red groups each stack three fields 23 apart at y 813, 836 and 859. Blue
        ' sits at x 353, width 85, ending at 438; red sits at x 523, width 83, ending at 606.
        ' These use height 18 instead of the 19 used in the upper bands.
        txtBlueSafeArea.Location = New Point(353, 813)
        txtBlueSafeArea.Font = New Font(txtBlueSafeArea.Font.FontFamily, 12, FontStyle.Regular)
        txtBlueSafeArea.Width = 85
        txtBlueSafeArea.Height = 18
        txtBlueBlocks1.Location = New Point(353, 836)
        txtBlueBlocks1.Font = New Font(txtBlueBlocks1.Font.FontFamily, 12, FontStyle.Regular)
        txtBlueBlocks1.Width = 85
        txtBlueBlocks1.Height = 18
        txtBlueBlocks2.Location = New Point(353, 859)
        txtBlueBlocks2.Font = New Font(txtBlueBlocks2.Font.FontFamily, 12, FontStyle.Regular)
        txtBlueBlocks2.Width = 85
        txtBlueBlocks2.Height = 18
        txtRedSafeArea.Location = New Point(523, 813)
        txtRedSafeArea.Font = New Font(txtRedSafeArea.Font.FontFamily, 12, FontStyle.Regular)
        txtRedSafeArea.Width = 83
        txtRedSafeArea.Height = 18
        txtRedBlocks1.Location = New Point(523, 836)
        txtRedBlocks1.Font = New Font(txtRedBlocks1.Font.FontFamily, 12, FontStyle.Regular)
        txtRedBlocks1.Width = 83
        txtRedBlocks1.Height = 18
        txtRedBlocks2.Location = New Point(523, 859)
        txtRedBlocks2.Font = New Font(txtRedBlocks2.Font.FontFamily, 12, FontStyle.Regular)
        txtRedBlocks2.Width = 83
        txtRedBlocks2.Height = 18
        ' The hard deck field sits one step lower at 882, starting three pixels after the blue
        ' column ends (438) and reaching 607, the same right edge as the red fields.
        txtHardDeck.Location = New Point(441, 882)
        txtHardDeck.Font = New Font(txtHardDeck.Font.FontFamily, 12, FontStyle.Regular)
        txtHardDeck.Width = 166
        txtHardDeck.Height = 18
        ' The picture boxes get only a location and size, no font. The reform picture covers x 314
        ' to 606 and y 326 to 526, right of the point table's lon cells (which end at 311) and
        ' beside point rows 5 to 9, the bullseye row and the speed row.
        picReformPlan.Location = New Point(314, 326)
        picReformPlan.Width = 292
        picReformPlan.Height = 200
        ' The holding picture spans the full 606 width from x 1, and y 558 to 762, between the
        ' speed row (which ends at 530) and the blue and red fields starting at 813.
        picHoldingPlan.Location = New Point(1, 558)
        picHoldingPlan.Width = 606
        picHoldingPlan.Height = 204
    End Sub


#End Region

End Class
