Partial Public Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lblDist15
        '
        Me.lblDist15.Size = New System.Drawing.Size(40, 12)
        Me.lblDist15.TabIndex = 471
        Me.lblDist15.Text = "15"
        Me.lblDist15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist14
        '
        Me.lblDist14.BackColor = System.Drawing.Color.Transparent
        Me.lblDist14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist14.Location = New System.Drawing.Point(223, 503)
        Me.lblDist14.Name = "lblDist14"
        Me.lblDist14.Size = New System.Drawing.Size(40, 12)
        Me.lblDist14.TabIndex = 470
        Me.lblDist14.Text = "14"
        Me.lblDist14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist13
        '
        Me.lblDist13.BackColor = System.Drawing.Color.Transparent
        Me.lblDist13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist13.Location = New System.Drawing.Point(223, 487)
        Me.lblDist13.Name = "lblDist13"
        Me.lblDist13.Size = New System.Drawing.Size(40, 12)
        Me.lblDist13.TabIndex = 469
        Me.lblDist13.Text = "13"
        Me.lblDist13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist12
        '
        Me.lblDist12.BackColor = System.Drawing.Color.Transparent
        Me.lblDist12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist12.Location = New System.Drawing.Point(223, 471)
        Me.lblDist12.Name = "lblDist12"
        Me.lblDist12.Size = New System.Drawing.Size(40, 12)
        Me.lblDist12.TabIndex = 468
        Me.lblDist12.Text = "12"
        Me.lblDist12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist11
        '
        Me.lblDist11.BackColor = System.Drawing.Color.Transparent
        Me.lblDist11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist11.Location = New System.Drawing.Point(223, 456)
        Me.lblDist11.Name = "lblDist11"
        Me.lblDist11.Size = New System.Drawing.Size(40, 12)
        Me.lblDist11.TabIndex = 467
        Me.lblDist11.Text = "11"
        Me.lblDist11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist10
        '
        Me.lblDist10.BackColor = System.Drawing.Color.Transparent
        Me.lblDist10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist10.Location = New System.Drawing.Point(223, 440)
        Me.lblDist10.Name = "lblDist10"
        Me.lblDist10.Size = New System.Drawing.Size(40, 12)
        Me.lblDist10.TabIndex = 466
        Me.lblDist10.Text = "10"
        Me.lblDist10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist9
        '
        Me.lblDist9.BackColor = System.Drawing.Color.Transparent
        Me.lblDist9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist9.Location = New System.Drawing.Point(223, 424)
        Me.lblDist9.Name = "lblDist9"
        Me.lblDist9.Size = New System.Drawing.Size(40, 12)
        Me.lblDist9.TabIndex = 465
        Me.lblDist9.Text = "9"
        Me.lblDist9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist8
        '
        Me.lblDist8.BackColor = System.Drawing.Color.Transparent
        Me.lblDist8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist8.Location = New System.Drawing.Point(223, 408)
        Me.lblDist8.Name = "lblDist8"
        Me.lblDist8.Size = New System.Drawing.Size(40, 12)
        Me.lblDist8.TabIndex = 464
        Me.lblDist8.Text = "8"
        Me.lblDist8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist7
        '
        Me.lblDist7.BackColor = System.Drawing.Color.Transparent
        Me.lblDist7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist7.Location = New System.Drawing.Point(223, 393)
        Me.lblDist7.Name = "lblDist7"
        Me.lblDist7.Size = New System.Drawing.Size(40, 12)
        Me.lblDist7.TabIndex = 463
        Me.lblDist7.Text = "7"
        Me.lblDist7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist6
        '
        Me.lblDist6.BackColor = System.Drawing.Color.Transparent
        Me.lblDist6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist6.Location = New System.Drawing.Point(223, 377)
        Me.lblDist6.Name = "lblDist6"
        Me.lblDist6.Size = New System.Drawing.Size(40, 12)
        Me.lblDist6.TabIndex = 462
        Me.lblDist6.Text = "6"
        Me.lblDist6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist5
        '
        Me.lblDist5.BackColor = System.Drawing.Color.Transparent
        Me.lblDist5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist5.Location = New System.Drawing.Point(223, 361)
        Me.lblDist5.Name = "lblDist5"
        Me.lblDist5.Size = New System.Drawing.Size(40, 12)
        Me.lblDist5.TabIndex = 461
        Me.lblDist5.Text = "5"
        Me.lblDist5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist4
        '
        Me.lblDist4.BackColor = System.Drawing.Color.Transparent
        Me.lblDist4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist4.Location = New System.Drawing.Point(223, 345)
        Me.lblDist4.Name = "lblDist4"
        Me.lblDist4.Size = New System.Drawing.Size(40, 12)
        Me.lblDist4.TabIndex = 460
        Me.lblDist4.Text = "4"
        Me.lblDist4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist3
        '
        Me.lblDist3.BackColor = System.Drawing.Color.Transparent
        Me.lblDist3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist3.Location = New System.Drawing.Point(223, 330)
        Me.lblDist3.Name = "lblDist3"
        Me.lblDist3.Size = New System.Drawing.Size(40, 12)
        Me.lblDist3.TabIndex = 459
        Me.lblDist3.Text = "3"
        Me.lblDist3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist2
        '
        Me.lblDist2.BackColor = System.Drawing.Color.Transparent
        Me.lblDist2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist2.Location = New System.Drawing.Point(223, 314)
        Me.lblDist2.Name = "lblDist2"
        Me.lblDist2.Size = New System.Drawing.Size(40, 12)
        Me.lblDist2.TabIndex = 458
        Me.lblDist2.Text = "2"
        Me.lblDist2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDist1
        '
        Me.lblDist1.BackColor = System.Drawing.Color.Transparent
        Me.lblDist1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDist1.Location = New System.Drawing.Point(223, 299)
        Me.lblDist1.Name = "lblDist1"
        Me.lblDist1.Size = New System.Drawing.Size(40, 12)
        Me.lblDist1.TabIndex = 457
        Me.lblDist1.Text = "1"
        Me.lblDist1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtC5_UHF
        '
        Me.txtC5_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC5_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC5_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5_UHF.Location = New System.Drawing.Point(180, 268)
        Me.txtC5_UHF.Name = "txtC5_UHF"
        Me.txtC5_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC5_UHF.TabIndex = 34
        '
        'txtC4_UHF
        '
        Me.txtC4_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC4_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC4_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4_UHF.Location = New System.Drawing.Point(180, 252)
        Me.txtC4_UHF.Name = "txtC4_UHF"
        Me.txtC4_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC4_UHF.TabIndex = 33
        '
        'txtC3_UHF
        '
        Me.txtC3_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC3_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC3_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3_UHF.Location = New System.Drawing.Point(180, 236)
        Me.txtC3_UHF.Name = "txtC3_UHF"
        Me.txtC3_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC3_UHF.TabIndex = 32
        '
        'txtC2_UHF
        '
        Me.txtC2_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC2_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC2_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2_UHF.Location = New System.Drawing.Point(180, 220)
        Me.txtC2_UHF.Name = "txtC2_UHF"
        Me.txtC2_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC2_UHF.TabIndex = 31
        '
        'txtC1_UHF
        '
        Me.txtC1_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC1_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC1_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1_UHF.Location = New System.Drawing.Point(180, 204)
        Me.txtC1_UHF.Name = "txtC1_UHF"
        Me.txtC1_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC1_UHF.TabIndex = 30
        '
        'lblPackage1
        '
        Me.lblPackage1.BackColor = System.Drawing.Color.White
        Me.lblPackage1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPackage1.Location = New System.Drawing.Point(668, 16)
        Me.lblPackage1.Name = "lblPackage1"
        Me.lblPackage1.Size = New System.Drawing.Size(40, 12)
        Me.lblPackage1.TabIndex = 453
        Me.lblPackage1.Text = "P1"
        Me.lblPackage1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnNone
        '
        Me.btnNone.Location = New System.Drawing.Point(473, 299)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(46, 22)
        Me.btnNone.TabIndex = 452
        Me.btnNone.Text = "None"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnTOSS
        '
        Me.btnTOSS.Location = New System.Drawing.Point(473, 278)
        Me.btnTOSS.Name = "btnTOSS"
        Me.btnTOSS.Size = New System.Drawing.Size(46, 22)
        Me.btnTOSS.TabIndex = 451
        Me.btnTOSS.Text = "TOSS"
        Me.btnTOSS.UseVisualStyleBackColor = True
        '
        'btnHADB
        '
        Me.btnHADB.Location = New System.Drawing.Point(473, 257)
        Me.btnHADB.Name = "btnHADB"
        Me.btnHADB.Size = New System.Drawing.Size(46, 22)
        Me.btnHADB.TabIndex = 450
        Me.btnHADB.Text = "HADB"
        Me.btnHADB.UseVisualStyleBackColor = True
        '
        'txtFuel24
        '
        Me.txtFuel24.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel24.Location = New System.Drawing.Point(356, 661)
        Me.txtFuel24.Name = "txtFuel24"
        Me.txtFuel24.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel24.TabIndex = 83
        '
        'txtFuel23
        '
        Me.txtFuel23.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel23.Location = New System.Drawing.Point(356, 645)
        Me.txtFuel23.Name = "txtFuel23"
        Me.txtFuel23.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel23.TabIndex = 82
        '
        'txtFuel22
        '
        Me.txtFuel22.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel22.Location = New System.Drawing.Point(356, 630)
        Me.txtFuel22.Name = "txtFuel22"
        Me.txtFuel22.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel22.TabIndex = 81
        '
        'txtFuel21
        '
        Me.txtFuel21.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel21.Location = New System.Drawing.Point(356, 613)
        Me.txtFuel21.Name = "txtFuel21"
        Me.txtFuel21.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel21.TabIndex = 80
        '
        'txtFuel20
        '
        Me.txtFuel20.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel20.Location = New System.Drawing.Point(356, 598)
        Me.txtFuel20.Name = "txtFuel20"
        Me.txtFuel20.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel20.TabIndex = 79
        '
        'txtFuel19
        '
        Me.txtFuel19.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel19.Location = New System.Drawing.Point(356, 582)
        Me.txtFuel19.Name = "txtFuel19"
        Me.txtFuel19.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel19.TabIndex = 78
        '
        'txtFuel18
        '
        Me.txtFuel18.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel18.Location = New System.Drawing.Point(356, 567)
        Me.txtFuel18.Name = "txtFuel18"
        Me.txtFuel18.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel18.TabIndex = 77
        '
        'txtFuel17
        '
        Me.txtFuel17.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel17.Location = New System.Drawing.Point(356, 551)
        Me.txtFuel17.Name = "txtFuel17"
        Me.txtFuel17.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel17.TabIndex = 76
        '
        'txtFuel16
        '
        Me.txtFuel16.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel16.Location = New System.Drawing.Point(356, 535)
        Me.txtFuel16.Name = "txtFuel16"
        Me.txtFuel16.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel16.TabIndex = 75
        '
        'txtFuel15
        '
        Me.txtFuel15.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel15.Location = New System.Drawing.Point(356, 519)
        Me.txtFuel15.Name = "txtFuel15"
        Me.txtFuel15.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel15.TabIndex = 74
        '
        'txtFuel14
        '
        Me.txtFuel14.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel14.Location = New System.Drawing.Point(356, 503)
        Me.txtFuel14.Name = "txtFuel14"
        Me.txtFuel14.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel14.TabIndex = 73
        '
        'txtFuel13
        '
        Me.txtFuel13.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel13.Location = New System.Drawing.Point(356, 487)
        Me.txtFuel13.Name = "txtFuel13"
        Me.txtFuel13.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel13.TabIndex = 72
        '
        'txtFuel12
        '
        Me.txtFuel12.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel12.Location = New System.Drawing.Point(356, 471)
        Me.txtFuel12.Name = "txtFuel12"
        Me.txtFuel12.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel12.TabIndex = 71
        '
        'txtFuel11
        '
        Me.txtFuel11.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel11.Location = New System.Drawing.Point(356, 456)
        Me.txtFuel11.Name = "txtFuel11"
        Me.txtFuel11.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel11.TabIndex = 70
        '
        'txtFuel10
        '
        Me.txtFuel10.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel10.Location = New System.Drawing.Point(356, 440)
        Me.txtFuel10.Name = "txtFuel10"
        Me.txtFuel10.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel10.TabIndex = 69
        '
        'txtFuel9
        '
        Me.txtFuel9.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel9.Location = New System.Drawing.Point(356, 424)
        Me.txtFuel9.Name = "txtFuel9"
        Me.txtFuel9.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel9.TabIndex = 68
        '
        'txtFuel8
        '
        Me.txtFuel8.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel8.Location = New System.Drawing.Point(356, 408)
        Me.txtFuel8.Name = "txtFuel8"
        Me.txtFuel8.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel8.TabIndex = 67
        '
        'txtFuel7
        '
        Me.txtFuel7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel7.Location = New System.Drawing.Point(356, 393)
        Me.txtFuel7.Name = "txtFuel7"
        Me.txtFuel7.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel7.TabIndex = 66
        '
        'txtFuel6
        '
        Me.txtFuel6.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel6.Location = New System.Drawing.Point(356, 377)
        Me.txtFuel6.Name = "txtFuel6"
        Me.txtFuel6.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel6.TabIndex = 65
        '
        'txtFuel5
        '
        Me.txtFuel5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel5.Location = New System.Drawing.Point(356, 361)
        Me.txtFuel5.Name = "txtFuel5"
        Me.txtFuel5.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel5.TabIndex = 64
        '
        'txtFuel4
        '
        Me.txtFuel4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel4.Location = New System.Drawing.Point(356, 345)
        Me.txtFuel4.Name = "txtFuel4"
        Me.txtFuel4.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel4.TabIndex = 63
        '
        'txtFuel3
        '
        Me.txtFuel3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel3.Location = New System.Drawing.Point(356, 330)
        Me.txtFuel3.Name = "txtFuel3"
        Me.txtFuel3.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel3.TabIndex = 62
        '
        'txtFuel2
        '
        Me.txtFuel2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel2.Location = New System.Drawing.Point(356, 314)
        Me.txtFuel2.Name = "txtFuel2"
        Me.txtFuel2.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel2.TabIndex = 61
        '
        'txtFuel1
        '
        Me.txtFuel1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFuel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFuel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuel1.Location = New System.Drawing.Point(356, 299)
        Me.txtFuel1.Name = "txtFuel1"
        Me.txtFuel1.Size = New System.Drawing.Size(41, 13)
        Me.txtFuel1.TabIndex = 60
        '
        'txtWing4_Lsr
        '
        Me.txtWing4_Lsr.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing4_Lsr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing4_Lsr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing4_Lsr.Location = New System.Drawing.Point(356, 172)
        Me.txtWing4_Lsr.Name = "txtWing4_Lsr"
        Me.txtWing4_Lsr.Size = New System.Drawing.Size(41, 13)
        Me.txtWing4_Lsr.TabIndex = 26
        '
        'txtElement_lsr
        '
        Me.txtElement_lsr.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtElement_lsr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtElement_lsr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtElement_lsr.Location = New System.Drawing.Point(356, 157)
        Me.txtElement_lsr.Name = "txtElement_lsr"
        Me.txtElement_lsr.Size = New System.Drawing.Size(41, 13)
        Me.txtElement_lsr.TabIndex = 25
        '
        'txtWing1_Lsr
        '
        Me.txtWing1_Lsr.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWing1_Lsr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWing1_Lsr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWing1_Lsr.Location = New System.Drawing.Point(356, 141)
        Me.txtWing1_Lsr.Name = "txtWing1_Lsr"
        Me.txtWing1_Lsr.Size = New System.Drawing.Size(41, 13)
        Me.txtWing1_Lsr.TabIndex = 24
        '
        'txtLead_Lsr
        '
        Me.txtLead_Lsr.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLead_Lsr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLead_Lsr.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLead_Lsr.Location = New System.Drawing.Point(356, 126)
        Me.txtLead_Lsr.Name = "txtLead_Lsr"
        Me.txtLead_Lsr.Size = New System.Drawing.Size(41, 13)
        Me.txtLead_Lsr.TabIndex = 23
        '
        'lblAC1
        '
        Me.lblAC1.AutoEllipsis = True
        Me.lblAC1.BackColor = System.Drawing.Color.Transparent
        Me.lblAC1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC1.Location = New System.Drawing.Point(103, 204)
        Me.lblAC1.Name = "lblAC1"
        Me.lblAC1.Size = New System.Drawing.Size(78, 12)
        Me.lblAC1.TabIndex = 106
        Me.lblAC1.Text = "AC1"
        Me.lblAC1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblHdg24
        '
        Me.lblHdg24.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg24.Location = New System.Drawing.Point(180, 661)
        Me.lblHdg24.Name = "lblHdg24"
        Me.lblHdg24.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg24.TabIndex = 306
        Me.lblHdg24.Text = "lblHdg24"
        Me.lblHdg24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg23
        '
        Me.lblHdg23.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg23.Location = New System.Drawing.Point(180, 645)
        Me.lblHdg23.Name = "lblHdg23"
        Me.lblHdg23.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg23.TabIndex = 305
        Me.lblHdg23.Text = "lblHdg23"
        Me.lblHdg23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg22
        '
        Me.lblHdg22.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg22.Location = New System.Drawing.Point(180, 630)
        Me.lblHdg22.Name = "lblHdg22"
        Me.lblHdg22.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg22.TabIndex = 304
        Me.lblHdg22.Text = "lblHdg22"
        Me.lblHdg22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg21
        '
        Me.lblHdg21.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg21.Location = New System.Drawing.Point(180, 613)
        Me.lblHdg21.Name = "lblHdg21"
        Me.lblHdg21.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg21.TabIndex = 303
        Me.lblHdg21.Text = "lblHdg21"
        Me.lblHdg21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg20
        '
        Me.lblHdg20.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg20.Location = New System.Drawing.Point(180, 598)
        Me.lblHdg20.Name = "lblHdg20"
        Me.lblHdg20.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg20.TabIndex = 302
        Me.lblHdg20.Text = "lblHdg20"
        Me.lblHdg20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg19
        '
        Me.lblHdg19.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg19.Location = New System.Drawing.Point(180, 582)
        Me.lblHdg19.Name = "lblHdg19"
        Me.lblHdg19.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg19.TabIndex = 301
        Me.lblHdg19.Text = "lblHdg19"
        Me.lblHdg19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg18
        '
        Me.lblHdg18.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg18.Location = New System.Drawing.Point(180, 567)
        Me.lblHdg18.Name = "lblHdg18"
        Me.lblHdg18.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg18.TabIndex = 300
        Me.lblHdg18.Text = "lblHdg18"
        Me.lblHdg18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg17
        '
        Me.lblHdg17.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg17.Location = New System.Drawing.Point(180, 551)
        Me.lblHdg17.Name = "lblHdg17"
        Me.lblHdg17.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg17.TabIndex = 299
        Me.lblHdg17.Text = "lblHdg17"
        Me.lblHdg17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg16
        '
        Me.lblHdg16.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg16.Location = New System.Drawing.Point(180, 535)
        Me.lblHdg16.Name = "lblHdg16"
        Me.lblHdg16.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg16.TabIndex = 298
        Me.lblHdg16.Text = "lblHdg16"
        Me.lblHdg16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg15
        '
        Me.lblHdg15.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg15.Location = New System.Drawing.Point(180, 519)
        Me.lblHdg15.Name = "lblHdg15"
        Me.lblHdg15.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg15.TabIndex = 297
        Me.lblHdg15.Text = "lblHdg15"
        Me.lblHdg15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg14
        '
        Me.lblHdg14.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg14.Location = New System.Drawing.Point(180, 503)
        Me.lblHdg14.Name = "lblHdg14"
        Me.lblHdg14.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg14.TabIndex = 296
        Me.lblHdg14.Text = "lblHdg14"
        Me.lblHdg14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg13
        '
        Me.lblHdg13.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg13.Location = New System.Drawing.Point(180, 487)
        Me.lblHdg13.Name = "lblHdg13"
        Me.lblHdg13.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg13.TabIndex = 295
        Me.lblHdg13.Text = "lblHdg13"
        Me.lblHdg13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg12
        '
        Me.lblHdg12.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg12.Location = New System.Drawing.Point(180, 471)
        Me.lblHdg12.Name = "lblHdg12"
        Me.lblHdg12.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg12.TabIndex = 294
        Me.lblHdg12.Text = "lblHdg12"
        Me.lblHdg12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg11
        '
        Me.lblHdg11.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg11.Location = New System.Drawing.Point(180, 456)
        Me.lblHdg11.Name = "lblHdg11"
        Me.lblHdg11.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg11.TabIndex = 293
        Me.lblHdg11.Text = "lblHdg11"
        Me.lblHdg11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg10
        '
        Me.lblHdg10.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg10.Location = New System.Drawing.Point(180, 440)
        Me.lblHdg10.Name = "lblHdg10"
        Me.lblHdg10.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg10.TabIndex = 292
        Me.lblHdg10.Text = "lblHdg10"
        Me.lblHdg10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg9
        '
        Me.lblHdg9.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg9.Location = New System.Drawing.Point(180, 424)
        Me.lblHdg9.Name = "lblHdg9"
        Me.lblHdg9.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg9.TabIndex = 291
        Me.lblHdg9.Text = "lblHdg9"
        Me.lblHdg9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg8
        '
        Me.lblHdg8.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg8.Location = New System.Drawing.Point(180, 408)
        Me.lblHdg8.Name = "lblHdg8"
        Me.lblHdg8.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg8.TabIndex = 290
        Me.lblHdg8.Text = "lblHdg8"
        Me.lblHdg8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg7
        '
        Me.lblHdg7.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg7.Location = New System.Drawing.Point(180, 393)
        Me.lblHdg7.Name = "lblHdg7"
        Me.lblHdg7.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg7.TabIndex = 289
        Me.lblHdg7.Text = "lblHdg7"
        Me.lblHdg7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg6
        '
        Me.lblHdg6.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg6.Location = New System.Drawing.Point(180, 377)
        Me.lblHdg6.Name = "lblHdg6"
        Me.lblHdg6.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg6.TabIndex = 288
        Me.lblHdg6.Text = "lblHdg6"
        Me.lblHdg6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg5
        '
        Me.lblHdg5.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg5.Location = New System.Drawing.Point(180, 361)
        Me.lblHdg5.Name = "lblHdg5"
        Me.lblHdg5.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg5.TabIndex = 287
        Me.lblHdg5.Text = "lblHdg5"
        Me.lblHdg5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg4
        '
        Me.lblHdg4.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg4.Location = New System.Drawing.Point(180, 345)
        Me.lblHdg4.Name = "lblHdg4"
        Me.lblHdg4.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg4.TabIndex = 286
        Me.lblHdg4.Text = "lblHdg4"
        Me.lblHdg4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg3
        '
        Me.lblHdg3.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg3.Location = New System.Drawing.Point(180, 330)
        Me.lblHdg3.Name = "lblHdg3"
        Me.lblHdg3.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg3.TabIndex = 285
        Me.lblHdg3.Text = "lblHdg3"
        Me.lblHdg3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg2
        '
        Me.lblHdg2.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg2.Location = New System.Drawing.Point(180, 314)
        Me.lblHdg2.Name = "lblHdg2"
        Me.lblHdg2.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg2.TabIndex = 284
        Me.lblHdg2.Text = "lblHdg2"
        Me.lblHdg2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHdg1
        '
        Me.lblHdg1.BackColor = System.Drawing.Color.Transparent
        Me.lblHdg1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHdg1.Location = New System.Drawing.Point(180, 299)
        Me.lblHdg1.Name = "lblHdg1"
        Me.lblHdg1.Size = New System.Drawing.Size(40, 12)
        Me.lblHdg1.TabIndex = 283
        Me.lblHdg1.Text = "lblHdg1"
        Me.lblHdg1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtC5_VHF
        '
        Me.txtC5_VHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC5_VHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC5_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5_VHF.Location = New System.Drawing.Point(224, 268)
        Me.txtC5_VHF.Name = "txtC5_VHF"
        Me.txtC5_VHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC5_VHF.TabIndex = 44
        '
        'txtC4_VHF
        '
        Me.txtC4_VHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC4_VHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC4_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4_VHF.Location = New System.Drawing.Point(224, 252)
        Me.txtC4_VHF.Name = "txtC4_VHF"
        Me.txtC4_VHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC4_VHF.TabIndex = 43
        '
        'txtC3_VHF
        '
        Me.txtC3_VHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC3_VHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC3_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3_VHF.Location = New System.Drawing.Point(224, 236)
        Me.txtC3_VHF.Name = "txtC3_VHF"
        Me.txtC3_VHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC3_VHF.TabIndex = 42
        '
        'txtC2_VHF
        '
        Me.txtC2_VHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC2_VHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC2_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2_VHF.Location = New System.Drawing.Point(224, 220)
        Me.txtC2_VHF.Name = "txtC2_VHF"
        Me.txtC2_VHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC2_VHF.TabIndex = 41
        '
        'txtC1_VHF
        '
        Me.txtC1_VHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtC1_VHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtC1_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1_VHF.Location = New System.Drawing.Point(224, 204)
        Me.txtC1_VHF.Name = "txtC1_VHF"
        Me.txtC1_VHF.Size = New System.Drawing.Size(41, 13)
        Me.txtC1_VHF.TabIndex = 40
        '
        'txtFAC_Notes
        '
        Me.txtFAC_Notes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFAC_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFAC_Notes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAC_Notes.Location = New System.Drawing.Point(757, 408)
        Me.txtFAC_Notes.Name = "txtFAC_Notes"
        Me.txtFAC_Notes.Size = New System.Drawing.Size(142, 13)
        Me.txtFAC_Notes.TabIndex = 404
        '
        'txtJSTAR_Notes
        '
        Me.txtJSTAR_Notes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtJSTAR_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJSTAR_Notes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJSTAR_Notes.Location = New System.Drawing.Point(757, 393)
        Me.txtJSTAR_Notes.Name = "txtJSTAR_Notes"
        Me.txtJSTAR_Notes.Size = New System.Drawing.Size(142, 13)
        Me.txtJSTAR_Notes.TabIndex = 399
        '
        'txtAWACS_Notes
        '
        Me.txtAWACS_Notes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAWACS_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAWACS_Notes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAWACS_Notes.Location = New System.Drawing.Point(757, 377)
        Me.txtAWACS_Notes.Name = "txtAWACS_Notes"
        Me.txtAWACS_Notes.Size = New System.Drawing.Size(142, 13)
        Me.txtAWACS_Notes.TabIndex = 394
        '
        'txtTanker2_Notes
        '
        Me.txtTanker2_Notes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTanker2_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTanker2_Notes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTanker2_Notes.Location = New System.Drawing.Point(757, 361)
        Me.txtTanker2_Notes.Name = "txtTanker2_Notes"
        Me.txtTanker2_Notes.Size = New System.Drawing.Size(142, 13)
        Me.txtTanker2_Notes.TabIndex = 389
        '
        'txtTanker1_Notes
        '
        Me.txtTanker1_Notes.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTanker1_Notes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTanker1_Notes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTanker1_Notes.Location = New System.Drawing.Point(757, 345)
        Me.txtTanker1_Notes.Name = "txtTanker1_Notes"
        Me.txtTanker1_Notes.Size = New System.Drawing.Size(142, 13)
        Me.txtTanker1_Notes.TabIndex = 384
        '
        'txtFAC_Loc
        '
        Me.txtFAC_Loc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFAC_Loc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFAC_Loc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAC_Loc.Location = New System.Drawing.Point(712, 408)
        Me.txtFAC_Loc.Name = "txtFAC_Loc"
        Me.txtFAC_Loc.Size = New System.Drawing.Size(42, 13)
        Me.txtFAC_Loc.TabIndex = 403
        '
        'txtJSTAR_Loc
        '
        Me.txtJSTAR_Loc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtJSTAR_Loc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJSTAR_Loc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJSTAR_Loc.Location = New System.Drawing.Point(712, 393)
        Me.txtJSTAR_Loc.Name = "txtJSTAR_Loc"
        Me.txtJSTAR_Loc.Size = New System.Drawing.Size(42, 13)
        Me.txtJSTAR_Loc.TabIndex = 398
        '
        'txtAWACS_Loc
        '
        Me.txtAWACS_Loc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAWACS_Loc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAWACS_Loc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAWACS_Loc.Location = New System.Drawing.Point(712, 377)
        Me.txtAWACS_Loc.Name = "txtAWACS_Loc"
        Me.txtAWACS_Loc.Size = New System.Drawing.Size(42, 13)
        Me.txtAWACS_Loc.TabIndex = 393
        '
        'txtTanker2_Loc
        '
        Me.txtTanker2_Loc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTanker2_Loc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTanker2_Loc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTanker2_Loc.Location = New System.Drawing.Point(712, 361)
        Me.txtTanker2_Loc.Name = "txtTanker2_Loc"
        Me.txtTanker2_Loc.Size = New System.Drawing.Size(42, 13)
        Me.txtTanker2_Loc.TabIndex = 388
        '
        'txtTanker1_Loc
        '
        Me.txtTanker1_Loc.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTanker1_Loc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTanker1_Loc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTanker1_Loc.Location = New System.Drawing.Point(712, 345)
        Me.txtTanker1_Loc.Name = "txtTanker1_Loc"
        Me.txtTanker1_Loc.Size = New System.Drawing.Size(42, 13)
        Me.txtTanker1_Loc.TabIndex = 383
        '
        'txtFAC_UHF
        '
        Me.txtFAC_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtFAC_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFAC_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAC_UHF.Location = New System.Drawing.Point(668, 408)
        Me.txtFAC_UHF.Name = "txtFAC_UHF"
        Me.txtFAC_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtFAC_UHF.TabIndex = 402
        '
        'txtJSTAR_UHF
        '
        Me.txtJSTAR_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtJSTAR_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtJSTAR_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJSTAR_UHF.Location = New System.Drawing.Point(668, 393)
        Me.txtJSTAR_UHF.Name = "txtJSTAR_UHF"
        Me.txtJSTAR_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtJSTAR_UHF.TabIndex = 397
        '
        'txtAWACS_UHF
        '
        Me.txtAWACS_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtAWACS_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAWACS_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAWACS_UHF.Location = New System.Drawing.Point(668, 377)
        Me.txtAWACS_UHF.Name = "txtAWACS_UHF"
        Me.txtAWACS_UHF.Size = New System.Drawing.Size(41, 13)
        Me.txtAWACS_UHF.TabIndex = 392
        '
        'txtTanker2_UHF
        '
        Me.txtTanker2_UHF.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtTanker2_UHF.BorderStyle = System.Windows.Forms.BorderStyle.None
    End Sub

End Class
