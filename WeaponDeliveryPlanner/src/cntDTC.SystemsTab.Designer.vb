Imports System.IO

Partial Public Class cntDTC


    Inherits UserControl

#Region "Designer"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart24()
        '
        ' lblLaser
        '
        Me.lblLaser.Size = New System.Drawing.Size(262, 29)
        Me.lblLaser.TabIndex = 7
        Me.lblLaser.Text = "Laser Time            sec"
        '
        'grpMiscPanel
        '
        Me.grpMiscPanel.BackColor = System.Drawing.Color.Transparent
        Me.grpMiscPanel.Controls.Add(Me.chbMasterArmIncl)
        Me.grpMiscPanel.Controls.Add(Me.cboMasterArm)
        Me.grpMiscPanel.Controls.Add(Me.lblMasterArm)
        Me.grpMiscPanel.ForeColor = System.Drawing.Color.White
        Me.grpMiscPanel.Location = New System.Drawing.Point(580, 437)
        Me.grpMiscPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMiscPanel.Name = "grpMiscPanel"
        Me.grpMiscPanel.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMiscPanel.Size = New System.Drawing.Size(420, 154)
        Me.grpMiscPanel.TabIndex = 451
        Me.grpMiscPanel.TabStop = False
        Me.grpMiscPanel.Text = "Misc Panel"
        '
        ' chbMasterArmIncl
        '
        Me.chbMasterArmIncl.AutoSize = True
        Me.chbMasterArmIncl.Location = New System.Drawing.Point(32, 38)
        Me.chbMasterArmIncl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMasterArmIncl.Name = "chbMasterArmIncl"
        Me.chbMasterArmIncl.Size = New System.Drawing.Size(209, 33)
        Me.chbMasterArmIncl.TabIndex = 75
        Me.chbMasterArmIncl.Text = "Include in DTC"
        Me.chbMasterArmIncl.UseVisualStyleBackColor = True
        '
        ' cboMasterArm
        '
        Me.cboMasterArm.FormattingEnabled = True
        Me.cboMasterArm.Items.AddRange(New Object() {"ARM", "OFF", "SIM"})
        Me.cboMasterArm.Location = New System.Drawing.Point(208, 92)
        Me.cboMasterArm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMasterArm.Name = "cboMasterArm"
        Me.cboMasterArm.Size = New System.Drawing.Size(100, 37)
        Me.cboMasterArm.TabIndex = 74
        '
        ' lblMasterArm
        '
        Me.lblMasterArm.AutoSize = True
        Me.lblMasterArm.Location = New System.Drawing.Point(26, 97)
        Me.lblMasterArm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMasterArm.Name = "lblMasterArm"
        Me.lblMasterArm.Size = New System.Drawing.Size(143, 29)
        Me.lblMasterArm.TabIndex = 73
        Me.lblMasterArm.Text = "Master Arm"
        '
        'grpQuickSystem
        '
        Me.grpQuickSystem.BackColor = System.Drawing.Color.Transparent
        Me.grpQuickSystem.Controls.Add(Me.btnTakeOff)
        Me.grpQuickSystem.Controls.Add(Me.btnTaxi)
        Me.grpQuickSystem.Controls.Add(Me.btnRamp)
        Me.grpQuickSystem.ForeColor = System.Drawing.Color.White
        Me.grpQuickSystem.Location = New System.Drawing.Point(84, 811)
        Me.grpQuickSystem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpQuickSystem.Name = "grpQuickSystem"
        Me.grpQuickSystem.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpQuickSystem.Size = New System.Drawing.Size(420, 100)
        Me.grpQuickSystem.TabIndex = 450
        Me.grpQuickSystem.TabStop = False
        Me.grpQuickSystem.Text = "Quick Settings"
        '
        ' btnTakeOff
        '
        Me.btnTakeOff.BackColor = System.Drawing.Color.Silver
        Me.btnTakeOff.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTakeOff.ForeColor = System.Drawing.Color.Black
        Me.btnTakeOff.Location = New System.Drawing.Point(274, 38)
        Me.btnTakeOff.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTakeOff.Name = "btnTakeOff"
        Me.btnTakeOff.Size = New System.Drawing.Size(120, 46)
        Me.btnTakeOff.TabIndex = 31
        Me.btnTakeOff.Text = "TakeOff"
        Me.btnTakeOff.UseVisualStyleBackColor = False
        '
        ' btnTaxi
        '
        Me.btnTaxi.BackColor = System.Drawing.Color.Silver
        Me.btnTaxi.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTaxi.ForeColor = System.Drawing.Color.Black
        Me.btnTaxi.Location = New System.Drawing.Point(150, 38)
        Me.btnTaxi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTaxi.Name = "btnTaxi"
        Me.btnTaxi.Size = New System.Drawing.Size(120, 46)
        Me.btnTaxi.TabIndex = 30
        Me.btnTaxi.Text = "Taxi"
        Me.btnTaxi.UseVisualStyleBackColor = False
        '
        ' btnRamp
        '
        Me.btnRamp.BackColor = System.Drawing.Color.Silver
        Me.btnRamp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRamp.ForeColor = System.Drawing.Color.Black
        Me.btnRamp.Location = New System.Drawing.Point(22, 38)
        Me.btnRamp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRamp.Name = "btnRamp"
        Me.btnRamp.Size = New System.Drawing.Size(120, 46)
        Me.btnRamp.TabIndex = 29
        Me.btnRamp.Text = "Ramp"
        Me.btnRamp.UseVisualStyleBackColor = False
        '
        'grpBackup_SYS
        '
        Me.grpBackup_SYS.BackColor = System.Drawing.Color.Transparent
        Me.grpBackup_SYS.Controls.Add(Me.btnSystems_Load)
        Me.grpBackup_SYS.Controls.Add(Me.btnSystems_Save)
        Me.grpBackup_SYS.ForeColor = System.Drawing.Color.White
        Me.grpBackup_SYS.Location = New System.Drawing.Point(580, 811)
        Me.grpBackup_SYS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_SYS.Name = "grpBackup_SYS"
        Me.grpBackup_SYS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_SYS.Size = New System.Drawing.Size(297, 100)
        Me.grpBackup_SYS.TabIndex = 449
        Me.grpBackup_SYS.TabStop = False
        Me.grpBackup_SYS.Text = "Backup Preferences"
        '
        ' btnSystems_Load
        '
        Me.btnSystems_Load.BackColor = System.Drawing.Color.Silver
        Me.btnSystems_Load.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSystems_Load.ForeColor = System.Drawing.Color.Black
        Me.btnSystems_Load.Location = New System.Drawing.Point(26, 38)
        Me.btnSystems_Load.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSystems_Load.Name = "btnSystems_Load"
        Me.btnSystems_Load.Size = New System.Drawing.Size(104, 46)
        Me.btnSystems_Load.TabIndex = 28
        Me.btnSystems_Load.Text = "Load"
        Me.btnSystems_Load.UseVisualStyleBackColor = False
        '
        ' btnSystems_Save
        '
        Me.btnSystems_Save.BackColor = System.Drawing.Color.Silver
        Me.btnSystems_Save.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSystems_Save.ForeColor = System.Drawing.Color.Black
        Me.btnSystems_Save.Location = New System.Drawing.Point(160, 38)
        Me.btnSystems_Save.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSystems_Save.Name = "btnSystems_Save"
        Me.btnSystems_Save.Size = New System.Drawing.Size(114, 46)
        Me.btnSystems_Save.TabIndex = 29
        Me.btnSystems_Save.Text = "Backup"
        Me.btnSystems_Save.UseVisualStyleBackColor = False
        '
        ' lblCallsignSys
        '
        Me.lblCallsignSys.AutoSize = True
        Me.lblCallsignSys.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignSys.ForeColor = System.Drawing.Color.White
        Me.lblCallsignSys.Location = New System.Drawing.Point(603, 20)
        Me.lblCallsignSys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignSys.Name = "lblCallsignSys"
        Me.lblCallsignSys.Size = New System.Drawing.Size(273, 29)
        Me.lblCallsignSys.TabIndex = 448
        Me.lblCallsignSys.Text = "No Callsign file loaded"
        '
        'grpWingSpans
        '
        Me.grpWingSpans.BackColor = System.Drawing.Color.Transparent
        Me.grpWingSpans.Controls.Add(Me.lblValEF2000)
        Me.grpWingSpans.Controls.Add(Me.lblValA10)
        Me.grpWingSpans.Controls.Add(Me.lblValF4)
        Me.grpWingSpans.Controls.Add(Me.lblValF5)
        Me.grpWingSpans.Controls.Add(Me.lblValF14)
        Me.grpWingSpans.Controls.Add(Me.lblValF15)
        Me.grpWingSpans.Controls.Add(Me.lblValF16)
        Me.grpWingSpans.Controls.Add(Me.lblValF18)
        Me.grpWingSpans.Controls.Add(Me.lblValM2000)
        Me.grpWingSpans.Controls.Add(Me.lblNameEF2000)
        Me.grpWingSpans.Controls.Add(Me.lblValTornado)
        Me.grpWingSpans.Controls.Add(Me.lblNameTornado)
        Me.grpWingSpans.Controls.Add(Me.lblNameM2000)
        Me.grpWingSpans.Controls.Add(Me.lblNameF18)
        Me.grpWingSpans.Controls.Add(Me.lblNameF16)
        Me.grpWingSpans.Controls.Add(Me.lblNameF15)
        Me.grpWingSpans.Controls.Add(Me.lblNameF14)
        Me.grpWingSpans.Controls.Add(Me.lblNameF5)
        Me.grpWingSpans.Controls.Add(Me.lblNameF4)
        Me.grpWingSpans.Controls.Add(Me.lblNameA10)
        Me.grpWingSpans.Controls.Add(Me.lblValSU27)
        Me.grpWingSpans.Controls.Add(Me.lblValSU25)
        Me.grpWingSpans.Controls.Add(Me.lblValSU17)
        Me.grpWingSpans.Controls.Add(Me.lblvalMig31)
        Me.grpWingSpans.Controls.Add(Me.lblValMig29)
        Me.grpWingSpans.Controls.Add(Me.lblValMig27)
        Me.grpWingSpans.Controls.Add(Me.lblValMig25)
        Me.grpWingSpans.Controls.Add(Me.lblValMig23)
        Me.grpWingSpans.Controls.Add(Me.lblValMig21)
        Me.grpWingSpans.Controls.Add(Me.lblValMig17)
        Me.grpWingSpans.Controls.Add(Me.lblNameSU27)
        Me.grpWingSpans.Controls.Add(Me.lblNameSU25)
        Me.grpWingSpans.Controls.Add(Me.lblNameSU17)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig31)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig29)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig27)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig25)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig23)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig21)
        Me.grpWingSpans.Controls.Add(Me.lblNameMig17)
        Me.grpWingSpans.ForeColor = System.Drawing.Color.White
        Me.grpWingSpans.Location = New System.Drawing.Point(1058, 75)
        Me.grpWingSpans.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpWingSpans.Name = "grpWingSpans"
        Me.grpWingSpans.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpWingSpans.Size = New System.Drawing.Size(330, 266)
        Me.grpWingSpans.TabIndex = 30
        Me.grpWingSpans.TabStop = False
        Me.grpWingSpans.Text = "WingSpans"
        '
        ' lblValEF2000
        '
        Me.lblValEF2000.AutoSize = True
        Me.lblValEF2000.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValEF2000.Location = New System.Drawing.Point(272, 58)
        Me.lblValEF2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValEF2000.Name = "lblValEF2000"
        Me.lblValEF2000.Size = New System.Drawing.Size(27, 19)
        Me.lblValEF2000.TabIndex = 41
        Me.lblValEF2000.Text = "35"
        '
        ' lblValA10
        '
        Me.lblValA10.AutoSize = True
        Me.lblValA10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValA10.Location = New System.Drawing.Point(272, 37)
        Me.lblValA10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValA10.Name = "lblValA10"
        Me.lblValA10.Size = New System.Drawing.Size(27, 19)
        Me.lblValA10.TabIndex = 40
        Me.lblValA10.Text = "58"
        '
        ' lblValF4
        '
        Me.lblValF4.AutoSize = True
        Me.lblValF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValF4.Location = New System.Drawing.Point(272, 80)
        Me.lblValF4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValF4.Name = "lblValF4"
        Me.lblValF4.Size = New System.Drawing.Size(27, 19)
        Me.lblValF4.TabIndex = 39
        Me.lblValF4.Text = "38"
        '
        ' lblValF5
        '
        Me.lblValF5.AutoSize = True
        Me.lblValF5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValF5.Location = New System.Drawing.Point(272, 102)
        Me.lblValF5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValF5.Name = "lblValF5"
        Me.lblValF5.Size = New System.Drawing.Size(27, 19)
        Me.lblValF5.TabIndex = 38
        Me.lblValF5.Text = "27"
        '
        ' lblValF14
        '
        Me.lblValF14.AutoSize = True
        Me.lblValF14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValF14.Location = New System.Drawing.Point(272, 123)
        Me.lblValF14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValF14.Name = "lblValF14"
        Me.lblValF14.Size = New System.Drawing.Size(27, 19)
        Me.lblValF14.TabIndex = 37
        Me.lblValF14.Text = "64"
        '
        ' lblValF15
        '
        Me.lblValF15.AutoSize = True
        Me.lblValF15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValF15.Location = New System.Drawing.Point(272, 145)
        Me.lblValF15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValF15.Name = "lblValF15"
        Me.lblValF15.Size = New System.Drawing.Size(27, 19)
        Me.lblValF15.TabIndex = 36
        Me.lblValF15.Text = "43"
        '
        ' lblValF16
        '
        Me.lblValF16.AutoSize = True
        Me.lblValF16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValF16.Location = New System.Drawing.Point(272, 166)
        Me.lblValF16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValF16.Name = "lblValF16"
        Me.lblValF16.Size = New System.Drawing.Size(27, 19)
        Me.lblValF16.TabIndex = 35
        Me.lblValF16.Text = "32"
        '
        ' lblValF18
        '
        Me.lblValF18.AutoSize = True
        Me.lblValF18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValF18.Location = New System.Drawing.Point(272, 188)
        Me.lblValF18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValF18.Name = "lblValF18"
        Me.lblValF18.Size = New System.Drawing.Size(27, 19)
        Me.lblValF18.TabIndex = 34
        Me.lblValF18.Text = "37"
        '
        ' lblValM2000
        '
        Me.lblValM2000.AutoSize = True
        Me.lblValM2000.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValM2000.Location = New System.Drawing.Point(272, 209)
        Me.lblValM2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValM2000.Name = "lblValM2000"
        Me.lblValM2000.Size = New System.Drawing.Size(27, 19)
        Me.lblValM2000.TabIndex = 33
        Me.lblValM2000.Text = "30"
        '
        ' lblNameEF2000
        '
        Me.lblNameEF2000.AutoSize = True
        Me.lblNameEF2000.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameEF2000.Location = New System.Drawing.Point(183, 58)
        Me.lblNameEF2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameEF2000.Name = "lblNameEF2000"
        Me.lblNameEF2000.Size = New System.Drawing.Size(66, 19)
        Me.lblNameEF2000.TabIndex = 32
        Me.lblNameEF2000.Text = "EF2000"
        '
        ' lblValTornado
        '
        Me.lblValTornado.AutoSize = True
        Me.lblValTornado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValTornado.Location = New System.Drawing.Point(272, 231)
        Me.lblValTornado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValTornado.Name = "lblValTornado"
        Me.lblValTornado.Size = New System.Drawing.Size(27, 19)
        Me.lblValTornado.TabIndex = 31
        Me.lblValTornado.Text = "46"
        '
        ' lblNameTornado
        '
        Me.lblNameTornado.AutoSize = True
        Me.lblNameTornado.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameTornado.Location = New System.Drawing.Point(183, 231)
        Me.lblNameTornado.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameTornado.Name = "lblNameTornado"
        Me.lblNameTornado.Size = New System.Drawing.Size(74, 19)
        Me.lblNameTornado.TabIndex = 30
        Me.lblNameTornado.Text = "Tornado"
        '
        ' lblNameM2000
        '
        Me.lblNameM2000.AutoSize = True
        Me.lblNameM2000.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameM2000.Location = New System.Drawing.Point(183, 209)
        Me.lblNameM2000.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameM2000.Name = "lblNameM2000"
        Me.lblNameM2000.Size = New System.Drawing.Size(58, 19)
        Me.lblNameM2000.TabIndex = 29
        Me.lblNameM2000.Text = "M2000"
        '
        ' lblNameF18
        '
        Me.lblNameF18.AutoSize = True
        Me.lblNameF18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameF18.Location = New System.Drawing.Point(183, 188)
        Me.lblNameF18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameF18.Name = "lblNameF18"
        Me.lblNameF18.Size = New System.Drawing.Size(43, 19)
        Me.lblNameF18.TabIndex = 28
        Me.lblNameF18.Text = "F-18"
        '
        ' lblNameF16
        '
        Me.lblNameF16.AutoSize = True
        Me.lblNameF16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameF16.Location = New System.Drawing.Point(183, 166)
        Me.lblNameF16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameF16.Name = "lblNameF16"
        Me.lblNameF16.Size = New System.Drawing.Size(43, 19)
        Me.lblNameF16.TabIndex = 27
        Me.lblNameF16.Text = "F-16"
        '
        ' lblNameF15
        '
        Me.lblNameF15.AutoSize = True
        Me.lblNameF15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameF15.Location = New System.Drawing.Point(183, 145)
        Me.lblNameF15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameF15.Name = "lblNameF15"
        Me.lblNameF15.Size = New System.Drawing.Size(43, 19)
        Me.lblNameF15.TabIndex = 26
        Me.lblNameF15.Text = "F-15"
        '
        ' lblNameF14
        '
        Me.lblNameF14.AutoSize = True
        Me.lblNameF14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameF14.Location = New System.Drawing.Point(183, 123)
        Me.lblNameF14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameF14.Name = "lblNameF14"
        Me.lblNameF14.Size = New System.Drawing.Size(43, 19)
        Me.lblNameF14.TabIndex = 25
        Me.lblNameF14.Text = "F-14"
        '
        ' lblNameF5
        '
        Me.lblNameF5.AutoSize = True
        Me.lblNameF5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameF5.Location = New System.Drawing.Point(183, 102)
        Me.lblNameF5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameF5.Name = "lblNameF5"
        Me.lblNameF5.Size = New System.Drawing.Size(34, 19)
        Me.lblNameF5.TabIndex = 24
        Me.lblNameF5.Text = "F-5"
        '
        ' lblNameF4
        '
        Me.lblNameF4.AutoSize = True
        Me.lblNameF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameF4.Location = New System.Drawing.Point(183, 80)
        Me.lblNameF4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameF4.Name = "lblNameF4"
        Me.lblNameF4.Size = New System.Drawing.Size(34, 19)
        Me.lblNameF4.TabIndex = 23
        Me.lblNameF4.Text = "F-4"
        '
        ' lblNameA10
        '
        Me.lblNameA10.AutoSize = True
        Me.lblNameA10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameA10.Location = New System.Drawing.Point(183, 37)
        Me.lblNameA10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameA10.Name = "lblNameA10"
        Me.lblNameA10.Size = New System.Drawing.Size(44, 19)
        Me.lblNameA10.TabIndex = 22
        Me.lblNameA10.Text = "A-10"
        '
        ' lblValSU27
        '
        Me.lblValSU27.AutoSize = True
        Me.lblValSU27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValSU27.Location = New System.Drawing.Point(90, 231)
        Me.lblValSU27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValSU27.Name = "lblValSU27"
        Me.lblValSU27.Size = New System.Drawing.Size(27, 19)
        Me.lblValSU27.TabIndex = 21
        Me.lblValSU27.Text = "48"
        '
        ' lblValSU25
        '
        Me.lblValSU25.AutoSize = True
        Me.lblValSU25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValSU25.Location = New System.Drawing.Point(90, 209)
        Me.lblValSU25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValSU25.Name = "lblValSU25"
        Me.lblValSU25.Size = New System.Drawing.Size(27, 19)
        Me.lblValSU25.TabIndex = 20
        Me.lblValSU25.Text = "47"
        '
        ' lblValSU17
        '
        Me.lblValSU17.AutoSize = True
        Me.lblValSU17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValSU17.Location = New System.Drawing.Point(90, 188)
        Me.lblValSU17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValSU17.Name = "lblValSU17"
        Me.lblValSU17.Size = New System.Drawing.Size(27, 19)
        Me.lblValSU17.TabIndex = 19
        Me.lblValSU17.Text = "44"
        '
        ' lblvalMig31
        '
        Me.lblvalMig31.AutoSize = True
        Me.lblvalMig31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblvalMig31.Location = New System.Drawing.Point(90, 166)
        Me.lblvalMig31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblvalMig31.Name = "lblvalMig31"
        Me.lblvalMig31.Size = New System.Drawing.Size(27, 19)
        Me.lblvalMig31.TabIndex = 18
        Me.lblvalMig31.Text = "49"
        '
        ' lblValMig29
        '
        Me.lblValMig29.AutoSize = True
        Me.lblValMig29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValMig29.Location = New System.Drawing.Point(90, 145)
        Me.lblValMig29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValMig29.Name = "lblValMig29"
        Me.lblValMig29.Size = New System.Drawing.Size(27, 19)
        Me.lblValMig29.TabIndex = 17
        Me.lblValMig29.Text = "36"
        '
        ' lblValMig27
        '
        Me.lblValMig27.AutoSize = True
        Me.lblValMig27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValMig27.Location = New System.Drawing.Point(90, 123)
        Me.lblValMig27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValMig27.Name = "lblValMig27"
        Me.lblValMig27.Size = New System.Drawing.Size(27, 19)
        Me.lblValMig27.TabIndex = 16
        Me.lblValMig27.Text = "45"
        '
        ' lblValMig25
        '
        Me.lblValMig25.AutoSize = True
        Me.lblValMig25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValMig25.Location = New System.Drawing.Point(90, 102)
        Me.lblValMig25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValMig25.Name = "lblValMig25"
        Me.lblValMig25.Size = New System.Drawing.Size(27, 19)
        Me.lblValMig25.TabIndex = 15
        Me.lblValMig25.Text = "45"
        '
        ' lblValMig23
        '
        Me.lblValMig23.AutoSize = True
        Me.lblValMig23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValMig23.Location = New System.Drawing.Point(90, 80)
        Me.lblValMig23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValMig23.Name = "lblValMig23"
        Me.lblValMig23.Size = New System.Drawing.Size(27, 19)
        Me.lblValMig23.TabIndex = 14
        Me.lblValMig23.Text = "45"
        '
        ' lblValMig21
        '
        Me.lblValMig21.AutoSize = True
        Me.lblValMig21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValMig21.Location = New System.Drawing.Point(90, 58)
        Me.lblValMig21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValMig21.Name = "lblValMig21"
        Me.lblValMig21.Size = New System.Drawing.Size(27, 19)
        Me.lblValMig21.TabIndex = 13
        Me.lblValMig21.Text = "23"
        '
        ' lblValMig17
        '
        Me.lblValMig17.AutoSize = True
        Me.lblValMig17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblValMig17.Location = New System.Drawing.Point(90, 37)
        Me.lblValMig17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblValMig17.Name = "lblValMig17"
        Me.lblValMig17.Size = New System.Drawing.Size(27, 19)
        Me.lblValMig17.TabIndex = 12
        Me.lblValMig17.Text = "36"
        '
        ' lblNameSU27
        '
        Me.lblNameSU27.AutoSize = True
        Me.lblNameSU27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameSU27.Location = New System.Drawing.Point(21, 231)
        Me.lblNameSU27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameSU27.Name = "lblNameSU27"
        Me.lblNameSU27.Size = New System.Drawing.Size(50, 19)
        Me.lblNameSU27.TabIndex = 10
        Me.lblNameSU27.Text = "SU27"
        '
        ' lblNameSU25
        '
        Me.lblNameSU25.AutoSize = True
        Me.lblNameSU25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameSU25.Location = New System.Drawing.Point(21, 209)
        Me.lblNameSU25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameSU25.Name = "lblNameSU25"
        Me.lblNameSU25.Size = New System.Drawing.Size(50, 19)
        Me.lblNameSU25.TabIndex = 9
        Me.lblNameSU25.Text = "SU25"
        '
        ' lblNameSU17
        '
        Me.lblNameSU17.AutoSize = True
        Me.lblNameSU17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameSU17.Location = New System.Drawing.Point(21, 188)
        Me.lblNameSU17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameSU17.Name = "lblNameSU17"
        Me.lblNameSU17.Size = New System.Drawing.Size(50, 19)
        Me.lblNameSU17.TabIndex = 8
        Me.lblNameSU17.Text = "SU17"
        '
        ' lblNameMig31
        '
        Me.lblNameMig31.AutoSize = True
        Me.lblNameMig31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig31.Location = New System.Drawing.Point(21, 166)
        Me.lblNameMig31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig31.Name = "lblNameMig31"
        Me.lblNameMig31.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig31.TabIndex = 7
        Me.lblNameMig31.Text = "MiG31"
        '
        ' lblNameMig29
        '
        Me.lblNameMig29.AutoSize = True
        Me.lblNameMig29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig29.Location = New System.Drawing.Point(21, 145)
        Me.lblNameMig29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig29.Name = "lblNameMig29"
        Me.lblNameMig29.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig29.TabIndex = 6
        Me.lblNameMig29.Text = "MiG29"
        '
        ' lblNameMig27
        '
        Me.lblNameMig27.AutoSize = True
        Me.lblNameMig27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig27.Location = New System.Drawing.Point(21, 123)
        Me.lblNameMig27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig27.Name = "lblNameMig27"
        Me.lblNameMig27.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig27.TabIndex = 5
        Me.lblNameMig27.Text = "MiG27"
        '
        ' lblNameMig25
        '
        Me.lblNameMig25.AutoSize = True
        Me.lblNameMig25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig25.Location = New System.Drawing.Point(21, 102)
        Me.lblNameMig25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig25.Name = "lblNameMig25"
        Me.lblNameMig25.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig25.TabIndex = 4
        Me.lblNameMig25.Text = "MiG25"
        '
        ' lblNameMig23
        '
        Me.lblNameMig23.AutoSize = True
        Me.lblNameMig23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig23.Location = New System.Drawing.Point(21, 80)
        Me.lblNameMig23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig23.Name = "lblNameMig23"
        Me.lblNameMig23.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig23.TabIndex = 3
        Me.lblNameMig23.Text = "MiG23"
        '
        ' lblNameMig21
        '
        Me.lblNameMig21.AutoSize = True
        Me.lblNameMig21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig21.Location = New System.Drawing.Point(21, 58)
        Me.lblNameMig21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig21.Name = "lblNameMig21"
        Me.lblNameMig21.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig21.TabIndex = 2
        Me.lblNameMig21.Text = "MiG21"
        '
        ' lblNameMig17
        '
        Me.lblNameMig17.AutoSize = True
        Me.lblNameMig17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNameMig17.Location = New System.Drawing.Point(21, 37)
        Me.lblNameMig17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNameMig17.Name = "lblNameMig17"
        Me.lblNameMig17.Size = New System.Drawing.Size(57, 19)
        Me.lblNameMig17.TabIndex = 1
        Me.lblNameMig17.Text = "MiG17"
        '
        'grpViews
        '
        Me.grpViews.BackColor = System.Drawing.Color.Transparent
        Me.grpViews.Controls.Add(Me.chbViewsIncl)
        Me.grpViews.Controls.Add(Me.cboWideView)
        Me.grpViews.Controls.Add(Me.cboStartView)
        Me.grpViews.Controls.Add(Me.lblStartView)
        Me.grpViews.Controls.Add(Me.lblWideView)
        Me.grpViews.ForeColor = System.Drawing.Color.White
        Me.grpViews.Location = New System.Drawing.Point(84, 569)
        Me.grpViews.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpViews.Name = "grpViews"
        Me.grpViews.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpViews.Size = New System.Drawing.Size(416, 223)
        Me.grpViews.TabIndex = 3
        Me.grpViews.TabStop = False
        Me.grpViews.Text = "Views"
        '
        ' chbViewsIncl
        '
        Me.chbViewsIncl.AutoSize = True
        Me.chbViewsIncl.Location = New System.Drawing.Point(32, 57)
        Me.chbViewsIncl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbViewsIncl.Name = "chbViewsIncl"
        Me.chbViewsIncl.Size = New System.Drawing.Size(209, 33)
        Me.chbViewsIncl.TabIndex = 76
        Me.chbViewsIncl.Text = "Include in DTC"
        Me.chbViewsIncl.UseVisualStyleBackColor = True
        '
        ' cboWideView
        '
        Me.cboWideView.FormattingEnabled = True
        Me.cboWideView.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboWideView.Location = New System.Drawing.Point(234, 102)
        Me.cboWideView.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboWideView.Name = "cboWideView"
        Me.cboWideView.Size = New System.Drawing.Size(139, 37)
        Me.cboWideView.TabIndex = 11
        '
        ' cboStartView
        '
        Me.cboStartView.FormattingEnabled = True
        Me.cboStartView.Items.AddRange(New Object() {"HUD", "2D Pit", "3D Pit", "Padlock", "HUD", "6", "7", "8", "Chase", "Outside"})
        Me.cboStartView.Location = New System.Drawing.Point(234, 165)
        Me.cboStartView.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboStartView.Name = "cboStartView"
        Me.cboStartView.Size = New System.Drawing.Size(139, 37)
        Me.cboStartView.TabIndex = 10
        '
        ' lblStartView
        '
        Me.lblStartView.AutoSize = True
        Me.lblStartView.Location = New System.Drawing.Point(26, 168)
        Me.lblStartView.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStartView.Name = "lblStartView"
        Me.lblStartView.Size = New System.Drawing.Size(129, 29)
        Me.lblStartView.TabIndex = 9
        Me.lblStartView.Text = "Start View"
        '
        ' lblWideView
        '
        Me.lblWideView.AutoSize = True
        Me.lblWideView.Location = New System.Drawing.Point(26, 106)
        Me.lblWideView.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWideView.Name = "lblWideView"
        Me.lblWideView.Size = New System.Drawing.Size(126, 29)
        Me.lblWideView.TabIndex = 8
        Me.lblWideView.Text = "WideView"
        '
        'grpICP
        '
        Me.grpICP.BackColor = System.Drawing.Color.Transparent
        Me.grpICP.Controls.Add(Me.mxtWingSpan)
        Me.grpICP.Controls.Add(Me.mxtBingo)
        Me.grpICP.Controls.Add(Me.mxtALOW_TF)
        Me.grpICP.Controls.Add(Me.cboMasterMode)
        Me.grpICP.Controls.Add(Me.mxtALOW_MSL)
        Me.grpICP.Controls.Add(Me.mxtALOW_AGL)
        Me.grpICP.Controls.Add(Me.lblBingo)
        Me.grpICP.Controls.Add(Me.lblWingSpan)
        Me.grpICP.Controls.Add(Me.lblALOW_TFadv)
        Me.grpICP.Controls.Add(Me.lblALOW_MSL)
        Me.grpICP.Controls.Add(Me.lblALOW_AGL)
        Me.grpICP.Controls.Add(Me.lblMasterMode)
        Me.grpICP.ForeColor = System.Drawing.Color.White
        Me.grpICP.Location = New System.Drawing.Point(580, 75)
        Me.grpICP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpICP.Name = "grpICP"
        Me.grpICP.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpICP.Size = New System.Drawing.Size(420, 352)
        Me.grpICP.TabIndex = 1
        Me.grpICP.TabStop = False
        Me.grpICP.Text = "ICP"
        '
        ' mxtWingSpan
        '
        Me.mxtWingSpan.Location = New System.Drawing.Point(208, 243)
        Me.mxtWingSpan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtWingSpan.Mask = "00"
        Me.mxtWingSpan.Name = "mxtWingSpan"
        Me.mxtWingSpan.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtWingSpan.Size = New System.Drawing.Size(38, 35)
        Me.mxtWingSpan.TabIndex = 18
        Me.mxtWingSpan.Text = "0"
        Me.mxtWingSpan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        ' mxtBingo
        '
        Me.mxtBingo.Location = New System.Drawing.Point(208, 292)
        Me.mxtBingo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBingo.Mask = "0000"
        Me.mxtBingo.Name = "mxtBingo"
        Me.mxtBingo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtBingo.Size = New System.Drawing.Size(64, 35)
        Me.mxtBingo.TabIndex = 17
        Me.mxtBingo.Text = "0"
        Me.mxtBingo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        ' mxtALOW_TF
        '
        Me.mxtALOW_TF.Location = New System.Drawing.Point(208, 194)
        Me.mxtALOW_TF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtALOW_TF.Mask = "00000"
        Me.mxtALOW_TF.Name = "mxtALOW_TF"
        Me.mxtALOW_TF.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtALOW_TF.Size = New System.Drawing.Size(76, 35)
        Me.mxtALOW_TF.TabIndex = 16
        Me.mxtALOW_TF.Text = "0"
        Me.mxtALOW_TF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        ' cboMasterMode
        '
        Me.cboMasterMode.FormattingEnabled = True
        Me.cboMasterMode.Items.AddRange(New Object() {"NAV", "A-G", "A-A"})
        Me.cboMasterMode.Location = New System.Drawing.Point(208, 46)
        Me.cboMasterMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMasterMode.Name = "cboMasterMode"
        Me.cboMasterMode.Size = New System.Drawing.Size(91, 37)
        Me.cboMasterMode.TabIndex = 15
        '
        ' mxtALOW_MSL
        '
        Me.mxtALOW_MSL.Location = New System.Drawing.Point(208, 145)
        Me.mxtALOW_MSL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtALOW_MSL.Mask = "00000"
        Me.mxtALOW_MSL.Name = "mxtALOW_MSL"
        Me.mxtALOW_MSL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtALOW_MSL.Size = New System.Drawing.Size(76, 35)
        Me.mxtALOW_MSL.TabIndex = 14
        Me.mxtALOW_MSL.Text = "0"
        Me.mxtALOW_MSL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        ' mxtALOW_AGL
        '
        Me.mxtALOW_AGL.Location = New System.Drawing.Point(208, 95)
        Me.mxtALOW_AGL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtALOW_AGL.Mask = "00000"
        Me.mxtALOW_AGL.Name = "mxtALOW_AGL"
        Me.mxtALOW_AGL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtALOW_AGL.Size = New System.Drawing.Size(76, 35)
        Me.mxtALOW_AGL.TabIndex = 13
        Me.mxtALOW_AGL.Text = "0"
        Me.mxtALOW_AGL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        ' lblBingo
        '
        Me.lblBingo.AutoSize = True
        Me.lblBingo.Location = New System.Drawing.Point(22, 297)
        Me.lblBingo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBingo.Name = "lblBingo"
        Me.lblBingo.Size = New System.Drawing.Size(342, 29)
        Me.lblBingo.TabIndex = 12
        Me.lblBingo.Text = "Bingo Fuel                        lbs"
        '
        ' lblWingSpan
        '
        Me.lblWingSpan.AutoSize = True
        Me.lblWingSpan.Location = New System.Drawing.Point(22, 248)
        Me.lblWingSpan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWingSpan.Name = "lblWingSpan"
        Me.lblWingSpan.Size = New System.Drawing.Size(346, 29)
        Me.lblWingSpan.TabIndex = 11
        Me.lblWingSpan.Text = "Wingspan                         feet"
        '
        ' lblALOW_TFadv
        '
        Me.lblALOW_TFadv.AutoSize = True
        Me.lblALOW_TFadv.Location = New System.Drawing.Point(22, 198)
        Me.lblALOW_TFadv.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblALOW_TFadv.Name = "lblALOW_TFadv"
        Me.lblALOW_TFadv.Size = New System.Drawing.Size(339, 29)
        Me.lblALOW_TFadv.TabIndex = 10
        Me.lblALOW_TFadv.Text = "ALOW TFadv                   feet"
        '
        ' lblALOW_MSL
        '
        Me.lblALOW_MSL.AutoSize = True
        Me.lblALOW_MSL.Location = New System.Drawing.Point(22, 149)
        Me.lblALOW_MSL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblALOW_MSL.Name = "lblALOW_MSL"
        Me.lblALOW_MSL.Size = New System.Drawing.Size(348, 29)
        Me.lblALOW_MSL.TabIndex = 9
        Me.lblALOW_MSL.Text = "ALOW MSL                       feet"
        '
        ' lblALOW_AGL
        '
        Me.lblALOW_AGL.AutoSize = True
        Me.lblALOW_AGL.Location = New System.Drawing.Point(22, 100)
        Me.lblALOW_AGL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblALOW_AGL.Name = "lblALOW_AGL"
        Me.lblALOW_AGL.Size = New System.Drawing.Size(346, 29)
        Me.lblALOW_AGL.TabIndex = 8
        Me.lblALOW_AGL.Text = "ALOW AGL                       feet"
        '
        ' lblMasterMode
        '
        Me.lblMasterMode.AutoSize = True
        Me.lblMasterMode.Location = New System.Drawing.Point(22, 51)
        Me.lblMasterMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMasterMode.Name = "lblMasterMode"
        Me.lblMasterMode.Size = New System.Drawing.Size(154, 29)
        Me.lblMasterMode.TabIndex = 7
        Me.lblMasterMode.Text = "MasterMode"
        '
        'grpHUD
        '
        Me.grpHUD.BackColor = System.Drawing.Color.Transparent
        Me.grpHUD.Controls.Add(Me.chbHudIncl)
        Me.grpHUD.Controls.Add(Me.cboSymWheelPos)
        Me.grpHUD.Controls.Add(Me.cboColor)
        Me.grpHUD.Controls.Add(Me.cboDED)
        Me.grpHUD.Controls.Add(Me.lblDED)
        Me.grpHUD.Controls.Add(Me.cboAlt)
        Me.grpHUD.Controls.Add(Me.lblAlt)
        Me.grpHUD.Controls.Add(Me.txtBrightness)
        Me.grpHUD.Controls.Add(Me.cboVelocity)
        Me.grpHUD.Controls.Add(Me.cboFPM)
        Me.grpHUD.Controls.Add(Me.cboScales)
        Me.grpHUD.Controls.Add(Me.lblSymWheelPos)
        Me.grpHUD.Controls.Add(Me.lblVelocity)
        Me.grpHUD.Controls.Add(Me.lblFPM)
        Me.grpHUD.Controls.Add(Me.lblBrightness)
        Me.grpHUD.Controls.Add(Me.lblScales)
        Me.grpHUD.Controls.Add(Me.lblColor)
        Me.grpHUD.ForeColor = System.Drawing.Color.White
        Me.grpHUD.Location = New System.Drawing.Point(84, 71)
        Me.grpHUD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpHUD.Name = "grpHUD"
        Me.grpHUD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpHUD.Size = New System.Drawing.Size(416, 489)
        Me.grpHUD.TabIndex = 0
        Me.grpHUD.TabStop = False
        Me.grpHUD.Text = "HUD Panel"
        '
        ' chbHudIncl
        '
        Me.chbHudIncl.AutoSize = True
        Me.chbHudIncl.Location = New System.Drawing.Point(32, 34)
        Me.chbHudIncl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbHudIncl.Name = "chbHudIncl"
        Me.chbHudIncl.Size = New System.Drawing.Size(209, 33)
        Me.chbHudIncl.TabIndex = 76
        Me.chbHudIncl.Text = "Include in DTC"
        Me.chbHudIncl.UseVisualStyleBackColor = True
        '
        ' cboSymWheelPos
        '
        Me.cboSymWheelPos.FormattingEnabled = True
        Me.cboSymWheelPos.Items.AddRange(New Object() {"On", "Off"})
        Me.cboSymWheelPos.Location = New System.Drawing.Point(234, 177)
        Me.cboSymWheelPos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSymWheelPos.Name = "cboSymWheelPos"
        Me.cboSymWheelPos.Size = New System.Drawing.Size(139, 37)
        Me.cboSymWheelPos.TabIndex = 17
        '
        ' cboColor
        '
        Me.cboColor.AutoCompleteCustomSource.AddRange(New String() {"Green"})
    End Sub

#End Region

End Class
