Partial Class cntPerformance
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntPerformance))
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.grpInput = New System.Windows.Forms.GroupBox()
        Me.lblG = New System.Windows.Forms.Label()
        Me.lblSpeed = New System.Windows.Forms.Label()
        Me.cboCAS = New System.Windows.Forms.ComboBox()
        Me.lblC1 = New System.Windows.Forms.Label()
        Me.lblAltitude = New System.Windows.Forms.Label()
        Me.lblFeet1 = New System.Windows.Forms.Label()
        Me.cboAltitude = New System.Windows.Forms.ComboBox()
        Me.lblTAS1 = New System.Windows.Forms.Label()
        Me.lblGs = New System.Windows.Forms.Label()
        Me.cboActualTemp = New System.Windows.Forms.ComboBox()
        Me.cboGs = New System.Windows.Forms.ComboBox()
        Me.lblActualTemp = New System.Windows.Forms.Label()
        Me.grpResult = New System.Windows.Forms.GroupBox()
        Me.lblSpeedTas = New System.Windows.Forms.Label()
        Me.lblFeet3 = New System.Windows.Forms.Label()
        Me.lblDensAlt = New System.Windows.Forms.Label()
        Me.lblFeet2 = New System.Windows.Forms.Label()
        Me.lblTemp = New System.Windows.Forms.Label()
        Me.lblC3 = New System.Windows.Forms.Label()
        Me.lblTempStandard = New System.Windows.Forms.Label()
        Me.lblC2 = New System.Windows.Forms.Label()
        Me.lblTAS = New System.Windows.Forms.Label()
        Me.lblM = New System.Windows.Forms.Label()
        Me.lblDensityAlt = New System.Windows.Forms.Label()
        Me.lblTAS2 = New System.Windows.Forms.Label()
        Me.lblTurnRad = New System.Windows.Forms.Label()
        Me.lblMach = New System.Windows.Forms.Label()
        Me.lblTurnRadius = New System.Windows.Forms.Label()
        Me.lblSpeedMach = New System.Windows.Forms.Label()
        Me.lblISAdev = New System.Windows.Forms.Label()
        Me.lblISAdevVal = New System.Windows.Forms.Label()
        Me.lblFactor_Val = New System.Windows.Forms.Label()
        Me.lblDry = New System.Windows.Forms.Label()
        Me.lblDry_Val = New System.Windows.Forms.Label()
        Me.lblMaxPower = New System.Windows.Forms.Label()
        Me.lblRefusal_Val = New System.Windows.Forms.Label()
        Me.lblFactor = New System.Windows.Forms.Label()
        Me.lblMaxPower_Val = New System.Windows.Forms.Label()
        Me.lblRefusal = New System.Windows.Forms.Label()
        Me.btnLoadout = New System.Windows.Forms.Button()
        Me.cboPower = New System.Windows.Forms.ComboBox()
        Me.lblPowerPlant_val = New System.Windows.Forms.Label()
        Me.lblPowerPlant = New System.Windows.Forms.Label()
        Me.lblMax_Val = New System.Windows.Forms.Label()
        Me.cboPitch = New System.Windows.Forms.ComboBox()
        Me.lblGross_Val = New System.Windows.Forms.Label()
        Me.lblPower = New System.Windows.Forms.Label()
        Me.lblPitch = New System.Windows.Forms.Label()
        Me.lblLiftOff_Val = New System.Windows.Forms.Label()
        Me.lblRotate_Val = New System.Windows.Forms.Label()
        Me.lblLiftOff = New System.Windows.Forms.Label()
        Me.lblTimeMax_Val = New System.Windows.Forms.Label()
        Me.lblFuelMax_Val = New System.Windows.Forms.Label()
        Me.lblScheduleMax_Val = New System.Windows.Forms.Label()
        Me.grpTakeOff = New System.Windows.Forms.GroupBox()
        Me.lblRotate = New System.Windows.Forms.Label()
        Me.grpAircraft = New System.Windows.Forms.GroupBox()
        Me.lblMilP_Val = New System.Windows.Forms.Label()
        Me.lblMilP = New System.Windows.Forms.Label()
        Me.lblLoadout_val = New System.Windows.Forms.Label()
        Me.lblFuel_val = New System.Windows.Forms.Label()
        Me.lblEmpty_Val = New System.Windows.Forms.Label()
        Me.lblDragFactor = New System.Windows.Forms.Label()
        Me.lblMax = New System.Windows.Forms.Label()
        Me.lblGross = New System.Windows.Forms.Label()
        Me.lblLoadout = New System.Windows.Forms.Label()
        Me.lblFuel = New System.Windows.Forms.Label()
        Me.lblEmpty = New System.Windows.Forms.Label()
        Me.lblType = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.lblDrag_Val = New System.Windows.Forms.Label()
        Me.grpAirport = New System.Windows.Forms.GroupBox()
        Me.lblIata = New System.Windows.Forms.Label()
        Me.lblIcao = New System.Windows.Forms.Label()
        Me.lblHpa = New System.Windows.Forms.Label()
        Me.lblInch = New System.Windows.Forms.Label()
        Me.txtQNH_In = New System.Windows.Forms.TextBox()
        Me.txtQNH_Hpa = New System.Windows.Forms.TextBox()
        Me.lblQNH = New System.Windows.Forms.Label()
        Me.lblISA_Dev = New System.Windows.Forms.Label()
        Me.lblHWC = New System.Windows.Forms.Label()
        Me.lblCWC = New System.Windows.Forms.Label()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.txtWindSpd = New System.Windows.Forms.TextBox()
        Me.txtWindDir = New System.Windows.Forms.TextBox()
        Me.lblSlash = New System.Windows.Forms.Label()
        Me.lblWind = New System.Windows.Forms.Label()
        Me.btnChart = New System.Windows.Forms.Button()
        Me.lblTempF = New System.Windows.Forms.Label()
        Me.lblAPT_Temp = New System.Windows.Forms.Label()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.lblWidth_Val = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblAPT_VAL = New System.Windows.Forms.Label()
        Me.lblLDA_Val = New System.Windows.Forms.Label()
        Me.lblRWY = New System.Windows.Forms.Label()
        Me.lblLDA = New System.Windows.Forms.Label()
        Me.cboRWY = New System.Windows.Forms.ComboBox()
        Me.lblTODA_Val = New System.Windows.Forms.Label()
        Me.lblELV = New System.Windows.Forms.Label()
        Me.lblTODA = New System.Windows.Forms.Label()
        Me.lblELV_Val = New System.Windows.Forms.Label()
        Me.lblDistMax_Val = New System.Windows.Forms.Label()
        Me.grpMaxABClimb = New System.Windows.Forms.GroupBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblFuelBurned = New System.Windows.Forms.Label()
        Me.lblDistance = New System.Windows.Forms.Label()
        Me.lblClimbSchedule = New System.Windows.Forms.Label()
        Me.pnlName = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.pnlAirport = New System.Windows.Forms.Panel()
        Me.grpExlpanation = New System.Windows.Forms.GroupBox()
        Me.lblClimbExplanation = New System.Windows.Forms.Label()
        Me.grpMILClimb = New System.Windows.Forms.GroupBox()
        Me.lblTimeMil_Val = New System.Windows.Forms.Label()
        Me.lblFuelMil_Val = New System.Windows.Forms.Label()
        Me.lblDistMil_Val = New System.Windows.Forms.Label()
        Me.lblScheduleMil_Val = New System.Windows.Forms.Label()
        Me.lblFuelMil = New System.Windows.Forms.Label()
        Me.lblDistanceMil = New System.Windows.Forms.Label()
        Me.lblScheduleMil = New System.Windows.Forms.Label()
        Me.lblTimeMil = New System.Windows.Forms.Label()
        Me.grpCruise = New System.Windows.Forms.GroupBox()
        Me.txtCruiseAlt = New System.Windows.Forms.TextBox()
        Me.radCruiseAlt = New System.Windows.Forms.RadioButton()
        Me.radServiceCeiling = New System.Windows.Forms.RadioButton()
        Me.radCruiseCeiling = New System.Windows.Forms.RadioButton()
        Me.radOptCruiseAlt = New System.Windows.Forms.RadioButton()
        Me.lblServiceCeiling = New System.Windows.Forms.Label()
        Me.lblServiceCeiling_Val = New System.Windows.Forms.Label()
        Me.lblCruiseCeiling = New System.Windows.Forms.Label()
        Me.lblCruiseCeiling_Val = New System.Windows.Forms.Label()
        Me.lblOptCruiseAlt = New System.Windows.Forms.Label()
        Me.lblOptCruiseAlt_val = New System.Windows.Forms.Label()
        Me.lblCruiseAlt = New System.Windows.Forms.Label()
        Me.lblOptMach_Val = New System.Windows.Forms.Label()
        Me.lblOPTMach = New System.Windows.Forms.Label()
        Me.lblTaxiFuel = New System.Windows.Forms.Label()
        Me.numTaxiFuel = New System.Windows.Forms.NumericUpDown()
        Me.grpEngineInfo = New System.Windows.Forms.GroupBox()
        Me.lblBlockFuel_Val = New System.Windows.Forms.Label()
        Me.lblBlockFuel = New System.Windows.Forms.Label()
        Me.pnlResults.SuspendLayout()
        Me.grpInput.SuspendLayout()
        Me.grpResult.SuspendLayout()
        Me.grpTakeOff.SuspendLayout()
        Me.grpAircraft.SuspendLayout()
        Me.grpAirport.SuspendLayout()
        Me.grpMaxABClimb.SuspendLayout()
        Me.pnlName.SuspendLayout()
        Me.pnlAirport.SuspendLayout()
        Me.grpExlpanation.SuspendLayout()
        Me.grpMILClimb.SuspendLayout()
        Me.grpCruise.SuspendLayout()
        CType(Me.numTaxiFuel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEngineInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlResults
        '
        Me.pnlResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlResults.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlResults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlResults.Controls.Add(Me.grpInput)
        Me.pnlResults.Controls.Add(Me.grpResult)
        Me.pnlResults.Location = New System.Drawing.Point(721, 90)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(282, 423)
        Me.pnlResults.TabIndex = 59
        '
        'grpInput
        '
        Me.grpInput.Controls.Add(Me.lblG)
        Me.grpInput.Controls.Add(Me.lblSpeed)
        Me.grpInput.Controls.Add(Me.cboCAS)
        Me.grpInput.Controls.Add(Me.lblC1)
        Me.grpInput.Controls.Add(Me.lblAltitude)
        Me.grpInput.Controls.Add(Me.lblFeet1)
        Me.grpInput.Controls.Add(Me.cboAltitude)
        Me.grpInput.Controls.Add(Me.lblTAS1)
        Me.grpInput.Controls.Add(Me.lblGs)
        Me.grpInput.Controls.Add(Me.cboActualTemp)
        Me.grpInput.Controls.Add(Me.cboGs)
        Me.grpInput.Controls.Add(Me.lblActualTemp)
        Me.grpInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpInput.ForeColor = System.Drawing.Color.White
        Me.grpInput.Location = New System.Drawing.Point(27, 19)
        Me.grpInput.Name = "grpInput"
        Me.grpInput.Size = New System.Drawing.Size(232, 151)
        Me.grpInput.TabIndex = 37
        Me.grpInput.TabStop = False
        Me.grpInput.Text = "Input"
        '
        'lblG
        '
        Me.lblG.AutoSize = True
        Me.lblG.BackColor = System.Drawing.Color.Transparent
        Me.lblG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblG.ForeColor = System.Drawing.Color.White
        Me.lblG.Location = New System.Drawing.Point(182, 79)
        Me.lblG.Name = "lblG"
        Me.lblG.Size = New System.Drawing.Size(15, 16)
        Me.lblG.TabIndex = 38
        Me.lblG.Text = "g"
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeed.ForeColor = System.Drawing.Color.White
        Me.lblSpeed.Location = New System.Drawing.Point(63, 27)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(45, 16)
        Me.lblSpeed.TabIndex = 11
        Me.lblSpeed.Text = "Speed"
        '
        'cboCAS
        '
        Me.cboCAS.BackColor = System.Drawing.Color.White
        Me.cboCAS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCAS.ForeColor = System.Drawing.Color.Black
        Me.cboCAS.Items.AddRange(New Object() {"200", "210", "220", "230", "240", "250", "260", "270", "280", "290", "300", "310", "320", "330", "340", "350", "360", "370", "380", "390", "400", "410", "420", "430", "440", "450", "460", "470", "480", "490", "500"})
        Me.cboCAS.Location = New System.Drawing.Point(114, 22)
        Me.cboCAS.Name = "cboCAS"
        Me.cboCAS.Size = New System.Drawing.Size(65, 24)
        Me.cboCAS.TabIndex = 12
        Me.cboCAS.Text = "400"
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.BackColor = System.Drawing.Color.Transparent
        Me.lblC1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.ForeColor = System.Drawing.Color.White
        Me.lblC1.Location = New System.Drawing.Point(182, 106)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(22, 16)
        Me.lblC1.TabIndex = 36
        Me.lblC1.Text = "°C"
        '
        'lblAltitude
        '
        Me.lblAltitude.AutoSize = True
        Me.lblAltitude.BackColor = System.Drawing.Color.Transparent
        Me.lblAltitude.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltitude.ForeColor = System.Drawing.Color.White
        Me.lblAltitude.Location = New System.Drawing.Point(56, 54)
        Me.lblAltitude.Name = "lblAltitude"
        Me.lblAltitude.Size = New System.Drawing.Size(52, 16)
        Me.lblAltitude.TabIndex = 13
        Me.lblAltitude.Text = "Altitude"
        '
        'lblFeet1
        '
        Me.lblFeet1.AutoSize = True
        Me.lblFeet1.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet1.ForeColor = System.Drawing.Color.White
        Me.lblFeet1.Location = New System.Drawing.Point(182, 52)
        Me.lblFeet1.Name = "lblFeet1"
        Me.lblFeet1.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet1.TabIndex = 35
        Me.lblFeet1.Text = "feet"
        '
        'cboAltitude
        '
        Me.cboAltitude.BackColor = System.Drawing.Color.White
        Me.cboAltitude.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAltitude.ForeColor = System.Drawing.Color.Black
        Me.cboAltitude.Items.AddRange(New Object() {"36000", "35000", "34000", "33000", "32000", "31000", "30000", "29000", "28000", "27000", "26000", "25000", "24000", "23000", "22000", "21000", "20000", "19000", "18000", "17000", "16000", "15000", "14000", "13000", "12000", "11000", "10000", "9000", "8000", "7000", "6000", "5000", "4000", "3000", "2000", "1000"})
        Me.cboAltitude.Location = New System.Drawing.Point(114, 49)
        Me.cboAltitude.Name = "cboAltitude"
        Me.cboAltitude.Size = New System.Drawing.Size(65, 24)
        Me.cboAltitude.TabIndex = 14
        Me.cboAltitude.Text = "15000"
        '
        'lblTAS1
        '
        Me.lblTAS1.AutoSize = True
        Me.lblTAS1.BackColor = System.Drawing.Color.Transparent
        Me.lblTAS1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAS1.ForeColor = System.Drawing.Color.White
        Me.lblTAS1.Location = New System.Drawing.Point(182, 27)
        Me.lblTAS1.Name = "lblTAS1"
        Me.lblTAS1.Size = New System.Drawing.Size(35, 16)
        Me.lblTAS1.TabIndex = 31
        Me.lblTAS1.Text = "CAS"
        '
        'lblGs
        '
        Me.lblGs.AutoSize = True
        Me.lblGs.BackColor = System.Drawing.Color.Transparent
        Me.lblGs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGs.ForeColor = System.Drawing.Color.White
        Me.lblGs.Location = New System.Drawing.Point(81, 79)
        Me.lblGs.Name = "lblGs"
        Me.lblGs.Size = New System.Drawing.Size(27, 16)
        Me.lblGs.TabIndex = 15
        Me.lblGs.Text = "G's"
        '
        'cboActualTemp
        '
        Me.cboActualTemp.BackColor = System.Drawing.Color.White
        Me.cboActualTemp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboActualTemp.ForeColor = System.Drawing.Color.Black
        Me.cboActualTemp.Items.AddRange(New Object() {"-70", "-69", "-68", "-67", "-66", "-65", "-64", "-63", "-62", "-61", "-60", "-59", "-58", "-57", "-56", "-55", "-54", "-53", "-52", "-51", "-50", "-49", "-48", "-47", "-46", "-45", "-44", "-43", "-42", "-41", "-40", "-39", "-38", "-37", "-36", "-35", "-34", "-33", "-32", "-31", "-30", "-29", "-28", "-27", "-26", "-25", "-24", "-23", "-22", "-21", "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.cboActualTemp.Location = New System.Drawing.Point(114, 103)
        Me.cboActualTemp.Name = "cboActualTemp"
        Me.cboActualTemp.Size = New System.Drawing.Size(65, 24)
        Me.cboActualTemp.TabIndex = 18
        Me.cboActualTemp.Text = "15"
        '
        'cboGs
        '
        Me.cboGs.BackColor = System.Drawing.Color.White
        Me.cboGs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGs.ForeColor = System.Drawing.Color.Black
        Me.cboGs.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cboGs.Location = New System.Drawing.Point(114, 76)
        Me.cboGs.Name = "cboGs"
        Me.cboGs.Size = New System.Drawing.Size(65, 24)
        Me.cboGs.TabIndex = 16
        Me.cboGs.Text = "4"
        '
        'lblActualTemp
        '
        Me.lblActualTemp.AutoSize = True
        Me.lblActualTemp.BackColor = System.Drawing.Color.Transparent
        Me.lblActualTemp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualTemp.ForeColor = System.Drawing.Color.White
        Me.lblActualTemp.Location = New System.Drawing.Point(27, 108)
        Me.lblActualTemp.Name = "lblActualTemp"
        Me.lblActualTemp.Size = New System.Drawing.Size(81, 16)
        Me.lblActualTemp.TabIndex = 17
        Me.lblActualTemp.Text = "Actual Temp"
        '
        'grpResult
        '
        Me.grpResult.Controls.Add(Me.lblSpeedTas)
        Me.grpResult.Controls.Add(Me.lblFeet3)
        Me.grpResult.Controls.Add(Me.lblDensAlt)
        Me.grpResult.Controls.Add(Me.lblFeet2)
        Me.grpResult.Controls.Add(Me.lblTemp)
        Me.grpResult.Controls.Add(Me.lblC3)
        Me.grpResult.Controls.Add(Me.lblTempStandard)
        Me.grpResult.Controls.Add(Me.lblC2)
        Me.grpResult.Controls.Add(Me.lblTAS)
        Me.grpResult.Controls.Add(Me.lblM)
        Me.grpResult.Controls.Add(Me.lblDensityAlt)
        Me.grpResult.Controls.Add(Me.lblTAS2)
        Me.grpResult.Controls.Add(Me.lblTurnRad)
        Me.grpResult.Controls.Add(Me.lblMach)
        Me.grpResult.Controls.Add(Me.lblTurnRadius)
        Me.grpResult.Controls.Add(Me.lblSpeedMach)
        Me.grpResult.Controls.Add(Me.lblISAdev)
        Me.grpResult.Controls.Add(Me.lblISAdevVal)
        Me.grpResult.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpResult.ForeColor = System.Drawing.Color.White
        Me.grpResult.Location = New System.Drawing.Point(27, 191)
        Me.grpResult.Name = "grpResult"
        Me.grpResult.Size = New System.Drawing.Size(232, 201)
        Me.grpResult.TabIndex = 36
        Me.grpResult.TabStop = False
        Me.grpResult.Text = "Result"
        '
        'lblSpeedTas
        '
        Me.lblSpeedTas.AutoSize = True
        Me.lblSpeedTas.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeedTas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeedTas.ForeColor = System.Drawing.Color.White
        Me.lblSpeedTas.Location = New System.Drawing.Point(63, 29)
        Me.lblSpeedTas.Name = "lblSpeedTas"
        Me.lblSpeedTas.Size = New System.Drawing.Size(45, 16)
        Me.lblSpeedTas.TabIndex = 20
        Me.lblSpeedTas.Text = "Speed"
        '
        'lblFeet3
        '
        Me.lblFeet3.AutoSize = True
        Me.lblFeet3.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet3.ForeColor = System.Drawing.Color.White
        Me.lblFeet3.Location = New System.Drawing.Point(167, 159)
        Me.lblFeet3.Name = "lblFeet3"
        Me.lblFeet3.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet3.TabIndex = 35
        Me.lblFeet3.Text = "feet"
        '
        'lblDensAlt
        '
        Me.lblDensAlt.AutoSize = True
        Me.lblDensAlt.BackColor = System.Drawing.Color.Transparent
        Me.lblDensAlt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDensAlt.ForeColor = System.Drawing.Color.White
        Me.lblDensAlt.Location = New System.Drawing.Point(36, 133)
        Me.lblDensAlt.Name = "lblDensAlt"
        Me.lblDensAlt.Size = New System.Drawing.Size(72, 16)
        Me.lblDensAlt.TabIndex = 22
        Me.lblDensAlt.Text = "Density Alt"
        '
        'lblFeet2
        '
        Me.lblFeet2.AutoSize = True
        Me.lblFeet2.BackColor = System.Drawing.Color.Transparent
        Me.lblFeet2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeet2.ForeColor = System.Drawing.Color.White
        Me.lblFeet2.Location = New System.Drawing.Point(167, 133)
        Me.lblFeet2.Name = "lblFeet2"
        Me.lblFeet2.Size = New System.Drawing.Size(29, 16)
        Me.lblFeet2.TabIndex = 34
        Me.lblFeet2.Text = "feet"
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.BackColor = System.Drawing.Color.Transparent
        Me.lblTemp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.ForeColor = System.Drawing.Color.White
        Me.lblTemp.Location = New System.Drawing.Point(3, 81)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(105, 16)
        Me.lblTemp.TabIndex = 18
        Me.lblTemp.Text = "Temperature ISA"
        '
        'lblC3
        '
        Me.lblC3.AutoSize = True
        Me.lblC3.BackColor = System.Drawing.Color.Transparent
        Me.lblC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC3.ForeColor = System.Drawing.Color.White
        Me.lblC3.Location = New System.Drawing.Point(167, 107)
        Me.lblC3.Name = "lblC3"
        Me.lblC3.Size = New System.Drawing.Size(22, 16)
        Me.lblC3.TabIndex = 33
        Me.lblC3.Text = "°C"
        '
        'lblTempStandard
        '
        Me.lblTempStandard.BackColor = System.Drawing.Color.Transparent
        Me.lblTempStandard.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempStandard.ForeColor = System.Drawing.Color.White
        Me.lblTempStandard.Location = New System.Drawing.Point(132, 81)
        Me.lblTempStandard.Name = "lblTempStandard"
        Me.lblTempStandard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTempStandard.Size = New System.Drawing.Size(30, 16)
        Me.lblTempStandard.TabIndex = 19
        Me.lblTempStandard.Text = "15"
        Me.lblTempStandard.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblC2
        '
        Me.lblC2.AutoSize = True
        Me.lblC2.BackColor = System.Drawing.Color.Transparent
        Me.lblC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2.ForeColor = System.Drawing.Color.White
        Me.lblC2.Location = New System.Drawing.Point(167, 81)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(22, 16)
        Me.lblC2.TabIndex = 32
        Me.lblC2.Text = "°C"
        '
        'lblTAS
        '
        Me.lblTAS.BackColor = System.Drawing.Color.Transparent
        Me.lblTAS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAS.ForeColor = System.Drawing.Color.White
        Me.lblTAS.Location = New System.Drawing.Point(108, 29)
        Me.lblTAS.Name = "lblTAS"
        Me.lblTAS.Size = New System.Drawing.Size(56, 16)
        Me.lblTAS.TabIndex = 21
        Me.lblTAS.Text = "100"
        Me.lblTAS.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblM
        '
        Me.lblM.AutoSize = True
        Me.lblM.BackColor = System.Drawing.Color.Transparent
        Me.lblM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblM.ForeColor = System.Drawing.Color.White
        Me.lblM.Location = New System.Drawing.Point(167, 55)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(19, 16)
        Me.lblM.TabIndex = 31
        Me.lblM.Text = "M"
        '
        'lblDensityAlt
        '
        Me.lblDensityAlt.BackColor = System.Drawing.Color.Transparent
        Me.lblDensityAlt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDensityAlt.ForeColor = System.Drawing.Color.White
        Me.lblDensityAlt.Location = New System.Drawing.Point(108, 133)
        Me.lblDensityAlt.Name = "lblDensityAlt"
        Me.lblDensityAlt.Size = New System.Drawing.Size(56, 16)
        Me.lblDensityAlt.TabIndex = 23
        Me.lblDensityAlt.Text = "100"
        Me.lblDensityAlt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTAS2
        '
        Me.lblTAS2.AutoSize = True
        Me.lblTAS2.BackColor = System.Drawing.Color.Transparent
        Me.lblTAS2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAS2.ForeColor = System.Drawing.Color.White
        Me.lblTAS2.Location = New System.Drawing.Point(167, 29)
        Me.lblTAS2.Name = "lblTAS2"
        Me.lblTAS2.Size = New System.Drawing.Size(33, 16)
        Me.lblTAS2.TabIndex = 30
        Me.lblTAS2.Text = "TAS"
        '
        'lblTurnRad
        '
        Me.lblTurnRad.AutoSize = True
        Me.lblTurnRad.BackColor = System.Drawing.Color.Transparent
        Me.lblTurnRad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTurnRad.ForeColor = System.Drawing.Color.White
        Me.lblTurnRad.Location = New System.Drawing.Point(31, 159)
        Me.lblTurnRad.Name = "lblTurnRad"
        Me.lblTurnRad.Size = New System.Drawing.Size(77, 16)
        Me.lblTurnRad.TabIndex = 24
        Me.lblTurnRad.Text = "Turn Radius"
        '
        'lblMach
        '
        Me.lblMach.BackColor = System.Drawing.Color.Transparent
        Me.lblMach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMach.ForeColor = System.Drawing.Color.White
        Me.lblMach.Location = New System.Drawing.Point(108, 55)
        Me.lblMach.Name = "lblMach"
        Me.lblMach.Size = New System.Drawing.Size(56, 16)
        Me.lblMach.TabIndex = 29
        Me.lblMach.Text = "0.82"
        Me.lblMach.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTurnRadius
        '
        Me.lblTurnRadius.BackColor = System.Drawing.Color.Transparent
        Me.lblTurnRadius.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTurnRadius.ForeColor = System.Drawing.Color.White
        Me.lblTurnRadius.Location = New System.Drawing.Point(116, 159)
        Me.lblTurnRadius.Name = "lblTurnRadius"
        Me.lblTurnRadius.Size = New System.Drawing.Size(48, 16)
        Me.lblTurnRadius.TabIndex = 25
        Me.lblTurnRadius.Text = "100"
        Me.lblTurnRadius.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSpeedMach
        '
        Me.lblSpeedMach.AutoSize = True
        Me.lblSpeedMach.BackColor = System.Drawing.Color.Transparent
        Me.lblSpeedMach.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpeedMach.ForeColor = System.Drawing.Color.White
        Me.lblSpeedMach.Location = New System.Drawing.Point(68, 55)
        Me.lblSpeedMach.Name = "lblSpeedMach"
        Me.lblSpeedMach.Size = New System.Drawing.Size(40, 16)
        Me.lblSpeedMach.TabIndex = 28
        Me.lblSpeedMach.Text = "Mach"
        '
        'lblISAdev
        '
        Me.lblISAdev.AutoSize = True
        Me.lblISAdev.BackColor = System.Drawing.Color.Transparent
        Me.lblISAdev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISAdev.ForeColor = System.Drawing.Color.White
        Me.lblISAdev.Location = New System.Drawing.Point(54, 107)
        Me.lblISAdev.Name = "lblISAdev"
        Me.lblISAdev.Size = New System.Drawing.Size(54, 16)
        Me.lblISAdev.TabIndex = 26
        Me.lblISAdev.Text = "ISA Dev"
        '
        'lblISAdevVal
        '
        Me.lblISAdevVal.BackColor = System.Drawing.Color.Transparent
        Me.lblISAdevVal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISAdevVal.ForeColor = System.Drawing.Color.White
        Me.lblISAdevVal.Location = New System.Drawing.Point(106, 107)
        Me.lblISAdevVal.Name = "lblISAdevVal"
        Me.lblISAdevVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblISAdevVal.Size = New System.Drawing.Size(56, 16)
        Me.lblISAdevVal.TabIndex = 27
        Me.lblISAdevVal.Text = "15"
        Me.lblISAdevVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFactor_Val
        '
        Me.lblFactor_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblFactor_Val.ForeColor = System.Drawing.Color.White
        Me.lblFactor_Val.Location = New System.Drawing.Point(53, 140)
        Me.lblFactor_Val.Name = "lblFactor_Val"
        Me.lblFactor_Val.Size = New System.Drawing.Size(40, 16)
        Me.lblFactor_Val.TabIndex = 87
        '
        'lblDry
        '
        Me.lblDry.AutoSize = True
        Me.lblDry.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDry.ForeColor = System.Drawing.Color.White
        Me.lblDry.Location = New System.Drawing.Point(54, 36)
        Me.lblDry.Name = "lblDry"
        Me.lblDry.Size = New System.Drawing.Size(27, 14)
        Me.lblDry.TabIndex = 78
        Me.lblDry.Text = "Dry:"
        '
        'lblDry_Val
        '
        Me.lblDry_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDry_Val.ForeColor = System.Drawing.Color.White
        Me.lblDry_Val.Location = New System.Drawing.Point(84, 34)
        Me.lblDry_Val.Name = "lblDry_Val"
        Me.lblDry_Val.Size = New System.Drawing.Size(96, 16)
        Me.lblDry_Val.TabIndex = 79
        '
        'lblMaxPower
        '
        Me.lblMaxPower.AutoSize = True
        Me.lblMaxPower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxPower.ForeColor = System.Drawing.Color.White
        Me.lblMaxPower.Location = New System.Drawing.Point(51, 54)
        Me.lblMaxPower.Name = "lblMaxPower"
        Me.lblMaxPower.Size = New System.Drawing.Size(30, 14)
        Me.lblMaxPower.TabIndex = 80
        Me.lblMaxPower.Text = "Max:"
        '
        'lblRefusal_Val
        '
        Me.lblRefusal_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblRefusal_Val.ForeColor = System.Drawing.Color.White
        Me.lblRefusal_Val.Location = New System.Drawing.Point(53, 113)
        Me.lblRefusal_Val.Name = "lblRefusal_Val"
        Me.lblRefusal_Val.Size = New System.Drawing.Size(40, 16)
        Me.lblRefusal_Val.TabIndex = 86
        Me.lblRefusal_Val.Text = "0"
        '
        'lblFactor
        '
        Me.lblFactor.AutoSize = True
        Me.lblFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFactor.ForeColor = System.Drawing.Color.White
        Me.lblFactor.Location = New System.Drawing.Point(9, 141)
        Me.lblFactor.Name = "lblFactor"
        Me.lblFactor.Size = New System.Drawing.Size(41, 14)
        Me.lblFactor.TabIndex = 85
        Me.lblFactor.Text = "Factor:"
        '
        'lblMaxPower_Val
        '
        Me.lblMaxPower_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblMaxPower_Val.ForeColor = System.Drawing.Color.White
        Me.lblMaxPower_Val.Location = New System.Drawing.Point(84, 52)
        Me.lblMaxPower_Val.Name = "lblMaxPower_Val"
        Me.lblMaxPower_Val.Size = New System.Drawing.Size(96, 16)
        Me.lblMaxPower_Val.TabIndex = 81
        '
        'lblRefusal
        '
        Me.lblRefusal.AutoSize = True
        Me.lblRefusal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefusal.ForeColor = System.Drawing.Color.White
        Me.lblRefusal.Location = New System.Drawing.Point(3, 113)
        Me.lblRefusal.Name = "lblRefusal"
        Me.lblRefusal.Size = New System.Drawing.Size(47, 14)
        Me.lblRefusal.TabIndex = 84
        Me.lblRefusal.Text = "Refusal:"
        '
        'btnLoadout
        '
        Me.btnLoadout.BackColor = System.Drawing.Color.Gray
        Me.btnLoadout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoadout.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadout.ForeColor = System.Drawing.Color.Black
        Me.btnLoadout.Location = New System.Drawing.Point(156, 76)
        Me.btnLoadout.Name = "btnLoadout"
        Me.btnLoadout.Size = New System.Drawing.Size(58, 33)
        Me.btnLoadout.TabIndex = 77
        Me.btnLoadout.Text = "Set"
        Me.btnLoadout.UseVisualStyleBackColor = False
        '
        'cboPower
        '
        Me.cboPower.FormattingEnabled = True
        Me.cboPower.Items.AddRange(New Object() {"Full AB", "MIL"})
        Me.cboPower.Location = New System.Drawing.Point(53, 40)
        Me.cboPower.Name = "cboPower"
        Me.cboPower.Size = New System.Drawing.Size(81, 22)
        Me.cboPower.TabIndex = 83
        '
        'lblPowerPlant_val
        '
        Me.lblPowerPlant_val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblPowerPlant_val.ForeColor = System.Drawing.Color.White
        Me.lblPowerPlant_val.Location = New System.Drawing.Point(84, 18)
        Me.lblPowerPlant_val.Name = "lblPowerPlant_val"
        Me.lblPowerPlant_val.Size = New System.Drawing.Size(96, 16)
        Me.lblPowerPlant_val.TabIndex = 76
        '
        'lblPowerPlant
        '
        Me.lblPowerPlant.AutoSize = True
        Me.lblPowerPlant.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerPlant.ForeColor = System.Drawing.Color.White
        Me.lblPowerPlant.Location = New System.Drawing.Point(13, 20)
        Me.lblPowerPlant.Name = "lblPowerPlant"
        Me.lblPowerPlant.Size = New System.Drawing.Size(68, 14)
        Me.lblPowerPlant.TabIndex = 75
        Me.lblPowerPlant.Text = "Power Plant:"
        '
        'lblMax_Val
        '
        Me.lblMax_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblMax_Val.ForeColor = System.Drawing.Color.White
        Me.lblMax_Val.Location = New System.Drawing.Point(100, 217)
        Me.lblMax_Val.Name = "lblMax_Val"
        Me.lblMax_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblMax_Val.TabIndex = 73
        Me.lblMax_Val.Text = "0"
        Me.lblMax_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboPitch
        '
        Me.cboPitch.FormattingEnabled = True
        Me.cboPitch.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "13"})
        Me.cboPitch.Location = New System.Drawing.Point(53, 15)
        Me.cboPitch.Name = "cboPitch"
        Me.cboPitch.Size = New System.Drawing.Size(81, 22)
        Me.cboPitch.TabIndex = 82
        '
        'lblGross_Val
        '
        Me.lblGross_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblGross_Val.ForeColor = System.Drawing.Color.White
        Me.lblGross_Val.Location = New System.Drawing.Point(100, 192)
        Me.lblGross_Val.Name = "lblGross_Val"
        Me.lblGross_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblGross_Val.TabIndex = 72
        Me.lblGross_Val.Text = "0"
        Me.lblGross_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPower
        '
        Me.lblPower.AutoSize = True
        Me.lblPower.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower.ForeColor = System.Drawing.Color.White
        Me.lblPower.Location = New System.Drawing.Point(8, 43)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.Size = New System.Drawing.Size(42, 14)
        Me.lblPower.TabIndex = 81
        Me.lblPower.Text = "Power:"
        '
        'lblPitch
        '
        Me.lblPitch.AutoSize = True
        Me.lblPitch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitch.ForeColor = System.Drawing.Color.White
        Me.lblPitch.Location = New System.Drawing.Point(17, 18)
        Me.lblPitch.Name = "lblPitch"
        Me.lblPitch.Size = New System.Drawing.Size(33, 14)
        Me.lblPitch.TabIndex = 80
        Me.lblPitch.Text = "Pitch:"
        '
        'lblLiftOff_Val
        '
        Me.lblLiftOff_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblLiftOff_Val.ForeColor = System.Drawing.Color.White
        Me.lblLiftOff_Val.Location = New System.Drawing.Point(53, 93)
        Me.lblLiftOff_Val.Name = "lblLiftOff_Val"
        Me.lblLiftOff_Val.Size = New System.Drawing.Size(40, 16)
        Me.lblLiftOff_Val.TabIndex = 79
        Me.lblLiftOff_Val.Text = "0"
        '
        'lblRotate_Val
        '
        Me.lblRotate_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblRotate_Val.ForeColor = System.Drawing.Color.White
        Me.lblRotate_Val.Location = New System.Drawing.Point(53, 73)
        Me.lblRotate_Val.Name = "lblRotate_Val"
        Me.lblRotate_Val.Size = New System.Drawing.Size(40, 16)
        Me.lblRotate_Val.TabIndex = 78
        Me.lblRotate_Val.Text = "0"
        '
        'lblLiftOff
        '
        Me.lblLiftOff.AutoSize = True
        Me.lblLiftOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiftOff.ForeColor = System.Drawing.Color.White
        Me.lblLiftOff.Location = New System.Drawing.Point(6, 93)
        Me.lblLiftOff.Name = "lblLiftOff"
        Me.lblLiftOff.Size = New System.Drawing.Size(44, 14)
        Me.lblLiftOff.TabIndex = 77
        Me.lblLiftOff.Text = "Lift Off:"
        '
        'lblTimeMax_Val
        '
        Me.lblTimeMax_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeMax_Val.ForeColor = System.Drawing.Color.White
        Me.lblTimeMax_Val.Location = New System.Drawing.Point(81, 85)
        Me.lblTimeMax_Val.Name = "lblTimeMax_Val"
        Me.lblTimeMax_Val.Size = New System.Drawing.Size(115, 16)
        Me.lblTimeMax_Val.TabIndex = 114
        '
        'lblFuelMax_Val
        '
        Me.lblFuelMax_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelMax_Val.ForeColor = System.Drawing.Color.White
        Me.lblFuelMax_Val.Location = New System.Drawing.Point(81, 62)
        Me.lblFuelMax_Val.Name = "lblFuelMax_Val"
        Me.lblFuelMax_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblFuelMax_Val.TabIndex = 113
        Me.lblFuelMax_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblScheduleMax_Val
        '
        Me.lblScheduleMax_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduleMax_Val.ForeColor = System.Drawing.Color.White
        Me.lblScheduleMax_Val.Location = New System.Drawing.Point(102, 16)
        Me.lblScheduleMax_Val.Name = "lblScheduleMax_Val"
        Me.lblScheduleMax_Val.Size = New System.Drawing.Size(85, 16)
        Me.lblScheduleMax_Val.TabIndex = 111
        '
        'grpTakeOff
        '
        Me.grpTakeOff.Controls.Add(Me.lblFactor_Val)
        Me.grpTakeOff.Controls.Add(Me.lblRefusal_Val)
        Me.grpTakeOff.Controls.Add(Me.lblFactor)
        Me.grpTakeOff.Controls.Add(Me.lblRefusal)
        Me.grpTakeOff.Controls.Add(Me.cboPower)
        Me.grpTakeOff.Controls.Add(Me.cboPitch)
        Me.grpTakeOff.Controls.Add(Me.lblPower)
        Me.grpTakeOff.Controls.Add(Me.lblPitch)
        Me.grpTakeOff.Controls.Add(Me.lblLiftOff_Val)
        Me.grpTakeOff.Controls.Add(Me.lblRotate_Val)
        Me.grpTakeOff.Controls.Add(Me.lblLiftOff)
        Me.grpTakeOff.Controls.Add(Me.lblRotate)
        Me.grpTakeOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTakeOff.ForeColor = System.Drawing.Color.White
        Me.grpTakeOff.Location = New System.Drawing.Point(480, 19)
        Me.grpTakeOff.Name = "grpTakeOff"
        Me.grpTakeOff.Size = New System.Drawing.Size(208, 171)
        Me.grpTakeOff.TabIndex = 108
        Me.grpTakeOff.TabStop = False
        Me.grpTakeOff.Text = "TakeOff"
        '
        'lblRotate
        '
        Me.lblRotate.AutoSize = True
        Me.lblRotate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotate.ForeColor = System.Drawing.Color.White
        Me.lblRotate.Location = New System.Drawing.Point(9, 73)
        Me.lblRotate.Name = "lblRotate"
        Me.lblRotate.Size = New System.Drawing.Size(41, 14)
        Me.lblRotate.TabIndex = 76
        Me.lblRotate.Text = "Rotate:"
        '
        'grpAircraft
        '
        Me.grpAircraft.Controls.Add(Me.lblBlockFuel_Val)
        Me.grpAircraft.Controls.Add(Me.lblBlockFuel)
        Me.grpAircraft.Controls.Add(Me.numTaxiFuel)
        Me.grpAircraft.Controls.Add(Me.lblTaxiFuel)
        Me.grpAircraft.Controls.Add(Me.btnLoadout)
        Me.grpAircraft.Controls.Add(Me.lblMax_Val)
        Me.grpAircraft.Controls.Add(Me.lblGross_Val)
        Me.grpAircraft.Controls.Add(Me.lblLoadout_val)
        Me.grpAircraft.Controls.Add(Me.lblFuel_val)
        Me.grpAircraft.Controls.Add(Me.lblEmpty_Val)
        Me.grpAircraft.Controls.Add(Me.lblDragFactor)
        Me.grpAircraft.Controls.Add(Me.lblMax)
        Me.grpAircraft.Controls.Add(Me.lblGross)
        Me.grpAircraft.Controls.Add(Me.lblLoadout)
        Me.grpAircraft.Controls.Add(Me.lblFuel)
        Me.grpAircraft.Controls.Add(Me.lblEmpty)
        Me.grpAircraft.Controls.Add(Me.lblType)
        Me.grpAircraft.Controls.Add(Me.cboType)
        Me.grpAircraft.Controls.Add(Me.lblDrag_Val)
        Me.grpAircraft.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAircraft.ForeColor = System.Drawing.Color.White
        Me.grpAircraft.Location = New System.Drawing.Point(239, 19)
        Me.grpAircraft.Name = "grpAircraft"
        Me.grpAircraft.Size = New System.Drawing.Size(230, 270)
        Me.grpAircraft.TabIndex = 107
        Me.grpAircraft.TabStop = False
        Me.grpAircraft.Text = "Aircraft"
        '
        'lblMilP_Val
        '
        Me.lblMilP_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblMilP_Val.ForeColor = System.Drawing.Color.White
        Me.lblMilP_Val.Location = New System.Drawing.Point(84, 72)
        Me.lblMilP_Val.Name = "lblMilP_Val"
        Me.lblMilP_Val.Size = New System.Drawing.Size(96, 16)
        Me.lblMilP_Val.TabIndex = 87
        '
        'lblMilP
        '
        Me.lblMilP.AutoSize = True
        Me.lblMilP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMilP.ForeColor = System.Drawing.Color.White
        Me.lblMilP.Location = New System.Drawing.Point(24, 72)
        Me.lblMilP.Name = "lblMilP"
        Me.lblMilP.Size = New System.Drawing.Size(57, 14)
        Me.lblMilP.TabIndex = 86
        Me.lblMilP.Text = "Mil Power:"
        '
        'lblLoadout_val
        '
        Me.lblLoadout_val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblLoadout_val.ForeColor = System.Drawing.Color.White
        Me.lblLoadout_val.Location = New System.Drawing.Point(100, 85)
        Me.lblLoadout_val.Name = "lblLoadout_val"
        Me.lblLoadout_val.Size = New System.Drawing.Size(50, 16)
        Me.lblLoadout_val.TabIndex = 71
        Me.lblLoadout_val.Text = "0"
        Me.lblLoadout_val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFuel_val
        '
        Me.lblFuel_val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblFuel_val.ForeColor = System.Drawing.Color.White
        Me.lblFuel_val.Location = New System.Drawing.Point(100, 164)
        Me.lblFuel_val.Name = "lblFuel_val"
        Me.lblFuel_val.Size = New System.Drawing.Size(50, 16)
        Me.lblFuel_val.TabIndex = 70
        Me.lblFuel_val.Text = "0"
        Me.lblFuel_val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEmpty_Val
        '
        Me.lblEmpty_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblEmpty_Val.ForeColor = System.Drawing.Color.White
        Me.lblEmpty_Val.Location = New System.Drawing.Point(99, 57)
        Me.lblEmpty_Val.Name = "lblEmpty_Val"
        Me.lblEmpty_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblEmpty_Val.TabIndex = 69
        Me.lblEmpty_Val.Text = "0"
        Me.lblEmpty_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDragFactor
        '
        Me.lblDragFactor.AutoSize = True
        Me.lblDragFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDragFactor.ForeColor = System.Drawing.Color.White
        Me.lblDragFactor.Location = New System.Drawing.Point(17, 242)
        Me.lblDragFactor.Name = "lblDragFactor"
        Me.lblDragFactor.Size = New System.Drawing.Size(67, 14)
        Me.lblDragFactor.TabIndex = 68
        Me.lblDragFactor.Text = "Drag Factor:"
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMax.ForeColor = System.Drawing.Color.White
        Me.lblMax.Location = New System.Drawing.Point(17, 219)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(66, 14)
        Me.lblMax.TabIndex = 67
        Me.lblMax.Text = "Max weight:"
        '
        'lblGross
        '
        Me.lblGross.AutoSize = True
        Me.lblGross.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGross.ForeColor = System.Drawing.Color.White
        Me.lblGross.Location = New System.Drawing.Point(7, 194)
        Me.lblGross.Name = "lblGross"
        Me.lblGross.Size = New System.Drawing.Size(76, 14)
        Me.lblGross.TabIndex = 66
        Me.lblGross.Text = "Gross weight:"
        '
        'lblLoadout
        '
        Me.lblLoadout.AutoSize = True
        Me.lblLoadout.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadout.ForeColor = System.Drawing.Color.White
        Me.lblLoadout.Location = New System.Drawing.Point(34, 87)
        Me.lblLoadout.Name = "lblLoadout"
        Me.lblLoadout.Size = New System.Drawing.Size(49, 14)
        Me.lblLoadout.TabIndex = 65
        Me.lblLoadout.Text = "Loadout:"
        '
        'lblFuel
        '
        Me.lblFuel.AutoSize = True
        Me.lblFuel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuel.ForeColor = System.Drawing.Color.White
        Me.lblFuel.Location = New System.Drawing.Point(13, 166)
        Me.lblFuel.Name = "lblFuel"
        Me.lblFuel.Size = New System.Drawing.Size(70, 14)
        Me.lblFuel.TabIndex = 64
        Me.lblFuel.Text = "Takeoff Fuel:"
        '
        'lblEmpty
        '
        Me.lblEmpty.AutoSize = True
        Me.lblEmpty.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpty.ForeColor = System.Drawing.Color.White
        Me.lblEmpty.Location = New System.Drawing.Point(8, 59)
        Me.lblEmpty.Name = "lblEmpty"
        Me.lblEmpty.Size = New System.Drawing.Size(75, 14)
        Me.lblEmpty.TabIndex = 63
        Me.lblEmpty.Text = "Empty Weight:"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.White
        Me.lblType.Location = New System.Drawing.Point(49, 18)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(34, 14)
        Me.lblType.TabIndex = 62
        Me.lblType.Text = "Type:"
        '
        'cboType
        '
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(89, 15)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(111, 22)
        Me.cboType.TabIndex = 0
        '
        'lblDrag_Val
        '
        Me.lblDrag_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDrag_Val.ForeColor = System.Drawing.Color.White
        Me.lblDrag_Val.Location = New System.Drawing.Point(101, 240)
        Me.lblDrag_Val.Name = "lblDrag_Val"
        Me.lblDrag_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblDrag_Val.TabIndex = 74
        Me.lblDrag_Val.Text = "1.0"
        Me.lblDrag_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpAirport
        '
        Me.grpAirport.Controls.Add(Me.lblIata)
        Me.grpAirport.Controls.Add(Me.lblIcao)
        Me.grpAirport.Controls.Add(Me.lblHpa)
        Me.grpAirport.Controls.Add(Me.lblInch)
        Me.grpAirport.Controls.Add(Me.txtQNH_In)
        Me.grpAirport.Controls.Add(Me.txtQNH_Hpa)
        Me.grpAirport.Controls.Add(Me.lblQNH)
        Me.grpAirport.Controls.Add(Me.lblISA_Dev)
        Me.grpAirport.Controls.Add(Me.lblHWC)
        Me.grpAirport.Controls.Add(Me.lblCWC)
        Me.grpAirport.Controls.Add(Me.txtTemp)
        Me.grpAirport.Controls.Add(Me.txtWindSpd)
        Me.grpAirport.Controls.Add(Me.txtWindDir)
        Me.grpAirport.Controls.Add(Me.lblSlash)
        Me.grpAirport.Controls.Add(Me.lblWind)
        Me.grpAirport.Controls.Add(Me.btnChart)
        Me.grpAirport.Controls.Add(Me.lblTempF)
        Me.grpAirport.Controls.Add(Me.lblAPT_Temp)
        Me.grpAirport.Controls.Add(Me.btnSelect)
        Me.grpAirport.Controls.Add(Me.lblWidth_Val)
        Me.grpAirport.Controls.Add(Me.lblWidth)
        Me.grpAirport.Controls.Add(Me.lblAPT_VAL)
        Me.grpAirport.Controls.Add(Me.lblLDA_Val)
        Me.grpAirport.Controls.Add(Me.lblRWY)
        Me.grpAirport.Controls.Add(Me.lblLDA)
        Me.grpAirport.Controls.Add(Me.cboRWY)
        Me.grpAirport.Controls.Add(Me.lblTODA_Val)
        Me.grpAirport.Controls.Add(Me.lblELV)
        Me.grpAirport.Controls.Add(Me.lblTODA)
        Me.grpAirport.Controls.Add(Me.lblELV_Val)
        Me.grpAirport.ForeColor = System.Drawing.Color.White
        Me.grpAirport.Location = New System.Drawing.Point(27, 19)
        Me.grpAirport.Name = "grpAirport"
        Me.grpAirport.Size = New System.Drawing.Size(201, 270)
        Me.grpAirport.TabIndex = 106
        Me.grpAirport.TabStop = False
        Me.grpAirport.Text = "Airport"
        '
        'lblIata
        '
        Me.lblIata.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIata.ForeColor = System.Drawing.Color.White
        Me.lblIata.Location = New System.Drawing.Point(131, 98)
        Me.lblIata.Name = "lblIata"
        Me.lblIata.Size = New System.Drawing.Size(53, 16)
        Me.lblIata.TabIndex = 126
        '
        'lblIcao
        '
        Me.lblIcao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblIcao.ForeColor = System.Drawing.Color.White
        Me.lblIcao.Location = New System.Drawing.Point(131, 73)
        Me.lblIcao.Name = "lblIcao"
        Me.lblIcao.Size = New System.Drawing.Size(53, 16)
        Me.lblIcao.TabIndex = 125
        '
        'lblHpa
        '
        Me.lblHpa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpa.ForeColor = System.Drawing.Color.White
        Me.lblHpa.Location = New System.Drawing.Point(107, 242)
        Me.lblHpa.Name = "lblHpa"
        Me.lblHpa.Size = New System.Drawing.Size(28, 16)
        Me.lblHpa.TabIndex = 124
        Me.lblHpa.Text = "Hpa"
        '
        'lblInch
        '
        Me.lblInch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInch.ForeColor = System.Drawing.Color.White
        Me.lblInch.Location = New System.Drawing.Point(178, 242)
        Me.lblInch.Name = "lblInch"
        Me.lblInch.Size = New System.Drawing.Size(19, 16)
        Me.lblInch.TabIndex = 123
        Me.lblInch.Text = "In"
        '
        'txtQNH_In
        '
        Me.txtQNH_In.Location = New System.Drawing.Point(138, 239)
        Me.txtQNH_In.Name = "txtQNH_In"
        Me.txtQNH_In.Size = New System.Drawing.Size(39, 20)
        Me.txtQNH_In.TabIndex = 122
        Me.txtQNH_In.Text = "29.92"
        '
        'txtQNH_Hpa
        '
        Me.txtQNH_Hpa.Location = New System.Drawing.Point(54, 239)
        Me.txtQNH_Hpa.Name = "txtQNH_Hpa"
        Me.txtQNH_Hpa.Size = New System.Drawing.Size(40, 20)
        Me.txtQNH_Hpa.TabIndex = 121
        Me.txtQNH_Hpa.Text = "1013.2"
        '
        'lblQNH
        '
        Me.lblQNH.AutoSize = True
        Me.lblQNH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQNH.ForeColor = System.Drawing.Color.White
        Me.lblQNH.Location = New System.Drawing.Point(16, 242)
        Me.lblQNH.Name = "lblQNH"
        Me.lblQNH.Size = New System.Drawing.Size(32, 14)
        Me.lblQNH.TabIndex = 120
        Me.lblQNH.Text = "QNH:"
        '
        'lblISA_Dev
        '
        Me.lblISA_Dev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblISA_Dev.ForeColor = System.Drawing.Color.White
        Me.lblISA_Dev.Location = New System.Drawing.Point(116, 185)
        Me.lblISA_Dev.Name = "lblISA_Dev"
        Me.lblISA_Dev.Size = New System.Drawing.Size(76, 16)
        Me.lblISA_Dev.TabIndex = 119
        Me.lblISA_Dev.Text = "ISA dev:"
        '
        'lblHWC
        '
        Me.lblHWC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHWC.ForeColor = System.Drawing.Color.White
        Me.lblHWC.Location = New System.Drawing.Point(131, 207)
        Me.lblHWC.Name = "lblHWC"
        Me.lblHWC.Size = New System.Drawing.Size(65, 16)
        Me.lblHWC.TabIndex = 118
        Me.lblHWC.Text = "HWC:"
        '
        'lblCWC
        '
        Me.lblCWC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCWC.ForeColor = System.Drawing.Color.White
        Me.lblCWC.Location = New System.Drawing.Point(131, 223)
        Me.lblCWC.Name = "lblCWC"
        Me.lblCWC.Size = New System.Drawing.Size(65, 16)
        Me.lblCWC.TabIndex = 117
        Me.lblCWC.Text = "CWC:"
        '
        'txtTemp
        '
        Me.txtTemp.Location = New System.Drawing.Point(54, 182)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(20, 20)
        Me.txtTemp.TabIndex = 116
        Me.txtTemp.Text = "15"
        '
        'txtWindSpd
        '
        Me.txtWindSpd.Location = New System.Drawing.Point(93, 210)
        Me.txtWindSpd.Name = "txtWindSpd"
        Me.txtWindSpd.Size = New System.Drawing.Size(20, 20)
        Me.txtWindSpd.TabIndex = 115
        Me.txtWindSpd.Text = "0"
        '
        'txtWindDir
        '
        Me.txtWindDir.Location = New System.Drawing.Point(54, 210)
        Me.txtWindDir.Name = "txtWindDir"
        Me.txtWindDir.Size = New System.Drawing.Size(25, 20)
        Me.txtWindDir.TabIndex = 114
        Me.txtWindDir.Text = "0"
        '
        'lblSlash
        '
        Me.lblSlash.AutoSize = True
        Me.lblSlash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlash.ForeColor = System.Drawing.Color.White
        Me.lblSlash.Location = New System.Drawing.Point(81, 213)
        Me.lblSlash.Name = "lblSlash"
        Me.lblSlash.Size = New System.Drawing.Size(10, 14)
        Me.lblSlash.TabIndex = 112
        Me.lblSlash.Text = "/"
        '
        'lblWind
        '
        Me.lblWind.AutoSize = True
        Me.lblWind.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWind.ForeColor = System.Drawing.Color.White
        Me.lblWind.Location = New System.Drawing.Point(14, 213)
        Me.lblWind.Name = "lblWind"
        Me.lblWind.Size = New System.Drawing.Size(34, 14)
        Me.lblWind.TabIndex = 110
        Me.lblWind.Text = "Wind:"
        '
        'btnChart
        '
        Me.btnChart.Enabled = False
        Me.btnChart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChart.ForeColor = System.Drawing.Color.Black
        Me.btnChart.Location = New System.Drawing.Point(119, 14)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(78, 30)
        Me.btnChart.TabIndex = 109
        Me.btnChart.Text = "Charts"
        Me.btnChart.UseVisualStyleBackColor = True
        '
        'lblTempF
        '
        Me.lblTempF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempF.ForeColor = System.Drawing.Color.White
        Me.lblTempF.Location = New System.Drawing.Point(80, 185)
        Me.lblTempF.Name = "lblTempF"
        Me.lblTempF.Size = New System.Drawing.Size(38, 16)
        Me.lblTempF.TabIndex = 108
        Me.lblTempF.Text = "F: 77"
        '
        'lblAPT_Temp
        '
        Me.lblAPT_Temp.AutoSize = True
        Me.lblAPT_Temp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPT_Temp.ForeColor = System.Drawing.Color.White
        Me.lblAPT_Temp.Location = New System.Drawing.Point(2, 185)
        Me.lblAPT_Temp.Name = "lblAPT_Temp"
        Me.lblAPT_Temp.Size = New System.Drawing.Size(46, 14)
        Me.lblAPT_Temp.TabIndex = 106
        Me.lblAPT_Temp.Text = "Temp C:"
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.Silver
        Me.btnSelect.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSelect.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.ForeColor = System.Drawing.Color.Black
        Me.btnSelect.Location = New System.Drawing.Point(10, 14)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(106, 30)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "Select APT"
        Me.btnSelect.UseVisualStyleBackColor = False
        '
        'lblWidth_Val
        '
        Me.lblWidth_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidth_Val.ForeColor = System.Drawing.Color.White
        Me.lblWidth_Val.Location = New System.Drawing.Point(54, 161)
        Me.lblWidth_Val.Name = "lblWidth_Val"
        Me.lblWidth_Val.Size = New System.Drawing.Size(80, 16)
        Me.lblWidth_Val.TabIndex = 105
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidth.ForeColor = System.Drawing.Color.Gray
        Me.lblWidth.Location = New System.Drawing.Point(11, 161)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(37, 14)
        Me.lblWidth.TabIndex = 104
        Me.lblWidth.Text = "Width:"
        '
        'lblAPT_VAL
        '
        Me.lblAPT_VAL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblAPT_VAL.ForeColor = System.Drawing.Color.White
        Me.lblAPT_VAL.Location = New System.Drawing.Point(16, 47)
        Me.lblAPT_VAL.Name = "lblAPT_VAL"
        Me.lblAPT_VAL.Size = New System.Drawing.Size(176, 16)
        Me.lblAPT_VAL.TabIndex = 62
        '
        'lblLDA_Val
        '
        Me.lblLDA_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLDA_Val.ForeColor = System.Drawing.Color.White
        Me.lblLDA_Val.Location = New System.Drawing.Point(54, 140)
        Me.lblLDA_Val.Name = "lblLDA_Val"
        Me.lblLDA_Val.Size = New System.Drawing.Size(114, 16)
        Me.lblLDA_Val.TabIndex = 103
        '
        'lblRWY
        '
        Me.lblRWY.AutoSize = True
        Me.lblRWY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRWY.ForeColor = System.Drawing.Color.Gray
        Me.lblRWY.Location = New System.Drawing.Point(13, 73)
        Me.lblRWY.Name = "lblRWY"
        Me.lblRWY.Size = New System.Drawing.Size(35, 14)
        Me.lblRWY.TabIndex = 63
        Me.lblRWY.Text = "RWY:"
        '
        'lblLDA
        '
        Me.lblLDA.AutoSize = True
        Me.lblLDA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLDA.ForeColor = System.Drawing.Color.Gray
        Me.lblLDA.Location = New System.Drawing.Point(17, 140)
        Me.lblLDA.Name = "lblLDA"
        Me.lblLDA.Size = New System.Drawing.Size(31, 14)
        Me.lblLDA.TabIndex = 102
        Me.lblLDA.Text = "LDA:"
        '
        'cboRWY
        '
        Me.cboRWY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRWY.FormattingEnabled = True
        Me.cboRWY.Location = New System.Drawing.Point(54, 70)
        Me.cboRWY.Name = "cboRWY"
        Me.cboRWY.Size = New System.Drawing.Size(58, 22)
        Me.cboRWY.TabIndex = 64
        '
        'lblTODA_Val
        '
        Me.lblTODA_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTODA_Val.ForeColor = System.Drawing.Color.White
        Me.lblTODA_Val.Location = New System.Drawing.Point(54, 119)
        Me.lblTODA_Val.Name = "lblTODA_Val"
        Me.lblTODA_Val.Size = New System.Drawing.Size(114, 16)
        Me.lblTODA_Val.TabIndex = 101
        '
        'lblELV
        '
        Me.lblELV.AutoSize = True
        Me.lblELV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblELV.ForeColor = System.Drawing.Color.White
        Me.lblELV.Location = New System.Drawing.Point(18, 98)
        Me.lblELV.Name = "lblELV"
        Me.lblELV.Size = New System.Drawing.Size(30, 14)
        Me.lblELV.TabIndex = 98
        Me.lblELV.Text = "ELV:"
        '
        'lblTODA
        '
        Me.lblTODA.AutoSize = True
        Me.lblTODA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTODA.ForeColor = System.Drawing.Color.Gray
        Me.lblTODA.Location = New System.Drawing.Point(9, 119)
        Me.lblTODA.Name = "lblTODA"
        Me.lblTODA.Size = New System.Drawing.Size(39, 14)
        Me.lblTODA.TabIndex = 100
        Me.lblTODA.Text = "TODA:"
        '
        'lblELV_Val
        '
        Me.lblELV_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblELV_Val.ForeColor = System.Drawing.Color.White
        Me.lblELV_Val.Location = New System.Drawing.Point(54, 98)
        Me.lblELV_Val.Name = "lblELV_Val"
        Me.lblELV_Val.Size = New System.Drawing.Size(63, 16)
        Me.lblELV_Val.TabIndex = 99
        Me.lblELV_Val.Text = "0"
        '
        'lblDistMax_Val
        '
        Me.lblDistMax_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistMax_Val.ForeColor = System.Drawing.Color.White
        Me.lblDistMax_Val.Location = New System.Drawing.Point(81, 39)
        Me.lblDistMax_Val.Name = "lblDistMax_Val"
        Me.lblDistMax_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblDistMax_Val.TabIndex = 112
        Me.lblDistMax_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpMaxABClimb
        '
        Me.grpMaxABClimb.Controls.Add(Me.lblTimeMax_Val)
        Me.grpMaxABClimb.Controls.Add(Me.lblFuelMax_Val)
        Me.grpMaxABClimb.Controls.Add(Me.lblDistMax_Val)
        Me.grpMaxABClimb.Controls.Add(Me.lblScheduleMax_Val)
        Me.grpMaxABClimb.Controls.Add(Me.lblTime)
        Me.grpMaxABClimb.Controls.Add(Me.lblFuelBurned)
        Me.grpMaxABClimb.Controls.Add(Me.lblDistance)
        Me.grpMaxABClimb.Controls.Add(Me.lblClimbSchedule)
        Me.grpMaxABClimb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMaxABClimb.ForeColor = System.Drawing.Color.White
        Me.grpMaxABClimb.Location = New System.Drawing.Point(27, 298)
        Me.grpMaxABClimb.Name = "grpMaxABClimb"
        Me.grpMaxABClimb.Size = New System.Drawing.Size(201, 140)
        Me.grpMaxABClimb.TabIndex = 109
        Me.grpMaxABClimb.TabStop = False
        Me.grpMaxABClimb.Text = "MAX AB Climb"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(11, 85)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(42, 16)
        Me.lblTime.TabIndex = 110
        Me.lblTime.Text = "Time"
        '
        'lblFuelBurned
        '
        Me.lblFuelBurned.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelBurned.ForeColor = System.Drawing.Color.White
        Me.lblFuelBurned.Location = New System.Drawing.Point(11, 62)
        Me.lblFuelBurned.Name = "lblFuelBurned"
        Me.lblFuelBurned.Size = New System.Drawing.Size(185, 16)
        Me.lblFuelBurned.TabIndex = 109
        Me.lblFuelBurned.Text = "Fuel Burned                      lbs"
        '
        'lblDistance
        '
        Me.lblDistance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistance.ForeColor = System.Drawing.Color.White
        Me.lblDistance.Location = New System.Drawing.Point(11, 39)
        Me.lblDistance.Name = "lblDistance"
        Me.lblDistance.Size = New System.Drawing.Size(185, 16)
        Me.lblDistance.TabIndex = 108
        Me.lblDistance.Text = "Distance                           nm"
        '
        'lblClimbSchedule
        '
        Me.lblClimbSchedule.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClimbSchedule.ForeColor = System.Drawing.Color.White
        Me.lblClimbSchedule.Location = New System.Drawing.Point(11, 16)
        Me.lblClimbSchedule.Name = "lblClimbSchedule"
        Me.lblClimbSchedule.Size = New System.Drawing.Size(85, 16)
        Me.lblClimbSchedule.TabIndex = 107
        Me.lblClimbSchedule.Text = "Climb Schedule"
        '
        'pnlName
        '
        Me.pnlName.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlName.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlName.Controls.Add(Me.lblName)
        Me.pnlName.ForeColor = System.Drawing.Color.White
        Me.pnlName.Location = New System.Drawing.Point(13, 15)
        Me.pnlName.Name = "pnlName"
        Me.pnlName.Size = New System.Drawing.Size(990, 70)
        Me.pnlName.TabIndex = 60
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(52, 18)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(181, 32)
        Me.lblName.TabIndex = 5
        Me.lblName.Text = "Performance"
        '
        'pnlAirport
        '
        Me.pnlAirport.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnlAirport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlAirport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAirport.Controls.Add(Me.grpEngineInfo)
        Me.pnlAirport.Controls.Add(Me.grpExlpanation)
        Me.pnlAirport.Controls.Add(Me.grpMILClimb)
        Me.pnlAirport.Controls.Add(Me.grpCruise)
        Me.pnlAirport.Controls.Add(Me.grpMaxABClimb)
        Me.pnlAirport.Controls.Add(Me.grpTakeOff)
        Me.pnlAirport.Controls.Add(Me.grpAircraft)
        Me.pnlAirport.Controls.Add(Me.grpAirport)
        Me.pnlAirport.Location = New System.Drawing.Point(13, 90)
        Me.pnlAirport.Name = "pnlAirport"
        Me.pnlAirport.Size = New System.Drawing.Size(702, 585)
        Me.pnlAirport.TabIndex = 61
        '
        'grpExlpanation
        '
        Me.grpExlpanation.Controls.Add(Me.lblClimbExplanation)
        Me.grpExlpanation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpExlpanation.ForeColor = System.Drawing.Color.White
        Me.grpExlpanation.Location = New System.Drawing.Point(480, 299)
        Me.grpExlpanation.Name = "grpExlpanation"
        Me.grpExlpanation.Size = New System.Drawing.Size(208, 190)
        Me.grpExlpanation.TabIndex = 112
        Me.grpExlpanation.TabStop = False
        Me.grpExlpanation.Text = "Climb Explanation"
        '
        'lblClimbExplanation
        '
        Me.lblClimbExplanation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClimbExplanation.ForeColor = System.Drawing.Color.White
        Me.lblClimbExplanation.Location = New System.Drawing.Point(7, 16)
        Me.lblClimbExplanation.Name = "lblClimbExplanation"
        Me.lblClimbExplanation.Size = New System.Drawing.Size(195, 171)
        Me.lblClimbExplanation.TabIndex = 122
        Me.lblClimbExplanation.Text = resources.GetString("lblClimbExplanation.Text")
        '
        'grpMILClimb
        '
        Me.grpMILClimb.Controls.Add(Me.lblTimeMil_Val)
        Me.grpMILClimb.Controls.Add(Me.lblFuelMil_Val)
        Me.grpMILClimb.Controls.Add(Me.lblDistMil_Val)
        Me.grpMILClimb.Controls.Add(Me.lblScheduleMil_Val)
        Me.grpMILClimb.Controls.Add(Me.lblFuelMil)
        Me.grpMILClimb.Controls.Add(Me.lblDistanceMil)
        Me.grpMILClimb.Controls.Add(Me.lblScheduleMil)
        Me.grpMILClimb.Controls.Add(Me.lblTimeMil)
        Me.grpMILClimb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpMILClimb.ForeColor = System.Drawing.Color.White
        Me.grpMILClimb.Location = New System.Drawing.Point(27, 444)
        Me.grpMILClimb.Name = "grpMILClimb"
        Me.grpMILClimb.Size = New System.Drawing.Size(201, 115)
        Me.grpMILClimb.TabIndex = 111
        Me.grpMILClimb.TabStop = False
        Me.grpMILClimb.Text = "MIL Climb"
        '
        'lblTimeMil_Val
        '
        Me.lblTimeMil_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeMil_Val.ForeColor = System.Drawing.Color.White
        Me.lblTimeMil_Val.Location = New System.Drawing.Point(81, 85)
        Me.lblTimeMil_Val.Name = "lblTimeMil_Val"
        Me.lblTimeMil_Val.Size = New System.Drawing.Size(115, 16)
        Me.lblTimeMil_Val.TabIndex = 127
        '
        'lblFuelMil_Val
        '
        Me.lblFuelMil_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelMil_Val.ForeColor = System.Drawing.Color.White
        Me.lblFuelMil_Val.Location = New System.Drawing.Point(81, 62)
        Me.lblFuelMil_Val.Name = "lblFuelMil_Val"
        Me.lblFuelMil_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblFuelMil_Val.TabIndex = 126
        Me.lblFuelMil_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDistMil_Val
        '
        Me.lblDistMil_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistMil_Val.ForeColor = System.Drawing.Color.White
        Me.lblDistMil_Val.Location = New System.Drawing.Point(81, 39)
        Me.lblDistMil_Val.Name = "lblDistMil_Val"
        Me.lblDistMil_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblDistMil_Val.TabIndex = 125
        Me.lblDistMil_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblScheduleMil_Val
        '
        Me.lblScheduleMil_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduleMil_Val.ForeColor = System.Drawing.Color.White
        Me.lblScheduleMil_Val.Location = New System.Drawing.Point(102, 16)
        Me.lblScheduleMil_Val.Name = "lblScheduleMil_Val"
        Me.lblScheduleMil_Val.Size = New System.Drawing.Size(85, 16)
        Me.lblScheduleMil_Val.TabIndex = 124
        '
        'lblFuelMil
        '
        Me.lblFuelMil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFuelMil.ForeColor = System.Drawing.Color.White
        Me.lblFuelMil.Location = New System.Drawing.Point(11, 62)
        Me.lblFuelMil.Name = "lblFuelMil"
        Me.lblFuelMil.Size = New System.Drawing.Size(186, 16)
        Me.lblFuelMil.TabIndex = 122
        Me.lblFuelMil.Text = "Fuel Burned                      lbs"
        '
        'lblDistanceMil
        '
        Me.lblDistanceMil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistanceMil.ForeColor = System.Drawing.Color.White
        Me.lblDistanceMil.Location = New System.Drawing.Point(11, 39)
        Me.lblDistanceMil.Name = "lblDistanceMil"
        Me.lblDistanceMil.Size = New System.Drawing.Size(185, 16)
        Me.lblDistanceMil.TabIndex = 121
        Me.lblDistanceMil.Text = "Distance                           nm"
        '
        'lblScheduleMil
        '
        Me.lblScheduleMil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScheduleMil.ForeColor = System.Drawing.Color.White
        Me.lblScheduleMil.Location = New System.Drawing.Point(11, 16)
        Me.lblScheduleMil.Name = "lblScheduleMil"
        Me.lblScheduleMil.Size = New System.Drawing.Size(85, 16)
        Me.lblScheduleMil.TabIndex = 120
        Me.lblScheduleMil.Text = "Climb Schedule"
        '
        'lblTimeMil
        '
        Me.lblTimeMil.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeMil.ForeColor = System.Drawing.Color.White
        Me.lblTimeMil.Location = New System.Drawing.Point(11, 85)
        Me.lblTimeMil.Name = "lblTimeMil"
        Me.lblTimeMil.Size = New System.Drawing.Size(55, 16)
        Me.lblTimeMil.TabIndex = 123
        Me.lblTimeMil.Text = "Time    "
        '
        'grpCruise
        '
        Me.grpCruise.Controls.Add(Me.txtCruiseAlt)
        Me.grpCruise.Controls.Add(Me.radCruiseAlt)
        Me.grpCruise.Controls.Add(Me.radServiceCeiling)
        Me.grpCruise.Controls.Add(Me.radCruiseCeiling)
        Me.grpCruise.Controls.Add(Me.radOptCruiseAlt)
        Me.grpCruise.Controls.Add(Me.lblServiceCeiling)
        Me.grpCruise.Controls.Add(Me.lblServiceCeiling_Val)
        Me.grpCruise.Controls.Add(Me.lblCruiseCeiling)
        Me.grpCruise.Controls.Add(Me.lblCruiseCeiling_Val)
        Me.grpCruise.Controls.Add(Me.lblOptCruiseAlt)
        Me.grpCruise.Controls.Add(Me.lblOptCruiseAlt_val)
        Me.grpCruise.Controls.Add(Me.lblCruiseAlt)
        Me.grpCruise.Controls.Add(Me.lblOptMach_Val)
        Me.grpCruise.Controls.Add(Me.lblOPTMach)
        Me.grpCruise.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCruise.ForeColor = System.Drawing.Color.White
        Me.grpCruise.Location = New System.Drawing.Point(239, 299)
        Me.grpCruise.Name = "grpCruise"
        Me.grpCruise.Size = New System.Drawing.Size(230, 139)
        Me.grpCruise.TabIndex = 110
        Me.grpCruise.TabStop = False
        Me.grpCruise.Text = "Cruise"
        '
        'txtCruiseAlt
        '
        Me.txtCruiseAlt.Location = New System.Drawing.Point(110, 36)
        Me.txtCruiseAlt.Name = "txtCruiseAlt"
        Me.txtCruiseAlt.Size = New System.Drawing.Size(40, 20)
        Me.txtCruiseAlt.TabIndex = 128
        Me.txtCruiseAlt.Text = "25000"
        '
        'radCruiseAlt
        '
        Me.radCruiseAlt.AutoSize = True
        Me.radCruiseAlt.Checked = True
        Me.radCruiseAlt.Location = New System.Drawing.Point(159, 39)
        Me.radCruiseAlt.Name = "radCruiseAlt"
        Me.radCruiseAlt.Size = New System.Drawing.Size(14, 13)
        Me.radCruiseAlt.TabIndex = 127
        Me.radCruiseAlt.TabStop = True
        Me.radCruiseAlt.UseVisualStyleBackColor = True
        '
        'radServiceCeiling
        '
        Me.radServiceCeiling.AutoSize = True
        Me.radServiceCeiling.Location = New System.Drawing.Point(159, 109)
        Me.radServiceCeiling.Name = "radServiceCeiling"
        Me.radServiceCeiling.Size = New System.Drawing.Size(14, 13)
        Me.radServiceCeiling.TabIndex = 125
        Me.radServiceCeiling.UseVisualStyleBackColor = True
        '
        'radCruiseCeiling
        '
        Me.radCruiseCeiling.AutoSize = True
        Me.radCruiseCeiling.Location = New System.Drawing.Point(159, 86)
        Me.radCruiseCeiling.Name = "radCruiseCeiling"
        Me.radCruiseCeiling.Size = New System.Drawing.Size(14, 13)
        Me.radCruiseCeiling.TabIndex = 124
        Me.radCruiseCeiling.UseVisualStyleBackColor = True
        '
        'radOptCruiseAlt
        '
        Me.radOptCruiseAlt.AutoSize = True
        Me.radOptCruiseAlt.Location = New System.Drawing.Point(159, 63)
        Me.radOptCruiseAlt.Name = "radOptCruiseAlt"
        Me.radOptCruiseAlt.Size = New System.Drawing.Size(14, 13)
        Me.radOptCruiseAlt.TabIndex = 123
        Me.radOptCruiseAlt.UseVisualStyleBackColor = True
        '
        'lblServiceCeiling
        '
        Me.lblServiceCeiling.AutoSize = True
        Me.lblServiceCeiling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCeiling.ForeColor = System.Drawing.Color.White
        Me.lblServiceCeiling.Location = New System.Drawing.Point(23, 108)
        Me.lblServiceCeiling.Name = "lblServiceCeiling"
        Me.lblServiceCeiling.Size = New System.Drawing.Size(81, 14)
        Me.lblServiceCeiling.TabIndex = 120
        Me.lblServiceCeiling.Text = "Service Ceiling:"
        '
        'lblServiceCeiling_Val
        '
        Me.lblServiceCeiling_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCeiling_Val.ForeColor = System.Drawing.Color.White
        Me.lblServiceCeiling_Val.Location = New System.Drawing.Point(110, 108)
        Me.lblServiceCeiling_Val.Name = "lblServiceCeiling_Val"
        Me.lblServiceCeiling_Val.Size = New System.Drawing.Size(40, 16)
        Me.lblServiceCeiling_Val.TabIndex = 119
        '
        'lblCruiseCeiling
        '
        Me.lblCruiseCeiling.AutoSize = True
        Me.lblCruiseCeiling.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCruiseCeiling.ForeColor = System.Drawing.Color.White
        Me.lblCruiseCeiling.Location = New System.Drawing.Point(29, 85)
        Me.lblCruiseCeiling.Name = "lblCruiseCeiling"
        Me.lblCruiseCeiling.Size = New System.Drawing.Size(75, 14)
        Me.lblCruiseCeiling.TabIndex = 118
        Me.lblCruiseCeiling.Text = "Cruise Ceiling:"
        '
        'lblCruiseCeiling_Val
        '
        Me.lblCruiseCeiling_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCruiseCeiling_Val.ForeColor = System.Drawing.Color.White
        Me.lblCruiseCeiling_Val.Location = New System.Drawing.Point(110, 85)
        Me.lblCruiseCeiling_Val.Name = "lblCruiseCeiling_Val"
        Me.lblCruiseCeiling_Val.Size = New System.Drawing.Size(40, 16)
        Me.lblCruiseCeiling_Val.TabIndex = 117
        '
        'lblOptCruiseAlt
        '
        Me.lblOptCruiseAlt.AutoSize = True
        Me.lblOptCruiseAlt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptCruiseAlt.ForeColor = System.Drawing.Color.White
        Me.lblOptCruiseAlt.Location = New System.Drawing.Point(27, 62)
        Me.lblOptCruiseAlt.Name = "lblOptCruiseAlt"
        Me.lblOptCruiseAlt.Size = New System.Drawing.Size(77, 14)
        Me.lblOptCruiseAlt.TabIndex = 116
        Me.lblOptCruiseAlt.Text = "Opt Cruise Alt:"
        '
        'lblOptCruiseAlt_val
        '
        Me.lblOptCruiseAlt_val.BackColor = System.Drawing.Color.Transparent
        Me.lblOptCruiseAlt_val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptCruiseAlt_val.ForeColor = System.Drawing.Color.White
        Me.lblOptCruiseAlt_val.Location = New System.Drawing.Point(110, 62)
        Me.lblOptCruiseAlt_val.Name = "lblOptCruiseAlt_val"
        Me.lblOptCruiseAlt_val.Size = New System.Drawing.Size(40, 16)
        Me.lblOptCruiseAlt_val.TabIndex = 115
        '
        'lblCruiseAlt
        '
        Me.lblCruiseAlt.AutoSize = True
        Me.lblCruiseAlt.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCruiseAlt.ForeColor = System.Drawing.Color.White
        Me.lblCruiseAlt.Location = New System.Drawing.Point(47, 39)
        Me.lblCruiseAlt.Name = "lblCruiseAlt"
        Me.lblCruiseAlt.Size = New System.Drawing.Size(57, 14)
        Me.lblCruiseAlt.TabIndex = 114
        Me.lblCruiseAlt.Text = "Cruise Alt:"
        '
        'lblOptMach_Val
        '
        Me.lblOptMach_Val.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptMach_Val.ForeColor = System.Drawing.Color.White
        Me.lblOptMach_Val.Location = New System.Drawing.Point(110, 16)
        Me.lblOptMach_Val.Name = "lblOptMach_Val"
        Me.lblOptMach_Val.Size = New System.Drawing.Size(60, 16)
        Me.lblOptMach_Val.TabIndex = 113
        '
        'lblOPTMach
        '
        Me.lblOPTMach.AutoSize = True
        Me.lblOPTMach.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOPTMach.ForeColor = System.Drawing.Color.White
        Me.lblOPTMach.Location = New System.Drawing.Point(48, 16)
        Me.lblOPTMach.Name = "lblOPTMach"
        Me.lblOPTMach.Size = New System.Drawing.Size(56, 14)
        Me.lblOPTMach.TabIndex = 112
        Me.lblOPTMach.Text = "Opt Mach:"
        '
        'lblTaxiFuel
        '
        Me.lblTaxiFuel.AutoSize = True
        Me.lblTaxiFuel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxiFuel.ForeColor = System.Drawing.Color.White
        Me.lblTaxiFuel.Location = New System.Drawing.Point(30, 144)
        Me.lblTaxiFuel.Name = "lblTaxiFuel"
        Me.lblTaxiFuel.Size = New System.Drawing.Size(53, 14)
        Me.lblTaxiFuel.TabIndex = 88
        Me.lblTaxiFuel.Text = "Taxi Fuel:"
        '
        'numTaxiFuel
        '
        Me.numTaxiFuel.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numTaxiFuel.Location = New System.Drawing.Point(106, 142)
        Me.numTaxiFuel.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numTaxiFuel.Name = "numTaxiFuel"
        Me.numTaxiFuel.Size = New System.Drawing.Size(57, 20)
        Me.numTaxiFuel.TabIndex = 89
        Me.numTaxiFuel.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grpEngineInfo
        '
        Me.grpEngineInfo.Controls.Add(Me.lblPowerPlant)
        Me.grpEngineInfo.Controls.Add(Me.lblPowerPlant_val)
        Me.grpEngineInfo.Controls.Add(Me.lblMilP_Val)
        Me.grpEngineInfo.Controls.Add(Me.lblDry)
        Me.grpEngineInfo.Controls.Add(Me.lblMilP)
        Me.grpEngineInfo.Controls.Add(Me.lblDry_Val)
        Me.grpEngineInfo.Controls.Add(Me.lblMaxPower_Val)
        Me.grpEngineInfo.Controls.Add(Me.lblMaxPower)
        Me.grpEngineInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEngineInfo.ForeColor = System.Drawing.Color.White
        Me.grpEngineInfo.Location = New System.Drawing.Point(480, 196)
        Me.grpEngineInfo.Name = "grpEngineInfo"
        Me.grpEngineInfo.Size = New System.Drawing.Size(208, 93)
        Me.grpEngineInfo.TabIndex = 109
        Me.grpEngineInfo.TabStop = False
        Me.grpEngineInfo.Text = "Engine Info"
        '
        'lblBlockFuel_Val
        '
        Me.lblBlockFuel_Val.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblBlockFuel_Val.ForeColor = System.Drawing.Color.White
        Me.lblBlockFuel_Val.Location = New System.Drawing.Point(99, 122)
        Me.lblBlockFuel_Val.Name = "lblBlockFuel_Val"
        Me.lblBlockFuel_Val.Size = New System.Drawing.Size(50, 16)
        Me.lblBlockFuel_Val.TabIndex = 91
        Me.lblBlockFuel_Val.Text = "0"
        Me.lblBlockFuel_Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBlockFuel
        '
        Me.lblBlockFuel.AutoSize = True
        Me.lblBlockFuel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBlockFuel.ForeColor = System.Drawing.Color.White
        Me.lblBlockFuel.Location = New System.Drawing.Point(24, 124)
        Me.lblBlockFuel.Name = "lblBlockFuel"
        Me.lblBlockFuel.Size = New System.Drawing.Size(59, 14)
        Me.lblBlockFuel.TabIndex = 90
        Me.lblBlockFuel.Text = "Block Fuel:"
        '
        'cntPerformance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.pnlResults)
        Me.Controls.Add(Me.pnlName)
        Me.Controls.Add(Me.pnlAirport)
        Me.Name = "cntPerformance"
        Me.Size = New System.Drawing.Size(1016, 688)
        Me.pnlResults.ResumeLayout(False)
        Me.grpInput.ResumeLayout(False)
        Me.grpInput.PerformLayout()
        Me.grpResult.ResumeLayout(False)
        Me.grpResult.PerformLayout()
        Me.grpTakeOff.ResumeLayout(False)
        Me.grpTakeOff.PerformLayout()
        Me.grpAircraft.ResumeLayout(False)
        Me.grpAircraft.PerformLayout()
        Me.grpAirport.ResumeLayout(False)
        Me.grpAirport.PerformLayout()
        Me.grpMaxABClimb.ResumeLayout(False)
        Me.pnlName.ResumeLayout(False)
        Me.pnlName.PerformLayout()
        Me.pnlAirport.ResumeLayout(False)
        Me.grpExlpanation.ResumeLayout(False)
        Me.grpMILClimb.ResumeLayout(False)
        Me.grpCruise.ResumeLayout(False)
        Me.grpCruise.PerformLayout()
        CType(Me.numTaxiFuel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEngineInfo.ResumeLayout(False)
        Me.grpEngineInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
