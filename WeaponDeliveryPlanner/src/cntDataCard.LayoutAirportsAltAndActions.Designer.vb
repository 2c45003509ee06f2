Partial Class cntDataCard
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'lblDEP_VHF
        '
        Me.lblDEP_VHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEP_VHF.Location = New System.Drawing.Point(268, 63)
        Me.lblDEP_VHF.Name = "lblDEP_VHF"
        Me.lblDEP_VHF.Size = New System.Drawing.Size(41, 13)
        Me.lblDEP_VHF.TabIndex = 128
        Me.lblDEP_VHF.Text = "DepV"
        Me.lblDEP_VHF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblALTN_UHF
        '
        Me.lblALTN_UHF.BackColor = System.Drawing.Color.White
        Me.lblALTN_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblALTN_UHF.Location = New System.Drawing.Point(224, 94)
        Me.lblALTN_UHF.Name = "lblALTN_UHF"
        Me.lblALTN_UHF.Size = New System.Drawing.Size(41, 13)
        Me.lblALTN_UHF.TabIndex = 127
        Me.lblALTN_UHF.Text = "AltnU"
        Me.lblALTN_UHF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblARR_UHF
        '
        Me.lblARR_UHF.BackColor = System.Drawing.Color.White
        Me.lblARR_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARR_UHF.Location = New System.Drawing.Point(224, 79)
        Me.lblARR_UHF.Name = "lblARR_UHF"
        Me.lblARR_UHF.Size = New System.Drawing.Size(41, 13)
        Me.lblARR_UHF.TabIndex = 126
        Me.lblARR_UHF.Text = "ArrU"
        Me.lblARR_UHF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDEP_UHF
        '
        Me.lblDEP_UHF.BackColor = System.Drawing.Color.White
        Me.lblDEP_UHF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDEP_UHF.Location = New System.Drawing.Point(224, 63)
        Me.lblDEP_UHF.Name = "lblDEP_UHF"
        Me.lblDEP_UHF.Size = New System.Drawing.Size(41, 13)
        Me.lblDEP_UHF.TabIndex = 125
        Me.lblDEP_UHF.Text = "DepU"
        Me.lblDEP_UHF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAltnElv
        '
        Me.lblAltnElv.BackColor = System.Drawing.Color.White
        Me.lblAltnElv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltnElv.Location = New System.Drawing.Point(311, 94)
        Me.lblAltnElv.Name = "lblAltnElv"
        Me.lblAltnElv.Size = New System.Drawing.Size(41, 13)
        Me.lblAltnElv.TabIndex = 124
        Me.lblAltnElv.Text = "AltnElv"
        Me.lblAltnElv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblArrElv
        '
        Me.lblArrElv.BackColor = System.Drawing.Color.White
        Me.lblArrElv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArrElv.Location = New System.Drawing.Point(311, 79)
        Me.lblArrElv.Name = "lblArrElv"
        Me.lblArrElv.Size = New System.Drawing.Size(41, 13)
        Me.lblArrElv.TabIndex = 123
        Me.lblArrElv.Text = "ArrElv"
        Me.lblArrElv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDepElv
        '
        Me.lblDepElv.BackColor = System.Drawing.Color.White
        Me.lblDepElv.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepElv.Location = New System.Drawing.Point(311, 63)
        Me.lblDepElv.Name = "lblDepElv"
        Me.lblDepElv.Size = New System.Drawing.Size(41, 13)
        Me.lblDepElv.TabIndex = 122
        Me.lblDepElv.Text = "DepElv"
        Me.lblDepElv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAltnTCN
        '
        Me.lblAltnTCN.BackColor = System.Drawing.Color.White
        Me.lblAltnTCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltnTCN.Location = New System.Drawing.Point(180, 94)
        Me.lblAltnTCN.Name = "lblAltnTCN"
        Me.lblAltnTCN.Size = New System.Drawing.Size(41, 13)
        Me.lblAltnTCN.TabIndex = 121
        Me.lblAltnTCN.Text = "Altn_T"
        Me.lblAltnTCN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblArrTCN
        '
        Me.lblArrTCN.BackColor = System.Drawing.Color.White
        Me.lblArrTCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArrTCN.Location = New System.Drawing.Point(180, 79)
        Me.lblArrTCN.Name = "lblArrTCN"
        Me.lblArrTCN.Size = New System.Drawing.Size(41, 13)
        Me.lblArrTCN.TabIndex = 120
        Me.lblArrTCN.Text = "Arr_T"
        Me.lblArrTCN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDepTCN
        '
        Me.lblDepTCN.BackColor = System.Drawing.Color.White
        Me.lblDepTCN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepTCN.Location = New System.Drawing.Point(180, 63)
        Me.lblDepTCN.Name = "lblDepTCN"
        Me.lblDepTCN.Size = New System.Drawing.Size(41, 13)
        Me.lblDepTCN.TabIndex = 119
        Me.lblDepTCN.Text = "Dep_T"
        Me.lblDepTCN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAltnName
        '
        Me.lblAltnName.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblAltnName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltnName.Location = New System.Drawing.Point(59, 94)
        Me.lblAltnName.Name = "lblAltnName"
        Me.lblAltnName.Size = New System.Drawing.Size(117, 13)
        Me.lblAltnName.TabIndex = 118
        Me.lblAltnName.Text = "AltnName"
        '
        'lblArrName
        '
        Me.lblArrName.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblArrName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArrName.Location = New System.Drawing.Point(59, 79)
        Me.lblArrName.Name = "lblArrName"
        Me.lblArrName.Size = New System.Drawing.Size(117, 13)
        Me.lblArrName.TabIndex = 117
        Me.lblArrName.Text = "ArrName"
        '
        'lblDepName
        '
        Me.lblDepName.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblDepName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepName.Location = New System.Drawing.Point(59, 63)
        Me.lblDepName.Name = "lblDepName"
        Me.lblDepName.Size = New System.Drawing.Size(117, 13)
        Me.lblDepName.TabIndex = 116
        Me.lblDepName.Text = "DepName"
        '
        'lblCallsign1
        '
        Me.lblCallsign1.BackColor = System.Drawing.Color.White
        Me.lblCallsign1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallsign1.Location = New System.Drawing.Point(556, 16)
        Me.lblCallsign1.Name = "lblCallsign1"
        Me.lblCallsign1.Size = New System.Drawing.Size(60, 12)
        Me.lblCallsign1.TabIndex = 115
        Me.lblCallsign1.Text = "C1"
        Me.lblCallsign1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblP_Task2
        '
        Me.lblP_Task2.BackColor = System.Drawing.Color.Transparent
        Me.lblP_Task2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_Task2.Location = New System.Drawing.Point(356, 220)
        Me.lblP_Task2.Name = "lblP_Task2"
        Me.lblP_Task2.Size = New System.Drawing.Size(100, 13)
        Me.lblP_Task2.TabIndex = 111
        Me.lblP_Task2.Text = "T2"
        '
        'lblP_Task1
        '
        Me.lblP_Task1.BackColor = System.Drawing.Color.Transparent
        Me.lblP_Task1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_Task1.Location = New System.Drawing.Point(356, 204)
        Me.lblP_Task1.Name = "lblP_Task1"
        Me.lblP_Task1.Size = New System.Drawing.Size(100, 13)
        Me.lblP_Task1.TabIndex = 110
        Me.lblP_Task1.Text = "T1"
        '
        'lblAC4
        '
        Me.lblAC4.AutoEllipsis = True
        Me.lblAC4.BackColor = System.Drawing.Color.Transparent
        Me.lblAC4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC4.Location = New System.Drawing.Point(103, 252)
        Me.lblAC4.Name = "lblAC4"
        Me.lblAC4.Size = New System.Drawing.Size(78, 12)
        Me.lblAC4.TabIndex = 109
        Me.lblAC4.Text = "AC4"
        Me.lblAC4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblAC3
        '
        Me.lblAC3.AutoEllipsis = True
        Me.lblAC3.BackColor = System.Drawing.Color.Transparent
        Me.lblAC3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC3.Location = New System.Drawing.Point(103, 236)
        Me.lblAC3.Name = "lblAC3"
        Me.lblAC3.Size = New System.Drawing.Size(78, 12)
        Me.lblAC3.TabIndex = 108
        Me.lblAC3.Text = "AC3"
        Me.lblAC3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblAC2
        '
        Me.lblAC2.AutoEllipsis = True
        Me.lblAC2.BackColor = System.Drawing.Color.Transparent
        Me.lblAC2.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAC2.Location = New System.Drawing.Point(103, 221)
        Me.lblAC2.Name = "lblAC2"
        Me.lblAC2.Size = New System.Drawing.Size(78, 12)
        Me.lblAC2.TabIndex = 107
        Me.lblAC2.Text = "AC2"
        Me.lblAC2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblAlt24
        '
        Me.lblAlt24.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt24.Location = New System.Drawing.Point(312, 661)
        Me.lblAlt24.Name = "lblAlt24"
        Me.lblAlt24.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt24.TabIndex = 71
        Me.lblAlt24.Text = "lblAlt24"
        Me.lblAlt24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt23
        '
        Me.lblAlt23.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt23.Location = New System.Drawing.Point(312, 645)
        Me.lblAlt23.Name = "lblAlt23"
        Me.lblAlt23.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt23.TabIndex = 70
        Me.lblAlt23.Text = "lblAlt23"
        Me.lblAlt23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt22
        '
        Me.lblAlt22.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt22.Location = New System.Drawing.Point(312, 630)
        Me.lblAlt22.Name = "lblAlt22"
        Me.lblAlt22.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt22.TabIndex = 69
        Me.lblAlt22.Text = "lblAlt22"
        Me.lblAlt22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt21
        '
        Me.lblAlt21.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt21.Location = New System.Drawing.Point(312, 613)
        Me.lblAlt21.Name = "lblAlt21"
        Me.lblAlt21.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt21.TabIndex = 68
        Me.lblAlt21.Text = "lblAlt21"
        Me.lblAlt21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt20
        '
        Me.lblAlt20.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt20.Location = New System.Drawing.Point(312, 598)
        Me.lblAlt20.Name = "lblAlt20"
        Me.lblAlt20.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt20.TabIndex = 67
        Me.lblAlt20.Text = "lblAlt20"
        Me.lblAlt20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt19
        '
        Me.lblAlt19.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt19.Location = New System.Drawing.Point(312, 582)
        Me.lblAlt19.Name = "lblAlt19"
        Me.lblAlt19.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt19.TabIndex = 66
        Me.lblAlt19.Text = "lblAlt19"
        Me.lblAlt19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt18
        '
        Me.lblAlt18.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt18.Location = New System.Drawing.Point(312, 567)
        Me.lblAlt18.Name = "lblAlt18"
        Me.lblAlt18.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt18.TabIndex = 65
        Me.lblAlt18.Text = "lblAlt18"
        Me.lblAlt18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt17
        '
        Me.lblAlt17.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt17.Location = New System.Drawing.Point(312, 551)
        Me.lblAlt17.Name = "lblAlt17"
        Me.lblAlt17.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt17.TabIndex = 64
        Me.lblAlt17.Text = "lblAlt17"
        Me.lblAlt17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt16
        '
        Me.lblAlt16.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt16.Location = New System.Drawing.Point(312, 535)
        Me.lblAlt16.Name = "lblAlt16"
        Me.lblAlt16.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt16.TabIndex = 63
        Me.lblAlt16.Text = "lblAlt16"
        Me.lblAlt16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt15
        '
        Me.lblAlt15.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt15.Location = New System.Drawing.Point(312, 519)
        Me.lblAlt15.Name = "lblAlt15"
        Me.lblAlt15.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt15.TabIndex = 62
        Me.lblAlt15.Text = "lblAlt15"
        Me.lblAlt15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt14
        '
        Me.lblAlt14.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt14.Location = New System.Drawing.Point(312, 503)
        Me.lblAlt14.Name = "lblAlt14"
        Me.lblAlt14.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt14.TabIndex = 61
        Me.lblAlt14.Text = "lblAlt14"
        Me.lblAlt14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt13
        '
        Me.lblAlt13.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt13.Location = New System.Drawing.Point(312, 487)
        Me.lblAlt13.Name = "lblAlt13"
        Me.lblAlt13.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt13.TabIndex = 60
        Me.lblAlt13.Text = "lblAlt13"
        Me.lblAlt13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt12
        '
        Me.lblAlt12.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt12.Location = New System.Drawing.Point(312, 471)
        Me.lblAlt12.Name = "lblAlt12"
        Me.lblAlt12.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt12.TabIndex = 59
        Me.lblAlt12.Text = "lblAlt12"
        Me.lblAlt12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt11
        '
        Me.lblAlt11.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt11.Location = New System.Drawing.Point(312, 456)
        Me.lblAlt11.Name = "lblAlt11"
        Me.lblAlt11.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt11.TabIndex = 58
        Me.lblAlt11.Text = "lblAlt11"
        Me.lblAlt11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt10
        '
        Me.lblAlt10.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt10.Location = New System.Drawing.Point(312, 440)
        Me.lblAlt10.Name = "lblAlt10"
        Me.lblAlt10.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt10.TabIndex = 57
        Me.lblAlt10.Text = "lblAlt10"
        Me.lblAlt10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt9
        '
        Me.lblAlt9.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt9.Location = New System.Drawing.Point(312, 424)
        Me.lblAlt9.Name = "lblAlt9"
        Me.lblAlt9.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt9.TabIndex = 56
        Me.lblAlt9.Text = "lblAlt9"
        Me.lblAlt9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt8
        '
        Me.lblAlt8.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt8.Location = New System.Drawing.Point(312, 408)
        Me.lblAlt8.Name = "lblAlt8"
        Me.lblAlt8.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt8.TabIndex = 55
        Me.lblAlt8.Text = "lblAlt8"
        Me.lblAlt8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt7
        '
        Me.lblAlt7.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt7.Location = New System.Drawing.Point(312, 393)
        Me.lblAlt7.Name = "lblAlt7"
        Me.lblAlt7.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt7.TabIndex = 54
        Me.lblAlt7.Text = "lblAlt7"
        Me.lblAlt7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt6
        '
        Me.lblAlt6.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt6.Location = New System.Drawing.Point(312, 377)
        Me.lblAlt6.Name = "lblAlt6"
        Me.lblAlt6.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt6.TabIndex = 53
        Me.lblAlt6.Text = "lblAlt6"
        Me.lblAlt6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt5
        '
        Me.lblAlt5.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt5.Location = New System.Drawing.Point(312, 361)
        Me.lblAlt5.Name = "lblAlt5"
        Me.lblAlt5.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt5.TabIndex = 52
        Me.lblAlt5.Text = "lblAlt5"
        Me.lblAlt5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt4
        '
        Me.lblAlt4.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt4.Location = New System.Drawing.Point(312, 345)
        Me.lblAlt4.Name = "lblAlt4"
        Me.lblAlt4.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt4.TabIndex = 51
        Me.lblAlt4.Text = "lblAlt4"
        Me.lblAlt4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt3
        '
        Me.lblAlt3.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt3.Location = New System.Drawing.Point(312, 330)
        Me.lblAlt3.Name = "lblAlt3"
        Me.lblAlt3.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt3.TabIndex = 50
        Me.lblAlt3.Text = "lblAlt3"
        Me.lblAlt3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt2
        '
        Me.lblAlt2.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt2.Location = New System.Drawing.Point(312, 314)
        Me.lblAlt2.Name = "lblAlt2"
        Me.lblAlt2.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt2.TabIndex = 49
        Me.lblAlt2.Text = "lblAlt2"
        Me.lblAlt2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAlt1
        '
        Me.lblAlt1.BackColor = System.Drawing.Color.Transparent
        Me.lblAlt1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlt1.Location = New System.Drawing.Point(312, 299)
        Me.lblAlt1.Name = "lblAlt1"
        Me.lblAlt1.Size = New System.Drawing.Size(40, 12)
        Me.lblAlt1.TabIndex = 48
        Me.lblAlt1.Text = "lblAlt1"
        Me.lblAlt1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction24
        '
        Me.lblAction24.BackColor = System.Drawing.Color.Transparent
        Me.lblAction24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction24.Location = New System.Drawing.Point(44, 661)
        Me.lblAction24.Name = "lblAction24"
        Me.lblAction24.Size = New System.Drawing.Size(56, 12)
        Me.lblAction24.TabIndex = 23
        Me.lblAction24.Text = "lblAction24"
        Me.lblAction24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction23
        '
        Me.lblAction23.BackColor = System.Drawing.Color.Transparent
        Me.lblAction23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction23.Location = New System.Drawing.Point(44, 645)
        Me.lblAction23.Name = "lblAction23"
        Me.lblAction23.Size = New System.Drawing.Size(56, 12)
        Me.lblAction23.TabIndex = 22
        Me.lblAction23.Text = "lblAction23"
        Me.lblAction23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction22
        '
        Me.lblAction22.BackColor = System.Drawing.Color.Transparent
        Me.lblAction22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction22.Location = New System.Drawing.Point(44, 630)
        Me.lblAction22.Name = "lblAction22"
        Me.lblAction22.Size = New System.Drawing.Size(56, 12)
        Me.lblAction22.TabIndex = 21
        Me.lblAction22.Text = "lblAction22"
        Me.lblAction22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction21
        '
        Me.lblAction21.BackColor = System.Drawing.Color.Transparent
        Me.lblAction21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction21.Location = New System.Drawing.Point(44, 613)
        Me.lblAction21.Name = "lblAction21"
        Me.lblAction21.Size = New System.Drawing.Size(56, 12)
        Me.lblAction21.TabIndex = 20
        Me.lblAction21.Text = "lblAction21"
        Me.lblAction21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction20
        '
        Me.lblAction20.BackColor = System.Drawing.Color.Transparent
        Me.lblAction20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction20.Location = New System.Drawing.Point(44, 598)
        Me.lblAction20.Name = "lblAction20"
        Me.lblAction20.Size = New System.Drawing.Size(56, 12)
        Me.lblAction20.TabIndex = 19
        Me.lblAction20.Text = "lblAction20"
        Me.lblAction20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction19
        '
        Me.lblAction19.BackColor = System.Drawing.Color.Transparent
        Me.lblAction19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction19.Location = New System.Drawing.Point(44, 582)
        Me.lblAction19.Name = "lblAction19"
        Me.lblAction19.Size = New System.Drawing.Size(56, 12)
        Me.lblAction19.TabIndex = 18
        Me.lblAction19.Text = "lblAction19"
        Me.lblAction19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction18
        '
        Me.lblAction18.BackColor = System.Drawing.Color.Transparent
        Me.lblAction18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction18.Location = New System.Drawing.Point(44, 567)
        Me.lblAction18.Name = "lblAction18"
        Me.lblAction18.Size = New System.Drawing.Size(56, 12)
        Me.lblAction18.TabIndex = 17
        Me.lblAction18.Text = "lblAction18"
        Me.lblAction18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction17
        '
        Me.lblAction17.BackColor = System.Drawing.Color.Transparent
        Me.lblAction17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction17.Location = New System.Drawing.Point(44, 551)
        Me.lblAction17.Name = "lblAction17"
        Me.lblAction17.Size = New System.Drawing.Size(56, 12)
        Me.lblAction17.TabIndex = 16
        Me.lblAction17.Text = "lblAction17"
        Me.lblAction17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction16
        '
        Me.lblAction16.BackColor = System.Drawing.Color.Transparent
        Me.lblAction16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction16.Location = New System.Drawing.Point(44, 535)
        Me.lblAction16.Name = "lblAction16"
        Me.lblAction16.Size = New System.Drawing.Size(56, 12)
        Me.lblAction16.TabIndex = 15
        Me.lblAction16.Text = "lblAction16"
        Me.lblAction16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction15
        '
        Me.lblAction15.BackColor = System.Drawing.Color.Transparent
        Me.lblAction15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction15.Location = New System.Drawing.Point(44, 519)
        Me.lblAction15.Name = "lblAction15"
        Me.lblAction15.Size = New System.Drawing.Size(56, 12)
        Me.lblAction15.TabIndex = 14
        Me.lblAction15.Text = "lblAction15"
        Me.lblAction15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction14
        '
        Me.lblAction14.BackColor = System.Drawing.Color.Transparent
        Me.lblAction14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction14.Location = New System.Drawing.Point(44, 503)
        Me.lblAction14.Name = "lblAction14"
        Me.lblAction14.Size = New System.Drawing.Size(56, 12)
        Me.lblAction14.TabIndex = 13
        Me.lblAction14.Text = "lblAction14"
        Me.lblAction14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction13
        '
        Me.lblAction13.BackColor = System.Drawing.Color.Transparent
        Me.lblAction13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction13.Location = New System.Drawing.Point(44, 487)
        Me.lblAction13.Name = "lblAction13"
        Me.lblAction13.Size = New System.Drawing.Size(56, 12)
        Me.lblAction13.TabIndex = 12
        Me.lblAction13.Text = "lblAction13"
        Me.lblAction13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction12
        '
        Me.lblAction12.BackColor = System.Drawing.Color.Transparent
        Me.lblAction12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction12.Location = New System.Drawing.Point(44, 471)
        Me.lblAction12.Name = "lblAction12"
        Me.lblAction12.Size = New System.Drawing.Size(56, 12)
        Me.lblAction12.TabIndex = 11
        Me.lblAction12.Text = "lblAction12"
        Me.lblAction12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction11
        '
        Me.lblAction11.BackColor = System.Drawing.Color.Transparent
        Me.lblAction11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction11.Location = New System.Drawing.Point(44, 456)
        Me.lblAction11.Name = "lblAction11"
        Me.lblAction11.Size = New System.Drawing.Size(56, 12)
        Me.lblAction11.TabIndex = 10
        Me.lblAction11.Text = "lblAction11"
        Me.lblAction11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction10
        '
        Me.lblAction10.BackColor = System.Drawing.Color.Transparent
        Me.lblAction10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction10.Location = New System.Drawing.Point(44, 440)
        Me.lblAction10.Name = "lblAction10"
        Me.lblAction10.Size = New System.Drawing.Size(56, 12)
        Me.lblAction10.TabIndex = 9
        Me.lblAction10.Text = "lblAction10"
        Me.lblAction10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction9
        '
        Me.lblAction9.BackColor = System.Drawing.Color.Transparent
        Me.lblAction9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction9.Location = New System.Drawing.Point(44, 424)
        Me.lblAction9.Name = "lblAction9"
        Me.lblAction9.Size = New System.Drawing.Size(56, 12)
        Me.lblAction9.TabIndex = 8
        Me.lblAction9.Text = "lblAction9"
        Me.lblAction9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction8
        '
        Me.lblAction8.BackColor = System.Drawing.Color.Transparent
        Me.lblAction8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction8.Location = New System.Drawing.Point(44, 408)
        Me.lblAction8.Name = "lblAction8"
        Me.lblAction8.Size = New System.Drawing.Size(56, 12)
        Me.lblAction8.TabIndex = 7
        Me.lblAction8.Text = "lblAction8"
        Me.lblAction8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction7
        '
        Me.lblAction7.BackColor = System.Drawing.Color.Transparent
        Me.lblAction7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction7.Location = New System.Drawing.Point(44, 393)
        Me.lblAction7.Name = "lblAction7"
        Me.lblAction7.Size = New System.Drawing.Size(56, 12)
        Me.lblAction7.TabIndex = 6
        Me.lblAction7.Text = "lblAction7"
        Me.lblAction7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction6
        '
        Me.lblAction6.BackColor = System.Drawing.Color.Transparent
        Me.lblAction6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction6.Location = New System.Drawing.Point(44, 377)
        Me.lblAction6.Name = "lblAction6"
        Me.lblAction6.Size = New System.Drawing.Size(56, 12)
        Me.lblAction6.TabIndex = 5
        Me.lblAction6.Text = "lblAction6"
        Me.lblAction6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction5
        '
        Me.lblAction5.BackColor = System.Drawing.Color.Transparent
        Me.lblAction5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction5.Location = New System.Drawing.Point(44, 361)
        Me.lblAction5.Name = "lblAction5"
        Me.lblAction5.Size = New System.Drawing.Size(56, 12)
        Me.lblAction5.TabIndex = 4
        Me.lblAction5.Text = "lblAction5"
        Me.lblAction5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction4
        '
        Me.lblAction4.BackColor = System.Drawing.Color.Transparent
        Me.lblAction4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction4.Location = New System.Drawing.Point(44, 345)
        Me.lblAction4.Name = "lblAction4"
        Me.lblAction4.Size = New System.Drawing.Size(56, 12)
        Me.lblAction4.TabIndex = 3
        Me.lblAction4.Text = "lblAction4"
        Me.lblAction4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction3
        '
        Me.lblAction3.BackColor = System.Drawing.Color.Transparent
        Me.lblAction3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction3.Location = New System.Drawing.Point(44, 330)
        Me.lblAction3.Name = "lblAction3"
        Me.lblAction3.Size = New System.Drawing.Size(56, 12)
        Me.lblAction3.TabIndex = 2
        Me.lblAction3.Text = "lblAction3"
        Me.lblAction3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction2
        '
        Me.lblAction2.BackColor = System.Drawing.Color.Transparent
        Me.lblAction2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction2.Location = New System.Drawing.Point(44, 314)
        Me.lblAction2.Name = "lblAction2"
        Me.lblAction2.Size = New System.Drawing.Size(56, 12)
        Me.lblAction2.TabIndex = 1
        Me.lblAction2.Text = "lblAction2"
        Me.lblAction2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAction1
        '
        Me.lblAction1.BackColor = System.Drawing.Color.Transparent
        Me.lblAction1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction1.Location = New System.Drawing.Point(44, 299)
        Me.lblAction1.Name = "lblAction1"
        Me.lblAction1.Size = New System.Drawing.Size(56, 12)
        Me.lblAction1.TabIndex = 0
        Me.lblAction1.Text = "lblAction1"
        Me.lblAction1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtWpn_Space1
        '
        Me.txtWpn_Space1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWpn_Space1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWpn_Space1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWpn_Space1.Location = New System.Drawing.Point(667, 204)
        Me.txtWpn_Space1.Name = "txtWpn_Space1"
        Me.txtWpn_Space1.Size = New System.Drawing.Size(27, 13)
        Me.txtWpn_Space1.TabIndex = 363
        Me.txtWpn_Space1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWpn_RelAngle1
        '
        Me.txtWpn_RelAngle1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWpn_RelAngle1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWpn_RelAngle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWpn_RelAngle1.Location = New System.Drawing.Point(593, 220)
        Me.txtWpn_RelAngle1.Name = "txtWpn_RelAngle1"
        Me.txtWpn_RelAngle1.Size = New System.Drawing.Size(29, 13)
        Me.txtWpn_RelAngle1.TabIndex = 360
        Me.txtWpn_RelAngle1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDepRWY
        '
        Me.lblDepRWY.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblDepRWY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepRWY.Location = New System.Drawing.Point(356, 63)
        Me.lblDepRWY.Name = "lblDepRWY"
        Me.lblDepRWY.Size = New System.Drawing.Size(41, 13)
        Me.lblDepRWY.TabIndex = 253
        Me.lblDepRWY.Text = "DepR"
        Me.lblDepRWY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblArrRWY
        '
        Me.lblArrRWY.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblArrRWY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArrRWY.Location = New System.Drawing.Point(356, 79)
        Me.lblArrRWY.Name = "lblArrRWY"
        Me.lblArrRWY.Size = New System.Drawing.Size(41, 13)
        Me.lblArrRWY.TabIndex = 255
        Me.lblArrRWY.Text = "ArrR"
        Me.lblArrRWY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDepILS
        '
        Me.lblDepILS.BackColor = System.Drawing.Color.White
        Me.lblDepILS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepILS.Location = New System.Drawing.Point(400, 62)
        Me.lblDepILS.Name = "lblDepILS"
        Me.lblDepILS.Size = New System.Drawing.Size(41, 13)
        Me.lblDepILS.TabIndex = 254
        Me.lblDepILS.Text = "DepI"
        Me.lblDepILS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblArrILS
        '
        Me.lblArrILS.BackColor = System.Drawing.Color.White
        Me.lblArrILS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArrILS.Location = New System.Drawing.Point(400, 79)
        Me.lblArrILS.Name = "lblArrILS"
        Me.lblArrILS.Size = New System.Drawing.Size(41, 13)
        Me.lblArrILS.TabIndex = 256
        Me.lblArrILS.Text = "ArrI"
        Me.lblArrILS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblP_Task5
        '
        Me.lblP_Task5.BackColor = System.Drawing.Color.Transparent
        Me.lblP_Task5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP_Task5.Location = New System.Drawing.Point(356, 268)
        Me.lblP_Task5.Name = "lblP_Task5"
        Me.lblP_Task5.Size = New System.Drawing.Size(100, 12)
        Me.lblP_Task5.TabIndex = 145
        Me.lblP_Task5.Text = "T5"
        '
        'lblAtis2
        '
        Me.lblAtis2.BackColor = System.Drawing.Color.Transparent
        Me.lblAtis2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtis2.Location = New System.Drawing.Point(59, 31)
        Me.lblAtis2.Name = "lblAtis2"
        Me.lblAtis2.Size = New System.Drawing.Size(410, 12)
        Me.lblAtis2.TabIndex = 456
        Me.lblAtis2.Text = "lblAtis2"
        '
        'lblAtis1
        '
        Me.lblAtis1.BackColor = System.Drawing.Color.Transparent
        Me.lblAtis1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtis1.Location = New System.Drawing.Point(59, 16)
        Me.lblAtis1.Name = "lblAtis1"
        Me.lblAtis1.Size = New System.Drawing.Size(410, 12)
        Me.lblAtis1.TabIndex = 96
        Me.lblAtis1.Text = "lblAtis1"
        '
        'lblAA
        '
        Me.lblAA.BackColor = System.Drawing.Color.Transparent
        Me.lblAA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAA.Location = New System.Drawing.Point(500, 47)
        Me.lblAA.Name = "lblAA"
        Me.lblAA.Size = New System.Drawing.Size(159, 12)
        Me.lblAA.TabIndex = 209
        Me.lblAA.Text = "AA"
        '
        'lblAG
        '
        Me.lblAG.BackColor = System.Drawing.Color.Transparent
        Me.lblAG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAG.Location = New System.Drawing.Point(500, 63)
        Me.lblAG.Name = "lblAG"
        Me.lblAG.Size = New System.Drawing.Size(159, 12)
        Me.lblAG.TabIndex = 210
        Me.lblAG.Text = "AG"
        '
        'lblECM
        '
        Me.lblECM.BackColor = System.Drawing.Color.White
        Me.lblECM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECM.Location = New System.Drawing.Point(501, 79)
        Me.lblECM.Name = "lblECM"
        Me.lblECM.Size = New System.Drawing.Size(116, 12)
        Me.lblECM.TabIndex = 202
        Me.lblECM.Text = "ECM"
        '
        'lblAltnRWY
        '
        Me.lblAltnRWY.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.lblAltnRWY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltnRWY.Location = New System.Drawing.Point(356, 94)
        Me.lblAltnRWY.Name = "lblAltnRWY"
        Me.lblAltnRWY.Size = New System.Drawing.Size(41, 13)
        Me.lblAltnRWY.TabIndex = 257
        Me.lblAltnRWY.Text = "AltnR"
        Me.lblAltnRWY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAltnILS
        '
        Me.lblAltnILS.BackColor = System.Drawing.Color.White
        Me.lblAltnILS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltnILS.Location = New System.Drawing.Point(400, 94)
        Me.lblAltnILS.Name = "lblAltnILS"
        Me.lblAltnILS.Size = New System.Drawing.Size(41, 13)
        Me.lblAltnILS.TabIndex = 258
        Me.lblAltnILS.Text = "AltnI"
        Me.lblAltnILS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLaserCode1
        '
        Me.txtLaserCode1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLaserCode1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLaserCode1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLaserCode1.Location = New System.Drawing.Point(509, 220)
        Me.txtLaserCode1.Name = "txtLaserCode1"
        Me.txtLaserCode1.Size = New System.Drawing.Size(30, 13)
        Me.txtLaserCode1.TabIndex = 543
        '
        'txtLaserLST1
        '
        Me.txtLaserLST1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtLaserLST1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLaserLST1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLaserLST1.Location = New System.Drawing.Point(667, 220)
        Me.txtLaserLST1.Name = "txtLaserLST1"
        Me.txtLaserLST1.Size = New System.Drawing.Size(27, 13)
        Me.txtLaserLST1.TabIndex = 544
        Me.txtLaserLST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWpn_ArmDly1
        '
        Me.txtWpn_ArmDly1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWpn_ArmDly1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWpn_ArmDly1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWpn_ArmDly1.Location = New System.Drawing.Point(593, 189)
        Me.txtWpn_ArmDly1.Name = "txtWpn_ArmDly1"
        Me.txtWpn_ArmDly1.Size = New System.Drawing.Size(29, 13)
        Me.txtWpn_ArmDly1.TabIndex = 351
        Me.txtWpn_ArmDly1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWpn_BA1
        '
        Me.txtWpn_BA1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWpn_BA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWpn_BA1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWpn_BA1.Location = New System.Drawing.Point(593, 204)
        Me.txtWpn_BA1.Name = "txtWpn_BA1"
        Me.txtWpn_BA1.Size = New System.Drawing.Size(29, 13)
        Me.txtWpn_BA1.TabIndex = 352
        Me.txtWpn_BA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWpn_Ripple1
        '
        Me.txtWpn_Ripple1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtWpn_Ripple1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWpn_Ripple1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWpn_Ripple1.Location = New System.Drawing.Point(667, 189)
        Me.txtWpn_Ripple1.Name = "txtWpn_Ripple1"
        Me.txtWpn_Ripple1.Size = New System.Drawing.Size(27, 13)
        Me.txtWpn_Ripple1.TabIndex = 362
        Me.txtWpn_Ripple1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPullHdg
        '
        Me.lblPullHdg.BackColor = System.Drawing.Color.White
        Me.lblPullHdg.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPullHdg.Location = New System.Drawing.Point(808, 236)
        Me.lblPullHdg.Name = "lblPullHdg"
        Me.lblPullHdg.Size = New System.Drawing.Size(88, 12)
        Me.lblPullHdg.TabIndex = 455
        Me.lblPullHdg.Text = "lblPullHdg"
        Me.lblPullHdg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTGTHUD
        '
        Me.lblTGTHUD.BackColor = System.Drawing.Color.White
        Me.lblTGTHUD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTGTHUD.Location = New System.Drawing.Point(809, 315)
        Me.lblTGTHUD.Name = "lblTGTHUD"
        Me.lblTGTHUD.Size = New System.Drawing.Size(88, 12)
        Me.lblTGTHUD.TabIndex = 231
        Me.lblTGTHUD.Text = "lblTGTHUD"
        Me.lblTGTHUD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTurn
        '
        Me.lblTurn.BackColor = System.Drawing.Color.White
        Me.lblTurn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTurn.Location = New System.Drawing.Point(809, 283)
        Me.lblTurn.Name = "lblTurn"
        Me.lblTurn.Size = New System.Drawing.Size(88, 12)
        Me.lblTurn.TabIndex = 230
        Me.lblTurn.Text = "lblTurn"
        Me.lblTurn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblClimb
        '
        Me.lblClimb.BackColor = System.Drawing.Color.White
        Me.lblClimb.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClimb.Location = New System.Drawing.Point(809, 252)
        Me.lblClimb.Name = "lblClimb"
        Me.lblClimb.Size = New System.Drawing.Size(88, 12)
        Me.lblClimb.TabIndex = 229
        Me.lblClimb.Text = "lblClimb"
        Me.lblClimb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDA
        '
        Me.lblDA.BackColor = System.Drawing.Color.White
        Me.lblDA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDA.Location = New System.Drawing.Point(809, 268)
        Me.lblDA.Name = "lblDA"
        Me.lblDA.Size = New System.Drawing.Size(88, 12)
        Me.lblDA.TabIndex = 228
        Me.lblDA.Text = "lblDA"
        Me.lblDA.TextAlign = System.Drawing.ContentAlignment.TopCenter
    End Sub

End Class
