Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        '
        'chbCmdsIncl
        '
        Me.chbCmdsIncl.UseVisualStyleBackColor = True
        '
        'cboMode
        '
        Me.cboMode.AutoCompleteCustomSource.AddRange(New String() {"BYP", "1", "2", "3", "4"})
        Me.cboMode.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.Items.AddRange(New Object() {"OFF", "STBY", "MAN", "SEMI", "AUTO", "BYP"})
        Me.cboMode.Location = New System.Drawing.Point(130, 92)
        Me.cboMode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(92, 31)
        Me.cboMode.TabIndex = 56
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Location = New System.Drawing.Point(24, 94)
        Me.lblMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(84, 29)
        Me.lblMode.TabIndex = 17
        Me.lblMode.Text = "Mode:"
        '
        'lblProgram
        '
        Me.lblProgram.AutoSize = True
        Me.lblProgram.Location = New System.Drawing.Point(24, 143)
        Me.lblProgram.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProgram.Name = "lblProgram"
        Me.lblProgram.Size = New System.Drawing.Size(75, 29)
        Me.lblProgram.TabIndex = 19
        Me.lblProgram.Text = "Prog:"
        '
        'cboProgram
        '
        Me.cboProgram.AutoCompleteCustomSource.AddRange(New String() {"BYP", "1", "2", "3", "4"})
        Me.cboProgram.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cboProgram.FormattingEnabled = True
        Me.cboProgram.Items.AddRange(New Object() {"1", "2", "3", "4"})
        Me.cboProgram.Location = New System.Drawing.Point(130, 142)
        Me.cboProgram.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboProgram.Name = "cboProgram"
        Me.cboProgram.Size = New System.Drawing.Size(92, 31)
        Me.cboProgram.TabIndex = 57
        '
        'grpBingo
        '
        Me.grpBingo.Controls.Add(Me.lblFlare_C)
        Me.grpBingo.Controls.Add(Me.lblChaff_C)
        Me.grpBingo.Controls.Add(Me.mxtBingo_Flare)
        Me.grpBingo.Controls.Add(Me.mxtBingo_Chaff)
        Me.grpBingo.ForeColor = System.Drawing.Color.White
        Me.grpBingo.Location = New System.Drawing.Point(26, 177)
        Me.grpBingo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBingo.Name = "grpBingo"
        Me.grpBingo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBingo.Size = New System.Drawing.Size(248, 148)
        Me.grpBingo.TabIndex = 58
        Me.grpBingo.TabStop = False
        Me.grpBingo.Text = "Bingo Settings"
        '
        'lblFlare_C
        '
        Me.lblFlare_C.AutoSize = True
        Me.lblFlare_C.Location = New System.Drawing.Point(26, 43)
        Me.lblFlare_C.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_C.Name = "lblFlare_C"
        Me.lblFlare_C.Size = New System.Drawing.Size(100, 29)
        Me.lblFlare_C.TabIndex = 2
        Me.lblFlare_C.Text = "FLARE:"
        '
        'lblChaff_C
        '
        Me.lblChaff_C.AutoSize = True
        Me.lblChaff_C.Location = New System.Drawing.Point(26, 95)
        Me.lblChaff_C.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_C.Name = "lblChaff_C"
        Me.lblChaff_C.Size = New System.Drawing.Size(101, 29)
        Me.lblChaff_C.TabIndex = 3
        Me.lblChaff_C.Text = "CHAFF:"
        '
        'mxtBingo_Flare
        '
        Me.mxtBingo_Flare.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBingo_Flare.Location = New System.Drawing.Point(132, 42)
        Me.mxtBingo_Flare.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBingo_Flare.Mask = "00"
        Me.mxtBingo_Flare.Name = "mxtBingo_Flare"
        Me.mxtBingo_Flare.Size = New System.Drawing.Size(36, 30)
        Me.mxtBingo_Flare.TabIndex = 54
        Me.mxtBingo_Flare.Text = "00"
        Me.mxtBingo_Flare.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'mxtBingo_Chaff
        '
        Me.mxtBingo_Chaff.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBingo_Chaff.Location = New System.Drawing.Point(132, 94)
        Me.mxtBingo_Chaff.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBingo_Chaff.Mask = "00"
        Me.mxtBingo_Chaff.Name = "mxtBingo_Chaff"
        Me.mxtBingo_Chaff.Size = New System.Drawing.Size(36, 30)
        Me.mxtBingo_Chaff.TabIndex = 55
        Me.mxtBingo_Chaff.Text = "00"
        Me.mxtBingo_Chaff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chbREQJAM
        '
        Me.chbREQJAM.AutoSize = True
        Me.chbREQJAM.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.chbREQJAM.Location = New System.Drawing.Point(26, 40)
        Me.chbREQJAM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbREQJAM.Name = "chbREQJAM"
        Me.chbREQJAM.Size = New System.Drawing.Size(191, 33)
        Me.chbREQJAM.TabIndex = 50
        Me.chbREQJAM.Text = "Request JAM"
        Me.chbREQJAM.UseVisualStyleBackColor = True
        '
        'chbREQCTR
        '
        Me.chbREQCTR.AutoSize = True
        Me.chbREQCTR.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.chbREQCTR.Location = New System.Drawing.Point(26, 72)
        Me.chbREQCTR.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbREQCTR.Name = "chbREQCTR"
        Me.chbREQCTR.Size = New System.Drawing.Size(232, 33)
        Me.chbREQCTR.TabIndex = 51
        Me.chbREQCTR.Text = "Request Counter"
        Me.chbREQCTR.UseVisualStyleBackColor = True
        '
        'chbFeedback
        '
        Me.chbFeedback.AutoSize = True
        Me.chbFeedback.Location = New System.Drawing.Point(26, 105)
        Me.chbFeedback.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbFeedback.Name = "chbFeedback"
        Me.chbFeedback.Size = New System.Drawing.Size(149, 33)
        Me.chbFeedback.TabIndex = 52
        Me.chbFeedback.Text = "Feedback"
        Me.chbFeedback.UseVisualStyleBackColor = True
        '
        'chbBingo
        '
        Me.chbBingo.AutoSize = True
        Me.chbBingo.Location = New System.Drawing.Point(26, 137)
        Me.chbBingo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbBingo.Name = "chbBingo"
        Me.chbBingo.Size = New System.Drawing.Size(108, 33)
        Me.chbBingo.TabIndex = 53
        Me.chbBingo.Text = "Bingo"
        Me.chbBingo.UseVisualStyleBackColor = True
        '
        'grpProg_6
        '
        Me.grpProg_6.BackColor = System.Drawing.Color.Transparent
        Me.grpProg_6.Controls.Add(Me.txtComment6)
        Me.grpProg_6.Controls.Add(Me.lblComment6)
        Me.grpProg_6.Controls.Add(Me.lblFlare_6)
        Me.grpProg_6.Controls.Add(Me.mxtSI_F6)
        Me.grpProg_6.Controls.Add(Me.mxtSQ_F6)
        Me.grpProg_6.Controls.Add(Me.mxtBI_F6)
        Me.grpProg_6.Controls.Add(Me.mxtBQ_F6)
        Me.grpProg_6.Controls.Add(Me.lblSI_F6)
        Me.grpProg_6.Controls.Add(Me.lblSQ_F6)
        Me.grpProg_6.Controls.Add(Me.lblBI_F6)
        Me.grpProg_6.Controls.Add(Me.lblBQ_F6)
        Me.grpProg_6.Controls.Add(Me.lblChaff_6)
        Me.grpProg_6.Controls.Add(Me.mxtSI_C6)
        Me.grpProg_6.Controls.Add(Me.mxtSQ_C6)
        Me.grpProg_6.Controls.Add(Me.mxtBI_C6)
        Me.grpProg_6.Controls.Add(Me.mxtBQ_C6)
        Me.grpProg_6.Controls.Add(Me.lblSI_C6)
        Me.grpProg_6.Controls.Add(Me.lblSQ_C6)
        Me.grpProg_6.Controls.Add(Me.lblBI_C6)
        Me.grpProg_6.Controls.Add(Me.lblBQ_C6)
        Me.grpProg_6.ForeColor = System.Drawing.Color.White
        Me.grpProg_6.Location = New System.Drawing.Point(478, 671)
        Me.grpProg_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_6.Name = "grpProg_6"
        Me.grpProg_6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_6.Size = New System.Drawing.Size(375, 292)
        Me.grpProg_6.TabIndex = 22
        Me.grpProg_6.TabStop = False
        Me.grpProg_6.Text = "Program 6"
        '
        'txtComment6
        '
        Me.txtComment6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment6.Location = New System.Drawing.Point(123, 249)
        Me.txtComment6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComment6.Name = "txtComment6"
        Me.txtComment6.Size = New System.Drawing.Size(208, 30)
        Me.txtComment6.TabIndex = 50
        '
        'lblComment6
        '
        Me.lblComment6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComment6.Location = New System.Drawing.Point(16, 249)
        Me.lblComment6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblComment6.Name = "lblComment6"
        Me.lblComment6.Size = New System.Drawing.Size(111, 31)
        Me.lblComment6.TabIndex = 51
        Me.lblComment6.Text = "Comment :"
        '
        'lblFlare_6
        '
        Me.lblFlare_6.AutoSize = True
        Me.lblFlare_6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblFlare_6.Location = New System.Drawing.Point(276, 35)
        Me.lblFlare_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_6.Name = "lblFlare_6"
        Me.lblFlare_6.Size = New System.Drawing.Size(73, 23)
        Me.lblFlare_6.TabIndex = 17
        Me.lblFlare_6.Text = "FLARE"
        '
        'mxtSI_F6
        '
        Me.mxtSI_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_F6.Location = New System.Drawing.Point(273, 206)
        Me.mxtSI_F6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_F6.Mask = "0.000"
        Me.mxtSI_F6.Name = "mxtSI_F6"
        Me.mxtSI_F6.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_F6.TabIndex = 49
        Me.mxtSI_F6.Text = "0000"
        '
        'mxtSQ_F6
        '
        Me.mxtSQ_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_F6.Location = New System.Drawing.Point(273, 162)
        Me.mxtSQ_F6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_F6.Mask = "0"
        Me.mxtSQ_F6.Name = "mxtSQ_F6"
        Me.mxtSQ_F6.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_F6.TabIndex = 48
        Me.mxtSQ_F6.Text = "0"
        '
        'mxtBI_F6
        '
        Me.mxtBI_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_F6.Location = New System.Drawing.Point(273, 117)
        Me.mxtBI_F6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_F6.Mask = "0.000"
        Me.mxtBI_F6.Name = "mxtBI_F6"
        Me.mxtBI_F6.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_F6.TabIndex = 47
        Me.mxtBI_F6.Text = "0000"
        '
        'mxtBQ_F6
        '
        Me.mxtBQ_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_F6.Location = New System.Drawing.Point(273, 72)
        Me.mxtBQ_F6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_F6.Mask = "0"
        Me.mxtBQ_F6.Name = "mxtBQ_F6"
        Me.mxtBQ_F6.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_F6.TabIndex = 46
        Me.mxtBQ_F6.Text = "0"
        '
        'lblSI_F6
        '
        Me.lblSI_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_F6.Location = New System.Drawing.Point(228, 211)
        Me.lblSI_F6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_F6.Name = "lblSI_F6"
        Me.lblSI_F6.Size = New System.Drawing.Size(48, 28)
        Me.lblSI_F6.TabIndex = 12
        Me.lblSI_F6.Text = "SI  :"
        '
        'lblSQ_F6
        '
        Me.lblSQ_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_F6.Location = New System.Drawing.Point(228, 166)
        Me.lblSQ_F6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_F6.Name = "lblSQ_F6"
        Me.lblSQ_F6.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_F6.TabIndex = 11
        Me.lblSQ_F6.Text = "SQ:"
        '
        'lblBI_F6
        '
        Me.lblBI_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_F6.Location = New System.Drawing.Point(228, 122)
        Me.lblBI_F6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_F6.Name = "lblBI_F6"
        Me.lblBI_F6.Size = New System.Drawing.Size(48, 28)
        Me.lblBI_F6.TabIndex = 10
        Me.lblBI_F6.Text = "BI  :"
        '
        'lblBQ_F6
        '
        Me.lblBQ_F6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_F6.Location = New System.Drawing.Point(228, 77)
        Me.lblBQ_F6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_F6.Name = "lblBQ_F6"
        Me.lblBQ_F6.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_F6.TabIndex = 9
        Me.lblBQ_F6.Text = "BQ:"
        '
        'lblChaff_6
        '
        Me.lblChaff_6.AutoSize = True
        Me.lblChaff_6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblChaff_6.Location = New System.Drawing.Point(124, 35)
        Me.lblChaff_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_6.Name = "lblChaff_6"
        Me.lblChaff_6.Size = New System.Drawing.Size(74, 23)
        Me.lblChaff_6.TabIndex = 8
        Me.lblChaff_6.Text = "CHAFF"
        '
        'mxtSI_C6
        '
        Me.mxtSI_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_C6.Location = New System.Drawing.Point(123, 206)
        Me.mxtSI_C6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_C6.Mask = "0.000"
        Me.mxtSI_C6.Name = "mxtSI_C6"
        Me.mxtSI_C6.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_C6.TabIndex = 45
        Me.mxtSI_C6.Text = "0000"
        '
        'mxtSQ_C6
        '
        Me.mxtSQ_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_C6.Location = New System.Drawing.Point(123, 162)
        Me.mxtSQ_C6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_C6.Mask = "0"
        Me.mxtSQ_C6.Name = "mxtSQ_C6"
        Me.mxtSQ_C6.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_C6.TabIndex = 44
        Me.mxtSQ_C6.Text = "0"
        '
        'mxtBI_C6
        '
        Me.mxtBI_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_C6.Location = New System.Drawing.Point(123, 117)
        Me.mxtBI_C6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_C6.Mask = "0.000"
        Me.mxtBI_C6.Name = "mxtBI_C6"
        Me.mxtBI_C6.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_C6.TabIndex = 43
        Me.mxtBI_C6.Text = "0000"
        '
        'mxtBQ_C6
        '
        Me.mxtBQ_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_C6.Location = New System.Drawing.Point(123, 72)
        Me.mxtBQ_C6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_C6.Mask = "0"
        Me.mxtBQ_C6.Name = "mxtBQ_C6"
        Me.mxtBQ_C6.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_C6.TabIndex = 42
        Me.mxtBQ_C6.Text = "0"
        '
        'lblSI_C6
        '
        Me.lblSI_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_C6.Location = New System.Drawing.Point(76, 211)
        Me.lblSI_C6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_C6.Name = "lblSI_C6"
        Me.lblSI_C6.Size = New System.Drawing.Size(48, 31)
        Me.lblSI_C6.TabIndex = 3
        Me.lblSI_C6.Text = "SI  :"
        '
        'lblSQ_C6
        '
        Me.lblSQ_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_C6.Location = New System.Drawing.Point(76, 166)
        Me.lblSQ_C6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_C6.Name = "lblSQ_C6"
        Me.lblSQ_C6.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_C6.TabIndex = 2
        Me.lblSQ_C6.Text = "SQ:"
        '
        'lblBI_C6
        '
        Me.lblBI_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_C6.Location = New System.Drawing.Point(76, 122)
        Me.lblBI_C6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_C6.Name = "lblBI_C6"
        Me.lblBI_C6.Size = New System.Drawing.Size(48, 31)
        Me.lblBI_C6.TabIndex = 1
        Me.lblBI_C6.Text = "BI  :"
        '
        'lblBQ_C6
        '
        Me.lblBQ_C6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_C6.Location = New System.Drawing.Point(76, 77)
        Me.lblBQ_C6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_C6.Name = "lblBQ_C6"
        Me.lblBQ_C6.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_C6.TabIndex = 0
        Me.lblBQ_C6.Text = "BQ:"
        '
        'grpProg_5
        '
        Me.grpProg_5.BackColor = System.Drawing.Color.Transparent
        Me.grpProg_5.Controls.Add(Me.txtComment5)
        Me.grpProg_5.Controls.Add(Me.lblComment5)
        Me.grpProg_5.Controls.Add(Me.lblFlare_5)
        Me.grpProg_5.Controls.Add(Me.mxtSI_F5)
        Me.grpProg_5.Controls.Add(Me.mxtSQ_F5)
        Me.grpProg_5.Controls.Add(Me.mxtBI_F5)
        Me.grpProg_5.Controls.Add(Me.mxtBQ_F5)
        Me.grpProg_5.Controls.Add(Me.lblSI_F5)
        Me.grpProg_5.Controls.Add(Me.lblSQ_F5)
        Me.grpProg_5.Controls.Add(Me.lblBI_F5)
        Me.grpProg_5.Controls.Add(Me.lblBQ_F5)
        Me.grpProg_5.Controls.Add(Me.lblChaff_5)
        Me.grpProg_5.Controls.Add(Me.mxtSI_C5)
        Me.grpProg_5.Controls.Add(Me.mxtSQ_C5)
        Me.grpProg_5.Controls.Add(Me.mxtBI_C5)
        Me.grpProg_5.Controls.Add(Me.mxtBQ_C5)
        Me.grpProg_5.Controls.Add(Me.lblSI_C5)
        Me.grpProg_5.Controls.Add(Me.lblSQ_C5)
        Me.grpProg_5.Controls.Add(Me.lblBI_C5)
        Me.grpProg_5.Controls.Add(Me.lblBQ_C5)
        Me.grpProg_5.ForeColor = System.Drawing.Color.White
        Me.grpProg_5.Location = New System.Drawing.Point(64, 671)
        Me.grpProg_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_5.Name = "grpProg_5"
        Me.grpProg_5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_5.Size = New System.Drawing.Size(375, 292)
        Me.grpProg_5.TabIndex = 21
        Me.grpProg_5.TabStop = False
        Me.grpProg_5.Text = "Program 5 (Slap Switch)"
        '
        'txtComment5
        '
        Me.txtComment5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment5.Location = New System.Drawing.Point(123, 249)
        Me.txtComment5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComment5.Name = "txtComment5"
        Me.txtComment5.Size = New System.Drawing.Size(208, 30)
        Me.txtComment5.TabIndex = 42
        '
        'lblComment5
        '
        Me.lblComment5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComment5.Location = New System.Drawing.Point(16, 249)
        Me.lblComment5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblComment5.Name = "lblComment5"
        Me.lblComment5.Size = New System.Drawing.Size(111, 31)
        Me.lblComment5.TabIndex = 43
        Me.lblComment5.Text = "Comment :"
        '
        'lblFlare_5
        '
        Me.lblFlare_5.AutoSize = True
        Me.lblFlare_5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblFlare_5.Location = New System.Drawing.Point(276, 35)
        Me.lblFlare_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_5.Name = "lblFlare_5"
        Me.lblFlare_5.Size = New System.Drawing.Size(73, 23)
        Me.lblFlare_5.TabIndex = 17
        Me.lblFlare_5.Text = "FLARE"
        '
        'mxtSI_F5
        '
        Me.mxtSI_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_F5.Location = New System.Drawing.Point(273, 206)
        Me.mxtSI_F5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_F5.Mask = "0.000"
        Me.mxtSI_F5.Name = "mxtSI_F5"
        Me.mxtSI_F5.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_F5.TabIndex = 41
        Me.mxtSI_F5.Text = "0000"
        '
        'mxtSQ_F5
        '
        Me.mxtSQ_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_F5.Location = New System.Drawing.Point(273, 162)
        Me.mxtSQ_F5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_F5.Mask = "0"
        Me.mxtSQ_F5.Name = "mxtSQ_F5"
        Me.mxtSQ_F5.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_F5.TabIndex = 40
        Me.mxtSQ_F5.Text = "0"
        '
        'mxtBI_F5
        '
        Me.mxtBI_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_F5.Location = New System.Drawing.Point(273, 117)
        Me.mxtBI_F5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_F5.Mask = "0.000"
        Me.mxtBI_F5.Name = "mxtBI_F5"
        Me.mxtBI_F5.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_F5.TabIndex = 39
        Me.mxtBI_F5.Text = "0000"
        '
        'mxtBQ_F5
        '
        Me.mxtBQ_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_F5.Location = New System.Drawing.Point(273, 72)
        Me.mxtBQ_F5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_F5.Mask = "0"
        Me.mxtBQ_F5.Name = "mxtBQ_F5"
        Me.mxtBQ_F5.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_F5.TabIndex = 38
        Me.mxtBQ_F5.Text = "0"
        '
        'lblSI_F5
        '
        Me.lblSI_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_F5.Location = New System.Drawing.Point(228, 211)
        Me.lblSI_F5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_F5.Name = "lblSI_F5"
        Me.lblSI_F5.Size = New System.Drawing.Size(48, 28)
        Me.lblSI_F5.TabIndex = 12
        Me.lblSI_F5.Text = "SI  :"
        '
        'lblSQ_F5
        '
        Me.lblSQ_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_F5.Location = New System.Drawing.Point(228, 166)
        Me.lblSQ_F5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_F5.Name = "lblSQ_F5"
        Me.lblSQ_F5.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_F5.TabIndex = 11
        Me.lblSQ_F5.Text = "SQ:"
        '
        'lblBI_F5
        '
        Me.lblBI_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_F5.Location = New System.Drawing.Point(228, 122)
        Me.lblBI_F5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_F5.Name = "lblBI_F5"
        Me.lblBI_F5.Size = New System.Drawing.Size(48, 28)
        Me.lblBI_F5.TabIndex = 10
        Me.lblBI_F5.Text = "BI  :"
        '
        'lblBQ_F5
        '
        Me.lblBQ_F5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_F5.Location = New System.Drawing.Point(228, 77)
        Me.lblBQ_F5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_F5.Name = "lblBQ_F5"
        Me.lblBQ_F5.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_F5.TabIndex = 9
        Me.lblBQ_F5.Text = "BQ:"
        '
        'lblChaff_5
        '
        Me.lblChaff_5.AutoSize = True
        Me.lblChaff_5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblChaff_5.Location = New System.Drawing.Point(124, 35)
        Me.lblChaff_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_5.Name = "lblChaff_5"
        Me.lblChaff_5.Size = New System.Drawing.Size(74, 23)
        Me.lblChaff_5.TabIndex = 8
        Me.lblChaff_5.Text = "CHAFF"
        '
        'mxtSI_C5
        '
        Me.mxtSI_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_C5.Location = New System.Drawing.Point(123, 206)
        Me.mxtSI_C5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_C5.Mask = "0.000"
        Me.mxtSI_C5.Name = "mxtSI_C5"
        Me.mxtSI_C5.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_C5.TabIndex = 37
        Me.mxtSI_C5.Text = "0000"
        '
        'mxtSQ_C5
        '
        Me.mxtSQ_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_C5.Location = New System.Drawing.Point(123, 162)
        Me.mxtSQ_C5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_C5.Mask = "0"
        Me.mxtSQ_C5.Name = "mxtSQ_C5"
        Me.mxtSQ_C5.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_C5.TabIndex = 36
        Me.mxtSQ_C5.Text = "0"
        '
        'mxtBI_C5
        '
        Me.mxtBI_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_C5.Location = New System.Drawing.Point(123, 117)
        Me.mxtBI_C5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_C5.Mask = "0.000"
        Me.mxtBI_C5.Name = "mxtBI_C5"
        Me.mxtBI_C5.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_C5.TabIndex = 35
        Me.mxtBI_C5.Text = "0000"
        '
        'mxtBQ_C5
        '
        Me.mxtBQ_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_C5.Location = New System.Drawing.Point(123, 72)
        Me.mxtBQ_C5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_C5.Mask = "0"
        Me.mxtBQ_C5.Name = "mxtBQ_C5"
        Me.mxtBQ_C5.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_C5.TabIndex = 34
        Me.mxtBQ_C5.Text = "0"
        '
        'lblSI_C5
        '
        Me.lblSI_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_C5.Location = New System.Drawing.Point(76, 211)
        Me.lblSI_C5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_C5.Name = "lblSI_C5"
        Me.lblSI_C5.Size = New System.Drawing.Size(48, 31)
        Me.lblSI_C5.TabIndex = 3
        Me.lblSI_C5.Text = "SI  :"
        '
        'lblSQ_C5
        '
        Me.lblSQ_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_C5.Location = New System.Drawing.Point(76, 166)
        Me.lblSQ_C5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_C5.Name = "lblSQ_C5"
        Me.lblSQ_C5.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_C5.TabIndex = 2
        Me.lblSQ_C5.Text = "SQ:"
        '
        'lblBI_C5
        '
        Me.lblBI_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_C5.Location = New System.Drawing.Point(76, 122)
        Me.lblBI_C5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_C5.Name = "lblBI_C5"
        Me.lblBI_C5.Size = New System.Drawing.Size(48, 31)
        Me.lblBI_C5.TabIndex = 1
        Me.lblBI_C5.Text = "BI  :"
        '
        'lblBQ_C5
        '
        Me.lblBQ_C5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_C5.Location = New System.Drawing.Point(76, 77)
        Me.lblBQ_C5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_C5.Name = "lblBQ_C5"
        Me.lblBQ_C5.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_C5.TabIndex = 0
        Me.lblBQ_C5.Text = "BQ:"
        '
        'grpProg_4
        '
        Me.grpProg_4.BackColor = System.Drawing.Color.Transparent
        Me.grpProg_4.Controls.Add(Me.txtComment4)
        Me.grpProg_4.Controls.Add(Me.lblComment4)
        Me.grpProg_4.Controls.Add(Me.lblFlare_4)
        Me.grpProg_4.Controls.Add(Me.mxtSI_F4)
        Me.grpProg_4.Controls.Add(Me.mxtSQ_F4)
        Me.grpProg_4.Controls.Add(Me.mxtBI_F4)
        Me.grpProg_4.Controls.Add(Me.mxtBQ_F4)
        Me.grpProg_4.Controls.Add(Me.lblSI_F4)
        Me.grpProg_4.Controls.Add(Me.lblSQ_F4)
        Me.grpProg_4.Controls.Add(Me.lblBI_F4)
        Me.grpProg_4.Controls.Add(Me.lblBQ_F4)
        Me.grpProg_4.Controls.Add(Me.lblChaff_4)
        Me.grpProg_4.Controls.Add(Me.mxtSI_C4)
        Me.grpProg_4.Controls.Add(Me.mxtSQ_C4)
        Me.grpProg_4.Controls.Add(Me.mxtBI_C4)
        Me.grpProg_4.Controls.Add(Me.mxtBQ_C4)
        Me.grpProg_4.Controls.Add(Me.lblSI_C4)
        Me.grpProg_4.Controls.Add(Me.lblSQ_C4)
        Me.grpProg_4.Controls.Add(Me.lblBI_C4)
        Me.grpProg_4.Controls.Add(Me.lblBQ_C4)
        Me.grpProg_4.ForeColor = System.Drawing.Color.White
        Me.grpProg_4.Location = New System.Drawing.Point(478, 369)
        Me.grpProg_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_4.Name = "grpProg_4"
        Me.grpProg_4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_4.Size = New System.Drawing.Size(375, 292)
        Me.grpProg_4.TabIndex = 20
        Me.grpProg_4.TabStop = False
        Me.grpProg_4.Text = "Program 4"
        '
        'txtComment4
        '
        Me.txtComment4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment4.Location = New System.Drawing.Point(123, 249)
        Me.txtComment4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComment4.Name = "txtComment4"
        Me.txtComment4.Size = New System.Drawing.Size(208, 30)
        Me.txtComment4.TabIndex = 34
        '
        'lblComment4
        '
        Me.lblComment4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComment4.Location = New System.Drawing.Point(16, 249)
        Me.lblComment4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblComment4.Name = "lblComment4"
        Me.lblComment4.Size = New System.Drawing.Size(111, 31)
        Me.lblComment4.TabIndex = 35
        Me.lblComment4.Text = "Comment :"
        '
        'lblFlare_4
        '
        Me.lblFlare_4.AutoSize = True
        Me.lblFlare_4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblFlare_4.Location = New System.Drawing.Point(276, 35)
        Me.lblFlare_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_4.Name = "lblFlare_4"
        Me.lblFlare_4.Size = New System.Drawing.Size(73, 23)
        Me.lblFlare_4.TabIndex = 17
        Me.lblFlare_4.Text = "FLARE"
        '
        'mxtSI_F4
        '
        Me.mxtSI_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_F4.Location = New System.Drawing.Point(273, 206)
        Me.mxtSI_F4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_F4.Mask = "0.000"
        Me.mxtSI_F4.Name = "mxtSI_F4"
        Me.mxtSI_F4.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_F4.TabIndex = 33
        Me.mxtSI_F4.Text = "0000"
        '
        'mxtSQ_F4
        '
        Me.mxtSQ_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_F4.Location = New System.Drawing.Point(273, 162)
        Me.mxtSQ_F4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_F4.Mask = "0"
        Me.mxtSQ_F4.Name = "mxtSQ_F4"
        Me.mxtSQ_F4.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_F4.TabIndex = 32
        Me.mxtSQ_F4.Text = "0"
        '
        'mxtBI_F4
        '
        Me.mxtBI_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_F4.Location = New System.Drawing.Point(273, 117)
        Me.mxtBI_F4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_F4.Mask = "0.000"
        Me.mxtBI_F4.Name = "mxtBI_F4"
        Me.mxtBI_F4.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_F4.TabIndex = 31
        Me.mxtBI_F4.Text = "0000"
        '
        'mxtBQ_F4
        '
        Me.mxtBQ_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_F4.Location = New System.Drawing.Point(273, 72)
        Me.mxtBQ_F4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_F4.Mask = "0"
        Me.mxtBQ_F4.Name = "mxtBQ_F4"
        Me.mxtBQ_F4.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_F4.TabIndex = 30
        Me.mxtBQ_F4.Text = "0"
        '
        'lblSI_F4
        '
        Me.lblSI_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_F4.Location = New System.Drawing.Point(228, 211)
        Me.lblSI_F4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_F4.Name = "lblSI_F4"
        Me.lblSI_F4.Size = New System.Drawing.Size(48, 28)
        Me.lblSI_F4.TabIndex = 12
        Me.lblSI_F4.Text = "SI  :"
        '
        'lblSQ_F4
        '
        Me.lblSQ_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_F4.Location = New System.Drawing.Point(228, 166)
        Me.lblSQ_F4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_F4.Name = "lblSQ_F4"
        Me.lblSQ_F4.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_F4.TabIndex = 11
        Me.lblSQ_F4.Text = "SQ:"
        '
        'lblBI_F4
        '
        Me.lblBI_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_F4.Location = New System.Drawing.Point(228, 122)
        Me.lblBI_F4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_F4.Name = "lblBI_F4"
        Me.lblBI_F4.Size = New System.Drawing.Size(48, 28)
        Me.lblBI_F4.TabIndex = 10
        Me.lblBI_F4.Text = "BI  :"
        '
        'lblBQ_F4
        '
        Me.lblBQ_F4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_F4.Location = New System.Drawing.Point(228, 77)
        Me.lblBQ_F4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_F4.Name = "lblBQ_F4"
        Me.lblBQ_F4.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_F4.TabIndex = 9
        Me.lblBQ_F4.Text = "BQ:"
        '
        'lblChaff_4
        '
        Me.lblChaff_4.AutoSize = True
        Me.lblChaff_4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblChaff_4.Location = New System.Drawing.Point(124, 35)
        Me.lblChaff_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_4.Name = "lblChaff_4"
        Me.lblChaff_4.Size = New System.Drawing.Size(74, 23)
        Me.lblChaff_4.TabIndex = 8
        Me.lblChaff_4.Text = "CHAFF"
        '
        'mxtSI_C4
        '
        Me.mxtSI_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_C4.Location = New System.Drawing.Point(123, 206)
        Me.mxtSI_C4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_C4.Mask = "0.000"
        Me.mxtSI_C4.Name = "mxtSI_C4"
        Me.mxtSI_C4.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_C4.TabIndex = 29
        Me.mxtSI_C4.Text = "0000"
        '
        'mxtSQ_C4
        '
        Me.mxtSQ_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_C4.Location = New System.Drawing.Point(123, 162)
        Me.mxtSQ_C4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_C4.Mask = "0"
        Me.mxtSQ_C4.Name = "mxtSQ_C4"
        Me.mxtSQ_C4.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_C4.TabIndex = 28
        Me.mxtSQ_C4.Text = "0"
        '
        'mxtBI_C4
        '
        Me.mxtBI_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_C4.Location = New System.Drawing.Point(123, 117)
        Me.mxtBI_C4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_C4.Mask = "0.000"
        Me.mxtBI_C4.Name = "mxtBI_C4"
        Me.mxtBI_C4.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_C4.TabIndex = 27
        Me.mxtBI_C4.Text = "0000"
        '
        'mxtBQ_C4
        '
        Me.mxtBQ_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_C4.Location = New System.Drawing.Point(123, 72)
        Me.mxtBQ_C4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_C4.Mask = "0"
        Me.mxtBQ_C4.Name = "mxtBQ_C4"
        Me.mxtBQ_C4.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_C4.TabIndex = 26
        Me.mxtBQ_C4.Text = "0"
        '
        'lblSI_C4
        '
        Me.lblSI_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_C4.Location = New System.Drawing.Point(76, 211)
        Me.lblSI_C4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_C4.Name = "lblSI_C4"
        Me.lblSI_C4.Size = New System.Drawing.Size(48, 31)
        Me.lblSI_C4.TabIndex = 3
        Me.lblSI_C4.Text = "SI  :"
        '
        'lblSQ_C4
        '
        Me.lblSQ_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_C4.Location = New System.Drawing.Point(76, 166)
        Me.lblSQ_C4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_C4.Name = "lblSQ_C4"
        Me.lblSQ_C4.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_C4.TabIndex = 2
        Me.lblSQ_C4.Text = "SQ:"
        '
        'lblBI_C4
        '
        Me.lblBI_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_C4.Location = New System.Drawing.Point(76, 122)
        Me.lblBI_C4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_C4.Name = "lblBI_C4"
        Me.lblBI_C4.Size = New System.Drawing.Size(48, 31)
        Me.lblBI_C4.TabIndex = 1
        Me.lblBI_C4.Text = "BI  :"
        '
        'lblBQ_C4
        '
        Me.lblBQ_C4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_C4.Location = New System.Drawing.Point(76, 77)
        Me.lblBQ_C4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_C4.Name = "lblBQ_C4"
        Me.lblBQ_C4.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_C4.TabIndex = 0
        Me.lblBQ_C4.Text = "BQ:"
        '
        'grpProg_3
        '
        Me.grpProg_3.BackColor = System.Drawing.Color.Transparent
        Me.grpProg_3.Controls.Add(Me.txtComment3)
        Me.grpProg_3.Controls.Add(Me.lblComment3)
        Me.grpProg_3.Controls.Add(Me.lblFlare_3)
        Me.grpProg_3.Controls.Add(Me.mxtSI_F3)
        Me.grpProg_3.Controls.Add(Me.mxtSQ_F3)
        Me.grpProg_3.Controls.Add(Me.mxtBI_F3)
        Me.grpProg_3.Controls.Add(Me.mxtBQ_F3)
        Me.grpProg_3.Controls.Add(Me.lblSI_F3)
        Me.grpProg_3.Controls.Add(Me.lblSQ_F3)
        Me.grpProg_3.Controls.Add(Me.lblBI_F3)
        Me.grpProg_3.Controls.Add(Me.lblBQ_F3)
        Me.grpProg_3.Controls.Add(Me.lblChaff_3)
        Me.grpProg_3.Controls.Add(Me.mxtSI_C3)
        Me.grpProg_3.Controls.Add(Me.mxtSQ_C3)
        Me.grpProg_3.Controls.Add(Me.mxtBI_C3)
        Me.grpProg_3.Controls.Add(Me.mxtBQ_C3)
        Me.grpProg_3.Controls.Add(Me.lblSI_C3)
        Me.grpProg_3.Controls.Add(Me.lblSQ_C3)
        Me.grpProg_3.Controls.Add(Me.lblBI_C3)
        Me.grpProg_3.Controls.Add(Me.lblBQ_C3)
        Me.grpProg_3.ForeColor = System.Drawing.Color.White
        Me.grpProg_3.Location = New System.Drawing.Point(64, 369)
        Me.grpProg_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_3.Name = "grpProg_3"
        Me.grpProg_3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_3.Size = New System.Drawing.Size(375, 292)
        Me.grpProg_3.TabIndex = 19
        Me.grpProg_3.TabStop = False
        Me.grpProg_3.Text = "Program 3"
        '
        'txtComment3
        '
        Me.txtComment3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment3.Location = New System.Drawing.Point(123, 249)
        Me.txtComment3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComment3.Name = "txtComment3"
        Me.txtComment3.Size = New System.Drawing.Size(208, 30)
        Me.txtComment3.TabIndex = 26
        '
        'lblComment3
        '
        Me.lblComment3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComment3.Location = New System.Drawing.Point(16, 249)
        Me.lblComment3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblComment3.Name = "lblComment3"
        Me.lblComment3.Size = New System.Drawing.Size(111, 31)
        Me.lblComment3.TabIndex = 27
        Me.lblComment3.Text = "Comment :"
        '
        'lblFlare_3
        '
        Me.lblFlare_3.AutoSize = True
        Me.lblFlare_3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblFlare_3.Location = New System.Drawing.Point(276, 35)
        Me.lblFlare_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_3.Name = "lblFlare_3"
        Me.lblFlare_3.Size = New System.Drawing.Size(73, 23)
        Me.lblFlare_3.TabIndex = 17
        Me.lblFlare_3.Text = "FLARE"
        '
        'mxtSI_F3
        '
        Me.mxtSI_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_F3.Location = New System.Drawing.Point(273, 206)
        Me.mxtSI_F3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_F3.Mask = "0.000"
        Me.mxtSI_F3.Name = "mxtSI_F3"
        Me.mxtSI_F3.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_F3.TabIndex = 25
        Me.mxtSI_F3.Text = "0000"
        '
        'mxtSQ_F3
        '
        Me.mxtSQ_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_F3.Location = New System.Drawing.Point(273, 162)
        Me.mxtSQ_F3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_F3.Mask = "0"
        Me.mxtSQ_F3.Name = "mxtSQ_F3"
        Me.mxtSQ_F3.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_F3.TabIndex = 24
        Me.mxtSQ_F3.Text = "0"
        '
        'mxtBI_F3
        '
        Me.mxtBI_F3.Font = New System.Drawing.Font("Arial", 9.75!)
    End Sub
End Class
