Partial Public Class cntWeather
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.tabWindGood.Name = "tabWindGood"
        Me.tabWindGood.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWindGood.Size = New System.Drawing.Size(1186, 514)
        Me.tabWindGood.TabIndex = 0
        Me.tabWindGood.Text = "Wind"
        '
        'grpWindGood
        '
        Me.grpWindGood.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpWindGood.Controls.Add(Me.lblWindSpdGood_10)
        Me.grpWindGood.Controls.Add(Me.lblWindSpdGood_20)
        Me.grpWindGood.Controls.Add(Me.lblWindDirGood)
        Me.grpWindGood.Controls.Add(Me.lblWindSpdGood_30)
        Me.grpWindGood.Controls.Add(Me.lblWindVelGood)
        Me.grpWindGood.Controls.Add(Me.lblWindSpdGood_0)
        Me.grpWindGood.Controls.Add(Me.trbWindVelGood)
        Me.grpWindGood.Controls.Add(Me.dlcWindDirGood)
        Me.grpWindGood.ForeColor = System.Drawing.Color.Black
        Me.grpWindGood.Location = New System.Drawing.Point(6, 6)
        Me.grpWindGood.Name = "grpWindGood"
        Me.grpWindGood.Size = New System.Drawing.Size(240, 344)
        Me.grpWindGood.TabIndex = 132
        Me.grpWindGood.TabStop = False
        Me.grpWindGood.Text = "Wind"
        '
        'lblWindSpdGood_10
        '
        Me.lblWindSpdGood_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdGood_10.Location = New System.Drawing.Point(79, 254)
        Me.lblWindSpdGood_10.Name = "lblWindSpdGood_10"
        Me.lblWindSpdGood_10.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdGood_10.TabIndex = 112
        Me.lblWindSpdGood_10.Text = "10"
        '
        'lblWindSpdGood_20
        '
        Me.lblWindSpdGood_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdGood_20.Location = New System.Drawing.Point(137, 254)
        Me.lblWindSpdGood_20.Name = "lblWindSpdGood_20"
        Me.lblWindSpdGood_20.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdGood_20.TabIndex = 111
        Me.lblWindSpdGood_20.Text = "20"
        '
        'lblWindDirGood
        '
        Me.lblWindDirGood.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindDirGood.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindDirGood.Location = New System.Drawing.Point(71, 90)
        Me.lblWindDirGood.Name = "lblWindDirGood"
        Me.lblWindDirGood.Size = New System.Drawing.Size(92, 26)
        Me.lblWindDirGood.TabIndex = 78
        Me.lblWindDirGood.Text = "360 deg"
        Me.lblWindDirGood.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindSpdGood_30
        '
        Me.lblWindSpdGood_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdGood_30.Location = New System.Drawing.Point(192, 254)
        Me.lblWindSpdGood_30.Name = "lblWindSpdGood_30"
        Me.lblWindSpdGood_30.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdGood_30.TabIndex = 110
        Me.lblWindSpdGood_30.Text = "30"
        '
        'lblWindVelGood
        '
        Me.lblWindVelGood.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindVelGood.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindVelGood.Location = New System.Drawing.Point(71, 117)
        Me.lblWindVelGood.Name = "lblWindVelGood"
        Me.lblWindVelGood.Size = New System.Drawing.Size(92, 26)
        Me.lblWindVelGood.TabIndex = 80
        Me.lblWindVelGood.Text = "0 kts"
        Me.lblWindVelGood.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindSpdGood_0
        '
        Me.lblWindSpdGood_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdGood_0.Location = New System.Drawing.Point(26, 254)
        Me.lblWindSpdGood_0.Name = "lblWindSpdGood_0"
        Me.lblWindSpdGood_0.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdGood_0.TabIndex = 109
        Me.lblWindSpdGood_0.Text = "0"
        '
        'trbWindVelGood
        '
        Me.trbWindVelGood.Location = New System.Drawing.Point(19, 217)
        Me.trbWindVelGood.Maximum = 30
        Me.trbWindVelGood.Name = "trbWindVelGood"
        Me.trbWindVelGood.Size = New System.Drawing.Size(196, 45)
        Me.trbWindVelGood.TabIndex = 81
        Me.trbWindVelGood.TickFrequency = 10
        Me.trbWindVelGood.Value = 10
        '
        'dlcWindDirGood
        '
        Me.dlcWindDirGood.Angle = 360.0!
        Me.dlcWindDirGood.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dlcWindDirGood.DialColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dlcWindDirGood.DialHeight = 1
        Me.dlcWindDirGood.ForeColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirGood.Intervals = 360
        Me.dlcWindDirGood.Level = 100
        Me.dlcWindDirGood.Location = New System.Drawing.Point(19, 19)
        Me.dlcWindDirGood.Maximum = 359
        Me.dlcWindDirGood.Minimum = 0
        Me.dlcWindDirGood.Name = "dlcWindDirGood"
        Me.dlcWindDirGood.NeedleColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirGood.NeedleLength = 30
        Me.dlcWindDirGood.NeedleWidth = 3
        Me.dlcWindDirGood.RangeIndicator = True
        Me.dlcWindDirGood.RangeIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirGood.RangeIndicatorWidth = 5
        Me.dlcWindDirGood.RangeOutIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirGood.ShowLevel = True
        Me.dlcWindDirGood.Size = New System.Drawing.Size(196, 192)
        Me.dlcWindDirGood.TabIndex = 77
        Me.dlcWindDirGood.TextAlign = MIL.Controls.TextAlign.Far
        Me.dlcWindDirGood.TextFormat = ""
        '
        'tabVisibilityGood
        '
        Me.tabVisibilityGood.BackColor = System.Drawing.Color.LightBlue
        Me.tabVisibilityGood.Controls.Add(Me.grpVisibilityGood)
        Me.tabVisibilityGood.Location = New System.Drawing.Point(4, 33)
        Me.tabVisibilityGood.Name = "tabVisibilityGood"
        Me.tabVisibilityGood.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVisibilityGood.Size = New System.Drawing.Size(1186, 514)
        Me.tabVisibilityGood.TabIndex = 1
        Me.tabVisibilityGood.Text = "Visibility"
        '
        'grpVisibilityGood
        '
        Me.grpVisibilityGood.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpVisibilityGood.Controls.Add(Me.lblVisMGood)
        Me.grpVisibilityGood.Controls.Add(Me.lblVisFGood)
        Me.grpVisibilityGood.Controls.Add(Me.lblMeterGood)
        Me.grpVisibilityGood.Controls.Add(Me.lblFeetGood)
        Me.grpVisibilityGood.Controls.Add(Me.lblVisGood_0)
        Me.grpVisibilityGood.Controls.Add(Me.lblVisGood_5)
        Me.grpVisibilityGood.Controls.Add(Me.lblVisGood_10)
        Me.grpVisibilityGood.Controls.Add(Me.trbVisibilityGood)
        Me.grpVisibilityGood.ForeColor = System.Drawing.Color.Black
        Me.grpVisibilityGood.Location = New System.Drawing.Point(6, 7)
        Me.grpVisibilityGood.Name = "grpVisibilityGood"
        Me.grpVisibilityGood.Size = New System.Drawing.Size(487, 100)
        Me.grpVisibilityGood.TabIndex = 134
        Me.grpVisibilityGood.TabStop = False
        Me.grpVisibilityGood.Text = "Visibility"
        '
        'lblVisMGood
        '
        Me.lblVisMGood.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisMGood.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisMGood.Location = New System.Drawing.Point(346, 23)
        Me.lblVisMGood.Name = "lblVisMGood"
        Me.lblVisMGood.Size = New System.Drawing.Size(70, 18)
        Me.lblVisMGood.TabIndex = 91
        Me.lblVisMGood.Text = "0"
        Me.lblVisMGood.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVisFGood
        '
        Me.lblVisFGood.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisFGood.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFGood.Location = New System.Drawing.Point(346, 43)
        Me.lblVisFGood.Name = "lblVisFGood"
        Me.lblVisFGood.Size = New System.Drawing.Size(70, 18)
        Me.lblVisFGood.TabIndex = 92
        Me.lblVisFGood.Text = "0"
        Me.lblVisFGood.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMeterGood
        '
        Me.lblMeterGood.AutoSize = True
        Me.lblMeterGood.Location = New System.Drawing.Point(416, 25)
        Me.lblMeterGood.Name = "lblMeterGood"
        Me.lblMeterGood.Size = New System.Drawing.Size(63, 24)
        Me.lblMeterGood.TabIndex = 93
        Me.lblMeterGood.Text = "meter"
        '
        'lblFeetGood
        '
        Me.lblFeetGood.AutoSize = True
        Me.lblFeetGood.Location = New System.Drawing.Point(418, 44)
        Me.lblFeetGood.Name = "lblFeetGood"
        Me.lblFeetGood.Size = New System.Drawing.Size(46, 24)
        Me.lblFeetGood.TabIndex = 94
        Me.lblFeetGood.Text = "feet"
        '
        'lblVisGood_0
        '
        Me.lblVisGood_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisGood_0.Location = New System.Drawing.Point(23, 63)
        Me.lblVisGood_0.Name = "lblVisGood_0"
        Me.lblVisGood_0.Size = New System.Drawing.Size(32, 14)
        Me.lblVisGood_0.TabIndex = 95
        Me.lblVisGood_0.Text = "0km"
        '
        'lblVisGood_5
        '
        Me.lblVisGood_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisGood_5.Location = New System.Drawing.Point(159, 63)
        Me.lblVisGood_5.Name = "lblVisGood_5"
        Me.lblVisGood_5.Size = New System.Drawing.Size(32, 14)
        Me.lblVisGood_5.TabIndex = 97
        Me.lblVisGood_5.Text = "5km"
        '
        'lblVisGood_10
        '
        Me.lblVisGood_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisGood_10.Location = New System.Drawing.Point(287, 63)
        Me.lblVisGood_10.Name = "lblVisGood_10"
        Me.lblVisGood_10.Size = New System.Drawing.Size(32, 14)
        Me.lblVisGood_10.TabIndex = 96
        Me.lblVisGood_10.Text = "10km"
        '
        'trbVisibilityGood
        '
        Me.trbVisibilityGood.LargeChange = 100
        Me.trbVisibilityGood.Location = New System.Drawing.Point(22, 31)
        Me.trbVisibilityGood.Maximum = 11000
        Me.trbVisibilityGood.Name = "trbVisibilityGood"
        Me.trbVisibilityGood.Size = New System.Drawing.Size(318, 45)
        Me.trbVisibilityGood.SmallChange = 100
        Me.trbVisibilityGood.TabIndex = 89
        Me.trbVisibilityGood.TickFrequency = 1000
        '
        'tabCloudsGood
        '
        Me.tabCloudsGood.BackColor = System.Drawing.Color.LightBlue
        Me.tabCloudsGood.Controls.Add(Me.grpCloudBaseGood)
        Me.tabCloudsGood.Location = New System.Drawing.Point(4, 33)
        Me.tabCloudsGood.Name = "tabCloudsGood"
        Me.tabCloudsGood.Size = New System.Drawing.Size(1186, 514)
        Me.tabCloudsGood.TabIndex = 2
        Me.tabCloudsGood.Text = "Clouds"
        '
        'grpCloudBaseGood
        '
        Me.grpCloudBaseGood.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_10)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_15)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_20)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_25)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_0)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_30)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGood_5)
        Me.grpCloudBaseGood.Controls.Add(Me.lblCloudGoodVal)
        Me.grpCloudBaseGood.Controls.Add(Me.trbCloudBaseGood)
        Me.grpCloudBaseGood.ForeColor = System.Drawing.Color.Black
        Me.grpCloudBaseGood.Location = New System.Drawing.Point(14, 13)
        Me.grpCloudBaseGood.Name = "grpCloudBaseGood"
        Me.grpCloudBaseGood.Size = New System.Drawing.Size(186, 498)
        Me.grpCloudBaseGood.TabIndex = 135
        Me.grpCloudBaseGood.TabStop = False
        Me.grpCloudBaseGood.Text = "Cloud Base"
        '
        'lblCloudGood_10
        '
        Me.lblCloudGood_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_10.Location = New System.Drawing.Point(114, 323)
        Me.lblCloudGood_10.Name = "lblCloudGood_10"
        Me.lblCloudGood_10.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_10.TabIndex = 92
        Me.lblCloudGood_10.Text = "10000"
        '
        'lblCloudGood_15
        '
        Me.lblCloudGood_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_15.Location = New System.Drawing.Point(114, 249)
        Me.lblCloudGood_15.Name = "lblCloudGood_15"
        Me.lblCloudGood_15.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_15.TabIndex = 91
        Me.lblCloudGood_15.Text = "15000"
        '
        'lblCloudGood_20
        '
        Me.lblCloudGood_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_20.Location = New System.Drawing.Point(114, 175)
        Me.lblCloudGood_20.Name = "lblCloudGood_20"
        Me.lblCloudGood_20.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_20.TabIndex = 90
        Me.lblCloudGood_20.Text = "20000"
        '
        'lblCloudGood_25
        '
        Me.lblCloudGood_25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_25.Location = New System.Drawing.Point(114, 100)
        Me.lblCloudGood_25.Name = "lblCloudGood_25"
        Me.lblCloudGood_25.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_25.TabIndex = 89
        Me.lblCloudGood_25.Text = "25000"
        '
        'lblCloudGood_0
        '
        Me.lblCloudGood_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_0.Location = New System.Drawing.Point(114, 471)
        Me.lblCloudGood_0.Name = "lblCloudGood_0"
        Me.lblCloudGood_0.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_0.TabIndex = 85
        Me.lblCloudGood_0.Text = "0"
        '
        'lblCloudGood_30
        '
        Me.lblCloudGood_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_30.Location = New System.Drawing.Point(114, 26)
        Me.lblCloudGood_30.Name = "lblCloudGood_30"
        Me.lblCloudGood_30.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_30.TabIndex = 86
        Me.lblCloudGood_30.Text = "30000"
        '
        'lblCloudGood_5
        '
        Me.lblCloudGood_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGood_5.Location = New System.Drawing.Point(114, 398)
        Me.lblCloudGood_5.Name = "lblCloudGood_5"
        Me.lblCloudGood_5.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudGood_5.TabIndex = 87
        Me.lblCloudGood_5.Text = "5000"
        '
        'lblCloudGoodVal
        '
        Me.lblCloudGoodVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCloudGoodVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudGoodVal.Location = New System.Drawing.Point(22, 470)
        Me.lblCloudGoodVal.Name = "lblCloudGoodVal"
        Me.lblCloudGoodVal.Size = New System.Drawing.Size(50, 18)
        Me.lblCloudGoodVal.TabIndex = 88
        Me.lblCloudGoodVal.Text = "0"
        Me.lblCloudGoodVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbCloudBaseGood
        '
        Me.trbCloudBaseGood.Location = New System.Drawing.Point(78, 20)
        Me.trbCloudBaseGood.Maximum = 3000
        Me.trbCloudBaseGood.Name = "trbCloudBaseGood"
        Me.trbCloudBaseGood.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbCloudBaseGood.Size = New System.Drawing.Size(45, 472)
        Me.trbCloudBaseGood.TabIndex = 83
        Me.trbCloudBaseGood.TickFrequency = 100
        Me.trbCloudBaseGood.Value = 2000
        '
        'tabTempGood
        '
        Me.tabTempGood.BackColor = System.Drawing.Color.LightBlue
        Me.tabTempGood.Controls.Add(Me.grpTemperatureGood)
        Me.tabTempGood.Location = New System.Drawing.Point(4, 33)
        Me.tabTempGood.Name = "tabTempGood"
        Me.tabTempGood.Size = New System.Drawing.Size(1186, 514)
        Me.tabTempGood.TabIndex = 3
        Me.tabTempGood.Text = "Temperature"
        '
        'grpTemperatureGood
        '
        Me.grpTemperatureGood.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpTemperatureGood.Controls.Add(Me.lblTempNight)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempDay)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempDawn)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodNight_15)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodNight_30)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodNight_0)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodNight_50)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodNight_20)
        Me.grpTemperatureGood.Controls.Add(Me.trbTempGoodNight)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempCGoodNightVal)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempFGoodNightVal)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempCGoodNight)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempFGoodNight)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDay_15)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDay_30)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDay_0)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDay_50)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDay_10)
        Me.grpTemperatureGood.Controls.Add(Me.trbTempGoodDay)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempCGoodDayVal)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempFGoodDayVal)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempCGoodDay)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempFGoodDay)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDawn_15)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDawn_30)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDawn_0)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDawn_50)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempGoodDawn_20)
        Me.grpTemperatureGood.Controls.Add(Me.trbTempGoodDawn)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempCGoodDawnVal)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempFGoodDawnVal)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempCGoodDawn)
        Me.grpTemperatureGood.Controls.Add(Me.lblTempFGoodDawn)
        Me.grpTemperatureGood.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTemperatureGood.ForeColor = System.Drawing.Color.Black
        Me.grpTemperatureGood.Location = New System.Drawing.Point(13, 18)
        Me.grpTemperatureGood.Name = "grpTemperatureGood"
        Me.grpTemperatureGood.Size = New System.Drawing.Size(454, 216)
        Me.grpTemperatureGood.TabIndex = 131
        Me.grpTemperatureGood.TabStop = False
        Me.grpTemperatureGood.Text = "Temperature"
        '
        'lblTempNight
        '
        Me.lblTempNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempNight.Location = New System.Drawing.Point(49, 189)
        Me.lblTempNight.Name = "lblTempNight"
        Me.lblTempNight.Size = New System.Drawing.Size(50, 18)
        Me.lblTempNight.TabIndex = 144
        Me.lblTempNight.Text = "Night"
        '
        'lblTempDay
        '
        Me.lblTempDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempDay.Location = New System.Drawing.Point(49, 125)
        Me.lblTempDay.Name = "lblTempDay"
        Me.lblTempDay.Size = New System.Drawing.Size(50, 18)
        Me.lblTempDay.TabIndex = 143
        Me.lblTempDay.Text = "Day"
        '
        'lblTempDawn
        '
        Me.lblTempDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempDawn.Location = New System.Drawing.Point(49, 56)
        Me.lblTempDawn.Name = "lblTempDawn"
        Me.lblTempDawn.Size = New System.Drawing.Size(50, 18)
        Me.lblTempDawn.TabIndex = 142
        Me.lblTempDawn.Text = "Dawn"
        '
        'lblTempGoodNight_15
        '
        Me.lblTempGoodNight_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodNight_15.Location = New System.Drawing.Point(166, 190)
        Me.lblTempGoodNight_15.Name = "lblTempGoodNight_15"
        Me.lblTempGoodNight_15.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodNight_15.TabIndex = 141
        Me.lblTempGoodNight_15.Text = "15"
        Me.lblTempGoodNight_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodNight_30
        '
        Me.lblTempGoodNight_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodNight_30.Location = New System.Drawing.Point(229, 190)
        Me.lblTempGoodNight_30.Name = "lblTempGoodNight_30"
        Me.lblTempGoodNight_30.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodNight_30.TabIndex = 140
        Me.lblTempGoodNight_30.Text = "30"
        Me.lblTempGoodNight_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodNight_0
        '
        Me.lblTempGoodNight_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodNight_0.Location = New System.Drawing.Point(104, 190)
        Me.lblTempGoodNight_0.Name = "lblTempGoodNight_0"
        Me.lblTempGoodNight_0.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodNight_0.TabIndex = 139
        Me.lblTempGoodNight_0.Text = "0"
        Me.lblTempGoodNight_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodNight_50
        '
        Me.lblTempGoodNight_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodNight_50.Location = New System.Drawing.Point(311, 190)
        Me.lblTempGoodNight_50.Name = "lblTempGoodNight_50"
        Me.lblTempGoodNight_50.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodNight_50.TabIndex = 138
        Me.lblTempGoodNight_50.Text = "50"
        Me.lblTempGoodNight_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodNight_20
        '
        Me.lblTempGoodNight_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodNight_20.Location = New System.Drawing.Point(18, 190)
        Me.lblTempGoodNight_20.Name = "lblTempGoodNight_20"
        Me.lblTempGoodNight_20.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodNight_20.TabIndex = 137
        Me.lblTempGoodNight_20.Text = "-20"
        Me.lblTempGoodNight_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'trbTempGoodNight
        '
        Me.trbTempGoodNight.LargeChange = 1
        Me.trbTempGoodNight.Location = New System.Drawing.Point(18, 156)
        Me.trbTempGoodNight.Maximum = 50
        Me.trbTempGoodNight.Minimum = -20
        Me.trbTempGoodNight.Name = "trbTempGoodNight"
        Me.trbTempGoodNight.Size = New System.Drawing.Size(318, 45)
        Me.trbTempGoodNight.TabIndex = 132
        Me.trbTempGoodNight.TickFrequency = 5
        Me.trbTempGoodNight.Value = 15
        '
        'lblTempCGoodNightVal
        '
        Me.lblTempCGoodNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempCGoodNightVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempCGoodNightVal.Location = New System.Drawing.Point(342, 148)
        Me.lblTempCGoodNightVal.Name = "lblTempCGoodNightVal"
        Me.lblTempCGoodNightVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempCGoodNightVal.TabIndex = 133
        Me.lblTempCGoodNightVal.Text = "0"
        Me.lblTempCGoodNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempFGoodNightVal
        '
        Me.lblTempFGoodNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempFGoodNightVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFGoodNightVal.Location = New System.Drawing.Point(342, 168)
        Me.lblTempFGoodNightVal.Name = "lblTempFGoodNightVal"
        Me.lblTempFGoodNightVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempFGoodNightVal.TabIndex = 134
        Me.lblTempFGoodNightVal.Text = "0"
        Me.lblTempFGoodNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempCGoodNight
        '
        Me.lblTempCGoodNight.AutoSize = True
        Me.lblTempCGoodNight.Location = New System.Drawing.Point(393, 150)
        Me.lblTempCGoodNight.Name = "lblTempCGoodNight"
        Me.lblTempCGoodNight.Size = New System.Drawing.Size(14, 14)
        Me.lblTempCGoodNight.TabIndex = 135
        Me.lblTempCGoodNight.Text = "C"
        '
        'lblTempFGoodNight
        '
        Me.lblTempFGoodNight.AutoSize = True
        Me.lblTempFGoodNight.Location = New System.Drawing.Point(395, 169)
        Me.lblTempFGoodNight.Name = "lblTempFGoodNight"
        Me.lblTempFGoodNight.Size = New System.Drawing.Size(13, 14)
        Me.lblTempFGoodNight.TabIndex = 136
        Me.lblTempFGoodNight.Text = "F"
        '
        'lblTempGoodDay_15
        '
        Me.lblTempGoodDay_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDay_15.Location = New System.Drawing.Point(166, 123)
        Me.lblTempGoodDay_15.Name = "lblTempGoodDay_15"
        Me.lblTempGoodDay_15.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDay_15.TabIndex = 131
        Me.lblTempGoodDay_15.Text = "15"
        Me.lblTempGoodDay_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDay_30
        '
        Me.lblTempGoodDay_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDay_30.Location = New System.Drawing.Point(229, 123)
        Me.lblTempGoodDay_30.Name = "lblTempGoodDay_30"
        Me.lblTempGoodDay_30.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDay_30.TabIndex = 130
        Me.lblTempGoodDay_30.Text = "30"
        Me.lblTempGoodDay_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDay_0
        '
        Me.lblTempGoodDay_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDay_0.Location = New System.Drawing.Point(104, 123)
        Me.lblTempGoodDay_0.Name = "lblTempGoodDay_0"
        Me.lblTempGoodDay_0.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDay_0.TabIndex = 129
        Me.lblTempGoodDay_0.Text = "0"
        Me.lblTempGoodDay_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDay_50
        '
        Me.lblTempGoodDay_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDay_50.Location = New System.Drawing.Point(311, 123)
        Me.lblTempGoodDay_50.Name = "lblTempGoodDay_50"
        Me.lblTempGoodDay_50.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDay_50.TabIndex = 128
        Me.lblTempGoodDay_50.Text = "50"
        Me.lblTempGoodDay_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDay_10
        '
        Me.lblTempGoodDay_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDay_10.Location = New System.Drawing.Point(18, 123)
        Me.lblTempGoodDay_10.Name = "lblTempGoodDay_10"
        Me.lblTempGoodDay_10.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDay_10.TabIndex = 127
        Me.lblTempGoodDay_10.Text = "-20"
        Me.lblTempGoodDay_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'trbTempGoodDay
        '
        Me.trbTempGoodDay.LargeChange = 1
        Me.trbTempGoodDay.Location = New System.Drawing.Point(18, 89)
        Me.trbTempGoodDay.Maximum = 50
        Me.trbTempGoodDay.Minimum = -20
        Me.trbTempGoodDay.Name = "trbTempGoodDay"
        Me.trbTempGoodDay.Size = New System.Drawing.Size(318, 45)
        Me.trbTempGoodDay.TabIndex = 122
        Me.trbTempGoodDay.TickFrequency = 5
        Me.trbTempGoodDay.Value = 15
        '
        'lblTempCGoodDayVal
        '
        Me.lblTempCGoodDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempCGoodDayVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempCGoodDayVal.Location = New System.Drawing.Point(342, 81)
        Me.lblTempCGoodDayVal.Name = "lblTempCGoodDayVal"
        Me.lblTempCGoodDayVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempCGoodDayVal.TabIndex = 123
        Me.lblTempCGoodDayVal.Text = "0"
        Me.lblTempCGoodDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempFGoodDayVal
        '
        Me.lblTempFGoodDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempFGoodDayVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFGoodDayVal.Location = New System.Drawing.Point(342, 101)
        Me.lblTempFGoodDayVal.Name = "lblTempFGoodDayVal"
        Me.lblTempFGoodDayVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempFGoodDayVal.TabIndex = 124
        Me.lblTempFGoodDayVal.Text = "0"
        Me.lblTempFGoodDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempCGoodDay
        '
        Me.lblTempCGoodDay.AutoSize = True
        Me.lblTempCGoodDay.Location = New System.Drawing.Point(393, 83)
        Me.lblTempCGoodDay.Name = "lblTempCGoodDay"
        Me.lblTempCGoodDay.Size = New System.Drawing.Size(14, 14)
        Me.lblTempCGoodDay.TabIndex = 125
        Me.lblTempCGoodDay.Text = "C"
        '
        'lblTempFGoodDay
        '
        Me.lblTempFGoodDay.AutoSize = True
        Me.lblTempFGoodDay.Location = New System.Drawing.Point(395, 102)
        Me.lblTempFGoodDay.Name = "lblTempFGoodDay"
        Me.lblTempFGoodDay.Size = New System.Drawing.Size(13, 14)
        Me.lblTempFGoodDay.TabIndex = 126
        Me.lblTempFGoodDay.Text = "F"
        '
        'lblTempGoodDawn_15
        '
        Me.lblTempGoodDawn_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDawn_15.Location = New System.Drawing.Point(166, 56)
        Me.lblTempGoodDawn_15.Name = "lblTempGoodDawn_15"
        Me.lblTempGoodDawn_15.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDawn_15.TabIndex = 121
        Me.lblTempGoodDawn_15.Text = "15"
        Me.lblTempGoodDawn_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDawn_30
        '
        Me.lblTempGoodDawn_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDawn_30.Location = New System.Drawing.Point(229, 56)
        Me.lblTempGoodDawn_30.Name = "lblTempGoodDawn_30"
        Me.lblTempGoodDawn_30.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDawn_30.TabIndex = 120
        Me.lblTempGoodDawn_30.Text = "30"
        Me.lblTempGoodDawn_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDawn_0
        '
        Me.lblTempGoodDawn_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDawn_0.Location = New System.Drawing.Point(104, 56)
        Me.lblTempGoodDawn_0.Name = "lblTempGoodDawn_0"
        Me.lblTempGoodDawn_0.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDawn_0.TabIndex = 119
        Me.lblTempGoodDawn_0.Text = "0"
        Me.lblTempGoodDawn_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDawn_50
        '
        Me.lblTempGoodDawn_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDawn_50.Location = New System.Drawing.Point(311, 56)
        Me.lblTempGoodDawn_50.Name = "lblTempGoodDawn_50"
        Me.lblTempGoodDawn_50.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDawn_50.TabIndex = 118
        Me.lblTempGoodDawn_50.Text = "50"
        Me.lblTempGoodDawn_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempGoodDawn_20
        '
        Me.lblTempGoodDawn_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempGoodDawn_20.Location = New System.Drawing.Point(18, 56)
        Me.lblTempGoodDawn_20.Name = "lblTempGoodDawn_20"
        Me.lblTempGoodDawn_20.Size = New System.Drawing.Size(24, 14)
        Me.lblTempGoodDawn_20.TabIndex = 117
        Me.lblTempGoodDawn_20.Text = "-20"
        Me.lblTempGoodDawn_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'trbTempGoodDawn
        '
        Me.trbTempGoodDawn.LargeChange = 1
        Me.trbTempGoodDawn.Location = New System.Drawing.Point(18, 22)
        Me.trbTempGoodDawn.Maximum = 50
        Me.trbTempGoodDawn.Minimum = -20
        Me.trbTempGoodDawn.Name = "trbTempGoodDawn"
        Me.trbTempGoodDawn.Size = New System.Drawing.Size(318, 45)
        Me.trbTempGoodDawn.TabIndex = 111
        Me.trbTempGoodDawn.TickFrequency = 5
        Me.trbTempGoodDawn.Value = 15
        '
        'lblTempCGoodDawnVal
        '
        Me.lblTempCGoodDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempCGoodDawnVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempCGoodDawnVal.Location = New System.Drawing.Point(342, 14)
        Me.lblTempCGoodDawnVal.Name = "lblTempCGoodDawnVal"
        Me.lblTempCGoodDawnVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempCGoodDawnVal.TabIndex = 113
        Me.lblTempCGoodDawnVal.Text = "0"
        Me.lblTempCGoodDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempFGoodDawnVal
        '
        Me.lblTempFGoodDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempFGoodDawnVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFGoodDawnVal.Location = New System.Drawing.Point(342, 34)
        Me.lblTempFGoodDawnVal.Name = "lblTempFGoodDawnVal"
        Me.lblTempFGoodDawnVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempFGoodDawnVal.TabIndex = 114
        Me.lblTempFGoodDawnVal.Text = "0"
        Me.lblTempFGoodDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempCGoodDawn
        '
        Me.lblTempCGoodDawn.AutoSize = True
        Me.lblTempCGoodDawn.Location = New System.Drawing.Point(393, 16)
        Me.lblTempCGoodDawn.Name = "lblTempCGoodDawn"
        Me.lblTempCGoodDawn.Size = New System.Drawing.Size(14, 14)
        Me.lblTempCGoodDawn.TabIndex = 115
        Me.lblTempCGoodDawn.Text = "C"
        '
        'lblTempFGoodDawn
        '
        Me.lblTempFGoodDawn.AutoSize = True
        Me.lblTempFGoodDawn.Location = New System.Drawing.Point(395, 35)
        Me.lblTempFGoodDawn.Name = "lblTempFGoodDawn"
        Me.lblTempFGoodDawn.Size = New System.Drawing.Size(13, 14)
        Me.lblTempFGoodDawn.TabIndex = 116
        Me.lblTempFGoodDawn.Text = "F"
        '
        'tabPressGood
        '
        Me.tabPressGood.BackColor = System.Drawing.Color.LightBlue
        Me.tabPressGood.Controls.Add(Me.lblMbGoodDawn_Val)
        Me.tabPressGood.Controls.Add(Me.lblInHgGoodDawn_Val)
        Me.tabPressGood.Controls.Add(Me.lblMbGoodDawn_)
        Me.tabPressGood.Controls.Add(Me.lblInHgGoodDawn_)
        Me.tabPressGood.Controls.Add(Me.dlcPressGoodDawn)
        Me.tabPressGood.Controls.Add(Me.grpPressGoodDay)
        Me.tabPressGood.Controls.Add(Me.grpPressGoodNight)
        Me.tabPressGood.Controls.Add(Me.grpPressureGoodDawn)
        Me.tabPressGood.Location = New System.Drawing.Point(4, 33)
        Me.tabPressGood.Name = "tabPressGood"
        Me.tabPressGood.Size = New System.Drawing.Size(1186, 514)
        Me.tabPressGood.TabIndex = 4
        Me.tabPressGood.Text = "Pressure"
        '
        'lblMbGoodDawn_Val
        '
        Me.lblMbGoodDawn_Val.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMbGoodDawn_Val.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbGoodDawn_Val.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodDawn_Val.Location = New System.Drawing.Point(994, 87)
        Me.lblMbGoodDawn_Val.Name = "lblMbGoodDawn_Val"
        Me.lblMbGoodDawn_Val.Size = New System.Drawing.Size(70, 24)
        Me.lblMbGoodDawn_Val.TabIndex = 136
        Me.lblMbGoodDawn_Val.Text = "0"
        Me.lblMbGoodDawn_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgGoodDawn_Val
        '
        Me.lblInHgGoodDawn_Val.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblInHgGoodDawn_Val.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgGoodDawn_Val.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodDawn_Val.Location = New System.Drawing.Point(994, 114)
        Me.lblInHgGoodDawn_Val.Name = "lblInHgGoodDawn_Val"
        Me.lblInHgGoodDawn_Val.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgGoodDawn_Val.TabIndex = 137
        Me.lblInHgGoodDawn_Val.Text = "0"
        Me.lblInHgGoodDawn_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbGoodDawn_
        '
        Me.lblMbGoodDawn_.AutoSize = True
        Me.lblMbGoodDawn_.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblMbGoodDawn_.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodDawn_.Location = New System.Drawing.Point(1067, 90)
        Me.lblMbGoodDawn_.Name = "lblMbGoodDawn_"
        Me.lblMbGoodDawn_.Size = New System.Drawing.Size(26, 16)
        Me.lblMbGoodDawn_.TabIndex = 138
        Me.lblMbGoodDawn_.Text = "mb"
        '
        'lblInHgGoodDawn_
        '
        Me.lblInHgGoodDawn_.AutoSize = True
        Me.lblInHgGoodDawn_.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblInHgGoodDawn_.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodDawn_.Location = New System.Drawing.Point(1067, 118)
        Me.lblInHgGoodDawn_.Name = "lblInHgGoodDawn_"
        Me.lblInHgGoodDawn_.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgGoodDawn_.TabIndex = 139
        Me.lblInHgGoodDawn_.Text = "inHg"
        '
        'dlcPressGoodDawn
        '
        Me.dlcPressGoodDawn.Angle = 270.0!
        Me.dlcPressGoodDawn.BackColor = System.Drawing.Color.LightBlue
        Me.dlcPressGoodDawn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dlcPressGoodDawn.DialColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dlcPressGoodDawn.DialHeight = 1
        Me.dlcPressGoodDawn.Intervals = 360
        Me.dlcPressGoodDawn.Level = 100
        Me.dlcPressGoodDawn.Location = New System.Drawing.Point(947, 13)
        Me.dlcPressGoodDawn.Maximum = 1050
        Me.dlcPressGoodDawn.Minimum = 950
        Me.dlcPressGoodDawn.Name = "dlcPressGoodDawn"
        Me.dlcPressGoodDawn.NeedleColor = System.Drawing.Color.LimeGreen
        Me.dlcPressGoodDawn.NeedleLength = 30
        Me.dlcPressGoodDawn.NeedleWidth = 3
        Me.dlcPressGoodDawn.RangeIndicator = True
        Me.dlcPressGoodDawn.RangeIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcPressGoodDawn.RangeIndicatorWidth = 3
        Me.dlcPressGoodDawn.RangeOutIndicatorColor = System.Drawing.Color.Black
        Me.dlcPressGoodDawn.ShowLevel = False
        Me.dlcPressGoodDawn.Size = New System.Drawing.Size(193, 192)
        Me.dlcPressGoodDawn.TabIndex = 135
        Me.dlcPressGoodDawn.TextAlign = MIL.Controls.TextAlign.Far
        Me.dlcPressGoodDawn.TextFormat = ""
        '
        'grpPressGoodDay
        '
        Me.grpPressGoodDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressGoodDay.Controls.Add(Me.lbl1050Day)
        Me.grpPressGoodDay.Controls.Add(Me.lblMbGoodDayVal)
        Me.grpPressGoodDay.Controls.Add(Me.lbl950GoodDay)
        Me.grpPressGoodDay.Controls.Add(Me.lblInHgGoodDayVal)
        Me.grpPressGoodDay.Controls.Add(Me.lbl1013GoodDay)
        Me.grpPressGoodDay.Controls.Add(Me.lblMbGoodDay)
        Me.grpPressGoodDay.Controls.Add(Me.lblInHgGoodDay)
        Me.grpPressGoodDay.Controls.Add(Me.trbPressureGoodDay)
        Me.grpPressGoodDay.ForeColor = System.Drawing.Color.Black
        Me.grpPressGoodDay.Location = New System.Drawing.Point(13, 133)
        Me.grpPressGoodDay.Name = "grpPressGoodDay"
        Me.grpPressGoodDay.Size = New System.Drawing.Size(893, 86)
        Me.grpPressGoodDay.TabIndex = 134
        Me.grpPressGoodDay.TabStop = False
        Me.grpPressGoodDay.Text = "Pressure Day"
        '
        'lbl1050Day
        '
        Me.lbl1050Day.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050Day.Location = New System.Drawing.Point(731, 58)
        Me.lbl1050Day.Name = "lbl1050Day"
        Me.lbl1050Day.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050Day.TabIndex = 113
        Me.lbl1050Day.Text = "1050"
        '
        'lblMbGoodDayVal
        '
        Me.lblMbGoodDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbGoodDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodDayVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbGoodDayVal.Name = "lblMbGoodDayVal"
        Me.lblMbGoodDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbGoodDayVal.TabIndex = 108
        Me.lblMbGoodDayVal.Text = "0"
        Me.lblMbGoodDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl950GoodDay
        '
        Me.lbl950GoodDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950GoodDay.Location = New System.Drawing.Point(19, 58)
        Me.lbl950GoodDay.Name = "lbl950GoodDay"
        Me.lbl950GoodDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl950GoodDay.TabIndex = 112
        Me.lbl950GoodDay.Text = "950"
        '
        'lblInHgGoodDayVal
        '
        Me.lblInHgGoodDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgGoodDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodDayVal.Location = New System.Drawing.Point(769, 43)
        Me.lblInHgGoodDayVal.Name = "lblInHgGoodDayVal"
        Me.lblInHgGoodDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgGoodDayVal.TabIndex = 109
        Me.lblInHgGoodDayVal.Text = "0"
        Me.lblInHgGoodDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl1013GoodDay
        '
        Me.lbl1013GoodDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013GoodDay.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013GoodDay.Name = "lbl1013GoodDay"
        Me.lbl1013GoodDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013GoodDay.TabIndex = 114
        Me.lbl1013GoodDay.Text = "1013"
        '
        'lblMbGoodDay
        '
        Me.lblMbGoodDay.AutoSize = True
        Me.lblMbGoodDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodDay.Location = New System.Drawing.Point(842, 19)
        Me.lblMbGoodDay.Name = "lblMbGoodDay"
        Me.lblMbGoodDay.Size = New System.Drawing.Size(26, 16)
        Me.lblMbGoodDay.TabIndex = 110
        Me.lblMbGoodDay.Text = "mb"
        '
        'lblInHgGoodDay
        '
        Me.lblInHgGoodDay.AutoSize = True
        Me.lblInHgGoodDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodDay.Location = New System.Drawing.Point(842, 47)
        Me.lblInHgGoodDay.Name = "lblInHgGoodDay"
        Me.lblInHgGoodDay.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgGoodDay.TabIndex = 111
        Me.lblInHgGoodDay.Text = "inHg"
        '
        'trbPressureGoodDay
        '
        Me.trbPressureGoodDay.LargeChange = 1
        Me.trbPressureGoodDay.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureGoodDay.Maximum = 1050
        Me.trbPressureGoodDay.Minimum = 950
        Me.trbPressureGoodDay.Name = "trbPressureGoodDay"
        Me.trbPressureGoodDay.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureGoodDay.TabIndex = 107
        Me.trbPressureGoodDay.TickFrequency = 10
        Me.trbPressureGoodDay.Value = 1013
        '
        'grpPressGoodNight
        '
        Me.grpPressGoodNight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressGoodNight.Controls.Add(Me.lbl1050Night)
        Me.grpPressGoodNight.Controls.Add(Me.lbl950GoodNight)
        Me.grpPressGoodNight.Controls.Add(Me.lblMbGoodNightVal)
        Me.grpPressGoodNight.Controls.Add(Me.lbl1013GoodNight)
        Me.grpPressGoodNight.Controls.Add(Me.lblInHgGoodNightVal)
        Me.grpPressGoodNight.Controls.Add(Me.lblInHgGoodNight)
        Me.grpPressGoodNight.Controls.Add(Me.lblMbGoodNight)
        Me.grpPressGoodNight.Controls.Add(Me.trbPressureGoodNight)
        Me.grpPressGoodNight.ForeColor = System.Drawing.Color.Black
        Me.grpPressGoodNight.Location = New System.Drawing.Point(13, 253)
        Me.grpPressGoodNight.Name = "grpPressGoodNight"
        Me.grpPressGoodNight.Size = New System.Drawing.Size(893, 86)
        Me.grpPressGoodNight.TabIndex = 134
        Me.grpPressGoodNight.TabStop = False
        Me.grpPressGoodNight.Text = "Pressure Night"
        '
        'lbl1050Night
        '
        Me.lbl1050Night.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050Night.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050Night.Name = "lbl1050Night"
        Me.lbl1050Night.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050Night.TabIndex = 121
        Me.lbl1050Night.Text = "1050"
        '
        'lbl950GoodNight
        '
        Me.lbl950GoodNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950GoodNight.Location = New System.Drawing.Point(19, 58)
        Me.lbl950GoodNight.Name = "lbl950GoodNight"
        Me.lbl950GoodNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl950GoodNight.TabIndex = 120
    End Sub

End Class
