Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Me.chbMSL_MFD1_Center.UseVisualStyleBackColor = True
        '
        'chbMSL_MFD1_Left
        '
        Me.chbMSL_MFD1_Left.AutoSize = True
        Me.chbMSL_MFD1_Left.Location = New System.Drawing.Point(96, 66)
        Me.chbMSL_MFD1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD1_Left.Name = "chbMSL_MFD1_Left"
        Me.chbMSL_MFD1_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD1_Left.TabIndex = 7
        Me.chbMSL_MFD1_Left.UseVisualStyleBackColor = True
        '
        'cboMSL1_Right
        '
        Me.cboMSL1_Right.DropDownHeight = 200
        Me.cboMSL1_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL1_Right.FormattingEnabled = True
        Me.cboMSL1_Right.IntegralHeight = False
        Me.cboMSL1_Right.Location = New System.Drawing.Point(225, 92)
        Me.cboMSL1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL1_Right.Name = "cboMSL1_Right"
        Me.cboMSL1_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL1_Right.TabIndex = 6
        '
        'cboMSL1_Center
        '
        Me.cboMSL1_Center.DropDownHeight = 200
        Me.cboMSL1_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL1_Center.FormattingEnabled = True
        Me.cboMSL1_Center.IntegralHeight = False
        Me.cboMSL1_Center.Location = New System.Drawing.Point(147, 92)
        Me.cboMSL1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL1_Center.Name = "cboMSL1_Center"
        Me.cboMSL1_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL1_Center.TabIndex = 5
        '
        'cboMSL1_Left
        '
        Me.cboMSL1_Left.DropDownHeight = 200
        Me.cboMSL1_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL1_Left.FormattingEnabled = True
        Me.cboMSL1_Left.IntegralHeight = False
        Me.cboMSL1_Left.Location = New System.Drawing.Point(69, 92)
        Me.cboMSL1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL1_Left.Name = "cboMSL1_Left"
        Me.cboMSL1_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL1_Left.TabIndex = 4
        '
        'grpDGFT
        '
        Me.grpDGFT.BackColor = System.Drawing.Color.Transparent
        Me.grpDGFT.Controls.Add(Me.lblDGFT_MFD2)
        Me.grpDGFT.Controls.Add(Me.chbDGFT_MFD2_Right)
        Me.grpDGFT.Controls.Add(Me.chbDGFT_MFD2_Center)
        Me.grpDGFT.Controls.Add(Me.chbDGFT_MFD2_Left)
        Me.grpDGFT.Controls.Add(Me.cboDGFT2_Right)
        Me.grpDGFT.Controls.Add(Me.cboDGFT2_Center)
        Me.grpDGFT.Controls.Add(Me.cboDGFT2_Left)
        Me.grpDGFT.Controls.Add(Me.lblDGFT_MFD1)
        Me.grpDGFT.Controls.Add(Me.chbDGFT_MFD1_Right)
        Me.grpDGFT.Controls.Add(Me.chbDGFT_MFD1_Center)
        Me.grpDGFT.Controls.Add(Me.chbDGFT_MFD1_Left)
        Me.grpDGFT.Controls.Add(Me.cboDGFT1_Right)
        Me.grpDGFT.Controls.Add(Me.cboDGFT1_Center)
        Me.grpDGFT.Controls.Add(Me.cboDGFT1_Left)
        Me.grpDGFT.ForeColor = System.Drawing.Color.White
        Me.grpDGFT.Location = New System.Drawing.Point(39, 663)
        Me.grpDGFT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDGFT.Name = "grpDGFT"
        Me.grpDGFT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDGFT.Size = New System.Drawing.Size(735, 138)
        Me.grpDGFT.TabIndex = 32
        Me.grpDGFT.TabStop = False
        Me.grpDGFT.Text = "DGFT OVRD"
        '
        'lblDGFT_MFD2
        '
        Me.lblDGFT_MFD2.AutoSize = True
        Me.lblDGFT_MFD2.Location = New System.Drawing.Point(492, 31)
        Me.lblDGFT_MFD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDGFT_MFD2.Name = "lblDGFT_MFD2"
        Me.lblDGFT_MFD2.Size = New System.Drawing.Size(86, 29)
        Me.lblDGFT_MFD2.TabIndex = 17
        Me.lblDGFT_MFD2.Text = "MFD 2"
        '
        'chbDGFT_MFD2_Right
        '
        Me.chbDGFT_MFD2_Right.AutoSize = True
        Me.chbDGFT_MFD2_Right.Location = New System.Drawing.Point(600, 66)
        Me.chbDGFT_MFD2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD2_Right.Name = "chbDGFT_MFD2_Right"
        Me.chbDGFT_MFD2_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD2_Right.TabIndex = 16
        Me.chbDGFT_MFD2_Right.UseVisualStyleBackColor = True
        '
        'chbDGFT_MFD2_Center
        '
        Me.chbDGFT_MFD2_Center.AutoSize = True
        Me.chbDGFT_MFD2_Center.Location = New System.Drawing.Point(520, 66)
        Me.chbDGFT_MFD2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD2_Center.Name = "chbDGFT_MFD2_Center"
        Me.chbDGFT_MFD2_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD2_Center.TabIndex = 15
        Me.chbDGFT_MFD2_Center.UseVisualStyleBackColor = True
        '
        'chbDGFT_MFD2_Left
        '
        Me.chbDGFT_MFD2_Left.AutoSize = True
        Me.chbDGFT_MFD2_Left.Location = New System.Drawing.Point(447, 66)
        Me.chbDGFT_MFD2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD2_Left.Name = "chbDGFT_MFD2_Left"
        Me.chbDGFT_MFD2_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD2_Left.TabIndex = 14
        Me.chbDGFT_MFD2_Left.UseVisualStyleBackColor = True
        '
        'cboDGFT2_Right
        '
        Me.cboDGFT2_Right.DropDownHeight = 200
        Me.cboDGFT2_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT2_Right.FormattingEnabled = True
        Me.cboDGFT2_Right.IntegralHeight = False
        Me.cboDGFT2_Right.Location = New System.Drawing.Point(576, 92)
        Me.cboDGFT2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT2_Right.Name = "cboDGFT2_Right"
        Me.cboDGFT2_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT2_Right.TabIndex = 13
        '
        'cboDGFT2_Center
        '
        Me.cboDGFT2_Center.DropDownHeight = 200
        Me.cboDGFT2_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT2_Center.FormattingEnabled = True
        Me.cboDGFT2_Center.IntegralHeight = False
        Me.cboDGFT2_Center.Location = New System.Drawing.Point(498, 92)
        Me.cboDGFT2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT2_Center.Name = "cboDGFT2_Center"
        Me.cboDGFT2_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT2_Center.TabIndex = 12
        '
        'cboDGFT2_Left
        '
        Me.cboDGFT2_Left.DropDownHeight = 200
        Me.cboDGFT2_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT2_Left.FormattingEnabled = True
        Me.cboDGFT2_Left.IntegralHeight = False
        Me.cboDGFT2_Left.Location = New System.Drawing.Point(420, 92)
        Me.cboDGFT2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT2_Left.Name = "cboDGFT2_Left"
        Me.cboDGFT2_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT2_Left.TabIndex = 11
        '
        'lblDGFT_MFD1
        '
        Me.lblDGFT_MFD1.AutoSize = True
        Me.lblDGFT_MFD1.Location = New System.Drawing.Point(141, 31)
        Me.lblDGFT_MFD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDGFT_MFD1.Name = "lblDGFT_MFD1"
        Me.lblDGFT_MFD1.Size = New System.Drawing.Size(86, 29)
        Me.lblDGFT_MFD1.TabIndex = 10
        Me.lblDGFT_MFD1.Text = "MFD 1"
        '
        'chbDGFT_MFD1_Right
        '
        Me.chbDGFT_MFD1_Right.AutoSize = True
        Me.chbDGFT_MFD1_Right.Location = New System.Drawing.Point(249, 66)
        Me.chbDGFT_MFD1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD1_Right.Name = "chbDGFT_MFD1_Right"
        Me.chbDGFT_MFD1_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD1_Right.TabIndex = 9
        Me.chbDGFT_MFD1_Right.UseVisualStyleBackColor = True
        '
        'chbDGFT_MFD1_Center
        '
        Me.chbDGFT_MFD1_Center.AutoSize = True
        Me.chbDGFT_MFD1_Center.Location = New System.Drawing.Point(170, 66)
        Me.chbDGFT_MFD1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD1_Center.Name = "chbDGFT_MFD1_Center"
        Me.chbDGFT_MFD1_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD1_Center.TabIndex = 8
        Me.chbDGFT_MFD1_Center.UseVisualStyleBackColor = True
        '
        'chbDGFT_MFD1_Left
        '
        Me.chbDGFT_MFD1_Left.AutoSize = True
        Me.chbDGFT_MFD1_Left.Location = New System.Drawing.Point(96, 66)
        Me.chbDGFT_MFD1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD1_Left.Name = "chbDGFT_MFD1_Left"
        Me.chbDGFT_MFD1_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD1_Left.TabIndex = 7
        Me.chbDGFT_MFD1_Left.UseVisualStyleBackColor = True
        '
        'cboDGFT1_Right
        '
        Me.cboDGFT1_Right.DropDownHeight = 200
        Me.cboDGFT1_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT1_Right.FormattingEnabled = True
        Me.cboDGFT1_Right.IntegralHeight = False
        Me.cboDGFT1_Right.Location = New System.Drawing.Point(225, 92)
        Me.cboDGFT1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT1_Right.Name = "cboDGFT1_Right"
        Me.cboDGFT1_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT1_Right.TabIndex = 6
        '
        'cboDGFT1_Center
        '
        Me.cboDGFT1_Center.DropDownHeight = 200
        Me.cboDGFT1_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT1_Center.FormattingEnabled = True
        Me.cboDGFT1_Center.IntegralHeight = False
        Me.cboDGFT1_Center.Location = New System.Drawing.Point(147, 92)
        Me.cboDGFT1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT1_Center.Name = "cboDGFT1_Center"
        Me.cboDGFT1_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT1_Center.TabIndex = 5
        '
        'cboDGFT1_Left
        '
        Me.cboDGFT1_Left.DropDownHeight = 200
        Me.cboDGFT1_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT1_Left.FormattingEnabled = True
        Me.cboDGFT1_Left.IntegralHeight = False
        Me.cboDGFT1_Left.Location = New System.Drawing.Point(69, 92)
        Me.cboDGFT1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT1_Left.Name = "cboDGFT1_Left"
        Me.cboDGFT1_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT1_Left.TabIndex = 4
        '
        'grpNAV
        '
        Me.grpNAV.BackColor = System.Drawing.Color.Transparent
        Me.grpNAV.Controls.Add(Me.lblNAV_MFD2)
        Me.grpNAV.Controls.Add(Me.chbNAV_MFD2_Right)
        Me.grpNAV.Controls.Add(Me.chbNAV_MFD2_Center)
        Me.grpNAV.Controls.Add(Me.chbNAV_MFD2_Left)
        Me.grpNAV.Controls.Add(Me.cboNAV2_Right)
        Me.grpNAV.Controls.Add(Me.cboNAV2_Center)
        Me.grpNAV.Controls.Add(Me.cboNAV2_Left)
        Me.grpNAV.Controls.Add(Me.lblNAV_MFD1)
        Me.grpNAV.Controls.Add(Me.chbNAV_MFD1_Right)
        Me.grpNAV.Controls.Add(Me.chbNAV_MFD1_Center)
        Me.grpNAV.Controls.Add(Me.chbNAV_MFD1_Left)
        Me.grpNAV.Controls.Add(Me.cboNAV1_Right)
        Me.grpNAV.Controls.Add(Me.cboNAV1_Center)
        Me.grpNAV.Controls.Add(Me.cboNAV1_Left)
        Me.grpNAV.ForeColor = System.Drawing.Color.White
        Me.grpNAV.Location = New System.Drawing.Point(39, 358)
        Me.grpNAV.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpNAV.Name = "grpNAV"
        Me.grpNAV.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpNAV.Size = New System.Drawing.Size(735, 138)
        Me.grpNAV.TabIndex = 33
        Me.grpNAV.TabStop = False
        Me.grpNAV.Text = "NAV"
        '
        'lblNAV_MFD2
        '
        Me.lblNAV_MFD2.AutoSize = True
        Me.lblNAV_MFD2.Location = New System.Drawing.Point(492, 31)
        Me.lblNAV_MFD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNAV_MFD2.Name = "lblNAV_MFD2"
        Me.lblNAV_MFD2.Size = New System.Drawing.Size(86, 29)
        Me.lblNAV_MFD2.TabIndex = 17
        Me.lblNAV_MFD2.Text = "MFD 2"
        '
        'chbNAV_MFD2_Right
        '
        Me.chbNAV_MFD2_Right.AutoSize = True
        Me.chbNAV_MFD2_Right.Location = New System.Drawing.Point(600, 66)
        Me.chbNAV_MFD2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD2_Right.Name = "chbNAV_MFD2_Right"
        Me.chbNAV_MFD2_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD2_Right.TabIndex = 16
        Me.chbNAV_MFD2_Right.UseVisualStyleBackColor = True
        '
        'chbNAV_MFD2_Center
        '
        Me.chbNAV_MFD2_Center.AutoSize = True
        Me.chbNAV_MFD2_Center.Location = New System.Drawing.Point(520, 66)
        Me.chbNAV_MFD2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD2_Center.Name = "chbNAV_MFD2_Center"
        Me.chbNAV_MFD2_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD2_Center.TabIndex = 15
        Me.chbNAV_MFD2_Center.UseVisualStyleBackColor = True
        '
        'chbNAV_MFD2_Left
        '
        Me.chbNAV_MFD2_Left.AutoSize = True
        Me.chbNAV_MFD2_Left.Location = New System.Drawing.Point(447, 66)
        Me.chbNAV_MFD2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD2_Left.Name = "chbNAV_MFD2_Left"
        Me.chbNAV_MFD2_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD2_Left.TabIndex = 14
        Me.chbNAV_MFD2_Left.UseVisualStyleBackColor = True
        '
        'cboNAV2_Right
        '
        Me.cboNAV2_Right.DropDownHeight = 200
        Me.cboNAV2_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV2_Right.FormattingEnabled = True
        Me.cboNAV2_Right.IntegralHeight = False
        Me.cboNAV2_Right.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV2_Right.Location = New System.Drawing.Point(576, 92)
        Me.cboNAV2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV2_Right.Name = "cboNAV2_Right"
        Me.cboNAV2_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV2_Right.TabIndex = 13
        '
        'cboNAV2_Center
        '
        Me.cboNAV2_Center.DropDownHeight = 200
        Me.cboNAV2_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV2_Center.FormattingEnabled = True
        Me.cboNAV2_Center.IntegralHeight = False
        Me.cboNAV2_Center.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV2_Center.Location = New System.Drawing.Point(498, 92)
        Me.cboNAV2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV2_Center.Name = "cboNAV2_Center"
        Me.cboNAV2_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV2_Center.TabIndex = 12
        '
        'cboNAV2_Left
        '
        Me.cboNAV2_Left.DropDownHeight = 200
        Me.cboNAV2_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV2_Left.FormattingEnabled = True
        Me.cboNAV2_Left.IntegralHeight = False
        Me.cboNAV2_Left.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV2_Left.Location = New System.Drawing.Point(420, 92)
        Me.cboNAV2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV2_Left.Name = "cboNAV2_Left"
        Me.cboNAV2_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV2_Left.TabIndex = 11
        '
        'lblNAV_MFD1
        '
        Me.lblNAV_MFD1.AutoSize = True
        Me.lblNAV_MFD1.Location = New System.Drawing.Point(141, 31)
        Me.lblNAV_MFD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNAV_MFD1.Name = "lblNAV_MFD1"
        Me.lblNAV_MFD1.Size = New System.Drawing.Size(86, 29)
        Me.lblNAV_MFD1.TabIndex = 10
        Me.lblNAV_MFD1.Text = "MFD 1"
        '
        'chbNAV_MFD1_Right
        '
        Me.chbNAV_MFD1_Right.AutoSize = True
        Me.chbNAV_MFD1_Right.Location = New System.Drawing.Point(249, 66)
        Me.chbNAV_MFD1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD1_Right.Name = "chbNAV_MFD1_Right"
        Me.chbNAV_MFD1_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD1_Right.TabIndex = 9
        Me.chbNAV_MFD1_Right.UseVisualStyleBackColor = True
        '
        'chbNAV_MFD1_Center
        '
        Me.chbNAV_MFD1_Center.AutoSize = True
        Me.chbNAV_MFD1_Center.Location = New System.Drawing.Point(170, 66)
        Me.chbNAV_MFD1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD1_Center.Name = "chbNAV_MFD1_Center"
        Me.chbNAV_MFD1_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD1_Center.TabIndex = 8
        Me.chbNAV_MFD1_Center.UseVisualStyleBackColor = True
        '
        'chbNAV_MFD1_Left
        '
        Me.chbNAV_MFD1_Left.AutoSize = True
        Me.chbNAV_MFD1_Left.Location = New System.Drawing.Point(96, 66)
        Me.chbNAV_MFD1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD1_Left.Name = "chbNAV_MFD1_Left"
        Me.chbNAV_MFD1_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD1_Left.TabIndex = 7
        Me.chbNAV_MFD1_Left.UseVisualStyleBackColor = True
        '
        'cboNAV1_Right
        '
        Me.cboNAV1_Right.DropDownHeight = 200
        Me.cboNAV1_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV1_Right.FormattingEnabled = True
        Me.cboNAV1_Right.IntegralHeight = False
        Me.cboNAV1_Right.Location = New System.Drawing.Point(225, 92)
        Me.cboNAV1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV1_Right.Name = "cboNAV1_Right"
        Me.cboNAV1_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV1_Right.TabIndex = 6
        '
        'cboNAV1_Center
        '
        Me.cboNAV1_Center.DropDownHeight = 200
        Me.cboNAV1_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV1_Center.FormattingEnabled = True
        Me.cboNAV1_Center.IntegralHeight = False
        Me.cboNAV1_Center.Location = New System.Drawing.Point(147, 92)
        Me.cboNAV1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV1_Center.Name = "cboNAV1_Center"
        Me.cboNAV1_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV1_Center.TabIndex = 5
        '
        'cboNAV1_Left
        '
        Me.cboNAV1_Left.DropDownHeight = 200
        Me.cboNAV1_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV1_Left.FormattingEnabled = True
        Me.cboNAV1_Left.IntegralHeight = False
        Me.cboNAV1_Left.Location = New System.Drawing.Point(69, 92)
        Me.cboNAV1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV1_Left.Name = "cboNAV1_Left"
        Me.cboNAV1_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV1_Left.TabIndex = 4
        '
        'grpA_G
        '
        Me.grpA_G.BackColor = System.Drawing.Color.Transparent
        Me.grpA_G.Controls.Add(Me.lblAG_MFD2)
        Me.grpA_G.Controls.Add(Me.chbAG_MFD2_Right)
        Me.grpA_G.Controls.Add(Me.chbAG_MFD2_Center)
        Me.grpA_G.Controls.Add(Me.chbAG_MFD2_Left)
        Me.grpA_G.Controls.Add(Me.cboAG2_Right)
        Me.grpA_G.Controls.Add(Me.cboAG2_Center)
        Me.grpA_G.Controls.Add(Me.cboAG2_Left)
        Me.grpA_G.Controls.Add(Me.lblAG_MFD1)
        Me.grpA_G.Controls.Add(Me.chbAG_MFD1_Right)
        Me.grpA_G.Controls.Add(Me.chbAG_MFD1_Center)
        Me.grpA_G.Controls.Add(Me.chbAG_MFD1_Left)
        Me.grpA_G.Controls.Add(Me.cboAG1_Right)
        Me.grpA_G.Controls.Add(Me.cboAG1_Center)
        Me.grpA_G.Controls.Add(Me.cboAG1_Left)
        Me.grpA_G.ForeColor = System.Drawing.Color.White
        Me.grpA_G.Location = New System.Drawing.Point(39, 54)
        Me.grpA_G.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_G.Name = "grpA_G"
        Me.grpA_G.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_G.Size = New System.Drawing.Size(735, 138)
        Me.grpA_G.TabIndex = 32
        Me.grpA_G.TabStop = False
        Me.grpA_G.Text = "A-G"
        '
        'lblAG_MFD2
        '
        Me.lblAG_MFD2.AutoSize = True
        Me.lblAG_MFD2.Location = New System.Drawing.Point(492, 31)
        Me.lblAG_MFD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAG_MFD2.Name = "lblAG_MFD2"
        Me.lblAG_MFD2.Size = New System.Drawing.Size(86, 29)
        Me.lblAG_MFD2.TabIndex = 17
        Me.lblAG_MFD2.Text = "MFD 2"
        '
        'chbAG_MFD2_Right
        '
        Me.chbAG_MFD2_Right.AutoSize = True
        Me.chbAG_MFD2_Right.Location = New System.Drawing.Point(600, 66)
        Me.chbAG_MFD2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD2_Right.Name = "chbAG_MFD2_Right"
        Me.chbAG_MFD2_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD2_Right.TabIndex = 16
        Me.chbAG_MFD2_Right.UseVisualStyleBackColor = True
        '
        'chbAG_MFD2_Center
        '
        Me.chbAG_MFD2_Center.AutoSize = True
        Me.chbAG_MFD2_Center.Location = New System.Drawing.Point(520, 66)
        Me.chbAG_MFD2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD2_Center.Name = "chbAG_MFD2_Center"
        Me.chbAG_MFD2_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD2_Center.TabIndex = 15
        Me.chbAG_MFD2_Center.UseVisualStyleBackColor = True
        '
        'chbAG_MFD2_Left
        '
        Me.chbAG_MFD2_Left.AutoSize = True
        Me.chbAG_MFD2_Left.Location = New System.Drawing.Point(447, 66)
        Me.chbAG_MFD2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD2_Left.Name = "chbAG_MFD2_Left"
        Me.chbAG_MFD2_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD2_Left.TabIndex = 14
        Me.chbAG_MFD2_Left.UseVisualStyleBackColor = True
        '
        'cboAG2_Right
        '
        Me.cboAG2_Right.DropDownHeight = 200
        Me.cboAG2_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG2_Right.FormattingEnabled = True
        Me.cboAG2_Right.IntegralHeight = False
        Me.cboAG2_Right.Location = New System.Drawing.Point(576, 92)
        Me.cboAG2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG2_Right.Name = "cboAG2_Right"
        Me.cboAG2_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAG2_Right.TabIndex = 13
        '
        'cboAG2_Center
        '
        Me.cboAG2_Center.DropDownHeight = 200
        Me.cboAG2_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG2_Center.FormattingEnabled = True
        Me.cboAG2_Center.IntegralHeight = False
        Me.cboAG2_Center.Location = New System.Drawing.Point(498, 92)
        Me.cboAG2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG2_Center.Name = "cboAG2_Center"
        Me.cboAG2_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAG2_Center.TabIndex = 12
        '
        'cboAG2_Left
        '
        Me.cboAG2_Left.DropDownHeight = 200
        Me.cboAG2_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG2_Left.FormattingEnabled = True
        Me.cboAG2_Left.IntegralHeight = False
        Me.cboAG2_Left.Location = New System.Drawing.Point(420, 92)
        Me.cboAG2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG2_Left.Name = "cboAG2_Left"
        Me.cboAG2_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAG2_Left.TabIndex = 11
        '
        'lblAG_MFD1
        '
        Me.lblAG_MFD1.AutoSize = True
        Me.lblAG_MFD1.Location = New System.Drawing.Point(141, 31)
        Me.lblAG_MFD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAG_MFD1.Name = "lblAG_MFD1"
        Me.lblAG_MFD1.Size = New System.Drawing.Size(86, 29)
        Me.lblAG_MFD1.TabIndex = 10
        Me.lblAG_MFD1.Text = "MFD 1"
        '
        'chbAG_MFD1_Right
        '
        Me.chbAG_MFD1_Right.AutoSize = True
        Me.chbAG_MFD1_Right.Location = New System.Drawing.Point(244, 66)
        Me.chbAG_MFD1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD1_Right.Name = "chbAG_MFD1_Right"
        Me.chbAG_MFD1_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD1_Right.TabIndex = 9
        Me.chbAG_MFD1_Right.UseVisualStyleBackColor = True
        '
        'chbAG_MFD1_Center
        '
        Me.chbAG_MFD1_Center.AutoSize = True
        Me.chbAG_MFD1_Center.Location = New System.Drawing.Point(170, 66)
        Me.chbAG_MFD1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD1_Center.Name = "chbAG_MFD1_Center"
        Me.chbAG_MFD1_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD1_Center.TabIndex = 8
        Me.chbAG_MFD1_Center.UseVisualStyleBackColor = True
        '
        'chbAG_MFD1_Left
        '
        Me.chbAG_MFD1_Left.AutoSize = True
        Me.chbAG_MFD1_Left.Location = New System.Drawing.Point(96, 66)
        Me.chbAG_MFD1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD1_Left.Name = "chbAG_MFD1_Left"
        Me.chbAG_MFD1_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD1_Left.TabIndex = 7
        Me.chbAG_MFD1_Left.UseVisualStyleBackColor = True
        '
        'cboAG1_Right
        '
        Me.cboAG1_Right.DropDownHeight = 200
        Me.cboAG1_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG1_Right.FormattingEnabled = True
        Me.cboAG1_Right.IntegralHeight = False
        Me.cboAG1_Right.Location = New System.Drawing.Point(225, 92)
        Me.cboAG1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG1_Right.Name = "cboAG1_Right"
        Me.cboAG1_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAG1_Right.TabIndex = 6
        '
        'cboAG1_Center
        '
        Me.cboAG1_Center.DropDownHeight = 200
        Me.cboAG1_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG1_Center.FormattingEnabled = True
        Me.cboAG1_Center.IntegralHeight = False
        Me.cboAG1_Center.Location = New System.Drawing.Point(147, 92)
        Me.cboAG1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG1_Center.Name = "cboAG1_Center"
        Me.cboAG1_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAG1_Center.TabIndex = 5
        '
        'cboAG1_Left
        '
        Me.cboAG1_Left.DropDownHeight = 200
        Me.cboAG1_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG1_Left.FormattingEnabled = True
        Me.cboAG1_Left.IntegralHeight = False
        Me.cboAG1_Left.ItemHeight = 19
        Me.cboAG1_Left.Location = New System.Drawing.Point(69, 92)
        Me.cboAG1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG1_Left.Name = "cboAG1_Left"
        Me.cboAG1_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAG1_Left.TabIndex = 4
        '
        'grpA_A
        '
        Me.grpA_A.BackColor = System.Drawing.Color.Transparent
        Me.grpA_A.Controls.Add(Me.cboAA1_Left)
        Me.grpA_A.Controls.Add(Me.lblAA_MFD1)
        Me.grpA_A.Controls.Add(Me.lblAA_MFD2)
        Me.grpA_A.Controls.Add(Me.chbAA_MFD2_Right)
        Me.grpA_A.Controls.Add(Me.chbAA_MFD2_Center)
        Me.grpA_A.Controls.Add(Me.chbAA_MFD2_Left)
        Me.grpA_A.Controls.Add(Me.cboAA2_Right)
        Me.grpA_A.Controls.Add(Me.cboAA2_Center)
        Me.grpA_A.Controls.Add(Me.cboAA2_Left)
        Me.grpA_A.Controls.Add(Me.chbAA_MFD1_Center)
        Me.grpA_A.Controls.Add(Me.chbAA_MFD1_Right)
        Me.grpA_A.Controls.Add(Me.chbAA_MFD1_Left)
        Me.grpA_A.Controls.Add(Me.cboAA1_Right)
        Me.grpA_A.Controls.Add(Me.cboAA1_Center)
        Me.grpA_A.ForeColor = System.Drawing.Color.White
        Me.grpA_A.Location = New System.Drawing.Point(39, 206)
        Me.grpA_A.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_A.Name = "grpA_A"
        Me.grpA_A.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_A.Size = New System.Drawing.Size(735, 138)
        Me.grpA_A.TabIndex = 0
        Me.grpA_A.TabStop = False
        Me.grpA_A.Text = "A-A"
        '
        'cboAA1_Left
        '
        Me.cboAA1_Left.DropDownHeight = 200
        Me.cboAA1_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA1_Left.FormattingEnabled = True
        Me.cboAA1_Left.IntegralHeight = False
        Me.cboAA1_Left.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboAA1_Left.Location = New System.Drawing.Point(69, 91)
        Me.cboAA1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA1_Left.MaxDropDownItems = 13
        Me.cboAA1_Left.Name = "cboAA1_Left"
        Me.cboAA1_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAA1_Left.TabIndex = 4
        '
        'lblAA_MFD1
        '
        Me.lblAA_MFD1.AutoSize = True
        Me.lblAA_MFD1.Location = New System.Drawing.Point(141, 31)
        Me.lblAA_MFD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAA_MFD1.Name = "lblAA_MFD1"
        Me.lblAA_MFD1.Size = New System.Drawing.Size(86, 29)
        Me.lblAA_MFD1.TabIndex = 10
        Me.lblAA_MFD1.Text = "MFD 1"
        '
        'lblAA_MFD2
        '
        Me.lblAA_MFD2.AutoSize = True
        Me.lblAA_MFD2.Location = New System.Drawing.Point(492, 31)
        Me.lblAA_MFD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAA_MFD2.Name = "lblAA_MFD2"
        Me.lblAA_MFD2.Size = New System.Drawing.Size(86, 29)
        Me.lblAA_MFD2.TabIndex = 17
        Me.lblAA_MFD2.Text = "MFD 2"
        '
        'chbAA_MFD2_Right
        '
        Me.chbAA_MFD2_Right.AutoSize = True
        Me.chbAA_MFD2_Right.Location = New System.Drawing.Point(600, 65)
        Me.chbAA_MFD2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD2_Right.Name = "chbAA_MFD2_Right"
        Me.chbAA_MFD2_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD2_Right.TabIndex = 16
        Me.chbAA_MFD2_Right.UseVisualStyleBackColor = True
        '
        'chbAA_MFD2_Center
        '
        Me.chbAA_MFD2_Center.AutoSize = True
        Me.chbAA_MFD2_Center.Location = New System.Drawing.Point(520, 65)
        Me.chbAA_MFD2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD2_Center.Name = "chbAA_MFD2_Center"
        Me.chbAA_MFD2_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD2_Center.TabIndex = 15
        Me.chbAA_MFD2_Center.UseVisualStyleBackColor = True
        '
        'chbAA_MFD2_Left
        '
        Me.chbAA_MFD2_Left.AutoSize = True
        Me.chbAA_MFD2_Left.Location = New System.Drawing.Point(447, 65)
        Me.chbAA_MFD2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD2_Left.Name = "chbAA_MFD2_Left"
        Me.chbAA_MFD2_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD2_Left.TabIndex = 14
        Me.chbAA_MFD2_Left.UseVisualStyleBackColor = True
        '
        'cboAA2_Right
        '
        Me.cboAA2_Right.DropDownHeight = 200
        Me.cboAA2_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA2_Right.FormattingEnabled = True
        Me.cboAA2_Right.IntegralHeight = False
        Me.cboAA2_Right.Location = New System.Drawing.Point(576, 91)
        Me.cboAA2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA2_Right.Name = "cboAA2_Right"
        Me.cboAA2_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAA2_Right.TabIndex = 13
        '
        'cboAA2_Center
        '
        Me.cboAA2_Center.DropDownHeight = 200
        Me.cboAA2_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA2_Center.FormattingEnabled = True
        Me.cboAA2_Center.IntegralHeight = False
        Me.cboAA2_Center.Location = New System.Drawing.Point(498, 91)
        Me.cboAA2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA2_Center.Name = "cboAA2_Center"
        Me.cboAA2_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAA2_Center.TabIndex = 12
        '
        'cboAA2_Left
        '
        Me.cboAA2_Left.DropDownHeight = 200
        Me.cboAA2_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA2_Left.FormattingEnabled = True
        Me.cboAA2_Left.IntegralHeight = False
        Me.cboAA2_Left.Location = New System.Drawing.Point(420, 91)
        Me.cboAA2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA2_Left.Name = "cboAA2_Left"
        Me.cboAA2_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAA2_Left.TabIndex = 11
        '
        'chbAA_MFD1_Center
        '
        Me.chbAA_MFD1_Center.AutoSize = True
        Me.chbAA_MFD1_Center.Location = New System.Drawing.Point(170, 65)
        Me.chbAA_MFD1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD1_Center.Name = "chbAA_MFD1_Center"
        Me.chbAA_MFD1_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD1_Center.TabIndex = 9
        Me.chbAA_MFD1_Center.UseVisualStyleBackColor = True
        '
        'chbAA_MFD1_Right
        '
        Me.chbAA_MFD1_Right.AutoSize = True
        Me.chbAA_MFD1_Right.Location = New System.Drawing.Point(249, 65)
        Me.chbAA_MFD1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD1_Right.Name = "chbAA_MFD1_Right"
        Me.chbAA_MFD1_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD1_Right.TabIndex = 8
        Me.chbAA_MFD1_Right.UseVisualStyleBackColor = True
        '
        'chbAA_MFD1_Left
        '
        Me.chbAA_MFD1_Left.AutoSize = True
        Me.chbAA_MFD1_Left.Location = New System.Drawing.Point(96, 66)
        Me.chbAA_MFD1_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD1_Left.Name = "chbAA_MFD1_Left"
        Me.chbAA_MFD1_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD1_Left.TabIndex = 7
        Me.chbAA_MFD1_Left.UseVisualStyleBackColor = True
        '
        'cboAA1_Right
        '
        Me.cboAA1_Right.DropDownHeight = 200
        Me.cboAA1_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA1_Right.FormattingEnabled = True
        Me.cboAA1_Right.IntegralHeight = False
        Me.cboAA1_Right.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboAA1_Right.Location = New System.Drawing.Point(225, 91)
        Me.cboAA1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA1_Right.Name = "cboAA1_Right"
        Me.cboAA1_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAA1_Right.TabIndex = 6
        '
        'cboAA1_Center
        '
        Me.cboAA1_Center.DropDownHeight = 200
        Me.cboAA1_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA1_Center.FormattingEnabled = True
        Me.cboAA1_Center.IntegralHeight = False
        Me.cboAA1_Center.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboAA1_Center.Location = New System.Drawing.Point(147, 91)
        Me.cboAA1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA1_Center.Name = "cboAA1_Center"
        Me.cboAA1_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAA1_Center.TabIndex = 5
        '
        'pnlMfdRed
        '
        Me.pnlMfdRed.BackgroundImage = CType(resources.GetObject("pnlMfdRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlMfdRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMfdRed.Location = New System.Drawing.Point(552, 898)
        Me.pnlMfdRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlMfdRed.Name = "pnlMfdRed"
        Me.pnlMfdRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlMfdRed.TabIndex = 465
        '
        'pnlMfdGreen
        '
        Me.pnlMfdGreen.BackgroundImage = CType(resources.GetObject("pnlMfdGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlMfdGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMfdGreen.Location = New System.Drawing.Point(552, 898)
        Me.pnlMfdGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlMfdGreen.Name = "pnlMfdGreen"
        Me.pnlMfdGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlMfdGreen.TabIndex = 466
        '
        'tabRadio
        '
        Me.tabRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabRadio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabRadio.Controls.Add(Me.pnlRadGreen)
        Me.tabRadio.Controls.Add(Me.pnlRadRed)
        Me.tabRadio.Controls.Add(Me.lblSide)
        Me.tabRadio.Controls.Add(Me.btnSaveDtcRad)
        Me.tabRadio.Controls.Add(Me.grpRadSetting)
        Me.tabRadio.Controls.Add(Me.lblInfo)
        Me.tabRadio.Controls.Add(Me.grpBackup_RAD)
        Me.tabRadio.Controls.Add(Me.lblCallsignRad)
        Me.tabRadio.Controls.Add(Me.grpDatabase)
        Me.tabRadio.Controls.Add(Me.grpRadioNav)
        Me.tabRadio.Controls.Add(Me.grpVHF)
        Me.tabRadio.Controls.Add(Me.grpUHF)
        Me.tabRadio.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabRadio.ForeColor = System.Drawing.Color.White
        Me.tabRadio.Location = New System.Drawing.Point(4, 34)
        Me.tabRadio.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabRadio.Name = "tabRadio"
        Me.tabRadio.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabRadio.Size = New System.Drawing.Size(1867, 1000)
        Me.tabRadio.TabIndex = 3
        Me.tabRadio.Text = "RADIO/NAV"
        '
        'pnlRadGreen
        '
        Me.pnlRadGreen.BackgroundImage = CType(resources.GetObject("pnlRadGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlRadGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRadGreen.Location = New System.Drawing.Point(550, 898)
        Me.pnlRadGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRadGreen.Name = "pnlRadGreen"
        Me.pnlRadGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlRadGreen.TabIndex = 460
        '
        'pnlRadRed
        '
        Me.pnlRadRed.BackgroundImage = CType(resources.GetObject("pnlRadRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlRadRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRadRed.Location = New System.Drawing.Point(550, 898)
        Me.pnlRadRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRadRed.Name = "pnlRadRed"
        Me.pnlRadRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlRadRed.TabIndex = 459
        '
        'lblSide
        '
        Me.lblSide.AutoSize = True
        Me.lblSide.BackColor = System.Drawing.Color.Transparent
        Me.lblSide.ForeColor = System.Drawing.Color.White
        Me.lblSide.Location = New System.Drawing.Point(150, 20)
        Me.lblSide.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSide.Name = "lblSide"
        Me.lblSide.Size = New System.Drawing.Size(120, 29)
        Me.lblSide.TabIndex = 458
        Me.lblSide.Text = "Blue side"
        '
        'btnSaveDtcRad
        '
        Me.btnSaveDtcRad.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcRad.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcRad.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcRad.Location = New System.Drawing.Point(374, 886)
        Me.btnSaveDtcRad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcRad.Name = "btnSaveDtcRad"
        Me.btnSaveDtcRad.Size = New System.Drawing.Size(168, 46)
        Me.btnSaveDtcRad.TabIndex = 457
        Me.btnSaveDtcRad.Text = "Save DTC"
        Me.btnSaveDtcRad.UseVisualStyleBackColor = True
        '
        'grpRadSetting
        '
        Me.grpRadSetting.BackColor = System.Drawing.Color.Transparent
        Me.grpRadSetting.Controls.Add(Me.btnBlue)
        Me.grpRadSetting.Controls.Add(Me.btnRed)
        Me.grpRadSetting.Controls.Add(Me.btnDefault)
        Me.grpRadSetting.ForeColor = System.Drawing.Color.White
        Me.grpRadSetting.Location = New System.Drawing.Point(630, 848)
        Me.grpRadSetting.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRadSetting.Name = "grpRadSetting"
        Me.grpRadSetting.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpRadSetting.Size = New System.Drawing.Size(380, 95)
        Me.grpRadSetting.TabIndex = 450
        Me.grpRadSetting.TabStop = False
        Me.grpRadSetting.Text = "Quick Settings"
        '
        'btnBlue
        '
        Me.btnBlue.BackColor = System.Drawing.Color.Silver
        Me.btnBlue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnBlue.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
