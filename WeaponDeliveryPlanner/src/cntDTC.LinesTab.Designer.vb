Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        '
        'Column4
        '
        Me.Column4.Width = 16
        '
        'tabLines
        '
        Me.tabLines.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabLines.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabLines.Controls.Add(Me.grpLineControl)
        Me.tabLines.Controls.Add(Me.grpLinePoints)
        Me.tabLines.Controls.Add(Me.grpLine)
        Me.tabLines.Location = New System.Drawing.Point(4, 34)
        Me.tabLines.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabLines.Name = "tabLines"
        Me.tabLines.Size = New System.Drawing.Size(1867, 1000)
        Me.tabLines.TabIndex = 9
        Me.tabLines.Text = "Lines"
        '
        'grpLineControl
        '
        Me.grpLineControl.Controls.Add(Me.btnCopyLineCtoM)
        Me.grpLineControl.Controls.Add(Me.btnLineInfo)
        Me.grpLineControl.Controls.Add(Me.btnCopyLineMtoC)
        Me.grpLineControl.Controls.Add(Me.btnClearLines)
        Me.grpLineControl.Controls.Add(Me.grpBackupLine)
        Me.grpLineControl.Controls.Add(Me.btnLineCampaign)
        Me.grpLineControl.Controls.Add(Me.btnSaveDtcLine)
        Me.grpLineControl.Controls.Add(Me.lblLineCamp_Te)
        Me.grpLineControl.Controls.Add(Me.pnlLineMissionGreen)
        Me.grpLineControl.Controls.Add(Me.pnlLineCallsignGreen)
        Me.grpLineControl.Controls.Add(Me.lblLineMissionName)
        Me.grpLineControl.Controls.Add(Me.pnlLineMissionRed)
        Me.grpLineControl.Controls.Add(Me.lblLineCallsignName)
        Me.grpLineControl.Controls.Add(Me.btnLineTE)
        Me.grpLineControl.Controls.Add(Me.pnlLineCallsignRed)
        Me.grpLineControl.Location = New System.Drawing.Point(30, 6)
        Me.grpLineControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLineControl.Name = "grpLineControl"
        Me.grpLineControl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLineControl.Size = New System.Drawing.Size(399, 631)
        Me.grpLineControl.TabIndex = 484
        Me.grpLineControl.TabStop = False
        '
        'btnCopyLineCtoM
        '
        Me.btnCopyLineCtoM.BackColor = System.Drawing.Color.Silver
        Me.btnCopyLineCtoM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyLineCtoM.ForeColor = System.Drawing.Color.Black
        Me.btnCopyLineCtoM.Location = New System.Drawing.Point(16, 320)
        Me.btnCopyLineCtoM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyLineCtoM.Name = "btnCopyLineCtoM"
        Me.btnCopyLineCtoM.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyLineCtoM.TabIndex = 488
        Me.btnCopyLineCtoM.Text = "Copy Callsign.ini to Mission.ini"
        Me.btnCopyLineCtoM.UseVisualStyleBackColor = False
        '
        'btnLineInfo
        '
        Me.btnLineInfo.Location = New System.Drawing.Point(345, 85)
        Me.btnLineInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLineInfo.Name = "btnLineInfo"
        Me.btnLineInfo.Size = New System.Drawing.Size(39, 40)
        Me.btnLineInfo.TabIndex = 487
        Me.btnLineInfo.Text = "?"
        Me.btnLineInfo.UseVisualStyleBackColor = True
        '
        'btnCopyLineMtoC
        '
        Me.btnCopyLineMtoC.BackColor = System.Drawing.Color.Silver
        Me.btnCopyLineMtoC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyLineMtoC.ForeColor = System.Drawing.Color.Black
        Me.btnCopyLineMtoC.Location = New System.Drawing.Point(16, 265)
        Me.btnCopyLineMtoC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyLineMtoC.Name = "btnCopyLineMtoC"
        Me.btnCopyLineMtoC.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyLineMtoC.TabIndex = 486
        Me.btnCopyLineMtoC.Text = "Copy Mission.ini to Callsign.ini"
        Me.btnCopyLineMtoC.UseVisualStyleBackColor = False
        '
        'btnClearLines
        '
        Me.btnClearLines.BackColor = System.Drawing.Color.Silver
        Me.btnClearLines.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearLines.ForeColor = System.Drawing.Color.Black
        Me.btnClearLines.Location = New System.Drawing.Point(16, 375)
        Me.btnClearLines.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearLines.Name = "btnClearLines"
        Me.btnClearLines.Size = New System.Drawing.Size(368, 46)
        Me.btnClearLines.TabIndex = 483
        Me.btnClearLines.Text = "Clear All Lines"
        Me.btnClearLines.UseVisualStyleBackColor = False
        '
        'grpBackupLine
        '
        Me.grpBackupLine.BackColor = System.Drawing.Color.Transparent
        Me.grpBackupLine.Controls.Add(Me.btnLoad_Line)
        Me.grpBackupLine.Controls.Add(Me.btnSave_Line)
        Me.grpBackupLine.ForeColor = System.Drawing.Color.White
        Me.grpBackupLine.Location = New System.Drawing.Point(15, 520)
        Me.grpBackupLine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupLine.Name = "grpBackupLine"
        Me.grpBackupLine.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupLine.Size = New System.Drawing.Size(368, 94)
        Me.grpBackupLine.TabIndex = 453
        Me.grpBackupLine.TabStop = False
        Me.grpBackupLine.Text = "Backup LINES"
        '
        'btnLoad_Line
        '
        Me.btnLoad_Line.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_Line.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_Line.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_Line.Location = New System.Drawing.Point(28, 35)
        Me.btnLoad_Line.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_Line.Name = "btnLoad_Line"
        Me.btnLoad_Line.Size = New System.Drawing.Size(142, 46)
        Me.btnLoad_Line.TabIndex = 450
        Me.btnLoad_Line.Text = "Load"
        Me.btnLoad_Line.UseVisualStyleBackColor = False
        '
        'btnSave_Line
        '
        Me.btnSave_Line.BackColor = System.Drawing.Color.Silver
        Me.btnSave_Line.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_Line.ForeColor = System.Drawing.Color.Black
        Me.btnSave_Line.Location = New System.Drawing.Point(186, 35)
        Me.btnSave_Line.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_Line.Name = "btnSave_Line"
        Me.btnSave_Line.Size = New System.Drawing.Size(142, 46)
        Me.btnSave_Line.TabIndex = 449
        Me.btnSave_Line.Text = "Backup"
        Me.btnSave_Line.UseVisualStyleBackColor = False
        '
        'btnLineCampaign
        '
        Me.btnLineCampaign.BackColor = System.Drawing.Color.Silver
        Me.btnLineCampaign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLineCampaign.ForeColor = System.Drawing.Color.Black
        Me.btnLineCampaign.Location = New System.Drawing.Point(16, 82)
        Me.btnLineCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLineCampaign.Name = "btnLineCampaign"
        Me.btnLineCampaign.Size = New System.Drawing.Size(142, 46)
        Me.btnLineCampaign.TabIndex = 473
        Me.btnLineCampaign.Text = "Callsign"
        Me.btnLineCampaign.UseVisualStyleBackColor = False
        '
        'btnSaveDtcLine
        '
        Me.btnSaveDtcLine.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcLine.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcLine.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDtcLine.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcLine.Location = New System.Drawing.Point(16, 431)
        Me.btnSaveDtcLine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcLine.Name = "btnSaveDtcLine"
        Me.btnSaveDtcLine.Size = New System.Drawing.Size(368, 77)
        Me.btnSaveDtcLine.TabIndex = 481
        Me.btnSaveDtcLine.Text = "Save DTC"
        Me.btnSaveDtcLine.UseVisualStyleBackColor = False
        '
        'lblLineCamp_Te
        '
        Me.lblLineCamp_Te.BackColor = System.Drawing.Color.Transparent
        Me.lblLineCamp_Te.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblLineCamp_Te.ForeColor = System.Drawing.Color.White
        Me.lblLineCamp_Te.Location = New System.Drawing.Point(16, 18)
        Me.lblLineCamp_Te.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLineCamp_Te.Name = "lblLineCamp_Te"
        Me.lblLineCamp_Te.Size = New System.Drawing.Size(375, 49)
        Me.lblLineCamp_Te.TabIndex = 482
        Me.lblLineCamp_Te.Text = "Campaign coordinates"
        Me.lblLineCamp_Te.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLineMissionGreen
        '
        Me.pnlLineMissionGreen.BackgroundImage = CType(resources.GetObject("pnlLineMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlLineMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLineMissionGreen.Location = New System.Drawing.Point(168, 191)
        Me.pnlLineMissionGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLineMissionGreen.Name = "pnlLineMissionGreen"
        Me.pnlLineMissionGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlLineMissionGreen.TabIndex = 480
        '
        'pnlLineCallsignGreen
        '
        Me.pnlLineCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlLineCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlLineCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLineCallsignGreen.Location = New System.Drawing.Point(168, 92)
        Me.pnlLineCallsignGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLineCallsignGreen.Name = "pnlLineCallsignGreen"
        Me.pnlLineCallsignGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlLineCallsignGreen.TabIndex = 479
        '
        'lblLineMissionName
        '
        Me.lblLineMissionName.BackColor = System.Drawing.Color.Transparent
        Me.lblLineMissionName.ForeColor = System.Drawing.Color.White
        Me.lblLineMissionName.Location = New System.Drawing.Point(16, 231)
        Me.lblLineMissionName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLineMissionName.Name = "lblLineMissionName"
        Me.lblLineMissionName.Size = New System.Drawing.Size(300, 29)
        Me.lblLineMissionName.TabIndex = 476
        Me.lblLineMissionName.Text = "No Mission file loaded"
        '
        'pnlLineMissionRed
        '
        Me.pnlLineMissionRed.BackgroundImage = CType(resources.GetObject("pnlLineMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlLineMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLineMissionRed.Location = New System.Drawing.Point(168, 191)
        Me.pnlLineMissionRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLineMissionRed.Name = "pnlLineMissionRed"
        Me.pnlLineMissionRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlLineMissionRed.TabIndex = 478
        '
        'lblLineCallsignName
        '
        Me.lblLineCallsignName.BackColor = System.Drawing.Color.Transparent
        Me.lblLineCallsignName.ForeColor = System.Drawing.Color.White
        Me.lblLineCallsignName.Location = New System.Drawing.Point(16, 132)
        Me.lblLineCallsignName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLineCallsignName.Name = "lblLineCallsignName"
        Me.lblLineCallsignName.Size = New System.Drawing.Size(300, 29)
        Me.lblLineCallsignName.TabIndex = 475
        Me.lblLineCallsignName.Text = "No Callsign file loaded"
        '
        'btnLineTE
        '
        Me.btnLineTE.BackColor = System.Drawing.Color.Silver
        Me.btnLineTE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLineTE.ForeColor = System.Drawing.Color.Black
        Me.btnLineTE.Location = New System.Drawing.Point(16, 180)
        Me.btnLineTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLineTE.Name = "btnLineTE"
        Me.btnLineTE.Size = New System.Drawing.Size(142, 46)
        Me.btnLineTE.TabIndex = 474
        Me.btnLineTE.Text = "Mission"
        Me.btnLineTE.UseVisualStyleBackColor = False
        '
        'pnlLineCallsignRed
        '
        Me.pnlLineCallsignRed.BackgroundImage = CType(resources.GetObject("pnlLineCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlLineCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLineCallsignRed.Location = New System.Drawing.Point(168, 92)
        Me.pnlLineCallsignRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLineCallsignRed.Name = "pnlLineCallsignRed"
        Me.pnlLineCallsignRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlLineCallsignRed.TabIndex = 477
        '
        'grpLinePoints
        '
        Me.grpLinePoints.BackColor = System.Drawing.Color.Transparent
        Me.grpLinePoints.Controls.Add(Me.grpLine2)
        Me.grpLinePoints.Controls.Add(Me.grpLine3)
        Me.grpLinePoints.Controls.Add(Me.grpLine1)
        Me.grpLinePoints.Controls.Add(Me.grpLine4)
        Me.grpLinePoints.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLinePoints.ForeColor = System.Drawing.Color.White
        Me.grpLinePoints.Location = New System.Drawing.Point(447, 6)
        Me.grpLinePoints.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLinePoints.Name = "grpLinePoints"
        Me.grpLinePoints.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLinePoints.Size = New System.Drawing.Size(1005, 940)
        Me.grpLinePoints.TabIndex = 483
        Me.grpLinePoints.TabStop = False
        '
        'grpLine2
        '
        Me.grpLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpLine2.Controls.Add(Me.btnChangeLine40)
        Me.grpLine2.Controls.Add(Me.lblL_6)
        Me.grpLine2.Controls.Add(Me.btnChangeLine39)
        Me.grpLine2.Controls.Add(Me.lblL_7)
        Me.grpLine2.Controls.Add(Me.btnChangeLine38)
        Me.grpLine2.Controls.Add(Me.lblLelv_10)
        Me.grpLine2.Controls.Add(Me.btnChangeLine37)
        Me.grpLine2.Controls.Add(Me.lblL_8)
        Me.grpLine2.Controls.Add(Me.btnChangeLine36)
        Me.grpLine2.Controls.Add(Me.lblLelv_9)
        Me.grpLine2.Controls.Add(Me.lblL_9)
        Me.grpLine2.Controls.Add(Me.lblLelv_8)
        Me.grpLine2.Controls.Add(Me.lblL_10)
        Me.grpLine2.Controls.Add(Me.lblLelv_7)
        Me.grpLine2.Controls.Add(Me.lblL_Elv_6)
        Me.grpLine2.Controls.Add(Me.lblLelv_6)
        Me.grpLine2.Controls.Add(Me.lblL_Elv_7)
        Me.grpLine2.Controls.Add(Me.lblLine_E_10)
        Me.grpLine2.Controls.Add(Me.lblL_Elv_8)
        Me.grpLine2.Controls.Add(Me.lblLine_E_9)
        Me.grpLine2.Controls.Add(Me.lblL_Elv_9)
        Me.grpLine2.Controls.Add(Me.lblLine_E_8)
        Me.grpLine2.Controls.Add(Me.lblL_Elv_10)
        Me.grpLine2.Controls.Add(Me.lblLine_E_7)
        Me.grpLine2.Controls.Add(Me.lblLine_N_6)
        Me.grpLine2.Controls.Add(Me.lblLine_E_6)
        Me.grpLine2.Controls.Add(Me.lblLine_N_7)
        Me.grpLine2.Controls.Add(Me.lblLe_10)
        Me.grpLine2.Controls.Add(Me.lblLine_N_8)
        Me.grpLine2.Controls.Add(Me.lblLe_9)
        Me.grpLine2.Controls.Add(Me.lblLine_N_9)
        Me.grpLine2.Controls.Add(Me.lblLe_8)
        Me.grpLine2.Controls.Add(Me.lblLine_N_10)
        Me.grpLine2.Controls.Add(Me.lblLe_7)
        Me.grpLine2.Controls.Add(Me.lblLe_6)
        Me.grpLine2.ForeColor = System.Drawing.Color.White
        Me.grpLine2.Location = New System.Drawing.Point(14, 252)
        Me.grpLine2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine2.Name = "grpLine2"
        Me.grpLine2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine2.Size = New System.Drawing.Size(962, 218)
        Me.grpLine2.TabIndex = 440
        Me.grpLine2.TabStop = False
        Me.grpLine2.Text = "Line 2"
        '
        'btnChangeLine40
        '
        Me.btnChangeLine40.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine40.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine40.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine40.Location = New System.Drawing.Point(832, 174)
        Me.btnChangeLine40.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine40.Name = "btnChangeLine40"
        Me.btnChangeLine40.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine40.TabIndex = 433
        Me.btnChangeLine40.Text = "Change 40"
        Me.btnChangeLine40.UseVisualStyleBackColor = False
        '
        'lblL_6
        '
        Me.lblL_6.AutoSize = True
        Me.lblL_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_6.Location = New System.Drawing.Point(9, 34)
        Me.lblL_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_6.Name = "lblL_6"
        Me.lblL_6.Size = New System.Drawing.Size(183, 27)
        Me.lblL_6.TabIndex = 221
        Me.lblL_6.Text = "Line Point 36: N"
        '
        'btnChangeLine39
        '
        Me.btnChangeLine39.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine39.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine39.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine39.Location = New System.Drawing.Point(832, 137)
        Me.btnChangeLine39.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine39.Name = "btnChangeLine39"
        Me.btnChangeLine39.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine39.TabIndex = 432
        Me.btnChangeLine39.Text = "Change 39"
        Me.btnChangeLine39.UseVisualStyleBackColor = False
        '
        'lblL_7
        '
        Me.lblL_7.AutoSize = True
        Me.lblL_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_7.Location = New System.Drawing.Point(9, 71)
        Me.lblL_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_7.Name = "lblL_7"
        Me.lblL_7.Size = New System.Drawing.Size(183, 27)
        Me.lblL_7.TabIndex = 228
        Me.lblL_7.Text = "Line Point 37: N"
        '
        'btnChangeLine38
        '
        Me.btnChangeLine38.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine38.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine38.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine38.Location = New System.Drawing.Point(832, 100)
        Me.btnChangeLine38.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine38.Name = "btnChangeLine38"
        Me.btnChangeLine38.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine38.TabIndex = 431
        Me.btnChangeLine38.Text = "Change 38"
        Me.btnChangeLine38.UseVisualStyleBackColor = False
        '
        'lblLelv_10
        '
        Me.lblLelv_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_10.Location = New System.Drawing.Point(490, 182)
        Me.lblLelv_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_10.Name = "lblLelv_10"
        Me.lblLelv_10.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_10.TabIndex = 428
        Me.lblLelv_10.Text = "Elv"
        '
        'btnChangeLine37
        '
        Me.btnChangeLine37.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine37.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine37.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine37.Location = New System.Drawing.Point(832, 63)
        Me.btnChangeLine37.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine37.Name = "btnChangeLine37"
        Me.btnChangeLine37.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine37.TabIndex = 430
        Me.btnChangeLine37.Text = "Change 37"
        Me.btnChangeLine37.UseVisualStyleBackColor = False
        '
        'lblL_8
        '
        Me.lblL_8.AutoSize = True
        Me.lblL_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_8.Location = New System.Drawing.Point(9, 108)
        Me.lblL_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_8.Name = "lblL_8"
        Me.lblL_8.Size = New System.Drawing.Size(183, 27)
        Me.lblL_8.TabIndex = 235
        Me.lblL_8.Text = "Line Point 38: N"
        '
        'btnChangeLine36
        '
        Me.btnChangeLine36.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine36.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine36.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine36.Location = New System.Drawing.Point(832, 26)
        Me.btnChangeLine36.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine36.Name = "btnChangeLine36"
        Me.btnChangeLine36.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine36.TabIndex = 429
        Me.btnChangeLine36.Text = "Change 36"
        Me.btnChangeLine36.UseVisualStyleBackColor = False
        '
        'lblLelv_9
        '
        Me.lblLelv_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_9.Location = New System.Drawing.Point(490, 145)
        Me.lblLelv_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_9.Name = "lblLelv_9"
        Me.lblLelv_9.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_9.TabIndex = 427
        Me.lblLelv_9.Text = "Elv"
        '
        'lblL_9
        '
        Me.lblL_9.AutoSize = True
        Me.lblL_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_9.Location = New System.Drawing.Point(9, 145)
        Me.lblL_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_9.Name = "lblL_9"
        Me.lblL_9.Size = New System.Drawing.Size(183, 27)
        Me.lblL_9.TabIndex = 242
        Me.lblL_9.Tag = " "
        Me.lblL_9.Text = "Line Point 39: N"
        '
        'lblLelv_8
        '
        Me.lblLelv_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_8.Location = New System.Drawing.Point(490, 108)
        Me.lblLelv_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_8.Name = "lblLelv_8"
        Me.lblLelv_8.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_8.TabIndex = 426
        Me.lblLelv_8.Text = "Elv"
        '
        'lblL_10
        '
        Me.lblL_10.AutoSize = True
        Me.lblL_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_10.Location = New System.Drawing.Point(9, 182)
        Me.lblL_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_10.Name = "lblL_10"
        Me.lblL_10.Size = New System.Drawing.Size(183, 27)
        Me.lblL_10.TabIndex = 249
        Me.lblL_10.Text = "Line Point 40: N"
        '
        'lblLelv_7
        '
        Me.lblLelv_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_7.Location = New System.Drawing.Point(490, 71)
        Me.lblLelv_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_7.Name = "lblLelv_7"
        Me.lblLelv_7.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_7.TabIndex = 425
        Me.lblLelv_7.Text = "Elv"
        '
        'lblL_Elv_6
        '
        Me.lblL_Elv_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_6.Location = New System.Drawing.Point(531, 34)
        Me.lblL_Elv_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_6.Name = "lblL_Elv_6"
        Me.lblL_Elv_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_6.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_6.TabIndex = 329
        Me.lblL_Elv_6.Text = "00.000"
        Me.lblL_Elv_6.Visible = False
        '
        'lblLelv_6
        '
        Me.lblLelv_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_6.Location = New System.Drawing.Point(490, 34)
        Me.lblLelv_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_6.Name = "lblLelv_6"
        Me.lblLelv_6.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_6.TabIndex = 424
        Me.lblLelv_6.Text = "Elv"
        '
        'lblL_Elv_7
        '
        Me.lblL_Elv_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_7.Location = New System.Drawing.Point(531, 71)
        Me.lblL_Elv_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_7.Name = "lblL_Elv_7"
        Me.lblL_Elv_7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_7.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_7.TabIndex = 330
        Me.lblL_Elv_7.Text = "00.000"
        Me.lblL_Elv_7.Visible = False
        '
        'lblLine_E_10
        '
        Me.lblLine_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_10.Location = New System.Drawing.Point(351, 182)
        Me.lblLine_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_10.Name = "lblLine_E_10"
        Me.lblLine_E_10.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_10.TabIndex = 404
        Me.lblLine_E_10.Text = "000,00.000"
        Me.lblLine_E_10.Visible = False
        '
        'lblL_Elv_8
        '
        Me.lblL_Elv_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_8.Location = New System.Drawing.Point(531, 108)
        Me.lblL_Elv_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_8.Name = "lblL_Elv_8"
        Me.lblL_Elv_8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_8.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_8.TabIndex = 331
        Me.lblL_Elv_8.Text = "00.000"
        Me.lblL_Elv_8.Visible = False
        '
        'lblLine_E_9
        '
        Me.lblLine_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_9.Location = New System.Drawing.Point(351, 145)
        Me.lblLine_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_9.Name = "lblLine_E_9"
        Me.lblLine_E_9.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_9.TabIndex = 403
        Me.lblLine_E_9.Text = "000,00.000"
        Me.lblLine_E_9.Visible = False
        '
        'lblL_Elv_9
        '
        Me.lblL_Elv_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_9.Location = New System.Drawing.Point(531, 145)
        Me.lblL_Elv_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_9.Name = "lblL_Elv_9"
        Me.lblL_Elv_9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_9.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_9.TabIndex = 332
        Me.lblL_Elv_9.Text = "00.000"
        Me.lblL_Elv_9.Visible = False
        '
        'lblLine_E_8
        '
        Me.lblLine_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_8.Location = New System.Drawing.Point(351, 108)
        Me.lblLine_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_8.Name = "lblLine_E_8"
        Me.lblLine_E_8.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_8.TabIndex = 402
        Me.lblLine_E_8.Text = "000,00.000"
        Me.lblLine_E_8.Visible = False
        '
        'lblL_Elv_10
        '
        Me.lblL_Elv_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_10.Location = New System.Drawing.Point(531, 182)
        Me.lblL_Elv_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_10.Name = "lblL_Elv_10"
        Me.lblL_Elv_10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_10.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_10.TabIndex = 333
        Me.lblL_Elv_10.Text = "00.000"
        Me.lblL_Elv_10.Visible = False
        '
        'lblLine_E_7
        '
        Me.lblLine_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_7.Location = New System.Drawing.Point(351, 71)
        Me.lblLine_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_7.Name = "lblLine_E_7"
        Me.lblLine_E_7.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_7.TabIndex = 401
        Me.lblLine_E_7.Text = "000,00.000"
        Me.lblLine_E_7.Visible = False
        '
        'lblLine_N_6
        '
        Me.lblLine_N_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_6.Location = New System.Drawing.Point(186, 34)
        Me.lblLine_N_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_6.Name = "lblLine_N_6"
        Me.lblLine_N_6.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_6.TabIndex = 352
        Me.lblLine_N_6.Text = "00,00.000"
        Me.lblLine_N_6.Visible = False
        '
        'lblLine_E_6
        '
        Me.lblLine_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_6.Location = New System.Drawing.Point(351, 34)
        Me.lblLine_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_6.Name = "lblLine_E_6"
        Me.lblLine_E_6.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_6.TabIndex = 400
        Me.lblLine_E_6.Text = "000,00.000"
        Me.lblLine_E_6.Visible = False
        '
        'lblLine_N_7
        '
        Me.lblLine_N_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_7.Location = New System.Drawing.Point(186, 71)
        Me.lblLine_N_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_7.Name = "lblLine_N_7"
        Me.lblLine_N_7.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_7.TabIndex = 353
        Me.lblLine_N_7.Text = "00,00.000"
        Me.lblLine_N_7.Visible = False
        '
        'lblLe_10
        '
        Me.lblLe_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_10.Location = New System.Drawing.Point(310, 182)
        Me.lblLe_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_10.Name = "lblLe_10"
        Me.lblLe_10.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_10.TabIndex = 380
        Me.lblLe_10.Text = "- E"
        '
        'lblLine_N_8
        '
        Me.lblLine_N_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_8.Location = New System.Drawing.Point(186, 108)
        Me.lblLine_N_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_8.Name = "lblLine_N_8"
        Me.lblLine_N_8.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_8.TabIndex = 354
        Me.lblLine_N_8.Text = "00,00.000"
        Me.lblLine_N_8.Visible = False
        '
        'lblLe_9
        '
        Me.lblLe_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_9.Location = New System.Drawing.Point(310, 145)
        Me.lblLe_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_9.Name = "lblLe_9"
        Me.lblLe_9.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_9.TabIndex = 379
        Me.lblLe_9.Text = "- E"
        '
        'lblLine_N_9
        '
        Me.lblLine_N_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_9.Location = New System.Drawing.Point(186, 145)
        Me.lblLine_N_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_9.Name = "lblLine_N_9"
        Me.lblLine_N_9.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_9.TabIndex = 355
        Me.lblLine_N_9.Text = "00,00.000"
        Me.lblLine_N_9.Visible = False
        '
        'lblLe_8
        '
        Me.lblLe_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_8.Location = New System.Drawing.Point(310, 108)
        Me.lblLe_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_8.Name = "lblLe_8"
        Me.lblLe_8.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_8.TabIndex = 378
        Me.lblLe_8.Text = "- E"
        '
        'lblLine_N_10
        '
        Me.lblLine_N_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_10.Location = New System.Drawing.Point(186, 182)
        Me.lblLine_N_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_10.Name = "lblLine_N_10"
        Me.lblLine_N_10.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_10.TabIndex = 356
        Me.lblLine_N_10.Text = "00,00.000"
        Me.lblLine_N_10.Visible = False
        '
        'lblLe_7
        '
        Me.lblLe_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_7.Location = New System.Drawing.Point(310, 71)
        Me.lblLe_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_7.Name = "lblLe_7"
        Me.lblLe_7.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_7.TabIndex = 377
        Me.lblLe_7.Text = "- E"
        '
        'lblLe_6
        '
        Me.lblLe_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_6.Location = New System.Drawing.Point(310, 34)
        Me.lblLe_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_6.Name = "lblLe_6"
        Me.lblLe_6.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_6.TabIndex = 376
        Me.lblLe_6.Text = "- E"
        '
        'grpLine3
        '
        Me.grpLine3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpLine3.Controls.Add(Me.btnChangeLine45)
        Me.grpLine3.Controls.Add(Me.btnChangeLine44)
        Me.grpLine3.Controls.Add(Me.btnChangeLine43)
        Me.grpLine3.Controls.Add(Me.btnChangeLine42)
        Me.grpLine3.Controls.Add(Me.btnChangeLine41)
        Me.grpLine3.Controls.Add(Me.lblL_11)
        Me.grpLine3.Controls.Add(Me.lblLelv_15)
        Me.grpLine3.Controls.Add(Me.lblL_13)
        Me.grpLine3.Controls.Add(Me.lblLelv_14)
        Me.grpLine3.Controls.Add(Me.lblL_14)
        Me.grpLine3.Controls.Add(Me.lblLelv_13)
        Me.grpLine3.Controls.Add(Me.lblL_15)
        Me.grpLine3.Controls.Add(Me.lblLelv_12)
        Me.grpLine3.Controls.Add(Me.lblL_12)
        Me.grpLine3.Controls.Add(Me.lblLelv_11)
        Me.grpLine3.Controls.Add(Me.lblL_Elv_11)
        Me.grpLine3.Controls.Add(Me.lblL_Elv_12)
        Me.grpLine3.Controls.Add(Me.lblL_Elv_13)
        Me.grpLine3.Controls.Add(Me.lblL_Elv_14)
        Me.grpLine3.Controls.Add(Me.lblL_Elv_15)
        Me.grpLine3.Controls.Add(Me.lblLine_N_11)
        Me.grpLine3.Controls.Add(Me.lblLine_N_12)
        Me.grpLine3.Controls.Add(Me.lblLine_N_13)
        Me.grpLine3.Controls.Add(Me.lblLine_N_14)
        Me.grpLine3.Controls.Add(Me.lblLine_N_15)
        Me.grpLine3.Controls.Add(Me.lblLe_11)
        Me.grpLine3.Controls.Add(Me.lblLine_E_15)
        Me.grpLine3.Controls.Add(Me.lblLe_12)
        Me.grpLine3.Controls.Add(Me.lblLine_E_14)
        Me.grpLine3.Controls.Add(Me.lblLe_13)
        Me.grpLine3.Controls.Add(Me.lblLine_E_13)
        Me.grpLine3.Controls.Add(Me.lblLe_14)
        Me.grpLine3.Controls.Add(Me.lblLine_E_12)
        Me.grpLine3.Controls.Add(Me.lblLe_15)
        Me.grpLine3.Controls.Add(Me.lblLine_E_11)
        Me.grpLine3.ForeColor = System.Drawing.Color.White
        Me.grpLine3.Location = New System.Drawing.Point(14, 480)
        Me.grpLine3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine3.Name = "grpLine3"
        Me.grpLine3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine3.Size = New System.Drawing.Size(962, 218)
        Me.grpLine3.TabIndex = 440
        Me.grpLine3.TabStop = False
        Me.grpLine3.Text = "Line 3"
        '
        'btnChangeLine45
        '
        Me.btnChangeLine45.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine45.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine45.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine45.Location = New System.Drawing.Point(832, 172)
        Me.btnChangeLine45.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine45.Name = "btnChangeLine45"
        Me.btnChangeLine45.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine45.TabIndex = 438
        Me.btnChangeLine45.Text = "Change 45"
        Me.btnChangeLine45.UseVisualStyleBackColor = False
        '
        'btnChangeLine44
        '
        Me.btnChangeLine44.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine44.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine44.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine44.Location = New System.Drawing.Point(832, 135)
        Me.btnChangeLine44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine44.Name = "btnChangeLine44"
        Me.btnChangeLine44.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine44.TabIndex = 437
        Me.btnChangeLine44.Text = "Change 44"
        Me.btnChangeLine44.UseVisualStyleBackColor = False
        '
        'btnChangeLine43
        '
        Me.btnChangeLine43.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine43.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine43.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine43.Location = New System.Drawing.Point(832, 98)
        Me.btnChangeLine43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine43.Name = "btnChangeLine43"
        Me.btnChangeLine43.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine43.TabIndex = 436
        Me.btnChangeLine43.Text = "Change 43"
        Me.btnChangeLine43.UseVisualStyleBackColor = False
        '
        'btnChangeLine42
        '
        Me.btnChangeLine42.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine42.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine42.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine42.Location = New System.Drawing.Point(832, 62)
        Me.btnChangeLine42.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine42.Name = "btnChangeLine42"
        Me.btnChangeLine42.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine42.TabIndex = 435
        Me.btnChangeLine42.Text = "Change 42"
        Me.btnChangeLine42.UseVisualStyleBackColor = False
        '
        'btnChangeLine41
        '
        Me.btnChangeLine41.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine41.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine41.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine41.Location = New System.Drawing.Point(832, 25)
        Me.btnChangeLine41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine41.Name = "btnChangeLine41"
        Me.btnChangeLine41.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine41.TabIndex = 434
        Me.btnChangeLine41.Text = "Change 41"
        Me.btnChangeLine41.UseVisualStyleBackColor = False
        '
        'lblL_11
        '
        Me.lblL_11.AutoSize = True
        Me.lblL_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_11.Location = New System.Drawing.Point(9, 34)
        Me.lblL_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_11.Name = "lblL_11"
        Me.lblL_11.Size = New System.Drawing.Size(183, 27)
        Me.lblL_11.TabIndex = 256
        Me.lblL_11.Text = "Line Point 41: N"
        '
        'lblLelv_15
        '
        Me.lblLelv_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_15.Location = New System.Drawing.Point(490, 182)
        Me.lblLelv_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_15.Name = "lblLelv_15"
        Me.lblLelv_15.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_15.TabIndex = 433
        Me.lblLelv_15.Text = "Elv"
        '
        'lblL_13
        '
        Me.lblL_13.AutoSize = True
        Me.lblL_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_13.Location = New System.Drawing.Point(9, 108)
        Me.lblL_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_13.Name = "lblL_13"
        Me.lblL_13.Size = New System.Drawing.Size(183, 27)
        Me.lblL_13.TabIndex = 271
        Me.lblL_13.Text = "Line Point 43: N"
        '
        'lblLelv_14
        '
        Me.lblLelv_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_14.Location = New System.Drawing.Point(490, 145)
        Me.lblLelv_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_14.Name = "lblLelv_14"
        Me.lblLelv_14.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_14.TabIndex = 432
        Me.lblLelv_14.Text = "Elv"
        '
        'lblL_14
        '
        Me.lblL_14.AutoSize = True
        Me.lblL_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_14.Location = New System.Drawing.Point(9, 145)
        Me.lblL_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub


End Class
