Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Me.lblOpen_Elv_1.Name = "lblOpen_Elv_1"
        Me.lblOpen_Elv_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_1.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_1.TabIndex = 324
        Me.lblOpen_Elv_1.Text = "00.000"
        Me.lblOpen_Elv_1.Visible = False
        '
        'lblOpen_9
        '
        Me.lblOpen_9.AutoSize = True
        Me.lblOpen_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_9.Location = New System.Drawing.Point(30, 328)
        Me.lblOpen_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_9.Name = "lblOpen_9"
        Me.lblOpen_9.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_9.TabIndex = 242
        Me.lblOpen_9.Tag = " "
        Me.lblOpen_9.Text = "STPT 89: N"
        '
        'lblOpen_8
        '
        Me.lblOpen_8.AutoSize = True
        Me.lblOpen_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_8.Location = New System.Drawing.Point(30, 291)
        Me.lblOpen_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_8.Name = "lblOpen_8"
        Me.lblOpen_8.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_8.TabIndex = 235
        Me.lblOpen_8.Text = "STPT 88: N"
        '
        'lblOpen_7
        '
        Me.lblOpen_7.AutoSize = True
        Me.lblOpen_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_7.Location = New System.Drawing.Point(30, 254)
        Me.lblOpen_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_7.Name = "lblOpen_7"
        Me.lblOpen_7.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_7.TabIndex = 228
        Me.lblOpen_7.Text = "STPT 87: N"
        '
        'lblOpen_6
        '
        Me.lblOpen_6.AutoSize = True
        Me.lblOpen_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_6.Location = New System.Drawing.Point(30, 217)
        Me.lblOpen_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_6.Name = "lblOpen_6"
        Me.lblOpen_6.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_6.TabIndex = 221
        Me.lblOpen_6.Text = "STPT 86: N"
        '
        'lblOpen_5
        '
        Me.lblOpen_5.AutoSize = True
        Me.lblOpen_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_5.Location = New System.Drawing.Point(30, 180)
        Me.lblOpen_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_5.Name = "lblOpen_5"
        Me.lblOpen_5.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_5.TabIndex = 214
        Me.lblOpen_5.Text = "STPT 85: N"
        '
        'lblOpen_4
        '
        Me.lblOpen_4.AutoSize = True
        Me.lblOpen_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_4.Location = New System.Drawing.Point(30, 144)
        Me.lblOpen_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_4.Name = "lblOpen_4"
        Me.lblOpen_4.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_4.TabIndex = 207
        Me.lblOpen_4.Text = "STPT 84: N"
        '
        'lblOpen_3
        '
        Me.lblOpen_3.AutoSize = True
        Me.lblOpen_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_3.Location = New System.Drawing.Point(30, 107)
        Me.lblOpen_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_3.Name = "lblOpen_3"
        Me.lblOpen_3.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_3.TabIndex = 200
        Me.lblOpen_3.Text = "STPT 83: N"
        '
        'lblOpen_2
        '
        Me.lblOpen_2.AutoSize = True
        Me.lblOpen_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_2.Location = New System.Drawing.Point(30, 70)
        Me.lblOpen_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_2.Name = "lblOpen_2"
        Me.lblOpen_2.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_2.TabIndex = 189
        Me.lblOpen_2.Text = "STPT 82: N"
        '
        'lblOpen_1
        '
        Me.lblOpen_1.AutoSize = True
        Me.lblOpen_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_1.Location = New System.Drawing.Point(30, 33)
        Me.lblOpen_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_1.Name = "lblOpen_1"
        Me.lblOpen_1.Size = New System.Drawing.Size(136, 27)
        Me.lblOpen_1.TabIndex = 178
        Me.lblOpen_1.Text = "STPT 81: N"
        '
        'lblOpenTarget_1
        '
        Me.lblOpenTarget_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_1.Location = New System.Drawing.Point(805, 33)
        Me.lblOpenTarget_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_1.Name = "lblOpenTarget_1"
        Me.lblOpenTarget_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_1.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_1.TabIndex = 466
        Me.lblOpenTarget_1.Text = "8888888888888"
        Me.lblOpenTarget_1.Visible = False
        '
        'lblOpenTarget_9
        '
        Me.lblOpenTarget_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_9.Location = New System.Drawing.Point(805, 328)
        Me.lblOpenTarget_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_9.Name = "lblOpenTarget_9"
        Me.lblOpenTarget_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_9.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_9.TabIndex = 474
        Me.lblOpenTarget_9.Text = "8888888888888"
        Me.lblOpenTarget_9.Visible = False
        '
        'lblOpenTarget_8
        '
        Me.lblOpenTarget_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_8.Location = New System.Drawing.Point(805, 291)
        Me.lblOpenTarget_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_8.Name = "lblOpenTarget_8"
        Me.lblOpenTarget_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_8.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_8.TabIndex = 473
        Me.lblOpenTarget_8.Text = "8888888888888"
        Me.lblOpenTarget_8.Visible = False
        '
        'lblOpenTarget_7
        '
        Me.lblOpenTarget_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_7.Location = New System.Drawing.Point(805, 254)
        Me.lblOpenTarget_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_7.Name = "lblOpenTarget_7"
        Me.lblOpenTarget_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_7.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_7.TabIndex = 472
        Me.lblOpenTarget_7.Text = "8888888888888"
        Me.lblOpenTarget_7.Visible = False
        '
        'lblOpenTarget_6
        '
        Me.lblOpenTarget_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_6.Location = New System.Drawing.Point(805, 217)
        Me.lblOpenTarget_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_6.Name = "lblOpenTarget_6"
        Me.lblOpenTarget_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_6.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_6.TabIndex = 471
        Me.lblOpenTarget_6.Text = "8888888888888"
        Me.lblOpenTarget_6.Visible = False
        '
        'lblOpenTarget_5
        '
        Me.lblOpenTarget_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_5.Location = New System.Drawing.Point(805, 180)
        Me.lblOpenTarget_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_5.Name = "lblOpenTarget_5"
        Me.lblOpenTarget_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_5.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_5.TabIndex = 470
        Me.lblOpenTarget_5.Text = "8888888888888"
        Me.lblOpenTarget_5.Visible = False
        '
        'lblOpenTarget_4
        '
        Me.lblOpenTarget_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_4.Location = New System.Drawing.Point(805, 144)
        Me.lblOpenTarget_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_4.Name = "lblOpenTarget_4"
        Me.lblOpenTarget_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_4.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_4.TabIndex = 469
        Me.lblOpenTarget_4.Text = "8888888888888"
        Me.lblOpenTarget_4.Visible = False
        '
        'lblOpenTarget_3
        '
        Me.lblOpenTarget_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_3.Location = New System.Drawing.Point(805, 108)
        Me.lblOpenTarget_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_3.Name = "lblOpenTarget_3"
        Me.lblOpenTarget_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_3.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_3.TabIndex = 468
        Me.lblOpenTarget_3.Text = "8888888888888"
        Me.lblOpenTarget_3.Visible = False
        '
        'lblOpenTarget_2
        '
        Me.lblOpenTarget_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenTarget_2.Location = New System.Drawing.Point(805, 70)
        Me.lblOpenTarget_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenTarget_2.Name = "lblOpenTarget_2"
        Me.lblOpenTarget_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenTarget_2.Size = New System.Drawing.Size(559, 31)
        Me.lblOpenTarget_2.TabIndex = 467
        Me.lblOpenTarget_2.Text = "8888888888888"
        Me.lblOpenTarget_2.Visible = False
        '
        'tabHarpoon
        '
        Me.tabHarpoon.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabHarpoon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabHarpoon.Controls.Add(Me.grpHpnControl)
        Me.tabHarpoon.Controls.Add(Me.grpHpnStpt)
        Me.tabHarpoon.Location = New System.Drawing.Point(4, 34)
        Me.tabHarpoon.Name = "tabHarpoon"
        Me.tabHarpoon.Size = New System.Drawing.Size(1867, 1000)
        Me.tabHarpoon.TabIndex = 13
        Me.tabHarpoon.Text = "Harpoon"
        '
        'grpHpnControl
        '
        Me.grpHpnControl.Controls.Add(Me.grpBackupHpn)
        Me.grpHpnControl.Controls.Add(Me.btnCopyHpnCtoM)
        Me.grpHpnControl.Controls.Add(Me.btnHpnInfo)
        Me.grpHpnControl.Controls.Add(Me.btnCopyHpnMtoC)
        Me.grpHpnControl.Controls.Add(Me.btnClearHpn)
        Me.grpHpnControl.Controls.Add(Me.lblHpnCamp_TE)
        Me.grpHpnControl.Controls.Add(Me.btnHpnCampaign)
        Me.grpHpnControl.Controls.Add(Me.btnSaveDtcHpn)
        Me.grpHpnControl.Controls.Add(Me.btnHpnTE)
        Me.grpHpnControl.Controls.Add(Me.lblHpnCallsignName)
        Me.grpHpnControl.Controls.Add(Me.lblHpnMissionName)
        Me.grpHpnControl.Controls.Add(Me.pnlHpnCallsignGreen)
        Me.grpHpnControl.Controls.Add(Me.pnlHpnCallsignRed)
        Me.grpHpnControl.Controls.Add(Me.pnlHpnMissionGreen)
        Me.grpHpnControl.Controls.Add(Me.pnlHpnMissionRed)
        Me.grpHpnControl.Location = New System.Drawing.Point(30, 6)
        Me.grpHpnControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpHpnControl.Name = "grpHpnControl"
        Me.grpHpnControl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpHpnControl.Size = New System.Drawing.Size(399, 631)
        Me.grpHpnControl.TabIndex = 467
        Me.grpHpnControl.TabStop = False
        '
        'grpBackupHpn
        '
        Me.grpBackupHpn.BackColor = System.Drawing.Color.Transparent
        Me.grpBackupHpn.Controls.Add(Me.btnLoad_Hpn)
        Me.grpBackupHpn.Controls.Add(Me.btnSave_Hpn)
        Me.grpBackupHpn.ForeColor = System.Drawing.Color.White
        Me.grpBackupHpn.Location = New System.Drawing.Point(15, 518)
        Me.grpBackupHpn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupHpn.Name = "grpBackupHpn"
        Me.grpBackupHpn.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupHpn.Size = New System.Drawing.Size(369, 94)
        Me.grpBackupHpn.TabIndex = 487
        Me.grpBackupHpn.TabStop = False
        Me.grpBackupHpn.Text = "Backup Targets"
        '
        'btnLoad_Hpn
        '
        Me.btnLoad_Hpn.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_Hpn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_Hpn.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_Hpn.Location = New System.Drawing.Point(28, 35)
        Me.btnLoad_Hpn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_Hpn.Name = "btnLoad_Hpn"
        Me.btnLoad_Hpn.Size = New System.Drawing.Size(142, 46)
        Me.btnLoad_Hpn.TabIndex = 450
        Me.btnLoad_Hpn.Text = "Load"
        Me.btnLoad_Hpn.UseVisualStyleBackColor = False
        '
        'btnSave_Hpn
        '
        Me.btnSave_Hpn.BackColor = System.Drawing.Color.Silver
        Me.btnSave_Hpn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_Hpn.ForeColor = System.Drawing.Color.Black
        Me.btnSave_Hpn.Location = New System.Drawing.Point(186, 35)
        Me.btnSave_Hpn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_Hpn.Name = "btnSave_Hpn"
        Me.btnSave_Hpn.Size = New System.Drawing.Size(142, 46)
        Me.btnSave_Hpn.TabIndex = 449
        Me.btnSave_Hpn.Text = "Backup"
        Me.btnSave_Hpn.UseVisualStyleBackColor = False
        '
        'btnCopyHpnCtoM
        '
        Me.btnCopyHpnCtoM.BackColor = System.Drawing.Color.Silver
        Me.btnCopyHpnCtoM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyHpnCtoM.ForeColor = System.Drawing.Color.Black
        Me.btnCopyHpnCtoM.Location = New System.Drawing.Point(16, 320)
        Me.btnCopyHpnCtoM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyHpnCtoM.Name = "btnCopyHpnCtoM"
        Me.btnCopyHpnCtoM.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyHpnCtoM.TabIndex = 486
        Me.btnCopyHpnCtoM.Text = "Copy Callsign.ini to Mission.ini"
        Me.btnCopyHpnCtoM.UseVisualStyleBackColor = False
        '
        'btnHpnInfo
        '
        Me.btnHpnInfo.Location = New System.Drawing.Point(345, 85)
        Me.btnHpnInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnInfo.Name = "btnHpnInfo"
        Me.btnHpnInfo.Size = New System.Drawing.Size(39, 40)
        Me.btnHpnInfo.TabIndex = 466
        Me.btnHpnInfo.Text = "?"
        Me.btnHpnInfo.UseVisualStyleBackColor = True
        '
        'btnCopyHpnMtoC
        '
        Me.btnCopyHpnMtoC.BackColor = System.Drawing.Color.Silver
        Me.btnCopyHpnMtoC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyHpnMtoC.ForeColor = System.Drawing.Color.Black
        Me.btnCopyHpnMtoC.Location = New System.Drawing.Point(16, 265)
        Me.btnCopyHpnMtoC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyHpnMtoC.Name = "btnCopyHpnMtoC"
        Me.btnCopyHpnMtoC.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyHpnMtoC.TabIndex = 485
        Me.btnCopyHpnMtoC.Text = "Copy Mission.ini to Callsign.ini"
        Me.btnCopyHpnMtoC.UseVisualStyleBackColor = False
        '
        'btnClearHpn
        '
        Me.btnClearHpn.BackColor = System.Drawing.Color.Silver
        Me.btnClearHpn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearHpn.ForeColor = System.Drawing.Color.Black
        Me.btnClearHpn.Location = New System.Drawing.Point(16, 375)
        Me.btnClearHpn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearHpn.Name = "btnClearHpn"
        Me.btnClearHpn.Size = New System.Drawing.Size(368, 46)
        Me.btnClearHpn.TabIndex = 484
        Me.btnClearHpn.Text = "Clear All STPTs"
        Me.btnClearHpn.UseVisualStyleBackColor = False
        '
        'lblHpnCamp_TE
        '
        Me.lblHpnCamp_TE.BackColor = System.Drawing.Color.Transparent
        Me.lblHpnCamp_TE.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblHpnCamp_TE.ForeColor = System.Drawing.Color.White
        Me.lblHpnCamp_TE.Location = New System.Drawing.Point(16, 18)
        Me.lblHpnCamp_TE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnCamp_TE.Name = "lblHpnCamp_TE"
        Me.lblHpnCamp_TE.Size = New System.Drawing.Size(375, 49)
        Me.lblHpnCamp_TE.TabIndex = 446
        Me.lblHpnCamp_TE.Text = "Campaign coordinates"
        Me.lblHpnCamp_TE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHpnCampaign
        '
        Me.btnHpnCampaign.BackColor = System.Drawing.Color.Silver
        Me.btnHpnCampaign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnCampaign.ForeColor = System.Drawing.Color.Black
        Me.btnHpnCampaign.Location = New System.Drawing.Point(16, 82)
        Me.btnHpnCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnCampaign.Name = "btnHpnCampaign"
        Me.btnHpnCampaign.Size = New System.Drawing.Size(142, 46)
        Me.btnHpnCampaign.TabIndex = 444
        Me.btnHpnCampaign.Text = "Callsign"
        Me.btnHpnCampaign.UseVisualStyleBackColor = False
        '
        'btnSaveDtcHpn
        '
        Me.btnSaveDtcHpn.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcHpn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcHpn.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDtcHpn.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcHpn.Location = New System.Drawing.Point(16, 431)
        Me.btnSaveDtcHpn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcHpn.Name = "btnSaveDtcHpn"
        Me.btnSaveDtcHpn.Size = New System.Drawing.Size(368, 77)
        Me.btnSaveDtcHpn.TabIndex = 455
        Me.btnSaveDtcHpn.Text = "Save DTC"
        Me.btnSaveDtcHpn.UseVisualStyleBackColor = False
        '
        'btnHpnTE
        '
        Me.btnHpnTE.BackColor = System.Drawing.Color.Silver
        Me.btnHpnTE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnTE.ForeColor = System.Drawing.Color.Black
        Me.btnHpnTE.Location = New System.Drawing.Point(16, 180)
        Me.btnHpnTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnTE.Name = "btnHpnTE"
        Me.btnHpnTE.Size = New System.Drawing.Size(142, 46)
        Me.btnHpnTE.TabIndex = 445
        Me.btnHpnTE.Text = "Mission"
        Me.btnHpnTE.UseVisualStyleBackColor = False
        '
        'lblHpnCallsignName
        '
        Me.lblHpnCallsignName.BackColor = System.Drawing.Color.Transparent
        Me.lblHpnCallsignName.ForeColor = System.Drawing.Color.White
        Me.lblHpnCallsignName.Location = New System.Drawing.Point(16, 132)
        Me.lblHpnCallsignName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnCallsignName.Name = "lblHpnCallsignName"
        Me.lblHpnCallsignName.Size = New System.Drawing.Size(300, 29)
        Me.lblHpnCallsignName.TabIndex = 447
        Me.lblHpnCallsignName.Text = "No Callsign file loaded"
        '
        'lblHpnMissionName
        '
        Me.lblHpnMissionName.BackColor = System.Drawing.Color.Transparent
        Me.lblHpnMissionName.ForeColor = System.Drawing.Color.White
        Me.lblHpnMissionName.Location = New System.Drawing.Point(16, 231)
        Me.lblHpnMissionName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnMissionName.Name = "lblHpnMissionName"
        Me.lblHpnMissionName.Size = New System.Drawing.Size(300, 29)
        Me.lblHpnMissionName.TabIndex = 448
        Me.lblHpnMissionName.Text = "No Mission file loaded"
        '
        'pnlHpnCallsignGreen
        '
        Me.pnlHpnCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlHpnCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlHpnCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHpnCallsignGreen.Location = New System.Drawing.Point(168, 92)
        Me.pnlHpnCallsignGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHpnCallsignGreen.Name = "pnlHpnCallsignGreen"
        Me.pnlHpnCallsignGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlHpnCallsignGreen.TabIndex = 462
        '
        'pnlHpnCallsignRed
        '
        Me.pnlHpnCallsignRed.BackgroundImage = CType(resources.GetObject("pnlHpnCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlHpnCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHpnCallsignRed.Location = New System.Drawing.Point(168, 92)
        Me.pnlHpnCallsignRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHpnCallsignRed.Name = "pnlHpnCallsignRed"
        Me.pnlHpnCallsignRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlHpnCallsignRed.TabIndex = 461
        '
        'pnlHpnMissionGreen
        '
        Me.pnlHpnMissionGreen.BackgroundImage = CType(resources.GetObject("pnlHpnMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlHpnMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHpnMissionGreen.Location = New System.Drawing.Point(168, 191)
        Me.pnlHpnMissionGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHpnMissionGreen.Name = "pnlHpnMissionGreen"
        Me.pnlHpnMissionGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlHpnMissionGreen.TabIndex = 464
        '
        'pnlHpnMissionRed
        '
        Me.pnlHpnMissionRed.BackgroundImage = CType(resources.GetObject("pnlHpnMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlHpnMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlHpnMissionRed.Location = New System.Drawing.Point(168, 191)
        Me.pnlHpnMissionRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHpnMissionRed.Name = "pnlHpnMissionRed"
        Me.pnlHpnMissionRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlHpnMissionRed.TabIndex = 462
        '
        'grpHpnStpt
        '
        Me.grpHpnStpt.BackColor = System.Drawing.Color.Transparent
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction2)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnAction1)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_10)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_9)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_8)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_7)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_6)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_5)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_4)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_3)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_2)
        Me.grpHpnStpt.Controls.Add(Me.btnHpnChange_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_2)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnElvName_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_2)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_E_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_2)
        Me.grpHpnStpt.Controls.Add(Me.lblHe_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_2)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_N_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_2)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_Elv_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_2)
        Me.grpHpnStpt.Controls.Add(Me.lblHpn_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_1)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_10)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_9)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_8)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_7)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_6)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_5)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_4)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_3)
        Me.grpHpnStpt.Controls.Add(Me.lblHpnTarget_2)
        Me.grpHpnStpt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHpnStpt.ForeColor = System.Drawing.Color.White
        Me.grpHpnStpt.Location = New System.Drawing.Point(447, 6)
        Me.grpHpnStpt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpHpnStpt.Name = "grpHpnStpt"
        Me.grpHpnStpt.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpHpnStpt.Size = New System.Drawing.Size(1372, 631)
        Me.grpHpnStpt.TabIndex = 466
        Me.grpHpnStpt.TabStop = False
        '
        'lblHpnAction10
        '
        Me.lblHpnAction10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction10.Location = New System.Drawing.Point(602, 365)
        Me.lblHpnAction10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction10.Name = "lblHpnAction10"
        Me.lblHpnAction10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction10.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction10.TabIndex = 452
        Me.lblHpnAction10.Text = "8888888888888"
        Me.lblHpnAction10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction10.Visible = False
        '
        'lblHpnAction9
        '
        Me.lblHpnAction9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction9.Location = New System.Drawing.Point(602, 328)
        Me.lblHpnAction9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction9.Name = "lblHpnAction9"
        Me.lblHpnAction9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction9.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction9.TabIndex = 451
        Me.lblHpnAction9.Text = "8888888888888"
        Me.lblHpnAction9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction9.Visible = False
        '
        'lblHpnAction8
        '
        Me.lblHpnAction8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction8.Location = New System.Drawing.Point(602, 291)
        Me.lblHpnAction8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction8.Name = "lblHpnAction8"
        Me.lblHpnAction8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction8.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction8.TabIndex = 450
        Me.lblHpnAction8.Text = "8888888888888"
        Me.lblHpnAction8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction8.Visible = False
        '
        'lblHpnAction7
        '
        Me.lblHpnAction7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction7.Location = New System.Drawing.Point(602, 254)
        Me.lblHpnAction7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction7.Name = "lblHpnAction7"
        Me.lblHpnAction7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction7.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction7.TabIndex = 449
        Me.lblHpnAction7.Text = "8888888888888"
        Me.lblHpnAction7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction7.Visible = False
        '
        'lblHpnAction6
        '
        Me.lblHpnAction6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction6.Location = New System.Drawing.Point(602, 217)
        Me.lblHpnAction6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction6.Name = "lblHpnAction6"
        Me.lblHpnAction6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction6.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction6.TabIndex = 448
        Me.lblHpnAction6.Text = "8888888888888"
        Me.lblHpnAction6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction6.Visible = False
        '
        'lblHpnAction5
        '
        Me.lblHpnAction5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction5.Location = New System.Drawing.Point(602, 180)
        Me.lblHpnAction5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction5.Name = "lblHpnAction5"
        Me.lblHpnAction5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction5.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction5.TabIndex = 447
        Me.lblHpnAction5.Text = "8888888888888"
        Me.lblHpnAction5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction5.Visible = False
        '
        'lblHpnAction4
        '
        Me.lblHpnAction4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction4.Location = New System.Drawing.Point(602, 144)
        Me.lblHpnAction4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction4.Name = "lblHpnAction4"
        Me.lblHpnAction4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction4.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction4.TabIndex = 446
        Me.lblHpnAction4.Text = "8888888888888"
        Me.lblHpnAction4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction4.Visible = False
        '
        'lblHpnAction3
        '
        Me.lblHpnAction3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction3.Location = New System.Drawing.Point(602, 107)
        Me.lblHpnAction3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction3.Name = "lblHpnAction3"
        Me.lblHpnAction3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction3.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction3.TabIndex = 445
        Me.lblHpnAction3.Text = "8888888888888"
        Me.lblHpnAction3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction3.Visible = False
        '
        'lblHpnAction2
        '
        Me.lblHpnAction2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction2.Location = New System.Drawing.Point(602, 70)
        Me.lblHpnAction2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction2.Name = "lblHpnAction2"
        Me.lblHpnAction2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction2.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction2.TabIndex = 444
        Me.lblHpnAction2.Text = "8888888888888"
        Me.lblHpnAction2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction2.Visible = False
        '
        'lblHpnAction1
        '
        Me.lblHpnAction1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnAction1.Location = New System.Drawing.Point(602, 33)
        Me.lblHpnAction1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnAction1.Name = "lblHpnAction1"
        Me.lblHpnAction1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnAction1.Size = New System.Drawing.Size(195, 31)
        Me.lblHpnAction1.TabIndex = 443
        Me.lblHpnAction1.Text = "8888888888888"
        Me.lblHpnAction1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblHpnAction1.Visible = False
        '
        'btnHpnChange_10
        '
        Me.btnHpnChange_10.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_10.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_10.Location = New System.Drawing.Point(8, 358)
        Me.btnHpnChange_10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_10.Name = "btnHpnChange_10"
        Me.btnHpnChange_10.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_10.TabIndex = 308
        Me.btnHpnChange_10.Text = "Change 99"
        Me.btnHpnChange_10.UseVisualStyleBackColor = False
        '
        'btnHpnChange_9
        '
        Me.btnHpnChange_9.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_9.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_9.Location = New System.Drawing.Point(8, 322)
        Me.btnHpnChange_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_9.Name = "btnHpnChange_9"
        Me.btnHpnChange_9.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_9.TabIndex = 307
        Me.btnHpnChange_9.Text = "Change 98"
        Me.btnHpnChange_9.UseVisualStyleBackColor = False
        '
        'btnHpnChange_8
        '
        Me.btnHpnChange_8.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_8.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_8.Location = New System.Drawing.Point(8, 285)
        Me.btnHpnChange_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_8.Name = "btnHpnChange_8"
        Me.btnHpnChange_8.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_8.TabIndex = 306
        Me.btnHpnChange_8.Text = "Change 97"
        Me.btnHpnChange_8.UseVisualStyleBackColor = False
        '
        'btnHpnChange_7
        '
        Me.btnHpnChange_7.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_7.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_7.Location = New System.Drawing.Point(8, 248)
        Me.btnHpnChange_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_7.Name = "btnHpnChange_7"
        Me.btnHpnChange_7.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_7.TabIndex = 305
        Me.btnHpnChange_7.Text = "Change 96"
        Me.btnHpnChange_7.UseVisualStyleBackColor = False
        '
        'btnHpnChange_6
        '
        Me.btnHpnChange_6.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_6.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_6.Location = New System.Drawing.Point(8, 211)
        Me.btnHpnChange_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_6.Name = "btnHpnChange_6"
        Me.btnHpnChange_6.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_6.TabIndex = 304
        Me.btnHpnChange_6.Text = "Change 95"
        Me.btnHpnChange_6.UseVisualStyleBackColor = False
        '
        'btnHpnChange_5
        '
        Me.btnHpnChange_5.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_5.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_5.Location = New System.Drawing.Point(8, 174)
        Me.btnHpnChange_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_5.Name = "btnHpnChange_5"
        Me.btnHpnChange_5.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_5.TabIndex = 303
        Me.btnHpnChange_5.Text = "Change 94"
        Me.btnHpnChange_5.UseVisualStyleBackColor = False
        '
        'btnHpnChange_4
        '
        Me.btnHpnChange_4.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_4.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_4.Location = New System.Drawing.Point(8, 137)
        Me.btnHpnChange_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_4.Name = "btnHpnChange_4"
        Me.btnHpnChange_4.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_4.TabIndex = 302
        Me.btnHpnChange_4.Text = "Change 93"
        Me.btnHpnChange_4.UseVisualStyleBackColor = False
        '
        'btnHpnChange_3
        '
        Me.btnHpnChange_3.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_3.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_3.Location = New System.Drawing.Point(8, 100)
        Me.btnHpnChange_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_3.Name = "btnHpnChange_3"
        Me.btnHpnChange_3.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_3.TabIndex = 301
        Me.btnHpnChange_3.Text = "Change 92"
        Me.btnHpnChange_3.UseVisualStyleBackColor = False
        '
        'btnHpnChange_2
        '
        Me.btnHpnChange_2.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_2.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_2.Location = New System.Drawing.Point(8, 63)
        Me.btnHpnChange_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_2.Name = "btnHpnChange_2"
        Me.btnHpnChange_2.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_2.TabIndex = 300
        Me.btnHpnChange_2.Text = "Change 91"
        Me.btnHpnChange_2.UseVisualStyleBackColor = False
        '
        'btnHpnChange_1
        '
        Me.btnHpnChange_1.BackColor = System.Drawing.Color.Silver
        Me.btnHpnChange_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHpnChange_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHpnChange_1.ForeColor = System.Drawing.Color.Black
        Me.btnHpnChange_1.Location = New System.Drawing.Point(8, 26)
        Me.btnHpnChange_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHpnChange_1.Name = "btnHpnChange_1"
        Me.btnHpnChange_1.Size = New System.Drawing.Size(120, 40)
        Me.btnHpnChange_1.TabIndex = 299
        Me.btnHpnChange_1.Text = "Change 90"
        Me.btnHpnChange_1.UseVisualStyleBackColor = False
        '
        'lblHpnElvName_10
        '
        Me.lblHpnElvName_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_10.Location = New System.Drawing.Point(463, 365)
        Me.lblHpnElvName_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_10.Name = "lblHpnElvName_10"
        Me.lblHpnElvName_10.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_10.TabIndex = 428
        Me.lblHpnElvName_10.Text = "Elv"
        '
        'lblHpnElvName_9
        '
        Me.lblHpnElvName_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_9.Location = New System.Drawing.Point(463, 328)
        Me.lblHpnElvName_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_9.Name = "lblHpnElvName_9"
        Me.lblHpnElvName_9.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_9.TabIndex = 427
        Me.lblHpnElvName_9.Text = "Elv"
        '
        'lblHpnElvName_8
        '
        Me.lblHpnElvName_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_8.Location = New System.Drawing.Point(463, 291)
        Me.lblHpnElvName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub
End Class
