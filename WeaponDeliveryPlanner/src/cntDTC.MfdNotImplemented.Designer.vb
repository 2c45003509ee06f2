Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Me.chbMSL_MFD4_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD4_Right.TabIndex = 30
        Me.chbMSL_MFD4_Right.UseVisualStyleBackColor = True
        '
        'cboMSL3_Left
        '
        Me.cboMSL3_Left.DropDownHeight = 200
        Me.cboMSL3_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL3_Left.FormattingEnabled = True
        Me.cboMSL3_Left.IntegralHeight = False
        Me.cboMSL3_Left.Location = New System.Drawing.Point(78, 92)
        Me.cboMSL3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL3_Left.Name = "cboMSL3_Left"
        Me.cboMSL3_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL3_Left.TabIndex = 18
        '
        'chbMSL_MFD4_Center
        '
        Me.chbMSL_MFD4_Center.AutoSize = True
        Me.chbMSL_MFD4_Center.Location = New System.Drawing.Point(514, 66)
        Me.chbMSL_MFD4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD4_Center.Name = "chbMSL_MFD4_Center"
        Me.chbMSL_MFD4_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD4_Center.TabIndex = 29
        Me.chbMSL_MFD4_Center.UseVisualStyleBackColor = True
        '
        'cboMSL3_Right
        '
        Me.cboMSL3_Right.DropDownHeight = 200
        Me.cboMSL3_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL3_Right.FormattingEnabled = True
        Me.cboMSL3_Right.IntegralHeight = False
        Me.cboMSL3_Right.Location = New System.Drawing.Point(234, 92)
        Me.cboMSL3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL3_Right.Name = "cboMSL3_Right"
        Me.cboMSL3_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL3_Right.TabIndex = 20
        '
        'chbMSL_MFD4_Left
        '
        Me.chbMSL_MFD4_Left.AutoSize = True
        Me.chbMSL_MFD4_Left.Location = New System.Drawing.Point(440, 66)
        Me.chbMSL_MFD4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD4_Left.Name = "chbMSL_MFD4_Left"
        Me.chbMSL_MFD4_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD4_Left.TabIndex = 28
        Me.chbMSL_MFD4_Left.UseVisualStyleBackColor = True
        '
        'chbMSL_MFD3_Left
        '
        Me.chbMSL_MFD3_Left.AutoSize = True
        Me.chbMSL_MFD3_Left.Location = New System.Drawing.Point(105, 66)
        Me.chbMSL_MFD3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD3_Left.Name = "chbMSL_MFD3_Left"
        Me.chbMSL_MFD3_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD3_Left.TabIndex = 21
        Me.chbMSL_MFD3_Left.UseVisualStyleBackColor = True
        '
        'cboMSL4_Right
        '
        Me.cboMSL4_Right.DropDownHeight = 200
        Me.cboMSL4_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL4_Right.FormattingEnabled = True
        Me.cboMSL4_Right.IntegralHeight = False
        Me.cboMSL4_Right.Location = New System.Drawing.Point(570, 92)
        Me.cboMSL4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL4_Right.Name = "cboMSL4_Right"
        Me.cboMSL4_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL4_Right.TabIndex = 27
        '
        'chbMSL_MFD3_Center
        '
        Me.chbMSL_MFD3_Center.AutoSize = True
        Me.chbMSL_MFD3_Center.Location = New System.Drawing.Point(178, 66)
        Me.chbMSL_MFD3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD3_Center.Name = "chbMSL_MFD3_Center"
        Me.chbMSL_MFD3_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD3_Center.TabIndex = 22
        Me.chbMSL_MFD3_Center.UseVisualStyleBackColor = True
        '
        'cboMSL4_Center
        '
        Me.cboMSL4_Center.DropDownHeight = 200
        Me.cboMSL4_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL4_Center.FormattingEnabled = True
        Me.cboMSL4_Center.IntegralHeight = False
        Me.cboMSL4_Center.Location = New System.Drawing.Point(492, 92)
        Me.cboMSL4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL4_Center.Name = "cboMSL4_Center"
        Me.cboMSL4_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL4_Center.TabIndex = 26
        '
        'chbMSL_MFD3_Right
        '
        Me.chbMSL_MFD3_Right.AutoSize = True
        Me.chbMSL_MFD3_Right.Location = New System.Drawing.Point(258, 66)
        Me.chbMSL_MFD3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD3_Right.Name = "chbMSL_MFD3_Right"
        Me.chbMSL_MFD3_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD3_Right.TabIndex = 23
        Me.chbMSL_MFD3_Right.UseVisualStyleBackColor = True
        '
        'cboMSL4_Left
        '
        Me.cboMSL4_Left.DropDownHeight = 200
        Me.cboMSL4_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL4_Left.FormattingEnabled = True
        Me.cboMSL4_Left.IntegralHeight = False
        Me.cboMSL4_Left.Location = New System.Drawing.Point(414, 92)
        Me.cboMSL4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL4_Left.Name = "cboMSL4_Left"
        Me.cboMSL4_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL4_Left.TabIndex = 25
        '
        'lblMSL_MFD3
        '
        Me.lblMSL_MFD3.AutoSize = True
        Me.lblMSL_MFD3.Location = New System.Drawing.Point(148, 31)
        Me.lblMSL_MFD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMSL_MFD3.Name = "lblMSL_MFD3"
        Me.lblMSL_MFD3.Size = New System.Drawing.Size(86, 29)
        Me.lblMSL_MFD3.TabIndex = 24
        Me.lblMSL_MFD3.Text = "MFD 3"
        '
        'grpNAV_NI
        '
        Me.grpNAV_NI.BackColor = System.Drawing.Color.Transparent
        Me.grpNAV_NI.Controls.Add(Me.lblNAV_MFD4)
        Me.grpNAV_NI.Controls.Add(Me.cboNAV3_Center)
        Me.grpNAV_NI.Controls.Add(Me.chbNAV_MFD4_Right)
        Me.grpNAV_NI.Controls.Add(Me.cboNAV3_Left)
        Me.grpNAV_NI.Controls.Add(Me.chbNAV_MFD4_Center)
        Me.grpNAV_NI.Controls.Add(Me.cboNAV3_Right)
        Me.grpNAV_NI.Controls.Add(Me.chbNAV_MFD4_Left)
        Me.grpNAV_NI.Controls.Add(Me.chbNAV_MFD3_Left)
        Me.grpNAV_NI.Controls.Add(Me.cboNAV4_Right)
        Me.grpNAV_NI.Controls.Add(Me.chbNAV_MFD3_Center)
        Me.grpNAV_NI.Controls.Add(Me.cboNAV4_Center)
        Me.grpNAV_NI.Controls.Add(Me.chbNAV_MFD3_Right)
        Me.grpNAV_NI.Controls.Add(Me.cboNAV4_Left)
        Me.grpNAV_NI.Controls.Add(Me.lblNAV_MFD3)
        Me.grpNAV_NI.ForeColor = System.Drawing.Color.White
        Me.grpNAV_NI.Location = New System.Drawing.Point(912, 358)
        Me.grpNAV_NI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpNAV_NI.Name = "grpNAV_NI"
        Me.grpNAV_NI.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpNAV_NI.Size = New System.Drawing.Size(735, 138)
        Me.grpNAV_NI.TabIndex = 35
        Me.grpNAV_NI.TabStop = False
        Me.grpNAV_NI.Text = "NAV (not implemented in BMS)"
        '
        'lblNAV_MFD4
        '
        Me.lblNAV_MFD4.AutoSize = True
        Me.lblNAV_MFD4.Location = New System.Drawing.Point(486, 31)
        Me.lblNAV_MFD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNAV_MFD4.Name = "lblNAV_MFD4"
        Me.lblNAV_MFD4.Size = New System.Drawing.Size(86, 29)
        Me.lblNAV_MFD4.TabIndex = 31
        Me.lblNAV_MFD4.Text = "MFD 4"
        '
        'cboNAV3_Center
        '
        Me.cboNAV3_Center.DropDownHeight = 200
        Me.cboNAV3_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV3_Center.FormattingEnabled = True
        Me.cboNAV3_Center.IntegralHeight = False
        Me.cboNAV3_Center.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV3_Center.Location = New System.Drawing.Point(156, 92)
        Me.cboNAV3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV3_Center.Name = "cboNAV3_Center"
        Me.cboNAV3_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV3_Center.TabIndex = 19
        '
        'chbNAV_MFD4_Right
        '
        Me.chbNAV_MFD4_Right.AutoSize = True
        Me.chbNAV_MFD4_Right.Location = New System.Drawing.Point(594, 66)
        Me.chbNAV_MFD4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD4_Right.Name = "chbNAV_MFD4_Right"
        Me.chbNAV_MFD4_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD4_Right.TabIndex = 30
        Me.chbNAV_MFD4_Right.UseVisualStyleBackColor = True
        '
        'cboNAV3_Left
        '
        Me.cboNAV3_Left.DropDownHeight = 200
        Me.cboNAV3_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV3_Left.FormattingEnabled = True
        Me.cboNAV3_Left.IntegralHeight = False
        Me.cboNAV3_Left.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV3_Left.Location = New System.Drawing.Point(78, 92)
        Me.cboNAV3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV3_Left.Name = "cboNAV3_Left"
        Me.cboNAV3_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV3_Left.TabIndex = 18
        '
        'chbNAV_MFD4_Center
        '
        Me.chbNAV_MFD4_Center.AutoSize = True
        Me.chbNAV_MFD4_Center.Location = New System.Drawing.Point(514, 66)
        Me.chbNAV_MFD4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD4_Center.Name = "chbNAV_MFD4_Center"
        Me.chbNAV_MFD4_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD4_Center.TabIndex = 29
        Me.chbNAV_MFD4_Center.UseVisualStyleBackColor = True
        '
        'cboNAV3_Right
        '
        Me.cboNAV3_Right.DropDownHeight = 200
        Me.cboNAV3_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV3_Right.FormattingEnabled = True
        Me.cboNAV3_Right.IntegralHeight = False
        Me.cboNAV3_Right.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV3_Right.Location = New System.Drawing.Point(234, 92)
        Me.cboNAV3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV3_Right.Name = "cboNAV3_Right"
        Me.cboNAV3_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV3_Right.TabIndex = 20
        '
        'chbNAV_MFD4_Left
        '
        Me.chbNAV_MFD4_Left.AutoSize = True
        Me.chbNAV_MFD4_Left.Location = New System.Drawing.Point(440, 66)
        Me.chbNAV_MFD4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD4_Left.Name = "chbNAV_MFD4_Left"
        Me.chbNAV_MFD4_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD4_Left.TabIndex = 28
        Me.chbNAV_MFD4_Left.UseVisualStyleBackColor = True
        '
        'chbNAV_MFD3_Left
        '
        Me.chbNAV_MFD3_Left.AutoSize = True
        Me.chbNAV_MFD3_Left.Location = New System.Drawing.Point(104, 66)
        Me.chbNAV_MFD3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD3_Left.Name = "chbNAV_MFD3_Left"
        Me.chbNAV_MFD3_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD3_Left.TabIndex = 21
        Me.chbNAV_MFD3_Left.UseVisualStyleBackColor = True
        '
        'cboNAV4_Right
        '
        Me.cboNAV4_Right.DropDownHeight = 200
        Me.cboNAV4_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV4_Right.FormattingEnabled = True
        Me.cboNAV4_Right.IntegralHeight = False
        Me.cboNAV4_Right.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV4_Right.Location = New System.Drawing.Point(570, 92)
        Me.cboNAV4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV4_Right.Name = "cboNAV4_Right"
        Me.cboNAV4_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV4_Right.TabIndex = 27
        '
        'chbNAV_MFD3_Center
        '
        Me.chbNAV_MFD3_Center.AutoSize = True
        Me.chbNAV_MFD3_Center.Location = New System.Drawing.Point(178, 66)
        Me.chbNAV_MFD3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD3_Center.Name = "chbNAV_MFD3_Center"
        Me.chbNAV_MFD3_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD3_Center.TabIndex = 22
        Me.chbNAV_MFD3_Center.UseVisualStyleBackColor = True
        '
        'cboNAV4_Center
        '
        Me.cboNAV4_Center.DropDownHeight = 200
        Me.cboNAV4_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV4_Center.FormattingEnabled = True
        Me.cboNAV4_Center.IntegralHeight = False
        Me.cboNAV4_Center.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV4_Center.Location = New System.Drawing.Point(492, 92)
        Me.cboNAV4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV4_Center.Name = "cboNAV4_Center"
        Me.cboNAV4_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV4_Center.TabIndex = 26
        '
        'chbNAV_MFD3_Right
        '
        Me.chbNAV_MFD3_Right.AutoSize = True
        Me.chbNAV_MFD3_Right.Location = New System.Drawing.Point(256, 66)
        Me.chbNAV_MFD3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbNAV_MFD3_Right.Name = "chbNAV_MFD3_Right"
        Me.chbNAV_MFD3_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbNAV_MFD3_Right.TabIndex = 23
        Me.chbNAV_MFD3_Right.UseVisualStyleBackColor = True
        '
        'cboNAV4_Left
        '
        Me.cboNAV4_Left.DropDownHeight = 200
        Me.cboNAV4_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboNAV4_Left.FormattingEnabled = True
        Me.cboNAV4_Left.IntegralHeight = False
        Me.cboNAV4_Left.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboNAV4_Left.Location = New System.Drawing.Point(414, 92)
        Me.cboNAV4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboNAV4_Left.Name = "cboNAV4_Left"
        Me.cboNAV4_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboNAV4_Left.TabIndex = 25
        '
        'lblNAV_MFD3
        '
        Me.lblNAV_MFD3.AutoSize = True
        Me.lblNAV_MFD3.Location = New System.Drawing.Point(148, 31)
        Me.lblNAV_MFD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNAV_MFD3.Name = "lblNAV_MFD3"
        Me.lblNAV_MFD3.Size = New System.Drawing.Size(86, 29)
        Me.lblNAV_MFD3.TabIndex = 24
        Me.lblNAV_MFD3.Text = "MFD 3"
        '
        'grpA_A_NI
        '
        Me.grpA_A_NI.BackColor = System.Drawing.Color.Transparent
        Me.grpA_A_NI.Controls.Add(Me.cboAA3_Center)
        Me.grpA_A_NI.Controls.Add(Me.lblAA_MFD4)
        Me.grpA_A_NI.Controls.Add(Me.cboAA3_Left)
        Me.grpA_A_NI.Controls.Add(Me.chbAA_MFD4_Right)
        Me.grpA_A_NI.Controls.Add(Me.cboAA3_Right)
        Me.grpA_A_NI.Controls.Add(Me.chbAA_MFD4_Center)
        Me.grpA_A_NI.Controls.Add(Me.chbAA_MFD3_Left)
        Me.grpA_A_NI.Controls.Add(Me.chbAA_MFD4_Left)
        Me.grpA_A_NI.Controls.Add(Me.chbAA_MFD3_Center)
        Me.grpA_A_NI.Controls.Add(Me.cboAA4_Right)
        Me.grpA_A_NI.Controls.Add(Me.chbAA_MFD3_Right)
        Me.grpA_A_NI.Controls.Add(Me.cboAA4_Center)
        Me.grpA_A_NI.Controls.Add(Me.lblAA_MFD3)
        Me.grpA_A_NI.Controls.Add(Me.cboAA4_Left)
        Me.grpA_A_NI.ForeColor = System.Drawing.Color.White
        Me.grpA_A_NI.Location = New System.Drawing.Point(912, 211)
        Me.grpA_A_NI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_A_NI.Name = "grpA_A_NI"
        Me.grpA_A_NI.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_A_NI.Size = New System.Drawing.Size(735, 138)
        Me.grpA_A_NI.TabIndex = 34
        Me.grpA_A_NI.TabStop = False
        Me.grpA_A_NI.Text = "A-A (not implemented in BMS)"
        '
        'cboAA3_Center
        '
        Me.cboAA3_Center.DropDownHeight = 200
        Me.cboAA3_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA3_Center.FormattingEnabled = True
        Me.cboAA3_Center.IntegralHeight = False
        Me.cboAA3_Center.Location = New System.Drawing.Point(156, 86)
        Me.cboAA3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA3_Center.Name = "cboAA3_Center"
        Me.cboAA3_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAA3_Center.TabIndex = 19
        '
        'lblAA_MFD4
        '
        Me.lblAA_MFD4.AutoSize = True
        Me.lblAA_MFD4.Location = New System.Drawing.Point(486, 26)
        Me.lblAA_MFD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAA_MFD4.Name = "lblAA_MFD4"
        Me.lblAA_MFD4.Size = New System.Drawing.Size(86, 29)
        Me.lblAA_MFD4.TabIndex = 31
        Me.lblAA_MFD4.Text = "MFD 4"
        '
        'cboAA3_Left
        '
        Me.cboAA3_Left.DropDownHeight = 200
        Me.cboAA3_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA3_Left.FormattingEnabled = True
        Me.cboAA3_Left.IntegralHeight = False
        Me.cboAA3_Left.Location = New System.Drawing.Point(78, 86)
        Me.cboAA3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA3_Left.Name = "cboAA3_Left"
        Me.cboAA3_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAA3_Left.TabIndex = 18
        '
        'chbAA_MFD4_Right
        '
        Me.chbAA_MFD4_Right.AutoSize = True
        Me.chbAA_MFD4_Right.Location = New System.Drawing.Point(594, 60)
        Me.chbAA_MFD4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD4_Right.Name = "chbAA_MFD4_Right"
        Me.chbAA_MFD4_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD4_Right.TabIndex = 30
        Me.chbAA_MFD4_Right.UseVisualStyleBackColor = True
        '
        'cboAA3_Right
        '
        Me.cboAA3_Right.DropDownHeight = 200
        Me.cboAA3_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA3_Right.FormattingEnabled = True
        Me.cboAA3_Right.IntegralHeight = False
        Me.cboAA3_Right.Location = New System.Drawing.Point(234, 86)
        Me.cboAA3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA3_Right.Name = "cboAA3_Right"
        Me.cboAA3_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAA3_Right.TabIndex = 20
        '
        'chbAA_MFD4_Center
        '
        Me.chbAA_MFD4_Center.AutoSize = True
        Me.chbAA_MFD4_Center.Location = New System.Drawing.Point(514, 62)
        Me.chbAA_MFD4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD4_Center.Name = "chbAA_MFD4_Center"
        Me.chbAA_MFD4_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD4_Center.TabIndex = 29
        Me.chbAA_MFD4_Center.UseVisualStyleBackColor = True
        '
        'chbAA_MFD3_Left
        '
        Me.chbAA_MFD3_Left.AutoSize = True
        Me.chbAA_MFD3_Left.Location = New System.Drawing.Point(105, 62)
        Me.chbAA_MFD3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD3_Left.Name = "chbAA_MFD3_Left"
        Me.chbAA_MFD3_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD3_Left.TabIndex = 21
        Me.chbAA_MFD3_Left.UseVisualStyleBackColor = True
        '
        'chbAA_MFD4_Left
        '
        Me.chbAA_MFD4_Left.AutoSize = True
        Me.chbAA_MFD4_Left.Location = New System.Drawing.Point(440, 62)
        Me.chbAA_MFD4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD4_Left.Name = "chbAA_MFD4_Left"
        Me.chbAA_MFD4_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD4_Left.TabIndex = 28
        Me.chbAA_MFD4_Left.UseVisualStyleBackColor = True
        '
        'chbAA_MFD3_Center
        '
        Me.chbAA_MFD3_Center.AutoSize = True
        Me.chbAA_MFD3_Center.Location = New System.Drawing.Point(178, 60)
        Me.chbAA_MFD3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD3_Center.Name = "chbAA_MFD3_Center"
        Me.chbAA_MFD3_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD3_Center.TabIndex = 22
        Me.chbAA_MFD3_Center.UseVisualStyleBackColor = True
        '
        'cboAA4_Right
        '
        Me.cboAA4_Right.DropDownHeight = 200
        Me.cboAA4_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA4_Right.FormattingEnabled = True
        Me.cboAA4_Right.IntegralHeight = False
        Me.cboAA4_Right.Location = New System.Drawing.Point(570, 86)
        Me.cboAA4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA4_Right.Name = "cboAA4_Right"
        Me.cboAA4_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAA4_Right.TabIndex = 27
        '
        'chbAA_MFD3_Right
        '
        Me.chbAA_MFD3_Right.AutoSize = True
        Me.chbAA_MFD3_Right.Location = New System.Drawing.Point(258, 60)
        Me.chbAA_MFD3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAA_MFD3_Right.Name = "chbAA_MFD3_Right"
        Me.chbAA_MFD3_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAA_MFD3_Right.TabIndex = 23
        Me.chbAA_MFD3_Right.UseVisualStyleBackColor = True
        '
        'cboAA4_Center
        '
        Me.cboAA4_Center.DropDownHeight = 200
        Me.cboAA4_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA4_Center.FormattingEnabled = True
        Me.cboAA4_Center.IntegralHeight = False
        Me.cboAA4_Center.Location = New System.Drawing.Point(492, 86)
        Me.cboAA4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA4_Center.Name = "cboAA4_Center"
        Me.cboAA4_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAA4_Center.TabIndex = 26
        '
        'lblAA_MFD3
        '
        Me.lblAA_MFD3.AutoSize = True
        Me.lblAA_MFD3.Location = New System.Drawing.Point(148, 26)
        Me.lblAA_MFD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAA_MFD3.Name = "lblAA_MFD3"
        Me.lblAA_MFD3.Size = New System.Drawing.Size(86, 29)
        Me.lblAA_MFD3.TabIndex = 24
        Me.lblAA_MFD3.Text = "MFD 3"
        '
        'cboAA4_Left
        '
        Me.cboAA4_Left.DropDownHeight = 200
        Me.cboAA4_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAA4_Left.FormattingEnabled = True
        Me.cboAA4_Left.IntegralHeight = False
        Me.cboAA4_Left.Location = New System.Drawing.Point(414, 86)
        Me.cboAA4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAA4_Left.Name = "cboAA4_Left"
        Me.cboAA4_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAA4_Left.TabIndex = 25
        '
        'grpA_G_NI
        '
        Me.grpA_G_NI.BackColor = System.Drawing.Color.Transparent
        Me.grpA_G_NI.Controls.Add(Me.lblAG_MFD4)
        Me.grpA_G_NI.Controls.Add(Me.chbAG_MFD4_Right)
        Me.grpA_G_NI.Controls.Add(Me.cboAG3_Left)
        Me.grpA_G_NI.Controls.Add(Me.chbAG_MFD4_Center)
        Me.grpA_G_NI.Controls.Add(Me.cboAG3_Center)
        Me.grpA_G_NI.Controls.Add(Me.chbAG_MFD4_Left)
        Me.grpA_G_NI.Controls.Add(Me.cboAG3_Right)
        Me.grpA_G_NI.Controls.Add(Me.cboAG4_Right)
        Me.grpA_G_NI.Controls.Add(Me.chbAG_MFD3_Left)
        Me.grpA_G_NI.Controls.Add(Me.cboAG4_Center)
        Me.grpA_G_NI.Controls.Add(Me.chbAG_MFD3_Center)
        Me.grpA_G_NI.Controls.Add(Me.cboAG4_Left)
        Me.grpA_G_NI.Controls.Add(Me.chbAG_MFD3_Right)
        Me.grpA_G_NI.Controls.Add(Me.lblAG_MFD3)
        Me.grpA_G_NI.ForeColor = System.Drawing.Color.White
        Me.grpA_G_NI.Location = New System.Drawing.Point(912, 54)
        Me.grpA_G_NI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_G_NI.Name = "grpA_G_NI"
        Me.grpA_G_NI.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpA_G_NI.Size = New System.Drawing.Size(735, 138)
        Me.grpA_G_NI.TabIndex = 33
        Me.grpA_G_NI.TabStop = False
        Me.grpA_G_NI.Text = "A-G (not implemented in BMS)"
        '
        'lblAG_MFD4
        '
        Me.lblAG_MFD4.AutoSize = True
        Me.lblAG_MFD4.Location = New System.Drawing.Point(486, 31)
        Me.lblAG_MFD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAG_MFD4.Name = "lblAG_MFD4"
        Me.lblAG_MFD4.Size = New System.Drawing.Size(86, 29)
        Me.lblAG_MFD4.TabIndex = 31
        Me.lblAG_MFD4.Text = "MFD 4"
        '
        'chbAG_MFD4_Right
        '
        Me.chbAG_MFD4_Right.AutoSize = True
        Me.chbAG_MFD4_Right.Location = New System.Drawing.Point(594, 66)
        Me.chbAG_MFD4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD4_Right.Name = "chbAG_MFD4_Right"
        Me.chbAG_MFD4_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD4_Right.TabIndex = 30
        Me.chbAG_MFD4_Right.UseVisualStyleBackColor = True
        '
        'cboAG3_Left
        '
        Me.cboAG3_Left.DropDownHeight = 200
        Me.cboAG3_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG3_Left.FormattingEnabled = True
        Me.cboAG3_Left.IntegralHeight = False
        Me.cboAG3_Left.Location = New System.Drawing.Point(78, 92)
        Me.cboAG3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG3_Left.Name = "cboAG3_Left"
        Me.cboAG3_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAG3_Left.TabIndex = 18
        '
        'chbAG_MFD4_Center
        '
        Me.chbAG_MFD4_Center.AutoSize = True
        Me.chbAG_MFD4_Center.Location = New System.Drawing.Point(516, 66)
        Me.chbAG_MFD4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD4_Center.Name = "chbAG_MFD4_Center"
        Me.chbAG_MFD4_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD4_Center.TabIndex = 29
        Me.chbAG_MFD4_Center.UseVisualStyleBackColor = True
        '
        'cboAG3_Center
        '
        Me.cboAG3_Center.DropDownHeight = 200
        Me.cboAG3_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG3_Center.FormattingEnabled = True
        Me.cboAG3_Center.IntegralHeight = False
        Me.cboAG3_Center.Location = New System.Drawing.Point(156, 92)
        Me.cboAG3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG3_Center.Name = "cboAG3_Center"
        Me.cboAG3_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAG3_Center.TabIndex = 19
        '
        'chbAG_MFD4_Left
        '
        Me.chbAG_MFD4_Left.AutoSize = True
        Me.chbAG_MFD4_Left.Location = New System.Drawing.Point(440, 66)
        Me.chbAG_MFD4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD4_Left.Name = "chbAG_MFD4_Left"
        Me.chbAG_MFD4_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD4_Left.TabIndex = 28
        Me.chbAG_MFD4_Left.UseVisualStyleBackColor = True
        '
        'cboAG3_Right
        '
        Me.cboAG3_Right.DropDownHeight = 200
        Me.cboAG3_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG3_Right.FormattingEnabled = True
        Me.cboAG3_Right.IntegralHeight = False
        Me.cboAG3_Right.Location = New System.Drawing.Point(234, 92)
        Me.cboAG3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG3_Right.Name = "cboAG3_Right"
        Me.cboAG3_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAG3_Right.TabIndex = 20
        '
        'cboAG4_Right
        '
        Me.cboAG4_Right.DropDownHeight = 200
        Me.cboAG4_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG4_Right.FormattingEnabled = True
        Me.cboAG4_Right.IntegralHeight = False
        Me.cboAG4_Right.Location = New System.Drawing.Point(570, 92)
        Me.cboAG4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG4_Right.Name = "cboAG4_Right"
        Me.cboAG4_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboAG4_Right.TabIndex = 27
        '
        'chbAG_MFD3_Left
        '
        Me.chbAG_MFD3_Left.AutoSize = True
        Me.chbAG_MFD3_Left.Location = New System.Drawing.Point(105, 66)
        Me.chbAG_MFD3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD3_Left.Name = "chbAG_MFD3_Left"
        Me.chbAG_MFD3_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD3_Left.TabIndex = 21
        Me.chbAG_MFD3_Left.UseVisualStyleBackColor = True
        '
        'cboAG4_Center
        '
        Me.cboAG4_Center.DropDownHeight = 200
        Me.cboAG4_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG4_Center.FormattingEnabled = True
        Me.cboAG4_Center.IntegralHeight = False
        Me.cboAG4_Center.Location = New System.Drawing.Point(492, 92)
        Me.cboAG4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG4_Center.Name = "cboAG4_Center"
        Me.cboAG4_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboAG4_Center.TabIndex = 26
        '
        'chbAG_MFD3_Center
        '
        Me.chbAG_MFD3_Center.AutoSize = True
        Me.chbAG_MFD3_Center.Location = New System.Drawing.Point(178, 66)
        Me.chbAG_MFD3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD3_Center.Name = "chbAG_MFD3_Center"
        Me.chbAG_MFD3_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD3_Center.TabIndex = 22
        Me.chbAG_MFD3_Center.UseVisualStyleBackColor = True
        '
        'cboAG4_Left
        '
        Me.cboAG4_Left.DropDownHeight = 200
        Me.cboAG4_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboAG4_Left.FormattingEnabled = True
        Me.cboAG4_Left.IntegralHeight = False
        Me.cboAG4_Left.Location = New System.Drawing.Point(414, 92)
        Me.cboAG4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboAG4_Left.Name = "cboAG4_Left"
        Me.cboAG4_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboAG4_Left.TabIndex = 25
        '
        'chbAG_MFD3_Right
        '
        Me.chbAG_MFD3_Right.AutoSize = True
        Me.chbAG_MFD3_Right.Location = New System.Drawing.Point(256, 66)
        Me.chbAG_MFD3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbAG_MFD3_Right.Name = "chbAG_MFD3_Right"
        Me.chbAG_MFD3_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbAG_MFD3_Right.TabIndex = 23
        Me.chbAG_MFD3_Right.UseVisualStyleBackColor = True
        '
        'lblAG_MFD3
        '
        Me.lblAG_MFD3.AutoSize = True
        Me.lblAG_MFD3.Location = New System.Drawing.Point(148, 31)
        Me.lblAG_MFD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAG_MFD3.Name = "lblAG_MFD3"
        Me.lblAG_MFD3.Size = New System.Drawing.Size(86, 29)
        Me.lblAG_MFD3.TabIndex = 24
        Me.lblAG_MFD3.Text = "MFD 3"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Silver
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(1266, 886)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(168, 46)
        Me.btnClear.TabIndex = 467
        Me.btnClear.Text = "Clear ALL"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnSaveDtcMfd
        '
        Me.btnSaveDtcMfd.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcMfd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcMfd.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcMfd.Location = New System.Drawing.Point(375, 886)
        Me.btnSaveDtcMfd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcMfd.Name = "btnSaveDtcMfd"
        Me.btnSaveDtcMfd.Size = New System.Drawing.Size(168, 46)
        Me.btnSaveDtcMfd.TabIndex = 456
        Me.btnSaveDtcMfd.Text = "Save DTC"
        Me.btnSaveDtcMfd.UseVisualStyleBackColor = False
        '
        'grpBackup_MFD
        '
        Me.grpBackup_MFD.BackColor = System.Drawing.Color.Transparent
        Me.grpBackup_MFD.Controls.Add(Me.btnLoad_MFD)
        Me.grpBackup_MFD.Controls.Add(Me.btnSave_MFD)
        Me.grpBackup_MFD.ForeColor = System.Drawing.Color.White
        Me.grpBackup_MFD.Location = New System.Drawing.Point(39, 848)
        Me.grpBackup_MFD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_MFD.Name = "grpBackup_MFD"
        Me.grpBackup_MFD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_MFD.Size = New System.Drawing.Size(297, 100)
        Me.grpBackup_MFD.TabIndex = 449
        Me.grpBackup_MFD.TabStop = False
        Me.grpBackup_MFD.Text = "Backup Preferences"
        '
        'btnLoad_MFD
        '
        Me.btnLoad_MFD.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_MFD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_MFD.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_MFD.Location = New System.Drawing.Point(26, 38)
        Me.btnLoad_MFD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_MFD.Name = "btnLoad_MFD"
        Me.btnLoad_MFD.Size = New System.Drawing.Size(104, 46)
        Me.btnLoad_MFD.TabIndex = 34
        Me.btnLoad_MFD.Text = "Load"
        Me.btnLoad_MFD.UseVisualStyleBackColor = False
        '
        'btnSave_MFD
        '
        Me.btnSave_MFD.BackColor = System.Drawing.Color.Silver
        Me.btnSave_MFD.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_MFD.ForeColor = System.Drawing.Color.Black
        Me.btnSave_MFD.Location = New System.Drawing.Point(160, 38)
        Me.btnSave_MFD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_MFD.Name = "btnSave_MFD"
        Me.btnSave_MFD.Size = New System.Drawing.Size(114, 46)
        Me.btnSave_MFD.TabIndex = 35
        Me.btnSave_MFD.Text = "Backup"
        Me.btnSave_MFD.UseVisualStyleBackColor = False
        '
        'lblCallsignMFD
        '
        Me.lblCallsignMFD.AutoSize = True
        Me.lblCallsignMFD.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignMFD.ForeColor = System.Drawing.Color.White
        Me.lblCallsignMFD.Location = New System.Drawing.Point(603, 20)
        Me.lblCallsignMFD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignMFD.Name = "lblCallsignMFD"
        Me.lblCallsignMFD.Size = New System.Drawing.Size(273, 29)
        Me.lblCallsignMFD.TabIndex = 448
        Me.lblCallsignMFD.Text = "No Callsign file loaded"
        '
        'grpMSL
        '
        Me.grpMSL.BackColor = System.Drawing.Color.Transparent
        Me.grpMSL.Controls.Add(Me.lblMSL_MFD2)
        Me.grpMSL.Controls.Add(Me.chbMSL_MFD2_Right)
        Me.grpMSL.Controls.Add(Me.chbMSL_MFD2_Center)
        Me.grpMSL.Controls.Add(Me.chbMSL_MFD2_Left)
        Me.grpMSL.Controls.Add(Me.cboMSL2_Right)
        Me.grpMSL.Controls.Add(Me.cboMSL2_Center)
        Me.grpMSL.Controls.Add(Me.cboMSL2_Left)
        Me.grpMSL.Controls.Add(Me.lblMSL_MFD1)
        Me.grpMSL.Controls.Add(Me.chbMSL_MFD1_Right)
        Me.grpMSL.Controls.Add(Me.chbMSL_MFD1_Center)
        Me.grpMSL.Controls.Add(Me.chbMSL_MFD1_Left)
        Me.grpMSL.Controls.Add(Me.cboMSL1_Right)
        Me.grpMSL.Controls.Add(Me.cboMSL1_Center)
        Me.grpMSL.Controls.Add(Me.cboMSL1_Left)
        Me.grpMSL.ForeColor = System.Drawing.Color.White
        Me.grpMSL.Location = New System.Drawing.Point(39, 511)
        Me.grpMSL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMSL.Name = "grpMSL"
        Me.grpMSL.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMSL.Size = New System.Drawing.Size(735, 138)
        Me.grpMSL.TabIndex = 33
        Me.grpMSL.TabStop = False
        Me.grpMSL.Text = "MSL OVRD"
        '
        'lblMSL_MFD2
        '
        Me.lblMSL_MFD2.AutoSize = True
        Me.lblMSL_MFD2.Location = New System.Drawing.Point(492, 31)
        Me.lblMSL_MFD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMSL_MFD2.Name = "lblMSL_MFD2"
        Me.lblMSL_MFD2.Size = New System.Drawing.Size(86, 29)
        Me.lblMSL_MFD2.TabIndex = 17
        Me.lblMSL_MFD2.Text = "MFD 2"
        '
        'chbMSL_MFD2_Right
        '
        Me.chbMSL_MFD2_Right.AutoSize = True
        Me.chbMSL_MFD2_Right.Location = New System.Drawing.Point(600, 66)
        Me.chbMSL_MFD2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD2_Right.Name = "chbMSL_MFD2_Right"
        Me.chbMSL_MFD2_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD2_Right.TabIndex = 16
        Me.chbMSL_MFD2_Right.UseVisualStyleBackColor = True
        '
        'chbMSL_MFD2_Center
        '
        Me.chbMSL_MFD2_Center.AutoSize = True
        Me.chbMSL_MFD2_Center.Location = New System.Drawing.Point(520, 66)
        Me.chbMSL_MFD2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD2_Center.Name = "chbMSL_MFD2_Center"
        Me.chbMSL_MFD2_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD2_Center.TabIndex = 15
        Me.chbMSL_MFD2_Center.UseVisualStyleBackColor = True
        '
        'chbMSL_MFD2_Left
        '
        Me.chbMSL_MFD2_Left.AutoSize = True
        Me.chbMSL_MFD2_Left.Location = New System.Drawing.Point(447, 66)
        Me.chbMSL_MFD2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD2_Left.Name = "chbMSL_MFD2_Left"
        Me.chbMSL_MFD2_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD2_Left.TabIndex = 14
        Me.chbMSL_MFD2_Left.UseVisualStyleBackColor = True
        '
        'cboMSL2_Right
        '
        Me.cboMSL2_Right.DropDownHeight = 200
        Me.cboMSL2_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL2_Right.FormattingEnabled = True
        Me.cboMSL2_Right.IntegralHeight = False
        Me.cboMSL2_Right.Items.AddRange(New Object() {"", "TFR", "FLIR", "TEST", "DTE", "FLCS", "WPN", "TGP", "HSD", "FCR", "SMS", "RWR", "HUD", "HAD"})
        Me.cboMSL2_Right.Location = New System.Drawing.Point(576, 92)
        Me.cboMSL2_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL2_Right.Name = "cboMSL2_Right"
        Me.cboMSL2_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL2_Right.TabIndex = 13
        '
        'cboMSL2_Center
        '
        Me.cboMSL2_Center.DropDownHeight = 200
        Me.cboMSL2_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL2_Center.FormattingEnabled = True
        Me.cboMSL2_Center.IntegralHeight = False
        Me.cboMSL2_Center.Location = New System.Drawing.Point(498, 92)
        Me.cboMSL2_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL2_Center.Name = "cboMSL2_Center"
        Me.cboMSL2_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL2_Center.TabIndex = 12
        '
        'cboMSL2_Left
        '
        Me.cboMSL2_Left.DropDownHeight = 200
        Me.cboMSL2_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL2_Left.FormattingEnabled = True
        Me.cboMSL2_Left.IntegralHeight = False
        Me.cboMSL2_Left.Location = New System.Drawing.Point(420, 92)
        Me.cboMSL2_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL2_Left.Name = "cboMSL2_Left"
        Me.cboMSL2_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL2_Left.TabIndex = 11
        '
        'lblMSL_MFD1
        '
        Me.lblMSL_MFD1.AutoSize = True
        Me.lblMSL_MFD1.Location = New System.Drawing.Point(141, 31)
        Me.lblMSL_MFD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMSL_MFD1.Name = "lblMSL_MFD1"
        Me.lblMSL_MFD1.Size = New System.Drawing.Size(86, 29)
        Me.lblMSL_MFD1.TabIndex = 10
        Me.lblMSL_MFD1.Text = "MFD 1"
        '
        'chbMSL_MFD1_Right
        '
        Me.chbMSL_MFD1_Right.AutoSize = True
        Me.chbMSL_MFD1_Right.Location = New System.Drawing.Point(250, 66)
        Me.chbMSL_MFD1_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD1_Right.Name = "chbMSL_MFD1_Right"
        Me.chbMSL_MFD1_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD1_Right.TabIndex = 9
        Me.chbMSL_MFD1_Right.UseVisualStyleBackColor = True
        '
        'chbMSL_MFD1_Center
        '
        Me.chbMSL_MFD1_Center.AutoSize = True
        Me.chbMSL_MFD1_Center.Location = New System.Drawing.Point(171, 66)
        Me.chbMSL_MFD1_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD1_Center.Name = "chbMSL_MFD1_Center"
        Me.chbMSL_MFD1_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbMSL_MFD1_Center.TabIndex = 8
    End Sub
End Class
