Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Me.btnBlue.Location = New System.Drawing.Point(268, 34)
        Me.btnBlue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBlue.Name = "btnBlue"
        Me.btnBlue.Size = New System.Drawing.Size(90, 46)
        Me.btnBlue.TabIndex = 8
        Me.btnBlue.Text = "Blue"
        Me.btnBlue.UseVisualStyleBackColor = False
        '
        'btnRed
        '
        Me.btnRed.BackColor = System.Drawing.Color.Silver
        Me.btnRed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRed.ForeColor = System.Drawing.Color.Black
        Me.btnRed.Location = New System.Drawing.Point(156, 34)
        Me.btnRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRed.Name = "btnRed"
        Me.btnRed.Size = New System.Drawing.Size(90, 46)
        Me.btnRed.TabIndex = 7
        Me.btnRed.Text = "RED"
        Me.btnRed.UseVisualStyleBackColor = False
        '
        'btnDefault
        '
        Me.btnDefault.BackColor = System.Drawing.Color.Silver
        Me.btnDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefault.ForeColor = System.Drawing.Color.Black
        Me.btnDefault.Location = New System.Drawing.Point(9, 34)
        Me.btnDefault.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(120, 46)
        Me.btnDefault.TabIndex = 6
        Me.btnDefault.Text = "Default"
        Me.btnDefault.UseVisualStyleBackColor = False
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(1454, 62)
        Me.lblInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(366, 115)
        Me.lblInfo.TabIndex = 66
        Me.lblInfo.Text = "Click on the threshold or center rwy coordinates to set a STPT with these coordin" & _
    "ates"
        '
        'grpBackup_RAD
        '
        Me.grpBackup_RAD.BackColor = System.Drawing.Color.Transparent
        Me.grpBackup_RAD.Controls.Add(Me.btnRadio_Load)
        Me.grpBackup_RAD.Controls.Add(Me.btnRadio_Save)
        Me.grpBackup_RAD.ForeColor = System.Drawing.Color.White
        Me.grpBackup_RAD.Location = New System.Drawing.Point(39, 848)
        Me.grpBackup_RAD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_RAD.Name = "grpBackup_RAD"
        Me.grpBackup_RAD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_RAD.Size = New System.Drawing.Size(297, 95)
        Me.grpBackup_RAD.TabIndex = 449
        Me.grpBackup_RAD.TabStop = False
        Me.grpBackup_RAD.Text = "Backup Preferences"
        '
        'btnRadio_Load
        '
        Me.btnRadio_Load.BackColor = System.Drawing.Color.Silver
        Me.btnRadio_Load.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRadio_Load.ForeColor = System.Drawing.Color.Black
        Me.btnRadio_Load.Location = New System.Drawing.Point(26, 38)
        Me.btnRadio_Load.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRadio_Load.Name = "btnRadio_Load"
        Me.btnRadio_Load.Size = New System.Drawing.Size(104, 46)
        Me.btnRadio_Load.TabIndex = 30
        Me.btnRadio_Load.Text = "Load"
        Me.btnRadio_Load.UseVisualStyleBackColor = False
        '
        'btnRadio_Save
        '
        Me.btnRadio_Save.BackColor = System.Drawing.Color.Silver
        Me.btnRadio_Save.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRadio_Save.ForeColor = System.Drawing.Color.Black
        Me.btnRadio_Save.Location = New System.Drawing.Point(160, 38)
        Me.btnRadio_Save.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRadio_Save.Name = "btnRadio_Save"
        Me.btnRadio_Save.Size = New System.Drawing.Size(114, 46)
        Me.btnRadio_Save.TabIndex = 31
        Me.btnRadio_Save.Text = "Backup"
        Me.btnRadio_Save.UseVisualStyleBackColor = False
        '
        'lblCallsignRad
        '
        Me.lblCallsignRad.AutoSize = True
        Me.lblCallsignRad.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignRad.ForeColor = System.Drawing.Color.White
        Me.lblCallsignRad.Location = New System.Drawing.Point(670, 20)
        Me.lblCallsignRad.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignRad.Name = "lblCallsignRad"
        Me.lblCallsignRad.Size = New System.Drawing.Size(273, 29)
        Me.lblCallsignRad.TabIndex = 448
        Me.lblCallsignRad.Text = "No Callsign file loaded"
        '
        'grpDatabase
        '
        Me.grpDatabase.BackColor = System.Drawing.Color.Transparent
        Me.grpDatabase.Controls.Add(Me.lblTrl_Val)
        Me.grpDatabase.Controls.Add(Me.lblTrl)
        Me.grpDatabase.Controls.Add(Me.grpCenter34)
        Me.grpDatabase.Controls.Add(Me.grpCenter12)
        Me.grpDatabase.Controls.Add(Me.lblTCN_Val)
        Me.grpDatabase.Controls.Add(Me.grpRwy4)
        Me.grpDatabase.Controls.Add(Me.grpRwy3)
        Me.grpDatabase.Controls.Add(Me.grpRwy2)
        Me.grpDatabase.Controls.Add(Me.grpRwy1)
        Me.grpDatabase.Controls.Add(Me.btnCreatePPT)
        Me.grpDatabase.Controls.Add(Me.lblIata_Val)
        Me.grpDatabase.Controls.Add(Me.lblIata)
        Me.grpDatabase.Controls.Add(Me.lblIcao_Val)
        Me.grpDatabase.Controls.Add(Me.lblIcao)
        Me.grpDatabase.Controls.Add(Me.btnChart)
        Me.grpDatabase.Controls.Add(Me.lblTCN_RNG_Val)
        Me.grpDatabase.Controls.Add(Me.lblTCN_RNG)
        Me.grpDatabase.Controls.Add(Me.btnTCN)
        Me.grpDatabase.Controls.Add(Me.lblTCN)
        Me.grpDatabase.Controls.Add(Me.lblELV_Val)
        Me.grpDatabase.Controls.Add(Me.lblLON_Val)
        Me.grpDatabase.Controls.Add(Me.lblLAT_Val)
        Me.grpDatabase.Controls.Add(Me.lblELV)
        Me.grpDatabase.Controls.Add(Me.lblLON)
        Me.grpDatabase.Controls.Add(Me.lblLAT)
        Me.grpDatabase.Controls.Add(Me.btnSet_VHF)
        Me.grpDatabase.Controls.Add(Me.btnSet_UHF)
        Me.grpDatabase.Controls.Add(Me.cboCOMM_2)
        Me.grpDatabase.Controls.Add(Me.cboCOMM_1)
        Me.grpDatabase.Controls.Add(Me.lblAPT_VHF_Val)
        Me.grpDatabase.Controls.Add(Me.lblAPT_UHF_Val)
        Me.grpDatabase.Controls.Add(Me.lblAPT_VAL)
        Me.grpDatabase.Controls.Add(Me.lblAPT_VHF)
        Me.grpDatabase.Controls.Add(Me.lblAPT_UHF)
        Me.grpDatabase.Controls.Add(Me.lblAPT)
        Me.grpDatabase.Controls.Add(Me.btnSelect)
        Me.grpDatabase.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.grpDatabase.ForeColor = System.Drawing.Color.White
        Me.grpDatabase.Location = New System.Drawing.Point(1052, 228)
        Me.grpDatabase.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDatabase.Name = "grpDatabase"
        Me.grpDatabase.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDatabase.Size = New System.Drawing.Size(768, 715)
        Me.grpDatabase.TabIndex = 5
        Me.grpDatabase.TabStop = False
        Me.grpDatabase.Text = "Airport Database"
        '
        'lblTrl_Val
        '
        Me.lblTrl_Val.Location = New System.Drawing.Point(231, 197)
        Me.lblTrl_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrl_Val.Name = "lblTrl_Val"
        Me.lblTrl_Val.Size = New System.Drawing.Size(88, 25)
        Me.lblTrl_Val.TabIndex = 129
        '
        'lblTrl
        '
        Me.lblTrl.ForeColor = System.Drawing.Color.Gray
        Me.lblTrl.Location = New System.Drawing.Point(172, 197)
        Me.lblTrl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrl.Name = "lblTrl"
        Me.lblTrl.Size = New System.Drawing.Size(56, 25)
        Me.lblTrl.TabIndex = 128
        Me.lblTrl.Text = "TRL:"
        '
        'grpCenter34
        '
        Me.grpCenter34.Controls.Add(Me.lblCntNorthRwy2)
        Me.grpCenter34.Controls.Add(Me.lblCntEastRwy2)
        Me.grpCenter34.ForeColor = System.Drawing.Color.White
        Me.grpCenter34.Location = New System.Drawing.Point(486, 537)
        Me.grpCenter34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCenter34.Name = "grpCenter34"
        Me.grpCenter34.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCenter34.Size = New System.Drawing.Size(264, 105)
        Me.grpCenter34.TabIndex = 127
        Me.grpCenter34.TabStop = False
        Me.grpCenter34.Text = "Center of RWY 3/4"
        '
        'lblCntNorthRwy2
        '
        Me.lblCntNorthRwy2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCntNorthRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblCntNorthRwy2.Location = New System.Drawing.Point(20, 32)
        Me.lblCntNorthRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCntNorthRwy2.Name = "lblCntNorthRwy2"
        Me.lblCntNorthRwy2.Size = New System.Drawing.Size(129, 25)
        Me.lblCntNorthRwy2.TabIndex = 120
        Me.lblCntNorthRwy2.Text = "North"
        '
        'lblCntEastRwy2
        '
        Me.lblCntEastRwy2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCntEastRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblCntEastRwy2.Location = New System.Drawing.Point(20, 62)
        Me.lblCntEastRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCntEastRwy2.Name = "lblCntEastRwy2"
        Me.lblCntEastRwy2.Size = New System.Drawing.Size(129, 25)
        Me.lblCntEastRwy2.TabIndex = 121
        Me.lblCntEastRwy2.Text = "East"
        '
        'grpCenter12
        '
        Me.grpCenter12.Controls.Add(Me.lblCntNorthRwy1)
        Me.grpCenter12.Controls.Add(Me.lblCntEastRwy1)
        Me.grpCenter12.ForeColor = System.Drawing.Color.White
        Me.grpCenter12.Location = New System.Drawing.Point(486, 286)
        Me.grpCenter12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCenter12.Name = "grpCenter12"
        Me.grpCenter12.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCenter12.Size = New System.Drawing.Size(264, 105)
        Me.grpCenter12.TabIndex = 126
        Me.grpCenter12.TabStop = False
        Me.grpCenter12.Text = "Center of RWY 1/2"
        '
        'lblCntNorthRwy1
        '
        Me.lblCntNorthRwy1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCntNorthRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblCntNorthRwy1.Location = New System.Drawing.Point(20, 32)
        Me.lblCntNorthRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCntNorthRwy1.Name = "lblCntNorthRwy1"
        Me.lblCntNorthRwy1.Size = New System.Drawing.Size(129, 25)
        Me.lblCntNorthRwy1.TabIndex = 118
        Me.lblCntNorthRwy1.Text = "North"
        '
        'lblCntEastRwy1
        '
        Me.lblCntEastRwy1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCntEastRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblCntEastRwy1.Location = New System.Drawing.Point(20, 62)
        Me.lblCntEastRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCntEastRwy1.Name = "lblCntEastRwy1"
        Me.lblCntEastRwy1.Size = New System.Drawing.Size(129, 25)
        Me.lblCntEastRwy1.TabIndex = 119
        Me.lblCntEastRwy1.Text = "East"
        '
        'lblTCN_Val
        '
        Me.lblTCN_Val.Location = New System.Drawing.Point(423, 171)
        Me.lblTCN_Val.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTCN_Val.Name = "lblTCN_Val"
        Me.lblTCN_Val.Size = New System.Drawing.Size(54, 25)
        Me.lblTCN_Val.TabIndex = 99
        '
        'grpRwy4
        '
        Me.grpRwy4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpRwy4.Controls.Add(Me.lblRWY_Val_4)
        Me.grpRwy4.Controls.Add(Me.lblWidthRwy4)
        Me.grpRwy4.Controls.Add(Me.lblLdaRwy4)
        Me.grpRwy4.Controls.Add(Me.lblTodaRwy4)
        Me.grpRwy4.Controls.Add(Me.lblCRS_Val_4)
        Me.grpRwy4.Controls.Add(Me.lblRWY_4)
        Me.grpRwy4.Controls.Add(Me.lblAPT_ILS_4)
        Me.grpRwy4.Controls.Add(Me.lblAPT_CRS_4)
        Me.grpRwy4.Controls.Add(Me.lblILS_Val_4)
        Me.grpRwy4.Controls.Add(Me.btnRWY_4)
        Me.grpRwy4.Controls.Add(Me.lblN_CoordsRwy4)
        Me.grpRwy4.Controls.Add(Me.lblE_CoordsRwy4)
        Me.grpRwy4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRwy4.ForeColor = System.Drawing.Color.White
        Me.grpRwy4.Location = New System.Drawing.Point(26, 588)
        Me.grpRwy4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy4.Name = "grpRwy4"
        Me.grpRwy4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy4.Size = New System.Drawing.Size(450, 108)
        Me.grpRwy4.TabIndex = 124
        Me.grpRwy4.TabStop = False
        Me.grpRwy4.Text = "RWY 4 ILS and threshold"
        '
        'lblRWY_Val_4
        '
        Me.lblRWY_Val_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_Val_4.Location = New System.Drawing.Point(76, 20)
        Me.lblRWY_Val_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_Val_4.Name = "lblRWY_Val_4"
        Me.lblRWY_Val_4.Size = New System.Drawing.Size(60, 25)
        Me.lblRWY_Val_4.TabIndex = 88
        '
        'lblWidthRwy4
        '
        Me.lblWidthRwy4.AutoSize = True
        Me.lblWidthRwy4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidthRwy4.ForeColor = System.Drawing.Color.Gray
        Me.lblWidthRwy4.Location = New System.Drawing.Point(274, 78)
        Me.lblWidthRwy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWidthRwy4.Name = "lblWidthRwy4"
        Me.lblWidthRwy4.Size = New System.Drawing.Size(66, 23)
        Me.lblWidthRwy4.TabIndex = 119
        Me.lblWidthRwy4.Text = "Width:"
        '
        'lblLdaRwy4
        '
        Me.lblLdaRwy4.AutoSize = True
        Me.lblLdaRwy4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLdaRwy4.ForeColor = System.Drawing.Color.Gray
        Me.lblLdaRwy4.Location = New System.Drawing.Point(146, 78)
        Me.lblLdaRwy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLdaRwy4.Name = "lblLdaRwy4"
        Me.lblLdaRwy4.Size = New System.Drawing.Size(54, 23)
        Me.lblLdaRwy4.TabIndex = 118
        Me.lblLdaRwy4.Text = "LDA:"
        '
        'lblTodaRwy4
        '
        Me.lblTodaRwy4.AutoSize = True
        Me.lblTodaRwy4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTodaRwy4.ForeColor = System.Drawing.Color.Gray
        Me.lblTodaRwy4.Location = New System.Drawing.Point(18, 78)
        Me.lblTodaRwy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTodaRwy4.Name = "lblTodaRwy4"
        Me.lblTodaRwy4.Size = New System.Drawing.Size(71, 23)
        Me.lblTodaRwy4.TabIndex = 117
        Me.lblTodaRwy4.Text = "TODA:"
        '
        'lblCRS_Val_4
        '
        Me.lblCRS_Val_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRS_Val_4.Location = New System.Drawing.Point(194, 20)
        Me.lblCRS_Val_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCRS_Val_4.Name = "lblCRS_Val_4"
        Me.lblCRS_Val_4.Size = New System.Drawing.Size(60, 25)
        Me.lblCRS_Val_4.TabIndex = 90
        '
        'lblRWY_4
        '
        Me.lblRWY_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_4.ForeColor = System.Drawing.Color.Gray
        Me.lblRWY_4.Location = New System.Drawing.Point(18, 20)
        Me.lblRWY_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_4.Name = "lblRWY_4"
        Me.lblRWY_4.Size = New System.Drawing.Size(64, 25)
        Me.lblRWY_4.TabIndex = 85
        Me.lblRWY_4.Text = "RWY:"
        '
        'lblAPT_ILS_4
        '
        Me.lblAPT_ILS_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_ILS_4.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_ILS_4.Location = New System.Drawing.Point(18, 49)
        Me.lblAPT_ILS_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_ILS_4.Name = "lblAPT_ILS_4"
        Me.lblAPT_ILS_4.Size = New System.Drawing.Size(46, 25)
        Me.lblAPT_ILS_4.TabIndex = 86
        Me.lblAPT_ILS_4.Text = "ILS:"
        '
        'lblAPT_CRS_4
        '
        Me.lblAPT_CRS_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_CRS_4.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_CRS_4.Location = New System.Drawing.Point(146, 20)
        Me.lblAPT_CRS_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_CRS_4.Name = "lblAPT_CRS_4"
        Me.lblAPT_CRS_4.Size = New System.Drawing.Size(58, 25)
        Me.lblAPT_CRS_4.TabIndex = 87
        Me.lblAPT_CRS_4.Text = "CRS:"
        '
        'lblILS_Val_4
        '
        Me.lblILS_Val_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblILS_Val_4.Location = New System.Drawing.Point(60, 49)
        Me.lblILS_Val_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblILS_Val_4.Name = "lblILS_Val_4"
        Me.lblILS_Val_4.Size = New System.Drawing.Size(86, 25)
        Me.lblILS_Val_4.TabIndex = 89
        '
        'btnRWY_4
        '
        Me.btnRWY_4.BackColor = System.Drawing.Color.Silver
        Me.btnRWY_4.Enabled = False
        Me.btnRWY_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRWY_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRWY_4.ForeColor = System.Drawing.Color.Black
        Me.btnRWY_4.Location = New System.Drawing.Point(148, 48)
        Me.btnRWY_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRWY_4.Name = "btnRWY_4"
        Me.btnRWY_4.Size = New System.Drawing.Size(60, 32)
        Me.btnRWY_4.TabIndex = 91
        Me.btnRWY_4.Text = "USE"
        Me.btnRWY_4.UseVisualStyleBackColor = False
        '
        'lblN_CoordsRwy4
        '
        Me.lblN_CoordsRwy4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblN_CoordsRwy4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN_CoordsRwy4.ForeColor = System.Drawing.Color.Gray
        Me.lblN_CoordsRwy4.Location = New System.Drawing.Point(274, 20)
        Me.lblN_CoordsRwy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN_CoordsRwy4.Name = "lblN_CoordsRwy4"
        Me.lblN_CoordsRwy4.Size = New System.Drawing.Size(129, 25)
        Me.lblN_CoordsRwy4.TabIndex = 115
        Me.lblN_CoordsRwy4.Text = "North"
        '
        'lblE_CoordsRwy4
        '
        Me.lblE_CoordsRwy4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblE_CoordsRwy4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_CoordsRwy4.ForeColor = System.Drawing.Color.Gray
        Me.lblE_CoordsRwy4.Location = New System.Drawing.Point(274, 49)
        Me.lblE_CoordsRwy4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_CoordsRwy4.Name = "lblE_CoordsRwy4"
        Me.lblE_CoordsRwy4.Size = New System.Drawing.Size(129, 25)
        Me.lblE_CoordsRwy4.TabIndex = 116
        Me.lblE_CoordsRwy4.Text = "East"
        '
        'grpRwy3
        '
        Me.grpRwy3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpRwy3.Controls.Add(Me.lblRWY_Val_3)
        Me.grpRwy3.Controls.Add(Me.lblWidthRwy3)
        Me.grpRwy3.Controls.Add(Me.lblLdaRwy3)
        Me.grpRwy3.Controls.Add(Me.lblTodaRwy3)
        Me.grpRwy3.Controls.Add(Me.lblCRS_Val_3)
        Me.grpRwy3.Controls.Add(Me.btnRWY_3)
        Me.grpRwy3.Controls.Add(Me.lblRWY_3)
        Me.grpRwy3.Controls.Add(Me.lblAPT_ILS_3)
        Me.grpRwy3.Controls.Add(Me.lblAPT_CRS_3)
        Me.grpRwy3.Controls.Add(Me.lblILS_Val_3)
        Me.grpRwy3.Controls.Add(Me.lblN_CoordsRwy3)
        Me.grpRwy3.Controls.Add(Me.lblE_CoordsRwy3)
        Me.grpRwy3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRwy3.ForeColor = System.Drawing.Color.White
        Me.grpRwy3.Location = New System.Drawing.Point(26, 477)
        Me.grpRwy3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy3.Name = "grpRwy3"
        Me.grpRwy3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy3.Size = New System.Drawing.Size(450, 108)
        Me.grpRwy3.TabIndex = 124
        Me.grpRwy3.TabStop = False
        Me.grpRwy3.Text = "RWY 3 ILS and threshold"
        '
        'lblRWY_Val_3
        '
        Me.lblRWY_Val_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_Val_3.Location = New System.Drawing.Point(76, 20)
        Me.lblRWY_Val_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_Val_3.Name = "lblRWY_Val_3"
        Me.lblRWY_Val_3.Size = New System.Drawing.Size(60, 25)
        Me.lblRWY_Val_3.TabIndex = 81
        '
        'lblWidthRwy3
        '
        Me.lblWidthRwy3.AutoSize = True
        Me.lblWidthRwy3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidthRwy3.ForeColor = System.Drawing.Color.Gray
        Me.lblWidthRwy3.Location = New System.Drawing.Point(274, 78)
        Me.lblWidthRwy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWidthRwy3.Name = "lblWidthRwy3"
        Me.lblWidthRwy3.Size = New System.Drawing.Size(66, 23)
        Me.lblWidthRwy3.TabIndex = 117
        Me.lblWidthRwy3.Text = "Width:"
        '
        'lblLdaRwy3
        '
        Me.lblLdaRwy3.AutoSize = True
        Me.lblLdaRwy3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLdaRwy3.ForeColor = System.Drawing.Color.Gray
        Me.lblLdaRwy3.Location = New System.Drawing.Point(146, 78)
        Me.lblLdaRwy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLdaRwy3.Name = "lblLdaRwy3"
        Me.lblLdaRwy3.Size = New System.Drawing.Size(54, 23)
        Me.lblLdaRwy3.TabIndex = 116
        Me.lblLdaRwy3.Text = "LDA:"
        '
        'lblTodaRwy3
        '
        Me.lblTodaRwy3.AutoSize = True
        Me.lblTodaRwy3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTodaRwy3.ForeColor = System.Drawing.Color.Gray
        Me.lblTodaRwy3.Location = New System.Drawing.Point(18, 78)
        Me.lblTodaRwy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTodaRwy3.Name = "lblTodaRwy3"
        Me.lblTodaRwy3.Size = New System.Drawing.Size(71, 23)
        Me.lblTodaRwy3.TabIndex = 115
        Me.lblTodaRwy3.Text = "TODA:"
        '
        'lblCRS_Val_3
        '
        Me.lblCRS_Val_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRS_Val_3.Location = New System.Drawing.Point(194, 20)
        Me.lblCRS_Val_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCRS_Val_3.Name = "lblCRS_Val_3"
        Me.lblCRS_Val_3.Size = New System.Drawing.Size(60, 25)
        Me.lblCRS_Val_3.TabIndex = 83
        '
        'btnRWY_3
        '
        Me.btnRWY_3.BackColor = System.Drawing.Color.Silver
        Me.btnRWY_3.Enabled = False
        Me.btnRWY_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRWY_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRWY_3.ForeColor = System.Drawing.Color.Black
        Me.btnRWY_3.Location = New System.Drawing.Point(148, 48)
        Me.btnRWY_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRWY_3.Name = "btnRWY_3"
        Me.btnRWY_3.Size = New System.Drawing.Size(60, 32)
        Me.btnRWY_3.TabIndex = 84
        Me.btnRWY_3.Text = "USE"
        Me.btnRWY_3.UseVisualStyleBackColor = False
        '
        'lblRWY_3
        '
        Me.lblRWY_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_3.ForeColor = System.Drawing.Color.Gray
        Me.lblRWY_3.Location = New System.Drawing.Point(18, 20)
        Me.lblRWY_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_3.Name = "lblRWY_3"
        Me.lblRWY_3.Size = New System.Drawing.Size(64, 25)
        Me.lblRWY_3.TabIndex = 78
        Me.lblRWY_3.Text = "RWY:"
        '
        'lblAPT_ILS_3
        '
        Me.lblAPT_ILS_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_ILS_3.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_ILS_3.Location = New System.Drawing.Point(18, 49)
        Me.lblAPT_ILS_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_ILS_3.Name = "lblAPT_ILS_3"
        Me.lblAPT_ILS_3.Size = New System.Drawing.Size(46, 25)
        Me.lblAPT_ILS_3.TabIndex = 79
        Me.lblAPT_ILS_3.Text = "ILS:"
        '
        'lblAPT_CRS_3
        '
        Me.lblAPT_CRS_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_CRS_3.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_CRS_3.Location = New System.Drawing.Point(146, 20)
        Me.lblAPT_CRS_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_CRS_3.Name = "lblAPT_CRS_3"
        Me.lblAPT_CRS_3.Size = New System.Drawing.Size(58, 25)
        Me.lblAPT_CRS_3.TabIndex = 80
        Me.lblAPT_CRS_3.Text = "CRS:"
        '
        'lblILS_Val_3
        '
        Me.lblILS_Val_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblILS_Val_3.Location = New System.Drawing.Point(60, 49)
        Me.lblILS_Val_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblILS_Val_3.Name = "lblILS_Val_3"
        Me.lblILS_Val_3.Size = New System.Drawing.Size(86, 25)
        Me.lblILS_Val_3.TabIndex = 82
        '
        'lblN_CoordsRwy3
        '
        Me.lblN_CoordsRwy3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblN_CoordsRwy3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN_CoordsRwy3.ForeColor = System.Drawing.Color.Gray
        Me.lblN_CoordsRwy3.Location = New System.Drawing.Point(274, 20)
        Me.lblN_CoordsRwy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN_CoordsRwy3.Name = "lblN_CoordsRwy3"
        Me.lblN_CoordsRwy3.Size = New System.Drawing.Size(129, 25)
        Me.lblN_CoordsRwy3.TabIndex = 113
        Me.lblN_CoordsRwy3.Text = "North"
        '
        'lblE_CoordsRwy3
        '
        Me.lblE_CoordsRwy3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblE_CoordsRwy3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_CoordsRwy3.ForeColor = System.Drawing.Color.Gray
        Me.lblE_CoordsRwy3.Location = New System.Drawing.Point(274, 49)
        Me.lblE_CoordsRwy3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_CoordsRwy3.Name = "lblE_CoordsRwy3"
        Me.lblE_CoordsRwy3.Size = New System.Drawing.Size(129, 25)
        Me.lblE_CoordsRwy3.TabIndex = 114
        Me.lblE_CoordsRwy3.Text = "East"
        '
        'grpRwy2
        '
        Me.grpRwy2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpRwy2.Controls.Add(Me.lblRWY_Val_2)
        Me.grpRwy2.Controls.Add(Me.lblWidthRwy2)
        Me.grpRwy2.Controls.Add(Me.lblLdaRwy2)
        Me.grpRwy2.Controls.Add(Me.lblTodaRwy2)
        Me.grpRwy2.Controls.Add(Me.lblCRS_Val_2)
        Me.grpRwy2.Controls.Add(Me.btnRWY_2)
        Me.grpRwy2.Controls.Add(Me.lblRWY_2)
        Me.grpRwy2.Controls.Add(Me.lblAPT_ILS_2)
        Me.grpRwy2.Controls.Add(Me.lblAPT_CRS_2)
        Me.grpRwy2.Controls.Add(Me.lblILS_Val_2)
        Me.grpRwy2.Controls.Add(Me.lblN_CoordsRwy2)
        Me.grpRwy2.Controls.Add(Me.lblE_CoordsRwy2)
        Me.grpRwy2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRwy2.ForeColor = System.Drawing.Color.White
        Me.grpRwy2.Location = New System.Drawing.Point(26, 343)
        Me.grpRwy2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy2.Name = "grpRwy2"
        Me.grpRwy2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy2.Size = New System.Drawing.Size(450, 108)
        Me.grpRwy2.TabIndex = 123
        Me.grpRwy2.TabStop = False
        Me.grpRwy2.Text = "RWY 2 ILS and threshold"
        '
        'lblRWY_Val_2
        '
        Me.lblRWY_Val_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_Val_2.Location = New System.Drawing.Point(76, 20)
        Me.lblRWY_Val_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_Val_2.Name = "lblRWY_Val_2"
        Me.lblRWY_Val_2.Size = New System.Drawing.Size(60, 25)
        Me.lblRWY_Val_2.TabIndex = 74
        '
        'lblWidthRwy2
        '
        Me.lblWidthRwy2.AutoSize = True
        Me.lblWidthRwy2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidthRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblWidthRwy2.Location = New System.Drawing.Point(274, 78)
        Me.lblWidthRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWidthRwy2.Name = "lblWidthRwy2"
        Me.lblWidthRwy2.Size = New System.Drawing.Size(66, 23)
        Me.lblWidthRwy2.TabIndex = 116
        Me.lblWidthRwy2.Text = "Width:"
        '
        'lblLdaRwy2
        '
        Me.lblLdaRwy2.AutoSize = True
        Me.lblLdaRwy2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLdaRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblLdaRwy2.Location = New System.Drawing.Point(146, 78)
        Me.lblLdaRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLdaRwy2.Name = "lblLdaRwy2"
        Me.lblLdaRwy2.Size = New System.Drawing.Size(54, 23)
        Me.lblLdaRwy2.TabIndex = 115
        Me.lblLdaRwy2.Text = "LDA:"
        '
        'lblTodaRwy2
        '
        Me.lblTodaRwy2.AutoSize = True
        Me.lblTodaRwy2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTodaRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblTodaRwy2.Location = New System.Drawing.Point(18, 78)
        Me.lblTodaRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTodaRwy2.Name = "lblTodaRwy2"
        Me.lblTodaRwy2.Size = New System.Drawing.Size(71, 23)
        Me.lblTodaRwy2.TabIndex = 114
        Me.lblTodaRwy2.Text = "TODA:"
        '
        'lblCRS_Val_2
        '
        Me.lblCRS_Val_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRS_Val_2.Location = New System.Drawing.Point(194, 20)
        Me.lblCRS_Val_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCRS_Val_2.Name = "lblCRS_Val_2"
        Me.lblCRS_Val_2.Size = New System.Drawing.Size(60, 25)
        Me.lblCRS_Val_2.TabIndex = 76
        '
        'btnRWY_2
        '
        Me.btnRWY_2.BackColor = System.Drawing.Color.Silver
        Me.btnRWY_2.Enabled = False
        Me.btnRWY_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRWY_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRWY_2.ForeColor = System.Drawing.Color.Black
        Me.btnRWY_2.Location = New System.Drawing.Point(148, 48)
        Me.btnRWY_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRWY_2.Name = "btnRWY_2"
        Me.btnRWY_2.Size = New System.Drawing.Size(60, 32)
        Me.btnRWY_2.TabIndex = 77
        Me.btnRWY_2.Text = "USE"
        Me.btnRWY_2.UseVisualStyleBackColor = False
        '
        'lblRWY_2
        '
        Me.lblRWY_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_2.ForeColor = System.Drawing.Color.Gray
        Me.lblRWY_2.Location = New System.Drawing.Point(18, 20)
        Me.lblRWY_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_2.Name = "lblRWY_2"
        Me.lblRWY_2.Size = New System.Drawing.Size(64, 25)
        Me.lblRWY_2.TabIndex = 71
        Me.lblRWY_2.Text = "RWY:"
        '
        'lblAPT_ILS_2
        '
        Me.lblAPT_ILS_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_ILS_2.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_ILS_2.Location = New System.Drawing.Point(18, 49)
        Me.lblAPT_ILS_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_ILS_2.Name = "lblAPT_ILS_2"
        Me.lblAPT_ILS_2.Size = New System.Drawing.Size(46, 25)
        Me.lblAPT_ILS_2.TabIndex = 72
        Me.lblAPT_ILS_2.Text = "ILS:"
        '
        'lblAPT_CRS_2
        '
        Me.lblAPT_CRS_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_CRS_2.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_CRS_2.Location = New System.Drawing.Point(146, 20)
        Me.lblAPT_CRS_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_CRS_2.Name = "lblAPT_CRS_2"
        Me.lblAPT_CRS_2.Size = New System.Drawing.Size(58, 25)
        Me.lblAPT_CRS_2.TabIndex = 73
        Me.lblAPT_CRS_2.Text = "CRS:"
        '
        'lblILS_Val_2
        '
        Me.lblILS_Val_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblILS_Val_2.Location = New System.Drawing.Point(60, 49)
        Me.lblILS_Val_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblILS_Val_2.Name = "lblILS_Val_2"
        Me.lblILS_Val_2.Size = New System.Drawing.Size(86, 25)
        Me.lblILS_Val_2.TabIndex = 75
        '
        'lblN_CoordsRwy2
        '
        Me.lblN_CoordsRwy2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblN_CoordsRwy2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN_CoordsRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblN_CoordsRwy2.Location = New System.Drawing.Point(274, 20)
        Me.lblN_CoordsRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN_CoordsRwy2.Name = "lblN_CoordsRwy2"
        Me.lblN_CoordsRwy2.Size = New System.Drawing.Size(129, 25)
        Me.lblN_CoordsRwy2.TabIndex = 111
        Me.lblN_CoordsRwy2.Text = "North"
        '
        'lblE_CoordsRwy2
        '
        Me.lblE_CoordsRwy2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblE_CoordsRwy2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_CoordsRwy2.ForeColor = System.Drawing.Color.Gray
        Me.lblE_CoordsRwy2.Location = New System.Drawing.Point(274, 49)
        Me.lblE_CoordsRwy2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_CoordsRwy2.Name = "lblE_CoordsRwy2"
        Me.lblE_CoordsRwy2.Size = New System.Drawing.Size(129, 25)
        Me.lblE_CoordsRwy2.TabIndex = 112
        Me.lblE_CoordsRwy2.Text = "East"
        '
        'grpRwy1
        '
        Me.grpRwy1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpRwy1.Controls.Add(Me.lblRWY_Val_1)
        Me.grpRwy1.Controls.Add(Me.lblWidthRwy1)
        Me.grpRwy1.Controls.Add(Me.lblLdaRwy1)
        Me.grpRwy1.Controls.Add(Me.lblTodaRwy1)
        Me.grpRwy1.Controls.Add(Me.lblCRS_Val_1)
        Me.grpRwy1.Controls.Add(Me.btnRWY_1)
        Me.grpRwy1.Controls.Add(Me.lblRWY_1)
        Me.grpRwy1.Controls.Add(Me.lblAPT_ILS_1)
        Me.grpRwy1.Controls.Add(Me.lblAPT_CRS_1)
        Me.grpRwy1.Controls.Add(Me.lblILS_Val_1)
        Me.grpRwy1.Controls.Add(Me.lblN_CoordsRwy1)
        Me.grpRwy1.Controls.Add(Me.lblE_CoordsRwy1)
        Me.grpRwy1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRwy1.ForeColor = System.Drawing.Color.White
        Me.grpRwy1.Location = New System.Drawing.Point(26, 231)
        Me.grpRwy1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy1.Name = "grpRwy1"
        Me.grpRwy1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRwy1.Size = New System.Drawing.Size(450, 108)
        Me.grpRwy1.TabIndex = 122
        Me.grpRwy1.TabStop = False
        Me.grpRwy1.Text = "RWY 1 ILS and threshold"
        '
        'lblRWY_Val_1
        '
        Me.lblRWY_Val_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_Val_1.Location = New System.Drawing.Point(76, 20)
        Me.lblRWY_Val_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_Val_1.Name = "lblRWY_Val_1"
        Me.lblRWY_Val_1.Size = New System.Drawing.Size(60, 25)
        Me.lblRWY_Val_1.TabIndex = 67
        '
        'lblWidthRwy1
        '
        Me.lblWidthRwy1.AutoSize = True
        Me.lblWidthRwy1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidthRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblWidthRwy1.Location = New System.Drawing.Point(274, 78)
        Me.lblWidthRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWidthRwy1.Name = "lblWidthRwy1"
        Me.lblWidthRwy1.Size = New System.Drawing.Size(66, 23)
        Me.lblWidthRwy1.TabIndex = 113
        Me.lblWidthRwy1.Text = "Width:"
        '
        'lblLdaRwy1
        '
        Me.lblLdaRwy1.AutoSize = True
        Me.lblLdaRwy1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLdaRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblLdaRwy1.Location = New System.Drawing.Point(146, 78)
        Me.lblLdaRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLdaRwy1.Name = "lblLdaRwy1"
        Me.lblLdaRwy1.Size = New System.Drawing.Size(54, 23)
        Me.lblLdaRwy1.TabIndex = 112
        Me.lblLdaRwy1.Text = "LDA:"
        '
        'lblTodaRwy1
        '
        Me.lblTodaRwy1.AutoSize = True
        Me.lblTodaRwy1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTodaRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblTodaRwy1.Location = New System.Drawing.Point(18, 78)
        Me.lblTodaRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTodaRwy1.Name = "lblTodaRwy1"
        Me.lblTodaRwy1.Size = New System.Drawing.Size(71, 23)
        Me.lblTodaRwy1.TabIndex = 111
        Me.lblTodaRwy1.Text = "TODA:"
        '
        'lblCRS_Val_1
        '
        Me.lblCRS_Val_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRS_Val_1.Location = New System.Drawing.Point(194, 20)
        Me.lblCRS_Val_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCRS_Val_1.Name = "lblCRS_Val_1"
        Me.lblCRS_Val_1.Size = New System.Drawing.Size(60, 25)
        Me.lblCRS_Val_1.TabIndex = 69
        '
        'btnRWY_1
        '
        Me.btnRWY_1.BackColor = System.Drawing.Color.Silver
        Me.btnRWY_1.Enabled = False
        Me.btnRWY_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRWY_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRWY_1.ForeColor = System.Drawing.Color.Black
        Me.btnRWY_1.Location = New System.Drawing.Point(148, 48)
        Me.btnRWY_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRWY_1.Name = "btnRWY_1"
        Me.btnRWY_1.Size = New System.Drawing.Size(60, 32)
        Me.btnRWY_1.TabIndex = 70
        Me.btnRWY_1.Text = "USE"
        Me.btnRWY_1.UseVisualStyleBackColor = False
        '
        'lblRWY_1
        '
        Me.lblRWY_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY_1.ForeColor = System.Drawing.Color.Gray
        Me.lblRWY_1.Location = New System.Drawing.Point(18, 20)
        Me.lblRWY_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRWY_1.Name = "lblRWY_1"
        Me.lblRWY_1.Size = New System.Drawing.Size(64, 25)
        Me.lblRWY_1.TabIndex = 57
        Me.lblRWY_1.Text = "RWY:"
        '
        'lblAPT_ILS_1
        '
        Me.lblAPT_ILS_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_ILS_1.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_ILS_1.Location = New System.Drawing.Point(18, 49)
        Me.lblAPT_ILS_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_ILS_1.Name = "lblAPT_ILS_1"
        Me.lblAPT_ILS_1.Size = New System.Drawing.Size(46, 25)
        Me.lblAPT_ILS_1.TabIndex = 58
        Me.lblAPT_ILS_1.Text = "ILS:"
        '
        'lblAPT_CRS_1
        '
        Me.lblAPT_CRS_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_CRS_1.ForeColor = System.Drawing.Color.Gray
        Me.lblAPT_CRS_1.Location = New System.Drawing.Point(146, 20)
        Me.lblAPT_CRS_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAPT_CRS_1.Name = "lblAPT_CRS_1"
        Me.lblAPT_CRS_1.Size = New System.Drawing.Size(58, 25)
        Me.lblAPT_CRS_1.TabIndex = 59
        Me.lblAPT_CRS_1.Text = "CRS:"
        '
        'lblILS_Val_1
        '
        Me.lblILS_Val_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblILS_Val_1.Location = New System.Drawing.Point(60, 49)
        Me.lblILS_Val_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblILS_Val_1.Name = "lblILS_Val_1"
        Me.lblILS_Val_1.Size = New System.Drawing.Size(86, 25)
        Me.lblILS_Val_1.TabIndex = 68
        '
        'lblN_CoordsRwy1
        '
        Me.lblN_CoordsRwy1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblN_CoordsRwy1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblN_CoordsRwy1.ForeColor = System.Drawing.Color.Gray
        Me.lblN_CoordsRwy1.Location = New System.Drawing.Point(274, 20)
        Me.lblN_CoordsRwy1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblN_CoordsRwy1.Name = "lblN_CoordsRwy1"
        Me.lblN_CoordsRwy1.Size = New System.Drawing.Size(129, 25)
        Me.lblN_CoordsRwy1.TabIndex = 109
    End Sub

End Class
