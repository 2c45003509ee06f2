Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        '
        'lblN_CoordsRwy1
        '
        Me.lblN_CoordsRwy1.Text = "North"
        '
        'lblE_CoordsRwy1
        '
        Me.lblE_CoordsRwy1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblE_CoordsRwy1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_CoordsRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblE_CoordsRwy1.Location = New System.Drawing.Point(274, 49)
        Me.lblE_CoordsRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_CoordsRwy1.Name = "lblE_CoordsRwy1"
        Me.lblE_CoordsRwy1.Size = New System.Drawing.Size(129, 25)
        Me.lblE_CoordsRwy1.TabIndex = 110
        Me.lblE_CoordsRwy1.Text = "East"
        '
        'btnCreatePPT
        '
        Me.btnCreatePPT.Enabled = False
        Me.btnCreatePPT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreatePPT.ForeColor = System.Drawing.Color.Black
        Me.btnCreatePPT.Location = New System.Drawing.Point(486, 31)
        Me.btnCreatePPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCreatePPT.Name = "btnCreatePPT"
        Me.btnCreatePPT.Size = New System.Drawing.Size(264, 46)
        Me.btnCreatePPT.TabIndex = 108
        Me.btnCreatePPT.Text = "Create PPT type"
        Me.btnCreatePPT.UseVisualStyleBackColor = True
        '
        'lblIata_Val
        '
        Me.lblIata_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIata_Val.Location = New System.Drawing.Point(232, 118)
        Me.lblIata_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIata_Val.Name = "lblIata_Val"
        Me.lblIata_Val.Size = New System.Drawing.Size(100, 25)
        Me.lblIata_Val.TabIndex = 107
        '
        'lblIata
        '
        Me.lblIata.ForeColor = System.Drawing.Color.Gray
        Me.lblIata.Location = New System.Drawing.Point(172, 118)
        Me.lblIata.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIata.Name = "lblIata"
        Me.lblIata.Size = New System.Drawing.Size(66, 25)
        Me.lblIata.TabIndex = 106
        Me.lblIata.Text = "IATA:"
        '
        'lblIcao_Val
        '
        Me.lblIcao_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIcao_Val.Location = New System.Drawing.Point(82, 118)
        Me.lblIcao_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIcao_Val.Name = "lblIcao_Val"
        Me.lblIcao_Val.Size = New System.Drawing.Size(81, 25)
        Me.lblIcao_Val.TabIndex = 105
        '
        'lblIcao
        '
        Me.lblIcao.ForeColor = System.Drawing.Color.Gray
        Me.lblIcao.Location = New System.Drawing.Point(24, 118)
        Me.lblIcao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIcao.Name = "lblIcao"
        Me.lblIcao.Size = New System.Drawing.Size(66, 25)
        Me.lblIcao.TabIndex = 104
        Me.lblIcao.Text = "ICAO:"
        '
        'btnChart
        '
        Me.btnChart.Enabled = False
        Me.btnChart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChart.ForeColor = System.Drawing.Color.Black
        Me.btnChart.Location = New System.Drawing.Point(216, 31)
        Me.btnChart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(134, 46)
        Me.btnChart.TabIndex = 103
        Me.btnChart.Text = "Charts"
        Me.btnChart.UseVisualStyleBackColor = True
        '
        'lblTCN_RNG_Val
        '
        Me.lblTCN_RNG_Val.Location = New System.Drawing.Point(536, 171)
        Me.lblTCN_RNG_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCN_RNG_Val.Name = "lblTCN_RNG_Val"
        Me.lblTCN_RNG_Val.Size = New System.Drawing.Size(54, 25)
        Me.lblTCN_RNG_Val.TabIndex = 102
        '
        'lblTCN_RNG
        '
        Me.lblTCN_RNG.ForeColor = System.Drawing.Color.Gray
        Me.lblTCN_RNG.Location = New System.Drawing.Point(483, 171)
        Me.lblTCN_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCN_RNG.Name = "lblTCN_RNG"
        Me.lblTCN_RNG.Size = New System.Drawing.Size(60, 25)
        Me.lblTCN_RNG.TabIndex = 101
        Me.lblTCN_RNG.Text = "RNG:"
        '
        'btnTCN
        '
        Me.btnTCN.BackColor = System.Drawing.Color.Silver
        Me.btnTCN.Enabled = False
        Me.btnTCN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTCN.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnTCN.ForeColor = System.Drawing.Color.Black
        Me.btnTCN.Location = New System.Drawing.Point(618, 168)
        Me.btnTCN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTCN.Name = "btnTCN"
        Me.btnTCN.Size = New System.Drawing.Size(60, 32)
        Me.btnTCN.TabIndex = 100
        Me.btnTCN.Text = "USE"
        Me.btnTCN.UseVisualStyleBackColor = False
        '
        'lblTCN
        '
        Me.lblTCN.ForeColor = System.Drawing.Color.Gray
        Me.lblTCN.Location = New System.Drawing.Point(370, 171)
        Me.lblTCN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCN.Name = "lblTCN"
        Me.lblTCN.Size = New System.Drawing.Size(56, 25)
        Me.lblTCN.TabIndex = 98
        Me.lblTCN.Text = "TCN:"
        '
        'lblELV_Val
        '
        Me.lblELV_Val.Location = New System.Drawing.Point(82, 197)
        Me.lblELV_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblELV_Val.Name = "lblELV_Val"
        Me.lblELV_Val.Size = New System.Drawing.Size(88, 25)
        Me.lblELV_Val.TabIndex = 97
        '
        'lblLON_Val
        '
        Me.lblLON_Val.Location = New System.Drawing.Point(82, 171)
        Me.lblLON_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLON_Val.Name = "lblLON_Val"
        Me.lblLON_Val.Size = New System.Drawing.Size(195, 25)
        Me.lblLON_Val.TabIndex = 96
        '
        'lblLAT_Val
        '
        Me.lblLAT_Val.Location = New System.Drawing.Point(82, 145)
        Me.lblLAT_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLAT_Val.Name = "lblLAT_Val"
        Me.lblLAT_Val.Size = New System.Drawing.Size(195, 25)
        Me.lblLAT_Val.TabIndex = 95
        '
        'lblELV
        '
        Me.lblELV.ForeColor = System.Drawing.Color.Gray
        Me.lblELV.Location = New System.Drawing.Point(24, 197)
        Me.lblELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblELV.Name = "lblELV"
        Me.lblELV.Size = New System.Drawing.Size(56, 25)
        Me.lblELV.TabIndex = 94
        Me.lblELV.Text = "ELV:"
        '
        'lblLON
        '
        Me.lblLON.ForeColor = System.Drawing.Color.Gray
        Me.lblLON.Location = New System.Drawing.Point(24, 171)
        Me.lblLON.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLON.Name = "lblLON"
        Me.lblLON.Size = New System.Drawing.Size(57, 25)
        Me.lblLON.TabIndex = 93
        Me.lblLON.Text = "LON:"
        '
        'lblLAT
        '
        Me.lblLAT.ForeColor = System.Drawing.Color.Gray
        Me.lblLAT.Location = New System.Drawing.Point(24, 145)
        Me.lblLAT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLAT.Name = "lblLAT"
        Me.lblLAT.Size = New System.Drawing.Size(58, 25)
        Me.lblLAT.TabIndex = 92
        Me.lblLAT.Text = "LAT: "
        '
        'btnSet_VHF
        '
        Me.btnSet_VHF.BackColor = System.Drawing.Color.Silver
        Me.btnSet_VHF.Enabled = False
        Me.btnSet_VHF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSet_VHF.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnSet_VHF.ForeColor = System.Drawing.Color.Black
        Me.btnSet_VHF.Location = New System.Drawing.Point(618, 129)
        Me.btnSet_VHF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSet_VHF.Name = "btnSet_VHF"
        Me.btnSet_VHF.Size = New System.Drawing.Size(60, 32)
        Me.btnSet_VHF.TabIndex = 66
        Me.btnSet_VHF.Text = "SET"
        Me.btnSet_VHF.UseVisualStyleBackColor = False
        '
        'btnSet_UHF
        '
        Me.btnSet_UHF.BackColor = System.Drawing.Color.Silver
        Me.btnSet_UHF.Enabled = False
        Me.btnSet_UHF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSet_UHF.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnSet_UHF.ForeColor = System.Drawing.Color.Black
        Me.btnSet_UHF.Location = New System.Drawing.Point(618, 89)
        Me.btnSet_UHF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSet_UHF.Name = "btnSet_UHF"
        Me.btnSet_UHF.Size = New System.Drawing.Size(60, 32)
        Me.btnSet_UHF.TabIndex = 65
        Me.btnSet_UHF.Text = "SET"
        Me.btnSet_UHF.UseVisualStyleBackColor = False
        '
        'cboCOMM_2
        '
        Me.cboCOMM_2.FormattingEnabled = True
        Me.cboCOMM_2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cboCOMM_2.Location = New System.Drawing.Point(540, 128)
        Me.cboCOMM_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboCOMM_2.Name = "cboCOMM_2"
        Me.cboCOMM_2.Size = New System.Drawing.Size(64, 31)
        Me.cboCOMM_2.TabIndex = 64
        Me.cboCOMM_2.Text = "1"
        '
        'cboCOMM_1
        '
        Me.cboCOMM_1.FormattingEnabled = True
        Me.cboCOMM_1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cboCOMM_1.Location = New System.Drawing.Point(540, 88)
        Me.cboCOMM_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboCOMM_1.Name = "cboCOMM_1"
        Me.cboCOMM_1.Size = New System.Drawing.Size(64, 31)
        Me.cboCOMM_1.TabIndex = 63
        Me.cboCOMM_1.Text = "1"
        '
        'lblAPT_VHF_Val
        '
        Me.lblAPT_VHF_Val.Location = New System.Drawing.Point(423, 132)
        Me.lblAPT_VHF_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_VHF_Val.Name = "lblAPT_VHF_Val"
        Me.lblAPT_VHF_Val.Size = New System.Drawing.Size(86, 25)
        Me.lblAPT_VHF_Val.TabIndex = 62
        '
        'lblAPT_UHF_Val
        '
        Me.lblAPT_UHF_Val.Location = New System.Drawing.Point(423, 92)
        Me.lblAPT_UHF_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_UHF_Val.Name = "lblAPT_UHF_Val"
        Me.lblAPT_UHF_Val.Size = New System.Drawing.Size(86, 25)
        Me.lblAPT_UHF_Val.TabIndex = 61
        '
        'lblAPT_VAL
        '
        Me.lblAPT_VAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblAPT_VAL.Location = New System.Drawing.Point(82, 92)
        Me.lblAPT_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_VAL.Name = "lblAPT_VAL"
        Me.lblAPT_VAL.Size = New System.Drawing.Size(282, 25)
        Me.lblAPT_VAL.TabIndex = 60
        '
        'lblAPT_VHF
        '
        Me.lblAPT_VHF.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_VHF.Location = New System.Drawing.Point(370, 132)
        Me.lblAPT_VHF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_VHF.Name = "lblAPT_VHF"
        Me.lblAPT_VHF.Size = New System.Drawing.Size(57, 25)
        Me.lblAPT_VHF.TabIndex = 56
        Me.lblAPT_VHF.Text = "VHF:"
        '
        'lblAPT_UHF
        '
        Me.lblAPT_UHF.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_UHF.Location = New System.Drawing.Point(372, 92)
        Me.lblAPT_UHF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_UHF.Name = "lblAPT_UHF"
        Me.lblAPT_UHF.Size = New System.Drawing.Size(57, 25)
        Me.lblAPT_UHF.TabIndex = 55
        Me.lblAPT_UHF.Text = "UHF:"
        '
        'lblAPT
        '
        Me.lblAPT.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT.Location = New System.Drawing.Point(24, 92)
        Me.lblAPT.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT.Name = "lblAPT"
        Me.lblAPT.Size = New System.Drawing.Size(56, 25)
        Me.lblAPT.TabIndex = 54
        Me.lblAPT.Text = "APT:"
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.Silver
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.Black
        Me.btnSelect.Location = New System.Drawing.Point(26, 31)
        Me.btnSelect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(172, 46)
        Me.btnSelect.TabIndex = 0
        Me.btnSelect.Text = "Select APT"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'grpRadioNav
        '
        Me.grpRadioNav.BackColor = System.Drawing.Color.Transparent
        Me.grpRadioNav.Controls.Add(Me.cboTACANFunc)
        Me.grpRadioNav.Controls.Add(Me.lblTACANFunc)
        Me.grpRadioNav.Controls.Add(Me.cboTACAN)
        Me.grpRadioNav.Controls.Add(Me.mxtILS_CRS)
        Me.grpRadioNav.Controls.Add(Me.mxtILS_FREQ)
        Me.grpRadioNav.Controls.Add(Me.mxtTACAN)
        Me.grpRadioNav.Controls.Add(Me.lblILS_CRS)
        Me.grpRadioNav.Controls.Add(Me.lblILS_FREQ)
        Me.grpRadioNav.Controls.Add(Me.lblTacan)
        Me.grpRadioNav.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.grpRadioNav.ForeColor = System.Drawing.Color.White
        Me.grpRadioNav.Location = New System.Drawing.Point(1052, 20)
        Me.grpRadioNav.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRadioNav.Name = "grpRadioNav"
        Me.grpRadioNav.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRadioNav.Size = New System.Drawing.Size(350, 192)
        Me.grpRadioNav.TabIndex = 4
        Me.grpRadioNav.TabStop = False
        Me.grpRadioNav.Text = "NAV"
        '
        'cboTACANFunc
        '
        Me.cboTACANFunc.FormattingEnabled = True
        Me.cboTACANFunc.Items.AddRange(New Object() {"T/R (AG)", "A/A TR (AA)"})
        Me.cboTACANFunc.Location = New System.Drawing.Point(183, 65)
        Me.cboTACANFunc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboTACANFunc.Name = "cboTACANFunc"
        Me.cboTACANFunc.Size = New System.Drawing.Size(148, 31)
        Me.cboTACANFunc.TabIndex = 65
        '
        'lblTACANFunc
        '
        Me.lblTACANFunc.AutoSize = True
        Me.lblTACANFunc.Location = New System.Drawing.Point(24, 71)
        Me.lblTACANFunc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTACANFunc.Name = "lblTACANFunc"
        Me.lblTACANFunc.Size = New System.Drawing.Size(159, 23)
        Me.lblTACANFunc.TabIndex = 64
        Me.lblTACANFunc.Text = "TACAN Function:"
        '
        'cboTACAN
        '
        Me.cboTACAN.FormattingEnabled = True
        Me.cboTACAN.Items.AddRange(New Object() {"X", "Y"})
        Me.cboTACAN.Location = New System.Drawing.Point(237, 23)
        Me.cboTACAN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboTACAN.Name = "cboTACAN"
        Me.cboTACAN.Size = New System.Drawing.Size(52, 31)
        Me.cboTACAN.TabIndex = 63
        '
        'mxtILS_CRS
        '
        Me.mxtILS_CRS.Location = New System.Drawing.Point(183, 145)
        Me.mxtILS_CRS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtILS_CRS.Mask = "000"
        Me.mxtILS_CRS.Name = "mxtILS_CRS"
        Me.mxtILS_CRS.Size = New System.Drawing.Size(50, 30)
        Me.mxtILS_CRS.TabIndex = 58
        Me.mxtILS_CRS.Text = "360"
        Me.mxtILS_CRS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mxtILS_FREQ
        '
        Me.mxtILS_FREQ.Location = New System.Drawing.Point(183, 106)
        Me.mxtILS_FREQ.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtILS_FREQ.Mask = "100.00"
        Me.mxtILS_FREQ.Name = "mxtILS_FREQ"
        Me.mxtILS_FREQ.Size = New System.Drawing.Size(79, 30)
        Me.mxtILS_FREQ.TabIndex = 57
        Me.mxtILS_FREQ.Text = "0900"
        Me.mxtILS_FREQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mxtTACAN
        '
        Me.mxtTACAN.Location = New System.Drawing.Point(183, 25)
        Me.mxtTACAN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtTACAN.Mask = "000"
        Me.mxtTACAN.Name = "mxtTACAN"
        Me.mxtTACAN.Size = New System.Drawing.Size(46, 30)
        Me.mxtTACAN.TabIndex = 56
        Me.mxtTACAN.Text = "0"
        Me.mxtTACAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblILS_CRS
        '
        Me.lblILS_CRS.AutoSize = True
        Me.lblILS_CRS.Location = New System.Drawing.Point(24, 149)
        Me.lblILS_CRS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblILS_CRS.Name = "lblILS_CRS"
        Me.lblILS_CRS.Size = New System.Drawing.Size(115, 23)
        Me.lblILS_CRS.TabIndex = 53
        Me.lblILS_CRS.Text = "ILS Course:"
        '
        'lblILS_FREQ
        '
        Me.lblILS_FREQ.AutoSize = True
        Me.lblILS_FREQ.Location = New System.Drawing.Point(24, 111)
        Me.lblILS_FREQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblILS_FREQ.Name = "lblILS_FREQ"
        Me.lblILS_FREQ.Size = New System.Drawing.Size(144, 23)
        Me.lblILS_FREQ.TabIndex = 50
        Me.lblILS_FREQ.Text = "ILS Frequency:"
        '
        'lblTacan
        '
        Me.lblTacan.AutoSize = True
        Me.lblTacan.Location = New System.Drawing.Point(24, 29)
        Me.lblTacan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTacan.Name = "lblTacan"
        Me.lblTacan.Size = New System.Drawing.Size(156, 23)
        Me.lblTacan.TabIndex = 43
        Me.lblTacan.Text = "TACAN Channel:"
        '
        'grpVHF
        '
        Me.grpVHF.BackColor = System.Drawing.Color.Transparent
        Me.grpVHF.Controls.Add(Me.txtComm2_Comment)
        Me.grpVHF.Controls.Add(Me.lblVhfComments)
        Me.grpVHF.Controls.Add(Me.txtVHF_20)
        Me.grpVHF.Controls.Add(Me.txtVHF_19)
        Me.grpVHF.Controls.Add(Me.txtVHF_18)
        Me.grpVHF.Controls.Add(Me.txtVHF_17)
        Me.grpVHF.Controls.Add(Me.txtVHF_16)
        Me.grpVHF.Controls.Add(Me.txtVHF_15)
        Me.grpVHF.Controls.Add(Me.txtVHF_14)
        Me.grpVHF.Controls.Add(Me.txtVHF_13)
        Me.grpVHF.Controls.Add(Me.txtVHF_12)
        Me.grpVHF.Controls.Add(Me.txtVHF_11)
        Me.grpVHF.Controls.Add(Me.txtVHF_10)
        Me.grpVHF.Controls.Add(Me.txtVHF_9)
        Me.grpVHF.Controls.Add(Me.txtVHF_8)
        Me.grpVHF.Controls.Add(Me.txtVHF_7)
        Me.grpVHF.Controls.Add(Me.txtVHF_6)
        Me.grpVHF.Controls.Add(Me.txtVHF_5)
        Me.grpVHF.Controls.Add(Me.txtVHF_4)
        Me.grpVHF.Controls.Add(Me.txtVHF_3)
        Me.grpVHF.Controls.Add(Me.txtVHF_2)
        Me.grpVHF.Controls.Add(Me.txtVHF_1)
        Me.grpVHF.Controls.Add(Me.lblPreset_2)
        Me.grpVHF.Controls.Add(Me.cboPreset_2)
        Me.grpVHF.Controls.Add(Me.btnVHF_20)
        Me.grpVHF.Controls.Add(Me.btnVHF_19)
        Me.grpVHF.Controls.Add(Me.btnVHF_18)
        Me.grpVHF.Controls.Add(Me.btnVHF_17)
        Me.grpVHF.Controls.Add(Me.btnVHF_16)
        Me.grpVHF.Controls.Add(Me.btnVHF_15)
        Me.grpVHF.Controls.Add(Me.btnVHF_14)
        Me.grpVHF.Controls.Add(Me.btnVHF_13)
        Me.grpVHF.Controls.Add(Me.btnVHF_12)
        Me.grpVHF.Controls.Add(Me.btnVHF_11)
        Me.grpVHF.Controls.Add(Me.btnVHF_10)
        Me.grpVHF.Controls.Add(Me.btnVHF_9)
        Me.grpVHF.Controls.Add(Me.btnVHF_8)
        Me.grpVHF.Controls.Add(Me.btnVHF_7)
        Me.grpVHF.Controls.Add(Me.btnVHF_6)
        Me.grpVHF.Controls.Add(Me.btnVHF_5)
        Me.grpVHF.Controls.Add(Me.btnVHF_4)
        Me.grpVHF.Controls.Add(Me.btnVHF_3)
        Me.grpVHF.Controls.Add(Me.btnVHF_2)
        Me.grpVHF.Controls.Add(Me.btnVHF_1)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_20)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_19)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_18)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_17)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_16)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_15)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_14)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_13)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_12)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_11)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_10)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_9)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_8)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_7)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_6)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_5)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_4)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_3)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_2)
        Me.grpVHF.Controls.Add(Me.lblVHF_Val_1)
        Me.grpVHF.Controls.Add(Me.lblVHF_20)
        Me.grpVHF.Controls.Add(Me.lblVHF_19)
        Me.grpVHF.Controls.Add(Me.lblVHF_18)
        Me.grpVHF.Controls.Add(Me.lblVHF_17)
        Me.grpVHF.Controls.Add(Me.lblVHF_16)
        Me.grpVHF.Controls.Add(Me.lblVHF_15)
        Me.grpVHF.Controls.Add(Me.lblVHF_14)
        Me.grpVHF.Controls.Add(Me.lblVHF_13)
        Me.grpVHF.Controls.Add(Me.lblVHF_12)
        Me.grpVHF.Controls.Add(Me.lblVHF_11)
        Me.grpVHF.Controls.Add(Me.lblVHF_10)
        Me.grpVHF.Controls.Add(Me.lblVHF_9)
        Me.grpVHF.Controls.Add(Me.lblVHF_8)
        Me.grpVHF.Controls.Add(Me.lblVHF_7)
        Me.grpVHF.Controls.Add(Me.lblVHF_6)
        Me.grpVHF.Controls.Add(Me.lblVHF_5)
        Me.grpVHF.Controls.Add(Me.lblVHF_4)
        Me.grpVHF.Controls.Add(Me.lblVHF_3)
        Me.grpVHF.Controls.Add(Me.lblVHF_2)
        Me.grpVHF.Controls.Add(Me.lblVHF_1)
        Me.grpVHF.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.grpVHF.ForeColor = System.Drawing.Color.White
        Me.grpVHF.Location = New System.Drawing.Point(531, 62)
        Me.grpVHF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVHF.Name = "grpVHF"
        Me.grpVHF.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVHF.Size = New System.Drawing.Size(504, 769)
        Me.grpVHF.TabIndex = 3
        Me.grpVHF.TabStop = False
        Me.grpVHF.Text = "COMM 2 - VHF"
        '
        'txtComm2_Comment
        '
        Me.txtComm2_Comment.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComm2_Comment.ForeColor = System.Drawing.Color.Black
        Me.txtComm2_Comment.Location = New System.Drawing.Point(316, 42)
        Me.txtComm2_Comment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComm2_Comment.Name = "txtComm2_Comment"
        Me.txtComm2_Comment.Size = New System.Drawing.Size(176, 26)
        Me.txtComm2_Comment.TabIndex = 103
        '
        'lblVhfComments
        '
        Me.lblVhfComments.AutoSize = True
        Me.lblVhfComments.Location = New System.Drawing.Point(351, 14)
        Me.lblVhfComments.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVhfComments.Name = "lblVhfComments"
        Me.lblVhfComments.Size = New System.Drawing.Size(104, 23)
        Me.lblVhfComments.TabIndex = 102
        Me.lblVhfComments.Text = "Comments"
        '
        'txtVHF_20
        '
        Me.txtVHF_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_20.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_20.Location = New System.Drawing.Point(316, 725)
        Me.txtVHF_20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_20.Name = "txtVHF_20"
        Me.txtVHF_20.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_20.TabIndex = 101
        '
        'txtVHF_19
        '
        Me.txtVHF_19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_19.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_19.Location = New System.Drawing.Point(316, 691)
        Me.txtVHF_19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_19.Name = "txtVHF_19"
        Me.txtVHF_19.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_19.TabIndex = 100
        '
        'txtVHF_18
        '
        Me.txtVHF_18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_18.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_18.Location = New System.Drawing.Point(316, 657)
        Me.txtVHF_18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_18.Name = "txtVHF_18"
        Me.txtVHF_18.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_18.TabIndex = 99
        '
        'txtVHF_17
        '
        Me.txtVHF_17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_17.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_17.Location = New System.Drawing.Point(316, 623)
        Me.txtVHF_17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_17.Name = "txtVHF_17"
        Me.txtVHF_17.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_17.TabIndex = 98
        '
        'txtVHF_16
        '
        Me.txtVHF_16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_16.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_16.Location = New System.Drawing.Point(316, 589)
        Me.txtVHF_16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_16.Name = "txtVHF_16"
        Me.txtVHF_16.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_16.TabIndex = 97
        '
        'txtVHF_15
        '
        Me.txtVHF_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_15.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_15.Location = New System.Drawing.Point(316, 555)
        Me.txtVHF_15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_15.Name = "txtVHF_15"
        Me.txtVHF_15.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_15.TabIndex = 96
        '
        'txtVHF_14
        '
        Me.txtVHF_14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_14.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_14.Location = New System.Drawing.Point(316, 522)
        Me.txtVHF_14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_14.Name = "txtVHF_14"
        Me.txtVHF_14.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_14.TabIndex = 95
        '
        'txtVHF_13
        '
        Me.txtVHF_13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_13.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_13.Location = New System.Drawing.Point(316, 488)
        Me.txtVHF_13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_13.Name = "txtVHF_13"
        Me.txtVHF_13.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_13.TabIndex = 94
        '
        'txtVHF_12
        '
        Me.txtVHF_12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_12.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_12.Location = New System.Drawing.Point(316, 454)
        Me.txtVHF_12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_12.Name = "txtVHF_12"
        Me.txtVHF_12.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_12.TabIndex = 93
        '
        'txtVHF_11
        '
        Me.txtVHF_11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_11.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_11.Location = New System.Drawing.Point(316, 420)
        Me.txtVHF_11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_11.Name = "txtVHF_11"
        Me.txtVHF_11.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_11.TabIndex = 92
        '
        'txtVHF_10
        '
        Me.txtVHF_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_10.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_10.Location = New System.Drawing.Point(316, 386)
        Me.txtVHF_10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_10.Name = "txtVHF_10"
        Me.txtVHF_10.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_10.TabIndex = 91
        '
        'txtVHF_9
        '
        Me.txtVHF_9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_9.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_9.Location = New System.Drawing.Point(316, 352)
        Me.txtVHF_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_9.Name = "txtVHF_9"
        Me.txtVHF_9.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_9.TabIndex = 90
        '
        'txtVHF_8
        '
        Me.txtVHF_8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_8.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_8.Location = New System.Drawing.Point(316, 318)
        Me.txtVHF_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_8.Name = "txtVHF_8"
        Me.txtVHF_8.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_8.TabIndex = 89
        '
        'txtVHF_7
        '
        Me.txtVHF_7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_7.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_7.Location = New System.Drawing.Point(316, 285)
        Me.txtVHF_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_7.Name = "txtVHF_7"
        Me.txtVHF_7.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_7.TabIndex = 88
        '
        'txtVHF_6
        '
        Me.txtVHF_6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_6.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_6.Location = New System.Drawing.Point(316, 251)
        Me.txtVHF_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_6.Name = "txtVHF_6"
        Me.txtVHF_6.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_6.TabIndex = 87
        '
        'txtVHF_5
        '
        Me.txtVHF_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_5.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_5.Location = New System.Drawing.Point(316, 217)
        Me.txtVHF_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_5.Name = "txtVHF_5"
        Me.txtVHF_5.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_5.TabIndex = 86
        '
        'txtVHF_4
        '
        Me.txtVHF_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_4.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_4.Location = New System.Drawing.Point(316, 183)
        Me.txtVHF_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_4.Name = "txtVHF_4"
        Me.txtVHF_4.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_4.TabIndex = 85
        '
        'txtVHF_3
        '
        Me.txtVHF_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_3.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_3.Location = New System.Drawing.Point(316, 149)
        Me.txtVHF_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_3.Name = "txtVHF_3"
        Me.txtVHF_3.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_3.TabIndex = 84
        '
        'txtVHF_2
        '
        Me.txtVHF_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_2.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_2.Location = New System.Drawing.Point(316, 115)
        Me.txtVHF_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_2.Name = "txtVHF_2"
        Me.txtVHF_2.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_2.TabIndex = 83
        '
        'txtVHF_1
        '
        Me.txtVHF_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVHF_1.ForeColor = System.Drawing.Color.Black
        Me.txtVHF_1.Location = New System.Drawing.Point(316, 82)
        Me.txtVHF_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVHF_1.Name = "txtVHF_1"
        Me.txtVHF_1.Size = New System.Drawing.Size(176, 26)
        Me.txtVHF_1.TabIndex = 82
        '
        'btnVHF_14
        '
        Me.btnVHF_14.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_14.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_14.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_14.Location = New System.Drawing.Point(202, 522)
        Me.btnVHF_14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_14.Name = "btnVHF_14"
        Me.btnVHF_14.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_14.TabIndex = 53
        Me.btnVHF_14.Text = "Change 14"
        Me.btnVHF_14.UseVisualStyleBackColor = False
        '
        'btnVHF_13
        '
        Me.btnVHF_13.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_13.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_13.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_13.Location = New System.Drawing.Point(202, 488)
        Me.btnVHF_13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_13.Name = "btnVHF_13"
        Me.btnVHF_13.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_13.TabIndex = 52
        Me.btnVHF_13.Text = "Change 13"
        Me.btnVHF_13.UseVisualStyleBackColor = False
        '
        'btnVHF_12
        '
        Me.btnVHF_12.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_12.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_12.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_12.Location = New System.Drawing.Point(202, 454)
        Me.btnVHF_12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_12.Name = "btnVHF_12"
        Me.btnVHF_12.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_12.TabIndex = 51
        Me.btnVHF_12.Text = "Change 12"
        Me.btnVHF_12.UseVisualStyleBackColor = False
        '
        'btnVHF_11
        '
        Me.btnVHF_11.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_11.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_11.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_11.Location = New System.Drawing.Point(202, 420)
        Me.btnVHF_11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_11.Name = "btnVHF_11"
        Me.btnVHF_11.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_11.TabIndex = 50
        Me.btnVHF_11.Text = "Change 11"
        Me.btnVHF_11.UseVisualStyleBackColor = False
        '
        'btnVHF_10
        '
        Me.btnVHF_10.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_10.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_10.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_10.Location = New System.Drawing.Point(202, 386)
        Me.btnVHF_10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_10.Name = "btnVHF_10"
        Me.btnVHF_10.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_10.TabIndex = 49
        Me.btnVHF_10.Text = "Change 10"
        Me.btnVHF_10.UseVisualStyleBackColor = False
        '
        'btnVHF_9
        '
        Me.btnVHF_9.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_9.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_9.Location = New System.Drawing.Point(202, 352)
        Me.btnVHF_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_9.Name = "btnVHF_9"
        Me.btnVHF_9.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_9.TabIndex = 48
        Me.btnVHF_9.Text = "Change 9"
        Me.btnVHF_9.UseVisualStyleBackColor = False
        '
        'btnVHF_8
        '
        Me.btnVHF_8.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_8.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_8.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_8.Location = New System.Drawing.Point(202, 318)
        Me.btnVHF_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_8.Name = "btnVHF_8"
        Me.btnVHF_8.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_8.TabIndex = 47
        Me.btnVHF_8.Text = "Change 8"
        Me.btnVHF_8.UseVisualStyleBackColor = False
        '
        'btnVHF_7
        '
        Me.btnVHF_7.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_7.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_7.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_7.Location = New System.Drawing.Point(202, 285)
        Me.btnVHF_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_7.Name = "btnVHF_7"
        Me.btnVHF_7.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_7.TabIndex = 46
        Me.btnVHF_7.Text = "Change 7"
        Me.btnVHF_7.UseVisualStyleBackColor = False
        '
        'btnVHF_6
        '
        Me.btnVHF_6.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_6.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_6.Location = New System.Drawing.Point(202, 251)
        Me.btnVHF_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_6.Name = "btnVHF_6"
        Me.btnVHF_6.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_6.TabIndex = 45
        Me.btnVHF_6.Text = "Change 6"
        Me.btnVHF_6.UseVisualStyleBackColor = False
        '
        'btnVHF_5
        '
        Me.btnVHF_5.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_5.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_5.Location = New System.Drawing.Point(202, 217)
        Me.btnVHF_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_5.Name = "btnVHF_5"
        Me.btnVHF_5.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_5.TabIndex = 44
        Me.btnVHF_5.Text = "Change 5"
        Me.btnVHF_5.UseVisualStyleBackColor = False
        '
        'btnVHF_4
        '
        Me.btnVHF_4.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_4.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_4.Location = New System.Drawing.Point(202, 183)
        Me.btnVHF_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_4.Name = "btnVHF_4"
        Me.btnVHF_4.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_4.TabIndex = 43
        Me.btnVHF_4.Text = "Change 4"
        Me.btnVHF_4.UseVisualStyleBackColor = False
        '
        'btnVHF_3
        '
        Me.btnVHF_3.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_3.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_3.Location = New System.Drawing.Point(202, 149)
        Me.btnVHF_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_3.Name = "btnVHF_3"
        Me.btnVHF_3.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_3.TabIndex = 42
        Me.btnVHF_3.Text = "Change 3"
        Me.btnVHF_3.UseVisualStyleBackColor = False
        '
        'btnVHF_2
        '
        Me.btnVHF_2.BackColor = System.Drawing.Color.Silver
        Me.btnVHF_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnVHF_2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnVHF_2.ForeColor = System.Drawing.Color.Black
        Me.btnVHF_2.Location = New System.Drawing.Point(202, 115)
        Me.btnVHF_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnVHF_2.Name = "btnVHF_2"
        Me.btnVHF_2.Size = New System.Drawing.Size(105, 34)
        Me.btnVHF_2.TabIndex = 41
    End Sub

End Class
