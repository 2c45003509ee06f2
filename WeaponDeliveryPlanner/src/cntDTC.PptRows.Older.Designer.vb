' Older copy of InitializeComponentPart10 and the start of Part11 (cntDTC.PptRows/.PptManagerTab.Designer.vb), moved here verbatim from
' cntDTC.PptTab.Designer.vb lines 895-2149; kept in the repo, out of the build (<Compile Remove>).
        Me.btnPPT_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_11.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_11.Location = New System.Drawing.Point(876, 469)
        Me.btnPPT_11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_11.Name = "btnPPT_11"
        Me.btnPPT_11.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_11.TabIndex = 310
        Me.btnPPT_11.Text = "Change 66"
        Me.btnPPT_11.UseVisualStyleBackColor = False
        '
        'lblPPT_N_15
        '
        Me.lblPPT_N_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_15.Location = New System.Drawing.Point(40, 657)
        Me.lblPPT_N_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_15.Name = "lblPPT_N_15"
        Me.lblPPT_N_15.Size = New System.Drawing.Size(193, 31)
        Me.lblPPT_N_15.TabIndex = 393
        Me.lblPPT_N_15.Text = "15,00.000"
        Me.lblPPT_N_15.Visible = False
        '
        'lblPPT_T_14
        '
        Me.lblPPT_T_14.AutoSize = True
        Me.lblPPT_T_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_14.Location = New System.Drawing.Point(537, 612)
        Me.lblPPT_T_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_14.Name = "lblPPT_T_14"
        Me.lblPPT_T_14.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_14.TabIndex = 417
        Me.lblPPT_T_14.Text = "Type:"
        '
        'btnPPT_10
        '
        Me.btnPPT_10.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_10.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_10.Location = New System.Drawing.Point(876, 425)
        Me.btnPPT_10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_10.Name = "btnPPT_10"
        Me.btnPPT_10.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_10.TabIndex = 309
        Me.btnPPT_10.Text = "Change 65"
        Me.btnPPT_10.UseVisualStyleBackColor = False
        '
        'lblPPT_RNG_11
        '
        Me.lblPPT_RNG_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_11.Location = New System.Drawing.Point(424, 479)
        Me.lblPPT_RNG_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_11.Name = "lblPPT_RNG_11"
        Me.lblPPT_RNG_11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_11.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_11.TabIndex = 444
        Me.lblPPT_RNG_11.Text = "151.0nm"
        Me.lblPPT_RNG_11.Visible = False
        '
        'lblPPT_T_13
        '
        Me.lblPPT_T_13.AutoSize = True
        Me.lblPPT_T_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_13.Location = New System.Drawing.Point(537, 568)
        Me.lblPPT_T_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_13.Name = "lblPPT_T_13"
        Me.lblPPT_T_13.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_13.TabIndex = 416
        Me.lblPPT_T_13.Text = "Type:"
        '
        'btnPPT_9
        '
        Me.btnPPT_9.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_9.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_9.Location = New System.Drawing.Point(876, 380)
        Me.btnPPT_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_9.Name = "btnPPT_9"
        Me.btnPPT_9.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_9.TabIndex = 308
        Me.btnPPT_9.Text = "Change 64"
        Me.btnPPT_9.UseVisualStyleBackColor = False
        '
        'lblPPT_T_12
        '
        Me.lblPPT_T_12.AutoSize = True
        Me.lblPPT_T_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_12.Location = New System.Drawing.Point(537, 523)
        Me.lblPPT_T_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_12.Name = "lblPPT_T_12"
        Me.lblPPT_T_12.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_12.TabIndex = 415
        Me.lblPPT_T_12.Text = "Type:"
        '
        'lblPPT_RNG_10
        '
        Me.lblPPT_RNG_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_10.Location = New System.Drawing.Point(424, 435)
        Me.lblPPT_RNG_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_10.Name = "lblPPT_RNG_10"
        Me.lblPPT_RNG_10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_10.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_10.TabIndex = 443
        Me.lblPPT_RNG_10.Text = "151.0nm"
        Me.lblPPT_RNG_10.Visible = False
        '
        'lblPPT_T_11
        '
        Me.lblPPT_T_11.AutoSize = True
        Me.lblPPT_T_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_11.Location = New System.Drawing.Point(537, 479)
        Me.lblPPT_T_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_11.Name = "lblPPT_T_11"
        Me.lblPPT_T_11.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_11.TabIndex = 414
        Me.lblPPT_T_11.Text = "Type:"
        '
        'lblPPT_T_10
        '
        Me.lblPPT_T_10.AutoSize = True
        Me.lblPPT_T_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_10.Location = New System.Drawing.Point(537, 435)
        Me.lblPPT_T_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_10.Name = "lblPPT_T_10"
        Me.lblPPT_T_10.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_10.TabIndex = 413
        Me.lblPPT_T_10.Text = "Type:"
        '
        'lblPPT_RNG_9
        '
        Me.lblPPT_RNG_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_9.Location = New System.Drawing.Point(424, 387)
        Me.lblPPT_RNG_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_9.Name = "lblPPT_RNG_9"
        Me.lblPPT_RNG_9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_9.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_9.TabIndex = 442
        Me.lblPPT_RNG_9.Text = "151.0nm"
        Me.lblPPT_RNG_9.Visible = False
        '
        'lblPPT_T_9
        '
        Me.lblPPT_T_9.AutoSize = True
        Me.lblPPT_T_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_9.Location = New System.Drawing.Point(537, 390)
        Me.lblPPT_T_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_9.Name = "lblPPT_T_9"
        Me.lblPPT_T_9.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_9.TabIndex = 412
        Me.lblPPT_T_9.Text = "Type:"
        '
        'lblPPT_T_8
        '
        Me.lblPPT_T_8.AutoSize = True
        Me.lblPPT_T_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_8.Location = New System.Drawing.Point(537, 347)
        Me.lblPPT_T_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_8.Name = "lblPPT_T_8"
        Me.lblPPT_T_8.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_8.TabIndex = 411
        Me.lblPPT_T_8.Text = "Type:"
        '
        'lblPPT_RNG_8
        '
        Me.lblPPT_RNG_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_8.Location = New System.Drawing.Point(424, 346)
        Me.lblPPT_RNG_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_8.Name = "lblPPT_RNG_8"
        Me.lblPPT_RNG_8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_8.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_8.TabIndex = 441
        Me.lblPPT_RNG_8.Text = "151.0nm"
        Me.lblPPT_RNG_8.Visible = False
        '
        'lblPPT_T_7
        '
        Me.lblPPT_T_7.AutoSize = True
        Me.lblPPT_T_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_7.Location = New System.Drawing.Point(537, 302)
        Me.lblPPT_T_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_7.Name = "lblPPT_T_7"
        Me.lblPPT_T_7.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_7.TabIndex = 410
        Me.lblPPT_T_7.Text = "Type:"
        '
        'lblPPT_T_6
        '
        Me.lblPPT_T_6.AutoSize = True
        Me.lblPPT_T_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_6.Location = New System.Drawing.Point(537, 260)
        Me.lblPPT_T_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_6.Name = "lblPPT_T_6"
        Me.lblPPT_T_6.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_6.TabIndex = 409
        Me.lblPPT_T_6.Text = "Type:"
        '
        'lblPPT_RNG_7
        '
        Me.lblPPT_RNG_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_7.Location = New System.Drawing.Point(424, 302)
        Me.lblPPT_RNG_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_7.Name = "lblPPT_RNG_7"
        Me.lblPPT_RNG_7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_7.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_7.TabIndex = 440
        Me.lblPPT_RNG_7.Text = "151.0nm"
        Me.lblPPT_RNG_7.Visible = False
        '
        'lblPPT_T_5
        '
        Me.lblPPT_T_5.AutoSize = True
        Me.lblPPT_T_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_5.Location = New System.Drawing.Point(537, 213)
        Me.lblPPT_T_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_5.Name = "lblPPT_T_5"
        Me.lblPPT_T_5.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_5.TabIndex = 408
        Me.lblPPT_T_5.Text = "Type:"
        '
        'lblPPT_T_4
        '
        Me.lblPPT_T_4.AutoSize = True
        Me.lblPPT_T_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_4.Location = New System.Drawing.Point(537, 169)
        Me.lblPPT_T_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_4.Name = "lblPPT_T_4"
        Me.lblPPT_T_4.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_4.TabIndex = 407
        Me.lblPPT_T_4.Text = "Type:"
        '
        'lblPPT_RNG_6
        '
        Me.lblPPT_RNG_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_6.Location = New System.Drawing.Point(424, 258)
        Me.lblPPT_RNG_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_6.Name = "lblPPT_RNG_6"
        Me.lblPPT_RNG_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_6.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_6.TabIndex = 439
        Me.lblPPT_RNG_6.Text = "151.0nm"
        Me.lblPPT_RNG_6.Visible = False
        '
        'lblPPT_T_3
        '
        Me.lblPPT_T_3.AutoSize = True
        Me.lblPPT_T_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_3.Location = New System.Drawing.Point(537, 124)
        Me.lblPPT_T_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_3.Name = "lblPPT_T_3"
        Me.lblPPT_T_3.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_3.TabIndex = 406
        Me.lblPPT_T_3.Text = "Type:"
        '
        'lblPPT_T_2
        '
        Me.lblPPT_T_2.AutoSize = True
        Me.lblPPT_T_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_2.Location = New System.Drawing.Point(537, 79)
        Me.lblPPT_T_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_2.Name = "lblPPT_T_2"
        Me.lblPPT_T_2.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_2.TabIndex = 405
        Me.lblPPT_T_2.Text = "Type:"
        '
        'lblPPT_RNG_5
        '
        Me.lblPPT_RNG_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_5.Location = New System.Drawing.Point(424, 213)
        Me.lblPPT_RNG_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_5.Name = "lblPPT_RNG_5"
        Me.lblPPT_RNG_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_5.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_5.TabIndex = 438
        Me.lblPPT_RNG_5.Text = "151.0nm"
        Me.lblPPT_RNG_5.Visible = False
        '
        'lblPPT_T_1
        '
        Me.lblPPT_T_1.AutoSize = True
        Me.lblPPT_T_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_1.Location = New System.Drawing.Point(537, 35)
        Me.lblPPT_T_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_1.Name = "lblPPT_T_1"
        Me.lblPPT_T_1.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_1.TabIndex = 404
        Me.lblPPT_T_1.Text = "Type:"
        '
        'lblPPT_E_14
        '
        Me.lblPPT_E_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_14.Location = New System.Drawing.Point(282, 612)
        Me.lblPPT_E_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_14.Name = "lblPPT_E_14"
        Me.lblPPT_E_14.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_14.TabIndex = 389
        Me.lblPPT_E_14.Text = "000,00.000"
        Me.lblPPT_E_14.Visible = False
        '
        'lblPPT_E_13
        '
        Me.lblPPT_E_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_13.Location = New System.Drawing.Point(282, 568)
        Me.lblPPT_E_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_13.Name = "lblPPT_E_13"
        Me.lblPPT_E_13.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_13.TabIndex = 388
        Me.lblPPT_E_13.Text = "000,00.000"
        Me.lblPPT_E_13.Visible = False
        '
        'lblPPT_RNG_15
        '
        Me.lblPPT_RNG_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_15.Location = New System.Drawing.Point(424, 657)
        Me.lblPPT_RNG_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_15.Name = "lblPPT_RNG_15"
        Me.lblPPT_RNG_15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_15.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_15.TabIndex = 448
        Me.lblPPT_RNG_15.Text = "151.0nm"
        Me.lblPPT_RNG_15.Visible = False
        '
        'lblPPT_E_12
        '
        Me.lblPPT_E_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_12.Location = New System.Drawing.Point(282, 523)
        Me.lblPPT_E_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_12.Name = "lblPPT_E_12"
        Me.lblPPT_E_12.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_12.TabIndex = 387
        Me.lblPPT_E_12.Text = "000,00.000"
        Me.lblPPT_E_12.Visible = False
        '
        'lblPPT_E_11
        '
        Me.lblPPT_E_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_11.Location = New System.Drawing.Point(282, 479)
        Me.lblPPT_E_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_11.Name = "lblPPT_E_11"
        Me.lblPPT_E_11.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_11.TabIndex = 386
        Me.lblPPT_E_11.Text = "000,00.000"
        Me.lblPPT_E_11.Visible = False
        '
        'lblPPT_E_10
        '
        Me.lblPPT_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_10.Location = New System.Drawing.Point(282, 435)
        Me.lblPPT_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_10.Name = "lblPPT_E_10"
        Me.lblPPT_E_10.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_10.TabIndex = 385
        Me.lblPPT_E_10.Text = "000,00.000"
        Me.lblPPT_E_10.Visible = False
        '
        'lblPPT_E_9
        '
        Me.lblPPT_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_9.Location = New System.Drawing.Point(282, 390)
        Me.lblPPT_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_9.Name = "lblPPT_E_9"
        Me.lblPPT_E_9.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_9.TabIndex = 384
        Me.lblPPT_E_9.Text = "000,00.000"
        Me.lblPPT_E_9.Visible = False
        '
        'lblPPT_E_8
        '
        Me.lblPPT_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_8.Location = New System.Drawing.Point(282, 347)
        Me.lblPPT_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_8.Name = "lblPPT_E_8"
        Me.lblPPT_E_8.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_8.TabIndex = 383
        Me.lblPPT_E_8.Text = "000,00.000"
        Me.lblPPT_E_8.Visible = False
        '
        'lblPPT_E_7
        '
        Me.lblPPT_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_7.Location = New System.Drawing.Point(282, 302)
        Me.lblPPT_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_7.Name = "lblPPT_E_7"
        Me.lblPPT_E_7.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_7.TabIndex = 382
        Me.lblPPT_E_7.Text = "000,00.000"
        Me.lblPPT_E_7.Visible = False
        '
        'lblPPT_RNG_4
        '
        Me.lblPPT_RNG_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_4.Location = New System.Drawing.Point(424, 169)
        Me.lblPPT_RNG_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_4.Name = "lblPPT_RNG_4"
        Me.lblPPT_RNG_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_4.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_4.TabIndex = 437
        Me.lblPPT_RNG_4.Text = "151.0nm"
        Me.lblPPT_RNG_4.Visible = False
        '
        'lblPPT_E_6
        '
        Me.lblPPT_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_6.Location = New System.Drawing.Point(282, 260)
        Me.lblPPT_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_6.Name = "lblPPT_E_6"
        Me.lblPPT_E_6.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_6.TabIndex = 381
        Me.lblPPT_E_6.Text = "000,00.000"
        Me.lblPPT_E_6.Visible = False
        '
        'lblPPT_RNG_1
        '
        Me.lblPPT_RNG_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_1.Location = New System.Drawing.Point(424, 35)
        Me.lblPPT_RNG_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_1.Name = "lblPPT_RNG_1"
        Me.lblPPT_RNG_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_1.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_1.TabIndex = 434
        Me.lblPPT_RNG_1.Text = "151.0nm"
        Me.lblPPT_RNG_1.Visible = False
        '
        'lblPPT_RNG_3
        '
        Me.lblPPT_RNG_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_3.Location = New System.Drawing.Point(424, 124)
        Me.lblPPT_RNG_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_3.Name = "lblPPT_RNG_3"
        Me.lblPPT_RNG_3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_3.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_3.TabIndex = 436
        Me.lblPPT_RNG_3.Text = "151.0nm"
        Me.lblPPT_RNG_3.Visible = False
        '
        'lblPPT_E_5
        '
        Me.lblPPT_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_5.Location = New System.Drawing.Point(282, 213)
        Me.lblPPT_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_5.Name = "lblPPT_E_5"
        Me.lblPPT_E_5.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_5.TabIndex = 380
        Me.lblPPT_E_5.Text = "000,00.000"
        Me.lblPPT_E_5.Visible = False
        '
        'lblPPT_RNG_2
        '
        Me.lblPPT_RNG_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_2.Location = New System.Drawing.Point(424, 79)
        Me.lblPPT_RNG_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_RNG_2.Name = "lblPPT_RNG_2"
        Me.lblPPT_RNG_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPPT_RNG_2.Size = New System.Drawing.Size(104, 28)
        Me.lblPPT_RNG_2.TabIndex = 435
        Me.lblPPT_RNG_2.Text = "151.0nm"
        Me.lblPPT_RNG_2.Visible = False
        '
        'lblPPT_E_4
        '
        Me.lblPPT_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_4.Location = New System.Drawing.Point(282, 169)
        Me.lblPPT_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_4.Name = "lblPPT_E_4"
        Me.lblPPT_E_4.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_4.TabIndex = 379
        Me.lblPPT_E_4.Text = "000,00.000"
        Me.lblPPT_E_4.Visible = False
        '
        'lblPPT_E_3
        '
        Me.lblPPT_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_3.Location = New System.Drawing.Point(282, 124)
        Me.lblPPT_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_3.Name = "lblPPT_E_3"
        Me.lblPPT_E_3.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_3.TabIndex = 378
        Me.lblPPT_E_3.Text = "000,00.000"
        Me.lblPPT_E_3.Visible = False
        '
        'lblPPT_E_2
        '
        Me.lblPPT_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_2.Location = New System.Drawing.Point(282, 79)
        Me.lblPPT_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_2.Name = "lblPPT_E_2"
        Me.lblPPT_E_2.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_2.TabIndex = 377
        Me.lblPPT_E_2.Text = "000,00.000"
        Me.lblPPT_E_2.Visible = False
        '
        'lblPPT_E_1
        '
        Me.lblPPT_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_1.Location = New System.Drawing.Point(282, 35)
        Me.lblPPT_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_1.Name = "lblPPT_E_1"
        Me.lblPPT_E_1.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_1.TabIndex = 376
        Me.lblPPT_E_1.Text = "000,00.000"
        Me.lblPPT_E_1.Visible = False
        '
        'lblP_E_14
        '
        Me.lblP_E_14.AutoSize = True
        Me.lblP_E_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_14.Location = New System.Drawing.Point(243, 620)
        Me.lblP_E_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_14.Name = "lblP_E_14"
        Me.lblP_E_14.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_14.TabIndex = 369
        Me.lblP_E_14.Text = "- E"
        '
        'lblP_E_13
        '
        Me.lblP_E_13.AutoSize = True
        Me.lblP_E_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_13.Location = New System.Drawing.Point(243, 575)
        Me.lblP_E_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_13.Name = "lblP_E_13"
        Me.lblP_E_13.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_13.TabIndex = 368
        Me.lblP_E_13.Text = "- E"
        '
        'lblP_E_12
        '
        Me.lblP_E_12.AutoSize = True
        Me.lblP_E_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_12.Location = New System.Drawing.Point(243, 531)
        Me.lblP_E_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_12.Name = "lblP_E_12"
        Me.lblP_E_12.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_12.TabIndex = 367
        Me.lblP_E_12.Text = "- E"
        '
        'lblP_E_11
        '
        Me.lblP_E_11.AutoSize = True
        Me.lblP_E_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_11.Location = New System.Drawing.Point(243, 487)
        Me.lblP_E_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_11.Name = "lblP_E_11"
        Me.lblP_E_11.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_11.TabIndex = 366
        Me.lblP_E_11.Text = "- E"
        '
        'lblP_E_10
        '
        Me.lblP_E_10.AutoSize = True
        Me.lblP_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_10.Location = New System.Drawing.Point(243, 444)
        Me.lblP_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_10.Name = "lblP_E_10"
        Me.lblP_E_10.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_10.TabIndex = 365
        Me.lblP_E_10.Text = "- E"
        '
        'lblP_E_9
        '
        Me.lblP_E_9.AutoSize = True
        Me.lblP_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_9.Location = New System.Drawing.Point(243, 396)
        Me.lblP_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_9.Name = "lblP_E_9"
        Me.lblP_E_9.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_9.TabIndex = 364
        Me.lblP_E_9.Text = "- E"
        '
        'lblP_E_8
        '
        Me.lblP_E_8.AutoSize = True
        Me.lblP_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_8.Location = New System.Drawing.Point(243, 354)
        Me.lblP_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_8.Name = "lblP_E_8"
        Me.lblP_E_8.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_8.TabIndex = 363
        Me.lblP_E_8.Text = "- E"
        '
        'lblP_E_7
        '
        Me.lblP_E_7.AutoSize = True
        Me.lblP_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_7.Location = New System.Drawing.Point(243, 309)
        Me.lblP_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_7.Name = "lblP_E_7"
        Me.lblP_E_7.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_7.TabIndex = 362
        Me.lblP_E_7.Text = "- E"
        '
        'lblP_E_6
        '
        Me.lblP_E_6.AutoSize = True
        Me.lblP_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_6.Location = New System.Drawing.Point(243, 267)
        Me.lblP_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_6.Name = "lblP_E_6"
        Me.lblP_E_6.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_6.TabIndex = 361
        Me.lblP_E_6.Text = "- E"
        '
        'lblP_E_5
        '
        Me.lblP_E_5.AutoSize = True
        Me.lblP_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_5.Location = New System.Drawing.Point(243, 221)
        Me.lblP_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_5.Name = "lblP_E_5"
        Me.lblP_E_5.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_5.TabIndex = 360
        Me.lblP_E_5.Text = "- E"
        '
        'lblP_E_4
        '
        Me.lblP_E_4.AutoSize = True
        Me.lblP_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_4.Location = New System.Drawing.Point(243, 176)
        Me.lblP_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_4.Name = "lblP_E_4"
        Me.lblP_E_4.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_4.TabIndex = 359
        Me.lblP_E_4.Text = "- E"
        '
        'lblP_E_3
        '
        Me.lblP_E_3.AutoSize = True
        Me.lblP_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_3.Location = New System.Drawing.Point(243, 131)
        Me.lblP_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_3.Name = "lblP_E_3"
        Me.lblP_E_3.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_3.TabIndex = 358
        Me.lblP_E_3.Text = "- E"
        '
        'lblP_E_2
        '
        Me.lblP_E_2.AutoSize = True
        Me.lblP_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_2.Location = New System.Drawing.Point(243, 86)
        Me.lblP_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_2.Name = "lblP_E_2"
        Me.lblP_E_2.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_2.TabIndex = 357
        Me.lblP_E_2.Text = "- E"
        '
        'lblP_E_1
        '
        Me.lblP_E_1.AutoSize = True
        Me.lblP_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_1.Location = New System.Drawing.Point(243, 42)
        Me.lblP_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_1.Name = "lblP_E_1"
        Me.lblP_E_1.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_1.TabIndex = 356
        Me.lblP_E_1.Text = "- E"
        '
        'lblPPT_N_14
        '
        Me.lblPPT_N_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_14.Location = New System.Drawing.Point(40, 612)
        Me.lblPPT_N_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_14.Name = "lblPPT_N_14"
        Me.lblPPT_N_14.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_14.TabIndex = 392
        Me.lblPPT_N_14.Text = "14,00.000"
        Me.lblPPT_N_14.Visible = False
        '
        'lblPPT_N_13
        '
        Me.lblPPT_N_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_13.Location = New System.Drawing.Point(40, 568)
        Me.lblPPT_N_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_13.Name = "lblPPT_N_13"
        Me.lblPPT_N_13.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_13.TabIndex = 391
        Me.lblPPT_N_13.Text = "13,00.000"
        Me.lblPPT_N_13.Visible = False
        '
        'lblPPT_N_12
        '
        Me.lblPPT_N_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_12.Location = New System.Drawing.Point(40, 523)
        Me.lblPPT_N_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_12.Name = "lblPPT_N_12"
        Me.lblPPT_N_12.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_12.TabIndex = 390
        Me.lblPPT_N_12.Text = "12,00.000"
        Me.lblPPT_N_12.Visible = False
        '
        'lblPPT_N_11
        '
        Me.lblPPT_N_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_11.Location = New System.Drawing.Point(40, 479)
        Me.lblPPT_N_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_11.Name = "lblPPT_N_11"
        Me.lblPPT_N_11.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_11.TabIndex = 389
        Me.lblPPT_N_11.Text = "11,00.000"
        Me.lblPPT_N_11.Visible = False
        '
        'lblPPT_N_10
        '
        Me.lblPPT_N_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_10.Location = New System.Drawing.Point(40, 435)
        Me.lblPPT_N_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_10.Name = "lblPPT_N_10"
        Me.lblPPT_N_10.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_10.TabIndex = 388
        Me.lblPPT_N_10.Text = "10,00.000"
        Me.lblPPT_N_10.Visible = False
        '
        'lblPPT_N_9
        '
        Me.lblPPT_N_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_9.Location = New System.Drawing.Point(40, 390)
        Me.lblPPT_N_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_9.Name = "lblPPT_N_9"
        Me.lblPPT_N_9.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_9.TabIndex = 387
        Me.lblPPT_N_9.Text = "9,00.000"
        Me.lblPPT_N_9.Visible = False
        '
        'lblPPT_N_8
        '
        Me.lblPPT_N_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_8.Location = New System.Drawing.Point(40, 347)
        Me.lblPPT_N_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_8.Name = "lblPPT_N_8"
        Me.lblPPT_N_8.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_8.TabIndex = 386
        Me.lblPPT_N_8.Text = "8,00.000"
        Me.lblPPT_N_8.Visible = False
        '
        'lblPPT_N_7
        '
        Me.lblPPT_N_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_7.Location = New System.Drawing.Point(40, 302)
        Me.lblPPT_N_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_7.Name = "lblPPT_N_7"
        Me.lblPPT_N_7.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_7.TabIndex = 385
        Me.lblPPT_N_7.Text = "7,00.000"
        Me.lblPPT_N_7.Visible = False
        '
        'lblPPT_N_6
        '
        Me.lblPPT_N_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_6.Location = New System.Drawing.Point(40, 258)
        Me.lblPPT_N_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_6.Name = "lblPPT_N_6"
        Me.lblPPT_N_6.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_6.TabIndex = 384
        Me.lblPPT_N_6.Text = "6,00.000"
        Me.lblPPT_N_6.Visible = False
        '
        'lblPPT_N_5
        '
        Me.lblPPT_N_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_5.Location = New System.Drawing.Point(40, 213)
        Me.lblPPT_N_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_5.Name = "lblPPT_N_5"
        Me.lblPPT_N_5.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_5.TabIndex = 383
        Me.lblPPT_N_5.Text = "5,00.000"
        Me.lblPPT_N_5.Visible = False
        '
        'lblPPT_N_4
        '
        Me.lblPPT_N_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_4.Location = New System.Drawing.Point(40, 169)
        Me.lblPPT_N_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_4.Name = "lblPPT_N_4"
        Me.lblPPT_N_4.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_4.TabIndex = 382
        Me.lblPPT_N_4.Text = "4,00.000"
        Me.lblPPT_N_4.Visible = False
        '
        'lblPPT_N_3
        '
        Me.lblPPT_N_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_3.Location = New System.Drawing.Point(40, 124)
        Me.lblPPT_N_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_3.Name = "lblPPT_N_3"
        Me.lblPPT_N_3.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_3.TabIndex = 381
        Me.lblPPT_N_3.Text = "3,00.000"
        Me.lblPPT_N_3.Visible = False
        '
        'lblPPT_N_2
        '
        Me.lblPPT_N_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_2.Location = New System.Drawing.Point(40, 79)
        Me.lblPPT_N_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_2.Name = "lblPPT_N_2"
        Me.lblPPT_N_2.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_2.TabIndex = 380
        Me.lblPPT_N_2.Text = "2,00.000"
        Me.lblPPT_N_2.Visible = False
        '
        'lblPPT_N_1
        '
        Me.lblPPT_N_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_1.Location = New System.Drawing.Point(40, 35)
        Me.lblPPT_N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_1.Name = "lblPPT_N_1"
        Me.lblPPT_N_1.Size = New System.Drawing.Size(193, 28)
        Me.lblPPT_N_1.TabIndex = 379
        Me.lblPPT_N_1.Text = "1,00.000"
        Me.lblPPT_N_1.Visible = False
        '
        'lblPPT_Name_14
        '
        Me.lblPPT_Name_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_14.Location = New System.Drawing.Point(600, 612)
        Me.lblPPT_Name_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_14.Name = "lblPPT_Name_14"
        Me.lblPPT_Name_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_14.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_14.TabIndex = 322
        Me.lblPPT_Name_14.Text = "SA-69"
        Me.lblPPT_Name_14.Visible = False
        '
        'lblPPT_Name_13
        '
        Me.lblPPT_Name_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_13.Location = New System.Drawing.Point(600, 568)
        Me.lblPPT_Name_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_13.Name = "lblPPT_Name_13"
        Me.lblPPT_Name_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_13.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_13.TabIndex = 321
        Me.lblPPT_Name_13.Text = "SA-68"
        Me.lblPPT_Name_13.Visible = False
        '
        'lblPPT_Name_12
        '
        Me.lblPPT_Name_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_12.Location = New System.Drawing.Point(600, 523)
        Me.lblPPT_Name_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_12.Name = "lblPPT_Name_12"
        Me.lblPPT_Name_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_12.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_12.TabIndex = 320
        Me.lblPPT_Name_12.Text = "SA-67"
        Me.lblPPT_Name_12.Visible = False
        '
        'lblPPT_Name_11
        '
        Me.lblPPT_Name_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_11.Location = New System.Drawing.Point(600, 479)
        Me.lblPPT_Name_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_11.Name = "lblPPT_Name_11"
        Me.lblPPT_Name_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_11.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_11.TabIndex = 319
        Me.lblPPT_Name_11.Text = "SA-66"
        Me.lblPPT_Name_11.Visible = False
        '
        'lblPPT_Name_10
        '
        Me.lblPPT_Name_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_10.Location = New System.Drawing.Point(600, 435)
        Me.lblPPT_Name_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_10.Name = "lblPPT_Name_10"
        Me.lblPPT_Name_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_10.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_10.TabIndex = 318
        Me.lblPPT_Name_10.Text = "SA-65"
        Me.lblPPT_Name_10.Visible = False
        '
        'lblPPT_Name_9
        '
        Me.lblPPT_Name_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_9.Location = New System.Drawing.Point(600, 390)
        Me.lblPPT_Name_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_9.Name = "lblPPT_Name_9"
        Me.lblPPT_Name_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_9.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_9.TabIndex = 317
        Me.lblPPT_Name_9.Text = "SA-64"
        Me.lblPPT_Name_9.Visible = False
        '
        'lblPPT_Name_8
        '
        Me.lblPPT_Name_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_8.Location = New System.Drawing.Point(600, 347)
        Me.lblPPT_Name_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_8.Name = "lblPPT_Name_8"
        Me.lblPPT_Name_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_8.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_8.TabIndex = 316
        Me.lblPPT_Name_8.Text = "SA-63"
        Me.lblPPT_Name_8.Visible = False
        '
        'lblPPT_Name_7
        '
        Me.lblPPT_Name_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_7.Location = New System.Drawing.Point(600, 302)
        Me.lblPPT_Name_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_7.Name = "lblPPT_Name_7"
        Me.lblPPT_Name_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_7.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_7.TabIndex = 315
        Me.lblPPT_Name_7.Text = "SA-62"
        Me.lblPPT_Name_7.Visible = False
        '
        'lblPPT_Name_6
        '
        Me.lblPPT_Name_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_6.Location = New System.Drawing.Point(600, 258)
        Me.lblPPT_Name_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_6.Name = "lblPPT_Name_6"
        Me.lblPPT_Name_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_6.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_6.TabIndex = 314
        Me.lblPPT_Name_6.Text = "SA-61"
        Me.lblPPT_Name_6.Visible = False
        '
        'lblPPT_Name_5
        '
        Me.lblPPT_Name_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_5.Location = New System.Drawing.Point(600, 213)
        Me.lblPPT_Name_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_5.Name = "lblPPT_Name_5"
        Me.lblPPT_Name_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_5.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_5.TabIndex = 313
        Me.lblPPT_Name_5.Text = "SA-60"
        Me.lblPPT_Name_5.Visible = False
        '
        'lblPPT_Name_4
        '
        Me.lblPPT_Name_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_4.Location = New System.Drawing.Point(600, 169)
        Me.lblPPT_Name_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_4.Name = "lblPPT_Name_4"
        Me.lblPPT_Name_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_4.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_4.TabIndex = 312
        Me.lblPPT_Name_4.Text = "SA-59"
        Me.lblPPT_Name_4.Visible = False
        '
        'lblPPT_Name_3
        '
        Me.lblPPT_Name_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_3.Location = New System.Drawing.Point(600, 124)
        Me.lblPPT_Name_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_3.Name = "lblPPT_Name_3"
        Me.lblPPT_Name_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_3.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_3.TabIndex = 311
        Me.lblPPT_Name_3.Visible = False
        '
        'lblPPT_Name_2
        '
        Me.lblPPT_Name_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_2.Location = New System.Drawing.Point(600, 79)
        Me.lblPPT_Name_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_2.Name = "lblPPT_Name_2"
        Me.lblPPT_Name_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_2.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_2.TabIndex = 310
        Me.lblPPT_Name_2.Visible = False
        '
        'lblPPT_Name_1
        '
        Me.lblPPT_Name_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_1.Location = New System.Drawing.Point(600, 35)
        Me.lblPPT_Name_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_1.Name = "lblPPT_Name_1"
        Me.lblPPT_Name_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_1.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_1.TabIndex = 308
        Me.lblPPT_Name_1.Visible = False
        '
        'lblPPT_13
        '
        Me.lblPPT_13.AutoSize = True
        Me.lblPPT_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_13.Location = New System.Drawing.Point(10, 389)
        Me.lblPPT_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_13.Name = "lblPPT_13"
        Me.lblPPT_13.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_13.TabIndex = 299
        Me.lblPPT_13.Text = "13"
        '
        'lblPPT_15
        '
        Me.lblPPT_15.AutoSize = True
        Me.lblPPT_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_15.Location = New System.Drawing.Point(10, 480)
        Me.lblPPT_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_15.Name = "lblPPT_15"
        Me.lblPPT_15.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_15.TabIndex = 309
        Me.lblPPT_15.Text = "15"
        '
        'lblPPT_14
        '
        Me.lblPPT_14.AutoSize = True
        Me.lblPPT_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_14.Location = New System.Drawing.Point(10, 435)
        Me.lblPPT_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_14.Name = "lblPPT_14"
        Me.lblPPT_14.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_14.TabIndex = 308
        Me.lblPPT_14.Text = "14"
        '
        'lblPPT_12
        '
        Me.lblPPT_12.AutoSize = True
        Me.lblPPT_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_12.Location = New System.Drawing.Point(10, 347)
        Me.lblPPT_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_12.Name = "lblPPT_12"
        Me.lblPPT_12.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_12.TabIndex = 307
        Me.lblPPT_12.Text = "12"
        '
        'lblPPT_11
        '
        Me.lblPPT_11.AutoSize = True
        Me.lblPPT_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_11.Location = New System.Drawing.Point(10, 302)
        Me.lblPPT_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_11.Name = "lblPPT_11"
        Me.lblPPT_11.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_11.TabIndex = 306
        Me.lblPPT_11.Text = "11"
        '
        'lblPPT_10
        '
        Me.lblPPT_10.AutoSize = True
        Me.lblPPT_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_10.Location = New System.Drawing.Point(10, 258)
        Me.lblPPT_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_10.Name = "lblPPT_10"
        Me.lblPPT_10.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_10.TabIndex = 305
        Me.lblPPT_10.Text = "10"
        '
        'lblPPT_9
        '
        Me.lblPPT_9.AutoSize = True
        Me.lblPPT_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_9.Location = New System.Drawing.Point(20, 213)
        Me.lblPPT_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_9.Name = "lblPPT_9"
        Me.lblPPT_9.Size = New System.Drawing.Size(18, 27)
        Me.lblPPT_9.TabIndex = 304
        Me.lblPPT_9.Text = "9"
        '
        'lblPPT_8
        '
        Me.lblPPT_8.AutoSize = True
        Me.lblPPT_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_8.Location = New System.Drawing.Point(20, 169)
        Me.lblPPT_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_8.Name = "lblPPT_8"
        Me.lblPPT_8.Size = New System.Drawing.Size(18, 27)
        Me.lblPPT_8.TabIndex = 303
        Me.lblPPT_8.Text = "8"
        '
        'lblPPT_7
        '
        Me.lblPPT_7.AutoSize = True
        Me.lblPPT_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_7.Location = New System.Drawing.Point(20, 124)
        Me.lblPPT_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_7.Name = "lblPPT_7"
        Me.lblPPT_7.Size = New System.Drawing.Size(18, 27)
        Me.lblPPT_7.TabIndex = 302
        Me.lblPPT_7.Text = "7"
        '
        'lblPPT_6
        '
        Me.lblPPT_6.AutoSize = True
        Me.lblPPT_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_6.Location = New System.Drawing.Point(20, 79)
        Me.lblPPT_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_6.Name = "lblPPT_6"
        Me.lblPPT_6.Size = New System.Drawing.Size(18, 27)
        Me.lblPPT_6.TabIndex = 301
        Me.lblPPT_6.Text = "6"
        '
        'lblPPT_5
        '
        Me.lblPPT_5.AutoSize = True
        Me.lblPPT_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_5.Location = New System.Drawing.Point(20, 35)
        Me.lblPPT_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_5.Name = "lblPPT_5"
        Me.lblPPT_5.Size = New System.Drawing.Size(18, 27)
        Me.lblPPT_5.TabIndex = 300
        Me.lblPPT_5.Text = "5"
        '
        'lblPPT_4
        '
        Me.lblPPT_4.AutoSize = True
        Me.lblPPT_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_4.Location = New System.Drawing.Point(10, 657)
        Me.lblPPT_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_4.Name = "lblPPT_4"
        Me.lblPPT_4.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_4.TabIndex = 243
        Me.lblPPT_4.Text = "4:"
        '
        'lblPPT_3
        '
        Me.lblPPT_3.AutoSize = True
        Me.lblPPT_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_3.Location = New System.Drawing.Point(10, 612)
        Me.lblPPT_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_3.Name = "lblPPT_3"
        Me.lblPPT_3.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_3.TabIndex = 298
        Me.lblPPT_3.Text = "3:"
        '
        'lblPPT_2
        '
        Me.lblPPT_2.AutoSize = True
        Me.lblPPT_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_2.Location = New System.Drawing.Point(10, 567)
        Me.lblPPT_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_2.Name = "lblPPT_2"
        Me.lblPPT_2.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_2.TabIndex = 297
        Me.lblPPT_2.Text = "2:"
        '
        'lblPPT_1
        '
        Me.lblPPT_1.AutoSize = True
        Me.lblPPT_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_1.Location = New System.Drawing.Point(10, 523)
        Me.lblPPT_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_1.Name = "lblPPT_1"
        Me.lblPPT_1.Size = New System.Drawing.Size(28, 27)
        Me.lblPPT_1.TabIndex = 296
        Me.lblPPT_1.Text = "1:"
        '
        'btnPPT_8
        '
        Me.btnPPT_8.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_8.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_8.Location = New System.Drawing.Point(876, 338)
        Me.btnPPT_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_8.Name = "btnPPT_8"
        Me.btnPPT_8.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_8.TabIndex = 307
        Me.btnPPT_8.Text = "Change 63"
        Me.btnPPT_8.UseVisualStyleBackColor = False
        '
        'btnPPT_7
        '
        Me.btnPPT_7.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_7.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_7.Location = New System.Drawing.Point(876, 293)
        Me.btnPPT_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_7.Name = "btnPPT_7"
        Me.btnPPT_7.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_7.TabIndex = 306
        Me.btnPPT_7.Text = "Change 62"
        Me.btnPPT_7.UseVisualStyleBackColor = False
        '
        'btnPPT_6
        '
        Me.btnPPT_6.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_6.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_6.Location = New System.Drawing.Point(876, 250)
        Me.btnPPT_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_6.Name = "btnPPT_6"
        Me.btnPPT_6.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_6.TabIndex = 305
        Me.btnPPT_6.Text = "Change 61"
        Me.btnPPT_6.UseVisualStyleBackColor = False
        '
        'btnPPT_5
        '
        Me.btnPPT_5.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_5.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_5.Location = New System.Drawing.Point(876, 204)
        Me.btnPPT_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_5.Name = "btnPPT_5"
        Me.btnPPT_5.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_5.TabIndex = 304
        Me.btnPPT_5.Text = "Change 60"
        Me.btnPPT_5.UseVisualStyleBackColor = False
        '
        'btnPPT_4
        '
        Me.btnPPT_4.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_4.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_4.Location = New System.Drawing.Point(876, 160)
        Me.btnPPT_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_4.Name = "btnPPT_4"
        Me.btnPPT_4.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_4.TabIndex = 303
        Me.btnPPT_4.Text = "Change 59"
        Me.btnPPT_4.UseVisualStyleBackColor = False
        '
        'btnPPT_3
        '
        Me.btnPPT_3.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_3.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_3.Location = New System.Drawing.Point(876, 114)
        Me.btnPPT_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_3.Name = "btnPPT_3"
        Me.btnPPT_3.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_3.TabIndex = 302
        Me.btnPPT_3.Text = "Change 58"
        Me.btnPPT_3.UseVisualStyleBackColor = False
        '
        'btnPPT_2
        '
        Me.btnPPT_2.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_2.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_2.Location = New System.Drawing.Point(876, 69)
        Me.btnPPT_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_2.Name = "btnPPT_2"
        Me.btnPPT_2.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_2.TabIndex = 301
        Me.btnPPT_2.Text = "Change 57"
        Me.btnPPT_2.UseVisualStyleBackColor = False
        '
        'btnPPT_1
        '
        Me.btnPPT_1.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_1.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_1.Location = New System.Drawing.Point(876, 25)
        Me.btnPPT_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_1.Name = "btnPPT_1"
        Me.btnPPT_1.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_1.TabIndex = 300
        Me.btnPPT_1.Text = "Change 56"
        Me.btnPPT_1.UseVisualStyleBackColor = False
        '
        'cntDTC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
