Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class cntWeather
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    '''<summary>
    '''Required method for Designer support - do not modify
    '''the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        'lbl950GoodNight
        '
        Me.lbl950GoodNight.Text = "950"
        '
        'lblMbGoodNightVal
        '
        Me.lblMbGoodNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbGoodNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodNightVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbGoodNightVal.Name = "lblMbGoodNightVal"
        Me.lblMbGoodNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbGoodNightVal.TabIndex = 116
        Me.lblMbGoodNightVal.Text = "0"
        Me.lblMbGoodNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl1013GoodNight
        '
        Me.lbl1013GoodNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013GoodNight.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013GoodNight.Name = "lbl1013GoodNight"
        Me.lbl1013GoodNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013GoodNight.TabIndex = 122
        Me.lbl1013GoodNight.Text = "1013"
        '
        'lblInHgGoodNightVal
        '
        Me.lblInHgGoodNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgGoodNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodNightVal.Location = New System.Drawing.Point(769, 43)
        Me.lblInHgGoodNightVal.Name = "lblInHgGoodNightVal"
        Me.lblInHgGoodNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgGoodNightVal.TabIndex = 117
        Me.lblInHgGoodNightVal.Text = "0"
        Me.lblInHgGoodNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgGoodNight
        '
        Me.lblInHgGoodNight.AutoSize = True
        Me.lblInHgGoodNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodNight.Location = New System.Drawing.Point(842, 47)
        Me.lblInHgGoodNight.Name = "lblInHgGoodNight"
        Me.lblInHgGoodNight.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgGoodNight.TabIndex = 119
        Me.lblInHgGoodNight.Text = "inHg"
        '
        'lblMbGoodNight
        '
        Me.lblMbGoodNight.AutoSize = True
        Me.lblMbGoodNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodNight.Location = New System.Drawing.Point(842, 19)
        Me.lblMbGoodNight.Name = "lblMbGoodNight"
        Me.lblMbGoodNight.Size = New System.Drawing.Size(26, 16)
        Me.lblMbGoodNight.TabIndex = 118
        Me.lblMbGoodNight.Text = "mb"
        '
        'trbPressureGoodNight
        '
        Me.trbPressureGoodNight.LargeChange = 1
        Me.trbPressureGoodNight.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureGoodNight.Maximum = 1050
        Me.trbPressureGoodNight.Minimum = 950
        Me.trbPressureGoodNight.Name = "trbPressureGoodNight"
        Me.trbPressureGoodNight.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureGoodNight.TabIndex = 115
        Me.trbPressureGoodNight.TickFrequency = 10
        Me.trbPressureGoodNight.Value = 1013
        '
        'grpPressureGoodDawn
        '
        Me.grpPressureGoodDawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureGoodDawn.Controls.Add(Me.lblMbGoodDawnVal)
        Me.grpPressureGoodDawn.Controls.Add(Me.lblInHgGoodDawnVal)
        Me.grpPressureGoodDawn.Controls.Add(Me.lblMbGoodDawn)
        Me.grpPressureGoodDawn.Controls.Add(Me.lblInHgGoodDawn)
        Me.grpPressureGoodDawn.Controls.Add(Me.lbl1013GoodDawn)
        Me.grpPressureGoodDawn.Controls.Add(Me.lbl950GoodDawn)
        Me.grpPressureGoodDawn.Controls.Add(Me.lbl1050Good)
        Me.grpPressureGoodDawn.Controls.Add(Me.trbPressureGoodDawn)
        Me.grpPressureGoodDawn.ForeColor = System.Drawing.Color.Black
        Me.grpPressureGoodDawn.Location = New System.Drawing.Point(13, 13)
        Me.grpPressureGoodDawn.Name = "grpPressureGoodDawn"
        Me.grpPressureGoodDawn.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureGoodDawn.TabIndex = 133
        Me.grpPressureGoodDawn.TabStop = False
        Me.grpPressureGoodDawn.Text = "Pressure Dawn"
        '
        'lblMbGoodDawnVal
        '
        Me.lblMbGoodDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbGoodDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodDawnVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbGoodDawnVal.Name = "lblMbGoodDawnVal"
        Me.lblMbGoodDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbGoodDawnVal.TabIndex = 100
        Me.lblMbGoodDawnVal.Text = "0"
        Me.lblMbGoodDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgGoodDawnVal
        '
        Me.lblInHgGoodDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgGoodDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodDawnVal.Location = New System.Drawing.Point(769, 43)
        Me.lblInHgGoodDawnVal.Name = "lblInHgGoodDawnVal"
        Me.lblInHgGoodDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgGoodDawnVal.TabIndex = 101
        Me.lblInHgGoodDawnVal.Text = "0"
        Me.lblInHgGoodDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbGoodDawn
        '
        Me.lblMbGoodDawn.AutoSize = True
        Me.lblMbGoodDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbGoodDawn.Location = New System.Drawing.Point(842, 19)
        Me.lblMbGoodDawn.Name = "lblMbGoodDawn"
        Me.lblMbGoodDawn.Size = New System.Drawing.Size(26, 16)
        Me.lblMbGoodDawn.TabIndex = 102
        Me.lblMbGoodDawn.Text = "mb"
        '
        'lblInHgGoodDawn
        '
        Me.lblInHgGoodDawn.AutoSize = True
        Me.lblInHgGoodDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgGoodDawn.Location = New System.Drawing.Point(842, 47)
        Me.lblInHgGoodDawn.Name = "lblInHgGoodDawn"
        Me.lblInHgGoodDawn.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgGoodDawn.TabIndex = 103
        Me.lblInHgGoodDawn.Text = "inHg"
        '
        'lbl1013GoodDawn
        '
        Me.lbl1013GoodDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013GoodDawn.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013GoodDawn.Name = "lbl1013GoodDawn"
        Me.lbl1013GoodDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013GoodDawn.TabIndex = 106
        Me.lbl1013GoodDawn.Text = "1013"
        '
        'lbl950GoodDawn
        '
        Me.lbl950GoodDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950GoodDawn.Location = New System.Drawing.Point(19, 58)
        Me.lbl950GoodDawn.Name = "lbl950GoodDawn"
        Me.lbl950GoodDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl950GoodDawn.TabIndex = 104
        Me.lbl950GoodDawn.Text = "950"
        '
        'lbl1050Good
        '
        Me.lbl1050Good.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050Good.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050Good.Name = "lbl1050Good"
        Me.lbl1050Good.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050Good.TabIndex = 105
        Me.lbl1050Good.Text = "1050"
        '
        'trbPressureGoodDawn
        '
        Me.trbPressureGoodDawn.LargeChange = 1
        Me.trbPressureGoodDawn.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureGoodDawn.Maximum = 1050
        Me.trbPressureGoodDawn.Minimum = 950
        Me.trbPressureGoodDawn.Name = "trbPressureGoodDawn"
        Me.trbPressureGoodDawn.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureGoodDawn.TabIndex = 98
        Me.trbPressureGoodDawn.TickFrequency = 10
        Me.trbPressureGoodDawn.Value = 1013
        '
        'tabFair
        '
        Me.tabFair.BackColor = System.Drawing.Color.LightGreen
        Me.tabFair.Controls.Add(Me.tabWeatherFair)
        Me.tabFair.Location = New System.Drawing.Point(4, 33)
        Me.tabFair.Name = "tabFair"
        Me.tabFair.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFair.Size = New System.Drawing.Size(1206, 563)
        Me.tabFair.TabIndex = 1
        Me.tabFair.Text = "    FAIR    "
        '
        'tabWeatherFair
        '
        Me.tabWeatherFair.Controls.Add(Me.tabWindFair)
        Me.tabWeatherFair.Controls.Add(Me.tabVisibilityFair)
        Me.tabWeatherFair.Controls.Add(Me.tabCloudsFair)
        Me.tabWeatherFair.Controls.Add(Me.tabTempFair)
        Me.tabWeatherFair.Controls.Add(Me.tabPressFair)
        Me.tabWeatherFair.Location = New System.Drawing.Point(6, 6)
        Me.tabWeatherFair.Name = "tabWeatherFair"
        Me.tabWeatherFair.SelectedIndex = 0
        Me.tabWeatherFair.Size = New System.Drawing.Size(1194, 551)
        Me.tabWeatherFair.TabIndex = 137
        '
        'tabWindFair
        '
        Me.tabWindFair.BackColor = System.Drawing.Color.LightGreen
        Me.tabWindFair.Controls.Add(Me.grpWindFair)
        Me.tabWindFair.Location = New System.Drawing.Point(4, 33)
        Me.tabWindFair.Name = "tabWindFair"
        Me.tabWindFair.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWindFair.Size = New System.Drawing.Size(1186, 514)
        Me.tabWindFair.TabIndex = 0
        Me.tabWindFair.Text = "Wind"
        '
        'grpWindFair
        '
        Me.grpWindFair.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpWindFair.Controls.Add(Me.lblWindSpdFair_10)
        Me.grpWindFair.Controls.Add(Me.lblWindSpdFair_20)
        Me.grpWindFair.Controls.Add(Me.lblWindDirFair)
        Me.grpWindFair.Controls.Add(Me.lblWindSpdFair_30)
        Me.grpWindFair.Controls.Add(Me.lblWindVelFair)
        Me.grpWindFair.Controls.Add(Me.lblWindSpdFair_0)
        Me.grpWindFair.Controls.Add(Me.trbWindVelFair)
        Me.grpWindFair.Controls.Add(Me.dlcWindDirFair)
        Me.grpWindFair.ForeColor = System.Drawing.Color.Black
        Me.grpWindFair.Location = New System.Drawing.Point(6, 7)
        Me.grpWindFair.Name = "grpWindFair"
        Me.grpWindFair.Size = New System.Drawing.Size(240, 344)
        Me.grpWindFair.TabIndex = 132
        Me.grpWindFair.TabStop = False
        Me.grpWindFair.Text = "Wind"
        '
        'lblWindSpdFair_10
        '
        Me.lblWindSpdFair_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdFair_10.Location = New System.Drawing.Point(79, 254)
        Me.lblWindSpdFair_10.Name = "lblWindSpdFair_10"
        Me.lblWindSpdFair_10.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdFair_10.TabIndex = 112
        Me.lblWindSpdFair_10.Text = "10"
        '
        'lblWindSpdFair_20
        '
        Me.lblWindSpdFair_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdFair_20.Location = New System.Drawing.Point(137, 254)
        Me.lblWindSpdFair_20.Name = "lblWindSpdFair_20"
        Me.lblWindSpdFair_20.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdFair_20.TabIndex = 111
        Me.lblWindSpdFair_20.Text = "20"
        '
        'lblWindDirFair
        '
        Me.lblWindDirFair.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindDirFair.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindDirFair.Location = New System.Drawing.Point(71, 90)
        Me.lblWindDirFair.Name = "lblWindDirFair"
        Me.lblWindDirFair.Size = New System.Drawing.Size(92, 26)
        Me.lblWindDirFair.TabIndex = 78
        Me.lblWindDirFair.Text = "360 deg"
        Me.lblWindDirFair.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindSpdFair_30
        '
        Me.lblWindSpdFair_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdFair_30.Location = New System.Drawing.Point(192, 254)
        Me.lblWindSpdFair_30.Name = "lblWindSpdFair_30"
        Me.lblWindSpdFair_30.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdFair_30.TabIndex = 110
        Me.lblWindSpdFair_30.Text = "30"
        '
        'lblWindVelFair
        '
        Me.lblWindVelFair.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindVelFair.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindVelFair.Location = New System.Drawing.Point(71, 117)
        Me.lblWindVelFair.Name = "lblWindVelFair"
        Me.lblWindVelFair.Size = New System.Drawing.Size(92, 26)
        Me.lblWindVelFair.TabIndex = 80
        Me.lblWindVelFair.Text = "0 kts"
        Me.lblWindVelFair.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWindSpdFair_0
        '
        Me.lblWindSpdFair_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindSpdFair_0.Location = New System.Drawing.Point(26, 254)
        Me.lblWindSpdFair_0.Name = "lblWindSpdFair_0"
        Me.lblWindSpdFair_0.Size = New System.Drawing.Size(20, 14)
        Me.lblWindSpdFair_0.TabIndex = 109
        Me.lblWindSpdFair_0.Text = "0"
        '
        'trbWindVelFair
        '
        Me.trbWindVelFair.Location = New System.Drawing.Point(19, 217)
        Me.trbWindVelFair.Maximum = 30
        Me.trbWindVelFair.Name = "trbWindVelFair"
        Me.trbWindVelFair.Size = New System.Drawing.Size(196, 45)
        Me.trbWindVelFair.TabIndex = 81
        Me.trbWindVelFair.TickFrequency = 10
        Me.trbWindVelFair.Value = 10
        '
        'dlcWindDirFair
        '
        Me.dlcWindDirFair.Angle = 360!
        Me.dlcWindDirFair.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dlcWindDirFair.DialColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dlcWindDirFair.DialHeight = 1
        Me.dlcWindDirFair.ForeColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirFair.Intervals = 360
        Me.dlcWindDirFair.Level = 100
        Me.dlcWindDirFair.Location = New System.Drawing.Point(19, 19)
        Me.dlcWindDirFair.Maximum = 359
        Me.dlcWindDirFair.Minimum = 0
        Me.dlcWindDirFair.Name = "dlcWindDirFair"
        Me.dlcWindDirFair.NeedleColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirFair.NeedleLength = 30
        Me.dlcWindDirFair.NeedleWidth = 3
        Me.dlcWindDirFair.RangeIndicator = True
        Me.dlcWindDirFair.RangeIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirFair.RangeIndicatorWidth = 5
        Me.dlcWindDirFair.RangeOutIndicatorColor = System.Drawing.Color.LimeGreen
        Me.dlcWindDirFair.ShowLevel = True
        Me.dlcWindDirFair.Size = New System.Drawing.Size(196, 192)
        Me.dlcWindDirFair.TabIndex = 77
        Me.dlcWindDirFair.TextAlign = MIL.Controls.TextAlign.BottomCenter
        Me.dlcWindDirFair.TextFormat = ""
        '
        'tabVisibilityFair
        '
        Me.tabVisibilityFair.BackColor = System.Drawing.Color.LightGreen
        Me.tabVisibilityFair.Controls.Add(Me.grpVisibilityFair)
        Me.tabVisibilityFair.Location = New System.Drawing.Point(4, 33)
        Me.tabVisibilityFair.Name = "tabVisibilityFair"
        Me.tabVisibilityFair.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVisibilityFair.Size = New System.Drawing.Size(1186, 514)
        Me.tabVisibilityFair.TabIndex = 1
        Me.tabVisibilityFair.Text = "Visibility"
        '
        'grpVisibilityFair
        '
        Me.grpVisibilityFair.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpVisibilityFair.Controls.Add(Me.lblVisMFair)
        Me.grpVisibilityFair.Controls.Add(Me.lblVisFFair)
        Me.grpVisibilityFair.Controls.Add(Me.lblMeterFair)
        Me.grpVisibilityFair.Controls.Add(Me.lblFeetFair)
        Me.grpVisibilityFair.Controls.Add(Me.lblVisFair_0)
        Me.grpVisibilityFair.Controls.Add(Me.lblVisFair_5)
        Me.grpVisibilityFair.Controls.Add(Me.lblVisFair_10)
        Me.grpVisibilityFair.Controls.Add(Me.trbVisibilityFair)
        Me.grpVisibilityFair.ForeColor = System.Drawing.Color.Black
        Me.grpVisibilityFair.Location = New System.Drawing.Point(7, 7)
        Me.grpVisibilityFair.Name = "grpVisibilityFair"
        Me.grpVisibilityFair.Size = New System.Drawing.Size(486, 100)
        Me.grpVisibilityFair.TabIndex = 134
        Me.grpVisibilityFair.TabStop = False
        Me.grpVisibilityFair.Text = "Visibility"
        '
        'lblVisMFair
        '
        Me.lblVisMFair.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisMFair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisMFair.Location = New System.Drawing.Point(346, 23)
        Me.lblVisMFair.Name = "lblVisMFair"
        Me.lblVisMFair.Size = New System.Drawing.Size(70, 18)
        Me.lblVisMFair.TabIndex = 91
        Me.lblVisMFair.Text = "0"
        Me.lblVisMFair.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVisFFair
        '
        Me.lblVisFFair.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVisFFair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFFair.Location = New System.Drawing.Point(346, 43)
        Me.lblVisFFair.Name = "lblVisFFair"
        Me.lblVisFFair.Size = New System.Drawing.Size(70, 18)
        Me.lblVisFFair.TabIndex = 92
        Me.lblVisFFair.Text = "0"
        Me.lblVisFFair.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMeterFair
        '
        Me.lblMeterFair.AutoSize = True
        Me.lblMeterFair.Location = New System.Drawing.Point(416, 25)
        Me.lblMeterFair.Name = "lblMeterFair"
        Me.lblMeterFair.Size = New System.Drawing.Size(63, 24)
        Me.lblMeterFair.TabIndex = 93
        Me.lblMeterFair.Text = "meter"
        '
        'lblFeetFair
        '
        Me.lblFeetFair.AutoSize = True
        Me.lblFeetFair.Location = New System.Drawing.Point(418, 44)
        Me.lblFeetFair.Name = "lblFeetFair"
        Me.lblFeetFair.Size = New System.Drawing.Size(46, 24)
        Me.lblFeetFair.TabIndex = 94
        Me.lblFeetFair.Text = "feet"
        '
        'lblVisFair_0
        '
        Me.lblVisFair_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFair_0.Location = New System.Drawing.Point(23, 63)
        Me.lblVisFair_0.Name = "lblVisFair_0"
        Me.lblVisFair_0.Size = New System.Drawing.Size(32, 14)
        Me.lblVisFair_0.TabIndex = 95
        Me.lblVisFair_0.Text = "0km"
        '
        'lblVisFair_5
        '
        Me.lblVisFair_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFair_5.Location = New System.Drawing.Point(158, 63)
        Me.lblVisFair_5.Name = "lblVisFair_5"
        Me.lblVisFair_5.Size = New System.Drawing.Size(32, 14)
        Me.lblVisFair_5.TabIndex = 97
        Me.lblVisFair_5.Text = "5km"
        '
        'lblVisFair_10
        '
        Me.lblVisFair_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisFair_10.Location = New System.Drawing.Point(286, 63)
        Me.lblVisFair_10.Name = "lblVisFair_10"
        Me.lblVisFair_10.Size = New System.Drawing.Size(32, 14)
        Me.lblVisFair_10.TabIndex = 96
        Me.lblVisFair_10.Text = "10km"
        '
        'trbVisibilityFair
        '
        Me.trbVisibilityFair.LargeChange = 100
        Me.trbVisibilityFair.Location = New System.Drawing.Point(22, 31)
        Me.trbVisibilityFair.Maximum = 11000
        Me.trbVisibilityFair.Name = "trbVisibilityFair"
        Me.trbVisibilityFair.Size = New System.Drawing.Size(318, 45)
        Me.trbVisibilityFair.SmallChange = 100
        Me.trbVisibilityFair.TabIndex = 89
        Me.trbVisibilityFair.TickFrequency = 1000
        '
        'tabCloudsFair
        '
        Me.tabCloudsFair.BackColor = System.Drawing.Color.LightGreen
        Me.tabCloudsFair.Controls.Add(Me.grpCloudBaseFair)
        Me.tabCloudsFair.Location = New System.Drawing.Point(4, 33)
        Me.tabCloudsFair.Name = "tabCloudsFair"
        Me.tabCloudsFair.Size = New System.Drawing.Size(1186, 514)
        Me.tabCloudsFair.TabIndex = 2
        Me.tabCloudsFair.Text = "Clouds"
        '
        'grpCloudBaseFair
        '
        Me.grpCloudBaseFair.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpCloudBaseFair.Controls.Add(Me.lblCloudFair_0)
        Me.grpCloudBaseFair.Controls.Add(Me.lblCloudFair_10)
        Me.grpCloudBaseFair.Controls.Add(Me.lblCloudFair_5)
        Me.grpCloudBaseFair.Controls.Add(Me.lblCloudFairVal)
        Me.grpCloudBaseFair.Controls.Add(Me.trbCloudBaseFair)
        Me.grpCloudBaseFair.ForeColor = System.Drawing.Color.Black
        Me.grpCloudBaseFair.Location = New System.Drawing.Point(10, 7)
        Me.grpCloudBaseFair.Name = "grpCloudBaseFair"
        Me.grpCloudBaseFair.Size = New System.Drawing.Size(186, 344)
        Me.grpCloudBaseFair.TabIndex = 135
        Me.grpCloudBaseFair.TabStop = False
        Me.grpCloudBaseFair.Text = "Cloud Base"
        '
        'lblCloudFair_0
        '
        Me.lblCloudFair_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudFair_0.Location = New System.Drawing.Point(114, 317)
        Me.lblCloudFair_0.Name = "lblCloudFair_0"
        Me.lblCloudFair_0.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudFair_0.TabIndex = 85
        Me.lblCloudFair_0.Text = "0"
        '
        'lblCloudFair_10
        '
        Me.lblCloudFair_10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudFair_10.Location = New System.Drawing.Point(114, 26)
        Me.lblCloudFair_10.Name = "lblCloudFair_10"
        Me.lblCloudFair_10.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudFair_10.TabIndex = 86
        Me.lblCloudFair_10.Text = "10000"
        '
        'lblCloudFair_5
        '
        Me.lblCloudFair_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudFair_5.Location = New System.Drawing.Point(113, 173)
        Me.lblCloudFair_5.Name = "lblCloudFair_5"
        Me.lblCloudFair_5.Size = New System.Drawing.Size(40, 14)
        Me.lblCloudFair_5.TabIndex = 87
        Me.lblCloudFair_5.Text = "5000"
        '
        'lblCloudFairVal
        '
        Me.lblCloudFairVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCloudFairVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloudFairVal.Location = New System.Drawing.Point(15, 315)
        Me.lblCloudFairVal.Name = "lblCloudFairVal"
        Me.lblCloudFairVal.Size = New System.Drawing.Size(50, 18)
        Me.lblCloudFairVal.TabIndex = 88
        Me.lblCloudFairVal.Text = "0"
        Me.lblCloudFairVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'trbCloudBaseFair
        '
        Me.trbCloudBaseFair.Location = New System.Drawing.Point(78, 20)
        Me.trbCloudBaseFair.Maximum = 1000
        Me.trbCloudBaseFair.Name = "trbCloudBaseFair"
        Me.trbCloudBaseFair.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbCloudBaseFair.Size = New System.Drawing.Size(45, 318)
        Me.trbCloudBaseFair.TabIndex = 83
        Me.trbCloudBaseFair.TickFrequency = 100
        '
        'tabTempFair
        '
        Me.tabTempFair.BackColor = System.Drawing.Color.LightGreen
        Me.tabTempFair.Controls.Add(Me.grpTemperatureFair)
        Me.tabTempFair.Location = New System.Drawing.Point(4, 33)
        Me.tabTempFair.Name = "tabTempFair"
        Me.tabTempFair.Size = New System.Drawing.Size(1186, 514)
        Me.tabTempFair.TabIndex = 3
        Me.tabTempFair.Text = "Temperature"
        '
        'grpTemperatureFair
        '
        Me.grpTemperatureFair.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFair_15)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFair_30)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFair_0)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFair_50)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFair_20)
        Me.grpTemperatureFair.Controls.Add(Me.trbTempFair)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempCFairVal)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFFairVal)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempCFair)
        Me.grpTemperatureFair.Controls.Add(Me.lblTempFFair)
        Me.grpTemperatureFair.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTemperatureFair.ForeColor = System.Drawing.Color.Black
        Me.grpTemperatureFair.Location = New System.Drawing.Point(6, 7)
        Me.grpTemperatureFair.Name = "grpTemperatureFair"
        Me.grpTemperatureFair.Size = New System.Drawing.Size(454, 100)
        Me.grpTemperatureFair.TabIndex = 131
        Me.grpTemperatureFair.TabStop = False
        Me.grpTemperatureFair.Text = "Temperature"
        '
        'lblTempFair_15
        '
        Me.lblTempFair_15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFair_15.Location = New System.Drawing.Point(166, 65)
        Me.lblTempFair_15.Name = "lblTempFair_15"
        Me.lblTempFair_15.Size = New System.Drawing.Size(24, 14)
        Me.lblTempFair_15.TabIndex = 121
        Me.lblTempFair_15.Text = "15"
        Me.lblTempFair_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempFair_30
        '
        Me.lblTempFair_30.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFair_30.Location = New System.Drawing.Point(229, 65)
        Me.lblTempFair_30.Name = "lblTempFair_30"
        Me.lblTempFair_30.Size = New System.Drawing.Size(24, 14)
        Me.lblTempFair_30.TabIndex = 120
        Me.lblTempFair_30.Text = "30"
        Me.lblTempFair_30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempFair_0
        '
        Me.lblTempFair_0.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFair_0.Location = New System.Drawing.Point(104, 65)
        Me.lblTempFair_0.Name = "lblTempFair_0"
        Me.lblTempFair_0.Size = New System.Drawing.Size(24, 14)
        Me.lblTempFair_0.TabIndex = 119
        Me.lblTempFair_0.Text = "0"
        Me.lblTempFair_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempFair_50
        '
        Me.lblTempFair_50.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFair_50.Location = New System.Drawing.Point(311, 65)
        Me.lblTempFair_50.Name = "lblTempFair_50"
        Me.lblTempFair_50.Size = New System.Drawing.Size(24, 14)
        Me.lblTempFair_50.TabIndex = 118
        Me.lblTempFair_50.Text = "50"
        Me.lblTempFair_50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTempFair_20
        '
        Me.lblTempFair_20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFair_20.Location = New System.Drawing.Point(18, 65)
        Me.lblTempFair_20.Name = "lblTempFair_20"
        Me.lblTempFair_20.Size = New System.Drawing.Size(24, 14)
        Me.lblTempFair_20.TabIndex = 117
        Me.lblTempFair_20.Text = "-20"
        Me.lblTempFair_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'trbTempFair
        '
        Me.trbTempFair.LargeChange = 1
        Me.trbTempFair.Location = New System.Drawing.Point(18, 31)
        Me.trbTempFair.Maximum = 50
        Me.trbTempFair.Minimum = -20
        Me.trbTempFair.Name = "trbTempFair"
        Me.trbTempFair.Size = New System.Drawing.Size(318, 45)
        Me.trbTempFair.TabIndex = 111
        Me.trbTempFair.TickFrequency = 5
        Me.trbTempFair.Value = 15
        '
        'lblTempCFairVal
        '
        Me.lblTempCFairVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempCFairVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempCFairVal.Location = New System.Drawing.Point(342, 23)
        Me.lblTempCFairVal.Name = "lblTempCFairVal"
        Me.lblTempCFairVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempCFairVal.TabIndex = 113
        Me.lblTempCFairVal.Text = "0"
        Me.lblTempCFairVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempFFairVal
        '
        Me.lblTempFFairVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempFFairVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempFFairVal.Location = New System.Drawing.Point(342, 43)
        Me.lblTempFFairVal.Name = "lblTempFFairVal"
        Me.lblTempFFairVal.Size = New System.Drawing.Size(50, 18)
        Me.lblTempFFairVal.TabIndex = 114
        Me.lblTempFFairVal.Text = "0"
        Me.lblTempFFairVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTempCFair
        '
        Me.lblTempCFair.AutoSize = True
        Me.lblTempCFair.Location = New System.Drawing.Point(393, 25)
        Me.lblTempCFair.Name = "lblTempCFair"
        Me.lblTempCFair.Size = New System.Drawing.Size(14, 14)
        Me.lblTempCFair.TabIndex = 115
        Me.lblTempCFair.Text = "C"
        '
        'lblTempFFair
        '
        Me.lblTempFFair.AutoSize = True
        Me.lblTempFFair.Location = New System.Drawing.Point(395, 44)
        Me.lblTempFFair.Name = "lblTempFFair"
        Me.lblTempFFair.Size = New System.Drawing.Size(13, 14)
        Me.lblTempFFair.TabIndex = 116
        Me.lblTempFFair.Text = "F"
        '
        'tabPressFair
        '
        Me.tabPressFair.BackColor = System.Drawing.Color.LightGreen
        Me.tabPressFair.Controls.Add(Me.grpPressureFairNight)
        Me.tabPressFair.Controls.Add(Me.grpPressureFairDay)
        Me.tabPressFair.Controls.Add(Me.grpPressureFairDawn)
        Me.tabPressFair.Location = New System.Drawing.Point(4, 33)
        Me.tabPressFair.Name = "tabPressFair"
        Me.tabPressFair.Size = New System.Drawing.Size(1186, 514)
        Me.tabPressFair.TabIndex = 4
        Me.tabPressFair.Text = "Pressure"
        '
        'grpPressureFairNight
        '
        Me.grpPressureFairNight.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureFairNight.Controls.Add(Me.lblMbFairNightVal)
        Me.grpPressureFairNight.Controls.Add(Me.lblInHgFairNightVal)
        Me.grpPressureFairNight.Controls.Add(Me.lblMbFairNight)
        Me.grpPressureFairNight.Controls.Add(Me.lblInHgFairNight)
        Me.grpPressureFairNight.Controls.Add(Me.lbl1013FairNight)
        Me.grpPressureFairNight.Controls.Add(Me.lbl950FairNight)
        Me.grpPressureFairNight.Controls.Add(Me.lbl1050FairNight)
        Me.grpPressureFairNight.Controls.Add(Me.trbPressureFairNight)
        Me.grpPressureFairNight.ForeColor = System.Drawing.Color.Black
        Me.grpPressureFairNight.Location = New System.Drawing.Point(13, 253)
        Me.grpPressureFairNight.Name = "grpPressureFairNight"
        Me.grpPressureFairNight.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureFairNight.TabIndex = 134
        Me.grpPressureFairNight.TabStop = False
        Me.grpPressureFairNight.Text = "Pressure Night"
        '
        'lblMbFairNightVal
        '
        Me.lblMbFairNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbFairNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbFairNightVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbFairNightVal.Name = "lblMbFairNightVal"
        Me.lblMbFairNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbFairNightVal.TabIndex = 100
        Me.lblMbFairNightVal.Text = "0"
        Me.lblMbFairNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgFairNightVal
        '
        Me.lblInHgFairNightVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgFairNightVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgFairNightVal.Location = New System.Drawing.Point(769, 42)
        Me.lblInHgFairNightVal.Name = "lblInHgFairNightVal"
        Me.lblInHgFairNightVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgFairNightVal.TabIndex = 101
        Me.lblInHgFairNightVal.Text = "0"
        Me.lblInHgFairNightVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbFairNight
        '
        Me.lblMbFairNight.AutoSize = True
        Me.lblMbFairNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbFairNight.Location = New System.Drawing.Point(842, 19)
        Me.lblMbFairNight.Name = "lblMbFairNight"
        Me.lblMbFairNight.Size = New System.Drawing.Size(26, 16)
        Me.lblMbFairNight.TabIndex = 102
        Me.lblMbFairNight.Text = "mb"
        '
        'lblInHgFairNight
        '
        Me.lblInHgFairNight.AutoSize = True
        Me.lblInHgFairNight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgFairNight.Location = New System.Drawing.Point(842, 46)
        Me.lblInHgFairNight.Name = "lblInHgFairNight"
        Me.lblInHgFairNight.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgFairNight.TabIndex = 103
        Me.lblInHgFairNight.Text = "inHg"
        '
        'lbl1013FairNight
        '
        Me.lbl1013FairNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013FairNight.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013FairNight.Name = "lbl1013FairNight"
        Me.lbl1013FairNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013FairNight.TabIndex = 106
        Me.lbl1013FairNight.Text = "1013"
        '
        'lbl950FairNight
        '
        Me.lbl950FairNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950FairNight.Location = New System.Drawing.Point(19, 58)
        Me.lbl950FairNight.Name = "lbl950FairNight"
        Me.lbl950FairNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl950FairNight.TabIndex = 104
        Me.lbl950FairNight.Text = "950"
        '
        'lbl1050FairNight
        '
        Me.lbl1050FairNight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050FairNight.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050FairNight.Name = "lbl1050FairNight"
        Me.lbl1050FairNight.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050FairNight.TabIndex = 105
        Me.lbl1050FairNight.Text = "1050"
        '
        'trbPressureFairNight
        '
        Me.trbPressureFairNight.LargeChange = 1
        Me.trbPressureFairNight.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureFairNight.Maximum = 1050
        Me.trbPressureFairNight.Minimum = 950
        Me.trbPressureFairNight.Name = "trbPressureFairNight"
        Me.trbPressureFairNight.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureFairNight.TabIndex = 98
        Me.trbPressureFairNight.TickFrequency = 10
        Me.trbPressureFairNight.Value = 1013
        '
        'grpPressureFairDay
        '
        Me.grpPressureFairDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureFairDay.Controls.Add(Me.lblMbFairDayVal)
        Me.grpPressureFairDay.Controls.Add(Me.lblInHgFairDayVal)
        Me.grpPressureFairDay.Controls.Add(Me.lblMbFairDay)
        Me.grpPressureFairDay.Controls.Add(Me.lblInHgFairDay)
        Me.grpPressureFairDay.Controls.Add(Me.lbl1013FairDay)
        Me.grpPressureFairDay.Controls.Add(Me.lbl950FairDay)
        Me.grpPressureFairDay.Controls.Add(Me.lbl1050FairDay)
        Me.grpPressureFairDay.Controls.Add(Me.trbPressureFairDay)
        Me.grpPressureFairDay.ForeColor = System.Drawing.Color.Black
        Me.grpPressureFairDay.Location = New System.Drawing.Point(13, 133)
        Me.grpPressureFairDay.Name = "grpPressureFairDay"
        Me.grpPressureFairDay.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureFairDay.TabIndex = 134
        Me.grpPressureFairDay.TabStop = False
        Me.grpPressureFairDay.Text = "Pressure Day"
        '
        'lblMbFairDayVal
        '
        Me.lblMbFairDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbFairDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbFairDayVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbFairDayVal.Name = "lblMbFairDayVal"
        Me.lblMbFairDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbFairDayVal.TabIndex = 100
        Me.lblMbFairDayVal.Text = "0"
        Me.lblMbFairDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgFairDayVal
        '
        Me.lblInHgFairDayVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgFairDayVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgFairDayVal.Location = New System.Drawing.Point(769, 42)
        Me.lblInHgFairDayVal.Name = "lblInHgFairDayVal"
        Me.lblInHgFairDayVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgFairDayVal.TabIndex = 101
        Me.lblInHgFairDayVal.Text = "0"
        Me.lblInHgFairDayVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbFairDay
        '
        Me.lblMbFairDay.AutoSize = True
        Me.lblMbFairDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbFairDay.Location = New System.Drawing.Point(842, 19)
        Me.lblMbFairDay.Name = "lblMbFairDay"
        Me.lblMbFairDay.Size = New System.Drawing.Size(26, 16)
        Me.lblMbFairDay.TabIndex = 102
        Me.lblMbFairDay.Text = "mb"
        '
        'lblInHgFairDay
        '
        Me.lblInHgFairDay.AutoSize = True
        Me.lblInHgFairDay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgFairDay.Location = New System.Drawing.Point(842, 46)
        Me.lblInHgFairDay.Name = "lblInHgFairDay"
        Me.lblInHgFairDay.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgFairDay.TabIndex = 103
        Me.lblInHgFairDay.Text = "inHg"
        '
        'lbl1013FairDay
        '
        Me.lbl1013FairDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013FairDay.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013FairDay.Name = "lbl1013FairDay"
        Me.lbl1013FairDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013FairDay.TabIndex = 106
        Me.lbl1013FairDay.Text = "1013"
        '
        'lbl950FairDay
        '
        Me.lbl950FairDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950FairDay.Location = New System.Drawing.Point(19, 58)
        Me.lbl950FairDay.Name = "lbl950FairDay"
        Me.lbl950FairDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl950FairDay.TabIndex = 104
        Me.lbl950FairDay.Text = "950"
        '
        'lbl1050FairDay
        '
        Me.lbl1050FairDay.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050FairDay.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050FairDay.Name = "lbl1050FairDay"
        Me.lbl1050FairDay.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050FairDay.TabIndex = 105
        Me.lbl1050FairDay.Text = "1050"
        '
        'trbPressureFairDay
        '
        Me.trbPressureFairDay.LargeChange = 1
        Me.trbPressureFairDay.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureFairDay.Maximum = 1050
        Me.trbPressureFairDay.Minimum = 950
        Me.trbPressureFairDay.Name = "trbPressureFairDay"
        Me.trbPressureFairDay.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureFairDay.TabIndex = 98
        Me.trbPressureFairDay.TickFrequency = 10
        Me.trbPressureFairDay.Value = 1013
        '
        'grpPressureFairDawn
        '
        Me.grpPressureFairDawn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grpPressureFairDawn.Controls.Add(Me.lblMbFairDawnVal)
        Me.grpPressureFairDawn.Controls.Add(Me.lblInHgFairDawnVal)
        Me.grpPressureFairDawn.Controls.Add(Me.lblMbFairDawn)
        Me.grpPressureFairDawn.Controls.Add(Me.lblInHgFairDawn)
        Me.grpPressureFairDawn.Controls.Add(Me.lbl1013FairDawn)
        Me.grpPressureFairDawn.Controls.Add(Me.lbl950FairDawn)
        Me.grpPressureFairDawn.Controls.Add(Me.lbl1050FairDawn)
        Me.grpPressureFairDawn.Controls.Add(Me.trbPressureFairDawn)
        Me.grpPressureFairDawn.ForeColor = System.Drawing.Color.Black
        Me.grpPressureFairDawn.Location = New System.Drawing.Point(13, 13)
        Me.grpPressureFairDawn.Name = "grpPressureFairDawn"
        Me.grpPressureFairDawn.Size = New System.Drawing.Size(893, 86)
        Me.grpPressureFairDawn.TabIndex = 133
        Me.grpPressureFairDawn.TabStop = False
        Me.grpPressureFairDawn.Text = "Pressure Dawn"
        '
        'lblMbFairDawnVal
        '
        Me.lblMbFairDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMbFairDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbFairDawnVal.Location = New System.Drawing.Point(769, 16)
        Me.lblMbFairDawnVal.Name = "lblMbFairDawnVal"
        Me.lblMbFairDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblMbFairDawnVal.TabIndex = 100
        Me.lblMbFairDawnVal.Text = "0"
        Me.lblMbFairDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblInHgFairDawnVal
        '
        Me.lblInHgFairDawnVal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInHgFairDawnVal.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgFairDawnVal.Location = New System.Drawing.Point(769, 42)
        Me.lblInHgFairDawnVal.Name = "lblInHgFairDawnVal"
        Me.lblInHgFairDawnVal.Size = New System.Drawing.Size(70, 24)
        Me.lblInHgFairDawnVal.TabIndex = 101
        Me.lblInHgFairDawnVal.Text = "0"
        Me.lblInHgFairDawnVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMbFairDawn
        '
        Me.lblMbFairDawn.AutoSize = True
        Me.lblMbFairDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMbFairDawn.Location = New System.Drawing.Point(842, 19)
        Me.lblMbFairDawn.Name = "lblMbFairDawn"
        Me.lblMbFairDawn.Size = New System.Drawing.Size(26, 16)
        Me.lblMbFairDawn.TabIndex = 102
        Me.lblMbFairDawn.Text = "mb"
        '
        'lblInHgFairDawn
        '
        Me.lblInHgFairDawn.AutoSize = True
        Me.lblInHgFairDawn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInHgFairDawn.Location = New System.Drawing.Point(842, 46)
        Me.lblInHgFairDawn.Name = "lblInHgFairDawn"
        Me.lblInHgFairDawn.Size = New System.Drawing.Size(34, 16)
        Me.lblInHgFairDawn.TabIndex = 103
        Me.lblInHgFairDawn.Text = "inHg"
        '
        'lbl1013FairDawn
        '
        Me.lbl1013FairDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1013FairDawn.Location = New System.Drawing.Point(469, 58)
        Me.lbl1013FairDawn.Name = "lbl1013FairDawn"
        Me.lbl1013FairDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1013FairDawn.TabIndex = 106
        Me.lbl1013FairDawn.Text = "1013"
        '
        'lbl950FairDawn
        '
        Me.lbl950FairDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl950FairDawn.Location = New System.Drawing.Point(19, 58)
        Me.lbl950FairDawn.Name = "lbl950FairDawn"
        Me.lbl950FairDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl950FairDawn.TabIndex = 104
        Me.lbl950FairDawn.Text = "950"
        '
        'lbl1050FairDawn
        '
        Me.lbl1050FairDawn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1050FairDawn.Location = New System.Drawing.Point(734, 58)
        Me.lbl1050FairDawn.Name = "lbl1050FairDawn"
        Me.lbl1050FairDawn.Size = New System.Drawing.Size(32, 14)
        Me.lbl1050FairDawn.TabIndex = 105
        Me.lbl1050FairDawn.Text = "1050"
        '
        'trbPressureFairDawn
        '
        Me.trbPressureFairDawn.LargeChange = 1
        Me.trbPressureFairDawn.Location = New System.Drawing.Point(18, 25)
        Me.trbPressureFairDawn.Maximum = 1050
        Me.trbPressureFairDawn.Minimum = 950
        Me.trbPressureFairDawn.Name = "trbPressureFairDawn"
        Me.trbPressureFairDawn.Size = New System.Drawing.Size(745, 45)
        Me.trbPressureFairDawn.TabIndex = 98
        Me.trbPressureFairDawn.TickFrequency = 10
        Me.trbPressureFairDawn.Value = 1013
        '
        'tabPoor
        '
        Me.tabPoor.BackColor = System.Drawing.Color.LightYellow
        Me.tabPoor.Controls.Add(Me.tabWeatherPoor)
        Me.tabPoor.Location = New System.Drawing.Point(4, 33)
        Me.tabPoor.Name = "tabPoor"
        Me.tabPoor.Size = New System.Drawing.Size(1206, 563)
        Me.tabPoor.TabIndex = 2
        Me.tabPoor.Text = "    POOR    "
        '
        'tabWeatherPoor
        '
        Me.tabWeatherPoor.Controls.Add(Me.tabWindPoor)
        Me.tabWeatherPoor.Controls.Add(Me.tabVisibilityPoor)
        Me.tabWeatherPoor.Controls.Add(Me.tabCloudsPoor)
        Me.tabWeatherPoor.Controls.Add(Me.tabTempPoor)
        Me.tabWeatherPoor.Controls.Add(Me.tabPressPoor)
        Me.tabWeatherPoor.Location = New System.Drawing.Point(6, 6)
        Me.tabWeatherPoor.Name = "tabWeatherPoor"
        Me.tabWeatherPoor.SelectedIndex = 0
        Me.tabWeatherPoor.Size = New System.Drawing.Size(1194, 551)
        Me.tabWeatherPoor.TabIndex = 138
        '
        'tabWindPoor
        '
        Me.tabWindPoor.BackColor = System.Drawing.Color.LightYellow
        Me.tabWindPoor.Controls.Add(Me.grpWindPoor)
        Me.tabWindPoor.Location = New System.Drawing.Point(4, 33)
        Me.tabWindPoor.Name = "tabWindPoor"
        Me.tabWindPoor.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWindPoor.Size = New System.Drawing.Size(1186, 514)
    End Sub

#End Region

End Class
