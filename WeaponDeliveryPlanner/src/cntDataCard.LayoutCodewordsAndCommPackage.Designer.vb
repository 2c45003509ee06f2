Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.lblCommFunc2.Location = New System.Drawing.Point(2, 183)
        Me.lblCommFunc2.Name = "lblCommFunc2"
        Me.lblCommFunc2.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc2.TabIndex = 203
        '
        'lblCommFunc1
        '
        Me.lblCommFunc1.BackColor = System.Drawing.Color.White
        Me.lblCommFunc1.Location = New System.Drawing.Point(2, 166)
        Me.lblCommFunc1.Name = "lblCommFunc1"
        Me.lblCommFunc1.Size = New System.Drawing.Size(46, 13)
        Me.lblCommFunc1.TabIndex = 202
        '
        'txtRwy2
        '
        Me.txtRwy2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRwy2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRwy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRwy2.Location = New System.Drawing.Point(359, 149)
        Me.txtRwy2.Name = "txtRwy2"
        Me.txtRwy2.Size = New System.Drawing.Size(24, 13)
        Me.txtRwy2.TabIndex = 103
        '
        'txtRwy1
        '
        Me.txtRwy1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRwy1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRwy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRwy1.Location = New System.Drawing.Point(252, 150)
        Me.txtRwy1.Name = "txtRwy1"
        Me.txtRwy1.Size = New System.Drawing.Size(24, 13)
        Me.txtRwy1.TabIndex = 100
        '
        'txtExtra2_1
        '
        Me.txtExtra2_1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra2_1.Location = New System.Drawing.Point(755, 659)
        Me.txtExtra2_1.Name = "txtExtra2_1"
        Me.txtExtra2_1.Size = New System.Drawing.Size(72, 13)
        Me.txtExtra2_1.TabIndex = 386
        '
        'txtExtra1_1
        '
        Me.txtExtra1_1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra1_1.Location = New System.Drawing.Point(755, 643)
        Me.txtExtra1_1.Name = "txtExtra1_1"
        Me.txtExtra1_1.Size = New System.Drawing.Size(72, 13)
        Me.txtExtra1_1.TabIndex = 384
        '
        'txtExtra2_2
        '
        Me.txtExtra2_2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra2_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra2_2.Location = New System.Drawing.Point(831, 659)
        Me.txtExtra2_2.Name = "txtExtra2_2"
        Me.txtExtra2_2.Size = New System.Drawing.Size(66, 13)
        Me.txtExtra2_2.TabIndex = 387
        '
        'txtExtra1_2
        '
        Me.txtExtra1_2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra1_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra1_2.Location = New System.Drawing.Point(831, 643)
        Me.txtExtra1_2.Name = "txtExtra1_2"
        Me.txtExtra1_2.Size = New System.Drawing.Size(66, 13)
        Me.txtExtra1_2.TabIndex = 385
        '
        'lblCommTcn5
        '
        Me.lblCommTcn5.AutoEllipsis = True
        Me.lblCommTcn5.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTcn5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTcn5.Location = New System.Drawing.Point(567, 101)
        Me.lblCommTcn5.Name = "lblCommTcn5"
        Me.lblCommTcn5.Size = New System.Drawing.Size(19, 12)
        Me.lblCommTcn5.TabIndex = 193
        Me.lblCommTcn5.Text = "T5"
        Me.lblCommTcn5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTcn4
        '
        Me.lblCommTcn4.AutoEllipsis = True
        Me.lblCommTcn4.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTcn4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTcn4.Location = New System.Drawing.Point(567, 85)
        Me.lblCommTcn4.Name = "lblCommTcn4"
        Me.lblCommTcn4.Size = New System.Drawing.Size(19, 12)
        Me.lblCommTcn4.TabIndex = 192
        Me.lblCommTcn4.Text = "T4"
        Me.lblCommTcn4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTcn3
        '
        Me.lblCommTcn3.AutoEllipsis = True
        Me.lblCommTcn3.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTcn3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTcn3.Location = New System.Drawing.Point(567, 69)
        Me.lblCommTcn3.Name = "lblCommTcn3"
        Me.lblCommTcn3.Size = New System.Drawing.Size(19, 12)
        Me.lblCommTcn3.TabIndex = 191
        Me.lblCommTcn3.Text = "T3"
        Me.lblCommTcn3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTcn2
        '
        Me.lblCommTcn2.AutoEllipsis = True
        Me.lblCommTcn2.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTcn2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTcn2.Location = New System.Drawing.Point(567, 53)
        Me.lblCommTcn2.Name = "lblCommTcn2"
        Me.lblCommTcn2.Size = New System.Drawing.Size(19, 12)
        Me.lblCommTcn2.TabIndex = 190
        Me.lblCommTcn2.Text = "T2"
        Me.lblCommTcn2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTcn1
        '
        Me.lblCommTcn1.AutoEllipsis = True
        Me.lblCommTcn1.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTcn1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTcn1.Location = New System.Drawing.Point(567, 36)
        Me.lblCommTcn1.Name = "lblCommTcn1"
        Me.lblCommTcn1.Size = New System.Drawing.Size(22, 12)
        Me.lblCommTcn1.TabIndex = 189
        Me.lblCommTcn1.Text = "T1"
        Me.lblCommTcn1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommFreq5
        '
        Me.lblCommFreq5.AutoEllipsis = True
        Me.lblCommFreq5.BackColor = System.Drawing.Color.White
        Me.lblCommFreq5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommFreq5.Location = New System.Drawing.Point(532, 101)
        Me.lblCommFreq5.Name = "lblCommFreq5"
        Me.lblCommFreq5.Size = New System.Drawing.Size(32, 12)
        Me.lblCommFreq5.TabIndex = 188
        Me.lblCommFreq5.Text = "F5"
        Me.lblCommFreq5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommFreq4
        '
        Me.lblCommFreq4.AutoEllipsis = True
        Me.lblCommFreq4.BackColor = System.Drawing.Color.White
        Me.lblCommFreq4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommFreq4.Location = New System.Drawing.Point(532, 85)
        Me.lblCommFreq4.Name = "lblCommFreq4"
        Me.lblCommFreq4.Size = New System.Drawing.Size(32, 12)
        Me.lblCommFreq4.TabIndex = 187
        Me.lblCommFreq4.Text = "F4"
        Me.lblCommFreq4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommFreq3
        '
        Me.lblCommFreq3.AutoEllipsis = True
        Me.lblCommFreq3.BackColor = System.Drawing.Color.White
        Me.lblCommFreq3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommFreq3.Location = New System.Drawing.Point(532, 69)
        Me.lblCommFreq3.Name = "lblCommFreq3"
        Me.lblCommFreq3.Size = New System.Drawing.Size(32, 12)
        Me.lblCommFreq3.TabIndex = 186
        Me.lblCommFreq3.Text = "F3"
        Me.lblCommFreq3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommFreq2
        '
        Me.lblCommFreq2.AutoEllipsis = True
        Me.lblCommFreq2.BackColor = System.Drawing.Color.White
        Me.lblCommFreq2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommFreq2.Location = New System.Drawing.Point(532, 53)
        Me.lblCommFreq2.Name = "lblCommFreq2"
        Me.lblCommFreq2.Size = New System.Drawing.Size(32, 12)
        Me.lblCommFreq2.TabIndex = 185
        Me.lblCommFreq2.Text = "F2"
        Me.lblCommFreq2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommFreq1
        '
        Me.lblCommFreq1.AutoEllipsis = True
        Me.lblCommFreq1.BackColor = System.Drawing.Color.White
        Me.lblCommFreq1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommFreq1.Location = New System.Drawing.Point(532, 36)
        Me.lblCommFreq1.Name = "lblCommFreq1"
        Me.lblCommFreq1.Size = New System.Drawing.Size(32, 12)
        Me.lblCommFreq1.TabIndex = 184
        Me.lblCommFreq1.Text = "F1"
        Me.lblCommFreq1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtEscortRoll
        '
        Me.txtEscortRoll.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtEscortRoll.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEscortRoll.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEscortRoll.Location = New System.Drawing.Point(831, 627)
        Me.txtEscortRoll.Name = "txtEscortRoll"
        Me.txtEscortRoll.Size = New System.Drawing.Size(66, 13)
        Me.txtEscortRoll.TabIndex = 383
        '
        'txtBailout
        '
        Me.txtBailout.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBailout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBailout.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBailout.Location = New System.Drawing.Point(831, 610)
        Me.txtBailout.Name = "txtBailout"
        Me.txtBailout.Size = New System.Drawing.Size(66, 13)
        Me.txtBailout.TabIndex = 382
        '
        'txtWoundedBird
        '
        Me.txtWoundedBird.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWoundedBird.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWoundedBird.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWoundedBird.Location = New System.Drawing.Point(831, 594)
        Me.txtWoundedBird.Name = "txtWoundedBird"
        Me.txtWoundedBird.Size = New System.Drawing.Size(66, 13)
        Me.txtWoundedBird.TabIndex = 381
        '
        'txtLameDuck
        '
        Me.txtLameDuck.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLameDuck.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLameDuck.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLameDuck.Location = New System.Drawing.Point(831, 578)
        Me.txtLameDuck.Name = "txtLameDuck"
        Me.txtLameDuck.Size = New System.Drawing.Size(66, 13)
        Me.txtLameDuck.TabIndex = 380
        '
        'txtChatterMarkHq
        '
        Me.txtChatterMarkHq.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtChatterMarkHq.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChatterMarkHq.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChatterMarkHq.Location = New System.Drawing.Point(831, 561)
        Me.txtChatterMarkHq.Name = "txtChatterMarkHq"
        Me.txtChatterMarkHq.Size = New System.Drawing.Size(66, 13)
        Me.txtChatterMarkHq.TabIndex = 379
        '
        'txtChatterMarkTer
        '
        Me.txtChatterMarkTer.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtChatterMarkTer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChatterMarkTer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChatterMarkTer.Location = New System.Drawing.Point(831, 545)
        Me.txtChatterMarkTer.Name = "txtChatterMarkTer"
        Me.txtChatterMarkTer.Size = New System.Drawing.Size(66, 13)
        Me.txtChatterMarkTer.TabIndex = 378
        '
        'txtChatterMarkSec
        '
        Me.txtChatterMarkSec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtChatterMarkSec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChatterMarkSec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChatterMarkSec.Location = New System.Drawing.Point(831, 528)
        Me.txtChatterMarkSec.Name = "txtChatterMarkSec"
        Me.txtChatterMarkSec.Size = New System.Drawing.Size(66, 13)
        Me.txtChatterMarkSec.TabIndex = 377
        '
        'txtChatterMarkPri
        '
        Me.txtChatterMarkPri.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtChatterMarkPri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtChatterMarkPri.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChatterMarkPri.Location = New System.Drawing.Point(831, 512)
        Me.txtChatterMarkPri.Name = "txtChatterMarkPri"
        Me.txtChatterMarkPri.Size = New System.Drawing.Size(66, 13)
        Me.txtChatterMarkPri.TabIndex = 376
        '
        'txtSpoofing
        '
        Me.txtSpoofing.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtSpoofing.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSpoofing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpoofing.Location = New System.Drawing.Point(831, 495)
        Me.txtSpoofing.Name = "txtSpoofing"
        Me.txtSpoofing.Size = New System.Drawing.Size(66, 13)
        Me.txtSpoofing.TabIndex = 375
        '
        'txtRtb
        '
        Me.txtRtb.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRtb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRtb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRtb.Location = New System.Drawing.Point(687, 659)
        Me.txtRtb.Name = "txtRtb"
        Me.txtRtb.Size = New System.Drawing.Size(63, 13)
        Me.txtRtb.TabIndex = 374
        '
        'txtLastOfTgt
        '
        Me.txtLastOfTgt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLastOfTgt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLastOfTgt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastOfTgt.Location = New System.Drawing.Point(687, 643)
        Me.txtLastOfTgt.Name = "txtLastOfTgt"
        Me.txtLastOfTgt.Size = New System.Drawing.Size(63, 13)
        Me.txtLastOfTgt.TabIndex = 373
        '
        'txtReattack
        '
        Me.txtReattack.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReattack.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReattack.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReattack.Location = New System.Drawing.Point(687, 627)
        Me.txtReattack.Name = "txtReattack"
        Me.txtReattack.Size = New System.Drawing.Size(63, 13)
        Me.txtReattack.TabIndex = 372
        '
        'txtTgtObs
        '
        Me.txtTgtObs.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTgtObs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTgtObs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTgtObs.Location = New System.Drawing.Point(687, 610)
        Me.txtTgtObs.Name = "txtTgtObs"
        Me.txtTgtObs.Size = New System.Drawing.Size(63, 13)
        Me.txtTgtObs.TabIndex = 371
        '
        'txtAttUnSucc
        '
        Me.txtAttUnSucc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAttUnSucc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttUnSucc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttUnSucc.Location = New System.Drawing.Point(687, 594)
        Me.txtAttUnSucc.Name = "txtAttUnSucc"
        Me.txtAttUnSucc.Size = New System.Drawing.Size(63, 13)
        Me.txtAttUnSucc.TabIndex = 370
        '
        'txtAttSucc
        '
        Me.txtAttSucc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAttSucc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttSucc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttSucc.Location = New System.Drawing.Point(687, 578)
        Me.txtAttSucc.Name = "txtAttSucc"
        Me.txtAttSucc.Size = New System.Drawing.Size(63, 13)
        Me.txtAttSucc.TabIndex = 369
        '
        'txtAttSecTgt
        '
        Me.txtAttSecTgt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAttSecTgt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttSecTgt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttSecTgt.Location = New System.Drawing.Point(687, 561)
        Me.txtAttSecTgt.Name = "txtAttSecTgt"
        Me.txtAttSecTgt.Size = New System.Drawing.Size(63, 13)
        Me.txtAttSecTgt.TabIndex = 368
        '
        'txtAttPriTgt
        '
        Me.txtAttPriTgt.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAttPriTgt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttPriTgt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttPriTgt.Location = New System.Drawing.Point(687, 545)
        Me.txtAttPriTgt.Name = "txtAttPriTgt"
        Me.txtAttPriTgt.Size = New System.Drawing.Size(63, 13)
        Me.txtAttPriTgt.TabIndex = 367
        '
        'txtWfZoneCancelled
        '
        Me.txtWfZoneCancelled.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWfZoneCancelled.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWfZoneCancelled.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWfZoneCancelled.Location = New System.Drawing.Point(687, 528)
        Me.txtWfZoneCancelled.Name = "txtWfZoneCancelled"
        Me.txtWfZoneCancelled.Size = New System.Drawing.Size(63, 13)
        Me.txtWfZoneCancelled.TabIndex = 366
        '
        'txtWfZoneActive
        '
        Me.txtWfZoneActive.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWfZoneActive.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWfZoneActive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWfZoneActive.Location = New System.Drawing.Point(687, 512)
        Me.txtWfZoneActive.Name = "txtWfZoneActive"
        Me.txtWfZoneActive.Size = New System.Drawing.Size(63, 13)
        Me.txtWfZoneActive.TabIndex = 365
        '
        'txtAMR
        '
        Me.txtAMR.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAMR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAMR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAMR.Location = New System.Drawing.Point(687, 495)
        Me.txtAMR.Name = "txtAMR"
        Me.txtAMR.Size = New System.Drawing.Size(63, 13)
        Me.txtAMR.TabIndex = 364
        '
        'txtBombJett
        '
        Me.txtBombJett.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBombJett.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBombJett.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBombJett.Location = New System.Drawing.Point(545, 659)
        Me.txtBombJett.Name = "txtBombJett"
        Me.txtBombJett.Size = New System.Drawing.Size(63, 13)
        Me.txtBombJett.TabIndex = 363
        '
        'txtMissionUnSucc
        '
        Me.txtMissionUnSucc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMissionUnSucc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMissionUnSucc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMissionUnSucc.Location = New System.Drawing.Point(545, 643)
        Me.txtMissionUnSucc.Name = "txtMissionUnSucc"
        Me.txtMissionUnSucc.Size = New System.Drawing.Size(63, 13)
        Me.txtMissionUnSucc.TabIndex = 362
        '
        'txtMissionSucc
        '
        Me.txtMissionSucc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMissionSucc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMissionSucc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMissionSucc.Location = New System.Drawing.Point(545, 627)
        Me.txtMissionSucc.Name = "txtMissionSucc"
        Me.txtMissionSucc.Size = New System.Drawing.Size(63, 13)
        Me.txtMissionSucc.TabIndex = 361
        '
        'txtPackageAbort
        '
        Me.txtPackageAbort.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtPackageAbort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPackageAbort.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPackageAbort.Location = New System.Drawing.Point(545, 610)
        Me.txtPackageAbort.Name = "txtPackageAbort"
        Me.txtPackageAbort.Size = New System.Drawing.Size(63, 13)
        Me.txtPackageAbort.TabIndex = 360
        '
        'txtMissionAbort
        '
        Me.txtMissionAbort.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMissionAbort.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMissionAbort.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMissionAbort.Location = New System.Drawing.Point(545, 594)
        Me.txtMissionAbort.Name = "txtMissionAbort"
        Me.txtMissionAbort.Size = New System.Drawing.Size(63, 13)
        Me.txtMissionAbort.TabIndex = 359
        '
        'txtRolex
        '
        Me.txtRolex.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRolex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRolex.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolex.Location = New System.Drawing.Point(545, 577)
        Me.txtRolex.Name = "txtRolex"
        Me.txtRolex.Size = New System.Drawing.Size(63, 13)
        Me.txtRolex.TabIndex = 358
        '
        'txtReqRolex
        '
        Me.txtReqRolex.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtReqRolex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtReqRolex.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReqRolex.Location = New System.Drawing.Point(545, 561)
        Me.txtReqRolex.Name = "txtReqRolex"
        Me.txtReqRolex.Size = New System.Drawing.Size(63, 13)
        Me.txtReqRolex.TabIndex = 357
        '
        'txtPushing
        '
        Me.txtPushing.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtPushing.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPushing.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPushing.Location = New System.Drawing.Point(545, 545)
        Me.txtPushing.Name = "txtPushing"
        Me.txtPushing.Size = New System.Drawing.Size(63, 13)
        Me.txtPushing.TabIndex = 356
        '
        'txtOffStation
        '
        Me.txtOffStation.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOffStation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOffStation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOffStation.Location = New System.Drawing.Point(545, 528)
        Me.txtOffStation.Name = "txtOffStation"
        Me.txtOffStation.Size = New System.Drawing.Size(63, 13)
        Me.txtOffStation.TabIndex = 355
        '
        'txtOnStation
        '
        Me.txtOnStation.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtOnStation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOnStation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOnStation.Location = New System.Drawing.Point(545, 512)
        Me.txtOnStation.Name = "txtOnStation"
        Me.txtOnStation.Size = New System.Drawing.Size(63, 13)
        Me.txtOnStation.TabIndex = 354
        '
        'txtAsFragged
        '
        Me.txtAsFragged.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAsFragged.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAsFragged.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAsFragged.Location = New System.Drawing.Point(545, 495)
        Me.txtAsFragged.Name = "txtAsFragged"
        Me.txtAsFragged.Size = New System.Drawing.Size(63, 13)
        Me.txtAsFragged.TabIndex = 353
        '
        'lblCommPackage
        '
        Me.lblCommPackage.AutoEllipsis = True
        Me.lblCommPackage.BackColor = System.Drawing.Color.White
        Me.lblCommPackage.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPackage.Location = New System.Drawing.Point(220, 3)
        Me.lblCommPackage.Name = "lblCommPackage"
        Me.lblCommPackage.Size = New System.Drawing.Size(106, 12)
        Me.lblCommPackage.TabIndex = 152
        Me.lblCommPackage.Text = "Package"
        Me.lblCommPackage.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushAlt4
        '
        Me.lblCommPushAlt4.AutoEllipsis = True
        Me.lblCommPushAlt4.BackColor = System.Drawing.Color.White
        Me.lblCommPushAlt4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushAlt4.Location = New System.Drawing.Point(684, 85)
        Me.lblCommPushAlt4.Name = "lblCommPushAlt4"
        Me.lblCommPushAlt4.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushAlt4.TabIndex = 150
        Me.lblCommPushAlt4.Text = "Push4"
        Me.lblCommPushAlt4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushAlt3
        '
        Me.lblCommPushAlt3.AutoEllipsis = True
        Me.lblCommPushAlt3.BackColor = System.Drawing.Color.White
        Me.lblCommPushAlt3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushAlt3.Location = New System.Drawing.Point(684, 69)
        Me.lblCommPushAlt3.Name = "lblCommPushAlt3"
        Me.lblCommPushAlt3.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushAlt3.TabIndex = 149
        Me.lblCommPushAlt3.Text = "Push3"
        Me.lblCommPushAlt3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushAlt2
        '
        Me.lblCommPushAlt2.AutoEllipsis = True
        Me.lblCommPushAlt2.BackColor = System.Drawing.Color.White
        Me.lblCommPushAlt2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushAlt2.Location = New System.Drawing.Point(684, 53)
        Me.lblCommPushAlt2.Name = "lblCommPushAlt2"
        Me.lblCommPushAlt2.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushAlt2.TabIndex = 148
        Me.lblCommPushAlt2.Text = "Push2"
        Me.lblCommPushAlt2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushAlt1
        '
        Me.lblCommPushAlt1.AutoEllipsis = True
        Me.lblCommPushAlt1.BackColor = System.Drawing.Color.White
        Me.lblCommPushAlt1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushAlt1.Location = New System.Drawing.Point(684, 36)
        Me.lblCommPushAlt1.Name = "lblCommPushAlt1"
        Me.lblCommPushAlt1.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushAlt1.TabIndex = 147
        Me.lblCommPushAlt1.Text = "Push1"
        Me.lblCommPushAlt1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushTime5
        '
        Me.lblCommPushTime5.AutoEllipsis = True
        Me.lblCommPushTime5.BackColor = System.Drawing.Color.White
        Me.lblCommPushTime5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushTime5.Location = New System.Drawing.Point(634, 101)
        Me.lblCommPushTime5.Name = "lblCommPushTime5"
        Me.lblCommPushTime5.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushTime5.TabIndex = 146
        Me.lblCommPushTime5.Text = "Push5"
        Me.lblCommPushTime5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushTime4
        '
        Me.lblCommPushTime4.AutoEllipsis = True
        Me.lblCommPushTime4.BackColor = System.Drawing.Color.White
        Me.lblCommPushTime4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushTime4.Location = New System.Drawing.Point(634, 85)
        Me.lblCommPushTime4.Name = "lblCommPushTime4"
        Me.lblCommPushTime4.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushTime4.TabIndex = 145
        Me.lblCommPushTime4.Text = "Push4"
        Me.lblCommPushTime4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushTime3
        '
        Me.lblCommPushTime3.AutoEllipsis = True
        Me.lblCommPushTime3.BackColor = System.Drawing.Color.White
        Me.lblCommPushTime3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushTime3.Location = New System.Drawing.Point(634, 69)
        Me.lblCommPushTime3.Name = "lblCommPushTime3"
        Me.lblCommPushTime3.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushTime3.TabIndex = 144
        Me.lblCommPushTime3.Text = "Push3"
        Me.lblCommPushTime3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushTime2
        '
        Me.lblCommPushTime2.AutoEllipsis = True
        Me.lblCommPushTime2.BackColor = System.Drawing.Color.White
        Me.lblCommPushTime2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushTime2.Location = New System.Drawing.Point(634, 53)
        Me.lblCommPushTime2.Name = "lblCommPushTime2"
        Me.lblCommPushTime2.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushTime2.TabIndex = 143
        Me.lblCommPushTime2.Text = "Push2"
        Me.lblCommPushTime2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommPushTime1
        '
        Me.lblCommPushTime1.AutoEllipsis = True
        Me.lblCommPushTime1.BackColor = System.Drawing.Color.White
        Me.lblCommPushTime1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommPushTime1.Location = New System.Drawing.Point(634, 36)
        Me.lblCommPushTime1.Name = "lblCommPushTime1"
        Me.lblCommPushTime1.Size = New System.Drawing.Size(46, 12)
        Me.lblCommPushTime1.TabIndex = 142
        Me.lblCommPushTime1.Text = "Push1"
        Me.lblCommPushTime1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommAc5
        '
        Me.lblCommAc5.AutoEllipsis = True
        Me.lblCommAc5.BackColor = System.Drawing.Color.Transparent
        Me.lblCommAc5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommAc5.Location = New System.Drawing.Point(65, 117)
        Me.lblCommAc5.Name = "lblCommAc5"
        Me.lblCommAc5.Size = New System.Drawing.Size(71, 12)
        Me.lblCommAc5.TabIndex = 141
        Me.lblCommAc5.Text = "Ac5"
        Me.lblCommAc5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommAc4
        '
        Me.lblCommAc4.AutoEllipsis = True
        Me.lblCommAc4.BackColor = System.Drawing.Color.Transparent
        Me.lblCommAc4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommAc4.Location = New System.Drawing.Point(65, 101)
        Me.lblCommAc4.Name = "lblCommAc4"
        Me.lblCommAc4.Size = New System.Drawing.Size(71, 12)
        Me.lblCommAc4.TabIndex = 140
        Me.lblCommAc4.Text = "Ac4"
        Me.lblCommAc4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommAc3
        '
        Me.lblCommAc3.AutoEllipsis = True
        Me.lblCommAc3.BackColor = System.Drawing.Color.Transparent
        Me.lblCommAc3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommAc3.Location = New System.Drawing.Point(65, 85)
        Me.lblCommAc3.Name = "lblCommAc3"
        Me.lblCommAc3.Size = New System.Drawing.Size(71, 12)
        Me.lblCommAc3.TabIndex = 139
        Me.lblCommAc3.Text = "Ac3"
        Me.lblCommAc3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommAc2
        '
        Me.lblCommAc2.AutoEllipsis = True
        Me.lblCommAc2.BackColor = System.Drawing.Color.Transparent
        Me.lblCommAc2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommAc2.Location = New System.Drawing.Point(65, 68)
        Me.lblCommAc2.Name = "lblCommAc2"
        Me.lblCommAc2.Size = New System.Drawing.Size(71, 12)
        Me.lblCommAc2.TabIndex = 138
        Me.lblCommAc2.Text = "Ac2"
        Me.lblCommAc2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommAc1
        '
        Me.lblCommAc1.AutoEllipsis = True
        Me.lblCommAc1.BackColor = System.Drawing.Color.Transparent
        Me.lblCommAc1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommAc1.Location = New System.Drawing.Point(65, 52)
        Me.lblCommAc1.Name = "lblCommAc1"
        Me.lblCommAc1.Size = New System.Drawing.Size(71, 12)
        Me.lblCommAc1.TabIndex = 137
        Me.lblCommAc1.Text = "Ac1"
        Me.lblCommAc1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTask5
        '
        Me.lblCommTask5.AutoEllipsis = True
        Me.lblCommTask5.BackColor = System.Drawing.Color.White
        Me.lblCommTask5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTask5.Location = New System.Drawing.Point(141, 117)
        Me.lblCommTask5.Name = "lblCommTask5"
        Me.lblCommTask5.Size = New System.Drawing.Size(61, 12)
        Me.lblCommTask5.TabIndex = 136
        Me.lblCommTask5.Text = "Task5"
        Me.lblCommTask5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTask4
        '
        Me.lblCommTask4.AutoEllipsis = True
        Me.lblCommTask4.BackColor = System.Drawing.Color.White
        Me.lblCommTask4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTask4.Location = New System.Drawing.Point(141, 101)
        Me.lblCommTask4.Name = "lblCommTask4"
        Me.lblCommTask4.Size = New System.Drawing.Size(61, 12)
        Me.lblCommTask4.TabIndex = 135
        Me.lblCommTask4.Text = "Task4"
        Me.lblCommTask4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTask3
        '
        Me.lblCommTask3.AutoEllipsis = True
        Me.lblCommTask3.BackColor = System.Drawing.Color.White
        Me.lblCommTask3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTask3.Location = New System.Drawing.Point(141, 85)
        Me.lblCommTask3.Name = "lblCommTask3"
        Me.lblCommTask3.Size = New System.Drawing.Size(61, 12)
        Me.lblCommTask3.TabIndex = 134
        Me.lblCommTask3.Text = "Task3"
        Me.lblCommTask3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTask2
        '
        Me.lblCommTask2.AutoEllipsis = True
        Me.lblCommTask2.BackColor = System.Drawing.Color.White
        Me.lblCommTask2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTask2.Location = New System.Drawing.Point(141, 68)
        Me.lblCommTask2.Name = "lblCommTask2"
        Me.lblCommTask2.Size = New System.Drawing.Size(61, 12)
        Me.lblCommTask2.TabIndex = 133
        Me.lblCommTask2.Text = "Task2"
        Me.lblCommTask2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTask1
        '
        Me.lblCommTask1.AutoEllipsis = True
        Me.lblCommTask1.BackColor = System.Drawing.Color.White
        Me.lblCommTask1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTask1.Location = New System.Drawing.Point(141, 52)
        Me.lblCommTask1.Name = "lblCommTask1"
        Me.lblCommTask1.Size = New System.Drawing.Size(61, 12)
        Me.lblCommTask1.TabIndex = 132
        Me.lblCommTask1.Text = "Task1"
        Me.lblCommTask1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTot5
        '
        Me.lblCommTot5.AutoEllipsis = True
        Me.lblCommTot5.BackColor = System.Drawing.Color.White
        Me.lblCommTot5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTot5.Location = New System.Drawing.Point(733, 101)
        Me.lblCommTot5.Name = "lblCommTot5"
        Me.lblCommTot5.Size = New System.Drawing.Size(44, 12)
        Me.lblCommTot5.TabIndex = 131
        Me.lblCommTot5.Text = "TOT5"
        Me.lblCommTot5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTot4
        '
        Me.lblCommTot4.AutoEllipsis = True
        Me.lblCommTot4.BackColor = System.Drawing.Color.White
        Me.lblCommTot4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTot4.Location = New System.Drawing.Point(733, 85)
        Me.lblCommTot4.Name = "lblCommTot4"
        Me.lblCommTot4.Size = New System.Drawing.Size(44, 12)
        Me.lblCommTot4.TabIndex = 130
        Me.lblCommTot4.Text = "TOT4"
        Me.lblCommTot4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTot3
        '
        Me.lblCommTot3.AutoEllipsis = True
        Me.lblCommTot3.BackColor = System.Drawing.Color.White
        Me.lblCommTot3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTot3.Location = New System.Drawing.Point(733, 69)
        Me.lblCommTot3.Name = "lblCommTot3"
        Me.lblCommTot3.Size = New System.Drawing.Size(44, 12)
        Me.lblCommTot3.TabIndex = 129
        Me.lblCommTot3.Text = "TOT3"
        Me.lblCommTot3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTot2
        '
        Me.lblCommTot2.AutoEllipsis = True
        Me.lblCommTot2.BackColor = System.Drawing.Color.White
        Me.lblCommTot2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTot2.Location = New System.Drawing.Point(733, 53)
        Me.lblCommTot2.Name = "lblCommTot2"
        Me.lblCommTot2.Size = New System.Drawing.Size(44, 12)
        Me.lblCommTot2.TabIndex = 128
        Me.lblCommTot2.Text = "TOT2"
        Me.lblCommTot2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTot1
        '
        Me.lblCommTot1.AutoEllipsis = True
        Me.lblCommTot1.BackColor = System.Drawing.Color.White
        Me.lblCommTot1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTot1.Location = New System.Drawing.Point(733, 36)
        Me.lblCommTot1.Name = "lblCommTot1"
        Me.lblCommTot1.Size = New System.Drawing.Size(44, 12)
        Me.lblCommTot1.TabIndex = 127
        Me.lblCommTot1.Text = "TOT1"
        Me.lblCommTot1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTaxi5
        '
        Me.lblCommTaxi5.AutoEllipsis = True
        Me.lblCommTaxi5.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTaxi5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTaxi5.Location = New System.Drawing.Point(207, 117)
        Me.lblCommTaxi5.Name = "lblCommTaxi5"
        Me.lblCommTaxi5.Size = New System.Drawing.Size(46, 12)
        Me.lblCommTaxi5.TabIndex = 126
        Me.lblCommTaxi5.Text = "Ta5"
        Me.lblCommTaxi5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTaxi4
        '
        Me.lblCommTaxi4.AutoEllipsis = True
        Me.lblCommTaxi4.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTaxi4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTaxi4.Location = New System.Drawing.Point(207, 101)
        Me.lblCommTaxi4.Name = "lblCommTaxi4"
        Me.lblCommTaxi4.Size = New System.Drawing.Size(46, 12)
        Me.lblCommTaxi4.TabIndex = 125
        Me.lblCommTaxi4.Text = "Ta4"
        Me.lblCommTaxi4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTaxi3
        '
        Me.lblCommTaxi3.AutoEllipsis = True
        Me.lblCommTaxi3.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTaxi3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTaxi3.Location = New System.Drawing.Point(207, 85)
        Me.lblCommTaxi3.Name = "lblCommTaxi3"
        Me.lblCommTaxi3.Size = New System.Drawing.Size(46, 12)
        Me.lblCommTaxi3.TabIndex = 124
        Me.lblCommTaxi3.Text = "Ta3"
        Me.lblCommTaxi3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTaxi2
        '
        Me.lblCommTaxi2.AutoEllipsis = True
        Me.lblCommTaxi2.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTaxi2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTaxi2.Location = New System.Drawing.Point(207, 68)
        Me.lblCommTaxi2.Name = "lblCommTaxi2"
        Me.lblCommTaxi2.Size = New System.Drawing.Size(46, 12)
        Me.lblCommTaxi2.TabIndex = 123
        Me.lblCommTaxi2.Text = "Ta2"
        Me.lblCommTaxi2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTaxi1
        '
        Me.lblCommTaxi1.AutoEllipsis = True
        Me.lblCommTaxi1.BackColor = System.Drawing.Color.Transparent
        Me.lblCommTaxi1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTaxi1.Location = New System.Drawing.Point(207, 52)
        Me.lblCommTaxi1.Name = "lblCommTaxi1"
        Me.lblCommTaxi1.Size = New System.Drawing.Size(46, 12)
        Me.lblCommTaxi1.TabIndex = 122
        Me.lblCommTaxi1.Text = "Ta1"
        Me.lblCommTaxi1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTO5
        '
        Me.lblCommTO5.AutoEllipsis = True
        Me.lblCommTO5.BackColor = System.Drawing.Color.White
        Me.lblCommTO5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTO5.Location = New System.Drawing.Point(255, 117)
        Me.lblCommTO5.Name = "lblCommTO5"
        Me.lblCommTO5.Size = New System.Drawing.Size(58, 12)
        Me.lblCommTO5.TabIndex = 121
        Me.lblCommTO5.Text = "TO5"
        Me.lblCommTO5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTO4
        '
        Me.lblCommTO4.AutoEllipsis = True
        Me.lblCommTO4.BackColor = System.Drawing.Color.White
        Me.lblCommTO4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTO4.Location = New System.Drawing.Point(255, 101)
        Me.lblCommTO4.Name = "lblCommTO4"
        Me.lblCommTO4.Size = New System.Drawing.Size(58, 12)
        Me.lblCommTO4.TabIndex = 120
        Me.lblCommTO4.Text = "TO4"
        Me.lblCommTO4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTO3
        '
        Me.lblCommTO3.AutoEllipsis = True
        Me.lblCommTO3.BackColor = System.Drawing.Color.White
        Me.lblCommTO3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTO3.Location = New System.Drawing.Point(255, 85)
        Me.lblCommTO3.Name = "lblCommTO3"
        Me.lblCommTO3.Size = New System.Drawing.Size(58, 12)
        Me.lblCommTO3.TabIndex = 119
        Me.lblCommTO3.Text = "TO3"
        Me.lblCommTO3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTO2
        '
        Me.lblCommTO2.AutoEllipsis = True
        Me.lblCommTO2.BackColor = System.Drawing.Color.White
        Me.lblCommTO2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTO2.Location = New System.Drawing.Point(255, 68)
        Me.lblCommTO2.Name = "lblCommTO2"
        Me.lblCommTO2.Size = New System.Drawing.Size(58, 12)
        Me.lblCommTO2.TabIndex = 118
        Me.lblCommTO2.Text = "TO2"
        Me.lblCommTO2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommTO1
        '
        Me.lblCommTO1.AutoEllipsis = True
        Me.lblCommTO1.BackColor = System.Drawing.Color.White
        Me.lblCommTO1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommTO1.Location = New System.Drawing.Point(255, 52)
        Me.lblCommTO1.Name = "lblCommTO1"
        Me.lblCommTO1.Size = New System.Drawing.Size(58, 12)
        Me.lblCommTO1.TabIndex = 117
        Me.lblCommTO1.Text = "TO1"
        Me.lblCommTO1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCalls5
        '
        Me.lblCommCalls5.AutoEllipsis = True
        Me.lblCommCalls5.BackColor = System.Drawing.Color.White
        Me.lblCommCalls5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCalls5.Location = New System.Drawing.Point(469, 101)
        Me.lblCommCalls5.Name = "lblCommCalls5"
        Me.lblCommCalls5.Size = New System.Drawing.Size(58, 12)
        Me.lblCommCalls5.TabIndex = 116
        Me.lblCommCalls5.Text = "C5"
        Me.lblCommCalls5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCalls4
        '
        Me.lblCommCalls4.AutoEllipsis = True
        Me.lblCommCalls4.BackColor = System.Drawing.Color.White
        Me.lblCommCalls4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCalls4.Location = New System.Drawing.Point(469, 85)
        Me.lblCommCalls4.Name = "lblCommCalls4"
        Me.lblCommCalls4.Size = New System.Drawing.Size(58, 12)
        Me.lblCommCalls4.TabIndex = 115
        Me.lblCommCalls4.Text = "C4"
        Me.lblCommCalls4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCalls3
        '
        Me.lblCommCalls3.AutoEllipsis = True
        Me.lblCommCalls3.BackColor = System.Drawing.Color.White
        Me.lblCommCalls3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommCalls3.Location = New System.Drawing.Point(469, 69)
        Me.lblCommCalls3.Name = "lblCommCalls3"
        Me.lblCommCalls3.Size = New System.Drawing.Size(58, 12)
        Me.lblCommCalls3.TabIndex = 114
        Me.lblCommCalls3.Text = "C3"
        Me.lblCommCalls3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblCommCalls2
        '
        Me.lblCommCalls2.AutoEllipsis = True
    End Sub
End Class
