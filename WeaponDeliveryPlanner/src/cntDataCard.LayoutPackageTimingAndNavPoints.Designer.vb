Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'txtBlueSafeArea
        '
        Me.txtBlueSafeArea.TabIndex = 409
        '
        'picReformPlan
        '
        Me.picReformPlan.BackColor = System.Drawing.Color.White
        Me.picReformPlan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picReformPlan.Location = New System.Drawing.Point(224, 232)
        Me.picReformPlan.Name = "picReformPlan"
        Me.picReformPlan.Size = New System.Drawing.Size(206, 144)
        Me.picReformPlan.TabIndex = 408
        Me.picReformPlan.TabStop = False
        '
        'lblLon
        '
        Me.lblLon.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblLon.Location = New System.Drawing.Point(167, 150)
        Me.lblLon.Name = "lblLon"
        Me.lblLon.Size = New System.Drawing.Size(54, 14)
        Me.lblLon.TabIndex = 402
        Me.lblLon.Text = "Longitude"
        Me.lblLon.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLat
        '
        Me.lblLat.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblLat.Location = New System.Drawing.Point(108, 150)
        Me.lblLat.Name = "lblLat"
        Me.lblLat.Size = New System.Drawing.Size(56, 14)
        Me.lblLat.TabIndex = 401
        Me.lblLat.Text = "Latitude"
        Me.lblLat.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'numTaxi2
        '
        Me.numTaxi2.Location = New System.Drawing.Point(414, 146)
        Me.numTaxi2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numTaxi2.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numTaxi2.Name = "numTaxi2"
        Me.numTaxi2.Size = New System.Drawing.Size(18, 20)
        Me.numTaxi2.TabIndex = 398
        Me.numTaxi2.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'numTaxi1
        '
        Me.numTaxi1.Location = New System.Drawing.Point(309, 146)
        Me.numTaxi1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numTaxi1.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numTaxi1.Name = "numTaxi1"
        Me.numTaxi1.Size = New System.Drawing.Size(18, 20)
        Me.numTaxi1.TabIndex = 397
        Me.numTaxi1.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'numRouteStpt9
        '
        Me.numRouteStpt9.Location = New System.Drawing.Point(49, 295)
        Me.numRouteStpt9.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt9.Name = "numRouteStpt9"
        Me.numRouteStpt9.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt9.TabIndex = 396
        Me.numRouteStpt9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt8
        '
        Me.numRouteStpt8.Location = New System.Drawing.Point(49, 279)
        Me.numRouteStpt8.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt8.Name = "numRouteStpt8"
        Me.numRouteStpt8.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt8.TabIndex = 395
        Me.numRouteStpt8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt7
        '
        Me.numRouteStpt7.Location = New System.Drawing.Point(49, 262)
        Me.numRouteStpt7.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt7.Name = "numRouteStpt7"
        Me.numRouteStpt7.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt7.TabIndex = 394
        Me.numRouteStpt7.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt6
        '
        Me.numRouteStpt6.Location = New System.Drawing.Point(49, 246)
        Me.numRouteStpt6.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt6.Name = "numRouteStpt6"
        Me.numRouteStpt6.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt6.TabIndex = 393
        Me.numRouteStpt6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt5
        '
        Me.numRouteStpt5.Location = New System.Drawing.Point(49, 230)
        Me.numRouteStpt5.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt5.Name = "numRouteStpt5"
        Me.numRouteStpt5.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt5.TabIndex = 392
        Me.numRouteStpt5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt4
        '
        Me.numRouteStpt4.Location = New System.Drawing.Point(49, 213)
        Me.numRouteStpt4.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt4.Name = "numRouteStpt4"
        Me.numRouteStpt4.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt4.TabIndex = 391
        Me.numRouteStpt4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt3
        '
        Me.numRouteStpt3.Location = New System.Drawing.Point(49, 196)
        Me.numRouteStpt3.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt3.Name = "numRouteStpt3"
        Me.numRouteStpt3.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt3.TabIndex = 390
        Me.numRouteStpt3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt2
        '
        Me.numRouteStpt2.Location = New System.Drawing.Point(49, 181)
        Me.numRouteStpt2.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt2.Name = "numRouteStpt2"
        Me.numRouteStpt2.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt2.TabIndex = 389
        Me.numRouteStpt2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRouteStpt1
        '
        Me.numRouteStpt1.Location = New System.Drawing.Point(49, 163)
        Me.numRouteStpt1.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numRouteStpt1.Name = "numRouteStpt1"
        Me.numRouteStpt1.Size = New System.Drawing.Size(18, 20)
        Me.numRouteStpt1.TabIndex = 388
        Me.numRouteStpt1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtLastOutHq
        '
        Me.txtLastOutHq.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOutHq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOutHq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOutHq.Location = New System.Drawing.Point(857, 216)
        Me.txtLastOutHq.Name = "txtLastOutHq"
        Me.txtLastOutHq.Size = New System.Drawing.Size(40, 13)
        Me.txtLastOutHq.TabIndex = 253
        '
        'txtReAttackWindowHq
        '
        Me.txtReAttackWindowHq.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReAttackWindowHq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReAttackWindowHq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReAttackWindowHq.Location = New System.Drawing.Point(857, 200)
        Me.txtReAttackWindowHq.Name = "txtReAttackWindowHq"
        Me.txtReAttackWindowHq.Size = New System.Drawing.Size(40, 13)
        Me.txtReAttackWindowHq.TabIndex = 247
        '
        'txtTotWindowHq
        '
        Me.txtTotWindowHq.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTotWindowHq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotWindowHq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotWindowHq.Location = New System.Drawing.Point(857, 184)
        Me.txtTotWindowHq.Name = "txtTotWindowHq"
        Me.txtTotWindowHq.Size = New System.Drawing.Size(40, 13)
        Me.txtTotWindowHq.TabIndex = 241
        '
        'txtTakeOffToPushHq
        '
        Me.txtTakeOffToPushHq.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTakeOffToPushHq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTakeOffToPushHq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeOffToPushHq.Location = New System.Drawing.Point(857, 167)
        Me.txtTakeOffToPushHq.Name = "txtTakeOffToPushHq"
        Me.txtTakeOffToPushHq.Size = New System.Drawing.Size(40, 13)
        Me.txtTakeOffToPushHq.TabIndex = 235
        '
        'txtLastOutTer
        '
        Me.txtLastOutTer.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOutTer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOutTer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOutTer.Location = New System.Drawing.Point(808, 216)
        Me.txtLastOutTer.Name = "txtLastOutTer"
        Me.txtLastOutTer.Size = New System.Drawing.Size(46, 13)
        Me.txtLastOutTer.TabIndex = 252
        '
        'txtReAttackWindowTer
        '
        Me.txtReAttackWindowTer.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReAttackWindowTer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReAttackWindowTer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReAttackWindowTer.Location = New System.Drawing.Point(808, 200)
        Me.txtReAttackWindowTer.Name = "txtReAttackWindowTer"
        Me.txtReAttackWindowTer.Size = New System.Drawing.Size(46, 13)
        Me.txtReAttackWindowTer.TabIndex = 246
        '
        'txtTotWindowTer
        '
        Me.txtTotWindowTer.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTotWindowTer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotWindowTer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotWindowTer.Location = New System.Drawing.Point(808, 184)
        Me.txtTotWindowTer.Name = "txtTotWindowTer"
        Me.txtTotWindowTer.Size = New System.Drawing.Size(46, 13)
        Me.txtTotWindowTer.TabIndex = 240
        '
        'txtTakeOffToPushTer
        '
        Me.txtTakeOffToPushTer.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTakeOffToPushTer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTakeOffToPushTer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeOffToPushTer.Location = New System.Drawing.Point(808, 167)
        Me.txtTakeOffToPushTer.Name = "txtTakeOffToPushTer"
        Me.txtTakeOffToPushTer.Size = New System.Drawing.Size(46, 13)
        Me.txtTakeOffToPushTer.TabIndex = 234
        '
        'txtLastOutSec
        '
        Me.txtLastOutSec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOutSec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOutSec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOutSec.Location = New System.Drawing.Point(759, 216)
        Me.txtLastOutSec.Name = "txtLastOutSec"
        Me.txtLastOutSec.Size = New System.Drawing.Size(46, 13)
        Me.txtLastOutSec.TabIndex = 251
        '
        'txtReAttackWindowSec
        '
        Me.txtReAttackWindowSec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReAttackWindowSec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReAttackWindowSec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReAttackWindowSec.Location = New System.Drawing.Point(759, 200)
        Me.txtReAttackWindowSec.Name = "txtReAttackWindowSec"
        Me.txtReAttackWindowSec.Size = New System.Drawing.Size(46, 13)
        Me.txtReAttackWindowSec.TabIndex = 245
        '
        'txtTotWindowSec
        '
        Me.txtTotWindowSec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTotWindowSec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotWindowSec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotWindowSec.Location = New System.Drawing.Point(759, 184)
        Me.txtTotWindowSec.Name = "txtTotWindowSec"
        Me.txtTotWindowSec.Size = New System.Drawing.Size(46, 13)
        Me.txtTotWindowSec.TabIndex = 239
        '
        'txtTakeOffToPushSec
        '
        Me.txtTakeOffToPushSec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTakeOffToPushSec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTakeOffToPushSec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeOffToPushSec.Location = New System.Drawing.Point(759, 167)
        Me.txtTakeOffToPushSec.Name = "txtTakeOffToPushSec"
        Me.txtTakeOffToPushSec.Size = New System.Drawing.Size(46, 13)
        Me.txtTakeOffToPushSec.TabIndex = 233
        '
        'txtLastOutPri
        '
        Me.txtLastOutPri.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOutPri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOutPri.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOutPri.Location = New System.Drawing.Point(710, 216)
        Me.txtLastOutPri.Name = "txtLastOutPri"
        Me.txtLastOutPri.Size = New System.Drawing.Size(46, 13)
        Me.txtLastOutPri.TabIndex = 250
        '
        'txtReAttackWindowPri
        '
        Me.txtReAttackWindowPri.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReAttackWindowPri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReAttackWindowPri.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReAttackWindowPri.Location = New System.Drawing.Point(710, 200)
        Me.txtReAttackWindowPri.Name = "txtReAttackWindowPri"
        Me.txtReAttackWindowPri.Size = New System.Drawing.Size(46, 13)
        Me.txtReAttackWindowPri.TabIndex = 244
        '
        'txtTotWindowPri
        '
        Me.txtTotWindowPri.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTotWindowPri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotWindowPri.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotWindowPri.Location = New System.Drawing.Point(710, 184)
        Me.txtTotWindowPri.Name = "txtTotWindowPri"
        Me.txtTotWindowPri.Size = New System.Drawing.Size(46, 13)
        Me.txtTotWindowPri.TabIndex = 238
        '
        'txtTakeOffToPushPri
        '
        Me.txtTakeOffToPushPri.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTakeOffToPushPri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTakeOffToPushPri.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeOffToPushPri.Location = New System.Drawing.Point(710, 167)
        Me.txtTakeOffToPushPri.Name = "txtTakeOffToPushPri"
        Me.txtTakeOffToPushPri.Size = New System.Drawing.Size(46, 13)
        Me.txtTakeOffToPushPri.TabIndex = 232
        '
        'txtLastOutCallsign
        '
        Me.txtLastOutCallsign.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOutCallsign.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOutCallsign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOutCallsign.Location = New System.Drawing.Point(581, 216)
        Me.txtLastOutCallsign.Name = "txtLastOutCallsign"
        Me.txtLastOutCallsign.Size = New System.Drawing.Size(126, 13)
        Me.txtLastOutCallsign.TabIndex = 249
        '
        'txtReAttackWindowCallsign
        '
        Me.txtReAttackWindowCallsign.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReAttackWindowCallsign.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReAttackWindowCallsign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReAttackWindowCallsign.Location = New System.Drawing.Point(581, 200)
        Me.txtReAttackWindowCallsign.Name = "txtReAttackWindowCallsign"
        Me.txtReAttackWindowCallsign.Size = New System.Drawing.Size(126, 13)
        Me.txtReAttackWindowCallsign.TabIndex = 243
        '
        'txtTotWindowCallsign
        '
        Me.txtTotWindowCallsign.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTotWindowCallsign.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotWindowCallsign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotWindowCallsign.Location = New System.Drawing.Point(581, 184)
        Me.txtTotWindowCallsign.Name = "txtTotWindowCallsign"
        Me.txtTotWindowCallsign.Size = New System.Drawing.Size(126, 13)
        Me.txtTotWindowCallsign.TabIndex = 237
        '
        'txtTakeOffToPushCallsign
        '
        Me.txtTakeOffToPushCallsign.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTakeOffToPushCallsign.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTakeOffToPushCallsign.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeOffToPushCallsign.Location = New System.Drawing.Point(581, 167)
        Me.txtTakeOffToPushCallsign.Name = "txtTakeOffToPushCallsign"
        Me.txtTakeOffToPushCallsign.Size = New System.Drawing.Size(126, 13)
        Me.txtTakeOffToPushCallsign.TabIndex = 231
        '
        'txtLastOut
        '
        Me.txtLastOut.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOut.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOut.Location = New System.Drawing.Point(545, 216)
        Me.txtLastOut.Name = "txtLastOut"
        Me.txtLastOut.Size = New System.Drawing.Size(32, 13)
        Me.txtLastOut.TabIndex = 248
        '
        'txtReAttackWindow
        '
        Me.txtReAttackWindow.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReAttackWindow.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReAttackWindow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReAttackWindow.Location = New System.Drawing.Point(545, 200)
        Me.txtReAttackWindow.Name = "txtReAttackWindow"
        Me.txtReAttackWindow.Size = New System.Drawing.Size(32, 13)
        Me.txtReAttackWindow.TabIndex = 242
        '
        'txtTotWindow
        '
        Me.txtTotWindow.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTotWindow.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotWindow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotWindow.Location = New System.Drawing.Point(545, 184)
        Me.txtTotWindow.Name = "txtTotWindow"
        Me.txtTotWindow.Size = New System.Drawing.Size(32, 13)
        Me.txtTotWindow.TabIndex = 236
        '
        'txtTakeOffToPush
        '
        Me.txtTakeOffToPush.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTakeOffToPush.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTakeOffToPush.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTakeOffToPush.Location = New System.Drawing.Point(545, 167)
        Me.txtTakeOffToPush.Name = "txtTakeOffToPush"
        Me.txtTakeOffToPush.Size = New System.Drawing.Size(32, 13)
        Me.txtTakeOffToPush.TabIndex = 230
        '
        'txtEobUpdate
        '
        Me.txtEobUpdate.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtEobUpdate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEobUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEobUpdate.Location = New System.Drawing.Point(545, 151)
        Me.txtEobUpdate.Name = "txtEobUpdate"
        Me.txtEobUpdate.Size = New System.Drawing.Size(32, 13)
        Me.txtEobUpdate.TabIndex = 201
        '
        'txtRollCall
        '
        Me.txtRollCall.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRollCall.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRollCall.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRollCall.Location = New System.Drawing.Point(545, 134)
        Me.txtRollCall.Name = "txtRollCall"
        Me.txtRollCall.Size = New System.Drawing.Size(32, 13)
        Me.txtRollCall.TabIndex = 200
        '
        'txtBfuel
        '
        Me.txtBfuel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBfuel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBfuel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBfuel.Location = New System.Drawing.Point(866, 133)
        Me.txtBfuel.Name = "txtBfuel"
        Me.txtBfuel.Size = New System.Drawing.Size(32, 13)
        Me.txtBfuel.TabIndex = 224
        '
        'txtBnum
        '
        Me.txtBnum.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBnum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBnum.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBnum.Location = New System.Drawing.Point(830, 133)
        Me.txtBnum.Name = "txtBnum"
        Me.txtBnum.Size = New System.Drawing.Size(32, 13)
        Me.txtBnum.TabIndex = 223
        '
        'txtBhead
        '
        Me.txtBhead.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBhead.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBhead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBhead.Location = New System.Drawing.Point(795, 133)
        Me.txtBhead.Name = "txtBhead"
        Me.txtBhead.Size = New System.Drawing.Size(32, 13)
        Me.txtBhead.TabIndex = 222
        '
        'txtBalt
        '
        Me.txtBalt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBalt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBalt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalt.Location = New System.Drawing.Point(759, 133)
        Me.txtBalt.Name = "txtBalt"
        Me.txtBalt.Size = New System.Drawing.Size(32, 13)
        Me.txtBalt.TabIndex = 221
        '
        'txtRamrod_9
        '
        Me.txtRamrod_9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_9.Location = New System.Drawing.Point(741, 134)
        Me.txtRamrod_9.Name = "txtRamrod_9"
        Me.txtRamrod_9.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_9.TabIndex = 220
        '
        'txtRamrod_8
        '
        Me.txtRamrod_8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_8.Location = New System.Drawing.Point(723, 134)
        Me.txtRamrod_8.Name = "txtRamrod_8"
        Me.txtRamrod_8.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_8.TabIndex = 219
        '
        'txtRamrod_7
        '
        Me.txtRamrod_7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_7.Location = New System.Drawing.Point(705, 134)
        Me.txtRamrod_7.Name = "txtRamrod_7"
        Me.txtRamrod_7.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_7.TabIndex = 218
        '
        'txtRamrod_6
        '
        Me.txtRamrod_6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_6.Location = New System.Drawing.Point(687, 134)
        Me.txtRamrod_6.Name = "txtRamrod_6"
        Me.txtRamrod_6.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_6.TabIndex = 217
        '
        'txtRamrod_5
        '
        Me.txtRamrod_5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_5.Location = New System.Drawing.Point(670, 134)
        Me.txtRamrod_5.Name = "txtRamrod_5"
        Me.txtRamrod_5.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_5.TabIndex = 216
        '
        'txtRamrod_4
        '
        Me.txtRamrod_4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_4.Location = New System.Drawing.Point(652, 134)
        Me.txtRamrod_4.Name = "txtRamrod_4"
        Me.txtRamrod_4.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_4.TabIndex = 215
        '
        'txtRamrod_3
        '
        Me.txtRamrod_3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_3.Location = New System.Drawing.Point(635, 134)
        Me.txtRamrod_3.Name = "txtRamrod_3"
        Me.txtRamrod_3.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_3.TabIndex = 214
        '
        'txtRamrod_2
        '
        Me.txtRamrod_2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_2.Location = New System.Drawing.Point(617, 134)
        Me.txtRamrod_2.Name = "txtRamrod_2"
        Me.txtRamrod_2.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_2.TabIndex = 213
        '
        'txtRamrod_1
        '
        Me.txtRamrod_1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_1.Location = New System.Drawing.Point(599, 134)
        Me.txtRamrod_1.Name = "txtRamrod_1"
        Me.txtRamrod_1.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_1.TabIndex = 212
        '
        'txtRamrod_0
        '
        Me.txtRamrod_0.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRamrod_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRamrod_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRamrod_0.Location = New System.Drawing.Point(581, 134)
        Me.txtRamrod_0.Name = "txtRamrod_0"
        Me.txtRamrod_0.Size = New System.Drawing.Size(15, 13)
        Me.txtRamrod_0.TabIndex = 210
        '
        'txtSpdLowLvl
        '
        Me.txtSpdLowLvl.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtSpdLowLvl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSpdLowLvl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpdLowLvl.Location = New System.Drawing.Point(180, 364)
        Me.txtSpdLowLvl.Name = "txtSpdLowLvl"
        Me.txtSpdLowLvl.Size = New System.Drawing.Size(42, 13)
        Me.txtSpdLowLvl.TabIndex = 142
        '
        'txtSpdMedLvl
        '
        Me.txtSpdMedLvl.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtSpdMedLvl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSpdMedLvl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpdMedLvl.Location = New System.Drawing.Point(69, 364)
        Me.txtSpdMedLvl.Name = "txtSpdMedLvl"
        Me.txtSpdMedLvl.Size = New System.Drawing.Size(42, 13)
        Me.txtSpdMedLvl.TabIndex = 141
        '
        'txtMSAA
        '
        Me.txtMSAA.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMSAA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMSAA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSAA.Location = New System.Drawing.Point(385, 199)
        Me.txtMSAA.Name = "txtMSAA"
        Me.txtMSAA.Size = New System.Drawing.Size(46, 13)
        Me.txtMSAA.TabIndex = 108
        '
        'txtForceQnh
        '
        Me.txtForceQnh.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtForceQnh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtForceQnh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForceQnh.Location = New System.Drawing.Point(385, 183)
        Me.txtForceQnh.Name = "txtForceQnh"
        Me.txtForceQnh.Size = New System.Drawing.Size(46, 13)
        Me.txtForceQnh.TabIndex = 106
        '
        'txtTransitLvl
        '
        Me.txtTransitLvl.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTransitLvl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTransitLvl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransitLvl.Location = New System.Drawing.Point(278, 199)
        Me.txtTransitLvl.Name = "txtTransitLvl"
        Me.txtTransitLvl.Size = New System.Drawing.Size(50, 13)
        Me.txtTransitLvl.TabIndex = 107
        '
        'txtStdQnh
        '
        Me.txtStdQnh.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtStdQnh.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStdQnh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStdQnh.Location = New System.Drawing.Point(278, 183)
        Me.txtStdQnh.Name = "txtStdQnh"
        Me.txtStdQnh.Size = New System.Drawing.Size(50, 13)
        Me.txtStdQnh.TabIndex = 105
        '
        'txtBullseye
        '
        Me.txtBullseye.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBullseye.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBullseye.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBullseye.Location = New System.Drawing.Point(2, 331)
        Me.txtBullseye.Name = "txtBullseye"
        Me.txtBullseye.Size = New System.Drawing.Size(104, 13)
        Me.txtBullseye.TabIndex = 140
        '
        'lblCommBullLon
        '
        Me.lblCommBullLon.BackColor = System.Drawing.Color.Transparent
        Me.lblCommBullLon.Location = New System.Drawing.Point(160, 331)
        Me.lblCommBullLon.Name = "lblCommBullLon"
        Me.lblCommBullLon.Size = New System.Drawing.Size(64, 13)
        Me.lblCommBullLon.TabIndex = 239
        Me.lblCommBullLon.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommBullLat
        '
        Me.lblCommBullLat.BackColor = System.Drawing.Color.White
        Me.lblCommBullLat.Location = New System.Drawing.Point(109, 331)
        Me.lblCommBullLat.Name = "lblCommBullLat"
        Me.lblCommBullLat.Size = New System.Drawing.Size(56, 13)
        Me.lblCommBullLat.TabIndex = 238
        '
        'lblCommLon9
        '
        Me.lblCommLon9.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon9.Location = New System.Drawing.Point(160, 298)
        Me.lblCommLon9.Name = "lblCommLon9"
        Me.lblCommLon9.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon9.TabIndex = 237
        Me.lblCommLon9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon8
        '
        Me.lblCommLon8.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon8.Location = New System.Drawing.Point(160, 282)
        Me.lblCommLon8.Name = "lblCommLon8"
        Me.lblCommLon8.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon8.TabIndex = 236
        Me.lblCommLon8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon7
        '
        Me.lblCommLon7.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon7.Location = New System.Drawing.Point(160, 265)
        Me.lblCommLon7.Name = "lblCommLon7"
        Me.lblCommLon7.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon7.TabIndex = 235
        Me.lblCommLon7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon6
        '
        Me.lblCommLon6.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon6.Location = New System.Drawing.Point(160, 249)
        Me.lblCommLon6.Name = "lblCommLon6"
        Me.lblCommLon6.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon6.TabIndex = 234
        Me.lblCommLon6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon5
        '
        Me.lblCommLon5.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon5.Location = New System.Drawing.Point(160, 233)
        Me.lblCommLon5.Name = "lblCommLon5"
        Me.lblCommLon5.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon5.TabIndex = 233
        Me.lblCommLon5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon4
        '
        Me.lblCommLon4.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon4.Location = New System.Drawing.Point(160, 216)
        Me.lblCommLon4.Name = "lblCommLon4"
        Me.lblCommLon4.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon4.TabIndex = 232
        Me.lblCommLon4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon3
        '
        Me.lblCommLon3.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon3.Location = New System.Drawing.Point(160, 199)
        Me.lblCommLon3.Name = "lblCommLon3"
        Me.lblCommLon3.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon3.TabIndex = 231
        Me.lblCommLon3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon2
        '
        Me.lblCommLon2.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon2.Location = New System.Drawing.Point(160, 183)
        Me.lblCommLon2.Name = "lblCommLon2"
        Me.lblCommLon2.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon2.TabIndex = 230
        Me.lblCommLon2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLon1
        '
        Me.lblCommLon1.BackColor = System.Drawing.Color.Transparent
        Me.lblCommLon1.Location = New System.Drawing.Point(160, 166)
        Me.lblCommLon1.Name = "lblCommLon1"
        Me.lblCommLon1.Size = New System.Drawing.Size(64, 13)
        Me.lblCommLon1.TabIndex = 229
        Me.lblCommLon1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat9
        '
        Me.lblCommLat9.BackColor = System.Drawing.Color.White
        Me.lblCommLat9.Location = New System.Drawing.Point(108, 298)
        Me.lblCommLat9.Name = "lblCommLat9"
        Me.lblCommLat9.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat9.TabIndex = 228
        Me.lblCommLat9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat8
        '
        Me.lblCommLat8.BackColor = System.Drawing.Color.White
        Me.lblCommLat8.Location = New System.Drawing.Point(108, 282)
        Me.lblCommLat8.Name = "lblCommLat8"
        Me.lblCommLat8.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat8.TabIndex = 227
        Me.lblCommLat8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat7
        '
        Me.lblCommLat7.BackColor = System.Drawing.Color.White
        Me.lblCommLat7.Location = New System.Drawing.Point(108, 265)
        Me.lblCommLat7.Name = "lblCommLat7"
        Me.lblCommLat7.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat7.TabIndex = 226
        Me.lblCommLat7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat6
        '
        Me.lblCommLat6.BackColor = System.Drawing.Color.White
        Me.lblCommLat6.Location = New System.Drawing.Point(108, 249)
        Me.lblCommLat6.Name = "lblCommLat6"
        Me.lblCommLat6.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat6.TabIndex = 225
        Me.lblCommLat6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat5
        '
        Me.lblCommLat5.BackColor = System.Drawing.Color.White
        Me.lblCommLat5.Location = New System.Drawing.Point(108, 233)
        Me.lblCommLat5.Name = "lblCommLat5"
        Me.lblCommLat5.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat5.TabIndex = 224
        Me.lblCommLat5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat4
        '
        Me.lblCommLat4.BackColor = System.Drawing.Color.White
        Me.lblCommLat4.Location = New System.Drawing.Point(108, 216)
        Me.lblCommLat4.Name = "lblCommLat4"
        Me.lblCommLat4.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat4.TabIndex = 223
        Me.lblCommLat4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat3
        '
        Me.lblCommLat3.BackColor = System.Drawing.Color.White
        Me.lblCommLat3.Location = New System.Drawing.Point(108, 199)
        Me.lblCommLat3.Name = "lblCommLat3"
        Me.lblCommLat3.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat3.TabIndex = 222
        Me.lblCommLat3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat2
        '
        Me.lblCommLat2.BackColor = System.Drawing.Color.White
        Me.lblCommLat2.Location = New System.Drawing.Point(108, 183)
        Me.lblCommLat2.Name = "lblCommLat2"
        Me.lblCommLat2.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat2.TabIndex = 221
        Me.lblCommLat2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommLat1
        '
        Me.lblCommLat1.BackColor = System.Drawing.Color.White
        Me.lblCommLat1.Location = New System.Drawing.Point(108, 166)
        Me.lblCommLat1.Name = "lblCommLat1"
        Me.lblCommLat1.Size = New System.Drawing.Size(56, 13)
        Me.lblCommLat1.TabIndex = 220
        Me.lblCommLat1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommName9
        '
        Me.lblCommName9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName9.Location = New System.Drawing.Point(51, 298)
        Me.lblCommName9.Name = "lblCommName9"
        Me.lblCommName9.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName9.TabIndex = 219
        Me.lblCommName9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName8
        '
        Me.lblCommName8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName8.Location = New System.Drawing.Point(51, 282)
        Me.lblCommName8.Name = "lblCommName8"
        Me.lblCommName8.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName8.TabIndex = 218
        Me.lblCommName8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName7
        '
        Me.lblCommName7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName7.Location = New System.Drawing.Point(51, 265)
        Me.lblCommName7.Name = "lblCommName7"
        Me.lblCommName7.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName7.TabIndex = 217
        Me.lblCommName7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName6
        '
        Me.lblCommName6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName6.Location = New System.Drawing.Point(51, 249)
        Me.lblCommName6.Name = "lblCommName6"
        Me.lblCommName6.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName6.TabIndex = 216
        Me.lblCommName6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName5
        '
        Me.lblCommName5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName5.Location = New System.Drawing.Point(51, 233)
        Me.lblCommName5.Name = "lblCommName5"
        Me.lblCommName5.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName5.TabIndex = 215
        Me.lblCommName5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName4
        '
        Me.lblCommName4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName4.Location = New System.Drawing.Point(51, 216)
        Me.lblCommName4.Name = "lblCommName4"
        Me.lblCommName4.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName4.TabIndex = 214
        Me.lblCommName4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName3
        '
        Me.lblCommName3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName3.Location = New System.Drawing.Point(51, 199)
        Me.lblCommName3.Name = "lblCommName3"
        Me.lblCommName3.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName3.TabIndex = 213
        Me.lblCommName3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName2
        '
        Me.lblCommName2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName2.Location = New System.Drawing.Point(51, 183)
        Me.lblCommName2.Name = "lblCommName2"
        Me.lblCommName2.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName2.TabIndex = 212
        Me.lblCommName2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommName1
        '
        Me.lblCommName1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblCommName1.Location = New System.Drawing.Point(51, 166)
        Me.lblCommName1.Name = "lblCommName1"
        Me.lblCommName1.Size = New System.Drawing.Size(54, 13)
        Me.lblCommName1.TabIndex = 211
        Me.lblCommName1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCommFunc9
        '
        Me.lblCommFunc9.BackColor = System.Drawing.Color.White
        Me.lblCommFunc9.Location = New System.Drawing.Point(2, 298)
        Me.lblCommFunc9.Name = "lblCommFunc9"
        Me.lblCommFunc9.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc9.TabIndex = 210
        '
        'lblCommFunc8
        '
        Me.lblCommFunc8.BackColor = System.Drawing.Color.White
        Me.lblCommFunc8.Location = New System.Drawing.Point(2, 282)
        Me.lblCommFunc8.Name = "lblCommFunc8"
        Me.lblCommFunc8.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc8.TabIndex = 209
        '
        'lblCommFunc7
        '
        Me.lblCommFunc7.BackColor = System.Drawing.Color.White
        Me.lblCommFunc7.Location = New System.Drawing.Point(2, 265)
        Me.lblCommFunc7.Name = "lblCommFunc7"
        Me.lblCommFunc7.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc7.TabIndex = 208
        '
        'lblCommFunc6
        '
        Me.lblCommFunc6.BackColor = System.Drawing.Color.White
        Me.lblCommFunc6.Location = New System.Drawing.Point(2, 249)
        Me.lblCommFunc6.Name = "lblCommFunc6"
        Me.lblCommFunc6.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc6.TabIndex = 207
        '
        'lblCommFunc5
        '
        Me.lblCommFunc5.BackColor = System.Drawing.Color.White
        Me.lblCommFunc5.Location = New System.Drawing.Point(2, 233)
        Me.lblCommFunc5.Name = "lblCommFunc5"
        Me.lblCommFunc5.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc5.TabIndex = 206
        '
        'lblCommFunc4
        '
        Me.lblCommFunc4.BackColor = System.Drawing.Color.White
        Me.lblCommFunc4.Location = New System.Drawing.Point(2, 216)
        Me.lblCommFunc4.Name = "lblCommFunc4"
        Me.lblCommFunc4.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc4.TabIndex = 205
        '
        'lblCommFunc3
        '
        Me.lblCommFunc3.BackColor = System.Drawing.Color.White
        Me.lblCommFunc3.Location = New System.Drawing.Point(2, 199)
        Me.lblCommFunc3.Name = "lblCommFunc3"
        Me.lblCommFunc3.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc3.TabIndex = 204
        '
        'lblCommFunc2
        '
        Me.lblCommFunc2.BackColor = System.Drawing.Color.White
    End Sub

End Class
