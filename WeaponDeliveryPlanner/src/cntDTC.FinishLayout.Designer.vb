Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart26()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Me.lblAutoPwrDir.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutoPwrDir.Name = "lblAutoPwrDir"
        Me.lblAutoPwrDir.Size = New System.Drawing.Size(187, 29)
        Me.lblAutoPwrDir.TabIndex = 3
        Me.lblAutoPwrDir.Text = "Auto Power Dir"
        '
        'grpFCC_AIM
        '
        Me.grpFCC_AIM.BackColor = System.Drawing.Color.Transparent
        Me.grpFCC_AIM.Controls.Add(Me.cboAIM120)
        Me.grpFCC_AIM.Controls.Add(Me.cboAIM9_TD_BP)
        Me.grpFCC_AIM.Controls.Add(Me.cboAIM9_Spot_Scan)
        Me.grpFCC_AIM.Controls.Add(Me.lblAIM9_2)
        Me.grpFCC_AIM.Controls.Add(Me.lblAIM9_1)
        Me.grpFCC_AIM.Controls.Add(Me.lblTargetSize)
        Me.grpFCC_AIM.ForeColor = System.Drawing.Color.White
        Me.grpFCC_AIM.Location = New System.Drawing.Point(45, 57)
        Me.grpFCC_AIM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AIM.Name = "grpFCC_AIM"
        Me.grpFCC_AIM.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpFCC_AIM.Size = New System.Drawing.Size(450, 222)
        Me.grpFCC_AIM.TabIndex = 1
        Me.grpFCC_AIM.TabStop = False
        Me.grpFCC_AIM.Text = "A-A missiles"
        '
        'cboAIM120
        '
        Me.cboAIM120.FormattingEnabled = True
        Me.cboAIM120.Items.AddRange(New Object() {"Unkn", "Small", "Medium", "Large"})
        Me.cboAIM120.Location = New System.Drawing.Point(276, 163)
        Me.cboAIM120.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAIM120.Name = "cboAIM120"
        Me.cboAIM120.Size = New System.Drawing.Size(148, 37)
        Me.cboAIM120.TabIndex = 14
        '
        'cboAIM9_TD_BP
        '
        Me.cboAIM9_TD_BP.FormattingEnabled = True
        Me.cboAIM9_TD_BP.Items.AddRange(New Object() {"BP", "TD"})
        Me.cboAIM9_TD_BP.Location = New System.Drawing.Point(276, 102)
        Me.cboAIM9_TD_BP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAIM9_TD_BP.Name = "cboAIM9_TD_BP"
        Me.cboAIM9_TD_BP.Size = New System.Drawing.Size(148, 37)
        Me.cboAIM9_TD_BP.TabIndex = 74
        '
        'cboAIM9_Spot_Scan
        '
        Me.cboAIM9_Spot_Scan.FormattingEnabled = True
        Me.cboAIM9_Spot_Scan.Items.AddRange(New Object() {"SPOT", "SCAN"})
        Me.cboAIM9_Spot_Scan.Location = New System.Drawing.Point(278, 40)
        Me.cboAIM9_Spot_Scan.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAIM9_Spot_Scan.Name = "cboAIM9_Spot_Scan"
        Me.cboAIM9_Spot_Scan.Size = New System.Drawing.Size(146, 37)
        Me.cboAIM9_Spot_Scan.TabIndex = 73
        '
        'lblAIM9_2
        '
        Me.lblAIM9_2.AutoSize = True
        Me.lblAIM9_2.Location = New System.Drawing.Point(36, 106)
        Me.lblAIM9_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAIM9_2.Name = "lblAIM9_2"
        Me.lblAIM9_2.Size = New System.Drawing.Size(158, 29)
        Me.lblAIM9_2.TabIndex = 4
        Me.lblAIM9_2.Text = "AIM-9 TD/BP"
        '
        'lblAIM9_1
        '
        Me.lblAIM9_1.AutoSize = True
        Me.lblAIM9_1.Location = New System.Drawing.Point(36, 45)
        Me.lblAIM9_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAIM9_1.Name = "lblAIM9_1"
        Me.lblAIM9_1.Size = New System.Drawing.Size(204, 29)
        Me.lblAIM9_1.TabIndex = 3
        Me.lblAIM9_1.Text = "AIM-9 Spot/Scan"
        '
        'lblTargetSize
        '
        Me.lblTargetSize.AutoSize = True
        Me.lblTargetSize.Location = New System.Drawing.Point(36, 168)
        Me.lblTargetSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTargetSize.Name = "lblTargetSize"
        Me.lblTargetSize.Size = New System.Drawing.Size(238, 29)
        Me.lblTargetSize.TabIndex = 2
        Me.lblTargetSize.Text = "AIM-120 Target Size"
        '
        'pnlWeaponGreen
        '
        Me.pnlWeaponGreen.BackgroundImage = CType(resources.GetObject("pnlWeaponGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlWeaponGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlWeaponGreen.Location = New System.Drawing.Point(1269, 834)
        Me.pnlWeaponGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlWeaponGreen.Name = "pnlWeaponGreen"
        Me.pnlWeaponGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlWeaponGreen.TabIndex = 466
        '
        'ttpDtc
        '
        Me.ttpDtc.AutoPopDelay = 9000
        Me.ttpDtc.InitialDelay = 500
        Me.ttpDtc.IsBalloon = True
        Me.ttpDtc.ReshowDelay = 100
        Me.ttpDtc.ShowAlways = True
        '
        'ttpDtcInfo
        '
        Me.ttpDtcInfo.AutomaticDelay = 100
        Me.ttpDtcInfo.AutoPopDelay = 10000
        Me.ttpDtcInfo.InitialDelay = 100
        Me.ttpDtcInfo.IsBalloon = True
        Me.ttpDtcInfo.ReshowDelay = 100
        Me.ttpDtcInfo.ShowAlways = True
        '
        'cntDTC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.tabDTC)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "cntDTC"
        Me.Size = New System.Drawing.Size(1905, 1058)
        Me.tabDTC.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tabMain.PerformLayout()
        Me.grpCampaign.ResumeLayout(False)
        Me.grpCampaign.PerformLayout()
        Me.grpTE.ResumeLayout(False)
        Me.grpTE.PerformLayout()
        Me.tabSTPT.ResumeLayout(False)
        Me.grpStptControl.ResumeLayout(False)
        Me.grpSTPT.ResumeLayout(False)
        Me.grpSTPT.PerformLayout()
        Me.tabTargets.ResumeLayout(False)
        Me.tabTargets.PerformLayout()
        Me.grpInfo.ResumeLayout(False)
        Me.grpTGTControl.ResumeLayout(False)
        Me.grpBackupTargets.ResumeLayout(False)
        CType(Me.dgvTargets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLines.ResumeLayout(False)
        Me.grpLineControl.ResumeLayout(False)
        Me.grpBackupLine.ResumeLayout(False)
        Me.grpLinePoints.ResumeLayout(False)
        Me.grpLine2.ResumeLayout(False)
        Me.grpLine2.PerformLayout()
        Me.grpLine3.ResumeLayout(False)
        Me.grpLine3.PerformLayout()
        Me.grpLine1.ResumeLayout(False)
        Me.grpLine1.PerformLayout()
        Me.grpLine4.ResumeLayout(False)
        Me.grpLine4.PerformLayout()
        Me.grpLine.ResumeLayout(False)
        Me.grpLine.PerformLayout()
        Me.tabThreats.ResumeLayout(False)
        Me.grpPPTControls.ResumeLayout(False)
        Me.grpBackupPPT.ResumeLayout(False)
        Me.grpPPT.ResumeLayout(False)
        Me.grpPPT.PerformLayout()
        Me.tabPPTman.ResumeLayout(False)
        Me.grpPPTini.ResumeLayout(False)
        Me.grpPptInfo.ResumeLayout(False)
        Me.grpQuickSet.ResumeLayout(False)
        CType(Me.dgvPPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEdit.ResumeLayout(False)
        Me.grpEdit.PerformLayout()
        Me.grpPersonal.ResumeLayout(False)
        Me.tabOpen.ResumeLayout(False)
        Me.grpOpenControl.ResumeLayout(False)
        Me.grpBackupOpen.ResumeLayout(False)
        Me.grpOpenStpt.ResumeLayout(False)
        Me.grpOpenStpt.PerformLayout()
        Me.tabHarpoon.ResumeLayout(False)
        Me.grpHpnControl.ResumeLayout(False)
        Me.grpBackupHpn.ResumeLayout(False)
        Me.grpHpnStpt.ResumeLayout(False)
        Me.grpHpnStpt.PerformLayout()
        Me.tabEWS.ResumeLayout(False)
        Me.tabEWS.PerformLayout()
        Me.grpBackup_EWS.ResumeLayout(False)
        Me.grpControl.ResumeLayout(False)
        Me.grpControl.PerformLayout()
        Me.grpCMDS.ResumeLayout(False)
        Me.grpCMDS.PerformLayout()
        Me.grpBingo.ResumeLayout(False)
        Me.grpBingo.PerformLayout()
        Me.grpProg_6.ResumeLayout(False)
        Me.grpProg_6.PerformLayout()
        Me.grpProg_5.ResumeLayout(False)
        Me.grpProg_5.PerformLayout()
        Me.grpProg_4.ResumeLayout(False)
        Me.grpProg_4.PerformLayout()
        Me.grpProg_3.ResumeLayout(False)
        Me.grpProg_3.PerformLayout()
        Me.grpProg_2.ResumeLayout(False)
        Me.grpProg_2.PerformLayout()
        Me.grpProg_1.ResumeLayout(False)
        Me.grpProg_1.PerformLayout()
        Me.tabMFD.ResumeLayout(False)
        Me.tabMFD.PerformLayout()
        Me.grpBullseye.ResumeLayout(False)
        Me.grpBullseye.PerformLayout()
        Me.grpDGFT_NI.ResumeLayout(False)
        Me.grpDGFT_NI.PerformLayout()
        Me.grpMSL_NI.ResumeLayout(False)
        Me.grpMSL_NI.PerformLayout()
        Me.grpNAV_NI.ResumeLayout(False)
        Me.grpNAV_NI.PerformLayout()
        Me.grpA_A_NI.ResumeLayout(False)
        Me.grpA_A_NI.PerformLayout()
        Me.grpA_G_NI.ResumeLayout(False)
        Me.grpA_G_NI.PerformLayout()
        Me.grpBackup_MFD.ResumeLayout(False)
        Me.grpMSL.ResumeLayout(False)
        Me.grpMSL.PerformLayout()
        Me.grpDGFT.ResumeLayout(False)
        Me.grpDGFT.PerformLayout()
        Me.grpNAV.ResumeLayout(False)
        Me.grpNAV.PerformLayout()
        Me.grpA_G.ResumeLayout(False)
        Me.grpA_G.PerformLayout()
        Me.grpA_A.ResumeLayout(False)
        Me.grpA_A.PerformLayout()
        Me.tabRadio.ResumeLayout(False)
        Me.tabRadio.PerformLayout()
        Me.grpRadSetting.ResumeLayout(False)
        Me.grpBackup_RAD.ResumeLayout(False)
        Me.grpDatabase.ResumeLayout(False)
        Me.grpCenter34.ResumeLayout(False)
        Me.grpCenter12.ResumeLayout(False)
        Me.grpRwy4.ResumeLayout(False)
        Me.grpRwy4.PerformLayout()
        Me.grpRwy3.ResumeLayout(False)
        Me.grpRwy3.PerformLayout()
        Me.grpRwy2.ResumeLayout(False)
        Me.grpRwy2.PerformLayout()
        Me.grpRwy1.ResumeLayout(False)
        Me.grpRwy1.PerformLayout()
        Me.grpRadioNav.ResumeLayout(False)
        Me.grpRadioNav.PerformLayout()
        Me.grpVHF.ResumeLayout(False)
        Me.grpVHF.PerformLayout()
        Me.grpUHF.ResumeLayout(False)
        Me.grpUHF.PerformLayout()
        Me.tabNavOffsets.ResumeLayout(False)
        Me.grpOffsetSelections.ResumeLayout(False)
        Me.grpOffsetSelections.PerformLayout()
        Me.grpVRPOA2.ResumeLayout(False)
        Me.grpVRPOA2.PerformLayout()
        Me.grpVRPOA1.ResumeLayout(False)
        Me.grpVRPOA1.PerformLayout()
        Me.grpVIPOA2.ResumeLayout(False)
        Me.grpVIPOA2.PerformLayout()
        Me.grpVIPOA1.ResumeLayout(False)
        Me.grpVIPOA1.PerformLayout()
        Me.grpVRPPUP.ResumeLayout(False)
        Me.grpVRPPUP.PerformLayout()
        Me.grpVRP.ResumeLayout(False)
        Me.grpVRP.PerformLayout()
        Me.grpVIPPUP.ResumeLayout(False)
        Me.grpVIPPUP.PerformLayout()
        Me.grpVIP.ResumeLayout(False)
        Me.grpVIP.PerformLayout()
        Me.tabSystems.ResumeLayout(False)
        Me.tabSystems.PerformLayout()
        Me.grpDed.ResumeLayout(False)
        Me.grpDed.PerformLayout()
        Me.grpSnsrPwr.ResumeLayout(False)
        Me.grpSnsrPwr.PerformLayout()
        Me.grpLaser.ResumeLayout(False)
        Me.grpLaser.PerformLayout()
        Me.grpMiscPanel.ResumeLayout(False)
        Me.grpMiscPanel.PerformLayout()
        Me.grpQuickSystem.ResumeLayout(False)
        Me.grpBackup_SYS.ResumeLayout(False)
        Me.grpWingSpans.ResumeLayout(False)
        Me.grpWingSpans.PerformLayout()
        Me.grpViews.ResumeLayout(False)
        Me.grpViews.PerformLayout()
        Me.grpICP.ResumeLayout(False)
        Me.grpICP.PerformLayout()
        Me.grpHUD.ResumeLayout(False)
        Me.grpHUD.PerformLayout()
        Me.tabWeapons.ResumeLayout(False)
        Me.tabWeapons.PerformLayout()
        Me.grpBackup_WPN.ResumeLayout(False)
        Me.grpFCC_AGB_P2.ResumeLayout(False)
        Me.grpFCC_AGB_P2.PerformLayout()
        Me.grpCluster_2.ResumeLayout(False)
        Me.grpCluster_2.PerformLayout()
        Me.grpBombs_2.ResumeLayout(False)
        Me.grpBombs_2.PerformLayout()
        Me.grpFCC_AGB_P1.ResumeLayout(False)
        Me.grpFCC_AGB_P1.PerformLayout()
        Me.grpCluster_1.ResumeLayout(False)
        Me.grpCluster_1.PerformLayout()
        Me.grpBombs_1.ResumeLayout(False)
        Me.grpBombs_1.PerformLayout()
        Me.grpFCC_AGM.ResumeLayout(False)
        Me.grpFCC_AGM.PerformLayout()
        Me.grpFCC_AIM.ResumeLayout(False)
        Me.grpFCC_AIM.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
