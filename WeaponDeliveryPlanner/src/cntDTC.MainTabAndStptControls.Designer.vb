Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        '
        'grpCampaign
        '
        Me.grpCampaign.Controls.Add(Me.btnSaveCampFile)
        Me.grpCampaign.Controls.Add(Me.btnGetCampFile)
        Me.grpCampaign.Controls.Add(Me.lblCampaign)
        Me.grpCampaign.Location = New System.Drawing.Point(230, 192)
        Me.grpCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCampaign.Name = "grpCampaign"
        Me.grpCampaign.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCampaign.Size = New System.Drawing.Size(1425, 258)
        Me.grpCampaign.TabIndex = 462
        Me.grpCampaign.TabStop = False
        '
        'lblCallsignfName
        '
        Me.lblCallsignfName.AutoSize = True
        Me.lblCallsignfName.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignfName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCallsignfName.ForeColor = System.Drawing.Color.White
        Me.lblCallsignfName.Location = New System.Drawing.Point(63, 206)
        Me.lblCallsignfName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignfName.Name = "lblCallsignfName"
        Me.lblCallsignfName.Size = New System.Drawing.Size(288, 24)
        Me.lblCallsignfName.TabIndex = 467
        Me.lblCallsignfName.Text = "C:\Falcon4\Config\Callsign.ini"
        Me.lblCallsignfName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCallsignfName.Visible = False
        '
        'lblCampSaved
        '
        Me.lblCampSaved.AutoSize = True
        Me.lblCampSaved.BackColor = System.Drawing.Color.Transparent
        Me.lblCampSaved.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblCampSaved.ForeColor = System.Drawing.Color.White
        Me.lblCampSaved.Location = New System.Drawing.Point(406, 137)
        Me.lblCampSaved.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCampSaved.Name = "lblCampSaved"
        Me.lblCampSaved.Size = New System.Drawing.Size(166, 37)
        Me.lblCampSaved.TabIndex = 466
        Me.lblCampSaved.Text = "Saved OK"
        Me.lblCampSaved.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCampSaved.Visible = False
        '
        'lblCampLoaded
        '
        Me.lblCampLoaded.AutoSize = True
        Me.lblCampLoaded.BackColor = System.Drawing.Color.Transparent
        Me.lblCampLoaded.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblCampLoaded.ForeColor = System.Drawing.Color.White
        Me.lblCampLoaded.Location = New System.Drawing.Point(406, 74)
        Me.lblCampLoaded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCampLoaded.Name = "lblCampLoaded"
        Me.lblCampLoaded.Size = New System.Drawing.Size(284, 37)
        Me.lblCampLoaded.TabIndex = 465
        Me.lblCampLoaded.Text = "Data NOT Loaded"
        Me.lblCampLoaded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSaveCampFile
        '
        Me.btnSaveCampFile.BackColor = System.Drawing.Color.Silver
        Me.btnSaveCampFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveCampFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSaveCampFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveCampFile.Location = New System.Drawing.Point(832, 131)
        Me.btnSaveCampFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveCampFile.Name = "btnSaveCampFile"
        Me.btnSaveCampFile.Size = New System.Drawing.Size(285, 54)
        Me.btnSaveCampFile.TabIndex = 464
        Me.btnSaveCampFile.Text = "Save Callsign.ini File"
        Me.btnSaveCampFile.UseVisualStyleBackColor = False
        '
        'btnGetCampFile
        '
        Me.btnGetCampFile.BackColor = System.Drawing.Color.Silver
        Me.btnGetCampFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGetCampFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGetCampFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGetCampFile.Location = New System.Drawing.Point(832, 68)
        Me.btnGetCampFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnGetCampFile.Name = "btnGetCampFile"
        Me.btnGetCampFile.Size = New System.Drawing.Size(285, 54)
        Me.btnGetCampFile.TabIndex = 463
        Me.btnGetCampFile.Text = "Get Callsign.ini File"
        Me.btnGetCampFile.UseVisualStyleBackColor = False
        '
        'lblCampaign
        '
        Me.lblCampaign.BackColor = System.Drawing.Color.Transparent
        Me.lblCampaign.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblCampaign.ForeColor = System.Drawing.Color.White
        Me.lblCampaign.Location = New System.Drawing.Point(62, 68)
        Me.lblCampaign.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCampaign.Name = "lblCampaign"
        Me.lblCampaign.Size = New System.Drawing.Size(260, 117)
        Me.lblCampaign.TabIndex = 462
        Me.lblCampaign.Text = "Callsign.ini Systems and Campaign Data"
        Me.lblCampaign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpTE
        '
        Me.grpTE.BackColor = System.Drawing.Color.Transparent
        Me.grpTE.Controls.Add(Me.lblTEfName)
        Me.grpTE.Controls.Add(Me.lblTESaved)
        Me.grpTE.Controls.Add(Me.lblTELoaded)
        Me.grpTE.Controls.Add(Me.btnSaveTEFile)
        Me.grpTE.Controls.Add(Me.btnGetTEFile)
        Me.grpTE.Controls.Add(Me.lblTE)
        Me.grpTE.Location = New System.Drawing.Point(230, 486)
        Me.grpTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpTE.Name = "grpTE"
        Me.grpTE.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpTE.Size = New System.Drawing.Size(1425, 258)
        Me.grpTE.TabIndex = 461
        Me.grpTE.TabStop = False
        '
        'lblTEfName
        '
        Me.lblTEfName.AutoSize = True
        Me.lblTEfName.BackColor = System.Drawing.Color.Transparent
        Me.lblTEfName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTEfName.ForeColor = System.Drawing.Color.White
        Me.lblTEfName.Location = New System.Drawing.Point(63, 203)
        Me.lblTEfName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTEfName.Name = "lblTEfName"
        Me.lblTEfName.Size = New System.Drawing.Size(370, 24)
        Me.lblTEfName.TabIndex = 468
        Me.lblTEfName.Text = "C:\Falcon4\Campaign\Save\Mission.ini"
        Me.lblTEfName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTEfName.Visible = False
        '
        'lblTESaved
        '
        Me.lblTESaved.AutoSize = True
        Me.lblTESaved.BackColor = System.Drawing.Color.Transparent
        Me.lblTESaved.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblTESaved.ForeColor = System.Drawing.Color.White
        Me.lblTESaved.Location = New System.Drawing.Point(406, 138)
        Me.lblTESaved.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTESaved.Name = "lblTESaved"
        Me.lblTESaved.Size = New System.Drawing.Size(166, 37)
        Me.lblTESaved.TabIndex = 465
        Me.lblTESaved.Text = "Saved OK"
        Me.lblTESaved.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTESaved.Visible = False
        '
        'lblTELoaded
        '
        Me.lblTELoaded.AutoSize = True
        Me.lblTELoaded.BackColor = System.Drawing.Color.Transparent
        Me.lblTELoaded.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblTELoaded.ForeColor = System.Drawing.Color.White
        Me.lblTELoaded.Location = New System.Drawing.Point(406, 75)
        Me.lblTELoaded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTELoaded.Name = "lblTELoaded"
        Me.lblTELoaded.Size = New System.Drawing.Size(284, 37)
        Me.lblTELoaded.TabIndex = 464
        Me.lblTELoaded.Text = "Data NOT Loaded"
        Me.lblTELoaded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSaveTEFile
        '
        Me.btnSaveTEFile.BackColor = System.Drawing.Color.Silver
        Me.btnSaveTEFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveTEFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnSaveTEFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSaveTEFile.Location = New System.Drawing.Point(832, 132)
        Me.btnSaveTEFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveTEFile.Name = "btnSaveTEFile"
        Me.btnSaveTEFile.Size = New System.Drawing.Size(285, 54)
        Me.btnSaveTEFile.TabIndex = 463
        Me.btnSaveTEFile.Text = "Save Mission.ini File"
        Me.btnSaveTEFile.UseVisualStyleBackColor = False
        '
        'btnGetTEFile
        '
        Me.btnGetTEFile.BackColor = System.Drawing.Color.Silver
        Me.btnGetTEFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGetTEFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnGetTEFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGetTEFile.Location = New System.Drawing.Point(832, 69)
        Me.btnGetTEFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnGetTEFile.Name = "btnGetTEFile"
        Me.btnGetTEFile.Size = New System.Drawing.Size(285, 54)
        Me.btnGetTEFile.TabIndex = 462
        Me.btnGetTEFile.Text = "Open Mission.ini File"
        Me.btnGetTEFile.UseVisualStyleBackColor = False
        '
        'lblTE
        '
        Me.lblTE.BackColor = System.Drawing.Color.Transparent
        Me.lblTE.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblTE.ForeColor = System.Drawing.Color.White
        Me.lblTE.Location = New System.Drawing.Point(54, 89)
        Me.lblTE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTE.Name = "lblTE"
        Me.lblTE.Size = New System.Drawing.Size(260, 65)
        Me.lblTE.TabIndex = 461
        Me.lblTE.Text = "TE Mission Data"
        Me.lblTE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPilot
        '
        Me.btnPilot.BackColor = System.Drawing.Color.Silver
        Me.btnPilot.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPilot.ForeColor = System.Drawing.Color.Black
        Me.btnPilot.Location = New System.Drawing.Point(891, 54)
        Me.btnPilot.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPilot.Name = "btnPilot"
        Me.btnPilot.Size = New System.Drawing.Size(126, 43)
        Me.btnPilot.TabIndex = 449
        Me.btnPilot.Text = "Change"
        Me.btnPilot.UseVisualStyleBackColor = False
        '
        'lblDTC_ID
        '
        Me.lblDTC_ID.BackColor = System.Drawing.Color.Transparent
        Me.lblDTC_ID.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblDTC_ID.ForeColor = System.Drawing.Color.White
        Me.lblDTC_ID.Location = New System.Drawing.Point(609, 118)
        Me.lblDTC_ID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDTC_ID.Name = "lblDTC_ID"
        Me.lblDTC_ID.Size = New System.Drawing.Size(130, 49)
        Me.lblDTC_ID.TabIndex = 448
        Me.lblDTC_ID.Text = "DTC ID:"
        Me.lblDTC_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPilot
        '
        Me.lblPilot.BackColor = System.Drawing.Color.Transparent
        Me.lblPilot.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblPilot.ForeColor = System.Drawing.Color.White
        Me.lblPilot.Location = New System.Drawing.Point(456, 46)
        Me.lblPilot.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPilot.Name = "lblPilot"
        Me.lblPilot.Size = New System.Drawing.Size(93, 49)
        Me.lblPilot.TabIndex = 447
        Me.lblPilot.Text = "Pilot:"
        Me.lblPilot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPilot
        '
        Me.txtPilot.Location = New System.Drawing.Point(544, 54)
        Me.txtPilot.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPilot.Name = "txtPilot"
        Me.txtPilot.Size = New System.Drawing.Size(322, 35)
        Me.txtPilot.TabIndex = 450
        Me.txtPilot.Visible = False
        '
        'tabSTPT
        '
        Me.tabSTPT.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabSTPT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tabSTPT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabSTPT.Controls.Add(Me.grpStptControl)
        Me.tabSTPT.Controls.Add(Me.grpSTPT)
        Me.tabSTPT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabSTPT.Location = New System.Drawing.Point(4, 34)
        Me.tabSTPT.Margin = New System.Windows.Forms.Padding(0)
        Me.tabSTPT.Name = "tabSTPT"
        Me.tabSTPT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabSTPT.Size = New System.Drawing.Size(1867, 1000)
        Me.tabSTPT.TabIndex = 0
        Me.tabSTPT.Text = "STPT"
        '
        'grpStptControl
        '
        Me.grpStptControl.Controls.Add(Me.btnCopyStptCtoM)
        Me.grpStptControl.Controls.Add(Me.btnStptInfo)
        Me.grpStptControl.Controls.Add(Me.btnCopyStptMtoC)
        Me.grpStptControl.Controls.Add(Me.btnClearStpt)
        Me.grpStptControl.Controls.Add(Me.lblCamp_TE)
        Me.grpStptControl.Controls.Add(Me.btnCampaign)
        Me.grpStptControl.Controls.Add(Me.btnSaveDtcStpt)
        Me.grpStptControl.Controls.Add(Me.btnTE)
        Me.grpStptControl.Controls.Add(Me.lblCallsignName)
        Me.grpStptControl.Controls.Add(Me.lblMissionName)
        Me.grpStptControl.Controls.Add(Me.pnlStptMissionGreen)
        Me.grpStptControl.Controls.Add(Me.pnlStptMissionRed)
        Me.grpStptControl.Controls.Add(Me.pnlStptCallsignGreen)
        Me.grpStptControl.Controls.Add(Me.pnlStptCallsignRed)
        Me.grpStptControl.Location = New System.Drawing.Point(30, 6)
        Me.grpStptControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpStptControl.Name = "grpStptControl"
        Me.grpStptControl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpStptControl.Size = New System.Drawing.Size(399, 631)
        Me.grpStptControl.TabIndex = 465
        Me.grpStptControl.TabStop = False
        '
        'btnCopyStptCtoM
        '
        Me.btnCopyStptCtoM.BackColor = System.Drawing.Color.Silver
        Me.btnCopyStptCtoM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyStptCtoM.ForeColor = System.Drawing.Color.Black
        Me.btnCopyStptCtoM.Location = New System.Drawing.Point(16, 320)
        Me.btnCopyStptCtoM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyStptCtoM.Name = "btnCopyStptCtoM"
        Me.btnCopyStptCtoM.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyStptCtoM.TabIndex = 486
        Me.btnCopyStptCtoM.Text = "Copy Callsign.ini to Mission.ini"
        Me.btnCopyStptCtoM.UseVisualStyleBackColor = False
        '
        'btnStptInfo
        '
        Me.btnStptInfo.Location = New System.Drawing.Point(345, 85)
        Me.btnStptInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStptInfo.Name = "btnStptInfo"
        Me.btnStptInfo.Size = New System.Drawing.Size(39, 40)
        Me.btnStptInfo.TabIndex = 466
        Me.btnStptInfo.Text = "?"
        Me.btnStptInfo.UseVisualStyleBackColor = True
        '
        'btnCopyStptMtoC
        '
        Me.btnCopyStptMtoC.BackColor = System.Drawing.Color.Silver
        Me.btnCopyStptMtoC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyStptMtoC.ForeColor = System.Drawing.Color.Black
        Me.btnCopyStptMtoC.Location = New System.Drawing.Point(16, 265)
        Me.btnCopyStptMtoC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyStptMtoC.Name = "btnCopyStptMtoC"
        Me.btnCopyStptMtoC.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyStptMtoC.TabIndex = 485
        Me.btnCopyStptMtoC.Text = "Copy Mission.ini to Callsign.ini"
        Me.btnCopyStptMtoC.UseVisualStyleBackColor = False
        '
        'btnClearStpt
        '
        Me.btnClearStpt.BackColor = System.Drawing.Color.Silver
        Me.btnClearStpt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearStpt.ForeColor = System.Drawing.Color.Black
        Me.btnClearStpt.Location = New System.Drawing.Point(16, 375)
        Me.btnClearStpt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearStpt.Name = "btnClearStpt"
        Me.btnClearStpt.Size = New System.Drawing.Size(368, 46)
        Me.btnClearStpt.TabIndex = 484
        Me.btnClearStpt.Text = "Clear All STPTs"
        Me.btnClearStpt.UseVisualStyleBackColor = False
        '
        'lblCamp_TE
        '
        Me.lblCamp_TE.BackColor = System.Drawing.Color.Transparent
        Me.lblCamp_TE.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblCamp_TE.ForeColor = System.Drawing.Color.White
        Me.lblCamp_TE.Location = New System.Drawing.Point(16, 18)
        Me.lblCamp_TE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCamp_TE.Name = "lblCamp_TE"
        Me.lblCamp_TE.Size = New System.Drawing.Size(375, 49)
        Me.lblCamp_TE.TabIndex = 446
        Me.lblCamp_TE.Text = "Campaign coordinates"
        Me.lblCamp_TE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCampaign
        '
        Me.btnCampaign.BackColor = System.Drawing.Color.Silver
        Me.btnCampaign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCampaign.ForeColor = System.Drawing.Color.Black
        Me.btnCampaign.Location = New System.Drawing.Point(16, 82)
        Me.btnCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCampaign.Name = "btnCampaign"
        Me.btnCampaign.Size = New System.Drawing.Size(142, 46)
        Me.btnCampaign.TabIndex = 444
        Me.btnCampaign.Text = "Callsign"
        Me.btnCampaign.UseVisualStyleBackColor = False
        '
        'btnSaveDtcStpt
        '
        Me.btnSaveDtcStpt.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcStpt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcStpt.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDtcStpt.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcStpt.Location = New System.Drawing.Point(16, 431)
        Me.btnSaveDtcStpt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcStpt.Name = "btnSaveDtcStpt"
        Me.btnSaveDtcStpt.Size = New System.Drawing.Size(368, 77)
        Me.btnSaveDtcStpt.TabIndex = 455
        Me.btnSaveDtcStpt.Text = "Save DTC"
        Me.btnSaveDtcStpt.UseVisualStyleBackColor = False
        '
        'btnTE
        '
        Me.btnTE.BackColor = System.Drawing.Color.Silver
        Me.btnTE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTE.ForeColor = System.Drawing.Color.Black
        Me.btnTE.Location = New System.Drawing.Point(16, 180)
        Me.btnTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTE.Name = "btnTE"
        Me.btnTE.Size = New System.Drawing.Size(142, 46)
        Me.btnTE.TabIndex = 445
        Me.btnTE.Text = "Mission"
        Me.btnTE.UseVisualStyleBackColor = False
        '
        'lblCallsignName
        '
        Me.lblCallsignName.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignName.ForeColor = System.Drawing.Color.White
        Me.lblCallsignName.Location = New System.Drawing.Point(16, 132)
        Me.lblCallsignName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignName.Name = "lblCallsignName"
        Me.lblCallsignName.Size = New System.Drawing.Size(300, 29)
        Me.lblCallsignName.TabIndex = 447
        Me.lblCallsignName.Text = "No Callsign file loaded"
        '
        'lblMissionName
        '
        Me.lblMissionName.BackColor = System.Drawing.Color.Transparent
        Me.lblMissionName.ForeColor = System.Drawing.Color.White
        Me.lblMissionName.Location = New System.Drawing.Point(16, 231)
        Me.lblMissionName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMissionName.Name = "lblMissionName"
        Me.lblMissionName.Size = New System.Drawing.Size(300, 29)
        Me.lblMissionName.TabIndex = 448
        Me.lblMissionName.Text = "No Mission file loaded"
        '
        'pnlStptMissionGreen
        '
        Me.pnlStptMissionGreen.BackgroundImage = CType(resources.GetObject("pnlStptMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlStptMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlStptMissionGreen.Location = New System.Drawing.Point(168, 191)
        Me.pnlStptMissionGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlStptMissionGreen.Name = "pnlStptMissionGreen"
        Me.pnlStptMissionGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlStptMissionGreen.TabIndex = 464
        '
        'pnlStptMissionRed
        '
        Me.pnlStptMissionRed.BackgroundImage = CType(resources.GetObject("pnlStptMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlStptMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlStptMissionRed.Location = New System.Drawing.Point(168, 191)
        Me.pnlStptMissionRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlStptMissionRed.Name = "pnlStptMissionRed"
        Me.pnlStptMissionRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlStptMissionRed.TabIndex = 462
        '
        'pnlStptCallsignGreen
        '
        Me.pnlStptCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlStptCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlStptCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlStptCallsignGreen.Location = New System.Drawing.Point(168, 92)
        Me.pnlStptCallsignGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlStptCallsignGreen.Name = "pnlStptCallsignGreen"
        Me.pnlStptCallsignGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlStptCallsignGreen.TabIndex = 462
        '
        'pnlStptCallsignRed
        '
        Me.pnlStptCallsignRed.BackgroundImage = CType(resources.GetObject("pnlStptCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlStptCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlStptCallsignRed.Location = New System.Drawing.Point(168, 92)
        Me.pnlStptCallsignRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlStptCallsignRed.Name = "pnlStptCallsignRed"
        Me.pnlStptCallsignRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlStptCallsignRed.TabIndex = 461
        '
        'grpSTPT
        '
        Me.grpSTPT.BackColor = System.Drawing.Color.Transparent
        Me.grpSTPT.Controls.Add(Me.lblAction24)
        Me.grpSTPT.Controls.Add(Me.lblAction23)
        Me.grpSTPT.Controls.Add(Me.lblAction22)
        Me.grpSTPT.Controls.Add(Me.lblAction21)
        Me.grpSTPT.Controls.Add(Me.lblAction20)
        Me.grpSTPT.Controls.Add(Me.lblAction19)
        Me.grpSTPT.Controls.Add(Me.lblAction18)
        Me.grpSTPT.Controls.Add(Me.lblAction17)
        Me.grpSTPT.Controls.Add(Me.lblAction16)
        Me.grpSTPT.Controls.Add(Me.lblAction15)
        Me.grpSTPT.Controls.Add(Me.lblAction14)
        Me.grpSTPT.Controls.Add(Me.lblAction13)
        Me.grpSTPT.Controls.Add(Me.lblAction12)
        Me.grpSTPT.Controls.Add(Me.lblAction11)
        Me.grpSTPT.Controls.Add(Me.lblAction10)
        Me.grpSTPT.Controls.Add(Me.lblAction9)
        Me.grpSTPT.Controls.Add(Me.lblAction8)
        Me.grpSTPT.Controls.Add(Me.lblAction7)
        Me.grpSTPT.Controls.Add(Me.lblAction6)
        Me.grpSTPT.Controls.Add(Me.lblAction5)
        Me.grpSTPT.Controls.Add(Me.lblAction4)
        Me.grpSTPT.Controls.Add(Me.lblAction3)
        Me.grpSTPT.Controls.Add(Me.lblAction2)
        Me.grpSTPT.Controls.Add(Me.lblAction1)
        Me.grpSTPT.Controls.Add(Me.btnChange_24)
        Me.grpSTPT.Controls.Add(Me.btnChange_23)
        Me.grpSTPT.Controls.Add(Me.btnChange_22)
        Me.grpSTPT.Controls.Add(Me.btnChange_21)
        Me.grpSTPT.Controls.Add(Me.btnChange_20)
        Me.grpSTPT.Controls.Add(Me.btnChange_19)
        Me.grpSTPT.Controls.Add(Me.btnChange_18)
        Me.grpSTPT.Controls.Add(Me.btnChange_17)
        Me.grpSTPT.Controls.Add(Me.btnChange_16)
        Me.grpSTPT.Controls.Add(Me.btnChange_15)
        Me.grpSTPT.Controls.Add(Me.btnChange_14)
        Me.grpSTPT.Controls.Add(Me.btnChange_13)
        Me.grpSTPT.Controls.Add(Me.btnChange_12)
        Me.grpSTPT.Controls.Add(Me.btnChange_11)
        Me.grpSTPT.Controls.Add(Me.btnChange_10)
        Me.grpSTPT.Controls.Add(Me.btnChange_9)
        Me.grpSTPT.Controls.Add(Me.btnChange_8)
        Me.grpSTPT.Controls.Add(Me.btnChange_7)
        Me.grpSTPT.Controls.Add(Me.btnChange_6)
        Me.grpSTPT.Controls.Add(Me.btnChange_5)
        Me.grpSTPT.Controls.Add(Me.btnChange_4)
        Me.grpSTPT.Controls.Add(Me.btnChange_3)
        Me.grpSTPT.Controls.Add(Me.btnChange_2)
        Me.grpSTPT.Controls.Add(Me.btnChange_1)
        Me.grpSTPT.Controls.Add(Me.lblElvName_23)
        Me.grpSTPT.Controls.Add(Me.lblElvName_22)
        Me.grpSTPT.Controls.Add(Me.lblElvName_21)
        Me.grpSTPT.Controls.Add(Me.lblElvName_20)
        Me.grpSTPT.Controls.Add(Me.lblElvName_19)
        Me.grpSTPT.Controls.Add(Me.lblElvName_18)
        Me.grpSTPT.Controls.Add(Me.lblElvName_17)
        Me.grpSTPT.Controls.Add(Me.lblElvName_16)
        Me.grpSTPT.Controls.Add(Me.lblElvName_24)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_24)
        Me.grpSTPT.Controls.Add(Me.lblElvName_15)
        Me.grpSTPT.Controls.Add(Me.lblElvName_14)
        Me.grpSTPT.Controls.Add(Me.lblElv_24)
        Me.grpSTPT.Controls.Add(Me.lblElvName_13)
        Me.grpSTPT.Controls.Add(Me.lblElvName_12)
        Me.grpSTPT.Controls.Add(Me.lblElvName_11)
        Me.grpSTPT.Controls.Add(Me.lblElvName_10)
        Me.grpSTPT.Controls.Add(Me.lblElvName_9)
        Me.grpSTPT.Controls.Add(Me.lblElvName_8)
        Me.grpSTPT.Controls.Add(Me.lblElvName_7)
        Me.grpSTPT.Controls.Add(Me.lblElvName_6)
        Me.grpSTPT.Controls.Add(Me.lblElvName_5)
        Me.grpSTPT.Controls.Add(Me.lblElvName_4)
        Me.grpSTPT.Controls.Add(Me.lblElvName_3)
        Me.grpSTPT.Controls.Add(Me.lblElvName_2)
        Me.grpSTPT.Controls.Add(Me.lblElvName_1)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_23)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_22)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_21)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_20)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_19)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_18)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_17)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_16)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_15)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_14)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_13)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_12)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_11)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_10)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_9)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_8)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_7)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_6)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_5)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_4)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_3)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_2)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_1)
        Me.grpSTPT.Controls.Add(Me.lblE_23)
        Me.grpSTPT.Controls.Add(Me.lblE_22)
        Me.grpSTPT.Controls.Add(Me.lblE_21)
        Me.grpSTPT.Controls.Add(Me.lblE_20)
        Me.grpSTPT.Controls.Add(Me.lblE_19)
        Me.grpSTPT.Controls.Add(Me.lblE_18)
        Me.grpSTPT.Controls.Add(Me.lblE_17)
        Me.grpSTPT.Controls.Add(Me.lblE_16)
        Me.grpSTPT.Controls.Add(Me.lblE_15)
        Me.grpSTPT.Controls.Add(Me.lblE_14)
        Me.grpSTPT.Controls.Add(Me.lblE_13)
        Me.grpSTPT.Controls.Add(Me.lblE_12)
        Me.grpSTPT.Controls.Add(Me.lblE_11)
        Me.grpSTPT.Controls.Add(Me.lblE_10)
        Me.grpSTPT.Controls.Add(Me.lblE_9)
        Me.grpSTPT.Controls.Add(Me.lblE_8)
        Me.grpSTPT.Controls.Add(Me.lblE_7)
        Me.grpSTPT.Controls.Add(Me.lblE_6)
        Me.grpSTPT.Controls.Add(Me.lblE_5)
        Me.grpSTPT.Controls.Add(Me.lblE_4)
        Me.grpSTPT.Controls.Add(Me.lblE_3)
        Me.grpSTPT.Controls.Add(Me.lblE_2)
        Me.grpSTPT.Controls.Add(Me.lblE_1)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_23)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_22)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_21)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_20)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_19)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_18)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_17)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_16)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_15)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_14)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_13)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_12)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_11)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_10)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_9)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_8)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_7)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_6)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_5)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_4)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_3)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_2)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_1)
        Me.grpSTPT.Controls.Add(Me.lblElv_23)
        Me.grpSTPT.Controls.Add(Me.lblElv_22)
        Me.grpSTPT.Controls.Add(Me.lblElv_21)
        Me.grpSTPT.Controls.Add(Me.lblElv_20)
        Me.grpSTPT.Controls.Add(Me.lblElv_19)
        Me.grpSTPT.Controls.Add(Me.lblElv_18)
        Me.grpSTPT.Controls.Add(Me.lblElv_17)
        Me.grpSTPT.Controls.Add(Me.lblElv_16)
        Me.grpSTPT.Controls.Add(Me.lblElv_15)
        Me.grpSTPT.Controls.Add(Me.lblElv_14)
        Me.grpSTPT.Controls.Add(Me.lblElv_13)
        Me.grpSTPT.Controls.Add(Me.lblElv_12)
        Me.grpSTPT.Controls.Add(Me.lblElv_11)
        Me.grpSTPT.Controls.Add(Me.lblElv_10)
        Me.grpSTPT.Controls.Add(Me.lblElv_9)
        Me.grpSTPT.Controls.Add(Me.lblElv_8)
        Me.grpSTPT.Controls.Add(Me.lblElv_7)
        Me.grpSTPT.Controls.Add(Me.lblElv_6)
        Me.grpSTPT.Controls.Add(Me.lblElv_5)
        Me.grpSTPT.Controls.Add(Me.lblElv_4)
        Me.grpSTPT.Controls.Add(Me.lblElv_3)
        Me.grpSTPT.Controls.Add(Me.lblElv_2)
        Me.grpSTPT.Controls.Add(Me.lblElv_1)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_23)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_22)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_21)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_20)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_19)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_18)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_12)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_17)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_16)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_15)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_14)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_13)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_11)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_10)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_9)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_8)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_7)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_6)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_5)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_4)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_3)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_2)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_1)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_E_24)
        Me.grpSTPT.Controls.Add(Me.lblE_24)
        Me.grpSTPT.Controls.Add(Me.lblSTPT_N_24)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_1)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_24)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_23)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_22)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_21)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_20)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_19)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_18)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_17)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_16)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_15)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_14)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_13)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_12)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_11)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_10)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_9)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_8)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_7)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_6)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_5)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_4)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_3)
        Me.grpSTPT.Controls.Add(Me.lblStptTarget_2)
        Me.grpSTPT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSTPT.ForeColor = System.Drawing.Color.White
        Me.grpSTPT.Location = New System.Drawing.Point(447, 6)
        Me.grpSTPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSTPT.Name = "grpSTPT"
        Me.grpSTPT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSTPT.Size = New System.Drawing.Size(1005, 929)
        Me.grpSTPT.TabIndex = 0
        Me.grpSTPT.TabStop = False
        '
        'lblAction24
        '
        Me.lblAction24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction24.Location = New System.Drawing.Point(580, 880)
        Me.lblAction24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction24.Name = "lblAction24"
        Me.lblAction24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction24.Size = New System.Drawing.Size(195, 31)
        Me.lblAction24.TabIndex = 442
        Me.lblAction24.Text = "8888888888888"
        Me.lblAction24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction24.Visible = False
        '
        'lblAction23
        '
        Me.lblAction23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction23.Location = New System.Drawing.Point(580, 843)
        Me.lblAction23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction23.Name = "lblAction23"
        Me.lblAction23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction23.Size = New System.Drawing.Size(195, 31)
        Me.lblAction23.TabIndex = 465
        Me.lblAction23.Text = "8888888888888"
        Me.lblAction23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction23.Visible = False
        '
        'lblAction22
        '
        Me.lblAction22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction22.Location = New System.Drawing.Point(580, 806)
        Me.lblAction22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction22.Name = "lblAction22"
        Me.lblAction22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction22.Size = New System.Drawing.Size(195, 31)
        Me.lblAction22.TabIndex = 464
        Me.lblAction22.Text = "8888888888888"
        Me.lblAction22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction22.Visible = False
        '
        'lblAction21
        '
        Me.lblAction21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction21.Location = New System.Drawing.Point(580, 769)
        Me.lblAction21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction21.Name = "lblAction21"
        Me.lblAction21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction21.Size = New System.Drawing.Size(195, 31)
        Me.lblAction21.TabIndex = 463
        Me.lblAction21.Text = "8888888888888"
        Me.lblAction21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction21.Visible = False
        '
        'lblAction20
        '
        Me.lblAction20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction20.Location = New System.Drawing.Point(580, 732)
        Me.lblAction20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction20.Name = "lblAction20"
        Me.lblAction20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction20.Size = New System.Drawing.Size(195, 31)
        Me.lblAction20.TabIndex = 462
        Me.lblAction20.Text = "8888888888888"
        Me.lblAction20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction20.Visible = False
        '
        'lblAction19
        '
        Me.lblAction19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction19.Location = New System.Drawing.Point(580, 695)
        Me.lblAction19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction19.Name = "lblAction19"
        Me.lblAction19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction19.Size = New System.Drawing.Size(195, 31)
        Me.lblAction19.TabIndex = 461
        Me.lblAction19.Text = "8888888888888"
        Me.lblAction19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction19.Visible = False
        '
        'lblAction18
        '
        Me.lblAction18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction18.Location = New System.Drawing.Point(580, 658)
        Me.lblAction18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction18.Name = "lblAction18"
        Me.lblAction18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction18.Size = New System.Drawing.Size(195, 31)
        Me.lblAction18.TabIndex = 460
        Me.lblAction18.Text = "8888888888888"
        Me.lblAction18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction18.Visible = False
        '
        'lblAction17
        '
        Me.lblAction17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction17.Location = New System.Drawing.Point(580, 622)
        Me.lblAction17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction17.Name = "lblAction17"
        Me.lblAction17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction17.Size = New System.Drawing.Size(195, 31)
        Me.lblAction17.TabIndex = 459
        Me.lblAction17.Text = "8888888888888"
        Me.lblAction17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction17.Visible = False
        '
        'lblAction16
        '
        Me.lblAction16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction16.Location = New System.Drawing.Point(580, 585)
        Me.lblAction16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction16.Name = "lblAction16"
        Me.lblAction16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction16.Size = New System.Drawing.Size(195, 31)
        Me.lblAction16.TabIndex = 458
        Me.lblAction16.Text = "8888888888888"
        Me.lblAction16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction16.Visible = False
        '
        'lblAction15
        '
        Me.lblAction15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction15.Location = New System.Drawing.Point(580, 548)
        Me.lblAction15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction15.Name = "lblAction15"
        Me.lblAction15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction15.Size = New System.Drawing.Size(195, 31)
        Me.lblAction15.TabIndex = 457
        Me.lblAction15.Text = "8888888888888"
        Me.lblAction15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction15.Visible = False
        '
        'lblAction14
        '
        Me.lblAction14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction14.Location = New System.Drawing.Point(580, 511)
        Me.lblAction14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction14.Name = "lblAction14"
        Me.lblAction14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction14.Size = New System.Drawing.Size(195, 31)
        Me.lblAction14.TabIndex = 456
        Me.lblAction14.Text = "8888888888888"
        Me.lblAction14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction14.Visible = False
        '
        'lblAction13
        '
        Me.lblAction13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction13.Location = New System.Drawing.Point(580, 474)
        Me.lblAction13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction13.Name = "lblAction13"
        Me.lblAction13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction13.Size = New System.Drawing.Size(195, 31)
        Me.lblAction13.TabIndex = 455
        Me.lblAction13.Text = "8888888888888"
        Me.lblAction13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction13.Visible = False
        '
        'lblAction12
        '
        Me.lblAction12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction12.Location = New System.Drawing.Point(580, 437)
        Me.lblAction12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction12.Name = "lblAction12"
        Me.lblAction12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction12.Size = New System.Drawing.Size(195, 31)
        Me.lblAction12.TabIndex = 454
        Me.lblAction12.Text = "8888888888888"
        Me.lblAction12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction12.Visible = False
        '
        'lblAction11
        '
        Me.lblAction11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction11.Location = New System.Drawing.Point(580, 400)
        Me.lblAction11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction11.Name = "lblAction11"
        Me.lblAction11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction11.Size = New System.Drawing.Size(195, 31)
        Me.lblAction11.TabIndex = 453
        Me.lblAction11.Text = "8888888888888"
        Me.lblAction11.TextAlign = System.Drawing.ContentAlignment.TopCenter

    End Sub

End Class
