Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'lblPPT_Name_7
        '
        Me.lblPPT_Name_7.TabIndex = 330
        Me.lblPPT_Name_7.Text = "SA-7"
        Me.lblPPT_Name_7.Visible = False
        '
        'lblPPT_Name_6
        '
        Me.lblPPT_Name_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_6.Location = New System.Drawing.Point(600, 254)
        Me.lblPPT_Name_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_6.Name = "lblPPT_Name_6"
        Me.lblPPT_Name_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_6.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_6.TabIndex = 329
        Me.lblPPT_Name_6.Text = "SA-6"
        Me.lblPPT_Name_6.Visible = False
        '
        'lblPPT_Name_5
        '
        Me.lblPPT_Name_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_5.Location = New System.Drawing.Point(600, 209)
        Me.lblPPT_Name_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_5.Name = "lblPPT_Name_5"
        Me.lblPPT_Name_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_5.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_5.TabIndex = 328
        Me.lblPPT_Name_5.Text = "SA-5"
        Me.lblPPT_Name_5.Visible = False
        '
        'lblPPT_Name_4
        '
        Me.lblPPT_Name_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_4.Location = New System.Drawing.Point(600, 165)
        Me.lblPPT_Name_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_4.Name = "lblPPT_Name_4"
        Me.lblPPT_Name_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_4.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_4.TabIndex = 327
        Me.lblPPT_Name_4.Text = "SA-4"
        Me.lblPPT_Name_4.Visible = False
        '
        'lblPPT_Name_3
        '
        Me.lblPPT_Name_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_3.Location = New System.Drawing.Point(600, 120)
        Me.lblPPT_Name_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_3.Name = "lblPPT_Name_3"
        Me.lblPPT_Name_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_3.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_3.TabIndex = 326
        Me.lblPPT_Name_3.Text = "SA-3"
        Me.lblPPT_Name_3.Visible = False
        '
        'lblPPT_Name_2
        '
        Me.lblPPT_Name_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_2.Location = New System.Drawing.Point(600, 75)
        Me.lblPPT_Name_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_2.Name = "lblPPT_Name_2"
        Me.lblPPT_Name_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_2.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_2.TabIndex = 325
        Me.lblPPT_Name_2.Text = "SA-2"
        Me.lblPPT_Name_2.Visible = False
        '
        'lblPPT_Name_1
        '
        Me.lblPPT_Name_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_Name_1.Location = New System.Drawing.Point(600, 31)
        Me.lblPPT_Name_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_Name_1.Name = "lblPPT_Name_1"
        Me.lblPPT_Name_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPPT_Name_1.Size = New System.Drawing.Size(270, 31)
        Me.lblPPT_Name_1.TabIndex = 324
        Me.lblPPT_Name_1.Text = "SA-1"
        Me.lblPPT_Name_1.Visible = False
        '
        'lblPPT_13
        '
        Me.lblPPT_13.AutoSize = True
        Me.lblPPT_13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_13.Location = New System.Drawing.Point(9, 568)
        Me.lblPPT_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_13.Name = "lblPPT_13"
        Me.lblPPT_13.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_13.TabIndex = 276
        Me.lblPPT_13.Text = "PPT 68: N"
        '
        'lblPPT_15
        '
        Me.lblPPT_15.AutoSize = True
        Me.lblPPT_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_15.Location = New System.Drawing.Point(9, 657)
        Me.lblPPT_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_15.Name = "lblPPT_15"
        Me.lblPPT_15.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_15.TabIndex = 272
        Me.lblPPT_15.Text = "PPT 70: N"
        '
        'lblPPT_14
        '
        Me.lblPPT_14.AutoSize = True
        Me.lblPPT_14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_14.Location = New System.Drawing.Point(9, 612)
        Me.lblPPT_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_14.Name = "lblPPT_14"
        Me.lblPPT_14.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_14.TabIndex = 271
        Me.lblPPT_14.Text = "PPT 69: N"
        '
        'lblPPT_12
        '
        Me.lblPPT_12.AutoSize = True
        Me.lblPPT_12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_12.Location = New System.Drawing.Point(9, 523)
        Me.lblPPT_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_12.Name = "lblPPT_12"
        Me.lblPPT_12.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_12.TabIndex = 256
        Me.lblPPT_12.Text = "PPT 67: N"
        '
        'lblPPT_11
        '
        Me.lblPPT_11.AutoSize = True
        Me.lblPPT_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_11.Location = New System.Drawing.Point(9, 478)
        Me.lblPPT_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_11.Name = "lblPPT_11"
        Me.lblPPT_11.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_11.TabIndex = 249
        Me.lblPPT_11.Text = "PPT 66: N"
        '
        'lblPPT_10
        '
        Me.lblPPT_10.AutoSize = True
        Me.lblPPT_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_10.Location = New System.Drawing.Point(9, 434)
        Me.lblPPT_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_10.Name = "lblPPT_10"
        Me.lblPPT_10.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_10.TabIndex = 242
        Me.lblPPT_10.Text = "PPT 65: N"
        '
        'lblPPT_9
        '
        Me.lblPPT_9.AutoSize = True
        Me.lblPPT_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_9.Location = New System.Drawing.Point(9, 389)
        Me.lblPPT_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_9.Name = "lblPPT_9"
        Me.lblPPT_9.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_9.TabIndex = 235
        Me.lblPPT_9.Text = "PPT 64: N"
        '
        'lblPPT_8
        '
        Me.lblPPT_8.AutoSize = True
        Me.lblPPT_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_8.Location = New System.Drawing.Point(9, 343)
        Me.lblPPT_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_8.Name = "lblPPT_8"
        Me.lblPPT_8.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_8.TabIndex = 228
        Me.lblPPT_8.Text = "PPT 63: N"
        '
        'lblPPT_7
        '
        Me.lblPPT_7.AutoSize = True
        Me.lblPPT_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_7.Location = New System.Drawing.Point(9, 298)
        Me.lblPPT_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_7.Name = "lblPPT_7"
        Me.lblPPT_7.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_7.TabIndex = 221
        Me.lblPPT_7.Text = "PPT 62: N"
        '
        'lblPPT_6
        '
        Me.lblPPT_6.AutoSize = True
        Me.lblPPT_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_6.Location = New System.Drawing.Point(9, 254)
        Me.lblPPT_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_6.Name = "lblPPT_6"
        Me.lblPPT_6.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_6.TabIndex = 214
        Me.lblPPT_6.Text = "PPT 61: N"
        '
        'lblPPT_5
        '
        Me.lblPPT_5.AutoSize = True
        Me.lblPPT_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_5.Location = New System.Drawing.Point(9, 209)
        Me.lblPPT_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_5.Name = "lblPPT_5"
        Me.lblPPT_5.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_5.TabIndex = 207
        Me.lblPPT_5.Text = "PPT 60: N"
        '
        'lblPPT_4
        '
        Me.lblPPT_4.AutoSize = True
        Me.lblPPT_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_4.Location = New System.Drawing.Point(9, 165)
        Me.lblPPT_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_4.Name = "lblPPT_4"
        Me.lblPPT_4.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_4.TabIndex = 200
        Me.lblPPT_4.Text = "PPT 59: N"
        '
        'lblPPT_3
        '
        Me.lblPPT_3.AutoSize = True
        Me.lblPPT_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_3.Location = New System.Drawing.Point(9, 120)
        Me.lblPPT_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_3.Name = "lblPPT_3"
        Me.lblPPT_3.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_3.TabIndex = 189
        Me.lblPPT_3.Text = "PPT 58: N"
        '
        'lblPPT_2
        '
        Me.lblPPT_2.AutoSize = True
        Me.lblPPT_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_2.Location = New System.Drawing.Point(9, 75)
        Me.lblPPT_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_2.Name = "lblPPT_2"
        Me.lblPPT_2.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_2.TabIndex = 178
        Me.lblPPT_2.Text = "PPT 57: N"
        '
        'lblPPT_1
        '
        Me.lblPPT_1.AutoSize = True
        Me.lblPPT_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPT_1.Location = New System.Drawing.Point(9, 31)
        Me.lblPPT_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPT_1.Name = "lblPPT_1"
        Me.lblPPT_1.Size = New System.Drawing.Size(122, 27)
        Me.lblPPT_1.TabIndex = 167
        Me.lblPPT_1.Text = "PPT 56: N"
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
        Me.btnPPT_7.Location = New System.Drawing.Point(876, 294)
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
        Me.btnPPT_6.Location = New System.Drawing.Point(876, 249)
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
        Me.btnPPT_5.Location = New System.Drawing.Point(876, 205)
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
        Me.btnPPT_3.Location = New System.Drawing.Point(876, 115)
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
        Me.btnPPT_2.Location = New System.Drawing.Point(876, 71)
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
        Me.btnPPT_1.Location = New System.Drawing.Point(876, 26)
        Me.btnPPT_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPPT_1.Name = "btnPPT_1"
        Me.btnPPT_1.Size = New System.Drawing.Size(120, 40)
        Me.btnPPT_1.TabIndex = 300
        Me.btnPPT_1.Text = "Change 56"
        Me.btnPPT_1.UseVisualStyleBackColor = False
        '
        'tabPPTman
        '
        Me.tabPPTman.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabPPTman.Controls.Add(Me.grpPPTini)
        Me.tabPPTman.Location = New System.Drawing.Point(4, 34)
        Me.tabPPTman.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabPPTman.Name = "tabPPTman"
        Me.tabPPTman.Size = New System.Drawing.Size(1867, 1000)
        Me.tabPPTman.TabIndex = 11
        Me.tabPPTman.Text = "PPT management"
        '
        'grpPPTini
        '
        Me.grpPPTini.Controls.Add(Me.grpPptInfo)
        Me.grpPPTini.Controls.Add(Me.grpQuickSet)
        Me.grpPPTini.Controls.Add(Me.lblPPTfile)
        Me.grpPPTini.Controls.Add(Me.btnBrowsePPT)
        Me.grpPPTini.Controls.Add(Me.dgvPPT)
        Me.grpPPTini.Controls.Add(Me.grpEdit)
        Me.grpPPTini.Controls.Add(Me.grpPersonal)
        Me.grpPPTini.Controls.Add(Me.btnSave)
        Me.grpPPTini.ForeColor = System.Drawing.Color.White
        Me.grpPPTini.Location = New System.Drawing.Point(18, 5)
        Me.grpPPTini.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPPTini.Name = "grpPPTini"
        Me.grpPPTini.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPPTini.Size = New System.Drawing.Size(1840, 971)
        Me.grpPPTini.TabIndex = 474
        Me.grpPPTini.TabStop = False
        '
        'grpPptInfo
        '
        Me.grpPptInfo.Controls.Add(Me.Label1)
        Me.grpPptInfo.ForeColor = System.Drawing.Color.White
        Me.grpPptInfo.Location = New System.Drawing.Point(998, 586)
        Me.grpPptInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPptInfo.Name = "grpPptInfo"
        Me.grpPptInfo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPptInfo.Size = New System.Drawing.Size(486, 92)
        Me.grpPptInfo.TabIndex = 275
        Me.grpPptInfo.TabStop = False
        Me.grpPptInfo.Text = "Information"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(472, 49)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Here you can manage or create your own PPT defaults. These are stored in the PPT" & _
            ".ini for each theater."
        '
        'grpQuickSet
        '
        Me.grpQuickSet.Controls.Add(Me.btnPptDefault)
        Me.grpQuickSet.Controls.Add(Me.btnEngageZone)
        Me.grpQuickSet.ForeColor = System.Drawing.Color.White
        Me.grpQuickSet.Location = New System.Drawing.Point(736, 92)
        Me.grpQuickSet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpQuickSet.Name = "grpQuickSet"
        Me.grpQuickSet.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpQuickSet.Size = New System.Drawing.Size(242, 260)
        Me.grpQuickSet.TabIndex = 274
        Me.grpQuickSet.TabStop = False
        Me.grpQuickSet.Text = "Quick Values"
        '
        'btnPptDefault
        '
        Me.btnPptDefault.ForeColor = System.Drawing.Color.Black
        Me.btnPptDefault.Location = New System.Drawing.Point(33, 38)
        Me.btnPptDefault.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPptDefault.Name = "btnPptDefault"
        Me.btnPptDefault.Size = New System.Drawing.Size(178, 46)
        Me.btnPptDefault.TabIndex = 10
        Me.btnPptDefault.Text = "Radar Zone"
        Me.btnPptDefault.UseVisualStyleBackColor = True
        '
        'btnEngageZone
        '
        Me.btnEngageZone.ForeColor = System.Drawing.Color.Black
        Me.btnEngageZone.Location = New System.Drawing.Point(33, 94)
        Me.btnEngageZone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEngageZone.Name = "btnEngageZone"
        Me.btnEngageZone.Size = New System.Drawing.Size(178, 46)
        Me.btnEngageZone.TabIndex = 17
        Me.btnEngageZone.Text = "Engage Zone"
        Me.btnEngageZone.UseVisualStyleBackColor = True
        '
        'lblPPTfile
        '
        Me.lblPPTfile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPPTfile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPPTfile.Location = New System.Drawing.Point(201, 46)
        Me.lblPPTfile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPPTfile.Name = "lblPPTfile"
        Me.lblPPTfile.Size = New System.Drawing.Size(1630, 28)
        Me.lblPPTfile.TabIndex = 273
        Me.lblPPTfile.Text = "PPT file"
        '
        'btnBrowsePPT
        '
        Me.btnBrowsePPT.ForeColor = System.Drawing.Color.Black
        Me.btnBrowsePPT.Location = New System.Drawing.Point(14, 35)
        Me.btnBrowsePPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBrowsePPT.Name = "btnBrowsePPT"
        Me.btnBrowsePPT.Size = New System.Drawing.Size(178, 46)
        Me.btnBrowsePPT.TabIndex = 21
        Me.btnBrowsePPT.Text = "Browse PPT"
        Me.btnBrowsePPT.UseVisualStyleBackColor = True
        '
        'dgvPPT
        '
        Me.dgvPPT.AllowUserToAddRows = False
        Me.dgvPPT.AllowUserToDeleteRows = False
        Me.dgvPPT.ColumnHeadersHeight = 26
        Me.dgvPPT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvPPT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.dgvPPT.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvPPT.Location = New System.Drawing.Point(201, 92)
        Me.dgvPPT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvPPT.MultiSelect = False
        Me.dgvPPT.Name = "dgvPPT"
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPPT.RowHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgvPPT.RowHeadersVisible = False
        Me.dgvPPT.RowHeadersWidth = 26
        Me.dgvPPT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPPT.Size = New System.Drawing.Size(508, 845)
        Me.dgvPPT.TabIndex = 11
        '
        'Column1
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle38
        Me.Column1.HeaderText = "HSD Code"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 96
        '
        'Column2
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle39
        Me.Column2.HeaderText = "Range"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 62
        '
        'Column3
        '
        DataGridViewCellStyle40.ForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle40
        Me.Column3.HeaderText = "Name"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 160
        '
        'grpEdit
        '
        Me.grpEdit.Controls.Add(Me.lblRangeKm)
        Me.grpEdit.Controls.Add(Me.txtName)
        Me.grpEdit.Controls.Add(Me.txtRange)
        Me.grpEdit.Controls.Add(Me.lblName)
        Me.grpEdit.Controls.Add(Me.lblRangeFeet)
        Me.grpEdit.Controls.Add(Me.lblCode)
        Me.grpEdit.Controls.Add(Me.lblSamRange)
        Me.grpEdit.Controls.Add(Me.btnApply)
        Me.grpEdit.Controls.Add(Me.lblNm)
        Me.grpEdit.Controls.Add(Me.txtCode)
        Me.grpEdit.Controls.Add(Me.btnDel)
        Me.grpEdit.Controls.Add(Me.btnNew)
        Me.grpEdit.ForeColor = System.Drawing.Color.White
        Me.grpEdit.Location = New System.Drawing.Point(1042, 92)
        Me.grpEdit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpEdit.Name = "grpEdit"
        Me.grpEdit.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpEdit.Size = New System.Drawing.Size(416, 260)
        Me.grpEdit.TabIndex = 20
        Me.grpEdit.TabStop = False
        Me.grpEdit.Text = "Edit / Create"
        '
        'lblRangeKm
        '
        Me.lblRangeKm.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangeKm.Location = New System.Drawing.Point(296, 112)
        Me.lblRangeKm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRangeKm.Name = "lblRangeKm"
        Me.lblRangeKm.Size = New System.Drawing.Size(105, 31)
        Me.lblRangeKm.TabIndex = 20
        Me.lblRangeKm.Text = "lblRangeKm"
        Me.lblRangeKm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtName
        '
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(153, 42)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(238, 35)
        Me.txtName.TabIndex = 12
        '
        'txtRange
        '
        Me.txtRange.ForeColor = System.Drawing.Color.Black
        Me.txtRange.Location = New System.Drawing.Point(153, 92)
        Me.txtRange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRange.Name = "txtRange"
        Me.txtRange.Size = New System.Drawing.Size(76, 35)
        Me.txtRange.TabIndex = 13
        Me.txtRange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(15, 46)
        Me.lblName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(135, 31)
        Me.lblName.TabIndex = 7
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRangeFeet
        '
        Me.lblRangeFeet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRangeFeet.Location = New System.Drawing.Point(296, 88)
        Me.lblRangeFeet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRangeFeet.Name = "lblRangeFeet"
        Me.lblRangeFeet.Size = New System.Drawing.Size(105, 31)
        Me.lblRangeFeet.TabIndex = 3
        Me.lblRangeFeet.Text = "lblRange"
        Me.lblRangeFeet.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(10, 146)
        Me.lblCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(135, 31)
        Me.lblCode.TabIndex = 6
        Me.lblCode.Text = "HSD Code"
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSamRange
        '
        Me.lblSamRange.Location = New System.Drawing.Point(15, 97)
        Me.lblSamRange.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSamRange.Name = "lblSamRange"
        Me.lblSamRange.Size = New System.Drawing.Size(135, 31)
        Me.lblSamRange.TabIndex = 8
        Me.lblSamRange.Text = "Range"
        Me.lblSamRange.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.Black
        Me.btnApply.Location = New System.Drawing.Point(274, 197)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(112, 46)
        Me.btnApply.TabIndex = 16
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'lblNm
        '
        Me.lblNm.AutoSize = True
        Me.lblNm.Location = New System.Drawing.Point(236, 97)
        Me.lblNm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNm.Name = "lblNm"
        Me.lblNm.Size = New System.Drawing.Size(51, 29)
        Me.lblNm.TabIndex = 4
        Me.lblNm.Text = "NM"
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(153, 142)
        Me.txtCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(64, 35)
        Me.txtCode.TabIndex = 14
        Me.txtCode.Text = "ABC"
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDel
        '
        Me.btnDel.ForeColor = System.Drawing.Color.Black
        Me.btnDel.Location = New System.Drawing.Point(153, 197)
        Me.btnDel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(112, 46)
        Me.btnDel.TabIndex = 14
        Me.btnDel.Text = "Del"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.ForeColor = System.Drawing.Color.Black
        Me.btnNew.Location = New System.Drawing.Point(33, 197)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(112, 46)
        Me.btnNew.TabIndex = 13
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'grpPersonal
        '
        Me.grpPersonal.Controls.Add(Me.btnSavePersonal)
        Me.grpPersonal.Controls.Add(Me.btnLoadPersonal)
        Me.grpPersonal.ForeColor = System.Drawing.Color.White
        Me.grpPersonal.Location = New System.Drawing.Point(1554, 92)
        Me.grpPersonal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPersonal.Name = "grpPersonal"
        Me.grpPersonal.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpPersonal.Size = New System.Drawing.Size(254, 260)
        Me.grpPersonal.TabIndex = 18
        Me.grpPersonal.TabStop = False
        Me.grpPersonal.Text = "Personal (backup)"
        '
        'btnSavePersonal
        '
        Me.btnSavePersonal.ForeColor = System.Drawing.Color.Black
        Me.btnSavePersonal.Location = New System.Drawing.Point(12, 97)
        Me.btnSavePersonal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSavePersonal.Name = "btnSavePersonal"
        Me.btnSavePersonal.Size = New System.Drawing.Size(232, 46)
        Me.btnSavePersonal.TabIndex = 19
        Me.btnSavePersonal.Text = "Save"
        Me.btnSavePersonal.UseVisualStyleBackColor = True
        '
        'btnLoadPersonal
        '
        Me.btnLoadPersonal.ForeColor = System.Drawing.Color.Black
        Me.btnLoadPersonal.Location = New System.Drawing.Point(12, 42)
        Me.btnLoadPersonal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoadPersonal.Name = "btnLoadPersonal"
        Me.btnLoadPersonal.Size = New System.Drawing.Size(232, 46)
        Me.btnLoadPersonal.TabIndex = 18
        Me.btnLoadPersonal.Text = "Load"
        Me.btnLoadPersonal.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(14, 97)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(178, 77)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save PPT.ini"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'tabOpen
        '
        Me.tabOpen.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabOpen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabOpen.Controls.Add(Me.grpOpenControl)
        Me.tabOpen.Controls.Add(Me.grpOpenStpt)
        Me.tabOpen.Location = New System.Drawing.Point(4, 34)
        Me.tabOpen.Name = "tabOpen"
        Me.tabOpen.Size = New System.Drawing.Size(1867, 1000)
        Me.tabOpen.TabIndex = 12
        Me.tabOpen.Text = "Open"
        '
        'grpOpenControl
        '
        Me.grpOpenControl.Controls.Add(Me.grpBackupOpen)
        Me.grpOpenControl.Controls.Add(Me.btnCopyOpenCtoM)
        Me.grpOpenControl.Controls.Add(Me.btnOpenInfo)
        Me.grpOpenControl.Controls.Add(Me.btnCopyOpenMtoC)
        Me.grpOpenControl.Controls.Add(Me.btnClearOpen)
        Me.grpOpenControl.Controls.Add(Me.lblOpenCamp_TE)
        Me.grpOpenControl.Controls.Add(Me.btnOpenCampaign)
        Me.grpOpenControl.Controls.Add(Me.btnSaveDtcOpen)
        Me.grpOpenControl.Controls.Add(Me.btnOpenTE)
        Me.grpOpenControl.Controls.Add(Me.lblOpenCallsignName)
        Me.grpOpenControl.Controls.Add(Me.lblOpenMissionName)
        Me.grpOpenControl.Controls.Add(Me.pnlOpenCallsignGreen)
        Me.grpOpenControl.Controls.Add(Me.pnlOpenCallsignRed)
        Me.grpOpenControl.Controls.Add(Me.pnlOpenMissionGreen)
        Me.grpOpenControl.Controls.Add(Me.pnlOpenMissionRed)
        Me.grpOpenControl.Location = New System.Drawing.Point(30, 6)
        Me.grpOpenControl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpOpenControl.Name = "grpOpenControl"
        Me.grpOpenControl.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpOpenControl.Size = New System.Drawing.Size(399, 631)
        Me.grpOpenControl.TabIndex = 469
        Me.grpOpenControl.TabStop = False
        '
        'grpBackupOpen
        '
        Me.grpBackupOpen.BackColor = System.Drawing.Color.Transparent
        Me.grpBackupOpen.Controls.Add(Me.btnLoad_Open)
        Me.grpBackupOpen.Controls.Add(Me.btnSave_Open)
        Me.grpBackupOpen.ForeColor = System.Drawing.Color.White
        Me.grpBackupOpen.Location = New System.Drawing.Point(15, 518)
        Me.grpBackupOpen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupOpen.Name = "grpBackupOpen"
        Me.grpBackupOpen.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBackupOpen.Size = New System.Drawing.Size(369, 94)
        Me.grpBackupOpen.TabIndex = 487
        Me.grpBackupOpen.TabStop = False
        Me.grpBackupOpen.Text = "Backup Targets"
        '
        'btnLoad_Open
        '
        Me.btnLoad_Open.BackColor = System.Drawing.Color.Silver
        Me.btnLoad_Open.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLoad_Open.ForeColor = System.Drawing.Color.Black
        Me.btnLoad_Open.Location = New System.Drawing.Point(28, 35)
        Me.btnLoad_Open.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLoad_Open.Name = "btnLoad_Open"
        Me.btnLoad_Open.Size = New System.Drawing.Size(142, 46)
        Me.btnLoad_Open.TabIndex = 450
        Me.btnLoad_Open.Text = "Load"
        Me.btnLoad_Open.UseVisualStyleBackColor = False
        '
        'btnSave_Open
        '
        Me.btnSave_Open.BackColor = System.Drawing.Color.Silver
        Me.btnSave_Open.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSave_Open.ForeColor = System.Drawing.Color.Black
        Me.btnSave_Open.Location = New System.Drawing.Point(186, 35)
        Me.btnSave_Open.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave_Open.Name = "btnSave_Open"
        Me.btnSave_Open.Size = New System.Drawing.Size(142, 46)
        Me.btnSave_Open.TabIndex = 449
        Me.btnSave_Open.Text = "Backup"
        Me.btnSave_Open.UseVisualStyleBackColor = False
        '
        'btnCopyOpenCtoM
        '
        Me.btnCopyOpenCtoM.BackColor = System.Drawing.Color.Silver
        Me.btnCopyOpenCtoM.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyOpenCtoM.ForeColor = System.Drawing.Color.Black
        Me.btnCopyOpenCtoM.Location = New System.Drawing.Point(16, 320)
        Me.btnCopyOpenCtoM.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyOpenCtoM.Name = "btnCopyOpenCtoM"
        Me.btnCopyOpenCtoM.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyOpenCtoM.TabIndex = 486
        Me.btnCopyOpenCtoM.Text = "Copy Callsign.ini to Mission.ini"
        Me.btnCopyOpenCtoM.UseVisualStyleBackColor = False
        '
        'btnOpenInfo
        '
        Me.btnOpenInfo.Location = New System.Drawing.Point(345, 85)
        Me.btnOpenInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenInfo.Name = "btnOpenInfo"
        Me.btnOpenInfo.Size = New System.Drawing.Size(39, 40)
        Me.btnOpenInfo.TabIndex = 466
        Me.btnOpenInfo.Text = "?"
        Me.btnOpenInfo.UseVisualStyleBackColor = True
        '
        'btnCopyOpenMtoC
        '
        Me.btnCopyOpenMtoC.BackColor = System.Drawing.Color.Silver
        Me.btnCopyOpenMtoC.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCopyOpenMtoC.ForeColor = System.Drawing.Color.Black
        Me.btnCopyOpenMtoC.Location = New System.Drawing.Point(16, 265)
        Me.btnCopyOpenMtoC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCopyOpenMtoC.Name = "btnCopyOpenMtoC"
        Me.btnCopyOpenMtoC.Size = New System.Drawing.Size(368, 46)
        Me.btnCopyOpenMtoC.TabIndex = 485
        Me.btnCopyOpenMtoC.Text = "Copy Mission.ini to Callsign.ini"
        Me.btnCopyOpenMtoC.UseVisualStyleBackColor = False
        '
        'btnClearOpen
        '
        Me.btnClearOpen.BackColor = System.Drawing.Color.Silver
        Me.btnClearOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClearOpen.ForeColor = System.Drawing.Color.Black
        Me.btnClearOpen.Location = New System.Drawing.Point(16, 375)
        Me.btnClearOpen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClearOpen.Name = "btnClearOpen"
        Me.btnClearOpen.Size = New System.Drawing.Size(368, 46)
        Me.btnClearOpen.TabIndex = 484
        Me.btnClearOpen.Text = "Clear All STPTs"
        Me.btnClearOpen.UseVisualStyleBackColor = False
        '
        'lblOpenCamp_TE
        '
        Me.lblOpenCamp_TE.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenCamp_TE.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblOpenCamp_TE.ForeColor = System.Drawing.Color.White
        Me.lblOpenCamp_TE.Location = New System.Drawing.Point(16, 18)
        Me.lblOpenCamp_TE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenCamp_TE.Name = "lblOpenCamp_TE"
        Me.lblOpenCamp_TE.Size = New System.Drawing.Size(375, 49)
        Me.lblOpenCamp_TE.TabIndex = 446
        Me.lblOpenCamp_TE.Text = "Campaign coordinates"
        Me.lblOpenCamp_TE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnOpenCampaign
        '
        Me.btnOpenCampaign.BackColor = System.Drawing.Color.Silver
        Me.btnOpenCampaign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenCampaign.ForeColor = System.Drawing.Color.Black
        Me.btnOpenCampaign.Location = New System.Drawing.Point(16, 82)
        Me.btnOpenCampaign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenCampaign.Name = "btnOpenCampaign"
        Me.btnOpenCampaign.Size = New System.Drawing.Size(142, 46)
        Me.btnOpenCampaign.TabIndex = 444
        Me.btnOpenCampaign.Text = "Callsign"
        Me.btnOpenCampaign.UseVisualStyleBackColor = False
        '
        'btnSaveDtcOpen
        '
        Me.btnSaveDtcOpen.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcOpen.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveDtcOpen.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcOpen.Location = New System.Drawing.Point(16, 431)
        Me.btnSaveDtcOpen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcOpen.Name = "btnSaveDtcOpen"
        Me.btnSaveDtcOpen.Size = New System.Drawing.Size(368, 77)
        Me.btnSaveDtcOpen.TabIndex = 455
        Me.btnSaveDtcOpen.Text = "Save DTC"
        Me.btnSaveDtcOpen.UseVisualStyleBackColor = False
        '
        'btnOpenTE
        '
        Me.btnOpenTE.BackColor = System.Drawing.Color.Silver
        Me.btnOpenTE.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenTE.ForeColor = System.Drawing.Color.Black
        Me.btnOpenTE.Location = New System.Drawing.Point(16, 180)
        Me.btnOpenTE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenTE.Name = "btnOpenTE"
        Me.btnOpenTE.Size = New System.Drawing.Size(142, 46)
        Me.btnOpenTE.TabIndex = 445
        Me.btnOpenTE.Text = "Mission"
        Me.btnOpenTE.UseVisualStyleBackColor = False
        '
        'lblOpenCallsignName
        '
        Me.lblOpenCallsignName.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenCallsignName.ForeColor = System.Drawing.Color.White
        Me.lblOpenCallsignName.Location = New System.Drawing.Point(16, 132)
        Me.lblOpenCallsignName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenCallsignName.Name = "lblOpenCallsignName"
        Me.lblOpenCallsignName.Size = New System.Drawing.Size(300, 29)
        Me.lblOpenCallsignName.TabIndex = 447
        Me.lblOpenCallsignName.Text = "No Callsign file loaded"
        '
        'lblOpenMissionName
        '
        Me.lblOpenMissionName.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenMissionName.ForeColor = System.Drawing.Color.White
        Me.lblOpenMissionName.Location = New System.Drawing.Point(16, 231)
        Me.lblOpenMissionName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenMissionName.Name = "lblOpenMissionName"
        Me.lblOpenMissionName.Size = New System.Drawing.Size(300, 29)
        Me.lblOpenMissionName.TabIndex = 448
        Me.lblOpenMissionName.Text = "No Mission file loaded"
        '
        'pnlOpenCallsignGreen
        '
        Me.pnlOpenCallsignGreen.BackgroundImage = CType(resources.GetObject("pnlOpenCallsignGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlOpenCallsignGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlOpenCallsignGreen.Location = New System.Drawing.Point(168, 92)
        Me.pnlOpenCallsignGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)

    End Sub

End Class
