Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'txtMar2
        '
        Me.txtMar2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMar2.Location = New System.Drawing.Point(830, 456)
        Me.txtMar2.Name = "txtMar2"
        Me.txtMar2.Size = New System.Drawing.Size(20, 13)
        Me.txtMar2.TabIndex = 557
        Me.txtMar2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMar1
        '
        Me.txtMar1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtMar1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMar1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMar1.Location = New System.Drawing.Point(830, 440)
        Me.txtMar1.Name = "txtMar1"
        Me.txtMar1.Size = New System.Drawing.Size(20, 13)
        Me.txtMar1.TabIndex = 556
        Me.txtMar1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClass4
        '
        Me.txtClass4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtClass4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtClass4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClass4.Location = New System.Drawing.Point(712, 488)
        Me.txtClass4.Name = "txtClass4"
        Me.txtClass4.Size = New System.Drawing.Size(68, 13)
        Me.txtClass4.TabIndex = 555
        '
        'txtClass3
        '
        Me.txtClass3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtClass3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtClass3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClass3.Location = New System.Drawing.Point(712, 472)
        Me.txtClass3.Name = "txtClass3"
        Me.txtClass3.Size = New System.Drawing.Size(68, 13)
        Me.txtClass3.TabIndex = 554
        '
        'txtClass2
        '
        Me.txtClass2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtClass2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtClass2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClass2.Location = New System.Drawing.Point(712, 456)
        Me.txtClass2.Name = "txtClass2"
        Me.txtClass2.Size = New System.Drawing.Size(68, 13)
        Me.txtClass2.TabIndex = 553
        '
        'txtClass1
        '
        Me.txtClass1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtClass1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtClass1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClass1.Location = New System.Drawing.Point(712, 440)
        Me.txtClass1.Name = "txtClass1"
        Me.txtClass1.Size = New System.Drawing.Size(68, 13)
        Me.txtClass1.TabIndex = 552
        '
        'txtWing4_Mode23
        '
        Me.txtWing4_Mode23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing4_Mode23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing4_Mode23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing4_Mode23.Location = New System.Drawing.Point(399, 172)
        Me.txtWing4_Mode23.Name = "txtWing4_Mode23"
        Me.txtWing4_Mode23.Size = New System.Drawing.Size(44, 13)
        Me.txtWing4_Mode23.TabIndex = 551
        '
        'txtElement_Mode23
        '
        Me.txtElement_Mode23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtElement_Mode23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElement_Mode23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElement_Mode23.Location = New System.Drawing.Point(399, 157)
        Me.txtElement_Mode23.Name = "txtElement_Mode23"
        Me.txtElement_Mode23.Size = New System.Drawing.Size(44, 13)
        Me.txtElement_Mode23.TabIndex = 550
        '
        'txtWing1_Mode23
        '
        Me.txtWing1_Mode23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing1_Mode23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing1_Mode23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing1_Mode23.Location = New System.Drawing.Point(399, 141)
        Me.txtWing1_Mode23.Name = "txtWing1_Mode23"
        Me.txtWing1_Mode23.Size = New System.Drawing.Size(44, 13)
        Me.txtWing1_Mode23.TabIndex = 549
        '
        'txtLead_Mode23
        '
        Me.txtLead_Mode23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLead_Mode23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLead_Mode23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLead_Mode23.Location = New System.Drawing.Point(399, 126)
        Me.txtLead_Mode23.Name = "txtLead_Mode23"
        Me.txtLead_Mode23.Size = New System.Drawing.Size(44, 13)
        Me.txtLead_Mode23.TabIndex = 548
        '
        'lblTOS24
        '
        Me.lblTOS24.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS24.Location = New System.Drawing.Point(104, 661)
        Me.lblTOS24.Name = "lblTOS24"
        Me.lblTOS24.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS24.TabIndex = 47
        Me.lblTOS24.Text = "lblTOS24"
        '
        'lblTOS23
        '
        Me.lblTOS23.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS23.Location = New System.Drawing.Point(104, 645)
        Me.lblTOS23.Name = "lblTOS23"
        Me.lblTOS23.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS23.TabIndex = 46
        Me.lblTOS23.Text = "lblTOS23"
        '
        'lblTOS22
        '
        Me.lblTOS22.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS22.Location = New System.Drawing.Point(104, 630)
        Me.lblTOS22.Name = "lblTOS22"
        Me.lblTOS22.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS22.TabIndex = 45
        Me.lblTOS22.Text = "lblTOS22"
        '
        'lblTOS21
        '
        Me.lblTOS21.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS21.Location = New System.Drawing.Point(104, 613)
        Me.lblTOS21.Name = "lblTOS21"
        Me.lblTOS21.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS21.TabIndex = 44
        Me.lblTOS21.Text = "lblTOS21"
        '
        'lblTOS20
        '
        Me.lblTOS20.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS20.Location = New System.Drawing.Point(104, 598)
        Me.lblTOS20.Name = "lblTOS20"
        Me.lblTOS20.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS20.TabIndex = 43
        Me.lblTOS20.Text = "lblTOS20"
        '
        'lblTOS19
        '
        Me.lblTOS19.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS19.Location = New System.Drawing.Point(104, 582)
        Me.lblTOS19.Name = "lblTOS19"
        Me.lblTOS19.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS19.TabIndex = 42
        Me.lblTOS19.Text = "lblTOS19"
        '
        'lblTOS18
        '
        Me.lblTOS18.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS18.Location = New System.Drawing.Point(104, 567)
        Me.lblTOS18.Name = "lblTOS18"
        Me.lblTOS18.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS18.TabIndex = 41
        Me.lblTOS18.Text = "lblTOS18"
        '
        'lblTOS17
        '
        Me.lblTOS17.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS17.Location = New System.Drawing.Point(104, 551)
        Me.lblTOS17.Name = "lblTOS17"
        Me.lblTOS17.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS17.TabIndex = 40
        Me.lblTOS17.Text = "lblTOS17"
        '
        'lblTOS16
        '
        Me.lblTOS16.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS16.Location = New System.Drawing.Point(104, 535)
        Me.lblTOS16.Name = "lblTOS16"
        Me.lblTOS16.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS16.TabIndex = 39
        Me.lblTOS16.Text = "lblTOS16"
        '
        'lblTOS15
        '
        Me.lblTOS15.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS15.Location = New System.Drawing.Point(104, 519)
        Me.lblTOS15.Name = "lblTOS15"
        Me.lblTOS15.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS15.TabIndex = 38
        Me.lblTOS15.Text = "lblTOS15"
        '
        'lblTOS14
        '
        Me.lblTOS14.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS14.Location = New System.Drawing.Point(104, 503)
        Me.lblTOS14.Name = "lblTOS14"
        Me.lblTOS14.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS14.TabIndex = 37
        Me.lblTOS14.Text = "lblTOS14"
        '
        'lblTOS13
        '
        Me.lblTOS13.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS13.Location = New System.Drawing.Point(104, 487)
        Me.lblTOS13.Name = "lblTOS13"
        Me.lblTOS13.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS13.TabIndex = 36
        Me.lblTOS13.Text = "lblTOS13"
        '
        'lblTOS12
        '
        Me.lblTOS12.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS12.Location = New System.Drawing.Point(104, 471)
        Me.lblTOS12.Name = "lblTOS12"
        Me.lblTOS12.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS12.TabIndex = 35
        Me.lblTOS12.Text = "lblTOS12"
        '
        'lblTOS11
        '
        Me.lblTOS11.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS11.Location = New System.Drawing.Point(104, 456)
        Me.lblTOS11.Name = "lblTOS11"
        Me.lblTOS11.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS11.TabIndex = 34
        Me.lblTOS11.Text = "lblTOS11"
        '
        'lblTOS10
        '
        Me.lblTOS10.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS10.Location = New System.Drawing.Point(104, 440)
        Me.lblTOS10.Name = "lblTOS10"
        Me.lblTOS10.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS10.TabIndex = 33
        Me.lblTOS10.Text = "lblTOS10"
        '
        'lblTOS9
        '
        Me.lblTOS9.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS9.Location = New System.Drawing.Point(104, 424)
        Me.lblTOS9.Name = "lblTOS9"
        Me.lblTOS9.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS9.TabIndex = 32
        Me.lblTOS9.Text = "lblTOS9"
        '
        'lblTOS8
        '
        Me.lblTOS8.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS8.Location = New System.Drawing.Point(104, 408)
        Me.lblTOS8.Name = "lblTOS8"
        Me.lblTOS8.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS8.TabIndex = 31
        Me.lblTOS8.Text = "lblTOS8"
        '
        'lblTOS7
        '
        Me.lblTOS7.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS7.Location = New System.Drawing.Point(104, 393)
        Me.lblTOS7.Name = "lblTOS7"
        Me.lblTOS7.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS7.TabIndex = 30
        Me.lblTOS7.Text = "lblTOS7"
        '
        'lblTOS6
        '
        Me.lblTOS6.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS6.Location = New System.Drawing.Point(104, 377)
        Me.lblTOS6.Name = "lblTOS6"
        Me.lblTOS6.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS6.TabIndex = 29
        Me.lblTOS6.Text = "lblTOS6"
        '
        'lblTOS5
        '
        Me.lblTOS5.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS5.Location = New System.Drawing.Point(104, 361)
        Me.lblTOS5.Name = "lblTOS5"
        Me.lblTOS5.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS5.TabIndex = 28
        Me.lblTOS5.Text = "lblTOS5"
        '
        'lblTOS4
        '
        Me.lblTOS4.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS4.Location = New System.Drawing.Point(104, 345)
        Me.lblTOS4.Name = "lblTOS4"
        Me.lblTOS4.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS4.TabIndex = 27
        Me.lblTOS4.Text = "lblTOS4"
        '
        'lblTOS3
        '
        Me.lblTOS3.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS3.Location = New System.Drawing.Point(104, 330)
        Me.lblTOS3.Name = "lblTOS3"
        Me.lblTOS3.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS3.TabIndex = 26
        Me.lblTOS3.Text = "lblTOS3"
        '
        'lblTOS2
        '
        Me.lblTOS2.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS2.Location = New System.Drawing.Point(104, 314)
        Me.lblTOS2.Name = "lblTOS2"
        Me.lblTOS2.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS2.TabIndex = 25
        Me.lblTOS2.Text = "lblTOS2"
        '
        'lblTOS1
        '
        Me.lblTOS1.BackColor = System.Drawing.Color.Transparent
        Me.lblTOS1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOS1.Location = New System.Drawing.Point(104, 299)
        Me.lblTOS1.Name = "lblTOS1"
        Me.lblTOS1.Size = New System.Drawing.Size(72, 12)
        Me.lblTOS1.TabIndex = 24
        Me.lblTOS1.Text = "lblTOS1"
        '
        'lblAtisType
        '
        Me.lblAtisType.BackColor = System.Drawing.Color.Transparent
        Me.lblAtisType.Location = New System.Drawing.Point(9, 30)
        Me.lblAtisType.Name = "lblAtisType"
        Me.lblAtisType.Size = New System.Drawing.Size(40, 13)
        Me.lblAtisType.TabIndex = 542
        Me.lblAtisType.Text = "Military"
        Me.lblAtisType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtExtra5
        '
        Me.txtExtra5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra5.Location = New System.Drawing.Point(713, 661)
        Me.txtExtra5.Name = "txtExtra5"
        Me.txtExtra5.Size = New System.Drawing.Size(186, 13)
        Me.txtExtra5.TabIndex = 541
        '
        'txtExtra4
        '
        Me.txtExtra4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra4.Location = New System.Drawing.Point(713, 645)
        Me.txtExtra4.Name = "txtExtra4"
        Me.txtExtra4.Size = New System.Drawing.Size(186, 13)
        Me.txtExtra4.TabIndex = 540
        '
        'txtExtra3
        '
        Me.txtExtra3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra3.Location = New System.Drawing.Point(713, 630)
        Me.txtExtra3.Name = "txtExtra3"
        Me.txtExtra3.Size = New System.Drawing.Size(186, 13)
        Me.txtExtra3.TabIndex = 539
        '
        'txtExtra2
        '
        Me.txtExtra2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra2.Location = New System.Drawing.Point(713, 614)
        Me.txtExtra2.Name = "txtExtra2"
        Me.txtExtra2.Size = New System.Drawing.Size(186, 13)
        Me.txtExtra2.TabIndex = 538
        '
        'txtExtra1
        '
        Me.txtExtra1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtExtra1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExtra1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra1.Location = New System.Drawing.Point(713, 598)
        Me.txtExtra1.Name = "txtExtra1"
        Me.txtExtra1.Size = New System.Drawing.Size(186, 13)
        Me.txtExtra1.TabIndex = 537
        '
        'txtRoe5
        '
        Me.txtRoe5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRoe5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRoe5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoe5.Location = New System.Drawing.Point(713, 582)
        Me.txtRoe5.Name = "txtRoe5"
        Me.txtRoe5.Size = New System.Drawing.Size(186, 13)
        Me.txtRoe5.TabIndex = 536
        '
        'txtRoe4
        '
        Me.txtRoe4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRoe4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRoe4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoe4.Location = New System.Drawing.Point(713, 567)
        Me.txtRoe4.Name = "txtRoe4"
        Me.txtRoe4.Size = New System.Drawing.Size(186, 13)
        Me.txtRoe4.TabIndex = 535
        '
        'txtRoe3
        '
        Me.txtRoe3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRoe3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRoe3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoe3.Location = New System.Drawing.Point(713, 551)
        Me.txtRoe3.Name = "txtRoe3"
        Me.txtRoe3.Size = New System.Drawing.Size(186, 13)
        Me.txtRoe3.TabIndex = 534
        '
        'txtRoe2
        '
        Me.txtRoe2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRoe2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRoe2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoe2.Location = New System.Drawing.Point(713, 535)
        Me.txtRoe2.Name = "txtRoe2"
        Me.txtRoe2.Size = New System.Drawing.Size(186, 13)
        Me.txtRoe2.TabIndex = 533
        '
        'txtRoe1
        '
        Me.txtRoe1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtRoe1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRoe1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoe1.Location = New System.Drawing.Point(713, 519)
        Me.txtRoe1.Name = "txtRoe1"
        Me.txtRoe1.Size = New System.Drawing.Size(186, 13)
        Me.txtRoe1.TabIndex = 532
        '
        'lblP_Task3
        '
        Me.lblP_Task3.BackColor = System.Drawing.Color.Transparent
        Me.lblP_Task3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_Task3.Location = New System.Drawing.Point(356, 236)
        Me.lblP_Task3.Name = "lblP_Task3"
        Me.lblP_Task3.Size = New System.Drawing.Size(100, 13)
        Me.lblP_Task3.TabIndex = 112
        Me.lblP_Task3.Text = "T3"
        '
        'cboAltnRWY
        '
        Me.cboAltnRWY.FormattingEnabled = True
        Me.cboAltnRWY.Location = New System.Drawing.Point(355, 89)
        Me.cboAltnRWY.Name = "cboAltnRWY"
        Me.cboAltnRWY.Size = New System.Drawing.Size(44, 22)
        Me.cboAltnRWY.TabIndex = 261
        Me.cboAltnRWY.Text = "33R"
        '
        'cboArrRWY
        '
        Me.cboArrRWY.FormattingEnabled = True
        Me.cboArrRWY.Location = New System.Drawing.Point(355, 74)
        Me.cboArrRWY.Name = "cboArrRWY"
        Me.cboArrRWY.Size = New System.Drawing.Size(44, 22)
        Me.cboArrRWY.TabIndex = 260
        Me.cboArrRWY.Text = "33R"
        '
        'cboDepRWY
        '
        Me.cboDepRWY.FormattingEnabled = True
        Me.cboDepRWY.Location = New System.Drawing.Point(355, 57)
        Me.cboDepRWY.Name = "cboDepRWY"
        Me.cboDepRWY.Size = New System.Drawing.Size(44, 22)
        Me.cboDepRWY.TabIndex = 259
        Me.cboDepRWY.Text = "33R"
        '
        'btnSubMode1
        '
        Me.btnSubMode1.Location = New System.Drawing.Point(580, 180)
        Me.btnSubMode1.Name = "btnSubMode1"
        Me.btnSubMode1.Size = New System.Drawing.Size(46, 22)
        Me.btnSubMode1.TabIndex = 268
        Me.btnSubMode1.Text = "Select"
        Me.btnSubMode1.UseVisualStyleBackColor = True
        '
        'picMap
        '
        Me.picMap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMap.Location = New System.Drawing.Point(459, 424)
        Me.picMap.Name = "picMap"
        Me.picMap.Size = New System.Drawing.Size(250, 250)
        Me.picMap.TabIndex = 525
        Me.picMap.TabStop = False
        Me.picMap.Visible = False
        '
        'btnSetTanker2
        '
        Me.btnSetTanker2.Location = New System.Drawing.Point(505, 360)
        Me.btnSetTanker2.Name = "btnSetTanker2"
        Me.btnSetTanker2.Size = New System.Drawing.Size(14, 16)
        Me.btnSetTanker2.TabIndex = 523
        Me.btnSetTanker2.UseVisualStyleBackColor = True
        '
        'btnSetTanker1
        '
        Me.btnSetTanker1.Location = New System.Drawing.Point(505, 344)
        Me.btnSetTanker1.Name = "btnSetTanker1"
        Me.btnSetTanker1.Size = New System.Drawing.Size(14, 16)
        Me.btnSetTanker1.TabIndex = 520
        Me.btnSetTanker1.UseVisualStyleBackColor = True
        '
        'lblP_Task4
        '
        Me.lblP_Task4.BackColor = System.Drawing.Color.Transparent
        Me.lblP_Task4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_Task4.Location = New System.Drawing.Point(356, 252)
        Me.lblP_Task4.Name = "lblP_Task4"
        Me.lblP_Task4.Size = New System.Drawing.Size(100, 12)
        Me.lblP_Task4.TabIndex = 113
        Me.lblP_Task4.Text = "T4"
        '
        'txtKias1
        '
        Me.txtKias1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias1.Location = New System.Drawing.Point(267, 299)
        Me.txtKias1.Name = "txtKias1"
        Me.txtKias1.Size = New System.Drawing.Size(42, 13)
        Me.txtKias1.TabIndex = 481
        '
        'txtKias2
        '
        Me.txtKias2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias2.Location = New System.Drawing.Point(267, 314)
        Me.txtKias2.Name = "txtKias2"
        Me.txtKias2.Size = New System.Drawing.Size(42, 13)
        Me.txtKias2.TabIndex = 482
        '
        'lblMission
        '
        Me.lblMission.BackColor = System.Drawing.Color.White
        Me.lblMission.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMission.Location = New System.Drawing.Point(760, 16)
        Me.lblMission.Name = "lblMission"
        Me.lblMission.Size = New System.Drawing.Size(138, 12)
        Me.lblMission.TabIndex = 516
        '
        'txtIDM_5
        '
        Me.txtIDM_5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtIDM_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIDM_5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDM_5.Location = New System.Drawing.Point(268, 268)
        Me.txtIDM_5.Name = "txtIDM_5"
        Me.txtIDM_5.Size = New System.Drawing.Size(41, 13)
        Me.txtIDM_5.TabIndex = 515
        '
        'txtIDM_4
        '
        Me.txtIDM_4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtIDM_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIDM_4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDM_4.Location = New System.Drawing.Point(268, 252)
        Me.txtIDM_4.Name = "txtIDM_4"
        Me.txtIDM_4.Size = New System.Drawing.Size(41, 13)
        Me.txtIDM_4.TabIndex = 514
        '
        'txtIDM_3
        '
        Me.txtIDM_3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtIDM_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIDM_3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDM_3.Location = New System.Drawing.Point(268, 236)
        Me.txtIDM_3.Name = "txtIDM_3"
        Me.txtIDM_3.Size = New System.Drawing.Size(41, 13)
        Me.txtIDM_3.TabIndex = 513
        '
        'txtIDM_2
        '
        Me.txtIDM_2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtIDM_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIDM_2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDM_2.Location = New System.Drawing.Point(268, 220)
        Me.txtIDM_2.Name = "txtIDM_2"
        Me.txtIDM_2.Size = New System.Drawing.Size(41, 13)
        Me.txtIDM_2.TabIndex = 512
        '
        'txtIDM_1
        '
        Me.txtIDM_1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtIDM_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIDM_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDM_1.Location = New System.Drawing.Point(268, 204)
        Me.txtIDM_1.Name = "txtIDM_1"
        Me.txtIDM_1.Size = New System.Drawing.Size(41, 13)
        Me.txtIDM_1.TabIndex = 511
        '
        'txtWing4_IDM
        '
        Me.txtWing4_IDM.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing4_IDM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing4_IDM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing4_IDM.Location = New System.Drawing.Point(180, 172)
        Me.txtWing4_IDM.Name = "txtWing4_IDM"
        Me.txtWing4_IDM.Size = New System.Drawing.Size(41, 13)
        Me.txtWing4_IDM.TabIndex = 510
        '
        'txtElement_IDM
        '
        Me.txtElement_IDM.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtElement_IDM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElement_IDM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElement_IDM.Location = New System.Drawing.Point(180, 157)
        Me.txtElement_IDM.Name = "txtElement_IDM"
        Me.txtElement_IDM.Size = New System.Drawing.Size(41, 13)
        Me.txtElement_IDM.TabIndex = 509
        '
        'txtWing1_IDM
        '
        Me.txtWing1_IDM.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing1_IDM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing1_IDM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing1_IDM.Location = New System.Drawing.Point(180, 141)
        Me.txtWing1_IDM.Name = "txtWing1_IDM"
        Me.txtWing1_IDM.Size = New System.Drawing.Size(41, 13)
        Me.txtWing1_IDM.TabIndex = 508
        '
        'txtLead_IDM
        '
        Me.txtLead_IDM.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLead_IDM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLead_IDM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLead_IDM.Location = New System.Drawing.Point(180, 126)
        Me.txtLead_IDM.Name = "txtLead_IDM"
        Me.txtLead_IDM.Size = New System.Drawing.Size(41, 13)
        Me.txtLead_IDM.TabIndex = 507
        '
        'lblVipVrp
        '
        Me.lblVipVrp.BackColor = System.Drawing.Color.Transparent
        Me.lblVipVrp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVipVrp.Location = New System.Drawing.Point(518, 236)
        Me.lblVipVrp.Name = "lblVipVrp"
        Me.lblVipVrp.Size = New System.Drawing.Size(96, 12)
        Me.lblVipVrp.TabIndex = 506
        Me.lblVipVrp.Text = "VIP / VRP"
        '
        'lblPackage2
        '
        Me.lblPackage2.BackColor = System.Drawing.Color.Transparent
        Me.lblPackage2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPackage2.Location = New System.Drawing.Point(60, 189)
        Me.lblPackage2.Name = "lblPackage2"
        Me.lblPackage2.Size = New System.Drawing.Size(40, 12)
        Me.lblPackage2.TabIndex = 505
        Me.lblPackage2.Text = "P2"
        Me.lblPackage2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtKias24
        '
        Me.txtKias24.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias24.Location = New System.Drawing.Point(267, 661)
        Me.txtKias24.Name = "txtKias24"
        Me.txtKias24.Size = New System.Drawing.Size(42, 13)
        Me.txtKias24.TabIndex = 504
        '
        'txtKias23
        '
        Me.txtKias23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias23.Location = New System.Drawing.Point(267, 645)
        Me.txtKias23.Name = "txtKias23"
        Me.txtKias23.Size = New System.Drawing.Size(42, 13)
        Me.txtKias23.TabIndex = 503
        '
        'txtKias22
        '
        Me.txtKias22.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias22.Location = New System.Drawing.Point(267, 630)
        Me.txtKias22.Name = "txtKias22"
        Me.txtKias22.Size = New System.Drawing.Size(42, 13)
        Me.txtKias22.TabIndex = 502
        '
        'txtKias21
        '
        Me.txtKias21.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias21.Location = New System.Drawing.Point(267, 613)
        Me.txtKias21.Name = "txtKias21"
        Me.txtKias21.Size = New System.Drawing.Size(42, 13)
        Me.txtKias21.TabIndex = 501
        '
        'txtKias20
        '
        Me.txtKias20.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias20.Location = New System.Drawing.Point(267, 598)
        Me.txtKias20.Name = "txtKias20"
        Me.txtKias20.Size = New System.Drawing.Size(42, 13)
        Me.txtKias20.TabIndex = 500
        '
        'txtKias19
        '
        Me.txtKias19.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias19.Location = New System.Drawing.Point(267, 582)
        Me.txtKias19.Name = "txtKias19"
        Me.txtKias19.Size = New System.Drawing.Size(42, 13)
        Me.txtKias19.TabIndex = 499
        '
        'txtKias18
        '
        Me.txtKias18.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias18.Location = New System.Drawing.Point(267, 567)
        Me.txtKias18.Name = "txtKias18"
        Me.txtKias18.Size = New System.Drawing.Size(42, 13)
        Me.txtKias18.TabIndex = 498
        '
        'txtKias17
        '
        Me.txtKias17.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias17.Location = New System.Drawing.Point(267, 551)
        Me.txtKias17.Name = "txtKias17"
        Me.txtKias17.Size = New System.Drawing.Size(42, 13)
        Me.txtKias17.TabIndex = 497
        '
        'txtKias16
        '
        Me.txtKias16.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias16.Location = New System.Drawing.Point(267, 535)
        Me.txtKias16.Name = "txtKias16"
        Me.txtKias16.Size = New System.Drawing.Size(42, 13)
        Me.txtKias16.TabIndex = 496
        '
        'txtKias15
        '
        Me.txtKias15.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias15.Location = New System.Drawing.Point(267, 519)
        Me.txtKias15.Name = "txtKias15"
        Me.txtKias15.Size = New System.Drawing.Size(42, 13)
        Me.txtKias15.TabIndex = 495
        '
        'txtKias14
        '
        Me.txtKias14.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias14.Location = New System.Drawing.Point(267, 503)
        Me.txtKias14.Name = "txtKias14"
        Me.txtKias14.Size = New System.Drawing.Size(42, 13)
        Me.txtKias14.TabIndex = 494
        '
        'txtKias13
        '
        Me.txtKias13.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias13.Location = New System.Drawing.Point(267, 487)
        Me.txtKias13.Name = "txtKias13"
        Me.txtKias13.Size = New System.Drawing.Size(42, 13)
        Me.txtKias13.TabIndex = 493
        '
        'txtKias12
        '
        Me.txtKias12.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias12.Location = New System.Drawing.Point(267, 471)
        Me.txtKias12.Name = "txtKias12"
        Me.txtKias12.Size = New System.Drawing.Size(42, 13)
        Me.txtKias12.TabIndex = 492
        '
        'txtKias11
        '
        Me.txtKias11.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias11.Location = New System.Drawing.Point(267, 456)
        Me.txtKias11.Name = "txtKias11"
        Me.txtKias11.Size = New System.Drawing.Size(42, 13)
        Me.txtKias11.TabIndex = 491
        '
        'txtKias10
        '
        Me.txtKias10.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias10.Location = New System.Drawing.Point(267, 440)
        Me.txtKias10.Name = "txtKias10"
        Me.txtKias10.Size = New System.Drawing.Size(42, 13)
        Me.txtKias10.TabIndex = 490
        '
        'txtKias9
        '
        Me.txtKias9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias9.Location = New System.Drawing.Point(267, 424)
        Me.txtKias9.Name = "txtKias9"
        Me.txtKias9.Size = New System.Drawing.Size(42, 13)
        Me.txtKias9.TabIndex = 489
        '
        'txtKias8
        '
        Me.txtKias8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias8.Location = New System.Drawing.Point(267, 408)
        Me.txtKias8.Name = "txtKias8"
        Me.txtKias8.Size = New System.Drawing.Size(42, 13)
        Me.txtKias8.TabIndex = 488
        '
        'txtKias7
        '
        Me.txtKias7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias7.Location = New System.Drawing.Point(267, 393)
        Me.txtKias7.Name = "txtKias7"
        Me.txtKias7.Size = New System.Drawing.Size(42, 13)
        Me.txtKias7.TabIndex = 487
        '
        'txtKias6
        '
        Me.txtKias6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias6.Location = New System.Drawing.Point(267, 377)
        Me.txtKias6.Name = "txtKias6"
        Me.txtKias6.Size = New System.Drawing.Size(42, 13)
        Me.txtKias6.TabIndex = 486
        '
        'txtKias5
        '
        Me.txtKias5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias5.Location = New System.Drawing.Point(267, 361)
        Me.txtKias5.Name = "txtKias5"
        Me.txtKias5.Size = New System.Drawing.Size(42, 13)
        Me.txtKias5.TabIndex = 485
        '
        'txtKias4
        '
        Me.txtKias4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias4.Location = New System.Drawing.Point(267, 345)
        Me.txtKias4.Name = "txtKias4"
        Me.txtKias4.Size = New System.Drawing.Size(42, 13)
        Me.txtKias4.TabIndex = 484
        '
        'txtKias3
        '
        Me.txtKias3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtKias3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKias3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKias3.Location = New System.Drawing.Point(267, 330)
        Me.txtKias3.Name = "txtKias3"
        Me.txtKias3.Size = New System.Drawing.Size(42, 13)
        Me.txtKias3.TabIndex = 483
        '
        'lblDist24
        '
        Me.lblDist24.BackColor = System.Drawing.Color.Transparent
        Me.lblDist24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist24.Location = New System.Drawing.Point(223, 661)
        Me.lblDist24.Name = "lblDist24"
        Me.lblDist24.Size = New System.Drawing.Size(40, 12)
        Me.lblDist24.TabIndex = 480
        Me.lblDist24.Text = "24"
        Me.lblDist24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist23
        '
        Me.lblDist23.BackColor = System.Drawing.Color.Transparent
        Me.lblDist23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist23.Location = New System.Drawing.Point(223, 645)
        Me.lblDist23.Name = "lblDist23"
        Me.lblDist23.Size = New System.Drawing.Size(40, 12)
        Me.lblDist23.TabIndex = 479
        Me.lblDist23.Text = "23"
        Me.lblDist23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist22
        '
        Me.lblDist22.BackColor = System.Drawing.Color.Transparent
        Me.lblDist22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist22.Location = New System.Drawing.Point(223, 630)
        Me.lblDist22.Name = "lblDist22"
        Me.lblDist22.Size = New System.Drawing.Size(40, 12)
        Me.lblDist22.TabIndex = 478
        Me.lblDist22.Text = "22"
        Me.lblDist22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist21
        '
        Me.lblDist21.BackColor = System.Drawing.Color.Transparent
        Me.lblDist21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist21.Location = New System.Drawing.Point(223, 613)
        Me.lblDist21.Name = "lblDist21"
        Me.lblDist21.Size = New System.Drawing.Size(40, 12)
        Me.lblDist21.TabIndex = 477
        Me.lblDist21.Text = "21"
        Me.lblDist21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist20
        '
        Me.lblDist20.BackColor = System.Drawing.Color.Transparent
        Me.lblDist20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist20.Location = New System.Drawing.Point(223, 598)
        Me.lblDist20.Name = "lblDist20"
        Me.lblDist20.Size = New System.Drawing.Size(40, 12)
        Me.lblDist20.TabIndex = 476
        Me.lblDist20.Text = "20"
        Me.lblDist20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist19
        '
        Me.lblDist19.BackColor = System.Drawing.Color.Transparent
        Me.lblDist19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist19.Location = New System.Drawing.Point(223, 582)
        Me.lblDist19.Name = "lblDist19"
        Me.lblDist19.Size = New System.Drawing.Size(40, 12)
        Me.lblDist19.TabIndex = 475
        Me.lblDist19.Text = "19"
        Me.lblDist19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist18
        '
        Me.lblDist18.BackColor = System.Drawing.Color.Transparent
        Me.lblDist18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist18.Location = New System.Drawing.Point(223, 567)
        Me.lblDist18.Name = "lblDist18"
        Me.lblDist18.Size = New System.Drawing.Size(40, 12)
        Me.lblDist18.TabIndex = 474
        Me.lblDist18.Text = "18"
        Me.lblDist18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist17
        '
        Me.lblDist17.BackColor = System.Drawing.Color.Transparent
        Me.lblDist17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist17.Location = New System.Drawing.Point(223, 551)
        Me.lblDist17.Name = "lblDist17"
        Me.lblDist17.Size = New System.Drawing.Size(40, 12)
        Me.lblDist17.TabIndex = 473
        Me.lblDist17.Text = "17"
        Me.lblDist17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist16
        '
        Me.lblDist16.BackColor = System.Drawing.Color.Transparent
        Me.lblDist16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist16.Location = New System.Drawing.Point(223, 535)
        Me.lblDist16.Name = "lblDist16"
        Me.lblDist16.Size = New System.Drawing.Size(40, 12)
        Me.lblDist16.TabIndex = 472
        Me.lblDist16.Text = "16"
        Me.lblDist16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist15
        '
        Me.lblDist15.BackColor = System.Drawing.Color.Transparent
        Me.lblDist15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist15.Location = New System.Drawing.Point(223, 519)
        Me.lblDist15.Name = "lblDist15"
    End Sub

End Class
