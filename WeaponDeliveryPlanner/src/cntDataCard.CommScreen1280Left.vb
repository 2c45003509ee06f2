' Lays out the comm section of the card by giving its controls fixed pixel positions and sizes,
' and every label or text control a font, with every value written as a literal and nothing
' computed. The single method runs top to bottom: a header label, five rows of seven fields, the
' lblLat/lblLon header with two runway and taxi groups, four pressure and level boxes, nine rows
' of four labels, a bullseye row, two speed boxes, blue and red blocks, a hard-deck box and two
' picture boxes. Each font it sets keeps the control's current family but is rebuilt as Regular at
' 8 points, or 6.75 for the header, so a second call gives the same layout. Every control it names
' must already exist when it runs, since a field that is still Nothing throws
' NullReferenceException on first access.
Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets properties only. The one value it reads is each control's current FontFamily, so the
    ''' result does not depend on earlier positions or sizes. Every Location is measured in pixels
    ''' from the top-left of the control's parent client area, so a control inside a nested
    ''' container is placed relative to that container, not to the card.
    ''' </summary>
    Private Sub SetCommScreen1280Left()
        'comm
        Me.lblCommPackage.Location = New System.Drawing.Point(220, 2)
        ' The literal 6.75 is a Double that VB narrows to the Single size parameter of
        ' Font(FontFamily, Single, FontStyle). That overload measures in points, so this header is
        ' drawn smaller than the 8-point text used everywhere else in this method.
        Me.lblCommPackage.Font = New System.Drawing.Font(Me.lblCommPackage.Font.FontFamily, 6.75, Drawing.FontStyle.Regular)
        Me.lblCommPackage.Width = 108
        Me.lblCommPackage.Height = 13
        ' First of five rows that share one column grid. Each start is the previous start plus its
        ' width plus a small gap: 2 + 58 = 60, then 65 + 71 = 136, then 141 + 61 = 202, then 205 +
        ' 50 = 255, which is exactly where the next column starts. After that, 255 + 58 = 313,
        ' then 318 + 60 = 378, then 380 + 50 = 430, the right edge of the row.
        Me.lblCommCallsign1.Location = New System.Drawing.Point(2, 52)
        ' The font is rebuilt from the control's own family with an explicit Regular style. Any
        ' bold, italic or other size given to the control earlier is replaced here. Only the
        ' family carries over.
        Me.lblCommCallsign1.Font = New System.Drawing.Font(Me.lblCommCallsign1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommCallsign1.Width = 58
        ' A 13-pixel height with rows 16 or 17 pixels apart leaves a 3 or 4 pixel gap between
        ' rows. A taller control or a larger font would make adjacent rows overlap unless the y
        ' values are spread out too.
        Me.lblCommCallsign1.Height = 13
        Me.lblCommAc1.Location = New System.Drawing.Point(65, 52)
        Me.lblCommAc1.Font = New System.Drawing.Font(Me.lblCommAc1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommAc1.Width = 71
        Me.lblCommAc1.Height = 13
        Me.lblCommTask1.Location = New System.Drawing.Point(141, 52)
        Me.lblCommTask1.Font = New System.Drawing.Font(Me.lblCommTask1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTask1.Width = 61
        Me.lblCommTask1.Height = 13
        Me.lblCommTaxi1.Location = New System.Drawing.Point(205, 52)
        Me.lblCommTaxi1.Font = New System.Drawing.Font(Me.lblCommTaxi1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTaxi1.Width = 50
        Me.lblCommTaxi1.Height = 13
        Me.lblCommTO1.Location = New System.Drawing.Point(255, 52)
        Me.lblCommTO1.Font = New System.Drawing.Font(Me.lblCommTO1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTO1.Width = 58
        Me.lblCommTO1.Height = 13
        ' The hold point and hold altitude columns use the txt-prefixed controls, and their x
        ' values repeat in all five rows. Moving or widening a column means editing the same
        ' number in every row, or the columns stop lining up.
        Me.txtCommHoldPt1.Location = New System.Drawing.Point(318, 52)
        Me.txtCommHoldPt1.Font = New System.Drawing.Font(Me.txtCommHoldPt1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldPt1.Width = 60
        Me.txtCommHoldPt1.Height = 13
        Me.txtCommHoldAlt1.Location = New System.Drawing.Point(380, 52)
        Me.txtCommHoldAlt1.Font = New System.Drawing.Font(Me.txtCommHoldAlt1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldAlt1.Width = 50
        Me.txtCommHoldAlt1.Height = 13

        ' Row y values run 52, 68, 85, 101, 117, steps of 16, 17, 16 and 16. Each row keeps the x
        ' and width of row 1 column for column.
        Me.lblCommCallsign2.Location = New System.Drawing.Point(2, 68)
        Me.lblCommCallsign2.Font = New System.Drawing.Font(Me.lblCommCallsign2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommCallsign2.Width = 58
        Me.lblCommCallsign2.Height = 13
        Me.lblCommAc2.Location = New System.Drawing.Point(65, 68)
        Me.lblCommAc2.Font = New System.Drawing.Font(Me.lblCommAc2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommAc2.Width = 71
        Me.lblCommAc2.Height = 13
        Me.lblCommTask2.Location = New System.Drawing.Point(141, 68)
        Me.lblCommTask2.Font = New System.Drawing.Font(Me.lblCommTask2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTask2.Width = 61
        Me.lblCommTask2.Height = 13
        Me.lblCommTaxi2.Location = New System.Drawing.Point(205, 68)
        Me.lblCommTaxi2.Font = New System.Drawing.Font(Me.lblCommTaxi2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTaxi2.Width = 50
        Me.lblCommTaxi2.Height = 13
        Me.lblCommTO2.Location = New System.Drawing.Point(255, 68)
        Me.lblCommTO2.Font = New System.Drawing.Font(Me.lblCommTO2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTO2.Width = 58
        Me.lblCommTO2.Height = 13
        Me.txtCommHoldPt2.Location = New System.Drawing.Point(318, 68)
        Me.txtCommHoldPt2.Font = New System.Drawing.Font(Me.txtCommHoldPt2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldPt2.Width = 60
        Me.txtCommHoldPt2.Height = 13
        Me.txtCommHoldAlt2.Location = New System.Drawing.Point(380, 68)
        Me.txtCommHoldAlt2.Font = New System.Drawing.Font(Me.txtCommHoldAlt2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldAlt2.Width = 50
        Me.txtCommHoldAlt2.Height = 13

        ' Third row, 17 pixels below the second. Font and size settings are the same as the rows
        ' above.
        Me.lblCommCallsign3.Location = New System.Drawing.Point(2, 85)
        Me.lblCommCallsign3.Font = New System.Drawing.Font(Me.lblCommCallsign3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommCallsign3.Width = 58
        Me.lblCommCallsign3.Height = 13
        Me.lblCommAc3.Location = New System.Drawing.Point(65, 85)
        Me.lblCommAc3.Font = New System.Drawing.Font(Me.lblCommAc3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommAc3.Width = 71
        Me.lblCommAc3.Height = 13
        Me.lblCommTask3.Location = New System.Drawing.Point(141, 85)
        Me.lblCommTask3.Font = New System.Drawing.Font(Me.lblCommTask3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTask3.Width = 61
        Me.lblCommTask3.Height = 13
        Me.lblCommTaxi3.Location = New System.Drawing.Point(205, 85)
        Me.lblCommTaxi3.Font = New System.Drawing.Font(Me.lblCommTaxi3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTaxi3.Width = 50
        Me.lblCommTaxi3.Height = 13
        Me.lblCommTO3.Location = New System.Drawing.Point(255, 85)
        Me.lblCommTO3.Font = New System.Drawing.Font(Me.lblCommTO3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTO3.Width = 58
        Me.lblCommTO3.Height = 13
        Me.txtCommHoldPt3.Location = New System.Drawing.Point(318, 85)
        Me.txtCommHoldPt3.Font = New System.Drawing.Font(Me.txtCommHoldPt3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldPt3.Width = 60
        Me.txtCommHoldPt3.Height = 13
        Me.txtCommHoldAlt3.Location = New System.Drawing.Point(380, 85)
        Me.txtCommHoldAlt3.Font = New System.Drawing.Font(Me.txtCommHoldAlt3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldAlt3.Width = 50
        Me.txtCommHoldAlt3.Height = 13

        ' Fourth row, 16 pixels below the third. Only the y value differs from row 1.
        Me.lblCommCallsign4.Location = New System.Drawing.Point(2, 101)
        Me.lblCommCallsign4.Font = New System.Drawing.Font(Me.lblCommCallsign4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommCallsign4.Width = 58
        Me.lblCommCallsign4.Height = 13
        Me.lblCommAc4.Location = New System.Drawing.Point(65, 101)
        Me.lblCommAc4.Font = New System.Drawing.Font(Me.lblCommAc4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommAc4.Width = 71
        Me.lblCommAc4.Height = 13
        Me.lblCommTask4.Location = New System.Drawing.Point(141, 101)
        Me.lblCommTask4.Font = New System.Drawing.Font(Me.lblCommTask4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTask4.Width = 61
        Me.lblCommTask4.Height = 13
        Me.lblCommTaxi4.Location = New System.Drawing.Point(205, 101)
        Me.lblCommTaxi4.Font = New System.Drawing.Font(Me.lblCommTaxi4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTaxi4.Width = 50
        Me.lblCommTaxi4.Height = 13
        Me.lblCommTO4.Location = New System.Drawing.Point(255, 101)
        Me.lblCommTO4.Font = New System.Drawing.Font(Me.lblCommTO4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTO4.Width = 58
        Me.lblCommTO4.Height = 13
        Me.txtCommHoldPt4.Location = New System.Drawing.Point(318, 101)
        Me.txtCommHoldPt4.Font = New System.Drawing.Font(Me.txtCommHoldPt4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldPt4.Width = 60
        Me.txtCommHoldPt4.Height = 13
        Me.txtCommHoldAlt4.Location = New System.Drawing.Point(380, 101)
        Me.txtCommHoldAlt4.Font = New System.Drawing.Font(Me.txtCommHoldAlt4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldAlt4.Width = 50
        Me.txtCommHoldAlt4.Height = 13

        ' Last of the five rows. Its bottom edge is 117 + 13 = 130, which leaves a 20-pixel gap
        ' above the lblLat/lblLon header at y 150.
        Me.lblCommCallsign5.Location = New System.Drawing.Point(2, 117)
        Me.lblCommCallsign5.Font = New System.Drawing.Font(Me.lblCommCallsign5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommCallsign5.Width = 58
        Me.lblCommCallsign5.Height = 13
        Me.lblCommAc5.Location = New System.Drawing.Point(65, 117)
        Me.lblCommAc5.Font = New System.Drawing.Font(Me.lblCommAc5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommAc5.Width = 71
        Me.lblCommAc5.Height = 13
        Me.lblCommTask5.Location = New System.Drawing.Point(141, 117)
        Me.lblCommTask5.Font = New System.Drawing.Font(Me.lblCommTask5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTask5.Width = 61
        Me.lblCommTask5.Height = 13
        Me.lblCommTaxi5.Location = New System.Drawing.Point(205, 117)
        Me.lblCommTaxi5.Font = New System.Drawing.Font(Me.lblCommTaxi5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTaxi5.Width = 50
        Me.lblCommTaxi5.Height = 13
        Me.lblCommTO5.Location = New System.Drawing.Point(255, 117)
        Me.lblCommTO5.Font = New System.Drawing.Font(Me.lblCommTO5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommTO5.Width = 58
        Me.lblCommTO5.Height = 13
        Me.txtCommHoldPt5.Location = New System.Drawing.Point(318, 117)
        Me.txtCommHoldPt5.Font = New System.Drawing.Font(Me.txtCommHoldPt5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldPt5.Width = 60
        Me.txtCommHoldPt5.Height = 13
        Me.txtCommHoldAlt5.Location = New System.Drawing.Point(380, 117)
        Me.txtCommHoldAlt5.Font = New System.Drawing.Font(Me.txtCommHoldAlt5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtCommHoldAlt5.Width = 50
        Me.txtCommHoldAlt5.Height = 13

        ' These header labels are 14 pixels high, one more than the rows beneath them. lblLat
        ' starts at x 108, the same x as every lblCommLat row below it.
        Me.lblLat.Location = New System.Drawing.Point(108, 150)
        Me.lblLat.Font = New System.Drawing.Font(Me.lblLat.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblLat.Width = 56
        Me.lblLat.Height = 14
        Me.lblLon.Location = New System.Drawing.Point(167, 150)
        Me.lblLon.Font = New System.Drawing.Font(Me.lblLon.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblLon.Width = 54
        Me.lblLon.Height = 14

        ' Two runway groups on the header line. The first spans txtRwy1 at 252 to 276 and
        ' lblRwyTaxiTime1 at 278 to 302. The second starts 107 pixels further right, with txtRwy2
        ' at 359 and lblRwyTaxiTime2 at 385.
        Me.txtRwy1.Location = New System.Drawing.Point(252, 150)
        Me.txtRwy1.Font = New System.Drawing.Font(Me.txtRwy1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtRwy1.Width = 24
        Me.txtRwy1.Height = 13
        Me.lblRwyTaxiTime1.Location = New System.Drawing.Point(278, 150)
        Me.lblRwyTaxiTime1.Font = New System.Drawing.Font(Me.lblRwyTaxiTime1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblRwyTaxiTime1.Width = 24
        Me.lblRwyTaxiTime1.Height = 13
        ' This control is 20 pixels high, not 13, and starts 4 pixels higher at y 146. It
        ' therefore spans 146 to 166 and encloses the 150 to 163 band of the text beside it.
        Me.numTaxi1.Location = New System.Drawing.Point(300, 146)
        Me.numTaxi1.Font = New System.Drawing.Font(Me.numTaxi1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.numTaxi1.Width = 18
        Me.numTaxi1.Height = 20
        ' Second runway group: txtRwy2 covers 359 to 383 and lblRwyTaxiTime2 covers 385 to 409 on
        ' the same y as the first group.
        Me.txtRwy2.Location = New System.Drawing.Point(359, 150)
        Me.txtRwy2.Font = New System.Drawing.Font(Me.txtRwy2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtRwy2.Width = 24
        Me.txtRwy2.Height = 13
        Me.lblRwyTaxiTime2.Location = New System.Drawing.Point(385, 150)
        Me.lblRwyTaxiTime2.Font = New System.Drawing.Font(Me.lblRwyTaxiTime2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblRwyTaxiTime2.Width = 24
        Me.lblRwyTaxiTime2.Height = 13
        ' Same 18 by 20 size and raised top as numTaxi1, placed at x 405 beside the second runway
        ' group.
        Me.numTaxi2.Location = New System.Drawing.Point(405, 146)
        Me.numTaxi2.Font = New System.Drawing.Font(Me.numTaxi2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.numTaxi2.Width = 18
        Me.numTaxi2.Height = 20

        ' The two box columns start at x 278 and 385, the same x values as lblRwyTaxiTime1 and
        ' lblRwyTaxiTime2, so they line up under those labels. Their y values of 183 and 199 match
        ' the second and third lblCommFunc rows on the left.
        Me.txtStdQnh.Location = New System.Drawing.Point(278, 183)
        Me.txtStdQnh.Font = New System.Drawing.Font(Me.txtStdQnh.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtStdQnh.Width = 50
        Me.txtStdQnh.Height = 13
        ' The right-hand column is 46 pixels wide, so it ends at 431 (385 + 46). That is the right
        ' edge shared by txtMSAA, txtHardDeck and picReformPlan.
        Me.txtForceQnh.Location = New System.Drawing.Point(385, 183)
        Me.txtForceQnh.Font = New System.Drawing.Font(Me.txtForceQnh.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtForceQnh.Width = 46
        Me.txtForceQnh.Height = 13
        ' Second line of the pressure and level block, 16 pixels below the first and using the
        ' same two x values.
        Me.txtTransitLvl.Location = New System.Drawing.Point(278, 199)
        Me.txtTransitLvl.Font = New System.Drawing.Font(Me.txtTransitLvl.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtTransitLvl.Width = 50
        Me.txtTransitLvl.Height = 13
        Me.txtMSAA.Location = New System.Drawing.Point(385, 199)
        Me.txtMSAA.Font = New System.Drawing.Font(Me.txtMSAA.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtMSAA.Width = 46
        Me.txtMSAA.Height = 13

        ' Nine rows with y values from 166 to 298, in steps of 16 or 17. Their four columns are
        ' Func at 2 to 48, Name at 51 to 106, Lat from 108 and Lon from 160. Lon ends at 224 (160
        ' + 64), which is the left edge of picReformPlan.
        Me.lblCommFunc1.Location = New System.Drawing.Point(2, 166)
        Me.lblCommFunc1.Font = New System.Drawing.Font(Me.lblCommFunc1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc1.Width = 46
        Me.lblCommFunc1.Height = 13
        Me.lblCommName1.Location = New System.Drawing.Point(51, 167)
        Me.lblCommName1.Font = New System.Drawing.Font(Me.lblCommName1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName1.Width = 55
        Me.lblCommName1.Height = 13
        Me.lblCommLat1.Location = New System.Drawing.Point(108, 166)
        Me.lblCommLat1.Font = New System.Drawing.Font(Me.lblCommLat1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat1.Width = 56
        Me.lblCommLat1.Height = 13
        Me.lblCommLon1.Location = New System.Drawing.Point(160, 166)
        Me.lblCommLon1.Font = New System.Drawing.Font(Me.lblCommLon1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon1.Width = 64
        Me.lblCommLon1.Height = 13

        ' Second lblCommFunc row, 17 pixels below the first. It keeps the column x values and
        ' widths of row 1.
        Me.lblCommFunc2.Location = New System.Drawing.Point(2, 183)
        Me.lblCommFunc2.Font = New System.Drawing.Font(Me.lblCommFunc2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc2.Width = 46
        Me.lblCommFunc2.Height = 13
        Me.lblCommName2.Location = New System.Drawing.Point(51, 183)
        Me.lblCommName2.Font = New System.Drawing.Font(Me.lblCommName2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName2.Width = 55
        Me.lblCommName2.Height = 13
        Me.lblCommLat2.Location = New System.Drawing.Point(108, 183)
        Me.lblCommLat2.Font = New System.Drawing.Font(Me.lblCommLat2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat2.Width = 56
        Me.lblCommLat2.Height = 13
        Me.lblCommLon2.Location = New System.Drawing.Point(160, 183)
        Me.lblCommLon2.Font = New System.Drawing.Font(Me.lblCommLon2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon2.Width = 64
        Me.lblCommLon2.Height = 13

        ' Third row at y 199, level with txtTransitLvl and txtMSAA on the right.
        Me.lblCommFunc3.Location = New System.Drawing.Point(2, 199)
        Me.lblCommFunc3.Font = New System.Drawing.Font(Me.lblCommFunc3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc3.Width = 46
        Me.lblCommFunc3.Height = 13
        Me.lblCommName3.Location = New System.Drawing.Point(51, 199)
        Me.lblCommName3.Font = New System.Drawing.Font(Me.lblCommName3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName3.Width = 55
        Me.lblCommName3.Height = 13
        Me.lblCommLat3.Location = New System.Drawing.Point(108, 199)
        Me.lblCommLat3.Font = New System.Drawing.Font(Me.lblCommLat3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat3.Width = 56
        Me.lblCommLat3.Height = 13
        Me.lblCommLon3.Location = New System.Drawing.Point(160, 199)
        Me.lblCommLon3.Font = New System.Drawing.Font(Me.lblCommLon3.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon3.Width = 64
        Me.lblCommLon3.Height = 13

        ' Fourth row at y 216. From here down the right side of these rows is occupied by
        ' picReformPlan, which starts at y 232.
        Me.lblCommFunc4.Location = New System.Drawing.Point(2, 216)
        Me.lblCommFunc4.Font = New System.Drawing.Font(Me.lblCommFunc4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc4.Width = 46
        Me.lblCommFunc4.Height = 13
        Me.lblCommName4.Location = New System.Drawing.Point(51, 216)
        Me.lblCommName4.Font = New System.Drawing.Font(Me.lblCommName4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName4.Width = 55
        Me.lblCommName4.Height = 13
        Me.lblCommLat4.Location = New System.Drawing.Point(108, 216)
        Me.lblCommLat4.Font = New System.Drawing.Font(Me.lblCommLat4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat4.Width = 56
        Me.lblCommLat4.Height = 13
        Me.lblCommLon4.Location = New System.Drawing.Point(160, 216)
        Me.lblCommLon4.Font = New System.Drawing.Font(Me.lblCommLon4.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon4.Width = 64
        Me.lblCommLon4.Height = 13

        ' Fifth row at y 233, one pixel below the top of picReformPlan at 232.
        Me.lblCommFunc5.Location = New System.Drawing.Point(2, 233)
        Me.lblCommFunc5.Font = New System.Drawing.Font(Me.lblCommFunc5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc5.Width = 46
        Me.lblCommFunc5.Height = 13
        Me.lblCommName5.Location = New System.Drawing.Point(51, 233)
        Me.lblCommName5.Font = New System.Drawing.Font(Me.lblCommName5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName5.Width = 55
        Me.lblCommName5.Height = 13
        Me.lblCommLat5.Location = New System.Drawing.Point(108, 233)
        Me.lblCommLat5.Font = New System.Drawing.Font(Me.lblCommLat5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat5.Width = 56
        Me.lblCommLat5.Height = 13
        Me.lblCommLon5.Location = New System.Drawing.Point(160, 233)
        Me.lblCommLon5.Font = New System.Drawing.Font(Me.lblCommLon5.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon5.Width = 64
        Me.lblCommLon5.Height = 13

        ' Sixth row, 16 pixels below the fifth. Its column values are the same as row 1.
        Me.lblCommFunc6.Location = New System.Drawing.Point(2, 249)
        Me.lblCommFunc6.Font = New System.Drawing.Font(Me.lblCommFunc6.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc6.Width = 46
        Me.lblCommFunc6.Height = 13
        Me.lblCommName6.Location = New System.Drawing.Point(51, 249)
        Me.lblCommName6.Font = New System.Drawing.Font(Me.lblCommName6.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName6.Width = 55
        Me.lblCommName6.Height = 13
        Me.lblCommLat6.Location = New System.Drawing.Point(108, 249)
        Me.lblCommLat6.Font = New System.Drawing.Font(Me.lblCommLat6.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat6.Width = 56
        Me.lblCommLat6.Height = 13
        Me.lblCommLon6.Location = New System.Drawing.Point(160, 249)
        Me.lblCommLon6.Font = New System.Drawing.Font(Me.lblCommLon6.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon6.Width = 64
        Me.lblCommLon6.Height = 13

        ' Seventh row, 16 pixels below the sixth.
        Me.lblCommFunc7.Location = New System.Drawing.Point(2, 265)
        Me.lblCommFunc7.Font = New System.Drawing.Font(Me.lblCommFunc7.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc7.Width = 46
        Me.lblCommFunc7.Height = 13
        Me.lblCommName7.Location = New System.Drawing.Point(51, 265)
        Me.lblCommName7.Font = New System.Drawing.Font(Me.lblCommName7.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName7.Width = 55
        Me.lblCommName7.Height = 13
        Me.lblCommLat7.Location = New System.Drawing.Point(108, 265)
        Me.lblCommLat7.Font = New System.Drawing.Font(Me.lblCommLat7.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat7.Width = 56
        Me.lblCommLat7.Height = 13
        Me.lblCommLon7.Location = New System.Drawing.Point(160, 265)
        Me.lblCommLon7.Font = New System.Drawing.Font(Me.lblCommLon7.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon7.Width = 64
        Me.lblCommLon7.Height = 13

        ' Eighth row, 17 pixels below the seventh.
        Me.lblCommFunc8.Location = New System.Drawing.Point(2, 282)
        Me.lblCommFunc8.Font = New System.Drawing.Font(Me.lblCommFunc8.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc8.Width = 46
        Me.lblCommFunc8.Height = 13
        Me.lblCommName8.Location = New System.Drawing.Point(51, 282)
        Me.lblCommName8.Font = New System.Drawing.Font(Me.lblCommName8.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName8.Width = 55
        Me.lblCommName8.Height = 13
        Me.lblCommLat8.Location = New System.Drawing.Point(108, 282)
        Me.lblCommLat8.Font = New System.Drawing.Font(Me.lblCommLat8.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat8.Width = 56
        Me.lblCommLat8.Height = 13
        Me.lblCommLon8.Location = New System.Drawing.Point(160, 282)
        Me.lblCommLon8.Font = New System.Drawing.Font(Me.lblCommLon8.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon8.Width = 64
        Me.lblCommLon8.Height = 13

        ' Ninth and last row. It ends at y 311 (298 + 13), leaving 20 pixels above the bullseye
        ' row at 331.
        Me.lblCommFunc9.Location = New System.Drawing.Point(2, 298)
        Me.lblCommFunc9.Font = New System.Drawing.Font(Me.lblCommFunc9.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommFunc9.Width = 46
        Me.lblCommFunc9.Height = 13
        Me.lblCommName9.Location = New System.Drawing.Point(51, 298)
        Me.lblCommName9.Font = New System.Drawing.Font(Me.lblCommName9.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommName9.Width = 55
        Me.lblCommName9.Height = 13
        Me.lblCommLat9.Location = New System.Drawing.Point(108, 298)
        Me.lblCommLat9.Font = New System.Drawing.Font(Me.lblCommLat9.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLat9.Width = 56
        Me.lblCommLat9.Height = 13
        Me.lblCommLon9.Location = New System.Drawing.Point(160, 298)
        Me.lblCommLon9.Font = New System.Drawing.Font(Me.lblCommLon9.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommLon9.Width = 64
        Me.lblCommLon9.Height = 13

        ' txtBullseye spans x 2 to 106 (2 + 104), the same range as the Func and Name columns
        ' together. The bullseye coordinate labels to its right therefore start where the Lat and
        ' Lon columns of the rows above begin.
        Me.txtBullseye.Location = New System.Drawing.Point(2, 331)
        Me.txtBullseye.Font = New System.Drawing.Font(Me.txtBullseye.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtBullseye.Width = 104
        Me.txtBullseye.Height = 13
        ' lblCommBullLat starts at x 109, one pixel right of the Lat column at 108. lblCommBullLon
        ' starts at 160, the same x as the Lon column.
        Me.lblCommBullLat.Location = New System.Drawing.Point(109, 331)
        Me.lblCommBullLat.Font = New System.Drawing.Font(Me.lblCommBullLat.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommBullLat.Width = 56
        Me.lblCommBullLat.Height = 13
        Me.lblCommBullLon.Location = New System.Drawing.Point(160, 331)
        Me.lblCommBullLon.Font = New System.Drawing.Font(Me.lblCommBullLon.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.lblCommBullLon.Width = 64
        Me.lblCommBullLon.Height = 13

        ' Two speed boxes on one line at y 364, both 42 pixels wide. They end at x 111 and 222,
        ' left of picReformPlan's edge at 224, and above picHoldingPlan, which starts at y 396.
        Me.txtSpdMedLvl.Location = New System.Drawing.Point(69, 364)
        Me.txtSpdMedLvl.Font = New System.Drawing.Font(Me.txtSpdMedLvl.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtSpdMedLvl.Width = 42
        Me.txtSpdMedLvl.Height = 13
        Me.txtSpdLowLvl.Location = New System.Drawing.Point(180, 364)
        Me.txtSpdLowLvl.Font = New System.Drawing.Font(Me.txtSpdLowLvl.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtSpdLowLvl.Width = 42
        Me.txtSpdLowLvl.Height = 13

        ' The blue column sits at x 251 to 311 and the red column at x 371 to 430. Their three
        ' lines are 17 pixels apart (577, 594, 611). All of them start below the bottom of
        ' picHoldingPlan at 542 (396 + 146).
        Me.txtBlueSafeArea.Location = New System.Drawing.Point(251, 577)
        Me.txtBlueSafeArea.Font = New System.Drawing.Font(Me.txtBlueSafeArea.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtBlueSafeArea.Width = 60
        Me.txtBlueSafeArea.Height = 13
        Me.txtBlueBlocks1.Location = New System.Drawing.Point(251, 594)
        Me.txtBlueBlocks1.Font = New System.Drawing.Font(Me.txtBlueBlocks1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtBlueBlocks1.Width = 60
        Me.txtBlueBlocks1.Height = 13
        Me.txtBlueBlocks2.Location = New System.Drawing.Point(251, 611)
        Me.txtBlueBlocks2.Font = New System.Drawing.Font(Me.txtBlueBlocks2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtBlueBlocks2.Width = 60
        Me.txtBlueBlocks2.Height = 13

        ' The red column is 59 pixels wide, one less than the blue column, so it ends at 430. It
        ' uses the same three y values as the blue column.
        Me.txtRedSafeArea.Location = New System.Drawing.Point(371, 577)
        Me.txtRedSafeArea.Font = New System.Drawing.Font(Me.txtRedSafeArea.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtRedSafeArea.Width = 59
        Me.txtRedSafeArea.Height = 13
        Me.txtRedBlocks1.Location = New System.Drawing.Point(371, 594)
        Me.txtRedBlocks1.Font = New System.Drawing.Font(Me.txtRedBlocks1.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtRedBlocks1.Width = 59
        Me.txtRedBlocks1.Height = 13
        Me.txtRedBlocks2.Location = New System.Drawing.Point(371, 611)
        Me.txtRedBlocks2.Font = New System.Drawing.Font(Me.txtRedBlocks2.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtRedBlocks2.Width = 59
        Me.txtRedBlocks2.Height = 13

        ' txtHardDeck sits 16 pixels below the last block line and spans x 314 to 431 (314 + 117).
        ' It is the lowest control this method places.
        Me.txtHardDeck.Location = New System.Drawing.Point(314, 627)
        Me.txtHardDeck.Font = New System.Drawing.Font(Me.txtHardDeck.Font.FontFamily, 8, Drawing.FontStyle.Regular)
        Me.txtHardDeck.Width = 117
        Me.txtHardDeck.Height = 13

        ' The picture boxes only get a position and a size, because no font is set for them.
        ' picReformPlan covers x 224 to 431 and y 232 to 377, which puts it to the right of the
        ' lblCommFunc rows and above the speed line at 364.
        Me.picReformPlan.Location = New System.Drawing.Point(224, 232)
        Me.picReformPlan.Width = 207
        Me.picReformPlan.Height = 145
        ' picHoldingPlan is the widest control here. It covers x 1 to 432 and y 396 to 542, the
        ' full width of the card, between the speed boxes above and the blue and red blocks below.
        Me.picHoldingPlan.Location = New System.Drawing.Point(1, 396)
        Me.picHoldingPlan.Width = 431
        Me.picHoldingPlan.Height = 146
    End Sub
End Class
