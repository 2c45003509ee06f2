Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.txtTanker2_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTanker2_UHF.Location = New System.Drawing.Point(668, 361)
        Me.txtTanker2_UHF.Name = "txtTanker2_UHF"
        Me.txtTanker2_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtTanker2_UHF.TabIndex = 387
        '
        'txtTanker1_UHF
        '
        Me.txtTanker1_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTanker1_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTanker1_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTanker1_UHF.Location = New System.Drawing.Point(668, 345)
        Me.txtTanker1_UHF.Name = "txtTanker1_UHF"
        Me.txtTanker1_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtTanker1_UHF.TabIndex = 382
        '
        'txtFAC_TCN
        '
        Me.txtFAC_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFAC_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFAC_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAC_TCN.Location = New System.Drawing.Point(625, 408)
        Me.txtFAC_TCN.Name = "txtFAC_TCN"
        Me.txtFAC_TCN.Size = New System.Drawing.Size(40, 13)
        Me.txtFAC_TCN.TabIndex = 401
        '
        'txtJSTAR_TCN
        '
        Me.txtJSTAR_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtJSTAR_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJSTAR_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJSTAR_TCN.Location = New System.Drawing.Point(625, 393)
        Me.txtJSTAR_TCN.Name = "txtJSTAR_TCN"
        Me.txtJSTAR_TCN.Size = New System.Drawing.Size(40, 13)
        Me.txtJSTAR_TCN.TabIndex = 396
        '
        'txtAWACS_TCN
        '
        Me.txtAWACS_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAWACS_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAWACS_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAWACS_TCN.Location = New System.Drawing.Point(625, 377)
        Me.txtAWACS_TCN.Name = "txtAWACS_TCN"
        Me.txtAWACS_TCN.Size = New System.Drawing.Size(40, 13)
        Me.txtAWACS_TCN.TabIndex = 391
        '
        'txtFAC
        '
        Me.txtFAC.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFAC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAC.Location = New System.Drawing.Point(520, 408)
        Me.txtFAC.Name = "txtFAC"
        Me.txtFAC.Size = New System.Drawing.Size(102, 13)
        Me.txtFAC.TabIndex = 400
        '
        'txtJSTAR
        '
        Me.txtJSTAR.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtJSTAR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJSTAR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJSTAR.Location = New System.Drawing.Point(520, 393)
        Me.txtJSTAR.Name = "txtJSTAR"
        Me.txtJSTAR.Size = New System.Drawing.Size(102, 13)
        Me.txtJSTAR.TabIndex = 395
        '
        'txtAWACS
        '
        Me.txtAWACS.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAWACS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAWACS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAWACS.Location = New System.Drawing.Point(520, 377)
        Me.txtAWACS.Name = "txtAWACS"
        Me.txtAWACS.Size = New System.Drawing.Size(102, 13)
        Me.txtAWACS.TabIndex = 390
        '
        'txtSetFuel
        '
        Me.txtSetFuel.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtSetFuel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSetFuel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetFuel.Location = New System.Drawing.Point(852, 63)
        Me.txtSetFuel.Name = "txtSetFuel"
        Me.txtSetFuel.Size = New System.Drawing.Size(46, 13)
        Me.txtSetFuel.TabIndex = 310
        '
        'txtLatLong_Sec
        '
        Me.txtLatLong_Sec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLatLong_Sec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLatLong_Sec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLatLong_Sec.Location = New System.Drawing.Point(757, 142)
        Me.txtLatLong_Sec.Name = "txtLatLong_Sec"
        Me.txtLatLong_Sec.Size = New System.Drawing.Size(141, 13)
        Me.txtLatLong_Sec.TabIndex = 332
        '
        'txtDMPI_Sec
        '
        Me.txtDMPI_Sec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtDMPI_Sec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDMPI_Sec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDMPI_Sec.Location = New System.Drawing.Point(757, 126)
        Me.txtDMPI_Sec.Name = "txtDMPI_Sec"
        Me.txtDMPI_Sec.Size = New System.Drawing.Size(141, 13)
        Me.txtDMPI_Sec.TabIndex = 331
        '
        'txtTGT_Sec
        '
        Me.txtTGT_Sec.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTGT_Sec.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTGT_Sec.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTGT_Sec.Location = New System.Drawing.Point(757, 110)
        Me.txtTGT_Sec.Name = "txtTGT_Sec"
        Me.txtTGT_Sec.Size = New System.Drawing.Size(141, 13)
        Me.txtTGT_Sec.TabIndex = 330
        '
        'txtTGT_Pri
        '
        Me.txtTGT_Pri.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTGT_Pri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTGT_Pri.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTGT_Pri.Location = New System.Drawing.Point(519, 110)
        Me.txtTGT_Pri.Name = "txtTGT_Pri"
        Me.txtTGT_Pri.Size = New System.Drawing.Size(190, 13)
        Me.txtTGT_Pri.TabIndex = 320
        '
        'lblRefusal
        '
        Me.lblRefusal.BackColor = System.Drawing.Color.White
        Me.lblRefusal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefusal.Location = New System.Drawing.Point(758, 63)
        Me.lblRefusal.Name = "lblRefusal"
        Me.lblRefusal.Size = New System.Drawing.Size(44, 12)
        Me.lblRefusal.TabIndex = 237
        Me.lblRefusal.Text = "160"
        Me.lblRefusal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMilP
        '
        Me.lblMilP.BackColor = System.Drawing.Color.White
        Me.lblMilP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilP.Location = New System.Drawing.Point(758, 79)
        Me.lblMilP.Name = "lblMilP"
        Me.lblMilP.Size = New System.Drawing.Size(44, 12)
        Me.lblMilP.TabIndex = 236
        Me.lblMilP.Text = "100 %"
        Me.lblMilP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBingo
        '
        Me.txtBingo.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtBingo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBingo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBingo.Location = New System.Drawing.Point(852, 94)
        Me.txtBingo.Name = "txtBingo"
        Me.txtBingo.Size = New System.Drawing.Size(46, 13)
        Me.txtBingo.TabIndex = 312
        '
        'txtJoker
        '
        Me.txtJoker.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtJoker.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJoker.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJoker.Location = New System.Drawing.Point(852, 79)
        Me.txtJoker.Name = "txtJoker"
        Me.txtJoker.Size = New System.Drawing.Size(46, 13)
        Me.txtJoker.TabIndex = 311
        '
        'txtMSL
        '
        Me.txtMSL.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMSL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMSL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSL.Location = New System.Drawing.Point(668, 94)
        Me.txtMSL.Name = "txtMSL"
        Me.txtMSL.Size = New System.Drawing.Size(41, 13)
        Me.txtMSL.TabIndex = 301
        '
        'txtALOW
        '
        Me.txtALOW.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtALOW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtALOW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtALOW.Location = New System.Drawing.Point(668, 79)
        Me.txtALOW.Name = "txtALOW"
        Me.txtALOW.Size = New System.Drawing.Size(41, 13)
        Me.txtALOW.TabIndex = 300
        '
        'lblRelSpd
        '
        Me.lblRelSpd.BackColor = System.Drawing.Color.White
        Me.lblRelSpd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelSpd.Location = New System.Drawing.Point(668, 315)
        Me.lblRelSpd.Name = "lblRelSpd"
        Me.lblRelSpd.Size = New System.Drawing.Size(86, 12)
        Me.lblRelSpd.TabIndex = 226
        Me.lblRelSpd.Text = "lblRelSpd"
        Me.lblRelSpd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRelHgt
        '
        Me.lblRelHgt.BackColor = System.Drawing.Color.White
        Me.lblRelHgt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelHgt.Location = New System.Drawing.Point(668, 299)
        Me.lblRelHgt.Name = "lblRelHgt"
        Me.lblRelHgt.Size = New System.Drawing.Size(86, 12)
        Me.lblRelHgt.TabIndex = 225
        Me.lblRelHgt.Text = "lblRelHgt"
        Me.lblRelHgt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblIngrSpd
        '
        Me.lblIngrSpd.BackColor = System.Drawing.Color.White
        Me.lblIngrSpd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngrSpd.Location = New System.Drawing.Point(519, 315)
        Me.lblIngrSpd.Name = "lblIngrSpd"
        Me.lblIngrSpd.Size = New System.Drawing.Size(98, 12)
        Me.lblIngrSpd.TabIndex = 224
        Me.lblIngrSpd.Text = "lblIngrSpd"
        Me.lblIngrSpd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblIngrHgt
        '
        Me.lblIngrHgt.BackColor = System.Drawing.Color.White
        Me.lblIngrHgt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIngrHgt.Location = New System.Drawing.Point(519, 299)
        Me.lblIngrHgt.Name = "lblIngrHgt"
        Me.lblIngrHgt.Size = New System.Drawing.Size(98, 12)
        Me.lblIngrHgt.TabIndex = 223
        Me.lblIngrHgt.Text = "lblIngrHgt"
        Me.lblIngrHgt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPUPelv
        '
        Me.lblPUPelv.BackColor = System.Drawing.Color.White
        Me.lblPUPelv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPUPelv.Location = New System.Drawing.Point(713, 283)
        Me.lblPUPelv.Name = "lblPUPelv"
        Me.lblPUPelv.Size = New System.Drawing.Size(42, 12)
        Me.lblPUPelv.TabIndex = 222
        Me.lblPUPelv.Text = "PUP"
        Me.lblPUPelv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPUPrng
        '
        Me.lblPUPrng.BackColor = System.Drawing.Color.White
        Me.lblPUPrng.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPUPrng.Location = New System.Drawing.Point(713, 268)
        Me.lblPUPrng.Name = "lblPUPrng"
        Me.lblPUPrng.Size = New System.Drawing.Size(42, 12)
        Me.lblPUPrng.TabIndex = 221
        Me.lblPUPrng.Text = "PUP"
        Me.lblPUPrng.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPUPbrg
        '
        Me.lblPUPbrg.BackColor = System.Drawing.Color.White
        Me.lblPUPbrg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPUPbrg.Location = New System.Drawing.Point(713, 252)
        Me.lblPUPbrg.Name = "lblPUPbrg"
        Me.lblPUPbrg.Size = New System.Drawing.Size(42, 12)
        Me.lblPUPbrg.TabIndex = 220
        Me.lblPUPbrg.Text = "PUP"
        Me.lblPUPbrg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOA2elv
        '
        Me.lblOA2elv.BackColor = System.Drawing.Color.White
        Me.lblOA2elv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2elv.Location = New System.Drawing.Point(668, 283)
        Me.lblOA2elv.Name = "lblOA2elv"
        Me.lblOA2elv.Size = New System.Drawing.Size(40, 12)
        Me.lblOA2elv.TabIndex = 219
        Me.lblOA2elv.Text = "OA2"
        Me.lblOA2elv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOA2rng
        '
        Me.lblOA2rng.BackColor = System.Drawing.Color.White
        Me.lblOA2rng.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2rng.Location = New System.Drawing.Point(668, 268)
        Me.lblOA2rng.Name = "lblOA2rng"
        Me.lblOA2rng.Size = New System.Drawing.Size(40, 12)
        Me.lblOA2rng.TabIndex = 218
        Me.lblOA2rng.Text = "OA2"
        Me.lblOA2rng.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOA2brg
        '
        Me.lblOA2brg.BackColor = System.Drawing.Color.White
        Me.lblOA2brg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA2brg.Location = New System.Drawing.Point(668, 252)
        Me.lblOA2brg.Name = "lblOA2brg"
        Me.lblOA2brg.Size = New System.Drawing.Size(40, 12)
        Me.lblOA2brg.TabIndex = 217
        Me.lblOA2brg.Text = "OA2"
        Me.lblOA2brg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOA1elv
        '
        Me.lblOA1elv.BackColor = System.Drawing.Color.White
        Me.lblOA1elv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1elv.Location = New System.Drawing.Point(625, 283)
        Me.lblOA1elv.Name = "lblOA1elv"
        Me.lblOA1elv.Size = New System.Drawing.Size(40, 12)
        Me.lblOA1elv.TabIndex = 216
        Me.lblOA1elv.Text = "OA1"
        Me.lblOA1elv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOA1rng
        '
        Me.lblOA1rng.BackColor = System.Drawing.Color.White
        Me.lblOA1rng.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1rng.Location = New System.Drawing.Point(625, 268)
        Me.lblOA1rng.Name = "lblOA1rng"
        Me.lblOA1rng.Size = New System.Drawing.Size(40, 12)
        Me.lblOA1rng.TabIndex = 215
        Me.lblOA1rng.Text = "OA1"
        Me.lblOA1rng.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblOA1brg
        '
        Me.lblOA1brg.BackColor = System.Drawing.Color.White
        Me.lblOA1brg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOA1brg.Location = New System.Drawing.Point(625, 252)
        Me.lblOA1brg.Name = "lblOA1brg"
        Me.lblOA1brg.Size = New System.Drawing.Size(40, 12)
        Me.lblOA1brg.TabIndex = 214
        Me.lblOA1brg.Text = "OA1"
        Me.lblOA1brg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVIPelv
        '
        Me.lblVIPelv.BackColor = System.Drawing.Color.White
        Me.lblVIPelv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVIPelv.Location = New System.Drawing.Point(519, 283)
        Me.lblVIPelv.Name = "lblVIPelv"
        Me.lblVIPelv.Size = New System.Drawing.Size(98, 12)
        Me.lblVIPelv.TabIndex = 213
        Me.lblVIPelv.Text = "lblVIPelv"
        Me.lblVIPelv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVIPrng
        '
        Me.lblVIPrng.BackColor = System.Drawing.Color.White
        Me.lblVIPrng.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVIPrng.Location = New System.Drawing.Point(519, 268)
        Me.lblVIPrng.Name = "lblVIPrng"
        Me.lblVIPrng.Size = New System.Drawing.Size(98, 12)
        Me.lblVIPrng.TabIndex = 212
        Me.lblVIPrng.Text = "lblVIPrng"
        Me.lblVIPrng.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblVIPbrg
        '
        Me.lblVIPbrg.BackColor = System.Drawing.Color.White
        Me.lblVIPbrg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVIPbrg.Location = New System.Drawing.Point(519, 252)
        Me.lblVIPbrg.Name = "lblVIPbrg"
        Me.lblVIPbrg.Size = New System.Drawing.Size(98, 12)
        Me.lblVIPbrg.TabIndex = 211
        Me.lblVIPbrg.Text = "lblVIPbrg"
        Me.lblVIPbrg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDrag
        '
        Me.lblDrag.BackColor = System.Drawing.Color.White
        Me.lblDrag.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrag.Location = New System.Drawing.Point(669, 63)
        Me.lblDrag.Name = "lblDrag"
        Me.lblDrag.Size = New System.Drawing.Size(40, 12)
        Me.lblDrag.TabIndex = 208
        Me.lblDrag.Text = "100"
        '
        'lblGrossWgt
        '
        Me.lblGrossWgt.BackColor = System.Drawing.Color.White
        Me.lblGrossWgt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossWgt.Location = New System.Drawing.Point(669, 47)
        Me.lblGrossWgt.Name = "lblGrossWgt"
        Me.lblGrossWgt.Size = New System.Drawing.Size(40, 12)
        Me.lblGrossWgt.TabIndex = 207
        Me.lblGrossWgt.Text = "42000"
        '
        'lblMilClimb
        '
        Me.lblMilClimb.BackColor = System.Drawing.Color.Transparent
        Me.lblMilClimb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilClimb.Location = New System.Drawing.Point(756, 94)
        Me.lblMilClimb.Name = "lblMilClimb"
        Me.lblMilClimb.Size = New System.Drawing.Size(50, 12)
        Me.lblMilClimb.TabIndex = 206
        Me.lblMilClimb.Text = "470/0.84"
        Me.lblMilClimb.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRotation
        '
        Me.lblRotation.BackColor = System.Drawing.Color.White
        Me.lblRotation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation.Location = New System.Drawing.Point(758, 47)
        Me.lblRotation.Name = "lblRotation"
        Me.lblRotation.Size = New System.Drawing.Size(44, 12)
        Me.lblRotation.TabIndex = 205
        Me.lblRotation.Text = "150"
        Me.lblRotation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTOFuel
        '
        Me.lblTOFuel.BackColor = System.Drawing.Color.White
        Me.lblTOFuel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOFuel.Location = New System.Drawing.Point(852, 47)
        Me.lblTOFuel.Name = "lblTOFuel"
        Me.lblTOFuel.Size = New System.Drawing.Size(46, 12)
        Me.lblTOFuel.TabIndex = 204
        Me.lblTOFuel.Text = "12000"
        '
        'lblTanks
        '
        Me.lblTanks.BackColor = System.Drawing.Color.White
        Me.lblTanks.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTanks.Location = New System.Drawing.Point(501, 94)
        Me.lblTanks.Name = "lblTanks"
        Me.lblTanks.Size = New System.Drawing.Size(116, 12)
        Me.lblTanks.TabIndex = 203
        Me.lblTanks.Text = "Tanks"
        '
        'txtFormation24
        '
        Me.txtFormation24.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation24.Location = New System.Drawing.Point(400, 661)
        Me.txtFormation24.Name = "txtFormation24"
        Me.txtFormation24.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation24.TabIndex = 113
        '
        'txtFormation23
        '
        Me.txtFormation23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation23.Location = New System.Drawing.Point(400, 645)
        Me.txtFormation23.Name = "txtFormation23"
        Me.txtFormation23.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation23.TabIndex = 112
        '
        'txtFormation22
        '
        Me.txtFormation22.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation22.Location = New System.Drawing.Point(400, 630)
        Me.txtFormation22.Name = "txtFormation22"
        Me.txtFormation22.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation22.TabIndex = 111
        '
        'txtFormation21
        '
        Me.txtFormation21.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation21.Location = New System.Drawing.Point(400, 613)
        Me.txtFormation21.Name = "txtFormation21"
        Me.txtFormation21.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation21.TabIndex = 110
        '
        'txtFormation20
        '
        Me.txtFormation20.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation20.Location = New System.Drawing.Point(400, 598)
        Me.txtFormation20.Name = "txtFormation20"
        Me.txtFormation20.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation20.TabIndex = 109
        '
        'txtFormation19
        '
        Me.txtFormation19.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation19.Location = New System.Drawing.Point(400, 582)
        Me.txtFormation19.Name = "txtFormation19"
        Me.txtFormation19.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation19.TabIndex = 108
        '
        'txtFormation18
        '
        Me.txtFormation18.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation18.Location = New System.Drawing.Point(400, 567)
        Me.txtFormation18.Name = "txtFormation18"
        Me.txtFormation18.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation18.TabIndex = 107
        '
        'txtFormation17
        '
        Me.txtFormation17.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation17.Location = New System.Drawing.Point(400, 551)
        Me.txtFormation17.Name = "txtFormation17"
        Me.txtFormation17.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation17.TabIndex = 106
        '
        'txtFormation16
        '
        Me.txtFormation16.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation16.Location = New System.Drawing.Point(400, 535)
        Me.txtFormation16.Name = "txtFormation16"
        Me.txtFormation16.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation16.TabIndex = 105
        '
        'txtFormation15
        '
        Me.txtFormation15.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation15.Location = New System.Drawing.Point(400, 519)
        Me.txtFormation15.Name = "txtFormation15"
        Me.txtFormation15.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation15.TabIndex = 104
        '
        'txtFormation14
        '
        Me.txtFormation14.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation14.Location = New System.Drawing.Point(400, 503)
        Me.txtFormation14.Name = "txtFormation14"
        Me.txtFormation14.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation14.TabIndex = 103
        '
        'txtFormation13
        '
        Me.txtFormation13.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation13.Location = New System.Drawing.Point(400, 487)
        Me.txtFormation13.Name = "txtFormation13"
        Me.txtFormation13.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation13.TabIndex = 102
        '
        'txtFormation12
        '
        Me.txtFormation12.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation12.Location = New System.Drawing.Point(400, 471)
        Me.txtFormation12.Name = "txtFormation12"
        Me.txtFormation12.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation12.TabIndex = 101
        '
        'txtFormation11
        '
        Me.txtFormation11.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation11.Location = New System.Drawing.Point(400, 456)
        Me.txtFormation11.Name = "txtFormation11"
        Me.txtFormation11.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation11.TabIndex = 100
        '
        'txtFormation10
        '
        Me.txtFormation10.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation10.Location = New System.Drawing.Point(400, 440)
        Me.txtFormation10.Name = "txtFormation10"
        Me.txtFormation10.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation10.TabIndex = 99
        '
        'txtFormation9
        '
        Me.txtFormation9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation9.Location = New System.Drawing.Point(400, 424)
        Me.txtFormation9.Name = "txtFormation9"
        Me.txtFormation9.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation9.TabIndex = 98
        '
        'txtFormation8
        '
        Me.txtFormation8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation8.Location = New System.Drawing.Point(400, 408)
        Me.txtFormation8.Name = "txtFormation8"
        Me.txtFormation8.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation8.TabIndex = 97
        '
        'txtFormation7
        '
        Me.txtFormation7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation7.Location = New System.Drawing.Point(400, 393)
        Me.txtFormation7.Name = "txtFormation7"
        Me.txtFormation7.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation7.TabIndex = 96
        '
        'txtFormation6
        '
        Me.txtFormation6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation6.Location = New System.Drawing.Point(400, 377)
        Me.txtFormation6.Name = "txtFormation6"
        Me.txtFormation6.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation6.TabIndex = 95
        '
        'txtFormation5
        '
        Me.txtFormation5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation5.Location = New System.Drawing.Point(400, 361)
        Me.txtFormation5.Name = "txtFormation5"
        Me.txtFormation5.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation5.TabIndex = 94
        '
        'txtFormation4
        '
        Me.txtFormation4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation4.Location = New System.Drawing.Point(400, 345)
        Me.txtFormation4.Name = "txtFormation4"
        Me.txtFormation4.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation4.TabIndex = 93
        '
        'txtFormation3
        '
        Me.txtFormation3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation3.Location = New System.Drawing.Point(400, 330)
        Me.txtFormation3.Name = "txtFormation3"
        Me.txtFormation3.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation3.TabIndex = 92
        '
        'txtFormation2
        '
        Me.txtFormation2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation2.Location = New System.Drawing.Point(400, 314)
        Me.txtFormation2.Name = "txtFormation2"
        Me.txtFormation2.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation2.TabIndex = 91
        '
        'txtFormation1
        '
        Me.txtFormation1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFormation1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFormation1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormation1.Location = New System.Drawing.Point(400, 299)
        Me.txtFormation1.Name = "txtFormation1"
        Me.txtFormation1.Size = New System.Drawing.Size(42, 13)
        Me.txtFormation1.TabIndex = 90
        '
        'txtWing4_Lnd
        '
        Me.txtWing4_Lnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing4_Lnd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing4_Lnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing4_Lnd.Location = New System.Drawing.Point(311, 172)
        Me.txtWing4_Lnd.Name = "txtWing4_Lnd"
        Me.txtWing4_Lnd.Size = New System.Drawing.Size(41, 13)
        Me.txtWing4_Lnd.TabIndex = 22
        '
        'txtWing4_TO
        '
        Me.txtWing4_TO.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing4_TO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing4_TO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing4_TO.Location = New System.Drawing.Point(268, 172)
        Me.txtWing4_TO.Name = "txtWing4_TO"
        Me.txtWing4_TO.Size = New System.Drawing.Size(41, 13)
        Me.txtWing4_TO.TabIndex = 18
        '
        'txtElement_Lnd
        '
        Me.txtElement_Lnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtElement_Lnd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElement_Lnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElement_Lnd.Location = New System.Drawing.Point(311, 157)
        Me.txtElement_Lnd.Name = "txtElement_Lnd"
        Me.txtElement_Lnd.Size = New System.Drawing.Size(41, 13)
        Me.txtElement_Lnd.TabIndex = 21
        '
        'txtElement_TO
        '
        Me.txtElement_TO.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtElement_TO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElement_TO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElement_TO.Location = New System.Drawing.Point(268, 157)
        Me.txtElement_TO.Name = "txtElement_TO"
        Me.txtElement_TO.Size = New System.Drawing.Size(41, 13)
        Me.txtElement_TO.TabIndex = 17
        '
        'txtWing1_Lnd
        '
        Me.txtWing1_Lnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing1_Lnd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing1_Lnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing1_Lnd.Location = New System.Drawing.Point(311, 141)
        Me.txtWing1_Lnd.Name = "txtWing1_Lnd"
        Me.txtWing1_Lnd.Size = New System.Drawing.Size(41, 13)
        Me.txtWing1_Lnd.TabIndex = 20
        '
        'txtWing1_TO
        '
        Me.txtWing1_TO.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing1_TO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing1_TO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing1_TO.Location = New System.Drawing.Point(268, 141)
        Me.txtWing1_TO.Name = "txtWing1_TO"
        Me.txtWing1_TO.Size = New System.Drawing.Size(41, 13)
        Me.txtWing1_TO.TabIndex = 16
        '
        'txtLead_Lnd
        '
        Me.txtLead_Lnd.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLead_Lnd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLead_Lnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLead_Lnd.Location = New System.Drawing.Point(311, 126)
        Me.txtLead_Lnd.Name = "txtLead_Lnd"
        Me.txtLead_Lnd.Size = New System.Drawing.Size(41, 13)
        Me.txtLead_Lnd.TabIndex = 19
        '
        'txtLead_TO
        '
        Me.txtLead_TO.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLead_TO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLead_TO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLead_TO.Location = New System.Drawing.Point(268, 126)
        Me.txtLead_TO.Name = "txtLead_TO"
        Me.txtLead_TO.Size = New System.Drawing.Size(41, 13)
        Me.txtLead_TO.TabIndex = 15
        '
        'txtWing4_TCN
        '
        Me.txtWing4_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing4_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing4_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing4_TCN.Location = New System.Drawing.Point(224, 172)
        Me.txtWing4_TCN.Name = "txtWing4_TCN"
        Me.txtWing4_TCN.Size = New System.Drawing.Size(41, 13)
        Me.txtWing4_TCN.TabIndex = 14
        '
        'txtElement_TCN
        '
        Me.txtElement_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtElement_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElement_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElement_TCN.Location = New System.Drawing.Point(224, 157)
        Me.txtElement_TCN.Name = "txtElement_TCN"
        Me.txtElement_TCN.Size = New System.Drawing.Size(41, 13)
        Me.txtElement_TCN.TabIndex = 13
        '
        'txtWing1_TCN
        '
        Me.txtWing1_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing1_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing1_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing1_TCN.Location = New System.Drawing.Point(224, 141)
        Me.txtWing1_TCN.Name = "txtWing1_TCN"
        Me.txtWing1_TCN.Size = New System.Drawing.Size(41, 13)
        Me.txtWing1_TCN.TabIndex = 12
        '
        'txtLead_TCN
        '
        Me.txtLead_TCN.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLead_TCN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLead_TCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLead_TCN.Location = New System.Drawing.Point(224, 126)
        Me.txtLead_TCN.Name = "txtLead_TCN"
        Me.txtLead_TCN.Size = New System.Drawing.Size(41, 13)
        Me.txtLead_TCN.TabIndex = 11
        '
        'txtTCN_5
        '
        Me.txtTCN_5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTCN_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTCN_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCN_5.Location = New System.Drawing.Point(311, 268)
        Me.txtTCN_5.Name = "txtTCN_5"
        Me.txtTCN_5.Size = New System.Drawing.Size(41, 13)
        Me.txtTCN_5.TabIndex = 54
        '
        'txtTCN_4
        '
        Me.txtTCN_4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTCN_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTCN_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCN_4.Location = New System.Drawing.Point(311, 252)
        Me.txtTCN_4.Name = "txtTCN_4"
        Me.txtTCN_4.Size = New System.Drawing.Size(41, 13)
        Me.txtTCN_4.TabIndex = 53
        '
        'txtTCN_3
        '
        Me.txtTCN_3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTCN_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTCN_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCN_3.Location = New System.Drawing.Point(311, 236)
        Me.txtTCN_3.Name = "txtTCN_3"
        Me.txtTCN_3.Size = New System.Drawing.Size(41, 13)
        Me.txtTCN_3.TabIndex = 52
        '
        'txtTCN_2
        '
        Me.txtTCN_2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTCN_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTCN_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCN_2.Location = New System.Drawing.Point(311, 220)
        Me.txtTCN_2.Name = "txtTCN_2"
        Me.txtTCN_2.Size = New System.Drawing.Size(41, 13)
        Me.txtTCN_2.TabIndex = 51
        '
        'txtTCN_1
        '
        Me.txtTCN_1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTCN_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTCN_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCN_1.Location = New System.Drawing.Point(311, 204)
        Me.txtTCN_1.Name = "txtTCN_1"
        Me.txtTCN_1.Size = New System.Drawing.Size(41, 13)
        Me.txtTCN_1.TabIndex = 50
        '
        'lblAC5
        '
        Me.lblAC5.AutoEllipsis = True
        Me.lblAC5.BackColor = System.Drawing.Color.Transparent
        Me.lblAC5.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC5.Location = New System.Drawing.Point(103, 268)
        Me.lblAC5.Name = "lblAC5"
        Me.lblAC5.Size = New System.Drawing.Size(78, 12)
        Me.lblAC5.TabIndex = 144
        Me.lblAC5.Text = "AC5"
        Me.lblAC5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbnCallsign5
        '
        Me.rbnCallsign5.BackColor = System.Drawing.Color.Transparent
        Me.rbnCallsign5.Location = New System.Drawing.Point(16, 265)
        Me.rbnCallsign5.Name = "rbnCallsign5"
        Me.rbnCallsign5.Size = New System.Drawing.Size(84, 18)
        Me.rbnCallsign5.TabIndex = 143
        Me.rbnCallsign5.TabStop = True
        Me.rbnCallsign5.Text = "C5"
        Me.rbnCallsign5.UseVisualStyleBackColor = False
        '
        'rbnCallsign4
        '
        Me.rbnCallsign4.BackColor = System.Drawing.Color.Transparent
        Me.rbnCallsign4.Location = New System.Drawing.Point(16, 250)
        Me.rbnCallsign4.Name = "rbnCallsign4"
        Me.rbnCallsign4.Size = New System.Drawing.Size(84, 18)
        Me.rbnCallsign4.TabIndex = 142
        Me.rbnCallsign4.TabStop = True
        Me.rbnCallsign4.Text = "C4"
        Me.rbnCallsign4.UseVisualStyleBackColor = False
        '
        'rbnCallsign3
        '
        Me.rbnCallsign3.BackColor = System.Drawing.Color.Transparent
        Me.rbnCallsign3.Location = New System.Drawing.Point(16, 234)
        Me.rbnCallsign3.Name = "rbnCallsign3"
        Me.rbnCallsign3.Size = New System.Drawing.Size(84, 18)
        Me.rbnCallsign3.TabIndex = 141
        Me.rbnCallsign3.TabStop = True
        Me.rbnCallsign3.Text = "C3"
        Me.rbnCallsign3.UseVisualStyleBackColor = False
        '
        'rbnCallsign2
        '
        Me.rbnCallsign2.BackColor = System.Drawing.Color.Transparent
        Me.rbnCallsign2.Location = New System.Drawing.Point(16, 218)
        Me.rbnCallsign2.Name = "rbnCallsign2"
        Me.rbnCallsign2.Size = New System.Drawing.Size(84, 18)
        Me.rbnCallsign2.TabIndex = 140
        Me.rbnCallsign2.TabStop = True
        Me.rbnCallsign2.Text = "C2"
        Me.rbnCallsign2.UseVisualStyleBackColor = False
        '
        'rbnCallsign1
        '
        Me.rbnCallsign1.BackColor = System.Drawing.Color.Transparent
        Me.rbnCallsign1.Location = New System.Drawing.Point(16, 202)
        Me.rbnCallsign1.Name = "rbnCallsign1"
        Me.rbnCallsign1.Size = New System.Drawing.Size(84, 18)
        Me.rbnCallsign1.TabIndex = 139
        Me.rbnCallsign1.TabStop = True
        Me.rbnCallsign1.Text = "C1"
        Me.rbnCallsign1.UseVisualStyleBackColor = False
        '
        'lblWing4
        '
        Me.lblWing4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblWing4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWing4.Location = New System.Drawing.Point(60, 172)
        Me.lblWing4.Name = "lblWing4"
        Me.lblWing4.Size = New System.Drawing.Size(117, 13)
        Me.lblWing4.TabIndex = 134
        Me.lblWing4.Text = "Wing4"
        '
        'lblElement
        '
        Me.lblElement.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblElement.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElement.Location = New System.Drawing.Point(60, 157)
        Me.lblElement.Name = "lblElement"
        Me.lblElement.Size = New System.Drawing.Size(117, 13)
        Me.lblElement.TabIndex = 133
        Me.lblElement.Text = "Element"
        '
        'lblWing1
        '
        Me.lblWing1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblWing1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWing1.Location = New System.Drawing.Point(60, 141)
        Me.lblWing1.Name = "lblWing1"
        Me.lblWing1.Size = New System.Drawing.Size(117, 13)
        Me.lblWing1.TabIndex = 132
        Me.lblWing1.Text = "Wing1"
        '
        'lblLead
        '
        Me.lblLead.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblLead.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLead.Location = New System.Drawing.Point(60, 126)
        Me.lblLead.Name = "lblLead"
        Me.lblLead.Size = New System.Drawing.Size(117, 13)
        Me.lblLead.TabIndex = 131
        Me.lblLead.Text = "Lead"
        '
        'lblALTN_VHF
        '
        Me.lblALTN_VHF.BackColor = System.Drawing.Color.White
        Me.lblALTN_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblALTN_VHF.Location = New System.Drawing.Point(268, 94)
        Me.lblALTN_VHF.Name = "lblALTN_VHF"
        Me.lblALTN_VHF.Size = New System.Drawing.Size(41, 13)
        Me.lblALTN_VHF.TabIndex = 130
        Me.lblALTN_VHF.Text = "AltnV"
        Me.lblALTN_VHF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblARR_VHF
        '
        Me.lblARR_VHF.BackColor = System.Drawing.Color.White
        Me.lblARR_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARR_VHF.Location = New System.Drawing.Point(268, 79)
        Me.lblARR_VHF.Name = "lblARR_VHF"
        Me.lblARR_VHF.Size = New System.Drawing.Size(41, 13)
        Me.lblARR_VHF.TabIndex = 129
        Me.lblARR_VHF.Text = "ArrV"
        Me.lblARR_VHF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDEP_VHF
        '
        Me.lblDEP_VHF.BackColor = System.Drawing.Color.White
    End Sub

End Class
