Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lblAction11
        '
        Me.lblAction11.Visible = False
        '
        'lblAction10
        '
        Me.lblAction10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction10.Location = New System.Drawing.Point(580, 363)
        Me.lblAction10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction10.Name = "lblAction10"
        Me.lblAction10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction10.Size = New System.Drawing.Size(195, 31)
        Me.lblAction10.TabIndex = 452
        Me.lblAction10.Text = "8888888888888"
        Me.lblAction10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction10.Visible = False
        '
        'lblAction9
        '
        Me.lblAction9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction9.Location = New System.Drawing.Point(580, 326)
        Me.lblAction9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction9.Name = "lblAction9"
        Me.lblAction9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction9.Size = New System.Drawing.Size(195, 31)
        Me.lblAction9.TabIndex = 451
        Me.lblAction9.Text = "8888888888888"
        Me.lblAction9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction9.Visible = False
        '
        'lblAction8
        '
        Me.lblAction8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction8.Location = New System.Drawing.Point(580, 289)
        Me.lblAction8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction8.Name = "lblAction8"
        Me.lblAction8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction8.Size = New System.Drawing.Size(195, 31)
        Me.lblAction8.TabIndex = 450
        Me.lblAction8.Text = "8888888888888"
        Me.lblAction8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction8.Visible = False
        '
        'lblAction7
        '
        Me.lblAction7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction7.Location = New System.Drawing.Point(580, 252)
        Me.lblAction7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction7.Name = "lblAction7"
        Me.lblAction7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction7.Size = New System.Drawing.Size(195, 31)
        Me.lblAction7.TabIndex = 449
        Me.lblAction7.Text = "8888888888888"
        Me.lblAction7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction7.Visible = False
        '
        'lblAction6
        '
        Me.lblAction6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction6.Location = New System.Drawing.Point(580, 215)
        Me.lblAction6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction6.Name = "lblAction6"
        Me.lblAction6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction6.Size = New System.Drawing.Size(195, 31)
        Me.lblAction6.TabIndex = 448
        Me.lblAction6.Text = "8888888888888"
        Me.lblAction6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction6.Visible = False
        '
        'lblAction5
        '
        Me.lblAction5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction5.Location = New System.Drawing.Point(580, 178)
        Me.lblAction5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction5.Name = "lblAction5"
        Me.lblAction5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction5.Size = New System.Drawing.Size(195, 31)
        Me.lblAction5.TabIndex = 447
        Me.lblAction5.Text = "8888888888888"
        Me.lblAction5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction5.Visible = False
        '
        'lblAction4
        '
        Me.lblAction4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction4.Location = New System.Drawing.Point(580, 142)
        Me.lblAction4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction4.Name = "lblAction4"
        Me.lblAction4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction4.Size = New System.Drawing.Size(195, 31)
        Me.lblAction4.TabIndex = 446
        Me.lblAction4.Text = "8888888888888"
        Me.lblAction4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction4.Visible = False
        '
        'lblAction3
        '
        Me.lblAction3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction3.Location = New System.Drawing.Point(580, 105)
        Me.lblAction3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction3.Name = "lblAction3"
        Me.lblAction3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction3.Size = New System.Drawing.Size(195, 31)
        Me.lblAction3.TabIndex = 445
        Me.lblAction3.Text = "8888888888888"
        Me.lblAction3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction3.Visible = False
        '
        'lblAction2
        '
        Me.lblAction2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction2.Location = New System.Drawing.Point(580, 68)
        Me.lblAction2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction2.Name = "lblAction2"
        Me.lblAction2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction2.Size = New System.Drawing.Size(195, 31)
        Me.lblAction2.TabIndex = 444
        Me.lblAction2.Text = "8888888888888"
        Me.lblAction2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction2.Visible = False
        '
        'lblAction1
        '
        Me.lblAction1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction1.Location = New System.Drawing.Point(580, 31)
        Me.lblAction1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAction1.Name = "lblAction1"
        Me.lblAction1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAction1.Size = New System.Drawing.Size(195, 31)
        Me.lblAction1.TabIndex = 443
        Me.lblAction1.Text = "8888888888888"
        Me.lblAction1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAction1.Visible = False
        '
        'btnChange_24
        '
        Me.btnChange_24.BackColor = System.Drawing.Color.Silver
        Me.btnChange_24.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_24.ForeColor = System.Drawing.Color.Black
        Me.btnChange_24.Location = New System.Drawing.Point(876, 875)
        Me.btnChange_24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_24.Name = "btnChange_24"
        Me.btnChange_24.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_24.TabIndex = 322
        Me.btnChange_24.Text = "Change 24"
        Me.btnChange_24.UseVisualStyleBackColor = False
        '
        'btnChange_23
        '
        Me.btnChange_23.BackColor = System.Drawing.Color.Silver
        Me.btnChange_23.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_23.ForeColor = System.Drawing.Color.Black
        Me.btnChange_23.Location = New System.Drawing.Point(876, 838)
        Me.btnChange_23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_23.Name = "btnChange_23"
        Me.btnChange_23.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_23.TabIndex = 321
        Me.btnChange_23.Text = "Change 23"
        Me.btnChange_23.UseVisualStyleBackColor = False
        '
        'btnChange_22
        '
        Me.btnChange_22.BackColor = System.Drawing.Color.Silver
        Me.btnChange_22.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_22.ForeColor = System.Drawing.Color.Black
        Me.btnChange_22.Location = New System.Drawing.Point(876, 802)
        Me.btnChange_22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_22.Name = "btnChange_22"
        Me.btnChange_22.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_22.TabIndex = 320
        Me.btnChange_22.Text = "Change 22"
        Me.btnChange_22.UseVisualStyleBackColor = False
        '
        'btnChange_21
        '
        Me.btnChange_21.BackColor = System.Drawing.Color.Silver
        Me.btnChange_21.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_21.ForeColor = System.Drawing.Color.Black
        Me.btnChange_21.Location = New System.Drawing.Point(876, 765)
        Me.btnChange_21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_21.Name = "btnChange_21"
        Me.btnChange_21.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_21.TabIndex = 319
        Me.btnChange_21.Text = "Change 21"
        Me.btnChange_21.UseVisualStyleBackColor = False
        '
        'btnChange_20
        '
        Me.btnChange_20.BackColor = System.Drawing.Color.Silver
        Me.btnChange_20.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_20.ForeColor = System.Drawing.Color.Black
        Me.btnChange_20.Location = New System.Drawing.Point(876, 728)
        Me.btnChange_20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_20.Name = "btnChange_20"
        Me.btnChange_20.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_20.TabIndex = 318
        Me.btnChange_20.Text = "Change 20"
        Me.btnChange_20.UseVisualStyleBackColor = False
        '
        'btnChange_19
        '
        Me.btnChange_19.BackColor = System.Drawing.Color.Silver
        Me.btnChange_19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_19.ForeColor = System.Drawing.Color.Black
        Me.btnChange_19.Location = New System.Drawing.Point(876, 691)
        Me.btnChange_19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_19.Name = "btnChange_19"
        Me.btnChange_19.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_19.TabIndex = 317
        Me.btnChange_19.Text = "Change 19"
        Me.btnChange_19.UseVisualStyleBackColor = False
        '
        'btnChange_18
        '
        Me.btnChange_18.BackColor = System.Drawing.Color.Silver
        Me.btnChange_18.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_18.ForeColor = System.Drawing.Color.Black
        Me.btnChange_18.Location = New System.Drawing.Point(876, 654)
        Me.btnChange_18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_18.Name = "btnChange_18"
        Me.btnChange_18.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_18.TabIndex = 316
        Me.btnChange_18.Text = "Change 18"
        Me.btnChange_18.UseVisualStyleBackColor = False
        '
        'btnChange_17
        '
        Me.btnChange_17.BackColor = System.Drawing.Color.Silver
        Me.btnChange_17.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_17.ForeColor = System.Drawing.Color.Black
        Me.btnChange_17.Location = New System.Drawing.Point(876, 617)
        Me.btnChange_17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_17.Name = "btnChange_17"
        Me.btnChange_17.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_17.TabIndex = 315
        Me.btnChange_17.Text = "Change 17"
        Me.btnChange_17.UseVisualStyleBackColor = False
        '
        'btnChange_16
        '
        Me.btnChange_16.BackColor = System.Drawing.Color.Silver
        Me.btnChange_16.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_16.ForeColor = System.Drawing.Color.Black
        Me.btnChange_16.Location = New System.Drawing.Point(876, 580)
        Me.btnChange_16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_16.Name = "btnChange_16"
        Me.btnChange_16.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_16.TabIndex = 314
        Me.btnChange_16.Text = "Change 16"
        Me.btnChange_16.UseVisualStyleBackColor = False
        '
        'btnChange_15
        '
        Me.btnChange_15.BackColor = System.Drawing.Color.Silver
        Me.btnChange_15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_15.ForeColor = System.Drawing.Color.Black
        Me.btnChange_15.Location = New System.Drawing.Point(876, 543)
        Me.btnChange_15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_15.Name = "btnChange_15"
        Me.btnChange_15.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_15.TabIndex = 313
        Me.btnChange_15.Text = "Change 15"
        Me.btnChange_15.UseVisualStyleBackColor = False
        '
        'btnChange_14
        '
        Me.btnChange_14.BackColor = System.Drawing.Color.Silver
        Me.btnChange_14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_14.ForeColor = System.Drawing.Color.Black
        Me.btnChange_14.Location = New System.Drawing.Point(876, 506)
        Me.btnChange_14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_14.Name = "btnChange_14"
        Me.btnChange_14.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_14.TabIndex = 312
        Me.btnChange_14.Text = "Change 14"
        Me.btnChange_14.UseVisualStyleBackColor = False
        '
        'btnChange_13
        '
        Me.btnChange_13.BackColor = System.Drawing.Color.Silver
        Me.btnChange_13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_13.ForeColor = System.Drawing.Color.Black
        Me.btnChange_13.Location = New System.Drawing.Point(876, 469)
        Me.btnChange_13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_13.Name = "btnChange_13"
        Me.btnChange_13.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_13.TabIndex = 311
        Me.btnChange_13.Text = "Change 13"
        Me.btnChange_13.UseVisualStyleBackColor = False
        '
        'btnChange_12
        '
        Me.btnChange_12.BackColor = System.Drawing.Color.Silver
        Me.btnChange_12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_12.ForeColor = System.Drawing.Color.Black
        Me.btnChange_12.Location = New System.Drawing.Point(876, 432)
        Me.btnChange_12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_12.Name = "btnChange_12"
        Me.btnChange_12.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_12.TabIndex = 310
        Me.btnChange_12.Text = "Change 12"
        Me.btnChange_12.UseVisualStyleBackColor = False
        '
        'btnChange_11
        '
        Me.btnChange_11.BackColor = System.Drawing.Color.Silver
        Me.btnChange_11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_11.ForeColor = System.Drawing.Color.Black
        Me.btnChange_11.Location = New System.Drawing.Point(876, 395)
        Me.btnChange_11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_11.Name = "btnChange_11"
        Me.btnChange_11.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_11.TabIndex = 309
        Me.btnChange_11.Text = "Change 11"
        Me.btnChange_11.UseVisualStyleBackColor = False
        '
        'btnChange_10
        '
        Me.btnChange_10.BackColor = System.Drawing.Color.Silver
        Me.btnChange_10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_10.ForeColor = System.Drawing.Color.Black
        Me.btnChange_10.Location = New System.Drawing.Point(876, 358)
        Me.btnChange_10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_10.Name = "btnChange_10"
        Me.btnChange_10.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_10.TabIndex = 308
        Me.btnChange_10.Text = "Change 10"
        Me.btnChange_10.UseVisualStyleBackColor = False
        '
        'btnChange_9
        '
        Me.btnChange_9.BackColor = System.Drawing.Color.Silver
        Me.btnChange_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_9.ForeColor = System.Drawing.Color.Black
        Me.btnChange_9.Location = New System.Drawing.Point(876, 322)
        Me.btnChange_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_9.Name = "btnChange_9"
        Me.btnChange_9.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_9.TabIndex = 307
        Me.btnChange_9.Text = "Change 9"
        Me.btnChange_9.UseVisualStyleBackColor = False
        '
        'btnChange_8
        '
        Me.btnChange_8.BackColor = System.Drawing.Color.Silver
        Me.btnChange_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_8.ForeColor = System.Drawing.Color.Black
        Me.btnChange_8.Location = New System.Drawing.Point(876, 285)
        Me.btnChange_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_8.Name = "btnChange_8"
        Me.btnChange_8.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_8.TabIndex = 306
        Me.btnChange_8.Text = "Change 8"
        Me.btnChange_8.UseVisualStyleBackColor = False
        '
        'btnChange_7
        '
        Me.btnChange_7.BackColor = System.Drawing.Color.Silver
        Me.btnChange_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_7.ForeColor = System.Drawing.Color.Black
        Me.btnChange_7.Location = New System.Drawing.Point(876, 248)
        Me.btnChange_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_7.Name = "btnChange_7"
        Me.btnChange_7.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_7.TabIndex = 305
        Me.btnChange_7.Text = "Change 7"
        Me.btnChange_7.UseVisualStyleBackColor = False
        '
        'btnChange_6
        '
        Me.btnChange_6.BackColor = System.Drawing.Color.Silver
        Me.btnChange_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_6.ForeColor = System.Drawing.Color.Black
        Me.btnChange_6.Location = New System.Drawing.Point(876, 211)
        Me.btnChange_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_6.Name = "btnChange_6"
        Me.btnChange_6.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_6.TabIndex = 304
        Me.btnChange_6.Text = "Change 6"
        Me.btnChange_6.UseVisualStyleBackColor = False
        '
        'btnChange_5
        '
        Me.btnChange_5.BackColor = System.Drawing.Color.Silver
        Me.btnChange_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_5.ForeColor = System.Drawing.Color.Black
        Me.btnChange_5.Location = New System.Drawing.Point(876, 174)
        Me.btnChange_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_5.Name = "btnChange_5"
        Me.btnChange_5.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_5.TabIndex = 303
        Me.btnChange_5.Text = "Change 5"
        Me.btnChange_5.UseVisualStyleBackColor = False
        '
        'btnChange_4
        '
        Me.btnChange_4.BackColor = System.Drawing.Color.Silver
        Me.btnChange_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_4.ForeColor = System.Drawing.Color.Black
        Me.btnChange_4.Location = New System.Drawing.Point(876, 137)
        Me.btnChange_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_4.Name = "btnChange_4"
        Me.btnChange_4.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_4.TabIndex = 302
        Me.btnChange_4.Text = "Change 4"
        Me.btnChange_4.UseVisualStyleBackColor = False
        '
        'btnChange_3
        '
        Me.btnChange_3.BackColor = System.Drawing.Color.Silver
        Me.btnChange_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_3.ForeColor = System.Drawing.Color.Black
        Me.btnChange_3.Location = New System.Drawing.Point(876, 100)
        Me.btnChange_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_3.Name = "btnChange_3"
        Me.btnChange_3.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_3.TabIndex = 301
        Me.btnChange_3.Text = "Change 3"
        Me.btnChange_3.UseVisualStyleBackColor = False
        '
        'btnChange_2
        '
        Me.btnChange_2.BackColor = System.Drawing.Color.Silver
        Me.btnChange_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_2.ForeColor = System.Drawing.Color.Black
        Me.btnChange_2.Location = New System.Drawing.Point(876, 63)
        Me.btnChange_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_2.Name = "btnChange_2"
        Me.btnChange_2.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_2.TabIndex = 300
        Me.btnChange_2.Text = "Change 2"
        Me.btnChange_2.UseVisualStyleBackColor = False
        '
        'btnChange_1
        '
        Me.btnChange_1.BackColor = System.Drawing.Color.Silver
        Me.btnChange_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange_1.ForeColor = System.Drawing.Color.Black
        Me.btnChange_1.Location = New System.Drawing.Point(876, 26)
        Me.btnChange_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChange_1.Name = "btnChange_1"
        Me.btnChange_1.Size = New System.Drawing.Size(120, 40)
        Me.btnChange_1.TabIndex = 299
        Me.btnChange_1.Text = "Change 1"
        Me.btnChange_1.UseVisualStyleBackColor = False
        '
        'lblElvName_23
        '
        Me.lblElvName_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_23.Location = New System.Drawing.Point(441, 843)
        Me.lblElvName_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_23.Name = "lblElvName_23"
        Me.lblElvName_23.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_23.TabIndex = 441
        Me.lblElvName_23.Text = "Elv"
        '
        'lblElvName_22
        '
        Me.lblElvName_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_22.Location = New System.Drawing.Point(441, 806)
        Me.lblElvName_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_22.Name = "lblElvName_22"
        Me.lblElvName_22.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_22.TabIndex = 440
        Me.lblElvName_22.Text = "Elv"
        '
        'lblElvName_21
        '
        Me.lblElvName_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_21.Location = New System.Drawing.Point(441, 769)
        Me.lblElvName_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_21.Name = "lblElvName_21"
        Me.lblElvName_21.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_21.TabIndex = 439
        Me.lblElvName_21.Text = "Elv"
        '
        'lblElvName_20
        '
        Me.lblElvName_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_20.Location = New System.Drawing.Point(441, 732)
        Me.lblElvName_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_20.Name = "lblElvName_20"
        Me.lblElvName_20.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_20.TabIndex = 438
        Me.lblElvName_20.Text = "Elv"
        '
        'lblElvName_19
        '
        Me.lblElvName_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_19.Location = New System.Drawing.Point(441, 695)
        Me.lblElvName_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_19.Name = "lblElvName_19"
        Me.lblElvName_19.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_19.TabIndex = 437
        Me.lblElvName_19.Text = "Elv"
        '
        'lblElvName_18
        '
        Me.lblElvName_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_18.Location = New System.Drawing.Point(441, 658)
        Me.lblElvName_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_18.Name = "lblElvName_18"
        Me.lblElvName_18.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_18.TabIndex = 436
        Me.lblElvName_18.Text = "Elv"
        '
        'lblElvName_17
        '
        Me.lblElvName_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_17.Location = New System.Drawing.Point(441, 623)
        Me.lblElvName_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_17.Name = "lblElvName_17"
        Me.lblElvName_17.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_17.TabIndex = 435
        Me.lblElvName_17.Text = "Elv"
        '
        'lblElvName_16
        '
        Me.lblElvName_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_16.Location = New System.Drawing.Point(441, 586)
        Me.lblElvName_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_16.Name = "lblElvName_16"
        Me.lblElvName_16.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_16.TabIndex = 434
        Me.lblElvName_16.Text = "Elv"
        '
        'lblElvName_24
        '
        Me.lblElvName_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_24.Location = New System.Drawing.Point(441, 880)
        Me.lblElvName_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_24.Name = "lblElvName_24"
        Me.lblElvName_24.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_24.TabIndex = 418
        Me.lblElvName_24.Text = "Elv"
        '
        'lblSTPT_24
        '
        Me.lblSTPT_24.AutoSize = True
        Me.lblSTPT_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_24.Location = New System.Drawing.Point(9, 880)
        Me.lblSTPT_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_24.Name = "lblSTPT_24"
        Me.lblSTPT_24.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_24.TabIndex = 167
        Me.lblSTPT_24.Text = "STPT 24: N"
        '
        'lblElvName_15
        '
        Me.lblElvName_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_15.Location = New System.Drawing.Point(441, 549)
        Me.lblElvName_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_15.Name = "lblElvName_15"
        Me.lblElvName_15.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_15.TabIndex = 433
        Me.lblElvName_15.Text = "Elv"
        '
        'lblElvName_14
        '
        Me.lblElvName_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_14.Location = New System.Drawing.Point(441, 511)
        Me.lblElvName_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_14.Name = "lblElvName_14"
        Me.lblElvName_14.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_14.TabIndex = 432
        Me.lblElvName_14.Text = "Elv"
        '
        'lblElv_24
        '
        Me.lblElv_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_24.Location = New System.Drawing.Point(482, 880)
        Me.lblElv_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_24.Name = "lblElv_24"
        Me.lblElv_24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_24.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_24.TabIndex = 323
        Me.lblElv_24.Text = "00.000"
        Me.lblElv_24.Visible = False
        '
        'lblElvName_13
        '
        Me.lblElvName_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_13.Location = New System.Drawing.Point(441, 474)
        Me.lblElvName_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_13.Name = "lblElvName_13"
        Me.lblElvName_13.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_13.TabIndex = 431
        Me.lblElvName_13.Text = "Elv"
        '
        'lblElvName_12
        '
        Me.lblElvName_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_12.Location = New System.Drawing.Point(441, 437)
        Me.lblElvName_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_12.Name = "lblElvName_12"
        Me.lblElvName_12.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_12.TabIndex = 430
        Me.lblElvName_12.Text = "Elv"
        '
        'lblElvName_11
        '
        Me.lblElvName_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_11.Location = New System.Drawing.Point(441, 400)
        Me.lblElvName_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_11.Name = "lblElvName_11"
        Me.lblElvName_11.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_11.TabIndex = 429
        Me.lblElvName_11.Text = "Elv"
        '
        'lblElvName_10
        '
        Me.lblElvName_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_10.Location = New System.Drawing.Point(441, 363)
        Me.lblElvName_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_10.Name = "lblElvName_10"
        Me.lblElvName_10.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_10.TabIndex = 428
        Me.lblElvName_10.Text = "Elv"
        '
        'lblElvName_9
        '
        Me.lblElvName_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_9.Location = New System.Drawing.Point(441, 326)
        Me.lblElvName_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_9.Name = "lblElvName_9"
        Me.lblElvName_9.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_9.TabIndex = 427
        Me.lblElvName_9.Text = "Elv"
        '
        'lblElvName_8
        '
        Me.lblElvName_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_8.Location = New System.Drawing.Point(441, 289)
        Me.lblElvName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_8.Name = "lblElvName_8"
        Me.lblElvName_8.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_8.TabIndex = 426
        Me.lblElvName_8.Text = "Elv"
        '
        'lblElvName_7
        '
        Me.lblElvName_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_7.Location = New System.Drawing.Point(441, 252)
        Me.lblElvName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_7.Name = "lblElvName_7"
        Me.lblElvName_7.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_7.TabIndex = 425
        Me.lblElvName_7.Text = "Elv"
        '
        'lblElvName_6
        '
        Me.lblElvName_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_6.Location = New System.Drawing.Point(441, 215)
        Me.lblElvName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_6.Name = "lblElvName_6"
        Me.lblElvName_6.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_6.TabIndex = 424
        Me.lblElvName_6.Text = "Elv"
        '
        'lblElvName_5
        '
        Me.lblElvName_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_5.Location = New System.Drawing.Point(441, 178)
        Me.lblElvName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_5.Name = "lblElvName_5"
        Me.lblElvName_5.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_5.TabIndex = 423
        Me.lblElvName_5.Text = "Elv"
        '
        'lblElvName_4
        '
        Me.lblElvName_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_4.Location = New System.Drawing.Point(441, 142)
        Me.lblElvName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_4.Name = "lblElvName_4"
        Me.lblElvName_4.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_4.TabIndex = 422
        Me.lblElvName_4.Text = "Elv"
        '
        'lblElvName_3
        '
        Me.lblElvName_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_3.Location = New System.Drawing.Point(441, 105)
        Me.lblElvName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_3.Name = "lblElvName_3"
        Me.lblElvName_3.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_3.TabIndex = 421
        Me.lblElvName_3.Text = "Elv"
        '
        'lblElvName_2
        '
        Me.lblElvName_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_2.Location = New System.Drawing.Point(441, 68)
        Me.lblElvName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_2.Name = "lblElvName_2"
        Me.lblElvName_2.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_2.TabIndex = 420
        Me.lblElvName_2.Text = "Elv"
        '
        'lblElvName_1
        '
        Me.lblElvName_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElvName_1.Location = New System.Drawing.Point(441, 31)
        Me.lblElvName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElvName_1.Name = "lblElvName_1"
        Me.lblElvName_1.Size = New System.Drawing.Size(44, 31)
        Me.lblElvName_1.TabIndex = 419
        Me.lblElvName_1.Text = "Elv"
        '
        'lblSTPT_E_23
        '
        Me.lblSTPT_E_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_23.Location = New System.Drawing.Point(297, 843)
        Me.lblSTPT_E_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_23.Name = "lblSTPT_E_23"
        Me.lblSTPT_E_23.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_23.TabIndex = 417
        Me.lblSTPT_E_23.Text = "000,00.000"
        Me.lblSTPT_E_23.Visible = False
        '
        'lblSTPT_E_22
        '
        Me.lblSTPT_E_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_22.Location = New System.Drawing.Point(297, 806)
        Me.lblSTPT_E_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_22.Name = "lblSTPT_E_22"
        Me.lblSTPT_E_22.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_22.TabIndex = 416
        Me.lblSTPT_E_22.Text = "000,00.000"
        Me.lblSTPT_E_22.Visible = False
        '
        'lblSTPT_E_21
        '
        Me.lblSTPT_E_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_21.Location = New System.Drawing.Point(297, 769)
        Me.lblSTPT_E_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_21.Name = "lblSTPT_E_21"
        Me.lblSTPT_E_21.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_21.TabIndex = 415
        Me.lblSTPT_E_21.Text = "000,00.000"
        Me.lblSTPT_E_21.Visible = False
        '
        'lblSTPT_E_20
        '
        Me.lblSTPT_E_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_20.Location = New System.Drawing.Point(297, 732)
        Me.lblSTPT_E_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_20.Name = "lblSTPT_E_20"
        Me.lblSTPT_E_20.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_20.TabIndex = 414
        Me.lblSTPT_E_20.Text = "000,00.000"
        Me.lblSTPT_E_20.Visible = False
        '
        'lblSTPT_E_19
        '
        Me.lblSTPT_E_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_19.Location = New System.Drawing.Point(297, 695)
        Me.lblSTPT_E_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_19.Name = "lblSTPT_E_19"
        Me.lblSTPT_E_19.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_19.TabIndex = 413
        Me.lblSTPT_E_19.Text = "000,00.000"
        Me.lblSTPT_E_19.Visible = False
        '
        'lblSTPT_E_18
        '
        Me.lblSTPT_E_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_18.Location = New System.Drawing.Point(297, 658)
        Me.lblSTPT_E_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_18.Name = "lblSTPT_E_18"
        Me.lblSTPT_E_18.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_18.TabIndex = 412
        Me.lblSTPT_E_18.Text = "000,00.000"
        Me.lblSTPT_E_18.Visible = False
        '
        'lblSTPT_E_17
        '
        Me.lblSTPT_E_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_17.Location = New System.Drawing.Point(297, 622)
        Me.lblSTPT_E_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_17.Name = "lblSTPT_E_17"
        Me.lblSTPT_E_17.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_17.TabIndex = 411
        Me.lblSTPT_E_17.Text = "000,00.000"
        Me.lblSTPT_E_17.Visible = False
        '
        'lblSTPT_E_16
        '
        Me.lblSTPT_E_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_16.Location = New System.Drawing.Point(297, 585)
        Me.lblSTPT_E_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_16.Name = "lblSTPT_E_16"
        Me.lblSTPT_E_16.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_16.TabIndex = 410
        Me.lblSTPT_E_16.Text = "000,00.000"
        Me.lblSTPT_E_16.Visible = False
        '
        'lblSTPT_E_15
        '
        Me.lblSTPT_E_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_15.Location = New System.Drawing.Point(297, 548)
        Me.lblSTPT_E_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_15.Name = "lblSTPT_E_15"
        Me.lblSTPT_E_15.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_15.TabIndex = 409
        Me.lblSTPT_E_15.Text = "000,00.000"
        Me.lblSTPT_E_15.Visible = False
        '
        'lblSTPT_E_14
        '
        Me.lblSTPT_E_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_14.Location = New System.Drawing.Point(297, 511)
        Me.lblSTPT_E_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_14.Name = "lblSTPT_E_14"
        Me.lblSTPT_E_14.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_14.TabIndex = 408
        Me.lblSTPT_E_14.Text = "000,00.000"
        Me.lblSTPT_E_14.Visible = False
        '
        'lblSTPT_E_13
        '
        Me.lblSTPT_E_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_13.Location = New System.Drawing.Point(297, 474)
        Me.lblSTPT_E_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_13.Name = "lblSTPT_E_13"
        Me.lblSTPT_E_13.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_13.TabIndex = 407
        Me.lblSTPT_E_13.Text = "000,00.000"
        Me.lblSTPT_E_13.Visible = False
        '
        'lblSTPT_E_12
        '
        Me.lblSTPT_E_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_12.Location = New System.Drawing.Point(297, 437)
        Me.lblSTPT_E_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_12.Name = "lblSTPT_E_12"
        Me.lblSTPT_E_12.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_12.TabIndex = 406
        Me.lblSTPT_E_12.Text = "000,00.000"
        Me.lblSTPT_E_12.Visible = False
        '
        'lblSTPT_E_11
        '
        Me.lblSTPT_E_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_11.Location = New System.Drawing.Point(297, 400)
        Me.lblSTPT_E_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_11.Name = "lblSTPT_E_11"
        Me.lblSTPT_E_11.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_11.TabIndex = 405
        Me.lblSTPT_E_11.Text = "000,00.000"
        Me.lblSTPT_E_11.Visible = False
        '
        'lblSTPT_E_10
        '
        Me.lblSTPT_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_10.Location = New System.Drawing.Point(297, 363)
        Me.lblSTPT_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_10.Name = "lblSTPT_E_10"
        Me.lblSTPT_E_10.Size = New System.Drawing.Size(132, 31)
    End Sub

End Class
