' Renders the communication page of the data card into a bitmap by copying the background image of
' pnlPage_2 and drawing the current Text of the page's labels and text boxes onto it at fixed
' pixel positions. Four optional plan bitmaps are then drawn on top. One running Y cursor moves
' down the page in steps of 30 or 29 pixels, and each string is placed at one of a set of fixed X
' columns, so the order of the cursor updates is the vertical layout. The class flag blnSwing
' chooses between two coordinate layouts for the package zone rows. The caller receives a new
' bitmap to own, and the drawing objects created here are disposed before it returns.
Option Strict Off
Option Explicit On

Imports BmsSharedMemoryAccessor.ShareMem
Imports BMS_RTT
Imports BmsSharedMemoryAccessor

Partial Public Class cntDataCard
	Inherits System.Windows.Forms.UserControl

#Region " Public Methods: Create Communication Page as Jpgs "

    ''' <summary>
    ''' Builds the page image by reading control text, so it reflects whatever the controls hold at
    ''' the moment of the call. pnlPage_2 must already have a BackgroundImage, because the result is
    ''' built from a copy of it and takes its size. Only the fixed lat/lon prefixes and the absence
    ''' of some fields vary the output, and no layout is measured: long texts simply run past their
    ''' column into the next one.
    ''' </summary>
    Public Function CreateJpgComm() As System.Drawing.Bitmap

        'Create a bitmap with the communication page header and background.

        Dim bmp As New System.Drawing.Bitmap(pnlPage_2.BackgroundImage)
        ' The Bitmap(Image) constructor above makes a new copy, so drawing through g changes only
        ' the returned image and leaves the panel's background untouched. g holds GDI resources
        ' and is released near the end, once the last plan image is drawn.
        Dim g As System.Drawing.Graphics
        g = Graphics.FromImage(bmp)


        ' With StringAlignment.Far, the X passed to DrawString becomes the right end of the text
        ' in left-to-right layout instead of the left end. It is passed only in the blnSwing
        ' branches, so those coordinates line up on their right edge.
        Dim drawFormatRight As New StringFormat
        drawFormatRight.Alignment = StringAlignment.Far

        ' Despite the name, this is regular 12-point Arial. Every string on the page uses this one
        ' font and the black brush, so a size change here moves text against every fixed column
        ' below.
        Dim drawFontLabelBold As New Font("Arial", 12, FontStyle.Regular)
        Dim drawBrushBlack As New SolidBrush(Drawing.Color.Black)
        Dim drawBrushRed As New SolidBrush(Drawing.Color.Red)

        ' Pixel columns and steps for the page background. Several strings share each X value, so
        ' changing one moves a whole column, and the values only line up with the boxes printed on
        ' the background image.
        Dim intXNudgeOffset As Integer = 2
        Dim intYLineLocalNudgeOffset As Integer = 5
        Dim intYNudgeOffset As Integer = 4
        Dim intYLineSpacing As Integer = 30
        ' Evaluates to 29, one pixel less than intYLineSpacing. Most rows from Comms 3 down
        ' advance by this value, and the page mixes the two steps, so a row's position depends on
        ' every step taken above it.
        Dim intYLineExtSpacing As Integer = 35 - 6
        Dim intXLeftPZ As Integer = 5
        Dim intXName As Integer = 100
        ' Evaluates to 114, 16 pixels left of the speed-level column at 130.
        Dim intXAC As Integer = 130 - 16
        Dim intXSpdLvl As Integer = 130
        Dim intXLat As Integer = 194
        Dim intXTask As Integer = 250
        ' Used only as a right edge: in the swing layout the latitude ends at x=286, and
        ' intXPackage (390) doubles as the right edge of the longitude.
        Dim intXLatRight As Integer = 286
        Dim intXLon As Integer = 296
        Dim intXSpdOff As Integer = 330
        Dim intXTaxi As Integer = 370
        Dim intXPackage As Integer = 390
        Dim intXCentre As Integer = 400
        Dim intXRwy1 As Integer = 444
        Dim intXTo As Integer = 460
        Dim intXQnh As Integer = 500
        Dim intXTaxiTime1 As Integer = 530
        Dim intXHardDeck As Integer = 554
        Dim intXHoldPt As Integer = 562
        Dim intXRwy2 As Integer = 634
        Dim intXRedSafe As Integer = 660
        Dim intXHoldAlt As Integer = 690
        Dim intXForceQnh As Integer = 690
        Dim intXTaxiTime2 As Integer = 714
        Dim intXCpName As Integer = 836
        Dim intXFreq As Integer = 950
        Dim intXBrevity1 As Integer = 970
        Dim intXTcn As Integer = 1010
        Dim intXTransAlt As Integer = 1060
        Dim intXPushTime As Integer = 1130
        Dim intXPushAlt As Integer = 1230
        Dim intXLine As Integer = 1216
        Dim intXBrevity2 As Integer = 1224
        Dim intXExtra As Integer = 1346
        Dim intXTot As Integer = 1308
        Dim intXBrevity3 As Integer = 1478

        ' The cursor marks the top of the current row, and each string is drawn at cursor plus
        ' intYNudgeOffset. The package name therefore lands at y=2+4=6.
        Dim intYCurentLine As Integer = 2

        'Comms 1
        '________________________________________________________________
        g.DrawString(lblCommPackage.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset) 'Package
        ' Two 30-pixel steps bring the cursor to 62 before anything else is drawn, passing over a
        ' header line of the background.
        intYCurentLine = intYCurentLine + intYLineSpacing

        intYCurentLine = intYCurentLine + intYLineSpacing

        ' Right-hand half of the first comms block, drawn at y=62+4=66 in the columns from 836
        ' (callsign name) to 1308 (TOT).
        g.DrawString(lblCommCalls1.Text, drawFontLabelBold, drawBrushBlack, intXCpName, intYCurentLine + intYNudgeOffset) 'Calls
        g.DrawString(lblCommFreq1.Text, drawFontLabelBold, drawBrushBlack, intXFreq, intYCurentLine + intYNudgeOffset) 'Freqs
        g.DrawString(lblCommTcn1.Text, drawFontLabelBold, drawBrushBlack, intXTcn, intYCurentLine + intYNudgeOffset) 'TCN
        g.DrawString(txtCommTransAlt1.Text, drawFontLabelBold, drawBrushBlack, intXTransAlt, intYCurentLine + intYNudgeOffset) 'Trans Alt
        g.DrawString(lblCommPushTime1.Text, drawFontLabelBold, drawBrushBlack, intXPushTime, intYCurentLine + intYNudgeOffset) 'Push Time
        g.DrawString(lblCommPushAlt1.Text, drawFontLabelBold, drawBrushBlack, intXPushAlt, intYCurentLine + intYNudgeOffset) 'Push Alt
        g.DrawString(lblCommTot1.Text, drawFontLabelBold, drawBrushBlack, intXTot, intYCurentLine + intYNudgeOffset) 'TOT

        ' Cursor 92, so the left-hand half of Comms 1 lands at y=96. Each comms block is split
        ' over two lines, and the right half of the next block shares this same line. The two
        ' halves never collide because the left columns stop at 690 and the right ones start at
        ' 836.
        intYCurentLine = intYCurentLine + intYLineSpacing
        g.DrawString(lblCommCallsign1.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Callsign
        g.DrawString(lblCommAc1.Text, drawFontLabelBold, drawBrushBlack, intXAC, intYCurentLine + intYNudgeOffset) 'Airframe
        g.DrawString(lblCommTask1.Text, drawFontLabelBold, drawBrushBlack, intXTask, intYCurentLine + intYNudgeOffset) 'Task Weapons
        g.DrawString(lblCommTaxi1.Text, drawFontLabelBold, drawBrushBlack, intXTaxi, intYCurentLine + intYNudgeOffset) 'Taxi
        g.DrawString(lblCommTO1.Text, drawFontLabelBold, drawBrushBlack, intXTo, intYCurentLine + intYNudgeOffset) 'T/O
        g.DrawString(txtCommHoldPt1.Text, drawFontLabelBold, drawBrushBlack, intXHoldPt, intYCurentLine + intYNudgeOffset) 'HoldPt
        g.DrawString(txtCommHoldAlt1.Text, drawFontLabelBold, drawBrushBlack, intXHoldAlt, intYCurentLine + intYNudgeOffset) 'HoldAlt

        'Comms 2
        '________________________________________________________________
        g.DrawString(lblCommCalls2.Text, drawFontLabelBold, drawBrushBlack, intXCpName, intYCurentLine + intYNudgeOffset) 'Calls
        ' No cursor step before Comms 2's right half, so these fields sit on y=96 beside the left
        ' half of Comms 1, as described above.
        g.DrawString(lblCommFreq2.Text, drawFontLabelBold, drawBrushBlack, intXFreq, intYCurentLine + intYNudgeOffset) 'Freqs
        g.DrawString(lblCommTcn2.Text, drawFontLabelBold, drawBrushBlack, intXTcn, intYCurentLine + intYNudgeOffset) 'TCN
        g.DrawString(txtCommTransAlt2.Text, drawFontLabelBold, drawBrushBlack, intXTransAlt, intYCurentLine + intYNudgeOffset) 'Trans Alt
        g.DrawString(lblCommPushTime2.Text, drawFontLabelBold, drawBrushBlack, intXPushTime, intYCurentLine + intYNudgeOffset) 'Push Time
        g.DrawString(lblCommPushAlt2.Text, drawFontLabelBold, drawBrushBlack, intXPushAlt, intYCurentLine + intYNudgeOffset) 'Push Alt
        g.DrawString(lblCommTot2.Text, drawFontLabelBold, drawBrushBlack, intXTot, intYCurentLine + intYNudgeOffset) 'TOT

        ' Cursor 122, so the left half of Comms 2 lands at y=126.
        intYCurentLine = intYCurentLine + intYLineSpacing
        g.DrawString(lblCommCallsign2.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Callsign
        g.DrawString(lblCommAc2.Text, drawFontLabelBold, drawBrushBlack, intXAC, intYCurentLine + intYNudgeOffset) 'Airframes
        g.DrawString(lblCommTask2.Text, drawFontLabelBold, drawBrushBlack, intXTask, intYCurentLine + intYNudgeOffset) 'Task Weapons
        g.DrawString(lblCommTaxi2.Text, drawFontLabelBold, drawBrushBlack, intXTaxi, intYCurentLine + intYNudgeOffset) 'Taxi
        g.DrawString(lblCommTO2.Text, drawFontLabelBold, drawBrushBlack, intXTo, intYCurentLine + intYNudgeOffset) 'T/O
        g.DrawString(txtCommHoldPt2.Text, drawFontLabelBold, drawBrushBlack, intXHoldPt, intYCurentLine + intYNudgeOffset) 'HoldPt
        g.DrawString(txtCommHoldAlt2.Text, drawFontLabelBold, drawBrushBlack, intXHoldAlt, intYCurentLine + intYNudgeOffset) 'HoldAlt

        'Comms 3
        '________________________________________________________________
        g.DrawString(lblCommCalls3.Text, drawFontLabelBold, drawBrushBlack, intXCpName, intYCurentLine + 2) 'Calls
        ' This right half adds a fixed 2 instead of intYNudgeOffset. It lands at y=124, two pixels
        ' above the Comms 2 left-half text on the same line.
        g.DrawString(lblCommFreq3.Text, drawFontLabelBold, drawBrushBlack, intXFreq, intYCurentLine + 2) 'Freqs
        g.DrawString(lblCommTcn3.Text, drawFontLabelBold, drawBrushBlack, intXTcn, intYCurentLine + 2) 'TCN
        g.DrawString(txtCommTransAlt3.Text, drawFontLabelBold, drawBrushBlack, intXTransAlt, intYCurentLine + 2) 'Trans Alt
        g.DrawString(lblCommPushTime3.Text, drawFontLabelBold, drawBrushBlack, intXPushTime, intYCurentLine + 2) 'Push Time
        g.DrawString(lblCommPushAlt3.Text, drawFontLabelBold, drawBrushBlack, intXPushAlt, intYCurentLine + 2) 'Push Alt
        g.DrawString(lblCommTot3.Text, drawFontLabelBold, drawBrushBlack, intXTot, intYCurentLine + 2) 'TOT

        ' From here the comms rows step by 29: cursor 151, so the left half of Comms 3 is at
        ' y=155.
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommCallsign3.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Callsign
        g.DrawString(lblCommAc3.Text, drawFontLabelBold, drawBrushBlack, intXAC, intYCurentLine + intYNudgeOffset) 'Airframes
        g.DrawString(lblCommTask3.Text, drawFontLabelBold, drawBrushBlack, intXTask, intYCurentLine + intYNudgeOffset) 'Task Weapons
        g.DrawString(lblCommTaxi3.Text, drawFontLabelBold, drawBrushBlack, intXTaxi, intYCurentLine + intYNudgeOffset) 'Taxi
        g.DrawString(lblCommTO3.Text, drawFontLabelBold, drawBrushBlack, intXTo, intYCurentLine + intYNudgeOffset) 'T/O
        g.DrawString(txtCommHoldPt3.Text, drawFontLabelBold, drawBrushBlack, intXHoldPt, intYCurentLine + intYNudgeOffset) 'HoldPt
        g.DrawString(txtCommHoldAlt3.Text, drawFontLabelBold, drawBrushBlack, intXHoldAlt, intYCurentLine + intYNudgeOffset) 'HoldAlt

        'Comms 4
        '________________________________________________________________
        g.DrawString(lblCommCalls4.Text, drawFontLabelBold, drawBrushBlack, intXCpName, intYCurentLine + intYNudgeOffset) 'Calls
        ' Comms 4's right half shares y=155 with the left half of Comms 3.
        g.DrawString(lblCommFreq4.Text, drawFontLabelBold, drawBrushBlack, intXFreq, intYCurentLine + intYNudgeOffset) 'Freqs
        g.DrawString(lblCommTcn4.Text, drawFontLabelBold, drawBrushBlack, intXTcn, intYCurentLine + intYNudgeOffset) 'TCN
        g.DrawString(txtCommTransAlt4.Text, drawFontLabelBold, drawBrushBlack, intXTransAlt, intYCurentLine + intYNudgeOffset) 'Trans Alt
        g.DrawString(lblCommPushTime4.Text, drawFontLabelBold, drawBrushBlack, intXPushTime, intYCurentLine + intYNudgeOffset) 'Push Time
        g.DrawString(lblCommPushAlt4.Text, drawFontLabelBold, drawBrushBlack, intXPushAlt, intYCurentLine + intYNudgeOffset) 'Push Alt
        g.DrawString(lblCommTot4.Text, drawFontLabelBold, drawBrushBlack, intXTot, intYCurentLine + intYNudgeOffset) 'TOT

        ' Cursor 180, so the left half of Comms 4 and the right half of Comms 5 (next group) are
        ' at y=184.
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommCallsign4.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Callsign
        g.DrawString(lblCommAc4.Text, drawFontLabelBold, drawBrushBlack, intXAC, intYCurentLine + intYNudgeOffset) 'Airframes
        g.DrawString(lblCommTask4.Text, drawFontLabelBold, drawBrushBlack, intXTask, intYCurentLine + intYNudgeOffset) 'Task Weapons
        g.DrawString(lblCommTaxi4.Text, drawFontLabelBold, drawBrushBlack, intXTaxi, intYCurentLine + intYNudgeOffset) 'Taxi
        g.DrawString(lblCommTO4.Text, drawFontLabelBold, drawBrushBlack, intXTo, intYCurentLine + intYNudgeOffset) 'T/O
        g.DrawString(txtCommHoldPt4.Text, drawFontLabelBold, drawBrushBlack, intXHoldPt, intYCurentLine + intYNudgeOffset) 'HoldPt
        g.DrawString(txtCommHoldAlt4.Text, drawFontLabelBold, drawBrushBlack, intXHoldAlt, intYCurentLine + intYNudgeOffset) 'HoldAlt

        'Comms 5
        '________________________________________________________________
        g.DrawString(lblCommCalls5.Text, drawFontLabelBold, drawBrushBlack, intXCpName, intYCurentLine + intYNudgeOffset) 'Calls
        ' Comms 5's right half, the last one; the line it shares is the one holding Comms 4's left
        ' half.
        g.DrawString(lblCommFreq5.Text, drawFontLabelBold, drawBrushBlack, intXFreq, intYCurentLine + intYNudgeOffset) 'Freqs
        g.DrawString(lblCommTcn5.Text, drawFontLabelBold, drawBrushBlack, intXTcn, intYCurentLine + intYNudgeOffset) 'TCN
        g.DrawString(txtCommTransAlt5.Text, drawFontLabelBold, drawBrushBlack, intXTransAlt, intYCurentLine + intYNudgeOffset) 'Trans Alt
        g.DrawString(lblCommPushTime5.Text, drawFontLabelBold, drawBrushBlack, intXPushTime, intYCurentLine + intYNudgeOffset) 'Push Time
        g.DrawString(lblCommPushAlt5.Text, drawFontLabelBold, drawBrushBlack, intXPushAlt, intYCurentLine + intYNudgeOffset) 'Push Alt
        g.DrawString(lblCommTot5.Text, drawFontLabelBold, drawBrushBlack, intXTot, intYCurentLine + intYNudgeOffset) 'TOT

        ' Cursor 209, so the left half of Comms 5 is at y=213. No right-half block shares this
        ' line.
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommCallsign5.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Callsign
        g.DrawString(lblCommAc5.Text, drawFontLabelBold, drawBrushBlack, intXAC, intYCurentLine + intYNudgeOffset) 'Airframes
        g.DrawString(lblCommTask5.Text, drawFontLabelBold, drawBrushBlack, intXTask, intYCurentLine + intYNudgeOffset) 'Task Weapons
        g.DrawString(lblCommTaxi5.Text, drawFontLabelBold, drawBrushBlack, intXTaxi, intYCurentLine + intYNudgeOffset) 'Taxi
        g.DrawString(lblCommTO5.Text, drawFontLabelBold, drawBrushBlack, intXTo, intYCurentLine + intYNudgeOffset) 'T/O
        g.DrawString(txtCommHoldPt5.Text, drawFontLabelBold, drawBrushBlack, intXHoldPt, intYCurentLine + intYNudgeOffset) 'HoldPt
        g.DrawString(txtCommHoldAlt5.Text, drawFontLabelBold, drawBrushBlack, intXHoldAlt, intYCurentLine + intYNudgeOffset) 'HoldAlt

        ' Backs the cursor up two pixels to 207, so the roll-call line lands at 207+29+4=240
        ' rather than 242.
        intYCurentLine = intYCurentLine - 2

        '   Roll Call Line
        '_________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Roll call starts at intXFreq+15=965. The ten ramrod boxes start at intXTcn+20=1030 and
        ' step by 32: 1030, 1062, … 1222. From the eighth onward they are pulled 2 pixels left,
        ' giving 1252, 1284 and 1316.
        g.DrawString(txtRollCall.Text, drawFontLabelBold, drawBrushBlack, intXFreq + 15, intYCurentLine + intYNudgeOffset) 'RollCall
        g.DrawString(txtRamrod_0.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20, intYCurentLine + intYNudgeOffset) 'Ramrod1
        g.DrawString(txtRamrod_1.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32, intYCurentLine + intYNudgeOffset) 'Ramrod2
        g.DrawString(txtRamrod_2.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 2, intYCurentLine + intYNudgeOffset) 'Ramrod3
        g.DrawString(txtRamrod_3.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 3, intYCurentLine + intYNudgeOffset) 'Ramrod4
        g.DrawString(txtRamrod_4.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 4, intYCurentLine + intYNudgeOffset) 'Ramrod5
        g.DrawString(txtRamrod_5.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 5, intYCurentLine + intYNudgeOffset) 'Ramrod6
        g.DrawString(txtRamrod_6.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 6, intYCurentLine + intYNudgeOffset) 'Ramrod7
        g.DrawString(txtRamrod_7.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 7 - 2, intYCurentLine + intYNudgeOffset) 'Ramrod8
        g.DrawString(txtRamrod_8.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 8 - 2, intYCurentLine + intYNudgeOffset) 'Ramrod9
        g.DrawString(txtRamrod_9.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 9 - 2, intYCurentLine + intYNudgeOffset) 'Ramrod10
        ' The bogey fields step by two ramrod widths (64 pixels), all with the same 2-pixel pull:
        ' altitude 1348, heading 1412, number 1476, fuel 1540.
        g.DrawString(txtBalt.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 10 - 2, intYCurentLine + intYNudgeOffset) 'Bogey Alt
        g.DrawString(txtBhead.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 12 - 2, intYCurentLine + intYNudgeOffset) 'Bogey Heading
        g.DrawString(txtBnum.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 14 - 2, intYCurentLine + intYNudgeOffset) 'Bogey Num
        g.DrawString(txtBfuel.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 20 + 32 * 16 - 2, intYCurentLine + intYNudgeOffset) 'Bogey Fuel

        'Airfield 1
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing

        ' Airfield row at cursor 265, y=269. lblLat and lblLon are drawn exactly as they stand,
        ' without the hemisphere letters added on the package zone rows.
        g.DrawString(lblLat.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'Lat
        g.DrawString(lblLon.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'Lon
        g.DrawString(txtRwy1.Text, drawFontLabelBold, drawBrushBlack, intXRwy1, intYCurentLine + intYNudgeOffset) 'Rwy1
        g.DrawString(lblRwyTaxiTime1.Text, drawFontLabelBold, drawBrushBlack, intXTaxiTime1, intYCurentLine + intYNudgeOffset) 'TaxiTime1
        g.DrawString(txtRwy2.Text, drawFontLabelBold, drawBrushBlack, intXRwy2, intYCurentLine + intYNudgeOffset) 'Rwy2
        g.DrawString(lblRwyTaxiTime2.Text, drawFontLabelBold, drawBrushBlack, intXTaxiTime2, intYCurentLine + intYNudgeOffset) 'TaxiTime2
        ' Drawn on the airfield line at x=965, the same left edge as the roll-call text above it.
        g.DrawString(txtEobUpdate.Text, drawFontLabelBold, drawBrushBlack, intXFreq + 15, intYCurentLine + intYNudgeOffset) 'EOB Update
        'Comms 1
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' First package zone row at cursor 294, y=298. Function is at x=5 and name at x=100. The
        ' same pattern repeats for zones 2 to 9, each one 29 or 30 pixels lower.
        g.DrawString(lblCommFunc1.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName1.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        ' Only the latitude text is tested. An empty latitude suppresses the longitude as well and
        ' avoids drawing a bare "N" or "E". A longitude whose latitude is empty is never shown.
        If lblCommLat1.Text <> "" Then
            ' When blnSwing is True, both values are right-aligned with no prefix, ending at x=286
            ' and x=390. When it is False, they are left-aligned from x=194 and x=296, with "N"
            ' and "E" put in front of the text.
            If blnSwing Then
                g.DrawString(lblCommLat1.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 1 Lat
                g.DrawString(lblCommLon1.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 1 Lon

            Else
                g.DrawString("N" & lblCommLat1.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 1 Lat
                g.DrawString("E" & lblCommLon1.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 1 Lon
            End If
        End If
        ' Push-time row on the first zone line. Its six columns (965, 1028, 1258, 1345, 1432, 1518
        ' from intXFreq and intXTcn) are reused by the TOT-window, re-attack and last-out rows so
        ' the four rows line up vertically.
        g.DrawString(txtTakeOffToPush.Text, drawFontLabelBold, drawBrushBlack, intXFreq + 15, intYCurentLine + intYNudgeOffset) 'PushTime
        g.DrawString(txtTakeOffToPushCallsign.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 18, intYCurentLine + intYNudgeOffset) 'PushCall
        g.DrawString(txtTakeOffToPushPri.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 248, intYCurentLine + intYNudgeOffset) 'PushPri
        g.DrawString(txtTakeOffToPushSec.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 335, intYCurentLine + intYNudgeOffset) 'PushSec
        g.DrawString(txtTakeOffToPushTer.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 422, intYCurentLine + intYNudgeOffset) 'PushTer
        g.DrawString(txtTakeOffToPushHq.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 508, intYCurentLine + intYNudgeOffset) 'PushHq

        'Airfield 2
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Second zone row at cursor 323, y=327.
        g.DrawString(lblCommFunc2.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName2.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat2.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat2.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 2 Lat
                g.DrawString(lblCommLon2.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 2 Lon
            Else
                g.DrawString("N" & lblCommLat2.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 2 Lat
                g.DrawString("E" & lblCommLon2.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 2 Lon
            End If
        End If
        ' QNH at x=500, with the forced QNH at x=690. That is the same value as the hold-altitude
        ' column used in the comms rows.
        g.DrawString(txtStdQnh.Text, drawFontLabelBold, drawBrushBlack, intXQnh, intYCurentLine + intYNudgeOffset) 'STD QNH
        g.DrawString(txtForceQnh.Text, drawFontLabelBold, drawBrushBlack, intXForceQnh, intYCurentLine + intYNudgeOffset) 'Force QNH

        g.DrawString(txtTotWindow.Text, drawFontLabelBold, drawBrushBlack, intXFreq + 15, intYCurentLine + intYNudgeOffset) 'TOT Window
        g.DrawString(txtTotWindowCallsign.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 18, intYCurentLine + intYNudgeOffset) 'TOT Window Callsign
        g.DrawString(txtTotWindowPri.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 248, intYCurentLine + intYNudgeOffset) 'TOT Window Pri
        g.DrawString(txtTotWindowSec.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 335, intYCurentLine + intYNudgeOffset) 'TOT Window Sec
        g.DrawString(txtTotWindowTer.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 422, intYCurentLine + intYNudgeOffset) 'TOT Window Ter
        g.DrawString(txtTotWindowHq.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 508, intYCurentLine + intYNudgeOffset) 'TOT Window Hq


        'Control Zone 1
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Third zone row at cursor 352, y=356.
        g.DrawString(lblCommFunc3.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName3.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat3.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat3.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 3 Lat
                g.DrawString(lblCommLon3.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 3 Lon
            Else
                g.DrawString("N" & lblCommLat3.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 3 Lat
                g.DrawString("E" & lblCommLon3.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 3 Lon
            End If
        End If
        ' Transit level and MSAA reuse the two QNH columns (500 and 690) one line below them.
        g.DrawString(txtTransitLvl.Text, drawFontLabelBold, drawBrushBlack, intXQnh, intYCurentLine + intYNudgeOffset) 'Transit Lvl
        g.DrawString(txtMSAA.Text, drawFontLabelBold, drawBrushBlack, intXForceQnh, intYCurentLine + intYNudgeOffset) 'MSAA

        g.DrawString(txtReAttackWindow.Text, drawFontLabelBold, drawBrushBlack, intXFreq + 15, intYCurentLine + intYNudgeOffset) 'Re Attack Window
        g.DrawString(txtReAttackWindowCallsign.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 18, intYCurentLine + intYNudgeOffset) 'Re Attack Window Callsign
        g.DrawString(txtReAttackWindowPri.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 248, intYCurentLine + intYNudgeOffset) 'Re Attack Window Pri
        g.DrawString(txtReAttackWindowSec.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 335, intYCurentLine + intYNudgeOffset) 'Re Attack Window Sec
        g.DrawString(txtReAttackWindowTer.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 422, intYCurentLine + intYNudgeOffset) 'Re Attack Window Ter
        g.DrawString(txtReAttackWindowHq.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 508, intYCurentLine + intYNudgeOffset) 'Re Attack Window Hq

        'Control Zone 2
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineSpacing
        ' This step is 30 rather than 29: cursor 382, y=386. Every row below therefore sits one
        ' pixel lower than uniform 29-pixel spacing would give.
        g.DrawString(lblCommFunc4.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName4.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat4.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat4.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 4 Lat
                g.DrawString(lblCommLon4.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 4 Lon
            Else
                g.DrawString("N" & lblCommLat4.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 4 Lat
                g.DrawString("E" & lblCommLon4.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 4 Lon
            End If
        End If
        g.DrawString(txtLastOut.Text, drawFontLabelBold, drawBrushBlack, intXFreq + 15, intYCurentLine + intYNudgeOffset) 'Last Outs
        g.DrawString(txtLastOutCallsign.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 18, intYCurentLine + intYNudgeOffset) 'Last Out Callsign
        g.DrawString(txtLastOutPri.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 248, intYCurentLine + intYNudgeOffset) 'Last Out Pri
        g.DrawString(txtLastOutSec.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 335, intYCurentLine + intYNudgeOffset) 'Last Out Sec
        g.DrawString(txtLastOutTer.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 422, intYCurentLine + intYNudgeOffset) 'Last Out Ter
        g.DrawString(txtLastOutHq.Text, drawFontLabelBold, drawBrushBlack, intXTcn + 508, intYCurentLine + intYNudgeOffset) 'Last Out Hq

        'Control Zone 3
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Zone rows 5 to 9 carry only function, name and coordinates, at y=415, 444, 473, 502 and
        ' 531.
        g.DrawString(lblCommFunc5.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName5.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat5.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat5.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 5 Lat
                g.DrawString(lblCommLon5.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 5 Lon
            Else
                g.DrawString("N" & lblCommLat5.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 5 Lat
                g.DrawString("E" & lblCommLon5.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 5 Lon
            End If
        End If

        'Control Zone 4
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommFunc6.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName6.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat6.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat6.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 6 Lat
                g.DrawString(lblCommLon6.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 6 Lon
            Else
                g.DrawString("N" & lblCommLat6.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 6 Lat
                g.DrawString("E" & lblCommLon6.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 6 Lon
            End If
        End If

        'Control Zone 5
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommFunc7.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName7.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat7.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat7.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 7 Lat
                g.DrawString(lblCommLon7.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 7 Lon
            Else
                g.DrawString("N" & lblCommLat7.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 7 Lat
                g.DrawString("E" & lblCommLon7.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 7 Lon
            End If
        End If

        'Control Zone 6
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommFunc8.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName8.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat8.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat8.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 8 Lat
                g.DrawString(lblCommLon8.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 8 Lon
            Else
                g.DrawString("N" & lblCommLat8.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 8 Lat
                g.DrawString("E" & lblCommLon8.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 8 Lon
            End If
        End If

        'Control Zone 7
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(lblCommFunc9.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Function
        g.DrawString(lblCommName9.Text, drawFontLabelBold, drawBrushBlack, intXName, intYCurentLine + intYNudgeOffset) 'Package Name

        If lblCommLat9.Text <> "" Then
            If blnSwing Then
                g.DrawString(lblCommLat9.Text, drawFontLabelBold, drawBrushBlack, intXLatRight, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 9 Lat
                g.DrawString(lblCommLon9.Text, drawFontLabelBold, drawBrushBlack, intXPackage, intYCurentLine + intYNudgeOffset, drawFormatRight) 'PZ 9 Lon
            Else
                g.DrawString("N" & lblCommLat9.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'PZ 9 Lat
                g.DrawString("E" & lblCommLon9.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'PZ 9 Lon
            End If
        End If

        'BullsEye
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineSpacing
        ' Two steps (30+29) skip a background line: cursor 586, so the bullseye name is at y=590.
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(txtBullseye.Text, drawFontLabelBold, drawBrushBlack, intXLeftPZ, intYCurentLine + intYNudgeOffset) 'Bullseye Name

        ' The bullseye ignores blnSwing and always uses the left-aligned "N"/"E" form. An empty
        ' latitude again hides both values.
        If lblCommBullLat.Text <> "" Then
            g.DrawString("N" & lblCommBullLat.Text, drawFontLabelBold, drawBrushBlack, intXLat, intYCurentLine + intYNudgeOffset) 'Bullseye Lat
            g.DrawString("E" & lblCommBullLon.Text, drawFontLabelBold, drawBrushBlack, intXLon, intYCurentLine + intYNudgeOffset) 'Bullseye Lon
        End If


        'Spd
        '________________________________________________________________
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Two 29-pixel steps bring the cursor to 644. The medium and low level speed fields are
        ' drawn at y=648, at x=130 and x=330.
        intYCurentLine = intYCurentLine + intYLineExtSpacing

        g.DrawString(txtSpdMedLvl.Text, drawFontLabelBold, drawBrushBlack, intXSpdLvl, intYCurentLine + intYNudgeOffset) 'Spd Med Lvl
        g.DrawString(txtSpdLowLvl.Text, drawFontLabelBold, drawBrushBlack, intXSpdOff, intYCurentLine + intYNudgeOffset) 'Spd Low Lvl

        'IDENT

        intYCurentLine = intYCurentLine + intYLineSpacing
        ' Together with the step above, these skip the lines of the IDENT area, which this method
        ' does not fill: 30+5×29+30+30=235 pixels, bringing the cursor to 879. The first brevity
        ' line lands at y=883.
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        intYCurentLine = intYCurentLine + intYLineSpacing
        intYCurentLine = intYCurentLine + intYLineSpacing
        'FRIEND

        g.DrawString(txtAsFragged.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Fragged
        ' The brevity phrases sit in three columns, at x=970, x=1224 and x=1478. Each following
        ' line adds one phrase per column.
        g.DrawString(txtAMR.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'AMR
        g.DrawString(txtSpoofing.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Spoof


        ' The next two brevity lines step 30 (y=913, 943). Every line after that steps 29.
        intYCurentLine = intYCurentLine + intYLineSpacing
        g.DrawString(txtOnStation.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'OnStation
        g.DrawString(txtWfZoneActive.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'WF Zone Active
        g.DrawString(txtChatterMarkPri.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Chatter Mark 1

        intYCurentLine = intYCurentLine + intYLineSpacing
        g.DrawString(txtOffStation.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Offstation
        g.DrawString(txtWfZoneCancelled.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'WF Zone Cancelled
        g.DrawString(txtChatterMarkSec.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Chatter Mark 2

        ' Cursor 968, y=972.
        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(txtPushing.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Pushing
        g.DrawString(txtAttPriTgt.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Att Pri Tgt
        g.DrawString(txtChatterMarkTer.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Chatter Mark 3

        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(txtReqRolex.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Req Rolex
        g.DrawString(txtAttSecTgt.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Att Sec Tgt
        g.DrawString(txtChatterMarkHq.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Chatter Mark 4


        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' From this line, the brevity rows also carry left-side fields at x=444 (blue) and x=660
        ' (red). This first one is at cursor 1026, y=1030.
        g.DrawString(txtBlueSafeArea.Text, drawFontLabelBold, drawBrushBlack, intXRwy1, intYCurentLine + intYNudgeOffset) 'Blue Safe
        g.DrawString(txtRedSafeArea.Text, drawFontLabelBold, drawBrushBlack, intXRedSafe, intYCurentLine + intYNudgeOffset) 'Red Safe
        g.DrawString(txtRolex.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Rolex
        g.DrawString(txtAttSucc.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Att Succ
        g.DrawString(txtLameDuck.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Lame Duck

        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(txtBlueBlocks1.Text, drawFontLabelBold, drawBrushBlack, intXRwy1, intYCurentLine + intYNudgeOffset) 'Blue Blocks1
        g.DrawString(txtRedBlocks1.Text, drawFontLabelBold, drawBrushBlack, intXRedSafe, intYCurentLine + intYNudgeOffset) 'Red Blocks1
        g.DrawString(txtMissionAbort.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Mission Abort
        g.DrawString(txtAttUnSucc.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Att Unsucc
        g.DrawString(txtWoundedBird.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Wounded Bird

        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(txtBlueBlocks2.Text, drawFontLabelBold, drawBrushBlack, intXRwy1, intYCurentLine + intYNudgeOffset) 'Blue Blocks2
        g.DrawString(txtRedBlocks2.Text, drawFontLabelBold, drawBrushBlack, intXRedSafe, intYCurentLine + intYNudgeOffset) 'Red Blocks2
        g.DrawString(txtPackageAbort.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Package Abort
        g.DrawString(txtTgtObs.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Tgt Obs
        g.DrawString(txtBailout.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Bailout


        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Hard deck at x=554 on cursor 1113, y=1117, the last line with a left-side field.
        g.DrawString(txtHardDeck.Text, drawFontLabelBold, drawBrushBlack, intXHardDeck, intYCurentLine + intYNudgeOffset) 'Hard Deck
        g.DrawString(txtMissionSucc.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Mission Succ
        g.DrawString(txtReattack.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Reattack
        g.DrawString(txtEscortRoll.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'Escort Rollback

        intYCurentLine = intYCurentLine + intYLineExtSpacing
        g.DrawString(txtMissionUnSucc.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Mission Unsucc
        g.DrawString(txtLastOfTgt.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Last of Tgt
        ' In the two extra lines, the _1 field is drawn at x=1346, between the second and third
        ' brevity columns, and the _2 field at the third column, 1478.
        g.DrawString(txtExtra1_1.Text, drawFontLabelBold, drawBrushBlack, intXExtra, intYCurentLine + intYNudgeOffset) 'extra
        g.DrawString(txtExtra1_2.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'extra

        intYCurentLine = intYCurentLine + intYLineExtSpacing
        ' Last text line: cursor 1171, y=1175.
        g.DrawString(txtBombJett.Text, drawFontLabelBold, drawBrushBlack, intXBrevity1, intYCurentLine + intYNudgeOffset) 'Bomb Jett
        g.DrawString(txtRtb.Text, drawFontLabelBold, drawBrushBlack, intXBrevity2, intYCurentLine + intYNudgeOffset) 'Rtb
        g.DrawString(txtExtra2_1.Text, drawFontLabelBold, drawBrushBlack, intXExtra, intYCurentLine + intYNudgeOffset) 'extra
        g.DrawString(txtExtra2_2.Text, drawFontLabelBold, drawBrushBlack, intXBrevity3, intYCurentLine + intYNudgeOffset) 'extra

        'Now Draw the Plans 
        '________________________________________________________________________
        Dim picReformLoc As Point
        ' The plan images are drawn after all text, so where an image overlaps a string the image
        ' covers it.
        Dim picHoldingLoc As Point
        Dim picIngressLoc As Point
        Dim picTargetLoc As Point

        ''Ref Iden
        picReformLoc.X = 396
        ' The reform plan's top-left corner goes at (396,411), inside the band of the package zone
        ' rows.
        picReformLoc.Y = 411
        ' A plan bitmap that is Nothing is skipped, and that area shows the bare background.
        If Not IsNothing(bmpReformPlan) Then g.DrawImage(bmpReformPlan, picReformLoc)

        ''enroute/rdv
        picHoldingLoc.X = 1
        ' The holding plan goes at (1,707), at the left edge below the speed line.
        picHoldingLoc.Y = 707
        If Not IsNothing(bmpHoldingPlan) Then g.DrawImage(bmpHoldingPlan, picHoldingLoc)

        ''ingress
        picIngressLoc.X = 834
        ' The ingress plan goes at (834,440), in the right-hand half of the page.
        picIngressLoc.Y = 440
        If Not IsNothing(bmpIngressPlan) Then g.DrawImage(bmpIngressPlan, picIngressLoc)

        ''Tgt
        picTargetLoc.X = 834
        ' The target plan shares the ingress X and sits 238 pixels lower, at (834,678).
        picTargetLoc.Y = 678
        If Not IsNothing(bmpTargetPlan) Then g.DrawImage(bmpTargetPlan, picTargetLoc)

        ' Releases the Graphics and the drawing objects created above. bmp is not disposed because
        ' it is the result, and the caller takes ownership of it.
        g.Dispose()
        drawFontLabelBold.Dispose()
        drawBrushBlack.Dispose()
        drawBrushRed.Dispose()
        drawFormatRight.Dispose()
        ' Forces a full garbage collection on every call after the drawing objects are released.
        System.GC.Collect()

        ' The returned bitmap has the background image's size, with all text and any plan images
        ' drawn on it.
        Return bmp
    End Function

#End Region


End Class
