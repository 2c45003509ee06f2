Partial Class cntDTC
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart22()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cntDTC))
        '
        'btnUHF_7
        '
        Me.btnUHF_7.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_7.TabIndex = 46
        Me.btnUHF_7.Text = "Change 7"
        Me.btnUHF_7.UseVisualStyleBackColor = False
        '
        'btnUHF_6
        '
        Me.btnUHF_6.BackColor = System.Drawing.Color.Silver
        Me.btnUHF_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUHF_6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnUHF_6.ForeColor = System.Drawing.Color.Black
        Me.btnUHF_6.Location = New System.Drawing.Point(202, 251)
        Me.btnUHF_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUHF_6.Name = "btnUHF_6"
        Me.btnUHF_6.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_6.TabIndex = 45
        Me.btnUHF_6.Text = "Change 6"
        Me.btnUHF_6.UseVisualStyleBackColor = False
        '
        'btnUHF_5
        '
        Me.btnUHF_5.BackColor = System.Drawing.Color.Silver
        Me.btnUHF_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUHF_5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnUHF_5.ForeColor = System.Drawing.Color.Black
        Me.btnUHF_5.Location = New System.Drawing.Point(202, 217)
        Me.btnUHF_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUHF_5.Name = "btnUHF_5"
        Me.btnUHF_5.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_5.TabIndex = 44
        Me.btnUHF_5.Text = "Change 5"
        Me.btnUHF_5.UseVisualStyleBackColor = False
        '
        'btnUHF_4
        '
        Me.btnUHF_4.BackColor = System.Drawing.Color.Silver
        Me.btnUHF_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUHF_4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnUHF_4.ForeColor = System.Drawing.Color.Black
        Me.btnUHF_4.Location = New System.Drawing.Point(202, 183)
        Me.btnUHF_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUHF_4.Name = "btnUHF_4"
        Me.btnUHF_4.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_4.TabIndex = 43
        Me.btnUHF_4.Text = "Change 4"
        Me.btnUHF_4.UseVisualStyleBackColor = False
        '
        'btnUHF_3
        '
        Me.btnUHF_3.BackColor = System.Drawing.Color.Silver
        Me.btnUHF_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUHF_3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnUHF_3.ForeColor = System.Drawing.Color.Black
        Me.btnUHF_3.Location = New System.Drawing.Point(202, 149)
        Me.btnUHF_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUHF_3.Name = "btnUHF_3"
        Me.btnUHF_3.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_3.TabIndex = 42
        Me.btnUHF_3.Text = "Change 3"
        Me.btnUHF_3.UseVisualStyleBackColor = False
        '
        'btnUHF_2
        '
        Me.btnUHF_2.BackColor = System.Drawing.Color.Silver
        Me.btnUHF_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUHF_2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnUHF_2.ForeColor = System.Drawing.Color.Black
        Me.btnUHF_2.Location = New System.Drawing.Point(202, 115)
        Me.btnUHF_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUHF_2.Name = "btnUHF_2"
        Me.btnUHF_2.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_2.TabIndex = 41
        Me.btnUHF_2.Text = "Change 2"
        Me.btnUHF_2.UseVisualStyleBackColor = False
        '
        'btnUHF_1
        '
        Me.btnUHF_1.BackColor = System.Drawing.Color.Silver
        Me.btnUHF_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUHF_1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnUHF_1.ForeColor = System.Drawing.Color.Black
        Me.btnUHF_1.Location = New System.Drawing.Point(202, 82)
        Me.btnUHF_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUHF_1.Name = "btnUHF_1"
        Me.btnUHF_1.Size = New System.Drawing.Size(105, 34)
        Me.btnUHF_1.TabIndex = 40
        Me.btnUHF_1.Text = "Change 1"
        Me.btnUHF_1.UseVisualStyleBackColor = False
        '
        'lblUHF_Val_20
        '
        Me.lblUHF_Val_20.Location = New System.Drawing.Point(111, 728)
        Me.lblUHF_Val_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_20.Name = "lblUHF_Val_20"
        Me.lblUHF_Val_20.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_20.TabIndex = 39
        Me.lblUHF_Val_20.Text = "280.500"
        '
        'lblUHF_Val_19
        '
        Me.lblUHF_Val_19.Location = New System.Drawing.Point(111, 694)
        Me.lblUHF_Val_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_19.Name = "lblUHF_Val_19"
        Me.lblUHF_Val_19.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_19.TabIndex = 38
        Me.lblUHF_Val_19.Text = "339.100"
        '
        'lblUHF_Val_18
        '
        Me.lblUHF_Val_18.Location = New System.Drawing.Point(111, 660)
        Me.lblUHF_Val_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_18.Name = "lblUHF_Val_18"
        Me.lblUHF_Val_18.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_18.TabIndex = 37
        Me.lblUHF_Val_18.Text = "324.500"
        '
        'lblUHF_Val_17
        '
        Me.lblUHF_Val_17.Location = New System.Drawing.Point(111, 626)
        Me.lblUHF_Val_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_17.Name = "lblUHF_Val_17"
        Me.lblUHF_Val_17.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_17.TabIndex = 36
        Me.lblUHF_Val_17.Text = "359.300"
        '
        'lblUHF_Val_16
        '
        Me.lblUHF_Val_16.Location = New System.Drawing.Point(111, 592)
        Me.lblUHF_Val_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_16.Name = "lblUHF_Val_16"
        Me.lblUHF_Val_16.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_16.TabIndex = 35
        Me.lblUHF_Val_16.Text = "318.100"
        '
        'lblUHF_Val_15
        '
        Me.lblUHF_Val_15.Location = New System.Drawing.Point(111, 558)
        Me.lblUHF_Val_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_15.Name = "lblUHF_Val_15"
        Me.lblUHF_Val_15.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_15.TabIndex = 34
        Me.lblUHF_Val_15.Text = "354.000"
        '
        'lblUHF_Val_14
        '
        Me.lblUHF_Val_14.Location = New System.Drawing.Point(111, 525)
        Me.lblUHF_Val_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_14.Name = "lblUHF_Val_14"
        Me.lblUHF_Val_14.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_14.TabIndex = 33
        Me.lblUHF_Val_14.Text = "377.200"
        '
        'lblUHF_Val_13
        '
        Me.lblUHF_Val_13.Location = New System.Drawing.Point(111, 491)
        Me.lblUHF_Val_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_13.Name = "lblUHF_Val_13"
        Me.lblUHF_Val_13.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_13.TabIndex = 32
        Me.lblUHF_Val_13.Text = "307.300"
        '
        'lblUHF_Val_12
        '
        Me.lblUHF_Val_12.Location = New System.Drawing.Point(111, 457)
        Me.lblUHF_Val_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_12.Name = "lblUHF_Val_12"
        Me.lblUHF_Val_12.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_12.TabIndex = 31
        Me.lblUHF_Val_12.Text = "269.100"
        '
        'lblUHF_Val_11
        '
        Me.lblUHF_Val_11.Location = New System.Drawing.Point(111, 423)
        Me.lblUHF_Val_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_11.Name = "lblUHF_Val_11"
        Me.lblUHF_Val_11.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_11.TabIndex = 30
        Me.lblUHF_Val_11.Text = "354.400"
        '
        'lblUHF_Val_10
        '
        Me.lblUHF_Val_10.Location = New System.Drawing.Point(111, 389)
        Me.lblUHF_Val_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_10.Name = "lblUHF_Val_10"
        Me.lblUHF_Val_10.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_10.TabIndex = 29
        Me.lblUHF_Val_10.Text = "286.400"
        '
        'lblUHF_Val_9
        '
        Me.lblUHF_Val_9.Location = New System.Drawing.Point(111, 355)
        Me.lblUHF_Val_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_9.Name = "lblUHF_Val_9"
        Me.lblUHF_Val_9.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_9.TabIndex = 28
        Me.lblUHF_Val_9.Text = "264.600"
        '
        'lblUHF_Val_8
        '
        Me.lblUHF_Val_8.Location = New System.Drawing.Point(111, 322)
        Me.lblUHF_Val_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_8.Name = "lblUHF_Val_8"
        Me.lblUHF_Val_8.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_8.TabIndex = 27
        Me.lblUHF_Val_8.Text = "292.200"
        '
        'lblUHF_Val_7
        '
        Me.lblUHF_Val_7.Location = New System.Drawing.Point(111, 288)
        Me.lblUHF_Val_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_7.Name = "lblUHF_Val_7"
        Me.lblUHF_Val_7.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_7.TabIndex = 26
        Me.lblUHF_Val_7.Text = "377.100"
        '
        'lblUHF_Val_6
        '
        Me.lblUHF_Val_6.Location = New System.Drawing.Point(111, 254)
        Me.lblUHF_Val_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_6.Name = "lblUHF_Val_6"
        Me.lblUHF_Val_6.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_6.TabIndex = 25
        Me.lblUHF_Val_6.Text = "349.000"
        '
        'lblUHF_Val_5
        '
        Me.lblUHF_Val_5.Location = New System.Drawing.Point(111, 220)
        Me.lblUHF_Val_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_5.Name = "lblUHF_Val_5"
        Me.lblUHF_Val_5.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_5.TabIndex = 24
        Me.lblUHF_Val_5.Text = "279.600"
        '
        'lblUHF_Val_4
        '
        Me.lblUHF_Val_4.Location = New System.Drawing.Point(111, 186)
        Me.lblUHF_Val_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_4.Name = "lblUHF_Val_4"
        Me.lblUHF_Val_4.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_4.TabIndex = 23
        Me.lblUHF_Val_4.Text = "294.700"
        '
        'lblUHF_Val_3
        '
        Me.lblUHF_Val_3.Location = New System.Drawing.Point(111, 152)
        Me.lblUHF_Val_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_3.Name = "lblUHF_Val_3"
        Me.lblUHF_Val_3.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_3.TabIndex = 22
        Me.lblUHF_Val_3.Text = "275.800"
        '
        'lblUHF_Val_2
        '
        Me.lblUHF_Val_2.Location = New System.Drawing.Point(111, 118)
        Me.lblUHF_Val_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_2.Name = "lblUHF_Val_2"
        Me.lblUHF_Val_2.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_2.TabIndex = 21
        Me.lblUHF_Val_2.Text = "381.300"
        '
        'lblUHF_Val_1
        '
        Me.lblUHF_Val_1.Location = New System.Drawing.Point(111, 85)
        Me.lblUHF_Val_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_Val_1.Name = "lblUHF_Val_1"
        Me.lblUHF_Val_1.Size = New System.Drawing.Size(82, 22)
        Me.lblUHF_Val_1.TabIndex = 20
        Me.lblUHF_Val_1.Text = "297.500"
        '
        'lblUHF_20
        '
        Me.lblUHF_20.Location = New System.Drawing.Point(15, 728)
        Me.lblUHF_20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_20.Name = "lblUHF_20"
        Me.lblUHF_20.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_20.TabIndex = 19
        Me.lblUHF_20.Text = "Preset 20:"
        Me.lblUHF_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_19
        '
        Me.lblUHF_19.Location = New System.Drawing.Point(15, 694)
        Me.lblUHF_19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_19.Name = "lblUHF_19"
        Me.lblUHF_19.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_19.TabIndex = 18
        Me.lblUHF_19.Text = "Preset 19:"
        Me.lblUHF_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_18
        '
        Me.lblUHF_18.Location = New System.Drawing.Point(15, 660)
        Me.lblUHF_18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_18.Name = "lblUHF_18"
        Me.lblUHF_18.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_18.TabIndex = 17
        Me.lblUHF_18.Text = "Preset 18:"
        Me.lblUHF_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_17
        '
        Me.lblUHF_17.Location = New System.Drawing.Point(15, 626)
        Me.lblUHF_17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_17.Name = "lblUHF_17"
        Me.lblUHF_17.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_17.TabIndex = 16
        Me.lblUHF_17.Text = "Preset 17:"
        Me.lblUHF_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_16
        '
        Me.lblUHF_16.Location = New System.Drawing.Point(15, 592)
        Me.lblUHF_16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_16.Name = "lblUHF_16"
        Me.lblUHF_16.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_16.TabIndex = 15
        Me.lblUHF_16.Text = "Preset 16:"
        Me.lblUHF_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_15
        '
        Me.lblUHF_15.Location = New System.Drawing.Point(15, 558)
        Me.lblUHF_15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_15.Name = "lblUHF_15"
        Me.lblUHF_15.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_15.TabIndex = 14
        Me.lblUHF_15.Text = "Preset 15:"
        Me.lblUHF_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_14
        '
        Me.lblUHF_14.Location = New System.Drawing.Point(15, 525)
        Me.lblUHF_14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_14.Name = "lblUHF_14"
        Me.lblUHF_14.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_14.TabIndex = 13
        Me.lblUHF_14.Text = "Preset 14:"
        Me.lblUHF_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_13
        '
        Me.lblUHF_13.Location = New System.Drawing.Point(15, 491)
        Me.lblUHF_13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_13.Name = "lblUHF_13"
        Me.lblUHF_13.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_13.TabIndex = 12
        Me.lblUHF_13.Text = "Preset 13:"
        Me.lblUHF_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_12
        '
        Me.lblUHF_12.Location = New System.Drawing.Point(15, 457)
        Me.lblUHF_12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_12.Name = "lblUHF_12"
        Me.lblUHF_12.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_12.TabIndex = 11
        Me.lblUHF_12.Text = "Preset 12:"
        Me.lblUHF_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_11
        '
        Me.lblUHF_11.Location = New System.Drawing.Point(15, 423)
        Me.lblUHF_11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_11.Name = "lblUHF_11"
        Me.lblUHF_11.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_11.TabIndex = 10
        Me.lblUHF_11.Text = "Preset 11:"
        Me.lblUHF_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_10
        '
        Me.lblUHF_10.Location = New System.Drawing.Point(15, 389)
        Me.lblUHF_10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_10.Name = "lblUHF_10"
        Me.lblUHF_10.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_10.TabIndex = 9
        Me.lblUHF_10.Text = "Preset 10:"
        Me.lblUHF_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_9
        '
        Me.lblUHF_9.Location = New System.Drawing.Point(15, 355)
        Me.lblUHF_9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_9.Name = "lblUHF_9"
        Me.lblUHF_9.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_9.TabIndex = 8
        Me.lblUHF_9.Text = "Preset 9:"
        Me.lblUHF_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_8
        '
        Me.lblUHF_8.Location = New System.Drawing.Point(15, 322)
        Me.lblUHF_8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_8.Name = "lblUHF_8"
        Me.lblUHF_8.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_8.TabIndex = 7
        Me.lblUHF_8.Text = "Preset 8:"
        Me.lblUHF_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_7
        '
        Me.lblUHF_7.Location = New System.Drawing.Point(15, 288)
        Me.lblUHF_7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_7.Name = "lblUHF_7"
        Me.lblUHF_7.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_7.TabIndex = 6
        Me.lblUHF_7.Text = "Preset 7:"
        Me.lblUHF_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_6
        '
        Me.lblUHF_6.Location = New System.Drawing.Point(15, 254)
        Me.lblUHF_6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_6.Name = "lblUHF_6"
        Me.lblUHF_6.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_6.TabIndex = 5
        Me.lblUHF_6.Text = "Preset 6:"
        Me.lblUHF_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_5
        '
        Me.lblUHF_5.Location = New System.Drawing.Point(15, 220)
        Me.lblUHF_5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_5.Name = "lblUHF_5"
        Me.lblUHF_5.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_5.TabIndex = 4
        Me.lblUHF_5.Text = "Preset 5:"
        Me.lblUHF_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_4
        '
        Me.lblUHF_4.Location = New System.Drawing.Point(15, 186)
        Me.lblUHF_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_4.Name = "lblUHF_4"
        Me.lblUHF_4.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_4.TabIndex = 3
        Me.lblUHF_4.Text = "Preset 4:"
        Me.lblUHF_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_3
        '
        Me.lblUHF_3.Location = New System.Drawing.Point(15, 152)
        Me.lblUHF_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_3.Name = "lblUHF_3"
        Me.lblUHF_3.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_3.TabIndex = 2
        Me.lblUHF_3.Text = "Preset 3:"
        Me.lblUHF_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_2
        '
        Me.lblUHF_2.Location = New System.Drawing.Point(15, 118)
        Me.lblUHF_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_2.Name = "lblUHF_2"
        Me.lblUHF_2.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_2.TabIndex = 1
        Me.lblUHF_2.Text = "Preset 2:"
        Me.lblUHF_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblUHF_1
        '
        Me.lblUHF_1.Location = New System.Drawing.Point(15, 85)
        Me.lblUHF_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUHF_1.Name = "lblUHF_1"
        Me.lblUHF_1.Size = New System.Drawing.Size(102, 22)
        Me.lblUHF_1.TabIndex = 0
        Me.lblUHF_1.Text = "Preset 1:"
        Me.lblUHF_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tabNavOffsets
        '
        Me.tabNavOffsets.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tabNavOffsets.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tabNavOffsets.Controls.Add(Me.pnlOffsetRed)
        Me.tabNavOffsets.Controls.Add(Me.btnSaveDtcNavOffset)
        Me.tabNavOffsets.Controls.Add(Me.grpOffsetSelections)
        Me.tabNavOffsets.Controls.Add(Me.lblNotice)
        Me.tabNavOffsets.Controls.Add(Me.lblNavOffsets)
        Me.tabNavOffsets.Controls.Add(Me.grpVRPOA2)
        Me.tabNavOffsets.Controls.Add(Me.grpVRPOA1)
        Me.tabNavOffsets.Controls.Add(Me.grpVIPOA2)
        Me.tabNavOffsets.Controls.Add(Me.grpVIPOA1)
        Me.tabNavOffsets.Controls.Add(Me.grpVRPPUP)
        Me.tabNavOffsets.Controls.Add(Me.grpVRP)
        Me.tabNavOffsets.Controls.Add(Me.grpVIPPUP)
        Me.tabNavOffsets.Controls.Add(Me.grpVIP)
        Me.tabNavOffsets.Controls.Add(Me.pnlOffsetGreen)
        Me.tabNavOffsets.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabNavOffsets.ForeColor = System.Drawing.Color.White
        Me.tabNavOffsets.Location = New System.Drawing.Point(4, 34)
        Me.tabNavOffsets.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabNavOffsets.Name = "tabNavOffsets"
        Me.tabNavOffsets.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabNavOffsets.Size = New System.Drawing.Size(1867, 1000)
        Me.tabNavOffsets.TabIndex = 4
        Me.tabNavOffsets.Text = "NAV OFFSETS"
        '
        'pnlOffsetRed
        '
        Me.pnlOffsetRed.BackgroundImage = CType(resources.GetObject("pnlOffsetRed.BackgroundImage"), System.Drawing.Image)
        Me.pnlOffsetRed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlOffsetRed.Location = New System.Drawing.Point(1002, 862)
        Me.pnlOffsetRed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlOffsetRed.Name = "pnlOffsetRed"
        Me.pnlOffsetRed.Size = New System.Drawing.Size(24, 25)
        Me.pnlOffsetRed.TabIndex = 461
        '
        'btnSaveDtcNavOffset
        '
        Me.btnSaveDtcNavOffset.BackColor = System.Drawing.Color.Silver
        Me.btnSaveDtcNavOffset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSaveDtcNavOffset.ForeColor = System.Drawing.Color.Black
        Me.btnSaveDtcNavOffset.Location = New System.Drawing.Point(825, 849)
        Me.btnSaveDtcNavOffset.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveDtcNavOffset.Name = "btnSaveDtcNavOffset"
        Me.btnSaveDtcNavOffset.Size = New System.Drawing.Size(168, 46)
        Me.btnSaveDtcNavOffset.TabIndex = 458
        Me.btnSaveDtcNavOffset.Text = "Save DTC"
        Me.btnSaveDtcNavOffset.UseVisualStyleBackColor = False
        '
        'grpOffsetSelections
        '
        Me.grpOffsetSelections.BackColor = System.Drawing.Color.Transparent
        Me.grpOffsetSelections.Controls.Add(Me.btnNone)
        Me.grpOffsetSelections.Controls.Add(Me.btnTOSS)
        Me.grpOffsetSelections.Controls.Add(Me.btnHADB)
        Me.grpOffsetSelections.Controls.Add(Me.btnPopUp)
        Me.grpOffsetSelections.Controls.Add(Me.lblCallsignNav)
        Me.grpOffsetSelections.Controls.Add(Me.pnlRefRight)
        Me.grpOffsetSelections.Controls.Add(Me.lblOff)
        Me.grpOffsetSelections.Controls.Add(Me.lblReference)
        Me.grpOffsetSelections.Controls.Add(Me.lblRefDown)
        Me.grpOffsetSelections.Controls.Add(Me.lblRefUp)
        Me.grpOffsetSelections.Controls.Add(Me.pnlRefCenter)
        Me.grpOffsetSelections.Controls.Add(Me.pnlRefLeft)
        Me.grpOffsetSelections.ForeColor = System.Drawing.Color.White
        Me.grpOffsetSelections.Location = New System.Drawing.Point(675, 85)
        Me.grpOffsetSelections.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpOffsetSelections.Name = "grpOffsetSelections"
        Me.grpOffsetSelections.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpOffsetSelections.Size = New System.Drawing.Size(424, 628)
        Me.grpOffsetSelections.TabIndex = 453
        Me.grpOffsetSelections.TabStop = False
        Me.grpOffsetSelections.Text = "Settings"
        '
        'btnNone
        '
        Me.btnNone.BackColor = System.Drawing.Color.Silver
        Me.btnNone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNone.ForeColor = System.Drawing.Color.Black
        Me.btnNone.Location = New System.Drawing.Point(150, 377)
        Me.btnNone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(142, 42)
        Me.btnNone.TabIndex = 459
        Me.btnNone.Text = "None"
        Me.btnNone.UseVisualStyleBackColor = False
        '
        'btnTOSS
        '
        Me.btnTOSS.BackColor = System.Drawing.Color.Silver
        Me.btnTOSS.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnTOSS.ForeColor = System.Drawing.Color.Black
        Me.btnTOSS.Location = New System.Drawing.Point(150, 529)
        Me.btnTOSS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTOSS.Name = "btnTOSS"
        Me.btnTOSS.Size = New System.Drawing.Size(142, 42)
        Me.btnTOSS.TabIndex = 458
        Me.btnTOSS.Text = "TOSS"
        Me.btnTOSS.UseVisualStyleBackColor = False
        '
        'btnHADB
        '
        Me.btnHADB.BackColor = System.Drawing.Color.Silver
        Me.btnHADB.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHADB.ForeColor = System.Drawing.Color.Black
        Me.btnHADB.Location = New System.Drawing.Point(150, 478)
        Me.btnHADB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHADB.Name = "btnHADB"
        Me.btnHADB.Size = New System.Drawing.Size(142, 42)
        Me.btnHADB.TabIndex = 457
        Me.btnHADB.Text = "HADB"
        Me.btnHADB.UseVisualStyleBackColor = False
        '
        'btnPopUp
        '
        Me.btnPopUp.BackColor = System.Drawing.Color.Silver
        Me.btnPopUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPopUp.ForeColor = System.Drawing.Color.Black
        Me.btnPopUp.Location = New System.Drawing.Point(150, 428)
        Me.btnPopUp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPopUp.Name = "btnPopUp"
        Me.btnPopUp.Size = New System.Drawing.Size(142, 42)
        Me.btnPopUp.TabIndex = 456
        Me.btnPopUp.Text = "Pop Up"
        Me.btnPopUp.UseVisualStyleBackColor = False
        '
        'lblCallsignNav
        '
        Me.lblCallsignNav.BackColor = System.Drawing.Color.Transparent
        Me.lblCallsignNav.ForeColor = System.Drawing.Color.White
        Me.lblCallsignNav.Location = New System.Drawing.Point(26, 83)
        Me.lblCallsignNav.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallsignNav.Name = "lblCallsignNav"
        Me.lblCallsignNav.Size = New System.Drawing.Size(364, 29)
        Me.lblCallsignNav.TabIndex = 454
        Me.lblCallsignNav.Text = "No Callsign file loaded"
        '
        'pnlRefRight
        '
        Me.pnlRefRight.BackColor = System.Drawing.Color.Transparent
        Me.pnlRefRight.BackgroundImage = CType(resources.GetObject("pnlRefRight.BackgroundImage"), System.Drawing.Image)
        Me.pnlRefRight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRefRight.Location = New System.Drawing.Point(172, 238)
        Me.pnlRefRight.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRefRight.Name = "pnlRefRight"
        Me.pnlRefRight.Size = New System.Drawing.Size(93, 88)
        Me.pnlRefRight.TabIndex = 150
        '
        'lblOff
        '
        Me.lblOff.AutoSize = True
        Me.lblOff.BackColor = System.Drawing.Color.Transparent
        Me.lblOff.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOff.Location = New System.Drawing.Point(206, 214)
        Me.lblOff.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOff.Name = "lblOff"
        Me.lblOff.Size = New System.Drawing.Size(32, 19)
        Me.lblOff.TabIndex = 149
        Me.lblOff.Text = "Off"
        '
        'lblReference
        '
        Me.lblReference.AutoSize = True
        Me.lblReference.BackColor = System.Drawing.Color.Transparent
        Me.lblReference.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblReference.Location = New System.Drawing.Point(152, 178)
        Me.lblReference.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(127, 29)
        Me.lblReference.TabIndex = 148
        Me.lblReference.Text = "Reference"
        '
        'lblRefDown
        '
        Me.lblRefDown.AutoSize = True
        Me.lblRefDown.BackColor = System.Drawing.Color.Transparent
        Me.lblRefDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRefDown.Location = New System.Drawing.Point(268, 243)
        Me.lblRefDown.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRefDown.Name = "lblRefDown"
        Me.lblRefDown.Size = New System.Drawing.Size(43, 19)
        Me.lblRefDown.TabIndex = 147
        Me.lblRefDown.Text = "VRP"
        '
        'lblRefUp
        '
        Me.lblRefUp.AutoSize = True
        Me.lblRefUp.BackColor = System.Drawing.Color.Transparent
        Me.lblRefUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblRefUp.Location = New System.Drawing.Point(132, 243)
        Me.lblRefUp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRefUp.Name = "lblRefUp"
        Me.lblRefUp.Size = New System.Drawing.Size(35, 19)
        Me.lblRefUp.TabIndex = 146
        Me.lblRefUp.Text = "VIP"
        '
        'pnlRefCenter
        '
        Me.pnlRefCenter.BackColor = System.Drawing.Color.Transparent
        Me.pnlRefCenter.BackgroundImage = CType(resources.GetObject("pnlRefCenter.BackgroundImage"), System.Drawing.Image)
        Me.pnlRefCenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRefCenter.Location = New System.Drawing.Point(172, 238)
        Me.pnlRefCenter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRefCenter.Name = "pnlRefCenter"
        Me.pnlRefCenter.Size = New System.Drawing.Size(93, 88)
        Me.pnlRefCenter.TabIndex = 145
        '
        'pnlRefLeft
        '
        Me.pnlRefLeft.BackColor = System.Drawing.Color.Transparent
        Me.pnlRefLeft.BackgroundImage = CType(resources.GetObject("pnlRefLeft.BackgroundImage"), System.Drawing.Image)
        Me.pnlRefLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRefLeft.Location = New System.Drawing.Point(172, 238)
        Me.pnlRefLeft.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRefLeft.Name = "pnlRefLeft"
        Me.pnlRefLeft.Size = New System.Drawing.Size(93, 88)
        Me.pnlRefLeft.TabIndex = 144
        '
        'lblNotice
        '
        Me.lblNotice.BackColor = System.Drawing.Color.Transparent
        Me.lblNotice.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblNotice.ForeColor = System.Drawing.Color.White
        Me.lblNotice.Location = New System.Drawing.Point(166, 31)
        Me.lblNotice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNotice.Name = "lblNotice"
        Me.lblNotice.Size = New System.Drawing.Size(375, 49)
        Me.lblNotice.TabIndex = 452
        Me.lblNotice.Text = "For Pop Up only"
        Me.lblNotice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNavOffsets
        '
        Me.lblNavOffsets.BackColor = System.Drawing.Color.Transparent
        Me.lblNavOffsets.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblNavOffsets.ForeColor = System.Drawing.Color.White
        Me.lblNavOffsets.Location = New System.Drawing.Point(690, 31)
        Me.lblNavOffsets.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNavOffsets.Name = "lblNavOffsets"
        Me.lblNavOffsets.Size = New System.Drawing.Size(375, 49)
        Me.lblNavOffsets.TabIndex = 447
        Me.lblNavOffsets.Text = "Campaign Offsets"
        Me.lblNavOffsets.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpVRPOA2
        '
        Me.grpVRPOA2.BackColor = System.Drawing.Color.Transparent
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_ELV_VAL)
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_RNG_VAL)
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_BRG_VAL)
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_STPTnr)
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_ELV)
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_RNG)
        Me.grpVRPOA2.Controls.Add(Me.lblSTRPnrVRP_OA2)
        Me.grpVRPOA2.Controls.Add(Me.lblVRPOA2_BRG)
        Me.grpVRPOA2.ForeColor = System.Drawing.Color.White
        Me.grpVRPOA2.Location = New System.Drawing.Point(436, 726)
        Me.grpVRPOA2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRPOA2.Name = "grpVRPOA2"
        Me.grpVRPOA2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRPOA2.Size = New System.Drawing.Size(202, 200)
        Me.grpVRPOA2.TabIndex = 12
        Me.grpVRPOA2.TabStop = False
        Me.grpVRPOA2.Text = "OA2"
        '
        'lblVRPOA2_ELV_VAL
        '
        Me.lblVRPOA2_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_ELV_VAL.Location = New System.Drawing.Point(90, 163)
        Me.lblVRPOA2_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_ELV_VAL.Name = "lblVRPOA2_ELV_VAL"
        Me.lblVRPOA2_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPOA2_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPOA2_ELV_VAL.TabIndex = 7
        Me.lblVRPOA2_ELV_VAL.Text = "0"
        '
        'lblVRPOA2_RNG_VAL
        '
        Me.lblVRPOA2_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_RNG_VAL.Location = New System.Drawing.Point(90, 83)
        Me.lblVRPOA2_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_RNG_VAL.Name = "lblVRPOA2_RNG_VAL"
        Me.lblVRPOA2_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPOA2_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPOA2_RNG_VAL.TabIndex = 6
        Me.lblVRPOA2_RNG_VAL.Text = "0"
        '
        'lblVRPOA2_BRG_VAL
        '
        Me.lblVRPOA2_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_BRG_VAL.Location = New System.Drawing.Point(90, 123)
        Me.lblVRPOA2_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_BRG_VAL.Name = "lblVRPOA2_BRG_VAL"
        Me.lblVRPOA2_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPOA2_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPOA2_BRG_VAL.TabIndex = 5
        Me.lblVRPOA2_BRG_VAL.Text = "0"
        '
        'lblVRPOA2_STPTnr
        '
        Me.lblVRPOA2_STPTnr.AutoSize = True
        Me.lblVRPOA2_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVRPOA2_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_STPTnr.Name = "lblVRPOA2_STPTnr"
        Me.lblVRPOA2_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVRPOA2_STPTnr.TabIndex = 4
        Me.lblVRPOA2_STPTnr.Text = "0"
        '
        'lblVRPOA2_ELV
        '
        Me.lblVRPOA2_ELV.AutoSize = True
        Me.lblVRPOA2_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVRPOA2_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_ELV.Name = "lblVRPOA2_ELV"
        Me.lblVRPOA2_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVRPOA2_ELV.TabIndex = 3
        Me.lblVRPOA2_ELV.Text = "ELV:"
        '
        'lblVRPOA2_RNG
        '
        Me.lblVRPOA2_RNG.AutoSize = True
        Me.lblVRPOA2_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_RNG.Location = New System.Drawing.Point(22, 83)
        Me.lblVRPOA2_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_RNG.Name = "lblVRPOA2_RNG"
        Me.lblVRPOA2_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVRPOA2_RNG.TabIndex = 2
        Me.lblVRPOA2_RNG.Text = "RNG:"
        '
        'lblSTRPnrVRP_OA2
        '
        Me.lblSTRPnrVRP_OA2.AutoSize = True
        Me.lblSTRPnrVRP_OA2.BackColor = System.Drawing.Color.Transparent
        Me.lblSTRPnrVRP_OA2.ForeColor = System.Drawing.Color.White
        Me.lblSTRPnrVRP_OA2.Location = New System.Drawing.Point(22, 48)
        Me.lblSTRPnrVRP_OA2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTRPnrVRP_OA2.Name = "lblSTRPnrVRP_OA2"
        Me.lblSTRPnrVRP_OA2.Size = New System.Drawing.Size(79, 29)
        Me.lblSTRPnrVRP_OA2.TabIndex = 0
        Me.lblSTRPnrVRP_OA2.Text = "STPT:"
        '
        'lblVRPOA2_BRG
        '
        Me.lblVRPOA2_BRG.AutoSize = True
        Me.lblVRPOA2_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA2_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA2_BRG.Location = New System.Drawing.Point(22, 123)
        Me.lblVRPOA2_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA2_BRG.Name = "lblVRPOA2_BRG"
        Me.lblVRPOA2_BRG.Size = New System.Drawing.Size(80, 29)
        Me.lblVRPOA2_BRG.TabIndex = 1
        Me.lblVRPOA2_BRG.Text = "BRG: "
        '
        'grpVRPOA1
        '
        Me.grpVRPOA1.BackColor = System.Drawing.Color.Transparent
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_ELV_VAL)
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_RNG_VAL)
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_BRG_VAL)
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_STPTnr)
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_ELV)
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_RNG)
        Me.grpVRPOA1.Controls.Add(Me.lblSTRPnrVRP_OA1)
        Me.grpVRPOA1.Controls.Add(Me.lblVRPOA1_BRG)
        Me.grpVRPOA1.ForeColor = System.Drawing.Color.White
        Me.grpVRPOA1.Location = New System.Drawing.Point(436, 512)
        Me.grpVRPOA1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRPOA1.Name = "grpVRPOA1"
        Me.grpVRPOA1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpVRPOA1.Size = New System.Drawing.Size(202, 200)
        Me.grpVRPOA1.TabIndex = 11
        Me.grpVRPOA1.TabStop = False
        Me.grpVRPOA1.Text = "OA1"
        '
        'lblVRPOA1_ELV_VAL
        '
        Me.lblVRPOA1_ELV_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_ELV_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_ELV_VAL.Location = New System.Drawing.Point(90, 163)
        Me.lblVRPOA1_ELV_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_ELV_VAL.Name = "lblVRPOA1_ELV_VAL"
        Me.lblVRPOA1_ELV_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPOA1_ELV_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPOA1_ELV_VAL.TabIndex = 7
        Me.lblVRPOA1_ELV_VAL.Text = "0"
        '
        'lblVRPOA1_RNG_VAL
        '
        Me.lblVRPOA1_RNG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_RNG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_RNG_VAL.Location = New System.Drawing.Point(90, 86)
        Me.lblVRPOA1_RNG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_RNG_VAL.Name = "lblVRPOA1_RNG_VAL"
        Me.lblVRPOA1_RNG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPOA1_RNG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPOA1_RNG_VAL.TabIndex = 6
        Me.lblVRPOA1_RNG_VAL.Text = "0"
        '
        'lblVRPOA1_BRG_VAL
        '
        Me.lblVRPOA1_BRG_VAL.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_BRG_VAL.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_BRG_VAL.Location = New System.Drawing.Point(90, 125)
        Me.lblVRPOA1_BRG_VAL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_BRG_VAL.Name = "lblVRPOA1_BRG_VAL"
        Me.lblVRPOA1_BRG_VAL.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblVRPOA1_BRG_VAL.Size = New System.Drawing.Size(88, 29)
        Me.lblVRPOA1_BRG_VAL.TabIndex = 5
        Me.lblVRPOA1_BRG_VAL.Text = "0"
        '
        'lblVRPOA1_STPTnr
        '
        Me.lblVRPOA1_STPTnr.AutoSize = True
        Me.lblVRPOA1_STPTnr.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_STPTnr.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_STPTnr.Location = New System.Drawing.Point(117, 48)
        Me.lblVRPOA1_STPTnr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_STPTnr.Name = "lblVRPOA1_STPTnr"
        Me.lblVRPOA1_STPTnr.Size = New System.Drawing.Size(26, 29)
        Me.lblVRPOA1_STPTnr.TabIndex = 4
        Me.lblVRPOA1_STPTnr.Text = "0"
        '
        'lblVRPOA1_ELV
        '
        Me.lblVRPOA1_ELV.AutoSize = True
        Me.lblVRPOA1_ELV.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_ELV.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_ELV.Location = New System.Drawing.Point(22, 163)
        Me.lblVRPOA1_ELV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_ELV.Name = "lblVRPOA1_ELV"
        Me.lblVRPOA1_ELV.Size = New System.Drawing.Size(64, 29)
        Me.lblVRPOA1_ELV.TabIndex = 3
        Me.lblVRPOA1_ELV.Text = "ELV:"
        '
        'lblVRPOA1_RNG
        '
        Me.lblVRPOA1_RNG.AutoSize = True
        Me.lblVRPOA1_RNG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_RNG.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_RNG.Location = New System.Drawing.Point(22, 85)
        Me.lblVRPOA1_RNG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_RNG.Name = "lblVRPOA1_RNG"
        Me.lblVRPOA1_RNG.Size = New System.Drawing.Size(73, 29)
        Me.lblVRPOA1_RNG.TabIndex = 2
        Me.lblVRPOA1_RNG.Text = "RNG:"
        '
        'lblSTRPnrVRP_OA1
        '
        Me.lblSTRPnrVRP_OA1.AutoSize = True
        Me.lblSTRPnrVRP_OA1.BackColor = System.Drawing.Color.Transparent
        Me.lblSTRPnrVRP_OA1.ForeColor = System.Drawing.Color.White
        Me.lblSTRPnrVRP_OA1.Location = New System.Drawing.Point(22, 48)
        Me.lblSTRPnrVRP_OA1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSTRPnrVRP_OA1.Name = "lblSTRPnrVRP_OA1"
        Me.lblSTRPnrVRP_OA1.Size = New System.Drawing.Size(79, 29)
        Me.lblSTRPnrVRP_OA1.TabIndex = 0
        Me.lblSTRPnrVRP_OA1.Text = "STPT:"
        '
        'lblVRPOA1_BRG
        '
        Me.lblVRPOA1_BRG.AutoSize = True
        Me.lblVRPOA1_BRG.BackColor = System.Drawing.Color.Transparent
        Me.lblVRPOA1_BRG.ForeColor = System.Drawing.Color.White
        Me.lblVRPOA1_BRG.Location = New System.Drawing.Point(22, 125)
        Me.lblVRPOA1_BRG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVRPOA1_BRG.Name = "lblVRPOA1_BRG"
    End Sub

End Class
