Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.lblSTPT_E_10.TabIndex = 404
        Me.lblSTPT_E_10.Text = "000,00.000"
        Me.lblSTPT_E_10.Visible = False
        '
        'lblSTPT_E_9
        '
        Me.lblSTPT_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_9.Location = New System.Drawing.Point(297, 326)
        Me.lblSTPT_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_9.Name = "lblSTPT_E_9"
        Me.lblSTPT_E_9.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_9.TabIndex = 403
        Me.lblSTPT_E_9.Text = "000,00.000"
        Me.lblSTPT_E_9.Visible = False
        '
        'lblSTPT_E_8
        '
        Me.lblSTPT_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_8.Location = New System.Drawing.Point(297, 289)
        Me.lblSTPT_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_8.Name = "lblSTPT_E_8"
        Me.lblSTPT_E_8.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_8.TabIndex = 402
        Me.lblSTPT_E_8.Text = "000,00.000"
        Me.lblSTPT_E_8.Visible = False
        '
        'lblSTPT_E_7
        '
        Me.lblSTPT_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_7.Location = New System.Drawing.Point(297, 252)
        Me.lblSTPT_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_7.Name = "lblSTPT_E_7"
        Me.lblSTPT_E_7.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_7.TabIndex = 401
        Me.lblSTPT_E_7.Text = "000,00.000"
        Me.lblSTPT_E_7.Visible = False
        '
        'lblSTPT_E_6
        '
        Me.lblSTPT_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_6.Location = New System.Drawing.Point(297, 215)
        Me.lblSTPT_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_6.Name = "lblSTPT_E_6"
        Me.lblSTPT_E_6.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_6.TabIndex = 400
        Me.lblSTPT_E_6.Text = "000,00.000"
        Me.lblSTPT_E_6.Visible = False
        '
        'lblSTPT_E_5
        '
        Me.lblSTPT_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_5.Location = New System.Drawing.Point(297, 178)
        Me.lblSTPT_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_5.Name = "lblSTPT_E_5"
        Me.lblSTPT_E_5.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_5.TabIndex = 399
        Me.lblSTPT_E_5.Text = "000,00.000"
        Me.lblSTPT_E_5.Visible = False
        '
        'lblSTPT_E_4
        '
        Me.lblSTPT_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_4.Location = New System.Drawing.Point(297, 142)
        Me.lblSTPT_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_4.Name = "lblSTPT_E_4"
        Me.lblSTPT_E_4.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_4.TabIndex = 398
        Me.lblSTPT_E_4.Text = "000,00.000"
        Me.lblSTPT_E_4.Visible = False
        '
        'lblSTPT_E_3
        '
        Me.lblSTPT_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_3.Location = New System.Drawing.Point(297, 105)
        Me.lblSTPT_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_3.Name = "lblSTPT_E_3"
        Me.lblSTPT_E_3.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_3.TabIndex = 397
        Me.lblSTPT_E_3.Text = "000,00.000"
        Me.lblSTPT_E_3.Visible = False
        '
        'lblSTPT_E_2
        '
        Me.lblSTPT_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_2.Location = New System.Drawing.Point(297, 68)
        Me.lblSTPT_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_2.Name = "lblSTPT_E_2"
        Me.lblSTPT_E_2.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_2.TabIndex = 396
        Me.lblSTPT_E_2.Text = "000,00.000"
        Me.lblSTPT_E_2.Visible = False
        '
        'lblSTPT_E_1
        '
        Me.lblSTPT_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_1.Location = New System.Drawing.Point(297, 31)
        Me.lblSTPT_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_1.Name = "lblSTPT_E_1"
        Me.lblSTPT_E_1.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_1.TabIndex = 395
        Me.lblSTPT_E_1.Text = "000,00.000"
        Me.lblSTPT_E_1.Visible = False
        '
        'lblE_23
        '
        Me.lblE_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_23.Location = New System.Drawing.Point(260, 843)
        Me.lblE_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_23.Name = "lblE_23"
        Me.lblE_23.Size = New System.Drawing.Size(42, 31)
        Me.lblE_23.TabIndex = 393
        Me.lblE_23.Text = "- E"
        '
        'lblE_22
        '
        Me.lblE_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_22.Location = New System.Drawing.Point(260, 806)
        Me.lblE_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_22.Name = "lblE_22"
        Me.lblE_22.Size = New System.Drawing.Size(42, 31)
        Me.lblE_22.TabIndex = 392
        Me.lblE_22.Text = "- E"
        '
        'lblE_21
        '
        Me.lblE_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_21.Location = New System.Drawing.Point(260, 768)
        Me.lblE_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_21.Name = "lblE_21"
        Me.lblE_21.Size = New System.Drawing.Size(42, 31)
        Me.lblE_21.TabIndex = 391
        Me.lblE_21.Text = "- E"
        '
        'lblE_20
        '
        Me.lblE_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_20.Location = New System.Drawing.Point(260, 732)
        Me.lblE_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_20.Name = "lblE_20"
        Me.lblE_20.Size = New System.Drawing.Size(42, 31)
        Me.lblE_20.TabIndex = 390
        Me.lblE_20.Text = "- E"
        '
        'lblE_19
        '
        Me.lblE_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_19.Location = New System.Drawing.Point(260, 695)
        Me.lblE_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_19.Name = "lblE_19"
        Me.lblE_19.Size = New System.Drawing.Size(42, 31)
        Me.lblE_19.TabIndex = 389
        Me.lblE_19.Text = "- E"
        '
        'lblE_18
        '
        Me.lblE_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_18.Location = New System.Drawing.Point(260, 658)
        Me.lblE_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_18.Name = "lblE_18"
        Me.lblE_18.Size = New System.Drawing.Size(42, 31)
        Me.lblE_18.TabIndex = 388
        Me.lblE_18.Text = "- E"
        '
        'lblE_17
        '
        Me.lblE_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_17.Location = New System.Drawing.Point(260, 622)
        Me.lblE_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_17.Name = "lblE_17"
        Me.lblE_17.Size = New System.Drawing.Size(42, 31)
        Me.lblE_17.TabIndex = 387
        Me.lblE_17.Text = "- E"
        '
        'lblE_16
        '
        Me.lblE_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_16.Location = New System.Drawing.Point(260, 585)
        Me.lblE_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_16.Name = "lblE_16"
        Me.lblE_16.Size = New System.Drawing.Size(42, 31)
        Me.lblE_16.TabIndex = 386
        Me.lblE_16.Text = "- E"
        '
        'lblE_15
        '
        Me.lblE_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_15.Location = New System.Drawing.Point(260, 548)
        Me.lblE_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_15.Name = "lblE_15"
        Me.lblE_15.Size = New System.Drawing.Size(42, 31)
        Me.lblE_15.TabIndex = 385
        Me.lblE_15.Text = "- E"
        '
        'lblE_14
        '
        Me.lblE_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_14.Location = New System.Drawing.Point(260, 511)
        Me.lblE_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_14.Name = "lblE_14"
        Me.lblE_14.Size = New System.Drawing.Size(42, 31)
        Me.lblE_14.TabIndex = 384
        Me.lblE_14.Text = "- E"
        '
        'lblE_13
        '
        Me.lblE_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_13.Location = New System.Drawing.Point(260, 474)
        Me.lblE_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_13.Name = "lblE_13"
        Me.lblE_13.Size = New System.Drawing.Size(42, 31)
        Me.lblE_13.TabIndex = 383
        Me.lblE_13.Text = "- E"
        '
        'lblE_12
        '
        Me.lblE_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_12.Location = New System.Drawing.Point(260, 437)
        Me.lblE_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_12.Name = "lblE_12"
        Me.lblE_12.Size = New System.Drawing.Size(42, 31)
        Me.lblE_12.TabIndex = 382
        Me.lblE_12.Text = "- E"
        '
        'lblE_11
        '
        Me.lblE_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_11.Location = New System.Drawing.Point(260, 400)
        Me.lblE_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_11.Name = "lblE_11"
        Me.lblE_11.Size = New System.Drawing.Size(42, 31)
        Me.lblE_11.TabIndex = 381
        Me.lblE_11.Text = "- E"
        '
        'lblE_10
        '
        Me.lblE_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_10.Location = New System.Drawing.Point(260, 363)
        Me.lblE_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_10.Name = "lblE_10"
        Me.lblE_10.Size = New System.Drawing.Size(42, 31)
        Me.lblE_10.TabIndex = 380
        Me.lblE_10.Text = "- E"
        '
        'lblE_9
        '
        Me.lblE_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_9.Location = New System.Drawing.Point(260, 326)
        Me.lblE_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_9.Name = "lblE_9"
        Me.lblE_9.Size = New System.Drawing.Size(42, 31)
        Me.lblE_9.TabIndex = 379
        Me.lblE_9.Text = "- E"
        '
        'lblE_8
        '
        Me.lblE_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_8.Location = New System.Drawing.Point(260, 289)
        Me.lblE_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_8.Name = "lblE_8"
        Me.lblE_8.Size = New System.Drawing.Size(42, 31)
        Me.lblE_8.TabIndex = 378
        Me.lblE_8.Text = "- E"
        '
        'lblE_7
        '
        Me.lblE_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_7.Location = New System.Drawing.Point(260, 252)
        Me.lblE_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_7.Name = "lblE_7"
        Me.lblE_7.Size = New System.Drawing.Size(42, 31)
        Me.lblE_7.TabIndex = 377
        Me.lblE_7.Text = "- E"
        '
        'lblE_6
        '
        Me.lblE_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_6.Location = New System.Drawing.Point(260, 215)
        Me.lblE_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_6.Name = "lblE_6"
        Me.lblE_6.Size = New System.Drawing.Size(42, 31)
        Me.lblE_6.TabIndex = 376
        Me.lblE_6.Text = "- E"
        '
        'lblE_5
        '
        Me.lblE_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_5.Location = New System.Drawing.Point(260, 178)
        Me.lblE_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_5.Name = "lblE_5"
        Me.lblE_5.Size = New System.Drawing.Size(42, 31)
        Me.lblE_5.TabIndex = 375
        Me.lblE_5.Text = "- E"
        '
        'lblE_4
        '
        Me.lblE_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_4.Location = New System.Drawing.Point(260, 142)
        Me.lblE_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_4.Name = "lblE_4"
        Me.lblE_4.Size = New System.Drawing.Size(42, 31)
        Me.lblE_4.TabIndex = 374
        Me.lblE_4.Text = "- E"
        '
        'lblE_3
        '
        Me.lblE_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_3.Location = New System.Drawing.Point(260, 105)
        Me.lblE_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_3.Name = "lblE_3"
        Me.lblE_3.Size = New System.Drawing.Size(42, 31)
        Me.lblE_3.TabIndex = 373
        Me.lblE_3.Text = "- E"
        '
        'lblE_2
        '
        Me.lblE_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_2.Location = New System.Drawing.Point(260, 68)
        Me.lblE_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_2.Name = "lblE_2"
        Me.lblE_2.Size = New System.Drawing.Size(42, 31)
        Me.lblE_2.TabIndex = 372
        Me.lblE_2.Text = "- E"
        '
        'lblE_1
        '
        Me.lblE_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_1.Location = New System.Drawing.Point(260, 31)
        Me.lblE_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_1.Name = "lblE_1"
        Me.lblE_1.Size = New System.Drawing.Size(42, 31)
        Me.lblE_1.TabIndex = 371
        Me.lblE_1.Text = "- E"
        '
        'lblSTPT_N_23
        '
        Me.lblSTPT_N_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_23.Location = New System.Drawing.Point(140, 843)
        Me.lblSTPT_N_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_23.Name = "lblSTPT_N_23"
        Me.lblSTPT_N_23.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_23.TabIndex = 369
        Me.lblSTPT_N_23.Text = "00,00.000"
        Me.lblSTPT_N_23.Visible = False
        '
        'lblSTPT_N_22
        '
        Me.lblSTPT_N_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_22.Location = New System.Drawing.Point(140, 806)
        Me.lblSTPT_N_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_22.Name = "lblSTPT_N_22"
        Me.lblSTPT_N_22.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_22.TabIndex = 368
        Me.lblSTPT_N_22.Text = "00,00.000"
        Me.lblSTPT_N_22.Visible = False
        '
        'lblSTPT_N_21
        '
        Me.lblSTPT_N_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_21.Location = New System.Drawing.Point(140, 769)
        Me.lblSTPT_N_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_21.Name = "lblSTPT_N_21"
        Me.lblSTPT_N_21.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_21.TabIndex = 367
        Me.lblSTPT_N_21.Text = "00,00.000"
        Me.lblSTPT_N_21.Visible = False
        '
        'lblSTPT_N_20
        '
        Me.lblSTPT_N_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_20.Location = New System.Drawing.Point(140, 732)
        Me.lblSTPT_N_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_20.Name = "lblSTPT_N_20"
        Me.lblSTPT_N_20.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_20.TabIndex = 366
        Me.lblSTPT_N_20.Text = "00,00.000"
        Me.lblSTPT_N_20.Visible = False
        '
        'lblSTPT_N_19
        '
        Me.lblSTPT_N_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_19.Location = New System.Drawing.Point(140, 695)
        Me.lblSTPT_N_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_19.Name = "lblSTPT_N_19"
        Me.lblSTPT_N_19.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_19.TabIndex = 365
        Me.lblSTPT_N_19.Text = "00,00.000"
        Me.lblSTPT_N_19.Visible = False
        '
        'lblSTPT_N_18
        '
        Me.lblSTPT_N_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_18.Location = New System.Drawing.Point(140, 658)
        Me.lblSTPT_N_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_18.Name = "lblSTPT_N_18"
        Me.lblSTPT_N_18.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_18.TabIndex = 364
        Me.lblSTPT_N_18.Text = "00,00.000"
        Me.lblSTPT_N_18.Visible = False
        '
        'lblSTPT_N_17
        '
        Me.lblSTPT_N_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_17.Location = New System.Drawing.Point(140, 622)
        Me.lblSTPT_N_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_17.Name = "lblSTPT_N_17"
        Me.lblSTPT_N_17.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_17.TabIndex = 363
        Me.lblSTPT_N_17.Text = "00,00.000"
        Me.lblSTPT_N_17.Visible = False
        '
        'lblSTPT_N_16
        '
        Me.lblSTPT_N_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_16.Location = New System.Drawing.Point(140, 585)
        Me.lblSTPT_N_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_16.Name = "lblSTPT_N_16"
        Me.lblSTPT_N_16.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_16.TabIndex = 362
        Me.lblSTPT_N_16.Text = "00,00.000"
        Me.lblSTPT_N_16.Visible = False
        '
        'lblSTPT_N_15
        '
        Me.lblSTPT_N_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_15.Location = New System.Drawing.Point(140, 548)
        Me.lblSTPT_N_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_15.Name = "lblSTPT_N_15"
        Me.lblSTPT_N_15.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_15.TabIndex = 361
        Me.lblSTPT_N_15.Text = "00,00.000"
        Me.lblSTPT_N_15.Visible = False
        '
        'lblSTPT_N_14
        '
        Me.lblSTPT_N_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_14.Location = New System.Drawing.Point(140, 511)
        Me.lblSTPT_N_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_14.Name = "lblSTPT_N_14"
        Me.lblSTPT_N_14.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_14.TabIndex = 360
        Me.lblSTPT_N_14.Text = "00,00.000"
        Me.lblSTPT_N_14.Visible = False
        '
        'lblSTPT_N_13
        '
        Me.lblSTPT_N_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_13.Location = New System.Drawing.Point(140, 474)
        Me.lblSTPT_N_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_13.Name = "lblSTPT_N_13"
        Me.lblSTPT_N_13.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_13.TabIndex = 359
        Me.lblSTPT_N_13.Text = "00,00.000"
        Me.lblSTPT_N_13.Visible = False
        '
        'lblSTPT_N_12
        '
        Me.lblSTPT_N_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_12.Location = New System.Drawing.Point(140, 437)
        Me.lblSTPT_N_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_12.Name = "lblSTPT_N_12"
        Me.lblSTPT_N_12.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_12.TabIndex = 358
        Me.lblSTPT_N_12.Text = "00,00.000"
        Me.lblSTPT_N_12.Visible = False
        '
        'lblSTPT_N_11
        '
        Me.lblSTPT_N_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_11.Location = New System.Drawing.Point(140, 400)
        Me.lblSTPT_N_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_11.Name = "lblSTPT_N_11"
        Me.lblSTPT_N_11.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_11.TabIndex = 357
        Me.lblSTPT_N_11.Text = "00,00.000"
        Me.lblSTPT_N_11.Visible = False
        '
        'lblSTPT_N_10
        '
        Me.lblSTPT_N_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_10.Location = New System.Drawing.Point(140, 363)
        Me.lblSTPT_N_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_10.Name = "lblSTPT_N_10"
        Me.lblSTPT_N_10.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_10.TabIndex = 356
        Me.lblSTPT_N_10.Text = "00,00.000"
        Me.lblSTPT_N_10.Visible = False
        '
        'lblSTPT_N_9
        '
        Me.lblSTPT_N_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_9.Location = New System.Drawing.Point(140, 326)
        Me.lblSTPT_N_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_9.Name = "lblSTPT_N_9"
        Me.lblSTPT_N_9.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_9.TabIndex = 355
        Me.lblSTPT_N_9.Text = "00,00.000"
        Me.lblSTPT_N_9.Visible = False
        '
        'lblSTPT_N_8
        '
        Me.lblSTPT_N_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_8.Location = New System.Drawing.Point(140, 289)
        Me.lblSTPT_N_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_8.Name = "lblSTPT_N_8"
        Me.lblSTPT_N_8.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_8.TabIndex = 354
        Me.lblSTPT_N_8.Text = "00,00.000"
        Me.lblSTPT_N_8.Visible = False
        '
        'lblSTPT_N_7
        '
        Me.lblSTPT_N_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_7.Location = New System.Drawing.Point(140, 252)
        Me.lblSTPT_N_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_7.Name = "lblSTPT_N_7"
        Me.lblSTPT_N_7.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_7.TabIndex = 353
        Me.lblSTPT_N_7.Text = "00,00.000"
        Me.lblSTPT_N_7.Visible = False
        '
        'lblSTPT_N_6
        '
        Me.lblSTPT_N_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_6.Location = New System.Drawing.Point(140, 215)
        Me.lblSTPT_N_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_6.Name = "lblSTPT_N_6"
        Me.lblSTPT_N_6.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_6.TabIndex = 352
        Me.lblSTPT_N_6.Text = "00,00.000"
        Me.lblSTPT_N_6.Visible = False
        '
        'lblSTPT_N_5
        '
        Me.lblSTPT_N_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_5.Location = New System.Drawing.Point(140, 178)
        Me.lblSTPT_N_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_5.Name = "lblSTPT_N_5"
        Me.lblSTPT_N_5.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_5.TabIndex = 351
        Me.lblSTPT_N_5.Text = "00,00.000"
        Me.lblSTPT_N_5.Visible = False
        '
        'lblSTPT_N_4
        '
        Me.lblSTPT_N_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_4.Location = New System.Drawing.Point(140, 142)
        Me.lblSTPT_N_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_4.Name = "lblSTPT_N_4"
        Me.lblSTPT_N_4.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_4.TabIndex = 350
        Me.lblSTPT_N_4.Text = "00,00.000"
        Me.lblSTPT_N_4.Visible = False
        '
        'lblSTPT_N_3
        '
        Me.lblSTPT_N_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_3.Location = New System.Drawing.Point(140, 105)
        Me.lblSTPT_N_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_3.Name = "lblSTPT_N_3"
        Me.lblSTPT_N_3.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_3.TabIndex = 349
        Me.lblSTPT_N_3.Text = "00,00.000"
        Me.lblSTPT_N_3.Visible = False
        '
        'lblSTPT_N_2
        '
        Me.lblSTPT_N_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_2.Location = New System.Drawing.Point(140, 68)
        Me.lblSTPT_N_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_2.Name = "lblSTPT_N_2"
        Me.lblSTPT_N_2.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_2.TabIndex = 348
        Me.lblSTPT_N_2.Text = "00,00.000"
        Me.lblSTPT_N_2.Visible = False
        '
        'lblSTPT_N_1
        '
        Me.lblSTPT_N_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_1.Location = New System.Drawing.Point(140, 31)
        Me.lblSTPT_N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_1.Name = "lblSTPT_N_1"
        Me.lblSTPT_N_1.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_1.TabIndex = 347
        Me.lblSTPT_N_1.Text = "00,00.000"
        Me.lblSTPT_N_1.Visible = False
        '
        'lblElv_23
        '
        Me.lblElv_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_23.Location = New System.Drawing.Point(482, 843)
        Me.lblElv_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_23.Name = "lblElv_23"
        Me.lblElv_23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_23.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_23.TabIndex = 346
        Me.lblElv_23.Text = "00.000"
        Me.lblElv_23.Visible = False
        '
        'lblElv_22
        '
        Me.lblElv_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_22.Location = New System.Drawing.Point(482, 806)
        Me.lblElv_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_22.Name = "lblElv_22"
        Me.lblElv_22.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_22.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_22.TabIndex = 345
        Me.lblElv_22.Text = "00.000"
        Me.lblElv_22.Visible = False
        '
        'lblElv_21
        '
        Me.lblElv_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_21.Location = New System.Drawing.Point(482, 769)
        Me.lblElv_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_21.Name = "lblElv_21"
        Me.lblElv_21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_21.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_21.TabIndex = 344
        Me.lblElv_21.Text = "00.000"
        Me.lblElv_21.Visible = False
        '
        'lblElv_20
        '
        Me.lblElv_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_20.Location = New System.Drawing.Point(482, 732)
        Me.lblElv_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_20.Name = "lblElv_20"
        Me.lblElv_20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_20.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_20.TabIndex = 343
        Me.lblElv_20.Text = "00.000"
        Me.lblElv_20.Visible = False
        '
        'lblElv_19
        '
        Me.lblElv_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_19.Location = New System.Drawing.Point(482, 695)
        Me.lblElv_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_19.Name = "lblElv_19"
        Me.lblElv_19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_19.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_19.TabIndex = 342
        Me.lblElv_19.Text = "00.000"
        Me.lblElv_19.Visible = False
        '
        'lblElv_18
        '
        Me.lblElv_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_18.Location = New System.Drawing.Point(482, 658)
        Me.lblElv_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_18.Name = "lblElv_18"
        Me.lblElv_18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_18.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_18.TabIndex = 341
        Me.lblElv_18.Text = "00.000"
        Me.lblElv_18.Visible = False
        '
        'lblElv_17
        '
        Me.lblElv_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_17.Location = New System.Drawing.Point(482, 623)
        Me.lblElv_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_17.Name = "lblElv_17"
        Me.lblElv_17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_17.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_17.TabIndex = 340
        Me.lblElv_17.Text = "00.000"
        Me.lblElv_17.Visible = False
        '
        'lblElv_16
        '
        Me.lblElv_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_16.Location = New System.Drawing.Point(482, 586)
        Me.lblElv_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_16.Name = "lblElv_16"
        Me.lblElv_16.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_16.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_16.TabIndex = 339
        Me.lblElv_16.Text = "00.000"
        Me.lblElv_16.Visible = False
        '
        'lblElv_15
        '
        Me.lblElv_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_15.Location = New System.Drawing.Point(482, 549)
        Me.lblElv_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_15.Name = "lblElv_15"
        Me.lblElv_15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_15.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_15.TabIndex = 338
        Me.lblElv_15.Text = "00.000"
        Me.lblElv_15.Visible = False
        '
        'lblElv_14
        '
        Me.lblElv_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_14.Location = New System.Drawing.Point(482, 511)
        Me.lblElv_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_14.Name = "lblElv_14"
        Me.lblElv_14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_14.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_14.TabIndex = 337
        Me.lblElv_14.Text = "00.000"
        Me.lblElv_14.Visible = False
        '
        'lblElv_13
        '
        Me.lblElv_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_13.Location = New System.Drawing.Point(482, 474)
        Me.lblElv_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_13.Name = "lblElv_13"
        Me.lblElv_13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_13.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_13.TabIndex = 336
        Me.lblElv_13.Text = "00.000"
        Me.lblElv_13.Visible = False
        '
        'lblElv_12
        '
        Me.lblElv_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_12.Location = New System.Drawing.Point(482, 437)
        Me.lblElv_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_12.Name = "lblElv_12"
        Me.lblElv_12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_12.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_12.TabIndex = 335
        Me.lblElv_12.Text = "00.000"
        Me.lblElv_12.Visible = False
        '
        'lblElv_11
        '
        Me.lblElv_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_11.Location = New System.Drawing.Point(482, 400)
        Me.lblElv_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_11.Name = "lblElv_11"
        Me.lblElv_11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_11.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_11.TabIndex = 334
        Me.lblElv_11.Text = "00.000"
        Me.lblElv_11.Visible = False
        '
        'lblElv_10
        '
        Me.lblElv_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_10.Location = New System.Drawing.Point(482, 363)
        Me.lblElv_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_10.Name = "lblElv_10"
        Me.lblElv_10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_10.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_10.TabIndex = 333
        Me.lblElv_10.Text = "00.000"
        Me.lblElv_10.Visible = False
        '
        'lblElv_9
        '
        Me.lblElv_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_9.Location = New System.Drawing.Point(482, 326)
        Me.lblElv_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_9.Name = "lblElv_9"
        Me.lblElv_9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_9.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_9.TabIndex = 332
        Me.lblElv_9.Text = "00.000"
        Me.lblElv_9.Visible = False
        '
        'lblElv_8
        '
        Me.lblElv_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_8.Location = New System.Drawing.Point(482, 289)
        Me.lblElv_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_8.Name = "lblElv_8"
        Me.lblElv_8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_8.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_8.TabIndex = 331
        Me.lblElv_8.Text = "00.000"
        Me.lblElv_8.Visible = False
        '
        'lblElv_7
        '
        Me.lblElv_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_7.Location = New System.Drawing.Point(482, 252)
        Me.lblElv_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_7.Name = "lblElv_7"
        Me.lblElv_7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_7.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_7.TabIndex = 330
        Me.lblElv_7.Text = "00.000"
        Me.lblElv_7.Visible = False
        '
        'lblElv_6
        '
        Me.lblElv_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_6.Location = New System.Drawing.Point(482, 215)
        Me.lblElv_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_6.Name = "lblElv_6"
        Me.lblElv_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_6.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_6.TabIndex = 329
        Me.lblElv_6.Text = "00.000"
        Me.lblElv_6.Visible = False
        '
        'lblElv_5
        '
        Me.lblElv_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_5.Location = New System.Drawing.Point(482, 178)
        Me.lblElv_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_5.Name = "lblElv_5"
        Me.lblElv_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_5.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_5.TabIndex = 328
        Me.lblElv_5.Text = "00.000"
        Me.lblElv_5.Visible = False
        '
        'lblElv_4
        '
        Me.lblElv_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_4.Location = New System.Drawing.Point(482, 142)
        Me.lblElv_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_4.Name = "lblElv_4"
        Me.lblElv_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_4.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_4.TabIndex = 327
        Me.lblElv_4.Text = "00.000"
        Me.lblElv_4.Visible = False
        '
        'lblElv_3
        '
        Me.lblElv_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_3.Location = New System.Drawing.Point(482, 105)
        Me.lblElv_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_3.Name = "lblElv_3"
        Me.lblElv_3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_3.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_3.TabIndex = 326
        Me.lblElv_3.Text = "00.000"
        Me.lblElv_3.Visible = False
        '
        'lblElv_2
        '
        Me.lblElv_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_2.Location = New System.Drawing.Point(482, 68)
        Me.lblElv_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_2.Name = "lblElv_2"
        Me.lblElv_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_2.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_2.TabIndex = 325
        Me.lblElv_2.Text = "00.000"
        Me.lblElv_2.Visible = False
        '
        'lblElv_1
        '
        Me.lblElv_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElv_1.Location = New System.Drawing.Point(482, 31)
        Me.lblElv_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElv_1.Name = "lblElv_1"
        Me.lblElv_1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblElv_1.Size = New System.Drawing.Size(90, 31)
        Me.lblElv_1.TabIndex = 324
        Me.lblElv_1.Text = "00.000"
        Me.lblElv_1.Visible = False
        '
        'lblSTPT_23
        '
        Me.lblSTPT_23.AutoSize = True
        Me.lblSTPT_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_23.Location = New System.Drawing.Point(9, 843)
        Me.lblSTPT_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_23.Name = "lblSTPT_23"
        Me.lblSTPT_23.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_23.TabIndex = 282
        Me.lblSTPT_23.Text = "STPT 23: N"
        '
        'lblSTPT_22
        '
        Me.lblSTPT_22.AutoSize = True
        Me.lblSTPT_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_22.Location = New System.Drawing.Point(9, 806)
        Me.lblSTPT_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_22.Name = "lblSTPT_22"
        Me.lblSTPT_22.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_22.TabIndex = 281
        Me.lblSTPT_22.Text = "STPT 22: N"
        '
        'lblSTPT_21
        '
        Me.lblSTPT_21.AutoSize = True
        Me.lblSTPT_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_21.Location = New System.Drawing.Point(9, 769)
        Me.lblSTPT_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_21.Name = "lblSTPT_21"
        Me.lblSTPT_21.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_21.TabIndex = 280
        Me.lblSTPT_21.Text = "STPT 21: N"
        '
        'lblSTPT_20
        '
        Me.lblSTPT_20.AutoSize = True
        Me.lblSTPT_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_20.Location = New System.Drawing.Point(9, 732)
        Me.lblSTPT_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_20.Name = "lblSTPT_20"
        Me.lblSTPT_20.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_20.TabIndex = 279
        Me.lblSTPT_20.Text = "STPT 20: N"
        '
        'lblSTPT_19
        '
        Me.lblSTPT_19.AutoSize = True
        Me.lblSTPT_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_19.Location = New System.Drawing.Point(9, 695)
        Me.lblSTPT_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_19.Name = "lblSTPT_19"
        Me.lblSTPT_19.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_19.TabIndex = 278
        Me.lblSTPT_19.Text = "STPT 19: N"
        '
        'lblSTPT_18
        '
        Me.lblSTPT_18.AutoSize = True
        Me.lblSTPT_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub


End Class
