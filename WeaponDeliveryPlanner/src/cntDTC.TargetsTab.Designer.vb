Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'ACHTUNG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.  Das Bearbeiten mit dem 
    'Windows Form-Designer ist möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSTPT_18.Location = New System.Drawing.Point(9, 658)
        Me.lblSTPT_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_18.Name = "lblSTPT_18"
        Me.lblSTPT_18.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_18.TabIndex = 277
        Me.lblSTPT_18.Text = "STPT 18: N"
        '
        'lblSTPT_12
        '
        Me.lblSTPT_12.AutoSize = True
        Me.lblSTPT_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_12.Location = New System.Drawing.Point(9, 437)
        Me.lblSTPT_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_12.Name = "lblSTPT_12"
        Me.lblSTPT_12.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_12.TabIndex = 276
        Me.lblSTPT_12.Text = "STPT 12: N"
        '
        'lblSTPT_17
        '
        Me.lblSTPT_17.AutoSize = True
        Me.lblSTPT_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_17.Location = New System.Drawing.Point(9, 622)
        Me.lblSTPT_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_17.Name = "lblSTPT_17"
        Me.lblSTPT_17.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_17.TabIndex = 275
        Me.lblSTPT_17.Text = "STPT 17: N"
        '
        'lblSTPT_16
        '
        Me.lblSTPT_16.AutoSize = True
        Me.lblSTPT_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_16.Location = New System.Drawing.Point(9, 585)
        Me.lblSTPT_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_16.Name = "lblSTPT_16"
        Me.lblSTPT_16.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_16.TabIndex = 274
        Me.lblSTPT_16.Text = "STPT 16: N"
        '
        'lblSTPT_15
        '
        Me.lblSTPT_15.AutoSize = True
        Me.lblSTPT_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_15.Location = New System.Drawing.Point(9, 548)
        Me.lblSTPT_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_15.Name = "lblSTPT_15"
        Me.lblSTPT_15.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_15.TabIndex = 273
        Me.lblSTPT_15.Text = "STPT 15: N"
        '
        'lblSTPT_14
        '
        Me.lblSTPT_14.AutoSize = True
        Me.lblSTPT_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_14.Location = New System.Drawing.Point(9, 511)
        Me.lblSTPT_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_14.Name = "lblSTPT_14"
        Me.lblSTPT_14.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_14.TabIndex = 272
        Me.lblSTPT_14.Text = "STPT 14: N"
        '
        'lblSTPT_13
        '
        Me.lblSTPT_13.AutoSize = True
        Me.lblSTPT_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_13.Location = New System.Drawing.Point(9, 474)
        Me.lblSTPT_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_13.Name = "lblSTPT_13"
        Me.lblSTPT_13.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_13.TabIndex = 271
        Me.lblSTPT_13.Text = "STPT 13: N"
        '
        'lblSTPT_11
        '
        Me.lblSTPT_11.AutoSize = True
        Me.lblSTPT_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_11.Location = New System.Drawing.Point(9, 400)
        Me.lblSTPT_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_11.Name = "lblSTPT_11"
        Me.lblSTPT_11.Size = New System.Drawing.Size(134, 27)
        Me.lblSTPT_11.TabIndex = 256
        Me.lblSTPT_11.Text = "STPT 11: N"
        '
        'lblSTPT_10
        '
        Me.lblSTPT_10.AutoSize = True
        Me.lblSTPT_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_10.Location = New System.Drawing.Point(9, 363)
        Me.lblSTPT_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_10.Name = "lblSTPT_10"
        Me.lblSTPT_10.Size = New System.Drawing.Size(136, 27)
        Me.lblSTPT_10.TabIndex = 249
        Me.lblSTPT_10.Text = "STPT 10: N"
        '
        'lblSTPT_9
        '
        Me.lblSTPT_9.AutoSize = True
        Me.lblSTPT_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_9.Location = New System.Drawing.Point(9, 326)
        Me.lblSTPT_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_9.Name = "lblSTPT_9"
        Me.lblSTPT_9.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_9.TabIndex = 242
        Me.lblSTPT_9.Tag = " "
        Me.lblSTPT_9.Text = "STPT   9: N"
        '
        'lblSTPT_8
        '
        Me.lblSTPT_8.AutoSize = True
        Me.lblSTPT_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_8.Location = New System.Drawing.Point(9, 289)
        Me.lblSTPT_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_8.Name = "lblSTPT_8"
        Me.lblSTPT_8.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_8.TabIndex = 235
        Me.lblSTPT_8.Text = "STPT   8: N"
        '
        'lblSTPT_7
        '
        Me.lblSTPT_7.AutoSize = True
        Me.lblSTPT_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_7.Location = New System.Drawing.Point(9, 252)
        Me.lblSTPT_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_7.Name = "lblSTPT_7"
        Me.lblSTPT_7.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_7.TabIndex = 228
        Me.lblSTPT_7.Text = "STPT   7: N"
        '
        'lblSTPT_6
        '
        Me.lblSTPT_6.AutoSize = True
        Me.lblSTPT_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_6.Location = New System.Drawing.Point(9, 215)
        Me.lblSTPT_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_6.Name = "lblSTPT_6"
        Me.lblSTPT_6.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_6.TabIndex = 221
        Me.lblSTPT_6.Text = "STPT   6: N"
        '
        'lblSTPT_5
        '
        Me.lblSTPT_5.AutoSize = True
        Me.lblSTPT_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_5.Location = New System.Drawing.Point(9, 178)
        Me.lblSTPT_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_5.Name = "lblSTPT_5"
        Me.lblSTPT_5.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_5.TabIndex = 214
        Me.lblSTPT_5.Text = "STPT   5: N"
        '
        'lblSTPT_4
        '
        Me.lblSTPT_4.AutoSize = True
        Me.lblSTPT_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_4.Location = New System.Drawing.Point(9, 142)
        Me.lblSTPT_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_4.Name = "lblSTPT_4"
        Me.lblSTPT_4.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_4.TabIndex = 207
        Me.lblSTPT_4.Text = "STPT   4: N"
        '
        'lblSTPT_3
        '
        Me.lblSTPT_3.AutoSize = True
        Me.lblSTPT_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_3.Location = New System.Drawing.Point(9, 105)
        Me.lblSTPT_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_3.Name = "lblSTPT_3"
        Me.lblSTPT_3.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_3.TabIndex = 200
        Me.lblSTPT_3.Text = "STPT   3: N"
        '
        'lblSTPT_2
        '
        Me.lblSTPT_2.AutoSize = True
        Me.lblSTPT_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_2.Location = New System.Drawing.Point(9, 68)
        Me.lblSTPT_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_2.Name = "lblSTPT_2"
        Me.lblSTPT_2.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_2.TabIndex = 189
        Me.lblSTPT_2.Text = "STPT   2: N"
        '
        'lblSTPT_1
        '
        Me.lblSTPT_1.AutoSize = True
        Me.lblSTPT_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_1.Location = New System.Drawing.Point(9, 31)
        Me.lblSTPT_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_1.Name = "lblSTPT_1"
        Me.lblSTPT_1.Size = New System.Drawing.Size(137, 27)
        Me.lblSTPT_1.TabIndex = 178
        Me.lblSTPT_1.Text = "STPT   1: N"
        '
        'lblSTPT_E_24
        '
        Me.lblSTPT_E_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_E_24.Location = New System.Drawing.Point(297, 880)
        Me.lblSTPT_E_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_E_24.Name = "lblSTPT_E_24"
        Me.lblSTPT_E_24.Size = New System.Drawing.Size(132, 31)
        Me.lblSTPT_E_24.TabIndex = 394
        Me.lblSTPT_E_24.Text = "000,00.000"
        Me.lblSTPT_E_24.Visible = False
        '
        'lblE_24
        '
        Me.lblE_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE_24.Location = New System.Drawing.Point(260, 880)
        Me.lblE_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblE_24.Name = "lblE_24"
        Me.lblE_24.Size = New System.Drawing.Size(42, 31)
        Me.lblE_24.TabIndex = 370
        Me.lblE_24.Text = "- E"
        '
        'lblSTPT_N_24
        '
        Me.lblSTPT_N_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTPT_N_24.Location = New System.Drawing.Point(140, 880)
        Me.lblSTPT_N_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPT_N_24.Name = "lblSTPT_N_24"
        Me.lblSTPT_N_24.Size = New System.Drawing.Size(120, 31)
        Me.lblSTPT_N_24.TabIndex = 257
        Me.lblSTPT_N_24.Text = "00,00.000"
        Me.lblSTPT_N_24.Visible = False
        '
        'lblStptTarget_1
        '
        Me.lblStptTarget_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_1.Location = New System.Drawing.Point(784, 31)
        Me.lblStptTarget_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_1.Name = "lblStptTarget_1"
        Me.lblStptTarget_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_1.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_1.TabIndex = 466
        Me.lblStptTarget_1.Text = "8888888888888"
        Me.lblStptTarget_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_1.Visible = False
        '
        'lblStptTarget_24
        '
        Me.lblStptTarget_24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_24.Location = New System.Drawing.Point(784, 880)
        Me.lblStptTarget_24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_24.Name = "lblStptTarget_24"
        Me.lblStptTarget_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_24.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_24.TabIndex = 489
        Me.lblStptTarget_24.Text = "8888888888888"
        Me.lblStptTarget_24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_24.Visible = False
        '
        'lblStptTarget_23
        '
        Me.lblStptTarget_23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_23.Location = New System.Drawing.Point(784, 843)
        Me.lblStptTarget_23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_23.Name = "lblStptTarget_23"
        Me.lblStptTarget_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_23.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_23.TabIndex = 488
        Me.lblStptTarget_23.Text = "8888888888888"
        Me.lblStptTarget_23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_23.Visible = False
        '
        'lblStptTarget_22
        '
        Me.lblStptTarget_22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_22.Location = New System.Drawing.Point(784, 806)
        Me.lblStptTarget_22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_22.Name = "lblStptTarget_22"
        Me.lblStptTarget_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_22.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_22.TabIndex = 487
        Me.lblStptTarget_22.Text = "8888888888888"
        Me.lblStptTarget_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_22.Visible = False
        '
        'lblStptTarget_21
        '
        Me.lblStptTarget_21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_21.Location = New System.Drawing.Point(784, 768)
        Me.lblStptTarget_21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_21.Name = "lblStptTarget_21"
        Me.lblStptTarget_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_21.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_21.TabIndex = 486
        Me.lblStptTarget_21.Text = "8888888888888"
        Me.lblStptTarget_21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_21.Visible = False
        '
        'lblStptTarget_20
        '
        Me.lblStptTarget_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_20.Location = New System.Drawing.Point(784, 732)
        Me.lblStptTarget_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_20.Name = "lblStptTarget_20"
        Me.lblStptTarget_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_20.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_20.TabIndex = 485
        Me.lblStptTarget_20.Text = "8888888888888"
        Me.lblStptTarget_20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_20.Visible = False
        '
        'lblStptTarget_19
        '
        Me.lblStptTarget_19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_19.Location = New System.Drawing.Point(784, 695)
        Me.lblStptTarget_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_19.Name = "lblStptTarget_19"
        Me.lblStptTarget_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_19.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_19.TabIndex = 484
        Me.lblStptTarget_19.Text = "8888888888888"
        Me.lblStptTarget_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_19.Visible = False
        '
        'lblStptTarget_18
        '
        Me.lblStptTarget_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_18.Location = New System.Drawing.Point(784, 658)
        Me.lblStptTarget_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_18.Name = "lblStptTarget_18"
        Me.lblStptTarget_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_18.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_18.TabIndex = 483
        Me.lblStptTarget_18.Text = "8888888888888"
        Me.lblStptTarget_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_18.Visible = False
        '
        'lblStptTarget_17
        '
        Me.lblStptTarget_17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_17.Location = New System.Drawing.Point(784, 622)
        Me.lblStptTarget_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_17.Name = "lblStptTarget_17"
        Me.lblStptTarget_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_17.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_17.TabIndex = 482
        Me.lblStptTarget_17.Text = "8888888888888"
        Me.lblStptTarget_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_17.Visible = False
        '
        'lblStptTarget_16
        '
        Me.lblStptTarget_16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_16.Location = New System.Drawing.Point(784, 585)
        Me.lblStptTarget_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_16.Name = "lblStptTarget_16"
        Me.lblStptTarget_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_16.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_16.TabIndex = 481
        Me.lblStptTarget_16.Text = "8888888888888"
        Me.lblStptTarget_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_16.Visible = False
        '
        'lblStptTarget_15
        '
        Me.lblStptTarget_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_15.Location = New System.Drawing.Point(784, 548)
        Me.lblStptTarget_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_15.Name = "lblStptTarget_15"
        Me.lblStptTarget_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_15.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_15.TabIndex = 480
        Me.lblStptTarget_15.Text = "8888888888888"
        Me.lblStptTarget_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_15.Visible = False
        '
        'lblStptTarget_14
        '
        Me.lblStptTarget_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_14.Location = New System.Drawing.Point(784, 511)
        Me.lblStptTarget_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_14.Name = "lblStptTarget_14"
        Me.lblStptTarget_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_14.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_14.TabIndex = 479
        Me.lblStptTarget_14.Text = "8888888888888"
        Me.lblStptTarget_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_14.Visible = False
        '
        'lblStptTarget_13
        '
        Me.lblStptTarget_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_13.Location = New System.Drawing.Point(784, 474)
        Me.lblStptTarget_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_13.Name = "lblStptTarget_13"
        Me.lblStptTarget_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_13.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_13.TabIndex = 478
        Me.lblStptTarget_13.Text = "8888888888888"
        Me.lblStptTarget_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_13.Visible = False
        '
        'lblStptTarget_12
        '
        Me.lblStptTarget_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_12.Location = New System.Drawing.Point(784, 437)
        Me.lblStptTarget_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_12.Name = "lblStptTarget_12"
        Me.lblStptTarget_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_12.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_12.TabIndex = 477
        Me.lblStptTarget_12.Text = "8888888888888"
        Me.lblStptTarget_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_12.Visible = False
        '
        'lblStptTarget_11
        '
        Me.lblStptTarget_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_11.Location = New System.Drawing.Point(784, 400)
        Me.lblStptTarget_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_11.Name = "lblStptTarget_11"
        Me.lblStptTarget_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_11.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_11.TabIndex = 476
        Me.lblStptTarget_11.Text = "8888888888888"
        Me.lblStptTarget_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_11.Visible = False
        '
        'lblStptTarget_10
        '
        Me.lblStptTarget_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_10.Location = New System.Drawing.Point(784, 363)
        Me.lblStptTarget_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_10.Name = "lblStptTarget_10"
        Me.lblStptTarget_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_10.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_10.TabIndex = 475
        Me.lblStptTarget_10.Text = "8888888888888"
        Me.lblStptTarget_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_10.Visible = False
        '
        'lblStptTarget_9
        '
        Me.lblStptTarget_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_9.Location = New System.Drawing.Point(784, 326)
        Me.lblStptTarget_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_9.Name = "lblStptTarget_9"
        Me.lblStptTarget_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_9.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_9.TabIndex = 474
        Me.lblStptTarget_9.Text = "8888888888888"
        Me.lblStptTarget_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_9.Visible = False
        '
        'lblStptTarget_8
        '
        Me.lblStptTarget_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_8.Location = New System.Drawing.Point(784, 289)
        Me.lblStptTarget_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_8.Name = "lblStptTarget_8"
        Me.lblStptTarget_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_8.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_8.TabIndex = 473
        Me.lblStptTarget_8.Text = "8888888888888"
        Me.lblStptTarget_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_8.Visible = False
        '
        'lblStptTarget_7
        '
        Me.lblStptTarget_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_7.Location = New System.Drawing.Point(784, 252)
        Me.lblStptTarget_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_7.Name = "lblStptTarget_7"
        Me.lblStptTarget_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_7.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_7.TabIndex = 472
        Me.lblStptTarget_7.Text = "8888888888888"
        Me.lblStptTarget_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_7.Visible = False
        '
        'lblStptTarget_6
        '
        Me.lblStptTarget_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_6.Location = New System.Drawing.Point(784, 215)
        Me.lblStptTarget_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_6.Name = "lblStptTarget_6"
        Me.lblStptTarget_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_6.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_6.TabIndex = 471
        Me.lblStptTarget_6.Text = "8888888888888"
        Me.lblStptTarget_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_6.Visible = False
        '
        'lblStptTarget_5
        '
        Me.lblStptTarget_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_5.Location = New System.Drawing.Point(784, 178)
        Me.lblStptTarget_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_5.Name = "lblStptTarget_5"
        Me.lblStptTarget_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_5.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_5.TabIndex = 470
        Me.lblStptTarget_5.Text = "8888888888888"
        Me.lblStptTarget_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_5.Visible = False
        '
        'lblStptTarget_4
        '
        Me.lblStptTarget_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_4.Location = New System.Drawing.Point(784, 142)
        Me.lblStptTarget_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_4.Name = "lblStptTarget_4"
        Me.lblStptTarget_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_4.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_4.TabIndex = 469
        Me.lblStptTarget_4.Text = "8888888888888"
        Me.lblStptTarget_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_4.Visible = False
        '
        'lblStptTarget_3
        '
        Me.lblStptTarget_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_3.Location = New System.Drawing.Point(784, 106)
        Me.lblStptTarget_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_3.Name = "lblStptTarget_3"
        Me.lblStptTarget_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_3.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_3.TabIndex = 468
        Me.lblStptTarget_3.Text = "8888888888888"
        Me.lblStptTarget_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_3.Visible = False
        '
        'lblStptTarget_2
        '
        Me.lblStptTarget_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStptTarget_2.Location = New System.Drawing.Point(784, 68)
        Me.lblStptTarget_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStptTarget_2.Name = "lblStptTarget_2"
        Me.lblStptTarget_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStptTarget_2.Size = New System.Drawing.Size(195, 31)
        Me.lblStptTarget_2.TabIndex = 467
        Me.lblStptTarget_2.Text = "8888888888888"
        Me.lblStptTarget_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblStptTarget_2.Visible = False
        '
        'tabTargets
        '
        Me.tabTargets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabTargets.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabTargets.Controls.Add(Me.txtTargetList)
        Me.tabTargets.Controls.Add(Me.btnSaveList)
        Me.tabTargets.Controls.Add(Me.grpInfo)
        Me.tabTargets.Controls.Add(Me.grpTGTControl)
        Me.tabTargets.Controls.Add(Me.dgvTargets)
        Me.tabTargets.Location = New System.Drawing.Point(4, 34)
        Me.tabTargets.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabTargets.Name = "tabTargets"
        Me.tabTargets.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabTargets.Size = New System.Drawing.Size(1867, 1000)
        Me.tabTargets.TabIndex = 10
        Me.tabTargets.Text = "Targets"
        '
        'txtTargetList
        '
        Me.txtTargetList.Location = New System.Drawing.Point(30, 852)
        Me.txtTargetList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTargetList.Name = "txtTargetList"
        Me.txtTargetList.Size = New System.Drawing.Size(438, 35)
        Me.txtTargetList.TabIndex = 469
        Me.txtTargetList.Text = "TargetList"
        '
        'btnSaveList
        '
        Me.btnSaveList.Location = New System.Drawing.Point(237, 902)
        Me.btnSaveList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveList.Name = "btnSaveList"
        Me.btnSaveList.Size = New System.Drawing.Size(232, 46)
        Me.btnSaveList.TabIndex = 468
        Me.btnSaveList.Text = "Save List as jpg"
        Me.btnSaveList.UseVisualStyleBackColor = True
        '
        'grpInfo
        '
        Me.grpInfo.Controls.Add(Me.lblExplainTarget)
        Me.grpInfo.ForeColor = System.Drawing.Color.White
        Me.grpInfo.Location = New System.Drawing.Point(30, 646)
        Me.grpInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpInfo.Size = New System.Drawing.Size(399, 97)
        Me.grpInfo.TabIndex = 467
        Me.grpInfo.TabStop = False
        Me.grpInfo.Text = "Info"
        '
        'lblExplainTarget
        '
        Me.lblExplainTarget.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExplainTarget.Location = New System.Drawing.Point(4, 34)
        Me.lblExplainTarget.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblExplainTarget.Name = "lblExplainTarget"
        Me.lblExplainTarget.Size = New System.Drawing.Size(390, 52)
        Me.lblExplainTarget.TabIndex = 0
        Me.lblExplainTarget.Text = "Use left or right mouse double click to change the selected target."
        '
        'grpTGTControl
        '
        Me.grpTGTControl.Controls.Add(Me.btnCopyTgtCtoM)
        Me.grpTGTControl.Controls.Add(Me.btnTgtInfo)
        Me.grpTGTControl.Controls.Add(Me.grpBackupTargets)
        Me.grpTGTControl.Controls.Add(Me.btnCopyTgtMtoC)
        Me.grpTGTControl.Controls.Add(Me.btnClearTgt)
        Me.grpTGTControl.Controls.Add(Me.lblTGTCamp_TE)
        Me.grpTGTControl.Controls.Add(Me.btnTgtCampaign)
        Me.grpTGTControl.Controls.Add(Me.btnSaveDtcTgt)
        Me.grpTGTControl.Controls.Add(Me.btnTgtTE)
        Me.grpTGTControl.Controls.Add(Me.lblTgtCallsignName)
        Me.grpTGTControl.Controls.Add(Me.lblTgtMissionName)
        Me.grpTGTControl.Controls.Add(Me.pnlTgtCallsignGreen)
        Me.grpTGTControl.Controls.Add(Me.pnlTgtCallsignRed)
        Me.grpTGTControl.Controls.Add(Me.pnlTgtMissionGreen)
        Me.grpTGTControl.Controls.Add(Me.pnlTgtMissionRed)
        Me.grpTGTControl.Location = New System.Drawing.Point(30, 6)
        Me.grpTGTControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpTGTControl.Name = "grpTGTControl"
        Me.grpTGTControl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpTGTControl.Size = New System.Drawing.Size(399, 631)
        Me.grpTGTControl.TabIndex = 466
        Me.grpTGTControl.TabStop = False
        '
        'btnCopyTgtCtoM
        '
        Me.btnCopyTgtCtoM.BackColor = System.Drawing.Color.Silver
        Me.btnCopyTgtCtoM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyTgtCtoM.ForeColor = System.Drawing.Color.Black
        Me.btnCopyTgtCtoM.Location = New System.Drawing.Point(16, 320)
        Me.btnCopyTgtCtoM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyTgtCtoM.Name = "btnCopyTgtCtoM"
        Me.btnCopyTgtCtoM.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyTgtCtoM.TabIndex = 488
        Me.btnCopyTgtCtoM.Text = "Copy Callsign.ini to Mission.ini"
        Me.btnCopyTgtCtoM.UseVisualStyleBackColor = False
        '
        'btnTgtInfo
        '
        Me.btnTgtInfo.Location = New System.Drawing.Point(345, 85)
        Me.btnTgtInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTgtInfo.Name = "btnTgtInfo"
        Me.btnTgtInfo.Size = New System.Drawing.Size(39, 40)
        Me.btnTgtInfo.TabIndex = 487
        Me.btnTgtInfo.Text = "?"
        Me.btnTgtInfo.UseVisualStyleBackColor = True
        '
        'grpBackupTargets
        '
        Me.grpBackupTargets.BackColor = System.Drawing.Color.Transparent
        Me.grpBackupTargets.Controls.Add(Me.btnLoad_Target)
        Me.grpBackupTargets.Controls.Add(Me.btnSave_Target)
        Me.grpBackupTargets.ForeColor = System.Drawing.Color.White
        Me.grpBackupTargets.Location = New System.Drawing.Point(15, 520)
        Me.grpBackupTargets.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupTargets.Name = "grpBackupTargets"
        Me.grpBackupTargets.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupTargets.Size = New System.Drawing.Size(369, 94)
        Me.grpBackupTargets.TabIndex = 486
        Me.grpBackupTargets.TabStop = False
        Me.grpBackupTargets.Text = "Backup Targets"
        '
        'btnLoad_Target
        '
        Me.btnLoad_Target.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_Target.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_Target.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_Target.Location = New System.Drawing.Point(28, 35)
        Me.btnLoad_Target.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_Target.Name = "btnLoad_Target"
        Me.btnLoad_Target.Size = New System.Drawing.Size(142, 46)
        Me.btnLoad_Target.TabIndex = 450
        Me.btnLoad_Target.Text = "Load"
        Me.btnLoad_Target.UseVisualStyleBackColor = False
        '
        'btnSave_Target
        '
        Me.btnSave_Target.BackColor = System.Drawing.Color.Silver
        Me.btnSave_Target.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_Target.ForeColor = System.Drawing.Color.Black
        Me.btnSave_Target.Location = New System.Drawing.Point(186, 35)
        Me.btnSave_Target.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_Target.Name = "btnSave_Target"
        Me.btnSave_Target.Size = New System.Drawing.Size(142, 46)
        Me.btnSave_Target.TabIndex = 449
        Me.btnSave_Target.Text = "Backup"
        Me.btnSave_Target.UseVisualStyleBackColor = False
        '
        'btnCopyTgtMtoC
        '
        Me.btnCopyTgtMtoC.BackColor = System.Drawing.Color.Silver
        Me.btnCopyTgtMtoC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyTgtMtoC.ForeColor = System.Drawing.Color.Black
        Me.btnCopyTgtMtoC.Location = New System.Drawing.Point(16, 265)
        Me.btnCopyTgtMtoC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyTgtMtoC.Name = "btnCopyTgtMtoC"
        Me.btnCopyTgtMtoC.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyTgtMtoC.TabIndex = 485
        Me.btnCopyTgtMtoC.Text = "Copy Mission.ini to Callsign.ini"
        Me.btnCopyTgtMtoC.UseVisualStyleBackColor = False
        '
        'btnClearTgt
        '
        Me.btnClearTgt.BackColor = System.Drawing.Color.Silver
        Me.btnClearTgt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearTgt.ForeColor = System.Drawing.Color.Black
        Me.btnClearTgt.Location = New System.Drawing.Point(16, 375)
        Me.btnClearTgt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearTgt.Name = "btnClearTgt"
        Me.btnClearTgt.Size = New System.Drawing.Size(368, 46)
        Me.btnClearTgt.TabIndex = 484
        Me.btnClearTgt.Text = "Clear All Targets"
        Me.btnClearTgt.UseVisualStyleBackColor = False
        '
        'lblTGTCamp_TE
        '
        Me.lblTGTCamp_TE.BackColor = System.Drawing.Color.Transparent
        Me.lblTGTCamp_TE.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblTGTCamp_TE.ForeColor = System.Drawing.Color.White
        Me.lblTGTCamp_TE.Location = New System.Drawing.Point(16, 18)
        Me.lblTGTCamp_TE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTGTCamp_TE.Name = "lblTGTCamp_TE"
        Me.lblTGTCamp_TE.Size = New System.Drawing.Size(375, 49)
        Me.lblTGTCamp_TE.TabIndex = 446
        Me.lblTGTCamp_TE.Text = "Campaign coordinates"
        Me.lblTGTCamp_TE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnTgtCampaign
        '
        Me.btnTgtCampaign.BackColor = System.Drawing.Color.Silver
        Me.btnTgtCampaign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTgtCampaign.ForeColor = System.Drawing.Color.Black
        Me.btnTgtCampaign.Location = New System.Drawing.Point(16, 82)
        Me.btnTgtCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTgtCampaign.Name = "btnTgtCampaign"
        Me.btnTgtCampaign.Size = New System.Drawing.Size(142, 46)
        Me.btnTgtCampaign.TabIndex = 444
        Me.btnTgtCampaign.Text = "Callsign"
        Me.btnTgtCampaign.UseVisualStyleBackColor = False
        '
        'btnSaveDtcTgt
        '
        Me.btnSaveDtcTgt.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcTgt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcTgt.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDtcTgt.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcTgt.Location = New System.Drawing.Point(16, 431)
        Me.btnSaveDtcTgt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcTgt.Name = "btnSaveDtcTgt"
        Me.btnSaveDtcTgt.Size = New System.Drawing.Size(369, 77)
        Me.btnSaveDtcTgt.TabIndex = 455
        Me.btnSaveDtcTgt.Text = "Save DTC"
        Me.btnSaveDtcTgt.UseVisualStyleBackColor = False
        '
        'btnTgtTE
        '
        Me.btnTgtTE.BackColor = System.Drawing.Color.Silver
        Me.btnTgtTE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTgtTE.ForeColor = System.Drawing.Color.Black
        Me.btnTgtTE.Location = New System.Drawing.Point(16, 180)
        Me.btnTgtTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTgtTE.Name = "btnTgtTE"
        Me.btnTgtTE.Size = New System.Drawing.Size(142, 46)
        Me.btnTgtTE.TabIndex = 445
        Me.btnTgtTE.Text = "Mission"
        Me.btnTgtTE.UseVisualStyleBackColor = False
        '
        'lblTgtCallsignName
        '
        Me.lblTgtCallsignName.BackColor = System.Drawing.Color.Transparent
        Me.lblTgtCallsignName.ForeColor = System.Drawing.Color.White
        Me.lblTgtCallsignName.Location = New System.Drawing.Point(16, 132)
        Me.lblTgtCallsignName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTgtCallsignName.Name = "lblTgtCallsignName"
        Me.lblTgtCallsignName.Size = New System.Drawing.Size(300, 29)
        Me.lblTgtCallsignName.TabIndex = 447
        Me.lblTgtCallsignName.Text = "No Callsign file loaded"
        '
        'lblTgtMissionName
        '
        Me.lblTgtMissionName.BackColor = System.Drawing.Color.Transparent
        Me.lblTgtMissionName.ForeColor = System.Drawing.Color.White
        Me.lblTgtMissionName.Location = New System.Drawing.Point(16, 231)
        Me.lblTgtMissionName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTgtMissionName.Name = "lblTgtMissionName"
        Me.lblTgtMissionName.Size = New System.Drawing.Size(300, 29)
        Me.lblTgtMissionName.TabIndex = 448
        Me.lblTgtMissionName.Text = "No Mission file loaded"
        '
        'pnlTgtCallsignGreen
        '
        Me.pnlTgtCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlTgtCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlTgtCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTgtCallsignGreen.Location = New System.Drawing.Point(168, 92)
        Me.pnlTgtCallsignGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTgtCallsignGreen.Name = "pnlTgtCallsignGreen"
        Me.pnlTgtCallsignGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlTgtCallsignGreen.TabIndex = 462
        '
        'pnlTgtCallsignRed
        '
        Me.pnlTgtCallsignRed.BackgroundImage = CType(resources.GetObject("pnlTgtCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlTgtCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTgtCallsignRed.Location = New System.Drawing.Point(168, 92)
        Me.pnlTgtCallsignRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTgtCallsignRed.Name = "pnlTgtCallsignRed"
        Me.pnlTgtCallsignRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlTgtCallsignRed.TabIndex = 461
        '
        'pnlTgtMissionGreen
        '
        Me.pnlTgtMissionGreen.BackgroundImage = CType(resources.GetObject("pnlTgtMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlTgtMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTgtMissionGreen.Location = New System.Drawing.Point(168, 191)
        Me.pnlTgtMissionGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTgtMissionGreen.Name = "pnlTgtMissionGreen"
        Me.pnlTgtMissionGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlTgtMissionGreen.TabIndex = 464
        '
        'pnlTgtMissionRed
        '
        Me.pnlTgtMissionRed.BackgroundImage = CType(resources.GetObject("pnlTgtMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlTgtMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTgtMissionRed.Location = New System.Drawing.Point(168, 191)
        Me.pnlTgtMissionRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTgtMissionRed.Name = "pnlTgtMissionRed"
        Me.pnlTgtMissionRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlTgtMissionRed.TabIndex = 462
        '
        'dgvTargets
        '
        Me.dgvTargets.AllowUserToAddRows = False
        Me.dgvTargets.AllowUserToDeleteRows = False
        Me.dgvTargets.AllowUserToResizeColumns = False
        Me.dgvTargets.AllowUserToResizeRows = False
        Me.dgvTargets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTargets.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TgtNr, Me.TgtNorth, Me.TgtEast, Me.TgtElv, Me.TgtAction, Me.TgtDMPI, Me.Column4})
        Me.dgvTargets.Location = New System.Drawing.Point(478, 23)
        Me.dgvTargets.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvTargets.Name = "dgvTargets"
        Me.dgvTargets.ReadOnly = True
        Me.dgvTargets.RowHeadersVisible = False
        Me.dgvTargets.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTargets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTargets.Size = New System.Drawing.Size(1230, 925)
        Me.dgvTargets.TabIndex = 0
        '
        'TgtNr
        '
        Me.TgtNr.HeaderText = "Nr"
        Me.TgtNr.Name = "TgtNr"
        Me.TgtNr.ReadOnly = True
        Me.TgtNr.Width = 40
        '
        'TgtNorth
        '
        Me.TgtNorth.HeaderText = "North"
        Me.TgtNorth.Name = "TgtNorth"
        Me.TgtNorth.ReadOnly = True
        '
        'TgtEast
        '
        Me.TgtEast.HeaderText = "East"
        Me.TgtEast.Name = "TgtEast"
        Me.TgtEast.ReadOnly = True
        '
        'TgtElv
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.TgtElv.DefaultCellStyle = DataGridViewCellStyle2
        Me.TgtElv.HeaderText = "Elv"
        Me.TgtElv.Name = "TgtElv"
        Me.TgtElv.ReadOnly = True
        Me.TgtElv.Width = 60
        '
        'TgtAction
        '
        Me.TgtAction.HeaderText = "Action"
        Me.TgtAction.Name = "TgtAction"
        Me.TgtAction.ReadOnly = True
        '
        'TgtDMPI
        '
        Me.TgtDMPI.HeaderText = "DMPI"
        Me.TgtDMPI.Name = "TgtDMPI"
        Me.TgtDMPI.ReadOnly = True
        Me.TgtDMPI.Width = 400
        '
        'Column4
        '
        Me.Column4.HeaderText = ""
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
    End Sub

End Class
