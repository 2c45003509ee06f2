Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        'btnPPT_11
        '
        Me.btnPPT_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_11.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_11.Location = New System.Drawing.Point(876, 471)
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
        Me.lblPPT_N_15.Location = New System.Drawing.Point(128, 657)
        Me.lblPPT_N_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_15.Name = "lblPPT_N_15"
        Me.lblPPT_N_15.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_15.TabIndex = 257
        Me.lblPPT_N_15.Text = "00,00.000"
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
        Me.lblPPT_T_14.TabIndex = 432
        Me.lblPPT_T_14.Text = "Type:"
        '
        'btnPPT_10
        '
        Me.btnPPT_10.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_10.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_10.Location = New System.Drawing.Point(876, 426)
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
        Me.lblPPT_RNG_11.Location = New System.Drawing.Point(424, 478)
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
        Me.lblPPT_T_13.TabIndex = 431
        Me.lblPPT_T_13.Text = "Type:"
        '
        'btnPPT_9
        '
        Me.btnPPT_9.BackColor = System.Drawing.Color.Silver
        Me.btnPPT_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPPT_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPPT_9.ForeColor = System.Drawing.Color.Black
        Me.btnPPT_9.Location = New System.Drawing.Point(876, 382)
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
        Me.lblPPT_T_12.TabIndex = 430
        Me.lblPPT_T_12.Text = "Type:"
        '
        'lblPPT_RNG_10
        '
        Me.lblPPT_RNG_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_10.Location = New System.Drawing.Point(424, 434)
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
        Me.lblPPT_T_11.Location = New System.Drawing.Point(537, 478)
        Me.lblPPT_T_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_11.Name = "lblPPT_T_11"
        Me.lblPPT_T_11.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_11.TabIndex = 429
        Me.lblPPT_T_11.Text = "Type:"
        '
        'lblPPT_T_10
        '
        Me.lblPPT_T_10.AutoSize = True
        Me.lblPPT_T_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_10.Location = New System.Drawing.Point(537, 434)
        Me.lblPPT_T_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_10.Name = "lblPPT_T_10"
        Me.lblPPT_T_10.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_10.TabIndex = 428
        Me.lblPPT_T_10.Text = "Type:"
        '
        'lblPPT_RNG_9
        '
        Me.lblPPT_RNG_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_9.Location = New System.Drawing.Point(424, 389)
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
        Me.lblPPT_T_9.Location = New System.Drawing.Point(537, 389)
        Me.lblPPT_T_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_9.Name = "lblPPT_T_9"
        Me.lblPPT_T_9.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_9.TabIndex = 427
        Me.lblPPT_T_9.Text = "Type:"
        '
        'lblPPT_T_8
        '
        Me.lblPPT_T_8.AutoSize = True
        Me.lblPPT_T_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_8.Location = New System.Drawing.Point(537, 343)
        Me.lblPPT_T_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_8.Name = "lblPPT_T_8"
        Me.lblPPT_T_8.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_8.TabIndex = 426
        Me.lblPPT_T_8.Text = "Type:"
        '
        'lblPPT_RNG_8
        '
        Me.lblPPT_RNG_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_8.Location = New System.Drawing.Point(424, 343)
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
        Me.lblPPT_T_7.Location = New System.Drawing.Point(537, 298)
        Me.lblPPT_T_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_7.Name = "lblPPT_T_7"
        Me.lblPPT_T_7.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_7.TabIndex = 425
        Me.lblPPT_T_7.Text = "Type:"
        '
        'lblPPT_T_6
        '
        Me.lblPPT_T_6.AutoSize = True
        Me.lblPPT_T_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_6.Location = New System.Drawing.Point(537, 254)
        Me.lblPPT_T_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_6.Name = "lblPPT_T_6"
        Me.lblPPT_T_6.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_6.TabIndex = 424
        Me.lblPPT_T_6.Text = "Type:"
        '
        'lblPPT_RNG_7
        '
        Me.lblPPT_RNG_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_7.Location = New System.Drawing.Point(424, 298)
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
        Me.lblPPT_T_5.Location = New System.Drawing.Point(537, 209)
        Me.lblPPT_T_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_5.Name = "lblPPT_T_5"
        Me.lblPPT_T_5.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_5.TabIndex = 423
        Me.lblPPT_T_5.Text = "Type:"
        '
        'lblPPT_T_4
        '
        Me.lblPPT_T_4.AutoSize = True
        Me.lblPPT_T_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_4.Location = New System.Drawing.Point(537, 165)
        Me.lblPPT_T_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_4.Name = "lblPPT_T_4"
        Me.lblPPT_T_4.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_4.TabIndex = 422
        Me.lblPPT_T_4.Text = "Type:"
        '
        'lblPPT_RNG_6
        '
        Me.lblPPT_RNG_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_6.Location = New System.Drawing.Point(424, 254)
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
        Me.lblPPT_T_3.Location = New System.Drawing.Point(537, 120)
        Me.lblPPT_T_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_3.Name = "lblPPT_T_3"
        Me.lblPPT_T_3.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_3.TabIndex = 421
        Me.lblPPT_T_3.Text = "Type:"
        '
        'lblPPT_T_2
        '
        Me.lblPPT_T_2.AutoSize = True
        Me.lblPPT_T_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_T_2.Location = New System.Drawing.Point(537, 75)
        Me.lblPPT_T_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_2.Name = "lblPPT_T_2"
        Me.lblPPT_T_2.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_2.TabIndex = 420
        Me.lblPPT_T_2.Text = "Type:"
        '
        'lblPPT_RNG_5
        '
        Me.lblPPT_RNG_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_5.Location = New System.Drawing.Point(424, 209)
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
        Me.lblPPT_T_1.Location = New System.Drawing.Point(537, 31)
        Me.lblPPT_T_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_T_1.Name = "lblPPT_T_1"
        Me.lblPPT_T_1.Size = New System.Drawing.Size(71, 27)
        Me.lblPPT_T_1.TabIndex = 419
        Me.lblPPT_T_1.Text = "Type:"
        '
        'lblPPT_E_14
        '
        Me.lblPPT_E_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_14.Location = New System.Drawing.Point(282, 612)
        Me.lblPPT_E_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_14.Name = "lblPPT_E_14"
        Me.lblPPT_E_14.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_14.TabIndex = 408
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
        Me.lblPPT_E_13.TabIndex = 407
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
        Me.lblPPT_RNG_15.TabIndex = 433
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
        Me.lblPPT_E_12.TabIndex = 406
        Me.lblPPT_E_12.Text = "000,00.000"
        Me.lblPPT_E_12.Visible = False
        '
        'lblPPT_E_11
        '
        Me.lblPPT_E_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_11.Location = New System.Drawing.Point(282, 478)
        Me.lblPPT_E_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_11.Name = "lblPPT_E_11"
        Me.lblPPT_E_11.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_11.TabIndex = 405
        Me.lblPPT_E_11.Text = "000,00.000"
        Me.lblPPT_E_11.Visible = False
        '
        'lblPPT_E_10
        '
        Me.lblPPT_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_10.Location = New System.Drawing.Point(282, 434)
        Me.lblPPT_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_10.Name = "lblPPT_E_10"
        Me.lblPPT_E_10.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_10.TabIndex = 404
        Me.lblPPT_E_10.Text = "000,00.000"
        Me.lblPPT_E_10.Visible = False
        '
        'lblPPT_E_9
        '
        Me.lblPPT_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_9.Location = New System.Drawing.Point(282, 389)
        Me.lblPPT_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_9.Name = "lblPPT_E_9"
        Me.lblPPT_E_9.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_9.TabIndex = 403
        Me.lblPPT_E_9.Text = "000,00.000"
        Me.lblPPT_E_9.Visible = False
        '
        'lblPPT_E_8
        '
        Me.lblPPT_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_8.Location = New System.Drawing.Point(282, 343)
        Me.lblPPT_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_8.Name = "lblPPT_E_8"
        Me.lblPPT_E_8.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_8.TabIndex = 402
        Me.lblPPT_E_8.Text = "000,00.000"
        Me.lblPPT_E_8.Visible = False
        '
        'lblPPT_E_7
        '
        Me.lblPPT_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_7.Location = New System.Drawing.Point(282, 298)
        Me.lblPPT_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_7.Name = "lblPPT_E_7"
        Me.lblPPT_E_7.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_7.TabIndex = 401
        Me.lblPPT_E_7.Text = "000,00.000"
        Me.lblPPT_E_7.Visible = False
        '
        'lblPPT_RNG_4
        '
        Me.lblPPT_RNG_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_4.Location = New System.Drawing.Point(424, 165)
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
        Me.lblPPT_E_6.Location = New System.Drawing.Point(282, 254)
        Me.lblPPT_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_6.Name = "lblPPT_E_6"
        Me.lblPPT_E_6.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_6.TabIndex = 400
        Me.lblPPT_E_6.Text = "000,00.000"
        Me.lblPPT_E_6.Visible = False
        '
        'lblPPT_RNG_1
        '
        Me.lblPPT_RNG_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_1.Location = New System.Drawing.Point(424, 31)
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
        Me.lblPPT_RNG_3.Location = New System.Drawing.Point(424, 120)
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
        Me.lblPPT_E_5.Location = New System.Drawing.Point(282, 209)
        Me.lblPPT_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_5.Name = "lblPPT_E_5"
        Me.lblPPT_E_5.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_5.TabIndex = 399
        Me.lblPPT_E_5.Text = "000,00.000"
        Me.lblPPT_E_5.Visible = False
        '
        'lblPPT_RNG_2
        '
        Me.lblPPT_RNG_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_RNG_2.Location = New System.Drawing.Point(424, 75)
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
        Me.lblPPT_E_4.Location = New System.Drawing.Point(282, 165)
        Me.lblPPT_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_4.Name = "lblPPT_E_4"
        Me.lblPPT_E_4.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_4.TabIndex = 398
        Me.lblPPT_E_4.Text = "000,00.000"
        Me.lblPPT_E_4.Visible = False
        '
        'lblPPT_E_3
        '
        Me.lblPPT_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_3.Location = New System.Drawing.Point(282, 120)
        Me.lblPPT_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_3.Name = "lblPPT_E_3"
        Me.lblPPT_E_3.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_3.TabIndex = 397
        Me.lblPPT_E_3.Text = "000,00.000"
        Me.lblPPT_E_3.Visible = False
        '
        'lblPPT_E_2
        '
        Me.lblPPT_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_2.Location = New System.Drawing.Point(282, 75)
        Me.lblPPT_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_2.Name = "lblPPT_E_2"
        Me.lblPPT_E_2.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_2.TabIndex = 396
        Me.lblPPT_E_2.Text = "000,00.000"
        Me.lblPPT_E_2.Visible = False
        '
        'lblPPT_E_1
        '
        Me.lblPPT_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_E_1.Location = New System.Drawing.Point(282, 31)
        Me.lblPPT_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_E_1.Name = "lblPPT_E_1"
        Me.lblPPT_E_1.Size = New System.Drawing.Size(132, 28)
        Me.lblPPT_E_1.TabIndex = 395
        Me.lblPPT_E_1.Text = "000,00.000"
        Me.lblPPT_E_1.Visible = False
        '
        'lblP_E_14
        '
        Me.lblP_E_14.AutoSize = True
        Me.lblP_E_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_14.Location = New System.Drawing.Point(243, 612)
        Me.lblP_E_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_14.Name = "lblP_E_14"
        Me.lblP_E_14.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_14.TabIndex = 384
        Me.lblP_E_14.Text = "- E"
        '
        'lblP_E_13
        '
        Me.lblP_E_13.AutoSize = True
        Me.lblP_E_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_13.Location = New System.Drawing.Point(243, 568)
        Me.lblP_E_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_13.Name = "lblP_E_13"
        Me.lblP_E_13.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_13.TabIndex = 383
        Me.lblP_E_13.Text = "- E"
        '
        'lblP_E_12
        '
        Me.lblP_E_12.AutoSize = True
        Me.lblP_E_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_12.Location = New System.Drawing.Point(243, 523)
        Me.lblP_E_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_12.Name = "lblP_E_12"
        Me.lblP_E_12.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_12.TabIndex = 382
        Me.lblP_E_12.Text = "- E"
        '
        'lblP_E_11
        '
        Me.lblP_E_11.AutoSize = True
        Me.lblP_E_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_11.Location = New System.Drawing.Point(243, 478)
        Me.lblP_E_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_11.Name = "lblP_E_11"
        Me.lblP_E_11.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_11.TabIndex = 381
        Me.lblP_E_11.Text = "- E"
        '
        'lblP_E_10
        '
        Me.lblP_E_10.AutoSize = True
        Me.lblP_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_10.Location = New System.Drawing.Point(243, 434)
        Me.lblP_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_10.Name = "lblP_E_10"
        Me.lblP_E_10.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_10.TabIndex = 380
        Me.lblP_E_10.Text = "- E"
        '
        'lblP_E_9
        '
        Me.lblP_E_9.AutoSize = True
        Me.lblP_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_9.Location = New System.Drawing.Point(243, 389)
        Me.lblP_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_9.Name = "lblP_E_9"
        Me.lblP_E_9.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_9.TabIndex = 379
        Me.lblP_E_9.Text = "- E"
        '
        'lblP_E_8
        '
        Me.lblP_E_8.AutoSize = True
        Me.lblP_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_8.Location = New System.Drawing.Point(243, 343)
        Me.lblP_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_8.Name = "lblP_E_8"
        Me.lblP_E_8.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_8.TabIndex = 378
        Me.lblP_E_8.Text = "- E"
        '
        'lblP_E_7
        '
        Me.lblP_E_7.AutoSize = True
        Me.lblP_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_7.Location = New System.Drawing.Point(243, 298)
        Me.lblP_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_7.Name = "lblP_E_7"
        Me.lblP_E_7.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_7.TabIndex = 377
        Me.lblP_E_7.Text = "- E"
        '
        'lblP_E_6
        '
        Me.lblP_E_6.AutoSize = True
        Me.lblP_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_6.Location = New System.Drawing.Point(243, 254)
        Me.lblP_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_6.Name = "lblP_E_6"
        Me.lblP_E_6.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_6.TabIndex = 376
        Me.lblP_E_6.Text = "- E"
        '
        'lblP_E_5
        '
        Me.lblP_E_5.AutoSize = True
        Me.lblP_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_5.Location = New System.Drawing.Point(243, 209)
        Me.lblP_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_5.Name = "lblP_E_5"
        Me.lblP_E_5.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_5.TabIndex = 375
        Me.lblP_E_5.Text = "- E"
        '
        'lblP_E_4
        '
        Me.lblP_E_4.AutoSize = True
        Me.lblP_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_4.Location = New System.Drawing.Point(243, 165)
        Me.lblP_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_4.Name = "lblP_E_4"
        Me.lblP_E_4.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_4.TabIndex = 374
        Me.lblP_E_4.Text = "- E"
        '
        'lblP_E_3
        '
        Me.lblP_E_3.AutoSize = True
        Me.lblP_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_3.Location = New System.Drawing.Point(243, 120)
        Me.lblP_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_3.Name = "lblP_E_3"
        Me.lblP_E_3.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_3.TabIndex = 373
        Me.lblP_E_3.Text = "- E"
        '
        'lblP_E_2
        '
        Me.lblP_E_2.AutoSize = True
        Me.lblP_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_2.Location = New System.Drawing.Point(243, 75)
        Me.lblP_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_2.Name = "lblP_E_2"
        Me.lblP_E_2.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_2.TabIndex = 372
        Me.lblP_E_2.Text = "- E"
        '
        'lblP_E_1
        '
        Me.lblP_E_1.AutoSize = True
        Me.lblP_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_E_1.Location = New System.Drawing.Point(243, 31)
        Me.lblP_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblP_E_1.Name = "lblP_E_1"
        Me.lblP_E_1.Size = New System.Drawing.Size(43, 27)
        Me.lblP_E_1.TabIndex = 371
        Me.lblP_E_1.Text = "- E"
        '
        'lblPPT_N_14
        '
        Me.lblPPT_N_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_14.Location = New System.Drawing.Point(128, 612)
        Me.lblPPT_N_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_14.Name = "lblPPT_N_14"
        Me.lblPPT_N_14.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_14.TabIndex = 360
        Me.lblPPT_N_14.Text = "00,00.000"
        Me.lblPPT_N_14.Visible = False
        '
        'lblPPT_N_13
        '
        Me.lblPPT_N_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_13.Location = New System.Drawing.Point(128, 568)
        Me.lblPPT_N_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_13.Name = "lblPPT_N_13"
        Me.lblPPT_N_13.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_13.TabIndex = 359
        Me.lblPPT_N_13.Text = "00,00.000"
        Me.lblPPT_N_13.Visible = False
        '
        'lblPPT_N_12
        '
        Me.lblPPT_N_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_12.Location = New System.Drawing.Point(128, 523)
        Me.lblPPT_N_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_12.Name = "lblPPT_N_12"
        Me.lblPPT_N_12.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_12.TabIndex = 358
        Me.lblPPT_N_12.Text = "00,00.000"
        Me.lblPPT_N_12.Visible = False
        '
        'lblPPT_N_11
        '
        Me.lblPPT_N_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_11.Location = New System.Drawing.Point(128, 478)
        Me.lblPPT_N_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_11.Name = "lblPPT_N_11"
        Me.lblPPT_N_11.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_11.TabIndex = 357
        Me.lblPPT_N_11.Text = "00,00.000"
        Me.lblPPT_N_11.Visible = False
        '
        'lblPPT_N_10
        '
        Me.lblPPT_N_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_10.Location = New System.Drawing.Point(128, 434)
        Me.lblPPT_N_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_10.Name = "lblPPT_N_10"
        Me.lblPPT_N_10.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_10.TabIndex = 356
        Me.lblPPT_N_10.Text = "00,00.000"
        Me.lblPPT_N_10.Visible = False
        '
        'lblPPT_N_9
        '
        Me.lblPPT_N_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_9.Location = New System.Drawing.Point(128, 389)
        Me.lblPPT_N_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_9.Name = "lblPPT_N_9"
        Me.lblPPT_N_9.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_9.TabIndex = 355
        Me.lblPPT_N_9.Text = "00,00.000"
        Me.lblPPT_N_9.Visible = False
        '
        'lblPPT_N_8
        '
        Me.lblPPT_N_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_8.Location = New System.Drawing.Point(128, 343)
        Me.lblPPT_N_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_8.Name = "lblPPT_N_8"
        Me.lblPPT_N_8.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_8.TabIndex = 354
        Me.lblPPT_N_8.Text = "00,00.000"
        Me.lblPPT_N_8.Visible = False
        '
        'lblPPT_N_7
        '
        Me.lblPPT_N_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_7.Location = New System.Drawing.Point(128, 298)
        Me.lblPPT_N_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_7.Name = "lblPPT_N_7"
        Me.lblPPT_N_7.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_7.TabIndex = 353
        Me.lblPPT_N_7.Text = "00,00.000"
        Me.lblPPT_N_7.Visible = False
        '
        'lblPPT_N_6
        '
        Me.lblPPT_N_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_6.Location = New System.Drawing.Point(128, 254)
        Me.lblPPT_N_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_6.Name = "lblPPT_N_6"
        Me.lblPPT_N_6.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_6.TabIndex = 352
        Me.lblPPT_N_6.Text = "00,00.000"
        Me.lblPPT_N_6.Visible = False
        '
        'lblPPT_N_5
        '
        Me.lblPPT_N_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_5.Location = New System.Drawing.Point(128, 209)
        Me.lblPPT_N_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_5.Name = "lblPPT_N_5"
        Me.lblPPT_N_5.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_5.TabIndex = 351
        Me.lblPPT_N_5.Text = "00,00.000"
        Me.lblPPT_N_5.Visible = False
        '
        'lblPPT_N_4
        '
        Me.lblPPT_N_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_4.Location = New System.Drawing.Point(128, 165)
        Me.lblPPT_N_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_4.Name = "lblPPT_N_4"
        Me.lblPPT_N_4.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_4.TabIndex = 350
        Me.lblPPT_N_4.Text = "00,00.000"
        Me.lblPPT_N_4.Visible = False
        '
        'lblPPT_N_3
        '
        Me.lblPPT_N_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_3.Location = New System.Drawing.Point(128, 120)
        Me.lblPPT_N_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_3.Name = "lblPPT_N_3"
        Me.lblPPT_N_3.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_3.TabIndex = 349
        Me.lblPPT_N_3.Text = "00,00.000"
        Me.lblPPT_N_3.Visible = False
        '
        'lblPPT_N_2
        '
        Me.lblPPT_N_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_2.Location = New System.Drawing.Point(128, 75)
        Me.lblPPT_N_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_2.Name = "lblPPT_N_2"
        Me.lblPPT_N_2.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_2.TabIndex = 348
        Me.lblPPT_N_2.Text = "00,00.000"
        Me.lblPPT_N_2.Visible = False
        '
        'lblPPT_N_1
        '
        Me.lblPPT_N_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_N_1.Location = New System.Drawing.Point(128, 31)
        Me.lblPPT_N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_N_1.Name = "lblPPT_N_1"
        Me.lblPPT_N_1.Size = New System.Drawing.Size(120, 28)
        Me.lblPPT_N_1.TabIndex = 347
        Me.lblPPT_N_1.Text = "00,00.000"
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
        Me.lblPPT_Name_14.TabIndex = 337
        Me.lblPPT_Name_14.Text = "SA-14"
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
        Me.lblPPT_Name_13.TabIndex = 336
        Me.lblPPT_Name_13.Text = "SA-13"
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
        Me.lblPPT_Name_12.TabIndex = 335
        Me.lblPPT_Name_12.Text = "SA-12"
        Me.lblPPT_Name_12.Visible = False
        '
        'lblPPT_Name_11
        '
        Me.lblPPT_Name_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_11.Location = New System.Drawing.Point(600, 478)
        Me.lblPPT_Name_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_11.Name = "lblPPT_Name_11"
        Me.lblPPT_Name_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_11.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_11.TabIndex = 334
        Me.lblPPT_Name_11.Text = "SA-11"
        Me.lblPPT_Name_11.Visible = False
        '
        'lblPPT_Name_10
        '
        Me.lblPPT_Name_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_10.Location = New System.Drawing.Point(600, 434)
        Me.lblPPT_Name_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_10.Name = "lblPPT_Name_10"
        Me.lblPPT_Name_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_10.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_10.TabIndex = 333
        Me.lblPPT_Name_10.Text = "SA-10"
        Me.lblPPT_Name_10.Visible = False
        '
        'lblPPT_Name_9
        '
        Me.lblPPT_Name_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_9.Location = New System.Drawing.Point(600, 389)
        Me.lblPPT_Name_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_9.Name = "lblPPT_Name_9"
        Me.lblPPT_Name_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_9.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_9.TabIndex = 332
        Me.lblPPT_Name_9.Text = "SA-9"
        Me.lblPPT_Name_9.Visible = False
        '
        'lblPPT_Name_8
        '
        Me.lblPPT_Name_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_8.Location = New System.Drawing.Point(600, 343)
        Me.lblPPT_Name_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_8.Name = "lblPPT_Name_8"
        Me.lblPPT_Name_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_8.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_8.TabIndex = 331
        Me.lblPPT_Name_8.Text = "SA-8"
        Me.lblPPT_Name_8.Visible = False
        '
        'lblPPT_Name_7
        '
        Me.lblPPT_Name_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_7.Location = New System.Drawing.Point(600, 298)
        Me.lblPPT_Name_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_7.Name = "lblPPT_Name_7"
        Me.lblPPT_Name_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_7.Size = New System.Drawing.Size(270, 31)
    End Sub

End Class
