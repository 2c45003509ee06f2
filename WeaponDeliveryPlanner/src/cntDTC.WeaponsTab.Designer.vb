Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart25()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        '
        'cboColor
        '
        Me.cboColor.BackColor = System.Drawing.Color.White
        Me.cboColor.FormattingEnabled = True
        Me.cboColor.Location = New System.Drawing.Point(234, 77)
        Me.cboColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboColor.Name = "cboColor"
        Me.cboColor.Size = New System.Drawing.Size(139, 37)
        Me.cboColor.TabIndex = 16
        '
        'cboDED
        '
        Me.cboDED.FormattingEnabled = True
        Me.cboDED.Items.AddRange(New Object() {"DED", "PFL", "OFF"})
        Me.cboDED.Location = New System.Drawing.Point(234, 329)
        Me.cboDED.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDED.Name = "cboDED"
        Me.cboDED.Size = New System.Drawing.Size(139, 37)
        Me.cboDED.TabIndex = 9
        '
        'lblDED
        '
        Me.lblDED.AutoSize = True
        Me.lblDED.Location = New System.Drawing.Point(26, 334)
        Me.lblDED.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDED.Name = "lblDED"
        Me.lblDED.Size = New System.Drawing.Size(63, 29)
        Me.lblDED.TabIndex = 4
        Me.lblDED.Text = "DED"
        '
        'cboAlt
        '
        Me.cboAlt.FormattingEnabled = True
        Me.cboAlt.Items.AddRange(New Object() {"RADAR", "BARO", "OFF"})
        Me.cboAlt.Location = New System.Drawing.Point(234, 431)
        Me.cboAlt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAlt.Name = "cboAlt"
        Me.cboAlt.Size = New System.Drawing.Size(139, 37)
        Me.cboAlt.TabIndex = 15
        '
        'lblAlt
        '
        Me.lblAlt.AutoSize = True
        Me.lblAlt.Location = New System.Drawing.Point(26, 435)
        Me.lblAlt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Size = New System.Drawing.Size(103, 29)
        Me.lblAlt.TabIndex = 14
        Me.lblAlt.Text = "Altitude"
        '
        'txtBrightness
        '
        Me.txtBrightness.Enabled = False
        Me.txtBrightness.Location = New System.Drawing.Point(234, 128)
        Me.txtBrightness.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBrightness.Name = "txtBrightness"
        Me.txtBrightness.Size = New System.Drawing.Size(139, 35)
        Me.txtBrightness.TabIndex = 12
        '
        'cboVelocity
        '
        Me.cboVelocity.FormattingEnabled = True
        Me.cboVelocity.Items.AddRange(New Object() {"CAS", "TAS", "GND SPD"})
        Me.cboVelocity.Location = New System.Drawing.Point(234, 380)
        Me.cboVelocity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboVelocity.Name = "cboVelocity"
        Me.cboVelocity.Size = New System.Drawing.Size(139, 37)
        Me.cboVelocity.TabIndex = 10
        '
        'cboFPM
        '
        Me.cboFPM.FormattingEnabled = True
        Me.cboFPM.Items.AddRange(New Object() {"ATT/FPM", "FPM", "OFF"})
        Me.cboFPM.Location = New System.Drawing.Point(234, 278)
        Me.cboFPM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboFPM.Name = "cboFPM"
        Me.cboFPM.Size = New System.Drawing.Size(139, 37)
        Me.cboFPM.TabIndex = 8
        '
        'cboScales
        '
        Me.cboScales.FormattingEnabled = True
        Me.cboScales.Items.AddRange(New Object() {"VV/VAH", "VAH", "OFF"})
        Me.cboScales.Location = New System.Drawing.Point(234, 228)
        Me.cboScales.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboScales.Name = "cboScales"
        Me.cboScales.Size = New System.Drawing.Size(139, 37)
        Me.cboScales.TabIndex = 7
        '
        'lblSymWheelPos
        '
        Me.lblSymWheelPos.AutoSize = True
        Me.lblSymWheelPos.Location = New System.Drawing.Point(26, 182)
        Me.lblSymWheelPos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSymWheelPos.Name = "lblSymWheelPos"
        Me.lblSymWheelPos.Size = New System.Drawing.Size(178, 29)
        Me.lblSymWheelPos.TabIndex = 6
        Me.lblSymWheelPos.Text = "SymWheelPos"
        '
        'lblVelocity
        '
        Me.lblVelocity.AutoSize = True
        Me.lblVelocity.Location = New System.Drawing.Point(26, 385)
        Me.lblVelocity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVelocity.Name = "lblVelocity"
        Me.lblVelocity.Size = New System.Drawing.Size(104, 29)
        Me.lblVelocity.TabIndex = 5
        Me.lblVelocity.Text = "Velocity"
        '
        'lblFPM
        '
        Me.lblFPM.AutoSize = True
        Me.lblFPM.Location = New System.Drawing.Point(26, 283)
        Me.lblFPM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFPM.Name = "lblFPM"
        Me.lblFPM.Size = New System.Drawing.Size(65, 29)
        Me.lblFPM.TabIndex = 3
        Me.lblFPM.Text = "FPM"
        '
        'lblBrightness
        '
        Me.lblBrightness.AutoSize = True
        Me.lblBrightness.Location = New System.Drawing.Point(26, 132)
        Me.lblBrightness.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBrightness.Name = "lblBrightness"
        Me.lblBrightness.Size = New System.Drawing.Size(138, 29)
        Me.lblBrightness.TabIndex = 2
        Me.lblBrightness.Text = "Brightness"
        '
        'lblScales
        '
        Me.lblScales.AutoSize = True
        Me.lblScales.Location = New System.Drawing.Point(26, 231)
        Me.lblScales.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblScales.Name = "lblScales"
        Me.lblScales.Size = New System.Drawing.Size(88, 29)
        Me.lblScales.TabIndex = 1
        Me.lblScales.Text = "Scales"
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.Location = New System.Drawing.Point(26, 82)
        Me.lblColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(76, 29)
        Me.lblColor.TabIndex = 0
        Me.lblColor.Text = "Color"
        '
        'pnlSystemRed
        '
        Me.pnlSystemRed.BackgroundImage = CType(resources.GetObject("pnlSystemRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlSystemRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSystemRed.Location = New System.Drawing.Point(1234, 862)
        Me.pnlSystemRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSystemRed.Name = "pnlSystemRed"
        Me.pnlSystemRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlSystemRed.TabIndex = 463
        '
        'tabWeapons
        '
        Me.tabWeapons.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabWeapons.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabWeapons.Controls.Add(Me.pnlWeaponRed)
        Me.tabWeapons.Controls.Add(Me.btnSaveDtcWpn)
        Me.tabWeapons.Controls.Add(Me.grpBackup_WPN)
        Me.tabWeapons.Controls.Add(Me.lblCallsignWPN)
        Me.tabWeapons.Controls.Add(Me.grpFCC_AGB_P2)
        Me.tabWeapons.Controls.Add(Me.grpFCC_AGB_P1)
        Me.tabWeapons.Controls.Add(Me.grpFCC_AGM)
        Me.tabWeapons.Controls.Add(Me.grpFCC_AIM)
        Me.tabWeapons.Controls.Add(Me.pnlWeaponGreen)
        Me.tabWeapons.Location = New System.Drawing.Point(4, 34)
        Me.tabWeapons.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabWeapons.Name = "tabWeapons"
        Me.tabWeapons.Size = New System.Drawing.Size(1867, 1000)
        Me.tabWeapons.TabIndex = 6
        Me.tabWeapons.Text = "WEAPONS"
        '
        'pnlWeaponRed
        '
        Me.pnlWeaponRed.BackgroundImage = CType(resources.GetObject("pnlWeaponRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlWeaponRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlWeaponRed.Location = New System.Drawing.Point(1269, 834)
        Me.pnlWeaponRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlWeaponRed.Name = "pnlWeaponRed"
        Me.pnlWeaponRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlWeaponRed.TabIndex = 465
        '
        'btnSaveDtcWpn
        '
        Me.btnSaveDtcWpn.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcWpn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcWpn.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcWpn.Location = New System.Drawing.Point(1092, 822)
        Me.btnSaveDtcWpn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcWpn.Name = "btnSaveDtcWpn"
        Me.btnSaveDtcWpn.Size = New System.Drawing.Size(168, 46)
        Me.btnSaveDtcWpn.TabIndex = 460
        Me.btnSaveDtcWpn.Text = "Save DTC"
        Me.btnSaveDtcWpn.UseVisualStyleBackColor = False
        '
        'grpBackup_WPN
        '
        Me.grpBackup_WPN.BackColor = System.Drawing.Color.Transparent
        Me.grpBackup_WPN.Controls.Add(Me.btnWeapons_Load)
        Me.grpBackup_WPN.Controls.Add(Me.btnWeapons_Save)
        Me.grpBackup_WPN.ForeColor = System.Drawing.Color.White
        Me.grpBackup_WPN.Location = New System.Drawing.Point(1066, 671)
        Me.grpBackup_WPN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_WPN.Name = "grpBackup_WPN"
        Me.grpBackup_WPN.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_WPN.Size = New System.Drawing.Size(297, 100)
        Me.grpBackup_WPN.TabIndex = 449
        Me.grpBackup_WPN.TabStop = False
        Me.grpBackup_WPN.Text = "Backup Preferences"
        '
        'btnWeapons_Load
        '
        Me.btnWeapons_Load.BackColor = System.Drawing.Color.Silver
        Me.btnWeapons_Load.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnWeapons_Load.ForeColor = System.Drawing.Color.Black
        Me.btnWeapons_Load.Location = New System.Drawing.Point(26, 38)
        Me.btnWeapons_Load.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnWeapons_Load.Name = "btnWeapons_Load"
        Me.btnWeapons_Load.Size = New System.Drawing.Size(104, 46)
        Me.btnWeapons_Load.TabIndex = 30
        Me.btnWeapons_Load.Text = "Load"
        Me.btnWeapons_Load.UseVisualStyleBackColor = False
        '
        'btnWeapons_Save
        '
        Me.btnWeapons_Save.BackColor = System.Drawing.Color.Silver
        Me.btnWeapons_Save.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnWeapons_Save.ForeColor = System.Drawing.Color.Black
        Me.btnWeapons_Save.Location = New System.Drawing.Point(160, 38)
        Me.btnWeapons_Save.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnWeapons_Save.Name = "btnWeapons_Save"
        Me.btnWeapons_Save.Size = New System.Drawing.Size(114, 46)
        Me.btnWeapons_Save.TabIndex = 31
        Me.btnWeapons_Save.Text = "Backup"
        Me.btnWeapons_Save.UseVisualStyleBackColor = False
        '
        'lblCallsignWPN
        '
        Me.lblCallsignWPN.AutoSize = True
        Me.lblCallsignWPN.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignWPN.ForeColor = System.Drawing.Color.White
        Me.lblCallsignWPN.Location = New System.Drawing.Point(603, 20)
        Me.lblCallsignWPN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignWPN.Name = "lblCallsignWPN"
        Me.lblCallsignWPN.Size = New System.Drawing.Size(273, 29)
        Me.lblCallsignWPN.TabIndex = 448
        Me.lblCallsignWPN.Text = "No Callsign file loaded"
        '
        'grpFCC_AGB_P2
        '
        Me.grpFCC_AGB_P2.BackColor = System.Drawing.Color.Transparent
        Me.grpFCC_AGB_P2.Controls.Add(Me.cboP2_SGL_PAIR)
        Me.grpFCC_AGB_P2.Controls.Add(Me.cboP2_Fuze)
        Me.grpFCC_AGB_P2.Controls.Add(Me.cboP2_SubMode)
        Me.grpFCC_AGB_P2.Controls.Add(Me.mxtP2_Angle)
        Me.grpFCC_AGB_P2.Controls.Add(Me.mxtP2_Pulse)
        Me.grpFCC_AGB_P2.Controls.Add(Me.mxtP2_Spacing)
        Me.grpFCC_AGB_P2.Controls.Add(Me.grpCluster_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.grpBombs_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.lblAngle_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.lblPulse_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.lblSpacing_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.lblSGL_PAIR_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.lblSubMode_2)
        Me.grpFCC_AGB_P2.Controls.Add(Me.lblFuze_2)
        Me.grpFCC_AGB_P2.ForeColor = System.Drawing.Color.White
        Me.grpFCC_AGB_P2.Location = New System.Drawing.Point(561, 302)
        Me.grpFCC_AGB_P2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AGB_P2.Name = "grpFCC_AGB_P2"
        Me.grpFCC_AGB_P2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AGB_P2.Size = New System.Drawing.Size(450, 597)
        Me.grpFCC_AGB_P2.TabIndex = 4
        Me.grpFCC_AGB_P2.TabStop = False
        Me.grpFCC_AGB_P2.Text = "A-G Bombs Profile 2"
        '
        'cboP2_SGL_PAIR
        '
        Me.cboP2_SGL_PAIR.FormattingEnabled = True
        Me.cboP2_SGL_PAIR.Items.AddRange(New Object() {"SGL", "PAIR"})
        Me.cboP2_SGL_PAIR.Location = New System.Drawing.Point(264, 134)
        Me.cboP2_SGL_PAIR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboP2_SGL_PAIR.Name = "cboP2_SGL_PAIR"
        Me.cboP2_SGL_PAIR.Size = New System.Drawing.Size(106, 37)
        Me.cboP2_SGL_PAIR.TabIndex = 25
        '
        'cboP2_Fuze
        '
        Me.cboP2_Fuze.FormattingEnabled = True
        Me.cboP2_Fuze.Items.AddRange(New Object() {"NSTL", "NOSE", "TAIL"})
        Me.cboP2_Fuze.Location = New System.Drawing.Point(264, 86)
        Me.cboP2_Fuze.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboP2_Fuze.Name = "cboP2_Fuze"
        Me.cboP2_Fuze.Size = New System.Drawing.Size(106, 37)
        Me.cboP2_Fuze.TabIndex = 24
        '
        'cboP2_SubMode
        '
        Me.cboP2_SubMode.FormattingEnabled = True
        Me.cboP2_SubMode.Items.AddRange(New Object() {"CCRP", "CCIP", "DTOS", "LADD"})
        Me.cboP2_SubMode.Location = New System.Drawing.Point(264, 38)
        Me.cboP2_SubMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboP2_SubMode.Name = "cboP2_SubMode"
        Me.cboP2_SubMode.Size = New System.Drawing.Size(106, 37)
        Me.cboP2_SubMode.TabIndex = 23
        '
        'mxtP2_Angle
        '
        Me.mxtP2_Angle.Location = New System.Drawing.Point(264, 277)
        Me.mxtP2_Angle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_Angle.Mask = "00"
        Me.mxtP2_Angle.Name = "mxtP2_Angle"
        Me.mxtP2_Angle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtP2_Angle.Size = New System.Drawing.Size(40, 35)
        Me.mxtP2_Angle.TabIndex = 22
        '
        'mxtP2_Pulse
        '
        Me.mxtP2_Pulse.Location = New System.Drawing.Point(264, 229)
        Me.mxtP2_Pulse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_Pulse.Mask = "00"
        Me.mxtP2_Pulse.Name = "mxtP2_Pulse"
        Me.mxtP2_Pulse.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtP2_Pulse.Size = New System.Drawing.Size(40, 35)
        Me.mxtP2_Pulse.TabIndex = 21
        '
        'mxtP2_Spacing
        '
        Me.mxtP2_Spacing.Location = New System.Drawing.Point(264, 182)
        Me.mxtP2_Spacing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_Spacing.Mask = "000"
        Me.mxtP2_Spacing.Name = "mxtP2_Spacing"
        Me.mxtP2_Spacing.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtP2_Spacing.Size = New System.Drawing.Size(54, 35)
        Me.mxtP2_Spacing.TabIndex = 20
        '
        'grpCluster_2
        '
        Me.grpCluster_2.Controls.Add(Me.mxtP2_C2_BA)
        Me.grpCluster_2.Controls.Add(Me.mxtP2_C2_AD)
        Me.grpCluster_2.Controls.Add(Me.lblC2_AD_2)
        Me.grpCluster_2.Controls.Add(Me.lblC2_BA_2)
        Me.grpCluster_2.ForeColor = System.Drawing.Color.White
        Me.grpCluster_2.Location = New System.Drawing.Point(27, 455)
        Me.grpCluster_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCluster_2.Name = "grpCluster_2"
        Me.grpCluster_2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCluster_2.Size = New System.Drawing.Size(390, 128)
        Me.grpCluster_2.TabIndex = 18
        Me.grpCluster_2.TabStop = False
        Me.grpCluster_2.Text = "Cluster"
        '
        'mxtP2_C2_BA
        '
        Me.mxtP2_C2_BA.Location = New System.Drawing.Point(237, 77)
        Me.mxtP2_C2_BA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_C2_BA.Mask = "0000"
        Me.mxtP2_C2_BA.Name = "mxtP2_C2_BA"
        Me.mxtP2_C2_BA.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP2_C2_BA.Size = New System.Drawing.Size(74, 35)
        Me.mxtP2_C2_BA.TabIndex = 26
        Me.mxtP2_C2_BA.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'mxtP2_C2_AD
        '
        Me.mxtP2_C2_AD.Location = New System.Drawing.Point(237, 29)
        Me.mxtP2_C2_AD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_C2_AD.Mask = "00.00"
        Me.mxtP2_C2_AD.Name = "mxtP2_C2_AD"
        Me.mxtP2_C2_AD.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP2_C2_AD.Size = New System.Drawing.Size(74, 35)
        Me.mxtP2_C2_AD.TabIndex = 25
        Me.mxtP2_C2_AD.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'lblC2_AD_2
        '
        Me.lblC2_AD_2.AutoSize = True
        Me.lblC2_AD_2.Location = New System.Drawing.Point(9, 34)
        Me.lblC2_AD_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC2_AD_2.Name = "lblC2_AD_2"
        Me.lblC2_AD_2.Size = New System.Drawing.Size(375, 29)
        Me.lblC2_AD_2.TabIndex = 15
        Me.lblC2_AD_2.Text = "C2 Arming Delay                   sec"
        '
        'lblC2_BA_2
        '
        Me.lblC2_BA_2.AutoSize = True
        Me.lblC2_BA_2.Location = New System.Drawing.Point(9, 82)
        Me.lblC2_BA_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC2_BA_2.Name = "lblC2_BA_2"
        Me.lblC2_BA_2.Size = New System.Drawing.Size(388, 29)
        Me.lblC2_BA_2.TabIndex = 16
        Me.lblC2_BA_2.Text = "C2 Burst Alt                            feet"
        '
        'grpBombs_2
        '
        Me.grpBombs_2.Controls.Add(Me.mxtP2_C1_AD2)
        Me.grpBombs_2.Controls.Add(Me.mxtP2_C1_AD1)
        Me.grpBombs_2.Controls.Add(Me.lblC1_AD1_2)
        Me.grpBombs_2.Controls.Add(Me.lblC1_AD2_2)
        Me.grpBombs_2.ForeColor = System.Drawing.Color.White
        Me.grpBombs_2.Location = New System.Drawing.Point(27, 320)
        Me.grpBombs_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBombs_2.Name = "grpBombs_2"
        Me.grpBombs_2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBombs_2.Size = New System.Drawing.Size(390, 132)
        Me.grpBombs_2.TabIndex = 17
        Me.grpBombs_2.TabStop = False
        Me.grpBombs_2.Text = "Bombs"
        '
        'mxtP2_C1_AD2
        '
        Me.mxtP2_C1_AD2.Location = New System.Drawing.Point(237, 77)
        Me.mxtP2_C1_AD2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_C1_AD2.Mask = "00.00"
        Me.mxtP2_C1_AD2.Name = "mxtP2_C1_AD2"
        Me.mxtP2_C1_AD2.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP2_C1_AD2.Size = New System.Drawing.Size(74, 35)
        Me.mxtP2_C1_AD2.TabIndex = 24
        Me.mxtP2_C1_AD2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'mxtP2_C1_AD1
        '
        Me.mxtP2_C1_AD1.Location = New System.Drawing.Point(237, 29)
        Me.mxtP2_C1_AD1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP2_C1_AD1.Mask = "00.00"
        Me.mxtP2_C1_AD1.Name = "mxtP2_C1_AD1"
        Me.mxtP2_C1_AD1.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP2_C1_AD1.Size = New System.Drawing.Size(74, 35)
        Me.mxtP2_C1_AD1.TabIndex = 23
        Me.mxtP2_C1_AD1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'lblC1_AD1_2
        '
        Me.lblC1_AD1_2.AutoSize = True
        Me.lblC1_AD1_2.Location = New System.Drawing.Point(9, 34)
        Me.lblC1_AD1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC1_AD1_2.Name = "lblC1_AD1_2"
        Me.lblC1_AD1_2.Size = New System.Drawing.Size(374, 29)
        Me.lblC1_AD1_2.TabIndex = 14
        Me.lblC1_AD1_2.Text = "C1 Arming Delay 1                sec"
        '
        'lblC1_AD2_2
        '
        Me.lblC1_AD2_2.AutoSize = True
        Me.lblC1_AD2_2.Location = New System.Drawing.Point(9, 82)
        Me.lblC1_AD2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC1_AD2_2.Name = "lblC1_AD2_2"
        Me.lblC1_AD2_2.Size = New System.Drawing.Size(374, 29)
        Me.lblC1_AD2_2.TabIndex = 14
        Me.lblC1_AD2_2.Text = "C1 Arming Delay 2                sec"
        '
        'lblAngle_2
        '
        Me.lblAngle_2.AutoSize = True
        Me.lblAngle_2.Location = New System.Drawing.Point(42, 282)
        Me.lblAngle_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAngle_2.Name = "lblAngle_2"
        Me.lblAngle_2.Size = New System.Drawing.Size(369, 29)
        Me.lblAngle_2.TabIndex = 12
        Me.lblAngle_2.Text = "TOSS Angle                         deg"
        '
        'lblPulse_2
        '
        Me.lblPulse_2.AutoSize = True
        Me.lblPulse_2.Location = New System.Drawing.Point(40, 234)
        Me.lblPulse_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPulse_2.Name = "lblPulse_2"
        Me.lblPulse_2.Size = New System.Drawing.Size(173, 29)
        Me.lblPulse_2.TabIndex = 11
        Me.lblPulse_2.Text = "Release Pulse"
        '
        'lblSpacing_2
        '
        Me.lblSpacing_2.AutoSize = True
        Me.lblSpacing_2.Location = New System.Drawing.Point(42, 186)
        Me.lblSpacing_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSpacing_2.Name = "lblSpacing_2"
        Me.lblSpacing_2.Size = New System.Drawing.Size(373, 29)
        Me.lblSpacing_2.TabIndex = 10
        Me.lblSpacing_2.Text = "Spacing                                feet"
        '
        'lblSGL_PAIR_2
        '
        Me.lblSGL_PAIR_2.AutoSize = True
        Me.lblSGL_PAIR_2.Location = New System.Drawing.Point(42, 138)
        Me.lblSGL_PAIR_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSGL_PAIR_2.Name = "lblSGL_PAIR_2"
        Me.lblSGL_PAIR_2.Size = New System.Drawing.Size(125, 29)
        Me.lblSGL_PAIR_2.TabIndex = 9
        Me.lblSGL_PAIR_2.Text = "SGL/PAIR"
        '
        'lblSubMode_2
        '
        Me.lblSubMode_2.AutoSize = True
        Me.lblSubMode_2.Location = New System.Drawing.Point(40, 43)
        Me.lblSubMode_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSubMode_2.Name = "lblSubMode_2"
        Me.lblSubMode_2.Size = New System.Drawing.Size(130, 29)
        Me.lblSubMode_2.TabIndex = 8
        Me.lblSubMode_2.Text = "Sub Mode"
        '
        'lblFuze_2
        '
        Me.lblFuze_2.AutoSize = True
        Me.lblFuze_2.Location = New System.Drawing.Point(42, 91)
        Me.lblFuze_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFuze_2.Name = "lblFuze_2"
        Me.lblFuze_2.Size = New System.Drawing.Size(68, 29)
        Me.lblFuze_2.TabIndex = 7
        Me.lblFuze_2.Text = "Fuze"
        '
        'grpFCC_AGB_P1
        '
        Me.grpFCC_AGB_P1.BackColor = System.Drawing.Color.Transparent
        Me.grpFCC_AGB_P1.Controls.Add(Me.cboP1_SGL_PAIR)
        Me.grpFCC_AGB_P1.Controls.Add(Me.cboP1_Fuze)
        Me.grpFCC_AGB_P1.Controls.Add(Me.cboP1_SubMode)
        Me.grpFCC_AGB_P1.Controls.Add(Me.mxtP1_Angle)
        Me.grpFCC_AGB_P1.Controls.Add(Me.mxtP1_Pulse)
        Me.grpFCC_AGB_P1.Controls.Add(Me.mxtP1_Spacing)
        Me.grpFCC_AGB_P1.Controls.Add(Me.grpCluster_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.grpBombs_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.lblAngle_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.lblPulse_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.lblSpacing_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.lblSGL_PAIR_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.lblSubMode_1)
        Me.grpFCC_AGB_P1.Controls.Add(Me.lblFuze_1)
        Me.grpFCC_AGB_P1.ForeColor = System.Drawing.Color.White
        Me.grpFCC_AGB_P1.Location = New System.Drawing.Point(45, 302)
        Me.grpFCC_AGB_P1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AGB_P1.Name = "grpFCC_AGB_P1"
        Me.grpFCC_AGB_P1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AGB_P1.Size = New System.Drawing.Size(450, 597)
        Me.grpFCC_AGB_P1.TabIndex = 3
        Me.grpFCC_AGB_P1.TabStop = False
        Me.grpFCC_AGB_P1.Text = "A-G Bombs Profile 1"
        '
        'cboP1_SGL_PAIR
        '
        Me.cboP1_SGL_PAIR.FormattingEnabled = True
        Me.cboP1_SGL_PAIR.Items.AddRange(New Object() {"SGL", "PAIR"})
        Me.cboP1_SGL_PAIR.Location = New System.Drawing.Point(270, 134)
        Me.cboP1_SGL_PAIR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboP1_SGL_PAIR.Name = "cboP1_SGL_PAIR"
        Me.cboP1_SGL_PAIR.Size = New System.Drawing.Size(106, 37)
        Me.cboP1_SGL_PAIR.TabIndex = 24
        '
        'cboP1_Fuze
        '
        Me.cboP1_Fuze.FormattingEnabled = True
        Me.cboP1_Fuze.Items.AddRange(New Object() {"NSTL", "NOSE", "TAIL"})
        Me.cboP1_Fuze.Location = New System.Drawing.Point(270, 86)
        Me.cboP1_Fuze.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboP1_Fuze.Name = "cboP1_Fuze"
        Me.cboP1_Fuze.Size = New System.Drawing.Size(106, 37)
        Me.cboP1_Fuze.TabIndex = 23
        '
        'cboP1_SubMode
        '
        Me.cboP1_SubMode.FormattingEnabled = True
        Me.cboP1_SubMode.Items.AddRange(New Object() {"CCRP", "CCIP", "DTOS", "LADD"})
        Me.cboP1_SubMode.Location = New System.Drawing.Point(270, 38)
        Me.cboP1_SubMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboP1_SubMode.Name = "cboP1_SubMode"
        Me.cboP1_SubMode.Size = New System.Drawing.Size(106, 37)
        Me.cboP1_SubMode.TabIndex = 22
        '
        'mxtP1_Angle
        '
        Me.mxtP1_Angle.Location = New System.Drawing.Point(270, 277)
        Me.mxtP1_Angle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_Angle.Mask = "00"
        Me.mxtP1_Angle.Name = "mxtP1_Angle"
        Me.mxtP1_Angle.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtP1_Angle.Size = New System.Drawing.Size(40, 35)
        Me.mxtP1_Angle.TabIndex = 21
        '
        'mxtP1_Pulse
        '
        Me.mxtP1_Pulse.Location = New System.Drawing.Point(270, 229)
        Me.mxtP1_Pulse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_Pulse.Mask = "00"
        Me.mxtP1_Pulse.Name = "mxtP1_Pulse"
        Me.mxtP1_Pulse.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mxtP1_Pulse.Size = New System.Drawing.Size(40, 35)
        Me.mxtP1_Pulse.TabIndex = 20
        '
        'mxtP1_Spacing
        '
        Me.mxtP1_Spacing.Location = New System.Drawing.Point(270, 182)
        Me.mxtP1_Spacing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_Spacing.Mask = "000"
        Me.mxtP1_Spacing.Name = "mxtP1_Spacing"
        Me.mxtP1_Spacing.Size = New System.Drawing.Size(54, 35)
        Me.mxtP1_Spacing.TabIndex = 19
        '
        'grpCluster_1
        '
        Me.grpCluster_1.Controls.Add(Me.mxtP1_C2_BA)
        Me.grpCluster_1.Controls.Add(Me.mxtP1_C2_AD)
        Me.grpCluster_1.Controls.Add(Me.lblC2_AD_1)
        Me.grpCluster_1.Controls.Add(Me.lblC2_BA_1)
        Me.grpCluster_1.ForeColor = System.Drawing.Color.White
        Me.grpCluster_1.Location = New System.Drawing.Point(26, 455)
        Me.grpCluster_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCluster_1.Name = "grpCluster_1"
        Me.grpCluster_1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCluster_1.Size = New System.Drawing.Size(390, 128)
        Me.grpCluster_1.TabIndex = 18
        Me.grpCluster_1.TabStop = False
        Me.grpCluster_1.Text = "Cluster"
        '
        'mxtP1_C2_BA
        '
        Me.mxtP1_C2_BA.Location = New System.Drawing.Point(243, 77)
        Me.mxtP1_C2_BA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_C2_BA.Mask = "0000"
        Me.mxtP1_C2_BA.Name = "mxtP1_C2_BA"
        Me.mxtP1_C2_BA.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP1_C2_BA.Size = New System.Drawing.Size(74, 35)
        Me.mxtP1_C2_BA.TabIndex = 25
        Me.mxtP1_C2_BA.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'mxtP1_C2_AD
        '
        Me.mxtP1_C2_AD.Location = New System.Drawing.Point(243, 29)
        Me.mxtP1_C2_AD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_C2_AD.Mask = "00.00"
        Me.mxtP1_C2_AD.Name = "mxtP1_C2_AD"
        Me.mxtP1_C2_AD.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP1_C2_AD.Size = New System.Drawing.Size(74, 35)
        Me.mxtP1_C2_AD.TabIndex = 24
        Me.mxtP1_C2_AD.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'lblC2_AD_1
        '
        Me.lblC2_AD_1.AutoSize = True
        Me.lblC2_AD_1.Location = New System.Drawing.Point(9, 34)
        Me.lblC2_AD_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC2_AD_1.Name = "lblC2_AD_1"
        Me.lblC2_AD_1.Size = New System.Drawing.Size(382, 29)
        Me.lblC2_AD_1.TabIndex = 15
        Me.lblC2_AD_1.Text = "C2 Arming Delay                    sec"
        '
        'lblC2_BA_1
        '
        Me.lblC2_BA_1.AutoSize = True
        Me.lblC2_BA_1.Location = New System.Drawing.Point(9, 82)
        Me.lblC2_BA_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC2_BA_1.Name = "lblC2_BA_1"
        Me.lblC2_BA_1.Size = New System.Drawing.Size(395, 29)
        Me.lblC2_BA_1.TabIndex = 16
        Me.lblC2_BA_1.Text = "C2 Burst Alt                             feet"
        '
        'grpBombs_1
        '
        Me.grpBombs_1.Controls.Add(Me.mxtP1_C1_AD2)
        Me.grpBombs_1.Controls.Add(Me.mxtP1_C1_AD1)
        Me.grpBombs_1.Controls.Add(Me.lblC1_AD1_1)
        Me.grpBombs_1.Controls.Add(Me.lblC1_AD2_1)
        Me.grpBombs_1.ForeColor = System.Drawing.Color.White
        Me.grpBombs_1.Location = New System.Drawing.Point(26, 320)
        Me.grpBombs_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBombs_1.Name = "grpBombs_1"
        Me.grpBombs_1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBombs_1.Size = New System.Drawing.Size(390, 132)
        Me.grpBombs_1.TabIndex = 17
        Me.grpBombs_1.TabStop = False
        Me.grpBombs_1.Text = "Bombs"
        '
        'mxtP1_C1_AD2
        '
        Me.mxtP1_C1_AD2.Location = New System.Drawing.Point(243, 77)
        Me.mxtP1_C1_AD2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_C1_AD2.Mask = "00.00"
        Me.mxtP1_C1_AD2.Name = "mxtP1_C1_AD2"
        Me.mxtP1_C1_AD2.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP1_C1_AD2.Size = New System.Drawing.Size(74, 35)
        Me.mxtP1_C1_AD2.TabIndex = 23
        Me.mxtP1_C1_AD2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'mxtP1_C1_AD1
        '
        Me.mxtP1_C1_AD1.Location = New System.Drawing.Point(243, 29)
        Me.mxtP1_C1_AD1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtP1_C1_AD1.Mask = "00.00"
        Me.mxtP1_C1_AD1.Name = "mxtP1_C1_AD1"
        Me.mxtP1_C1_AD1.PromptChar = Global.Microsoft.VisualBasic.ChrW(48)
        Me.mxtP1_C1_AD1.Size = New System.Drawing.Size(74, 35)
        Me.mxtP1_C1_AD1.TabIndex = 22
        Me.mxtP1_C1_AD1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'lblC1_AD1_1
        '
        Me.lblC1_AD1_1.AutoSize = True
        Me.lblC1_AD1_1.Location = New System.Drawing.Point(9, 34)
        Me.lblC1_AD1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC1_AD1_1.Name = "lblC1_AD1_1"
        Me.lblC1_AD1_1.Size = New System.Drawing.Size(381, 29)
        Me.lblC1_AD1_1.TabIndex = 14
        Me.lblC1_AD1_1.Text = "C1 Arming Delay 1                 sec"
        '
        'lblC1_AD2_1
        '
        Me.lblC1_AD2_1.AutoSize = True
        Me.lblC1_AD2_1.Location = New System.Drawing.Point(9, 82)
        Me.lblC1_AD2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblC1_AD2_1.Name = "lblC1_AD2_1"
        Me.lblC1_AD2_1.Size = New System.Drawing.Size(381, 29)
        Me.lblC1_AD2_1.TabIndex = 14
        Me.lblC1_AD2_1.Text = "C1 Arming Delay 2                 sec"
        '
        'lblAngle_1
        '
        Me.lblAngle_1.AutoSize = True
        Me.lblAngle_1.Location = New System.Drawing.Point(42, 282)
        Me.lblAngle_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAngle_1.Name = "lblAngle_1"
        Me.lblAngle_1.Size = New System.Drawing.Size(369, 29)
        Me.lblAngle_1.TabIndex = 12
        Me.lblAngle_1.Text = "TOSS Angle                         deg"
        '
        'lblPulse_1
        '
        Me.lblPulse_1.AutoSize = True
        Me.lblPulse_1.Location = New System.Drawing.Point(42, 234)
        Me.lblPulse_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPulse_1.Name = "lblPulse_1"
        Me.lblPulse_1.Size = New System.Drawing.Size(173, 29)
        Me.lblPulse_1.TabIndex = 11
        Me.lblPulse_1.Text = "Release Pulse"
        '
        'lblSpacing_1
        '
        Me.lblSpacing_1.AutoSize = True
        Me.lblSpacing_1.Location = New System.Drawing.Point(42, 186)
        Me.lblSpacing_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSpacing_1.Name = "lblSpacing_1"
        Me.lblSpacing_1.Size = New System.Drawing.Size(373, 29)
        Me.lblSpacing_1.TabIndex = 10
        Me.lblSpacing_1.Text = "Spacing                                feet"
        '
        'lblSGL_PAIR_1
        '
        Me.lblSGL_PAIR_1.AutoSize = True
        Me.lblSGL_PAIR_1.Location = New System.Drawing.Point(42, 138)
        Me.lblSGL_PAIR_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSGL_PAIR_1.Name = "lblSGL_PAIR_1"
        Me.lblSGL_PAIR_1.Size = New System.Drawing.Size(125, 29)
        Me.lblSGL_PAIR_1.TabIndex = 9
        Me.lblSGL_PAIR_1.Text = "SGL/PAIR"
        '
        'lblSubMode_1
        '
        Me.lblSubMode_1.AutoSize = True
        Me.lblSubMode_1.Location = New System.Drawing.Point(42, 43)
        Me.lblSubMode_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSubMode_1.Name = "lblSubMode_1"
        Me.lblSubMode_1.Size = New System.Drawing.Size(130, 29)
        Me.lblSubMode_1.TabIndex = 8
        Me.lblSubMode_1.Text = "Sub Mode"
        '
        'lblFuze_1
        '
        Me.lblFuze_1.AutoSize = True
        Me.lblFuze_1.Location = New System.Drawing.Point(42, 91)
        Me.lblFuze_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFuze_1.Name = "lblFuze_1"
        Me.lblFuze_1.Size = New System.Drawing.Size(68, 29)
        Me.lblFuze_1.TabIndex = 7
        Me.lblFuze_1.Text = "Fuze"
        '
        'grpFCC_AGM
        '
        Me.grpFCC_AGM.BackColor = System.Drawing.Color.Transparent
        Me.grpFCC_AGM.Controls.Add(Me.cboPowerWpt)
        Me.grpFCC_AGM.Controls.Add(Me.cboPowerDir)
        Me.grpFCC_AGM.Controls.Add(Me.cboPower)
        Me.grpFCC_AGM.Controls.Add(Me.lblAutoPwr)
        Me.grpFCC_AGM.Controls.Add(Me.lblAutoPwrWpt)
        Me.grpFCC_AGM.Controls.Add(Me.lblAutoPwrDir)
        Me.grpFCC_AGM.ForeColor = System.Drawing.Color.White
        Me.grpFCC_AGM.Location = New System.Drawing.Point(566, 57)
        Me.grpFCC_AGM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AGM.Name = "grpFCC_AGM"
        Me.grpFCC_AGM.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AGM.Size = New System.Drawing.Size(446, 222)
        Me.grpFCC_AGM.TabIndex = 2
        Me.grpFCC_AGM.TabStop = False
        Me.grpFCC_AGM.Text = "A-G missiles"
        '
        'cboPowerWpt
        '
        Me.cboPowerWpt.FormattingEnabled = True
        Me.cboPowerWpt.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7"})
        Me.cboPowerWpt.Location = New System.Drawing.Point(255, 158)
        Me.cboPowerWpt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboPowerWpt.Name = "cboPowerWpt"
        Me.cboPowerWpt.Size = New System.Drawing.Size(133, 37)
        Me.cboPowerWpt.TabIndex = 15
        '
        'cboPowerDir
        '
        Me.cboPowerDir.FormattingEnabled = True
        Me.cboPowerDir.Items.AddRange(New Object() {"North of", "East of", "South of", "West of"})
        Me.cboPowerDir.Location = New System.Drawing.Point(255, 97)
        Me.cboPowerDir.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboPowerDir.Name = "cboPowerDir"
        Me.cboPowerDir.Size = New System.Drawing.Size(133, 37)
        Me.cboPowerDir.TabIndex = 14
        '
        'cboPower
        '
        Me.cboPower.FormattingEnabled = True
        Me.cboPower.Items.AddRange(New Object() {"OFF", "ON"})
        Me.cboPower.Location = New System.Drawing.Point(255, 35)
        Me.cboPower.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboPower.Name = "cboPower"
        Me.cboPower.Size = New System.Drawing.Size(133, 37)
        Me.cboPower.TabIndex = 13
        '
        'lblAutoPwr
        '
        Me.lblAutoPwr.AutoSize = True
        Me.lblAutoPwr.Location = New System.Drawing.Point(36, 40)
        Me.lblAutoPwr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoPwr.Name = "lblAutoPwr"
        Me.lblAutoPwr.Size = New System.Drawing.Size(187, 29)
        Me.lblAutoPwr.TabIndex = 5
        Me.lblAutoPwr.Text = "Auto Power On"
        '
        'lblAutoPwrWpt
        '
        Me.lblAutoPwrWpt.AutoSize = True
        Me.lblAutoPwrWpt.Location = New System.Drawing.Point(36, 163)
        Me.lblAutoPwrWpt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoPwrWpt.Name = "lblAutoPwrWpt"
        Me.lblAutoPwrWpt.Size = New System.Drawing.Size(200, 29)
        Me.lblAutoPwrWpt.TabIndex = 4
        Me.lblAutoPwrWpt.Text = "Auto Power Wpt"
        '
        'lblAutoPwrDir
        '
        Me.lblAutoPwrDir.AutoSize = True
        Me.lblAutoPwrDir.Location = New System.Drawing.Point(36, 102)
    End Sub
End Class
