Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        '
        'mxtBI_F3
        '
        Me.mxtBI_F3.Location = New System.Drawing.Point(273, 117)
        Me.mxtBI_F3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_F3.Mask = "0.000"
        Me.mxtBI_F3.Name = "mxtBI_F3"
        Me.mxtBI_F3.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_F3.TabIndex = 23
        Me.mxtBI_F3.Text = "0000"
        '
        'mxtBQ_F3
        '
        Me.mxtBQ_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_F3.Location = New System.Drawing.Point(273, 72)
        Me.mxtBQ_F3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_F3.Mask = "0"
        Me.mxtBQ_F3.Name = "mxtBQ_F3"
        Me.mxtBQ_F3.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_F3.TabIndex = 22
        Me.mxtBQ_F3.Text = "0"
        '
        'lblSI_F3
        '
        Me.lblSI_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_F3.Location = New System.Drawing.Point(228, 211)
        Me.lblSI_F3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_F3.Name = "lblSI_F3"
        Me.lblSI_F3.Size = New System.Drawing.Size(48, 28)
        Me.lblSI_F3.TabIndex = 12
        Me.lblSI_F3.Text = "SI  :"
        '
        'lblSQ_F3
        '
        Me.lblSQ_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_F3.Location = New System.Drawing.Point(228, 166)
        Me.lblSQ_F3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_F3.Name = "lblSQ_F3"
        Me.lblSQ_F3.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_F3.TabIndex = 11
        Me.lblSQ_F3.Text = "SQ:"
        '
        'lblBI_F3
        '
        Me.lblBI_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_F3.Location = New System.Drawing.Point(228, 122)
        Me.lblBI_F3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_F3.Name = "lblBI_F3"
        Me.lblBI_F3.Size = New System.Drawing.Size(48, 28)
        Me.lblBI_F3.TabIndex = 10
        Me.lblBI_F3.Text = "BI  :"
        '
        'lblBQ_F3
        '
        Me.lblBQ_F3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_F3.Location = New System.Drawing.Point(228, 77)
        Me.lblBQ_F3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_F3.Name = "lblBQ_F3"
        Me.lblBQ_F3.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_F3.TabIndex = 9
        Me.lblBQ_F3.Text = "BQ:"
        '
        'lblChaff_3
        '
        Me.lblChaff_3.AutoSize = True
        Me.lblChaff_3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblChaff_3.Location = New System.Drawing.Point(124, 35)
        Me.lblChaff_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_3.Name = "lblChaff_3"
        Me.lblChaff_3.Size = New System.Drawing.Size(74, 23)
        Me.lblChaff_3.TabIndex = 8
        Me.lblChaff_3.Text = "CHAFF"
        '
        'mxtSI_C3
        '
        Me.mxtSI_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_C3.Location = New System.Drawing.Point(123, 206)
        Me.mxtSI_C3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_C3.Mask = "0.000"
        Me.mxtSI_C3.Name = "mxtSI_C3"
        Me.mxtSI_C3.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_C3.TabIndex = 21
        Me.mxtSI_C3.Text = "0000"
        '
        'mxtSQ_C3
        '
        Me.mxtSQ_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_C3.Location = New System.Drawing.Point(123, 162)
        Me.mxtSQ_C3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_C3.Mask = "0"
        Me.mxtSQ_C3.Name = "mxtSQ_C3"
        Me.mxtSQ_C3.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_C3.TabIndex = 20
        Me.mxtSQ_C3.Text = "0"
        '
        'mxtBI_C3
        '
        Me.mxtBI_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_C3.Location = New System.Drawing.Point(123, 117)
        Me.mxtBI_C3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_C3.Mask = "0.000"
        Me.mxtBI_C3.Name = "mxtBI_C3"
        Me.mxtBI_C3.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_C3.TabIndex = 19
        Me.mxtBI_C3.Text = "0000"
        '
        'mxtBQ_C3
        '
        Me.mxtBQ_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_C3.Location = New System.Drawing.Point(123, 72)
        Me.mxtBQ_C3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_C3.Mask = "0"
        Me.mxtBQ_C3.Name = "mxtBQ_C3"
        Me.mxtBQ_C3.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_C3.TabIndex = 18
        Me.mxtBQ_C3.Text = "0"
        '
        'lblSI_C3
        '
        Me.lblSI_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_C3.Location = New System.Drawing.Point(76, 211)
        Me.lblSI_C3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_C3.Name = "lblSI_C3"
        Me.lblSI_C3.Size = New System.Drawing.Size(48, 31)
        Me.lblSI_C3.TabIndex = 3
        Me.lblSI_C3.Text = "SI  :"
        '
        'lblSQ_C3
        '
        Me.lblSQ_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_C3.Location = New System.Drawing.Point(76, 166)
        Me.lblSQ_C3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_C3.Name = "lblSQ_C3"
        Me.lblSQ_C3.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_C3.TabIndex = 2
        Me.lblSQ_C3.Text = "SQ:"
        '
        'lblBI_C3
        '
        Me.lblBI_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_C3.Location = New System.Drawing.Point(76, 122)
        Me.lblBI_C3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_C3.Name = "lblBI_C3"
        Me.lblBI_C3.Size = New System.Drawing.Size(48, 31)
        Me.lblBI_C3.TabIndex = 1
        Me.lblBI_C3.Text = "BI  :"
        '
        'lblBQ_C3
        '
        Me.lblBQ_C3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_C3.Location = New System.Drawing.Point(76, 77)
        Me.lblBQ_C3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_C3.Name = "lblBQ_C3"
        Me.lblBQ_C3.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_C3.TabIndex = 0
        Me.lblBQ_C3.Text = "BQ:"
        '
        'grpProg_2
        '
        Me.grpProg_2.BackColor = System.Drawing.Color.Transparent
        Me.grpProg_2.Controls.Add(Me.txtComment2)
        Me.grpProg_2.Controls.Add(Me.lblComment2)
        Me.grpProg_2.Controls.Add(Me.lblFlare_2)
        Me.grpProg_2.Controls.Add(Me.mxtSI_F2)
        Me.grpProg_2.Controls.Add(Me.mxtSQ_F2)
        Me.grpProg_2.Controls.Add(Me.mxtBI_F2)
        Me.grpProg_2.Controls.Add(Me.mxtBQ_F2)
        Me.grpProg_2.Controls.Add(Me.lblSI_F2)
        Me.grpProg_2.Controls.Add(Me.lblSQ_F2)
        Me.grpProg_2.Controls.Add(Me.lblBI_F2)
        Me.grpProg_2.Controls.Add(Me.lblBQ_F2)
        Me.grpProg_2.Controls.Add(Me.lblChaff_2)
        Me.grpProg_2.Controls.Add(Me.mxtSI_C2)
        Me.grpProg_2.Controls.Add(Me.mxtSQ_C2)
        Me.grpProg_2.Controls.Add(Me.mxtBI_C2)
        Me.grpProg_2.Controls.Add(Me.mxtBQ_C2)
        Me.grpProg_2.Controls.Add(Me.lblSI_C2)
        Me.grpProg_2.Controls.Add(Me.lblSQ_C2)
        Me.grpProg_2.Controls.Add(Me.lblBI_C2)
        Me.grpProg_2.Controls.Add(Me.lblBQ_C2)
        Me.grpProg_2.ForeColor = System.Drawing.Color.White
        Me.grpProg_2.Location = New System.Drawing.Point(478, 68)
        Me.grpProg_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_2.Name = "grpProg_2"
        Me.grpProg_2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_2.Size = New System.Drawing.Size(375, 292)
        Me.grpProg_2.TabIndex = 18
        Me.grpProg_2.TabStop = False
        Me.grpProg_2.Text = "Program 2"
        '
        'txtComment2
        '
        Me.txtComment2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment2.Location = New System.Drawing.Point(123, 249)
        Me.txtComment2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.Size = New System.Drawing.Size(208, 30)
        Me.txtComment2.TabIndex = 19
        '
        'lblComment2
        '
        Me.lblComment2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComment2.Location = New System.Drawing.Point(16, 249)
        Me.lblComment2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblComment2.Name = "lblComment2"
        Me.lblComment2.Size = New System.Drawing.Size(111, 31)
        Me.lblComment2.TabIndex = 20
        Me.lblComment2.Text = "Comment :"
        '
        'lblFlare_2
        '
        Me.lblFlare_2.AutoSize = True
        Me.lblFlare_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblFlare_2.Location = New System.Drawing.Point(276, 35)
        Me.lblFlare_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_2.Name = "lblFlare_2"
        Me.lblFlare_2.Size = New System.Drawing.Size(73, 23)
        Me.lblFlare_2.TabIndex = 17
        Me.lblFlare_2.Text = "FLARE"
        '
        'mxtSI_F2
        '
        Me.mxtSI_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_F2.Location = New System.Drawing.Point(273, 206)
        Me.mxtSI_F2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_F2.Mask = "0.000"
        Me.mxtSI_F2.Name = "mxtSI_F2"
        Me.mxtSI_F2.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_F2.TabIndex = 17
        Me.mxtSI_F2.Text = "0000"
        '
        'mxtSQ_F2
        '
        Me.mxtSQ_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_F2.Location = New System.Drawing.Point(273, 162)
        Me.mxtSQ_F2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_F2.Mask = "0"
        Me.mxtSQ_F2.Name = "mxtSQ_F2"
        Me.mxtSQ_F2.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_F2.TabIndex = 16
        Me.mxtSQ_F2.Text = "0"
        '
        'mxtBI_F2
        '
        Me.mxtBI_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_F2.Location = New System.Drawing.Point(273, 117)
        Me.mxtBI_F2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_F2.Mask = "0.000"
        Me.mxtBI_F2.Name = "mxtBI_F2"
        Me.mxtBI_F2.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_F2.TabIndex = 15
        Me.mxtBI_F2.Text = "0000"
        '
        'mxtBQ_F2
        '
        Me.mxtBQ_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_F2.Location = New System.Drawing.Point(273, 72)
        Me.mxtBQ_F2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_F2.Mask = "0"
        Me.mxtBQ_F2.Name = "mxtBQ_F2"
        Me.mxtBQ_F2.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_F2.TabIndex = 14
        Me.mxtBQ_F2.Text = "0"
        '
        'lblSI_F2
        '
        Me.lblSI_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_F2.Location = New System.Drawing.Point(228, 211)
        Me.lblSI_F2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_F2.Name = "lblSI_F2"
        Me.lblSI_F2.Size = New System.Drawing.Size(48, 28)
        Me.lblSI_F2.TabIndex = 12
        Me.lblSI_F2.Text = "SI  :"
        '
        'lblSQ_F2
        '
        Me.lblSQ_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_F2.Location = New System.Drawing.Point(228, 166)
        Me.lblSQ_F2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_F2.Name = "lblSQ_F2"
        Me.lblSQ_F2.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_F2.TabIndex = 11
        Me.lblSQ_F2.Text = "SQ:"
        '
        'lblBI_F2
        '
        Me.lblBI_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_F2.Location = New System.Drawing.Point(228, 122)
        Me.lblBI_F2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_F2.Name = "lblBI_F2"
        Me.lblBI_F2.Size = New System.Drawing.Size(48, 28)
        Me.lblBI_F2.TabIndex = 10
        Me.lblBI_F2.Text = "BI  :"
        '
        'lblBQ_F2
        '
        Me.lblBQ_F2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_F2.Location = New System.Drawing.Point(228, 77)
        Me.lblBQ_F2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_F2.Name = "lblBQ_F2"
        Me.lblBQ_F2.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_F2.TabIndex = 9
        Me.lblBQ_F2.Text = "BQ:"
        '
        'lblChaff_2
        '
        Me.lblChaff_2.AutoSize = True
        Me.lblChaff_2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblChaff_2.Location = New System.Drawing.Point(124, 35)
        Me.lblChaff_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_2.Name = "lblChaff_2"
        Me.lblChaff_2.Size = New System.Drawing.Size(74, 23)
        Me.lblChaff_2.TabIndex = 8
        Me.lblChaff_2.Text = "CHAFF"
        '
        'mxtSI_C2
        '
        Me.mxtSI_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_C2.Location = New System.Drawing.Point(123, 206)
        Me.mxtSI_C2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_C2.Mask = "0.000"
        Me.mxtSI_C2.Name = "mxtSI_C2"
        Me.mxtSI_C2.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_C2.TabIndex = 13
        Me.mxtSI_C2.Text = "0000"
        '
        'mxtSQ_C2
        '
        Me.mxtSQ_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_C2.Location = New System.Drawing.Point(123, 162)
        Me.mxtSQ_C2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_C2.Mask = "0"
        Me.mxtSQ_C2.Name = "mxtSQ_C2"
        Me.mxtSQ_C2.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_C2.TabIndex = 12
        Me.mxtSQ_C2.Text = "0"
        '
        'mxtBI_C2
        '
        Me.mxtBI_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_C2.Location = New System.Drawing.Point(123, 117)
        Me.mxtBI_C2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_C2.Mask = "0.000"
        Me.mxtBI_C2.Name = "mxtBI_C2"
        Me.mxtBI_C2.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_C2.TabIndex = 11
        Me.mxtBI_C2.Text = "0000"
        '
        'mxtBQ_C2
        '
        Me.mxtBQ_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_C2.Location = New System.Drawing.Point(123, 72)
        Me.mxtBQ_C2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_C2.Mask = "0"
        Me.mxtBQ_C2.Name = "mxtBQ_C2"
        Me.mxtBQ_C2.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_C2.TabIndex = 10
        Me.mxtBQ_C2.Text = "0"
        '
        'lblSI_C2
        '
        Me.lblSI_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_C2.Location = New System.Drawing.Point(76, 211)
        Me.lblSI_C2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_C2.Name = "lblSI_C2"
        Me.lblSI_C2.Size = New System.Drawing.Size(48, 31)
        Me.lblSI_C2.TabIndex = 3
        Me.lblSI_C2.Text = "SI  :"
        '
        'lblSQ_C2
        '
        Me.lblSQ_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_C2.Location = New System.Drawing.Point(76, 166)
        Me.lblSQ_C2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_C2.Name = "lblSQ_C2"
        Me.lblSQ_C2.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_C2.TabIndex = 2
        Me.lblSQ_C2.Text = "SQ:"
        '
        'lblBI_C2
        '
        Me.lblBI_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_C2.Location = New System.Drawing.Point(76, 122)
        Me.lblBI_C2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_C2.Name = "lblBI_C2"
        Me.lblBI_C2.Size = New System.Drawing.Size(48, 31)
        Me.lblBI_C2.TabIndex = 1
        Me.lblBI_C2.Text = "BI  :"
        '
        'lblBQ_C2
        '
        Me.lblBQ_C2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_C2.Location = New System.Drawing.Point(76, 77)
        Me.lblBQ_C2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_C2.Name = "lblBQ_C2"
        Me.lblBQ_C2.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_C2.TabIndex = 0
        Me.lblBQ_C2.Text = "BQ:"
        '
        'grpProg_1
        '
        Me.grpProg_1.BackColor = System.Drawing.Color.Transparent
        Me.grpProg_1.Controls.Add(Me.txtComment1)
        Me.grpProg_1.Controls.Add(Me.lblComment1)
        Me.grpProg_1.Controls.Add(Me.lblFlare_1)
        Me.grpProg_1.Controls.Add(Me.mxtSI_F1)
        Me.grpProg_1.Controls.Add(Me.mxtSQ_F1)
        Me.grpProg_1.Controls.Add(Me.mxtBI_F1)
        Me.grpProg_1.Controls.Add(Me.mxtBQ_F1)
        Me.grpProg_1.Controls.Add(Me.lblSI_F1)
        Me.grpProg_1.Controls.Add(Me.lblSQ_F1)
        Me.grpProg_1.Controls.Add(Me.lblBI_F1)
        Me.grpProg_1.Controls.Add(Me.lblBQ_F1)
        Me.grpProg_1.Controls.Add(Me.lblChaff_1)
        Me.grpProg_1.Controls.Add(Me.mxtSI_C1)
        Me.grpProg_1.Controls.Add(Me.mxtSQ_C1)
        Me.grpProg_1.Controls.Add(Me.mxtBI_C1)
        Me.grpProg_1.Controls.Add(Me.mxtBQ_C1)
        Me.grpProg_1.Controls.Add(Me.lblSI_C1)
        Me.grpProg_1.Controls.Add(Me.lblSQ_C1)
        Me.grpProg_1.Controls.Add(Me.lblBI_C1)
        Me.grpProg_1.Controls.Add(Me.lblBQ_C1)
        Me.grpProg_1.ForeColor = System.Drawing.Color.White
        Me.grpProg_1.Location = New System.Drawing.Point(64, 68)
        Me.grpProg_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_1.Name = "grpProg_1"
        Me.grpProg_1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpProg_1.Size = New System.Drawing.Size(375, 292)
        Me.grpProg_1.TabIndex = 0
        Me.grpProg_1.TabStop = False
        Me.grpProg_1.Text = "Program 1"
        '
        'txtComment1
        '
        Me.txtComment1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment1.Location = New System.Drawing.Point(123, 249)
        Me.txtComment1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.Size = New System.Drawing.Size(208, 30)
        Me.txtComment1.TabIndex = 18
        '
        'lblComment1
        '
        Me.lblComment1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblComment1.Location = New System.Drawing.Point(16, 249)
        Me.lblComment1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblComment1.Name = "lblComment1"
        Me.lblComment1.Size = New System.Drawing.Size(111, 31)
        Me.lblComment1.TabIndex = 19
        Me.lblComment1.Text = "Comment :"
        '
        'lblFlare_1
        '
        Me.lblFlare_1.AutoSize = True
        Me.lblFlare_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblFlare_1.Location = New System.Drawing.Point(276, 35)
        Me.lblFlare_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFlare_1.Name = "lblFlare_1"
        Me.lblFlare_1.Size = New System.Drawing.Size(73, 23)
        Me.lblFlare_1.TabIndex = 0
        Me.lblFlare_1.Text = "FLARE"
        '
        'mxtSI_F1
        '
        Me.mxtSI_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_F1.Location = New System.Drawing.Point(273, 206)
        Me.mxtSI_F1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_F1.Mask = "0.000"
        Me.mxtSI_F1.Name = "mxtSI_F1"
        Me.mxtSI_F1.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_F1.TabIndex = 9
        Me.mxtSI_F1.Text = "0000"
        '
        'mxtSQ_F1
        '
        Me.mxtSQ_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_F1.Location = New System.Drawing.Point(273, 162)
        Me.mxtSQ_F1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_F1.Mask = "0"
        Me.mxtSQ_F1.Name = "mxtSQ_F1"
        Me.mxtSQ_F1.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_F1.TabIndex = 8
        Me.mxtSQ_F1.Text = "0"
        '
        'mxtBI_F1
        '
        Me.mxtBI_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_F1.Location = New System.Drawing.Point(273, 117)
        Me.mxtBI_F1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_F1.Mask = "0.000"
        Me.mxtBI_F1.Name = "mxtBI_F1"
        Me.mxtBI_F1.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_F1.TabIndex = 6
        Me.mxtBI_F1.Text = "0000"
        '
        'mxtBQ_F1
        '
        Me.mxtBQ_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_F1.Location = New System.Drawing.Point(273, 72)
        Me.mxtBQ_F1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_F1.Mask = "0"
        Me.mxtBQ_F1.Name = "mxtBQ_F1"
        Me.mxtBQ_F1.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_F1.TabIndex = 5
        Me.mxtBQ_F1.Text = "0"
        '
        'lblSI_F1
        '
        Me.lblSI_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_F1.Location = New System.Drawing.Point(228, 211)
        Me.lblSI_F1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_F1.Name = "lblSI_F1"
        Me.lblSI_F1.Size = New System.Drawing.Size(48, 28)
        Me.lblSI_F1.TabIndex = 0
        Me.lblSI_F1.Text = "SI  :"
        '
        'lblSQ_F1
        '
        Me.lblSQ_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_F1.Location = New System.Drawing.Point(228, 166)
        Me.lblSQ_F1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_F1.Name = "lblSQ_F1"
        Me.lblSQ_F1.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_F1.TabIndex = 0
        Me.lblSQ_F1.Text = "SQ:"
        '
        'lblBI_F1
        '
        Me.lblBI_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_F1.Location = New System.Drawing.Point(228, 122)
        Me.lblBI_F1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_F1.Name = "lblBI_F1"
        Me.lblBI_F1.Size = New System.Drawing.Size(48, 28)
        Me.lblBI_F1.TabIndex = 0
        Me.lblBI_F1.Text = "BI  :"
        '
        'lblBQ_F1
        '
        Me.lblBQ_F1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_F1.Location = New System.Drawing.Point(228, 77)
        Me.lblBQ_F1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_F1.Name = "lblBQ_F1"
        Me.lblBQ_F1.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_F1.TabIndex = 0
        Me.lblBQ_F1.Text = "BQ:"
        '
        'lblChaff_1
        '
        Me.lblChaff_1.AutoSize = True
        Me.lblChaff_1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblChaff_1.Location = New System.Drawing.Point(124, 35)
        Me.lblChaff_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChaff_1.Name = "lblChaff_1"
        Me.lblChaff_1.Size = New System.Drawing.Size(74, 23)
        Me.lblChaff_1.TabIndex = 0
        Me.lblChaff_1.Text = "CHAFF"
        '
        'mxtSI_C1
        '
        Me.mxtSI_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSI_C1.Location = New System.Drawing.Point(123, 206)
        Me.mxtSI_C1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSI_C1.Mask = "0.000"
        Me.mxtSI_C1.Name = "mxtSI_C1"
        Me.mxtSI_C1.Size = New System.Drawing.Size(58, 30)
        Me.mxtSI_C1.TabIndex = 4
        Me.mxtSI_C1.Text = "0000"
        '
        'mxtSQ_C1
        '
        Me.mxtSQ_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtSQ_C1.Location = New System.Drawing.Point(123, 162)
        Me.mxtSQ_C1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtSQ_C1.Mask = "0"
        Me.mxtSQ_C1.Name = "mxtSQ_C1"
        Me.mxtSQ_C1.Size = New System.Drawing.Size(28, 30)
        Me.mxtSQ_C1.TabIndex = 3
        Me.mxtSQ_C1.Text = "0"
        '
        'mxtBI_C1
        '
        Me.mxtBI_C1.AsciiOnly = True
        Me.mxtBI_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBI_C1.Location = New System.Drawing.Point(123, 117)
        Me.mxtBI_C1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBI_C1.Mask = "0.000"
        Me.mxtBI_C1.Name = "mxtBI_C1"
        Me.mxtBI_C1.Size = New System.Drawing.Size(58, 30)
        Me.mxtBI_C1.TabIndex = 2
        Me.mxtBI_C1.Text = "0000"
        Me.mxtBI_C1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'mxtBQ_C1
        '
        Me.mxtBQ_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.mxtBQ_C1.Location = New System.Drawing.Point(123, 72)
        Me.mxtBQ_C1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtBQ_C1.Mask = "0"
        Me.mxtBQ_C1.Name = "mxtBQ_C1"
        Me.mxtBQ_C1.Size = New System.Drawing.Size(28, 30)
        Me.mxtBQ_C1.TabIndex = 1
        Me.mxtBQ_C1.Text = "0"
        '
        'lblSI_C1
        '
        Me.lblSI_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSI_C1.Location = New System.Drawing.Point(76, 211)
        Me.lblSI_C1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSI_C1.Name = "lblSI_C1"
        Me.lblSI_C1.Size = New System.Drawing.Size(48, 31)
        Me.lblSI_C1.TabIndex = 0
        Me.lblSI_C1.Text = "SI  :"
        '
        'lblSQ_C1
        '
        Me.lblSQ_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblSQ_C1.Location = New System.Drawing.Point(76, 166)
        Me.lblSQ_C1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQ_C1.Name = "lblSQ_C1"
        Me.lblSQ_C1.Size = New System.Drawing.Size(48, 31)
        Me.lblSQ_C1.TabIndex = 0
        Me.lblSQ_C1.Text = "SQ:"
        '
        'lblBI_C1
        '
        Me.lblBI_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBI_C1.Location = New System.Drawing.Point(76, 122)
        Me.lblBI_C1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBI_C1.Name = "lblBI_C1"
        Me.lblBI_C1.Size = New System.Drawing.Size(48, 31)
        Me.lblBI_C1.TabIndex = 0
        Me.lblBI_C1.Text = "BI  :"
        '
        'lblBQ_C1
        '
        Me.lblBQ_C1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblBQ_C1.Location = New System.Drawing.Point(76, 77)
        Me.lblBQ_C1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBQ_C1.Name = "lblBQ_C1"
        Me.lblBQ_C1.Size = New System.Drawing.Size(48, 31)
        Me.lblBQ_C1.TabIndex = 0
        Me.lblBQ_C1.Text = "BQ:"
        '
        'pnlEwsRed
        '
        Me.pnlEwsRed.BackgroundImage = CType(resources.GetObject("pnlEwsRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlEwsRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlEwsRed.Location = New System.Drawing.Point(1096, 854)
        Me.pnlEwsRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlEwsRed.Name = "pnlEwsRed"
        Me.pnlEwsRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlEwsRed.TabIndex = 463
        '
        'pnlEwsGreen
        '
        Me.pnlEwsGreen.BackgroundImage = CType(resources.GetObject("pnlEwsGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlEwsGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlEwsGreen.Location = New System.Drawing.Point(1096, 854)
        Me.pnlEwsGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlEwsGreen.Name = "pnlEwsGreen"
        Me.pnlEwsGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlEwsGreen.TabIndex = 464
        '
        'tabMFD
        '
        Me.tabMFD.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabMFD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabMFD.Controls.Add(Me.grpBullseye)
        Me.tabMFD.Controls.Add(Me.grpDGFT_NI)
        Me.tabMFD.Controls.Add(Me.grpMSL_NI)
        Me.tabMFD.Controls.Add(Me.grpNAV_NI)
        Me.tabMFD.Controls.Add(Me.grpA_A_NI)
        Me.tabMFD.Controls.Add(Me.grpA_G_NI)
        Me.tabMFD.Controls.Add(Me.btnClear)
        Me.tabMFD.Controls.Add(Me.btnSaveDtcMfd)
        Me.tabMFD.Controls.Add(Me.grpBackup_MFD)
        Me.tabMFD.Controls.Add(Me.lblCallsignMFD)
        Me.tabMFD.Controls.Add(Me.grpMSL)
        Me.tabMFD.Controls.Add(Me.grpDGFT)
        Me.tabMFD.Controls.Add(Me.grpNAV)
        Me.tabMFD.Controls.Add(Me.grpA_G)
        Me.tabMFD.Controls.Add(Me.grpA_A)
        Me.tabMFD.Controls.Add(Me.pnlMfdRed)
        Me.tabMFD.Controls.Add(Me.pnlMfdGreen)
        Me.tabMFD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabMFD.Location = New System.Drawing.Point(4, 34)
        Me.tabMFD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabMFD.Name = "tabMFD"
        Me.tabMFD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabMFD.Size = New System.Drawing.Size(1867, 1000)
        Me.tabMFD.TabIndex = 2
        Me.tabMFD.Text = "MFD"
        '
        'grpBullseye
        '
        Me.grpBullseye.BackColor = System.Drawing.Color.Transparent
        Me.grpBullseye.Controls.Add(Me.chbBullseye)
        Me.grpBullseye.ForeColor = System.Drawing.Color.White
        Me.grpBullseye.Location = New System.Drawing.Point(699, 811)
        Me.grpBullseye.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBullseye.Name = "grpBullseye"
        Me.grpBullseye.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpBullseye.Size = New System.Drawing.Size(339, 138)
        Me.grpBullseye.TabIndex = 469
        Me.grpBullseye.TabStop = False
        Me.grpBullseye.Text = "Bullseye"
        '
        'chbBullseye
        '
        Me.chbBullseye.AutoSize = True
        Me.chbBullseye.BackColor = System.Drawing.Color.Transparent
        Me.chbBullseye.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.chbBullseye.ForeColor = System.Drawing.Color.White
        Me.chbBullseye.Location = New System.Drawing.Point(45, 63)
        Me.chbBullseye.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbBullseye.Name = "chbBullseye"
        Me.chbBullseye.Size = New System.Drawing.Size(222, 31)
        Me.chbBullseye.TabIndex = 36
        Me.chbBullseye.Text = "Bullseye on MFD"
        Me.chbBullseye.UseVisualStyleBackColor = False
        '
        'grpDGFT_NI
        '
        Me.grpDGFT_NI.BackColor = System.Drawing.Color.Transparent
        Me.grpDGFT_NI.Controls.Add(Me.lblDGFT_MFD4)
        Me.grpDGFT_NI.Controls.Add(Me.cboDGFT3_Center)
        Me.grpDGFT_NI.Controls.Add(Me.chbDGFT_MFD4_Right)
        Me.grpDGFT_NI.Controls.Add(Me.cboDGFT3_Left)
        Me.grpDGFT_NI.Controls.Add(Me.chbDGFT_MFD4_Center)
        Me.grpDGFT_NI.Controls.Add(Me.cboDGFT3_Right)
        Me.grpDGFT_NI.Controls.Add(Me.chbDGFT_MFD4_Left)
        Me.grpDGFT_NI.Controls.Add(Me.chbDGFT_MFD3_Left)
        Me.grpDGFT_NI.Controls.Add(Me.cboDGFT4_Right)
        Me.grpDGFT_NI.Controls.Add(Me.chbDGFT_MFD3_Center)
        Me.grpDGFT_NI.Controls.Add(Me.cboDGFT4_Center)
        Me.grpDGFT_NI.Controls.Add(Me.chbDGFT_MFD3_Right)
        Me.grpDGFT_NI.Controls.Add(Me.cboDGFT4_Left)
        Me.grpDGFT_NI.Controls.Add(Me.lblDGFT_MFD3)
        Me.grpDGFT_NI.ForeColor = System.Drawing.Color.White
        Me.grpDGFT_NI.Location = New System.Drawing.Point(912, 663)
        Me.grpDGFT_NI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDGFT_NI.Name = "grpDGFT_NI"
        Me.grpDGFT_NI.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDGFT_NI.Size = New System.Drawing.Size(735, 138)
        Me.grpDGFT_NI.TabIndex = 35
        Me.grpDGFT_NI.TabStop = False
        Me.grpDGFT_NI.Text = "DGFT OVRD (not implemented in BMS)"
        '
        'lblDGFT_MFD4
        '
        Me.lblDGFT_MFD4.AutoSize = True
        Me.lblDGFT_MFD4.Location = New System.Drawing.Point(484, 31)
        Me.lblDGFT_MFD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDGFT_MFD4.Name = "lblDGFT_MFD4"
        Me.lblDGFT_MFD4.Size = New System.Drawing.Size(86, 29)
        Me.lblDGFT_MFD4.TabIndex = 31
        Me.lblDGFT_MFD4.Text = "MFD 4"
        '
        'cboDGFT3_Center
        '
        Me.cboDGFT3_Center.DropDownHeight = 200
        Me.cboDGFT3_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT3_Center.FormattingEnabled = True
        Me.cboDGFT3_Center.IntegralHeight = False
        Me.cboDGFT3_Center.Location = New System.Drawing.Point(154, 92)
        Me.cboDGFT3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT3_Center.Name = "cboDGFT3_Center"
        Me.cboDGFT3_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT3_Center.TabIndex = 19
        '
        'chbDGFT_MFD4_Right
        '
        Me.chbDGFT_MFD4_Right.AutoSize = True
        Me.chbDGFT_MFD4_Right.Location = New System.Drawing.Point(592, 66)
        Me.chbDGFT_MFD4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD4_Right.Name = "chbDGFT_MFD4_Right"
        Me.chbDGFT_MFD4_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD4_Right.TabIndex = 30
        Me.chbDGFT_MFD4_Right.UseVisualStyleBackColor = True
        '
        'cboDGFT3_Left
        '
        Me.cboDGFT3_Left.DropDownHeight = 200
        Me.cboDGFT3_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT3_Left.FormattingEnabled = True
        Me.cboDGFT3_Left.IntegralHeight = False
        Me.cboDGFT3_Left.Location = New System.Drawing.Point(76, 92)
        Me.cboDGFT3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT3_Left.Name = "cboDGFT3_Left"
        Me.cboDGFT3_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT3_Left.TabIndex = 18
        '
        'chbDGFT_MFD4_Center
        '
        Me.chbDGFT_MFD4_Center.AutoSize = True
        Me.chbDGFT_MFD4_Center.Location = New System.Drawing.Point(513, 66)
        Me.chbDGFT_MFD4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD4_Center.Name = "chbDGFT_MFD4_Center"
        Me.chbDGFT_MFD4_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD4_Center.TabIndex = 29
        Me.chbDGFT_MFD4_Center.UseVisualStyleBackColor = True
        '
        'cboDGFT3_Right
        '
        Me.cboDGFT3_Right.DropDownHeight = 200
        Me.cboDGFT3_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT3_Right.FormattingEnabled = True
        Me.cboDGFT3_Right.IntegralHeight = False
        Me.cboDGFT3_Right.Location = New System.Drawing.Point(232, 92)
        Me.cboDGFT3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT3_Right.Name = "cboDGFT3_Right"
        Me.cboDGFT3_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT3_Right.TabIndex = 20
        '
        'chbDGFT_MFD4_Left
        '
        Me.chbDGFT_MFD4_Left.AutoSize = True
        Me.chbDGFT_MFD4_Left.Location = New System.Drawing.Point(438, 66)
        Me.chbDGFT_MFD4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD4_Left.Name = "chbDGFT_MFD4_Left"
        Me.chbDGFT_MFD4_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD4_Left.TabIndex = 28
        Me.chbDGFT_MFD4_Left.UseVisualStyleBackColor = True
        '
        'chbDGFT_MFD3_Left
        '
        Me.chbDGFT_MFD3_Left.AutoSize = True
        Me.chbDGFT_MFD3_Left.Location = New System.Drawing.Point(104, 66)
        Me.chbDGFT_MFD3_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD3_Left.Name = "chbDGFT_MFD3_Left"
        Me.chbDGFT_MFD3_Left.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD3_Left.TabIndex = 21
        Me.chbDGFT_MFD3_Left.UseVisualStyleBackColor = True
        '
        'cboDGFT4_Right
        '
        Me.cboDGFT4_Right.DropDownHeight = 200
        Me.cboDGFT4_Right.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT4_Right.FormattingEnabled = True
        Me.cboDGFT4_Right.IntegralHeight = False
        Me.cboDGFT4_Right.Items.AddRange(New Object() {""})
        Me.cboDGFT4_Right.Location = New System.Drawing.Point(568, 92)
        Me.cboDGFT4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT4_Right.Name = "cboDGFT4_Right"
        Me.cboDGFT4_Right.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT4_Right.TabIndex = 27
        '
        'chbDGFT_MFD3_Center
        '
        Me.chbDGFT_MFD3_Center.AutoSize = True
        Me.chbDGFT_MFD3_Center.Location = New System.Drawing.Point(177, 66)
        Me.chbDGFT_MFD3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD3_Center.Name = "chbDGFT_MFD3_Center"
        Me.chbDGFT_MFD3_Center.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD3_Center.TabIndex = 22
        Me.chbDGFT_MFD3_Center.UseVisualStyleBackColor = True
        '
        'cboDGFT4_Center
        '
        Me.cboDGFT4_Center.DropDownHeight = 200
        Me.cboDGFT4_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT4_Center.FormattingEnabled = True
        Me.cboDGFT4_Center.IntegralHeight = False
        Me.cboDGFT4_Center.Location = New System.Drawing.Point(490, 92)
        Me.cboDGFT4_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT4_Center.Name = "cboDGFT4_Center"
        Me.cboDGFT4_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT4_Center.TabIndex = 26
        '
        'chbDGFT_MFD3_Right
        '
        Me.chbDGFT_MFD3_Right.AutoSize = True
        Me.chbDGFT_MFD3_Right.Location = New System.Drawing.Point(255, 66)
        Me.chbDGFT_MFD3_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbDGFT_MFD3_Right.Name = "chbDGFT_MFD3_Right"
        Me.chbDGFT_MFD3_Right.Size = New System.Drawing.Size(22, 21)
        Me.chbDGFT_MFD3_Right.TabIndex = 23
        Me.chbDGFT_MFD3_Right.UseVisualStyleBackColor = True
        '
        'cboDGFT4_Left
        '
        Me.cboDGFT4_Left.DropDownHeight = 200
        Me.cboDGFT4_Left.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboDGFT4_Left.FormattingEnabled = True
        Me.cboDGFT4_Left.IntegralHeight = False
        Me.cboDGFT4_Left.Location = New System.Drawing.Point(412, 92)
        Me.cboDGFT4_Left.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDGFT4_Left.Name = "cboDGFT4_Left"
        Me.cboDGFT4_Left.Size = New System.Drawing.Size(76, 27)
        Me.cboDGFT4_Left.TabIndex = 25
        '
        'lblDGFT_MFD3
        '
        Me.lblDGFT_MFD3.AutoSize = True
        Me.lblDGFT_MFD3.Location = New System.Drawing.Point(147, 31)
        Me.lblDGFT_MFD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDGFT_MFD3.Name = "lblDGFT_MFD3"
        Me.lblDGFT_MFD3.Size = New System.Drawing.Size(86, 29)
        Me.lblDGFT_MFD3.TabIndex = 24
        Me.lblDGFT_MFD3.Text = "MFD 3"
        '
        'grpMSL_NI
        '
        Me.grpMSL_NI.BackColor = System.Drawing.Color.Transparent
        Me.grpMSL_NI.Controls.Add(Me.lblMSL_MFD4)
        Me.grpMSL_NI.Controls.Add(Me.cboMSL3_Center)
        Me.grpMSL_NI.Controls.Add(Me.chbMSL_MFD4_Right)
        Me.grpMSL_NI.Controls.Add(Me.cboMSL3_Left)
        Me.grpMSL_NI.Controls.Add(Me.chbMSL_MFD4_Center)
        Me.grpMSL_NI.Controls.Add(Me.cboMSL3_Right)
        Me.grpMSL_NI.Controls.Add(Me.chbMSL_MFD4_Left)
        Me.grpMSL_NI.Controls.Add(Me.chbMSL_MFD3_Left)
        Me.grpMSL_NI.Controls.Add(Me.cboMSL4_Right)
        Me.grpMSL_NI.Controls.Add(Me.chbMSL_MFD3_Center)
        Me.grpMSL_NI.Controls.Add(Me.cboMSL4_Center)
        Me.grpMSL_NI.Controls.Add(Me.chbMSL_MFD3_Right)
        Me.grpMSL_NI.Controls.Add(Me.cboMSL4_Left)
        Me.grpMSL_NI.Controls.Add(Me.lblMSL_MFD3)
        Me.grpMSL_NI.ForeColor = System.Drawing.Color.White
        Me.grpMSL_NI.Location = New System.Drawing.Point(912, 511)
        Me.grpMSL_NI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMSL_NI.Name = "grpMSL_NI"
        Me.grpMSL_NI.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpMSL_NI.Size = New System.Drawing.Size(735, 138)
        Me.grpMSL_NI.TabIndex = 468
        Me.grpMSL_NI.TabStop = False
        Me.grpMSL_NI.Text = "MSL OVRD (not implemented in BMS)"
        '
        'lblMSL_MFD4
        '
        Me.lblMSL_MFD4.AutoSize = True
        Me.lblMSL_MFD4.Location = New System.Drawing.Point(486, 31)
        Me.lblMSL_MFD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMSL_MFD4.Name = "lblMSL_MFD4"
        Me.lblMSL_MFD4.Size = New System.Drawing.Size(86, 29)
        Me.lblMSL_MFD4.TabIndex = 31
        Me.lblMSL_MFD4.Text = "MFD 4"
        '
        'cboMSL3_Center
        '
        Me.cboMSL3_Center.DropDownHeight = 200
        Me.cboMSL3_Center.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cboMSL3_Center.FormattingEnabled = True
        Me.cboMSL3_Center.IntegralHeight = False
        Me.cboMSL3_Center.Location = New System.Drawing.Point(156, 92)
        Me.cboMSL3_Center.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMSL3_Center.Name = "cboMSL3_Center"
        Me.cboMSL3_Center.Size = New System.Drawing.Size(76, 27)
        Me.cboMSL3_Center.TabIndex = 19
        '
        'chbMSL_MFD4_Right
        '
        Me.chbMSL_MFD4_Right.AutoSize = True
        Me.chbMSL_MFD4_Right.Location = New System.Drawing.Point(594, 66)
        Me.chbMSL_MFD4_Right.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbMSL_MFD4_Right.Name = "chbMSL_MFD4_Right"
    End Sub

End Class
