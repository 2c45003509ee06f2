Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        Me.lblVRPOA1_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVRPOA1_BRG.TabIndex = 1
        Me.lblVRPOA1_BRG.Text = "BRG: "
        Me.grpVIPOA2.BackColor = System.Drawing.Color.Transparent
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_ELV_VAL)
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_RNG_VAL)
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_BRG_VAL)
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_STPTnr)
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_ELV)
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_RNG)
        Me.grpVIPOA2.Controls.Add(Me.lblSTRPnrVIP_OA2)
        Me.grpVIPOA2.Controls.Add(Me.lblVIPOA2_BRG)
        Me.grpVIPOA2.ForeColor = System.Drawing.Color.White
        Me.grpVIPOA2.Location = New System.Drawing.Point(106, 726)
        Me.grpVIPOA2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIPOA2.Name = "grpVIPOA2"
        Me.grpVIPOA2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIPOA2.Size = New System.Drawing.Size(202, 200)
        Me.grpVIPOA2.TabIndex = 10
        Me.grpVIPOA2.TabStop = False
        Me.grpVIPOA2.Text = "OA2"
        '
        'lblVIPOA2_ELV_VAL
        '
        Me.lblVIPOA2_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_ELV_VAL.Location = New System.Drawing.Point(94, 163)
        Me.lblVIPOA2_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_ELV_VAL.Name = "lblVIPOA2_ELV_VAL"
        Me.lblVIPOA2_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPOA2_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPOA2_ELV_VAL.TabIndex = 7
        Me.lblVIPOA2_ELV_VAL.Text = "0"
        '
        'lblVIPOA2_RNG_VAL
        '
        Me.lblVIPOA2_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_RNG_VAL.Location = New System.Drawing.Point(94, 83)
        Me.lblVIPOA2_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_RNG_VAL.Name = "lblVIPOA2_RNG_VAL"
        Me.lblVIPOA2_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPOA2_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPOA2_RNG_VAL.TabIndex = 6
        Me.lblVIPOA2_RNG_VAL.Text = "0"
        '
        'lblVIPOA2_BRG_VAL
        '
        Me.lblVIPOA2_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_BRG_VAL.Location = New System.Drawing.Point(94, 123)
        Me.lblVIPOA2_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_BRG_VAL.Name = "lblVIPOA2_BRG_VAL"
        Me.lblVIPOA2_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPOA2_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPOA2_BRG_VAL.TabIndex = 5
        Me.lblVIPOA2_BRG_VAL.Text = "0"
        '
        'lblVIPOA2_STPTnr
        '
        Me.lblVIPOA2_STPTnr.AutoSize = True
        Me.lblVIPOA2_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVIPOA2_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_STPTnr.Name = "lblVIPOA2_STPTnr"
        Me.lblVIPOA2_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVIPOA2_STPTnr.TabIndex = 4
        Me.lblVIPOA2_STPTnr.Text = "0"
        '
        'lblVIPOA2_ELV
        '
        Me.lblVIPOA2_ELV.AutoSize = True
        Me.lblVIPOA2_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVIPOA2_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_ELV.Name = "lblVIPOA2_ELV"
        Me.lblVIPOA2_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVIPOA2_ELV.TabIndex = 3
        Me.lblVIPOA2_ELV.Text = "ELV:"
        '
        'lblVIPOA2_RNG
        '
        Me.lblVIPOA2_RNG.AutoSize = True
        Me.lblVIPOA2_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_RNG.Location = New System.Drawing.Point(22, 83)
        Me.lblVIPOA2_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_RNG.Name = "lblVIPOA2_RNG"
        Me.lblVIPOA2_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVIPOA2_RNG.TabIndex = 2
        Me.lblVIPOA2_RNG.Text = "RNG:"
        '
        'lblSTRPnrVIP_OA2
        '
        Me.lblSTRPnrVIP_OA2.AutoSize = True
        Me.lblSTRPnrVIP_OA2.BackColor = System.Drawing.Color.Transparent
        Me.lblSTRPnrVIP_OA2.ForeColor = System.Drawing.Color.White
        Me.lblSTRPnrVIP_OA2.Location = New System.Drawing.Point(22, 48)
        Me.lblSTRPnrVIP_OA2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTRPnrVIP_OA2.Name = "lblSTRPnrVIP_OA2"
        Me.lblSTRPnrVIP_OA2.Size = New System.Drawing.Size(79, 29)
        Me.lblSTRPnrVIP_OA2.TabIndex = 0
        Me.lblSTRPnrVIP_OA2.Text = "STPT:"
        '
        'lblVIPOA2_BRG
        '
        Me.lblVIPOA2_BRG.AutoSize = True
        Me.lblVIPOA2_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA2_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA2_BRG.Location = New System.Drawing.Point(22, 123)
        Me.lblVIPOA2_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA2_BRG.Name = "lblVIPOA2_BRG"
        Me.lblVIPOA2_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVIPOA2_BRG.TabIndex = 1
        Me.lblVIPOA2_BRG.Text = "BRG: "
        '
        'grpVIPOA1
        '
        Me.grpVIPOA1.BackColor = System.Drawing.Color.Transparent
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_ELV_VAL)
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_RNG_VAL)
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_BRG_VAL)
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_STPTnr)
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_ELV)
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_RNG)
        Me.grpVIPOA1.Controls.Add(Me.lblSTRPnrVIP_OA1)
        Me.grpVIPOA1.Controls.Add(Me.lblVIPOA1_BRG)
        Me.grpVIPOA1.ForeColor = System.Drawing.Color.White
        Me.grpVIPOA1.Location = New System.Drawing.Point(106, 512)
        Me.grpVIPOA1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIPOA1.Name = "grpVIPOA1"
        Me.grpVIPOA1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIPOA1.Size = New System.Drawing.Size(202, 200)
        Me.grpVIPOA1.TabIndex = 9
        Me.grpVIPOA1.TabStop = False
        Me.grpVIPOA1.Text = "OA1"
        '
        'lblVIPOA1_ELV_VAL
        '
        Me.lblVIPOA1_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_ELV_VAL.Location = New System.Drawing.Point(90, 163)
        Me.lblVIPOA1_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_ELV_VAL.Name = "lblVIPOA1_ELV_VAL"
        Me.lblVIPOA1_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPOA1_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPOA1_ELV_VAL.TabIndex = 7
        Me.lblVIPOA1_ELV_VAL.Text = "0"
        '
        'lblVIPOA1_RNG_VAL
        '
        Me.lblVIPOA1_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_RNG_VAL.Location = New System.Drawing.Point(90, 86)
        Me.lblVIPOA1_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_RNG_VAL.Name = "lblVIPOA1_RNG_VAL"
        Me.lblVIPOA1_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPOA1_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPOA1_RNG_VAL.TabIndex = 6
        Me.lblVIPOA1_RNG_VAL.Text = "0"
        '
        'lblVIPOA1_BRG_VAL
        '
        Me.lblVIPOA1_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_BRG_VAL.Location = New System.Drawing.Point(90, 125)
        Me.lblVIPOA1_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_BRG_VAL.Name = "lblVIPOA1_BRG_VAL"
        Me.lblVIPOA1_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPOA1_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPOA1_BRG_VAL.TabIndex = 5
        Me.lblVIPOA1_BRG_VAL.Text = "0"
        '
        'lblVIPOA1_STPTnr
        '
        Me.lblVIPOA1_STPTnr.AutoSize = True
        Me.lblVIPOA1_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVIPOA1_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_STPTnr.Name = "lblVIPOA1_STPTnr"
        Me.lblVIPOA1_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVIPOA1_STPTnr.TabIndex = 4
        Me.lblVIPOA1_STPTnr.Text = "0"
        '
        'lblVIPOA1_ELV
        '
        Me.lblVIPOA1_ELV.AutoSize = True
        Me.lblVIPOA1_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVIPOA1_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_ELV.Name = "lblVIPOA1_ELV"
        Me.lblVIPOA1_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVIPOA1_ELV.TabIndex = 3
        Me.lblVIPOA1_ELV.Text = "ELV:"
        '
        'lblVIPOA1_RNG
        '
        Me.lblVIPOA1_RNG.AutoSize = True
        Me.lblVIPOA1_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_RNG.Location = New System.Drawing.Point(22, 86)
        Me.lblVIPOA1_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_RNG.Name = "lblVIPOA1_RNG"
        Me.lblVIPOA1_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVIPOA1_RNG.TabIndex = 2
        Me.lblVIPOA1_RNG.Text = "RNG:"
        '
        'lblSTRPnrVIP_OA1
        '
        Me.lblSTRPnrVIP_OA1.AutoSize = True
        Me.lblSTRPnrVIP_OA1.BackColor = System.Drawing.Color.Transparent
        Me.lblSTRPnrVIP_OA1.ForeColor = System.Drawing.Color.White
        Me.lblSTRPnrVIP_OA1.Location = New System.Drawing.Point(22, 48)
        Me.lblSTRPnrVIP_OA1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTRPnrVIP_OA1.Name = "lblSTRPnrVIP_OA1"
        Me.lblSTRPnrVIP_OA1.Size = New System.Drawing.Size(79, 29)
        Me.lblSTRPnrVIP_OA1.TabIndex = 0
        Me.lblSTRPnrVIP_OA1.Text = "STPT:"
        '
        'lblVIPOA1_BRG
        '
        Me.lblVIPOA1_BRG.AutoSize = True
        Me.lblVIPOA1_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPOA1_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVIPOA1_BRG.Location = New System.Drawing.Point(22, 125)
        Me.lblVIPOA1_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPOA1_BRG.Name = "lblVIPOA1_BRG"
        Me.lblVIPOA1_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVIPOA1_BRG.TabIndex = 1
        Me.lblVIPOA1_BRG.Text = "BRG: "
        '
        'grpVRPPUP
        '
        Me.grpVRPPUP.BackColor = System.Drawing.Color.Transparent
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_ELV_VAL)
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_RNG_VAL)
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_BRG_VAL)
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_STPTnr)
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_ELV)
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_RNG)
        Me.grpVRPPUP.Controls.Add(Me.lblSTPTnr_VRPPUP)
        Me.grpVRPPUP.Controls.Add(Me.lblVRPPUP_BRG)
        Me.grpVRPPUP.ForeColor = System.Drawing.Color.White
        Me.grpVRPPUP.Location = New System.Drawing.Point(436, 298)
        Me.grpVRPPUP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRPPUP.Name = "grpVRPPUP"
        Me.grpVRPPUP.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRPPUP.Size = New System.Drawing.Size(202, 200)
        Me.grpVRPPUP.TabIndex = 9
        Me.grpVRPPUP.TabStop = False
        Me.grpVRPPUP.Text = "VRP PUP"
        '
        'lblVRPPUP_ELV_VAL
        '
        Me.lblVRPPUP_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_ELV_VAL.Location = New System.Drawing.Point(90, 163)
        Me.lblVRPPUP_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_ELV_VAL.Name = "lblVRPPUP_ELV_VAL"
        Me.lblVRPPUP_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPPUP_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPPUP_ELV_VAL.TabIndex = 7
        Me.lblVRPPUP_ELV_VAL.Text = "0"
        '
        'lblVRPPUP_RNG_VAL
        '
        Me.lblVRPPUP_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_RNG_VAL.Location = New System.Drawing.Point(90, 123)
        Me.lblVRPPUP_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_RNG_VAL.Name = "lblVRPPUP_RNG_VAL"
        Me.lblVRPPUP_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPPUP_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPPUP_RNG_VAL.TabIndex = 6
        Me.lblVRPPUP_RNG_VAL.Text = "0"
        '
        'lblVRPPUP_BRG_VAL
        '
        Me.lblVRPPUP_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_BRG_VAL.Location = New System.Drawing.Point(90, 83)
        Me.lblVRPPUP_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_BRG_VAL.Name = "lblVRPPUP_BRG_VAL"
        Me.lblVRPPUP_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPPUP_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPPUP_BRG_VAL.TabIndex = 5
        Me.lblVRPPUP_BRG_VAL.Text = "0"
        '
        'lblVRPPUP_STPTnr
        '
        Me.lblVRPPUP_STPTnr.AutoSize = True
        Me.lblVRPPUP_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVRPPUP_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_STPTnr.Name = "lblVRPPUP_STPTnr"
        Me.lblVRPPUP_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVRPPUP_STPTnr.TabIndex = 4
        Me.lblVRPPUP_STPTnr.Text = "0"
        '
        'lblVRPPUP_ELV
        '
        Me.lblVRPPUP_ELV.AutoSize = True
        Me.lblVRPPUP_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVRPPUP_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_ELV.Name = "lblVRPPUP_ELV"
        Me.lblVRPPUP_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVRPPUP_ELV.TabIndex = 3
        Me.lblVRPPUP_ELV.Text = "ELV:"
        '
        'lblVRPPUP_RNG
        '
        Me.lblVRPPUP_RNG.AutoSize = True
        Me.lblVRPPUP_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_RNG.Location = New System.Drawing.Point(22, 123)
        Me.lblVRPPUP_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_RNG.Name = "lblVRPPUP_RNG"
        Me.lblVRPPUP_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVRPPUP_RNG.TabIndex = 2
        Me.lblVRPPUP_RNG.Text = "RNG:"
        '
        'lblSTPTnr_VRPPUP
        '
        Me.lblSTPTnr_VRPPUP.AutoSize = True
        Me.lblSTPTnr_VRPPUP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTPTnr_VRPPUP.ForeColor = System.Drawing.Color.White
        Me.lblSTPTnr_VRPPUP.Location = New System.Drawing.Point(22, 48)
        Me.lblSTPTnr_VRPPUP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPTnr_VRPPUP.Name = "lblSTPTnr_VRPPUP"
        Me.lblSTPTnr_VRPPUP.Size = New System.Drawing.Size(79, 29)
        Me.lblSTPTnr_VRPPUP.TabIndex = 0
        Me.lblSTPTnr_VRPPUP.Text = "STPT:"
        '
        'lblVRPPUP_BRG
        '
        Me.lblVRPPUP_BRG.AutoSize = True
        Me.lblVRPPUP_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPPUP_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVRPPUP_BRG.Location = New System.Drawing.Point(22, 83)
        Me.lblVRPPUP_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPPUP_BRG.Name = "lblVRPPUP_BRG"
        Me.lblVRPPUP_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVRPPUP_BRG.TabIndex = 1
        Me.lblVRPPUP_BRG.Text = "BRG: "
        '
        'grpVRP
        '
        Me.grpVRP.BackColor = System.Drawing.Color.Transparent
        Me.grpVRP.Controls.Add(Me.lblVRP_ELV_VAL)
        Me.grpVRP.Controls.Add(Me.lblVRP_RNG_VAL)
        Me.grpVRP.Controls.Add(Me.lblVRP_BRG_VAL)
        Me.grpVRP.Controls.Add(Me.lblVRP_STPTnr)
        Me.grpVRP.Controls.Add(Me.lblVRP_ELV)
        Me.grpVRP.Controls.Add(Me.lblVRP_RNG)
        Me.grpVRP.Controls.Add(Me.lblSTPTnrVRP)
        Me.grpVRP.Controls.Add(Me.lblVRP_BRG)
        Me.grpVRP.ForeColor = System.Drawing.Color.White
        Me.grpVRP.Location = New System.Drawing.Point(436, 85)
        Me.grpVRP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRP.Name = "grpVRP"
        Me.grpVRP.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRP.Size = New System.Drawing.Size(202, 200)
        Me.grpVRP.TabIndex = 9
        Me.grpVRP.TabStop = False
        Me.grpVRP.Text = "VRP"
        '
        'lblVRP_ELV_VAL
        '
        Me.lblVRP_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRP_ELV_VAL.Location = New System.Drawing.Point(88, 162)
        Me.lblVRP_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_ELV_VAL.Name = "lblVRP_ELV_VAL"
        Me.lblVRP_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRP_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRP_ELV_VAL.TabIndex = 7
        Me.lblVRP_ELV_VAL.Text = "0"
        '
        'lblVRP_RNG_VAL
        '
        Me.lblVRP_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRP_RNG_VAL.Location = New System.Drawing.Point(88, 123)
        Me.lblVRP_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_RNG_VAL.Name = "lblVRP_RNG_VAL"
        Me.lblVRP_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRP_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRP_RNG_VAL.TabIndex = 6
        Me.lblVRP_RNG_VAL.Text = "0"
        '
        'lblVRP_BRG_VAL
        '
        Me.lblVRP_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRP_BRG_VAL.Location = New System.Drawing.Point(88, 83)
        Me.lblVRP_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_BRG_VAL.Name = "lblVRP_BRG_VAL"
        Me.lblVRP_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRP_BRG_VAL.Size = New System.Drawing.Size(90, 29)
        Me.lblVRP_BRG_VAL.TabIndex = 5
        Me.lblVRP_BRG_VAL.Text = "0"
        '
        'lblVRP_STPTnr
        '
        Me.lblVRP_STPTnr.AutoSize = True
        Me.lblVRP_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVRP_STPTnr.Location = New System.Drawing.Point(116, 48)
        Me.lblVRP_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_STPTnr.Name = "lblVRP_STPTnr"
        Me.lblVRP_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVRP_STPTnr.TabIndex = 4
        Me.lblVRP_STPTnr.Text = "0"
        '
        'lblVRP_ELV
        '
        Me.lblVRP_ELV.AutoSize = True
        Me.lblVRP_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVRP_ELV.Location = New System.Drawing.Point(21, 162)
        Me.lblVRP_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_ELV.Name = "lblVRP_ELV"
        Me.lblVRP_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVRP_ELV.TabIndex = 3
        Me.lblVRP_ELV.Text = "ELV:"
        '
        'lblVRP_RNG
        '
        Me.lblVRP_RNG.AutoSize = True
        Me.lblVRP_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVRP_RNG.Location = New System.Drawing.Point(21, 123)
        Me.lblVRP_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_RNG.Name = "lblVRP_RNG"
        Me.lblVRP_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVRP_RNG.TabIndex = 2
        Me.lblVRP_RNG.Text = "RNG:"
        '
        'lblSTPTnrVRP
        '
        Me.lblSTPTnrVRP.AutoSize = True
        Me.lblSTPTnrVRP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTPTnrVRP.ForeColor = System.Drawing.Color.White
        Me.lblSTPTnrVRP.Location = New System.Drawing.Point(21, 48)
        Me.lblSTPTnrVRP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPTnrVRP.Name = "lblSTPTnrVRP"
        Me.lblSTPTnrVRP.Size = New System.Drawing.Size(79, 29)
        Me.lblSTPTnrVRP.TabIndex = 0
        Me.lblSTPTnrVRP.Text = "STPT:"
        '
        'lblVRP_BRG
        '
        Me.lblVRP_BRG.AutoSize = True
        Me.lblVRP_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRP_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVRP_BRG.Location = New System.Drawing.Point(21, 83)
        Me.lblVRP_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRP_BRG.Name = "lblVRP_BRG"
        Me.lblVRP_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVRP_BRG.TabIndex = 1
        Me.lblVRP_BRG.Text = "BRG: "
        '
        'grpVIPPUP
        '
        Me.grpVIPPUP.BackColor = System.Drawing.Color.Transparent
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_ELV_VAL)
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_RNG_VAL)
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_BRG_VAL)
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_STPTnr)
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_ELV)
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_RNG)
        Me.grpVIPPUP.Controls.Add(Me.lblSTPTnrVIPPUP)
        Me.grpVIPPUP.Controls.Add(Me.lblVIPPUP_BRG)
        Me.grpVIPPUP.ForeColor = System.Drawing.Color.White
        Me.grpVIPPUP.Location = New System.Drawing.Point(106, 298)
        Me.grpVIPPUP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIPPUP.Name = "grpVIPPUP"
        Me.grpVIPPUP.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIPPUP.Size = New System.Drawing.Size(202, 200)
        Me.grpVIPPUP.TabIndex = 8
        Me.grpVIPPUP.TabStop = False
        Me.grpVIPPUP.Text = "VIP PUP"
        '
        'lblVIPPUP_ELV_VAL
        '
        Me.lblVIPPUP_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_ELV_VAL.Location = New System.Drawing.Point(90, 163)
        Me.lblVIPPUP_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_ELV_VAL.Name = "lblVIPPUP_ELV_VAL"
        Me.lblVIPPUP_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPPUP_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPPUP_ELV_VAL.TabIndex = 7
        Me.lblVIPPUP_ELV_VAL.Text = "0"
        '
        'lblVIPPUP_RNG_VAL
        '
        Me.lblVIPPUP_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_RNG_VAL.Location = New System.Drawing.Point(90, 123)
        Me.lblVIPPUP_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_RNG_VAL.Name = "lblVIPPUP_RNG_VAL"
        Me.lblVIPPUP_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPPUP_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPPUP_RNG_VAL.TabIndex = 6
        Me.lblVIPPUP_RNG_VAL.Text = "0"
        '
        'lblVIPPUP_BRG_VAL
        '
        Me.lblVIPPUP_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_BRG_VAL.Location = New System.Drawing.Point(90, 83)
        Me.lblVIPPUP_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_BRG_VAL.Name = "lblVIPPUP_BRG_VAL"
        Me.lblVIPPUP_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIPPUP_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIPPUP_BRG_VAL.TabIndex = 5
        Me.lblVIPPUP_BRG_VAL.Text = "0"
        '
        'lblVIPPUP_STPTnr
        '
        Me.lblVIPPUP_STPTnr.AutoSize = True
        Me.lblVIPPUP_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVIPPUP_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_STPTnr.Name = "lblVIPPUP_STPTnr"
        Me.lblVIPPUP_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVIPPUP_STPTnr.TabIndex = 4
        Me.lblVIPPUP_STPTnr.Text = "0"
        '
        'lblVIPPUP_ELV
        '
        Me.lblVIPPUP_ELV.AutoSize = True
        Me.lblVIPPUP_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVIPPUP_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_ELV.Name = "lblVIPPUP_ELV"
        Me.lblVIPPUP_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVIPPUP_ELV.TabIndex = 3
        Me.lblVIPPUP_ELV.Text = "ELV:"
        '
        'lblVIPPUP_RNG
        '
        Me.lblVIPPUP_RNG.AutoSize = True
        Me.lblVIPPUP_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_RNG.Location = New System.Drawing.Point(22, 123)
        Me.lblVIPPUP_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_RNG.Name = "lblVIPPUP_RNG"
        Me.lblVIPPUP_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVIPPUP_RNG.TabIndex = 2
        Me.lblVIPPUP_RNG.Text = "RNG:"
        '
        'lblSTPTnrVIPPUP
        '
        Me.lblSTPTnrVIPPUP.AutoSize = True
        Me.lblSTPTnrVIPPUP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTPTnrVIPPUP.ForeColor = System.Drawing.Color.White
        Me.lblSTPTnrVIPPUP.Location = New System.Drawing.Point(22, 48)
        Me.lblSTPTnrVIPPUP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPTnrVIPPUP.Name = "lblSTPTnrVIPPUP"
        Me.lblSTPTnrVIPPUP.Size = New System.Drawing.Size(79, 29)
        Me.lblSTPTnrVIPPUP.TabIndex = 0
        Me.lblSTPTnrVIPPUP.Text = "STPT:"
        '
        'lblVIPPUP_BRG
        '
        Me.lblVIPPUP_BRG.AutoSize = True
        Me.lblVIPPUP_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIPPUP_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVIPPUP_BRG.Location = New System.Drawing.Point(22, 83)
        Me.lblVIPPUP_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIPPUP_BRG.Name = "lblVIPPUP_BRG"
        Me.lblVIPPUP_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVIPPUP_BRG.TabIndex = 1
        Me.lblVIPPUP_BRG.Text = "BRG: "
        '
        'grpVIP
        '
        Me.grpVIP.BackColor = System.Drawing.Color.Transparent
        Me.grpVIP.Controls.Add(Me.lblVIP_ELV_VAL)
        Me.grpVIP.Controls.Add(Me.lblVIP_RNG_VAL)
        Me.grpVIP.Controls.Add(Me.lblVIP_BRG_VAL)
        Me.grpVIP.Controls.Add(Me.lblVIP_STPTnr)
        Me.grpVIP.Controls.Add(Me.lblVIP_ELV)
        Me.grpVIP.Controls.Add(Me.lblVIP_RNG)
        Me.grpVIP.Controls.Add(Me.lblSTPTnrVIP)
        Me.grpVIP.Controls.Add(Me.lblVIP_BRG)
        Me.grpVIP.ForeColor = System.Drawing.Color.White
        Me.grpVIP.Location = New System.Drawing.Point(106, 85)
        Me.grpVIP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIP.Name = "grpVIP"
        Me.grpVIP.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVIP.Size = New System.Drawing.Size(202, 200)
        Me.grpVIP.TabIndex = 2
        Me.grpVIP.TabStop = False
        Me.grpVIP.Text = "VIP"
        '
        'lblVIP_ELV_VAL
        '
        Me.lblVIP_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIP_ELV_VAL.Location = New System.Drawing.Point(94, 163)
        Me.lblVIP_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_ELV_VAL.Name = "lblVIP_ELV_VAL"
        Me.lblVIP_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIP_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIP_ELV_VAL.TabIndex = 7
        Me.lblVIP_ELV_VAL.Text = "0"
        '
        'lblVIP_RNG_VAL
        '
        Me.lblVIP_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIP_RNG_VAL.Location = New System.Drawing.Point(94, 123)
        Me.lblVIP_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_RNG_VAL.Name = "lblVIP_RNG_VAL"
        Me.lblVIP_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIP_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIP_RNG_VAL.TabIndex = 6
        Me.lblVIP_RNG_VAL.Text = "0"
        '
        'lblVIP_BRG_VAL
        '
        Me.lblVIP_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVIP_BRG_VAL.Location = New System.Drawing.Point(94, 83)
        Me.lblVIP_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_BRG_VAL.Name = "lblVIP_BRG_VAL"
        Me.lblVIP_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVIP_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVIP_BRG_VAL.TabIndex = 5
        Me.lblVIP_BRG_VAL.Text = "0"
        '
        'lblVIP_STPTnr
        '
        Me.lblVIP_STPTnr.AutoSize = True
        Me.lblVIP_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVIP_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVIP_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_STPTnr.Name = "lblVIP_STPTnr"
        Me.lblVIP_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVIP_STPTnr.TabIndex = 4
        Me.lblVIP_STPTnr.Text = "0"
        '
        'lblVIP_ELV
        '
        Me.lblVIP_ELV.AutoSize = True
        Me.lblVIP_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVIP_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVIP_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_ELV.Name = "lblVIP_ELV"
        Me.lblVIP_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVIP_ELV.TabIndex = 3
        Me.lblVIP_ELV.Text = "ELV:"
        '
        'lblVIP_RNG
        '
        Me.lblVIP_RNG.AutoSize = True
        Me.lblVIP_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVIP_RNG.Location = New System.Drawing.Point(22, 123)
        Me.lblVIP_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_RNG.Name = "lblVIP_RNG"
        Me.lblVIP_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVIP_RNG.TabIndex = 2
        Me.lblVIP_RNG.Text = "RNG:"
        '
        'lblSTPTnrVIP
        '
        Me.lblSTPTnrVIP.AutoSize = True
        Me.lblSTPTnrVIP.BackColor = System.Drawing.Color.Transparent
        Me.lblSTPTnrVIP.ForeColor = System.Drawing.Color.White
        Me.lblSTPTnrVIP.Location = New System.Drawing.Point(22, 48)
        Me.lblSTPTnrVIP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTPTnrVIP.Name = "lblSTPTnrVIP"
        Me.lblSTPTnrVIP.Size = New System.Drawing.Size(79, 29)
        Me.lblSTPTnrVIP.TabIndex = 0
        Me.lblSTPTnrVIP.Text = "STPT:"
        '
        'lblVIP_BRG
        '
        Me.lblVIP_BRG.AutoSize = True
        Me.lblVIP_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVIP_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVIP_BRG.Location = New System.Drawing.Point(22, 83)
        Me.lblVIP_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVIP_BRG.Name = "lblVIP_BRG"
        Me.lblVIP_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVIP_BRG.TabIndex = 1
        Me.lblVIP_BRG.Text = "BRG: "
        '
        'pnlOffsetGreen
        '
        Me.pnlOffsetGreen.BackgroundImage = CType(resources.GetObject("pnlOffsetGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlOffsetGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlOffsetGreen.Location = New System.Drawing.Point(1002, 862)
        Me.pnlOffsetGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOffsetGreen.Name = "pnlOffsetGreen"
        Me.pnlOffsetGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlOffsetGreen.TabIndex = 462
        '
        'tabSystems
        '
        Me.tabSystems.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabSystems.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabSystems.Controls.Add(Me.grpDed)
        Me.tabSystems.Controls.Add(Me.grpSnsrPwr)
        Me.tabSystems.Controls.Add(Me.pnlSystemGreen)
        Me.tabSystems.Controls.Add(Me.btnSaveDtcSys)
        Me.tabSystems.Controls.Add(Me.grpLaser)
        Me.tabSystems.Controls.Add(Me.grpMiscPanel)
        Me.tabSystems.Controls.Add(Me.grpQuickSystem)
        Me.tabSystems.Controls.Add(Me.grpBackup_SYS)
        Me.tabSystems.Controls.Add(Me.lblCallsignSys)
        Me.tabSystems.Controls.Add(Me.grpWingSpans)
        Me.tabSystems.Controls.Add(Me.grpViews)
        Me.tabSystems.Controls.Add(Me.grpICP)
        Me.tabSystems.Controls.Add(Me.grpHUD)
        Me.tabSystems.Controls.Add(Me.pnlSystemRed)
        Me.tabSystems.Location = New System.Drawing.Point(4, 34)
        Me.tabSystems.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabSystems.Name = "tabSystems"
        Me.tabSystems.Size = New System.Drawing.Size(1867, 1000)
        Me.tabSystems.TabIndex = 5
        Me.tabSystems.Text = "SYSTEMS"
        '
        'grpDed
        '
        Me.grpDed.BackColor = System.Drawing.Color.Transparent
        Me.grpDed.Controls.Add(Me.chbIntLghtIncl)
        Me.grpDed.Controls.Add(Me.cboDedBrt)
        Me.grpDed.Controls.Add(Me.lblDedBrt)
        Me.grpDed.ForeColor = System.Drawing.Color.White
        Me.grpDed.Location = New System.Drawing.Point(1058, 600)
        Me.grpDed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDed.Name = "grpDed"
        Me.grpDed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpDed.Size = New System.Drawing.Size(420, 192)
        Me.grpDed.TabIndex = 453
        Me.grpDed.TabStop = False
        Me.grpDed.Text = "INT Lighting Panel"
        '
        'chbIntLghtIncl
        '
        Me.chbIntLghtIncl.AutoSize = True
        Me.chbIntLghtIncl.Location = New System.Drawing.Point(56, 38)
        Me.chbIntLghtIncl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbIntLghtIncl.Name = "chbIntLghtIncl"
        Me.chbIntLghtIncl.Size = New System.Drawing.Size(209, 33)
        Me.chbIntLghtIncl.TabIndex = 77
        Me.chbIntLghtIncl.Text = "Include in DTC"
        Me.chbIntLghtIncl.UseVisualStyleBackColor = True
        '
        'cboDedBrt
        '
        Me.cboDedBrt.FormattingEnabled = True
        Me.cboDedBrt.Items.AddRange(New Object() {"BRT", "DIM", "OFF"})
        Me.cboDedBrt.Location = New System.Drawing.Point(208, 88)
        Me.cboDedBrt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDedBrt.Name = "cboDedBrt"
        Me.cboDedBrt.Size = New System.Drawing.Size(100, 37)
        Me.cboDedBrt.TabIndex = 74
        '
        'lblDedBrt
        '
        Me.lblDedBrt.AutoSize = True
        Me.lblDedBrt.Location = New System.Drawing.Point(50, 92)
        Me.lblDedBrt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDedBrt.Name = "lblDedBrt"
        Me.lblDedBrt.Size = New System.Drawing.Size(104, 29)
        Me.lblDedBrt.TabIndex = 73
        Me.lblDedBrt.Text = "DED Brt"
        '
        'grpSnsrPwr
        '
        Me.grpSnsrPwr.BackColor = System.Drawing.Color.Transparent
        Me.grpSnsrPwr.Controls.Add(Me.chbSnsrPowerIncl)
        Me.grpSnsrPwr.Controls.Add(Me.cboRalt)
        Me.grpSnsrPwr.Controls.Add(Me.lblRalt)
        Me.grpSnsrPwr.ForeColor = System.Drawing.Color.White
        Me.grpSnsrPwr.Location = New System.Drawing.Point(1058, 437)
        Me.grpSnsrPwr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSnsrPwr.Name = "grpSnsrPwr"
        Me.grpSnsrPwr.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSnsrPwr.Size = New System.Drawing.Size(420, 154)
        Me.grpSnsrPwr.TabIndex = 452
        Me.grpSnsrPwr.TabStop = False
        Me.grpSnsrPwr.Text = "SNSR Power Panel"
        '
        'chbSnsrPowerIncl
        '
        Me.chbSnsrPowerIncl.AutoSize = True
        Me.chbSnsrPowerIncl.Location = New System.Drawing.Point(52, 38)
        Me.chbSnsrPowerIncl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chbSnsrPowerIncl.Name = "chbSnsrPowerIncl"
        Me.chbSnsrPowerIncl.Size = New System.Drawing.Size(209, 33)
        Me.chbSnsrPowerIncl.TabIndex = 76
        Me.chbSnsrPowerIncl.Text = "Include in DTC"
        Me.chbSnsrPowerIncl.UseVisualStyleBackColor = True
        '
        'cboRalt
        '
        Me.cboRalt.FormattingEnabled = True
        Me.cboRalt.Items.AddRange(New Object() {"ON", "STBY", "OFF"})
        Me.cboRalt.Location = New System.Drawing.Point(208, 92)
        Me.cboRalt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboRalt.Name = "cboRalt"
        Me.cboRalt.Size = New System.Drawing.Size(100, 37)
        Me.cboRalt.TabIndex = 74
        '
        'lblRalt
        '
        Me.lblRalt.AutoSize = True
        Me.lblRalt.Location = New System.Drawing.Point(50, 97)
        Me.lblRalt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRalt.Name = "lblRalt"
        Me.lblRalt.Size = New System.Drawing.Size(118, 29)
        Me.lblRalt.TabIndex = 73
        Me.lblRalt.Text = "Radar Alt"
        '
        'pnlSystemGreen
        '
        Me.pnlSystemGreen.BackgroundImage = CType(resources.GetObject("pnlSystemGreen.BackgroundImage"), System.Drawing.Image)
        Me.pnlSystemGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSystemGreen.Location = New System.Drawing.Point(1234, 862)
        Me.pnlSystemGreen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSystemGreen.Name = "pnlSystemGreen"
        Me.pnlSystemGreen.Size = New System.Drawing.Size(24, 25)
        Me.pnlSystemGreen.TabIndex = 464
        '
        'btnSaveDtcSys
        '
        Me.btnSaveDtcSys.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcSys.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcSys.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcSys.Location = New System.Drawing.Point(1058, 849)
        Me.btnSaveDtcSys.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcSys.Name = "btnSaveDtcSys"
        Me.btnSaveDtcSys.Size = New System.Drawing.Size(168, 46)
        Me.btnSaveDtcSys.TabIndex = 459
        Me.btnSaveDtcSys.Text = "Save DTC"
        Me.btnSaveDtcSys.UseVisualStyleBackColor = False
        '
        'grpLaser
        '
        Me.grpLaser.BackColor = System.Drawing.Color.Transparent
        Me.grpLaser.Controls.Add(Me.mxtLaserLST)
        Me.grpLaser.Controls.Add(Me.lblLaserLST)
        Me.grpLaser.Controls.Add(Me.mxtLaserCode)
        Me.grpLaser.Controls.Add(Me.lblLaserCode)
        Me.grpLaser.Controls.Add(Me.mxtLaser)
        Me.grpLaser.Controls.Add(Me.lblLaser)
        Me.grpLaser.ForeColor = System.Drawing.Color.White
        Me.grpLaser.Location = New System.Drawing.Point(580, 600)
        Me.grpLaser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLaser.Name = "grpLaser"
        Me.grpLaser.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpLaser.Size = New System.Drawing.Size(420, 192)
        Me.grpLaser.TabIndex = 452
        Me.grpLaser.TabStop = False
        Me.grpLaser.Text = "Laser"
        '
        'mxtLaserLST
        '
        Me.mxtLaserLST.Location = New System.Drawing.Point(208, 137)
        Me.mxtLaserLST.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtLaserLST.Mask = "0000"
        Me.mxtLaserLST.Name = "mxtLaserLST"
        Me.mxtLaserLST.Size = New System.Drawing.Size(64, 35)
        Me.mxtLaserLST.TabIndex = 75
        '
        'lblLaserLST
        '
        Me.lblLaserLST.AutoSize = True
        Me.lblLaserLST.Location = New System.Drawing.Point(58, 142)
        Me.lblLaserLST.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLaserLST.Name = "lblLaserLST"
        Me.lblLaserLST.Size = New System.Drawing.Size(129, 29)
        Me.lblLaserLST.TabIndex = 74
        Me.lblLaserLST.Text = "Laser LST"
        '
        'mxtLaserCode
        '
        Me.mxtLaserCode.Location = New System.Drawing.Point(208, 88)
        Me.mxtLaserCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtLaserCode.Mask = "0000"
        Me.mxtLaserCode.Name = "mxtLaserCode"
        Me.mxtLaserCode.Size = New System.Drawing.Size(64, 35)
        Me.mxtLaserCode.TabIndex = 73
        '
        'lblLaserCode
        '
        Me.lblLaserCode.AutoSize = True
        Me.lblLaserCode.Location = New System.Drawing.Point(58, 92)
        Me.lblLaserCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLaserCode.Name = "lblLaserCode"
        Me.lblLaserCode.Size = New System.Drawing.Size(133, 29)
        Me.lblLaserCode.TabIndex = 72
        Me.lblLaserCode.Text = "Laser TGP"
        '
        'mxtLaser
        '
        Me.mxtLaser.Location = New System.Drawing.Point(208, 38)
        Me.mxtLaser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mxtLaser.Mask = "00"
        Me.mxtLaser.Name = "mxtLaser"
        Me.mxtLaser.Size = New System.Drawing.Size(43, 35)
        Me.mxtLaser.TabIndex = 71
        '
        'lblLaser
        '
        Me.lblLaser.AutoSize = True
        Me.lblLaser.Location = New System.Drawing.Point(58, 43)
        Me.lblLaser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLaser.Name = "lblLaser"

    End Sub

End Class
