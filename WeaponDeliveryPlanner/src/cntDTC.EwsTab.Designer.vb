Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Me.lblHpnElvName_8.Name = "lblHpnElvName_8"
        Me.lblHpnElvName_8.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_8.TabIndex = 426
        Me.lblHpnElvName_8.Text = "Elv"
        '
        'lblHpnElvName_7
        '
        Me.lblHpnElvName_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_7.Location = New System.Drawing.Point(463, 254)
        Me.lblHpnElvName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_7.Name = "lblHpnElvName_7"
        Me.lblHpnElvName_7.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_7.TabIndex = 425
        Me.lblHpnElvName_7.Text = "Elv"
        '
        'lblHpnElvName_6
        '
        Me.lblHpnElvName_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_6.Location = New System.Drawing.Point(463, 217)
        Me.lblHpnElvName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_6.Name = "lblHpnElvName_6"
        Me.lblHpnElvName_6.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_6.TabIndex = 424
        Me.lblHpnElvName_6.Text = "Elv"
        '
        'lblHpnElvName_5
        '
        Me.lblHpnElvName_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_5.Location = New System.Drawing.Point(463, 180)
        Me.lblHpnElvName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_5.Name = "lblHpnElvName_5"
        Me.lblHpnElvName_5.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_5.TabIndex = 423
        Me.lblHpnElvName_5.Text = "Elv"
        '
        'lblHpnElvName_4
        '
        Me.lblHpnElvName_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_4.Location = New System.Drawing.Point(463, 144)
        Me.lblHpnElvName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_4.Name = "lblHpnElvName_4"
        Me.lblHpnElvName_4.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_4.TabIndex = 422
        Me.lblHpnElvName_4.Text = "Elv"
        '
        'lblHpnElvName_3
        '
        Me.lblHpnElvName_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_3.Location = New System.Drawing.Point(463, 107)
        Me.lblHpnElvName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_3.Name = "lblHpnElvName_3"
        Me.lblHpnElvName_3.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_3.TabIndex = 421
        Me.lblHpnElvName_3.Text = "Elv"
        '
        'lblHpnElvName_2
        '
        Me.lblHpnElvName_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_2.Location = New System.Drawing.Point(463, 70)
        Me.lblHpnElvName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_2.Name = "lblHpnElvName_2"
        Me.lblHpnElvName_2.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_2.TabIndex = 420
        Me.lblHpnElvName_2.Text = "Elv"
        '
        'lblHpnElvName_1
        '
        Me.lblHpnElvName_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnElvName_1.Location = New System.Drawing.Point(463, 33)
        Me.lblHpnElvName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnElvName_1.Name = "lblHpnElvName_1"
        Me.lblHpnElvName_1.Size = New System.Drawing.Size(44, 31)
        Me.lblHpnElvName_1.TabIndex = 419
        Me.lblHpnElvName_1.Text = "Elv"
        '
        'lblHpn_E_10
        '
        Me.lblHpn_E_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_10.Location = New System.Drawing.Point(319, 365)
        Me.lblHpn_E_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_10.Name = "lblHpn_E_10"
        Me.lblHpn_E_10.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_10.TabIndex = 404
        Me.lblHpn_E_10.Text = "000,00.000"
        Me.lblHpn_E_10.Visible = False
        '
        'lblHpn_E_9
        '
        Me.lblHpn_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_9.Location = New System.Drawing.Point(319, 328)
        Me.lblHpn_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_9.Name = "lblHpn_E_9"
        Me.lblHpn_E_9.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_9.TabIndex = 403
        Me.lblHpn_E_9.Text = "000,00.000"
        Me.lblHpn_E_9.Visible = False
        '
        'lblHpn_E_8
        '
        Me.lblHpn_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_8.Location = New System.Drawing.Point(319, 291)
        Me.lblHpn_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_8.Name = "lblHpn_E_8"
        Me.lblHpn_E_8.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_8.TabIndex = 402
        Me.lblHpn_E_8.Text = "000,00.000"
        Me.lblHpn_E_8.Visible = False
        '
        'lblHpn_E_7
        '
        Me.lblHpn_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_7.Location = New System.Drawing.Point(319, 254)
        Me.lblHpn_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_7.Name = "lblHpn_E_7"
        Me.lblHpn_E_7.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_7.TabIndex = 401
        Me.lblHpn_E_7.Text = "000,00.000"
        Me.lblHpn_E_7.Visible = False
        '
        'lblHpn_E_6
        '
        Me.lblHpn_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_6.Location = New System.Drawing.Point(319, 217)
        Me.lblHpn_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_6.Name = "lblHpn_E_6"
        Me.lblHpn_E_6.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_6.TabIndex = 400
        Me.lblHpn_E_6.Text = "000,00.000"
        Me.lblHpn_E_6.Visible = False
        '
        'lblHpn_E_5
        '
        Me.lblHpn_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_5.Location = New System.Drawing.Point(319, 180)
        Me.lblHpn_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_5.Name = "lblHpn_E_5"
        Me.lblHpn_E_5.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_5.TabIndex = 399
        Me.lblHpn_E_5.Text = "000,00.000"
        Me.lblHpn_E_5.Visible = False
        '
        'lblHpn_E_4
        '
        Me.lblHpn_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_4.Location = New System.Drawing.Point(319, 144)
        Me.lblHpn_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_4.Name = "lblHpn_E_4"
        Me.lblHpn_E_4.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_4.TabIndex = 398
        Me.lblHpn_E_4.Text = "000,00.000"
        Me.lblHpn_E_4.Visible = False
        '
        'lblHpn_E_3
        '
        Me.lblHpn_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_3.Location = New System.Drawing.Point(319, 107)
        Me.lblHpn_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_3.Name = "lblHpn_E_3"
        Me.lblHpn_E_3.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_3.TabIndex = 397
        Me.lblHpn_E_3.Text = "000,00.000"
        Me.lblHpn_E_3.Visible = False
        '
        'lblHpn_E_2
        '
        Me.lblHpn_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_2.Location = New System.Drawing.Point(319, 70)
        Me.lblHpn_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_2.Name = "lblHpn_E_2"
        Me.lblHpn_E_2.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_2.TabIndex = 396
        Me.lblHpn_E_2.Text = "000,00.000"
        Me.lblHpn_E_2.Visible = False
        '
        'lblHpn_E_1
        '
        Me.lblHpn_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_E_1.Location = New System.Drawing.Point(319, 33)
        Me.lblHpn_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_E_1.Name = "lblHpn_E_1"
        Me.lblHpn_E_1.Size = New System.Drawing.Size(132, 31)
        Me.lblHpn_E_1.TabIndex = 395
        Me.lblHpn_E_1.Text = "000,00.000"
        Me.lblHpn_E_1.Visible = False
        '
        'lblHe_10
        '
        Me.lblHe_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_10.Location = New System.Drawing.Point(282, 365)
        Me.lblHe_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_10.Name = "lblHe_10"
        Me.lblHe_10.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_10.TabIndex = 380
        Me.lblHe_10.Text = "- E"
        '
        'lblHe_9
        '
        Me.lblHe_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_9.Location = New System.Drawing.Point(282, 328)
        Me.lblHe_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_9.Name = "lblHe_9"
        Me.lblHe_9.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_9.TabIndex = 379
        Me.lblHe_9.Text = "- E"
        '
        'lblHe_8
        '
        Me.lblHe_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_8.Location = New System.Drawing.Point(282, 291)
        Me.lblHe_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_8.Name = "lblHe_8"
        Me.lblHe_8.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_8.TabIndex = 378
        Me.lblHe_8.Text = "- E"
        '
        'lblHe_7
        '
        Me.lblHe_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_7.Location = New System.Drawing.Point(282, 254)
        Me.lblHe_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_7.Name = "lblHe_7"
        Me.lblHe_7.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_7.TabIndex = 377
        Me.lblHe_7.Text = "- E"
        '
        'lblHe_6
        '
        Me.lblHe_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_6.Location = New System.Drawing.Point(282, 217)
        Me.lblHe_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_6.Name = "lblHe_6"
        Me.lblHe_6.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_6.TabIndex = 376
        Me.lblHe_6.Text = "- E"
        '
        'lblHe_5
        '
        Me.lblHe_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_5.Location = New System.Drawing.Point(282, 180)
        Me.lblHe_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_5.Name = "lblHe_5"
        Me.lblHe_5.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_5.TabIndex = 375
        Me.lblHe_5.Text = "- E"
        '
        'lblHe_4
        '
        Me.lblHe_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_4.Location = New System.Drawing.Point(282, 144)
        Me.lblHe_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_4.Name = "lblHe_4"
        Me.lblHe_4.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_4.TabIndex = 374
        Me.lblHe_4.Text = "- E"
        '
        'lblHe_3
        '
        Me.lblHe_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_3.Location = New System.Drawing.Point(282, 107)
        Me.lblHe_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_3.Name = "lblHe_3"
        Me.lblHe_3.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_3.TabIndex = 373
        Me.lblHe_3.Text = "- E"
        '
        'lblHe_2
        '
        Me.lblHe_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_2.Location = New System.Drawing.Point(282, 70)
        Me.lblHe_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_2.Name = "lblHe_2"
        Me.lblHe_2.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_2.TabIndex = 372
        Me.lblHe_2.Text = "- E"
        '
        'lblHe_1
        '
        Me.lblHe_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHe_1.Location = New System.Drawing.Point(282, 33)
        Me.lblHe_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHe_1.Name = "lblHe_1"
        Me.lblHe_1.Size = New System.Drawing.Size(42, 31)
        Me.lblHe_1.TabIndex = 371
        Me.lblHe_1.Text = "- E"
        '
        'lblHpn_N_10
        '
        Me.lblHpn_N_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_10.Location = New System.Drawing.Point(162, 365)
        Me.lblHpn_N_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_10.Name = "lblHpn_N_10"
        Me.lblHpn_N_10.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_10.TabIndex = 356
        Me.lblHpn_N_10.Text = "00,00.000"
        Me.lblHpn_N_10.Visible = False
        '
        'lblHpn_N_9
        '
        Me.lblHpn_N_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_9.Location = New System.Drawing.Point(162, 328)
        Me.lblHpn_N_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_9.Name = "lblHpn_N_9"
        Me.lblHpn_N_9.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_9.TabIndex = 355
        Me.lblHpn_N_9.Text = "00,00.000"
        Me.lblHpn_N_9.Visible = False
        '
        'lblHpn_N_8
        '
        Me.lblHpn_N_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_8.Location = New System.Drawing.Point(162, 291)
        Me.lblHpn_N_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_8.Name = "lblHpn_N_8"
        Me.lblHpn_N_8.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_8.TabIndex = 354
        Me.lblHpn_N_8.Text = "00,00.000"
        Me.lblHpn_N_8.Visible = False
        '
        'lblHpn_N_7
        '
        Me.lblHpn_N_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_7.Location = New System.Drawing.Point(162, 254)
        Me.lblHpn_N_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_7.Name = "lblHpn_N_7"
        Me.lblHpn_N_7.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_7.TabIndex = 353
        Me.lblHpn_N_7.Text = "00,00.000"
        Me.lblHpn_N_7.Visible = False
        '
        'lblHpn_N_6
        '
        Me.lblHpn_N_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_6.Location = New System.Drawing.Point(162, 217)
        Me.lblHpn_N_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_6.Name = "lblHpn_N_6"
        Me.lblHpn_N_6.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_6.TabIndex = 352
        Me.lblHpn_N_6.Text = "00,00.000"
        Me.lblHpn_N_6.Visible = False
        '
        'lblHpn_N_5
        '
        Me.lblHpn_N_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_5.Location = New System.Drawing.Point(162, 180)
        Me.lblHpn_N_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_5.Name = "lblHpn_N_5"
        Me.lblHpn_N_5.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_5.TabIndex = 351
        Me.lblHpn_N_5.Text = "00,00.000"
        Me.lblHpn_N_5.Visible = False
        '
        'lblHpn_N_4
        '
        Me.lblHpn_N_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_4.Location = New System.Drawing.Point(162, 144)
        Me.lblHpn_N_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_4.Name = "lblHpn_N_4"
        Me.lblHpn_N_4.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_4.TabIndex = 350
        Me.lblHpn_N_4.Text = "00,00.000"
        Me.lblHpn_N_4.Visible = False
        '
        'lblHpn_N_3
        '
        Me.lblHpn_N_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_3.Location = New System.Drawing.Point(162, 107)
        Me.lblHpn_N_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_3.Name = "lblHpn_N_3"
        Me.lblHpn_N_3.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_3.TabIndex = 349
        Me.lblHpn_N_3.Text = "00,00.000"
        Me.lblHpn_N_3.Visible = False
        '
        'lblHpn_N_2
        '
        Me.lblHpn_N_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_2.Location = New System.Drawing.Point(162, 70)
        Me.lblHpn_N_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_2.Name = "lblHpn_N_2"
        Me.lblHpn_N_2.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_2.TabIndex = 348
        Me.lblHpn_N_2.Text = "00,00.000"
        Me.lblHpn_N_2.Visible = False
        '
        'lblHpn_N_1
        '
        Me.lblHpn_N_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_N_1.Location = New System.Drawing.Point(162, 33)
        Me.lblHpn_N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_N_1.Name = "lblHpn_N_1"
        Me.lblHpn_N_1.Size = New System.Drawing.Size(120, 31)
        Me.lblHpn_N_1.TabIndex = 347
        Me.lblHpn_N_1.Text = "00,00.000"
        Me.lblHpn_N_1.Visible = False
        '
        'lblHpn_Elv_10
        '
        Me.lblHpn_Elv_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_10.Location = New System.Drawing.Point(504, 365)
        Me.lblHpn_Elv_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_10.Name = "lblHpn_Elv_10"
        Me.lblHpn_Elv_10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_10.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_10.TabIndex = 333
        Me.lblHpn_Elv_10.Text = "00.000"
        Me.lblHpn_Elv_10.Visible = False
        '
        'lblHpn_Elv_9
        '
        Me.lblHpn_Elv_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_9.Location = New System.Drawing.Point(504, 328)
        Me.lblHpn_Elv_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_9.Name = "lblHpn_Elv_9"
        Me.lblHpn_Elv_9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_9.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_9.TabIndex = 332
        Me.lblHpn_Elv_9.Text = "00.000"
        Me.lblHpn_Elv_9.Visible = False
        '
        'lblHpn_Elv_8
        '
        Me.lblHpn_Elv_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_8.Location = New System.Drawing.Point(504, 291)
        Me.lblHpn_Elv_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_8.Name = "lblHpn_Elv_8"
        Me.lblHpn_Elv_8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_8.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_8.TabIndex = 331
        Me.lblHpn_Elv_8.Text = "00.000"
        Me.lblHpn_Elv_8.Visible = False
        '
        'lblHpn_Elv_7
        '
        Me.lblHpn_Elv_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_7.Location = New System.Drawing.Point(504, 254)
        Me.lblHpn_Elv_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_7.Name = "lblHpn_Elv_7"
        Me.lblHpn_Elv_7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_7.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_7.TabIndex = 330
        Me.lblHpn_Elv_7.Text = "00.000"
        Me.lblHpn_Elv_7.Visible = False
        '
        'lblHpn_Elv_6
        '
        Me.lblHpn_Elv_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_6.Location = New System.Drawing.Point(504, 217)
        Me.lblHpn_Elv_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_6.Name = "lblHpn_Elv_6"
        Me.lblHpn_Elv_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_6.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_6.TabIndex = 329
        Me.lblHpn_Elv_6.Text = "00.000"
        Me.lblHpn_Elv_6.Visible = False
        '
        'lblHpn_Elv_5
        '
        Me.lblHpn_Elv_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_5.Location = New System.Drawing.Point(504, 180)
        Me.lblHpn_Elv_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_5.Name = "lblHpn_Elv_5"
        Me.lblHpn_Elv_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_5.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_5.TabIndex = 328
        Me.lblHpn_Elv_5.Text = "00.000"
        Me.lblHpn_Elv_5.Visible = False
        '
        'lblHpn_Elv_4
        '
        Me.lblHpn_Elv_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_4.Location = New System.Drawing.Point(504, 144)
        Me.lblHpn_Elv_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_4.Name = "lblHpn_Elv_4"
        Me.lblHpn_Elv_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_4.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_4.TabIndex = 327
        Me.lblHpn_Elv_4.Text = "00.000"
        Me.lblHpn_Elv_4.Visible = False
        '
        'lblHpn_Elv_3
        '
        Me.lblHpn_Elv_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_3.Location = New System.Drawing.Point(504, 107)
        Me.lblHpn_Elv_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_3.Name = "lblHpn_Elv_3"
        Me.lblHpn_Elv_3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_3.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_3.TabIndex = 326
        Me.lblHpn_Elv_3.Text = "00.000"
        Me.lblHpn_Elv_3.Visible = False
        '
        'lblHpn_Elv_2
        '
        Me.lblHpn_Elv_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_2.Location = New System.Drawing.Point(504, 70)
        Me.lblHpn_Elv_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_2.Name = "lblHpn_Elv_2"
        Me.lblHpn_Elv_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_2.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_2.TabIndex = 325
        Me.lblHpn_Elv_2.Text = "00.000"
        Me.lblHpn_Elv_2.Visible = False
        '
        'lblHpn_Elv_1
        '
        Me.lblHpn_Elv_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_Elv_1.Location = New System.Drawing.Point(504, 33)
        Me.lblHpn_Elv_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_Elv_1.Name = "lblHpn_Elv_1"
        Me.lblHpn_Elv_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblHpn_Elv_1.Size = New System.Drawing.Size(90, 31)
        Me.lblHpn_Elv_1.TabIndex = 324
        Me.lblHpn_Elv_1.Text = "00.000"
        Me.lblHpn_Elv_1.Visible = False
        '
        'lblHpn_10
        '
        Me.lblHpn_10.AutoSize = True
        Me.lblHpn_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_10.Location = New System.Drawing.Point(31, 365)
        Me.lblHpn_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_10.Name = "lblHpn_10"
        Me.lblHpn_10.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_10.TabIndex = 249
        Me.lblHpn_10.Text = "STPT 99: N"
        '
        'lblHpn_9
        '
        Me.lblHpn_9.AutoSize = True
        Me.lblHpn_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_9.Location = New System.Drawing.Point(31, 328)
        Me.lblHpn_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_9.Name = "lblHpn_9"
        Me.lblHpn_9.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_9.TabIndex = 242
        Me.lblHpn_9.Tag = " "
        Me.lblHpn_9.Text = "STPT 98: N"
        '
        'lblHpn_8
        '
        Me.lblHpn_8.AutoSize = True
        Me.lblHpn_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_8.Location = New System.Drawing.Point(31, 291)
        Me.lblHpn_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_8.Name = "lblHpn_8"
        Me.lblHpn_8.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_8.TabIndex = 235
        Me.lblHpn_8.Text = "STPT 97: N"
        '
        'lblHpn_7
        '
        Me.lblHpn_7.AutoSize = True
        Me.lblHpn_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_7.Location = New System.Drawing.Point(31, 254)
        Me.lblHpn_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_7.Name = "lblHpn_7"
        Me.lblHpn_7.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_7.TabIndex = 228
        Me.lblHpn_7.Text = "STPT 96: N"
        '
        'lblHpn_6
        '
        Me.lblHpn_6.AutoSize = True
        Me.lblHpn_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_6.Location = New System.Drawing.Point(31, 217)
        Me.lblHpn_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_6.Name = "lblHpn_6"
        Me.lblHpn_6.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_6.TabIndex = 221
        Me.lblHpn_6.Text = "STPT 95: N"
        '
        'lblHpn_5
        '
        Me.lblHpn_5.AutoSize = True
        Me.lblHpn_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_5.Location = New System.Drawing.Point(31, 180)
        Me.lblHpn_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_5.Name = "lblHpn_5"
        Me.lblHpn_5.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_5.TabIndex = 214
        Me.lblHpn_5.Text = "STPT 94: N"
        '
        'lblHpn_4
        '
        Me.lblHpn_4.AutoSize = True
        Me.lblHpn_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_4.Location = New System.Drawing.Point(31, 144)
        Me.lblHpn_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_4.Name = "lblHpn_4"
        Me.lblHpn_4.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_4.TabIndex = 207
        Me.lblHpn_4.Text = "STPT 93: N"
        '
        'lblHpn_3
        '
        Me.lblHpn_3.AutoSize = True
        Me.lblHpn_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_3.Location = New System.Drawing.Point(31, 107)
        Me.lblHpn_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_3.Name = "lblHpn_3"
        Me.lblHpn_3.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_3.TabIndex = 200
        Me.lblHpn_3.Text = "STPT 92: N"
        '
        'lblHpn_2
        '
        Me.lblHpn_2.AutoSize = True
        Me.lblHpn_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_2.Location = New System.Drawing.Point(31, 70)
        Me.lblHpn_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_2.Name = "lblHpn_2"
        Me.lblHpn_2.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_2.TabIndex = 189
        Me.lblHpn_2.Text = "STPT 91: N"
        '
        'lblHpn_1
        '
        Me.lblHpn_1.AutoSize = True
        Me.lblHpn_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpn_1.Location = New System.Drawing.Point(31, 33)
        Me.lblHpn_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpn_1.Name = "lblHpn_1"
        Me.lblHpn_1.Size = New System.Drawing.Size(136, 27)
        Me.lblHpn_1.TabIndex = 178
        Me.lblHpn_1.Text = "STPT 90: N"
        '
        'lblHpnTarget_1
        '
        Me.lblHpnTarget_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_1.Location = New System.Drawing.Point(806, 33)
        Me.lblHpnTarget_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_1.Name = "lblHpnTarget_1"
        Me.lblHpnTarget_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_1.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_1.TabIndex = 466
        Me.lblHpnTarget_1.Text = "8888888888888"
        Me.lblHpnTarget_1.Visible = False
        '
        'lblHpnTarget_10
        '
        Me.lblHpnTarget_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_10.Location = New System.Drawing.Point(806, 365)
        Me.lblHpnTarget_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_10.Name = "lblHpnTarget_10"
        Me.lblHpnTarget_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_10.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_10.TabIndex = 475
        Me.lblHpnTarget_10.Text = "8888888888888"
        Me.lblHpnTarget_10.Visible = False
        '
        'lblHpnTarget_9
        '
        Me.lblHpnTarget_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_9.Location = New System.Drawing.Point(806, 328)
        Me.lblHpnTarget_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_9.Name = "lblHpnTarget_9"
        Me.lblHpnTarget_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_9.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_9.TabIndex = 474
        Me.lblHpnTarget_9.Text = "8888888888888"
        Me.lblHpnTarget_9.Visible = False
        '
        'lblHpnTarget_8
        '
        Me.lblHpnTarget_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_8.Location = New System.Drawing.Point(806, 291)
        Me.lblHpnTarget_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_8.Name = "lblHpnTarget_8"
        Me.lblHpnTarget_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_8.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_8.TabIndex = 473
        Me.lblHpnTarget_8.Text = "8888888888888"
        Me.lblHpnTarget_8.Visible = False
        '
        'lblHpnTarget_7
        '
        Me.lblHpnTarget_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_7.Location = New System.Drawing.Point(806, 254)
        Me.lblHpnTarget_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_7.Name = "lblHpnTarget_7"
        Me.lblHpnTarget_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_7.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_7.TabIndex = 472
        Me.lblHpnTarget_7.Text = "8888888888888"
        Me.lblHpnTarget_7.Visible = False
        '
        'lblHpnTarget_6
        '
        Me.lblHpnTarget_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_6.Location = New System.Drawing.Point(806, 217)
        Me.lblHpnTarget_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_6.Name = "lblHpnTarget_6"
        Me.lblHpnTarget_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_6.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_6.TabIndex = 471
        Me.lblHpnTarget_6.Text = "8888888888888"
        Me.lblHpnTarget_6.Visible = False
        '
        'lblHpnTarget_5
        '
        Me.lblHpnTarget_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_5.Location = New System.Drawing.Point(806, 180)
        Me.lblHpnTarget_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_5.Name = "lblHpnTarget_5"
        Me.lblHpnTarget_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_5.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_5.TabIndex = 470
        Me.lblHpnTarget_5.Text = "8888888888888"
        Me.lblHpnTarget_5.Visible = False
        '
        'lblHpnTarget_4
        '
        Me.lblHpnTarget_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_4.Location = New System.Drawing.Point(806, 144)
        Me.lblHpnTarget_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_4.Name = "lblHpnTarget_4"
        Me.lblHpnTarget_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_4.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_4.TabIndex = 469
        Me.lblHpnTarget_4.Text = "8888888888888"
        Me.lblHpnTarget_4.Visible = False
        '
        'lblHpnTarget_3
        '
        Me.lblHpnTarget_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_3.Location = New System.Drawing.Point(806, 108)
        Me.lblHpnTarget_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_3.Name = "lblHpnTarget_3"
        Me.lblHpnTarget_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_3.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_3.TabIndex = 468
        Me.lblHpnTarget_3.Text = "8888888888888"
        Me.lblHpnTarget_3.Visible = False
        '
        'lblHpnTarget_2
        '
        Me.lblHpnTarget_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHpnTarget_2.Location = New System.Drawing.Point(806, 70)
        Me.lblHpnTarget_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHpnTarget_2.Name = "lblHpnTarget_2"
        Me.lblHpnTarget_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHpnTarget_2.Size = New System.Drawing.Size(558, 31)
        Me.lblHpnTarget_2.TabIndex = 467
        Me.lblHpnTarget_2.Text = "8888888888888"
        Me.lblHpnTarget_2.Visible = False
        '
        'tabEWS
        '
        Me.tabEWS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabEWS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabEWS.Controls.Add(Me.btnSaveDtcEws)
        Me.tabEWS.Controls.Add(Me.grpBackup_EWS)
        Me.tabEWS.Controls.Add(Me.lblCallsignEWS)
        Me.tabEWS.Controls.Add(Me.btnClear_EWS)
        Me.tabEWS.Controls.Add(Me.grpControl)
        Me.tabEWS.Controls.Add(Me.grpProg_6)
        Me.tabEWS.Controls.Add(Me.grpProg_5)
        Me.tabEWS.Controls.Add(Me.grpProg_4)
        Me.tabEWS.Controls.Add(Me.grpProg_3)
        Me.tabEWS.Controls.Add(Me.grpProg_2)
        Me.tabEWS.Controls.Add(Me.grpProg_1)
        Me.tabEWS.Controls.Add(Me.pnlEwsRed)
        Me.tabEWS.Controls.Add(Me.pnlEwsGreen)
        Me.tabEWS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabEWS.Location = New System.Drawing.Point(4, 34)
        Me.tabEWS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabEWS.Name = "tabEWS"
        Me.tabEWS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabEWS.Size = New System.Drawing.Size(1867, 1000)
        Me.tabEWS.TabIndex = 1
        Me.tabEWS.Text = "EWS"
        '
        'btnSaveDtcEws
        '
        Me.btnSaveDtcEws.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcEws.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcEws.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcEws.Location = New System.Drawing.Point(920, 842)
        Me.btnSaveDtcEws.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcEws.Name = "btnSaveDtcEws"
        Me.btnSaveDtcEws.Size = New System.Drawing.Size(168, 46)
        Me.btnSaveDtcEws.TabIndex = 456
        Me.btnSaveDtcEws.Text = "Save DTC"
        Me.btnSaveDtcEws.UseVisualStyleBackColor = False
        '
        'grpBackup_EWS
        '
        Me.grpBackup_EWS.BackColor = System.Drawing.Color.Transparent
        Me.grpBackup_EWS.Controls.Add(Me.btnLoad_EWS)
        Me.grpBackup_EWS.Controls.Add(Me.btnSave_EWS)
        Me.grpBackup_EWS.ForeColor = System.Drawing.Color.White
        Me.grpBackup_EWS.Location = New System.Drawing.Point(892, 632)
        Me.grpBackup_EWS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_EWS.Name = "grpBackup_EWS"
        Me.grpBackup_EWS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackup_EWS.Size = New System.Drawing.Size(297, 94)
        Me.grpBackup_EWS.TabIndex = 449
        Me.grpBackup_EWS.TabStop = False
        Me.grpBackup_EWS.Text = "Backup Preferences"
        '
        'btnLoad_EWS
        '
        Me.btnLoad_EWS.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_EWS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_EWS.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_EWS.Location = New System.Drawing.Point(26, 38)
        Me.btnLoad_EWS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_EWS.Name = "btnLoad_EWS"
        Me.btnLoad_EWS.Size = New System.Drawing.Size(104, 46)
        Me.btnLoad_EWS.TabIndex = 26
        Me.btnLoad_EWS.Text = "Load"
        Me.btnLoad_EWS.UseVisualStyleBackColor = False
        '
        'btnSave_EWS
        '
        Me.btnSave_EWS.BackColor = System.Drawing.Color.Silver
        Me.btnSave_EWS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_EWS.ForeColor = System.Drawing.Color.Black
        Me.btnSave_EWS.Location = New System.Drawing.Point(160, 38)
        Me.btnSave_EWS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_EWS.Name = "btnSave_EWS"
        Me.btnSave_EWS.Size = New System.Drawing.Size(114, 46)
        Me.btnSave_EWS.TabIndex = 27
        Me.btnSave_EWS.Text = "Backup"
        Me.btnSave_EWS.UseVisualStyleBackColor = False
        '
        'lblCallsignEWS
        '
        Me.lblCallsignEWS.AutoSize = True
        Me.lblCallsignEWS.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignEWS.ForeColor = System.Drawing.Color.White
        Me.lblCallsignEWS.Location = New System.Drawing.Point(603, 20)
        Me.lblCallsignEWS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignEWS.Name = "lblCallsignEWS"
        Me.lblCallsignEWS.Size = New System.Drawing.Size(273, 29)
        Me.lblCallsignEWS.TabIndex = 448
        Me.lblCallsignEWS.Text = "No Callsign file loaded"
        '
        'btnClear_EWS
        '
        Me.btnClear_EWS.BackColor = System.Drawing.Color.Silver
        Me.btnClear_EWS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear_EWS.ForeColor = System.Drawing.Color.Black
        Me.btnClear_EWS.Location = New System.Drawing.Point(918, 782)
        Me.btnClear_EWS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear_EWS.Name = "btnClear_EWS"
        Me.btnClear_EWS.Size = New System.Drawing.Size(170, 46)
        Me.btnClear_EWS.TabIndex = 24
        Me.btnClear_EWS.Text = "Clear All"
        Me.btnClear_EWS.UseVisualStyleBackColor = False
        '
        'grpControl
        '
        Me.grpControl.BackColor = System.Drawing.Color.Transparent
        Me.grpControl.Controls.Add(Me.grpCMDS)
        Me.grpControl.Controls.Add(Me.grpBingo)
        Me.grpControl.Controls.Add(Me.chbREQJAM)
        Me.grpControl.Controls.Add(Me.chbREQCTR)
        Me.grpControl.Controls.Add(Me.chbFeedback)
        Me.grpControl.Controls.Add(Me.chbBingo)
        Me.grpControl.ForeColor = System.Drawing.Color.White
        Me.grpControl.Location = New System.Drawing.Point(892, 68)
        Me.grpControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpControl.Size = New System.Drawing.Size(297, 538)
        Me.grpControl.TabIndex = 23
        Me.grpControl.TabStop = False
        Me.grpControl.Text = "Control"
        '
        'grpCMDS
        '
        Me.grpCMDS.Controls.Add(Me.chbCmdsIncl)
        Me.grpCMDS.Controls.Add(Me.cboMode)
        Me.grpCMDS.Controls.Add(Me.lblMode)
        Me.grpCMDS.Controls.Add(Me.lblProgram)
        Me.grpCMDS.Controls.Add(Me.cboProgram)
        Me.grpCMDS.ForeColor = System.Drawing.Color.White
        Me.grpCMDS.Location = New System.Drawing.Point(27, 332)
        Me.grpCMDS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCMDS.Name = "grpCMDS"
        Me.grpCMDS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpCMDS.Size = New System.Drawing.Size(246, 189)
        Me.grpCMDS.TabIndex = 59
        Me.grpCMDS.TabStop = False
        Me.grpCMDS.Text = "CMDS Settings"
        '
        'chbCmdsIncl
        '
        Me.chbCmdsIncl.AutoSize = True
        Me.chbCmdsIncl.Location = New System.Drawing.Point(27, 48)
        Me.chbCmdsIncl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbCmdsIncl.Name = "chbCmdsIncl"
        Me.chbCmdsIncl.Size = New System.Drawing.Size(209, 33)
        Me.chbCmdsIncl.TabIndex = 76
        Me.chbCmdsIncl.Text = "Include in DTC"
    End Sub

End Class
