Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        '
        'lblL_18
        '
        Me.lblL_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_18.Name = "lblL_18"
        Me.lblL_18.Size = New System.Drawing.Size(183, 27)
        Me.lblL_18.TabIndex = 277
        Me.lblL_18.Text = "Line Point 48: N"
        '
        'lblLelv_18
        '
        Me.lblLelv_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_18.Location = New System.Drawing.Point(490, 108)
        Me.lblLelv_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_18.Name = "lblLelv_18"
        Me.lblLelv_18.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_18.TabIndex = 436
        Me.lblLelv_18.Text = "Elv"
        '
        'lblL_19
        '
        Me.lblL_19.AutoSize = True
        Me.lblL_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_19.Location = New System.Drawing.Point(9, 145)
        Me.lblL_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_19.Name = "lblL_19"
        Me.lblL_19.Size = New System.Drawing.Size(183, 27)
        Me.lblL_19.TabIndex = 278
        Me.lblL_19.Text = "Line Point 49: N"
        '
        'lblLelv_17
        '
        Me.lblLelv_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_17.Location = New System.Drawing.Point(490, 71)
        Me.lblLelv_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_17.Name = "lblLelv_17"
        Me.lblLelv_17.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_17.TabIndex = 435
        Me.lblLelv_17.Text = "Elv"
        '
        'lblL_20
        '
        Me.lblL_20.AutoSize = True
        Me.lblL_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_20.Location = New System.Drawing.Point(9, 182)
        Me.lblL_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_20.Name = "lblL_20"
        Me.lblL_20.Size = New System.Drawing.Size(183, 27)
        Me.lblL_20.TabIndex = 279
        Me.lblL_20.Text = "Line Point 50: N"
        '
        'lblLelv_16
        '
        Me.lblLelv_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_16.Location = New System.Drawing.Point(490, 34)
        Me.lblLelv_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_16.Name = "lblLelv_16"
        Me.lblLelv_16.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_16.TabIndex = 434
        Me.lblLelv_16.Text = "Elv"
        '
        'lblL_Elv_16
        '
        Me.lblL_Elv_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_16.Location = New System.Drawing.Point(531, 34)
        Me.lblL_Elv_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_16.Name = "lblL_Elv_16"
        Me.lblL_Elv_16.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_16.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_16.TabIndex = 339
        Me.lblL_Elv_16.Text = "00.000"
        Me.lblL_Elv_16.Visible = False
        '
        'lblL_Elv_17
        '
        Me.lblL_Elv_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_17.Location = New System.Drawing.Point(531, 71)
        Me.lblL_Elv_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_17.Name = "lblL_Elv_17"
        Me.lblL_Elv_17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_17.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_17.TabIndex = 340
        Me.lblL_Elv_17.Text = "00.000"
        Me.lblL_Elv_17.Visible = False
        '
        'lblL_Elv_18
        '
        Me.lblL_Elv_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_18.Location = New System.Drawing.Point(531, 108)
        Me.lblL_Elv_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_18.Name = "lblL_Elv_18"
        Me.lblL_Elv_18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_18.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_18.TabIndex = 341
        Me.lblL_Elv_18.Text = "00.000"
        Me.lblL_Elv_18.Visible = False
        '
        'lblL_Elv_19
        '
        Me.lblL_Elv_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_19.Location = New System.Drawing.Point(531, 145)
        Me.lblL_Elv_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_19.Name = "lblL_Elv_19"
        Me.lblL_Elv_19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_19.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_19.TabIndex = 342
        Me.lblL_Elv_19.Text = "00.000"
        Me.lblL_Elv_19.Visible = False
        '
        'lblL_Elv_20
        '
        Me.lblL_Elv_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_20.Location = New System.Drawing.Point(531, 182)
        Me.lblL_Elv_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_20.Name = "lblL_Elv_20"
        Me.lblL_Elv_20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_20.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_20.TabIndex = 343
        Me.lblL_Elv_20.Text = "00.000"
        Me.lblL_Elv_20.Visible = False
        '
        'lblLine_N_16
        '
        Me.lblLine_N_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_16.Location = New System.Drawing.Point(186, 34)
        Me.lblLine_N_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_16.Name = "lblLine_N_16"
        Me.lblLine_N_16.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_16.TabIndex = 362
        Me.lblLine_N_16.Text = "00,00.000"
        Me.lblLine_N_16.Visible = False
        '
        'lblLine_N_17
        '
        Me.lblLine_N_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_17.Location = New System.Drawing.Point(186, 71)
        Me.lblLine_N_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_17.Name = "lblLine_N_17"
        Me.lblLine_N_17.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_17.TabIndex = 363
        Me.lblLine_N_17.Text = "00,00.000"
        Me.lblLine_N_17.Visible = False
        '
        'lblLine_N_18
        '
        Me.lblLine_N_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_18.Location = New System.Drawing.Point(186, 108)
        Me.lblLine_N_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_18.Name = "lblLine_N_18"
        Me.lblLine_N_18.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_18.TabIndex = 364
        Me.lblLine_N_18.Text = "00,00.000"
        Me.lblLine_N_18.Visible = False
        '
        'lblLine_N_19
        '
        Me.lblLine_N_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_19.Location = New System.Drawing.Point(186, 145)
        Me.lblLine_N_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_19.Name = "lblLine_N_19"
        Me.lblLine_N_19.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_19.TabIndex = 365
        Me.lblLine_N_19.Text = "00,00.000"
        Me.lblLine_N_19.Visible = False
        '
        'lblLine_N_20
        '
        Me.lblLine_N_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_20.Location = New System.Drawing.Point(186, 182)
        Me.lblLine_N_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_20.Name = "lblLine_N_20"
        Me.lblLine_N_20.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_20.TabIndex = 366
        Me.lblLine_N_20.Text = "00,00.000"
        Me.lblLine_N_20.Visible = False
        '
        'lblLe_16
        '
        Me.lblLe_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_16.Location = New System.Drawing.Point(310, 34)
        Me.lblLe_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_16.Name = "lblLe_16"
        Me.lblLe_16.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_16.TabIndex = 386
        Me.lblLe_16.Text = "- E"
        '
        'lblLe_17
        '
        Me.lblLe_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_17.Location = New System.Drawing.Point(310, 71)
        Me.lblLe_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_17.Name = "lblLe_17"
        Me.lblLe_17.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_17.TabIndex = 387
        Me.lblLe_17.Text = "- E"
        '
        'lblLe_18
        '
        Me.lblLe_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_18.Location = New System.Drawing.Point(310, 108)
        Me.lblLe_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_18.Name = "lblLe_18"
        Me.lblLe_18.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_18.TabIndex = 388
        Me.lblLe_18.Text = "- E"
        '
        'lblLe_19
        '
        Me.lblLe_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_19.Location = New System.Drawing.Point(310, 145)
        Me.lblLe_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_19.Name = "lblLe_19"
        Me.lblLe_19.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_19.TabIndex = 389
        Me.lblLe_19.Text = "- E"
        '
        'lblLe_20
        '
        Me.lblLe_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_20.Location = New System.Drawing.Point(310, 182)
        Me.lblLe_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_20.Name = "lblLe_20"
        Me.lblLe_20.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_20.TabIndex = 390
        Me.lblLe_20.Text = "- E"
        '
        'lblLine_E_16
        '
        Me.lblLine_E_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_16.Location = New System.Drawing.Point(351, 34)
        Me.lblLine_E_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_16.Name = "lblLine_E_16"
        Me.lblLine_E_16.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_16.TabIndex = 410
        Me.lblLine_E_16.Text = "000,00.000"
        Me.lblLine_E_16.Visible = False
        '
        'lblLine_E_20
        '
        Me.lblLine_E_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_20.Location = New System.Drawing.Point(351, 182)
        Me.lblLine_E_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_20.Name = "lblLine_E_20"
        Me.lblLine_E_20.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_20.TabIndex = 414
        Me.lblLine_E_20.Text = "000,00.000"
        Me.lblLine_E_20.Visible = False
        '
        'lblLine_E_17
        '
        Me.lblLine_E_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_17.Location = New System.Drawing.Point(351, 71)
        Me.lblLine_E_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_17.Name = "lblLine_E_17"
        Me.lblLine_E_17.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_17.TabIndex = 411
        Me.lblLine_E_17.Text = "000,00.000"
        Me.lblLine_E_17.Visible = False
        '
        'lblLine_E_19
        '
        Me.lblLine_E_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_19.Location = New System.Drawing.Point(351, 145)
        Me.lblLine_E_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_19.Name = "lblLine_E_19"
        Me.lblLine_E_19.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_19.TabIndex = 413
        Me.lblLine_E_19.Text = "000,00.000"
        Me.lblLine_E_19.Visible = False
        '
        'lblLine_E_18
        '
        Me.lblLine_E_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_18.Location = New System.Drawing.Point(351, 108)
        Me.lblLine_E_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_18.Name = "lblLine_E_18"
        Me.lblLine_E_18.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_18.TabIndex = 412
        Me.lblLine_E_18.Text = "000,00.000"
        Me.lblLine_E_18.Visible = False
        '
        'grpLine
        '
        Me.grpLine.BackColor = System.Drawing.Color.Transparent
        Me.grpLine.Controls.Add(Me.lblExplanation)
        Me.grpLine.Controls.Add(Me.btnChangeArea)
        Me.grpLine.Controls.Add(Me.lblLine_3)
        Me.grpLine.Controls.Add(Me.lblLine_2)
        Me.grpLine.Controls.Add(Me.lblLine_4)
        Me.grpLine.Controls.Add(Me.lblLine_1)
        Me.grpLine.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLine.ForeColor = System.Drawing.Color.White
        Me.grpLine.Location = New System.Drawing.Point(30, 646)
        Me.grpLine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine.Name = "grpLine"
        Me.grpLine.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine.Size = New System.Drawing.Size(399, 300)
        Me.grpLine.TabIndex = 452
        Me.grpLine.TabStop = False
        Me.grpLine.Text = "Lines"
        '
        'lblExplanation
        '
        Me.lblExplanation.Location = New System.Drawing.Point(10, 225)
        Me.lblExplanation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblExplanation.Name = "lblExplanation"
        Me.lblExplanation.Size = New System.Drawing.Size(339, 63)
        Me.lblExplanation.TabIndex = 384
        Me.lblExplanation.Text = "A ""Random line"" is not a saved area. It is a line used in the theater like a FLOT " & _
            "line."
        '
        'btnChangeArea
        '
        Me.btnChangeArea.BackColor = System.Drawing.SystemColors.Control
        Me.btnChangeArea.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeArea.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeArea.ForeColor = System.Drawing.Color.Black
        Me.btnChangeArea.Location = New System.Drawing.Point(22, 32)
        Me.btnChangeArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeArea.Name = "btnChangeArea"
        Me.btnChangeArea.Size = New System.Drawing.Size(352, 46)
        Me.btnChangeArea.TabIndex = 383
        Me.btnChangeArea.Text = "Change Area"
        Me.btnChangeArea.UseVisualStyleBackColor = False
        '
        'lblLine_3
        '
        Me.lblLine_3.AutoSize = True
        Me.lblLine_3.Location = New System.Drawing.Point(8, 157)
        Me.lblLine_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_3.Name = "lblLine_3"
        Me.lblLine_3.Size = New System.Drawing.Size(32, 27)
        Me.lblLine_3.TabIndex = 365
        Me.lblLine_3.Text = "3:"
        '
        'lblLine_2
        '
        Me.lblLine_2.AutoSize = True
        Me.lblLine_2.Location = New System.Drawing.Point(8, 126)
        Me.lblLine_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_2.Name = "lblLine_2"
        Me.lblLine_2.Size = New System.Drawing.Size(32, 27)
        Me.lblLine_2.TabIndex = 354
        Me.lblLine_2.Text = "2:"
        '
        'lblLine_4
        '
        Me.lblLine_4.AutoSize = True
        Me.lblLine_4.Location = New System.Drawing.Point(8, 188)
        Me.lblLine_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_4.Name = "lblLine_4"
        Me.lblLine_4.Size = New System.Drawing.Size(32, 27)
        Me.lblLine_4.TabIndex = 343
        Me.lblLine_4.Text = "4:"
        '
        'lblLine_1
        '
        Me.lblLine_1.AutoSize = True
        Me.lblLine_1.Location = New System.Drawing.Point(8, 95)
        Me.lblLine_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_1.Name = "lblLine_1"
        Me.lblLine_1.Size = New System.Drawing.Size(32, 27)
        Me.lblLine_1.TabIndex = 0
        Me.lblLine_1.Text = "1:"
        '
        'tabThreats
        '
        Me.tabThreats.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabThreats.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabThreats.Controls.Add(Me.grpPPTControls)
        Me.tabThreats.Controls.Add(Me.grpPPT)
        Me.tabThreats.Location = New System.Drawing.Point(4, 34)
        Me.tabThreats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabThreats.Name = "tabThreats"
        Me.tabThreats.Size = New System.Drawing.Size(1867, 1000)
        Me.tabThreats.TabIndex = 8
        Me.tabThreats.Text = "Pre-Planned Threats"
        '
        'grpPPTControls
        '
        Me.grpPPTControls.Controls.Add(Me.btnCopyPptCtoM)
        Me.grpPPTControls.Controls.Add(Me.btnPptInfo)
        Me.grpPPTControls.Controls.Add(Me.btnCopyPptMtoC)
        Me.grpPPTControls.Controls.Add(Me.lblPptCamp_TE)
        Me.grpPPTControls.Controls.Add(Me.btnSaveDtcPpt)
        Me.grpPPTControls.Controls.Add(Me.pnlPptMissionGreen)
        Me.grpPPTControls.Controls.Add(Me.lblPptMissionName)
        Me.grpPPTControls.Controls.Add(Me.lblPptCallsignName)
        Me.grpPPTControls.Controls.Add(Me.pnlPptCallsignGreen)
        Me.grpPPTControls.Controls.Add(Me.btnPptTE)
        Me.grpPPTControls.Controls.Add(Me.grpBackupPPT)
        Me.grpPPTControls.Controls.Add(Me.btnPPTCampaign)
        Me.grpPPTControls.Controls.Add(Me.btnClearPPT)
        Me.grpPPTControls.Controls.Add(Me.pnlPptCallsignRed)
        Me.grpPPTControls.Controls.Add(Me.pnlPptMissionRed)
        Me.grpPPTControls.ForeColor = System.Drawing.Color.White
        Me.grpPPTControls.Location = New System.Drawing.Point(30, 6)
        Me.grpPPTControls.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPPTControls.Name = "grpPPTControls"
        Me.grpPPTControls.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPPTControls.Size = New System.Drawing.Size(428, 705)
        Me.grpPPTControls.TabIndex = 476
        Me.grpPPTControls.TabStop = False
        '
        'btnCopyPptCtoM
        '
        Me.btnCopyPptCtoM.BackColor = System.Drawing.Color.Silver
        Me.btnCopyPptCtoM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyPptCtoM.ForeColor = System.Drawing.Color.Black
        Me.btnCopyPptCtoM.Location = New System.Drawing.Point(16, 320)
        Me.btnCopyPptCtoM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyPptCtoM.Name = "btnCopyPptCtoM"
        Me.btnCopyPptCtoM.Size = New System.Drawing.Size(393, 46)
        Me.btnCopyPptCtoM.TabIndex = 488
        Me.btnCopyPptCtoM.Text = "Copy Callsign.ini to Mission.ini"
        Me.btnCopyPptCtoM.UseVisualStyleBackColor = False
        '
        'btnPptInfo
        '
        Me.btnPptInfo.ForeColor = System.Drawing.Color.Black
        Me.btnPptInfo.Location = New System.Drawing.Point(345, 85)
        Me.btnPptInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPptInfo.Name = "btnPptInfo"
        Me.btnPptInfo.Size = New System.Drawing.Size(39, 40)
        Me.btnPptInfo.TabIndex = 487
        Me.btnPptInfo.Text = "?"
        Me.btnPptInfo.UseVisualStyleBackColor = True
        '
        'btnCopyPptMtoC
        '
        Me.btnCopyPptMtoC.BackColor = System.Drawing.Color.Silver
        Me.btnCopyPptMtoC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyPptMtoC.ForeColor = System.Drawing.Color.Black
        Me.btnCopyPptMtoC.Location = New System.Drawing.Point(16, 265)
        Me.btnCopyPptMtoC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyPptMtoC.Name = "btnCopyPptMtoC"
        Me.btnCopyPptMtoC.Size = New System.Drawing.Size(393, 46)
        Me.btnCopyPptMtoC.TabIndex = 486
        Me.btnCopyPptMtoC.Text = "Copy Mission.ini to Callsign.ini"
        Me.btnCopyPptMtoC.UseVisualStyleBackColor = False
        '
        'lblPptCamp_TE
        '
        Me.lblPptCamp_TE.BackColor = System.Drawing.Color.Transparent
        Me.lblPptCamp_TE.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblPptCamp_TE.ForeColor = System.Drawing.Color.White
        Me.lblPptCamp_TE.Location = New System.Drawing.Point(16, 18)
        Me.lblPptCamp_TE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPptCamp_TE.Name = "lblPptCamp_TE"
        Me.lblPptCamp_TE.Size = New System.Drawing.Size(375, 49)
        Me.lblPptCamp_TE.TabIndex = 475
        Me.lblPptCamp_TE.Text = "Campaign coordinates"
        Me.lblPptCamp_TE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSaveDtcPpt
        '
        Me.btnSaveDtcPpt.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcPpt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcPpt.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDtcPpt.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcPpt.Location = New System.Drawing.Point(16, 432)
        Me.btnSaveDtcPpt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcPpt.Name = "btnSaveDtcPpt"
        Me.btnSaveDtcPpt.Size = New System.Drawing.Size(393, 77)
        Me.btnSaveDtcPpt.TabIndex = 474
        Me.btnSaveDtcPpt.Text = "Save DTC"
        Me.btnSaveDtcPpt.UseVisualStyleBackColor = False
        '
        'pnlPptMissionGreen
        '
        Me.pnlPptMissionGreen.BackgroundImage = CType(resources.GetObject("pnlPptMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlPptMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPptMissionGreen.Location = New System.Drawing.Point(168, 191)
        Me.pnlPptMissionGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPptMissionGreen.Name = "pnlPptMissionGreen"
        Me.pnlPptMissionGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlPptMissionGreen.TabIndex = 472
        '
        'lblPptMissionName
        '
        Me.lblPptMissionName.BackColor = System.Drawing.Color.Transparent
        Me.lblPptMissionName.ForeColor = System.Drawing.Color.White
        Me.lblPptMissionName.Location = New System.Drawing.Point(16, 231)
        Me.lblPptMissionName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPptMissionName.Name = "lblPptMissionName"
        Me.lblPptMissionName.Size = New System.Drawing.Size(300, 29)
        Me.lblPptMissionName.TabIndex = 468
        Me.lblPptMissionName.Text = "No Mission file loaded"
        '
        'lblPptCallsignName
        '
        Me.lblPptCallsignName.BackColor = System.Drawing.Color.Transparent
        Me.lblPptCallsignName.ForeColor = System.Drawing.Color.White
        Me.lblPptCallsignName.Location = New System.Drawing.Point(16, 132)
        Me.lblPptCallsignName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPptCallsignName.Name = "lblPptCallsignName"
        Me.lblPptCallsignName.Size = New System.Drawing.Size(300, 29)
        Me.lblPptCallsignName.TabIndex = 467
        Me.lblPptCallsignName.Text = "No Callsign file loaded"
        '
        'pnlPptCallsignGreen
        '
        Me.pnlPptCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlPptCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlPptCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPptCallsignGreen.Location = New System.Drawing.Point(168, 92)
        Me.pnlPptCallsignGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPptCallsignGreen.Name = "pnlPptCallsignGreen"
        Me.pnlPptCallsignGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlPptCallsignGreen.TabIndex = 471
        '
        'btnPptTE
        '
        Me.btnPptTE.BackColor = System.Drawing.Color.Silver
        Me.btnPptTE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPptTE.ForeColor = System.Drawing.Color.Black
        Me.btnPptTE.Location = New System.Drawing.Point(16, 180)
        Me.btnPptTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPptTE.Name = "btnPptTE"
        Me.btnPptTE.Size = New System.Drawing.Size(142, 46)
        Me.btnPptTE.TabIndex = 466
        Me.btnPptTE.Text = "Mission"
        Me.btnPptTE.UseVisualStyleBackColor = False
        '
        'grpBackupPPT
        '
        Me.grpBackupPPT.BackColor = System.Drawing.Color.Transparent
        Me.grpBackupPPT.Controls.Add(Me.btnLoad_PPT)
        Me.grpBackupPPT.Controls.Add(Me.btnSave_PPT)
        Me.grpBackupPPT.ForeColor = System.Drawing.Color.White
        Me.grpBackupPPT.Location = New System.Drawing.Point(16, 591)
        Me.grpBackupPPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupPPT.Name = "grpBackupPPT"
        Me.grpBackupPPT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupPPT.Size = New System.Drawing.Size(396, 94)
        Me.grpBackupPPT.TabIndex = 457
        Me.grpBackupPPT.TabStop = False
        Me.grpBackupPPT.Text = "Backup Threats"
        '
        'btnLoad_PPT
        '
        Me.btnLoad_PPT.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_PPT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_PPT.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_PPT.Location = New System.Drawing.Point(28, 35)
        Me.btnLoad_PPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_PPT.Name = "btnLoad_PPT"
        Me.btnLoad_PPT.Size = New System.Drawing.Size(142, 46)
        Me.btnLoad_PPT.TabIndex = 450
        Me.btnLoad_PPT.Text = "Load"
        Me.btnLoad_PPT.UseVisualStyleBackColor = False
        '
        'btnSave_PPT
        '
        Me.btnSave_PPT.BackColor = System.Drawing.Color.Silver
        Me.btnSave_PPT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_PPT.ForeColor = System.Drawing.Color.Black
        Me.btnSave_PPT.Location = New System.Drawing.Point(225, 35)
        Me.btnSave_PPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_PPT.Name = "btnSave_PPT"
        Me.btnSave_PPT.Size = New System.Drawing.Size(142, 46)
        Me.btnSave_PPT.TabIndex = 449
        Me.btnSave_PPT.Text = "Backup"
        Me.btnSave_PPT.UseVisualStyleBackColor = False
        '
        'btnPPTCampaign
        '
        Me.btnPPTCampaign.BackColor = System.Drawing.Color.Silver
        Me.btnPPTCampaign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPTCampaign.ForeColor = System.Drawing.Color.Black
        Me.btnPPTCampaign.Location = New System.Drawing.Point(16, 82)
        Me.btnPPTCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPTCampaign.Name = "btnPPTCampaign"
        Me.btnPPTCampaign.Size = New System.Drawing.Size(142, 46)
        Me.btnPPTCampaign.TabIndex = 465
        Me.btnPPTCampaign.Text = "Callsign"
        Me.btnPPTCampaign.UseVisualStyleBackColor = False
        '
        'btnClearPPT
        '
        Me.btnClearPPT.BackColor = System.Drawing.Color.Silver
        Me.btnClearPPT.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearPPT.ForeColor = System.Drawing.Color.Black
        Me.btnClearPPT.Location = New System.Drawing.Point(16, 377)
        Me.btnClearPPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearPPT.Name = "btnClearPPT"
        Me.btnClearPPT.Size = New System.Drawing.Size(393, 46)
        Me.btnClearPPT.TabIndex = 458
        Me.btnClearPPT.Text = "Clear All PPTs"
        Me.btnClearPPT.UseVisualStyleBackColor = False
        '
        'pnlPptCallsignRed
        '
        Me.pnlPptCallsignRed.BackgroundImage = CType(resources.GetObject("pnlPptCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlPptCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPptCallsignRed.Location = New System.Drawing.Point(168, 92)
        Me.pnlPptCallsignRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPptCallsignRed.Name = "pnlPptCallsignRed"
        Me.pnlPptCallsignRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlPptCallsignRed.TabIndex = 469
        '
        'pnlPptMissionRed
        '
        Me.pnlPptMissionRed.BackgroundImage = CType(resources.GetObject("pnlPptMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlPptMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPptMissionRed.Location = New System.Drawing.Point(168, 191)
        Me.pnlPptMissionRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPptMissionRed.Name = "pnlPptMissionRed"
        Me.pnlPptMissionRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlPptMissionRed.TabIndex = 470
        '
        'grpPPT
        '
        Me.grpPPT.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpPPT.BackColor = System.Drawing.Color.Transparent
        Me.grpPPT.Controls.Add(Me.btnPPT_15)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_14)
        Me.grpPPT.Controls.Add(Me.lblP_E_15)
        Me.grpPPT.Controls.Add(Me.btnPPT_14)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_15)
        Me.grpPPT.Controls.Add(Me.btnPPT_13)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_13)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_15)
        Me.grpPPT.Controls.Add(Me.btnPPT_12)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_15)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_12)
        Me.grpPPT.Controls.Add(Me.btnPPT_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_15)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_14)
        Me.grpPPT.Controls.Add(Me.btnPPT_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_13)
        Me.grpPPT.Controls.Add(Me.btnPPT_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_12)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_8)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_8)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_7)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_6)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_7)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_5)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_4)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_6)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_3)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_2)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_5)
        Me.grpPPT.Controls.Add(Me.lblPPT_T_1)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_14)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_13)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_15)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_12)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_8)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_7)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_4)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_6)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_1)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_3)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_5)
        Me.grpPPT.Controls.Add(Me.lblPPT_RNG_2)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_4)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_3)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_2)
        Me.grpPPT.Controls.Add(Me.lblPPT_E_1)
        Me.grpPPT.Controls.Add(Me.lblP_E_14)
        Me.grpPPT.Controls.Add(Me.lblP_E_13)
        Me.grpPPT.Controls.Add(Me.lblP_E_12)
        Me.grpPPT.Controls.Add(Me.lblP_E_11)
        Me.grpPPT.Controls.Add(Me.lblP_E_10)
        Me.grpPPT.Controls.Add(Me.lblP_E_9)
        Me.grpPPT.Controls.Add(Me.lblP_E_8)
        Me.grpPPT.Controls.Add(Me.lblP_E_7)
        Me.grpPPT.Controls.Add(Me.lblP_E_6)
        Me.grpPPT.Controls.Add(Me.lblP_E_5)
        Me.grpPPT.Controls.Add(Me.lblP_E_4)
        Me.grpPPT.Controls.Add(Me.lblP_E_3)
        Me.grpPPT.Controls.Add(Me.lblP_E_2)
        Me.grpPPT.Controls.Add(Me.lblP_E_1)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_14)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_13)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_12)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_8)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_7)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_6)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_5)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_4)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_3)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_2)
        Me.grpPPT.Controls.Add(Me.lblPPT_N_1)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_14)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_13)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_12)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_8)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_7)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_6)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_5)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_4)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_3)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_2)
        Me.grpPPT.Controls.Add(Me.lblPPT_Name_1)
        Me.grpPPT.Controls.Add(Me.lblPPT_13)
        Me.grpPPT.Controls.Add(Me.lblPPT_15)
        Me.grpPPT.Controls.Add(Me.lblPPT_14)
        Me.grpPPT.Controls.Add(Me.lblPPT_12)
        Me.grpPPT.Controls.Add(Me.lblPPT_11)
        Me.grpPPT.Controls.Add(Me.lblPPT_10)
        Me.grpPPT.Controls.Add(Me.lblPPT_9)
        Me.grpPPT.Controls.Add(Me.lblPPT_8)
        Me.grpPPT.Controls.Add(Me.lblPPT_7)
        Me.grpPPT.Controls.Add(Me.lblPPT_6)
        Me.grpPPT.Controls.Add(Me.lblPPT_5)
        Me.grpPPT.Controls.Add(Me.lblPPT_4)
        Me.grpPPT.Controls.Add(Me.lblPPT_3)
        Me.grpPPT.Controls.Add(Me.lblPPT_2)
        Me.grpPPT.Controls.Add(Me.lblPPT_1)
        Me.grpPPT.Controls.Add(Me.btnPPT_8)
        Me.grpPPT.Controls.Add(Me.btnPPT_7)
        Me.grpPPT.Controls.Add(Me.btnPPT_6)
        Me.grpPPT.Controls.Add(Me.btnPPT_5)
        Me.grpPPT.Controls.Add(Me.btnPPT_4)
        Me.grpPPT.Controls.Add(Me.btnPPT_3)
        Me.grpPPT.Controls.Add(Me.btnPPT_2)
        Me.grpPPT.Controls.Add(Me.btnPPT_1)
        Me.grpPPT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPPT.ForeColor = System.Drawing.Color.White
        Me.grpPPT.Location = New System.Drawing.Point(520, 6)
        Me.grpPPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPPT.Name = "grpPPT"
        Me.grpPPT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPPT.Size = New System.Drawing.Size(1005, 705)
        Me.grpPPT.TabIndex = 443
        Me.grpPPT.TabStop = False
        '
        'btnPPT_15
        '
        Me.btnPPT_15.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_15.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_15.Location = New System.Drawing.Point(876, 649)
        Me.btnPPT_15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_15.Name = "btnPPT_15"
        Me.btnPPT_15.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_15.TabIndex = 299
        Me.btnPPT_15.Text = "Change 70"
        Me.btnPPT_15.UseVisualStyleBackColor = False
        '
        'lblPPT_RNG_14
        '
        Me.lblPPT_RNG_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_14.Location = New System.Drawing.Point(424, 612)
        Me.lblPPT_RNG_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_14.Name = "lblPPT_RNG_14"
        Me.lblPPT_RNG_14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_14.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_14.TabIndex = 447
        Me.lblPPT_RNG_14.Text = "151.0nm"
        Me.lblPPT_RNG_14.Visible = False
        '
        'lblP_E_15
        '
        Me.lblP_E_15.AutoSize = True
        Me.lblP_E_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_15.Location = New System.Drawing.Point(243, 657)
        Me.lblP_E_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_15.Name = "lblP_E_15"
        Me.lblP_E_15.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_15.TabIndex = 370
        Me.lblP_E_15.Text = "- E"
        '
        'btnPPT_14
        '
        Me.btnPPT_14.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_14.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_14.Location = New System.Drawing.Point(876, 605)
        Me.btnPPT_14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_14.Name = "btnPPT_14"
        Me.btnPPT_14.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_14.TabIndex = 313
        Me.btnPPT_14.Text = "Change 69"
        Me.btnPPT_14.UseVisualStyleBackColor = False
        '
        'lblPPT_T_15
        '
        Me.lblPPT_T_15.AutoSize = True
        Me.lblPPT_T_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_15.Location = New System.Drawing.Point(537, 657)
        Me.lblPPT_T_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_15.Name = "lblPPT_T_15"
        Me.lblPPT_T_15.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_15.TabIndex = 418
        Me.lblPPT_T_15.Text = "Type:"
        '
        'btnPPT_13
        '
        Me.btnPPT_13.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_13.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_13.Location = New System.Drawing.Point(876, 560)
        Me.btnPPT_13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_13.Name = "btnPPT_13"
        Me.btnPPT_13.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_13.TabIndex = 312
        Me.btnPPT_13.Text = "Change 68"
        Me.btnPPT_13.UseVisualStyleBackColor = False
        '
        'lblPPT_RNG_13
        '
        Me.lblPPT_RNG_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_13.Location = New System.Drawing.Point(424, 568)
        Me.lblPPT_RNG_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_13.Name = "lblPPT_RNG_13"
        Me.lblPPT_RNG_13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_13.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_13.TabIndex = 446
        Me.lblPPT_RNG_13.Text = "151.0nm"
        Me.lblPPT_RNG_13.Visible = False
        '
        'lblPPT_Name_15
        '
        Me.lblPPT_Name_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_15.Location = New System.Drawing.Point(600, 657)
        Me.lblPPT_Name_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_15.Name = "lblPPT_Name_15"
        Me.lblPPT_Name_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_15.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_15.TabIndex = 323
        Me.lblPPT_Name_15.Text = "SA-15"
        Me.lblPPT_Name_15.Visible = False
        '
        'btnPPT_12
        '
        Me.btnPPT_12.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_12.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_12.Location = New System.Drawing.Point(876, 515)
        Me.btnPPT_12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_12.Name = "btnPPT_12"
        Me.btnPPT_12.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_12.TabIndex = 311
        Me.btnPPT_12.Text = "Change 67"
        Me.btnPPT_12.UseVisualStyleBackColor = False
        '
        'lblPPT_E_15
        '
        Me.lblPPT_E_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_15.Location = New System.Drawing.Point(282, 657)
        Me.lblPPT_E_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_15.Name = "lblPPT_E_15"
        Me.lblPPT_E_15.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_15.TabIndex = 394
        Me.lblPPT_E_15.Text = "000,00.000"
        Me.lblPPT_E_15.Visible = False
        '
        'lblPPT_RNG_12
        '
        Me.lblPPT_RNG_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_12.Location = New System.Drawing.Point(424, 523)
        Me.lblPPT_RNG_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_12.Name = "lblPPT_RNG_12"
        Me.lblPPT_RNG_12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_12.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_12.TabIndex = 445
        Me.lblPPT_RNG_12.Text = "151.0nm"
        Me.lblPPT_RNG_12.Visible = False
        '
        'btnPPT_11
        '
        Me.btnPPT_11.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_11.FlatStyle = System.Windows.Forms.FlatStyle.System
    End Sub

End Class
