Partial Class cntWeather
    Inherits System.Windows.Forms.UserControl


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

#Region " VB.NET 5~7 Component Designer Generated Code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        
        '
        'tabWindPoor
        '
        Me.tabWindPoor.TabIndex = 0
        Me.tabWindPoor.Text = "Wind"
        '
        'grpWindPoor
        '
        Me.grpWindPoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpWindPoor.Controls.Add(Me.lblWindSpdPoor_10)
        Me.grpWindPoor.Controls.Add(Me.lblWindSpdPoor_20)
        Me.grpWindPoor.Controls.Add(Me.lblWindDirPoor)
        Me.grpWindPoor.Controls.Add(Me.lblWindSpdPoor_30)
        Me.grpWindPoor.Controls.Add(Me.lblWindVelPoor)
        Me.grpWindPoor.Controls.Add(Me.lblWindSpdPoor_0)
        Me.grpWindPoor.Controls.Add(Me.trbWindVelPoor)
        Me.grpWindPoor.Controls.Add(Me.dlcWindDirPoor)
        Me.grpWindPoor.ForeColor = System.Drawing.Color.Black
        Me.grpWindPoor.Location = New System.Drawing.Point(6, 6)
        Me.grpWindPoor.Name = "grpWindPoor"
        Me.grpWindPoor.Size = New System.Drawing.Size(240, 344)
        Me.grpWindPoor.TabIndex = 127
        Me.grpWindPoor.TabStop = False
        Me.grpWindPoor.Text = "Wind"
        '
        'lblWindSpdPoor_10
        '
        Me.lblWindSpdPoor_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdPoor_10.Location = New System.Drawing.Point(79, 254)
        Me.lblWindSpdPoor_10.Name = "lblWindSpdPoor_10"
        Me.lblWindSpdPoor_10.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdPoor_10.TabIndex = 112
        Me.lblWindSpdPoor_10.Text = "10"
        '
        'lblWindSpdPoor_20
        '
        Me.lblWindSpdPoor_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdPoor_20.Location = New System.Drawing.Point(137, 254)
        Me.lblWindSpdPoor_20.Name = "lblWindSpdPoor_20"
        Me.lblWindSpdPoor_20.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdPoor_20.TabIndex = 111
        Me.lblWindSpdPoor_20.Text = "20"
        '
        'lblWindDirPoor
        '
        Me.lblWindDirPoor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindDirPoor.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindDirPoor.Location = New System.Drawing.Point(71, 90)
        Me.lblWindDirPoor.Name = "lblWindDirPoor"
        Me.lblWindDirPoor.Size = New System.Drawing.Size(92, 26)
        Me.lblWindDirPoor.TabIndex = 78
        Me.lblWindDirPoor.Text = "360 deg"
        Me.lblWindDirPoor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindSpdPoor_30
        '
        Me.lblWindSpdPoor_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdPoor_30.Location = New System.Drawing.Point(192, 254)
        Me.lblWindSpdPoor_30.Name = "lblWindSpdPoor_30"
        Me.lblWindSpdPoor_30.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdPoor_30.TabIndex = 110
        Me.lblWindSpdPoor_30.Text = "30"
        '
        'lblWindVelPoor
        '
        Me.lblWindVelPoor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindVelPoor.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindVelPoor.Location = New System.Drawing.Point(71, 117)
        Me.lblWindVelPoor.Name = "lblWindVelPoor"
        Me.lblWindVelPoor.Size = New System.Drawing.Size(92, 26)
        Me.lblWindVelPoor.TabIndex = 80
        Me.lblWindVelPoor.Text = "0 kts"
        Me.lblWindVelPoor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindSpdPoor_0
        '
        Me.lblWindSpdPoor_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdPoor_0.Location = New System.Drawing.Point(26, 254)
        Me.lblWindSpdPoor_0.Name = "lblWindSpdPoor_0"
        Me.lblWindSpdPoor_0.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdPoor_0.TabIndex = 109
        Me.lblWindSpdPoor_0.Text = "0"
        '
        'trbWindVelPoor
        '
        Me.trbWindVelPoor.Location = New System.Drawing.Point(19, 217)
        Me.trbWindVelPoor.Maximum = 30
        Me.trbWindVelPoor.Name = "trbWindVelPoor"
        Me.trbWindVelPoor.Size = New System.Drawing.Size(196, 45)
        Me.trbWindVelPoor.TabIndex = 81
        Me.trbWindVelPoor.TickFrequency = 10
        Me.trbWindVelPoor.Value = 10
        '
        'dlcWindDirPoor
        '
        Me.dlcWindDirPoor.Angle = 360.0!
        Me.dlcWindDirPoor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dlcWindDirPoor.DialColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dlcWindDirPoor.DialHeight = 1
        Me.dlcWindDirPoor.ForeColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirPoor.Intervals = 360
        Me.dlcWindDirPoor.Level = 100
        Me.dlcWindDirPoor.Location = New System.Drawing.Point(19, 19)
        Me.dlcWindDirPoor.Maximum = 359
        Me.dlcWindDirPoor.Minimum = 0
        Me.dlcWindDirPoor.Name = "dlcWindDirPoor"
        Me.dlcWindDirPoor.NeedleColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirPoor.NeedleLength = 30
        Me.dlcWindDirPoor.NeedleWidth = 3
        Me.dlcWindDirPoor.RangeIndicator = True
        Me.dlcWindDirPoor.RangeIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirPoor.RangeIndicatorWidth = 5
        Me.dlcWindDirPoor.RangeOutIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirPoor.ShowLevel = True
        Me.dlcWindDirPoor.Size = New System.Drawing.Size(196, 192)
        Me.dlcWindDirPoor.TabIndex = 77
        Me.dlcWindDirPoor.TextAlign = MIL.Controls.TextAlign.Center
        Me.dlcWindDirPoor.TextFormat = ""
        '
        'tabVisibilityPoor
        '
        Me.tabVisibilityPoor.BackColor = System.Drawing.Color.LightYellow
        Me.tabVisibilityPoor.Controls.Add(Me.grpVisibilityPoor)
        Me.tabVisibilityPoor.Location = New System.Drawing.Point(4, 33)
        Me.tabVisibilityPoor.Name = "tabVisibilityPoor"
        Me.tabVisibilityPoor.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVisibilityPoor.Size = New System.Drawing.Size(1186, 514)
        Me.tabVisibilityPoor.TabIndex = 1
        Me.tabVisibilityPoor.Text = "Visibility"
        '
        'grpVisibilityPoor
        '
        Me.grpVisibilityPoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpVisibilityPoor.Controls.Add(Me.lblVisMPoor)
        Me.grpVisibilityPoor.Controls.Add(Me.lblVisFPoor)
        Me.grpVisibilityPoor.Controls.Add(Me.lblMeterPoor)
        Me.grpVisibilityPoor.Controls.Add(Me.lblFeetPoor)
        Me.grpVisibilityPoor.Controls.Add(Me.lblVisPoor_0)
        Me.grpVisibilityPoor.Controls.Add(Me.lblVisPoor_5)
        Me.grpVisibilityPoor.Controls.Add(Me.lblVisPoor_10)
        Me.grpVisibilityPoor.Controls.Add(Me.trbVisibilityPoor)
        Me.grpVisibilityPoor.ForeColor = System.Drawing.Color.Black
        Me.grpVisibilityPoor.Location = New System.Drawing.Point(6, 6)
        Me.grpVisibilityPoor.Name = "grpVisibilityPoor"
        Me.grpVisibilityPoor.Size = New System.Drawing.Size(487, 100)
        Me.grpVisibilityPoor.TabIndex = 129
        Me.grpVisibilityPoor.TabStop = False
        Me.grpVisibilityPoor.Text = "Visibility"
        '
        'lblVisMPoor
        '
        Me.lblVisMPoor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisMPoor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisMPoor.Location = New System.Drawing.Point(346, 23)
        Me.lblVisMPoor.Name = "lblVisMPoor"
        Me.lblVisMPoor.Size = New System.Drawing.Size(70, 18)
        Me.lblVisMPoor.TabIndex = 91
        Me.lblVisMPoor.Text = "0"
        Me.lblVisMPoor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVisFPoor
        '
        Me.lblVisFPoor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisFPoor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFPoor.Location = New System.Drawing.Point(346, 43)
        Me.lblVisFPoor.Name = "lblVisFPoor"
        Me.lblVisFPoor.Size = New System.Drawing.Size(70, 18)
        Me.lblVisFPoor.TabIndex = 92
        Me.lblVisFPoor.Text = "0"
        Me.lblVisFPoor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMeterPoor
        '
        Me.lblMeterPoor.AutoSize = True
        Me.lblMeterPoor.Location = New System.Drawing.Point(416, 25)
        Me.lblMeterPoor.Name = "lblMeterPoor"
        Me.lblMeterPoor.Size = New System.Drawing.Size(63, 24)
        Me.lblMeterPoor.TabIndex = 93
        Me.lblMeterPoor.Text = "meter"
        '
        'lblFeetPoor
        '
        Me.lblFeetPoor.AutoSize = True
        Me.lblFeetPoor.Location = New System.Drawing.Point(418, 44)
        Me.lblFeetPoor.Name = "lblFeetPoor"
        Me.lblFeetPoor.Size = New System.Drawing.Size(46, 24)
        Me.lblFeetPoor.TabIndex = 94
        Me.lblFeetPoor.Text = "feet"
        '
        'lblVisPoor_0
        '
        Me.lblVisPoor_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisPoor_0.Location = New System.Drawing.Point(23, 63)
        Me.lblVisPoor_0.Name = "lblVisPoor_0"
        Me.lblVisPoor_0.Size = New System.Drawing.Size(32, 14)
        Me.lblVisPoor_0.TabIndex = 95
        Me.lblVisPoor_0.Text = "0km"
        '
        'lblVisPoor_5
        '
        Me.lblVisPoor_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisPoor_5.Location = New System.Drawing.Point(159, 63)
        Me.lblVisPoor_5.Name = "lblVisPoor_5"
        Me.lblVisPoor_5.Size = New System.Drawing.Size(32, 14)
        Me.lblVisPoor_5.TabIndex = 97
        Me.lblVisPoor_5.Text = "5km"
        '
        'lblVisPoor_10
        '
        Me.lblVisPoor_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisPoor_10.Location = New System.Drawing.Point(286, 63)
        Me.lblVisPoor_10.Name = "lblVisPoor_10"
        Me.lblVisPoor_10.Size = New System.Drawing.Size(32, 14)
        Me.lblVisPoor_10.TabIndex = 96
        Me.lblVisPoor_10.Text = "10km"
        '
        'trbVisibilityPoor
        '
        Me.trbVisibilityPoor.LargeChange = 100
        Me.trbVisibilityPoor.Location = New System.Drawing.Point(22, 31)
        Me.trbVisibilityPoor.Maximum = 11000
        Me.trbVisibilityPoor.Name = "trbVisibilityPoor"
        Me.trbVisibilityPoor.Size = New System.Drawing.Size(318, 45)
        Me.trbVisibilityPoor.SmallChange = 100
        Me.trbVisibilityPoor.TabIndex = 89
        Me.trbVisibilityPoor.TickFrequency = 1000
        Me.trbVisibilityPoor.Value = 10000
        '
        'tabCloudsPoor
        '
        Me.tabCloudsPoor.BackColor = System.Drawing.Color.LightYellow
        Me.tabCloudsPoor.Controls.Add(Me.grpCloudBasePoor)
        Me.tabCloudsPoor.Location = New System.Drawing.Point(4, 33)
        Me.tabCloudsPoor.Name = "tabCloudsPoor"
        Me.tabCloudsPoor.Size = New System.Drawing.Size(1186, 514)
        Me.tabCloudsPoor.TabIndex = 2
        Me.tabCloudsPoor.Text = "Clouds"
        '
        'grpCloudBasePoor
        '
        Me.grpCloudBasePoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpCloudBasePoor.Controls.Add(Me.lblCloudPoor_0)
        Me.grpCloudBasePoor.Controls.Add(Me.lblCloudPoor_10)
        Me.grpCloudBasePoor.Controls.Add(Me.lblCloudPoor_5)
        Me.grpCloudBasePoor.Controls.Add(Me.lblCloudPoorVal)
        Me.grpCloudBasePoor.Controls.Add(Me.trbCloudBasePoor)
        Me.grpCloudBasePoor.ForeColor = System.Drawing.Color.Black
        Me.grpCloudBasePoor.Location = New System.Drawing.Point(16, 16)
        Me.grpCloudBasePoor.Name = "grpCloudBasePoor"
        Me.grpCloudBasePoor.Size = New System.Drawing.Size(186, 344)
        Me.grpCloudBasePoor.TabIndex = 130
        Me.grpCloudBasePoor.TabStop = False
        Me.grpCloudBasePoor.Text = "Cloud Base"
        '
        'lblCloudPoor_0
        '
        Me.lblCloudPoor_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudPoor_0.Location = New System.Drawing.Point(114, 317)
        Me.lblCloudPoor_0.Name = "lblCloudPoor_0"
        Me.lblCloudPoor_0.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudPoor_0.TabIndex = 85
        Me.lblCloudPoor_0.Text = "0"
        '
        'lblCloudPoor_10
        '
        Me.lblCloudPoor_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudPoor_10.Location = New System.Drawing.Point(114, 26)
        Me.lblCloudPoor_10.Name = "lblCloudPoor_10"
        Me.lblCloudPoor_10.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudPoor_10.TabIndex = 86
        Me.lblCloudPoor_10.Text = "10000"
        '
        'lblCloudPoor_5
        '
        Me.lblCloudPoor_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudPoor_5.Location = New System.Drawing.Point(113, 173)
        Me.lblCloudPoor_5.Name = "lblCloudPoor_5"
        Me.lblCloudPoor_5.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudPoor_5.TabIndex = 87
        Me.lblCloudPoor_5.Text = "5000"
        '
        'lblCloudPoorVal
        '
        Me.lblCloudPoorVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCloudPoorVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudPoorVal.Location = New System.Drawing.Point(15, 315)
        Me.lblCloudPoorVal.Name = "lblCloudPoorVal"
        Me.lblCloudPoorVal.Size = New System.Drawing.Size(50, 18)
        Me.lblCloudPoorVal.TabIndex = 88
        Me.lblCloudPoorVal.Text = "0"
        Me.lblCloudPoorVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbCloudBasePoor
        '
        Me.trbCloudBasePoor.Location = New System.Drawing.Point(78, 20)
        Me.trbCloudBasePoor.Maximum = 1000
        Me.trbCloudBasePoor.Name = "trbCloudBasePoor"
        Me.trbCloudBasePoor.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbCloudBasePoor.Size = New System.Drawing.Size(45, 318)
        Me.trbCloudBasePoor.TabIndex = 83
        Me.trbCloudBasePoor.TickFrequency = 100
        '
        'tabTempPoor
        '
        Me.tabTempPoor.BackColor = System.Drawing.Color.LightYellow
        Me.tabTempPoor.Controls.Add(Me.grpTemperaturePoor)
        Me.tabTempPoor.Location = New System.Drawing.Point(4, 33)
        Me.tabTempPoor.Name = "tabTempPoor"
        Me.tabTempPoor.Size = New System.Drawing.Size(1186, 514)
        Me.tabTempPoor.TabIndex = 3
        Me.tabTempPoor.Text = "Temperature"
        '
        'grpTemperaturePoor
        '
        Me.grpTemperaturePoor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempPoor_15)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempPoor_30)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempPoor_0)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempPoor_50)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempPoor_20)
        Me.grpTemperaturePoor.Controls.Add(Me.trbTempPoor)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempCPoorVal)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempFPoorVal)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempCPoor)
        Me.grpTemperaturePoor.Controls.Add(Me.lblTempFPoor)
        Me.grpTemperaturePoor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTemperaturePoor.ForeColor = System.Drawing.Color.Black
        Me.grpTemperaturePoor.Location = New System.Drawing.Point(26, 16)
        Me.grpTemperaturePoor.Name = "grpTemperaturePoor"
        Me.grpTemperaturePoor.Size = New System.Drawing.Size(454, 100)
        Me.grpTemperaturePoor.TabIndex = 126
        Me.grpTemperaturePoor.TabStop = False
        Me.grpTemperaturePoor.Text = "Temperature"
        '
        'lblTempPoor_15
        '
        Me.lblTempPoor_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempPoor_15.Location = New System.Drawing.Point(166, 65)
        Me.lblTempPoor_15.Name = "lblTempPoor_15"
        Me.lblTempPoor_15.Size = New System.Drawing.Size(24, 14)
        Me.lblTempPoor_15.TabIndex = 121
        Me.lblTempPoor_15.Text = "15"
        Me.lblTempPoor_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempPoor_30
        '
        Me.lblTempPoor_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempPoor_30.Location = New System.Drawing.Point(229, 65)
        Me.lblTempPoor_30.Name = "lblTempPoor_30"
        Me.lblTempPoor_30.Size = New System.Drawing.Size(24, 14)
        Me.lblTempPoor_30.TabIndex = 120
        Me.lblTempPoor_30.Text = "30"
        Me.lblTempPoor_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempPoor_0
        '
        Me.lblTempPoor_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempPoor_0.Location = New System.Drawing.Point(104, 65)
        Me.lblTempPoor_0.Name = "lblTempPoor_0"
        Me.lblTempPoor_0.Size = New System.Drawing.Size(24, 14)
        Me.lblTempPoor_0.TabIndex = 119
        Me.lblTempPoor_0.Text = "0"
        Me.lblTempPoor_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempPoor_50
        '
        Me.lblTempPoor_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempPoor_50.Location = New System.Drawing.Point(311, 65)
        Me.lblTempPoor_50.Name = "lblTempPoor_50"
        Me.lblTempPoor_50.Size = New System.Drawing.Size(24, 14)
        Me.lblTempPoor_50.TabIndex = 118
        Me.lblTempPoor_50.Text = "50"
        Me.lblTempPoor_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempPoor_20
        '
        Me.lblTempPoor_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempPoor_20.Location = New System.Drawing.Point(18, 65)
        Me.lblTempPoor_20.Name = "lblTempPoor_20"
        Me.lblTempPoor_20.Size = New System.Drawing.Size(24, 14)
        Me.lblTempPoor_20.TabIndex = 117
        Me.lblTempPoor_20.Text = "-20"
        Me.lblTempPoor_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'trbTempPoor
        '
        Me.trbTempPoor.LargeChange = 1
        Me.trbTempPoor.Location = New System.Drawing.Point(18, 31)
        Me.trbTempPoor.Maximum = 50
        Me.trbTempPoor.Minimum = -20
        Me.trbTempPoor.Name = "trbTempPoor"
        Me.trbTempPoor.Size = New System.Drawing.Size(318, 45)
        Me.trbTempPoor.TabIndex = 111
        Me.trbTempPoor.TickFrequency = 5
        Me.trbTempPoor.Value = 15
        '
        'lblTempCPoorVal
        '
        Me.lblTempCPoorVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempCPoorVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempCPoorVal.Location = New System.Drawing.Point(342, 23)
        Me.lblTempCPoorVal.Name = "lblTempCPoorVal"
        Me.lblTempCPoorVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempCPoorVal.TabIndex = 113
        Me.lblTempCPoorVal.Text = "0"
        Me.lblTempCPoorVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempFPoorVal
        '
        Me.lblTempFPoorVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempFPoorVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFPoorVal.Location = New System.Drawing.Point(342, 43)
        Me.lblTempFPoorVal.Name = "lblTempFPoorVal"
        Me.lblTempFPoorVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempFPoorVal.TabIndex = 114
        Me.lblTempFPoorVal.Text = "0"
        Me.lblTempFPoorVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempCPoor
        '
        Me.lblTempCPoor.AutoSize = True
        Me.lblTempCPoor.Location = New System.Drawing.Point(393, 25)
        Me.lblTempCPoor.Name = "lblTempCPoor"
        Me.lblTempCPoor.Size = New System.Drawing.Size(14, 14)
        Me.lblTempCPoor.TabIndex = 115
        Me.lblTempCPoor.Text = "C"
        '
        'lblTempFPoor
        '
        Me.lblTempFPoor.AutoSize = True
        Me.lblTempFPoor.Location = New System.Drawing.Point(395, 44)
        Me.lblTempFPoor.Name = "lblTempFPoor"
        Me.lblTempFPoor.Size = New System.Drawing.Size(13, 14)
        Me.lblTempFPoor.TabIndex = 116
        Me.lblTempFPoor.Text = "F"
        '
        'tabPressPoor
        '
        Me.tabPressPoor.BackColor = System.Drawing.Color.LightYellow
        Me.tabPressPoor.Controls.Add(Me.grpPressurePoorNight)
        Me.tabPressPoor.Controls.Add(Me.grpPressurePoorDay)
        Me.tabPressPoor.Controls.Add(Me.grpPressurePoorDawn)
        Me.tabPressPoor.Location = New System.Drawing.Point(4, 33)
        Me.tabPressPoor.Name = "tabPressPoor"
        Me.tabPressPoor.Size = New System.Drawing.Size(1186, 514)
        Me.tabPressPoor.TabIndex = 4
        Me.tabPressPoor.Text = "Pressure"
        '
        'grpPressurePoorNight
        '
        Me.grpPressurePoorNight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressurePoorNight.Controls.Add(Me.lblMbPoorNightVal)
        Me.grpPressurePoorNight.Controls.Add(Me.lblInHgPoorNightVal)
        Me.grpPressurePoorNight.Controls.Add(Me.lblMbPoorNight)
        Me.grpPressurePoorNight.Controls.Add(Me.lblInHgPoorNight)
        Me.grpPressurePoorNight.Controls.Add(Me.lbl1013PoorNight)
        Me.grpPressurePoorNight.Controls.Add(Me.lbl950PoorNight)
        Me.grpPressurePoorNight.Controls.Add(Me.lbl1050PoorNight)
        Me.grpPressurePoorNight.Controls.Add(Me.trbPressurePoorNight)
        Me.grpPressurePoorNight.ForeColor = System.Drawing.Color.Black
        Me.grpPressurePoorNight.Location = New System.Drawing.Point(13, 253)
        Me.grpPressurePoorNight.Name = "grpPressurePoorNight"
        Me.grpPressurePoorNight.Size = New System.Drawing.Size(893, 86)
        Me.grpPressurePoorNight.TabIndex = 130
        Me.grpPressurePoorNight.TabStop = False
        Me.grpPressurePoorNight.Text = "Pressure Night"
        '
        'lblMbPoorNightVal
        '
        Me.lblMbPoorNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbPoorNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbPoorNightVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbPoorNightVal.Name = "lblMbPoorNightVal"
        Me.lblMbPoorNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbPoorNightVal.TabIndex = 100
        Me.lblMbPoorNightVal.Text = "0"
        Me.lblMbPoorNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgPoorNightVal
        '
        Me.lblInHgPoorNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgPoorNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgPoorNightVal.Location = New System.Drawing.Point(769, 42)
        Me.lblInHgPoorNightVal.Name = "lblInHgPoorNightVal"
        Me.lblInHgPoorNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgPoorNightVal.TabIndex = 101
        Me.lblInHgPoorNightVal.Text = "0"
        Me.lblInHgPoorNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbPoorNight
        '
        Me.lblMbPoorNight.AutoSize = True
        Me.lblMbPoorNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbPoorNight.Location = New System.Drawing.Point(842, 20)
        Me.lblMbPoorNight.Name = "lblMbPoorNight"
        Me.lblMbPoorNight.Size = New System.Drawing.Size(26, 16)
        Me.lblMbPoorNight.TabIndex = 102
        Me.lblMbPoorNight.Text = "mb"
        '
        'lblInHgPoorNight
        '
        Me.lblInHgPoorNight.AutoSize = True
        Me.lblInHgPoorNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgPoorNight.Location = New System.Drawing.Point(842, 46)
        Me.lblInHgPoorNight.Name = "lblInHgPoorNight"
        Me.lblInHgPoorNight.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgPoorNight.TabIndex = 103
        Me.lblInHgPoorNight.Text = "inHg"
        '
        'lbl1013PoorNight
        '
        Me.lbl1013PoorNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013PoorNight.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013PoorNight.Name = "lbl1013PoorNight"
        Me.lbl1013PoorNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013PoorNight.TabIndex = 106
        Me.lbl1013PoorNight.Text = "1013"
        '
        'lbl950PoorNight
        '
        Me.lbl950PoorNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950PoorNight.Location = New System.Drawing.Point(19, 58)
        Me.lbl950PoorNight.Name = "lbl950PoorNight"
        Me.lbl950PoorNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl950PoorNight.TabIndex = 104
        Me.lbl950PoorNight.Text = "950"
        '
        'lbl1050PoorNight
        '
        Me.lbl1050PoorNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050PoorNight.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050PoorNight.Name = "lbl1050PoorNight"
        Me.lbl1050PoorNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050PoorNight.TabIndex = 105
        Me.lbl1050PoorNight.Text = "1050"
        '
        'trbPressurePoorNight
        '
        Me.trbPressurePoorNight.LargeChange = 1
        Me.trbPressurePoorNight.Location = New System.Drawing.Point(18, 25)
        Me.trbPressurePoorNight.Maximum = 1050
        Me.trbPressurePoorNight.Minimum = 950
        Me.trbPressurePoorNight.Name = "trbPressurePoorNight"
        Me.trbPressurePoorNight.Size = New System.Drawing.Size(745, 45)
        Me.trbPressurePoorNight.TabIndex = 98
        Me.trbPressurePoorNight.TickFrequency = 10
        Me.trbPressurePoorNight.Value = 1013
        '
        'grpPressurePoorDay
        '
        Me.grpPressurePoorDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressurePoorDay.Controls.Add(Me.lblMbPoorDayVal)
        Me.grpPressurePoorDay.Controls.Add(Me.lblInHgPoorDayVal)
        Me.grpPressurePoorDay.Controls.Add(Me.lblMbPoorDay)
        Me.grpPressurePoorDay.Controls.Add(Me.lblInHgPoorDay)
        Me.grpPressurePoorDay.Controls.Add(Me.lbl1013PoorDay)
        Me.grpPressurePoorDay.Controls.Add(Me.lbl950PoorDay)
        Me.grpPressurePoorDay.Controls.Add(Me.lbl1050PoorDay)
        Me.grpPressurePoorDay.Controls.Add(Me.trbPressurePoorDay)
        Me.grpPressurePoorDay.ForeColor = System.Drawing.Color.Black
        Me.grpPressurePoorDay.Location = New System.Drawing.Point(13, 133)
        Me.grpPressurePoorDay.Name = "grpPressurePoorDay"
        Me.grpPressurePoorDay.Size = New System.Drawing.Size(893, 86)
        Me.grpPressurePoorDay.TabIndex = 129
        Me.grpPressurePoorDay.TabStop = False
        Me.grpPressurePoorDay.Text = "Pressure Day"
        '
        'lblMbPoorDayVal
        '
        Me.lblMbPoorDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbPoorDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbPoorDayVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbPoorDayVal.Name = "lblMbPoorDayVal"
        Me.lblMbPoorDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbPoorDayVal.TabIndex = 100
        Me.lblMbPoorDayVal.Text = "0"
        Me.lblMbPoorDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgPoorDayVal
        '
        Me.lblInHgPoorDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgPoorDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgPoorDayVal.Location = New System.Drawing.Point(769, 42)
        Me.lblInHgPoorDayVal.Name = "lblInHgPoorDayVal"
        Me.lblInHgPoorDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgPoorDayVal.TabIndex = 101
        Me.lblInHgPoorDayVal.Text = "0"
        Me.lblInHgPoorDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbPoorDay
        '
        Me.lblMbPoorDay.AutoSize = True
        Me.lblMbPoorDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbPoorDay.Location = New System.Drawing.Point(842, 20)
        Me.lblMbPoorDay.Name = "lblMbPoorDay"
        Me.lblMbPoorDay.Size = New System.Drawing.Size(26, 16)
        Me.lblMbPoorDay.TabIndex = 102
        Me.lblMbPoorDay.Text = "mb"
        '
        'lblInHgPoorDay
        '
        Me.lblInHgPoorDay.AutoSize = True
        Me.lblInHgPoorDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgPoorDay.Location = New System.Drawing.Point(842, 46)
        Me.lblInHgPoorDay.Name = "lblInHgPoorDay"
        Me.lblInHgPoorDay.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgPoorDay.TabIndex = 103
        Me.lblInHgPoorDay.Text = "inHg"
        '
        'lbl1013PoorDay
        '
        Me.lbl1013PoorDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013PoorDay.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013PoorDay.Name = "lbl1013PoorDay"
        Me.lbl1013PoorDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013PoorDay.TabIndex = 106
        Me.lbl1013PoorDay.Text = "1013"
        '
        'lbl950PoorDay
        '
        Me.lbl950PoorDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950PoorDay.Location = New System.Drawing.Point(19, 58)
        Me.lbl950PoorDay.Name = "lbl950PoorDay"
        Me.lbl950PoorDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl950PoorDay.TabIndex = 104
        Me.lbl950PoorDay.Text = "950"
        '
        'lbl1050PoorDay
        '
        Me.lbl1050PoorDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050PoorDay.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050PoorDay.Name = "lbl1050PoorDay"
        Me.lbl1050PoorDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050PoorDay.TabIndex = 105
        Me.lbl1050PoorDay.Text = "1050"
        '
        'trbPressurePoorDay
        '
        Me.trbPressurePoorDay.LargeChange = 1
        Me.trbPressurePoorDay.Location = New System.Drawing.Point(18, 25)
        Me.trbPressurePoorDay.Maximum = 1050
        Me.trbPressurePoorDay.Minimum = 950
        Me.trbPressurePoorDay.Name = "trbPressurePoorDay"
        Me.trbPressurePoorDay.Size = New System.Drawing.Size(745, 45)
        Me.trbPressurePoorDay.TabIndex = 98
        Me.trbPressurePoorDay.TickFrequency = 10
        Me.trbPressurePoorDay.Value = 1013
        '
        'grpPressurePoorDawn
        '
        Me.grpPressurePoorDawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressurePoorDawn.Controls.Add(Me.lblMbPoorDawnVal)
        Me.grpPressurePoorDawn.Controls.Add(Me.lblInHgPoorDawnVal)
        Me.grpPressurePoorDawn.Controls.Add(Me.lblMbPoorDawn)
        Me.grpPressurePoorDawn.Controls.Add(Me.lblInHgPoorDawn)
        Me.grpPressurePoorDawn.Controls.Add(Me.lbl1013PoorDawn)
        Me.grpPressurePoorDawn.Controls.Add(Me.lbl950PoorDawn)
        Me.grpPressurePoorDawn.Controls.Add(Me.lbl1050PoorDawn)
        Me.grpPressurePoorDawn.Controls.Add(Me.trbPressurePoorDawn)
        Me.grpPressurePoorDawn.ForeColor = System.Drawing.Color.Black
        Me.grpPressurePoorDawn.Location = New System.Drawing.Point(13, 13)
        Me.grpPressurePoorDawn.Name = "grpPressurePoorDawn"
        Me.grpPressurePoorDawn.Size = New System.Drawing.Size(893, 86)
        Me.grpPressurePoorDawn.TabIndex = 128
        Me.grpPressurePoorDawn.TabStop = False
        Me.grpPressurePoorDawn.Text = "Pressure Dawn"
        '
        'lblMbPoorDawnVal
        '
        Me.lblMbPoorDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbPoorDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbPoorDawnVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbPoorDawnVal.Name = "lblMbPoorDawnVal"
        Me.lblMbPoorDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbPoorDawnVal.TabIndex = 100
        Me.lblMbPoorDawnVal.Text = "0"
        Me.lblMbPoorDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgPoorDawnVal
        '
        Me.lblInHgPoorDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgPoorDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgPoorDawnVal.Location = New System.Drawing.Point(769, 42)
        Me.lblInHgPoorDawnVal.Name = "lblInHgPoorDawnVal"
        Me.lblInHgPoorDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgPoorDawnVal.TabIndex = 101
        Me.lblInHgPoorDawnVal.Text = "0"
        Me.lblInHgPoorDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbPoorDawn
        '
        Me.lblMbPoorDawn.AutoSize = True
        Me.lblMbPoorDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbPoorDawn.Location = New System.Drawing.Point(842, 20)
        Me.lblMbPoorDawn.Name = "lblMbPoorDawn"
        Me.lblMbPoorDawn.Size = New System.Drawing.Size(26, 16)
        Me.lblMbPoorDawn.TabIndex = 102
        Me.lblMbPoorDawn.Text = "mb"
        '
        'lblInHgPoorDawn
        '
        Me.lblInHgPoorDawn.AutoSize = True
        Me.lblInHgPoorDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgPoorDawn.Location = New System.Drawing.Point(842, 46)
        Me.lblInHgPoorDawn.Name = "lblInHgPoorDawn"
        Me.lblInHgPoorDawn.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgPoorDawn.TabIndex = 103
        Me.lblInHgPoorDawn.Text = "inHg"
        '
        'lbl1013PoorDawn
        '
        Me.lbl1013PoorDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013PoorDawn.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013PoorDawn.Name = "lbl1013PoorDawn"
        Me.lbl1013PoorDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013PoorDawn.TabIndex = 106
        Me.lbl1013PoorDawn.Text = "1013"
        '
        'lbl950PoorDawn
        '
        Me.lbl950PoorDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950PoorDawn.Location = New System.Drawing.Point(19, 58)
        Me.lbl950PoorDawn.Name = "lbl950PoorDawn"
        Me.lbl950PoorDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl950PoorDawn.TabIndex = 104
        Me.lbl950PoorDawn.Text = "950"
        '
        'lbl1050PoorDawn
        '
        Me.lbl1050PoorDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050PoorDawn.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050PoorDawn.Name = "lbl1050PoorDawn"
        Me.lbl1050PoorDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050PoorDawn.TabIndex = 105
        Me.lbl1050PoorDawn.Text = "1050"
        '
        'trbPressurePoorDawn
        '
        Me.trbPressurePoorDawn.LargeChange = 1
        Me.trbPressurePoorDawn.Location = New System.Drawing.Point(18, 25)
        Me.trbPressurePoorDawn.Maximum = 1050
        Me.trbPressurePoorDawn.Minimum = 950
        Me.trbPressurePoorDawn.Name = "trbPressurePoorDawn"
        Me.trbPressurePoorDawn.Size = New System.Drawing.Size(745, 45)
        Me.trbPressurePoorDawn.TabIndex = 98
        Me.trbPressurePoorDawn.TickFrequency = 10
        Me.trbPressurePoorDawn.Value = 1013
        '
        'tabBad
        '
        Me.tabBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tabBad.Controls.Add(Me.tabWeatherBad)
        Me.tabBad.Location = New System.Drawing.Point(4, 33)
        Me.tabBad.Name = "tabBad"
        Me.tabBad.Size = New System.Drawing.Size(1206, 563)
        Me.tabBad.TabIndex = 3
        Me.tabBad.Text = "     BAD     "
        '
        'tabWeatherBad
        '
        Me.tabWeatherBad.Controls.Add(Me.tabWindBad)
        Me.tabWeatherBad.Controls.Add(Me.tabVisibilityBad)
        Me.tabWeatherBad.Controls.Add(Me.tabCloudsBad)
        Me.tabWeatherBad.Controls.Add(Me.tabTempBad)
        Me.tabWeatherBad.Controls.Add(Me.tabPressBad)
        Me.tabWeatherBad.Location = New System.Drawing.Point(6, 6)
        Me.tabWeatherBad.Name = "tabWeatherBad"
        Me.tabWeatherBad.SelectedIndex = 0
        Me.tabWeatherBad.Size = New System.Drawing.Size(1194, 551)
        Me.tabWeatherBad.TabIndex = 138
        '
        'tabWindBad
        '
        Me.tabWindBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tabWindBad.Controls.Add(Me.grpWindBad)
        Me.tabWindBad.Location = New System.Drawing.Point(4, 33)
        Me.tabWindBad.Name = "tabWindBad"
        Me.tabWindBad.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWindBad.Size = New System.Drawing.Size(1186, 514)
        Me.tabWindBad.TabIndex = 0
        Me.tabWindBad.Text = "Wind"
        '
        'tabVisibilityBad
        '
        Me.tabVisibilityBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tabVisibilityBad.Controls.Add(Me.grpVisibilityBad)
        Me.tabVisibilityBad.Location = New System.Drawing.Point(4, 33)
        Me.tabVisibilityBad.Name = "tabVisibilityBad"
        Me.tabVisibilityBad.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVisibilityBad.Size = New System.Drawing.Size(1186, 514)
        Me.tabVisibilityBad.TabIndex = 1
        Me.tabVisibilityBad.Text = "Visibility"
        '
        'tabCloudsBad
        '
        Me.tabCloudsBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tabCloudsBad.Controls.Add(Me.grpCloudBaseBad)
        Me.tabCloudsBad.Location = New System.Drawing.Point(4, 33)
        Me.tabCloudsBad.Name = "tabCloudsBad"
        Me.tabCloudsBad.Size = New System.Drawing.Size(1186, 514)
        Me.tabCloudsBad.TabIndex = 2
        Me.tabCloudsBad.Text = "Clouds"
        '
        'tabTempBad
        '
        Me.tabTempBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tabTempBad.Controls.Add(Me.grpTemperatureBad)
        Me.tabTempBad.Location = New System.Drawing.Point(4, 33)
        Me.tabTempBad.Name = "tabTempBad"
        Me.tabTempBad.Size = New System.Drawing.Size(1186, 514)
        Me.tabTempBad.TabIndex = 3
        Me.tabTempBad.Text = "Temperature"
        '
        'tabPressBad
        '
        Me.tabPressBad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tabPressBad.Controls.Add(Me.grpPressureBadNight)
        Me.tabPressBad.Controls.Add(Me.grpPressureBadDay)
        Me.tabPressBad.Controls.Add(Me.grpPressureBadDawn)
        Me.tabPressBad.Location = New System.Drawing.Point(4, 33)
        Me.tabPressBad.Name = "tabPressBad"
        Me.tabPressBad.Size = New System.Drawing.Size(1186, 514)
        Me.tabPressBad.TabIndex = 4
        Me.tabPressBad.Text = "Pressure"
        '
        'grpPressureBadNight
        '
        Me.grpPressureBadNight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureBadNight.Controls.Add(Me.lblMbBadNightVal)
        Me.grpPressureBadNight.Controls.Add(Me.lblInHgBadNightVal)
        Me.grpPressureBadNight.Controls.Add(Me.lblMbBadNight)
        Me.grpPressureBadNight.Controls.Add(Me.lblInHgBadNight)
        Me.grpPressureBadNight.Controls.Add(Me.lbl1013BadNight)
        Me.grpPressureBadNight.Controls.Add(Me.lbl950BadNight)
        Me.grpPressureBadNight.Controls.Add(Me.lbl1050BadNight)
        Me.grpPressureBadNight.Controls.Add(Me.trbPressureBadNight)
        Me.grpPressureBadNight.ForeColor = System.Drawing.Color.Black
        Me.grpPressureBadNight.Location = New System.Drawing.Point(13, 253)
        Me.grpPressureBadNight.Name = "grpPressureBadNight"
        Me.grpPressureBadNight.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureBadNight.TabIndex = 125
        Me.grpPressureBadNight.TabStop = False
        Me.grpPressureBadNight.Text = "Pressure Night"
        '
        'lblMbBadNightVal
        '
        Me.lblMbBadNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbBadNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbBadNightVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbBadNightVal.Name = "lblMbBadNightVal"
        Me.lblMbBadNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbBadNightVal.TabIndex = 100
        Me.lblMbBadNightVal.Text = "0"
        Me.lblMbBadNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgBadNightVal
        '
        Me.lblInHgBadNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgBadNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgBadNightVal.Location = New System.Drawing.Point(769, 41)
        Me.lblInHgBadNightVal.Name = "lblInHgBadNightVal"
        Me.lblInHgBadNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgBadNightVal.TabIndex = 101
        Me.lblInHgBadNightVal.Text = "0"
        Me.lblInHgBadNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbBadNight
        '
        Me.lblMbBadNight.AutoSize = True
        Me.lblMbBadNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbBadNight.Location = New System.Drawing.Point(842, 19)
        Me.lblMbBadNight.Name = "lblMbBadNight"
        Me.lblMbBadNight.Size = New System.Drawing.Size(26, 16)
        Me.lblMbBadNight.TabIndex = 102
        Me.lblMbBadNight.Text = "mb"
        '
        'lblInHgBadNight
        '
        Me.lblInHgBadNight.AutoSize = True
        Me.lblInHgBadNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgBadNight.Location = New System.Drawing.Point(842, 45)
        Me.lblInHgBadNight.Name = "lblInHgBadNight"
        Me.lblInHgBadNight.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgBadNight.TabIndex = 103
        Me.lblInHgBadNight.Text = "inHg"
        '
        'lbl1013BadNight
        '
        Me.lbl1013BadNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013BadNight.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013BadNight.Name = "lbl1013BadNight"
        Me.lbl1013BadNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013BadNight.TabIndex = 106
        Me.lbl1013BadNight.Text = "1013"
        '
        'lbl950BadNight
        '
        Me.lbl950BadNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950BadNight.Location = New System.Drawing.Point(19, 58)
    End Sub


#End Region

End Class
