Partial Public Class cntDTC
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Me.pnlOpenCallsignGreen.Name = "pnlOpenCallsignGreen"
        Me.pnlOpenCallsignGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlOpenCallsignGreen.TabIndex = 462
        Me.pnlOpenCallsignRed.BackgroundImage = CType(resources.GetObject("pnlOpenCallsignRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlOpenCallsignRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlOpenCallsignRed.Location = New System.Drawing.Point(168, 92)
        Me.pnlOpenCallsignRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOpenCallsignRed.Name = "pnlOpenCallsignRed"
        Me.pnlOpenCallsignRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlOpenCallsignRed.TabIndex = 461
        Me.pnlOpenMissionGreen.BackgroundImage = CType(resources.GetObject("pnlOpenMissionGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlOpenMissionGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlOpenMissionGreen.Location = New System.Drawing.Point(168, 191)
        Me.pnlOpenMissionGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOpenMissionGreen.Name = "pnlOpenMissionGreen"
        Me.pnlOpenMissionGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlOpenMissionGreen.TabIndex = 464
        Me.pnlOpenMissionRed.BackgroundImage = CType(resources.GetObject("pnlOpenMissionRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlOpenMissionRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlOpenMissionRed.Location = New System.Drawing.Point(168, 191)
        Me.pnlOpenMissionRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOpenMissionRed.Name = "pnlOpenMissionRed"
        Me.pnlOpenMissionRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlOpenMissionRed.TabIndex = 462
        Me.grpOpenStpt.BackColor = System.Drawing.Color.Transparent
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction2)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenAction1)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_9)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_8)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_7)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_6)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_5)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_4)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_3)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_2)
        Me.grpOpenStpt.Controls.Add(Me.btnOpenChange_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_2)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenElvName_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_2)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_E_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_2)
        Me.grpOpenStpt.Controls.Add(Me.lblOe_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_2)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_N_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_2)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_Elv_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_2)
        Me.grpOpenStpt.Controls.Add(Me.lblOpen_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_1)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_9)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_8)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_7)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_6)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_5)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_4)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_3)
        Me.grpOpenStpt.Controls.Add(Me.lblOpenTarget_2)
        Me.grpOpenStpt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOpenStpt.ForeColor = System.Drawing.Color.White
        Me.grpOpenStpt.Location = New System.Drawing.Point(447, 6)
        Me.grpOpenStpt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpOpenStpt.Name = "grpOpenStpt"
        Me.grpOpenStpt.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpOpenStpt.Size = New System.Drawing.Size(1372, 631)
        Me.grpOpenStpt.TabIndex = 468
        Me.grpOpenStpt.TabStop = False
        Me.lblOpenAction9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction9.Location = New System.Drawing.Point(601, 328)
        Me.lblOpenAction9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction9.Name = "lblOpenAction9"
        Me.lblOpenAction9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction9.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction9.TabIndex = 451
        Me.lblOpenAction9.Text = "8888888888888"
        Me.lblOpenAction9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction9.Visible = False
        Me.lblOpenAction8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction8.Location = New System.Drawing.Point(601, 291)
        Me.lblOpenAction8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction8.Name = "lblOpenAction8"
        Me.lblOpenAction8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction8.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction8.TabIndex = 450
        Me.lblOpenAction8.Text = "8888888888888"
        Me.lblOpenAction8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction8.Visible = False
        Me.lblOpenAction7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction7.Location = New System.Drawing.Point(601, 254)
        Me.lblOpenAction7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction7.Name = "lblOpenAction7"
        Me.lblOpenAction7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction7.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction7.TabIndex = 449
        Me.lblOpenAction7.Text = "8888888888888"
        Me.lblOpenAction7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction7.Visible = False
        Me.lblOpenAction6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction6.Location = New System.Drawing.Point(601, 217)
        Me.lblOpenAction6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction6.Name = "lblOpenAction6"
        Me.lblOpenAction6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction6.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction6.TabIndex = 448
        Me.lblOpenAction6.Text = "8888888888888"
        Me.lblOpenAction6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction6.Visible = False
        Me.lblOpenAction5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction5.Location = New System.Drawing.Point(601, 180)
        Me.lblOpenAction5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction5.Name = "lblOpenAction5"
        Me.lblOpenAction5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction5.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction5.TabIndex = 447
        Me.lblOpenAction5.Text = "8888888888888"
        Me.lblOpenAction5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction5.Visible = False
        Me.lblOpenAction4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction4.Location = New System.Drawing.Point(601, 144)
        Me.lblOpenAction4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction4.Name = "lblOpenAction4"
        Me.lblOpenAction4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction4.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction4.TabIndex = 446
        Me.lblOpenAction4.Text = "8888888888888"
        Me.lblOpenAction4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction4.Visible = False
        Me.lblOpenAction3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction3.Location = New System.Drawing.Point(601, 107)
        Me.lblOpenAction3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction3.Name = "lblOpenAction3"
        Me.lblOpenAction3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction3.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction3.TabIndex = 445
        Me.lblOpenAction3.Text = "8888888888888"
        Me.lblOpenAction3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction3.Visible = False
        Me.lblOpenAction2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction2.Location = New System.Drawing.Point(601, 70)
        Me.lblOpenAction2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction2.Name = "lblOpenAction2"
        Me.lblOpenAction2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction2.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction2.TabIndex = 444
        Me.lblOpenAction2.Text = "8888888888888"
        Me.lblOpenAction2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction2.Visible = False
        Me.lblOpenAction1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenAction1.Location = New System.Drawing.Point(601, 33)
        Me.lblOpenAction1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenAction1.Name = "lblOpenAction1"
        Me.lblOpenAction1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOpenAction1.Size = New System.Drawing.Size(195, 31)
        Me.lblOpenAction1.TabIndex = 443
        Me.lblOpenAction1.Text = "8888888888888"
        Me.lblOpenAction1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpenAction1.Visible = False
        Me.btnOpenChange_9.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_9.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_9.Location = New System.Drawing.Point(8, 320)
        Me.btnOpenChange_9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_9.Name = "btnOpenChange_9"
        Me.btnOpenChange_9.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_9.TabIndex = 307
        Me.btnOpenChange_9.Text = "Change 89"
        Me.btnOpenChange_9.UseVisualStyleBackColor = False
        Me.btnOpenChange_8.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_8.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_8.Location = New System.Drawing.Point(8, 283)
        Me.btnOpenChange_8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_8.Name = "btnOpenChange_8"
        Me.btnOpenChange_8.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_8.TabIndex = 306
        Me.btnOpenChange_8.Text = "Change 88"
        Me.btnOpenChange_8.UseVisualStyleBackColor = False
        Me.btnOpenChange_7.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_7.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_7.Location = New System.Drawing.Point(8, 246)
        Me.btnOpenChange_7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_7.Name = "btnOpenChange_7"
        Me.btnOpenChange_7.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_7.TabIndex = 305
        Me.btnOpenChange_7.Text = "Change 87"
        Me.btnOpenChange_7.UseVisualStyleBackColor = False
        Me.btnOpenChange_6.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_6.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_6.Location = New System.Drawing.Point(8, 209)
        Me.btnOpenChange_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_6.Name = "btnOpenChange_6"
        Me.btnOpenChange_6.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_6.TabIndex = 304
        Me.btnOpenChange_6.Text = "Change 86"
        Me.btnOpenChange_6.UseVisualStyleBackColor = False
        Me.btnOpenChange_5.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_5.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_5.Location = New System.Drawing.Point(8, 172)
        Me.btnOpenChange_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_5.Name = "btnOpenChange_5"
        Me.btnOpenChange_5.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_5.TabIndex = 303
        Me.btnOpenChange_5.Text = "Change 85"
        Me.btnOpenChange_5.UseVisualStyleBackColor = False
        Me.btnOpenChange_4.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_4.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_4.Location = New System.Drawing.Point(8, 135)
        Me.btnOpenChange_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_4.Name = "btnOpenChange_4"
        Me.btnOpenChange_4.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_4.TabIndex = 302
        Me.btnOpenChange_4.Text = "Change 84"
        Me.btnOpenChange_4.UseVisualStyleBackColor = False
        Me.btnOpenChange_3.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_3.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_3.Location = New System.Drawing.Point(8, 98)
        Me.btnOpenChange_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_3.Name = "btnOpenChange_3"
        Me.btnOpenChange_3.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_3.TabIndex = 301
        Me.btnOpenChange_3.Text = "Change 83"
        Me.btnOpenChange_3.UseVisualStyleBackColor = False
        Me.btnOpenChange_2.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_2.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_2.Location = New System.Drawing.Point(8, 61)
        Me.btnOpenChange_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_2.Name = "btnOpenChange_2"
        Me.btnOpenChange_2.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_2.TabIndex = 300
        Me.btnOpenChange_2.Text = "Change 82"
        Me.btnOpenChange_2.UseVisualStyleBackColor = False
        Me.btnOpenChange_1.BackColor = System.Drawing.Color.Silver
        Me.btnOpenChange_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpenChange_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenChange_1.ForeColor = System.Drawing.Color.Black
        Me.btnOpenChange_1.Location = New System.Drawing.Point(8, 24)
        Me.btnOpenChange_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnOpenChange_1.Name = "btnOpenChange_1"
        Me.btnOpenChange_1.Size = New System.Drawing.Size(120, 40)
        Me.btnOpenChange_1.TabIndex = 299
        Me.btnOpenChange_1.Text = "Change 81"
        Me.btnOpenChange_1.UseVisualStyleBackColor = False
        Me.lblOpenElvName_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_9.Location = New System.Drawing.Point(462, 328)
        Me.lblOpenElvName_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_9.Name = "lblOpenElvName_9"
        Me.lblOpenElvName_9.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_9.TabIndex = 427
        Me.lblOpenElvName_9.Text = "Elv"
        Me.lblOpenElvName_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_8.Location = New System.Drawing.Point(462, 291)
        Me.lblOpenElvName_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_8.Name = "lblOpenElvName_8"
        Me.lblOpenElvName_8.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_8.TabIndex = 426
        Me.lblOpenElvName_8.Text = "Elv"
        Me.lblOpenElvName_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_7.Location = New System.Drawing.Point(462, 254)
        Me.lblOpenElvName_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_7.Name = "lblOpenElvName_7"
        Me.lblOpenElvName_7.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_7.TabIndex = 425
        Me.lblOpenElvName_7.Text = "Elv"
        Me.lblOpenElvName_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_6.Location = New System.Drawing.Point(462, 217)
        Me.lblOpenElvName_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_6.Name = "lblOpenElvName_6"
        Me.lblOpenElvName_6.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_6.TabIndex = 424
        Me.lblOpenElvName_6.Text = "Elv"
        Me.lblOpenElvName_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_5.Location = New System.Drawing.Point(462, 180)
        Me.lblOpenElvName_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_5.Name = "lblOpenElvName_5"
        Me.lblOpenElvName_5.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_5.TabIndex = 423
        Me.lblOpenElvName_5.Text = "Elv"
        Me.lblOpenElvName_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_4.Location = New System.Drawing.Point(462, 144)
        Me.lblOpenElvName_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_4.Name = "lblOpenElvName_4"
        Me.lblOpenElvName_4.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_4.TabIndex = 422
        Me.lblOpenElvName_4.Text = "Elv"
        Me.lblOpenElvName_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_3.Location = New System.Drawing.Point(462, 107)
        Me.lblOpenElvName_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_3.Name = "lblOpenElvName_3"
        Me.lblOpenElvName_3.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_3.TabIndex = 421
        Me.lblOpenElvName_3.Text = "Elv"
        Me.lblOpenElvName_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_2.Location = New System.Drawing.Point(462, 70)
        Me.lblOpenElvName_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_2.Name = "lblOpenElvName_2"
        Me.lblOpenElvName_2.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_2.TabIndex = 420
        Me.lblOpenElvName_2.Text = "Elv"
        Me.lblOpenElvName_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenElvName_1.Location = New System.Drawing.Point(462, 33)
        Me.lblOpenElvName_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpenElvName_1.Name = "lblOpenElvName_1"
        Me.lblOpenElvName_1.Size = New System.Drawing.Size(44, 31)
        Me.lblOpenElvName_1.TabIndex = 419
        Me.lblOpenElvName_1.Text = "Elv"
        Me.lblOpen_E_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_9.Location = New System.Drawing.Point(318, 328)
        Me.lblOpen_E_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_9.Name = "lblOpen_E_9"
        Me.lblOpen_E_9.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_9.TabIndex = 403
        Me.lblOpen_E_9.Text = "000,00.000"
        Me.lblOpen_E_9.Visible = False
        Me.lblOpen_E_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_8.Location = New System.Drawing.Point(318, 291)
        Me.lblOpen_E_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_8.Name = "lblOpen_E_8"
        Me.lblOpen_E_8.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_8.TabIndex = 402
        Me.lblOpen_E_8.Text = "000,00.000"
        Me.lblOpen_E_8.Visible = False
        Me.lblOpen_E_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_7.Location = New System.Drawing.Point(318, 254)
        Me.lblOpen_E_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_7.Name = "lblOpen_E_7"
        Me.lblOpen_E_7.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_7.TabIndex = 401
        Me.lblOpen_E_7.Text = "000,00.000"
        Me.lblOpen_E_7.Visible = False
        Me.lblOpen_E_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_6.Location = New System.Drawing.Point(318, 217)
        Me.lblOpen_E_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_6.Name = "lblOpen_E_6"
        Me.lblOpen_E_6.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_6.TabIndex = 400
        Me.lblOpen_E_6.Text = "000,00.000"
        Me.lblOpen_E_6.Visible = False
        Me.lblOpen_E_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_5.Location = New System.Drawing.Point(318, 180)
        Me.lblOpen_E_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_5.Name = "lblOpen_E_5"
        Me.lblOpen_E_5.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_5.TabIndex = 399
        Me.lblOpen_E_5.Text = "000,00.000"
        Me.lblOpen_E_5.Visible = False
        Me.lblOpen_E_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_4.Location = New System.Drawing.Point(318, 144)
        Me.lblOpen_E_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_4.Name = "lblOpen_E_4"
        Me.lblOpen_E_4.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_4.TabIndex = 398
        Me.lblOpen_E_4.Text = "000,00.000"
        Me.lblOpen_E_4.Visible = False
        Me.lblOpen_E_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_3.Location = New System.Drawing.Point(318, 107)
        Me.lblOpen_E_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_3.Name = "lblOpen_E_3"
        Me.lblOpen_E_3.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_3.TabIndex = 397
        Me.lblOpen_E_3.Text = "000,00.000"
        Me.lblOpen_E_3.Visible = False
        Me.lblOpen_E_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_2.Location = New System.Drawing.Point(318, 70)
        Me.lblOpen_E_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_2.Name = "lblOpen_E_2"
        Me.lblOpen_E_2.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_2.TabIndex = 396
        Me.lblOpen_E_2.Text = "000,00.000"
        Me.lblOpen_E_2.Visible = False
        Me.lblOpen_E_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_E_1.Location = New System.Drawing.Point(318, 33)
        Me.lblOpen_E_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_E_1.Name = "lblOpen_E_1"
        Me.lblOpen_E_1.Size = New System.Drawing.Size(132, 31)
        Me.lblOpen_E_1.TabIndex = 395
        Me.lblOpen_E_1.Text = "000,00.000"
        Me.lblOpen_E_1.Visible = False
        Me.lblOe_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_9.Location = New System.Drawing.Point(281, 328)
        Me.lblOe_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_9.Name = "lblOe_9"
        Me.lblOe_9.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_9.TabIndex = 379
        Me.lblOe_9.Text = "- E"
        Me.lblOe_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_8.Location = New System.Drawing.Point(281, 291)
        Me.lblOe_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_8.Name = "lblOe_8"
        Me.lblOe_8.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_8.TabIndex = 378
        Me.lblOe_8.Text = "- E"
        Me.lblOe_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_7.Location = New System.Drawing.Point(281, 254)
        Me.lblOe_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_7.Name = "lblOe_7"
        Me.lblOe_7.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_7.TabIndex = 377
        Me.lblOe_7.Text = "- E"
        Me.lblOe_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_6.Location = New System.Drawing.Point(281, 217)
        Me.lblOe_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_6.Name = "lblOe_6"
        Me.lblOe_6.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_6.TabIndex = 376
        Me.lblOe_6.Text = "- E"
        Me.lblOe_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_5.Location = New System.Drawing.Point(281, 180)
        Me.lblOe_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_5.Name = "lblOe_5"
        Me.lblOe_5.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_5.TabIndex = 375
        Me.lblOe_5.Text = "- E"
        Me.lblOe_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_4.Location = New System.Drawing.Point(281, 144)
        Me.lblOe_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_4.Name = "lblOe_4"
        Me.lblOe_4.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_4.TabIndex = 374
        Me.lblOe_4.Text = "- E"
        Me.lblOe_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_3.Location = New System.Drawing.Point(281, 107)
        Me.lblOe_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_3.Name = "lblOe_3"
        Me.lblOe_3.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_3.TabIndex = 373
        Me.lblOe_3.Text = "- E"
        Me.lblOe_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_2.Location = New System.Drawing.Point(281, 70)
        Me.lblOe_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_2.Name = "lblOe_2"
        Me.lblOe_2.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_2.TabIndex = 372
        Me.lblOe_2.Text = "- E"
        Me.lblOe_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOe_1.Location = New System.Drawing.Point(281, 33)
        Me.lblOe_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOe_1.Name = "lblOe_1"
        Me.lblOe_1.Size = New System.Drawing.Size(42, 31)
        Me.lblOe_1.TabIndex = 371
        Me.lblOe_1.Text = "- E"
        Me.lblOpen_N_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_9.Location = New System.Drawing.Point(161, 328)
        Me.lblOpen_N_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_9.Name = "lblOpen_N_9"
        Me.lblOpen_N_9.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_9.TabIndex = 355
        Me.lblOpen_N_9.Text = "00,00.000"
        Me.lblOpen_N_9.Visible = False
        Me.lblOpen_N_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_8.Location = New System.Drawing.Point(161, 291)
        Me.lblOpen_N_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_8.Name = "lblOpen_N_8"
        Me.lblOpen_N_8.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_8.TabIndex = 354
        Me.lblOpen_N_8.Text = "00,00.000"
        Me.lblOpen_N_8.Visible = False
        Me.lblOpen_N_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_7.Location = New System.Drawing.Point(161, 254)
        Me.lblOpen_N_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_7.Name = "lblOpen_N_7"
        Me.lblOpen_N_7.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_7.TabIndex = 353
        Me.lblOpen_N_7.Text = "00,00.000"
        Me.lblOpen_N_7.Visible = False
        Me.lblOpen_N_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_6.Location = New System.Drawing.Point(161, 217)
        Me.lblOpen_N_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_6.Name = "lblOpen_N_6"
        Me.lblOpen_N_6.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_6.TabIndex = 352
        Me.lblOpen_N_6.Text = "00,00.000"
        Me.lblOpen_N_6.Visible = False
        Me.lblOpen_N_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_5.Location = New System.Drawing.Point(161, 180)
        Me.lblOpen_N_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_5.Name = "lblOpen_N_5"
        Me.lblOpen_N_5.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_5.TabIndex = 351
        Me.lblOpen_N_5.Text = "00,00.000"
        Me.lblOpen_N_5.Visible = False
        Me.lblOpen_N_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_4.Location = New System.Drawing.Point(161, 144)
        Me.lblOpen_N_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_4.Name = "lblOpen_N_4"
        Me.lblOpen_N_4.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_4.TabIndex = 350
        Me.lblOpen_N_4.Text = "00,00.000"
        Me.lblOpen_N_4.Visible = False
        Me.lblOpen_N_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_3.Location = New System.Drawing.Point(161, 107)
        Me.lblOpen_N_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_3.Name = "lblOpen_N_3"
        Me.lblOpen_N_3.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_3.TabIndex = 349
        Me.lblOpen_N_3.Text = "00,00.000"
        Me.lblOpen_N_3.Visible = False
        Me.lblOpen_N_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_2.Location = New System.Drawing.Point(161, 70)
        Me.lblOpen_N_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_2.Name = "lblOpen_N_2"
        Me.lblOpen_N_2.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_2.TabIndex = 348
        Me.lblOpen_N_2.Text = "00,00.000"
        Me.lblOpen_N_2.Visible = False
        Me.lblOpen_N_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_N_1.Location = New System.Drawing.Point(161, 33)
        Me.lblOpen_N_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_N_1.Name = "lblOpen_N_1"
        Me.lblOpen_N_1.Size = New System.Drawing.Size(120, 31)
        Me.lblOpen_N_1.TabIndex = 347
        Me.lblOpen_N_1.Text = "00,00.000"
        Me.lblOpen_N_1.Visible = False
        Me.lblOpen_Elv_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_9.Location = New System.Drawing.Point(503, 328)
        Me.lblOpen_Elv_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_9.Name = "lblOpen_Elv_9"
        Me.lblOpen_Elv_9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_9.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_9.TabIndex = 332
        Me.lblOpen_Elv_9.Text = "00.000"
        Me.lblOpen_Elv_9.Visible = False
        Me.lblOpen_Elv_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_8.Location = New System.Drawing.Point(503, 291)
        Me.lblOpen_Elv_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_8.Name = "lblOpen_Elv_8"
        Me.lblOpen_Elv_8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_8.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_8.TabIndex = 331
        Me.lblOpen_Elv_8.Text = "00.000"
        Me.lblOpen_Elv_8.Visible = False
        Me.lblOpen_Elv_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_7.Location = New System.Drawing.Point(503, 254)
        Me.lblOpen_Elv_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_7.Name = "lblOpen_Elv_7"
        Me.lblOpen_Elv_7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_7.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_7.TabIndex = 330
        Me.lblOpen_Elv_7.Text = "00.000"
        Me.lblOpen_Elv_7.Visible = False
        Me.lblOpen_Elv_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_6.Location = New System.Drawing.Point(503, 217)
        Me.lblOpen_Elv_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_6.Name = "lblOpen_Elv_6"
        Me.lblOpen_Elv_6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_6.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_6.TabIndex = 329
        Me.lblOpen_Elv_6.Text = "00.000"
        Me.lblOpen_Elv_6.Visible = False
        Me.lblOpen_Elv_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_5.Location = New System.Drawing.Point(503, 180)
        Me.lblOpen_Elv_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_5.Name = "lblOpen_Elv_5"
        Me.lblOpen_Elv_5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_5.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_5.TabIndex = 328
        Me.lblOpen_Elv_5.Text = "00.000"
        Me.lblOpen_Elv_5.Visible = False
        Me.lblOpen_Elv_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_4.Location = New System.Drawing.Point(503, 144)
        Me.lblOpen_Elv_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_4.Name = "lblOpen_Elv_4"
        Me.lblOpen_Elv_4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_4.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_4.TabIndex = 327
        Me.lblOpen_Elv_4.Text = "00.000"
        Me.lblOpen_Elv_4.Visible = False
        Me.lblOpen_Elv_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_3.Location = New System.Drawing.Point(503, 107)
        Me.lblOpen_Elv_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_3.Name = "lblOpen_Elv_3"
        Me.lblOpen_Elv_3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_3.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_3.TabIndex = 326
        Me.lblOpen_Elv_3.Text = "00.000"
        Me.lblOpen_Elv_3.Visible = False
        Me.lblOpen_Elv_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_2.Location = New System.Drawing.Point(503, 70)
        Me.lblOpen_Elv_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOpen_Elv_2.Name = "lblOpen_Elv_2"
        Me.lblOpen_Elv_2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblOpen_Elv_2.Size = New System.Drawing.Size(90, 31)
        Me.lblOpen_Elv_2.TabIndex = 325
        Me.lblOpen_Elv_2.Text = "00.000"
        Me.lblOpen_Elv_2.Visible = False
        Me.lblOpen_Elv_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpen_Elv_1.Location = New System.Drawing.Point(503, 33)
        Me.lblOpen_Elv_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
    End Sub

End Class
