Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'lblL_14
        '
        Me.lblL_14.Name = "lblL_14"
        Me.lblL_14.Size = New System.Drawing.Size(183, 27)
        Me.lblL_14.TabIndex = 272
        Me.lblL_14.Text = "Line Point 44: N"
        '
        'lblLelv_13
        '
        Me.lblLelv_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_13.Location = New System.Drawing.Point(490, 108)
        Me.lblLelv_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_13.Name = "lblLelv_13"
        Me.lblLelv_13.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_13.TabIndex = 431
        Me.lblLelv_13.Text = "Elv"
        '
        'lblL_15
        '
        Me.lblL_15.AutoSize = True
        Me.lblL_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_15.Location = New System.Drawing.Point(9, 182)
        Me.lblL_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_15.Name = "lblL_15"
        Me.lblL_15.Size = New System.Drawing.Size(183, 27)
        Me.lblL_15.TabIndex = 273
        Me.lblL_15.Text = "Line Point 45: N"
        '
        'lblLelv_12
        '
        Me.lblLelv_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_12.Location = New System.Drawing.Point(490, 71)
        Me.lblLelv_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_12.Name = "lblLelv_12"
        Me.lblLelv_12.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_12.TabIndex = 430
        Me.lblLelv_12.Text = "Elv"
        '
        'lblL_12
        '
        Me.lblL_12.AutoSize = True
        Me.lblL_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_12.Location = New System.Drawing.Point(9, 71)
        Me.lblL_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_12.Name = "lblL_12"
        Me.lblL_12.Size = New System.Drawing.Size(183, 27)
        Me.lblL_12.TabIndex = 276
        Me.lblL_12.Text = "Line Point 42: N"
        '
        'lblLelv_11
        '
        Me.lblLelv_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_11.Location = New System.Drawing.Point(490, 34)
        Me.lblLelv_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_11.Name = "lblLelv_11"
        Me.lblLelv_11.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_11.TabIndex = 429
        Me.lblLelv_11.Text = "Elv"
        '
        'lblL_Elv_11
        '
        Me.lblL_Elv_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_11.Location = New System.Drawing.Point(531, 34)
        Me.lblL_Elv_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_11.Name = "lblL_Elv_11"
        Me.lblL_Elv_11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_11.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_11.TabIndex = 334
        Me.lblL_Elv_11.Text = "00.000"
        Me.lblL_Elv_11.Visible = False
        '
        'lblL_Elv_12
        '
        Me.lblL_Elv_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_12.Location = New System.Drawing.Point(531, 71)
        Me.lblL_Elv_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_12.Name = "lblL_Elv_12"
        Me.lblL_Elv_12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_12.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_12.TabIndex = 335
        Me.lblL_Elv_12.Text = "00.000"
        Me.lblL_Elv_12.Visible = False
        '
        'lblL_Elv_13
        '
        Me.lblL_Elv_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_13.Location = New System.Drawing.Point(531, 108)
        Me.lblL_Elv_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_13.Name = "lblL_Elv_13"
        Me.lblL_Elv_13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_13.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_13.TabIndex = 336
        Me.lblL_Elv_13.Text = "00.000"
        Me.lblL_Elv_13.Visible = False
        '
        'lblL_Elv_14
        '
        Me.lblL_Elv_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_14.Location = New System.Drawing.Point(531, 145)
        Me.lblL_Elv_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_14.Name = "lblL_Elv_14"
        Me.lblL_Elv_14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_14.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_14.TabIndex = 337
        Me.lblL_Elv_14.Text = "00.000"
        Me.lblL_Elv_14.Visible = False
        '
        'lblL_Elv_15
        '
        Me.lblL_Elv_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_15.Location = New System.Drawing.Point(531, 182)
        Me.lblL_Elv_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_15.Name = "lblL_Elv_15"
        Me.lblL_Elv_15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_15.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_15.TabIndex = 338
        Me.lblL_Elv_15.Text = "00.000"
        Me.lblL_Elv_15.Visible = False
        '
        'lblLine_N_11
        '
        Me.lblLine_N_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_11.Location = New System.Drawing.Point(186, 34)
        Me.lblLine_N_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_11.Name = "lblLine_N_11"
        Me.lblLine_N_11.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_11.TabIndex = 357
        Me.lblLine_N_11.Text = "00,00.000"
        Me.lblLine_N_11.Visible = False
        '
        'lblLine_N_12
        '
        Me.lblLine_N_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_12.Location = New System.Drawing.Point(186, 71)
        Me.lblLine_N_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_12.Name = "lblLine_N_12"
        Me.lblLine_N_12.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_12.TabIndex = 358
        Me.lblLine_N_12.Text = "00,00.000"
        Me.lblLine_N_12.Visible = False
        '
        'lblLine_N_13
        '
        Me.lblLine_N_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_13.Location = New System.Drawing.Point(186, 108)
        Me.lblLine_N_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_13.Name = "lblLine_N_13"
        Me.lblLine_N_13.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_13.TabIndex = 359
        Me.lblLine_N_13.Text = "00,00.000"
        Me.lblLine_N_13.Visible = False
        '
        'lblLine_N_14
        '
        Me.lblLine_N_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_14.Location = New System.Drawing.Point(186, 145)
        Me.lblLine_N_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_14.Name = "lblLine_N_14"
        Me.lblLine_N_14.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_14.TabIndex = 360
        Me.lblLine_N_14.Text = "00,00.000"
        Me.lblLine_N_14.Visible = False
        '
        'lblLine_N_15
        '
        Me.lblLine_N_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_15.Location = New System.Drawing.Point(186, 182)
        Me.lblLine_N_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_15.Name = "lblLine_N_15"
        Me.lblLine_N_15.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_15.TabIndex = 361
        Me.lblLine_N_15.Text = "00,00.000"
        Me.lblLine_N_15.Visible = False
        '
        'lblLe_11
        '
        Me.lblLe_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_11.Location = New System.Drawing.Point(310, 34)
        Me.lblLe_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_11.Name = "lblLe_11"
        Me.lblLe_11.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_11.TabIndex = 381
        Me.lblLe_11.Text = "- E"
        '
        'lblLine_E_15
        '
        Me.lblLine_E_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_15.Location = New System.Drawing.Point(351, 182)
        Me.lblLine_E_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_15.Name = "lblLine_E_15"
        Me.lblLine_E_15.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_15.TabIndex = 409
        Me.lblLine_E_15.Text = "000,00.000"
        Me.lblLine_E_15.Visible = False
        '
        'lblLe_12
        '
        Me.lblLe_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_12.Location = New System.Drawing.Point(310, 71)
        Me.lblLe_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_12.Name = "lblLe_12"
        Me.lblLe_12.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_12.TabIndex = 382
        Me.lblLe_12.Text = "- E"
        '
        'lblLine_E_14
        '
        Me.lblLine_E_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_14.Location = New System.Drawing.Point(351, 145)
        Me.lblLine_E_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_14.Name = "lblLine_E_14"
        Me.lblLine_E_14.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_14.TabIndex = 408
        Me.lblLine_E_14.Text = "000,00.000"
        Me.lblLine_E_14.Visible = False
        '
        'lblLe_13
        '
        Me.lblLe_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_13.Location = New System.Drawing.Point(310, 108)
        Me.lblLe_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_13.Name = "lblLe_13"
        Me.lblLe_13.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_13.TabIndex = 383
        Me.lblLe_13.Text = "- E"
        '
        'lblLine_E_13
        '
        Me.lblLine_E_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_13.Location = New System.Drawing.Point(351, 108)
        Me.lblLine_E_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_13.Name = "lblLine_E_13"
        Me.lblLine_E_13.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_13.TabIndex = 407
        Me.lblLine_E_13.Text = "000,00.000"
        Me.lblLine_E_13.Visible = False
        '
        'lblLe_14
        '
        Me.lblLe_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_14.Location = New System.Drawing.Point(310, 145)
        Me.lblLe_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_14.Name = "lblLe_14"
        Me.lblLe_14.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_14.TabIndex = 384
        Me.lblLe_14.Text = "- E"
        '
        'lblLine_E_12
        '
        Me.lblLine_E_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_12.Location = New System.Drawing.Point(351, 71)
        Me.lblLine_E_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_12.Name = "lblLine_E_12"
        Me.lblLine_E_12.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_12.TabIndex = 406
        Me.lblLine_E_12.Text = "000,00.000"
        Me.lblLine_E_12.Visible = False
        '
        'lblLe_15
        '
        Me.lblLe_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_15.Location = New System.Drawing.Point(310, 182)
        Me.lblLe_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_15.Name = "lblLe_15"
        Me.lblLe_15.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_15.TabIndex = 385
        Me.lblLe_15.Text = "- E"
        '
        'lblLine_E_11
        '
        Me.lblLine_E_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_11.Location = New System.Drawing.Point(351, 34)
        Me.lblLine_E_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_11.Name = "lblLine_E_11"
        Me.lblLine_E_11.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_11.TabIndex = 405
        Me.lblLine_E_11.Text = "000,00.000"
        Me.lblLine_E_11.Visible = False
        '
        'grpLine1
        '
        Me.grpLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpLine1.Controls.Add(Me.btnChangeLine35)
        Me.grpLine1.Controls.Add(Me.btnChangeLine34)
        Me.grpLine1.Controls.Add(Me.btnChangeLine33)
        Me.grpLine1.Controls.Add(Me.btnChangeLine32)
        Me.grpLine1.Controls.Add(Me.btnChangeLine31)
        Me.grpLine1.Controls.Add(Me.lblL_1)
        Me.grpLine1.Controls.Add(Me.lblL_2)
        Me.grpLine1.Controls.Add(Me.lblL_3)
        Me.grpLine1.Controls.Add(Me.lblL_4)
        Me.grpLine1.Controls.Add(Me.lblL_5)
        Me.grpLine1.Controls.Add(Me.lblL_Elv_1)
        Me.grpLine1.Controls.Add(Me.lblL_Elv_2)
        Me.grpLine1.Controls.Add(Me.lblLelv_5)
        Me.grpLine1.Controls.Add(Me.lblL_Elv_3)
        Me.grpLine1.Controls.Add(Me.lblLelv_4)
        Me.grpLine1.Controls.Add(Me.lblL_Elv_4)
        Me.grpLine1.Controls.Add(Me.lblLelv_3)
        Me.grpLine1.Controls.Add(Me.lblL_Elv_5)
        Me.grpLine1.Controls.Add(Me.lblLelv_2)
        Me.grpLine1.Controls.Add(Me.lblLine_N_1)
        Me.grpLine1.Controls.Add(Me.lblLelv_1)
        Me.grpLine1.Controls.Add(Me.lblLine_N_2)
        Me.grpLine1.Controls.Add(Me.lblLine_N_3)
        Me.grpLine1.Controls.Add(Me.lblLine_N_4)
        Me.grpLine1.Controls.Add(Me.lblLine_N_5)
        Me.grpLine1.Controls.Add(Me.lblLe_1)
        Me.grpLine1.Controls.Add(Me.lblLe_2)
        Me.grpLine1.Controls.Add(Me.lblLine_E_5)
        Me.grpLine1.Controls.Add(Me.lblLe_3)
        Me.grpLine1.Controls.Add(Me.lblLine_E_4)
        Me.grpLine1.Controls.Add(Me.lblLe_4)
        Me.grpLine1.Controls.Add(Me.lblLine_E_3)
        Me.grpLine1.Controls.Add(Me.lblLe_5)
        Me.grpLine1.Controls.Add(Me.lblLine_E_2)
        Me.grpLine1.Controls.Add(Me.lblLine_E_1)
        Me.grpLine1.ForeColor = System.Drawing.Color.White
        Me.grpLine1.Location = New System.Drawing.Point(14, 25)
        Me.grpLine1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine1.Name = "grpLine1"
        Me.grpLine1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine1.Size = New System.Drawing.Size(962, 218)
        Me.grpLine1.TabIndex = 439
        Me.grpLine1.TabStop = False
        Me.grpLine1.Text = "Line 1"
        '
        'btnChangeLine35
        '
        Me.btnChangeLine35.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine35.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine35.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine35.Location = New System.Drawing.Point(832, 177)
        Me.btnChangeLine35.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine35.Name = "btnChangeLine35"
        Me.btnChangeLine35.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine35.TabIndex = 428
        Me.btnChangeLine35.Text = "Change 35"
        Me.btnChangeLine35.UseVisualStyleBackColor = False
        '
        'btnChangeLine34
        '
        Me.btnChangeLine34.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine34.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine34.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine34.Location = New System.Drawing.Point(832, 140)
        Me.btnChangeLine34.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine34.Name = "btnChangeLine34"
        Me.btnChangeLine34.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine34.TabIndex = 427
        Me.btnChangeLine34.Text = "Change 34"
        Me.btnChangeLine34.UseVisualStyleBackColor = False
        '
        'btnChangeLine33
        '
        Me.btnChangeLine33.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine33.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine33.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine33.Location = New System.Drawing.Point(832, 103)
        Me.btnChangeLine33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine33.Name = "btnChangeLine33"
        Me.btnChangeLine33.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine33.TabIndex = 426
        Me.btnChangeLine33.Text = "Change 33"
        Me.btnChangeLine33.UseVisualStyleBackColor = False
        '
        'btnChangeLine32
        '
        Me.btnChangeLine32.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine32.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine32.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine32.Location = New System.Drawing.Point(832, 66)
        Me.btnChangeLine32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine32.Name = "btnChangeLine32"
        Me.btnChangeLine32.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine32.TabIndex = 425
        Me.btnChangeLine32.Text = "Change 32"
        Me.btnChangeLine32.UseVisualStyleBackColor = False
        '
        'btnChangeLine31
        '
        Me.btnChangeLine31.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine31.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine31.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine31.Location = New System.Drawing.Point(832, 29)
        Me.btnChangeLine31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine31.Name = "btnChangeLine31"
        Me.btnChangeLine31.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine31.TabIndex = 424
        Me.btnChangeLine31.Text = "Change 31"
        Me.btnChangeLine31.UseVisualStyleBackColor = False
        '
        'lblL_1
        '
        Me.lblL_1.AutoSize = True
        Me.lblL_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_1.Location = New System.Drawing.Point(9, 34)
        Me.lblL_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_1.Name = "lblL_1"
        Me.lblL_1.Size = New System.Drawing.Size(183, 27)
        Me.lblL_1.TabIndex = 178
        Me.lblL_1.Text = "Line Point 31: N"
        '
        'lblL_2
        '
        Me.lblL_2.AutoSize = True
        Me.lblL_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_2.Location = New System.Drawing.Point(9, 71)
        Me.lblL_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_2.Name = "lblL_2"
        Me.lblL_2.Size = New System.Drawing.Size(183, 27)
        Me.lblL_2.TabIndex = 189
        Me.lblL_2.Text = "Line Point 32: N"
        '
        'lblL_3
        '
        Me.lblL_3.AutoSize = True
        Me.lblL_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_3.Location = New System.Drawing.Point(9, 108)
        Me.lblL_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_3.Name = "lblL_3"
        Me.lblL_3.Size = New System.Drawing.Size(183, 27)
        Me.lblL_3.TabIndex = 200
        Me.lblL_3.Text = "Line Point 33: N"
        '
        'lblL_4
        '
        Me.lblL_4.AutoSize = True
        Me.lblL_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_4.Location = New System.Drawing.Point(9, 145)
        Me.lblL_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_4.Name = "lblL_4"
        Me.lblL_4.Size = New System.Drawing.Size(183, 27)
        Me.lblL_4.TabIndex = 207
        Me.lblL_4.Text = "Line Point 34: N"
        '
        'lblL_5
        '
        Me.lblL_5.AutoSize = True
        Me.lblL_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_5.Location = New System.Drawing.Point(9, 182)
        Me.lblL_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_5.Name = "lblL_5"
        Me.lblL_5.Size = New System.Drawing.Size(183, 27)
        Me.lblL_5.TabIndex = 214
        Me.lblL_5.Text = "Line Point 35: N"
        '
        'lblL_Elv_1
        '
        Me.lblL_Elv_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_1.Location = New System.Drawing.Point(531, 34)
        Me.lblL_Elv_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_1.Name = "lblL_Elv_1"
        Me.lblL_Elv_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_1.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_1.TabIndex = 324
        Me.lblL_Elv_1.Text = "00.000"
        Me.lblL_Elv_1.Visible = False
        '
        'lblL_Elv_2
        '
        Me.lblL_Elv_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_2.Location = New System.Drawing.Point(531, 71)
        Me.lblL_Elv_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_2.Name = "lblL_Elv_2"
        Me.lblL_Elv_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_2.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_2.TabIndex = 325
        Me.lblL_Elv_2.Text = "00.000"
        Me.lblL_Elv_2.Visible = False
        '
        'lblLelv_5
        '
        Me.lblLelv_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_5.Location = New System.Drawing.Point(490, 182)
        Me.lblLelv_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_5.Name = "lblLelv_5"
        Me.lblLelv_5.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_5.TabIndex = 423
        Me.lblLelv_5.Text = "Elv"
        '
        'lblL_Elv_3
        '
        Me.lblL_Elv_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_3.Location = New System.Drawing.Point(531, 108)
        Me.lblL_Elv_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_3.Name = "lblL_Elv_3"
        Me.lblL_Elv_3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_3.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_3.TabIndex = 326
        Me.lblL_Elv_3.Text = "00.000"
        Me.lblL_Elv_3.Visible = False
        '
        'lblLelv_4
        '
        Me.lblLelv_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_4.Location = New System.Drawing.Point(490, 145)
        Me.lblLelv_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_4.Name = "lblLelv_4"
        Me.lblLelv_4.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_4.TabIndex = 422
        Me.lblLelv_4.Text = "Elv"
        '
        'lblL_Elv_4
        '
        Me.lblL_Elv_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_4.Location = New System.Drawing.Point(531, 145)
        Me.lblL_Elv_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_4.Name = "lblL_Elv_4"
        Me.lblL_Elv_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_4.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_4.TabIndex = 327
        Me.lblL_Elv_4.Text = "00.000"
        Me.lblL_Elv_4.Visible = False
        '
        'lblLelv_3
        '
        Me.lblLelv_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_3.Location = New System.Drawing.Point(490, 108)
        Me.lblLelv_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_3.Name = "lblLelv_3"
        Me.lblLelv_3.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_3.TabIndex = 421
        Me.lblLelv_3.Text = "Elv"
        '
        'lblL_Elv_5
        '
        Me.lblL_Elv_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_Elv_5.Location = New System.Drawing.Point(531, 182)
        Me.lblL_Elv_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_Elv_5.Name = "lblL_Elv_5"
        Me.lblL_Elv_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblL_Elv_5.Size = New System.Drawing.Size(90, 31)
        Me.lblL_Elv_5.TabIndex = 328
        Me.lblL_Elv_5.Text = "00.000"
        Me.lblL_Elv_5.Visible = False
        '
        'lblLelv_2
        '
        Me.lblLelv_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_2.Location = New System.Drawing.Point(490, 71)
        Me.lblLelv_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_2.Name = "lblLelv_2"
        Me.lblLelv_2.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_2.TabIndex = 420
        Me.lblLelv_2.Text = "Elv"
        '
        'lblLine_N_1
        '
        Me.lblLine_N_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_1.Location = New System.Drawing.Point(186, 34)
        Me.lblLine_N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_1.Name = "lblLine_N_1"
        Me.lblLine_N_1.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_1.TabIndex = 347
        Me.lblLine_N_1.Text = "00,00.000"
        Me.lblLine_N_1.Visible = False
        '
        'lblLelv_1
        '
        Me.lblLelv_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_1.Location = New System.Drawing.Point(490, 34)
        Me.lblLelv_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_1.Name = "lblLelv_1"
        Me.lblLelv_1.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_1.TabIndex = 419
        Me.lblLelv_1.Text = "Elv"
        '
        'lblLine_N_2
        '
        Me.lblLine_N_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_2.Location = New System.Drawing.Point(186, 71)
        Me.lblLine_N_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_2.Name = "lblLine_N_2"
        Me.lblLine_N_2.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_2.TabIndex = 348
        Me.lblLine_N_2.Text = "00,00.000"
        Me.lblLine_N_2.Visible = False
        '
        'lblLine_N_3
        '
        Me.lblLine_N_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_3.Location = New System.Drawing.Point(186, 108)
        Me.lblLine_N_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_3.Name = "lblLine_N_3"
        Me.lblLine_N_3.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_3.TabIndex = 349
        Me.lblLine_N_3.Text = "00,00.000"
        Me.lblLine_N_3.Visible = False
        '
        'lblLine_N_4
        '
        Me.lblLine_N_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_4.Location = New System.Drawing.Point(186, 145)
        Me.lblLine_N_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_4.Name = "lblLine_N_4"
        Me.lblLine_N_4.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_4.TabIndex = 350
        Me.lblLine_N_4.Text = "00,00.000"
        Me.lblLine_N_4.Visible = False
        '
        'lblLine_N_5
        '
        Me.lblLine_N_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_N_5.Location = New System.Drawing.Point(186, 182)
        Me.lblLine_N_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_N_5.Name = "lblLine_N_5"
        Me.lblLine_N_5.Size = New System.Drawing.Size(120, 31)
        Me.lblLine_N_5.TabIndex = 351
        Me.lblLine_N_5.Text = "00,00.000"
        Me.lblLine_N_5.Visible = False
        '
        'lblLe_1
        '
        Me.lblLe_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_1.Location = New System.Drawing.Point(310, 34)
        Me.lblLe_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_1.Name = "lblLe_1"
        Me.lblLe_1.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_1.TabIndex = 371
        Me.lblLe_1.Text = "- E"
        '
        'lblLe_2
        '
        Me.lblLe_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_2.Location = New System.Drawing.Point(310, 71)
        Me.lblLe_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_2.Name = "lblLe_2"
        Me.lblLe_2.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_2.TabIndex = 372
        Me.lblLe_2.Text = "- E"
        '
        'lblLine_E_5
        '
        Me.lblLine_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_5.Location = New System.Drawing.Point(351, 182)
        Me.lblLine_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_5.Name = "lblLine_E_5"
        Me.lblLine_E_5.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_5.TabIndex = 399
        Me.lblLine_E_5.Text = "000,00.000"
        Me.lblLine_E_5.Visible = False
        '
        'lblLe_3
        '
        Me.lblLe_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_3.Location = New System.Drawing.Point(310, 108)
        Me.lblLe_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_3.Name = "lblLe_3"
        Me.lblLe_3.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_3.TabIndex = 373
        Me.lblLe_3.Text = "- E"
        '
        'lblLine_E_4
        '
        Me.lblLine_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_4.Location = New System.Drawing.Point(351, 145)
        Me.lblLine_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_4.Name = "lblLine_E_4"
        Me.lblLine_E_4.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_4.TabIndex = 398
        Me.lblLine_E_4.Text = "000,00.000"
        Me.lblLine_E_4.Visible = False
        '
        'lblLe_4
        '
        Me.lblLe_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_4.Location = New System.Drawing.Point(310, 145)
        Me.lblLe_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_4.Name = "lblLe_4"
        Me.lblLe_4.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_4.TabIndex = 374
        Me.lblLe_4.Text = "- E"
        '
        'lblLine_E_3
        '
        Me.lblLine_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_3.Location = New System.Drawing.Point(351, 108)
        Me.lblLine_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_3.Name = "lblLine_E_3"
        Me.lblLine_E_3.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_3.TabIndex = 397
        Me.lblLine_E_3.Text = "000,00.000"
        Me.lblLine_E_3.Visible = False
        '
        'lblLe_5
        '
        Me.lblLe_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLe_5.Location = New System.Drawing.Point(310, 182)
        Me.lblLe_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLe_5.Name = "lblLe_5"
        Me.lblLe_5.Size = New System.Drawing.Size(42, 31)
        Me.lblLe_5.TabIndex = 375
        Me.lblLe_5.Text = "- E"
        '
        'lblLine_E_2
        '
        Me.lblLine_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_2.Location = New System.Drawing.Point(351, 71)
        Me.lblLine_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_2.Name = "lblLine_E_2"
        Me.lblLine_E_2.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_2.TabIndex = 396
        Me.lblLine_E_2.Text = "000,00.000"
        Me.lblLine_E_2.Visible = False
        '
        'lblLine_E_1
        '
        Me.lblLine_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine_E_1.Location = New System.Drawing.Point(351, 34)
        Me.lblLine_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLine_E_1.Name = "lblLine_E_1"
        Me.lblLine_E_1.Size = New System.Drawing.Size(132, 31)
        Me.lblLine_E_1.TabIndex = 395
        Me.lblLine_E_1.Text = "000,00.000"
        Me.lblLine_E_1.Visible = False
        '
        'grpLine4
        '
        Me.grpLine4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.grpLine4.Controls.Add(Me.btnChangeLine50)
        Me.grpLine4.Controls.Add(Me.btnChangeLine49)
        Me.grpLine4.Controls.Add(Me.btnChangeLine48)
        Me.grpLine4.Controls.Add(Me.btnChangeLine47)
        Me.grpLine4.Controls.Add(Me.btnChangeLine46)
        Me.grpLine4.Controls.Add(Me.lblL_16)
        Me.grpLine4.Controls.Add(Me.lblLelv_20)
        Me.grpLine4.Controls.Add(Me.lblL_17)
        Me.grpLine4.Controls.Add(Me.lblLelv_19)
        Me.grpLine4.Controls.Add(Me.lblL_18)
        Me.grpLine4.Controls.Add(Me.lblLelv_18)
        Me.grpLine4.Controls.Add(Me.lblL_19)
        Me.grpLine4.Controls.Add(Me.lblLelv_17)
        Me.grpLine4.Controls.Add(Me.lblL_20)
        Me.grpLine4.Controls.Add(Me.lblLelv_16)
        Me.grpLine4.Controls.Add(Me.lblL_Elv_16)
        Me.grpLine4.Controls.Add(Me.lblL_Elv_17)
        Me.grpLine4.Controls.Add(Me.lblL_Elv_18)
        Me.grpLine4.Controls.Add(Me.lblL_Elv_19)
        Me.grpLine4.Controls.Add(Me.lblL_Elv_20)
        Me.grpLine4.Controls.Add(Me.lblLine_N_16)
        Me.grpLine4.Controls.Add(Me.lblLine_N_17)
        Me.grpLine4.Controls.Add(Me.lblLine_N_18)
        Me.grpLine4.Controls.Add(Me.lblLine_N_19)
        Me.grpLine4.Controls.Add(Me.lblLine_N_20)
        Me.grpLine4.Controls.Add(Me.lblLe_16)
        Me.grpLine4.Controls.Add(Me.lblLe_17)
        Me.grpLine4.Controls.Add(Me.lblLe_18)
        Me.grpLine4.Controls.Add(Me.lblLe_19)
        Me.grpLine4.Controls.Add(Me.lblLe_20)
        Me.grpLine4.Controls.Add(Me.lblLine_E_16)
        Me.grpLine4.Controls.Add(Me.lblLine_E_20)
        Me.grpLine4.Controls.Add(Me.lblLine_E_17)
        Me.grpLine4.Controls.Add(Me.lblLine_E_19)
        Me.grpLine4.Controls.Add(Me.lblLine_E_18)
        Me.grpLine4.ForeColor = System.Drawing.Color.White
        Me.grpLine4.Location = New System.Drawing.Point(14, 708)
        Me.grpLine4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine4.Name = "grpLine4"
        Me.grpLine4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLine4.Size = New System.Drawing.Size(962, 218)
        Me.grpLine4.TabIndex = 440
        Me.grpLine4.TabStop = False
        Me.grpLine4.Text = "Line 4"
        '
        'btnChangeLine50
        '
        Me.btnChangeLine50.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine50.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine50.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine50.Location = New System.Drawing.Point(832, 174)
        Me.btnChangeLine50.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine50.Name = "btnChangeLine50"
        Me.btnChangeLine50.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine50.TabIndex = 443
        Me.btnChangeLine50.Text = "Change 50"
        Me.btnChangeLine50.UseVisualStyleBackColor = False
        '
        'btnChangeLine49
        '
        Me.btnChangeLine49.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine49.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine49.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine49.Location = New System.Drawing.Point(832, 137)
        Me.btnChangeLine49.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine49.Name = "btnChangeLine49"
        Me.btnChangeLine49.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine49.TabIndex = 442
        Me.btnChangeLine49.Text = "Change 49"
        Me.btnChangeLine49.UseVisualStyleBackColor = False
        '
        'btnChangeLine48
        '
        Me.btnChangeLine48.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine48.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine48.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine48.Location = New System.Drawing.Point(832, 100)
        Me.btnChangeLine48.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine48.Name = "btnChangeLine48"
        Me.btnChangeLine48.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine48.TabIndex = 441
        Me.btnChangeLine48.Text = "Change 48"
        Me.btnChangeLine48.UseVisualStyleBackColor = False
        '
        'btnChangeLine47
        '
        Me.btnChangeLine47.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine47.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine47.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine47.Location = New System.Drawing.Point(832, 63)
        Me.btnChangeLine47.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine47.Name = "btnChangeLine47"
        Me.btnChangeLine47.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine47.TabIndex = 440
        Me.btnChangeLine47.Text = "Change 47"
        Me.btnChangeLine47.UseVisualStyleBackColor = False
        '
        'btnChangeLine46
        '
        Me.btnChangeLine46.BackColor = System.Drawing.Color.Silver
        Me.btnChangeLine46.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeLine46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeLine46.ForeColor = System.Drawing.Color.Black
        Me.btnChangeLine46.Location = New System.Drawing.Point(832, 26)
        Me.btnChangeLine46.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangeLine46.Name = "btnChangeLine46"
        Me.btnChangeLine46.Size = New System.Drawing.Size(120, 40)
        Me.btnChangeLine46.TabIndex = 439
        Me.btnChangeLine46.Text = "Change 46"
        Me.btnChangeLine46.UseVisualStyleBackColor = False
        '
        'lblL_16
        '
        Me.lblL_16.AutoSize = True
        Me.lblL_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_16.Location = New System.Drawing.Point(9, 34)
        Me.lblL_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_16.Name = "lblL_16"
        Me.lblL_16.Size = New System.Drawing.Size(183, 27)
        Me.lblL_16.TabIndex = 274
        Me.lblL_16.Text = "Line Point 46: N"
        '
        'lblLelv_20
        '
        Me.lblLelv_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_20.Location = New System.Drawing.Point(490, 182)
        Me.lblLelv_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_20.Name = "lblLelv_20"
        Me.lblLelv_20.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_20.TabIndex = 438
        Me.lblLelv_20.Text = "Elv"
        '
        'lblL_17
        '
        Me.lblL_17.AutoSize = True
        Me.lblL_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_17.Location = New System.Drawing.Point(9, 71)
        Me.lblL_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblL_17.Name = "lblL_17"
        Me.lblL_17.Size = New System.Drawing.Size(183, 27)
        Me.lblL_17.TabIndex = 275
        Me.lblL_17.Text = "Line Point 47: N"
        '
        'lblLelv_19
        '
        Me.lblLelv_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLelv_19.Location = New System.Drawing.Point(490, 145)
        Me.lblLelv_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLelv_19.Name = "lblLelv_19"
        Me.lblLelv_19.Size = New System.Drawing.Size(44, 31)
        Me.lblLelv_19.TabIndex = 437
        Me.lblLelv_19.Text = "Elv"
        '
        'lblL_18
        '
        Me.lblL_18.AutoSize = True
        Me.lblL_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblL_18.Location = New System.Drawing.Point(9, 108)
    End Sub
End Class
